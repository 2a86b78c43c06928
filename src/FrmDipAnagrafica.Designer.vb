Partial Class FrmDipAnagrafica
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
    Friend WithEvents TabAnagrafica As System.Windows.Forms.TabPage
    Friend WithEvents dcDBOverTime As System.Data.OleDb.OleDbConnection
    Friend WithEvents daD_Anagrafica As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dsD_Anagrafica As Global.OverTime.NET.dsD_Anagrafica
    Friend WithEvents lblCognome As System.Windows.Forms.Label
    Friend WithEvents editCognome As System.Windows.Forms.TextBox
    Friend WithEvents lblNome As System.Windows.Forms.Label
    Friend WithEvents editNome As System.Windows.Forms.TextBox
    Friend WithEvents lblSesso As System.Windows.Forms.Label
    Friend WithEvents lblDataNascita As System.Windows.Forms.Label
    Friend WithEvents lblEta As System.Windows.Forms.Label
    Friend WithEvents editEta As System.Windows.Forms.TextBox
    Friend WithEvents editComuneNascita As System.Windows.Forms.TextBox
    Friend WithEvents lblProvinciaNascita As System.Windows.Forms.Label
    Friend WithEvents editProvinciaNascita As System.Windows.Forms.TextBox
    Friend WithEvents lblCodiceFiscale As System.Windows.Forms.Label
    Friend WithEvents lblCittadinanza As System.Windows.Forms.Label
    Friend WithEvents editCittadinanza As System.Windows.Forms.TextBox
    Friend WithEvents lblStatoCivile As System.Windows.Forms.Label
    Friend WithEvents cbStatoCivile As System.Windows.Forms.ComboBox
    Friend WithEvents cbTitoloStudio As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblIndirizzo As System.Windows.Forms.Label
    Friend WithEvents editIndirizzo As System.Windows.Forms.TextBox
    Friend WithEvents lblCAP As System.Windows.Forms.Label
    Friend WithEvents lblCitta As System.Windows.Forms.Label
    Friend WithEvents editCitta As System.Windows.Forms.TextBox
    Friend WithEvents lblProvincia As System.Windows.Forms.Label
    Friend WithEvents editProvincia As System.Windows.Forms.TextBox
    Friend WithEvents editTelefono1 As System.Windows.Forms.TextBox
    Friend WithEvents editTelefono2 As System.Windows.Forms.TextBox
    Friend WithEvents editTelefono3 As System.Windows.Forms.TextBox
    Friend WithEvents lblEMail As System.Windows.Forms.Label
    Friend WithEvents editEmail As System.Windows.Forms.TextBox
    Friend WithEvents lnkEMail As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblMedicoBase As System.Windows.Forms.Label
    Friend WithEvents editMedicoBase As System.Windows.Forms.TextBox
    Friend WithEvents lblCodMedicoBase As System.Windows.Forms.Label
    Friend WithEvents editCodMedicoBase As System.Windows.Forms.TextBox
    Friend WithEvents lblRegione As System.Windows.Forms.Label
    Friend WithEvents editASL As System.Windows.Forms.TextBox
    Friend WithEvents cbRegione As System.Windows.Forms.ComboBox
    Friend WithEvents lblTesseraRegionale As System.Windows.Forms.Label
    Friend WithEvents editTesseraRegionale As System.Windows.Forms.TextBox
    Friend WithEvents cbSesso As System.Windows.Forms.ComboBox
    Friend WithEvents lblASL As System.Windows.Forms.Label
    Friend WithEvents lblTitoloStudio As System.Windows.Forms.Label
    Friend WithEvents lblComuneNascita As System.Windows.Forms.Label
    Friend WithEvents cbTitolo As System.Windows.Forms.ComboBox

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
        Me.dcDBOverTime = New System.Data.OleDb.OleDbConnection()
        Me.dcDBOverTimeLog = New System.Data.OleDb.OleDbConnection()
        Me.daD_Anagrafica = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.dsD_Anagrafica = New Global.OverTime.NET.dsD_Anagrafica()
        Me.lblIDDipendente = New System.Windows.Forms.Label()
        Me.editIDDipendente = New System.Windows.Forms.TextBox()
        Me.TabContenitore = New System.Windows.Forms.TabControl()
        Me.TabAnagrafica = New System.Windows.Forms.TabPage()
        Me.btnAmministrazione = New System.Windows.Forms.Button()
        Me.btnOrarioLavoro = New System.Windows.Forms.Button()
        Me.btnContatori = New System.Windows.Forms.Button()
        Me.btnCartellino = New System.Windows.Forms.Button()
        Me.btnStampe = New System.Windows.Forms.Button()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.btnTrasferimenti = New System.Windows.Forms.Button()
        Me.lblCognome = New System.Windows.Forms.Label()
        Me.cbTitolo = New System.Windows.Forms.ComboBox()
        Me.editCognome = New System.Windows.Forms.TextBox()
        Me.lblNome = New System.Windows.Forms.Label()
        Me.editNome = New System.Windows.Forms.TextBox()
        Me.lblSesso = New System.Windows.Forms.Label()
        Me.cbSesso = New System.Windows.Forms.ComboBox()
        Me.lblDataNascita = New System.Windows.Forms.Label()
        Me.editDataNascita = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.lblEta = New System.Windows.Forms.Label()
        Me.editEta = New System.Windows.Forms.TextBox()
        Me.lblComuneNascita = New System.Windows.Forms.Label()
        Me.editComuneNascita = New System.Windows.Forms.TextBox()
        Me.lblProvinciaNascita = New System.Windows.Forms.Label()
        Me.editProvinciaNascita = New System.Windows.Forms.TextBox()
        Me.lblCodiceFiscale = New System.Windows.Forms.Label()
        Me.editCodiceFiscale = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.lblCittadinanza = New System.Windows.Forms.Label()
        Me.editCittadinanza = New System.Windows.Forms.TextBox()
        Me.lblStatoCivile = New System.Windows.Forms.Label()
        Me.cbStatoCivile = New System.Windows.Forms.ComboBox()
        Me.lblTitoloStudio = New System.Windows.Forms.Label()
        Me.cbTitoloStudio = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblIndirizzo = New System.Windows.Forms.Label()
        Me.editIndirizzo = New System.Windows.Forms.TextBox()
        Me.lblCAP = New System.Windows.Forms.Label()
        Me.editCAP = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.lblCitta = New System.Windows.Forms.Label()
        Me.editCitta = New System.Windows.Forms.TextBox()
        Me.lblProvincia = New System.Windows.Forms.Label()
        Me.editProvincia = New System.Windows.Forms.TextBox()
        Me.lblRecapitiTelefoni = New System.Windows.Forms.Label()
        Me.editTelefono1 = New System.Windows.Forms.TextBox()
        Me.editTelefono2 = New System.Windows.Forms.TextBox()
        Me.editTelefono3 = New System.Windows.Forms.TextBox()
        Me.lblEMail = New System.Windows.Forms.Label()
        Me.editEmail = New System.Windows.Forms.TextBox()
        Me.lnkEMail = New System.Windows.Forms.LinkLabel()
        Me.lblTesseraRegionale = New System.Windows.Forms.Label()
        Me.editTesseraRegionale = New System.Windows.Forms.TextBox()
        Me.lblMedicoBase = New System.Windows.Forms.Label()
        Me.editMedicoBase = New System.Windows.Forms.TextBox()
        Me.lblCodMedicoBase = New System.Windows.Forms.Label()
        Me.editCodMedicoBase = New System.Windows.Forms.TextBox()
        Me.lblRegione = New System.Windows.Forms.Label()
        Me.cbRegione = New System.Windows.Forms.ComboBox()
        Me.lblASL = New System.Windows.Forms.Label()
        Me.editASL = New System.Windows.Forms.TextBox()
        Me.TabContenitore.SuspendLayout()
        Me.TabAnagrafica.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dsD_Anagrafica, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.lblIDDipendente.Location = New System.Drawing.Point(616, 40)
        Me.lblIDDipendente.Name = "lblIDDipendente"
        Me.lblIDDipendente.Size = New System.Drawing.Size(40, 16)
        Me.lblIDDipendente.Text = "ID"
        '
        'editIDDipendente
        '
        Me.editIDDipendente.Location = New System.Drawing.Point(656, 38)
        Me.editIDDipendente.Name = "editIDDipendente"
        Me.editIDDipendente.Size = New System.Drawing.Size(96, 20)
        Me.editIDDipendente.TabIndex = 3
        Me.editIDDipendente.ReadOnly = True
        Me.editIDDipendente.TabStop = False
        '
        'TabContenitore
        '
        Me.TabContenitore.Controls.Add(Me.TabAnagrafica)
        Me.TabContenitore.Location = New System.Drawing.Point(8, 36)
        Me.TabContenitore.Name = "TabContenitore"
        Me.TabContenitore.Size = New System.Drawing.Size(600, 424)
        Me.TabContenitore.TabIndex = 2
        Me.TabContenitore.SelectedIndex = 0
        '
        'TabAnagrafica
        '
        Me.TabAnagrafica.Controls.Add(Me.lblCognome)
        Me.TabAnagrafica.Controls.Add(Me.cbTitolo)
        Me.TabAnagrafica.Controls.Add(Me.editCognome)
        Me.TabAnagrafica.Controls.Add(Me.lblNome)
        Me.TabAnagrafica.Controls.Add(Me.editNome)
        Me.TabAnagrafica.Controls.Add(Me.lblSesso)
        Me.TabAnagrafica.Controls.Add(Me.cbSesso)
        Me.TabAnagrafica.Controls.Add(Me.lblDataNascita)
        Me.TabAnagrafica.Controls.Add(Me.editDataNascita)
        Me.TabAnagrafica.Controls.Add(Me.lblEta)
        Me.TabAnagrafica.Controls.Add(Me.editEta)
        Me.TabAnagrafica.Controls.Add(Me.lblComuneNascita)
        Me.TabAnagrafica.Controls.Add(Me.editComuneNascita)
        Me.TabAnagrafica.Controls.Add(Me.lblProvinciaNascita)
        Me.TabAnagrafica.Controls.Add(Me.editProvinciaNascita)
        Me.TabAnagrafica.Controls.Add(Me.lblCodiceFiscale)
        Me.TabAnagrafica.Controls.Add(Me.editCodiceFiscale)
        Me.TabAnagrafica.Controls.Add(Me.lblCittadinanza)
        Me.TabAnagrafica.Controls.Add(Me.editCittadinanza)
        Me.TabAnagrafica.Controls.Add(Me.lblStatoCivile)
        Me.TabAnagrafica.Controls.Add(Me.cbStatoCivile)
        Me.TabAnagrafica.Controls.Add(Me.lblTitoloStudio)
        Me.TabAnagrafica.Controls.Add(Me.cbTitoloStudio)
        Me.TabAnagrafica.Controls.Add(Me.GroupBox1)
        Me.TabAnagrafica.Controls.Add(Me.GroupBox3)
        Me.TabAnagrafica.Controls.Add(Me.GroupBox2)
        Me.TabAnagrafica.Location = New System.Drawing.Point(4, 22)
        Me.TabAnagrafica.Name = "TabAnagrafica"
        Me.TabAnagrafica.Size = New System.Drawing.Size(592, 398)
        Me.TabAnagrafica.TabIndex = 0
        Me.TabAnagrafica.Text = "Anagrafica"
        '
        'btnAmministrazione
        '
        Me.btnAmministrazione.Location = New System.Drawing.Point(616, 72)
        Me.btnAmministrazione.Name = "btnAmministrazione"
        Me.btnAmministrazione.Size = New System.Drawing.Size(136, 26)
        Me.btnAmministrazione.TabIndex = 5
        Me.btnAmministrazione.Text = "Dati amministrativi"
        '
        'btnOrarioLavoro
        '
        Me.btnOrarioLavoro.Location = New System.Drawing.Point(616, 104)
        Me.btnOrarioLavoro.Name = "btnOrarioLavoro"
        Me.btnOrarioLavoro.Size = New System.Drawing.Size(136, 26)
        Me.btnOrarioLavoro.TabIndex = 6
        Me.btnOrarioLavoro.Text = "Orario di lavoro"
        '
        'btnContatori
        '
        Me.btnContatori.Location = New System.Drawing.Point(616, 136)
        Me.btnContatori.Name = "btnContatori"
        Me.btnContatori.Size = New System.Drawing.Size(136, 26)
        Me.btnContatori.TabIndex = 7
        Me.btnContatori.Text = "Contatori"
        '
        'btnCartellino
        '
        Me.btnCartellino.Location = New System.Drawing.Point(616, 168)
        Me.btnCartellino.Name = "btnCartellino"
        Me.btnCartellino.Size = New System.Drawing.Size(136, 26)
        Me.btnCartellino.TabIndex = 8
        Me.btnCartellino.Text = "Cartellino"
        '
        'btnStampe
        '
        Me.btnStampe.Location = New System.Drawing.Point(616, 200)
        Me.btnStampe.Name = "btnStampe"
        Me.btnStampe.Size = New System.Drawing.Size(136, 26)
        Me.btnStampe.TabIndex = 9
        Me.btnStampe.Text = "Stampe"
        '
        'btnExport
        '
        Me.btnExport.Location = New System.Drawing.Point(616, 232)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(136, 26)
        Me.btnExport.TabIndex = 10
        Me.btnExport.Text = "Export"
        '
        'btnTrasferimenti
        '
        Me.btnTrasferimenti.Location = New System.Drawing.Point(616, 264)
        Me.btnTrasferimenti.Name = "btnTrasferimenti"
        Me.btnTrasferimenti.Size = New System.Drawing.Size(136, 26)
        Me.btnTrasferimenti.TabIndex = 11
        Me.btnTrasferimenti.Text = "Trasferimenti"
        '
        'lblCognome
        '
        Me.lblCognome.Location = New System.Drawing.Point(8, 8)
        Me.lblCognome.Name = "lblCognome"
        Me.lblCognome.Size = New System.Drawing.Size(276, 16)
        Me.lblCognome.Text = "Titolo e cognome"
        '
        'cbTitolo
        '
        Me.cbTitolo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTitolo.Items.AddRange(New Object() {"Sig.", "Sig.ra", "Dott.", "Dott.ssa", "Prof.", "Prof.ssa"})
        Me.cbTitolo.Location = New System.Drawing.Point(8, 24)
        Me.cbTitolo.Name = "cbTitolo"
        Me.cbTitolo.Size = New System.Drawing.Size(72, 21)
        Me.cbTitolo.TabIndex = 0
        '
        'editCognome
        '
        Me.editCognome.Location = New System.Drawing.Point(84, 24)
        Me.editCognome.Name = "editCognome"
        Me.editCognome.Size = New System.Drawing.Size(200, 20)
        Me.editCognome.TabIndex = 1
        Me.editCognome.MaxLength = 30
        '
        'lblNome
        '
        Me.lblNome.Location = New System.Drawing.Point(292, 8)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(200, 16)
        Me.lblNome.Text = "Nome"
        '
        'editNome
        '
        Me.editNome.Location = New System.Drawing.Point(292, 24)
        Me.editNome.Name = "editNome"
        Me.editNome.Size = New System.Drawing.Size(200, 20)
        Me.editNome.TabIndex = 2
        Me.editNome.MaxLength = 30
        '
        'lblSesso
        '
        Me.lblSesso.Location = New System.Drawing.Point(8, 52)
        Me.lblSesso.Name = "lblSesso"
        Me.lblSesso.Size = New System.Drawing.Size(50, 16)
        Me.lblSesso.Text = "Sesso"
        '
        'cbSesso
        '
        Me.cbSesso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSesso.Items.AddRange(New Object() {"M", "F"})
        Me.cbSesso.Location = New System.Drawing.Point(8, 68)
        Me.cbSesso.Name = "cbSesso"
        Me.cbSesso.Size = New System.Drawing.Size(50, 21)
        Me.cbSesso.TabIndex = 3
        '
        'lblDataNascita
        '
        Me.lblDataNascita.Location = New System.Drawing.Point(66, 52)
        Me.lblDataNascita.Name = "lblDataNascita"
        Me.lblDataNascita.Size = New System.Drawing.Size(84, 16)
        Me.lblDataNascita.Text = "Data di nascita"
        '
        'editDataNascita
        '
        Me.editDataNascita.Location = New System.Drawing.Point(66, 68)
        Me.editDataNascita.Name = "editDataNascita"
        Me.editDataNascita.Size = New System.Drawing.Size(80, 20)
        Me.editDataNascita.TabIndex = 4
        Me.editDataNascita.Mask = "##/##/####"
        '
        'lblEta
        '
        Me.lblEta.Location = New System.Drawing.Point(154, 52)
        Me.lblEta.Name = "lblEta"
        Me.lblEta.Size = New System.Drawing.Size(40, 16)
        Me.lblEta.Text = "Età"
        '
        'editEta
        '
        Me.editEta.Location = New System.Drawing.Point(154, 68)
        Me.editEta.Name = "editEta"
        Me.editEta.Size = New System.Drawing.Size(40, 20)
        Me.editEta.TabIndex = 5
        Me.editEta.ReadOnly = True
        Me.editEta.TabStop = False
        '
        'lblComuneNascita
        '
        Me.lblComuneNascita.Location = New System.Drawing.Point(202, 52)
        Me.lblComuneNascita.Name = "lblComuneNascita"
        Me.lblComuneNascita.Size = New System.Drawing.Size(200, 16)
        Me.lblComuneNascita.Text = "Comune di nascita"
        '
        'editComuneNascita
        '
        Me.editComuneNascita.Location = New System.Drawing.Point(202, 68)
        Me.editComuneNascita.Name = "editComuneNascita"
        Me.editComuneNascita.Size = New System.Drawing.Size(200, 20)
        Me.editComuneNascita.TabIndex = 6
        Me.editComuneNascita.MaxLength = 30
        '
        'lblProvinciaNascita
        '
        Me.lblProvinciaNascita.Location = New System.Drawing.Point(410, 52)
        Me.lblProvinciaNascita.Name = "lblProvinciaNascita"
        Me.lblProvinciaNascita.Size = New System.Drawing.Size(60, 16)
        Me.lblProvinciaNascita.Text = "Prov."
        '
        'editProvinciaNascita
        '
        Me.editProvinciaNascita.Location = New System.Drawing.Point(410, 68)
        Me.editProvinciaNascita.Name = "editProvinciaNascita"
        Me.editProvinciaNascita.Size = New System.Drawing.Size(40, 20)
        Me.editProvinciaNascita.TabIndex = 7
        Me.editProvinciaNascita.MaxLength = 2
        '
        'lblCodiceFiscale
        '
        Me.lblCodiceFiscale.Location = New System.Drawing.Point(8, 96)
        Me.lblCodiceFiscale.Name = "lblCodiceFiscale"
        Me.lblCodiceFiscale.Size = New System.Drawing.Size(150, 16)
        Me.lblCodiceFiscale.Text = "Codice fiscale"
        '
        'editCodiceFiscale
        '
        Me.editCodiceFiscale.Location = New System.Drawing.Point(8, 112)
        Me.editCodiceFiscale.Name = "editCodiceFiscale"
        Me.editCodiceFiscale.Size = New System.Drawing.Size(150, 20)
        Me.editCodiceFiscale.TabIndex = 8
        Me.editCodiceFiscale.MaxLength = 16
        '
        'lblCittadinanza
        '
        Me.lblCittadinanza.Location = New System.Drawing.Point(166, 96)
        Me.lblCittadinanza.Name = "lblCittadinanza"
        Me.lblCittadinanza.Size = New System.Drawing.Size(120, 16)
        Me.lblCittadinanza.Text = "Cittadinanza"
        '
        'editCittadinanza
        '
        Me.editCittadinanza.Location = New System.Drawing.Point(166, 112)
        Me.editCittadinanza.Name = "editCittadinanza"
        Me.editCittadinanza.Size = New System.Drawing.Size(120, 20)
        Me.editCittadinanza.TabIndex = 9
        Me.editCittadinanza.MaxLength = 30
        '
        'lblStatoCivile
        '
        Me.lblStatoCivile.Location = New System.Drawing.Point(294, 96)
        Me.lblStatoCivile.Name = "lblStatoCivile"
        Me.lblStatoCivile.Size = New System.Drawing.Size(130, 16)
        Me.lblStatoCivile.Text = "Stato civile"
        '
        'cbStatoCivile
        '
        Me.cbStatoCivile.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbStatoCivile.Location = New System.Drawing.Point(294, 112)
        Me.cbStatoCivile.Name = "cbStatoCivile"
        Me.cbStatoCivile.Size = New System.Drawing.Size(130, 21)
        Me.cbStatoCivile.TabIndex = 10
        '
        'lblTitoloStudio
        '
        Me.lblTitoloStudio.Location = New System.Drawing.Point(432, 96)
        Me.lblTitoloStudio.Name = "lblTitoloStudio"
        Me.lblTitoloStudio.Size = New System.Drawing.Size(150, 16)
        Me.lblTitoloStudio.Text = "Titolo di studio"
        '
        'cbTitoloStudio
        '
        Me.cbTitoloStudio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTitoloStudio.Location = New System.Drawing.Point(432, 112)
        Me.cbTitoloStudio.Name = "cbTitoloStudio"
        Me.cbTitoloStudio.Size = New System.Drawing.Size(150, 21)
        Me.cbTitoloStudio.TabIndex = 11
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblIndirizzo)
        Me.GroupBox1.Controls.Add(Me.editIndirizzo)
        Me.GroupBox1.Controls.Add(Me.lblCAP)
        Me.GroupBox1.Controls.Add(Me.editCAP)
        Me.GroupBox1.Controls.Add(Me.lblCitta)
        Me.GroupBox1.Controls.Add(Me.editCitta)
        Me.GroupBox1.Controls.Add(Me.lblProvincia)
        Me.GroupBox1.Controls.Add(Me.editProvincia)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 140)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(576, 64)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.Text = "Residenza"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblRecapitiTelefoni)
        Me.GroupBox3.Controls.Add(Me.editTelefono1)
        Me.GroupBox3.Controls.Add(Me.editTelefono2)
        Me.GroupBox3.Controls.Add(Me.editTelefono3)
        Me.GroupBox3.Controls.Add(Me.lblEMail)
        Me.GroupBox3.Controls.Add(Me.editEmail)
        Me.GroupBox3.Controls.Add(Me.lnkEMail)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 210)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(576, 64)
        Me.GroupBox3.TabIndex = 13
        Me.GroupBox3.Text = "Recapiti"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblTesseraRegionale)
        Me.GroupBox2.Controls.Add(Me.editTesseraRegionale)
        Me.GroupBox2.Controls.Add(Me.lblMedicoBase)
        Me.GroupBox2.Controls.Add(Me.editMedicoBase)
        Me.GroupBox2.Controls.Add(Me.lblCodMedicoBase)
        Me.GroupBox2.Controls.Add(Me.editCodMedicoBase)
        Me.GroupBox2.Controls.Add(Me.lblRegione)
        Me.GroupBox2.Controls.Add(Me.cbRegione)
        Me.GroupBox2.Controls.Add(Me.lblASL)
        Me.GroupBox2.Controls.Add(Me.editASL)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 280)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(576, 108)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.Text = "Dati sanitari"
        '
        'lblIndirizzo
        '
        Me.lblIndirizzo.Location = New System.Drawing.Point(8, 16)
        Me.lblIndirizzo.Name = "lblIndirizzo"
        Me.lblIndirizzo.Size = New System.Drawing.Size(250, 16)
        Me.lblIndirizzo.Text = "Indirizzo"
        '
        'editIndirizzo
        '
        Me.editIndirizzo.Location = New System.Drawing.Point(8, 32)
        Me.editIndirizzo.Name = "editIndirizzo"
        Me.editIndirizzo.Size = New System.Drawing.Size(250, 20)
        Me.editIndirizzo.TabIndex = 0
        Me.editIndirizzo.MaxLength = 50
        '
        'lblCAP
        '
        Me.lblCAP.Location = New System.Drawing.Point(266, 16)
        Me.lblCAP.Name = "lblCAP"
        Me.lblCAP.Size = New System.Drawing.Size(50, 16)
        Me.lblCAP.Text = "CAP"
        '
        'editCAP
        '
        Me.editCAP.Location = New System.Drawing.Point(266, 32)
        Me.editCAP.Name = "editCAP"
        Me.editCAP.Size = New System.Drawing.Size(50, 20)
        Me.editCAP.TabIndex = 1
        Me.editCAP.MaxLength = 5
        '
        'lblCitta
        '
        Me.lblCitta.Location = New System.Drawing.Point(324, 16)
        Me.lblCitta.Name = "lblCitta"
        Me.lblCitta.Size = New System.Drawing.Size(180, 16)
        Me.lblCitta.Text = "Città"
        '
        'editCitta
        '
        Me.editCitta.Location = New System.Drawing.Point(324, 32)
        Me.editCitta.Name = "editCitta"
        Me.editCitta.Size = New System.Drawing.Size(180, 20)
        Me.editCitta.TabIndex = 2
        Me.editCitta.MaxLength = 30
        '
        'lblProvincia
        '
        Me.lblProvincia.Location = New System.Drawing.Point(512, 16)
        Me.lblProvincia.Name = "lblProvincia"
        Me.lblProvincia.Size = New System.Drawing.Size(56, 16)
        Me.lblProvincia.Text = "Prov."
        '
        'editProvincia
        '
        Me.editProvincia.Location = New System.Drawing.Point(512, 32)
        Me.editProvincia.Name = "editProvincia"
        Me.editProvincia.Size = New System.Drawing.Size(40, 20)
        Me.editProvincia.TabIndex = 3
        Me.editProvincia.MaxLength = 2
        '
        'lblRecapitiTelefoni
        '
        Me.lblRecapitiTelefoni.Location = New System.Drawing.Point(8, 16)
        Me.lblRecapitiTelefoni.Name = "lblRecapitiTelefoni"
        Me.lblRecapitiTelefoni.Size = New System.Drawing.Size(308, 16)
        Me.lblRecapitiTelefoni.Text = "Telefoni"
        '
        'editTelefono1
        '
        Me.editTelefono1.Location = New System.Drawing.Point(8, 32)
        Me.editTelefono1.Name = "editTelefono1"
        Me.editTelefono1.Size = New System.Drawing.Size(100, 20)
        Me.editTelefono1.TabIndex = 0
        Me.editTelefono1.MaxLength = 15
        '
        'editTelefono2
        '
        Me.editTelefono2.Location = New System.Drawing.Point(112, 32)
        Me.editTelefono2.Name = "editTelefono2"
        Me.editTelefono2.Size = New System.Drawing.Size(100, 20)
        Me.editTelefono2.TabIndex = 1
        Me.editTelefono2.MaxLength = 15
        '
        'editTelefono3
        '
        Me.editTelefono3.Location = New System.Drawing.Point(216, 32)
        Me.editTelefono3.Name = "editTelefono3"
        Me.editTelefono3.Size = New System.Drawing.Size(100, 20)
        Me.editTelefono3.TabIndex = 2
        Me.editTelefono3.MaxLength = 15
        '
        'lblEMail
        '
        Me.lblEMail.Location = New System.Drawing.Point(324, 16)
        Me.lblEMail.Name = "lblEMail"
        Me.lblEMail.Size = New System.Drawing.Size(190, 16)
        Me.lblEMail.Text = "E-mail"
        '
        'editEmail
        '
        Me.editEmail.Location = New System.Drawing.Point(324, 32)
        Me.editEmail.Name = "editEmail"
        Me.editEmail.Size = New System.Drawing.Size(190, 20)
        Me.editEmail.TabIndex = 3
        Me.editEmail.MaxLength = 50
        '
        'lnkEMail
        '
        Me.lnkEMail.Location = New System.Drawing.Point(520, 35)
        Me.lnkEMail.Name = "lnkEMail"
        Me.lnkEMail.Size = New System.Drawing.Size(50, 16)
        Me.lnkEMail.TabIndex = 4
        Me.lnkEMail.Text = "Scrivi"
        '
        'lblTesseraRegionale
        '
        Me.lblTesseraRegionale.Location = New System.Drawing.Point(8, 16)
        Me.lblTesseraRegionale.Name = "lblTesseraRegionale"
        Me.lblTesseraRegionale.Size = New System.Drawing.Size(140, 16)
        Me.lblTesseraRegionale.Text = "Tessera regionale"
        '
        'editTesseraRegionale
        '
        Me.editTesseraRegionale.Location = New System.Drawing.Point(8, 32)
        Me.editTesseraRegionale.Name = "editTesseraRegionale"
        Me.editTesseraRegionale.Size = New System.Drawing.Size(140, 20)
        Me.editTesseraRegionale.TabIndex = 0
        Me.editTesseraRegionale.MaxLength = 20
        '
        'lblMedicoBase
        '
        Me.lblMedicoBase.Location = New System.Drawing.Point(156, 16)
        Me.lblMedicoBase.Name = "lblMedicoBase"
        Me.lblMedicoBase.Size = New System.Drawing.Size(200, 16)
        Me.lblMedicoBase.Text = "Medico di base"
        '
        'editMedicoBase
        '
        Me.editMedicoBase.Location = New System.Drawing.Point(156, 32)
        Me.editMedicoBase.Name = "editMedicoBase"
        Me.editMedicoBase.Size = New System.Drawing.Size(200, 20)
        Me.editMedicoBase.TabIndex = 1
        Me.editMedicoBase.MaxLength = 30
        '
        'lblCodMedicoBase
        '
        Me.lblCodMedicoBase.Location = New System.Drawing.Point(364, 16)
        Me.lblCodMedicoBase.Name = "lblCodMedicoBase"
        Me.lblCodMedicoBase.Size = New System.Drawing.Size(100, 16)
        Me.lblCodMedicoBase.Text = "Cod. medico"
        '
        'editCodMedicoBase
        '
        Me.editCodMedicoBase.Location = New System.Drawing.Point(364, 32)
        Me.editCodMedicoBase.Name = "editCodMedicoBase"
        Me.editCodMedicoBase.Size = New System.Drawing.Size(100, 20)
        Me.editCodMedicoBase.TabIndex = 2
        Me.editCodMedicoBase.MaxLength = 10
        '
        'lblRegione
        '
        Me.lblRegione.Location = New System.Drawing.Point(8, 60)
        Me.lblRegione.Name = "lblRegione"
        Me.lblRegione.Size = New System.Drawing.Size(180, 16)
        Me.lblRegione.Text = "Regione"
        '
        'cbRegione
        '
        Me.cbRegione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRegione.Location = New System.Drawing.Point(8, 76)
        Me.cbRegione.Name = "cbRegione"
        Me.cbRegione.Size = New System.Drawing.Size(180, 21)
        Me.cbRegione.TabIndex = 3
        '
        'lblASL
        '
        Me.lblASL.Location = New System.Drawing.Point(196, 60)
        Me.lblASL.Name = "lblASL"
        Me.lblASL.Size = New System.Drawing.Size(100, 16)
        Me.lblASL.Text = "ASL"
        '
        'editASL
        '
        Me.editASL.Location = New System.Drawing.Point(196, 76)
        Me.editASL.Name = "editASL"
        Me.editASL.Size = New System.Drawing.Size(100, 20)
        Me.editASL.TabIndex = 4
        Me.editASL.MaxLength = 10
        '
        'daD_Anagrafica
        '
        Me.daD_Anagrafica.DeleteCommand = Me.OleDbDeleteCommand2
        Me.daD_Anagrafica.InsertCommand = Me.OleDbInsertCommand2
        Me.daD_Anagrafica.SelectCommand = Me.OleDbSelectCommand2
        Me.daD_Anagrafica.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_Anagrafica", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("IDDipendente", "IDDipendente"), New System.Data.Common.DataColumnMapping("Titolo", "Titolo"), New System.Data.Common.DataColumnMapping("Cognome", "Cognome"), New System.Data.Common.DataColumnMapping("Nome", "Nome"), New System.Data.Common.DataColumnMapping("Sesso", "Sesso"), New System.Data.Common.DataColumnMapping("DataNascita", "DataNascita"), New System.Data.Common.DataColumnMapping("ComuneNascita", "ComuneNascita"), New System.Data.Common.DataColumnMapping("ProvinciaNascita", "ProvinciaNascita"), New System.Data.Common.DataColumnMapping("CodiceFiscale", "CodiceFiscale"), New System.Data.Common.DataColumnMapping("Cittadinanza", "Cittadinanza"), New System.Data.Common.DataColumnMapping("IDStatoCivile", "IDStatoCivile"), New System.Data.Common.DataColumnMapping("IDTitoloStudio", "IDTitoloStudio"), New System.Data.Common.DataColumnMapping("IDRegione", "IDRegione"), New System.Data.Common.DataColumnMapping("Indirizzo", "Indirizzo"), New System.Data.Common.DataColumnMapping("CAP", "CAP"), New System.Data.Common.DataColumnMapping("Citta", "Citta"), New System.Data.Common.DataColumnMapping("Provincia", "Provincia"), New System.Data.Common.DataColumnMapping("Telefono1", "Telefono1"), New System.Data.Common.DataColumnMapping("Telefono2", "Telefono2"), New System.Data.Common.DataColumnMapping("Telefono3", "Telefono3"), New System.Data.Common.DataColumnMapping("Email", "Email"), New System.Data.Common.DataColumnMapping("TesseraRegionale", "TesseraRegionale"), New System.Data.Common.DataColumnMapping("MedicoBase", "MedicoBase"), New System.Data.Common.DataColumnMapping("CodMedicoBase", "CodMedicoBase"), New System.Data.Common.DataColumnMapping("ASL", "ASL")})})
        Me.daD_Anagrafica.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM D_Anagrafica WHERE (IDDipendente = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.dcDBOverTime
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDDipendente", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO D_Anagrafica(Titolo, Cognome, Nome, Sesso, DataNascita, ComuneNascit" & _
        "a, ProvinciaNascita, CodiceFiscale, Cittadinanza, IDStatoCivile, IDTitoloStudio," & _
        " IDRegione, Indirizzo, CAP, Citta, Provincia, Telefono1, Telefono2, Telefono3, E" & _
        "mail, TesseraRegionale, MedicoBase, CodMedicoBase, ASL) VALUES (?, ?, ?, ?, ?, ?" & _
        ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.dcDBOverTime
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Titolo", System.Data.OleDb.OleDbType.VarWChar, 8, "Titolo"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cognome", System.Data.OleDb.OleDbType.VarWChar, 30, "Cognome"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Nome", System.Data.OleDb.OleDbType.VarWChar, 30, "Nome"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Sesso", System.Data.OleDb.OleDbType.VarWChar, 1, "Sesso"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataNascita", System.Data.OleDb.OleDbType.DBDate, 0, "DataNascita"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("ComuneNascita", System.Data.OleDb.OleDbType.VarWChar, 30, "ComuneNascita"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("ProvinciaNascita", System.Data.OleDb.OleDbType.VarWChar, 2, "ProvinciaNascita"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("CodiceFiscale", System.Data.OleDb.OleDbType.VarWChar, 16, "CodiceFiscale"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cittadinanza", System.Data.OleDb.OleDbType.VarWChar, 30, "Cittadinanza"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDStatoCivile", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDStatoCivile"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDTitoloStudio", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDTitoloStudio"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDRegione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDRegione"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Indirizzo", System.Data.OleDb.OleDbType.VarWChar, 50, "Indirizzo"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("CAP", System.Data.OleDb.OleDbType.VarWChar, 5, "CAP"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Citta", System.Data.OleDb.OleDbType.VarWChar, 30, "Citta"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Provincia", System.Data.OleDb.OleDbType.VarWChar, 2, "Provincia"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Telefono1", System.Data.OleDb.OleDbType.VarWChar, 15, "Telefono1"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Telefono2", System.Data.OleDb.OleDbType.VarWChar, 15, "Telefono2"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Telefono3", System.Data.OleDb.OleDbType.VarWChar, 15, "Telefono3"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Email", System.Data.OleDb.OleDbType.VarWChar, 50, "Email"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("TesseraRegionale", System.Data.OleDb.OleDbType.VarWChar, 20, "TesseraRegionale"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("MedicoBase", System.Data.OleDb.OleDbType.VarWChar, 30, "MedicoBase"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("CodMedicoBase", System.Data.OleDb.OleDbType.VarWChar, 10, "CodMedicoBase"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("ASL", System.Data.OleDb.OleDbType.VarWChar, 10, "ASL"))
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT IDDipendente, Titolo, Cognome, Nome, Sesso, DataNascita, ComuneNascita, P" & _
        "rovinciaNascita, CodiceFiscale, Cittadinanza, IDStatoCivile, IDTitoloStudio, IDR" & _
        "egione, Indirizzo, CAP, Citta, Provincia, Telefono1, Telefono2, Telefono3, Email" & _
        ", TesseraRegionale, MedicoBase, CodMedicoBase, ASL FROM D_Anagrafica WHERE (IDDi" & _
        "pendente = ?)"
        Me.OleDbSelectCommand2.Connection = Me.dcDBOverTime
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE D_Anagrafica SET Titolo = ?, Cognome = ?, Nome = ?, Sesso = ?, DataNascit" & _
        "a = ?, ComuneNascita = ?, ProvinciaNascita = ?, CodiceFiscale = ?, Cittadinanza " & _
        "= ?, IDStatoCivile = ?, IDTitoloStudio = ?, IDRegione = ?, Indirizzo = ?, CAP = " & _
        "?, Citta = ?, Provincia = ?, Telefono1 = ?, Telefono2 = ?, Telefono3 = ?, Email " & _
        "= ?, TesseraRegionale = ?, MedicoBase = ?, CodMedicoBase = ?, ASL = ? WHERE (IDD" & _
        "ipendente = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.dcDBOverTime
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Titolo", System.Data.OleDb.OleDbType.VarWChar, 8, "Titolo"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cognome", System.Data.OleDb.OleDbType.VarWChar, 30, "Cognome"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Nome", System.Data.OleDb.OleDbType.VarWChar, 30, "Nome"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Sesso", System.Data.OleDb.OleDbType.VarWChar, 1, "Sesso"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataNascita", System.Data.OleDb.OleDbType.DBDate, 0, "DataNascita"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("ComuneNascita", System.Data.OleDb.OleDbType.VarWChar, 30, "ComuneNascita"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("ProvinciaNascita", System.Data.OleDb.OleDbType.VarWChar, 2, "ProvinciaNascita"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("CodiceFiscale", System.Data.OleDb.OleDbType.VarWChar, 16, "CodiceFiscale"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cittadinanza", System.Data.OleDb.OleDbType.VarWChar, 30, "Cittadinanza"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDStatoCivile", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDStatoCivile"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDTitoloStudio", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDTitoloStudio"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDRegione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDRegione"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Indirizzo", System.Data.OleDb.OleDbType.VarWChar, 50, "Indirizzo"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("CAP", System.Data.OleDb.OleDbType.VarWChar, 5, "CAP"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Citta", System.Data.OleDb.OleDbType.VarWChar, 30, "Citta"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Provincia", System.Data.OleDb.OleDbType.VarWChar, 2, "Provincia"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Telefono1", System.Data.OleDb.OleDbType.VarWChar, 15, "Telefono1"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Telefono2", System.Data.OleDb.OleDbType.VarWChar, 15, "Telefono2"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Telefono3", System.Data.OleDb.OleDbType.VarWChar, 15, "Telefono3"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Email", System.Data.OleDb.OleDbType.VarWChar, 50, "Email"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("TesseraRegionale", System.Data.OleDb.OleDbType.VarWChar, 20, "TesseraRegionale"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("MedicoBase", System.Data.OleDb.OleDbType.VarWChar, 30, "MedicoBase"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("CodMedicoBase", System.Data.OleDb.OleDbType.VarWChar, 10, "CodMedicoBase"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("ASL", System.Data.OleDb.OleDbType.VarWChar, 10, "ASL"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDDipendente", System.Data.DataRowVersion.Original, Nothing))
        '
        'FrmDipAnagrafica
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.Controls.Add(Me.lblNavLocation)
        Me.Controls.Add(Me.tbForm)
        Me.Controls.Add(Me.lblIDDipendente)
        Me.Controls.Add(Me.editIDDipendente)
        Me.Controls.Add(Me.TabContenitore)
        Me.Controls.Add(Me.btnAmministrazione)
        Me.Controls.Add(Me.btnOrarioLavoro)
        Me.Controls.Add(Me.btnContatori)
        Me.Controls.Add(Me.btnCartellino)
        Me.Controls.Add(Me.btnStampe)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.btnTrasferimenti)
        Me.ClientSize = New System.Drawing.Size(760, 468)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "FrmDipAnagrafica"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Anagrafica dipendente"
        CType(Me.dsD_Anagrafica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabContenitore.ResumeLayout(False)
        Me.TabAnagrafica.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
