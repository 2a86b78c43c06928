Option Strict Off
Option Explicit On

Imports System.data


Imports C1.Win.C1TrueDBGrid
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports C1.Win.C1Input

Partial Public Class FrmDipSchemaLavoro
	Inherits System.Windows.Forms.Form
End Class
