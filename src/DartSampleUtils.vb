' Logs sent and received entries to an ASCII file, splits paths on either slash, keeps
' per-application values in the current user's registry, and formats transfer progress. The
' registry helpers all walk the same fixed chain of subkeys under HKEY_CURRENT_USER\SOFTWARE and
' create any missing level, even when only reading. The progress functions expect StartTime taken
' from DateTime.Now.Ticks, where 10,000,000 ticks make one second.
Imports Microsoft.Win32

Module DartSampleUtils

    Sub AddToDebugLog(ByVal Filename As String, ByVal Entry As String, ByVal Sent As Boolean)
        Dim retry As Long
        Dim s As String
        If Sent Then
            ' s starts as Nothing, which concatenation treats as empty, so each entry starts on a
            ' new line with an arrow showing its direction.
            s = s & vbNewLine & "---> "
        Else
            s = s & vbNewLine & "<--- "
        End If
        s = s & Entry

        ' The file gets up to ten opening attempts with no delay between them; only the tenth
        ' failure shows the last exception's message.
        retry = 10
        While retry > 0
            Try
                ' OpenOrCreate followed by a seek to the end appends to the file; ASCII encoding
                ' turns non-ASCII characters into '?'.
                Using stream As New IO.FileStream(Filename, IO.FileMode.OpenOrCreate, IO.FileAccess.ReadWrite)
                    stream.Seek(0, IO.SeekOrigin.End)
                    stream.Write(System.Text.Encoding.ASCII.GetBytes(s.ToCharArray), 0, System.Text.Encoding.ASCII.GetByteCount(s.ToCharArray))
                    stream.Close()
                End Using
                retry = 0
            Catch e As Exception
                retry = retry - 1
                If retry = 0 Then
                    Dim msg As String
                    msg = e.Message
                    MsgBox(msg, vbCritical, "Logfile Error")
                End If
            End Try
        End While

    End Sub

    Function GetFilename(ByVal Path As String) As String
        Dim filepos As Long
        Dim res As String
        filepos = InStrRev(Path, "\")
        Dim slashpos As Long
        slashpos = InStrRev(Path, "/")
        ' The later separator of either kind wins, so "a/b\c.txt" gives "c.txt"; with no separator
        ' InStrRev gives 0 and the whole string is returned.
        If slashpos > filepos Then filepos = slashpos
        res = Mid(Path, filepos + 1)
        Return res
    End Function

    Function GetPath(ByVal Path As String) As String
        Dim filepos As Long
        filepos = InStrRev(Path, "\")
        Dim slashpos As Long
        slashpos = InStrRev(Path, "/")
        If slashpos > filepos Then filepos = slashpos
        ' The trailing separator is kept, so "C:\dir\f.txt" gives "C:\dir\"; a path with no
        ' separator gives an empty string.
        Return Path.Substring(0, filepos)
    End Function

    Sub SaveDartSampleSetting(ByVal APP_NAME As String, ByVal Keyname As String, ByVal Value As String)
        Try
            ' Using disposes all four keys; any registry error is silently ignored, so a failed
            ' save leaves no trace.
            Using sw_key As RegistryKey = Registry.CurrentUser.CreateSubKey("SOFTWARE"), co_key As RegistryKey = sw_key.CreateSubKey("FENMEBEX Informatica"), ap_key As RegistryKey = co_key.CreateSubKey("Applicazioni"), dart_key As RegistryKey = ap_key.CreateSubKey(APP_NAME)
                dart_key.SetValue(Keyname, Value)
            End Using
        Catch
        End Try
    End Sub

    Sub SaveDartSampleSettingAsObject(ByVal APP_NAME As String, ByVal Keyname As String, ByVal Value As Object)
        Try
            Using sw_key As RegistryKey = Registry.CurrentUser.CreateSubKey("SOFTWARE"), co_key As RegistryKey = sw_key.CreateSubKey("FENMEBEX Informatica"), ap_key As RegistryKey = co_key.CreateSubKey("Applicazioni"), dart_key As RegistryKey = ap_key.CreateSubKey(APP_NAME)
                dart_key.SetValue(Keyname, Value)
            End Using
        Catch
        End Try
    End Sub

    Function GetDartSampleSettingAsObject(ByVal APP_NAME As String, ByVal Keyname As String, Optional ByVal DefVal As Object = 1) As Object
        Try
            Using sw_key As RegistryKey = Registry.CurrentUser.CreateSubKey("SOFTWARE"), co_key As RegistryKey = sw_key.CreateSubKey("FENMEBEX Informatica"), ap_key As RegistryKey = co_key.CreateSubKey("Applicazioni"), dart_key As RegistryKey = ap_key.CreateSubKey(APP_NAME)
                ' A missing value returns DefVal, as does any exception caught below.
                Return dart_key.GetValue(Keyname, DefVal)
            End Using
        Catch
            Return DefVal
        End Try
    End Function

    Function GetDartSampleSetting(ByVal APP_NAME As String, ByVal Keyname As String, Optional ByVal DefVal As String = "") As String
        Try
            Using sw_key As RegistryKey = Registry.CurrentUser.CreateSubKey("SOFTWARE"), co_key As RegistryKey = sw_key.CreateSubKey("FENMEBEX Informatica"), ap_key As RegistryKey = co_key.CreateSubKey("Applicazioni"), dart_key As RegistryKey = ap_key.CreateSubKey(APP_NAME)
                Return dart_key.GetValue(Keyname, DefVal)
            End Using
        Catch
            Return DefVal
        End Try
    End Function

    Function GetTimeRemaining(ByVal StartTime As Long, ByVal Count As Long, ByVal Size As Long) As String
        ' A Size below 1 means the total is unknown, so no estimate is shown.
        If Size < 1 Then Return ""

        Dim delta As Long
        Dim Speed As Long
        Dim Remain As Long
        Dim Current As Long
        delta = DateTime.Now.Ticks - StartTime

        If delta < 1 Then Return "" ' exit if not started yet/too fast

        ' Gives bytes per second, rounded to a Long: 5,000,000 bytes over 20,000,000 ticks (2 s)
        ' gives 2,500,000.
        Speed = Count * 10000000 / delta
        If Speed < 1 Then Return ""
        Remain = Size - Count
        ' Seconds left: with 10,000,000 bytes remaining at that speed, Current is 4, giving "4
        ' Seconds".
        Current = Remain / Speed
        If Current < 0 Then Current = 0

        ' Above 3600 seconds hours are shown, above 60 minutes; 4000 seconds gives "1 Hours".
        If Current > 3600 Then
            Return Format(Current / 3600, "0") & " Hours"
        Else
            If Current > 60 Then
                Return Format(Current / 60, "0") & " Minutes"
            Else
                Return Format(Current, "0") & " Seconds"
            End If
        End If
    End Function

    Function GetPercentage(ByVal Count As Long, ByVal Size As Long) As Long
        If Size > 0 Then
            ' 250 of 1000 gives 25; a Size of 0 or less falls through and returns the default 0.
            Return Count * 100 / Size
        End If
    End Function

    Function GetTransferRate(ByVal StartTime As Long, ByVal Count As Long) As String
        If StartTime < 0 Then Return ""
        Dim delta As Long
        Dim Speed As Long
        delta = DateTime.Now.Ticks - StartTime
        ' When no time has passed, Speed stays 0 and an empty string is returned.
        If delta > 0 Then
            Speed = Count * 10000000 / delta
        End If

        If Speed > 0 Then
            ' Above 1,048,576 bytes per second the rate is shown in MBps; between 1001 and that it
            ' is divided by 1024, so 2048 gives "2.0 KBps".
            If Speed > 1024 * 1024 Then
                Return Format(Speed / (1024 * 1024), "0.0") & " MBps"
            Else
                If Speed > 1000 Then
                    Return Format(Speed / (1024), "0.0") & " KBps"
                Else
                    Return Speed & " Bps"
                End If
            End If
        End If

        Return ""
    End Function
End Module
