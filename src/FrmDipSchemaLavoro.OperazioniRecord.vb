' Drives the work-schedule form for one employee: a list of schedule periods, a record editor, and
' a toolbar for creating, editing, saving, deleting, cancelling and moving between records. The
' shared index iPosizione selects the current row of dsD_SchemaLavoro.D_SchemaLavoro, and every
' navigation step ends in Visione, which refills the fields, the position label and the period
' list from that index. The mode text in sModalitaForm ("Nuovo", "Modifica", "Visione",
' "Cancella") decides which controls are enabled, how a save is logged and whether closing asks to
' save. Saving goes through CtrlValiditaForm and then Registra, which writes through
' daD_SchemaLavoro, reloads the data and moves to the last row or to a blank record.
Imports System.Threading

Partial Public Class FrmDipSchemaLavoro
    Inherits System.Windows.Forms.Form

#Region " Dichiarazioni Funzioni Codice Generato "

#End Region

#Region " Dichiarazioni Funzioni Codice Generato "

#End Region

#Region " Dichiarazione Variabili Form "
#End Region

#Region " Metodi Form "

    Private Sub TabContenitore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabContenitore.Click
        ' Toolbar state follows sModalitaTabOrarioLavoro here, not sModalitaForm, and the field
        ' controls are re-enabled only when the schedule tab is the one selected.
        AbilitaBtnToolBar(sModalitaTabOrarioLavoro)

        If TabContenitore.SelectedTab.Name = "TabOrarioLavoro" Then
            AbilitaControlli("TabOrarioLavoro", sModalitaTabOrarioLavoro)
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the period list in data-table row order, so a list index equals a row index, which
    ''' VaiA relies on. Each item holds the ID, the looked-up text for IDConteggio, and the range as
    ''' "dd/MM/yyyy-dd/MM/yyyy", whose fixed layout CtrlValiditaPeriodo parses by position.
    ''' </summary>
    Private Sub InizializzaListViewSchemaLavoro()
        Dim i As Integer
        Dim lviItem As ListViewItem
        Dim sIDConteggio, sValido_Dal_Al, sID As String

        ' EndUpdate sits outside the Try, so drawing resumes even when an exception stops the fill
        ' partway and leaves a partial list.
        lvSchemaLavoro.BeginUpdate()
        lvSchemaLavoro.Items.Clear()

        Try
            For i = 0 To dsD_SchemaLavoro.D_SchemaLavoro.Rows.Count - 1
                sID = dsD_SchemaLavoro.D_SchemaLavoro.Rows(i).Item("ID")
                sIDConteggio = FindLookUpTable2(aLTConteggio, dsD_SchemaLavoro.D_SchemaLavoro.Rows(i).Item("IDConteggio"))
                sValido_Dal_Al = Format(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i).Item("Valido_Dal"), "dd/MM/yyyy") & "-" & Format(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i).Item("Valido_Al"), "dd/MM/yyyy")

                lviItem = New ListViewItem(sID)
                lvSchemaLavoro.Items.Add(lviItem)

                lviItem.SubItems.Add(sIDConteggio)
                lviItem.SubItems.Add(sValido_Dal_Al)
            Next
        Catch e As Exception
            MessageBox.Show(e.Message)
        End Try

        lvSchemaLavoro.EndUpdate()
    End Sub

    Private Sub lvSchemaLavoro_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvSchemaLavoro.SelectedIndexChanged
        Try
            If dsD_SchemaLavoro.D_SchemaLavoro.Rows.Count > 0 Then
                ' Nothing is selected while the list is being cleared and rebuilt, so these events
                ' are ignored rather than read at index 0.
                If lvSchemaLavoro.SelectedItems.Count = 0 Then Exit Try
                VaiA(lvSchemaLavoro.SelectedIndices(0))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' The tab-name argument is not used; every call rebuilds the period list.
    ''' </summary>
    Private Sub SincronizzaTab(ByVal sTabSelezionato As String)
        InizializzaListViewSchemaLavoro()

    End Sub

