''' <summary>
''' Asks for a period of days. FrmAcquisisciTimbrature sets dtpDal and dtpAl before showing it and, on
''' OK, reads them back as the days whose punches from the 'WinArco32 disattivato' terminal count as
''' authorised.
''' </summary>
Public Class FrmSelezionaPeriodo
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If dtpAl.Value.Date < dtpDal.Value.Date Then
            MessageBox.Show("La data di fine periodo deve essere successiva alla data di inizio periodo.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Whole days: the caller compares them with punch dates, which carry no time, so a time left
        ' over from the caller's Now would leave out the first day.
        dtpDal.Value = dtpDal.Value.Date
        dtpAl.Value = dtpAl.Value.Date
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
