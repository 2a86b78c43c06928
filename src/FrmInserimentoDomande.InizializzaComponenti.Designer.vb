Partial Public Class FrmInserimentoDomande
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Crea i controlli, imposta quelli che le parti 2-6 non impostano, chiama le parti e chiude.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.dtpGiorno7 = New System.Windows.Forms.DateTimePicker
        Me.editTotaleOre8 = New C1.Win.C1Input.C1TextBox
        Me.editAlleOre8 = New C1.Win.C1Input.C1TextBox
        Me.editDalleOre8 = New C1.Win.C1Input.C1TextBox
        Me.lblRep8 = New System.Windows.Forms.Label
        Me.dtpGiorno8 = New System.Windows.Forms.DateTimePicker
        Me.lblTotale2 = New System.Windows.Forms.Label
        Me.lblAlle2 = New System.Windows.Forms.Label
        Me.lblDalle2 = New System.Windows.Forms.Label
        Me.lblGiorno2 = New System.Windows.Forms.Label
        Me.editIDDipendente = New System.Windows.Forms.TextBox
        Me.editDatiDipendente = New System.Windows.Forms.TextBox
        Me.btnSelezionaDipendente = New System.Windows.Forms.Button
        Me.chkAssenza1 = New System.Windows.Forms.CheckBox
        Me.chkAssenza2 = New System.Windows.Forms.CheckBox
        Me.chkAssenza3 = New System.Windows.Forms.CheckBox
        Me.chkAssenza4 = New System.Windows.Forms.CheckBox
        Me.chkRep1 = New System.Windows.Forms.CheckBox
        Me.chkRep2 = New System.Windows.Forms.CheckBox
        Me.chkRep3 = New System.Windows.Forms.CheckBox
        Me.chkRep4 = New System.Windows.Forms.CheckBox
        Me.chkRep5 = New System.Windows.Forms.CheckBox
        Me.chkRep6 = New System.Windows.Forms.CheckBox
        Me.chkRep7 = New System.Windows.Forms.CheckBox
        Me.chkRep8 = New System.Windows.Forms.CheckBox
        Me.dsD_FiltraggioOrario = New OverTime.NET.dsD_FiltraggioOrario
        Me.daD_FiltraggioOrario = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.dsD_Cartellino = New OverTime.NET.dsD_Cartellino
        Me.daD_Cartellino = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.daD_Timbratura = New System.Data.OleDb.OleDbDataAdapter
        Me.dsD_Timbratura = New OverTime.NET.dsD_Timbratura
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.daD_Straordinario = New System.Data.OleDb.OleDbDataAdapter
        Me.dsD_Straordinario = New OverTime.NET.dsD_Straordinario
        Me.btnRegistra = New System.Windows.Forms.Button
        Me.btnCartellino = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TabAutocertificazione = New System.Windows.Forms.TabPage
        Me.lblAutocerticazione1 = New System.Windows.Forms.Label
        Me.dtpMeseAnno1 = New System.Windows.Forms.DateTimePicker
        Me.nudTotOreAutocertificate1 = New System.Windows.Forms.NumericUpDown
        Me.chkAutocertificazione1 = New System.Windows.Forms.CheckBox
        Me.daD_Straordinario1 = New System.Data.OleDb.OleDbDataAdapter
        Me.TabFirmeDimenticate = New System.Windows.Forms.TabPage
        Me.chkFD_8 = New System.Windows.Forms.CheckBox
        Me.chkFD_7 = New System.Windows.Forms.CheckBox
        Me.chkFD_6 = New System.Windows.Forms.CheckBox
        Me.chkFD_5 = New System.Windows.Forms.CheckBox
        Me.chkFD_4 = New System.Windows.Forms.CheckBox
        Me.chkFD_3 = New System.Windows.Forms.CheckBox
        Me.chkFD_2 = New System.Windows.Forms.CheckBox
        Me.chkFD_1 = New System.Windows.Forms.CheckBox
        Me.lblVerso2_FD = New System.Windows.Forms.Label
        Me.lblOrario2_FD = New System.Windows.Forms.Label
        Me.lblGiorno2_FD = New System.Windows.Forms.Label
        Me.dtpGiornoFD_8 = New System.Windows.Forms.DateTimePicker
        Me.dtpGiornoFD_7 = New System.Windows.Forms.DateTimePicker
        Me.dtpGiornoFD_6 = New System.Windows.Forms.DateTimePicker
        Me.dtpGiornoFD_5 = New System.Windows.Forms.DateTimePicker
        Me.dtpGiornoFD_4 = New System.Windows.Forms.DateTimePicker
        Me.dtpGiornoFD_3 = New System.Windows.Forms.DateTimePicker
        Me.dtpGiornoFD_2 = New System.Windows.Forms.DateTimePicker
        Me.lblVerso1_FD = New System.Windows.Forms.Label
        Me.lblOrario1_FD = New System.Windows.Forms.Label
        Me.lblGiorno1_FD = New System.Windows.Forms.Label
        Me.dtpGiornoFD_1 = New System.Windows.Forms.DateTimePicker
        Me.lblOrarioFiltrato2_FD = New System.Windows.Forms.Label
        Me.lblOrarioFiltrato1_FD = New System.Windows.Forms.Label
        Me.lblFD_8 = New System.Windows.Forms.Label
        Me.lblFD_7 = New System.Windows.Forms.Label
        Me.lblFD_6 = New System.Windows.Forms.Label
        Me.lblFD_5 = New System.Windows.Forms.Label
        Me.lblFD_4 = New System.Windows.Forms.Label
        Me.lblFD_3 = New System.Windows.Forms.Label
        Me.lblFD_2 = New System.Windows.Forms.Label
        Me.lblFD_1 = New System.Windows.Forms.Label
        Me.lblTotOre_Autocertificazione = New System.Windows.Forms.Label
        Me.lblMeseAnno_Autocertificazione = New System.Windows.Forms.Label
        Me.editOrarioFD_8 = New C1.Win.C1Input.C1TextBox
        Me.editOrarioFD_7 = New C1.Win.C1Input.C1TextBox
        Me.editOrarioFD_6 = New C1.Win.C1Input.C1TextBox
        Me.editOrarioFD_5 = New C1.Win.C1Input.C1TextBox
        Me.editOrarioFD_4 = New C1.Win.C1Input.C1TextBox
        Me.editOrarioFD_3 = New C1.Win.C1Input.C1TextBox
        Me.editOrarioFD_2 = New C1.Win.C1Input.C1TextBox
        Me.editOrarioFD_1 = New C1.Win.C1Input.C1TextBox
        Me.editOrarioFiltratoFD_8 = New C1.Win.C1Input.C1TextBox
        Me.editOrarioFiltratoFD_7 = New C1.Win.C1Input.C1TextBox
        Me.editOrarioFiltratoFD_6 = New C1.Win.C1Input.C1TextBox
        Me.editOrarioFiltratoFD_5 = New C1.Win.C1Input.C1TextBox
        Me.editOrarioFiltratoFD_4 = New C1.Win.C1Input.C1TextBox
        Me.editOrarioFiltratoFD_3 = New C1.Win.C1Input.C1TextBox
        Me.editOrarioFiltratoFD_2 = New C1.Win.C1Input.C1TextBox
        Me.editOrarioFiltratoFD_1 = New C1.Win.C1Input.C1TextBox
        Me.cbVersoFD_8 = New System.Windows.Forms.ComboBox
        Me.cbVersoFD_7 = New System.Windows.Forms.ComboBox
        Me.cbVersoFD_6 = New System.Windows.Forms.ComboBox
        Me.cbVersoFD_5 = New System.Windows.Forms.ComboBox
        Me.cbVersoFD_4 = New System.Windows.Forms.ComboBox
        Me.cbVersoFD_3 = New System.Windows.Forms.ComboBox
        Me.cbVersoFD_2 = New System.Windows.Forms.ComboBox
        Me.cbVersoFD_1 = New System.Windows.Forms.ComboBox
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.btnRichiesteVisiteFiscali = New System.Windows.Forms.Button
        Me.chkVisitaFiscale1 = New System.Windows.Forms.CheckBox
        Me.chkVisitaFiscale2 = New System.Windows.Forms.CheckBox
        Me.chkVisitaFiscale3 = New System.Windows.Forms.CheckBox
        Me.chkVisitaFiscale4 = New System.Windows.Forms.CheckBox
        Me.daD_VisitaFiscale = New System.Data.OleDb.OleDbDataAdapter
        Me.btnContatori = New System.Windows.Forms.Button
        Me.TabPermesso = New System.Windows.Forms.TabPage
        Me.chkPermesso1 = New System.Windows.Forms.CheckBox
        Me.lblTotaleP = New System.Windows.Forms.Label
        Me.lblAlleP = New System.Windows.Forms.Label
        Me.lblDalleP = New System.Windows.Forms.Label
        Me.lblGiornoP = New System.Windows.Forms.Label
        Me.editTotaleOreP_1 = New C1.Win.C1Input.C1TextBox
        Me.editAlleOreP_1 = New C1.Win.C1Input.C1TextBox
        Me.editDalleOreP_1 = New C1.Win.C1Input.C1TextBox
        Me.lblPermesso1 = New System.Windows.Forms.Label
        Me.dtpGiornoP_1 = New System.Windows.Forms.DateTimePicker
        Me.lblPermesso = New System.Windows.Forms.Label
        Me.cbPermesso1 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cbPermesso2 = New System.Windows.Forms.ComboBox
        Me.chkPermesso2 = New System.Windows.Forms.CheckBox
        Me.editTotaleOreP_2 = New C1.Win.C1Input.C1TextBox
        Me.editAlleOreP_2 = New C1.Win.C1Input.C1TextBox
        Me.editDalleOreP_2 = New C1.Win.C1Input.C1TextBox
        Me.dtpGiornoP_2 = New System.Windows.Forms.DateTimePicker
        Me.cbPermesso3 = New System.Windows.Forms.ComboBox
        Me.chkPermesso3 = New System.Windows.Forms.CheckBox
        Me.editTotaleOreP_3 = New C1.Win.C1Input.C1TextBox
        Me.editAlleOreP_3 = New C1.Win.C1Input.C1TextBox
        Me.editDalleOreP_3 = New C1.Win.C1Input.C1TextBox
        Me.dtpGiornoP_3 = New System.Windows.Forms.DateTimePicker
        Me.cbPermesso4 = New System.Windows.Forms.ComboBox
        Me.chkPermesso4 = New System.Windows.Forms.CheckBox
        Me.editTotaleOreP_4 = New C1.Win.C1Input.C1TextBox
        Me.editAlleOreP_4 = New C1.Win.C1Input.C1TextBox
        Me.editDalleOreP_4 = New C1.Win.C1Input.C1TextBox
        Me.dtpGiornoP_4 = New System.Windows.Forms.DateTimePicker
        Me.dcDBOverTimeLog = New System.Data.OleDb.OleDbConnection
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.dsD_VisitaFiscale = New OverTime.NET.dsD_VisitaFiscale
        Me.dcDBOverTime = New System.Data.OleDb.OleDbConnection
        Me.daD_SchemaLavoro = New System.Data.OleDb.OleDbDataAdapter
        Me.dsD_SchemaLavoro = New OverTime.NET.dsD_SchemaLavoro
        Me.btnEsci = New System.Windows.Forms.Button
        Me.TabContenitore = New System.Windows.Forms.TabControl
        Me.TabAssenza = New System.Windows.Forms.TabPage
        Me.TabReperibilita = New System.Windows.Forms.TabPage
        Me.lblAssenza1 = New System.Windows.Forms.Label
        Me.lblAssenza = New System.Windows.Forms.Label
        Me.lblDalGiorno = New System.Windows.Forms.Label
        Me.lblAlGiorno = New System.Windows.Forms.Label
        Me.lblAssenza2 = New System.Windows.Forms.Label
        Me.lblAssenza3 = New System.Windows.Forms.Label
        Me.lblAssenza4 = New System.Windows.Forms.Label
        Me.lblDipendente = New System.Windows.Forms.Label
        Me.dtpDalGiorno1 = New System.Windows.Forms.DateTimePicker
        Me.dtpAlGiorno4 = New System.Windows.Forms.DateTimePicker
        Me.cbAssenza4 = New System.Windows.Forms.ComboBox
        Me.dtpDalGiorno4 = New System.Windows.Forms.DateTimePicker
        Me.dtpAlGiorno3 = New System.Windows.Forms.DateTimePicker
        Me.cbAssenza3 = New System.Windows.Forms.ComboBox
        Me.dtpDalGiorno3 = New System.Windows.Forms.DateTimePicker
        Me.dtpAlGiorno2 = New System.Windows.Forms.DateTimePicker
        Me.cbAssenza2 = New System.Windows.Forms.ComboBox
        Me.dtpDalGiorno2 = New System.Windows.Forms.DateTimePicker
        Me.dtpAlGiorno1 = New System.Windows.Forms.DateTimePicker
        Me.cbAssenza1 = New System.Windows.Forms.ComboBox
        Me.lblTotale1 = New System.Windows.Forms.Label
        Me.lblAlle1 = New System.Windows.Forms.Label
        Me.lblDalle1 = New System.Windows.Forms.Label
        Me.lblGiorno1 = New System.Windows.Forms.Label
        Me.editTotaleOre1 = New C1.Win.C1Input.C1TextBox
        Me.editAlleOre1 = New C1.Win.C1Input.C1TextBox
        Me.editDalleOre1 = New C1.Win.C1Input.C1TextBox
        Me.lblRep1 = New System.Windows.Forms.Label
        Me.dtpGiorno1 = New System.Windows.Forms.DateTimePicker
        Me.editTotaleOre2 = New C1.Win.C1Input.C1TextBox
        Me.editAlleOre2 = New C1.Win.C1Input.C1TextBox
        Me.editDalleOre2 = New C1.Win.C1Input.C1TextBox
        Me.lblRep2 = New System.Windows.Forms.Label
        Me.dtpGiorno2 = New System.Windows.Forms.DateTimePicker
        Me.editTotaleOre3 = New C1.Win.C1Input.C1TextBox
        Me.editAlleOre3 = New C1.Win.C1Input.C1TextBox
        Me.editDalleOre3 = New C1.Win.C1Input.C1TextBox
        Me.lblRep3 = New System.Windows.Forms.Label
        Me.dtpGiorno3 = New System.Windows.Forms.DateTimePicker
        Me.editTotaleOre4 = New C1.Win.C1Input.C1TextBox
        Me.editAlleOre4 = New C1.Win.C1Input.C1TextBox
        Me.editDalleOre4 = New C1.Win.C1Input.C1TextBox
        Me.lblRep4 = New System.Windows.Forms.Label
        Me.dtpGiorno4 = New System.Windows.Forms.DateTimePicker
        Me.editTotaleOre5 = New C1.Win.C1Input.C1TextBox
        Me.editAlleOre5 = New C1.Win.C1Input.C1TextBox
        Me.editDalleOre5 = New C1.Win.C1Input.C1TextBox
        Me.lblRep5 = New System.Windows.Forms.Label
        Me.dtpGiorno5 = New System.Windows.Forms.DateTimePicker
        Me.editTotaleOre6 = New C1.Win.C1Input.C1TextBox
        Me.editAlleOre6 = New C1.Win.C1Input.C1TextBox
        Me.editDalleOre6 = New C1.Win.C1Input.C1TextBox
        Me.lblRep6 = New System.Windows.Forms.Label
        Me.dtpGiorno6 = New System.Windows.Forms.DateTimePicker
        Me.editTotaleOre7 = New C1.Win.C1Input.C1TextBox
        Me.editAlleOre7 = New C1.Win.C1Input.C1TextBox
        Me.editDalleOre7 = New C1.Win.C1Input.C1TextBox
        Me.lblRep7 = New System.Windows.Forms.Label
        CType(Me.dsD_SchemaLavoro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsD_FiltraggioOrario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsD_Cartellino, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsD_Timbratura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsD_Straordinario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsD_VisitaFiscale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTotOreAutocertificate1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabContenitore.SuspendLayout()
        Me.TabAssenza.SuspendLayout()
        Me.TabReperibilita.SuspendLayout()
        Me.TabAutocertificazione.SuspendLayout()
        Me.TabFirmeDimenticate.SuspendLayout()
        Me.TabPermesso.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dsD_SchemaLavoro
        '
        Me.dsD_SchemaLavoro.DataSetName = "dsD_SchemaLavoro"
        Me.dsD_SchemaLavoro.Locale = New System.Globalization.CultureInfo("it-IT")
        '
        'daD_SchemaLavoro
        '
        Me.daD_SchemaLavoro.SelectCommand = Me.OleDbSelectCommand3
        Me.daD_SchemaLavoro.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_SchemaLavoro", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Categoria", "Categoria"), New System.Data.Common.DataColumnMapping("F1_ApplicaGiorno", "F1_ApplicaGiorno"), New System.Data.Common.DataColumnMapping("F1_ApplicaTurno", "F1_ApplicaTurno"), New System.Data.Common.DataColumnMapping("F1_Entrata", "F1_Entrata"), New System.Data.Common.DataColumnMapping("F1_OreDovute", "F1_OreDovute"), New System.Data.Common.DataColumnMapping("F1_Uscita", "F1_Uscita"), New System.Data.Common.DataColumnMapping("F2_ApplicaGiorno", "F2_ApplicaGiorno"), New System.Data.Common.DataColumnMapping("F2_ApplicaTurno", "F2_ApplicaTurno"), New System.Data.Common.DataColumnMapping("F2_Entrata", "F2_Entrata"), New System.Data.Common.DataColumnMapping("F2_OreDovute", "F2_OreDovute"), New System.Data.Common.DataColumnMapping("F2_Uscita", "F2_Uscita"), New System.Data.Common.DataColumnMapping("F3_ApplicaGiorno", "F3_ApplicaGiorno"), New System.Data.Common.DataColumnMapping("F3_ApplicaTurno", "F3_ApplicaTurno"), New System.Data.Common.DataColumnMapping("F3_Entrata", "F3_Entrata"), New System.Data.Common.DataColumnMapping("F3_OreDovute", "F3_OreDovute"), New System.Data.Common.DataColumnMapping("F3_Uscita", "F3_Uscita"), New System.Data.Common.DataColumnMapping("F4_ApplicaGiorno", "F4_ApplicaGiorno"), New System.Data.Common.DataColumnMapping("F4_ApplicaTurno", "F4_ApplicaTurno"), New System.Data.Common.DataColumnMapping("F4_Entrata", "F4_Entrata"), New System.Data.Common.DataColumnMapping("F4_OreDovute", "F4_OreDovute"), New System.Data.Common.DataColumnMapping("F4_Uscita", "F4_Uscita"), New System.Data.Common.DataColumnMapping("Guardia_EntrataDF", "Guardia_EntrataDF"), New System.Data.Common.DataColumnMapping("Guardia_EntrataLS", "Guardia_EntrataLS"), New System.Data.Common.DataColumnMapping("Guardia_UscitaDF", "Guardia_UscitaDF"), New System.Data.Common.DataColumnMapping("Guardia_UscitaLS", "Guardia_UscitaLS"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDConteggio", "IDConteggio"), New System.Data.Common.DataColumnMapping("IDContratto", "IDContratto"), New System.Data.Common.DataColumnMapping("IDDipendente", "IDDipendente"), New System.Data.Common.DataColumnMapping("Ind_Altre", "Ind_Altre"), New System.Data.Common.DataColumnMapping("Ind_Art44", "Ind_Art44"), New System.Data.Common.DataColumnMapping("Ind_SalAcc", "Ind_SalAcc"), New System.Data.Common.DataColumnMapping("OpzioneNS", "OpzioneNS"), New System.Data.Common.DataColumnMapping("PartTime", "PartTime"), New System.Data.Common.DataColumnMapping("PP_Minima", "PP_Minima"), New System.Data.Common.DataColumnMapping("PP_TogliDopo", "PP_TogliDopo"), New System.Data.Common.DataColumnMapping("PP_Totale", "PP_Totale"), New System.Data.Common.DataColumnMapping("REMP_ApplicaGiorno", "REMP_ApplicaGiorno"), New System.Data.Common.DataColumnMapping("Reperibilita_EntrataDF", "Reperibilita_EntrataDF"), New System.Data.Common.DataColumnMapping("Reperibilita_EntrataLV", "Reperibilita_EntrataLV"), New System.Data.Common.DataColumnMapping("Reperibilita_EntrataS", "Reperibilita_EntrataS"), New System.Data.Common.DataColumnMapping("Reperibilita_UscitaDF", "Reperibilita_UscitaDF"), New System.Data.Common.DataColumnMapping("Reperibilita_UscitaLV", "Reperibilita_UscitaLV"), New System.Data.Common.DataColumnMapping("Reperibilita_UscitaS", "Reperibilita_UscitaS"), New System.Data.Common.DataColumnMapping("RX", "RX"), New System.Data.Common.DataColumnMapping("StrInRecAutoM", "StrInRecAutoM"), New System.Data.Common.DataColumnMapping("StrInRecCompNegG", "StrInRecCompNegG"), New System.Data.Common.DataColumnMapping("StrInRecCompNegM", "StrInRecCompNegM"), New System.Data.Common.DataColumnMapping("StrMaxGiornaliero", "StrMaxGiornaliero"), New System.Data.Common.DataColumnMapping("StrMaxMensile_G", "StrMaxMensile_G"), New System.Data.Common.DataColumnMapping("StrMaxMensile_I", "StrMaxMensile_I"), New System.Data.Common.DataColumnMapping("StrMaxMensile_R", "StrMaxMensile_R"), New System.Data.Common.DataColumnMapping("StrMaxRecuperabile_G", "StrMaxRecuperabile_G"), New System.Data.Common.DataColumnMapping("StrMaxRecuperabile_I", "StrMaxRecuperabile_I"), New System.Data.Common.DataColumnMapping("StrMaxRecuperabile_R", "StrMaxRecuperabile_R"), New System.Data.Common.DataColumnMapping("StrMinGiornaliero", "StrMinGiornaliero"), New System.Data.Common.DataColumnMapping("StrMMaxRecAuto", "StrMMaxRecAuto"), New System.Data.Common.DataColumnMapping("StrMMinRecAuto", "StrMMinRecAuto"), New System.Data.Common.DataColumnMapping("StrOffSetRecupero_G", "StrOffSetRecupero_G"), New System.Data.Common.DataColumnMapping("StrOffSetRecupero_I", "StrOffSetRecupero_I"), New System.Data.Common.DataColumnMapping("StrOffSetRecupero_R", "StrOffSetRecupero_R"), New System.Data.Common.DataColumnMapping("Valido_Al", "Valido_Al"), New System.Data.Common.DataColumnMapping("Valido_Dal", "Valido_Dal")})})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT Categoria, F1_ApplicaGiorno, F1_ApplicaTurno, F1_Entrata, F1_OreDovute, F1" & _
        "_Uscita, F2_ApplicaGiorno, F2_ApplicaTurno, F2_Entrata, F2_OreDovute, F2_Uscita, " & _
        "F3_ApplicaGiorno, F3_ApplicaTurno, F3_Entrata, F3_OreDovute, F3_Uscita, F4_Applic" & _
        "aGiorno, F4_ApplicaTurno, F4_Entrata, F4_OreDovute, F4_Uscita, Guardia_EntrataDF," & _
        " Guardia_EntrataLS, Guardia_UscitaDF, Guardia_UscitaLS, ID, IDConteggio, IDContra" & _
        "tto, IDDipendente, Ind_Altre, Ind_Art44, Ind_SalAcc, OpzioneNS, PartTime, PP_Mini" & _
        "ma, PP_TogliDopo, PP_Totale, REMP_ApplicaGiorno, Reperibilita_EntrataDF, Reperibi" & _
        "lita_EntrataLV, Reperibilita_EntrataS, Reperibilita_UscitaDF, Reperibilita_UscitaL" & _
        "V, Reperibilita_UscitaS, RX, StrInRecAutoM, StrInRecCompNegG, StrInRecCompNegM, S" & _
        "trMaxGiornaliero, StrMaxMensile_G, StrMaxMensile_I, StrMaxMensile_R, StrMaxRecupe" & _
        "rabile_G, StrMaxRecuperabile_I, StrMaxRecuperabile_R, StrMinGiornaliero, StrMMaxR" & _
        "ecAuto, StrMMinRecAuto, StrOffSetRecupero_G, StrOffSetRecupero_I, StrOffSetRecupe" & _
        "ro_R, Valido_Al, Valido_Dal FROM D_SchemaLavoro WHERE (IDDipendente = ?) ORDER BY" & _
        " Valido_Dal"
        Me.OleDbSelectCommand3.Connection = Me.dcDBOverTime
        Me.OleDbSelectCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        '
        'dsD_VisitaFiscale
        '
        Me.dsD_VisitaFiscale.DataSetName = "dsD_VisitaFiscale"
        Me.dsD_VisitaFiscale.Locale = New System.Globalization.CultureInfo("it-IT")
        '
        'daD_VisitaFiscale
        '
        Me.daD_VisitaFiscale.InsertCommand = Me.OleDbInsertCommand3
        Me.daD_VisitaFiscale.SelectCommand = Me.OleDbSelectCommand7
        Me.daD_VisitaFiscale.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_VisitaFiscale", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("DataFine", "DataFine"), New System.Data.Common.DataColumnMapping("DataInizio", "DataInizio"), New System.Data.Common.DataColumnMapping("DataRichiesta", "DataRichiesta"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDAssenza", "IDAssenza"), New System.Data.Common.DataColumnMapping("IDDipendente", "IDDipendente")})})
        '
        'OleDbSelectCommand7
        '
        Me.OleDbSelectCommand7.CommandText = "SELECT DataFine, DataInizio, DataRichiesta, ID, IDAssenza, IDDipendente FROM D_Vi" & _
        "sitaFiscale WHERE (IDDipendente = ?) AND (IDAssenza = ?) AND (DataInizio = ?)"
        Me.OleDbSelectCommand7.Connection = Me.dcDBOverTime
        Me.OleDbSelectCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        Me.OleDbSelectCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDAssenza", System.Data.OleDb.OleDbType.Integer, 0, "IDAssenza"))
        Me.OleDbSelectCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataInizio", System.Data.OleDb.OleDbType.DBDate, 0, "DataInizio"))
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO D_VisitaFiscale(DataFine, DataInizio, DataRichiesta, IDAssenza, IDDip" & _
        "endente) VALUES (?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand3.Connection = Me.dcDBOverTime
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataFine", System.Data.OleDb.OleDbType.DBDate, 0, "DataFine"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataInizio", System.Data.OleDb.OleDbType.DBDate, 0, "DataInizio"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataRichiesta", System.Data.OleDb.OleDbType.DBDate, 0, "DataRichiesta"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDAssenza", System.Data.OleDb.OleDbType.Integer, 0, "IDAssenza"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        '
        'TabContenitore
        '
        Me.TabContenitore.Controls.Add(Me.TabAssenza)
        Me.TabContenitore.Controls.Add(Me.TabReperibilita)
        Me.TabContenitore.Controls.Add(Me.TabAutocertificazione)
        Me.TabContenitore.Controls.Add(Me.TabFirmeDimenticate)
        Me.TabContenitore.Controls.Add(Me.TabPermesso)
        Me.TabContenitore.Location = New System.Drawing.Point(8, 48)
        Me.TabContenitore.Name = "TabContenitore"
        Me.TabContenitore.SelectedIndex = 0
        Me.TabContenitore.Size = New System.Drawing.Size(736, 200)
        Me.TabContenitore.TabIndex = 4
        '
        'TabAssenza
        '
        Me.TabAssenza.Controls.Add(Me.lblAssenza)
        Me.TabAssenza.Controls.Add(Me.lblDalGiorno)
        Me.TabAssenza.Controls.Add(Me.lblAlGiorno)
        Me.TabAssenza.Controls.Add(Me.lblAssenza1)
        Me.TabAssenza.Controls.Add(Me.chkAssenza1)
        Me.TabAssenza.Controls.Add(Me.cbAssenza1)
        Me.TabAssenza.Controls.Add(Me.dtpDalGiorno1)
        Me.TabAssenza.Controls.Add(Me.dtpAlGiorno1)
        Me.TabAssenza.Controls.Add(Me.chkVisitaFiscale1)
        Me.TabAssenza.Controls.Add(Me.lblAssenza2)
        Me.TabAssenza.Controls.Add(Me.chkAssenza2)
        Me.TabAssenza.Controls.Add(Me.cbAssenza2)
        Me.TabAssenza.Controls.Add(Me.dtpDalGiorno2)
        Me.TabAssenza.Controls.Add(Me.dtpAlGiorno2)
        Me.TabAssenza.Controls.Add(Me.chkVisitaFiscale2)
        Me.TabAssenza.Controls.Add(Me.lblAssenza3)
        Me.TabAssenza.Controls.Add(Me.chkAssenza3)
        Me.TabAssenza.Controls.Add(Me.cbAssenza3)
        Me.TabAssenza.Controls.Add(Me.dtpDalGiorno3)
        Me.TabAssenza.Controls.Add(Me.dtpAlGiorno3)
        Me.TabAssenza.Controls.Add(Me.chkVisitaFiscale3)
        Me.TabAssenza.Controls.Add(Me.lblAssenza4)
        Me.TabAssenza.Controls.Add(Me.chkAssenza4)
        Me.TabAssenza.Controls.Add(Me.cbAssenza4)
        Me.TabAssenza.Controls.Add(Me.dtpDalGiorno4)
        Me.TabAssenza.Controls.Add(Me.dtpAlGiorno4)
        Me.TabAssenza.Controls.Add(Me.chkVisitaFiscale4)
        Me.TabAssenza.Location = New System.Drawing.Point(4, 22)
        Me.TabAssenza.Name = "TabAssenza"
        Me.TabAssenza.Size = New System.Drawing.Size(728, 174)
        Me.TabAssenza.TabIndex = 0
        Me.TabAssenza.Text = "Assenze"
        '
        'lblAssenza
        '
        Me.lblAssenza.ForeColor = System.Drawing.Color.Maroon
        Me.lblAssenza.Location = New System.Drawing.Point(56, 16)
        Me.lblAssenza.Name = "lblAssenza"
        Me.lblAssenza.Size = New System.Drawing.Size(256, 23)
        Me.lblAssenza.TabIndex = 0
        Me.lblAssenza.Text = "Assenza"
        Me.lblAssenza.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDalGiorno
        '
        Me.lblDalGiorno.ForeColor = System.Drawing.Color.Maroon
        Me.lblDalGiorno.Location = New System.Drawing.Point(320, 16)
        Me.lblDalGiorno.Name = "lblDalGiorno"
        Me.lblDalGiorno.Size = New System.Drawing.Size(144, 23)
        Me.lblDalGiorno.TabIndex = 1
        Me.lblDalGiorno.Text = "Dal giorno"
        Me.lblDalGiorno.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAlGiorno
        '
        Me.lblAlGiorno.ForeColor = System.Drawing.Color.Maroon
        Me.lblAlGiorno.Location = New System.Drawing.Point(472, 16)
        Me.lblAlGiorno.Name = "lblAlGiorno"
        Me.lblAlGiorno.Size = New System.Drawing.Size(144, 23)
        Me.lblAlGiorno.TabIndex = 2
        Me.lblAlGiorno.Text = "Al giorno"
        Me.lblAlGiorno.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAssenza1
        '
        Me.lblAssenza1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAssenza1.Location = New System.Drawing.Point(8, 40)
        Me.lblAssenza1.Name = "lblAssenza1"
        Me.lblAssenza1.Size = New System.Drawing.Size(24, 23)
        Me.lblAssenza1.TabIndex = 3
        Me.lblAssenza1.Text = "1."
        '
        'chkAssenza1
        '
        Me.chkAssenza1.Location = New System.Drawing.Point(32, 40)
        Me.chkAssenza1.Name = "chkAssenza1"
        Me.chkAssenza1.Size = New System.Drawing.Size(24, 24)
        Me.chkAssenza1.TabIndex = 4
        '
        'cbAssenza1
        '
        Me.cbAssenza1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAssenza1.Enabled = False
        Me.cbAssenza1.Location = New System.Drawing.Point(56, 40)
        Me.cbAssenza1.Name = "cbAssenza1"
        Me.cbAssenza1.Size = New System.Drawing.Size(256, 21)
        Me.cbAssenza1.TabIndex = 5
        '
        'dtpDalGiorno1
        '
        Me.dtpDalGiorno1.CustomFormat = "dddd dd/MM/yyyy"
        Me.dtpDalGiorno1.Enabled = False
        Me.dtpDalGiorno1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDalGiorno1.Location = New System.Drawing.Point(320, 40)
        Me.dtpDalGiorno1.Name = "dtpDalGiorno1"
        Me.dtpDalGiorno1.Size = New System.Drawing.Size(144, 20)
        Me.dtpDalGiorno1.TabIndex = 6
        '
        'dtpAlGiorno1
        '
        Me.dtpAlGiorno1.CustomFormat = "dddd dd/MM/yyyy"
        Me.dtpAlGiorno1.Enabled = False
        Me.dtpAlGiorno1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAlGiorno1.Location = New System.Drawing.Point(472, 40)
        Me.dtpAlGiorno1.Name = "dtpAlGiorno1"
        Me.dtpAlGiorno1.Size = New System.Drawing.Size(144, 20)
        Me.dtpAlGiorno1.TabIndex = 7
        '
        'chkVisitaFiscale1
        '
        Me.chkVisitaFiscale1.Enabled = False
        Me.chkVisitaFiscale1.Location = New System.Drawing.Point(624, 40)
        Me.chkVisitaFiscale1.Name = "chkVisitaFiscale1"
        Me.chkVisitaFiscale1.Size = New System.Drawing.Size(96, 24)
        Me.chkVisitaFiscale1.TabIndex = 8
        Me.chkVisitaFiscale1.Text = "Visita fiscale"
        '
        'lblAssenza2
        '
        Me.lblAssenza2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAssenza2.Location = New System.Drawing.Point(8, 72)
        Me.lblAssenza2.Name = "lblAssenza2"
        Me.lblAssenza2.Size = New System.Drawing.Size(24, 23)
        Me.lblAssenza2.TabIndex = 9
        Me.lblAssenza2.Text = "2."
        '
        'chkAssenza2
        '
        Me.chkAssenza2.Location = New System.Drawing.Point(32, 72)
        Me.chkAssenza2.Name = "chkAssenza2"
        Me.chkAssenza2.Size = New System.Drawing.Size(24, 24)
        Me.chkAssenza2.TabIndex = 10
        '
        'cbAssenza2
        '
        Me.cbAssenza2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAssenza2.Enabled = False
        Me.cbAssenza2.Location = New System.Drawing.Point(56, 72)
        Me.cbAssenza2.Name = "cbAssenza2"
        Me.cbAssenza2.Size = New System.Drawing.Size(256, 21)
        Me.cbAssenza2.TabIndex = 11
        '
        'dtpDalGiorno2
        '
        Me.dtpDalGiorno2.CustomFormat = "dddd dd/MM/yyyy"
        Me.dtpDalGiorno2.Enabled = False
        Me.dtpDalGiorno2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDalGiorno2.Location = New System.Drawing.Point(320, 72)
        Me.dtpDalGiorno2.Name = "dtpDalGiorno2"
        Me.dtpDalGiorno2.Size = New System.Drawing.Size(144, 20)
        Me.dtpDalGiorno2.TabIndex = 12
        '
        'dtpAlGiorno2
        '
        Me.dtpAlGiorno2.CustomFormat = "dddd dd/MM/yyyy"
        Me.dtpAlGiorno2.Enabled = False
        Me.dtpAlGiorno2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAlGiorno2.Location = New System.Drawing.Point(472, 72)
        Me.dtpAlGiorno2.Name = "dtpAlGiorno2"
        Me.dtpAlGiorno2.Size = New System.Drawing.Size(144, 20)
        Me.dtpAlGiorno2.TabIndex = 13
        '
        'chkVisitaFiscale2
        '
        Me.chkVisitaFiscale2.Enabled = False
        Me.chkVisitaFiscale2.Location = New System.Drawing.Point(624, 72)
        Me.chkVisitaFiscale2.Name = "chkVisitaFiscale2"
        Me.chkVisitaFiscale2.Size = New System.Drawing.Size(96, 24)
        Me.chkVisitaFiscale2.TabIndex = 14
        Me.chkVisitaFiscale2.Text = "Visita fiscale"
        '
        'lblAssenza3
        '
        Me.lblAssenza3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAssenza3.Location = New System.Drawing.Point(8, 104)
        Me.lblAssenza3.Name = "lblAssenza3"
        Me.lblAssenza3.Size = New System.Drawing.Size(24, 23)
        Me.lblAssenza3.TabIndex = 15
        Me.lblAssenza3.Text = "3."
        '
        'chkAssenza3
        '
        Me.chkAssenza3.Location = New System.Drawing.Point(32, 104)
        Me.chkAssenza3.Name = "chkAssenza3"
        Me.chkAssenza3.Size = New System.Drawing.Size(24, 24)
        Me.chkAssenza3.TabIndex = 16
        '
        'cbAssenza3
        '
        Me.cbAssenza3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAssenza3.Enabled = False
        Me.cbAssenza3.Location = New System.Drawing.Point(56, 104)
        Me.cbAssenza3.Name = "cbAssenza3"
        Me.cbAssenza3.Size = New System.Drawing.Size(256, 21)
        Me.cbAssenza3.TabIndex = 17
        '
        'dtpDalGiorno3
        '
        Me.dtpDalGiorno3.CustomFormat = "dddd dd/MM/yyyy"
        Me.dtpDalGiorno3.Enabled = False
        Me.dtpDalGiorno3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDalGiorno3.Location = New System.Drawing.Point(320, 104)
        Me.dtpDalGiorno3.Name = "dtpDalGiorno3"
        Me.dtpDalGiorno3.Size = New System.Drawing.Size(144, 20)
        Me.dtpDalGiorno3.TabIndex = 18
        '
        'dtpAlGiorno3
        '
        Me.dtpAlGiorno3.CustomFormat = "dddd dd/MM/yyyy"
        Me.dtpAlGiorno3.Enabled = False
        Me.dtpAlGiorno3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAlGiorno3.Location = New System.Drawing.Point(472, 104)
        Me.dtpAlGiorno3.Name = "dtpAlGiorno3"
        Me.dtpAlGiorno3.Size = New System.Drawing.Size(144, 20)
        Me.dtpAlGiorno3.TabIndex = 19
        '
        'chkVisitaFiscale3
        '
        Me.chkVisitaFiscale3.Enabled = False
        Me.chkVisitaFiscale3.Location = New System.Drawing.Point(624, 104)
        Me.chkVisitaFiscale3.Name = "chkVisitaFiscale3"
        Me.chkVisitaFiscale3.Size = New System.Drawing.Size(96, 24)
        Me.chkVisitaFiscale3.TabIndex = 20
        Me.chkVisitaFiscale3.Text = "Visita fiscale"
        '
        'lblAssenza4
        '
        Me.lblAssenza4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAssenza4.Location = New System.Drawing.Point(8, 136)
        Me.lblAssenza4.Name = "lblAssenza4"
        Me.lblAssenza4.Size = New System.Drawing.Size(24, 23)
        Me.lblAssenza4.TabIndex = 21
        Me.lblAssenza4.Text = "4."
        '
        'chkAssenza4
        '
        Me.chkAssenza4.Location = New System.Drawing.Point(32, 136)
        Me.chkAssenza4.Name = "chkAssenza4"
        Me.chkAssenza4.Size = New System.Drawing.Size(24, 24)
        Me.chkAssenza4.TabIndex = 22
        '
        'cbAssenza4
        '
        Me.cbAssenza4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAssenza4.Enabled = False
        Me.cbAssenza4.Location = New System.Drawing.Point(56, 136)
        Me.cbAssenza4.Name = "cbAssenza4"
        Me.cbAssenza4.Size = New System.Drawing.Size(256, 21)
        Me.cbAssenza4.TabIndex = 23
        '
        'dtpDalGiorno4
        '
        Me.dtpDalGiorno4.CustomFormat = "dddd dd/MM/yyyy"
        Me.dtpDalGiorno4.Enabled = False
        Me.dtpDalGiorno4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDalGiorno4.Location = New System.Drawing.Point(320, 136)
        Me.dtpDalGiorno4.Name = "dtpDalGiorno4"
        Me.dtpDalGiorno4.Size = New System.Drawing.Size(144, 20)
        Me.dtpDalGiorno4.TabIndex = 24
        '
        'dtpAlGiorno4
        '
        Me.dtpAlGiorno4.CustomFormat = "dddd dd/MM/yyyy"
        Me.dtpAlGiorno4.Enabled = False
        Me.dtpAlGiorno4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAlGiorno4.Location = New System.Drawing.Point(472, 136)
        Me.dtpAlGiorno4.Name = "dtpAlGiorno4"
        Me.dtpAlGiorno4.Size = New System.Drawing.Size(144, 20)
        Me.dtpAlGiorno4.TabIndex = 25
        '
        'chkVisitaFiscale4
        '
        Me.chkVisitaFiscale4.Enabled = False
        Me.chkVisitaFiscale4.Location = New System.Drawing.Point(624, 136)
        Me.chkVisitaFiscale4.Name = "chkVisitaFiscale4"
        Me.chkVisitaFiscale4.Size = New System.Drawing.Size(96, 24)
        Me.chkVisitaFiscale4.TabIndex = 26
        Me.chkVisitaFiscale4.Text = "Visita fiscale"
        '
        'btnRegistra
        '
        Me.btnRegistra.ForeColor = System.Drawing.Color.Maroon
        Me.btnRegistra.Location = New System.Drawing.Point(8, 16)
        Me.btnRegistra.Name = "btnRegistra"
        Me.btnRegistra.Size = New System.Drawing.Size(80, 32)
        Me.btnRegistra.TabIndex = 0
        Me.btnRegistra.Text = "Registra"
        '
        'btnEsci
        '
        Me.btnEsci.ForeColor = System.Drawing.Color.Maroon
        Me.btnEsci.Location = New System.Drawing.Point(648, 16)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(80, 32)
        Me.btnEsci.TabIndex = 4
        Me.btnEsci.Text = "Esci"
        '
        'TabFirmeDimenticate
        '
        Me.TabFirmeDimenticate.Controls.Add(Me.cbVersoFD_8)
        Me.TabFirmeDimenticate.Controls.Add(Me.cbVersoFD_7)
        Me.TabFirmeDimenticate.Controls.Add(Me.cbVersoFD_6)
        Me.TabFirmeDimenticate.Controls.Add(Me.cbVersoFD_5)
        Me.TabFirmeDimenticate.Controls.Add(Me.cbVersoFD_4)
        Me.TabFirmeDimenticate.Controls.Add(Me.cbVersoFD_3)
        Me.TabFirmeDimenticate.Controls.Add(Me.cbVersoFD_2)
        Me.TabFirmeDimenticate.Controls.Add(Me.cbVersoFD_1)
        Me.TabFirmeDimenticate.Controls.Add(Me.chkFD_8)
        Me.TabFirmeDimenticate.Controls.Add(Me.chkFD_7)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co6c", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co6c", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co6c1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co6c", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co7", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co7", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co71", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co7", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co8", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co8", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co81", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co8", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_B", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "B", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_B1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "B", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_BonusMalusMinuti", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BonusMalusMinuti", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_BonusMalusMinuti1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BonusMalusMinuti", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_BuoniPasto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BuoniPasto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_BuoniPasto1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BuoniPasto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCo1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCo1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCo11", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCo1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCo1b", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCo1b", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCo1b1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCo1b", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCo1c", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCo1c", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCo1c1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCo1c", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCo2", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCo2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCo21", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCo2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCo4", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCo4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCo41", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCo4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoT5", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoT5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoT51", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoT5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoT5_100", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoT5_100", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoT5_1001", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoT5_100", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoT5_50", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoT5_50", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoT5_501", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoT5_50", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoT5_75", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoT5_75", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoT5_751", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoT5_75", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoTA", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoTA", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoTA1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoTA", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoTP", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoTP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoTP1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoTP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Categoria", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Categoria", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Categoria1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Categoria", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Gettoni", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Gettoni", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Gettoni1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Gettoni", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_GiorniDovuti", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GiorniDovuti", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_GiorniDovuti1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GiorniDovuti", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_GiorniLavorati", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GiorniLavorati", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_GiorniLavorati1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GiorniLavorati", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDDipendente", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDDipendente1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDDipendente", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDPesoQualifica", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDPesoQualifica", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDPesoQualifica1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDPesoQualifica", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDProfessione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDProfessione", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDProfessione1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDProfessione", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDServizio", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDServizio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDServizio1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDServizio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Incentivi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Incentivi", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Incentivi1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Incentivi", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IndMec", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IndMec", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IndMec1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IndMec", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Mese", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Mese", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Mese1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Mese", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NottiFatte", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NottiFatte", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NottiFatte1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NottiFatte", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NumReperibilita", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NumReperibilita", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NumReperibilita1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NumReperibilita", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_OreAutocertificate", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OreAutocertificate", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_OreAutocertificate1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OreAutocertificate", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_OreDaDare_Maturato", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OreDaDare_Maturato", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_OreDaDare_Maturato1", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OreDaDare_Maturato", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_OreDovute", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OreDovute", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_OreDovute1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OreDovute", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_OreLavorate", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OreLavorate", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_OreLavorate1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OreLavorate", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Pomeriggi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Pomeriggi", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Pomeriggi1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Pomeriggi", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_RG", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RG", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_RG1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RG", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_RX", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RX", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_RX1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RX", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Recupero_Maturato", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Recupero_Maturato", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Recupero_Maturato1", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Recupero_Maturato", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Recupero_Preso", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Recupero_Preso", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Recupero_Preso1", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Recupero_Preso", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Recupero_PresoCNG", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Recupero_PresoCNG", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Recupero_PresoCNG1", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Recupero_PresoCNG", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Recupero_PresoCNM", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Recupero_PresoCNM", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Recupero_PresoCNM1", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Recupero_PresoCNM", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFeN_G", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFeN_G", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFeN_G1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFeN_G", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFeN_GP", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFeN_GP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFeN_GP1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFeN_GP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFeN_I", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFeN_I", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFeN_I1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFeN_I", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFeN_IP", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFeN_IP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFeN_IP1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFeN_IP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFeN_R", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFeN_R", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFeN_R1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFeN_R", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFeN_RP", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFeN_RP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFeN_RP1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFeN_RP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFer_G", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFer_G", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFer_G1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFer_G", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFer_GP", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFer_GP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFer_GP1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFer_GP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFer_I", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFer_I", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFer_I1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFer_I", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFer_IP", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFer_IP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFer_IP1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFer_IP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFer_R", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFer_R", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFer_R1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFer_R", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFer_RP", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFer_RP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFer_RP1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFer_RP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFoN_G", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFoN_G", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFoN_G1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFoN_G", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFoN_GP", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFoN_GP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFoN_GP1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFoN_GP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFoN_I", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFoN_I", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFoN_I1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFoN_I", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFoN_IP", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFoN_IP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFoN_IP1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFoN_IP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFoN_R", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFoN_R", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFoN_R1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFoN_R", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFoN_RP", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFoN_RP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFoN_RP1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFoN_RP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxMensile_G", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxMensile_G", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxMensile_G1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxMensile_G", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxMensile_I", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxMensile_I", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxMensile_I1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxMensile_I", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxMensile_R", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxMensile_R", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxMensile_R1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxMensile_R", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Straordinario_PresoCNA", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Straordinario_PresoCNA", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Straordinario_PresoCNA1", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Straordinario_PresoCNA", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Turnetti", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Turnetti", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Turnetti1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Turnetti", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Turno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Turno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Turno1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Turno", System.Data.DataRowVersion.Original, Nothing))
        '
        'FrmInserimentoDomande
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(752, 320)
        Me.Controls.Add(Me.lblDipendente)
        Me.Controls.Add(Me.editIDDipendente)
        Me.Controls.Add(Me.editDatiDipendente)
        Me.Controls.Add(Me.btnSelezionaDipendente)
        Me.Controls.Add(Me.TabContenitore)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmInserimentoDomande"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inserimento domande"
        CType(Me.dsD_SchemaLavoro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsD_FiltraggioOrario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsD_Cartellino, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsD_Timbratura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsD_Straordinario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsD_VisitaFiscale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTotOreAutocertificate1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabContenitore.ResumeLayout(False)
        Me.TabAssenza.ResumeLayout(False)
        Me.TabReperibilita.ResumeLayout(False)
        Me.TabAutocertificazione.ResumeLayout(False)
        Me.TabFirmeDimenticate.ResumeLayout(False)
        Me.TabPermesso.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
