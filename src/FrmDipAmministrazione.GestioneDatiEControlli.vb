Imports System.Windows.Forms

Imports System.Data.OleDb
Imports Compona.Windows.Forms

Imports Dart.PowerTCP.Mail
Imports Dart.PowerTCP.Mail.Forms


Partial Public Class FrmDipAmministrazione
	Inherits System.Windows.Forms.Form

	'Connessione e comando per determinare l'ID del record inserito

#Region "Gestione Dati"

	''' <summary>
	''' Edit mode is entered only if the current thread's principal has the "ReadWrite" role;
	''' otherwise the mode and controls stay as they are and only a message is shown.
	''' AbilitaControlli acts only on the tab selected at this moment.
	''' </summary>
	Private Sub Modifica()
		If Threading.Thread.CurrentPrincipal.IsInRole("ReadWrite") = True Then
			sModalitaForm = "Modifica"
			AbilitaBtnToolBar(sModalitaForm)
			AbilitaControlli(TabContenitore.SelectedTab.Name, sModalitaForm)
			cbProfessione.Focus()
		Else
			MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", _
			MessageBoxButtons.OK, MessageBoxIcon.Information)
		End If
	End Sub

	''' <summary>
	''' Every navigation method sets iPosizione and then calls this, so it is the single path that
	''' puts the form back in read-only mode, redisplays the record at that position and refreshes
	''' the position label and tabs.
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
	''' Saves the current record, writes the log entry, then returns to the first record or, if the
	''' table is empty, to a new blank record.
	''' </summary>
	Private Sub Registra()
		'Inizializza la connessione e il comando per determinare l'ID del record inserito
		dcConnection = daD_Amministrazione.SelectCommand.Connection
		' @@IDENTITY returns the last identity value generated on the connection it runs on. The
		' command therefore uses the adapter's own connection, and HandleRowUpdateAmministrazione
		' runs it right after each insert.
		dcmdCommand = New OleDbCommand("SELECT @@IDENTITY", dcConnection)
		' Removing before adding keeps exactly one subscription across repeated saves; removing a
		' handler that is not attached does nothing.
		RemoveHandler daD_Amministrazione.RowUpdated, AddressOf HandleRowUpdateAmministrazione
		AddHandler daD_Amministrazione.RowUpdated, AddressOf HandleRowUpdateAmministrazione
		Try
			dcDBOverTime.Open()
			AggiornaCampi(iPosizione)
			' The inserts made here raise RowUpdated, so editID.Text already holds the new ID when
			' LogInsert reads it below.
			ModManagerDataSet.UpdateDataSet(daD_Amministrazione, Me.dsD_Amministrazione, Me.BindingContext(Me.dsD_Amministrazione, "D_Amministrazione"))
			CaricaDataSet()
			'Aggiornamento file LOG
			LogInsert(dcDBOverTimeLog, IIf(sModalitaForm = "Nuovo", "I", "U"), "D_Amministrazione", CInt(editID.Text), Me.dsD_Amministrazione.D_Amministrazione.Rows(0), Nothing, "")
		Catch ex As Exception
			' Returning here skips the repositioning below, so the form stays in its edit mode
			' with the user's entries still on screen.
			MessageBox.Show(ex.Message)
			Return
		Finally
			dcDBOverTime.Close()
		End Try

		'Controlla che il rowcount della tabella sia maggiore di 0 per poter visualizzare un record all'inizio
		'La funzione Nuovo svuote i campi del form e la sequenza di tasti abilitati dei badge 
		If Me.dsD_Amministrazione.D_Amministrazione.Rows.Count > 0 Then
			' Inizio goes through Visione, which is what switches the form out of "Nuovo" or
			' "Modifica" after a successful save.
			Inizio()
		Else
			Nuovo()
		End If

	End Sub

	''' <summary>
	''' Acts only on rows whose insert succeeded (Status Continue, StatementType Insert), so updates
	''' and deletes leave iID and editID unchanged.
	''' </summary>
	Private Sub HandleRowUpdateAmministrazione(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)
		If (e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert) Then
			iID = dcmdCommand.ExecuteScalar()
			editID.Text = CStr(iID)
		End If
	End Sub


