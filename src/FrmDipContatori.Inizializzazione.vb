' Loads one employee's leave, permit and hour counters into the edit form and derives the
' remaining balance for each. On load, the form shows a status window, opens the main connection,
' sets tooltips and calls CaricaDataSet. It then calls Ultimo when dsR_Contatori.R_Contatori has
' rows and Nuovo when it is empty. The connection and status window are closed in a Finally block.
' InizializzaCampi copies every column of row i into its control, then computes each residual from
' the values the controls now hold rather than from the row itself.
Partial Public Class FrmDipContatori
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The status window is created before the Try so that the Finally block can always close and
    ''' dispose it, even when loading fails.
    ''' </summary>
    Private Sub FrmDipContatori_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        oFrmStato = New FrmStato
        oFrmStato.Show("Attendere prego", "Inizializzazione in corso ...", "")

        ' Both connection strings are assigned from shared values before any database work. Only
        ' dcDBOverTime is opened here; the log connection just gets its string.
        dcDBOverTime.ConnectionString = sConnectionStringDBServer
        dcDBOverTimeLog.ConnectionString = sConnectionStringDBServerLog

        Try
            ' The employee id and description come from shared variables set before the form
            ' loads, so they are filled even if later steps fail.
            editIDDipendente.Text = iIDDipendente
            editDatiDipendente.Text = sDatiDipendente

            ' The connection stays open only for the loading steps below and is closed in the
            ' Finally block whatever the outcome.
            dcDBOverTime.Open()

            InizializzaControlli()

            ' The empty check below depends on CaricaDataSet having filled
            ' dsR_Contatori.R_Contatori first.
            CaricaDataSet()

            ' With no saved counter rows for this employee, Nuovo is called instead of Ultimo.
            If (dsR_Contatori.R_Contatori.Rows.Count > 0) Then
                Ultimo()
            Else
                Nuovo()
            End If

            ' Selects the fourth tab, since the index is zero-based. An exception in an earlier
            ' step skips this, leaving the default tab.
            TabContenitore.SelectedIndex = 3

        Catch ex As Exception
            ' Any failure is only reported in a message box; the form stays open with whatever
            ' controls were already filled.
            MessageBox.Show(ex.Message)

        Finally
            dcDBOverTime.Close()
            oFrmStato.Close()
            oFrmStato.Dispose()
        End Try
    End Sub

    Private Sub InizializzaControlli()
        ' Only the recovery and overtime boxes get tooltips. The two formula tooltips describe the
        ' residual calculations done in InizializzaCampi.
        ToolTip1.SetToolTip(editRecupero_Preso, "Ore di recupero utilizzate su richiesta scritta del dipendente.")
        ToolTip1.SetToolTip(editRecupero_PresoCNG, "Ore di recupero utilizzate dal sistema per Compensare i Negativi Giornalieri.")
        ToolTip1.SetToolTip(editRecupero_PresoCNM, "Ore di recupero utilizzate dal sistema per Compensare i Negativi Mensili.")
        ToolTip1.SetToolTip(editRecupero_Residuo, "Maturato - (Preso + CNG + CNM)")
        ToolTip1.SetToolTip(editStraordinario_PresoCNA, "Ore di straordinario utilizzate dal sistema per Compensare i Negativi Annuali.")
        ToolTip1.SetToolTip(editOreDaDare_Residuo, "Maturato - CNA")
    End Sub

    ''' <summary>
    ''' Callers must pass a valid row index of dsR_Contatori.R_Contatori. Each column is assigned by
    ''' implicit conversion, so a DBNull or non-numeric value makes the assignment throw. Assigning
    ''' a NumericUpDown a value outside its Minimum and Maximum throws ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub InizializzaCampi(ByVal i As Integer)
        editID.Text = dsR_Contatori.R_Contatori.Rows(i)("ID")
        dtpValido_Dal.Value = dsR_Contatori.R_Contatori.Rows(i)("Valido_Dal")
        dtpValido_Al.Value = dsR_Contatori.R_Contatori.Rows(i)("Valido_Al")

        nudCM_Sto.Value = dsR_Contatori.R_Contatori.Rows(i)("CM_Sto")
        editCM_Presi.Text = dsR_Contatori.R_Contatori.Rows(i)("CM_Presi")

        nudCP_Sto.Value = dsR_Contatori.R_Contatori.Rows(i)("CP_Sto")
        editCP_Presi.Text = dsR_Contatori.R_Contatori.Rows(i)("CP_Presi")

        nudMalattia_Sto.Value = dsR_Contatori.R_Contatori.Rows(i)("Malattia_Sto")
        editMalattia_Presi.Text = dsR_Contatori.R_Contatori.Rows(i)("Malattia_Presi")

        nudInfortunio_Sto.Value = dsR_Contatori.R_Contatori.Rows(i)("Infortunio_Sto")
        editInfortunio_Presi.Text = dsR_Contatori.R_Contatori.Rows(i)("Infortunio_Presi")

        nudPR_ConcEsame_Ist.Value = dsR_Contatori.R_Contatori.Rows(i)("PR_ConcEsame_Ist")
        nudPR_ConcEsame_Sto.Value = dsR_Contatori.R_Contatori.Rows(i)("PR_ConcEsame_Sto")
        editPR_ConcEsame_Presi.Text = dsR_Contatori.R_Contatori.Rows(i)("PR_ConcEsame_Presi")
        ' Residual = Ist - (Sto + Presi). For example, Ist 10, Sto 2 and Presi 3 give 5. CInt
        ' reparses the text just written, so Presi must hold a whole-number string.
        editPR_ConcEsame_Residuo.Text = nudPR_ConcEsame_Ist.Value - (nudPR_ConcEsame_Sto.Value + CInt(editPR_ConcEsame_Presi.Text))

        nudPR_CorsoAgg_Ist.Value = dsR_Contatori.R_Contatori.Rows(i)("PR_CorsoAgg_Ist")
        nudPR_CorsoAgg_Sto.Value = dsR_Contatori.R_Contatori.Rows(i)("PR_CorsoAgg_Sto")
        editPR_CorsoAgg_Presi.Text = dsR_Contatori.R_Contatori.Rows(i)("PR_CorsoAgg_Presi")
        editPR_CorsoAgg_Residuo.Text = nudPR_CorsoAgg_Ist.Value - (nudPR_CorsoAgg_Sto.Value + CInt(editPR_CorsoAgg_Presi.Text))

        ' Matrimonio and Lutto have no Ist field, so no residual is computed for them; the same
        ' applies to MalBambino03.
        nudPR_Matrimonio_Sto.Value = dsR_Contatori.R_Contatori.Rows(i)("PR_Matrimonio_Sto")
        editPR_Matrimonio_Presi.Text = dsR_Contatori.R_Contatori.Rows(i)("PR_Matrimonio_Presi")
        nudPR_Lutto_Sto.Value = dsR_Contatori.R_Contatori.Rows(i)("PR_Lutto_Sto")
        editPR_Lutto_Presi.Text = dsR_Contatori.R_Contatori.Rows(i)("PR_Lutto_Presi")

        nudPR_NascPerso_Ist.Value = dsR_Contatori.R_Contatori.Rows(i)("PR_NascPerso_Ist")
        nudPR_NascPerso_Sto.Value = dsR_Contatori.R_Contatori.Rows(i)("PR_NascPerso_Sto")
        editPR_NascPerso_Presi.Text = dsR_Contatori.R_Contatori.Rows(i)("PR_NascPerso_Presi")
        editPR_NascPerso_Residuo.Text = nudPR_NascPerso_Ist.Value - (nudPR_NascPerso_Sto.Value + CInt(editPR_NascPerso_Presi.Text))

        nudPR_InfermitaConiuge_Ist.Value = dsR_Contatori.R_Contatori.Rows(i)("PR_InfermitaConiuge_Ist")
        nudPR_InfermitaConiuge_Sto.Value = dsR_Contatori.R_Contatori.Rows(i)("PR_InfermitaConiuge_Sto")
        editPR_InfermitaConiuge_Presi.Text = dsR_Contatori.R_Contatori.Rows(i)("PR_InfermitaConiuge_Presi")
        editPR_InfermitaConiuge_Residuo.Text = nudPR_InfermitaConiuge_Ist.Value - (nudPR_InfermitaConiuge_Sto.Value + CInt(editPR_InfermitaConiuge_Presi.Text))

        nudPR_MalBambino03_Sto.Value = dsR_Contatori.R_Contatori.Rows(i)("PR_MalBambino03_Sto")
        editPR_MalBambino03_Presi.Text = dsR_Contatori.R_Contatori.Rows(i)("PR_MalBambino03_Presi")

        nudPR_MalBambino48_Ist.Value = dsR_Contatori.R_Contatori.Rows(i)("PR_MalBambino48_Ist")
        nudPR_MalBambino48_Sto.Value = dsR_Contatori.R_Contatori.Rows(i)("PR_MalBambino48_Sto")
        editPR_MalBambino48_Presi.Text = dsR_Contatori.R_Contatori.Rows(i)("PR_MalBambino48_Presi")
        editPR_MalBambino48_Residuo.Text = nudPR_MalBambino48_Ist.Value - (nudPR_MalBambino48_Sto.Value + CInt(editPR_MalBambino48_Presi.Text))

        ' Hour-based counters are text boxes rather than NumericUpDowns. After setting Text,
        ' UpdateValueWithCurrentText is called on Ist and Sto, while Presi gets only its Text.
        editPR_AggProf_Ist.Text = dsR_Contatori.R_Contatori.Rows(i)("PR_AggProf_Ist")
        editPR_AggProf_Ist.UpdateValueWithCurrentText()
        editPR_AggProf_Sto.Text = dsR_Contatori.R_Contatori.Rows(i)("PR_AggProf_Sto")
        editPR_AggProf_Sto.UpdateValueWithCurrentText()
        editPR_AggProf_Presi.Text = dsR_Contatori.R_Contatori.Rows(i)("PR_AggProf_Presi")
        ' The residual is computed on the numbers ConvertiOreToMinuti returns: Ist - (Sto +
        ' Presi), turned back into text by ConvertiMinutiToOre with False as its second argument.
        ' The same pattern repeats for every hour counter below.
        editPR_AggProf_Residuo.Text = ConvertiMinutiToOre(ConvertiOreToMinuti(editPR_AggProf_Ist.Text) - (ConvertiOreToMinuti(editPR_AggProf_Sto.Text) + ConvertiOreToMinuti(editPR_AggProf_Presi.Text)), False)

        editPR_NascPersoHH_Ist.Text = dsR_Contatori.R_Contatori.Rows(i)("PR_NascPersoHH_Ist")
        editPR_NascPersoHH_Ist.UpdateValueWithCurrentText()
        editPR_NascPersoHH_Sto.Text = dsR_Contatori.R_Contatori.Rows(i)("PR_NascPersoHH_Sto")
        editPR_NascPersoHH_Sto.UpdateValueWithCurrentText()
        editPR_NascPersoHH_Presi.Text = dsR_Contatori.R_Contatori.Rows(i)("PR_NascPersoHH_Presi")
        editPR_NascPersoHH_Residuo.Text = ConvertiMinutiToOre(ConvertiOreToMinuti(editPR_NascPersoHH_Ist.Text) - (ConvertiOreToMinuti(editPR_NascPersoHH_Sto.Text) + ConvertiOreToMinuti(editPR_NascPersoHH_Presi.Text)), False)
        editPR_InfermitaConiugeHH_Ist.Text = dsR_Contatori.R_Contatori.Rows(i)("PR_InfermitaConiugeHH_Ist")
        editPR_InfermitaConiugeHH_Ist.UpdateValueWithCurrentText()
        editPR_InfermitaConiugeHH_Sto.Text = dsR_Contatori.R_Contatori.Rows(i)("PR_InfermitaConiugeHH_Sto")
        editPR_InfermitaConiugeHH_Sto.UpdateValueWithCurrentText()
        editPR_InfermitaConiugeHH_Presi.Text = dsR_Contatori.R_Contatori.Rows(i)("PR_InfermitaConiugeHH_Presi")
        editPR_InfermitaConiugeHH_Residuo.Text = ConvertiMinutiToOre(ConvertiOreToMinuti(editPR_InfermitaConiugeHH_Ist.Text) - (ConvertiOreToMinuti(editPR_InfermitaConiugeHH_Sto.Text) + ConvertiOreToMinuti(editPR_InfermitaConiugeHH_Presi.Text)), False)

        editPR_H150_Ist.Text = dsR_Contatori.R_Contatori.Rows(i)("PR_H150_Ist")
        editPR_H150_Ist.UpdateValueWithCurrentText()
        editPR_H150_Sto.Text = dsR_Contatori.R_Contatori.Rows(i)("PR_H150_Sto")
        editPR_H150_Sto.UpdateValueWithCurrentText()
        editPR_H150_Presi.Text = dsR_Contatori.R_Contatori.Rows(i)("PR_H150_Presi")
        editPR_H150_Residuo.Text = ConvertiMinutiToOre(ConvertiOreToMinuti(editPR_H150_Ist.Text) - (ConvertiOreToMinuti(editPR_H150_Sto.Text) + ConvertiOreToMinuti(editPR_H150_Presi.Text)), False)

        editPR_L104_Ist.Text = dsR_Contatori.R_Contatori.Rows(i)("PR_L104_Ist")
        editPR_L104_Ist.UpdateValueWithCurrentText()
        editPR_L104_Sto.Text = dsR_Contatori.R_Contatori.Rows(i)("PR_L104_Sto")
        editPR_L104_Sto.UpdateValueWithCurrentText()
        editPR_L104_Presi.Text = dsR_Contatori.R_Contatori.Rows(i)("PR_L104_Presi")
        editPR_L104_Residuo.Text = ConvertiMinutiToOre(ConvertiOreToMinuti(editPR_L104_Ist.Text) - (ConvertiOreToMinuti(editPR_L104_Sto.Text) + ConvertiOreToMinuti(editPR_L104_Presi.Text)), False)

        editPR_L104S_Ist.Text = dsR_Contatori.R_Contatori.Rows(i)("PR_L104S_Ist")
        editPR_L104S_Ist.UpdateValueWithCurrentText()
        editPR_L104S_Sto.Text = dsR_Contatori.R_Contatori.Rows(i)("PR_L104S_Sto")
        editPR_L104S_Sto.UpdateValueWithCurrentText()
        editPR_L104S_Presi.Text = dsR_Contatori.R_Contatori.Rows(i)("PR_L104S_Presi")
        editPR_L104S_Residuo.Text = ConvertiMinutiToOre(ConvertiOreToMinuti(editPR_L104S_Ist.Text) - (ConvertiOreToMinuti(editPR_L104S_Sto.Text) + ConvertiOreToMinuti(editPR_L104S_Presi.Text)), False)

        ' Sindacale and, further down, Vari have only Sto and Presi, so no residual is derived for
        ' them.
        editPR_Sindacale_Sto.Text = dsR_Contatori.R_Contatori.Rows(i)("PR_Sindacale_Sto")
        editPR_Sindacale_Sto.UpdateValueWithCurrentText()
        editPR_Sindacale_Presi.Text = dsR_Contatori.R_Contatori.Rows(i)("PR_Sindacale_Presi")

        editPBrevi_Ist.Text = dsR_Contatori.R_Contatori.Rows(i)("PBrevi_Ist")
        editPBrevi_Ist.UpdateValueWithCurrentText()
        editPBrevi_Sto.Text = dsR_Contatori.R_Contatori.Rows(i)("PBrevi_Sto")
        editPBrevi_Sto.UpdateValueWithCurrentText()
        editPBrevi_Presi.Text = dsR_Contatori.R_Contatori.Rows(i)("PBrevi_Presi")
        editPBrevi_Residuo.Text = ConvertiMinutiToOre(ConvertiOreToMinuti(editPBrevi_Ist.Text) - (ConvertiOreToMinuti(editPBrevi_Sto.Text) + ConvertiOreToMinuti(editPBrevi_Presi.Text)), False)
        editPR_Vari_Sto.Text = dsR_Contatori.R_Contatori.Rows(i)("PR_Vari_Sto")
        editPR_Vari_Sto.UpdateValueWithCurrentText()
        editPR_Vari_Presi.Text = dsR_Contatori.R_Contatori.Rows(i)("PR_Vari_Presi")

        ' COAP has no Ist column. Its residual starts from Inizio: Inizio - (Sto + Presi).
        nudCOAP_Inizio.Value = dsR_Contatori.R_Contatori.Rows(i)("COAP_Inizio")
        nudCOAP_Sto.Value = dsR_Contatori.R_Contatori.Rows(i)("COAP_Sto")
        editCOAP_Presi.Text = dsR_Contatori.R_Contatori.Rows(i)("COAP_Presi")
        editCOAP_Residuo.Text = nudCOAP_Inizio.Value - (nudCOAP_Sto.Value + CInt(editCOAP_Presi.Text))

        ' For COAC, FSAC, COA and CORX, Ist is loaded but the residual uses Inizio instead. For
        ' example, Inizio 20, Sto 0 and Presi 4 give 16, whatever Ist holds.
        nudCOAC_Ist.Value = dsR_Contatori.R_Contatori.Rows(i)("COAC_Ist")
        nudCOAC_Inizio.Value = dsR_Contatori.R_Contatori.Rows(i)("COAC_Inizio")
        nudCOAC_Sto.Value = dsR_Contatori.R_Contatori.Rows(i)("COAC_Sto")
        editCOAC_Presi.Text = dsR_Contatori.R_Contatori.Rows(i)("COAC_Presi")
        editCOAC_Residuo.Text = nudCOAC_Inizio.Value - (nudCOAC_Sto.Value + CInt(editCOAC_Presi.Text))
        ' The flag column is read straight into Checked, so it must convert to Boolean.
        chkCOAC_ResiduoPAS.Checked = dsR_Contatori.R_Contatori.Rows(i)("COAC_ResiduoPAS")

        nudFSAC_Ist.Value = dsR_Contatori.R_Contatori.Rows(i)("FSAC_Ist")
        nudFSAC_Inizio.Value = dsR_Contatori.R_Contatori.Rows(i)("FSAC_Inizio")
        nudFSAC_Sto.Value = dsR_Contatori.R_Contatori.Rows(i)("FSAC_Sto")
        editFSAC_Presi.Text = dsR_Contatori.R_Contatori.Rows(i)("FSAC_Presi")
        editFSAC_Residuo.Text = nudFSAC_Inizio.Value - (nudFSAC_Sto.Value + CInt(editFSAC_Presi.Text))

        nudCOA_Ist.Value = dsR_Contatori.R_Contatori.Rows(i)("COA_Ist")
        nudCOA_Inizio.Value = dsR_Contatori.R_Contatori.Rows(i)("COA_Inizio")
        nudCOA_Sto.Value = dsR_Contatori.R_Contatori.Rows(i)("COA_Sto")
        editCOA_Presi.Text = dsR_Contatori.R_Contatori.Rows(i)("COA_Presi")
        editCOA_Residuo.Text = nudCOA_Inizio.Value - (nudCOA_Sto.Value + CInt(editCOA_Presi.Text))

        nudCORX_Ist.Value = dsR_Contatori.R_Contatori.Rows(i)("CORX_Ist")
        nudCORX_Inizio.Value = dsR_Contatori.R_Contatori.Rows(i)("CORX_Inizio")
        nudCORX_Sto.Value = dsR_Contatori.R_Contatori.Rows(i)("CORX_Sto")
        editCORX_Presi.Text = dsR_Contatori.R_Contatori.Rows(i)("CORX_Presi")
        editCORX_Residuo.Text = nudCORX_Inizio.Value - (nudCORX_Sto.Value + CInt(editCORX_Presi.Text))


        ' DirectCast requires the column to already be a String, so a DBNull or numeric value
        ' throws InvalidCastException. PadLeft(7, "0"c) left-fills shorter text with zeros,
        ' turning "5" into "0000005", and leaves text of seven or more characters unchanged.
        editRecupero_Inizio.Text = DirectCast(dsR_Contatori.R_Contatori.Rows(i)("Recupero_Inizio"), String).PadLeft(7, "0"c)
        editRecupero_Inizio.UpdateValueWithCurrentText()
        editRecupero_Maturato.Text = DirectCast(dsR_Contatori.R_Contatori.Rows(i)("Recupero_Maturato"), String).PadLeft(7, "0"c)
        editRecupero_Maturato.UpdateValueWithCurrentText()
        ' The three Preso boxes get only Text, without UpdateValueWithCurrentText, like the Presi
        ' boxes of the other hour counters.
        editRecupero_Preso.Text = DirectCast(dsR_Contatori.R_Contatori.Rows(i)("Recupero_Preso"), String).PadLeft(7, "0"c)

        editRecupero_PresoCNG.Text = DirectCast(dsR_Contatori.R_Contatori.Rows(i)("Recupero_PresoCNG"), String).PadLeft(7, "0"c)
        editRecupero_PresoCNM.Text = DirectCast(dsR_Contatori.R_Contatori.Rows(i)("Recupero_PresoCNM"), String).PadLeft(7, "0"c)

        ' Recovery residual = Maturato - (Preso + CNG + CNM), matching the tooltip set in
        ' InizializzaControlli. Recupero_Inizio does not enter this calculation. The result is
        ' padded to seven characters like the loaded values.
        editRecupero_Residuo.Text = ConvertiMinutiToOre(ConvertiOreToMinuti(editRecupero_Maturato.Text) - (ConvertiOreToMinuti(editRecupero_Preso.Text) + ConvertiOreToMinuti(editRecupero_PresoCNG.Text) + ConvertiOreToMinuti(editRecupero_PresoCNM.Text)), False).PadLeft(7, "0"c)

        editOreDaDare_Inizio.Text = DirectCast(dsR_Contatori.R_Contatori.Rows(i)("OreDaDare_Inizio"), String).PadLeft(7, "0"c)
        editOreDaDare_Inizio.UpdateValueWithCurrentText()
        editOreDaDare_Maturato.Text = DirectCast(dsR_Contatori.R_Contatori.Rows(i)("OreDaDare_Maturato"), String).PadLeft(7, "0"c)
        editOreDaDare_Maturato.UpdateValueWithCurrentText()
        editStraordinario_PresoCNA.Text = DirectCast(dsR_Contatori.R_Contatori.Rows(i)("Straordinario_PresoCNA"), String).PadLeft(7, "0"c)

        ' Overtime residual = Maturato - CNA, as stated in its tooltip. OreDaDare_Inizio is loaded
        ' but does not enter the calculation.
        editOreDaDare_Residuo.Text = ConvertiMinutiToOre(ConvertiOreToMinuti(editOreDaDare_Maturato.Text) - ConvertiOreToMinuti(editStraordinario_PresoCNA.Text), False).PadLeft(7, "0"c)
    End Sub

End Class
