Imports Compona.Editors
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports C1.Win.C1TrueDBGrid
Imports Compona.CoreLib.Mail
Imports Compona.CoreLib.Network
Imports Dart.PowerTCP.Mail
Imports Dart.PowerTCP.Mail.Forms
Imports System.Connection.OverTime.NETConnection

Partial Public Class FrmDipContatori
    Inherits System.Windows.Forms.Form

#Region " Controlli "

#Region " Label "

#End Region

#Region " Edit "

#End Region

#End Region

End Class
