' Handles an employee card: creating, editing, viewing, saving and deleting it, moving through a
' grid of records, checking for duplicate names, computing age, opening a mail link and opening
' modal child forms for related data. The mode string sModalitaForm is the shared state. Each
' action sets it, and AbilitaBtnToolBar and AbilitaControlli reconfigure the UI from it; Registra
' and the Closing handler read it to decide what to log and whether to prompt. Saves go through
' Registra, which pushes dsD_Anagrafica through daD_Anagrafica, reloads, logs and then falls back
' to Visione or Nuovo. Navigation moves the selected row of dgr, copies its ID into iIDDipendente,
' and only then calls CaricaDataSet and Visione.
Imports System.Data.OleDb
Imports System.Threading

Partial Public Class FrmDipAnagrafica
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

#End Region

#Region "Gestione Dataset"

    ''' <summary>
    ''' Deletes the current card after a role check and two confirmations. The D_Anagrafica row is
    ''' removed through Registra first. Rows in the dependent tables are then deleted in a
    ''' transaction of their own.
    ''' </summary>
    Private Sub Cancella()
        'Richiesta autorizzazione
        If Thread.CurrentPrincipal.IsInRole("ReadWrite") Then
            Dim msgDlgResult As DialogResult
            msgDlgResult = MessageBox.Show("ATTENZIONE la cancellazione della scheda è definitiva. Procedo?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            If msgDlgResult = DialogResult.Yes Then
                msgDlgResult = MessageBox.Show("Sei sicuro di voler cancellare la Scheda?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                If msgDlgResult = DialogResult.Yes Then
                    'Cancella la scheda corrente
                    If CType(TabContenitore.SelectedTab, TabPage).Name = "TabAnagrafica" Then
                        If dsD_Anagrafica.D_Anagrafica.Rows.Count > 0 Then
                            ' This local iIDDipendente shadows the form field of the same name, so
                            ' the field set by HandleRowUpdateAnagrafica is not touched here.
                            Dim iConnectionState As Integer
                            Dim oTrans As OleDb.OleDbTransaction
                            Dim cmdDeleteOp As OleDbCommand
                            Dim iIDDipendente As Integer

                            ' Setting the mode before Registra makes Registra skip its own
                            ' insert/update log entry, because the delete is logged here instead.
                            sModalitaForm = "Cancella"

                            ' Convert to Integer
                            iIDDipendente = CInt(editIDDipendente.Text)

                            Try
                                'Log Delete
                                LogInsert(dcDBOverTimeLog, "D", "D_Anagrafica", iIDDipendente, dsD_Anagrafica.D_Anagrafica.Rows(0), Nothing, "")
                                dsD_Anagrafica.D_Anagrafica.Rows(0).Delete()
                                ' Registra opens and closes dcDBOverTime itself, so the connection
                                ' is normally closed again when this method resumes.
                                Registra()
                                ' The state is recorded so that Finally closes the connection only
                                ' if this method opened it.
                                iConnectionState = dcDBOverTime.State
                                If iConnectionState = ConnectionState.Closed Then
                                    dcDBOverTime.Open()
                                End If
                                ' The D_Anagrafica delete was already sent by Registra before this
                                ' point, so it lies outside oTrans. A rollback undoes only the
                                ' dependent-table deletes below.
                                oTrans = dcDBOverTime.BeginTransaction()

                                ' D_Amministrazione
                                cmdDeleteOp = New OleDbCommand("DELETE FROM D_Amministrazione WHERE IDDipendente = " & CStr(iIDDipendente), dcDBOverTime, oTrans)
                                ' Every dependent delete uses the same connection and transaction,
                                ' so they succeed or fail together; each matches on IDDipendente
                                ' only.
                                cmdDeleteOp.ExecuteNonQuery()
                                ' D_SchemaLavoro
                                cmdDeleteOp = New OleDbCommand("DELETE FROM D_SchemaLavoro WHERE IDDipendente = " & CStr(iIDDipendente), dcDBOverTime, oTrans)
                                cmdDeleteOp.ExecuteNonQuery()
                                ' D_FiltraggioOrario
                                cmdDeleteOp = New OleDbCommand("DELETE FROM D_FiltraggioOrario WHERE IDDipendente = " & CStr(iIDDipendente), dcDBOverTime, oTrans)
                                cmdDeleteOp.ExecuteNonQuery()
                                ' R_Contatori
                                cmdDeleteOp = New OleDbCommand("DELETE FROM R_Contatori WHERE IDDipendente = " & CStr(iIDDipendente), dcDBOverTime, oTrans)
                                cmdDeleteOp.ExecuteNonQuery()
                                ' D_Stampa
                                cmdDeleteOp = New OleDbCommand("DELETE FROM D_Stampa WHERE IDDipendente = " & CStr(iIDDipendente), dcDBOverTime, oTrans)
                                cmdDeleteOp.ExecuteNonQuery()
                                ' D_Export
                                cmdDeleteOp = New OleDbCommand("DELETE FROM D_Export WHERE IDDipendente = " & CStr(iIDDipendente), dcDBOverTime, oTrans)
                                cmdDeleteOp.ExecuteNonQuery()
                                ' D_Cartellino
                                cmdDeleteOp = New OleDbCommand("DELETE FROM D_Cartellino WHERE IDDipendente = " & CStr(iIDDipendente), dcDBOverTime, oTrans)
                                cmdDeleteOp.ExecuteNonQuery()
                                ' D_Timbratura
                                cmdDeleteOp = New OleDbCommand("DELETE FROM D_Timbratura WHERE IDDipendente = " & CStr(iIDDipendente), dcDBOverTime, oTrans)
                                cmdDeleteOp.ExecuteNonQuery()
                                ' D_Straordinario
                                cmdDeleteOp = New OleDbCommand("DELETE FROM D_Straordinario WHERE IDDipendente = " & CStr(iIDDipendente), dcDBOverTime, oTrans)
                                cmdDeleteOp.ExecuteNonQuery()
                                ' D_StraordinarioRMP
                                cmdDeleteOp = New OleDbCommand("DELETE FROM D_StraordinarioRMP WHERE IDDipendente = " & CStr(iIDDipendente), dcDBOverTime, oTrans)
                                cmdDeleteOp.ExecuteNonQuery()
                                ' D_VisitaFiscale
                                cmdDeleteOp = New OleDbCommand("DELETE FROM D_VisitaFiscale WHERE IDDipendente = " & CStr(iIDDipendente), dcDBOverTime, oTrans)
                                cmdDeleteOp.ExecuteNonQuery()
                                ' D_Trasferimento
                                cmdDeleteOp = New OleDbCommand("DELETE FROM D_Trasferimento WHERE IDDipendente = " & CStr(iIDDipendente), dcDBOverTime, oTrans)
                                cmdDeleteOp.ExecuteNonQuery()
                                ' R_Movimento
                                cmdDeleteOp = New OleDbCommand("DELETE FROM R_Movimento WHERE IDDipendente = " & CStr(iIDDipendente), dcDBOverTime, oTrans)
                                cmdDeleteOp.ExecuteNonQuery()

                                ' Reached only if all thirteen dependent deletes ran without an
                                ' exception.
                                oTrans.Commit()

                            Catch ex As Exception
                                MessageBox.Show(ex.Message)
                                ' Any exception in the block, including one from LogInsert or
                                ' Registra, lands here after the message box.
                                If Not oTrans Is Nothing Then oTrans.Rollback()
                            Finally
                                If iConnectionState = ConnectionState.Closed Then
                                    dcDBOverTime.Close()
                                End If
                            End Try
                        End If
                    End If
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        Else
            MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Switches to an empty card for a new record. This only happens on TabAnagrafica and for users
    ''' in the ReadWrite role.
    ''' </summary>
    Private Sub Nuovo()
        Try
            If Thread.CurrentPrincipal.IsInRole("ReadWrite") Then
                If CType(TabContenitore.SelectedTab, TabPage).Name = "TabAnagrafica" Then
                    'Reset campi tabAnagrafica 
                    dgr = Nothing
                    BlankCampi()
                    ' The mode must be set before the two UI calls, which configure themselves
                    ' from it.
                    sModalitaForm = "Nuovo"
                    AbilitaBtnToolBar(sModalitaForm)
                    AbilitaControlli(CType(TabContenitore.SelectedTab, TabPage).Name, sModalitaForm)
                    AggiornaPosizione()
                    SincronizzaTab("")
                    editCognome.Focus()
                End If
            Else
                MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As System.Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike Nuovo, this does not check which tab is selected before enabling editing.
    ''' </summary>
    Private Sub Modifica()
        If Thread.CurrentPrincipal.IsInRole("ReadWrite") Then
            'abilita modifica anagrafica
            sModalitaForm = "Modifica"
            AbilitaBtnToolBar(sModalitaForm)
            AbilitaControlli(CType(TabContenitore.SelectedTab, TabPage).Name, sModalitaForm)
            editCognome.Focus()
        Else
            MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Read-only mode: fields are filled from row 0 of D_Anagrafica by InizializzaCampi, then the
    ''' position label and tabs are refreshed.
    ''' </summary>
    Private Sub Visione()
        sModalitaForm = "Visione"
        AbilitaBtnToolBar(sModalitaForm)
        AbilitaControlli(CType(TabContenitore.SelectedTab, TabPage).Name, sModalitaForm)
        InizializzaCampi(0)
        AggiornaPosizione()
        SincronizzaTab("")
    End Sub

    ''' <summary>
    ''' Saves the card. It copies the fields into row 0, pushes the dataset through the adapter,
    ''' reloads it and logs the change, then returns to Visione if a row remains or to Nuovo
    ''' otherwise.
    ''' </summary>
    Private Sub Registra()
        dcConnection = daD_Anagrafica.SelectCommand.Connection
        ' The identity query runs on the adapter's own connection because @@IDENTITY is scoped to
        ' the connection that performed the insert.
        dcmdCommand = New OleDbCommand("SELECT @@IDENTITY", dcConnection)
        ' Removing before adding keeps exactly one subscription, however many times Registra is
        ' called.
        RemoveHandler daD_Anagrafica.RowUpdated, New OleDbRowUpdatedEventHandler(AddressOf HandleRowUpdateAnagrafica)
        AddHandler daD_Anagrafica.RowUpdated, New OleDbRowUpdatedEventHandler(AddressOf HandleRowUpdateAnagrafica)

        Try
            dcDBOverTime.Open()
            ' Fields are copied into the row before UpdateDataSet, so the edits are part of what
            ' the adapter sends.
            AggiornaCampi(0)

            UpdateDataSet(daD_Anagrafica, dsD_Anagrafica, BindingContext(dsD_Anagrafica, "D_Anagrafica"))

            ' For an insert, HandleRowUpdateAnagrafica has already put the new identity into
            ' iIDDipendente and editIDDipendente by the time this reload runs.
            CaricaDataSet()
            If sModalitaForm <> "Cancella" Then
                ' Logs "I" in Nuovo mode and "U" otherwise, using the ID now in editIDDipendente.
                ' For example, a new record given identity 57 is logged with 57.
                LogInsert(dcDBOverTimeLog, IIf(sModalitaForm = "Nuovo", "I", "U"), "D_Anagrafica", CInt(editIDDipendente.Text), dsD_Anagrafica.D_Anagrafica.Rows(0), Nothing, "")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dcDBOverTime.Close()
        End Try

        ' The check runs after the connection is closed, whether or not the save failed. If the
        ' table holds no rows, the form drops into Nuovo.
        If dsD_Anagrafica.D_Anagrafica.Rows.Count > 0 Then
            Visione()
        Else
            Nuovo()
        End If
    End Sub

    ''' <summary>
    ''' Fires for each row the adapter writes. Only successful inserts fetch the new identity;
    ''' updates and deletes keep their existing ID.
    ''' </summary>
    Private Sub HandleRowUpdateAnagrafica(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)
        If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
            ' retrieve the identity value and store it in iIDDipendente.
            iIDDipendente = CType(dcmdCommand.ExecuteScalar, Integer)
            editIDDipendente.Text = CStr(iIDDipendente)
        End If
    End Sub

    ''' <summary>
    ''' Selects the first grid row and loads its record. There is no bounds check here, so any
    ''' failure is reported by the message box in Catch.
    ''' </summary>
    Private Sub Inizio()
        If Not (dgr Is Nothing) Then
            Try
                dgr.SelectedRows.Clear()
                'Sposta riga
                dgr.Row = 0

                'Aggiunge riga alla selezione
                dgr.SelectedRows.Add(dgr.Row)

                'Carica Campi del dettaglio
                iIDDipendente = CType(dgr(dgr.SelectedRows(0), "ID"), Integer)
                ' iIDDipendente is set just before this call, so CaricaDataSet sees the newly
                ' selected ID.
                CaricaDataSet()
                Visione()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Moves one row back only when not already on row 0, so on the first row it does nothing.
    ''' </summary>
    Private Sub Indietro()
        If Not (dgr Is Nothing) Then
            If dgr.Row > 0 Then
                Try
                    dgr.SelectedRows.Clear()
                    'Sposta riga
                    dgr.Row -= 1

                    'Aggiunge riga alla selezione
                    dgr.SelectedRows.Add(dgr.Row)

                    'Carica Campi del dettaglio
                    iIDDipendente = CType(dgr(dgr.SelectedRows(0), "ID"), Integer)
                    CaricaDataSet()
                    Visione()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves one row forward only while Row is below the last index. With 5 rows, Row 4 fails 4
    ''' &lt; 4 and nothing happens.
    ''' </summary>
    Private Sub Avanti()
        If Not (dgr Is Nothing) Then
            If dgr.Row < dgr.Splits(0).Rows.Count - 1 Then
                Try
                    dgr.SelectedRows.Clear()
                    'Sposta riga
                    dgr.Row += 1

                    'Aggiunge riga alla selezione
                    dgr.SelectedRows.Add(dgr.Row)

                    'Carica Campi del dettaglio
                    iIDDipendente = CType(dgr(dgr.SelectedRows(0), "ID"), Integer)
                    CaricaDataSet()
                    Visione()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Jumps to the last index, Rows.Count - 1 of the first split. Any exception, such as on an
    ''' empty grid, is shown by the Catch.
    ''' </summary>
    Private Sub Ultimo()
        If Not (dgr Is Nothing) Then
            Try
                dgr.SelectedRows.Clear()
                'Sposta riga

                dgr.Row = dgr.Splits(0).Rows.Count - 1

                'Aggiunge riga alla selezione
                dgr.SelectedRows.Add(dgr.Row)

                'Carica Campi del dettaglio
                iIDDipendente = CType(dgr(dgr.SelectedRows(0), "ID"), Integer)
                CaricaDataSet()
                Visione()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Builds the "n di total" label from the zero-based grid row. For example, Row 2 of 10 shows
    ''' "3 di  10".
    ''' </summary>
    Private Sub AggiornaPosizione()
        If dsD_Anagrafica.D_Anagrafica.Rows.Count > 0 Then
            If Not (dgr Is Nothing) Then
                ' Stampa riga selezionata
                lblNavLocation.Text = CStr(dgr.Row + 1) & " di  " & CStr(dgr.Splits(0).Rows.Count)
            Else
                lblNavLocation.Text = "1 di 1"
            End If
        Else
            lblNavLocation.Text = "Nessun Record"
        End If
    End Sub
