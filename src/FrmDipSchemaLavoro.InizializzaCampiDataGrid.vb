' Copies one row of the grid, chosen by index i, into the form's editing controls, reading each
' column through dgrLT by row and column name. Time-like columns reach their text editors only
' when the stored value passes IsDate and are blanked otherwise, while turn selectors fall back to
' 0 on DBNull. Each checkbox column group is spread over its checkboxes by calling
' GetCheckBoxAttivato on one column with successive indexes. The other columns are assigned as
' they are, through Visual Basic's implicit conversions, and InizializzaCampiCalcolati runs last,
' once every control holds the row's values.
Imports Compona.Editors

Partial Public Class FrmDipSchemaLavoro
	Inherits System.Windows.Forms.Form

#Region " Routine sub-functions "

	'-------------------------------------------------------------------------------------------------
	Private Sub InizializzaCampiDataGrid(ByVal i As Integer)
		' Inizializza i controlli con i dati del DataGrid
		cbContratto.SelectedValue = CInt(dgrLT(i, "IDContratto"))
		' Unlike the contract selector above, this value goes to SelectedValue without CInt, so
		' the combo gets whatever type the column holds.
		cbConteggio.SelectedValue = dgrLT(i, "IDConteggio")
		' NumericUpDown.Value throws ArgumentOutOfRangeException when the stored number lies
		' outside the control's Minimum..Maximum, so the column must stay within that range.
		nudOpzioneNS.Value = dgrLT(i, "OpzioneNS")
		' IIf evaluates both branches every time; a DBNull or any non-date text fails IsDate and
		' clears the editor, while a value such as "08:00" passes and is shown unchanged.
		editF1_Entrata.Text = IIf(Not IsDate(dgrLT(i, "F1_Entrata")), "", dgrLT(i, "F1_Entrata"))
		editF1_Uscita.Text = IIf(Not IsDate(dgrLT(i, "F1_Uscita")), "", dgrLT(i, "F1_Uscita"))
		editF1_OreDovute.Text = IIf(Not IsDate(dgrLT(i, "F1_OreDovute")), "", dgrLT(i, "F1_OreDovute"))
		' A null turn becomes the string "0", which CInt turns into 0, so SelectedValue is always
		' an Integer; a non-null value must be convertible to Integer.
		cbOrarioF1_ApplicaTurno.SelectedValue = CInt(IIf(IsDBNull(dgrLT(i, "F1_ApplicaTurno")), "0", dgrLT(i, "F1_ApplicaTurno")))
		' The six day checkboxes of this block all read the F1_ApplicaGiorno column and differ
		' only in the index passed, 0 to 5, in the order of their Lun..Sab suffixes.
		chkF1_ApplicaLun.Checked = GetCheckBoxAttivato(dgrLT(i, "F1_ApplicaGiorno"), 0)
		chkF1_ApplicaMar.Checked = GetCheckBoxAttivato(dgrLT(i, "F1_ApplicaGiorno"), 1)
		chkF1_ApplicaMer.Checked = GetCheckBoxAttivato(dgrLT(i, "F1_ApplicaGiorno"), 2)
		chkF1_ApplicaGio.Checked = GetCheckBoxAttivato(dgrLT(i, "F1_ApplicaGiorno"), 3)
		chkF1_ApplicaVen.Checked = GetCheckBoxAttivato(dgrLT(i, "F1_ApplicaGiorno"), 4)
		chkF1_ApplicaSab.Checked = GetCheckBoxAttivato(dgrLT(i, "F1_ApplicaGiorno"), 5)

		' The F2 block repeats the F1 pattern, with the same null and date handling, on its own
		' columns.
		editF2_Entrata.Text = IIf(Not IsDate(dgrLT(i, "F2_Entrata")), "", dgrLT(i, "F2_Entrata"))
		editF2_Uscita.Text = IIf(Not IsDate(dgrLT(i, "F2_Uscita")), "", dgrLT(i, "F2_Uscita"))
		editF2_OreDovute.Text = IIf(Not IsDate(dgrLT(i, "F2_OreDovute")), "", dgrLT(i, "F2_OreDovute"))
		cbOrarioF2_ApplicaTurno.SelectedValue = CInt(IIf(IsDBNull(dgrLT(i, "F2_ApplicaTurno")), "0", dgrLT(i, "F2_ApplicaTurno")))
		chkF2_ApplicaLun.Checked = GetCheckBoxAttivato(dgrLT(i, "F2_ApplicaGiorno"), 0)
		chkF2_ApplicaMar.Checked = GetCheckBoxAttivato(dgrLT(i, "F2_ApplicaGiorno"), 1)
		chkF2_ApplicaMer.Checked = GetCheckBoxAttivato(dgrLT(i, "F2_ApplicaGiorno"), 2)
		chkF2_ApplicaGio.Checked = GetCheckBoxAttivato(dgrLT(i, "F2_ApplicaGiorno"), 3)
		chkF2_ApplicaVen.Checked = GetCheckBoxAttivato(dgrLT(i, "F2_ApplicaGiorno"), 4)
		chkF2_ApplicaSab.Checked = GetCheckBoxAttivato(dgrLT(i, "F2_ApplicaGiorno"), 5)

		' The F3 block follows the same pattern as F1 and F2.
		editF3_Entrata.Text = IIf(Not IsDate(dgrLT(i, "F3_Entrata")), "", dgrLT(i, "F3_Entrata"))
		editF3_Uscita.Text = IIf(Not IsDate(dgrLT(i, "F3_Uscita")), "", dgrLT(i, "F3_Uscita"))
		editF3_OreDovute.Text = IIf(Not IsDate(dgrLT(i, "F3_OreDovute")), "", dgrLT(i, "F3_OreDovute"))
		cbOrarioF3_ApplicaTurno.SelectedValue = CInt(IIf(IsDBNull(dgrLT(i, "F3_ApplicaTurno")), "0", dgrLT(i, "F3_ApplicaTurno")))
		chkF3_ApplicaLun.Checked = GetCheckBoxAttivato(dgrLT(i, "F3_ApplicaGiorno"), 0)
		chkF3_ApplicaMar.Checked = GetCheckBoxAttivato(dgrLT(i, "F3_ApplicaGiorno"), 1)
		chkF3_ApplicaMer.Checked = GetCheckBoxAttivato(dgrLT(i, "F3_ApplicaGiorno"), 2)
		chkF3_ApplicaGio.Checked = GetCheckBoxAttivato(dgrLT(i, "F3_ApplicaGiorno"), 3)
		chkF3_ApplicaVen.Checked = GetCheckBoxAttivato(dgrLT(i, "F3_ApplicaGiorno"), 4)
		chkF3_ApplicaSab.Checked = GetCheckBoxAttivato(dgrLT(i, "F3_ApplicaGiorno"), 5)

		' The F4 block follows the same pattern, and it is the last block that has times and a
		' turn selector.
		editF4_Entrata.Text = IIf(Not IsDate(dgrLT(i, "F4_Entrata")), "", dgrLT(i, "F4_Entrata"))
		editF4_Uscita.Text = IIf(Not IsDate(dgrLT(i, "F4_Uscita")), "", dgrLT(i, "F4_Uscita"))
		editF4_OreDovute.Text = IIf(Not IsDate(dgrLT(i, "F4_OreDovute")), "", dgrLT(i, "F4_OreDovute"))
		cbOrarioF4_ApplicaTurno.SelectedValue = CInt(IIf(IsDBNull(dgrLT(i, "F4_ApplicaTurno")), "0", dgrLT(i, "F4_ApplicaTurno")))
		chkF4_ApplicaLun.Checked = GetCheckBoxAttivato(dgrLT(i, "F4_ApplicaGiorno"), 0)
		chkF4_ApplicaMar.Checked = GetCheckBoxAttivato(dgrLT(i, "F4_ApplicaGiorno"), 1)
		chkF4_ApplicaMer.Checked = GetCheckBoxAttivato(dgrLT(i, "F4_ApplicaGiorno"), 2)
		chkF4_ApplicaGio.Checked = GetCheckBoxAttivato(dgrLT(i, "F4_ApplicaGiorno"), 3)
		chkF4_ApplicaVen.Checked = GetCheckBoxAttivato(dgrLT(i, "F4_ApplicaGiorno"), 4)
		chkF4_ApplicaSab.Checked = GetCheckBoxAttivato(dgrLT(i, "F4_ApplicaGiorno"), 5)

		' This group carries only the six day checkboxes, indexes 0 to 5, with no times or turn
		' selector.
		chkREMP_ApplicaLun.Checked = GetCheckBoxAttivato(dgrLT(i, "REMP_ApplicaGiorno"), 0)
		chkREMP_ApplicaMar.Checked = GetCheckBoxAttivato(dgrLT(i, "REMP_ApplicaGiorno"), 1)
		chkREMP_ApplicaMer.Checked = GetCheckBoxAttivato(dgrLT(i, "REMP_ApplicaGiorno"), 2)
		chkREMP_ApplicaGio.Checked = GetCheckBoxAttivato(dgrLT(i, "REMP_ApplicaGiorno"), 3)
		chkREMP_ApplicaVen.Checked = GetCheckBoxAttivato(dgrLT(i, "REMP_ApplicaGiorno"), 4)
		chkREMP_ApplicaSab.Checked = GetCheckBoxAttivato(dgrLT(i, "REMP_ApplicaGiorno"), 5)

		' As with the contract, CInt is applied with no DBNull check, so the PartTime column must
		' hold a number.
		cbPartTime.SelectedValue = CInt(dgrLT(i, "PartTime"))
		' These editors use the same IsDate rule as the time fields above: any value that is not a
		' date or time leaves the editor empty.
		editPP_Totale.Text = IIf(Not IsDate(dgrLT(i, "PP_Totale")), "", dgrLT(i, "PP_Totale"))
		editPP_Minima.Text = IIf(Not IsDate(dgrLT(i, "PP_Minima")), "", dgrLT(i, "PP_Minima"))
		editPP_TogliDopo.Text = IIf(Not IsDate(dgrLT(i, "PP_TogliDopo")), "", dgrLT(i, "PP_TogliDopo"))
		' The Guardia columns for the exit times are spelled "UScita" here, and the spelling must
		' match the name that dgrLT looks up.
		editGuardia_EntrataLS.Text = IIf(Not IsDate(dgrLT(i, "Guardia_EntrataLS")), "", dgrLT(i, "Guardia_EntrataLS"))
		editGuardia_UscitaLS.Text = IIf(Not IsDate(dgrLT(i, "Guardia_UScitaLS")), "", dgrLT(i, "Guardia_UScitaLS"))
		editGuardia_EntrataDF.Text = IIf(Not IsDate(dgrLT(i, "Guardia_EntrataDF")), "", dgrLT(i, "Guardia_EntrataDF"))
		editGuardia_UscitaDF.Text = IIf(Not IsDate(dgrLT(i, "Guardia_UScitaDF")), "", dgrLT(i, "Guardia_UScitaDF"))
		editReperibilita_EntrataLV.Text = IIf(Not IsDate(dgrLT(i, "Reperibilita_EntrataLV")), "", dgrLT(i, "Reperibilita_EntrataLV"))
		editReperibilita_UscitaLV.Text = IIf(Not IsDate(dgrLT(i, "Reperibilita_UscitaLV")), "", dgrLT(i, "Reperibilita_UscitaLV"))
		editReperibilita_EntrataS.Text = IIf(Not IsDate(dgrLT(i, "Reperibilita_EntrataS")), "", dgrLT(i, "Reperibilita_EntrataS"))
		editReperibilita_UscitaS.Text = IIf(Not IsDate(dgrLT(i, "Reperibilita_UscitaS")), "", dgrLT(i, "Reperibilita_UscitaS"))
		editReperibilita_EntrataDF.Text = IIf(Not IsDate(dgrLT(i, "Reperibilita_EntrataDF")), "", dgrLT(i, "Reperibilita_EntrataDF"))
		editReperibilita_UscitaDF.Text = IIf(Not IsDate(dgrLT(i, "Reperibilita_UscitaDF")), "", dgrLT(i, "Reperibilita_UscitaDF"))

		' Ind_Art44 feeds ten checkboxes with indexes 0 to 9, so changing the order of these lines
		' changes which checkbox gets which position.
		chkArt44_Co3.Checked = GetCheckBoxAttivato(dgrLT(i, "Ind_Art44"), 0)
		chkArt44_Co4.Checked = GetCheckBoxAttivato(dgrLT(i, "Ind_Art44"), 1)
		chkArt44_Co5.Checked = GetCheckBoxAttivato(dgrLT(i, "Ind_Art44"), 2)
		chkArt44_Co6ab.Checked = GetCheckBoxAttivato(dgrLT(i, "Ind_Art44"), 3)
		chkArt44_Co6c.Checked = GetCheckBoxAttivato(dgrLT(i, "Ind_Art44"), 4)
		chkArt44_Co7.Checked = GetCheckBoxAttivato(dgrLT(i, "Ind_Art44"), 5)
		chkArt44_Co8.Checked = GetCheckBoxAttivato(dgrLT(i, "Ind_Art44"), 6)
		chkArt44_Co11.Checked = GetCheckBoxAttivato(dgrLT(i, "Ind_Art44"), 7)
		chkArt44_Co12a.Checked = GetCheckBoxAttivato(dgrLT(i, "Ind_Art44"), 8)
		chkArt44_Co12b.Checked = GetCheckBoxAttivato(dgrLT(i, "Ind_Art44"), 9)

		' Ind_SalAcc feeds nine checkboxes with indexes 0 to 8.
		chkB.Checked = GetCheckBoxAttivato(dgrLT(i, "Ind_SalAcc"), 0)
		chkCCo4.Checked = GetCheckBoxAttivato(dgrLT(i, "Ind_SalAcc"), 1)
		chkCCo1.Checked = GetCheckBoxAttivato(dgrLT(i, "Ind_SalAcc"), 2)
		chkCCo1b.Checked = GetCheckBoxAttivato(dgrLT(i, "Ind_SalAcc"), 3)
		chkCCo1c.Checked = GetCheckBoxAttivato(dgrLT(i, "Ind_SalAcc"), 4)
		chkCCoTA.Checked = GetCheckBoxAttivato(dgrLT(i, "Ind_SalAcc"), 5)
		chkCCo2.Checked = GetCheckBoxAttivato(dgrLT(i, "Ind_SalAcc"), 6)
		chkCCoTP.Checked = GetCheckBoxAttivato(dgrLT(i, "Ind_SalAcc"), 7)
		chkCCoT5.Checked = GetCheckBoxAttivato(dgrLT(i, "Ind_SalAcc"), 8)

		' Ind_Altre feeds six checkboxes with indexes 0 to 5.
		chkIndMec.Checked = GetCheckBoxAttivato(dgrLT(i, "Ind_Altre"), 0)
		chkRG.Checked = GetCheckBoxAttivato(dgrLT(i, "Ind_Altre"), 1)
		chkBuonoPasto.Checked = GetCheckBoxAttivato(dgrLT(i, "Ind_Altre"), 2)
		chkIncentivo.Checked = GetCheckBoxAttivato(dgrLT(i, "Ind_Altre"), 3)
		chkPomeriggio.Checked = GetCheckBoxAttivato(dgrLT(i, "Ind_Altre"), 4)
		chkGettoni.Checked = GetCheckBoxAttivato(dgrLT(i, "Ind_Altre"), 5)

		' Category and RX are assigned with no DBNull guard, so a null in either column fails the
		' implicit conversion to String.
		editCategoria.Text = dgrLT(i, "Categoria")
		editRX.Text = dgrLT(i, "RX")

		' The daily minimum and maximum use the IsDate rule, while their paired checkboxes take
		' the column value directly.
		editStrMinGiornaliero.Text = IIf(Not IsDate(dgrLT(i, "StrMinGiornaliero")), "", dgrLT(i, "StrMinGiornaliero"))
		' The implicit conversion to Boolean needs a non-null value, and the same holds for the
		' other direct Checked assignments below.
		chkStrMMinRecAuto.Checked = dgrLT(i, "StrMMinRecAuto")
		editStrMaxGiornaliero.Text = IIf(Not IsDate(dgrLT(i, "StrMaxGiornaliero")), "", dgrLT(i, "StrMaxGiornaliero"))
		chkStrMMaxRecAuto.Checked = dgrLT(i, "StrMMaxRecAuto")
		' Each of these nine NumericUpDown controls takes its column value directly and is subject
		' to that control's Minimum..Maximum limits.
		nudStrMaxMensile_I.Value = dgrLT(i, "StrMaxMensile_I")
		nudStrMaxMensile_G.Value = dgrLT(i, "StrMaxMensile_G")
		nudStrMaxMensile_R.Value = dgrLT(i, "StrMaxMensile_R")
		nudStrOffSetRecupero_I.Value = dgrLT(i, "StrOffSetRecupero_I")
		nudStrOffSetRecupero_G.Value = dgrLT(i, "StrOffSetRecupero_G")
		nudStrOffSetRecupero_R.Value = dgrLT(i, "StrOffSetRecupero_R")
		nudStrMaxRecuperabile_I.Value = dgrLT(i, "StrMaxRecuperabile_I")
		nudStrMaxRecuperabile_G.Value = dgrLT(i, "StrMaxRecuperabile_G")
		nudStrMaxRecuperabile_R.Value = dgrLT(i, "StrMaxRecuperabile_R")
		chkStrInRecAutoM.Checked = dgrLT(i, "StrInRecAutoM")
		chkStrInRecCompNegG.Checked = dgrLT(i, "StrInRecCompNegG")
		chkStrInRecCompNegM.Checked = dgrLT(i, "StrInRecCompNegM")

		' Called last so that it runs only after every control has been loaded from row i.
		InizializzaCampiCalcolati()
	End Sub
	'-------------------------------------------------------------------------------------------------

#End Region

End Class
