Partial Public Class FrmDipTimbraturaManuale
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Me.editEntrata161.Multiline = False
        Me.editEntrata161.Name = "editEntrata161"
        Me.editEntrata161.NullString = "{null}"
        Me.editEntrata161.ReadOnly = False
        Me.editEntrata161.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata161.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editEntrata161.TabIndex = 6
        Me.editEntrata161.Text = "  :  "
        Me.editEntrata161.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita161
        '
        Me.editUscita161.AllowNull = True
        Me.editUscita161.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita161.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita161.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editUscita161.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita161.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editUscita161.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita161.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita161.Location = New System.Drawing.Point(112, 48)
        Me.editUscita161.Mask = "##:##"
        Me.editUscita161.Multiline = False
        Me.editUscita161.Name = "editUscita161"
        Me.editUscita161.NullString = "{null}"
        Me.editUscita161.ReadOnly = False
        Me.editUscita161.Size = New System.Drawing.Size(40, 20)
        Me.editUscita161.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editUscita161.TabIndex = 7
        Me.editUscita161.Text = "  :  "
        Me.editUscita161.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata162
        '
        Me.editEntrata162.AllowNull = True
        Me.editEntrata162.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata162.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata162.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editEntrata162.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata162.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editEntrata162.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata162.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata162.Location = New System.Drawing.Point(160, 48)
        Me.editEntrata162.Mask = "##:##"
        Me.editEntrata162.Multiline = False
        Me.editEntrata162.Name = "editEntrata162"
        Me.editEntrata162.NullString = "{null}"
        Me.editEntrata162.ReadOnly = False
        Me.editEntrata162.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata162.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editEntrata162.TabIndex = 8
        Me.editEntrata162.Text = "  :  "
        Me.editEntrata162.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita162
        '
        Me.editUscita162.AllowNull = True
        Me.editUscita162.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita162.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita162.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editUscita162.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita162.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editUscita162.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita162.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita162.Location = New System.Drawing.Point(208, 48)
        Me.editUscita162.Mask = "##:##"
        Me.editUscita162.Multiline = False
        Me.editUscita162.Name = "editUscita162"
        Me.editUscita162.NullString = "{null}"
        Me.editUscita162.ReadOnly = False
        Me.editUscita162.Size = New System.Drawing.Size(40, 20)
        Me.editUscita162.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editUscita162.TabIndex = 9
        Me.editUscita162.Text = "  :  "
        Me.editUscita162.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata171
        '
        Me.editEntrata171.AllowNull = True
        Me.editEntrata171.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata171.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata171.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editEntrata171.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata171.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editEntrata171.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata171.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata171.Location = New System.Drawing.Point(64, 72)
        Me.editEntrata171.Mask = "##:##"
        Me.editEntrata171.Multiline = False
        Me.editEntrata171.Name = "editEntrata171"
        Me.editEntrata171.NullString = "{null}"
        Me.editEntrata171.ReadOnly = False
        Me.editEntrata171.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata171.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editEntrata171.TabIndex = 12
        Me.editEntrata171.Text = "  :  "
        Me.editEntrata171.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita171
        '
        Me.editUscita171.AllowNull = True
        Me.editUscita171.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita171.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita171.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editUscita171.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita171.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editUscita171.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita171.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita171.Location = New System.Drawing.Point(112, 72)
        Me.editUscita171.Mask = "##:##"
        Me.editUscita171.Multiline = False
        Me.editUscita171.Name = "editUscita171"
        Me.editUscita171.NullString = "{null}"
        Me.editUscita171.ReadOnly = False
        Me.editUscita171.Size = New System.Drawing.Size(40, 20)
        Me.editUscita171.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editUscita171.TabIndex = 13
        Me.editUscita171.Text = "  :  "
        Me.editUscita171.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata172
        '
        Me.editEntrata172.AllowNull = True
        Me.editEntrata172.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata172.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata172.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editEntrata172.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata172.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editEntrata172.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata172.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata172.Location = New System.Drawing.Point(160, 72)
        Me.editEntrata172.Mask = "##:##"
        Me.editEntrata172.Multiline = False
        Me.editEntrata172.Name = "editEntrata172"
        Me.editEntrata172.NullString = "{null}"
        Me.editEntrata172.ReadOnly = False
        Me.editEntrata172.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata172.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editEntrata172.TabIndex = 14
        Me.editEntrata172.Text = "  :  "
        Me.editEntrata172.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita172
        '
        Me.editUscita172.AllowNull = True
        Me.editUscita172.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita172.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita172.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editUscita172.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita172.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editUscita172.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita172.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita172.Location = New System.Drawing.Point(208, 72)
        Me.editUscita172.Mask = "##:##"
        Me.editUscita172.Multiline = False
        Me.editUscita172.Name = "editUscita172"
        Me.editUscita172.NullString = "{null}"
        Me.editUscita172.ReadOnly = False
        Me.editUscita172.Size = New System.Drawing.Size(40, 20)
        Me.editUscita172.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editUscita172.TabIndex = 15
        Me.editUscita172.Text = "  :  "
        Me.editUscita172.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata181
        '
        Me.editEntrata181.AllowNull = True
        Me.editEntrata181.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata181.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata181.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editEntrata181.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata181.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editEntrata181.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata181.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata181.Location = New System.Drawing.Point(64, 96)
        Me.editEntrata181.Mask = "##:##"
        Me.editEntrata181.Multiline = False
        Me.editEntrata181.Name = "editEntrata181"
        Me.editEntrata181.NullString = "{null}"
        Me.editEntrata181.ReadOnly = False
        Me.editEntrata181.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata181.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editEntrata181.TabIndex = 18
        Me.editEntrata181.Text = "  :  "
        Me.editEntrata181.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita181
        '
        Me.editUscita181.AllowNull = True
        Me.editUscita181.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita181.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita181.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editUscita181.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita181.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editUscita181.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita181.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita181.Location = New System.Drawing.Point(112, 96)
        Me.editUscita181.Mask = "##:##"
        Me.editUscita181.Multiline = False
        Me.editUscita181.Name = "editUscita181"
        Me.editUscita181.NullString = "{null}"
        Me.editUscita181.ReadOnly = False
        Me.editUscita181.Size = New System.Drawing.Size(40, 20)
        Me.editUscita181.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editUscita181.TabIndex = 19
        Me.editUscita181.Text = "  :  "
        Me.editUscita181.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata182
        '
        Me.editEntrata182.AllowNull = True
        Me.editEntrata182.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata182.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata182.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editEntrata182.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata182.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editEntrata182.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata182.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata182.Location = New System.Drawing.Point(160, 96)
        Me.editEntrata182.Mask = "##:##"
        Me.editEntrata182.Multiline = False
        Me.editEntrata182.Name = "editEntrata182"
        Me.editEntrata182.NullString = "{null}"
        Me.editEntrata182.ReadOnly = False
        Me.editEntrata182.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata182.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editEntrata182.TabIndex = 20
        Me.editEntrata182.Text = "  :  "
        Me.editEntrata182.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita182
        '
        Me.editUscita182.AllowNull = True
        Me.editUscita182.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita182.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita182.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editUscita182.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita182.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editUscita182.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita182.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita182.Location = New System.Drawing.Point(208, 96)
        Me.editUscita182.Mask = "##:##"
        Me.editUscita182.Multiline = False
        Me.editUscita182.Name = "editUscita182"
        Me.editUscita182.NullString = "{null}"
        Me.editUscita182.ReadOnly = False
        Me.editUscita182.Size = New System.Drawing.Size(40, 20)
        Me.editUscita182.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editUscita182.TabIndex = 21
        Me.editUscita182.Text = "  :  "
        Me.editUscita182.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata191
        '
        Me.editEntrata191.AllowNull = True
        Me.editEntrata191.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata191.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata191.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editEntrata191.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata191.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editEntrata191.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata191.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata191.Location = New System.Drawing.Point(64, 120)
        Me.editEntrata191.Mask = "##:##"
        Me.editEntrata191.Multiline = False
        Me.editEntrata191.Name = "editEntrata191"
        Me.editEntrata191.NullString = "{null}"
        Me.editEntrata191.ReadOnly = False
        Me.editEntrata191.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata191.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editEntrata191.TabIndex = 24
        Me.editEntrata191.Text = "  :  "
        Me.editEntrata191.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita191
        '
        Me.editUscita191.AllowNull = True
        Me.editUscita191.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita191.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita191.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editUscita191.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita191.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editUscita191.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita191.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita191.Location = New System.Drawing.Point(112, 120)
        Me.editUscita191.Mask = "##:##"
        Me.editUscita191.Multiline = False
        Me.editUscita191.Name = "editUscita191"
        Me.editUscita191.NullString = "{null}"
        Me.editUscita191.ReadOnly = False
        Me.editUscita191.Size = New System.Drawing.Size(40, 20)
        Me.editUscita191.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editUscita191.TabIndex = 25
        Me.editUscita191.Text = "  :  "
        Me.editUscita191.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata192
        '
        Me.editEntrata192.AllowNull = True
        Me.editEntrata192.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata192.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata192.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editEntrata192.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata192.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editEntrata192.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata192.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata192.Location = New System.Drawing.Point(160, 120)
        Me.editEntrata192.Mask = "##:##"
        Me.editEntrata192.Multiline = False
        Me.editEntrata192.Name = "editEntrata192"
        Me.editEntrata192.NullString = "{null}"
        Me.editEntrata192.ReadOnly = False
        Me.editEntrata192.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata192.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editEntrata192.TabIndex = 26
        Me.editEntrata192.Text = "  :  "
        Me.editEntrata192.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita192
        '
        Me.editUscita192.AllowNull = True
        Me.editUscita192.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita192.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita192.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editUscita192.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita192.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editUscita192.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita192.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita192.Location = New System.Drawing.Point(208, 120)
        Me.editUscita192.Mask = "##:##"
        Me.editUscita192.Multiline = False
        Me.editUscita192.Name = "editUscita192"
        Me.editUscita192.NullString = "{null}"
        Me.editUscita192.ReadOnly = False
        Me.editUscita192.Size = New System.Drawing.Size(40, 20)
        Me.editUscita192.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editUscita192.TabIndex = 27
        Me.editUscita192.Text = "  :  "
        Me.editUscita192.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata201
        '
        Me.editEntrata201.AllowNull = True
        Me.editEntrata201.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata201.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata201.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editEntrata201.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata201.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editEntrata201.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata201.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata201.Location = New System.Drawing.Point(64, 144)
        Me.editEntrata201.Mask = "##:##"
        Me.editEntrata201.Multiline = False
        Me.editEntrata201.Name = "editEntrata201"
        Me.editEntrata201.NullString = "{null}"
        Me.editEntrata201.ReadOnly = False
        Me.editEntrata201.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata201.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editEntrata201.TabIndex = 30
        Me.editEntrata201.Text = "  :  "
        Me.editEntrata201.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita201
        '
        Me.editUscita201.AllowNull = True
        Me.editUscita201.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita201.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita201.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editUscita201.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita201.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editUscita201.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita201.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita201.Location = New System.Drawing.Point(112, 144)
        Me.editUscita201.Mask = "##:##"
        Me.editUscita201.Multiline = False
        Me.editUscita201.Name = "editUscita201"
        Me.editUscita201.NullString = "{null}"
        Me.editUscita201.ReadOnly = False
        Me.editUscita201.Size = New System.Drawing.Size(40, 20)
        Me.editUscita201.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editUscita201.TabIndex = 31
        Me.editUscita201.Text = "  :  "
        Me.editUscita201.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata202
        '
        Me.editEntrata202.AllowNull = True
        Me.editEntrata202.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata202.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata202.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editEntrata202.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata202.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editEntrata202.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata202.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata202.Location = New System.Drawing.Point(160, 144)
        Me.editEntrata202.Mask = "##:##"
        Me.editEntrata202.Multiline = False
        Me.editEntrata202.Name = "editEntrata202"
        Me.editEntrata202.NullString = "{null}"
        Me.editEntrata202.ReadOnly = False
        Me.editEntrata202.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata202.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editEntrata202.TabIndex = 32
        Me.editEntrata202.Text = "  :  "
        Me.editEntrata202.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita202
        '
        Me.editUscita202.AllowNull = True
        Me.editUscita202.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita202.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita202.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editUscita202.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita202.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editUscita202.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita202.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita202.Location = New System.Drawing.Point(208, 144)
        Me.editUscita202.Mask = "##:##"
        Me.editUscita202.Multiline = False
        Me.editUscita202.Name = "editUscita202"
        Me.editUscita202.NullString = "{null}"
        Me.editUscita202.ReadOnly = False
        Me.editUscita202.Size = New System.Drawing.Size(40, 20)
        Me.editUscita202.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editUscita202.TabIndex = 33
        Me.editUscita202.Text = "  :  "
        Me.editUscita202.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata211
        '
        Me.editEntrata211.AllowNull = True
        Me.editEntrata211.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata211.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata211.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editEntrata211.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata211.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editEntrata211.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata211.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata211.Location = New System.Drawing.Point(64, 168)
        Me.editEntrata211.Mask = "##:##"
        Me.editEntrata211.Multiline = False
        Me.editEntrata211.Name = "editEntrata211"
        Me.editEntrata211.NullString = "{null}"
        Me.editEntrata211.ReadOnly = False
        Me.editEntrata211.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata211.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editEntrata211.TabIndex = 36
        Me.editEntrata211.Text = "  :  "
        Me.editEntrata211.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita211
        '
        Me.editUscita211.AllowNull = True
        Me.editUscita211.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita211.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita211.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editUscita211.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita211.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editUscita211.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita211.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita211.Location = New System.Drawing.Point(112, 168)
        Me.editUscita211.Mask = "##:##"
        Me.editUscita211.Multiline = False
        Me.editUscita211.Name = "editUscita211"
        Me.editUscita211.NullString = "{null}"
        Me.editUscita211.ReadOnly = False
        Me.editUscita211.Size = New System.Drawing.Size(40, 20)
        Me.editUscita211.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editUscita211.TabIndex = 37
        Me.editUscita211.Text = "  :  "
        Me.editUscita211.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata212
        '
        Me.editEntrata212.AllowNull = True
        Me.editEntrata212.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata212.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata212.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editEntrata212.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata212.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editEntrata212.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata212.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata212.Location = New System.Drawing.Point(160, 168)
        Me.editEntrata212.Mask = "##:##"
        Me.editEntrata212.Multiline = False
        Me.editEntrata212.Name = "editEntrata212"
        Me.editEntrata212.NullString = "{null}"
        Me.editEntrata212.ReadOnly = False
        Me.editEntrata212.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata212.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editEntrata212.TabIndex = 38
        Me.editEntrata212.Text = "  :  "
        Me.editEntrata212.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita212
        '
        Me.editUscita212.AllowNull = True
        Me.editUscita212.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita212.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita212.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editUscita212.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita212.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editUscita212.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita212.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita212.Location = New System.Drawing.Point(208, 168)
        Me.editUscita212.Mask = "##:##"
        Me.editUscita212.Multiline = False
        Me.editUscita212.Name = "editUscita212"
        Me.editUscita212.NullString = "{null}"
        Me.editUscita212.ReadOnly = False
        Me.editUscita212.Size = New System.Drawing.Size(40, 20)
        Me.editUscita212.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editUscita212.TabIndex = 39
        Me.editUscita212.Text = "  :  "
        Me.editUscita212.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata221
        '
        Me.editEntrata221.AllowNull = True
        Me.editEntrata221.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata221.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata221.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editEntrata221.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata221.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editEntrata221.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata221.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata221.Location = New System.Drawing.Point(64, 192)
        Me.editEntrata221.Mask = "##:##"
        Me.editEntrata221.Multiline = False
        Me.editEntrata221.Name = "editEntrata221"
        Me.editEntrata221.NullString = "{null}"
        Me.editEntrata221.ReadOnly = False
        Me.editEntrata221.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata221.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editEntrata221.TabIndex = 42
        Me.editEntrata221.Text = "  :  "
        Me.editEntrata221.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita221
        '
        Me.editUscita221.AllowNull = True
        Me.editUscita221.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita221.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita221.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editUscita221.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita221.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editUscita221.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita221.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita221.Location = New System.Drawing.Point(112, 192)
        Me.editUscita221.Mask = "##:##"
        Me.editUscita221.Multiline = False
        Me.editUscita221.Name = "editUscita221"
        Me.editUscita221.NullString = "{null}"
        Me.editUscita221.ReadOnly = False
        Me.editUscita221.Size = New System.Drawing.Size(40, 20)
        Me.editUscita221.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editUscita221.TabIndex = 43
        Me.editUscita221.Text = "  :  "
        Me.editUscita221.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata222
        '
        Me.editEntrata222.AllowNull = True
        Me.editEntrata222.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata222.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata222.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editEntrata222.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata222.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editEntrata222.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata222.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata222.Location = New System.Drawing.Point(160, 192)
        Me.editEntrata222.Mask = "##:##"
        Me.editEntrata222.Multiline = False
        Me.editEntrata222.Name = "editEntrata222"
        Me.editEntrata222.NullString = "{null}"
        Me.editEntrata222.ReadOnly = False
        Me.editEntrata222.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata222.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editEntrata222.TabIndex = 44
        Me.editEntrata222.Text = "  :  "
        Me.editEntrata222.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita222
        '
        Me.editUscita222.AllowNull = True
        Me.editUscita222.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita222.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita222.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editUscita222.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita222.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editUscita222.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita222.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita222.Location = New System.Drawing.Point(208, 192)
        Me.editUscita222.Mask = "##:##"
        Me.editUscita222.Multiline = False
        Me.editUscita222.Name = "editUscita222"
        Me.editUscita222.NullString = "{null}"
        Me.editUscita222.ReadOnly = False
        Me.editUscita222.Size = New System.Drawing.Size(40, 20)
        Me.editUscita222.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editUscita222.TabIndex = 45
        Me.editUscita222.Text = "  :  "
        Me.editUscita222.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata231
        '
        Me.editEntrata231.AllowNull = True
        Me.editEntrata231.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata231.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata231.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editEntrata231.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata231.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editEntrata231.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata231.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata231.Location = New System.Drawing.Point(64, 216)
        Me.editEntrata231.Mask = "##:##"
        Me.editEntrata231.Multiline = False
        Me.editEntrata231.Name = "editEntrata231"
        Me.editEntrata231.NullString = "{null}"
        Me.editEntrata231.ReadOnly = False
        Me.editEntrata231.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata231.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editEntrata231.TabIndex = 48
        Me.editEntrata231.Text = "  :  "
        Me.editEntrata231.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita231
        '
        Me.editUscita231.AllowNull = True
        Me.editUscita231.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita231.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita231.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editUscita231.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita231.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editUscita231.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita231.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita231.Location = New System.Drawing.Point(112, 216)
        Me.editUscita231.Mask = "##:##"
        Me.editUscita231.Multiline = False
        Me.editUscita231.Name = "editUscita231"
        Me.editUscita231.NullString = "{null}"
        Me.editUscita231.ReadOnly = False
        Me.editUscita231.Size = New System.Drawing.Size(40, 20)
        Me.editUscita231.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editUscita231.TabIndex = 49
        Me.editUscita231.Text = "  :  "
        Me.editUscita231.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata232
        '
        Me.editEntrata232.AllowNull = True
        Me.editEntrata232.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata232.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata232.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editEntrata232.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata232.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editEntrata232.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata232.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata232.Location = New System.Drawing.Point(160, 216)
        Me.editEntrata232.Mask = "##:##"
        Me.editEntrata232.Multiline = False
        Me.editEntrata232.Name = "editEntrata232"
        Me.editEntrata232.NullString = "{null}"
        Me.editEntrata232.ReadOnly = False
        Me.editEntrata232.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata232.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editEntrata232.TabIndex = 50
        Me.editEntrata232.Text = "  :  "
        Me.editEntrata232.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita232
        '
        Me.editUscita232.AllowNull = True
        Me.editUscita232.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita232.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita232.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editUscita232.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita232.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editUscita232.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita232.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita232.Location = New System.Drawing.Point(208, 216)
        Me.editUscita232.Mask = "##:##"
        Me.editUscita232.Multiline = False
        Me.editUscita232.Name = "editUscita232"
        Me.editUscita232.NullString = "{null}"
        Me.editUscita232.ReadOnly = False
        Me.editUscita232.Size = New System.Drawing.Size(40, 20)
        Me.editUscita232.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editUscita232.TabIndex = 51
        Me.editUscita232.Text = "  :  "
        Me.editUscita232.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata241
        '
        Me.editEntrata241.AllowNull = True
        Me.editEntrata241.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata241.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata241.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editEntrata241.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata241.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editEntrata241.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata241.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata241.Location = New System.Drawing.Point(64, 240)
        Me.editEntrata241.Mask = "##:##"
        Me.editEntrata241.Multiline = False
        Me.editEntrata241.Name = "editEntrata241"
        Me.editEntrata241.NullString = "{null}"
        Me.editEntrata241.ReadOnly = False
        Me.editEntrata241.Size = New System.Drawing.Size(40, 20)
        Me.editEntrata241.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editEntrata241.TabIndex = 54
        Me.editEntrata241.Text = "  :  "
        Me.editEntrata241.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editUscita241
        '
        Me.editUscita241.AllowNull = True
        Me.editUscita241.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editUscita241.BorderColor = System.Drawing.SystemColors.Control
        Me.editUscita241.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editUscita241.ButtonColor = System.Drawing.SystemColors.Control
        Me.editUscita241.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editUscita241.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editUscita241.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editUscita241.Location = New System.Drawing.Point(112, 240)
        Me.editUscita241.Mask = "##:##"
        Me.editUscita241.Multiline = False
        Me.editUscita241.Name = "editUscita241"
        Me.editUscita241.NullString = "{null}"
        Me.editUscita241.ReadOnly = False
        Me.editUscita241.Size = New System.Drawing.Size(40, 20)
        Me.editUscita241.Style = Compona.Drawing.ControlPaint.ControlStyle.Normal
        Me.editUscita241.TabIndex = 55
        Me.editUscita241.Text = "  :  "
        Me.editUscita241.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editEntrata242
        '
        Me.editEntrata242.AllowNull = True
        Me.editEntrata242.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editEntrata242.BorderColor = System.Drawing.SystemColors.Control
        Me.editEntrata242.BorderStyle = Compona.Windows.Forms.BorderStyle.Etched
        Me.editEntrata242.ButtonColor = System.Drawing.SystemColors.Control
        Me.editEntrata242.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludePromptAndLiterals
        Me.editEntrata242.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editEntrata242.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
        Me.editEntrata242.Location = New System.Drawing.Point(160, 240)
        Me.editEntrata242.Mask = "##:##"
    End Sub

End Class
