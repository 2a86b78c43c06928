Partial Class FrmPresentiAssenti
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

    Friend WithEvents lblData As System.Windows.Forms.Label
    Friend WithEvents dtpData As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnCausali As System.Windows.Forms.Button
    Friend WithEvents lblCausaliTitolo As System.Windows.Forms.Label
    Friend WithEvents lblCausali As System.Windows.Forms.Label
    Friend WithEvents lblPresenti As System.Windows.Forms.Label
    Friend WithEvents lvPresenti As System.Windows.Forms.ListView
    Friend WithEvents lvPresenti_Nominativo As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvPresenti_Timbrature As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblAssenti As System.Windows.Forms.Label
    Friend WithEvents lvAssenti As System.Windows.Forms.ListView
    Friend WithEvents lvAssenti_Nominativo As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvAssenti_Causale As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblTotali As System.Windows.Forms.Label
    Friend WithEvents btnChiudi As System.Windows.Forms.Button
    Friend WithEvents dcDBOverTime As System.Data.OleDb.OleDbConnection

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblData = New System.Windows.Forms.Label
        Me.dtpData = New System.Windows.Forms.DateTimePicker
        Me.btnCausali = New System.Windows.Forms.Button
        Me.lblCausaliTitolo = New System.Windows.Forms.Label
        Me.lblCausali = New System.Windows.Forms.Label
        Me.lblPresenti = New System.Windows.Forms.Label
        Me.lvPresenti = New System.Windows.Forms.ListView
        Me.lvPresenti_Nominativo = New System.Windows.Forms.ColumnHeader
        Me.lvPresenti_Timbrature = New System.Windows.Forms.ColumnHeader
        Me.lblAssenti = New System.Windows.Forms.Label
        Me.lvAssenti = New System.Windows.Forms.ListView
        Me.lvAssenti_Nominativo = New System.Windows.Forms.ColumnHeader
        Me.lvAssenti_Causale = New System.Windows.Forms.ColumnHeader
        Me.lblTotali = New System.Windows.Forms.Label
        Me.btnChiudi = New System.Windows.Forms.Button
        Me.dcDBOverTime = New System.Data.OleDb.OleDbConnection
        Me.SuspendLayout()
        '
        'lblData
        '
        Me.lblData.Location = New System.Drawing.Point(8, 12)
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(40, 16)
        Me.lblData.Text = "Giorno"
        '
        'dtpData
        '
        Me.dtpData.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpData.Location = New System.Drawing.Point(48, 8)
        Me.dtpData.Name = "dtpData"
        Me.dtpData.Size = New System.Drawing.Size(112, 20)
        Me.dtpData.TabIndex = 0
        '
        'btnCausali
        '
        Me.btnCausali.Location = New System.Drawing.Point(176, 6)
        Me.btnCausali.Name = "btnCausali"
        Me.btnCausali.Size = New System.Drawing.Size(120, 24)
        Me.btnCausali.TabIndex = 1
        Me.btnCausali.Text = "Causali assenza..."
        '
        'lblCausaliTitolo
        '
        Me.lblCausaliTitolo.Location = New System.Drawing.Point(304, 12)
        Me.lblCausaliTitolo.Name = "lblCausaliTitolo"
        Me.lblCausaliTitolo.Size = New System.Drawing.Size(96, 16)
        Me.lblCausaliTitolo.Text = "Assenti per causa:"
        '
        'lblCausali
        '
        Me.lblCausali.Location = New System.Drawing.Point(400, 12)
        Me.lblCausali.Name = "lblCausali"
        Me.lblCausali.Size = New System.Drawing.Size(352, 16)
        Me.lblCausali.Text = "Tutte"
        '
        'lblPresenti
        '
        Me.lblPresenti.Location = New System.Drawing.Point(8, 40)
        Me.lblPresenti.Name = "lblPresenti"
        Me.lblPresenti.Size = New System.Drawing.Size(100, 16)
        Me.lblPresenti.Text = "Presenti"
        '
        'lvPresenti
        '
        Me.lvPresenti.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvPresenti_Nominativo, Me.lvPresenti_Timbrature})
        Me.lvPresenti.FullRowSelect = True
        Me.lvPresenti.GridLines = True
        Me.lvPresenti.Location = New System.Drawing.Point(8, 56)
        Me.lvPresenti.Name = "lvPresenti"
        Me.lvPresenti.Size = New System.Drawing.Size(372, 320)
        Me.lvPresenti.TabIndex = 2
        Me.lvPresenti.View = System.Windows.Forms.View.Details
        '
        'lvPresenti_Nominativo
        '
        Me.lvPresenti_Nominativo.Text = "Nominativo"
        Me.lvPresenti_Nominativo.Width = 170
        '
        'lvPresenti_Timbrature
        '
        Me.lvPresenti_Timbrature.Text = "Timbrature"
        Me.lvPresenti_Timbrature.Width = 180
        '
        'lblAssenti
        '
        Me.lblAssenti.Location = New System.Drawing.Point(388, 40)
        Me.lblAssenti.Name = "lblAssenti"
        Me.lblAssenti.Size = New System.Drawing.Size(100, 16)
        Me.lblAssenti.Text = "Assenti"
        '
        'lvAssenti
        '
        Me.lvAssenti.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvAssenti_Nominativo, Me.lvAssenti_Causale})
        Me.lvAssenti.FullRowSelect = True
        Me.lvAssenti.GridLines = True
        Me.lvAssenti.Location = New System.Drawing.Point(388, 56)
        Me.lvAssenti.Name = "lvAssenti"
        Me.lvAssenti.Size = New System.Drawing.Size(372, 320)
        Me.lvAssenti.TabIndex = 3
        Me.lvAssenti.View = System.Windows.Forms.View.Details
        '
        'lvAssenti_Nominativo
        '
        Me.lvAssenti_Nominativo.Text = "Nominativo"
        Me.lvAssenti_Nominativo.Width = 170
        '
        'lvAssenti_Causale
        '
        Me.lvAssenti_Causale.Text = "Causale"
        Me.lvAssenti_Causale.Width = 180
        '
        'lblTotali
        '
        Me.lblTotali.Location = New System.Drawing.Point(8, 388)
        Me.lblTotali.Name = "lblTotali"
        Me.lblTotali.Size = New System.Drawing.Size(372, 16)
        '
        'btnChiudi
        '
        Me.btnChiudi.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnChiudi.Location = New System.Drawing.Point(680, 384)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(80, 24)
        Me.btnChiudi.TabIndex = 4
        Me.btnChiudi.Text = "Chiudi"
        '
        'FrmPresentiAssenti
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnChiudi
        Me.ClientSize = New System.Drawing.Size(768, 416)
        Me.Controls.Add(Me.btnChiudi)
        Me.Controls.Add(Me.lblTotali)
        Me.Controls.Add(Me.lvAssenti)
        Me.Controls.Add(Me.lblAssenti)
        Me.Controls.Add(Me.lvPresenti)
        Me.Controls.Add(Me.lblPresenti)
        Me.Controls.Add(Me.lblCausali)
        Me.Controls.Add(Me.lblCausaliTitolo)
        Me.Controls.Add(Me.btnCausali)
        Me.Controls.Add(Me.dtpData)
        Me.Controls.Add(Me.lblData)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmPresentiAssenti"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Presenti e assenti"
        Me.ResumeLayout(False)

    End Sub

End Class
