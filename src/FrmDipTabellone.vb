Imports System.Data.OleDb

''' <summary>
''' The employee's timesheet board, read-only: one line a day from dData to dData1 with the day's
''' punches (D_Timbratura), absence and permit codes and hours of the timecard (D_Cartellino,
''' codes from LTCausale), and the totals of the period. dDataInEvidenza, when set, is the day
''' selected on opening.
''' </summary>
Public Class FrmDipTabellone

    Public sModalitaForm As String
    Public iIDDipendente As Integer
    Public sDatiDipendente As String
    Public dData As Date
    Public dData1 As Date
    ''' <summary>
    ''' When left unset this keeps the default Date value, so no row is selected unless the period
    ''' happens to contain that day.
    ''' </summary>
    Public dDataInEvidenza As Date

    ''' <summary>
    ''' Progress window shown while the board loads; the Finally block of the load handler closes
    ''' and disposes it whether loading succeeds or fails.
    ''' </summary>
    Private oFrmStato As FrmStato

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub FrmDipTabellone_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        oFrmStato = New FrmStato
        oFrmStato.Show("Attendere prego", "Caricamento cartellino in corso ...", "")

        dcDBOverTime.ConnectionString = sConnectionStringDBServer

        Try
            editDatiDipendente.Text = sDatiDipendente
            lblPeriodo.Text = "Periodo dal " & Format(dData, "dd/MM/yyyy") & " al " & Format(dData1, "dd/MM/yyyy")

            ' The connection stays open through both calls below, because CaricaCodiciCausale runs
            ' its reader on dcDBOverTime from inside InizializzaListViewTabellone.
            dcDBOverTime.Open()

            ' The tables must be filled before the list is built, since every row and total is
            ' read from them.
            CaricaDataSet()
            InizializzaListViewTabellone()

        Catch ex As Exception
            ' On any error only the message is shown; the form still opens with whatever was
            ' loaded before the failure.
            MessageBox.Show(ex.Message)
        Finally
            dcDBOverTime.Close()
            oFrmStato.Close()
            oFrmStato.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Punches and timecard rows of the employee from dData to the end of dData1's day.
    ''' </summary>
    Private Sub CaricaDataSet()
        daD_Timbratura.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
        daD_Timbratura.SelectCommand.Parameters("Data").Value = dData.Date
        ' Adding a day to the date part makes the bound midnight after the last day, so a dData1
        ' of 31 March at 14:00 becomes 1 April at 00:00.
        daD_Timbratura.SelectCommand.Parameters("Data1").Value = dData1.Date.AddDays(1)
        LoadDataSet(daD_Timbratura, dsD_Timbratura)

        daD_Cartellino.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
        daD_Cartellino.SelectCommand.Parameters("Data").Value = dData.Date
        daD_Cartellino.SelectCommand.Parameters("Data1").Value = dData1.Date.AddDays(1)
        LoadDataSet(daD_Cartellino, dsD_Cartellino)
    End Sub

    ''' <summary>
    ''' Codes of LTCausale by ID, for the absence and permit columns.
    ''' </summary>
    Private Function CaricaCodiciCausale() As Hashtable
        Dim htCodici As New Hashtable
        Dim cmd As New OleDbCommand("SELECT ID, Codice FROM LTCausale", dcDBOverTime)
        Dim dr As OleDbDataReader = cmd.ExecuteReader
        While dr.Read
            ' A null code is stored as "", so that cause shows an empty column; a repeated ID
            ' keeps the last code read.
            htCodici(CInt(dr("ID"))) = IIf(dr("Codice") Is DBNull.Value, "", dr("Codice"))
        End While
        dr.Close()
        Return htCodici
    End Function

    Private Sub InizializzaListViewTabellone()
        Dim htCodici As Hashtable = CaricaCodiciCausale()
        Dim dGiorno As Date
        Dim Elem As ListViewItem
        Dim sTimbrature As String
        Dim sAssenza, sPermesso, sOreDovute, sOreEffettuate, sNote As String
        Dim iTotMinutiDovuti, iTotMinutiEffettuati, iGiorniPresenza, iGiorniAssenza As Integer

        lvTabellone.BeginUpdate()
        lvTabellone.Items.Clear()

        dGiorno = dData.Date
        ' Each calendar day in the range gets a row even with no data; if dData1 is before dData
        ' no rows are added and all totals stay zero.
        While dGiorno <= dData1.Date
            sTimbrature = ""
            ' DataTable filter date literals are written month first, so the 5th of March becomes
            ' #03/05/...#; the half-open bounds take every time on that day, and punches are
            ' sorted by Orario.
            For Each dr As DataRow In dsD_Timbratura.D_Timbratura.Select("Data >= #" & Format(dGiorno, "MM/dd/yyyy") & "# AND Data < #" & Format(dGiorno.AddDays(1), "MM/dd/yyyy") & "#", "Orario")
                sTimbrature &= dr("Verso") & " " & dr("Orario") & "  "
            Next

            sAssenza = "" : sPermesso = "" : sOreDovute = "" : sOreEffettuate = "" : sNote = ""
            ' When a day has more than one timecard row, each non-null field of a later row
            ' replaces the earlier value.
            For Each dr As DataRow In dsD_Cartellino.D_Cartellino.Select("Data >= #" & Format(dGiorno, "MM/dd/yyyy") & "# AND Data < #" & Format(dGiorno.AddDays(1), "MM/dd/yyyy") & "#")
                ' An ID missing from htCodici yields Nothing, which VB compares equal to "", so
                ' such a day is not counted as an absence below.
                If Not dr("IDAssenza1") Is DBNull.Value Then sAssenza = htCodici(CInt(dr("IDAssenza1")))
                If Not dr("IDPermesso") Is DBNull.Value Then sPermesso = htCodici(CInt(dr("IDPermesso")))
                If Not dr("TotOreDovute") Is DBNull.Value Then sOreDovute = dr("TotOreDovute")
                If Not dr("TotOreEffettuate") Is DBNull.Value Then sOreEffettuate = dr("TotOreEffettuate")
                If Not dr("Note") Is DBNull.Value Then sNote = dr("Note")
            Next

            ' Totals are kept in minutes and turned back into hours only once, after the loop.
            iTotMinutiDovuti += ConvertiOreToMinuti(sOreDovute)
            iTotMinutiEffettuati += ConvertiOreToMinuti(sOreEffettuate)
            ' A day is counted as present when it has at least one punch, so a day with both
            ' punches and an absence code counts in both totals.
            If sTimbrature <> "" Then iGiorniPresenza += 1
            If sAssenza <> "" Then iGiorniAssenza += 1

            Elem = New ListViewItem(Format(dGiorno, "dd/MM/yyyy"))
            ' Weekday numbers the days from Sunday as 1; the name found in the lookup table is cut
            ' to its first three letters.
            Elem.SubItems.Add(Microsoft.VisualBasic.Left(FindLookUpTable(aLTGiorniSettimana, Weekday(dGiorno)), 3))
            Elem.SubItems.Add(sTimbrature.Trim)
            Elem.SubItems.Add(sAssenza)
            Elem.SubItems.Add(sPermesso)
            Elem.SubItems.Add(sOreDovute)
            Elem.SubItems.Add(sOreEffettuate)
            Elem.SubItems.Add(sNote)
            lvTabellone.Items.Add(Elem)

            ' The day in evidence is selected and scrolled into view.
            If dGiorno = dDataInEvidenza.Date Then
                Elem.Selected = True
                Elem.Focused = True
            End If

            dGiorno = dGiorno.AddDays(1)
        End While

        lvTabellone.EndUpdate()
        ' The selected row is scrolled into view only after EndUpdate.
        If lvTabellone.SelectedItems.Count > 0 Then lvTabellone.SelectedItems(0).EnsureVisible()

        editTotOreDovute.Text = ConvertiMinutiToOre(iTotMinutiDovuti, False)
        editTotOreEffettuate.Text = ConvertiMinutiToOre(iTotMinutiEffettuati, False)
        ' ConvertiMinutiToOre gives nothing for a negative total, so the sign is put in front here.
        If iTotMinutiEffettuati >= iTotMinutiDovuti Then
            editTotDifferenza.Text = ConvertiMinutiToOre(iTotMinutiEffettuati - iTotMinutiDovuti, False)
        Else
            editTotDifferenza.Text = "-" & ConvertiMinutiToOre(iTotMinutiDovuti - iTotMinutiEffettuati, False)
        End If
        editGiorniPresenza.Text = iGiorniPresenza
        editGiorniAssenza.Text = iGiorniAssenza
    End Sub

    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub

    Private Sub FrmDipTabellone_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' The connection is disposed here rather than at the end of the load handler, which only
        ' closes it.
        dcDBOverTime.Dispose()
    End Sub

End Class
