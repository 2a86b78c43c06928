Imports System.Data.SqlClient

Imports C1.Win.C1TrueDBGrid
Imports C1.Win.C1Input
Imports Crystal = CrystalDecisions.CrystalReports.Engine


Imports C1.C1Zip

Partial Public Class FrmDipTimbraturaManuale
    Inherits System.Windows.Forms.Form

#Region "Codice generato da Progettazione Windows Form "
    'Codice generato da Progettazione Windows Form 
<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Me.editUscita022.ReadOnly = False
        Me.editUscita022.Size = New System.Drawing.Size(40, 20)
        Me.editUscita022.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editUscita022.TabIndex = 15
        Me.editUscita022.Text = "  :  "
        Me.editUscita022.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata031
        '
        Me.editEntrata031.AllowNull = True
        Me.editEntrata031.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata031.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata031.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editEntrata031.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata031.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editEntrata031.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata031.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata031.Location = New System.Drawing.Point(64, 96)
        Me.editEntrata031.Mask = "##:##"
        Me.editEntrata031.Multiline = False
        Me.editEntrata031.Name = "editEntrata031"
        Me.editEntrata031.NullString = "{null}"
        Me.editEntrata031.ReadOnly = False
        Me.editEntrata031.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata031.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editEntrata031.TabIndex = 18
        Me.editEntrata031.Text = "  :  "
        Me.editEntrata031.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita031
        '
        Me.editUscita031.AllowNull = True
        Me.editUscita031.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita031.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita031.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editUscita031.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita031.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editUscita031.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita031.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita031.Location = New System.Drawing.Point(112, 96)
        Me.editUscita031.Mask = "##:##"
        Me.editUscita031.Multiline = False
        Me.editUscita031.Name = "editUscita031"
        Me.editUscita031.NullString = "{null}"
        Me.editUscita031.ReadOnly = False
        Me.editUscita031.Size = New System.Drawing.Size(40, 20)
        Me.editUscita031.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editUscita031.TabIndex = 19
        Me.editUscita031.Text = "  :  "
        Me.editUscita031.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata032
        '
        Me.editEntrata032.AllowNull = True
        Me.editEntrata032.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata032.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata032.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editEntrata032.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata032.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editEntrata032.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata032.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata032.Location = New System.Drawing.Point(160, 96)
        Me.editEntrata032.Mask = "##:##"
        Me.editEntrata032.Multiline = False
        Me.editEntrata032.Name = "editEntrata032"
        Me.editEntrata032.NullString = "{null}"
        Me.editEntrata032.ReadOnly = False
        Me.editEntrata032.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata032.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editEntrata032.TabIndex = 20
        Me.editEntrata032.Text = "  :  "
        Me.editEntrata032.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita032
        '
        Me.editUscita032.AllowNull = True
        Me.editUscita032.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita032.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita032.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editUscita032.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita032.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editUscita032.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita032.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita032.Location = New System.Drawing.Point(208, 96)
        Me.editUscita032.Mask = "##:##"
        Me.editUscita032.Multiline = False
        Me.editUscita032.Name = "editUscita032"
        Me.editUscita032.NullString = "{null}"
        Me.editUscita032.ReadOnly = False
        Me.editUscita032.Size = New System.Drawing.Size(40, 20)
        Me.editUscita032.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editUscita032.TabIndex = 21
        Me.editUscita032.Text = "  :  "
        Me.editUscita032.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata041
        '
        Me.editEntrata041.AllowNull = True
        Me.editEntrata041.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata041.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata041.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editEntrata041.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata041.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editEntrata041.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata041.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata041.Location = New System.Drawing.Point(64, 120)
        Me.editEntrata041.Mask = "##:##"
        Me.editEntrata041.Multiline = False
        Me.editEntrata041.Name = "editEntrata041"
        Me.editEntrata041.NullString = "{null}"
        Me.editEntrata041.ReadOnly = False
        Me.editEntrata041.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata041.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editEntrata041.TabIndex = 24
        Me.editEntrata041.Text = "  :  "
        Me.editEntrata041.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita041
        '
        Me.editUscita041.AllowNull = True
        Me.editUscita041.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita041.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita041.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editUscita041.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita041.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editUscita041.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita041.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita041.Location = New System.Drawing.Point(112, 120)
        Me.editUscita041.Mask = "##:##"
        Me.editUscita041.Multiline = False
        Me.editUscita041.Name = "editUscita041"
        Me.editUscita041.NullString = "{null}"
        Me.editUscita041.ReadOnly = False
        Me.editUscita041.Size = New System.Drawing.Size(40, 20)
        Me.editUscita041.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editUscita041.TabIndex = 25
        Me.editUscita041.Text = "  :  "
        Me.editUscita041.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata042
        '
        Me.editEntrata042.AllowNull = True
        Me.editEntrata042.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata042.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata042.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editEntrata042.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata042.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editEntrata042.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata042.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata042.Location = New System.Drawing.Point(160, 120)
        Me.editEntrata042.Mask = "##:##"
        Me.editEntrata042.Multiline = False
        Me.editEntrata042.Name = "editEntrata042"
        Me.editEntrata042.NullString = "{null}"
        Me.editEntrata042.ReadOnly = False
        Me.editEntrata042.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata042.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editEntrata042.TabIndex = 26
        Me.editEntrata042.Text = "  :  "
        Me.editEntrata042.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita042
        '
        Me.editUscita042.AllowNull = True
        Me.editUscita042.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita042.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita042.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editUscita042.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita042.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editUscita042.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita042.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita042.Location = New System.Drawing.Point(208, 120)
        Me.editUscita042.Mask = "##:##"
        Me.editUscita042.Multiline = False
        Me.editUscita042.Name = "editUscita042"
        Me.editUscita042.NullString = "{null}"
        Me.editUscita042.ReadOnly = False
        Me.editUscita042.Size = New System.Drawing.Size(40, 20)
        Me.editUscita042.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editUscita042.TabIndex = 27
        Me.editUscita042.Text = "  :  "
        Me.editUscita042.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata051
        '
        Me.editEntrata051.AllowNull = True
        Me.editEntrata051.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata051.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata051.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editEntrata051.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata051.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editEntrata051.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata051.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata051.Location = New System.Drawing.Point(64, 144)
        Me.editEntrata051.Mask = "##:##"
        Me.editEntrata051.Multiline = False
        Me.editEntrata051.Name = "editEntrata051"
        Me.editEntrata051.NullString = "{null}"
        Me.editEntrata051.ReadOnly = False
        Me.editEntrata051.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata051.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editEntrata051.TabIndex = 30
        Me.editEntrata051.Text = "  :  "
        Me.editEntrata051.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita051
        '
        Me.editUscita051.AllowNull = True
        Me.editUscita051.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita051.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita051.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editUscita051.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita051.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editUscita051.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita051.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita051.Location = New System.Drawing.Point(112, 144)
        Me.editUscita051.Mask = "##:##"
        Me.editUscita051.Multiline = False
        Me.editUscita051.Name = "editUscita051"
        Me.editUscita051.NullString = "{null}"
        Me.editUscita051.ReadOnly = False
        Me.editUscita051.Size = New System.Drawing.Size(40, 20)
        Me.editUscita051.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editUscita051.TabIndex = 31
        Me.editUscita051.Text = "  :  "
        Me.editUscita051.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata052
        '
        Me.editEntrata052.AllowNull = True
        Me.editEntrata052.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata052.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata052.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editEntrata052.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata052.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editEntrata052.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata052.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata052.Location = New System.Drawing.Point(160, 144)
        Me.editEntrata052.Mask = "##:##"
        Me.editEntrata052.Multiline = False
        Me.editEntrata052.Name = "editEntrata052"
        Me.editEntrata052.NullString = "{null}"
        Me.editEntrata052.ReadOnly = False
        Me.editEntrata052.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata052.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editEntrata052.TabIndex = 32
        Me.editEntrata052.Text = "  :  "
        Me.editEntrata052.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita052
        '
        Me.editUscita052.AllowNull = True
        Me.editUscita052.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita052.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita052.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editUscita052.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita052.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editUscita052.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita052.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita052.Location = New System.Drawing.Point(208, 144)
        Me.editUscita052.Mask = "##:##"
        Me.editUscita052.Multiline = False
        Me.editUscita052.Name = "editUscita052"
        Me.editUscita052.NullString = "{null}"
        Me.editUscita052.ReadOnly = False
        Me.editUscita052.Size = New System.Drawing.Size(40, 20)
        Me.editUscita052.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editUscita052.TabIndex = 33
        Me.editUscita052.Text = "  :  "
        Me.editUscita052.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata061
        '
        Me.editEntrata061.AllowNull = True
        Me.editEntrata061.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata061.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata061.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editEntrata061.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata061.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editEntrata061.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata061.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata061.Location = New System.Drawing.Point(64, 168)
        Me.editEntrata061.Mask = "##:##"
        Me.editEntrata061.Multiline = False
        Me.editEntrata061.Name = "editEntrata061"
        Me.editEntrata061.NullString = "{null}"
        Me.editEntrata061.ReadOnly = False
        Me.editEntrata061.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata061.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editEntrata061.TabIndex = 36
        Me.editEntrata061.Text = "  :  "
        Me.editEntrata061.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita061
        '
        Me.editUscita061.AllowNull = True
        Me.editUscita061.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita061.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita061.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editUscita061.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita061.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editUscita061.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita061.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita061.Location = New System.Drawing.Point(112, 168)
        Me.editUscita061.Mask = "##:##"
        Me.editUscita061.Multiline = False
        Me.editUscita061.Name = "editUscita061"
        Me.editUscita061.NullString = "{null}"
        Me.editUscita061.ReadOnly = False
        Me.editUscita061.Size = New System.Drawing.Size(40, 20)
        Me.editUscita061.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editUscita061.TabIndex = 37
        Me.editUscita061.Text = "  :  "
        Me.editUscita061.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata062
        '
        Me.editEntrata062.AllowNull = True
        Me.editEntrata062.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata062.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata062.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editEntrata062.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata062.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editEntrata062.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata062.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata062.Location = New System.Drawing.Point(160, 168)
        Me.editEntrata062.Mask = "##:##"
        Me.editEntrata062.Multiline = False
        Me.editEntrata062.Name = "editEntrata062"
        Me.editEntrata062.NullString = "{null}"
        Me.editEntrata062.ReadOnly = False
        Me.editEntrata062.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata062.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editEntrata062.TabIndex = 38
        Me.editEntrata062.Text = "  :  "
        Me.editEntrata062.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita062
        '
        Me.editUscita062.AllowNull = True
        Me.editUscita062.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita062.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita062.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editUscita062.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita062.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editUscita062.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita062.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita062.Location = New System.Drawing.Point(208, 168)
        Me.editUscita062.Mask = "##:##"
        Me.editUscita062.Multiline = False
        Me.editUscita062.Name = "editUscita062"
        Me.editUscita062.NullString = "{null}"
        Me.editUscita062.ReadOnly = False
        Me.editUscita062.Size = New System.Drawing.Size(40, 20)
        Me.editUscita062.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editUscita062.TabIndex = 39
        Me.editUscita062.Text = "  :  "
        Me.editUscita062.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata071
        '
        Me.editEntrata071.AllowNull = True
        Me.editEntrata071.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata071.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata071.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editEntrata071.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata071.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editEntrata071.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata071.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata071.Location = New System.Drawing.Point(64, 192)
        Me.editEntrata071.Mask = "##:##"
        Me.editEntrata071.Multiline = False
        Me.editEntrata071.Name = "editEntrata071"
        Me.editEntrata071.NullString = "{null}"
        Me.editEntrata071.ReadOnly = False
        Me.editEntrata071.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata071.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editEntrata071.TabIndex = 42
        Me.editEntrata071.Text = "  :  "
        Me.editEntrata071.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita071
        '
        Me.editUscita071.AllowNull = True
        Me.editUscita071.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita071.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita071.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editUscita071.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita071.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editUscita071.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita071.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita071.Location = New System.Drawing.Point(112, 192)
        Me.editUscita071.Mask = "##:##"
        Me.editUscita071.Multiline = False
        Me.editUscita071.Name = "editUscita071"
        Me.editUscita071.NullString = "{null}"
        Me.editUscita071.ReadOnly = False
        Me.editUscita071.Size = New System.Drawing.Size(40, 20)
        Me.editUscita071.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editUscita071.TabIndex = 43
        Me.editUscita071.Text = "  :  "
        Me.editUscita071.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata072
        '
        Me.editEntrata072.AllowNull = True
        Me.editEntrata072.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata072.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata072.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editEntrata072.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata072.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editEntrata072.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata072.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata072.Location = New System.Drawing.Point(160, 192)
        Me.editEntrata072.Mask = "##:##"
        Me.editEntrata072.Multiline = False
        Me.editEntrata072.Name = "editEntrata072"
        Me.editEntrata072.NullString = "{null}"
        Me.editEntrata072.ReadOnly = False
        Me.editEntrata072.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata072.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editEntrata072.TabIndex = 44
        Me.editEntrata072.Text = "  :  "
        Me.editEntrata072.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita072
        '
        Me.editUscita072.AllowNull = True
        Me.editUscita072.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita072.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita072.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editUscita072.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita072.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editUscita072.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita072.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita072.Location = New System.Drawing.Point(208, 192)
        Me.editUscita072.Mask = "##:##"
        Me.editUscita072.Multiline = False
        Me.editUscita072.Name = "editUscita072"
        Me.editUscita072.NullString = "{null}"
        Me.editUscita072.ReadOnly = False
        Me.editUscita072.Size = New System.Drawing.Size(40, 20)
        Me.editUscita072.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editUscita072.TabIndex = 45
        Me.editUscita072.Text = "  :  "
        Me.editUscita072.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata081
        '
        Me.editEntrata081.AllowNull = True
        Me.editEntrata081.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata081.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata081.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editEntrata081.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata081.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editEntrata081.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata081.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata081.Location = New System.Drawing.Point(64, 216)
        Me.editEntrata081.Mask = "##:##"
        Me.editEntrata081.Multiline = False
        Me.editEntrata081.Name = "editEntrata081"
        Me.editEntrata081.NullString = "{null}"
        Me.editEntrata081.ReadOnly = False
        Me.editEntrata081.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata081.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editEntrata081.TabIndex = 48
        Me.editEntrata081.Text = "  :  "
        Me.editEntrata081.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita081
        '
        Me.editUscita081.AllowNull = True
        Me.editUscita081.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita081.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita081.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editUscita081.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita081.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editUscita081.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita081.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita081.Location = New System.Drawing.Point(112, 216)
        Me.editUscita081.Mask = "##:##"
        Me.editUscita081.Multiline = False
        Me.editUscita081.Name = "editUscita081"
        Me.editUscita081.NullString = "{null}"
        Me.editUscita081.ReadOnly = False
        Me.editUscita081.Size = New System.Drawing.Size(40, 20)
        Me.editUscita081.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editUscita081.TabIndex = 49
        Me.editUscita081.Text = "  :  "
        Me.editUscita081.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata082
        '
        Me.editEntrata082.AllowNull = True
        Me.editEntrata082.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata082.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata082.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editEntrata082.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata082.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editEntrata082.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata082.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata082.Location = New System.Drawing.Point(160, 216)
        Me.editEntrata082.Mask = "##:##"
        Me.editEntrata082.Multiline = False
        Me.editEntrata082.Name = "editEntrata082"
        Me.editEntrata082.NullString = "{null}"
        Me.editEntrata082.ReadOnly = False
        Me.editEntrata082.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata082.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editEntrata082.TabIndex = 50
        Me.editEntrata082.Text = "  :  "
        Me.editEntrata082.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita082
        '
        Me.editUscita082.AllowNull = True
        Me.editUscita082.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita082.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita082.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editUscita082.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita082.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editUscita082.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita082.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita082.Location = New System.Drawing.Point(208, 216)
        Me.editUscita082.Mask = "##:##"
        Me.editUscita082.Multiline = False
        Me.editUscita082.Name = "editUscita082"
        Me.editUscita082.NullString = "{null}"
        Me.editUscita082.ReadOnly = False
        Me.editUscita082.Size = New System.Drawing.Size(40, 20)
        Me.editUscita082.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editUscita082.TabIndex = 51
        Me.editUscita082.Text = "  :  "
        Me.editUscita082.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata091
        '
        Me.editEntrata091.AllowNull = True
        Me.editEntrata091.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata091.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata091.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editEntrata091.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata091.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editEntrata091.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata091.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata091.Location = New System.Drawing.Point(64, 240)
        Me.editEntrata091.Mask = "##:##"
        Me.editEntrata091.Multiline = False
        Me.editEntrata091.Name = "editEntrata091"
        Me.editEntrata091.NullString = "{null}"
        Me.editEntrata091.ReadOnly = False
        Me.editEntrata091.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata091.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editEntrata091.TabIndex = 54
        Me.editEntrata091.Text = "  :  "
        Me.editEntrata091.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita091
        '
        Me.editUscita091.AllowNull = True
        Me.editUscita091.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita091.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita091.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editUscita091.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita091.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editUscita091.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita091.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita091.Location = New System.Drawing.Point(112, 240)
        Me.editUscita091.Mask = "##:##"
        Me.editUscita091.Multiline = False
        Me.editUscita091.Name = "editUscita091"
        Me.editUscita091.NullString = "{null}"
        Me.editUscita091.ReadOnly = False
        Me.editUscita091.Size = New System.Drawing.Size(40, 20)
        Me.editUscita091.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editUscita091.TabIndex = 55
        Me.editUscita091.Text = "  :  "
        Me.editUscita091.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata092
        '
        Me.editEntrata092.AllowNull = True
        Me.editEntrata092.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata092.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata092.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editEntrata092.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata092.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editEntrata092.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata092.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata092.Location = New System.Drawing.Point(160, 240)
        Me.editEntrata092.Mask = "##:##"
        Me.editEntrata092.Multiline = False
        Me.editEntrata092.Name = "editEntrata092"
        Me.editEntrata092.NullString = "{null}"
        Me.editEntrata092.ReadOnly = False
        Me.editEntrata092.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata092.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editEntrata092.TabIndex = 56
        Me.editEntrata092.Text = "  :  "
        Me.editEntrata092.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita092
        '
        Me.editUscita092.AllowNull = True
        Me.editUscita092.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita092.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita092.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editUscita092.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita092.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editUscita092.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita092.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita092.Location = New System.Drawing.Point(208, 240)
        Me.editUscita092.Mask = "##:##"
        Me.editUscita092.Multiline = False
        Me.editUscita092.Name = "editUscita092"
        Me.editUscita092.NullString = "{null}"
        Me.editUscita092.ReadOnly = False
        Me.editUscita092.Size = New System.Drawing.Size(40, 20)
        Me.editUscita092.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editUscita092.TabIndex = 57
        Me.editUscita092.Text = "  :  "
        Me.editUscita092.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata101
        '
        Me.editEntrata101.AllowNull = True
        Me.editEntrata101.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata101.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata101.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editEntrata101.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata101.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editEntrata101.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata101.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata101.Location = New System.Drawing.Point(64, 264)
        Me.editEntrata101.Mask = "##:##"
        Me.editEntrata101.Multiline = False
        Me.editEntrata101.Name = "editEntrata101"
        Me.editEntrata101.NullString = "{null}"
        Me.editEntrata101.ReadOnly = False
        Me.editEntrata101.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata101.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editEntrata101.TabIndex = 60
        Me.editEntrata101.Text = "  :  "
        Me.editEntrata101.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita101
        '
        Me.editUscita101.AllowNull = True
        Me.editUscita101.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita101.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita101.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editUscita101.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita101.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editUscita101.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita101.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita101.Location = New System.Drawing.Point(112, 264)
        Me.editUscita101.Mask = "##:##"
        Me.editUscita101.Multiline = False
        Me.editUscita101.Name = "editUscita101"
        Me.editUscita101.NullString = "{null}"
        Me.editUscita101.ReadOnly = False
        Me.editUscita101.Size = New System.Drawing.Size(40, 20)
        Me.editUscita101.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editUscita101.TabIndex = 61
        Me.editUscita101.Text = "  :  "
        Me.editUscita101.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata102
        '
        Me.editEntrata102.AllowNull = True
        Me.editEntrata102.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata102.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata102.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editEntrata102.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata102.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editEntrata102.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata102.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata102.Location = New System.Drawing.Point(160, 264)
        Me.editEntrata102.Mask = "##:##"
        Me.editEntrata102.Multiline = False
        Me.editEntrata102.Name = "editEntrata102"
        Me.editEntrata102.NullString = "{null}"
        Me.editEntrata102.ReadOnly = False
        Me.editEntrata102.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata102.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editEntrata102.TabIndex = 62
        Me.editEntrata102.Text = "  :  "
        Me.editEntrata102.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita102
        '
        Me.editUscita102.AllowNull = True
        Me.editUscita102.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita102.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita102.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editUscita102.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita102.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editUscita102.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita102.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita102.Location = New System.Drawing.Point(208, 264)
        Me.editUscita102.Mask = "##:##"
        Me.editUscita102.Multiline = False
        Me.editUscita102.Name = "editUscita102"
        Me.editUscita102.NullString = "{null}"
        Me.editUscita102.ReadOnly = False
        Me.editUscita102.Size = New System.Drawing.Size(40, 20)
        Me.editUscita102.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editUscita102.TabIndex = 63
        Me.editUscita102.Text = "  :  "
        Me.editUscita102.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata111
        '
        Me.editEntrata111.AllowNull = True
        Me.editEntrata111.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata111.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata111.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editEntrata111.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata111.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editEntrata111.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata111.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata111.Location = New System.Drawing.Point(64, 288)
        Me.editEntrata111.Mask = "##:##"
        Me.editEntrata111.Multiline = False
        Me.editEntrata111.Name = "editEntrata111"
        Me.editEntrata111.NullString = "{null}"
        Me.editEntrata111.ReadOnly = False
        Me.editEntrata111.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata111.Style = Compona.Drawing.ControlPaint.ControlStyle.Style1
        Me.editEntrata111.TabIndex = 66
        Me.editEntrata111.Text = "  :  "
        Me.editEntrata111.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita111
        '
        Me.editUscita111.AllowNull = True
        Me.editUscita111.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita111.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita111.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
        Me.editUscita111.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita111.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editUscita111.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita111.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita111.Location = New System.Drawing.Point(112, 288)
        Me.editUscita111.Mask = "##:##"
        Me.editUscita111.Multiline = False
        Me.editUscita111.Name = "editUscita111"
        Me.editUscita111.NullString = "{null}"
    End Sub

#End Region

End Class
