' When the form loads, it reads every row of LTCausale through the caller-supplied OleDb
' connection dcSQL and fills a checkable list view, ordered by code. The caller must assign dcSQL
' before the form loads, and the load handler opens and closes it. The OK and Cancel buttons
' report the user's choice through DialogResult.
Imports System.Data.OleDb

Public Class FrmSelezionaCausali

    Public dcSQL As OleDbConnection
    Public dgr As C1.Win.C1TrueDBGrid.C1TrueDBGrid

    Public Sub New()
        MyBase.New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent
    End Sub

    Private Sub FrmSelezionaCausali_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dcSQL.Open()
        Try
            Dim lIt As ListViewItem
            Dim dCm As OleDbCommand
            Dim dRd As OleDbDataReader

            lvSelezionaColonna.BeginUpdate()
            lvSelezionaColonna.Items.Clear()

            ' Each item's columns come out as code, permission marker, description and record ID,
            ' so the ID sits at subitem index 3.
            dCm = New OleDbCommand("SELECT ID,Codice,Descrizione,Permesso FROM LTCausale ORDER BY Codice", dcSQL)
            dRd = dCm.ExecuteReader
            While dRd.Read
                lIt = New ListViewItem(CStr(dRd("Codice")))
                ' A true Permesso shows "Si" and a false one leaves the column blank.
                If CBool(dRd("Permesso")) Then
                    lIt.SubItems.Add("Si")
                Else
                    lIt.SubItems.Add("")
                End If
                lIt.SubItems.Add(CStr(dRd("Descrizione")))
                lIt.SubItems.Add(CStr(dRd("ID")))
                ' Every row starts unchecked, so a fresh load never carries over earlier choices.
                lIt.Checked = False
                lvSelezionaColonna.Items.Add(lIt)
            End While
            dRd.Close()
            lvSelezionaColonna.EndUpdate()
        Catch er As Exception
            MessageBox.Show(er.Message)
        Finally
            ' Closing in Finally releases the connection even when the query or reading fails.
            dcSQL.Close()
        End Try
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
