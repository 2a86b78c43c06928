Partial Public Class FrmLoginDisconnetti
	Inherits System.Windows.Forms.Form

	'Form esegue l'override del metodo Dispose di base per pulire l'elenco dei componenti.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents btnOK As System.Windows.Forms.Button
	Friend WithEvents editNomeUtente As System.Windows.Forms.TextBox
	Friend WithEvents editPassword As System.Windows.Forms.TextBox
	Friend WithEvents btnAnnulla As System.Windows.Forms.Button

	'Richiesto da Progettazione Windows Form
	Private components As System.ComponentModel.IContainer

	'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
	'Può essere modificata mediante Progettazione Windows Form.  
	'Non modificarla nell'editor del codice.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmLoginDisconnetti))
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.editNomeUtente = New System.Windows.Forms.TextBox
		Me.editPassword = New System.Windows.Forms.TextBox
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
		'editNomeUtente
		'
		Me.editNomeUtente.AccessibleDescription = resources.GetString("editNomeUtente.AccessibleDescription")
		Me.editNomeUtente.AccessibleName = resources.GetString("editNomeUtente.AccessibleName")
		Me.editNomeUtente.Anchor = CType(resources.GetObject("editNomeUtente.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.editNomeUtente.AutoSize = CType(resources.GetObject("editNomeUtente.AutoSize"), Boolean)
		Me.editNomeUtente.BackgroundImage = CType(resources.GetObject("editNomeUtente.BackgroundImage"), System.Drawing.Image)
		Me.editNomeUtente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.editNomeUtente.Dock = CType(resources.GetObject("editNomeUtente.Dock"), System.Windows.Forms.DockStyle)
		Me.editNomeUtente.Enabled = CType(resources.GetObject("editNomeUtente.Enabled"), Boolean)
		Me.editNomeUtente.Font = CType(resources.GetObject("editNomeUtente.Font"), System.Drawing.Font)
		Me.editNomeUtente.ImeMode = CType(resources.GetObject("editNomeUtente.ImeMode"), System.Windows.Forms.ImeMode)
		Me.editNomeUtente.Location = CType(resources.GetObject("editNomeUtente.Location"), System.Drawing.Point)
		Me.editNomeUtente.MaxLength = CType(resources.GetObject("editNomeUtente.MaxLength"), Integer)
		Me.editNomeUtente.Multiline = CType(resources.GetObject("editNomeUtente.Multiline"), Boolean)
		Me.editNomeUtente.Name = "editNomeUtente"
		Me.editNomeUtente.PasswordChar = CType(resources.GetObject("editNomeUtente.PasswordChar"), Char)
		Me.editNomeUtente.RightToLeft = CType(resources.GetObject("editNomeUtente.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.editNomeUtente.ScrollBars = CType(resources.GetObject("editNomeUtente.ScrollBars"), System.Windows.Forms.ScrollBars)
		Me.editNomeUtente.Size = CType(resources.GetObject("editNomeUtente.Size"), System.Drawing.Size)
		Me.editNomeUtente.TabIndex = CType(resources.GetObject("editNomeUtente.TabIndex"), Integer)
		Me.editNomeUtente.Text = resources.GetString("editNomeUtente.Text")
		Me.editNomeUtente.TextAlign = CType(resources.GetObject("editNomeUtente.TextAlign"), System.Windows.Forms.HorizontalAlignment)
		Me.editNomeUtente.Visible = CType(resources.GetObject("editNomeUtente.Visible"), Boolean)
		Me.editNomeUtente.WordWrap = CType(resources.GetObject("editNomeUtente.WordWrap"), Boolean)
		'
		'editPassword
		'
		Me.editPassword.AccessibleDescription = resources.GetString("editPassword.AccessibleDescription")
		Me.editPassword.AccessibleName = resources.GetString("editPassword.AccessibleName")
		Me.editPassword.Anchor = CType(resources.GetObject("editPassword.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.editPassword.AutoSize = CType(resources.GetObject("editPassword.AutoSize"), Boolean)
		Me.editPassword.BackgroundImage = CType(resources.GetObject("editPassword.BackgroundImage"), System.Drawing.Image)
		Me.editPassword.Dock = CType(resources.GetObject("editPassword.Dock"), System.Windows.Forms.DockStyle)
		Me.editPassword.Enabled = CType(resources.GetObject("editPassword.Enabled"), Boolean)
		Me.editPassword.Font = CType(resources.GetObject("editPassword.Font"), System.Drawing.Font)
		Me.editPassword.ImeMode = CType(resources.GetObject("editPassword.ImeMode"), System.Windows.Forms.ImeMode)
		Me.editPassword.Location = CType(resources.GetObject("editPassword.Location"), System.Drawing.Point)
		Me.editPassword.MaxLength = CType(resources.GetObject("editPassword.MaxLength"), Integer)
		Me.editPassword.Multiline = CType(resources.GetObject("editPassword.Multiline"), Boolean)
		Me.editPassword.Name = "editPassword"
		Me.editPassword.PasswordChar = CType(resources.GetObject("editPassword.PasswordChar"), Char)
		Me.editPassword.RightToLeft = CType(resources.GetObject("editPassword.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.editPassword.ScrollBars = CType(resources.GetObject("editPassword.ScrollBars"), System.Windows.Forms.ScrollBars)
		Me.editPassword.Size = CType(resources.GetObject("editPassword.Size"), System.Drawing.Size)
		Me.editPassword.TabIndex = CType(resources.GetObject("editPassword.TabIndex"), Integer)
		Me.editPassword.Text = resources.GetString("editPassword.Text")
		Me.editPassword.TextAlign = CType(resources.GetObject("editPassword.TextAlign"), System.Windows.Forms.HorizontalAlignment)
		Me.editPassword.Visible = CType(resources.GetObject("editPassword.Visible"), Boolean)
		Me.editPassword.WordWrap = CType(resources.GetObject("editPassword.WordWrap"), Boolean)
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
		'FrmLoginDisconnetti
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
		Me.Controls.Add(Me.editPassword)
		Me.Controls.Add(Me.editNomeUtente)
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
		Me.Name = "FrmLoginDisconnetti"
		Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.ShowInTaskbar = False
		Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
		Me.Text = resources.GetString("$this.Text")
		Me.ResumeLayout(False)

	End Sub

End Class
