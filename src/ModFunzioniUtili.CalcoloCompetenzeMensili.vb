' Builds one employee's monthly totals by splitting the month into the work-schedule periods that
' overlap it and summing per-period quantities into total, overtime, paid-overtime, planning,
' mission, Trs and value arrays. For each period it clips the dates to the month and selects that
' span's timecard rows plus the seven days before the month. It passes them to
' DetCompetenzeMensiliParziali, then to ScalaStraordinario and the Assegna* helpers, which share
' the per-period arrays in that order. On the way it writes to the employee's counter row through
' DetValoreContatore and AggiornaContatoreR_Contatori, always adding to the stored value rather
' than setting it. The result is a positional Object array that callers unpack by index.
Imports System.Data.OleDb

Partial Module ModFunzioniUtili

    ''***************************************
    Public Function DetCompetenzeMensili(ByVal dc As OleDbConnection, ByVal iIDDipendente As Integer, ByVal dsD_Cartellino As dsD_Cartellino, ByVal dsD_SchemaLavoro As dsD_SchemaLavoro, ByVal dDataPrimoMese As Date, ByVal dDataUltimoMese As Date) As Object()
        Dim i As Integer
        Dim iComp_Mese_Qta_Trs_Totali() As Integer
        Dim dComp_Mese_Val_Totali() As Double
        Dim dTemp_Comp_Valore_Contatore_Prgs() As Double
        Dim iComp_Mese_Qta_Trs() As Integer
        Dim iComp_Mese_Qta_Plg_Totali() As Integer
        Dim iComp_Mese_Qta_Plg() As Integer
        Dim iComp_Mese_Qta_Miss_Totali() As Integer
        Dim iComp_Mese_Qta_Miss() As Integer
        Dim iComp_Mese_Qta_Totali() As Integer
        ' The per-period arrays (Qta_Prg, Qta_Str_Prg, Qta_Plg, Qta_Miss, Qta_Trs and the value
        ' array) are not allocated in this function; their elements are first read after
        ' DetCompetenzeMensiliParziali has received them for a period.
        Dim iComp_Mese_Qta_Prg() As Integer
        Dim iComp_Mese_Qta_Str_Totali() As Integer
        Dim iComp_Mese_Qta_Str_Prg() As Integer
        Dim iComp_Mese_Qta_Str_Pag_Totali() As Integer
        Dim iComp_Mese_Qta_Str_Pag() As Integer
        ' Auto-certified hours for the month, converted to minutes; stays 0 when no overtime-value
        ' row exists, which disables the addition in the loop.
        Dim iOreAutoCertDaRegistrareInMaturato As Integer

        Dim dData_Inizio_Prg As Date
        Dim dData_Fine_Prg As Date
        Dim dtTemp_Valore_Straordinario As DataTable
        Dim dtTemp_Valore_Contatore As DataTable
        Dim iTemp_Comp_StrOg_Giorni_Prg_Dovuti As Byte
        ' Minutes of paid overtime already assigned in earlier periods of this month; it starts at
        ' 0 and is subtracted from the counter balance so no minute is paid twice.
        Dim iTemp_StrOg_Quadratura As Integer
        Dim iTemp_Straord_Disp_Pagati_Prog As Integer
        Dim iTemp_Diff_Str_Og_Prg_Rcp As Integer
        ' Running sum of Qta_Str_Prg(0..8) over every period that reaches the paid-overtime step;
        ' it is never reset inside the loop.
        Dim iTemp_StrOg_Pag_Disp_Res As Integer
        Dim iTemp_StrOgSG_Qta_Str As Integer
        Dim iTemp_StrOgSP_Qta_Str As Integer
        Dim iTemp_StrOgTurno_Qta_Str As Integer
        Dim iComp_Mese_AutoCert As Integer
        Dim iComp_Mese_AutoCert_Fer As Integer
        Dim iComp_BancaRoreMese_RFer As Integer
        Dim iComp_BancaRoreMese_Fer As Integer
        Dim iComp_BancaRoreMese_RTurno As Integer
        Dim iComp_Mese_Qta_Rcp_Imp As Integer

        ' Guards the auto-certified minutes so they are added to only the first period that has
        ' timecard rows.
        Dim bFlagRegistraOreAutoCertificate_Prg As Boolean

        Dim iContaGiorniParziale_Prg As Integer
        Dim iContaGiorniTotali_Prg As Integer

        ' Timecard rows for the seven days just before the month, handed to the partial
        ' calculation alongside the period's own rows.
        Dim dvCartellino_Ago_Dic As DataView
        Dim dvCartellino_Prg As DataView
        Dim dvSchemaLavoro As DataView
        Dim sFiltro As String
        Dim sSort As String
        Dim iComp_Mese_Miss_Giorni As Byte
        Dim iRicercaGeneral As Byte
        Dim sCategoria As String = ""
        Dim sRx As String = ""

        ' Slot 0 receives the auto-certified hours as read; slots 1 to 10 accumulate the matching
        ' Qta_Prg slots of each period.
        ReDim iComp_Mese_Qta_Totali(10)
        iComp_Mese_Qta_Totali(0) = 0
        iComp_Mese_Qta_Totali(1) = 0
        iComp_Mese_Qta_Totali(2) = 0
        iComp_Mese_Qta_Totali(3) = 0
        iComp_Mese_Qta_Totali(4) = 0
        iComp_Mese_Qta_Totali(5) = 0
        iComp_Mese_Qta_Totali(6) = 0
        iComp_Mese_Qta_Totali(7) = 0
        iComp_Mese_Qta_Totali(8) = 0
        iComp_Mese_Qta_Totali(9) = 0
        iComp_Mese_Qta_Totali(10) = 0

        ' Twelve slots in three blocks of four: each block takes three Qta_Str_Prg slots plus one
        ' of the SG, SP or turn quantities.
        ReDim iComp_Mese_Qta_Str_Totali(11)
        iComp_Mese_Qta_Str_Totali(0) = 0
        iComp_Mese_Qta_Str_Totali(1) = 0
        iComp_Mese_Qta_Str_Totali(2) = 0
        iComp_Mese_Qta_Str_Totali(3) = 0
        iComp_Mese_Qta_Str_Totali(4) = 0
        iComp_Mese_Qta_Str_Totali(5) = 0
        iComp_Mese_Qta_Str_Totali(6) = 0
        iComp_Mese_Qta_Str_Totali(7) = 0
        iComp_Mese_Qta_Str_Totali(8) = 0
        iComp_Mese_Qta_Str_Totali(9) = 0
        iComp_Mese_Qta_Str_Totali(10) = 0
        iComp_Mese_Qta_Str_Totali(11) = 0

        ReDim iComp_Mese_Qta_Str_Pag_Totali(8)
        iComp_Mese_Qta_Str_Pag_Totali(0) = 0
        iComp_Mese_Qta_Str_Pag_Totali(1) = 0
        iComp_Mese_Qta_Str_Pag_Totali(2) = 0
        iComp_Mese_Qta_Str_Pag_Totali(3) = 0
        iComp_Mese_Qta_Str_Pag_Totali(4) = 0
        iComp_Mese_Qta_Str_Pag_Totali(5) = 0
        iComp_Mese_Qta_Str_Pag_Totali(6) = 0
        iComp_Mese_Qta_Str_Pag_Totali(7) = 0
        iComp_Mese_Qta_Str_Pag_Totali(8) = 0

        ' Unlike the other per-period arrays, this one is allocated once here and shared by all
        ' periods; nothing clears it between periods.
        ReDim iComp_Mese_Qta_Str_Pag(8)
        iComp_Mese_Qta_Str_Pag(0) = 0
        iComp_Mese_Qta_Str_Pag(1) = 0
        iComp_Mese_Qta_Str_Pag(2) = 0
        iComp_Mese_Qta_Str_Pag(3) = 0
        iComp_Mese_Qta_Str_Pag(4) = 0
        iComp_Mese_Qta_Str_Pag(5) = 0
        iComp_Mese_Qta_Str_Pag(6) = 0
        iComp_Mese_Qta_Str_Pag(7) = 0
        iComp_Mese_Qta_Str_Pag(8) = 0

        ' Slots 2 and 5 are turned into 0/1 flags and slot 7 is scaled after the loop, so they
        ' hold raw sums until then.
        ReDim iComp_Mese_Qta_Plg_Totali(9)
        iComp_Mese_Qta_Plg_Totali(0) = 0
        iComp_Mese_Qta_Plg_Totali(1) = 0
        iComp_Mese_Qta_Plg_Totali(2) = 0
        iComp_Mese_Qta_Plg_Totali(3) = 0
        iComp_Mese_Qta_Plg_Totali(4) = 0
        iComp_Mese_Qta_Plg_Totali(5) = 0
        iComp_Mese_Qta_Plg_Totali(6) = 0
        iComp_Mese_Qta_Plg_Totali(7) = 0
        iComp_Mese_Qta_Plg_Totali(8) = 0
        iComp_Mese_Qta_Plg_Totali(9) = 0

        ' Slots 0 and 1 become 0/1 flags after the loop; slot 2 also supplies the mission-day
        ' count returned as a Byte.
        ReDim iComp_Mese_Qta_Miss_Totali(11)
        iComp_Mese_Qta_Miss_Totali(0) = 0
        iComp_Mese_Qta_Miss_Totali(1) = 0
        iComp_Mese_Qta_Miss_Totali(2) = 0
        iComp_Mese_Qta_Miss_Totali(3) = 0
        iComp_Mese_Qta_Miss_Totali(4) = 0
        iComp_Mese_Qta_Miss_Totali(5) = 0
        iComp_Mese_Qta_Miss_Totali(6) = 0
        iComp_Mese_Qta_Miss_Totali(7) = 0
        iComp_Mese_Qta_Miss_Totali(8) = 0
        iComp_Mese_Qta_Miss_Totali(9) = 0
        iComp_Mese_Qta_Miss_Totali(10) = 0
        iComp_Mese_Qta_Miss_Totali(11) = 0

        ' Slot 5 is filled from CalcolaGettoni rather than from the per-period Trs array.
        ReDim iComp_Mese_Qta_Trs_Totali(5)
        iComp_Mese_Qta_Trs_Totali(0) = 0
        iComp_Mese_Qta_Trs_Totali(1) = 0
        iComp_Mese_Qta_Trs_Totali(2) = 0
        iComp_Mese_Qta_Trs_Totali(3) = 0
        iComp_Mese_Qta_Trs_Totali(4) = 0
        iComp_Mese_Qta_Trs_Totali(5) = 0

        ' Slots 2 and 3 are scaled once after the loop, so the loop only sums raw values.
        ReDim dComp_Mese_Val_Totali(3)
        dComp_Mese_Val_Totali(0) = 0
        dComp_Mese_Val_Totali(1) = 0
        dComp_Mese_Val_Totali(2) = 0
        dComp_Mese_Val_Totali(3) = 0

        ' Selects schedule periods overlapping the month, with dates written as #MM/dd/yyyy#
        ' literals for the filter. For April: 15 Mar-10 Apr matches the first clause, 5-20 Apr the
        ' second, 25 Apr-31 May the third, 1 Mar-31 May the first; 1-31 Mar matches none.
        sFiltro = "(Valido_Dal <= #" & Format(dDataPrimoMese, "MM/dd/yyyy") & "# AND Valido_Al >= #" & _
                      Format(dDataPrimoMese, "MM/dd/yyyy") & "#) OR " & _
                      "(Valido_Dal >= #" & Format(dDataPrimoMese, "MM/dd/yyyy") & "# AND Valido_Al <= #" & _
                      Format(dDataUltimoMese, "MM/dd/yyyy") & "#) OR " & _
                      "(Valido_Dal <= #" & Format(dDataUltimoMese, "MM/dd/yyyy") & "# AND Valido_Al >= #" & _
                      Format(dDataUltimoMese, "MM/dd/yyyy") & "#)"
        ' Sorting by start date makes index i walk the periods in order, so after the loop i - 1
        ' is the latest-starting one.
        sSort = "Valido_Dal"

        dvSchemaLavoro = FiltraDataTable(dsD_SchemaLavoro.Tables(0), sFiltro, sSort)

        ' With no overlapping period this block is skipped, the loop below never runs, and the
        ' result is all zeros with empty strings.
        If dvSchemaLavoro.Count > 0 Then
            ' Days owed are computed once for the whole month, starting from the first period in
            ' the view.
            iTemp_Comp_StrOg_Giorni_Prg_Dovuti = DetGiorniDovuti(dvSchemaLavoro, 0, dDataPrimoMese, dDataUltimoMese)

            dtTemp_Valore_Straordinario = DetValoreStraordinario(dc, iIDDipendente, dDataPrimoMese.Year, CByte(dDataPrimoMese.Month))
            If dtTemp_Valore_Straordinario.Rows.Count > 0 Then
                ' Slot 0 keeps the value in hours while the next line keeps minutes: 3 gives 3
                ' here and 180 below.
                iComp_Mese_Qta_Totali(0) = dtTemp_Valore_Straordinario.Rows(0)("OreAutocertificate")
                iOreAutoCertDaRegistrareInMaturato = dtTemp_Valore_Straordinario.Rows(0)("OreAutocertificate") * 60
            End If

            bFlagRegistraOreAutoCertificate_Prg = False
        End If

        'Trattiamo il singolo periodo Programmato/orari
        iContaGiorniTotali_Prg = 0
        'Questa cicla sulla tabella dei cambiamenti orari
        i = 0
        ' Runs once per overlapping period; i is advanced even when a period has no timecard rows.
        Do While i < dvSchemaLavoro.Count
            'Controlliamo se la data di partenza del periodo è minore della data di inizio mese
            If DateDiff(DateInterval.Day, dvSchemaLavoro(i)("Valido_Dal"), dDataPrimoMese) > 0 Then
                'Allora impostiamo la data di inizio del periodo alla data di inizio mese
                dData_Inizio_Prg = dDataPrimoMese
            Else
                'Allora impostiamo la data di inizio del periodo a quella del periodo
                dData_Inizio_Prg = dvSchemaLavoro(i)("Valido_Dal")
            End If
            'Controlliamo se la data di fine del periodo è maggiore della data di fine mese
            If DateDiff(DateInterval.Day, dvSchemaLavoro(i)("Valido_Al"), dDataUltimoMese) < 0 Then
                'Allora impostiamo la data di fine del periodo alla data di fine mese
                dData_Fine_Prg = dDataUltimoMese
            Else
                'Allora impostiamo la data di fine del periodo a quella del periodo
                dData_Fine_Prg = dvSchemaLavoro(i)("Valido_Al")
            End If

            ' Both bounds are inclusive, so a clipped period covering 1-10 Apr takes the rows
            ' dated 1 through 10.
            sFiltro = "Data >= #" & Format(dData_Inizio_Prg, "MM/dd/yyyy") & "# AND Data <= #" & _
                Format(dData_Fine_Prg, "MM/dd/yyyy") & "#"
            sSort = "Data"

            dvCartellino_Prg = FiltraDataTable(dsD_Cartellino.Tables(0), sFiltro, sSort)

            ' Depends only on the month start, so every period gets the same view: for 1 April it
            ' spans 25 to 31 March.
            sFiltro = "Data >= #" & Format(DateAdd(DateInterval.Day, -7, dDataPrimoMese), "MM/dd/yyyy") & _
                "# AND Data < #" & _
                Format(dDataPrimoMese, "MM/dd/yyyy") & "#"
            sSort = "Data"

            dvCartellino_Ago_Dic = FiltraDataTable(dsD_Cartellino.Tables(0), sFiltro, sSort)

            If dvCartellino_Prg.Count > 0 Then

                ' Fills the per-period arrays and the period's day count; everything up to the end
                ' of this If works on these results.
                DetCompetenzeMensiliParziali(dvCartellino_Ago_Dic, dvCartellino_Prg, dvSchemaLavoro, i, iContaGiorniParziale_Prg, iComp_Mese_Qta_Prg, iComp_Mese_Qta_Str_Prg, iComp_Mese_Qta_Plg, iComp_Mese_Qta_Miss, iComp_Mese_Qta_Trs, dTemp_Comp_Valore_Contatore_Prgs)
                ' Running day count up to and including this period; it is passed later as a Byte.
                iContaGiorniTotali_Prg = iContaGiorniTotali_Prg + iContaGiorniParziale_Prg

                'Determinazione della quantità delle AUTOCERTIFICATE prestate nel mese
                If bFlagRegistraOreAutoCertificate_Prg = False AndAlso iOreAutoCertDaRegistrareInMaturato <> 0 Then
                    ' Example: 3 auto-certified hours add 180 minutes to slot 1 of this period
                    ' only.
                    iComp_Mese_Qta_Prg(1) += iOreAutoCertDaRegistrareInMaturato
                    bFlagRegistraOreAutoCertificate_Prg = True
                End If

                ' Slot 1 is compared with slot 3 in minutes: 600 against 720 leaves a 120-minute
                ' shortfall in slot 5 and no overtime to scale; 800 against 720 passes 80 to
                ' ScalaStraordinario.
                If iComp_Mese_Qta_Prg(1) - iComp_Mese_Qta_Prg(3) < 0 Then
                    iComp_Mese_Qta_Prg(5) = iComp_Mese_Qta_Prg(3) - iComp_Mese_Qta_Prg(1)
                    ScalaStraordinario(0, 0, iComp_Mese_Qta_Str_Prg)
                Else
                    iComp_Mese_Qta_Prg(5) = 0
                    ScalaStraordinario(iComp_Mese_Qta_Prg(1) - iComp_Mese_Qta_Prg(3), 0, iComp_Mese_Qta_Str_Prg)
                End If

                'Assegnazione Maturato Straordinario Programmato 
                If iComp_Mese_Qta_Prg(5) > 0 Then
                    ' The shortfall is added to OreDaDare_Maturato by converting the stored hours
                    ' to minutes, adding, converting back, and writing the result as a quoted
                    ' assignment string.
                    dtTemp_Valore_Contatore = DetValoreContatore(dc, iIDDipendente, dDataPrimoMese)
                    If dtTemp_Valore_Contatore.Rows.Count > 0 Then
                        AggiornaContatoreR_Contatori(dc, dtTemp_Valore_Contatore.Rows(0)("ID"), "OreDaDare_Maturato = '" & ConvertiMinutiToOre(ConvertiOreToMinuti(dtTemp_Valore_Contatore.Rows(0)("OreDaDare_Maturato")) + iComp_Mese_Qta_Prg(5), False) & "'")
                    End If
                End If

                ' Read again after the possible update above, so the balance below already
                ' includes the shortfall just added.
                dtTemp_Valore_Contatore = DetValoreContatore(dc, iIDDipendente, dDataPrimoMese)
                If dtTemp_Valore_Contatore.Rows.Count > 0 Then

                    ' Assegnazione Straordinario Pagato Programmato
                    If ModVarGlobali.sPreferenzeUtente_UbicazioneStruttura <> "Opera" Then
                        ' Example: a balance of 600 minutes, 120 already taken and 0 paid so far
                        ' leaves 480 available.
                        iTemp_Straord_Disp_Pagati_Prog = ConvertiOreToMinuti(dtTemp_Valore_Contatore.Rows(0)("OreDaDare_Maturato")) - ConvertiOreToMinuti(dtTemp_Valore_Contatore.Rows(0)("Straordinario_PresoCNA")) - iTemp_StrOg_Quadratura
                        If iTemp_Straord_Disp_Pagati_Prog > 0 Then
                            ' Adds this period's nine overtime slots to the cumulative total
                            ' gathered over the month so far.
                            iTemp_StrOg_Pag_Disp_Res = iTemp_StrOg_Pag_Disp_Res + (iComp_Mese_Qta_Str_Prg(0) + iComp_Mese_Qta_Str_Prg(1) + iComp_Mese_Qta_Str_Prg(2) + iComp_Mese_Qta_Str_Prg(3) + iComp_Mese_Qta_Str_Prg(4) + iComp_Mese_Qta_Str_Prg(5) + iComp_Mese_Qta_Str_Prg(6) + iComp_Mese_Qta_Str_Prg(7) + iComp_Mese_Qta_Str_Prg(8))
                            ' With 480 available and 300 gathered, the else branch pays 300; with
                            ' 600 gathered, only 480 is paid and scaled out of the overtime slots.
                            If iTemp_StrOg_Pag_Disp_Res >= iTemp_Straord_Disp_Pagati_Prog Then
                                iComp_Mese_Qta_Prg(10) = iTemp_Straord_Disp_Pagati_Prog
                                ' This is added to, so the next period subtracts everything
                                ' paid in earlier periods of the month.
                                iTemp_StrOg_Quadratura = iTemp_StrOg_Quadratura + iTemp_Straord_Disp_Pagati_Prog
                                ScalaStraordinario(0, iTemp_Straord_Disp_Pagati_Prog, iComp_Mese_Qta_Str_Prg)
                            Else
                                iComp_Mese_Qta_Prg(10) = iTemp_StrOg_Pag_Disp_Res
                                ' Res is itself cumulative, so this sets the paid-so-far figure to
                                ' all overtime gathered up to now.
                                iTemp_StrOg_Quadratura = iTemp_StrOg_Pag_Disp_Res
                                ScalaStraordinario(0, iTemp_StrOg_Pag_Disp_Res, iComp_Mese_Qta_Str_Prg)
                            End If
                            AssegnaStraordinarioPagatoMensile(iTemp_StrOgSG_Qta_Str, iTemp_StrOgSP_Qta_Str, iTemp_StrOgTurno_Qta_Str, iComp_Mese_Qta_Str_Prg, iComp_Mese_Qta_Str_Pag)
                        Else
                            ' With no balance left, the overtime is scaled instead by the surplus
                            ' of slot 1 over slots 3 and 6.
                            ScalaStraordinario(iComp_Mese_Qta_Prg(1) - iComp_Mese_Qta_Prg(3) - iComp_Mese_Qta_Prg(6), 0, iComp_Mese_Qta_Str_Prg)
                        End If
                    End If
                End If

                'Determinazione degli impedimenti
                AssegnaLimitiStrMensile(dvCartellino_Prg, dvSchemaLavoro, i, iTemp_Comp_StrOg_Giorni_Prg_Dovuti, CByte(iContaGiorniTotali_Prg), iTemp_StrOgSG_Qta_Str, iTemp_StrOgSP_Qta_Str, iTemp_StrOgTurno_Qta_Str, iComp_BancaRoreMese_RFer, iComp_BancaRoreMese_Fer, iComp_BancaRoreMese_RTurno, iComp_Mese_Qta_Rcp_Imp, iComp_Mese_AutoCert, iComp_Mese_AutoCert_Fer)

                ' Called after the limits step so it works with the quantities that step just
                ' produced.
                AssegnaStraordinarioPagatoMensile(iTemp_StrOgSG_Qta_Str, iTemp_StrOgSP_Qta_Str, iTemp_StrOgTurno_Qta_Str, iComp_Mese_Qta_Str_Prg, iComp_Mese_Qta_Str_Pag)

                ' Produces the minute difference used just below; the variable is not reset
                ' between periods.
                AssegnaRecuperoMensile(dvSchemaLavoro, i, iTemp_StrOgSG_Qta_Str, iTemp_StrOgSP_Qta_Str, iTemp_StrOgTurno_Qta_Str, iComp_BancaRoreMese_RFer, iComp_BancaRoreMese_Fer, iComp_BancaRoreMese_RTurno, iComp_Mese_Qta_Rcp_Imp, iComp_Mese_AutoCert, iComp_Mese_AutoCert_Fer, iComp_Mese_Qta_Str_Prg, iTemp_Diff_Str_Og_Prg_Rcp, iComp_Mese_Qta_Prg)

                'Determinazione del Recupero Maturato Effettivo
                If iTemp_Diff_Str_Og_Prg_Rcp > 0 Then
                    ' Same read-add-write pattern as for OreDaDare_Maturato, applied to
                    ' Recupero_Maturato only when the difference is positive.
                    dtTemp_Valore_Contatore = DetValoreContatore(dc, iIDDipendente, dDataPrimoMese)
                    If dtTemp_Valore_Contatore.Rows.Count > 0 Then
                        AggiornaContatoreR_Contatori(dc, dtTemp_Valore_Contatore.Rows(0)("ID"), "Recupero_Maturato = '" & ConvertiMinutiToOre(ConvertiOreToMinuti(dtTemp_Valore_Contatore.Rows(0)("Recupero_Maturato")) + iTemp_Diff_Str_Og_Prg_Rcp, False) & "'")
                    End If
                End If

                'Competenze Totali
                iComp_Mese_Qta_Totali(1) += iComp_Mese_Qta_Prg(1)
                ' Slot 0 is left out here because it already holds the month's auto-certified
                ' hours.
                iComp_Mese_Qta_Totali(2) += iComp_Mese_Qta_Prg(2)
                iComp_Mese_Qta_Totali(3) += iComp_Mese_Qta_Prg(3)
                iComp_Mese_Qta_Totali(4) += iComp_Mese_Qta_Prg(4)
                iComp_Mese_Qta_Totali(5) += iComp_Mese_Qta_Prg(5)
                iComp_Mese_Qta_Totali(6) += iComp_Mese_Qta_Prg(6)
                iComp_Mese_Qta_Totali(7) += iComp_Mese_Qta_Prg(7)
                iComp_Mese_Qta_Totali(8) += iComp_Mese_Qta_Prg(8)
                iComp_Mese_Qta_Totali(9) += iComp_Mese_Qta_Prg(9)
                iComp_Mese_Qta_Totali(10) += iComp_Mese_Qta_Prg(10)     'Di cui pagato alla fine del mese
                'Straordinari
                iComp_Mese_Qta_Str_Totali(0) += iComp_Mese_Qta_Str_Prg(0)
                iComp_Mese_Qta_Str_Totali(1) += iComp_Mese_Qta_Str_Prg(1)
                iComp_Mese_Qta_Str_Totali(2) += iComp_Mese_Qta_Str_Prg(2)
                ' Slots 3, 7 and 11 take the SG, SP and turn quantities directly, the other slots
                ' take Qta_Str_Prg in blocks of three.
                iComp_Mese_Qta_Str_Totali(3) += iTemp_StrOgSG_Qta_Str
                iComp_Mese_Qta_Str_Totali(4) += iComp_Mese_Qta_Str_Prg(3)
                iComp_Mese_Qta_Str_Totali(5) += iComp_Mese_Qta_Str_Prg(4)
                iComp_Mese_Qta_Str_Totali(6) += iComp_Mese_Qta_Str_Prg(5)
                iComp_Mese_Qta_Str_Totali(7) += iTemp_StrOgSP_Qta_Str

                iComp_Mese_Qta_Str_Totali(8) += iComp_Mese_Qta_Str_Prg(6)
                iComp_Mese_Qta_Str_Totali(9) += iComp_Mese_Qta_Str_Prg(7)
                iComp_Mese_Qta_Str_Totali(10) += iComp_Mese_Qta_Str_Prg(8)
                iComp_Mese_Qta_Str_Totali(11) += iTemp_StrOgTurno_Qta_Str
                'Straordinari Pagati
                iComp_Mese_Qta_Str_Pag_Totali(0) += iComp_Mese_Qta_Str_Pag(0)
                ' Paid overtime maps one to one, slot for slot.
                iComp_Mese_Qta_Str_Pag_Totali(1) += iComp_Mese_Qta_Str_Pag(1)
                iComp_Mese_Qta_Str_Pag_Totali(2) += iComp_Mese_Qta_Str_Pag(2)
                iComp_Mese_Qta_Str_Pag_Totali(3) += iComp_Mese_Qta_Str_Pag(3)
                iComp_Mese_Qta_Str_Pag_Totali(4) += iComp_Mese_Qta_Str_Pag(4)
                iComp_Mese_Qta_Str_Pag_Totali(5) += iComp_Mese_Qta_Str_Pag(5)
                iComp_Mese_Qta_Str_Pag_Totali(6) += iComp_Mese_Qta_Str_Pag(6)
                iComp_Mese_Qta_Str_Pag_Totali(7) += iComp_Mese_Qta_Str_Pag(7)
                iComp_Mese_Qta_Str_Pag_Totali(8) += iComp_Mese_Qta_Str_Pag(8)
                'Planning
                iComp_Mese_Qta_Plg_Totali(0) += iComp_Mese_Qta_Plg(0)
                iComp_Mese_Qta_Plg_Totali(1) += iComp_Mese_Qta_Plg(1)
                iComp_Mese_Qta_Plg_Totali(2) += iComp_Mese_Qta_Plg(2)
                iComp_Mese_Qta_Plg_Totali(3) += iComp_Mese_Qta_Plg(3)
                iComp_Mese_Qta_Plg_Totali(4) += iComp_Mese_Qta_Plg(4)
                iComp_Mese_Qta_Plg_Totali(5) += iComp_Mese_Qta_Plg(5)
                iComp_Mese_Qta_Plg_Totali(6) += iComp_Mese_Qta_Plg(6)
                iComp_Mese_Qta_Plg_Totali(7) += iComp_Mese_Qta_Plg(7)
                iComp_Mese_Qta_Plg_Totali(8) += iComp_Mese_Qta_Plg(8)
                iComp_Mese_Qta_Plg_Totali(9) += iComp_Mese_Qta_Plg(9)
                'Missioni
                iComp_Mese_Qta_Miss_Totali(0) += iComp_Mese_Qta_Miss(0)
                iComp_Mese_Qta_Miss_Totali(1) += iComp_Mese_Qta_Miss(1)
                iComp_Mese_Qta_Miss_Totali(2) += iComp_Mese_Qta_Miss(2)
                iComp_Mese_Qta_Miss_Totali(3) += iComp_Mese_Qta_Miss(3)
                iComp_Mese_Qta_Miss_Totali(4) += iComp_Mese_Qta_Miss(4)
                iComp_Mese_Qta_Miss_Totali(5) += iComp_Mese_Qta_Miss(5)
                iComp_Mese_Qta_Miss_Totali(6) += iComp_Mese_Qta_Miss(6)
                iComp_Mese_Qta_Miss_Totali(7) += iComp_Mese_Qta_Miss(7)
                iComp_Mese_Qta_Miss_Totali(8) += iComp_Mese_Qta_Miss(8)
                iComp_Mese_Qta_Miss_Totali(9) += iComp_Mese_Qta_Miss(9)
                iComp_Mese_Qta_Miss_Totali(10) += iComp_Mese_Qta_Miss(10)
                iComp_Mese_Qta_Miss_Totali(11) += iComp_Mese_Qta_Miss(11)
                'Trs e Gettoni
                iComp_Mese_Qta_Trs_Totali(0) += iComp_Mese_Qta_Trs(0)
                iComp_Mese_Qta_Trs_Totali(1) += iComp_Mese_Qta_Trs(1)
                ' Runs after this period was added to the totals and overtime totals, so
                ' CalcolaGettoni sees the month's figures up to and including this period.
                iComp_Mese_Qta_Trs_Totali(5) += CalcolaGettoni(dvSchemaLavoro, i, iComp_Mese_Qta_Totali, iComp_Mese_Qta_Str_Totali)
                iComp_Mese_Qta_Trs_Totali(2) += iComp_Mese_Qta_Trs(2)
                iComp_Mese_Qta_Trs_Totali(3) += iComp_Mese_Qta_Trs(3)
                iComp_Mese_Qta_Trs_Totali(4) += iComp_Mese_Qta_Trs(4)

                ' Summed raw; the multipliers are applied once after the loop.
                dComp_Mese_Val_Totali(0) += dTemp_Comp_Valore_Contatore_Prgs(0)
                dComp_Mese_Val_Totali(1) += dTemp_Comp_Valore_Contatore_Prgs(1)
                dComp_Mese_Val_Totali(2) += dTemp_Comp_Valore_Contatore_Prgs(2)
                dComp_Mese_Val_Totali(3) += dTemp_Comp_Valore_Contatore_Prgs(3)

            End If

            ' Outside the If, so a period without timecard rows still moves i and still counts as
            ' the last period below.
            i = i + 1
        Loop

        ' Category, RX and turn type come from the last period in the month, by start date. With
        ' no period in the month they stay empty and 0, as do the mission days.
        If i > 0 Then
            ' Here i equals dvSchemaLavoro.Count, so i - 1 is the last period in start order.
            sCategoria = dvSchemaLavoro(i - 1)("Categoria")
            sRx = dvSchemaLavoro(i - 1)("RX")
            ' CByte raises an OverflowException if the mission-day total exceeds 255.
            iComp_Mese_Miss_Giorni = CByte(iComp_Mese_Qta_Miss_Totali(2))

            'Determinazione tipologia turno con debordo
            iRicercaGeneral = DetTipologiaTurno(dvSchemaLavoro(i - 1)("IDConteggio"))
        End If

        ' Only whether any amount exists is kept: 4 becomes 1, 0 stays 0.
        iComp_Mese_Qta_Plg_Totali(2) = IIf(iComp_Mese_Qta_Plg_Totali(2) > 0, 1, 0)
        iComp_Mese_Qta_Plg_Totali(5) = IIf(iComp_Mese_Qta_Plg_Totali(5) > 0, 1, 0)

        ' Applied to the monthly sum, after every period has been added, so the factor is used
        ' exactly once.
        iComp_Mese_Qta_Plg_Totali(7) *= 8

        ' Same collapse to a 0/1 flag for the first two mission slots.
        iComp_Mese_Qta_Miss_Totali(0) = IIf(iComp_Mese_Qta_Miss_Totali(0) > 0, 1, 0)
        iComp_Mese_Qta_Miss_Totali(1) = IIf(iComp_Mese_Qta_Miss_Totali(1) > 0, 1, 0)

        'Determinazione degli importi delle competenze Programmate
        dComp_Mese_Val_Totali(2) = CInt(dComp_Mese_Val_Totali(2) * 1.5)
        ' Slot 3 is doubled without rounding, while slot 2 just above goes through CInt, which
        ' rounds halves to even: 7 gives 10.5 and then 10, 9 gives 13.5 and then 14.
        dComp_Mese_Val_Totali(3) = dComp_Mese_Val_Totali(3) * 2

        ' Eleven positional items: seven arrays, category, RX, mission days as Byte and the turn
        ' type as Byte; callers must cast each by index.
        DetCompetenzeMensili = New Object() {iComp_Mese_Qta_Totali, iComp_Mese_Qta_Str_Totali, iComp_Mese_Qta_Str_Pag_Totali, iComp_Mese_Qta_Plg_Totali, iComp_Mese_Qta_Miss_Totali, iComp_Mese_Qta_Trs_Totali, dComp_Mese_Val_Totali, sCategoria, sRx, iComp_Mese_Miss_Giorni, iRicercaGeneral}

    End Function

End Module