#End Region

#Region "Gestione Codici Duplicato"

    ''' <summary>
    ''' Runs when focus leaves either name field, and only once both are filled.
    ''' </summary>
    Private Sub DuplicatoNominativo_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editCognome.Leave, editNome.Leave
        If editCognome.Text <> "" AndAlso editNome.Text <> "" Then
            ' Single quotes are doubled for the SQL literal. Val turns an empty or non-numeric ID
            ' into 0, so while editing, the current record is excluded from the match.
            EsisteDuplicato(dcDBOverTime, "Select IDDipendente,Cognome,Nome From D_Anagrafica " & _
                                          "Where Cognome = '" & editCognome.Text.Replace("'", "''") & "' AND Nome = '" & editNome.Text.Replace("'", "''") & "' AND IDDipendente <> " & CStr(Val(editIDDipendente.Text)), "Nominativo già presente in archivio.")
        End If
    End Sub

#End Region

#Region "Calcolo Eta"

    ''' <summary>
    ''' Recomputed every time the birth-date field loses focus; CalcolaEta receives the raw text.
    ''' </summary>
    Private Sub editDataNascita_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editDataNascita.Leave
        editEta.Text = CalcolaEta(Me.editDataNascita.Text)
    End Sub

#End Region

#Region "Gestione Invio Posta"

    Private Sub lnkEMail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkEMail.LinkClicked
        If editEmail.Text <> "" Then
            ' Hands a mailto URI to the shell, which opens the system's default mail handler.
            System.Diagnostics.Process.Start("mailto:" & editEmail.Text)
        End If
    End Sub

