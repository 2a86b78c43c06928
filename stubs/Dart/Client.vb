' Stand-in for what Dart PowerTCP's Ftp and Smtp components (Dart.PowerTCP) share: server and login settings, the open Connection.
Option Strict On

Imports System.ComponentModel
Imports System.Net

Namespace Global.Dart.PowerTCP

    ''' <summary>The server end of an open connection.</summary>
    Public Class Connection
        Friend Sub New(ByVal remote As IPEndPoint)
            RemoteEndPoint = remote
        End Sub

        Public ReadOnly Property RemoteEndPoint() As IPEndPoint
    End Class

    ''' <summary>A component that logs in to a server (Ftp, Smtp); a change of connection raises the component's connected event.</summary>
    Public MustInherit Class TcpComponent
        Inherits Component

        Private oConnection As Connection

        Public Property Server() As String = ""
        Public Property Username() As String = ""
        Public Property Password() As String = ""
        ''' <summary>Milliseconds.</summary>
        Public Property Timeout() As Integer = 30000
        ''' <summary>Designer setting; kept only.</summary>
        Public Property Editor() As Object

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

        ''' <summary>Opens (c) or closes (Nothing) the connection.</summary>
        Protected Sub SetConnection(ByVal c As Connection)
            If c Is Nothing AndAlso oConnection Is Nothing Then Exit Sub
            oConnection = c
            OnConnectedChanged()
        End Sub

        Protected MustOverride Sub OnConnectedChanged()

        Protected Function Credentials() As NetworkCredential
            Return New NetworkCredential(If(Username, ""), If(Password, ""))
        End Function
    End Class

End Namespace
