' Stand-in for Microsoft.Data.Odbc (the .NET 1.0 ODBC add-on) with the dBase (xBase) ODBC driver behind it.
' Written from the callers in src/ (FrmImportStorico.2-8.vb): New(connString), Open, Close; New(sql, cn),
' ExecuteReader; Read, Item(name), Close. No ODBC driver exists here, so it reads the .DBF files itself:
' - a DSN names a folder through the appSettings key "Odbc_<DSN>" (e.g. "Odbc_MS xBase Personal");
'   relative folders start from the working folder;
' - a table is a .DBF file of that folder (dBase III/IV; fields C, N, F, D, L, M), "SELECT * FROM t [ORDER BY a, b]";
' - values come typed as the driver gives them: C -> String without its trailing blanks, N -> Integer (no
'   decimals, up to 9 digits), Decimal (no decimals, longer) or Double, F -> Double, D -> Date, L -> Boolean,
'   M -> String from the .DBT file; a blank field reads as DBNull.
Imports System.Collections.Generic
Imports System.Globalization
Imports System.IO
Imports System.Linq
Imports System.Text
Imports System.Text.RegularExpressions

Namespace Microsoft.Data.Odbc

    Public Class OdbcConnection

        Private ReadOnly sConnectionString As String
        Friend sCartella As String

        Public Sub New(ByVal connectionString As String)
            sConnectionString = connectionString
        End Sub

        ''' <summary>Finds the folder of the data source; it must exist, as for the driver.</summary>
        Public Sub Open()
            If sCartella IsNot Nothing Then Throw New InvalidOperationException("La connessione è già aperta.")
            Dim dsn As String = ""
            For Each sParte In sConnectionString.Split(";"c)
                Dim i = sParte.IndexOf("="c)
                If i > 0 AndAlso sParte.Substring(0, i).Trim.Equals("DSN", StringComparison.OrdinalIgnoreCase) Then dsn = sParte.Substring(i + 1).Trim
            Next
            Dim sDir As String = System.Configuration.ConfigurationSettings.AppSettings.Get("Odbc_" & dsn)
            If String.IsNullOrEmpty(sDir) Then
                Throw New ArgumentException("ERROR [IM002] Nome origine dati '" & dsn & "' non trovato: nessuna cartella configurata (chiave Odbc_" & dsn & ").")
            End If
            If Path.DirectorySeparatorChar <> "\"c Then sDir = sDir.Replace("\"c, Path.DirectorySeparatorChar)
            If Not Directory.Exists(sDir) Then
                Throw New DirectoryNotFoundException("ERROR [HY024] '" & Path.GetFullPath(sDir) & "' non è un percorso valido (origine dati '" & dsn & "').")
            End If
            sCartella = sDir
        End Sub

        Public Sub Close()
            sCartella = Nothing
        End Sub
    End Class

    Public Class OdbcCommand

        Private ReadOnly sSql As String
        Private ReadOnly cn As OdbcConnection

        Public Sub New(ByVal cmdText As String, ByVal connection As OdbcConnection)
            sSql = cmdText
            cn = connection
        End Sub

        ''' <summary>Reads the whole table and sorts it by the ORDER BY columns (blank values first).</summary>
        Public Function ExecuteReader() As OdbcDataReader
            If cn Is Nothing OrElse cn.sCartella Is Nothing Then Throw New InvalidOperationException("La connessione non è aperta.")
            Dim m = Regex.Match(sSql, "^\s*SELECT\s+\*\s+FROM\s+(\[[^\]]+\]|\S+)(?:\s+ORDER\s+BY\s+(.+?))?\s*;?\s*$", RegexOptions.IgnoreCase)
            If Not m.Success Then Throw New NotSupportedException("ERROR [42000] Istruzione SQL non gestita: " & sSql)

            Dim sTabella = m.Groups(1).Value.Trim("["c, "]"c)
            If Path.GetExtension(sTabella) = "" Then sTabella &= ".DBF"
            Dim sFile = Directory.GetFiles(cn.sCartella).FirstOrDefault(Function(f) String.Equals(Path.GetFileName(f), sTabella, StringComparison.OrdinalIgnoreCase))
            If sFile Is Nothing Then Throw New FileNotFoundException("ERROR [42S02] Impossibile trovare la tabella '" & sTabella & "' in '" & cn.sCartella & "'.")

            Dim dr As New OdbcDataReader(sFile)
            If m.Groups(2).Success Then
                Dim righe As IOrderedEnumerable(Of Object()) = Nothing
                For Each sColonna In m.Groups(2).Value.Split(","c)
                    Dim iCol = dr.Indice(sColonna.Trim.Trim("["c, "]"c))
                    Dim chiave As Func(Of Object(), Object) = Function(r) r(iCol)
                    righe = If(righe Is Nothing, dr.Righe.OrderBy(chiave, New Ordine), righe.ThenBy(chiave, New Ordine))
                Next
                dr.Righe = righe.ToList
            End If
            Return dr
        End Function

        ''' <summary>DBNull first, text without regard to case, other values as they compare.</summary>
        Private Class Ordine
            Implements IComparer(Of Object)
            Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer(Of Object).Compare
                If IsDBNull(x) OrElse IsDBNull(y) Then Return If(IsDBNull(x), 0, 1) - If(IsDBNull(y), 0, 1)
                If TypeOf x Is String Then Return StringComparer.OrdinalIgnoreCase.Compare(x, y)
                Return Comparer.Default.Compare(x, y)
            End Function
        End Class
    End Class

    Public Class OdbcDataReader

        Private ReadOnly aNomi As New List(Of String)
        Friend Righe As New List(Of Object())
        Private iRiga As Integer = -1

        ''' <summary>Reads a dBase III/IV file: header, field descriptors, then the records not marked deleted.</summary>
        Friend Sub New(ByVal sFile As String)
            Dim b = File.ReadAllBytes(sFile)
            Dim iRecord = BitConverter.ToInt32(b, 4), iHeader As Integer = BitConverter.ToInt16(b, 8), iLunghezza As Integer = BitConverter.ToInt16(b, 10)
            Dim enc As Encoding
            Try
                enc = Encoding.GetEncoding(If(b(29) = 1, 437, If(b(29) = 3 OrElse b(29) = &H57, 1252, 850)))
            Catch
                enc = Encoding.GetEncoding(28591)
            End Try

            Dim campi As New List(Of Tuple(Of Char, Integer, Integer, Integer)) ' type, offset, length, decimals
            Dim iOffset = 1
            Dim p = 32
            While p + 32 <= iHeader AndAlso b(p) <> &HD
                Dim iFine = Array.IndexOf(b, CByte(0), p, 11)
                aNomi.Add(Encoding.ASCII.GetString(b, p, If(iFine < 0, 11, iFine - p)))
                campi.Add(Tuple.Create(Chr(b(p + 11)), iOffset, CInt(b(p + 16)), CInt(b(p + 17))))
                iOffset += b(p + 16)
                p += 32
            End While

            Dim sMemo = Path.ChangeExtension(sFile, If(Path.GetExtension(sFile) = ".dbf", ".dbt", ".DBT"))
            Dim memo As Byte() = If(File.Exists(sMemo), File.ReadAllBytes(sMemo), Nothing)

            For r = 0 To iRecord - 1
                Dim iInizio = iHeader + r * iLunghezza
                If iInizio + iLunghezza > b.Length OrElse b(iInizio) = &H1A Then Exit For
                If b(iInizio) = AscW("*"c) Then Continue For
                Dim riga(campi.Count - 1) As Object
                For c = 0 To campi.Count - 1
                    Dim campo = campi(c)
                    Dim s = enc.GetString(b, iInizio + campo.Item2, campo.Item3).TrimEnd(" "c, ChrW(0))
                    riga(c) = Valore(campo.Item1, s, campo.Item3, campo.Item4, memo, b(0), enc)
                Next
                Righe.Add(riga)
            Next
        End Sub

        Private Shared Function Valore(ByVal cTipo As Char, ByVal s As String, ByVal iLen As Integer, ByVal iDec As Integer, ByVal memo As Byte(), ByVal bVersione As Byte, ByVal enc As Encoding) As Object
            Dim t = s.Trim
            If t = "" Then Return DBNull.Value
            Dim inv = CultureInfo.InvariantCulture
            Select Case Char.ToUpperInvariant(cTipo)
                Case "C"c
                    Return s
                Case "N"c, "F"c
                    If t.Trim("*"c) = "" Then Return DBNull.Value
                    If cTipo = "N"c AndAlso iDec = 0 Then
                        If iLen <= 9 Then Return Integer.Parse(t, NumberStyles.Any, inv)
                        Return Decimal.Parse(t, NumberStyles.Any, inv)
                    End If
                    Return Double.Parse(t, NumberStyles.Any, inv)
                Case "D"c
                    Dim d As Date
                    If Date.TryParseExact(t, "yyyyMMdd", inv, DateTimeStyles.None, d) Then Return d
                    Return DBNull.Value
                Case "L"c
                    If "TtYy".Contains(t) Then Return True
                    If "FfNn".Contains(t) Then Return False
                    Return DBNull.Value
                Case "M"c
                    Return LeggiMemo(memo, CInt(t), bVersione, enc)
                Case Else
                    Return s
            End Select
        End Function

        ''' <summary>A memo block of the .DBT file: dBase III text ends at 1Ah; dBase IV blocks start FFFF0800 and their length.</summary>
        Private Shared Function LeggiMemo(ByVal m As Byte(), ByVal iBlocco As Integer, ByVal bVersione As Byte, ByVal enc As Encoding) As Object
            If m Is Nothing OrElse iBlocco <= 0 Then Return DBNull.Value
            Dim iBlocchi As Integer = If(bVersione = &H83, 512, BitConverter.ToInt16(m, 20))
            If iBlocchi <= 0 Then iBlocchi = 512
            Dim p = iBlocco * iBlocchi
            If p >= m.Length Then Return DBNull.Value
            Dim n As Integer
            If m(p) = &HFF AndAlso m(p + 1) = &HFF AndAlso m(p + 2) = 8 Then
                n = BitConverter.ToInt32(m, p + 4) - 8
                p += 8
            Else
                n = Array.IndexOf(m, CByte(&H1A), p) - p
                If n < 0 Then n = m.Length - p
            End If
            Dim s = enc.GetString(m, p, Math.Min(n, m.Length - p)).TrimEnd(" "c, ChrW(0))
            Return If(s = "", CObj(DBNull.Value), s)
        End Function

        Friend Function Indice(ByVal sNome As String) As Integer
            Dim i = aNomi.FindIndex(Function(n) String.Equals(n, sNome, StringComparison.OrdinalIgnoreCase))
            If i < 0 Then Throw New IndexOutOfRangeException(sNome)
            Return i
        End Function

        Public Function Read() As Boolean
            iRiga += 1
            Return iRiga < Righe.Count
        End Function

        ''' <summary>The value of a field of the current record, by name (case does not matter).</summary>
        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                If iRiga < 0 OrElse iRiga >= Righe.Count Then Throw New InvalidOperationException("Nessun dato presente per la riga o la colonna.")
                Return Righe(iRiga)(Indice(name))
            End Get
        End Property

        Public Sub Close()
            Righe = New List(Of Object())
        End Sub
    End Class

End Namespace
