Partial Class FrmDipFiltraggioTimbrature
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmDipFiltraggioTimbrature))
        Me.lblIDDipendente = New System.Windows.Forms.Label()
        Me.editIDDipendente = New System.Windows.Forms.TextBox()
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
        Me.TabContenitore = New System.Windows.Forms.TabControl()
        Me.TabFiltraggioOrari = New System.Windows.Forms.TabPage()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cbFiltroF4_ApplicaMansione = New System.Windows.Forms.ComboBox()
        Me.editF4_UscitaAuto = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF4_EntrataAuto = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.editF4_Entrata1 = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF4_Entrata2 = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF4_EntrataFiltrata = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF4_Uscita1 = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF4_Uscita2 = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF4_UscitaFiltrata = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.cbFiltroF4_ApplicaTurno = New System.Windows.Forms.ComboBox()
        Me.editF4_Totale1 = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF4_Totale2 = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF4_TotaleFiltrato = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cbFiltroF3_ApplicaMansione = New System.Windows.Forms.ComboBox()
        Me.editF3_UscitaAuto = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF3_EntrataAuto = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.editF3_EntrataFiltrata = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF3_Entrata1 = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF3_Entrata2 = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF3_Uscita1 = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF3_Uscita2 = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF3_UscitaFiltrata = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF3_TotaleFiltrato = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF3_Totale1 = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF3_Totale2 = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.cbFiltroF3_ApplicaTurno = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cbFiltroF2_ApplicaMansione = New System.Windows.Forms.ComboBox()
        Me.editF2_UscitaAuto = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF2_EntrataAuto = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.editF2_EntrataFiltrata = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF2_Entrata1 = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF2_Entrata2 = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF2_Uscita2 = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF2_UscitaFiltrata = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF2_Uscita1 = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF2_Totale1 = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF2_Totale2 = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF2_TotaleFiltrato = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.cbFiltroF2_ApplicaTurno = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cbFiltroF1_ApplicaMansione = New System.Windows.Forms.ComboBox()
        Me.editF1_UscitaAuto = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF1_EntrataAuto = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.lblF1_UscitaAuto = New System.Windows.Forms.Label()
        Me.lblF1_EntrataAuto = New System.Windows.Forms.Label()
        Me.editF1_EntrataFiltrata = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF1_Entrata1 = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF1_Entrata2 = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF1_UscitaFiltrata = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF1_Uscita1 = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF1_Uscita2 = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF1_Totale2 = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF1_TotaleFiltrato = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editF1_Totale1 = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.cbFiltroF1_ApplicaTurno = New System.Windows.Forms.ComboBox()
        Me.cbConteggio = New System.Windows.Forms.ComboBox()
        Me.lblDatiConteggio = New System.Windows.Forms.Label()
        Me.btnTabFiltraggiOrariCompAuto = New System.Windows.Forms.Button()
        Me.lblSpiegazione1 = New System.Windows.Forms.Label()
        Me.lblE1 = New System.Windows.Forms.Label()
        Me.lblU2 = New System.Windows.Forms.Label()
        Me.lblU1 = New System.Windows.Forms.Label()
        Me.lblUF = New System.Windows.Forms.Label()
        Me.lblTF = New System.Windows.Forms.Label()
        Me.lblT1 = New System.Windows.Forms.Label()
        Me.lblT2 = New System.Windows.Forms.Label()
        Me.lblEF = New System.Windows.Forms.Label()
        Me.lblAT = New System.Windows.Forms.Label()
        Me.lblE2 = New System.Windows.Forms.Label()
        Me.dcDBOverTime = New System.Data.OleDb.OleDbConnection()
        Me.daD_FiltraggioOrario = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.editDatiDipendente = New System.Windows.Forms.TextBox()
        Me.editID = New System.Windows.Forms.TextBox()
        Me.ds_FiltraggioOrario = New OverTime.NET.dsD_FiltraggioOrario()
        Me.dcDBOverTimeLog = New System.Data.OleDb.OleDbConnection()
        Me.TabContenitore.SuspendLayout()
        Me.TabFiltraggioOrari.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.ds_FiltraggioOrario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblIDDipendente
        '
        Me.lblIDDipendente.Location = New System.Drawing.Point(8, 40)
        Me.lblIDDipendente.Name = "lblIDDipendente"
        Me.lblIDDipendente.Size = New System.Drawing.Size(24, 23)
        Me.lblIDDipendente.TabIndex = 0
        Me.lblIDDipendente.Text = "ID."
        '
        'editIDDipendente
        '
        Me.editIDDipendente.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.editIDDipendente.Enabled = False
        Me.editIDDipendente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editIDDipendente.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editIDDipendente.Location = New System.Drawing.Point(32, 40)
        Me.editIDDipendente.Name = "editIDDipendente"
        Me.editIDDipendente.Size = New System.Drawing.Size(64, 20)
        Me.editIDDipendente.TabIndex = 1
        Me.editIDDipendente.Text = ""
        Me.editIDDipendente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.imgToolBar.ImageStream = CType(resources.GetObject("imgToolBar.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgToolBar.TransparentColor = System.Drawing.Color.Transparent
        '
        'tbForm
        '
        Me.tbForm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbForm.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tbForm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbForm.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbBtnNuovo, Me.tbBtnModifica, Me.tbBtnRegistra, Me.tbBtnCancella, Me.tbBtnRicerca, Me.tbSeparatore1, Me.tbBtnInizio, Me.tbBtnIndietro, Me.ToolBarButton1, Me.ToolBarButton2, Me.ToolBarButton3, Me.ToolBarButton4, Me.ToolBarButton5, Me.tbBtnAvanti, Me.tbBtnUltimo, Me.tbSeparatore2, Me.tbBtnAnnulla, Me.tbSeparatore3, Me.tbBtnAnteprima, Me.tbBtnStampa, Me.tbSeparatore4, Me.tbBtnChiudi})
        Me.tbForm.ButtonSize = New System.Drawing.Size(25, 25)
        Me.tbForm.Dock = System.Windows.Forms.DockStyle.None
        Me.tbForm.DropDownArrows = True
        Me.tbForm.ImageList = Me.imgToolBar
        Me.tbForm.Location = New System.Drawing.Point(0, 0)
        Me.tbForm.Name = "tbForm"
        Me.tbForm.ShowToolTips = True
        Me.tbForm.Size = New System.Drawing.Size(739, 29)
        Me.tbForm.TabIndex = 5
        '
        'tbBtnNuovo
        '
        Me.tbBtnNuovo.ImageIndex = 0
        Me.tbBtnNuovo.ToolTipText = "Nuova scheda"
        '
        'tbBtnModifica
        '
        Me.tbBtnModifica.ImageIndex = 1
        Me.tbBtnModifica.ToolTipText = "Modifica scheda"
        '
        'tbBtnRegistra
        '
        Me.tbBtnRegistra.ImageIndex = 2
        Me.tbBtnRegistra.ToolTipText = "Registra scheda"
        '
        'tbBtnCancella
        '
        Me.tbBtnCancella.ImageIndex = 3
        Me.tbBtnCancella.ToolTipText = "Cancella scheda"
        '
        'tbBtnRicerca
        '
        Me.tbBtnRicerca.ImageIndex = 4
        Me.tbBtnRicerca.ToolTipText = "Ricerca scheda"
        '
        'tbSeparatore1
        '
        Me.tbSeparatore1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbBtnInizio
        '
        Me.tbBtnInizio.ImageIndex = 5
        Me.tbBtnInizio.ToolTipText = "Vai alla prima scheda"
        '
        'tbBtnIndietro
        '
        Me.tbBtnIndietro.ImageIndex = 6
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
        Me.tbBtnAvanti.ImageIndex = 7
        Me.tbBtnAvanti.ToolTipText = "Vai alla scheda successiva"
        '
        'tbBtnUltimo
        '
        Me.tbBtnUltimo.ImageIndex = 8
        Me.tbBtnUltimo.ToolTipText = "Vai all'ultima scheda"
        '
        'tbSeparatore2
        '
        Me.tbSeparatore2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbBtnAnnulla
        '
        Me.tbBtnAnnulla.ImageIndex = 9
        Me.tbBtnAnnulla.ToolTipText = "Annulla operazione"
        '
        'tbSeparatore3
        '
        Me.tbSeparatore3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbBtnAnteprima
        '
        Me.tbBtnAnteprima.ImageIndex = 10
        Me.tbBtnAnteprima.ToolTipText = "Anteprima di stampa"
        '
        'tbBtnStampa
        '
        Me.tbBtnStampa.ImageIndex = 11
        Me.tbBtnStampa.ToolTipText = "Stampa"
        '
        'tbSeparatore4
        '
        Me.tbSeparatore4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbBtnChiudi
        '
        Me.tbBtnChiudi.ImageIndex = 12
        Me.tbBtnChiudi.ToolTipText = "Chiudi finestra"
        '
        'lblNavLocation
        '
        Me.lblNavLocation.BackColor = System.Drawing.Color.White
        Me.lblNavLocation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNavLocation.Enabled = False
        Me.lblNavLocation.Location = New System.Drawing.Point(181, 4)
        Me.lblNavLocation.Name = "lblNavLocation"
        Me.lblNavLocation.Size = New System.Drawing.Size(96, 18)
        Me.lblNavLocation.TabIndex = 6
        Me.lblNavLocation.Text = "Nessun record"
        Me.lblNavLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabContenitore
        '
        Me.TabContenitore.Controls.Add(Me.TabFiltraggioOrari)
        Me.TabContenitore.Location = New System.Drawing.Point(16, 72)
        Me.TabContenitore.Name = "TabContenitore"
        Me.TabContenitore.SelectedIndex = 0
        Me.TabContenitore.Size = New System.Drawing.Size(712, 448)
        Me.TabContenitore.TabIndex = 4
        '
        'TabFiltraggioOrari
        '
        Me.TabFiltraggioOrari.Controls.Add(Me.Label11)
        Me.TabFiltraggioOrari.Controls.Add(Me.Label10)
        Me.TabFiltraggioOrari.Controls.Add(Me.Label9)
        Me.TabFiltraggioOrari.Controls.Add(Me.Label8)
        Me.TabFiltraggioOrari.Controls.Add(Me.Label7)
        Me.TabFiltraggioOrari.Controls.Add(Me.GroupBox4)
        Me.TabFiltraggioOrari.Controls.Add(Me.GroupBox3)
        Me.TabFiltraggioOrari.Controls.Add(Me.GroupBox2)
        Me.TabFiltraggioOrari.Controls.Add(Me.GroupBox1)
        Me.TabFiltraggioOrari.Controls.Add(Me.cbConteggio)
        Me.TabFiltraggioOrari.Controls.Add(Me.lblDatiConteggio)
        Me.TabFiltraggioOrari.Controls.Add(Me.btnTabFiltraggiOrariCompAuto)
        Me.TabFiltraggioOrari.Controls.Add(Me.lblSpiegazione1)
        Me.TabFiltraggioOrari.Controls.Add(Me.lblE1)
        Me.TabFiltraggioOrari.Controls.Add(Me.lblU2)
        Me.TabFiltraggioOrari.Controls.Add(Me.lblU1)
        Me.TabFiltraggioOrari.Controls.Add(Me.lblUF)
        Me.TabFiltraggioOrari.Controls.Add(Me.lblTF)
        Me.TabFiltraggioOrari.Controls.Add(Me.lblT1)
        Me.TabFiltraggioOrari.Controls.Add(Me.lblT2)
        Me.TabFiltraggioOrari.Controls.Add(Me.lblEF)
        Me.TabFiltraggioOrari.Controls.Add(Me.lblAT)
        Me.TabFiltraggioOrari.Controls.Add(Me.lblE2)
        Me.TabFiltraggioOrari.Location = New System.Drawing.Point(4, 22)
        Me.TabFiltraggioOrari.Name = "TabFiltraggioOrari"
        Me.TabFiltraggioOrari.Size = New System.Drawing.Size(704, 422)
        Me.TabFiltraggioOrari.TabIndex = 7
        Me.TabFiltraggioOrari.Text = "Filtraggio orari"
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.Green
        Me.Label11.Location = New System.Drawing.Point(16, 400)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(144, 16)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Applica al turno e Mansione"
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.Green
        Me.Label10.Location = New System.Drawing.Point(16, 384)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(144, 16)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Entrata automatica"
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.Green
        Me.Label9.Location = New System.Drawing.Point(16, 368)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(144, 16)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "E1, E2, E.F. "
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(176, 400)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(344, 16)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Turno e Mansione al quale viene applicato il filtraggio"
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(176, 384)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(344, 16)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Entrata usata nel caso di mancata timbratura (analogo per l'uscita)"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cbFiltroF4_ApplicaMansione)
        Me.GroupBox4.Controls.Add(Me.editF4_UscitaAuto)
        Me.GroupBox4.Controls.Add(Me.editF4_EntrataAuto)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.editF4_Entrata1)
        Me.GroupBox4.Controls.Add(Me.editF4_Entrata2)
        Me.GroupBox4.Controls.Add(Me.editF4_EntrataFiltrata)
        Me.GroupBox4.Controls.Add(Me.editF4_Uscita1)
        Me.GroupBox4.Controls.Add(Me.editF4_Uscita2)
        Me.GroupBox4.Controls.Add(Me.editF4_UscitaFiltrata)
        Me.GroupBox4.Controls.Add(Me.cbFiltroF4_ApplicaTurno)
        Me.GroupBox4.Controls.Add(Me.editF4_Totale1)
        Me.GroupBox4.Controls.Add(Me.editF4_Totale2)
        Me.GroupBox4.Controls.Add(Me.editF4_TotaleFiltrato)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox4.Location = New System.Drawing.Point(16, 280)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(672, 80)
        Me.GroupBox4.TabIndex = 15
        Me.GroupBox4.TabStop = False
        '
        'cbFiltroF4_ApplicaMansione
        '
        Me.cbFiltroF4_ApplicaMansione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFiltroF4_ApplicaMansione.Location = New System.Drawing.Point(520, 48)
        Me.cbFiltroF4_ApplicaMansione.Name = "cbFiltroF4_ApplicaMansione"
        Me.cbFiltroF4_ApplicaMansione.Size = New System.Drawing.Size(136, 21)
        Me.cbFiltroF4_ApplicaMansione.TabIndex = 14
        '
        'editF4_UscitaAuto
        '
        Me.editF4_UscitaAuto.AllowNull = True
        Me.editF4_UscitaAuto.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editF4_UscitaAuto.BorderColor = System.Drawing.SystemColors.Control
        Me.editF4_UscitaAuto.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed
        Me.editF4_UscitaAuto.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF4_UscitaAuto.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editF4_UscitaAuto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF4_UscitaAuto.ImageAlign = Compona.Windows.Forms.ImageAlign.None
        Me.editF4_UscitaAuto.Location = New System.Drawing.Point(280, 48)
        Me.editF4_UscitaAuto.Mask = "##:##"
        Me.editF4_UscitaAuto.Multiline = False
        Me.editF4_UscitaAuto.Name = "editF4_UscitaAuto"
        Me.editF4_UscitaAuto.NullString = "{null}"
        Me.editF4_UscitaAuto.ReadOnly = False
        Me.editF4_UscitaAuto.Size = New System.Drawing.Size(40, 20)
        Me.editF4_UscitaAuto.Style = Compona.Drawing.ControlPaint.ControlStyle.None
        Me.editF4_UscitaAuto.TabIndex = 13
        Me.editF4_UscitaAuto.Text = "  :  "
        Me.editF4_UscitaAuto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editF4_EntrataAuto
        '
        Me.editF4_EntrataAuto.AllowNull = True
        Me.editF4_EntrataAuto.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editF4_EntrataAuto.BorderColor = System.Drawing.SystemColors.Control
        Me.editF4_EntrataAuto.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed
        Me.editF4_EntrataAuto.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF4_EntrataAuto.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editF4_EntrataAuto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF4_EntrataAuto.ImageAlign = Compona.Windows.Forms.ImageAlign.None
        Me.editF4_EntrataAuto.Location = New System.Drawing.Point(112, 48)
        Me.editF4_EntrataAuto.Mask = "##:##"
        Me.editF4_EntrataAuto.Multiline = False
        Me.editF4_EntrataAuto.Name = "editF4_EntrataAuto"
        Me.editF4_EntrataAuto.NullString = "{null}"
        Me.editF4_EntrataAuto.ReadOnly = False
        Me.editF4_EntrataAuto.Size = New System.Drawing.Size(40, 20)
        Me.editF4_EntrataAuto.Style = Compona.Drawing.ControlPaint.ControlStyle.None
        Me.editF4_EntrataAuto.TabIndex = 11
        Me.editF4_EntrataAuto.Text = "  :  "
        Me.editF4_EntrataAuto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(184, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 16)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Uscita automatica"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 16)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Entrata automatica"
        '
        'editF4_Entrata1
        '
        Me.editF4_Entrata1.AllowNull = True
        Me.editF4_Entrata1.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editF4_Entrata1.BorderColor = System.Drawing.SystemColors.Control
        Me.editF4_Entrata1.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed
        Me.editF4_Entrata1.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF4_Entrata1.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editF4_Entrata1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF4_Entrata1.ImageAlign = Compona.Windows.Forms.ImageAlign.None
        Me.editF4_Entrata1.Location = New System.Drawing.Point(16, 16)
        Me.editF4_Entrata1.Mask = "##:##"
        Me.editF4_Entrata1.Multiline = False
        Me.editF4_Entrata1.Name = "editF4_Entrata1"
        Me.editF4_Entrata1.NullString = "{null}"
        Me.editF4_Entrata1.ReadOnly = False
        Me.editF4_Entrata1.Size = New System.Drawing.Size(40, 20)
        Me.editF4_Entrata1.Style = Compona.Drawing.ControlPaint.ControlStyle.None
        Me.editF4_Entrata1.TabIndex = 0
        Me.editF4_Entrata1.Text = "  :  "
        Me.editF4_Entrata1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editF4_Entrata2
        '
        Me.editF4_Entrata2.AllowNull = True
        Me.editF4_Entrata2.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editF4_Entrata2.BorderColor = System.Drawing.SystemColors.Control
        Me.editF4_Entrata2.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed
        Me.editF4_Entrata2.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF4_Entrata2.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editF4_Entrata2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF4_Entrata2.ImageAlign = Compona.Windows.Forms.ImageAlign.None
        Me.editF4_Entrata2.Location = New System.Drawing.Point(64, 16)
        Me.editF4_Entrata2.Mask = "##:##"
        Me.editF4_Entrata2.Multiline = False
        Me.editF4_Entrata2.Name = "editF4_Entrata2"
        Me.editF4_Entrata2.NullString = "{null}"
        Me.editF4_Entrata2.ReadOnly = False
        Me.editF4_Entrata2.Size = New System.Drawing.Size(40, 20)
        Me.editF4_Entrata2.Style = Compona.Drawing.ControlPaint.ControlStyle.None
        Me.editF4_Entrata2.TabIndex = 1
        Me.editF4_Entrata2.Text = "  :  "
        Me.editF4_Entrata2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editF4_EntrataFiltrata
        '
        Me.editF4_EntrataFiltrata.AllowNull = True
        Me.editF4_EntrataFiltrata.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editF4_EntrataFiltrata.BorderColor = System.Drawing.SystemColors.Control
        Me.editF4_EntrataFiltrata.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed
        Me.editF4_EntrataFiltrata.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF4_EntrataFiltrata.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editF4_EntrataFiltrata.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF4_EntrataFiltrata.ImageAlign = Compona.Windows.Forms.ImageAlign.None
        Me.editF4_EntrataFiltrata.Location = New System.Drawing.Point(112, 16)
        Me.editF4_EntrataFiltrata.Mask = "##:##"
        Me.editF4_EntrataFiltrata.Multiline = False
        Me.editF4_EntrataFiltrata.Name = "editF4_EntrataFiltrata"
        Me.editF4_EntrataFiltrata.NullString = "{null}"
        Me.editF4_EntrataFiltrata.ReadOnly = False
        Me.editF4_EntrataFiltrata.Size = New System.Drawing.Size(40, 20)
        Me.editF4_EntrataFiltrata.Style = Compona.Drawing.ControlPaint.ControlStyle.None
        Me.editF4_EntrataFiltrata.TabIndex = 2
        Me.editF4_EntrataFiltrata.Text = "  :  "
        Me.editF4_EntrataFiltrata.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editF4_Uscita1
        '
        Me.editF4_Uscita1.AllowNull = True
        Me.editF4_Uscita1.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editF4_Uscita1.BorderColor = System.Drawing.SystemColors.Control
        Me.editF4_Uscita1.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed
        Me.editF4_Uscita1.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF4_Uscita1.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editF4_Uscita1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF4_Uscita1.ImageAlign = Compona.Windows.Forms.ImageAlign.None
        Me.editF4_Uscita1.Location = New System.Drawing.Point(184, 16)
        Me.editF4_Uscita1.Mask = "##:##"
        Me.editF4_Uscita1.Multiline = False
        Me.editF4_Uscita1.Name = "editF4_Uscita1"
        Me.editF4_Uscita1.NullString = "{null}"
        Me.editF4_Uscita1.ReadOnly = False
        Me.editF4_Uscita1.Size = New System.Drawing.Size(40, 20)
        Me.editF4_Uscita1.Style = Compona.Drawing.ControlPaint.ControlStyle.None
        Me.editF4_Uscita1.TabIndex = 3
        Me.editF4_Uscita1.Text = "  :  "
        Me.editF4_Uscita1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editF4_Uscita2
        '
        Me.editF4_Uscita2.AllowNull = True
        Me.editF4_Uscita2.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editF4_Uscita2.BorderColor = System.Drawing.SystemColors.Control
        Me.editF4_Uscita2.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed
        Me.editF4_Uscita2.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF4_Uscita2.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editF4_Uscita2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF4_Uscita2.ImageAlign = Compona.Windows.Forms.ImageAlign.None
        Me.editF4_Uscita2.Location = New System.Drawing.Point(232, 16)
        Me.editF4_Uscita2.Mask = "##:##"
        Me.editF4_Uscita2.Multiline = False
        Me.editF4_Uscita2.Name = "editF4_Uscita2"
        Me.editF4_Uscita2.NullString = "{null}"
        Me.editF4_Uscita2.ReadOnly = False
        Me.editF4_Uscita2.Size = New System.Drawing.Size(40, 20)
        Me.editF4_Uscita2.Style = Compona.Drawing.ControlPaint.ControlStyle.None
        Me.editF4_Uscita2.TabIndex = 4
        Me.editF4_Uscita2.Text = "  :  "
        Me.editF4_Uscita2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editF4_UscitaFiltrata
        '
        Me.editF4_UscitaFiltrata.AllowNull = True
        Me.editF4_UscitaFiltrata.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editF4_UscitaFiltrata.BorderColor = System.Drawing.SystemColors.Control
        Me.editF4_UscitaFiltrata.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed
        Me.editF4_UscitaFiltrata.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF4_UscitaFiltrata.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editF4_UscitaFiltrata.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF4_UscitaFiltrata.ImageAlign = Compona.Windows.Forms.ImageAlign.None
        Me.editF4_UscitaFiltrata.Location = New System.Drawing.Point(280, 16)
        Me.editF4_UscitaFiltrata.Mask = "##:##"
        Me.editF4_UscitaFiltrata.Multiline = False
        Me.editF4_UscitaFiltrata.Name = "editF4_UscitaFiltrata"
        Me.editF4_UscitaFiltrata.NullString = "{null}"
        Me.editF4_UscitaFiltrata.ReadOnly = False
        Me.editF4_UscitaFiltrata.Size = New System.Drawing.Size(40, 20)
        Me.editF4_UscitaFiltrata.Style = Compona.Drawing.ControlPaint.ControlStyle.None
        Me.editF4_UscitaFiltrata.TabIndex = 5
        Me.editF4_UscitaFiltrata.Text = "  :  "
        Me.editF4_UscitaFiltrata.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'cbFiltroF4_ApplicaTurno
        '
        Me.cbFiltroF4_ApplicaTurno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFiltroF4_ApplicaTurno.Location = New System.Drawing.Point(520, 16)
        Me.cbFiltroF4_ApplicaTurno.Name = "cbFiltroF4_ApplicaTurno"
        Me.cbFiltroF4_ApplicaTurno.Size = New System.Drawing.Size(136, 21)
        Me.cbFiltroF4_ApplicaTurno.TabIndex = 9
        '
        'editF4_Totale1
        '
        Me.editF4_Totale1.AllowNull = True
        Me.editF4_Totale1.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editF4_Totale1.BorderColor = System.Drawing.SystemColors.Control
        Me.editF4_Totale1.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed
        Me.editF4_Totale1.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF4_Totale1.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editF4_Totale1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF4_Totale1.ImageAlign = Compona.Windows.Forms.ImageAlign.None
        Me.editF4_Totale1.Location = New System.Drawing.Point(352, 16)
        Me.editF4_Totale1.Mask = "##:##"
        Me.editF4_Totale1.Multiline = False
        Me.editF4_Totale1.Name = "editF4_Totale1"
        Me.editF4_Totale1.NullString = "{null}"
        Me.editF4_Totale1.ReadOnly = False
        Me.editF4_Totale1.Size = New System.Drawing.Size(40, 20)
        Me.editF4_Totale1.Style = Compona.Drawing.ControlPaint.ControlStyle.None
        Me.editF4_Totale1.TabIndex = 6
        Me.editF4_Totale1.Text = "  :  "
        Me.editF4_Totale1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editF4_Totale2
        '
        Me.editF4_Totale2.AllowNull = True
        Me.editF4_Totale2.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editF4_Totale2.BorderColor = System.Drawing.SystemColors.Control
        Me.editF4_Totale2.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed
        Me.editF4_Totale2.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF4_Totale2.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editF4_Totale2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF4_Totale2.ImageAlign = Compona.Windows.Forms.ImageAlign.None
        Me.editF4_Totale2.Location = New System.Drawing.Point(400, 16)
        Me.editF4_Totale2.Mask = "##:##"
        Me.editF4_Totale2.Multiline = False
        Me.editF4_Totale2.Name = "editF4_Totale2"
        Me.editF4_Totale2.NullString = "{null}"
        Me.editF4_Totale2.ReadOnly = False
        Me.editF4_Totale2.Size = New System.Drawing.Size(40, 20)
        Me.editF4_Totale2.Style = Compona.Drawing.ControlPaint.ControlStyle.None
        Me.editF4_Totale2.TabIndex = 7
        Me.editF4_Totale2.Text = "  :  "
        Me.editF4_Totale2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editF4_TotaleFiltrato
        '
        Me.editF4_TotaleFiltrato.AllowNull = True
        Me.editF4_TotaleFiltrato.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editF4_TotaleFiltrato.BorderColor = System.Drawing.SystemColors.Control
        Me.editF4_TotaleFiltrato.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed
        Me.editF4_TotaleFiltrato.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF4_TotaleFiltrato.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editF4_TotaleFiltrato.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF4_TotaleFiltrato.ImageAlign = Compona.Windows.Forms.ImageAlign.None
        Me.editF4_TotaleFiltrato.Location = New System.Drawing.Point(448, 16)
        Me.editF4_TotaleFiltrato.Mask = "##:##"
        Me.editF4_TotaleFiltrato.Multiline = False
        Me.editF4_TotaleFiltrato.Name = "editF4_TotaleFiltrato"
        Me.editF4_TotaleFiltrato.NullString = "{null}"
        Me.editF4_TotaleFiltrato.ReadOnly = False
        Me.editF4_TotaleFiltrato.Size = New System.Drawing.Size(40, 20)
        Me.editF4_TotaleFiltrato.Style = Compona.Drawing.ControlPaint.ControlStyle.None
        Me.editF4_TotaleFiltrato.TabIndex = 8
        Me.editF4_TotaleFiltrato.Text = "  :  "
        Me.editF4_TotaleFiltrato.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cbFiltroF3_ApplicaMansione)
        Me.GroupBox3.Controls.Add(Me.editF3_UscitaAuto)
        Me.GroupBox3.Controls.Add(Me.editF3_EntrataAuto)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.editF3_EntrataFiltrata)
        Me.GroupBox3.Controls.Add(Me.editF3_Entrata1)
        Me.GroupBox3.Controls.Add(Me.editF3_Entrata2)
        Me.GroupBox3.Controls.Add(Me.editF3_Uscita1)
        Me.GroupBox3.Controls.Add(Me.editF3_Uscita2)
        Me.GroupBox3.Controls.Add(Me.editF3_UscitaFiltrata)
        Me.GroupBox3.Controls.Add(Me.editF3_TotaleFiltrato)
        Me.GroupBox3.Controls.Add(Me.editF3_Totale1)
        Me.GroupBox3.Controls.Add(Me.editF3_Totale2)
        Me.GroupBox3.Controls.Add(Me.cbFiltroF3_ApplicaTurno)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox3.Location = New System.Drawing.Point(16, 208)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(672, 80)
        Me.GroupBox3.TabIndex = 14
        Me.GroupBox3.TabStop = False
        '
        'cbFiltroF3_ApplicaMansione
        '
        Me.cbFiltroF3_ApplicaMansione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFiltroF3_ApplicaMansione.Location = New System.Drawing.Point(520, 48)
        Me.cbFiltroF3_ApplicaMansione.Name = "cbFiltroF3_ApplicaMansione"
        Me.cbFiltroF3_ApplicaMansione.Size = New System.Drawing.Size(136, 21)
        Me.cbFiltroF3_ApplicaMansione.TabIndex = 14
        '
        'editF3_UscitaAuto
        '
        Me.editF3_UscitaAuto.AllowNull = True
        Me.editF3_UscitaAuto.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editF3_UscitaAuto.BorderColor = System.Drawing.SystemColors.Control
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
