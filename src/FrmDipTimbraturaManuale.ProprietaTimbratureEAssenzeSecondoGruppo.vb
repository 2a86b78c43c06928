Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Imports C1.Win.C1Input

Imports OverTime.NET.mdlFunzioni


Partial Public Class FrmDipTimbraturaManuale
	Inherits System.Windows.Forms.Form
	
	
	<System.Diagnostics.DebuggerStepThrough()>  _
	Private Sub InitializeComponentPart3()
		editUscita111.ReadOnly = False
		editUscita111.Size = New System.Drawing.Size(40, 20)
		editUscita111.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
		editUscita111.TabIndex = 67
		editUscita111.Text = "  :  "
		editUscita111.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		editEntrata112.AllowNull = True
		editEntrata112.BlankChar = CType("_", Char)
		editEntrata112.BorderColor = System.Drawing.SystemColors.Control
		editEntrata112.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
		editEntrata112.ButtonColor = System.Drawing.SystemColors.Control
		editEntrata112.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Clip
		editEntrata112.ForeColor = System.Drawing.SystemColors.WindowText
		editEntrata112.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
		editEntrata112.Location = New System.Drawing.Point(160, 288)
		editEntrata112.Mask = "##:##"
		editEntrata112.Multiline = False
		editEntrata112.Name = "editEntrata112"
		editEntrata112.NullString = "{null}"
		editEntrata112.ReadOnly = False
		editEntrata112.Size = New System.Drawing.Size(40, 20)
		editEntrata112.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
		editEntrata112.TabIndex = 68
		editEntrata112.Text = "  :  "
		editEntrata112.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		editUscita112.AllowNull = True
		editUscita112.BlankChar = CType("_", Char)
		editUscita112.BorderColor = System.Drawing.SystemColors.Control
		editUscita112.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
		editUscita112.ButtonColor = System.Drawing.SystemColors.Control
		editUscita112.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Clip
		editUscita112.ForeColor = System.Drawing.SystemColors.WindowText
		editUscita112.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
		editUscita112.Location = New System.Drawing.Point(208, 288)
		editUscita112.Mask = "##:##"
		editUscita112.Multiline = False
		editUscita112.Name = "editUscita112"
		editUscita112.NullString = "{null}"
		editUscita112.ReadOnly = False
		editUscita112.Size = New System.Drawing.Size(40, 20)
		editUscita112.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
		editUscita112.TabIndex = 69
		editUscita112.Text = "  :  "
		editUscita112.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		editEntrata121.AllowNull = True
		editEntrata121.BlankChar = CType("_", Char)
		editEntrata121.BorderColor = System.Drawing.SystemColors.Control
		editEntrata121.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
		editEntrata121.ButtonColor = System.Drawing.SystemColors.Control
		editEntrata121.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Clip
		editEntrata121.ForeColor = System.Drawing.SystemColors.WindowText
		editEntrata121.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
		editEntrata121.Location = New System.Drawing.Point(64, 312)
		editEntrata121.Mask = "##:##"
		editEntrata121.Multiline = False
		editEntrata121.Name = "editEntrata121"
		editEntrata121.NullString = "{null}"
		editEntrata121.ReadOnly = False
		editEntrata121.Size = New System.Drawing.Size(40, 20)
		editEntrata121.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
		editEntrata121.TabIndex = 72
		editEntrata121.Text = "  :  "
		editEntrata121.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		editUscita121.AllowNull = True
		editUscita121.BlankChar = CType("_", Char)
		editUscita121.BorderColor = System.Drawing.SystemColors.Control
		editUscita121.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
		editUscita121.ButtonColor = System.Drawing.SystemColors.Control
		editUscita121.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Clip
		editUscita121.ForeColor = System.Drawing.SystemColors.WindowText
		editUscita121.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
		editUscita121.Location = New System.Drawing.Point(112, 312)
		editUscita121.Mask = "##:##"
		editUscita121.Multiline = False
		editUscita121.Name = "editUscita121"
		editUscita121.NullString = "{null}"
		editUscita121.ReadOnly = False
		editUscita121.Size = New System.Drawing.Size(40, 20)
		editUscita121.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
		editUscita121.TabIndex = 73
		editUscita121.Text = "  :  "
		editUscita121.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		editEntrata122.AllowNull = True
		editEntrata122.BlankChar = CType("_", Char)
		editEntrata122.BorderColor = System.Drawing.SystemColors.Control
		editEntrata122.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
		editEntrata122.ButtonColor = System.Drawing.SystemColors.Control
		editEntrata122.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Clip
		editEntrata122.ForeColor = System.Drawing.SystemColors.WindowText
		editEntrata122.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
		editEntrata122.Location = New System.Drawing.Point(160, 312)
		editEntrata122.Mask = "##:##"
		editEntrata122.Multiline = False
		editEntrata122.Name = "editEntrata122"
		editEntrata122.NullString = "{null}"
		editEntrata122.ReadOnly = False
		editEntrata122.Size = New System.Drawing.Size(40, 20)
		editEntrata122.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
		editEntrata122.TabIndex = 74
		editEntrata122.Text = "  :  "
		editEntrata122.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		editUscita122.AllowNull = True
		editUscita122.BlankChar = CType("_", Char)
		editUscita122.BorderColor = System.Drawing.SystemColors.Control
		editUscita122.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
		editUscita122.ButtonColor = System.Drawing.SystemColors.Control
		editUscita122.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Clip
		editUscita122.ForeColor = System.Drawing.SystemColors.WindowText
		editUscita122.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
		editUscita122.Location = New System.Drawing.Point(208, 312)
		editUscita122.Mask = "##:##"
		editUscita122.Multiline = False
		editUscita122.Name = "editUscita122"
		editUscita122.NullString = "{null}"
		editUscita122.ReadOnly = False
		editUscita122.Size = New System.Drawing.Size(40, 20)
		editUscita122.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
		editUscita122.TabIndex = 75
		editUscita122.Text = "  :  "
		editUscita122.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		editEntrata131.AllowNull = True
		editEntrata131.BlankChar = CType("_", Char)
		editEntrata131.BorderColor = System.Drawing.SystemColors.Control
		editEntrata131.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
		editEntrata131.ButtonColor = System.Drawing.SystemColors.Control
		editEntrata131.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Clip
		editEntrata131.ForeColor = System.Drawing.SystemColors.WindowText
		editEntrata131.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
		editEntrata131.Location = New System.Drawing.Point(64, 336)
		editEntrata131.Mask = "##:##"
		editEntrata131.Multiline = False
		editEntrata131.Name = "editEntrata131"
		editEntrata131.NullString = "{null}"
		editEntrata131.ReadOnly = False
		editEntrata131.Size = New System.Drawing.Size(40, 20)
		editEntrata131.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
		editEntrata131.TabIndex = 78
		editEntrata131.Text = "  :  "
		editEntrata131.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		editUscita131.AllowNull = True
		editUscita131.BlankChar = CType("_", Char)
		editUscita131.BorderColor = System.Drawing.SystemColors.Control
		editUscita131.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
		editUscita131.ButtonColor = System.Drawing.SystemColors.Control
		editUscita131.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Clip
		editUscita131.ForeColor = System.Drawing.SystemColors.WindowText
		editUscita131.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
		editUscita131.Location = New System.Drawing.Point(112, 336)
		editUscita131.Mask = "##:##"
		editUscita131.Multiline = False
		editUscita131.Name = "editUscita131"
		editUscita131.NullString = "{null}"
		editUscita131.ReadOnly = False
		editUscita131.Size = New System.Drawing.Size(40, 20)
		editUscita131.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
		editUscita131.TabIndex = 79
		editUscita131.Text = "  :  "
		editUscita131.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		editEntrata132.AllowNull = True
		editEntrata132.BlankChar = CType("_", Char)
		editEntrata132.BorderColor = System.Drawing.SystemColors.Control
		editEntrata132.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
		editEntrata132.ButtonColor = System.Drawing.SystemColors.Control
		editEntrata132.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Clip
		editEntrata132.ForeColor = System.Drawing.SystemColors.WindowText
		editEntrata132.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
		editEntrata132.Location = New System.Drawing.Point(160, 336)
		editEntrata132.Mask = "##:##"
		editEntrata132.Multiline = False
		editEntrata132.Name = "editEntrata132"
		editEntrata132.NullString = "{null}"
		editEntrata132.ReadOnly = False
		editEntrata132.Size = New System.Drawing.Size(40, 20)
		editEntrata132.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
		editEntrata132.TabIndex = 80
		editEntrata132.Text = "  :  "
		editEntrata132.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		editUscita132.AllowNull = True
		editUscita132.BlankChar = CType("_", Char)
		editUscita132.BorderColor = System.Drawing.SystemColors.Control
		editUscita132.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
		editUscita132.ButtonColor = System.Drawing.SystemColors.Control
		editUscita132.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Clip
		editUscita132.ForeColor = System.Drawing.SystemColors.WindowText
		editUscita132.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
		editUscita132.Location = New System.Drawing.Point(208, 336)
		editUscita132.Mask = "##:##"
		editUscita132.Multiline = False
		editUscita132.Name = "editUscita132"
		editUscita132.NullString = "{null}"
		editUscita132.ReadOnly = False
		editUscita132.Size = New System.Drawing.Size(40, 20)
		editUscita132.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
		editUscita132.TabIndex = 81
		editUscita132.Text = "  :  "
		editUscita132.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		editEntrata141.AllowNull = True
		editEntrata141.BlankChar = CType("_", Char)
		editEntrata141.BorderColor = System.Drawing.SystemColors.Control
		editEntrata141.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
		editEntrata141.ButtonColor = System.Drawing.SystemColors.Control
		editEntrata141.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Clip
		editEntrata141.ForeColor = System.Drawing.SystemColors.WindowText
		editEntrata141.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
		editEntrata141.Location = New System.Drawing.Point(64, 360)
		editEntrata141.Mask = "##:##"
		editEntrata141.Multiline = False
		editEntrata141.Name = "editEntrata141"
		editEntrata141.NullString = "{null}"
		editEntrata141.ReadOnly = False
		editEntrata141.Size = New System.Drawing.Size(40, 20)
		editEntrata141.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
		editEntrata141.TabIndex = 84
		editEntrata141.Text = "  :  "
		editEntrata141.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		editUscita141.AllowNull = True
		editUscita141.BlankChar = CType("_", Char)
		editUscita141.BorderColor = System.Drawing.SystemColors.Control
		editUscita141.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
		editUscita141.ButtonColor = System.Drawing.SystemColors.Control
		editUscita141.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Clip
		editUscita141.ForeColor = System.Drawing.SystemColors.WindowText
		editUscita141.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
		editUscita141.Location = New System.Drawing.Point(112, 360)
		editUscita141.Mask = "##:##"
		editUscita141.Multiline = False
		editUscita141.Name = "editUscita141"
		editUscita141.NullString = "{null}"
		editUscita141.ReadOnly = False
		editUscita141.Size = New System.Drawing.Size(40, 20)
		editUscita141.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
		editUscita141.TabIndex = 85
		editUscita141.Text = "  :  "
		editUscita141.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		editEntrata142.AllowNull = True
		editEntrata142.BlankChar = CType("_", Char)
		editEntrata142.BorderColor = System.Drawing.SystemColors.Control
		editEntrata142.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
		editEntrata142.ButtonColor = System.Drawing.SystemColors.Control
		editEntrata142.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Clip
		editEntrata142.ForeColor = System.Drawing.SystemColors.WindowText
		editEntrata142.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
		editEntrata142.Location = New System.Drawing.Point(160, 360)
		editEntrata142.Mask = "##:##"
		editEntrata142.Multiline = False
		editEntrata142.Name = "editEntrata142"
		editEntrata142.NullString = "{null}"
		editEntrata142.ReadOnly = False
		editEntrata142.Size = New System.Drawing.Size(40, 20)
		editEntrata142.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
		editEntrata142.TabIndex = 86
		editEntrata142.Text = "  :  "
		editEntrata142.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		editUscita142.AllowNull = True
		editUscita142.BlankChar = CType("_", Char)
		editUscita142.BorderColor = System.Drawing.SystemColors.Control
		editUscita142.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
		editUscita142.ButtonColor = System.Drawing.SystemColors.Control
		editUscita142.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Clip
		editUscita142.ForeColor = System.Drawing.SystemColors.WindowText
		editUscita142.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
		editUscita142.Location = New System.Drawing.Point(208, 360)
		editUscita142.Mask = "##:##"
		editUscita142.Multiline = False
		editUscita142.Name = "editUscita142"
		editUscita142.NullString = "{null}"
		editUscita142.ReadOnly = False
		editUscita142.Size = New System.Drawing.Size(40, 20)
		editUscita142.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
		editUscita142.TabIndex = 87
		editUscita142.Text = "  :  "
		editUscita142.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		editUscita151.AllowNull = True
		editUscita151.BlankChar = CType("_", Char)
		editUscita151.BorderColor = System.Drawing.SystemColors.Control
		editUscita151.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
		editUscita151.ButtonColor = System.Drawing.SystemColors.Control
		editUscita151.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Clip
		editUscita151.ForeColor = System.Drawing.SystemColors.WindowText
		editUscita151.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
		editUscita151.Location = New System.Drawing.Point(112, 384)
		editUscita151.Mask = "##:##"
		editUscita151.Multiline = False
		editUscita151.Name = "editUscita151"
		editUscita151.NullString = "{null}"
		editUscita151.ReadOnly = False
		editUscita151.Size = New System.Drawing.Size(40, 20)
		editUscita151.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
		editUscita151.TabIndex = 91
		editUscita151.Text = "  :  "
		editUscita151.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		editEntrata151.AllowNull = True
		editEntrata151.BlankChar = CType("_", Char)
		editEntrata151.BorderColor = System.Drawing.SystemColors.Control
		editEntrata151.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
		editEntrata151.ButtonColor = System.Drawing.SystemColors.Control
		editEntrata151.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Clip
		editEntrata151.ForeColor = System.Drawing.SystemColors.WindowText
		editEntrata151.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
		editEntrata151.Location = New System.Drawing.Point(64, 384)
		editEntrata151.Mask = "##:##"
		editEntrata151.Multiline = False
		editEntrata151.Name = "editEntrata151"
		editEntrata151.NullString = "{null}"
		editEntrata151.ReadOnly = False
		editEntrata151.Size = New System.Drawing.Size(40, 20)
		editEntrata151.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
		editEntrata151.TabIndex = 90
		editEntrata151.Text = "  :  "
		editEntrata151.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		editEntrata152.AllowNull = True
		editEntrata152.BlankChar = CType("_", Char)
		editEntrata152.BorderColor = System.Drawing.SystemColors.Control
		editEntrata152.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
		editEntrata152.ButtonColor = System.Drawing.SystemColors.Control
		editEntrata152.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Clip
		editEntrata152.ForeColor = System.Drawing.SystemColors.WindowText
		editEntrata152.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
		editEntrata152.Location = New System.Drawing.Point(160, 384)
		editEntrata152.Mask = "##:##"
		editEntrata152.Multiline = False
		editEntrata152.Name = "editEntrata152"
		editEntrata152.NullString = "{null}"
		editEntrata152.ReadOnly = False
		editEntrata152.Size = New System.Drawing.Size(40, 20)
		editEntrata152.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
		editEntrata152.TabIndex = 92
		editEntrata152.Text = "  :  "
		editEntrata152.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		editUscita152.AllowNull = True
		editUscita152.BlankChar = CType("_", Char)
		editUscita152.BorderColor = System.Drawing.SystemColors.Control
		editUscita152.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
		editUscita152.ButtonColor = System.Drawing.SystemColors.Control
		editUscita152.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Clip
		editUscita152.ForeColor = System.Drawing.SystemColors.WindowText
		editUscita152.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
		editUscita152.Location = New System.Drawing.Point(208, 384)
		editUscita152.Mask = "##:##"
		editUscita152.Multiline = False
		editUscita152.Name = "editUscita152"
		editUscita152.NullString = "{null}"
		editUscita152.ReadOnly = False
		editUscita152.Size = New System.Drawing.Size(40, 20)
		editUscita152.Style = Compona.Drawing.ControlPaint.ControlStyle.Standard
		editUscita152.TabIndex = 93
		editUscita152.Text = "  :  "
		editUscita152.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'E11
		'
		E11.Location = New System.Drawing.Point(72, 24)
		E11.Name = "E11"
		E11.Size = New System.Drawing.Size(32, 23)
		E11.TabIndex = 0
		E11.Text = "E"
		E11.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'U11
		'
		U11.Location = New System.Drawing.Point(112, 24)
		U11.Name = "U11"
		U11.Size = New System.Drawing.Size(40, 23)
		U11.TabIndex = 1
		U11.Text = "U"
		U11.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'E12
		'
		E12.Location = New System.Drawing.Point(160, 24)
		E12.Name = "E12"
		E12.Size = New System.Drawing.Size(40, 23)
		E12.TabIndex = 2
		E12.Text = "E"
		E12.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'U12
		'
		U12.Location = New System.Drawing.Point(208, 24)
		U12.Name = "U12"
		U12.Size = New System.Drawing.Size(40, 23)
		U12.TabIndex = 3
		U12.Text = "U"
		U12.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.Add(Me.editAssenza31)
		Me.GroupBox2.Controls.Add(Me.editAssenza30)
		Me.GroupBox2.Controls.Add(Me.editAssenza29)
		Me.GroupBox2.Controls.Add(Me.editAssenza28)
		Me.GroupBox2.Controls.Add(Me.editAssenza27)
		Me.GroupBox2.Controls.Add(Me.editAssenza26)
		Me.GroupBox2.Controls.Add(Me.editAssenza25)
		Me.GroupBox2.Controls.Add(Me.editAssenza24)
		Me.GroupBox2.Controls.Add(Me.editAssenza23)
		Me.GroupBox2.Controls.Add(Me.editAssenza22)
		Me.GroupBox2.Controls.Add(Me.editAssenza21)
		Me.GroupBox2.Controls.Add(Me.editAssenza20)
		Me.GroupBox2.Controls.Add(Me.editAssenza19)
		Me.GroupBox2.Controls.Add(Me.editAssenza18)
		Me.GroupBox2.Controls.Add(Me.editAssenza17)
		Me.GroupBox2.Controls.Add(Me.Assenza2)
		Me.GroupBox2.Controls.Add(Me.editAssenza16)
		Me.GroupBox2.Controls.Add(Me.editEntrata161)
		Me.GroupBox2.Controls.Add(Me.editUscita161)
		Me.GroupBox2.Controls.Add(Me.editEntrata162)
		Me.GroupBox2.Controls.Add(Me.editUscita162)
		Me.GroupBox2.Controls.Add(Me.editEntrata171)
		Me.GroupBox2.Controls.Add(Me.editUscita171)
		Me.GroupBox2.Controls.Add(Me.editEntrata172)
		Me.GroupBox2.Controls.Add(Me.editUscita172)
		Me.GroupBox2.Controls.Add(Me.editEntrata181)
		Me.GroupBox2.Controls.Add(Me.editUscita181)
		Me.GroupBox2.Controls.Add(Me.editEntrata182)
		Me.GroupBox2.Controls.Add(Me.editUscita182)
		Me.GroupBox2.Controls.Add(Me.editEntrata191)
		Me.GroupBox2.Controls.Add(Me.editUscita191)
		Me.GroupBox2.Controls.Add(Me.editEntrata192)
		Me.GroupBox2.Controls.Add(Me.editUscita192)
		Me.GroupBox2.Controls.Add(Me.editEntrata201)
		Me.GroupBox2.Controls.Add(Me.editUscita201)
		Me.GroupBox2.Controls.Add(Me.editEntrata202)
		Me.GroupBox2.Controls.Add(Me.editUscita202)
		Me.GroupBox2.Controls.Add(Me.editEntrata211)
		Me.GroupBox2.Controls.Add(Me.editUscita211)
		Me.GroupBox2.Controls.Add(Me.editEntrata212)
		Me.GroupBox2.Controls.Add(Me.editUscita212)
		Me.GroupBox2.Controls.Add(Me.editEntrata221)
		Me.GroupBox2.Controls.Add(Me.editUscita221)
		Me.GroupBox2.Controls.Add(Me.editEntrata222)
		Me.GroupBox2.Controls.Add(Me.editUscita222)
		Me.GroupBox2.Controls.Add(Me.editEntrata231)
		Me.GroupBox2.Controls.Add(Me.editUscita231)
		Me.GroupBox2.Controls.Add(Me.editEntrata232)
		Me.GroupBox2.Controls.Add(Me.editUscita232)
		Me.GroupBox2.Controls.Add(Me.editEntrata241)
		Me.GroupBox2.Controls.Add(Me.editUscita241)
		Me.GroupBox2.Controls.Add(Me.editEntrata242)
		Me.GroupBox2.Controls.Add(Me.editUscita242)
		Me.GroupBox2.Controls.Add(Me.editEntrata251)
		Me.GroupBox2.Controls.Add(Me.editUscita251)
		Me.GroupBox2.Controls.Add(Me.editEntrata252)
		Me.GroupBox2.Controls.Add(Me.editUscita252)
		Me.GroupBox2.Controls.Add(Me.editEntrata261)
		Me.GroupBox2.Controls.Add(Me.editUscita261)
		Me.GroupBox2.Controls.Add(Me.editEntrata262)
		Me.GroupBox2.Controls.Add(Me.editUscita262)
		Me.GroupBox2.Controls.Add(Me.editEntrata271)
		Me.GroupBox2.Controls.Add(Me.editUscita271)
		Me.GroupBox2.Controls.Add(Me.editEntrata272)
		Me.GroupBox2.Controls.Add(Me.editUscita272)
		Me.GroupBox2.Controls.Add(Me.editEntrata281)
		Me.GroupBox2.Controls.Add(Me.editUscita281)
		Me.GroupBox2.Controls.Add(Me.editEntrata282)
		Me.GroupBox2.Controls.Add(Me.editUscita282)
		Me.GroupBox2.Controls.Add(Me.editEntrata291)
		Me.GroupBox2.Controls.Add(Me.editUscita291)
		Me.GroupBox2.Controls.Add(Me.editEntrata292)
		Me.GroupBox2.Controls.Add(Me.editUscita292)
		Me.GroupBox2.Controls.Add(Me.editEntrata301)
		Me.GroupBox2.Controls.Add(Me.editUscita301)
		Me.GroupBox2.Controls.Add(Me.editEntrata302)
		Me.GroupBox2.Controls.Add(Me.editUscita302)
		Me.GroupBox2.Controls.Add(Me.editEntrata311)
		Me.GroupBox2.Controls.Add(Me.editUscita311)
		Me.GroupBox2.Controls.Add(Me.editEntrata312)
		Me.GroupBox2.Controls.Add(Me.editUscita312)
		Me.GroupBox2.Controls.Add(Me.E21)
		Me.GroupBox2.Controls.Add(Me.U21)
		Me.GroupBox2.Controls.Add(Me.E22)
		Me.GroupBox2.Controls.Add(Me.U22)
		Me.GroupBox2.Controls.Add(Me.lblG16)
		Me.GroupBox2.Controls.Add(Me.lblG17)
		Me.GroupBox2.Controls.Add(Me.lblG18)
		Me.GroupBox2.Controls.Add(Me.lblG19)
		Me.GroupBox2.Controls.Add(Me.lblG20)
		Me.GroupBox2.Controls.Add(Me.lblG21)
		Me.GroupBox2.Controls.Add(Me.lblG22)
		Me.GroupBox2.Controls.Add(Me.lblG23)
		Me.GroupBox2.Controls.Add(Me.lblG24)
		Me.GroupBox2.Controls.Add(Me.lblG25)
		Me.GroupBox2.Controls.Add(Me.lblG26)
		Me.GroupBox2.Controls.Add(Me.lblG27)
		Me.GroupBox2.Controls.Add(Me.lblG28)
		Me.GroupBox2.Controls.Add(Me.lblG29)
		Me.GroupBox2.Controls.Add(Me.lblG30)
		Me.GroupBox2.Controls.Add(Me.lblG31)
		Me.GroupBox2.ForeColor = System.Drawing.Color.Maroon
		Me.GroupBox2.Location = New System.Drawing.Point(352, 8)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(336, 448)
		Me.GroupBox2.TabIndex = 2
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = "Seconda quindicina"
		'
		'editAssenza31
		'
		Me.editAssenza31.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.editAssenza31.ForeColor = System.Drawing.Color.Maroon
		Me.editAssenza31.Location = New System.Drawing.Point(256, 408)
		Me.editAssenza31.MaxLength = 5
		Me.editAssenza31.Name = "editAssenza31"
		Me.editAssenza31.Size = New System.Drawing.Size(48, 20)
		Me.editAssenza31.TabIndex = 100
		Me.editAssenza31.Text = ""
		'
		'editAssenza30
		'
		Me.editAssenza30.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.editAssenza30.ForeColor = System.Drawing.Color.Maroon
		Me.editAssenza30.Location = New System.Drawing.Point(256, 384)
		Me.editAssenza30.MaxLength = 5
		Me.editAssenza30.Name = "editAssenza30"
		Me.editAssenza30.Size = New System.Drawing.Size(48, 20)
		Me.editAssenza30.TabIndex = 94
		Me.editAssenza30.Text = ""
		'
		'editAssenza29
		'
		Me.editAssenza29.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.editAssenza29.ForeColor = System.Drawing.Color.Maroon
		Me.editAssenza29.Location = New System.Drawing.Point(256, 360)
		Me.editAssenza29.MaxLength = 5
		Me.editAssenza29.Name = "editAssenza29"
		Me.editAssenza29.Size = New System.Drawing.Size(48, 20)
		Me.editAssenza29.TabIndex = 88
		Me.editAssenza29.Text = ""
		'
		'editAssenza28
		'
		Me.editAssenza28.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.editAssenza28.ForeColor = System.Drawing.Color.Maroon
		Me.editAssenza28.Location = New System.Drawing.Point(256, 336)
		Me.editAssenza28.MaxLength = 5
		Me.editAssenza28.Name = "editAssenza28"
		Me.editAssenza28.Size = New System.Drawing.Size(48, 20)
		Me.editAssenza28.TabIndex = 82
		Me.editAssenza28.Text = ""
		'
		'editAssenza27
		'
		Me.editAssenza27.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.editAssenza27.ForeColor = System.Drawing.Color.Maroon
		Me.editAssenza27.Location = New System.Drawing.Point(256, 312)
		Me.editAssenza27.MaxLength = 5
		Me.editAssenza27.Name = "editAssenza27"
		Me.editAssenza27.Size = New System.Drawing.Size(48, 20)
		Me.editAssenza27.TabIndex = 76
		Me.editAssenza27.Text = ""
		'
		'editAssenza26
		'
		Me.editAssenza26.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.editAssenza26.ForeColor = System.Drawing.Color.Maroon
		Me.editAssenza26.Location = New System.Drawing.Point(256, 288)
		Me.editAssenza26.MaxLength = 5
		Me.editAssenza26.Name = "editAssenza26"
		Me.editAssenza26.Size = New System.Drawing.Size(48, 20)
		Me.editAssenza26.TabIndex = 70
		Me.editAssenza26.Text = ""
		'
		'editAssenza25
		'
		Me.editAssenza25.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.editAssenza25.ForeColor = System.Drawing.Color.Maroon
		Me.editAssenza25.Location = New System.Drawing.Point(256, 264)
		Me.editAssenza25.MaxLength = 5
		Me.editAssenza25.Name = "editAssenza25"
		Me.editAssenza25.Size = New System.Drawing.Size(48, 20)
		Me.editAssenza25.TabIndex = 64
		Me.editAssenza25.Text = ""
		'
		'editAssenza24
		'
		Me.editAssenza24.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.editAssenza24.ForeColor = System.Drawing.Color.Maroon
		Me.editAssenza24.Location = New System.Drawing.Point(256, 240)
		Me.editAssenza24.MaxLength = 5
		Me.editAssenza24.Name = "editAssenza24"
		Me.editAssenza24.Size = New System.Drawing.Size(48, 20)
		Me.editAssenza24.TabIndex = 58
		Me.editAssenza24.Text = ""
		'
		'editAssenza23
		'
		Me.editAssenza23.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.editAssenza23.ForeColor = System.Drawing.Color.Maroon
		Me.editAssenza23.Location = New System.Drawing.Point(256, 216)
		Me.editAssenza23.MaxLength = 5
		Me.editAssenza23.Name = "editAssenza23"
		Me.editAssenza23.Size = New System.Drawing.Size(48, 20)
		Me.editAssenza23.TabIndex = 52
		Me.editAssenza23.Text = ""
		'
		'editAssenza22
		'
		Me.editAssenza22.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.editAssenza22.ForeColor = System.Drawing.Color.Maroon
		Me.editAssenza22.Location = New System.Drawing.Point(256, 192)
		Me.editAssenza22.MaxLength = 5
		Me.editAssenza22.Name = "editAssenza22"
		Me.editAssenza22.Size = New System.Drawing.Size(48, 20)
		Me.editAssenza22.TabIndex = 46
		Me.editAssenza22.Text = ""
		'
		'editAssenza21
		'
		Me.editAssenza21.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.editAssenza21.ForeColor = System.Drawing.Color.Maroon
		Me.editAssenza21.Location = New System.Drawing.Point(256, 168)
		Me.editAssenza21.MaxLength = 5
		Me.editAssenza21.Name = "editAssenza21"
		Me.editAssenza21.Size = New System.Drawing.Size(48, 20)
		Me.editAssenza21.TabIndex = 40
		Me.editAssenza21.Text = ""
		'
		'editAssenza20
		'
		Me.editAssenza20.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.editAssenza20.ForeColor = System.Drawing.Color.Maroon
		Me.editAssenza20.Location = New System.Drawing.Point(256, 144)
		Me.editAssenza20.MaxLength = 5
		Me.editAssenza20.Name = "editAssenza20"
		Me.editAssenza20.Size = New System.Drawing.Size(48, 20)
		Me.editAssenza20.TabIndex = 34
		Me.editAssenza20.Text = ""
		'
		'editAssenza19
		'
		Me.editAssenza19.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.editAssenza19.ForeColor = System.Drawing.Color.Maroon
		Me.editAssenza19.Location = New System.Drawing.Point(256, 120)
		Me.editAssenza19.MaxLength = 5
		Me.editAssenza19.Name = "editAssenza19"
		Me.editAssenza19.Size = New System.Drawing.Size(48, 20)
		Me.editAssenza19.TabIndex = 28
		Me.editAssenza19.Text = ""
		'
		'editAssenza18
		'
		Me.editAssenza18.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.editAssenza18.ForeColor = System.Drawing.Color.Maroon
		Me.editAssenza18.Location = New System.Drawing.Point(256, 96)
		Me.editAssenza18.MaxLength = 5
		Me.editAssenza18.Name = "editAssenza18"
		Me.editAssenza18.Size = New System.Drawing.Size(48, 20)
		Me.editAssenza18.TabIndex = 22
		Me.editAssenza18.Text = ""
		'
		'editAssenza17
		'
		Me.editAssenza17.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.editAssenza17.ForeColor = System.Drawing.Color.Maroon
		Me.editAssenza17.Location = New System.Drawing.Point(256, 72)
		Me.editAssenza17.MaxLength = 5
		Me.editAssenza17.Name = "editAssenza17"
		Me.editAssenza17.Size = New System.Drawing.Size(48, 20)
		Me.editAssenza17.TabIndex = 16
		Me.editAssenza17.Text = ""
		'
		'Assenza2
		'
		Me.Assenza2.Location = New System.Drawing.Point(256, 24)
		Me.Assenza2.Name = "Assenza2"
		Me.Assenza2.Size = New System.Drawing.Size(48, 23)
		Me.Assenza2.TabIndex = 4
		Me.Assenza2.Text = "Assenza"
		Me.Assenza2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'editAssenza16
		'
		Me.editAssenza16.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.editAssenza16.ForeColor = System.Drawing.Color.Maroon
		Me.editAssenza16.Location = New System.Drawing.Point(256, 48)
		Me.editAssenza16.MaxLength = 5
		Me.editAssenza16.Name = "editAssenza16"
		Me.editAssenza16.Size = New System.Drawing.Size(48, 20)
		Me.editAssenza16.TabIndex = 10
		Me.editAssenza16.Text = ""
		'
		'editEntrata161
		'
		Me.editEntrata161.AllowNull = True
		Me.editEntrata161.BlankChar = CType("_", Char)
		Me.editEntrata161.BorderColor = System.Drawing.SystemColors.Control
		Me.editEntrata161.BorderStyle = Compona.Windows.Forms.BorderStyle.Fixed3D
		Me.editEntrata161.ButtonColor = System.Drawing.SystemColors.Control
		Me.editEntrata161.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Clip
		Me.editEntrata161.ForeColor = System.Drawing.SystemColors.WindowText
		Me.editEntrata161.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleLeft
		Me.editEntrata161.Location = New System.Drawing.Point(64, 48)
		Me.editEntrata161.Mask = "##:##"
	End Sub
	
End Class
