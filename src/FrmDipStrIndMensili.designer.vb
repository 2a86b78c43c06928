Partial Public Class FrmDipStrIndMensili
    Inherits System.Windows.Forms.Form

    Friend WithEvents editStrFeN_RP As System.Windows.Forms.TextBox
    Friend WithEvents editStrFoN_RP As System.Windows.Forms.TextBox
    Friend WithEvents editStrFer_RP As System.Windows.Forms.TextBox
    Friend WithEvents editStrFeN_GP As System.Windows.Forms.TextBox
    Friend WithEvents editStrFoN_GP As System.Windows.Forms.TextBox
    Friend WithEvents editStrFer_GP As System.Windows.Forms.TextBox
    Friend WithEvents editStrFeN_IP As System.Windows.Forms.TextBox
    Friend WithEvents editStrFoN_IP As System.Windows.Forms.TextBox
    Friend WithEvents editStrFer_IP As System.Windows.Forms.TextBox
    Friend WithEvents lblStrReperibilitaP As System.Windows.Forms.Label
    Friend WithEvents lblStrGuardiaP As System.Windows.Forms.Label
    Friend WithEvents lblStrIstDipP As System.Windows.Forms.Label
    Friend WithEvents lblCCoT5_75 As System.Windows.Forms.Label
    Friend WithEvents editCCoT5_75 As System.Windows.Forms.TextBox
    Friend WithEvents lblCCoT5_100 As System.Windows.Forms.Label
    Friend WithEvents editCCoT5_100 As System.Windows.Forms.TextBox
    Friend WithEvents editB As System.Windows.Forms.TextBox
    Friend WithEvents editCCo4 As System.Windows.Forms.TextBox
    Friend WithEvents editCCo1 As System.Windows.Forms.TextBox
    Friend WithEvents editCCo1b As System.Windows.Forms.TextBox
    Friend WithEvents editCCo1c As System.Windows.Forms.TextBox
    Friend WithEvents lblCCoT5_50 As System.Windows.Forms.Label
    Friend WithEvents editCCoT5_50 As System.Windows.Forms.TextBox
    Friend WithEvents lblGettoni As System.Windows.Forms.Label
    Friend WithEvents editGettoni As System.Windows.Forms.TextBox
    Friend WithEvents lblPomeriggio As System.Windows.Forms.Label
    Friend WithEvents lblInc As System.Windows.Forms.Label
    Friend WithEvents lblBP As System.Windows.Forms.Label
    Friend WithEvents editBuoniPasto As System.Windows.Forms.TextBox
    Friend WithEvents editIncentivi As System.Windows.Forms.TextBox
    Friend WithEvents editPomeriggi As System.Windows.Forms.TextBox
    Friend WithEvents lblRG As System.Windows.Forms.Label
    Friend WithEvents lblIndMec As System.Windows.Forms.Label
    Friend WithEvents editIndMec As System.Windows.Forms.TextBox
    Friend WithEvents editRG As System.Windows.Forms.TextBox
    Friend WithEvents lblCCoT5 As System.Windows.Forms.Label
    Friend WithEvents lblCCoTP As System.Windows.Forms.Label
    Friend WithEvents lblCCo2 As System.Windows.Forms.Label
    Friend WithEvents lblCCoTA As System.Windows.Forms.Label
    Friend WithEvents editCCoTA As System.Windows.Forms.TextBox
    Friend WithEvents editCCo2 As System.Windows.Forms.TextBox
    Friend WithEvents editCCoTP As System.Windows.Forms.TextBox
    Friend WithEvents lblCCo1c As System.Windows.Forms.Label
    Friend WithEvents lblCCo1b As System.Windows.Forms.Label
    Friend WithEvents lblCCo1 As System.Windows.Forms.Label
    Friend WithEvents lblCCo4 As System.Windows.Forms.Label
    Friend WithEvents lblB As System.Windows.Forms.Label
    Friend WithEvents editCCoT5 As System.Windows.Forms.TextBox
    Friend WithEvents editTotOreRecupero_PresoCNG As System.Windows.Forms.TextBox
    Friend WithEvents lblTotOreRecupero_PreseCNG As System.Windows.Forms.Label
    Friend WithEvents editBonusMalusMinuti As System.Windows.Forms.TextBox
    Friend WithEvents lblBonusMalusMinuti As System.Windows.Forms.Label
    Friend WithEvents lblStrMaxAutorizzato As System.Windows.Forms.Label
    Friend WithEvents editStrMaxMensile_I As System.Windows.Forms.TextBox
    Friend WithEvents editStrMaxMensile_G As System.Windows.Forms.TextBox
    Friend WithEvents editStrMaxMensile_R As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnEsci As System.Windows.Forms.Button
    Friend WithEvents editTotOreAutocertificate As System.Windows.Forms.TextBox
    Friend WithEvents TabRettifiche As System.Windows.Forms.TabPage

    Friend WithEvents nudTurnetti As System.Windows.Forms.NumericUpDown

    Friend WithEvents nudReperibilita As System.Windows.Forms.NumericUpDown

    Friend WithEvents nudNotti As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox

    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblPomeriggi As System.Windows.Forms.Label
    Friend WithEvents lblIncentivi As System.Windows.Forms.Label
    Friend WithEvents lblBuoniPasto As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblInfMec As System.Windows.Forms.Label
    Friend WithEvents nudIndMec As System.Windows.Forms.NumericUpDown
End Class
