Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class FrmDipStrIndMensili
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        '
        'Label20
        '
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(24, 23)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "B"
        '
        'nudB
        '
        Me.nudB.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudB.ForeColor = System.Drawing.Color.Green
        Me.nudB.Location = New System.Drawing.Point(32, 24)
        Me.nudB.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudB.Name = "nudB"
        Me.nudB.Size = New System.Drawing.Size(40, 20)
        Me.nudB.TabIndex = 1
        '
        'nudCCo4
        '
        Me.nudCCo4.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudCCo4.ForeColor = System.Drawing.Color.Green
        Me.nudCCo4.Location = New System.Drawing.Point(104, 24)
        Me.nudCCo4.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCCo4.Name = "nudCCo4"
        Me.nudCCo4.Size = New System.Drawing.Size(40, 20)
        Me.nudCCo4.TabIndex = 3
        '
        'nudCCo1
        '
        Me.nudCCo1.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudCCo1.ForeColor = System.Drawing.Color.Green
        Me.nudCCo1.Location = New System.Drawing.Point(176, 24)
        Me.nudCCo1.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudCCo1.Name = "nudCCo1"
        Me.nudCCo1.Size = New System.Drawing.Size(40, 20)
        Me.nudCCo1.TabIndex = 5
        '
        'nudCCo1b
        '
        Me.nudCCo1b.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudCCo1b.ForeColor = System.Drawing.Color.Green
        Me.nudCCo1b.Location = New System.Drawing.Point(248, 24)
        Me.nudCCo1b.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudCCo1b.Name = "nudCCo1b"
        Me.nudCCo1b.Size = New System.Drawing.Size(40, 20)
        Me.nudCCo1b.TabIndex = 7
        '
        'nudCCo1c
        '
        Me.nudCCo1c.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudCCo1c.ForeColor = System.Drawing.Color.Green
        Me.nudCCo1c.Location = New System.Drawing.Point(320, 24)
        Me.nudCCo1c.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudCCo1c.Name = "nudCCo1c"
        Me.nudCCo1c.Size = New System.Drawing.Size(40, 20)
        Me.nudCCo1c.TabIndex = 9
        '
        'nudCCoTA
        '
        Me.nudCCoTA.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudCCoTA.ForeColor = System.Drawing.Color.Green
        Me.nudCCoTA.Location = New System.Drawing.Point(32, 56)
        Me.nudCCoTA.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudCCoTA.Name = "nudCCoTA"
        Me.nudCCoTA.Size = New System.Drawing.Size(40, 20)
        Me.nudCCoTA.TabIndex = 11
        '
        'nudCCo2
        '
        Me.nudCCo2.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudCCo2.ForeColor = System.Drawing.Color.Green
        Me.nudCCo2.Location = New System.Drawing.Point(104, 56)
        Me.nudCCo2.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudCCo2.Name = "nudCCo2"
        Me.nudCCo2.Size = New System.Drawing.Size(40, 20)
        Me.nudCCo2.TabIndex = 13
        '
        'nudCCoTP
        '
        Me.nudCCoTP.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudCCoTP.ForeColor = System.Drawing.Color.Green
        Me.nudCCoTP.Location = New System.Drawing.Point(176, 56)
        Me.nudCCoTP.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudCCoTP.Name = "nudCCoTP"
        Me.nudCCoTP.Size = New System.Drawing.Size(40, 20)
        Me.nudCCoTP.TabIndex = 15
        '
        'nudCCoT5_100
        '
        Me.nudCCoT5_100.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudCCoT5_100.ForeColor = System.Drawing.Color.Green
        Me.nudCCoT5_100.Location = New System.Drawing.Point(72, 88)
        Me.nudCCoT5_100.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudCCoT5_100.Name = "nudCCoT5_100"
        Me.nudCCoT5_100.Size = New System.Drawing.Size(40, 20)
        Me.nudCCoT5_100.TabIndex = 19
        '
        'nudCCoT5_75
        '
        Me.nudCCoT5_75.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudCCoT5_75.ForeColor = System.Drawing.Color.Green
        Me.nudCCoT5_75.Location = New System.Drawing.Point(216, 88)
        Me.nudCCoT5_75.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudCCoT5_75.Name = "nudCCoT5_75"
        Me.nudCCoT5_75.Size = New System.Drawing.Size(40, 20)
        Me.nudCCoT5_75.TabIndex = 21
        '
        'nudCCoT5_50
        '
        Me.nudCCoT5_50.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudCCoT5_50.ForeColor = System.Drawing.Color.Green
        Me.nudCCoT5_50.Location = New System.Drawing.Point(352, 88)
        Me.nudCCoT5_50.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudCCoT5_50.Name = "nudCCoT5_50"
        Me.nudCCoT5_50.Size = New System.Drawing.Size(40, 20)
        Me.nudCCoT5_50.TabIndex = 23
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.nudArt44_Co3)
        Me.GroupBox3.Controls.Add(Me.nudArt44_Co4)
        Me.GroupBox3.Controls.Add(Me.nudArt44_Co5)
        Me.GroupBox3.Controls.Add(Me.nudArt44_Co6ab)
        Me.GroupBox3.Controls.Add(Me.nudArt44_Co6c)
        Me.GroupBox3.Controls.Add(Me.nudArt44_Co7)
        Me.GroupBox3.Controls.Add(Me.nudArt44_Co8)
        Me.GroupBox3.Controls.Add(Me.nudArt44_Co11)
        Me.GroupBox3.Controls.Add(Me.nudArt44_Co12a)
        Me.GroupBox3.Controls.Add(Me.nudArt44_Co12b)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox3.Location = New System.Drawing.Point(292, 11)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(408, 88)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Art.44"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(296, 57)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(24, 23)
        Me.Label21.TabIndex = 18
        Me.Label21.Text = "12b"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(224, 57)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(24, 23)
        Me.Label22.TabIndex = 16
        Me.Label22.Text = "12a"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(152, 57)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(24, 23)
        Me.Label23.TabIndex = 14
        Me.Label23.Text = "11"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(80, 57)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(24, 23)
        Me.Label24.TabIndex = 12
        Me.Label24.Text = "8"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(8, 57)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(24, 23)
        Me.Label25.TabIndex = 10
        Me.Label25.Text = "7"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(296, 24)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(24, 23)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "6c"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(224, 24)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(24, 23)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "6ab"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(152, 24)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(24, 23)
        Me.Label28.TabIndex = 4
        Me.Label28.Text = "5"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(80, 24)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(24, 23)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "4"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(8, 24)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(24, 23)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "3"
        '
        'nudArt44_Co3
        '
        Me.nudArt44_Co3.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudArt44_Co3.ForeColor = System.Drawing.Color.Green
        Me.nudArt44_Co3.Location = New System.Drawing.Point(32, 24)
        Me.nudArt44_Co3.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudArt44_Co3.Name = "nudArt44_Co3"
        Me.nudArt44_Co3.Size = New System.Drawing.Size(40, 20)
        Me.nudArt44_Co3.TabIndex = 1
        '
        'nudArt44_Co4
        '
        Me.nudArt44_Co4.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudArt44_Co4.ForeColor = System.Drawing.Color.Green
        Me.nudArt44_Co4.Location = New System.Drawing.Point(104, 24)
        Me.nudArt44_Co4.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudArt44_Co4.Name = "nudArt44_Co4"
        Me.nudArt44_Co4.Size = New System.Drawing.Size(40, 20)
        Me.nudArt44_Co4.TabIndex = 3
        '
        'nudArt44_Co5
        '
        Me.nudArt44_Co5.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudArt44_Co5.ForeColor = System.Drawing.Color.Green
        Me.nudArt44_Co5.Location = New System.Drawing.Point(176, 24)
        Me.nudArt44_Co5.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudArt44_Co5.Name = "nudArt44_Co5"
        Me.nudArt44_Co5.Size = New System.Drawing.Size(40, 20)
        Me.nudArt44_Co5.TabIndex = 5
        '
        'nudArt44_Co6ab
        '
        Me.nudArt44_Co6ab.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudArt44_Co6ab.ForeColor = System.Drawing.Color.Green
        Me.nudArt44_Co6ab.Location = New System.Drawing.Point(248, 24)
        Me.nudArt44_Co6ab.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudArt44_Co6ab.Name = "nudArt44_Co6ab"
        Me.nudArt44_Co6ab.Size = New System.Drawing.Size(40, 20)
        Me.nudArt44_Co6ab.TabIndex = 7
        '
        'nudArt44_Co6c
        '
        Me.nudArt44_Co6c.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudArt44_Co6c.ForeColor = System.Drawing.Color.Green
        Me.nudArt44_Co6c.Location = New System.Drawing.Point(320, 24)
        Me.nudArt44_Co6c.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudArt44_Co6c.Name = "nudArt44_Co6c"
        Me.nudArt44_Co6c.Size = New System.Drawing.Size(40, 20)
        Me.nudArt44_Co6c.TabIndex = 9
        '
        'nudArt44_Co7
        '
        Me.nudArt44_Co7.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudArt44_Co7.ForeColor = System.Drawing.Color.Green
        Me.nudArt44_Co7.Location = New System.Drawing.Point(32, 56)
        Me.nudArt44_Co7.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudArt44_Co7.Name = "nudArt44_Co7"
        Me.nudArt44_Co7.Size = New System.Drawing.Size(40, 20)
        Me.nudArt44_Co7.TabIndex = 11
        '
        'nudArt44_Co8
        '
        Me.nudArt44_Co8.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudArt44_Co8.ForeColor = System.Drawing.Color.Green
        Me.nudArt44_Co8.Location = New System.Drawing.Point(104, 56)
        Me.nudArt44_Co8.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudArt44_Co8.Name = "nudArt44_Co8"
        Me.nudArt44_Co8.Size = New System.Drawing.Size(40, 20)
        Me.nudArt44_Co8.TabIndex = 13
        '
        'nudArt44_Co11
        '
        Me.nudArt44_Co11.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudArt44_Co11.ForeColor = System.Drawing.Color.Green
        Me.nudArt44_Co11.Increment = New Decimal(New Integer() {8, 0, 0, 0})
        Me.nudArt44_Co11.Location = New System.Drawing.Point(176, 56)
        Me.nudArt44_Co11.Maximum = New Decimal(New Integer() {96, 0, 0, 0})
        Me.nudArt44_Co11.Minimum = New Decimal(New Integer() {96, 0, 0, -2147483648})
        Me.nudArt44_Co11.Name = "nudArt44_Co11"
        Me.nudArt44_Co11.Size = New System.Drawing.Size(40, 20)
        Me.nudArt44_Co11.TabIndex = 15
        '
        'nudArt44_Co12a
        '
        Me.nudArt44_Co12a.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudArt44_Co12a.ForeColor = System.Drawing.Color.Green
        Me.nudArt44_Co12a.Location = New System.Drawing.Point(248, 56)
        Me.nudArt44_Co12a.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudArt44_Co12a.Name = "nudArt44_Co12a"
        Me.nudArt44_Co12a.Size = New System.Drawing.Size(40, 20)
        Me.nudArt44_Co12a.TabIndex = 17
        '
        'nudArt44_Co12b
        '
        Me.nudArt44_Co12b.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudArt44_Co12b.ForeColor = System.Drawing.Color.Green
        Me.nudArt44_Co12b.Location = New System.Drawing.Point(320, 56)
        Me.nudArt44_Co12b.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudArt44_Co12b.Name = "nudArt44_Co12b"
        Me.nudArt44_Co12b.Size = New System.Drawing.Size(40, 20)
        Me.nudArt44_Co12b.TabIndex = 19
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox9.Controls.Add(Me.Label31)
        Me.GroupBox9.Controls.Add(Me.Label32)
        Me.GroupBox9.Controls.Add(Me.Label33)
        Me.GroupBox9.Controls.Add(Me.Label34)
        Me.GroupBox9.Controls.Add(Me.Label35)
        Me.GroupBox9.Controls.Add(Me.Label36)
        Me.GroupBox9.Controls.Add(Me.nudStrFeN_RP)
        Me.GroupBox9.Controls.Add(Me.nudStrFer_GP)
        Me.GroupBox9.Controls.Add(Me.nudStrFoN_RP)
        Me.GroupBox9.Controls.Add(Me.nudStrFer_RP)
        Me.GroupBox9.Controls.Add(Me.nudStrFeN_GP)
        Me.GroupBox9.Controls.Add(Me.nudStrFoN_GP)
        Me.GroupBox9.Controls.Add(Me.nudStrFoN_IP)
        Me.GroupBox9.Controls.Add(Me.nudStrFeN_IP)
        Me.GroupBox9.Controls.Add(Me.nudStrFer_IP)
        Me.GroupBox9.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox9.Location = New System.Drawing.Point(12, 11)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(272, 128)
        Me.GroupBox9.TabIndex = 10
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Straordinari"
        '
        'Label31
        '
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(224, 24)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(40, 23)
        Me.Label31.TabIndex = 2
        Me.Label31.Text = "FeN"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label32
        '
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(168, 24)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(40, 23)
        Me.Label32.TabIndex = 1
        Me.Label32.Text = "FoN"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label33
        '
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(112, 24)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(40, 23)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "Fer."
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label34
        '
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(8, 96)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(100, 16)
        Me.Label34.TabIndex = 5
        Me.Label34.Text = "Reperibilità"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(8, 72)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(100, 16)
        Me.Label35.TabIndex = 4
        Me.Label35.Text = "Guardia"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(8, 48)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(100, 16)
        Me.Label36.TabIndex = 3
        Me.Label36.Text = "Istituto / Dipartim."
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudStrFeN_RP
        '
        Me.nudStrFeN_RP.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudStrFeN_RP.ForeColor = System.Drawing.Color.Green
        Me.nudStrFeN_RP.Location = New System.Drawing.Point(224, 96)
        Me.nudStrFeN_RP.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudStrFeN_RP.Name = "nudStrFeN_RP"
        Me.nudStrFeN_RP.Size = New System.Drawing.Size(40, 20)
        Me.nudStrFeN_RP.TabIndex = 14
        '
        'nudStrFer_GP
        '
        Me.nudStrFer_GP.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudStrFer_GP.ForeColor = System.Drawing.Color.Green
        Me.nudStrFer_GP.Location = New System.Drawing.Point(112, 72)
        Me.nudStrFer_GP.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudStrFer_GP.Name = "nudStrFer_GP"
        Me.nudStrFer_GP.Size = New System.Drawing.Size(40, 20)
        Me.nudStrFer_GP.TabIndex = 9
        '
        'nudStrFoN_RP
        '
        Me.nudStrFoN_RP.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudStrFoN_RP.ForeColor = System.Drawing.Color.Green
        Me.nudStrFoN_RP.Location = New System.Drawing.Point(168, 96)
        Me.nudStrFoN_RP.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudStrFoN_RP.Name = "nudStrFoN_RP"
        Me.nudStrFoN_RP.Size = New System.Drawing.Size(40, 20)
        Me.nudStrFoN_RP.TabIndex = 13
        '
        'nudStrFer_RP
        '
        Me.nudStrFer_RP.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudStrFer_RP.ForeColor = System.Drawing.Color.Green
        Me.nudStrFer_RP.Location = New System.Drawing.Point(112, 96)
        Me.nudStrFer_RP.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudStrFer_RP.Name = "nudStrFer_RP"
        Me.nudStrFer_RP.Size = New System.Drawing.Size(40, 20)
        Me.nudStrFer_RP.TabIndex = 12
        '
        'nudStrFeN_GP
        '
        Me.nudStrFeN_GP.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudStrFeN_GP.ForeColor = System.Drawing.Color.Green
        Me.nudStrFeN_GP.Location = New System.Drawing.Point(224, 72)
        Me.nudStrFeN_GP.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudStrFeN_GP.Name = "nudStrFeN_GP"
        Me.nudStrFeN_GP.Size = New System.Drawing.Size(40, 20)
        Me.nudStrFeN_GP.TabIndex = 11
        '
        'nudStrFoN_GP
        '
        Me.nudStrFoN_GP.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudStrFoN_GP.ForeColor = System.Drawing.Color.Green
        Me.nudStrFoN_GP.Location = New System.Drawing.Point(168, 72)
        Me.nudStrFoN_GP.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudStrFoN_GP.Name = "nudStrFoN_GP"
        Me.nudStrFoN_GP.Size = New System.Drawing.Size(40, 20)
        Me.nudStrFoN_GP.TabIndex = 10
        '
        'nudStrFoN_IP
        '
        Me.nudStrFoN_IP.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudStrFoN_IP.ForeColor = System.Drawing.Color.Green
        Me.nudStrFoN_IP.Location = New System.Drawing.Point(168, 48)
        Me.nudStrFoN_IP.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudStrFoN_IP.Name = "nudStrFoN_IP"
        Me.nudStrFoN_IP.Size = New System.Drawing.Size(40, 20)
        Me.nudStrFoN_IP.TabIndex = 7
        '
        'nudStrFeN_IP
        '
        Me.nudStrFeN_IP.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudStrFeN_IP.ForeColor = System.Drawing.Color.Green
        Me.nudStrFeN_IP.Location = New System.Drawing.Point(224, 48)
        Me.nudStrFeN_IP.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudStrFeN_IP.Name = "nudStrFeN_IP"
        Me.nudStrFeN_IP.Size = New System.Drawing.Size(40, 20)
        Me.nudStrFeN_IP.TabIndex = 8
        '
        'nudStrFer_IP
        '
        Me.nudStrFer_IP.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudStrFer_IP.ForeColor = System.Drawing.Color.Green
        Me.nudStrFer_IP.Location = New System.Drawing.Point(112, 48)
        Me.nudStrFer_IP.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudStrFer_IP.Name = "nudStrFer_IP"
        Me.nudStrFer_IP.Size = New System.Drawing.Size(40, 20)
        Me.nudStrFer_IP.TabIndex = 6
        '
        'daD_Straordinario
        '
        Me.daD_Straordinario.SelectCommand = Me.OleDbSelectCommand1
        Me.daD_Straordinario.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_Straordinario", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Anno", "Anno"), New System.Data.Common.DataColumnMapping("Art44_Co11", "Art44_Co11"), New System.Data.Common.DataColumnMapping("Art44_Co12a", "Art44_Co12a"), New System.Data.Common.DataColumnMapping("Art44_Co12b", "Art44_Co12b"), New System.Data.Common.DataColumnMapping("Art44_Co3", "Art44_Co3"), New System.Data.Common.DataColumnMapping("Art44_Co4", "Art44_Co4"), New System.Data.Common.DataColumnMapping("Art44_Co5", "Art44_Co5"), New System.Data.Common.DataColumnMapping("Art44_Co6ab", "Art44_Co6ab"), New System.Data.Common.DataColumnMapping("Art44_Co6c", "Art44_Co6c"), New System.Data.Common.DataColumnMapping("Art44_Co7", "Art44_Co7"), New System.Data.Common.DataColumnMapping("Art44_Co8", "Art44_Co8"), New System.Data.Common.DataColumnMapping("B", "B"), New System.Data.Common.DataColumnMapping("BonusMalusMinuti", "BonusMalusMinuti"), New System.Data.Common.DataColumnMapping("BonusMalusMinutiOL", "BonusMalusMinutiOL"), New System.Data.Common.DataColumnMapping("BuoniPasto", "BuoniPasto"), New System.Data.Common.DataColumnMapping("Categoria", "Categoria"), New System.Data.Common.DataColumnMapping("CCo1", "CCo1"), New System.Data.Common.DataColumnMapping("CCo1b", "CCo1b"), New System.Data.Common.DataColumnMapping("CCo1c", "CCo1c"), New System.Data.Common.DataColumnMapping("CCo2", "CCo2"), New System.Data.Common.DataColumnMapping("CCo4", "CCo4"), New System.Data.Common.DataColumnMapping("CCoT5", "CCoT5"), New System.Data.Common.DataColumnMapping("CCoT5_100", "CCoT5_100"), New System.Data.Common.DataColumnMapping("CCoT5_50", "CCoT5_50"), New System.Data.Common.DataColumnMapping("CCoT5_75", "CCoT5_75"), New System.Data.Common.DataColumnMapping("CCoTA", "CCoTA"), New System.Data.Common.DataColumnMapping("CCoTP", "CCoTP"), New System.Data.Common.DataColumnMapping("Gettoni", "Gettoni"), New System.Data.Common.DataColumnMapping("GiorniDovuti", "GiorniDovuti"), New System.Data.Common.DataColumnMapping("GiorniLavorati", "GiorniLavorati"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDDipendente", "IDDipendente"), New System.Data.Common.DataColumnMapping("IDPesoQualifica", "IDPesoQualifica"), New System.Data.Common.DataColumnMapping("IDProfessione", "IDProfessione"), New System.Data.Common.DataColumnMapping("IDServizio", "IDServizio"), New System.Data.Common.DataColumnMapping("Incentivi", "Incentivi"), New System.Data.Common.DataColumnMapping("IndMec", "IndMec"), New System.Data.Common.DataColumnMapping("Mese", "Mese"), New System.Data.Common.DataColumnMapping("NottiFatte", "NottiFatte"), New System.Data.Common.DataColumnMapping("NumReperibilita", "NumReperibilita"), New System.Data.Common.DataColumnMapping("OreAutocertificate", "OreAutocertificate"), New System.Data.Common.DataColumnMapping("OreDaDare_Maturato", "OreDaDare_Maturato"), New System.Data.Common.DataColumnMapping("OreDovute", "OreDovute"), New System.Data.Common.DataColumnMapping("OreLavorate", "OreLavorate"), New System.Data.Common.DataColumnMapping("Pomeriggi", "Pomeriggi"), New System.Data.Common.DataColumnMapping("Recupero_Maturato", "Recupero_Maturato"), New System.Data.Common.DataColumnMapping("Recupero_Preso", "Recupero_Preso"), New System.Data.Common.DataColumnMapping("Recupero_PresoCNG", "Recupero_PresoCNG"), New System.Data.Common.DataColumnMapping("Recupero_PresoCNM", "Recupero_PresoCNM"), New System.Data.Common.DataColumnMapping("RG", "RG"), New System.Data.Common.DataColumnMapping("RX", "RX"), New System.Data.Common.DataColumnMapping("Straordinario_PresoCNA", "Straordinario_PresoCNA"), New System.Data.Common.DataColumnMapping("StrFeN_G", "StrFeN_G"), New System.Data.Common.DataColumnMapping("StrFeN_GP", "StrFeN_GP"), New System.Data.Common.DataColumnMapping("StrFeN_I", "StrFeN_I"), New System.Data.Common.DataColumnMapping("StrFeN_IP", "StrFeN_IP"), New System.Data.Common.DataColumnMapping("StrFeN_R", "StrFeN_R"), New System.Data.Common.DataColumnMapping("StrFeN_RP", "StrFeN_RP"), New System.Data.Common.DataColumnMapping("StrFer_G", "StrFer_G"), New System.Data.Common.DataColumnMapping("StrFer_GP", "StrFer_GP"), New System.Data.Common.DataColumnMapping("StrFer_I", "StrFer_I"), New System.Data.Common.DataColumnMapping("StrFer_IP", "StrFer_IP"), New System.Data.Common.DataColumnMapping("StrFer_R", "StrFer_R"), New System.Data.Common.DataColumnMapping("StrFer_RP", "StrFer_RP"), New System.Data.Common.DataColumnMapping("StrFoN_G", "StrFoN_G"), New System.Data.Common.DataColumnMapping("StrFoN_GP", "StrFoN_GP"), New System.Data.Common.DataColumnMapping("StrFoN_I", "StrFoN_I"), New System.Data.Common.DataColumnMapping("StrFoN_IP", "StrFoN_IP"), New System.Data.Common.DataColumnMapping("StrFoN_R", "StrFoN_R"), New System.Data.Common.DataColumnMapping("StrFoN_RP", "StrFoN_RP"), New System.Data.Common.DataColumnMapping("StrMaxMensile_G", "StrMaxMensile_G"), New System.Data.Common.DataColumnMapping("StrMaxMensile_I", "StrMaxMensile_I"), New System.Data.Common.DataColumnMapping("StrMaxMensile_R", "StrMaxMensile_R"), New System.Data.Common.DataColumnMapping("Turnetti", "Turnetti"), New System.Data.Common.DataColumnMapping("Turno", "Turno")})})
        Me.OleDbSelectCommand1.CommandText = "SELECT Anno, Art44_Co11, Art44_Co12a, Art44_Co12b, Art44_Co3, Art44_Co4, Art44_C" & _
            "o5, Art44_Co6ab, Art44_Co6c, Art44_Co7, Art44_Co8, B, BonusMalusMinuti, BonusMal" & _
            "usMinutiOL, BuoniPasto, Categoria, CCo1, CCo1b, CCo1c, CCo2, CCo4, CCoT5, CCoT5_" & _
            "100, CCoT5_50, CCoT5_75, CCoTA, CCoTP, Gettoni, GiorniDovuti, GiorniLavorati, ID" & _
            ", IDDipendente, IDPesoQualifica, IDProfessione, IDServizio, Incentivi, IndMec, M" & _
            "ese, NottiFatte, NumReperibilita, OreAutocertificate, OreDaDare_Maturato, OreDov" & _
            "ute, OreLavorate, Pomeriggi, Recupero_Maturato, Recupero_Preso, Recupero_PresoCN" & _
            "G, Recupero_PresoCNM, RG, RX, Straordinario_PresoCNA, StrFeN_G, StrFeN_GP, StrFe" & _
            "N_I, StrFeN_IP, StrFeN_R, StrFeN_RP, StrFer_G, StrFer_GP, StrFer_I, StrFer_IP, S" & _
            "trFer_R, StrFer_RP, StrFoN_G, StrFoN_GP, StrFoN_I, StrFoN_IP, StrFoN_R, StrFoN_R" & _
            "P, StrMaxMensile_G, StrMaxMensile_I, StrMaxMensile_R, Turnetti, Turno FROM D_Str" & _
            "aordinario WHERE (IDDipendente = ?) AND (Anno = ?) AND (Mese = ?)"
        Me.OleDbSelectCommand1.Connection = Me.dcDBOverTime
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Anno", System.Data.OleDb.OleDbType.SmallInt, 0, "Anno"))
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Mese", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Mese"))
        '
        'dsD_Straordinario
        '
        Me.dsD_Straordinario.DataSetName = "dsD_Straordinario"
        Me.dsD_Straordinario.Locale = New System.Globalization.CultureInfo("it-IT")
        '
        'btnContatori
        '
        Me.btnContatori.ForeColor = System.Drawing.Color.Maroon
        Me.btnContatori.Location = New System.Drawing.Point(16, 16)
        Me.btnContatori.Name = "btnContatori"
        Me.btnContatori.Size = New System.Drawing.Size(80, 24)
        Me.btnContatori.TabIndex = 0
        Me.btnContatori.Text = "Contatori"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnEsci)
        Me.GroupBox2.Controls.Add(Me.btnContatori)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 392)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(720, 45)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        '
        'btnEsci
        '
        Me.btnEsci.ForeColor = System.Drawing.Color.Maroon
        Me.btnEsci.Location = New System.Drawing.Point(624, 16)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(80, 24)
        Me.btnEsci.TabIndex = 1
        Me.btnEsci.Text = "Esci"
        '
        'dsD_StraordinarioRMP
        '
        Me.dsD_StraordinarioRMP.DataSetName = "dsD_StraordinarioRMP"
        Me.dsD_StraordinarioRMP.Locale = New System.Globalization.CultureInfo("it-IT")
        '
        'daD_StraordinarioRMP
        '
        Me.daD_StraordinarioRMP.DeleteCommand = Me.OleDbDeleteCommand1
        Me.daD_StraordinarioRMP.InsertCommand = Me.OleDbInsertCommand1
        Me.daD_StraordinarioRMP.SelectCommand = Me.OleDbSelectCommand2

    End Sub

#End Region

End Class