#End Region

#Region "Gestione Form Allegate"

    ''' <summary>
    ''' Opens the administrative data form modally for the current employee. Requires
    ''' editIDDipendente to hold an integer.
    ''' </summary>
    Private Sub btnAmministrazione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAmministrazione.Click
        Dim FrmDipAmministrazione As New FrmDipAmministrazione()

        FrmDipAmministrazione.sModalitaForm = "Visione"
        FrmDipAmministrazione.iIDDipendente = CInt(editIDDipendente.Text)

        ' Show child as a modal dialog box.
        FrmDipAmministrazione.sDatiDipendente = cbTitolo.Text & " " & editCognome.Text & " " & editNome.Text
        FrmDipAmministrazione.ShowDialog()
    End Sub

    Private Sub btnOrarioLavoro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrarioLavoro.Click
        Dim FrmDipSchemaLavoro As New FrmDipSchemaLavoro()

        FrmDipSchemaLavoro.sModalitaForm = "Visione"
        FrmDipSchemaLavoro.iIDDipendente = CInt(editIDDipendente.Text)

        ' Show child as a modal dialog box.
        FrmDipSchemaLavoro.sDatiDipendente = cbTitolo.Text & " " & editCognome.Text & " " & editNome.Text
        FrmDipSchemaLavoro.ShowDialog()
    End Sub

    ''' <summary>
    ''' Unlike the other child forms, no sModalitaForm is set here.
    ''' </summary>
    Private Sub btnContatori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContatori.Click
        Dim FrmDipContatori As New FrmDipContatori()

        FrmDipContatori.iIDDipendente = CInt(editIDDipendente.Text)

        ' Show child as a modal dialog box.
        FrmDipContatori.sDatiDipendente = cbTitolo.Text & " " & editCognome.Text & " " & editNome.Text
        FrmDipContatori.ShowDialog()
    End Sub

    Private Sub btnStampe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampe.Click
        Dim FrmDipStampa As New FrmDipStampa()

        FrmDipStampa.sModalitaForm = "Visione"
        FrmDipStampa.iIDDipendente = CInt(editIDDipendente.Text)

        ' Show child as a modal dialog box.
        FrmDipStampa.sDatiDipendente = cbTitolo.Text & " " & editCognome.Text & " " & editNome.Text
        FrmDipStampa.ShowDialog()
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Dim FrmDipExport As New FrmDipExport()

        FrmDipExport.sModalitaForm = "Visione"
        FrmDipExport.iIDDipendente = CInt(editIDDipendente.Text)

        ' Show child as a modal dialog box.
        FrmDipExport.sDatiDipendente = cbTitolo.Text & " " & editCognome.Text & " " & editNome.Text
        FrmDipExport.ShowDialog()
    End Sub

    Private Sub btnTrasferimenti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTrasferimenti.Click
    End Sub

    Private Sub btnCartellino_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCartellino.Click
        Dim dDataRiferimento As Date
        ' After the 10th of the month, today is the reference date; otherwise a date one month
        ' earlier is used.
        dDataRiferimento = CDate(IIf(Now.Day > 10, Now, DateAdd(DateInterval.Month, -1, Now)))

        Dim FrmDipTabellone As New FrmDipTabellone()
        FrmDipTabellone.sModalitaForm = "Visione"
        FrmDipTabellone.iIDDipendente = CInt(editIDDipendente.Text)
        FrmDipTabellone.sDatiDipendente = cbTitolo.Text & " " & editCognome.Text & " " & editNome.Text
        ' With reference month M, the range runs from PrimoGiornoMese of M−3 to UltimoGiornoMese
        ' of M, which covers four months.
        FrmDipTabellone.dData = PrimoGiornoMese(DateAdd(DateInterval.Month, -3, dDataRiferimento))
        FrmDipTabellone.dData1 = UltimoGiornoMese(dDataRiferimento)
        FrmDipTabellone.dDataInEvidenza = Nothing
        FrmDipTabellone.ShowDialog()
    End Sub

#End Region


#Region "Check Validita' Form"

    ''' <summary>
    ''' Returns True only when title, surname, first name and fiscal code are all non-empty.
    ''' </summary>
    Private Function CtrlValiditaForm() As Boolean
        'Check Required
        CtrlValiditaForm = True

        ' Old error marks are cleared first, so fields corrected since the last check lose their
        ' icon.
        ErrorProvider1.SetError(cbTitolo, "")
        ErrorProvider1.SetError(editCognome, "")
        ErrorProvider1.SetError(editNome, "")
        ErrorProvider1.SetError(editCodiceFiscale, "")

        ' Each call receives and returns the running result, so all four fields are checked and
        ' marked in one pass instead of stopping at the first empty one.
        CtrlValiditaForm = SetError(ErrorProvider1, cbTitolo, cbTitolo.Text, "", "Non può essere vuoto", CtrlValiditaForm)
        CtrlValiditaForm = SetError(ErrorProvider1, editCognome, editCognome.Text, "", "Non può essere vuoto", CtrlValiditaForm)
        CtrlValiditaForm = SetError(ErrorProvider1, editNome, editNome.Text, "", "Non può essere vuoto", CtrlValiditaForm)
        CtrlValiditaForm = SetError(ErrorProvider1, editCodiceFiscale, editCodiceFiscale.Text, "", "Non può essere vuoto", CtrlValiditaForm)
    End Function

