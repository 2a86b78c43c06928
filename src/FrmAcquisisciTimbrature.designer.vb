Imports System.Data.OleDb

Partial Class FrmAcquisisciTimbrature
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "


    Friend WithEvents lblDipendenteCorrente_Dettaglio As System.Windows.Forms.Label
	Friend WithEvents btnEsci As System.Windows.Forms.Button
	Friend WithEvents lblTotaleTimbAnalizzate As System.Windows.Forms.Label
	Friend WithEvents lblPercentualeErrori As System.Windows.Forms.Label
	Friend WithEvents daD_AnagAmm As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents editTotaleErrori As System.Windows.Forms.TextBox
	Friend WithEvents lblTotaleErrori As System.Windows.Forms.Label
	Friend WithEvents lblTotaleErroriCorretti As System.Windows.Forms.Label
	Friend WithEvents lblPercentualeErroriCorretti As System.Windows.Forms.Label
	Friend WithEvents editTotaleErroriNonCorretti As System.Windows.Forms.TextBox
	Friend WithEvents lblTotaleErroriNonCorretti As System.Windows.Forms.Label
	Friend WithEvents lblPercentualeErroriNonCorretti As System.Windows.Forms.Label
	Friend WithEvents editTotaleErroriCorretti As System.Windows.Forms.TextBox
	Friend WithEvents lblTempoImportazione As System.Windows.Forms.Label
	Friend WithEvents editTotaleTimbAnalizzate As System.Windows.Forms.TextBox
	Friend WithEvents editTempoElaborazione As System.Windows.Forms.TextBox
	Friend WithEvents editTotaleErroriFormali As System.Windows.Forms.TextBox
	Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
	Friend WithEvents lblTotaleErroriFormali As System.Windows.Forms.Label
	Friend WithEvents lblTempoCompilazione As System.Windows.Forms.Label
	Friend WithEvents lblPercentualeErroriFormali As System.Windows.Forms.Label
	Friend WithEvents editTempoCompilazione As System.Windows.Forms.TextBox
	Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
	Friend WithEvents btnPresentiAssenti As System.Windows.Forms.Button
	Friend WithEvents TabGenerale As System.Windows.Forms.TabPage
	Friend WithEvents btnFirmeDimenticate As System.Windows.Forms.Button
	Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
	Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
	Friend WithEvents btnPubblicazioneWeb As System.Windows.Forms.Button
	Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
	Friend WithEvents TabContenitore As System.Windows.Forms.TabControl
	Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
	Friend WithEvents dcDBOverTimeLog As System.Data.OleDb.OleDbConnection
	Friend WithEvents TabStatistiche As System.Windows.Forms.TabPage
	Friend WithEvents dsD_Straordinario As dsD_Straordinario
	Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
	Friend WithEvents lblTempoElaborazione As System.Windows.Forms.Label
	Friend WithEvents daD_Straordinario As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
	Friend WithEvents dsD_AnagAmm As dsD_AnagAmm
	Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
	Friend WithEvents editTempoImportazione As System.Windows.Forms.TextBox
#End Region



End Class
