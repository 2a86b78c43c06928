Partial Public Class FrmDipFiltraggioTimbrature
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Me.editF1_EntrataFiltrata.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
        Me.editF1_EntrataFiltrata.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF1_EntrataFiltrata.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
        Me.editF1_EntrataFiltrata.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF1_EntrataFiltrata.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
        Me.editF1_EntrataFiltrata.Location = New System.Drawing.Point(112, 16)
        Me.editF1_EntrataFiltrata.Mask = "##:##"
        Me.editF1_EntrataFiltrata.Multiline = False
        Me.editF1_EntrataFiltrata.Name = "editF1_EntrataFiltrata"
        Me.editF1_EntrataFiltrata.NullString = "{null}"
        Me.editF1_EntrataFiltrata.ReadOnly = False
        Me.editF1_EntrataFiltrata.Size = New System.Drawing.Size(40, 20)
        Me.editF1_EntrataFiltrata.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
        Me.editF1_EntrataFiltrata.TabIndex = 2
        Me.editF1_EntrataFiltrata.Text = "  :  "
        Me.editF1_EntrataFiltrata.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editF1_Entrata1
        '
        Me.editF1_Entrata1.AllowNull = True
        Me.editF1_Entrata1.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editF1_Entrata1.BorderColor = System.Drawing.SystemColors.Control
        Me.editF1_Entrata1.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
        Me.editF1_Entrata1.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF1_Entrata1.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
        Me.editF1_Entrata1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF1_Entrata1.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
        Me.editF1_Entrata1.Location = New System.Drawing.Point(16, 16)
        Me.editF1_Entrata1.Mask = "##:##"
        Me.editF1_Entrata1.Multiline = False
        Me.editF1_Entrata1.Name = "editF1_Entrata1"
        Me.editF1_Entrata1.NullString = "{null}"
        Me.editF1_Entrata1.ReadOnly = False
        Me.editF1_Entrata1.Size = New System.Drawing.Size(40, 20)
        Me.editF1_Entrata1.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
        Me.editF1_Entrata1.TabIndex = 0
        Me.editF1_Entrata1.Text = "  :  "
        Me.editF1_Entrata1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editF1_Entrata2
        '
        Me.editF1_Entrata2.AllowNull = True
        Me.editF1_Entrata2.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editF1_Entrata2.BorderColor = System.Drawing.SystemColors.Control
        Me.editF1_Entrata2.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
        Me.editF1_Entrata2.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF1_Entrata2.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
        Me.editF1_Entrata2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF1_Entrata2.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
        Me.editF1_Entrata2.Location = New System.Drawing.Point(64, 16)
        Me.editF1_Entrata2.Mask = "##:##"
        Me.editF1_Entrata2.Multiline = False
        Me.editF1_Entrata2.Name = "editF1_Entrata2"
        Me.editF1_Entrata2.NullString = "{null}"
        Me.editF1_Entrata2.ReadOnly = False
        Me.editF1_Entrata2.Size = New System.Drawing.Size(40, 20)
        Me.editF1_Entrata2.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
        Me.editF1_Entrata2.TabIndex = 1
        Me.editF1_Entrata2.Text = "  :  "
        Me.editF1_Entrata2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editF1_UscitaFiltrata
        '
        Me.editF1_UscitaFiltrata.AllowNull = True
        Me.editF1_UscitaFiltrata.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editF1_UscitaFiltrata.BorderColor = System.Drawing.SystemColors.Control
        Me.editF1_UscitaFiltrata.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
        Me.editF1_UscitaFiltrata.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF1_UscitaFiltrata.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
        Me.editF1_UscitaFiltrata.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF1_UscitaFiltrata.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
        Me.editF1_UscitaFiltrata.Location = New System.Drawing.Point(280, 16)
        Me.editF1_UscitaFiltrata.Mask = "##:##"
        Me.editF1_UscitaFiltrata.Multiline = False
        Me.editF1_UscitaFiltrata.Name = "editF1_UscitaFiltrata"
        Me.editF1_UscitaFiltrata.NullString = "{null}"
        Me.editF1_UscitaFiltrata.ReadOnly = False
        Me.editF1_UscitaFiltrata.Size = New System.Drawing.Size(40, 20)
        Me.editF1_UscitaFiltrata.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
        Me.editF1_UscitaFiltrata.TabIndex = 5
        Me.editF1_UscitaFiltrata.Text = "  :  "
        Me.editF1_UscitaFiltrata.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editF1_Uscita1
        '
        Me.editF1_Uscita1.AllowNull = True
        Me.editF1_Uscita1.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editF1_Uscita1.BorderColor = System.Drawing.SystemColors.Control
        Me.editF1_Uscita1.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
        Me.editF1_Uscita1.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF1_Uscita1.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
        Me.editF1_Uscita1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF1_Uscita1.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
        Me.editF1_Uscita1.Location = New System.Drawing.Point(184, 16)
        Me.editF1_Uscita1.Mask = "##:##"
        Me.editF1_Uscita1.Multiline = False
        Me.editF1_Uscita1.Name = "editF1_Uscita1"
        Me.editF1_Uscita1.NullString = "{null}"
        Me.editF1_Uscita1.ReadOnly = False
        Me.editF1_Uscita1.Size = New System.Drawing.Size(40, 20)
        Me.editF1_Uscita1.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
        Me.editF1_Uscita1.TabIndex = 3
        Me.editF1_Uscita1.Text = "  :  "
        Me.editF1_Uscita1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editF1_Uscita2
        '
        Me.editF1_Uscita2.AllowNull = True
        Me.editF1_Uscita2.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editF1_Uscita2.BorderColor = System.Drawing.SystemColors.Control
        Me.editF1_Uscita2.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
        Me.editF1_Uscita2.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF1_Uscita2.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
        Me.editF1_Uscita2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF1_Uscita2.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
        Me.editF1_Uscita2.Location = New System.Drawing.Point(232, 16)
        Me.editF1_Uscita2.Mask = "##:##"
        Me.editF1_Uscita2.Multiline = False
        Me.editF1_Uscita2.Name = "editF1_Uscita2"
        Me.editF1_Uscita2.NullString = "{null}"
        Me.editF1_Uscita2.ReadOnly = False
        Me.editF1_Uscita2.Size = New System.Drawing.Size(40, 20)
        Me.editF1_Uscita2.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
        Me.editF1_Uscita2.TabIndex = 4
        Me.editF1_Uscita2.Text = "  :  "
        Me.editF1_Uscita2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editF1_Totale2
        '
        Me.editF1_Totale2.AllowNull = True
        Me.editF1_Totale2.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editF1_Totale2.BorderColor = System.Drawing.SystemColors.Control
        Me.editF1_Totale2.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
        Me.editF1_Totale2.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF1_Totale2.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
        Me.editF1_Totale2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF1_Totale2.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
        Me.editF1_Totale2.Location = New System.Drawing.Point(400, 16)
        Me.editF1_Totale2.Mask = "##:##"
        Me.editF1_Totale2.Multiline = False
        Me.editF1_Totale2.Name = "editF1_Totale2"
        Me.editF1_Totale2.NullString = "{null}"
        Me.editF1_Totale2.ReadOnly = False
        Me.editF1_Totale2.Size = New System.Drawing.Size(40, 20)
        Me.editF1_Totale2.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
        Me.editF1_Totale2.TabIndex = 7
        Me.editF1_Totale2.Text = "  :  "
        Me.editF1_Totale2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editF1_TotaleFiltrato
        '
        Me.editF1_TotaleFiltrato.AllowNull = True
        Me.editF1_TotaleFiltrato.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editF1_TotaleFiltrato.BorderColor = System.Drawing.SystemColors.Control
        Me.editF1_TotaleFiltrato.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
        Me.editF1_TotaleFiltrato.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF1_TotaleFiltrato.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
        Me.editF1_TotaleFiltrato.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF1_TotaleFiltrato.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
        Me.editF1_TotaleFiltrato.Location = New System.Drawing.Point(448, 16)
        Me.editF1_TotaleFiltrato.Mask = "##:##"
        Me.editF1_TotaleFiltrato.Multiline = False
        Me.editF1_TotaleFiltrato.Name = "editF1_TotaleFiltrato"
        Me.editF1_TotaleFiltrato.NullString = "{null}"
        Me.editF1_TotaleFiltrato.ReadOnly = False
        Me.editF1_TotaleFiltrato.Size = New System.Drawing.Size(40, 20)
        Me.editF1_TotaleFiltrato.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
        Me.editF1_TotaleFiltrato.TabIndex = 8
        Me.editF1_TotaleFiltrato.Text = "  :  "
        Me.editF1_TotaleFiltrato.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editF1_Totale1
        '
        Me.editF1_Totale1.AllowNull = True
        Me.editF1_Totale1.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editF1_Totale1.BorderColor = System.Drawing.SystemColors.Control
        Me.editF1_Totale1.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingleThemed
        Me.editF1_Totale1.ButtonColor = System.Drawing.SystemColors.Control
        Me.editF1_Totale1.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.Include
        Me.editF1_Totale1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editF1_Totale1.ImageAlign = Compona.Windows.Forms.ImageAlign.Default
        Me.editF1_Totale1.Location = New System.Drawing.Point(352, 16)
        Me.editF1_Totale1.Mask = "##:##"
        Me.editF1_Totale1.Multiline = False
        Me.editF1_Totale1.Name = "editF1_Totale1"
        Me.editF1_Totale1.NullString = "{null}"
        Me.editF1_Totale1.ReadOnly = False
        Me.editF1_Totale1.Size = New System.Drawing.Size(40, 20)
        Me.editF1_Totale1.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
        Me.editF1_Totale1.TabIndex = 6
        Me.editF1_Totale1.Text = "  :  "
        Me.editF1_Totale1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'cbFiltroF1_ApplicaTurno
        '
        Me.cbFiltroF1_ApplicaTurno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFiltroF1_ApplicaTurno.Location = New System.Drawing.Point(520, 16)
        Me.cbFiltroF1_ApplicaTurno.Name = "cbFiltroF1_ApplicaTurno"
        Me.cbFiltroF1_ApplicaTurno.Size = New System.Drawing.Size(136, 21)
        Me.cbFiltroF1_ApplicaTurno.TabIndex = 9
        '
        'cbConteggio
        '
        Me.cbConteggio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbConteggio.Enabled = False
        Me.cbConteggio.Location = New System.Drawing.Point(88, 8)
        Me.cbConteggio.Name = "cbConteggio"
        Me.cbConteggio.Size = New System.Drawing.Size(400, 21)
        Me.cbConteggio.TabIndex = 1
        '
        'lblDatiConteggio
        '
        Me.lblDatiConteggio.Location = New System.Drawing.Point(16, 11)
        Me.lblDatiConteggio.Name = "lblDatiConteggio"
        Me.lblDatiConteggio.Size = New System.Drawing.Size(72, 16)
        Me.lblDatiConteggio.TabIndex = 0
        Me.lblDatiConteggio.Text = "Conteggio"
        '
        'btnTabFiltraggiOrariCompAuto
        '
        Me.btnTabFiltraggiOrariCompAuto.Location = New System.Drawing.Point(520, 7)
        Me.btnTabFiltraggiOrariCompAuto.Name = "btnTabFiltraggiOrariCompAuto"
        Me.btnTabFiltraggiOrariCompAuto.Size = New System.Drawing.Size(168, 23)
        Me.btnTabFiltraggiOrariCompAuto.TabIndex = 2
        Me.btnTabFiltraggiOrariCompAuto.Text = "Compilazione veloce ..."
        '
        'lblSpiegazione1
        '
        Me.lblSpiegazione1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSpiegazione1.Location = New System.Drawing.Point(176, 368)
        Me.lblSpiegazione1.Name = "lblSpiegazione1"
        Me.lblSpiegazione1.Size = New System.Drawing.Size(504, 16)
        Me.lblSpiegazione1.TabIndex = 17
        Me.lblSpiegazione1.Text = "Timbrature comprese tra E1 ed E2 registrate come E.F. (analogo per uscite e totali)"
        '
        'lblE1
        '
        Me.lblE1.Location = New System.Drawing.Point(32, 44)
        Me.lblE1.Name = "lblE1"
        Me.lblE1.Size = New System.Drawing.Size(40, 16)
        Me.lblE1.TabIndex = 3
        Me.lblE1.Text = "E1"
        '
        'lblU2
        '
        Me.lblU2.Location = New System.Drawing.Point(248, 44)
        Me.lblU2.Name = "lblU2"
        Me.lblU2.Size = New System.Drawing.Size(40, 16)
        Me.lblU2.TabIndex = 4
        Me.lblU2.Text = "U2"
        '
        'lblU1
        '
        Me.lblU1.Location = New System.Drawing.Point(200, 44)
        Me.lblU1.Name = "lblU1"
        Me.lblU1.Size = New System.Drawing.Size(40, 16)
        Me.lblU1.TabIndex = 5
        Me.lblU1.Text = "U1"
        '
        'lblUF
        '
        Me.lblUF.Location = New System.Drawing.Point(296, 44)
        Me.lblUF.Name = "lblUF"
        Me.lblUF.Size = New System.Drawing.Size(40, 16)
        Me.lblUF.TabIndex = 6
        Me.lblUF.Text = "U.F."
        '
        'lblTF
        '
        Me.lblTF.Location = New System.Drawing.Point(464, 44)
        Me.lblTF.Name = "lblTF"
        Me.lblTF.Size = New System.Drawing.Size(40, 16)
        Me.lblTF.TabIndex = 7
        Me.lblTF.Text = "T.F."
        '
        'lblT1
        '
        Me.lblT1.Location = New System.Drawing.Point(368, 44)
        Me.lblT1.Name = "lblT1"
        Me.lblT1.Size = New System.Drawing.Size(40, 16)
        Me.lblT1.TabIndex = 8
        Me.lblT1.Text = "T1"
        '
        'lblT2
        '
        Me.lblT2.Location = New System.Drawing.Point(416, 44)
        Me.lblT2.Name = "lblT2"
        Me.lblT2.Size = New System.Drawing.Size(40, 16)
        Me.lblT2.TabIndex = 9
        Me.lblT2.Text = "T2"
        '
        'lblEF
        '
        Me.lblEF.Location = New System.Drawing.Point(128, 44)
        Me.lblEF.Name = "lblEF"
        Me.lblEF.Size = New System.Drawing.Size(40, 16)
        Me.lblEF.TabIndex = 10
        Me.lblEF.Text = "E.F."
        '
        'lblAT
        '
        Me.lblAT.Location = New System.Drawing.Point(536, 44)
        Me.lblAT.Name = "lblAT"
        Me.lblAT.Size = New System.Drawing.Size(136, 16)
        Me.lblAT.TabIndex = 11
        Me.lblAT.Text = "Turno / Mansione"
        '
        'lblE2
        '
        Me.lblE2.Location = New System.Drawing.Point(80, 44)
        Me.lblE2.Name = "lblE2"
        Me.lblE2.Size = New System.Drawing.Size(40, 16)
        Me.lblE2.TabIndex = 12
        Me.lblE2.Text = "E2"
        '
        'daD_FiltraggioOrario
        '
        Me.daD_FiltraggioOrario.DeleteCommand = Me.OleDbDeleteCommand1
        Me.daD_FiltraggioOrario.InsertCommand = Me.OleDbInsertCommand1
        Me.daD_FiltraggioOrario.SelectCommand = Me.OleDbSelectCommand1
        Me.daD_FiltraggioOrario.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_FiltraggioOrario", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("F1_ApplicaMansione", "F1_ApplicaMansione"), New System.Data.Common.DataColumnMapping("F1_ApplicaTurno", "F1_ApplicaTurno"), New System.Data.Common.DataColumnMapping("F1_Entrata1", "F1_Entrata1"), New System.Data.Common.DataColumnMapping("F1_Entrata2", "F1_Entrata2"), New System.Data.Common.DataColumnMapping("F1_EntrataAuto", "F1_EntrataAuto"), New System.Data.Common.DataColumnMapping("F1_EntrataFiltrata", "F1_EntrataFiltrata"), New System.Data.Common.DataColumnMapping("F1_Totale1", "F1_Totale1"), New System.Data.Common.DataColumnMapping("F1_Totale2", "F1_Totale2"), New System.Data.Common.DataColumnMapping("F1_TotaleFiltrato", "F1_TotaleFiltrato"), New System.Data.Common.DataColumnMapping("F1_Uscita1", "F1_Uscita1"), New System.Data.Common.DataColumnMapping("F1_Uscita2", "F1_Uscita2"), New System.Data.Common.DataColumnMapping("F1_UscitaAuto", "F1_UscitaAuto"), New System.Data.Common.DataColumnMapping("F1_UscitaFiltrata", "F1_UscitaFiltrata"), New System.Data.Common.DataColumnMapping("F2_ApplicaMansione", "F2_ApplicaMansione"), New System.Data.Common.DataColumnMapping("F2_ApplicaTurno", "F2_ApplicaTurno"), New System.Data.Common.DataColumnMapping("F2_Entrata1", "F2_Entrata1"), New System.Data.Common.DataColumnMapping("F2_Entrata2", "F2_Entrata2"), New System.Data.Common.DataColumnMapping("F2_EntrataAuto", "F2_EntrataAuto"), New System.Data.Common.DataColumnMapping("F2_EntrataFiltrata", "F2_EntrataFiltrata"), New System.Data.Common.DataColumnMapping("F2_Totale1", "F2_Totale1"), New System.Data.Common.DataColumnMapping("F2_Totale2", "F2_Totale2"), New System.Data.Common.DataColumnMapping("F2_TotaleFiltrato", "F2_TotaleFiltrato"), New System.Data.Common.DataColumnMapping("F2_Uscita1", "F2_Uscita1"), New System.Data.Common.DataColumnMapping("F2_Uscita2", "F2_Uscita2"), New System.Data.Common.DataColumnMapping("F2_UscitaAuto", "F2_UscitaAuto"), New System.Data.Common.DataColumnMapping("F2_UscitaFiltrata", "F2_UscitaFiltrata"), New System.Data.Common.DataColumnMapping("F3_ApplicaMansione", "F3_ApplicaMansione"), New System.Data.Common.DataColumnMapping("F3_ApplicaTurno", "F3_ApplicaTurno"), New System.Data.Common.DataColumnMapping("F3_Entrata1", "F3_Entrata1"), New System.Data.Common.DataColumnMapping("F3_Entrata2", "F3_Entrata2"), New System.Data.Common.DataColumnMapping("F3_EntrataAuto", "F3_EntrataAuto"), New System.Data.Common.DataColumnMapping("F3_EntrataFiltrata", "F3_EntrataFiltrata"), New System.Data.Common.DataColumnMapping("F3_Totale1", "F3_Totale1"), New System.Data.Common.DataColumnMapping("F3_Totale2", "F3_Totale2"), New System.Data.Common.DataColumnMapping("F3_TotaleFiltrato", "F3_TotaleFiltrato"), New System.Data.Common.DataColumnMapping("F3_Uscita1", "F3_Uscita1"), New System.Data.Common.DataColumnMapping("F3_Uscita2", "F3_Uscita2"), New System.Data.Common.DataColumnMapping("F3_UscitaAuto", "F3_UscitaAuto"), New System.Data.Common.DataColumnMapping("F3_UscitaFiltrata", "F3_UscitaFiltrata"), New System.Data.Common.DataColumnMapping("F4_ApplicaMansione", "F4_ApplicaMansione"), New System.Data.Common.DataColumnMapping("F4_ApplicaTurno", "F4_ApplicaTurno"), New System.Data.Common.DataColumnMapping("F4_Entrata1", "F4_Entrata1"), New System.Data.Common.DataColumnMapping("F4_Entrata2", "F4_Entrata2"), New System.Data.Common.DataColumnMapping("F4_EntrataAuto", "F4_EntrataAuto"), New System.Data.Common.DataColumnMapping("F4_EntrataFiltrata", "F4_EntrataFiltrata"), New System.Data.Common.DataColumnMapping("F4_Totale1", "F4_Totale1"), New System.Data.Common.DataColumnMapping("F4_Totale2", "F4_Totale2"), New System.Data.Common.DataColumnMapping("F4_TotaleFiltrato", "F4_TotaleFiltrato"), New System.Data.Common.DataColumnMapping("F4_Uscita1", "F4_Uscita1"), New System.Data.Common.DataColumnMapping("F4_Uscita2", "F4_Uscita2"), New System.Data.Common.DataColumnMapping("F4_UscitaAuto", "F4_UscitaAuto"), New System.Data.Common.DataColumnMapping("F4_UscitaFiltrata", "F4_UscitaFiltrata"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDDipendente", "IDDipendente"), New System.Data.Common.DataColumnMapping("IDSchemaLavoro", "IDSchemaLavoro")})})
        Me.daD_FiltraggioOrario.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM D_FiltraggioOrario WHERE (ID = ?) AND (F1_ApplicaMansione = ? OR ? I" & _
        "S NULL AND F1_ApplicaMansione IS NULL) AND (F1_ApplicaTurno = ? OR ? IS NULL AND" & _
        " F1_ApplicaTurno IS NULL) AND (F1_Entrata1 = ? OR ? IS NULL AND F1_Entrata1 IS N" & _
        "ULL) AND (F1_Entrata2 = ? OR ? IS NULL AND F1_Entrata2 IS NULL) AND (F1_EntrataA" & _
        "uto = ? OR ? IS NULL AND F1_EntrataAuto IS NULL) AND (F1_EntrataFiltrata = ? OR " & _
        "? IS NULL AND F1_EntrataFiltrata IS NULL) AND (F1_Totale1 = ? OR ? IS NULL AND F" & _
        "1_Totale1 IS NULL) AND (F1_Totale2 = ? OR ? IS NULL AND F1_Totale2 IS NULL) AND " & _
        "(F1_TotaleFiltrato = ? OR ? IS NULL AND F1_TotaleFiltrato IS NULL) AND (F1_Uscit" & _
        "a1 = ? OR ? IS NULL AND F1_Uscita1 IS NULL) AND (F1_Uscita2 = ? OR ? IS NULL AND" & _
        " F1_Uscita2 IS NULL) AND (F1_UscitaAuto = ? OR ? IS NULL AND F1_UscitaAuto IS NU" & _
        "LL) AND (F1_UscitaFiltrata = ? OR ? IS NULL AND F1_UscitaFiltrata IS NULL) AND (" & _
        "F2_ApplicaMansione = ? OR ? IS NULL AND F2_ApplicaMansione IS NULL) AND (F2_Appl" & _
        "icaTurno = ? OR ? IS NULL AND F2_ApplicaTurno IS NULL) AND (F2_Entrata1 = ? OR ?" & _
        " IS NULL AND F2_Entrata1 IS NULL) AND (F2_Entrata2 = ? OR ? IS NULL AND F2_Entra" & _
        "ta2 IS NULL) AND (F2_EntrataAuto = ? OR ? IS NULL AND F2_EntrataAuto IS NULL) AN" & _
        "D (F2_EntrataFiltrata = ? OR ? IS NULL AND F2_EntrataFiltrata IS NULL) AND (F2_T" & _
        "otale1 = ? OR ? IS NULL AND F2_Totale1 IS NULL) AND (F2_Totale2 = ? OR ? IS NULL" & _
        " AND F2_Totale2 IS NULL) AND (F2_TotaleFiltrato = ? OR ? IS NULL AND F2_TotaleFi" & _
        "ltrato IS NULL) AND (F2_Uscita1 = ? OR ? IS NULL AND F2_Uscita1 IS NULL) AND (F2" & _
        "_Uscita2 = ? OR ? IS NULL AND F2_Uscita2 IS NULL) AND (F2_UscitaAuto = ? OR ? IS" & _
        " NULL AND F2_UscitaAuto IS NULL) AND (F2_UscitaFiltrata = ? OR ? IS NULL AND F2_" & _
        "UscitaFiltrata IS NULL) AND (F3_ApplicaMansione = ? OR ? IS NULL AND F3_ApplicaM" & _
        "ansione IS NULL) AND (F3_ApplicaTurno = ? OR ? IS NULL AND F3_ApplicaTurno IS NU" & _
        "LL) AND (F3_Entrata1 = ? OR ? IS NULL AND F3_Entrata1 IS NULL) AND (F3_Entrata2 " & _
        "= ? OR ? IS NULL AND F3_Entrata2 IS NULL) AND (F3_EntrataAuto = ? OR ? IS NULL A" & _
        "ND F3_EntrataAuto IS NULL) AND (F3_EntrataFiltrata = ? OR ? IS NULL AND F3_Entra" & _
        "taFiltrata IS NULL) AND (F3_Totale1 = ? OR ? IS NULL AND F3_Totale1 IS NULL) AND" & _
        " (F3_Totale2 = ? OR ? IS NULL AND F3_Totale2 IS NULL) AND (F3_TotaleFiltrato = ?" & _
        " OR ? IS NULL AND F3_TotaleFiltrato IS NULL) AND (F3_Uscita1 = ? OR ? IS NULL AN" & _
        "D F3_Uscita1 IS NULL) AND (F3_Uscita2 = ? OR ? IS NULL AND F3_Uscita2 IS NULL) A" & _
        "ND (F3_UscitaAuto = ? OR ? IS NULL AND F3_UscitaAuto IS NULL) AND (F3_UscitaFilt" & _
        "rata = ? OR ? IS NULL AND F3_UscitaFiltrata IS NULL) AND (F4_ApplicaMansione = ?" & _
        " OR ? IS NULL AND F4_ApplicaMansione IS NULL) AND (F4_ApplicaTurno = ? OR ? IS N" & _
        "ULL AND F4_ApplicaTurno IS NULL) AND (F4_Entrata1 = ? OR ? IS NULL AND F4_Entrat" & _
        "a1 IS NULL) AND (F4_Entrata2 = ? OR ? IS NULL AND F4_Entrata2 IS NULL) AND (F4_E" & _
        "ntrataAuto = ? OR ? IS NULL AND F4_EntrataAuto IS NULL) AND (F4_EntrataFiltrata " & _
        "= ? OR ? IS NULL AND F4_EntrataFiltrata IS NULL) AND (F4_Totale1 = ? OR ? IS NUL" & _
        "L AND F4_Totale1 IS NULL) AND (F4_Totale2 = ? OR ? IS NULL AND F4_Totale2 IS NUL" & _
        "L) AND (F4_TotaleFiltrato = ? OR ? IS NULL AND F4_TotaleFiltrato IS NULL) AND (F" & _
        "4_Uscita1 = ? OR ? IS NULL AND F4_Uscita1 IS NULL) AND (F4_Uscita2 = ? OR ? IS N" & _
        "ULL AND F4_Uscita2 IS NULL) AND (F4_UscitaAuto = ? OR ? IS NULL AND F4_UscitaAut" & _
        "o IS NULL) AND (F4_UscitaFiltrata = ? OR ? IS NULL AND F4_UscitaFiltrata IS NULL" & _
        ") AND (IDDipendente = ? OR ? IS NULL AND IDDipendente IS NULL) AND (IDSchemaLavo" & _
        "ro = ? OR ? IS NULL AND IDSchemaLavoro IS NULL)"
        Me.OleDbDeleteCommand1.Connection = Me.dcDBOverTime
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_ApplicaMansione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_ApplicaMansione", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_ApplicaMansione1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_ApplicaMansione", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_ApplicaTurno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_ApplicaTurno1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_ApplicaTurno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Entrata1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Entrata11", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Entrata1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Entrata2", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Entrata2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Entrata21", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Entrata2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_EntrataAuto", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_EntrataAuto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_EntrataAuto1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_EntrataAuto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_EntrataFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_EntrataFiltrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_EntrataFiltrata1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_EntrataFiltrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Totale1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Totale1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Totale11", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Totale1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Totale2", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Totale2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Totale21", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Totale2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_TotaleFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_TotaleFiltrato", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_TotaleFiltrato1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_TotaleFiltrato", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Uscita1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Uscita11", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Uscita1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Uscita2", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Uscita2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Uscita21", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Uscita2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_UscitaAuto", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_UscitaAuto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_UscitaAuto1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_UscitaAuto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_UscitaFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_UscitaFiltrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_UscitaFiltrata1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_UscitaFiltrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_ApplicaMansione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_ApplicaMansione", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_ApplicaMansione1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_ApplicaMansione", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_ApplicaTurno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_ApplicaTurno1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_ApplicaTurno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Entrata1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Entrata11", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Entrata1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Entrata2", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Entrata2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Entrata21", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Entrata2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_EntrataAuto", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_EntrataAuto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_EntrataAuto1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_EntrataAuto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_EntrataFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_EntrataFiltrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_EntrataFiltrata1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_EntrataFiltrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Totale1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Totale1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Totale11", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Totale1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Totale2", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Totale2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Totale21", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Totale2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_TotaleFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_TotaleFiltrato", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_TotaleFiltrato1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_TotaleFiltrato", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Uscita1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Uscita11", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Uscita1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Uscita2", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Uscita2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Uscita21", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Uscita2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_UscitaAuto", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_UscitaAuto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_UscitaAuto1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_UscitaAuto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_UscitaFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_UscitaFiltrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_UscitaFiltrata1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_UscitaFiltrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_ApplicaMansione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_ApplicaMansione", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_ApplicaMansione1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_ApplicaMansione", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_ApplicaTurno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_ApplicaTurno1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_ApplicaTurno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Entrata1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Entrata11", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Entrata1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Entrata2", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Entrata2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Entrata21", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Entrata2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_EntrataAuto", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_EntrataAuto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_EntrataAuto1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_EntrataAuto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_EntrataFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_EntrataFiltrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_EntrataFiltrata1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_EntrataFiltrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Totale1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Totale1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Totale11", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Totale1", System.Data.DataRowVersion.Original, Nothing))
    End Sub

End Class
