Partial Public Class FrmOrologio
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue crea i controlli del form, il menu, la barra degli strumenti e l'adapter di P_Orologio.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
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
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.dcDBOverTime = New System.Data.OleDb.OleDbConnection()
        Me.daP_Orologio = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.dsP_Orologio = New OverTime.NET.dsP_Orologio()
        Me.TabContenitore = New System.Windows.Forms.TabControl()
        Me.TabDettaglioTracciato = New System.Windows.Forms.TabPage()
        Me.lblIDDipendente = New System.Windows.Forms.Label()
        Me.editID = New System.Windows.Forms.TextBox()
        Me.editDescrizione = New System.Windows.Forms.TextBox()
        Me.chkAttivo = New System.Windows.Forms.CheckBox()
        Me.lblNomePrgScarico = New System.Windows.Forms.Label()
        Me.editNomePrgScarico = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editbtnNomePrgScarico = New Compona.Windows.Forms.TextBoxButton()
        Me.lblNomeFileScarico = New System.Windows.Forms.Label()
        Me.editNomeFileScarico = New Compona.Windows.Forms.MaskedTextBoxControl()
        Me.editbtnNomeFileScarico = New Compona.Windows.Forms.TextBoxButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblLunghezzaTracciato = New System.Windows.Forms.Label()
        Me.nudLunghezzaTracciato = New System.Windows.Forms.NumericUpDown()
        Me.lblCaratteri = New System.Windows.Forms.Label()
        Me.lblInizio = New System.Windows.Forms.Label()
        Me.lblBadge = New System.Windows.Forms.Label()
        Me.nudNumBadge_Inizio = New System.Windows.Forms.NumericUpDown()
        Me.nudNumBadge_Offset = New System.Windows.Forms.NumericUpDown()
        Me.lblGiorno = New System.Windows.Forms.Label()
        Me.nudGiorno_Inizio = New System.Windows.Forms.NumericUpDown()
        Me.nudGiorno_Offset = New System.Windows.Forms.NumericUpDown()
        Me.lblMese = New System.Windows.Forms.Label()
        Me.nudMese_Inizio = New System.Windows.Forms.NumericUpDown()
        Me.nudMese_Offset = New System.Windows.Forms.NumericUpDown()
        Me.lblAnno = New System.Windows.Forms.Label()
        Me.nudAnno_Inizio = New System.Windows.Forms.NumericUpDown()
        Me.nudAnno_Offset = New System.Windows.Forms.NumericUpDown()
        Me.lblEntrataUscita = New System.Windows.Forms.Label()
        Me.nudEntrataUscita_Inizio = New System.Windows.Forms.NumericUpDown()
        Me.nudEntrataUscita_Offset = New System.Windows.Forms.NumericUpDown()
        Me.lblOre = New System.Windows.Forms.Label()
        Me.nudOre_Inizio = New System.Windows.Forms.NumericUpDown()
        Me.nudOre_Offset = New System.Windows.Forms.NumericUpDown()
        Me.lblMinuti = New System.Windows.Forms.Label()
        Me.nudMinuti_Inizio = New System.Windows.Forms.NumericUpDown()
        Me.nudMinuti_Offset = New System.Windows.Forms.NumericUpDown()
        Me.lblIDCausale = New System.Windows.Forms.Label()
        Me.nudCausale_Inizio = New System.Windows.Forms.NumericUpDown()
        Me.nudCausale_Offset = New System.Windows.Forms.NumericUpDown()
        Me.lblIDTerminale = New System.Windows.Forms.Label()
        Me.nudIDTerminale_Inizio = New System.Windows.Forms.NumericUpDown()
        Me.nudIDTerminale_Offset = New System.Windows.Forms.NumericUpDown()
        Me.lblCodificaEntrata = New System.Windows.Forms.Label()
        Me.editEntrata_Codice = New C1.Win.C1Input.C1TextBox()
        Me.lblCodificaUscita = New System.Windows.Forms.Label()
        Me.editUscita_Codice = New C1.Win.C1Input.C1TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblCausale = New System.Windows.Forms.Label()
        Me.lblMansione = New System.Windows.Forms.Label()
        Me.lblTasto1 = New System.Windows.Forms.Label()
        Me.editTasto1_CodiceCausale = New C1.Win.C1Input.C1TextBox()
        Me.cbTasto1_IDMansione = New System.Windows.Forms.ComboBox()
        Me.lblTasto2 = New System.Windows.Forms.Label()
        Me.editTasto2_CodiceCausale = New C1.Win.C1Input.C1TextBox()
        Me.cbTasto2_IDMansione = New System.Windows.Forms.ComboBox()
        Me.lblTasto3 = New System.Windows.Forms.Label()
        Me.editTasto3_CodiceCausale = New C1.Win.C1Input.C1TextBox()
        Me.cbTasto3_IDMansione = New System.Windows.Forms.ComboBox()
        Me.lblTasto4 = New System.Windows.Forms.Label()
        Me.editTasto4_CodiceCausale = New C1.Win.C1Input.C1TextBox()
        Me.cbTasto4_IDMansione = New System.Windows.Forms.ComboBox()
        Me.lblTasto5 = New System.Windows.Forms.Label()
        Me.editTasto5_CodiceCausale = New C1.Win.C1Input.C1TextBox()
        Me.cbTasto5_IDMansione = New System.Windows.Forms.ComboBox()
        Me.lblTasto6 = New System.Windows.Forms.Label()
        Me.editTasto6_CodiceCausale = New C1.Win.C1Input.C1TextBox()
        Me.cbTasto6_IDMansione = New System.Windows.Forms.ComboBox()
        Me.lblTasto7 = New System.Windows.Forms.Label()
        Me.editTasto7_CodiceCausale = New C1.Win.C1Input.C1TextBox()
        Me.cbTasto7_IDMansione = New System.Windows.Forms.ComboBox()
        Me.lblTasto8 = New System.Windows.Forms.Label()
        Me.editTasto8_CodiceCausale = New C1.Win.C1Input.C1TextBox()
        Me.cbTasto8_IDMansione = New System.Windows.Forms.ComboBox()
        Me.lblTasto9 = New System.Windows.Forms.Label()
        Me.editTasto9_CodiceCausale = New C1.Win.C1Input.C1TextBox()
        Me.cbTasto9_IDMansione = New System.Windows.Forms.ComboBox()
        Me.lvOrologio = New System.Windows.Forms.ListView()
        Me.lvOrologio_ID = New System.Windows.Forms.ColumnHeader()
        Me.lvOrologio_Descrizione = New System.Windows.Forms.ColumnHeader()
        Me.lvOrologio_Attivo = New System.Windows.Forms.ColumnHeader()
        CType(Me.nudLunghezzaTracciato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudNumBadge_Inizio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudNumBadge_Offset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGiorno_Inizio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGiorno_Offset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMese_Inizio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMese_Offset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAnno_Inizio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAnno_Offset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudEntrataUscita_Inizio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudEntrataUscita_Offset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOre_Inizio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOre_Offset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMinuti_Inizio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMinuti_Offset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCausale_Inizio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCausale_Offset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIDTerminale_Inizio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIDTerminale_Offset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabContenitore.SuspendLayout()
        Me.TabDettaglioTracciato.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'dcDBOverTime
        '
        Me.dcDBOverTime.ConnectionString = ""
        '
        'daP_Orologio
        '
        Me.daP_Orologio.DeleteCommand = Me.OleDbDeleteCommand2
        Me.daP_Orologio.InsertCommand = Me.OleDbInsertCommand2
        Me.daP_Orologio.SelectCommand = Me.OleDbSelectCommand2
        Me.daP_Orologio.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "P_Orologio")})
        Me.daP_Orologio.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM P_Orologio WHERE (ID = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.dcDBOverTime
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO P_Orologio(Descrizione, Attivo, NomePrgScarico, NomeFileScarico, Lun" & _
        "ghezzaTracciato, NumBadge_Inizio, NumBadge_Offset, Giorno_Inizio, Mese_Inizio, A" & _
        "nno_Inizio, Anno_Offset, EntrataUscita_Inizio, Ore_Inizio, Minuti_Inizio, Causal" & _
        "e_Inizio, Causale_Offset, IDTerminale_Inizio, IDTerminale_Offset, Entrata_Codice" & _
        ", Uscita_Codice, Tasto1_CodiceCausale, Tasto1_IDMansione, Tasto2_CodiceCausale, " & _
        "Tasto2_IDMansione, Tasto3_CodiceCausale, Tasto3_IDMansione, Tasto4_CodiceCausale" & _
        ", Tasto4_IDMansione, Tasto5_CodiceCausale, Tasto5_IDMansione, Tasto6_CodiceCausa" & _
        "le, Tasto6_IDMansione, Tasto7_CodiceCausale, Tasto7_IDMansione, Tasto8_CodiceCau" & _
        "sale, Tasto8_IDMansione, Tasto9_CodiceCausale, Tasto9_IDMansione) VALUES (?, ?, " & _
        "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?," & _
        " ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.dcDBOverTime
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Descrizione", System.Data.OleDb.OleDbType.VarWChar, 50, "Descrizione"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Attivo", System.Data.OleDb.OleDbType.[Boolean], 2, "Attivo"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("NomePrgScarico", System.Data.OleDb.OleDbType.VarWChar, 255, "NomePrgScarico"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("NomeFileScarico", System.Data.OleDb.OleDbType.VarWChar, 255, "NomeFileScarico"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("LunghezzaTracciato", System.Data.OleDb.OleDbType.[Integer], 0, "LunghezzaTracciato"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("NumBadge_Inizio", System.Data.OleDb.OleDbType.[Integer], 0, "NumBadge_Inizio"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("NumBadge_Offset", System.Data.OleDb.OleDbType.[Integer], 0, "NumBadge_Offset"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Giorno_Inizio", System.Data.OleDb.OleDbType.[Integer], 0, "Giorno_Inizio"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Mese_Inizio", System.Data.OleDb.OleDbType.[Integer], 0, "Mese_Inizio"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Anno_Inizio", System.Data.OleDb.OleDbType.[Integer], 0, "Anno_Inizio"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Anno_Offset", System.Data.OleDb.OleDbType.[Integer], 0, "Anno_Offset"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("EntrataUscita_Inizio", System.Data.OleDb.OleDbType.[Integer], 0, "EntrataUscita_Inizio"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ore_Inizio", System.Data.OleDb.OleDbType.[Integer], 0, "Ore_Inizio"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Minuti_Inizio", System.Data.OleDb.OleDbType.[Integer], 0, "Minuti_Inizio"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Causale_Inizio", System.Data.OleDb.OleDbType.[Integer], 0, "Causale_Inizio"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Causale_Offset", System.Data.OleDb.OleDbType.[Integer], 0, "Causale_Offset"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDTerminale_Inizio", System.Data.OleDb.OleDbType.[Integer], 0, "IDTerminale_Inizio"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDTerminale_Offset", System.Data.OleDb.OleDbType.[Integer], 0, "IDTerminale_Offset"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Entrata_Codice", System.Data.OleDb.OleDbType.VarWChar, 5, "Entrata_Codice"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Uscita_Codice", System.Data.OleDb.OleDbType.VarWChar, 5, "Uscita_Codice"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto1_CodiceCausale", System.Data.OleDb.OleDbType.VarWChar, 5, "Tasto1_CodiceCausale"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto1_IDMansione", System.Data.OleDb.OleDbType.[Integer], 0, "Tasto1_IDMansione"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto2_CodiceCausale", System.Data.OleDb.OleDbType.VarWChar, 5, "Tasto2_CodiceCausale"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto2_IDMansione", System.Data.OleDb.OleDbType.[Integer], 0, "Tasto2_IDMansione"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto3_CodiceCausale", System.Data.OleDb.OleDbType.VarWChar, 5, "Tasto3_CodiceCausale"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto3_IDMansione", System.Data.OleDb.OleDbType.[Integer], 0, "Tasto3_IDMansione"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto4_CodiceCausale", System.Data.OleDb.OleDbType.VarWChar, 5, "Tasto4_CodiceCausale"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto4_IDMansione", System.Data.OleDb.OleDbType.[Integer], 0, "Tasto4_IDMansione"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto5_CodiceCausale", System.Data.OleDb.OleDbType.VarWChar, 5, "Tasto5_CodiceCausale"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto5_IDMansione", System.Data.OleDb.OleDbType.[Integer], 0, "Tasto5_IDMansione"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto6_CodiceCausale", System.Data.OleDb.OleDbType.VarWChar, 5, "Tasto6_CodiceCausale"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto6_IDMansione", System.Data.OleDb.OleDbType.[Integer], 0, "Tasto6_IDMansione"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto7_CodiceCausale", System.Data.OleDb.OleDbType.VarWChar, 5, "Tasto7_CodiceCausale"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto7_IDMansione", System.Data.OleDb.OleDbType.[Integer], 0, "Tasto7_IDMansione"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto8_CodiceCausale", System.Data.OleDb.OleDbType.VarWChar, 5, "Tasto8_CodiceCausale"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto8_IDMansione", System.Data.OleDb.OleDbType.[Integer], 0, "Tasto8_IDMansione"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto9_CodiceCausale", System.Data.OleDb.OleDbType.VarWChar, 5, "Tasto9_CodiceCausale"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto9_IDMansione", System.Data.OleDb.OleDbType.[Integer], 0, "Tasto9_IDMansione"))
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT Descrizione, Attivo, NomePrgScarico, NomeFileScarico, LunghezzaTracciato," & _
        " NumBadge_Inizio, NumBadge_Offset, Giorno_Inizio, Mese_Inizio, Anno_Inizio, Anno" & _
        "_Offset, EntrataUscita_Inizio, Ore_Inizio, Minuti_Inizio, Causale_Inizio, Causal" & _
        "e_Offset, IDTerminale_Inizio, IDTerminale_Offset, Entrata_Codice, Uscita_Codice," & _
        " Tasto1_CodiceCausale, Tasto1_IDMansione, Tasto2_CodiceCausale, Tasto2_IDMansion" & _
        "e, Tasto3_CodiceCausale, Tasto3_IDMansione, Tasto4_CodiceCausale, Tasto4_IDMansi" & _
        "one, Tasto5_CodiceCausale, Tasto5_IDMansione, Tasto6_CodiceCausale, Tasto6_IDMan" & _
        "sione, Tasto7_CodiceCausale, Tasto7_IDMansione, Tasto8_CodiceCausale, Tasto8_IDM" & _
        "ansione, Tasto9_CodiceCausale, Tasto9_IDMansione, ID FROM P_Orologio ORDER BY ID"
        Me.OleDbSelectCommand2.Connection = Me.dcDBOverTime
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE P_Orologio SET Descrizione = ?, Attivo = ?, NomePrgScarico = ?, NomeFileS" & _
        "carico = ?, LunghezzaTracciato = ?, NumBadge_Inizio = ?, NumBadge_Offset = ?, Gi" & _
        "orno_Inizio = ?, Mese_Inizio = ?, Anno_Inizio = ?, Anno_Offset = ?, EntrataUscit" & _
        "a_Inizio = ?, Ore_Inizio = ?, Minuti_Inizio = ?, Causale_Inizio = ?, Causale_Off" & _
        "set = ?, IDTerminale_Inizio = ?, IDTerminale_Offset = ?, Entrata_Codice = ?, Usc" & _
        "ita_Codice = ?, Tasto1_CodiceCausale = ?, Tasto1_IDMansione = ?, Tasto2_CodiceCa" & _
        "usale = ?, Tasto2_IDMansione = ?, Tasto3_CodiceCausale = ?, Tasto3_IDMansione = " & _
        "?, Tasto4_CodiceCausale = ?, Tasto4_IDMansione = ?, Tasto5_CodiceCausale = ?, Ta" & _
        "sto5_IDMansione = ?, Tasto6_CodiceCausale = ?, Tasto6_IDMansione = ?, Tasto7_Cod" & _
        "iceCausale = ?, Tasto7_IDMansione = ?, Tasto8_CodiceCausale = ?, Tasto8_IDMansio" & _
        "ne = ?, Tasto9_CodiceCausale = ?, Tasto9_IDMansione = ? WHERE (ID = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.dcDBOverTime
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Descrizione", System.Data.OleDb.OleDbType.VarWChar, 50, "Descrizione"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Attivo", System.Data.OleDb.OleDbType.[Boolean], 2, "Attivo"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("NomePrgScarico", System.Data.OleDb.OleDbType.VarWChar, 255, "NomePrgScarico"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("NomeFileScarico", System.Data.OleDb.OleDbType.VarWChar, 255, "NomeFileScarico"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("LunghezzaTracciato", System.Data.OleDb.OleDbType.[Integer], 0, "LunghezzaTracciato"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("NumBadge_Inizio", System.Data.OleDb.OleDbType.[Integer], 0, "NumBadge_Inizio"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("NumBadge_Offset", System.Data.OleDb.OleDbType.[Integer], 0, "NumBadge_Offset"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Giorno_Inizio", System.Data.OleDb.OleDbType.[Integer], 0, "Giorno_Inizio"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Mese_Inizio", System.Data.OleDb.OleDbType.[Integer], 0, "Mese_Inizio"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Anno_Inizio", System.Data.OleDb.OleDbType.[Integer], 0, "Anno_Inizio"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Anno_Offset", System.Data.OleDb.OleDbType.[Integer], 0, "Anno_Offset"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("EntrataUscita_Inizio", System.Data.OleDb.OleDbType.[Integer], 0, "EntrataUscita_Inizio"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ore_Inizio", System.Data.OleDb.OleDbType.[Integer], 0, "Ore_Inizio"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Minuti_Inizio", System.Data.OleDb.OleDbType.[Integer], 0, "Minuti_Inizio"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Causale_Inizio", System.Data.OleDb.OleDbType.[Integer], 0, "Causale_Inizio"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Causale_Offset", System.Data.OleDb.OleDbType.[Integer], 0, "Causale_Offset"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDTerminale_Inizio", System.Data.OleDb.OleDbType.[Integer], 0, "IDTerminale_Inizio"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDTerminale_Offset", System.Data.OleDb.OleDbType.[Integer], 0, "IDTerminale_Offset"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Entrata_Codice", System.Data.OleDb.OleDbType.VarWChar, 5, "Entrata_Codice"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Uscita_Codice", System.Data.OleDb.OleDbType.VarWChar, 5, "Uscita_Codice"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto1_CodiceCausale", System.Data.OleDb.OleDbType.VarWChar, 5, "Tasto1_CodiceCausale"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto1_IDMansione", System.Data.OleDb.OleDbType.[Integer], 0, "Tasto1_IDMansione"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto2_CodiceCausale", System.Data.OleDb.OleDbType.VarWChar, 5, "Tasto2_CodiceCausale"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto2_IDMansione", System.Data.OleDb.OleDbType.[Integer], 0, "Tasto2_IDMansione"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto3_CodiceCausale", System.Data.OleDb.OleDbType.VarWChar, 5, "Tasto3_CodiceCausale"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto3_IDMansione", System.Data.OleDb.OleDbType.[Integer], 0, "Tasto3_IDMansione"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto4_CodiceCausale", System.Data.OleDb.OleDbType.VarWChar, 5, "Tasto4_CodiceCausale"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto4_IDMansione", System.Data.OleDb.OleDbType.[Integer], 0, "Tasto4_IDMansione"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto5_CodiceCausale", System.Data.OleDb.OleDbType.VarWChar, 5, "Tasto5_CodiceCausale"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto5_IDMansione", System.Data.OleDb.OleDbType.[Integer], 0, "Tasto5_IDMansione"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto6_CodiceCausale", System.Data.OleDb.OleDbType.VarWChar, 5, "Tasto6_CodiceCausale"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto6_IDMansione", System.Data.OleDb.OleDbType.[Integer], 0, "Tasto6_IDMansione"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto7_CodiceCausale", System.Data.OleDb.OleDbType.VarWChar, 5, "Tasto7_CodiceCausale"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto7_IDMansione", System.Data.OleDb.OleDbType.[Integer], 0, "Tasto7_IDMansione"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto8_CodiceCausale", System.Data.OleDb.OleDbType.VarWChar, 5, "Tasto8_CodiceCausale"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto8_IDMansione", System.Data.OleDb.OleDbType.[Integer], 0, "Tasto8_IDMansione"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto9_CodiceCausale", System.Data.OleDb.OleDbType.VarWChar, 5, "Tasto9_CodiceCausale"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tasto9_IDMansione", System.Data.OleDb.OleDbType.[Integer], 0, "Tasto9_IDMansione"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'dsP_Orologio
        '
        Me.dsP_Orologio.DataSetName = "dsP_Orologio"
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
        Me.tbForm.Size = New System.Drawing.Size(760, 31)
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
        Me.lblNavLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNavLocation.Location = New System.Drawing.Point(181, 4)
        Me.lblNavLocation.Name = "lblNavLocation"
        Me.lblNavLocation.Size = New System.Drawing.Size(96, 18)
        Me.lblNavLocation.TabIndex = 1
        Me.lblNavLocation.Text = ""
        '
        'TabContenitore
        '
        Me.TabContenitore.Controls.Add(Me.TabDettaglioTracciato)
        Me.TabContenitore.Location = New System.Drawing.Point(8, 36)
        Me.TabContenitore.Name = "TabContenitore"
        Me.TabContenitore.SelectedIndex = 0
        Me.TabContenitore.Size = New System.Drawing.Size(744, 468)
        Me.TabContenitore.TabIndex = 2
        '
        'TabDettaglioTracciato
        '
        Me.TabDettaglioTracciato.Controls.Add(Me.lblIDDipendente)
        Me.TabDettaglioTracciato.Controls.Add(Me.editID)
        Me.TabDettaglioTracciato.Controls.Add(Me.editDescrizione)
        Me.TabDettaglioTracciato.Controls.Add(Me.chkAttivo)
        Me.TabDettaglioTracciato.Controls.Add(Me.lblNomePrgScarico)
        Me.TabDettaglioTracciato.Controls.Add(Me.editNomePrgScarico)
        Me.TabDettaglioTracciato.Controls.Add(Me.lblNomeFileScarico)
        Me.TabDettaglioTracciato.Controls.Add(Me.editNomeFileScarico)
        Me.TabDettaglioTracciato.Controls.Add(Me.GroupBox1)
        Me.TabDettaglioTracciato.Controls.Add(Me.GroupBox2)
        Me.TabDettaglioTracciato.Controls.Add(Me.lvOrologio)
        Me.TabDettaglioTracciato.Location = New System.Drawing.Point(4, 22)
        Me.TabDettaglioTracciato.Name = "TabDettaglioTracciato"
        Me.TabDettaglioTracciato.Size = New System.Drawing.Size(736, 442)
        Me.TabDettaglioTracciato.TabIndex = 0
        Me.TabDettaglioTracciato.Text = "Dettaglio tracciato"
        '
        'lblIDDipendente
        '
        Me.lblIDDipendente.Location = New System.Drawing.Point(8, 11)
        Me.lblIDDipendente.Name = "lblIDDipendente"
        Me.lblIDDipendente.Size = New System.Drawing.Size(60, 18)
        Me.lblIDDipendente.TabIndex = 0
        Me.lblIDDipendente.Text = "Terminale"
        '
        'editID
        '
        Me.editID.Enabled = False
        Me.editID.Location = New System.Drawing.Point(72, 8)
        Me.editID.Name = "editID"
        Me.editID.Size = New System.Drawing.Size(48, 20)
        Me.editID.TabIndex = 1
        '
        'editDescrizione
        '
        Me.editDescrizione.MaxLength = 50
        Me.editDescrizione.Location = New System.Drawing.Point(128, 8)
        Me.editDescrizione.Name = "editDescrizione"
        Me.editDescrizione.Size = New System.Drawing.Size(300, 20)
        Me.editDescrizione.TabIndex = 2
        '
        'chkAttivo
        '
        Me.chkAttivo.Location = New System.Drawing.Point(440, 8)
        Me.chkAttivo.Name = "chkAttivo"
        Me.chkAttivo.Size = New System.Drawing.Size(80, 20)
        Me.chkAttivo.TabIndex = 3
        Me.chkAttivo.Text = "Attivo"
        '
        'lblNomePrgScarico
        '
        Me.lblNomePrgScarico.Location = New System.Drawing.Point(8, 37)
        Me.lblNomePrgScarico.Name = "lblNomePrgScarico"
        Me.lblNomePrgScarico.Size = New System.Drawing.Size(120, 18)
        Me.lblNomePrgScarico.TabIndex = 4
        Me.lblNomePrgScarico.Text = "Programma di scarico"
        '
        'editNomePrgScarico
        '
        Me.editNomePrgScarico.Controls.Add(Me.editbtnNomePrgScarico)
        Me.editNomePrgScarico.Location = New System.Drawing.Point(128, 34)
        Me.editNomePrgScarico.Mask = ""
        Me.editNomePrgScarico.MaxLength = 255
        Me.editNomePrgScarico.Name = "editNomePrgScarico"
        Me.editNomePrgScarico.Size = New System.Drawing.Size(416, 20)
        Me.editNomePrgScarico.TabIndex = 5
        '
        'editbtnNomePrgScarico
        '
        Me.editbtnNomePrgScarico.Align = Compona.Windows.Forms.TextBoxButtonAlign.Right
        Me.editbtnNomePrgScarico.Name = "editbtnNomePrgScarico"
        Me.editbtnNomePrgScarico.Size = New System.Drawing.Size(24, 16)
        Me.editbtnNomePrgScarico.TabIndex = 0
        '
        'lblNomeFileScarico
        '
        Me.lblNomeFileScarico.Location = New System.Drawing.Point(8, 63)
        Me.lblNomeFileScarico.Name = "lblNomeFileScarico"
        Me.lblNomeFileScarico.Size = New System.Drawing.Size(120, 18)
        Me.lblNomeFileScarico.TabIndex = 6
        Me.lblNomeFileScarico.Text = "File di scarico"
        '
        'editNomeFileScarico
        '
        Me.editNomeFileScarico.Controls.Add(Me.editbtnNomeFileScarico)
        Me.editNomeFileScarico.Location = New System.Drawing.Point(128, 60)
        Me.editNomeFileScarico.Mask = ""
        Me.editNomeFileScarico.MaxLength = 255
        Me.editNomeFileScarico.Name = "editNomeFileScarico"
        Me.editNomeFileScarico.Size = New System.Drawing.Size(416, 20)
        Me.editNomeFileScarico.TabIndex = 7
        '
        'editbtnNomeFileScarico
        '
        Me.editbtnNomeFileScarico.Align = Compona.Windows.Forms.TextBoxButtonAlign.Right
        Me.editbtnNomeFileScarico.Name = "editbtnNomeFileScarico"
        Me.editbtnNomeFileScarico.Size = New System.Drawing.Size(24, 16)
        Me.editbtnNomeFileScarico.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblLunghezzaTracciato)
        Me.GroupBox1.Controls.Add(Me.nudLunghezzaTracciato)
        Me.GroupBox1.Controls.Add(Me.lblCaratteri)
        Me.GroupBox1.Controls.Add(Me.lblInizio)
        Me.GroupBox1.Controls.Add(Me.lblBadge)
        Me.GroupBox1.Controls.Add(Me.nudNumBadge_Inizio)
        Me.GroupBox1.Controls.Add(Me.nudNumBadge_Offset)
        Me.GroupBox1.Controls.Add(Me.lblGiorno)
        Me.GroupBox1.Controls.Add(Me.nudGiorno_Inizio)
        Me.GroupBox1.Controls.Add(Me.nudGiorno_Offset)
        Me.GroupBox1.Controls.Add(Me.lblMese)
        Me.GroupBox1.Controls.Add(Me.nudMese_Inizio)
        Me.GroupBox1.Controls.Add(Me.nudMese_Offset)
        Me.GroupBox1.Controls.Add(Me.lblAnno)
        Me.GroupBox1.Controls.Add(Me.nudAnno_Inizio)
        Me.GroupBox1.Controls.Add(Me.nudAnno_Offset)
        Me.GroupBox1.Controls.Add(Me.lblEntrataUscita)
        Me.GroupBox1.Controls.Add(Me.nudEntrataUscita_Inizio)
        Me.GroupBox1.Controls.Add(Me.nudEntrataUscita_Offset)
        Me.GroupBox1.Controls.Add(Me.lblOre)
        Me.GroupBox1.Controls.Add(Me.nudOre_Inizio)
        Me.GroupBox1.Controls.Add(Me.nudOre_Offset)
        Me.GroupBox1.Controls.Add(Me.lblMinuti)
        Me.GroupBox1.Controls.Add(Me.nudMinuti_Inizio)
        Me.GroupBox1.Controls.Add(Me.nudMinuti_Offset)
        Me.GroupBox1.Controls.Add(Me.lblIDCausale)
        Me.GroupBox1.Controls.Add(Me.nudCausale_Inizio)
        Me.GroupBox1.Controls.Add(Me.nudCausale_Offset)
        Me.GroupBox1.Controls.Add(Me.lblIDTerminale)
        Me.GroupBox1.Controls.Add(Me.nudIDTerminale_Inizio)
        Me.GroupBox1.Controls.Add(Me.nudIDTerminale_Offset)
        Me.GroupBox1.Controls.Add(Me.lblCodificaEntrata)
        Me.GroupBox1.Controls.Add(Me.editEntrata_Codice)
        Me.GroupBox1.Controls.Add(Me.lblCodificaUscita)
        Me.GroupBox1.Controls.Add(Me.editUscita_Codice)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 88)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(260, 346)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tracciato del record (posizioni da 0)"
        '
        'lblLunghezzaTracciato
        '
        Me.lblLunghezzaTracciato.Location = New System.Drawing.Point(8, 22)
        Me.lblLunghezzaTracciato.Name = "lblLunghezzaTracciato"
        Me.lblLunghezzaTracciato.Size = New System.Drawing.Size(100, 18)
        Me.lblLunghezzaTracciato.TabIndex = 0
        Me.lblLunghezzaTracciato.Text = "Lunghezza record"
        '
        'nudLunghezzaTracciato
        '
        Me.nudLunghezzaTracciato.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudLunghezzaTracciato.Location = New System.Drawing.Point(112, 20)
        Me.nudLunghezzaTracciato.Name = "nudLunghezzaTracciato"
        Me.nudLunghezzaTracciato.Size = New System.Drawing.Size(56, 20)
        Me.nudLunghezzaTracciato.TabIndex = 1
        '
        'lblCaratteri
        '
        Me.lblCaratteri.Location = New System.Drawing.Point(172, 22)
        Me.lblCaratteri.Name = "lblCaratteri"
        Me.lblCaratteri.Size = New System.Drawing.Size(70, 18)
        Me.lblCaratteri.TabIndex = 2
        Me.lblCaratteri.Text = "caratteri"
        '
        'lblInizio
        '
        Me.lblInizio.Location = New System.Drawing.Point(112, 48)
        Me.lblInizio.Name = "lblInizio"
        Me.lblInizio.Size = New System.Drawing.Size(140, 18)
        Me.lblInizio.TabIndex = 3
        Me.lblInizio.Text = "Inizio      Lunghezza"
        '
        'lblBadge
        '
        Me.lblBadge.Location = New System.Drawing.Point(8, 70)
        Me.lblBadge.Name = "lblBadge"
        Me.lblBadge.Size = New System.Drawing.Size(100, 18)
        Me.lblBadge.TabIndex = 4
        Me.lblBadge.Text = "Badge"
        '
        'nudNumBadge_Inizio
        '
        Me.nudNumBadge_Inizio.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudNumBadge_Inizio.Location = New System.Drawing.Point(112, 68)
        Me.nudNumBadge_Inizio.Name = "nudNumBadge_Inizio"
        Me.nudNumBadge_Inizio.Size = New System.Drawing.Size(56, 20)
        Me.nudNumBadge_Inizio.TabIndex = 5
        '
        'nudNumBadge_Offset
        '
        Me.nudNumBadge_Offset.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudNumBadge_Offset.Location = New System.Drawing.Point(176, 68)
        Me.nudNumBadge_Offset.Name = "nudNumBadge_Offset"
        Me.nudNumBadge_Offset.Size = New System.Drawing.Size(56, 20)
        Me.nudNumBadge_Offset.TabIndex = 6
        '
        'lblGiorno
        '
        Me.lblGiorno.Location = New System.Drawing.Point(8, 94)
        Me.lblGiorno.Name = "lblGiorno"
        Me.lblGiorno.Size = New System.Drawing.Size(100, 18)
        Me.lblGiorno.TabIndex = 7
        Me.lblGiorno.Text = "Giorno"
        '
        'nudGiorno_Inizio
        '
        Me.nudGiorno_Inizio.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudGiorno_Inizio.Location = New System.Drawing.Point(112, 92)
        Me.nudGiorno_Inizio.Name = "nudGiorno_Inizio"
        Me.nudGiorno_Inizio.Size = New System.Drawing.Size(56, 20)
        Me.nudGiorno_Inizio.TabIndex = 8
        '
        'nudGiorno_Offset
        '
        Me.nudGiorno_Offset.Enabled = False
        Me.nudGiorno_Offset.Value = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudGiorno_Offset.Location = New System.Drawing.Point(176, 92)
        Me.nudGiorno_Offset.Name = "nudGiorno_Offset"
        Me.nudGiorno_Offset.Size = New System.Drawing.Size(56, 20)
        Me.nudGiorno_Offset.TabIndex = 9
        '
        'lblMese
        '
        Me.lblMese.Location = New System.Drawing.Point(8, 118)
        Me.lblMese.Name = "lblMese"
        Me.lblMese.Size = New System.Drawing.Size(100, 18)
        Me.lblMese.TabIndex = 10
        Me.lblMese.Text = "Mese"
        '
        'nudMese_Inizio
        '
        Me.nudMese_Inizio.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudMese_Inizio.Location = New System.Drawing.Point(112, 116)
        Me.nudMese_Inizio.Name = "nudMese_Inizio"
        Me.nudMese_Inizio.Size = New System.Drawing.Size(56, 20)
        Me.nudMese_Inizio.TabIndex = 11
        '
        'nudMese_Offset
        '
        Me.nudMese_Offset.Enabled = False
        Me.nudMese_Offset.Value = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudMese_Offset.Location = New System.Drawing.Point(176, 116)
        Me.nudMese_Offset.Name = "nudMese_Offset"
        Me.nudMese_Offset.Size = New System.Drawing.Size(56, 20)
        Me.nudMese_Offset.TabIndex = 12
        '
        'lblAnno
        '
        Me.lblAnno.Location = New System.Drawing.Point(8, 142)
        Me.lblAnno.Name = "lblAnno"
        Me.lblAnno.Size = New System.Drawing.Size(100, 18)
        Me.lblAnno.TabIndex = 13
        Me.lblAnno.Text = "Anno"
        '
        'nudAnno_Inizio
        '
        Me.nudAnno_Inizio.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudAnno_Inizio.Location = New System.Drawing.Point(112, 140)
        Me.nudAnno_Inizio.Name = "nudAnno_Inizio"
        Me.nudAnno_Inizio.Size = New System.Drawing.Size(56, 20)
        Me.nudAnno_Inizio.TabIndex = 14
        '
        'nudAnno_Offset
        '
        Me.nudAnno_Offset.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudAnno_Offset.Location = New System.Drawing.Point(176, 140)
        Me.nudAnno_Offset.Name = "nudAnno_Offset"
        Me.nudAnno_Offset.Size = New System.Drawing.Size(56, 20)
        Me.nudAnno_Offset.TabIndex = 15
        '
        'lblEntrataUscita
        '
        Me.lblEntrataUscita.Location = New System.Drawing.Point(8, 166)
        Me.lblEntrataUscita.Name = "lblEntrataUscita"
        Me.lblEntrataUscita.Size = New System.Drawing.Size(100, 18)
        Me.lblEntrataUscita.TabIndex = 16
        Me.lblEntrataUscita.Text = "Entrata/Uscita"
        '
        'nudEntrataUscita_Inizio
        '
        Me.nudEntrataUscita_Inizio.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudEntrataUscita_Inizio.Location = New System.Drawing.Point(112, 164)
        Me.nudEntrataUscita_Inizio.Name = "nudEntrataUscita_Inizio"
        Me.nudEntrataUscita_Inizio.Size = New System.Drawing.Size(56, 20)
        Me.nudEntrataUscita_Inizio.TabIndex = 17
        '
        'nudEntrataUscita_Offset
        '
        Me.nudEntrataUscita_Offset.Enabled = False
        Me.nudEntrataUscita_Offset.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudEntrataUscita_Offset.Location = New System.Drawing.Point(176, 164)
        Me.nudEntrataUscita_Offset.Name = "nudEntrataUscita_Offset"
        Me.nudEntrataUscita_Offset.Size = New System.Drawing.Size(56, 20)
        Me.nudEntrataUscita_Offset.TabIndex = 18
        '
        'lblOre
        '
        Me.lblOre.Location = New System.Drawing.Point(8, 190)
        Me.lblOre.Name = "lblOre"
        Me.lblOre.Size = New System.Drawing.Size(100, 18)
        Me.lblOre.TabIndex = 19
        Me.lblOre.Text = "Ore"
        '
        'nudOre_Inizio
        '
        Me.nudOre_Inizio.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudOre_Inizio.Location = New System.Drawing.Point(112, 188)
        Me.nudOre_Inizio.Name = "nudOre_Inizio"
        Me.nudOre_Inizio.Size = New System.Drawing.Size(56, 20)
        Me.nudOre_Inizio.TabIndex = 20
        '
        'nudOre_Offset
        '
        Me.nudOre_Offset.Enabled = False
        Me.nudOre_Offset.Value = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudOre_Offset.Location = New System.Drawing.Point(176, 188)
        Me.nudOre_Offset.Name = "nudOre_Offset"
        Me.nudOre_Offset.Size = New System.Drawing.Size(56, 20)
        Me.nudOre_Offset.TabIndex = 21
        '
        'lblMinuti
        '
        Me.lblMinuti.Location = New System.Drawing.Point(8, 214)
        Me.lblMinuti.Name = "lblMinuti"
        Me.lblMinuti.Size = New System.Drawing.Size(100, 18)
        Me.lblMinuti.TabIndex = 22
        Me.lblMinuti.Text = "Minuti"
        '
        'nudMinuti_Inizio
        '
        Me.nudMinuti_Inizio.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudMinuti_Inizio.Location = New System.Drawing.Point(112, 212)
        Me.nudMinuti_Inizio.Name = "nudMinuti_Inizio"
        Me.nudMinuti_Inizio.Size = New System.Drawing.Size(56, 20)
        Me.nudMinuti_Inizio.TabIndex = 23
        '
        'nudMinuti_Offset
        '
        Me.nudMinuti_Offset.Enabled = False
        Me.nudMinuti_Offset.Value = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudMinuti_Offset.Location = New System.Drawing.Point(176, 212)
        Me.nudMinuti_Offset.Name = "nudMinuti_Offset"
        Me.nudMinuti_Offset.Size = New System.Drawing.Size(56, 20)
        Me.nudMinuti_Offset.TabIndex = 24
        '
        'lblIDCausale
        '
        Me.lblIDCausale.Location = New System.Drawing.Point(8, 238)
        Me.lblIDCausale.Name = "lblIDCausale"
        Me.lblIDCausale.Size = New System.Drawing.Size(100, 18)
        Me.lblIDCausale.TabIndex = 25
        Me.lblIDCausale.Text = "Causale"
        '
        'nudCausale_Inizio
        '
        Me.nudCausale_Inizio.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudCausale_Inizio.Location = New System.Drawing.Point(112, 236)
        Me.nudCausale_Inizio.Name = "nudCausale_Inizio"
        Me.nudCausale_Inizio.Size = New System.Drawing.Size(56, 20)
        Me.nudCausale_Inizio.TabIndex = 26
        '
        'nudCausale_Offset
        '
        Me.nudCausale_Offset.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudCausale_Offset.Location = New System.Drawing.Point(176, 236)
        Me.nudCausale_Offset.Name = "nudCausale_Offset"
        Me.nudCausale_Offset.Size = New System.Drawing.Size(56, 20)
        Me.nudCausale_Offset.TabIndex = 27
        '
        'lblIDTerminale
        '
        Me.lblIDTerminale.Location = New System.Drawing.Point(8, 262)
        Me.lblIDTerminale.Name = "lblIDTerminale"
        Me.lblIDTerminale.Size = New System.Drawing.Size(100, 18)
        Me.lblIDTerminale.TabIndex = 28
        Me.lblIDTerminale.Text = "Terminale"
        '
        'nudIDTerminale_Inizio
        '
        Me.nudIDTerminale_Inizio.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudIDTerminale_Inizio.Location = New System.Drawing.Point(112, 260)
        Me.nudIDTerminale_Inizio.Name = "nudIDTerminale_Inizio"
        Me.nudIDTerminale_Inizio.Size = New System.Drawing.Size(56, 20)
        Me.nudIDTerminale_Inizio.TabIndex = 29
        '
        'nudIDTerminale_Offset
        '
        Me.nudIDTerminale_Offset.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudIDTerminale_Offset.Location = New System.Drawing.Point(176, 260)
        Me.nudIDTerminale_Offset.Name = "nudIDTerminale_Offset"
        Me.nudIDTerminale_Offset.Size = New System.Drawing.Size(56, 20)
        Me.nudIDTerminale_Offset.TabIndex = 30
        '
        'lblCodificaEntrata
        '
        Me.lblCodificaEntrata.Location = New System.Drawing.Point(8, 286)
        Me.lblCodificaEntrata.Name = "lblCodificaEntrata"
        Me.lblCodificaEntrata.Size = New System.Drawing.Size(100, 18)
        Me.lblCodificaEntrata.TabIndex = 31
        Me.lblCodificaEntrata.Text = "Codice di entrata"
        '
        'editEntrata_Codice
        '
        Me.editEntrata_Codice.MaxLength = 5
        Me.editEntrata_Codice.Location = New System.Drawing.Point(112, 284)
        Me.editEntrata_Codice.Name = "editEntrata_Codice"
        Me.editEntrata_Codice.Size = New System.Drawing.Size(56, 20)
        Me.editEntrata_Codice.TabIndex = 32
        '
        'lblCodificaUscita
        '
        Me.lblCodificaUscita.Location = New System.Drawing.Point(8, 310)
        Me.lblCodificaUscita.Name = "lblCodificaUscita"
        Me.lblCodificaUscita.Size = New System.Drawing.Size(100, 18)
        Me.lblCodificaUscita.TabIndex = 33
        Me.lblCodificaUscita.Text = "Codice di uscita"
        '
        'editUscita_Codice
        '
        Me.editUscita_Codice.MaxLength = 5
        Me.editUscita_Codice.Location = New System.Drawing.Point(112, 308)
        Me.editUscita_Codice.Name = "editUscita_Codice"
        Me.editUscita_Codice.Size = New System.Drawing.Size(56, 20)
        Me.editUscita_Codice.TabIndex = 34
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblCausale)
        Me.GroupBox2.Controls.Add(Me.lblMansione)
        Me.GroupBox2.Controls.Add(Me.lblTasto1)
        Me.GroupBox2.Controls.Add(Me.editTasto1_CodiceCausale)
        Me.GroupBox2.Controls.Add(Me.cbTasto1_IDMansione)
        Me.GroupBox2.Controls.Add(Me.lblTasto2)
        Me.GroupBox2.Controls.Add(Me.editTasto2_CodiceCausale)
        Me.GroupBox2.Controls.Add(Me.cbTasto2_IDMansione)
        Me.GroupBox2.Controls.Add(Me.lblTasto3)
        Me.GroupBox2.Controls.Add(Me.editTasto3_CodiceCausale)
        Me.GroupBox2.Controls.Add(Me.cbTasto3_IDMansione)
        Me.GroupBox2.Controls.Add(Me.lblTasto4)
        Me.GroupBox2.Controls.Add(Me.editTasto4_CodiceCausale)
        Me.GroupBox2.Controls.Add(Me.cbTasto4_IDMansione)
        Me.GroupBox2.Controls.Add(Me.lblTasto5)
        Me.GroupBox2.Controls.Add(Me.editTasto5_CodiceCausale)
        Me.GroupBox2.Controls.Add(Me.cbTasto5_IDMansione)
        Me.GroupBox2.Controls.Add(Me.lblTasto6)
        Me.GroupBox2.Controls.Add(Me.editTasto6_CodiceCausale)
        Me.GroupBox2.Controls.Add(Me.cbTasto6_IDMansione)
        Me.GroupBox2.Controls.Add(Me.lblTasto7)
        Me.GroupBox2.Controls.Add(Me.editTasto7_CodiceCausale)
        Me.GroupBox2.Controls.Add(Me.cbTasto7_IDMansione)
        Me.GroupBox2.Controls.Add(Me.lblTasto8)
        Me.GroupBox2.Controls.Add(Me.editTasto8_CodiceCausale)
        Me.GroupBox2.Controls.Add(Me.cbTasto8_IDMansione)
        Me.GroupBox2.Controls.Add(Me.lblTasto9)
        Me.GroupBox2.Controls.Add(Me.editTasto9_CodiceCausale)
        Me.GroupBox2.Controls.Add(Me.cbTasto9_IDMansione)
        Me.GroupBox2.Location = New System.Drawing.Point(276, 88)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(272, 346)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Tasti del terminale"
        '
        'lblCausale
        '
        Me.lblCausale.Location = New System.Drawing.Point(64, 22)
        Me.lblCausale.Name = "lblCausale"
        Me.lblCausale.Size = New System.Drawing.Size(60, 18)
        Me.lblCausale.TabIndex = 0
        Me.lblCausale.Text = "Causale"
        '
        'lblMansione
        '
        Me.lblMansione.Location = New System.Drawing.Point(128, 22)
        Me.lblMansione.Name = "lblMansione"
        Me.lblMansione.Size = New System.Drawing.Size(136, 18)
        Me.lblMansione.TabIndex = 1
        Me.lblMansione.Text = "Causale di timbratura"
        '
        'lblTasto1
        '
        Me.lblTasto1.Location = New System.Drawing.Point(8, 45)
        Me.lblTasto1.Name = "lblTasto1"
        Me.lblTasto1.Size = New System.Drawing.Size(52, 18)
        Me.lblTasto1.TabIndex = 2
        Me.lblTasto1.Text = "Tasto 1"
        '
        'editTasto1_CodiceCausale
        '
        Me.editTasto1_CodiceCausale.MaxLength = 5
        Me.editTasto1_CodiceCausale.Location = New System.Drawing.Point(64, 42)
        Me.editTasto1_CodiceCausale.Name = "editTasto1_CodiceCausale"
        Me.editTasto1_CodiceCausale.Size = New System.Drawing.Size(56, 20)
        Me.editTasto1_CodiceCausale.TabIndex = 3
        '
        'cbTasto1_IDMansione
        '
        Me.cbTasto1_IDMansione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTasto1_IDMansione.Location = New System.Drawing.Point(128, 42)
        Me.cbTasto1_IDMansione.Name = "cbTasto1_IDMansione"
        Me.cbTasto1_IDMansione.Size = New System.Drawing.Size(136, 21)
        Me.cbTasto1_IDMansione.TabIndex = 4
        '
        'lblTasto2
        '
        Me.lblTasto2.Location = New System.Drawing.Point(8, 77)
        Me.lblTasto2.Name = "lblTasto2"
        Me.lblTasto2.Size = New System.Drawing.Size(52, 18)
        Me.lblTasto2.TabIndex = 5
        Me.lblTasto2.Text = "Tasto 2"
        '
        'editTasto2_CodiceCausale
        '
        Me.editTasto2_CodiceCausale.MaxLength = 5
        Me.editTasto2_CodiceCausale.Location = New System.Drawing.Point(64, 74)
        Me.editTasto2_CodiceCausale.Name = "editTasto2_CodiceCausale"
        Me.editTasto2_CodiceCausale.Size = New System.Drawing.Size(56, 20)
        Me.editTasto2_CodiceCausale.TabIndex = 6
        '
        'cbTasto2_IDMansione
        '
        Me.cbTasto2_IDMansione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTasto2_IDMansione.Location = New System.Drawing.Point(128, 74)
        Me.cbTasto2_IDMansione.Name = "cbTasto2_IDMansione"
        Me.cbTasto2_IDMansione.Size = New System.Drawing.Size(136, 21)
        Me.cbTasto2_IDMansione.TabIndex = 7
        '
        'lblTasto3
        '
        Me.lblTasto3.Location = New System.Drawing.Point(8, 109)
        Me.lblTasto3.Name = "lblTasto3"
        Me.lblTasto3.Size = New System.Drawing.Size(52, 18)
        Me.lblTasto3.TabIndex = 8
        Me.lblTasto3.Text = "Tasto 3"
        '
        'editTasto3_CodiceCausale
        '
        Me.editTasto3_CodiceCausale.MaxLength = 5
        Me.editTasto3_CodiceCausale.Location = New System.Drawing.Point(64, 106)
        Me.editTasto3_CodiceCausale.Name = "editTasto3_CodiceCausale"
        Me.editTasto3_CodiceCausale.Size = New System.Drawing.Size(56, 20)
        Me.editTasto3_CodiceCausale.TabIndex = 9
        '
        'cbTasto3_IDMansione
        '
        Me.cbTasto3_IDMansione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTasto3_IDMansione.Location = New System.Drawing.Point(128, 106)
        Me.cbTasto3_IDMansione.Name = "cbTasto3_IDMansione"
        Me.cbTasto3_IDMansione.Size = New System.Drawing.Size(136, 21)
        Me.cbTasto3_IDMansione.TabIndex = 10
        '
        'lblTasto4
        '
        Me.lblTasto4.Location = New System.Drawing.Point(8, 141)
        Me.lblTasto4.Name = "lblTasto4"
        Me.lblTasto4.Size = New System.Drawing.Size(52, 18)
        Me.lblTasto4.TabIndex = 11
        Me.lblTasto4.Text = "Tasto 4"
        '
        'editTasto4_CodiceCausale
        '
        Me.editTasto4_CodiceCausale.MaxLength = 5
        Me.editTasto4_CodiceCausale.Location = New System.Drawing.Point(64, 138)
        Me.editTasto4_CodiceCausale.Name = "editTasto4_CodiceCausale"
        Me.editTasto4_CodiceCausale.Size = New System.Drawing.Size(56, 20)
        Me.editTasto4_CodiceCausale.TabIndex = 12
        '
        'cbTasto4_IDMansione
        '
        Me.cbTasto4_IDMansione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTasto4_IDMansione.Location = New System.Drawing.Point(128, 138)
        Me.cbTasto4_IDMansione.Name = "cbTasto4_IDMansione"
        Me.cbTasto4_IDMansione.Size = New System.Drawing.Size(136, 21)
        Me.cbTasto4_IDMansione.TabIndex = 13
        '
        'lblTasto5
        '
        Me.lblTasto5.Location = New System.Drawing.Point(8, 173)
        Me.lblTasto5.Name = "lblTasto5"
        Me.lblTasto5.Size = New System.Drawing.Size(52, 18)
        Me.lblTasto5.TabIndex = 14
        Me.lblTasto5.Text = "Tasto 5"
        '
        'editTasto5_CodiceCausale
        '
        Me.editTasto5_CodiceCausale.MaxLength = 5
        Me.editTasto5_CodiceCausale.Location = New System.Drawing.Point(64, 170)
        Me.editTasto5_CodiceCausale.Name = "editTasto5_CodiceCausale"
        Me.editTasto5_CodiceCausale.Size = New System.Drawing.Size(56, 20)
        Me.editTasto5_CodiceCausale.TabIndex = 15
        '
        'cbTasto5_IDMansione
        '
        Me.cbTasto5_IDMansione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTasto5_IDMansione.Location = New System.Drawing.Point(128, 170)
        Me.cbTasto5_IDMansione.Name = "cbTasto5_IDMansione"
        Me.cbTasto5_IDMansione.Size = New System.Drawing.Size(136, 21)
        Me.cbTasto5_IDMansione.TabIndex = 16
        '
        'lblTasto6
        '
        Me.lblTasto6.Location = New System.Drawing.Point(8, 205)
        Me.lblTasto6.Name = "lblTasto6"
        Me.lblTasto6.Size = New System.Drawing.Size(52, 18)
        Me.lblTasto6.TabIndex = 17
        Me.lblTasto6.Text = "Tasto 6"
        '
        'editTasto6_CodiceCausale
        '
        Me.editTasto6_CodiceCausale.MaxLength = 5
        Me.editTasto6_CodiceCausale.Location = New System.Drawing.Point(64, 202)
        Me.editTasto6_CodiceCausale.Name = "editTasto6_CodiceCausale"
        Me.editTasto6_CodiceCausale.Size = New System.Drawing.Size(56, 20)
        Me.editTasto6_CodiceCausale.TabIndex = 18
        '
        'cbTasto6_IDMansione
        '
        Me.cbTasto6_IDMansione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTasto6_IDMansione.Location = New System.Drawing.Point(128, 202)
        Me.cbTasto6_IDMansione.Name = "cbTasto6_IDMansione"
        Me.cbTasto6_IDMansione.Size = New System.Drawing.Size(136, 21)
        Me.cbTasto6_IDMansione.TabIndex = 19
        '
        'lblTasto7
        '
        Me.lblTasto7.Location = New System.Drawing.Point(8, 237)
        Me.lblTasto7.Name = "lblTasto7"
        Me.lblTasto7.Size = New System.Drawing.Size(52, 18)
        Me.lblTasto7.TabIndex = 20
        Me.lblTasto7.Text = "Tasto 7"
        '
        'editTasto7_CodiceCausale
        '
        Me.editTasto7_CodiceCausale.MaxLength = 5
        Me.editTasto7_CodiceCausale.Location = New System.Drawing.Point(64, 234)
        Me.editTasto7_CodiceCausale.Name = "editTasto7_CodiceCausale"
        Me.editTasto7_CodiceCausale.Size = New System.Drawing.Size(56, 20)
        Me.editTasto7_CodiceCausale.TabIndex = 21
        '
        'cbTasto7_IDMansione
        '
        Me.cbTasto7_IDMansione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTasto7_IDMansione.Location = New System.Drawing.Point(128, 234)
        Me.cbTasto7_IDMansione.Name = "cbTasto7_IDMansione"
        Me.cbTasto7_IDMansione.Size = New System.Drawing.Size(136, 21)
        Me.cbTasto7_IDMansione.TabIndex = 22
        '
        'lblTasto8
        '
        Me.lblTasto8.Location = New System.Drawing.Point(8, 269)
        Me.lblTasto8.Name = "lblTasto8"
        Me.lblTasto8.Size = New System.Drawing.Size(52, 18)
        Me.lblTasto8.TabIndex = 23
        Me.lblTasto8.Text = "Tasto 8"
        '
        'editTasto8_CodiceCausale
        '
        Me.editTasto8_CodiceCausale.MaxLength = 5
        Me.editTasto8_CodiceCausale.Location = New System.Drawing.Point(64, 266)
        Me.editTasto8_CodiceCausale.Name = "editTasto8_CodiceCausale"
        Me.editTasto8_CodiceCausale.Size = New System.Drawing.Size(56, 20)
        Me.editTasto8_CodiceCausale.TabIndex = 24
        '
        'cbTasto8_IDMansione
        '
        Me.cbTasto8_IDMansione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTasto8_IDMansione.Location = New System.Drawing.Point(128, 266)
        Me.cbTasto8_IDMansione.Name = "cbTasto8_IDMansione"
        Me.cbTasto8_IDMansione.Size = New System.Drawing.Size(136, 21)
        Me.cbTasto8_IDMansione.TabIndex = 25
        '
        'lblTasto9
        '
        Me.lblTasto9.Location = New System.Drawing.Point(8, 301)
        Me.lblTasto9.Name = "lblTasto9"
        Me.lblTasto9.Size = New System.Drawing.Size(52, 18)
        Me.lblTasto9.TabIndex = 26
        Me.lblTasto9.Text = "Tasto 9"
        '
        'editTasto9_CodiceCausale
        '
        Me.editTasto9_CodiceCausale.MaxLength = 5
        Me.editTasto9_CodiceCausale.Location = New System.Drawing.Point(64, 298)
        Me.editTasto9_CodiceCausale.Name = "editTasto9_CodiceCausale"
        Me.editTasto9_CodiceCausale.Size = New System.Drawing.Size(56, 20)
        Me.editTasto9_CodiceCausale.TabIndex = 27
        '
        'cbTasto9_IDMansione
        '
        Me.cbTasto9_IDMansione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTasto9_IDMansione.Location = New System.Drawing.Point(128, 298)
        Me.cbTasto9_IDMansione.Name = "cbTasto9_IDMansione"
        Me.cbTasto9_IDMansione.Size = New System.Drawing.Size(136, 21)
        Me.cbTasto9_IDMansione.TabIndex = 28
        '
        'lvOrologio
        '
        Me.lvOrologio.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvOrologio_ID, Me.lvOrologio_Descrizione, Me.lvOrologio_Attivo})
        Me.lvOrologio.FullRowSelect = True
        Me.lvOrologio.GridLines = True
        Me.lvOrologio.HideSelection = False
        Me.lvOrologio.Location = New System.Drawing.Point(556, 8)
        Me.lvOrologio.MultiSelect = False
        Me.lvOrologio.Name = "lvOrologio"
        Me.lvOrologio.Size = New System.Drawing.Size(172, 426)
        Me.lvOrologio.TabIndex = 10
        Me.lvOrologio.View = System.Windows.Forms.View.Details
        Me.lvOrologio_ID.Text = "ID"
        Me.lvOrologio_ID.Width = 32
        Me.lvOrologio_Descrizione.Text = "Terminale"
        Me.lvOrologio_Descrizione.Width = 90
        Me.lvOrologio_Attivo.Text = "Attivo"
        Me.lvOrologio_Attivo.Width = 44
        '
        'FrmOrologio
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(760, 512)
        Me.Controls.Add(Me.lblNavLocation)
        Me.Controls.Add(Me.tbForm)
        Me.Controls.Add(Me.TabContenitore)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "FrmOrologio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Terminali di timbratura"
        CType(Me.nudLunghezzaTracciato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudNumBadge_Inizio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudNumBadge_Offset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGiorno_Inizio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGiorno_Offset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMese_Inizio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMese_Offset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAnno_Inizio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAnno_Offset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudEntrataUscita_Inizio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudEntrataUscita_Offset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOre_Inizio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOre_Offset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMinuti_Inizio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMinuti_Offset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCausale_Inizio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCausale_Offset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIDTerminale_Inizio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIDTerminale_Offset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabContenitore.ResumeLayout(False)
        Me.TabDettaglioTracciato.ResumeLayout(False)
        Me.TabDettaglioTracciato.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
