Imports System.Data.OleDb

''' <summary>
''' Quick choice of an employee (D_Anagrafica, by surname and name): typing narrows the list to the
''' names that start with the text. On OK the caller (FrmInserimentoDomande) reads iIDDipendente and
''' sDatiDipendente.
''' </summary>
Public Class FrmSelezionaVeloce
    Inherits System.Windows.Forms.Form

    Public iIDDipendente As Integer
    Public sDatiDipendente As String
    Private dtDipendenti As New DataTable

    Public Sub New()
        MyBase.New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

    Private Sub FrmSelezionaVeloce_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dcDBOverTime.ConnectionString = sConnectionStringDBServer
        Try
            Dim da As New OleDbDataAdapter("SELECT IDDipendente, Cognome, Nome FROM D_Anagrafica ORDER BY Cognome, Nome", dcDBOverTime)
            da.Fill(dtDipendenti)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        InizializzaListView()
    End Sub

    ''' <summary>
    ''' Lists the employees whose "Cognome Nome" starts with the text typed, and selects the first.
    ''' </summary>
    Private Sub InizializzaListView()
        Dim lIt As ListViewItem
        Dim sNominativo As String

        lvDipendenti.BeginUpdate()
        lvDipendenti.Items.Clear()
        For Each dr As DataRow In dtDipendenti.Rows
            sNominativo = dr("Cognome").ToString & " " & dr("Nome").ToString
            If sNominativo.StartsWith(editCerca.Text.Trim, StringComparison.CurrentCultureIgnoreCase) Then
                lIt = New ListViewItem(sNominativo)
                lIt.SubItems.Add(dr("IDDipendente").ToString)
                lvDipendenti.Items.Add(lIt)
            End If
        Next
        If lvDipendenti.Items.Count > 0 Then lvDipendenti.Items(0).Selected = True
        lvDipendenti.EndUpdate()
    End Sub

    Private Sub editCerca_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editCerca.TextChanged
        InizializzaListView()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If lvDipendenti.SelectedItems.Count = 0 Then
            MessageBox.Show("Selezionare un dipendente.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        iIDDipendente = CInt(lvDipendenti.SelectedItems(0).SubItems(1).Text)
        sDatiDipendente = lvDipendenti.SelectedItems(0).Text
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub lvDipendenti_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvDipendenti.DoubleClick
        btnOk_Click(sender, e)
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
