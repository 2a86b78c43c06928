' Loads one stored work-schedule row from the D_SchemaLavoro table of dsD_SchemaLavoro into the
' form's edit controls. InizializzaCampi takes a row index and reads it column by column:
' identifiers and combo selections first, then four time bands, each with entry/exit times, hours
' due, a shift choice and six day checkboxes, then standby, on-call, allowance flags and overtime
' limits. Time-like columns show as blank text unless they hold a date value. Packed flag columns
' are split across many checkboxes through GetCheckBoxAttivato, one position per box.
' InizializzaCampiCalcolati runs only after every control has been filled.
Partial Public Class FrmDipSchemaLavoro
    Inherits System.Windows.Forms.Form

#Region " Gestione posizionamento "

    ''' <summary>
    ''' The index i must lie between 0 and Rows.Count - 1, because the DataRowCollection indexer
    ''' throws IndexOutOfRangeException outside that range. The row is looked up again on every line
    ''' rather than held in a variable, so all reads see the same row only as long as the table is
    ''' not changed during the call. Columns read without a null guard must hold a value, since
    ''' converting DBNull to String, Integer, Boolean, Decimal or Date raises InvalidCastException.
    ''' </summary>
    Private Sub InizializzaCampi(ByVal i As Integer)
        ' ID is assigned directly to Text, so a null ID fails the implicit string conversion.
        editID.Text = dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("ID")

        ' IDContratto goes through CInt, so a stored value of 3 selects the contract item whose
        ' value is the integer 3.
        cbContratto.SelectedValue = CInt(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("IDContratto"))
        cbConteggio.SelectedValue = dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("IDConteggio")

        ' NumericUpDown.Value throws ArgumentOutOfRangeException if the stored number falls
        ' outside the control's Minimum to Maximum range, so the designer limits must cover every
        ' stored value.
        nudOpzioneNS.Value = dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("OpzioneNS")

        ' DateTimePicker.Value throws ArgumentOutOfRangeException for dates outside MinDate and
        ' MaxDate, and both validity dates must be non-null.
        dtpValido_Dal.Value = dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Valido_Dal")
        dtpValido_Al.Value = dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Valido_Al")

        ' IIf evaluates both of its arguments before choosing. IsDate is False for DBNull and for
        ' any value that is neither a date nor text parsable as one, so such values show as an
        ' empty box instead of failing.
        editF1_Entrata.Text = IIf(IsDate(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F1_Entrata")), dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F1_Entrata"), "")
        editF1_Uscita.Text = IIf(IsDate(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F1_Uscita")), dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F1_Uscita"), "")
        ' Hours due follow the same IsDate rule as the times. A plain number stored here therefore
        ' displays as blank.
        editF1_OreDovute.Text = IIf(IsDate(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F1_OreDovute")), dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F1_OreDovute"), "")
        ' A null shift becomes the string "0", and CInt turns it into the integer 0, so the combo
        ' is asked for the item with value 0. A stored 2 selects value 2.
        cbOrarioF1_ApplicaTurno.SelectedValue = CInt(IIf(IsDBNull(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F1_ApplicaTurno")), "0", dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F1_ApplicaTurno")))
        ' The same column value is passed six times with positions 0 through 5, one per weekday
        ' box from Monday to Saturday. No seventh position is read. The column must be non-null
        ' because CStr(DBNull) throws.
        chkF1_ApplicaLun.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F1_ApplicaGiorno")), 0)
        chkF1_ApplicaMar.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F1_ApplicaGiorno")), 1)
        chkF1_ApplicaMer.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F1_ApplicaGiorno")), 2)
        chkF1_ApplicaGio.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F1_ApplicaGiorno")), 3)
        chkF1_ApplicaVen.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F1_ApplicaGiorno")), 4)
        chkF1_ApplicaSab.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F1_ApplicaGiorno")), 5)

        ' Band F2 repeats the F1 pattern column for column: IsDate-guarded times, a null-safe
        ' shift choice and day positions 0 to 5.
        editF2_Entrata.Text = IIf(IsDate(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F2_Entrata")), dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F2_Entrata"), "")
        editF2_Uscita.Text = IIf(IsDate(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F2_Uscita")), dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F2_Uscita"), "")
        editF2_OreDovute.Text = IIf(IsDate(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F2_OreDovute")), dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F2_OreDovute"), "")
        cbOrarioF2_ApplicaTurno.SelectedValue = CInt(IIf(IsDBNull(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F2_ApplicaTurno")), "0", dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F2_ApplicaTurno")))
        chkF2_ApplicaLun.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F2_ApplicaGiorno")), 0)
        chkF2_ApplicaMar.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F2_ApplicaGiorno")), 1)
        chkF2_ApplicaMer.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F2_ApplicaGiorno")), 2)
        chkF2_ApplicaGio.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F2_ApplicaGiorno")), 3)
        chkF2_ApplicaVen.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F2_ApplicaGiorno")), 4)
        chkF2_ApplicaSab.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F2_ApplicaGiorno")), 5)

        ' Band F3 follows the same layout as F1 and F2.
        editF3_Entrata.Text = IIf(IsDate(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F3_Entrata")), dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F3_Entrata"), "")
        editF3_Uscita.Text = IIf(IsDate(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F3_Uscita")), dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F3_Uscita"), "")
        editF3_OreDovute.Text = IIf(IsDate(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F3_OreDovute")), dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F3_OreDovute"), "")
        cbOrarioF3_ApplicaTurno.SelectedValue = CInt(IIf(IsDBNull(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F3_ApplicaTurno")), "0", dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F3_ApplicaTurno")))
        chkF3_ApplicaLun.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F3_ApplicaGiorno")), 0)
        chkF3_ApplicaMar.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F3_ApplicaGiorno")), 1)
        chkF3_ApplicaMer.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F3_ApplicaGiorno")), 2)
        chkF3_ApplicaGio.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F3_ApplicaGiorno")), 3)
        chkF3_ApplicaVen.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F3_ApplicaGiorno")), 4)
        chkF3_ApplicaSab.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F3_ApplicaGiorno")), 5)

        ' Band F4 follows the same layout. It is the last of the four time bands.
        editF4_Entrata.Text = IIf(IsDate(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F4_Entrata")), dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F4_Entrata"), "")
        editF4_Uscita.Text = IIf(IsDate(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F4_Uscita")), dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F4_Uscita"), "")
        editF4_OreDovute.Text = IIf(IsDate(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F4_OreDovute")), dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F4_OreDovute"), "")
        cbOrarioF4_ApplicaTurno.SelectedValue = CInt(IIf(IsDBNull(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F4_ApplicaTurno")), "0", dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F4_ApplicaTurno")))
        chkF4_ApplicaLun.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F4_ApplicaGiorno")), 0)
        chkF4_ApplicaMar.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F4_ApplicaGiorno")), 1)
        chkF4_ApplicaMer.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F4_ApplicaGiorno")), 2)
        chkF4_ApplicaGio.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F4_ApplicaGiorno")), 3)
        chkF4_ApplicaVen.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F4_ApplicaGiorno")), 4)
        chkF4_ApplicaSab.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F4_ApplicaGiorno")), 5)

        ' REMP has only the six day flags, with no times, hours or shift of its own.
        chkREMP_ApplicaLun.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("REMP_ApplicaGiorno")), 0)
        chkREMP_ApplicaMar.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("REMP_ApplicaGiorno")), 1)
        chkREMP_ApplicaMer.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("REMP_ApplicaGiorno")), 2)
        chkREMP_ApplicaGio.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("REMP_ApplicaGiorno")), 3)
        chkREMP_ApplicaVen.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("REMP_ApplicaGiorno")), 4)
        chkREMP_ApplicaSab.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("REMP_ApplicaGiorno")), 5)

        ' PartTime has no null guard, unlike the band shift columns, so CInt fails on a null
        ' value.
        cbPartTime.SelectedValue = CInt(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("PartTime"))
        ' The three PP values use the IsDate guard, so a null or non-date value leaves each box
        ' empty.
        editPP_Totale.Text = IIf(IsDate(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("PP_Totale")), dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("PP_Totale"), "")
        editPP_Minima.Text = IIf(IsDate(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("PP_Minima")), dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("PP_Minima"), "")
        editPP_TogliDopo.Text = IIf(IsDate(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("PP_TogliDopo")), dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("PP_TogliDopo"), "")

        ' Standby has an entry/exit pair for each of the LS and DF columns, each blank unless it
        ' holds a date.
        editGuardia_EntrataLS.Text = IIf(IsDate(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Guardia_EntrataLS")), dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Guardia_EntrataLS"), "")
        ' The column name is spelled with "UScita". The lookup still resolves a column spelled
        ' "Uscita", because DataColumnCollection falls back to a case-insensitive match when there
        ' is no exact one.
        editGuardia_UscitaLS.Text = IIf(IsDate(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Guardia_UScitaLS")), dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Guardia_UScitaLS"), "")
        editGuardia_EntrataDF.Text = IIf(IsDate(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Guardia_EntrataDF")), dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Guardia_EntrataDF"), "")
        editGuardia_UscitaDF.Text = IIf(IsDate(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Guardia_UScitaDF")), dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Guardia_UScitaDF"), "")

        ' On-call has three entry/exit pairs, for LV, S and DF, all using the IsDate guard.
        editReperibilita_EntrataLV.Text = IIf(IsDate(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Reperibilita_EntrataLV")), dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Reperibilita_EntrataLV"), "")
        editReperibilita_UscitaLV.Text = IIf(IsDate(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Reperibilita_UscitaLV")), dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Reperibilita_UscitaLV"), "")
        editReperibilita_EntrataS.Text = IIf(IsDate(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Reperibilita_EntrataS")), dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Reperibilita_EntrataS"), "")
        editReperibilita_UscitaS.Text = IIf(IsDate(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Reperibilita_UscitaS")), dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Reperibilita_UscitaS"), "")
        editReperibilita_EntrataDF.Text = IIf(IsDate(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Reperibilita_EntrataDF")), dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Reperibilita_EntrataDF"), "")
        editReperibilita_UscitaDF.Text = IIf(IsDate(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Reperibilita_UscitaDF")), dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Reperibilita_UscitaDF"), "")

        ' Ind_Art44 feeds ten checkboxes through positions 0 to 9. The index is the only link
        ' between a box and its slot in the stored value, so changing an index moves a stored flag
        ' onto a different box.
        chkArt44_Co3.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Ind_Art44")), 0)
        chkArt44_Co4.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Ind_Art44")), 1)
        chkArt44_Co5.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Ind_Art44")), 2)
        chkArt44_Co6ab.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Ind_Art44")), 3)
        chkArt44_Co6c.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Ind_Art44")), 4)
        chkArt44_Co7.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Ind_Art44")), 5)
        chkArt44_Co8.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Ind_Art44")), 6)
        chkArt44_Co11.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Ind_Art44")), 7)
        chkArt44_Co12a.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Ind_Art44")), 8)
        chkArt44_Co12b.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Ind_Art44")), 9)

        ' Ind_SalAcc uses positions 0 to 8. Box names do not follow position order: chkCCo4 reads
        ' position 1 and chkCCo1 reads position 2, so go by the index and not the name.
        chkB.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Ind_SalAcc")), 0)
        chkCCo4.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Ind_SalAcc")), 1)
        chkCCo1.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Ind_SalAcc")), 2)
        chkCCo1b.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Ind_SalAcc")), 3)
        chkCCo1c.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Ind_SalAcc")), 4)
        chkCCoTA.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Ind_SalAcc")), 5)
        chkCCo2.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Ind_SalAcc")), 6)
        chkCCoTP.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Ind_SalAcc")), 7)
        chkCCoT5.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Ind_SalAcc")), 8)

        ' Ind_Altre uses positions 0 to 5 for six further flags.
        chkIndMec.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Ind_Altre")), 0)
        chkRG.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Ind_Altre")), 1)
        chkBuonoPasto.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Ind_Altre")), 2)
        chkIncentivo.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Ind_Altre")), 3)
        chkPomeriggio.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Ind_Altre")), 4)
        chkGettoni.Checked = GetCheckBoxAttivato(CStr(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Ind_Altre")), 5)

        ' Categoria and RX are assigned as raw values, so neither may be null.
        editCategoria.Text = dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Categoria")
        editRX.Text = dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("RX")

        ' Daily minimum and maximum use the IsDate guard. The matching auto-recovery flags are
        ' assigned directly to Checked and must hold a value convertible to Boolean.
        editStrMinGiornaliero.Text = IIf(IsDate(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrMinGiornaliero")), dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrMinGiornaliero"), "")
        chkStrMMinRecAuto.Checked = dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrMMinRecAuto")
        editStrMaxGiornaliero.Text = IIf(IsDate(dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrMaxGiornaliero")), dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrMaxGiornaliero"), "")
        chkStrMMaxRecAuto.Checked = dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrMMaxRecAuto")
        ' The monthly limits come in I, G and R variants. Each must fit its NumericUpDown range or
        ' the assignment throws.
        nudStrMaxMensile_I.Value = dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrMaxMensile_I")
        nudStrMaxMensile_G.Value = dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrMaxMensile_G")
        nudStrMaxMensile_R.Value = dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrMaxMensile_R")

        ' The recovery offset and maximum recoverable values use the same I, G and R triple and
        ' the same range rule as the monthly limits.
        nudStrOffSetRecupero_I.Value = dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrOffSetRecupero_I")
        nudStrOffSetRecupero_G.Value = dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrOffSetRecupero_G")
        nudStrOffSetRecupero_R.Value = dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrOffSetRecupero_R")
        nudStrMaxRecuperabile_I.Value = dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrMaxRecuperabile_I")
        nudStrMaxRecuperabile_G.Value = dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrMaxRecuperabile_G")
        nudStrMaxRecuperabile_R.Value = dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrMaxRecuperabile_R")

        ' Three recovery flags are assigned straight to Checked with no null guard.
        chkStrInRecAutoM.Checked = dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrInRecAutoM")
        chkStrInRecCompNegG.Checked = dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrInRecCompNegG")
        chkStrInRecCompNegM.Checked = dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrInRecCompNegM")

        ' This runs last, once every control holds row i's values. Anything it reads from these
        ' controls therefore reflects this row and not the one shown before.
        InizializzaCampiCalcolati()
    End Sub

#End Region

End Class