#End Region

#Region "Navigazione"

	''' <summary>
	''' Position 0 is set even when the table is empty, and Visione is then called with it.
	''' </summary>
	Private Sub Inizio()
		'Gestisce il primo record della tabella
		Try
			iPosizione = 0
			'Visualizza il record
			Visione()
		Catch ex As Exception
			MessageBox.Show(ex.Message)
		End Try
	End Sub

	''' <summary>
	''' The guard keeps iPosizione at 0 or above, so on the first record this does nothing.
	''' </summary>
	Private Sub Indietro()
		'Gestisce il record precedente della tabella
		If iPosizione > 0 Then
			Try
				iPosizione -= 1
				'Visualizza il record	
				Visione()
			Catch ex As Exception
				MessageBox.Show(ex.Message)
			End Try
		End If
	End Sub

	''' <summary>
	''' The guard keeps iPosizione at Rows.Count - 1 or below. With 3 rows, positions run 0 to 2,
	''' and at 2 this does nothing.
	''' </summary>
	Private Sub Avanti()
		'Gestisce il record successivo della tabella
		If iPosizione < Me.dsD_Amministrazione.D_Amministrazione.Rows.Count - 1 Then
			Try
				iPosizione += 1
				Visione()
			Catch ex As Exception
				MessageBox.Show(ex.Message)
			End Try
		End If
	End Sub

	Private Sub Ultimo()
		'Gestisce l'ultimo record della tabella
		Try
			iPosizione = Me.dsD_Amministrazione.D_Amministrazione.Rows.Count - 1
			Visione()
		Catch ex As Exception
			MessageBox.Show(ex.Message)
		End Try
	End Sub


