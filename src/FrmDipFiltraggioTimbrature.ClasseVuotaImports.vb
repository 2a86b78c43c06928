#Region " Imports "

Imports System.Data.OleDb

Imports C1.Win.C1TrueDBGrid

#End Region

Partial Public Class FrmDipFiltraggioTimbrature
    Inherits System.Windows.Forms.Form

End Class
