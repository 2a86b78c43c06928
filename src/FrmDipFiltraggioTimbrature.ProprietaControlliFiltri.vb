Partial Public Class FrmDipFiltraggioTimbrature
    Inherits System.Windows.Forms.Form

  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
    '
    'editF3_UscitaAuto
    '
    Me.editF3_UscitaAuto.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
    Me.editF3_UscitaAuto.ButtonColor = System.Drawing.SystemColors.Control
    Me.editF3_UscitaAuto.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
    Me.editF3_UscitaAuto.ForeColor = System.Drawing.SystemColors.WindowText
    Me.editF3_UscitaAuto.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
    Me.editF3_UscitaAuto.Location = New System.Drawing.Point(280, 48)
    Me.editF3_UscitaAuto.Mask = "##:##"
    Me.editF3_UscitaAuto.Multiline = False
    Me.editF3_UscitaAuto.Name = "editF3_UscitaAuto"
    Me.editF3_UscitaAuto.NullString = "{null}"
    Me.editF3_UscitaAuto.ReadOnly = False
    Me.editF3_UscitaAuto.Size = New System.Drawing.Size(40, 20)
    Me.editF3_UscitaAuto.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
    Me.editF3_UscitaAuto.TabIndex = 13
    Me.editF3_UscitaAuto.Text = "  :  "
    Me.editF3_UscitaAuto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    '
    'editF3_EntrataAuto
    '
    Me.editF3_EntrataAuto.AllowNull = True
    Me.editF3_EntrataAuto.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
    Me.editF3_EntrataAuto.BorderColor = System.Drawing.SystemColors.Control
    Me.editF3_EntrataAuto.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
    Me.editF3_EntrataAuto.ButtonColor = System.Drawing.SystemColors.Control
    Me.editF3_EntrataAuto.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
    Me.editF3_EntrataAuto.ForeColor = System.Drawing.SystemColors.WindowText
    Me.editF3_EntrataAuto.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
    Me.editF3_EntrataAuto.Location = New System.Drawing.Point(112, 48)
    Me.editF3_EntrataAuto.Mask = "##:##"
    Me.editF3_EntrataAuto.Multiline = False
    Me.editF3_EntrataAuto.Name = "editF3_EntrataAuto"
    Me.editF3_EntrataAuto.NullString = "{null}"
    Me.editF3_EntrataAuto.ReadOnly = False
    Me.editF3_EntrataAuto.Size = New System.Drawing.Size(40, 20)
    Me.editF3_EntrataAuto.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
    Me.editF3_EntrataAuto.TabIndex = 11
    Me.editF3_EntrataAuto.Text = "  :  "
    Me.editF3_EntrataAuto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    '
    'Label3
    '
    Me.Label3.Location = New System.Drawing.Point(184, 48)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(100, 16)
    Me.Label3.TabIndex = 12
    Me.Label3.Text = "Uscita automatica"
    '
    'Label4
    '
    Me.Label4.Location = New System.Drawing.Point(16, 48)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(100, 16)
    Me.Label4.TabIndex = 10
    Me.Label4.Text = "Entrata automatica"
    '
    'editF3_EntrataFiltrata
    '
    Me.editF3_EntrataFiltrata.AllowNull = True
    Me.editF3_EntrataFiltrata.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
    Me.editF3_EntrataFiltrata.BorderColor = System.Drawing.SystemColors.Control
    Me.editF3_EntrataFiltrata.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
    Me.editF3_EntrataFiltrata.ButtonColor = System.Drawing.SystemColors.Control
    Me.editF3_EntrataFiltrata.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
    Me.editF3_EntrataFiltrata.ForeColor = System.Drawing.SystemColors.WindowText
    Me.editF3_EntrataFiltrata.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
    Me.editF3_EntrataFiltrata.Location = New System.Drawing.Point(112, 16)
    Me.editF3_EntrataFiltrata.Mask = "##:##"
    Me.editF3_EntrataFiltrata.Multiline = False
    Me.editF3_EntrataFiltrata.Name = "editF3_EntrataFiltrata"
    Me.editF3_EntrataFiltrata.NullString = "{null}"
    Me.editF3_EntrataFiltrata.ReadOnly = False
    Me.editF3_EntrataFiltrata.Size = New System.Drawing.Size(40, 20)
    Me.editF3_EntrataFiltrata.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
    Me.editF3_EntrataFiltrata.TabIndex = 2
    Me.editF3_EntrataFiltrata.Text = "  :  "
    Me.editF3_EntrataFiltrata.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    '
    'editF3_Entrata1
    '
    Me.editF3_Entrata1.AllowNull = True
    Me.editF3_Entrata1.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
    Me.editF3_Entrata1.BorderColor = System.Drawing.SystemColors.Control
    Me.editF3_Entrata1.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
    Me.editF3_Entrata1.ButtonColor = System.Drawing.SystemColors.Control
    Me.editF3_Entrata1.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
    Me.editF3_Entrata1.ForeColor = System.Drawing.SystemColors.WindowText
    Me.editF3_Entrata1.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
    Me.editF3_Entrata1.Location = New System.Drawing.Point(16, 16)
    Me.editF3_Entrata1.Mask = "##:##"
    Me.editF3_Entrata1.Multiline = False
    Me.editF3_Entrata1.Name = "editF3_Entrata1"
    Me.editF3_Entrata1.NullString = "{null}"
    Me.editF3_Entrata1.ReadOnly = False
    Me.editF3_Entrata1.Size = New System.Drawing.Size(40, 20)
    Me.editF3_Entrata1.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
    Me.editF3_Entrata1.TabIndex = 0
    Me.editF3_Entrata1.Text = "  :  "
    Me.editF3_Entrata1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    '
    'editF3_Entrata2
    '
    Me.editF3_Entrata2.AllowNull = True
    Me.editF3_Entrata2.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
    Me.editF3_Entrata2.BorderColor = System.Drawing.SystemColors.Control
    Me.editF3_Entrata2.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
    Me.editF3_Entrata2.ButtonColor = System.Drawing.SystemColors.Control
    Me.editF3_Entrata2.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
    Me.editF3_Entrata2.ForeColor = System.Drawing.SystemColors.WindowText
    Me.editF3_Entrata2.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
    Me.editF3_Entrata2.Location = New System.Drawing.Point(64, 16)
    Me.editF3_Entrata2.Mask = "##:##"
    Me.editF3_Entrata2.Multiline = False
    Me.editF3_Entrata2.Name = "editF3_Entrata2"
    Me.editF3_Entrata2.NullString = "{null}"
    Me.editF3_Entrata2.ReadOnly = False
    Me.editF3_Entrata2.Size = New System.Drawing.Size(40, 20)
    Me.editF3_Entrata2.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
    Me.editF3_Entrata2.TabIndex = 1
    Me.editF3_Entrata2.Text = "  :  "
    Me.editF3_Entrata2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    '
    'editF3_Uscita1
    '
    Me.editF3_Uscita1.AllowNull = True
    Me.editF3_Uscita1.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
    Me.editF3_Uscita1.BorderColor = System.Drawing.SystemColors.Control
    Me.editF3_Uscita1.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
    Me.editF3_Uscita1.ButtonColor = System.Drawing.SystemColors.Control
    Me.editF3_Uscita1.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
    Me.editF3_Uscita1.ForeColor = System.Drawing.SystemColors.WindowText
    Me.editF3_Uscita1.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
    Me.editF3_Uscita1.Location = New System.Drawing.Point(184, 16)
    Me.editF3_Uscita1.Mask = "##:##"
    Me.editF3_Uscita1.Multiline = False
    Me.editF3_Uscita1.Name = "editF3_Uscita1"
    Me.editF3_Uscita1.NullString = "{null}"
    Me.editF3_Uscita1.ReadOnly = False
    Me.editF3_Uscita1.Size = New System.Drawing.Size(40, 20)
    Me.editF3_Uscita1.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
    Me.editF3_Uscita1.TabIndex = 3
    Me.editF3_Uscita1.Text = "  :  "
    Me.editF3_Uscita1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    '
    'editF3_Uscita2
    '
    Me.editF3_Uscita2.AllowNull = True
    Me.editF3_Uscita2.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
    Me.editF3_Uscita2.BorderColor = System.Drawing.SystemColors.Control
    Me.editF3_Uscita2.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
    Me.editF3_Uscita2.ButtonColor = System.Drawing.SystemColors.Control
    Me.editF3_Uscita2.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
    Me.editF3_Uscita2.ForeColor = System.Drawing.SystemColors.WindowText
    Me.editF3_Uscita2.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
    Me.editF3_Uscita2.Location = New System.Drawing.Point(232, 16)
    Me.editF3_Uscita2.Mask = "##:##"
    Me.editF3_Uscita2.Multiline = False
    Me.editF3_Uscita2.Name = "editF3_Uscita2"
    Me.editF3_Uscita2.NullString = "{null}"
    Me.editF3_Uscita2.ReadOnly = False
    Me.editF3_Uscita2.Size = New System.Drawing.Size(40, 20)
    Me.editF3_Uscita2.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
    Me.editF3_Uscita2.TabIndex = 4
    Me.editF3_Uscita2.Text = "  :  "
    Me.editF3_Uscita2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    '
    'editF3_UscitaFiltrata
    '
    Me.editF3_UscitaFiltrata.AllowNull = True
    Me.editF3_UscitaFiltrata.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
    Me.editF3_UscitaFiltrata.BorderColor = System.Drawing.SystemColors.Control
    Me.editF3_UscitaFiltrata.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
    Me.editF3_UscitaFiltrata.ButtonColor = System.Drawing.SystemColors.Control
    Me.editF3_UscitaFiltrata.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
    Me.editF3_UscitaFiltrata.ForeColor = System.Drawing.SystemColors.WindowText
    Me.editF3_UscitaFiltrata.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
    Me.editF3_UscitaFiltrata.Location = New System.Drawing.Point(280, 16)
    Me.editF3_UscitaFiltrata.Mask = "##:##"
    Me.editF3_UscitaFiltrata.Multiline = False
    Me.editF3_UscitaFiltrata.Name = "editF3_UscitaFiltrata"
    Me.editF3_UscitaFiltrata.NullString = "{null}"
    Me.editF3_UscitaFiltrata.ReadOnly = False
    Me.editF3_UscitaFiltrata.Size = New System.Drawing.Size(40, 20)
    Me.editF3_UscitaFiltrata.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
    Me.editF3_UscitaFiltrata.TabIndex = 5
    Me.editF3_UscitaFiltrata.Text = "  :  "
    Me.editF3_UscitaFiltrata.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    '
    'editF3_TotaleFiltrato
    '
    Me.editF3_TotaleFiltrato.AllowNull = True
    Me.editF3_TotaleFiltrato.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
    Me.editF3_TotaleFiltrato.BorderColor = System.Drawing.SystemColors.Control
    Me.editF3_TotaleFiltrato.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
    Me.editF3_TotaleFiltrato.ButtonColor = System.Drawing.SystemColors.Control
    Me.editF3_TotaleFiltrato.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
    Me.editF3_TotaleFiltrato.ForeColor = System.Drawing.SystemColors.WindowText
    Me.editF3_TotaleFiltrato.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
    Me.editF3_TotaleFiltrato.Location = New System.Drawing.Point(448, 16)
    Me.editF3_TotaleFiltrato.Mask = "##:##"
    Me.editF3_TotaleFiltrato.Multiline = False
    Me.editF3_TotaleFiltrato.Name = "editF3_TotaleFiltrato"
    Me.editF3_TotaleFiltrato.NullString = "{null}"
    Me.editF3_TotaleFiltrato.ReadOnly = False
    Me.editF3_TotaleFiltrato.Size = New System.Drawing.Size(40, 20)
    Me.editF3_TotaleFiltrato.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
    Me.editF3_TotaleFiltrato.TabIndex = 8
    Me.editF3_TotaleFiltrato.Text = "  :  "
    Me.editF3_TotaleFiltrato.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    '
    'editF3_Totale1
    '
    Me.editF3_Totale1.AllowNull = True
    Me.editF3_Totale1.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
    Me.editF3_Totale1.BorderColor = System.Drawing.SystemColors.Control
    Me.editF3_Totale1.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
    Me.editF3_Totale1.ButtonColor = System.Drawing.SystemColors.Control
    Me.editF3_Totale1.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
    Me.editF3_Totale1.ForeColor = System.Drawing.SystemColors.WindowText
    Me.editF3_Totale1.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
    Me.editF3_Totale1.Location = New System.Drawing.Point(352, 16)
    Me.editF3_Totale1.Mask = "##:##"
    Me.editF3_Totale1.Multiline = False
    Me.editF3_Totale1.Name = "editF3_Totale1"
    Me.editF3_Totale1.NullString = "{null}"
    Me.editF3_Totale1.ReadOnly = False
    Me.editF3_Totale1.Size = New System.Drawing.Size(40, 20)
    Me.editF3_Totale1.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
    Me.editF3_Totale1.TabIndex = 6
    Me.editF3_Totale1.Text = "  :  "
    Me.editF3_Totale1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    '
    'editF3_Totale2
    '
    Me.editF3_Totale2.AllowNull = True
    Me.editF3_Totale2.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
    Me.editF3_Totale2.BorderColor = System.Drawing.SystemColors.Control
    Me.editF3_Totale2.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
    Me.editF3_Totale2.ButtonColor = System.Drawing.SystemColors.Control
    Me.editF3_Totale2.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
    Me.editF3_Totale2.ForeColor = System.Drawing.SystemColors.WindowText
    Me.editF3_Totale2.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
    Me.editF3_Totale2.Location = New System.Drawing.Point(400, 16)
    Me.editF3_Totale2.Mask = "##:##"
    Me.editF3_Totale2.Multiline = False
    Me.editF3_Totale2.Name = "editF3_Totale2"
    Me.editF3_Totale2.NullString = "{null}"
    Me.editF3_Totale2.ReadOnly = False
    Me.editF3_Totale2.Size = New System.Drawing.Size(40, 20)
    Me.editF3_Totale2.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
    Me.editF3_Totale2.TabIndex = 7
    Me.editF3_Totale2.Text = "  :  "
    Me.editF3_Totale2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    '
    'cbFiltroF3_ApplicaTurno
    '
    Me.cbFiltroF3_ApplicaTurno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbFiltroF3_ApplicaTurno.Location = New System.Drawing.Point(520, 16)
    Me.cbFiltroF3_ApplicaTurno.Name = "cbFiltroF3_ApplicaTurno"
    Me.cbFiltroF3_ApplicaTurno.Size = New System.Drawing.Size(136, 21)
    Me.cbFiltroF3_ApplicaTurno.TabIndex = 9
    '
    'GroupBox2
    '
    Me.GroupBox2.Controls.Add(Me.cbFiltroF2_ApplicaMansione)
    Me.GroupBox2.Controls.Add(Me.editF2_UscitaAuto)
    Me.GroupBox2.Controls.Add(Me.editF2_EntrataAuto)
    Me.GroupBox2.Controls.Add(Me.Label1)
    Me.GroupBox2.Controls.Add(Me.Label2)
    Me.GroupBox2.Controls.Add(Me.editF2_EntrataFiltrata)
    Me.GroupBox2.Controls.Add(Me.editF2_Entrata1)
    Me.GroupBox2.Controls.Add(Me.editF2_Entrata2)
    Me.GroupBox2.Controls.Add(Me.editF2_Uscita2)
    Me.GroupBox2.Controls.Add(Me.editF2_UscitaFiltrata)
    Me.GroupBox2.Controls.Add(Me.editF2_Uscita1)
    Me.GroupBox2.Controls.Add(Me.editF2_Totale1)
    Me.GroupBox2.Controls.Add(Me.editF2_Totale2)
    Me.GroupBox2.Controls.Add(Me.editF2_TotaleFiltrato)
    Me.GroupBox2.Controls.Add(Me.cbFiltroF2_ApplicaTurno)
    Me.GroupBox2.ForeColor = System.Drawing.Color.Maroon
    Me.GroupBox2.Location = New System.Drawing.Point(16, 136)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(672, 80)
    Me.GroupBox2.TabIndex = 13
    Me.GroupBox2.TabStop = False
    '
    'cbFiltroF2_ApplicaMansione
    '
    Me.cbFiltroF2_ApplicaMansione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbFiltroF2_ApplicaMansione.Location = New System.Drawing.Point(520, 48)
    Me.cbFiltroF2_ApplicaMansione.Name = "cbFiltroF2_ApplicaMansione"
    Me.cbFiltroF2_ApplicaMansione.Size = New System.Drawing.Size(136, 21)
    Me.cbFiltroF2_ApplicaMansione.TabIndex = 14
    '
    'editF2_UscitaAuto
    '
    Me.editF2_UscitaAuto.AllowNull = True
    Me.editF2_UscitaAuto.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
    Me.editF2_UscitaAuto.BorderColor = System.Drawing.SystemColors.Control
    Me.editF2_UscitaAuto.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
    Me.editF2_UscitaAuto.ButtonColor = System.Drawing.SystemColors.Control
    Me.editF2_UscitaAuto.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
    Me.editF2_UscitaAuto.ForeColor = System.Drawing.SystemColors.WindowText
    Me.editF2_UscitaAuto.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
    Me.editF2_UscitaAuto.Location = New System.Drawing.Point(280, 48)
    Me.editF2_UscitaAuto.Mask = "##:##"
    Me.editF2_UscitaAuto.Multiline = False
    Me.editF2_UscitaAuto.Name = "editF2_UscitaAuto"
    Me.editF2_UscitaAuto.NullString = "{null}"
    Me.editF2_UscitaAuto.ReadOnly = False
    Me.editF2_UscitaAuto.Size = New System.Drawing.Size(40, 20)
    Me.editF2_UscitaAuto.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
    Me.editF2_UscitaAuto.TabIndex = 13
    Me.editF2_UscitaAuto.Text = "  :  "
    Me.editF2_UscitaAuto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    '
    'editF2_EntrataAuto
    '
    Me.editF2_EntrataAuto.AllowNull = True
    Me.editF2_EntrataAuto.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
    Me.editF2_EntrataAuto.BorderColor = System.Drawing.SystemColors.Control
    Me.editF2_EntrataAuto.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
    Me.editF2_EntrataAuto.ButtonColor = System.Drawing.SystemColors.Control
    Me.editF2_EntrataAuto.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
    Me.editF2_EntrataAuto.ForeColor = System.Drawing.SystemColors.WindowText
    Me.editF2_EntrataAuto.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
    Me.editF2_EntrataAuto.Location = New System.Drawing.Point(112, 48)
    Me.editF2_EntrataAuto.Mask = "##:##"
    Me.editF2_EntrataAuto.Multiline = False
    Me.editF2_EntrataAuto.Name = "editF2_EntrataAuto"
    Me.editF2_EntrataAuto.NullString = "{null}"
    Me.editF2_EntrataAuto.ReadOnly = False
    Me.editF2_EntrataAuto.Size = New System.Drawing.Size(40, 20)
    Me.editF2_EntrataAuto.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
    Me.editF2_EntrataAuto.TabIndex = 11
    Me.editF2_EntrataAuto.Text = "  :  "
    Me.editF2_EntrataAuto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    '
    'Label1
    '
    Me.Label1.Location = New System.Drawing.Point(184, 48)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(100, 16)
    Me.Label1.TabIndex = 12
    Me.Label1.Text = "Uscita automatica"
    '
    'Label2
    '
    Me.Label2.Location = New System.Drawing.Point(16, 48)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(100, 16)
    Me.Label2.TabIndex = 10
    Me.Label2.Text = "Entrata automatica"
    '
    'editF2_EntrataFiltrata
    '
    Me.editF2_EntrataFiltrata.AllowNull = True
    Me.editF2_EntrataFiltrata.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
    Me.editF2_EntrataFiltrata.BorderColor = System.Drawing.SystemColors.Control
    Me.editF2_EntrataFiltrata.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
    Me.editF2_EntrataFiltrata.ButtonColor = System.Drawing.SystemColors.Control
    Me.editF2_EntrataFiltrata.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
    Me.editF2_EntrataFiltrata.ForeColor = System.Drawing.SystemColors.WindowText
    Me.editF2_EntrataFiltrata.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
    Me.editF2_EntrataFiltrata.Location = New System.Drawing.Point(112, 16)
    Me.editF2_EntrataFiltrata.Mask = "##:##"
    Me.editF2_EntrataFiltrata.Multiline = False
    Me.editF2_EntrataFiltrata.Name = "editF2_EntrataFiltrata"
    Me.editF2_EntrataFiltrata.NullString = "{null}"
    Me.editF2_EntrataFiltrata.ReadOnly = False
    Me.editF2_EntrataFiltrata.Size = New System.Drawing.Size(40, 20)
    Me.editF2_EntrataFiltrata.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
    Me.editF2_EntrataFiltrata.TabIndex = 2
    Me.editF2_EntrataFiltrata.Text = "  :  "
    Me.editF2_EntrataFiltrata.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    '
    'editF2_Entrata1
    '
    Me.editF2_Entrata1.AllowNull = True
    Me.editF2_Entrata1.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
    Me.editF2_Entrata1.BorderColor = System.Drawing.SystemColors.Control
    Me.editF2_Entrata1.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
    Me.editF2_Entrata1.ButtonColor = System.Drawing.SystemColors.Control
    Me.editF2_Entrata1.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
    Me.editF2_Entrata1.ForeColor = System.Drawing.SystemColors.WindowText
    Me.editF2_Entrata1.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
    Me.editF2_Entrata1.Location = New System.Drawing.Point(16, 16)
    Me.editF2_Entrata1.Mask = "##:##"
    Me.editF2_Entrata1.Multiline = False
    Me.editF2_Entrata1.Name = "editF2_Entrata1"
    Me.editF2_Entrata1.NullString = "{null}"
    Me.editF2_Entrata1.ReadOnly = False
    Me.editF2_Entrata1.Size = New System.Drawing.Size(40, 20)
    Me.editF2_Entrata1.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
    Me.editF2_Entrata1.TabIndex = 0
    Me.editF2_Entrata1.Text = "  :  "
    Me.editF2_Entrata1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    '
    'editF2_Entrata2
    '
    Me.editF2_Entrata2.AllowNull = True
    Me.editF2_Entrata2.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
    Me.editF2_Entrata2.BorderColor = System.Drawing.SystemColors.Control
    Me.editF2_Entrata2.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
    Me.editF2_Entrata2.ButtonColor = System.Drawing.SystemColors.Control
    Me.editF2_Entrata2.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
    Me.editF2_Entrata2.ForeColor = System.Drawing.SystemColors.WindowText
    Me.editF2_Entrata2.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
    Me.editF2_Entrata2.Location = New System.Drawing.Point(64, 16)
    Me.editF2_Entrata2.Mask = "##:##"
    Me.editF2_Entrata2.Multiline = False
    Me.editF2_Entrata2.Name = "editF2_Entrata2"
    Me.editF2_Entrata2.NullString = "{null}"
    Me.editF2_Entrata2.ReadOnly = False
    Me.editF2_Entrata2.Size = New System.Drawing.Size(40, 20)
    Me.editF2_Entrata2.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
    Me.editF2_Entrata2.TabIndex = 1
    Me.editF2_Entrata2.Text = "  :  "
    Me.editF2_Entrata2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    '
    'editF2_Uscita2
    '
    Me.editF2_Uscita2.AllowNull = True
    Me.editF2_Uscita2.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
    Me.editF2_Uscita2.BorderColor = System.Drawing.SystemColors.Control
    Me.editF2_Uscita2.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
    Me.editF2_Uscita2.ButtonColor = System.Drawing.SystemColors.Control
    Me.editF2_Uscita2.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
    Me.editF2_Uscita2.ForeColor = System.Drawing.SystemColors.WindowText
    Me.editF2_Uscita2.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
    Me.editF2_Uscita2.Location = New System.Drawing.Point(232, 16)
    Me.editF2_Uscita2.Mask = "##:##"
    Me.editF2_Uscita2.Multiline = False
    Me.editF2_Uscita2.Name = "editF2_Uscita2"
    Me.editF2_Uscita2.NullString = "{null}"
    Me.editF2_Uscita2.ReadOnly = False
    Me.editF2_Uscita2.Size = New System.Drawing.Size(40, 20)
    Me.editF2_Uscita2.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
    Me.editF2_Uscita2.TabIndex = 4
    Me.editF2_Uscita2.Text = "  :  "
    Me.editF2_Uscita2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    '
    'editF2_UscitaFiltrata
    '
    Me.editF2_UscitaFiltrata.AllowNull = True
    Me.editF2_UscitaFiltrata.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
    Me.editF2_UscitaFiltrata.BorderColor = System.Drawing.SystemColors.Control
    Me.editF2_UscitaFiltrata.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
    Me.editF2_UscitaFiltrata.ButtonColor = System.Drawing.SystemColors.Control
    Me.editF2_UscitaFiltrata.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
    Me.editF2_UscitaFiltrata.ForeColor = System.Drawing.SystemColors.WindowText
    Me.editF2_UscitaFiltrata.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
    Me.editF2_UscitaFiltrata.Location = New System.Drawing.Point(280, 16)
    Me.editF2_UscitaFiltrata.Mask = "##:##"
    Me.editF2_UscitaFiltrata.Multiline = False
    Me.editF2_UscitaFiltrata.Name = "editF2_UscitaFiltrata"
    Me.editF2_UscitaFiltrata.NullString = "{null}"
    Me.editF2_UscitaFiltrata.ReadOnly = False
    Me.editF2_UscitaFiltrata.Size = New System.Drawing.Size(40, 20)
    Me.editF2_UscitaFiltrata.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
    Me.editF2_UscitaFiltrata.TabIndex = 5
    Me.editF2_UscitaFiltrata.Text = "  :  "
    Me.editF2_UscitaFiltrata.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    '
    'editF2_Uscita1
    '
    Me.editF2_Uscita1.AllowNull = True
    Me.editF2_Uscita1.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
    Me.editF2_Uscita1.BorderColor = System.Drawing.SystemColors.Control
    Me.editF2_Uscita1.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
    Me.editF2_Uscita1.ButtonColor = System.Drawing.SystemColors.Control
    Me.editF2_Uscita1.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
    Me.editF2_Uscita1.ForeColor = System.Drawing.SystemColors.WindowText
    Me.editF2_Uscita1.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
    Me.editF2_Uscita1.Location = New System.Drawing.Point(184, 16)
    Me.editF2_Uscita1.Mask = "##:##"
    Me.editF2_Uscita1.Multiline = False
    Me.editF2_Uscita1.Name = "editF2_Uscita1"
    Me.editF2_Uscita1.NullString = "{null}"
    Me.editF2_Uscita1.ReadOnly = False
    Me.editF2_Uscita1.Size = New System.Drawing.Size(40, 20)
    Me.editF2_Uscita1.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
    Me.editF2_Uscita1.TabIndex = 3
    Me.editF2_Uscita1.Text = "  :  "
    Me.editF2_Uscita1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    '
    'editF2_Totale1
    '
    Me.editF2_Totale1.AllowNull = True
    Me.editF2_Totale1.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
    Me.editF2_Totale1.BorderColor = System.Drawing.SystemColors.Control
    Me.editF2_Totale1.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
    Me.editF2_Totale1.ButtonColor = System.Drawing.SystemColors.Control
    Me.editF2_Totale1.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
    Me.editF2_Totale1.ForeColor = System.Drawing.SystemColors.WindowText
    Me.editF2_Totale1.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
    Me.editF2_Totale1.Location = New System.Drawing.Point(352, 16)
    Me.editF2_Totale1.Mask = "##:##"
    Me.editF2_Totale1.Multiline = False
    Me.editF2_Totale1.Name = "editF2_Totale1"
    Me.editF2_Totale1.NullString = "{null}"
    Me.editF2_Totale1.ReadOnly = False
    Me.editF2_Totale1.Size = New System.Drawing.Size(40, 20)
    Me.editF2_Totale1.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
    Me.editF2_Totale1.TabIndex = 6
    Me.editF2_Totale1.Text = "  :  "
    Me.editF2_Totale1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    '
    'editF2_Totale2
    '
    Me.editF2_Totale2.AllowNull = True
    Me.editF2_Totale2.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
    Me.editF2_Totale2.BorderColor = System.Drawing.SystemColors.Control
    Me.editF2_Totale2.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
    Me.editF2_Totale2.ButtonColor = System.Drawing.SystemColors.Control
    Me.editF2_Totale2.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
    Me.editF2_Totale2.ForeColor = System.Drawing.SystemColors.WindowText
    Me.editF2_Totale2.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
    Me.editF2_Totale2.Location = New System.Drawing.Point(400, 16)
    Me.editF2_Totale2.Mask = "##:##"
    Me.editF2_Totale2.Multiline = False
    Me.editF2_Totale2.Name = "editF2_Totale2"
    Me.editF2_Totale2.NullString = "{null}"
    Me.editF2_Totale2.ReadOnly = False
    Me.editF2_Totale2.Size = New System.Drawing.Size(40, 20)
    Me.editF2_Totale2.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
    Me.editF2_Totale2.TabIndex = 7
    Me.editF2_Totale2.Text = "  :  "
    Me.editF2_Totale2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    '
    'editF2_TotaleFiltrato
    '
    Me.editF2_TotaleFiltrato.AllowNull = True
    Me.editF2_TotaleFiltrato.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
    Me.editF2_TotaleFiltrato.BorderColor = System.Drawing.SystemColors.Control
    Me.editF2_TotaleFiltrato.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
    Me.editF2_TotaleFiltrato.ButtonColor = System.Drawing.SystemColors.Control
    Me.editF2_TotaleFiltrato.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
    Me.editF2_TotaleFiltrato.ForeColor = System.Drawing.SystemColors.WindowText
    Me.editF2_TotaleFiltrato.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
    Me.editF2_TotaleFiltrato.Location = New System.Drawing.Point(448, 16)
    Me.editF2_TotaleFiltrato.Mask = "##:##"
    Me.editF2_TotaleFiltrato.Multiline = False
    Me.editF2_TotaleFiltrato.Name = "editF2_TotaleFiltrato"
    Me.editF2_TotaleFiltrato.NullString = "{null}"
    Me.editF2_TotaleFiltrato.ReadOnly = False
    Me.editF2_TotaleFiltrato.Size = New System.Drawing.Size(40, 20)
    Me.editF2_TotaleFiltrato.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
    Me.editF2_TotaleFiltrato.TabIndex = 8
    Me.editF2_TotaleFiltrato.Text = "  :  "
    Me.editF2_TotaleFiltrato.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    '
    'cbFiltroF2_ApplicaTurno
    '
    Me.cbFiltroF2_ApplicaTurno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbFiltroF2_ApplicaTurno.Location = New System.Drawing.Point(520, 16)
    Me.cbFiltroF2_ApplicaTurno.Name = "cbFiltroF2_ApplicaTurno"
    Me.cbFiltroF2_ApplicaTurno.Size = New System.Drawing.Size(136, 21)
    Me.cbFiltroF2_ApplicaTurno.TabIndex = 9
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.cbFiltroF1_ApplicaMansione)
    Me.GroupBox1.Controls.Add(Me.editF1_UscitaAuto)
    Me.GroupBox1.Controls.Add(Me.editF1_EntrataAuto)
    Me.GroupBox1.Controls.Add(Me.lblF1_UscitaAuto)
    Me.GroupBox1.Controls.Add(Me.lblF1_EntrataAuto)
    Me.GroupBox1.Controls.Add(Me.editF1_EntrataFiltrata)
    Me.GroupBox1.Controls.Add(Me.editF1_Entrata1)
    Me.GroupBox1.Controls.Add(Me.editF1_Entrata2)
    Me.GroupBox1.Controls.Add(Me.editF1_UscitaFiltrata)
    Me.GroupBox1.Controls.Add(Me.editF1_Uscita1)
    Me.GroupBox1.Controls.Add(Me.editF1_Uscita2)
    Me.GroupBox1.Controls.Add(Me.editF1_Totale2)
    Me.GroupBox1.Controls.Add(Me.editF1_TotaleFiltrato)
    Me.GroupBox1.Controls.Add(Me.editF1_Totale1)
    Me.GroupBox1.Controls.Add(Me.cbFiltroF1_ApplicaTurno)
    Me.GroupBox1.ForeColor = System.Drawing.Color.Maroon
    Me.GroupBox1.Location = New System.Drawing.Point(16, 64)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(672, 80)
    Me.GroupBox1.TabIndex = 12
    Me.GroupBox1.TabStop = False
    '
    'cbFiltroF1_ApplicaMansione
    '
    Me.cbFiltroF1_ApplicaMansione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbFiltroF1_ApplicaMansione.Location = New System.Drawing.Point(520, 48)
    Me.cbFiltroF1_ApplicaMansione.Name = "cbFiltroF1_ApplicaMansione"
    Me.cbFiltroF1_ApplicaMansione.Size = New System.Drawing.Size(136, 21)
    Me.cbFiltroF1_ApplicaMansione.TabIndex = 14
    '
    'editF1_UscitaAuto
    '
    Me.editF1_UscitaAuto.AllowNull = True
    Me.editF1_UscitaAuto.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
    Me.editF1_UscitaAuto.BorderColor = System.Drawing.SystemColors.Control
    Me.editF1_UscitaAuto.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
    Me.editF1_UscitaAuto.ButtonColor = System.Drawing.SystemColors.Control
    Me.editF1_UscitaAuto.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
    Me.editF1_UscitaAuto.ForeColor = System.Drawing.SystemColors.WindowText
    Me.editF1_UscitaAuto.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
    Me.editF1_UscitaAuto.Location = New System.Drawing.Point(280, 48)
    Me.editF1_UscitaAuto.Mask = "##:##"
    Me.editF1_UscitaAuto.Multiline = False
    Me.editF1_UscitaAuto.Name = "editF1_UscitaAuto"
    Me.editF1_UscitaAuto.NullString = "{null}"
    Me.editF1_UscitaAuto.ReadOnly = False
    Me.editF1_UscitaAuto.Size = New System.Drawing.Size(40, 20)
    Me.editF1_UscitaAuto.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
    Me.editF1_UscitaAuto.TabIndex = 13
    Me.editF1_UscitaAuto.Text = "  :  "
    Me.editF1_UscitaAuto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    '
    'editF1_EntrataAuto
    '
    Me.editF1_EntrataAuto.AllowNull = True
    Me.editF1_EntrataAuto.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
    Me.editF1_EntrataAuto.BorderColor = System.Drawing.SystemColors.Control
    Me.editF1_EntrataAuto.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
    Me.editF1_EntrataAuto.ButtonColor = System.Drawing.SystemColors.Control
    Me.editF1_EntrataAuto.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
    Me.editF1_EntrataAuto.ForeColor = System.Drawing.SystemColors.WindowText
    Me.editF1_EntrataAuto.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
    Me.editF1_EntrataAuto.Location = New System.Drawing.Point(112, 48)
    Me.editF1_EntrataAuto.Mask = "##:##"
    Me.editF1_EntrataAuto.Multiline = False
    Me.editF1_EntrataAuto.Name = "editF1_EntrataAuto"
    Me.editF1_EntrataAuto.NullString = "{null}"
    Me.editF1_EntrataAuto.ReadOnly = False
    Me.editF1_EntrataAuto.Size = New System.Drawing.Size(40, 20)
    Me.editF1_EntrataAuto.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
    Me.editF1_EntrataAuto.TabIndex = 11
    Me.editF1_EntrataAuto.Text = "  :  "
    Me.editF1_EntrataAuto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    '
    'lblF1_UscitaAuto
    '
    Me.lblF1_UscitaAuto.Location = New System.Drawing.Point(184, 48)
    Me.lblF1_UscitaAuto.Name = "lblF1_UscitaAuto"
    Me.lblF1_UscitaAuto.Size = New System.Drawing.Size(100, 16)
    Me.lblF1_UscitaAuto.TabIndex = 12
    Me.lblF1_UscitaAuto.Text = "Uscita automatica"
    '
    'lblF1_EntrataAuto
    '
    Me.lblF1_EntrataAuto.Location = New System.Drawing.Point(16, 48)
    Me.lblF1_EntrataAuto.Name = "lblF1_EntrataAuto"
    Me.lblF1_EntrataAuto.Size = New System.Drawing.Size(100, 16)
    Me.lblF1_EntrataAuto.TabIndex = 10
    Me.lblF1_EntrataAuto.Text = "Entrata automatica"
    '
    'editF1_EntrataFiltrata
    '
    Me.editF1_EntrataFiltrata.AllowNull = True
    Me.editF1_EntrataFiltrata.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
    Me.editF1_EntrataFiltrata.BorderColor = System.Drawing.SystemColors.Control
  End Sub

End Class
