Imports System.Collections.Generic
Imports System.IO
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The run folder's main database and its log, as the tests name them.</summary>
Public Module DatabaseDiProva
    Public Const DB As String = "Server/DBOverTime.mdb"
    Public Const DBLOG As String = "Server/DBOverTimeLog.mdb"
End Module

''' <summary>
''' A run folder laid out as the start script lays it out (bin as the working folder, Server with the
''' .mdb files, Database, CRReports), with the databases made from the program's schema and the report
''' files; the report stand-in prints into its Stampe folder.
''' </summary>
Public Class CartellaDiProva
    Implements IDisposable

    Public ReadOnly Radice As String

    Public Sub New()
        Radice = Path.Combine(Path.GetTempPath(), "overtime-" & Guid.NewGuid.ToString("N"))
        For Each sCartella In {"bin", "Server", "Server/Import", "Database", "CRReports", "Backup", "Scarico"}
            Directory.CreateDirectory(Path.Combine(Radice, sCartella))
        Next
        For Each sSchema In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database"), "*.sql")
            Dim sNome = Path.GetFileNameWithoutExtension(sSchema)
            Esegui(If(sNome = "DBStampa", "Database/", "Server/") & sNome & ".mdb", File.ReadAllText(sSchema))
        Next
        For Each sReport In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CRReports"), "*.rpt")
            File.Copy(sReport, Path.Combine(Radice, "CRReports", Path.GetFileName(sReport)))
        Next
        Environment.CurrentDirectory = Path.Combine(Radice, "bin")
        Environment.SetEnvironmentVariable("OVERTIME_PRINT_DIR", Path.Combine(Radice, "Stampe"))
    End Sub

    ''' <summary>Runs SQL on a database of the folder (path relative to it) and returns the first value.</summary>
    Public Function Esegui(ByVal sDatabase As String, ByVal sSql As String, ByVal ParamArray aValori() As Object) As Object
        Using cn As New SqliteConnection("Data Source=" & Path.Combine(Radice, sDatabase) & ";Default Timeout=10")
            cn.Open()
            Using cmd As New SqliteCommand(sSql, cn)
                For Each v In aValori
                    cmd.Parameters.Add(New SqliteParameter With {.Value = v})
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Fills the empty columns of a table of DBOverTime.mdb as the program's forms write them: numbers
    ''' with 0, text with the end of sTesto that fits the column ("0000.00" gives a TEXT(5) "00.00").
    ''' </summary>
    Public Sub Azzera(ByVal sTabella As String, ByVal sTesto As String)
        Dim aSet As New List(Of String), aValori As New List(Of Object)
        For Each sColonna In CStr(Esegui(DB, "SELECT group_concat(name || ' ' || type) FROM pragma_table_info(?)", sTabella)).Split(","c)
            Dim a = sColonna.Split(" "c), sTipo = a(1).Split("("c)
            If sTipo(0) = "TEXT" Then
                aValori.Add(Right(sTesto, If(sTipo.Length > 1, CInt(sTipo(1).TrimEnd(")"c)), sTesto.Length)))
            ElseIf sTipo(0) = "BYTE" OrElse sTipo(0) = "SHORT" OrElse sTipo(0) = "LONG" Then
                aValori.Add(0)
            Else
                Continue For
            End If
            aSet.Add("[" & a(0) & "] = COALESCE([" & a(0) & "], ?)")
        Next
        Esegui(DB, "UPDATE " & sTabella & " SET " & String.Join(", ", aSet), aValori.ToArray)
    End Sub

    ''' <summary>The key of a reason (LTCausale) by its code.</summary>
    Public Function IDCausale(ByVal sCodice As String) As Integer
        Return CInt(Esegui(DB, "SELECT ID FROM LTCausale WHERE Codice = ?", sCodice))
    End Function

    ''' <summary>The text the report stand-in printed for a report (name without .rpt).</summary>
    Public Function Stampato(ByVal sReport As String) As String
        Return File.ReadAllText(Path.Combine(Radice, "Stampe", sReport & ".txt"))
    End Function

    ''' <summary>A connection of the program's own OleDb classes (the Jet replacement compiled into it).</summary>
    Public Shared Function Connessione(ByVal sConnectionString As String) As Object
        Return Activator.CreateInstance(GetType(FrmLogin).Assembly.GetType("System.Data.OleDb.OleDbConnection"), sConnectionString)
    End Function

    ''' <summary>Loads the look-up tables as the main window does at its start (dtComuni).</summary>
    Public Shared Sub CaricaComuni()
        dtComuni = New DataTableComuni(Connessione(sConnectionStringDBServer), Connessione(sConnectionStringDBWebMovMed_I))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = Path.GetTempPath()
        Environment.SetEnvironmentVariable("OVERTIME_PRINT_DIR", Nothing)
        Try
            Directory.Delete(Radice, True)
        Catch
        End Try
    End Sub
End Class
