Partial Public Class FrmDipSchemaLavoro
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue crea i controlli del form e chiama le parti InitializeComponentPart2-6.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.chkArt44_Co12a = New System.Windows.Forms.CheckBox()
        Me.chkArt44_Co11 = New System.Windows.Forms.CheckBox()
        Me.chkArt44_Co8 = New System.Windows.Forms.CheckBox()
        Me.chkArt44_Co7 = New System.Windows.Forms.CheckBox()
        Me.chkArt44_Co6c = New System.Windows.Forms.CheckBox()
        Me.chkArt44_Co6ab = New System.Windows.Forms.CheckBox()
        Me.chkArt44_Co5 = New System.Windows.Forms.CheckBox()
        Me.chkArt44_Co4 = New System.Windows.Forms.CheckBox()
        Me.chkArt44_Co3 = New System.Windows.Forms.CheckBox()
        Me.lvSchemaLavoro = New System.Windows.Forms.ListView()
        Me.lvSchedaLavoro_ID = New System.Windows.Forms.ColumnHeader()
        Me.lvSchedaLavoro_Conteggio = New System.Windows.Forms.ColumnHeader()
        Me.lvSchemaLavoro_Validita = New System.Windows.Forms.ColumnHeader()
        Me.daD_SchemaLavoro = New System.Data.OleDb.OleDbDataAdapter()
        Me.dsD_SchemaLavoro = New OverTime.NET.dsD_SchemaLavoro()
        Me.editF1_Entrata = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF1_Uscita = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF1_OreDovute = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.TabOrarioLavoro = New System.Windows.Forms.TabPage()
        Me.editF2_Entrata = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF2_Uscita = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF2_OreDovute = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF3_Entrata = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF3_Uscita = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF3_OreDovute = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF4_Entrata = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF4_Uscita = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF4_OreDovute = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editPP_Totale = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editGuardia_EntrataLS = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editGuardia_UscitaLS = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editGuardia_EntrataDF = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editGuardia_UscitaDF = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editReperibilita_EntrataLV = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editReperibilita_UscitaLV = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editReperibilita_EntrataS = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editReperibilita_UscitaS = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editReperibilita_EntrataDF = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editReperibilita_UscitaDF = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.dtpValido_Dal = New System.Windows.Forms.DateTimePicker()
        Me.dtpValido_Al = New System.Windows.Forms.DateTimePicker()
        Me.btnFiltraggioTimbrature = New System.Windows.Forms.Button()
        Me.chkPomeriggio = New System.Windows.Forms.CheckBox()
        Me.editPP_Minima = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.lblPP_Totale = New System.Windows.Forms.Label()
        Me.lblPP_Minima = New System.Windows.Forms.Label()
        Me.lblPP_TogliDopo = New System.Windows.Forms.Label()
        Me.editPP_TogliDopo = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.lblOpzioneNS = New System.Windows.Forms.Label()
        Me.nudOpzioneNS = New System.Windows.Forms.NumericUpDown()
        Me.TabOrarioIndennita = New System.Windows.Forms.TabPage()
        Me.TabOrarioStraordinario = New System.Windows.Forms.TabPage()
        Me.chkStrMMaxRecAuto = New System.Windows.Forms.CheckBox()
        Me.chkStrMMinRecAuto = New System.Windows.Forms.CheckBox()
        Me.editStrMaxGiornaliero = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editStrMinGiornaliero = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.chkF1_ApplicaGio = New System.Windows.Forms.CheckBox()
        Me.chkF1_ApplicaMer = New System.Windows.Forms.CheckBox()
        Me.chkF1_ApplicaMar = New System.Windows.Forms.CheckBox()
        Me.chkF1_ApplicaLun = New System.Windows.Forms.CheckBox()
        Me.cbOrarioF1_ApplicaTurno = New System.Windows.Forms.ComboBox()
        Me.editF1_Totale = New System.Windows.Forms.TextBox()
        Me.lblOrarioFascia2 = New System.Windows.Forms.Label()
        Me.lbOrariolFascia3 = New System.Windows.Forms.Label()
        Me.lblOrarioFascia4 = New System.Windows.Forms.Label()
        Me.cbOrarioF2_ApplicaTurno = New System.Windows.Forms.ComboBox()
        Me.editF2_Totale = New System.Windows.Forms.TextBox()
        Me.chkF2_ApplicaLun = New System.Windows.Forms.CheckBox()
        Me.chkF2_ApplicaSab = New System.Windows.Forms.CheckBox()
        Me.chkF2_ApplicaVen = New System.Windows.Forms.CheckBox()
        Me.chkF2_ApplicaGio = New System.Windows.Forms.CheckBox()
        Me.chkF2_ApplicaMer = New System.Windows.Forms.CheckBox()
        Me.chkF2_ApplicaMar = New System.Windows.Forms.CheckBox()
        Me.cbOrarioF3_ApplicaTurno = New System.Windows.Forms.ComboBox()
        Me.editF3_Totale = New System.Windows.Forms.TextBox()
        Me.chkF3_ApplicaSab = New System.Windows.Forms.CheckBox()
        Me.chkF3_ApplicaVen = New System.Windows.Forms.CheckBox()
        Me.chkF3_ApplicaGio = New System.Windows.Forms.CheckBox()
        Me.chkF3_ApplicaMer = New System.Windows.Forms.CheckBox()
        Me.chkF3_ApplicaMar = New System.Windows.Forms.CheckBox()
        Me.chkF3_ApplicaLun = New System.Windows.Forms.CheckBox()
        Me.editF4_Totale = New System.Windows.Forms.TextBox()
        Me.cbOrarioF4_ApplicaTurno = New System.Windows.Forms.ComboBox()
        Me.chkF4_ApplicaMer = New System.Windows.Forms.CheckBox()
        Me.chkF4_ApplicaGio = New System.Windows.Forms.CheckBox()
        Me.chkF4_ApplicaVen = New System.Windows.Forms.CheckBox()
        Me.chkF4_ApplicaSab = New System.Windows.Forms.CheckBox()
        Me.chkF4_ApplicaMar = New System.Windows.Forms.CheckBox()
        Me.chkF4_ApplicaLun = New System.Windows.Forms.CheckBox()
        Me.TabOrarioGuardiaReperibilita = New System.Windows.Forms.TabPage()
        Me.gbOrariReperibilita = New System.Windows.Forms.GroupBox()
        Me.editReperibilita_TotaleDF = New System.Windows.Forms.TextBox()
        Me.editReperibilita_TotaleS = New System.Windows.Forms.TextBox()
        Me.editReperibilita_TotaleLV = New System.Windows.Forms.TextBox()
        Me.lblReperibilitaDF = New System.Windows.Forms.Label()
        Me.lblReperibilitaS = New System.Windows.Forms.Label()
        Me.lblReperibilitaLV = New System.Windows.Forms.Label()
        Me.gbOrariGuardia = New System.Windows.Forms.GroupBox()
        Me.editGuardia_TotaleDF = New System.Windows.Forms.TextBox()
        Me.editGuardia_TotaleLS = New System.Windows.Forms.TextBox()
        Me.lblGuardiaDomFes = New System.Windows.Forms.Label()
        Me.lblGuardiaLS = New System.Windows.Forms.Label()
        Me.lblGuardiaEntrata = New System.Windows.Forms.Label()
        Me.lblGuardiaTotale = New System.Windows.Forms.Label()
        Me.lblGuardiaUscita = New System.Windows.Forms.Label()
        Me.gbIndennita_Altre = New System.Windows.Forms.GroupBox()
        Me.editRX = New System.Windows.Forms.TextBox()
        Me.lblRX = New System.Windows.Forms.Label()
        Me.editCategoria = New System.Windows.Forms.TextBox()
        Me.lblCategoria = New System.Windows.Forms.Label()
        Me.chkGettoni = New System.Windows.Forms.CheckBox()
        Me.chkIncentivo = New System.Windows.Forms.CheckBox()
        Me.chkBuonoPasto = New System.Windows.Forms.CheckBox()
        Me.chkRG = New System.Windows.Forms.CheckBox()
        Me.chkIndMec = New System.Windows.Forms.CheckBox()
        Me.gbIndennita_SalarioAccessorio = New System.Windows.Forms.GroupBox()
        Me.chkCCoT5 = New System.Windows.Forms.CheckBox()
        Me.chkCCoTP = New System.Windows.Forms.CheckBox()
        Me.chkCCo2 = New System.Windows.Forms.CheckBox()
        Me.chkCCoTA = New System.Windows.Forms.CheckBox()
        Me.chkCCo1c = New System.Windows.Forms.CheckBox()
        Me.chkCCo1b = New System.Windows.Forms.CheckBox()
        Me.chkCCo1 = New System.Windows.Forms.CheckBox()
        Me.chkCCo4 = New System.Windows.Forms.CheckBox()
        Me.chkB = New System.Windows.Forms.CheckBox()
        Me.gbIndennita_Art44 = New System.Windows.Forms.GroupBox()
        Me.chkArt44_Co12b = New System.Windows.Forms.CheckBox()
        Me.dcDBOverTimeLog = New System.Data.OleDb.OleDbConnection()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkF1_ApplicaVen = New System.Windows.Forms.CheckBox()
        Me.chkF1_ApplicaSab = New System.Windows.Forms.CheckBox()
        Me.lblMartedi = New System.Windows.Forms.Label()
        Me.lblMercoledi = New System.Windows.Forms.Label()
        Me.lblGiovedi = New System.Windows.Forms.Label()
        Me.lblVenerdi = New System.Windows.Forms.Label()
        Me.TabContenitore = New System.Windows.Forms.TabControl()
        Me.lblSabato = New System.Windows.Forms.Label()
        Me.editID = New System.Windows.Forms.TextBox()
        Me.lblLunedi = New System.Windows.Forms.Label()
        Me.editDatiDipendente = New System.Windows.Forms.TextBox()
        Me.lblTotale = New System.Windows.Forms.Label()
        Me.lblApplicaTurno = New System.Windows.Forms.Label()
        Me.lblEntrata = New System.Windows.Forms.Label()
        Me.lblUscita = New System.Windows.Forms.Label()
        Me.lblDovuto = New System.Windows.Forms.Label()
        Me.lblOrarioFascia1 = New System.Windows.Forms.Label()
        Me.lblPP4Timb = New System.Windows.Forms.Label()
        Me.lblPP2Timb = New System.Windows.Forms.Label()
        Me.TabOrarioServizio = New System.Windows.Forms.TabPage()
        Me.lblOrarioValidita = New System.Windows.Forms.Label()
        Me.btnTabOrarioCompAuto = New System.Windows.Forms.Button()
        Me.lblNavLocation = New System.Windows.Forms.Label()
        Me.tbBtnChiudi = New System.Windows.Forms.ToolBarButton()
        Me.tbSeparatore4 = New System.Windows.Forms.ToolBarButton()
        Me.tbBtnStampa = New System.Windows.Forms.ToolBarButton()
        Me.tbBtnAnteprima = New System.Windows.Forms.ToolBarButton()
        Me.tbSeparatore3 = New System.Windows.Forms.ToolBarButton()
        Me.tbBtnAnnulla = New System.Windows.Forms.ToolBarButton()
        Me.tbSeparatore2 = New System.Windows.Forms.ToolBarButton()
        Me.tbBtnUltimo = New System.Windows.Forms.ToolBarButton()
        Me.tbBtnAvanti = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton()
        Me.tbBtnIndietro = New System.Windows.Forms.ToolBarButton()
        Me.tbBtnInizio = New System.Windows.Forms.ToolBarButton()
        Me.tbSeparatore1 = New System.Windows.Forms.ToolBarButton()
        Me.tbBtnRicerca = New System.Windows.Forms.ToolBarButton()
        Me.tbBtnCancella = New System.Windows.Forms.ToolBarButton()
        Me.tbBtnRegistra = New System.Windows.Forms.ToolBarButton()
        Me.tbBtnModifica = New System.Windows.Forms.ToolBarButton()
        Me.tbBtnNuovo = New System.Windows.Forms.ToolBarButton()
        Me.tbForm = New System.Windows.Forms.ToolBar()
        Me.imgToolBar = New System.Windows.Forms.ImageList(Me.components)
        Me.mnuChiudi = New System.Windows.Forms.MenuItem()
        Me.MenuItem17 = New System.Windows.Forms.MenuItem()
        Me.mnuSchedaStampa = New System.Windows.Forms.MenuItem()
        Me.dcDBOverTime = New System.Data.OleDb.OleDbConnection()
        Me.mnuSchedaAnteprima = New System.Windows.Forms.MenuItem()
        Me.MenuItem16 = New System.Windows.Forms.MenuItem()
        Me.mnuSchedaAnnulla = New System.Windows.Forms.MenuItem()
        Me.MenuItem15 = New System.Windows.Forms.MenuItem()
        Me.mnuSchedaUltimo = New System.Windows.Forms.MenuItem()
        Me.mnuSchedaAvanti = New System.Windows.Forms.MenuItem()
        Me.mnuSchedaIndietro = New System.Windows.Forms.MenuItem()
        Me.lblStrMaxGiornaliero = New System.Windows.Forms.Label()
        Me.lblStrMinGiornaliero = New System.Windows.Forms.Label()
        Me.nudStrOffSetRecupero_R = New System.Windows.Forms.NumericUpDown()
        Me.nudStrOffSetRecupero_G = New System.Windows.Forms.NumericUpDown()
        Me.mnuSchedaInizio = New System.Windows.Forms.MenuItem()
        Me.nudStrOffSetRecupero_I = New System.Windows.Forms.NumericUpDown()
        Me.nudStrMaxRecuperabile_R = New System.Windows.Forms.NumericUpDown()
        Me.nudStrMaxMensile_R = New System.Windows.Forms.NumericUpDown()
        Me.nudStrMaxRecuperabile_G = New System.Windows.Forms.NumericUpDown()
        Me.nudStrMaxMensile_G = New System.Windows.Forms.NumericUpDown()
        Me.nudStrMaxRecuperabile_I = New System.Windows.Forms.NumericUpDown()
        Me.nudStrMaxMensile_I = New System.Windows.Forms.NumericUpDown()
        Me.chkStrInRecCompNegM = New System.Windows.Forms.CheckBox()
        Me.chkStrInRecAutoM = New System.Windows.Forms.CheckBox()
        Me.TabContenitore1 = New System.Windows.Forms.TabControl()
        Me.lblReperibilita = New System.Windows.Forms.Label()
        Me.lblGuardia = New System.Windows.Forms.Label()
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        Me.lblIstDip = New System.Windows.Forms.Label()
        Me.lblMaxRec = New System.Windows.Forms.Label()
        Me.lblAutorizzato = New System.Windows.Forms.Label()
        Me.lblREMP_ApplicaGiorno = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkREMP_ApplicaMer = New System.Windows.Forms.CheckBox()
        Me.chkREMP_ApplicaGio = New System.Windows.Forms.CheckBox()
        Me.chkREMP_ApplicaVen = New System.Windows.Forms.CheckBox()
        Me.chkREMP_ApplicaSab = New System.Windows.Forms.CheckBox()
        Me.chkREMP_ApplicaMar = New System.Windows.Forms.CheckBox()
        Me.chkREMP_ApplicaLun = New System.Windows.Forms.CheckBox()
        Me.chkStrInRecCompNegG = New System.Windows.Forms.CheckBox()
        Me.mnuSchedaCancella = New System.Windows.Forms.MenuItem()
        Me.lblPartTime = New System.Windows.Forms.Label()
        Me.cbPartTime = New System.Windows.Forms.ComboBox()
        Me.cbContratto = New System.Windows.Forms.ComboBox()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.cbConteggio = New System.Windows.Forms.ComboBox()
        Me.lblConteggio = New System.Windows.Forms.Label()
        Me.mnuSchedaRegistra = New System.Windows.Forms.MenuItem()
        Me.mnuSchedaModifica = New System.Windows.Forms.MenuItem()
        Me.lblIDDipendente = New System.Windows.Forms.Label()
        Me.editIDDipendente = New System.Windows.Forms.TextBox()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.mnuSchedaNuovo = New System.Windows.Forms.MenuItem()
        Me.TabContenitore.SuspendLayout()
        Me.TabOrarioLavoro.SuspendLayout()
        Me.TabContenitore1.SuspendLayout()
        Me.TabOrarioServizio.SuspendLayout()
        Me.TabOrarioStraordinario.SuspendLayout()
        Me.TabOrarioGuardiaReperibilita.SuspendLayout()
        Me.TabOrarioIndennita.SuspendLayout()
        Me.gbOrariGuardia.SuspendLayout()
        Me.gbOrariReperibilita.SuspendLayout()
        Me.gbIndennita_Art44.SuspendLayout()
        Me.gbIndennita_SalarioAccessorio.SuspendLayout()
        Me.gbIndennita_Altre.SuspendLayout()
        Me.SuspendLayout()
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        '
        'dcDBOverTime
        '
        Me.dcDBOverTime.ConnectionString = ""
        '
        'dcDBOverTimeLog
        '
        Me.dcDBOverTimeLog.ConnectionString = ""
        '
        'dsD_SchemaLavoro
        '
        Me.dsD_SchemaLavoro.DataSetName = "dsD_SchemaLavoro"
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
        Me.tbForm.Size = New System.Drawing.Size(736, 31)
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
        Me.editDatiDipendente.Size = New System.Drawing.Size(520, 20)
        Me.editDatiDipendente.TabIndex = 4
        '
        'editID
        '
        Me.editID.Location = New System.Drawing.Point(664, 40)
        Me.editID.Name = "editID"
        Me.editID.ReadOnly = True
        Me.editID.Size = New System.Drawing.Size(64, 20)
        Me.editID.TabIndex = 5
        Me.editID.Text = "0"
        Me.editID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.editID, "ID dello schema")
        '
        'TabContenitore
        '
        Me.TabContenitore.Controls.Add(Me.TabOrarioLavoro)
        Me.TabContenitore.Location = New System.Drawing.Point(8, 68)
        Me.TabContenitore.Name = "TabContenitore"
        Me.TabContenitore.SelectedIndex = 0
        Me.TabContenitore.Size = New System.Drawing.Size(720, 452)
        Me.TabContenitore.TabIndex = 6
        '
        'TabOrarioLavoro
        '
        Me.TabOrarioLavoro.Controls.Add(Me.lblOrarioValidita)
        Me.TabOrarioLavoro.Controls.Add(Me.dtpValido_Dal)
        Me.TabOrarioLavoro.Controls.Add(Me.dtpValido_Al)
        Me.TabOrarioLavoro.Controls.Add(Me.lblConteggio)
        Me.TabOrarioLavoro.Controls.Add(Me.cbContratto)
        Me.TabOrarioLavoro.Controls.Add(Me.cbConteggio)
        Me.TabOrarioLavoro.Controls.Add(Me.lblPartTime)
        Me.TabOrarioLavoro.Controls.Add(Me.cbPartTime)
        Me.TabOrarioLavoro.Controls.Add(Me.lblOpzioneNS)
        Me.TabOrarioLavoro.Controls.Add(Me.nudOpzioneNS)
        Me.TabOrarioLavoro.Controls.Add(Me.btnTabOrarioCompAuto)
        Me.TabOrarioLavoro.Controls.Add(Me.btnFiltraggioTimbrature)
        Me.TabOrarioLavoro.Controls.Add(Me.TabContenitore1)
        Me.TabOrarioLavoro.Controls.Add(Me.lvSchemaLavoro)
        Me.TabOrarioLavoro.Location = New System.Drawing.Point(4, 22)
        Me.TabOrarioLavoro.Name = "TabOrarioLavoro"
        Me.TabOrarioLavoro.Size = New System.Drawing.Size(712, 426)
        Me.TabOrarioLavoro.TabIndex = 0
        Me.TabOrarioLavoro.Text = "Schema di lavoro"
        '
        'lblOrarioValidita
        '
        Me.lblOrarioValidita.ForeColor = System.Drawing.Color.Maroon
        Me.lblOrarioValidita.Location = New System.Drawing.Point(8, 8)
        Me.lblOrarioValidita.Name = "lblOrarioValidita"
        Me.lblOrarioValidita.Size = New System.Drawing.Size(136, 16)
        Me.lblOrarioValidita.TabIndex = 0
        Me.lblOrarioValidita.Text = "Validità dal - al"
        '
        'dtpValido_Dal
        '
        Me.dtpValido_Dal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpValido_Dal.Location = New System.Drawing.Point(8, 24)
        Me.dtpValido_Dal.Name = "dtpValido_Dal"
        Me.dtpValido_Dal.Size = New System.Drawing.Size(136, 20)
        Me.dtpValido_Dal.TabIndex = 1
        '
        'dtpValido_Al
        '
        Me.dtpValido_Al.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpValido_Al.Location = New System.Drawing.Point(8, 48)
        Me.dtpValido_Al.Name = "dtpValido_Al"
        Me.dtpValido_Al.Size = New System.Drawing.Size(136, 20)
        Me.dtpValido_Al.TabIndex = 2
        '
        'lblConteggio
        '
        Me.lblConteggio.ForeColor = System.Drawing.Color.Maroon
        Me.lblConteggio.Location = New System.Drawing.Point(8, 76)
        Me.lblConteggio.Name = "lblConteggio"
        Me.lblConteggio.Size = New System.Drawing.Size(136, 16)
        Me.lblConteggio.TabIndex = 3
        Me.lblConteggio.Text = "Contratto e conteggio"
        '
        'cbContratto
        '
        Me.cbContratto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbContratto.DropDownWidth = 240
        Me.cbContratto.Location = New System.Drawing.Point(8, 92)
        Me.cbContratto.Name = "cbContratto"
        Me.cbContratto.Size = New System.Drawing.Size(136, 21)
        Me.cbContratto.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.cbContratto, "Contratto")
        '
        'cbConteggio
        '
        Me.cbConteggio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbConteggio.DropDownWidth = 360
        Me.cbConteggio.Location = New System.Drawing.Point(8, 116)
        Me.cbConteggio.Name = "cbConteggio"
        Me.cbConteggio.Size = New System.Drawing.Size(136, 21)
        Me.cbConteggio.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.cbConteggio, "Conteggio")
        '
        'lblPartTime
        '
        Me.lblPartTime.ForeColor = System.Drawing.Color.Maroon
        Me.lblPartTime.Location = New System.Drawing.Point(8, 144)
        Me.lblPartTime.Name = "lblPartTime"
        Me.lblPartTime.Size = New System.Drawing.Size(136, 16)
        Me.lblPartTime.TabIndex = 6
        Me.lblPartTime.Text = "Part time"
        '
        'cbPartTime
        '
        Me.cbPartTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPartTime.Location = New System.Drawing.Point(8, 160)
        Me.cbPartTime.Name = "cbPartTime"
        Me.cbPartTime.Size = New System.Drawing.Size(136, 21)
        Me.cbPartTime.TabIndex = 7
        '
        'lblOpzioneNS
        '
        Me.lblOpzioneNS.ForeColor = System.Drawing.Color.Maroon
        Me.lblOpzioneNS.Location = New System.Drawing.Point(8, 190)
        Me.lblOpzioneNS.Name = "lblOpzioneNS"
        Me.lblOpzioneNS.Size = New System.Drawing.Size(80, 16)
        Me.lblOpzioneNS.TabIndex = 8
        Me.lblOpzioneNS.Text = "Opzione NS"
        '
        'nudOpzioneNS
        '
        Me.nudOpzioneNS.Location = New System.Drawing.Point(96, 188)
        Me.nudOpzioneNS.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudOpzioneNS.Name = "nudOpzioneNS"
        Me.nudOpzioneNS.Size = New System.Drawing.Size(48, 20)
        Me.nudOpzioneNS.TabIndex = 9
        '
        'btnTabOrarioCompAuto
        '
        Me.btnTabOrarioCompAuto.ForeColor = System.Drawing.Color.Maroon
        Me.btnTabOrarioCompAuto.Location = New System.Drawing.Point(8, 220)
        Me.btnTabOrarioCompAuto.Name = "btnTabOrarioCompAuto"
        Me.btnTabOrarioCompAuto.Size = New System.Drawing.Size(136, 36)
        Me.btnTabOrarioCompAuto.TabIndex = 10
        Me.btnTabOrarioCompAuto.Text = "Compila da orario standard"
        '
        'btnFiltraggioTimbrature
        '
        Me.btnFiltraggioTimbrature.ForeColor = System.Drawing.Color.Maroon
        Me.btnFiltraggioTimbrature.Location = New System.Drawing.Point(8, 264)
        Me.btnFiltraggioTimbrature.Name = "btnFiltraggioTimbrature"
        Me.btnFiltraggioTimbrature.Size = New System.Drawing.Size(136, 36)
        Me.btnFiltraggioTimbrature.TabIndex = 11
        Me.btnFiltraggioTimbrature.Text = "Filtraggio timbrature"
        '
        'TabContenitore1
        '
        Me.TabContenitore1.Controls.Add(Me.TabOrarioServizio)
        Me.TabContenitore1.Controls.Add(Me.TabOrarioStraordinario)
        Me.TabContenitore1.Controls.Add(Me.TabOrarioGuardiaReperibilita)
        Me.TabContenitore1.Controls.Add(Me.TabOrarioIndennita)
        Me.TabContenitore1.Location = New System.Drawing.Point(152, 8)
        Me.TabContenitore1.Name = "TabContenitore1"
        Me.TabContenitore1.SelectedIndex = 0
        Me.TabContenitore1.Size = New System.Drawing.Size(552, 328)
        Me.TabContenitore1.TabIndex = 12
        '
        'TabOrarioServizio
        '
        Me.TabOrarioServizio.Controls.Add(Me.lblEntrata)
        Me.TabOrarioServizio.Controls.Add(Me.lblUscita)
        Me.TabOrarioServizio.Controls.Add(Me.lblTotale)
        Me.TabOrarioServizio.Controls.Add(Me.lblDovuto)
        Me.TabOrarioServizio.Controls.Add(Me.lblApplicaTurno)
        Me.TabOrarioServizio.Controls.Add(Me.lblLunedi)
        Me.TabOrarioServizio.Controls.Add(Me.lblMartedi)
        Me.TabOrarioServizio.Controls.Add(Me.lblMercoledi)
        Me.TabOrarioServizio.Controls.Add(Me.lblGiovedi)
        Me.TabOrarioServizio.Controls.Add(Me.lblVenerdi)
        Me.TabOrarioServizio.Controls.Add(Me.lblSabato)
        Me.TabOrarioServizio.Controls.Add(Me.lblOrarioFascia1)
        Me.TabOrarioServizio.Controls.Add(Me.lblOrarioFascia2)
        Me.TabOrarioServizio.Controls.Add(Me.lbOrariolFascia3)
        Me.TabOrarioServizio.Controls.Add(Me.lblOrarioFascia4)
        Me.TabOrarioServizio.Controls.Add(Me.editF1_Entrata)
        Me.TabOrarioServizio.Controls.Add(Me.editF1_Uscita)
        Me.TabOrarioServizio.Controls.Add(Me.editF1_Totale)
        Me.TabOrarioServizio.Controls.Add(Me.editF1_OreDovute)
        Me.TabOrarioServizio.Controls.Add(Me.cbOrarioF1_ApplicaTurno)
        Me.TabOrarioServizio.Controls.Add(Me.chkF1_ApplicaLun)
        Me.TabOrarioServizio.Controls.Add(Me.chkF1_ApplicaMar)
        Me.TabOrarioServizio.Controls.Add(Me.chkF1_ApplicaMer)
        Me.TabOrarioServizio.Controls.Add(Me.chkF1_ApplicaGio)
        Me.TabOrarioServizio.Controls.Add(Me.chkF1_ApplicaVen)
        Me.TabOrarioServizio.Controls.Add(Me.chkF1_ApplicaSab)
        Me.TabOrarioServizio.Controls.Add(Me.editF2_Entrata)
        Me.TabOrarioServizio.Controls.Add(Me.editF2_Uscita)
        Me.TabOrarioServizio.Controls.Add(Me.editF2_Totale)
        Me.TabOrarioServizio.Controls.Add(Me.editF2_OreDovute)
        Me.TabOrarioServizio.Controls.Add(Me.cbOrarioF2_ApplicaTurno)
        Me.TabOrarioServizio.Controls.Add(Me.chkF2_ApplicaLun)
        Me.TabOrarioServizio.Controls.Add(Me.chkF2_ApplicaMar)
        Me.TabOrarioServizio.Controls.Add(Me.chkF2_ApplicaMer)
        Me.TabOrarioServizio.Controls.Add(Me.chkF2_ApplicaGio)
        Me.TabOrarioServizio.Controls.Add(Me.chkF2_ApplicaVen)
        Me.TabOrarioServizio.Controls.Add(Me.chkF2_ApplicaSab)
        Me.TabOrarioServizio.Controls.Add(Me.editF3_Entrata)
        Me.TabOrarioServizio.Controls.Add(Me.editF3_Uscita)
        Me.TabOrarioServizio.Controls.Add(Me.editF3_Totale)
        Me.TabOrarioServizio.Controls.Add(Me.editF3_OreDovute)
        Me.TabOrarioServizio.Controls.Add(Me.cbOrarioF3_ApplicaTurno)
        Me.TabOrarioServizio.Controls.Add(Me.chkF3_ApplicaLun)
        Me.TabOrarioServizio.Controls.Add(Me.chkF3_ApplicaMar)
        Me.TabOrarioServizio.Controls.Add(Me.chkF3_ApplicaMer)
        Me.TabOrarioServizio.Controls.Add(Me.chkF3_ApplicaGio)
        Me.TabOrarioServizio.Controls.Add(Me.chkF3_ApplicaVen)
        Me.TabOrarioServizio.Controls.Add(Me.chkF3_ApplicaSab)
        Me.TabOrarioServizio.Controls.Add(Me.editF4_Entrata)
        Me.TabOrarioServizio.Controls.Add(Me.editF4_Uscita)
        Me.TabOrarioServizio.Controls.Add(Me.editF4_Totale)
        Me.TabOrarioServizio.Controls.Add(Me.editF4_OreDovute)
        Me.TabOrarioServizio.Controls.Add(Me.cbOrarioF4_ApplicaTurno)
        Me.TabOrarioServizio.Controls.Add(Me.chkF4_ApplicaLun)
        Me.TabOrarioServizio.Controls.Add(Me.chkF4_ApplicaMar)
        Me.TabOrarioServizio.Controls.Add(Me.chkF4_ApplicaMer)
        Me.TabOrarioServizio.Controls.Add(Me.chkF4_ApplicaGio)
        Me.TabOrarioServizio.Controls.Add(Me.chkF4_ApplicaVen)
        Me.TabOrarioServizio.Controls.Add(Me.chkF4_ApplicaSab)
        Me.TabOrarioServizio.Controls.Add(Me.lblREMP_ApplicaGiorno)
        Me.TabOrarioServizio.Controls.Add(Me.chkREMP_ApplicaLun)
        Me.TabOrarioServizio.Controls.Add(Me.chkREMP_ApplicaMar)
        Me.TabOrarioServizio.Controls.Add(Me.chkREMP_ApplicaMer)
        Me.TabOrarioServizio.Controls.Add(Me.chkREMP_ApplicaGio)
        Me.TabOrarioServizio.Controls.Add(Me.chkREMP_ApplicaVen)
        Me.TabOrarioServizio.Controls.Add(Me.chkREMP_ApplicaSab)
        Me.TabOrarioServizio.Controls.Add(Me.lblPP_Totale)
        Me.TabOrarioServizio.Controls.Add(Me.editPP_Totale)
        Me.TabOrarioServizio.Controls.Add(Me.lblPP_Minima)
        Me.TabOrarioServizio.Controls.Add(Me.editPP_Minima)
        Me.TabOrarioServizio.Controls.Add(Me.lblPP4Timb)
        Me.TabOrarioServizio.Controls.Add(Me.lblPP_TogliDopo)
        Me.TabOrarioServizio.Controls.Add(Me.editPP_TogliDopo)
        Me.TabOrarioServizio.Controls.Add(Me.lblPP2Timb)
        Me.TabOrarioServizio.Location = New System.Drawing.Point(4, 22)
        Me.TabOrarioServizio.Name = "TabOrarioServizio"
        Me.TabOrarioServizio.Size = New System.Drawing.Size(536, 270)
        Me.TabOrarioServizio.TabIndex = 3
        Me.TabOrarioServizio.Text = "Orario di servizio"
        '
        'lblREMP_ApplicaGiorno
        '
        Me.lblREMP_ApplicaGiorno.ForeColor = System.Drawing.Color.Maroon
        Me.lblREMP_ApplicaGiorno.Location = New System.Drawing.Point(32, 144)
        Me.lblREMP_ApplicaGiorno.Name = "lblREMP_ApplicaGiorno"
        Me.lblREMP_ApplicaGiorno.Size = New System.Drawing.Size(304, 20)
        Me.lblREMP_ApplicaGiorno.TabIndex = 60
        Me.lblREMP_ApplicaGiorno.Text = "Recupero monte ore (REMP) nei giorni"
        Me.lblREMP_ApplicaGiorno.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkREMP_ApplicaLun
        '
        Me.chkREMP_ApplicaLun.Location = New System.Drawing.Point(344, 144)
        Me.chkREMP_ApplicaLun.Name = "chkREMP_ApplicaLun"
        Me.chkREMP_ApplicaLun.Size = New System.Drawing.Size(24, 24)
        Me.chkREMP_ApplicaLun.TabIndex = 61
        '
        'chkREMP_ApplicaMar
        '
        Me.chkREMP_ApplicaMar.Location = New System.Drawing.Point(368, 144)
        Me.chkREMP_ApplicaMar.Name = "chkREMP_ApplicaMar"
        Me.chkREMP_ApplicaMar.Size = New System.Drawing.Size(24, 24)
        Me.chkREMP_ApplicaMar.TabIndex = 62
        '
        'chkREMP_ApplicaMer
        '
        Me.chkREMP_ApplicaMer.Location = New System.Drawing.Point(392, 144)
        Me.chkREMP_ApplicaMer.Name = "chkREMP_ApplicaMer"
        Me.chkREMP_ApplicaMer.Size = New System.Drawing.Size(24, 24)
        Me.chkREMP_ApplicaMer.TabIndex = 63
        '
        'chkREMP_ApplicaGio
        '
        Me.chkREMP_ApplicaGio.Location = New System.Drawing.Point(416, 144)
        Me.chkREMP_ApplicaGio.Name = "chkREMP_ApplicaGio"
        Me.chkREMP_ApplicaGio.Size = New System.Drawing.Size(24, 24)
        Me.chkREMP_ApplicaGio.TabIndex = 64
        '
        'chkREMP_ApplicaVen
        '
        Me.chkREMP_ApplicaVen.Location = New System.Drawing.Point(440, 144)
        Me.chkREMP_ApplicaVen.Name = "chkREMP_ApplicaVen"
        Me.chkREMP_ApplicaVen.Size = New System.Drawing.Size(24, 24)
        Me.chkREMP_ApplicaVen.TabIndex = 65
        '
        'chkREMP_ApplicaSab
        '
        Me.chkREMP_ApplicaSab.Location = New System.Drawing.Point(464, 144)
        Me.chkREMP_ApplicaSab.Name = "chkREMP_ApplicaSab"
        Me.chkREMP_ApplicaSab.Size = New System.Drawing.Size(24, 24)
        Me.chkREMP_ApplicaSab.TabIndex = 66
        '
        'editPP_TogliDopo
        '
        Me.editPP_TogliDopo.AllowNull = True
        Me.editPP_TogliDopo.BlankChar = "_"c
        Me.editPP_TogliDopo.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editPP_TogliDopo.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editPP_TogliDopo.Location = New System.Drawing.Point(288, 240)
        Me.editPP_TogliDopo.Mask = "##:##"
        '
        'FrmDipSchemaLavoro
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(736, 528)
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
        Me.Name = "FrmDipSchemaLavoro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Schema di lavoro del dipendente"
        Me.gbIndennita_Altre.ResumeLayout(False)
        Me.gbIndennita_SalarioAccessorio.ResumeLayout(False)
        Me.gbIndennita_Art44.ResumeLayout(False)
        Me.gbOrariReperibilita.ResumeLayout(False)
        Me.gbOrariGuardia.ResumeLayout(False)
        Me.TabOrarioIndennita.ResumeLayout(False)
        Me.TabOrarioGuardiaReperibilita.ResumeLayout(False)
        Me.TabOrarioStraordinario.ResumeLayout(False)
        Me.TabOrarioServizio.ResumeLayout(False)
        Me.TabContenitore1.ResumeLayout(False)
        Me.TabOrarioLavoro.ResumeLayout(False)
        Me.TabContenitore.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    'Resto dei parametri di OleDbUpdateCommand1 (la parte 5 si ferma a Original_F4_OreDovute1).
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_Uscita", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_Uscita", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_Uscita", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Guardia_EntrataDF", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Guardia_EntrataDF", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Guardia_EntrataDF1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Guardia_EntrataDF", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Guardia_EntrataLS", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Guardia_EntrataLS", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Guardia_EntrataLS1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Guardia_EntrataLS", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Guardia_UscitaDF", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Guardia_UscitaDF", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Guardia_UscitaDF1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Guardia_UscitaDF", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Guardia_UscitaLS", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Guardia_UscitaLS", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Guardia_UscitaLS1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Guardia_UscitaLS", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDConteggio", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDConteggio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDConteggio1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDConteggio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDContratto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDContratto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDContratto1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDContratto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDDipendente", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDDipendente1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDDipendente", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Ind_Altre", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Ind_Altre", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Ind_Altre1", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Ind_Altre", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Ind_Art44", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Ind_Art44", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Ind_Art441", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Ind_Art44", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Ind_SalAcc", System.Data.OleDb.OleDbType.VarWChar, 9, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Ind_SalAcc", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Ind_SalAcc1", System.Data.OleDb.OleDbType.VarWChar, 9, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Ind_SalAcc", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_OpzioneNS", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OpzioneNS", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_OpzioneNS1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OpzioneNS", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PP_Minima", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PP_Minima", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PP_Minima1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PP_Minima", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PP_TogliDopo", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PP_TogliDopo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PP_TogliDopo1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PP_TogliDopo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PP_Totale", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PP_Totale", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PP_Totale1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PP_Totale", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PartTime", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PartTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PartTime1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PartTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_REMP_ApplicaGiorno", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "REMP_ApplicaGiorno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_REMP_ApplicaGiorno1", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "REMP_ApplicaGiorno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_RX", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RX", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_RX1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RX", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Reperibilita_EntrataDF", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reperibilita_EntrataDF", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Reperibilita_EntrataDF1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reperibilita_EntrataDF", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Reperibilita_EntrataLV", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reperibilita_EntrataLV", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Reperibilita_EntrataLV1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reperibilita_EntrataLV", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Reperibilita_EntrataS", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reperibilita_EntrataS", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Reperibilita_EntrataS1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reperibilita_EntrataS", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Reperibilita_UscitaDF", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reperibilita_UscitaDF", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Reperibilita_UscitaDF1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reperibilita_UscitaDF", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Reperibilita_UscitaLV", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reperibilita_UscitaLV", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Reperibilita_UscitaLV1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reperibilita_UscitaLV", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Reperibilita_UscitaS", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reperibilita_UscitaS", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Reperibilita_UscitaS1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reperibilita_UscitaS", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrInRecAutoM", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrInRecAutoM", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrInRecCompNegG", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrInRecCompNegG", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrInRecCompNegM", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrInRecCompNegM", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMMaxRecAuto", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMMaxRecAuto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMMinRecAuto", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMMinRecAuto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxGiornaliero", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxGiornaliero", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxGiornaliero1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxGiornaliero", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxMensile_G", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxMensile_G", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxMensile_G1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxMensile_G", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxMensile_I", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxMensile_I", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxMensile_I1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxMensile_I", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxMensile_R", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxMensile_R", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxMensile_R1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxMensile_R", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxRecuperabile_G", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxRecuperabile_G", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxRecuperabile_G1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxRecuperabile_G", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxRecuperabile_I", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxRecuperabile_I", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxRecuperabile_I1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxRecuperabile_I", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxRecuperabile_R", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxRecuperabile_R", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxRecuperabile_R1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxRecuperabile_R", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMinGiornaliero", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMinGiornaliero", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMinGiornaliero1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMinGiornaliero", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrOffSetRecupero_G", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrOffSetRecupero_G", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrOffSetRecupero_G1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrOffSetRecupero_G", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrOffSetRecupero_I", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrOffSetRecupero_I", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrOffSetRecupero_I1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrOffSetRecupero_I", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrOffSetRecupero_R", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrOffSetRecupero_R", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrOffSetRecupero_R1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrOffSetRecupero_R", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Valido_Al", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Valido_Al", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Valido_Al1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Valido_Al", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Valido_Dal", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Valido_Dal", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Valido_Dal1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Valido_Dal", System.Data.DataRowVersion.Original, Nothing))
    End Sub

End Class
