Partial Public Class FrmDipStrIndMensili
    Inherits System.Windows.Forms.Form

#Region "  Codice generato da Progettazione Windows Form "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.editStrFoN_I)
        Me.GroupBox8.Controls.Add(Me.editStrFer_I)
        Me.GroupBox8.Controls.Add(Me.lblStrFeN)
        Me.GroupBox8.Controls.Add(Me.lblStrFoN)
        Me.GroupBox8.Controls.Add(Me.lblStrFer)
        Me.GroupBox8.Controls.Add(Me.lblStrReperibilita)
        Me.GroupBox8.Controls.Add(Me.lblStrGuardia)
        Me.GroupBox8.Controls.Add(Me.lblStrIstDip)
        Me.GroupBox8.Controls.Add(Me.editStrMaxMensile_R)
        Me.GroupBox8.Controls.Add(Me.lblStrMaxAutorizzato)
        Me.GroupBox8.Controls.Add(Me.editStrMaxMensile_G)
        Me.GroupBox8.Controls.Add(Me.editStrMaxMensile_I)
        Me.GroupBox8.Controls.Add(Me.lblStrIstDipP)
        Me.GroupBox8.Controls.Add(Me.editStrFeN_IP)
        Me.GroupBox8.Controls.Add(Me.editStrFer_IP)
        Me.GroupBox8.Controls.Add(Me.editStrFoN_IP)
        Me.GroupBox8.Controls.Add(Me.lblStrReperibilitaP)
        Me.GroupBox8.Controls.Add(Me.lblStrGuardiaP)
        Me.GroupBox8.Controls.Add(Me.editStrFer_GP)
        Me.GroupBox8.Controls.Add(Me.editStrFeN_RP)
        Me.GroupBox8.Controls.Add(Me.editStrFoN_RP)
        Me.GroupBox8.Controls.Add(Me.editStrFer_RP)
        Me.GroupBox8.Controls.Add(Me.editStrFeN_GP)
        Me.GroupBox8.Controls.Add(Me.editStrFoN_GP)
        Me.GroupBox8.Controls.Add(Me.GroupBox1)
        Me.GroupBox8.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox8.Location = New System.Drawing.Point(368, 8)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(336, 241)
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Riepilogo straordinari"
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(8, 136)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Pagati"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.ForeColor = System.Drawing.Color.Blue
        Me.Label39.Location = New System.Drawing.Point(8, 24)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(100, 16)
        Me.Label39.TabIndex = 19
        Me.Label39.Text = "Effettuati"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'editStrFeN_R
        '
        Me.editStrFeN_R.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editStrFeN_R.ForeColor = System.Drawing.Color.Maroon
        Me.editStrFeN_R.Location = New System.Drawing.Point(240, 96)
        Me.editStrFeN_R.Name = "editStrFeN_R"
        Me.editStrFeN_R.ReadOnly = True
        Me.editStrFeN_R.Size = New System.Drawing.Size(40, 20)
        Me.editStrFeN_R.TabIndex = 17
        Me.editStrFeN_R.Text = ""
        Me.editStrFeN_R.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editStrFoN_R
        '
        Me.editStrFoN_R.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editStrFoN_R.ForeColor = System.Drawing.Color.Navy
        Me.editStrFoN_R.Location = New System.Drawing.Point(184, 96)
        Me.editStrFoN_R.Name = "editStrFoN_R"
        Me.editStrFoN_R.ReadOnly = True
        Me.editStrFoN_R.Size = New System.Drawing.Size(40, 20)
        Me.editStrFoN_R.TabIndex = 16
        Me.editStrFoN_R.Text = ""
        Me.editStrFoN_R.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editStrFer_R
        '
        Me.editStrFer_R.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editStrFer_R.ForeColor = System.Drawing.Color.Green
        Me.editStrFer_R.Location = New System.Drawing.Point(128, 96)
        Me.editStrFer_R.Name = "editStrFer_R"
        Me.editStrFer_R.ReadOnly = True
        Me.editStrFer_R.Size = New System.Drawing.Size(40, 20)
        Me.editStrFer_R.TabIndex = 15
        Me.editStrFer_R.Text = ""
        Me.editStrFer_R.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editStrFeN_G
        '
        Me.editStrFeN_G.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editStrFeN_G.ForeColor = System.Drawing.Color.Maroon
        Me.editStrFeN_G.Location = New System.Drawing.Point(240, 72)
        Me.editStrFeN_G.Name = "editStrFeN_G"
        Me.editStrFeN_G.ReadOnly = True
        Me.editStrFeN_G.Size = New System.Drawing.Size(40, 20)
        Me.editStrFeN_G.TabIndex = 13
        Me.editStrFeN_G.Text = ""
        Me.editStrFeN_G.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editStrFoN_G
        '
        Me.editStrFoN_G.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editStrFoN_G.ForeColor = System.Drawing.Color.Navy
        Me.editStrFoN_G.Location = New System.Drawing.Point(184, 72)
        Me.editStrFoN_G.Name = "editStrFoN_G"
        Me.editStrFoN_G.ReadOnly = True
        Me.editStrFoN_G.Size = New System.Drawing.Size(40, 20)
        Me.editStrFoN_G.TabIndex = 12
        Me.editStrFoN_G.Text = ""
        Me.editStrFoN_G.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editStrFer_G
        '
        Me.editStrFer_G.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editStrFer_G.ForeColor = System.Drawing.Color.Green
        Me.editStrFer_G.Location = New System.Drawing.Point(128, 72)
        Me.editStrFer_G.Name = "editStrFer_G"
        Me.editStrFer_G.ReadOnly = True
        Me.editStrFer_G.Size = New System.Drawing.Size(40, 20)
        Me.editStrFer_G.TabIndex = 11
        Me.editStrFer_G.Text = ""
        Me.editStrFer_G.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editStrFeN_I
        '
        Me.editStrFeN_I.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editStrFeN_I.ForeColor = System.Drawing.Color.Maroon
        Me.editStrFeN_I.Location = New System.Drawing.Point(240, 48)
        Me.editStrFeN_I.Name = "editStrFeN_I"
        Me.editStrFeN_I.ReadOnly = True
        Me.editStrFeN_I.Size = New System.Drawing.Size(40, 20)
        Me.editStrFeN_I.TabIndex = 9
        Me.editStrFeN_I.Text = ""
        Me.editStrFeN_I.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editStrFoN_I
        '
        Me.editStrFoN_I.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editStrFoN_I.ForeColor = System.Drawing.Color.Navy
        Me.editStrFoN_I.Location = New System.Drawing.Point(184, 48)
        Me.editStrFoN_I.Name = "editStrFoN_I"
        Me.editStrFoN_I.ReadOnly = True
        Me.editStrFoN_I.Size = New System.Drawing.Size(40, 20)
        Me.editStrFoN_I.TabIndex = 8
        Me.editStrFoN_I.Text = ""
        Me.editStrFoN_I.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editStrFer_I
        '
        Me.editStrFer_I.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editStrFer_I.ForeColor = System.Drawing.Color.Green
        Me.editStrFer_I.Location = New System.Drawing.Point(128, 48)
        Me.editStrFer_I.Name = "editStrFer_I"
        Me.editStrFer_I.ReadOnly = True
        Me.editStrFer_I.Size = New System.Drawing.Size(40, 20)
        Me.editStrFer_I.TabIndex = 7
        Me.editStrFer_I.Text = ""
        Me.editStrFer_I.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblStrFeN
        '
        Me.lblStrFeN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStrFeN.Location = New System.Drawing.Point(240, 24)
        Me.lblStrFeN.Name = "lblStrFeN"
        Me.lblStrFeN.Size = New System.Drawing.Size(40, 23)
        Me.lblStrFeN.TabIndex = 2
        Me.lblStrFeN.Text = "FeN"
        Me.lblStrFeN.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblStrFoN
        '
        Me.lblStrFoN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStrFoN.Location = New System.Drawing.Point(184, 24)
        Me.lblStrFoN.Name = "lblStrFoN"
        Me.lblStrFoN.Size = New System.Drawing.Size(40, 23)
        Me.lblStrFoN.TabIndex = 1
        Me.lblStrFoN.Text = "FoN"
        Me.lblStrFoN.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblStrFer
        '
        Me.lblStrFer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStrFer.Location = New System.Drawing.Point(128, 24)
        Me.lblStrFer.Name = "lblStrFer"
        Me.lblStrFer.Size = New System.Drawing.Size(40, 23)
        Me.lblStrFer.TabIndex = 0
        Me.lblStrFer.Text = "Fer."
        Me.lblStrFer.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblStrReperibilita
        '
        Me.lblStrReperibilita.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStrReperibilita.Location = New System.Drawing.Point(8, 96)
        Me.lblStrReperibilita.Name = "lblStrReperibilita"
        Me.lblStrReperibilita.Size = New System.Drawing.Size(100, 16)
        Me.lblStrReperibilita.TabIndex = 6
        Me.lblStrReperibilita.Text = "Reperibilità"
        Me.lblStrReperibilita.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStrGuardia
        '
        Me.lblStrGuardia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStrGuardia.Location = New System.Drawing.Point(8, 72)
        Me.lblStrGuardia.Name = "lblStrGuardia"
        Me.lblStrGuardia.Size = New System.Drawing.Size(100, 16)
        Me.lblStrGuardia.TabIndex = 5
        Me.lblStrGuardia.Text = "Guardia"
        Me.lblStrGuardia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStrIstDip
        '
        Me.lblStrIstDip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStrIstDip.Location = New System.Drawing.Point(8, 48)
        Me.lblStrIstDip.Name = "lblStrIstDip"
        Me.lblStrIstDip.Size = New System.Drawing.Size(100, 16)
        Me.lblStrIstDip.TabIndex = 4
        Me.lblStrIstDip.Text = "Istituto / Dipartim."
        Me.lblStrIstDip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'editStrMaxMensile_R
        '
        Me.editStrMaxMensile_R.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editStrMaxMensile_R.ForeColor = System.Drawing.Color.Red
        Me.editStrMaxMensile_R.Location = New System.Drawing.Point(288, 96)
        Me.editStrMaxMensile_R.Name = "editStrMaxMensile_R"
        Me.editStrMaxMensile_R.ReadOnly = True
        Me.editStrMaxMensile_R.Size = New System.Drawing.Size(40, 20)
        Me.editStrMaxMensile_R.TabIndex = 18
        Me.editStrMaxMensile_R.Text = ""
        Me.editStrMaxMensile_R.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblStrMaxAutorizzato
        '
        Me.lblStrMaxAutorizzato.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStrMaxAutorizzato.Location = New System.Drawing.Point(288, 24)
        Me.lblStrMaxAutorizzato.Name = "lblStrMaxAutorizzato"
        Me.lblStrMaxAutorizzato.Size = New System.Drawing.Size(32, 16)
        Me.lblStrMaxAutorizzato.TabIndex = 3
        Me.lblStrMaxAutorizzato.Text = "Max "
        Me.lblStrMaxAutorizzato.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'editStrMaxMensile_G
        '
        Me.editStrMaxMensile_G.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editStrMaxMensile_G.ForeColor = System.Drawing.Color.Red
        Me.editStrMaxMensile_G.Location = New System.Drawing.Point(288, 72)
        Me.editStrMaxMensile_G.Name = "editStrMaxMensile_G"
        Me.editStrMaxMensile_G.ReadOnly = True
        Me.editStrMaxMensile_G.Size = New System.Drawing.Size(40, 20)
        Me.editStrMaxMensile_G.TabIndex = 14
        Me.editStrMaxMensile_G.Text = ""
        Me.editStrMaxMensile_G.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editStrMaxMensile_I
        '
        Me.editStrMaxMensile_I.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editStrMaxMensile_I.ForeColor = System.Drawing.Color.Red
        Me.editStrMaxMensile_I.Location = New System.Drawing.Point(288, 48)
        Me.editStrMaxMensile_I.Name = "editStrMaxMensile_I"
        Me.editStrMaxMensile_I.ReadOnly = True
        Me.editStrMaxMensile_I.Size = New System.Drawing.Size(40, 20)
        Me.editStrMaxMensile_I.TabIndex = 10
        Me.editStrMaxMensile_I.Text = ""
        Me.editStrMaxMensile_I.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblStrIstDipP
        '
        Me.lblStrIstDipP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStrIstDipP.Location = New System.Drawing.Point(8, 160)
        Me.lblStrIstDipP.Name = "lblStrIstDipP"
        Me.lblStrIstDipP.Size = New System.Drawing.Size(100, 16)
        Me.lblStrIstDipP.TabIndex = 20
        Me.lblStrIstDipP.Text = "Istituto / Dipartim."
        Me.lblStrIstDipP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'editStrFeN_IP
        '
        Me.editStrFeN_IP.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editStrFeN_IP.ForeColor = System.Drawing.Color.Maroon
        Me.editStrFeN_IP.Location = New System.Drawing.Point(240, 160)
        Me.editStrFeN_IP.Name = "editStrFeN_IP"
        Me.editStrFeN_IP.ReadOnly = True
        Me.editStrFeN_IP.Size = New System.Drawing.Size(40, 20)
        Me.editStrFeN_IP.TabIndex = 23
        Me.editStrFeN_IP.Text = ""
        Me.editStrFeN_IP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editStrFer_IP
        '
        Me.editStrFer_IP.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editStrFer_IP.ForeColor = System.Drawing.Color.Green
        Me.editStrFer_IP.Location = New System.Drawing.Point(128, 160)
        Me.editStrFer_IP.Name = "editStrFer_IP"
        Me.editStrFer_IP.ReadOnly = True
        Me.editStrFer_IP.Size = New System.Drawing.Size(40, 20)
        Me.editStrFer_IP.TabIndex = 21
        Me.editStrFer_IP.Text = ""
        Me.editStrFer_IP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editStrFoN_IP
        '
        Me.editStrFoN_IP.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editStrFoN_IP.ForeColor = System.Drawing.Color.Navy
        Me.editStrFoN_IP.Location = New System.Drawing.Point(184, 160)
        Me.editStrFoN_IP.Name = "editStrFoN_IP"
        Me.editStrFoN_IP.ReadOnly = True
        Me.editStrFoN_IP.Size = New System.Drawing.Size(40, 20)
        Me.editStrFoN_IP.TabIndex = 22
        Me.editStrFoN_IP.Text = ""
        Me.editStrFoN_IP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblStrReperibilitaP
        '
        Me.lblStrReperibilitaP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStrReperibilitaP.Location = New System.Drawing.Point(8, 208)
        Me.lblStrReperibilitaP.Name = "lblStrReperibilitaP"
        Me.lblStrReperibilitaP.Size = New System.Drawing.Size(100, 16)
        Me.lblStrReperibilitaP.TabIndex = 28
        Me.lblStrReperibilitaP.Text = "Reperibilità"
        Me.lblStrReperibilitaP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStrGuardiaP
        '
        Me.lblStrGuardiaP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStrGuardiaP.Location = New System.Drawing.Point(8, 184)
        Me.lblStrGuardiaP.Name = "lblStrGuardiaP"
        Me.lblStrGuardiaP.Size = New System.Drawing.Size(100, 16)
        Me.lblStrGuardiaP.TabIndex = 24
        Me.lblStrGuardiaP.Text = "Guardia"
        Me.lblStrGuardiaP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'editStrFer_GP
        '
        Me.editStrFer_GP.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editStrFer_GP.ForeColor = System.Drawing.Color.Green
        Me.editStrFer_GP.Location = New System.Drawing.Point(128, 184)
        Me.editStrFer_GP.Name = "editStrFer_GP"
        Me.editStrFer_GP.ReadOnly = True
        Me.editStrFer_GP.Size = New System.Drawing.Size(40, 20)
        Me.editStrFer_GP.TabIndex = 25
        Me.editStrFer_GP.Text = ""
        Me.editStrFer_GP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editStrFeN_RP
        '
        Me.editStrFeN_RP.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editStrFeN_RP.ForeColor = System.Drawing.Color.Maroon
        Me.editStrFeN_RP.Location = New System.Drawing.Point(240, 208)
        Me.editStrFeN_RP.Name = "editStrFeN_RP"
        Me.editStrFeN_RP.ReadOnly = True
        Me.editStrFeN_RP.Size = New System.Drawing.Size(40, 20)
        Me.editStrFeN_RP.TabIndex = 31
        Me.editStrFeN_RP.Text = ""
        Me.editStrFeN_RP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editStrFoN_RP
        '
        Me.editStrFoN_RP.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editStrFoN_RP.ForeColor = System.Drawing.Color.Navy
        Me.editStrFoN_RP.Location = New System.Drawing.Point(184, 208)
        Me.editStrFoN_RP.Name = "editStrFoN_RP"
        Me.editStrFoN_RP.ReadOnly = True
        Me.editStrFoN_RP.Size = New System.Drawing.Size(40, 20)
        Me.editStrFoN_RP.TabIndex = 30
        Me.editStrFoN_RP.Text = ""
        Me.editStrFoN_RP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editStrFer_RP
        '
        Me.editStrFer_RP.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editStrFer_RP.ForeColor = System.Drawing.Color.Green
        Me.editStrFer_RP.Location = New System.Drawing.Point(128, 208)
        Me.editStrFer_RP.Name = "editStrFer_RP"
        Me.editStrFer_RP.ReadOnly = True
        Me.editStrFer_RP.Size = New System.Drawing.Size(40, 20)
        Me.editStrFer_RP.TabIndex = 29
        Me.editStrFer_RP.Text = ""
        Me.editStrFer_RP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editStrFeN_GP
        '
        Me.editStrFeN_GP.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editStrFeN_GP.ForeColor = System.Drawing.Color.Maroon
        Me.editStrFeN_GP.Location = New System.Drawing.Point(240, 184)
        Me.editStrFeN_GP.Name = "editStrFeN_GP"
        Me.editStrFeN_GP.ReadOnly = True
        Me.editStrFeN_GP.Size = New System.Drawing.Size(40, 20)
        Me.editStrFeN_GP.TabIndex = 27
        Me.editStrFeN_GP.Text = ""
        Me.editStrFeN_GP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editStrFoN_GP
        '
        Me.editStrFoN_GP.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editStrFoN_GP.ForeColor = System.Drawing.Color.Navy
        Me.editStrFoN_GP.Location = New System.Drawing.Point(184, 184)
        Me.editStrFoN_GP.Name = "editStrFoN_GP"
        Me.editStrFoN_GP.ReadOnly = True
        Me.editStrFoN_GP.Size = New System.Drawing.Size(40, 20)
        Me.editStrFoN_GP.TabIndex = 26
        Me.editStrFoN_GP.Text = ""
        Me.editStrFoN_GP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(128, 136)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 8)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'TabIndennita
        '
        Me.TabIndennita.Controls.Add(Me.lblTurnetti)
        Me.TabIndennita.Controls.Add(Me.editTurnetti)
        Me.TabIndennita.Controls.Add(Me.lblReperibilita)
        Me.TabIndennita.Controls.Add(Me.editReperibilita)
        Me.TabIndennita.Controls.Add(Me.lblNotti)
        Me.TabIndennita.Controls.Add(Me.editNotti)
        Me.TabIndennita.Controls.Add(Me.gbIndennita_Altre)
        Me.TabIndennita.Controls.Add(Me.gbIndennita_SalarioAccessorio)
        Me.TabIndennita.Controls.Add(Me.gbIndennita_Art44)
        Me.TabIndennita.Location = New System.Drawing.Point(4, 22)
        Me.TabIndennita.Name = "TabIndennita"
        Me.TabIndennita.Size = New System.Drawing.Size(712, 318)
        Me.TabIndennita.TabIndex = 1
        Me.TabIndennita.Text = "Indennità"
        '
        'lblTurnetti
        '
        Me.lblTurnetti.Location = New System.Drawing.Point(392, 192)
        Me.lblTurnetti.Name = "lblTurnetti"
        Me.lblTurnetti.Size = New System.Drawing.Size(64, 16)
        Me.lblTurnetti.TabIndex = 7
        Me.lblTurnetti.Text = "Turnetti"
        '
        'editTurnetti
        '
        Me.editTurnetti.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editTurnetti.ForeColor = System.Drawing.Color.Green
        Me.editTurnetti.Location = New System.Drawing.Point(456, 192)
        Me.editTurnetti.Name = "editTurnetti"
        Me.editTurnetti.ReadOnly = True
        Me.editTurnetti.Size = New System.Drawing.Size(40, 20)
        Me.editTurnetti.TabIndex = 8
        Me.editTurnetti.Text = ""
        Me.editTurnetti.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblReperibilita
        '
        Me.lblReperibilita.Location = New System.Drawing.Point(392, 160)
        Me.lblReperibilita.Name = "lblReperibilita"
        Me.lblReperibilita.Size = New System.Drawing.Size(64, 16)
        Me.lblReperibilita.TabIndex = 5
        Me.lblReperibilita.Text = "Reperibilità"
        '
        'editReperibilita
        '
        Me.editReperibilita.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editReperibilita.ForeColor = System.Drawing.Color.Green
        Me.editReperibilita.Location = New System.Drawing.Point(456, 160)
        Me.editReperibilita.Name = "editReperibilita"
        Me.editReperibilita.ReadOnly = True
        Me.editReperibilita.Size = New System.Drawing.Size(40, 20)
        Me.editReperibilita.TabIndex = 6
        Me.editReperibilita.Text = ""
        Me.editReperibilita.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNotti
        '
        Me.lblNotti.Location = New System.Drawing.Point(392, 128)
        Me.lblNotti.Name = "lblNotti"
        Me.lblNotti.Size = New System.Drawing.Size(64, 16)
        Me.lblNotti.TabIndex = 3
        Me.lblNotti.Text = "Notti"
        '
        'editNotti
        '
        Me.editNotti.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editNotti.ForeColor = System.Drawing.Color.Green
        Me.editNotti.Location = New System.Drawing.Point(456, 128)
        Me.editNotti.Name = "editNotti"
        Me.editNotti.ReadOnly = True
        Me.editNotti.Size = New System.Drawing.Size(40, 20)
        Me.editNotti.TabIndex = 4
        Me.editNotti.Text = ""
        Me.editNotti.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'gbIndennita_Altre
        '
        Me.gbIndennita_Altre.Controls.Add(Me.lblGettoni)
        Me.gbIndennita_Altre.Controls.Add(Me.editGettoni)
        Me.gbIndennita_Altre.Controls.Add(Me.lblPomeriggio)
        Me.gbIndennita_Altre.Controls.Add(Me.lblInc)
        Me.gbIndennita_Altre.Controls.Add(Me.lblBP)
        Me.gbIndennita_Altre.Controls.Add(Me.editBuoniPasto)
        Me.gbIndennita_Altre.Controls.Add(Me.editIncentivi)
        Me.gbIndennita_Altre.Controls.Add(Me.editPomeriggi)
        Me.gbIndennita_Altre.Controls.Add(Me.lblRG)
        Me.gbIndennita_Altre.Controls.Add(Me.lblIndMec)
        Me.gbIndennita_Altre.Controls.Add(Me.editIndMec)
        Me.gbIndennita_Altre.Controls.Add(Me.editRG)
        Me.gbIndennita_Altre.ForeColor = System.Drawing.Color.Maroon
        Me.gbIndennita_Altre.Location = New System.Drawing.Point(384, 8)
        Me.gbIndennita_Altre.Name = "gbIndennita_Altre"
        Me.gbIndennita_Altre.Size = New System.Drawing.Size(280, 88)
        Me.gbIndennita_Altre.TabIndex = 2
        Me.gbIndennita_Altre.TabStop = False
        Me.gbIndennita_Altre.Text = "Altre"
        '
        'lblGettoni
        '
        Me.lblGettoni.Location = New System.Drawing.Point(152, 24)
        Me.lblGettoni.Name = "lblGettoni"
        Me.lblGettoni.Size = New System.Drawing.Size(64, 23)
        Me.lblGettoni.TabIndex = 4
        Me.lblGettoni.Text = "Gettoni"
        '
        'editGettoni
        '
        Me.editGettoni.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editGettoni.ForeColor = System.Drawing.Color.Green
        Me.editGettoni.Location = New System.Drawing.Point(216, 24)
        Me.editGettoni.Name = "editGettoni"
        Me.editGettoni.ReadOnly = True
        Me.editGettoni.Size = New System.Drawing.Size(40, 20)
        Me.editGettoni.TabIndex = 5
        Me.editGettoni.Text = ""
        Me.editGettoni.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPomeriggio
        '
        Me.lblPomeriggio.Location = New System.Drawing.Point(152, 56)
        Me.lblPomeriggio.Name = "lblPomeriggio"
        Me.lblPomeriggio.Size = New System.Drawing.Size(64, 23)
        Me.lblPomeriggio.TabIndex = 10
        Me.lblPomeriggio.Text = "Pomeriggi"
        '
        'lblInc
        '
        Me.lblInc.Location = New System.Drawing.Point(80, 56)
        Me.lblInc.Name = "lblInc"
        Me.lblInc.Size = New System.Drawing.Size(24, 23)
        Me.lblInc.TabIndex = 8
        Me.lblInc.Text = "Inc."
        '
        'lblBP
        '
        Me.lblBP.Location = New System.Drawing.Point(8, 56)
        Me.lblBP.Name = "lblBP"
        Me.lblBP.Size = New System.Drawing.Size(24, 23)
        Me.lblBP.TabIndex = 6
        Me.lblBP.Text = "B.P."
        '
        'editBuoniPasto
        '
        Me.editBuoniPasto.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editBuoniPasto.ForeColor = System.Drawing.Color.Green
        Me.editBuoniPasto.Location = New System.Drawing.Point(32, 56)
        Me.editBuoniPasto.Name = "editBuoniPasto"
        Me.editBuoniPasto.ReadOnly = True
        Me.editBuoniPasto.Size = New System.Drawing.Size(40, 20)
        Me.editBuoniPasto.TabIndex = 7
        Me.editBuoniPasto.Text = ""
        Me.editBuoniPasto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editIncentivi
        '
        Me.editIncentivi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editIncentivi.ForeColor = System.Drawing.Color.Green
        Me.editIncentivi.Location = New System.Drawing.Point(104, 56)
        Me.editIncentivi.Name = "editIncentivi"
        Me.editIncentivi.ReadOnly = True
        Me.editIncentivi.Size = New System.Drawing.Size(40, 20)
        Me.editIncentivi.TabIndex = 9
        Me.editIncentivi.Text = ""
        Me.editIncentivi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editPomeriggi
        '
        Me.editPomeriggi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editPomeriggi.ForeColor = System.Drawing.Color.Green
        Me.editPomeriggi.Location = New System.Drawing.Point(216, 56)
        Me.editPomeriggi.Name = "editPomeriggi"
        Me.editPomeriggi.ReadOnly = True
        Me.editPomeriggi.Size = New System.Drawing.Size(40, 20)
        Me.editPomeriggi.TabIndex = 11
        Me.editPomeriggi.Text = ""
        Me.editPomeriggi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRG
        '
        Me.lblRG.Location = New System.Drawing.Point(80, 24)
        Me.lblRG.Name = "lblRG"
        Me.lblRG.Size = New System.Drawing.Size(24, 23)
        Me.lblRG.TabIndex = 2
        Me.lblRG.Text = "R.G."
        '
        'lblIndMec
        '
        Me.lblIndMec.Location = New System.Drawing.Point(8, 24)
        Me.lblIndMec.Name = "lblIndMec"
        Me.lblIndMec.Size = New System.Drawing.Size(24, 23)
        Me.lblIndMec.TabIndex = 0
        Me.lblIndMec.Text = "I.M."
        '
        'editIndMec
        '
        Me.editIndMec.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editIndMec.ForeColor = System.Drawing.Color.Green
        Me.editIndMec.Location = New System.Drawing.Point(32, 24)
        Me.editIndMec.Name = "editIndMec"
        Me.editIndMec.ReadOnly = True
        Me.editIndMec.Size = New System.Drawing.Size(40, 20)
        Me.editIndMec.TabIndex = 1
        Me.editIndMec.Text = ""
        Me.editIndMec.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editRG
        '
        Me.editRG.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editRG.ForeColor = System.Drawing.Color.Green
        Me.editRG.Location = New System.Drawing.Point(104, 24)
        Me.editRG.Name = "editRG"
        Me.editRG.ReadOnly = True
        Me.editRG.Size = New System.Drawing.Size(40, 20)
        Me.editRG.TabIndex = 3
        Me.editRG.Text = ""
        Me.editRG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'gbIndennita_SalarioAccessorio
        '
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.lblCCoT5_50)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.editCCoT5_50)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.lblCCoT5_75)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.editCCoT5_75)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.lblCCoT5_100)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.lblCCoT5)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.lblCCoTP)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.lblCCo2)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.lblCCoTA)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.editCCoTA)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.editCCo2)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.editCCoTP)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.editCCoT5)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.editCCoT5_100)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.lblCCo1c)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.lblCCo1b)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.lblCCo1)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.lblCCo4)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.lblB)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.editB)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.editCCo4)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.editCCo1)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.editCCo1b)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.editCCo1c)
        Me.gbIndennita_SalarioAccessorio.ForeColor = System.Drawing.Color.Maroon
        Me.gbIndennita_SalarioAccessorio.Location = New System.Drawing.Point(8, 104)
        Me.gbIndennita_SalarioAccessorio.Name = "gbIndennita_SalarioAccessorio"
        Me.gbIndennita_SalarioAccessorio.Size = New System.Drawing.Size(368, 168)
        Me.gbIndennita_SalarioAccessorio.TabIndex = 1
        Me.gbIndennita_SalarioAccessorio.TabStop = False
        Me.gbIndennita_SalarioAccessorio.Text = "Salario accessorio"
        '
        'lblCCoT5_50
        '
        Me.lblCCoT5_50.Location = New System.Drawing.Point(224, 128)
        Me.lblCCoT5_50.Name = "lblCCoT5_50"
        Me.lblCCoT5_50.Size = New System.Drawing.Size(64, 23)
        Me.lblCCoT5_50.TabIndex = 22
        Me.lblCCoT5_50.Text = "§ al - 50%"
        '
        'editCCoT5_50
        '
        Me.editCCoT5_50.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editCCoT5_50.ForeColor = System.Drawing.Color.Green
        Me.editCCoT5_50.Location = New System.Drawing.Point(288, 128)
        Me.editCCoT5_50.Name = "editCCoT5_50"
        Me.editCCoT5_50.ReadOnly = True
        Me.editCCoT5_50.Size = New System.Drawing.Size(40, 20)
        Me.editCCoT5_50.TabIndex = 23
        Me.editCCoT5_50.Text = ""
        Me.editCCoT5_50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCCoT5_75
        '
        Me.lblCCoT5_75.Location = New System.Drawing.Point(224, 104)
        Me.lblCCoT5_75.Name = "lblCCoT5_75"
        Me.lblCCoT5_75.Size = New System.Drawing.Size(64, 23)
        Me.lblCCoT5_75.TabIndex = 20
        Me.lblCCoT5_75.Text = "§ al - 25%"
        '
        'editCCoT5_75
        '
        Me.editCCoT5_75.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editCCoT5_75.ForeColor = System.Drawing.Color.Green
        Me.editCCoT5_75.Location = New System.Drawing.Point(288, 104)
        Me.editCCoT5_75.Name = "editCCoT5_75"
        Me.editCCoT5_75.ReadOnly = True
        Me.editCCoT5_75.Size = New System.Drawing.Size(40, 20)
        Me.editCCoT5_75.TabIndex = 21
        Me.editCCoT5_75.Text = ""
        Me.editCCoT5_75.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCCoT5_100
        '
        Me.lblCCoT5_100.Location = New System.Drawing.Point(224, 80)
        Me.lblCCoT5_100.Name = "lblCCoT5_100"
        Me.lblCCoT5_100.Size = New System.Drawing.Size(64, 23)
        Me.lblCCoT5_100.TabIndex = 18
        Me.lblCCoT5_100.Text = "§ al 100%"
        '
        'lblCCoT5
        '
        Me.lblCCoT5.Location = New System.Drawing.Point(224, 56)
        Me.lblCCoT5.Name = "lblCCoT5"
        Me.lblCCoT5.Size = New System.Drawing.Size(64, 23)
        Me.lblCCoT5.TabIndex = 16
        Me.lblCCoT5.Text = "§ totali"
        '
        'lblCCoTP
        '
        Me.lblCCoTP.Location = New System.Drawing.Point(152, 56)
        Me.lblCCoTP.Name = "lblCCoTP"
        Me.lblCCoTP.Size = New System.Drawing.Size(24, 23)
        Me.lblCCoTP.TabIndex = 14
        Me.lblCCoTP.Text = "#"
        '
        'lblCCo2
        '
        Me.lblCCo2.Location = New System.Drawing.Point(80, 56)
        Me.lblCCo2.Name = "lblCCo2"
        Me.lblCCo2.Size = New System.Drawing.Size(24, 23)
        Me.lblCCo2.TabIndex = 12
        Me.lblCCo2.Text = "2"
        '
        'lblCCoTA
        '
        Me.lblCCoTA.Location = New System.Drawing.Point(8, 56)
        Me.lblCCoTA.Name = "lblCCoTA"
        Me.lblCCoTA.Size = New System.Drawing.Size(24, 23)
        Me.lblCCoTA.TabIndex = 10
        Me.lblCCoTA.Text = "*"
        '
        'editCCoTA
        '
        Me.editCCoTA.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editCCoTA.ForeColor = System.Drawing.Color.Green
        Me.editCCoTA.Location = New System.Drawing.Point(32, 56)
        Me.editCCoTA.Name = "editCCoTA"
        Me.editCCoTA.ReadOnly = True
        Me.editCCoTA.Size = New System.Drawing.Size(40, 20)
        Me.editCCoTA.TabIndex = 11
        Me.editCCoTA.Text = ""
        Me.editCCoTA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editCCo2
        '
        Me.editCCo2.BackColor = System.Drawing.SystemColors.InactiveBorder
    End Sub

#End Region

End Class
