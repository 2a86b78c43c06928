Partial Class FrmLTServizio
    Inherits FrmLTBase

    Friend WithEvents lvLT_Ubicazione As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblUbicazione As System.Windows.Forms.Label
    Friend WithEvents editUbicazione As System.Windows.Forms.TextBox
    Friend WithEvents lblTelefono1 As System.Windows.Forms.Label
    Friend WithEvents editTelefono1 As System.Windows.Forms.TextBox
    Friend WithEvents lblTelefono2 As System.Windows.Forms.Label
    Friend WithEvents editTelefono2 As System.Windows.Forms.TextBox
    Friend WithEvents lblTelefono3 As System.Windows.Forms.Label
    Friend WithEvents editTelefono3 As System.Windows.Forms.TextBox
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents editFax As System.Windows.Forms.TextBox
    Friend WithEvents daLTServizio As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dsLTServizio As System.Data.DataSet

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lvLT_Ubicazione = New System.Windows.Forms.ColumnHeader
        Me.lblUbicazione = New System.Windows.Forms.Label
        Me.editUbicazione = New System.Windows.Forms.TextBox
        Me.lblTelefono1 = New System.Windows.Forms.Label
        Me.editTelefono1 = New System.Windows.Forms.TextBox
        Me.lblTelefono2 = New System.Windows.Forms.Label
        Me.editTelefono2 = New System.Windows.Forms.TextBox
        Me.lblTelefono3 = New System.Windows.Forms.Label
        Me.editTelefono3 = New System.Windows.Forms.TextBox
        Me.lblFax = New System.Windows.Forms.Label
        Me.editFax = New System.Windows.Forms.TextBox
        Me.daLTServizio = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.dsLTServizio = New System.Data.DataSet
        Me.gbDettaglio.SuspendLayout()
        CType(Me.dsLTServizio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lvLT
        '
        Me.lvLT.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvLT_Ubicazione})
        '
        'lvLT_Ubicazione
        '
        Me.lvLT_Ubicazione.Text = "Ubicazione"
        Me.lvLT_Ubicazione.Width = 150
        '
        'gbDettaglio
        '
        Me.gbDettaglio.Controls.Add(Me.lblUbicazione)
        Me.gbDettaglio.Controls.Add(Me.editUbicazione)
        Me.gbDettaglio.Controls.Add(Me.lblTelefono1)
        Me.gbDettaglio.Controls.Add(Me.editTelefono1)
        Me.gbDettaglio.Controls.Add(Me.lblTelefono2)
        Me.gbDettaglio.Controls.Add(Me.editTelefono2)
        Me.gbDettaglio.Controls.Add(Me.lblTelefono3)
        Me.gbDettaglio.Controls.Add(Me.editTelefono3)
        Me.gbDettaglio.Controls.Add(Me.lblFax)
        Me.gbDettaglio.Controls.Add(Me.editFax)
        '
        'lblUbicazione
        '
        Me.lblUbicazione.Location = New System.Drawing.Point(12, 79)
        Me.lblUbicazione.Name = "lblUbicazione"
        Me.lblUbicazione.Size = New System.Drawing.Size(88, 16)
        Me.lblUbicazione.TabIndex = 6
        Me.lblUbicazione.Text = "Ubicazione"
        '
        'editUbicazione
        '
        Me.editUbicazione.Location = New System.Drawing.Point(104, 76)
        Me.editUbicazione.MaxLength = 30
        Me.editUbicazione.Name = "editUbicazione"
        Me.editUbicazione.Size = New System.Drawing.Size(250, 20)
        Me.editUbicazione.TabIndex = 7
        Me.editUbicazione.Text = ""
        '
        'lblTelefono1
        '
        Me.lblTelefono1.Location = New System.Drawing.Point(12, 107)
        Me.lblTelefono1.Name = "lblTelefono1"
        Me.lblTelefono1.Size = New System.Drawing.Size(88, 16)
        Me.lblTelefono1.TabIndex = 8
        Me.lblTelefono1.Text = "Telefono 1"
        '
        'editTelefono1
        '
        Me.editTelefono1.Location = New System.Drawing.Point(104, 104)
        Me.editTelefono1.MaxLength = 15
        Me.editTelefono1.Name = "editTelefono1"
        Me.editTelefono1.Size = New System.Drawing.Size(120, 20)
        Me.editTelefono1.TabIndex = 9
        Me.editTelefono1.Text = ""
        '
        'lblTelefono2
        '
        Me.lblTelefono2.Location = New System.Drawing.Point(278, 107)
        Me.lblTelefono2.Name = "lblTelefono2"
        Me.lblTelefono2.Size = New System.Drawing.Size(88, 16)
        Me.lblTelefono2.TabIndex = 10
        Me.lblTelefono2.Text = "Telefono 2"
        '
        'editTelefono2
        '
        Me.editTelefono2.Location = New System.Drawing.Point(370, 104)
        Me.editTelefono2.MaxLength = 15
        Me.editTelefono2.Name = "editTelefono2"
        Me.editTelefono2.Size = New System.Drawing.Size(120, 20)
        Me.editTelefono2.TabIndex = 11
        Me.editTelefono2.Text = ""
        '
        'lblTelefono3
        '
        Me.lblTelefono3.Location = New System.Drawing.Point(12, 135)
        Me.lblTelefono3.Name = "lblTelefono3"
        Me.lblTelefono3.Size = New System.Drawing.Size(88, 16)
        Me.lblTelefono3.TabIndex = 12
        Me.lblTelefono3.Text = "Telefono 3"
        '
        'editTelefono3
        '
        Me.editTelefono3.Location = New System.Drawing.Point(104, 132)
        Me.editTelefono3.MaxLength = 15
        Me.editTelefono3.Name = "editTelefono3"
        Me.editTelefono3.Size = New System.Drawing.Size(120, 20)
        Me.editTelefono3.TabIndex = 13
        Me.editTelefono3.Text = ""
        '
        'lblFax
        '
        Me.lblFax.Location = New System.Drawing.Point(278, 135)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(88, 16)
        Me.lblFax.TabIndex = 14
        Me.lblFax.Text = "Fax"
        '
        'editFax
        '
        Me.editFax.Location = New System.Drawing.Point(370, 132)
        Me.editFax.MaxLength = 15
        Me.editFax.Name = "editFax"
        Me.editFax.Size = New System.Drawing.Size(120, 20)
        Me.editFax.TabIndex = 15
        Me.editFax.Text = ""
        '
        'daLTServizio
        '
        Me.daLTServizio.DeleteCommand = Me.OleDbDeleteCommand1
        Me.daLTServizio.InsertCommand = Me.OleDbInsertCommand1
        Me.daLTServizio.SelectCommand = Me.OleDbSelectCommand1
        Me.daLTServizio.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "LTServizio", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDStruttura", "IDStruttura"), New System.Data.Common.DataColumnMapping("Codice", "Codice"), New System.Data.Common.DataColumnMapping("Descrizione", "Descrizione"), New System.Data.Common.DataColumnMapping("Ubicazione", "Ubicazione"), New System.Data.Common.DataColumnMapping("Telefono1", "Telefono1"), New System.Data.Common.DataColumnMapping("Telefono2", "Telefono2"), New System.Data.Common.DataColumnMapping("Telefono3", "Telefono3"), New System.Data.Common.DataColumnMapping("Fax", "Fax")})})
        Me.daLTServizio.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT ID, IDStruttura, Codice, Descrizione, Ubicazione, Telefono1, Telefono2, Telefono3, Fax FROM LTServizio ORDER BY Codice, Descrizione"
        Me.OleDbSelectCommand1.Connection = Me.dcDBOverTime
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO LTServizio (IDStruttura, Codice, Descrizione, Ubicazione, Telefono1, Telefono2, Telefono3, Fax) VALUES (?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.dcDBOverTime
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDStruttura", System.Data.OleDb.OleDbType.[Integer], 0, "IDStruttura"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Codice", System.Data.OleDb.OleDbType.VarWChar, 20, "Codice"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Descrizione", System.Data.OleDb.OleDbType.VarWChar, 50, "Descrizione"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ubicazione", System.Data.OleDb.OleDbType.VarWChar, 30, "Ubicazione"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Telefono1", System.Data.OleDb.OleDbType.VarWChar, 15, "Telefono1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Telefono2", System.Data.OleDb.OleDbType.VarWChar, 15, "Telefono2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Telefono3", System.Data.OleDb.OleDbType.VarWChar, 15, "Telefono3"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Fax", System.Data.OleDb.OleDbType.VarWChar, 15, "Fax"))
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE LTServizio SET IDStruttura = ?, Codice = ?, Descrizione = ?, Ubicazione = ?, Telefono1 = ?, Telefono2 = ?, Telefono3 = ?, Fax = ? WHERE ID = ?"
        Me.OleDbUpdateCommand1.Connection = Me.dcDBOverTime
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDStruttura", System.Data.OleDb.OleDbType.[Integer], 0, "IDStruttura"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Codice", System.Data.OleDb.OleDbType.VarWChar, 20, "Codice"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Descrizione", System.Data.OleDb.OleDbType.VarWChar, 50, "Descrizione"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ubicazione", System.Data.OleDb.OleDbType.VarWChar, 30, "Ubicazione"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Telefono1", System.Data.OleDb.OleDbType.VarWChar, 15, "Telefono1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Telefono2", System.Data.OleDb.OleDbType.VarWChar, 15, "Telefono2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Telefono3", System.Data.OleDb.OleDbType.VarWChar, 15, "Telefono3"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Fax", System.Data.OleDb.OleDbType.VarWChar, 15, "Fax"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM LTServizio WHERE ID = ?"
        Me.OleDbDeleteCommand1.Connection = Me.dcDBOverTime
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'dsLTServizio
        '
        Me.dsLTServizio.DataSetName = "dsLTServizio"
        Me.dsLTServizio.Locale = New System.Globalization.CultureInfo("it-IT")
        '
        'FrmLTServizio
        '
        Me.Name = "FrmLTServizio"
        Me.Text = "Lista dei Servizi disponibili"
        Me.gbDettaglio.ResumeLayout(False)
        CType(Me.dsLTServizio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
