Partial Class FrmLTCausale
    Inherits FrmLTBase

    Friend WithEvents lvLT_Permesso As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblCodice1_Ente1 As System.Windows.Forms.Label
    Friend WithEvents editCodice1_Ente1 As System.Windows.Forms.TextBox
    Friend WithEvents lblCodice1_Ente2 As System.Windows.Forms.Label
    Friend WithEvents editCodice1_Ente2 As System.Windows.Forms.TextBox
    Friend WithEvents lblCodice2_Ente1 As System.Windows.Forms.Label
    Friend WithEvents editCodice2_Ente1 As System.Windows.Forms.TextBox
    Friend WithEvents lblCodice2_Ente2 As System.Windows.Forms.Label
    Friend WithEvents editCodice2_Ente2 As System.Windows.Forms.TextBox
    Friend WithEvents lblCodice3_Ente1 As System.Windows.Forms.Label
    Friend WithEvents editCodice3_Ente1 As System.Windows.Forms.TextBox
    Friend WithEvents chkPermesso As System.Windows.Forms.CheckBox
    Friend WithEvents chkGiornoDovuto As System.Windows.Forms.CheckBox
    Friend WithEvents chkInseriscoInGNL As System.Windows.Forms.CheckBox
    Friend WithEvents chkOreDaRecuperare As System.Windows.Forms.CheckBox
    Friend WithEvents chkModificabile As System.Windows.Forms.CheckBox
    Friend WithEvents chkIDProfessione1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIDProfessione2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIDProfessione3 As System.Windows.Forms.CheckBox
    Friend WithEvents daLTCausale As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dsLTCausale As System.Data.DataSet

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lvLT_Permesso = New System.Windows.Forms.ColumnHeader
        Me.lblCodice1_Ente1 = New System.Windows.Forms.Label
        Me.editCodice1_Ente1 = New System.Windows.Forms.TextBox
        Me.lblCodice1_Ente2 = New System.Windows.Forms.Label
        Me.editCodice1_Ente2 = New System.Windows.Forms.TextBox
        Me.lblCodice2_Ente1 = New System.Windows.Forms.Label
        Me.editCodice2_Ente1 = New System.Windows.Forms.TextBox
        Me.lblCodice2_Ente2 = New System.Windows.Forms.Label
        Me.editCodice2_Ente2 = New System.Windows.Forms.TextBox
        Me.lblCodice3_Ente1 = New System.Windows.Forms.Label
        Me.editCodice3_Ente1 = New System.Windows.Forms.TextBox
        Me.chkPermesso = New System.Windows.Forms.CheckBox
        Me.chkGiornoDovuto = New System.Windows.Forms.CheckBox
        Me.chkInseriscoInGNL = New System.Windows.Forms.CheckBox
        Me.chkOreDaRecuperare = New System.Windows.Forms.CheckBox
        Me.chkModificabile = New System.Windows.Forms.CheckBox
        Me.chkIDProfessione1 = New System.Windows.Forms.CheckBox
        Me.chkIDProfessione2 = New System.Windows.Forms.CheckBox
        Me.chkIDProfessione3 = New System.Windows.Forms.CheckBox
        Me.daLTCausale = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.dsLTCausale = New System.Data.DataSet
        Me.gbDettaglio.SuspendLayout()
        CType(Me.dsLTCausale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lvLT
        '
        Me.lvLT.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvLT_Permesso})
        '
        'lvLT_Codice
        '
        Me.lvLT_Codice.Width = 70
        '
        'lvLT_Descrizione
        '
        Me.lvLT_Descrizione.Width = 330
        '
        'lvLT_Permesso
        '
        Me.lvLT_Permesso.Text = "Permesso"
        Me.lvLT_Permesso.Width = 70
        '
        'gbDettaglio
        '
        Me.gbDettaglio.Controls.Add(Me.lblCodice1_Ente1)
        Me.gbDettaglio.Controls.Add(Me.editCodice1_Ente1)
        Me.gbDettaglio.Controls.Add(Me.lblCodice1_Ente2)
        Me.gbDettaglio.Controls.Add(Me.editCodice1_Ente2)
        Me.gbDettaglio.Controls.Add(Me.lblCodice2_Ente1)
        Me.gbDettaglio.Controls.Add(Me.editCodice2_Ente1)
        Me.gbDettaglio.Controls.Add(Me.lblCodice2_Ente2)
        Me.gbDettaglio.Controls.Add(Me.editCodice2_Ente2)
        Me.gbDettaglio.Controls.Add(Me.lblCodice3_Ente1)
        Me.gbDettaglio.Controls.Add(Me.editCodice3_Ente1)
        Me.gbDettaglio.Controls.Add(Me.chkPermesso)
        Me.gbDettaglio.Controls.Add(Me.chkGiornoDovuto)
        Me.gbDettaglio.Controls.Add(Me.chkInseriscoInGNL)
        Me.gbDettaglio.Controls.Add(Me.chkOreDaRecuperare)
        Me.gbDettaglio.Controls.Add(Me.chkModificabile)
        Me.gbDettaglio.Controls.Add(Me.chkIDProfessione1)
        Me.gbDettaglio.Controls.Add(Me.chkIDProfessione2)
        Me.gbDettaglio.Controls.Add(Me.chkIDProfessione3)
        Me.gbDettaglio.Size = New System.Drawing.Size(544, 256)
        '
        'editCodice
        '
        Me.editCodice.MaxLength = 5
        Me.editCodice.Size = New System.Drawing.Size(70, 20)
        '
        'lblCodice1_Ente1
        '
        Me.lblCodice1_Ente1.Location = New System.Drawing.Point(12, 79)
        Me.lblCodice1_Ente1.Name = "lblCodice1_Ente1"
        Me.lblCodice1_Ente1.Size = New System.Drawing.Size(88, 16)
        Me.lblCodice1_Ente1.TabIndex = 6
        Me.lblCodice1_Ente1.Text = "Cod. 1 Univ."
        '
        'editCodice1_Ente1
        '
        Me.editCodice1_Ente1.Location = New System.Drawing.Point(104, 76)
        Me.editCodice1_Ente1.MaxLength = 5
        Me.editCodice1_Ente1.Name = "editCodice1_Ente1"
        Me.editCodice1_Ente1.Size = New System.Drawing.Size(70, 20)
        Me.editCodice1_Ente1.TabIndex = 7
        Me.editCodice1_Ente1.Text = ""
        '
        'lblCodice1_Ente2
        '
        Me.lblCodice1_Ente2.Location = New System.Drawing.Point(278, 79)
        Me.lblCodice1_Ente2.Name = "lblCodice1_Ente2"
        Me.lblCodice1_Ente2.Size = New System.Drawing.Size(88, 16)
        Me.lblCodice1_Ente2.TabIndex = 8
        Me.lblCodice1_Ente2.Text = "Cod. 1 Reg."
        '
        'editCodice1_Ente2
        '
        Me.editCodice1_Ente2.Location = New System.Drawing.Point(370, 76)
        Me.editCodice1_Ente2.MaxLength = 5
        Me.editCodice1_Ente2.Name = "editCodice1_Ente2"
        Me.editCodice1_Ente2.Size = New System.Drawing.Size(70, 20)
        Me.editCodice1_Ente2.TabIndex = 9
        Me.editCodice1_Ente2.Text = ""
        '
        'lblCodice2_Ente1
        '
        Me.lblCodice2_Ente1.Location = New System.Drawing.Point(12, 107)
        Me.lblCodice2_Ente1.Name = "lblCodice2_Ente1"
        Me.lblCodice2_Ente1.Size = New System.Drawing.Size(88, 16)
        Me.lblCodice2_Ente1.TabIndex = 10
        Me.lblCodice2_Ente1.Text = "Cod. 2 Univ."
        '
        'editCodice2_Ente1
        '
        Me.editCodice2_Ente1.Location = New System.Drawing.Point(104, 104)
        Me.editCodice2_Ente1.MaxLength = 5
        Me.editCodice2_Ente1.Name = "editCodice2_Ente1"
        Me.editCodice2_Ente1.Size = New System.Drawing.Size(70, 20)
        Me.editCodice2_Ente1.TabIndex = 11
        Me.editCodice2_Ente1.Text = ""
        '
        'lblCodice2_Ente2
        '
        Me.lblCodice2_Ente2.Location = New System.Drawing.Point(278, 107)
        Me.lblCodice2_Ente2.Name = "lblCodice2_Ente2"
        Me.lblCodice2_Ente2.Size = New System.Drawing.Size(88, 16)
        Me.lblCodice2_Ente2.TabIndex = 12
        Me.lblCodice2_Ente2.Text = "Cod. 2 Reg."
        '
        'editCodice2_Ente2
        '
        Me.editCodice2_Ente2.Location = New System.Drawing.Point(370, 104)
        Me.editCodice2_Ente2.MaxLength = 5
        Me.editCodice2_Ente2.Name = "editCodice2_Ente2"
        Me.editCodice2_Ente2.Size = New System.Drawing.Size(70, 20)
        Me.editCodice2_Ente2.TabIndex = 13
        Me.editCodice2_Ente2.Text = ""
        '
        'lblCodice3_Ente1
        '
        Me.lblCodice3_Ente1.Location = New System.Drawing.Point(12, 135)
        Me.lblCodice3_Ente1.Name = "lblCodice3_Ente1"
        Me.lblCodice3_Ente1.Size = New System.Drawing.Size(88, 16)
        Me.lblCodice3_Ente1.TabIndex = 14
        Me.lblCodice3_Ente1.Text = "Cod. 3 Univ."
        '
        'editCodice3_Ente1
        '
        Me.editCodice3_Ente1.Location = New System.Drawing.Point(104, 132)
        Me.editCodice3_Ente1.MaxLength = 5
        Me.editCodice3_Ente1.Name = "editCodice3_Ente1"
        Me.editCodice3_Ente1.Size = New System.Drawing.Size(70, 20)
        Me.editCodice3_Ente1.TabIndex = 15
        Me.editCodice3_Ente1.Text = ""
        '
        'chkPermesso
        '
        Me.chkPermesso.Location = New System.Drawing.Point(12, 160)
        Me.chkPermesso.Name = "chkPermesso"
        Me.chkPermesso.Size = New System.Drawing.Size(160, 20)
        Me.chkPermesso.TabIndex = 16
        Me.chkPermesso.Text = "Permesso"
        '
        'chkGiornoDovuto
        '
        Me.chkGiornoDovuto.Location = New System.Drawing.Point(188, 160)
        Me.chkGiornoDovuto.Name = "chkGiornoDovuto"
        Me.chkGiornoDovuto.Size = New System.Drawing.Size(160, 20)
        Me.chkGiornoDovuto.TabIndex = 17
        Me.chkGiornoDovuto.Text = "Giorno dovuto"
        '
        'chkInseriscoInGNL
        '
        Me.chkInseriscoInGNL.Location = New System.Drawing.Point(364, 160)
        Me.chkInseriscoInGNL.Name = "chkInseriscoInGNL"
        Me.chkInseriscoInGNL.Size = New System.Drawing.Size(160, 20)
        Me.chkInseriscoInGNL.TabIndex = 18
        Me.chkInseriscoInGNL.Text = "Inserisci in GNL"
        '
        'chkOreDaRecuperare
        '
        Me.chkOreDaRecuperare.Location = New System.Drawing.Point(12, 188)
        Me.chkOreDaRecuperare.Name = "chkOreDaRecuperare"
        Me.chkOreDaRecuperare.Size = New System.Drawing.Size(160, 20)
        Me.chkOreDaRecuperare.TabIndex = 19
        Me.chkOreDaRecuperare.Text = "Ore da recuperare"
        '
        'chkModificabile
        '
        Me.chkModificabile.Location = New System.Drawing.Point(188, 188)
        Me.chkModificabile.Name = "chkModificabile"
        Me.chkModificabile.Size = New System.Drawing.Size(160, 20)
        Me.chkModificabile.TabIndex = 20
        Me.chkModificabile.Text = "Modificabile"
        '
        'chkIDProfessione1
        '
        Me.chkIDProfessione1.Location = New System.Drawing.Point(12, 216)
        Me.chkIDProfessione1.Name = "chkIDProfessione1"
        Me.chkIDProfessione1.Size = New System.Drawing.Size(160, 20)
        Me.chkIDProfessione1.TabIndex = 21
        Me.chkIDProfessione1.Text = "Docente"
        '
        'chkIDProfessione2
        '
        Me.chkIDProfessione2.Location = New System.Drawing.Point(188, 216)
        Me.chkIDProfessione2.Name = "chkIDProfessione2"
        Me.chkIDProfessione2.Size = New System.Drawing.Size(160, 20)
        Me.chkIDProfessione2.TabIndex = 22
        Me.chkIDProfessione2.Text = "Non Docente"
        '
        'chkIDProfessione3
        '
        Me.chkIDProfessione3.Location = New System.Drawing.Point(364, 216)
        Me.chkIDProfessione3.Name = "chkIDProfessione3"
        Me.chkIDProfessione3.Size = New System.Drawing.Size(160, 20)
        Me.chkIDProfessione3.TabIndex = 23
        Me.chkIDProfessione3.Text = "Specializzando"
        '
        'daLTCausale
        '
        Me.daLTCausale.DeleteCommand = Me.OleDbDeleteCommand1
        Me.daLTCausale.InsertCommand = Me.OleDbInsertCommand1
        Me.daLTCausale.SelectCommand = Me.OleDbSelectCommand1
        Me.daLTCausale.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "LTCausale", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("Codice", "Codice"), New System.Data.Common.DataColumnMapping("Descrizione", "Descrizione"), New System.Data.Common.DataColumnMapping("Codice1_Ente1", "Codice1_Ente1"), New System.Data.Common.DataColumnMapping("Codice1_Ente2", "Codice1_Ente2"), New System.Data.Common.DataColumnMapping("Codice2_Ente1", "Codice2_Ente1"), New System.Data.Common.DataColumnMapping("Codice2_Ente2", "Codice2_Ente2"), New System.Data.Common.DataColumnMapping("Codice3_Ente1", "Codice3_Ente1"), New System.Data.Common.DataColumnMapping("Permesso", "Permesso"), New System.Data.Common.DataColumnMapping("GiornoDovuto", "GiornoDovuto"), New System.Data.Common.DataColumnMapping("InseriscoInGNL", "InseriscoInGNL"), New System.Data.Common.DataColumnMapping("OreDaRecuperare", "OreDaRecuperare"), New System.Data.Common.DataColumnMapping("Modificabile", "Modificabile"), New System.Data.Common.DataColumnMapping("IDProfessione1", "IDProfessione1"), New System.Data.Common.DataColumnMapping("IDProfessione2", "IDProfessione2"), New System.Data.Common.DataColumnMapping("IDProfessione3", "IDProfessione3")})})
        Me.daLTCausale.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT ID, Codice, Descrizione, Codice1_Ente1, Codice1_Ente2, Codice2_Ente1, Codice2_Ente2, Codice3_Ente1, Permesso, GiornoDovuto, InseriscoInGNL, OreDaRecuperare, Modificabile, IDProfessione1, IDProfessione2, IDProfessione3 FROM LTCausale ORDER BY Codice, Descrizione"
        Me.OleDbSelectCommand1.Connection = Me.dcDBOverTime
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO LTCausale (Codice, Descrizione, Codice1_Ente1, Codice1_Ente2, Codice2_Ente1, Codice2_Ente2, Codice3_Ente1, Permesso, GiornoDovuto, InseriscoInGNL, OreDaRecuperare, Modificabile, IDProfessione1, IDProfessione2, IDProfessione3) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.dcDBOverTime
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Codice", System.Data.OleDb.OleDbType.VarWChar, 5, "Codice"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Descrizione", System.Data.OleDb.OleDbType.VarWChar, 50, "Descrizione"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Codice1_Ente1", System.Data.OleDb.OleDbType.VarWChar, 5, "Codice1_Ente1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Codice1_Ente2", System.Data.OleDb.OleDbType.VarWChar, 5, "Codice1_Ente2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Codice2_Ente1", System.Data.OleDb.OleDbType.VarWChar, 5, "Codice2_Ente1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Codice2_Ente2", System.Data.OleDb.OleDbType.VarWChar, 5, "Codice2_Ente2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Codice3_Ente1", System.Data.OleDb.OleDbType.VarWChar, 5, "Codice3_Ente1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Permesso", System.Data.OleDb.OleDbType.[Boolean], 2, "Permesso"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("GiornoDovuto", System.Data.OleDb.OleDbType.[Boolean], 2, "GiornoDovuto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("InseriscoInGNL", System.Data.OleDb.OleDbType.[Boolean], 2, "InseriscoInGNL"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("OreDaRecuperare", System.Data.OleDb.OleDbType.[Boolean], 2, "OreDaRecuperare"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Modificabile", System.Data.OleDb.OleDbType.[Boolean], 2, "Modificabile"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDProfessione1", System.Data.OleDb.OleDbType.[Boolean], 2, "IDProfessione1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDProfessione2", System.Data.OleDb.OleDbType.[Boolean], 2, "IDProfessione2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDProfessione3", System.Data.OleDb.OleDbType.[Boolean], 2, "IDProfessione3"))
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE LTCausale SET Codice = ?, Descrizione = ?, Codice1_Ente1 = ?, Codice1_Ente2 = ?, Codice2_Ente1 = ?, Codice2_Ente2 = ?, Codice3_Ente1 = ?, Permesso = ?, GiornoDovuto = ?, InseriscoInGNL = ?, OreDaRecuperare = ?, Modificabile = ?, IDProfessione1 = ?, IDProfessione2 = ?, IDProfessione3 = ? WHERE ID = ?"
        Me.OleDbUpdateCommand1.Connection = Me.dcDBOverTime
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Codice", System.Data.OleDb.OleDbType.VarWChar, 5, "Codice"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Descrizione", System.Data.OleDb.OleDbType.VarWChar, 50, "Descrizione"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Codice1_Ente1", System.Data.OleDb.OleDbType.VarWChar, 5, "Codice1_Ente1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Codice1_Ente2", System.Data.OleDb.OleDbType.VarWChar, 5, "Codice1_Ente2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Codice2_Ente1", System.Data.OleDb.OleDbType.VarWChar, 5, "Codice2_Ente1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Codice2_Ente2", System.Data.OleDb.OleDbType.VarWChar, 5, "Codice2_Ente2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Codice3_Ente1", System.Data.OleDb.OleDbType.VarWChar, 5, "Codice3_Ente1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Permesso", System.Data.OleDb.OleDbType.[Boolean], 2, "Permesso"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("GiornoDovuto", System.Data.OleDb.OleDbType.[Boolean], 2, "GiornoDovuto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("InseriscoInGNL", System.Data.OleDb.OleDbType.[Boolean], 2, "InseriscoInGNL"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("OreDaRecuperare", System.Data.OleDb.OleDbType.[Boolean], 2, "OreDaRecuperare"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Modificabile", System.Data.OleDb.OleDbType.[Boolean], 2, "Modificabile"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDProfessione1", System.Data.OleDb.OleDbType.[Boolean], 2, "IDProfessione1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDProfessione2", System.Data.OleDb.OleDbType.[Boolean], 2, "IDProfessione2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDProfessione3", System.Data.OleDb.OleDbType.[Boolean], 2, "IDProfessione3"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM LTCausale WHERE ID = ?"
        Me.OleDbDeleteCommand1.Connection = Me.dcDBOverTime
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'dsLTCausale
        '
        Me.dsLTCausale.DataSetName = "dsLTCausale"
        Me.dsLTCausale.Locale = New System.Globalization.CultureInfo("it-IT")
        '
        'FrmLTCausale
        '
        Me.ClientSize = New System.Drawing.Size(560, 510)
        Me.Name = "FrmLTCausale"
        Me.Text = "Lista delle Causali"
        Me.gbDettaglio.ResumeLayout(False)
        CType(Me.dsLTCausale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
