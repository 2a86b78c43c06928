Imports System.IO
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A run folder laid out as the start script lays it out (bin as the working folder, Server with the
''' .mdb files, Database, CRReports), with the databases made from the program's schema and the report files.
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

    ''' <summary>A connection of the program's own OleDb classes (the Jet replacement compiled into it).</summary>
    Public Shared Function Connessione(ByVal sConnectionString As String) As Object
        Return Activator.CreateInstance(GetType(FrmLogin).Assembly.GetType("System.Data.OleDb.OleDbConnection"), sConnectionString)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = Path.GetTempPath()
        Try
            Directory.Delete(Radice, True)
        Catch
        End Try
    End Sub
End Class
