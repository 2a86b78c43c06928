Partial Public Class FrmDipContatori
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        '
        'lblLimitazioni_lPR_InfermitaConiuge
        '
        Me.lblLimitazioni_lPR_InfermitaConiuge.Location = New System.Drawing.Point(352, 152)
        Me.lblLimitazioni_lPR_InfermitaConiuge.Name = "lblLimitazioni_lPR_InfermitaConiuge"
        Me.lblLimitazioni_lPR_InfermitaConiuge.Size = New System.Drawing.Size(96, 16)
        Me.lblLimitazioni_lPR_InfermitaConiuge.TabIndex = 36
        Me.lblLimitazioni_lPR_InfermitaConiuge.Text = "3 gg x anno"
        Me.lblLimitazioni_lPR_InfermitaConiuge.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudPR_InfermitaConiuge_Sto
        '
        Me.nudPR_InfermitaConiuge_Sto.ForeColor = System.Drawing.Color.Maroon
        Me.nudPR_InfermitaConiuge_Sto.Location = New System.Drawing.Point(176, 152)
        Me.nudPR_InfermitaConiuge_Sto.Name = "nudPR_InfermitaConiuge_Sto"
        Me.nudPR_InfermitaConiuge_Sto.Size = New System.Drawing.Size(48, 20)
        Me.nudPR_InfermitaConiuge_Sto.TabIndex = 33
        '
        'nudPR_InfermitaConiuge_Ist
        '
        Me.nudPR_InfermitaConiuge_Ist.ForeColor = System.Drawing.Color.Green
        Me.nudPR_InfermitaConiuge_Ist.Location = New System.Drawing.Point(120, 152)
        Me.nudPR_InfermitaConiuge_Ist.Name = "nudPR_InfermitaConiuge_Ist"
        Me.nudPR_InfermitaConiuge_Ist.Size = New System.Drawing.Size(48, 20)
        Me.nudPR_InfermitaConiuge_Ist.TabIndex = 32
        Me.nudPR_InfermitaConiuge_Ist.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'editPR_InfermitaConiuge_Presi
        '
        Me.editPR_InfermitaConiuge_Presi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editPR_InfermitaConiuge_Presi.ForeColor = System.Drawing.Color.Maroon
        Me.editPR_InfermitaConiuge_Presi.Location = New System.Drawing.Point(232, 152)
        Me.editPR_InfermitaConiuge_Presi.Name = "editPR_InfermitaConiuge_Presi"
        Me.editPR_InfermitaConiuge_Presi.ReadOnly = True
        Me.editPR_InfermitaConiuge_Presi.Size = New System.Drawing.Size(40, 20)
        Me.editPR_InfermitaConiuge_Presi.TabIndex = 34
        Me.editPR_InfermitaConiuge_Presi.Text = ""
        '
        'lblPR_InfermitaConiuge
        '
        Me.lblPR_InfermitaConiuge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPR_InfermitaConiuge.Location = New System.Drawing.Point(8, 152)
        Me.lblPR_InfermitaConiuge.Name = "lblPR_InfermitaConiuge"
        Me.lblPR_InfermitaConiuge.Size = New System.Drawing.Size(112, 16)
        Me.lblPR_InfermitaConiuge.TabIndex = 31
        Me.lblPR_InfermitaConiuge.Text = "Infermità coniuge"
        Me.lblPR_InfermitaConiuge.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblPR_InfermitaConiuge, "Grave infermità del coniuge o parente entro il secondo grado - Codice causale  PI" & _
                "C")
        '
        'editPR_InfermitaConiuge_Residuo
        '
        Me.editPR_InfermitaConiuge_Residuo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editPR_InfermitaConiuge_Residuo.ForeColor = System.Drawing.Color.Navy
        Me.editPR_InfermitaConiuge_Residuo.Location = New System.Drawing.Point(280, 152)
        Me.editPR_InfermitaConiuge_Residuo.Name = "editPR_InfermitaConiuge_Residuo"
        Me.editPR_InfermitaConiuge_Residuo.ReadOnly = True
        Me.editPR_InfermitaConiuge_Residuo.Size = New System.Drawing.Size(40, 20)
        Me.editPR_InfermitaConiuge_Residuo.TabIndex = 35
        Me.editPR_InfermitaConiuge_Residuo.Text = ""
        '
        'lblLimitazioni_PR_NascPerso
        '
        Me.lblLimitazioni_PR_NascPerso.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLimitazioni_PR_NascPerso.Location = New System.Drawing.Point(352, 128)
        Me.lblLimitazioni_PR_NascPerso.Name = "lblLimitazioni_PR_NascPerso"
        Me.lblLimitazioni_PR_NascPerso.Size = New System.Drawing.Size(96, 16)
        Me.lblLimitazioni_PR_NascPerso.TabIndex = 30
        Me.lblLimitazioni_PR_NascPerso.Text = "3 gg x anno"
        Me.lblLimitazioni_PR_NascPerso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudPR_NascPerso_Sto
        '
        Me.nudPR_NascPerso_Sto.ForeColor = System.Drawing.Color.Maroon
        Me.nudPR_NascPerso_Sto.Location = New System.Drawing.Point(176, 128)
        Me.nudPR_NascPerso_Sto.Name = "nudPR_NascPerso_Sto"
        Me.nudPR_NascPerso_Sto.Size = New System.Drawing.Size(48, 20)
        Me.nudPR_NascPerso_Sto.TabIndex = 27
        '
        'nudPR_NascPerso_Ist
        '
        Me.nudPR_NascPerso_Ist.ForeColor = System.Drawing.Color.Green
        Me.nudPR_NascPerso_Ist.Location = New System.Drawing.Point(120, 128)
        Me.nudPR_NascPerso_Ist.Name = "nudPR_NascPerso_Ist"
        Me.nudPR_NascPerso_Ist.Size = New System.Drawing.Size(48, 20)
        Me.nudPR_NascPerso_Ist.TabIndex = 26
        Me.nudPR_NascPerso_Ist.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'editPR_NascPerso_Presi
        '
        Me.editPR_NascPerso_Presi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editPR_NascPerso_Presi.ForeColor = System.Drawing.Color.Maroon
        Me.editPR_NascPerso_Presi.Location = New System.Drawing.Point(232, 128)
        Me.editPR_NascPerso_Presi.Name = "editPR_NascPerso_Presi"
        Me.editPR_NascPerso_Presi.ReadOnly = True
        Me.editPR_NascPerso_Presi.Size = New System.Drawing.Size(40, 20)
        Me.editPR_NascPerso_Presi.TabIndex = 28
        Me.editPR_NascPerso_Presi.Text = ""
        '
        'lblPR_NascPerso
        '
        Me.lblPR_NascPerso.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPR_NascPerso.Location = New System.Drawing.Point(8, 128)
        Me.lblPR_NascPerso.Name = "lblPR_NascPerso"
        Me.lblPR_NascPerso.Size = New System.Drawing.Size(112, 16)
        Me.lblPR_NascPerso.TabIndex = 25
        Me.lblPR_NascPerso.Text = "Nascita e personali"
        Me.lblPR_NascPerso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblPR_NascPerso, "Nascita figli o gravi motivi personali o familiari - Codice causale PNP")
        '
        'editPR_NascPerso_Residuo
        '
        Me.editPR_NascPerso_Residuo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editPR_NascPerso_Residuo.ForeColor = System.Drawing.Color.Navy
        Me.editPR_NascPerso_Residuo.Location = New System.Drawing.Point(280, 128)
        Me.editPR_NascPerso_Residuo.Name = "editPR_NascPerso_Residuo"
        Me.editPR_NascPerso_Residuo.ReadOnly = True
        Me.editPR_NascPerso_Residuo.Size = New System.Drawing.Size(40, 20)
        Me.editPR_NascPerso_Residuo.TabIndex = 29
        Me.editPR_NascPerso_Residuo.Text = ""
        '
        'lblLimitazioni_PR_Lutto
        '
        Me.lblLimitazioni_PR_Lutto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLimitazioni_PR_Lutto.Location = New System.Drawing.Point(352, 104)
        Me.lblLimitazioni_PR_Lutto.Name = "lblLimitazioni_PR_Lutto"
        Me.lblLimitazioni_PR_Lutto.Size = New System.Drawing.Size(96, 16)
        Me.lblLimitazioni_PR_Lutto.TabIndex = 24
        Me.lblLimitazioni_PR_Lutto.Text = "3 gg x evento"
        Me.lblLimitazioni_PR_Lutto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudPR_Lutto_Sto
        '
        Me.nudPR_Lutto_Sto.ForeColor = System.Drawing.Color.Maroon
        Me.nudPR_Lutto_Sto.Location = New System.Drawing.Point(176, 104)
        Me.nudPR_Lutto_Sto.Name = "nudPR_Lutto_Sto"
        Me.nudPR_Lutto_Sto.Size = New System.Drawing.Size(48, 20)
        Me.nudPR_Lutto_Sto.TabIndex = 22
        '
        'editPR_Lutto_Presi
        '
        Me.editPR_Lutto_Presi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editPR_Lutto_Presi.ForeColor = System.Drawing.Color.Maroon
        Me.editPR_Lutto_Presi.Location = New System.Drawing.Point(232, 104)
        Me.editPR_Lutto_Presi.Name = "editPR_Lutto_Presi"
        Me.editPR_Lutto_Presi.ReadOnly = True
        Me.editPR_Lutto_Presi.Size = New System.Drawing.Size(40, 20)
        Me.editPR_Lutto_Presi.TabIndex = 23
        Me.editPR_Lutto_Presi.Text = ""
        '
        'lblPR_Lutto
        '
        Me.lblPR_Lutto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPR_Lutto.Location = New System.Drawing.Point(8, 104)
        Me.lblPR_Lutto.Name = "lblPR_Lutto"
        Me.lblPR_Lutto.Size = New System.Drawing.Size(112, 16)
        Me.lblPR_Lutto.TabIndex = 21
        Me.lblPR_Lutto.Text = "Lutto"
        Me.lblPR_Lutto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblPR_Lutto, "Codice causale CSL")
        '
        'lblLimitazioni_PR_Matrimonio
        '
        Me.lblLimitazioni_PR_Matrimonio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLimitazioni_PR_Matrimonio.Location = New System.Drawing.Point(352, 80)
        Me.lblLimitazioni_PR_Matrimonio.Name = "lblLimitazioni_PR_Matrimonio"
        Me.lblLimitazioni_PR_Matrimonio.Size = New System.Drawing.Size(96, 16)
        Me.lblLimitazioni_PR_Matrimonio.TabIndex = 20
        Me.lblLimitazioni_PR_Matrimonio.Text = "15 gg x evento"
        Me.lblLimitazioni_PR_Matrimonio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudPR_Matrimonio_Sto
        '
        Me.nudPR_Matrimonio_Sto.ForeColor = System.Drawing.Color.Maroon
        Me.nudPR_Matrimonio_Sto.Location = New System.Drawing.Point(176, 80)
        Me.nudPR_Matrimonio_Sto.Name = "nudPR_Matrimonio_Sto"
        Me.nudPR_Matrimonio_Sto.Size = New System.Drawing.Size(48, 20)
        Me.nudPR_Matrimonio_Sto.TabIndex = 18
        '
        'editPR_Matrimonio_Presi
        '
        Me.editPR_Matrimonio_Presi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editPR_Matrimonio_Presi.ForeColor = System.Drawing.Color.Maroon
        Me.editPR_Matrimonio_Presi.Location = New System.Drawing.Point(232, 80)
        Me.editPR_Matrimonio_Presi.Name = "editPR_Matrimonio_Presi"
        Me.editPR_Matrimonio_Presi.ReadOnly = True
        Me.editPR_Matrimonio_Presi.Size = New System.Drawing.Size(40, 20)
        Me.editPR_Matrimonio_Presi.TabIndex = 19
        Me.editPR_Matrimonio_Presi.Text = ""
        '
        'lblPR_Matrimonio
        '
        Me.lblPR_Matrimonio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPR_Matrimonio.Location = New System.Drawing.Point(8, 80)
        Me.lblPR_Matrimonio.Name = "lblPR_Matrimonio"
        Me.lblPR_Matrimonio.Size = New System.Drawing.Size(112, 16)
        Me.lblPR_Matrimonio.TabIndex = 17
        Me.lblPR_Matrimonio.Text = "Matrimonio"
        Me.lblPR_Matrimonio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblPR_Matrimonio, "Codice causale MATR")
        '
        'lblLimitazioni_PR_ConcEsame
        '
        Me.lblLimitazioni_PR_ConcEsame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLimitazioni_PR_ConcEsame.Location = New System.Drawing.Point(352, 32)
        Me.lblLimitazioni_PR_ConcEsame.Name = "lblLimitazioni_PR_ConcEsame"
        Me.lblLimitazioni_PR_ConcEsame.Size = New System.Drawing.Size(96, 16)
        Me.lblLimitazioni_PR_ConcEsame.TabIndex = 10
        Me.lblLimitazioni_PR_ConcEsame.Text = "8 gg x anno"
        Me.lblLimitazioni_PR_ConcEsame.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblInstestazione_PermssiGGLimitazioni
        '
        Me.lblInstestazione_PermssiGGLimitazioni.ForeColor = System.Drawing.Color.Maroon
        Me.lblInstestazione_PermssiGGLimitazioni.Location = New System.Drawing.Point(352, 8)
        Me.lblInstestazione_PermssiGGLimitazioni.Name = "lblInstestazione_PermssiGGLimitazioni"
        Me.lblInstestazione_PermssiGGLimitazioni.Size = New System.Drawing.Size(96, 23)
        Me.lblInstestazione_PermssiGGLimitazioni.TabIndex = 4
        Me.lblInstestazione_PermssiGGLimitazioni.Text = "Limitazioni"
        '
        'lblInstestazione_PermssiGGSto
        '
        Me.lblInstestazione_PermssiGGSto.ForeColor = System.Drawing.Color.Maroon
        Me.lblInstestazione_PermssiGGSto.Location = New System.Drawing.Point(176, 8)
        Me.lblInstestazione_PermssiGGSto.Name = "lblInstestazione_PermssiGGSto"
        Me.lblInstestazione_PermssiGGSto.Size = New System.Drawing.Size(40, 16)
        Me.lblInstestazione_PermssiGGSto.TabIndex = 1
        Me.lblInstestazione_PermssiGGSto.Text = "Storico"
        '
        'nudPR_ConcEsame_Sto
        '
        Me.nudPR_ConcEsame_Sto.ForeColor = System.Drawing.Color.Maroon
        Me.nudPR_ConcEsame_Sto.Location = New System.Drawing.Point(176, 32)
        Me.nudPR_ConcEsame_Sto.Name = "nudPR_ConcEsame_Sto"
        Me.nudPR_ConcEsame_Sto.Size = New System.Drawing.Size(48, 20)
        Me.nudPR_ConcEsame_Sto.TabIndex = 7
        '
        'lblInstestazione_PermssiGGResiduo
        '
        Me.lblInstestazione_PermssiGGResiduo.ForeColor = System.Drawing.Color.Maroon
        Me.lblInstestazione_PermssiGGResiduo.Location = New System.Drawing.Point(280, 8)
        Me.lblInstestazione_PermssiGGResiduo.Name = "lblInstestazione_PermssiGGResiduo"
        Me.lblInstestazione_PermssiGGResiduo.Size = New System.Drawing.Size(40, 23)
        Me.lblInstestazione_PermssiGGResiduo.TabIndex = 3
        Me.lblInstestazione_PermssiGGResiduo.Text = "Resid."
        '
        'lblInstestazione_PermssiGGPresi
        '
        Me.lblInstestazione_PermssiGGPresi.ForeColor = System.Drawing.Color.Maroon
        Me.lblInstestazione_PermssiGGPresi.Location = New System.Drawing.Point(232, 8)
        Me.lblInstestazione_PermssiGGPresi.Name = "lblInstestazione_PermssiGGPresi"
        Me.lblInstestazione_PermssiGGPresi.Size = New System.Drawing.Size(40, 16)
        Me.lblInstestazione_PermssiGGPresi.TabIndex = 2
        Me.lblInstestazione_PermssiGGPresi.Text = "Presi"
        '
        'lblInstestazione_PermssiGGIst
        '
        Me.lblInstestazione_PermssiGGIst.ForeColor = System.Drawing.Color.Maroon
        Me.lblInstestazione_PermssiGGIst.Location = New System.Drawing.Point(120, 8)
        Me.lblInstestazione_PermssiGGIst.Name = "lblInstestazione_PermssiGGIst"
        Me.lblInstestazione_PermssiGGIst.Size = New System.Drawing.Size(40, 16)
        Me.lblInstestazione_PermssiGGIst.TabIndex = 0
        Me.lblInstestazione_PermssiGGIst.Text = "Istituz."
        '
        'nudPR_ConcEsame_Ist
        '
        Me.nudPR_ConcEsame_Ist.ForeColor = System.Drawing.Color.Green
        Me.nudPR_ConcEsame_Ist.Location = New System.Drawing.Point(120, 32)
        Me.nudPR_ConcEsame_Ist.Name = "nudPR_ConcEsame_Ist"
        Me.nudPR_ConcEsame_Ist.Size = New System.Drawing.Size(48, 20)
        Me.nudPR_ConcEsame_Ist.TabIndex = 6
        Me.nudPR_ConcEsame_Ist.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'editPR_ConcEsame_Presi
        '
        Me.editPR_ConcEsame_Presi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editPR_ConcEsame_Presi.ForeColor = System.Drawing.Color.Maroon
        Me.editPR_ConcEsame_Presi.Location = New System.Drawing.Point(232, 32)
        Me.editPR_ConcEsame_Presi.Name = "editPR_ConcEsame_Presi"
        Me.editPR_ConcEsame_Presi.ReadOnly = True
        Me.editPR_ConcEsame_Presi.Size = New System.Drawing.Size(40, 20)
        Me.editPR_ConcEsame_Presi.TabIndex = 8
        Me.editPR_ConcEsame_Presi.Text = ""
        '
        'lblPR_ConcEsame
        '
        Me.lblPR_ConcEsame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPR_ConcEsame.Location = New System.Drawing.Point(8, 32)
        Me.lblPR_ConcEsame.Name = "lblPR_ConcEsame"
        Me.lblPR_ConcEsame.Size = New System.Drawing.Size(112, 16)
        Me.lblPR_ConcEsame.TabIndex = 5
        Me.lblPR_ConcEsame.Text = "Concorsi ed esami"
        Me.lblPR_ConcEsame.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblPR_ConcEsame, "Codice causale C.ES")
        '
        'editPR_ConcEsame_Residuo
        '
        Me.editPR_ConcEsame_Residuo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editPR_ConcEsame_Residuo.ForeColor = System.Drawing.Color.Navy
        Me.editPR_ConcEsame_Residuo.Location = New System.Drawing.Point(280, 32)
        Me.editPR_ConcEsame_Residuo.Name = "editPR_ConcEsame_Residuo"
        Me.editPR_ConcEsame_Residuo.ReadOnly = True
        Me.editPR_ConcEsame_Residuo.Size = New System.Drawing.Size(40, 20)
        Me.editPR_ConcEsame_Residuo.TabIndex = 9
        Me.editPR_ConcEsame_Residuo.Text = ""
        '
        'TabPermessiHH
        '
        Me.TabPermessiHH.Controls.Add(Me.editPR_L104S_Sto)
        Me.TabPermessiHH.Controls.Add(Me.editPR_L104S_Ist)
        Me.TabPermessiHH.Controls.Add(Me.lblLimitazioni_L104S)
        Me.TabPermessiHH.Controls.Add(Me.editPR_L104S_Presi)
        Me.TabPermessiHH.Controls.Add(Me.lblPR_L104S)
        Me.TabPermessiHH.Controls.Add(Me.editPR_L104S_Residuo)
        Me.TabPermessiHH.Controls.Add(Me.editPR_InfermitaConiugeHH_Sto)
        Me.TabPermessiHH.Controls.Add(Me.editPR_InfermitaConiugeHH_Ist)
        Me.TabPermessiHH.Controls.Add(Me.lblLimitazioni_PR_InfermitaConiugeHH)
        Me.TabPermessiHH.Controls.Add(Me.editPR_InfermitaConiugeHH_Presi)
        Me.TabPermessiHH.Controls.Add(Me.lblPR_InfermitaConiugeHH)
        Me.TabPermessiHH.Controls.Add(Me.editPR_InfermitaConiugeHH_Residuo)
        Me.TabPermessiHH.Controls.Add(Me.editPR_NascPersoHH_Sto)
        Me.TabPermessiHH.Controls.Add(Me.editPR_NascPersoHH_Ist)
        Me.TabPermessiHH.Controls.Add(Me.editPR_AggProf_Sto)
        Me.TabPermessiHH.Controls.Add(Me.lblLimitazioni_NascPersoHH)
        Me.TabPermessiHH.Controls.Add(Me.editPR_NascPersoHH_Presi)
        Me.TabPermessiHH.Controls.Add(Me.lblPR_NascPersoHH)
        Me.TabPermessiHH.Controls.Add(Me.editPR_NascPersoHH_Residuo)
        Me.TabPermessiHH.Controls.Add(Me.lblLimitazioni_AggProf)
        Me.TabPermessiHH.Controls.Add(Me.editPR_AggProf_Presi)
        Me.TabPermessiHH.Controls.Add(Me.lblPR_AggProf)
        Me.TabPermessiHH.Controls.Add(Me.editPR_AggProf_Residuo)
        Me.TabPermessiHH.Controls.Add(Me.editPR_AggProf_Ist)
        Me.TabPermessiHH.Controls.Add(Me.lblInstestazione_PermssiHHLimitazioni)
        Me.TabPermessiHH.Controls.Add(Me.lblInstestazione_PermssiHHSto)
        Me.TabPermessiHH.Controls.Add(Me.lblInstestazione_PermssiHHResiduo)
        Me.TabPermessiHH.Controls.Add(Me.lblInstestazione_PermssiHHPresi)
        Me.TabPermessiHH.Controls.Add(Me.lblInstestazione_PermssiHHIst)
        Me.TabPermessiHH.Controls.Add(Me.editPR_Vari_Sto)
        Me.TabPermessiHH.Controls.Add(Me.editPBrevi_Sto)
        Me.TabPermessiHH.Controls.Add(Me.editPBrevi_Ist)
        Me.TabPermessiHH.Controls.Add(Me.editPR_Sindacale_Sto)
        Me.TabPermessiHH.Controls.Add(Me.editPR_L104_Sto)
        Me.TabPermessiHH.Controls.Add(Me.editPR_L104_Ist)
        Me.TabPermessiHH.Controls.Add(Me.editPR_H150_Sto)
        Me.TabPermessiHH.Controls.Add(Me.lblLimitazioni_PBrevi)
        Me.TabPermessiHH.Controls.Add(Me.editPBrevi_Presi)
        Me.TabPermessiHH.Controls.Add(Me.lblPBrevi)
        Me.TabPermessiHH.Controls.Add(Me.editPBrevi_Residuo)
        Me.TabPermessiHH.Controls.Add(Me.editPR_Vari_Presi)
        Me.TabPermessiHH.Controls.Add(Me.lblPR_Vari)
        Me.TabPermessiHH.Controls.Add(Me.editPR_Sindacale_Presi)
        Me.TabPermessiHH.Controls.Add(Me.lblPR_Sindacale)
        Me.TabPermessiHH.Controls.Add(Me.lblLimitazioni_PR_L104)
        Me.TabPermessiHH.Controls.Add(Me.editPR_L104_Presi)
        Me.TabPermessiHH.Controls.Add(Me.lblPR_L104)
        Me.TabPermessiHH.Controls.Add(Me.editPR_L104_Residuo)
        Me.TabPermessiHH.Controls.Add(Me.lblLimitazioni_PR_H150)
        Me.TabPermessiHH.Controls.Add(Me.editPR_H150_Presi)
        Me.TabPermessiHH.Controls.Add(Me.lblPR_H150)
        Me.TabPermessiHH.Controls.Add(Me.editPR_H150_Residuo)
        Me.TabPermessiHH.Controls.Add(Me.editPR_H150_Ist)
        Me.TabPermessiHH.Location = New System.Drawing.Point(4, 22)
        Me.TabPermessiHH.Name = "TabPermessiHH"
        Me.TabPermessiHH.Size = New System.Drawing.Size(480, 326)
        Me.TabPermessiHH.TabIndex = 3
        Me.TabPermessiHH.Text = "Permessi ad ore"
        '
        'editPR_L104S_Sto
        '
        Me.editPR_L104S_Sto.AllowDbNull = False
        Me.editPR_L104S_Sto.EditMask = "000:00"
        Me.editPR_L104S_Sto.ForeColor = System.Drawing.Color.Maroon
        Me.editPR_L104S_Sto.Location = New System.Drawing.Point(176, 152)
        Me.editPR_L104S_Sto.Name = "editPR_L104S_Sto"
        Me.editPR_L104S_Sto.PostValidation.Validation = C1.Win.C1Input.PostValidationTypeEnum.NonEmpty
        Me.editPR_L104S_Sto.Size = New System.Drawing.Size(40, 20)
        Me.editPR_L104S_Sto.TabIndex = 37
        Me.editPR_L104S_Sto.Tag = Nothing
        Me.editPR_L104S_Sto.Text = "___.__"
        Me.editPR_L104S_Sto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.editPR_L104S_Sto.TextDetached = True
        Me.editPR_L104S_Sto.Value = ""
        '
        'editPR_L104S_Ist
        '
        Me.editPR_L104S_Ist.AllowDbNull = False
        Me.editPR_L104S_Ist.EditMask = "000:00"
        Me.editPR_L104S_Ist.ForeColor = System.Drawing.Color.Green
        Me.editPR_L104S_Ist.Location = New System.Drawing.Point(120, 152)
        Me.editPR_L104S_Ist.Name = "editPR_L104S_Ist"
        Me.editPR_L104S_Ist.PostValidation.Validation = C1.Win.C1Input.PostValidationTypeEnum.NonEmpty
        Me.editPR_L104S_Ist.Size = New System.Drawing.Size(40, 20)
        Me.editPR_L104S_Ist.TabIndex = 36
        Me.editPR_L104S_Ist.Tag = Nothing
        Me.editPR_L104S_Ist.Text = "___.__"
        Me.editPR_L104S_Ist.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.editPR_L104S_Ist.TextDetached = True
        Me.editPR_L104S_Ist.Value = ""
        '
        'lblLimitazioni_L104S
        '
        Me.lblLimitazioni_L104S.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLimitazioni_L104S.Location = New System.Drawing.Point(352, 152)
        Me.lblLimitazioni_L104S.Name = "lblLimitazioni_L104S"
        Me.lblLimitazioni_L104S.Size = New System.Drawing.Size(96, 16)
        Me.lblLimitazioni_L104S.TabIndex = 40
        Me.lblLimitazioni_L104S.Text = "18 ore x mese"
        Me.lblLimitazioni_L104S.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'editPR_L104S_Presi
        '
        Me.editPR_L104S_Presi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editPR_L104S_Presi.ForeColor = System.Drawing.Color.Maroon
        Me.editPR_L104S_Presi.Location = New System.Drawing.Point(232, 152)
        Me.editPR_L104S_Presi.Name = "editPR_L104S_Presi"
        Me.editPR_L104S_Presi.ReadOnly = True
        Me.editPR_L104S_Presi.Size = New System.Drawing.Size(40, 20)
        Me.editPR_L104S_Presi.TabIndex = 38
        Me.editPR_L104S_Presi.Text = ""
        Me.editPR_L104S_Presi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPR_L104S
        '
        Me.lblPR_L104S.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPR_L104S.Location = New System.Drawing.Point(8, 152)
        Me.lblPR_L104S.Name = "lblPR_L104S"
        Me.lblPR_L104S.Size = New System.Drawing.Size(112, 16)
        Me.lblPR_L104S.TabIndex = 35
        Me.lblPR_L104S.Text = "Legge 104 personale"
        Me.lblPR_L104S.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblPR_L104S, "Codice causale L104S")
        '
        'editPR_L104S_Residuo
        '
        Me.editPR_L104S_Residuo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editPR_L104S_Residuo.ForeColor = System.Drawing.Color.Navy
        Me.editPR_L104S_Residuo.Location = New System.Drawing.Point(280, 152)
        Me.editPR_L104S_Residuo.Name = "editPR_L104S_Residuo"
        Me.editPR_L104S_Residuo.ReadOnly = True
        Me.editPR_L104S_Residuo.Size = New System.Drawing.Size(40, 20)
        Me.editPR_L104S_Residuo.TabIndex = 39
        Me.editPR_L104S_Residuo.Text = ""
        Me.editPR_L104S_Residuo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editPR_InfermitaConiugeHH_Sto
        '
        Me.editPR_InfermitaConiugeHH_Sto.AllowDbNull = False
        Me.editPR_InfermitaConiugeHH_Sto.EditMask = "00:00"
        Me.editPR_InfermitaConiugeHH_Sto.ForeColor = System.Drawing.Color.Maroon
        Me.editPR_InfermitaConiugeHH_Sto.Location = New System.Drawing.Point(176, 80)
        Me.editPR_InfermitaConiugeHH_Sto.Name = "editPR_InfermitaConiugeHH_Sto"
        Me.editPR_InfermitaConiugeHH_Sto.PostValidation.Validation = C1.Win.C1Input.PostValidationTypeEnum.NonEmpty
        Me.editPR_InfermitaConiugeHH_Sto.Size = New System.Drawing.Size(40, 20)
        Me.editPR_InfermitaConiugeHH_Sto.TabIndex = 19
        Me.editPR_InfermitaConiugeHH_Sto.Tag = Nothing
        Me.editPR_InfermitaConiugeHH_Sto.Text = "__.__"
        Me.editPR_InfermitaConiugeHH_Sto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.editPR_InfermitaConiugeHH_Sto.TextDetached = True
        Me.editPR_InfermitaConiugeHH_Sto.Value = ""
        '
        'editPR_InfermitaConiugeHH_Ist
        '
        Me.editPR_InfermitaConiugeHH_Ist.AllowDbNull = False
        Me.editPR_InfermitaConiugeHH_Ist.EditMask = "00:00"
        Me.editPR_InfermitaConiugeHH_Ist.ForeColor = System.Drawing.Color.Green
        Me.editPR_InfermitaConiugeHH_Ist.Location = New System.Drawing.Point(120, 80)
        Me.editPR_InfermitaConiugeHH_Ist.Name = "editPR_InfermitaConiugeHH_Ist"
        Me.editPR_InfermitaConiugeHH_Ist.PostValidation.Validation = C1.Win.C1Input.PostValidationTypeEnum.NonEmpty
        Me.editPR_InfermitaConiugeHH_Ist.Size = New System.Drawing.Size(40, 20)
        Me.editPR_InfermitaConiugeHH_Ist.TabIndex = 18
        Me.editPR_InfermitaConiugeHH_Ist.Tag = Nothing
        Me.editPR_InfermitaConiugeHH_Ist.Text = "__.__"
        Me.editPR_InfermitaConiugeHH_Ist.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.editPR_InfermitaConiugeHH_Ist.TextDetached = True
        Me.editPR_InfermitaConiugeHH_Ist.Value = ""
        '
        'lblLimitazioni_PR_InfermitaConiugeHH
        '
        Me.lblLimitazioni_PR_InfermitaConiugeHH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLimitazioni_PR_InfermitaConiugeHH.Location = New System.Drawing.Point(352, 80)
        Me.lblLimitazioni_PR_InfermitaConiugeHH.Name = "lblLimitazioni_PR_InfermitaConiugeHH"
        Me.lblLimitazioni_PR_InfermitaConiugeHH.Size = New System.Drawing.Size(96, 16)
        Me.lblLimitazioni_PR_InfermitaConiugeHH.TabIndex = 22
        Me.lblLimitazioni_PR_InfermitaConiugeHH.Text = "18 ore x anno"
        Me.lblLimitazioni_PR_InfermitaConiugeHH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'editPR_InfermitaConiugeHH_Presi
        '
        Me.editPR_InfermitaConiugeHH_Presi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editPR_InfermitaConiugeHH_Presi.ForeColor = System.Drawing.Color.Maroon
        Me.editPR_InfermitaConiugeHH_Presi.Location = New System.Drawing.Point(232, 80)
        Me.editPR_InfermitaConiugeHH_Presi.Name = "editPR_InfermitaConiugeHH_Presi"
        Me.editPR_InfermitaConiugeHH_Presi.ReadOnly = True
        Me.editPR_InfermitaConiugeHH_Presi.Size = New System.Drawing.Size(40, 20)
        Me.editPR_InfermitaConiugeHH_Presi.TabIndex = 20
        Me.editPR_InfermitaConiugeHH_Presi.Text = ""
        Me.editPR_InfermitaConiugeHH_Presi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPR_InfermitaConiugeHH
        '
        Me.lblPR_InfermitaConiugeHH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPR_InfermitaConiugeHH.Location = New System.Drawing.Point(8, 80)
        Me.lblPR_InfermitaConiugeHH.Name = "lblPR_InfermitaConiugeHH"
        Me.lblPR_InfermitaConiugeHH.Size = New System.Drawing.Size(112, 16)
        Me.lblPR_InfermitaConiugeHH.TabIndex = 17
        Me.lblPR_InfermitaConiugeHH.Text = "Infermità coniuge"
        Me.lblPR_InfermitaConiugeHH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblPR_InfermitaConiugeHH, "Grave infermità del coniuge o parente entro il secondo grado - Codice causale  PI" & _
                "C")
        '
        'editPR_InfermitaConiugeHH_Residuo
        '
        Me.editPR_InfermitaConiugeHH_Residuo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editPR_InfermitaConiugeHH_Residuo.ForeColor = System.Drawing.Color.Navy
        Me.editPR_InfermitaConiugeHH_Residuo.Location = New System.Drawing.Point(280, 80)
        Me.editPR_InfermitaConiugeHH_Residuo.Name = "editPR_InfermitaConiugeHH_Residuo"
        Me.editPR_InfermitaConiugeHH_Residuo.ReadOnly = True
        Me.editPR_InfermitaConiugeHH_Residuo.Size = New System.Drawing.Size(40, 20)
        Me.editPR_InfermitaConiugeHH_Residuo.TabIndex = 21
        Me.editPR_InfermitaConiugeHH_Residuo.Text = ""
        Me.editPR_InfermitaConiugeHH_Residuo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editPR_NascPersoHH_Sto
        '
        Me.editPR_NascPersoHH_Sto.AllowDbNull = False
        Me.editPR_NascPersoHH_Sto.EditMask = "00:00"
        Me.editPR_NascPersoHH_Sto.ForeColor = System.Drawing.Color.Maroon
        Me.editPR_NascPersoHH_Sto.Location = New System.Drawing.Point(176, 56)
        Me.editPR_NascPersoHH_Sto.Name = "editPR_NascPersoHH_Sto"
        Me.editPR_NascPersoHH_Sto.PostValidation.Validation = C1.Win.C1Input.PostValidationTypeEnum.NonEmpty
        Me.editPR_NascPersoHH_Sto.Size = New System.Drawing.Size(40, 20)
        Me.editPR_NascPersoHH_Sto.TabIndex = 13
        Me.editPR_NascPersoHH_Sto.Tag = Nothing
        Me.editPR_NascPersoHH_Sto.Text = "__.__"
        Me.editPR_NascPersoHH_Sto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.editPR_NascPersoHH_Sto.TextDetached = True
        Me.editPR_NascPersoHH_Sto.Value = ""
        '
        'editPR_NascPersoHH_Ist
        '
        Me.editPR_NascPersoHH_Ist.AllowDbNull = False
        Me.editPR_NascPersoHH_Ist.EditMask = "00:00"
        Me.editPR_NascPersoHH_Ist.ForeColor = System.Drawing.Color.Green
        Me.editPR_NascPersoHH_Ist.Location = New System.Drawing.Point(120, 56)
        Me.editPR_NascPersoHH_Ist.Name = "editPR_NascPersoHH_Ist"
        Me.editPR_NascPersoHH_Ist.PostValidation.Validation = C1.Win.C1Input.PostValidationTypeEnum.NonEmpty
        Me.editPR_NascPersoHH_Ist.Size = New System.Drawing.Size(40, 20)
        Me.editPR_NascPersoHH_Ist.TabIndex = 12
        Me.editPR_NascPersoHH_Ist.Tag = Nothing
        Me.editPR_NascPersoHH_Ist.Text = "__.__"
        Me.editPR_NascPersoHH_Ist.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.editPR_NascPersoHH_Ist.TextDetached = True
        Me.editPR_NascPersoHH_Ist.Value = ""
        '
        'editPR_AggProf_Sto
        '
        Me.editPR_AggProf_Sto.AllowDbNull = False
        Me.editPR_AggProf_Sto.EditMask = "000:00"
        Me.editPR_AggProf_Sto.ForeColor = System.Drawing.Color.Maroon
        Me.editPR_AggProf_Sto.Location = New System.Drawing.Point(176, 32)
        Me.editPR_AggProf_Sto.Name = "editPR_AggProf_Sto"
        Me.editPR_AggProf_Sto.PostValidation.Validation = C1.Win.C1Input.PostValidationTypeEnum.NonEmpty
        Me.editPR_AggProf_Sto.Size = New System.Drawing.Size(40, 20)
        Me.editPR_AggProf_Sto.TabIndex = 7
        Me.editPR_AggProf_Sto.Tag = Nothing
        Me.editPR_AggProf_Sto.Text = "___.__"
        Me.editPR_AggProf_Sto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.editPR_AggProf_Sto.TextDetached = True
        Me.editPR_AggProf_Sto.Value = ""
        '
        'lblLimitazioni_NascPersoHH
        '
        Me.lblLimitazioni_NascPersoHH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLimitazioni_NascPersoHH.Location = New System.Drawing.Point(352, 56)
        Me.lblLimitazioni_NascPersoHH.Name = "lblLimitazioni_NascPersoHH"
        Me.lblLimitazioni_NascPersoHH.Size = New System.Drawing.Size(96, 16)
        Me.lblLimitazioni_NascPersoHH.TabIndex = 16
        Me.lblLimitazioni_NascPersoHH.Text = "18 ore x anno"
        Me.lblLimitazioni_NascPersoHH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'editPR_NascPersoHH_Presi
        '
        Me.editPR_NascPersoHH_Presi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editPR_NascPersoHH_Presi.ForeColor = System.Drawing.Color.Maroon
        Me.editPR_NascPersoHH_Presi.Location = New System.Drawing.Point(232, 56)
        Me.editPR_NascPersoHH_Presi.Name = "editPR_NascPersoHH_Presi"
        Me.editPR_NascPersoHH_Presi.ReadOnly = True
        Me.editPR_NascPersoHH_Presi.Size = New System.Drawing.Size(40, 20)
        Me.editPR_NascPersoHH_Presi.TabIndex = 14
        Me.editPR_NascPersoHH_Presi.Text = ""
        Me.editPR_NascPersoHH_Presi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPR_NascPersoHH
        '
        Me.lblPR_NascPersoHH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPR_NascPersoHH.Location = New System.Drawing.Point(8, 56)
        Me.lblPR_NascPersoHH.Name = "lblPR_NascPersoHH"
        Me.lblPR_NascPersoHH.Size = New System.Drawing.Size(112, 16)
        Me.lblPR_NascPersoHH.TabIndex = 11
        Me.lblPR_NascPersoHH.Text = "Nascita e personali"
        Me.lblPR_NascPersoHH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblPR_NascPersoHH, "Nascita figli o gravi motivi personali o familiari - Codice causale PNP")
        '
        'editPR_NascPersoHH_Residuo
        '
        Me.editPR_NascPersoHH_Residuo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editPR_NascPersoHH_Residuo.ForeColor = System.Drawing.Color.Navy
        Me.editPR_NascPersoHH_Residuo.Location = New System.Drawing.Point(280, 56)
        Me.editPR_NascPersoHH_Residuo.Name = "editPR_NascPersoHH_Residuo"
        Me.editPR_NascPersoHH_Residuo.ReadOnly = True
        Me.editPR_NascPersoHH_Residuo.Size = New System.Drawing.Size(40, 20)
        Me.editPR_NascPersoHH_Residuo.TabIndex = 15
        Me.editPR_NascPersoHH_Residuo.Text = ""
        Me.editPR_NascPersoHH_Residuo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblLimitazioni_AggProf
        '
        Me.lblLimitazioni_AggProf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLimitazioni_AggProf.Location = New System.Drawing.Point(352, 32)
        Me.lblLimitazioni_AggProf.Name = "lblLimitazioni_AggProf"
        Me.lblLimitazioni_AggProf.Size = New System.Drawing.Size(96, 16)
        Me.lblLimitazioni_AggProf.TabIndex = 10
        Me.lblLimitazioni_AggProf.Text = "4 ore x settimana"
        Me.lblLimitazioni_AggProf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'editPR_AggProf_Presi
        '
        Me.editPR_AggProf_Presi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editPR_AggProf_Presi.ForeColor = System.Drawing.Color.Maroon
        Me.editPR_AggProf_Presi.Location = New System.Drawing.Point(232, 32)
        Me.editPR_AggProf_Presi.Name = "editPR_AggProf_Presi"
        Me.editPR_AggProf_Presi.ReadOnly = True
        Me.editPR_AggProf_Presi.Size = New System.Drawing.Size(40, 20)
        Me.editPR_AggProf_Presi.TabIndex = 8
        Me.editPR_AggProf_Presi.Text = ""
        Me.editPR_AggProf_Presi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPR_AggProf
        '
        Me.lblPR_AggProf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPR_AggProf.Location = New System.Drawing.Point(8, 32)
        Me.lblPR_AggProf.Name = "lblPR_AggProf"
        Me.lblPR_AggProf.Size = New System.Drawing.Size(112, 16)
        Me.lblPR_AggProf.TabIndex = 5
        Me.lblPR_AggProf.Text = "Agg.Professionale"
        Me.lblPR_AggProf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblPR_AggProf, "Codice causale AG.PR")
        '
        'editPR_AggProf_Residuo
        '
        Me.editPR_AggProf_Residuo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editPR_AggProf_Residuo.ForeColor = System.Drawing.Color.Navy
        Me.editPR_AggProf_Residuo.Location = New System.Drawing.Point(280, 32)
        Me.editPR_AggProf_Residuo.Name = "editPR_AggProf_Residuo"
        Me.editPR_AggProf_Residuo.ReadOnly = True
        Me.editPR_AggProf_Residuo.Size = New System.Drawing.Size(40, 20)
        Me.editPR_AggProf_Residuo.TabIndex = 9
        Me.editPR_AggProf_Residuo.Text = ""
        Me.editPR_AggProf_Residuo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editPR_AggProf_Ist
        '
        Me.editPR_AggProf_Ist.AllowDbNull = False
        Me.editPR_AggProf_Ist.EditMask = "000:00"
        Me.editPR_AggProf_Ist.ForeColor = System.Drawing.Color.Green
        Me.editPR_AggProf_Ist.Location = New System.Drawing.Point(120, 32)
        Me.editPR_AggProf_Ist.Name = "editPR_AggProf_Ist"
        Me.editPR_AggProf_Ist.PostValidation.Validation = C1.Win.C1Input.PostValidationTypeEnum.NonEmpty
        Me.editPR_AggProf_Ist.Size = New System.Drawing.Size(40, 20)
        Me.editPR_AggProf_Ist.TabIndex = 6
        Me.editPR_AggProf_Ist.Tag = Nothing
        Me.editPR_AggProf_Ist.Text = "___.__"
        Me.editPR_AggProf_Ist.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.editPR_AggProf_Ist.TextDetached = True
        Me.editPR_AggProf_Ist.Value = ""

    End Sub

End Class
