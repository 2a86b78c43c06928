Partial Class FrmLTBase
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
    Friend WithEvents lblNavLocation As System.Windows.Forms.Label
    Friend WithEvents gbDettaglio As System.Windows.Forms.GroupBox
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents editID As System.Windows.Forms.TextBox
    Friend WithEvents lblCodice As System.Windows.Forms.Label
    Friend WithEvents editCodice As System.Windows.Forms.TextBox
    Friend WithEvents lblDescrizione As System.Windows.Forms.Label
    Friend WithEvents editDescrizione As System.Windows.Forms.TextBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents dcDBOverTime As System.Data.OleDb.OleDbConnection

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
        Me.lblNavLocation = New System.Windows.Forms.Label
        Me.gbDettaglio = New System.Windows.Forms.GroupBox
        Me.lblID = New System.Windows.Forms.Label
        Me.editID = New System.Windows.Forms.TextBox
        Me.lblCodice = New System.Windows.Forms.Label
        Me.editCodice = New System.Windows.Forms.TextBox
        Me.lblDescrizione = New System.Windows.Forms.Label
        Me.editDescrizione = New System.Windows.Forms.TextBox
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.dcDBOverTime = New System.Data.OleDb.OleDbConnection
        Me.gbDettaglio.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.lvLT.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvLT_Codice, Me.lvLT_Descrizione})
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
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'dcDBOverTime
        '
        Me.dcDBOverTime.ConnectionString = ""
        '
        'FrmLTBase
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
        Me.Name = "FrmLTBase"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lista"
        Me.gbDettaglio.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
