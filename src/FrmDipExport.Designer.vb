Partial Class FrmDipExport
    Inherits FrmDipAssegnazioneBase

    Friend WithEvents lvExport As System.Windows.Forms.ListView
    Friend WithEvents lvExport_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvExport_Descrizione As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvExport_Periodo As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblExport As System.Windows.Forms.Label
    Friend WithEvents cbExport As System.Windows.Forms.ComboBox
    Friend WithEvents daD_Export As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dsD_Export As System.Data.DataSet
    Friend WithEvents tblD_Export As System.Data.DataTable
    Friend WithEvents colIDExport As System.Data.DataColumn

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lvExport = New System.Windows.Forms.ListView
        Me.lvExport_ID = New System.Windows.Forms.ColumnHeader
        Me.lvExport_Descrizione = New System.Windows.Forms.ColumnHeader
        Me.lvExport_Periodo = New System.Windows.Forms.ColumnHeader
        Me.lblExport = New System.Windows.Forms.Label
        Me.cbExport = New System.Windows.Forms.ComboBox
        Me.daD_Export = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.dsD_Export = New System.Data.DataSet
        Me.tblD_Export = New System.Data.DataTable
        Me.colIDExport = New System.Data.DataColumn
        Me.GroupBox1.SuspendLayout()
        CType(Me.dsD_Export, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblD_Export, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lvExport
        '
        Me.lvExport.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvExport_ID, Me.lvExport_Descrizione, Me.lvExport_Periodo})
        Me.lvExport.FullRowSelect = True
        Me.lvExport.GridLines = True
        Me.lvExport.HideSelection = False
        Me.lvExport.Location = New System.Drawing.Point(8, 80)
        Me.lvExport.MultiSelect = False
        Me.lvExport.Name = "lvExport"
        Me.lvExport.Size = New System.Drawing.Size(744, 160)
        Me.lvExport.TabIndex = 2
        Me.lvExport.View = System.Windows.Forms.View.Details
        '
        'lvExport_ID
        '
        Me.lvExport_ID.Text = "ID"
        Me.lvExport_ID.Width = 0
        '
        'lvExport_Descrizione
        '
        Me.lvExport_Descrizione.Text = "Export"
        Me.lvExport_Descrizione.Width = 420
        '
        'lvExport_Periodo
        '
        Me.lvExport_Periodo.Text = "Validità"
        Me.lvExport_Periodo.Width = 150
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblExport)
        Me.GroupBox1.Controls.Add(Me.cbExport)
        Me.GroupBox1.Text = "Export assegnato"
        '
        'lblExport
        '
        Me.lblExport.Location = New System.Drawing.Point(8, 27)
        Me.lblExport.Name = "lblExport"
        Me.lblExport.Size = New System.Drawing.Size(80, 16)
        Me.lblExport.Text = "Export"
        '
        'cbExport
        '
        Me.cbExport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbExport.Location = New System.Drawing.Point(96, 24)
        Me.cbExport.Name = "cbExport"
        Me.cbExport.Size = New System.Drawing.Size(632, 21)
        Me.cbExport.TabIndex = 0
        '
        'daD_Export
        '
        Me.daD_Export.DeleteCommand = Me.OleDbDeleteCommand1
        Me.daD_Export.InsertCommand = Me.OleDbInsertCommand1
        Me.daD_Export.SelectCommand = Me.OleDbSelectCommand1
        Me.daD_Export.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_Export", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDDipendente", "IDDipendente"), New System.Data.Common.DataColumnMapping("IDExport", "IDExport"), New System.Data.Common.DataColumnMapping("Valido_Dal", "Valido_Dal"), New System.Data.Common.DataColumnMapping("Valido_Al", "Valido_Al")})})
        Me.daD_Export.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT ID, IDDipendente, IDExport, Valido_Dal, Valido_Al FROM D_Export WHERE (IDDipendente = ?) ORDER BY Valido_Dal, ID"
        Me.OleDbSelectCommand1.Connection = Me.dcDBOverTime
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO D_Export(IDDipendente, IDExport, Valido_Dal, Valido_Al) VALUES (?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.dcDBOverTime
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDExport", System.Data.OleDb.OleDbType.Integer, 0, "IDExport"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valido_Dal", System.Data.OleDb.OleDbType.DBDate, 0, "Valido_Dal"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valido_Al", System.Data.OleDb.OleDbType.DBDate, 0, "Valido_Al"))
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE D_Export SET IDDipendente = ?, IDExport = ?, Valido_Dal = ?, Valido_Al = ? WHERE (ID = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.dcDBOverTime
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDExport", System.Data.OleDb.OleDbType.Integer, 0, "IDExport"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valido_Dal", System.Data.OleDb.OleDbType.DBDate, 0, "Valido_Dal"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valido_Al", System.Data.OleDb.OleDbType.DBDate, 0, "Valido_Al"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM D_Export WHERE (ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.dcDBOverTime
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'dsD_Export
        '
        Me.dsD_Export.DataSetName = "dsD_Export"
        Me.dsD_Export.Locale = New System.Globalization.CultureInfo("it-IT")
        Me.dsD_Export.Tables.AddRange(New System.Data.DataTable() {Me.tblD_Export})
        '
        'tblD_Export
        '
        Me.tblD_Export.Columns.AddRange(New System.Data.DataColumn() {Me.colID, Me.colIDDipendente, Me.colIDExport, Me.colValido_Dal, Me.colValido_Al})
        Me.tblD_Export.PrimaryKey = New System.Data.DataColumn() {Me.colID}
        Me.tblD_Export.TableName = "D_Export"
        '
        'colIDExport
        '
        Me.colIDExport.ColumnName = "IDExport"
        Me.colIDExport.DataType = GetType(System.Int32)
        '
        'FrmDipExport
        '
        Me.Controls.Add(Me.lvExport)
        Me.Name = "FrmDipExport"
        Me.Text = "Export del dipendente"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dsD_Export, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblD_Export, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
