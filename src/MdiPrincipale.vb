Option Explicit On

''' <summary>
''' The main window that the log-in opens: its menu opens the program's forms.
''' </summary>
Public Class MdiPrincipale

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub MdiPrincipale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        oMDIPrincipale = Me
    End Sub

    Private Sub mnuCambiaUtente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCambiaUtente.Click
        Dim frm As New FrmLoginDisconnetti
        frm.ShowDialog(Me)
        frm.Dispose()
    End Sub

    Private Sub mnuCambiaPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCambiaPassword.Click
        Dim frm As New FrmLogin_ChangePassword
        frm.ShowDialog(Me)
        frm.Dispose()
    End Sub

    Private Sub mnuEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEsci.Click
        Me.Close()
    End Sub
End Class
