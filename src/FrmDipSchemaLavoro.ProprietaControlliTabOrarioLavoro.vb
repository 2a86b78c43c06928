Imports Compona.Windows.Forms

Partial Public Class FrmDipSchemaLavoro
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()

        '
        'editPP_TogliDopo
        '
        Me.editPP_TogliDopo.Multiline = False
        Me.editPP_TogliDopo.Name = "editPP_TogliDopo"
        Me.editPP_TogliDopo.NullString = "{null}"
        Me.editPP_TogliDopo.ReadOnly = False
        Me.editPP_TogliDopo.Size = New System.Drawing.Size(40, 20)
        Me.editPP_TogliDopo.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
        Me.editPP_TogliDopo.TabIndex = 72
        Me.editPP_TogliDopo.Text = "  :  "
        Me.editPP_TogliDopo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'lblPP_TogliDopo
        '
        Me.lblPP_TogliDopo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPP_TogliDopo.ForeColor = System.Drawing.Color.Maroon
        Me.lblPP_TogliDopo.Location = New System.Drawing.Point(32, 240)
        Me.lblPP_TogliDopo.Name = "lblPP_TogliDopo"
        Me.lblPP_TogliDopo.Size = New System.Drawing.Size(248, 23)
        Me.lblPP_TogliDopo.TabIndex = 71
        Me.lblPP_TogliDopo.Text = "PP: Sottrai al totale ore se il totale ore supera "
        Me.lblPP_TogliDopo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'editPP_Minima
        '
        Me.editPP_Minima.AllowNull = True
        Me.editPP_Minima.BlankChar = "_"c
        Me.editPP_Minima.BorderColor = System.Drawing.SystemColors.Control
        Me.editPP_Minima.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editPP_Minima.ButtonColor = System.Drawing.SystemColors.Control
        Me.editPP_Minima.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editPP_Minima.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editPP_Minima.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleCenter
        Me.editPP_Minima.Location = New System.Drawing.Point(288, 216)
        Me.editPP_Minima.Mask = "##:##"
        Me.editPP_Minima.Multiline = False
        Me.editPP_Minima.Name = "editPP_Minima"
        Me.editPP_Minima.NullString = "{null}"
        Me.editPP_Minima.ReadOnly = False
        Me.editPP_Minima.Size = New System.Drawing.Size(40, 20)
        Me.editPP_Minima.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
        Me.editPP_Minima.TabIndex = 69
        Me.editPP_Minima.Text = "  :  "
        Me.editPP_Minima.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editPP_Totale
        '
        Me.editPP_Totale.AllowNull = True
        Me.editPP_Totale.BlankChar = "_"c
        Me.editPP_Totale.BorderColor = System.Drawing.SystemColors.Control
        Me.editPP_Totale.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editPP_Totale.ButtonColor = System.Drawing.SystemColors.Control
        Me.editPP_Totale.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editPP_Totale.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editPP_Totale.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleCenter
        Me.editPP_Totale.Location = New System.Drawing.Point(288, 192)
        Me.editPP_Totale.Mask = "##:##"
        Me.editPP_Totale.Multiline = False
        Me.editPP_Totale.Name = "editPP_Totale"
        Me.editPP_Totale.NullString = "{null}"
        Me.editPP_Totale.ReadOnly = False
        Me.editPP_Totale.Size = New System.Drawing.Size(40, 20)
        Me.editPP_Totale.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
        Me.editPP_Totale.TabIndex = 67
        Me.editPP_Totale.Text = "  :  "
        Me.editPP_Totale.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editF4_OreDovute
        '
        Me.editF4_OreDovute.AllowNull = True
        Me.editF4_OreDovute.BlankChar = "_"c
        Me.editF4_OreDovute.BorderColor = System.Drawing.SystemColors.Control
        Me.editF4_OreDovute.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editF4_OreDovute.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF4_OreDovute.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editF4_OreDovute.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF4_OreDovute.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleCenter
        Me.editF4_OreDovute.Location = New System.Drawing.Point(176, 112)
        Me.editF4_OreDovute.Mask = "##:##"
        Me.editF4_OreDovute.Multiline = False
        Me.editF4_OreDovute.Name = "editF4_OreDovute"
        Me.editF4_OreDovute.NullString = "{null}"
        Me.editF4_OreDovute.ReadOnly = False
        Me.editF4_OreDovute.Size = New System.Drawing.Size(40, 20)
        Me.editF4_OreDovute.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
        Me.editF4_OreDovute.TabIndex = 51
        Me.editF4_OreDovute.Text = "  :  "
        Me.editF4_OreDovute.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editF4_Uscita
        '
        Me.editF4_Uscita.AllowNull = True
        Me.editF4_Uscita.BlankChar = "_"c
        Me.editF4_Uscita.BorderColor = System.Drawing.SystemColors.Control
        Me.editF4_Uscita.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editF4_Uscita.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF4_Uscita.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editF4_Uscita.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF4_Uscita.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleCenter
        Me.editF4_Uscita.Location = New System.Drawing.Point(80, 112)
        Me.editF4_Uscita.Mask = "##:##"
        Me.editF4_Uscita.Multiline = False
        Me.editF4_Uscita.Name = "editF4_Uscita"
        Me.editF4_Uscita.NullString = "{null}"
        Me.editF4_Uscita.ReadOnly = False
        Me.editF4_Uscita.Size = New System.Drawing.Size(40, 20)
        Me.editF4_Uscita.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
        Me.editF4_Uscita.TabIndex = 49
        Me.editF4_Uscita.Text = "  :  "
        Me.editF4_Uscita.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editF4_Entrata
        '
        Me.editF4_Entrata.AllowNull = True
        Me.editF4_Entrata.BlankChar = "_"c
        Me.editF4_Entrata.BorderColor = System.Drawing.SystemColors.Control
        Me.editF4_Entrata.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editF4_Entrata.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF4_Entrata.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editF4_Entrata.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF4_Entrata.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleCenter
        Me.editF4_Entrata.Location = New System.Drawing.Point(32, 112)
        Me.editF4_Entrata.Mask = "##:##"
        Me.editF4_Entrata.Multiline = False
        Me.editF4_Entrata.Name = "editF4_Entrata"
        Me.editF4_Entrata.NullString = "{null}"
        Me.editF4_Entrata.ReadOnly = False
        Me.editF4_Entrata.Size = New System.Drawing.Size(40, 20)
        Me.editF4_Entrata.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
        Me.editF4_Entrata.TabIndex = 48
        Me.editF4_Entrata.Text = "  :  "
        Me.editF4_Entrata.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editF3_OreDovute
        '
        Me.editF3_OreDovute.AllowNull = True
        Me.editF3_OreDovute.BlankChar = "_"c
        Me.editF3_OreDovute.BorderColor = System.Drawing.SystemColors.Control
        Me.editF3_OreDovute.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editF3_OreDovute.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF3_OreDovute.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editF3_OreDovute.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF3_OreDovute.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleCenter
        Me.editF3_OreDovute.Location = New System.Drawing.Point(176, 88)
        Me.editF3_OreDovute.Mask = "##:##"
        Me.editF3_OreDovute.Multiline = False
        Me.editF3_OreDovute.Name = "editF3_OreDovute"
        Me.editF3_OreDovute.NullString = "{null}"
        Me.editF3_OreDovute.ReadOnly = False
        Me.editF3_OreDovute.Size = New System.Drawing.Size(40, 20)
        Me.editF3_OreDovute.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
        Me.editF3_OreDovute.TabIndex = 39
        Me.editF3_OreDovute.Text = "  :  "
        Me.editF3_OreDovute.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editF3_Uscita
        '
        Me.editF3_Uscita.AllowNull = True
        Me.editF3_Uscita.BlankChar = "_"c
        Me.editF3_Uscita.BorderColor = System.Drawing.SystemColors.Control
        Me.editF3_Uscita.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editF3_Uscita.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF3_Uscita.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editF3_Uscita.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF3_Uscita.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleCenter
        Me.editF3_Uscita.Location = New System.Drawing.Point(80, 88)
        Me.editF3_Uscita.Mask = "##:##"
        Me.editF3_Uscita.Multiline = False
        Me.editF3_Uscita.Name = "editF3_Uscita"
        Me.editF3_Uscita.NullString = "{null}"
        Me.editF3_Uscita.ReadOnly = False
        Me.editF3_Uscita.Size = New System.Drawing.Size(40, 20)
        Me.editF3_Uscita.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
        Me.editF3_Uscita.TabIndex = 37
        Me.editF3_Uscita.Text = "  :  "
        Me.editF3_Uscita.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editF3_Entrata
        '
        Me.editF3_Entrata.AllowNull = True
        Me.editF3_Entrata.BlankChar = "_"c
        Me.editF3_Entrata.BorderColor = System.Drawing.SystemColors.Control
        Me.editF3_Entrata.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editF3_Entrata.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF3_Entrata.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editF3_Entrata.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF3_Entrata.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleCenter
        Me.editF3_Entrata.Location = New System.Drawing.Point(32, 88)
        Me.editF3_Entrata.Mask = "##:##"
        Me.editF3_Entrata.Multiline = False
        Me.editF3_Entrata.Name = "editF3_Entrata"
        Me.editF3_Entrata.NullString = "{null}"
        Me.editF3_Entrata.ReadOnly = False
        Me.editF3_Entrata.Size = New System.Drawing.Size(40, 20)
        Me.editF3_Entrata.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
        Me.editF3_Entrata.TabIndex = 36
        Me.editF3_Entrata.Text = "  :  "
        Me.editF3_Entrata.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editF2_OreDovute
        '
        Me.editF2_OreDovute.AllowNull = True
        Me.editF2_OreDovute.BlankChar = "_"c
        Me.editF2_OreDovute.BorderColor = System.Drawing.SystemColors.Control
        Me.editF2_OreDovute.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editF2_OreDovute.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF2_OreDovute.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editF2_OreDovute.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF2_OreDovute.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleCenter
        Me.editF2_OreDovute.Location = New System.Drawing.Point(176, 64)
        Me.editF2_OreDovute.Mask = "##:##"
        Me.editF2_OreDovute.Multiline = False
        Me.editF2_OreDovute.Name = "editF2_OreDovute"
        Me.editF2_OreDovute.NullString = "{null}"
        Me.editF2_OreDovute.ReadOnly = False
        Me.editF2_OreDovute.Size = New System.Drawing.Size(40, 20)
        Me.editF2_OreDovute.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
        Me.editF2_OreDovute.TabIndex = 27
        Me.editF2_OreDovute.Text = "  :  "
        Me.editF2_OreDovute.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editF2_Uscita
        '
        Me.editF2_Uscita.AllowNull = True
        Me.editF2_Uscita.BlankChar = "_"c
        Me.editF2_Uscita.BorderColor = System.Drawing.SystemColors.Control
        Me.editF2_Uscita.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editF2_Uscita.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF2_Uscita.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editF2_Uscita.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF2_Uscita.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleCenter
        Me.editF2_Uscita.Location = New System.Drawing.Point(80, 64)
        Me.editF2_Uscita.Mask = "##:##"
        Me.editF2_Uscita.Multiline = False
        Me.editF2_Uscita.Name = "editF2_Uscita"
        Me.editF2_Uscita.NullString = "{null}"
        Me.editF2_Uscita.ReadOnly = False
        Me.editF2_Uscita.Size = New System.Drawing.Size(40, 20)
        Me.editF2_Uscita.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
        Me.editF2_Uscita.TabIndex = 25
        Me.editF2_Uscita.Text = "  :  "
        Me.editF2_Uscita.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editF2_Entrata
        '
        Me.editF2_Entrata.AllowNull = True
        Me.editF2_Entrata.BlankChar = "_"c
        Me.editF2_Entrata.BorderColor = System.Drawing.SystemColors.Control
        Me.editF2_Entrata.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editF2_Entrata.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF2_Entrata.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editF2_Entrata.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF2_Entrata.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleCenter
        Me.editF2_Entrata.Location = New System.Drawing.Point(32, 64)
        Me.editF2_Entrata.Mask = "##:##"
        Me.editF2_Entrata.Multiline = False
        Me.editF2_Entrata.Name = "editF2_Entrata"
        Me.editF2_Entrata.NullString = "{null}"
        Me.editF2_Entrata.ReadOnly = False
        Me.editF2_Entrata.Size = New System.Drawing.Size(40, 20)
        Me.editF2_Entrata.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
        Me.editF2_Entrata.TabIndex = 24
        Me.editF2_Entrata.Text = "  :  "
        Me.editF2_Entrata.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editF1_OreDovute
        '
        Me.editF1_OreDovute.AllowNull = True
        Me.editF1_OreDovute.BlankChar = "_"c
        Me.editF1_OreDovute.BorderColor = System.Drawing.SystemColors.Control
        Me.editF1_OreDovute.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editF1_OreDovute.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF1_OreDovute.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editF1_OreDovute.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF1_OreDovute.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleCenter
        Me.editF1_OreDovute.Location = New System.Drawing.Point(176, 40)
        Me.editF1_OreDovute.Mask = "##:##"
        Me.editF1_OreDovute.Multiline = False
        Me.editF1_OreDovute.Name = "editF1_OreDovute"
        Me.editF1_OreDovute.NullString = "{null}"
        Me.editF1_OreDovute.ReadOnly = False
        Me.editF1_OreDovute.Size = New System.Drawing.Size(40, 20)
        Me.editF1_OreDovute.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
        Me.editF1_OreDovute.TabIndex = 15
        Me.editF1_OreDovute.Text = "  :  "
        Me.editF1_OreDovute.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editF1_Uscita
        '
        Me.editF1_Uscita.AllowNull = True
        Me.editF1_Uscita.BlankChar = "_"c
        Me.editF1_Uscita.BorderColor = System.Drawing.SystemColors.Control
        Me.editF1_Uscita.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editF1_Uscita.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF1_Uscita.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editF1_Uscita.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF1_Uscita.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleCenter
        Me.editF1_Uscita.Location = New System.Drawing.Point(80, 40)
        Me.editF1_Uscita.Mask = "##:##"
        Me.editF1_Uscita.Multiline = False
        Me.editF1_Uscita.Name = "editF1_Uscita"
        Me.editF1_Uscita.NullString = "{null}"
        Me.editF1_Uscita.ReadOnly = False
        Me.editF1_Uscita.Size = New System.Drawing.Size(40, 20)
        Me.editF1_Uscita.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
        Me.editF1_Uscita.TabIndex = 13
        Me.editF1_Uscita.Text = "  :  "
        Me.editF1_Uscita.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editF1_Entrata
        '
        Me.editF1_Entrata.AllowNull = True
        Me.editF1_Entrata.BlankChar = "_"c
        Me.editF1_Entrata.BorderColor = System.Drawing.SystemColors.Control
        Me.editF1_Entrata.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editF1_Entrata.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF1_Entrata.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editF1_Entrata.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF1_Entrata.ImageAlign = Compona.Windows.Forms.ImageAlign.MiddleCenter
        Me.editF1_Entrata.Location = New System.Drawing.Point(32, 40)
        Me.editF1_Entrata.Mask = "##:##"
        Me.editF1_Entrata.Multiline = False
        Me.editF1_Entrata.Name = "editF1_Entrata"
        Me.editF1_Entrata.NullString = "{null}"
        Me.editF1_Entrata.ReadOnly = False
        Me.editF1_Entrata.Size = New System.Drawing.Size(40, 20)
        Me.editF1_Entrata.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
        Me.editF1_Entrata.TabIndex = 12
        Me.editF1_Entrata.Text = "  :  "
        Me.editF1_Entrata.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'lblPP2Timb
        '
        Me.lblPP2Timb.Location = New System.Drawing.Point(336, 240)
        Me.lblPP2Timb.Name = "lblPP2Timb"
        Me.lblPP2Timb.Size = New System.Drawing.Size(152, 23)
        Me.lblPP2Timb.TabIndex = 73
        Me.lblPP2Timb.Text = "(nel caso di 2 timbrature)"
        Me.lblPP2Timb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPP4Timb
        '
        Me.lblPP4Timb.Location = New System.Drawing.Point(336, 216)
        Me.lblPP4Timb.Name = "lblPP4Timb"
        Me.lblPP4Timb.Size = New System.Drawing.Size(152, 23)
        Me.lblPP4Timb.TabIndex = 70
        Me.lblPP4Timb.Text = "(nel caso di 4 timbrature)"
        Me.lblPP4Timb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOrarioFascia1
        '
        Me.lblOrarioFascia1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrarioFascia1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOrarioFascia1.Location = New System.Drawing.Point(8, 40)
        Me.lblOrarioFascia1.Name = "lblOrarioFascia1"
        Me.lblOrarioFascia1.Size = New System.Drawing.Size(16, 23)
        Me.lblOrarioFascia1.TabIndex = 11
        Me.lblOrarioFascia1.Text = "1."
        '
        'lblDovuto
        '
        Me.lblDovuto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDovuto.ForeColor = System.Drawing.Color.Maroon
        Me.lblDovuto.Location = New System.Drawing.Point(176, 16)
        Me.lblDovuto.Name = "lblDovuto"
        Me.lblDovuto.Size = New System.Drawing.Size(48, 16)
        Me.lblDovuto.TabIndex = 3
        Me.lblDovuto.Text = "Dovuto"
        '
        'lblUscita
        '
        Me.lblUscita.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUscita.ForeColor = System.Drawing.Color.Maroon
        Me.lblUscita.Location = New System.Drawing.Point(80, 16)
        Me.lblUscita.Name = "lblUscita"
        Me.lblUscita.Size = New System.Drawing.Size(48, 16)
        Me.lblUscita.TabIndex = 1
        Me.lblUscita.Text = "Uscita"
        '
        'lblEntrata
        '
        Me.lblEntrata.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntrata.ForeColor = System.Drawing.Color.Maroon
        Me.lblEntrata.Location = New System.Drawing.Point(32, 16)
        Me.lblEntrata.Name = "lblEntrata"
        Me.lblEntrata.Size = New System.Drawing.Size(48, 16)
        Me.lblEntrata.TabIndex = 0
        Me.lblEntrata.Text = "Entrata"
        '
        'lblApplicaTurno
        '
        Me.lblApplicaTurno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApplicaTurno.ForeColor = System.Drawing.Color.Maroon
        Me.lblApplicaTurno.Location = New System.Drawing.Point(224, 16)
        Me.lblApplicaTurno.Name = "lblApplicaTurno"
        Me.lblApplicaTurno.Size = New System.Drawing.Size(104, 16)
        Me.lblApplicaTurno.TabIndex = 4
        Me.lblApplicaTurno.Text = "Turno"
        Me.lblApplicaTurno.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTotale
        '
        Me.lblTotale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotale.ForeColor = System.Drawing.Color.Maroon
        Me.lblTotale.Location = New System.Drawing.Point(128, 16)
        Me.lblTotale.Name = "lblTotale"
        Me.lblTotale.Size = New System.Drawing.Size(48, 16)
        Me.lblTotale.TabIndex = 2
        Me.lblTotale.Text = "Totale"
        '
        'lblLunedi
        '
        Me.lblLunedi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLunedi.ForeColor = System.Drawing.Color.Maroon
        Me.lblLunedi.Location = New System.Drawing.Point(344, 16)
        Me.lblLunedi.Name = "lblLunedi"
        Me.lblLunedi.Size = New System.Drawing.Size(24, 16)
        Me.lblLunedi.TabIndex = 5
        Me.lblLunedi.Text = "L"
        '
        'lblSabato
        '
        Me.lblSabato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSabato.ForeColor = System.Drawing.Color.Maroon
        Me.lblSabato.Location = New System.Drawing.Point(464, 16)
        Me.lblSabato.Name = "lblSabato"
        Me.lblSabato.Size = New System.Drawing.Size(24, 16)
        Me.lblSabato.TabIndex = 10
        Me.lblSabato.Text = "S"
        '
        'lblVenerdi
        '
        Me.lblVenerdi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVenerdi.ForeColor = System.Drawing.Color.Maroon
        Me.lblVenerdi.Location = New System.Drawing.Point(440, 16)
        Me.lblVenerdi.Name = "lblVenerdi"
        Me.lblVenerdi.Size = New System.Drawing.Size(24, 16)
        Me.lblVenerdi.TabIndex = 9
        Me.lblVenerdi.Text = "V"
        '
        'lblGiovedi
        '
        Me.lblGiovedi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGiovedi.ForeColor = System.Drawing.Color.Maroon
        Me.lblGiovedi.Location = New System.Drawing.Point(416, 16)
        Me.lblGiovedi.Name = "lblGiovedi"
        Me.lblGiovedi.Size = New System.Drawing.Size(24, 16)
        Me.lblGiovedi.TabIndex = 8
        Me.lblGiovedi.Text = "G"
        '
        'lblMercoledi
        '
        Me.lblMercoledi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMercoledi.ForeColor = System.Drawing.Color.Maroon
        Me.lblMercoledi.Location = New System.Drawing.Point(392, 16)
        Me.lblMercoledi.Name = "lblMercoledi"
        Me.lblMercoledi.Size = New System.Drawing.Size(24, 16)
        Me.lblMercoledi.TabIndex = 7
        Me.lblMercoledi.Text = "M"
        '
        'lblMartedi
        '
        Me.lblMartedi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMartedi.ForeColor = System.Drawing.Color.Maroon
        Me.lblMartedi.Location = New System.Drawing.Point(368, 16)
        Me.lblMartedi.Name = "lblMartedi"
        Me.lblMartedi.Size = New System.Drawing.Size(24, 16)
        Me.lblMartedi.TabIndex = 6
        Me.lblMartedi.Text = "M"
        '
        'chkF1_ApplicaSab
        '
        Me.chkF1_ApplicaSab.Location = New System.Drawing.Point(464, 40)
        Me.chkF1_ApplicaSab.Name = "chkF1_ApplicaSab"
        Me.chkF1_ApplicaSab.Size = New System.Drawing.Size(24, 24)
        Me.chkF1_ApplicaSab.TabIndex = 22
        '
        'chkF1_ApplicaVen
        '
        Me.chkF1_ApplicaVen.Location = New System.Drawing.Point(440, 40)
        Me.chkF1_ApplicaVen.Name = "chkF1_ApplicaVen"
        Me.chkF1_ApplicaVen.Size = New System.Drawing.Size(24, 24)
        Me.chkF1_ApplicaVen.TabIndex = 21
        '
        'chkF1_ApplicaGio
        '
        Me.chkF1_ApplicaGio.Location = New System.Drawing.Point(416, 40)
        Me.chkF1_ApplicaGio.Name = "chkF1_ApplicaGio"
        Me.chkF1_ApplicaGio.Size = New System.Drawing.Size(24, 24)
        Me.chkF1_ApplicaGio.TabIndex = 20
        '
        'chkF1_ApplicaMer
        '
        Me.chkF1_ApplicaMer.Location = New System.Drawing.Point(392, 40)
        Me.chkF1_ApplicaMer.Name = "chkF1_ApplicaMer"
        Me.chkF1_ApplicaMer.Size = New System.Drawing.Size(24, 24)
        Me.chkF1_ApplicaMer.TabIndex = 19
        '
        'chkF1_ApplicaMar
        '
        Me.chkF1_ApplicaMar.Location = New System.Drawing.Point(368, 40)
        Me.chkF1_ApplicaMar.Name = "chkF1_ApplicaMar"
        Me.chkF1_ApplicaMar.Size = New System.Drawing.Size(24, 24)
        Me.chkF1_ApplicaMar.TabIndex = 18
        '
        'chkF1_ApplicaLun
        '
        Me.chkF1_ApplicaLun.Location = New System.Drawing.Point(344, 40)
        Me.chkF1_ApplicaLun.Name = "chkF1_ApplicaLun"
        Me.chkF1_ApplicaLun.Size = New System.Drawing.Size(24, 24)
        Me.chkF1_ApplicaLun.TabIndex = 17
        '
        'cbOrarioF1_ApplicaTurno
        '
        Me.cbOrarioF1_ApplicaTurno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOrarioF1_ApplicaTurno.Location = New System.Drawing.Point(224, 40)
        Me.cbOrarioF1_ApplicaTurno.Name = "cbOrarioF1_ApplicaTurno"
        Me.cbOrarioF1_ApplicaTurno.Size = New System.Drawing.Size(112, 21)
        Me.cbOrarioF1_ApplicaTurno.TabIndex = 16
        '
        'editF1_Totale
        '
        Me.editF1_Totale.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editF1_Totale.Enabled = False
        Me.editF1_Totale.Location = New System.Drawing.Point(128, 40)
        Me.editF1_Totale.Name = "editF1_Totale"
        Me.editF1_Totale.Size = New System.Drawing.Size(40, 20)
        Me.editF1_Totale.TabIndex = 14
        Me.editF1_Totale.Text = ""
        '
        'lblOrarioFascia2
        '
        Me.lblOrarioFascia2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrarioFascia2.Location = New System.Drawing.Point(8, 64)
        Me.lblOrarioFascia2.Name = "lblOrarioFascia2"
        Me.lblOrarioFascia2.Size = New System.Drawing.Size(16, 23)
        Me.lblOrarioFascia2.TabIndex = 23
        Me.lblOrarioFascia2.Text = "2."
        '
        'lbOrariolFascia3
        '
        Me.lbOrariolFascia3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOrariolFascia3.Location = New System.Drawing.Point(8, 88)
        Me.lbOrariolFascia3.Name = "lbOrariolFascia3"
        Me.lbOrariolFascia3.Size = New System.Drawing.Size(16, 23)
        Me.lbOrariolFascia3.TabIndex = 35
        Me.lbOrariolFascia3.Text = "3."
        '
        'lblOrarioFascia4
        '
        Me.lblOrarioFascia4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrarioFascia4.Location = New System.Drawing.Point(8, 112)
        Me.lblOrarioFascia4.Name = "lblOrarioFascia4"
        Me.lblOrarioFascia4.Size = New System.Drawing.Size(16, 23)
        Me.lblOrarioFascia4.TabIndex = 47
        Me.lblOrarioFascia4.Text = "4."
        '
        'lblPP_Totale
        '
        Me.lblPP_Totale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPP_Totale.ForeColor = System.Drawing.Color.Maroon
        Me.lblPP_Totale.Location = New System.Drawing.Point(32, 192)
        Me.lblPP_Totale.Name = "lblPP_Totale"
        Me.lblPP_Totale.Size = New System.Drawing.Size(248, 24)
        Me.lblPP_Totale.TabIndex = 66
        Me.lblPP_Totale.Text = "PP: Totale ore per la pausa pranzo"
        Me.lblPP_Totale.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbOrarioF2_ApplicaTurno
        '
        Me.cbOrarioF2_ApplicaTurno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOrarioF2_ApplicaTurno.Location = New System.Drawing.Point(224, 64)
        Me.cbOrarioF2_ApplicaTurno.Name = "cbOrarioF2_ApplicaTurno"
        Me.cbOrarioF2_ApplicaTurno.Size = New System.Drawing.Size(112, 21)
        Me.cbOrarioF2_ApplicaTurno.TabIndex = 28
        '
        'editF2_Totale
        '
        Me.editF2_Totale.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editF2_Totale.Enabled = False
        Me.editF2_Totale.Location = New System.Drawing.Point(128, 64)
        Me.editF2_Totale.Name = "editF2_Totale"
        Me.editF2_Totale.Size = New System.Drawing.Size(40, 20)
        Me.editF2_Totale.TabIndex = 26
        Me.editF2_Totale.Text = ""
        '
        'chkF2_ApplicaLun
        '
        Me.chkF2_ApplicaLun.Location = New System.Drawing.Point(344, 64)
        Me.chkF2_ApplicaLun.Name = "chkF2_ApplicaLun"
        Me.chkF2_ApplicaLun.Size = New System.Drawing.Size(24, 24)
        Me.chkF2_ApplicaLun.TabIndex = 29
        '
        'chkF2_ApplicaSab
        '
        Me.chkF2_ApplicaSab.Location = New System.Drawing.Point(464, 64)
        Me.chkF2_ApplicaSab.Name = "chkF2_ApplicaSab"
        Me.chkF2_ApplicaSab.Size = New System.Drawing.Size(24, 24)
        Me.chkF2_ApplicaSab.TabIndex = 34
        '
        'chkF2_ApplicaVen
        '
        Me.chkF2_ApplicaVen.Location = New System.Drawing.Point(440, 64)
        Me.chkF2_ApplicaVen.Name = "chkF2_ApplicaVen"
        Me.chkF2_ApplicaVen.Size = New System.Drawing.Size(24, 24)
        Me.chkF2_ApplicaVen.TabIndex = 33
        '
        'chkF2_ApplicaGio
        '
        Me.chkF2_ApplicaGio.Location = New System.Drawing.Point(416, 64)
        Me.chkF2_ApplicaGio.Name = "chkF2_ApplicaGio"
        Me.chkF2_ApplicaGio.Size = New System.Drawing.Size(24, 24)
        Me.chkF2_ApplicaGio.TabIndex = 32
        '
        'chkF2_ApplicaMer
        '
        Me.chkF2_ApplicaMer.Location = New System.Drawing.Point(392, 64)
        Me.chkF2_ApplicaMer.Name = "chkF2_ApplicaMer"
        Me.chkF2_ApplicaMer.Size = New System.Drawing.Size(24, 24)
        Me.chkF2_ApplicaMer.TabIndex = 31
        '
        'chkF2_ApplicaMar
        '
        Me.chkF2_ApplicaMar.Location = New System.Drawing.Point(368, 64)
        Me.chkF2_ApplicaMar.Name = "chkF2_ApplicaMar"
        Me.chkF2_ApplicaMar.Size = New System.Drawing.Size(24, 24)
        Me.chkF2_ApplicaMar.TabIndex = 30
        '
        'cbOrarioF3_ApplicaTurno
        '
        Me.cbOrarioF3_ApplicaTurno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOrarioF3_ApplicaTurno.Location = New System.Drawing.Point(224, 88)
        Me.cbOrarioF3_ApplicaTurno.Name = "cbOrarioF3_ApplicaTurno"
        Me.cbOrarioF3_ApplicaTurno.Size = New System.Drawing.Size(112, 21)
        Me.cbOrarioF3_ApplicaTurno.TabIndex = 40
        '
        'editF3_Totale
        '
        Me.editF3_Totale.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editF3_Totale.Enabled = False
        Me.editF3_Totale.Location = New System.Drawing.Point(128, 88)
        Me.editF3_Totale.Name = "editF3_Totale"
        Me.editF3_Totale.Size = New System.Drawing.Size(40, 20)
        Me.editF3_Totale.TabIndex = 38
        Me.editF3_Totale.Text = ""
        '
        'chkF3_ApplicaSab
        '
        Me.chkF3_ApplicaSab.Location = New System.Drawing.Point(464, 88)
        Me.chkF3_ApplicaSab.Name = "chkF3_ApplicaSab"
        Me.chkF3_ApplicaSab.Size = New System.Drawing.Size(24, 24)
        Me.chkF3_ApplicaSab.TabIndex = 46
        '
        'chkF3_ApplicaVen
        '
        Me.chkF3_ApplicaVen.Location = New System.Drawing.Point(440, 88)
        Me.chkF3_ApplicaVen.Name = "chkF3_ApplicaVen"
        Me.chkF3_ApplicaVen.Size = New System.Drawing.Size(24, 24)
        Me.chkF3_ApplicaVen.TabIndex = 45
        '
        'chkF3_ApplicaGio
        '
        Me.chkF3_ApplicaGio.Location = New System.Drawing.Point(416, 88)
        Me.chkF3_ApplicaGio.Name = "chkF3_ApplicaGio"
        Me.chkF3_ApplicaGio.Size = New System.Drawing.Size(24, 24)
        Me.chkF3_ApplicaGio.TabIndex = 44
        '
        'chkF3_ApplicaMer
        '
        Me.chkF3_ApplicaMer.Location = New System.Drawing.Point(392, 88)
        Me.chkF3_ApplicaMer.Name = "chkF3_ApplicaMer"
        Me.chkF3_ApplicaMer.Size = New System.Drawing.Size(24, 24)
        Me.chkF3_ApplicaMer.TabIndex = 43
        '
        'chkF3_ApplicaMar
        '
        Me.chkF3_ApplicaMar.Location = New System.Drawing.Point(368, 88)
        Me.chkF3_ApplicaMar.Name = "chkF3_ApplicaMar"
        Me.chkF3_ApplicaMar.Size = New System.Drawing.Size(24, 24)
        Me.chkF3_ApplicaMar.TabIndex = 42
        '
        'chkF3_ApplicaLun
        '
        Me.chkF3_ApplicaLun.Location = New System.Drawing.Point(344, 88)
        Me.chkF3_ApplicaLun.Name = "chkF3_ApplicaLun"
        Me.chkF3_ApplicaLun.Size = New System.Drawing.Size(24, 24)
        Me.chkF3_ApplicaLun.TabIndex = 41
        '
        'editF4_Totale
        '
        Me.editF4_Totale.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editF4_Totale.Enabled = False
        Me.editF4_Totale.Location = New System.Drawing.Point(128, 112)
        Me.editF4_Totale.Name = "editF4_Totale"
        Me.editF4_Totale.Size = New System.Drawing.Size(40, 20)
        Me.editF4_Totale.TabIndex = 50
        Me.editF4_Totale.Text = ""
        '
        'cbOrarioF4_ApplicaTurno
        '
        Me.cbOrarioF4_ApplicaTurno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOrarioF4_ApplicaTurno.Location = New System.Drawing.Point(224, 112)
        Me.cbOrarioF4_ApplicaTurno.Name = "cbOrarioF4_ApplicaTurno"
        Me.cbOrarioF4_ApplicaTurno.Size = New System.Drawing.Size(112, 21)
        Me.cbOrarioF4_ApplicaTurno.TabIndex = 52
        '
        'chkF4_ApplicaMer
        '
        Me.chkF4_ApplicaMer.Location = New System.Drawing.Point(392, 112)
        Me.chkF4_ApplicaMer.Name = "chkF4_ApplicaMer"
        Me.chkF4_ApplicaMer.Size = New System.Drawing.Size(24, 24)
        Me.chkF4_ApplicaMer.TabIndex = 55
        '
        'chkF4_ApplicaGio
        '
        Me.chkF4_ApplicaGio.Location = New System.Drawing.Point(416, 112)

    End Sub

#End Region

End Class