#End Region

    ''' <summary>
    ''' Runs before the form closes. Unsaved changes are offered for saving, and the close is
    ''' blocked while a saved employee has no administrative data.
    ''' </summary>
    Private Sub FrmDipAnagrafica_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim msgDlgResult As DialogResult

        If sModalitaForm <> "Visione" Then
            ' If the user answers No, the changes are dropped and closing continues; failing
            ' validation cancels the close so the edits can be corrected.
            msgDlgResult = MessageBox.Show("Scheda non registrata. Registro i dati modificati?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            If msgDlgResult = DialogResult.Yes Then
                If CtrlValiditaForm() Then
                    Registra()
                Else
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        End If
        'Richiesta inserimento dati amministrativi
        If CInt(editIDDipendente.Text) <> 0 Then
            ' If the query returns no rows, the close is cancelled. The user cannot close until
            ' administrative data exist for this employee.
            If DetValoreAmministrazione(dcDBOverTime, CInt(editIDDipendente.Text)).Rows.Count = 0 Then
                MessageBox.Show("Dati amministrativi non presenti.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                e.Cancel = True
            Else
                ' The connection is disposed only on the paths where the close goes ahead.
                dcDBOverTime.Dispose()
            End If
        Else
            dcDBOverTime.Dispose()
        End If

    End Sub

End Class
