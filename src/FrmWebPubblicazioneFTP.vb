' A form that copies files between a local folder and an FTP server through the Ftp1 component,
' uploading when sModalita is "PUT" and downloading otherwise. The caller fills the public fields
' before the form loads; Load copies them into the controls and, if bAvvioAutomatico is set,
' starts the transfer at once. btnAvvia validates the inputs, configures Ftp1, runs Put or Get,
' writes a summary to the log box and closes the connection. Ftp1's events drive the progress
' bars, the title bar, the start button and an appended trace file in the startup folder.
Imports Dart.PowerTCP.Ftp

Public Class FrmWebPubblicazioneFTP

#Region "Form_"
    ''' <summary>
    ''' Base window title, restored after every run and on every connection change.
    ''' </summary>
    Const APP_NAME As String = "Pubblicazione FTP"
    Const LOGFILE As Boolean = True
    ''' <summary>
    ''' "PUT" uploads; any other value, including Nothing, downloads.
    ''' </summary>
    Public sModalita As String
    ''' <summary>
    ''' When True, Load starts the transfer without waiting for a click.
    ''' </summary>
    Public bAvvioAutomatico As Boolean
    ''' <summary>
    ''' These fields are read only by GetSettings during Load, so they must be set before the form
    ''' is shown.
    ''' </summary>
    Public slblTipoFile As String
    Public slblTipoDirectory As String
    Public sWildCard As String
    Public sRemoteDir As String
    Public bBtnCompattaDBVisible As Boolean
#End Region

#Region " Form_Load "
    Private Sub FrmWebPubblicazioneFTP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' GetSettings has to run before the auto-start so the transfer reads filled controls.
        ClearLog()
        GetSettings()
        'initialize the application
        Me.Text = APP_NAME
        If bAvvioAutomatico Then btnAvvia_Click(sender, e)
    End Sub
#End Region

#Region " Form_Closing "
    Private Sub FrmWebPubblicazioneFTP_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Ftp1.Dispose()
    End Sub
#End Region

#Region " btnAnnulla_Click "
    Private Sub btnAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        ' Stops the running Put or Get; btnAvvia's handler then reports whatever ShowResults finds
        ' in the returned files.
        Ftp1.AbortTransfer()
    End Sub
#End Region

#Region " btnCompattaDB_Click "
    Private Sub btnCompattaDB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCompattaDB.Click
        ' Drops the last 3 characters of the application path. Example: "C:\App\Bin" becomes
        ' "C:\App\Database\DBInfoBox" (the folder named as the rest of the code names it).
        If ModFunzioniUtili.CompattaDataBase(sPathApplicazione.Substring(0, sPathApplicazione.Length - 3) & "Database\DBInfoBox", False) = True Then
            MessageBox.Show("Database compattato con successo.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
#End Region

#Region " btnAvvia_Click "
    Private Sub btnAvvia_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAvvia.Click
        ' Returns quietly when host or user is empty, so nothing is logged and no connection is
        ' made.
        If Not CheckSettings() Then Exit Sub
        SetProperties()
        Me.Text = APP_NAME & " [ Ricezione lista locale ... ]"
        Try
            ClearLog()
            AddLog("Ricezione lista locale ...")
            Dim Results As FtpFile()
            If sModalita = "PUT" Then
                ' The wildcard text supplies both the local path and the file mask; the remote
                ' folder and recursion come from their own controls.
                Results = Ftp1.Put(DartSampleUtils.GetPath(txtWildcard.Text), DartSampleUtils.GetFilename(txtWildcard.Text), txtRemoteDir.Text, chkRecursive.Checked)
            Else
                Results = Ftp1.Get(DartSampleUtils.GetPath(txtWildcard.Text), DartSampleUtils.GetFilename(txtWildcard.Text), txtRemoteDir.Text, chkRecursive.Checked)
            End If
            ' Logout is reached only when no exception was thrown; the connection check below
            ' covers the failure path.
            ShowResults(Results)
            Logout()
            AddLog("Processo completato.")
        Catch ex As System.Exception
            AddLog("ERRORE: " & ex.Message)
            Me.Text = APP_NAME
        End Try
        ' Reached after success or failure. Closes any connection still open and keeps the
        ' component usable for the next start if closing throws.
        If Ftp1.Connected Then
            Try
                Ftp1.Close()
            Catch
                Me.Text = APP_NAME
            End Try
        Else
            Me.Text = APP_NAME
        End If
        ' Bars are reset whether the run succeeded or failed.
        ProgressTotal.Value = 0
        ProgressCurrent.Value = 0
    End Sub
#End Region

#Region " ShowResults "
    ''' <summary>
    ''' Counts successes by starting from the total and subtracting each file that failed, was cut
    ''' short or has Count -1. Example: 5 results, one with an exception and one at Position 40 of
    ''' Length 100, leave FileCount 3 and log "2 were skipped". An empty array only logs that
    ''' nothing matched.
    ''' </summary>
    Private Function ShowResults(ByVal Results As FtpFile())
        Dim Interrupted As Boolean = False
        If Results.GetLength(0) = 0 Then
            AddLog("No matching files found.")
            Exit Function
        End If

        Dim FileCount As Long = Results.GetLength(0)
        For Each F As FtpFile In Results
            If Not F.Exception Is Nothing Then
                ' Line breaks are flattened so each failure stays on one log line.
                AddLog("File errore (" & F.RemoteFileName & "): " & Replace(F.Exception.Message, vbCrLf, " "))
                FileCount -= 1
            ElseIf F.Count = -1 Then
                Interrupted = True
                FileCount -= 1
            ElseIf F.Position <> F.Length Then
                AddLog("Trasferimento interrotto sul file " & F.RemoteFileName)
                Interrupted = True
                FileCount -= 1
            End If
        Next

        If Interrupted Then _
          AddLog("Trasferimento interrotto. " & CStr(Results.GetLength(0) - FileCount) & " were skipped.")

        AddLog("Trasferiti con successo " & FileCount.ToString & " files.")
    End Function

#End Region

#Region " CheckSettings "
    Private Function CheckSettings() As Boolean

        If txtHost.Text = "" Then Return False
        If txtUser.Text = "" Then Return False
        ' The default, all files in the startup folder, is written back into the text box so the
        ' transfer uses it.
        If txtWildcard.Text = "" Then txtWildcard.Text = System.Windows.Forms.Application.StartupPath & "\*.*"
        Return True

    End Function

#End Region

#Region " SetProperties "
    Private Sub SetProperties()

        Ftp1.Username = txtUser.Text
        Ftp1.Password = txtPass.Text

        Ftp1.ServerPort = txtPort.Text

        ' Carica dalle preferenze dell'utente

        Ftp1.Server = txtHost.Text


        ' Binary type sends the bytes unchanged, with no line-ending conversion.
        Ftp1.FileType = FileType.Binary
        Ftp1.DoEvents = True
        Ftp1.Passive = chkPassive.Checked
        Ftp1.Timeout = 30000

        ProgressTotal.Value = 0
        ProgressCurrent.Value = 0

    End Sub
#End Region

#Region " Logout "
    ''' <summary>
    ''' Closes only when still connected, so calling it after a dropped connection does nothing.
    ''' </summary>
    Private Function Logout()
        If Ftp1.Connected Then
            AddLog("Logging out ...")
            Ftp1.Close()
        End If
    End Function
