' Shows a login form that first checks the program's license and quits with a legal notice if the
' check fails or throws. The OK button then takes one of two paths, picked by the administrator
' checkbox. The standard path checks the typed user name and password through Users and puts the
' returned principal on the current thread. Either path, on success, hides this form and shows the
' MDI main window as a modal dialog.
Imports System.security.Principal
Public Class FrmLogin
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Counts failed attempts for this form instance across OK clicks; only the standard path
    ''' compares it against the limit.
    ''' </summary>
    Private intLoginAttempts As Integer
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New FrmLogin)
    End Sub
    ''' <summary>
    ''' The license notice appears in two cases: when Verify returns False, and when it throws,
    ''' after the exception's own message.
    ''' </summary>
    Private Sub FrmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not Wrox.Toolkit.Util.VerifyLicense.Verify Then
                MsgBox("Licenza d'uso non autorizzata." & Chr(13) & Chr(13) & _
                "Violanzione dei Diritti d'Autore D.Lg. 29/12/1992 n.518 Art.171bis:" & Chr(13) & _
                "Chiunque usi senza autorizzazione un software, è soggetto alla pena " & Chr(13) & _
                "della reclusione da 3 mesi a 3 anni e alla multa da € 250,00 a € 3.000,00")
                Application.Exit()
            End If
        Catch Ex As Exception
            MsgBox(Ex.Message)
            MsgBox("Licenza d'uso non autorizzata." & Chr(13) & Chr(13) & _
                "Violanzione dei Diritti d'Autore D.Lg. 29/12/1992 n.518 Art.171bis:" & Chr(13) & _
                "Chiunque usi senza autorizzazione un software, è soggetto alla pena " & Chr(13) & _
                "della reclusione da 3 mesi a 3 anni e alla multa da € 250,00 a € 3.000,00")
            Application.Exit()
        End Try

    End Sub

    ''' <summary>
    ''' End stops the process at once, without the normal form-closing sequence.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        End
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim _cn As New Data.OleDb.OleDbConnection
        Dim _currPrincipal As GenericPrincipal
        Dim objUser As New Users
        Dim _utente As String = Me.editNomeUtente.Text
        Dim _password As String = Me.editPassword.Text
        ' The connection is only configured here, not opened; Users receives it through dc.
        _cn.ConnectionString = sConnectionStringDBServer
        objUser.dc = _cn

        ' The administrator path ignores the typed credentials and greets whatever identity the
        ' thread already carries.
        If chkAdministratorAccount.Checked Then
            If objUser.IsAdministrator() Then
                MessageBox.Show(Threading.Thread.CurrentPrincipal.Identity.Name & " autenticato con successo!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Visible = False
                Dim frm As New MdiPrincipale
                ' ShowDialog blocks until the main window closes. Closing this startup form
                ' afterwards ends Application.Run.
                frm.ShowDialog()
                Me.Close()
            Else
                intLoginAttempts += 1
                MessageBox.Show("L'utente non è un amministratore. Riprovare con un altro Nome Utente e Password", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Else
            If objUser.IsLogin(_utente, _password) Then
                _currPrincipal = objUser.GetLogin(_utente, _password)
                ' Setting the thread principal lets later code read the user's identity.
                Threading.Thread.CurrentPrincipal = _currPrincipal
                MessageBox.Show(Threading.Thread.CurrentPrincipal.Identity.Name & " autenticato con successo!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Visible = False
                Dim frm As New MdiPrincipale
                frm.ShowDialog()
                Me.Close()
            Else
                intLoginAttempts += 1
                ' For example, the first and second failures show the retry message. The third
                ' raises the count to 3 and ends the program.
                If intLoginAttempts >= 3 Then
                    MessageBox.Show("E' stato raggiunto il numero massimo di tentativi", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End
                Else
                    MessageBox.Show("Utente sconosciuto. Riprovare con un altro Nome Utente e Password", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        End If
    End Sub

End Class
