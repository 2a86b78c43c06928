Partial Class FrmDipContatori
    Inherits System.Windows.Forms.Form

    Friend WithEvents lvRiepContatori As System.Windows.Forms.ListView
    Friend WithEvents lvRiepContatori_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvRiepContatori_Validita As System.Windows.Forms.ColumnHeader
    Friend WithEvents editID As System.Windows.Forms.TextBox
    Friend WithEvents editDatiDipendente As System.Windows.Forms.TextBox
    Friend WithEvents editIDDipendente As System.Windows.Forms.TextBox
    Friend WithEvents lblIDDipendente As System.Windows.Forms.Label
    Friend WithEvents dtpValido_Al As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpValido_Dal As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblContatoriValidita As System.Windows.Forms.Label
    Friend WithEvents nudPR_InfermitaConiuge_Sto As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudPR_InfermitaConiuge_Ist As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudCOAC_Ist As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudCORX_Inizio As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudCOA_Inizio As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFSAC_Inizio As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudCOAC_Inizio As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblInstestazione_FerieInizio As System.Windows.Forms.Label
    Friend WithEvents nudCOAP_Inizio As System.Windows.Forms.NumericUpDown
    Friend WithEvents editPR_NascPerso_Residuo As System.Windows.Forms.TextBox
    Friend WithEvents editPR_ConcEsame_Residuo As System.Windows.Forms.TextBox
    Friend WithEvents editPR_InfermitaConiuge_Presi As System.Windows.Forms.TextBox
    Friend WithEvents editPR_InfermitaConiuge_Residuo As System.Windows.Forms.TextBox
    Friend WithEvents editRecupero_Inizio As C1.Win.C1Input.C1TextBox
    Friend WithEvents editRecupero_Maturato As C1.Win.C1Input.C1TextBox
    Friend WithEvents editOreDaDare_Inizio As C1.Win.C1Input.C1TextBox
    Friend WithEvents editOreDaDare_Maturato As C1.Win.C1Input.C1TextBox
    Friend WithEvents editRecupero_PresoCNG As System.Windows.Forms.TextBox
    Friend WithEvents lblIntestazione_RecuperiPresoCNG As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents daD_Cartellino As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dsD_Cartellino As OverTime.NET.dsD_Cartellino
    Friend WithEvents btnPassaggioContatori As System.Windows.Forms.Button
    Friend WithEvents daD_Straordinario As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents dsD_Straordinario As OverTime.NET.dsD_Straordinario
    Friend WithEvents chkCOAC_ResiduoPAS As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents editOreDaDare_Residuo As System.Windows.Forms.TextBox
    Friend WithEvents editStraordinario_PresoCNA As System.Windows.Forms.TextBox
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dcDBOverTimeLog As System.Data.OleDb.OleDbConnection
    Friend WithEvents TabPermessiGG As System.Windows.Forms.TabPage
    Friend WithEvents TabPermessiHH As System.Windows.Forms.TabPage
    Friend WithEvents editPR_Vari_Sto As C1.Win.C1Input.C1TextBox
    Friend WithEvents editPBrevi_Sto As C1.Win.C1Input.C1TextBox
    Friend WithEvents editPBrevi_Ist As C1.Win.C1Input.C1TextBox
    Friend WithEvents editPR_Sindacale_Sto As C1.Win.C1Input.C1TextBox
    Friend WithEvents editPR_L104_Sto As C1.Win.C1Input.C1TextBox
    Friend WithEvents editPR_L104_Ist As C1.Win.C1Input.C1TextBox

End Class
