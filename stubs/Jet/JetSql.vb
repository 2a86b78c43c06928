' Stand-in for the Jet 4.0 SQL engine: turns the Jet SQL the program sends into SQLite SQL and keeps Jet's values (part of the Jet replacement).
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class JetSql

        Private Const FormatoData As String = "yyyy-MM-dd HH:mm:ss"
        Private Shared ReadOnly aFormatiLettura() As String = {"yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss"}
        Private Shared ReadOnly aFunzioniVBA() As String = {"Weekday", "Val", "Left", "InStr", "CStr"}
        Private Shared bFunzioniRegistrate As Boolean

#Region "Translation"

        ''' <summary>
        ''' Jet SQL to SQLite SQL. Every parameter (? in order, [@name] by first appearance)
        ''' becomes @pN; nParametri returns how many values the statement takes, bound by position.
        ''' </summary>
        Shared Function Traduci(ByVal sSQL As String, ByVal cn As OleDbConnection, ByRef nParametri As Integer) As String
            Dim aTok As List(Of String()) = Tokenizza(sSQL)
            Dim dNomi As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
            nParametri = 0
            For i As Integer = 0 To aTok.Count - 1
                Dim sTipo As String = aTok(i)(0), sTesto As String = aTok(i)(1)
                Select Case sTipo
                    Case "?"
                        aTok(i)(1) = "@p" & nParametri : nParametri += 1
                    Case "@"
                        If Not dNomi.ContainsKey(sTesto) Then dNomi(sTesto) = nParametri : nParametri += 1
                        aTok(i)(1) = "@p" & dNomi(sTesto)
                    Case "i"
                        Dim sPrec As String = Vicino(aTok, i, -1)
                        If sPrec = "." Then Continue For
                        If sTesto.Equals("True", StringComparison.OrdinalIgnoreCase) Then
                            aTok(i)(1) = "-1"
                        ElseIf sTesto.Equals("False", StringComparison.OrdinalIgnoreCase) Then
                            aTok(i)(1) = "0"
                        ElseIf Vicino(aTok, i, 1) = "(" AndAlso Array.Exists(aFunzioniVBA, Function(s) s.Equals(sTesto, StringComparison.OrdinalIgnoreCase)) Then
                            aTok(i)(1) = "Vba" & sTesto
                        End If
                    Case "o"
                        ' Jet decides at run time, from the operand values, whether + adds or
                        ' joins text. Here the choice is made once, from the neighbouring tokens.
                        ' So a + between two parameters or expressions that hold text stays an
                        ' addition, and SQLite adds the numbers it reads from that text.
                        If sTesto = "+" AndAlso (ETesto(aTok, i, -1, cn) OrElse ETesto(aTok, i, 1, cn)) Then aTok(i)(1) = "||"
                End Select
            Next
            Dim sb As New StringBuilder
            For Each t In aTok : sb.Append(t(1)) : Next
            Return EspandiAsterisco(sb.ToString, cn)
        End Function

        ''' <summary>Tokens as {kind, text}: s string, i identifier, b [bracketed], ? positional, @ named parameter, w blank, o other.</summary>
        Private Shared Function Tokenizza(ByVal s As String) As List(Of String())
            Dim aTok As New List(Of String())
            Dim i As Integer = 0
            While i < s.Length
                Dim c As Char = s(i), j As Integer = i + 1
                ' Only a single quote opens a string token. Jet also accepts double-quoted string
                ' literals, which here are copied one character at a time, so SQLite treats them
                ' first as double-quoted identifiers.
                If c = "'"c Then
                    Dim sb As New StringBuilder
                    While j < s.Length
                        If s(j) = c Then
                            If j + 1 < s.Length AndAlso s(j + 1) = c Then sb.Append(c) : j += 2 : Continue While
                            Exit While
                        End If
                        sb.Append(s(j)) : j += 1
                    End While
                    aTok.Add({"s", "'" & sb.ToString.Replace("'", "''") & "'"}) : j += 1
                ElseIf c = "#"c AndAlso s.IndexOf("#"c, j) > 0 AndAlso DataJet(s.Substring(j, s.IndexOf("#"c, j) - j)) IsNot Nothing Then
                    Dim k As Integer = s.IndexOf("#"c, j)
                    aTok.Add({"s", "'" & DataJet(s.Substring(j, k - j)) & "'"}) : j = k + 1
                ElseIf c = "["c AndAlso s.IndexOf("]"c, j) > 0 Then
                    Dim k As Integer = s.IndexOf("]"c, j)
                    Dim sNome As String = s.Substring(j, k - j)
                    aTok.Add(If(sNome.StartsWith("@"), {"@", sNome}, {"b", "[" & sNome & "]"})) : j = k + 1
                ElseIf c = "?"c Then
                    aTok.Add({"?", "?"})
                ElseIf c = "@"c AndAlso j < s.Length AndAlso s(j) = "@"c Then
                    While j + 1 < s.Length AndAlso Char.IsLetter(s(j + 1)) : j += 1 : End While
                    aTok.Add({"o", "last_insert_rowid()"}) : j += 1
                ElseIf Char.IsLetter(c) OrElse c = "_"c Then
                    While j < s.Length AndAlso (Char.IsLetterOrDigit(s(j)) OrElse s(j) = "_"c) : j += 1 : End While
                    aTok.Add({"i", s.Substring(i, j - i)})
                ElseIf Char.IsDigit(c) Then
                    While j < s.Length AndAlso (Char.IsDigit(s(j)) OrElse s(j) = "."c) : j += 1 : End While
                    aTok.Add({"n", s.Substring(i, j - i)})
                ElseIf Char.IsWhiteSpace(c) Then
                    While j < s.Length AndAlso Char.IsWhiteSpace(s(j)) : j += 1 : End While
                    aTok.Add({"w", s.Substring(i, j - i)})
                Else
                    aTok.Add({"o", c.ToString})
                End If
                i = j
            End While
            Return aTok
        End Function


        ''' <summary>The text of the nearest non-blank token before (-1) or after (1) token i.</summary>
        Private Shared Function Vicino(ByVal aTok As List(Of String()), ByVal i As Integer, ByVal iPasso As Integer) As String
            Dim t As String() = VicinoTok(aTok, i, iPasso)
            Return If(t Is Nothing, "", t(1))
        End Function

        Private Shared Function VicinoTok(ByVal aTok As List(Of String()), ByVal i As Integer, ByVal iPasso As Integer) As String()
            i += iPasso
            While i >= 0 AndAlso i < aTok.Count
                If aTok(i)(0) <> "w" Then Return aTok(i)
                i += iPasso
            End While
            Return Nothing
        End Function

        ''' <summary>True when the operand beside a + is text: a string literal or a text column.</summary>
        Private Shared Function ETesto(ByVal aTok As List(Of String()), ByVal i As Integer, ByVal iPasso As Integer, ByVal cn As OleDbConnection) As Boolean
            Dim t As String() = VicinoTok(aTok, i, iPasso)
            If t Is Nothing Then Return False
            If t(0) = "s" Then Return True
            If t(0) = "i" OrElse t(0) = "b" Then Return cn IsNot Nothing AndAlso cn.ColonneTesto.Contains(t(1).Trim("["c, "]"c))
            Return False
        End Function

        ''' <summary>A Jet #date# literal (month first) as stored text, or Nothing if it is not a date.</summary>
        Private Shared Function DataJet(ByVal s As String) As String
            Dim d As Date
            If s.Trim = "" OrElse Not Date.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, d) Then Return Nothing
            Return d.ToString(FormatoData, CultureInfo.InvariantCulture)
        End Function

        ''' <summary>
        ''' SELECT * over a comma join: Jet names the columns that more tables share Table.Column, so
        ''' the list is written out with those aliases.
        ''' </summary>
        Private Shared Function EspandiAsterisco(ByVal sSQL As String, ByVal cn As OleDbConnection) As String
            Dim m As Match = Regex.Match(sSQL, "^(\s*SELECT\s+)\*(\s+FROM\s+)([\w\[\]]+(?:\s*,\s*[\w\[\]]+)+)(?=\s+WHERE\b|\s+ORDER\b|\s*;?\s*$)", RegexOptions.IgnoreCase)
            If Not m.Success OrElse cn Is Nothing Then Return sSQL
            Dim aTabelle As New List(Of String), aColonne As New List(Of List(Of String))
            Dim dConta As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
            For Each sTab In m.Groups(3).Value.Split(","c)
                sTab = sTab.Trim.Trim("["c, "]"c)
                Dim aCol As List(Of String) = cn.ColonneTabella(sTab).ConvertAll(Function(x) x(0))
                aTabelle.Add(sTab) : aColonne.Add(aCol)
                For Each sCol In aCol
                    dConta(sCol) = If(dConta.ContainsKey(sCol), dConta(sCol), 0) + 1
                Next
            Next
            Dim aLista As New List(Of String)
            For k As Integer = 0 To aTabelle.Count - 1
                For Each sCol In aColonne(k)
                    Dim sRif As String = "[" & aTabelle(k) & "].[" & sCol & "]"
                    aLista.Add(If(dConta(sCol) > 1, sRif & " AS [" & aTabelle(k) & "." & sCol & "]", sRif))
                Next
            Next
            If aLista.Count = 0 Then Return sSQL
            Return m.Groups(1).Value & String.Join(", ", aLista) & sSQL.Substring(m.Groups(1).Length + 1)
        End Function

