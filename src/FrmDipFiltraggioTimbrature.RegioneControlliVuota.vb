Imports System.Data.OleDb
Imports C1.Win.C1TrueDBGrid

Partial Public Class FrmDipFiltraggioTimbrature
    Inherits System.Windows.Forms.Form

#Region " Controlli e Variabili Generate dalla Struttura "

#End Region


End Class
