Partial Class FrmDipAssegnazioneBase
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
    Friend WithEvents tbBtnChiudi As System.Windows.Forms.ToolBarButton
    Friend WithEvents lblNavLocation As System.Windows.Forms.Label
    Friend WithEvents lblDatiDipendente As System.Windows.Forms.Label
    Friend WithEvents editDatiDipendente As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblValido_Dal As System.Windows.Forms.Label
    Friend WithEvents dtpValido_Dal As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblValido_Al As System.Windows.Forms.Label
    Friend WithEvents dtpValido_Al As System.Windows.Forms.DateTimePicker
    Friend WithEvents dcDBOverTime As System.Data.OleDb.OleDbConnection
    Friend WithEvents dcDBOverTimeLog As System.Data.OleDb.OleDbConnection
    Friend WithEvents colID As System.Data.DataColumn
    Friend WithEvents colIDDipendente As System.Data.DataColumn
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
        Me.tbBtnChiudi = New System.Windows.Forms.ToolBarButton
        Me.lblNavLocation = New System.Windows.Forms.Label
        Me.lblDatiDipendente = New System.Windows.Forms.Label
        Me.editDatiDipendente = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblValido_Dal = New System.Windows.Forms.Label
        Me.dtpValido_Dal = New System.Windows.Forms.DateTimePicker
        Me.lblValido_Al = New System.Windows.Forms.Label
        Me.dtpValido_Al = New System.Windows.Forms.DateTimePicker
        Me.dcDBOverTime = New System.Data.OleDb.OleDbConnection
        Me.dcDBOverTimeLog = New System.Data.OleDb.OleDbConnection
        Me.colID = New System.Data.DataColumn
        Me.colIDDipendente = New System.Data.DataColumn
        Me.colValido_Dal = New System.Data.DataColumn
        Me.colValido_Al = New System.Data.DataColumn
        Me.GroupBox1.SuspendLayout()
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
        Me.tbForm.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbBtnNuovo, Me.tbBtnModifica, Me.tbBtnRegistra, Me.tbBtnCancella, Me.tbSeparatore1, Me.tbBtnInizio, Me.tbBtnIndietro, Me.tbBtnAvanti, Me.tbBtnUltimo, Me.tbSeparatore2, Me.tbBtnAnnulla, Me.tbSeparatore3, Me.tbBtnChiudi})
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblValido_Dal)
        Me.GroupBox1.Controls.Add(Me.dtpValido_Dal)
        Me.GroupBox1.Controls.Add(Me.lblValido_Al)
        Me.GroupBox1.Controls.Add(Me.dtpValido_Al)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 248)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(744, 88)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Assegnazione"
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
        'FrmDipAssegnazioneBase
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(760, 344)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.editDatiDipendente)
        Me.Controls.Add(Me.lblDatiDipendente)
        Me.Controls.Add(Me.lblNavLocation)
        Me.Controls.Add(Me.tbForm)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmDipAssegnazioneBase"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Assegnazioni del dipendente"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
