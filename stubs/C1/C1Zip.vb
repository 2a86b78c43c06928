' Stand-in for ComponentOne C1Zip (C1.C1Zip): real zip files, read and written with System.IO.Compression.
' Written from the callers in src/ (ModFunzioniUtili.vb CreaBackupDataBase, FrmImportaDati.SchemaLavoroEDatabaseWeb.vb).
' Every call opens and closes the archive, so the file is never left open (the callers never close it).
Imports System.Collections.Generic
Imports System.IO
Imports System.IO.Compression

Namespace C1.C1Zip

    Public Class C1ZipFile

        Private sPercorso As String

        Public Sub New()
            Entries = New C1ZipEntryCollection(Me)
        End Sub

        ''' <summary>Creates a new empty archive, replacing any file of that name.</summary>
        Public Sub Create(ByVal fileName As String)
            sPercorso = PercorsoLocale(fileName)
            Using fs As New FileStream(sPercorso, FileMode.Create, FileAccess.ReadWrite)
                Using za As New ZipArchive(fs, ZipArchiveMode.Create)
                End Using
            End Using
            Entries.Ricarica()
        End Sub

        ''' <summary>Opens an existing archive and reads its entries.</summary>
        Public Sub Open(ByVal fileName As String)
            Dim s As String = PercorsoLocale(fileName)
            If Not File.Exists(s) Then Throw New FileNotFoundException("File non trovato: " & fileName, fileName)
            sPercorso = s
            Entries.Ricarica()
        End Sub

        Public ReadOnly Property Entries As C1ZipEntryCollection

        Friend ReadOnly Property Percorso As String
            Get
                If sPercorso Is Nothing Then Throw New InvalidOperationException("Nessun file zip aperto.")
                Return sPercorso
            End Get
        End Property

        ''' <summary>The code writes Windows paths; on other systems a backslash is a folder separator too.</summary>
        Friend Shared Function PercorsoLocale(ByVal s As String) As String
            Return s.Replace("\"c, Path.DirectorySeparatorChar).Replace("/"c, Path.DirectorySeparatorChar)
        End Function

    End Class

    Public Class C1ZipEntry

        Friend Sub New(ByVal fileName As String)
            Me.FileName = fileName
        End Sub

        ''' <summary>The name of the entry inside the archive.</summary>
        Public ReadOnly Property FileName As String

    End Class

    Public Class C1ZipEntryCollection
        Implements IEnumerable

        Private ReadOnly oZip As C1ZipFile
        Private ReadOnly aEntries As New List(Of C1ZipEntry)

        Friend Sub New(ByVal zip As C1ZipFile)
            oZip = zip
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return aEntries.GetEnumerator()
        End Function

        ''' <summary>Adds a file under its own name (no folder), replacing an entry of that name.</summary>
        Public Sub Add(ByVal fileName As String)
            Dim sFile As String = C1ZipFile.PercorsoLocale(fileName)
            Dim sNome As String = Path.GetFileName(sFile)
            Using fs As New FileStream(oZip.Percorso, FileMode.Open, FileAccess.ReadWrite)
                Using za As New ZipArchive(fs, ZipArchiveMode.Update)
                    Dim vecchia As ZipArchiveEntry = za.GetEntry(sNome)
                    If vecchia IsNot Nothing Then vecchia.Delete()
                    Dim ze As ZipArchiveEntry = za.CreateEntry(sNome, CompressionLevel.Optimal)
                    ze.LastWriteTime = File.GetLastWriteTime(sFile)
                    Using src As New FileStream(sFile, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                        Using dst As Stream = ze.Open()
                            src.CopyTo(dst)
                        End Using
                    End Using
                End Using
            End Using
            Ricarica()
        End Sub

        ''' <summary>Extracts an entry into the archive's folder (keeping the entry's subfolders), overwriting.</summary>
        Public Sub Extract(ByVal fileName As String)
            Dim sCartella As String = Path.GetDirectoryName(Path.GetFullPath(oZip.Percorso))
            Using fs As New FileStream(oZip.Percorso, FileMode.Open, FileAccess.Read, FileShare.Read)
                Using za As New ZipArchive(fs, ZipArchiveMode.Read)
                    ' The caller names entries as Entries gives them.
                    Dim ze As ZipArchiveEntry = za.GetEntry(fileName)
                    If ze Is Nothing Then Throw New ArgumentException("Elemento non trovato nel file zip: " & fileName)
                    Dim sDest As String = Path.Combine(sCartella, C1ZipFile.PercorsoLocale(ze.FullName))
                    Directory.CreateDirectory(Path.GetDirectoryName(sDest))
                    ze.ExtractToFile(sDest, True)
                End Using
            End Using
        End Sub

        Friend Sub Ricarica()
            aEntries.Clear()
            Using fs As New FileStream(oZip.Percorso, FileMode.Open, FileAccess.Read, FileShare.Read)
                Using za As New ZipArchive(fs, ZipArchiveMode.Read)
                    For Each e As ZipArchiveEntry In za.Entries
                        ' Folder entries hold no file.
                        If e.FullName.EndsWith("/") OrElse e.FullName.EndsWith("\") Then Continue For
                        aEntries.Add(New C1ZipEntry(e.FullName))
                    Next
                End Using
            End Using
        End Sub

    End Class

End Namespace
