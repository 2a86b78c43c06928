Partial Public Class FrmDipContatori
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue crea i controlli del form e chiama le parti InitializeComponentPart2-5.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lvRiepContatori = New System.Windows.Forms.ListView()
        Me.lvRiepContatori_ID = New System.Windows.Forms.ColumnHeader()
        Me.lvRiepContatori_Validita = New System.Windows.Forms.ColumnHeader()
        Me.editID = New System.Windows.Forms.TextBox()
        Me.editDatiDipendente = New System.Windows.Forms.TextBox()
        Me.editIDDipendente = New System.Windows.Forms.TextBox()
        Me.lblIDDipendente = New System.Windows.Forms.Label()
        Me.dtpValido_Al = New System.Windows.Forms.DateTimePicker()
        Me.dtpValido_Dal = New System.Windows.Forms.DateTimePicker()
        Me.lblContatoriValidita = New System.Windows.Forms.Label()
        Me.nudPR_InfermitaConiuge_Sto = New System.Windows.Forms.NumericUpDown()
        Me.nudPR_InfermitaConiuge_Ist = New System.Windows.Forms.NumericUpDown()
        Me.nudCOAC_Ist = New System.Windows.Forms.NumericUpDown()
        Me.nudCORX_Inizio = New System.Windows.Forms.NumericUpDown()
        Me.nudCOA_Inizio = New System.Windows.Forms.NumericUpDown()
        Me.nudFSAC_Inizio = New System.Windows.Forms.NumericUpDown()
        Me.nudCOAC_Inizio = New System.Windows.Forms.NumericUpDown()
        Me.lblInstestazione_FerieInizio = New System.Windows.Forms.Label()
        Me.nudCOAP_Inizio = New System.Windows.Forms.NumericUpDown()
        Me.editPR_NascPerso_Residuo = New System.Windows.Forms.TextBox()
        Me.editPR_ConcEsame_Residuo = New System.Windows.Forms.TextBox()
        Me.editPR_InfermitaConiuge_Presi = New System.Windows.Forms.TextBox()
        Me.editPR_InfermitaConiuge_Residuo = New System.Windows.Forms.TextBox()
        Me.editRecupero_Inizio = New C1.Win.C1Input.C1TextBox()
        Me.editRecupero_Maturato = New C1.Win.C1Input.C1TextBox()
        Me.editOreDaDare_Inizio = New C1.Win.C1Input.C1TextBox()
        Me.editOreDaDare_Maturato = New C1.Win.C1Input.C1TextBox()
        Me.editRecupero_PresoCNG = New System.Windows.Forms.TextBox()
        Me.lblIntestazione_RecuperiPresoCNG = New System.Windows.Forms.Label()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider()
        Me.daD_Cartellino = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.dsD_Cartellino = New OverTime.NET.dsD_Cartellino()
        Me.btnPassaggioContatori = New System.Windows.Forms.Button()
        Me.daD_Straordinario = New System.Data.OleDb.OleDbDataAdapter()
        Me.dsD_Straordinario = New OverTime.NET.dsD_Straordinario()
        Me.chkCOAC_ResiduoPAS = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.editOreDaDare_Residuo = New System.Windows.Forms.TextBox()
        Me.editStraordinario_PresoCNA = New System.Windows.Forms.TextBox()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.dcDBOverTimeLog = New System.Data.OleDb.OleDbConnection()
        Me.TabPermessiGG = New System.Windows.Forms.TabPage()
        Me.TabPermessiHH = New System.Windows.Forms.TabPage()
        Me.editPR_Vari_Sto = New C1.Win.C1Input.C1TextBox()
        Me.editPBrevi_Sto = New C1.Win.C1Input.C1TextBox()
        Me.editPBrevi_Ist = New C1.Win.C1Input.C1TextBox()
        Me.editPR_Sindacale_Sto = New C1.Win.C1Input.C1TextBox()
        Me.editPR_L104_Sto = New C1.Win.C1Input.C1TextBox()
        Me.editPR_L104_Ist = New C1.Win.C1Input.C1TextBox()
        Me.nudFSAC_Sto = New System.Windows.Forms.NumericUpDown()
        Me.nudFSAC_Ist = New System.Windows.Forms.NumericUpDown()
        Me.editFSAC_Presi = New System.Windows.Forms.TextBox()
        Me.lblFSAC = New System.Windows.Forms.Label()
        Me.editFSAC_Residuo = New System.Windows.Forms.TextBox()
        Me.nudCOA_Sto = New System.Windows.Forms.NumericUpDown()
        Me.nudCOA_Ist = New System.Windows.Forms.NumericUpDown()
        Me.editCOA_Presi = New System.Windows.Forms.TextBox()
        Me.lblCOA = New System.Windows.Forms.Label()
        Me.editCOA_Residuo = New System.Windows.Forms.TextBox()
        Me.nudCORX_Sto = New System.Windows.Forms.NumericUpDown()
        Me.btnRicalcolaContatori = New System.Windows.Forms.Button()
        Me.nudCORX_Ist = New System.Windows.Forms.NumericUpDown()
        Me.editCORX_Presi = New System.Windows.Forms.TextBox()
        Me.lblCORX = New System.Windows.Forms.Label()
        Me.editCORX_Residuo = New System.Windows.Forms.TextBox()
        Me.editRecupero_Residuo = New System.Windows.Forms.TextBox()
        Me.lblIntestazione_RecuperiResiduo = New System.Windows.Forms.Label()
        Me.editRecupero_Preso = New System.Windows.Forms.TextBox()
        Me.lblRecupero = New System.Windows.Forms.Label()
        Me.editRecupero_PresoCNM = New System.Windows.Forms.TextBox()
        Me.lblIntestazione_RecuperiMaturato = New System.Windows.Forms.Label()
        Me.lblIntestazione_RecuperiPresoCNM = New System.Windows.Forms.Label()
        Me.lblIntestazione_RecuperiPreso = New System.Windows.Forms.Label()
        Me.lblIntestazione_RecuperiInizio = New System.Windows.Forms.Label()
        Me.lblOreDaDare = New System.Windows.Forms.Label()
        Me.daR_Contatori = New System.Data.OleDb.OleDbDataAdapter()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.mnuSchedaNuovo = New System.Windows.Forms.MenuItem()
        Me.mnuSchedaModifica = New System.Windows.Forms.MenuItem()
        Me.mnuSchedaRegistra = New System.Windows.Forms.MenuItem()
        Me.mnuSchedaCancella = New System.Windows.Forms.MenuItem()
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        Me.mnuSchedaInizio = New System.Windows.Forms.MenuItem()
        Me.mnuSchedaIndietro = New System.Windows.Forms.MenuItem()
        Me.mnuSchedaAvanti = New System.Windows.Forms.MenuItem()
        Me.mnuSchedaUltimo = New System.Windows.Forms.MenuItem()
        Me.MenuItem15 = New System.Windows.Forms.MenuItem()
        Me.mnuSchedaAnnulla = New System.Windows.Forms.MenuItem()
        Me.MenuItem16 = New System.Windows.Forms.MenuItem()
        Me.mnuSchedaAnteprima = New System.Windows.Forms.MenuItem()
        Me.mnuSchedaStampa = New System.Windows.Forms.MenuItem()
        Me.MenuItem17 = New System.Windows.Forms.MenuItem()
        Me.mnuChiudi = New System.Windows.Forms.MenuItem()
        Me.imgToolBar = New System.Windows.Forms.ImageList(Me.components)
        Me.lblNavLocation = New System.Windows.Forms.Label()
        Me.tbForm = New System.Windows.Forms.ToolBar()
        Me.tbBtnNuovo = New System.Windows.Forms.ToolBarButton()
        Me.tbBtnModifica = New System.Windows.Forms.ToolBarButton()
        Me.tbBtnRegistra = New System.Windows.Forms.ToolBarButton()
        Me.tbBtnCancella = New System.Windows.Forms.ToolBarButton()
        Me.tbBtnRicerca = New System.Windows.Forms.ToolBarButton()
        Me.tbSeparatore1 = New System.Windows.Forms.ToolBarButton()
        Me.tbBtnInizio = New System.Windows.Forms.ToolBarButton()
        Me.tbBtnIndietro = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton()
        Me.tbBtnAvanti = New System.Windows.Forms.ToolBarButton()
        Me.tbBtnUltimo = New System.Windows.Forms.ToolBarButton()
        Me.tbSeparatore2 = New System.Windows.Forms.ToolBarButton()
        Me.tbBtnAnnulla = New System.Windows.Forms.ToolBarButton()
        Me.tbSeparatore3 = New System.Windows.Forms.ToolBarButton()
        Me.tbBtnAnteprima = New System.Windows.Forms.ToolBarButton()
        Me.tbBtnStampa = New System.Windows.Forms.ToolBarButton()
        Me.tbSeparatore4 = New System.Windows.Forms.ToolBarButton()
        Me.tbBtnChiudi = New System.Windows.Forms.ToolBarButton()
        Me.editCOAC_Residuo = New System.Windows.Forms.TextBox()
        Me.lblCOAC = New System.Windows.Forms.Label()
        Me.editCOAC_Presi = New System.Windows.Forms.TextBox()
        Me.nudCOAC_Sto = New System.Windows.Forms.NumericUpDown()
        Me.editCOAP_Residuo = New System.Windows.Forms.TextBox()
        Me.lblCOAP = New System.Windows.Forms.Label()
        Me.editCOAP_Presi = New System.Windows.Forms.TextBox()
        Me.lblInstestazione_FerieIst = New System.Windows.Forms.Label()
        Me.lblInstestazione_FeriePresi = New System.Windows.Forms.Label()
        Me.lblInstestazione_FerieResiduo = New System.Windows.Forms.Label()
        Me.dcDBOverTime = New System.Data.OleDb.OleDbConnection()
        Me.nudCOAP_Sto = New System.Windows.Forms.NumericUpDown()
        Me.lblInstestazione_FerieSto = New System.Windows.Forms.Label()
        Me.lblLimitazioni_PR_NascPerso = New System.Windows.Forms.Label()
        Me.lblIntestazione_GeneraleLimitazioni = New System.Windows.Forms.Label()
        Me.editPR_MalBambino48_Residuo = New System.Windows.Forms.TextBox()
        Me.lblPR_MalBambino48 = New System.Windows.Forms.Label()
        Me.editPR_MalBambino48_Presi = New System.Windows.Forms.TextBox()
        Me.nudPR_MalBambino48_Ist = New System.Windows.Forms.NumericUpDown()
        Me.nudPR_MalBambino48_Sto = New System.Windows.Forms.NumericUpDown()
        Me.lblLimitazioni_PR_MalBambino48 = New System.Windows.Forms.Label()
        Me.lblPR_MalBambino03 = New System.Windows.Forms.Label()
        Me.editPR_MalBambino03_Presi = New System.Windows.Forms.TextBox()
        Me.nudPR_MalBambino03_Sto = New System.Windows.Forms.NumericUpDown()
        Me.lblPR_InfermitaConiuge = New System.Windows.Forms.Label()
        Me.lblLimitazioni_lPR_InfermitaConiuge = New System.Windows.Forms.Label()
        Me.lblPR_NascPerso = New System.Windows.Forms.Label()
        Me.editPR_NascPerso_Presi = New System.Windows.Forms.TextBox()
        Me.nudPR_NascPerso_Ist = New System.Windows.Forms.NumericUpDown()
        Me.nudPR_NascPerso_Sto = New System.Windows.Forms.NumericUpDown()
        Me.lblPR_Lutto = New System.Windows.Forms.Label()
        Me.editPR_Lutto_Presi = New System.Windows.Forms.TextBox()
        Me.nudPR_Lutto_Sto = New System.Windows.Forms.NumericUpDown()
        Me.lblLimitazioni_PR_Lutto = New System.Windows.Forms.Label()
        Me.lblPR_Matrimonio = New System.Windows.Forms.Label()
        Me.editPR_Matrimonio_Presi = New System.Windows.Forms.TextBox()
        Me.nudPR_Matrimonio_Sto = New System.Windows.Forms.NumericUpDown()
        Me.lblLimitazioni_PR_Matrimonio = New System.Windows.Forms.Label()
        Me.lblLimitazioni_PR_ConcEsame = New System.Windows.Forms.Label()
        Me.nudPR_ConcEsame_Sto = New System.Windows.Forms.NumericUpDown()
        Me.lblPR_ConcEsame = New System.Windows.Forms.Label()
        Me.editPR_ConcEsame_Presi = New System.Windows.Forms.TextBox()
        Me.nudPR_ConcEsame_Ist = New System.Windows.Forms.NumericUpDown()
        Me.lblIntestazione_GeneraleSto = New System.Windows.Forms.Label()
        Me.lblIntestazione_GeneralePresi = New System.Windows.Forms.Label()
        Me.btnVerifica_Malattia = New System.Windows.Forms.Button()
        Me.lblInfortunio = New System.Windows.Forms.Label()
        Me.editInfortunio_Presi = New System.Windows.Forms.TextBox()
        Me.nudInfortunio_Sto = New System.Windows.Forms.NumericUpDown()
        Me.lblMalattia = New System.Windows.Forms.Label()
        Me.editMalattia_Presi = New System.Windows.Forms.TextBox()
        Me.nudMalattia_Sto = New System.Windows.Forms.NumericUpDown()
        Me.lblCP = New System.Windows.Forms.Label()
        Me.editCP_Presi = New System.Windows.Forms.TextBox()
        Me.nudCP_Sto = New System.Windows.Forms.NumericUpDown()
        Me.editCM_Presi = New System.Windows.Forms.TextBox()
        Me.TabContenitore = New System.Windows.Forms.TabControl()
        Me.TabGenerale = New System.Windows.Forms.TabPage()
        Me.nudCM_Sto = New System.Windows.Forms.NumericUpDown()
        Me.lblCM = New System.Windows.Forms.Label()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.TabFerie = New System.Windows.Forms.TabPage()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.editPR_H150_Sto = New C1.Win.C1Input.C1TextBox()
        Me.lblLimitazioni_PBrevi = New System.Windows.Forms.Label()
        Me.editPBrevi_Presi = New System.Windows.Forms.TextBox()
        Me.lblPBrevi = New System.Windows.Forms.Label()
        Me.editPBrevi_Residuo = New System.Windows.Forms.TextBox()
        Me.editPR_Vari_Presi = New System.Windows.Forms.TextBox()
        Me.lblPR_Vari = New System.Windows.Forms.Label()
        Me.editPR_Sindacale_Presi = New System.Windows.Forms.TextBox()
        Me.lblPR_Sindacale = New System.Windows.Forms.Label()
        Me.lblLimitazioni_PR_L104 = New System.Windows.Forms.Label()
        Me.editPR_L104_Presi = New System.Windows.Forms.TextBox()
        Me.lblPR_L104 = New System.Windows.Forms.Label()
        Me.editPR_L104_Residuo = New System.Windows.Forms.TextBox()
        Me.lblLimitazioni_PR_H150 = New System.Windows.Forms.Label()
        Me.editPR_H150_Presi = New System.Windows.Forms.TextBox()
        Me.lblPR_H150 = New System.Windows.Forms.Label()
        Me.editPR_H150_Residuo = New System.Windows.Forms.TextBox()
        Me.editPR_H150_Ist = New C1.Win.C1Input.C1TextBox()
        Me.lblLimitazioni_PR_CorsoAgg = New System.Windows.Forms.Label()
        Me.nudPR_CorsoAgg_Sto = New System.Windows.Forms.NumericUpDown()
        Me.editPR_CorsoAgg_Presi = New System.Windows.Forms.TextBox()
        Me.editPR_CorsoAgg_Residuo = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.editPR_NascPersoHH_Sto = New C1.Win.C1Input.C1TextBox()
        Me.editPR_NascPersoHH_Ist = New C1.Win.C1Input.C1TextBox()
        Me.editPR_AggProf_Sto = New C1.Win.C1Input.C1TextBox()
        Me.editPR_NascPersoHH_Presi = New System.Windows.Forms.TextBox()
        Me.lblPR_NascPersoHH = New System.Windows.Forms.Label()
        Me.editPR_NascPersoHH_Residuo = New System.Windows.Forms.TextBox()
        Me.editPR_AggProf_Presi = New System.Windows.Forms.TextBox()
        Me.lblPR_AggProf = New System.Windows.Forms.Label()
        Me.editPR_AggProf_Residuo = New System.Windows.Forms.TextBox()
        Me.editPR_AggProf_Ist = New C1.Win.C1Input.C1TextBox()
        Me.nudPR_CorsoAgg_Ist = New System.Windows.Forms.NumericUpDown()
        Me.lblPR_CorsoAgg = New System.Windows.Forms.Label()
        Me.lblInstestazione_PermssiGGLimitazioni = New System.Windows.Forms.Label()
        Me.lblInstestazione_PermssiGGSto = New System.Windows.Forms.Label()
        Me.lblInstestazione_PermssiGGResiduo = New System.Windows.Forms.Label()
        Me.lblInstestazione_PermssiGGPresi = New System.Windows.Forms.Label()
        Me.lblInstestazione_PermssiGGIst = New System.Windows.Forms.Label()
        Me.lblInstestazione_PermssiHHLimitazioni = New System.Windows.Forms.Label()
        Me.lblInstestazione_PermssiHHSto = New System.Windows.Forms.Label()
        Me.lblInstestazione_PermssiHHResiduo = New System.Windows.Forms.Label()
        Me.lblInstestazione_PermssiHHPresi = New System.Windows.Forms.Label()
        Me.lblInstestazione_PermssiHHIst = New System.Windows.Forms.Label()
        Me.dsR_Contatori = New OverTime.NET.dsR_Contatori()
        Me.lblLimitazioni_NascPersoHH = New System.Windows.Forms.Label()
        Me.lblLimitazioni_AggProf = New System.Windows.Forms.Label()
        Me.editPR_InfermitaConiugeHH_Ist = New C1.Win.C1Input.C1TextBox()
        Me.lblLimitazioni_PR_InfermitaConiugeHH = New System.Windows.Forms.Label()
        Me.lblPR_InfermitaConiugeHH = New System.Windows.Forms.Label()
        Me.editPR_L104S_Sto = New C1.Win.C1Input.C1TextBox()
        Me.editPR_L104S_Ist = New C1.Win.C1Input.C1TextBox()
        Me.lblLimitazioni_L104S = New System.Windows.Forms.Label()
        Me.editPR_L104S_Presi = New System.Windows.Forms.TextBox()
        Me.lblPR_L104S = New System.Windows.Forms.Label()
        Me.editPR_L104S_Residuo = New System.Windows.Forms.TextBox()
        Me.editPR_InfermitaConiugeHH_Sto = New C1.Win.C1Input.C1TextBox()
        Me.editPR_InfermitaConiugeHH_Presi = New System.Windows.Forms.TextBox()
        Me.editPR_InfermitaConiugeHH_Residuo = New System.Windows.Forms.TextBox()
        Me.TabContenitore.SuspendLayout()
        Me.TabGenerale.SuspendLayout()
        Me.TabPermessiGG.SuspendLayout()
        Me.TabPermessiHH.SuspendLayout()
        Me.TabFerie.SuspendLayout()
        Me.SuspendLayout()
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        '
        'dcDBOverTime
        '
        Me.dcDBOverTime.ConnectionString = ""
        '
        'dcDBOverTimeLog
        '
        Me.dcDBOverTimeLog.ConnectionString = ""
        '
        'dsR_Contatori
        '
        Me.dsR_Contatori.DataSetName = "dsR_Contatori"
        '
        'daD_Cartellino
        '
        Me.daD_Cartellino.SelectCommand = Me.OleDbSelectCommand2
        Me.daD_Cartellino.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_Cartellino")})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT Automatico, Data, Guardia_Alle, Guardia_Dalle, ID, IDAssenza1, IDDipenden" & _
        "te, IDMansione1, IDPermesso, IDSchemaLavoro, Ind_Altre, Ind_Altre1, Ind_Art44, " & _
        "Ind_SalAcc, [Note], Permesso_Alle, Permesso_Dalle, RecuperoMP_Alle, RecuperoMP_" & _
        "Dalle, Rep_Alle, Rep_Dalle, StrFen_G, StrFen_I, StrFen_R, StrFer_G, StrFer_I, St" & _
        "rFer_R, StrFoN_G, StrFoN_I, StrFoN_R, TotOreDaDareDSE, TotOreDaDareDSR, TotOreDa" & _
        "DarePDR, TotOreDovute, TotOreEffettuate, TotOrePausaPranzo, TotOrePermessoNDR, T" & _
        "otOreRecuperoMAT, TotOreRecuperoMP, TotOreRecuperoMP_CNG, TotOreServizio, Turno " & _
        "FROM D_Cartellino WHERE (IDDipendente = ?) AND (Data >= ?) AND (Data <= ?) ORDER" & _
        " BY Data"
        Me.OleDbSelectCommand2.Connection = Me.dcDBOverTime
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Data", System.Data.OleDb.OleDbType.DBDate, 0, "Data"))
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Data1", System.Data.OleDb.OleDbType.DBDate, 0, "Data"))
        '
        'dsD_Cartellino
        '
        Me.dsD_Cartellino.DataSetName = "dsD_Cartellino"
        '
        'daD_Straordinario
        '
        Me.daD_Straordinario.SelectCommand = Me.OleDbSelectCommand3
        Me.daD_Straordinario.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_Straordinario")})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT Anno, Art44_Co11, Art44_Co12a, Art44_Co12b, Art44_Co3, Art44_Co4, Art44_Co" & _
        "5, Art44_Co6ab, Art44_Co6c, Art44_Co7, Art44_Co8, B, BonusMalusMinuti, BonusMalus" & _
        "MinutiOL, BuoniPasto, Categoria, CCo1, CCo1b, CCo1c, CCo2, CCo4, CCoT5, CCoT5_100" & _
        ", CCoT5_50, CCoT5_75, CCoTA, CCoTP, Gettoni, GiorniDovuti, GiorniLavorati, ID, ID" & _
        "Dipendente, IDPesoQualifica, IDProfessione, IDServizio, Incentivi, IndMec, Mese, " & _
        "NottiFatte, NumReperibilita, OreAutocertificate, OreDaDare_Maturato, OreDovute, O" & _
        "reLavorate, Pomeriggi, Recupero_Maturato, Recupero_Preso, Recupero_PresoCNG, Rec" & _
        "upero_PresoCNM, RG, RX, Straordinario_PresoCNA, StrFeN_G, StrFeN_GP, StrFeN_I, St" & _
        "rFeN_IP, StrFeN_R, StrFeN_RP, StrFer_G, StrFer_GP, StrFer_I, StrFer_IP, StrFer_R," & _
        " StrFer_RP, StrFoN_G, StrFoN_GP, StrFoN_I, StrFoN_IP, StrFoN_R, StrFoN_RP, StrMax" & _
        "Mensile_G, StrMaxMensile_I, StrMaxMensile_R, Turnetti, Turno FROM D_Straordinario" & _
        " WHERE (IDDipendente = ?) AND (Anno = ?) AND (Mese >= ?) OR (IDDipendente = ?) AN" & _
        "D (Anno = ?) AND (Mese <= ?)"
        Me.OleDbSelectCommand3.Connection = Me.dcDBOverTime
        Me.OleDbSelectCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        Me.OleDbSelectCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Anno", System.Data.OleDb.OleDbType.SmallInt, 0, "Anno"))
        Me.OleDbSelectCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Mese", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Mese"))
        Me.OleDbSelectCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente1", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        Me.OleDbSelectCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Anno1", System.Data.OleDb.OleDbType.SmallInt, 0, "Anno"))
        Me.OleDbSelectCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Mese1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Mese"))
        '
        'dsD_Straordinario
        '
        Me.dsD_Straordinario.DataSetName = "dsD_Straordinario"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSchedaNuovo, Me.mnuSchedaModifica, Me.mnuSchedaRegistra, Me.mnuSchedaCancella, Me.MenuItem10, Me.mnuSchedaInizio, Me.mnuSchedaIndietro, Me.mnuSchedaAvanti, Me.mnuSchedaUltimo, Me.MenuItem15, Me.mnuSchedaAnnulla, Me.MenuItem16, Me.mnuSchedaAnteprima, Me.mnuSchedaStampa, Me.MenuItem17, Me.mnuChiudi})
        Me.MenuItem1.Text = "&Scheda"
        Me.mnuSchedaNuovo.Index = 0
        Me.mnuSchedaNuovo.Text = "&Nuovo"
        Me.mnuSchedaModifica.Index = 1
        Me.mnuSchedaModifica.Text = "&Modifica"
        Me.mnuSchedaRegistra.Index = 2
        Me.mnuSchedaRegistra.Text = "&Registra"
        Me.mnuSchedaCancella.Index = 3
        Me.mnuSchedaCancella.Text = "&Cancella"
        Me.MenuItem10.Index = 4
        Me.MenuItem10.Text = "-"
        Me.mnuSchedaInizio.Index = 5
        Me.mnuSchedaInizio.Text = "&Prima scheda"
        Me.mnuSchedaIndietro.Index = 6
        Me.mnuSchedaIndietro.Text = "Pr&ecedente scheda"
        Me.mnuSchedaAvanti.Index = 7
        Me.mnuSchedaAvanti.Text = "&Successiva scheda"
        Me.mnuSchedaUltimo.Index = 8
        Me.mnuSchedaUltimo.Text = "&Ultima scheda"
        Me.MenuItem15.Index = 9
        Me.MenuItem15.Text = "-"
        Me.mnuSchedaAnnulla.Index = 10
        Me.mnuSchedaAnnulla.Text = "&Annulla operazione"
        Me.MenuItem16.Index = 11
        Me.MenuItem16.Text = "-"
        Me.mnuSchedaAnteprima.Index = 12
        Me.mnuSchedaAnteprima.Text = "A&nteprima di stampa"
        Me.mnuSchedaStampa.Index = 13
        Me.mnuSchedaStampa.Text = "S&tampa"
        Me.MenuItem17.Index = 14
        Me.MenuItem17.Text = "-"
        Me.mnuChiudi.Index = 15
        Me.mnuChiudi.Text = "C&hiudi"
        '
        'imgToolBar
        '
        Me.imgToolBar.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgToolBar.TransparentColor = System.Drawing.Color.Transparent
        '
        'tbForm
        '
        Me.tbForm.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbBtnNuovo, Me.tbBtnModifica, Me.tbBtnRegistra, Me.tbBtnCancella, Me.tbBtnRicerca, Me.tbSeparatore1, Me.tbBtnInizio, Me.tbBtnIndietro, Me.ToolBarButton1, Me.ToolBarButton2, Me.ToolBarButton3, Me.ToolBarButton4, Me.ToolBarButton5, Me.tbBtnAvanti, Me.tbBtnUltimo, Me.tbSeparatore2, Me.tbBtnAnnulla, Me.tbSeparatore3, Me.tbBtnAnteprima, Me.tbBtnStampa, Me.tbSeparatore4, Me.tbBtnChiudi})
        Me.tbForm.ButtonSize = New System.Drawing.Size(25, 25)
        Me.tbForm.DropDownArrows = True
        Me.tbForm.ImageList = Me.imgToolBar
        Me.tbForm.Location = New System.Drawing.Point(0, 0)
        Me.tbForm.Name = "tbForm"
        Me.tbForm.ShowToolTips = True
        Me.tbForm.Size = New System.Drawing.Size(746, 31)
        Me.tbForm.TabIndex = 0
        Me.tbBtnNuovo.ImageIndex = 0
        Me.tbBtnNuovo.ToolTipText = "Nuova scheda"
        Me.tbBtnModifica.ImageIndex = 1
        Me.tbBtnModifica.ToolTipText = "Modifica scheda"
        Me.tbBtnRegistra.ImageIndex = 2
        Me.tbBtnRegistra.ToolTipText = "Registra scheda"
        Me.tbBtnCancella.ImageIndex = 3
        Me.tbBtnCancella.ToolTipText = "Cancella scheda"
        Me.tbBtnRicerca.ImageIndex = 4
        Me.tbBtnRicerca.ToolTipText = "Ricerca scheda"
        Me.tbSeparatore1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbBtnInizio.ImageIndex = 5
        Me.tbBtnInizio.ToolTipText = "Vai alla prima scheda"
        Me.tbBtnIndietro.ImageIndex = 6
        Me.tbBtnIndietro.ToolTipText = "Vai alla scheda precedente"
        Me.ToolBarButton1.Enabled = False
        Me.ToolBarButton2.Enabled = False
        Me.ToolBarButton3.Enabled = False
        Me.ToolBarButton4.Enabled = False
        Me.ToolBarButton5.Enabled = False
        Me.tbBtnAvanti.ImageIndex = 7
        Me.tbBtnAvanti.ToolTipText = "Vai alla scheda successiva"
        Me.tbBtnUltimo.ImageIndex = 8
        Me.tbBtnUltimo.ToolTipText = "Vai all'ultima scheda"
        Me.tbSeparatore2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbBtnAnnulla.ImageIndex = 9
        Me.tbBtnAnnulla.ToolTipText = "Annulla operazione"
        Me.tbSeparatore3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbBtnAnteprima.ImageIndex = 10
        Me.tbBtnAnteprima.ToolTipText = "Anteprima di stampa"
        Me.tbBtnStampa.ImageIndex = 11
        Me.tbBtnStampa.ToolTipText = "Stampa"
        Me.tbSeparatore4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbBtnChiudi.ImageIndex = 12
        Me.tbBtnChiudi.ToolTipText = "Chiudi finestra"
        '
        'lblNavLocation
        '
        Me.lblNavLocation.BackColor = System.Drawing.Color.White
        Me.lblNavLocation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNavLocation.Location = New System.Drawing.Point(181, 4)
        Me.lblNavLocation.Name = "lblNavLocation"
        Me.lblNavLocation.Size = New System.Drawing.Size(96, 18)
        Me.lblNavLocation.TabIndex = 1
        Me.lblNavLocation.Text = "Nessun record"
        Me.lblNavLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIDDipendente
        '
        Me.lblIDDipendente.Location = New System.Drawing.Point(8, 40)
        Me.lblIDDipendente.Name = "lblIDDipendente"
        Me.lblIDDipendente.Size = New System.Drawing.Size(24, 20)
        Me.lblIDDipendente.TabIndex = 2
        Me.lblIDDipendente.Text = "ID."
        '
        'editIDDipendente
        '
        Me.editIDDipendente.Location = New System.Drawing.Point(32, 40)
        Me.editIDDipendente.Name = "editIDDipendente"
        Me.editIDDipendente.ReadOnly = True
        Me.editIDDipendente.Size = New System.Drawing.Size(64, 20)
        Me.editIDDipendente.TabIndex = 3
        Me.editIDDipendente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editDatiDipendente
        '
        Me.editDatiDipendente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.editDatiDipendente.Location = New System.Drawing.Point(104, 40)
        Me.editDatiDipendente.Name = "editDatiDipendente"
        Me.editDatiDipendente.ReadOnly = True
        Me.editDatiDipendente.Size = New System.Drawing.Size(392, 20)
        Me.editDatiDipendente.TabIndex = 4
        '
        'editID
        '
        Me.editID.Location = New System.Drawing.Point(674, 40)
        Me.editID.Name = "editID"
        Me.editID.ReadOnly = True
        Me.editID.Size = New System.Drawing.Size(64, 20)
        Me.editID.TabIndex = 5
        Me.editID.Text = "0"
        Me.editID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.editID, "ID del periodo")
        '
        'TabContenitore
        '
        Me.TabContenitore.Controls.Add(Me.TabGenerale)
        Me.TabContenitore.Controls.Add(Me.TabPermessiGG)
        Me.TabContenitore.Controls.Add(Me.TabFerie)
        Me.TabContenitore.Controls.Add(Me.TabPermessiHH)
        Me.TabContenitore.Location = New System.Drawing.Point(8, 68)
        Me.TabContenitore.Name = "TabContenitore"
        Me.TabContenitore.SelectedIndex = 0
        Me.TabContenitore.Size = New System.Drawing.Size(488, 352)
        Me.TabContenitore.TabIndex = 6
        '
        'TabGenerale
        '
        Me.TabGenerale.Controls.Add(Me.lblIntestazione_GeneraleSto)
        Me.TabGenerale.Controls.Add(Me.lblIntestazione_GeneralePresi)
        Me.TabGenerale.Controls.Add(Me.lblIntestazione_GeneraleLimitazioni)
        Me.TabGenerale.Controls.Add(Me.lblCM)
        Me.TabGenerale.Controls.Add(Me.nudCM_Sto)
        Me.TabGenerale.Controls.Add(Me.editCM_Presi)
        Me.TabGenerale.Controls.Add(Me.lblCP)
        Me.TabGenerale.Controls.Add(Me.nudCP_Sto)
        Me.TabGenerale.Controls.Add(Me.editCP_Presi)
        Me.TabGenerale.Controls.Add(Me.lblMalattia)
        Me.TabGenerale.Controls.Add(Me.nudMalattia_Sto)
        Me.TabGenerale.Controls.Add(Me.editMalattia_Presi)
        Me.TabGenerale.Controls.Add(Me.btnVerifica_Malattia)
        Me.TabGenerale.Controls.Add(Me.lblInfortunio)
        Me.TabGenerale.Controls.Add(Me.nudInfortunio_Sto)
        Me.TabGenerale.Controls.Add(Me.editInfortunio_Presi)
        Me.TabGenerale.Location = New System.Drawing.Point(4, 22)
        Me.TabGenerale.Name = "TabGenerale"
        Me.TabGenerale.Size = New System.Drawing.Size(480, 326)
        Me.TabGenerale.TabIndex = 0
        Me.TabGenerale.Text = "Generale"
        '
        'lblIntestazione_GeneraleSto
        '
        Me.lblIntestazione_GeneraleSto.ForeColor = System.Drawing.Color.Maroon
        Me.lblIntestazione_GeneraleSto.Location = New System.Drawing.Point(120, 8)
        Me.lblIntestazione_GeneraleSto.Name = "lblIntestazione_GeneraleSto"
        Me.lblIntestazione_GeneraleSto.Size = New System.Drawing.Size(48, 16)
        Me.lblIntestazione_GeneraleSto.TabIndex = 0
        Me.lblIntestazione_GeneraleSto.Text = "Storico"
        '
        'lblIntestazione_GeneralePresi
        '
        Me.lblIntestazione_GeneralePresi.ForeColor = System.Drawing.Color.Maroon
        Me.lblIntestazione_GeneralePresi.Location = New System.Drawing.Point(176, 8)
        Me.lblIntestazione_GeneralePresi.Name = "lblIntestazione_GeneralePresi"
        Me.lblIntestazione_GeneralePresi.Size = New System.Drawing.Size(40, 16)
        Me.lblIntestazione_GeneralePresi.TabIndex = 1
        Me.lblIntestazione_GeneralePresi.Text = "Presi"
        '
        'lblIntestazione_GeneraleLimitazioni
        '
        Me.lblIntestazione_GeneraleLimitazioni.ForeColor = System.Drawing.Color.Maroon
        Me.lblIntestazione_GeneraleLimitazioni.Location = New System.Drawing.Point(232, 8)
        Me.lblIntestazione_GeneraleLimitazioni.Name = "lblIntestazione_GeneraleLimitazioni"
        Me.lblIntestazione_GeneraleLimitazioni.Size = New System.Drawing.Size(96, 16)
        Me.lblIntestazione_GeneraleLimitazioni.TabIndex = 2
        Me.lblIntestazione_GeneraleLimitazioni.Text = "Limitazioni"
        '
        'lblCM
        '
        Me.lblCM.Location = New System.Drawing.Point(8, 32)
        Me.lblCM.Name = "lblCM"
        Me.lblCM.Size = New System.Drawing.Size(112, 16)
        Me.lblCM.TabIndex = 3
        Me.lblCM.Text = "Congedo maternità"
        Me.ToolTip1.SetToolTip(Me.lblCM, "Codice causale CMAT")
        '
        'nudCM_Sto
        '
        Me.nudCM_Sto.ForeColor = System.Drawing.Color.Maroon
        Me.nudCM_Sto.Location = New System.Drawing.Point(120, 32)
        Me.nudCM_Sto.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudCM_Sto.Name = "nudCM_Sto"
        Me.nudCM_Sto.Size = New System.Drawing.Size(48, 20)
        Me.nudCM_Sto.TabIndex = 4
        '
        'editCM_Presi
        '
        Me.editCM_Presi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editCM_Presi.ForeColor = System.Drawing.Color.Maroon
        Me.editCM_Presi.Location = New System.Drawing.Point(176, 32)
        Me.editCM_Presi.Name = "editCM_Presi"
        Me.editCM_Presi.ReadOnly = True
        Me.editCM_Presi.Size = New System.Drawing.Size(40, 20)
        Me.editCM_Presi.TabIndex = 5
        '
        'lblCP
        '
        Me.lblCP.Location = New System.Drawing.Point(8, 56)
        Me.lblCP.Name = "lblCP"
        Me.lblCP.Size = New System.Drawing.Size(112, 16)
        Me.lblCP.TabIndex = 6
        Me.lblCP.Text = "Congedo parentale"
        Me.ToolTip1.SetToolTip(Me.lblCP, "Codice causale CP")
        '
        'nudCP_Sto
        '
        Me.nudCP_Sto.ForeColor = System.Drawing.Color.Maroon
        Me.nudCP_Sto.Location = New System.Drawing.Point(120, 56)
        Me.nudCP_Sto.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudCP_Sto.Name = "nudCP_Sto"
        Me.nudCP_Sto.Size = New System.Drawing.Size(48, 20)
        Me.nudCP_Sto.TabIndex = 7
        '
        'editCP_Presi
        '
        Me.editCP_Presi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editCP_Presi.ForeColor = System.Drawing.Color.Maroon
        Me.editCP_Presi.Location = New System.Drawing.Point(176, 56)
        Me.editCP_Presi.Name = "editCP_Presi"
        Me.editCP_Presi.ReadOnly = True
        Me.editCP_Presi.Size = New System.Drawing.Size(40, 20)
        Me.editCP_Presi.TabIndex = 8
        '
        'lblMalattia
        '
        Me.lblMalattia.Location = New System.Drawing.Point(8, 80)
        Me.lblMalattia.Name = "lblMalattia"
        Me.lblMalattia.Size = New System.Drawing.Size(112, 16)
        Me.lblMalattia.TabIndex = 9
        Me.lblMalattia.Text = "Malattia"
        Me.ToolTip1.SetToolTip(Me.lblMalattia, "Codice causale M")
        '
        'nudMalattia_Sto
        '
        Me.nudMalattia_Sto.ForeColor = System.Drawing.Color.Maroon
        Me.nudMalattia_Sto.Location = New System.Drawing.Point(120, 80)
        Me.nudMalattia_Sto.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudMalattia_Sto.Name = "nudMalattia_Sto"
        Me.nudMalattia_Sto.Size = New System.Drawing.Size(48, 20)
        Me.nudMalattia_Sto.TabIndex = 10
        '
        'editMalattia_Presi
        '
        Me.editMalattia_Presi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editMalattia_Presi.ForeColor = System.Drawing.Color.Maroon
        Me.editMalattia_Presi.Location = New System.Drawing.Point(176, 80)
        Me.editMalattia_Presi.Name = "editMalattia_Presi"
        Me.editMalattia_Presi.ReadOnly = True
        Me.editMalattia_Presi.Size = New System.Drawing.Size(40, 20)
        Me.editMalattia_Presi.TabIndex = 11
        '
        'btnVerifica_Malattia
        '
        Me.btnVerifica_Malattia.Enabled = False
        Me.btnVerifica_Malattia.Location = New System.Drawing.Point(232, 78)
        Me.btnVerifica_Malattia.Name = "btnVerifica_Malattia"
        Me.btnVerifica_Malattia.Size = New System.Drawing.Size(96, 22)
        Me.btnVerifica_Malattia.TabIndex = 12
        Me.btnVerifica_Malattia.Text = "Verifica"
        '
        'lblInfortunio
        '
        Me.lblInfortunio.Location = New System.Drawing.Point(8, 104)
        Me.lblInfortunio.Name = "lblInfortunio"
        Me.lblInfortunio.Size = New System.Drawing.Size(112, 16)
        Me.lblInfortunio.TabIndex = 13
        Me.lblInfortunio.Text = "Infortunio"
        Me.ToolTip1.SetToolTip(Me.lblInfortunio, "Codice causale INF")
        '
        'nudInfortunio_Sto
        '
        Me.nudInfortunio_Sto.ForeColor = System.Drawing.Color.Maroon
        Me.nudInfortunio_Sto.Location = New System.Drawing.Point(120, 104)
        Me.nudInfortunio_Sto.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudInfortunio_Sto.Name = "nudInfortunio_Sto"
        Me.nudInfortunio_Sto.Size = New System.Drawing.Size(48, 20)
        Me.nudInfortunio_Sto.TabIndex = 14
        '
        'editInfortunio_Presi
        '
        Me.editInfortunio_Presi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editInfortunio_Presi.ForeColor = System.Drawing.Color.Maroon
        Me.editInfortunio_Presi.Location = New System.Drawing.Point(176, 104)
        Me.editInfortunio_Presi.Name = "editInfortunio_Presi"
        Me.editInfortunio_Presi.ReadOnly = True
        Me.editInfortunio_Presi.Size = New System.Drawing.Size(40, 20)
        Me.editInfortunio_Presi.TabIndex = 15
        '
        'TabPermessiGG
        '
        Me.TabPermessiGG.Controls.Add(Me.lblInstestazione_PermssiGGIst)
        Me.TabPermessiGG.Controls.Add(Me.lblInstestazione_PermssiGGSto)
        Me.TabPermessiGG.Controls.Add(Me.lblInstestazione_PermssiGGPresi)
        Me.TabPermessiGG.Controls.Add(Me.lblInstestazione_PermssiGGResiduo)
        Me.TabPermessiGG.Controls.Add(Me.lblInstestazione_PermssiGGLimitazioni)
        Me.TabPermessiGG.Controls.Add(Me.lblPR_ConcEsame)
        Me.TabPermessiGG.Controls.Add(Me.nudPR_ConcEsame_Ist)
        Me.TabPermessiGG.Controls.Add(Me.nudPR_ConcEsame_Sto)
        Me.TabPermessiGG.Controls.Add(Me.editPR_ConcEsame_Presi)
        Me.TabPermessiGG.Controls.Add(Me.editPR_ConcEsame_Residuo)
        Me.TabPermessiGG.Controls.Add(Me.lblLimitazioni_PR_ConcEsame)
        Me.TabPermessiGG.Controls.Add(Me.lblPR_CorsoAgg)
        Me.TabPermessiGG.Controls.Add(Me.nudPR_CorsoAgg_Ist)
        Me.TabPermessiGG.Controls.Add(Me.nudPR_CorsoAgg_Sto)
        Me.TabPermessiGG.Controls.Add(Me.editPR_CorsoAgg_Presi)
        Me.TabPermessiGG.Controls.Add(Me.editPR_CorsoAgg_Residuo)
        Me.TabPermessiGG.Controls.Add(Me.lblLimitazioni_PR_CorsoAgg)
        Me.TabPermessiGG.Controls.Add(Me.lblPR_Matrimonio)
        Me.TabPermessiGG.Controls.Add(Me.nudPR_Matrimonio_Sto)
        Me.TabPermessiGG.Controls.Add(Me.editPR_Matrimonio_Presi)
        Me.TabPermessiGG.Controls.Add(Me.lblLimitazioni_PR_Matrimonio)
        Me.TabPermessiGG.Controls.Add(Me.lblPR_Lutto)
        Me.TabPermessiGG.Controls.Add(Me.nudPR_Lutto_Sto)
        Me.TabPermessiGG.Controls.Add(Me.editPR_Lutto_Presi)
        Me.TabPermessiGG.Controls.Add(Me.lblLimitazioni_PR_Lutto)
        Me.TabPermessiGG.Controls.Add(Me.lblPR_NascPerso)
        Me.TabPermessiGG.Controls.Add(Me.nudPR_NascPerso_Ist)
        Me.TabPermessiGG.Controls.Add(Me.nudPR_NascPerso_Sto)
        Me.TabPermessiGG.Controls.Add(Me.editPR_NascPerso_Presi)
        Me.TabPermessiGG.Controls.Add(Me.editPR_NascPerso_Residuo)
        Me.TabPermessiGG.Controls.Add(Me.lblLimitazioni_PR_NascPerso)
        Me.TabPermessiGG.Controls.Add(Me.lblPR_InfermitaConiuge)
        Me.TabPermessiGG.Controls.Add(Me.nudPR_InfermitaConiuge_Ist)
        Me.TabPermessiGG.Controls.Add(Me.nudPR_InfermitaConiuge_Sto)
        Me.TabPermessiGG.Controls.Add(Me.editPR_InfermitaConiuge_Presi)
        Me.TabPermessiGG.Controls.Add(Me.editPR_InfermitaConiuge_Residuo)
        Me.TabPermessiGG.Controls.Add(Me.lblLimitazioni_lPR_InfermitaConiuge)
        Me.TabPermessiGG.Controls.Add(Me.lblPR_MalBambino03)
        Me.TabPermessiGG.Controls.Add(Me.nudPR_MalBambino03_Sto)
        Me.TabPermessiGG.Controls.Add(Me.editPR_MalBambino03_Presi)
        Me.TabPermessiGG.Controls.Add(Me.lblPR_MalBambino48)
        Me.TabPermessiGG.Controls.Add(Me.nudPR_MalBambino48_Ist)
        Me.TabPermessiGG.Controls.Add(Me.nudPR_MalBambino48_Sto)
        Me.TabPermessiGG.Controls.Add(Me.editPR_MalBambino48_Presi)
        Me.TabPermessiGG.Controls.Add(Me.editPR_MalBambino48_Residuo)
        Me.TabPermessiGG.Controls.Add(Me.lblLimitazioni_PR_MalBambino48)
        Me.TabPermessiGG.Location = New System.Drawing.Point(4, 22)
        Me.TabPermessiGG.Name = "TabPermessiGG"
        Me.TabPermessiGG.Size = New System.Drawing.Size(480, 326)
        Me.TabPermessiGG.TabIndex = 1
        Me.TabPermessiGG.Text = "Permessi a giorni"
        '
        'lblPR_CorsoAgg
        '
        Me.lblPR_CorsoAgg.Location = New System.Drawing.Point(8, 56)
        Me.lblPR_CorsoAgg.Name = "lblPR_CorsoAgg"
        Me.lblPR_CorsoAgg.Size = New System.Drawing.Size(112, 16)
        Me.lblPR_CorsoAgg.TabIndex = 11
        Me.lblPR_CorsoAgg.Text = "Corsi aggiornamento"
        Me.ToolTip1.SetToolTip(Me.lblPR_CorsoAgg, "Codice causale C.AGG")
        '
        'nudPR_CorsoAgg_Ist
        '
        Me.nudPR_CorsoAgg_Ist.ForeColor = System.Drawing.Color.Green
        Me.nudPR_CorsoAgg_Ist.Location = New System.Drawing.Point(120, 56)
        Me.nudPR_CorsoAgg_Ist.Name = "nudPR_CorsoAgg_Ist"
        Me.nudPR_CorsoAgg_Ist.Size = New System.Drawing.Size(48, 20)
        Me.nudPR_CorsoAgg_Ist.TabIndex = 12
        Me.nudPR_CorsoAgg_Ist.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'nudPR_CorsoAgg_Sto
        '
        Me.nudPR_CorsoAgg_Sto.ForeColor = System.Drawing.Color.Maroon
        Me.nudPR_CorsoAgg_Sto.Location = New System.Drawing.Point(176, 56)
        Me.nudPR_CorsoAgg_Sto.Name = "nudPR_CorsoAgg_Sto"
        Me.nudPR_CorsoAgg_Sto.Size = New System.Drawing.Size(48, 20)
        Me.nudPR_CorsoAgg_Sto.TabIndex = 13
        '
        'editPR_CorsoAgg_Presi
        '
        Me.editPR_CorsoAgg_Presi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editPR_CorsoAgg_Presi.ForeColor = System.Drawing.Color.Maroon
        Me.editPR_CorsoAgg_Presi.Location = New System.Drawing.Point(232, 56)
        Me.editPR_CorsoAgg_Presi.Name = "editPR_CorsoAgg_Presi"
        Me.editPR_CorsoAgg_Presi.ReadOnly = True
        Me.editPR_CorsoAgg_Presi.Size = New System.Drawing.Size(40, 20)
        Me.editPR_CorsoAgg_Presi.TabIndex = 14
        '
        'editPR_CorsoAgg_Residuo
        '
        Me.editPR_CorsoAgg_Residuo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editPR_CorsoAgg_Residuo.ForeColor = System.Drawing.Color.Navy
        Me.editPR_CorsoAgg_Residuo.Location = New System.Drawing.Point(280, 56)
        Me.editPR_CorsoAgg_Residuo.Name = "editPR_CorsoAgg_Residuo"
        Me.editPR_CorsoAgg_Residuo.ReadOnly = True
        Me.editPR_CorsoAgg_Residuo.Size = New System.Drawing.Size(40, 20)
        Me.editPR_CorsoAgg_Residuo.TabIndex = 15
        '
        'lblLimitazioni_PR_CorsoAgg
        '
        Me.lblLimitazioni_PR_CorsoAgg.Location = New System.Drawing.Point(352, 56)
        Me.lblLimitazioni_PR_CorsoAgg.Name = "lblLimitazioni_PR_CorsoAgg"
        Me.lblLimitazioni_PR_CorsoAgg.Size = New System.Drawing.Size(96, 16)
        Me.lblLimitazioni_PR_CorsoAgg.TabIndex = 16
        Me.lblLimitazioni_PR_CorsoAgg.Text = "8 gg x anno"
        '
        'lblPR_MalBambino03
        '
        Me.lblPR_MalBambino03.Location = New System.Drawing.Point(8, 176)
        Me.lblPR_MalBambino03.Name = "lblPR_MalBambino03"
        Me.lblPR_MalBambino03.Size = New System.Drawing.Size(112, 16)
        Me.lblPR_MalBambino03.TabIndex = 37
        Me.lblPR_MalBambino03.Text = "Mal. bambino 0-3"
        Me.ToolTip1.SetToolTip(Me.lblPR_MalBambino03, "Malattia del figlio fino a 3 anni - Codice causale PMB03")
        '
        'nudPR_MalBambino03_Sto
        '
        Me.nudPR_MalBambino03_Sto.ForeColor = System.Drawing.Color.Maroon
        Me.nudPR_MalBambino03_Sto.Location = New System.Drawing.Point(176, 176)
        Me.nudPR_MalBambino03_Sto.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudPR_MalBambino03_Sto.Name = "nudPR_MalBambino03_Sto"
        Me.nudPR_MalBambino03_Sto.Size = New System.Drawing.Size(48, 20)
        Me.nudPR_MalBambino03_Sto.TabIndex = 38
        '
        'editPR_MalBambino03_Presi
        '
        Me.editPR_MalBambino03_Presi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editPR_MalBambino03_Presi.ForeColor = System.Drawing.Color.Maroon
        Me.editPR_MalBambino03_Presi.Location = New System.Drawing.Point(232, 176)
        Me.editPR_MalBambino03_Presi.Name = "editPR_MalBambino03_Presi"
        Me.editPR_MalBambino03_Presi.ReadOnly = True
        Me.editPR_MalBambino03_Presi.Size = New System.Drawing.Size(40, 20)
        Me.editPR_MalBambino03_Presi.TabIndex = 39
        '
        'lblPR_MalBambino48
        '
        Me.lblPR_MalBambino48.Location = New System.Drawing.Point(8, 200)
        Me.lblPR_MalBambino48.Name = "lblPR_MalBambino48"
        Me.lblPR_MalBambino48.Size = New System.Drawing.Size(112, 16)
        Me.lblPR_MalBambino48.TabIndex = 40
        Me.lblPR_MalBambino48.Text = "Mal. bambino 4-8"
        Me.ToolTip1.SetToolTip(Me.lblPR_MalBambino48, "Malattia del figlio da 4 a 8 anni - Codice causale PMB48")
        '
        'nudPR_MalBambino48_Ist
        '
        Me.nudPR_MalBambino48_Ist.ForeColor = System.Drawing.Color.Green
        Me.nudPR_MalBambino48_Ist.Location = New System.Drawing.Point(120, 200)
        Me.nudPR_MalBambino48_Ist.Name = "nudPR_MalBambino48_Ist"
        Me.nudPR_MalBambino48_Ist.Size = New System.Drawing.Size(48, 20)
        Me.nudPR_MalBambino48_Ist.TabIndex = 41
        Me.nudPR_MalBambino48_Ist.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'nudPR_MalBambino48_Sto
        '
        Me.nudPR_MalBambino48_Sto.ForeColor = System.Drawing.Color.Maroon
        Me.nudPR_MalBambino48_Sto.Location = New System.Drawing.Point(176, 200)
        Me.nudPR_MalBambino48_Sto.Name = "nudPR_MalBambino48_Sto"
        Me.nudPR_MalBambino48_Sto.Size = New System.Drawing.Size(48, 20)
        Me.nudPR_MalBambino48_Sto.TabIndex = 42
        '
        'editPR_MalBambino48_Presi
        '
        Me.editPR_MalBambino48_Presi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editPR_MalBambino48_Presi.ForeColor = System.Drawing.Color.Maroon
        Me.editPR_MalBambino48_Presi.Location = New System.Drawing.Point(232, 200)
        Me.editPR_MalBambino48_Presi.Name = "editPR_MalBambino48_Presi"
        Me.editPR_MalBambino48_Presi.ReadOnly = True
        Me.editPR_MalBambino48_Presi.Size = New System.Drawing.Size(40, 20)
        Me.editPR_MalBambino48_Presi.TabIndex = 43
        '
        'editPR_MalBambino48_Residuo
        '
        Me.editPR_MalBambino48_Residuo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editPR_MalBambino48_Residuo.ForeColor = System.Drawing.Color.Navy
        Me.editPR_MalBambino48_Residuo.Location = New System.Drawing.Point(280, 200)
        Me.editPR_MalBambino48_Residuo.Name = "editPR_MalBambino48_Residuo"
        Me.editPR_MalBambino48_Residuo.ReadOnly = True
        Me.editPR_MalBambino48_Residuo.Size = New System.Drawing.Size(40, 20)
        Me.editPR_MalBambino48_Residuo.TabIndex = 44
        '
        'lblLimitazioni_PR_MalBambino48
        '
        Me.lblLimitazioni_PR_MalBambino48.Location = New System.Drawing.Point(352, 200)
        Me.lblLimitazioni_PR_MalBambino48.Name = "lblLimitazioni_PR_MalBambino48"
        Me.lblLimitazioni_PR_MalBambino48.Size = New System.Drawing.Size(96, 16)
        Me.lblLimitazioni_PR_MalBambino48.TabIndex = 45
        Me.lblLimitazioni_PR_MalBambino48.Text = "5 gg x anno"
        '
        'lblContatoriValidita
        '
        Me.lblContatoriValidita.ForeColor = System.Drawing.Color.Maroon
        Me.lblContatoriValidita.Location = New System.Drawing.Point(506, 68)
        Me.lblContatoriValidita.Name = "lblContatoriValidita"
        Me.lblContatoriValidita.Size = New System.Drawing.Size(232, 16)
        Me.lblContatoriValidita.TabIndex = 7
        Me.lblContatoriValidita.Text = "Validità del periodo (dal - al)"
        '
        'dtpValido_Dal
        '
        Me.dtpValido_Dal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpValido_Dal.Location = New System.Drawing.Point(506, 88)
        Me.dtpValido_Dal.Name = "dtpValido_Dal"
        Me.dtpValido_Dal.Size = New System.Drawing.Size(112, 20)
        Me.dtpValido_Dal.TabIndex = 8
        '
        'dtpValido_Al
        '
        Me.dtpValido_Al.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpValido_Al.Location = New System.Drawing.Point(626, 88)
        Me.dtpValido_Al.Name = "dtpValido_Al"
        Me.dtpValido_Al.Size = New System.Drawing.Size(112, 20)
        Me.dtpValido_Al.TabIndex = 9
        '
        'lvRiepContatori
        '
        Me.lvRiepContatori.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvRiepContatori_ID, Me.lvRiepContatori_Validita})
        Me.lvRiepContatori.FullRowSelect = True
        Me.lvRiepContatori.GridLines = True
        Me.lvRiepContatori.HideSelection = False
        Me.lvRiepContatori.Location = New System.Drawing.Point(506, 116)
        Me.lvRiepContatori.MultiSelect = False
        Me.lvRiepContatori.Name = "lvRiepContatori"
        Me.lvRiepContatori.Size = New System.Drawing.Size(232, 76)
        Me.lvRiepContatori.TabIndex = 10
        Me.lvRiepContatori.View = System.Windows.Forms.View.Details
        Me.lvRiepContatori_ID.Text = "ID"
        Me.lvRiepContatori_ID.Width = 40
        Me.lvRiepContatori_Validita.Text = "Validità"
        Me.lvRiepContatori_Validita.Width = 170
        '
        'btnPassaggioContatori
        '
        Me.btnPassaggioContatori.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPassaggioContatori.ForeColor = System.Drawing.Color.Maroon
        Me.btnPassaggioContatori.Location = New System.Drawing.Point(506, 232)
        Me.btnPassaggioContatori.Name = "btnPassaggioContatori"
        Me.btnPassaggioContatori.Size = New System.Drawing.Size(232, 23)
        Me.btnPassaggioContatori.TabIndex = 11
        Me.btnPassaggioContatori.Text = "Passaggio contatori al nuovo anno"
        '
        'FrmDipContatori
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(746, 428)
        Me.Controls.Add(Me.btnPassaggioContatori)
        Me.Controls.Add(Me.btnRicalcolaContatori)
        Me.Controls.Add(Me.lvRiepContatori)
        Me.Controls.Add(Me.dtpValido_Al)
        Me.Controls.Add(Me.dtpValido_Dal)
        Me.Controls.Add(Me.lblContatoriValidita)
        Me.Controls.Add(Me.TabContenitore)
        Me.Controls.Add(Me.editID)
        Me.Controls.Add(Me.editDatiDipendente)
        Me.Controls.Add(Me.editIDDipendente)
        Me.Controls.Add(Me.lblIDDipendente)
        Me.Controls.Add(Me.lblNavLocation)
        Me.Controls.Add(Me.tbForm)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "FrmDipContatori"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Contatori del dipendente"
        Me.TabContenitore.ResumeLayout(False)
        Me.TabGenerale.ResumeLayout(False)
        Me.TabPermessiGG.ResumeLayout(False)
        Me.TabPermessiHH.ResumeLayout(False)
        Me.TabFerie.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    'Resto dei parametri di OleDbUpdateCommand1 (la parte 4 si ferma a PR_L104_Presi).
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_L104_Sto", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_L104_Sto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_Lutto_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_Lutto_Presi"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_Lutto_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_Lutto_Sto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_MalBambino03_Presi", System.Data.OleDb.OleDbType.SmallInt, 0, "PR_MalBambino03_Presi"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_MalBambino03_Sto", System.Data.OleDb.OleDbType.SmallInt, 0, "PR_MalBambino03_Sto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_MalBambino48_Ist", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_MalBambino48_Ist"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_MalBambino48_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_MalBambino48_Presi"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_MalBambino48_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_MalBambino48_Sto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_Matrimonio_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_Matrimonio_Presi"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_Matrimonio_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_Matrimonio_Sto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_NascPerso_Ist", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_NascPerso_Ist"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_NascPerso_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_NascPerso_Presi"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_NascPerso_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_NascPerso_Sto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_NascPersoHH_Ist", System.Data.OleDb.OleDbType.VarWChar, 5, "PR_NascPersoHH_Ist"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_NascPersoHH_Presi", System.Data.OleDb.OleDbType.VarWChar, 5, "PR_NascPersoHH_Presi"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_NascPersoHH_Sto", System.Data.OleDb.OleDbType.VarWChar, 5, "PR_NascPersoHH_Sto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_Sindacale_Presi", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_Sindacale_Presi"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_Sindacale_Sto", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_Sindacale_Sto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_Vari_Presi", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_Vari_Presi"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_Vari_Sto", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_Vari_Sto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recupero_Inizio", System.Data.OleDb.OleDbType.VarWChar, 7, "Recupero_Inizio"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recupero_Maturato", System.Data.OleDb.OleDbType.VarWChar, 7, "Recupero_Maturato"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recupero_Preso", System.Data.OleDb.OleDbType.VarWChar, 7, "Recupero_Preso"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recupero_PresoCNG", System.Data.OleDb.OleDbType.VarWChar, 7, "Recupero_PresoCNG"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recupero_PresoCNM", System.Data.OleDb.OleDbType.VarWChar, 7, "Recupero_PresoCNM"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Straordinario_PresoCNA", System.Data.OleDb.OleDbType.VarWChar, 7, "Straordinario_PresoCNA"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valido_Al", System.Data.OleDb.OleDbType.DBDate, 0, "Valido_Al"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valido_Dal", System.Data.OleDb.OleDbType.DBDate, 0, "Valido_Dal"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_InfermitaConiugeHH_Ist", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_InfermitaConiugeHH_Ist"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_InfermitaConiugeHH_Presi", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_InfermitaConiugeHH_Presi"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_InfermitaConiugeHH_Sto", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_InfermitaConiugeHH_Sto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_L104S_Ist", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_L104S_Ist"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_L104S_Presi", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_L104S_Presi"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_L104S_Sto", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_L104S_Sto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
    End Sub

End Class
