Partial Public Class FrmDipStrIndMensili
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.nudRG = New System.Windows.Forms.NumericUpDown
        Me.nudGettoni = New System.Windows.Forms.NumericUpDown
        Me.nudBuoniPasto = New System.Windows.Forms.NumericUpDown
        Me.nudIncentivi = New System.Windows.Forms.NumericUpDown
        Me.nudPomeriggi = New System.Windows.Forms.NumericUpDown
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.nudB = New System.Windows.Forms.NumericUpDown
        Me.nudCCo4 = New System.Windows.Forms.NumericUpDown
        Me.nudCCo1 = New System.Windows.Forms.NumericUpDown
        Me.nudCCo1b = New System.Windows.Forms.NumericUpDown
        Me.nudCCo1c = New System.Windows.Forms.NumericUpDown
        Me.nudCCoTA = New System.Windows.Forms.NumericUpDown
        Me.nudCCo2 = New System.Windows.Forms.NumericUpDown
        Me.nudCCoTP = New System.Windows.Forms.NumericUpDown
        Me.nudCCoT5_100 = New System.Windows.Forms.NumericUpDown
        Me.nudCCoT5_75 = New System.Windows.Forms.NumericUpDown
        Me.nudCCoT5_50 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.nudArt44_Co3 = New System.Windows.Forms.NumericUpDown
        Me.nudArt44_Co4 = New System.Windows.Forms.NumericUpDown
        Me.nudArt44_Co5 = New System.Windows.Forms.NumericUpDown
        Me.nudArt44_Co6ab = New System.Windows.Forms.NumericUpDown
        Me.nudArt44_Co6c = New System.Windows.Forms.NumericUpDown
        Me.nudArt44_Co7 = New System.Windows.Forms.NumericUpDown
        Me.nudArt44_Co8 = New System.Windows.Forms.NumericUpDown
        Me.nudArt44_Co11 = New System.Windows.Forms.NumericUpDown
        Me.nudArt44_Co12a = New System.Windows.Forms.NumericUpDown
        Me.nudArt44_Co12b = New System.Windows.Forms.NumericUpDown
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.nudStrFeN_RP = New System.Windows.Forms.NumericUpDown
        Me.nudStrFer_GP = New System.Windows.Forms.NumericUpDown
        Me.nudStrFoN_RP = New System.Windows.Forms.NumericUpDown
        Me.nudStrFer_RP = New System.Windows.Forms.NumericUpDown
        Me.nudStrFeN_GP = New System.Windows.Forms.NumericUpDown
        Me.editStrFeN_RP = New System.Windows.Forms.TextBox
        Me.editStrFoN_RP = New System.Windows.Forms.TextBox
        Me.editStrFer_RP = New System.Windows.Forms.TextBox
        Me.editStrFeN_GP = New System.Windows.Forms.TextBox
        Me.editStrFoN_GP = New System.Windows.Forms.TextBox
        Me.editStrFer_GP = New System.Windows.Forms.TextBox
        Me.editStrFeN_IP = New System.Windows.Forms.TextBox
        Me.editStrFoN_IP = New System.Windows.Forms.TextBox
        Me.editStrFer_IP = New System.Windows.Forms.TextBox
        Me.lblStrReperibilitaP = New System.Windows.Forms.Label
        Me.lblStrGuardiaP = New System.Windows.Forms.Label
        Me.lblStrIstDipP = New System.Windows.Forms.Label
        Me.lblCCoT5_75 = New System.Windows.Forms.Label
        Me.editCCoT5_75 = New System.Windows.Forms.TextBox
        Me.lblCCoT5_100 = New System.Windows.Forms.Label
        Me.editCCoT5_100 = New System.Windows.Forms.TextBox
        Me.editB = New System.Windows.Forms.TextBox
        Me.editCCo4 = New System.Windows.Forms.TextBox
        Me.editCCo1 = New System.Windows.Forms.TextBox
        Me.editCCo1b = New System.Windows.Forms.TextBox
        Me.editCCo1c = New System.Windows.Forms.TextBox
        Me.lblCCoT5_50 = New System.Windows.Forms.Label
        Me.editCCoT5_50 = New System.Windows.Forms.TextBox
        Me.lblGettoni = New System.Windows.Forms.Label
        Me.editGettoni = New System.Windows.Forms.TextBox
        Me.lblPomeriggio = New System.Windows.Forms.Label
        Me.lblInc = New System.Windows.Forms.Label
        Me.lblBP = New System.Windows.Forms.Label
        Me.editBuoniPasto = New System.Windows.Forms.TextBox
        Me.editIncentivi = New System.Windows.Forms.TextBox
        Me.editPomeriggi = New System.Windows.Forms.TextBox
        Me.lblRG = New System.Windows.Forms.Label
        Me.lblIndMec = New System.Windows.Forms.Label
        Me.editIndMec = New System.Windows.Forms.TextBox
        Me.editRG = New System.Windows.Forms.TextBox
        Me.lblCCoT5 = New System.Windows.Forms.Label
        Me.lblCCoTP = New System.Windows.Forms.Label
        Me.lblCCo2 = New System.Windows.Forms.Label
        Me.lblCCoTA = New System.Windows.Forms.Label
        Me.editCCoTA = New System.Windows.Forms.TextBox
        Me.editCCo2 = New System.Windows.Forms.TextBox
        Me.editCCoTP = New System.Windows.Forms.TextBox
        Me.lblCCo1c = New System.Windows.Forms.Label
        Me.lblCCo1b = New System.Windows.Forms.Label
        Me.lblCCo1 = New System.Windows.Forms.Label
        Me.lblCCo4 = New System.Windows.Forms.Label
        Me.lblB = New System.Windows.Forms.Label
        Me.editCCoT5 = New System.Windows.Forms.TextBox
        Me.editTotOreRecupero_PresoCNG = New System.Windows.Forms.TextBox
        Me.lblTotOreRecupero_PreseCNG = New System.Windows.Forms.Label
        Me.editBonusMalusMinuti = New System.Windows.Forms.TextBox
        Me.lblBonusMalusMinuti = New System.Windows.Forms.Label
        Me.lblStrMaxAutorizzato = New System.Windows.Forms.Label
        Me.editStrMaxMensile_I = New System.Windows.Forms.TextBox
        Me.editStrMaxMensile_G = New System.Windows.Forms.TextBox
        Me.editStrMaxMensile_R = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnEsci = New System.Windows.Forms.Button
        Me.editTotOreAutocertificate = New System.Windows.Forms.TextBox
        Me.TabRettifiche = New System.Windows.Forms.TabPage
        Me.nudTurnetti = New System.Windows.Forms.NumericUpDown
        Me.nudReperibilita = New System.Windows.Forms.NumericUpDown
        Me.nudNotti = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblPomeriggi = New System.Windows.Forms.Label
        Me.lblIncentivi = New System.Windows.Forms.Label
        Me.lblBuoniPasto = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblInfMec = New System.Windows.Forms.Label
        Me.nudIndMec = New System.Windows.Forms.NumericUpDown
        Me.editTotOreRecupero_PresoCNM = New System.Windows.Forms.TextBox
        Me.gbIndennita_Art44 = New System.Windows.Forms.GroupBox
        Me.lblMeseAnnoCompetenze = New System.Windows.Forms.Label
        Me.TabStraordinario = New System.Windows.Forms.TabPage
        Me.TabIndennita = New System.Windows.Forms.TabPage
        Me.editArt44_Co3 = New System.Windows.Forms.TextBox
        Me.lblArt44_Co3 = New System.Windows.Forms.Label
        Me.lblArt44_Co4 = New System.Windows.Forms.Label
        Me.lblArt44_Co5 = New System.Windows.Forms.Label
        Me.lblArt44_Co6ab = New System.Windows.Forms.Label
        Me.lblArt44_Co6c = New System.Windows.Forms.Label
        Me.editStrFer_I = New System.Windows.Forms.TextBox
        Me.dcDBOverTime = New System.Data.OleDb.OleDbConnection
        Me.lblArt44_Co12b = New System.Windows.Forms.Label
        Me.editStrFoN_I = New System.Windows.Forms.TextBox
        Me.lblMeseAnno = New System.Windows.Forms.Label
        Me.lblArt44_Co12a = New System.Windows.Forms.Label
        Me.editStrFeN_I = New System.Windows.Forms.TextBox
        Me.lblTotOreRecupero_PreseCNM = New System.Windows.Forms.Label
        Me.lblTurnetti = New System.Windows.Forms.Label
        Me.editTurnetti = New System.Windows.Forms.TextBox
        Me.gbIndennita_Altre = New System.Windows.Forms.GroupBox
        Me.editTotGiorniDovuti = New System.Windows.Forms.TextBox
        Me.lblTotOreAutocertificate = New System.Windows.Forms.Label
        Me.lblArt44_Co11 = New System.Windows.Forms.Label
        Me.editStrFeN_G = New System.Windows.Forms.TextBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.lblArt44_Co8 = New System.Windows.Forms.Label
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.editStrFoN_G = New System.Windows.Forms.TextBox
        Me.daD_Straordinario = New System.Data.OleDb.OleDbDataAdapter
        Me.lblTotOreLavorate = New System.Windows.Forms.Label
        Me.lblTotGiorniLavorati = New System.Windows.Forms.Label
        Me.lblTotOreDovute = New System.Windows.Forms.Label
        Me.lblTotGiorniDovuti = New System.Windows.Forms.Label
        Me.lblStrIstDip = New System.Windows.Forms.Label
        Me.lblTotOreDaDare_Maturato = New System.Windows.Forms.Label
        Me.lblArt44_Co7 = New System.Windows.Forms.Label
        Me.lblStrGuardia = New System.Windows.Forms.Label
        Me.dsD_Straordinario = New OverTime.NET.dsD_Straordinario
        Me.lblStrReperibilita = New System.Windows.Forms.Label
        Me.lblStrFer = New System.Windows.Forms.Label
        Me.lblStrFoN = New System.Windows.Forms.Label
        Me.lblStrFeN = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.btnContatori = New System.Windows.Forms.Button
        Me.editTotOreServizio = New System.Windows.Forms.TextBox
        Me.editTotOreDovute = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TabContenitore = New System.Windows.Forms.TabControl
        Me.editTotOreDaDare_MaturatoMese = New System.Windows.Forms.TextBox
        Me.lblTotOreDaDare_MaturatoMese = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.lblBonusMalusMinutiOD = New System.Windows.Forms.Label
        Me.editBonusMalusMinutiOD = New System.Windows.Forms.TextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.editStrFer_G = New System.Windows.Forms.TextBox
        Me.lblBonusMalusMinutiOL = New System.Windows.Forms.Label
        Me.editBonusMalusMinutiOL = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.editTotOreStraordinario_PresoCNA = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.lblEsistonoRMP = New System.Windows.Forms.Label
        Me.editCCoT5_RMP = New System.Windows.Forms.TextBox
        Me.daD_StraordinarioRMP = New System.Data.OleDb.OleDbDataAdapter
        Me.dsD_StraordinarioRMP = New OverTime.NET.dsD_StraordinarioRMP
        Me.btnRegistra = New System.Windows.Forms.Button
        Me.lblMotivazione = New System.Windows.Forms.Label
        Me.editMotivazione = New System.Windows.Forms.TextBox
        Me.lblDataRettifica = New System.Windows.Forms.Label
        Me.dtpDataRettifica = New System.Windows.Forms.DateTimePicker
        Me.nudStrFer_IP = New System.Windows.Forms.NumericUpDown
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.nudStrFeN_IP = New System.Windows.Forms.NumericUpDown
        Me.nudStrFoN_IP = New System.Windows.Forms.NumericUpDown
        Me.nudStrFoN_GP = New System.Windows.Forms.NumericUpDown
        Me.lblNotti = New System.Windows.Forms.Label
        Me.editStrFeN_R = New System.Windows.Forms.TextBox
        Me.lblTotOreRecupero_Maturato = New System.Windows.Forms.Label
        Me.lblTotOreRecupero_Prese = New System.Windows.Forms.Label
        Me.editTotOreRecupero_Preso = New System.Windows.Forms.TextBox
        Me.editTotOreDaDare_Maturato = New System.Windows.Forms.TextBox
        Me.lblReperibilita = New System.Windows.Forms.Label
        Me.editReperibilita = New System.Windows.Forms.TextBox
        Me.editStrFoN_R = New System.Windows.Forms.TextBox
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.editNotti = New System.Windows.Forms.TextBox
        Me.editStrFer_R = New System.Windows.Forms.TextBox
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.editTotGiorniLavorati = New System.Windows.Forms.TextBox
        Me.editTotOreLavorate = New System.Windows.Forms.TextBox
        Me.editTotOreRecupero_Maturato = New System.Windows.Forms.TextBox
        Me.editArt44_Co6c = New System.Windows.Forms.TextBox
        Me.gbIndennita_SalarioAccessorio = New System.Windows.Forms.GroupBox
        Me.editArt44_Co8 = New System.Windows.Forms.TextBox
        Me.editArt44_Co11 = New System.Windows.Forms.TextBox
        Me.editArt44_Co12a = New System.Windows.Forms.TextBox
        Me.editArt44_Co12b = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.editArt44_Co4 = New System.Windows.Forms.TextBox
        Me.editArt44_Co5 = New System.Windows.Forms.TextBox
        Me.editArt44_Co6ab = New System.Windows.Forms.TextBox
        Me.editArt44_Co7 = New System.Windows.Forms.TextBox
        Me.TabContenitore.SuspendLayout()
        Me.TabStraordinario.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabIndennita.SuspendLayout()
        Me.gbIndennita_Altre.SuspendLayout()
        Me.gbIndennita_SalarioAccessorio.SuspendLayout()
        Me.gbIndennita_Art44.SuspendLayout()
        Me.TabRettifiche.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        CType(Me.nudTurnetti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudReperibilita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudNotti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIndMec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGettoni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBuoniPasto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIncentivi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPomeriggi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCCo4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCCo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCCo1b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCCo1c, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCCoTA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCCo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCCoTP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCCoT5_100, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCCoT5_75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCCoT5_50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudArt44_Co3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudArt44_Co4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudArt44_Co5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudArt44_Co6ab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudArt44_Co6c, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudArt44_Co7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudArt44_Co8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudArt44_Co11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudArt44_Co12a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudArt44_Co12b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStrFeN_RP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStrFer_GP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStrFoN_RP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStrFer_RP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStrFeN_GP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStrFoN_GP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStrFoN_IP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStrFeN_IP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStrFer_IP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsD_Straordinario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsD_StraordinarioRMP, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'lblMeseAnno
        '
        Me.lblMeseAnno.Location = New System.Drawing.Point(8, 8)
        Me.lblMeseAnno.Name = "lblMeseAnno"
        Me.lblMeseAnno.Size = New System.Drawing.Size(72, 16)
        Me.lblMeseAnno.TabIndex = 0
        Me.lblMeseAnno.Text = "Competenze:"
        '
        'lblMeseAnnoCompetenze
        '
        Me.lblMeseAnnoCompetenze.ForeColor = System.Drawing.Color.Maroon
        Me.lblMeseAnnoCompetenze.Location = New System.Drawing.Point(80, 8)
        Me.lblMeseAnnoCompetenze.Name = "lblMeseAnnoCompetenze"
        Me.lblMeseAnnoCompetenze.Size = New System.Drawing.Size(192, 16)
        Me.lblMeseAnnoCompetenze.TabIndex = 1
        Me.lblMeseAnnoCompetenze.Text = ""
        '
        'TabContenitore
        '
        Me.TabContenitore.Controls.Add(Me.TabStraordinario)
        Me.TabContenitore.Controls.Add(Me.TabIndennita)
        Me.TabContenitore.Controls.Add(Me.TabRettifiche)
        Me.TabContenitore.Location = New System.Drawing.Point(8, 44)
        Me.TabContenitore.Name = "TabContenitore"
        Me.TabContenitore.SelectedIndex = 0
        Me.TabContenitore.Size = New System.Drawing.Size(720, 344)
        Me.TabContenitore.TabIndex = 3
        '
        'TabStraordinario
        '
        Me.TabStraordinario.Controls.Add(Me.GroupBox7)
        Me.TabStraordinario.Controls.Add(Me.GroupBox6)
        Me.TabStraordinario.Controls.Add(Me.GroupBox8)
        Me.TabStraordinario.Location = New System.Drawing.Point(4, 22)
        Me.TabStraordinario.Name = "TabStraordinario"
        Me.TabStraordinario.Size = New System.Drawing.Size(712, 318)
        Me.TabStraordinario.TabIndex = 0
        Me.TabStraordinario.Text = "Straordinario"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.lblTotOreLavorate)
        Me.GroupBox7.Controls.Add(Me.editTotOreLavorate)
        Me.GroupBox7.Controls.Add(Me.lblTotGiorniLavorati)
        Me.GroupBox7.Controls.Add(Me.editTotGiorniLavorati)
        Me.GroupBox7.Controls.Add(Me.lblTotOreDovute)
        Me.GroupBox7.Controls.Add(Me.editTotOreDovute)
        Me.GroupBox7.Controls.Add(Me.lblTotGiorniDovuti)
        Me.GroupBox7.Controls.Add(Me.editTotGiorniDovuti)
        Me.GroupBox7.Controls.Add(Me.Label37)
        Me.GroupBox7.Controls.Add(Me.editTotOreServizio)
        Me.GroupBox7.Controls.Add(Me.lblTotOreAutocertificate)
        Me.GroupBox7.Controls.Add(Me.editTotOreAutocertificate)
        Me.GroupBox7.Controls.Add(Me.lblBonusMalusMinutiOL)
        Me.GroupBox7.Controls.Add(Me.editBonusMalusMinutiOL)
        Me.GroupBox7.Controls.Add(Me.lblBonusMalusMinutiOD)
        Me.GroupBox7.Controls.Add(Me.editBonusMalusMinutiOD)
        Me.GroupBox7.Controls.Add(Me.lblBonusMalusMinuti)
        Me.GroupBox7.Controls.Add(Me.editBonusMalusMinuti)
        Me.GroupBox7.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox7.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(352, 152)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Ore e giorni del mese"
        '
        'lblTotOreLavorate
        '
        Me.lblTotOreLavorate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotOreLavorate.Location = New System.Drawing.Point(8, 26)
        Me.lblTotOreLavorate.Name = "lblTotOreLavorate"
        Me.lblTotOreLavorate.Size = New System.Drawing.Size(112, 16)
        Me.lblTotOreLavorate.TabIndex = 0
        Me.lblTotOreLavorate.Text = "Ore lavorate"
        '
        'editTotOreLavorate
        '
        Me.editTotOreLavorate.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editTotOreLavorate.ForeColor = System.Drawing.Color.Navy
        Me.editTotOreLavorate.Location = New System.Drawing.Point(120, 24)
        Me.editTotOreLavorate.Name = "editTotOreLavorate"
        Me.editTotOreLavorate.ReadOnly = True
        Me.editTotOreLavorate.Size = New System.Drawing.Size(48, 20)
        Me.editTotOreLavorate.TabIndex = 1
        Me.editTotOreLavorate.Text = ""
        Me.editTotOreLavorate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotGiorniLavorati
        '
        Me.lblTotGiorniLavorati.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotGiorniLavorati.Location = New System.Drawing.Point(8, 50)
        Me.lblTotGiorniLavorati.Name = "lblTotGiorniLavorati"
        Me.lblTotGiorniLavorati.Size = New System.Drawing.Size(112, 16)
        Me.lblTotGiorniLavorati.TabIndex = 2
        Me.lblTotGiorniLavorati.Text = "Giorni lavorati"
        '
        'editTotGiorniLavorati
        '
        Me.editTotGiorniLavorati.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editTotGiorniLavorati.ForeColor = System.Drawing.Color.Navy
        Me.editTotGiorniLavorati.Location = New System.Drawing.Point(120, 48)
        Me.editTotGiorniLavorati.Name = "editTotGiorniLavorati"
        Me.editTotGiorniLavorati.ReadOnly = True
        Me.editTotGiorniLavorati.Size = New System.Drawing.Size(48, 20)
        Me.editTotGiorniLavorati.TabIndex = 3
        Me.editTotGiorniLavorati.Text = ""
        Me.editTotGiorniLavorati.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotOreDovute
        '
        Me.lblTotOreDovute.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotOreDovute.Location = New System.Drawing.Point(8, 74)
        Me.lblTotOreDovute.Name = "lblTotOreDovute"
        Me.lblTotOreDovute.Size = New System.Drawing.Size(112, 16)
        Me.lblTotOreDovute.TabIndex = 4
        Me.lblTotOreDovute.Text = "Ore dovute"
        '
        'editTotOreDovute
        '
        Me.editTotOreDovute.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editTotOreDovute.ForeColor = System.Drawing.Color.Navy
        Me.editTotOreDovute.Location = New System.Drawing.Point(120, 72)
        Me.editTotOreDovute.Name = "editTotOreDovute"
        Me.editTotOreDovute.ReadOnly = True
        Me.editTotOreDovute.Size = New System.Drawing.Size(48, 20)
        Me.editTotOreDovute.TabIndex = 5
        Me.editTotOreDovute.Text = ""
        Me.editTotOreDovute.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotGiorniDovuti
        '
        Me.lblTotGiorniDovuti.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotGiorniDovuti.Location = New System.Drawing.Point(8, 98)
        Me.lblTotGiorniDovuti.Name = "lblTotGiorniDovuti"
        Me.lblTotGiorniDovuti.Size = New System.Drawing.Size(112, 16)
        Me.lblTotGiorniDovuti.TabIndex = 6
        Me.lblTotGiorniDovuti.Text = "Giorni dovuti"
        '
        'editTotGiorniDovuti
        '
        Me.editTotGiorniDovuti.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editTotGiorniDovuti.ForeColor = System.Drawing.Color.Navy
        Me.editTotGiorniDovuti.Location = New System.Drawing.Point(120, 96)
        Me.editTotGiorniDovuti.Name = "editTotGiorniDovuti"
        Me.editTotGiorniDovuti.ReadOnly = True
        Me.editTotGiorniDovuti.Size = New System.Drawing.Size(48, 20)
        Me.editTotGiorniDovuti.TabIndex = 7
        Me.editTotGiorniDovuti.Text = ""
        Me.editTotGiorniDovuti.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label37
        '
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(8, 122)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(112, 16)
        Me.Label37.TabIndex = 8
        Me.Label37.Text = "Ore di servizio"
        '
        'editTotOreServizio
        '
        Me.editTotOreServizio.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editTotOreServizio.ForeColor = System.Drawing.Color.Navy
        Me.editTotOreServizio.Location = New System.Drawing.Point(120, 120)
        Me.editTotOreServizio.Name = "editTotOreServizio"
        Me.editTotOreServizio.ReadOnly = True
        Me.editTotOreServizio.Size = New System.Drawing.Size(48, 20)
        Me.editTotOreServizio.TabIndex = 9
        Me.editTotOreServizio.Text = ""
        Me.editTotOreServizio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotOreAutocertificate
        '
        Me.lblTotOreAutocertificate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotOreAutocertificate.Location = New System.Drawing.Point(180, 26)
        Me.lblTotOreAutocertificate.Name = "lblTotOreAutocertificate"
        Me.lblTotOreAutocertificate.Size = New System.Drawing.Size(112, 16)
        Me.lblTotOreAutocertificate.TabIndex = 10
        Me.lblTotOreAutocertificate.Text = "Ore autocertificate"
        '
        'editTotOreAutocertificate
        '
        Me.editTotOreAutocertificate.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editTotOreAutocertificate.ForeColor = System.Drawing.Color.Navy
        Me.editTotOreAutocertificate.Location = New System.Drawing.Point(292, 24)
        Me.editTotOreAutocertificate.Name = "editTotOreAutocertificate"
        Me.editTotOreAutocertificate.ReadOnly = True
        Me.editTotOreAutocertificate.Size = New System.Drawing.Size(48, 20)
        Me.editTotOreAutocertificate.TabIndex = 11
        Me.editTotOreAutocertificate.Text = ""
        Me.editTotOreAutocertificate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblBonusMalusMinutiOL
        '
        Me.lblBonusMalusMinutiOL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBonusMalusMinutiOL.Location = New System.Drawing.Point(180, 50)
        Me.lblBonusMalusMinutiOL.Name = "lblBonusMalusMinutiOL"
        Me.lblBonusMalusMinutiOL.Size = New System.Drawing.Size(112, 16)
        Me.lblBonusMalusMinutiOL.TabIndex = 12
        Me.lblBonusMalusMinutiOL.Text = "Bonus/malus OL (min.)"
        '
        'editBonusMalusMinutiOL
        '
        Me.editBonusMalusMinutiOL.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editBonusMalusMinutiOL.ForeColor = System.Drawing.Color.Navy
        Me.editBonusMalusMinutiOL.Location = New System.Drawing.Point(292, 48)
        Me.editBonusMalusMinutiOL.Name = "editBonusMalusMinutiOL"
        Me.editBonusMalusMinutiOL.ReadOnly = True
        Me.editBonusMalusMinutiOL.Size = New System.Drawing.Size(48, 20)
        Me.editBonusMalusMinutiOL.TabIndex = 13
        Me.editBonusMalusMinutiOL.Text = ""
        Me.editBonusMalusMinutiOL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblBonusMalusMinutiOD
        '
        Me.lblBonusMalusMinutiOD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBonusMalusMinutiOD.Location = New System.Drawing.Point(180, 74)
        Me.lblBonusMalusMinutiOD.Name = "lblBonusMalusMinutiOD"
        Me.lblBonusMalusMinutiOD.Size = New System.Drawing.Size(112, 16)
        Me.lblBonusMalusMinutiOD.TabIndex = 14
        Me.lblBonusMalusMinutiOD.Text = "Bonus/malus OD (min.)"
        '
        'editBonusMalusMinutiOD
        '
        Me.editBonusMalusMinutiOD.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editBonusMalusMinutiOD.ForeColor = System.Drawing.Color.Navy
        Me.editBonusMalusMinutiOD.Location = New System.Drawing.Point(292, 72)
        Me.editBonusMalusMinutiOD.Name = "editBonusMalusMinutiOD"
        Me.editBonusMalusMinutiOD.ReadOnly = True
        Me.editBonusMalusMinutiOD.Size = New System.Drawing.Size(48, 20)
        Me.editBonusMalusMinutiOD.TabIndex = 15
        Me.editBonusMalusMinutiOD.Text = ""
        Me.editBonusMalusMinutiOD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblBonusMalusMinuti
        '
        Me.lblBonusMalusMinuti.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBonusMalusMinuti.Location = New System.Drawing.Point(180, 98)
        Me.lblBonusMalusMinuti.Name = "lblBonusMalusMinuti"
        Me.lblBonusMalusMinuti.Size = New System.Drawing.Size(112, 16)
        Me.lblBonusMalusMinuti.TabIndex = 16
        Me.lblBonusMalusMinuti.Text = "Bonus/malus (min.)"
        '
        'editBonusMalusMinuti
        '
        Me.editBonusMalusMinuti.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editBonusMalusMinuti.ForeColor = System.Drawing.Color.Navy
        Me.editBonusMalusMinuti.Location = New System.Drawing.Point(292, 96)
        Me.editBonusMalusMinuti.Name = "editBonusMalusMinuti"
        Me.editBonusMalusMinuti.ReadOnly = True
        Me.editBonusMalusMinuti.Size = New System.Drawing.Size(48, 20)
        Me.editBonusMalusMinuti.TabIndex = 17
        Me.editBonusMalusMinuti.Text = ""
        Me.editBonusMalusMinuti.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.lblTotOreRecupero_Maturato)
        Me.GroupBox6.Controls.Add(Me.editTotOreRecupero_Maturato)
        Me.GroupBox6.Controls.Add(Me.lblTotOreRecupero_Prese)
        Me.GroupBox6.Controls.Add(Me.editTotOreRecupero_Preso)
        Me.GroupBox6.Controls.Add(Me.lblTotOreRecupero_PreseCNG)
        Me.GroupBox6.Controls.Add(Me.editTotOreRecupero_PresoCNG)
        Me.GroupBox6.Controls.Add(Me.lblTotOreRecupero_PreseCNM)
        Me.GroupBox6.Controls.Add(Me.editTotOreRecupero_PresoCNM)
        Me.GroupBox6.Controls.Add(Me.lblTotOreDaDare_Maturato)
        Me.GroupBox6.Controls.Add(Me.editTotOreDaDare_Maturato)
        Me.GroupBox6.Controls.Add(Me.Label38)
        Me.GroupBox6.Controls.Add(Me.editTotOreStraordinario_PresoCNA)
        Me.GroupBox6.Controls.Add(Me.lblTotOreDaDare_MaturatoMese)
        Me.GroupBox6.Controls.Add(Me.editTotOreDaDare_MaturatoMese)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox6.Location = New System.Drawing.Point(8, 164)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(352, 128)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Recuperi e ore da dare"
        '
        'lblTotOreRecupero_Maturato
        '
        Me.lblTotOreRecupero_Maturato.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotOreRecupero_Maturato.Location = New System.Drawing.Point(8, 26)
        Me.lblTotOreRecupero_Maturato.Name = "lblTotOreRecupero_Maturato"
        Me.lblTotOreRecupero_Maturato.Size = New System.Drawing.Size(112, 16)
        Me.lblTotOreRecupero_Maturato.TabIndex = 0
        Me.lblTotOreRecupero_Maturato.Text = "Recupero maturato"
        '
        'editTotOreRecupero_Maturato
        '
        Me.editTotOreRecupero_Maturato.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editTotOreRecupero_Maturato.ForeColor = System.Drawing.Color.Navy
        Me.editTotOreRecupero_Maturato.Location = New System.Drawing.Point(120, 24)
        Me.editTotOreRecupero_Maturato.Name = "editTotOreRecupero_Maturato"
        Me.editTotOreRecupero_Maturato.ReadOnly = True
        Me.editTotOreRecupero_Maturato.Size = New System.Drawing.Size(48, 20)
        Me.editTotOreRecupero_Maturato.TabIndex = 1
        Me.editTotOreRecupero_Maturato.Text = ""
        Me.editTotOreRecupero_Maturato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotOreRecupero_Prese
        '
        Me.lblTotOreRecupero_Prese.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotOreRecupero_Prese.Location = New System.Drawing.Point(8, 50)
        Me.lblTotOreRecupero_Prese.Name = "lblTotOreRecupero_Prese"
        Me.lblTotOreRecupero_Prese.Size = New System.Drawing.Size(112, 16)
        Me.lblTotOreRecupero_Prese.TabIndex = 2
        Me.lblTotOreRecupero_Prese.Text = "Recupero preso"
        '
        'editTotOreRecupero_Preso
        '
        Me.editTotOreRecupero_Preso.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editTotOreRecupero_Preso.ForeColor = System.Drawing.Color.Navy
        Me.editTotOreRecupero_Preso.Location = New System.Drawing.Point(120, 48)
        Me.editTotOreRecupero_Preso.Name = "editTotOreRecupero_Preso"
        Me.editTotOreRecupero_Preso.ReadOnly = True
        Me.editTotOreRecupero_Preso.Size = New System.Drawing.Size(48, 20)
        Me.editTotOreRecupero_Preso.TabIndex = 3
        Me.editTotOreRecupero_Preso.Text = ""
        Me.editTotOreRecupero_Preso.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotOreRecupero_PreseCNG
        '
        Me.lblTotOreRecupero_PreseCNG.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotOreRecupero_PreseCNG.Location = New System.Drawing.Point(8, 74)
        Me.lblTotOreRecupero_PreseCNG.Name = "lblTotOreRecupero_PreseCNG"
        Me.lblTotOreRecupero_PreseCNG.Size = New System.Drawing.Size(112, 16)
        Me.lblTotOreRecupero_PreseCNG.TabIndex = 4
        Me.lblTotOreRecupero_PreseCNG.Text = "Rec. usato CNG"
        '
        'editTotOreRecupero_PresoCNG
        '
        Me.editTotOreRecupero_PresoCNG.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editTotOreRecupero_PresoCNG.ForeColor = System.Drawing.Color.Navy
        Me.editTotOreRecupero_PresoCNG.Location = New System.Drawing.Point(120, 72)
        Me.editTotOreRecupero_PresoCNG.Name = "editTotOreRecupero_PresoCNG"
        Me.editTotOreRecupero_PresoCNG.ReadOnly = True
        Me.editTotOreRecupero_PresoCNG.Size = New System.Drawing.Size(48, 20)
        Me.editTotOreRecupero_PresoCNG.TabIndex = 5
        Me.editTotOreRecupero_PresoCNG.Text = ""
        Me.editTotOreRecupero_PresoCNG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotOreRecupero_PreseCNM
        '
        Me.lblTotOreRecupero_PreseCNM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotOreRecupero_PreseCNM.Location = New System.Drawing.Point(8, 98)
        Me.lblTotOreRecupero_PreseCNM.Name = "lblTotOreRecupero_PreseCNM"
        Me.lblTotOreRecupero_PreseCNM.Size = New System.Drawing.Size(112, 16)
        Me.lblTotOreRecupero_PreseCNM.TabIndex = 6
        Me.lblTotOreRecupero_PreseCNM.Text = "Rec. usato CNM"
        '
        'editTotOreRecupero_PresoCNM
        '
        Me.editTotOreRecupero_PresoCNM.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editTotOreRecupero_PresoCNM.ForeColor = System.Drawing.Color.Navy
        Me.editTotOreRecupero_PresoCNM.Location = New System.Drawing.Point(120, 96)
        Me.editTotOreRecupero_PresoCNM.Name = "editTotOreRecupero_PresoCNM"
        Me.editTotOreRecupero_PresoCNM.ReadOnly = True
        Me.editTotOreRecupero_PresoCNM.Size = New System.Drawing.Size(48, 20)
        Me.editTotOreRecupero_PresoCNM.TabIndex = 7
        Me.editTotOreRecupero_PresoCNM.Text = ""
        Me.editTotOreRecupero_PresoCNM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotOreDaDare_Maturato
        '
        Me.lblTotOreDaDare_Maturato.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotOreDaDare_Maturato.Location = New System.Drawing.Point(180, 26)
        Me.lblTotOreDaDare_Maturato.Name = "lblTotOreDaDare_Maturato"
        Me.lblTotOreDaDare_Maturato.Size = New System.Drawing.Size(112, 16)
        Me.lblTotOreDaDare_Maturato.TabIndex = 8
        Me.lblTotOreDaDare_Maturato.Text = "Ore da dare maturate"
        '
        'editTotOreDaDare_Maturato
        '
        Me.editTotOreDaDare_Maturato.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editTotOreDaDare_Maturato.ForeColor = System.Drawing.Color.Navy
        Me.editTotOreDaDare_Maturato.Location = New System.Drawing.Point(292, 24)
        Me.editTotOreDaDare_Maturato.Name = "editTotOreDaDare_Maturato"
        Me.editTotOreDaDare_Maturato.ReadOnly = True
        Me.editTotOreDaDare_Maturato.Size = New System.Drawing.Size(48, 20)
        Me.editTotOreDaDare_Maturato.TabIndex = 9
        Me.editTotOreDaDare_Maturato.Text = ""
        Me.editTotOreDaDare_Maturato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(180, 50)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(112, 16)
        Me.Label38.TabIndex = 10
        Me.Label38.Text = "Str. usato CNA"
        '
        'editTotOreStraordinario_PresoCNA
        '
        Me.editTotOreStraordinario_PresoCNA.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editTotOreStraordinario_PresoCNA.ForeColor = System.Drawing.Color.Navy
        Me.editTotOreStraordinario_PresoCNA.Location = New System.Drawing.Point(292, 48)
        Me.editTotOreStraordinario_PresoCNA.Name = "editTotOreStraordinario_PresoCNA"
        Me.editTotOreStraordinario_PresoCNA.ReadOnly = True
        Me.editTotOreStraordinario_PresoCNA.Size = New System.Drawing.Size(48, 20)
        Me.editTotOreStraordinario_PresoCNA.TabIndex = 11
        Me.editTotOreStraordinario_PresoCNA.Text = ""
        Me.editTotOreStraordinario_PresoCNA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotOreDaDare_MaturatoMese
        '
        Me.lblTotOreDaDare_MaturatoMese.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotOreDaDare_MaturatoMese.Location = New System.Drawing.Point(180, 74)
        Me.lblTotOreDaDare_MaturatoMese.Name = "lblTotOreDaDare_MaturatoMese"
        Me.lblTotOreDaDare_MaturatoMese.Size = New System.Drawing.Size(112, 16)
        Me.lblTotOreDaDare_MaturatoMese.TabIndex = 12
        Me.lblTotOreDaDare_MaturatoMese.Text = "Ore da dare del mese"
        '
        'editTotOreDaDare_MaturatoMese
        '
        Me.editTotOreDaDare_MaturatoMese.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editTotOreDaDare_MaturatoMese.ForeColor = System.Drawing.Color.Navy
        Me.editTotOreDaDare_MaturatoMese.Location = New System.Drawing.Point(292, 72)
        Me.editTotOreDaDare_MaturatoMese.Name = "editTotOreDaDare_MaturatoMese"
        Me.editTotOreDaDare_MaturatoMese.ReadOnly = True
        Me.editTotOreDaDare_MaturatoMese.Size = New System.Drawing.Size(48, 20)
        Me.editTotOreDaDare_MaturatoMese.TabIndex = 13
        Me.editTotOreDaDare_MaturatoMese.Text = ""
        Me.editTotOreDaDare_MaturatoMese.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.GroupBox8.Controls.Add(Me.Label2)
        Me.GroupBox8.Controls.Add(Me.Label39)
        Me.GroupBox8.Controls.Add(Me.editStrFeN_R)
        Me.GroupBox8.Controls.Add(Me.editStrFoN_R)
        Me.GroupBox8.Controls.Add(Me.editStrFer_R)
        Me.GroupBox8.Controls.Add(Me.editStrFeN_G)
        Me.GroupBox8.Controls.Add(Me.editStrFoN_G)
        Me.GroupBox8.Controls.Add(Me.editStrFer_G)
        Me.GroupBox8.Controls.Add(Me.editStrFeN_I)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

#End Region

End Class
