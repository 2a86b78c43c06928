' Stand-in for Dart PowerTCP Ftp (Dart.PowerTCP.Ftp): Ftp with Get/Put, progress, trace, connected and busy events; transfers are handed on to System.Net.FtpWebRequest.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.IO
Imports System.Net

Namespace Global.Dart.PowerTCP.Ftp

    Public Enum FileType
        Binary
    End Enum

    Public Enum FtpFileStatus
        Starting
        InProgress
        Completed
    End Enum

    ''' <summary>One line of the conversation with the server: a command sent or a reply received.</summary>
    Public Class Segment
        Private ReadOnly sText As String

        Friend Sub New(ByVal sent As Boolean, ByVal text As String)
            Me.Sent = sent
            sText = text
        End Sub

        Public ReadOnly Property Sent() As Boolean

        Public Overrides Function ToString() As String
            Return sText
        End Function
    End Class

    Public Class SegmentEventArgs
        Inherits EventArgs

        Friend Sub New(ByVal segment As Segment)
            Me.Segment = segment
        End Sub

        Public ReadOnly Property Segment() As Segment
    End Class

    ''' <summary>Progress of a Get/Put: which file of how many, and the bytes of the current file when it was raised.</summary>
    Public Class FtpProgressEventArgs
        Inherits EventArgs

        Friend Sub New(ByVal status As FtpFileStatus, ByVal currentFile As Integer, ByVal totalFiles As Integer, ByVal file As FtpFile)
            Me.Status = status
            Me.CurrentFile = currentFile
            Me.TotalFiles = totalFiles
            Count = file.Count
            Length = file.Length
            Position = file.Position
        End Sub

        Public ReadOnly Property Status() As FtpFileStatus
        ''' <summary>1 for the first file.</summary>
        Public ReadOnly Property CurrentFile() As Integer
        Public ReadOnly Property TotalFiles() As Integer
        ''' <summary>Bytes of the current file moved so far.</summary>
        Public ReadOnly Property Count() As Long
        Public ReadOnly Property Length() As Long
        Public ReadOnly Property Position() As Long
    End Class

    ''' <summary>The outcome of one file of a Get/Put. Count is -1 for a file not reached (transfer aborted).</summary>
    Public Class FtpFile
        Friend ReadOnly LocalFileName As String

        Friend Sub New(ByVal remoteFileName As String, ByVal localFileName As String)
            Me.RemoteFileName = remoteFileName
            Me.LocalFileName = localFileName
        End Sub

        Public ReadOnly Property RemoteFileName() As String
        Public Property Length() As Long
        Public Property Position() As Long
        Public Property Count() As Long = -1
        ''' <summary>The error that stopped this file, or Nothing.</summary>
        Public Property Exception() As System.Exception
    End Class

    ''' <summary>FTP client: Put uploads the local files matching a pattern, Get downloads the remote ones.</summary>
    Public Class Ftp
        Inherits TcpComponent

        Public ServerPort As String = "21"
        Public Passive As Boolean = True
        Public FileType As FileType = Dart.PowerTCP.Ftp.FileType.Binary
        ''' <summary>When True, the form's messages are handled during a transfer (so AbortTransfer can be clicked).</summary>
        Public DoEvents As Boolean
        ''' <summary>Designer setting; kept only (FtpWebRequest picks its own data port).</summary>
        Public ClientDataPort As String = ""

        Private bBusy As Boolean
        Private bAbort As Boolean
        Private ReadOnly sGroup As String = Guid.NewGuid().ToString()

        Public Event Progress(ByVal sender As Object, ByVal e As FtpProgressEventArgs)
        Public Event ConnectedChanged(ByVal sender As Object, ByVal e As EventArgs)
        Public Event Trace(ByVal sender As Object, ByVal e As SegmentEventArgs)
        Public Event BusyChanged(ByVal sender As Object, ByVal e As EventArgs)

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>True while a Get or Put runs.</summary>
        Public ReadOnly Property Busy() As Boolean
            Get
                Return bBusy
            End Get
        End Property

        ''' <summary>Uploads the files of localDir matching pattern into remoteDir (with subfolders if recursive).</summary>
        Public Function Put(ByVal localDir As String, ByVal pattern As String, ByVal remoteDir As String, ByVal recursive As Boolean) As FtpFile()
            Return Run(localDir, True, Sub(sLocal, files) ListLocal(sLocal, pattern, recursive, remoteDir, files))
        End Function

        ''' <summary>Downloads the files of remoteDir matching pattern into localDir (with subfolders if recursive).</summary>
        Public Function [Get](ByVal remoteDir As String, ByVal pattern As String, ByVal localDir As String, ByVal recursive As Boolean) As FtpFile()
            Return Run(localDir, False, Sub(sLocal, files) ListRemote(remoteDir, pattern, recursive, sLocal, files))
        End Function

        ''' <summary>Stops the running Get/Put after the current block; the files not reached keep Count -1.</summary>
        Public Sub AbortTransfer()
            If bBusy Then bAbort = True
        End Sub

        ''' <summary>Closes the connections to the server.</summary>
        Public Sub Close()
            If Not Connected Then Exit Sub
            Try
                ServicePointManager.FindServicePoint(ServerUri("/")).CloseConnectionGroup(sGroup)
            Catch
            End Try
            SetConnection(Nothing)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                bAbort = bBusy
                Close()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Protected Overrides Sub OnConnectedChanged()
            RaiseEvent ConnectedChanged(Me, EventArgs.Empty)
        End Sub

        ' What Put and Get share: busy while running, log in, list the files (local folder given), move them one by one until aborted.
        Private Function Run(ByVal localDir As String, ByVal upload As Boolean, ByVal list As Action(Of String, List(Of FtpFile))) As FtpFile()
            Dim files As New List(Of FtpFile)
            SetBusy(True)
            Try
                Connect()
                Dim sLocal As String = LocalPath(localDir)
                If sLocal = "" Then sLocal = Directory.GetCurrentDirectory()
                list(sLocal, files)
                For i As Integer = 0 To files.Count - 1
                    If bAbort Then Exit For
                    Transfer(files(i), upload, i + 1, files.Count)
                Next
            Finally
                SetBusy(False)
            End Try
            Return files.ToArray()
        End Function

        ' Logs in (the first request opens the connection) and raises ConnectedChanged.
        Private Sub Connect()
            bAbort = False
            If Connected Then Exit Sub
            Dim r As FtpWebRequest = NewRequest("/", WebRequestMethods.Ftp.PrintWorkingDirectory, False)
            Using resp As FtpWebResponse = CType(r.GetResponse(), FtpWebResponse)
                SendTrace(False, resp.BannerMessage)
                SendTrace(True, "USER " & Username)
                SendTrace(True, "PASS " & Password)
                SendTrace(False, resp.WelcomeMessage)
                SendTrace(True, WebRequestMethods.Ftp.PrintWorkingDirectory)
                SendTrace(False, resp.StatusDescription)
            End Using
            Dim addr As IPAddress = IPAddress.None
            Try
                addr = Dns.GetHostAddresses(Server)(0)
            Catch
            End Try
            SetConnection(New Connection(New IPEndPoint(addr, CInt(ServerPort))))
        End Sub

        Private Sub Transfer(ByVal f As FtpFile, ByVal upload As Boolean, ByVal current As Integer, ByVal total As Integer)
            Try
                If upload Then
                    f.Length = New FileInfo(f.LocalFileName).Length
                Else
                    f.Length = RemoteSize(f.RemoteFileName)
                    Directory.CreateDirectory(Path.GetDirectoryName(f.LocalFileName))
                End If
                f.Count = 0
                f.Position = 0
                RaiseEvent Progress(Me, New FtpProgressEventArgs(FtpFileStatus.Starting, current, total, f))
                Dim r As FtpWebRequest = NewRequest(f.RemoteFileName, If(upload, WebRequestMethods.Ftp.UploadFile, WebRequestMethods.Ftp.DownloadFile))
                If upload Then
                    Using src As Stream = File.OpenRead(f.LocalFileName), dst As Stream = r.GetRequestStream()
                        Copy(src, dst, f, r, current, total)
                    End Using
                    If bAbort Then Exit Sub
                    Reply(r).Close()
                Else
                    Using resp As FtpWebResponse = Reply(r)
                        Using src As Stream = resp.GetResponseStream(), dst As Stream = File.Create(f.LocalFileName)
                            Copy(src, dst, f, r, current, total)
                        End Using
                        If bAbort Then Exit Sub
                    End Using
                    ' The server gave no size: the file is as long as what came.
                    If f.Length < 0 Then f.Length = f.Position
                End If
                RaiseEvent Progress(Me, New FtpProgressEventArgs(FtpFileStatus.Completed, current, total, f))
            Catch ex As Exception
                ' After an abort the failure is the abort itself: Position < Length tells it.
                If Not bAbort Then f.Exception = ex
            End Try
        End Sub

        Private Sub Copy(ByVal src As Stream, ByVal dst As Stream, ByVal f As FtpFile, ByVal r As FtpWebRequest, ByVal current As Integer, ByVal total As Integer)
            Dim buf(32767) As Byte
            Do
                If DoEvents Then System.Windows.Forms.Application.DoEvents()
                If bAbort Then
                    r.Abort()
                    Exit Sub
                End If
                Dim n As Integer = src.Read(buf, 0, buf.Length)
                If n <= 0 Then Exit Do
                dst.Write(buf, 0, n)
                f.Position += n
                f.Count += n
                RaiseEvent Progress(Me, New FtpProgressEventArgs(FtpFileStatus.InProgress, current, total, f))
            Loop
        End Sub

        ' Sends the request and traces the server's reply.
        Private Function Reply(ByVal r As FtpWebRequest) As FtpWebResponse
            Dim resp As FtpWebResponse = CType(r.GetResponse(), FtpWebResponse)
            SendTrace(False, resp.StatusDescription)
            Return resp
        End Function

        ' The size of a remote file (SIZE), or -1 when the server doesn't tell it.
        Private Function RemoteSize(ByVal remoteFile As String) As Long
            Try
                Using resp As FtpWebResponse = Reply(NewRequest(remoteFile, WebRequestMethods.Ftp.GetFileSize))
                    Return resp.ContentLength
                End Using
            Catch
                Return -1
            End Try
        End Function

        ' Adds the files of localDir matching pattern (with recursive, also those of its subfolders), making the remote folders they go to.
        Private Sub ListLocal(ByVal localDir As String, ByVal pattern As String, ByVal recursive As Boolean, ByVal remoteDir As String, ByVal files As List(Of FtpFile))
            Dim sBase As String = Path.GetFullPath(localDir).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
            Dim made As New List(Of String)
            For Each f As String In Directory.GetFiles(sBase, If(pattern = "", "*", pattern), If(recursive, SearchOption.AllDirectories, SearchOption.TopDirectoryOnly))
                Dim rel As String = f.Substring(sBase.Length).Replace(Path.DirectorySeparatorChar, "/"c)
                If rel.Contains("/") Then MakeRemoteDirs(RemoteJoin(remoteDir, rel.Substring(0, rel.LastIndexOf("/"c))), made)
                files.Add(New FtpFile(RemoteJoin(remoteDir, rel), f))
            Next
        End Sub

        ' Adds the files of remoteDir matching pattern; with recursive, also those of its subfolders.
        Private Sub ListRemote(ByVal remoteDir As String, ByVal pattern As String, ByVal recursive As Boolean, ByVal localDir As String, ByVal files As List(Of FtpFile))
            Dim names As New List(Of String)
            Dim dirs As New List(Of String)
            Dim method As String = If(recursive, WebRequestMethods.Ftp.ListDirectoryDetails, WebRequestMethods.Ftp.ListDirectory)
            Using resp As FtpWebResponse = CType(NewRequest(remoteDir, method).GetResponse(), FtpWebResponse)
                Using rd As New StreamReader(resp.GetResponseStream())
                    Dim line As String = rd.ReadLine()
                    While line IsNot Nothing
                        line = line.TrimEnd()
                        If line <> "" Then
                            If recursive Then
                                ' Unix listing: "drwxr-xr-x 1 o g 0 Jan 1 00:00 name"; DOS listing: "01-01-24 00:00AM <DIR> name".
                                Dim isDos As Boolean = Char.IsDigit(line(0))
                                Dim parts As String() = line.Split(New Char() {" "c}, If(isDos, 4, 9), StringSplitOptions.RemoveEmptyEntries)
                                Dim name As String = parts(parts.Length - 1).Trim()
                                Dim isDir As Boolean = If(isDos, parts.Length > 2 AndAlso parts(2) = "<DIR>", line.StartsWith("d"))
                                ' Lines that aren't entries ("total 12") are skipped.
                                If parts.Length = If(isDos, 4, 9) AndAlso name <> "." AndAlso name <> ".." Then
                                    If isDir Then dirs.Add(name) Else names.Add(name)
                                End If
                            Else
                                names.Add(line.Substring(line.LastIndexOf("/"c) + 1))
                            End If
                        End If
                        line = rd.ReadLine()
                    End While
                End Using
                ' Traced after the listing: the reply then says the transfer is complete.
                SendTrace(False, resp.StatusDescription)
            End Using
            For Each name As String In names
                If Matches(name, pattern) Then files.Add(New FtpFile(RemoteJoin(remoteDir, name), Path.Combine(localDir, name)))
            Next
            For Each d As String In dirs
                ListRemote(RemoteJoin(remoteDir, d), pattern, True, Path.Combine(localDir, d), files)
            Next
        End Sub

        ' Creates remoteDir and the folders above it that this Put hasn't made yet (existing folders are fine).
        Private Sub MakeRemoteDirs(ByVal remoteDir As String, ByVal made As List(Of String))
            Dim sPath As String = ""
            For Each part As String In remoteDir.Split("/"c)
                If part = "" Then
                    If sPath = "" Then sPath = If(remoteDir.StartsWith("/"), "/", "")
                    Continue For
                End If
                sPath = RemoteJoin(sPath, part)
                If made.Contains(sPath) Then Continue For
                made.Add(sPath)
                Try
                    Reply(NewRequest(sPath, WebRequestMethods.Ftp.MakeDirectory)).Close()
                Catch
                End Try
            Next
        End Sub

        Private Function NewRequest(ByVal remotePath As String, ByVal method As String, Optional ByVal bTrace As Boolean = True) As FtpWebRequest
            Dim oUri As Uri = ServerUri(remotePath)
            Dim r As FtpWebRequest = CType(WebRequest.Create(oUri), FtpWebRequest)
            r.Method = method
            r.Credentials = Credentials()
            r.UsePassive = Passive
            r.UseBinary = (FileType = Dart.PowerTCP.Ftp.FileType.Binary)
            r.Timeout = Timeout
            r.ReadWriteTimeout = Timeout
            r.KeepAlive = True
            r.ConnectionGroupName = sGroup
            r.Proxy = Nothing
            If bTrace Then SendTrace(True, method & " " & Uri.UnescapeDataString(oUri.AbsolutePath))
            Return r
        End Function

        Private Function ServerUri(ByVal remotePath As String) As Uri
            Dim p As String = If(remotePath, "").Replace("\"c, "/"c)
            If Not p.StartsWith("/") Then p = "/" & p
            Return New Uri("ftp://" & Server & ":" & CInt(ServerPort).ToString() & p)
        End Function

        Private Sub SetBusy(ByVal value As Boolean)
            bBusy = value
            RaiseEvent BusyChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub SendTrace(ByVal sent As Boolean, ByVal text As String)
            If text Is Nothing Then Exit Sub
            text = text.Trim()
            If text = "" Then Exit Sub
            RaiseEvent Trace(Me, New SegmentEventArgs(New Segment(sent, text)))
        End Sub

        Private Shared Function RemoteJoin(ByVal dir As String, ByVal name As String) As String
            dir = If(dir, "").Replace("\"c, "/"c)
            If dir = "" Then Return name
            Return dir.TrimEnd("/"c) & "/" & name
        End Function

        Private Shared Function LocalPath(ByVal p As String) As String
            p = If(p, "")
            If Path.DirectorySeparatorChar = "/"c Then p = p.Replace("\"c, "/"c)
            Return p
        End Function

        ' Windows-style wildcard ("*", "?"); "*.*" takes every name.
        Private Shared Function Matches(ByVal name As String, ByVal pattern As String) As Boolean
            If pattern = "" OrElse pattern = "*" OrElse pattern = "*.*" Then Return True
            Return LCase(name) Like LCase(pattern)
        End Function
    End Class

End Namespace
