Partial Class FrmLTServizio
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tbForm As System.Windows.Forms.ToolBar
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
    Friend WithEvents tbBtnChiudi As System.Windows.Forms.ToolBarButton
    Friend WithEvents lvLT As System.Windows.Forms.ListView
    Friend WithEvents lvLT_Codice As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvLT_Descrizione As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvLT_Ubicazione As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblNavLocation As System.Windows.Forms.Label
    Friend WithEvents gbDettaglio As System.Windows.Forms.GroupBox
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents editID As System.Windows.Forms.TextBox
    Friend WithEvents lblCodice As System.Windows.Forms.Label
    Friend WithEvents editCodice As System.Windows.Forms.TextBox
    Friend WithEvents lblDescrizione As System.Windows.Forms.Label
    Friend WithEvents editDescrizione As System.Windows.Forms.TextBox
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
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents dcDBOverTime As System.Data.OleDb.OleDbConnection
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
        Me.components = New System.ComponentModel.Container
        Me.tbForm = New System.Windows.Forms.ToolBar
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
        Me.tbBtnChiudi = New System.Windows.Forms.ToolBarButton
        Me.lvLT = New System.Windows.Forms.ListView
        Me.lvLT_Codice = New System.Windows.Forms.ColumnHeader
        Me.lvLT_Descrizione = New System.Windows.Forms.ColumnHeader
        Me.lvLT_Ubicazione = New System.Windows.Forms.ColumnHeader
        Me.lblNavLocation = New System.Windows.Forms.Label
        Me.gbDettaglio = New System.Windows.Forms.GroupBox
        Me.lblID = New System.Windows.Forms.Label
        Me.editID = New System.Windows.Forms.TextBox
        Me.lblCodice = New System.Windows.Forms.Label
        Me.editCodice = New System.Windows.Forms.TextBox
        Me.lblDescrizione = New System.Windows.Forms.Label
        Me.editDescrizione = New System.Windows.Forms.TextBox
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
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.dcDBOverTime = New System.Data.OleDb.OleDbConnection
        Me.daLTServizio = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.dsLTServizio = New System.Data.DataSet
        Me.gbDettaglio.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsLTServizio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbForm
        '
        Me.tbForm.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tbForm.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbBtnNuovo, Me.tbBtnModifica, Me.tbBtnRegistra, Me.tbBtnCancella, Me.tbSeparatore1, Me.tbBtnInizio, Me.tbBtnIndietro, Me.tbBtnAvanti, Me.tbBtnUltimo, Me.tbSeparatore2, Me.tbBtnAnnulla, Me.tbSeparatore3, Me.tbBtnChiudi})
        Me.tbForm.Dock = System.Windows.Forms.DockStyle.Top
        Me.tbForm.DropDownArrows = True
        Me.tbForm.Location = New System.Drawing.Point(0, 0)
        Me.tbForm.Name = "tbForm"
        Me.tbForm.ShowToolTips = True
        Me.tbForm.Size = New System.Drawing.Size(560, 42)
        Me.tbForm.TabIndex = 0
        Me.tbForm.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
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
        Me.tbBtnAnnulla.ToolTipText = "Annulla operazione"
        '
        'tbSeparatore3
        '
        Me.tbSeparatore3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbBtnChiudi
        '
        Me.tbBtnChiudi.Text = "Chiudi"
        Me.tbBtnChiudi.ToolTipText = "Chiudi finestra"
        '
        'lvLT
        '
        Me.lvLT.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvLT_Codice, Me.lvLT_Descrizione, Me.lvLT_Ubicazione})
        Me.lvLT.FullRowSelect = True
        Me.lvLT.GridLines = True
        Me.lvLT.HideSelection = False
        Me.lvLT.Location = New System.Drawing.Point(8, 48)
        Me.lvLT.MultiSelect = False
        Me.lvLT.Name = "lvLT"
        Me.lvLT.Size = New System.Drawing.Size(544, 170)
        Me.lvLT.TabIndex = 1
        Me.lvLT.View = System.Windows.Forms.View.Details
        '
        'lvLT_Codice
        '
        Me.lvLT_Codice.Text = "Codice"
        Me.lvLT_Codice.Width = 110
        '
        'lvLT_Descrizione
        '
        Me.lvLT_Descrizione.Text = "Descrizione"
        Me.lvLT_Descrizione.Width = 260
        '
        'lvLT_Ubicazione
        '
        Me.lvLT_Ubicazione.Text = "Ubicazione"
        Me.lvLT_Ubicazione.Width = 150
        '
        'lblNavLocation
        '
        Me.lblNavLocation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNavLocation.Location = New System.Drawing.Point(8, 222)
        Me.lblNavLocation.Name = "lblNavLocation"
        Me.lblNavLocation.Size = New System.Drawing.Size(96, 18)
        Me.lblNavLocation.TabIndex = 2
        Me.lblNavLocation.Text = "Nessun Record"
        Me.lblNavLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbDettaglio
        '
        Me.gbDettaglio.Controls.Add(Me.lblID)
        Me.gbDettaglio.Controls.Add(Me.editID)
        Me.gbDettaglio.Controls.Add(Me.lblCodice)
        Me.gbDettaglio.Controls.Add(Me.editCodice)
        Me.gbDettaglio.Controls.Add(Me.lblDescrizione)
        Me.gbDettaglio.Controls.Add(Me.editDescrizione)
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
        Me.gbDettaglio.Location = New System.Drawing.Point(8, 246)
        Me.gbDettaglio.Name = "gbDettaglio"
        Me.gbDettaglio.Size = New System.Drawing.Size(544, 172)
        Me.gbDettaglio.TabIndex = 3
        Me.gbDettaglio.TabStop = False
        Me.gbDettaglio.Text = "Dettaglio"
        '
        'lblID
        '
        Me.lblID.Location = New System.Drawing.Point(380, 23)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(30, 16)
        Me.lblID.TabIndex = 0
        Me.lblID.Text = "ID"
        '
        'editID
        '
        Me.editID.Location = New System.Drawing.Point(414, 20)
        Me.editID.Name = "editID"
        Me.editID.ReadOnly = True
        Me.editID.Size = New System.Drawing.Size(60, 20)
        Me.editID.TabIndex = 1
        Me.editID.Text = ""
        '
        'lblCodice
        '
        Me.lblCodice.Location = New System.Drawing.Point(12, 23)
        Me.lblCodice.Name = "lblCodice"
        Me.lblCodice.Size = New System.Drawing.Size(88, 16)
        Me.lblCodice.TabIndex = 2
        Me.lblCodice.Text = "Codice"
        '
        'editCodice
        '
        Me.editCodice.Location = New System.Drawing.Point(104, 20)
        Me.editCodice.MaxLength = 20
        Me.editCodice.Name = "editCodice"
        Me.editCodice.Size = New System.Drawing.Size(120, 20)
        Me.editCodice.TabIndex = 3
        Me.editCodice.Text = ""
        '
        'lblDescrizione
        '
        Me.lblDescrizione.Location = New System.Drawing.Point(12, 51)
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.Size = New System.Drawing.Size(88, 16)
        Me.lblDescrizione.TabIndex = 4
        Me.lblDescrizione.Text = "Descrizione"
        '
        'editDescrizione
        '
        Me.editDescrizione.Location = New System.Drawing.Point(104, 48)
        Me.editDescrizione.MaxLength = 50
        Me.editDescrizione.Name = "editDescrizione"
        Me.editDescrizione.Size = New System.Drawing.Size(400, 20)
        Me.editDescrizione.TabIndex = 5
        Me.editDescrizione.Text = ""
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
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'dcDBOverTime
        '
        Me.dcDBOverTime.ConnectionString = ""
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
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(560, 426)
        Me.Controls.Add(Me.gbDettaglio)
        Me.Controls.Add(Me.lblNavLocation)
        Me.Controls.Add(Me.lvLT)
        Me.Controls.Add(Me.tbForm)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmLTServizio"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lista dei Servizi disponibili"
        Me.gbDettaglio.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsLTServizio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
