Partial Class FrmInserimentoDomande
	Inherits System.Windows.Forms.Form

    Friend WithEvents daD_VisitaFiscale As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents btnContatori As System.Windows.Forms.Button
    Friend WithEvents TabPermesso As System.Windows.Forms.TabPage
    Friend WithEvents chkPermesso1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblTotaleP As System.Windows.Forms.Label
    Friend WithEvents lblAlleP As System.Windows.Forms.Label
    Friend WithEvents lblDalleP As System.Windows.Forms.Label
    Friend WithEvents lblGiornoP As System.Windows.Forms.Label
    Friend WithEvents editTotaleOreP_1 As C1.Win.C1Input.C1TextBox
    Friend WithEvents editAlleOreP_1 As C1.Win.C1Input.C1TextBox
    Friend WithEvents editDalleOreP_1 As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblPermesso1 As System.Windows.Forms.Label
    Friend WithEvents dtpGiornoP_1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblPermesso As System.Windows.Forms.Label
    Friend WithEvents cbPermesso1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbPermesso2 As System.Windows.Forms.ComboBox
    Friend WithEvents chkPermesso2 As System.Windows.Forms.CheckBox
    Friend WithEvents editTotaleOreP_2 As C1.Win.C1Input.C1TextBox
    Friend WithEvents editAlleOreP_2 As C1.Win.C1Input.C1TextBox
    Friend WithEvents editDalleOreP_2 As C1.Win.C1Input.C1TextBox
    Friend WithEvents dtpGiornoP_2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbPermesso3 As System.Windows.Forms.ComboBox
    Friend WithEvents chkPermesso3 As System.Windows.Forms.CheckBox
    Friend WithEvents editTotaleOreP_3 As C1.Win.C1Input.C1TextBox
    Friend WithEvents editAlleOreP_3 As C1.Win.C1Input.C1TextBox
    Friend WithEvents editDalleOreP_3 As C1.Win.C1Input.C1TextBox
    Friend WithEvents dtpGiornoP_3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbPermesso4 As System.Windows.Forms.ComboBox
    Friend WithEvents chkPermesso4 As System.Windows.Forms.CheckBox
    Friend WithEvents editTotaleOreP_4 As C1.Win.C1Input.C1TextBox
    Friend WithEvents editAlleOreP_4 As C1.Win.C1Input.C1TextBox
    Friend WithEvents editDalleOreP_4 As C1.Win.C1Input.C1TextBox
    Friend WithEvents dtpGiornoP_4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dcDBOverTimeLog As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dsD_VisitaFiscale As OverTime.NET.dsD_VisitaFiscale
End Class
