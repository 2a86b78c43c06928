Imports System.Collections.Generic
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Linq
Imports System.Text
Imports System.Threading
Imports CrystalDecisions.Shared
Imports Dart.PowerTCP.Mail

''' <summary>
''' A loopback SMTP server on 127.0.0.1:25 (the port the program fixes) for one test: it answers
''' 220/250/354/221 and keeps the envelope and the DATA of each mail; with sRifiutaRcpt it answers
''' RCPT TO with that reply instead. Each read times out after 20 s; Dispose stops it.
''' </summary>
Public Class ServerSmtpDiProva
    Implements IDisposable

    ''' <summary>
    ''' Filled on the server thread as commands arrive; the tests read them only after the client
    ''' has finished. Addresses keep the text after the command's colon, trimmed, so "MAIL
    ''' FROM:&lt;a@b&gt;" stores "&lt;a@b&gt;".
    ''' </summary>
    Public ReadOnly Mittenti As New List(Of String)
    Public ReadOnly Destinatari As New List(Of String)
    ''' <summary>
    ''' One entry per DATA command: the body lines joined with CRLF, without the closing dot line.
    ''' </summary>
    Public ReadOnly Posta As New List(Of String)
    ''' <summary>
    ''' Nothing means every RCPT TO is accepted; otherwise every RCPT TO gets this exact line as its
    ''' reply.
    ''' </summary>
    Private ReadOnly sRifiutaRcpt As String
    Private ReadOnly listener As TcpListener
    Private ReadOnly tServer As Thread

    Public Sub New(Optional ByVal sRifiutaRcpt As String = Nothing)
        Me.sRifiutaRcpt = sRifiutaRcpt
        listener = New TcpListener(IPAddress.Loopback, 25)
        ' ReuseAddress lets the next test bind port 25 again right after this one stops, while the
        ' closed connections may still hold the address.
        listener.Server.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, True)
        listener.Start()
        ' Background, so a thread still blocked in a client read cannot keep the test process
        ' alive.
        tServer = New Thread(AddressOf Servi) With {.IsBackground = True}
        tServer.Start()
    End Sub

    ''' <summary>
    ''' Serves one client at a time, in order, until the listener is stopped.
    ''' </summary>
    Private Sub Servi()
        Do
            Dim client As TcpClient
            Try
                ' Blocks until a client connects. Once Dispose stops the listener, this call
                ' throws and the thread ends.
                client = listener.AcceptTcpClient()
            Catch
                Exit Sub ' stopped
            End Try
            Try
                ' After 20000 ms without input, ReadLine throws; the Catch below ends that session
                ' and frees the loop for the next client.
                client.ReceiveTimeout = 20000
                Dim rd As New StreamReader(client.GetStream(), Encoding.ASCII)
                Dim wr As New StreamWriter(client.GetStream(), Encoding.ASCII) With {.AutoFlush = True, .NewLine = vbCrLf}
                wr.WriteLine("220 localhost SMTP di prova")
                Do
                    Dim sRiga = rd.ReadLine()
                    If sRiga Is Nothing Then Exit Do
                    ' Upper-cased only for matching; stored addresses keep the case of the
                    ' original line.
                    Dim sComando = sRiga.ToUpperInvariant()
                    If sComando.StartsWith("MAIL FROM:") Then
                        ' 10 is the length of "MAIL FROM:".
                        Mittenti.Add(sRiga.Substring(10).Trim())
                        wr.WriteLine("250 OK")
                    ElseIf sComando.StartsWith("RCPT TO:") AndAlso sRifiutaRcpt IsNot Nothing Then
                        ' Checked before the accepting branch, so a refused recipient is never
                        ' added to Destinatari.
                        wr.WriteLine(sRifiutaRcpt)
                    ElseIf sComando.StartsWith("RCPT TO:") Then
                        ' 8 is the length of "RCPT TO:".
                        Destinatari.Add(sRiga.Substring(8).Trim())
                        wr.WriteLine("250 OK")
                    ElseIf sComando = "DATA" Then
                        wr.WriteLine("354 Terminare con <CRLF>.<CRLF>")
                        Dim sb As New StringBuilder
                        Dim sDato = rd.ReadLine()
                        ' Stops at a line holding only a dot, or when the client closes.
                        ' Dot-stuffed lines are kept as received.
                        While sDato IsNot Nothing AndAlso sDato <> "."
                            sb.Append(sDato).Append(vbCrLf)
                            sDato = rd.ReadLine()
                        End While
                        ' Stored even when the stream ended before the dot, so a cut-off mail
                        ' still shows up in Posta.
                        Posta.Add(sb.ToString())
                        wr.WriteLine("250 OK")
                    ElseIf sComando = "QUIT" Then
                        wr.WriteLine("221 Arrivederci")
                        Exit Do
                    Else
                        wr.WriteLine("250 localhost") ' EHLO, HELO, RSET, NOOP
                    End If
                Loop
            Catch
                ' The client went away or a read timed out.
            Finally
                ' Each session's socket is closed whether it ended by QUIT, end of stream or an
                ' exception.
                client.Close()
            End Try
        Loop
    End Sub

    ''' <summary>
    ''' Stopping the listener makes the pending AcceptTcpClient throw. Join waits at most 5 s, so a
    ''' thread still inside a client read is left to run in the background.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        listener.Stop()
        tServer.Join(5000)
    End Sub
End Class

''' <summary>
''' A loopback FTP server on 127.0.0.1:21 (Debian's python3-pyftpdlib, anonymous with write access)
''' sharing the folder Radice, as App.config names the host 127.0.0.1 and the code the port 21.
''' </summary>
Public Class ServerFtpDiProva
    Implements IDisposable

    ''' <summary>
    ''' Root folder served over FTP; created here if it does not exist.
    ''' </summary>
    Public ReadOnly Radice As String
    Private ReadOnly oProcesso As Process

    Public Sub New(ByVal sRadice As String)
        Radice = sRadice
        Directory.CreateDirectory(Radice)
        ' Checked before launching, because a server already answering on 21 would make the wait
        ' loop below succeed at once against that other server.
        If PortaInUso() Then Throw New Exception("La porta 21 di 127.0.0.1 è già in uso: il server FTP di prova non può partire.")
        ' Uses the absolute path when present, otherwise relies on the PATH lookup.
        Dim sPython = If(File.Exists("/usr/bin/python3"), "/usr/bin/python3", "python3")
        ' pyftpdlib's options: -i interface, -p port, -w write access, -d served folder. The
        ' folder is quoted so a path with spaces stays one argument.
        Dim psi As New ProcessStartInfo(sPython, "-m pyftpdlib -i 127.0.0.1 -p 21 -w -d """ & Radice & """") With {
            .UseShellExecute = False, .RedirectStandardError = True, .RedirectStandardOutput = True}
        oProcesso = Process.Start(psi)
        ' The empty handlers and asynchronous reads keep draining both redirected pipes, so the
        ' child never blocks on a full output buffer.
        AddHandler oProcesso.ErrorDataReceived, Sub(s, e) Return
        AddHandler oProcesso.OutputDataReceived, Sub(s, e) Return
        oProcesso.BeginErrorReadLine()
        oProcesso.BeginOutputReadLine()
        ' Waits (at most 15 s) until the server takes connections.
        Dim dFine = Now.AddSeconds(15)
        ' Polls by connecting every 200 ms. It gives up after 15 s, or earlier if python has
        ' already exited, for example because the module is missing.
        While Not PortaInUso()
            If Now > dFine OrElse oProcesso.HasExited Then Throw New Exception("Il server FTP di prova non parte (python3-pyftpdlib installato?).")
            Thread.Sleep(200)
        End While
    End Sub

    ''' <summary>
    ''' A connection that succeeds is closed at once by Using; any connection error counts as "port
    ''' free".
    ''' </summary>
    Private Shared Function PortaInUso() As Boolean
        Try
            Using c As New TcpClient("127.0.0.1", 21)
                Return True
            End Using
        Catch
            Return False
        End Try
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Kills only a process still running, then waits at most 5 s so port 21 is free for the
        ' next test.
        If Not oProcesso.HasExited Then oProcesso.Kill()
        oProcesso.WaitForExit(5000)
    End Sub
End Class

''' <summary>E-mail, FTP, report preview and direct print.</summary>
Public Class PostaFtpStampaTests
    ''' <summary>
    ''' The exact text the form shows after a successful send; tests compare the collected messages
    ''' against it.
    ''' </summary>
    Private Const SUCCESSO_EMAIL As String = "L'e-mail è stata inviata con successo."

    ''' <summary>On each turn of FrmInvioEMail runs its next step (none while one runs), after the last one closes it;
    ''' the other forms (the editor) go to azioneAltre.</summary>
    Private Shared Sub PassiInvioEMail(ByVal gf As GestoreFinestre, ByVal azioneAltre As Action(Of Form), ByVal ParamArray aPassi() As Action(Of FrmInvioEMail))
        ' iPasso and bInCorso are captured by the lambda below and shared by every turn of this
        ' gf. With two steps, turn 1 runs step 0, turn 2 runs step 1 and turn 3 closes the form.
        Dim iPasso = 0
        Dim bInCorso = False
        gf.AzioneSuFinestra = Sub(f)
                                  If TypeOf f Is FrmInvioEMail Then
                                      ' While a posted step is still running, for example blocked
                                      ' in a modal editor, later turns skip the form, so one step
                                      ' is never posted twice.
                                      If bInCorso Then Return
                                      bInCorso = True
                                      ' Posted, not run in the timer's tick: a modal window opened by the step needs the ticks.
                                      f.BeginInvoke(New MethodInvoker(Sub()
                                                                          ' Once the steps are used up, every later turn calls
                                                                          ' Close.
                                                                          If iPasso < aPassi.Length Then aPassi(iPasso)(CType(f, FrmInvioEMail)) Else f.Close()
                                                                          ' Advanced after the step returns; a step that opens
                                                                          ' a modal window finishes only when that window
                                                                          ' closes.
                                                                          iPasso += 1
                                                                          bInCorso = False
                                                                      End Sub))
                                  ElseIf azioneAltre IsNot Nothing Then
                                      ' Other windows, such as the MessageEditorForm opened by
                                      ' Modifica or Nuovo, are handed to the caller's action when
                                      ' one is given.
                                      azioneAltre(f)
                                  End If
                              End Sub
    End Sub

    ''' <summary>Shows FrmInvioEMail with the message and flags a caller sets.</summary>
    Private Shared Sub MostraInvioEMail(ByVal gf As GestoreFinestre, ByVal frmNuovo As Func(Of FrmInvioEMail))
        ' ShowDialog blocks until a posted step closes the form; Dispose then releases it before
        ' Esegui returns.
        gf.Esegui(Sub()
                      Dim frm = frmNuovo()
                      frm.ShowDialog()
                      frm.Dispose()
                  End Sub)
    End Sub

    ''' <summary>
    ''' A fixed sender, one recipient, subject and body; callers add attachments to the returned
    ''' message.
    ''' </summary>
    Private Shared Function Messaggio(ByVal sA As String) As MessageStream
        Dim msg As New MessageStream
        msg.From = New MailAddress("overtime@localhost")
        msg.To.Add(New MailAddress(sA))
        msg.Subject = "Cartellino"
        msg.Text = "In allegato il cartellino."
        Return msg
    End Function

    ''' <summary>The mail's body and attachments go base64-encoded.</summary>
    Private Shared Function Base64(ByVal sTesto As String) As String
        ' Used with Contains on the raw mail text. This works only for short texts: longer base64
        ' is broken into lines of at most 76 characters in MIME bodies.
        Return Convert.ToBase64String(Encoding.UTF8.GetBytes(sTesto))
    End Function

    ''' <summary>
    ''' InviaEMail with its last argument False opens FrmInvioEMail. Step one clicks Modifica. The
    ''' editor records TextTo and the Enabled state of From and To, then changes To and Subject and
    ''' confirms. Step two sends. The next turn closes the form. The mail must go from the unchanged
    ''' sender to the edited recipient, with the edited subject.
    ''' </summary>
    <Fact>
    Public Sub InviaEMail_Manuale_ModificaEInvia_LaPostaArriva()
        Using cartella As New CartellaDiProva, smtp As New ServerSmtpDiProva
            Dim gf As New GestoreFinestre
            Dim bEsito As Boolean
            Dim sEditor As String = Nothing
            ' Modifica: InviaEMail lets To and Subject be changed, not From.
            PassiInvioEMail(gf, Sub(f)
                                    If TypeOf f Is MessageEditorForm Then
                                        Dim ed = CType(f, MessageEditorForm)
                                        ' Three values in one string;
                                        ' "mario.rossi@localhost|False|True" means From was locked
                                        ' and To editable.
                                        sEditor = ed.TextTo.Text & "|" & ed.TextFrom.Enabled & "|" & ed.TextTo.Enabled
                                        ed.TextTo.Text = "luca.bianchi@localhost"
                                        ed.TextSubject.Text = "Account web (corretto)"
                                        GestoreFinestre.Clicca(ed.ButtonOK)
                                    End If
                                End Sub,
                            Sub(frm) GestoreFinestre.Clicca(frm.btnModificaMsg),
                            Sub(frm) GestoreFinestre.Clicca(frm.btnInviaMsg))
            ' Runs inside gf so the form's turns, the editor and the message box are all handled
            ' before the result is read.
            gf.Esegui(Sub() bEsito = InviaEMail("Account web", "mario.rossi@localhost", "Utente: mrossi", False))
            Assert.True(bEsito)
            Assert.Equal("mario.rossi@localhost|False|True", sEditor)
            Assert.Equal({SUCCESSO_EMAIL}, gf.Messaggi.ToArray())
            ' Angle brackets appear because the server stores the text after the command's colon
            ' as sent.
            Assert.Equal({"<overtime@localhost>"}, smtp.Mittenti.ToArray())
            Assert.Equal({"<luca.bianchi@localhost>"}, smtp.Destinatari.ToArray())
            Assert.Contains("Subject: Account web (corretto)", smtp.Posta(0))
            Assert.Contains(Base64("Utente: mrossi"), smtp.Posta(0))
        End Using
    End Sub

    <Fact>
    Public Sub FrmInvioEMail_MessaggioConAllegato_LAllegatoArriva()
        Using cartella As New CartellaDiProva, smtp As New ServerSmtpDiProva
            ' The Scarico folder is written to without being created here, so it must already
            ' exist under Radice.
            Dim sAllegato = Path.Combine(cartella.Radice, "Scarico", "cartellino.txt")
            File.WriteAllText(sAllegato, "Cartellino di marzo")
            Dim msg = Messaggio("mario.rossi@localhost")
            msg.Attachments.Add(New AttachmentStream(sAllegato))
            Dim gf As New GestoreFinestre
            Dim sAllegatiMostrati As String = Nothing
            PassiInvioEMail(gf, Nothing, Sub(frm)
                                             ' The label lists attachment names, each followed by
                                             ' a semicolon, for example "cartellino.txt;".
                                             sAllegatiMostrati = frm.lblAllegato.Text
                                             GestoreFinestre.Clicca(frm.btnInviaMsg)
                                         End Sub)
            ' Modifica is enabled as well, but the only step clicks Invia.
            MostraInvioEMail(gf, Function() New FrmInvioEMail With {.Msg = msg, .bEnableInviaMsg = True, .bEnableModificaMsg = True})
            Assert.Equal("cartellino.txt;", sAllegatiMostrati)
            Assert.Equal({SUCCESSO_EMAIL}, gf.Messaggi.ToArray())
            Assert.Equal({"<mario.rossi@localhost>"}, smtp.Destinatari.ToArray())
            ' The file name appears in the attachment's MIME headers; its content is checked
            ' through its base64 form.
            Assert.Contains("cartellino.txt", smtp.Posta(0))
            Assert.Contains(Base64("Cartellino di marzo"), smtp.Posta(0))
        End Using
    End Sub

    <Fact>
    Public Sub FrmInvioEMail_Nuovo_ComponeEInvia()
        Using cartella As New CartellaDiProva, smtp As New ServerSmtpDiProva
            Dim gf As New GestoreFinestre
            ' Starts True, so the assertion can only pass if the step really read a disabled Invia
            ' button on the empty message.
            Dim bInviaPrima As Boolean = True
            PassiInvioEMail(gf, Sub(f)
                                    If TypeOf f Is MessageEditorForm Then
                                        Dim ed = CType(f, MessageEditorForm)
                                        ed.TextFrom.Text = "ufficio.presenze@localhost"
                                        ' Two addresses separated by "; " must become two RCPT TO
                                        ' commands, in this order.
                                        ed.TextTo.Text = "mario.rossi@localhost; luca.bianchi@localhost"
                                        ed.TextSubject.Text = "Riunione"
                                        ed.TextBody.Text = "Domani alle 10."
                                        GestoreFinestre.Clicca(ed.ButtonOK)
                                    End If
                                End Sub,
                            Sub(frm)
                                bInviaPrima = frm.btnInviaMsg.Enabled
                                GestoreFinestre.Clicca(frm.btnNuovoMsg)
                            End Sub,
                            Sub(frm) GestoreFinestre.Clicca(frm.btnInviaMsg))
            ' The bEditForm flags make From, To and Subject editable in the editor. In the
            ' InviaEMail case above, From stayed disabled.
            MostraInvioEMail(gf, Function() New FrmInvioEMail With {.Msg = New MessageStream, .bEnableNuovoMsg = True,
                                                                    .bEditForm_From = True, .bEditForm_To = True, .bEditForm_Subject = True})
            Assert.False(bInviaPrima)
            Assert.Equal({SUCCESSO_EMAIL}, gf.Messaggi.ToArray())
            Assert.Equal({"<ufficio.presenze@localhost>"}, smtp.Mittenti.ToArray())
            Assert.Equal({"<mario.rossi@localhost>", "<luca.bianchi@localhost>"}, smtp.Destinatari.ToArray())
            Assert.Contains(Base64("Domani alle 10."), smtp.Posta(0))
        End Using
    End Sub

    <Fact>
    Public Sub FrmInvioEMail_ServerAssente_MostraLErrore()
        Using cartella As New CartellaDiProva
            Dim gf As New GestoreFinestre
            PassiInvioEMail(gf, Nothing, Sub(frm) GestoreFinestre.Clicca(frm.btnInviaMsg))
            MostraInvioEMail(gf, Function() New FrmInvioEMail With {.Msg = Messaggio("mario.rossi@localhost"), .bEnableInviaMsg = True})
            ' Nothing listens on 127.0.0.1:25: the form shows the error of the send, not its success text.
            Assert.Single(gf.Messaggi)
            ' The wording of the error is not pinned down; only that it is non-empty and is not
            ' the success text.
            Assert.NotEqual(SUCCESSO_EMAIL, gf.Messaggi(0))
            Assert.NotEmpty(gf.Messaggi(0))
        End Using
    End Sub

    <Fact>
    Public Sub InviaEMail_Automatico_LaPostaArrivaAiDestinatari()
        Using cartella As New CartellaDiProva, smtp As New ServerSmtpDiProva
            Dim gf As New GestoreFinestre
            Dim bEsito As Boolean
            ' Last argument True: the send runs without the form, to both addresses separated by
            ' "; ".
            gf.Esegui(Sub() bEsito = InviaEMail("Comunicazione", "mario.rossi@localhost; luca.bianchi@localhost", "Testo della comunicazione", True))
            Assert.True(bEsito)
            ' A successful automatic send shows no message box.
            Assert.Empty(gf.Messaggi)
            Assert.Equal({"<overtime@localhost>"}, smtp.Mittenti.ToArray())
            Assert.Equal({"<mario.rossi@localhost>", "<luca.bianchi@localhost>"}, smtp.Destinatari.ToArray())
            Assert.Contains("Subject: Comunicazione", smtp.Posta(0))
        End Using
    End Sub

    <Fact>
    Public Sub InviaEMail_Automatico_ServerRifiuta_RestituisceFalse()
        ' Every recipient is refused with a 550 reply, so the client never reaches DATA.
        Using cartella As New CartellaDiProva, smtp As New ServerSmtpDiProva("550 5.1.1 Destinatario sconosciuto")
            Dim gf As New GestoreFinestre
            Dim bEsito As Boolean = True
            gf.Esegui(Sub() bEsito = InviaEMail("Comunicazione", "nessuno@localhost", "Testo", True))
            Assert.False(bEsito)
            ' The automatic failure is silent as well; the result is reported only through the
            ' Boolean.
            Assert.Empty(gf.Messaggi)
            ' No DATA was received, so Posta stays empty.
            Assert.Empty(smtp.Posta)
        End Using
    End Sub

    ''' <summary>Runs FrmWebPubblicazioneFTP as a user does (Avvia) with the fields its caller sets; returns its log text.</summary>
    Private Function EseguiFtp(ByVal gf As GestoreFinestre, ByVal sModalita As String, ByVal sWildCard As String, ByVal sRemoteDir As String,
                               ByVal aProgressi As List(Of Integer), ByVal aAvviaAbilitato As List(Of Boolean)) As String
        Dim sLog As String = Nothing
        gf.Esegui(Sub()
                      Dim frm As New FrmWebPubblicazioneFTP
                      ' Automatic start is off, so the transfer starts only on the btnAvvia click
                      ' below, after the handlers are attached.
                      frm.bAvvioAutomatico = False
                      frm.sModalita = sModalita
                      frm.slblTipoFile = "File:"
                      frm.slblTipoDirectory = "Directory:"
                      frm.bBtnCompattaDBVisible = False
                      frm.sWildCard = sWildCard
                      frm.sRemoteDir = sRemoteDir
                      frm.Show()
                      ' Records the progress bar at each Progress event; the PUT test expects the
                      ' value 2 among them, one step per file.
                      AddHandler frm.Ftp1.Progress, Sub(s, e) aProgressi.Add(frm.ProgressTotal.Value)
                      ' Records btnAvvia.Enabled at each BusyChanged; a transfer is expected to
                      ' give False while busy, then True when done.
                      AddHandler frm.Ftp1.BusyChanged, Sub(s, e) aAvviaAbilitato.Add(frm.btnAvvia.Enabled)
                      ' The log is read right after this call, so the transfer is expected to have
                      ' finished by the time Clicca returns.
                      GestoreFinestre.Clicca(frm.btnAvvia)
                      sLog = frm.txtLog.Text
                      frm.Close()
                      frm.Dispose()
                  End Sub)
        Return sLog
    End Function

    <Fact>
    Public Sub Ftp_PutDeiFileDellaWildcard_PoiGetComeImportaDati()
        ' The FTP root is the "ftp" folder inside the test folder.
        Using cartella As New CartellaDiProva, ftp As New ServerFtpDiProva(Path.Combine(cartella.Radice, "ftp"))
            Dim sPubblica = Path.Combine(cartella.Radice, "Server", "Pubblica")
            Directory.CreateDirectory(sPubblica)
            ' The two DBOverTimeT*.zip files match the wild card; altro.txt does not, which is why
            ' exactly 2 files are expected.
            File.WriteAllText(Path.Combine(sPubblica, "DBOverTimeT1.zip"), "primo")
            File.WriteAllText(Path.Combine(sPubblica, "DBOverTimeT2.zip"), "secondo")
            File.WriteAllText(Path.Combine(sPubblica, "altro.txt"), "non inviato")
            ' The remote folder of the preferences exists on the web server.
            Directory.CreateDirectory(Path.Combine(ftp.Radice, "OverTime"))
            Dim sFileLog = Path.Combine(Application.StartupPath, "PubFTP.log")
            ' The log file in the startup folder is appended to across runs; its length now is
            ' kept so that only this run's part is read later.
            Dim lLogPrima = If(File.Exists(sFileLog), New FileInfo(sFileLog).Length, 0)
            Dim gf As New GestoreFinestre
            Dim aProgressi As New List(Of Integer)
            Dim aAvvia As New List(Of Boolean)

            ' PUT: the files of the wild card go into the remote folder.
            Dim sLog = EseguiFtp(gf, "PUT", sDriveServer & sPathServer & "\Pubblica\DBOverTimeT*.zip", sPreferenzeUtente_Web_RemoteDir, aProgressi, aAvvia)
            Assert.Contains("Trasferiti con successo 2 files.", sLog)
            ' Sorted before comparing, because the order of Directory.GetFiles is not guaranteed.
            Assert.Equal({"DBOverTimeT1.zip", "DBOverTimeT2.zip"}, Directory.GetFiles(Path.Combine(ftp.Radice, "OverTime")).Select(Function(s) Path.GetFileName(s)).OrderBy(Function(s) s).ToArray())
            Assert.Equal("secondo", File.ReadAllText(Path.Combine(ftp.Radice, "OverTime", "DBOverTimeT2.zip")))
            Assert.Contains(2, aProgressi)
            ' Exactly two BusyChanged events for the PUT: busy, then idle with Avvia enabled
            ' again.
            Assert.Equal({False, True}, aAvvia.ToArray())
            Dim sTraccia = File.ReadAllText(sFileLog).Substring(CInt(lLogPrima))
            Assert.Contains("---> PASS ****", sTraccia)
            ' The trace shows the PASS command masked; the configured password must not appear
            ' anywhere in this run's part.
            Assert.DoesNotContain(sPreferenzeUtente_Web_Password, sTraccia)

            ' GET as FrmImportaDati sets it: remote path and pattern in sWildCard, local folder in sRemoteDir.
            sLog = EseguiFtp(gf, "GET", sPreferenzeUtente_Web_RemoteDir & "/DBOverTimeT*.zip", sDriveServer & sPathServer & "\Import", aProgressi, aAvvia)
            ' The same aProgressi and aAvvia lists keep growing during the GET and are not checked
            ' again.
            Assert.Contains("Trasferiti con successo 2 files.", sLog)
            ' The downloads land in the Server\Import folder with the same contents that were
            ' uploaded.
            Assert.Equal("primo", File.ReadAllText(Path.Combine(cartella.Radice, "Server", "Import", "DBOverTimeT1.zip")))
            Assert.Equal("secondo", File.ReadAllText(Path.Combine(cartella.Radice, "Server", "Import", "DBOverTimeT2.zip")))
            Assert.Empty(gf.Messaggi)
        End Using
    End Sub

    <Fact>
    Public Sub Ftp_CompattaDB_CompattaDBInfoBox()
        Using cartella As New CartellaDiProva
            ' sPathApplicazione is the working folder at the program's start: here the test's run folder.
            sPathApplicazione = Environment.CurrentDirectory
            ' sPathApplicazione is a shared global and stays set to this folder after the test
            ' ends.
            Dim sDb = "Database/DBInfoBox.mdb"
            ' One table with one row; after compacting, that row must still be readable.
            cartella.Esegui(sDb, "CREATE TABLE Info (ID INTEGER PRIMARY KEY, Testo TEXT); INSERT INTO Info (Testo) VALUES ('prova')")
            Dim gf As New GestoreFinestre
            gf.ConFinestra(Function() New FrmWebPubblicazioneFTP With {.bBtnCompattaDBVisible = True, .sModalita = "PUT"},
                           Sub(frm)
                               Assert.True(frm.btnCompattaDB.Visible)
                               ' The button is expected to show one confirmation message and
                               ' return before the window closes.
                               GestoreFinestre.Clicca(frm.btnCompattaDB)
                           End Sub)
            Assert.Equal({"Database compattato con successo."}, gf.Messaggi.ToArray())
            Assert.Equal("prova", cartella.Esegui(sDb, "SELECT Testo FROM Info"))
            ' No DBInfoBox2.mdb may be left in the Database folder after compacting.
            Assert.False(File.Exists(Path.Combine(cartella.Radice, "Database", "DBInfoBox2.mdb")))
        End Using
    End Sub

    <Fact>
    Public Sub Comunicazione_Anteprima_IlVisoreMostraIParametri()
        Using cartella As New CartellaDiProva
            Dim gf As New GestoreFinestre
            Dim sVisore As String = Nothing
            ' Catches the preview window, reads the viewer's first child control and closes the
            ' window, so Comunicazione_Anteprima can return.
            gf.AzioneSuFinestra = Sub(f)
                                      If TypeOf f Is FrmStampa Then
                                          ' This text is expected to hold the report path and one
                                          ' "name = value" line per parameter.
                                          sVisore = CType(f, FrmStampa).crViewer.Controls(0).Text
                                          f.Close()
                                      End If
                                  End Sub
            ' Last argument False selects the preview; the next test passes True to print without
            ' one.
            gf.Esegui(Sub() Comunicazione_Anteprima("Dipartimento di Medicina", "Rossi Mario", "15/03/2024", "Orario estivo", "Dal 1 luglio ...", False))
            Assert.Empty(gf.Messaggi)
            Assert.Contains("CRReports\CR_Comunicazione.rpt", sVisore)
            Assert.Contains("pNomeIstitutoDipartimento = Dipartimento di Medicina", sVisore)
            Assert.Contains("pNominativo = Rossi Mario", sVisore)
            Assert.Contains("pDataConsegna = 15/03/2024", sVisore)
            Assert.Contains("pOggetto = Orario estivo", sVisore)
            Assert.Contains("pTesto = Dal 1 luglio ...", sVisore)
        End Using
    End Sub

    <Fact>
    Public Sub Comunicazione_Stampa_StampaIParametriSenzaAnteprima()
        Using cartella As New CartellaDiProva
            Dim gf As New GestoreFinestre
            Dim bAnteprima = False
            ' OrElse keeps the flag True once any FrmStampa has been seen.
            gf.AzioneSuFinestra = Sub(f) bAnteprima = bAnteprima OrElse TypeOf f Is FrmStampa
            gf.Esegui(Sub() Comunicazione_Anteprima("Dipartimento di Medicina", "Rossi Mario", "15/03/2024", "Orario estivo", "Dal 1 luglio ...", True))
            Assert.Empty(gf.Messaggi)
            Assert.False(bAnteprima)
            ' Looks up the printed output by report name, without the .rpt extension.
            Dim sStampa = cartella.Stampato("CR_Comunicazione")
            Assert.Contains("pNominativo = Rossi Mario", sStampa)
            Assert.Contains("pOggetto = Orario estivo", sStampa)
        End Using
    End Sub

    <Fact>
    Public Sub FrmCentroStampa_ReportMancante_MostraLErrore()
        Using cartella As New CartellaDiProva
            ' Deleting the report file makes loading it fail.
            File.Delete(Path.Combine(cartella.Radice, "CRReports", "CR_VisitaFiscale.rpt"))
            ' CrystalDecisions' discrete parameter value, carrying the nominative.
            Dim dpv As New ParameterDiscreteValue With {.Value = "Rossi Mario"}
            Dim gf As New GestoreFinestre
            gf.Esegui(Sub()
                          Dim frm As New FrmCentroStampa
                          ' Each parameter goes in as an Object() pair of name and value inside
                          ' the ArrayList.
                          frm.Stampa("CR_VisitaFiscale.rpt", New ArrayList From {New Object() {"pNominativo", dpv}}, {"-1", "-1"}, PrintOnConfirmation.NoConfirm, 0, 0)
                          frm.Dispose()
                      End Sub)
            ' Exactly one message, which must begin with the fixed text; the rest of it is not
            ' checked.
            Assert.Single(gf.Messaggi)
            Assert.StartsWith("Impossibile caricare il report", gf.Messaggi(0))
        End Using
    End Sub
End Class