#End Region

#Region " Ftp1_Progress "
    Private Sub Ftp1_Progress(ByVal sender As System.Object, ByVal e As Dart.PowerTCP.Ftp.FtpProgressEventArgs) Handles Ftp1.Progress

        Try

            ' Bars are updated only when the event gives a size, which keeps Maximum above zero;
            ' the Try below keeps a bad value from escaping the event.
            If e.Length > 0 Then 'Update progress bar.
                ProgressCurrent.Maximum = CInt(e.Length)
                ProgressCurrent.Value = CInt(e.Position)
            End If

            If e.TotalFiles > 0 Then
                ProgressTotal.Maximum = CInt(e.TotalFiles)
                ProgressTotal.Value = CInt(e.CurrentFile)
            End If

            ' Logs the total file count once, at the first file before any bytes and outside the
            ' in-progress status.
            If e.CurrentFile = 1 And e.Count = 0 And Not (e.Status = FtpFileStatus.InProgress) Then
                AddLog("Trasferiti " & e.TotalFiles.ToString & " files ...")
            End If

        Catch ex As Exception
            AddLog("ERRORE IN PROGRESS EVENT: " & ex.Message)
        End Try

    End Sub
#End Region

#Region " Ftp1_ConnectedChanged "
    Private Sub Ftp1_ConnectedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ftp1.ConnectedChanged
        ' The title is rebuilt from APP_NAME each time, so on disconnect it falls back to the
        ' plain name.
        Me.Text = APP_NAME
        If Ftp1.Connected Then
            Me.Text += " [ Connesso a "
            Me.Text += Ftp1.Connection.RemoteEndPoint.Address.ToString
            Me.Text += " ]"
            AddLog("Connesso a " & Ftp1.Connection.RemoteEndPoint.Address.ToString)
        End If
    End Sub

