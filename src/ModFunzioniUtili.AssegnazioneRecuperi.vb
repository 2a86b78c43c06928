Partial Module ModFunzioniUtili

    ''' <summary>
    ''' Arrotonda le ore di straordinario in base all'offset di arrotondamento
    ''' specificato
    ''' </summary>
    ''' <param name="iMinIniziali">Minuti da arrotondare</param>
    ''' <param name="iMinOffSetArrotondamento">Offset arrotondamento</param>
    ''' <param name="iOreArrotondate">Numero ore arrotondate</param>
    ''' <param name="iMinArrotondati">Numero minuti arrotondati</param>
    Public Sub ArrotondaOre(ByVal iMinIniziali As Integer, ByVal iMinOffSetArrotondamento As Integer, ByRef iOreArrotondate As Integer, ByRef iMinArrotondati As Integer)
        ' Int floors the quotient while Mod keeps the sign of the dividend, so the split into
        ' hours and remainder holds only for zero or positive input.
        Dim iMinuti As Integer

        ' Ore straordinario iniziali
        Dim iOre As Integer = Int(iMinIniziali / 60)
        ' Minuti iniziali
        iMinuti = iMinIniziali Mod 60

        ' Arrotonda lo straordinario
        If iMinuti > iMinOffSetArrotondamento Then
            ' A remainder strictly above the offset rounds up, and the second output holds the
            ' minutes added. Otherwise the value rounds down, and the second output holds the
            ' minutes removed as a negative number. For example, with 130 minutes an offset of 15
            ' gives 2 hours and −10, while an offset of 5 gives 3 hours and +50.
            iOreArrotondate = iOre + 1
            iMinArrotondati = 60 - iMinuti
        Else
            iOreArrotondate = iOre
            iMinArrotondati = 0 - iMinuti
        End If
    End Sub

    ''' <summary>
    ''' Assegna al totale recupero solo le ore straordinario eccedenti rispetto al 
    ''' monte ore recupero giornaliero (FERIA) massimo.
    ''' </summary>
    ''' <param name="dvD_SchemaLavoro">Dataview dello schema di lavoro</param>
    ''' <param name="sTotOreRecuperoMAT">Totale ore recupero maturato</param>
    ''' <param name="aStraordinario">Array degli straordinari</param>
    Public Sub AssegnaRecuperoGiornaliero( _
        ByVal dvD_SchemaLavoro As DataView, _
        ByRef sTotOreRecuperoMAT As String, _
        ByRef aStraordinario As Array)

        Dim iMaxGiornalieroMinuti As Integer
        Dim iStrMinGiornalieroMC As Integer
        ' The total is captured once, before the minimum rule can clear the weekday overtime. The
        ' maximum rule below therefore still sees the original total, and when it fires it
        ' replaces whatever the minimum rule assigned. For example, 150 minutes against a
        ' 120-minute maximum banks 30 minutes and sets the overtime to the maximum. Only row 0 of
        ' the schedule view is read.
        Dim iGrandTotaleStrMinuti As Integer

        ' This starts empty so that, when neither rule applies, no time off is banked.
        sTotOreRecuperoMAT = ""
        ' Converte straordinari in minuti
        iGrandTotaleStrMinuti = ConvertiOreToMinuti(aStraordinario(ModVarGlobaliApp.Straordinario.I_Feriale))

        ' Legge il valore del campo STRMINRECAUTO del D_SchemaLavoro
        If dvD_SchemaLavoro(0).Item("StrMMinRecAuto") Then
            ' Monte ore minimo recupero cumulabile
            iStrMinGiornalieroMC = ConvertiOreToMinuti(dvD_SchemaLavoro(0).Item("StrMinGiornaliero"))

            ' At or below the daily minimum, the whole weekday overtime becomes time off. For
            ' example, 30 minutes against a 60-minute minimum moves all 30 minutes and clears the
            ' slot.
            If iGrandTotaleStrMinuti <= iStrMinGiornalieroMC Then
                ' Le ore recupero MAT sono inferiori al minimo giornaliero 
                ' cumulabile - assegna lo straordinario inferiore al minimo e 
                ' lo toglie dallo straordinario
                sTotOreRecuperoMAT = aStraordinario(ModVarGlobaliApp.Straordinario.I_Feriale)
                aStraordinario(ModVarGlobaliApp.Straordinario.I_Feriale) = ""
            End If
        End If

        ' Legge il valore del campo STRMMAXRECAUTO del D_SchemaLavoro
        If dvD_SchemaLavoro(0).Item("StrMMaxRecAuto") Then
            ' Monte ore massimo recupero giornaliero
            ' e lo converte in Minuti

            iMaxGiornalieroMinuti = ConvertiOreToMinuti(dvD_SchemaLavoro(0).Item("StrMaxGiornaliero"))

            ' il totale recupero MAT supera il monte ore massimo recupero giornaliero
            If iGrandTotaleStrMinuti > iMaxGiornalieroMinuti Then
                ' Le ore eccedenti vengono assegnate al recupero MAT
                sTotOreRecuperoMAT = ConvertiMinutiToOre(iGrandTotaleStrMinuti - iMaxGiornalieroMinuti, True)
                ' S'imposta l'assegnamento dello straordinario alla qta MAX 
                aStraordinario(ModVarGlobaliApp.Straordinario.I_Feriale) = dvD_SchemaLavoro(0).Item("StrMaxGiornaliero")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Calcola i limiti mensili di straordinario, offset e recupero proporzionati
    ''' ai giorni di validità dello schema di lavoro nel mese.
    ''' </summary>
    ''' <param name="dvD_SchemaLavoro">Dataview dello schema di lavoro</param>
    ''' <param name="iStrMaxMensile_I">Ore di straordinario di feria massimo mensile non soggetto a
    ''' recupero</param>
    ''' <param name="iStrMaxMensile_G">Ore di straordinario feriale generico massimo mensile non 
    ''' soggetto a recupero</param>
    ''' <param name="iStrMaxMensile_R">Ore di straordinario feriale generico massimo mensile rimborsabile</param>
    ''' <param name="iStrOffSetRecupero_I">Ore di straordinario offset non recuperabile regolato dal D_SchemaLavoro
    ''' mensile da assegnare al recupero esattametne sugli straordinari feriali.</param>
    ''' <param name="iStrOffSetRecupero_G">Ore di straordinario offset non recuperabile regolato dal D_SchemaLavoro
    ''' mensile da assegnare al recupero di straordinario feriale generico.</param>
    ''' <param name="iStrOffSetRecupero_R">Ore di straordinario offset non recuperabile regolato dal D_SchemaLavoro
    ''' mensile da assegnare al recupero di straordinario feriale rimborsabile.</param>
    ''' <param name="iStrMaxRecuperabile_I">Ore di straordinario massimo recuperabile regolato dal D_SchemaLavoro
    ''' mensile da assegnare al recupero esattametne sugli straordinari feriali.</param>
    ''' <param name="iStrMaxRecuperabile_G">Ore di straordinario massimo recuperabile regolato dal D_SchemaLavoro
    ''' mensile da assegnare al recupero di straordinario feriale generico.</param>
    ''' <param name="iStrMaxRecuperabile_R">Ore di straordinario massimo recuperabile regolato dal D_SchemaLavoro
    ''' mensile da assegnare al recupero di straordinario feriale rimborsabile.</param>
    Public Sub AssegnaLimitiStrMensile( _
        ByVal dvD_Cartellino As DataView, _
        ByVal dvD_SchemaLavoro As DataView, _
        ByVal i As Integer, _
        ByVal iGiorniDovutiMese As Integer, _
        ByVal iFestivitaLavorate As Byte, _
        ByRef iStrMaxMensile_I As Integer, _
        ByRef iStrMaxMensile_G As Integer, _
        ByRef iStrMaxMensile_R As Integer, _
        ByRef iStrOffSetRecupero_I As Integer, _
        ByRef iStrOffSetRecupero_G As Integer, _
        ByRef iStrOffSetRecupero_R As Integer, _
        ByRef iStrMaxRecuperabile_I As Integer, _
        ByRef iStrMaxRecuperabile_G As Integer, _
        ByRef iStrMaxRecuperabile_R As Integer)

        Dim dFineMese As Date
        Dim dDecorrenzado, dDecorrenzaa As Date

        ' The month end comes from the last card row and the period start from the first. The card
        ' view must hold at least one row and be in date order for the period to span the whole
        ' card.
        dFineMese = UltimoGiornoMese(dvD_Cartellino(dvD_Cartellino.Count - 1)("Data"))
        dDecorrenzado = dvD_Cartellino(0)("Data")
        ' Verifica se la data di fine contratto è successiva a fine mese
        If DateDiff(DateInterval.Day, dvD_SchemaLavoro(i)("Valido_Al"), dFineMese) < 0 Then
            ' A negative DateDiff means the schedule is valid past the month end, so the period is
            ' clamped to the month end. Otherwise the period stops at Valido_Al.
            dDecorrenzaa = dFineMese
        Else
            dDecorrenzaa = dvD_SchemaLavoro(i)("Valido_Al")
        End If
        ' Verifica i giorni di validità del contratto
        Dim iMinIniz As Integer = DetGiorniDovuti(dvD_SchemaLavoro, i, dDecorrenzado, dDecorrenzaa) * 60

        ' Ai valori che arrivano dal DB si somma il numero di ore equivalenti
        ' alla festività lavorate di domenica
        If dvD_SchemaLavoro(i)("StrMaxMensile_I") <> 0 Then
            ' Each worked holiday adds 6 to the configured limit before prorating, so a limit of
            ' 10 with 2 holidays becomes 22. A configured limit of zero stays zero whatever
            ' holidays were worked, and only the _I limit gets this addition.
            iStrMaxMensile_I = CInt((((dvD_SchemaLavoro(i)("StrMaxMensile_I") + (6 * iFestivitaLavorate)) * iMinIniz) / iGiorniDovutiMese))
        Else
            iStrMaxMensile_I = 0
        End If
        ' Each limit is prorated as value × valid days × 60 / due days, so a value in hours comes
        ' out in minutes. For example, 20 with 11 valid days and 22 due days gives 20 × 660 / 22 =
        ' 600. iGiorniDovutiMese must be non-zero, because dividing by zero gives infinity and
        ' CInt then throws an OverflowException. CInt rounds halves to the nearest even number.
        iStrMaxMensile_G = CInt(((dvD_SchemaLavoro(i)("StrMaxMensile_G") * iMinIniz) / iGiorniDovutiMese))
        iStrMaxMensile_R = CInt(((dvD_SchemaLavoro(i)("StrMaxMensile_R") * iMinIniz) / iGiorniDovutiMese))

        iStrOffSetRecupero_I = CInt(((dvD_SchemaLavoro(i)("StrOffSetRecupero_I") * iMinIniz) / iGiorniDovutiMese))
        iStrOffSetRecupero_G = CInt(((dvD_SchemaLavoro(i)("StrOffSetRecupero_G") * iMinIniz) / iGiorniDovutiMese))
        iStrOffSetRecupero_R = CInt(((dvD_SchemaLavoro(i)("StrOffSetRecupero_R") * iMinIniz) / iGiorniDovutiMese))

        iStrMaxRecuperabile_I = CInt(((dvD_SchemaLavoro(i)("StrMaxRecuperabile_I") * iMinIniz) / iGiorniDovutiMese))
        iStrMaxRecuperabile_G = CInt(((dvD_SchemaLavoro(i)("StrMaxRecuperabile_G") * iMinIniz) / iGiorniDovutiMese))
        iStrMaxRecuperabile_R = CInt(((dvD_SchemaLavoro(i)("StrMaxRecuperabile_R") * iMinIniz) / iGiorniDovutiMese))
    End Sub

    ''' <summary>
    ''' Assegna al totale recupero solo le ore straordinario eccedenti rispetto al 
    ''' monte ore recupero mensile massimo. Gestisce separatamente ferie, festivo e riposo.
    ''' </summary>
    ''' <param name="dvD_SchemaLavoro">Dataview dello schema di lavoro</param>
    ''' <param name="iStrMaxMensile_I">Ore di straordinario di feria massimo mensile non soggetto a
    ''' recupero</param>
    ''' <param name="iStrMaxMensile_G">Ore di straordinario feriale generico massimo mensile non 
    ''' soggetto a recupero</param>
    ''' <param name="iStrMaxMensile_R">Ore di straordinario feriale generico massimo mensile rimborsabile</param>
    ''' <param name="iStrOffSetRecupero_I">Ore di straordinario offset non recuperabile regolato dal D_SchemaLavoro
    ''' mensile da assegnare al recupero esattametne sugli straordinari feriali.</param>
    ''' <param name="iStrOffSetRecupero_G">Ore di straordinario offset non recuperabile regolato dal D_SchemaLavoro
    ''' mensile da assegnare al recupero di straordinario feriale generico.</param>
    ''' <param name="iStrOffSetRecupero_R">Ore di straordinario offset non recuperabile regolato dal D_SchemaLavoro
    ''' mensile da assegnare al recupero di straordinario feriale rimborsabile.</param>
    ''' <param name="iStrMaxRecupero_I">Ore di straordinario massimo recuperabile regolato dal D_SchemaLavoro
    ''' mensile da assegnare al recupero esattametne sugli straordinari feriali.</param>
    ''' <param name="iStrMaxRecupero_G">Ore di straordinario massimo recuperabile regolato dal D_SchemaLavoro
    ''' mensile da assegnare al recupero di straordinario feriale generico.</param>
    ''' <param name="iStrMaxRecupero_R">Ore di straordinario massimo recuperabile regolato dal D_SchemaLavoro
    ''' mensile da assegnare al recupero di straordinario feriale rimborsabile.</param>
    ''' <param name="aStraordinario">Array degli straordinari</param>
    ''' <param name="iTotMinRecuperoMAT">Totale minuti recupero da maturare</param>
    ''' <param name="aRiepConteggi">Array del riepilogo contatori</param>
    Public Sub AssegnaRecuperoMensile( _
        ByVal dvD_SchemaLavoro As DataView, _
        ByVal i As Integer, _
        ByVal iStrMaxMensile_I As Integer, _
        ByVal iStrMaxMensile_G As Integer, _
        ByVal iStrMaxMensile_R As Integer, _
        ByVal iStrOffSetRecupero_I As Integer, _
        ByVal iStrOffSetRecupero_G As Integer, _
        ByVal iStrOffSetRecupero_R As Integer, _
        ByVal iStrMaxRecupero_I As Integer, _
        ByVal iStrMaxRecupero_G As Integer, _
        ByVal iStrMaxRecupero_R As Integer, _
        ByVal aStraordinario As Array, _
        ByRef iTotMinRecuperoMAT As Integer, _
        ByRef aRiepConteggi As Array)

        ' These start at zero, so a section whose recovery maximum is zero contributes nothing to
        ' the total.
        Dim iMinRecchiostrF, iMinRechstrG, iMinRechstrR As Integer
        Dim iGrandTotaleSTRFeriale_min As Integer
        Dim iGrandTotaleSTRFestivo_min As Integer
        Dim iGrandTotaleSTRRiposo_min As Integer

        ' The result is reset first, so with automatic monthly recovery off it is zero and the
        ' summary counter is left alone.
        iTotMinRecuperoMAT = 0

        ' Legge il valore della voce INRECO del D_SchemaLavoro, se il recupero MAT
        ' è abilitato
        If dvD_SchemaLavoro(i).Item("StrInRecAutoM") Then
            ' Verifica che gli straordinari siano gestibili come recupero e non passino tutti in
            ' monetizzato
            ' Legge e somma per le ore feriali: notturno feriale, straordinario feriale generico 
            ' e straordinario feriale generico notturno
            iGrandTotaleSTRFeriale_min = aStraordinario(ModVarGlobaliApp.Straordinario.I_Feriale) + _
                aStraordinario(ModVarGlobaliApp.Straordinario.I_Festivo) + _
                aStraordinario(ModVarGlobaliApp.Straordinario.I_FestivoNotturno)
            ' The _G slots make up the Festivo total and the _R slots the Riposo total. Each total
            ' is checked only against the limits with the same suffix.
            iGrandTotaleSTRFestivo_min = aStraordinario(ModVarGlobaliApp.Straordinario.G_Feriale) + _
                aStraordinario(ModVarGlobaliApp.Straordinario.G_Festivo) + _
                aStraordinario(ModVarGlobaliApp.Straordinario.G_FestivoNotturno)
            iGrandTotaleSTRRiposo_min = aStraordinario(ModVarGlobaliApp.Straordinario.R_Feriale) + _
                aStraordinario(ModVarGlobaliApp.Straordinario.R_Festivo) + _
                aStraordinario(ModVarGlobaliApp.Straordinario.R_FestivoNotturno)

            ' Verifica se il recupero automatico sullo straordinario prevede eccedenze
            ' per le tre sezioni feriali
            If iStrMaxRecupero_I <> 0 Then
                ' Le ore eccedenti vengono gestite come recupero nei contatori EXTRA o COMPEN 
                ' o come straordinario (monetizzato) in base al valore della voce STRINRECAUTO 
                ' del D_SchemaLavoro
                If iGrandTotaleSTRFeriale_min > iStrMaxMensile_I Then
                    ' After the offset is subtracted the amount can go negative; the totals below
                    ' count only positive amounts.
                    iMinRecchiostrF = iGrandTotaleSTRFeriale_min - iStrMaxMensile_I
                    ' Toglie dallo straordinario gli OffSetRecupero di straordinario feriale
                    iMinRecchiostrF -= iStrOffSetRecupero_I

                    ' The cap applies only when the maximum is positive; a negative maximum still
                    ' enables the section but leaves the amount uncapped. For example, with 1500
                    ' worked, a monthly maximum of 1200, an offset of 60 and a recovery maximum of
                    ' 200: 300 − 60 = 240, capped to 200.
                    If iMinRecchiostrF > iStrMaxRecupero_I AndAlso iStrMaxRecupero_I > 0 Then
                        iMinRecchiostrF = iStrMaxRecupero_I
                    End If
                Else
                    iMinRecchiostrF = 0
                End If
            End If

            If iStrMaxRecupero_G <> 0 Then
                If iGrandTotaleSTRFestivo_min > iStrMaxMensile_G Then
                    iMinRechstrG = iGrandTotaleSTRFestivo_min - iStrMaxMensile_G
                    ' Toglie dallo straordinario gli OffSetRecupero di straordinario feriale generico
                    iMinRechstrG -= iStrOffSetRecupero_G

                    If iMinRechstrG > iStrMaxRecupero_G AndAlso iStrMaxRecupero_G > 0 Then
                        iMinRechstrG = iStrMaxRecupero_G
                    End If
                Else
                    iMinRechstrG = 0
                End If
            End If

            If iStrMaxRecupero_R <> 0 Then
                If iGrandTotaleSTRRiposo_min > iStrMaxMensile_R Then
                    iMinRechstrR = iGrandTotaleSTRRiposo_min - iStrMaxMensile_R
                    ' Toglie dallo straordinario gli OffSetRecupero di straordinario feriale rimborsabile
                    iMinRechstrR -= iStrOffSetRecupero_R

                    If iMinRechstrR > iStrMaxRecupero_R AndAlso iStrMaxRecupero_R > 0 Then
                        iMinRechstrR = iStrMaxRecupero_R
                    End If
                Else
                    iMinRechstrR = 0
                End If
            End If

            ' Le ore eccedenti vengono assegnate al recupero MAT
            iTotMinRecuperoMAT += IIf(iMinRecchiostrF > 0, iMinRecchiostrF, 0)
            iTotMinRecuperoMAT += IIf(iMinRechstrG > 0, iMinRechstrG, 0)
            iTotMinRecuperoMAT += IIf(iMinRechstrR > 0, iMinRechstrR, 0)

            ' The summary counter is added to, not set, so calling this twice for the same period
            ' counts the recovery twice.
            aRiepConteggi(ModVarGlobaliApp.RiepConteggi.Recupero_Maturato) += iTotMinRecuperoMAT
        End If
    End Sub

    ''' <summary>
    ''' Dalla somma di tutta la parte persa o da recuperare sono compensate di volta in
    ''' volta le parti di tempo (recupero o da lavorare) negative dal medesimo conteggio
    ''' positivo, se presente, oppure dal conteggio mensile dell'altro tipo di contatore,
    ''' se questo è stato pagato
    ''' </summary>
    ''' <param name="dtR_Contatori">Datatable dei contatori</param>
    ''' <param name="iTotMinDaDareMAT_Annuale">Totale minuti da dare mensile</param>
    ''' <param name="iTotMinRecMAT_Annuale">Totale minuti recupero mensile</param>
    ''' <param name="iTotMinRecPresoCNM_Annuale">Totale minuti recupero annuale preso 
    ''' CNM - compensato negativo mensile</param>
    ''' <param name="aRiepConteggi">Array del riepilogo contatori</param>
    ''' <param name="aStraordinario">Array degli straordinari</param>
    Public Sub CompensaNegativoMensile( _
        ByVal dtR_Contatori As DataTable, _
        ByRef iTotMinDaDareMAT_Annuale As Integer, _
        ByRef iTotMinRecMAT_Annuale As Integer, _
        ByRef iTotMinRecPresoCNM_Annuale As Integer, _
        ByRef aRiepConteggi As Array, _
        ByRef aStraordinario As Array)

        Dim iTotMinRecPresi_Annuale As Integer
        Dim iTotMinRecPresoCNG_Annuale As Integer

        ' Converte il monte ore da dare mensile in minuti
        iTotMinDaDareMAT_Annuale = ConvertiOreToMinuti(dtR_Contatori.Rows(0)("OreDaDare_Maturato"))
        ' Converte il recupero maturato in minuti
        iTotMinRecMAT_Annuale = ConvertiOreToMinuti(dtR_Contatori.Rows(0)("Recupero_Maturato"))

        ' Toglie al monte ore recupero i recuperi presi.
        iTotMinRecPresi_Annuale = ConvertiOreToMinuti(dtR_Contatori.Rows(0)("Recupero_Preso"))
        iTotMinRecPresoCNG_Annuale = ConvertiOreToMinuti(dtR_Contatori.Rows(0)("Recupero_PresoCNG"))
        iTotMinRecPresoCNM_Annuale = ConvertiOreToMinuti(dtR_Contatori.Rows(0)("Recupero_PresoCNM"))

        ' This is the residual bank in minutes: matured time off, less what was taken, less both
        ' kinds of compensation already applied. When it is zero or negative nothing is offset,
        ' and the ByRef totals keep the values just read from row 0.
        Dim iTot As Integer = iTotMinRecMAT_Annuale - iTotMinRecPresi_Annuale - iTotMinRecPresoCNG_Annuale - iTotMinRecPresoCNM_Annuale
        ' Se minuti da recuperare residui lordi da assegnare supera 0
        If iTot > 0 Then
            ' ed i minuti da dare (presi in negativo nel mese) sono maggiori del'avere 
            ' residuo, toglie da questi ultimi l'avere residuo e lo segna nel compensato negativo
            ' per il mese in corso
            If iTot >= aRiepConteggi(ModVarGlobaliApp.RiepConteggi.OreDaDare_Maturato) Then
                ' The bank covers all the hours owed this month. For example, a residual of 300
                ' and 120 owed give 120 compensated and 0 owed. The compensated slot is
                ' overwritten, not accumulated.
                aRiepConteggi(ModVarGlobaliApp.RiepConteggi.Recupero_PresoCNM) = aRiepConteggi(ModVarGlobaliApp.RiepConteggi.OreDaDare_Maturato)
                aRiepConteggi(ModVarGlobaliApp.RiepConteggi.OreDaDare_Maturato) = 0
            Else
                ' The bank covers only part of the owed hours. For example, a residual of 90 and
                ' 120 owed give 90 compensated and 30 still owed.
                aRiepConteggi(ModVarGlobaliApp.RiepConteggi.Recupero_PresoCNM) = iTot
                aRiepConteggi(ModVarGlobaliApp.RiepConteggi.OreDaDare_Maturato) -= iTot
            End If
            ' Adding the negated old value makes this a plain assignment. The annual compensated
            ' total is replaced by this month's compensated amount, not increased by it. The next
            ' statement works the same way for the annual owed minutes.
            iTotMinRecPresoCNM_Annuale += -iTotMinRecPresoCNM_Annuale + aRiepConteggi(ModVarGlobaliApp.RiepConteggi.Recupero_PresoCNM)

            iTotMinDaDareMAT_Annuale += -iTotMinDaDareMAT_Annuale + aRiepConteggi(ModVarGlobaliApp.RiepConteggi.OreDaDare_Maturato)
        End If
    End Sub

    ''' <summary>
    ''' Piazza negli straordinari pagati eccedenza di straordinario rispetto al monte ore
    ''' da recuperare mensile
    ''' </summary>
    ''' <param name="iStrMaxMensile_I">Ore di straordinario di feria massimo mensile non soggetto a
    ''' recupero</param>
    ''' <param name="iStrMaxMensile_G">Ore di straordinario feriale generico massimo mensile non 
    ''' soggetto a recupero</param>
    ''' <param name="iStrMaxMensile_R">Ore di straordinario feriale generico massimo mensile rimborsabile</param>
    ''' <param name="aStraordinario">Array degli straordinari</param>
    ''' <param name="aStraordinario_Pagato">Array degli straordinari da pagare al netto
    ''' dell'eventuale eccedenza recuperabile</param>
    Public Sub AssegnaStraordinarioPagatoMensile( _
        ByVal iStrMaxMensile_I As Integer, _
        ByVal iStrMaxMensile_G As Integer, _
        ByVal iStrMaxMensile_R As Integer, _
        ByVal aStraordinario As Array, _
        ByRef aStraordinario_Pagato As Array)

        Dim iDiffStraordinarioMaxMensile As Integer
        Dim iSTRFeriale_I, iSTRFestivo_I, iSTRNotturno_I As Integer
        Dim iSTRFeriale_G, iSTRFestivo_G, iSTRNotturno_G As Integer
        Dim iSTRFeriale_R, iSTRFestivo_R, iSTRNotturno_R As Integer

        ' The values are copied into Integer locals, so aStraordinario itself is left unchanged
        ' and only aStraordinario_Pagato receives the results.
        iSTRFeriale_I = aStraordinario(ModVarGlobaliApp.Straordinario.I_Feriale)
        iSTRFestivo_I = aStraordinario(ModVarGlobaliApp.Straordinario.I_Festivo)
        iSTRNotturno_I = aStraordinario(ModVarGlobaliApp.Straordinario.I_FestivoNotturno)
        iSTRFeriale_G = aStraordinario(ModVarGlobaliApp.Straordinario.G_Feriale)
        iSTRFestivo_G = aStraordinario(ModVarGlobaliApp.Straordinario.G_Festivo)
        iSTRNotturno_G = aStraordinario(ModVarGlobaliApp.Straordinario.G_FestivoNotturno)
        iSTRFeriale_R = aStraordinario(ModVarGlobaliApp.Straordinario.R_Feriale)
        iSTRFestivo_R = aStraordinario(ModVarGlobaliApp.Straordinario.R_Festivo)
        iSTRNotturno_R = aStraordinario(ModVarGlobaliApp.Straordinario.R_FestivoNotturno)

        ' Sovrascrive il dato sugli straordinari pagati togliendo l'eccedenza rispetto
        ' al massimo mensile. Gestisce separatamente le tre sezioni
        iDiffStraordinarioMaxMensile = iStrMaxMensile_I - (iSTRFeriale_I + iSTRFestivo_I + iSTRNotturno_I)
        ' The three buckets exceed the monthly maximum, and ScalaOreDa receives the excess as a
        ' positive number. For example, a maximum of 600 with buckets of 400, 200 and 100 passes
        ' 100.
        If iDiffStraordinarioMaxMensile < 0 Then
            iDiffStraordinarioMaxMensile = -iDiffStraordinarioMaxMensile
            ScalaOreDa(iDiffStraordinarioMaxMensile, iSTRFeriale_I, iSTRFestivo_I, iSTRNotturno_I)
        ElseIf iDiffStraordinarioMaxMensile = iStrMaxMensile_I Then
            ' This is reached only when the three buckets sum to exactly zero. Any total between
            ' zero and the maximum is paid unchanged.
            iSTRFeriale_I = 0
            iSTRFestivo_I = 0
            iSTRNotturno_I = 0
        End If

        iDiffStraordinarioMaxMensile = iStrMaxMensile_G - (iSTRFeriale_G + iSTRFestivo_G + iSTRNotturno_G)
        If iDiffStraordinarioMaxMensile < 0 Then
            iDiffStraordinarioMaxMensile = -iDiffStraordinarioMaxMensile
            ScalaOreDa(iDiffStraordinarioMaxMensile, iSTRFeriale_G, iSTRFestivo_G, iSTRNotturno_G)
        ElseIf iDiffStraordinarioMaxMensile = iStrMaxMensile_G Then
            iSTRFeriale_G = 0
            iSTRFestivo_G = 0
            iSTRNotturno_G = 0
        End If

        iDiffStraordinarioMaxMensile = iStrMaxMensile_R - (iSTRFeriale_R + iSTRFestivo_R + iSTRNotturno_R)
        If iDiffStraordinarioMaxMensile < 0 Then
            iDiffStraordinarioMaxMensile = -iDiffStraordinarioMaxMensile
            ScalaOreDa(iDiffStraordinarioMaxMensile, iSTRFeriale_R, iSTRFestivo_R, iSTRNotturno_R)
        ElseIf iDiffStraordinarioMaxMensile = iStrMaxMensile_R Then
            iSTRFeriale_R = 0
            iSTRFestivo_R = 0
            iSTRNotturno_R = 0
        End If

        ' All nine slots are overwritten, so anything the caller had in aStraordinario_Pagato for
        ' these slots is replaced.
        aStraordinario_Pagato(ModVarGlobaliApp.Straordinario.I_Feriale) = iSTRFeriale_I
        aStraordinario_Pagato(ModVarGlobaliApp.Straordinario.I_Festivo) = iSTRFestivo_I
        aStraordinario_Pagato(ModVarGlobaliApp.Straordinario.I_FestivoNotturno) = iSTRNotturno_I
        aStraordinario_Pagato(ModVarGlobaliApp.Straordinario.G_Feriale) = iSTRFeriale_G
        aStraordinario_Pagato(ModVarGlobaliApp.Straordinario.G_Festivo) = iSTRFestivo_G
        aStraordinario_Pagato(ModVarGlobaliApp.Straordinario.G_FestivoNotturno) = iSTRNotturno_G
        aStraordinario_Pagato(ModVarGlobaliApp.Straordinario.R_Feriale) = iSTRFeriale_R
        aStraordinario_Pagato(ModVarGlobaliApp.Straordinario.R_Festivo) = iSTRFestivo_R
        aStraordinario_Pagato(ModVarGlobaliApp.Straordinario.R_FestivoNotturno) = iSTRNotturno_R
    End Sub

End Module
