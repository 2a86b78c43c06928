' A login dialog that passes the typed user name and password, with a connection built from
' ModVarGlobali.sConnectionStringDBServer, to a Users object. On success it sets the returned
' GenericPrincipal as the thread's principal and closes with OK. Failures are counted, and the
' third one closes the dialog with Cancel.
Option Strict On
Option Explicit On

Imports System
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports System.Math
Imports System.Threading
Imports System.Security.Principal

Public Class FrmLoginDisconnetti

	' VARIABILI
	Dim intLoginAttempts As Integer

	Public Sub New()
		MyBase.New()

		'Chiamata richiesta da Progettazione Windows Form.
		InitializeComponent()

	End Sub

	' Pulsante ANNULLA
	Private Sub btnCancel_Click( _
	 ByVal sender As System.Object, _
	 ByVal e As System.EventArgs _
	) Handles btnAnnulla.Click
		Me.DialogResult = DialogResult.Cancel
		Me.Close()
	End Sub
	' Pulsante OK
	Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

		Dim dc As New OleDb.OleDbConnection
		Dim objLogin As GenericPrincipal
		Dim objUser As New Users
		Dim sNomeUtente, sPwd As String

		sNomeUtente = editNomeUtente.Text
		sPwd = editPassword.Text
		dc.ConnectionString = ModVarGlobali.sConnectionStringDBServer
		objUser.dc = dc

		' IsLogin and GetLogin receive the same credentials and the same connection.
		If objUser.IsLogin(sNomeUtente, sPwd) Then
			objLogin = objUser.GetLogin(sNomeUtente, sPwd)
			' The principal is set on the thread that runs the click handler, so identity checks
			' made later on that thread see this user.
			System.Threading.Thread.CurrentPrincipal = objLogin
			MessageBox.Show(Thread.CurrentPrincipal.Identity.Name & " autenticato con successo!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
			Me.DialogResult = DialogResult.OK
			Me.Close()
		Else
			intLoginAttempts += 1
			' Failures one and two only show a warning and keep the dialog open; failure three
			' closes it.
			If intLoginAttempts >= 3 Then

				MessageBox.Show("E' stato raggiunto il numero massimo di tentativi", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
				Me.DialogResult = DialogResult.Cancel
				Me.Close()
			Else
				MessageBox.Show("Utente sconosciuto. Riprovare con un altro Nome Utente e Password", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
			End If
		End If
	End Sub

End Class
