' Prepares and saves the work-schema editing controls against the D_SchemaLavoro table of
' dsD_SchemaLavoro. BlankCampi gets the controls ready for a new schema: it may offer to base it
' on the one on screen, sets the ID to "0" and a validity period after the last listed schema, and
' otherwise loads fixed defaults, then calls InizializzaCampiCalcolati. AggiornaCampi reads the
' same controls back and, depending on the mode string sModalitaForm, either appends a new row or
' overwrites row i in place. GetCheckBoxAttivato reads one character of a stored flag string,
' where "A" at a position means the matching box is on. The controls are the only state passed
' between these steps, so whatever BlankCampi leaves in them is what AggiornaCampi stores for a
' new schema.
Partial Public Class FrmDipSchemaLavoro
    Inherits System.Windows.Forms.Form

#Region " Private Methods "

    ''' <summary>
    ''' Fills the form for a new schema in three steps: it picks the copy or default path, always
    ''' recomputes the validity dates, and only on the default path overwrites every other field.
    ''' Computed fields are refreshed at the end in both cases.
    ''' </summary>
    Private Sub BlankCampi()

        Dim dataUltimoSchemaSelezionato As Date
        ' Holds the user's choice. When the table is empty it is forced to No, so the defaults are
        ' always loaded when there is no schema to copy from.
        Dim RispCopiaSchema As System.Windows.Forms.DialogResult

        ' The question is asked only when the table has rows. With no rows the copy option does
        ' not exist, so no message box appears.
        If dsD_SchemaLavoro.D_SchemaLavoro.Rows.Count > 0 Then
            RispCopiaSchema = MessageBox.Show("Creo il nuovo schema in base a quello attualmente selezionato?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Else
            RispCopiaSchema = DialogResult.No
        End If

        ' An ID of "0" is what AggiornaCampi later writes into the ID column of the row it adds in
        ' "Nuovo" mode.
        editID.Text = "0"

        'Periodo di validità che inizia il giorno dopo l'ultima data dell'ultimo schema presente in lista e che termina il 31-12-(anno_ultimo_schema+10)
        If dsD_SchemaLavoro.D_SchemaLavoro.Rows.Count > 0 Then
            'La data viene presa dalla stringa visualizzata nella ListView (inizio validita') convertendo la sottostringa della stringa contente la data stessa in tipo Date (partendo dalla posizione 11 e prendendo 10 carartteri)
            dataUltimoSchemaSelezionato = CDate(lvSchemaLavoro.Items(lvSchemaLavoro.Items.Count - 1).SubItems(2).Text.Substring(11, 10))
            ' The date comes from the last ListView item, not from the selected one. Whenever the
            ' table has rows, the list needs at least one item whose third column has 21 or more
            ' characters, or Items or Substring throws. CDate parses the text with the current
            ' culture. DateAdd rolls over month and year ends, so a last date of 31 December of
            ' year Y gives a start of 1 January of Y+1.
            dtpValido_Dal.Value = DateAdd(DateInterval.Day, 1, dataUltimoSchemaSelezionato)
            ' The end date depends only on the year of the parsed date. A last date anywhere in
            ' year Y gives 31 December of Y+10, whatever its month and day.
            dtpValido_Al.Value = DateSerial(dataUltimoSchemaSelezionato.Year + 10, 12, 31)
        Else 'Periodo di validità che va dal 1 Gennaio dell'anno corrente al 31 Dicembre dell'anno corrente + 10
            ' With no schemas the period is based on the current clock. For a current year Y it
            ' runs from 1 January of Y to 31 December of Y+10.
            dtpValido_Dal.Value = DateSerial(Now.Year, 1, 1)
            dtpValido_Al.Value = DateSerial(Now.Year + 10, 12, 31)
        End If

        'Se va in blank campi tramite il bottone nuovo
        If RispCopiaSchema = DialogResult.Yes Then
            ' On Yes, every field except ID and the two dates keeps what is on screen, so the new
            ' schema is a copy of the current one. Only this reminder is shown.
            MessageBox.Show("Ricordarsi di impostare manualmente i filtraggi" & vbCrLf & "delle timbrature per il nuovo schema.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' FindStringExact returns -1 when no item has exactly this text, and a SelectedIndex
            ' of -1 leaves the combo with nothing selected. That only works if the list items are
            ' already loaded.
            cbContratto.SelectedIndex = cbContratto.FindStringExact("Non Docente-Fisso")

            'Piano Orario
            cbConteggio.SelectedIndex = cbConteggio.FindStringExact("Personale su 1 turno con riposo fisso Dom./Fest.")
            ' The NumericUpDown defaults (0 here and in the Recuperi block) need a Minimum of 0 or
            ' less, or setting Value throws.
            nudOpzioneNS.Value = 0

            'Fascia 1
            editF1_Entrata.Text = "08:00"
            editF1_Uscita.Text = "14:00"
            ' The default due hours match the band length: 14:00 minus 08:00 is 06:00.
            editF1_OreDovute.Text = "06:00"
            cbOrarioF1_ApplicaTurno.SelectedIndex = cbOrarioF1_ApplicaTurno.FindStringExact("Mattina")

            ' The first band is switched on for the six day boxes Lun through Sab. AggiornaCampi
            ' stores them through SetGiorniAttivati("F1").
            chkF1_ApplicaLun.Checked = True
            chkF1_ApplicaMar.Checked = True
            chkF1_ApplicaMer.Checked = True
            chkF1_ApplicaGio.Checked = True
            chkF1_ApplicaVen.Checked = True
            chkF1_ApplicaSab.Checked = True

            'Fascia 2
            editF2_Entrata.Text = ""
            ' Bands 2 to 4 are emptied, including their Totale boxes. AggiornaCampi writes no
            ' Totale column, so those boxes are not part of the saved row.
            editF2_Uscita.Text = ""
            editF2_Totale.Text = ""
            editF2_OreDovute.Text = ""
            ' Searching for "" selects an item whose text is empty, if the list has one. Otherwise
            ' the index becomes -1 and the combo is cleared.
            cbOrarioF2_ApplicaTurno.SelectedIndex = cbOrarioF2_ApplicaTurno.FindStringExact("")

            chkF2_ApplicaLun.Checked = False
            chkF2_ApplicaMar.Checked = False
            chkF2_ApplicaMer.Checked = False
            chkF2_ApplicaGio.Checked = False
            chkF2_ApplicaVen.Checked = False
            chkF2_ApplicaSab.Checked = False

            'Fascia 3
            editF3_Entrata.Text = ""
            editF3_Uscita.Text = ""
            editF3_Totale.Text = ""
            editF3_OreDovute.Text = ""
            cbOrarioF3_ApplicaTurno.SelectedIndex = cbOrarioF3_ApplicaTurno.FindStringExact("")

            chkF3_ApplicaLun.Checked = False
            chkF3_ApplicaMar.Checked = False
            chkF3_ApplicaMer.Checked = False
            chkF3_ApplicaGio.Checked = False
            chkF3_ApplicaVen.Checked = False
            chkF3_ApplicaSab.Checked = False

            'Fascia 4
            editF4_Entrata.Text = ""
            editF4_Uscita.Text = ""
            editF4_Totale.Text = ""
            editF4_OreDovute.Text = ""
            cbOrarioF4_ApplicaTurno.SelectedIndex = cbOrarioF4_ApplicaTurno.FindStringExact("")

            chkF4_ApplicaLun.Checked = False
            chkF4_ApplicaMar.Checked = False
            chkF4_ApplicaMer.Checked = False
            chkF4_ApplicaGio.Checked = False
            chkF4_ApplicaVen.Checked = False
            chkF4_ApplicaSab.Checked = False

            ' The REMP day boxes are saved as their own day string through
            ' SetGiorniAttivati("REMP").
            chkREMP_ApplicaLun.Checked = False
            chkREMP_ApplicaMar.Checked = False
            chkREMP_ApplicaMer.Checked = False
            chkREMP_ApplicaGio.Checked = False
            chkREMP_ApplicaVen.Checked = False
            chkREMP_ApplicaSab.Checked = False

            'ParTime
            cbPartTime.SelectedValue = 0
            editPP_Totale.Text = ""
            editPP_Minima.Text = ""
            editPP_TogliDopo.Text = ""

            'Guardie e reperibilita'
            editGuardia_EntrataLS.Text = ""
            editGuardia_UscitaLS.Text = ""
            editGuardia_EntrataDF.Text = ""
            editGuardia_UscitaDF.Text = ""

            editReperibilita_EntrataLV.Text = ""
            editReperibilita_UscitaLV.Text = ""
            editReperibilita_EntrataS.Text = ""
            editReperibilita_UscitaS.Text = ""
            editReperibilita_EntrataDF.Text = ""
            editReperibilita_UscitaDF.Text = ""

            'Indennita'
            chkArt44_Co3.Checked = False
            chkArt44_Co4.Checked = False
            chkArt44_Co5.Checked = False
            chkArt44_Co6ab.Checked = False
            chkArt44_Co6c.Checked = False
            chkArt44_Co7.Checked = False
            chkArt44_Co8.Checked = False
            chkArt44_Co11.Checked = False
            chkArt44_Co12a.Checked = False
            chkArt44_Co12b.Checked = False

            chkB.Checked = False
            chkCCo4.Checked = False
            chkCCo1.Checked = False
            chkCCo1b.Checked = False
            chkCCo1c.Checked = False
            chkCCoTA.Checked = False
            chkCCo2.Checked = False
            chkCCoTP.Checked = False
            chkCCoT5.Checked = False
            chkIndMec.Checked = False
            chkRG.Checked = False

            chkBuonoPasto.Checked = False
            chkIncentivo.Checked = False
            chkPomeriggio.Checked = False
            chkGettoni.Checked = False

            'Dati varii
            editCategoria.Text = ""
            editRX.Text = ""

            'Recuperi
            editStrMinGiornaliero.Text = ""
            ' The recovery limits start empty or at zero, with every automatic-recovery option
            ' off.
            chkStrMMinRecAuto.Checked = False
            editStrMaxGiornaliero.Text = ""
            chkStrMMaxRecAuto.Checked = False
            nudStrMaxMensile_I.Value = 0
            nudStrMaxMensile_G.Value = 0
            nudStrMaxMensile_R.Value = 0
            nudStrOffSetRecupero_I.Value = 0
            nudStrOffSetRecupero_G.Value = 0
            nudStrOffSetRecupero_R.Value = 0
            nudStrMaxRecuperabile_I.Value = 0
            nudStrMaxRecuperabile_G.Value = 0
            nudStrMaxRecuperabile_R.Value = 0
            chkStrInRecAutoM.Checked = False
            chkStrInRecCompNegG.Checked = False
            chkStrInRecCompNegM.Checked = False
        End If

        'Inizializzo i campi calcolati
        InizializzaCampiCalcolati()

    End Sub

    ''' <summary>
    ''' Copies every editing control into the table. In "Nuovo" mode i is ignored and a row is
    ''' appended. In "Modifica" mode row i is overwritten column by column. Any other mode string
    ''' changes nothing. Changes stay in the in-memory dataset only.
    ''' </summary>
    Private Sub AggiornaCampi(ByVal i As Integer)

        If sModalitaForm = "Nuovo" Then

            ' NewRow builds a detached row with the table's columns. It is not part of the table
            ' until Rows.Add at the end, so a failing assignment before that leaves the table
            ' untouched.
            Dim newRow As DataRow = dsD_SchemaLavoro.D_SchemaLavoro.NewRow

            ' ID is taken from the text box, so a row created after BlankCampi gets "0" unless the
            ' box was changed.
            newRow.Item("ID") = editID.Text
            newRow.Item("IDDipendente") = iIDDipendente
            newRow.Item("IDContratto") = cbContratto.SelectedValue
            newRow.Item("IDConteggio") = cbConteggio.SelectedValue
            newRow.Item("OpzioneNS") = nudOpzioneNS.Value

            newRow.Item("Valido_Dal") = dtpValido_Dal.Value
            newRow.Item("Valido_Al") = dtpValido_Al.Value

            newRow.Item("F1_Entrata") = editF1_Entrata.Text
            newRow.Item("F1_Uscita") = editF1_Uscita.Text
            newRow.Item("F1_OreDovute") = editF1_OreDovute.Text
            newRow.Item("F1_ApplicaTurno") = cbOrarioF1_ApplicaTurno.SelectedValue
            ' Each band's day boxes are packed into one column value by SetGiorniAttivati, keyed
            ' by the band prefix.
            newRow.Item("F1_ApplicaGiorno") = SetGiorniAttivati("F1")

            newRow.Item("F2_Entrata") = editF2_Entrata.Text
            newRow.Item("F2_Uscita") = editF2_Uscita.Text
            newRow.Item("F2_OreDovute") = editF2_OreDovute.Text
            newRow.Item("F2_ApplicaTurno") = cbOrarioF2_ApplicaTurno.SelectedValue
            newRow.Item("F2_ApplicaGiorno") = SetGiorniAttivati("F2")

            newRow.Item("F3_Entrata") = editF3_Entrata.Text
            newRow.Item("F3_Uscita") = editF3_Uscita.Text
            newRow.Item("F3_OreDovute") = editF3_OreDovute.Text
            newRow.Item("F3_ApplicaTurno") = cbOrarioF3_ApplicaTurno.SelectedValue
            newRow.Item("F3_ApplicaGiorno") = SetGiorniAttivati("F3")

            newRow.Item("F4_Entrata") = editF4_Entrata.Text
            newRow.Item("F4_Uscita") = editF4_Uscita.Text
            newRow.Item("F4_OreDovute") = editF4_OreDovute.Text
            newRow.Item("F4_ApplicaTurno") = cbOrarioF4_ApplicaTurno.SelectedValue
            newRow.Item("F4_ApplicaGiorno") = SetGiorniAttivati("F4")

            newRow.Item("REMP_ApplicaGiorno") = SetGiorniAttivati("REMP")

            newRow.Item("PartTime") = cbPartTime.SelectedValue
            newRow.Item("PP_Totale") = editPP_Totale.Text
            newRow.Item("PP_Minima") = editPP_Minima.Text
            newRow.Item("PP_TogliDopo") = editPP_TogliDopo.Text

            newRow.Item("Guardia_EntrataLS") = editGuardia_EntrataLS.Text
            ' The column names use "UScita" with a capital S; the casing here must match the
            ' table's columns.
            newRow.Item("Guardia_UScitaLS") = editGuardia_UscitaLS.Text
            newRow.Item("Guardia_EntrataDF") = editGuardia_EntrataDF.Text
            newRow.Item("Guardia_UScitaDF") = editGuardia_UscitaDF.Text

            newRow.Item("Reperibilita_EntrataLV") = editReperibilita_EntrataLV.Text
            newRow.Item("Reperibilita_UscitaLV") = editReperibilita_UscitaLV.Text
            newRow.Item("Reperibilita_EntrataS") = editReperibilita_EntrataS.Text
            newRow.Item("Reperibilita_UscitaS") = editReperibilita_UscitaS.Text
            newRow.Item("Reperibilita_EntrataDF") = editReperibilita_EntrataDF.Text
            newRow.Item("Reperibilita_UscitaDF") = editReperibilita_UscitaDF.Text

            newRow.Item("Ind_Art44") = SetIndennitaAttivate("Ind_Art44")
            newRow.Item("Ind_SalAcc") = SetIndennitaAttivate("Ind_SalAcc")
            newRow.Item("Ind_Altre") = SetIndennitaAttivate("Ind_Altre")

            newRow.Item("Categoria") = editCategoria.Text
            newRow.Item("RX") = editRX.Text

            newRow.Item("StrMinGiornaliero") = editStrMinGiornaliero.Text
            ' Checkboxes are stored as Boolean values, numeric up-downs as their Decimal Value,
            ' and text boxes as raw strings without any format check.
            newRow.Item("StrMMinRecAuto") = chkStrMMinRecAuto.Checked
            newRow.Item("StrMaxGiornaliero") = editStrMaxGiornaliero.Text
            newRow.Item("StrMMaxRecAuto") = chkStrMMaxRecAuto.Checked
            newRow.Item("StrMaxMensile_I") = nudStrMaxMensile_I.Value
            newRow.Item("StrMaxMensile_G") = nudStrMaxMensile_G.Value
            newRow.Item("StrMaxMensile_R") = nudStrMaxMensile_R.Value
            newRow.Item("StrOffSetRecupero_I") = nudStrOffSetRecupero_I.Value
            newRow.Item("StrOffSetRecupero_G") = nudStrOffSetRecupero_G.Value
            newRow.Item("StrOffSetRecupero_R") = nudStrOffSetRecupero_R.Value
            newRow.Item("StrMaxRecuperabile_I") = nudStrMaxRecuperabile_I.Value
            newRow.Item("StrMaxRecuperabile_G") = nudStrMaxRecuperabile_G.Value
            newRow.Item("StrMaxRecuperabile_R") = nudStrMaxRecuperabile_R.Value
            newRow.Item("StrInRecAutoM") = chkStrInRecAutoM.Checked
            newRow.Item("StrInRecCompNegG") = chkStrInRecCompNegG.Checked
            newRow.Item("StrInRecCompNegM") = chkStrInRecCompNegM.Checked

            ' Adding the row puts it in the Added state and makes it visible to anything bound to
            ' the table.
            dsD_SchemaLavoro.D_SchemaLavoro.Rows.Add(newRow)

        ElseIf sModalitaForm = "Modifica" Then

            ' Row i is edited in place, so i must be a valid index into D_SchemaLavoro.Rows or the
            ' first assignment throws. Each assignment takes effect immediately, so a failure
            ' partway leaves the row partly updated.
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("ID") = editID.Text
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("IDDipendente") = iIDDipendente
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("IDContratto") = cbContratto.SelectedValue
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("IDConteggio") = cbConteggio.SelectedValue
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("OpzioneNS") = nudOpzioneNS.Value

            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Valido_Dal") = dtpValido_Dal.Value
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Valido_Al") = dtpValido_Al.Value

            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F1_Entrata") = editF1_Entrata.Text
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F1_Uscita") = editF1_Uscita.Text
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F1_OreDovute") = editF1_OreDovute.Text
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F1_ApplicaTurno") = cbOrarioF1_ApplicaTurno.SelectedValue
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F1_ApplicaGiorno") = SetGiorniAttivati("F1")

            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F2_Entrata") = editF2_Entrata.Text
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F2_Uscita") = editF2_Uscita.Text
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F2_OreDovute") = editF2_OreDovute.Text
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F2_ApplicaTurno") = cbOrarioF2_ApplicaTurno.SelectedValue
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F2_ApplicaGiorno") = SetGiorniAttivati("F2")

            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F3_Entrata") = editF3_Entrata.Text
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F3_Uscita") = editF3_Uscita.Text
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F3_OreDovute") = editF3_OreDovute.Text
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F3_ApplicaTurno") = cbOrarioF3_ApplicaTurno.SelectedValue
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F3_ApplicaGiorno") = SetGiorniAttivati("F3")

            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F4_Entrata") = editF4_Entrata.Text
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F4_Uscita") = editF4_Uscita.Text
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F4_OreDovute") = editF4_OreDovute.Text
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F4_ApplicaTurno") = cbOrarioF4_ApplicaTurno.SelectedValue
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("F4_ApplicaGiorno") = SetGiorniAttivati("F4")

            ' Mirrors the "Nuovo" branch field for field, so a column added to one branch must
            ' also be added to the other.
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("REMP_ApplicaGiorno") = SetGiorniAttivati("REMP")

            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("PartTime") = cbPartTime.SelectedValue
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("PP_Totale") = editPP_Totale.Text
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("PP_Minima") = editPP_Minima.Text
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("PP_TogliDopo") = editPP_TogliDopo.Text

            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Guardia_EntrataLS") = editGuardia_EntrataLS.Text
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Guardia_UScitaLS") = editGuardia_UscitaLS.Text
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Guardia_EntrataDF") = editGuardia_EntrataDF.Text
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Guardia_UScitaDF") = editGuardia_UscitaDF.Text

            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Reperibilita_EntrataLV") = editReperibilita_EntrataLV.Text
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Reperibilita_UscitaLV") = editReperibilita_UscitaLV.Text
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Reperibilita_EntrataS") = editReperibilita_EntrataS.Text
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Reperibilita_UscitaS") = editReperibilita_UscitaS.Text
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Reperibilita_EntrataDF") = editReperibilita_EntrataDF.Text
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Reperibilita_UscitaDF") = editReperibilita_UscitaDF.Text

            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Ind_Art44") = SetIndennitaAttivate("Ind_Art44")
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Ind_SalAcc") = SetIndennitaAttivate("Ind_SalAcc")
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Ind_Altre") = SetIndennitaAttivate("Ind_Altre")

            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("Categoria") = editCategoria.Text
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("RX") = editRX.Text

            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrMinGiornaliero") = editStrMinGiornaliero.Text
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrMMinRecAuto") = chkStrMMinRecAuto.Checked
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrMaxGiornaliero") = editStrMaxGiornaliero.Text
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrMMaxRecAuto") = chkStrMMaxRecAuto.Checked
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrMaxMensile_I") = nudStrMaxMensile_I.Value
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrMaxMensile_G") = nudStrMaxMensile_G.Value
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrMaxMensile_R") = nudStrMaxMensile_R.Value
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrOffSetRecupero_I") = nudStrOffSetRecupero_I.Value
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrOffSetRecupero_G") = nudStrOffSetRecupero_G.Value
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrOffSetRecupero_R") = nudStrOffSetRecupero_R.Value
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrMaxRecuperabile_I") = nudStrMaxRecuperabile_I.Value
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrMaxRecuperabile_G") = nudStrMaxRecuperabile_G.Value
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrMaxRecuperabile_R") = nudStrMaxRecuperabile_R.Value
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrInRecAutoM") = chkStrInRecAutoM.Checked
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrInRecCompNegG") = chkStrInRecCompNegG.Checked
            dsD_SchemaLavoro.D_SchemaLavoro.Rows(i)("StrInRecCompNegM") = chkStrInRecCompNegM.Checked

        End If

    End Sub

    ''' <summary>
    ''' Returns True only when the character at the zero-based iPosizione is "A". For example, with
    ''' "A-A" position 0 gives True and position 1 gives False. sValoreCampo must not be Nothing and
    ''' must be longer than iPosizione, or Substring throws.
    ''' </summary>
    Private Function GetCheckBoxAttivato(ByVal sValoreCampo As String, ByVal iPosizione As Integer) As Boolean

        Dim bRit As Boolean = False
        If Not IsDBNull(sValoreCampo) Then
            ' Only the exact character "A" counts as active; any other character at that position
            ' gives False.
            If sValoreCampo.Substring(iPosizione, 1) = "A" Then
                bRit = True
            End If
        End If
        Return bRit

    End Function

#End Region

End Class
