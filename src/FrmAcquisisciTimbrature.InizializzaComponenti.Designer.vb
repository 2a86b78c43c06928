Partial Public Class FrmAcquisisciTimbrature
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue crea i controlli, le connessioni e gli adapter del form.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.dcDBOverTime = New System.Data.OleDb.OleDbConnection()
        Me.dcDBOverTimeLog = New System.Data.OleDb.OleDbConnection()
        Me.daP_Orologio = New System.Data.OleDb.OleDbDataAdapter()
        Me.daD_AnagAmm = New System.Data.OleDb.OleDbDataAdapter()
        Me.daD_Timbratura = New System.Data.OleDb.OleDbDataAdapter()
        Me.daD_Cartellino = New System.Data.OleDb.OleDbDataAdapter()
        Me.daD_SchemaLavoro = New System.Data.OleDb.OleDbDataAdapter()
        Me.daD_FiltraggioOrario = New System.Data.OleDb.OleDbDataAdapter()
        Me.daD_Straordinario = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.dsP_Orologio = New OverTime.NET.dsP_Orologio()
        Me.dsD_AnagAmm = New OverTime.NET.dsD_AnagAmm()
        Me.dsD_Timbratura = New OverTime.NET.dsD_Timbratura()
        Me.dsD_Cartellino = New OverTime.NET.dsD_Cartellino()
        Me.dsD_SchemaLavoro = New OverTime.NET.dsD_SchemaLavoro()
        Me.dsD_FiltraggioOrario = New OverTime.NET.dsD_FiltraggioOrario()
        Me.dsD_Straordinario = New OverTime.NET.dsD_Straordinario()
        Me.TabContenitore = New System.Windows.Forms.TabControl()
        Me.TabGenerale = New System.Windows.Forms.TabPage()
        Me.TabStatistiche = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.lvTerminali = New System.Windows.Forms.ListView()
        Me.lvTerminali_ID = New System.Windows.Forms.ColumnHeader()
        Me.lvTerminali_Descrizione = New System.Windows.Forms.ColumnHeader()
        Me.lvTerminali_NomePrgScarico = New System.Windows.Forms.ColumnHeader()
        Me.lvTerminali_NomeFileScarico = New System.Windows.Forms.ColumnHeader()
        Me.lblMeseAnno = New System.Windows.Forms.Label()
        Me.dtpMeseAnno = New System.Windows.Forms.DateTimePicker()
        Me.btnAvviaAcquisizione = New System.Windows.Forms.Button()
        Me.lblTerminaleCorrente = New System.Windows.Forms.Label()
        Me.pgrElaborazioneTerminali = New System.Windows.Forms.ProgressBar()
        Me.lblDipendenteCorrente = New System.Windows.Forms.Label()
        Me.pgrElaborazioneErrori = New System.Windows.Forms.ProgressBar()
        Me.lblDipendenteCorrente_Dettaglio = New System.Windows.Forms.Label()
        Me.lvErrori = New System.Windows.Forms.ListView()
        Me.lvErrori_IDDipendente = New System.Windows.Forms.ColumnHeader()
        Me.lvErrori_Nominativo = New System.Windows.Forms.ColumnHeader()
        Me.lvErrori_Data = New System.Windows.Forms.ColumnHeader()
        Me.lvErrori_Orario = New System.Windows.Forms.ColumnHeader()
        Me.lvErrori_Verso = New System.Windows.Forms.ColumnHeader()
        Me.lvErrori_Errore = New System.Windows.Forms.ColumnHeader()
        Me.lvErrori_Stato = New System.Windows.Forms.ColumnHeader()
        Me.lblTotaleTimbAnalizzate = New System.Windows.Forms.Label()
        Me.editTotaleTimbAnalizzate = New System.Windows.Forms.TextBox()
        Me.lblTotaleErrori = New System.Windows.Forms.Label()
        Me.editTotaleErrori = New System.Windows.Forms.TextBox()
        Me.lblPercentualeErrori = New System.Windows.Forms.Label()
        Me.lblTotaleErroriCorretti = New System.Windows.Forms.Label()
        Me.editTotaleErroriCorretti = New System.Windows.Forms.TextBox()
        Me.lblPercentualeErroriCorretti = New System.Windows.Forms.Label()
        Me.lblTotaleErroriNonCorretti = New System.Windows.Forms.Label()
        Me.editTotaleErroriNonCorretti = New System.Windows.Forms.TextBox()
        Me.lblPercentualeErroriNonCorretti = New System.Windows.Forms.Label()
        Me.lblTotaleErroriFormali = New System.Windows.Forms.Label()
        Me.editTotaleErroriFormali = New System.Windows.Forms.TextBox()
        Me.lblPercentualeErroriFormali = New System.Windows.Forms.Label()
        Me.lblTempoImportazione = New System.Windows.Forms.Label()
        Me.editTempoImportazione = New System.Windows.Forms.TextBox()
        Me.lblTempoElaborazione = New System.Windows.Forms.Label()
        Me.editTempoElaborazione = New System.Windows.Forms.TextBox()
        Me.lblTempoCompilazione = New System.Windows.Forms.Label()
        Me.editTempoCompilazione = New System.Windows.Forms.TextBox()
        Me.btnPresentiAssenti = New System.Windows.Forms.Button()
        Me.btnFirmeDimenticate = New System.Windows.Forms.Button()
        Me.btnPubblicazioneWeb = New System.Windows.Forms.Button()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.TabContenitore.SuspendLayout()
        Me.TabGenerale.SuspendLayout()
        Me.TabStatistiche.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'dcDBOverTime
        '
        Me.dcDBOverTime.ConnectionString = ""
        '
        'dcDBOverTimeLog
        '
        Me.dcDBOverTimeLog.ConnectionString = ""
        '
        'daP_Orologio
        '
        Me.daP_Orologio.SelectCommand = Me.OleDbSelectCommand7
        Me.daP_Orologio.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "P_Orologio")})
        '
        'OleDbSelectCommand7
        '
        Me.OleDbSelectCommand7.CommandText = "SELECT Descrizione, Attivo, NomePrgScarico, NomeFileScarico, LunghezzaTracciato," & _
        " NumBadge_Inizio, NumBadge_Offset, Giorno_Inizio, Mese_Inizio, Anno_Inizio, Anno" & _
        "_Offset, EntrataUscita_Inizio, Ore_Inizio, Minuti_Inizio, Causale_Inizio, Causal" & _
        "e_Offset, IDTerminale_Inizio, IDTerminale_Offset, Entrata_Codice, Uscita_Codice," & _
        " Tasto1_CodiceCausale, Tasto1_IDMansione, Tasto2_CodiceCausale, Tasto2_IDMansion" & _
        "e, Tasto3_CodiceCausale, Tasto3_IDMansione, Tasto4_CodiceCausale, Tasto4_IDMansi" & _
        "one, Tasto5_CodiceCausale, Tasto5_IDMansione, Tasto6_CodiceCausale, Tasto6_IDMan" & _
        "sione, Tasto7_CodiceCausale, Tasto7_IDMansione, Tasto8_CodiceCausale, Tasto8_IDM" & _
        "ansione, Tasto9_CodiceCausale, Tasto9_IDMansione, ID FROM P_Orologio ORDER BY ID"
        Me.OleDbSelectCommand7.Connection = Me.dcDBOverTime
        '
        'daD_AnagAmm
        '
        Me.daD_AnagAmm.SelectCommand = Me.OleDbSelectCommand6
        Me.daD_AnagAmm.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_AnagAmm")})
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = "SELECT D_Anagrafica.IDDipendente, Titolo, Cognome, Nome FROM D_Anagrafica INNER " & _
        "JOIN D_Amministrazione ON D_Anagrafica.IDDipendente = D_Amministrazione.IDDipend" & _
        "ente WHERE (D_Amministrazione.IDStatoLavorativo = 1) ORDER BY Cognome, Nome"
        Me.OleDbSelectCommand6.Connection = Me.dcDBOverTime
        '
        'daD_Timbratura
        '
        Me.daD_Timbratura.DeleteCommand = Me.OleDbDeleteCommand1
        Me.daD_Timbratura.InsertCommand = Me.OleDbInsertCommand1
        Me.daD_Timbratura.SelectCommand = Me.OleDbSelectCommand1
        Me.daD_Timbratura.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_Timbratura")})
        Me.daD_Timbratura.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM D_Timbratura WHERE (ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.dcDBOverTime
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO D_Timbratura(Data, DataInserimento, DataOriginale, IDCausale, IDDipe" & _
        "ndente, IDTerminale, Inserimento, Orario, OrarioFiltrato, TimbraturaDiOggi, Vers" & _
        "o, VersoOriginale) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.dcDBOverTime
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Data", System.Data.OleDb.OleDbType.DBDate, 0, "Data"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataInserimento", System.Data.OleDb.OleDbType.DBDate, 0, "DataInserimento"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataOriginale", System.Data.OleDb.OleDbType.DBDate, 0, "DataOriginale"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDCausale", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDCausale"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDTerminale", System.Data.OleDb.OleDbType.VarWChar, 5, "IDTerminale"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Inserimento", System.Data.OleDb.OleDbType.VarWChar, 1, "Inserimento"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Orario", System.Data.OleDb.OleDbType.VarWChar, 5, "Orario"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("OrarioFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, "OrarioFiltrato"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("TimbraturaDiOggi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "TimbraturaDiOggi"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Verso", System.Data.OleDb.OleDbType.VarWChar, 1, "Verso"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("VersoOriginale", System.Data.OleDb.OleDbType.VarWChar, 1, "VersoOriginale"))
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT Data, DataInserimento, DataOriginale, IDCausale, IDDipendente, IDTerminal" & _
        "e, Inserimento, Orario, OrarioFiltrato, TimbraturaDiOggi, Verso, VersoOriginale," & _
        " ID FROM D_Timbratura WHERE (IDDipendente = ?) AND (Data >= ?) AND (Data <= ?) O" & _
        "RDER BY Data, TimbraturaDiOggi, Orario"
        Me.OleDbSelectCommand1.Connection = Me.dcDBOverTime
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Data", System.Data.OleDb.OleDbType.DBDate, 0, "Data"))
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Data1", System.Data.OleDb.OleDbType.DBDate, 0, "Data"))
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE D_Timbratura SET Data = ?, DataInserimento = ?, DataOriginale = ?, IDCaus" & _
        "ale = ?, IDDipendente = ?, IDTerminale = ?, Inserimento = ?, Orario = ?, OrarioF" & _
        "iltrato = ?, TimbraturaDiOggi = ?, Verso = ?, VersoOriginale = ? WHERE (ID = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.dcDBOverTime
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Data", System.Data.OleDb.OleDbType.DBDate, 0, "Data"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataInserimento", System.Data.OleDb.OleDbType.DBDate, 0, "DataInserimento"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataOriginale", System.Data.OleDb.OleDbType.DBDate, 0, "DataOriginale"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDCausale", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDCausale"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDTerminale", System.Data.OleDb.OleDbType.VarWChar, 5, "IDTerminale"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Inserimento", System.Data.OleDb.OleDbType.VarWChar, 1, "Inserimento"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Orario", System.Data.OleDb.OleDbType.VarWChar, 5, "Orario"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("OrarioFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, "OrarioFiltrato"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("TimbraturaDiOggi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "TimbraturaDiOggi"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Verso", System.Data.OleDb.OleDbType.VarWChar, 1, "Verso"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("VersoOriginale", System.Data.OleDb.OleDbType.VarWChar, 1, "VersoOriginale"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'daD_Cartellino
        '
        Me.daD_Cartellino.DeleteCommand = Me.OleDbDeleteCommand2
        Me.daD_Cartellino.InsertCommand = Me.OleDbInsertCommand2
        Me.daD_Cartellino.SelectCommand = Me.OleDbSelectCommand5
        Me.daD_Cartellino.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_Cartellino")})
        Me.daD_Cartellino.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM D_Cartellino WHERE (ID = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.dcDBOverTime
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO D_Cartellino(Automatico, Data, Guardia_Alle, Guardia_Dalle, IDAssenz" & _
        "a1, IDDipendente, IDMansione1, IDPermesso, IDSchemaLavoro, Ind_Altre, Ind_Altre1" & _
        ", Ind_Art44, Ind_SalAcc, [Note], Permesso_Alle, Permesso_Dalle, RecuperoMP_Alle," & _
        " RecuperoMP_Dalle, Rep_Alle, Rep_Dalle, StrFen_G, StrFen_I, StrFen_R, StrFer_G, " & _
        "StrFer_I, StrFer_R, StrFoN_G, StrFoN_I, StrFoN_R, TotOreDaDareDSE, TotOreDaDareD" & _
        "SR, TotOreDaDarePDR, TotOreDovute, TotOreEffettuate, TotOrePausaPranzo, TotOrePe" & _
        "rmessoNDR, TotOreRecuperoMAT, TotOreRecuperoMP, TotOreRecuperoMP_CNG, TotOreServ" & _
        "izio, Turno) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?," & _
        " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.dcDBOverTime
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Automatico", System.Data.OleDb.OleDbType.[Boolean], 2, "Automatico"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Data", System.Data.OleDb.OleDbType.DBDate, 0, "Data"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Guardia_Alle", System.Data.OleDb.OleDbType.VarWChar, 5, "Guardia_Alle"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Guardia_Dalle", System.Data.OleDb.OleDbType.VarWChar, 5, "Guardia_Dalle"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDAssenza1", System.Data.OleDb.OleDbType.[Integer], 0, "IDAssenza1"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDMansione1", System.Data.OleDb.OleDbType.[Integer], 0, "IDMansione1"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDPermesso", System.Data.OleDb.OleDbType.[Integer], 0, "IDPermesso"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDSchemaLavoro", System.Data.OleDb.OleDbType.[Integer], 0, "IDSchemaLavoro"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ind_Altre", System.Data.OleDb.OleDbType.VarWChar, 6, "Ind_Altre"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ind_Altre1", System.Data.OleDb.OleDbType.VarWChar, 4, "Ind_Altre1"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ind_Art44", System.Data.OleDb.OleDbType.VarWChar, 10, "Ind_Art44"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ind_SalAcc", System.Data.OleDb.OleDbType.VarWChar, 9, "Ind_SalAcc"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Note", System.Data.OleDb.OleDbType.VarWChar, 30, "Note"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Permesso_Alle", System.Data.OleDb.OleDbType.VarWChar, 50, "Permesso_Alle"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Permesso_Dalle", System.Data.OleDb.OleDbType.VarWChar, 5, "Permesso_Dalle"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("RecuperoMP_Alle", System.Data.OleDb.OleDbType.VarWChar, 5, "RecuperoMP_Alle"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("RecuperoMP_Dalle", System.Data.OleDb.OleDbType.VarWChar, 5, "RecuperoMP_Dalle"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Rep_Alle", System.Data.OleDb.OleDbType.VarWChar, 5, "Rep_Alle"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Rep_Dalle", System.Data.OleDb.OleDbType.VarWChar, 5, "Rep_Dalle"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFen_G", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFen_G"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFen_I", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFen_I"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFen_R", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFen_R"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_G", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFer_G"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_I", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFer_I"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_R", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFer_R"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_G", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFoN_G"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_I", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFoN_I"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_R", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFoN_R"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreDaDareDSE", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreDaDareDSE"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreDaDareDSR", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreDaDareDSR"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreDaDarePDR", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreDaDarePDR"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreDovute", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreDovute"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreEffettuate", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreEffettuate"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOrePausaPranzo", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOrePausaPranzo"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOrePermessoNDR", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOrePermessoNDR"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreRecuperoMAT", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreRecuperoMAT"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreRecuperoMP", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreRecuperoMP"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreRecuperoMP_CNG", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreRecuperoMP_CNG"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreServizio", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreServizio"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Turno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Turno"))
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT Automatico, Data, Guardia_Alle, Guardia_Dalle, IDAssenza1, IDDipendente, " & _
        "IDMansione1, IDPermesso, IDSchemaLavoro, Ind_Altre, Ind_Altre1, Ind_Art44, Ind_S" & _
        "alAcc, [Note], Permesso_Alle, Permesso_Dalle, RecuperoMP_Alle, RecuperoMP_Dalle," & _
        " Rep_Alle, Rep_Dalle, StrFen_G, StrFen_I, StrFen_R, StrFer_G, StrFer_I, StrFer_R" & _
        ", StrFoN_G, StrFoN_I, StrFoN_R, TotOreDaDareDSE, TotOreDaDareDSR, TotOreDaDarePD" & _
        "R, TotOreDovute, TotOreEffettuate, TotOrePausaPranzo, TotOrePermessoNDR, TotOreR" & _
        "ecuperoMAT, TotOreRecuperoMP, TotOreRecuperoMP_CNG, TotOreServizio, Turno, ID FR" & _
        "OM D_Cartellino WHERE (IDDipendente = ?) AND (Data >= ?) AND (Data <= ?) ORDER B" & _
        "Y Data"
        Me.OleDbSelectCommand5.Connection = Me.dcDBOverTime
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Data", System.Data.OleDb.OleDbType.DBDate, 0, "Data"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Data1", System.Data.OleDb.OleDbType.DBDate, 0, "Data"))
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE D_Cartellino SET Automatico = ?, Data = ?, Guardia_Alle = ?, Guardia_Dall" & _
        "e = ?, IDAssenza1 = ?, IDDipendente = ?, IDMansione1 = ?, IDPermesso = ?, IDSche" & _
        "maLavoro = ?, Ind_Altre = ?, Ind_Altre1 = ?, Ind_Art44 = ?, Ind_SalAcc = ?, [Not" & _
        "e] = ?, Permesso_Alle = ?, Permesso_Dalle = ?, RecuperoMP_Alle = ?, RecuperoMP_D" & _
        "alle = ?, Rep_Alle = ?, Rep_Dalle = ?, StrFen_G = ?, StrFen_I = ?, StrFen_R = ?," & _
        " StrFer_G = ?, StrFer_I = ?, StrFer_R = ?, StrFoN_G = ?, StrFoN_I = ?, StrFoN_R " & _
        "= ?, TotOreDaDareDSE = ?, TotOreDaDareDSR = ?, TotOreDaDarePDR = ?, TotOreDovute" & _
        " = ?, TotOreEffettuate = ?, TotOrePausaPranzo = ?, TotOrePermessoNDR = ?, TotOre" & _
        "RecuperoMAT = ?, TotOreRecuperoMP = ?, TotOreRecuperoMP_CNG = ?, TotOreServizio " & _
        "= ?, Turno = ? WHERE (ID = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.dcDBOverTime
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Automatico", System.Data.OleDb.OleDbType.[Boolean], 2, "Automatico"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Data", System.Data.OleDb.OleDbType.DBDate, 0, "Data"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Guardia_Alle", System.Data.OleDb.OleDbType.VarWChar, 5, "Guardia_Alle"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Guardia_Dalle", System.Data.OleDb.OleDbType.VarWChar, 5, "Guardia_Dalle"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDAssenza1", System.Data.OleDb.OleDbType.[Integer], 0, "IDAssenza1"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDMansione1", System.Data.OleDb.OleDbType.[Integer], 0, "IDMansione1"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDPermesso", System.Data.OleDb.OleDbType.[Integer], 0, "IDPermesso"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDSchemaLavoro", System.Data.OleDb.OleDbType.[Integer], 0, "IDSchemaLavoro"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ind_Altre", System.Data.OleDb.OleDbType.VarWChar, 6, "Ind_Altre"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ind_Altre1", System.Data.OleDb.OleDbType.VarWChar, 4, "Ind_Altre1"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ind_Art44", System.Data.OleDb.OleDbType.VarWChar, 10, "Ind_Art44"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ind_SalAcc", System.Data.OleDb.OleDbType.VarWChar, 9, "Ind_SalAcc"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Note", System.Data.OleDb.OleDbType.VarWChar, 30, "Note"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Permesso_Alle", System.Data.OleDb.OleDbType.VarWChar, 50, "Permesso_Alle"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Permesso_Dalle", System.Data.OleDb.OleDbType.VarWChar, 5, "Permesso_Dalle"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("RecuperoMP_Alle", System.Data.OleDb.OleDbType.VarWChar, 5, "RecuperoMP_Alle"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("RecuperoMP_Dalle", System.Data.OleDb.OleDbType.VarWChar, 5, "RecuperoMP_Dalle"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Rep_Alle", System.Data.OleDb.OleDbType.VarWChar, 5, "Rep_Alle"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Rep_Dalle", System.Data.OleDb.OleDbType.VarWChar, 5, "Rep_Dalle"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFen_G", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFen_G"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFen_I", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFen_I"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFen_R", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFen_R"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_G", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFer_G"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_I", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFer_I"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_R", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFer_R"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_G", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFoN_G"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_I", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFoN_I"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_R", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFoN_R"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreDaDareDSE", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreDaDareDSE"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreDaDareDSR", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreDaDareDSR"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreDaDarePDR", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreDaDarePDR"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreDovute", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreDovute"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreEffettuate", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreEffettuate"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOrePausaPranzo", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOrePausaPranzo"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOrePermessoNDR", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOrePermessoNDR"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreRecuperoMAT", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreRecuperoMAT"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreRecuperoMP", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreRecuperoMP"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreRecuperoMP_CNG", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreRecuperoMP_CNG"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreServizio", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreServizio"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Turno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Turno"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'daD_SchemaLavoro
        '
        Me.daD_SchemaLavoro.SelectCommand = Me.OleDbSelectCommand3
        Me.daD_SchemaLavoro.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_SchemaLavoro")})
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
        'daD_FiltraggioOrario
        '
        Me.daD_FiltraggioOrario.SelectCommand = Me.OleDbSelectCommand4
        Me.daD_FiltraggioOrario.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_FiltraggioOrario")})
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT F1_ApplicaMansione, F1_ApplicaTurno, F1_Entrata1, F1_Entrata2, F1_Entrat" & _
            "aAuto, F1_EntrataFiltrata, F1_Totale1, F1_Totale2, F1_TotaleFiltrato, F1_Uscita1" & _
            ", F1_Uscita2, F1_UscitaAuto, F1_UscitaFiltrata, F2_ApplicaMansione, F2_ApplicaTu" & _
            "rno, F2_Entrata1, F2_Entrata2, F2_EntrataAuto, F2_EntrataFiltrata, F2_Totale1, F" & _
            "2_Totale2, F2_TotaleFiltrato, F2_Uscita1, F2_Uscita2, F2_UscitaAuto, F2_UscitaFi" & _
            "ltrata, F3_ApplicaMansione, F3_ApplicaTurno, F3_Entrata1, F3_Entrata2, F3_Entrat" & _
            "aAuto, F3_EntrataFiltrata, F3_Totale1, F3_Totale2, F3_TotaleFiltrato, F3_Uscita1" & _
            ", F3_Uscita2, F3_UscitaAuto, F3_UscitaFiltrata, F4_ApplicaMansione, F4_ApplicaTu" & _
            "rno, F4_Entrata1, F4_Entrata2, F4_EntrataAuto, F4_EntrataFiltrata, F4_Totale1, F" & _
            "4_Totale2, F4_TotaleFiltrato, F4_Uscita1, F4_Uscita2, F4_UscitaAuto, F4_UscitaFi" & _
            "ltrata, ID, IDDipendente, IDSchemaLavoro FROM D_FiltraggioOrario WHERE (IDDipend" & _
            "ente = ?)"
        Me.OleDbSelectCommand4.Connection = Me.dcDBOverTime
        Me.OleDbSelectCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        '
        'daD_Straordinario
        '
        Me.daD_Straordinario.SelectCommand = Me.OleDbSelectCommand2
        Me.daD_Straordinario.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_Straordinario")})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT Anno, Art44_Co11, Art44_Co12a, Art44_Co12b, Art44_Co3, Art44_Co4, Art44_Co" & _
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
        Me.OleDbSelectCommand2.Connection = Me.dcDBOverTime
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Anno", System.Data.OleDb.OleDbType.SmallInt, 0, "Anno"))
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Mese", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Mese"))
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente1", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Anno1", System.Data.OleDb.OleDbType.SmallInt, 0, "Anno"))
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Mese1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Mese"))
        '
        'dsP_Orologio
        '
        Me.dsP_Orologio.DataSetName = "dsP_Orologio"
        '
        'dsD_AnagAmm
        '
        Me.dsD_AnagAmm.DataSetName = "dsD_AnagAmm"
        '
        'dsD_Timbratura
        '
        Me.dsD_Timbratura.DataSetName = "dsD_Timbratura"
        '
        'dsD_Cartellino
        '
        Me.dsD_Cartellino.DataSetName = "dsD_Cartellino"
        '
        'dsD_SchemaLavoro
        '
        Me.dsD_SchemaLavoro.DataSetName = "dsD_SchemaLavoro"
        '
        'dsD_FiltraggioOrario
        '
        Me.dsD_FiltraggioOrario.DataSetName = "dsD_FiltraggioOrario"
        '
        'dsD_Straordinario
        '
        Me.dsD_Straordinario.DataSetName = "dsD_Straordinario"
        '
        'TabContenitore
        '
        Me.TabContenitore.Controls.Add(Me.TabGenerale)
        Me.TabContenitore.Controls.Add(Me.TabStatistiche)
        Me.TabContenitore.Location = New System.Drawing.Point(8, 8)
        Me.TabContenitore.Name = "TabContenitore"
        Me.TabContenitore.SelectedIndex = 0
        Me.TabContenitore.Size = New System.Drawing.Size(744, 480)
        Me.TabContenitore.TabIndex = 0
        '
        'TabGenerale
        '
        Me.TabGenerale.Controls.Add(Me.GroupBox1)
        Me.TabGenerale.Controls.Add(Me.GroupBox2)
        Me.TabGenerale.Controls.Add(Me.GroupBox3)
        Me.TabGenerale.Location = New System.Drawing.Point(4, 22)
        Me.TabGenerale.Name = "TabGenerale"
        Me.TabGenerale.Size = New System.Drawing.Size(736, 454)
        Me.TabGenerale.TabIndex = 0
        Me.TabGenerale.Text = "Acquisizione"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lvTerminali)
        Me.GroupBox1.Controls.Add(Me.lblMeseAnno)
        Me.GroupBox1.Controls.Add(Me.dtpMeseAnno)
        Me.GroupBox1.Controls.Add(Me.btnAvviaAcquisizione)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(720, 154)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Terminali (spuntati: avvio del programma di scarico)"
        '
        'lvTerminali
        '
        Me.lvTerminali.CheckBoxes = True
        Me.lvTerminali.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvTerminali_ID, Me.lvTerminali_Descrizione, Me.lvTerminali_NomePrgScarico, Me.lvTerminali_NomeFileScarico})
        Me.lvTerminali.FullRowSelect = True
        Me.lvTerminali.GridLines = True
        Me.lvTerminali.HideSelection = False
        Me.lvTerminali.Location = New System.Drawing.Point(8, 18)
        Me.lvTerminali.MultiSelect = False
        Me.lvTerminali.Name = "lvTerminali"
        Me.lvTerminali.Size = New System.Drawing.Size(704, 98)
        Me.lvTerminali.TabIndex = 0
        Me.lvTerminali.View = System.Windows.Forms.View.Details
        '
        'lvTerminali_ID
        '
        Me.lvTerminali_ID.Text = "ID"
        Me.lvTerminali_ID.Width = 50
        '
        'lvTerminali_Descrizione
        '
        Me.lvTerminali_Descrizione.Text = "Terminale"
        Me.lvTerminali_Descrizione.Width = 180
        '
        'lvTerminali_NomePrgScarico
        '
        Me.lvTerminali_NomePrgScarico.Text = "Programma di scarico"
        Me.lvTerminali_NomePrgScarico.Width = 230
        '
        'lvTerminali_NomeFileScarico
        '
        Me.lvTerminali_NomeFileScarico.Text = "File di scarico"
        Me.lvTerminali_NomeFileScarico.Width = 230
        '
        'lblMeseAnno
        '
        Me.lblMeseAnno.Location = New System.Drawing.Point(8, 126)
        Me.lblMeseAnno.Name = "lblMeseAnno"
        Me.lblMeseAnno.Size = New System.Drawing.Size(96, 20)
        Me.lblMeseAnno.TabIndex = 1
        Me.lblMeseAnno.Text = "Mese da elaborare"
        '
        'dtpMeseAnno
        '
        Me.dtpMeseAnno.CustomFormat = "MM/yyyy"
        Me.dtpMeseAnno.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpMeseAnno.Location = New System.Drawing.Point(112, 124)
        Me.dtpMeseAnno.Name = "dtpMeseAnno"
        Me.dtpMeseAnno.ShowUpDown = True
        Me.dtpMeseAnno.Size = New System.Drawing.Size(88, 20)
        Me.dtpMeseAnno.TabIndex = 2
        '
        'btnAvviaAcquisizione
        '
        Me.btnAvviaAcquisizione.Location = New System.Drawing.Point(560, 122)
        Me.btnAvviaAcquisizione.Name = "btnAvviaAcquisizione"
        Me.btnAvviaAcquisizione.Size = New System.Drawing.Size(152, 24)
        Me.btnAvviaAcquisizione.TabIndex = 3
        Me.btnAvviaAcquisizione.Text = "Avvia acquisizione"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblTerminaleCorrente)
        Me.GroupBox2.Controls.Add(Me.pgrElaborazioneTerminali)
        Me.GroupBox2.Controls.Add(Me.lblDipendenteCorrente)
        Me.GroupBox2.Controls.Add(Me.pgrElaborazioneErrori)
        Me.GroupBox2.Controls.Add(Me.lblDipendenteCorrente_Dettaglio)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 162)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(720, 90)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Avanzamento"
        '
        'lblTerminaleCorrente
        '
        Me.lblTerminaleCorrente.Location = New System.Drawing.Point(8, 20)
        Me.lblTerminaleCorrente.Name = "lblTerminaleCorrente"
        Me.lblTerminaleCorrente.Size = New System.Drawing.Size(200, 18)
        Me.lblTerminaleCorrente.TabIndex = 0
        '
        'pgrElaborazioneTerminali
        '
        Me.pgrElaborazioneTerminali.Location = New System.Drawing.Point(216, 18)
        Me.pgrElaborazioneTerminali.Name = "pgrElaborazioneTerminali"
        Me.pgrElaborazioneTerminali.Size = New System.Drawing.Size(496, 18)
        Me.pgrElaborazioneTerminali.TabIndex = 1
        '
        'lblDipendenteCorrente
        '
        Me.lblDipendenteCorrente.Location = New System.Drawing.Point(8, 44)
        Me.lblDipendenteCorrente.Name = "lblDipendenteCorrente"
        Me.lblDipendenteCorrente.Size = New System.Drawing.Size(200, 18)
        Me.lblDipendenteCorrente.TabIndex = 2
        '
        'pgrElaborazioneErrori
        '
        Me.pgrElaborazioneErrori.Location = New System.Drawing.Point(216, 42)
        Me.pgrElaborazioneErrori.Name = "pgrElaborazioneErrori"
        Me.pgrElaborazioneErrori.Size = New System.Drawing.Size(496, 18)
        Me.pgrElaborazioneErrori.TabIndex = 3
        '
        'lblDipendenteCorrente_Dettaglio
        '
        Me.lblDipendenteCorrente_Dettaglio.Location = New System.Drawing.Point(8, 66)
        Me.lblDipendenteCorrente_Dettaglio.Name = "lblDipendenteCorrente_Dettaglio"
        Me.lblDipendenteCorrente_Dettaglio.Size = New System.Drawing.Size(704, 18)
        Me.lblDipendenteCorrente_Dettaglio.TabIndex = 4
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lvErrori)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 256)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(720, 192)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Errori di timbratura (doppio clic: tabellone del dipendente)"
        '
        'lvErrori
        '
        Me.lvErrori.CheckBoxes = True
        Me.lvErrori.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvErrori_IDDipendente, Me.lvErrori_Nominativo, Me.lvErrori_Data, Me.lvErrori_Orario, Me.lvErrori_Verso, Me.lvErrori_Errore, Me.lvErrori_Stato})
        Me.lvErrori.FullRowSelect = True
        Me.lvErrori.GridLines = True
        Me.lvErrori.HideSelection = False
        Me.lvErrori.Location = New System.Drawing.Point(8, 18)
        Me.lvErrori.MultiSelect = False
        Me.lvErrori.Name = "lvErrori"
        Me.lvErrori.Size = New System.Drawing.Size(704, 166)
        Me.lvErrori.TabIndex = 0
        Me.lvErrori.View = System.Windows.Forms.View.Details
        '
        'lvErrori_IDDipendente
        '
        Me.lvErrori_IDDipendente.Text = "ID"
        Me.lvErrori_IDDipendente.Width = 50
        '
        'lvErrori_Nominativo
        '
        Me.lvErrori_Nominativo.Text = "Dipendente"
        Me.lvErrori_Nominativo.Width = 150
        '
        'lvErrori_Data
        '
        Me.lvErrori_Data.Text = "Data"
        Me.lvErrori_Data.Width = 75
        '
        'lvErrori_Orario
        '
        Me.lvErrori_Orario.Text = "Orario"
        Me.lvErrori_Orario.Width = 50
        '
        'lvErrori_Verso
        '
        Me.lvErrori_Verso.Text = "E/U"
        Me.lvErrori_Verso.Width = 35
        '
        'lvErrori_Errore
        '
        Me.lvErrori_Errore.Text = "Errore"
        Me.lvErrori_Errore.Width = 240
        '
        'lvErrori_Stato
        '
        Me.lvErrori_Stato.Text = "Stato"
        Me.lvErrori_Stato.Width = 80
        '
        'TabStatistiche
        '
        Me.TabStatistiche.Controls.Add(Me.GroupBox4)
        Me.TabStatistiche.Controls.Add(Me.GroupBox5)
        Me.TabStatistiche.Location = New System.Drawing.Point(4, 22)
        Me.TabStatistiche.Name = "TabStatistiche"
        Me.TabStatistiche.Size = New System.Drawing.Size(736, 454)
        Me.TabStatistiche.TabIndex = 1
        Me.TabStatistiche.Text = "Statistiche"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblTotaleTimbAnalizzate)
        Me.GroupBox4.Controls.Add(Me.editTotaleTimbAnalizzate)
        Me.GroupBox4.Controls.Add(Me.lblTotaleErrori)
        Me.GroupBox4.Controls.Add(Me.editTotaleErrori)
        Me.GroupBox4.Controls.Add(Me.lblPercentualeErrori)
        Me.GroupBox4.Controls.Add(Me.lblTotaleErroriCorretti)
        Me.GroupBox4.Controls.Add(Me.editTotaleErroriCorretti)
        Me.GroupBox4.Controls.Add(Me.lblPercentualeErroriCorretti)
        Me.GroupBox4.Controls.Add(Me.lblTotaleErroriNonCorretti)
        Me.GroupBox4.Controls.Add(Me.editTotaleErroriNonCorretti)
        Me.GroupBox4.Controls.Add(Me.lblPercentualeErroriNonCorretti)
        Me.GroupBox4.Controls.Add(Me.lblTotaleErroriFormali)
        Me.GroupBox4.Controls.Add(Me.editTotaleErroriFormali)
        Me.GroupBox4.Controls.Add(Me.lblPercentualeErroriFormali)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(400, 146)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Timbrature ed errori"
        '
        'lblTotaleTimbAnalizzate
        '
        Me.lblTotaleTimbAnalizzate.Location = New System.Drawing.Point(8, 22)
        Me.lblTotaleTimbAnalizzate.Name = "lblTotaleTimbAnalizzate"
        Me.lblTotaleTimbAnalizzate.Size = New System.Drawing.Size(200, 18)
        Me.lblTotaleTimbAnalizzate.TabIndex = 0
        Me.lblTotaleTimbAnalizzate.Text = "Timbrature analizzate"
        '
        'editTotaleTimbAnalizzate
        '
        Me.editTotaleTimbAnalizzate.Location = New System.Drawing.Point(216, 20)
        Me.editTotaleTimbAnalizzate.Name = "editTotaleTimbAnalizzate"
        Me.editTotaleTimbAnalizzate.ReadOnly = True
        Me.editTotaleTimbAnalizzate.Size = New System.Drawing.Size(80, 20)
        Me.editTotaleTimbAnalizzate.TabIndex = 1
        Me.editTotaleTimbAnalizzate.Text = "0"
        Me.editTotaleTimbAnalizzate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotaleErrori
        '
        Me.lblTotaleErrori.Location = New System.Drawing.Point(8, 46)
        Me.lblTotaleErrori.Name = "lblTotaleErrori"
        Me.lblTotaleErrori.Size = New System.Drawing.Size(200, 18)
        Me.lblTotaleErrori.TabIndex = 2
        Me.lblTotaleErrori.Text = "Errori di timbratura"
        '
        'editTotaleErrori
        '
        Me.editTotaleErrori.Location = New System.Drawing.Point(216, 44)
        Me.editTotaleErrori.Name = "editTotaleErrori"
        Me.editTotaleErrori.ReadOnly = True
        Me.editTotaleErrori.Size = New System.Drawing.Size(80, 20)
        Me.editTotaleErrori.TabIndex = 3
        Me.editTotaleErrori.Text = "0"
        Me.editTotaleErrori.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPercentualeErrori
        '
        Me.lblPercentualeErrori.Location = New System.Drawing.Point(304, 46)
        Me.lblPercentualeErrori.Name = "lblPercentualeErrori"
        Me.lblPercentualeErrori.Size = New System.Drawing.Size(60, 18)
        Me.lblPercentualeErrori.TabIndex = 4
        Me.lblPercentualeErrori.Text = "0%"
        '
        'lblTotaleErroriCorretti
        '
        Me.lblTotaleErroriCorretti.Location = New System.Drawing.Point(8, 70)
        Me.lblTotaleErroriCorretti.Name = "lblTotaleErroriCorretti"
        Me.lblTotaleErroriCorretti.Size = New System.Drawing.Size(200, 18)
        Me.lblTotaleErroriCorretti.TabIndex = 5
        Me.lblTotaleErroriCorretti.Text = "Errori corretti"
        '
        'editTotaleErroriCorretti
        '
        Me.editTotaleErroriCorretti.Location = New System.Drawing.Point(216, 68)
        Me.editTotaleErroriCorretti.Name = "editTotaleErroriCorretti"
        Me.editTotaleErroriCorretti.ReadOnly = True
        Me.editTotaleErroriCorretti.Size = New System.Drawing.Size(80, 20)
        Me.editTotaleErroriCorretti.TabIndex = 6
        Me.editTotaleErroriCorretti.Text = "0"
        Me.editTotaleErroriCorretti.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPercentualeErroriCorretti
        '
        Me.lblPercentualeErroriCorretti.Location = New System.Drawing.Point(304, 70)
        Me.lblPercentualeErroriCorretti.Name = "lblPercentualeErroriCorretti"
        Me.lblPercentualeErroriCorretti.Size = New System.Drawing.Size(60, 18)
        Me.lblPercentualeErroriCorretti.TabIndex = 7
        Me.lblPercentualeErroriCorretti.Text = "0%"
        '
        'lblTotaleErroriNonCorretti
        '
        Me.lblTotaleErroriNonCorretti.Location = New System.Drawing.Point(8, 94)
        Me.lblTotaleErroriNonCorretti.Name = "lblTotaleErroriNonCorretti"
        Me.lblTotaleErroriNonCorretti.Size = New System.Drawing.Size(200, 18)
        Me.lblTotaleErroriNonCorretti.TabIndex = 8
        Me.lblTotaleErroriNonCorretti.Text = "Errori non corretti"
        '
        'editTotaleErroriNonCorretti
        '
        Me.editTotaleErroriNonCorretti.Location = New System.Drawing.Point(216, 92)
        Me.editTotaleErroriNonCorretti.Name = "editTotaleErroriNonCorretti"
        Me.editTotaleErroriNonCorretti.ReadOnly = True
        Me.editTotaleErroriNonCorretti.Size = New System.Drawing.Size(80, 20)
        Me.editTotaleErroriNonCorretti.TabIndex = 9
        Me.editTotaleErroriNonCorretti.Text = "0"
        Me.editTotaleErroriNonCorretti.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPercentualeErroriNonCorretti
        '
        Me.lblPercentualeErroriNonCorretti.Location = New System.Drawing.Point(304, 94)
        Me.lblPercentualeErroriNonCorretti.Name = "lblPercentualeErroriNonCorretti"
        Me.lblPercentualeErroriNonCorretti.Size = New System.Drawing.Size(60, 18)
        Me.lblPercentualeErroriNonCorretti.TabIndex = 10
        Me.lblPercentualeErroriNonCorretti.Text = "0%"
        '
        'lblTotaleErroriFormali
        '
        Me.lblTotaleErroriFormali.Location = New System.Drawing.Point(8, 118)
        Me.lblTotaleErroriFormali.Name = "lblTotaleErroriFormali"
        Me.lblTotaleErroriFormali.Size = New System.Drawing.Size(200, 18)
        Me.lblTotaleErroriFormali.TabIndex = 11
        Me.lblTotaleErroriFormali.Text = "Errori formali dei cartellini"
        '
        'editTotaleErroriFormali
        '
        Me.editTotaleErroriFormali.Location = New System.Drawing.Point(216, 116)
        Me.editTotaleErroriFormali.Name = "editTotaleErroriFormali"
        Me.editTotaleErroriFormali.ReadOnly = True
        Me.editTotaleErroriFormali.Size = New System.Drawing.Size(80, 20)
        Me.editTotaleErroriFormali.TabIndex = 12
        Me.editTotaleErroriFormali.Text = "0"
        Me.editTotaleErroriFormali.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPercentualeErroriFormali
        '
        Me.lblPercentualeErroriFormali.Location = New System.Drawing.Point(304, 118)
        Me.lblPercentualeErroriFormali.Name = "lblPercentualeErroriFormali"
        Me.lblPercentualeErroriFormali.Size = New System.Drawing.Size(60, 18)
        Me.lblPercentualeErroriFormali.TabIndex = 13
        Me.lblPercentualeErroriFormali.Text = "0%"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lblTempoImportazione)
        Me.GroupBox5.Controls.Add(Me.editTempoImportazione)
        Me.GroupBox5.Controls.Add(Me.lblTempoElaborazione)
        Me.GroupBox5.Controls.Add(Me.editTempoElaborazione)
        Me.GroupBox5.Controls.Add(Me.lblTempoCompilazione)
        Me.GroupBox5.Controls.Add(Me.editTempoCompilazione)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 162)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(400, 98)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Tempi (ore:minuti:secondi)"
        '
        'lblTempoImportazione
        '
        Me.lblTempoImportazione.Location = New System.Drawing.Point(8, 22)
        Me.lblTempoImportazione.Name = "lblTempoImportazione"
        Me.lblTempoImportazione.Size = New System.Drawing.Size(200, 18)
        Me.lblTempoImportazione.TabIndex = 0
        Me.lblTempoImportazione.Text = "Importazione timbrature"
        '
        'editTempoImportazione
        '
        Me.editTempoImportazione.Location = New System.Drawing.Point(216, 20)
        Me.editTempoImportazione.Name = "editTempoImportazione"
        Me.editTempoImportazione.ReadOnly = True
        Me.editTempoImportazione.Size = New System.Drawing.Size(80, 20)
        Me.editTempoImportazione.TabIndex = 1
        Me.editTempoImportazione.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTempoElaborazione
        '
        Me.lblTempoElaborazione.Location = New System.Drawing.Point(8, 46)
        Me.lblTempoElaborazione.Name = "lblTempoElaborazione"
        Me.lblTempoElaborazione.Size = New System.Drawing.Size(200, 18)
        Me.lblTempoElaborazione.TabIndex = 2
        Me.lblTempoElaborazione.Text = "Correzione timbrature"
        '
        'editTempoElaborazione
        '
        Me.editTempoElaborazione.Location = New System.Drawing.Point(216, 44)
        Me.editTempoElaborazione.Name = "editTempoElaborazione"
        Me.editTempoElaborazione.ReadOnly = True
        Me.editTempoElaborazione.Size = New System.Drawing.Size(80, 20)
        Me.editTempoElaborazione.TabIndex = 3
        Me.editTempoElaborazione.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTempoCompilazione
        '
        Me.lblTempoCompilazione.Location = New System.Drawing.Point(8, 70)
        Me.lblTempoCompilazione.Name = "lblTempoCompilazione"
        Me.lblTempoCompilazione.Size = New System.Drawing.Size(200, 18)
        Me.lblTempoCompilazione.TabIndex = 4
        Me.lblTempoCompilazione.Text = "Compilazione cartellini"
        '
        'editTempoCompilazione
        '
        Me.editTempoCompilazione.Location = New System.Drawing.Point(216, 68)
        Me.editTempoCompilazione.Name = "editTempoCompilazione"
        Me.editTempoCompilazione.ReadOnly = True
        Me.editTempoCompilazione.Size = New System.Drawing.Size(80, 20)
        Me.editTempoCompilazione.TabIndex = 5
        Me.editTempoCompilazione.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnPresentiAssenti
        '
        Me.btnPresentiAssenti.Location = New System.Drawing.Point(8, 496)
        Me.btnPresentiAssenti.Name = "btnPresentiAssenti"
        Me.btnPresentiAssenti.Size = New System.Drawing.Size(140, 24)
        Me.btnPresentiAssenti.TabIndex = 1
        Me.btnPresentiAssenti.Text = "Presenti/Assenti"
        '
        'btnFirmeDimenticate
        '
        Me.btnFirmeDimenticate.Location = New System.Drawing.Point(156, 496)
        Me.btnFirmeDimenticate.Name = "btnFirmeDimenticate"
        Me.btnFirmeDimenticate.Size = New System.Drawing.Size(140, 24)
        Me.btnFirmeDimenticate.TabIndex = 2
        Me.btnFirmeDimenticate.Text = "Firme dimenticate"
        '
        'btnPubblicazioneWeb
        '
        Me.btnPubblicazioneWeb.Location = New System.Drawing.Point(304, 496)
        Me.btnPubblicazioneWeb.Name = "btnPubblicazioneWeb"
        Me.btnPubblicazioneWeb.Size = New System.Drawing.Size(140, 24)
        Me.btnPubblicazioneWeb.TabIndex = 3
        Me.btnPubblicazioneWeb.Text = "Pubblicazione Web"
        '
        'btnEsci
        '
        Me.btnEsci.Location = New System.Drawing.Point(664, 496)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(88, 24)
        Me.btnEsci.TabIndex = 4
        Me.btnEsci.Text = "Esci"
        '
        'FrmAcquisisciTimbrature
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(760, 528)
        Me.Controls.Add(Me.TabContenitore)
        Me.Controls.Add(Me.btnPresentiAssenti)
        Me.Controls.Add(Me.btnFirmeDimenticate)
        Me.Controls.Add(Me.btnPubblicazioneWeb)
        Me.Controls.Add(Me.btnEsci)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAcquisisciTimbrature"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Acquisizione timbrature"
        Me.TabContenitore.ResumeLayout(False)
        Me.TabGenerale.ResumeLayout(False)
        Me.TabStatistiche.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

End Class
