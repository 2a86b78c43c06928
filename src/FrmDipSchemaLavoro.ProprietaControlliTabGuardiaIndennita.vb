Imports Microsoft.Data.Odbc
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Drawing.Font
Imports System.ComponentModel
Imports System.Windows.Forms

Imports Compona.Database
Imports Compona.Drawing
Imports Compona.Windows.Forms
Imports Compona.Graphics.Filters
Imports Compona.Text.Parser
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine


Partial Public Class FrmDipSchemaLavoro
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        '
        'chkF4_ApplicaGio
        '
        Me.chkF4_ApplicaGio.Name = "chkF4_ApplicaGio"
        Me.chkF4_ApplicaGio.Size = New System.Drawing.Size(24, 24)
        Me.chkF4_ApplicaGio.TabIndex = 56
        '
        'chkF4_ApplicaVen
        '
        Me.chkF4_ApplicaVen.Location = New System.Drawing.Point(440, 112)
        Me.chkF4_ApplicaVen.Name = "chkF4_ApplicaVen"
        Me.chkF4_ApplicaVen.Size = New System.Drawing.Size(24, 24)
        Me.chkF4_ApplicaVen.TabIndex = 57
        '
        'chkF4_ApplicaSab
        '
        Me.chkF4_ApplicaSab.Location = New System.Drawing.Point(464, 112)
        Me.chkF4_ApplicaSab.Name = "chkF4_ApplicaSab"
        Me.chkF4_ApplicaSab.Size = New System.Drawing.Size(24, 24)
        Me.chkF4_ApplicaSab.TabIndex = 58
        '
        'chkF4_ApplicaMar
        '
        Me.chkF4_ApplicaMar.Location = New System.Drawing.Point(368, 112)
        Me.chkF4_ApplicaMar.Name = "chkF4_ApplicaMar"
        Me.chkF4_ApplicaMar.Size = New System.Drawing.Size(24, 24)
        Me.chkF4_ApplicaMar.TabIndex = 54
        '
        'chkF4_ApplicaLun
        '
        Me.chkF4_ApplicaLun.Location = New System.Drawing.Point(344, 112)
        Me.chkF4_ApplicaLun.Name = "chkF4_ApplicaLun"
        Me.chkF4_ApplicaLun.Size = New System.Drawing.Size(24, 24)
        Me.chkF4_ApplicaLun.TabIndex = 53
        '
        'lblPP_Minima
        '
        Me.lblPP_Minima.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPP_Minima.ForeColor = System.Drawing.Color.Maroon
        Me.lblPP_Minima.Location = New System.Drawing.Point(32, 216)
        Me.lblPP_Minima.Name = "lblPP_Minima"
        Me.lblPP_Minima.Size = New System.Drawing.Size(248, 23)
        Me.lblPP_Minima.TabIndex = 68
        Me.lblPP_Minima.Text = "PP: Minimo stacco per la pausa pranzo"
        Me.lblPP_Minima.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabOrarioGuardiaReperibilita
        '
        Me.TabOrarioGuardiaReperibilita.Controls.Add(Me.gbOrariReperibilita)
        Me.TabOrarioGuardiaReperibilita.Controls.Add(Me.gbOrariGuardia)
        Me.TabOrarioGuardiaReperibilita.Controls.Add(Me.lblGuardiaEntrata)
        Me.TabOrarioGuardiaReperibilita.Controls.Add(Me.lblGuardiaTotale)
        Me.TabOrarioGuardiaReperibilita.Controls.Add(Me.lblGuardiaUscita)
        Me.TabOrarioGuardiaReperibilita.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabOrarioGuardiaReperibilita.Location = New System.Drawing.Point(4, 22)
        Me.TabOrarioGuardiaReperibilita.Name = "TabOrarioGuardiaReperibilita"
        Me.TabOrarioGuardiaReperibilita.Size = New System.Drawing.Size(536, 270)
        Me.TabOrarioGuardiaReperibilita.TabIndex = 1
        Me.TabOrarioGuardiaReperibilita.Text = "Orario di guardia e reperibilità"
        Me.TabOrarioGuardiaReperibilita.Visible = False
        '
        'gbOrariReperibilita
        '
        Me.gbOrariReperibilita.Controls.Add(Me.editReperibilita_TotaleDF)
        Me.gbOrariReperibilita.Controls.Add(Me.editReperibilita_TotaleS)
        Me.gbOrariReperibilita.Controls.Add(Me.editReperibilita_TotaleLV)
        Me.gbOrariReperibilita.Controls.Add(Me.lblReperibilitaDF)
        Me.gbOrariReperibilita.Controls.Add(Me.lblReperibilitaS)
        Me.gbOrariReperibilita.Controls.Add(Me.lblReperibilitaLV)
        Me.gbOrariReperibilita.Controls.Add(Me.editReperibilita_EntrataLV)
        Me.gbOrariReperibilita.Controls.Add(Me.editReperibilita_UscitaLV)
        Me.gbOrariReperibilita.Controls.Add(Me.editReperibilita_EntrataS)
        Me.gbOrariReperibilita.Controls.Add(Me.editReperibilita_UscitaS)
        Me.gbOrariReperibilita.Controls.Add(Me.editReperibilita_EntrataDF)
        Me.gbOrariReperibilita.Controls.Add(Me.editReperibilita_UscitaDF)
        Me.gbOrariReperibilita.ForeColor = System.Drawing.Color.Maroon
        Me.gbOrariReperibilita.Location = New System.Drawing.Point(16, 104)
        Me.gbOrariReperibilita.Name = "gbOrariReperibilita"
        Me.gbOrariReperibilita.Size = New System.Drawing.Size(240, 104)
        Me.gbOrariReperibilita.TabIndex = 4
        Me.gbOrariReperibilita.TabStop = False
        Me.gbOrariReperibilita.Text = "Reperibilità"
        '
        'editReperibilita_TotaleDF
        '
        Me.editReperibilita_TotaleDF.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editReperibilita_TotaleDF.Enabled = False
        Me.editReperibilita_TotaleDF.Location = New System.Drawing.Point(184, 72)
        Me.editReperibilita_TotaleDF.Name = "editReperibilita_TotaleDF"
        Me.editReperibilita_TotaleDF.Size = New System.Drawing.Size(40, 20)
        Me.editReperibilita_TotaleDF.TabIndex = 11
        Me.editReperibilita_TotaleDF.Text = ""
        '
        'editReperibilita_TotaleS
        '
        Me.editReperibilita_TotaleS.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editReperibilita_TotaleS.Enabled = False
        Me.editReperibilita_TotaleS.Location = New System.Drawing.Point(184, 48)
        Me.editReperibilita_TotaleS.Name = "editReperibilita_TotaleS"
        Me.editReperibilita_TotaleS.Size = New System.Drawing.Size(40, 20)
        Me.editReperibilita_TotaleS.TabIndex = 7
        Me.editReperibilita_TotaleS.Text = ""
        '
        'editReperibilita_TotaleLV
        '
        Me.editReperibilita_TotaleLV.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editReperibilita_TotaleLV.Enabled = False
        Me.editReperibilita_TotaleLV.Location = New System.Drawing.Point(184, 24)
        Me.editReperibilita_TotaleLV.Name = "editReperibilita_TotaleLV"
        Me.editReperibilita_TotaleLV.Size = New System.Drawing.Size(40, 20)
        Me.editReperibilita_TotaleLV.TabIndex = 3
        Me.editReperibilita_TotaleLV.Text = ""
        '
        'lblReperibilitaDF
        '
        Me.lblReperibilitaDF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblReperibilitaDF.Location = New System.Drawing.Point(8, 72)
        Me.lblReperibilitaDF.Name = "lblReperibilitaDF"
        Me.lblReperibilitaDF.Size = New System.Drawing.Size(72, 23)
        Me.lblReperibilitaDF.TabIndex = 8
        Me.lblReperibilitaDF.Text = "Dom. e Fes."
        '
        'lblReperibilitaS
        '
        Me.lblReperibilitaS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblReperibilitaS.Location = New System.Drawing.Point(8, 48)
        Me.lblReperibilitaS.Name = "lblReperibilitaS"
        Me.lblReperibilitaS.Size = New System.Drawing.Size(72, 23)
        Me.lblReperibilitaS.TabIndex = 4
        Me.lblReperibilitaS.Text = "Sabato"
        '
        'lblReperibilitaLV
        '
        Me.lblReperibilitaLV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblReperibilitaLV.Location = New System.Drawing.Point(8, 24)
        Me.lblReperibilitaLV.Name = "lblReperibilitaLV"
        Me.lblReperibilitaLV.Size = New System.Drawing.Size(72, 23)
        Me.lblReperibilitaLV.TabIndex = 0
        Me.lblReperibilitaLV.Text = "Lun..Ven"
        '
        'editReperibilita_EntrataLV
        '
        Me.editReperibilita_EntrataLV.AllowNull = True
        Me.editReperibilita_EntrataLV.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editReperibilita_EntrataLV.BorderColor = System.Drawing.SystemColors.Control
        Me.editReperibilita_EntrataLV.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editReperibilita_EntrataLV.ButtonColor = System.Drawing.SystemColors.Control
        Me.editReperibilita_EntrataLV.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editReperibilita_EntrataLV.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editReperibilita_EntrataLV.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editReperibilita_EntrataLV.Location = New System.Drawing.Point(88, 24)
        Me.editReperibilita_EntrataLV.Mask = "##:##"
        Me.editReperibilita_EntrataLV.Multiline = False
        Me.editReperibilita_EntrataLV.Name = "editReperibilita_EntrataLV"
        Me.editReperibilita_EntrataLV.NullString = "{null}"
        Me.editReperibilita_EntrataLV.ReadOnly = False
        Me.editReperibilita_EntrataLV.Size = New System.Drawing.Size(40, 20)
        Me.editReperibilita_EntrataLV.Style = Compona.Drawing.ControlPaint.ControlStyle.Provider
        Me.editReperibilita_EntrataLV.TabIndex = 1
        Me.editReperibilita_EntrataLV.Text = "  :  "
        Me.editReperibilita_EntrataLV.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editReperibilita_UscitaLV
        '
        Me.editReperibilita_UscitaLV.AllowNull = True
        Me.editReperibilita_UscitaLV.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editReperibilita_UscitaLV.BorderColor = System.Drawing.SystemColors.Control
        Me.editReperibilita_UscitaLV.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editReperibilita_UscitaLV.ButtonColor = System.Drawing.SystemColors.Control
        Me.editReperibilita_UscitaLV.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editReperibilita_UscitaLV.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editReperibilita_UscitaLV.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editReperibilita_UscitaLV.Location = New System.Drawing.Point(136, 24)
        Me.editReperibilita_UscitaLV.Mask = "##:##"
        Me.editReperibilita_UscitaLV.Multiline = False
        Me.editReperibilita_UscitaLV.Name = "editReperibilita_UscitaLV"
        Me.editReperibilita_UscitaLV.NullString = "{null}"
        Me.editReperibilita_UscitaLV.ReadOnly = False
        Me.editReperibilita_UscitaLV.Size = New System.Drawing.Size(40, 20)
        Me.editReperibilita_UscitaLV.Style = Compona.Drawing.ControlPaint.ControlStyle.Provider
        Me.editReperibilita_UscitaLV.TabIndex = 2
        Me.editReperibilita_UscitaLV.Text = "  :  "
        Me.editReperibilita_UscitaLV.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editReperibilita_EntrataS
        '
        Me.editReperibilita_EntrataS.AllowNull = True
        Me.editReperibilita_EntrataS.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editReperibilita_EntrataS.BorderColor = System.Drawing.SystemColors.Control
        Me.editReperibilita_EntrataS.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editReperibilita_EntrataS.ButtonColor = System.Drawing.SystemColors.Control
        Me.editReperibilita_EntrataS.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editReperibilita_EntrataS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editReperibilita_EntrataS.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editReperibilita_EntrataS.Location = New System.Drawing.Point(88, 48)
        Me.editReperibilita_EntrataS.Mask = "##:##"
        Me.editReperibilita_EntrataS.Multiline = False
        Me.editReperibilita_EntrataS.Name = "editReperibilita_EntrataS"
        Me.editReperibilita_EntrataS.NullString = "{null}"
        Me.editReperibilita_EntrataS.ReadOnly = False
        Me.editReperibilita_EntrataS.Size = New System.Drawing.Size(40, 20)
        Me.editReperibilita_EntrataS.Style = Compona.Drawing.ControlPaint.ControlStyle.Provider
        Me.editReperibilita_EntrataS.TabIndex = 5
        Me.editReperibilita_EntrataS.Text = "  :  "
        Me.editReperibilita_EntrataS.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editReperibilita_UscitaS
        '
        Me.editReperibilita_UscitaS.AllowNull = True
        Me.editReperibilita_UscitaS.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editReperibilita_UscitaS.BorderColor = System.Drawing.SystemColors.Control
        Me.editReperibilita_UscitaS.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editReperibilita_UscitaS.ButtonColor = System.Drawing.SystemColors.Control
        Me.editReperibilita_UscitaS.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editReperibilita_UscitaS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editReperibilita_UscitaS.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editReperibilita_UscitaS.Location = New System.Drawing.Point(136, 48)
        Me.editReperibilita_UscitaS.Mask = "##:##"
        Me.editReperibilita_UscitaS.Multiline = False
        Me.editReperibilita_UscitaS.Name = "editReperibilita_UscitaS"
        Me.editReperibilita_UscitaS.NullString = "{null}"
        Me.editReperibilita_UscitaS.ReadOnly = False
        Me.editReperibilita_UscitaS.Size = New System.Drawing.Size(40, 20)
        Me.editReperibilita_UscitaS.Style = Compona.Drawing.ControlPaint.ControlStyle.Provider
        Me.editReperibilita_UscitaS.TabIndex = 6
        Me.editReperibilita_UscitaS.Text = "  :  "
        Me.editReperibilita_UscitaS.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editReperibilita_EntrataDF
        '
        Me.editReperibilita_EntrataDF.AllowNull = True
        Me.editReperibilita_EntrataDF.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editReperibilita_EntrataDF.BorderColor = System.Drawing.SystemColors.Control
        Me.editReperibilita_EntrataDF.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editReperibilita_EntrataDF.ButtonColor = System.Drawing.SystemColors.Control
        Me.editReperibilita_EntrataDF.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editReperibilita_EntrataDF.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editReperibilita_EntrataDF.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editReperibilita_EntrataDF.Location = New System.Drawing.Point(88, 72)
        Me.editReperibilita_EntrataDF.Mask = "##:##"
        Me.editReperibilita_EntrataDF.Multiline = False
        Me.editReperibilita_EntrataDF.Name = "editReperibilita_EntrataDF"
        Me.editReperibilita_EntrataDF.NullString = "{null}"
        Me.editReperibilita_EntrataDF.ReadOnly = False
        Me.editReperibilita_EntrataDF.Size = New System.Drawing.Size(40, 20)
        Me.editReperibilita_EntrataDF.Style = Compona.Drawing.ControlPaint.ControlStyle.Provider
        Me.editReperibilita_EntrataDF.TabIndex = 9
        Me.editReperibilita_EntrataDF.Text = "  :  "
        Me.editReperibilita_EntrataDF.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editReperibilita_UscitaDF
        '
        Me.editReperibilita_UscitaDF.AllowNull = True
        Me.editReperibilita_UscitaDF.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editReperibilita_UscitaDF.BorderColor = System.Drawing.SystemColors.Control
        Me.editReperibilita_UscitaDF.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editReperibilita_UscitaDF.ButtonColor = System.Drawing.SystemColors.Control
        Me.editReperibilita_UscitaDF.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editReperibilita_UscitaDF.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editReperibilita_UscitaDF.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editReperibilita_UscitaDF.Location = New System.Drawing.Point(136, 72)
        Me.editReperibilita_UscitaDF.Mask = "##:##"
        Me.editReperibilita_UscitaDF.Multiline = False
        Me.editReperibilita_UscitaDF.Name = "editReperibilita_UscitaDF"
        Me.editReperibilita_UscitaDF.NullString = "{null}"
        Me.editReperibilita_UscitaDF.ReadOnly = False
        Me.editReperibilita_UscitaDF.Size = New System.Drawing.Size(40, 20)
        Me.editReperibilita_UscitaDF.Style = Compona.Drawing.ControlPaint.ControlStyle.Provider
        Me.editReperibilita_UscitaDF.TabIndex = 10
        Me.editReperibilita_UscitaDF.Text = "  :  "
        Me.editReperibilita_UscitaDF.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'gbOrariGuardia
        '
        Me.gbOrariGuardia.Controls.Add(Me.editGuardia_TotaleDF)
        Me.gbOrariGuardia.Controls.Add(Me.editGuardia_TotaleLS)
        Me.gbOrariGuardia.Controls.Add(Me.lblGuardiaDomFes)
        Me.gbOrariGuardia.Controls.Add(Me.lblGuardiaLS)
        Me.gbOrariGuardia.Controls.Add(Me.editGuardia_EntrataLS)
        Me.gbOrariGuardia.Controls.Add(Me.editGuardia_UscitaLS)
        Me.gbOrariGuardia.Controls.Add(Me.editGuardia_EntrataDF)
        Me.gbOrariGuardia.Controls.Add(Me.editGuardia_UscitaDF)
        Me.gbOrariGuardia.ForeColor = System.Drawing.Color.Maroon
        Me.gbOrariGuardia.Location = New System.Drawing.Point(16, 24)
        Me.gbOrariGuardia.Name = "gbOrariGuardia"
        Me.gbOrariGuardia.Size = New System.Drawing.Size(240, 80)
        Me.gbOrariGuardia.TabIndex = 3
        Me.gbOrariGuardia.TabStop = False
        Me.gbOrariGuardia.Text = "Guardia diurna"
        '
        'editGuardia_TotaleDF
        '
        Me.editGuardia_TotaleDF.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editGuardia_TotaleDF.Enabled = False
        Me.editGuardia_TotaleDF.Location = New System.Drawing.Point(184, 48)
        Me.editGuardia_TotaleDF.Name = "editGuardia_TotaleDF"
        Me.editGuardia_TotaleDF.Size = New System.Drawing.Size(40, 20)
        Me.editGuardia_TotaleDF.TabIndex = 7
        Me.editGuardia_TotaleDF.Text = ""
        '
        'editGuardia_TotaleLS
        '
        Me.editGuardia_TotaleLS.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editGuardia_TotaleLS.Enabled = False
        Me.editGuardia_TotaleLS.Location = New System.Drawing.Point(184, 24)
        Me.editGuardia_TotaleLS.Name = "editGuardia_TotaleLS"
        Me.editGuardia_TotaleLS.Size = New System.Drawing.Size(40, 20)
        Me.editGuardia_TotaleLS.TabIndex = 3
        Me.editGuardia_TotaleLS.Text = ""
        '
        'lblGuardiaDomFes
        '
        Me.lblGuardiaDomFes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGuardiaDomFes.Location = New System.Drawing.Point(8, 48)
        Me.lblGuardiaDomFes.Name = "lblGuardiaDomFes"
        Me.lblGuardiaDomFes.Size = New System.Drawing.Size(72, 16)
        Me.lblGuardiaDomFes.TabIndex = 4
        Me.lblGuardiaDomFes.Text = "Dom. e Fes."
        '
        'lblGuardiaLS
        '
        Me.lblGuardiaLS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGuardiaLS.Location = New System.Drawing.Point(8, 24)
        Me.lblGuardiaLS.Name = "lblGuardiaLS"
        Me.lblGuardiaLS.Size = New System.Drawing.Size(72, 23)
        Me.lblGuardiaLS.TabIndex = 0
        Me.lblGuardiaLS.Text = "Lun..Sab"
        '
        'editGuardia_EntrataLS
        '
        Me.editGuardia_EntrataLS.AllowNull = True
        Me.editGuardia_EntrataLS.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editGuardia_EntrataLS.BorderColor = System.Drawing.SystemColors.Control
        Me.editGuardia_EntrataLS.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editGuardia_EntrataLS.ButtonColor = System.Drawing.SystemColors.Control
        Me.editGuardia_EntrataLS.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editGuardia_EntrataLS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editGuardia_EntrataLS.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editGuardia_EntrataLS.Location = New System.Drawing.Point(88, 24)
        Me.editGuardia_EntrataLS.Mask = "##:##"
        Me.editGuardia_EntrataLS.Multiline = False
        Me.editGuardia_EntrataLS.Name = "editGuardia_EntrataLS"
        Me.editGuardia_EntrataLS.NullString = "{null}"
        Me.editGuardia_EntrataLS.ReadOnly = False
        Me.editGuardia_EntrataLS.Size = New System.Drawing.Size(40, 20)
        Me.editGuardia_EntrataLS.Style = Compona.Drawing.ControlPaint.ControlStyle.Provider
        Me.editGuardia_EntrataLS.TabIndex = 1
        Me.editGuardia_EntrataLS.Text = "  :  "
        Me.editGuardia_EntrataLS.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editGuardia_UscitaLS
        '
        Me.editGuardia_UscitaLS.AllowNull = True
        Me.editGuardia_UscitaLS.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editGuardia_UscitaLS.BorderColor = System.Drawing.SystemColors.Control
        Me.editGuardia_UscitaLS.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editGuardia_UscitaLS.ButtonColor = System.Drawing.SystemColors.Control
        Me.editGuardia_UscitaLS.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editGuardia_UscitaLS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editGuardia_UscitaLS.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editGuardia_UscitaLS.Location = New System.Drawing.Point(136, 24)
        Me.editGuardia_UscitaLS.Mask = "##:##"
        Me.editGuardia_UscitaLS.Multiline = False
        Me.editGuardia_UscitaLS.Name = "editGuardia_UscitaLS"
        Me.editGuardia_UscitaLS.NullString = "{null}"
        Me.editGuardia_UscitaLS.ReadOnly = False
        Me.editGuardia_UscitaLS.Size = New System.Drawing.Size(40, 20)
        Me.editGuardia_UscitaLS.Style = Compona.Drawing.ControlPaint.ControlStyle.Provider
        Me.editGuardia_UscitaLS.TabIndex = 2
        Me.editGuardia_UscitaLS.Text = "  :  "
        Me.editGuardia_UscitaLS.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editGuardia_EntrataDF
        '
        Me.editGuardia_EntrataDF.AllowNull = True
        Me.editGuardia_EntrataDF.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editGuardia_EntrataDF.BorderColor = System.Drawing.SystemColors.Control
        Me.editGuardia_EntrataDF.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editGuardia_EntrataDF.ButtonColor = System.Drawing.SystemColors.Control
        Me.editGuardia_EntrataDF.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editGuardia_EntrataDF.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editGuardia_EntrataDF.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editGuardia_EntrataDF.Location = New System.Drawing.Point(88, 48)
        Me.editGuardia_EntrataDF.Mask = "##:##"
        Me.editGuardia_EntrataDF.Multiline = False
        Me.editGuardia_EntrataDF.Name = "editGuardia_EntrataDF"
        Me.editGuardia_EntrataDF.NullString = "{null}"
        Me.editGuardia_EntrataDF.ReadOnly = False
        Me.editGuardia_EntrataDF.Size = New System.Drawing.Size(40, 20)
        Me.editGuardia_EntrataDF.Style = Compona.Drawing.ControlPaint.ControlStyle.Provider
        Me.editGuardia_EntrataDF.TabIndex = 5
        Me.editGuardia_EntrataDF.Text = "  :  "
        Me.editGuardia_EntrataDF.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editGuardia_UscitaDF
        '
        Me.editGuardia_UscitaDF.AllowNull = True
        Me.editGuardia_UscitaDF.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editGuardia_UscitaDF.BorderColor = System.Drawing.SystemColors.Control
        Me.editGuardia_UscitaDF.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editGuardia_UscitaDF.ButtonColor = System.Drawing.SystemColors.Control
        Me.editGuardia_UscitaDF.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.None
        Me.editGuardia_UscitaDF.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editGuardia_UscitaDF.ImageAlign = Compona.Windows.Forms.ImageAlign.Right
        Me.editGuardia_UscitaDF.Location = New System.Drawing.Point(136, 48)
        Me.editGuardia_UscitaDF.Mask = "##:##"
        Me.editGuardia_UscitaDF.Multiline = False
        Me.editGuardia_UscitaDF.Name = "editGuardia_UscitaDF"
        Me.editGuardia_UscitaDF.NullString = "{null}"
        Me.editGuardia_UscitaDF.ReadOnly = False
        Me.editGuardia_UscitaDF.Size = New System.Drawing.Size(40, 20)
        Me.editGuardia_UscitaDF.Style = Compona.Drawing.ControlPaint.ControlStyle.Provider
        Me.editGuardia_UscitaDF.TabIndex = 6
        Me.editGuardia_UscitaDF.Text = "  :  "
        Me.editGuardia_UscitaDF.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'lblGuardiaEntrata
        '
        Me.lblGuardiaEntrata.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGuardiaEntrata.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGuardiaEntrata.Location = New System.Drawing.Point(104, 8)
        Me.lblGuardiaEntrata.Name = "lblGuardiaEntrata"
        Me.lblGuardiaEntrata.Size = New System.Drawing.Size(48, 23)
        Me.lblGuardiaEntrata.TabIndex = 0
        Me.lblGuardiaEntrata.Text = "Entrata"
        '
        'lblGuardiaTotale
        '
        Me.lblGuardiaTotale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGuardiaTotale.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGuardiaTotale.Location = New System.Drawing.Point(200, 8)
        Me.lblGuardiaTotale.Name = "lblGuardiaTotale"
        Me.lblGuardiaTotale.Size = New System.Drawing.Size(48, 23)
        Me.lblGuardiaTotale.TabIndex = 2
        Me.lblGuardiaTotale.Text = "Totale"
        '
        'lblGuardiaUscita
        '
        Me.lblGuardiaUscita.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGuardiaUscita.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGuardiaUscita.Location = New System.Drawing.Point(152, 8)
        Me.lblGuardiaUscita.Name = "lblGuardiaUscita"
        Me.lblGuardiaUscita.Size = New System.Drawing.Size(48, 23)
        Me.lblGuardiaUscita.TabIndex = 1
        Me.lblGuardiaUscita.Text = "Uscita"
        '
        'TabOrarioIndennita
        '
        Me.TabOrarioIndennita.Controls.Add(Me.gbIndennita_Altre)
        Me.TabOrarioIndennita.Controls.Add(Me.gbIndennita_SalarioAccessorio)
        Me.TabOrarioIndennita.Controls.Add(Me.gbIndennita_Art44)
        Me.TabOrarioIndennita.Location = New System.Drawing.Point(4, 22)
        Me.TabOrarioIndennita.Name = "TabOrarioIndennita"
        Me.TabOrarioIndennita.Size = New System.Drawing.Size(536, 270)
        Me.TabOrarioIndennita.TabIndex = 0
        Me.TabOrarioIndennita.Text = "Indennità"
        Me.TabOrarioIndennita.Visible = False
        '
        'gbIndennita_Altre
        '
        Me.gbIndennita_Altre.Controls.Add(Me.chkPomeriggio)
        Me.gbIndennita_Altre.Controls.Add(Me.editRX)
        Me.gbIndennita_Altre.Controls.Add(Me.lblRX)
        Me.gbIndennita_Altre.Controls.Add(Me.editCategoria)
        Me.gbIndennita_Altre.Controls.Add(Me.lblCategoria)
        Me.gbIndennita_Altre.Controls.Add(Me.chkGettoni)
        Me.gbIndennita_Altre.Controls.Add(Me.chkIncentivo)
        Me.gbIndennita_Altre.Controls.Add(Me.chkBuonoPasto)
        Me.gbIndennita_Altre.Controls.Add(Me.chkRG)
        Me.gbIndennita_Altre.Controls.Add(Me.chkIndMec)
        Me.gbIndennita_Altre.ForeColor = System.Drawing.Color.Maroon
        Me.gbIndennita_Altre.Location = New System.Drawing.Point(264, 8)
        Me.gbIndennita_Altre.Name = "gbIndennita_Altre"
        Me.gbIndennita_Altre.Size = New System.Drawing.Size(232, 168)
        Me.gbIndennita_Altre.TabIndex = 2
        Me.gbIndennita_Altre.TabStop = False
        Me.gbIndennita_Altre.Text = "Altre"
        '
        'chkPomeriggio
        '
        Me.chkPomeriggio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPomeriggio.Location = New System.Drawing.Point(104, 48)
        Me.chkPomeriggio.Name = "chkPomeriggio"
        Me.chkPomeriggio.Size = New System.Drawing.Size(88, 24)
        Me.chkPomeriggio.TabIndex = 4
        Me.chkPomeriggio.Text = "Pomeriggio"
        '
        'editRX
        '
        Me.editRX.Location = New System.Drawing.Point(64, 136)
        Me.editRX.Name = "editRX"
        Me.editRX.Size = New System.Drawing.Size(56, 20)
        Me.editRX.TabIndex = 9
        Me.editRX.Text = ""
        '
        'lblRX
        '
        Me.lblRX.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRX.Location = New System.Drawing.Point(8, 136)
        Me.lblRX.Name = "lblRX"
        Me.lblRX.Size = New System.Drawing.Size(56, 23)
        Me.lblRX.TabIndex = 8
        Me.lblRX.Text = "RX"
        '
        'editCategoria
        '
        Me.editCategoria.BackColor = System.Drawing.SystemColors.Window
        Me.editCategoria.Location = New System.Drawing.Point(64, 112)
        Me.editCategoria.Name = "editCategoria"
        Me.editCategoria.Size = New System.Drawing.Size(56, 20)
        Me.editCategoria.TabIndex = 7
        Me.editCategoria.Text = ""
        '
        'lblCategoria
        '
        Me.lblCategoria.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCategoria.Location = New System.Drawing.Point(8, 112)
        Me.lblCategoria.Name = "lblCategoria"
        Me.lblCategoria.Size = New System.Drawing.Size(56, 23)
        Me.lblCategoria.TabIndex = 6
        Me.lblCategoria.Text = "Categoria"
        '
        'chkGettoni
        '
        Me.chkGettoni.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkGettoni.Location = New System.Drawing.Point(8, 72)
        Me.chkGettoni.Name = "chkGettoni"
        Me.chkGettoni.Size = New System.Drawing.Size(96, 24)
        Me.chkGettoni.TabIndex = 5
        Me.chkGettoni.Text = "Gettoni"
        '
        'chkIncentivo
        '
        Me.chkIncentivo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkIncentivo.Location = New System.Drawing.Point(56, 48)
        Me.chkIncentivo.Name = "chkIncentivo"
        Me.chkIncentivo.Size = New System.Drawing.Size(48, 24)
        Me.chkIncentivo.TabIndex = 3
        Me.chkIncentivo.Text = "Inc."
        '
        'chkBuonoPasto
        '
        Me.chkBuonoPasto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkBuonoPasto.Location = New System.Drawing.Point(8, 48)
        Me.chkBuonoPasto.Name = "chkBuonoPasto"
        Me.chkBuonoPasto.Size = New System.Drawing.Size(48, 24)
        Me.chkBuonoPasto.TabIndex = 2
        Me.chkBuonoPasto.Text = "B.P."
        '
        'chkRG
        '
        Me.chkRG.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRG.Location = New System.Drawing.Point(56, 24)
        Me.chkRG.Name = "chkRG"
        Me.chkRG.Size = New System.Drawing.Size(48, 24)
        Me.chkRG.TabIndex = 1
        Me.chkRG.Text = "R.G."
        '
        'chkIndMec
        '
        Me.chkIndMec.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkIndMec.Location = New System.Drawing.Point(8, 24)
        Me.chkIndMec.Name = "chkIndMec"
        Me.chkIndMec.Size = New System.Drawing.Size(48, 24)
        Me.chkIndMec.TabIndex = 0
        Me.chkIndMec.Text = "I.M."
        '
        'gbIndennita_SalarioAccessorio
        '
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.chkCCoT5)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.chkCCoTP)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.chkCCo2)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.chkCCoTA)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.chkCCo1c)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.chkCCo1b)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.chkCCo1)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.chkCCo4)
        Me.gbIndennita_SalarioAccessorio.Controls.Add(Me.chkB)
        Me.gbIndennita_SalarioAccessorio.ForeColor = System.Drawing.Color.Maroon
        Me.gbIndennita_SalarioAccessorio.Location = New System.Drawing.Point(8, 96)
        Me.gbIndennita_SalarioAccessorio.Name = "gbIndennita_SalarioAccessorio"
        Me.gbIndennita_SalarioAccessorio.Size = New System.Drawing.Size(256, 80)
        Me.gbIndennita_SalarioAccessorio.TabIndex = 1
        Me.gbIndennita_SalarioAccessorio.TabStop = False
        Me.gbIndennita_SalarioAccessorio.Text = "Salario accessorio"
        '
        'chkCCoT5
        '
        Me.chkCCoT5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCCoT5.Location = New System.Drawing.Point(152, 48)
        Me.chkCCoT5.Name = "chkCCoT5"
        Me.chkCCoT5.Size = New System.Drawing.Size(48, 24)
        Me.chkCCoT5.TabIndex = 8
        Me.chkCCoT5.Text = "§"
        '
        'chkCCoTP
        '
        Me.chkCCoTP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCCoTP.Location = New System.Drawing.Point(104, 48)
        Me.chkCCoTP.Name = "chkCCoTP"
        Me.chkCCoTP.Size = New System.Drawing.Size(48, 24)
        Me.chkCCoTP.TabIndex = 7
        Me.chkCCoTP.Text = "#"
        '
        'chkCCo2
        '
        Me.chkCCo2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCCo2.Location = New System.Drawing.Point(56, 48)
        Me.chkCCo2.Name = "chkCCo2"
        Me.chkCCo2.Size = New System.Drawing.Size(48, 24)
        Me.chkCCo2.TabIndex = 6
        Me.chkCCo2.Text = "2"
        '
        'chkCCoTA
        '
        Me.chkCCoTA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCCoTA.Location = New System.Drawing.Point(8, 48)
        Me.chkCCoTA.Name = "chkCCoTA"
        Me.chkCCoTA.Size = New System.Drawing.Size(48, 24)
        Me.chkCCoTA.TabIndex = 5
        Me.chkCCoTA.Text = "*"
        '
        'chkCCo1c
        '
        Me.chkCCo1c.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCCo1c.Location = New System.Drawing.Point(200, 24)
        Me.chkCCo1c.Name = "chkCCo1c"
        Me.chkCCo1c.Size = New System.Drawing.Size(48, 24)
        Me.chkCCo1c.TabIndex = 4
        Me.chkCCo1c.Text = "1c"
        '
        'chkCCo1b
        '
        Me.chkCCo1b.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCCo1b.Location = New System.Drawing.Point(152, 24)
        Me.chkCCo1b.Name = "chkCCo1b"
        Me.chkCCo1b.Size = New System.Drawing.Size(48, 24)
        Me.chkCCo1b.TabIndex = 3
        Me.chkCCo1b.Text = "1b"
        '
        'chkCCo1
        '
        Me.chkCCo1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCCo1.Location = New System.Drawing.Point(104, 24)
        Me.chkCCo1.Name = "chkCCo1"
        Me.chkCCo1.Size = New System.Drawing.Size(48, 24)
        Me.chkCCo1.TabIndex = 2
        Me.chkCCo1.Text = "1"
        '
        'chkCCo4
        '
        Me.chkCCo4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCCo4.Location = New System.Drawing.Point(56, 24)
        Me.chkCCo4.Name = "chkCCo4"
        Me.chkCCo4.Size = New System.Drawing.Size(48, 24)
        Me.chkCCo4.TabIndex = 1
        Me.chkCCo4.Text = "4"
        '
        'chkB
        '
        Me.chkB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkB.Location = New System.Drawing.Point(8, 24)
        Me.chkB.Name = "chkB"
        Me.chkB.Size = New System.Drawing.Size(48, 24)
        Me.chkB.TabIndex = 0
        Me.chkB.Text = "B"
        '
        'gbIndennita_Art44
        '
        Me.gbIndennita_Art44.Controls.Add(Me.chkArt44_Co12b)
        Me.gbIndennita_Art44.Controls.Add(Me.chkArt44_Co12a)
        Me.gbIndennita_Art44.Controls.Add(Me.chkArt44_Co11)
        Me.gbIndennita_Art44.Controls.Add(Me.chkArt44_Co8)
        Me.gbIndennita_Art44.Controls.Add(Me.chkArt44_Co7)
        Me.gbIndennita_Art44.Controls.Add(Me.chkArt44_Co6c)
        Me.gbIndennita_Art44.Controls.Add(Me.chkArt44_Co6ab)
        Me.gbIndennita_Art44.Controls.Add(Me.chkArt44_Co5)
        Me.gbIndennita_Art44.Controls.Add(Me.chkArt44_Co4)
        Me.gbIndennita_Art44.Controls.Add(Me.chkArt44_Co3)
        Me.gbIndennita_Art44.ForeColor = System.Drawing.Color.Maroon
    End Sub

End Class
