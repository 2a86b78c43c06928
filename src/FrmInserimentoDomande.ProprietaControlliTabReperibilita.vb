Imports System.Math
Partial Public Class FrmInserimentoDomande
	Inherits System.Windows.Forms.Form

#Region " Codice généré par le Concepteur Windows Form "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        'editTotaleOre4
        '
        Me.editTotaleOre4.Enabled = False
        Me.editTotaleOre4.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editTotaleOre4.Location = New System.Drawing.Point(304, 136)
        Me.editTotaleOre4.Name = "editTotaleOre4"
        Me.editTotaleOre4.Size = New System.Drawing.Size(40, 20)
        Me.editTotaleOre4.TabIndex = 27
        Me.editTotaleOre4.Tag = Nothing
        Me.editTotaleOre4.TextDetached = True
        '
        'editAlleOre4
        '
        Me.editAlleOre4.CustomFormat = "HH:mm"
        Me.editAlleOre4.DataType = GetType(System.DateTime)
        Me.editAlleOre4.Enabled = False
        Me.editAlleOre4.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editAlleOre4.Location = New System.Drawing.Point(256, 136)
        Me.editAlleOre4.Name = "editAlleOre4"
        Me.editAlleOre4.Size = New System.Drawing.Size(40, 20)
        Me.editAlleOre4.TabIndex = 26
        Me.editAlleOre4.Tag = Nothing
        Me.editAlleOre4.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'editDalleOre4
        '
        Me.editDalleOre4.CustomFormat = "HH:mm"
        Me.editDalleOre4.DataType = GetType(System.DateTime)
        Me.editDalleOre4.Enabled = False
        Me.editDalleOre4.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editDalleOre4.Location = New System.Drawing.Point(208, 136)
        Me.editDalleOre4.Name = "editDalleOre4"
        Me.editDalleOre4.Size = New System.Drawing.Size(40, 20)
        Me.editDalleOre4.TabIndex = 25
        Me.editDalleOre4.Tag = Nothing
        Me.editDalleOre4.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'lblRep4
        '
        Me.lblRep4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblRep4.Location = New System.Drawing.Point(8, 136)
        Me.lblRep4.Name = "lblRep4"
        Me.lblRep4.Size = New System.Drawing.Size(24, 23)
        Me.lblRep4.TabIndex = 23
        Me.lblRep4.Text = "4."
        '
        'dtpGiorno4
        '
        Me.dtpGiorno4.CustomFormat = "dddd dd/MM/yyyy"
        Me.dtpGiorno4.Enabled = False
        Me.dtpGiorno4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpGiorno4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpGiorno4.Location = New System.Drawing.Point(56, 136)
        Me.dtpGiorno4.Name = "dtpGiorno4"
        Me.dtpGiorno4.Size = New System.Drawing.Size(144, 20)
        Me.dtpGiorno4.TabIndex = 24
        Me.dtpGiorno4.Value = New Date(2004, 3, 6, 0, 0, 0, 0)
        '
        'editTotaleOre3
        '
        Me.editTotaleOre3.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editTotaleOre3.CustomFormat = "HH:mm"
        Me.editTotaleOre3.DataType = GetType(System.DateTime)
        Me.editTotaleOre3.Enabled = False
        Me.editTotaleOre3.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editTotaleOre3.Location = New System.Drawing.Point(304, 104)
        Me.editTotaleOre3.Name = "editTotaleOre3"
        Me.editTotaleOre3.Size = New System.Drawing.Size(40, 20)
        Me.editTotaleOre3.TabIndex = 22
        Me.editTotaleOre3.Tag = Nothing
        Me.editTotaleOre3.TextDetached = True
        '
        'editAlleOre3
        '
        Me.editAlleOre3.CustomFormat = "HH:mm"
        Me.editAlleOre3.DataType = GetType(System.DateTime)
        Me.editAlleOre3.Enabled = False
        Me.editAlleOre3.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editAlleOre3.Location = New System.Drawing.Point(256, 104)
        Me.editAlleOre3.Name = "editAlleOre3"
        Me.editAlleOre3.Size = New System.Drawing.Size(40, 20)
        Me.editAlleOre3.TabIndex = 21
        Me.editAlleOre3.Tag = Nothing
        Me.editAlleOre3.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'editDalleOre3
        '
        Me.editDalleOre3.CustomFormat = "HH:mm"
        Me.editDalleOre3.DataType = GetType(System.DateTime)
        Me.editDalleOre3.Enabled = False
        Me.editDalleOre3.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editDalleOre3.Location = New System.Drawing.Point(208, 104)
        Me.editDalleOre3.Name = "editDalleOre3"
        Me.editDalleOre3.Size = New System.Drawing.Size(40, 20)
        Me.editDalleOre3.TabIndex = 20
        Me.editDalleOre3.Tag = Nothing
        Me.editDalleOre3.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'lblRep3
        '
        Me.lblRep3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblRep3.Location = New System.Drawing.Point(8, 104)
        Me.lblRep3.Name = "lblRep3"
        Me.lblRep3.Size = New System.Drawing.Size(24, 23)
        Me.lblRep3.TabIndex = 18
        Me.lblRep3.Text = "3."
        '
        'dtpGiorno3
        '
        Me.dtpGiorno3.CustomFormat = "dddd dd/MM/yyyy"
        Me.dtpGiorno3.Enabled = False
        Me.dtpGiorno3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpGiorno3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpGiorno3.Location = New System.Drawing.Point(56, 104)
        Me.dtpGiorno3.Name = "dtpGiorno3"
        Me.dtpGiorno3.Size = New System.Drawing.Size(144, 20)
        Me.dtpGiorno3.TabIndex = 19
        Me.dtpGiorno3.Value = New Date(2004, 3, 6, 0, 0, 0, 0)
        '
        'editTotaleOre2
        '
        Me.editTotaleOre2.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editTotaleOre2.CustomFormat = "HH:mm"
        Me.editTotaleOre2.DataType = GetType(System.DateTime)
        Me.editTotaleOre2.Enabled = False
        Me.editTotaleOre2.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editTotaleOre2.Location = New System.Drawing.Point(304, 72)
        Me.editTotaleOre2.Name = "editTotaleOre2"
        Me.editTotaleOre2.Size = New System.Drawing.Size(40, 20)
        Me.editTotaleOre2.TabIndex = 17
        Me.editTotaleOre2.Tag = Nothing
        Me.editTotaleOre2.TextDetached = True
        '
        'editAlleOre2
        '
        Me.editAlleOre2.CustomFormat = "HH:mm"
        Me.editAlleOre2.DataType = GetType(System.DateTime)
        Me.editAlleOre2.Enabled = False
        Me.editAlleOre2.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editAlleOre2.Location = New System.Drawing.Point(256, 72)
        Me.editAlleOre2.Name = "editAlleOre2"
        Me.editAlleOre2.Size = New System.Drawing.Size(40, 20)
        Me.editAlleOre2.TabIndex = 16
        Me.editAlleOre2.Tag = Nothing
        Me.editAlleOre2.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'editDalleOre2
        '
        Me.editDalleOre2.CustomFormat = "HH:mm"
        Me.editDalleOre2.DataType = GetType(System.DateTime)
        Me.editDalleOre2.Enabled = False
        Me.editDalleOre2.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editDalleOre2.Location = New System.Drawing.Point(208, 72)
        Me.editDalleOre2.Name = "editDalleOre2"
        Me.editDalleOre2.Size = New System.Drawing.Size(40, 20)
        Me.editDalleOre2.TabIndex = 15
        Me.editDalleOre2.Tag = Nothing
        Me.editDalleOre2.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'lblRep2
        '
        Me.lblRep2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblRep2.Location = New System.Drawing.Point(8, 72)
        Me.lblRep2.Name = "lblRep2"
        Me.lblRep2.Size = New System.Drawing.Size(24, 23)
        Me.lblRep2.TabIndex = 13
        Me.lblRep2.Text = "2."
        '
        'dtpGiorno2
        '
        Me.dtpGiorno2.CustomFormat = "dddd dd/MM/yyyy"
        Me.dtpGiorno2.Enabled = False
        Me.dtpGiorno2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpGiorno2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpGiorno2.Location = New System.Drawing.Point(56, 72)
        Me.dtpGiorno2.Name = "dtpGiorno2"
        Me.dtpGiorno2.Size = New System.Drawing.Size(144, 20)
        Me.dtpGiorno2.TabIndex = 14
        Me.dtpGiorno2.Value = New Date(2004, 3, 6, 0, 0, 0, 0)
        '
        'lblTotale1
        '
        Me.lblTotale1.ForeColor = System.Drawing.Color.Maroon
        Me.lblTotale1.Location = New System.Drawing.Point(304, 16)
        Me.lblTotale1.Name = "lblTotale1"
        Me.lblTotale1.Size = New System.Drawing.Size(40, 23)
        Me.lblTotale1.TabIndex = 3
        Me.lblTotale1.Text = "Totale"
        Me.lblTotale1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAlle1
        '
        Me.lblAlle1.ForeColor = System.Drawing.Color.Maroon
        Me.lblAlle1.Location = New System.Drawing.Point(256, 16)
        Me.lblAlle1.Name = "lblAlle1"
        Me.lblAlle1.Size = New System.Drawing.Size(40, 23)
        Me.lblAlle1.TabIndex = 2
        Me.lblAlle1.Text = "Alle"
        Me.lblAlle1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDalle1
        '
        Me.lblDalle1.ForeColor = System.Drawing.Color.Maroon
        Me.lblDalle1.Location = New System.Drawing.Point(208, 16)
        Me.lblDalle1.Name = "lblDalle1"
        Me.lblDalle1.Size = New System.Drawing.Size(40, 23)
        Me.lblDalle1.TabIndex = 1
        Me.lblDalle1.Text = "Dalle"
        Me.lblDalle1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblGiorno1
        '
        Me.lblGiorno1.ForeColor = System.Drawing.Color.Maroon
        Me.lblGiorno1.Location = New System.Drawing.Point(56, 16)
        Me.lblGiorno1.Name = "lblGiorno1"
        Me.lblGiorno1.Size = New System.Drawing.Size(144, 23)
        Me.lblGiorno1.TabIndex = 0
        Me.lblGiorno1.Text = "Giorno"
        Me.lblGiorno1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'editTotaleOre1
        '
        Me.editTotaleOre1.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editTotaleOre1.CustomFormat = "HH:mm"
        Me.editTotaleOre1.DataType = GetType(System.DateTime)
        Me.editTotaleOre1.Enabled = False
        Me.editTotaleOre1.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editTotaleOre1.Location = New System.Drawing.Point(304, 40)
        Me.editTotaleOre1.Name = "editTotaleOre1"
        Me.editTotaleOre1.Size = New System.Drawing.Size(40, 20)
        Me.editTotaleOre1.TabIndex = 12
        Me.editTotaleOre1.Tag = Nothing
        Me.editTotaleOre1.TextDetached = True
        '
        'editAlleOre1
        '
        Me.editAlleOre1.CustomFormat = "HH:mm"
        Me.editAlleOre1.DataType = GetType(System.DateTime)
        Me.editAlleOre1.Enabled = False
        Me.editAlleOre1.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editAlleOre1.Location = New System.Drawing.Point(256, 40)
        Me.editAlleOre1.Name = "editAlleOre1"
        Me.editAlleOre1.Size = New System.Drawing.Size(40, 20)
        Me.editAlleOre1.TabIndex = 11
        Me.editAlleOre1.Tag = Nothing
        Me.editAlleOre1.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'editDalleOre1
        '
        Me.editDalleOre1.AllowDbNull = False
        Me.editDalleOre1.CustomFormat = "HH:mm"
        Me.editDalleOre1.DataType = GetType(System.DateTime)
        Me.editDalleOre1.Enabled = False
        Me.editDalleOre1.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editDalleOre1.Location = New System.Drawing.Point(208, 40)
        Me.editDalleOre1.Name = "editDalleOre1"
        Me.editDalleOre1.Size = New System.Drawing.Size(40, 20)
        Me.editDalleOre1.TabIndex = 10
        Me.editDalleOre1.Tag = Nothing
        Me.editDalleOre1.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'lblRep1
        '
        Me.lblRep1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblRep1.Location = New System.Drawing.Point(8, 40)
        Me.lblRep1.Name = "lblRep1"
        Me.lblRep1.Size = New System.Drawing.Size(24, 23)
        Me.lblRep1.TabIndex = 8
        Me.lblRep1.Text = "1."
        '
        'dtpGiorno1
        '
        Me.dtpGiorno1.CustomFormat = "dddd dd/MM/yyyy"
        Me.dtpGiorno1.Enabled = False
        Me.dtpGiorno1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpGiorno1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpGiorno1.Location = New System.Drawing.Point(56, 40)
        Me.dtpGiorno1.Name = "dtpGiorno1"
        Me.dtpGiorno1.Size = New System.Drawing.Size(144, 20)
        Me.dtpGiorno1.TabIndex = 9
        Me.dtpGiorno1.Value = New Date(2004, 3, 6, 0, 0, 0, 0)
        '
        'TabAutocertificazione
        '
        Me.TabAutocertificazione.Controls.Add(Me.nudTotOreAutocertificate1)
        Me.TabAutocertificazione.Controls.Add(Me.dtpMeseAnno1)
        Me.TabAutocertificazione.Controls.Add(Me.chkAutocertificazione1)
        Me.TabAutocertificazione.Controls.Add(Me.lblTotOre_Autocertificazione)
        Me.TabAutocertificazione.Controls.Add(Me.lblMeseAnno_Autocertificazione)
        Me.TabAutocertificazione.Controls.Add(Me.lblAutocerticazione1)
        Me.TabAutocertificazione.Location = New System.Drawing.Point(4, 22)
        Me.TabAutocertificazione.Name = "TabAutocertificazione"
        Me.TabAutocertificazione.Size = New System.Drawing.Size(728, 174)
        Me.TabAutocertificazione.TabIndex = 2
        Me.TabAutocertificazione.Text = "Autocertificazione"
        '
        'nudTotOreAutocertificate1
        '
        Me.nudTotOreAutocertificate1.Enabled = False
        Me.nudTotOreAutocertificate1.Location = New System.Drawing.Point(184, 32)
        Me.nudTotOreAutocertificate1.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.nudTotOreAutocertificate1.Name = "nudTotOreAutocertificate1"
        Me.nudTotOreAutocertificate1.Size = New System.Drawing.Size(40, 20)
        Me.nudTotOreAutocertificate1.TabIndex = 5
        Me.nudTotOreAutocertificate1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtpMeseAnno1
        '
        Me.dtpMeseAnno1.CustomFormat = "MMMM yyyy"
        Me.dtpMeseAnno1.Enabled = False
        Me.dtpMeseAnno1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpMeseAnno1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpMeseAnno1.Location = New System.Drawing.Point(56, 32)
        Me.dtpMeseAnno1.Name = "dtpMeseAnno1"
        Me.dtpMeseAnno1.Size = New System.Drawing.Size(120, 20)
        Me.dtpMeseAnno1.TabIndex = 4
        Me.dtpMeseAnno1.Value = New Date(2004, 3, 6, 0, 0, 0, 0)
        '
        'chkAutocertificazione1
        '
        Me.chkAutocertificazione1.Location = New System.Drawing.Point(32, 32)
        Me.chkAutocertificazione1.Name = "chkAutocertificazione1"
        Me.chkAutocertificazione1.Size = New System.Drawing.Size(24, 24)
        Me.chkAutocertificazione1.TabIndex = 3
        '
        'lblTotOre_Autocertificazione
        '
        Me.lblTotOre_Autocertificazione.ForeColor = System.Drawing.Color.Maroon
        Me.lblTotOre_Autocertificazione.Location = New System.Drawing.Point(184, 8)
        Me.lblTotOre_Autocertificazione.Name = "lblTotOre_Autocertificazione"
        Me.lblTotOre_Autocertificazione.Size = New System.Drawing.Size(40, 23)
        Me.lblTotOre_Autocertificazione.TabIndex = 1
        Me.lblTotOre_Autocertificazione.Text = "Tot.ore"
        Me.lblTotOre_Autocertificazione.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblMeseAnno_Autocertificazione
        '
        Me.lblMeseAnno_Autocertificazione.ForeColor = System.Drawing.Color.Maroon
        Me.lblMeseAnno_Autocertificazione.Location = New System.Drawing.Point(56, 8)
        Me.lblMeseAnno_Autocertificazione.Name = "lblMeseAnno_Autocertificazione"
        Me.lblMeseAnno_Autocertificazione.Size = New System.Drawing.Size(120, 23)
        Me.lblMeseAnno_Autocertificazione.TabIndex = 0
        Me.lblMeseAnno_Autocertificazione.Text = "Mese / Anno"
        Me.lblMeseAnno_Autocertificazione.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAutocerticazione1
        '
        Me.lblAutocerticazione1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAutocerticazione1.Location = New System.Drawing.Point(8, 32)
        Me.lblAutocerticazione1.Name = "lblAutocerticazione1"
        Me.lblAutocerticazione1.Size = New System.Drawing.Size(24, 23)
        Me.lblAutocerticazione1.TabIndex = 2
        Me.lblAutocerticazione1.Text = "1."
        '
        'lblDipendente
        '
        Me.lblDipendente.Location = New System.Drawing.Point(8, 16)
        Me.lblDipendente.Name = "lblDipendente"
        Me.lblDipendente.Size = New System.Drawing.Size(80, 23)
        Me.lblDipendente.TabIndex = 0
        Me.lblDipendente.Text = "Dipendente"
        '
        'editIDDipendente
        '
        Me.editIDDipendente.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.editIDDipendente.Enabled = False
        Me.editIDDipendente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editIDDipendente.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editIDDipendente.Location = New System.Drawing.Point(88, 16)
        Me.editIDDipendente.Name = "editIDDipendente"
        Me.editIDDipendente.Size = New System.Drawing.Size(64, 20)
        Me.editIDDipendente.TabIndex = 1
        Me.editIDDipendente.Text = ""
        Me.editIDDipendente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editDatiDipendente
        '
        Me.editDatiDipendente.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.editDatiDipendente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editDatiDipendente.ForeColor = System.Drawing.Color.Blue
        Me.editDatiDipendente.Location = New System.Drawing.Point(160, 16)
        Me.editDatiDipendente.Name = "editDatiDipendente"
        Me.editDatiDipendente.ReadOnly = True
        Me.editDatiDipendente.Size = New System.Drawing.Size(544, 20)
        Me.editDatiDipendente.TabIndex = 2
        Me.editDatiDipendente.Text = ""
        '
        'btnSelezionaDipendente
        '
        Me.btnSelezionaDipendente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelezionaDipendente.Location = New System.Drawing.Point(712, 16)
        Me.btnSelezionaDipendente.Name = "btnSelezionaDipendente"
        Me.btnSelezionaDipendente.Size = New System.Drawing.Size(32, 23)
        Me.btnSelezionaDipendente.TabIndex = 3
        Me.btnSelezionaDipendente.Text = "..."
        '
        'dsD_FiltraggioOrario
        '
        Me.dsD_FiltraggioOrario.DataSetName = "dsD_FiltraggioOrario"
        Me.dsD_FiltraggioOrario.Locale = New System.Globalization.CultureInfo("it-IT")
        '
        'daD_FiltraggioOrario
        '
        Me.daD_FiltraggioOrario.SelectCommand = Me.OleDbSelectCommand4
        Me.daD_FiltraggioOrario.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_FiltraggioOrario", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("F1_ApplicaMansione", "F1_ApplicaMansione"), New System.Data.Common.DataColumnMapping("F1_ApplicaTurno", "F1_ApplicaTurno"), New System.Data.Common.DataColumnMapping("F1_Entrata1", "F1_Entrata1"), New System.Data.Common.DataColumnMapping("F1_Entrata2", "F1_Entrata2"), New System.Data.Common.DataColumnMapping("F1_EntrataAuto", "F1_EntrataAuto"), New System.Data.Common.DataColumnMapping("F1_EntrataFiltrata", "F1_EntrataFiltrata"), New System.Data.Common.DataColumnMapping("F1_Totale1", "F1_Totale1"), New System.Data.Common.DataColumnMapping("F1_Totale2", "F1_Totale2"), New System.Data.Common.DataColumnMapping("F1_TotaleFiltrato", "F1_TotaleFiltrato"), New System.Data.Common.DataColumnMapping("F1_Uscita1", "F1_Uscita1"), New System.Data.Common.DataColumnMapping("F1_Uscita2", "F1_Uscita2"), New System.Data.Common.DataColumnMapping("F1_UscitaAuto", "F1_UscitaAuto"), New System.Data.Common.DataColumnMapping("F1_UscitaFiltrata", "F1_UscitaFiltrata"), New System.Data.Common.DataColumnMapping("F2_ApplicaMansione", "F2_ApplicaMansione"), New System.Data.Common.DataColumnMapping("F2_ApplicaTurno", "F2_ApplicaTurno"), New System.Data.Common.DataColumnMapping("F2_Entrata1", "F2_Entrata1"), New System.Data.Common.DataColumnMapping("F2_Entrata2", "F2_Entrata2"), New System.Data.Common.DataColumnMapping("F2_EntrataAuto", "F2_EntrataAuto"), New System.Data.Common.DataColumnMapping("F2_EntrataFiltrata", "F2_EntrataFiltrata"), New System.Data.Common.DataColumnMapping("F2_Totale1", "F2_Totale1"), New System.Data.Common.DataColumnMapping("F2_Totale2", "F2_Totale2"), New System.Data.Common.DataColumnMapping("F2_TotaleFiltrato", "F2_TotaleFiltrato"), New System.Data.Common.DataColumnMapping("F2_Uscita1", "F2_Uscita1"), New System.Data.Common.DataColumnMapping("F2_Uscita2", "F2_Uscita2"), New System.Data.Common.DataColumnMapping("F2_UscitaAuto", "F2_UscitaAuto"), New System.Data.Common.DataColumnMapping("F2_UscitaFiltrata", "F2_UscitaFiltrata"), New System.Data.Common.DataColumnMapping("F3_ApplicaMansione", "F3_ApplicaMansione"), New System.Data.Common.DataColumnMapping("F3_ApplicaTurno", "F3_ApplicaTurno"), New System.Data.Common.DataColumnMapping("F3_Entrata1", "F3_Entrata1"), New System.Data.Common.DataColumnMapping("F3_Entrata2", "F3_Entrata2"), New System.Data.Common.DataColumnMapping("F3_EntrataAuto", "F3_EntrataAuto"), New System.Data.Common.DataColumnMapping("F3_EntrataFiltrata", "F3_EntrataFiltrata"), New System.Data.Common.DataColumnMapping("F3_Totale1", "F3_Totale1"), New System.Data.Common.DataColumnMapping("F3_Totale2", "F3_Totale2"), New System.Data.Common.DataColumnMapping("F3_TotaleFiltrato", "F3_TotaleFiltrato"), New System.Data.Common.DataColumnMapping("F3_Uscita1", "F3_Uscita1"), New System.Data.Common.DataColumnMapping("F3_Uscita2", "F3_Uscita2"), New System.Data.Common.DataColumnMapping("F3_UscitaAuto", "F3_UscitaAuto"), New System.Data.Common.DataColumnMapping("F3_UscitaFiltrata", "F3_UscitaFiltrata"), New System.Data.Common.DataColumnMapping("F4_ApplicaMansione", "F4_ApplicaMansione"), New System.Data.Common.DataColumnMapping("F4_ApplicaTurno", "F4_ApplicaTurno"), New System.Data.Common.DataColumnMapping("F4_Entrata1", "F4_Entrata1"), New System.Data.Common.DataColumnMapping("F4_Entrata2", "F4_Entrata2"), New System.Data.Common.DataColumnMapping("F4_EntrataAuto", "F4_EntrataAuto"), New System.Data.Common.DataColumnMapping("F4_EntrataFiltrata", "F4_EntrataFiltrata"), New System.Data.Common.DataColumnMapping("F4_Totale1", "F4_Totale1"), New System.Data.Common.DataColumnMapping("F4_Totale2", "F4_Totale2"), New System.Data.Common.DataColumnMapping("F4_TotaleFiltrato", "F4_TotaleFiltrato"), New System.Data.Common.DataColumnMapping("F4_Uscita1", "F4_Uscita1"), New System.Data.Common.DataColumnMapping("F4_Uscita2", "F4_Uscita2"), New System.Data.Common.DataColumnMapping("F4_UscitaAuto", "F4_UscitaAuto"), New System.Data.Common.DataColumnMapping("F4_UscitaFiltrata", "F4_UscitaFiltrata"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDDipendente", "IDDipendente"), New System.Data.Common.DataColumnMapping("IDSchemaLavoro", "IDSchemaLavoro")})})
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT F1_ApplicaMansione, F1_ApplicaTurno, F1_Entrata1, F1_Entrata2, F1_Entrat" & _
            "aAuto, F1_EntrataFiltrata, F1_Totale1, F1_Totale2, F1_TotaleFiltrato, F1_Uscita1" & _
            ", F1_Uscita2, F1_UscitaAuto, F1_UscitaFiltrata, F2_ApplicaMansione, F2_ApplicaTu" & _
            "rno, F2_Entrata1, F2_Entrata2, F2_EntrataAuto, F2_EntrataFiltrata, F2_Totale1, F" & _
            "2_Totale2, F2_TotaleFiltrato, F2_Uscita1, F2_Uscita2, F2_UscitaAuto, F2_UscitaFi" & _
            "ltrata, F3_ApplicaMansione, F3_ApplicaTurno, F3_Entrata1, F3_Entrata2, F3_Entrat" & _
            "aAuto, F3_EntrataFiltrata, F3_Totale1, F3_Totale2, F3_TotaleFiltrato, F3_Uscita1" & _
            ", F3_Uscita2, F3_UscitaAuto, F3_UscitaFiltrata, F4_ApplicaMansione, F4_ApplicaTu" & _
            "rno, F4_Entrata1, F4_Entrata2, F4_EntrataAuto, F4_EntrataFiltrata, F4_Totale1, F" & _
            "4_Totale2, F4_TotaleFiltrato, F4_Uscita1, F4_Uscita2, F4_UscitaAuto, F4_UscitaFi" & _
            "ltrata, ID, IDDipendente, IDSchemaLavoro FROM D_FiltraggioOrario WHERE (IDDipend" & _
            "ente = ?)"
        Me.OleDbSelectCommand4.Connection = Me.dcDBOverTime
        Me.OleDbSelectCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        '
        'dsD_Cartellino
        '
        Me.dsD_Cartellino.DataSetName = "dsD_Cartellino"
        Me.dsD_Cartellino.Locale = New System.Globalization.CultureInfo("it-IT")
        '
        'daD_Cartellino
        '
        Me.daD_Cartellino.DeleteCommand = Me.OleDbDeleteCommand2
        Me.daD_Cartellino.InsertCommand = Me.OleDbInsertCommand2
        Me.daD_Cartellino.SelectCommand = Me.OleDbSelectCommand5
        Me.daD_Cartellino.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_Cartellino", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Automatico", "Automatico"), New System.Data.Common.DataColumnMapping("Data", "Data"), New System.Data.Common.DataColumnMapping("Guardia_Alle", "Guardia_Alle"), New System.Data.Common.DataColumnMapping("Guardia_Dalle", "Guardia_Dalle"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDAssenza1", "IDAssenza1"), New System.Data.Common.DataColumnMapping("IDDipendente", "IDDipendente"), New System.Data.Common.DataColumnMapping("IDMansione1", "IDMansione1"), New System.Data.Common.DataColumnMapping("IDPermesso", "IDPermesso"), New System.Data.Common.DataColumnMapping("IDSchemaLavoro", "IDSchemaLavoro"), New System.Data.Common.DataColumnMapping("Ind_Altre", "Ind_Altre"), New System.Data.Common.DataColumnMapping("Ind_Altre1", "Ind_Altre1"), New System.Data.Common.DataColumnMapping("Ind_Art44", "Ind_Art44"), New System.Data.Common.DataColumnMapping("Ind_SalAcc", "Ind_SalAcc"), New System.Data.Common.DataColumnMapping("Note", "Note"), New System.Data.Common.DataColumnMapping("Permesso_Alle", "Permesso_Alle"), New System.Data.Common.DataColumnMapping("Permesso_Dalle", "Permesso_Dalle"), New System.Data.Common.DataColumnMapping("RecuperoMP_Alle", "RecuperoMP_Alle"), New System.Data.Common.DataColumnMapping("RecuperoMP_Dalle", "RecuperoMP_Dalle"), New System.Data.Common.DataColumnMapping("Rep_Alle", "Rep_Alle"), New System.Data.Common.DataColumnMapping("Rep_Dalle", "Rep_Dalle"), New System.Data.Common.DataColumnMapping("StrFen_G", "StrFen_G"), New System.Data.Common.DataColumnMapping("StrFen_I", "StrFen_I"), New System.Data.Common.DataColumnMapping("StrFen_R", "StrFen_R"), New System.Data.Common.DataColumnMapping("StrFer_G", "StrFer_G"), New System.Data.Common.DataColumnMapping("StrFer_I", "StrFer_I"), New System.Data.Common.DataColumnMapping("StrFer_R", "StrFer_R"), New System.Data.Common.DataColumnMapping("StrFoN_G", "StrFoN_G"), New System.Data.Common.DataColumnMapping("StrFoN_I", "StrFoN_I"), New System.Data.Common.DataColumnMapping("StrFoN_R", "StrFoN_R"), New System.Data.Common.DataColumnMapping("TotOreDaDareDSE", "TotOreDaDareDSE"), New System.Data.Common.DataColumnMapping("TotOreDaDareDSR", "TotOreDaDareDSR"), New System.Data.Common.DataColumnMapping("TotOreDaDarePDR", "TotOreDaDarePDR"), New System.Data.Common.DataColumnMapping("TotOreDovute", "TotOreDovute"), New System.Data.Common.DataColumnMapping("TotOreEffettuate", "TotOreEffettuate"), New System.Data.Common.DataColumnMapping("TotOrePausaPranzo", "TotOrePausaPranzo"), New System.Data.Common.DataColumnMapping("TotOrePermessoNDR", "TotOrePermessoNDR"), New System.Data.Common.DataColumnMapping("TotOreRecuperoMAT", "TotOreRecuperoMAT"), New System.Data.Common.DataColumnMapping("TotOreRecuperoMP", "TotOreRecuperoMP"), New System.Data.Common.DataColumnMapping("TotOreRecuperoMP_CNG", "TotOreRecuperoMP_CNG"), New System.Data.Common.DataColumnMapping("TotOreServizio", "TotOreServizio"), New System.Data.Common.DataColumnMapping("Turno", "Turno")})})
        Me.daD_Cartellino.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM D_Cartellino WHERE (ID = ?) AND (Automatico = ?) AND (Data = ? OR ? " & _
            "IS NULL AND Data IS NULL) AND (Guardia_Alle = ? OR ? IS NULL AND Guardia_Alle I" & _
            "S NULL) AND (Guardia_Dalle = ? OR ? IS NULL AND Guardia_Dalle IS NULL) AND (IDA" & _
            "ssenza1 = ? OR ? IS NULL AND IDAssenza1 IS NULL) AND (IDDipendente = ? OR ? IS " & _
            "NULL AND IDDipendente IS NULL) AND (IDMansione1 = ? OR ? IS NULL AND IDMansione" & _
            "1 IS NULL) AND (IDPermesso = ? OR ? IS NULL AND IDPermesso IS NULL) AND (IDSchem" & _
            "aLavoro = ? OR ? IS NULL AND IDSchemaLavoro IS NULL) AND (Ind_Altre = ? OR ? IS " & _
            "NULL AND Ind_Altre IS NULL) AND (Ind_Altre1 = ? OR ? IS NULL AND Ind_Altre1 IS N" & _
            "ULL) AND (Ind_Art44 = ? OR ? IS NULL AND Ind_Art44 IS NULL) AND (Ind_SalAcc = ? " & _
            "OR ? IS NULL AND Ind_SalAcc IS NULL) AND ([Note] = ? OR ? IS NULL AND [Note] IS " & _
            "NULL) AND (Permesso_Alle = ? OR ? IS NULL AND Permesso_Alle IS NULL) AND (Permes" & _
            "so_Dalle = ? OR ? IS NULL AND Permesso_Dalle IS NULL) AND (RecuperoMP_Alle = ? O" & _
            "R ? IS NULL AND RecuperoMP_Alle IS NULL) AND (RecuperoMP_Dalle = ? OR ? IS NULL " & _
            "AND RecuperoMP_Dalle IS NULL) AND (Rep_Alle = ? OR ? IS NULL AND Rep_Alle IS NUL" & _
            "L) AND (Rep_Dalle = ? OR ? IS NULL AND Rep_Dalle IS NULL) AND (StrFen_G = ? OR ?" & _
            " IS NULL AND StrFen_G IS NULL) AND (StrFen_I = ? OR ? IS NULL AND StrFen_I IS NU" & _
            "LL) AND (StrFen_R = ? OR ? IS NULL AND StrFen_R IS NULL) AND (StrFer_G = ? OR ? " & _
            "IS NULL AND StrFer_G IS NULL) AND (StrFer_I = ? OR ? IS NULL AND StrFer_I IS NUL" & _
            "L) AND (StrFer_R = ? OR ? IS NULL AND StrFer_R IS NULL) AND (StrFoN_G = ? OR ? I" & _
            "S NULL AND StrFoN_G IS NULL) AND (StrFoN_I = ? OR ? IS NULL AND StrFoN_I IS NULL" & _
            ") AND (StrFoN_R = ? OR ? IS NULL AND StrFoN_R IS NULL) AND (TotOreDaDareDSE = ? " & _
            "OR ? IS NULL AND TotOreDaDareDSE IS NULL) AND (TotOreDaDareDSR = ? OR ? IS NULL " & _
            "AND TotOreDaDareDSR IS NULL) AND (TotOreDaDarePDR = ? OR ? IS NULL AND TotOreDaD" & _
            "arePDR IS NULL) AND (TotOreDovute = ? OR ? IS NULL AND TotOreDovute IS NULL) AND" & _
            " (TotOreEffettuate = ? OR ? IS NULL AND TotOreEffettuate IS NULL) AND (TotOrePau" & _
            "saPranzo = ? OR ? IS NULL AND TotOrePausaPranzo IS NULL) AND (TotOrePermessoNDR " & _
            "= ? OR ? IS NULL AND TotOrePermessoNDR IS NULL) AND (TotOreRecuperoMAT = ? OR ? " & _
            "IS NULL AND TotOreRecuperoMAT IS NULL) AND (TotOreRecuperoMP = ? OR ? IS NULL AN" & _
            "D TotOreRecuperoMP IS NULL) AND (TotOreRecuperoMP_CNG = ? OR ? IS NULL AND TotOr" & _
            "eRecuperoMP_CNG IS NULL) AND (TotOreServizio = ? OR ? IS NULL AND TotOreServizio" & _
            " IS NULL) AND (Turno = ? OR ? IS NULL AND Turno IS NULL)"
        Me.OleDbDeleteCommand2.Connection = Me.dcDBOverTime
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Automatico", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Automatico", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Data", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Data", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Data1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Data", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Guardia_Alle", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Guardia_Alle", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Guardia_Alle1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Guardia_Alle", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Guardia_Dalle", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Guardia_Dalle", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Guardia_Dalle1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Guardia_Dalle", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDAssenza1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDAssenza1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDAssenza11", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDAssenza1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDDipendente", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDDipendente1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDDipendente", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDMansione1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDMansione1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDMansione11", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDMansione1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDPermesso", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDPermesso", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDPermesso1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDPermesso", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDSchemaLavoro", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDSchemaLavoro", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDSchemaLavoro1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDSchemaLavoro", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Ind_Altre", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Ind_Altre", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Ind_Altre1", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Ind_Altre", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Ind_Altre11", System.Data.OleDb.OleDbType.VarWChar, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Ind_Altre1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Ind_Altre12", System.Data.OleDb.OleDbType.VarWChar, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Ind_Altre1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Ind_Art44", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Ind_Art44", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Ind_Art441", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Ind_Art44", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Ind_SalAcc", System.Data.OleDb.OleDbType.VarWChar, 9, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Ind_SalAcc", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Ind_SalAcc1", System.Data.OleDb.OleDbType.VarWChar, 9, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Ind_SalAcc", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Note", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Note", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Note1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Note", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Permesso_Alle", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Permesso_Alle", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Permesso_Alle1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Permesso_Alle", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Permesso_Dalle", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Permesso_Dalle", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Permesso_Dalle1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Permesso_Dalle", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_RecuperoMP_Alle", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RecuperoMP_Alle", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_RecuperoMP_Alle1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RecuperoMP_Alle", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_RecuperoMP_Dalle", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RecuperoMP_Dalle", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_RecuperoMP_Dalle1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RecuperoMP_Dalle", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Rep_Alle", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Rep_Alle", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Rep_Alle1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Rep_Alle", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Rep_Dalle", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Rep_Dalle", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Rep_Dalle1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Rep_Dalle", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFen_G", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFen_G", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFen_G1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFen_G", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFen_I", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFen_I", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFen_I1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFen_I", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFen_R", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFen_R", System.Data.DataRowVersion.Original, Nothing))
    End Sub

#End Region


End Class