#End Region

#Region " Ftp1_Trace "
    Private Sub Ftp1_Trace(ByVal sender As System.Object, ByVal e As Dart.PowerTCP.Ftp.SegmentEventArgs) Handles Ftp1.Trace
        Dim sLog As String
        Dim sSegment As String = e.Segment.ToString
        ' The password in the sent PASS command is masked before it reaches the log file.
        If e.Segment.Sent AndAlso sSegment IsNot Nothing AndAlso sSegment.StartsWith("PASS ", StringComparison.OrdinalIgnoreCase) Then sSegment = "PASS ****"
        If e.Segment.Sent Then
            ' sLog starts as Nothing, which concatenates as empty; each segment gets its own line
            ' with an arrow for direction.
            sLog += vbCrLf & "---> " & sSegment
        Else
            sLog += vbCrLf & "<--- " & sSegment
        End If

        ' Up to 10 immediate attempts to open and append, for example while another handle holds
        ' the file; only the tenth failure shows a message box.
        Dim myRetries As Long = 10
        While myRetries > 0
            Try
                ' OpenOrCreate plus the seek to the end appends to the existing file. ASCII
                ' encoding turns non-ASCII characters into "?".
                Dim myStream As New System.IO.FileStream(System.Windows.Forms.Application.StartupPath & "\PubFTP.log", System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.ReadWrite)

                'con codifica ascii
                myStream.Seek(0, IO.SeekOrigin.End)
                myStream.Write(System.Text.Encoding.ASCII.GetBytes(sLog.ToCharArray), 0, System.Text.Encoding.ASCII.GetByteCount(sLog.ToCharArray))


                myStream.Close()
                myRetries = 0
            Catch ex As Exception
                myRetries -= 1
                If myRetries = 0 Then
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Errore sul Logfile")
                End If
            End Try
        End While

    End Sub
#End Region

#Region " Ftp1_BusyChanged "
    Private Sub Ftp1_BusyChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ftp1.BusyChanged
        ' Disabling the start button while busy stops a second transfer from starting over the
        ' first.
        btnAvvia.Enabled = Not Ftp1.Busy
        Me.MinimizeBox = Not Ftp1.Busy
    End Sub
#End Region

#Region " ClearLog_ "
    Private Sub ClearLog()
        txtLog.Clear()
    End Sub
#End Region

#Region " AddLog "
    ''' <summary>
    ''' Entries longer than one character get a trailing line break if missing. When the box would
    ''' pass 32767 characters it is emptied first: 32700 existing plus 100 new leaves just the 100.
    ''' </summary>
    Private Sub AddLog(ByVal Entry As String)
        ' Append the string to the debug TextBox.
        ' Limit total size to 32K.
        If Len(Entry) > 1 And Not Entry.Substring(Entry.Length - 2) = vbCrLf Then Entry += vbCrLf
        ' Guards calls arriving after the form has been disposed.
        If txtLog.IsDisposed Then Exit Sub
        With txtLog
            If Len(.Text) + Len(Entry) > 32767 Then .Text = ""
            .SelectionStart = Len(.Text)
            .AppendText(Entry)
        End With
    End Sub
#End Region

#Region "GetSettings"
    ''' <summary>
    ''' Passive mode, non-recursive transfer and port 21 are reset on every load; host, user and
    ''' password come from the shared preference values.
    ''' </summary>
    Private Sub GetSettings()
        Label1.Text = slblTipoFile
        Label2.Text = slblTipoDirectory
        btnCompattaDB.Visible = bBtnCompattaDBVisible
        chkPassive.Checked = True

        chkRecursive.Checked = False
        txtHost.Text = sPreferenzeUtente_Web_Host
        txtUser.Text = sPreferenzeUtente_Web_User
        txtPass.Text = sPreferenzeUtente_Web_Password
        txtPort.Text = "21"
        txtWildcard.Text = sWildCard
        txtRemoteDir.Text = sRemoteDir
    End Sub
#End Region
End Class
