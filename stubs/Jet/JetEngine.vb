' Stand-in for JRO's JetEngine (the COM Jet Replication Objects): part of the Jet replacement over SQLite.
Imports Mono.Data.Sqlite

Namespace Global.JRO
    Public Class JetEngine
        ''' <summary>Writes a compacted copy of the source database into the destination file (VACUUM INTO).</summary>
        Public Sub CompactDatabase(ByVal SourceConnection As Object, ByVal DestConnection As Object)
            Dim sSorgente = FileDaConnectionString(CStr(SourceConnection))
            Dim sDestinazione = FileDaConnectionString(CStr(DestConnection))
            If Not IO.File.Exists(sSorgente) Then Throw New IO.FileNotFoundException("Impossibile trovare il file '" & sSorgente & "'.")
            If IO.File.Exists(sDestinazione) Then Throw New IO.IOException("Il database '" & sDestinazione & "' esiste già.")
            Using cn As New SqliteConnection("Data Source=" & sSorgente)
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
                    Return kv(1).Trim.Replace("\"c, "/"c)
                End If
            Next
            Return ""
        End Function
    End Class
End Namespace
