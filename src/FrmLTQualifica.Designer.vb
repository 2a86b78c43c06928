Partial Class FrmLTQualifica
    Inherits FrmLTBase

    Friend WithEvents lvLT_IDEnte1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvLT_IDEnte2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkIDEnte1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIDEnte2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIDProfessione1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIDProfessione2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIDProfessione3 As System.Windows.Forms.CheckBox
    Friend WithEvents daLTQualifica As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dsLTQualifica As System.Data.DataSet

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lvLT_IDEnte1 = New System.Windows.Forms.ColumnHeader
        Me.lvLT_IDEnte2 = New System.Windows.Forms.ColumnHeader
        Me.chkIDEnte1 = New System.Windows.Forms.CheckBox
        Me.chkIDEnte2 = New System.Windows.Forms.CheckBox
        Me.chkIDProfessione1 = New System.Windows.Forms.CheckBox
        Me.chkIDProfessione2 = New System.Windows.Forms.CheckBox
        Me.chkIDProfessione3 = New System.Windows.Forms.CheckBox
        Me.daLTQualifica = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.dsLTQualifica = New System.Data.DataSet
        Me.gbDettaglio.SuspendLayout()
        CType(Me.dsLTQualifica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lvLT
        '
        Me.lvLT.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvLT_IDEnte1, Me.lvLT_IDEnte2})
        '
        'lvLT_Codice
        '
        Me.lvLT_Codice.Width = 90
        '
        'lvLT_Descrizione
        '
        Me.lvLT_Descrizione.Width = 230
        '
        'lvLT_IDEnte1
        '
        Me.lvLT_IDEnte1.Text = "Univ."
        Me.lvLT_IDEnte1.Width = 60
        '
        'lvLT_IDEnte2
        '
        Me.lvLT_IDEnte2.Text = "Reg."
        Me.lvLT_IDEnte2.Width = 60
        '
        'gbDettaglio
        '
        Me.gbDettaglio.Controls.Add(Me.chkIDEnte1)
        Me.gbDettaglio.Controls.Add(Me.chkIDEnte2)
        Me.gbDettaglio.Controls.Add(Me.chkIDProfessione1)
        Me.gbDettaglio.Controls.Add(Me.chkIDProfessione2)
        Me.gbDettaglio.Controls.Add(Me.chkIDProfessione3)
        Me.gbDettaglio.Size = New System.Drawing.Size(544, 144)
        '
        'editCodice
        '
        Me.editCodice.MaxLength = 10
        Me.editCodice.Size = New System.Drawing.Size(100, 20)
        '
        'editDescrizione
        '
        Me.editDescrizione.MaxLength = 30
        Me.editDescrizione.Size = New System.Drawing.Size(250, 20)
        '
        'chkIDEnte1
        '
        Me.chkIDEnte1.Location = New System.Drawing.Point(12, 76)
        Me.chkIDEnte1.Name = "chkIDEnte1"
        Me.chkIDEnte1.Size = New System.Drawing.Size(160, 20)
        Me.chkIDEnte1.TabIndex = 6
        Me.chkIDEnte1.Text = "Universitaria"
        '
        'chkIDEnte2
        '
        Me.chkIDEnte2.Location = New System.Drawing.Point(188, 76)
        Me.chkIDEnte2.Name = "chkIDEnte2"
        Me.chkIDEnte2.Size = New System.Drawing.Size(160, 20)
        Me.chkIDEnte2.TabIndex = 7
        Me.chkIDEnte2.Text = "Regionale"
        '
        'chkIDProfessione1
        '
        Me.chkIDProfessione1.Location = New System.Drawing.Point(12, 104)
        Me.chkIDProfessione1.Name = "chkIDProfessione1"
        Me.chkIDProfessione1.Size = New System.Drawing.Size(160, 20)
        Me.chkIDProfessione1.TabIndex = 8
        Me.chkIDProfessione1.Text = "Docente"
        '
        'chkIDProfessione2
        '
        Me.chkIDProfessione2.Location = New System.Drawing.Point(188, 104)
        Me.chkIDProfessione2.Name = "chkIDProfessione2"
        Me.chkIDProfessione2.Size = New System.Drawing.Size(160, 20)
        Me.chkIDProfessione2.TabIndex = 9
        Me.chkIDProfessione2.Text = "Non Docente"
        '
        'chkIDProfessione3
        '
        Me.chkIDProfessione3.Location = New System.Drawing.Point(364, 104)
        Me.chkIDProfessione3.Name = "chkIDProfessione3"
        Me.chkIDProfessione3.Size = New System.Drawing.Size(160, 20)
        Me.chkIDProfessione3.TabIndex = 10
        Me.chkIDProfessione3.Text = "Specializzando"
        '
        'daLTQualifica
        '
        Me.daLTQualifica.DeleteCommand = Me.OleDbDeleteCommand1
        Me.daLTQualifica.InsertCommand = Me.OleDbInsertCommand1
        Me.daLTQualifica.SelectCommand = Me.OleDbSelectCommand1
        Me.daLTQualifica.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "LTQualifica", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("Codice", "Codice"), New System.Data.Common.DataColumnMapping("Descrizione", "Descrizione"), New System.Data.Common.DataColumnMapping("IDEnte1", "IDEnte1"), New System.Data.Common.DataColumnMapping("IDEnte2", "IDEnte2"), New System.Data.Common.DataColumnMapping("IDProfessione1", "IDProfessione1"), New System.Data.Common.DataColumnMapping("IDProfessione2", "IDProfessione2"), New System.Data.Common.DataColumnMapping("IDProfessione3", "IDProfessione3")})})
        Me.daLTQualifica.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT ID, Codice, Descrizione, IDEnte1, IDEnte2, IDProfessione1, IDProfessione2, IDProfessione3 FROM LTQualifica ORDER BY Codice, Descrizione"
        Me.OleDbSelectCommand1.Connection = Me.dcDBOverTime
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO LTQualifica (Codice, Descrizione, IDEnte1, IDEnte2, IDProfessione1, IDProfessione2, IDProfessione3) VALUES (?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.dcDBOverTime
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Codice", System.Data.OleDb.OleDbType.VarWChar, 10, "Codice"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Descrizione", System.Data.OleDb.OleDbType.VarWChar, 30, "Descrizione"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDEnte1", System.Data.OleDb.OleDbType.[Boolean], 2, "IDEnte1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDEnte2", System.Data.OleDb.OleDbType.[Boolean], 2, "IDEnte2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDProfessione1", System.Data.OleDb.OleDbType.[Boolean], 2, "IDProfessione1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDProfessione2", System.Data.OleDb.OleDbType.[Boolean], 2, "IDProfessione2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDProfessione3", System.Data.OleDb.OleDbType.[Boolean], 2, "IDProfessione3"))
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE LTQualifica SET Codice = ?, Descrizione = ?, IDEnte1 = ?, IDEnte2 = ?, IDProfessione1 = ?, IDProfessione2 = ?, IDProfessione3 = ? WHERE ID = ?"
        Me.OleDbUpdateCommand1.Connection = Me.dcDBOverTime
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Codice", System.Data.OleDb.OleDbType.VarWChar, 10, "Codice"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Descrizione", System.Data.OleDb.OleDbType.VarWChar, 30, "Descrizione"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDEnte1", System.Data.OleDb.OleDbType.[Boolean], 2, "IDEnte1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDEnte2", System.Data.OleDb.OleDbType.[Boolean], 2, "IDEnte2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDProfessione1", System.Data.OleDb.OleDbType.[Boolean], 2, "IDProfessione1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDProfessione2", System.Data.OleDb.OleDbType.[Boolean], 2, "IDProfessione2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDProfessione3", System.Data.OleDb.OleDbType.[Boolean], 2, "IDProfessione3"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM LTQualifica WHERE ID = ?"
        Me.OleDbDeleteCommand1.Connection = Me.dcDBOverTime
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'dsLTQualifica
        '
        Me.dsLTQualifica.DataSetName = "dsLTQualifica"
        Me.dsLTQualifica.Locale = New System.Globalization.CultureInfo("it-IT")
        '
        'FrmLTQualifica
        '
        Me.ClientSize = New System.Drawing.Size(560, 398)
        Me.Name = "FrmLTQualifica"
        Me.Text = "Lista delle Qualifiche disponibili"
        Me.gbDettaglio.ResumeLayout(False)
        CType(Me.dsLTQualifica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
