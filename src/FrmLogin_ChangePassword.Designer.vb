<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLogin_ChangePassword
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents editNewPassword As System.Windows.Forms.TextBox
    Friend WithEvents editNewPassword1 As System.Windows.Forms.TextBox

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmLogin_ChangePassword))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.editNewPassword = New System.Windows.Forms.TextBox
        Me.editNewPassword1 = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnAnnulla = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = CType(resources.GetObject("Label1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label1.ImageIndex = CType(resources.GetObject("Label1.ImageIndex"), Integer)
        Me.Label1.ImeMode = CType(resources.GetObject("Label1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.Point)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = CType(resources.GetObject("Label1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label1.Size = CType(resources.GetObject("Label1.Size"), System.Drawing.Size)
        Me.Label1.TabIndex = CType(resources.GetObject("Label1.TabIndex"), Integer)
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = CType(resources.GetObject("Label1.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = resources.GetString("Label2.AccessibleDescription")
        Me.Label2.AccessibleName = resources.GetString("Label2.AccessibleName")
        Me.Label2.Anchor = CType(resources.GetObject("Label2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = CType(resources.GetObject("Label2.AutoSize"), Boolean)
        Me.Label2.Dock = CType(resources.GetObject("Label2.Dock"), System.Windows.Forms.DockStyle)
        Me.Label2.Enabled = CType(resources.GetObject("Label2.Enabled"), Boolean)
        Me.Label2.Font = CType(resources.GetObject("Label2.Font"), System.Drawing.Font)
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.ImageAlign = CType(resources.GetObject("Label2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label2.ImageIndex = CType(resources.GetObject("Label2.ImageIndex"), Integer)
        Me.Label2.ImeMode = CType(resources.GetObject("Label2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.Point)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = CType(resources.GetObject("Label2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label2.Size = CType(resources.GetObject("Label2.Size"), System.Drawing.Size)
        Me.Label2.TabIndex = CType(resources.GetObject("Label2.TabIndex"), Integer)
        Me.Label2.Text = resources.GetString("Label2.Text")
        Me.Label2.TextAlign = CType(resources.GetObject("Label2.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label2.Visible = CType(resources.GetObject("Label2.Visible"), Boolean)
        '
        'editNewPassword
        '
        Me.editNewPassword.AccessibleDescription = resources.GetString("editNewPassword.AccessibleDescription")
        Me.editNewPassword.AccessibleName = resources.GetString("editNewPassword.AccessibleName")
        Me.editNewPassword.Anchor = CType(resources.GetObject("editNewPassword.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.editNewPassword.AutoSize = CType(resources.GetObject("editNewPassword.AutoSize"), Boolean)
        Me.editNewPassword.BackgroundImage = CType(resources.GetObject("editNewPassword.BackgroundImage"), System.Drawing.Image)
        Me.editNewPassword.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.editNewPassword.Dock = CType(resources.GetObject("editNewPassword.Dock"), System.Windows.Forms.DockStyle)
        Me.editNewPassword.Enabled = CType(resources.GetObject("editNewPassword.Enabled"), Boolean)
        Me.editNewPassword.Font = CType(resources.GetObject("editNewPassword.Font"), System.Drawing.Font)
        Me.editNewPassword.ImeMode = CType(resources.GetObject("editNewPassword.ImeMode"), System.Windows.Forms.ImeMode)
        Me.editNewPassword.Location = CType(resources.GetObject("editNewPassword.Location"), System.Drawing.Point)
        Me.editNewPassword.MaxLength = CType(resources.GetObject("editNewPassword.MaxLength"), Integer)
        Me.editNewPassword.Multiline = CType(resources.GetObject("editNewPassword.Multiline"), Boolean)
        Me.editNewPassword.Name = "editNewPassword"
        Me.editNewPassword.PasswordChar = CType(resources.GetObject("editNewPassword.PasswordChar"), Char)
        Me.editNewPassword.RightToLeft = CType(resources.GetObject("editNewPassword.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.editNewPassword.ScrollBars = CType(resources.GetObject("editNewPassword.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.editNewPassword.Size = CType(resources.GetObject("editNewPassword.Size"), System.Drawing.Size)
        Me.editNewPassword.TabIndex = CType(resources.GetObject("editNewPassword.TabIndex"), Integer)
        Me.editNewPassword.Text = resources.GetString("editNewPassword.Text")
        Me.editNewPassword.TextAlign = CType(resources.GetObject("editNewPassword.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.editNewPassword.Visible = CType(resources.GetObject("editNewPassword.Visible"), Boolean)
        Me.editNewPassword.WordWrap = CType(resources.GetObject("editNewPassword.WordWrap"), Boolean)
        '
        'editNewPassword1
        '
        Me.editNewPassword1.AccessibleDescription = resources.GetString("editNewPassword1.AccessibleDescription")
        Me.editNewPassword1.AccessibleName = resources.GetString("editNewPassword1.AccessibleName")
        Me.editNewPassword1.Anchor = CType(resources.GetObject("editNewPassword1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.editNewPassword1.AutoSize = CType(resources.GetObject("editNewPassword1.AutoSize"), Boolean)
        Me.editNewPassword1.BackgroundImage = CType(resources.GetObject("editNewPassword1.BackgroundImage"), System.Drawing.Image)
        Me.editNewPassword1.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.editNewPassword1.Dock = CType(resources.GetObject("editNewPassword1.Dock"), System.Windows.Forms.DockStyle)
        Me.editNewPassword1.Enabled = CType(resources.GetObject("editNewPassword1.Enabled"), Boolean)
        Me.editNewPassword1.Font = CType(resources.GetObject("editNewPassword1.Font"), System.Drawing.Font)
        Me.editNewPassword1.ImeMode = CType(resources.GetObject("editNewPassword1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.editNewPassword1.Location = CType(resources.GetObject("editNewPassword1.Location"), System.Drawing.Point)
        Me.editNewPassword1.MaxLength = CType(resources.GetObject("editNewPassword1.MaxLength"), Integer)
        Me.editNewPassword1.Multiline = CType(resources.GetObject("editNewPassword1.Multiline"), Boolean)
        Me.editNewPassword1.Name = "editNewPassword1"
        Me.editNewPassword1.PasswordChar = CType(resources.GetObject("editNewPassword1.PasswordChar"), Char)
        Me.editNewPassword1.RightToLeft = CType(resources.GetObject("editNewPassword1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.editNewPassword1.ScrollBars = CType(resources.GetObject("editNewPassword1.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.editNewPassword1.Size = CType(resources.GetObject("editNewPassword1.Size"), System.Drawing.Size)
        Me.editNewPassword1.TabIndex = CType(resources.GetObject("editNewPassword1.TabIndex"), Integer)
        Me.editNewPassword1.Text = resources.GetString("editNewPassword1.Text")
        Me.editNewPassword1.TextAlign = CType(resources.GetObject("editNewPassword1.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.editNewPassword1.Visible = CType(resources.GetObject("editNewPassword1.Visible"), Boolean)
        Me.editNewPassword1.WordWrap = CType(resources.GetObject("editNewPassword1.WordWrap"), Boolean)
        '
        'btnOK
        '
        Me.btnOK.AccessibleDescription = resources.GetString("btnOK.AccessibleDescription")
        Me.btnOK.AccessibleName = resources.GetString("btnOK.AccessibleName")
        Me.btnOK.Anchor = CType(resources.GetObject("btnOK.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackgroundImage = CType(resources.GetObject("btnOK.BackgroundImage"), System.Drawing.Image)
        Me.btnOK.Dock = CType(resources.GetObject("btnOK.Dock"), System.Windows.Forms.DockStyle)
        Me.btnOK.Enabled = CType(resources.GetObject("btnOK.Enabled"), Boolean)
        Me.btnOK.FlatStyle = CType(resources.GetObject("btnOK.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnOK.Font = CType(resources.GetObject("btnOK.Font"), System.Drawing.Font)
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.ImageAlign = CType(resources.GetObject("btnOK.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnOK.ImageIndex = CType(resources.GetObject("btnOK.ImageIndex"), Integer)
        Me.btnOK.ImeMode = CType(resources.GetObject("btnOK.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnOK.Location = CType(resources.GetObject("btnOK.Location"), System.Drawing.Point)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RightToLeft = CType(resources.GetObject("btnOK.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnOK.Size = CType(resources.GetObject("btnOK.Size"), System.Drawing.Size)
        Me.btnOK.TabIndex = CType(resources.GetObject("btnOK.TabIndex"), Integer)
        Me.btnOK.Text = resources.GetString("btnOK.Text")
        Me.btnOK.TextAlign = CType(resources.GetObject("btnOK.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnOK.Visible = CType(resources.GetObject("btnOK.Visible"), Boolean)
        '
        'btnAnnulla
        '
        Me.btnAnnulla.AccessibleDescription = resources.GetString("btnAnnulla.AccessibleDescription")
        Me.btnAnnulla.AccessibleName = resources.GetString("btnAnnulla.AccessibleName")
        Me.btnAnnulla.Anchor = CType(resources.GetObject("btnAnnulla.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.BackgroundImage = CType(resources.GetObject("btnAnnulla.BackgroundImage"), System.Drawing.Image)
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Dock = CType(resources.GetObject("btnAnnulla.Dock"), System.Windows.Forms.DockStyle)
        Me.btnAnnulla.Enabled = CType(resources.GetObject("btnAnnulla.Enabled"), Boolean)
        Me.btnAnnulla.FlatStyle = CType(resources.GetObject("btnAnnulla.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnAnnulla.Font = CType(resources.GetObject("btnAnnulla.Font"), System.Drawing.Font)
        Me.btnAnnulla.Image = CType(resources.GetObject("btnAnnulla.Image"), System.Drawing.Image)
        Me.btnAnnulla.ImageAlign = CType(resources.GetObject("btnAnnulla.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnAnnulla.ImageIndex = CType(resources.GetObject("btnAnnulla.ImageIndex"), Integer)
        Me.btnAnnulla.ImeMode = CType(resources.GetObject("btnAnnulla.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnAnnulla.Location = CType(resources.GetObject("btnAnnulla.Location"), System.Drawing.Point)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.RightToLeft = CType(resources.GetObject("btnAnnulla.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnAnnulla.Size = CType(resources.GetObject("btnAnnulla.Size"), System.Drawing.Size)
        Me.btnAnnulla.TabIndex = CType(resources.GetObject("btnAnnulla.TabIndex"), Integer)
        Me.btnAnnulla.Text = resources.GetString("btnAnnulla.Text")
        Me.btnAnnulla.TextAlign = CType(resources.GetObject("btnAnnulla.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnAnnulla.Visible = CType(resources.GetObject("btnAnnulla.Visible"), Boolean)
        '
        'FrmLogin_ChangePassword
        '
        Me.AcceptButton = Me.btnOK
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.editNewPassword1)
        Me.Controls.Add(Me.editNewPassword)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "FrmLogin_ChangePassword"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub

End Class
