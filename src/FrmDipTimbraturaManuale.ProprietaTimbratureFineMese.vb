Partial Public Class FrmDipTimbraturaManuale
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        '
        'editEntrata242
        '
        Me.editEntrata242.Multiline = False
        Me.editEntrata242.Name = "editEntrata242"
        Me.editEntrata242.NullString = "{null}"
        Me.editEntrata242.ReadOnly = False
        Me.editEntrata242.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata242.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
        Me.editEntrata242.TabIndex = 56
        Me.editEntrata242.Text = "  :  "
        Me.editEntrata242.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita242
        '
        Me.editUscita242.AllowNull = True
        Me.editUscita242.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita242.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita242.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingle
        Me.editUscita242.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita242.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editUscita242.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita242.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editUscita242.Location = New System.Drawing.Point(208, 240)
        Me.editUscita242.Mask = "##:##"
        Me.editUscita242.Multiline = False
        Me.editUscita242.Name = "editUscita242"
        Me.editUscita242.NullString = "{null}"
        Me.editUscita242.ReadOnly = False
        Me.editUscita242.Size = New System.Drawing.Size(40, 20)
        Me.editUscita242.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
        Me.editUscita242.TabIndex = 57
        Me.editUscita242.Text = "  :  "
        Me.editUscita242.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata251
        '
        Me.editEntrata251.AllowNull = True
        Me.editEntrata251.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata251.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata251.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingle
        Me.editEntrata251.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata251.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editEntrata251.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata251.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editEntrata251.Location = New System.Drawing.Point(64, 264)
        Me.editEntrata251.Mask = "##:##"
        Me.editEntrata251.Multiline = False
        Me.editEntrata251.Name = "editEntrata251"
        Me.editEntrata251.NullString = "{null}"
        Me.editEntrata251.ReadOnly = False
        Me.editEntrata251.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata251.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
        Me.editEntrata251.TabIndex = 60
        Me.editEntrata251.Text = "  :  "
        Me.editEntrata251.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita251
        '
        Me.editUscita251.AllowNull = True
        Me.editUscita251.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita251.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita251.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingle
        Me.editUscita251.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita251.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editUscita251.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita251.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editUscita251.Location = New System.Drawing.Point(112, 264)
        Me.editUscita251.Mask = "##:##"
        Me.editUscita251.Multiline = False
        Me.editUscita251.Name = "editUscita251"
        Me.editUscita251.NullString = "{null}"
        Me.editUscita251.ReadOnly = False
        Me.editUscita251.Size = New System.Drawing.Size(40, 20)
        Me.editUscita251.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
        Me.editUscita251.TabIndex = 61
        Me.editUscita251.Text = "  :  "
        Me.editUscita251.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata252
        '
        Me.editEntrata252.AllowNull = True
        Me.editEntrata252.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata252.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata252.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingle
        Me.editEntrata252.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata252.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editEntrata252.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata252.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editEntrata252.Location = New System.Drawing.Point(160, 264)
        Me.editEntrata252.Mask = "##:##"
        Me.editEntrata252.Multiline = False
        Me.editEntrata252.Name = "editEntrata252"
        Me.editEntrata252.NullString = "{null}"
        Me.editEntrata252.ReadOnly = False
        Me.editEntrata252.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata252.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
        Me.editEntrata252.TabIndex = 62
        Me.editEntrata252.Text = "  :  "
        Me.editEntrata252.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita252
        '
        Me.editUscita252.AllowNull = True
        Me.editUscita252.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita252.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita252.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingle
        Me.editUscita252.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita252.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editUscita252.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita252.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editUscita252.Location = New System.Drawing.Point(208, 264)
        Me.editUscita252.Mask = "##:##"
        Me.editUscita252.Multiline = False
        Me.editUscita252.Name = "editUscita252"
        Me.editUscita252.NullString = "{null}"
        Me.editUscita252.ReadOnly = False
        Me.editUscita252.Size = New System.Drawing.Size(40, 20)
        Me.editUscita252.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
        Me.editUscita252.TabIndex = 63
        Me.editUscita252.Text = "  :  "
        Me.editUscita252.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata261
        '
        Me.editEntrata261.AllowNull = True
        Me.editEntrata261.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata261.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata261.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingle
        Me.editEntrata261.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata261.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editEntrata261.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata261.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editEntrata261.Location = New System.Drawing.Point(64, 288)
        Me.editEntrata261.Mask = "##:##"
        Me.editEntrata261.Multiline = False
        Me.editEntrata261.Name = "editEntrata261"
        Me.editEntrata261.NullString = "{null}"
        Me.editEntrata261.ReadOnly = False
        Me.editEntrata261.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata261.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
        Me.editEntrata261.TabIndex = 66
        Me.editEntrata261.Text = "  :  "
        Me.editEntrata261.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita261
        '
        Me.editUscita261.AllowNull = True
        Me.editUscita261.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita261.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita261.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingle
        Me.editUscita261.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita261.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editUscita261.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita261.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editUscita261.Location = New System.Drawing.Point(112, 288)
        Me.editUscita261.Mask = "##:##"
        Me.editUscita261.Multiline = False
        Me.editUscita261.Name = "editUscita261"
        Me.editUscita261.NullString = "{null}"
        Me.editUscita261.ReadOnly = False
        Me.editUscita261.Size = New System.Drawing.Size(40, 20)
        Me.editUscita261.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
        Me.editUscita261.TabIndex = 67
        Me.editUscita261.Text = "  :  "
        Me.editUscita261.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata262
        '
        Me.editEntrata262.AllowNull = True
        Me.editEntrata262.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata262.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata262.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingle
        Me.editEntrata262.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata262.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editEntrata262.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata262.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editEntrata262.Location = New System.Drawing.Point(160, 288)
        Me.editEntrata262.Mask = "##:##"
        Me.editEntrata262.Multiline = False
        Me.editEntrata262.Name = "editEntrata262"
        Me.editEntrata262.NullString = "{null}"
        Me.editEntrata262.ReadOnly = False
        Me.editEntrata262.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata262.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
        Me.editEntrata262.TabIndex = 68
        Me.editEntrata262.Text = "  :  "
        Me.editEntrata262.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita262
        '
        Me.editUscita262.AllowNull = True
        Me.editUscita262.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita262.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita262.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingle
        Me.editUscita262.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita262.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editUscita262.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita262.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editUscita262.Location = New System.Drawing.Point(208, 288)
        Me.editUscita262.Mask = "##:##"
        Me.editUscita262.Multiline = False
        Me.editUscita262.Name = "editUscita262"
        Me.editUscita262.NullString = "{null}"
        Me.editUscita262.ReadOnly = False
        Me.editUscita262.Size = New System.Drawing.Size(40, 20)
        Me.editUscita262.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
        Me.editUscita262.TabIndex = 69
        Me.editUscita262.Text = "  :  "
        Me.editUscita262.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata271
        '
        Me.editEntrata271.AllowNull = True
        Me.editEntrata271.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata271.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata271.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingle
        Me.editEntrata271.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata271.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editEntrata271.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata271.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editEntrata271.Location = New System.Drawing.Point(64, 312)
        Me.editEntrata271.Mask = "##:##"
        Me.editEntrata271.Multiline = False
        Me.editEntrata271.Name = "editEntrata271"
        Me.editEntrata271.NullString = "{null}"
        Me.editEntrata271.ReadOnly = False
        Me.editEntrata271.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata271.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
        Me.editEntrata271.TabIndex = 72
        Me.editEntrata271.Text = "  :  "
        Me.editEntrata271.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita271
        '
        Me.editUscita271.AllowNull = True
        Me.editUscita271.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita271.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita271.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingle
        Me.editUscita271.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita271.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editUscita271.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita271.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editUscita271.Location = New System.Drawing.Point(112, 312)
        Me.editUscita271.Mask = "##:##"
        Me.editUscita271.Multiline = False
        Me.editUscita271.Name = "editUscita271"
        Me.editUscita271.NullString = "{null}"
        Me.editUscita271.ReadOnly = False
        Me.editUscita271.Size = New System.Drawing.Size(40, 20)
        Me.editUscita271.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
        Me.editUscita271.TabIndex = 73
        Me.editUscita271.Text = "  :  "
        Me.editUscita271.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata272
        '
        Me.editEntrata272.AllowNull = True
        Me.editEntrata272.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata272.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata272.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingle
        Me.editEntrata272.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata272.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editEntrata272.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata272.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editEntrata272.Location = New System.Drawing.Point(160, 312)
        Me.editEntrata272.Mask = "##:##"
        Me.editEntrata272.Multiline = False
        Me.editEntrata272.Name = "editEntrata272"
        Me.editEntrata272.NullString = "{null}"
        Me.editEntrata272.ReadOnly = False
        Me.editEntrata272.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata272.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
        Me.editEntrata272.TabIndex = 74
        Me.editEntrata272.Text = "  :  "
        Me.editEntrata272.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita272
        '
        Me.editUscita272.AllowNull = True
        Me.editUscita272.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita272.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita272.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingle
        Me.editUscita272.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita272.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editUscita272.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita272.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editUscita272.Location = New System.Drawing.Point(208, 312)
        Me.editUscita272.Mask = "##:##"
        Me.editUscita272.Multiline = False
        Me.editUscita272.Name = "editUscita272"
        Me.editUscita272.NullString = "{null}"
        Me.editUscita272.ReadOnly = False
        Me.editUscita272.Size = New System.Drawing.Size(40, 20)
        Me.editUscita272.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
        Me.editUscita272.TabIndex = 75
        Me.editUscita272.Text = "  :  "
        Me.editUscita272.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata281
        '
        Me.editEntrata281.AllowNull = True
        Me.editEntrata281.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata281.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata281.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingle
        Me.editEntrata281.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata281.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editEntrata281.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata281.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editEntrata281.Location = New System.Drawing.Point(64, 336)
        Me.editEntrata281.Mask = "##:##"
        Me.editEntrata281.Multiline = False
        Me.editEntrata281.Name = "editEntrata281"
        Me.editEntrata281.NullString = "{null}"
        Me.editEntrata281.ReadOnly = False
        Me.editEntrata281.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata281.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
        Me.editEntrata281.TabIndex = 78
        Me.editEntrata281.Text = "  :  "
        Me.editEntrata281.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita281
        '
        Me.editUscita281.AllowNull = True
        Me.editUscita281.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita281.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita281.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingle
        Me.editUscita281.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita281.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editUscita281.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita281.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editUscita281.Location = New System.Drawing.Point(112, 336)
        Me.editUscita281.Mask = "##:##"
        Me.editUscita281.Multiline = False
        Me.editUscita281.Name = "editUscita281"
        Me.editUscita281.NullString = "{null}"
        Me.editUscita281.ReadOnly = False
        Me.editUscita281.Size = New System.Drawing.Size(40, 20)
        Me.editUscita281.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
        Me.editUscita281.TabIndex = 79
        Me.editUscita281.Text = "  :  "
        Me.editUscita281.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata282
        '
        Me.editEntrata282.AllowNull = True
        Me.editEntrata282.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata282.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata282.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingle
        Me.editEntrata282.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata282.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editEntrata282.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata282.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editEntrata282.Location = New System.Drawing.Point(160, 336)
        Me.editEntrata282.Mask = "##:##"
        Me.editEntrata282.Multiline = False
        Me.editEntrata282.Name = "editEntrata282"
        Me.editEntrata282.NullString = "{null}"
        Me.editEntrata282.ReadOnly = False
        Me.editEntrata282.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata282.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
        Me.editEntrata282.TabIndex = 80
        Me.editEntrata282.Text = "  :  "
        Me.editEntrata282.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita282
        '
        Me.editUscita282.AllowNull = True
        Me.editUscita282.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita282.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita282.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingle
        Me.editUscita282.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita282.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editUscita282.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita282.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editUscita282.Location = New System.Drawing.Point(208, 336)
        Me.editUscita282.Mask = "##:##"
        Me.editUscita282.Multiline = False
        Me.editUscita282.Name = "editUscita282"
        Me.editUscita282.NullString = "{null}"
        Me.editUscita282.ReadOnly = False
        Me.editUscita282.Size = New System.Drawing.Size(40, 20)
        Me.editUscita282.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
        Me.editUscita282.TabIndex = 81
        Me.editUscita282.Text = "  :  "
        Me.editUscita282.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata291
        '
        Me.editEntrata291.AllowNull = True
        Me.editEntrata291.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata291.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata291.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingle
        Me.editEntrata291.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata291.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editEntrata291.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata291.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editEntrata291.Location = New System.Drawing.Point(64, 360)
        Me.editEntrata291.Mask = "##:##"
        Me.editEntrata291.Multiline = False
        Me.editEntrata291.Name = "editEntrata291"
        Me.editEntrata291.NullString = "{null}"
        Me.editEntrata291.ReadOnly = False
        Me.editEntrata291.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata291.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
        Me.editEntrata291.TabIndex = 84
        Me.editEntrata291.Text = "  :  "
        Me.editEntrata291.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita291
        '
        Me.editUscita291.AllowNull = True
        Me.editUscita291.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita291.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita291.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingle
        Me.editUscita291.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita291.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editUscita291.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita291.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editUscita291.Location = New System.Drawing.Point(112, 360)
        Me.editUscita291.Mask = "##:##"
        Me.editUscita291.Multiline = False
        Me.editUscita291.Name = "editUscita291"
        Me.editUscita291.NullString = "{null}"
        Me.editUscita291.ReadOnly = False
        Me.editUscita291.Size = New System.Drawing.Size(40, 20)
        Me.editUscita291.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
        Me.editUscita291.TabIndex = 85
        Me.editUscita291.Text = "  :  "
        Me.editUscita291.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata292
        '
        Me.editEntrata292.AllowNull = True
        Me.editEntrata292.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata292.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata292.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingle
        Me.editEntrata292.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata292.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editEntrata292.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata292.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editEntrata292.Location = New System.Drawing.Point(160, 360)
        Me.editEntrata292.Mask = "##:##"
        Me.editEntrata292.Multiline = False
        Me.editEntrata292.Name = "editEntrata292"
        Me.editEntrata292.NullString = "{null}"
        Me.editEntrata292.ReadOnly = False
        Me.editEntrata292.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata292.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
        Me.editEntrata292.TabIndex = 86
        Me.editEntrata292.Text = "  :  "
        Me.editEntrata292.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita292
        '
        Me.editUscita292.AllowNull = True
        Me.editUscita292.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita292.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita292.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingle
        Me.editUscita292.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita292.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editUscita292.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita292.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editUscita292.Location = New System.Drawing.Point(208, 360)
        Me.editUscita292.Mask = "##:##"
        Me.editUscita292.Multiline = False
        Me.editUscita292.Name = "editUscita292"
        Me.editUscita292.NullString = "{null}"
        Me.editUscita292.ReadOnly = False
        Me.editUscita292.Size = New System.Drawing.Size(40, 20)
        Me.editUscita292.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
        Me.editUscita292.TabIndex = 87
        Me.editUscita292.Text = "  :  "
        Me.editUscita292.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata301
        '
        Me.editEntrata301.AllowNull = True
        Me.editEntrata301.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata301.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata301.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingle
        Me.editEntrata301.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata301.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editEntrata301.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata301.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editEntrata301.Location = New System.Drawing.Point(64, 384)
        Me.editEntrata301.Mask = "##:##"
        Me.editEntrata301.Multiline = False
        Me.editEntrata301.Name = "editEntrata301"
        Me.editEntrata301.NullString = "{null}"
        Me.editEntrata301.ReadOnly = False
        Me.editEntrata301.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata301.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
        Me.editEntrata301.TabIndex = 90
        Me.editEntrata301.Text = "  :  "
        Me.editEntrata301.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita301
        '
        Me.editUscita301.AllowNull = True
        Me.editUscita301.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita301.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita301.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingle
        Me.editUscita301.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita301.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editUscita301.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita301.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editUscita301.Location = New System.Drawing.Point(112, 384)
        Me.editUscita301.Mask = "##:##"
        Me.editUscita301.Multiline = False
        Me.editUscita301.Name = "editUscita301"
        Me.editUscita301.NullString = "{null}"
        Me.editUscita301.ReadOnly = False
        Me.editUscita301.Size = New System.Drawing.Size(40, 20)
        Me.editUscita301.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
        Me.editUscita301.TabIndex = 91
        Me.editUscita301.Text = "  :  "
        Me.editUscita301.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata302
        '
        Me.editEntrata302.AllowNull = True
        Me.editEntrata302.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata302.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata302.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingle
        Me.editEntrata302.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata302.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editEntrata302.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata302.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editEntrata302.Location = New System.Drawing.Point(160, 384)
        Me.editEntrata302.Mask = "##:##"
        Me.editEntrata302.Multiline = False
        Me.editEntrata302.Name = "editEntrata302"
        Me.editEntrata302.NullString = "{null}"
        Me.editEntrata302.ReadOnly = False
        Me.editEntrata302.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata302.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
        Me.editEntrata302.TabIndex = 92
        Me.editEntrata302.Text = "  :  "
        Me.editEntrata302.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita302
        '
        Me.editUscita302.AllowNull = True
        Me.editUscita302.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita302.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita302.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingle
        Me.editUscita302.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita302.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editUscita302.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita302.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editUscita302.Location = New System.Drawing.Point(208, 384)
        Me.editUscita302.Mask = "##:##"
        Me.editUscita302.Multiline = False
        Me.editUscita302.Name = "editUscita302"
        Me.editUscita302.NullString = "{null}"
        Me.editUscita302.ReadOnly = False
        Me.editUscita302.Size = New System.Drawing.Size(40, 20)
        Me.editUscita302.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
        Me.editUscita302.TabIndex = 93
        Me.editUscita302.Text = "  :  "
        Me.editUscita302.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata311
        '
        Me.editEntrata311.AllowNull = True
        Me.editEntrata311.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata311.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata311.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingle
        Me.editEntrata311.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata311.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editEntrata311.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata311.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editEntrata311.Location = New System.Drawing.Point(64, 408)
        Me.editEntrata311.Mask = "##:##"
        Me.editEntrata311.Multiline = False
        Me.editEntrata311.Name = "editEntrata311"
        Me.editEntrata311.NullString = "{null}"
        Me.editEntrata311.ReadOnly = False
        Me.editEntrata311.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata311.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
        Me.editEntrata311.TabIndex = 96
        Me.editEntrata311.Text = "  :  "
        Me.editEntrata311.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita311
        '
        Me.editUscita311.AllowNull = True
        Me.editUscita311.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita311.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita311.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingle
        Me.editUscita311.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita311.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editUscita311.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita311.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editUscita311.Location = New System.Drawing.Point(112, 408)
        Me.editUscita311.Mask = "##:##"
        Me.editUscita311.Multiline = False
        Me.editUscita311.Name = "editUscita311"
        Me.editUscita311.NullString = "{null}"
        Me.editUscita311.ReadOnly = False
        Me.editUscita311.Size = New System.Drawing.Size(40, 20)
        Me.editUscita311.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
        Me.editUscita311.TabIndex = 97
        Me.editUscita311.Text = "  :  "
        Me.editUscita311.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata312
        '
        Me.editEntrata312.AllowNull = True
        Me.editEntrata312.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata312.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata312.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingle
        Me.editEntrata312.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata312.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editEntrata312.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata312.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editEntrata312.Location = New System.Drawing.Point(160, 408)
        Me.editEntrata312.Mask = "##:##"
        Me.editEntrata312.Multiline = False
        Me.editEntrata312.Name = "editEntrata312"
        Me.editEntrata312.NullString = "{null}"
        Me.editEntrata312.ReadOnly = False
        Me.editEntrata312.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata312.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
        Me.editEntrata312.TabIndex = 98
        Me.editEntrata312.Text = "  :  "
        Me.editEntrata312.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita312
        '
        Me.editUscita312.AllowNull = True
        Me.editUscita312.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita312.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita312.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingle
        Me.editUscita312.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita312.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editUscita312.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita312.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editUscita312.Location = New System.Drawing.Point(208, 408)
        Me.editUscita312.Mask = "##:##"
        Me.editUscita312.Multiline = False
        Me.editUscita312.Name = "editUscita312"
        Me.editUscita312.NullString = "{null}"
        Me.editUscita312.ReadOnly = False
        Me.editUscita312.Size = New System.Drawing.Size(40, 20)
        Me.editUscita312.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
        Me.editUscita312.TabIndex = 99
        Me.editUscita312.Text = "  :  "
        Me.editUscita312.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'E21
        '
        Me.E21.Location = New System.Drawing.Point(72, 24)
        Me.E21.Name = "E21"
        Me.E21.Size = New System.Drawing.Size(32, 23)
        Me.E21.TabIndex = 0
        Me.E21.Text = "E"
        Me.E21.TextAlign = System.Drawing.ContentAlignment.TopRight
    End Sub

End Class
