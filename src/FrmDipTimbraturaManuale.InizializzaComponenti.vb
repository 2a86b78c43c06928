Imports C1.Win.C1Input
Imports System.Data.OleDb
Imports Compona.Windows.Forms
Imports Compona.Drawing.ControlPaint

Partial Public Class FrmDipTimbraturaManuale
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lblG01 = New System.Windows.Forms.Label
        Me.lblG02 = New System.Windows.Forms.Label
        Me.lblG03 = New System.Windows.Forms.Label
        Me.lblG04 = New System.Windows.Forms.Label
        Me.lblG05 = New System.Windows.Forms.Label
        Me.lblG10 = New System.Windows.Forms.Label
        Me.lblG09 = New System.Windows.Forms.Label
        Me.lblG08 = New System.Windows.Forms.Label
        Me.lblG07 = New System.Windows.Forms.Label
        Me.lblG06 = New System.Windows.Forms.Label
        Me.lblG15 = New System.Windows.Forms.Label
        Me.lblG14 = New System.Windows.Forms.Label
        Me.lblG13 = New System.Windows.Forms.Label
        Me.lblG12 = New System.Windows.Forms.Label
        Me.lblG11 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.editAssenza15 = New System.Windows.Forms.TextBox
        Me.editAssenza14 = New System.Windows.Forms.TextBox
        Me.editAssenza13 = New System.Windows.Forms.TextBox
        Me.editAssenza12 = New System.Windows.Forms.TextBox
        Me.editAssenza11 = New System.Windows.Forms.TextBox
        Me.editAssenza10 = New System.Windows.Forms.TextBox
        Me.editAssenza09 = New System.Windows.Forms.TextBox
        Me.editAssenza08 = New System.Windows.Forms.TextBox
        Me.editAssenza07 = New System.Windows.Forms.TextBox
        Me.editAssenza06 = New System.Windows.Forms.TextBox
        Me.editAssenza05 = New System.Windows.Forms.TextBox
        Me.editAssenza04 = New System.Windows.Forms.TextBox
        Me.editAssenza03 = New System.Windows.Forms.TextBox
        Me.Assenza1 = New System.Windows.Forms.Label
        Me.editAssenza02 = New System.Windows.Forms.TextBox
        Me.editAssenza01 = New System.Windows.Forms.TextBox
        Me.editEntrata011 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita011 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata012 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita012 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata021 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita021 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata022 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita022 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata031 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita031 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata032 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita032 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata041 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita041 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata042 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita042 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata051 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita051 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata052 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita052 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata061 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita061 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata062 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita062 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata071 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita071 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata072 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita072 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata081 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita081 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata082 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita082 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata091 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita091 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata092 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita092 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata101 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita101 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata102 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita102 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata111 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita111 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata112 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita112 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata121 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita121 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata122 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita122 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata131 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita131 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata132 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita132 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata141 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita141 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata142 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita142 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita151 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata151 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata152 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita152 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.E11 = New System.Windows.Forms.Label
        Me.U11 = New System.Windows.Forms.Label
        Me.E12 = New System.Windows.Forms.Label
        Me.U12 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.editAssenza31 = New System.Windows.Forms.TextBox
        Me.editAssenza30 = New System.Windows.Forms.TextBox
        Me.editAssenza29 = New System.Windows.Forms.TextBox
        Me.editAssenza28 = New System.Windows.Forms.TextBox
        Me.editAssenza27 = New System.Windows.Forms.TextBox
        Me.editAssenza26 = New System.Windows.Forms.TextBox
        Me.editAssenza25 = New System.Windows.Forms.TextBox
        Me.editAssenza24 = New System.Windows.Forms.TextBox
        Me.editAssenza23 = New System.Windows.Forms.TextBox
        Me.editAssenza22 = New System.Windows.Forms.TextBox
        Me.editAssenza21 = New System.Windows.Forms.TextBox
        Me.editAssenza20 = New System.Windows.Forms.TextBox
        Me.editAssenza19 = New System.Windows.Forms.TextBox
        Me.editAssenza18 = New System.Windows.Forms.TextBox
        Me.editAssenza17 = New System.Windows.Forms.TextBox
        Me.Assenza2 = New System.Windows.Forms.Label
        Me.editAssenza16 = New System.Windows.Forms.TextBox
        Me.editEntrata161 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita161 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata162 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita162 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata171 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita171 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata172 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita172 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata181 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita181 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata182 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita182 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata191 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita191 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata192 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita192 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata201 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita201 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata202 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita202 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata211 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita211 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata212 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita212 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata221 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita221 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata222 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita222 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata231 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita231 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata232 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita232 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata241 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita241 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata242 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita242 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata251 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita251 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata252 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita252 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata261 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita261 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata262 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita262 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata271 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita271 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata272 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita272 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata281 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita281 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata282 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita282 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata291 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita291 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata292 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita292 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata301 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita301 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata302 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita302 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata311 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita311 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editEntrata312 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.editUscita312 = New Compona.Windows.Forms.MaskedTextBoxControl
        Me.E21 = New System.Windows.Forms.Label
        Me.U21 = New System.Windows.Forms.Label
        Me.E22 = New System.Windows.Forms.Label
        Me.U22 = New System.Windows.Forms.Label
        Me.lblG16 = New System.Windows.Forms.Label
        Me.lblG17 = New System.Windows.Forms.Label
        Me.lblG18 = New System.Windows.Forms.Label
        Me.lblG19 = New System.Windows.Forms.Label
        Me.lblG20 = New System.Windows.Forms.Label
        Me.lblG21 = New System.Windows.Forms.Label
        Me.lblG22 = New System.Windows.Forms.Label
        Me.lblG23 = New System.Windows.Forms.Label
        Me.lblG24 = New System.Windows.Forms.Label
        Me.lblG25 = New System.Windows.Forms.Label
        Me.lblG26 = New System.Windows.Forms.Label
        Me.lblG27 = New System.Windows.Forms.Label
        Me.lblG28 = New System.Windows.Forms.Label
        Me.lblG29 = New System.Windows.Forms.Label
        Me.lblG30 = New System.Windows.Forms.Label
        Me.lblG31 = New System.Windows.Forms.Label
        Me.btnRegistra = New System.Windows.Forms.Button
        Me.btnContatori = New System.Windows.Forms.Button
        Me.dcDBOverTime = New System.Data.OleDb.OleDbConnection
        Me.dcDBOverTimeLog = New System.Data.OleDb.OleDbConnection
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblG01
        '
        Me.lblG01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG01.Location = New System.Drawing.Point(16, 48)
        Me.lblG01.Name = "lblG01"
        Me.lblG01.Size = New System.Drawing.Size(48, 23)
        Me.lblG01.TabIndex = 5
        Me.lblG01.Text = "1 Mer."
        '
        'lblG02
        '
        Me.lblG02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG02.Location = New System.Drawing.Point(16, 72)
        Me.lblG02.Name = "lblG02"
        Me.lblG02.Size = New System.Drawing.Size(48, 23)
        Me.lblG02.TabIndex = 11
        Me.lblG02.Text = "2 Gio."
        '
        'lblG03
        '
        Me.lblG03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG03.Location = New System.Drawing.Point(16, 96)
        Me.lblG03.Name = "lblG03"
        Me.lblG03.Size = New System.Drawing.Size(48, 23)
        Me.lblG03.TabIndex = 17
        Me.lblG03.Text = "3 Ven."
        '
        'lblG04
        '
        Me.lblG04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG04.Location = New System.Drawing.Point(16, 120)
        Me.lblG04.Name = "lblG04"
        Me.lblG04.Size = New System.Drawing.Size(48, 23)
        Me.lblG04.TabIndex = 23
        Me.lblG04.Text = "4 Sab."
        '
        'lblG05
        '
        Me.lblG05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG05.Location = New System.Drawing.Point(16, 144)
        Me.lblG05.Name = "lblG05"
        Me.lblG05.Size = New System.Drawing.Size(48, 23)
        Me.lblG05.TabIndex = 29
        Me.lblG05.Text = "5 Dom."
        '
        'lblG10
        '
        Me.lblG10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG10.Location = New System.Drawing.Point(16, 264)
        Me.lblG10.Name = "lblG10"
        Me.lblG10.Size = New System.Drawing.Size(48, 23)
        Me.lblG10.TabIndex = 59
        Me.lblG10.Text = "10 Ven."
        '
        'lblG09
        '
        Me.lblG09.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG09.Location = New System.Drawing.Point(16, 240)
        Me.lblG09.Name = "lblG09"
        Me.lblG09.Size = New System.Drawing.Size(48, 23)
        Me.lblG09.TabIndex = 53
        Me.lblG09.Text = "9 Gio."
        '
        'lblG08
        '
        Me.lblG08.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG08.Location = New System.Drawing.Point(16, 216)
        Me.lblG08.Name = "lblG08"
        Me.lblG08.Size = New System.Drawing.Size(48, 23)
        Me.lblG08.TabIndex = 47
        Me.lblG08.Text = "8 Mer."
        '
        'lblG07
        '
        Me.lblG07.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG07.Location = New System.Drawing.Point(16, 192)
        Me.lblG07.Name = "lblG07"
        Me.lblG07.Size = New System.Drawing.Size(48, 23)
        Me.lblG07.TabIndex = 41
        Me.lblG07.Text = "7 Mar."
        '
        'lblG06
        '
        Me.lblG06.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG06.Location = New System.Drawing.Point(16, 168)
        Me.lblG06.Name = "lblG06"
        Me.lblG06.Size = New System.Drawing.Size(48, 23)
        Me.lblG06.TabIndex = 35
        Me.lblG06.Text = "6 Lun."
        '
        'lblG15
        '
        Me.lblG15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG15.Location = New System.Drawing.Point(16, 384)
        Me.lblG15.Name = "lblG15"
        Me.lblG15.Size = New System.Drawing.Size(48, 23)
        Me.lblG15.TabIndex = 89
        Me.lblG15.Text = "15 Mer."
        '
        'lblG14
        '
        Me.lblG14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG14.Location = New System.Drawing.Point(16, 360)
        Me.lblG14.Name = "lblG14"
        Me.lblG14.Size = New System.Drawing.Size(48, 23)
        Me.lblG14.TabIndex = 83
        Me.lblG14.Text = "14 Mar."
        '
        'lblG13
        '
        Me.lblG13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG13.Location = New System.Drawing.Point(16, 336)
        Me.lblG13.Name = "lblG13"
        Me.lblG13.Size = New System.Drawing.Size(48, 23)
        Me.lblG13.TabIndex = 77
        Me.lblG13.Text = "13 Lun."
        '
        'lblG12
        '
        Me.lblG12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG12.Location = New System.Drawing.Point(16, 312)
        Me.lblG12.Name = "lblG12"
        Me.lblG12.Size = New System.Drawing.Size(48, 23)
        Me.lblG12.TabIndex = 71
        Me.lblG12.Text = "12 Dom."
        '
        'lblG11
        '
        Me.lblG11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG11.Location = New System.Drawing.Point(16, 288)
        Me.lblG11.Name = "lblG11"
        Me.lblG11.Size = New System.Drawing.Size(48, 23)
        Me.lblG11.TabIndex = 65
        Me.lblG11.Text = "11 Sab."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.editAssenza15)
        Me.GroupBox1.Controls.Add(Me.editAssenza14)
        Me.GroupBox1.Controls.Add(Me.editAssenza13)
        Me.GroupBox1.Controls.Add(Me.editAssenza12)
        Me.GroupBox1.Controls.Add(Me.editAssenza11)
        Me.GroupBox1.Controls.Add(Me.editAssenza10)
        Me.GroupBox1.Controls.Add(Me.editAssenza09)
        Me.GroupBox1.Controls.Add(Me.editAssenza08)
        Me.GroupBox1.Controls.Add(Me.editAssenza07)
        Me.GroupBox1.Controls.Add(Me.editAssenza06)
        Me.GroupBox1.Controls.Add(Me.editAssenza05)
        Me.GroupBox1.Controls.Add(Me.editAssenza04)
        Me.GroupBox1.Controls.Add(Me.editAssenza03)
        Me.GroupBox1.Controls.Add(Me.Assenza1)
        Me.GroupBox1.Controls.Add(Me.editAssenza02)
        Me.GroupBox1.Controls.Add(Me.editAssenza01)
        Me.GroupBox1.Controls.Add(Me.editEntrata011)
        Me.GroupBox1.Controls.Add(Me.editUscita011)
        Me.GroupBox1.Controls.Add(Me.editEntrata012)
        Me.GroupBox1.Controls.Add(Me.editUscita012)
        Me.GroupBox1.Controls.Add(Me.editEntrata021)
        Me.GroupBox1.Controls.Add(Me.editUscita021)
        Me.GroupBox1.Controls.Add(Me.editEntrata022)
        Me.GroupBox1.Controls.Add(Me.editUscita022)
        Me.GroupBox1.Controls.Add(Me.editEntrata031)
        Me.GroupBox1.Controls.Add(Me.editUscita031)
        Me.GroupBox1.Controls.Add(Me.editEntrata032)
        Me.GroupBox1.Controls.Add(Me.editUscita032)
        Me.GroupBox1.Controls.Add(Me.editEntrata041)
        Me.GroupBox1.Controls.Add(Me.editUscita041)
        Me.GroupBox1.Controls.Add(Me.editEntrata042)
        Me.GroupBox1.Controls.Add(Me.editUscita042)
        Me.GroupBox1.Controls.Add(Me.editEntrata051)
        Me.GroupBox1.Controls.Add(Me.editUscita051)
        Me.GroupBox1.Controls.Add(Me.editEntrata052)
        Me.GroupBox1.Controls.Add(Me.editUscita052)
        Me.GroupBox1.Controls.Add(Me.editEntrata061)
        Me.GroupBox1.Controls.Add(Me.editUscita061)
        Me.GroupBox1.Controls.Add(Me.editEntrata062)
        Me.GroupBox1.Controls.Add(Me.editUscita062)
        Me.GroupBox1.Controls.Add(Me.editEntrata071)
        Me.GroupBox1.Controls.Add(Me.editUscita071)
        Me.GroupBox1.Controls.Add(Me.editEntrata072)
        Me.GroupBox1.Controls.Add(Me.editUscita072)
        Me.GroupBox1.Controls.Add(Me.editEntrata081)
        Me.GroupBox1.Controls.Add(Me.editUscita081)
        Me.GroupBox1.Controls.Add(Me.editEntrata082)
        Me.GroupBox1.Controls.Add(Me.editUscita082)
        Me.GroupBox1.Controls.Add(Me.editEntrata091)
        Me.GroupBox1.Controls.Add(Me.editUscita091)
        Me.GroupBox1.Controls.Add(Me.editEntrata092)
        Me.GroupBox1.Controls.Add(Me.editUscita092)
        Me.GroupBox1.Controls.Add(Me.editEntrata101)
        Me.GroupBox1.Controls.Add(Me.editUscita101)
        Me.GroupBox1.Controls.Add(Me.editEntrata102)
        Me.GroupBox1.Controls.Add(Me.editUscita102)
        Me.GroupBox1.Controls.Add(Me.editEntrata111)
        Me.GroupBox1.Controls.Add(Me.editUscita111)
        Me.GroupBox1.Controls.Add(Me.editEntrata112)
        Me.GroupBox1.Controls.Add(Me.editUscita112)
        Me.GroupBox1.Controls.Add(Me.editEntrata121)
        Me.GroupBox1.Controls.Add(Me.editUscita121)
        Me.GroupBox1.Controls.Add(Me.editEntrata122)
        Me.GroupBox1.Controls.Add(Me.editUscita122)
        Me.GroupBox1.Controls.Add(Me.editEntrata131)
        Me.GroupBox1.Controls.Add(Me.editUscita131)
        Me.GroupBox1.Controls.Add(Me.editEntrata132)
        Me.GroupBox1.Controls.Add(Me.editUscita132)
        Me.GroupBox1.Controls.Add(Me.editEntrata141)
        Me.GroupBox1.Controls.Add(Me.editUscita141)
        Me.GroupBox1.Controls.Add(Me.editEntrata142)
        Me.GroupBox1.Controls.Add(Me.editUscita142)
        Me.GroupBox1.Controls.Add(Me.editUscita151)
        Me.GroupBox1.Controls.Add(Me.editEntrata151)
        Me.GroupBox1.Controls.Add(Me.editEntrata152)
        Me.GroupBox1.Controls.Add(Me.editUscita152)
        Me.GroupBox1.Controls.Add(Me.E11)
        Me.GroupBox1.Controls.Add(Me.U11)
        Me.GroupBox1.Controls.Add(Me.E12)
        Me.GroupBox1.Controls.Add(Me.U12)
        Me.GroupBox1.Controls.Add(Me.lblG01)
        Me.GroupBox1.Controls.Add(Me.lblG02)
        Me.GroupBox1.Controls.Add(Me.lblG03)
        Me.GroupBox1.Controls.Add(Me.lblG04)
        Me.GroupBox1.Controls.Add(Me.lblG05)
        Me.GroupBox1.Controls.Add(Me.lblG06)
        Me.GroupBox1.Controls.Add(Me.lblG07)
        Me.GroupBox1.Controls.Add(Me.lblG08)
        Me.GroupBox1.Controls.Add(Me.lblG09)
        Me.GroupBox1.Controls.Add(Me.lblG10)
        Me.GroupBox1.Controls.Add(Me.lblG11)
        Me.GroupBox1.Controls.Add(Me.lblG12)
        Me.GroupBox1.Controls.Add(Me.lblG13)
        Me.GroupBox1.Controls.Add(Me.lblG14)
        Me.GroupBox1.Controls.Add(Me.lblG15)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(336, 416)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Prima quindicina"
        '
        'editAssenza15
        '
        Me.editAssenza15.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.editAssenza15.ForeColor = System.Drawing.Color.Maroon
        Me.editAssenza15.Location = New System.Drawing.Point(256, 384)
        Me.editAssenza15.MaxLength = 5
        Me.editAssenza15.Name = "editAssenza15"
        Me.editAssenza15.Size = New System.Drawing.Size(48, 20)
        Me.editAssenza15.TabIndex = 94
        Me.editAssenza15.Text = ""
        '
        'editAssenza14
        '
        Me.editAssenza14.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.editAssenza14.ForeColor = System.Drawing.Color.Maroon
        Me.editAssenza14.Location = New System.Drawing.Point(256, 360)
        Me.editAssenza14.MaxLength = 5
        Me.editAssenza14.Name = "editAssenza14"
        Me.editAssenza14.Size = New System.Drawing.Size(48, 20)
        Me.editAssenza14.TabIndex = 88
        Me.editAssenza14.Text = ""
        '
        'editAssenza13
        '
        Me.editAssenza13.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.editAssenza13.ForeColor = System.Drawing.Color.Maroon
        Me.editAssenza13.Location = New System.Drawing.Point(256, 336)
        Me.editAssenza13.MaxLength = 5
        Me.editAssenza13.Name = "editAssenza13"
        Me.editAssenza13.Size = New System.Drawing.Size(48, 20)
        Me.editAssenza13.TabIndex = 82
        Me.editAssenza13.Text = ""
        '
        'editAssenza12
        '
        Me.editAssenza12.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.editAssenza12.ForeColor = System.Drawing.Color.Maroon
        Me.editAssenza12.Location = New System.Drawing.Point(256, 312)
        Me.editAssenza12.MaxLength = 5
        Me.editAssenza12.Name = "editAssenza12"
        Me.editAssenza12.Size = New System.Drawing.Size(48, 20)
        Me.editAssenza12.TabIndex = 76
        Me.editAssenza12.Text = ""
        '
        'editAssenza11
        '
        Me.editAssenza11.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.editAssenza11.ForeColor = System.Drawing.Color.Maroon
        Me.editAssenza11.Location = New System.Drawing.Point(256, 288)
        Me.editAssenza11.MaxLength = 5
        Me.editAssenza11.Name = "editAssenza11"
        Me.editAssenza11.Size = New System.Drawing.Size(48, 20)
        Me.editAssenza11.TabIndex = 70
        Me.editAssenza11.Text = ""
        '
        'editAssenza10
        '
        Me.editAssenza10.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.editAssenza10.ForeColor = System.Drawing.Color.Maroon
        Me.editAssenza10.Location = New System.Drawing.Point(256, 264)
        Me.editAssenza10.MaxLength = 5
        Me.editAssenza10.Name = "editAssenza10"
        Me.editAssenza10.Size = New System.Drawing.Size(48, 20)
        Me.editAssenza10.TabIndex = 64
        Me.editAssenza10.Text = ""
        '
        'editAssenza09
        '
        Me.editAssenza09.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.editAssenza09.ForeColor = System.Drawing.Color.Maroon
        Me.editAssenza09.Location = New System.Drawing.Point(256, 240)
        Me.editAssenza09.MaxLength = 5
        Me.editAssenza09.Name = "editAssenza09"
        Me.editAssenza09.Size = New System.Drawing.Size(48, 20)
        Me.editAssenza09.TabIndex = 58
        Me.editAssenza09.Text = ""
        '
        'editAssenza08
        '
        Me.editAssenza08.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.editAssenza08.ForeColor = System.Drawing.Color.Maroon
        Me.editAssenza08.Location = New System.Drawing.Point(256, 216)
        Me.editAssenza08.MaxLength = 5
        Me.editAssenza08.Name = "editAssenza08"
        Me.editAssenza08.Size = New System.Drawing.Size(48, 20)
        Me.editAssenza08.TabIndex = 52
        Me.editAssenza08.Text = ""
        '
        'editAssenza07
        '
        Me.editAssenza07.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.editAssenza07.ForeColor = System.Drawing.Color.Maroon
        Me.editAssenza07.Location = New System.Drawing.Point(256, 192)
        Me.editAssenza07.MaxLength = 5
        Me.editAssenza07.Name = "editAssenza07"
        Me.editAssenza07.Size = New System.Drawing.Size(48, 20)
        Me.editAssenza07.TabIndex = 46
        Me.editAssenza07.Text = ""
        '
        'editAssenza06
        '
        Me.editAssenza06.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.editAssenza06.ForeColor = System.Drawing.Color.Maroon
        Me.editAssenza06.Location = New System.Drawing.Point(256, 168)
        Me.editAssenza06.MaxLength = 5
        Me.editAssenza06.Name = "editAssenza06"
        Me.editAssenza06.Size = New System.Drawing.Size(48, 20)
        Me.editAssenza06.TabIndex = 40
        Me.editAssenza06.Text = ""
        '
        'editAssenza05
        '
        Me.editAssenza05.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.editAssenza05.ForeColor = System.Drawing.Color.Maroon
        Me.editAssenza05.Location = New System.Drawing.Point(256, 144)
        Me.editAssenza05.MaxLength = 5
        Me.editAssenza05.Name = "editAssenza05"
        Me.editAssenza05.Size = New System.Drawing.Size(48, 20)
        Me.editAssenza05.TabIndex = 34
        Me.editAssenza05.Text = ""
        '
        'editAssenza04
        '
        Me.editAssenza04.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.editAssenza04.ForeColor = System.Drawing.Color.Maroon
        Me.editAssenza04.Location = New System.Drawing.Point(256, 120)
        Me.editAssenza04.MaxLength = 5
        Me.editAssenza04.Name = "editAssenza04"
        Me.editAssenza04.Size = New System.Drawing.Size(48, 20)
        Me.editAssenza04.TabIndex = 28
        Me.editAssenza04.Text = ""
        '
        'editAssenza03
        '
        Me.editAssenza03.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.editAssenza03.ForeColor = System.Drawing.Color.Maroon
        Me.editAssenza03.Location = New System.Drawing.Point(256, 96)
        Me.editAssenza03.MaxLength = 5
        Me.editAssenza03.Name = "editAssenza03"
        Me.editAssenza03.Size = New System.Drawing.Size(48, 20)
        Me.editAssenza03.TabIndex = 22
        Me.editAssenza03.Text = ""
        '
        'Assenza1
        '
        Me.Assenza1.Location = New System.Drawing.Point(256, 24)
        Me.Assenza1.Name = "Assenza1"
        Me.Assenza1.Size = New System.Drawing.Size(48, 23)
        Me.Assenza1.TabIndex = 4
        Me.Assenza1.Text = "Assenza"
        Me.Assenza1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'editAssenza02
        '
        Me.editAssenza02.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.editAssenza02.ForeColor = System.Drawing.Color.Maroon
        Me.editAssenza02.Location = New System.Drawing.Point(256, 72)
        Me.editAssenza02.MaxLength = 5
        Me.editAssenza02.Name = "editAssenza02"
        Me.editAssenza02.Size = New System.Drawing.Size(48, 20)
        Me.editAssenza02.TabIndex = 16
        Me.editAssenza02.Text = ""
        '
        'editAssenza01
        '
        Me.editAssenza01.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.editAssenza01.ForeColor = System.Drawing.Color.Maroon
        Me.editAssenza01.Location = New System.Drawing.Point(256, 48)
        Me.editAssenza01.MaxLength = 5
        Me.editAssenza01.Name = "editAssenza01"
        Me.editAssenza01.Size = New System.Drawing.Size(48, 20)
        Me.editAssenza01.TabIndex = 10
        Me.editAssenza01.Text = ""
        '
        'editEntrata011
        '
        Me.editEntrata011.AllowNull = True
        Me.editEntrata011.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata011.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata011.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editEntrata011.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata011.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editEntrata011.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata011.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata011.Location = New System.Drawing.Point(64, 48)
        Me.editEntrata011.Mask = "##:##"
        Me.editEntrata011.Multiline = False
        Me.editEntrata011.Name = "editEntrata011"
        Me.editEntrata011.NullString = "{null}"
        Me.editEntrata011.ReadOnly = False
        Me.editEntrata011.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata011.Style = Compona.Drawing.ControlPaint.ControlStyle.System
        Me.editEntrata011.TabIndex = 6
        Me.editEntrata011.Text = "  :  "
        Me.editEntrata011.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita011
        '
        Me.editUscita011.AllowNull = True
        Me.editUscita011.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita011.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita011.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editUscita011.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita011.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editUscita011.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita011.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita011.Location = New System.Drawing.Point(112, 48)
        Me.editUscita011.Mask = "##:##"
        Me.editUscita011.Multiline = False
        Me.editUscita011.Name = "editUscita011"
        Me.editUscita011.NullString = "{null}"
        Me.editUscita011.ReadOnly = False
        Me.editUscita011.Size = New System.Drawing.Size(40, 20)
        Me.editUscita011.Style = Compona.Drawing.ControlPaint.ControlStyle.System
        Me.editUscita011.TabIndex = 7
        Me.editUscita011.Text = "  :  "
        Me.editUscita011.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata012
        '
        Me.editEntrata012.AllowNull = True
        Me.editEntrata012.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata012.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata012.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editEntrata012.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata012.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editEntrata012.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata012.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata012.Location = New System.Drawing.Point(160, 48)
        Me.editEntrata012.Mask = "##:##"
        Me.editEntrata012.Multiline = False
        Me.editEntrata012.Name = "editEntrata012"
        Me.editEntrata012.NullString = "{null}"
        Me.editEntrata012.ReadOnly = False
        Me.editEntrata012.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata012.Style = Compona.Drawing.ControlPaint.ControlStyle.System
        Me.editEntrata012.TabIndex = 8
        Me.editEntrata012.Text = "  :  "
        Me.editEntrata012.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita012
        '
        Me.editUscita012.AllowNull = True
        Me.editUscita012.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita012.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita012.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editUscita012.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita012.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editUscita012.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita012.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita012.Location = New System.Drawing.Point(208, 48)
        Me.editUscita012.Mask = "##:##"
        Me.editUscita012.Multiline = False
        Me.editUscita012.Name = "editUscita012"
        Me.editUscita012.NullString = "{null}"
        Me.editUscita012.ReadOnly = False
        Me.editUscita012.Size = New System.Drawing.Size(40, 20)
        Me.editUscita012.Style = Compona.Drawing.ControlPaint.ControlStyle.System
        Me.editUscita012.TabIndex = 9
        Me.editUscita012.Text = "  :  "
        Me.editUscita012.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata021
        '
        Me.editEntrata021.AllowNull = True
        Me.editEntrata021.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata021.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata021.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editEntrata021.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata021.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editEntrata021.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata021.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata021.Location = New System.Drawing.Point(64, 72)
        Me.editEntrata021.Mask = "##:##"
        Me.editEntrata021.Multiline = False
        Me.editEntrata021.Name = "editEntrata021"
        Me.editEntrata021.NullString = "{null}"
        Me.editEntrata021.ReadOnly = False
        Me.editEntrata021.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata021.Style = Compona.Drawing.ControlPaint.ControlStyle.System
        Me.editEntrata021.TabIndex = 12
        Me.editEntrata021.Text = "  :  "
        Me.editEntrata021.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita021
        '
        Me.editUscita021.AllowNull = True
        Me.editUscita021.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita021.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita021.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editUscita021.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita021.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editUscita021.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita021.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita021.Location = New System.Drawing.Point(112, 72)
        Me.editUscita021.Mask = "##:##"
        Me.editUscita021.Multiline = False
        Me.editUscita021.Name = "editUscita021"
        Me.editUscita021.NullString = "{null}"
        Me.editUscita021.ReadOnly = False
        Me.editUscita021.Size = New System.Drawing.Size(40, 20)
        Me.editUscita021.Style = Compona.Drawing.ControlPaint.ControlStyle.System
        Me.editUscita021.TabIndex = 13
        Me.editUscita021.Text = "  :  "
        Me.editUscita021.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata022
        '
        Me.editEntrata022.AllowNull = True
        Me.editEntrata022.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata022.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata022.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editEntrata022.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata022.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editEntrata022.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata022.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata022.Location = New System.Drawing.Point(160, 72)
        Me.editEntrata022.Mask = "##:##"
        Me.editEntrata022.Multiline = False
        Me.editEntrata022.Name = "editEntrata022"
        Me.editEntrata022.NullString = "{null}"
        Me.editEntrata022.ReadOnly = False
        Me.editEntrata022.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata022.Style = Compona.Drawing.ControlPaint.ControlStyle.System
        Me.editEntrata022.TabIndex = 14
        Me.editEntrata022.Text = "  :  "
        Me.editEntrata022.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita022
        '
        Me.editUscita022.AllowNull = True
        Me.editUscita022.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita022.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita022.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editUscita022.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita022.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editUscita022.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita022.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita022.Location = New System.Drawing.Point(208, 72)
        Me.editUscita022.Mask = "##:##"
        Me.editUscita022.Multiline = False
        Me.editUscita022.Name = "editUscita022"
        Me.editUscita022.NullString = "{null}"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

#End Region

End Class
