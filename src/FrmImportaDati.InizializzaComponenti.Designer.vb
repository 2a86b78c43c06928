Partial Public Class FrmImportaDati
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    'It goes on in InitializeComponentPart2..6, called at its end.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.daD_Anagrafica = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.dcDBOverTime = New System.Data.OleDb.OleDbConnection
        Me.daD_Amministrazione = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.daD_Cartellino = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
        Me.daD_Export = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand
        Me.daD_FiltraggioOrario = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand
        Me.daD_StraordinarioRMP = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand10 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand10 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand11 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand11 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand11 = New System.Data.OleDb.OleDbCommand
        Me.dtpPeriodoDal = New System.Windows.Forms.DateTimePicker
        Me.dtpPeriodoAl = New System.Windows.Forms.DateTimePicker
        Me.editDBImport = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.lblNomeFileScarico = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.btnAvviaImport = New System.Windows.Forms.Button
        Me.daLTStampa = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand13 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand13 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand13 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand13 = New System.Data.OleDb.OleDbCommand
        Me.daLTCausale = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand14 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand14 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand14 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand14 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand15 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand15 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand15 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand15 = New System.Data.OleDb.OleDbCommand
        Me.daLTExport = New System.Data.OleDb.OleDbDataAdapter
        Me.daD_Timbratura = New System.Data.OleDb.OleDbDataAdapter
        Me.daLTQualifica = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand16 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand16 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand16 = New System.Data.OleDb.OleDbCommand
        Me.daD_VisitaFiscale = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand16 = New System.Data.OleDb.OleDbCommand
        Me.daLTServizio = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand17 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand17 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand17 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand17 = New System.Data.OleDb.OleDbCommand
        Me.daLTStruttura = New System.Data.OleDb.OleDbDataAdapter
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.OleDbSelectCommand18 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand18 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand18 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand18 = New System.Data.OleDb.OleDbCommand
        Me.lblImportazioneParziale = New System.Windows.Forms.Label
        Me.pgrImportazioneParziale = New System.Windows.Forms.ProgressBar
        Me.pgrImportazioneTotale = New System.Windows.Forms.ProgressBar
        Me.lblImportazioneTotale = New System.Windows.Forms.Label
        Me.lblPeriodo = New System.Windows.Forms.Label
        Me.btnWebGetDataBase = New System.Windows.Forms.Button
        Me.editbtnDBImport = New Compona.Windows.Forms.TextBoxButton
        Me.OleDbInsertCommand12 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand12 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand12 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand
        Me.daD_SchemaLavoro = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand
        Me.btnEsci = New System.Windows.Forms.Button
        Me.OleDbSelectCommand10 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand11 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand7 = New System.Data.OleDb.OleDbCommand
        Me.daD_Straordinario = New System.Data.OleDb.OleDbDataAdapter
        Me.daR_Contatori = New System.Data.OleDb.OleDbDataAdapter
        Me.daD_Stampa = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand12 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand10 = New System.Data.OleDb.OleDbCommand
        Me.editDBImport.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        ' Captioned before Part6 sets ClientSize and ControlBox = False: under Mono a form first without caption
        ' loses the caption's height from its client area when the text comes later.
        Me.Text = "Importazione Dati"
        '
        'btnAvviaImport
        '
        Me.btnAvviaImport.ForeColor = System.Drawing.Color.Maroon
        Me.btnAvviaImport.Location = New System.Drawing.Point(272, 192)
        Me.btnAvviaImport.Name = "btnAvviaImport"
        Me.btnAvviaImport.Size = New System.Drawing.Size(120, 23)
        Me.btnAvviaImport.TabIndex = 7
        Me.btnAvviaImport.Text = "Avvia importazione"
        '
        'daD_Anagrafica
        '
        Me.daD_Anagrafica.DeleteCommand = Me.OleDbDeleteCommand1
        Me.daD_Anagrafica.InsertCommand = Me.OleDbInsertCommand1
        Me.daD_Anagrafica.SelectCommand = Me.OleDbSelectCommand1
        Me.daD_Anagrafica.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_Anagrafica", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ASL", "ASL"), New System.Data.Common.DataColumnMapping("CAP", "CAP"), New System.Data.Common.DataColumnMapping("Citta", "Citta"), New System.Data.Common.DataColumnMapping("Cittadinanza", "Cittadinanza"), New System.Data.Common.DataColumnMapping("CodiceFiscale", "CodiceFiscale"), New System.Data.Common.DataColumnMapping("CodMedicoBase", "CodMedicoBase"), New System.Data.Common.DataColumnMapping("Cognome", "Cognome"), New System.Data.Common.DataColumnMapping("ComuneNascita", "ComuneNascita"), New System.Data.Common.DataColumnMapping("DataNascita", "DataNascita"), New System.Data.Common.DataColumnMapping("Email", "Email"), New System.Data.Common.DataColumnMapping("IDDipendente", "IDDipendente"), New System.Data.Common.DataColumnMapping("IDRegione", "IDRegione"), New System.Data.Common.DataColumnMapping("IDStatoCivile", "IDStatoCivile"), New System.Data.Common.DataColumnMapping("IDTitoloStudio", "IDTitoloStudio"), New System.Data.Common.DataColumnMapping("Indirizzo", "Indirizzo"), New System.Data.Common.DataColumnMapping("MedicoBase", "MedicoBase"), New System.Data.Common.DataColumnMapping("Nome", "Nome"), New System.Data.Common.DataColumnMapping("Provincia", "Provincia"), New System.Data.Common.DataColumnMapping("ProvinciaNascita", "ProvinciaNascita"), New System.Data.Common.DataColumnMapping("Sesso", "Sesso"), New System.Data.Common.DataColumnMapping("Telefono1", "Telefono1"), New System.Data.Common.DataColumnMapping("Telefono2", "Telefono2"), New System.Data.Common.DataColumnMapping("Telefono3", "Telefono3"), New System.Data.Common.DataColumnMapping("TesseraRegionale", "TesseraRegionale"), New System.Data.Common.DataColumnMapping("Titolo", "Titolo")})})
        Me.daD_Anagrafica.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM D_Anagrafica WHERE (IDDipendente = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.dcDBOverTime
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDDipendente", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO D_Anagrafica(ASL, CAP, Citta, Cittadinanza, CodiceFiscale, CodMedico" & _
        "Base, Cognome, ComuneNascita, DataNascita, Email, IDRegione, IDStatoCivile, IDTi" & _
        "toloStudio, Indirizzo, MedicoBase, Nome, Provincia, ProvinciaNascita, Sesso, Tel" & _
        "efono1, Telefono2, Telefono3, TesseraRegionale, Titolo) VALUES (?, ?, ?, ?, ?, ?" & _
        ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.dcDBOverTime
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ASL", System.Data.OleDb.OleDbType.VarWChar, 10, "ASL"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CAP", System.Data.OleDb.OleDbType.VarWChar, 5, "CAP"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Citta", System.Data.OleDb.OleDbType.VarWChar, 30, "Citta"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cittadinanza", System.Data.OleDb.OleDbType.VarWChar, 30, "Cittadinanza"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CodiceFiscale", System.Data.OleDb.OleDbType.VarWChar, 16, "CodiceFiscale"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CodMedicoBase", System.Data.OleDb.OleDbType.VarWChar, 10, "CodMedicoBase"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cognome", System.Data.OleDb.OleDbType.VarWChar, 30, "Cognome"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ComuneNascita", System.Data.OleDb.OleDbType.VarWChar, 30, "ComuneNascita"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataNascita", System.Data.OleDb.OleDbType.DBDate, 0, "DataNascita"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Email", System.Data.OleDb.OleDbType.VarWChar, 50, "Email"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDRegione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDRegione"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDStatoCivile", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDStatoCivile"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDTitoloStudio", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDTitoloStudio"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Indirizzo", System.Data.OleDb.OleDbType.VarWChar, 50, "Indirizzo"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("MedicoBase", System.Data.OleDb.OleDbType.VarWChar, 30, "MedicoBase"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Nome", System.Data.OleDb.OleDbType.VarWChar, 30, "Nome"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Provincia", System.Data.OleDb.OleDbType.VarWChar, 2, "Provincia"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ProvinciaNascita", System.Data.OleDb.OleDbType.VarWChar, 2, "ProvinciaNascita"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Sesso", System.Data.OleDb.OleDbType.VarWChar, 1, "Sesso"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Telefono1", System.Data.OleDb.OleDbType.VarWChar, 15, "Telefono1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Telefono2", System.Data.OleDb.OleDbType.VarWChar, 15, "Telefono2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Telefono3", System.Data.OleDb.OleDbType.VarWChar, 15, "Telefono3"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("TesseraRegionale", System.Data.OleDb.OleDbType.VarWChar, 20, "TesseraRegionale"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Titolo", System.Data.OleDb.OleDbType.VarWChar, 8, "Titolo"))
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT ASL, CAP, Citta, Cittadinanza, CodiceFiscale, CodMedicoBase, Cognome, Com" & _
        "uneNascita, DataNascita, Email, IDDipendente, IDRegione, IDStatoCivile, IDTitolo" & _
        "Studio, Indirizzo, MedicoBase, Nome, Provincia, ProvinciaNascita, Sesso, Telefon" & _
        "o1, Telefono2, Telefono3, TesseraRegionale, Titolo FROM D_Anagrafica"
        Me.OleDbSelectCommand1.Connection = Me.dcDBOverTime
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE D_Anagrafica SET ASL = ?, CAP = ?, Citta = ?, Cittadinanza = ?, CodiceFis" & _
        "cale = ?, CodMedicoBase = ?, Cognome = ?, ComuneNascita = ?, DataNascita = ?, Em" & _
        "ail = ?, IDRegione = ?, IDStatoCivile = ?, IDTitoloStudio = ?, Indirizzo = ?, Me" & _
        "dicoBase = ?, Nome = ?, Provincia = ?, ProvinciaNascita = ?, Sesso = ?, Telefono" & _
        "1 = ?, Telefono2 = ?, Telefono3 = ?, TesseraRegionale = ?, Titolo = ? WHERE (IDD" & _
        "ipendente = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.dcDBOverTime
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ASL", System.Data.OleDb.OleDbType.VarWChar, 10, "ASL"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CAP", System.Data.OleDb.OleDbType.VarWChar, 5, "CAP"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Citta", System.Data.OleDb.OleDbType.VarWChar, 30, "Citta"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cittadinanza", System.Data.OleDb.OleDbType.VarWChar, 30, "Cittadinanza"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CodiceFiscale", System.Data.OleDb.OleDbType.VarWChar, 16, "CodiceFiscale"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CodMedicoBase", System.Data.OleDb.OleDbType.VarWChar, 10, "CodMedicoBase"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cognome", System.Data.OleDb.OleDbType.VarWChar, 30, "Cognome"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ComuneNascita", System.Data.OleDb.OleDbType.VarWChar, 30, "ComuneNascita"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataNascita", System.Data.OleDb.OleDbType.DBDate, 0, "DataNascita"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Email", System.Data.OleDb.OleDbType.VarWChar, 50, "Email"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDRegione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDRegione"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDStatoCivile", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDStatoCivile"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDTitoloStudio", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDTitoloStudio"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Indirizzo", System.Data.OleDb.OleDbType.VarWChar, 50, "Indirizzo"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("MedicoBase", System.Data.OleDb.OleDbType.VarWChar, 30, "MedicoBase"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Nome", System.Data.OleDb.OleDbType.VarWChar, 30, "Nome"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Provincia", System.Data.OleDb.OleDbType.VarWChar, 2, "Provincia"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ProvinciaNascita", System.Data.OleDb.OleDbType.VarWChar, 2, "ProvinciaNascita"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Sesso", System.Data.OleDb.OleDbType.VarWChar, 1, "Sesso"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Telefono1", System.Data.OleDb.OleDbType.VarWChar, 15, "Telefono1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Telefono2", System.Data.OleDb.OleDbType.VarWChar, 15, "Telefono2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Telefono3", System.Data.OleDb.OleDbType.VarWChar, 15, "Telefono3"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("TesseraRegionale", System.Data.OleDb.OleDbType.VarWChar, 20, "TesseraRegionale"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Titolo", System.Data.OleDb.OleDbType.VarWChar, 8, "Titolo"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDDipendente", System.Data.DataRowVersion.Original, Nothing))
        '
        'daD_Amministrazione
        '
        Me.daD_Amministrazione.DeleteCommand = Me.OleDbDeleteCommand2
        Me.daD_Amministrazione.InsertCommand = Me.OleDbInsertCommand2
        Me.daD_Amministrazione.SelectCommand = Me.OleDbSelectCommand2
        Me.daD_Amministrazione.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_Amministrazione", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Apicale", "Apicale"), New System.Data.Common.DataColumnMapping("BadgeTastiAbilitati", "BadgeTastiAbilitati"), New System.Data.Common.DataColumnMapping("Coordinatore", "Coordinatore"), New System.Data.Common.DataColumnMapping("DataAssunzione", "DataAssunzione"), New System.Data.Common.DataColumnMapping("DataFineServizio", "DataFineServizio"), New System.Data.Common.DataColumnMapping("DataNascitaFiglio1", "DataNascitaFiglio1"), New System.Data.Common.DataColumnMapping("DataNascitaFiglio2", "DataNascitaFiglio2"), New System.Data.Common.DataColumnMapping("DataNascitaFiglio3", "DataNascitaFiglio3"), New System.Data.Common.DataColumnMapping("DataPresaServizio", "DataPresaServizio"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDApicale", "IDApicale"), New System.Data.Common.DataColumnMapping("IDCoordinatore", "IDCoordinatore"), New System.Data.Common.DataColumnMapping("IDDipendente", "IDDipendente"), New System.Data.Common.DataColumnMapping("IDEnte", "IDEnte"), New System.Data.Common.DataColumnMapping("IDFineServizio", "IDFineServizio"), New System.Data.Common.DataColumnMapping("IDGestione", "IDGestione"), New System.Data.Common.DataColumnMapping("IDLivello", "IDLivello"), New System.Data.Common.DataColumnMapping("IDPesoQualifica", "IDPesoQualifica"), New System.Data.Common.DataColumnMapping("IDProfessione", "IDProfessione"), New System.Data.Common.DataColumnMapping("IDQualifica1", "IDQualifica1"), New System.Data.Common.DataColumnMapping("IDQualifica2", "IDQualifica2"), New System.Data.Common.DataColumnMapping("IDServizio", "IDServizio"), New System.Data.Common.DataColumnMapping("IDStatoLavorativo", "IDStatoLavorativo"), New System.Data.Common.DataColumnMapping("IDStruttura", "IDStruttura"), New System.Data.Common.DataColumnMapping("Note", "Note"), New System.Data.Common.DataColumnMapping("NumBadge", "NumBadge"), New System.Data.Common.DataColumnMapping("NumPosizione", "NumPosizione"), New System.Data.Common.DataColumnMapping("PasswordWeb", "PasswordWeb"), New System.Data.Common.DataColumnMapping("UserNameWeb", "UserNameWeb")})})
        Me.daD_Amministrazione.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM D_Amministrazione WHERE (ID = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.dcDBOverTime
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO D_Amministrazione(Apicale, BadgeTastiAbilitati, Coordinatore, DataAs" & _
        "sunzione, DataFineServizio, DataNascitaFiglio1, DataNascitaFiglio2, DataNascitaF" & _
        "iglio3, DataPresaServizio, IDApicale, IDCoordinatore, IDDipendente, IDEnte, IDFi" & _
        "neServizio, IDGestione, IDLivello, IDPesoQualifica, IDProfessione, IDQualifica1," & _
        " IDQualifica2, IDServizio, IDStatoLavorativo, IDStruttura, [Note], NumBadge, Num" & _
        "Posizione, PasswordWeb, UserNameWeb) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?," & _
        " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.dcDBOverTime
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Apicale", System.Data.OleDb.OleDbType.[Boolean], 2, "Apicale"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("BadgeTastiAbilitati", System.Data.OleDb.OleDbType.VarWChar, 9, "BadgeTastiAbilitati"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Coordinatore", System.Data.OleDb.OleDbType.[Boolean], 2, "Coordinatore"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataAssunzione", System.Data.OleDb.OleDbType.DBDate, 0, "DataAssunzione"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataFineServizio", System.Data.OleDb.OleDbType.DBDate, 0, "DataFineServizio"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataNascitaFiglio1", System.Data.OleDb.OleDbType.DBDate, 0, "DataNascitaFiglio1"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataNascitaFiglio2", System.Data.OleDb.OleDbType.DBDate, 0, "DataNascitaFiglio2"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataNascitaFiglio3", System.Data.OleDb.OleDbType.DBDate, 0, "DataNascitaFiglio3"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataPresaServizio", System.Data.OleDb.OleDbType.DBDate, 0, "DataPresaServizio"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDApicale", System.Data.OleDb.OleDbType.[Integer], 0, "IDApicale"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDCoordinatore", System.Data.OleDb.OleDbType.[Integer], 0, "IDCoordinatore"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDEnte", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDEnte"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDFineServizio", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDFineServizio"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDGestione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDGestione"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDLivello", System.Data.OleDb.OleDbType.VarWChar, 10, "IDLivello"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDPesoQualifica", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDPesoQualifica"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDProfessione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDProfessione"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDQualifica1", System.Data.OleDb.OleDbType.[Integer], 0, "IDQualifica1"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDQualifica2", System.Data.OleDb.OleDbType.[Integer], 0, "IDQualifica2"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDServizio", System.Data.OleDb.OleDbType.[Integer], 0, "IDServizio"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDStatoLavorativo", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDStatoLavorativo"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDStruttura", System.Data.OleDb.OleDbType.[Integer], 0, "IDStruttura"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Note", System.Data.OleDb.OleDbType.VarWChar, 100, "Note"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("NumBadge", System.Data.OleDb.OleDbType.VarWChar, 10, "NumBadge"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("NumPosizione", System.Data.OleDb.OleDbType.VarWChar, 10, "NumPosizione"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("PasswordWeb", System.Data.OleDb.OleDbType.VarWChar, 10, "PasswordWeb"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("UserNameWeb", System.Data.OleDb.OleDbType.VarWChar, 16, "UserNameWeb"))
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT Apicale, BadgeTastiAbilitati, Coordinatore, DataAssunzione, DataFineServi" & _
        "zio, DataNascitaFiglio1, DataNascitaFiglio2, DataNascitaFiglio3, DataPresaServiz" & _
        "io, ID, IDApicale, IDCoordinatore, IDDipendente, IDEnte, IDFineServizio, IDGesti" & _
        "one, IDLivello, IDPesoQualifica, IDProfessione, IDQualifica1, IDQualifica2, IDSe" & _
        "rvizio, IDStatoLavorativo, IDStruttura, [Note], NumBadge, NumPosizione, Password" & _
        "Web, UserNameWeb FROM D_Amministrazione"
        Me.OleDbSelectCommand2.Connection = Me.dcDBOverTime
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE D_Amministrazione SET Apicale = ?, BadgeTastiAbilitati = ?, Coordinatore " & _
        "= ?, DataAssunzione = ?, DataFineServizio = ?, DataNascitaFiglio1 = ?, DataNasci" & _
        "taFiglio2 = ?, DataNascitaFiglio3 = ?, DataPresaServizio = ?, IDApicale = ?, IDC" & _
        "oordinatore = ?, IDDipendente = ?, IDEnte = ?, IDFineServizio = ?, IDGestione = " & _
        "?, IDLivello = ?, IDPesoQualifica = ?, IDProfessione = ?, IDQualifica1 = ?, IDQu" & _
        "alifica2 = ?, IDServizio = ?, IDStatoLavorativo = ?, IDStruttura = ?, [Note] = ?" & _
        ", NumBadge = ?, NumPosizione = ?, PasswordWeb = ?, UserNameWeb = ? WHERE (ID = ?" & _
        ")"
        Me.OleDbUpdateCommand2.Connection = Me.dcDBOverTime
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Apicale", System.Data.OleDb.OleDbType.[Boolean], 2, "Apicale"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("BadgeTastiAbilitati", System.Data.OleDb.OleDbType.VarWChar, 9, "BadgeTastiAbilitati"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Coordinatore", System.Data.OleDb.OleDbType.[Boolean], 2, "Coordinatore"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataAssunzione", System.Data.OleDb.OleDbType.DBDate, 0, "DataAssunzione"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataFineServizio", System.Data.OleDb.OleDbType.DBDate, 0, "DataFineServizio"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataNascitaFiglio1", System.Data.OleDb.OleDbType.DBDate, 0, "DataNascitaFiglio1"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataNascitaFiglio2", System.Data.OleDb.OleDbType.DBDate, 0, "DataNascitaFiglio2"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataNascitaFiglio3", System.Data.OleDb.OleDbType.DBDate, 0, "DataNascitaFiglio3"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataPresaServizio", System.Data.OleDb.OleDbType.DBDate, 0, "DataPresaServizio"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDApicale", System.Data.OleDb.OleDbType.[Integer], 0, "IDApicale"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDCoordinatore", System.Data.OleDb.OleDbType.[Integer], 0, "IDCoordinatore"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDEnte", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDEnte"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDFineServizio", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDFineServizio"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDGestione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDGestione"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDLivello", System.Data.OleDb.OleDbType.VarWChar, 10, "IDLivello"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDPesoQualifica", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDPesoQualifica"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDProfessione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDProfessione"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDQualifica1", System.Data.OleDb.OleDbType.[Integer], 0, "IDQualifica1"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDQualifica2", System.Data.OleDb.OleDbType.[Integer], 0, "IDQualifica2"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDServizio", System.Data.OleDb.OleDbType.[Integer], 0, "IDServizio"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDStatoLavorativo", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDStatoLavorativo"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDStruttura", System.Data.OleDb.OleDbType.[Integer], 0, "IDStruttura"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Note", System.Data.OleDb.OleDbType.VarWChar, 100, "Note"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("NumBadge", System.Data.OleDb.OleDbType.VarWChar, 10, "NumBadge"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("NumPosizione", System.Data.OleDb.OleDbType.VarWChar, 10, "NumPosizione"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("PasswordWeb", System.Data.OleDb.OleDbType.VarWChar, 10, "PasswordWeb"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("UserNameWeb", System.Data.OleDb.OleDbType.VarWChar, 16, "UserNameWeb"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'daD_Cartellino
        '
        Me.daD_Cartellino.DeleteCommand = Me.OleDbDeleteCommand3
        Me.daD_Cartellino.InsertCommand = Me.OleDbInsertCommand3
        Me.daD_Cartellino.SelectCommand = Me.OleDbSelectCommand3
        Me.daD_Cartellino.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_Cartellino", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Automatico", "Automatico"), New System.Data.Common.DataColumnMapping("Data", "Data"), New System.Data.Common.DataColumnMapping("Guardia_Alle", "Guardia_Alle"), New System.Data.Common.DataColumnMapping("Guardia_Dalle", "Guardia_Dalle"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDAssenza1", "IDAssenza1"), New System.Data.Common.DataColumnMapping("IDDipendente", "IDDipendente"), New System.Data.Common.DataColumnMapping("IDMansione1", "IDMansione1"), New System.Data.Common.DataColumnMapping("IDPermesso", "IDPermesso"), New System.Data.Common.DataColumnMapping("IDSchemaLavoro", "IDSchemaLavoro"), New System.Data.Common.DataColumnMapping("Ind_Altre", "Ind_Altre"), New System.Data.Common.DataColumnMapping("Ind_Altre1", "Ind_Altre1"), New System.Data.Common.DataColumnMapping("Ind_Art44", "Ind_Art44"), New System.Data.Common.DataColumnMapping("Ind_SalAcc", "Ind_SalAcc"), New System.Data.Common.DataColumnMapping("Note", "Note"), New System.Data.Common.DataColumnMapping("Permesso_Alle", "Permesso_Alle"), New System.Data.Common.DataColumnMapping("Permesso_Dalle", "Permesso_Dalle"), New System.Data.Common.DataColumnMapping("RecuperoMP_Alle", "RecuperoMP_Alle"), New System.Data.Common.DataColumnMapping("RecuperoMP_Dalle", "RecuperoMP_Dalle"), New System.Data.Common.DataColumnMapping("Rep_Alle", "Rep_Alle"), New System.Data.Common.DataColumnMapping("Rep_Dalle", "Rep_Dalle"), New System.Data.Common.DataColumnMapping("StrFen_G", "StrFen_G"), New System.Data.Common.DataColumnMapping("StrFen_I", "StrFen_I"), New System.Data.Common.DataColumnMapping("StrFen_R", "StrFen_R"), New System.Data.Common.DataColumnMapping("StrFer_G", "StrFer_G"), New System.Data.Common.DataColumnMapping("StrFer_I", "StrFer_I"), New System.Data.Common.DataColumnMapping("StrFer_R", "StrFer_R"), New System.Data.Common.DataColumnMapping("StrFoN_G", "StrFoN_G"), New System.Data.Common.DataColumnMapping("StrFoN_I", "StrFoN_I"), New System.Data.Common.DataColumnMapping("StrFoN_R", "StrFoN_R"), New System.Data.Common.DataColumnMapping("TotOreDaDareDSE", "TotOreDaDareDSE"), New System.Data.Common.DataColumnMapping("TotOreDaDareDSR", "TotOreDaDareDSR"), New System.Data.Common.DataColumnMapping("TotOreDaDarePDR", "TotOreDaDarePDR"), New System.Data.Common.DataColumnMapping("TotOreDovute", "TotOreDovute"), New System.Data.Common.DataColumnMapping("TotOreEffettuate", "TotOreEffettuate"), New System.Data.Common.DataColumnMapping("TotOrePausaPranzo", "TotOrePausaPranzo"), New System.Data.Common.DataColumnMapping("TotOrePermessoNDR", "TotOrePermessoNDR"), New System.Data.Common.DataColumnMapping("TotOreRecuperoMAT", "TotOreRecuperoMAT"), New System.Data.Common.DataColumnMapping("TotOreRecuperoMP", "TotOreRecuperoMP"), New System.Data.Common.DataColumnMapping("TotOreRecuperoMP_CNG", "TotOreRecuperoMP_CNG"), New System.Data.Common.DataColumnMapping("TotOreServizio", "TotOreServizio"), New System.Data.Common.DataColumnMapping("Turno", "Turno")})})
        Me.daD_Cartellino.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM D_Cartellino WHERE (ID = ?)"
        Me.OleDbDeleteCommand3.Connection = Me.dcDBOverTime
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO D_Cartellino(Automatico, Data, Guardia_Alle, Guardia_Dalle, IDAssenz" & _
        "a1, IDDipendente, IDMansione1, IDPermesso, IDSchemaLavoro, Ind_Altre, Ind_Altre1" & _
        ", Ind_Art44, Ind_SalAcc, [Note], Permesso_Alle, Permesso_Dalle, RecuperoMP_Alle," & _
        " RecuperoMP_Dalle, Rep_Alle, Rep_Dalle, StrFen_G, StrFen_I, StrFen_R, StrFer_G, " & _
        "StrFer_I, StrFer_R, StrFoN_G, StrFoN_I, StrFoN_R, TotOreDaDareDSE, TotOreDaDareD" & _
        "SR, TotOreDaDarePDR, TotOreDovute, TotOreEffettuate, TotOrePausaPranzo, TotOrePe" & _
        "rmessoNDR, TotOreRecuperoMAT, TotOreRecuperoMP, TotOreRecuperoMP_CNG, TotOreServ" & _
        "izio, Turno) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?," & _
        " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand3.Connection = Me.dcDBOverTime
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Automatico", System.Data.OleDb.OleDbType.[Boolean], 2, "Automatico"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Data", System.Data.OleDb.OleDbType.DBDate, 0, "Data"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Guardia_Alle", System.Data.OleDb.OleDbType.VarWChar, 5, "Guardia_Alle"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Guardia_Dalle", System.Data.OleDb.OleDbType.VarWChar, 5, "Guardia_Dalle"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDAssenza1", System.Data.OleDb.OleDbType.[Integer], 0, "IDAssenza1"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDMansione1", System.Data.OleDb.OleDbType.[Integer], 0, "IDMansione1"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDPermesso", System.Data.OleDb.OleDbType.[Integer], 0, "IDPermesso"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDSchemaLavoro", System.Data.OleDb.OleDbType.[Integer], 0, "IDSchemaLavoro"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ind_Altre", System.Data.OleDb.OleDbType.VarWChar, 6, "Ind_Altre"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ind_Altre1", System.Data.OleDb.OleDbType.VarWChar, 4, "Ind_Altre1"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ind_Art44", System.Data.OleDb.OleDbType.VarWChar, 10, "Ind_Art44"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ind_SalAcc", System.Data.OleDb.OleDbType.VarWChar, 9, "Ind_SalAcc"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Note", System.Data.OleDb.OleDbType.VarWChar, 30, "Note"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Permesso_Alle", System.Data.OleDb.OleDbType.VarWChar, 50, "Permesso_Alle"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Permesso_Dalle", System.Data.OleDb.OleDbType.VarWChar, 5, "Permesso_Dalle"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("RecuperoMP_Alle", System.Data.OleDb.OleDbType.VarWChar, 5, "RecuperoMP_Alle"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("RecuperoMP_Dalle", System.Data.OleDb.OleDbType.VarWChar, 5, "RecuperoMP_Dalle"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Rep_Alle", System.Data.OleDb.OleDbType.VarWChar, 5, "Rep_Alle"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Rep_Dalle", System.Data.OleDb.OleDbType.VarWChar, 5, "Rep_Dalle"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFen_G", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFen_G"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFen_I", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFen_I"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFen_R", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFen_R"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_G", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFer_G"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_I", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFer_I"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_R", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFer_R"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_G", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFoN_G"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_I", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFoN_I"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_R", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFoN_R"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreDaDareDSE", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreDaDareDSE"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreDaDareDSR", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreDaDareDSR"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreDaDarePDR", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreDaDarePDR"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreDovute", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreDovute"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreEffettuate", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreEffettuate"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOrePausaPranzo", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOrePausaPranzo"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOrePermessoNDR", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOrePermessoNDR"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreRecuperoMAT", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreRecuperoMAT"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreRecuperoMP", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreRecuperoMP"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreRecuperoMP_CNG", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreRecuperoMP_CNG"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreServizio", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreServizio"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Turno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Turno"))
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT Automatico, Data, Guardia_Alle, Guardia_Dalle, ID, IDAssenza1, IDDipenden" & _
        "te, IDMansione1, IDPermesso, IDSchemaLavoro, Ind_Altre, Ind_Altre1, Ind_Art44, I" & _
        "nd_SalAcc, [Note], Permesso_Alle, Permesso_Dalle, RecuperoMP_Alle, RecuperoMP_Da" & _
        "lle, Rep_Alle, Rep_Dalle, StrFen_G, StrFen_I, StrFen_R, StrFer_G, StrFer_I, StrF" & _
        "er_R, StrFoN_G, StrFoN_I, StrFoN_R, TotOreDaDareDSE, TotOreDaDareDSR, TotOreDaDa" & _
        "rePDR, TotOreDovute, TotOreEffettuate, TotOrePausaPranzo, TotOrePermessoNDR, Tot" & _
        "OreRecuperoMAT, TotOreRecuperoMP, TotOreRecuperoMP_CNG, TotOreServizio, Turno FR" & _
        "OM D_Cartellino"
        Me.OleDbSelectCommand3.Connection = Me.dcDBOverTime
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = "UPDATE D_Cartellino SET Automatico = ?, Data = ?, Guardia_Alle = ?, Guardia_Dall" & _
        "e = ?, IDAssenza1 = ?, IDDipendente = ?, IDMansione1 = ?, IDPermesso = ?, IDSche" & _
        "maLavoro = ?, Ind_Altre = ?, Ind_Altre1 = ?, Ind_Art44 = ?, Ind_SalAcc = ?, [Not" & _
        "e] = ?, Permesso_Alle = ?, Permesso_Dalle = ?, RecuperoMP_Alle = ?, RecuperoMP_D" & _
        "alle = ?, Rep_Alle = ?, Rep_Dalle = ?, StrFen_G = ?, StrFen_I = ?, StrFen_R = ?," & _
        " StrFer_G = ?, StrFer_I = ?, StrFer_R = ?, StrFoN_G = ?, StrFoN_I = ?, StrFoN_R " & _
        "= ?, TotOreDaDareDSE = ?, TotOreDaDareDSR = ?, TotOreDaDarePDR = ?, TotOreDovute" & _
        " = ?, TotOreEffettuate = ?, TotOrePausaPranzo = ?, TotOrePermessoNDR = ?, TotOre" & _
        "RecuperoMAT = ?, TotOreRecuperoMP = ?, TotOreRecuperoMP_CNG = ?, TotOreServizio " & _
        "= ?, Turno = ? WHERE (ID = ?)"
        Me.OleDbUpdateCommand3.Connection = Me.dcDBOverTime
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Automatico", System.Data.OleDb.OleDbType.[Boolean], 2, "Automatico"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Data", System.Data.OleDb.OleDbType.DBDate, 0, "Data"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Guardia_Alle", System.Data.OleDb.OleDbType.VarWChar, 5, "Guardia_Alle"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Guardia_Dalle", System.Data.OleDb.OleDbType.VarWChar, 5, "Guardia_Dalle"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDAssenza1", System.Data.OleDb.OleDbType.[Integer], 0, "IDAssenza1"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDMansione1", System.Data.OleDb.OleDbType.[Integer], 0, "IDMansione1"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDPermesso", System.Data.OleDb.OleDbType.[Integer], 0, "IDPermesso"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDSchemaLavoro", System.Data.OleDb.OleDbType.[Integer], 0, "IDSchemaLavoro"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ind_Altre", System.Data.OleDb.OleDbType.VarWChar, 6, "Ind_Altre"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ind_Altre1", System.Data.OleDb.OleDbType.VarWChar, 4, "Ind_Altre1"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ind_Art44", System.Data.OleDb.OleDbType.VarWChar, 10, "Ind_Art44"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ind_SalAcc", System.Data.OleDb.OleDbType.VarWChar, 9, "Ind_SalAcc"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Note", System.Data.OleDb.OleDbType.VarWChar, 30, "Note"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Permesso_Alle", System.Data.OleDb.OleDbType.VarWChar, 50, "Permesso_Alle"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Permesso_Dalle", System.Data.OleDb.OleDbType.VarWChar, 5, "Permesso_Dalle"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("RecuperoMP_Alle", System.Data.OleDb.OleDbType.VarWChar, 5, "RecuperoMP_Alle"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("RecuperoMP_Dalle", System.Data.OleDb.OleDbType.VarWChar, 5, "RecuperoMP_Dalle"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Rep_Alle", System.Data.OleDb.OleDbType.VarWChar, 5, "Rep_Alle"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Rep_Dalle", System.Data.OleDb.OleDbType.VarWChar, 5, "Rep_Dalle"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFen_G", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFen_G"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFen_I", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFen_I"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFen_R", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFen_R"))
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

#End Region

End Class
