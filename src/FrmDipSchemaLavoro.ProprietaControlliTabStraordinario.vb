#Region "Imports"

Imports System
Imports System.Data
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Collections.Generic

Imports Compona.Editors
Imports Compona.Windows.Forms

Imports C1.Win.C1TrueDBGrid


#End Region


Partial Public Class FrmDipSchemaLavoro
    Inherits System.Windows.Forms.Form
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'gbIndennita_Art44
        '
        Me.gbIndennita_Art44.Location = New System.Drawing.Point(8, 8)
        Me.gbIndennita_Art44.Name = "gbIndennita_Art44"
        Me.gbIndennita_Art44.Size = New System.Drawing.Size(256, 80)
        Me.gbIndennita_Art44.TabIndex = 0
        Me.gbIndennita_Art44.TabStop = False
        Me.gbIndennita_Art44.Text = "Art.44"
        '
        'chkArt44_Co12b
        '
        Me.chkArt44_Co12b.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkArt44_Co12b.Location = New System.Drawing.Point(200, 48)
        Me.chkArt44_Co12b.Name = "chkArt44_Co12b"
        Me.chkArt44_Co12b.Size = New System.Drawing.Size(48, 24)
        Me.chkArt44_Co12b.TabIndex = 9
        Me.chkArt44_Co12b.Text = "12b"
        '
        'chkArt44_Co12a
        '
        Me.chkArt44_Co12a.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkArt44_Co12a.Location = New System.Drawing.Point(152, 48)
        Me.chkArt44_Co12a.Name = "chkArt44_Co12a"
        Me.chkArt44_Co12a.Size = New System.Drawing.Size(48, 24)
        Me.chkArt44_Co12a.TabIndex = 8
        Me.chkArt44_Co12a.Text = "12a"
        '
        'chkArt44_Co11
        '
        Me.chkArt44_Co11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkArt44_Co11.Location = New System.Drawing.Point(104, 48)
        Me.chkArt44_Co11.Name = "chkArt44_Co11"
        Me.chkArt44_Co11.Size = New System.Drawing.Size(48, 24)
        Me.chkArt44_Co11.TabIndex = 7
        Me.chkArt44_Co11.Text = "11"
        '
        'chkArt44_Co8
        '
        Me.chkArt44_Co8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkArt44_Co8.Location = New System.Drawing.Point(56, 48)
        Me.chkArt44_Co8.Name = "chkArt44_Co8"
        Me.chkArt44_Co8.Size = New System.Drawing.Size(48, 24)
        Me.chkArt44_Co8.TabIndex = 6
        Me.chkArt44_Co8.Text = "8"
        '
        'chkArt44_Co7
        '
        Me.chkArt44_Co7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkArt44_Co7.Location = New System.Drawing.Point(8, 48)
        Me.chkArt44_Co7.Name = "chkArt44_Co7"
        Me.chkArt44_Co7.Size = New System.Drawing.Size(48, 24)
        Me.chkArt44_Co7.TabIndex = 5
        Me.chkArt44_Co7.Text = "7"
        '
        'chkArt44_Co6c
        '
        Me.chkArt44_Co6c.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkArt44_Co6c.Location = New System.Drawing.Point(200, 24)
        Me.chkArt44_Co6c.Name = "chkArt44_Co6c"
        Me.chkArt44_Co6c.Size = New System.Drawing.Size(48, 24)
        Me.chkArt44_Co6c.TabIndex = 4
        Me.chkArt44_Co6c.Text = "6c"
        '
        'chkArt44_Co6ab
        '
        Me.chkArt44_Co6ab.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkArt44_Co6ab.Location = New System.Drawing.Point(152, 24)
        Me.chkArt44_Co6ab.Name = "chkArt44_Co6ab"
        Me.chkArt44_Co6ab.Size = New System.Drawing.Size(48, 24)
        Me.chkArt44_Co6ab.TabIndex = 3
        Me.chkArt44_Co6ab.Text = "6ab"
        '
        'chkArt44_Co5
        '
        Me.chkArt44_Co5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkArt44_Co5.Location = New System.Drawing.Point(104, 24)
        Me.chkArt44_Co5.Name = "chkArt44_Co5"
        Me.chkArt44_Co5.Size = New System.Drawing.Size(48, 24)
        Me.chkArt44_Co5.TabIndex = 2
        Me.chkArt44_Co5.Text = "5"
        '
        'chkArt44_Co4
        '
        Me.chkArt44_Co4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkArt44_Co4.Location = New System.Drawing.Point(56, 24)
        Me.chkArt44_Co4.Name = "chkArt44_Co4"
        Me.chkArt44_Co4.Size = New System.Drawing.Size(48, 24)
        Me.chkArt44_Co4.TabIndex = 1
        Me.chkArt44_Co4.Text = "4"
        '
        'chkArt44_Co3
        '
        Me.chkArt44_Co3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkArt44_Co3.Location = New System.Drawing.Point(8, 24)
        Me.chkArt44_Co3.Name = "chkArt44_Co3"
        Me.chkArt44_Co3.Size = New System.Drawing.Size(48, 24)
        Me.chkArt44_Co3.TabIndex = 0
        Me.chkArt44_Co3.Text = "3"
        '
        'TabOrarioStraordinario
        '
        Me.TabOrarioStraordinario.Controls.Add(chkStrInRecCompNegG)
        Me.TabOrarioStraordinario.Controls.Add(nudStrOffSetRecupero_R)
        Me.TabOrarioStraordinario.Controls.Add(nudStrOffSetRecupero_G)
        Me.TabOrarioStraordinario.Controls.Add(Label1)
        Me.TabOrarioStraordinario.Controls.Add(nudStrOffSetRecupero_I)
        Me.TabOrarioStraordinario.Controls.Add(nudStrMaxRecuperabile_R)
        Me.TabOrarioStraordinario.Controls.Add(nudStrMaxMensile_R)
        Me.TabOrarioStraordinario.Controls.Add(nudStrMaxRecuperabile_G)
        Me.TabOrarioStraordinario.Controls.Add(nudStrMaxMensile_G)
        Me.TabOrarioStraordinario.Controls.Add(nudStrMaxRecuperabile_I)
        Me.TabOrarioStraordinario.Controls.Add(nudStrMaxMensile_I)
        Me.TabOrarioStraordinario.Controls.Add(chkStrInRecCompNegM)
        Me.TabOrarioStraordinario.Controls.Add(chkStrInRecAutoM)
        Me.TabOrarioStraordinario.Controls.Add(lblReperibilita)
        Me.TabOrarioStraordinario.Controls.Add(lblGuardia)
        Me.TabOrarioStraordinario.Controls.Add(lblIstDip)
        Me.TabOrarioStraordinario.Controls.Add(lblMaxRec)
        Me.TabOrarioStraordinario.Controls.Add(lblAutorizzato)
        Me.TabOrarioStraordinario.Controls.Add(chkStrMMaxRecAuto)
        Me.TabOrarioStraordinario.Controls.Add(chkStrMMinRecAuto)
        Me.TabOrarioStraordinario.Controls.Add(editStrMaxGiornaliero)
        Me.TabOrarioStraordinario.Controls.Add(editStrMinGiornaliero)
        Me.TabOrarioStraordinario.Controls.Add(lblStrMaxGiornaliero)
        Me.TabOrarioStraordinario.Controls.Add(lblStrMinGiornaliero)
        Me.TabOrarioStraordinario.Location = New System.Drawing.Point(4, 22)
        Me.TabOrarioStraordinario.Name = "TabOrarioStraordinario"
        Me.TabOrarioStraordinario.Size = New System.Drawing.Size(536, 270)
        Me.TabOrarioStraordinario.TabIndex = 4
        Me.TabOrarioStraordinario.Text = "Straordinario"
        '
        'chkStrInRecCompNegG
        '
        Me.chkStrInRecCompNegG.Location = New System.Drawing.Point(16, 192)
        Me.chkStrInRecCompNegG.Name = "chkStrInRecCompNegG"
        Me.chkStrInRecCompNegG.Size = New System.Drawing.Size(344, 16)
        Me.chkStrInRecCompNegG.TabIndex = 22
        Me.chkStrInRecCompNegG.Text = "Le ore in recupero compensano le ore dovute giornaliere"
        '
        'nudStrOffSetRecupero_R
        '
        Me.nudStrOffSetRecupero_R.Location = New System.Drawing.Point(200, 136)
        Me.nudStrOffSetRecupero_R.Name = "nudStrOffSetRecupero_R"
        Me.nudStrOffSetRecupero_R.Size = New System.Drawing.Size(56, 20)
        Me.nudStrOffSetRecupero_R.TabIndex = 19
        '
        'nudStrOffSetRecupero_G
        '
        Me.nudStrOffSetRecupero_G.Location = New System.Drawing.Point(200, 112)
        Me.nudStrOffSetRecupero_G.Name = "nudStrOffSetRecupero_G"
        Me.nudStrOffSetRecupero_G.Size = New System.Drawing.Size(56, 20)
        Me.nudStrOffSetRecupero_G.TabIndex = 15
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(200, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Rec. dopo"
        '
        'nudStrOffSetRecupero_I
        '
        Me.nudStrOffSetRecupero_I.Location = New System.Drawing.Point(200, 88)
        Me.nudStrOffSetRecupero_I.Name = "nudStrOffSetRecupero_I"
        Me.nudStrOffSetRecupero_I.Size = New System.Drawing.Size(56, 20)
        Me.nudStrOffSetRecupero_I.TabIndex = 11
        '
        'nudStrMaxRecuperabile_R
        '
        Me.nudStrMaxRecuperabile_R.Location = New System.Drawing.Point(280, 136)
        Me.nudStrMaxRecuperabile_R.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudStrMaxRecuperabile_R.Name = "nudStrMaxRecuperabile_R"
        Me.nudStrMaxRecuperabile_R.Size = New System.Drawing.Size(56, 20)
        Me.nudStrMaxRecuperabile_R.TabIndex = 20
        '
        'nudStrMaxMensile_R
        '
        Me.nudStrMaxMensile_R.Location = New System.Drawing.Point(120, 136)
        Me.nudStrMaxMensile_R.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudStrMaxMensile_R.Name = "nudStrMaxMensile_R"
        Me.nudStrMaxMensile_R.Size = New System.Drawing.Size(56, 20)
        Me.nudStrMaxMensile_R.TabIndex = 18
        '
        'nudStrMaxRecuperabile_G
        '
        Me.nudStrMaxRecuperabile_G.Location = New System.Drawing.Point(280, 112)
        Me.nudStrMaxRecuperabile_G.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudStrMaxRecuperabile_G.Name = "nudStrMaxRecuperabile_G"
        Me.nudStrMaxRecuperabile_G.Size = New System.Drawing.Size(56, 20)
        Me.nudStrMaxRecuperabile_G.TabIndex = 16
        '
        'nudStrMaxMensile_G
        '
        Me.nudStrMaxMensile_G.Location = New System.Drawing.Point(120, 112)
        Me.nudStrMaxMensile_G.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudStrMaxMensile_G.Name = "nudStrMaxMensile_G"
        Me.nudStrMaxMensile_G.Size = New System.Drawing.Size(56, 20)
        Me.nudStrMaxMensile_G.TabIndex = 14
        '
        'nudStrMaxRecuperabile_I
        '
        Me.nudStrMaxRecuperabile_I.Location = New System.Drawing.Point(280, 88)
        Me.nudStrMaxRecuperabile_I.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudStrMaxRecuperabile_I.Name = "nudStrMaxRecuperabile_I"
        Me.nudStrMaxRecuperabile_I.Size = New System.Drawing.Size(56, 20)
        Me.nudStrMaxRecuperabile_I.TabIndex = 12
        '
        'nudStrMaxMensile_I
        '
        Me.nudStrMaxMensile_I.Location = New System.Drawing.Point(120, 88)
        Me.nudStrMaxMensile_I.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudStrMaxMensile_I.Name = "nudStrMaxMensile_I"
        Me.nudStrMaxMensile_I.Size = New System.Drawing.Size(56, 20)
        Me.nudStrMaxMensile_I.TabIndex = 10
        '
        'chkStrInRecCompNegM
        '
        Me.chkStrInRecCompNegM.Location = New System.Drawing.Point(16, 216)
        Me.chkStrInRecCompNegM.Name = "chkStrInRecCompNegM"
        Me.chkStrInRecCompNegM.Size = New System.Drawing.Size(344, 16)
        Me.chkStrInRecCompNegM.TabIndex = 23
        Me.chkStrInRecCompNegM.Text = "Le ore in recupero compensano le ore dovute mensili"
        '
        'chkStrInRecAutoM
        '
        Me.chkStrInRecAutoM.Location = New System.Drawing.Point(16, 168)
        Me.chkStrInRecAutoM.Name = "chkStrInRecAutoM"
        Me.chkStrInRecAutoM.Size = New System.Drawing.Size(344, 16)
        Me.chkStrInRecAutoM.TabIndex = 21
        Me.chkStrInRecAutoM.Text = "Str. oltre l'autorizzato mensile va in recupero automaticamente"
        '
        'lblReperibilita
        '
        Me.lblReperibilita.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReperibilita.ForeColor = System.Drawing.Color.Maroon
        Me.lblReperibilita.Location = New System.Drawing.Point(16, 136)
        Me.lblReperibilita.Name = "lblReperibilita"
        Me.lblReperibilita.Size = New System.Drawing.Size(88, 23)
        Me.lblReperibilita.TabIndex = 17
        Me.lblReperibilita.Text = "Reperibilità"
        '
        'lblGuardia
        '
        Me.lblGuardia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGuardia.ForeColor = System.Drawing.Color.Maroon
        Me.lblGuardia.Location = New System.Drawing.Point(16, 112)
        Me.lblGuardia.Name = "lblGuardia"
        Me.lblGuardia.Size = New System.Drawing.Size(88, 23)
        Me.lblGuardia.TabIndex = 13
        Me.lblGuardia.Text = "Guardia"
        '
        'lblIstDip
        '
        Me.lblIstDip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIstDip.ForeColor = System.Drawing.Color.Maroon
        Me.lblIstDip.Location = New System.Drawing.Point(16, 88)
        Me.lblIstDip.Name = "lblIstDip"
        Me.lblIstDip.Size = New System.Drawing.Size(88, 24)
        Me.lblIstDip.TabIndex = 9
        Me.lblIstDip.Text = "Istituto/Dipart."
        '
        'lblMaxRec
        '
        Me.lblMaxRec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaxRec.ForeColor = System.Drawing.Color.Maroon
        Me.lblMaxRec.Location = New System.Drawing.Point(280, 64)
        Me.lblMaxRec.Name = "lblMaxRec"
        Me.lblMaxRec.Size = New System.Drawing.Size(64, 16)
        Me.lblMaxRec.TabIndex = 8
        Me.lblMaxRec.Text = "Max recup."
        '
        'lblAutorizzato
        '
        Me.lblAutorizzato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAutorizzato.ForeColor = System.Drawing.Color.Maroon
        Me.lblAutorizzato.Location = New System.Drawing.Point(120, 64)
        Me.lblAutorizzato.Name = "lblAutorizzato"
        Me.lblAutorizzato.Size = New System.Drawing.Size(64, 16)
        Me.lblAutorizzato.TabIndex = 6
        Me.lblAutorizzato.Text = "Autorizzato"
        '
        'chkStrMMaxRecAuto
        '
        Me.chkStrMMaxRecAuto.Location = New System.Drawing.Point(256, 32)
        Me.chkStrMMaxRecAuto.Name = "chkStrMMaxRecAuto"
        Me.chkStrMMaxRecAuto.Size = New System.Drawing.Size(272, 24)
        Me.chkStrMMaxRecAuto.TabIndex = 5
        Me.chkStrMMaxRecAuto.Text = "Str. sup. al max va in recupero automaticamente"
        '
        'chkStrMMinRecAuto
        '
        Me.chkStrMMinRecAuto.Location = New System.Drawing.Point(256, 8)
        Me.chkStrMMinRecAuto.Name = "chkStrMMinRecAuto"
        Me.chkStrMMinRecAuto.Size = New System.Drawing.Size(272, 24)
        Me.chkStrMMinRecAuto.TabIndex = 2
        Me.chkStrMMinRecAuto.Text = "Str. inf. al min. va in recupero automaticamente"
        '
        'editStrMaxGiornaliero
        '
        Me.editStrMaxGiornaliero.AllowNull = True
        Me.editStrMaxGiornaliero.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editStrMaxGiornaliero.BorderColor = System.Drawing.SystemColors.Control
        Me.editStrMaxGiornaliero.BorderStyle = Compona.Windows.Forms.BorderStyle.Bevel
        Me.editStrMaxGiornaliero.ButtonColor = System.Drawing.SystemColors.Control
        Me.editStrMaxGiornaliero.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editStrMaxGiornaliero.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editStrMaxGiornaliero.ImageAlign = Compona.Windows.Forms.ImageAlign.None
        Me.editStrMaxGiornaliero.Location = New System.Drawing.Point(200, 32)
        Me.editStrMaxGiornaliero.Mask = "##:##"
        Me.editStrMaxGiornaliero.Multiline = False
        Me.editStrMaxGiornaliero.Name = "editStrMaxGiornaliero"
        Me.editStrMaxGiornaliero.NullString = "{null}"
        Me.editStrMaxGiornaliero.ReadOnly = False
        Me.editStrMaxGiornaliero.Size = New System.Drawing.Size(40, 20)
        Me.editStrMaxGiornaliero.Style = Compona.Drawing.ControlPaint.ControlStyle.WindowsXP
        Me.editStrMaxGiornaliero.TabIndex = 4
        Me.editStrMaxGiornaliero.Text = "  :  "
        Me.editStrMaxGiornaliero.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editStrMinGiornaliero
        '
        Me.editStrMinGiornaliero.AllowNull = True
        Me.editStrMinGiornaliero.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editStrMinGiornaliero.BorderColor = System.Drawing.SystemColors.Control
        Me.editStrMinGiornaliero.BorderStyle = Compona.Windows.Forms.BorderStyle.Bevel
        Me.editStrMinGiornaliero.ButtonColor = System.Drawing.SystemColors.Control
        Me.editStrMinGiornaliero.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.IncludeLiterals
        Me.editStrMinGiornaliero.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editStrMinGiornaliero.ImageAlign = Compona.Windows.Forms.ImageAlign.None
        Me.editStrMinGiornaliero.Location = New System.Drawing.Point(200, 8)
        Me.editStrMinGiornaliero.Mask = "##:##"
        Me.editStrMinGiornaliero.Multiline = False
        Me.editStrMinGiornaliero.Name = "editStrMinGiornaliero"
        Me.editStrMinGiornaliero.NullString = "{null}"
        Me.editStrMinGiornaliero.ReadOnly = False
        Me.editStrMinGiornaliero.Size = New System.Drawing.Size(40, 20)
        Me.editStrMinGiornaliero.Style = Compona.Drawing.ControlPaint.ControlStyle.WindowsXP
        Me.editStrMinGiornaliero.TabIndex = 1
        Me.editStrMinGiornaliero.Text = "  :  "
        Me.editStrMinGiornaliero.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'lblStrMaxGiornaliero
        '
        Me.lblStrMaxGiornaliero.Location = New System.Drawing.Point(16, 32)
        Me.lblStrMaxGiornaliero.Name = "lblStrMaxGiornaliero"
        Me.lblStrMaxGiornaliero.Size = New System.Drawing.Size(176, 24)
        Me.lblStrMaxGiornaliero.TabIndex = 3
        Me.lblStrMaxGiornaliero.Text = "Straordinario massimo giornaliero"
        '
        'lblStrMinGiornaliero
        '
        Me.lblStrMinGiornaliero.Location = New System.Drawing.Point(16, 8)
        Me.lblStrMinGiornaliero.Name = "lblStrMinGiornaliero"
        Me.lblStrMinGiornaliero.Size = New System.Drawing.Size(176, 23)
        Me.lblStrMinGiornaliero.TabIndex = 0
        Me.lblStrMinGiornaliero.Text = "Straordinario minimo giornaliero"
        '
        'lvSchemaLavoro
        '
        Me.lvSchemaLavoro.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lvSchemaLavoro.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvSchedaLavoro_ID, Me.lvSchedaLavoro_Conteggio, Me.lvSchemaLavoro_Validita})
        Me.lvSchemaLavoro.FullRowSelect = True
        Me.lvSchemaLavoro.GridLines = True
        Me.lvSchemaLavoro.Location = New System.Drawing.Point(8, 344)
        Me.lvSchemaLavoro.MultiSelect = False
        Me.lvSchemaLavoro.Name = "lvSchemaLavoro"
        Me.lvSchemaLavoro.Size = New System.Drawing.Size(688, 72)
        Me.lvSchemaLavoro.TabIndex = 11
        Me.lvSchemaLavoro.View = System.Windows.Forms.View.Details
        '
        'lvSchedaLavoro_ID
        '
        Me.lvSchedaLavoro_ID.Text = "ID"
        '
        'lvSchedaLavoro_Conteggio
        '
        Me.lvSchedaLavoro_Conteggio.Text = "Conteggio"
        Me.lvSchedaLavoro_Conteggio.Width = 415
        '
        'lvSchemaLavoro_Validita
        '
        Me.lvSchemaLavoro_Validita.Text = "Validità"
        Me.lvSchemaLavoro_Validita.Width = 170
        '
        'daD_SchemaLavoro
        '
        Me.daD_SchemaLavoro.DeleteCommand = Me.OleDbDeleteCommand1
        Me.daD_SchemaLavoro.InsertCommand = Me.OleDbInsertCommand1
        Me.daD_SchemaLavoro.SelectCommand = Me.OleDbSelectCommand1
        Me.daD_SchemaLavoro.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_SchemaLavoro", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Categoria", "Categoria"), New System.Data.Common.DataColumnMapping("F1_ApplicaGiorno", "F1_ApplicaGiorno"), New System.Data.Common.DataColumnMapping("F1_ApplicaTurno", "F1_ApplicaTurno"), New System.Data.Common.DataColumnMapping("F1_Entrata", "F1_Entrata"), New System.Data.Common.DataColumnMapping("F1_OreDovute", "F1_OreDovute"), New System.Data.Common.DataColumnMapping("F1_Uscita", "F1_Uscita"), New System.Data.Common.DataColumnMapping("F2_ApplicaGiorno", "F2_ApplicaGiorno"), New System.Data.Common.DataColumnMapping("F2_ApplicaTurno", "F2_ApplicaTurno"), New System.Data.Common.DataColumnMapping("F2_Entrata", "F2_Entrata"), New System.Data.Common.DataColumnMapping("F2_OreDovute", "F2_OreDovute"), New System.Data.Common.DataColumnMapping("F2_Uscita", "F2_Uscita"), New System.Data.Common.DataColumnMapping("F3_ApplicaGiorno", "F3_ApplicaGiorno"), New System.Data.Common.DataColumnMapping("F3_ApplicaTurno", "F3_ApplicaTurno"), New System.Data.Common.DataColumnMapping("F3_Entrata", "F3_Entrata"), New System.Data.Common.DataColumnMapping("F3_OreDovute", "F3_OreDovute"), New System.Data.Common.DataColumnMapping("F3_Uscita", "F3_Uscita"), New System.Data.Common.DataColumnMapping("F4_ApplicaGiorno", "F4_ApplicaGiorno"), New System.Data.Common.DataColumnMapping("F4_ApplicaTurno", "F4_ApplicaTurno"), New System.Data.Common.DataColumnMapping("F4_Entrata", "F4_Entrata"), New System.Data.Common.DataColumnMapping("F4_OreDovute", "F4_OreDovute"), New System.Data.Common.DataColumnMapping("F4_Uscita", "F4_Uscita"), New System.Data.Common.DataColumnMapping("Guardia_EntrataDF", "Guardia_EntrataDF"), New System.Data.Common.DataColumnMapping("Guardia_EntrataLS", "Guardia_EntrataLS"), New System.Data.Common.DataColumnMapping("Guardia_UscitaDF", "Guardia_UscitaDF"), New System.Data.Common.DataColumnMapping("Guardia_UscitaLS", "Guardia_UscitaLS"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDConteggio", "IDConteggio"), New System.Data.Common.DataColumnMapping("IDContratto", "IDContratto"), New System.Data.Common.DataColumnMapping("IDDipendente", "IDDipendente"), New System.Data.Common.DataColumnMapping("Ind_Altre", "Ind_Altre"), New System.Data.Common.DataColumnMapping("Ind_Art44", "Ind_Art44"), New System.Data.Common.DataColumnMapping("Ind_SalAcc", "Ind_SalAcc"), New System.Data.Common.DataColumnMapping("OpzioneNS", "OpzioneNS"), New System.Data.Common.DataColumnMapping("PartTime", "PartTime"), New System.Data.Common.DataColumnMapping("PP_Minima", "PP_Minima"), New System.Data.Common.DataColumnMapping("PP_TogliDopo", "PP_TogliDopo"), New System.Data.Common.DataColumnMapping("PP_Totale", "PP_Totale"), New System.Data.Common.DataColumnMapping("REMP_ApplicaGiorno", "REMP_ApplicaGiorno"), New System.Data.Common.DataColumnMapping("Reperibilita_EntrataDF", "Reperibilita_EntrataDF"), New System.Data.Common.DataColumnMapping("Reperibilita_EntrataLV", "Reperibilita_EntrataLV"), New System.Data.Common.DataColumnMapping("Reperibilita_EntrataS", "Reperibilita_EntrataS"), New System.Data.Common.DataColumnMapping("Reperibilita_UscitaDF", "Reperibilita_UscitaDF"), New System.Data.Common.DataColumnMapping("Reperibilita_UscitaLV", "Reperibilita_UscitaLV"), New System.Data.Common.DataColumnMapping("Reperibilita_UscitaS", "Reperibilita_UscitaS"), New System.Data.Common.DataColumnMapping("RX", "RX"), New System.Data.Common.DataColumnMapping("StrInRecAutoM", "StrInRecAutoM"), New System.Data.Common.DataColumnMapping("StrInRecCompNegG", "StrInRecCompNegG"), New System.Data.Common.DataColumnMapping("StrInRecCompNegM", "StrInRecCompNegM"), New System.Data.Common.DataColumnMapping("StrMaxGiornaliero", "StrMaxGiornaliero"), New System.Data.Common.DataColumnMapping("StrMaxMensile_G", "StrMaxMensile_G"), New System.Data.Common.DataColumnMapping("StrMaxMensile_I", "StrMaxMensile_I"), New System.Data.Common.DataColumnMapping("StrMaxMensile_R", "StrMaxMensile_R"), New System.Data.Common.DataColumnMapping("StrMaxRecuperabile_G", "StrMaxRecuperabile_G"), New System.Data.Common.DataColumnMapping("StrMaxRecuperabile_I", "StrMaxRecuperabile_I"), New System.Data.Common.DataColumnMapping("StrMaxRecuperabile_R", "StrMaxRecuperabile_R"), New System.Data.Common.DataColumnMapping("StrMinGiornaliero", "StrMinGiornaliero"), New System.Data.Common.DataColumnMapping("StrMMaxRecAuto", "StrMMaxRecAuto"), New System.Data.Common.DataColumnMapping("StrMMinRecAuto", "StrMMinRecAuto"), New System.Data.Common.DataColumnMapping("StrOffSetRecupero_G", "StrOffSetRecupero_G"), New System.Data.Common.DataColumnMapping("StrOffSetRecupero_I", "StrOffSetRecupero_I"), New System.Data.Common.DataColumnMapping("StrOffSetRecupero_R", "StrOffSetRecupero_R"), New System.Data.Common.DataColumnMapping("Valido_Al", "Valido_Al"), New System.Data.Common.DataColumnMapping("Valido_Dal", "Valido_Dal")})})
        Me.daD_SchemaLavoro.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM D_SchemaLavoro WHERE (ID = ?) AND (Categoria = ? OR ? IS NULL AND Ca" & _
        "tegoria IS NULL) AND (F1_ApplicaGiorno = ? OR ? IS NULL AND F1_ApplicaGiorno IS" & _
        " NULL) AND (F1_ApplicaTurno = ? OR ? IS NULL AND F1_ApplicaTurno IS NULL) AND (F" & _
        "1_Entrata = ? OR ? IS NULL AND F1_Entrata IS NULL) AND (F1_OreDovute = ? OR ? I" & _
        "S NULL AND F1_OreDovute IS NULL) AND (F1_Uscita = ? OR ? IS NULL AND F1_Uscita I" & _
        "S NULL) AND (F2_ApplicaGiorno = ? OR ? IS NULL AND F2_ApplicaGiorno IS NULL) AND" & _
        " (F2_ApplicaTurno = ? OR ? IS NULL AND F2_ApplicaTurno IS NULL) AND (F2_Entrata " & _
        "= ? OR ? IS NULL AND F2_Entrata IS NULL) AND (F2_OreDovute = ? OR ? IS NULL AND " & _
        "F2_OreDovute IS NULL) AND (F2_Uscita = ? OR ? IS NULL AND F2_Uscita IS NULL) AND" & _
        " (F3_ApplicaGiorno = ? OR ? IS NULL AND F3_ApplicaGiorno IS NULL) AND (F3_Applic" & _
        "aTurno = ? OR ? IS NULL AND F3_ApplicaTurno IS NULL) AND (F3_Entrata = ? OR ? IS" & _
        " NULL AND F3_Entrata IS NULL) AND (F3_OreDovute = ? OR ? IS NULL AND F3_OreDovut" & _
        "e IS NULL) AND (F3_Uscita = ? OR ? IS NULL AND F3_Uscita IS NULL) AND (F4_Applic" & _
        "aGiorno = ? OR ? IS NULL AND F4_ApplicaGiorno IS NULL) AND (F4_ApplicaTurno = ? " & _
        "OR ? IS NULL AND F4_ApplicaTurno IS NULL) AND (F4_Entrata = ? OR ? IS NULL AND F" & _
        "4_Entrata IS NULL) AND (F4_OreDovute = ? OR ? IS NULL AND F4_OreDovute IS NULL) " & _
        "AND (F4_Uscita = ? OR ? IS NULL AND F4_Uscita IS NULL) AND (Guardia_EntrataDF = " & _
        "? OR ? IS NULL AND Guardia_EntrataDF IS NULL) AND (Guardia_EntrataLS = ? OR ? IS" & _
        " NULL AND Guardia_EntrataLS IS NULL) AND (Guardia_UscitaDF = ? OR ? IS NULL AND " & _
        "Guardia_UscitaDF IS NULL) AND (Guardia_UscitaLS = ? OR ? IS NULL AND Guardia_Usc" & _
        "itaLS IS NULL) AND (IDConteggio = ? OR ? IS NULL AND IDConteggio IS NULL) AND (I" & _
        "DContratto = ? OR ? IS NULL AND IDContratto IS NULL) AND (IDDipendente = ? OR ? " & _
        "IS NULL AND IDDipendente IS NULL) AND (Ind_Altre = ? OR ? IS NULL AND Ind_Altre " & _
        "IS NULL) AND (Ind_Art44 = ? OR ? IS NULL AND Ind_Art44 IS NULL) AND (Ind_SalAcc " & _
        "= ? OR ? IS NULL AND Ind_SalAcc IS NULL) AND (OpzioneNS = ? OR ? IS NULL AND Opz" & _
        "ioneNS IS NULL) AND (PP_Minima = ? OR ? IS NULL AND PP_Minima IS NULL) AND (PP_T" & _
        "ogliDopo = ? OR ? IS NULL AND PP_TogliDopo IS NULL) AND (PP_Totale = ? OR ? IS N" & _
        "ULL AND PP_Totale IS NULL) AND (PartTime = ? OR ? IS NULL AND PartTime IS NULL) " & _
        "AND (REMP_ApplicaGiorno = ? OR ? IS NULL AND REMP_ApplicaGiorno IS NULL) AND (RX" & _
        " = ? OR ? IS NULL AND RX IS NULL) AND (Reperibilita_EntrataDF = ? OR ? IS NULL A" & _
        "ND Reperibilita_EntrataDF IS NULL) AND (Reperibilita_EntrataLV = ? OR ? IS NULL " & _
        "AND Reperibilita_EntrataLV IS NULL) AND (Reperibilita_EntrataS = ? OR ? IS NULL " & _
        "AND Reperibilita_EntrataS IS NULL) AND (Reperibilita_UscitaDF = ? OR ? IS NULL A" & _
        "ND Reperibilita_UscitaDF IS NULL) AND (Reperibilita_UscitaLV = ? OR ? IS NULL AN" & _
        "D Reperibilita_UscitaLV IS NULL) AND (Reperibilita_UscitaS = ? OR ? IS NULL AND " & _
        "Reperibilita_UscitaS IS NULL) AND (StrInRecAutoM = ?) AND (StrInRecCompNegG = ?)" & _
        " AND (StrInRecCompNegM = ?) AND (StrMMaxRecAuto = ?) AND (StrMMinRecAuto = ?) AN" & _
        "D (StrMaxGiornaliero = ? OR ? IS NULL AND StrMaxGiornaliero IS NULL) AND (StrMax" & _
        "Mensile_G = ? OR ? IS NULL AND StrMaxMensile_G IS NULL) AND (StrMaxMensile_I = ?" & _
        " OR ? IS NULL AND StrMaxMensile_I IS NULL) AND (StrMaxMensile_R = ? OR ? IS NULL" & _
        " AND StrMaxMensile_R IS NULL) AND (StrMaxRecuperabile_G = ? OR ? IS NULL AND Str" & _
        "MaxRecuperabile_G IS NULL) AND (StrMaxRecuperabile_I = ? OR ? IS NULL AND StrMax" & _
        "Recuperabile_I IS NULL) AND (StrMaxRecuperabile_R = ? OR ? IS NULL AND StrMaxRec" & _
        "uperabile_R IS NULL) AND (StrMinGiornaliero = ? OR ? IS NULL AND StrMinGiornalie" & _
        "ro IS NULL) AND (StrOffSetRecupero_G = ? OR ? IS NULL AND StrOffSetRecupero_G IS" & _
        " NULL) AND (StrOffSetRecupero_I = ? OR ? IS NULL AND StrOffSetRecupero_I IS NULL" & _
        ") AND (StrOffSetRecupero_R = ? OR ? IS NULL AND StrOffSetRecupero_R IS NULL) AND" & _
        " (Valido_Al = ? OR ? IS NULL AND Valido_Al IS NULL) AND (Valido_Dal = ? OR ? IS " & _
        "NULL AND Valido_Dal IS NULL)"
        Me.OleDbDeleteCommand1.Connection = Me.dcDBOverTime
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Categoria", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Categoria", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Categoria1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Categoria", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_ApplicaGiorno", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_ApplicaGiorno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_ApplicaGiorno1", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_ApplicaGiorno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_ApplicaTurno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_ApplicaTurno1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_ApplicaTurno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Entrata", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Entrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Entrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_OreDovute", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_OreDovute", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_OreDovute1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_OreDovute", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Uscita", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Uscita", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Uscita", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_ApplicaGiorno", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_ApplicaGiorno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_ApplicaGiorno1", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_ApplicaGiorno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_ApplicaTurno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_ApplicaTurno1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_ApplicaTurno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Entrata", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Entrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Entrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_OreDovute", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_OreDovute", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_OreDovute1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_OreDovute", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Uscita", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Uscita", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Uscita", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_ApplicaGiorno", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_ApplicaGiorno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_ApplicaGiorno1", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_ApplicaGiorno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_ApplicaTurno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_ApplicaTurno1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_ApplicaTurno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Entrata", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Entrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Entrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_OreDovute", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_OreDovute", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_OreDovute1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_OreDovute", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Uscita", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Uscita", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Uscita", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_ApplicaGiorno", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_ApplicaGiorno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_ApplicaGiorno1", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_ApplicaGiorno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_ApplicaTurno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_ApplicaTurno1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_ApplicaTurno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_Entrata", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_Entrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_Entrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_OreDovute", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_OreDovute", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_OreDovute1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_OreDovute", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_Uscita", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_Uscita", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_Uscita", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Guardia_EntrataDF", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Guardia_EntrataDF", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Guardia_EntrataDF1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Guardia_EntrataDF", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Guardia_EntrataLS", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Guardia_EntrataLS", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Guardia_EntrataLS1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Guardia_EntrataLS", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Guardia_UscitaDF", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Guardia_UscitaDF", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Guardia_UscitaDF1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Guardia_UscitaDF", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Guardia_UscitaLS", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Guardia_UscitaLS", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Guardia_UscitaLS1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Guardia_UscitaLS", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDConteggio", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDConteggio", System.Data.DataRowVersion.Original, Nothing))
    End Sub

End Class
