' Keeps an employee's hour counters in R_Contatori and the monthly overtime row in D_Straordinario
' in step with time-card edits, and reads rows from the related tables. Three of the update
' routines first load the current counter row through DetValoreContatore and the month's overtime
' row through DetValoreStraordinario, then write both tables; the two card routines work out new
' values in minutes through ConvertiOreToMinuti and ConvertiMinutiToOre. Every routine records the
' connection state, opens the connection only if it was closed, and closes it in Finally only in
' that case, so a caller can keep one connection open across several calls. The update routines
' show database errors in a message box and return, while the read functions rethrow.
Imports System
Imports System.Data
Imports System.Drawing.Bitmap
Imports System.Windows.Forms
Imports ProductLicense
Imports Microsoft.VisualBasic

Partial Module ModFunzioniUtili

    ''' <summary>
    ''' Applies the difference between a time card's old and new values to the counters. Absence and
    ''' permission columns are chosen by code, and the recovery and hours-owed totals are adjusted
    ''' by new minus old. Each _Old/_New pair is the card value before and after the edit, so
    ''' calling this twice with the same pair applies the change twice. A matching row must exist in
    ''' each table: Rows(0) is read before the Try, so a missing row raises to the caller instead of
    ''' reaching the message box.
    ''' </summary>
    Public Sub AggiornaContatoriCartellinoManuale(ByVal dc As System.Data.OleDb.OleDbConnection, ByVal iIDDipendente As String, _
                                                  ByVal dDataCorrente As Date, _
                                                  ByVal sCodiceAssenza_Old As String, ByVal sCodiceAssenza_New As String, _
                                                  ByVal sCodicePermesso_Old As String, ByVal sPermesso_Totale_Old As String, ByVal sCodicePermesso_New As String, ByVal sPermesso_Totale_New As String, _
                                                  ByVal sTotOreDaDareDSE_Old As String, ByVal sTotOreDaDareDSE_New As String, _
                                                  ByVal sTotOreDaDareDSR_Old As String, ByVal sTotOreDaDareDSR_New As String, _
                                                  ByVal sTotOreRecuperoMAT_Old As String, ByVal sTotOreRecuperoMAT_New As String, _
                                                  ByVal sTotOreRecuperoMP_Old As String, ByVal sTotOreRecuperoMP_New As String, _
                                                  ByVal sTotOreRecuperoMPCNG_Old As String, ByVal sTotOreRecuperoMPCNG_New As String)
        Dim cmdDB As System.Data.OleDb.OleDbCommand
        Dim svDt_Contatori As System.Data.DataTable
        Dim svDt_LavoroStraordinario As System.Data.DataTable
        Dim sCampoContatore As String
        Dim connState As Integer
        Dim svOrePermesso As String = ""
        Dim svCampoOrePermesso As String = ""
        Dim iOreCorr As Integer
        Dim ssqlCommand_UpDate_Contatori As String
        Dim ssqlCommand_UpDate_Straordinario As String
        Dim sOreDaDare_Maturato As String


        ' iIDDipendente is a string here and is converted to Integer on the call, so a non-numeric
        ' value throws before anything is written.
        svDt_Contatori = DetValoreContatore(dc, iIDDipendente, dDataCorrente)
        ' When the month has no overtime row, DetValoreStraordinario calls the monthly setup
        ' routines and queries again, so this read can start further database work before any
        ' update below.
        svDt_LavoroStraordinario = DetValoreStraordinario(dc, iIDDipendente, dDataCorrente.Year, dDataCorrente.Month)

        If sCodiceAssenza_Old <> "" OrElse sCodiceAssenza_New <> "" Then
            ' Nothing changes when the code is the same. When it changes, the new code's counter
            ' gains one and the old code's loses one: switching from a code counted 3 to one
            ' counted 5 writes 6 and 2. Either fragment is skipped when DetCampoContatore returns
            ' no column name.
            If sCodiceAssenza_Old <> sCodiceAssenza_New Then
                sCampoContatore = DetCampoContatore(sCodiceAssenza_New, "Presi", "Assenza")
                If sCampoContatore <> "" Then
                    iOreCorr = svDt_Contatori.Rows(0)(sCampoContatore) + 1
                    ' Each fragment starts with " ," so it can follow the fixed SET list of the
                    ' UPDATE built further down.
                    svOrePermesso = " ," & sCampoContatore & " = " & iOreCorr & " "
                End If
                sCampoContatore = DetCampoContatore(sCodiceAssenza_Old, "Presi", "Assenza")
                If sCampoContatore <> "" Then
                    iOreCorr = svDt_Contatori.Rows(0)(sCampoContatore) - 1
                    svOrePermesso = svOrePermesso & " ," & sCampoContatore & " = " & iOreCorr & " "
                End If
            End If
        End If

        If sCodicePermesso_Old <> "" OrElse sCodicePermesso_New <> "" Then
            ' A changed permission code moves the whole amount: the new total is added to the new
            ' code's column and the old total is removed from the old code's column, both in
            ' minutes.
            If sCodicePermesso_Old <> sCodicePermesso_New Then
                sCampoContatore = DetCampoContatore(sCodicePermesso_New, "Presi", "Permesso")
                If sCampoContatore <> "" Then
                    iOreCorr = ConvertiOreToMinuti(svDt_Contatori.Rows(0)(sCampoContatore)) + ConvertiOreToMinuti(sPermesso_Totale_New)
                    ' Permission counters are written quoted and formatted with
                    ' ConvertiMinutiToOre(..., True), while the absence counters above are plain
                    ' integers.
                    svCampoOrePermesso = " ," & sCampoContatore & " = '" & ConvertiMinutiToOre(iOreCorr, True) & "' "
                End If
                sCampoContatore = DetCampoContatore(sCodicePermesso_Old, "Presi", "Permesso")
                If sCampoContatore <> "" Then
                    iOreCorr = ConvertiOreToMinuti(svDt_Contatori.Rows(0)(sCampoContatore)) - ConvertiOreToMinuti(sPermesso_Totale_Old)
                    svCampoOrePermesso = svCampoOrePermesso & " ," & sCampoContatore & " = '" & ConvertiMinutiToOre(iOreCorr, True) & "' "
                End If
            ElseIf sPermesso_Totale_Old <> sPermesso_Totale_New Then
                sCampoContatore = DetCampoContatore(sCodicePermesso_New, "Presi", "Permesso")
                If sCampoContatore <> "" Then
                    iOreCorr = ConvertiOreToMinuti(svDt_Contatori.Rows(0)(sCampoContatore)) - ConvertiOreToMinuti(sPermesso_Totale_Old) + ConvertiOreToMinuti(sPermesso_Totale_New)
                    svCampoOrePermesso = " ," & sCampoContatore & " = '" & ConvertiMinutiToOre(iOreCorr, True) & "' "
                End If
            End If
        End If

        Dim iMinDaDare As Integer
        Dim iOreDareDSR_Maturato As Integer
        Dim iOreDareDSE_Maturato As Integer
        Dim iRecupero_Maturato As Integer
        Dim iRecupero_Preso As Integer
        Dim iRecupero_PresoCNG As Integer
        Dim svOreDareDSE_Maturato As String
        Dim svRecupero_Maturato As String
        Dim svRecupero_Preso As String
        Dim svRecupero_PresoCNG As String

        '3----------------------------------DaDare_Maturato-------------------------------------------------------------------
        svOreDareDSE_Maturato = svDt_Contatori.Rows(0)("OreDaDare_Maturato")

        '----------------------------------mettiamo da parte i minuti da dare------------------------------------------------
        iMinDaDare = ConvertiOreToMinuti(svOreDareDSE_Maturato)

        ' IsDate is false for empty text, so this adjustment runs only when at least one side
        ' holds a date or time value. It adds new minus old to the stored minutes: stored 600, old
        ' 60 and new 90 give 630.
        If IsDate(sTotOreDaDareDSE_Old) OrElse IsDate(sTotOreDaDareDSE_New) Then
            iOreDareDSE_Maturato = ConvertiOreToMinuti(sTotOreDaDareDSE_Old)
            iOreCorr = ConvertiOreToMinuti(sTotOreDaDareDSE_New)
            iMinDaDare = iMinDaDare + (-iOreDareDSE_Maturato + iOreCorr)
        End If

        '3a----------------------------------DaDare_Maturato-------------------------------------------------------------------
        If IsDate(sTotOreDaDareDSR_Old) OrElse IsDate(sTotOreDaDareDSR_New) Then
            ' The DSR pair adjusts the same running total as the DSE pair, so both edits
            ' accumulate in iMinDaDare before the single conversion back below.
            iOreDareDSR_Maturato = ConvertiOreToMinuti(sTotOreDaDareDSR_Old)
            iOreCorr = ConvertiOreToMinuti(sTotOreDaDareDSR_New)
            iMinDaDare = iMinDaDare + (-iOreDareDSR_Maturato + iOreCorr)
        End If

        ' OreDaDare_Maturato is rewritten on every call, even when neither pair applied, after the
        ' round trip through minutes.
        sOreDaDare_Maturato = ConvertiMinutiToOre(iMinDaDare, False)

        '----------------------------------recupero-------------------------------------------------------------------
        svRecupero_Maturato = svDt_Contatori.Rows(0)("Recupero_Maturato")
        '----------------------------------mettiamo da parte i minuti di recupero------------------------------------------------
        If IsDate(sTotOreRecuperoMAT_Old) OrElse IsDate(sTotOreRecuperoMAT_New) Then
            ' Each recovery counter starts from the stored text and is recomputed only when a side
            ' holds a time, so an untouched counter is written back exactly as it was read.
            ' iOreDareDSR_Maturato is reused here just to hold the old minutes.
            iRecupero_Maturato = ConvertiOreToMinuti(svRecupero_Maturato)
            iOreDareDSR_Maturato = ConvertiOreToMinuti(sTotOreRecuperoMAT_Old)
            iOreCorr = ConvertiOreToMinuti(sTotOreRecuperoMAT_New)
            iRecupero_Maturato = iRecupero_Maturato + (-iOreDareDSR_Maturato + iOreCorr)
            svRecupero_Maturato = ConvertiMinutiToOre(iRecupero_Maturato, False)
        End If

        svRecupero_Preso = svDt_Contatori.Rows(0)("Recupero_Preso")
        ' Taken recovery follows the same new-minus-old rule: stored 240, old 0 and new 30 make
        ' 270 minutes.
        If IsDate(sTotOreRecuperoMP_Old) OrElse IsDate(sTotOreRecuperoMP_New) Then
            iRecupero_Preso = ConvertiOreToMinuti(svRecupero_Preso)
            iOreDareDSR_Maturato = ConvertiOreToMinuti(sTotOreRecuperoMP_Old)
            iOreCorr = ConvertiOreToMinuti(sTotOreRecuperoMP_New)
            iRecupero_Preso = iRecupero_Preso + (-iOreDareDSR_Maturato + iOreCorr)
            svRecupero_Preso = ConvertiMinutiToOre(iRecupero_Preso, False)
        End If

        ' The CNG variant of taken recovery, handled like the two counters above.
        svRecupero_PresoCNG = svDt_Contatori.Rows(0)("Recupero_PresoCNG")
        If IsDate(sTotOreRecuperoMPCNG_Old) OrElse IsDate(sTotOreRecuperoMPCNG_New) Then
            iRecupero_PresoCNG = ConvertiOreToMinuti(svRecupero_PresoCNG)
            iOreDareDSR_Maturato = ConvertiOreToMinuti(sTotOreRecuperoMPCNG_Old)
            iOreCorr = ConvertiOreToMinuti(sTotOreRecuperoMPCNG_New)
            iRecupero_PresoCNG = iRecupero_PresoCNG + (-iOreDareDSR_Maturato + iOreCorr)
            svRecupero_PresoCNG = ConvertiMinutiToOre(iRecupero_PresoCNG, False)
        End If

        ' The fixed SET list ends without a comma, because each optional absence or permission
        ' fragment begins with its own " ,". Both tables get OreDaDare_Maturato here.
        ssqlCommand_UpDate_Contatori = "UPDATE R_Contatori SET " _
                    & "Recupero_Maturato = '" & svRecupero_Maturato & "', " _
                    & "Recupero_Preso = '" & svRecupero_Preso & "', " _
                    & "Recupero_PresoCNG = '" & svRecupero_PresoCNG & "', " _
                    & "OreDaDare_Maturato = '" & sOreDaDare_Maturato & "' " _
                    & svOrePermesso & svCampoOrePermesso _
                    & "WHERE ID = " & svDt_Contatori.Rows(0)("ID")

        ' D_Straordinario receives the values computed from the R_Contatori row rather than from
        ' its own row, so the four columns match in both tables after this call. The absence and
        ' permission fragments go only to R_Contatori.
        ssqlCommand_UpDate_Straordinario = "UPDATE D_Straordinario SET " _
                    & "Recupero_Maturato = '" & svRecupero_Maturato & "', " _
                    & "Recupero_Preso = '" & svRecupero_Preso & "', " _
                    & "Recupero_PresoCNG = '" & svRecupero_PresoCNG & "', " _
                    & "OreDaDare_Maturato = '" & sOreDaDare_Maturato & "' " _
                    & "WHERE ID = " & svDt_LavoroStraordinario.Rows(0)("ID")

        Try
            connState = dc.State
            If connState = ConnectionState.Closed Then dc.Open()

            cmdDB = New System.Data.OleDb.OleDbCommand(ssqlCommand_UpDate_Contatori, dc)
            ' R_Contatori is written first. If that fails, the second UPDATE is not attempted; a
            ' failure in the second leaves the first applied, since no transaction wraps them.
            cmdDB.ExecuteNonQuery()
            cmdDB = New System.Data.OleDb.OleDbCommand(ssqlCommand_UpDate_Straordinario, dc)
            cmdDB.ExecuteNonQuery()
        Catch ex As Exception
            ' The error is shown and not rethrown, so the caller cannot tell whether the counters
            ' were saved.
            MessageBox.Show(ex.Message)
        Finally
            ' cmdDB stays Nothing if opening the connection fails, hence the check before Dispose.
            If cmdDB IsNot Nothing Then cmdDB.Dispose()
            If connState = ConnectionState.Closed Then dc.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Adds a card's totals to the existing counters instead of replacing them: a stored 300
    ''' minutes plus a card total of 45 gives 345. Unlike the manual routine, each table is updated
    ''' from its own current values, so any existing difference between R_Contatori and
    ''' D_Straordinario is kept. Calling it twice for the same card adds the totals twice.
    ''' </summary>
    Public Sub AggiornaContatoriCartellinoAutomatico(ByVal dc As System.Data.OleDb.OleDbConnection, ByVal iIDDipendente As String, _
                                                  ByVal dDataCorrente As Date, _
                                                  ByVal sTotOreRecuperoMAT As String, ByVal sTotOreRecuperoMP As String, ByVal sTotOreRecuperoMP_CNG As String, ByVal sTotOreDaDareMAT As String)
        Dim cmdDB As System.Data.OleDb.OleDbCommand

        Dim svDt_Contatori As System.Data.DataTable
        Dim svDt_LavoroStraordinario As System.Data.DataTable

        Dim connState As Integer

        Dim ssqlCommand_UpDate_Contatori As String
        Dim ssqlCommand_UpDate_Straordinario As String

        Dim sOreDaDare_Maturato As String
        Dim sRecupero_Maturato As String
        Dim sRecupero_Preso As String
        Dim sRecupero_PresoCNG As String

        svDt_Contatori = DetValoreContatore(dc, iIDDipendente, dDataCorrente)
        svDt_LavoroStraordinario = DetValoreStraordinario(dc, iIDDipendente, dDataCorrente.Year, dDataCorrente.Month)

        ' Each line converts the stored text to minutes, adds the card's minutes and converts back
        ' with the False format, as the other recovery and owed-hours writes do.
        sRecupero_Maturato = ConvertiMinutiToOre(ConvertiOreToMinuti(svDt_Contatori.Rows(0)("Recupero_Maturato")) + ConvertiOreToMinuti(sTotOreRecuperoMAT), False)
        sRecupero_Preso = ConvertiMinutiToOre(ConvertiOreToMinuti(svDt_Contatori.Rows(0)("Recupero_Preso")) + ConvertiOreToMinuti(sTotOreRecuperoMP), False)
        sRecupero_PresoCNG = ConvertiMinutiToOre(ConvertiOreToMinuti(svDt_Contatori.Rows(0)("Recupero_PresoCNG")) + ConvertiOreToMinuti(sTotOreRecuperoMP_CNG), False)
        sOreDaDare_Maturato = ConvertiMinutiToOre(ConvertiOreToMinuti(svDt_Contatori.Rows(0)("OreDaDare_Maturato")) + ConvertiOreToMinuti(sTotOreDaDareMAT), False)

        ssqlCommand_UpDate_Contatori = "UPDATE R_Contatori SET " _
                    & "Recupero_Maturato = '" & sRecupero_Maturato & "', " _
                    & "Recupero_Preso = '" & sRecupero_Preso & "', " _
                    & "Recupero_PresoCNG = '" & sRecupero_PresoCNG & "', " _
                    & "OreDaDare_Maturato = '" & sOreDaDare_Maturato & "' " _
                    & "WHERE ID = " & svDt_Contatori.Rows(0)("ID")

        ' Recomputed from the D_Straordinario row, so that table keeps its own running totals.
        sRecupero_Maturato = ConvertiMinutiToOre(ConvertiOreToMinuti(svDt_LavoroStraordinario.Rows(0)("Recupero_Maturato")) + ConvertiOreToMinuti(sTotOreRecuperoMAT), False)
        sRecupero_Preso = ConvertiMinutiToOre(ConvertiOreToMinuti(svDt_LavoroStraordinario.Rows(0)("Recupero_Preso")) + ConvertiOreToMinuti(sTotOreRecuperoMP), False)
        sRecupero_PresoCNG = ConvertiMinutiToOre(ConvertiOreToMinuti(svDt_LavoroStraordinario.Rows(0)("Recupero_PresoCNG")) + ConvertiOreToMinuti(sTotOreRecuperoMP_CNG), False)
        sOreDaDare_Maturato = ConvertiMinutiToOre(ConvertiOreToMinuti(svDt_LavoroStraordinario.Rows(0)("OreDaDare_Maturato")) + ConvertiOreToMinuti(sTotOreDaDareMAT), False)

        ssqlCommand_UpDate_Straordinario = "UPDATE D_Straordinario SET " _
                    & "Recupero_Maturato = '" & sRecupero_Maturato & "', " _
                    & "Recupero_Preso = '" & sRecupero_Preso & "', " _
                    & "Recupero_PresoCNG = '" & sRecupero_PresoCNG & "', " _
                    & "OreDaDare_Maturato = '" & sOreDaDare_Maturato & "' " _
                    & "WHERE ID = " & svDt_LavoroStraordinario.Rows(0)("ID")

        Try
            connState = dc.State
            If connState = ConnectionState.Closed Then dc.Open()

            ' As in the manual routine, the counter table is written first and the overtime table
            ' second, with no transaction between them.
            cmdDB = New System.Data.OleDb.OleDbCommand(ssqlCommand_UpDate_Contatori, dc)
            cmdDB.ExecuteNonQuery()
            cmdDB = New System.Data.OleDb.OleDbCommand(ssqlCommand_UpDate_Straordinario, dc)
            cmdDB.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If cmdDB IsNot Nothing Then cmdDB.Dispose()
            If connState = ConnectionState.Closed Then dc.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites three R_Contatori columns with annual totals given in minutes:
    ''' OreDaDare_Maturato, Recupero_Maturato and Recupero_PresoCNM. The row is picked by the
    ''' counter row's own ID, not by employee and date. Nothing is read first, so the given values
    ''' replace whatever was stored.
    ''' </summary>
    Public Sub AggiornaContatoriCompensati(ByVal dc As System.Data.OleDb.OleDbConnection, ByVal iIDContatori As String, ByVal iTotMinDaDareMAT_Annuale As Integer, ByVal iTotMinRecMAT_Annuale As Integer, ByVal iTotMinRecPresoCNM_Annuale As Integer)
        Dim cmdDB As System.Data.OleDb.OleDbCommand
        Dim connState As Integer
        Dim ssqlCommand_UpDate As String

        ssqlCommand_UpDate = "UPDATE R_Contatori SET " _
                    & "OreDaDare_Maturato = '" & ConvertiMinutiToOre(iTotMinDaDareMAT_Annuale, False) & "', " _
                    & "Recupero_Maturato = '" & ConvertiMinutiToOre(iTotMinRecMAT_Annuale, False) & "', " _
                    & "Recupero_PresoCNM = '" & ConvertiMinutiToOre(iTotMinRecPresoCNM_Annuale, False) & "' " _
                    & "WHERE ID = ?"
        Try
            connState = dc.State
            If connState = ConnectionState.Closed Then dc.Open()
            cmdDB = New System.Data.OleDb.OleDbCommand(ssqlCommand_UpDate, dc)
            ' OleDb binds "?" placeholders by position, so the name "@ID" does not matter. The
            ' string iIDContatori is stored as the value of an Integer parameter and must hold a
            ' number.
            cmdDB.Parameters.Add("@ID", System.Data.OleDb.OleDbType.Integer).Value = iIDContatori
            cmdDB.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If cmdDB IsNot Nothing Then cmdDB.Dispose()
            If connState = ConnectionState.Closed Then dc.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Starts a month by copying the six given values into the R_Contatori row valid on the date,
    ''' then setting the same six columns of that month's D_Straordinario row to "00:00". The values
    ''' arrive already formatted and are stored as given.
    ''' </summary>
    Public Sub AggiornaContatoriInizioMese(ByVal dc As System.Data.OleDb.OleDbConnection, ByVal iIDDipendente As String, _
                                                    ByVal dDataCorrente As Date, _
                                                    ByVal sRecupero_Maturato_New As String, ByVal sRecupero_Preso_New As String, ByVal sRecupero_PresoCNG_New As String, ByVal sRecupero_PresoCNM_New As String, ByVal sOreDaDare_Maturato_New As String, ByVal sStraordinario_PresoCNA_New As String)
        Dim cmdDB As System.Data.OleDb.OleDbCommand
        Dim sqlCommand_New As String
        Dim sqlCommand_Straordinario_ToNull As String
        Dim svDt_Contatori As System.Data.DataTable
        Dim svDt_LavoroStraordinario As System.Data.DataTable
        Dim connState As Integer

        svDt_Contatori = DetValoreContatore(dc, iIDDipendente, dDataCorrente)
        svDt_LavoroStraordinario = DetValoreStraordinario(dc, iIDDipendente, dDataCorrente.Year, dDataCorrente.Month)


        ' The six placeholders carry the new values, and the ID comes from the row
        ' DetValoreContatore found for the date.
        sqlCommand_New = "UPDATE R_Contatori SET " _
                    & "Recupero_Maturato = ?, " _
                    & "Recupero_Preso = ?, " _
                    & "Recupero_PresoCNG = ?, " _
                    & "Recupero_PresoCNM = ?, " _
                    & "OreDaDare_Maturato = ?, " _
                    & "Straordinario_PresoCNA = ? " _
                    & "WHERE ID = " & svDt_Contatori.Rows(0)("ID")

        ' "00:00" is written as quoted text, like the time strings the other routines store in
        ' these columns.
        sqlCommand_Straordinario_ToNull = "UPDATE D_Straordinario SET " _
                                         & "Recupero_Maturato = '00:00', " _
                                         & "Recupero_Preso = '00:00', " _
                                         & "Recupero_PresoCNG = '00:00', " _
                                         & "Recupero_PresoCNM = '00:00', " _
                                         & "OreDaDare_Maturato = '00:00', " _
                                         & "Straordinario_PresoCNA = '00:00' " _
                                         & "WHERE ID = " & svDt_LavoroStraordinario.Rows(0)("ID")

        Try
            connState = dc.State
            If connState = ConnectionState.Closed Then dc.Open()
            cmdDB = New System.Data.OleDb.OleDbCommand(sqlCommand_New, dc)
            ' These AddWithValue calls must stay in the same order as the "?" placeholders above,
            ' because OleDb matches parameters by position, not by name. If(x, "") turns Nothing
            ' into an empty string.
            cmdDB.Parameters.AddWithValue("@Recupero_Maturato", If(sRecupero_Maturato_New, ""))
            cmdDB.Parameters.AddWithValue("@Recupero_Preso", If(sRecupero_Preso_New, ""))
            cmdDB.Parameters.AddWithValue("@Recupero_PresoCNG", If(sRecupero_PresoCNG_New, ""))
            cmdDB.Parameters.AddWithValue("@Recupero_PresoCNM", If(sRecupero_PresoCNM_New, ""))
            cmdDB.Parameters.AddWithValue("@OreDaDare_Maturato", If(sOreDaDare_Maturato_New, ""))
            cmdDB.Parameters.AddWithValue("@Straordinario_PresoCNA", If(sStraordinario_PresoCNA_New, ""))
            cmdDB.ExecuteNonQuery()
            ' The reset runs only after R_Contatori has taken the new values; if the first command
            ' fails, the overtime row is left untouched.
            cmdDB = New System.Data.OleDb.OleDbCommand(sqlCommand_Straordinario_ToNull, dc)
            cmdDB.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If cmdDB IsNot Nothing Then cmdDB.Dispose()
            If connState = ConnectionState.Closed Then dc.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Returns every D_Anagrafica row for the employee, which may be none. An exception propagates
    ''' to the caller after Finally has put the connection back to its earlier state.
    ''' </summary>
    Public Function DetValoreAnagrafica(ByVal dc As System.Data.OleDb.OleDbConnection, ByVal iIDDipendente As Integer) As System.Data.DataTable
        Dim cmdDB As System.Data.OleDb.OleDbDataAdapter
        Dim ssqlCommand As String
        Dim svDt_Dati As System.Data.DataTable
        Dim connState As Integer

        ssqlCommand = "SELECT * FROM D_Anagrafica WHERE IDDipendente = " & iIDDipendente
        Try
            connState = dc.State
            If connState = ConnectionState.Closed Then dc.Open()
            cmdDB = New System.Data.OleDb.OleDbDataAdapter(ssqlCommand, dc)
            svDt_Dati = New System.Data.DataTable
            cmdDB.Fill(svDt_Dati)
        Catch ex As Exception
            Throw ex
        Finally
            If cmdDB IsNot Nothing Then cmdDB.Dispose()
            If connState = ConnectionState.Closed Then dc.Close()
        End Try
        Return svDt_Dati
    End Function

    ''' <summary>
    ''' Same pattern as DetValoreAnagrafica, reading D_Amministrazione.
    ''' </summary>
    Public Function DetValoreAmministrazione(ByVal dc As System.Data.OleDb.OleDbConnection, ByVal iIDDipendente As Integer) As System.Data.DataTable
        Dim cmdDB As System.Data.OleDb.OleDbDataAdapter
        Dim ssqlCommand As String
        Dim svDt_Dati As System.Data.DataTable
        Dim connState As Integer

        ssqlCommand = "SELECT * FROM D_Amministrazione WHERE IDDipendente = " & iIDDipendente
        Try
            connState = dc.State
            If connState = ConnectionState.Closed Then dc.Open()
            cmdDB = New System.Data.OleDb.OleDbDataAdapter(ssqlCommand, dc)
            svDt_Dati = New System.Data.DataTable
            cmdDB.Fill(svDt_Dati)
        Catch ex As Exception
            Throw ex
        Finally
            cmdDB.Dispose()
            If connState = ConnectionState.Closed Then dc.Close()
        End Try
        Return svDt_Dati
    End Function

    ''' <summary>
    ''' Returns the D_Cartellino rows for one employee on one day. DateSerial builds the date, so an
    ''' out-of-range month or day rolls into the following month or year. The literal is written
    ''' month-first between # marks, the order Access SQL reads date literals in.
    ''' </summary>
    Public Function DetValoreCartellino(ByVal dc As System.Data.OleDb.OleDbConnection, ByVal iIDDipendente As Integer, _
                                        ByVal iAnno As Integer, ByVal iMese As Byte, ByVal iGiorno As Byte) As System.Data.DataTable
        Dim cmdDB As System.Data.OleDb.OleDbDataAdapter
        Dim ssqlCommand As String
        Dim svDt_Dati As System.Data.DataTable
        Dim connState As Integer

        ssqlCommand = "SELECT * FROM D_Cartellino WHERE IDDipendente = " & iIDDipendente & " AND " _
                    & "Data = #" & Format(DateSerial(iAnno, iMese, iGiorno), "MM/dd/yyyy") & "#"

        Try
            connState = dc.State
            If connState = ConnectionState.Closed Then dc.Open()
            cmdDB = New System.Data.OleDb.OleDbDataAdapter(ssqlCommand, dc)
            svDt_Dati = New System.Data.DataTable
            cmdDB.Fill(svDt_Dati)
            If svDt_Dati.Rows.Count = 0 Then
                cmdDB.Fill(svDt_Dati)
            End If
        Catch ex As Exception
            Throw ex
        Finally
            cmdDB.Dispose()
            If connState = ConnectionState.Closed Then dc.Close()
        End Try
        Return svDt_Dati
    End Function

    ''' <summary>
    ''' Selects the counter rows whose Valido_Dal to Valido_Al range contains the date, with both
    ''' ends included. The routines above read only Rows(0): with overlapping ranges they use the
    ''' first row the provider returns, and with no match they fail on Rows(0).
    ''' </summary>
    Public Function DetValoreContatore(ByVal dc As System.Data.OleDb.OleDbConnection, ByVal iIDDipendente As Integer, ByVal dDataCorrente As Date) As System.Data.DataTable
        Dim cmdDB As System.Data.OleDb.OleDbDataAdapter
        Dim ssqlCommand As String
        Dim svDt_Dati As System.Data.DataTable
        Dim connState As Integer

        ' The ID is joined into the text directly; the Integer parameter guarantees a number here.
        ssqlCommand = "SELECT * FROM R_Contatori WHERE IDDipendente = " & iIDDipendente & " AND "

        ssqlCommand = ssqlCommand & "Valido_Dal <= #" & Format(dDataCorrente, "MM/dd/yyyy") & "#" _
                                  & " AND Valido_Al >= #" & Format(dDataCorrente, "MM/dd/yyyy") & "#"

        Try
            connState = dc.State
            If connState = ConnectionState.Closed Then dc.Open()
            cmdDB = New System.Data.OleDb.OleDbDataAdapter(ssqlCommand, dc)
            svDt_Dati = New System.Data.DataTable
            cmdDB.Fill(svDt_Dati)
        Catch ex As Exception
            Throw ex
        Finally
            cmdDB.Dispose()
            If connState = ConnectionState.Closed Then dc.Close()
        End Try
        Return svDt_Dati
    End Function

    ''' <summary>
    ''' Returns the D_Straordinario rows for one employee, year and month.
    ''' </summary>
    Public Function DetValoreStraordinario(ByVal dc As System.Data.OleDb.OleDbConnection, ByVal iIDDipendente As Integer, ByVal iAnno As Integer, ByVal iMese As Byte) As System.Data.DataTable
        Dim cmdDB As System.Data.OleDb.OleDbDataAdapter
        Dim ssqlCommand As String
        Dim svDt_Dati As System.Data.DataTable
        Dim connState As Integer

        ssqlCommand = "SELECT * FROM D_Straordinario WHERE IDDipendente = " & iIDDipendente & " AND "

        ssqlCommand = ssqlCommand & "Anno = " & iAnno & " AND Mese = " & iMese
        Try
            connState = dc.State
            If connState = ConnectionState.Closed Then dc.Open()
            cmdDB = New System.Data.OleDb.OleDbDataAdapter(ssqlCommand, dc)
            svDt_Dati = New System.Data.DataTable
            cmdDB.Fill(svDt_Dati)
            ' With no row yet, it calls CompetenzeMensili_New and CompetenzeMensiliRMP_New on the
            ' same open connection and fills the table again. The returned table is whatever that
            ' second query finds.
            If svDt_Dati.Rows.Count = 0 Then
                CompetenzeMensili_New(dc, iIDDipendente, iAnno, iMese)
                CompetenzeMensiliRMP_New(dc, iIDDipendente, iAnno, iMese)
                cmdDB.Fill(svDt_Dati)
            End If
        Catch ex As Exception
            Throw ex
        Finally
            cmdDB.Dispose()
            If connState = ConnectionState.Closed Then dc.Close()
        End Try
        Return svDt_Dati
    End Function

    ''' <summary>
    ''' Reads the D_StraordinarioRMP rows for the employee and month. Unlike DetValoreStraordinario,
    ''' it returns an empty table when none exist, without calling the setup routines.
    ''' </summary>
    Public Function DetValoreStraordinarioRMP(ByVal dc As System.Data.OleDb.OleDbConnection, ByVal iIDDipendente As Integer, ByVal iAnno As Integer, ByVal iMese As Byte) As System.Data.DataTable
        Dim cmdDB As System.Data.OleDb.OleDbDataAdapter
        Dim ssqlCommand As String
        Dim svDt_Dati As System.Data.DataTable
        Dim connState As Integer

        ssqlCommand = "SELECT * FROM D_StraordinarioRMP WHERE IDDipendente = " & iIDDipendente & " AND "

        ssqlCommand = ssqlCommand & "Anno = " & iAnno & " AND Mese = " & iMese
        Try
            connState = dc.State
            If connState = ConnectionState.Closed Then dc.Open()
            cmdDB = New System.Data.OleDb.OleDbDataAdapter(ssqlCommand, dc)
            svDt_Dati = New System.Data.DataTable
            cmdDB.Fill(svDt_Dati)
        Catch ex As Exception
            Throw ex
        Finally
            cmdDB.Dispose()
            If connState = ConnectionState.Closed Then dc.Close()
        End Try
        Return svDt_Dati
    End Function

End Module
