Imports C1.Win.C1Input
Imports C1.Win.C1TrueDBGrid
Imports System.Data.Odbc
Imports Compona.Editors.TextBoxesProtected
Imports Compona.Editors.ComboBoxesProtected
Imports Compona.Editors.NumericUpDownProtected
Imports Compona.Editors.CheckBoxesProtected
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmDipContatori
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        '
        'lblInstestazione_PermssiHHLimitazioni
        '
        Me.lblInstestazione_PermssiHHLimitazioni.ForeColor = System.Drawing.Color.Maroon
        Me.lblInstestazione_PermssiHHLimitazioni.Location = New System.Drawing.Point(352, 8)
        Me.lblInstestazione_PermssiHHLimitazioni.Name = "lblInstestazione_PermssiHHLimitazioni"
        Me.lblInstestazione_PermssiHHLimitazioni.Size = New System.Drawing.Size(96, 23)
        Me.lblInstestazione_PermssiHHLimitazioni.TabIndex = 4
        Me.lblInstestazione_PermssiHHLimitazioni.Text = "Limitazioni"
        '
        'lblInstestazione_PermssiHHSto
        '
        Me.lblInstestazione_PermssiHHSto.ForeColor = System.Drawing.Color.Maroon
        Me.lblInstestazione_PermssiHHSto.Location = New System.Drawing.Point(176, 8)
        Me.lblInstestazione_PermssiHHSto.Name = "lblInstestazione_PermssiHHSto"
        Me.lblInstestazione_PermssiHHSto.Size = New System.Drawing.Size(40, 16)
        Me.lblInstestazione_PermssiHHSto.TabIndex = 1
        Me.lblInstestazione_PermssiHHSto.Text = "Storico"
        '
        'lblInstestazione_PermssiHHResiduo
        '
        Me.lblInstestazione_PermssiHHResiduo.ForeColor = System.Drawing.Color.Maroon
        Me.lblInstestazione_PermssiHHResiduo.Location = New System.Drawing.Point(280, 8)
        Me.lblInstestazione_PermssiHHResiduo.Name = "lblInstestazione_PermssiHHResiduo"
        Me.lblInstestazione_PermssiHHResiduo.Size = New System.Drawing.Size(40, 23)
        Me.lblInstestazione_PermssiHHResiduo.TabIndex = 3
        Me.lblInstestazione_PermssiHHResiduo.Text = "Resid."
        '
        'lblInstestazione_PermssiHHPresi
        '
        Me.lblInstestazione_PermssiHHPresi.ForeColor = System.Drawing.Color.Maroon
        Me.lblInstestazione_PermssiHHPresi.Location = New System.Drawing.Point(232, 8)
        Me.lblInstestazione_PermssiHHPresi.Name = "lblInstestazione_PermssiHHPresi"
        Me.lblInstestazione_PermssiHHPresi.Size = New System.Drawing.Size(40, 16)
        Me.lblInstestazione_PermssiHHPresi.TabIndex = 2
        Me.lblInstestazione_PermssiHHPresi.Text = "Presi"
        '
        'lblInstestazione_PermssiHHIst
        '
        Me.lblInstestazione_PermssiHHIst.ForeColor = System.Drawing.Color.Maroon
        Me.lblInstestazione_PermssiHHIst.Location = New System.Drawing.Point(120, 8)
        Me.lblInstestazione_PermssiHHIst.Name = "lblInstestazione_PermssiHHIst"
        Me.lblInstestazione_PermssiHHIst.Size = New System.Drawing.Size(40, 16)
        Me.lblInstestazione_PermssiHHIst.TabIndex = 0
        Me.lblInstestazione_PermssiHHIst.Text = "Istituz."
        '
        'editPR_Vari_Sto
        '
        Me.editPR_Vari_Sto.AllowDbNull = False
        Me.editPR_Vari_Sto.EditMask = "000:00"
        Me.editPR_Vari_Sto.ForeColor = System.Drawing.Color.Maroon
        Me.editPR_Vari_Sto.Location = New System.Drawing.Point(176, 224)
        Me.editPR_Vari_Sto.Name = "editPR_Vari_Sto"
        Me.editPR_Vari_Sto.PostValidation.Validation = C1.Win.C1Input.PostValidationTypeEnum.PostValidationEvent
        Me.editPR_Vari_Sto.Size = New System.Drawing.Size(40, 20)
        Me.editPR_Vari_Sto.TabIndex = 51
        Me.editPR_Vari_Sto.Tag = Nothing
        Me.editPR_Vari_Sto.Text = "___.__"
        Me.editPR_Vari_Sto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.editPR_Vari_Sto.TextDetached = True
        Me.editPR_Vari_Sto.Value = ""
        '
        'editPBrevi_Sto
        '
        Me.editPBrevi_Sto.AllowDbNull = False
        Me.editPBrevi_Sto.EditMask = "00:00"
        Me.editPBrevi_Sto.ForeColor = System.Drawing.Color.Maroon
        Me.editPBrevi_Sto.Location = New System.Drawing.Point(176, 200)
        Me.editPBrevi_Sto.Name = "editPBrevi_Sto"
        Me.editPBrevi_Sto.PostValidation.Validation = C1.Win.C1Input.PostValidationTypeEnum.PostValidationEvent
        Me.editPBrevi_Sto.Size = New System.Drawing.Size(40, 20)
        Me.editPBrevi_Sto.TabIndex = 46
        Me.editPBrevi_Sto.Tag = Nothing
        Me.editPBrevi_Sto.Text = "__.__"
        Me.editPBrevi_Sto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.editPBrevi_Sto.TextDetached = True
        Me.editPBrevi_Sto.Value = ""
        '
        'editPBrevi_Ist
        '
        Me.editPBrevi_Ist.AllowDbNull = False
        Me.editPBrevi_Ist.EditMask = "00:00"
        Me.editPBrevi_Ist.ForeColor = System.Drawing.Color.Green
        Me.editPBrevi_Ist.Location = New System.Drawing.Point(120, 200)
        Me.editPBrevi_Ist.Name = "editPBrevi_Ist"
        Me.editPBrevi_Ist.PostValidation.Validation = C1.Win.C1Input.PostValidationTypeEnum.PostValidationEvent
        Me.editPBrevi_Ist.Size = New System.Drawing.Size(40, 20)
        Me.editPBrevi_Ist.TabIndex = 45
        Me.editPBrevi_Ist.Tag = Nothing
        Me.editPBrevi_Ist.Text = "__.__"
        Me.editPBrevi_Ist.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.editPBrevi_Ist.TextDetached = True
        Me.editPBrevi_Ist.Value = ""
        '
        'editPR_Sindacale_Sto
        '
        Me.editPR_Sindacale_Sto.AllowDbNull = False
        Me.editPR_Sindacale_Sto.EditMask = "000:00"
        Me.editPR_Sindacale_Sto.ForeColor = System.Drawing.Color.Maroon
        Me.editPR_Sindacale_Sto.Location = New System.Drawing.Point(176, 176)
        Me.editPR_Sindacale_Sto.Name = "editPR_Sindacale_Sto"
        Me.editPR_Sindacale_Sto.PostValidation.Validation = C1.Win.C1Input.PostValidationTypeEnum.PostValidationEvent
        Me.editPR_Sindacale_Sto.Size = New System.Drawing.Size(40, 20)
        Me.editPR_Sindacale_Sto.TabIndex = 42
        Me.editPR_Sindacale_Sto.Tag = Nothing
        Me.editPR_Sindacale_Sto.Text = "___.__"
        Me.editPR_Sindacale_Sto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.editPR_Sindacale_Sto.TextDetached = True
        Me.editPR_Sindacale_Sto.Value = ""
        '
        'editPR_L104_Sto
        '
        Me.editPR_L104_Sto.AllowDbNull = False
        Me.editPR_L104_Sto.EditMask = "000:00"
        Me.editPR_L104_Sto.ForeColor = System.Drawing.Color.Maroon
        Me.editPR_L104_Sto.Location = New System.Drawing.Point(176, 128)
        Me.editPR_L104_Sto.Name = "editPR_L104_Sto"
        Me.editPR_L104_Sto.PostValidation.Validation = C1.Win.C1Input.PostValidationTypeEnum.PostValidationEvent
        Me.editPR_L104_Sto.Size = New System.Drawing.Size(40, 20)
        Me.editPR_L104_Sto.TabIndex = 31
        Me.editPR_L104_Sto.Tag = Nothing
        Me.editPR_L104_Sto.Text = "___.__"
        Me.editPR_L104_Sto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.editPR_L104_Sto.TextDetached = True
        Me.editPR_L104_Sto.Value = ""
        '
        'editPR_L104_Ist
        '
        Me.editPR_L104_Ist.AllowDbNull = False
        Me.editPR_L104_Ist.EditMask = "000:00"
        Me.editPR_L104_Ist.ForeColor = System.Drawing.Color.Green
        Me.editPR_L104_Ist.Location = New System.Drawing.Point(120, 128)
        Me.editPR_L104_Ist.Name = "editPR_L104_Ist"
        Me.editPR_L104_Ist.PostValidation.Validation = C1.Win.C1Input.PostValidationTypeEnum.PostValidationEvent
        Me.editPR_L104_Ist.Size = New System.Drawing.Size(40, 20)
        Me.editPR_L104_Ist.TabIndex = 30
        Me.editPR_L104_Ist.Tag = Nothing
        Me.editPR_L104_Ist.Text = "___.__"
        Me.editPR_L104_Ist.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.editPR_L104_Ist.TextDetached = True
        Me.editPR_L104_Ist.Value = ""
        '
        'editPR_H150_Sto
        '
        Me.editPR_H150_Sto.AllowDbNull = False
        Me.editPR_H150_Sto.EditMask = "000:00"
        Me.editPR_H150_Sto.ForeColor = System.Drawing.Color.Maroon
        Me.editPR_H150_Sto.Location = New System.Drawing.Point(176, 104)
        Me.editPR_H150_Sto.Name = "editPR_H150_Sto"
        Me.editPR_H150_Sto.PostValidation.Validation = C1.Win.C1Input.PostValidationTypeEnum.PostValidationEvent
        Me.editPR_H150_Sto.Size = New System.Drawing.Size(40, 20)
        Me.editPR_H150_Sto.TabIndex = 25
        Me.editPR_H150_Sto.Tag = Nothing
        Me.editPR_H150_Sto.Text = "___.__"
        Me.editPR_H150_Sto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.editPR_H150_Sto.TextDetached = True
        Me.editPR_H150_Sto.Value = ""
        '
        'lblLimitazioni_PBrevi
        '
        Me.lblLimitazioni_PBrevi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLimitazioni_PBrevi.Location = New System.Drawing.Point(352, 200)
        Me.lblLimitazioni_PBrevi.Name = "lblLimitazioni_PBrevi"
        Me.lblLimitazioni_PBrevi.Size = New System.Drawing.Size(96, 16)
        Me.lblLimitazioni_PBrevi.TabIndex = 49
        Me.lblLimitazioni_PBrevi.Text = "36 ore x anno"
        Me.lblLimitazioni_PBrevi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'editPBrevi_Presi
        '
        Me.editPBrevi_Presi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editPBrevi_Presi.ForeColor = System.Drawing.Color.Maroon
        Me.editPBrevi_Presi.Location = New System.Drawing.Point(232, 200)
        Me.editPBrevi_Presi.Name = "editPBrevi_Presi"
        Me.editPBrevi_Presi.ReadOnly = True
        Me.editPBrevi_Presi.Size = New System.Drawing.Size(40, 20)
        Me.editPBrevi_Presi.TabIndex = 47
        Me.editPBrevi_Presi.Text = ""
        Me.editPBrevi_Presi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPBrevi
        '
        Me.lblPBrevi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPBrevi.Location = New System.Drawing.Point(8, 200)
        Me.lblPBrevi.Name = "lblPBrevi"
        Me.lblPBrevi.Size = New System.Drawing.Size(112, 16)
        Me.lblPBrevi.TabIndex = 44
        Me.lblPBrevi.Text = "Brevi"
        Me.lblPBrevi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblPBrevi, "Codice causale PBREV")
        '
        'editPBrevi_Residuo
        '
        Me.editPBrevi_Residuo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editPBrevi_Residuo.ForeColor = System.Drawing.Color.Navy
        Me.editPBrevi_Residuo.Location = New System.Drawing.Point(280, 200)
        Me.editPBrevi_Residuo.Name = "editPBrevi_Residuo"
        Me.editPBrevi_Residuo.ReadOnly = True
        Me.editPBrevi_Residuo.Size = New System.Drawing.Size(40, 20)
        Me.editPBrevi_Residuo.TabIndex = 48
        Me.editPBrevi_Residuo.Text = ""
        Me.editPBrevi_Residuo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editPR_Vari_Presi
        '
        Me.editPR_Vari_Presi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editPR_Vari_Presi.ForeColor = System.Drawing.Color.Maroon
        Me.editPR_Vari_Presi.Location = New System.Drawing.Point(232, 224)
        Me.editPR_Vari_Presi.Name = "editPR_Vari_Presi"
        Me.editPR_Vari_Presi.ReadOnly = True
        Me.editPR_Vari_Presi.Size = New System.Drawing.Size(40, 20)
        Me.editPR_Vari_Presi.TabIndex = 52
        Me.editPR_Vari_Presi.Text = ""
        Me.editPR_Vari_Presi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPR_Vari
        '
        Me.lblPR_Vari.Location = New System.Drawing.Point(8, 224)
        Me.lblPR_Vari.Name = "lblPR_Vari"
        Me.lblPR_Vari.Size = New System.Drawing.Size(100, 16)
        Me.lblPR_Vari.TabIndex = 50
        Me.lblPR_Vari.Text = "Vari"
        Me.ToolTip1.SetToolTip(Me.lblPR_Vari, "P.donatore di sangue, P.mandato parlamentare, ecc. - Codice causale PVARI")
        '
        'editPR_Sindacale_Presi
        '
        Me.editPR_Sindacale_Presi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editPR_Sindacale_Presi.ForeColor = System.Drawing.Color.Maroon
        Me.editPR_Sindacale_Presi.Location = New System.Drawing.Point(232, 176)
        Me.editPR_Sindacale_Presi.Name = "editPR_Sindacale_Presi"
        Me.editPR_Sindacale_Presi.ReadOnly = True
        Me.editPR_Sindacale_Presi.Size = New System.Drawing.Size(40, 20)
        Me.editPR_Sindacale_Presi.TabIndex = 43
        Me.editPR_Sindacale_Presi.Text = ""
        Me.editPR_Sindacale_Presi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPR_Sindacale
        '
        Me.lblPR_Sindacale.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPR_Sindacale.Location = New System.Drawing.Point(8, 176)
        Me.lblPR_Sindacale.Name = "lblPR_Sindacale"
        Me.lblPR_Sindacale.Size = New System.Drawing.Size(112, 16)
        Me.lblPR_Sindacale.TabIndex = 41
        Me.lblPR_Sindacale.Text = "Sindacale"
        Me.lblPR_Sindacale.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblPR_Sindacale, "Codice causale PSIN")
        '
        'lblLimitazioni_PR_L104
        '
        Me.lblLimitazioni_PR_L104.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLimitazioni_PR_L104.Location = New System.Drawing.Point(352, 128)
        Me.lblLimitazioni_PR_L104.Name = "lblLimitazioni_PR_L104"
        Me.lblLimitazioni_PR_L104.Size = New System.Drawing.Size(96, 16)
        Me.lblLimitazioni_PR_L104.TabIndex = 34
        Me.lblLimitazioni_PR_L104.Text = "18 ore x mese"
        Me.lblLimitazioni_PR_L104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'editPR_L104_Presi
        '
        Me.editPR_L104_Presi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editPR_L104_Presi.ForeColor = System.Drawing.Color.Maroon
        Me.editPR_L104_Presi.Location = New System.Drawing.Point(232, 128)
        Me.editPR_L104_Presi.Name = "editPR_L104_Presi"
        Me.editPR_L104_Presi.ReadOnly = True
        Me.editPR_L104_Presi.Size = New System.Drawing.Size(40, 20)
        Me.editPR_L104_Presi.TabIndex = 32
        Me.editPR_L104_Presi.Text = ""
        Me.editPR_L104_Presi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPR_L104
        '
        Me.lblPR_L104.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPR_L104.Location = New System.Drawing.Point(8, 128)
        Me.lblPR_L104.Name = "lblPR_L104"
        Me.lblPR_L104.Size = New System.Drawing.Size(112, 16)
        Me.lblPR_L104.TabIndex = 29
        Me.lblPR_L104.Text = "Legge 104"
        Me.lblPR_L104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblPR_L104, "Codice causale L104")
        '
        'editPR_L104_Residuo
        '
        Me.editPR_L104_Residuo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editPR_L104_Residuo.ForeColor = System.Drawing.Color.Navy
        Me.editPR_L104_Residuo.Location = New System.Drawing.Point(280, 128)
        Me.editPR_L104_Residuo.Name = "editPR_L104_Residuo"
        Me.editPR_L104_Residuo.ReadOnly = True
        Me.editPR_L104_Residuo.Size = New System.Drawing.Size(40, 20)
        Me.editPR_L104_Residuo.TabIndex = 33
        Me.editPR_L104_Residuo.Text = ""
        Me.editPR_L104_Residuo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblLimitazioni_PR_H150
        '
        Me.lblLimitazioni_PR_H150.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLimitazioni_PR_H150.Location = New System.Drawing.Point(352, 104)
        Me.lblLimitazioni_PR_H150.Name = "lblLimitazioni_PR_H150"
        Me.lblLimitazioni_PR_H150.Size = New System.Drawing.Size(96, 16)
        Me.lblLimitazioni_PR_H150.TabIndex = 28
        Me.lblLimitazioni_PR_H150.Text = "150 ore x anno"
        Me.lblLimitazioni_PR_H150.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'editPR_H150_Presi
        '
        Me.editPR_H150_Presi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editPR_H150_Presi.ForeColor = System.Drawing.Color.Maroon
        Me.editPR_H150_Presi.Location = New System.Drawing.Point(232, 104)
        Me.editPR_H150_Presi.Name = "editPR_H150_Presi"
        Me.editPR_H150_Presi.ReadOnly = True
        Me.editPR_H150_Presi.Size = New System.Drawing.Size(40, 20)
        Me.editPR_H150_Presi.TabIndex = 26
        Me.editPR_H150_Presi.Text = ""
        Me.editPR_H150_Presi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPR_H150
        '
        Me.lblPR_H150.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPR_H150.Location = New System.Drawing.Point(8, 104)
        Me.lblPR_H150.Name = "lblPR_H150"
        Me.lblPR_H150.Size = New System.Drawing.Size(112, 16)
        Me.lblPR_H150.TabIndex = 23
        Me.lblPR_H150.Text = "Studio 150 ore"
        Me.lblPR_H150.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblPR_H150, "Codice causale H150")
        '
        'editPR_H150_Residuo
        '
        Me.editPR_H150_Residuo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editPR_H150_Residuo.ForeColor = System.Drawing.Color.Navy
        Me.editPR_H150_Residuo.Location = New System.Drawing.Point(280, 104)
        Me.editPR_H150_Residuo.Name = "editPR_H150_Residuo"
        Me.editPR_H150_Residuo.ReadOnly = True
        Me.editPR_H150_Residuo.Size = New System.Drawing.Size(40, 20)
        Me.editPR_H150_Residuo.TabIndex = 27
        Me.editPR_H150_Residuo.Text = ""
        Me.editPR_H150_Residuo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editPR_H150_Ist
        '
        Me.editPR_H150_Ist.AllowDbNull = False
        Me.editPR_H150_Ist.EditMask = "000:00"
        Me.editPR_H150_Ist.ForeColor = System.Drawing.Color.Green
        Me.editPR_H150_Ist.Location = New System.Drawing.Point(120, 104)
        Me.editPR_H150_Ist.Name = "editPR_H150_Ist"
        Me.editPR_H150_Ist.PostValidation.Validation = C1.Win.C1Input.PostValidationTypeEnum.PostValidationEvent
        Me.editPR_H150_Ist.Size = New System.Drawing.Size(40, 20)
        Me.editPR_H150_Ist.TabIndex = 24
        Me.editPR_H150_Ist.Tag = Nothing
        Me.editPR_H150_Ist.Text = "___.__"
        Me.editPR_H150_Ist.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.editPR_H150_Ist.TextDetached = True
        Me.editPR_H150_Ist.Value = ""
        '
        'TabFerie
        '
        Me.TabFerie.Controls.Add(Me.editOreDaDare_Residuo)
        Me.TabFerie.Controls.Add(Me.editStraordinario_PresoCNA)
        Me.TabFerie.Controls.Add(Me.Label1)
        Me.TabFerie.Controls.Add(Me.Label3)
        Me.TabFerie.Controls.Add(Me.Label5)
        Me.TabFerie.Controls.Add(Me.Label6)
        Me.TabFerie.Controls.Add(Me.chkCOAC_ResiduoPAS)
        Me.TabFerie.Controls.Add(Me.editRecupero_PresoCNG)
        Me.TabFerie.Controls.Add(Me.lblIntestazione_RecuperiPresoCNG)
        Me.TabFerie.Controls.Add(Me.editOreDaDare_Maturato)
        Me.TabFerie.Controls.Add(Me.editOreDaDare_Inizio)
        Me.TabFerie.Controls.Add(Me.editRecupero_Maturato)
        Me.TabFerie.Controls.Add(Me.editRecupero_Inizio)
        Me.TabFerie.Controls.Add(Me.nudCORX_Inizio)
        Me.TabFerie.Controls.Add(Me.nudCOA_Inizio)
        Me.TabFerie.Controls.Add(Me.nudFSAC_Inizio)
        Me.TabFerie.Controls.Add(Me.nudCOAC_Inizio)
        Me.TabFerie.Controls.Add(Me.lblInstestazione_FerieInizio)
        Me.TabFerie.Controls.Add(Me.nudCOAP_Inizio)
        Me.TabFerie.Controls.Add(Me.editRecupero_Residuo)
        Me.TabFerie.Controls.Add(Me.lblIntestazione_RecuperiResiduo)
        Me.TabFerie.Controls.Add(Me.editRecupero_Preso)
        Me.TabFerie.Controls.Add(Me.lblRecupero)
        Me.TabFerie.Controls.Add(Me.editRecupero_PresoCNM)
        Me.TabFerie.Controls.Add(Me.lblIntestazione_RecuperiMaturato)
        Me.TabFerie.Controls.Add(Me.lblIntestazione_RecuperiPresoCNM)
        Me.TabFerie.Controls.Add(Me.lblIntestazione_RecuperiPreso)
        Me.TabFerie.Controls.Add(Me.lblIntestazione_RecuperiInizio)
        Me.TabFerie.Controls.Add(Me.lblOreDaDare)
        Me.TabFerie.Controls.Add(Me.nudCORX_Sto)
        Me.TabFerie.Controls.Add(Me.nudCORX_Ist)
        Me.TabFerie.Controls.Add(Me.editCORX_Presi)
        Me.TabFerie.Controls.Add(Me.lblCORX)
        Me.TabFerie.Controls.Add(Me.editCORX_Residuo)
        Me.TabFerie.Controls.Add(Me.nudCOA_Sto)
        Me.TabFerie.Controls.Add(Me.nudCOA_Ist)
        Me.TabFerie.Controls.Add(Me.editCOA_Presi)
        Me.TabFerie.Controls.Add(Me.lblCOA)
        Me.TabFerie.Controls.Add(Me.editCOA_Residuo)
        Me.TabFerie.Controls.Add(Me.nudFSAC_Sto)
        Me.TabFerie.Controls.Add(Me.nudFSAC_Ist)
        Me.TabFerie.Controls.Add(Me.editFSAC_Presi)
        Me.TabFerie.Controls.Add(Me.lblFSAC)
        Me.TabFerie.Controls.Add(Me.editFSAC_Residuo)
        Me.TabFerie.Controls.Add(Me.nudCOAC_Sto)
        Me.TabFerie.Controls.Add(Me.nudCOAC_Ist)
        Me.TabFerie.Controls.Add(Me.editCOAC_Presi)
        Me.TabFerie.Controls.Add(Me.lblCOAC)
        Me.TabFerie.Controls.Add(Me.editCOAC_Residuo)
        Me.TabFerie.Controls.Add(Me.lblInstestazione_FerieSto)
        Me.TabFerie.Controls.Add(Me.nudCOAP_Sto)
        Me.TabFerie.Controls.Add(Me.lblInstestazione_FerieResiduo)
        Me.TabFerie.Controls.Add(Me.lblInstestazione_FeriePresi)
        Me.TabFerie.Controls.Add(Me.lblInstestazione_FerieIst)
        Me.TabFerie.Controls.Add(Me.editCOAP_Presi)
        Me.TabFerie.Controls.Add(Me.lblCOAP)
        Me.TabFerie.Controls.Add(Me.editCOAP_Residuo)
        Me.TabFerie.Location = New System.Drawing.Point(4, 22)
        Me.TabFerie.Name = "TabFerie"
        Me.TabFerie.Size = New System.Drawing.Size(480, 326)
        Me.TabFerie.TabIndex = 2
        Me.TabFerie.Text = "Ferie, recuperi e ore da dare"
        '
        'editOreDaDare_Residuo
        '
        Me.editOreDaDare_Residuo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editOreDaDare_Residuo.ForeColor = System.Drawing.Color.Navy
        Me.editOreDaDare_Residuo.Location = New System.Drawing.Point(288, 272)
        Me.editOreDaDare_Residuo.Name = "editOreDaDare_Residuo"
        Me.editOreDaDare_Residuo.ReadOnly = True
        Me.editOreDaDare_Residuo.Size = New System.Drawing.Size(48, 20)
        Me.editOreDaDare_Residuo.TabIndex = 56
        Me.editOreDaDare_Residuo.Text = ""
        Me.editOreDaDare_Residuo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editStraordinario_PresoCNA
        '
        Me.editStraordinario_PresoCNA.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editStraordinario_PresoCNA.ForeColor = System.Drawing.Color.Maroon
        Me.editStraordinario_PresoCNA.Location = New System.Drawing.Point(232, 272)
        Me.editStraordinario_PresoCNA.Name = "editStraordinario_PresoCNA"
        Me.editStraordinario_PresoCNA.ReadOnly = True
        Me.editStraordinario_PresoCNA.Size = New System.Drawing.Size(48, 20)
        Me.editStraordinario_PresoCNA.TabIndex = 55
        Me.editStraordinario_PresoCNA.Text = ""
        Me.editStraordinario_PresoCNA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(288, 248)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 23)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "Resid."
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(176, 248)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 16)
        Me.Label3.TabIndex = 49
        Me.Label3.Text = "Maturato"
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.Maroon
        Me.Label5.Location = New System.Drawing.Point(232, 248)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 16)
        Me.Label5.TabIndex = 50
        Me.Label5.Text = "Str.CNA"
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.Maroon
        Me.Label6.Location = New System.Drawing.Point(128, 248)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 16)
        Me.Label6.TabIndex = 48
        Me.Label6.Text = "Inizio"
        '
        'chkCOAC_ResiduoPAS
        '
        Me.chkCOAC_ResiduoPAS.Location = New System.Drawing.Point(384, 48)
        Me.chkCOAC_ResiduoPAS.Name = "chkCOAC_ResiduoPAS"
        Me.chkCOAC_ResiduoPAS.Size = New System.Drawing.Size(88, 32)
        Me.chkCOAC_ResiduoPAS.TabIndex = 16
        Me.chkCOAC_ResiduoPAS.Text = "Resid. PAS"
        Me.ToolTip1.SetToolTip(Me.chkCOAC_ResiduoPAS, "Il residuo passa all'anno successivo")
        '
        'editRecupero_PresoCNG
        '
        Me.editRecupero_PresoCNG.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editRecupero_PresoCNG.ForeColor = System.Drawing.Color.Maroon
        Me.editRecupero_PresoCNG.Location = New System.Drawing.Point(288, 216)
        Me.editRecupero_PresoCNG.Name = "editRecupero_PresoCNG"
        Me.editRecupero_PresoCNG.ReadOnly = True
        Me.editRecupero_PresoCNG.Size = New System.Drawing.Size(48, 20)
        Me.editRecupero_PresoCNG.TabIndex = 45
        Me.editRecupero_PresoCNG.Text = ""
        Me.editRecupero_PresoCNG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblIntestazione_RecuperiPresoCNG
        '
        Me.lblIntestazione_RecuperiPresoCNG.ForeColor = System.Drawing.Color.Maroon
        Me.lblIntestazione_RecuperiPresoCNG.Location = New System.Drawing.Point(288, 192)
        Me.lblIntestazione_RecuperiPresoCNG.Name = "lblIntestazione_RecuperiPresoCNG"
        Me.lblIntestazione_RecuperiPresoCNG.Size = New System.Drawing.Size(40, 23)
        Me.lblIntestazione_RecuperiPresoCNG.TabIndex = 38
        Me.lblIntestazione_RecuperiPresoCNG.Text = "CNG"
        '
        'editOreDaDare_Maturato
        '
        Me.editOreDaDare_Maturato.AllowDbNull = False
        Me.editOreDaDare_Maturato.EditMask = "0000:00"
        Me.editOreDaDare_Maturato.ForeColor = System.Drawing.Color.Maroon
        Me.editOreDaDare_Maturato.Location = New System.Drawing.Point(176, 272)
        Me.editOreDaDare_Maturato.Name = "editOreDaDare_Maturato"
        Me.editOreDaDare_Maturato.PostValidation.Validation = C1.Win.C1Input.PostValidationTypeEnum.PostValidationEvent
        Me.editOreDaDare_Maturato.Size = New System.Drawing.Size(48, 20)
        Me.editOreDaDare_Maturato.TabIndex = 54
        Me.editOreDaDare_Maturato.Tag = Nothing
        Me.editOreDaDare_Maturato.Text = "____.__"
        Me.editOreDaDare_Maturato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.editOreDaDare_Maturato.TextDetached = True
        Me.editOreDaDare_Maturato.Value = ""
        '
        'editOreDaDare_Inizio
        '
        Me.editOreDaDare_Inizio.AllowDbNull = False
        Me.editOreDaDare_Inizio.EditMask = "0000:00"
        Me.editOreDaDare_Inizio.ForeColor = System.Drawing.Color.Maroon
        Me.editOreDaDare_Inizio.Location = New System.Drawing.Point(120, 272)
        Me.editOreDaDare_Inizio.Name = "editOreDaDare_Inizio"
        Me.editOreDaDare_Inizio.PostValidation.Validation = C1.Win.C1Input.PostValidationTypeEnum.PostValidationEvent
        Me.editOreDaDare_Inizio.Size = New System.Drawing.Size(48, 20)
        Me.editOreDaDare_Inizio.TabIndex = 53
        Me.editOreDaDare_Inizio.Tag = Nothing
        Me.editOreDaDare_Inizio.Text = "____.__"
        Me.editOreDaDare_Inizio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.editOreDaDare_Inizio.TextDetached = True
        Me.editOreDaDare_Inizio.Value = ""
        '
        'editRecupero_Maturato
        '
        Me.editRecupero_Maturato.AllowDbNull = False
        Me.editRecupero_Maturato.EditMask = "0000:00"
        Me.editRecupero_Maturato.ForeColor = System.Drawing.Color.Green
        Me.editRecupero_Maturato.Location = New System.Drawing.Point(176, 216)
        Me.editRecupero_Maturato.Name = "editRecupero_Maturato"
        Me.editRecupero_Maturato.PostValidation.Validation = C1.Win.C1Input.PostValidationTypeEnum.PostValidationEvent
        Me.editRecupero_Maturato.Size = New System.Drawing.Size(48, 20)
        Me.editRecupero_Maturato.TabIndex = 43
        Me.editRecupero_Maturato.Tag = Nothing
        Me.editRecupero_Maturato.Text = "____.__"
        Me.editRecupero_Maturato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.editRecupero_Maturato.TextDetached = True
        Me.editRecupero_Maturato.Value = ""
        '
        'editRecupero_Inizio
        '
        Me.editRecupero_Inizio.AllowDbNull = False
        Me.editRecupero_Inizio.EditMask = "0000:00"
        Me.editRecupero_Inizio.ForeColor = System.Drawing.Color.Green
        Me.editRecupero_Inizio.Location = New System.Drawing.Point(120, 216)
        Me.editRecupero_Inizio.Name = "editRecupero_Inizio"
        Me.editRecupero_Inizio.PostValidation.Validation = C1.Win.C1Input.PostValidationTypeEnum.PostValidationEvent
        Me.editRecupero_Inizio.Size = New System.Drawing.Size(48, 20)
        Me.editRecupero_Inizio.TabIndex = 42
        Me.editRecupero_Inizio.Tag = Nothing
        Me.editRecupero_Inizio.Text = "____.__"
        Me.editRecupero_Inizio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.editRecupero_Inizio.TextDetached = True
        Me.editRecupero_Inizio.Value = ""
        '
        'nudCORX_Inizio
        '
        Me.nudCORX_Inizio.ForeColor = System.Drawing.Color.Maroon
        Me.nudCORX_Inizio.Location = New System.Drawing.Point(176, 128)
        Me.nudCORX_Inizio.Name = "nudCORX_Inizio"
        Me.nudCORX_Inizio.Size = New System.Drawing.Size(48, 20)
        Me.nudCORX_Inizio.TabIndex = 31
        '
        'nudCOA_Inizio
        '
        Me.nudCOA_Inizio.ForeColor = System.Drawing.Color.Maroon
        Me.nudCOA_Inizio.Location = New System.Drawing.Point(176, 104)
        Me.nudCOA_Inizio.Name = "nudCOA_Inizio"
        Me.nudCOA_Inizio.Size = New System.Drawing.Size(48, 20)
        Me.nudCOA_Inizio.TabIndex = 25
        '
        'nudFSAC_Inizio
        '
        Me.nudFSAC_Inizio.ForeColor = System.Drawing.Color.Maroon
        Me.nudFSAC_Inizio.Location = New System.Drawing.Point(176, 80)
        Me.nudFSAC_Inizio.Name = "nudFSAC_Inizio"
        Me.nudFSAC_Inizio.Size = New System.Drawing.Size(48, 20)
        Me.nudFSAC_Inizio.TabIndex = 19
        '
        'nudCOAC_Inizio
        '
        Me.nudCOAC_Inizio.ForeColor = System.Drawing.Color.Maroon
        Me.nudCOAC_Inizio.Location = New System.Drawing.Point(176, 56)
        Me.nudCOAC_Inizio.Name = "nudCOAC_Inizio"
        Me.nudCOAC_Inizio.Size = New System.Drawing.Size(48, 20)
        Me.nudCOAC_Inizio.TabIndex = 12
        '
        'lblInstestazione_FerieInizio
        '
        Me.lblInstestazione_FerieInizio.ForeColor = System.Drawing.Color.Maroon
        Me.lblInstestazione_FerieInizio.Location = New System.Drawing.Point(176, 8)
        Me.lblInstestazione_FerieInizio.Name = "lblInstestazione_FerieInizio"
        Me.lblInstestazione_FerieInizio.Size = New System.Drawing.Size(40, 16)
        Me.lblInstestazione_FerieInizio.TabIndex = 1
        Me.lblInstestazione_FerieInizio.Text = "Inizio"
        '
        'nudCOAP_Inizio
        '
        Me.nudCOAP_Inizio.ForeColor = System.Drawing.Color.Maroon
        Me.nudCOAP_Inizio.Location = New System.Drawing.Point(176, 32)
        Me.nudCOAP_Inizio.Name = "nudCOAP_Inizio"
        Me.nudCOAP_Inizio.Size = New System.Drawing.Size(48, 20)
        Me.nudCOAP_Inizio.TabIndex = 6
        '
        'editRecupero_Residuo
        '
        Me.editRecupero_Residuo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editRecupero_Residuo.ForeColor = System.Drawing.Color.Navy
        Me.editRecupero_Residuo.Location = New System.Drawing.Point(400, 216)
        Me.editRecupero_Residuo.Name = "editRecupero_Residuo"
        Me.editRecupero_Residuo.ReadOnly = True
        Me.editRecupero_Residuo.Size = New System.Drawing.Size(48, 20)
        Me.editRecupero_Residuo.TabIndex = 47
        Me.editRecupero_Residuo.Text = ""
        Me.editRecupero_Residuo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblIntestazione_RecuperiResiduo
        '
        Me.lblIntestazione_RecuperiResiduo.ForeColor = System.Drawing.Color.Maroon
        Me.lblIntestazione_RecuperiResiduo.Location = New System.Drawing.Point(400, 192)
        Me.lblIntestazione_RecuperiResiduo.Name = "lblIntestazione_RecuperiResiduo"
        Me.lblIntestazione_RecuperiResiduo.Size = New System.Drawing.Size(40, 23)
        Me.lblIntestazione_RecuperiResiduo.TabIndex = 40
        Me.lblIntestazione_RecuperiResiduo.Text = "Resid."
        '
        'editRecupero_Preso
        '
        Me.editRecupero_Preso.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editRecupero_Preso.ForeColor = System.Drawing.Color.Maroon
        Me.editRecupero_Preso.Location = New System.Drawing.Point(232, 216)
        Me.editRecupero_Preso.Name = "editRecupero_Preso"
        Me.editRecupero_Preso.ReadOnly = True
        Me.editRecupero_Preso.Size = New System.Drawing.Size(48, 20)
        Me.editRecupero_Preso.TabIndex = 44
        Me.editRecupero_Preso.Text = ""
        Me.editRecupero_Preso.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRecupero
        '
        Me.lblRecupero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRecupero.Location = New System.Drawing.Point(8, 216)
        Me.lblRecupero.Name = "lblRecupero"
        Me.lblRecupero.Size = New System.Drawing.Size(112, 16)
        Me.lblRecupero.TabIndex = 41
        Me.lblRecupero.Text = "Recupero"
        Me.lblRecupero.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblRecupero, "Codice causale REMP")
        '
        'editRecupero_PresoCNM
        '
        Me.editRecupero_PresoCNM.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editRecupero_PresoCNM.ForeColor = System.Drawing.Color.Maroon
        Me.editRecupero_PresoCNM.Location = New System.Drawing.Point(344, 216)
        Me.editRecupero_PresoCNM.Name = "editRecupero_PresoCNM"
        Me.editRecupero_PresoCNM.ReadOnly = True
        Me.editRecupero_PresoCNM.Size = New System.Drawing.Size(48, 20)
        Me.editRecupero_PresoCNM.TabIndex = 46
        Me.editRecupero_PresoCNM.Text = ""
        Me.editRecupero_PresoCNM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblIntestazione_RecuperiMaturato
        '
        Me.lblIntestazione_RecuperiMaturato.ForeColor = System.Drawing.Color.Maroon
        Me.lblIntestazione_RecuperiMaturato.Location = New System.Drawing.Point(176, 192)
        Me.lblIntestazione_RecuperiMaturato.Name = "lblIntestazione_RecuperiMaturato"
        Me.lblIntestazione_RecuperiMaturato.Size = New System.Drawing.Size(56, 16)
        Me.lblIntestazione_RecuperiMaturato.TabIndex = 36
        Me.lblIntestazione_RecuperiMaturato.Text = "Maturato"
        '
        'lblIntestazione_RecuperiPresoCNM
        '
        Me.lblIntestazione_RecuperiPresoCNM.ForeColor = System.Drawing.Color.Maroon
        Me.lblIntestazione_RecuperiPresoCNM.Location = New System.Drawing.Point(344, 192)
        Me.lblIntestazione_RecuperiPresoCNM.Name = "lblIntestazione_RecuperiPresoCNM"
        Me.lblIntestazione_RecuperiPresoCNM.Size = New System.Drawing.Size(40, 23)
        Me.lblIntestazione_RecuperiPresoCNM.TabIndex = 39
        Me.lblIntestazione_RecuperiPresoCNM.Text = "CNM"
        '
        'lblIntestazione_RecuperiPreso
        '
        Me.lblIntestazione_RecuperiPreso.ForeColor = System.Drawing.Color.Maroon
        Me.lblIntestazione_RecuperiPreso.Location = New System.Drawing.Point(232, 192)
        Me.lblIntestazione_RecuperiPreso.Name = "lblIntestazione_RecuperiPreso"
        Me.lblIntestazione_RecuperiPreso.Size = New System.Drawing.Size(40, 16)
        Me.lblIntestazione_RecuperiPreso.TabIndex = 37
        Me.lblIntestazione_RecuperiPreso.Text = "Preso"
        '
        'lblIntestazione_RecuperiInizio
        '
        Me.lblIntestazione_RecuperiInizio.ForeColor = System.Drawing.Color.Maroon
        Me.lblIntestazione_RecuperiInizio.Location = New System.Drawing.Point(128, 192)
        Me.lblIntestazione_RecuperiInizio.Name = "lblIntestazione_RecuperiInizio"
        Me.lblIntestazione_RecuperiInizio.Size = New System.Drawing.Size(40, 16)
        Me.lblIntestazione_RecuperiInizio.TabIndex = 35
        Me.lblIntestazione_RecuperiInizio.Text = "Inizio"
        '
        'lblOreDaDare
        '
        Me.lblOreDaDare.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOreDaDare.Location = New System.Drawing.Point(8, 272)
        Me.lblOreDaDare.Name = "lblOreDaDare"
        Me.lblOreDaDare.Size = New System.Drawing.Size(112, 16)
        Me.lblOreDaDare.TabIndex = 52

    End Sub

#End Region

End Class
