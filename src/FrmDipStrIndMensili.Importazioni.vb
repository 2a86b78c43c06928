Imports System.Data.OleDb
Imports Compona.Utility
Imports Compona.Utility.Collections
Imports Compona.Utility.FileBrowse
Imports Compona.Utility.Forms
Imports Compona.CommonControls
Imports C1.Win.C1TrueDBGrid.Design

Partial Public Class FrmDipStrIndMensili
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
