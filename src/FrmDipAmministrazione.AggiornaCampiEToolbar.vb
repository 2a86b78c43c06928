Imports System
Imports System.Data
Imports System.Data.Odbc
Imports System.Math
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Security.Permissions
Imports System.Threading

Partial Public Class FrmDipAmministrazione
    Inherits System.Windows.Forms.Form

#Region " Private Sub "

    ''' <summary>
    ''' Copies the editor controls into the D_Amministrazione table. In "Nuovo" mode it builds and
    ''' appends a new row and ignores i. In "Modifica" mode it overwrites row i, so i must be a
    ''' valid row index. In any other mode, such as "Visione", nothing changes. Only the in-memory
    ''' DataSet is touched; nothing here writes to the database.
    ''' </summary>
    Private Sub AggiornaCampi(ByVal i As Integer)
        If sModalitaForm = "Nuovo" Then
            ' NewRow only creates a row with the table's schema. The row joins the table when
            ' Rows.Add runs at the end, after every column has been filled.
            Dim Riga As DataRow = dsD_Amministrazione.D_Amministrazione.NewRow
            Riga("ID") = editID.Text
            Riga("IDDipendente") = iIDDipendente
            Riga("IDProfessione") = cbProfessione.SelectedValue
            Riga("IDStatoLavorativo") = cbStatoLavorativo.SelectedValue
            Riga("IDGestione") = cbGestione.SelectedValue
            ' Non-numeric input is stored as "0" rather than rejected. For example, "12a" or an
            ' empty box both give "0", while "345" stays "345". The same rule applies to NumBadge
            ' on the next line.
            Riga("NumPosizione") = IIf(IsNumeric(editNumPosizione.Text), editNumPosizione.Text, "0")
            Riga("NumBadge") = IIf(IsNumeric(editNumBadge.Text), editNumBadge.Text, "0")
            ' BadgeTastiAbilitati comes from a form-level string, not from a control on this tab.
            Riga("BadgeTastiAbilitati") = sBadgeTastiAbilitati
            Riga("UserNameWeb") = editUserNameWeb.Text
            Riga("PasswordWeb") = editPasswordWeb.Text
            ' Any text that IsDate cannot parse is stored as DBNull, not as an error. For example,
            ' an empty box or "31/02" becomes DBNull. Parsing follows the current culture. The
            ' other date columns follow the same rule.
            Riga("DataAssunzione") = IIf(Not IsDate(editDataAssunzione.Text), DBNull.Value, editDataAssunzione.Text)
            Riga("DataPresaServizio") = IIf(Not IsDate(editDataPresaServizio.Text), DBNull.Value, editDataPresaServizio.Text)
            Riga("DataFineServizio") = IIf(Not IsDate(editDataFineServizio.Text), DBNull.Value, editDataFineServizio.Text)
            Riga("IDFineServizio") = cbMotivoFineServizio.SelectedValue
            Riga("IDStruttura") = cbStruttura.SelectedValue
            ' A selected value of 0 or less means no service was chosen and is stored as DBNull.
            ' For example, -1 gives DBNull and 7 gives 7. CInt runs whatever the outcome, so
            ' SelectedValue must convert to an integer.
            Riga("IDServizio") = IIf(CInt(cbServizio.SelectedValue) <= 0, DBNull.Value, cbServizio.SelectedValue)
            Riga("Apicale") = chkApicale.Checked
            Riga("IDApicale") = cbApicale.SelectedValue
            Riga("Coordinatore") = chkCoordinatore.Checked
            Riga("IDCoordinatore") = cbCoordinatore.SelectedValue
            Riga("IDEnte") = cbEnte.SelectedValue
            Riga("IDLivello") = editLivello.Text
            ' Both qualification combos use the same rule as IDServizio: a value of 0 or less
            ' becomes DBNull.
            Riga("IDQualifica1") = IIf(CInt(cbQualificaUNI.SelectedValue) <= 0, DBNull.Value, cbQualificaUNI.SelectedValue)
            Riga("IDQualifica2") = IIf(CInt(cbQualificaREG.SelectedValue) <= 0, DBNull.Value, cbQualificaREG.SelectedValue)
            Riga("IDPesoQualifica") = nudPesoQualifica.Value
            Riga("DataNascitaFiglio1") = IIf(Not IsDate(editDataNascitaFiglio1.Text), DBNull.Value, editDataNascitaFiglio1.Text)
            Riga("DataNascitaFiglio2") = IIf(Not IsDate(editDataNascitaFiglio2.Text), DBNull.Value, editDataNascitaFiglio2.Text)
            Riga("DataNascitaFiglio3") = IIf(Not IsDate(editDataNascitaFiglio3.Text), DBNull.Value, editDataNascitaFiglio3.Text)
            Riga("Note") = editNote.Text
            dsD_Amministrazione.D_Amministrazione.Rows.Add(Riga)
        ElseIf sModalitaForm = "Modifica" Then
            ' This branch mirrors the "Nuovo" branch column by column. Any column added to one
            ' branch must also be added to the other to keep them in step.
            dsD_Amministrazione.D_Amministrazione.Rows(i)("ID") = editID.Text
            dsD_Amministrazione.D_Amministrazione.Rows(i)("IDDipendente") = iIDDipendente
            dsD_Amministrazione.D_Amministrazione.Rows(i)("IDProfessione") = cbProfessione.SelectedValue
            dsD_Amministrazione.D_Amministrazione.Rows(i)("IDStatoLavorativo") = cbStatoLavorativo.SelectedValue
            dsD_Amministrazione.D_Amministrazione.Rows(i)("IDGestione") = cbGestione.SelectedValue
            dsD_Amministrazione.D_Amministrazione.Rows(i)("NumPosizione") = IIf(IsNumeric(editNumPosizione.Text), editNumPosizione.Text, "0")
            dsD_Amministrazione.D_Amministrazione.Rows(i)("NumBadge") = IIf(IsNumeric(editNumBadge.Text), editNumBadge.Text, "0")
            dsD_Amministrazione.D_Amministrazione.Rows(i)("BadgeTastiAbilitati") = sBadgeTastiAbilitati
            dsD_Amministrazione.D_Amministrazione.Rows(i)("UserNameWeb") = editUserNameWeb.Text
            dsD_Amministrazione.D_Amministrazione.Rows(i)("PasswordWeb") = editPasswordWeb.Text
            dsD_Amministrazione.D_Amministrazione.Rows(i)("DataAssunzione") = IIf(Not IsDate(editDataAssunzione.Text), DBNull.Value, editDataAssunzione.Text)
            dsD_Amministrazione.D_Amministrazione.Rows(i)("DataPresaServizio") = IIf(Not IsDate(editDataPresaServizio.Text), DBNull.Value, editDataPresaServizio.Text)
            dsD_Amministrazione.D_Amministrazione.Rows(i)("DataFineServizio") = IIf(Not IsDate(editDataFineServizio.Text), DBNull.Value, editDataFineServizio.Text)
            dsD_Amministrazione.D_Amministrazione.Rows(i)("IDFineServizio") = cbMotivoFineServizio.SelectedValue
            dsD_Amministrazione.D_Amministrazione.Rows(i)("IDStruttura") = cbStruttura.SelectedValue
            dsD_Amministrazione.D_Amministrazione.Rows(i)("IDServizio") = IIf(CInt(cbServizio.SelectedValue) <= 0, DBNull.Value, cbServizio.SelectedValue)
            dsD_Amministrazione.D_Amministrazione.Rows(i)("Apicale") = chkApicale.Checked
            dsD_Amministrazione.D_Amministrazione.Rows(i)("IDApicale") = cbApicale.SelectedValue
            dsD_Amministrazione.D_Amministrazione.Rows(i)("Coordinatore") = chkCoordinatore.Checked
            dsD_Amministrazione.D_Amministrazione.Rows(i)("IDCoordinatore") = cbCoordinatore.SelectedValue
            dsD_Amministrazione.D_Amministrazione.Rows(i)("IDEnte") = cbEnte.SelectedValue
            dsD_Amministrazione.D_Amministrazione.Rows(i)("IDLivello") = editLivello.Text
            dsD_Amministrazione.D_Amministrazione.Rows(i)("IDQualifica1") = IIf(CInt(cbQualificaUNI.SelectedValue) <= 0, DBNull.Value, cbQualificaUNI.SelectedValue)
            dsD_Amministrazione.D_Amministrazione.Rows(i)("IDQualifica2") = IIf(CInt(cbQualificaREG.SelectedValue) <= 0, DBNull.Value, cbQualificaREG.SelectedValue)
            dsD_Amministrazione.D_Amministrazione.Rows(i)("IDPesoQualifica") = nudPesoQualifica.Value
            dsD_Amministrazione.D_Amministrazione.Rows(i)("DataNascitaFiglio1") = IIf(Not IsDate(editDataNascitaFiglio1.Text), DBNull.Value, editDataNascitaFiglio1.Text)
            dsD_Amministrazione.D_Amministrazione.Rows(i)("DataNascitaFiglio2") = IIf(Not IsDate(editDataNascitaFiglio2.Text), DBNull.Value, editDataNascitaFiglio2.Text)
            dsD_Amministrazione.D_Amministrazione.Rows(i)("DataNascitaFiglio3") = IIf(Not IsDate(editDataNascitaFiglio3.Text), DBNull.Value, editDataNascitaFiglio3.Text)
            dsD_Amministrazione.D_Amministrazione.Rows(i)("Note") = editNote.Text
        End If
    End Sub

    Private Sub CaricaDataSet()
        Try
            ' The current employee id is bound to the select command's IDDipendente parameter
            ' before the fill. This must happen first, otherwise the load would use whatever value
            ' the parameter held before.
            daD_Amministrazione.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
            LoadDataSet(daD_Amministrazione, dsD_Amministrazione)
        Catch ex As Exception
            ' Exceptions are only shown to the user, not rethrown. Callers such as Annulla
            ' therefore carry on with whatever the DataSet holds after a failed load.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the toolbar from the mode string. "Visione" enables navigation, Ricerca, Modifica and
    ''' the print buttons. "Nuovo" and "Modifica" enable Registra. Only "Modifica" enables Annulla.
    ''' The sModalitaForm parameter hides the form field of the same name and is only read here.
    ''' </summary>
    Private Sub AbilitaBtnToolBar(ByRef sModalitaForm As String)
        ' Nuovo and Cancella stay disabled in every mode.
        tbBtnNuovo.Enabled = False
        tbBtnModifica.Enabled = sModalitaForm = "Visione"
        tbBtnRegistra.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        tbBtnCancella.Enabled = False
        tbBtnRicerca.Enabled = sModalitaForm = "Visione"
        tbBtnInizio.Enabled = sModalitaForm = "Visione"
        tbBtnIndietro.Enabled = sModalitaForm = "Visione"
        tbBtnAvanti.Enabled = sModalitaForm = "Visione"
        tbBtnUltimo.Enabled = sModalitaForm = "Visione"
        tbBtnAnnulla.Enabled = sModalitaForm = "Modifica"
        tbBtnAnteprima.Enabled = sModalitaForm = "Visione"
        tbBtnStampa.Enabled = sModalitaForm = "Visione"
    End Sub

    ''' <summary>
    ''' Routes to the enabling routine for the named tab. A tab name other than "TabAmministrazione"
    ''' changes nothing.
    ''' </summary>
    Private Sub AbilitaControlli(ByRef sTabSelezionato As String, ByVal sModalitaForm As String)
        If sTabSelezionato = "TabAmministrazione" Then AbilitaControlliTabAmministrazione(sModalitaForm)
    End Sub

    Private Sub AbilitaControlliTabAmministrazione(ByRef sModalitaForm As String)
        ' Records the mode applied to this tab. TabContenitore_Click reads this value to restore
        ' the toolbar and controls when the tab is clicked again.
        sModalitaTabAmministrazione = sModalitaForm
        ' Every input on the tab is editable only in "Nuovo" or "Modifica"; in any other mode they
        ' are all disabled.
        cbProfessione.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        cbStatoLavorativo.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        cbGestione.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        editNumPosizione.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        editNumBadge.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        ' Unlike the other controls, this button does not depend on the mode. It is enabled only
        ' when both the employee id box and the record id box hold something other than "0" after
        ' trimming.
        editbtnNumBadge.Enabled = (editIDDipendente.Text.Trim <> "0") And (editID.Text.Trim <> "0")
        editUserNameWeb.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        editPasswordWeb.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        btnGeneraAccountWeb.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        editDataAssunzione.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        editDataPresaServizio.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        editDataFineServizio.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        cbMotivoFineServizio.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        cbStruttura.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        cbServizio.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        chkApicale.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        cbApicale.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        chkCoordinatore.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        cbCoordinatore.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        cbEnte.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        editLivello.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        cbQualificaUNI.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        cbQualificaREG.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        nudPesoQualifica.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        editDataNascitaFiglio1.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        editDataNascitaFiglio2.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        editDataNascitaFiglio3.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        editNote.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
    End Sub

    Private Sub TabContenitore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabContenitore.Click
        ' The toolbar is rebuilt from the saved tab mode on every click, whichever tab is
        ' selected. The controls are reset only when the administration tab is the one shown.
        AbilitaBtnToolBar(sModalitaTabAmministrazione)
        If TabContenitore.SelectedTab.Name = "TabAmministrazione" Then AbilitaControlli("TabAmministrazione", sModalitaTabAmministrazione)
    End Sub

    Private Sub SincronizzaTab(ByVal sTabSelezionato As String)
    End Sub

    ''' <summary>
    ''' Dispatches each toolbar button to its routine by comparing the clicked button's reference.
    ''' </summary>
    Private Sub tbForm_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbForm.ButtonClick
        If e.Button Is tbBtnNuovo Then
            Nuovo()
        ElseIf e.Button Is tbBtnModifica Then
            Modifica()
        ElseIf e.Button Is tbBtnRegistra Then
            ' Registra runs only when CtrlValiditaForm returns True; if validation fails, the form
            ' stays in its current mode.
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
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Discards edits by reloading the employee's rows from the data adapter. It then shows the
    ''' first row, or switches to "Nuovo" mode when the employee has no rows, so the form never
    ''' stays in an edit mode without data.
    ''' </summary>
    Private Sub Annulla()
        'reimposta il datasource della maschera
        CaricaDataSet()
        If dsD_Amministrazione.D_Amministrazione.Rows.Count > 0 Then
            Inizio()
        Else
            Nuovo()
        End If
    End Sub

    Private Sub Cancella()
        ' Cancella needs the "ReadWrite" role on the thread's current principal. Without it, only
        ' a message is shown.
        If Thread.CurrentPrincipal.IsInRole("ReadWrite") Then
            Dim Messaggio As DialogResult
            Messaggio = MessageBox.Show("Sei sicuro di voler Cancellare la Scheda?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            If Messaggio = DialogResult.Yes Then
                ' Deletion happens only when the administration tab is selected. The delete is
                ' skipped without warning if the table is empty.
                If TabContenitore.SelectedTab.Name = "TabAmministrazione" Then
                    If dsD_Amministrazione.D_Amministrazione.Rows.Count > 0 Then
                        ' Delete marks the row at iPosizione for deletion. For a row that already
                        ' exists in the store, that mark is what Registra then has to save.
                        ' iPosizione must be a valid index into the table.
                        dsD_Amministrazione.D_Amministrazione.Rows(iPosizione).Delete()
                        Registra()
                    End If
                    Exit Sub
                End If
            End If
        Else
            MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Switches the form into "Nuovo" mode for users in the "ReadWrite" role, and only while the
    ''' administration tab is selected. Any exception along the way is shown in a message box.
    ''' </summary>
    Private Sub Nuovo()
        Try
            If Thread.CurrentPrincipal.IsInRole("ReadWrite") Then
                If TabContenitore.SelectedTab.Name = "TabAmministrazione" Then
                    'Pulisce i campi della maschera
                    BlankCampi()
                    ' The mode must be stored before the toolbar and controls are refreshed,
                    ' because both routines read it to decide what to enable.
                    sModalitaForm = "Nuovo" 'setta la modalità Nuovo
                    AbilitaBtnToolBar(sModalitaForm)  'abilita/disabilita i pulsanti della toolbar
                    AbilitaControlli(TabContenitore.SelectedTab.Name, sModalitaForm)
                    AggiornaPosizione()
                    SincronizzaTab("")
                    ' Focus goes to the first input once it has been enabled; a disabled control
                    ' cannot take the focus.
                    cbProfessione.Focus()
                    Exit Sub
                End If
            Else
                MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

#End Region

End Class
