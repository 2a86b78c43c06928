Partial Class FrmDipStampa
    Inherits FrmDipAssegnazioneBase

    Friend WithEvents tbBtnAnteprima As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnStampa As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbSeparatore4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents lvStampa As System.Windows.Forms.ListView
    Friend WithEvents lvStampa_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvStampa_Descrizione As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvStampa_Periodo As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblStampa As System.Windows.Forms.Label
    Friend WithEvents cbStampa As System.Windows.Forms.ComboBox
    Friend WithEvents daD_Stampa As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dsD_Stampa As System.Data.DataSet
    Friend WithEvents tblD_Stampa As System.Data.DataTable
    Friend WithEvents colIDStampa As System.Data.DataColumn

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.tbBtnAnteprima = New System.Windows.Forms.ToolBarButton
        Me.tbBtnStampa = New System.Windows.Forms.ToolBarButton
        Me.tbSeparatore4 = New System.Windows.Forms.ToolBarButton
        Me.lvStampa = New System.Windows.Forms.ListView
        Me.lvStampa_ID = New System.Windows.Forms.ColumnHeader
        Me.lvStampa_Descrizione = New System.Windows.Forms.ColumnHeader
        Me.lvStampa_Periodo = New System.Windows.Forms.ColumnHeader
        Me.lblStampa = New System.Windows.Forms.Label
        Me.cbStampa = New System.Windows.Forms.ComboBox
        Me.daD_Stampa = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.dsD_Stampa = New System.Data.DataSet
        Me.tblD_Stampa = New System.Data.DataTable
        Me.colIDStampa = New System.Data.DataColumn
        Me.GroupBox1.SuspendLayout()
        CType(Me.dsD_Stampa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblD_Stampa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbForm
        '
        Me.tbForm.Buttons.Remove(Me.tbBtnChiudi)
        Me.tbForm.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbBtnAnteprima, Me.tbBtnStampa, Me.tbSeparatore4, Me.tbBtnChiudi})
        '
        'tbBtnAnteprima
        '
        Me.tbBtnAnteprima.Text = "Anteprima"
        Me.tbBtnAnteprima.ToolTipText = "Anteprima di stampa"
        '
        'tbBtnStampa
        '
        Me.tbBtnStampa.Text = "Stampa"
        Me.tbBtnStampa.ToolTipText = "Stampa"
        '
        'tbSeparatore4
        '
        Me.tbSeparatore4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'lvStampa
        '
        Me.lvStampa.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvStampa_ID, Me.lvStampa_Descrizione, Me.lvStampa_Periodo})
        Me.lvStampa.FullRowSelect = True
        Me.lvStampa.GridLines = True
        Me.lvStampa.HideSelection = False
        Me.lvStampa.Location = New System.Drawing.Point(8, 80)
        Me.lvStampa.MultiSelect = False
        Me.lvStampa.Name = "lvStampa"
        Me.lvStampa.Size = New System.Drawing.Size(744, 160)
        Me.lvStampa.TabIndex = 2
        Me.lvStampa.View = System.Windows.Forms.View.Details
        '
        'lvStampa_ID
        '
        Me.lvStampa_ID.Text = "ID"
        Me.lvStampa_ID.Width = 0
        '
        'lvStampa_Descrizione
        '
        Me.lvStampa_Descrizione.Text = "Stampa"
        Me.lvStampa_Descrizione.Width = 420
        '
        'lvStampa_Periodo
        '
        Me.lvStampa_Periodo.Text = "Validità"
        Me.lvStampa_Periodo.Width = 150
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblStampa)
        Me.GroupBox1.Controls.Add(Me.cbStampa)
        Me.GroupBox1.Text = "Stampa assegnata"
        '
        'lblStampa
        '
        Me.lblStampa.Location = New System.Drawing.Point(8, 27)
        Me.lblStampa.Name = "lblStampa"
        Me.lblStampa.Size = New System.Drawing.Size(80, 16)
        Me.lblStampa.Text = "Stampa"
        '
        'cbStampa
        '
        Me.cbStampa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbStampa.Location = New System.Drawing.Point(96, 24)
        Me.cbStampa.Name = "cbStampa"
        Me.cbStampa.Size = New System.Drawing.Size(632, 21)
        Me.cbStampa.TabIndex = 0
        '
        'daD_Stampa
        '
        Me.daD_Stampa.DeleteCommand = Me.OleDbDeleteCommand1
        Me.daD_Stampa.InsertCommand = Me.OleDbInsertCommand1
        Me.daD_Stampa.SelectCommand = Me.OleDbSelectCommand1
        Me.daD_Stampa.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_Stampa", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDDipendente", "IDDipendente"), New System.Data.Common.DataColumnMapping("IDStampa", "IDStampa"), New System.Data.Common.DataColumnMapping("Valido_Dal", "Valido_Dal"), New System.Data.Common.DataColumnMapping("Valido_Al", "Valido_Al")})})
        Me.daD_Stampa.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT ID, IDDipendente, IDStampa, Valido_Dal, Valido_Al FROM D_Stampa WHERE (IDDipendente = ?) ORDER BY Valido_Dal, ID"
        Me.OleDbSelectCommand1.Connection = Me.dcDBOverTime
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO D_Stampa(IDDipendente, IDStampa, Valido_Dal, Valido_Al) VALUES (?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.dcDBOverTime
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDStampa", System.Data.OleDb.OleDbType.Integer, 0, "IDStampa"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valido_Dal", System.Data.OleDb.OleDbType.DBDate, 0, "Valido_Dal"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valido_Al", System.Data.OleDb.OleDbType.DBDate, 0, "Valido_Al"))
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE D_Stampa SET IDDipendente = ?, IDStampa = ?, Valido_Dal = ?, Valido_Al = ? WHERE (ID = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.dcDBOverTime
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDStampa", System.Data.OleDb.OleDbType.Integer, 0, "IDStampa"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valido_Dal", System.Data.OleDb.OleDbType.DBDate, 0, "Valido_Dal"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valido_Al", System.Data.OleDb.OleDbType.DBDate, 0, "Valido_Al"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM D_Stampa WHERE (ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.dcDBOverTime
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'dsD_Stampa
        '
        Me.dsD_Stampa.DataSetName = "dsD_Stampa"
        Me.dsD_Stampa.Locale = New System.Globalization.CultureInfo("it-IT")
        Me.dsD_Stampa.Tables.AddRange(New System.Data.DataTable() {Me.tblD_Stampa})
        '
        'tblD_Stampa
        '
        Me.tblD_Stampa.Columns.AddRange(New System.Data.DataColumn() {Me.colID, Me.colIDDipendente, Me.colIDStampa, Me.colValido_Dal, Me.colValido_Al})
        Me.tblD_Stampa.PrimaryKey = New System.Data.DataColumn() {Me.colID}
        Me.tblD_Stampa.TableName = "D_Stampa"
        '
        'colIDStampa
        '
        Me.colIDStampa.ColumnName = "IDStampa"
        Me.colIDStampa.DataType = GetType(System.Int32)
        '
        'FrmDipStampa
        '
        Me.Controls.Add(Me.lvStampa)
        Me.Name = "FrmDipStampa"
        Me.Text = "Stampe del dipendente"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dsD_Stampa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblD_Stampa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
