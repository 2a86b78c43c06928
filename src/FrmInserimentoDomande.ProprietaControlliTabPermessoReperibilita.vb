Option Strict Off
Option Explicit On

Imports Dart.PowerTCP.Mail
Imports Microsoft.VisualBasic
Imports System.Net.Mail
Imports System.Data.Odbc
Imports C1.Win.C1TrueDBGrid

Partial Public Class FrmInserimentoDomande
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()

        '
        'chkPermesso4
        '
        Me.chkPermesso4.TabIndex = 27
        '
        'editTotaleOreP_4
        '
        Me.editTotaleOreP_4.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editTotaleOreP_4.CustomFormat = "HH:mm"
        Me.editTotaleOreP_4.DataType = GetType(System.DateTime)
        Me.editTotaleOreP_4.Enabled = False
        Me.editTotaleOreP_4.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editTotaleOreP_4.Location = New System.Drawing.Point(304, 136)
        Me.editTotaleOreP_4.Name = "editTotaleOreP_4"
        Me.editTotaleOreP_4.Size = New System.Drawing.Size(40, 20)
        Me.editTotaleOreP_4.TabIndex = 31
        Me.editTotaleOreP_4.Tag = Nothing
        Me.editTotaleOreP_4.TextDetached = True
        '
        'editAlleOreP_4
        '
        Me.editAlleOreP_4.CustomFormat = "HH:mm"
        Me.editAlleOreP_4.DataType = GetType(System.DateTime)
        Me.editAlleOreP_4.Enabled = False
        Me.editAlleOreP_4.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editAlleOreP_4.Location = New System.Drawing.Point(256, 136)
        Me.editAlleOreP_4.Name = "editAlleOreP_4"
        Me.editAlleOreP_4.Size = New System.Drawing.Size(40, 20)
        Me.editAlleOreP_4.TabIndex = 30
        Me.editAlleOreP_4.Tag = Nothing
        Me.editAlleOreP_4.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'editDalleOreP_4
        '
        Me.editDalleOreP_4.AllowDbNull = False
        Me.editDalleOreP_4.CustomFormat = "HH:mm"
        Me.editDalleOreP_4.DataType = GetType(System.DateTime)
        Me.editDalleOreP_4.Enabled = False
        Me.editDalleOreP_4.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editDalleOreP_4.Location = New System.Drawing.Point(208, 136)
        Me.editDalleOreP_4.Name = "editDalleOreP_4"
        Me.editDalleOreP_4.Size = New System.Drawing.Size(40, 20)
        Me.editDalleOreP_4.TabIndex = 29
        Me.editDalleOreP_4.Tag = Nothing
        Me.editDalleOreP_4.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(8, 136)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 23)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "4."
        '
        'dtpGiornoP_4
        '
        Me.dtpGiornoP_4.CustomFormat = "dddd dd/MM/yyyy"
        Me.dtpGiornoP_4.Enabled = False
        Me.dtpGiornoP_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpGiornoP_4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpGiornoP_4.Location = New System.Drawing.Point(56, 136)
        Me.dtpGiornoP_4.Name = "dtpGiornoP_4"
        Me.dtpGiornoP_4.Size = New System.Drawing.Size(144, 20)
        Me.dtpGiornoP_4.TabIndex = 28
        Me.dtpGiornoP_4.Value = New Date(2004, 3, 6, 0, 0, 0, 0)
        '
        'cbPermesso3
        '
        Me.cbPermesso3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPermesso3.Enabled = False
        Me.cbPermesso3.Location = New System.Drawing.Point(352, 104)
        Me.cbPermesso3.Name = "cbPermesso3"
        Me.cbPermesso3.Size = New System.Drawing.Size(216, 21)
        Me.cbPermesso3.TabIndex = 25
        '
        'chkPermesso3
        '
        Me.chkPermesso3.Location = New System.Drawing.Point(32, 104)
        Me.chkPermesso3.Name = "chkPermesso3"
        Me.chkPermesso3.Size = New System.Drawing.Size(24, 24)
        Me.chkPermesso3.TabIndex = 20
        '
        'editTotaleOreP_3
        '
        Me.editTotaleOreP_3.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editTotaleOreP_3.CustomFormat = "HH:mm"
        Me.editTotaleOreP_3.DataType = GetType(System.DateTime)
        Me.editTotaleOreP_3.Enabled = False
        Me.editTotaleOreP_3.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editTotaleOreP_3.Location = New System.Drawing.Point(304, 104)
        Me.editTotaleOreP_3.Name = "editTotaleOreP_3"
        Me.editTotaleOreP_3.Size = New System.Drawing.Size(40, 20)
        Me.editTotaleOreP_3.TabIndex = 24
        Me.editTotaleOreP_3.Tag = Nothing
        Me.editTotaleOreP_3.TextDetached = True
        '
        'editAlleOreP_3
        '
        Me.editAlleOreP_3.CustomFormat = "HH:mm"
        Me.editAlleOreP_3.DataType = GetType(System.DateTime)
        Me.editAlleOreP_3.Enabled = False
        Me.editAlleOreP_3.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editAlleOreP_3.Location = New System.Drawing.Point(256, 104)
        Me.editAlleOreP_3.Name = "editAlleOreP_3"
        Me.editAlleOreP_3.Size = New System.Drawing.Size(40, 20)
        Me.editAlleOreP_3.TabIndex = 23
        Me.editAlleOreP_3.Tag = Nothing
        Me.editAlleOreP_3.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'editDalleOreP_3
        '
        Me.editDalleOreP_3.AllowDbNull = False
        Me.editDalleOreP_3.CustomFormat = "HH:mm"
        Me.editDalleOreP_3.DataType = GetType(System.DateTime)
        Me.editDalleOreP_3.Enabled = False
        Me.editDalleOreP_3.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editDalleOreP_3.Location = New System.Drawing.Point(208, 104)
        Me.editDalleOreP_3.Name = "editDalleOreP_3"
        Me.editDalleOreP_3.Size = New System.Drawing.Size(40, 20)
        Me.editDalleOreP_3.TabIndex = 22
        Me.editDalleOreP_3.Tag = Nothing
        Me.editDalleOreP_3.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(8, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 23)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "3."
        '
        'dtpGiornoP_3
        '
        Me.dtpGiornoP_3.CustomFormat = "dddd dd/MM/yyyy"
        Me.dtpGiornoP_3.Enabled = False
        Me.dtpGiornoP_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpGiornoP_3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpGiornoP_3.Location = New System.Drawing.Point(56, 104)
        Me.dtpGiornoP_3.Name = "dtpGiornoP_3"
        Me.dtpGiornoP_3.Size = New System.Drawing.Size(144, 20)
        Me.dtpGiornoP_3.TabIndex = 21
        Me.dtpGiornoP_3.Value = New Date(2004, 3, 6, 0, 0, 0, 0)
        '
        'cbPermesso2
        '
        Me.cbPermesso2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPermesso2.Enabled = False
        Me.cbPermesso2.Location = New System.Drawing.Point(352, 72)
        Me.cbPermesso2.Name = "cbPermesso2"
        Me.cbPermesso2.Size = New System.Drawing.Size(216, 21)
        Me.cbPermesso2.TabIndex = 18
        '
        'chkPermesso2
        '
        Me.chkPermesso2.Location = New System.Drawing.Point(32, 72)
        Me.chkPermesso2.Name = "chkPermesso2"
        Me.chkPermesso2.Size = New System.Drawing.Size(24, 24)
        Me.chkPermesso2.TabIndex = 13
        '
        'editTotaleOreP_2
        '
        Me.editTotaleOreP_2.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editTotaleOreP_2.CustomFormat = "HH:mm"
        Me.editTotaleOreP_2.DataType = GetType(System.DateTime)
        Me.editTotaleOreP_2.Enabled = False
        Me.editTotaleOreP_2.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editTotaleOreP_2.Location = New System.Drawing.Point(304, 72)
        Me.editTotaleOreP_2.Name = "editTotaleOreP_2"
        Me.editTotaleOreP_2.Size = New System.Drawing.Size(40, 20)
        Me.editTotaleOreP_2.TabIndex = 17
        Me.editTotaleOreP_2.Tag = Nothing
        Me.editTotaleOreP_2.TextDetached = True
        '
        'editAlleOreP_2
        '
        Me.editAlleOreP_2.CustomFormat = "HH:mm"
        Me.editAlleOreP_2.DataType = GetType(System.DateTime)
        Me.editAlleOreP_2.Enabled = False
        Me.editAlleOreP_2.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editAlleOreP_2.Location = New System.Drawing.Point(256, 72)
        Me.editAlleOreP_2.Name = "editAlleOreP_2"
        Me.editAlleOreP_2.Size = New System.Drawing.Size(40, 20)
        Me.editAlleOreP_2.TabIndex = 16
        Me.editAlleOreP_2.Tag = Nothing
        Me.editAlleOreP_2.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'editDalleOreP_2
        '
        Me.editDalleOreP_2.AllowDbNull = False
        Me.editDalleOreP_2.CustomFormat = "HH:mm"
        Me.editDalleOreP_2.DataType = GetType(System.DateTime)
        Me.editDalleOreP_2.Enabled = False
        Me.editDalleOreP_2.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editDalleOreP_2.Location = New System.Drawing.Point(208, 72)
        Me.editDalleOreP_2.Name = "editDalleOreP_2"
        Me.editDalleOreP_2.Size = New System.Drawing.Size(40, 20)
        Me.editDalleOreP_2.TabIndex = 15
        Me.editDalleOreP_2.Tag = Nothing
        Me.editDalleOreP_2.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(8, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 23)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "2."
        '
        'dtpGiornoP_2
        '
        Me.dtpGiornoP_2.CustomFormat = "dddd dd/MM/yyyy"
        Me.dtpGiornoP_2.Enabled = False
        Me.dtpGiornoP_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpGiornoP_2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpGiornoP_2.Location = New System.Drawing.Point(56, 72)
        Me.dtpGiornoP_2.Name = "dtpGiornoP_2"
        Me.dtpGiornoP_2.Size = New System.Drawing.Size(144, 20)
        Me.dtpGiornoP_2.TabIndex = 14
        Me.dtpGiornoP_2.Value = New Date(2004, 3, 6, 0, 0, 0, 0)
        '
        'lblPermesso
        '
        Me.lblPermesso.ForeColor = System.Drawing.Color.Maroon
        Me.lblPermesso.Location = New System.Drawing.Point(360, 16)
        Me.lblPermesso.Name = "lblPermesso"
        Me.lblPermesso.Size = New System.Drawing.Size(200, 23)
        Me.lblPermesso.TabIndex = 4
        Me.lblPermesso.Text = "Permesso"
        Me.lblPermesso.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cbPermesso1
        '
        Me.cbPermesso1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPermesso1.Enabled = False
        Me.cbPermesso1.Location = New System.Drawing.Point(352, 40)
        Me.cbPermesso1.Name = "cbPermesso1"
        Me.cbPermesso1.Size = New System.Drawing.Size(216, 21)
        Me.cbPermesso1.TabIndex = 11
        '
        'chkPermesso1
        '
        Me.chkPermesso1.Location = New System.Drawing.Point(32, 40)
        Me.chkPermesso1.Name = "chkPermesso1"
        Me.chkPermesso1.Size = New System.Drawing.Size(24, 24)
        Me.chkPermesso1.TabIndex = 6
        '
        'lblTotaleP
        '
        Me.lblTotaleP.ForeColor = System.Drawing.Color.Maroon
        Me.lblTotaleP.Location = New System.Drawing.Point(304, 16)
        Me.lblTotaleP.Name = "lblTotaleP"
        Me.lblTotaleP.Size = New System.Drawing.Size(40, 23)
        Me.lblTotaleP.TabIndex = 3
        Me.lblTotaleP.Text = "Totale"
        Me.lblTotaleP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAlleP
        '
        Me.lblAlleP.ForeColor = System.Drawing.Color.Maroon
        Me.lblAlleP.Location = New System.Drawing.Point(256, 16)
        Me.lblAlleP.Name = "lblAlleP"
        Me.lblAlleP.Size = New System.Drawing.Size(40, 23)
        Me.lblAlleP.TabIndex = 2
        Me.lblAlleP.Text = "Alle"
        Me.lblAlleP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDalleP
        '
        Me.lblDalleP.ForeColor = System.Drawing.Color.Maroon
        Me.lblDalleP.Location = New System.Drawing.Point(208, 16)
        Me.lblDalleP.Name = "lblDalleP"
        Me.lblDalleP.Size = New System.Drawing.Size(40, 23)
        Me.lblDalleP.TabIndex = 1
        Me.lblDalleP.Text = "Dalle"
        Me.lblDalleP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblGiornoP
        '
        Me.lblGiornoP.ForeColor = System.Drawing.Color.Maroon
        Me.lblGiornoP.Location = New System.Drawing.Point(56, 16)
        Me.lblGiornoP.Name = "lblGiornoP"
        Me.lblGiornoP.Size = New System.Drawing.Size(144, 23)
        Me.lblGiornoP.TabIndex = 0
        Me.lblGiornoP.Text = "Giorno"
        Me.lblGiornoP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'editTotaleOreP_1
        '
        Me.editTotaleOreP_1.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editTotaleOreP_1.CustomFormat = "HH:mm"
        Me.editTotaleOreP_1.DataType = GetType(System.DateTime)
        Me.editTotaleOreP_1.Enabled = False
        Me.editTotaleOreP_1.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editTotaleOreP_1.Location = New System.Drawing.Point(304, 40)
        Me.editTotaleOreP_1.Name = "editTotaleOreP_1"
        Me.editTotaleOreP_1.Size = New System.Drawing.Size(40, 20)
        Me.editTotaleOreP_1.TabIndex = 10
        Me.editTotaleOreP_1.Tag = Nothing
        Me.editTotaleOreP_1.TextDetached = True
        '
        'editAlleOreP_1
        '
        Me.editAlleOreP_1.CustomFormat = "HH:mm"
        Me.editAlleOreP_1.DataType = GetType(System.DateTime)
        Me.editAlleOreP_1.Enabled = False
        Me.editAlleOreP_1.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editAlleOreP_1.Location = New System.Drawing.Point(256, 40)
        Me.editAlleOreP_1.Name = "editAlleOreP_1"
        Me.editAlleOreP_1.Size = New System.Drawing.Size(40, 20)
        Me.editAlleOreP_1.TabIndex = 9
        Me.editAlleOreP_1.Tag = Nothing
        Me.editAlleOreP_1.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'editDalleOreP_1
        '
        Me.editDalleOreP_1.AllowDbNull = False
        Me.editDalleOreP_1.CustomFormat = "HH:mm"
        Me.editDalleOreP_1.DataType = GetType(System.DateTime)
        Me.editDalleOreP_1.Enabled = False
        Me.editDalleOreP_1.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editDalleOreP_1.Location = New System.Drawing.Point(208, 40)
        Me.editDalleOreP_1.Name = "editDalleOreP_1"
        Me.editDalleOreP_1.Size = New System.Drawing.Size(40, 20)
        Me.editDalleOreP_1.TabIndex = 8
        Me.editDalleOreP_1.Tag = Nothing
        Me.editDalleOreP_1.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'lblPermesso1
        '
        Me.lblPermesso1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPermesso1.Location = New System.Drawing.Point(8, 40)
        Me.lblPermesso1.Name = "lblPermesso1"
        Me.lblPermesso1.Size = New System.Drawing.Size(24, 23)
        Me.lblPermesso1.TabIndex = 5
        Me.lblPermesso1.Text = "1."
        '
        'dtpGiornoP_1
        '
        Me.dtpGiornoP_1.CustomFormat = "dddd dd/MM/yyyy"
        Me.dtpGiornoP_1.Enabled = False
        Me.dtpGiornoP_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpGiornoP_1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpGiornoP_1.Location = New System.Drawing.Point(56, 40)
        Me.dtpGiornoP_1.Name = "dtpGiornoP_1"
        Me.dtpGiornoP_1.Size = New System.Drawing.Size(144, 20)
        Me.dtpGiornoP_1.TabIndex = 7
        Me.dtpGiornoP_1.Value = New Date(2004, 3, 6, 0, 0, 0, 0)
        '
        'TabReperibilita
        '
        Me.TabReperibilita.Controls.Add(Me.chkRep8)
        Me.TabReperibilita.Controls.Add(Me.chkRep7)
        Me.TabReperibilita.Controls.Add(Me.chkRep6)
        Me.TabReperibilita.Controls.Add(Me.chkRep5)
        Me.TabReperibilita.Controls.Add(Me.chkRep4)
        Me.TabReperibilita.Controls.Add(Me.chkRep3)
        Me.TabReperibilita.Controls.Add(Me.chkRep2)
        Me.TabReperibilita.Controls.Add(Me.chkRep1)
        Me.TabReperibilita.Controls.Add(Me.lblTotale2)
        Me.TabReperibilita.Controls.Add(Me.lblAlle2)
        Me.TabReperibilita.Controls.Add(Me.lblDalle2)
        Me.TabReperibilita.Controls.Add(Me.lblGiorno2)
        Me.TabReperibilita.Controls.Add(Me.editTotaleOre8)
        Me.TabReperibilita.Controls.Add(Me.editAlleOre8)
        Me.TabReperibilita.Controls.Add(Me.editDalleOre8)
        Me.TabReperibilita.Controls.Add(Me.lblRep8)
        Me.TabReperibilita.Controls.Add(Me.dtpGiorno8)
        Me.TabReperibilita.Controls.Add(Me.editTotaleOre7)
        Me.TabReperibilita.Controls.Add(Me.editAlleOre7)
        Me.TabReperibilita.Controls.Add(Me.editDalleOre7)
        Me.TabReperibilita.Controls.Add(Me.lblRep7)
        Me.TabReperibilita.Controls.Add(Me.dtpGiorno7)
        Me.TabReperibilita.Controls.Add(Me.editTotaleOre6)
        Me.TabReperibilita.Controls.Add(Me.editAlleOre6)
        Me.TabReperibilita.Controls.Add(Me.editDalleOre6)
        Me.TabReperibilita.Controls.Add(Me.lblRep6)
        Me.TabReperibilita.Controls.Add(Me.dtpGiorno6)
        Me.TabReperibilita.Controls.Add(Me.editTotaleOre5)
        Me.TabReperibilita.Controls.Add(Me.editAlleOre5)
        Me.TabReperibilita.Controls.Add(Me.editDalleOre5)
        Me.TabReperibilita.Controls.Add(Me.lblRep5)
        Me.TabReperibilita.Controls.Add(Me.dtpGiorno5)
        Me.TabReperibilita.Controls.Add(Me.editTotaleOre4)
        Me.TabReperibilita.Controls.Add(Me.editAlleOre4)
        Me.TabReperibilita.Controls.Add(Me.editDalleOre4)
        Me.TabReperibilita.Controls.Add(Me.lblRep4)
        Me.TabReperibilita.Controls.Add(Me.dtpGiorno4)
        Me.TabReperibilita.Controls.Add(Me.editTotaleOre3)
        Me.TabReperibilita.Controls.Add(Me.editAlleOre3)
        Me.TabReperibilita.Controls.Add(Me.editDalleOre3)
        Me.TabReperibilita.Controls.Add(Me.lblRep3)
        Me.TabReperibilita.Controls.Add(Me.dtpGiorno3)
        Me.TabReperibilita.Controls.Add(Me.editTotaleOre2)
        Me.TabReperibilita.Controls.Add(Me.editAlleOre2)
        Me.TabReperibilita.Controls.Add(Me.editDalleOre2)
        Me.TabReperibilita.Controls.Add(Me.lblRep2)
        Me.TabReperibilita.Controls.Add(Me.dtpGiorno2)
        Me.TabReperibilita.Controls.Add(Me.lblTotale1)
        Me.TabReperibilita.Controls.Add(Me.lblAlle1)
        Me.TabReperibilita.Controls.Add(Me.lblDalle1)
        Me.TabReperibilita.Controls.Add(Me.lblGiorno1)
        Me.TabReperibilita.Controls.Add(Me.editTotaleOre1)
        Me.TabReperibilita.Controls.Add(Me.editAlleOre1)
        Me.TabReperibilita.Controls.Add(Me.editDalleOre1)
        Me.TabReperibilita.Controls.Add(Me.lblRep1)
        Me.TabReperibilita.Controls.Add(Me.dtpGiorno1)
        Me.TabReperibilita.Location = New System.Drawing.Point(4, 22)
        Me.TabReperibilita.Name = "TabReperibilita"
        Me.TabReperibilita.Size = New System.Drawing.Size(728, 174)
        Me.TabReperibilita.TabIndex = 1
        Me.TabReperibilita.Text = "Reperibilità"
        '
        'chkRep8
        '
        Me.chkRep8.Location = New System.Drawing.Point(392, 136)
        Me.chkRep8.Name = "chkRep8"
        Me.chkRep8.Size = New System.Drawing.Size(24, 24)
        Me.chkRep8.TabIndex = 55
        '
        'chkRep7
        '
        Me.chkRep7.Location = New System.Drawing.Point(392, 104)
        Me.chkRep7.Name = "chkRep7"
        Me.chkRep7.Size = New System.Drawing.Size(24, 24)
        Me.chkRep7.TabIndex = 54
        '
        'chkRep6
        '
        Me.chkRep6.Location = New System.Drawing.Point(392, 75)
        Me.chkRep6.Name = "chkRep6"
        Me.chkRep6.Size = New System.Drawing.Size(24, 24)
        Me.chkRep6.TabIndex = 53
        '
        'chkRep5
        '
        Me.chkRep5.Location = New System.Drawing.Point(392, 40)
        Me.chkRep5.Name = "chkRep5"
        Me.chkRep5.Size = New System.Drawing.Size(24, 24)
        Me.chkRep5.TabIndex = 52
        '
        'chkRep4
        '
        Me.chkRep4.Location = New System.Drawing.Point(32, 136)
        Me.chkRep4.Name = "chkRep4"
        Me.chkRep4.Size = New System.Drawing.Size(24, 24)
        Me.chkRep4.TabIndex = 51
        '
        'chkRep3
        '
        Me.chkRep3.Location = New System.Drawing.Point(32, 104)
        Me.chkRep3.Name = "chkRep3"
        Me.chkRep3.Size = New System.Drawing.Size(24, 24)
        Me.chkRep3.TabIndex = 50
        '
        'chkRep2
        '
        Me.chkRep2.Location = New System.Drawing.Point(32, 72)
        Me.chkRep2.Name = "chkRep2"
        Me.chkRep2.Size = New System.Drawing.Size(24, 24)
        Me.chkRep2.TabIndex = 49
        '
        'chkRep1
        '
        Me.chkRep1.Location = New System.Drawing.Point(32, 40)
        Me.chkRep1.Name = "chkRep1"
        Me.chkRep1.Size = New System.Drawing.Size(24, 24)
        Me.chkRep1.TabIndex = 48
        '
        'lblTotale2
        '
        Me.lblTotale2.ForeColor = System.Drawing.Color.Maroon
        Me.lblTotale2.Location = New System.Drawing.Point(664, 16)
        Me.lblTotale2.Name = "lblTotale2"
        Me.lblTotale2.Size = New System.Drawing.Size(40, 23)
        Me.lblTotale2.TabIndex = 7
        Me.lblTotale2.Text = "Totale"
        Me.lblTotale2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAlle2
        '
        Me.lblAlle2.ForeColor = System.Drawing.Color.Maroon
        Me.lblAlle2.Location = New System.Drawing.Point(616, 16)
        Me.lblAlle2.Name = "lblAlle2"
        Me.lblAlle2.Size = New System.Drawing.Size(40, 23)
        Me.lblAlle2.TabIndex = 6
        Me.lblAlle2.Text = "Alle"
        Me.lblAlle2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDalle2
        '
        Me.lblDalle2.ForeColor = System.Drawing.Color.Maroon
        Me.lblDalle2.Location = New System.Drawing.Point(568, 16)
        Me.lblDalle2.Name = "lblDalle2"
        Me.lblDalle2.Size = New System.Drawing.Size(40, 23)
        Me.lblDalle2.TabIndex = 5
        Me.lblDalle2.Text = "Dalle"
        Me.lblDalle2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblGiorno2
        '
        Me.lblGiorno2.ForeColor = System.Drawing.Color.Maroon
        Me.lblGiorno2.Location = New System.Drawing.Point(416, 16)
        Me.lblGiorno2.Name = "lblGiorno2"
        Me.lblGiorno2.Size = New System.Drawing.Size(144, 23)
        Me.lblGiorno2.TabIndex = 4
        Me.lblGiorno2.Text = "Giorno"
        Me.lblGiorno2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'editTotaleOre8
        '
        Me.editTotaleOre8.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editTotaleOre8.CustomFormat = "HH:mm"
        Me.editTotaleOre8.DataType = GetType(System.DateTime)
        Me.editTotaleOre8.Enabled = False
        Me.editTotaleOre8.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editTotaleOre8.Location = New System.Drawing.Point(664, 136)
        Me.editTotaleOre8.Name = "editTotaleOre8"
        Me.editTotaleOre8.Size = New System.Drawing.Size(40, 20)
        Me.editTotaleOre8.TabIndex = 47
        Me.editTotaleOre8.Tag = Nothing
        Me.editTotaleOre8.TextDetached = True
        '
        'editAlleOre8
        '
        Me.editAlleOre8.CustomFormat = "HH:mm"
        Me.editAlleOre8.DataType = GetType(System.DateTime)
        Me.editAlleOre8.Enabled = False
        Me.editAlleOre8.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editAlleOre8.Location = New System.Drawing.Point(616, 136)
        Me.editAlleOre8.Name = "editAlleOre8"
        Me.editAlleOre8.Size = New System.Drawing.Size(40, 20)
        Me.editAlleOre8.TabIndex = 46
        Me.editAlleOre8.Tag = Nothing
        Me.editAlleOre8.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'editDalleOre8
        '
        Me.editDalleOre8.CustomFormat = "HH:mm"
        Me.editDalleOre8.DataType = GetType(System.DateTime)
        Me.editDalleOre8.Enabled = False
        Me.editDalleOre8.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editDalleOre8.Location = New System.Drawing.Point(568, 136)
        Me.editDalleOre8.Name = "editDalleOre8"
        Me.editDalleOre8.Size = New System.Drawing.Size(40, 20)
        Me.editDalleOre8.TabIndex = 45
        Me.editDalleOre8.Tag = Nothing
        Me.editDalleOre8.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'lblRep8
        '
        Me.lblRep8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblRep8.Location = New System.Drawing.Point(368, 136)
        Me.lblRep8.Name = "lblRep8"
        Me.lblRep8.Size = New System.Drawing.Size(24, 23)
        Me.lblRep8.TabIndex = 43
        Me.lblRep8.Text = "8."
        '
        'dtpGiorno8
        '
        Me.dtpGiorno8.CustomFormat = "dddd dd/MM/yyyy"
        Me.dtpGiorno8.Enabled = False
        Me.dtpGiorno8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpGiorno8.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpGiorno8.Location = New System.Drawing.Point(416, 136)
        Me.dtpGiorno8.Name = "dtpGiorno8"
        Me.dtpGiorno8.Size = New System.Drawing.Size(144, 20)
        Me.dtpGiorno8.TabIndex = 44
        Me.dtpGiorno8.Value = New Date(2004, 3, 6, 0, 0, 0, 0)
        '
        'editTotaleOre7
        '
        Me.editTotaleOre7.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editTotaleOre7.CustomFormat = "HH:mm"
        Me.editTotaleOre7.DataType = GetType(System.DateTime)
        Me.editTotaleOre7.Enabled = False
        Me.editTotaleOre7.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editTotaleOre7.Location = New System.Drawing.Point(664, 104)
        Me.editTotaleOre7.Name = "editTotaleOre7"
        Me.editTotaleOre7.Size = New System.Drawing.Size(40, 20)
        Me.editTotaleOre7.TabIndex = 42
        Me.editTotaleOre7.Tag = Nothing
        Me.editTotaleOre7.TextDetached = True
        '
        'editAlleOre7
        '
        Me.editAlleOre7.CustomFormat = "HH:mm"
        Me.editAlleOre7.DataType = GetType(System.DateTime)
        Me.editAlleOre7.Enabled = False
        Me.editAlleOre7.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editAlleOre7.Location = New System.Drawing.Point(616, 104)
        Me.editAlleOre7.Name = "editAlleOre7"
        Me.editAlleOre7.Size = New System.Drawing.Size(40, 20)
        Me.editAlleOre7.TabIndex = 41
        Me.editAlleOre7.Tag = Nothing
        Me.editAlleOre7.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'editDalleOre7
        '
        Me.editDalleOre7.CustomFormat = "HH:mm"
        Me.editDalleOre7.DataType = GetType(System.DateTime)
        Me.editDalleOre7.Enabled = False
        Me.editDalleOre7.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editDalleOre7.Location = New System.Drawing.Point(568, 104)
        Me.editDalleOre7.Name = "editDalleOre7"
        Me.editDalleOre7.Size = New System.Drawing.Size(40, 20)
        Me.editDalleOre7.TabIndex = 40
        Me.editDalleOre7.Tag = Nothing
        Me.editDalleOre7.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'lblRep7
        '
        Me.lblRep7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblRep7.Location = New System.Drawing.Point(368, 104)
        Me.lblRep7.Name = "lblRep7"
        Me.lblRep7.Size = New System.Drawing.Size(24, 23)
        Me.lblRep7.TabIndex = 38
        Me.lblRep7.Text = "7."
        '
        'dtpGiorno7
        '
        Me.dtpGiorno7.CustomFormat = "dddd dd/MM/yyyy"
        Me.dtpGiorno7.Enabled = False
        Me.dtpGiorno7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpGiorno7.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpGiorno7.Location = New System.Drawing.Point(416, 104)
        Me.dtpGiorno7.Name = "dtpGiorno7"
        Me.dtpGiorno7.Size = New System.Drawing.Size(144, 20)
        Me.dtpGiorno7.TabIndex = 39
        Me.dtpGiorno7.Value = New Date(2004, 3, 6, 0, 0, 0, 0)
        '
        'editTotaleOre6
        '
        Me.editTotaleOre6.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editTotaleOre6.CustomFormat = "HH:mm"
        Me.editTotaleOre6.DataType = GetType(System.DateTime)
        Me.editTotaleOre6.Enabled = False
        Me.editTotaleOre6.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editTotaleOre6.Location = New System.Drawing.Point(664, 72)
        Me.editTotaleOre6.Name = "editTotaleOre6"
        Me.editTotaleOre6.Size = New System.Drawing.Size(40, 20)
        Me.editTotaleOre6.TabIndex = 37
        Me.editTotaleOre6.Tag = Nothing
        Me.editTotaleOre6.TextDetached = True
        '
        'editAlleOre6
        '
        Me.editAlleOre6.CustomFormat = "HH:mm"
        Me.editAlleOre6.DataType = GetType(System.DateTime)
        Me.editAlleOre6.Enabled = False
        Me.editAlleOre6.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editAlleOre6.Location = New System.Drawing.Point(616, 72)
        Me.editAlleOre6.Name = "editAlleOre6"
        Me.editAlleOre6.Size = New System.Drawing.Size(40, 20)
        Me.editAlleOre6.TabIndex = 36
        Me.editAlleOre6.Tag = Nothing
        Me.editAlleOre6.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'editDalleOre6
        '
        Me.editDalleOre6.CustomFormat = "HH:mm"
        Me.editDalleOre6.DataType = GetType(System.DateTime)
        Me.editDalleOre6.Enabled = False
        Me.editDalleOre6.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editDalleOre6.Location = New System.Drawing.Point(568, 72)
        Me.editDalleOre6.Name = "editDalleOre6"
        Me.editDalleOre6.Size = New System.Drawing.Size(40, 20)
        Me.editDalleOre6.TabIndex = 35
        Me.editDalleOre6.Tag = Nothing
        Me.editDalleOre6.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'lblRep6
        '
        Me.lblRep6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblRep6.Location = New System.Drawing.Point(368, 72)
        Me.lblRep6.Name = "lblRep6"
        Me.lblRep6.Size = New System.Drawing.Size(24, 23)
        Me.lblRep6.TabIndex = 33
        Me.lblRep6.Text = "6."
        '
        'dtpGiorno6
        '
        Me.dtpGiorno6.CustomFormat = "dddd dd/MM/yyyy"
        Me.dtpGiorno6.Enabled = False
        Me.dtpGiorno6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpGiorno6.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpGiorno6.Location = New System.Drawing.Point(416, 72)
        Me.dtpGiorno6.Name = "dtpGiorno6"
        Me.dtpGiorno6.Size = New System.Drawing.Size(144, 20)
        Me.dtpGiorno6.TabIndex = 34
        Me.dtpGiorno6.Value = New Date(2004, 3, 6, 0, 0, 0, 0)
        '
        'editTotaleOre5
        '
        Me.editTotaleOre5.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editTotaleOre5.CustomFormat = "HH:mm"
        Me.editTotaleOre5.DataType = GetType(System.DateTime)
        Me.editTotaleOre5.Enabled = False
        Me.editTotaleOre5.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editTotaleOre5.Location = New System.Drawing.Point(664, 40)
        Me.editTotaleOre5.Name = "editTotaleOre5"
        Me.editTotaleOre5.Size = New System.Drawing.Size(40, 20)
        Me.editTotaleOre5.TabIndex = 32
        Me.editTotaleOre5.Tag = Nothing
        Me.editTotaleOre5.TextDetached = True
        '
        'editAlleOre5
        '
        Me.editAlleOre5.CustomFormat = "HH:mm"
        Me.editAlleOre5.DataType = GetType(System.DateTime)
        Me.editAlleOre5.Enabled = False
        Me.editAlleOre5.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editAlleOre5.Location = New System.Drawing.Point(616, 40)
        Me.editAlleOre5.Name = "editAlleOre5"
        Me.editAlleOre5.Size = New System.Drawing.Size(40, 20)
        Me.editAlleOre5.TabIndex = 31
        Me.editAlleOre5.Tag = Nothing
        Me.editAlleOre5.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'editDalleOre5
        '
        Me.editDalleOre5.CustomFormat = "HH:mm"
        Me.editDalleOre5.DataType = GetType(System.DateTime)
        Me.editDalleOre5.Enabled = False
        Me.editDalleOre5.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.editDalleOre5.Location = New System.Drawing.Point(568, 40)
        Me.editDalleOre5.Name = "editDalleOre5"
        Me.editDalleOre5.Size = New System.Drawing.Size(40, 20)
        Me.editDalleOre5.TabIndex = 30
        Me.editDalleOre5.Tag = Nothing
        Me.editDalleOre5.Value = New Date(2004, 7, 21, 0, 0, 0, 0)
        '
        'lblRep5
        '
        Me.lblRep5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblRep5.Location = New System.Drawing.Point(368, 40)
        Me.lblRep5.Name = "lblRep5"
        Me.lblRep5.Size = New System.Drawing.Size(24, 23)
        Me.lblRep5.TabIndex = 28
        Me.lblRep5.Text = "5."
        '
        'dtpGiorno5
        '
        Me.dtpGiorno5.CustomFormat = "dddd dd/MM/yyyy"
        Me.dtpGiorno5.Enabled = False
        Me.dtpGiorno5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpGiorno5.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpGiorno5.Location = New System.Drawing.Point(416, 40)
        Me.dtpGiorno5.Name = "dtpGiorno5"
        Me.dtpGiorno5.Size = New System.Drawing.Size(144, 20)
        Me.dtpGiorno5.TabIndex = 29
        Me.dtpGiorno5.Value = New Date(2004, 3, 6, 0, 0, 0, 0)
        '
        'editTotaleOre4
        '
        Me.editTotaleOre4.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editTotaleOre4.CustomFormat = "HH:mm"
        Me.editTotaleOre4.DataType = GetType(System.DateTime)

    End Sub

End Class
