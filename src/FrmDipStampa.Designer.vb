Partial Class FrmDipStampa
    Inherits System.Windows.Forms.Form
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents tbForm As System.Windows.Forms.ToolBar
    Friend WithEvents imgToolBar As System.Windows.Forms.ImageList
    Friend WithEvents tbBtnNuovo As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnModifica As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnRegistra As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnCancella As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbSeparatore1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnInizio As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnIndietro As System.Windows.Forms.ToolBarButton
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
    Friend WithEvents lblDatiDipendente As System.Windows.Forms.Label
    Friend WithEvents editDatiDipendente As System.Windows.Forms.TextBox
    Friend WithEvents lvStampa As System.Windows.Forms.ListView
    Friend WithEvents lvStampa_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvStampa_Descrizione As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvStampa_Periodo As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblStampa As System.Windows.Forms.Label
    Friend WithEvents cbStampa As System.Windows.Forms.ComboBox
    Friend WithEvents lblValido_Dal As System.Windows.Forms.Label
    Friend WithEvents dtpValido_Dal As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblValido_Al As System.Windows.Forms.Label
    Friend WithEvents dtpValido_Al As System.Windows.Forms.DateTimePicker
    Friend WithEvents dcDBOverTime As System.Data.OleDb.OleDbConnection
    Friend WithEvents dcDBOverTimeLog As System.Data.OleDb.OleDbConnection
    Friend WithEvents daD_Stampa As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dsD_Stampa As System.Data.DataSet
    Friend WithEvents tblD_Stampa As System.Data.DataTable
    Friend WithEvents colID As System.Data.DataColumn
    Friend WithEvents colIDDipendente As System.Data.DataColumn
    Friend WithEvents colIDStampa As System.Data.DataColumn
    Friend WithEvents colValido_Dal As System.Data.DataColumn
    Friend WithEvents colValido_Al As System.Data.DataColumn

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.tbForm = New System.Windows.Forms.ToolBar
        Me.imgToolBar = New System.Windows.Forms.ImageList(Me.components)
        Me.tbBtnNuovo = New System.Windows.Forms.ToolBarButton
        Me.tbBtnModifica = New System.Windows.Forms.ToolBarButton
        Me.tbBtnRegistra = New System.Windows.Forms.ToolBarButton
        Me.tbBtnCancella = New System.Windows.Forms.ToolBarButton
        Me.tbSeparatore1 = New System.Windows.Forms.ToolBarButton
        Me.tbBtnInizio = New System.Windows.Forms.ToolBarButton
        Me.tbBtnIndietro = New System.Windows.Forms.ToolBarButton
        Me.tbBtnAvanti = New System.Windows.Forms.ToolBarButton
        Me.tbBtnUltimo = New System.Windows.Forms.ToolBarButton
        Me.tbSeparatore2 = New System.Windows.Forms.ToolBarButton
        Me.tbBtnAnnulla = New System.Windows.Forms.ToolBarButton
        Me.tbSeparatore3 = New System.Windows.Forms.ToolBarButton
        Me.tbBtnAnteprima = New System.Windows.Forms.ToolBarButton
        Me.tbBtnStampa = New System.Windows.Forms.ToolBarButton
        Me.tbSeparatore4 = New System.Windows.Forms.ToolBarButton
        Me.tbBtnChiudi = New System.Windows.Forms.ToolBarButton
        Me.lblNavLocation = New System.Windows.Forms.Label
        Me.lblDatiDipendente = New System.Windows.Forms.Label
        Me.editDatiDipendente = New System.Windows.Forms.TextBox
        Me.lvStampa = New System.Windows.Forms.ListView
        Me.lvStampa_ID = New System.Windows.Forms.ColumnHeader
        Me.lvStampa_Descrizione = New System.Windows.Forms.ColumnHeader
        Me.lvStampa_Periodo = New System.Windows.Forms.ColumnHeader
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblStampa = New System.Windows.Forms.Label
        Me.cbStampa = New System.Windows.Forms.ComboBox
        Me.lblValido_Dal = New System.Windows.Forms.Label
        Me.dtpValido_Dal = New System.Windows.Forms.DateTimePicker
        Me.lblValido_Al = New System.Windows.Forms.Label
        Me.dtpValido_Al = New System.Windows.Forms.DateTimePicker
        Me.dcDBOverTime = New System.Data.OleDb.OleDbConnection
        Me.dcDBOverTimeLog = New System.Data.OleDb.OleDbConnection
        Me.daD_Stampa = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.dsD_Stampa = New System.Data.DataSet
        Me.tblD_Stampa = New System.Data.DataTable
        Me.colID = New System.Data.DataColumn
        Me.colIDDipendente = New System.Data.DataColumn
        Me.colIDStampa = New System.Data.DataColumn
        Me.colValido_Dal = New System.Data.DataColumn
        Me.colValido_Al = New System.Data.DataColumn
        Me.GroupBox1.SuspendLayout()
        CType(Me.dsD_Stampa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblD_Stampa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imgToolBar
        '
        Me.imgToolBar.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgToolBar.TransparentColor = System.Drawing.Color.Transparent
        '
        'tbForm
        '
        Me.tbForm.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tbForm.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbBtnNuovo, Me.tbBtnModifica, Me.tbBtnRegistra, Me.tbBtnCancella, Me.tbSeparatore1, Me.tbBtnInizio, Me.tbBtnIndietro, Me.tbBtnAvanti, Me.tbBtnUltimo, Me.tbSeparatore2, Me.tbBtnAnnulla, Me.tbSeparatore3, Me.tbBtnAnteprima, Me.tbBtnStampa, Me.tbSeparatore4, Me.tbBtnChiudi})
        Me.tbForm.DropDownArrows = True
        Me.tbForm.ImageList = Me.imgToolBar
        Me.tbForm.Location = New System.Drawing.Point(0, 0)
        Me.tbForm.Name = "tbForm"
        Me.tbForm.ShowToolTips = True
        Me.tbForm.Size = New System.Drawing.Size(760, 28)
        Me.tbForm.TabIndex = 0
        Me.tbForm.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        Me.tbForm.Wrappable = False
        '
        'tbBtnNuovo
        '
        Me.tbBtnNuovo.Text = "Nuovo"
        Me.tbBtnNuovo.ToolTipText = "Nuova scheda"
        '
        'tbBtnModifica
        '
        Me.tbBtnModifica.Text = "Modifica"
        Me.tbBtnModifica.ToolTipText = "Modifica scheda"
        '
        'tbBtnRegistra
        '
        Me.tbBtnRegistra.Text = "Registra"
        Me.tbBtnRegistra.ToolTipText = "Registra scheda"
        '
        'tbBtnCancella
        '
        Me.tbBtnCancella.Text = "Cancella"
        Me.tbBtnCancella.ToolTipText = "Cancella scheda"
        '
        'tbSeparatore1
        '
        Me.tbSeparatore1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbBtnInizio
        '
        Me.tbBtnInizio.Text = "|<"
        Me.tbBtnInizio.ToolTipText = "Vai alla prima scheda"
        '
        'tbBtnIndietro
        '
        Me.tbBtnIndietro.Text = "<"
        Me.tbBtnIndietro.ToolTipText = "Vai alla scheda precedente"
        '
        'tbBtnAvanti
        '
        Me.tbBtnAvanti.Text = ">"
        Me.tbBtnAvanti.ToolTipText = "Vai alla scheda successiva"
        '
        'tbBtnUltimo
        '
        Me.tbBtnUltimo.Text = ">|"
        Me.tbBtnUltimo.ToolTipText = "Vai all'ultima scheda"
        '
        'tbSeparatore2
        '
        Me.tbSeparatore2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbBtnAnnulla
        '
        Me.tbBtnAnnulla.Text = "Annulla"
        Me.tbBtnAnnulla.ToolTipText = "Annulla modifiche"
        '
        'tbSeparatore3
        '
        Me.tbSeparatore3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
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
        'tbBtnChiudi
        '
        Me.tbBtnChiudi.Text = "Chiudi"
        Me.tbBtnChiudi.ToolTipText = "Chiudi"
        '
        'lblNavLocation
        '
        Me.lblNavLocation.Location = New System.Drawing.Point(624, 54)
        Me.lblNavLocation.Name = "lblNavLocation"
        Me.lblNavLocation.Size = New System.Drawing.Size(128, 16)
        Me.lblNavLocation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDatiDipendente
        '
        Me.lblDatiDipendente.Location = New System.Drawing.Point(8, 54)
        Me.lblDatiDipendente.Name = "lblDatiDipendente"
        Me.lblDatiDipendente.Size = New System.Drawing.Size(72, 16)
        Me.lblDatiDipendente.Text = "Dipendente:"
        '
        'editDatiDipendente
        '
        Me.editDatiDipendente.Location = New System.Drawing.Point(80, 51)
        Me.editDatiDipendente.Name = "editDatiDipendente"
        Me.editDatiDipendente.ReadOnly = True
        Me.editDatiDipendente.Size = New System.Drawing.Size(336, 20)
        Me.editDatiDipendente.TabIndex = 1
        Me.editDatiDipendente.TabStop = False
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
        Me.GroupBox1.Controls.Add(Me.lblValido_Dal)
        Me.GroupBox1.Controls.Add(Me.dtpValido_Dal)
        Me.GroupBox1.Controls.Add(Me.lblValido_Al)
        Me.GroupBox1.Controls.Add(Me.dtpValido_Al)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 248)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(744, 88)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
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
        'lblValido_Dal
        '
        Me.lblValido_Dal.Location = New System.Drawing.Point(8, 59)
        Me.lblValido_Dal.Name = "lblValido_Dal"
        Me.lblValido_Dal.Size = New System.Drawing.Size(80, 16)
        Me.lblValido_Dal.Text = "Valido dal"
        '
        'dtpValido_Dal
        '
        Me.dtpValido_Dal.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpValido_Dal.Location = New System.Drawing.Point(96, 56)
        Me.dtpValido_Dal.Name = "dtpValido_Dal"
        Me.dtpValido_Dal.Size = New System.Drawing.Size(112, 20)
        Me.dtpValido_Dal.TabIndex = 1
        '
        'lblValido_Al
        '
        Me.lblValido_Al.Location = New System.Drawing.Point(280, 59)
        Me.lblValido_Al.Name = "lblValido_Al"
        Me.lblValido_Al.Size = New System.Drawing.Size(80, 16)
        Me.lblValido_Al.Text = "al"
        '
        'dtpValido_Al
        '
        Me.dtpValido_Al.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpValido_Al.Location = New System.Drawing.Point(368, 56)
        Me.dtpValido_Al.Name = "dtpValido_Al"
        Me.dtpValido_Al.Size = New System.Drawing.Size(112, 20)
        Me.dtpValido_Al.TabIndex = 2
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
        'colID
        '
        Me.colID.AllowDBNull = False
        Me.colID.AutoIncrement = True
        Me.colID.AutoIncrementSeed = -1
        Me.colID.AutoIncrementStep = -1
        Me.colID.ColumnName = "ID"
        Me.colID.DataType = GetType(System.Int32)
        '
        'colIDDipendente
        '
        Me.colIDDipendente.ColumnName = "IDDipendente"
        Me.colIDDipendente.DataType = GetType(System.Int32)
        '
        'colIDStampa
        '
        Me.colIDStampa.ColumnName = "IDStampa"
        Me.colIDStampa.DataType = GetType(System.Int32)
        '
        'colValido_Dal
        '
        Me.colValido_Dal.ColumnName = "Valido_Dal"
        Me.colValido_Dal.DataType = GetType(System.DateTime)
        '
        'colValido_Al
        '
        Me.colValido_Al.ColumnName = "Valido_Al"
        Me.colValido_Al.DataType = GetType(System.DateTime)
        '
        'FrmDipStampa
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(760, 344)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lvStampa)
        Me.Controls.Add(Me.editDatiDipendente)
        Me.Controls.Add(Me.lblDatiDipendente)
        Me.Controls.Add(Me.lblNavLocation)
        Me.Controls.Add(Me.tbForm)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmDipStampa"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stampe del dipendente"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dsD_Stampa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblD_Stampa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
