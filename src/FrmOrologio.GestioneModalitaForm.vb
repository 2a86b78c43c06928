' Drives the edit modes, navigation and saving of the P_Orologio records held in dsP_Orologio.
' iPosizione is the shared row index used by every method that reads or writes the current record.
' sModalitaForm and sModalitaDettaglioTracciato hold the current mode string. Toolbar clicks go to
' Nuovo, Modifica, Registra, Cancella, Annulla or one of the move methods. Each move sets
' iPosizione and then calls Visione, which locks the controls, fills the fields from that row,
' updates the position label and rebuilds the list view. Registra writes the fields back, pushes
' the changes through the adapter, reloads the data and returns to the first row, or to a blank
' form when no rows are left.
Imports System.IO
Imports Compona.Editors

Partial Public Class FrmOrologio
	Inherits System.Windows.Forms.Form

#Region " Abilita COntrolli "
	''' <summary>
	''' Only the tab named "TabDettaglioTracciato" is handled; any other tab name leaves every
	''' control as it is.
	''' </summary>
	Private Sub AbilitaControlli(ByRef sTabSelezionato As String, ByVal sModalitaForm As String)
		'-----------------------------------------------------
		'	Gestione controlli del tab DETTAGLIO TRACCIATO
		'-----------------------------------------------------
		If sTabSelezionato = "TabDettaglioTracciato" Then
			AbilitaControlliTabDettaglioTracciato(sModalitaForm)
		End If
	End Sub

    ''' <summary>
    ''' Every input on the detail tab is enabled only when the mode is "Nuovo" or "Modifica"; any
    ''' other string, such as "Visione", disables them all.
    ''' </summary>
    Private Sub AbilitaControlliTabDettaglioTracciato(ByRef sModalitaForm As String)
        ' The mode is stored so that TabContenitore_Click can apply it again when the user clicks
        ' back on the tabs.
        sModalitaDettaglioTracciato = sModalitaForm
        ' Each control repeats the same test, so a new field added to the tab needs its own line
        ' here or it keeps the enabled state set in the designer.
        editDescrizione.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        chkAttivo.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        editNomePrgScarico.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        editNomeFileScarico.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        nudLunghezzaTracciato.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        nudNumBadge_Inizio.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        nudNumBadge_Offset.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        nudGiorno_Inizio.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        nudMese_Inizio.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        nudAnno_Inizio.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        nudAnno_Offset.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        nudEntrataUscita_Inizio.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        editEntrata_Codice.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        editUscita_Codice.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        nudOre_Inizio.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        nudMinuti_Inizio.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        nudCausale_Inizio.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        nudCausale_Offset.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        nudIDTerminale_Inizio.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        nudIDTerminale_Offset.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        editTasto1_CodiceCausale.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        cbTasto1_IDMansione.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        editTasto2_CodiceCausale.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        cbTasto2_IDMansione.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        editTasto3_CodiceCausale.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        cbTasto3_IDMansione.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        editTasto4_CodiceCausale.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        cbTasto4_IDMansione.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        editTasto5_CodiceCausale.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        cbTasto5_IDMansione.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        editTasto6_CodiceCausale.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        cbTasto6_IDMansione.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        editTasto7_CodiceCausale.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        cbTasto7_IDMansione.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        editTasto8_CodiceCausale.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        cbTasto8_IDMansione.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        editTasto9_CodiceCausale.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
        cbTasto9_IDMansione.Enabled = iif((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"), True, False)
    End Sub
#End Region

    ''' <summary>
    ''' Reapplies the toolbar and control state from sModalitaDettaglioTracciato, the last mode set
    ''' on the detail tab, rather than from sModalitaForm.
    ''' </summary>
    Private Sub TabContenitore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabContenitore.Click
        Call AbilitaBtnToolBar(sModalitaDettaglioTracciato)

        '-----------------------------------------------------
        'Gestione controlli del tab dettaglio tracciato
        '-----------------------------------------------------
        If TabContenitore.SelectedTab.Name = "TabDettaglioTracciato" Then
            Call AbilitaControlli("TabDettaglioTracciato", sModalitaDettaglioTracciato)
        End If
    End Sub

	'Gestione della listview
#Region " Gestione della LVIEW "
    '******************************************************************************************
    '* InizializzaListview
    '* Carica la lista degli orologi
    '******************************************************************************************
    Private Sub InizializzaListViewOrologio()
        Dim lvItemTmp As System.Windows.Forms.ListViewItem
        Dim sAttivo As String
        Dim sDescrizione As String
        Dim sID As String
        Dim i As Integer

        ' BeginUpdate stops the list from redrawing while it is refilled; EndUpdate sits after the
        ' Try so it also runs when a row fails.
        Call lvOrologio.BeginUpdate()
        Call lvOrologio.Items.Clear()

        Try
            ' The list is filled in table row order, so list index n matches row n;
            ' lvOrologio_SelectedIndexChanged and TrovaID depend on this.
            For i = 0 To dsP_Orologio.P_Orologio.Rows.Count - 1
                sID = dsP_Orologio.P_Orologio.Rows(i).Item("ID")
                sDescrizione = dsP_Orologio.P_Orologio.Rows(i).Item("Descrizione")
                ' Attivo is shown as "Si" or "No"; because IIf evaluates both branches, only plain
                ' literals belong in them.
                sAttivo = IIf(dsP_Orologio.P_Orologio.Rows(i).Item("Attivo"), "Si", "No")
                lvItemTmp = New System.Windows.Forms.ListViewItem(sID)
                Call lvOrologio.Items.Add(lvItemTmp)
                Call lvItemTmp.SubItems.Add(sDescrizione)
                Call lvItemTmp.SubItems.Add(sAttivo)
            Next
        Catch ex As Exception
            ' On an error the message is shown and the rest of the rows are skipped, so the list
            ' keeps only the items added before the failure.
            MessageBox.Show(ex.Message)
        End Try
        Call lvOrologio.EndUpdate()
    End Sub

    '******************************************************************************************
    '* lvOrologio_SelectedIndexChanged
    '* Evento per la gestione dello spostamento nella lista degli orologi
    '******************************************************************************************
    Private Sub lvOrologio_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvOrologio.SelectedIndexChanged
        Try
            ' When the table is empty nothing is selected, so no navigation is attempted.
            If dsP_Orologio.P_Orologio.Rows.Count > 0 Then
                ' A non-zero count counts as True. When the list is rebuilt and its selection
                ' cleared, this event can fire again, and the check stops that from navigating.
                If lvOrologio.SelectedItems.Count Then
                    ' The selected list index is used directly as the row index, relying on the
                    ' one-to-one order built by InizializzaListViewOrologio.
                    Call VaiA(lvOrologio.SelectedIndices(0))
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' The tab name argument is not used; the list of records is always rebuilt.
    ''' </summary>
    Private Sub SincronizzaTab(ByVal sTabSelezionato As String)
        Call InizializzaListViewOrologio()
    End Sub

    '***********************************************************************************************************
    '* Gestione della ToolBar
    '***********************************************************************************************************
#Region " Gestione della ToolBar "
    Private Sub tbForm_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) _
 Handles tbForm.ButtonClick
        ' Buttons are matched by reference; Ricerca, Anteprima and Stampa have no action.
        If e.Button Is tbBtnNuovo Then
            Call Nuovo()
        ElseIf e.Button Is tbBtnModifica Then
            Call Modifica()
        ElseIf e.Button Is tbBtnRegistra Then
            ' Saving runs only when CtrlValiditaForm returns True.
            If CtrlValiditaForm() Then
                Call Registra()
            End If
        ElseIf e.Button Is tbBtnCancella Then
            Call Cancella()
        ElseIf e.Button Is tbBtnRicerca Then

        ElseIf e.Button Is tbBtnInizio Then
            Call Inizio()
        ElseIf e.Button Is tbBtnIndietro Then
            Call Indietro()
        ElseIf e.Button Is tbBtnAvanti Then
            Call Avanti()
        ElseIf e.Button Is tbBtnUltimo Then
            Call Ultimo()
        ElseIf e.Button Is tbBtnAnnulla Then
            Call Annulla()
        ElseIf e.Button Is tbBtnAnteprima Then

        ElseIf e.Button Is tbBtnStampa Then

        ElseIf e.Button Is tbBtnChiudi Then
            Me.Close()
        End If
    End Sub
#End Region

    '******************************************************************************************
    '* Gestione della Navigazione
    '* Annulla, Cancella, Nuovo, Modifica, Registra, Inizio, Indietro, Avanti, Ultimo, VaiA
    '******************************************************************************************
#Region " Gestione modalita FORM "
    Private Sub Annulla()
        ' Edits are discarded by reloading the data set from the database, then the form shows the
        ' first row, or a blank new record when the table is empty.
        Call CaricaDataSet()
        If dsP_Orologio.P_Orologio.Rows.Count > 0 Then
            Call Inizio()
        Else
            Call Nuovo()
        End If
    End Sub

    Private Sub Cancella()
        ' Deleting needs the "ReadWrite" role on the current thread principal; otherwise only a
        ' warning is shown.
        If Threading.Thread.CurrentPrincipal.IsInRole("ReadWrite") Then
            Dim iRisposta As System.Windows.Forms.DialogResult
            iRisposta = MessageBox.Show("Sei sicuro di voler Cancellare la Scheda?", _
                     "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information, _
            MessageBoxDefaultButton.Button1)
            If iRisposta = System.Windows.Forms.DialogResult.Yes Then
                If TabContenitore.SelectedTab.Name = "TabDettaglioTracciato" Then
                    If dsP_Orologio.P_Orologio.Rows.Count > 0 Then
                        ' Delete only marks the row at iPosizione as deleted, and Registra then
                        ' sends that deletion to the database.
                        Call dsP_Orologio.P_Orologio.Rows(iPosizione).Delete()
                        Call Registra()
                    End If
                End If

            End If
        Else
            MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", _
            "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub Nuovo()
        Try
            ' Like Modifica and Cancella, this checks the "ReadWrite" role first.
            If Threading.Thread.CurrentPrincipal.IsInRole("ReadWrite") Then
                If TabContenitore.SelectedTab.Name = "TabDettaglioTracciato" Then
                    ' Order matters: fields are cleared before the mode unlocks them, and the list
                    ' is rebuilt before focus moves to the description.
                    Call BlankCampi()
                    sModalitaForm = "Nuovo"
                    Call AbilitaBtnToolBar(sModalitaForm)
                    Call AbilitaControlli(TabContenitore.SelectedTab.Name, sModalitaForm)
                    Call AggiornaPosizione()
                    Call SincronizzaTab("")
                    editDescrizione.Focus()
                End If
            Else
                MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", _
             "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Modifica()
        If Threading.Thread.CurrentPrincipal.IsInRole("ReadWrite") Then
            ' Unlike Nuovo, the fields are not reloaded or cleared, so the current record's values
            ' are unlocked for editing in place.
            sModalitaForm = "Modifica"
            Call AbilitaBtnToolBar(sModalitaForm)
            Call AbilitaControlli(TabContenitore.SelectedTab.Name, sModalitaForm)
            editDescrizione.Focus()
        Else
            MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", _
            "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub Visione()
        ' Read-only mode. Callers set iPosizione first, because InizializzaCampi fills the fields
        ' from the row at that index.
        sModalitaForm = "Visione"
        Call AbilitaBtnToolBar(sModalitaForm)
        Call AbilitaControlli(TabContenitore.SelectedTab.Name, sModalitaForm)
        Call InizializzaCampi(iPosizione)
        Call AggiornaPosizione()
        Call SincronizzaTab("")
    End Sub
    '******************************************************************************************
    '* Registra
    '* Registra le modifiche di un modulo
    '******************************************************************************************
    Private Sub Registra()
        ' Get below required Connection object. 
        dcConnection = daP_Orologio.SelectCommand.Connection

        ' Create the Command to get the @@IDENTITY after update.
        dcmdCommand = New System.Data.OleDb.OleDbCommand("SELECT @@IDENTITY", dcConnection)

        ' Add here our handler for the RowUpdated Event on the adapter
        AddHandler daP_Orologio.RowUpdated, AddressOf HandleRowUpdateOrologio
        ' The RowUpdated handler is attached just before this block and removed in Finally. Each
        ' save therefore has exactly one handler, and the identity query does not run several
        ' times on later saves.
        Try
            ' The connection is opened here and closed in Finally, even when the update fails.
            dcDBOverTime.Open()
            ' The field values are copied into the row at iPosizione before the adapter sends the
            ' changes.
            Call AggiornaCampi(iPosizione)
            Call UpdateDataSet(daP_Orologio, dsP_Orologio, BindingContext.Item(dsP_Orologio, "P_Orologio"))
            ' The reload replaces the in-memory rows with what the database now holds.
            Call CaricaDataSet()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dcDBOverTime.Close()
            RemoveHandler daP_Orologio.RowUpdated, AddressOf HandleRowUpdateOrologio
        End Try
        ' Whether the save worked or failed, the form goes to the first row, not the record just
        ' saved, or to Nuovo when no rows remain.
        If dsP_Orologio.P_Orologio.Rows.Count > 0 Then
            Call Inizio()
        Else
            Call Nuovo()
        End If
    End Sub

    Private Sub HandleRowUpdateOrologio(ByVal sender As Object, _
                            ByVal e As OleDb.OleDbRowUpdatedEventArgs)
        If e.Status = UpdateStatus.Continue AndAlso _
           e.StatementType = StatementType.Insert Then
            ' Get the Identity column value
            iID = dcmdCommand.ExecuteScalar
            editID.Text = iID
        End If
    End Sub

    '******************************************************************************************
    '* Gestione della Navigazione
    '* Inizio, Indietro, Avanti, Ultimo, VaiA
    '******************************************************************************************
    Private Sub Inizio()
        Try
            ' This is set to 0 even when the table is empty; any error from Visione is shown as a
            ' message.
            iPosizione = 0
            Call Visione()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Indietro()
        ' At the first row the button does nothing.
        If iPosizione <= 0 Then Exit Sub
        Try
            iPosizione = iPosizione - 1
            Call Visione()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Avanti()
        ' Example: with 5 rows and iPosizione 4, the check is 4 >= 4, so the position stays on the
        ' last row.
        If iPosizione >= (dsP_Orologio.P_Orologio.Rows.Count - 1) Then Exit Sub
        Try
            iPosizione = iPosizione + 1
            Call Visione()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Ultimo()
        Try
            ' With an empty table this sets iPosizione to -1.
            iPosizione = dsP_Orologio.P_Orologio.Rows.Count - 1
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

    ''' <summary>
    ''' Searches the first column of the list for the given ID by parsing it with CInt. A
    ''' non-numeric cell would throw here, and this method does not catch it.
    ''' </summary>
    Private Sub TrovaID(ByVal iID As Integer)
        Dim i As Integer = 0
        Dim iPos As Integer = -1

        While i < lvOrologio.Items.Count
            If CInt(lvOrologio.Items(i).SubItems(0).Text) = iID Then
                iPos = i
                Exit While
            End If
            i += 1
        End While
        ' A match at index 0 fails the > 0 test and goes to Inizio, which also lands on row 0.
        ' With no match, iPos stays -1 and the first row is shown.
        If iPos > 0 Then
            ' After Exit While, i equals iPos, so the matching row is shown.
            Call VaiA(i)
        Else
            Call Inizio()
        End If
    End Sub

    '******************************************************************************************
    '* AggiornaPosizione
    '* Aggiorna il Navlocation nella posizione relativa
    '******************************************************************************************
    Private Sub AggiornaPosizione()
        If dsP_Orologio.P_Orologio.Rows.Count > 0 Then
            ' Example: iPosizione 2 with 7 rows shows "3 di  7"; the display is 1-based while
            ' iPosizione is 0-based.
            lblNavLocation.Text = (iPosizione + 1) & " di  " & dsP_Orologio.P_Orologio.Rows.Count
        Else
            lblNavLocation.Text = "Nessun Record"
        End If
    End Sub
#End Region

    Private Sub editbtnNomePrgScarico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editbtnNomePrgScarico.Click
        ' OpenFileDialog1 is shared with editbtnNomeFileScarico_Click, so every property is set
        ' again before each use.
        With OpenFileDialog1
            .Title = "Seleziona l'applicazione per lo scarico delle timbrature"
            .ShowReadOnly = False
            .CheckPathExists = True
            .CheckFileExists = True
            .Multiselect = False
            .Filter = "Tutti i files|*.*|Applicazioni|*.exe"
            ' FilterIndex is 1-based, so 2 preselects the "Applicazioni|*.exe" filter.
            .FilterIndex = 2
            If .ShowDialog() = DialogResult.OK Then
                ' The text box is changed only when the user confirms; cancelling keeps the
                ' previous path.
                editNomePrgScarico.Text = .FileName
            End If
        End With
    End Sub

    Private Sub editbtnNomeFileScarico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editbtnNomeFileScarico.Click
        With OpenFileDialog1
            .Title = "Seleziona il file di scarico delle timbrature"
            .ShowReadOnly = False
            .CheckPathExists = True
            .CheckFileExists = True
            .Multiselect = False
            .Filter = "Tutti i files|*.*|File di scarico|*.txt;*.dat"
            ' Index 2 preselects the "*.txt;*.dat" filter.
            .FilterIndex = 2
            If .ShowDialog() = DialogResult.OK Then
                editNomeFileScarico.Text = .FileName
            End If
        End With
    End Sub

    ''' <summary>
    ''' Makes sure the record length is at least the sum of the four offsets plus 9. A length that
    ''' is too short is raised instead of rejected, and the function always returns True.
    ''' </summary>
    Private Function CtrlLunghezzaTracciato() As Boolean
        Dim iMinLengthCampiUsati As Integer
        ' Example: offsets 10, 4, 3 and 2 give 10+4+3+2+9 = 28.
        iMinLengthCampiUsati = CDec(nudNumBadge_Offset.Value) + CDec(nudAnno_Offset.Value) + CDec(nudCausale_Offset.Value) + CDec(nudIDTerminale_Offset.Value) + 9

        If nudLunghezzaTracciato.Value < iMinLengthCampiUsati Then
            ' Continuing the example, a length of 20 becomes 28. If the minimum is above the
            ' control's Maximum, setting Value throws ArgumentOutOfRangeException.
            nudLunghezzaTracciato.Value = iMinLengthCampiUsati
        End If
        Return True
    End Function

End Class
