Partial Class FrmDipAmministrazione
    Inherits System.Windows.Forms.Form

    Friend WithEvents tbBtnRicerca As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbSeparatore1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnInizio As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnIndietro As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnAvanti As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnUltimo As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbSeparatore2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnAnnulla As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbSeparatore3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnAnteprima As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnStampa As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbSeparatore4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnChiudi As System.Windows.Forms.ToolBarButton
    Friend WithEvents lblNavLocation As System.Windows.Forms.Label
    Friend WithEvents TabContenitore As System.Windows.Forms.TabControl
    Friend WithEvents TabAmministrazione As System.Windows.Forms.TabPage
    Friend WithEvents dcDBOverTime As System.Data.OleDb.OleDbConnection
    Friend WithEvents daD_Amministrazione As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents dsD_Amministrazione As OverTime.NET.dsD_Amministrazione
    Friend WithEvents lblProfessione As System.Windows.Forms.Label
    Friend WithEvents cbProfessione As System.Windows.Forms.ComboBox
    Friend WithEvents lblStatoLavorativo As System.Windows.Forms.Label
    Friend WithEvents cbStatoLavorativo As System.Windows.Forms.ComboBox
    Friend WithEvents lblGestione As System.Windows.Forms.Label
    Friend WithEvents cbGestione As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblNumPosizione As System.Windows.Forms.Label
    Friend WithEvents lblNumBadge As System.Windows.Forms.Label
    Friend WithEvents editPasswordWeb As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblDataAssunzione As System.Windows.Forms.Label
    Friend WithEvents lblDataPresaServizio As System.Windows.Forms.Label
    Friend WithEvents cbMotivoFineServizio As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents cbEnte As System.Windows.Forms.ComboBox
    Friend WithEvents lblApicale As System.Windows.Forms.Label
    Friend WithEvents cbApicale As System.Windows.Forms.ComboBox
    Friend WithEvents lblQualifica As System.Windows.Forms.Label
    Friend WithEvents chkApicale As System.Windows.Forms.CheckBox
    Friend WithEvents lblPesoQualifica As System.Windows.Forms.Label
    Friend WithEvents lblLivello As System.Windows.Forms.Label
    Friend WithEvents editLivello As System.Windows.Forms.TextBox
    Friend WithEvents lblDataFineServizio As System.Windows.Forms.Label
    Friend WithEvents lblServizio As System.Windows.Forms.Label
    Friend WithEvents lblEnte As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents editNote As System.Windows.Forms.TextBox
    Friend WithEvents lblCoordinatore As System.Windows.Forms.Label
    Friend WithEvents cbCoordinatore As System.Windows.Forms.ComboBox
    Friend WithEvents chkCoordinatore As System.Windows.Forms.CheckBox
    Friend WithEvents editDatiDipendente As System.Windows.Forms.TextBox
    Friend WithEvents editID As System.Windows.Forms.TextBox
    Friend WithEvents editDataAssunzione As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editDataPresaServizio As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editDataFineServizio As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editNumPosizione As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editbtnNumBadge As Compona.Windows.Forms.TextBoxButton
    Friend WithEvents editNumBadge As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents nudPesoQualifica As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbQualificaUNI As System.Windows.Forms.ComboBox
    Friend WithEvents cbQualificaREG As System.Windows.Forms.ComboBox
    Friend WithEvents cbServizio As System.Windows.Forms.ComboBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cbStruttura As System.Windows.Forms.ComboBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider()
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
        Me.lblNavLocation = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.dcDBOverTime = New System.Data.OleDb.OleDbConnection()
        Me.dcDBOverTimeLog = New System.Data.OleDb.OleDbConnection()
        Me.daD_Amministrazione = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.dsD_Amministrazione = New OverTime.NET.dsD_Amministrazione()
        Me.lblIDDipendente = New System.Windows.Forms.Label()
        Me.editIDDipendente = New System.Windows.Forms.TextBox()
        Me.editDatiDipendente = New System.Windows.Forms.TextBox()
        Me.editID = New System.Windows.Forms.TextBox()
        Me.TabContenitore = New System.Windows.Forms.TabControl()
        Me.TabAmministrazione = New System.Windows.Forms.TabPage()
        Me.lblProfessione = New System.Windows.Forms.Label()
        Me.cbProfessione = New System.Windows.Forms.ComboBox()
        Me.lblStatoLavorativo = New System.Windows.Forms.Label()
        Me.cbStatoLavorativo = New System.Windows.Forms.ComboBox()
        Me.lblGestione = New System.Windows.Forms.Label()
        Me.cbGestione = New System.Windows.Forms.ComboBox()
        Me.lblStruttura = New System.Windows.Forms.Label()
        Me.cbStruttura = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.lblNumPosizione = New System.Windows.Forms.Label()
        Me.editNumPosizione = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.lblNumBadge = New System.Windows.Forms.Label()
        Me.editNumBadge = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editUserNameWeb = New System.Windows.Forms.TextBox()
        Me.editPasswordWeb = New System.Windows.Forms.TextBox()
        Me.btnGeneraAccountWeb = New System.Windows.Forms.Button()
        Me.lnkAccountWeb = New System.Windows.Forms.LinkLabel()
        Me.editbtnNumBadge = New Compona.Windows.Forms.TextBoxButton()
        Me.lblDataAssunzione = New System.Windows.Forms.Label()
        Me.editDataAssunzione = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.lblDataPresaServizio = New System.Windows.Forms.Label()
        Me.editDataPresaServizio = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.lblDataFineServizio = New System.Windows.Forms.Label()
        Me.editDataFineServizio = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.cbMotivoFineServizio = New System.Windows.Forms.ComboBox()
        Me.lblServizio = New System.Windows.Forms.Label()
        Me.cbServizio = New System.Windows.Forms.ComboBox()
        Me.lblEnte = New System.Windows.Forms.Label()
        Me.cbEnte = New System.Windows.Forms.ComboBox()
        Me.lblQualifica = New System.Windows.Forms.Label()
        Me.cbQualificaUNI = New System.Windows.Forms.ComboBox()
        Me.cbQualificaREG = New System.Windows.Forms.ComboBox()
        Me.lblPesoQualifica = New System.Windows.Forms.Label()
        Me.nudPesoQualifica = New System.Windows.Forms.NumericUpDown()
        Me.lblLivello = New System.Windows.Forms.Label()
        Me.editLivello = New System.Windows.Forms.TextBox()
        Me.chkApicale = New System.Windows.Forms.CheckBox()
        Me.lblApicale = New System.Windows.Forms.Label()
        Me.cbApicale = New System.Windows.Forms.ComboBox()
        Me.chkCoordinatore = New System.Windows.Forms.CheckBox()
        Me.lblCoordinatore = New System.Windows.Forms.Label()
        Me.cbCoordinatore = New System.Windows.Forms.ComboBox()
        Me.lblDataNascitaFiglio = New System.Windows.Forms.Label()
        Me.editDataNascitaFiglio1 = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editDataNascitaFiglio2 = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editDataNascitaFiglio3 = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.editNote = New System.Windows.Forms.TextBox()
        Me.TabContenitore.SuspendLayout()
        Me.TabAmministrazione.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.nudPesoQualifica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsD_Amministrazione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        '
        'mnuSchedaNuovo
        '
        Me.mnuSchedaNuovo.Index = 0
        Me.mnuSchedaNuovo.Text = "&Nuovo"
        '
        'mnuSchedaModifica
        '
        Me.mnuSchedaModifica.Index = 1
        Me.mnuSchedaModifica.Text = "&Modifica"
        '
        'mnuSchedaRegistra
        '
        Me.mnuSchedaRegistra.Index = 2
        Me.mnuSchedaRegistra.Text = "&Registra"
        '
        'mnuSchedaCancella
        '
        Me.mnuSchedaCancella.Index = 3
        Me.mnuSchedaCancella.Text = "&Cancella"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 4
        Me.MenuItem10.Text = "-"
        '
        'mnuSchedaInizio
        '
        Me.mnuSchedaInizio.Index = 5
        Me.mnuSchedaInizio.Text = "&Prima scheda"
        '
        'mnuSchedaIndietro
        '
        Me.mnuSchedaIndietro.Index = 6
        Me.mnuSchedaIndietro.Text = "Pr&ecedente scheda"
        '
        'mnuSchedaAvanti
        '
        Me.mnuSchedaAvanti.Index = 7
        Me.mnuSchedaAvanti.Text = "&Successiva scheda"
        '
        'mnuSchedaUltimo
        '
        Me.mnuSchedaUltimo.Index = 8
        Me.mnuSchedaUltimo.Text = "&Ultima scheda"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 9
        Me.MenuItem15.Text = "-"
        '
        'mnuSchedaAnnulla
        '
        Me.mnuSchedaAnnulla.Index = 10
        Me.mnuSchedaAnnulla.Text = "&Annulla operazione"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 11
        Me.MenuItem16.Text = "-"
        '
        'mnuSchedaAnteprima
        '
        Me.mnuSchedaAnteprima.Index = 12
        Me.mnuSchedaAnteprima.Text = "A&nteprima di stampa"
        '
        'mnuSchedaStampa
        '
        Me.mnuSchedaStampa.Index = 13
        Me.mnuSchedaStampa.Text = "S&tampa"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 14
        Me.MenuItem17.Text = "-"
        '
        'mnuChiudi
        '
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
        Me.tbForm.Dock = System.Windows.Forms.DockStyle.None
        Me.tbForm.DropDownArrows = True
        Me.tbForm.ImageList = Me.imgToolBar
        Me.tbForm.Location = New System.Drawing.Point(0, 0)
        Me.tbForm.Name = "tbForm"
        Me.tbForm.ShowToolTips = True
        Me.tbForm.Size = New System.Drawing.Size(760, 29)
        Me.tbForm.TabIndex = 0
        '
        'tbBtnNuovo
        '
        Me.tbBtnNuovo.ToolTipText = "Nuova scheda"
        '
        'tbBtnModifica
        '
        Me.tbBtnModifica.ToolTipText = "Modifica scheda"
        '
        'tbBtnRegistra
        '
        Me.tbBtnRegistra.ToolTipText = "Registra scheda"
        '
        'tbBtnCancella
        '
        Me.tbBtnCancella.ToolTipText = "Cancella scheda"
        '
        'tbBtnRicerca
        '
        Me.tbBtnRicerca.ToolTipText = "Ricerca scheda"
        '
        'tbSeparatore1
        '
        Me.tbSeparatore1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbBtnInizio
        '
        Me.tbBtnInizio.ToolTipText = "Vai alla prima scheda"
        '
        'tbBtnIndietro
        '
        Me.tbBtnIndietro.ToolTipText = "Vai alla scheda precedente"
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Enabled = False
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Enabled = False
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.Enabled = False
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.Enabled = False
        '
        'ToolBarButton5
        '
        Me.ToolBarButton5.Enabled = False
        '
        'tbBtnAvanti
        '
        Me.tbBtnAvanti.ToolTipText = "Vai alla scheda successiva"
        '
        'tbBtnUltimo
        '
        Me.tbBtnUltimo.ToolTipText = "Vai all'ultima scheda"
        '
        'tbSeparatore2
        '
        Me.tbSeparatore2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbBtnAnnulla
        '
        Me.tbBtnAnnulla.ToolTipText = "Annulla operazione"
        '
        'tbSeparatore3
        '
        Me.tbSeparatore3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbBtnAnteprima
        '
        Me.tbBtnAnteprima.ToolTipText = "Anteprima di stampa"
        '
        'tbBtnStampa
        '
        Me.tbBtnStampa.ToolTipText = "Stampa"
        '
        'tbSeparatore4
        '
        Me.tbSeparatore4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbBtnChiudi
        '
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
        Me.lblIDDipendente.Location = New System.Drawing.Point(8, 38)
        Me.lblIDDipendente.Name = "lblIDDipendente"
        Me.lblIDDipendente.Size = New System.Drawing.Size(70, 16)
        Me.lblIDDipendente.Text = "Dipendente"
        '
        'editIDDipendente
        '
        Me.editIDDipendente.Location = New System.Drawing.Point(80, 36)
        Me.editIDDipendente.Name = "editIDDipendente"
        Me.editIDDipendente.Size = New System.Drawing.Size(50, 20)
        Me.editIDDipendente.TabIndex = 2
        Me.editIDDipendente.ReadOnly = True
        Me.editIDDipendente.TabStop = False
        '
        'editDatiDipendente
        '
        Me.editDatiDipendente.Location = New System.Drawing.Point(134, 36)
        Me.editDatiDipendente.Name = "editDatiDipendente"
        Me.editDatiDipendente.Size = New System.Drawing.Size(400, 20)
        Me.editDatiDipendente.TabIndex = 3
        Me.editDatiDipendente.ReadOnly = True
        Me.editDatiDipendente.TabStop = False
        '
        'editID
        '
        Me.editID.Location = New System.Drawing.Point(540, 36)
        Me.editID.Name = "editID"
        Me.editID.Size = New System.Drawing.Size(50, 20)
        Me.editID.TabIndex = 4
        Me.editID.ReadOnly = True
        Me.editID.TabStop = False
        '
        'TabContenitore
        '
        Me.TabContenitore.Controls.Add(Me.TabAmministrazione)
        Me.TabContenitore.Location = New System.Drawing.Point(8, 62)
        Me.TabContenitore.Name = "TabContenitore"
        Me.TabContenitore.Size = New System.Drawing.Size(744, 500)
        Me.TabContenitore.TabIndex = 5
        Me.TabContenitore.SelectedIndex = 0
        '
        'TabAmministrazione
        '
        Me.TabAmministrazione.Controls.Add(Me.lblProfessione)
        Me.TabAmministrazione.Controls.Add(Me.cbProfessione)
        Me.TabAmministrazione.Controls.Add(Me.lblStatoLavorativo)
        Me.TabAmministrazione.Controls.Add(Me.cbStatoLavorativo)
        Me.TabAmministrazione.Controls.Add(Me.lblGestione)
        Me.TabAmministrazione.Controls.Add(Me.cbGestione)
        Me.TabAmministrazione.Controls.Add(Me.lblStruttura)
        Me.TabAmministrazione.Controls.Add(Me.cbStruttura)
        Me.TabAmministrazione.Controls.Add(Me.GroupBox3)
        Me.TabAmministrazione.Controls.Add(Me.GroupBox4)
        Me.TabAmministrazione.Controls.Add(Me.GroupBox5)
        Me.TabAmministrazione.Controls.Add(Me.GroupBox6)
        Me.TabAmministrazione.Location = New System.Drawing.Point(4, 22)
        Me.TabAmministrazione.Name = "TabAmministrazione"
        Me.TabAmministrazione.Size = New System.Drawing.Size(736, 474)
        Me.TabAmministrazione.TabIndex = 0
        Me.TabAmministrazione.Text = "Amministrazione"
        '
        'lblProfessione
        '
        Me.lblProfessione.Location = New System.Drawing.Point(8, 8)
        Me.lblProfessione.Name = "lblProfessione"
        Me.lblProfessione.Size = New System.Drawing.Size(170, 16)
        Me.lblProfessione.Text = "Professione"
        '
        'cbProfessione
        '
        Me.cbProfessione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbProfessione.Location = New System.Drawing.Point(8, 24)
        Me.cbProfessione.Name = "cbProfessione"
        Me.cbProfessione.Size = New System.Drawing.Size(170, 21)
        Me.cbProfessione.TabIndex = 0
        '
        'lblStatoLavorativo
        '
        Me.lblStatoLavorativo.Location = New System.Drawing.Point(186, 8)
        Me.lblStatoLavorativo.Name = "lblStatoLavorativo"
        Me.lblStatoLavorativo.Size = New System.Drawing.Size(170, 16)
        Me.lblStatoLavorativo.Text = "Stato lavorativo"
        '
        'cbStatoLavorativo
        '
        Me.cbStatoLavorativo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbStatoLavorativo.Location = New System.Drawing.Point(186, 24)
        Me.cbStatoLavorativo.Name = "cbStatoLavorativo"
        Me.cbStatoLavorativo.Size = New System.Drawing.Size(170, 21)
        Me.cbStatoLavorativo.TabIndex = 1
        '
        'lblGestione
        '
        Me.lblGestione.Location = New System.Drawing.Point(364, 8)
        Me.lblGestione.Name = "lblGestione"
        Me.lblGestione.Size = New System.Drawing.Size(170, 16)
        Me.lblGestione.Text = "Gestione"
        '
        'cbGestione
        '
        Me.cbGestione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbGestione.Location = New System.Drawing.Point(364, 24)
        Me.cbGestione.Name = "cbGestione"
        Me.cbGestione.Size = New System.Drawing.Size(170, 21)
        Me.cbGestione.TabIndex = 2
        '
        'lblStruttura
        '
        Me.lblStruttura.Location = New System.Drawing.Point(542, 8)
        Me.lblStruttura.Name = "lblStruttura"
        Me.lblStruttura.Size = New System.Drawing.Size(186, 16)
        Me.lblStruttura.Text = "Struttura"
        '
        'cbStruttura
        '
        Me.cbStruttura.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbStruttura.Location = New System.Drawing.Point(542, 24)
        Me.cbStruttura.Name = "cbStruttura"
        Me.cbStruttura.Size = New System.Drawing.Size(186, 21)
        Me.cbStruttura.TabIndex = 3
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblNumPosizione)
        Me.GroupBox3.Controls.Add(Me.editNumPosizione)
        Me.GroupBox3.Controls.Add(Me.lblNumBadge)
        Me.GroupBox3.Controls.Add(Me.editNumBadge)
        Me.GroupBox3.Controls.Add(Me.editUserNameWeb)
        Me.GroupBox3.Controls.Add(Me.editPasswordWeb)
        Me.GroupBox3.Controls.Add(Me.btnGeneraAccountWeb)
        Me.GroupBox3.Controls.Add(Me.lnkAccountWeb)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 52)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(720, 64)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.Text = "Posizione, badge e account web (utente, password)"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblDataAssunzione)
        Me.GroupBox4.Controls.Add(Me.editDataAssunzione)
        Me.GroupBox4.Controls.Add(Me.lblDataPresaServizio)
        Me.GroupBox4.Controls.Add(Me.editDataPresaServizio)
        Me.GroupBox4.Controls.Add(Me.lblDataFineServizio)
        Me.GroupBox4.Controls.Add(Me.editDataFineServizio)
        Me.GroupBox4.Controls.Add(Me.cbMotivoFineServizio)
        Me.GroupBox4.Controls.Add(Me.lblServizio)
        Me.GroupBox4.Controls.Add(Me.cbServizio)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 122)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(720, 108)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.Text = "Servizio"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lblEnte)
        Me.GroupBox5.Controls.Add(Me.cbEnte)
        Me.GroupBox5.Controls.Add(Me.lblQualifica)
        Me.GroupBox5.Controls.Add(Me.cbQualificaUNI)
        Me.GroupBox5.Controls.Add(Me.cbQualificaREG)
        Me.GroupBox5.Controls.Add(Me.lblPesoQualifica)
        Me.GroupBox5.Controls.Add(Me.nudPesoQualifica)
        Me.GroupBox5.Controls.Add(Me.lblLivello)
        Me.GroupBox5.Controls.Add(Me.editLivello)
        Me.GroupBox5.Controls.Add(Me.chkApicale)
        Me.GroupBox5.Controls.Add(Me.lblApicale)
        Me.GroupBox5.Controls.Add(Me.cbApicale)
        Me.GroupBox5.Controls.Add(Me.chkCoordinatore)
        Me.GroupBox5.Controls.Add(Me.lblCoordinatore)
        Me.GroupBox5.Controls.Add(Me.cbCoordinatore)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 236)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(720, 132)
        Me.GroupBox5.TabIndex = 6
        Me.GroupBox5.Text = "Inquadramento"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.lblDataNascitaFiglio)
        Me.GroupBox6.Controls.Add(Me.editDataNascitaFiglio1)
        Me.GroupBox6.Controls.Add(Me.editDataNascitaFiglio2)
        Me.GroupBox6.Controls.Add(Me.editDataNascitaFiglio3)
        Me.GroupBox6.Controls.Add(Me.lblNote)
        Me.GroupBox6.Controls.Add(Me.editNote)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 374)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(720, 96)
        Me.GroupBox6.TabIndex = 7
        Me.GroupBox6.Text = "Altri dati"
        '
        'lblNumPosizione
        '
        Me.lblNumPosizione.Location = New System.Drawing.Point(8, 16)
        Me.lblNumPosizione.Name = "lblNumPosizione"
        Me.lblNumPosizione.Size = New System.Drawing.Size(100, 16)
        Me.lblNumPosizione.Text = "N. posizione"
        '
        'editNumPosizione
        '
        Me.editNumPosizione.Location = New System.Drawing.Point(8, 32)
        Me.editNumPosizione.Name = "editNumPosizione"
        Me.editNumPosizione.Size = New System.Drawing.Size(100, 20)
        Me.editNumPosizione.TabIndex = 0
        Me.editNumPosizione.MaxLength = 10
        '
        'lblNumBadge
        '
        Me.lblNumBadge.Location = New System.Drawing.Point(116, 16)
        Me.lblNumBadge.Name = "lblNumBadge"
        Me.lblNumBadge.Size = New System.Drawing.Size(120, 16)
        Me.lblNumBadge.Text = "N. badge"
        '
        'editNumBadge
        '
        Me.editNumBadge.Controls.Add(Me.editbtnNumBadge)
        Me.editNumBadge.Location = New System.Drawing.Point(116, 32)
        Me.editNumBadge.Name = "editNumBadge"
        Me.editNumBadge.Size = New System.Drawing.Size(120, 20)
        Me.editNumBadge.TabIndex = 1
        Me.editNumBadge.MaxLength = 10
        '
        'editUserNameWeb
        '
        Me.editUserNameWeb.Location = New System.Drawing.Point(260, 32)
        Me.editUserNameWeb.Name = "editUserNameWeb"
        Me.editUserNameWeb.Size = New System.Drawing.Size(140, 20)
        Me.editUserNameWeb.TabIndex = 2
        Me.editUserNameWeb.MaxLength = 16
        '
        'editPasswordWeb
        '
        Me.editPasswordWeb.Location = New System.Drawing.Point(404, 32)
        Me.editPasswordWeb.Name = "editPasswordWeb"
        Me.editPasswordWeb.Size = New System.Drawing.Size(100, 20)
        Me.editPasswordWeb.TabIndex = 3
        Me.editPasswordWeb.MaxLength = 10
        '
        'btnGeneraAccountWeb
        '
        Me.btnGeneraAccountWeb.Location = New System.Drawing.Point(510, 30)
        Me.btnGeneraAccountWeb.Name = "btnGeneraAccountWeb"
        Me.btnGeneraAccountWeb.Size = New System.Drawing.Size(110, 24)
        Me.btnGeneraAccountWeb.TabIndex = 4
        Me.btnGeneraAccountWeb.Text = "Genera account"
        '
        'lnkAccountWeb
        '
        Me.lnkAccountWeb.Location = New System.Drawing.Point(626, 35)
        Me.lnkAccountWeb.Name = "lnkAccountWeb"
        Me.lnkAccountWeb.Size = New System.Drawing.Size(90, 16)
        Me.lnkAccountWeb.TabIndex = 5
        Me.lnkAccountWeb.Text = "Invia per e-mail"
        '
        'editbtnNumBadge
        '
        Me.editbtnNumBadge.Name = "editbtnNumBadge"
        Me.editbtnNumBadge.Size = New System.Drawing.Size(20, 16)
        Me.editbtnNumBadge.TabIndex = 0
        '
        'lblDataAssunzione
        '
        Me.lblDataAssunzione.Location = New System.Drawing.Point(8, 16)
        Me.lblDataAssunzione.Name = "lblDataAssunzione"
        Me.lblDataAssunzione.Size = New System.Drawing.Size(110, 16)
        Me.lblDataAssunzione.Text = "Data assunzione"
        '
        'editDataAssunzione
        '
        Me.editDataAssunzione.Location = New System.Drawing.Point(8, 32)
        Me.editDataAssunzione.Name = "editDataAssunzione"
        Me.editDataAssunzione.Size = New System.Drawing.Size(80, 20)
        Me.editDataAssunzione.TabIndex = 0
        Me.editDataAssunzione.Mask = "##/##/####"
        '
        'lblDataPresaServizio
        '
        Me.lblDataPresaServizio.Location = New System.Drawing.Point(126, 16)
        Me.lblDataPresaServizio.Name = "lblDataPresaServizio"
        Me.lblDataPresaServizio.Size = New System.Drawing.Size(120, 16)
        Me.lblDataPresaServizio.Text = "Presa servizio"
        '
        'editDataPresaServizio
        '
        Me.editDataPresaServizio.Location = New System.Drawing.Point(126, 32)
        Me.editDataPresaServizio.Name = "editDataPresaServizio"
        Me.editDataPresaServizio.Size = New System.Drawing.Size(80, 20)
        Me.editDataPresaServizio.TabIndex = 1
        Me.editDataPresaServizio.Mask = "##/##/####"
        '
        'lblDataFineServizio
        '
        Me.lblDataFineServizio.Location = New System.Drawing.Point(254, 16)
        Me.lblDataFineServizio.Name = "lblDataFineServizio"
        Me.lblDataFineServizio.Size = New System.Drawing.Size(286, 16)
        Me.lblDataFineServizio.Text = "Fine servizio e motivo"
        '
        'editDataFineServizio
        '
        Me.editDataFineServizio.Location = New System.Drawing.Point(254, 32)
        Me.editDataFineServizio.Name = "editDataFineServizio"
        Me.editDataFineServizio.Size = New System.Drawing.Size(80, 20)
        Me.editDataFineServizio.TabIndex = 2
        Me.editDataFineServizio.Mask = "##/##/####"
        '
        'cbMotivoFineServizio
        '
        Me.cbMotivoFineServizio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMotivoFineServizio.Location = New System.Drawing.Point(340, 32)
        Me.cbMotivoFineServizio.Name = "cbMotivoFineServizio"
        Me.cbMotivoFineServizio.Size = New System.Drawing.Size(200, 21)
        Me.cbMotivoFineServizio.TabIndex = 3
        '
        'lblServizio
        '
        Me.lblServizio.Location = New System.Drawing.Point(8, 60)
        Me.lblServizio.Name = "lblServizio"
        Me.lblServizio.Size = New System.Drawing.Size(400, 16)
        Me.lblServizio.Text = "Servizio"
        '
        'cbServizio
        '
        Me.cbServizio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbServizio.Location = New System.Drawing.Point(8, 76)
        Me.cbServizio.Name = "cbServizio"
        Me.cbServizio.Size = New System.Drawing.Size(400, 21)
        Me.cbServizio.TabIndex = 4
        '
        'lblEnte
        '
        Me.lblEnte.Location = New System.Drawing.Point(8, 16)
        Me.lblEnte.Name = "lblEnte"
        Me.lblEnte.Size = New System.Drawing.Size(150, 16)
        Me.lblEnte.Text = "Ente"
        '
        'cbEnte
        '
        Me.cbEnte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEnte.Location = New System.Drawing.Point(8, 32)
        Me.cbEnte.Name = "cbEnte"
        Me.cbEnte.Size = New System.Drawing.Size(150, 21)
        Me.cbEnte.TabIndex = 0
        '
        'lblQualifica
        '
        Me.lblQualifica.Location = New System.Drawing.Point(166, 16)
        Me.lblQualifica.Name = "lblQualifica"
        Me.lblQualifica.Size = New System.Drawing.Size(546, 16)
        Me.lblQualifica.Text = "Qualifica (universitaria, regionale)"
        '
        'cbQualificaUNI
        '
        Me.cbQualificaUNI.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbQualificaUNI.Location = New System.Drawing.Point(166, 32)
        Me.cbQualificaUNI.Name = "cbQualificaUNI"
        Me.cbQualificaUNI.Size = New System.Drawing.Size(270, 21)
        Me.cbQualificaUNI.TabIndex = 1
        '
        'cbQualificaREG
        '
        Me.cbQualificaREG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbQualificaREG.Location = New System.Drawing.Point(442, 32)
        Me.cbQualificaREG.Name = "cbQualificaREG"
        Me.cbQualificaREG.Size = New System.Drawing.Size(270, 21)
        Me.cbQualificaREG.TabIndex = 2
        '
        'lblPesoQualifica
        '
        Me.lblPesoQualifica.Location = New System.Drawing.Point(8, 60)
        Me.lblPesoQualifica.Name = "lblPesoQualifica"
        Me.lblPesoQualifica.Size = New System.Drawing.Size(100, 16)
        Me.lblPesoQualifica.Text = "Peso qualifica"
        '
        'nudPesoQualifica
        '
        Me.nudPesoQualifica.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudPesoQualifica.Location = New System.Drawing.Point(8, 76)
        Me.nudPesoQualifica.Name = "nudPesoQualifica"
        Me.nudPesoQualifica.Size = New System.Drawing.Size(60, 20)
        Me.nudPesoQualifica.TabIndex = 3
        '
        'lblLivello
        '
        Me.lblLivello.Location = New System.Drawing.Point(116, 60)
        Me.lblLivello.Name = "lblLivello"
        Me.lblLivello.Size = New System.Drawing.Size(100, 16)
        Me.lblLivello.Text = "Livello"
        '
        'editLivello
        '
        Me.editLivello.Location = New System.Drawing.Point(116, 76)
        Me.editLivello.Name = "editLivello"
        Me.editLivello.Size = New System.Drawing.Size(100, 20)
        Me.editLivello.TabIndex = 4
        Me.editLivello.MaxLength = 10
        '
        'chkApicale
        '
        Me.chkApicale.Location = New System.Drawing.Point(8, 102)
        Me.chkApicale.Name = "chkApicale"
        Me.chkApicale.Size = New System.Drawing.Size(72, 20)
        Me.chkApicale.TabIndex = 5
        Me.chkApicale.Text = "Apicale"
        '
        'lblApicale
        '
        Me.lblApicale.Location = New System.Drawing.Point(82, 104)
        Me.lblApicale.Name = "lblApicale"
        Me.lblApicale.Size = New System.Drawing.Size(100, 16)
        Me.lblApicale.Text = "Apicale di rif."
        '
        'cbApicale
        '
        Me.cbApicale.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbApicale.Location = New System.Drawing.Point(184, 100)
        Me.cbApicale.Name = "cbApicale"
        Me.cbApicale.Size = New System.Drawing.Size(170, 21)
        Me.cbApicale.TabIndex = 6
        '
        'chkCoordinatore
        '
        Me.chkCoordinatore.Location = New System.Drawing.Point(364, 102)
        Me.chkCoordinatore.Name = "chkCoordinatore"
        Me.chkCoordinatore.Size = New System.Drawing.Size(96, 20)
        Me.chkCoordinatore.TabIndex = 7
        Me.chkCoordinatore.Text = "Coordinatore"
        '
        'lblCoordinatore
        '
        Me.lblCoordinatore.Location = New System.Drawing.Point(462, 104)
        Me.lblCoordinatore.Name = "lblCoordinatore"
        Me.lblCoordinatore.Size = New System.Drawing.Size(90, 16)
        Me.lblCoordinatore.Text = "Coord. di rif."
        '
        'cbCoordinatore
        '
        Me.cbCoordinatore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCoordinatore.Location = New System.Drawing.Point(554, 100)
        Me.cbCoordinatore.Name = "cbCoordinatore"
        Me.cbCoordinatore.Size = New System.Drawing.Size(158, 21)
        Me.cbCoordinatore.TabIndex = 8
        '
        'lblDataNascitaFiglio
        '
        Me.lblDataNascitaFiglio.Location = New System.Drawing.Point(8, 16)
        Me.lblDataNascitaFiglio.Name = "lblDataNascitaFiglio"
        Me.lblDataNascitaFiglio.Size = New System.Drawing.Size(260, 16)
        Me.lblDataNascitaFiglio.Text = "Data di nascita dei figli"
        '
        'editDataNascitaFiglio1
        '
        Me.editDataNascitaFiglio1.Location = New System.Drawing.Point(8, 32)
        Me.editDataNascitaFiglio1.Name = "editDataNascitaFiglio1"
        Me.editDataNascitaFiglio1.Size = New System.Drawing.Size(80, 20)
        Me.editDataNascitaFiglio1.TabIndex = 0
        Me.editDataNascitaFiglio1.Mask = "##/##/####"
        '
        'editDataNascitaFiglio2
        '
        Me.editDataNascitaFiglio2.Location = New System.Drawing.Point(94, 32)
        Me.editDataNascitaFiglio2.Name = "editDataNascitaFiglio2"
        Me.editDataNascitaFiglio2.Size = New System.Drawing.Size(80, 20)
        Me.editDataNascitaFiglio2.TabIndex = 1
        Me.editDataNascitaFiglio2.Mask = "##/##/####"
        '
        'editDataNascitaFiglio3
        '
        Me.editDataNascitaFiglio3.Location = New System.Drawing.Point(180, 32)
        Me.editDataNascitaFiglio3.Name = "editDataNascitaFiglio3"
        Me.editDataNascitaFiglio3.Size = New System.Drawing.Size(80, 20)
        Me.editDataNascitaFiglio3.TabIndex = 2
        Me.editDataNascitaFiglio3.Mask = "##/##/####"
        '
        'lblNote
        '
        Me.lblNote.Location = New System.Drawing.Point(276, 16)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(200, 16)
        Me.lblNote.Text = "Note"
        '
        'editNote
        '
        Me.editNote.Multiline = True
        Me.editNote.Location = New System.Drawing.Point(276, 32)
        Me.editNote.Name = "editNote"
        Me.editNote.Size = New System.Drawing.Size(436, 56)
        Me.editNote.TabIndex = 3
        Me.editNote.MaxLength = 100
        '
        'daD_Amministrazione
        '
        Me.daD_Amministrazione.DeleteCommand = Me.OleDbDeleteCommand1
        Me.daD_Amministrazione.InsertCommand = Me.OleDbInsertCommand1
        Me.daD_Amministrazione.SelectCommand = Me.OleDbSelectCommand1
        Me.daD_Amministrazione.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_Amministrazione", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDDipendente", "IDDipendente"), New System.Data.Common.DataColumnMapping("NumPosizione", "NumPosizione"), New System.Data.Common.DataColumnMapping("NumBadge", "NumBadge"), New System.Data.Common.DataColumnMapping("UserNameWeb", "UserNameWeb"), New System.Data.Common.DataColumnMapping("PasswordWeb", "PasswordWeb"), New System.Data.Common.DataColumnMapping("IDStatoLavorativo", "IDStatoLavorativo"), New System.Data.Common.DataColumnMapping("IDProfessione", "IDProfessione"), New System.Data.Common.DataColumnMapping("IDEnte", "IDEnte"), New System.Data.Common.DataColumnMapping("IDGestione", "IDGestione"), New System.Data.Common.DataColumnMapping("IDFineServizio", "IDFineServizio"), New System.Data.Common.DataColumnMapping("IDPesoQualifica", "IDPesoQualifica"), New System.Data.Common.DataColumnMapping("IDLivello", "IDLivello"), New System.Data.Common.DataColumnMapping("IDServizio", "IDServizio"), New System.Data.Common.DataColumnMapping("IDStruttura", "IDStruttura"), New System.Data.Common.DataColumnMapping("IDQualifica1", "IDQualifica1"), New System.Data.Common.DataColumnMapping("IDQualifica2", "IDQualifica2"), New System.Data.Common.DataColumnMapping("IDApicale", "IDApicale"), New System.Data.Common.DataColumnMapping("IDCoordinatore", "IDCoordinatore"), New System.Data.Common.DataColumnMapping("Apicale", "Apicale"), New System.Data.Common.DataColumnMapping("Coordinatore", "Coordinatore"), New System.Data.Common.DataColumnMapping("DataAssunzione", "DataAssunzione"), New System.Data.Common.DataColumnMapping("DataPresaServizio", "DataPresaServizio"), New System.Data.Common.DataColumnMapping("DataFineServizio", "DataFineServizio"), New System.Data.Common.DataColumnMapping("DataNascitaFiglio1", "DataNascitaFiglio1"), New System.Data.Common.DataColumnMapping("DataNascitaFiglio2", "DataNascitaFiglio2"), New System.Data.Common.DataColumnMapping("DataNascitaFiglio3", "DataNascitaFiglio3"), New System.Data.Common.DataColumnMapping("BadgeTastiAbilitati", "BadgeTastiAbilitati"), New System.Data.Common.DataColumnMapping("Note", "Note")})})
        Me.daD_Amministrazione.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM D_Amministrazione WHERE (ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.dcDBOverTime
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO D_Amministrazione(IDDipendente, NumPosizione, NumBadge, UserNameWeb," & _
        " PasswordWeb, IDStatoLavorativo, IDProfessione, IDEnte, IDGestione, IDFineServiz" & _
        "io, IDPesoQualifica, IDLivello, IDServizio, IDStruttura, IDQualifica1, IDQualifi" & _
        "ca2, IDApicale, IDCoordinatore, Apicale, Coordinatore, DataAssunzione, DataPresa" & _
        "Servizio, DataFineServizio, DataNascitaFiglio1, DataNascitaFiglio2, DataNascitaF" & _
        "iglio3, BadgeTastiAbilitati, [Note]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?," & _
        " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.dcDBOverTime
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("NumPosizione", System.Data.OleDb.OleDbType.VarWChar, 10, "NumPosizione"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("NumBadge", System.Data.OleDb.OleDbType.VarWChar, 10, "NumBadge"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("UserNameWeb", System.Data.OleDb.OleDbType.VarWChar, 16, "UserNameWeb"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PasswordWeb", System.Data.OleDb.OleDbType.VarWChar, 10, "PasswordWeb"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDStatoLavorativo", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDStatoLavorativo"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDProfessione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDProfessione"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDEnte", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDEnte"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDGestione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDGestione"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDFineServizio", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDFineServizio"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDPesoQualifica", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDPesoQualifica"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDLivello", System.Data.OleDb.OleDbType.VarWChar, 10, "IDLivello"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDServizio", System.Data.OleDb.OleDbType.[Integer], 0, "IDServizio"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDStruttura", System.Data.OleDb.OleDbType.[Integer], 0, "IDStruttura"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDQualifica1", System.Data.OleDb.OleDbType.[Integer], 0, "IDQualifica1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDQualifica2", System.Data.OleDb.OleDbType.[Integer], 0, "IDQualifica2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDApicale", System.Data.OleDb.OleDbType.[Integer], 0, "IDApicale"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDCoordinatore", System.Data.OleDb.OleDbType.[Integer], 0, "IDCoordinatore"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Apicale", System.Data.OleDb.OleDbType.[Boolean], 2, "Apicale"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Coordinatore", System.Data.OleDb.OleDbType.[Boolean], 2, "Coordinatore"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataAssunzione", System.Data.OleDb.OleDbType.DBDate, 0, "DataAssunzione"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataPresaServizio", System.Data.OleDb.OleDbType.DBDate, 0, "DataPresaServizio"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataFineServizio", System.Data.OleDb.OleDbType.DBDate, 0, "DataFineServizio"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataNascitaFiglio1", System.Data.OleDb.OleDbType.DBDate, 0, "DataNascitaFiglio1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataNascitaFiglio2", System.Data.OleDb.OleDbType.DBDate, 0, "DataNascitaFiglio2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataNascitaFiglio3", System.Data.OleDb.OleDbType.DBDate, 0, "DataNascitaFiglio3"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("BadgeTastiAbilitati", System.Data.OleDb.OleDbType.VarWChar, 9, "BadgeTastiAbilitati"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Note", System.Data.OleDb.OleDbType.VarWChar, 100, "Note"))
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT ID, IDDipendente, NumPosizione, NumBadge, UserNameWeb, PasswordWeb, IDSta" & _
        "toLavorativo, IDProfessione, IDEnte, IDGestione, IDFineServizio, IDPesoQualifica" & _
        ", IDLivello, IDServizio, IDStruttura, IDQualifica1, IDQualifica2, IDApicale, IDC" & _
        "oordinatore, Apicale, Coordinatore, DataAssunzione, DataPresaServizio, DataFineS" & _
        "ervizio, DataNascitaFiglio1, DataNascitaFiglio2, DataNascitaFiglio3, BadgeTastiA" & _
        "bilitati, [Note] FROM D_Amministrazione WHERE (IDDipendente = ?)"
        Me.OleDbSelectCommand1.Connection = Me.dcDBOverTime
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE D_Amministrazione SET IDDipendente = ?, NumPosizione = ?, NumBadge = ?, U" & _
        "serNameWeb = ?, PasswordWeb = ?, IDStatoLavorativo = ?, IDProfessione = ?, IDEnt" & _
        "e = ?, IDGestione = ?, IDFineServizio = ?, IDPesoQualifica = ?, IDLivello = ?, I" & _
        "DServizio = ?, IDStruttura = ?, IDQualifica1 = ?, IDQualifica2 = ?, IDApicale = " & _
        "?, IDCoordinatore = ?, Apicale = ?, Coordinatore = ?, DataAssunzione = ?, DataPr" & _
        "esaServizio = ?, DataFineServizio = ?, DataNascitaFiglio1 = ?, DataNascitaFiglio" & _
        "2 = ?, DataNascitaFiglio3 = ?, BadgeTastiAbilitati = ?, [Note] = ? WHERE (ID = ?" & _
        ")"
        Me.OleDbUpdateCommand1.Connection = Me.dcDBOverTime
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("NumPosizione", System.Data.OleDb.OleDbType.VarWChar, 10, "NumPosizione"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("NumBadge", System.Data.OleDb.OleDbType.VarWChar, 10, "NumBadge"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("UserNameWeb", System.Data.OleDb.OleDbType.VarWChar, 16, "UserNameWeb"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PasswordWeb", System.Data.OleDb.OleDbType.VarWChar, 10, "PasswordWeb"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDStatoLavorativo", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDStatoLavorativo"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDProfessione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDProfessione"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDEnte", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDEnte"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDGestione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDGestione"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDFineServizio", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDFineServizio"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDPesoQualifica", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDPesoQualifica"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDLivello", System.Data.OleDb.OleDbType.VarWChar, 10, "IDLivello"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDServizio", System.Data.OleDb.OleDbType.[Integer], 0, "IDServizio"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDStruttura", System.Data.OleDb.OleDbType.[Integer], 0, "IDStruttura"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDQualifica1", System.Data.OleDb.OleDbType.[Integer], 0, "IDQualifica1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDQualifica2", System.Data.OleDb.OleDbType.[Integer], 0, "IDQualifica2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDApicale", System.Data.OleDb.OleDbType.[Integer], 0, "IDApicale"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDCoordinatore", System.Data.OleDb.OleDbType.[Integer], 0, "IDCoordinatore"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Apicale", System.Data.OleDb.OleDbType.[Boolean], 2, "Apicale"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Coordinatore", System.Data.OleDb.OleDbType.[Boolean], 2, "Coordinatore"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataAssunzione", System.Data.OleDb.OleDbType.DBDate, 0, "DataAssunzione"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataPresaServizio", System.Data.OleDb.OleDbType.DBDate, 0, "DataPresaServizio"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataFineServizio", System.Data.OleDb.OleDbType.DBDate, 0, "DataFineServizio"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataNascitaFiglio1", System.Data.OleDb.OleDbType.DBDate, 0, "DataNascitaFiglio1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataNascitaFiglio2", System.Data.OleDb.OleDbType.DBDate, 0, "DataNascitaFiglio2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataNascitaFiglio3", System.Data.OleDb.OleDbType.DBDate, 0, "DataNascitaFiglio3"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("BadgeTastiAbilitati", System.Data.OleDb.OleDbType.VarWChar, 9, "BadgeTastiAbilitati"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Note", System.Data.OleDb.OleDbType.VarWChar, 100, "Note"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'FrmDipAmministrazione
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.Controls.Add(Me.lblNavLocation)
        Me.Controls.Add(Me.tbForm)
        Me.Controls.Add(Me.lblIDDipendente)
        Me.Controls.Add(Me.editIDDipendente)
        Me.Controls.Add(Me.editDatiDipendente)
        Me.Controls.Add(Me.editID)
        Me.Controls.Add(Me.TabContenitore)
        Me.ClientSize = New System.Drawing.Size(760, 570)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "FrmDipAmministrazione"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dati amministrativi"
        CType(Me.nudPesoQualifica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsD_Amministrazione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabContenitore.ResumeLayout(False)
        Me.TabAmministrazione.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
