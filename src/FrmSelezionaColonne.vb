' Lists the visible display columns of the first split of the grid passed in dgr, all pre-checked,
' and closes with OK or Cancel; dgr must be assigned before the form loads.
Imports System.Data.OleDb

Public Class FrmSelezionaColonne

    Public dgr As C1.Win.C1TrueDBGrid.C1TrueDBGrid

    Public Sub New()
        MyBase.New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent
    End Sub

    Private Sub FrmSelezionaColonne_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim nC As Integer

        lvSelezionaColonna.BeginUpdate()
        lvSelezionaColonna.Items.Clear()
        ' Hidden columns are skipped, so list positions can differ from column positions: if
        ' column 1 is hidden, column 2 becomes item 1.
        For nC = 0 To dgr.Splits(0).DisplayColumns.Count - 1
            If dgr.Splits(0).DisplayColumns(nC).Visible Then
                Dim lIT As New ListViewItem(dgr.Splits(0).DisplayColumns(nC).Name)
                lIT.Checked = True
                lvSelezionaColonna.Items.Add(lIT)
            End If
        Next
        lvSelezionaColonna.EndUpdate()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
