' Dialog that lets the user set a new password entered twice. On OK it checks that both boxes are
' filled and identical, then hands the value to a Users object bound to an OleDb connection, and
' reports the result in a message box. Cancel terminates the whole application, not just this
' form.
Imports System.Data.OleDb

Public Class FrmLogin_ChangePassword
    Private intLoginAttempts As Integer

    Private Sub FrmLogin_ChangePassword_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    '----------------------------------------------------------------------------------------------------
    'TASTO ANNULLA
    '----------------------------------------------------------------------------------------------------
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        End
    End Sub

    '----------------------------------------------------------------------------------------------------
    'TASTO OK
    '----------------------------------------------------------------------------------------------------
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim cn As New OleDbConnection
        Dim myPR As New Users

        ' The connection is only configured here, not opened; myPR receives it through dc.
        cn.ConnectionString = sConnectionStringDBServer
        myPR.dc = cn

        ' Both boxes must be non-empty, so "abc" with a blank confirmation shows the
        ' empty-password message.
        If editNewPassword.Text <> "" And editNewPassword1.Text <> "" Then
            If editNewPassword.Text = editNewPassword1.Text Then
                If myPR.SetPassword(editNewPassword.Text) Then
                    MessageBox.Show("Password aggiornata.", "Attenzine", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Setting DialogResult closes a modally shown form and reports success to the
                    ' caller.
                    Me.DialogResult = DialogResult.OK
                Else
                    MessageBox.Show("Password non aggiornata. Errore in fase di aggiornamento", "Attenzine", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.DialogResult = DialogResult.Cancel
                End If
            Else
                ' DialogResult stays unset here, so the form remains open for another attempt.
                MessageBox.Show("Le due password sono diverse.", "Attenzine", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Non sono consentite password vuote.", "Attenzine", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

End Class
