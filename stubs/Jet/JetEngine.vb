' Stand-in for JRO's JetEngine (the COM Jet Replication Objects): part of the Jet replacement over SQLite.
Imports Mono.Data.Sqlite

Namespace Global.JRO
    Public Class JetEngine
        ''' <summary>Writes a compacted copy of the source database into the destination file (VACUUM INTO).</summary>
        Public Sub CompactDatabase(ByVal SourceConnection As Object, ByVal DestConnection As Object)
            Dim sSorgente = FileDaConnectionString(CStr(SourceConnection))
            Dim sDestinazione = FileDaConnectionString(CStr(DestConnection))
            If Not IO.File.Exists(sSorgente) Then Throw New IO.FileNotFoundException("Impossibile trovare il file '" & sSorgente & "'.")
            If Global.System.Data.OleDb.OleDbConnection.FileInUso(sSorgente) Then Throw New IO.IOException("Il file '" & sSorgente & "' è già in uso.")
            If IO.File.Exists(sDestinazione) Then Throw New IO.IOException("Il database '" & sDestinazione & "' esiste già.")
            Using cn As New SqliteConnection("Data Source=" & sSorgente & ";FailIfMissing=True;Journal Mode=Wal")
                cn.Open()
                Using cmd As New SqliteCommand("VACUUM INTO @dst", cn)
                    cmd.Parameters.AddWithValue("@dst", sDestinazione)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub

        ''' <summary>The file named by "Data Source=" in a Jet connection string, with / for \.</summary>
        Public Shared Function FileDaConnectionString(ByVal sConnectionString As String) As String
            For Each sParte In sConnectionString.Split(";"c)
                Dim kv = sParte.Split(New Char() {"="c}, 2)
                If kv.Length = 2 AndAlso kv(0).Trim.Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                    Return PercorsoReale(kv(1).Trim.Trim(""""c).Replace("\"c, "/"c))
                End If
            Next
            Return ""
        End Function

        ''' <summary>The path with each existing folder or file named as on disk (Windows paths ignore case).</summary>
        Private Shared Function PercorsoReale(ByVal sPercorso As String) As String
            If sPercorso = "" OrElse IO.File.Exists(sPercorso) Then Return sPercorso
            Dim aParti = sPercorso.Split("/"c)
            Dim sReale As String = aParti(0)
            For i As Integer = 1 To aParti.Length - 1
                Dim sParte As String = aParti(i)
                Dim sCartella As String = If(sReale = "", "/", sReale)
                If sParte <> "" AndAlso sParte <> "." AndAlso sParte <> ".." AndAlso IO.Directory.Exists(sCartella) Then
                    For Each sVoce In IO.Directory.GetFileSystemEntries(sCartella)
                        If IO.Path.GetFileName(sVoce).Equals(sParte, StringComparison.OrdinalIgnoreCase) Then sParte = IO.Path.GetFileName(sVoce) : Exit For
                    Next
                End If
                sReale = sReale & "/" & sParte
            Next
            Return sReale
        End Function
    End Class
End Namespace