#End Region

	Private Sub AggiornaPosizione()
		If Me.dsD_Amministrazione.D_Amministrazione.Rows.Count > 0 Then
			' The label is 1-based: iPosizione 0 in a 12-row table shows "1 di  12".
			lblNavLocation.Text = CStr(iPosizione + 1) & " di  " & Me.dsD_Amministrazione.D_Amministrazione.Count
		Else
			lblNavLocation.Text = "Nessun Record"
		End If

	End Sub

	'Controlli
	Private Sub DuplicatoNumPosizione_Leave(sender As Object, e As EventArgs) Handles editNumPosizione.Leave

		' Only a numeric, non-zero entry is checked. It is first padded to 10 digits ("123"
		' becomes "0000000123"), so the lookup compares the same text the field will hold.
		If IsNumeric(editNumPosizione.Text) = True Then
			If CInt(editNumPosizione.Text) <> 0 Then
				editNumPosizione.Text = editNumPosizione.Text.Trim.PadLeft(10, "0"c)
				' The query looks only at employees with IDStatoLavorativo = 1 and leaves out the
				' current employee, so a record never counts as its own duplicate. If a duplicate
				' is found, focus goes back to the field.
				If EsisteDuplicato(dcDBOverTime, "Select IDDipendente,NumPosizione From D_Amministrazione Where NumPosizione = '" & editNumPosizione.Text & "' AND IDStatoLavorativo = 1 AND IDDipendente <> " & editIDDipendente.Text, "Numero di posizione già assegnato.") = True Then
					editNumPosizione.Focus()
				End If
			End If
		End If

	End Sub

	Private Sub DuplicatoNumBadge_Leave(sender As Object, e As EventArgs) Handles editNumBadge.Leave

		If IsNumeric(editNumBadge.Text) = True Then
			If CInt(editNumBadge.Text) <> 0 Then
				' Same rules as the position number: numeric and non-zero, padded to 10 digits,
				' matched against active employees other than this one.
				editNumBadge.Text = editNumBadge.Text.Trim.PadLeft(10, "0"c)
				If EsisteDuplicato(dcDBOverTime, "Select IDDipendente,NumBadge From D_Amministrazione Where NumBadge = '" & editNumBadge.Text & "' AND IDStatoLavorativo = 1 AND IDDipendente <> " & editIDDipendente.Text, "Numero di badge già assegnato.") = True Then
					editNumBadge.Focus()
				End If
			End If
		End If

	End Sub

	Private Sub DuplicatoUserNameWeb_Leave(sender As Object, e As EventArgs) Handles editUserNameWeb.Leave

		If editUserNameWeb.Text.Trim <> "" Then
			' Doubling single quotes keeps a username that contains an apostrophe inside the SQL
			' string literal. A blank field is not checked.
			If EsisteDuplicato(dcDBOverTime, "Select IDDipendente,UserNameWeb From D_Amministrazione Where UserNameWeb = '" & editUserNameWeb.Text.Replace("'", "''") & "' AND IDStatoLavorativo = 1 AND IDDipendente <> " & editIDDipendente.Text, "Username già assegnata.") = True Then
				editUserNameWeb.Focus()
			End If
		End If

	End Sub

	Private Sub DuplicatoPasswordWeb_Leave(sender As Object, e As EventArgs) Handles editPasswordWeb.Leave

		If editPasswordWeb.Text.Trim <> "" Then
			' Same check as the username: a blank field is skipped, and quotes are doubled before
			' the text is placed in the query.
			If EsisteDuplicato(dcDBOverTime, "Select IDDipendente,PasswordWeb From D_Amministrazione Where PasswordWeb = '" & editPasswordWeb.Text.Replace("'", "''") & "' AND IDStatoLavorativo = 1 AND IDDipendente <> " & editIDDipendente.Text, "Password già assegnata.") = True Then
				editPasswordWeb.Focus()
			End If
		End If

	End Sub

	Private Sub cbServizio_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
		Dim dtCopiaLT As DataTable
		' A SelectedValue of -1 marks the entry for adding a new service. After the maintenance
		' dialog closes, the lookup table is reloaded and bound again so that new entries appear
		' in the combo.
		If cbServizio.SelectedValue = -1 Then
			Dim fLTServizio As New FrmLTServizio()
			fLTServizio.sModalitaForm = "Visione"
			fLTServizio.ShowDialog()
			fLTServizio.Dispose()
			'Aggiorna la LT dei Servizio
			Try
				dcDBOverTime.Open()

				dtComuni.dtLTServizio = dtComuni.SetLookUpTableDB(dcDBOverTime, "Select ID,Codice + ' - ' + Descrizione AS Descrizione From LTServizio Order By Codice,Descrizione")

				'Copia la LT per ripristinare l'opzione '.....' in fondo dopo l'ordinamento 
				CopyLookUpTable(dtComuni.dtLTServizio, dtCopiaLT, True, True)

				cbServizio.DataSource = dtCopiaLT
				cbServizio.DisplayMember = "Descrizione"
				cbServizio.ValueMember = "ID"

			Catch ex As Exception
				MessageBox.Show(ex.Message)
			Finally
				dcDBOverTime.Close()
			End Try
		End If

	End Sub

	Private Sub cbQualifica_SelectedIndexChanged(sender As Object, e As EventArgs)
		Dim dtCopiaLT, dtCopiaQualREG As DataTable
		' One handler serves both qualification combos. The sender's name picks the university
		' list (IDEnte1) or the regional list (IDEnte2), as well as the dialog title.
		Dim cbQualifica As ComboBox = CType(sender, ComboBox)
		If cbQualifica.SelectedValue = -1 Then
			'La qualifica cliccata è 'Nuova'
			Dim fLTQualifica As New FrmLTQualifica()
			fLTQualifica.Text = "Lista delle Qualifiche " & IIf(cbQualifica.Name = "cbQualificaUNI", "Universitarie", "Regionali") & " disponibili"
			fLTQualifica.sModalitaForm = "Visione"
			fLTQualifica.ShowDialog()
			fLTQualifica.Dispose()
			'Aggiorna la LT della Qualifica
			Try
				dcDBOverTime.Open()
				If cbQualifica.Name = "cbQualificaUNI" Then

					dtComuni.dtLTQualificaUNI = dtComuni.SetLookUpTableDB(dcDBOverTime, "Select ID,Codice + ' - ' + Descrizione As Descrizione From LTQualifica Where IDEnte1 = True Order By Descrizione")

					'Copia la LT per ripristinare l'opzione '.....' in fondo dopo l'ordinamento
					CopyLookUpTable(dtComuni.dtLTQualificaUNI, dtCopiaLT, True, True)

					cbQualificaUNI.DataSource = dtCopiaLT
					cbQualificaUNI.DisplayMember = "Descrizione"
					cbQualificaUNI.ValueMember = "ID"
				Else
					dtComuni.dtLTQualificaREG = dtComuni.SetLookUpTableDB(dcDBOverTime, "Select ID,Codice + ' - ' + Descrizione As Descrizione From LTQualifica Where IDEnte2 = True Order By Descrizione")

					'Copia la LT per ripristinare l'opzione '.....' in fondo dopo l'ordinamento
					CopyLookUpTable(dtComuni.dtLTQualificaREG, dtCopiaQualREG, True, True)

					cbQualificaREG.DataSource = dtCopiaQualREG
					cbQualificaREG.DisplayMember = "Descrizione"
					cbQualificaREG.ValueMember = "ID"
				End If

			Catch ex As Exception
				MessageBox.Show(ex.Message)
			Finally
				dcDBOverTime.Close()
			End Try
		End If
	End Sub

	Private Sub editbtnNumBadge_Click(ByVal sender As Object, ByVal e As EventArgs) Handles editbtnNumBadge.Click
		Dim fBadgeTastiAbilitati As FrmBadgeTastiAbilitati
		' A badge number must be numeric before the enabled-keys dialog opens. The current key
		' string is passed in and read back after the dialog closes, whatever way it was closed.
		If IsNumeric(editNumBadge.Text) = True Then
			Try
				fBadgeTastiAbilitati = New FrmBadgeTastiAbilitati()
				fBadgeTastiAbilitati.Text &= editNumBadge.Text

				'Passaggio della stringa con i tasti di default abilitati
				fBadgeTastiAbilitati.sBadgeTastiAbilitati = sBadgeTastiAbilitati

				'Analisi e apertura della maschera
				fBadgeTastiAbilitati.ShowDialog()

				'Ripresa del valore inserito dall'utente
				sBadgeTastiAbilitati = fBadgeTastiAbilitati.sBadgeTastiAbilitati

			Catch ex As Exception
				MessageBox.Show(ex.Message)
			Finally
				fBadgeTastiAbilitati.Dispose()
			End Try
		Else
			MessageBox.Show("Devi prima inserire un numero di badge valido.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End If
	End Sub

	Private Sub lnkAccountWeb_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lnkAccountWeb.LinkClicked

		Dim msg As MessageStream
		Dim fInvioEMail As FrmInvioEMail
		Dim sEMail As String
		Try
			' Both credentials must be non-blank, and the e-mail address comes from the first row
			' returned by DetValoreAnagrafica for this employee.
			If editUserNameWeb.Text.Trim <> "" AndAlso editPasswordWeb.Text.Trim <> "" Then
				'Controlla che nella scheda Anagrafica sia presente l'indirizzo e-mail
				sEMail = CStr(DetValoreAnagrafica(dcDBOverTime, iIDDipendente).Rows(0).Item("EMail"))
				If sEMail.Trim <> "" Then

					msg = New Dart.PowerTCP.Mail.MessageStream()

					'Imposta l'indirizzo del destinatario dalla scheda Anagrafica.EMail
					msg.To.Add(New MailAddress(sEMail))
					'Imposta l'indirizzo del mittente dalle Preferenze Utente
					msg.From = New MailAddress(sPreferenzeUtente_Export_EMailMittente)
					'Imposta l'oggetto della mail 
					msg.Subject = "Accesso internet Cartellino Presenze - " & DetIDToDati_Struttura(iIDStrutturaCorrente, "Descrizione")

					' The body carries the username and password as typed in the form, and ends
					' with the structure description, which is also used in the subject.
					msg.Text = "Acceda al sito web Dipartimentale, sulla Home Page selezioni il link 'Area riservata al personale'." & vbCrLf
					msg.Text &= "A questo punto inserisca i codici di seguito riportati e poi faccia click sul pulsante 'Login':" & vbCrLf & vbCrLf
					msg.Text &= "UserName: " & editUserNameWeb.Text & vbCrLf
					msg.Text &= "Password: " & editPasswordWeb.Text & vbCrLf & vbCrLf
					msg.Text &= "Per il manuale di utilizzo del servizio faccia click sul link 'Manuale per l'accesso all'area riservata' presente" & vbCrLf
					msg.Text &= "sulla Home Page del sito Dipartimentale." & vbCrLf & vbCrLf
					msg.Text &= "Distinti saluti." & vbCrLf
					msg.Text &= DetIDToDati_Struttura(iIDStrutturaCorrente, "Descrizione")

					fInvioEMail = New FrmInvioEMail()

					fInvioEMail.Msg = msg
					fInvioEMail.bEnableNuovoMsg = False
					' Only the body can be edited, and sending is allowed. Creating a new message
					' is turned off, and the fields below are locked, so the recipient and sender
					' cannot be changed.
					fInvioEMail.bEnableModificaMsg = True
					fInvioEMail.bEnableInviaMsg = True

					'Disabilita i controlli all'interno del form
					fInvioEMail.bEditForm_From = False
					fInvioEMail.bEditForm_To = False
					fInvioEMail.bEditForm_CC = False
					fInvioEMail.bEditForm_BCC = False
					fInvioEMail.bEditForm_Subject = False
					fInvioEMail.bEditForm_ListBoxAttach = False
					fInvioEMail.bEditForm_ButtonAttach = False

					fInvioEMail.ShowDialog()
					fInvioEMail.Dispose()

				Else
					MessageBox.Show("E-mail non presente nella scheda Anagrafica del dipendente.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
				End If
			Else
				MessageBox.Show("UserName e/o Password non presenti.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
			End If
		Catch ex As Exception
			MessageBox.Show(ex.Message)
		End Try

	End Sub

	Private Sub btnGeneraAccountWeb_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGeneraAccountWeb.Click
		Dim dcCommand As OleDbCommand
		Dim dcDataReader As OleDbDataReader
		Dim sComandoSelect As String
		Try
			dcDBOverTime.Open()
			'Ricava Cognome, Nome e CodiceFiscale dal nominativo del dipendente
			sComandoSelect = "SELECT Cognome,Nome,CodiceFiscale FROM D_Anagrafica WHERE IDDipendente = " & CStr(iIDDipendente)
			dcCommand = New OleDbCommand(sComandoSelect, dcDBOverTime)
			dcDataReader = dcCommand.ExecuteReader()
			' The Read result is not tested. If no D_Anagrafica row matches, reading the fields
			' throws and the Catch reports the error.
			dcDataReader.Read()

			'Mette il codice fiscale del dipendente come default solo se il campo è vuoto
			'(vedi gestione multiingresso)
			If editUserNameWeb.Text = "" Then
				If dcDataReader.Item("CodiceFiscale").ToString.Trim <> "" Then
					editUserNameWeb.Text = dcDataReader.Item("CodiceFiscale")
				Else
					If editNumPosizione.Text.Trim <> "" Then
						editUserNameWeb.Text = editNumPosizione.Text.Trim.PadLeft(10, "0"c)
					Else
						' Parts are joined in this order: surname first 1, name first 3, surname
						' last 3, name first 1, surname first 3, name last 3, all upper-cased.
						' Example: Cognome "ABCDE" and Nome "FGHIJ" give "AFGHCDEFABCHIJ".
						editUserNameWeb.Text = Strings.Left(CStr(dcDataReader.Item("Cognome")), 1).ToUpper & Strings.Left(CStr(dcDataReader.Item("Nome")), 3).ToUpper & Strings.Right(CStr(dcDataReader.Item("Cognome")), 3).ToUpper & Strings.Left(CStr(dcDataReader.Item("Nome")), 1).ToUpper & Strings.Left(CStr(dcDataReader.Item("Cognome")), 3).ToUpper & Strings.Right(CStr(dcDataReader.Item("Nome")), 3).ToUpper
					End If
				End If
			End If


			'Genera una password di default solo se il campo è vuoto
			If editPasswordWeb.Text = "" Then
				' A password is generated only into an empty field, and the tooltip then shows the
				' generated value.
				editPasswordWeb.Text = GeneraPasswordWeb(0, 0)
				ToolTip1.SetToolTip(editPasswordWeb, "La password è <" & editPasswordWeb.Text & ">")
			End If

		Catch ex As Exception
			MessageBox.Show(ex.Message)
		Finally
			dcDBOverTime.Close()
		End Try
	End Sub

	Private Sub chkApicale_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkApicale.CheckedChanged
		' Checking the box disables the combo and sets it to 0. Unchecking enables it again but
		' does not restore the earlier selection.
		cbApicale.Enabled = Not chkApicale.Checked
		If chkApicale.Checked = True Then
			cbApicale.SelectedValue = 0
		End If
	End Sub

	Private Sub chkCoordinatore_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkCoordinatore.CheckedChanged
		' Same behaviour for the coordinator combo: checked means disabled with value 0.
		cbCoordinatore.Enabled = Not chkCoordinatore.Checked
		If chkCoordinatore.Checked = True Then
			cbCoordinatore.SelectedValue = 0
		End If
	End Sub

	Private Sub editDataAssunzione_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles editDataAssunzione.Validating
		If IsDate(editDataAssunzione.Text) = False Then
			' Leaving the field is blocked only when the text is 10 characters long and is not a
			' valid date, so shorter, incomplete text is let through. A valid hiring date is
			' copied into the start-of-service date when that field does not yet hold a valid
			' date.
			If editDataAssunzione.Text.Trim.Length = 10 Then
				e.Cancel = True
				MessageBox.Show("La data di assunzione non è una data valida.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
			End If
		Else
			If IsDate(editDataPresaServizio.Text) = False Then
				editDataPresaServizio.Text = editDataAssunzione.Text
			End If
		End If
	End Sub

	Private Sub editDataPresaServizio_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles editDataPresaServizio.Validating
		' As with the hiring date, only a 10-character entry that is not a valid date blocks
		' leaving the field.
		If IsDate(editDataPresaServizio.Text) = False AndAlso editDataPresaServizio.Text.Trim.Length = 10 Then
			e.Cancel = True
			MessageBox.Show("La data di presa servizio non è una data valida.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End If
	End Sub

	Private Sub editDataFineServizio_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles editDataFineServizio.Validating
		If IsDate(editDataFineServizio.Text) = False AndAlso editDataFineServizio.Text.Trim.Length = 10 Then
			e.Cancel = True
			MessageBox.Show("La data di fine servizio non è una data valida.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End If
	End Sub

	Private Function CtrlValiditaForm() As Boolean
		Dim bOK As Boolean

		bOK = True

		' Earlier error marks are cleared first, so a field that has since been filled no longer
		' shows one.
		ErrorProvider1.SetError(editNumPosizione, "")
		ErrorProvider1.SetError(editNumBadge, "")
		ErrorProvider1.SetError(cbServizio, "")
		ErrorProvider1.SetError(cbQualificaUNI, "")

		' Each call takes the running result and returns the updated one. All four calls always
		' run, so every empty field gets marked, and one failure keeps bOK False.
		bOK = SetError(ErrorProvider1, editNumPosizione, editNumPosizione.Text, "", "Non può essere vuoto", bOK)
		bOK = SetError(ErrorProvider1, editNumBadge, editNumBadge.Text, "", "Non può essere vuoto", bOK)
		bOK = SetError(ErrorProvider1, cbServizio, cbServizio.Text, "", "Non può essere vuoto", bOK)
		bOK = SetError(ErrorProvider1, cbQualificaUNI, cbQualificaUNI.Text, "", "Non può essere vuoto", bOK)

		Return bOK
	End Function

	Private Sub FrmDipAmministrazione_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		' A prompt appears only in an edit mode. Yes with valid data saves the record, Yes with
		' invalid data cancels the close, and No closes without saving. A failed save is reported
		' by Registra but does not stop the close.
		If sModalitaForm <> "Visione" Then
			Dim MsgRes As DialogResult = MessageBox.Show("Scheda non registrata. Registro i dati modificati?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
			If MsgRes = Windows.Forms.DialogResult.Yes Then
				If CtrlValiditaForm() = True Then
					Registra()
				Else
					e.Cancel = True
					Return
				End If
			End If
		End If
		' Runs on every path that lets the close go ahead.
		dcDBOverTime.Dispose()
	End Sub
End Class
