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
        Private ReadOnly sFileName As String
        Private ReadOnly aContent As Byte()

        Public Sub New(ByVal fileName As String)
            sFileName = fileName
            aContent = File.ReadAllBytes(fileName)
        End Sub

        ''' <summary>The path of the attached file.</summary>
        Public ReadOnly Property FileName() As String
            Get
                Return sFileName
            End Get
        End Property

        Friend Function ToAttachment() As System.Net.Mail.Attachment
            Dim name As String = sFileName.Substring(Math.Max(sFileName.LastIndexOf("\"c), sFileName.LastIndexOf("/"c)) + 1)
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
        Private oFrom As MailAddress = New MailAddress("")
        Private ReadOnly oTo As New MailAddressList
        Private ReadOnly oCC As New MailAddressList
        Private ReadOnly oBCC As New MailAddressList
        Private sSubject As String = ""
        Private sText As String = ""
        Private lPosition As Long
        Private ReadOnly oAttachments As New List(Of AttachmentStream)

        Public Property From() As MailAddress
            Get
                Return oFrom
            End Get
            Set(ByVal value As MailAddress)
                oFrom = value
            End Set
        End Property

        Public ReadOnly Property [To]() As MailAddressList
            Get
                Return oTo
            End Get
        End Property

        Public ReadOnly Property CC() As MailAddressList
            Get
                Return oCC
            End Get
        End Property

        Public ReadOnly Property BCC() As MailAddressList
            Get
                Return oBCC
            End Get
        End Property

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

        Public ReadOnly Property Attachments() As List(Of AttachmentStream)
            Get
                Return oAttachments
            End Get
        End Property

        Public Property Position() As Long
            Get
                Return lPosition
            End Get
            Set(ByVal value As Long)
                lPosition = value
            End Set
        End Property

        ''' <summary>A copy of the message, with its own address lists and attachment list.</summary>
        Public Function Clone() As MessageStream
            Dim c As New MessageStream
            c.From = oFrom
            For Each a As MailAddress In oTo : c.To.Add(a) : Next
            For Each a As MailAddress In oCC : c.CC.Add(a) : Next
            For Each a As MailAddress In oBCC : c.BCC.Add(a) : Next
            c.Subject = sSubject
            c.Text = sText
            c.Attachments.AddRange(oAttachments)
            c.Position = lPosition
            Return c
        End Function

        ''' <summary>The message holds no outside resource: closing rewinds it and keeps its content
        ''' (FrmInvioEMail sends a message after closing it).</summary>
        Public Sub Close()
            lPosition = 0
        End Sub

        Friend Function ToMailMessage() As System.Net.Mail.MailMessage
            Dim m As New System.Net.Mail.MailMessage
            If oFrom IsNot Nothing AndAlso oFrom.ToString() <> "" Then m.From = New System.Net.Mail.MailAddress(oFrom.ToString())
            For Each a As MailAddress In oTo : m.To.Add(New System.Net.Mail.MailAddress(a.ToString())) : Next
            For Each a As MailAddress In oCC : m.CC.Add(New System.Net.Mail.MailAddress(a.ToString())) : Next
            For Each a As MailAddress In oBCC : m.Bcc.Add(New System.Net.Mail.MailAddress(a.ToString())) : Next
            m.Subject = sSubject
            m.SubjectEncoding = System.Text.Encoding.UTF8
            m.Body = sText
            m.BodyEncoding = New System.Text.UTF8Encoding(False)
            For Each att As AttachmentStream In oAttachments
                m.Attachments.Add(att.ToAttachment())
            Next
            Return m
        End Function
    End Class

    ''' <summary>The server end of a connection.</summary>
    Public Class Connection
        Private ReadOnly oRemote As IPEndPoint

        Friend Sub New(ByVal remote As IPEndPoint)
            oRemote = remote
        End Sub

        Public ReadOnly Property RemoteEndPoint() As IPEndPoint
            Get
                Return oRemote
            End Get
        End Property
    End Class

    ''' <summary>Sends messages through an SMTP server (System.Net.Mail.SmtpClient).</summary>
    Public Class Smtp
        Inherits Component

        Private sServer As String = ""
        Private iServerPort As Integer = 25
        Private sUsername As String = ""
        Private sPassword As String = ""
        Private iTimeout As Integer = 30000
        Private oMailFrom As MailAddress
        Private oEditor As Object
        Private oConnection As Connection

        ''' <summary>Raised when a connection to the server opens and when it closes.</summary>
        Public Event ConnectedChangedEx As EventHandler

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Server() As String
            Get
                Return sServer
            End Get
            Set(ByVal value As String)
                sServer = If(value, "")
            End Set
        End Property

        Public Property ServerPort() As Integer
            Get
                Return iServerPort
            End Get
            Set(ByVal value As Integer)
                iServerPort = value
            End Set
        End Property

        Public Property Username() As String
            Get
                Return sUsername
            End Get
            Set(ByVal value As String)
                sUsername = If(value, "")
            End Set
        End Property

        Public Property Password() As String
            Get
                Return sPassword
            End Get
            Set(ByVal value As String)
                sPassword = If(value, "")
            End Set
        End Property

        ''' <summary>Milliseconds.</summary>
        Public Property Timeout() As Integer
            Get
                Return iTimeout
            End Get
            Set(ByVal value As Integer)
                iTimeout = value
            End Set
        End Property

        ''' <summary>Envelope sender; when Nothing the message's From is used.</summary>
        Public Property MailFrom() As MailAddress
            Get
                Return oMailFrom
            End Get
            Set(ByVal value As MailAddress)
                oMailFrom = value
            End Set
        End Property

        ''' <summary>Designer setting; kept only.</summary>
        Public Property Editor() As Object
            Get
                Return oEditor
            End Get
            Set(ByVal value As Object)
                oEditor = value
            End Set
        End Property

        Public ReadOnly Property Connected() As Boolean
            Get
                Return oConnection IsNot Nothing
            End Get
        End Property

        Public ReadOnly Property Connection() As Connection
            Get
                Return oConnection
            End Get
        End Property

        ''' <summary>Sends the message; throws on any failure.</summary>
        Public Sub Send(ByVal msg As MessageStream)
            Using m As System.Net.Mail.MailMessage = msg.ToMailMessage()
                If oMailFrom IsNot Nothing AndAlso oMailFrom.ToString() <> "" Then m.Sender = New System.Net.Mail.MailAddress(oMailFrom.ToString())
                Using client As New System.Net.Mail.SmtpClient(sServer, iServerPort)
                    client.DeliveryMethod = System.Net.Mail.SmtpDeliveryMethod.Network
                    client.Timeout = iTimeout
                    If sUsername <> "" Then client.Credentials = New NetworkCredential(sUsername, sPassword)
                    Dim remote As IPEndPoint = Nothing
                    Try
                        remote = New IPEndPoint(Dns.GetHostAddresses(sServer)(0), iServerPort)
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

        Private Sub SetConnection(ByVal c As Connection)
            If c Is Nothing AndAlso oConnection Is Nothing Then Exit Sub
            oConnection = c
            RaiseEvent ConnectedChangedEx(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
