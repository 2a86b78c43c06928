Imports System.Data.OleDb

''' <summary>
''' Quick choice of a standard punch filter (LTFiltraggioOrario). On OK the caller (FrmDipFiltraggioTimbrature) takes the grid dgrLT and the
''' chosen row idgrLTIndex, and copies that row's columns (named as in D_FiltraggioOrario) into its fields.
''' </summary>
Public Class FrmSelezionaVeloceFT
    Inherits System.Windows.Forms.Form

    Public idgrLTIndex As Integer = -1

    Public Sub New()
        MyBase.New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

    Private Sub FrmSelezionaVeloceFT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As New DataTable

        dcDBOverTime.ConnectionString = sConnectionStringDBServer
        Try
            Dim da As New OleDbDataAdapter("SELECT * FROM LTFiltraggioOrario ORDER BY Descrizione", dcDBOverTime)
            da.Fill(dt)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        dgrLT.DataSource = dt
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If dgrLT.Row < 0 Then
            MessageBox.Show("Selezionare un filtraggio.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        idgrLTIndex = dgrLT.Row
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub dgrLT_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgrLT.DoubleClick
        btnOk_Click(sender, e)
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
