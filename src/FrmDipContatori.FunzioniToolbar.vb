' Handles browsing, creating, editing, saving and deleting the rows of the R_Contatori table in
' dsR_Contatori, with toolbar buttons as the entry point. Two form fields hold the shared state:
' sModalitaForm, a mode string ("Nuovo", "Modifica" or "Visione") that decides which inputs are
' editable, and iPosizione, the index of the row on screen. Every navigation method sets
' iPosizione and then calls Visione, which switches to read-only mode, loads the fields from that
' row, refreshes the position label and rebuilds the list. Saving follows a fixed order: attach
' the identity handler, open the connection, copy the fields into the row, push the changes, write
' the log, recalculate, close the connection, then jump to the last row.
Imports System.Threading

Partial Public Class FrmDipContatori
    Inherits System.Windows.Forms.Form

#Region "Gestione Modalità Oggetti Maschera"

    Private Sub AbilitaControlli()
        ' Each input is enabled only when the mode is "Nuovo" or "Modifica"; in "Visione", or with
        ' any other mode string, every field here is read-only. Or evaluates both sides, which
        ' costs nothing here.
        dtpValido_Dal.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        dtpValido_Al.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        nudCM_Sto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        nudCP_Sto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        nudMalattia_Sto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        nudInfortunio_Sto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        nudPR_ConcEsame_Ist.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        nudPR_ConcEsame_Sto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        nudPR_CorsoAgg_Ist.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        nudPR_CorsoAgg_Sto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        nudPR_Matrimonio_Sto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        nudPR_Lutto_Sto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        nudPR_NascPerso_Ist.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        nudPR_NascPerso_Sto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        nudPR_InfermitaConiuge_Ist.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        nudPR_InfermitaConiuge_Sto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        nudPR_MalBambino03_Sto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        nudPR_MalBambino48_Ist.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        nudPR_MalBambino48_Sto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        editPR_H150_Ist.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editPR_H150_Sto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        editPR_L104_Ist.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editPR_L104_Sto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        editPR_L104S_Ist.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editPR_L104S_Sto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        editPR_Sindacale_Sto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        editPBrevi_Ist.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editPBrevi_Sto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        editPR_Vari_Sto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        editPR_AggProf_Ist.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editPR_AggProf_Sto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        editPR_NascPersoHH_Ist.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editPR_NascPersoHH_Sto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        editPR_InfermitaConiugeHH_Ist.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editPR_InfermitaConiugeHH_Sto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        nudCOAP_Inizio.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        nudCOAP_Sto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        nudCOAC_Ist.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        nudCOAC_Inizio.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        nudCOAC_Sto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        chkCOAC_ResiduoPAS.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        nudFSAC_Ist.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        nudFSAC_Inizio.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        nudFSAC_Sto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        nudCOA_Ist.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        nudCOA_Inizio.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        nudCOA_Sto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        nudCORX_Ist.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        nudCORX_Inizio.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        nudCORX_Sto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        editRecupero_Inizio.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editRecupero_Maturato.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        editOreDaDare_Inizio.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editOreDaDare_Maturato.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        ' The recalculation button depends only on the ID and not on the mode: a trimmed ID of "0"
        ' (for example " 0 ") disables it, while "12" enables it.
        btnRicalcolaContatori.Enabled = Not (editID.Text.Trim = "0")
    End Sub

    ''' <summary>
    ''' Clicking the tab reapplies the toolbar state and the control state for whatever mode is
    ''' current.
    ''' </summary>
    Private Sub TabContenitore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabContenitore.Click

        AbilitaBtnToolBar(sModalitaForm)

        AbilitaControlli()

    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch with one item per row, in dataset order, so list index i
    ''' matches row index i. lvRiepContatori_SelectedIndexChanged relies on this when it passes the
    ''' selected index straight to VaiA.
    ''' </summary>
    Private Sub InizializzaListViewRiepContatori()
        Dim i As Integer
        Dim Elem As ListViewItem
        Dim sID As String
        Dim sDescrizione As String

        lvRiepContatori.BeginUpdate()
        lvRiepContatori.Items.Clear()
        ' If a row fails, its message is shown and the list is left holding the rows added so far.
        ' EndUpdate still runs because it sits outside the Try.
        Try
            For i = 0 To dsR_Contatori.R_Contatori.Rows.Count - 1
                sID = dsR_Contatori.R_Contatori.Rows(i).Item("ID")
                ' The subitem is the validity range. For example, Valido_Dal 1 March 2021 and
                ' Valido_Al 28 February 2022 give "01/03/2021-28/02/2022".
                sDescrizione = Format(dsR_Contatori.R_Contatori.Rows(i).Item("Valido_Dal"), "dd/MM/yyyy") + "-" + Format(dsR_Contatori.R_Contatori.Rows(i).Item("Valido_Al"), "dd/MM/yyyy")
                Elem = New ListViewItem(sID)
                lvRiepContatori.Items.Add(Elem)
                Elem.SubItems.Add(sDescrizione)
            Next
        Catch er As Exception
            MessageBox.Show(er.Message)
        End Try
        lvRiepContatori.EndUpdate()

    End Sub

    Private Sub lvRiepContatori_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvRiepContatori.SelectedIndexChanged
        Try
            ' The event also fires when the selection is cleared, so this check keeps
            ' SelectedIndices(0) from being read when nothing is selected.
            If dsR_Contatori.R_Contatori.Rows.Count > 0 AndAlso lvRiepContatori.SelectedItems.Count <> 0 Then
                VaiA(lvRiepContatori.SelectedIndices(0))
            End If
        Catch er As Exception
            MessageBox.Show(er.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The tab name argument is not used; the only work done is rebuilding the list.
    ''' </summary>
    Private Sub SincronizzaTab(ByVal sTabSelezionato As String)

        InizializzaListViewRiepContatori()

    End Sub

    ''' <summary>
    ''' Dispatches by button identity. Registra runs only if CtrlValiditaForm returns True, while
    ''' Ricerca, Anteprima and Stampa have no action.
    ''' </summary>
    Private Sub tbForm_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbForm.ButtonClick

        If e.Button Is tbBtnNuovo Then
            Nuovo()
        ElseIf e.Button Is tbBtnModifica Then
            Modifica()
        ElseIf e.Button Is tbBtnRegistra Then
            If CtrlValiditaForm() Then
                Registra()
            End If
        ElseIf e.Button Is tbBtnCancella Then
            Cancella()
        ElseIf e.Button Is tbBtnRicerca Then
        ElseIf e.Button Is tbBtnInizio Then
            Inizio()
        ElseIf e.Button Is tbBtnIndietro Then
            Indietro()
        ElseIf e.Button Is tbBtnAvanti Then
            Avanti()
        ElseIf e.Button Is tbBtnUltimo Then
            Ultimo()
        ElseIf e.Button Is tbBtnAnnulla Then
            Annulla()
        ElseIf e.Button Is tbBtnAnteprima Then
        ElseIf e.Button Is tbBtnStampa Then
        ElseIf e.Button Is tbBtnChiudi Then
            Me.Close()
        End If

    End Sub

