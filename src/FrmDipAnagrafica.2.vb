Option Strict Off
Option Explicit On 

Imports C1.Win.C1TrueDBGrid

Partial Public Class FrmDipAnagrafica
	Inherits System.Windows.Forms.Form
	
	
End Class
