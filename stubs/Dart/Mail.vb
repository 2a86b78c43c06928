' Stand-in for Dart PowerTCP Mail (Dart.PowerTCP.Mail): Smtp, MessageStream, MailAddress, attachments; sending is handed on to System.Net.Mail.SmtpClient.
Option Strict On

Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.IO
Imports System.Net

Namespace Global.Dart.PowerTCP.Mail

    ''' <summary>An e-mail address as written, e.g. "mario@example.it" or "Mario Rossi &lt;mario@example.it&gt;".</summary>
    Public Class MailAddress
        Private ReadOnly sAddress As String

        Public Sub New(ByVal address As String)
            sAddress = If(address, "")
        End Sub

        Public Overrides Function ToString() As String
            Return sAddress
        End Function
    End Class

    ''' <summary>A list of addresses; ToString gives them separated by ", ".</summary>
    Public Class MailAddressList
        Inherits Collection(Of MailAddress)

        Public Overrides Function ToString() As String
            Dim parts As New List(Of String)
            For Each a As MailAddress In Me
                parts.Add(a.ToString())
            Next
            Return String.Join(", ", parts.ToArray())
        End Function
    End Class

    ''' <summary>A file attached to a message: its content is read when it is attached.</summary>
    Public Class AttachmentStream
        Private ReadOnly aContent As Byte()

        Public Sub New(ByVal fileName As String)
            Me.FileName = fileName
            aContent = File.ReadAllBytes(fileName)
        End Sub

        ''' <summary>The path of the attached file.</summary>
        Public ReadOnly Property FileName() As String

        Friend Function ToAttachment() As System.Net.Mail.Attachment
            Dim name As String = FileName.Substring(Math.Max(FileName.LastIndexOf("\"c), FileName.LastIndexOf("/"c)) + 1)
            Return New System.Net.Mail.Attachment(New MemoryStream(aContent), name)
        End Function
    End Class

    Public Class MimeAttachmentStream
        Inherits AttachmentStream

        Public Sub New(ByVal fileName As String)
            MyBase.New(fileName)
        End Sub
    End Class

    ''' <summary>A message: sender, recipients, subject, body text and attachments.</summary>
    Public Class MessageStream
        Private sSubject As String = ""
        Private sText As String = ""

        Public Property From() As MailAddress = New MailAddress("")
        Public ReadOnly Property [To]() As New MailAddressList
        Public ReadOnly Property CC() As New MailAddressList
        Public ReadOnly Property BCC() As New MailAddressList
        Public ReadOnly Property Attachments() As New List(Of AttachmentStream)
        Public Property Position() As Long

        Public Property Subject() As String
            Get
                Return sSubject
            End Get
            Set(ByVal value As String)
                sSubject = If(value, "")
            End Set
        End Property

        ''' <summary>The body of the message.</summary>
        Public Property Text() As String
            Get
                Return sText
            End Get
            Set(ByVal value As String)
                sText = If(value, "")
            End Set
        End Property

        ''' <summary>A copy of the message, with its own address lists and attachment list.</summary>
        Public Function Clone() As MessageStream
            Dim c As New MessageStream
            c.From = From
            For Each a As MailAddress In [To] : c.To.Add(a) : Next
            For Each a As MailAddress In CC : c.CC.Add(a) : Next
            For Each a As MailAddress In BCC : c.BCC.Add(a) : Next
            c.Subject = sSubject
            c.Text = sText
            c.Attachments.AddRange(Attachments)
            c.Position = Position
            Return c
        End Function

        ''' <summary>The message holds no outside resource: closing rewinds it and keeps its content
        ''' (FrmInvioEMail sends a message after closing it).</summary>
        Public Sub Close()
            Position = 0
        End Sub

        Friend Function ToMailMessage() As System.Net.Mail.MailMessage
            Dim m As New System.Net.Mail.MailMessage
            If From IsNot Nothing AndAlso From.ToString() <> "" Then m.From = New System.Net.Mail.MailAddress(From.ToString())
            For Each a As MailAddress In [To] : m.To.Add(New System.Net.Mail.MailAddress(a.ToString())) : Next
            For Each a As MailAddress In CC : m.CC.Add(New System.Net.Mail.MailAddress(a.ToString())) : Next
            For Each a As MailAddress In BCC : m.Bcc.Add(New System.Net.Mail.MailAddress(a.ToString())) : Next
            m.Subject = sSubject
            m.SubjectEncoding = System.Text.Encoding.UTF8
            m.Body = sText
            m.BodyEncoding = New System.Text.UTF8Encoding(False)
            For Each att As AttachmentStream In Attachments
                m.Attachments.Add(att.ToAttachment())
            Next
            Return m
        End Function
    End Class

    ''' <summary>Sends messages through an SMTP server (System.Net.Mail.SmtpClient).</summary>
    Public Class Smtp
        Inherits TcpComponent

        Public Property ServerPort() As Integer = 25
        ''' <summary>Envelope sender; when Nothing the message's From is used.</summary>
        Public Property MailFrom() As MailAddress

        ''' <summary>Raised when a connection to the server opens and when it closes.</summary>
        Public Event ConnectedChangedEx As EventHandler

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>Sends the message; throws on any failure.</summary>
        Public Sub Send(ByVal msg As MessageStream)
            Dim sServer As String = If(Server, "")
            Using m As System.Net.Mail.MailMessage = msg.ToMailMessage()
                If MailFrom IsNot Nothing AndAlso MailFrom.ToString() <> "" Then m.Sender = New System.Net.Mail.MailAddress(MailFrom.ToString())
                Using client As New System.Net.Mail.SmtpClient(sServer, ServerPort)
                    client.DeliveryMethod = System.Net.Mail.SmtpDeliveryMethod.Network
                    client.Timeout = Timeout
                    If Username <> "" Then client.Credentials = Credentials()
                    Dim remote As IPEndPoint = Nothing
                    Try
                        remote = New IPEndPoint(Dns.GetHostAddresses(sServer)(0), ServerPort)
                    Catch
                        ' The host can't be resolved: SmtpClient reports it below.
                    End Try
                    If remote IsNot Nothing Then SetConnection(New Connection(remote))
                    Try
                        client.Send(m)
                    Finally
                        SetConnection(Nothing)
                    End Try
                End Using
            End Using
        End Sub

        Public Sub Close()
            SetConnection(Nothing)
        End Sub

        Protected Overrides Sub OnConnectedChanged()
            RaiseEvent ConnectedChangedEx(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