#End Region

#Region "Values"

        ''' <summary>The value SQLite stores for a parameter, as Jet would keep it: dates as text, booleans -1/0.</summary>
        Shared Function ValoreSqlite(ByVal p As OleDbParameter) As Object
            Dim v As Object = p.Value
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            Select Case If(p.TipoImpostato, p.OleDbType, OleDbType.Empty)
                Case OleDbType.Date, OleDbType.DBDate
                    Dim d As Date
                    If TypeOf v Is Date Then
                        d = CDate(v)
                    ElseIf TypeOf v Is String Then
                        If Not Date.TryParse(CStr(v), CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, d) Then
                            Throw New OleDbException("Tipo di dati non corrispondente nell'espressione criterio.")
                        End If
                    ElseIf TypeOf v Is Double Then
                        d = Date.FromOADate(CDbl(v))
                    Else
                        d = Convert.ToDateTime(v, CultureInfo.CurrentCulture)
                    End If
                    ' DBDate carries the day only.
                    If p.OleDbType = OleDbType.DBDate Then d = d.Date
                    Return TestoData(d)
                Case OleDbType.Boolean
                    If TypeOf v Is String Then Return If(CBool(v), -1, 0)
                    Return If(Convert.ToBoolean(v, CultureInfo.CurrentCulture), -1, 0)
                Case OleDbType.Integer, OleDbType.SmallInt, OleDbType.UnsignedTinyInt
                    If TypeOf v Is String AndAlso IsNumeric(v) Then Return CLng(CDbl(v))
                    If TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Decimal Then Return CLng(v)
            End Select
            If TypeOf v Is Date Then Return TestoData(CDate(v))
            If TypeOf v Is Boolean Then Return If(CBool(v), -1, 0)
            If TypeOf v Is Byte OrElse TypeOf v Is SByte OrElse TypeOf v Is Short OrElse TypeOf v Is UShort OrElse TypeOf v Is Integer OrElse TypeOf v Is UInteger Then Return Convert.ToInt64(v)
            If TypeOf v Is Single OrElse TypeOf v Is Decimal Then Return Convert.ToDouble(v)
            If TypeOf v Is [Enum] Then Return Convert.ToInt64(v)
            If TypeOf v Is Char OrElse TypeOf v Is Guid Then Return v.ToString
            Return v
        End Function

        Shared Function TestoData(ByVal d As Date) As String
            Return d.ToString(FormatoData, CultureInfo.InvariantCulture)
        End Function

        ''' <summary>A stored date text back to a Date.</summary>
        Shared Function LeggiData(ByVal s As String) As Date
            Dim d As Date
            If Date.TryParseExact(s.Trim, aFormatiLettura, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
            Return Date.Parse(s, CultureInfo.InvariantCulture)
        End Function

        ''' <summary>The .NET type of a declared column type (Nothing when there is none, as for expressions).</summary>
        Shared Function TipoDichiarato(ByVal sDecl As String) As Type
            Dim s As String = If(sDecl, "").ToUpperInvariant
            If s.Contains("(") Then s = s.Substring(0, s.IndexOf("("c))
            ' The types that the schema (src/Database/*.sql) declares.
            Select Case s.Trim
                Case "INTEGER", "LONG" : Return GetType(Integer)
                Case "SHORT" : Return GetType(Short)
                Case "BYTE" : Return GetType(Byte)
                Case "YESNO" : Return GetType(Boolean)
                Case "DATETIME" : Return GetType(Date)
                Case "TEXT" : Return GetType(String)
            End Select
            Return Nothing
        End Function

        ''' <summary>A value as SQLite gives it, in the declared type; without one, integers that fit become Int32.</summary>
        Shared Function Converti(ByVal v As Object, ByVal t As Type) As Object
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            If t Is Nothing Then
                If TypeOf v Is Long AndAlso CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue Then Return CInt(v)
                Return v
            End If
            If v.GetType Is t Then Return v
            Try
                If t Is GetType(Date) AndAlso TypeOf v Is String Then Return LeggiData(CStr(v))
                If t Is GetType(Boolean) AndAlso TypeOf v Is String Then Return CBool(v)
                If t Is GetType(String) AndAlso TypeOf v Is Date Then Return TestoData(CDate(v))
                Return Convert.ChangeType(v, t, CultureInfo.InvariantCulture)
            Catch ex As Exception
                Return v
            End Try
        End Function

#End Region

#Region "VBA functions used inside the SQL"

        Shared Sub RegistraFunzioni()
            SyncLock aFunzioniVBA
                If bFunzioniRegistrate Then Return
                For Each t In {GetType(VbaWeekday), GetType(VbaVal), GetType(VbaLeft), GetType(VbaInStr), GetType(VbaCStr)}
                    SqliteFunction.RegisterFunction(t)
                Next
                bFunzioniRegistrate = True
            End SyncLock
        End Sub

        Private Shared Function DataDaTesto(ByVal v As Object, ByRef d As Date) As Boolean
            If TypeOf v Is String AndAlso Regex.IsMatch(CStr(v), "^\d{4}-\d\d-\d\d( \d\d:\d\d:\d\d)?$") Then d = LeggiData(CStr(v)) : Return True
            Return False
        End Function

        ''' <summary>Weekday(date): 1 = Sunday … 7 = Saturday.</summary>
        <SqliteFunction(Name:="VbaWeekday", Arguments:=1, FuncType:=FunctionType.Scalar)>
        Private Class VbaWeekday
            Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                Dim d As Date
                ' Only text in the stored yyyy-MM-dd form counts as a date here, so a number gives
                ' Null. VBA's Weekday, by contrast, takes a number as a date serial.
                If Not DataDaTesto(args(0), d) Then Return DBNull.Value
                Return CLng(d.DayOfWeek) + 1
            End Function
        End Class

        <SqliteFunction(Name:="VbaVal", Arguments:=1, FuncType:=FunctionType.Scalar)>
        Private Class VbaVal
            Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                If TypeOf args(0) Is DBNull Then Return DBNull.Value
                Return Conversion.Val(Convert.ToString(args(0), CultureInfo.InvariantCulture))
            End Function
        End Class

        <SqliteFunction(Name:="VbaLeft", Arguments:=2, FuncType:=FunctionType.Scalar)>
        Private Class VbaLeft
            Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                If TypeOf args(0) Is DBNull Then Return DBNull.Value
                Return Strings.Left(Convert.ToString(args(0), CultureInfo.InvariantCulture), CInt(args(1)))
            End Function
        End Class

        ''' <summary>InStr(text, sought), comparing text as Jet does (case-insensitive).</summary>
        <SqliteFunction(Name:="VbaInStr", Arguments:=2, FuncType:=FunctionType.Scalar)>
        Private Class VbaInStr
            Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                If TypeOf args(0) Is DBNull OrElse TypeOf args(1) Is DBNull Then Return DBNull.Value
                Return CLng(Strings.InStr(CStr(args(0)), CStr(args(1)), CompareMethod.Text))
            End Function
        End Class

        ''' <summary>CStr: a stored date gives the local short date (time only when it has one).</summary>
        <SqliteFunction(Name:="VbaCStr", Arguments:=1, FuncType:=FunctionType.Scalar)>
        Private Class VbaCStr
            Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                Dim d As Date
                If TypeOf args(0) Is DBNull Then Return DBNull.Value
                If DataDaTesto(args(0), d) Then Return CStr(d)
                Return CStr(args(0))
            End Function
        End Class

#End Region

    End Class

End Namespace
