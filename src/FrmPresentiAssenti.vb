Imports System.Data.OleDb

''' <summary>
''' Who is present and who is absent on a day. Of the staff in service, those with a punch on the
''' day (D_Timbratura) are present, the others absent, with the absence of their timecard
''' (D_Cartellino.IDAssenza1 → LTCausale). Absence reasons picked with FrmSelezionaCausali narrow
''' the absent list to the staff absent for those reasons.
''' </summary>
Public Class FrmPresentiAssenti

    ''' <summary>
    ''' LTCausale IDs picked; empty means every absent employee is listed.
    ''' </summary>
    Private aIDCausali As New ArrayList

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub FrmPresentiAssenti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dcDBOverTime.ConnectionString = sConnectionStringDBServer
        CaricaPresentiAssenti()
    End Sub

    Private Sub dtpData_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpData.ValueChanged
        ' Loading waits until Load has set the connection string, so a ValueChanged raised before
        ' Load runs no query.
        If dcDBOverTime.ConnectionString <> "" Then CaricaPresentiAssenti()
    End Sub

    Private Sub btnCausali_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCausali.Click
        Dim frm As New FrmSelezionaCausali
        Dim sCodici As String = ""

        ' FrmSelezionaCausali opens and closes the connection itself.
        frm.dcSQL = dcDBOverTime
        If frm.ShowDialog() = DialogResult.OK Then
            aIDCausali.Clear()
            For Each lIt As ListViewItem In frm.lvSelezionaColonna.CheckedItems
                ' Column 3 of each checked row is read as the LTCausale ID, and the row text is
                ' collected as the code shown in lblCausali. With nothing checked the list stays
                ' empty, and the loading then lists every absent employee.
                aIDCausali.Add(CInt(lIt.SubItems(3).Text))
                sCodici &= lIt.Text & " "
            Next
            lblCausali.Text = IIf(aIDCausali.Count = 0, "Tutte", sCodici.Trim)
            CaricaPresentiAssenti()
        End If
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Rebuilds both lists for the picked day. Three lookups are read first: reason text by ID,
    ''' punches by employee and absence by employee. Then one pass over the staff sorts each person
    ''' into present or absent.
    ''' </summary>
    Private Sub CaricaPresentiAssenti()
        Dim dGiorno As Date = dtpData.Value.Date
        Dim htTimbrature As New Hashtable
        Dim htAssenze As New Hashtable
        Dim htCausali As New Hashtable
        Dim cmd As OleDbCommand
        Dim dr As OleDbDataReader
        Dim Elem As ListViewItem
        Dim iID As Integer

        ' BeginUpdate is paired with EndUpdate in Finally, so the lists redraw even when a query
        ' fails.
        lvPresenti.BeginUpdate()
        lvAssenti.BeginUpdate()
        lvPresenti.Items.Clear()
        lvAssenti.Items.Clear()

        Try
            dcDBOverTime.Open()

            cmd = New OleDbCommand("SELECT ID, Codice, Descrizione FROM LTCausale", dcDBOverTime)
            dr = cmd.ExecuteReader
            While dr.Read
                ' Keys are stored as Integer so they equal the Integer values kept in htAssenze; a
                ' key of another numeric type would not match.
                htCausali(CInt(dr("ID"))) = dr("Codice") & " - " & dr("Descrizione")
            End While
            dr.Close()

            ' The day's punches by employee, in time order.
            cmd = New OleDbCommand("SELECT IDDipendente, Orario, Verso FROM D_Timbratura WHERE Data >= ? AND Data < ? ORDER BY IDDipendente, Orario", dcDBOverTime)
            ' OleDb binds parameters by position, so the order of the Adds must follow the "?"
            ' order. The range from the day up to the next day also catches Data values that carry
            ' a time.
            cmd.Parameters.Add(New OleDbParameter("Data", OleDbType.DBDate, 0, "Data")).Value = dGiorno
            cmd.Parameters.Add(New OleDbParameter("Data1", OleDbType.DBDate, 0, "Data")).Value = dGiorno.AddDays(1)
            dr = cmd.ExecuteReader
            While dr.Read
                iID = CInt(dr("IDDipendente"))
                ' The first lookup for an employee yields Nothing, which & treats as an empty
                ' string. Two punches give "V1 T1  V2 T2  ", and the trailing spaces are trimmed
                ' when shown.
                htTimbrature(iID) = htTimbrature(iID) & dr("Verso") & " " & dr("Orario") & "  "
            End While
            dr.Close()

            ' The day's absence on the timecard.
            cmd = New OleDbCommand("SELECT IDDipendente, IDAssenza1 FROM D_Cartellino WHERE Data >= ? AND Data < ? AND IDAssenza1 > 0", dcDBOverTime)
            cmd.Parameters.Add(New OleDbParameter("Data", OleDbType.DBDate, 0, "Data")).Value = dGiorno
            cmd.Parameters.Add(New OleDbParameter("Data1", OleDbType.DBDate, 0, "Data")).Value = dGiorno.AddDays(1)
            dr = cmd.ExecuteReader
            While dr.Read
                ' If several timecard rows exist for one employee, the last one read wins.
                htAssenze(CInt(dr("IDDipendente"))) = CInt(dr("IDAssenza1"))
            End While
            dr.Close()

            cmd = New OleDbCommand("SELECT D_Anagrafica.IDDipendente, Titolo, Cognome, Nome FROM D_Anagrafica, D_Amministrazione WHERE D_Anagrafica.IDDipendente = D_Amministrazione.IDDipendente AND D_Amministrazione.IDStatoLavorativo = 1 ORDER BY Cognome, Nome", dcDBOverTime)
            dr = cmd.ExecuteReader
            While dr.Read
                iID = CInt(dr("IDDipendente"))
                Elem = New ListViewItem(CStr(dr("Titolo") & " " & dr("Cognome") & " " & dr("Nome")))
                ' Any punch makes the employee present, whatever absence the timecard holds.
                If htTimbrature.ContainsKey(iID) Then
                    Elem.SubItems.Add(CStr(htTimbrature(iID)).Trim)
                    lvPresenti.Items.Add(Elem)
                ElseIf aIDCausali.Count = 0 OrElse aIDCausali.Contains(htAssenze(iID)) Then
                    ' An absence ID missing from LTCausale gives Nothing, which CStr turns into an
                    ' empty string.
                    Elem.SubItems.Add(If(htAssenze.ContainsKey(iID), CStr(htCausali(htAssenze(iID))), ""))
                    lvAssenti.Items.Add(Elem)
                End If
            End While
            dr.Close()

        Catch ex As Exception
            ' After an error the lists keep whatever rows were added before it.
            MessageBox.Show(ex.Message)
        Finally
            dcDBOverTime.Close()
            lvPresenti.EndUpdate()
            lvAssenti.EndUpdate()
        End Try

        ' The totals are counted after Finally, so they match the rows shown even after a partial
        ' load.
        lblTotali.Text = "Presenti: " & lvPresenti.Items.Count & "   Assenti: " & lvAssenti.Items.Count
    End Sub

    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub

    Private Sub FrmPresentiAssenti_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        dcDBOverTime.Dispose()
    End Sub

End Class
