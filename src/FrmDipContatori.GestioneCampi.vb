' Keeps the counter editor of one employee in step with the typed dataset dsR_Contatori, across
' the FERIE, PERMESSI, PERMESSI LEGGE 104 and BANCA DELLE ORE groups. BlankCampi fills the
' controls with defaults for a new period and takes its dates from the last row of
' lvRiepContatori. AggiornaCampi then copies every control back into the R_Contatori table: it
' appends a row when sModalitaForm is "Nuovo" and overwrites row i when it is "Modifica".
' CaricaDataSet fills the dataset for the employee in iIDDipendente, and AbilitaBtnToolBar enables
' toolbar buttons from the same mode strings. The mode must be set before AggiornaCampi runs, or
' nothing is written.
Imports System.Data
Imports C1.Win.C1TrueDBGrid

Partial Public Class FrmDipContatori

    Inherits System.Windows.Forms.Form


#Region " PRIVATE "

#Region " CAMPI "

    ''' <summary>
    ''' Resets every counter control to the values a new period starts with. It touches only
    ''' controls, not the dataset, so nothing is stored until AggiornaCampi copies the controls in
    ''' "Nuovo" mode.
    ''' </summary>
    Private Sub BlankCampi()

        ' "0" marks a record with no stored identity yet, and AggiornaCampi writes editID.Text
        ' into the ID column as it stands.
        editID.Text = "0"

        ' The proposed dates follow on from the last listed item, so that item is taken to be the
        ' latest period. SubItems(1) must hold two ten-character dates split by one character;
        ' otherwise Substring or CDate throws.
        If lvRiepContatori.Items.Count > 0 Then
            ' Characters 0 to 9 give the start date and 11 to 20 the end date. CDate parses them
            ' with the current culture, so the list text and the system date format must agree.
            Dim MaxValidoDal As Date = CDate(lvRiepContatori.Items(lvRiepContatori.Items.Count - 1).SubItems(1).Text.Substring(0, 10))
            Dim MaxValidoAl As Date = CDate(lvRiepContatori.Items(lvRiepContatori.Items.Count - 1).SubItems(1).Text.Substring(11, 10))

            ' The new period starts the day after the last one ends and ends a year after it.
            ' For example, a last row of 01/01 to 31/12 proposes 01/01 to 31/12 of the next year.
            dtpValido_Dal.Value = DateAdd(DateInterval.Day, 1, MaxValidoAl)
            dtpValido_Al.Value = DateAdd(DateInterval.Year, 1, MaxValidoAl)
        Else
            ' With no earlier period, the proposal is the whole current calendar year, read from
            ' the system clock.
            dtpValido_Dal.Value = DateSerial(Now.Year, 1, 1)
            dtpValido_Al.Value = DateSerial(Now.Year, 12, 31)
        End If

        '<<FERIE>>
        nudCM_Sto.Value = 0
        ' Assigning the number 0 to Text relies on implicit conversion, so the box shows "0".
        editCM_Presi.Text = 0
        nudCP_Sto.Value = 0
        editCP_Presi.Text = 0
        nudMalattia_Sto.Value = 0
        editMalattia_Presi.Text = 0
        nudInfortunio_Sto.Value = 0
        editInfortunio_Presi.Text = 0
        '<<FINE FERIE>>

        '<<PERMESSI>>
        nudPR_ConcEsame_Ist.Value = 8
        nudPR_ConcEsame_Sto.Value = 0
        editPR_ConcEsame_Presi.Text = 0
        editPR_ConcEsame_Residuo.Text = 8

        ' PR_Matrimonio, PR_Lutto and PR_MalBambino03 have no Ist or Residuo control here, only
        ' stored and taken counts.
        nudPR_Matrimonio_Sto.Value = 0
        editPR_Matrimonio_Presi.Text = 0
        nudPR_Lutto_Sto.Value = 0
        editPR_Lutto_Presi.Text = 0

        nudPR_NascPerso_Ist.Value = 3
        nudPR_NascPerso_Sto.Value = 0
        editPR_NascPerso_Presi.Text = 0
        editPR_NascPerso_Residuo.Text = 3

        nudPR_InfermitaConiuge_Ist.Value = 3
        nudPR_InfermitaConiuge_Sto.Value = 0
        editPR_InfermitaConiuge_Presi.Text = 0
        editPR_InfermitaConiuge_Residuo.Text = 3

        nudPR_MalBambino03_Sto.Value = 0
        editPR_MalBambino03_Presi.Text = 0

        nudPR_MalBambino48_Ist.Value = 5
        nudPR_MalBambino48_Sto.Value = 0
        editPR_MalBambino48_Presi.Text = 0
        editPR_MalBambino48_Residuo.Text = 5

        nudPR_CorsoAgg_Ist.Value = 8
        nudPR_CorsoAgg_Sto.Value = 0
        editPR_CorsoAgg_Presi.Text = 0
        editPR_CorsoAgg_Residuo.Text = 8
        '<<FINE PERMESSI>>

        '<<PERMESSI LEGGE 104>>
        'H150

        editPR_H150_Ist.Text = "150.00"
        editPR_H150_Sto.Text = "000.00"
        editPR_H150_Presi.Text = "000.00"
        editPR_H150_Residuo.Text = "150.00"

        ' L104 and L104S get the same default of 216.00, and each Residuo again equals its Ist
        ' while Sto and Presi are zero.
        editPR_L104_Ist.Text = "216.00"
        editPR_L104_Sto.Text = "000.00"
        editPR_L104_Presi.Text = "000.00"
        editPR_L104_Residuo.Text = "216.00"

        editPR_L104S_Ist.Text = "216.00"
        editPR_L104S_Sto.Text = "000.00"
        editPR_L104S_Presi.Text = "000.00"
        editPR_L104S_Residuo.Text = "216.00"

        ' Sindacale and Vari carry only stored and taken hours, with no granted amount or
        ' remaining.
        editPR_Sindacale_Sto.Text = "000.00"
        editPR_Sindacale_Presi.Text = "000.00"

        editPBrevi_Ist.Text = "36.00"
        editPBrevi_Sto.Text = "00.00"
        editPBrevi_Presi.Text = "00.00"
        editPBrevi_Residuo.Text = "36.00"

        editPR_Vari_Sto.Text = "000.00"
        editPR_Vari_Presi.Text = "000.00"

        editPR_AggProf_Ist.Text = "208.00"
        editPR_AggProf_Sto.Text = "000.00"
        editPR_AggProf_Presi.Text = "000.00"
        editPR_AggProf_Residuo.Text = "208.00"

        editPR_NascPersoHH_Ist.Text = "20.00"
        editPR_NascPersoHH_Sto.Text = "00.00"
        editPR_NascPersoHH_Presi.Text = "00.00"
        editPR_NascPersoHH_Residuo.Text = "20.00"

        editPR_InfermitaConiugeHH_Ist.Text = "18.00"
        editPR_InfermitaConiugeHH_Sto.Text = "00.00"
        editPR_InfermitaConiugeHH_Presi.Text = "00.00"
        editPR_InfermitaConiugeHH_Residuo.Text = "18.00"
        '<<FINE PERMESSI LEGGE 104>>

        '<<BANCA DELLE ORE>>
        nudCOAP_Inizio.Value = 0
        nudCOAP_Sto.Value = 0
        editCOAP_Presi.Text = 0
        editCOAP_Residuo.Text = 0

        nudCOAC_Ist.Value = 0
        nudCOAC_Inizio.Value = 0
        nudCOAC_Sto.Value = 0
        editCOAC_Presi.Text = 0
        editCOAC_Residuo.Text = 0

        ' Defaults to checked; AggiornaCampi stores the state as a Boolean in COAC_ResiduoPAS.
        chkCOAC_ResiduoPAS.Checked = True

        nudFSAC_Ist.Value = 0
        nudFSAC_Inizio.Value = 0
        nudFSAC_Sto.Value = 0
        editFSAC_Presi.Text = 0
        editFSAC_Residuo.Text = 0

        nudCOA_Ist.Value = 0
        nudCOA_Inizio.Value = 0
        nudCOA_Sto.Value = 0
        editCOA_Presi.Text = 0
        editCOA_Residuo.Text = 0

        nudCORX_Ist.Value = 0
        nudCORX_Inizio.Value = 0
        nudCORX_Sto.Value = 0
        editCORX_Presi.Text = 0
        editCORX_Residuo.Text = 0

        ' The Residuo boxes here and in the groups above are reset for display, but AggiornaCampi
        ' writes no Residuo column, so this form never saves them.
        editRecupero_Inizio.Text = "0000.00"
        editRecupero_Maturato.Text = "0000.00"
        editRecupero_Preso.Text = "0000.00"
        editRecupero_PresoCNG.Text = "0000.00"
        editRecupero_PresoCNM.Text = "0000.00"
        editRecupero_Residuo.Text = "0000.00"

        editOreDaDare_Inizio.Text = "0000.00"
        editOreDaDare_Maturato.Text = "0000.00"
        editStraordinario_PresoCNA.Text = "0000.00"
        editOreDaDare_Residuo.Text = "0000.00"
        '<<FINE BANCA DELLE ORE>>

    End Sub

    ''' <summary>
    ''' Copies the controls into R_Contatori according to sModalitaForm. "Nuovo" appends a new row
    ''' and ignores i, "Modifica" overwrites row i in place, and any other mode, such as "Visione",
    ''' writes nothing. Controls read through Text hand strings to the columns, while numeric
    ''' controls read through Value hand Decimal values.
    ''' </summary>
    Private Sub AggiornaCampi(ByVal i As Integer)

        'NB: IL CASTING IMPLICITO E GESTITO DAL SISTEMA
        'OGNI CAMPO DI EDIT VA CONVERTITO NELL'OPPORTUNO TIPO DI DATO
        'AIUTATEVI CON LA FINESTRA DEGLI SPECCHI!!!!
        If sModalitaForm = "Nuovo" Then
            ' The row comes from NewRow, so it already carries the table's schema and column
            ' defaults; any column not set below keeps its default.
            Dim dr As DataRow

            dr = dsR_Contatori.R_Contatori.NewRow()

            ' IDDipendente comes from the form field rather than a control, so the row belongs to
            ' the same employee whose rows CaricaDataSet loaded.
            dr("ID") = editID.Text
            dr("IDDipendente") = iIDDipendente

            ' The validity bounds come straight from the pickers, whether BlankCampi or the user
            ' set them.
            dr("Valido_Dal") = dtpValido_Dal.Value
            dr("Valido_Al") = dtpValido_Al.Value

            '<<FERIE>>
            dr("CM_Sto") = nudCM_Sto.Text
            dr("CM_Presi") = editCM_Presi.Text

            dr("CP_Sto") = nudCP_Sto.Value
            dr("CP_Presi") = editCP_Presi.Text

            dr("Malattia_Sto") = nudMalattia_Sto.Value
            dr("Malattia_Presi") = editMalattia_Presi.Text

            dr("Infortunio_Sto") = nudInfortunio_Sto.Value
            dr("Infortunio_Presi") = editInfortunio_Presi.Text
            '<<FINE FERIE>>

            '<<PERMESSI>>
            dr("PR_ConcEsame_Ist") = nudPR_ConcEsame_Ist.Value
            dr("PR_ConcEsame_Sto") = nudPR_ConcEsame_Sto.Value
            dr("PR_ConcEsame_Presi") = editPR_ConcEsame_Presi.Text

            dr("PR_CorsoAgg_Ist") = nudPR_CorsoAgg_Ist.Value
            dr("PR_CorsoAgg_Sto") = nudPR_CorsoAgg_Sto.Value
            dr("PR_CorsoAgg_Presi") = editPR_CorsoAgg_Presi.Text

            dr("PR_Matrimonio_Sto") = nudPR_Matrimonio_Sto.Value
            dr("PR_Matrimonio_Presi") = editPR_Matrimonio_Presi.Text

            dr("PR_Lutto_Sto") = nudPR_Lutto_Sto.Value
            dr("PR_Lutto_Presi") = editPR_Lutto_Presi.Text

            dr("PR_NascPerso_Ist") = nudPR_NascPerso_Ist.Value
            dr("PR_NascPerso_Sto") = nudPR_NascPerso_Sto.Value
            dr("PR_NascPerso_Presi") = editPR_NascPerso_Presi.Text

            dr("PR_InfermitaConiuge_Ist") = nudPR_InfermitaConiuge_Ist.Value
            dr("PR_InfermitaConiuge_Sto") = nudPR_InfermitaConiuge_Sto.Value
            dr("PR_InfermitaConiuge_Presi") = editPR_InfermitaConiuge_Presi.Text

            dr("PR_MalBambino03_Sto") = nudPR_MalBambino03_Sto.Value
            dr("PR_MalBambino03_Presi") = editPR_MalBambino03_Presi.Text

            dr("PR_MalBambino48_Ist") = nudPR_MalBambino48_Ist.Value
            dr("PR_MalBambino48_Sto") = nudPR_MalBambino48_Sto.Value
            dr("PR_MalBambino48_Presi") = editPR_MalBambino48_Presi.Text
            '<<FINE PERMESSI>>

            '<<PERMESSI LEGGE 104>>
            'H150
            dr("PR_H150_Ist") = editPR_H150_Ist.Text
            dr("PR_H150_Sto") = editPR_H150_Sto.Text
            dr("PR_H150_Presi") = editPR_H150_Presi.Text

            dr("PR_L104_Ist") = editPR_L104_Ist.Text
            dr("PR_L104_Sto") = editPR_L104_Sto.Text
            dr("PR_L104_Presi") = editPR_L104_Presi.Text

            dr("PR_L104S_Ist") = editPR_L104S_Ist.Text
            dr("PR_L104S_Sto") = editPR_L104S_Sto.Text
            dr("PR_L104S_Presi") = editPR_L104S_Presi.Text

            dr("PR_Sindacale_Sto") = editPR_Sindacale_Sto.Text
            dr("PR_Sindacale_Presi") = editPR_Sindacale_Presi.Text

            dr("PBrevi_Ist") = editPBrevi_Ist.Text
            dr("PBrevi_Sto") = editPBrevi_Sto.Text
            dr("PBrevi_Presi") = editPBrevi_Presi.Text

            dr("PR_Vari_Sto") = editPR_Vari_Sto.Text
            dr("PR_Vari_Presi") = editPR_Vari_Presi.Text

            dr("PR_AggProf_Ist") = editPR_AggProf_Ist.Text
            dr("PR_AggProf_Sto") = editPR_AggProf_Sto.Text
            dr("PR_AggProf_Presi") = editPR_AggProf_Presi.Text

            dr("PR_NascPersoHH_Ist") = editPR_NascPersoHH_Ist.Text
            dr("PR_NascPersoHH_Sto") = editPR_NascPersoHH_Sto.Text
            dr("PR_NascPersoHH_Presi") = editPR_NascPersoHH_Presi.Text

            dr("PR_InfermitaConiugeHH_Ist") = editPR_InfermitaConiugeHH_Ist.Text
            dr("PR_InfermitaConiugeHH_Sto") = editPR_InfermitaConiugeHH_Sto.Text
            dr("PR_InfermitaConiugeHH_Presi") = editPR_InfermitaConiugeHH_Presi.Text
            '<<FINE PERMESSI LEGGE 104>>

            '<<BANCA DELLE ORE>>
            dr("COAP_Inizio") = nudCOAP_Inizio.Value
            dr("COAP_Sto") = nudCOAP_Sto.Value
            dr("COAP_Presi") = editCOAP_Presi.Text

            dr("COAC_Ist") = nudCOAC_Ist.Value
            dr("COAC_Inizio") = nudCOAC_Inizio.Value
            dr("COAC_Sto") = nudCOAC_Sto.Value
            dr("COAC_Presi") = editCOAC_Presi.Text
            ' The check box state is stored directly as a Boolean.
            dr("COAC_ResiduoPAS") = chkCOAC_ResiduoPAS.Checked

            dr("FSAC_Ist") = nudFSAC_Ist.Value
            dr("FSAC_Inizio") = nudFSAC_Inizio.Value
            dr("FSAC_Sto") = nudFSAC_Sto.Value
            dr("FSAC_Presi") = editFSAC_Presi.Text

            dr("COA_Ist") = nudCOA_Ist.Value
            dr("COA_Inizio") = nudCOA_Inizio.Value
            dr("COA_Sto") = nudCOA_Sto.Value
            dr("COA_Presi") = editCOA_Presi.Text

            dr("CORX_Ist") = nudCORX_Ist.Value
            dr("CORX_Inizio") = nudCORX_Inizio.Value
            dr("CORX_Sto") = nudCORX_Sto.Value
            dr("CORX_Presi") = editCORX_Presi.Text

            ' The Recupero and OreDaDare values are the padded strings from the boxes, such as
            ' "0000.00" after BlankCampi.
            dr("Recupero_Inizio") = editRecupero_Inizio.Text
            dr("Recupero_Maturato") = editRecupero_Maturato.Text
            dr("Recupero_Preso") = editRecupero_Preso.Text
            dr("Recupero_PresoCNG") = editRecupero_PresoCNG.Text
            dr("Recupero_PresoCNM") = editRecupero_PresoCNM.Text

            dr("OreDaDare_Inizio") = editOreDaDare_Inizio.Text
            dr("OreDaDare_Maturato") = editOreDaDare_Maturato.Text
            dr("Straordinario_PresoCNA") = editStraordinario_PresoCNA.Text
            '<<FINE BANCA DELLE ORE>>

            dsR_Contatori.R_Contatori.Rows.Add(dr)
            ' Rows.Add appends, so the new row is last and Count - 1 is its index; iPosizione is
            ' left pointing at it. For example, with 3 rows before the add, Count becomes 4 and
            ' iPosizione 3.
            iPosizione = dsR_Contatori.R_Contatori.Rows.Count - 1

        ElseIf sModalitaForm = "Modifica" Then

            ' Each assignment goes straight into the existing row, which changes its RowState if
            ' it was unchanged. i must be a valid row index in R_Contatori, or this first line
            ' throws. The column list mirrors the "Nuovo" branch one for one, so a new column has
            ' to be added in both branches.
            dsR_Contatori.R_Contatori.Rows(i)("ID") = editID.Text
            dsR_Contatori.R_Contatori.Rows(i)("IDDipendente") = iIDDipendente

            dsR_Contatori.R_Contatori.Rows(i)("Valido_Dal") = dtpValido_Dal.Value
            dsR_Contatori.R_Contatori.Rows(i)("Valido_Al") = dtpValido_Al.Value

            '<<FERIE>>
            dsR_Contatori.R_Contatori.Rows(i)("CM_Sto") = nudCM_Sto.Text
            dsR_Contatori.R_Contatori.Rows(i)("CM_Presi") = editCM_Presi.Text

            dsR_Contatori.R_Contatori.Rows(i)("CP_Sto") = nudCP_Sto.Value
            dsR_Contatori.R_Contatori.Rows(i)("CP_Presi") = editCP_Presi.Text

            dsR_Contatori.R_Contatori.Rows(i)("Malattia_Sto") = nudMalattia_Sto.Value
            dsR_Contatori.R_Contatori.Rows(i)("Malattia_Presi") = editMalattia_Presi.Text

            dsR_Contatori.R_Contatori.Rows(i)("Infortunio_Sto") = nudInfortunio_Sto.Value
            dsR_Contatori.R_Contatori.Rows(i)("Infortunio_Presi") = editInfortunio_Presi.Text
            '<<FINE FERIE>>

            '<<PERMESSI>>
            dsR_Contatori.R_Contatori.Rows(i)("PR_ConcEsame_Ist") = nudPR_ConcEsame_Ist.Value
            dsR_Contatori.R_Contatori.Rows(i)("PR_ConcEsame_Sto") = nudPR_ConcEsame_Sto.Value
            dsR_Contatori.R_Contatori.Rows(i)("PR_ConcEsame_Presi") = editPR_ConcEsame_Presi.Text

            dsR_Contatori.R_Contatori.Rows(i)("PR_CorsoAgg_Ist") = nudPR_CorsoAgg_Ist.Value
            dsR_Contatori.R_Contatori.Rows(i)("PR_CorsoAgg_Sto") = nudPR_CorsoAgg_Sto.Value
            dsR_Contatori.R_Contatori.Rows(i)("PR_CorsoAgg_Presi") = editPR_CorsoAgg_Presi.Text

            dsR_Contatori.R_Contatori.Rows(i)("PR_Matrimonio_Sto") = nudPR_Matrimonio_Sto.Value
            dsR_Contatori.R_Contatori.Rows(i)("PR_Matrimonio_Presi") = editPR_Matrimonio_Presi.Text

            dsR_Contatori.R_Contatori.Rows(i)("PR_Lutto_Sto") = nudPR_Lutto_Sto.Value
            dsR_Contatori.R_Contatori.Rows(i)("PR_Lutto_Presi") = editPR_Lutto_Presi.Text

            dsR_Contatori.R_Contatori.Rows(i)("PR_NascPerso_Ist") = nudPR_NascPerso_Ist.Value
            dsR_Contatori.R_Contatori.Rows(i)("PR_NascPerso_Sto") = nudPR_NascPerso_Sto.Value
            dsR_Contatori.R_Contatori.Rows(i)("PR_NascPerso_Presi") = editPR_NascPerso_Presi.Text

            dsR_Contatori.R_Contatori.Rows(i)("PR_InfermitaConiuge_Ist") = nudPR_InfermitaConiuge_Ist.Value
            dsR_Contatori.R_Contatori.Rows(i)("PR_InfermitaConiuge_Sto") = nudPR_InfermitaConiuge_Sto.Value
            dsR_Contatori.R_Contatori.Rows(i)("PR_InfermitaConiuge_Presi") = editPR_InfermitaConiuge_Presi.Text

            dsR_Contatori.R_Contatori.Rows(i)("PR_MalBambino03_Sto") = nudPR_MalBambino03_Sto.Value
            dsR_Contatori.R_Contatori.Rows(i)("PR_MalBambino03_Presi") = editPR_MalBambino03_Presi.Text

            dsR_Contatori.R_Contatori.Rows(i)("PR_MalBambino48_Ist") = nudPR_MalBambino48_Ist.Value
            dsR_Contatori.R_Contatori.Rows(i)("PR_MalBambino48_Sto") = nudPR_MalBambino48_Sto.Value
            dsR_Contatori.R_Contatori.Rows(i)("PR_MalBambino48_Presi") = editPR_MalBambino48_Presi.Text
            '<<FINE PERMESSI>>

            '<<PERMESSI LEGGE 104>>
            'H150
            dsR_Contatori.R_Contatori.Rows(i)("PR_H150_Ist") = editPR_H150_Ist.Text
            dsR_Contatori.R_Contatori.Rows(i)("PR_H150_Sto") = editPR_H150_Sto.Text
            dsR_Contatori.R_Contatori.Rows(i)("PR_H150_Presi") = editPR_H150_Presi.Text

            dsR_Contatori.R_Contatori.Rows(i)("PR_L104_Ist") = editPR_L104_Ist.Text
            dsR_Contatori.R_Contatori.Rows(i)("PR_L104_Sto") = editPR_L104_Sto.Text
            dsR_Contatori.R_Contatori.Rows(i)("PR_L104_Presi") = editPR_L104_Presi.Text

            dsR_Contatori.R_Contatori.Rows(i)("PR_L104S_Ist") = editPR_L104S_Ist.Text
            dsR_Contatori.R_Contatori.Rows(i)("PR_L104S_Sto") = editPR_L104S_Sto.Text
            dsR_Contatori.R_Contatori.Rows(i)("PR_L104S_Presi") = editPR_L104S_Presi.Text

            dsR_Contatori.R_Contatori.Rows(i)("PR_Sindacale_Sto") = editPR_Sindacale_Sto.Text
            dsR_Contatori.R_Contatori.Rows(i)("PR_Sindacale_Presi") = editPR_Sindacale_Presi.Text

            dsR_Contatori.R_Contatori.Rows(i)("PBrevi_Ist") = editPBrevi_Ist.Text
            dsR_Contatori.R_Contatori.Rows(i)("PBrevi_Sto") = editPBrevi_Sto.Text
            dsR_Contatori.R_Contatori.Rows(i)("PBrevi_Presi") = editPBrevi_Presi.Text

            dsR_Contatori.R_Contatori.Rows(i)("PR_Vari_Sto") = editPR_Vari_Sto.Text
            dsR_Contatori.R_Contatori.Rows(i)("PR_Vari_Presi") = editPR_Vari_Presi.Text

            dsR_Contatori.R_Contatori.Rows(i)("PR_AggProf_Ist") = editPR_AggProf_Ist.Text
            dsR_Contatori.R_Contatori.Rows(i)("PR_AggProf_Sto") = editPR_AggProf_Sto.Text
            dsR_Contatori.R_Contatori.Rows(i)("PR_AggProf_Presi") = editPR_AggProf_Presi.Text

            dsR_Contatori.R_Contatori.Rows(i)("PR_NascPersoHH_Ist") = editPR_NascPersoHH_Ist.Text
            dsR_Contatori.R_Contatori.Rows(i)("PR_NascPersoHH_Sto") = editPR_NascPersoHH_Sto.Text
            dsR_Contatori.R_Contatori.Rows(i)("PR_NascPersoHH_Presi") = editPR_NascPersoHH_Presi.Text

            dsR_Contatori.R_Contatori.Rows(i)("PR_InfermitaConiugeHH_Ist") = editPR_InfermitaConiugeHH_Ist.Text
            dsR_Contatori.R_Contatori.Rows(i)("PR_InfermitaConiugeHH_Sto") = editPR_InfermitaConiugeHH_Sto.Text
            dsR_Contatori.R_Contatori.Rows(i)("PR_InfermitaConiugeHH_Presi") = editPR_InfermitaConiugeHH_Presi.Text
            '<<FINE PERMESSI LEGGE 104>>

            '<<BANCA DELLE ORE>>
            dsR_Contatori.R_Contatori.Rows(i)("COAP_Inizio") = nudCOAP_Inizio.Value
            dsR_Contatori.R_Contatori.Rows(i)("COAP_Sto") = nudCOAP_Sto.Value
            dsR_Contatori.R_Contatori.Rows(i)("COAP_Presi") = editCOAP_Presi.Text

            dsR_Contatori.R_Contatori.Rows(i)("COAC_Ist") = nudCOAC_Ist.Value
            dsR_Contatori.R_Contatori.Rows(i)("COAC_Inizio") = nudCOAC_Inizio.Value
            dsR_Contatori.R_Contatori.Rows(i)("COAC_Sto") = nudCOAC_Sto.Value
            dsR_Contatori.R_Contatori.Rows(i)("COAC_Presi") = editCOAC_Presi.Text
            dsR_Contatori.R_Contatori.Rows(i)("COAC_ResiduoPAS") = chkCOAC_ResiduoPAS.Checked

            dsR_Contatori.R_Contatori.Rows(i)("FSAC_Ist") = nudFSAC_Ist.Value
            dsR_Contatori.R_Contatori.Rows(i)("FSAC_Inizio") = nudFSAC_Inizio.Value
            dsR_Contatori.R_Contatori.Rows(i)("FSAC_Sto") = nudFSAC_Sto.Value
            dsR_Contatori.R_Contatori.Rows(i)("FSAC_Presi") = editFSAC_Presi.Text

            dsR_Contatori.R_Contatori.Rows(i)("COA_Ist") = nudCOA_Ist.Value
            dsR_Contatori.R_Contatori.Rows(i)("COA_Inizio") = nudCOA_Inizio.Value
            dsR_Contatori.R_Contatori.Rows(i)("COA_Sto") = nudCOA_Sto.Value
            dsR_Contatori.R_Contatori.Rows(i)("COA_Presi") = editCOA_Presi.Text

            dsR_Contatori.R_Contatori.Rows(i)("CORX_Ist") = nudCORX_Ist.Value
            dsR_Contatori.R_Contatori.Rows(i)("CORX_Inizio") = nudCORX_Inizio.Value
            dsR_Contatori.R_Contatori.Rows(i)("CORX_Sto") = nudCORX_Sto.Value
            dsR_Contatori.R_Contatori.Rows(i)("CORX_Presi") = editCORX_Presi.Text

            dsR_Contatori.R_Contatori.Rows(i)("Recupero_Inizio") = editRecupero_Inizio.Text
            dsR_Contatori.R_Contatori.Rows(i)("Recupero_Maturato") = editRecupero_Maturato.Text
            dsR_Contatori.R_Contatori.Rows(i)("Recupero_Preso") = editRecupero_Preso.Text
            dsR_Contatori.R_Contatori.Rows(i)("Recupero_PresoCNG") = editRecupero_PresoCNG.Text
            dsR_Contatori.R_Contatori.Rows(i)("Recupero_PresoCNM") = editRecupero_PresoCNM.Text

            dsR_Contatori.R_Contatori.Rows(i)("OreDaDare_Inizio") = editOreDaDare_Inizio.Text
            dsR_Contatori.R_Contatori.Rows(i)("OreDaDare_Maturato") = editOreDaDare_Maturato.Text
            dsR_Contatori.R_Contatori.Rows(i)("Straordinario_PresoCNA") = editStraordinario_PresoCNA.Text
            '<<FINE BANCA DELLE ORE>>

        End If

    End Sub
#End Region

    ''' <summary>
    ''' Fills dsR_Contatori with the counter rows of the current employee.
    ''' </summary>
    Private Sub CaricaDataSet()

        Try
            ' The SelectCommand must have a parameter named IDDipendente, and setting it before
            ' loading restricts the query to iIDDipendente.
            daR_Contatori.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
            LoadDataSet(daR_Contatori, dsR_Contatori)
        Catch ex As Exception

            ' Any failure, including a missing parameter, is only shown to the user and not
            ' rethrown, so the caller carries on after the message.
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''---------------------------------------------------
    ''	Abilita/Disabilita Btn sulla Toolbar del Form	
    ''---------------------------------------------------
    Private Sub AbilitaBtnToolBar(ByRef sModalitaForm As String)

        ' The parameter hides the field of the same name, so the mode passed in decides, not the
        ' field. Navigation, search, preview, print and the new, edit and delete buttons work only
        ' in "Visione".
        tbBtnNuovo.Enabled = (sModalitaForm = "Visione")
        tbBtnModifica.Enabled = (sModalitaForm = "Visione")
        ' Registra is enabled in both editing modes, while Annulla below is enabled only in
        ' "Modifica". An unknown mode string disables every button.
        tbBtnRegistra.Enabled = ((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"))
        tbBtnCancella.Enabled = (sModalitaForm = "Visione")
        tbBtnRicerca.Enabled = (sModalitaForm = "Visione")
        tbBtnInizio.Enabled = (sModalitaForm = "Visione")
        tbBtnIndietro.Enabled = (sModalitaForm = "Visione")
        tbBtnAvanti.Enabled = (sModalitaForm = "Visione")
        tbBtnUltimo.Enabled = (sModalitaForm = "Visione")
        tbBtnAnnulla.Enabled = (sModalitaForm = "Modifica")
        tbBtnAnteprima.Enabled = (sModalitaForm = "Visione")
        tbBtnStampa.Enabled = (sModalitaForm = "Visione")

    End Sub

#End Region

End Class
