#Region " Imports "

Imports System.Data.OleDb
Imports NETCompo
Imports TorleRo.Cube.Utility

#End Region

Partial Public Class FrmDipContatori

#Region " Dichiarazioni "

	Inherits System.Windows.Forms.Form

#End Region

End Class