#End Region

#Region "Funzioni Toolbar"

    ''' <summary>
    ''' Discards unsaved edits by reloading the dataset through CaricaDataSet. It then shows the
    ''' last row, or starts a blank record when the table is empty.
    ''' </summary>
    Private Sub Annulla()

        CaricaDataSet()

        If dsR_Contatori.R_Contatori.Rows.Count > 0 Then
            Ultimo()
        Else
            Nuovo()
        End If

    End Sub

    Private Sub Cancella()

        ' Deleting requires the current thread principal to be in the "ReadWrite" role; otherwise
        ' only a warning is shown.
        If Thread.CurrentPrincipal.IsInRole("ReadWrite") Then

            Dim objMsg As DialogResult

            objMsg = MessageBox.Show("Sei sicuro di voler Cancellare la Scheda?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

            If objMsg = DialogResult.Yes Then

                If dsR_Contatori.R_Contatori.Rows.Count > 0 Then

                    ' The log entry is written first, while the row is still readable; once a
                    ' DataRow is marked Deleted, its current values can no longer be read. The key
                    ' comes from editID, which must parse as an integer.
                    ModFunzioniUtili.LogInsert(dcDBOverTimeLog, "D", "R_Contatori", CInt(editID.Text), dsR_Contatori.R_Contatori.Rows(iPosizione), Nothing, "")

                    dsR_Contatori.R_Contatori.Rows(iPosizione).Delete() 'il record è "solo" marcato per l'eliminazione

                    Try
                        dcDBOverTime.Open()
                        ' UpdateDataSet sends the pending deletion to the database. The connection
                        ' is opened explicitly here and closed in Finally whether or not the
                        ' update succeeds.
                        Call UpdateDataSet(daR_Contatori, dsR_Contatori, Me.BindingContext(dsR_Contatori, "R_Contatori"))
                    Catch errSQL As Exception
                        MessageBox.Show(errSQL.Message)
                    Finally
                        dcDBOverTime.Close()
                    End Try

                    ' After a deletion the list is rebuilt and the first row is shown, unlike
                    ' Annulla and Registra, which go to the last row.
                    InizializzaListViewRiepContatori()

                    If dsR_Contatori.R_Contatori.Rows.Count > 0 Then
                        Inizio()
                    Else
                        Nuovo()
                    End If

                End If

            End If

        Else
            MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub Nuovo()

        Try
            If Thread.CurrentPrincipal.IsInRole("ReadWrite") Then

                ' The mode must be set before AbilitaControlli, because AbilitaControlli reads
                ' sModalitaForm to enable the inputs. iPosizione is left unchanged, so the label
                ' still reports the existing rows.
                BlankCampi()

                sModalitaForm = "Nuovo"

                AbilitaBtnToolBar(sModalitaForm)

                AbilitaControlli()

                AggiornaPosizione()

                SincronizzaTab("")

                nudPR_ConcEsame_Ist.Focus()

            Else
                MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch er As Exception
            MessageBox.Show(er.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Only the mode and enabled state change here; the fields keep the values Visione loaded from
    ''' row iPosizione.
    ''' </summary>
    Private Sub Modifica()

        If Thread.CurrentPrincipal.IsInRole("ReadWrite") Then
            sModalitaForm = "Modifica"

            AbilitaBtnToolBar(sModalitaForm)

            AbilitaControlli()

            nudPR_ConcEsame_Ist.Focus()

        Else
            MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' Callers must set iPosizione to the target row first, since InizializzaCampi loads from that
    ''' index; each navigation caller wraps this call in a Try.
    ''' </summary>
    Private Sub Visione()

        sModalitaForm = "Visione"

        AbilitaBtnToolBar(sModalitaForm)

        AbilitaControlli()

        InizializzaCampi(iPosizione)

        AggiornaPosizione()

        SincronizzaTab("")

    End Sub

    Private Sub Registra()

        ' The identity query is bound to the adapter's own connection, so the ExecuteScalar in
        ' HandleRowUpdateRiepContatori reads the identity produced by the insert that just ran on
        ' that connection.
        dcConnection = daR_Contatori.SelectCommand.Connection
        dcmdCommand = New OleDb.OleDbCommand("SELECT @@IDENTITY", dcConnection)

        ' Removing before adding leaves exactly one subscription, so repeated saves never run the
        ' handler twice for the same row.
        RemoveHandler daR_Contatori.RowUpdated, AddressOf Me.HandleRowUpdateRiepContatori
        AddHandler daR_Contatori.RowUpdated, AddressOf Me.HandleRowUpdateRiepContatori


        Try
            dcDBOverTime.Open()

            AggiornaCampi(iPosizione)

            Call UpdateDataSet(daR_Contatori, dsR_Contatori, Me.BindingContext(dsR_Contatori, "R_Contatori"))

            ' The action code is "I" for a new record and "U" otherwise. For a new record the
            ' logged row is the table's last row; for an edit it is the row at iPosizione. After
            ' an insert, editID already holds the identity set by the RowUpdated handler.
            ModFunzioniUtili.LogInsert(dcDBOverTimeLog, IIf(sModalitaForm = "Nuovo", "I", "U"), "R_Contatori", CInt(editID.Text), dsR_Contatori.R_Contatori.Rows(If(sModalitaForm = "Nuovo", dsR_Contatori.R_Contatori.Rows.Count - 1, iPosizione)), Nothing, "")

            ' The recalculation runs inside the same Try, so its failure is reported like a
            ' database error, and the connection is still closed by Finally.
            RicalcolaContatoriAnnuali()

        Catch errSQL As Exception
            MessageBox.Show(errSQL.Message)
        Finally
            dcDBOverTime.Close()
        End Try

        ' After any save, even an edit of an earlier row, the form moves to the last row.
        If dsR_Contatori.R_Contatori.Rows.Count > 0 Then
            Ultimo()
        Else
            Nuovo()
        End If

    End Sub

    ''' <summary>
    ''' Runs after each row the adapter sends. Only a successful insert (Status Continue) fetches
    ''' the new identity, storing it in iID and showing it in editID.
    ''' </summary>
    Private Sub HandleRowUpdateRiepContatori(ByVal sender As Object, ByVal e As OleDb.OleDbRowUpdatedEventArgs)

        If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
            iID = CInt(dcmdCommand.ExecuteScalar())
            editID.Text = iID
        End If

    End Sub

    Private Sub Inizio()

        Try

            iPosizione = 0

            Visione()

        Catch er As Exception
            MessageBox.Show(er.Message)
        End Try

    End Sub

    Private Sub Indietro()

        ' At the first row (iPosizione 0) nothing happens, so the index never goes below zero.
        If iPosizione > 0 Then
            Try

                iPosizione = iPosizione - 1

                Visione()

            Catch er As Exception
                MessageBox.Show(er.Message)
            End Try
        End If

    End Sub

    Private Sub Avanti()

        ' For example, with 5 rows, movement stops once iPosizione reaches 4.
        If iPosizione < dsR_Contatori.R_Contatori.Rows.Count - 1 Then
            Try

                iPosizione = iPosizione + 1

                Visione()

            Catch er As Exception
                MessageBox.Show(er.Message)
            End Try
        End If

    End Sub

    Private Sub Ultimo()
        Try

            ' On an empty table this gives -1, which is then handed to Visione.
            iPosizione = dsR_Contatori.R_Contatori.Rows.Count - 1

            Visione()

        Catch er As Exception
            MessageBox.Show(er.Message)
        End Try
    End Sub

    Private Sub VaiA(ByVal i As Integer)
        Try

            iPosizione = i

            Visione()

        Catch er As Exception
            MessageBox.Show(er.Message)
        End Try

    End Sub

    Private Sub AggiornaPosizione()

        If dsR_Contatori.R_Contatori.Rows.Count > 0 Then
            ' The position is shown 1-based: for example, iPosizione 2 with 5 rows displays "3 di
            ' 5" (with two spaces before the count).
            lblNavLocation.Text = CStr(iPosizione + 1) + " di  " + CStr(dsR_Contatori.R_Contatori.Rows.Count)
        Else
            lblNavLocation.Text = "Nessun Record"
        End If

    End Sub

    ''' <summary>
    ''' Shared Leave handler for the four hour-counter boxes. It casts the sender to C1TextBox and
    ''' commits the typed text to the control's value as focus leaves.
    ''' </summary>
    Private Sub editContatoreOrario_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    editRecupero_Inizio.Leave, editRecupero_Maturato.Leave, _
    editOreDaDare_Inizio.Leave, editOreDaDare_Maturato.Leave


        Dim editContatoreOrario As C1.Win.C1Input.C1TextBox


        editContatoreOrario = CType(sender, C1.Win.C1Input.C1TextBox)

        editContatoreOrario.UpdateValueWithCurrentText()

    End Sub

#End Region

End Class
