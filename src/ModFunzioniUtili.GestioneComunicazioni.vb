' Utility routines for attendance and staff communications: converting times between "hh:mm" text
' and minute counts, comparing values against a tolerance, formatting Italian weekday names,
' chaining validation errors, and turning grid column filters into a filter expression. The rest
' works against the database through OleDb. It exports staff records to a fixed-width text file,
' lists timecard days flagged with a given absence as anomaly text, and inserts and updates rows
' in D_Comunicazione. It also passes a communication's fields to a Crystal report for preview or
' direct print. The export, insert and update routines record the connection's state first and
' close it afterwards only if they opened it themselves.
Option Strict Off
Option Explicit On 

Imports Compona.Editors
Imports Compona.CoreLib

Partial Module ModFunzioniUtili

    ''' <summary>
    ''' Parses "h:mm" or "h.mm" text into total minutes, e.g. "8:30" gives 8*60+30 = 510. The colon
    ''' is checked before the dot, and the separator must sit after at least one character (IndexOf
    ''' &gt; 0). Text such as ":30" or "830" therefore gives 0.
    ''' </summary>
    Public Function ConvertiOreToMinuti(ByVal sOrario As String) As Integer

        Dim sOre As String
        Dim sMinuti As String

        ' Minutes are read only when exactly two characters follow the separator. "8:30" has 4-1-1
        ' = 2 and yields 30, while "8:5" has 3-1-1 = 1 and yields 0, so the result is 480.
        If sOrario.IndexOf(":") > 0 Then
            '.....ricavo le ore
            sOre = sOrario.Substring(0, sOrario.IndexOf(":"))
            '.....ricavo i minuti
            If sOrario.Length - 1 - sOrario.IndexOf(":") = 2 Then
                sMinuti = sOrario.Substring(sOrario.IndexOf(":") + 1, 2)
            Else
                sMinuti = "0"
            End If
        ElseIf sOrario.IndexOf(".") > 0 Then
            '.....ricavo le ore
            sOre = sOrario.Substring(0, sOrario.IndexOf("."))
            '.....ricavo i minuti
            If sOrario.Length - 1 - sOrario.IndexOf(".") = 2 Then
                sMinuti = sOrario.Substring(sOrario.IndexOf(".") + 1, 2)
            Else
                sMinuti = "0"
            End If
        Else
            sOre = "0"
            sMinuti = "0"
        End If

        ' Blank parts become "0" so CInt never sees an empty string. Non-numeric parts such as
        ' "ab:cd" still make CInt throw.
        sOre = CStr(IIf(sOre.Trim() = "", "0", sOre))
        sMinuti = CStr(IIf(sMinuti.Trim() = "", "0", sMinuti))

        '.....converto in minuti
        ConvertiOreToMinuti = CInt(sOre) * 60 + CInt(sMinuti)

    End Function

    ''' <summary>
    ''' Inverse of ConvertiOreToMinuti. 510 gives Int(8.5) = 8 hours and 510 Mod 60 = 30 minutes, so
    ''' "08:30". A result of zero, or any negative part, gives "" when bFormatVuoto is True and
    ''' "00:00" otherwise. For example, -30 gives Int(-0.5) = -1 and Mod gives -30, so it is treated
    ''' as empty.
    ''' </summary>
    Public Function ConvertiMinutiToOre(ByVal iMinuti As Integer, Optional ByVal bFormatVuoto As Boolean = True) As String

        Dim iOre As Integer
        Dim iLunghezzaOre As Byte

        iOre = CInt(Int(iMinuti / 60))
        iMinuti = iMinuti Mod 60
        If (iOre = 0 AndAlso iMinuti = 0) OrElse (iOre < 0 OrElse iMinuti < 0) Then
            If bFormatVuoto Then
                ConvertiMinutiToOre = ""
            Else
                ConvertiMinutiToOre = "00:00"
            End If
        Else
            '.....con lunghezza minima di due caratteri
            If iOre <= 99 Then
                iLunghezzaOre = 2
            ElseIf iOre <= 999 Then
                iLunghezzaOre = 3
            Else
                iLunghezzaOre = 4
            End If

            ConvertiMinutiToOre = CStr(CInt(iOre)).PadLeft(iLunghezzaOre, "0"c) & ":" & CStr(CInt(iMinuti)).PadLeft(2, "0"c)
        End If

    End Function

    ''' <summary>
    ''' Returns the signed difference iValore1 - iValore2 only when its absolute size exceeds
    ''' iTolleranza, otherwise 0. With (100, 95, 3) the gap is 5 &gt; 3, so the result is 5, while
    ''' (95, 100, 3) gives -5. With (100, 98, 3), and also when the gap equals the tolerance, the
    ''' result is 0.
    ''' </summary>
    Public Function DetDiff(ByVal iValore1 As Integer, ByVal iValore2 As Integer, ByVal iTolleranza As Integer) As Integer

        Dim iAssoluto As Integer

        iAssoluto = CInt(IIf(iValore1 > iValore2, iValore1 - iValore2, iValore2 - iValore1))
        DetDiff = CInt(IIf(iAssoluto > iTolleranza, iValore1 - iValore2, 0))

    End Function

    ''' <summary>
    ''' Builds the lowercase Italian day name, optionally capitalised, cut to iLunghezza characters
    ''' when iLunghezza &gt; 0, and optionally followed by a dot. A Monday with (True, 3, True)
    ''' gives "Lun.", and with (False, 0, True) it gives "lunedì.", since the dot is added even
    ''' without truncation.
    ''' </summary>
    Public Function GiornoSettimana(ByVal dData As Date, ByVal bInizialeMaiuscola As Boolean, ByVal iLunghezza As Byte, ByVal bPuntoFinale As Boolean) As String

        '.....iLunghezza=0 --> Stringa di tipo NVARCHAR

        Select Case dData.DayOfWeek
            Case DayOfWeek.Sunday
                GiornoSettimana = "domenica"
            Case DayOfWeek.Monday
                GiornoSettimana = "lunedì"
            Case DayOfWeek.Tuesday
                GiornoSettimana = "martedì"
            Case DayOfWeek.Wednesday
                GiornoSettimana = "mercoledì"
            Case DayOfWeek.Thursday
                GiornoSettimana = "giovedì"
            Case DayOfWeek.Friday
                GiornoSettimana = "venerdì"
            Case DayOfWeek.Saturday
                GiornoSettimana = "sabato"
        End Select

        If bInizialeMaiuscola Then
            GiornoSettimana = InizialeMaiuscola(GiornoSettimana)
        End If

        ' Truncation happens after capitalisation, so the capital letter survives, and a length
        ' longer than the name leaves it whole.
        If iLunghezza > 0 Then
            If GiornoSettimana.Length > iLunghezza Then
                GiornoSettimana = GiornoSettimana.Substring(0, iLunghezza)
            End If
        End If

        If bPuntoFinale Then GiornoSettimana &= "."

    End Function

    ''' <summary>
    ''' Upper-cases the first character and lower-cases the rest, e.g. "GIOVEDÌ" becomes "Giovedì".
    ''' The input must have at least one character, because Substring(0, 1) throws on an empty
    ''' string.
    ''' </summary>
    Public Function InizialeMaiuscola(ByVal sValore As String) As String

        InizialeMaiuscola = sValore.Substring(0, 1).ToUpper & sValore.Substring(1, sValore.Length - 1).ToLower

    End Function
    ''' <summary>
    ''' Validation helper meant to be chained: each call receives the running validity and passes it
    ''' on. When xValore equals xValoreConfronto, the message is attached to the control and False
    ''' is returned. Otherwise the previous result is returned unchanged, so a single False persists
    ''' through the chain. It never clears an error already shown on the provider.
    ''' </summary>
    Public Function SetError(ByVal oErrorProvider As ErrorProvider, ByVal xControl As Object, ByVal xValore As Object, ByVal xValoreConfronto As Object, ByVal sMessaggio As String, ByVal lFormValidoPrec As Boolean) As Boolean

        ' With Option Strict Off, this = between two Object values is resolved at run time
        ' according to the actual types of the values.
        If xValore = xValoreConfronto Then
            oErrorProvider.SetError(xControl, sMessaggio)
            SetError = False
        Else
            SetError = lFormValidoPrec
        End If

    End Function

    ''' <summary>
    ''' Builds a filter expression from every grid column whose FilterText is non-empty, choosing
    ''' the handling by the column Caption and writing the condition against the column's DataField.
    ''' Clauses from different columns are joined with AND. A "|" in the filter text splits it into
    ''' alternatives that are ORed inside parentheses. Columns with captions not listed below
    ''' contribute nothing.
    ''' </summary>
    Public Function FiltraDataGridPersonale(ByVal dgr As C1.Win.C1TrueDBGrid.C1TrueDBGrid) As String

        '.....Filtri supportati: contiene, uguale, simbolo
        '.....Filtri non supportati: compreso tra
        '.....La Composite Data richiede filtri nel formato seguente
        '.....Es. <clausola1> AND <clausola2>

        Dim sb As New System.Text.StringBuilder

        Dim sSplit() As String
        Dim ColFT As C1.Win.C1TrueDBGrid.C1DataColumn
        Dim sDataType As String
        Dim dt As DataView
        Dim i As Integer
        Dim aMulti As ArrayList

        ' dt and aMulti are reused across columns; each lookup branch assigns its own variable
        ' before the second Select reads it.
        For Each ColFT In dgr.Columns
            If ColFT.FilterText.Length > 0 Then

                Select Case ColFT.Caption
                    Case "Titolo", "Cognome", "Nome", "N.Posizione", "N.Badge", "Responsabile"           ' Stringa
                        sDataType = "String"
                    Case "Comunicazione", "Oggetto", "Inviata alla e-mail", "Inviata al cellulare" ' Stringa
                        sDataType = "String"
                    Case "Qualifica"        ' DataTable
                        ' IndexOf > 0 means a "|" in first position does not count as a separator,
                        ' so such text goes to the lookup as a single value.
                        If ColFT.FilterText.IndexOf("|") > 0 Then
                            ' Lookup captions turn the typed text into a DataView of matching
                            ' rows, from whose "ID" column the equality clauses are built below.
                            dt = ModLoadLookUpTableDB.FindDataTableID(ModVarGlobaliApp.dtComuni.dtLTQualificaUNI, ColFT.FilterText.Split("|"c))
                        Else
                            dt = ModLoadLookUpTableDB.FindDataTableID(ModVarGlobaliApp.dtComuni.dtLTQualificaUNI, ColFT.FilterText)
                        End If
                        sDataType = "DataTable"
                    Case "Servizio"        ' DataTable
                        If ColFT.FilterText.IndexOf("|") > 0 Then
                            dt = ModLoadLookUpTableDB.FindDataTableID(ModVarGlobaliApp.dtComuni.dtLTServizio, ColFT.FilterText.Split("|"c))
                        Else
                            dt = ModLoadLookUpTableDB.FindDataTableID(ModVarGlobaliApp.dtComuni.dtLTServizio, ColFT.FilterText)
                        End If
                        sDataType = "DataTable"
                    ' Array-based lookups return an ArrayList of values that are concatenated
                    ' directly into "field = value" clauses.
                    Case "Ente"         ' Array
                        If ColFT.FilterText.IndexOf("|") > 0 Then
                            aMulti = ModLoadLookUpTable.FindLookUpTableID(ModVarGlobaliApp.aLTEnte, ColFT.FilterText.Split("|"c))
                        Else
                            aMulti = ModLoadLookUpTable.FindLookUpTableID(ModVarGlobaliApp.aLTEnte, ColFT.FilterText)
                        End If
                        sDataType = "Array"
                    Case "Professione"  ' DataTable
                        If ColFT.FilterText.IndexOf("|") > 0 Then
                            dt = ModLoadLookUpTableDB.FindDataTableID(ModVarGlobaliApp.dtComuni.dtLTProfessione, ColFT.FilterText.Split("|"c))
                        Else
                            dt = ModLoadLookUpTableDB.FindDataTableID(ModVarGlobaliApp.dtComuni.dtLTProfessione, ColFT.FilterText)
                        End If
                        sDataType = "DataTable"
                    Case "Stato"         ' Array
                        If ColFT.FilterText.IndexOf("|") > 0 Then
                            aMulti = ModLoadLookUpTable.FindLookUpTableID(ModVarGlobaliApp.aLTStatoLavorativo, ColFT.FilterText.Split("|"c))
                        Else
                            aMulti = ModLoadLookUpTable.FindLookUpTableID(ModVarGlobaliApp.aLTStatoLavorativo, ColFT.FilterText)
                        End If
                        sDataType = "Array"
                    Case "Gestione"         ' Array
                        If ColFT.FilterText.IndexOf("|") > 0 Then
                            aMulti = ModLoadLookUpTable.FindLookUpTableID(ModVarGlobaliApp.aLTGestione, ColFT.FilterText.Split("|"c))
                        Else
                            aMulti = ModLoadLookUpTable.FindLookUpTableID(ModVarGlobaliApp.aLTGestione, ColFT.FilterText)
                        End If
                        sDataType = "Array"
                    Case "Modalità di consegna"      ' Array
                        If ColFT.FilterText.IndexOf("|") > 0 Then
                            aMulti = ModLoadLookUpTable.FindLookUpTableID(ModVarGlobaliApp.aLTModalitaConsegna, ColFT.FilterText.Split("|"c))
                        Else
                            aMulti = ModLoadLookUpTable.FindLookUpTableID(ModVarGlobaliApp.aLTModalitaConsegna, ColFT.FilterText)
                        End If
                        sDataType = "Array"
                    Case "Tipo comunicazione"        ' Array
                        If ColFT.FilterText.IndexOf("|") > 0 Then
                            aMulti = ModLoadLookUpTable.FindLookUpTableID(ModVarGlobaliApp.aLTTipoComunicazione, ColFT.FilterText.Split("|"c))
                        Else
                            aMulti = ModLoadLookUpTable.FindLookUpTableID(ModVarGlobaliApp.aLTTipoComunicazione, ColFT.FilterText)
                        End If
                        sDataType = "Array"
                    Case "Assenza"         ' DataTable
                        If ColFT.FilterText.IndexOf("|") > 0 Then
                            dt = ModLoadLookUpTableDB.FindDataTableID(ModVarGlobaliApp.dtComuni.dtLTCausaleGiornata, ColFT.FilterText.Split("|"c))
                        Else
                            dt = ModLoadLookUpTableDB.FindDataTableID(ModVarGlobaliApp.dtComuni.dtLTCausaleGiornata, ColFT.FilterText)
                        End If
                        sDataType = "DataTable"
                    Case "Permesso"         ' DataTable
                        If ColFT.FilterText.IndexOf("|") > 0 Then
                            dt = ModLoadLookUpTableDB.FindDataTableID(ModVarGlobaliApp.dtComuni.dtLTCausalePermesso, ColFT.FilterText.Split("|"c))
                        Else
                            dt = ModLoadLookUpTableDB.FindDataTableID(ModVarGlobaliApp.dtComuni.dtLTCausalePermesso, ColFT.FilterText)
                        End If
                        sDataType = "DataTable"
                    Case Else
                        sDataType = ""
                End Select

                Select Case sDataType
                    Case "DataTable"
                        ' Each matching ID becomes an equality, e.g. IDs 4 and 7 give "( <field> =
                        ' 4 OR <field> = 7) ". The AND is only prepended when earlier clauses
                        ' exist, so the expression never starts with an operator.
                        If dt.Count > 0 Then
                            If sb.Length > 0 Then sb.Append(" AND ")
                            i = 0
                            sb.Append("( ")
                            Do While i < dt.Count
                                If i > 0 Then sb.Append(" OR ")
                                sb.Append(ColFT.DataField & " = " & CStr(dt(i).Item("ID")))
                                i += 1
                            Loop
                            sb.Append(") ")
                        Else
                            If sb.Length > 0 Then sb.Append(" AND ")
                            ' When the lookup finds nothing, the clause compares against -1 rather
                            ' than being dropped, so the column still restricts the result instead
                            ' of being ignored.
                            sb.Append("(" & ColFT.DataField & " = -1)")
                        End If
                    Case "Array"
                        If aMulti.Count > 0 Then
                            If sb.Length > 0 Then sb.Append(" AND ")
                            i = 0
                            sb.Append("( ")
                            Do While i < aMulti.Count
                                If i > 0 Then sb.Append(" OR ")
                                ' Here + joins the field text with an Object element; with Option
                                ' Strict Off this is resolved at run time from the element's
                                ' actual type.
                                sb.Append(ColFT.DataField + " = " + aMulti.Item(i))
                                i += 1
                            Loop
                            sb.Append(") ")
                        Else
                            If sb.Length > 0 Then sb.Append(" AND ")
                            sb.Append("(" & ColFT.DataField & " = -1)")
                        End If
                    Case "String"
                        If sb.Length > 0 Then sb.Append(" AND ")
                        If ColFT.Caption <> "ID" Then
                            If ColFT.FilterText.IndexOf("|") > 0 Then
                                sSplit = ColFT.FilterText.Split("|"c)
                                i = 0
                                sb.Append("( ")
                                Do While i < sSplit.Length
                                    If i > 0 Then sb.Append(" OR ")
                                    ' Each alternative becomes a prefix match with a trailing "*"
                                    ' wildcard, and single quotes are doubled so that a name like
                                    ' D'Amico stays inside the quoted literal. For example,
                                    ' "Ros|Bia" becomes "( <field> like 'Ros*' OR <field> like
                                    ' 'Bia*') ".
                                    sb.Append(ColFT.DataField & " like " & "'" & sSplit(i).Replace("'", "''") & "*'")
                                    i += 1
                                Loop
                                sb.Append(") ")
                            Else
                                sb.Append(ColFT.DataField & " like " & "'" & ColFT.FilterText.Replace("'", "''") & "*'")
                            End If
                        Else
                            ' This branch applies only when the caption is "ID". None of the
                            ' captions that select "String" above is "ID".
                            sb.Append(ColFT.DataField & " <> 0")
                        End If
                End Select

            End If
        Next

        FiltraDataGridPersonale = sb.ToString

    End Function

    ''' <summary>
    ''' Writes one fixed-width line per employee to Anagrafica.Txt under sDriveServer &amp;
    ''' sPathServer, overwriting any existing file. The line is built from the D_Anagrafica and
    ''' D_Amministrazione rows joined on IDDipendente and ordered by surname and name. Success and
    ''' any error are both reported to the user through a message box rather than returned.
    ''' </summary>
    Public Sub EsportaToTXT_TerminaleTempo(ByVal dc As Data.OleDb.OleDbConnection)

        'DESCRIZIONE: memorizza i dati del personale
        'FLAG         V/C
        '             di presenza
        'STRUTTURA    C3
        'NUMPOS       C11
        'COGNOME      C30
        'NOME         C20
        'NUMBADGE     C17
        'DATAULTCAMB  DATA (AAAAMMGG)
        'DATA:FINEPRES DATA (AAAAMMGG)
        'Filler       C30

        Dim cmd As Data.OleDb.OleDbCommand
        Dim dr As Data.OleDb.OleDbDataReader
        Dim iStatoDC As Integer
        Dim sOut As String

        Try

            ' The state is captured before opening so that Finally closes the connection only when
            ' this routine opened it, leaving a caller's open connection usable.
            iStatoDC = dc.State
            If iStatoDC = Data.ConnectionState.Closed Then dc.Open()

            cmd = New Data.OleDb.OleDbCommand("Select Cognome, Nome, IDStatoLavorativo, NumPosizione, NumBadge " & _
                "FROM D_Anagrafica, D_Amministrazione WHERE D_Anagrafica.IDDipendente = D_Amministrazione.IDDipendente " & _
                "ORDER BY Cognome, Nome", dc)
            dr = cmd.ExecuteReader()

            Using sw As New IO.StreamWriter(sDriveServer & sPathServer & "\" & "Anagrafica.Txt")

            Do While dr.Read()

                ' "V" marks an employee whose status is InServizio; every other status is written
                ' as "C".
                sOut = CStr(IIf(dr.Item("IDStatoLavorativo") = StatoLavorativo.InServizio, "V", "C"))
                ' Every line gets the same structure code, read from the first row of the global
                ' dtLTStruttura table and right-aligned to 3 characters.
                sOut &= DirectCast(dtComuni.dtLTStruttura.Rows(0)("Codice"), String).PadLeft(3)
                ' Numeric identifiers are zero-filled on the left, while names are space-filled on
                ' the right. None of the Pad calls truncates, so a value longer than its width
                ' widens the line and shifts every later field. A DBNull value makes DirectCast to
                ' String throw, which ends the export in the Catch.
                sOut &= DirectCast(dr.Item("NumPosizione"), String).PadLeft(11, "0"c)
                sOut &= DirectCast(dr.Item("Cognome"), String).PadRight(30)
                sOut &= DirectCast(dr.Item("Nome"), String).PadRight(20)
                sOut &= DirectCast(dr.Item("NumBadge"), String).PadLeft(17, "0"c)
                ' The two date fields are written as constant YYYYMMDD literals for every record,
                ' followed by 30 spaces of filler.
                sOut &= "19930101"
                sOut &= "20151231"
                sOut &= Space(30)
                sw.WriteLine(sOut)

            Loop

            sw.Close()
            End Using

            MessageBox.Show("Esportazione terminata con successo.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If dr IsNot Nothing Then dr.Close()
            If iStatoDC = Data.ConnectionState.Closed Then dc.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Returns one text line per timecard day in [dDataRif1, dDataRif2] whose first absence equals
    ''' the ID obtained from DetDescToID_Assenza("@"). Each line has the form "&lt;short date&gt;:
    ''' omessa timbratura;" or "&lt;short date&gt;: omessa giustificazione/timbratura;" followed by
    ''' CRLF. dcSQL1 must already be open, because this routine never opens it. When no day matches,
    ''' the return value is never assigned and the caller receives Nothing, not "". On an error it
    ''' returns "" after showing the message.
    ''' </summary>
    Public Function Comunicazione_DetAnomalieCartellino(ByVal dcSQL1 As Data.OleDb.OleDbConnection, ByVal iIDDipendente As Integer, ByVal dDataRif1 As Date, ByVal dDataRif2 As Date) As String

        Dim cmd As Data.OleDb.OleDbCommand
        Dim cn As Data.OleDb.OleDbConnection
        Dim rs As Data.OleDb.OleDbDataReader
        Dim sSQL As String
        Dim sTesto As String
        Dim iIDAssenzaZ2Rem As Integer

        sTesto = ""

        Try

            iIDAssenzaZ2Rem = DetDescToID_Assenza("@")

            '.....MANCANZA DI TIMBRATURA
            sSQL = "SELECT * FROM D_Cartellino WHERE IDDipendente = ? AND Data >= ? AND Data <= ? AND IDAssenza1 = ? ORDER BY Data"
            ' OleDb binds "?" placeholders by position, so the Add calls must follow the order
            ' IDDipendente, start date, end date, absence ID in the SQL text.
            cmd = New Data.OleDb.OleDbCommand(sSQL, dcSQL1)
            cmd.Parameters.Add(New Data.OleDb.OleDbParameter("IDDipendente", Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
            cmd.Parameters.Add(New Data.OleDb.OleDbParameter("Data1", Data.OleDb.OleDbType.Date, 0, "Data1"))
            cmd.Parameters.Add(New Data.OleDb.OleDbParameter("Data2", Data.OleDb.OleDbType.Date, 0, "Data2"))
            cmd.Parameters.Add(New Data.OleDb.OleDbParameter("IDAssenza1", Data.OleDb.OleDbType.Integer, 0, "IDAssenza1"))
            cmd.Parameters(0).Value = iIDDipendente
            cmd.Parameters(1).Value = dDataRif1
            cmd.Parameters(2).Value = dDataRif2
            cmd.Parameters(3).Value = iIDAssenzaZ2Rem
            rs = cmd.ExecuteReader
            If rs.HasRows Then

                ' A second connection with the same connection string is opened because dcSQL1
                ' stays busy with the open reader while the punch counts are queried per day.
                cn = New Data.OleDb.OleDbConnection
                cn.ConnectionString = dcSQL1.ConnectionString
                cn.Open()

                Try

                    sSQL = "SELECT Count(*) FROM D_Timbratura WHERE IDDipendente = ? AND Data = ?"
                    ' The command is prepared once and only its parameter values change on each
                    ' loop pass.
                    cmd = New Data.OleDb.OleDbCommand(sSQL, cn)
                    cmd.Parameters.Add(New Data.OleDb.OleDbParameter("IDDipendente", Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
                    cmd.Parameters.Add(New Data.OleDb.OleDbParameter("Data", Data.OleDb.OleDbType.Date, 0, "Data"))

                    Do While rs.Read()
                        sTesto &= DirectCast(rs.Item("Data"), Date).ToShortDateString & ": "
                        cmd.Parameters(0).Value = iIDDipendente
                        cmd.Parameters(1).Value = rs.Item("Data")
                        ' A day with no punch at all is reported as missing both justification and
                        ' punch, while a day with some punches is reported only as a missing
                        ' punch. ExecuteScalar returns an Object that is compared to 0 at run time
                        ' under Option Strict Off.
                        If cmd.ExecuteScalar = 0 Then
                            sTesto &= "omessa giustificazione/timbratura;" & vbCrLf
                        Else
                            sTesto &= "omessa timbratura;" & vbCrLf
                        End If
                    Loop
                    rs.Close()

                    Comunicazione_DetAnomalieCartellino = sTesto

                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Comunicazione_DetAnomalieCartellino = ""
                Finally
                    cn.Close()
                End Try

            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Comunicazione_DetAnomalieCartellino = ""
        Finally
            ' rs is closed here as well, which covers the early-exit path where HasRows was False
            ' and the inner block never ran.
            If rs IsNot Nothing Then rs.Close()
        End Try

    End Function
    ''' <summary>
    ''' Inserts one row into D_Comunicazione, with DataCreazione set to the current time. Because
    ''' dDataConsegna is typed Object, the call accepts either a Date or DBNull.Value for the
    ''' delivery date. Errors during the insert are shown in a message box and not rethrown, so the
    ''' caller cannot tell whether the row was written.
    ''' </summary>
    Public Sub Comunicazione_Insert(ByVal dcSQL As Data.OleDb.OleDbConnection, ByVal iIDDipendente As Integer, ByVal iIDTipoComunicazione As Integer, _
                                    ByVal iIDModalitaConsegna As Integer, ByVal dDataConsegna As Object, ByVal bAutoGenerata As Boolean, ByVal sEMail As String, _
                                    ByVal sCellulare As String, _
                                    ByVal sOggetto As String, ByVal sComunicazione As String)

        Dim iStatoDC As Integer
        Dim sSQL As String
        Dim cmd As Data.OleDb.OleDbCommand

        iStatoDC = dcSQL.State
        ' The Open call sits outside the Try, so a failure to open propagates to the caller
        ' instead of being shown in a message box.
        If dcSQL.State = Data.ConnectionState.Closed Then dcSQL.Open()

        Try

            ' The ten "?" placeholders are bound positionally, so the order of the Add calls and
            ' of the Values assignments below must match the column list exactly.
            sSQL = "INSERT INTO D_Comunicazione (IDDipendente,IDTipoComunicazione,IDModalitaConsegna,DataCreazione,DataConsegna,AutoGenerata,Inviata_EMail,Inviata_Cellulare,Oggetto,Comunicazione) VALUES (?,?,?,?,?,?,?,?,?,?)"
            cmd = New Data.OleDb.OleDbCommand(sSQL, dcSQL)
            cmd.Parameters.Add(New Data.OleDb.OleDbParameter("IDDipendente", Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
            cmd.Parameters.Add(New Data.OleDb.OleDbParameter("IDTipoComunicazione", Data.OleDb.OleDbType.Integer, 0, "IDTipoComunicazione"))
            cmd.Parameters.Add(New Data.OleDb.OleDbParameter("IDModalitaConsegna", Data.OleDb.OleDbType.Integer, 0, "IDModalitaConsegna"))
            cmd.Parameters.Add(New Data.OleDb.OleDbParameter("DataCreazione", Data.OleDb.OleDbType.Date, 0, "DataCreazione"))
            cmd.Parameters.Add(New Data.OleDb.OleDbParameter("DataConsegna", Data.OleDb.OleDbType.Date, 0, "DataConsegna"))
            cmd.Parameters.Add(New Data.OleDb.OleDbParameter("AutoGenerata", Data.OleDb.OleDbType.Boolean, 0, "AutoGenerata"))
            cmd.Parameters.Add(New Data.OleDb.OleDbParameter("Inviata_EMail", Data.OleDb.OleDbType.VarWChar, 0, "Inviata_EMail"))
            cmd.Parameters.Add(New Data.OleDb.OleDbParameter("Inviata_Cellulare", Data.OleDb.OleDbType.VarWChar, 0, "Inviata_Cellulare"))
            cmd.Parameters.Add(New Data.OleDb.OleDbParameter("Oggetto", Data.OleDb.OleDbType.VarWChar, 0, "Oggetto"))
            cmd.Parameters.Add(New Data.OleDb.OleDbParameter("Comunicazione", Data.OleDb.OleDbType.VarWChar, 0, "Comunicazione"))
            cmd.Parameters(0).Value = iIDDipendente
            cmd.Parameters(1).Value = iIDTipoComunicazione
            cmd.Parameters(2).Value = iIDModalitaConsegna
            cmd.Parameters(3).Value = Now
            cmd.Parameters(4).Value = dDataConsegna
            cmd.Parameters(5).Value = bAutoGenerata
            cmd.Parameters(6).Value = sEMail
            cmd.Parameters(7).Value = sCellulare
            cmd.Parameters(8).Value = sOggetto
            cmd.Parameters(9).Value = sComunicazione
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If iStatoDC = Data.ConnectionState.Closed Then dcSQL.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Sets the delivery date of the D_Comunicazione row whose ID is iIDComunicazione.
    ''' dDataConsegna is an Object, so a Date or DBNull.Value can be written. The connection is
    ''' opened before the Try and closed in Finally only if it was closed on entry. An ID with no
    ''' matching row changes nothing and raises no error.
    ''' </summary>
    Public Sub Comunicazione_UpdateDataConsegna(ByVal dcSQL As Data.OleDb.OleDbConnection, ByVal iIDComunicazione As Integer, ByVal dDataConsegna As Object)

        Dim iStatoDC As Integer
        Dim sSQL As String
        Dim cmd As Data.OleDb.OleDbCommand

        iStatoDC = dcSQL.State
        If dcSQL.State = Data.ConnectionState.Closed Then dcSQL.Open()

        Try

            sSQL = "UPDATE D_Comunicazione SET DataConsegna = ? WHERE ID = ?"
            cmd = New Data.OleDb.OleDbCommand(sSQL, dcSQL)
            cmd.Parameters.Add(New Data.OleDb.OleDbParameter("DataConsegna", Data.OleDb.OleDbType.Date, 0, "DataConsegna"))
            cmd.Parameters.Add(New Data.OleDb.OleDbParameter("ID", Data.OleDb.OleDbType.Integer, 0, "ID"))
            cmd.Parameters(0).Value = dDataConsegna
            cmd.Parameters(1).Value = iIDComunicazione
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If iStatoDC = Data.ConnectionState.Closed Then dcSQL.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Packs the five texts as Crystal Reports discrete parameters and renders
    ''' CR_Comunicazione.rpt. When bStampa is False, the report opens in a modal preview window.
    ''' When it is True, the report is sent straight to print without a confirmation prompt.
    ''' </summary>
    Public Sub Comunicazione_Anteprima(ByVal sNomeIstitutoDipartimento As String, ByVal sComunicazione_Destinatario As String, _
                                        ByVal sComunicazione_DataConsegna As String, ByVal sComunicazione_Oggetto As String, _
                                        ByVal sComunicazione_Testo As String, ByVal bStampa As Boolean)

        Dim aParDiscreti As New ArrayList(4)
        Dim aSortFields As Array
        Dim dpv As CrystalDecisions.Shared.ParameterDiscreteValue

        ' The same two-element sort array is passed unchanged to both the preview form and the
        ' print form.
        aSortFields = New String() {"-1", "-1"}

        '.....parametri discreti
        dpv = New CrystalDecisions.Shared.ParameterDiscreteValue
        dpv.Value = sNomeIstitutoDipartimento
        ' Each entry is a two-element Object array: the report parameter name, then its
        ' ParameterDiscreteValue. The names must match the parameters defined in the report.
        aParDiscreti.Add(New Object() {"pNomeIstitutoDipartimento", dpv})

        dpv = New CrystalDecisions.Shared.ParameterDiscreteValue
        dpv.Value = sComunicazione_Destinatario
        aParDiscreti.Add(New Object() {"pNominativo", dpv})

        dpv = New CrystalDecisions.Shared.ParameterDiscreteValue
        dpv.Value = sComunicazione_DataConsegna
        aParDiscreti.Add(New Object() {"pDataConsegna", dpv})

        dpv = New CrystalDecisions.Shared.ParameterDiscreteValue
        dpv.Value = sComunicazione_Oggetto
        aParDiscreti.Add(New Object() {"pOggetto", dpv})

        dpv = New CrystalDecisions.Shared.ParameterDiscreteValue
        dpv.Value = sComunicazione_Testo
        aParDiscreti.Add(New Object() {"pTesto", dpv})

        'True se si tratta di una ANTEPRIMA
        If Not bStampa Then
            Dim frm As New FrmStampa
            frm.sCRReportName = "CR_Comunicazione.rpt"
            frm.aParametriDiscreti = aParDiscreti
            frm.aSortFields = aSortFields
            ' ShowDialog blocks until the preview is closed, so Dispose runs only after the user
            ' leaves the preview.
            frm.ShowDialog()
            frm.Dispose()
        Else
            '.....GESTIONE DIRETTA STAMPA
            '.....True se si tratta di una STAMPA
            Dim frm As New FrmCentroStampa
            ' The print path creates the form only to call its Stampa method and disposes it right
            ' after the call returns.
            frm.Stampa("CR_Comunicazione.rpt", aParDiscreti, aSortFields, PrintOnConfirmation.NoConfirm, 0, 0)
            frm.Dispose()
        End If

    End Sub

End Module
