Option Strict Off
Option Explicit On
Imports C1.Win.C1TrueDBGrid
Imports System.Data.SqlClient
Imports System.Data.Odbc
Imports C1.C1Zip
Imports System.Drawing

Partial Public Class FrmDipStrIndMensili
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Me.editCCo2.ForeColor = System.Drawing.Color.Green
        Me.editCCo2.Location = New System.Drawing.Point(104, 56)
        Me.editCCo2.Name = "editCCo2"
        Me.editCCo2.ReadOnly = True
        Me.editCCo2.Size = New System.Drawing.Size(40, 20)
        Me.editCCo2.TabIndex = 13
        Me.editCCo2.Text = ""
        Me.editCCo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editCCoTP
        '
        Me.editCCoTP.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editCCoTP.ForeColor = System.Drawing.Color.Green
        Me.editCCoTP.Location = New System.Drawing.Point(176, 56)
        Me.editCCoTP.Name = "editCCoTP"
        Me.editCCoTP.ReadOnly = True
        Me.editCCoTP.Size = New System.Drawing.Size(40, 20)
        Me.editCCoTP.TabIndex = 15
        Me.editCCoTP.Text = ""
        Me.editCCoTP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editCCoT5
        '
        Me.editCCoT5.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editCCoT5.ForeColor = System.Drawing.Color.Green
        Me.editCCoT5.Location = New System.Drawing.Point(288, 56)
        Me.editCCoT5.Name = "editCCoT5"
        Me.editCCoT5.ReadOnly = True
        Me.editCCoT5.Size = New System.Drawing.Size(40, 20)
        Me.editCCoT5.TabIndex = 17
        Me.editCCoT5.Text = ""
        Me.editCCoT5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editCCoT5_100
        '
        Me.editCCoT5_100.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editCCoT5_100.ForeColor = System.Drawing.Color.Green
        Me.editCCoT5_100.Location = New System.Drawing.Point(288, 80)
        Me.editCCoT5_100.Name = "editCCoT5_100"
        Me.editCCoT5_100.ReadOnly = True
        Me.editCCoT5_100.Size = New System.Drawing.Size(40, 20)
        Me.editCCoT5_100.TabIndex = 19
        Me.editCCoT5_100.Text = ""
        Me.editCCoT5_100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCCo1c
        '
        Me.lblCCo1c.Location = New System.Drawing.Point(296, 24)
        Me.lblCCo1c.Name = "lblCCo1c"
        Me.lblCCo1c.Size = New System.Drawing.Size(24, 23)
        Me.lblCCo1c.TabIndex = 8
        Me.lblCCo1c.Text = "1c"
        '
        'lblCCo1b
        '
        Me.lblCCo1b.Location = New System.Drawing.Point(224, 24)
        Me.lblCCo1b.Name = "lblCCo1b"
        Me.lblCCo1b.Size = New System.Drawing.Size(24, 23)
        Me.lblCCo1b.TabIndex = 6
        Me.lblCCo1b.Text = "1b"
        '
        'lblCCo1
        '
        Me.lblCCo1.Location = New System.Drawing.Point(152, 24)
        Me.lblCCo1.Name = "lblCCo1"
        Me.lblCCo1.Size = New System.Drawing.Size(24, 23)
        Me.lblCCo1.TabIndex = 4
        Me.lblCCo1.Text = "1"
        '
        'lblCCo4
        '
        Me.lblCCo4.Location = New System.Drawing.Point(80, 24)
        Me.lblCCo4.Name = "lblCCo4"
        Me.lblCCo4.Size = New System.Drawing.Size(24, 23)
        Me.lblCCo4.TabIndex = 2
        Me.lblCCo4.Text = "4"
        '
        'lblB
        '
        Me.lblB.Location = New System.Drawing.Point(8, 24)
        Me.lblB.Name = "lblB"
        Me.lblB.Size = New System.Drawing.Size(24, 23)
        Me.lblB.TabIndex = 0
        Me.lblB.Text = "B"
        '
        'editB
        '
        Me.editB.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editB.ForeColor = System.Drawing.Color.Green
        Me.editB.Location = New System.Drawing.Point(32, 24)
        Me.editB.Name = "editB"
        Me.editB.ReadOnly = True
        Me.editB.Size = New System.Drawing.Size(40, 20)
        Me.editB.TabIndex = 1
        Me.editB.Text = ""
        Me.editB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editCCo4
        '
        Me.editCCo4.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editCCo4.ForeColor = System.Drawing.Color.Green
        Me.editCCo4.Location = New System.Drawing.Point(104, 24)
        Me.editCCo4.Name = "editCCo4"
        Me.editCCo4.ReadOnly = True
        Me.editCCo4.Size = New System.Drawing.Size(40, 20)
        Me.editCCo4.TabIndex = 3
        Me.editCCo4.Text = ""
        Me.editCCo4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editCCo1
        '
        Me.editCCo1.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editCCo1.ForeColor = System.Drawing.Color.Green
        Me.editCCo1.Location = New System.Drawing.Point(176, 24)
        Me.editCCo1.Name = "editCCo1"
        Me.editCCo1.ReadOnly = True
        Me.editCCo1.Size = New System.Drawing.Size(40, 20)
        Me.editCCo1.TabIndex = 5
        Me.editCCo1.Text = ""
        Me.editCCo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editCCo1b
        '
        Me.editCCo1b.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editCCo1b.ForeColor = System.Drawing.Color.Green
        Me.editCCo1b.Location = New System.Drawing.Point(248, 24)
        Me.editCCo1b.Name = "editCCo1b"
        Me.editCCo1b.ReadOnly = True
        Me.editCCo1b.Size = New System.Drawing.Size(40, 20)
        Me.editCCo1b.TabIndex = 7
        Me.editCCo1b.Text = ""
        Me.editCCo1b.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editCCo1c
        '
        Me.editCCo1c.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editCCo1c.ForeColor = System.Drawing.Color.Green
        Me.editCCo1c.Location = New System.Drawing.Point(320, 24)
        Me.editCCo1c.Name = "editCCo1c"
        Me.editCCo1c.ReadOnly = True
        Me.editCCo1c.Size = New System.Drawing.Size(40, 20)
        Me.editCCo1c.TabIndex = 9
        Me.editCCo1c.Text = ""
        Me.editCCo1c.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'gbIndennita_Art44
        '
        Me.gbIndennita_Art44.Controls.Add(Me.lblArt44_Co12b)
        Me.gbIndennita_Art44.Controls.Add(Me.lblArt44_Co12a)
        Me.gbIndennita_Art44.Controls.Add(Me.lblArt44_Co11)
        Me.gbIndennita_Art44.Controls.Add(Me.lblArt44_Co8)
        Me.gbIndennita_Art44.Controls.Add(Me.lblArt44_Co7)
        Me.gbIndennita_Art44.Controls.Add(Me.editArt44_Co7)
        Me.gbIndennita_Art44.Controls.Add(Me.editArt44_Co8)
        Me.gbIndennita_Art44.Controls.Add(Me.editArt44_Co11)
        Me.gbIndennita_Art44.Controls.Add(Me.editArt44_Co12a)
        Me.gbIndennita_Art44.Controls.Add(Me.editArt44_Co12b)
        Me.gbIndennita_Art44.Controls.Add(Me.lblArt44_Co6c)
        Me.gbIndennita_Art44.Controls.Add(Me.lblArt44_Co6ab)
        Me.gbIndennita_Art44.Controls.Add(Me.lblArt44_Co5)
        Me.gbIndennita_Art44.Controls.Add(Me.lblArt44_Co4)
        Me.gbIndennita_Art44.Controls.Add(Me.lblArt44_Co3)
        Me.gbIndennita_Art44.Controls.Add(Me.editArt44_Co3)
        Me.gbIndennita_Art44.Controls.Add(Me.editArt44_Co4)
        Me.gbIndennita_Art44.Controls.Add(Me.editArt44_Co5)
        Me.gbIndennita_Art44.Controls.Add(Me.editArt44_Co6ab)
        Me.gbIndennita_Art44.Controls.Add(Me.editArt44_Co6c)
        Me.gbIndennita_Art44.ForeColor = System.Drawing.Color.Maroon
        Me.gbIndennita_Art44.Location = New System.Drawing.Point(8, 8)
        Me.gbIndennita_Art44.Name = "gbIndennita_Art44"
        Me.gbIndennita_Art44.Size = New System.Drawing.Size(368, 88)
        Me.gbIndennita_Art44.TabIndex = 0
        Me.gbIndennita_Art44.TabStop = False
        Me.gbIndennita_Art44.Text = "Art.44"
        '
        'lblArt44_Co12b
        '
        Me.lblArt44_Co12b.Location = New System.Drawing.Point(296, 57)
        Me.lblArt44_Co12b.Name = "lblArt44_Co12b"
        Me.lblArt44_Co12b.Size = New System.Drawing.Size(24, 23)
        Me.lblArt44_Co12b.TabIndex = 18
        Me.lblArt44_Co12b.Text = "12b"
        '
        'lblArt44_Co12a
        '
        Me.lblArt44_Co12a.Location = New System.Drawing.Point(224, 57)
        Me.lblArt44_Co12a.Name = "lblArt44_Co12a"
        Me.lblArt44_Co12a.Size = New System.Drawing.Size(24, 23)
        Me.lblArt44_Co12a.TabIndex = 16
        Me.lblArt44_Co12a.Text = "12a"
        '
        'lblArt44_Co11
        '
        Me.lblArt44_Co11.Location = New System.Drawing.Point(152, 57)
        Me.lblArt44_Co11.Name = "lblArt44_Co11"
        Me.lblArt44_Co11.Size = New System.Drawing.Size(24, 23)
        Me.lblArt44_Co11.TabIndex = 14
        Me.lblArt44_Co11.Text = "11"
        '
        'lblArt44_Co8
        '
        Me.lblArt44_Co8.Location = New System.Drawing.Point(80, 57)
        Me.lblArt44_Co8.Name = "lblArt44_Co8"
        Me.lblArt44_Co8.Size = New System.Drawing.Size(24, 23)
        Me.lblArt44_Co8.TabIndex = 12
        Me.lblArt44_Co8.Text = "8"
        '
        'lblArt44_Co7
        '
        Me.lblArt44_Co7.Location = New System.Drawing.Point(8, 57)
        Me.lblArt44_Co7.Name = "lblArt44_Co7"
        Me.lblArt44_Co7.Size = New System.Drawing.Size(24, 23)
        Me.lblArt44_Co7.TabIndex = 10
        Me.lblArt44_Co7.Text = "7"
        '
        'editArt44_Co7
        '
        Me.editArt44_Co7.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editArt44_Co7.ForeColor = System.Drawing.Color.Green
        Me.editArt44_Co7.Location = New System.Drawing.Point(32, 57)
        Me.editArt44_Co7.Name = "editArt44_Co7"
        Me.editArt44_Co7.ReadOnly = True
        Me.editArt44_Co7.Size = New System.Drawing.Size(40, 20)
        Me.editArt44_Co7.TabIndex = 11
        Me.editArt44_Co7.Text = ""
        Me.editArt44_Co7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editArt44_Co8
        '
        Me.editArt44_Co8.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editArt44_Co8.ForeColor = System.Drawing.Color.Green
        Me.editArt44_Co8.Location = New System.Drawing.Point(104, 57)
        Me.editArt44_Co8.Name = "editArt44_Co8"
        Me.editArt44_Co8.ReadOnly = True
        Me.editArt44_Co8.Size = New System.Drawing.Size(40, 20)
        Me.editArt44_Co8.TabIndex = 13
        Me.editArt44_Co8.Text = ""
        Me.editArt44_Co8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editArt44_Co11
        '
        Me.editArt44_Co11.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editArt44_Co11.ForeColor = System.Drawing.Color.Green
        Me.editArt44_Co11.Location = New System.Drawing.Point(176, 57)
        Me.editArt44_Co11.Name = "editArt44_Co11"
        Me.editArt44_Co11.ReadOnly = True
        Me.editArt44_Co11.Size = New System.Drawing.Size(40, 20)
        Me.editArt44_Co11.TabIndex = 15
        Me.editArt44_Co11.Text = ""
        Me.editArt44_Co11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editArt44_Co12a
        '
        Me.editArt44_Co12a.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editArt44_Co12a.ForeColor = System.Drawing.Color.Green
        Me.editArt44_Co12a.Location = New System.Drawing.Point(248, 57)
        Me.editArt44_Co12a.Name = "editArt44_Co12a"
        Me.editArt44_Co12a.ReadOnly = True
        Me.editArt44_Co12a.Size = New System.Drawing.Size(40, 20)
        Me.editArt44_Co12a.TabIndex = 17
        Me.editArt44_Co12a.Text = ""
        Me.editArt44_Co12a.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editArt44_Co12b
        '
        Me.editArt44_Co12b.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editArt44_Co12b.ForeColor = System.Drawing.Color.Green
        Me.editArt44_Co12b.Location = New System.Drawing.Point(320, 57)
        Me.editArt44_Co12b.Name = "editArt44_Co12b"
        Me.editArt44_Co12b.ReadOnly = True
        Me.editArt44_Co12b.Size = New System.Drawing.Size(40, 20)
        Me.editArt44_Co12b.TabIndex = 19
        Me.editArt44_Co12b.Text = ""
        Me.editArt44_Co12b.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblArt44_Co6c
        '
        Me.lblArt44_Co6c.Location = New System.Drawing.Point(296, 24)
        Me.lblArt44_Co6c.Name = "lblArt44_Co6c"
        Me.lblArt44_Co6c.Size = New System.Drawing.Size(24, 23)
        Me.lblArt44_Co6c.TabIndex = 8
        Me.lblArt44_Co6c.Text = "6c"
        '
        'lblArt44_Co6ab
        '
        Me.lblArt44_Co6ab.Location = New System.Drawing.Point(224, 24)
        Me.lblArt44_Co6ab.Name = "lblArt44_Co6ab"
        Me.lblArt44_Co6ab.Size = New System.Drawing.Size(24, 23)
        Me.lblArt44_Co6ab.TabIndex = 6
        Me.lblArt44_Co6ab.Text = "6ab"
        '
        'lblArt44_Co5
        '
        Me.lblArt44_Co5.Location = New System.Drawing.Point(152, 24)
        Me.lblArt44_Co5.Name = "lblArt44_Co5"
        Me.lblArt44_Co5.Size = New System.Drawing.Size(24, 23)
        Me.lblArt44_Co5.TabIndex = 4
        Me.lblArt44_Co5.Text = "5"
        '
        'lblArt44_Co4
        '
        Me.lblArt44_Co4.Location = New System.Drawing.Point(80, 24)
        Me.lblArt44_Co4.Name = "lblArt44_Co4"
        Me.lblArt44_Co4.Size = New System.Drawing.Size(24, 23)
        Me.lblArt44_Co4.TabIndex = 2
        Me.lblArt44_Co4.Text = "4"
        '
        'lblArt44_Co3
        '
        Me.lblArt44_Co3.Location = New System.Drawing.Point(8, 24)
        Me.lblArt44_Co3.Name = "lblArt44_Co3"
        Me.lblArt44_Co3.Size = New System.Drawing.Size(24, 23)
        Me.lblArt44_Co3.TabIndex = 16
        Me.lblArt44_Co3.Text = "3"
        '
        'editArt44_Co3
        '
        Me.editArt44_Co3.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editArt44_Co3.ForeColor = System.Drawing.Color.Green
        Me.editArt44_Co3.Location = New System.Drawing.Point(32, 24)
        Me.editArt44_Co3.Name = "editArt44_Co3"
        Me.editArt44_Co3.ReadOnly = True
        Me.editArt44_Co3.Size = New System.Drawing.Size(40, 20)
        Me.editArt44_Co3.TabIndex = 2
        Me.editArt44_Co3.Text = ""
        Me.editArt44_Co3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editArt44_Co4
        '
        Me.editArt44_Co4.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editArt44_Co4.ForeColor = System.Drawing.Color.Green
        Me.editArt44_Co4.Location = New System.Drawing.Point(104, 24)
        Me.editArt44_Co4.Name = "editArt44_Co4"
        Me.editArt44_Co4.ReadOnly = True
        Me.editArt44_Co4.Size = New System.Drawing.Size(40, 20)
        Me.editArt44_Co4.TabIndex = 3
        Me.editArt44_Co4.Text = ""
        Me.editArt44_Co4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editArt44_Co5
        '
        Me.editArt44_Co5.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editArt44_Co5.ForeColor = System.Drawing.Color.Green
        Me.editArt44_Co5.Location = New System.Drawing.Point(176, 24)
        Me.editArt44_Co5.Name = "editArt44_Co5"
        Me.editArt44_Co5.ReadOnly = True
        Me.editArt44_Co5.Size = New System.Drawing.Size(40, 20)
        Me.editArt44_Co5.TabIndex = 5
        Me.editArt44_Co5.Text = ""
        Me.editArt44_Co5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editArt44_Co6ab
        '
        Me.editArt44_Co6ab.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editArt44_Co6ab.ForeColor = System.Drawing.Color.Green
        Me.editArt44_Co6ab.Location = New System.Drawing.Point(248, 24)
        Me.editArt44_Co6ab.Name = "editArt44_Co6ab"
        Me.editArt44_Co6ab.ReadOnly = True
        Me.editArt44_Co6ab.Size = New System.Drawing.Size(40, 20)
        Me.editArt44_Co6ab.TabIndex = 7
        Me.editArt44_Co6ab.Text = ""
        Me.editArt44_Co6ab.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editArt44_Co6c
        '
        Me.editArt44_Co6c.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editArt44_Co6c.ForeColor = System.Drawing.Color.Green
        Me.editArt44_Co6c.Location = New System.Drawing.Point(320, 24)
        Me.editArt44_Co6c.Name = "editArt44_Co6c"
        Me.editArt44_Co6c.ReadOnly = True
        Me.editArt44_Co6c.Size = New System.Drawing.Size(40, 20)
        Me.editArt44_Co6c.TabIndex = 9
        Me.editArt44_Co6c.Text = ""
        Me.editArt44_Co6c.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabRettifiche
        '
        Me.TabRettifiche.Controls.Add(Me.btnRegistra)
        Me.TabRettifiche.Controls.Add(Me.editMotivazione)
        Me.TabRettifiche.Controls.Add(Me.lblMotivazione)
        Me.TabRettifiche.Controls.Add(Me.dtpDataRettifica)
        Me.TabRettifiche.Controls.Add(Me.lblDataRettifica)
        Me.TabRettifiche.Controls.Add(Me.nudTurnetti)
        Me.TabRettifiche.Controls.Add(Me.nudReperibilita)
        Me.TabRettifiche.Controls.Add(Me.nudNotti)
        Me.TabRettifiche.Controls.Add(Me.Label1)
        Me.TabRettifiche.Controls.Add(Me.Label5)
        Me.TabRettifiche.Controls.Add(Me.Label6)
        Me.TabRettifiche.Controls.Add(Me.GroupBox5)
        Me.TabRettifiche.Controls.Add(Me.GroupBox4)
        Me.TabRettifiche.Controls.Add(Me.GroupBox3)
        Me.TabRettifiche.Controls.Add(Me.GroupBox9)
        Me.TabRettifiche.Location = New System.Drawing.Point(4, 22)
        Me.TabRettifiche.Name = "TabRettifiche"
        Me.TabRettifiche.Size = New System.Drawing.Size(712, 318)
        Me.TabRettifiche.TabIndex = 2
        Me.TabRettifiche.Text = "Rettifiche dai mesi precedenti"
        '
        'btnRegistra
        '
        Me.btnRegistra.ForeColor = System.Drawing.Color.Maroon
        Me.btnRegistra.Location = New System.Drawing.Point(16, 272)
        Me.btnRegistra.Name = "btnRegistra"
        Me.btnRegistra.Size = New System.Drawing.Size(264, 32)
        Me.btnRegistra.TabIndex = 24
        Me.btnRegistra.Text = "Aggiorna rettifiche"
        '
        'editMotivazione
        '
        Me.editMotivazione.ForeColor = System.Drawing.Color.Maroon
        Me.editMotivazione.Location = New System.Drawing.Point(16, 200)
        Me.editMotivazione.Multiline = True
        Me.editMotivazione.Name = "editMotivazione"
        Me.editMotivazione.Size = New System.Drawing.Size(264, 64)
        Me.editMotivazione.TabIndex = 23
        Me.editMotivazione.Text = ""
        '
        'lblMotivazione
        '
        Me.lblMotivazione.Location = New System.Drawing.Point(16, 184)
        Me.lblMotivazione.Name = "lblMotivazione"
        Me.lblMotivazione.Size = New System.Drawing.Size(72, 23)
        Me.lblMotivazione.TabIndex = 22
        Me.lblMotivazione.Text = "Motivazione"
        '
        'dtpDataRettifica
        '
        Me.dtpDataRettifica.CustomFormat = "dddd dd MMMM yyyy"
        Me.dtpDataRettifica.Enabled = False
        Me.dtpDataRettifica.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDataRettifica.Location = New System.Drawing.Point(88, 152)
        Me.dtpDataRettifica.Name = "dtpDataRettifica"
        Me.dtpDataRettifica.Size = New System.Drawing.Size(192, 20)
        Me.dtpDataRettifica.TabIndex = 21
        '
        'lblDataRettifica
        '
        Me.lblDataRettifica.Location = New System.Drawing.Point(16, 152)
        Me.lblDataRettifica.Name = "lblDataRettifica"
        Me.lblDataRettifica.Size = New System.Drawing.Size(72, 23)
        Me.lblDataRettifica.TabIndex = 20
        Me.lblDataRettifica.Text = "Rettifica del"
        '
        'nudTurnetti
        '
        Me.nudTurnetti.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudTurnetti.ForeColor = System.Drawing.Color.Green
        Me.nudTurnetti.Location = New System.Drawing.Point(644, 283)
        Me.nudTurnetti.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudTurnetti.Name = "nudTurnetti"
        Me.nudTurnetti.Size = New System.Drawing.Size(40, 20)
        Me.nudTurnetti.TabIndex = 19
        '
        'nudReperibilita
        '
        Me.nudReperibilita.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudReperibilita.ForeColor = System.Drawing.Color.Green
        Me.nudReperibilita.Location = New System.Drawing.Point(644, 259)
        Me.nudReperibilita.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudReperibilita.Name = "nudReperibilita"
        Me.nudReperibilita.Size = New System.Drawing.Size(40, 20)
        Me.nudReperibilita.TabIndex = 17
        '
        'nudNotti
        '
        Me.nudNotti.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudNotti.ForeColor = System.Drawing.Color.Green
        Me.nudNotti.Location = New System.Drawing.Point(644, 235)
        Me.nudNotti.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudNotti.Name = "nudNotti"
        Me.nudNotti.Size = New System.Drawing.Size(40, 20)
        Me.nudNotti.TabIndex = 15
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(580, 283)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Turnetti"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(580, 259)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 16)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Reperibilità"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(580, 235)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 16)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Notti"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.lblPomeriggi)
        Me.GroupBox5.Controls.Add(Me.lblIncentivi)
        Me.GroupBox5.Controls.Add(Me.lblBuoniPasto)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.lblInfMec)
        Me.GroupBox5.Controls.Add(Me.nudIndMec)
        Me.GroupBox5.Controls.Add(Me.nudRG)
        Me.GroupBox5.Controls.Add(Me.nudGettoni)
        Me.GroupBox5.Controls.Add(Me.nudBuoniPasto)
        Me.GroupBox5.Controls.Add(Me.nudIncentivi)
        Me.GroupBox5.Controls.Add(Me.nudPomeriggi)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox5.Location = New System.Drawing.Point(292, 219)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(272, 88)
        Me.GroupBox5.TabIndex = 13
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Altre"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(152, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 23)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Gettoni"
        '
        'lblPomeriggi
        '
        Me.lblPomeriggi.Location = New System.Drawing.Point(152, 56)
        Me.lblPomeriggi.Name = "lblPomeriggi"
        Me.lblPomeriggi.Size = New System.Drawing.Size(64, 23)
        Me.lblPomeriggi.TabIndex = 10
        Me.lblPomeriggi.Text = "Pomeriggi"
        '
        'lblIncentivi
        '
        Me.lblIncentivi.Location = New System.Drawing.Point(80, 56)
        Me.lblIncentivi.Name = "lblIncentivi"
        Me.lblIncentivi.Size = New System.Drawing.Size(24, 23)
        Me.lblIncentivi.TabIndex = 8
        Me.lblIncentivi.Text = "Inc."
        '
        'lblBuoniPasto
        '
        Me.lblBuoniPasto.Location = New System.Drawing.Point(8, 56)
        Me.lblBuoniPasto.Name = "lblBuoniPasto"
        Me.lblBuoniPasto.Size = New System.Drawing.Size(24, 23)
        Me.lblBuoniPasto.TabIndex = 6
        Me.lblBuoniPasto.Text = "B.P."
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(80, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 23)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "R.G."
        '
        'lblInfMec
        '
        Me.lblInfMec.Location = New System.Drawing.Point(8, 24)
        Me.lblInfMec.Name = "lblInfMec"
        Me.lblInfMec.Size = New System.Drawing.Size(24, 23)
        Me.lblInfMec.TabIndex = 0
        Me.lblInfMec.Text = "I.M."
        '
        'nudIndMec
        '
        Me.nudIndMec.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudIndMec.ForeColor = System.Drawing.Color.Green
        Me.nudIndMec.Location = New System.Drawing.Point(32, 24)
        Me.nudIndMec.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudIndMec.Name = "nudIndMec"
        Me.nudIndMec.Size = New System.Drawing.Size(40, 20)
        Me.nudIndMec.TabIndex = 1
        '
        'nudRG
        '
        Me.nudRG.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudRG.ForeColor = System.Drawing.Color.Green
        Me.nudRG.Location = New System.Drawing.Point(104, 24)
        Me.nudRG.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudRG.Name = "nudRG"
        Me.nudRG.Size = New System.Drawing.Size(40, 20)
        Me.nudRG.TabIndex = 3
        '
        'nudGettoni
        '
        Me.nudGettoni.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudGettoni.ForeColor = System.Drawing.Color.Green
        Me.nudGettoni.Location = New System.Drawing.Point(216, 24)
        Me.nudGettoni.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudGettoni.Name = "nudGettoni"
        Me.nudGettoni.Size = New System.Drawing.Size(40, 20)
        Me.nudGettoni.TabIndex = 5
        '
        'nudBuoniPasto
        '
        Me.nudBuoniPasto.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudBuoniPasto.ForeColor = System.Drawing.Color.Green
        Me.nudBuoniPasto.Location = New System.Drawing.Point(32, 56)
        Me.nudBuoniPasto.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudBuoniPasto.Name = "nudBuoniPasto"
        Me.nudBuoniPasto.Size = New System.Drawing.Size(40, 20)
        Me.nudBuoniPasto.TabIndex = 7
        '
        'nudIncentivi
        '
        Me.nudIncentivi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudIncentivi.ForeColor = System.Drawing.Color.Green
        Me.nudIncentivi.Location = New System.Drawing.Point(104, 56)
        Me.nudIncentivi.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudIncentivi.Name = "nudIncentivi"
        Me.nudIncentivi.Size = New System.Drawing.Size(40, 20)
        Me.nudIncentivi.TabIndex = 9
        '
        'nudPomeriggi
        '
        Me.nudPomeriggi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.nudPomeriggi.ForeColor = System.Drawing.Color.Green
        Me.nudPomeriggi.Location = New System.Drawing.Point(216, 56)
        Me.nudPomeriggi.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudPomeriggi.Name = "nudPomeriggi"
        Me.nudPomeriggi.Size = New System.Drawing.Size(40, 20)
        Me.nudPomeriggi.TabIndex = 11
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.editCCoT5_RMP)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.nudB)
        Me.GroupBox4.Controls.Add(Me.nudCCo4)
        Me.GroupBox4.Controls.Add(Me.nudCCo1)
        Me.GroupBox4.Controls.Add(Me.nudCCo1b)
        Me.GroupBox4.Controls.Add(Me.nudCCo1c)
        Me.GroupBox4.Controls.Add(Me.nudCCoTA)
        Me.GroupBox4.Controls.Add(Me.nudCCo2)
        Me.GroupBox4.Controls.Add(Me.nudCCoTP)
        Me.GroupBox4.Controls.Add(Me.nudCCoT5_100)
        Me.GroupBox4.Controls.Add(Me.nudCCoT5_75)
        Me.GroupBox4.Controls.Add(Me.nudCCoT5_50)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox4.Location = New System.Drawing.Point(292, 99)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(408, 120)
        Me.GroupBox4.TabIndex = 12
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Salario accessorio"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(296, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 23)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "§ al - 50%"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(152, 88)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 23)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "§ al - 25%"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 88)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 23)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "§ al 100%"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(224, 56)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(24, 23)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "§"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(152, 56)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(24, 23)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "#"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(80, 56)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(24, 23)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "2"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 56)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(24, 23)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "*"
        '
        'editCCoT5_RMP
        '
        Me.editCCoT5_RMP.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editCCoT5_RMP.ForeColor = System.Drawing.Color.Green
        Me.editCCoT5_RMP.Location = New System.Drawing.Point(248, 56)
        Me.editCCoT5_RMP.Name = "editCCoT5_RMP"
        Me.editCCoT5_RMP.ReadOnly = True
        Me.editCCoT5_RMP.Size = New System.Drawing.Size(40, 20)
        Me.editCCoT5_RMP.TabIndex = 17
        Me.editCCoT5_RMP.Text = ""
        Me.editCCoT5_RMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(296, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(24, 23)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "1c"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(224, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(24, 23)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "1b"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(152, 24)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(24, 23)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "1"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(80, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(24, 23)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "4"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(8, 24)
    End Sub

#End Region

End Class
