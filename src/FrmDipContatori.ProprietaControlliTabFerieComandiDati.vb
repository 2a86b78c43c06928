#Region " Imports "

Imports System
Imports System.Data
Imports System.Windows.Forms
Imports Compona.Editors
Imports Compona.CoreLib

#End Region

Partial Public Class FrmDipContatori
	Inherits System.Windows.Forms.Form

    ' NOTA: La procedura che segue è richiesta da Progettazione Windows Form
    ' Può essere modificata in Progettazione Windows Form.  
    ' Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'lblOreDaDare
        '
        Me.lblOreDaDare.Text = "Ore da dare"
        Me.lblOreDaDare.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudCORX_Sto
        '
        Me.nudCORX_Sto.ForeColor = System.Drawing.Color.Maroon
        Me.nudCORX_Sto.Location = New System.Drawing.Point(232, 128)
        Me.nudCORX_Sto.Name = "nudCORX_Sto"
        Me.nudCORX_Sto.Size = New System.Drawing.Size(48, 20)
        Me.nudCORX_Sto.TabIndex = 32
        '
        'nudCORX_Ist
        '
        Me.nudCORX_Ist.ForeColor = System.Drawing.Color.Green
        Me.nudCORX_Ist.Location = New System.Drawing.Point(120, 128)
        Me.nudCORX_Ist.Name = "nudCORX_Ist"
        Me.nudCORX_Ist.Size = New System.Drawing.Size(48, 20)
        Me.nudCORX_Ist.TabIndex = 30
        '
        'editCORX_Presi
        '
        Me.editCORX_Presi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editCORX_Presi.ForeColor = System.Drawing.Color.Maroon
        Me.editCORX_Presi.Location = New System.Drawing.Point(288, 128)
        Me.editCORX_Presi.Name = "editCORX_Presi"
        Me.editCORX_Presi.ReadOnly = True
        Me.editCORX_Presi.Size = New System.Drawing.Size(40, 20)
        Me.editCORX_Presi.TabIndex = 33
        Me.editCORX_Presi.Text = ""
        '
        'lblCORX
        '
        Me.lblCORX.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCORX.Location = New System.Drawing.Point(8, 128)
        Me.lblCORX.Name = "lblCORX"
        Me.lblCORX.Size = New System.Drawing.Size(112, 16)
        Me.lblCORX.TabIndex = 29
        Me.lblCORX.Text = "CO rischio rad."
        Me.lblCORX.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblCORX, "Codice causale CORX")
        '
        'editCORX_Residuo
        '
        Me.editCORX_Residuo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editCORX_Residuo.ForeColor = System.Drawing.Color.Navy
        Me.editCORX_Residuo.Location = New System.Drawing.Point(336, 128)
        Me.editCORX_Residuo.Name = "editCORX_Residuo"
        Me.editCORX_Residuo.ReadOnly = True
        Me.editCORX_Residuo.Size = New System.Drawing.Size(40, 20)
        Me.editCORX_Residuo.TabIndex = 34
        Me.editCORX_Residuo.Text = ""
        '
        'nudCOA_Sto
        '
        Me.nudCOA_Sto.ForeColor = System.Drawing.Color.Maroon
        Me.nudCOA_Sto.Location = New System.Drawing.Point(232, 104)
        Me.nudCOA_Sto.Name = "nudCOA_Sto"
        Me.nudCOA_Sto.Size = New System.Drawing.Size(48, 20)
        Me.nudCOA_Sto.TabIndex = 26
        '
        'nudCOA_Ist
        '
        Me.nudCOA_Ist.ForeColor = System.Drawing.Color.Green
        Me.nudCOA_Ist.Location = New System.Drawing.Point(120, 104)
        Me.nudCOA_Ist.Name = "nudCOA_Ist"
        Me.nudCOA_Ist.Size = New System.Drawing.Size(48, 20)
        Me.nudCOA_Ist.TabIndex = 24
        '
        'editCOA_Presi
        '
        Me.editCOA_Presi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editCOA_Presi.ForeColor = System.Drawing.Color.Maroon
        Me.editCOA_Presi.Location = New System.Drawing.Point(288, 104)
        Me.editCOA_Presi.Name = "editCOA_Presi"
        Me.editCOA_Presi.ReadOnly = True
        Me.editCOA_Presi.Size = New System.Drawing.Size(40, 20)
        Me.editCOA_Presi.TabIndex = 27
        Me.editCOA_Presi.Text = ""
        '
        'lblCOA
        '
        Me.lblCOA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCOA.Location = New System.Drawing.Point(8, 104)
        Me.lblCOA.Name = "lblCOA"
        Me.lblCOA.Size = New System.Drawing.Size(112, 16)
        Me.lblCOA.TabIndex = 23
        Me.lblCOA.Text = "CO aggiuntivo"
        Me.lblCOA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblCOA, "Codice causale COA")
        '
        'editCOA_Residuo
        '
        Me.editCOA_Residuo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editCOA_Residuo.ForeColor = System.Drawing.Color.Navy
        Me.editCOA_Residuo.Location = New System.Drawing.Point(336, 104)
        Me.editCOA_Residuo.Name = "editCOA_Residuo"
        Me.editCOA_Residuo.ReadOnly = True
        Me.editCOA_Residuo.Size = New System.Drawing.Size(40, 20)
        Me.editCOA_Residuo.TabIndex = 28
        Me.editCOA_Residuo.Text = ""
        '
        'nudFSAC_Sto
        '
        Me.nudFSAC_Sto.ForeColor = System.Drawing.Color.Maroon
        Me.nudFSAC_Sto.Location = New System.Drawing.Point(232, 80)
        Me.nudFSAC_Sto.Name = "nudFSAC_Sto"
        Me.nudFSAC_Sto.Size = New System.Drawing.Size(48, 20)
        Me.nudFSAC_Sto.TabIndex = 20
        '
        'nudFSAC_Ist
        '
        Me.nudFSAC_Ist.ForeColor = System.Drawing.Color.Green
        Me.nudFSAC_Ist.Location = New System.Drawing.Point(120, 80)
        Me.nudFSAC_Ist.Name = "nudFSAC_Ist"
        Me.nudFSAC_Ist.Size = New System.Drawing.Size(48, 20)
        Me.nudFSAC_Ist.TabIndex = 18
        '
        'editFSAC_Presi
        '
        Me.editFSAC_Presi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editFSAC_Presi.ForeColor = System.Drawing.Color.Maroon
        Me.editFSAC_Presi.Location = New System.Drawing.Point(288, 80)
        Me.editFSAC_Presi.Name = "editFSAC_Presi"
        Me.editFSAC_Presi.ReadOnly = True
        Me.editFSAC_Presi.Size = New System.Drawing.Size(40, 20)
        Me.editFSAC_Presi.TabIndex = 21
        Me.editFSAC_Presi.Text = ""
        '
        'lblFSAC
        '
        Me.lblFSAC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFSAC.Location = New System.Drawing.Point(8, 80)
        Me.lblFSAC.Name = "lblFSAC"
        Me.lblFSAC.Size = New System.Drawing.Size(112, 16)
        Me.lblFSAC.TabIndex = 17
        Me.lblFSAC.Text = "Festività soppresse"
        Me.lblFSAC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblFSAC, "Codice causale FS")
        '
        'editFSAC_Residuo
        '
        Me.editFSAC_Residuo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editFSAC_Residuo.ForeColor = System.Drawing.Color.Navy
        Me.editFSAC_Residuo.Location = New System.Drawing.Point(336, 80)
        Me.editFSAC_Residuo.Name = "editFSAC_Residuo"
        Me.editFSAC_Residuo.ReadOnly = True
        Me.editFSAC_Residuo.Size = New System.Drawing.Size(40, 20)
        Me.editFSAC_Residuo.TabIndex = 22
        Me.editFSAC_Residuo.Text = ""
        '
        'nudCOAC_Sto
        '
        Me.nudCOAC_Sto.ForeColor = System.Drawing.Color.Maroon
        Me.nudCOAC_Sto.Location = New System.Drawing.Point(232, 56)
        Me.nudCOAC_Sto.Name = "nudCOAC_Sto"
        Me.nudCOAC_Sto.Size = New System.Drawing.Size(48, 20)
        Me.nudCOAC_Sto.TabIndex = 13
        '
        'nudCOAC_Ist
        '
        Me.nudCOAC_Ist.ForeColor = System.Drawing.Color.Green
        Me.nudCOAC_Ist.Location = New System.Drawing.Point(120, 56)
        Me.nudCOAC_Ist.Name = "nudCOAC_Ist"
        Me.nudCOAC_Ist.Size = New System.Drawing.Size(48, 20)
        Me.nudCOAC_Ist.TabIndex = 11
        '
        'editCOAC_Presi
        '
        Me.editCOAC_Presi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editCOAC_Presi.ForeColor = System.Drawing.Color.Maroon
        Me.editCOAC_Presi.Location = New System.Drawing.Point(288, 56)
        Me.editCOAC_Presi.Name = "editCOAC_Presi"
        Me.editCOAC_Presi.ReadOnly = True
        Me.editCOAC_Presi.Size = New System.Drawing.Size(40, 20)
        Me.editCOAC_Presi.TabIndex = 14
        Me.editCOAC_Presi.Text = ""
        '
        'lblCOAC
        '
        Me.lblCOAC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCOAC.Location = New System.Drawing.Point(8, 56)
        Me.lblCOAC.Name = "lblCOAC"
        Me.lblCOAC.Size = New System.Drawing.Size(112, 16)
        Me.lblCOAC.TabIndex = 10
        Me.lblCOAC.Text = "CO anno corrente"
        Me.lblCOAC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblCOAC, "Codice causale COAC")
        '
        'editCOAC_Residuo
        '
        Me.editCOAC_Residuo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editCOAC_Residuo.ForeColor = System.Drawing.Color.Navy
        Me.editCOAC_Residuo.Location = New System.Drawing.Point(336, 56)
        Me.editCOAC_Residuo.Name = "editCOAC_Residuo"
        Me.editCOAC_Residuo.ReadOnly = True
        Me.editCOAC_Residuo.Size = New System.Drawing.Size(40, 20)
        Me.editCOAC_Residuo.TabIndex = 15
        Me.editCOAC_Residuo.Text = ""
        '
        'lblInstestazione_FerieSto
        '
        Me.lblInstestazione_FerieSto.ForeColor = System.Drawing.Color.Maroon
        Me.lblInstestazione_FerieSto.Location = New System.Drawing.Point(232, 8)
        Me.lblInstestazione_FerieSto.Name = "lblInstestazione_FerieSto"
        Me.lblInstestazione_FerieSto.Size = New System.Drawing.Size(40, 16)
        Me.lblInstestazione_FerieSto.TabIndex = 2
        Me.lblInstestazione_FerieSto.Text = "Storico"
        '
        'nudCOAP_Sto
        '
        Me.nudCOAP_Sto.ForeColor = System.Drawing.Color.Maroon
        Me.nudCOAP_Sto.Location = New System.Drawing.Point(232, 32)
        Me.nudCOAP_Sto.Name = "nudCOAP_Sto"
        Me.nudCOAP_Sto.Size = New System.Drawing.Size(48, 20)
        Me.nudCOAP_Sto.TabIndex = 7
        '
        'lblInstestazione_FerieResiduo
        '
        Me.lblInstestazione_FerieResiduo.ForeColor = System.Drawing.Color.Maroon
        Me.lblInstestazione_FerieResiduo.Location = New System.Drawing.Point(336, 8)
        Me.lblInstestazione_FerieResiduo.Name = "lblInstestazione_FerieResiduo"
        Me.lblInstestazione_FerieResiduo.Size = New System.Drawing.Size(40, 23)
        Me.lblInstestazione_FerieResiduo.TabIndex = 4
        Me.lblInstestazione_FerieResiduo.Text = "Resid."
        '
        'lblInstestazione_FeriePresi
        '
        Me.lblInstestazione_FeriePresi.ForeColor = System.Drawing.Color.Maroon
        Me.lblInstestazione_FeriePresi.Location = New System.Drawing.Point(288, 8)
        Me.lblInstestazione_FeriePresi.Name = "lblInstestazione_FeriePresi"
        Me.lblInstestazione_FeriePresi.Size = New System.Drawing.Size(40, 16)
        Me.lblInstestazione_FeriePresi.TabIndex = 3
        Me.lblInstestazione_FeriePresi.Text = "Presi"
        '
        'lblInstestazione_FerieIst
        '
        Me.lblInstestazione_FerieIst.ForeColor = System.Drawing.Color.Maroon
        Me.lblInstestazione_FerieIst.Location = New System.Drawing.Point(120, 8)
        Me.lblInstestazione_FerieIst.Name = "lblInstestazione_FerieIst"
        Me.lblInstestazione_FerieIst.Size = New System.Drawing.Size(40, 16)
        Me.lblInstestazione_FerieIst.TabIndex = 0
        Me.lblInstestazione_FerieIst.Text = "Istituz."
        '
        'editCOAP_Presi
        '
        Me.editCOAP_Presi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editCOAP_Presi.ForeColor = System.Drawing.Color.Maroon
        Me.editCOAP_Presi.Location = New System.Drawing.Point(288, 32)
        Me.editCOAP_Presi.Name = "editCOAP_Presi"
        Me.editCOAP_Presi.ReadOnly = True
        Me.editCOAP_Presi.Size = New System.Drawing.Size(40, 20)
        Me.editCOAP_Presi.TabIndex = 8
        Me.editCOAP_Presi.Text = ""
        '
        'lblCOAP
        '
        Me.lblCOAP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCOAP.Location = New System.Drawing.Point(8, 32)
        Me.lblCOAP.Name = "lblCOAP"
        Me.lblCOAP.Size = New System.Drawing.Size(112, 16)
        Me.lblCOAP.TabIndex = 5
        Me.lblCOAP.Text = "CO anno precedente"
        Me.lblCOAP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblCOAP, "Codice causale COAP")
        '
        'editCOAP_Residuo
        '
        Me.editCOAP_Residuo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.editCOAP_Residuo.ForeColor = System.Drawing.Color.Navy
        Me.editCOAP_Residuo.Location = New System.Drawing.Point(336, 32)
        Me.editCOAP_Residuo.Name = "editCOAP_Residuo"
        Me.editCOAP_Residuo.ReadOnly = True
        Me.editCOAP_Residuo.Size = New System.Drawing.Size(40, 20)
        Me.editCOAP_Residuo.TabIndex = 9
        Me.editCOAP_Residuo.Text = ""
        '
        'btnRicalcolaContatori
        '
        Me.btnRicalcolaContatori.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRicalcolaContatori.ForeColor = System.Drawing.Color.Maroon
        Me.btnRicalcolaContatori.Location = New System.Drawing.Point(506, 200)
        Me.btnRicalcolaContatori.Name = "btnRicalcolaContatori"
        Me.btnRicalcolaContatori.Size = New System.Drawing.Size(232, 23)
        Me.btnRicalcolaContatori.TabIndex = 8
        Me.btnRicalcolaContatori.Text = "Ricalcola contatori"
        '
        'daR_Contatori
        '
        Me.daR_Contatori.DeleteCommand = Me.OleDbDeleteCommand1
        Me.daR_Contatori.InsertCommand = Me.OleDbInsertCommand1
        Me.daR_Contatori.SelectCommand = Me.OleDbSelectCommand1
        Me.daR_Contatori.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "R_Contatori", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("CM_Presi", "CM_Presi"), New System.Data.Common.DataColumnMapping("CM_Sto", "CM_Sto"), New System.Data.Common.DataColumnMapping("COA_Inizio", "COA_Inizio"), New System.Data.Common.DataColumnMapping("COA_Ist", "COA_Ist"), New System.Data.Common.DataColumnMapping("COA_Presi", "COA_Presi"), New System.Data.Common.DataColumnMapping("COA_Sto", "COA_Sto"), New System.Data.Common.DataColumnMapping("COAC_Inizio", "COAC_Inizio"), New System.Data.Common.DataColumnMapping("COAC_Ist", "COAC_Ist"), New System.Data.Common.DataColumnMapping("COAC_Presi", "COAC_Presi"), New System.Data.Common.DataColumnMapping("COAC_ResiduoPAS", "COAC_ResiduoPAS"), New System.Data.Common.DataColumnMapping("COAC_Sto", "COAC_Sto"), New System.Data.Common.DataColumnMapping("COAP_Inizio", "COAP_Inizio"), New System.Data.Common.DataColumnMapping("COAP_Presi", "COAP_Presi"), New System.Data.Common.DataColumnMapping("COAP_Sto", "COAP_Sto"), New System.Data.Common.DataColumnMapping("CORX_Inizio", "CORX_Inizio"), New System.Data.Common.DataColumnMapping("CORX_Ist", "CORX_Ist"), New System.Data.Common.DataColumnMapping("CORX_Presi", "CORX_Presi"), New System.Data.Common.DataColumnMapping("CORX_Sto", "CORX_Sto"), New System.Data.Common.DataColumnMapping("CP_Presi", "CP_Presi"), New System.Data.Common.DataColumnMapping("CP_Sto", "CP_Sto"), New System.Data.Common.DataColumnMapping("FSAC_Inizio", "FSAC_Inizio"), New System.Data.Common.DataColumnMapping("FSAC_Ist", "FSAC_Ist"), New System.Data.Common.DataColumnMapping("FSAC_Presi", "FSAC_Presi"), New System.Data.Common.DataColumnMapping("FSAC_Sto", "FSAC_Sto"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDDipendente", "IDDipendente"), New System.Data.Common.DataColumnMapping("Infortunio_Presi", "Infortunio_Presi"), New System.Data.Common.DataColumnMapping("Infortunio_Sto", "Infortunio_Sto"), New System.Data.Common.DataColumnMapping("Malattia_Presi", "Malattia_Presi"), New System.Data.Common.DataColumnMapping("Malattia_Sto", "Malattia_Sto"), New System.Data.Common.DataColumnMapping("OreDaDare_Inizio", "OreDaDare_Inizio"), New System.Data.Common.DataColumnMapping("OreDaDare_Maturato", "OreDaDare_Maturato"), New System.Data.Common.DataColumnMapping("PBrevi_Ist", "PBrevi_Ist"), New System.Data.Common.DataColumnMapping("PBrevi_Presi", "PBrevi_Presi"), New System.Data.Common.DataColumnMapping("PBrevi_Sto", "PBrevi_Sto"), New System.Data.Common.DataColumnMapping("PR_AggProf_Ist", "PR_AggProf_Ist"), New System.Data.Common.DataColumnMapping("PR_AggProf_Presi", "PR_AggProf_Presi"), New System.Data.Common.DataColumnMapping("PR_AggProf_Sto", "PR_AggProf_Sto"), New System.Data.Common.DataColumnMapping("PR_ConcEsame_Ist", "PR_ConcEsame_Ist"), New System.Data.Common.DataColumnMapping("PR_ConcEsame_Presi", "PR_ConcEsame_Presi"), New System.Data.Common.DataColumnMapping("PR_ConcEsame_Sto", "PR_ConcEsame_Sto"), New System.Data.Common.DataColumnMapping("PR_CorsoAgg_Ist", "PR_CorsoAgg_Ist"), New System.Data.Common.DataColumnMapping("PR_CorsoAgg_Presi", "PR_CorsoAgg_Presi"), New System.Data.Common.DataColumnMapping("PR_CorsoAgg_Sto", "PR_CorsoAgg_Sto"), New System.Data.Common.DataColumnMapping("PR_H150_Ist", "PR_H150_Ist"), New System.Data.Common.DataColumnMapping("PR_H150_Presi", "PR_H150_Presi"), New System.Data.Common.DataColumnMapping("PR_H150_Sto", "PR_H150_Sto"), New System.Data.Common.DataColumnMapping("PR_InfermitaConiuge_Ist", "PR_InfermitaConiuge_Ist"), New System.Data.Common.DataColumnMapping("PR_InfermitaConiuge_Presi", "PR_InfermitaConiuge_Presi"), New System.Data.Common.DataColumnMapping("PR_InfermitaConiuge_Sto", "PR_InfermitaConiuge_Sto"), New System.Data.Common.DataColumnMapping("PR_L104_Ist", "PR_L104_Ist"), New System.Data.Common.DataColumnMapping("PR_L104_Presi", "PR_L104_Presi"), New System.Data.Common.DataColumnMapping("PR_L104_Sto", "PR_L104_Sto"), New System.Data.Common.DataColumnMapping("PR_Lutto_Presi", "PR_Lutto_Presi"), New System.Data.Common.DataColumnMapping("PR_Lutto_Sto", "PR_Lutto_Sto"), New System.Data.Common.DataColumnMapping("PR_MalBambino03_Presi", "PR_MalBambino03_Presi"), New System.Data.Common.DataColumnMapping("PR_MalBambino03_Sto", "PR_MalBambino03_Sto"), New System.Data.Common.DataColumnMapping("PR_MalBambino48_Ist", "PR_MalBambino48_Ist"), New System.Data.Common.DataColumnMapping("PR_MalBambino48_Presi", "PR_MalBambino48_Presi"), New System.Data.Common.DataColumnMapping("PR_MalBambino48_Sto", "PR_MalBambino48_Sto"), New System.Data.Common.DataColumnMapping("PR_Matrimonio_Presi", "PR_Matrimonio_Presi"), New System.Data.Common.DataColumnMapping("PR_Matrimonio_Sto", "PR_Matrimonio_Sto"), New System.Data.Common.DataColumnMapping("PR_NascPerso_Ist", "PR_NascPerso_Ist"), New System.Data.Common.DataColumnMapping("PR_NascPerso_Presi", "PR_NascPerso_Presi"), New System.Data.Common.DataColumnMapping("PR_NascPerso_Sto", "PR_NascPerso_Sto"), New System.Data.Common.DataColumnMapping("PR_NascPersoHH_Ist", "PR_NascPersoHH_Ist"), New System.Data.Common.DataColumnMapping("PR_NascPersoHH_Presi", "PR_NascPersoHH_Presi"), New System.Data.Common.DataColumnMapping("PR_NascPersoHH_Sto", "PR_NascPersoHH_Sto"), New System.Data.Common.DataColumnMapping("PR_Sindacale_Presi", "PR_Sindacale_Presi"), New System.Data.Common.DataColumnMapping("PR_Sindacale_Sto", "PR_Sindacale_Sto"), New System.Data.Common.DataColumnMapping("PR_Vari_Presi", "PR_Vari_Presi"), New System.Data.Common.DataColumnMapping("PR_Vari_Sto", "PR_Vari_Sto"), New System.Data.Common.DataColumnMapping("Recupero_Inizio", "Recupero_Inizio"), New System.Data.Common.DataColumnMapping("Recupero_Maturato", "Recupero_Maturato"), New System.Data.Common.DataColumnMapping("Recupero_Preso", "Recupero_Preso"), New System.Data.Common.DataColumnMapping("Recupero_PresoCNG", "Recupero_PresoCNG"), New System.Data.Common.DataColumnMapping("Recupero_PresoCNM", "Recupero_PresoCNM"), New System.Data.Common.DataColumnMapping("Straordinario_PresoCNA", "Straordinario_PresoCNA"), New System.Data.Common.DataColumnMapping("Valido_Al", "Valido_Al"), New System.Data.Common.DataColumnMapping("Valido_Dal", "Valido_Dal"), New System.Data.Common.DataColumnMapping("PR_InfermitaConiugeHH_Ist", "PR_InfermitaConiugeHH_Ist"), New System.Data.Common.DataColumnMapping("PR_InfermitaConiugeHH_Presi", "PR_InfermitaConiugeHH_Presi"), New System.Data.Common.DataColumnMapping("PR_InfermitaConiugeHH_Sto", "PR_InfermitaConiugeHH_Sto"), New System.Data.Common.DataColumnMapping("PR_L104S_Ist", "PR_L104S_Ist"), New System.Data.Common.DataColumnMapping("PR_L104S_Presi", "PR_L104S_Presi"), New System.Data.Common.DataColumnMapping("PR_L104S_Sto", "PR_L104S_Sto")})})
        Me.daR_Contatori.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM R_Contatori WHERE (ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.dcDBOverTime
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO R_Contatori(CM_Presi, CM_Sto, COA_Inizio, COA_Ist, COA_Presi, COA_St" & _
        "o, COAC_Inizio, COAC_Ist, COAC_Presi, COAC_ResiduoPAS, COAC_Sto, COAP_Inizio, CO" & _
        "AP_Presi, COAP_Sto, CORX_Inizio, CORX_Ist, CORX_Presi, CORX_Sto, CP_Presi, CP_St" & _
        "o, FSAC_Inizio, FSAC_Ist, FSAC_Presi, FSAC_Sto, IDDipendente, Infortunio_Presi, " & _
        "Infortunio_Sto, Malattia_Presi, Malattia_Sto, OreDaDare_Inizio, OreDaDare_Maturat" & _
        "o, PBrevi_Ist, PBrevi_Presi, PBrevi_Sto, PR_AggProf_Ist, PR_AggProf_Presi, PR_Agg" & _
        "Prof_Sto, PR_ConcEsame_Ist, PR_ConcEsame_Presi, PR_ConcEsame_Sto, PR_CorsoAgg_Is" & _
        "t, PR_CorsoAgg_Presi, PR_CorsoAgg_Sto, PR_H150_Ist, PR_H150_Presi, PR_H150_Sto, " & _
        "PR_InfermitaConiuge_Ist, PR_InfermitaConiuge_Presi, PR_InfermitaConiuge_Sto, PR_" & _
        "L104_Ist, PR_L104_Presi, PR_L104_Sto, PR_Lutto_Presi, PR_Lutto_Sto, PR_MalBambin" & _
        "o03_Presi, PR_MalBambino03_Sto, PR_MalBambino48_Ist, PR_MalBambino48_Presi, PR_M" & _
        "alBambino48_Sto, PR_Matrimonio_Presi, PR_Matrimonio_Sto, PR_NascPerso_Ist, PR_Na" & _
        "scPerso_Presi, PR_NascPerso_Sto, PR_NascPersoHH_Ist, PR_NascPersoHH_Presi, PR_Na" & _
        "scPersoHH_Sto, PR_Sindacale_Presi, PR_Sindacale_Sto, PR_Vari_Presi, PR_Vari_Sto," & _
        " Recupero_Inizio, Recupero_Maturato, Recupero_Preso, Recupero_PresoCNG, Recupero" & _
        "_PresoCNM, Straordinario_PresoCNA, Valido_Al, Valido_Dal, PR_InfermitaConiugeHH_" & _
        "Ist, PR_InfermitaConiugeHH_Presi, PR_InfermitaConiugeHH_Sto, PR_L104S_Ist, PR_L1" & _
        "04S_Presi, PR_L104S_Sto) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?," & _
        " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?," & _
        " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?," & _
        " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?," & _
        " ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.dcDBOverTime
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CM_Presi", System.Data.OleDb.OleDbType.SmallInt, 0, "CM_Presi"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CM_Sto", System.Data.OleDb.OleDbType.SmallInt, 0, "CM_Sto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("COA_Inizio", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "COA_Inizio"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("COA_Ist", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "COA_Ist"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("COA_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "COA_Presi"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("COA_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "COA_Sto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("COAC_Inizio", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "COAC_Inizio"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("COAC_Ist", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "COAC_Ist"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("COAC_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "COAC_Presi"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("COAC_ResiduoPAS", System.Data.OleDb.OleDbType.[Boolean], 2, "COAC_ResiduoPAS"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("COAC_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "COAC_Sto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("COAP_Inizio", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "COAP_Inizio"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("COAP_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "COAP_Presi"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("COAP_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "COAP_Sto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CORX_Inizio", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CORX_Inizio"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CORX_Ist", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CORX_Ist"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CORX_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CORX_Presi"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CORX_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CORX_Sto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CP_Presi", System.Data.OleDb.OleDbType.SmallInt, 0, "CP_Presi"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CP_Sto", System.Data.OleDb.OleDbType.SmallInt, 0, "CP_Sto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("FSAC_Inizio", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "FSAC_Inizio"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("FSAC_Ist", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "FSAC_Ist"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("FSAC_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "FSAC_Presi"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("FSAC_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "FSAC_Sto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Infortunio_Presi", System.Data.OleDb.OleDbType.SmallInt, 0, "Infortunio_Presi"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Infortunio_Sto", System.Data.OleDb.OleDbType.SmallInt, 0, "Infortunio_Sto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Malattia_Presi", System.Data.OleDb.OleDbType.SmallInt, 0, "Malattia_Presi"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Malattia_Sto", System.Data.OleDb.OleDbType.SmallInt, 0, "Malattia_Sto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("OreDaDare_Inizio", System.Data.OleDb.OleDbType.VarWChar, 7, "OreDaDare_Inizio"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("OreDaDare_Maturato", System.Data.OleDb.OleDbType.VarWChar, 7, "OreDaDare_Maturato"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PBrevi_Ist", System.Data.OleDb.OleDbType.VarWChar, 5, "PBrevi_Ist"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PBrevi_Presi", System.Data.OleDb.OleDbType.VarWChar, 5, "PBrevi_Presi"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PBrevi_Sto", System.Data.OleDb.OleDbType.VarWChar, 5, "PBrevi_Sto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_AggProf_Ist", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_AggProf_Ist"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_AggProf_Presi", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_AggProf_Presi"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_AggProf_Sto", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_AggProf_Sto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_ConcEsame_Ist", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_ConcEsame_Ist"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_ConcEsame_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_ConcEsame_Presi"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_ConcEsame_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_ConcEsame_Sto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_CorsoAgg_Ist", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_CorsoAgg_Ist"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_CorsoAgg_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_CorsoAgg_Presi"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_CorsoAgg_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_CorsoAgg_Sto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_H150_Ist", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_H150_Ist"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_H150_Presi", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_H150_Presi"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_H150_Sto", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_H150_Sto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_InfermitaConiuge_Ist", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_InfermitaConiuge_Ist"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_InfermitaConiuge_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_InfermitaConiuge_Presi"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_InfermitaConiuge_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_InfermitaConiuge_Sto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_L104_Ist", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_L104_Ist"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_L104_Presi", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_L104_Presi"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_L104_Sto", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_L104_Sto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_Lutto_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_Lutto_Presi"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_Lutto_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_Lutto_Sto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_MalBambino03_Presi", System.Data.OleDb.OleDbType.SmallInt, 0, "PR_MalBambino03_Presi"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_MalBambino03_Sto", System.Data.OleDb.OleDbType.SmallInt, 0, "PR_MalBambino03_Sto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_MalBambino48_Ist", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_MalBambino48_Ist"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_MalBambino48_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_MalBambino48_Presi"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_MalBambino48_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_MalBambino48_Sto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_Matrimonio_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_Matrimonio_Presi"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_Matrimonio_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_Matrimonio_Sto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_NascPerso_Ist", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_NascPerso_Ist"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_NascPerso_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_NascPerso_Presi"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_NascPerso_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_NascPerso_Sto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_NascPersoHH_Ist", System.Data.OleDb.OleDbType.VarWChar, 5, "PR_NascPersoHH_Ist"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_NascPersoHH_Presi", System.Data.OleDb.OleDbType.VarWChar, 5, "PR_NascPersoHH_Presi"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_NascPersoHH_Sto", System.Data.OleDb.OleDbType.VarWChar, 5, "PR_NascPersoHH_Sto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_Sindacale_Presi", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_Sindacale_Presi"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_Sindacale_Sto", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_Sindacale_Sto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_Vari_Presi", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_Vari_Presi"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_Vari_Sto", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_Vari_Sto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recupero_Inizio", System.Data.OleDb.OleDbType.VarWChar, 7, "Recupero_Inizio"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recupero_Maturato", System.Data.OleDb.OleDbType.VarWChar, 7, "Recupero_Maturato"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recupero_Preso", System.Data.OleDb.OleDbType.VarWChar, 7, "Recupero_Preso"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recupero_PresoCNG", System.Data.OleDb.OleDbType.VarWChar, 7, "Recupero_PresoCNG"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recupero_PresoCNM", System.Data.OleDb.OleDbType.VarWChar, 7, "Recupero_PresoCNM"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Straordinario_PresoCNA", System.Data.OleDb.OleDbType.VarWChar, 7, "Straordinario_PresoCNA"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valido_Al", System.Data.OleDb.OleDbType.DBDate, 0, "Valido_Al"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valido_Dal", System.Data.OleDb.OleDbType.DBDate, 0, "Valido_Dal"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_InfermitaConiugeHH_Ist", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_InfermitaConiugeHH_Ist"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_InfermitaConiugeHH_Presi", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_InfermitaConiugeHH_Presi"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_InfermitaConiugeHH_Sto", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_InfermitaConiugeHH_Sto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_L104S_Ist", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_L104S_Ist"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_L104S_Presi", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_L104S_Presi"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_L104S_Sto", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_L104S_Sto"))
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT CM_Presi, CM_Sto, COA_Inizio, COA_Ist, COA_Presi, COA_Sto, COAC_Inizio, C" & _
        "OAC_Ist, COAC_Presi, COAC_ResiduoPAS, COAC_Sto, COAP_Inizio, COAP_Presi, COAP_St" & _
        "o, CORX_Inizio, CORX_Ist, CORX_Presi, CORX_Sto, CP_Presi, CP_Sto, FSAC_Inizio, F" & _
        "SAC_Ist, FSAC_Presi, FSAC_Sto, ID, IDDipendente, Infortunio_Presi, Infortunio_St" & _
        "o, Malattia_Presi, Malattia_Sto, OreDaDare_Inizio, OreDaDare_Maturato, PBrevi_Is" & _
        "t, PBrevi_Presi, PBrevi_Sto, PR_AggProf_Ist, PR_AggProf_Presi, PR_AggProf_Sto, P" & _
        "R_ConcEsame_Ist, PR_ConcEsame_Presi, PR_ConcEsame_Sto, PR_CorsoAgg_Ist, PR_CorsoA" & _
        "gg_Presi, PR_CorsoAgg_Sto, PR_H150_Ist, PR_H150_Presi, PR_H150_Sto, PR_InfermitaC" & _
        "oniuge_Ist, PR_InfermitaConiuge_Presi, PR_InfermitaConiuge_Sto, PR_L104_Ist, PR_" & _
        "L104_Presi, PR_L104_Sto, PR_Lutto_Presi, PR_Lutto_Sto, PR_MalBambino03_Presi, PR_" & _
        "MalBambino03_Sto, PR_MalBambino48_Ist, PR_MalBambino48_Presi, PR_MalBambino48_Sto" & _
        ", PR_Matrimonio_Presi, PR_Matrimonio_Sto, PR_NascPerso_Ist, PR_NascPerso_Presi, P" & _
        "R_NascPerso_Sto, PR_NascPersoHH_Ist, PR_NascPersoHH_Presi, PR_NascPersoHH_Sto, PR" & _
        "_Sindacale_Presi, PR_Sindacale_Sto, PR_Vari_Presi, PR_Vari_Sto, Recupero_Inizio," & _
        " Recupero_Maturato, Recupero_Preso, Recupero_PresoCNG, Recupero_PresoCNM, Straord" & _
        "inario_PresoCNA, Valido_Al, Valido_Dal, PR_InfermitaConiugeHH_Ist, PR_InfermitaCo" & _
        "niugeHH_Presi, PR_InfermitaConiugeHH_Sto, PR_L104S_Ist, PR_L104S_Presi, PR_L104S_" & _
        "Sto FROM R_Contatori WHERE (IDDipendente = ?) ORDER BY Valido_Dal"
        Me.OleDbSelectCommand1.Connection = Me.dcDBOverTime
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE R_Contatori SET CM_Presi = ?, CM_Sto = ?, COA_Inizio = ?, COA_Ist = ?, COA" & _
        "_Presi = ?, COA_Sto = ?, COAC_Inizio = ?, COAC_Ist = ?, COAC_Presi = ?, COAC_Res" & _
        "iduoPAS = ?, COAC_Sto = ?, COAP_Inizio = ?, COAP_Presi = ?, COAP_Sto = ?, CORX_I" & _
        "nizio = ?, CORX_Ist = ?, CORX_Presi = ?, CORX_Sto = ?, CP_Presi = ?, CP_Sto = ?," & _
        " FSAC_Inizio = ?, FSAC_Ist = ?, FSAC_Presi = ?, FSAC_Sto = ?, IDDipendente = ?, " & _
        "Infortunio_Presi = ?, Infortunio_Sto = ?, Malattia_Presi = ?, Malattia_Sto = ?, " & _
        "OreDaDare_Inizio = ?, OreDaDare_Maturato = ?, PBrevi_Ist = ?, PBrevi_Presi = ?, " & _
        "PBrevi_Sto = ?, PR_AggProf_Ist = ?, PR_AggProf_Presi = ?, PR_AggProf_Sto = ?, PR" & _
        "_ConcEsame_Ist = ?, PR_ConcEsame_Presi = ?, PR_ConcEsame_Sto = ?, PR_CorsoAgg_Is" & _
        "t = ?, PR_CorsoAgg_Presi = ?, PR_CorsoAgg_Sto = ?, PR_H150_Ist = ?, PR_H150_Pres" & _
        "i = ?, PR_H150_Sto = ?, PR_InfermitaConiuge_Ist = ?, PR_InfermitaConiuge_Presi = " & _
        "?, PR_InfermitaConiuge_Sto = ?, PR_L104_Ist = ?, PR_L104_Presi = ?, PR_L104_Sto " & _
        "= ?, PR_Lutto_Presi = ?, PR_Lutto_Sto = ?, PR_MalBambino03_Presi = ?, PR_MalBambi" & _
        "no03_Sto = ?, PR_MalBambino48_Ist = ?, PR_MalBambino48_Presi = ?, PR_MalBambino48" & _
        "_Sto = ?, PR_Matrimonio_Presi = ?, PR_Matrimonio_Sto = ?, PR_NascPerso_Ist = ?, P" & _
        "R_NascPerso_Presi = ?, PR_NascPerso_Sto = ?, PR_NascPersoHH_Ist = ?, PR_NascPerso" & _
        "HH_Presi = ?, PR_NascPersoHH_Sto = ?, PR_Sindacale_Presi = ?, PR_Sindacale_Sto = " & _
        "?, PR_Vari_Presi = ?, PR_Vari_Sto = ?, Recupero_Inizio = ?, Recupero_Maturato = ?" & _
        ", Recupero_Preso = ?, Recupero_PresoCNG = ?, Recupero_PresoCNM = ?, Straordinari" & _
        "o_PresoCNA = ?, Valido_Al = ?, Valido_Dal = ?, PR_InfermitaConiugeHH_Ist = ?, PR_" & _
        "InfermitaConiugeHH_Presi = ?, PR_InfermitaConiugeHH_Sto = ?, PR_L104S_Ist = ?, PR" & _
        "_L104S_Presi = ?, PR_L104S_Sto = ? WHERE (ID = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.dcDBOverTime
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CM_Presi", System.Data.OleDb.OleDbType.SmallInt, 0, "CM_Presi"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CM_Sto", System.Data.OleDb.OleDbType.SmallInt, 0, "CM_Sto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("COA_Inizio", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "COA_Inizio"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("COA_Ist", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "COA_Ist"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("COA_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "COA_Presi"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("COA_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "COA_Sto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("COAC_Inizio", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "COAC_Inizio"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("COAC_Ist", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "COAC_Ist"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("COAC_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "COAC_Presi"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("COAC_ResiduoPAS", System.Data.OleDb.OleDbType.[Boolean], 2, "COAC_ResiduoPAS"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("COAC_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "COAC_Sto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("COAP_Inizio", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "COAP_Inizio"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("COAP_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "COAP_Presi"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("COAP_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "COAP_Sto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CORX_Inizio", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CORX_Inizio"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CORX_Ist", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CORX_Ist"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CORX_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CORX_Presi"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CORX_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CORX_Sto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CP_Presi", System.Data.OleDb.OleDbType.SmallInt, 0, "CP_Presi"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CP_Sto", System.Data.OleDb.OleDbType.SmallInt, 0, "CP_Sto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("FSAC_Inizio", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "FSAC_Inizio"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("FSAC_Ist", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "FSAC_Ist"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("FSAC_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "FSAC_Presi"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("FSAC_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "FSAC_Sto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Infortunio_Presi", System.Data.OleDb.OleDbType.SmallInt, 0, "Infortunio_Presi"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Infortunio_Sto", System.Data.OleDb.OleDbType.SmallInt, 0, "Infortunio_Sto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Malattia_Presi", System.Data.OleDb.OleDbType.SmallInt, 0, "Malattia_Presi"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Malattia_Sto", System.Data.OleDb.OleDbType.SmallInt, 0, "Malattia_Sto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("OreDaDare_Inizio", System.Data.OleDb.OleDbType.VarWChar, 7, "OreDaDare_Inizio"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("OreDaDare_Maturato", System.Data.OleDb.OleDbType.VarWChar, 7, "OreDaDare_Maturato"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PBrevi_Ist", System.Data.OleDb.OleDbType.VarWChar, 5, "PBrevi_Ist"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PBrevi_Presi", System.Data.OleDb.OleDbType.VarWChar, 5, "PBrevi_Presi"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PBrevi_Sto", System.Data.OleDb.OleDbType.VarWChar, 5, "PBrevi_Sto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_AggProf_Ist", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_AggProf_Ist"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_AggProf_Presi", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_AggProf_Presi"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_AggProf_Sto", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_AggProf_Sto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_ConcEsame_Ist", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_ConcEsame_Ist"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_ConcEsame_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_ConcEsame_Presi"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_ConcEsame_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_ConcEsame_Sto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_CorsoAgg_Ist", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_CorsoAgg_Ist"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_CorsoAgg_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_CorsoAgg_Presi"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_CorsoAgg_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_CorsoAgg_Sto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_H150_Ist", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_H150_Ist"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_H150_Presi", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_H150_Presi"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_H150_Sto", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_H150_Sto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_InfermitaConiuge_Ist", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_InfermitaConiuge_Ist"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_InfermitaConiuge_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_InfermitaConiuge_Presi"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_InfermitaConiuge_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_InfermitaConiuge_Sto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_L104_Ist", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_L104_Ist"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_L104_Presi", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_L104_Presi"))
    End Sub

End Class
