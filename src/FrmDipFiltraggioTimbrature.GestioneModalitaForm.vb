' Drives a single-record editor over the D_FiltraggioOrario table, using the mode string "Nuovo",
' "Modifica" or "Visione" to decide which toolbar buttons and fields are enabled. Toolbar clicks
' are routed to the edit, save, delete, cancel and navigation routines. Navigation moves
' iPosizione through the table rows and ends in Visione, which reloads the fields and the "n di m"
' label. Registra copies the fields back into the dataset and pushes them through the data
' adapter. On an insert it reads the new identity, then reloads, logs the change and returns to
' the first record. Edit actions require the ReadWrite role on the thread principal, and closing
' outside "Visione" offers to save.
#Region "Imports"

Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Threading
Imports C1.C1Zip
Imports C1.Win.C1TrueDBGrid
Imports System.ComponentModel


#End Region

Partial Public Class FrmDipFiltraggioTimbrature
    Inherits System.Windows.Forms.Form



#Region " Abilitazione controlli"

    ''' <summary>
    ''' Stores the mode in sModalitaTabFiltraggioOarari so that TabContenitore_Click can restore the
    ''' same state later, then enables every field of the four filter groups F1 to F4 only while
    ''' editing.
    ''' </summary>
    Private Sub AbilitaControlliTabFiltraggioOrari(ByRef sModalitaForm As String)
        sModalitaTabFiltraggioOarari = sModalitaForm

        ' Each line repeats the same test: only "Nuovo" or "Modifica" gives True, and any other
        ' value, such as "Visione", leaves the control disabled and read-only to the user.
        editF1_Entrata1.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF1_Entrata2.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF1_EntrataFiltrata.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF1_EntrataAuto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        editF1_Uscita1.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF1_Uscita2.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF1_UscitaFiltrata.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF1_UscitaAuto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        editF1_Totale1.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF1_Totale2.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF1_TotaleFiltrato.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        cbFiltroF1_ApplicaTurno.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        cbFiltroF1_ApplicaMansione.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        editF2_Entrata1.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF2_Entrata2.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF2_EntrataFiltrata.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF2_EntrataAuto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        editF2_Uscita1.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF2_Uscita2.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF2_UscitaFiltrata.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF2_UscitaAuto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        editF2_Totale1.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF2_Totale2.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF2_TotaleFiltrato.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        cbFiltroF2_ApplicaTurno.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        cbFiltroF2_ApplicaMansione.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        editF3_Entrata1.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF3_Entrata2.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF3_EntrataFiltrata.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF3_EntrataAuto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        editF3_Uscita1.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF3_Uscita2.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF3_UscitaFiltrata.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF3_UscitaAuto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        editF3_Totale1.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF3_Totale2.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF3_TotaleFiltrato.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        cbFiltroF3_ApplicaTurno.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        cbFiltroF3_ApplicaMansione.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        editF4_Entrata1.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF4_Entrata2.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF4_EntrataFiltrata.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF4_EntrataAuto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        editF4_Uscita1.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF4_Uscita2.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF4_UscitaFiltrata.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF4_UscitaAuto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        editF4_Totale1.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF4_Totale2.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        editF4_TotaleFiltrato.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        cbFiltroF4_ApplicaTurno.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        cbFiltroF4_ApplicaMansione.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

        ' The auto-fill button follows the same rule, so values from the quick-selection dialog
        ' can only be loaded while a record is being created or modified.
        btnTabFiltraggiOrariCompAuto.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"

    End Sub

#End Region

#Region " Gestione Tab Contenitore"
    ''' <summary>
    ''' The toolbar is rebuilt from the tab's stored mode, not from sModalitaForm, and the controls
    ''' are re-enabled only when the filter tab is the one selected.
    ''' </summary>
    Private Sub TabContenitore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabContenitore.Click
        AbilitaBtnToolBar(sModalitaTabFiltraggioOarari)
        If TabContenitore.SelectedTab.Name = "TabFiltraggioOrari" Then
            AbilitaControlli("TabFiltraggioOrari", sModalitaTabFiltraggioOarari)
        End If
    End Sub

    Private Sub SincronizzaTab(ByVal sTabSelezionato As String)
    End Sub
#End Region

    ''' <summary>
    ''' Buttons are matched by object identity against the toolbar fields, so each branch runs only
    ''' for that exact button instance.
    ''' </summary>
    Private Sub tbForm_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbForm.ButtonClick
        If e.Button Is tbBtnNuovo Then
            Nuovo()
        ElseIf e.Button Is tbBtnModifica Then
            Modifica()
        ElseIf e.Button Is tbBtnRegistra Then
            ' Saving is gated by CtrlValiditaForm; as written that function returns True, so
            ' Registra always runs.
            If CtrlValiditaForm() Then Registra()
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
            Close()
        End If
    End Sub

#Region " Annulla "
    ''' <summary>
    ''' Throws away unsaved edits by reloading through CaricaDataSet, then shows the first row, or
    ''' starts a blank new record when the table has no rows.
    ''' </summary>
    Private Sub Annulla()
        CaricaDataSet()
        If ds_FiltraggioOrario.D_FiltraggioOrario.Rows.Count > 0 Then
            Inizio()
        Else
            Nuovo()
        End If
    End Sub
#End Region

    Private Sub Cancella()
        '/// Cancella la scheda ///
        If Thread.CurrentPrincipal.IsInRole("ReadWrite") Then
            Dim drResult As DialogResult = MessageBox.Show("Sei sicuro di voler Cancellare la Scheda?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            If drResult = DialogResult.Yes Then
                If TabContenitore.SelectedTab.Name = "TabFiltraggioOrari" Then
                    If ds_FiltraggioOrario.D_FiltraggioOrario.Rows.Count > 0 Then
                        ' Delete only marks the current row; the removal reaches the database when
                        ' Registra passes the dataset to the adapter update.
                        ds_FiltraggioOrario.D_FiltraggioOrario.Rows(iPosizione).Delete()
                        Registra()
                    End If
                End If
            End If
        Else
            MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Clears the fields and switches to "Nuovo" without adding a row to the table; any exception
    ''' is shown in a message box instead of propagating to the toolbar handler.
    ''' </summary>
    Private Sub Nuovo()
        Try
            If Thread.CurrentPrincipal.IsInRole("ReadWrite") Then
                If TabContenitore.SelectedTab.Name = "TabFiltraggioOrari" Then
                    ' BlankCampi runs before the mode changes, so the fields are already empty
                    ' when they become enabled.
                    BlankCampi()
                    sModalitaForm = "Nuovo"
                    AbilitaBtnToolBar(sModalitaForm)
                    With TabContenitore.SelectedTab
                        AbilitaControlli(.Name, sModalitaForm)
                    End With
                    AggiornaPosizione()
                    SincronizzaTab("")
                    editF1_Entrata1.Focus()
                End If
            Else
                MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

#Region " Modifica "
    '*** '' *** '' *** '' *** '' *** '' *** '' *** '' *** '' *** '' *** '' *** '
    '*** Modifica della scheda corrente                                      ***'
    Private Sub Modifica()
        ' Unlike Nuovo, no tab check is made here, so the mode applies to whichever tab is
        ' currently selected.
        If Thread.CurrentPrincipal.IsInRole("ReadWrite") Then
            sModalitaForm = "Modifica"
            AbilitaBtnToolBar(sModalitaForm)
            With TabContenitore.SelectedTab
                AbilitaControlli(.Name, sModalitaForm)
            End With
            editF1_Entrata1.Focus()
        Else
            MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
#End Region

#Region " Visione "
    '*** '' *** '' *** '' *** '' *** '' *** '' *** '' *** '' *** '' *** '' *** '
    '*** Visualizzazione della scheda corrente                               ***'
    Private Sub Visione()
        ' Sets the read-only mode first, then fills the fields from the row at iPosizione, so
        ' navigation always leaves the form locked on the newly shown record.
        sModalitaForm = "Visione"
        AbilitaBtnToolBar(sModalitaForm)
        With TabContenitore.SelectedTab
            AbilitaControlli(.Name, sModalitaForm)
        End With
        InizializzaCampi(iPosizione)
        AggiornaPosizione()
        SincronizzaTab("")
    End Sub
#End Region

#Region " Registra "
    ''' <summary>
    ''' Writes the current fields into the row at iPosizione, sends all pending dataset changes
    ''' through daD_FiltraggioOrario, reloads, and logs an "I" entry if the mode was "Nuovo",
    ''' otherwise "U".
    ''' </summary>
    Private Sub Registra()
        'l'OleDbConnection del tipo adeguato (SqlConnection o OleDbConnection
        'recuperando quella presente nel DataAdapter associato alla primary table
        dcConnection = daD_FiltraggioOrario.SelectCommand.Connection
        '...che deve essere la stessa, utilizzata dal DataAdapter, anche dalla OleDbCommand...
        dcmdCommand = New OleDb.OleDbCommand("SELECT @@IDENTITY", dcConnection)

        '...inoltre è necessario aggiungere l'Handler del RowUpdated del DataAdapter della primary table
        RemoveHandler daD_FiltraggioOrario.RowUpdated, AddressOf HandleRowUpdateFiltraggioOrario
        ' Removing before adding keeps exactly one subscription across repeated saves; without it
        ' each save would attach another handler and run the identity query again for every
        ' inserted row.
        AddHandler daD_FiltraggioOrario.RowUpdated, AddressOf HandleRowUpdateFiltraggioOrario
        'ramo try-catch-finally per effettuare le modifiche sul database
        Try
            ' The connection is closed in Finally, so it is released even when the update or the
            ' log call throws.
            dcDBOverTime.Open()
            AggiornaCampi(iPosizione)

            ' The BindingContext entry supplies the currency manager for the table, which the
            ' update helper receives together with the adapter and dataset.
            ModManagerDataSet.UpdateDataSet(daD_FiltraggioOrario, ds_FiltraggioOrario, Me.BindingContext(ds_FiltraggioOrario, "D_FiltraggioOrario"))
            Me.CaricaDataSet()
            ' The ID comes from editID, which the RowUpdated handler fills on insert; CInt throws
            ' on empty or non-numeric text, and that error is caught and shown below. Rows.Find
            ' needs the table's primary key and returns Nothing when no row matches.
            ModFunzioniUtili.LogInsert(dcDBOverTimeLog, IIf(sModalitaForm = "Nuovo", "I", "U"), "D_FiltraggioOrario", CInt(Me.editID.Text), ds_FiltraggioOrario.D_FiltraggioOrario.Rows.Find(CInt(Me.editID.Text)))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dcDBOverTime.Close()
        End Try
        ' Runs even after a failed save, moving to the first row, or to a blank new record if the
        ' reload left the table empty.
        If ds_FiltraggioOrario.D_FiltraggioOrario.Rows.Count > 0 Then Inizio() Else Nuovo()
    End Sub

    ''' <summary>
    ''' For each row the adapter sends, only a successful insert triggers the identity query. For
    ''' example, if the database assigns 57, iID becomes 57 and editID shows "57", which Registra
    ''' then uses for the log lookup.
    ''' </summary>
    Private Sub HandleRowUpdateFiltraggioOrario(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)
        If e.Status = UpdateStatus.Continue Then
            If e.StatementType = StatementType.Insert Then
                ' SELECT @@IDENTITY returns the last identity generated on its own connection,
                ' which is why dcmdCommand shares the adapter's connection.
                iID = dcmdCommand.ExecuteScalar()
                Me.editID.Text = iID
            End If
        End If
    End Sub

#End Region

#Region " Funzione di Navigazione Record "
    Private Sub Inizio()
        Try
            iPosizione = 0
            Visione()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' At position 0 this does nothing, so the first record stays shown.
    ''' </summary>
    Private Sub Indietro()
        If iPosizione > 0 Then
            Try
                iPosizione = iPosizione - 1
                Visione()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub
    Private Sub Avanti()
        ' Stops at the last index: with 5 rows and iPosizione = 4, 4 < 4 is False, so the position
        ' does not change.
        If iPosizione < ds_FiltraggioOrario.D_FiltraggioOrario.Rows.Count - 1 Then
            Try
                iPosizione = iPosizione + 1
                Visione()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    Private Sub Ultimo()
        Try
            iPosizione = ds_FiltraggioOrario.D_FiltraggioOrario.Rows.Count - 1
            Visione()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub AggiornaPosizione()
        If ds_FiltraggioOrario.D_FiltraggioOrario.Rows.Count > 0 Then
            ' Shows a one-based position: iPosizione = 0 in a 12-row table gives "1 di  12".
            lblNavLocation.Text = CStr(iPosizione + 1) & " di  " & CStr(ds_FiltraggioOrario.D_FiltraggioOrario.Count)
        Else
            lblNavLocation.Text = "Nessun Record"
        End If
    End Sub
#End Region

    Private Sub btnTabFiltraggiOrariCompAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTabFiltraggiOrariCompAuto.Click

        ' The dialog is modal; its grid and selected row index are read only after it closes with
        ' OK, and InizializzaCampiDataGrid then fills the fields from that row.
        Dim dlgCercaVeloceFT As New FrmSelezionaVeloceFT()
        dlgCercaVeloceFT.ShowDialog()
        If dlgCercaVeloceFT.DialogResult = DialogResult.OK Then
            dgrLT = dlgCercaVeloceFT.dgrLT
            InizializzaCampiDataGrid(dlgCercaVeloceFT.idgrLTIndex)
        End If
    End Sub

    ''' <summary>
    ''' bOk starts at True and nothing changes it before it is returned.
    ''' </summary>
    Private Function CtrlValiditaForm() As Boolean
        Dim bOk As Boolean = True

        CtrlValiditaForm = bOk
    End Function

    Private Sub FrmDipFiltraggioTimbrature_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' sModalitaForm is "Visione" after any navigation or successful save. It stays "Nuovo"
        ' after a save that leaves the table empty, so closing then still prompts.
        If sModalitaForm = "Visione" Then
            'do nothing
        Else
            Dim drResult As DialogResult = MessageBox.Show("Scheda non registrata. Registro i dati modificati?", _
            "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            If drResult = DialogResult.Yes Then
                ' Choosing No lets the form close without saving. Choosing Yes saves only if
                ' validation passes; otherwise the close is cancelled so the data can be
                ' corrected.
                If CtrlValiditaForm() Then Registra() Else e.Cancel = True
            End If
        End If
    End Sub

End Class
