Partial Class FrmDipComunicazioneDettaglio
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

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

	Friend WithEvents lblTestoComunicazione As System.Windows.Forms.Label
    Friend WithEvents btnInviaComunicazione As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents gbEMail As System.Windows.Forms.GroupBox
    Friend WithEvents editEMail_Body As System.Windows.Forms.TextBox
    Friend WithEvents editEMail_Subject As System.Windows.Forms.TextBox
    Friend WithEvents btnStampaConsegna_Si As System.Windows.Forms.Button
    Friend WithEvents btnStampaConsegna_No As System.Windows.Forms.Button
    Friend WithEvents lblModalitaConsegna_Dettaglio As System.Windows.Forms.Label

	'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
	'Può essere modificata in Progettazione Windows Form.  
	'Non modificarla nell'editor del codice.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.editEMail_Body = New System.Windows.Forms.TextBox()
        Me.lblTestoComunicazione = New System.Windows.Forms.Label()
        Me.btnInviaComunicazione = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gbEMail = New System.Windows.Forms.GroupBox()
        Me.editEMail_Subject = New System.Windows.Forms.TextBox()
        Me.btnStampaConsegna_Si = New System.Windows.Forms.Button()
        Me.btnStampaConsegna_No = New System.Windows.Forms.Button()
        Me.lblModalitaConsegna_Dettaglio = New System.Windows.Forms.Label()
        Me.gbEMail.SuspendLayout()
        Me.SuspendLayout()
        '
        'editEMail_Body
        '
        Me.editEMail_Body.Location = New System.Drawing.Point(8, 88)
        Me.editEMail_Body.Multiline = True
        Me.editEMail_Body.Name = "editEMail_Body"
        Me.editEMail_Body.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.editEMail_Body.Size = New System.Drawing.Size(392, 136)
        Me.editEMail_Body.TabIndex = 3
        Me.editEMail_Body.Text = "editEMail_Body"
        '
        'lblTestoComunicazione
        '
        Me.lblTestoComunicazione.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTestoComunicazione.Location = New System.Drawing.Point(8, 64)
        Me.lblTestoComunicazione.Name = "lblTestoComunicazione"
        Me.lblTestoComunicazione.Size = New System.Drawing.Size(152, 23)
        Me.lblTestoComunicazione.TabIndex = 2
        Me.lblTestoComunicazione.Text = "Testo E-Mail"
        '
        'btnInviaComunicazione
        '
        Me.btnInviaComunicazione.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnInviaComunicazione.Location = New System.Drawing.Point(8, 280)
        Me.btnInviaComunicazione.Name = "btnInviaComunicazione"
        Me.btnInviaComunicazione.Size = New System.Drawing.Size(88, 32)
        Me.btnInviaComunicazione.TabIndex = 2
        Me.btnInviaComunicazione.Text = "Invia comunicazione"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Oggetto:"
        '
        'gbEMail
        '
        Me.gbEMail.Controls.Add(Me.editEMail_Subject)
        Me.gbEMail.Controls.Add(Me.Label1)
        Me.gbEMail.Controls.Add(Me.lblTestoComunicazione)
        Me.gbEMail.Controls.Add(Me.editEMail_Body)
        Me.gbEMail.ForeColor = System.Drawing.Color.Maroon
        Me.gbEMail.Location = New System.Drawing.Point(8, 32)
        Me.gbEMail.Name = "gbEMail"
        Me.gbEMail.Size = New System.Drawing.Size(408, 240)
        Me.gbEMail.TabIndex = 1
        Me.gbEMail.TabStop = False
        Me.gbEMail.Text = "E-mail"
        '
        'editEMail_Subject
        '
        Me.editEMail_Subject.Location = New System.Drawing.Point(64, 24)
        Me.editEMail_Subject.Name = "editEMail_Subject"
        Me.editEMail_Subject.Size = New System.Drawing.Size(336, 20)
        Me.editEMail_Subject.TabIndex = 1
        Me.editEMail_Subject.Text = "editEMail_Subject"
        '
        'btnStampaConsegna_Si
        '
        Me.btnStampaConsegna_Si.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnStampaConsegna_Si.Location = New System.Drawing.Point(104, 280)
        Me.btnStampaConsegna_Si.Name = "btnStampaConsegna_Si"
        Me.btnStampaConsegna_Si.Size = New System.Drawing.Size(88, 32)
        Me.btnStampaConsegna_Si.TabIndex = 3
        Me.btnStampaConsegna_Si.Text = "Stampa e consegna"
        '
        'btnStampaConsegna_No
        '
        Me.btnStampaConsegna_No.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnStampaConsegna_No.Location = New System.Drawing.Point(328, 280)
        Me.btnStampaConsegna_No.Name = "btnStampaConsegna_No"
        Me.btnStampaConsegna_No.Size = New System.Drawing.Size(88, 32)
        Me.btnStampaConsegna_No.TabIndex = 4
        Me.btnStampaConsegna_No.Text = "Stampa una copia"
        '
        'lblModalitaConsegna_Dettaglio
        '
        Me.lblModalitaConsegna_Dettaglio.ForeColor = System.Drawing.Color.Maroon
        Me.lblModalitaConsegna_Dettaglio.Location = New System.Drawing.Point(8, 8)
        Me.lblModalitaConsegna_Dettaglio.Name = "lblModalitaConsegna_Dettaglio"
        Me.lblModalitaConsegna_Dettaglio.Size = New System.Drawing.Size(408, 23)
        Me.lblModalitaConsegna_Dettaglio.TabIndex = 0
        Me.lblModalitaConsegna_Dettaglio.Text = "Label4"
        '
        'FrmDipComunicazioneDettaglio
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(426, 320)
        Me.Controls.Add(Me.lblModalitaConsegna_Dettaglio)
        Me.Controls.Add(Me.btnStampaConsegna_No)
        Me.Controls.Add(Me.btnStampaConsegna_Si)
        Me.Controls.Add(Me.gbEMail)
        Me.Controls.Add(Me.btnInviaComunicazione)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmDipComunicazioneDettaglio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dettaglio comunicazione"
        Me.gbEMail.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