#End Region

#Region " Operazioni Sul Record "

    Private Sub tbForm_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbForm.ButtonClick
        ' Select Case True runs the first branch whose button matches by reference. Ricerca,
        ' Anteprima and Stampa have no action. A save runs only after CtrlValiditaForm passes.
        Select Case True
            Case e.Button Is Me.tbBtnNuovo
                Call Nuovo()
            Case e.Button Is Me.tbBtnModifica
                Call Modifica()
            Case e.Button Is Me.tbBtnRegistra
                If (CtrlValiditaForm()) Then
                    Call Registra()
                End If
            Case e.Button Is Me.tbBtnCancella
                Call Cancella()
            Case e.Button Is Me.tbBtnRicerca
            Case e.Button Is Me.tbBtnInizio
                Call Inizio()
            Case e.Button Is Me.tbBtnIndietro
                Call Indietro()
            Case e.Button Is Me.tbBtnAvanti
                Call Avanti()
            Case e.Button Is Me.tbBtnUltimo
                Call Ultimo()
            Case e.Button Is Me.tbBtnAnnulla
                Call Annulla()
            Case e.Button Is Me.tbBtnAnteprima
            Case e.Button Is Me.tbBtnStampa
            Case e.Button Is Me.tbBtnChiudi
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Reloading the data set throws away unsaved edits; the form then shows the last row, or a
    ''' blank record when the table is empty.
    ''' </summary>
    Private Sub Annulla()
        CaricaDataSet()

        If dsD_SchemaLavoro.D_SchemaLavoro.Rows.Count > 0 Then
            Call Ultimo()
        Else
            Call Nuovo()
        End If
    End Sub

    ''' <summary>
    ''' Needs the ReadWrite role, a Yes answer and the schedule tab. The history entry is written
    ''' from the row before Delete, because a deleted row's current values can no longer be read.
    ''' Registra then sends the delete and, because the mode is "Cancella", skips its own log entry.
    ''' Finally, the D_FiltraggioOrario rows linked to the same ID are removed with a separate
    ''' command.
    ''' </summary>
    Private Sub Cancella()
        Dim iResult, iState, iID As Integer
        Dim dcmdCommand As System.Data.OleDb.OleDbCommand

        If Thread.CurrentPrincipal.IsInRole("ReadWrite") Then
            iResult = MessageBox.Show("Sei sicuro di voler Cancellare la Scheda?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

            If (iResult = vbYes) Then
                If TabContenitore.SelectedTab.Name = "TabOrarioLavoro" Then
                    If dsD_SchemaLavoro.D_SchemaLavoro.Rows.Count > 0 Then
                        sModalitaForm = "Cancella"

                        ' The ID is taken from the text box and converted to Integer here, before
                        ' the row is deleted and the data reloaded, so the follow-up DELETE still
                        ' has it.
                        iID = editID.Text

                        Try
                            ModFunzioniUtili.LogInsert(dcDBOverTimeLog, "D", "D_SchemaLavoro", iID, dsD_SchemaLavoro.D_SchemaLavoro.Rows(iPosizione), Nothing, "")
                            dsD_SchemaLavoro.D_SchemaLavoro.Rows(iPosizione).Delete()
                            Call Registra()

                            ' Registra always closes this connection in its Finally block, so it is
                            ' normally reopened here, and it is closed again only if this method
                            ' opened it.
                            iState = dcDBOverTime.State
                            If iState = ConnectionState.Closed Then
                                dcDBOverTime.Open()
                            End If

                            dcmdCommand = New System.Data.OleDb.OleDbCommand("DELETE FROM D_FiltraggioOrario WHERE IDSchemaLavoro = " & iID, dcDBOverTime)
                            dcmdCommand.ExecuteNonQuery()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        Finally
                            If iState = ConnectionState.Closed Then dcDBOverTime.Close()
                        End Try

                    End If
                End If
            End If
        Else
            MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Only acts on the schedule tab. The fields are blanked before the mode switches to "Nuovo",
    ''' and the label and list are refreshed so the current data stays visible while the new record
    ''' is typed.
    ''' </summary>
    Private Sub Nuovo()
        Try
            If Thread.CurrentPrincipal.IsInRole("ReadWrite") Then
                If TabContenitore.SelectedTab.Name = "TabOrarioLavoro" Then

                    BlankCampi()

                    sModalitaForm = "Nuovo"

                    AbilitaBtnToolBar(sModalitaForm)
                    AbilitaControlli(TabContenitore.SelectedTab.Name, sModalitaForm)
                    AggiornaPosizione()
                    SincronizzaTab("")

                    cbConteggio.Focus()
                End If
            Else
                MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Only the mode and the enabled controls change; the fields keep the current row's values for
    ''' editing.
    ''' </summary>
    Private Sub Modifica()
        If Thread.CurrentPrincipal.IsInRole("ReadWrite") Then
            sModalitaForm = "Modifica"

            AbilitaBtnToolBar(sModalitaForm)
            AbilitaControlli(TabContenitore.SelectedTab.Name, sModalitaForm)

            cbConteggio.Focus()
        Else
            MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Shared end point of all navigation: the fields are loaded from the row at iPosizione, then
    ''' the position label and the period list are refreshed.
    ''' </summary>
    Private Sub Visione()
        sModalitaForm = "Visione"

        AbilitaBtnToolBar(sModalitaForm)
        AbilitaControlli(TabContenitore.SelectedTab.Name, sModalitaForm)

        InizializzaCampi(iPosizione)
        AggiornaPosizione()
        SincronizzaTab("")
    End Sub
    ''' <summary>
    ''' dcmdCommand is set up here on the adapter's own connection, so the RowUpdated handler can
    ''' read the identity of an inserted row during UpdateDataSet. The handler is attached only for
    ''' the duration of this save. AggiornaCampi runs with the current position before the data set
    ''' is sent through the adapter. After the reload, the saved row is found again by the ID in
    ''' editID and logged as "I" in "Nuovo" mode and "U" otherwise.
    ''' </summary>
    Private Sub Registra()
        dcConnection = Me.daD_SchemaLavoro.SelectCommand.Connection
        dcmdCommand = New System.Data.OleDb.OleDbCommand("SELECT @@IDENTITY", dcConnection)

        AddHandler Me.daD_SchemaLavoro.RowUpdated, New System.Data.OleDb.OleDbRowUpdatedEventHandler(AddressOf HandleRowUpdateSchemaLavoro)

        Try
            dcDBOverTime.Open()

            Call AggiornaCampi(iPosizione)
            UpdateDataSet(Me.daD_SchemaLavoro, Me.dsD_SchemaLavoro, Me.BindingContext(Me.dsD_SchemaLavoro, "D_SchemaLavoro"))

            Call CaricaDataSet()

            If sModalitaForm <> "Cancella" Then
                ' For a new record, editID.Text already holds the ID written by
                ' HandleRowUpdateSchemaLavoro. If Select finds no row, indexing element 0 throws,
                ' and the Catch shows the message.
                ModFunzioniUtili.LogInsert(dcDBOverTimeLog, IIf(sModalitaForm = "Nuovo", "I", "U"), "D_SchemaLavoro", editID.Text, dsD_SchemaLavoro.D_SchemaLavoro.Select("ID = " & editID.Text)(0), Nothing, "")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            RemoveHandler Me.daD_SchemaLavoro.RowUpdated, New System.Data.OleDb.OleDbRowUpdatedEventHandler(AddressOf HandleRowUpdateSchemaLavoro)
            dcDBOverTime.Close()
        End Try

        ' Navigation happens after the connection is closed, whether or not the save succeeded.
        If dsD_SchemaLavoro.D_SchemaLavoro.Rows.Count > 0 Then
            Call Ultimo()
        Else
            Call Nuovo()
        End If

    End Sub

    Private Sub HandleRowUpdateSchemaLavoro(ByVal sender As Object, ByVal e As System.Data.OleDb.OleDbRowUpdatedEventArgs)
        If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
            iID = CInt(dcmdCommand.ExecuteScalar)
            editID.Text = iID
        End If
    End Sub

    Private Sub Inizio()
        Try
            ' There is no empty-table check here, unlike Indietro and Avanti.
            iPosizione = 0
            Call Visione()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Indietro()
        ' Keeps the index at 0 or above; at the first row the click does nothing.
        If iPosizione > 0 Then
            Try
                iPosizione -= 1
                Call Visione()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    Private Sub Avanti()
        ' Keeps the index at most Count - 1; for example, with 3 rows, Avanti from index 2 does
        ' nothing.
        If iPosizione < dsD_SchemaLavoro.D_SchemaLavoro.Rows.Count - 1 Then
            Try
                iPosizione += 1
                Call Visione()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    Private Sub Ultimo()
        Try
            ' With an empty table this becomes -1; Registra and Annulla call Ultimo only when
            ' there are rows.
            iPosizione = dsD_SchemaLavoro.D_SchemaLavoro.Rows.Count - 1
            Call Visione()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub VaiA(ByVal i As Integer)
        Try
            iPosizione = i
            Call Visione()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub AggiornaPosizione()
        If dsD_SchemaLavoro.D_SchemaLavoro.Rows.Count > 0 Then
            ' Shows a 1-based position; for example, index 0 of 3 rows reads "1 di  3".
            lblNavLocation.Text = (iPosizione + 1) & " di  " & dsD_SchemaLavoro.D_SchemaLavoro.Rows.Count
        Else
            lblNavLocation.Text = "Nessun Record"
        End If
    End Sub

    ''' <summary>
    ''' Handles all 18 entry/exit boxes. The sender's name picks its pair and the matching total
    ''' box, so leaving either box of a pair recomputes the same total. The total is filled only
    ''' when both texts parse as dates or times; otherwise it is cleared.
    ''' </summary>
    Private Sub CalcolaTotale_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles editF1_Entrata.Leave, editF1_Uscita.Leave, editF2_Entrata.Leave, editF2_Uscita.Leave, editF3_Entrata.Leave, editF3_Uscita.Leave, editF4_Entrata.Leave, editF4_Uscita.Leave, editGuardia_EntrataLS.Leave, editGuardia_UscitaLS.Leave, editGuardia_EntrataDF.Leave, editGuardia_UscitaDF.Leave, editReperibilita_EntrataLV.Leave, editReperibilita_UscitaLV.Leave, editReperibilita_EntrataS.Leave, editReperibilita_UscitaS.Leave, editReperibilita_EntrataDF.Leave, editReperibilita_UscitaDF.Leave
        Dim editCtrl As Compona.Windows.Forms.MaskedTextBoxControl = CType(sender, Compona.Windows.Forms.MaskedTextBoxControl)
        Dim editEntrata As Compona.Windows.Forms.MaskedTextBoxControl
        Dim editTotale As System.Windows.Forms.TextBox
        Dim editUscita As Compona.Windows.Forms.MaskedTextBoxControl

        With editCtrl
            Select Case .Name
                Case "editF1_Entrata", "editF1_Uscita"
                    editEntrata = editF1_Entrata
                    editUscita = editF1_Uscita
                    editTotale = editF1_Totale
                Case "editF2_Entrata", "editF2_Uscita"
                    editEntrata = editF2_Entrata
                    editUscita = editF2_Uscita
                    editTotale = editF2_Totale
                Case "editF3_Entrata", "editF3_Uscita"
                    editEntrata = editF3_Entrata
                    editUscita = editF3_Uscita
                    editTotale = editF3_Totale
                Case "editF4_Entrata", "editF4_Uscita"
                    editEntrata = editF4_Entrata
                    editUscita = editF4_Uscita
                    editTotale = editF4_Totale
                Case "editGuardia_EntrataLS", "editGuardia_UscitaLS"
                    editEntrata = editGuardia_EntrataLS
                    editUscita = editGuardia_UscitaLS
                    editTotale = editGuardia_TotaleLS
                Case "editGuardia_EntrataDF", "editGuardia_UscitaDF"
                    editEntrata = editGuardia_EntrataDF
                    editUscita = editGuardia_UscitaDF
                    editTotale = editGuardia_TotaleDF
                Case "editReperibilita_EntrataLV", "editReperibilita_UscitaLV"
                    editEntrata = editReperibilita_EntrataLV
                    editUscita = editReperibilita_UscitaLV
                    editTotale = editReperibilita_TotaleLV
                Case "editReperibilita_EntrataS", "editReperibilita_UscitaS"
                    editEntrata = editReperibilita_EntrataS
                    editUscita = editReperibilita_UscitaS
                    editTotale = editReperibilita_TotaleS
                Case "editReperibilita_EntrataDF", "editReperibilita_UscitaDF"
                    editEntrata = editReperibilita_EntrataDF
                    editUscita = editReperibilita_UscitaDF
                    editTotale = editReperibilita_TotaleDF
            End Select

            If IsDate(editEntrata.Text) AndAlso IsDate(editUscita.Text) Then
                editTotale.Text = ModFunzioniUtili.CalcolaTotaleOre(editEntrata.Text, editUscita.Text, 0, 0)
            Else
                editTotale.Text = ""
            End If
        End With
    End Sub

    Private Sub editPP_TogliDopo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles editPP_TogliDopo.Leave

    End Sub

    Private Sub editPP_Minima_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles editPP_Minima.Leave

    End Sub

    Private Sub btnFiltraggioTimbrature_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltraggioTimbrature.Click
        Dim oFrmDipFiltraggioTimbrature As New FrmDipFiltraggioTimbrature

        ' The employee, schedule and count IDs are passed as properties before the dialog opens
        ' read-only in "Visione" mode. The dialog is disposed once it closes.
        oFrmDipFiltraggioTimbrature.iIDDipendente = editIDDipendente.Text
        oFrmDipFiltraggioTimbrature.iIDSchemaLavoro = editID.Text
        oFrmDipFiltraggioTimbrature.iIDConteggio = cbConteggio.SelectedValue
        oFrmDipFiltraggioTimbrature.sModalitaForm = "Visione"
        oFrmDipFiltraggioTimbrature.sDatiDipendente = Me.sDatiDipendente

        oFrmDipFiltraggioTimbrature.ShowDialog()
        oFrmDipFiltraggioTimbrature.Dispose()
    End Sub

    Private Sub btnTabOrarioCompAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTabOrarioCompAuto.Click
        Dim objFrmSl As New FrmSelezionaVeloceSL
        objFrmSl.ShowDialog()

        ' The grid data and the chosen index are read before Dispose, and only when the user
        ' confirmed with OK.
        If objFrmSl.DialogResult = Windows.Forms.DialogResult.OK Then
            dgrLT = objFrmSl.dgrLT
            InizializzaCampiDataGrid(objFrmSl.idgrLTIndex)
        End If
        objFrmSl.Dispose()
    End Sub

