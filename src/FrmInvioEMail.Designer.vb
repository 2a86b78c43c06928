Partial Class FrmInvioEMail
    Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupAuthenticate As System.Windows.Forms.GroupBox
    Friend WithEvents GroupMessage As System.Windows.Forms.GroupBox
    Friend WithEvents TabContenitore As System.Windows.Forms.TabControl
    Friend WithEvents TabInvia As System.Windows.Forms.TabPage
    Friend WithEvents TabConfigurazione As System.Windows.Forms.TabPage
    Friend WithEvents btnNuovoMsg As System.Windows.Forms.Button
    Friend WithEvents btnModificaMsg As System.Windows.Forms.Button
    Friend WithEvents btnInviaMsg As System.Windows.Forms.Button
    Friend WithEvents lblAllegato As System.Windows.Forms.Label
    Friend WithEvents lblOggetto As System.Windows.Forms.Label
    Friend WithEvents lblDa As System.Windows.Forms.Label
    Friend WithEvents lblA As System.Windows.Forms.Label
    Friend WithEvents lblAllegatoHdr As System.Windows.Forms.Label
    Friend WithEvents lblAHdr As System.Windows.Forms.Label
    Friend WithEvents lblDaHdr As System.Windows.Forms.Label
    Friend WithEvents lblOggettoHdr As System.Windows.Forms.Label
    Friend WithEvents lblPorta As System.Windows.Forms.Label
    Friend WithEvents chkAutificazione As System.Windows.Forms.CheckBox
    Friend WithEvents lblUsername As System.Windows.Forms.Label
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents lblServer As System.Windows.Forms.Label
    Friend WithEvents editServer As System.Windows.Forms.TextBox
    Friend WithEvents editPorta As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents editUsername As System.Windows.Forms.TextBox
    Friend WithEvents editPassword As System.Windows.Forms.TextBox
    Friend WithEvents Smtp1 As Dart.PowerTCP.Mail.Smtp

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmInvioEMail))
        Me.TabContenitore = New System.Windows.Forms.TabControl
        Me.TabInvia = New System.Windows.Forms.TabPage
        Me.GroupMessage = New System.Windows.Forms.GroupBox
        Me.lblAllegato = New System.Windows.Forms.Label
        Me.lblOggetto = New System.Windows.Forms.Label
        Me.lblDa = New System.Windows.Forms.Label
        Me.lblA = New System.Windows.Forms.Label
        Me.lblAllegatoHdr = New System.Windows.Forms.Label
        Me.lblAHdr = New System.Windows.Forms.Label
        Me.lblDaHdr = New System.Windows.Forms.Label
        Me.lblOggettoHdr = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnNuovoMsg = New System.Windows.Forms.Button
        Me.btnModificaMsg = New System.Windows.Forms.Button
        Me.btnInviaMsg = New System.Windows.Forms.Button
        Me.TabConfigurazione = New System.Windows.Forms.TabPage
        Me.editPorta = New System.Windows.Forms.TextBox
        Me.lblPorta = New System.Windows.Forms.Label
        Me.chkAutificazione = New System.Windows.Forms.CheckBox
        Me.GroupAuthenticate = New System.Windows.Forms.GroupBox
        Me.lblUsername = New System.Windows.Forms.Label
        Me.lblPassword = New System.Windows.Forms.Label
        Me.editUsername = New System.Windows.Forms.TextBox
        Me.editPassword = New System.Windows.Forms.TextBox
        Me.lblServer = New System.Windows.Forms.Label
        Me.editServer = New System.Windows.Forms.TextBox
        Me.Smtp1 = New Dart.PowerTCP.Mail.Smtp(Me.components)
        Me.TabContenitore.SuspendLayout()
        Me.TabInvia.SuspendLayout()
        Me.GroupMessage.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabConfigurazione.SuspendLayout()
        Me.GroupAuthenticate.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabContenitore
        '
        Me.TabContenitore.Controls.Add(Me.TabInvia)
        Me.TabContenitore.Controls.Add(Me.TabConfigurazione)
        Me.TabContenitore.Location = New System.Drawing.Point(16, 16)
        Me.TabContenitore.Name = "TabContenitore"
        Me.TabContenitore.SelectedIndex = 0
        Me.TabContenitore.Size = New System.Drawing.Size(448, 288)
        Me.TabContenitore.TabIndex = 0
        '
        'TabInvia
        '
        Me.TabInvia.Controls.Add(Me.GroupMessage)
        Me.TabInvia.Controls.Add(Me.GroupBox1)
        Me.TabInvia.Location = New System.Drawing.Point(4, 22)
        Me.TabInvia.Name = "TabInvia"
        Me.TabInvia.Size = New System.Drawing.Size(440, 262)
        Me.TabInvia.TabIndex = 0
        Me.TabInvia.Text = "Invia E-mail"
        '
        'GroupMessage
        '
        Me.GroupMessage.Controls.Add(Me.lblAllegato)
        Me.GroupMessage.Controls.Add(Me.lblOggetto)
        Me.GroupMessage.Controls.Add(Me.lblDa)
        Me.GroupMessage.Controls.Add(Me.lblA)
        Me.GroupMessage.Controls.Add(Me.lblAllegatoHdr)
        Me.GroupMessage.Controls.Add(Me.lblAHdr)
        Me.GroupMessage.Controls.Add(Me.lblDaHdr)
        Me.GroupMessage.Controls.Add(Me.lblOggettoHdr)
        Me.GroupMessage.ForeColor = System.Drawing.Color.Maroon
        Me.GroupMessage.Location = New System.Drawing.Point(16, 16)
        Me.GroupMessage.Name = "GroupMessage"
        Me.GroupMessage.Size = New System.Drawing.Size(416, 176)
        Me.GroupMessage.TabIndex = 0
        Me.GroupMessage.TabStop = False
        Me.GroupMessage.Text = "Informazioni sul messaggio"
        '
        'lblAllegato
        '
        Me.lblAllegato.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblAllegato.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAllegato.ForeColor = System.Drawing.Color.Navy
        Me.lblAllegato.Location = New System.Drawing.Point(72, 120)
        Me.lblAllegato.Name = "lblAllegato"
        Me.lblAllegato.Size = New System.Drawing.Size(332, 48)
        Me.lblAllegato.TabIndex = 7
        '
        'lblOggetto
        '
        Me.lblOggetto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblOggetto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOggetto.ForeColor = System.Drawing.Color.Navy
        Me.lblOggetto.Location = New System.Drawing.Point(72, 96)
        Me.lblOggetto.Name = "lblOggetto"
        Me.lblOggetto.Size = New System.Drawing.Size(332, 16)
        Me.lblOggetto.TabIndex = 5
        '
        'lblDa
        '
        Me.lblDa.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblDa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDa.ForeColor = System.Drawing.Color.Navy
        Me.lblDa.Location = New System.Drawing.Point(72, 24)
        Me.lblDa.Name = "lblDa"
        Me.lblDa.Size = New System.Drawing.Size(332, 16)
        Me.lblDa.TabIndex = 1
        '
        'lblA
        '
        Me.lblA.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblA.ForeColor = System.Drawing.Color.Navy
        Me.lblA.Location = New System.Drawing.Point(72, 48)
        Me.lblA.Name = "lblA"
        Me.lblA.Size = New System.Drawing.Size(332, 43)
        Me.lblA.TabIndex = 3
        '
        'lblAllegatoHdr
        '
        Me.lblAllegatoHdr.AutoSize = True
        Me.lblAllegatoHdr.Location = New System.Drawing.Point(8, 120)
        Me.lblAllegatoHdr.Name = "lblAllegatoHdr"
        Me.lblAllegatoHdr.Size = New System.Drawing.Size(48, 16)
        Me.lblAllegatoHdr.TabIndex = 6
        Me.lblAllegatoHdr.Text = "Allegato:"
        '
        'lblAHdr
        '
        Me.lblAHdr.AutoSize = True
        Me.lblAHdr.Location = New System.Drawing.Point(8, 48)
        Me.lblAHdr.Name = "lblAHdr"
        Me.lblAHdr.Size = New System.Drawing.Size(18, 16)
        Me.lblAHdr.TabIndex = 2
        Me.lblAHdr.Text = "A: "
        '
        'lblDaHdr
        '
        Me.lblDaHdr.AutoSize = True
        Me.lblDaHdr.Location = New System.Drawing.Point(8, 24)
        Me.lblDaHdr.Name = "lblDaHdr"
        Me.lblDaHdr.Size = New System.Drawing.Size(22, 16)
        Me.lblDaHdr.TabIndex = 0
        Me.lblDaHdr.Text = "Da:"
        '
        'lblOggettoHdr
        '
        Me.lblOggettoHdr.AutoSize = True
        Me.lblOggettoHdr.Location = New System.Drawing.Point(8, 96)
        Me.lblOggettoHdr.Name = "lblOggettoHdr"
        Me.lblOggettoHdr.Size = New System.Drawing.Size(48, 16)
        Me.lblOggettoHdr.TabIndex = 4
        Me.lblOggettoHdr.Text = "Oggetto:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnNuovoMsg)
        Me.GroupBox1.Controls.Add(Me.btnModificaMsg)
        Me.GroupBox1.Controls.Add(Me.btnInviaMsg)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 200)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(416, 56)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'btnNuovoMsg
        '
        Me.btnNuovoMsg.ForeColor = System.Drawing.Color.Maroon
        Me.btnNuovoMsg.Location = New System.Drawing.Point(8, 16)
        Me.btnNuovoMsg.Name = "btnNuovoMsg"
        Me.btnNuovoMsg.Size = New System.Drawing.Size(80, 32)
        Me.btnNuovoMsg.TabIndex = 0
        Me.btnNuovoMsg.Text = "Nuovo  Messaggio"
        '
        'btnModificaMsg
        '
        Me.btnModificaMsg.Enabled = False
        Me.btnModificaMsg.ForeColor = System.Drawing.Color.Maroon
        Me.btnModificaMsg.Location = New System.Drawing.Point(104, 16)
        Me.btnModificaMsg.Name = "btnModificaMsg"
        Me.btnModificaMsg.Size = New System.Drawing.Size(80, 32)
        Me.btnModificaMsg.TabIndex = 1
        Me.btnModificaMsg.Text = "Modifica Messaggio"
        '
        'btnInviaMsg
        '
        Me.btnInviaMsg.Enabled = False
        Me.btnInviaMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInviaMsg.ForeColor = System.Drawing.Color.Maroon
        Me.btnInviaMsg.Location = New System.Drawing.Point(328, 16)
        Me.btnInviaMsg.Name = "btnInviaMsg"
        Me.btnInviaMsg.Size = New System.Drawing.Size(80, 32)
        Me.btnInviaMsg.TabIndex = 2
        Me.btnInviaMsg.Text = "&Invia"
        '
        'TabConfigurazione
        '
        Me.TabConfigurazione.Controls.Add(Me.editPorta)
        Me.TabConfigurazione.Controls.Add(Me.lblPorta)
        Me.TabConfigurazione.Controls.Add(Me.chkAutificazione)
        Me.TabConfigurazione.Controls.Add(Me.GroupAuthenticate)
        Me.TabConfigurazione.Controls.Add(Me.lblServer)
        Me.TabConfigurazione.Controls.Add(Me.editServer)
        Me.TabConfigurazione.Location = New System.Drawing.Point(4, 22)
        Me.TabConfigurazione.Name = "TabConfigurazione"
        Me.TabConfigurazione.Size = New System.Drawing.Size(440, 262)
        Me.TabConfigurazione.TabIndex = 1
        Me.TabConfigurazione.Text = "Configurazione Server"
        '
        'editPorta
        '
        Me.editPorta.Enabled = False
        Me.editPorta.Location = New System.Drawing.Point(312, 16)
        Me.editPorta.Name = "editPorta"
        Me.editPorta.Size = New System.Drawing.Size(40, 20)
        Me.editPorta.TabIndex = 3
        Me.editPorta.Text = ""
        '
        'lblPorta
        '
        Me.lblPorta.AutoSize = True
        Me.lblPorta.Location = New System.Drawing.Point(272, 20)
        Me.lblPorta.Name = "lblPorta"
        Me.lblPorta.Size = New System.Drawing.Size(34, 16)
        Me.lblPorta.TabIndex = 2
        Me.lblPorta.Text = "Porta:"
        '
        'chkAutificazione
        '
        Me.chkAutificazione.Enabled = False
        Me.chkAutificazione.Location = New System.Drawing.Point(12, 52)
        Me.chkAutificazione.Name = "chkAutificazione"
        Me.chkAutificazione.Size = New System.Drawing.Size(220, 16)
        Me.chkAutificazione.TabIndex = 4
        Me.chkAutificazione.Text = "Il server richiede una autentificazione"
        '
        'GroupAuthenticate
        '
        Me.GroupAuthenticate.Controls.Add(Me.lblUsername)
        Me.GroupAuthenticate.Controls.Add(Me.lblPassword)
        Me.GroupAuthenticate.Controls.Add(Me.editUsername)
        Me.GroupAuthenticate.Controls.Add(Me.editPassword)
        Me.GroupAuthenticate.Enabled = False
        Me.GroupAuthenticate.ForeColor = System.Drawing.Color.Maroon
        Me.GroupAuthenticate.Location = New System.Drawing.Point(16, 84)
        Me.GroupAuthenticate.Name = "GroupAuthenticate"
        Me.GroupAuthenticate.Size = New System.Drawing.Size(288, 104)
        Me.GroupAuthenticate.TabIndex = 5
        Me.GroupAuthenticate.TabStop = False
        Me.GroupAuthenticate.Text = "Configurazione Autentificazione"
        '
        'lblUsername
        '
        Me.lblUsername.AutoSize = True
        Me.lblUsername.Location = New System.Drawing.Point(15, 26)
        Me.lblUsername.Name = "lblUsername"
        Me.lblUsername.Size = New System.Drawing.Size(63, 16)
        Me.lblUsername.TabIndex = 0
        Me.lblUsername.Text = "Username: "
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(16, 68)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(60, 16)
        Me.lblPassword.TabIndex = 2
        Me.lblPassword.Text = "Password: "
        '
        'editUsername
        '
        Me.editUsername.Enabled = False
        Me.editUsername.Location = New System.Drawing.Point(80, 22)
        Me.editUsername.Name = "editUsername"
        Me.editUsername.Size = New System.Drawing.Size(191, 20)
        Me.editUsername.TabIndex = 1
        Me.editUsername.Text = ""
        '
        'editPassword
        '
        Me.editPassword.Enabled = False
        Me.editPassword.Location = New System.Drawing.Point(80, 64)
        Me.editPassword.Name = "editPassword"
        Me.editPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.editPassword.Size = New System.Drawing.Size(192, 20)
        Me.editPassword.TabIndex = 3
        Me.editPassword.Text = ""
        '
        'lblServer
        '
        Me.lblServer.AutoSize = True
        Me.lblServer.Location = New System.Drawing.Point(12, 20)
        Me.lblServer.Name = "lblServer"
        Me.lblServer.Size = New System.Drawing.Size(41, 16)
        Me.lblServer.TabIndex = 0
        Me.lblServer.Text = "Server:"
        '
        'editServer
        '
        Me.editServer.Enabled = False
        Me.editServer.Location = New System.Drawing.Point(56, 16)
        Me.editServer.Name = "editServer"
        Me.editServer.Size = New System.Drawing.Size(200, 20)
        Me.editServer.TabIndex = 1
        Me.editServer.Text = ""
        '
        'Smtp1
        '
        Me.Smtp1.Editor = Me.Smtp1
        Me.Smtp1.MailFrom = Nothing
        '
        'FrmInvioEMail
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(474, 312)
        Me.Controls.Add(Me.TabContenitore)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInvioEMail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Invio E-mail"
        Me.TabContenitore.ResumeLayout(False)
        Me.TabInvia.ResumeLayout(False)
        Me.GroupMessage.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabConfigurazione.ResumeLayout(False)
        Me.GroupAuthenticate.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
