Partial Public Class FrmInserimentoDomande
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Me.TabFirmeDimenticate.Controls.Add(Me.chkFD_6)
        Me.TabFirmeDimenticate.Controls.Add(Me.chkFD_5)
        Me.TabFirmeDimenticate.Controls.Add(Me.chkFD_4)
        Me.TabFirmeDimenticate.Controls.Add(Me.chkFD_3)
        Me.TabFirmeDimenticate.Controls.Add(Me.chkFD_2)
        Me.TabFirmeDimenticate.Controls.Add(Me.chkFD_1)
        Me.TabFirmeDimenticate.Controls.Add(Me.lblVerso2_FD)
        Me.TabFirmeDimenticate.Controls.Add(Me.lblOrarioFiltrato2_FD)
        Me.TabFirmeDimenticate.Controls.Add(Me.lblOrario2_FD)
        Me.TabFirmeDimenticate.Controls.Add(Me.lblGiorno2_FD)
        Me.TabFirmeDimenticate.Controls.Add(Me.editOrarioFiltratoFD_8)
        Me.TabFirmeDimenticate.Controls.Add(Me.editOrarioFD_8)
        Me.TabFirmeDimenticate.Controls.Add(Me.lblFD_8)
        Me.TabFirmeDimenticate.Controls.Add(Me.dtpGiornoFD_8)
        Me.TabFirmeDimenticate.Controls.Add(Me.editOrarioFiltratoFD_7)
        Me.TabFirmeDimenticate.Controls.Add(Me.editOrarioFD_7)
        Me.TabFirmeDimenticate.Controls.Add(Me.lblFD_7)
        Me.TabFirmeDimenticate.Controls.Add(Me.dtpGiornoFD_7)
        Me.TabFirmeDimenticate.Controls.Add(Me.editOrarioFiltratoFD_6)
        Me.TabFirmeDimenticate.Controls.Add(Me.editOrarioFD_6)
        Me.TabFirmeDimenticate.Controls.Add(Me.lblFD_6)
        Me.TabFirmeDimenticate.Controls.Add(Me.dtpGiornoFD_6)
        Me.TabFirmeDimenticate.Controls.Add(Me.editOrarioFiltratoFD_5)
        Me.TabFirmeDimenticate.Controls.Add(Me.editOrarioFD_5)
        Me.TabFirmeDimenticate.Controls.Add(Me.lblFD_5)
        Me.TabFirmeDimenticate.Controls.Add(Me.dtpGiornoFD_5)
        Me.TabFirmeDimenticate.Controls.Add(Me.editOrarioFiltratoFD_4)
        Me.TabFirmeDimenticate.Controls.Add(Me.editOrarioFD_4)
        Me.TabFirmeDimenticate.Controls.Add(Me.lblFD_4)
        Me.TabFirmeDimenticate.Controls.Add(Me.dtpGiornoFD_4)
        Me.TabFirmeDimenticate.Controls.Add(Me.editOrarioFiltratoFD_3)
        Me.TabFirmeDimenticate.Controls.Add(Me.editOrarioFD_3)
        Me.TabFirmeDimenticate.Controls.Add(Me.lblFD_3)
        Me.TabFirmeDimenticate.Controls.Add(Me.dtpGiornoFD_3)
        Me.TabFirmeDimenticate.Controls.Add(Me.editOrarioFiltratoFD_2)
        Me.TabFirmeDimenticate.Controls.Add(Me.editOrarioFD_2)
        Me.TabFirmeDimenticate.Controls.Add(Me.lblFD_2)
        Me.TabFirmeDimenticate.Controls.Add(Me.dtpGiornoFD_2)
        Me.TabFirmeDimenticate.Controls.Add(Me.lblVerso1_FD)
        Me.TabFirmeDimenticate.Controls.Add(Me.lblOrarioFiltrato1_FD)
        Me.TabFirmeDimenticate.Controls.Add(Me.lblOrario1_FD)
        Me.TabFirmeDimenticate.Controls.Add(Me.lblGiorno1_FD)
        Me.TabFirmeDimenticate.Controls.Add(Me.editOrarioFiltratoFD_1)
        Me.TabFirmeDimenticate.Controls.Add(Me.editOrarioFD_1)
        Me.TabFirmeDimenticate.Controls.Add(Me.lblFD_1)
        Me.TabFirmeDimenticate.Controls.Add(Me.dtpGiornoFD_1)
        Me.TabFirmeDimenticate.Location = New System.Drawing.Point(4, 22)
        Me.TabFirmeDimenticate.Name = "TabFirmeDimenticate"
        Me.TabFirmeDimenticate.Size = New System.Drawing.Size(728, 174)
        Me.TabFirmeDimenticate.TabIndex = 3
        Me.TabFirmeDimenticate.Text = "Firme dimenticate"
        '
        'cbVersoFD_8
        '
        Me.cbVersoFD_8.Enabled = False
        Me.cbVersoFD_8.Items.AddRange(New Object() {"E", "U"})
        Me.cbVersoFD_8.Location = New System.Drawing.Point(616, 136)
        Me.cbVersoFD_8.Name = "cbVersoFD_8"
        Me.cbVersoFD_8.Size = New System.Drawing.Size(56, 21)
        Me.cbVersoFD_8.TabIndex = 54
        '
        'cbVersoFD_7
        '
        Me.cbVersoFD_7.Enabled = False
        Me.cbVersoFD_7.Items.AddRange(New Object() {"E", "U"})
        Me.cbVersoFD_7.Location = New System.Drawing.Point(616, 104)
        Me.cbVersoFD_7.Name = "cbVersoFD_7"
        Me.cbVersoFD_7.Size = New System.Drawing.Size(56, 21)
        Me.cbVersoFD_7.TabIndex = 48
        '
        'cbVersoFD_6
        '
        Me.cbVersoFD_6.Enabled = False
        Me.cbVersoFD_6.Items.AddRange(New Object() {"E", "U"})
        Me.cbVersoFD_6.Location = New System.Drawing.Point(616, 72)
        Me.cbVersoFD_6.Name = "cbVersoFD_6"
        Me.cbVersoFD_6.Size = New System.Drawing.Size(56, 21)
        Me.cbVersoFD_6.TabIndex = 42
        '
        'cbVersoFD_5
        '
        Me.cbVersoFD_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVersoFD_5.Enabled = False
        Me.cbVersoFD_5.Items.AddRange(New Object() {"E", "U"})
        Me.cbVersoFD_5.Location = New System.Drawing.Point(616, 40)
        Me.cbVersoFD_5.Name = "cbVersoFD_5"
        Me.cbVersoFD_5.Size = New System.Drawing.Size(56, 21)
        Me.cbVersoFD_5.TabIndex = 36
        '
        'cbVersoFD_4
        '
        Me.cbVersoFD_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVersoFD_4.Enabled = False
        Me.cbVersoFD_4.Items.AddRange(New Object() {"E", "U"})
        Me.cbVersoFD_4.Location = New System.Drawing.Point(256, 136)
        Me.cbVersoFD_4.Name = "cbVersoFD_4"
        Me.cbVersoFD_4.Size = New System.Drawing.Size(56, 21)
        Me.cbVersoFD_4.TabIndex = 26
        '
        'cbVersoFD_3
        '
        Me.cbVersoFD_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVersoFD_3.Enabled = False
        Me.cbVersoFD_3.Items.AddRange(New Object() {"E", "U"})
        Me.cbVersoFD_3.Location = New System.Drawing.Point(256, 104)
        Me.cbVersoFD_3.Name = "cbVersoFD_3"
        Me.cbVersoFD_3.Size = New System.Drawing.Size(56, 21)
        Me.cbVersoFD_3.TabIndex = 20
        '
        'cbVersoFD_2
        '
        Me.cbVersoFD_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVersoFD_2.Enabled = False
        Me.cbVersoFD_2.Items.AddRange(New Object() {"E", "U"})
        Me.cbVersoFD_2.Location = New System.Drawing.Point(256, 72)
        Me.cbVersoFD_2.Name = "cbVersoFD_2"
        Me.cbVersoFD_2.Size = New System.Drawing.Size(56, 21)
        Me.cbVersoFD_2.TabIndex = 14
        '
        'cbVersoFD_1
        '
        Me.cbVersoFD_1.Enabled = False
        Me.cbVersoFD_1.Items.AddRange(New Object() {"E", "U"})
        Me.cbVersoFD_1.Location = New System.Drawing.Point(256, 40)
        Me.cbVersoFD_1.Name = "cbVersoFD_1"
        Me.cbVersoFD_1.Size = New System.Drawing.Size(56, 21)
        Me.cbVersoFD_1.TabIndex = 8
        '
        'chkFD_8
        '
        Me.chkFD_8.Location = New System.Drawing.Point(392, 135)
        Me.chkFD_8.Name = "chkFD_8"
        Me.chkFD_8.Size = New System.Drawing.Size(24, 24)
        Me.chkFD_8.TabIndex = 51
        '
        'chkFD_7
        '
        Me.chkFD_7.Location = New System.Drawing.Point(392, 103)
        Me.chkFD_7.Name = "chkFD_7"
        Me.chkFD_7.Size = New System.Drawing.Size(24, 24)
        Me.chkFD_7.TabIndex = 45
        '
        'chkFD_6
        '
        Me.chkFD_6.Location = New System.Drawing.Point(392, 74)
        Me.chkFD_6.Name = "chkFD_6"
        Me.chkFD_6.Size = New System.Drawing.Size(24, 24)
        Me.chkFD_6.TabIndex = 39
        '
        'chkFD_5
        '
        Me.chkFD_5.Location = New System.Drawing.Point(392, 39)
        Me.chkFD_5.Name = "chkFD_5"
        Me.chkFD_5.Size = New System.Drawing.Size(24, 24)
        Me.chkFD_5.TabIndex = 33
        '
        'chkFD_4
        '
        Me.chkFD_4.Location = New System.Drawing.Point(32, 135)
        Me.chkFD_4.Name = "chkFD_4"
        Me.chkFD_4.Size = New System.Drawing.Size(24, 24)
        Me.chkFD_4.TabIndex = 23
        '
        'chkFD_3
        '
        Me.chkFD_3.Location = New System.Drawing.Point(32, 103)
        Me.chkFD_3.Name = "chkFD_3"
        Me.chkFD_3.Size = New System.Drawing.Size(24, 24)
        Me.chkFD_3.TabIndex = 17
        '
        'chkFD_2
        '
        Me.chkFD_2.Location = New System.Drawing.Point(32, 71)
        Me.chkFD_2.Name = "chkFD_2"
        Me.chkFD_2.Size = New System.Drawing.Size(24, 24)
        Me.chkFD_2.TabIndex = 11
        '
        'chkFD_1
        '
        Me.chkFD_1.Location = New System.Drawing.Point(32, 39)
        Me.chkFD_1.Name = "chkFD_1"
        Me.chkFD_1.Size = New System.Drawing.Size(24, 24)
        Me.chkFD_1.TabIndex = 5
        '
        'lblVerso2_FD
        '
        Me.lblVerso2_FD.ForeColor = System.Drawing.Color.Maroon
        Me.lblVerso2_FD.Location = New System.Drawing.Point(616, 15)
        Me.lblVerso2_FD.Name = "lblVerso2_FD"
        Me.lblVerso2_FD.Size = New System.Drawing.Size(40, 23)
        Me.lblVerso2_FD.TabIndex = 30
        Me.lblVerso2_FD.Text = "Verso"
        Me.lblVerso2_FD.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblOrarioFiltrato2_FD
        '
        Me.lblOrarioFiltrato2_FD.ForeColor = System.Drawing.Color.Maroon
        Me.lblOrarioFiltrato2_FD.Location = New System.Drawing.Point(680, 16)
        Me.lblOrarioFiltrato2_FD.Name = "lblOrarioFiltrato2_FD"
        Me.lblOrarioFiltrato2_FD.Size = New System.Drawing.Size(40, 23)
        Me.lblOrarioFiltrato2_FD.TabIndex = 31
        Me.lblOrarioFiltrato2_FD.Text = "Or.Filt."
        Me.lblOrarioFiltrato2_FD.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblOrario2_FD
        '
        Me.lblOrario2_FD.ForeColor = System.Drawing.Color.Maroon
        Me.lblOrario2_FD.Location = New System.Drawing.Point(568, 15)
        Me.lblOrario2_FD.Name = "lblOrario2_FD"
        Me.lblOrario2_FD.Size = New System.Drawing.Size(40, 23)
        Me.lblOrario2_FD.TabIndex = 29
        Me.lblOrario2_FD.Text = "Orario"
        Me.lblOrario2_FD.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblGiorno2_FD
        '
        Me.lblGiorno2_FD.ForeColor = System.Drawing.Color.Maroon
        Me.lblGiorno2_FD.Location = New System.Drawing.Point(416, 15)
        Me.lblGiorno2_FD.Name = "lblGiorno2_FD"
        Me.lblGiorno2_FD.Size = New System.Drawing.Size(144, 23)
        Me.lblGiorno2_FD.TabIndex = 28
        Me.lblGiorno2_FD.Text = "Giorno"
        Me.lblGiorno2_FD.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'editOrarioFiltratoFD_8
        '
        Me.editOrarioFiltratoFD_8.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editOrarioFiltratoFD_8.CustomFormat = "HH:mm"
        Me.editOrarioFiltratoFD_8.DataType = GetType(Date)
        Me.editOrarioFiltratoFD_8.Enabled = False
        Me.editOrarioFiltratoFD_8.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editOrarioFiltratoFD_8.Location = New System.Drawing.Point(680, 136)
        Me.editOrarioFiltratoFD_8.Name = "editOrarioFiltratoFD_8"
        Me.editOrarioFiltratoFD_8.Size = New System.Drawing.Size(40, 20)
        Me.editOrarioFiltratoFD_8.TabIndex = 55
        Me.editOrarioFiltratoFD_8.Tag = Nothing
        Me.editOrarioFiltratoFD_8.TextDetached = True
        '
        'editOrarioFD_8
        '
        Me.editOrarioFD_8.CustomFormat = "HH:mm"
        Me.editOrarioFD_8.DataType = GetType(Date)
        Me.editOrarioFD_8.Enabled = False
        Me.editOrarioFD_8.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editOrarioFD_8.Location = New System.Drawing.Point(568, 135)
        Me.editOrarioFD_8.Name = "editOrarioFD_8"
        Me.editOrarioFD_8.Size = New System.Drawing.Size(40, 20)
        Me.editOrarioFD_8.TabIndex = 53
        Me.editOrarioFD_8.Tag = Nothing
        Me.editOrarioFD_8.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'lblFD_8
        '
        Me.lblFD_8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblFD_8.Location = New System.Drawing.Point(368, 135)
        Me.lblFD_8.Name = "lblFD_8"
        Me.lblFD_8.Size = New System.Drawing.Size(24, 23)
        Me.lblFD_8.TabIndex = 50
        Me.lblFD_8.Text = "8."
        '
        'dtpGiornoFD_8
        '
        Me.dtpGiornoFD_8.CustomFormat = "dddd dd/MM/yyyy"
        Me.dtpGiornoFD_8.Enabled = False
        Me.dtpGiornoFD_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpGiornoFD_8.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpGiornoFD_8.Location = New System.Drawing.Point(416, 135)
        Me.dtpGiornoFD_8.Name = "dtpGiornoFD_8"
        Me.dtpGiornoFD_8.Size = New System.Drawing.Size(144, 20)
        Me.dtpGiornoFD_8.TabIndex = 52
        Me.dtpGiornoFD_8.Value = New Date(2004, 3, 6, 0, 0, 0, 0)
        '
        'editOrarioFiltratoFD_7
        '
        Me.editOrarioFiltratoFD_7.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editOrarioFiltratoFD_7.CustomFormat = "HH:mm"
        Me.editOrarioFiltratoFD_7.DataType = GetType(Date)
        Me.editOrarioFiltratoFD_7.Enabled = False
        Me.editOrarioFiltratoFD_7.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editOrarioFiltratoFD_7.Location = New System.Drawing.Point(680, 104)
        Me.editOrarioFiltratoFD_7.Name = "editOrarioFiltratoFD_7"
        Me.editOrarioFiltratoFD_7.Size = New System.Drawing.Size(40, 20)
        Me.editOrarioFiltratoFD_7.TabIndex = 49
        Me.editOrarioFiltratoFD_7.Tag = Nothing
        Me.editOrarioFiltratoFD_7.TextDetached = True
        '
        'editOrarioFD_7
        '
        Me.editOrarioFD_7.CustomFormat = "HH:mm"
        Me.editOrarioFD_7.DataType = GetType(Date)
        Me.editOrarioFD_7.Enabled = False
        Me.editOrarioFD_7.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editOrarioFD_7.Location = New System.Drawing.Point(568, 103)
        Me.editOrarioFD_7.Name = "editOrarioFD_7"
        Me.editOrarioFD_7.Size = New System.Drawing.Size(40, 20)
        Me.editOrarioFD_7.TabIndex = 47
        Me.editOrarioFD_7.Tag = Nothing
        Me.editOrarioFD_7.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'lblFD_7
        '
        Me.lblFD_7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblFD_7.Location = New System.Drawing.Point(368, 103)
        Me.lblFD_7.Name = "lblFD_7"
        Me.lblFD_7.Size = New System.Drawing.Size(24, 23)
        Me.lblFD_7.TabIndex = 44
        Me.lblFD_7.Text = "7."
        '
        'dtpGiornoFD_7
        '
        Me.dtpGiornoFD_7.CustomFormat = "dddd dd/MM/yyyy"
        Me.dtpGiornoFD_7.Enabled = False
        Me.dtpGiornoFD_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpGiornoFD_7.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpGiornoFD_7.Location = New System.Drawing.Point(416, 103)
        Me.dtpGiornoFD_7.Name = "dtpGiornoFD_7"
        Me.dtpGiornoFD_7.Size = New System.Drawing.Size(144, 20)
        Me.dtpGiornoFD_7.TabIndex = 46
        Me.dtpGiornoFD_7.Value = New Date(2004, 3, 6, 0, 0, 0, 0)
        '
        'editOrarioFiltratoFD_6
        '
        Me.editOrarioFiltratoFD_6.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editOrarioFiltratoFD_6.CustomFormat = "HH:mm"
        Me.editOrarioFiltratoFD_6.DataType = GetType(Date)
        Me.editOrarioFiltratoFD_6.Enabled = False
        Me.editOrarioFiltratoFD_6.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editOrarioFiltratoFD_6.Location = New System.Drawing.Point(680, 72)
        Me.editOrarioFiltratoFD_6.Name = "editOrarioFiltratoFD_6"
        Me.editOrarioFiltratoFD_6.Size = New System.Drawing.Size(40, 20)
        Me.editOrarioFiltratoFD_6.TabIndex = 43
        Me.editOrarioFiltratoFD_6.Tag = Nothing
        Me.editOrarioFiltratoFD_6.TextDetached = True
        '
        'editOrarioFD_6
        '
        Me.editOrarioFD_6.CustomFormat = "HH:mm"
        Me.editOrarioFD_6.DataType = GetType(Date)
        Me.editOrarioFD_6.Enabled = False
        Me.editOrarioFD_6.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editOrarioFD_6.Location = New System.Drawing.Point(568, 71)
        Me.editOrarioFD_6.Name = "editOrarioFD_6"
        Me.editOrarioFD_6.Size = New System.Drawing.Size(40, 20)
        Me.editOrarioFD_6.TabIndex = 41
        Me.editOrarioFD_6.Tag = Nothing
        Me.editOrarioFD_6.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'lblFD_6
        '
        Me.lblFD_6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblFD_6.Location = New System.Drawing.Point(368, 71)
        Me.lblFD_6.Name = "lblFD_6"
        Me.lblFD_6.Size = New System.Drawing.Size(24, 23)
        Me.lblFD_6.TabIndex = 38
        Me.lblFD_6.Text = "6."
        '
        'dtpGiornoFD_6
        '
        Me.dtpGiornoFD_6.CustomFormat = "dddd dd/MM/yyyy"
        Me.dtpGiornoFD_6.Enabled = False
        Me.dtpGiornoFD_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpGiornoFD_6.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpGiornoFD_6.Location = New System.Drawing.Point(416, 71)
        Me.dtpGiornoFD_6.Name = "dtpGiornoFD_6"
        Me.dtpGiornoFD_6.Size = New System.Drawing.Size(144, 20)
        Me.dtpGiornoFD_6.TabIndex = 40
        Me.dtpGiornoFD_6.Value = New Date(2004, 3, 6, 0, 0, 0, 0)
        '
        'editOrarioFiltratoFD_5
        '
        Me.editOrarioFiltratoFD_5.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editOrarioFiltratoFD_5.CustomFormat = "HH:mm"
        Me.editOrarioFiltratoFD_5.DataType = GetType(Date)
        Me.editOrarioFiltratoFD_5.Enabled = False
        Me.editOrarioFiltratoFD_5.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editOrarioFiltratoFD_5.Location = New System.Drawing.Point(680, 40)
        Me.editOrarioFiltratoFD_5.Name = "editOrarioFiltratoFD_5"
        Me.editOrarioFiltratoFD_5.Size = New System.Drawing.Size(40, 20)
        Me.editOrarioFiltratoFD_5.TabIndex = 37
        Me.editOrarioFiltratoFD_5.Tag = Nothing
        Me.editOrarioFiltratoFD_5.TextDetached = True
        '
        'editOrarioFD_5
        '
        Me.editOrarioFD_5.CustomFormat = "HH:mm"
        Me.editOrarioFD_5.DataType = GetType(Date)
        Me.editOrarioFD_5.Enabled = False
        Me.editOrarioFD_5.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editOrarioFD_5.Location = New System.Drawing.Point(568, 39)
        Me.editOrarioFD_5.Name = "editOrarioFD_5"
        Me.editOrarioFD_5.Size = New System.Drawing.Size(40, 20)
        Me.editOrarioFD_5.TabIndex = 35
        Me.editOrarioFD_5.Tag = Nothing
        Me.editOrarioFD_5.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'lblFD_5
        '
        Me.lblFD_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblFD_5.Location = New System.Drawing.Point(368, 39)
        Me.lblFD_5.Name = "lblFD_5"
        Me.lblFD_5.Size = New System.Drawing.Size(24, 23)
        Me.lblFD_5.TabIndex = 32
        Me.lblFD_5.Text = "5."
        '
        'dtpGiornoFD_5
        '
        Me.dtpGiornoFD_5.CustomFormat = "dddd dd/MM/yyyy"
        Me.dtpGiornoFD_5.Enabled = False
        Me.dtpGiornoFD_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpGiornoFD_5.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpGiornoFD_5.Location = New System.Drawing.Point(416, 39)
        Me.dtpGiornoFD_5.Name = "dtpGiornoFD_5"
        Me.dtpGiornoFD_5.Size = New System.Drawing.Size(144, 20)
        Me.dtpGiornoFD_5.TabIndex = 34
        Me.dtpGiornoFD_5.Value = New Date(2004, 3, 6, 0, 0, 0, 0)
        '
        'editOrarioFiltratoFD_4
        '
        Me.editOrarioFiltratoFD_4.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editOrarioFiltratoFD_4.CustomFormat = "HH:mm"
        Me.editOrarioFiltratoFD_4.DataType = GetType(Date)
        Me.editOrarioFiltratoFD_4.Enabled = False
        Me.editOrarioFiltratoFD_4.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editOrarioFiltratoFD_4.Location = New System.Drawing.Point(320, 136)
        Me.editOrarioFiltratoFD_4.Name = "editOrarioFiltratoFD_4"
        Me.editOrarioFiltratoFD_4.Size = New System.Drawing.Size(40, 20)
        Me.editOrarioFiltratoFD_4.TabIndex = 27
        Me.editOrarioFiltratoFD_4.Tag = Nothing
        Me.editOrarioFiltratoFD_4.TextDetached = True
        '
        'editOrarioFD_4
        '
        Me.editOrarioFD_4.CustomFormat = "HH:mm"
        Me.editOrarioFD_4.DataType = GetType(Date)
        Me.editOrarioFD_4.Enabled = False
        Me.editOrarioFD_4.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editOrarioFD_4.Location = New System.Drawing.Point(208, 135)
        Me.editOrarioFD_4.Name = "editOrarioFD_4"
        Me.editOrarioFD_4.Size = New System.Drawing.Size(40, 20)
        Me.editOrarioFD_4.TabIndex = 25
        Me.editOrarioFD_4.Tag = Nothing
        Me.editOrarioFD_4.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'lblFD_4
        '
        Me.lblFD_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblFD_4.Location = New System.Drawing.Point(8, 135)
        Me.lblFD_4.Name = "lblFD_4"
        Me.lblFD_4.Size = New System.Drawing.Size(24, 23)
        Me.lblFD_4.TabIndex = 22
        Me.lblFD_4.Text = "4."
        '
        'dtpGiornoFD_4
        '
        Me.dtpGiornoFD_4.CustomFormat = "dddd dd/MM/yyyy"
        Me.dtpGiornoFD_4.Enabled = False
        Me.dtpGiornoFD_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpGiornoFD_4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpGiornoFD_4.Location = New System.Drawing.Point(56, 135)
        Me.dtpGiornoFD_4.Name = "dtpGiornoFD_4"
        Me.dtpGiornoFD_4.Size = New System.Drawing.Size(144, 20)
        Me.dtpGiornoFD_4.TabIndex = 24
        Me.dtpGiornoFD_4.Value = New Date(2004, 3, 6, 0, 0, 0, 0)
        '
        'editOrarioFiltratoFD_3
        '
        Me.editOrarioFiltratoFD_3.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editOrarioFiltratoFD_3.CustomFormat = "HH:mm"
        Me.editOrarioFiltratoFD_3.DataType = GetType(Date)
        Me.editOrarioFiltratoFD_3.Enabled = False
        Me.editOrarioFiltratoFD_3.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editOrarioFiltratoFD_3.Location = New System.Drawing.Point(320, 104)
        Me.editOrarioFiltratoFD_3.Name = "editOrarioFiltratoFD_3"
        Me.editOrarioFiltratoFD_3.Size = New System.Drawing.Size(40, 20)
        Me.editOrarioFiltratoFD_3.TabIndex = 21
        Me.editOrarioFiltratoFD_3.Tag = Nothing
        Me.editOrarioFiltratoFD_3.TextDetached = True
        '
        'editOrarioFD_3
        '
        Me.editOrarioFD_3.CustomFormat = "HH:mm"
        Me.editOrarioFD_3.DataType = GetType(Date)
        Me.editOrarioFD_3.Enabled = False
        Me.editOrarioFD_3.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editOrarioFD_3.Location = New System.Drawing.Point(208, 103)
        Me.editOrarioFD_3.Name = "editOrarioFD_3"
        Me.editOrarioFD_3.Size = New System.Drawing.Size(40, 20)
        Me.editOrarioFD_3.TabIndex = 19
        Me.editOrarioFD_3.Tag = Nothing
        Me.editOrarioFD_3.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'lblFD_3
        '
        Me.lblFD_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblFD_3.Location = New System.Drawing.Point(8, 103)
        Me.lblFD_3.Name = "lblFD_3"
        Me.lblFD_3.Size = New System.Drawing.Size(24, 23)
        Me.lblFD_3.TabIndex = 16
        Me.lblFD_3.Text = "3."
        '
        'dtpGiornoFD_3
        '
        Me.dtpGiornoFD_3.CustomFormat = "dddd dd/MM/yyyy"
        Me.dtpGiornoFD_3.Enabled = False
        Me.dtpGiornoFD_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpGiornoFD_3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpGiornoFD_3.Location = New System.Drawing.Point(56, 103)
        Me.dtpGiornoFD_3.Name = "dtpGiornoFD_3"
        Me.dtpGiornoFD_3.Size = New System.Drawing.Size(144, 20)
        Me.dtpGiornoFD_3.TabIndex = 18
        Me.dtpGiornoFD_3.Value = New Date(2004, 3, 6, 0, 0, 0, 0)
        '
        'editOrarioFiltratoFD_2
        '
        Me.editOrarioFiltratoFD_2.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editOrarioFiltratoFD_2.CustomFormat = "HH:mm"
        Me.editOrarioFiltratoFD_2.DataType = GetType(Date)
        Me.editOrarioFiltratoFD_2.Enabled = False
        Me.editOrarioFiltratoFD_2.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editOrarioFiltratoFD_2.Location = New System.Drawing.Point(320, 72)
        Me.editOrarioFiltratoFD_2.Name = "editOrarioFiltratoFD_2"
        Me.editOrarioFiltratoFD_2.Size = New System.Drawing.Size(40, 20)
        Me.editOrarioFiltratoFD_2.TabIndex = 15
        Me.editOrarioFiltratoFD_2.Tag = Nothing
        Me.editOrarioFiltratoFD_2.TextDetached = True
        '
        'editOrarioFD_2
        '
        Me.editOrarioFD_2.CustomFormat = "HH:mm"
        Me.editOrarioFD_2.DataType = GetType(Date)
        Me.editOrarioFD_2.Enabled = False
        Me.editOrarioFD_2.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editOrarioFD_2.Location = New System.Drawing.Point(208, 71)
        Me.editOrarioFD_2.Name = "editOrarioFD_2"
        Me.editOrarioFD_2.Size = New System.Drawing.Size(40, 20)
        Me.editOrarioFD_2.TabIndex = 13
        Me.editOrarioFD_2.Tag = Nothing
        Me.editOrarioFD_2.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'lblFD_2
        '
        Me.lblFD_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblFD_2.Location = New System.Drawing.Point(8, 71)
        Me.lblFD_2.Name = "lblFD_2"
        Me.lblFD_2.Size = New System.Drawing.Size(24, 23)
        Me.lblFD_2.TabIndex = 10
        Me.lblFD_2.Text = "2."
        '
        'dtpGiornoFD_2
        '
        Me.dtpGiornoFD_2.CustomFormat = "dddd dd/MM/yyyy"
        Me.dtpGiornoFD_2.Enabled = False
        Me.dtpGiornoFD_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpGiornoFD_2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpGiornoFD_2.Location = New System.Drawing.Point(56, 71)
        Me.dtpGiornoFD_2.Name = "dtpGiornoFD_2"
        Me.dtpGiornoFD_2.Size = New System.Drawing.Size(144, 20)
        Me.dtpGiornoFD_2.TabIndex = 12
        Me.dtpGiornoFD_2.Value = New Date(2004, 3, 6, 0, 0, 0, 0)
        '
        'lblVerso1_FD
        '
        Me.lblVerso1_FD.ForeColor = System.Drawing.Color.Maroon
        Me.lblVerso1_FD.Location = New System.Drawing.Point(256, 16)
        Me.lblVerso1_FD.Name = "lblVerso1_FD"
        Me.lblVerso1_FD.Size = New System.Drawing.Size(40, 23)
        Me.lblVerso1_FD.TabIndex = 2
        Me.lblVerso1_FD.Text = "Verso"
        Me.lblVerso1_FD.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblOrarioFiltrato1_FD
        '
        Me.lblOrarioFiltrato1_FD.ForeColor = System.Drawing.Color.Maroon
        Me.lblOrarioFiltrato1_FD.Location = New System.Drawing.Point(320, 16)
        Me.lblOrarioFiltrato1_FD.Name = "lblOrarioFiltrato1_FD"
        Me.lblOrarioFiltrato1_FD.Size = New System.Drawing.Size(40, 23)
        Me.lblOrarioFiltrato1_FD.TabIndex = 3
        Me.lblOrarioFiltrato1_FD.Text = "Or.Filt."
        Me.lblOrarioFiltrato1_FD.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblOrario1_FD
        '
        Me.lblOrario1_FD.ForeColor = System.Drawing.Color.Maroon
        Me.lblOrario1_FD.Location = New System.Drawing.Point(208, 15)
        Me.lblOrario1_FD.Name = "lblOrario1_FD"
        Me.lblOrario1_FD.Size = New System.Drawing.Size(40, 23)
        Me.lblOrario1_FD.TabIndex = 1
        Me.lblOrario1_FD.Text = "Orario"
        Me.lblOrario1_FD.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblGiorno1_FD
        '
        Me.lblGiorno1_FD.ForeColor = System.Drawing.Color.Maroon
        Me.lblGiorno1_FD.Location = New System.Drawing.Point(56, 15)
        Me.lblGiorno1_FD.Name = "lblGiorno1_FD"
        Me.lblGiorno1_FD.Size = New System.Drawing.Size(144, 23)
        Me.lblGiorno1_FD.TabIndex = 0
        Me.lblGiorno1_FD.Text = "Giorno"
        Me.lblGiorno1_FD.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'editOrarioFiltratoFD_1
        '
        Me.editOrarioFiltratoFD_1.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editOrarioFiltratoFD_1.CustomFormat = "HH:mm"
        Me.editOrarioFiltratoFD_1.DataType = GetType(Date)
        Me.editOrarioFiltratoFD_1.Enabled = False
        Me.editOrarioFiltratoFD_1.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editOrarioFiltratoFD_1.Location = New System.Drawing.Point(320, 40)
        Me.editOrarioFiltratoFD_1.Name = "editOrarioFiltratoFD_1"
        Me.editOrarioFiltratoFD_1.Size = New System.Drawing.Size(40, 20)
        Me.editOrarioFiltratoFD_1.TabIndex = 9
        Me.editOrarioFiltratoFD_1.Tag = Nothing
        Me.editOrarioFiltratoFD_1.TextDetached = True
        '
        'editOrarioFD_1
        '
        Me.editOrarioFD_1.AllowDbNull = False
        Me.editOrarioFD_1.CustomFormat = "HH:mm"
        Me.editOrarioFD_1.DataType = GetType(Date)
        Me.editOrarioFD_1.Enabled = False
        Me.editOrarioFD_1.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editOrarioFD_1.Location = New System.Drawing.Point(208, 39)
        Me.editOrarioFD_1.Name = "editOrarioFD_1"
        Me.editOrarioFD_1.Size = New System.Drawing.Size(40, 20)
        Me.editOrarioFD_1.TabIndex = 7
        Me.editOrarioFD_1.Tag = Nothing
        Me.editOrarioFD_1.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'lblFD_1
        '
        Me.lblFD_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblFD_1.Location = New System.Drawing.Point(8, 39)
        Me.lblFD_1.Name = "lblFD_1"
        Me.lblFD_1.Size = New System.Drawing.Size(24, 23)
        Me.lblFD_1.TabIndex = 4
        Me.lblFD_1.Text = "1."
        '
        'dtpGiornoFD_1
        '
        Me.dtpGiornoFD_1.CustomFormat = "dddd dd/MM/yyyy"
        Me.dtpGiornoFD_1.Enabled = False
        Me.dtpGiornoFD_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpGiornoFD_1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpGiornoFD_1.Location = New System.Drawing.Point(56, 39)
        Me.dtpGiornoFD_1.Name = "dtpGiornoFD_1"
        Me.dtpGiornoFD_1.Size = New System.Drawing.Size(144, 20)
        Me.dtpGiornoFD_1.TabIndex = 6
        Me.dtpGiornoFD_1.Value = New Date(2004, 3, 6, 0, 0, 0, 0)
        '
        'TabPermesso
        '
        Me.TabPermesso.Controls.Add(Me.cbPermesso4)
        Me.TabPermesso.Controls.Add(Me.chkPermesso4)
        Me.TabPermesso.Controls.Add(Me.editTotaleOreP_4)
        Me.TabPermesso.Controls.Add(Me.editAlleOreP_4)
        Me.TabPermesso.Controls.Add(Me.editDalleOreP_4)
        Me.TabPermesso.Controls.Add(Me.Label3)
        Me.TabPermesso.Controls.Add(Me.dtpGiornoP_4)
        Me.TabPermesso.Controls.Add(Me.cbPermesso3)
        Me.TabPermesso.Controls.Add(Me.chkPermesso3)
        Me.TabPermesso.Controls.Add(Me.editTotaleOreP_3)
        Me.TabPermesso.Controls.Add(Me.editAlleOreP_3)
        Me.TabPermesso.Controls.Add(Me.editDalleOreP_3)
        Me.TabPermesso.Controls.Add(Me.Label2)
        Me.TabPermesso.Controls.Add(Me.dtpGiornoP_3)
        Me.TabPermesso.Controls.Add(Me.cbPermesso2)
        Me.TabPermesso.Controls.Add(Me.chkPermesso2)
        Me.TabPermesso.Controls.Add(Me.editTotaleOreP_2)
        Me.TabPermesso.Controls.Add(Me.editAlleOreP_2)
        Me.TabPermesso.Controls.Add(Me.editDalleOreP_2)
        Me.TabPermesso.Controls.Add(Me.Label1)
        Me.TabPermesso.Controls.Add(Me.dtpGiornoP_2)
        Me.TabPermesso.Controls.Add(Me.lblPermesso)
        Me.TabPermesso.Controls.Add(Me.cbPermesso1)
        Me.TabPermesso.Controls.Add(Me.chkPermesso1)
        Me.TabPermesso.Controls.Add(Me.lblTotaleP)
        Me.TabPermesso.Controls.Add(Me.lblAlleP)
        Me.TabPermesso.Controls.Add(Me.lblDalleP)
        Me.TabPermesso.Controls.Add(Me.lblGiornoP)
        Me.TabPermesso.Controls.Add(Me.editTotaleOreP_1)
        Me.TabPermesso.Controls.Add(Me.editAlleOreP_1)
        Me.TabPermesso.Controls.Add(Me.editDalleOreP_1)
        Me.TabPermesso.Controls.Add(Me.lblPermesso1)
        Me.TabPermesso.Controls.Add(Me.dtpGiornoP_1)
        Me.TabPermesso.Location = New System.Drawing.Point(4, 22)
        Me.TabPermesso.Name = "TabPermesso"
        Me.TabPermesso.Size = New System.Drawing.Size(728, 174)
        Me.TabPermesso.TabIndex = 4
        Me.TabPermesso.Text = "Permessi"
        '
        'cbPermesso4
        '
        Me.cbPermesso4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPermesso4.Enabled = False
        Me.cbPermesso4.Location = New System.Drawing.Point(352, 136)
        Me.cbPermesso4.Name = "cbPermesso4"
        Me.cbPermesso4.Size = New System.Drawing.Size(216, 21)
        Me.cbPermesso4.TabIndex = 32
        '
        'chkPermesso4
        '
        Me.chkPermesso4.Location = New System.Drawing.Point(32, 136)
        Me.chkPermesso4.Name = "chkPermesso4"
        Me.chkPermesso4.Size = New System.Drawing.Size(24, 24)
    End Sub

End Class