#End Region

    ''' <summary>
    ''' The end date must be strictly later than the start date; an equal date is rejected as well.
    ''' Cancelling keeps focus on the picker until the range is valid.
    ''' </summary>
    Private Sub editOrarioValido_Al_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtpValido_Al.Validating
        If (dtpValido_Dal.Value) >= (dtpValido_Al.Value) Then
            e.Cancel = True
            MessageBox.Show("La data di fine validità conteggio deve essere successiva alla data di inizio validità conteggio.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Checks the edited range against every other period in the list, skipping the item whose ID
    ''' matches the current record. Characters 0–9 of the range text are the start date and 11–20
    ''' the end date, with the dash at 10. Two closed ranges overlap when each starts on or before
    ''' the other ends: an existing days 1–10 against an edited 5–15 gives 15 &gt;= 1 and 5 &lt;=
    ''' 10, so it fails. The loop stops at the first overlap, so only one message is shown.
    ''' </summary>
    Private Function CtrlValiditaPeriodo() As Boolean
        Dim i As Integer
        Dim dateDal, dateAl As Date

        CtrlValiditaPeriodo = True

        ' The list is the data source here, so it must already be filled from the current data
        ' set, which Visione and Nuovo both do.
        For i = 0 To lvSchemaLavoro.Items.Count - 1
            If lvSchemaLavoro.Items(i).SubItems(0).Text <> editID.Text Then
                dateDal = CDate(lvSchemaLavoro.Items(i).SubItems(2).Text.Substring(0, 10))
                dateAl = CDate(lvSchemaLavoro.Items(i).SubItems(2).Text.Substring(11, 10))

                If dtpValido_Al.Value >= dateDal AndAlso dtpValido_Dal.Value <= dateAl Then
                    MessageBox.Show("Periodo sovrapposto al periodo " & dateDal & "-" & dateAl & ".", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    CtrlValiditaPeriodo = False
                    Exit For
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Old error marks are cleared first, so only the current problems stay flagged. Each SetError
    ''' call takes the running result and returns the new one, passing the previous outcome along.
    ''' </summary>
    Private Function CtrlValiditaForm() As Boolean
        CtrlValiditaForm = True

        ErrorProvider1.SetError(editF1_Entrata, "")
        ErrorProvider1.SetError(editF1_Uscita, "")
        ErrorProvider1.SetError(editF1_OreDovute, "")
        ErrorProvider1.SetError(cbOrarioF1_ApplicaTurno, "")

        CtrlValiditaForm = ModFunzioniUtili.SetError(ErrorProvider1, editF1_Entrata, editF1_Entrata.Text, "", "Non può essere vuoto", CtrlValiditaForm)
        CtrlValiditaForm = ModFunzioniUtili.SetError(ErrorProvider1, editF1_Uscita, editF1_Uscita.Text, "", "Non può essere vuoto", CtrlValiditaForm)
        CtrlValiditaForm = ModFunzioniUtili.SetError(ErrorProvider1, editF1_OreDovute, editF1_OreDovute.Text, "", "Non può essere vuoto", CtrlValiditaForm)
        CtrlValiditaForm = ModFunzioniUtili.SetError(ErrorProvider1, cbOrarioF1_ApplicaTurno, cbOrarioF1_ApplicaTurno.Text, "", "Non può essere vuoto", CtrlValiditaForm)

        ' And does not short-circuit, so the overlap check and its message run even when a
        ' required field is already empty.
        CtrlValiditaForm = CtrlValiditaPeriodo() And CtrlValiditaForm
    End Function
    Private Sub FrmDipSchemaLavoro_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Any mode other than "Visione" means there may be unsaved changes. If the user says yes
        ' but validation fails, the close is cancelled so the edits can be corrected.
        If sModalitaForm <> "Visione" Then
            Dim iResult As Integer = MessageBox.Show("Scheda non registrata. Registro i dati modificati?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

            If iResult = vbYes Then
                ' A failed validation cancels the close and leaves the form open with its error
                ' marks; answering No closes without saving.
                If CtrlValiditaForm() Then
                    Registra()
                Else
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        End If

        ' Runs on every close that goes ahead.
        oFrmStato.Dispose()
        dcDBOverTime.Dispose()

    End Sub
End Class
