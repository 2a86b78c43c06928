' Splits one day's extra hours into a nine-slot string array of hour totals, addressed by the
' ModVarGlobaliApp.Straordinario indices. AssegnaStraordinari is the entry point: it fills the
' guard slots through DividiStrGuardia, the on-call slots through DividiStrReperibilita (which
' classifies entry and exit times with DetFasciaOraria), and then sends the remaining overtime to
' one DividiStr routine chosen by the schedule's IDConteggio. Every routine writes into the same
' array passed by reference, so a slot set by an earlier step stays unless a later routine writes
' the same index. Day type is decided the same way throughout: Sunday, or a day for which Festa
' returns True, counts as festive.
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Security
Imports System.Math
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Windows.Forms
Imports Compona.CoreLib

Partial Module ModFunzioniUtili

    ''' <summary>
    ''' Returns the nine strings. Guard and on-call minutes are removed from the overtime total
    ''' before the schedule-specific split, so they are not counted again as overtime; e.g. an
    ''' overtime total of 300 minutes with 120 guard and 60 on-call leaves 120 minutes to split.
    ''' On-call minutes are subtracted whenever their total is positive, even when
    ''' EffettuaReperibilita returns False and no on-call slot is written.
    ''' </summary>
    Public Function AssegnaStraordinari(ByVal dvD_SchemaLavoro As DataView, ByVal dDataCorrente As Date, ByVal iTurno As Integer, ByVal iIDMansione As Integer, _
                    ByVal sTotOreEffettuate As String, ByVal sTotOreStraordinari As String, ByVal sEntrataGuardia As String, ByVal sUscitaGuardia As String, ByVal sTotaleGuardia As String, _
                    ByVal sEntrataRep As String, ByVal sUscitaRep As String, ByVal sTotaleRep As String) As Array

        ' Nine slots, indices 0 to 8; both the Straordinario enum values and the literal indices
        ' passed to DividiNotteTurnante point into this array.
        Dim aStraordinari(8) As String, iTotOre As Integer
        Dim iTotMinStraordinari As Integer, iMinGuardia As Integer, iMinRep As Integer
        Dim sIDConteggio As Object, sEntrataStd As String, sUscitaStd As String
        Dim bEffettuaRep As Boolean

        ' Every slot starts as an empty string, so callers get strings, never Nothing, for
        ' categories that received no minutes.
        aStraordinari(0) = ""
        aStraordinari(1) = ""
        aStraordinari(2) = ""
        aStraordinari(3) = ""
        aStraordinari(4) = ""
        aStraordinari(5) = ""
        aStraordinari(6) = ""
        aStraordinari(7) = ""
        aStraordinari(8) = ""

        'Guardia
        iMinGuardia = ConvertiOreToMinuti(sTotaleGuardia)

        ' Guard hours are recorded only when the converted total is positive; zero or a negative
        ' value leaves the guard slots empty.
        If iMinGuardia > 0 Then
            Call DividiStrGuardia(dDataCorrente, sEntrataGuardia, sUscitaGuardia, iMinGuardia, aStraordinari)
        End If

        'Reperibilita
        iMinRep = ConvertiOreToMinuti(sTotaleRep)

        If iMinRep > 0 Then
            ' The standard entry and exit strings handed to EffettuaReperibilita are the same ones
            ' DividiStrReperibilita later uses as the start of band 1 and the end of band 4.
            bEffettuaRep = EffettuaReperibilita(dvD_SchemaLavoro, dDataCorrente, sEntrataStd, sUscitaStd)

            If bEffettuaRep = True Then
                Call DividiStrReperibilita(dDataCorrente, sEntrataStd, sUscitaStd, sEntrataRep, sUscitaRep, iMinRep, aStraordinari)
            End If

        End If

        'Lavoro straordinario 
        iTotOre = ConvertiOreToMinuti(sTotOreEffettuate) - iMinGuardia - iMinRep
        ' Only this net overtime value drives the split below; e.g. 480 converted minutes less 120
        ' guard minutes leaves 360.
        iTotMinStraordinari = ConvertiOreToMinuti(sTotOreStraordinari) - iMinGuardia - iMinRep

        ' When guard and on-call absorb all the overtime, nothing is written and the overtime
        ' slots stay empty.
        If iTotMinStraordinari > 0 Then
            ' The count type is read from the first row of the view, so the view must hold at
            ' least one row whenever there is overtime to split.
            sIDConteggio = dvD_SchemaLavoro.Item(0)("IDConteggio")

            ' Each count type picks its routine; both Turno3 variants share DividiStrTurno3, the
            ' only one that also needs the shift number, and Docente and Specializzando share
            ' DividiStrMedico.
            Select Case sIDConteggio
                Case ModVarGlobaliApp.Conteggio.Turno1_RipVariabile
                    Call DividiStrTurno1_RipVariabile(dDataCorrente, iIDMansione, iTotMinStraordinari, aStraordinari)

                Case ModVarGlobaliApp.Conteggio.Turno2_RipDF_NTurno
                    Call DividiStrTurno2_NottiTurno(dDataCorrente, iIDMansione, iTotMinStraordinari, aStraordinari)

                Case ModVarGlobaliApp.Conteggio.Turno2_RipVariabile
                    Call DividiStrTurno2_RipVariabile(dDataCorrente, iIDMansione, iTotMinStraordinari, aStraordinari)

                Case ModVarGlobaliApp.Conteggio.Turno3, _
                     ModVarGlobaliApp.Conteggio.Turno3_Rotazione6gg
                    Call DividiStrTurno3(dDataCorrente, iTurno, iIDMansione, iTotMinStraordinari, aStraordinari)

                Case ModVarGlobaliApp.Conteggio.Docente, _
                     ModVarGlobaliApp.Conteggio.Specializzando
                    Call DividiStrMedico(dDataCorrente, iIDMansione, iTotMinStraordinari, aStraordinari)

                ' Any other count type falls back to the single-shift split.
                Case Else
                    Call DividiStrTurno1(dDataCorrente, iIDMansione, iTotMinStraordinari, aStraordinari)

            End Select

        End If

        AssegnaStraordinari = aStraordinari

    End Function

    ''' <summary>
    ''' Single-shift rule: night roles go to DividiNotteTurnante with slots 3, 4 and 5; other roles
    ''' put all minutes into one slot, festive on Sundays and holidays, weekday otherwise.
    ''' </summary>
    Sub DividiStrTurno1(ByVal dDataCorrente As Date, ByVal iIDMansione As Integer, ByVal iTotMinStraordinari As Integer, ByRef aStraordinari As Array)

        If IsMansione(iIDMansione, "Notte") = True Then
            Call DividiNotteTurnante(dDataCorrente, iTotMinStraordinari, 3, 4, 5, aStraordinari)
        Else
            If dDataCorrente.DayOfWeek = DayOfWeek.Sunday OrElse Festa(dDataCorrente) = True Then
                aStraordinari(ModVarGlobaliApp.Straordinario.I_Festivo) = ConvertiMinutiToOre(iTotMinStraordinari, True)
            Else
                aStraordinari(ModVarGlobaliApp.Straordinario.I_Feriale) = ConvertiMinutiToOre(iTotMinStraordinari, True)
            End If
        End If

    End Sub

    ''' <summary>
    ''' On weekdays the whole total is weekday overtime.
    ''' </summary>
    Sub DividiStrTurno1_RipVariabile(ByVal dDataCorrente As Date, ByVal iIDMansione As Integer, ByVal iTotMinStraordinari As Integer, ByRef aStraordinari As Array)
        'se è domenica compilare fino a 6 ore feriale e il resto festivo
        If dDataCorrente.DayOfWeek = DayOfWeek.Sunday OrElse Festa(dDataCorrente) = True Then
            ' The test is strictly greater: 480 minutes on a Sunday give "06:00" weekday and 120
            ' minutes festive, while exactly 360 minutes stay all weekday.
            If iTotMinStraordinari > (60 * 6) Then
                aStraordinari(ModVarGlobaliApp.Straordinario.I_Feriale) = "06:00"
                aStraordinari(ModVarGlobaliApp.Straordinario.I_Festivo) = ConvertiMinutiToOre(iTotMinStraordinari - (60 * 6), True)
            Else
                aStraordinari(ModVarGlobaliApp.Straordinario.I_Feriale) = ConvertiMinutiToOre(iTotMinStraordinari, True)
            End If
        Else
            aStraordinari(ModVarGlobaliApp.Straordinario.I_Feriale) = ConvertiMinutiToOre(iTotMinStraordinari, True)
        End If

    End Sub

    ''' <summary>
    ''' No night split for this count type: the whole total goes into the festive or weekday slot
    ''' according to the day.
    ''' </summary>
    Sub DividiStrTurno2_NottiTurno(ByVal dDataCorrente As Date, ByVal iIDMansione As Integer, ByVal iTotMinStraordinari As Integer, ByRef aStraordinari As Array)

        If dDataCorrente.DayOfWeek = DayOfWeek.Sunday OrElse Festa(dDataCorrente) = True Then
            aStraordinari(ModVarGlobaliApp.Straordinario.I_Festivo) = ConvertiMinutiToOre(iTotMinStraordinari, True)
        Else
            aStraordinari(ModVarGlobaliApp.Straordinario.I_Feriale) = ConvertiMinutiToOre(iTotMinStraordinari, True)
        End If

    End Sub


    ''' <summary>
    ''' Night roles send at most 720 minutes through DividiNotteTurnante on slots 3, 4 and 5; other
    ''' roles follow the same six-hour Sunday rule as DividiStrTurno1_RipVariabile.
    ''' </summary>
    Sub DividiStrTurno2_RipVariabile(ByVal dDataCorrente As Date, ByVal iIDMansione As Integer, ByVal iTotMinStraordinari As Integer, ByRef aStraordinari As Array)
        'se è domenica compilare fino alle 22 festivo e il resto feriale notturno
        'fino a 12 ore l'unico conteggio è fatto solo su 20-22 lavorativo e notturno il resto

        If IsMansione(iIDMansione, "Notte") = True Then
            ' Excess over 720 minutes is weekday overtime whatever the day; e.g. 800 minutes put
            ' 80 in I_Feriale and send exactly 720 to the night split.
            If iTotMinStraordinari > (60 * 12) Then
                aStraordinari(ModVarGlobaliApp.Straordinario.I_Feriale) = ConvertiMinutiToOre(iTotMinStraordinari - (60 * 12), True)
                Call DividiNotteTurnante(dDataCorrente, 60 * 12, 3, 4, 5, aStraordinari)
            Else
                Call DividiNotteTurnante(dDataCorrente, iTotMinStraordinari, 3, 4, 5, aStraordinari)
            End If
        Else
            If dDataCorrente.DayOfWeek = DayOfWeek.Sunday OrElse Festa(dDataCorrente) = True Then
                If iTotMinStraordinari > (60 * 6) Then
                    aStraordinari(ModVarGlobaliApp.Straordinario.I_Feriale) = "06:00"
                    aStraordinari(ModVarGlobaliApp.Straordinario.I_Festivo) = ConvertiMinutiToOre(iTotMinStraordinari - (60 * 6), True)
                Else
                    aStraordinari(ModVarGlobaliApp.Straordinario.I_Feriale) = ConvertiMinutiToOre(iTotMinStraordinari, True)
                End If
            Else
                aStraordinari(ModVarGlobaliApp.Straordinario.I_Feriale) = ConvertiMinutiToOre(iTotMinStraordinari, True)
            End If
        End If

    End Sub


    ''' <summary>
    ''' Three-shift rule. For night roles the shift number decides: shifts 1 and 2 go wholly to the
    ''' night split on slots 0, 1 and 2, shift 3 gets one festive or weekday total, and shifts 4 and
    ''' 5 cap the night split at 600 minutes; any other shift number writes nothing. Non-night roles
    ''' get one festive or weekday total.
    ''' </summary>
    Sub DividiStrTurno3(ByVal dDataCorrente As Date, ByVal iTurno As Integer, ByVal iIDMansione As Integer, ByVal iTotMinStraordinari As Integer, ByRef aStraordinari As Array)

        If IsMansione(iIDMansione, "Notte") = True Then
            Select Case iTurno
                Case 1, 2 'lavorativo
                    Call DividiNotteTurnante(dDataCorrente, iTotMinStraordinari, 0, 1, 2, aStraordinari)

                Case 3
                    If dDataCorrente.DayOfWeek = DayOfWeek.Sunday OrElse Festa(dDataCorrente) = True Then
                        aStraordinari(ModVarGlobaliApp.Straordinario.I_Festivo) = ConvertiMinutiToOre(iTotMinStraordinari, True)
                    Else
                        aStraordinari(ModVarGlobaliApp.Straordinario.I_Feriale) = ConvertiMinutiToOre(iTotMinStraordinari, True)
                    End If
                Case 4, 5 'notturno
                    ' e.g. 660 minutes on a weekday put 60 in I_Feriale and send 600 to the night
                    ' split; at 600 or fewer, everything goes to the night split.
                    If iTotMinStraordinari > (60 * 10) Then
                        If dDataCorrente.DayOfWeek = DayOfWeek.Sunday OrElse Festa(dDataCorrente) = True Then
                            aStraordinari(ModVarGlobaliApp.Straordinario.I_Festivo) = ConvertiMinutiToOre(iTotMinStraordinari - (60 * 10), True)
                        Else
                            aStraordinari(ModVarGlobaliApp.Straordinario.I_Feriale) = ConvertiMinutiToOre(iTotMinStraordinari - (60 * 10), True)
                        End If

                        Call DividiNotteTurnante(dDataCorrente, 60 * 10, 0, 1, 2, aStraordinari)
                    Else
                        Call DividiNotteTurnante(dDataCorrente, iTotMinStraordinari, 0, 1, 2, aStraordinari)
                    End If

            End Select

        Else
            If dDataCorrente.DayOfWeek = DayOfWeek.Sunday OrElse Festa(dDataCorrente) = True Then
                aStraordinari(ModVarGlobaliApp.Straordinario.I_Festivo) = ConvertiMinutiToOre(iTotMinStraordinari, True)
            Else
                aStraordinari(ModVarGlobaliApp.Straordinario.I_Feriale) = ConvertiMinutiToOre(iTotMinStraordinari, True)
            End If

        End If

    End Sub


    ''' <summary>
    ''' Doctor rule for Docente and Specializzando: night roles send up to 720 minutes to
    ''' DividiNotteMedico with "21:00" as the reference time and put the excess into the festive or
    ''' weekday slot by day type; other roles get a single total.
    ''' </summary>
    Sub DividiStrMedico(ByVal dDataCorrente As Date, ByVal iIDMansione As Integer, ByVal iTotMinStraordinari As Integer, ByRef aStraordinari As Array)

        If IsMansione(iIDMansione, "Notte") = True Then
            ' e.g. 780 minutes on a holiday put 60 in I_Festivo and send 720 to DividiNotteMedico.
            If iTotMinStraordinari > (60 * 12) Then

                If dDataCorrente.DayOfWeek = DayOfWeek.Sunday OrElse Festa(dDataCorrente) = True Then
                    aStraordinari(ModVarGlobaliApp.Straordinario.I_Festivo) = ConvertiMinutiToOre(iTotMinStraordinari - (60 * 12), True)
                Else
                    aStraordinari(ModVarGlobaliApp.Straordinario.I_Feriale) = ConvertiMinutiToOre(iTotMinStraordinari - (60 * 12), True)
                End If

                Call DividiNotteMedico(dDataCorrente, 60 * 12, "21:00", aStraordinari)
            Else
                Call DividiNotteMedico(dDataCorrente, iTotMinStraordinari, "21:00", aStraordinari)
            End If
        Else
            If dDataCorrente.DayOfWeek = DayOfWeek.Sunday OrElse Festa(dDataCorrente) = True Then
                aStraordinari(ModVarGlobaliApp.Straordinario.I_Festivo) = ConvertiMinutiToOre(iTotMinStraordinari, True)
            Else
                aStraordinari(ModVarGlobaliApp.Straordinario.I_Feriale) = ConvertiMinutiToOre(iTotMinStraordinari, True)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Guard minutes form one total, placed in G_Festivo on Sundays and holidays and in G_Feriale
    ''' otherwise.
    ''' </summary>
    Sub DividiStrGuardia(ByVal dDataCorrente As Date, ByVal sEntrata As String, ByVal sUscita As String, ByVal iTotMinGuardia As Integer, ByRef aStraordinari As Array)

        If dDataCorrente.DayOfWeek = DayOfWeek.Sunday OrElse Festa(dDataCorrente) = True Then
            aStraordinari(ModVarGlobaliApp.Straordinario.G_Festivo) = ConvertiMinutiToOre(iTotMinGuardia, True)
        Else
            aStraordinari(ModVarGlobaliApp.Straordinario.G_Feriale) = ConvertiMinutiToOre(iTotMinGuardia, True)
        End If

    End Sub

    ''' <summary>
    ''' Splits on-call minutes into four time bands, then maps the bands onto R_Feriale, R_Festivo
    ''' and R_FestivoNotturno according to whether today is a Saturday, Sunday or holiday and
    ''' whether tomorrow is a holiday.
    ''' </summary>
    Sub DividiStrReperibilita(ByVal dDataCorrente As Date, ByVal sEntrataStd As String, ByVal sUscitaStd As String, ByVal sEntrata As String, ByVal sUscita As String, ByVal iTotMinReperibilita As Integer, ByRef aStraordinario As Array)
        ' Per-band minute counters; the index is the band number minus one, so bands 1 to 4 from
        ' DetFasciaOraria map to indices 0 to 3.
        Dim aMinutiRep(3) As Integer
        Dim iFasciaIniziale As Byte, iFasciaFinale As Byte

        aMinutiRep(0) = 0 'dal sabato al venerdi sera fino alle 22 
        aMinutiRep(1) = 0 'dal sabato al venerdi sera dopo le 22 
        aMinutiRep(2) = 0 'sabato dopo le 6 fino a domenica 22 
        aMinutiRep(3) = 0 'festivo dopo le 6 fino al lunedi 6 

        ' The entry is classified with 0 as the previous band, so an entry that fits no band falls
        ' back to band 1.
        iFasciaIniziale = DetFasciaOraria("Reperibilità", sEntrataStd, sUscitaStd, 0, sEntrata)
        ' The exit passes the entry band as the fallback base, so an exit that fits no band lands
        ' one band after the entry, capped at 4.
        iFasciaFinale = DetFasciaOraria("Reperibilità", sEntrataStd, sUscitaStd, iFasciaIniziale, sUscita)

        'se iniziale=finale da qui a l'ultima fascia sara minuti
        If iFasciaIniziale = iFasciaFinale Then
            ' When entry and exit share a band, the whole on-call total goes there instead of
            ' being recomputed from the times.
            aMinutiRep(iFasciaIniziale - 1) = iTotMinReperibilita
        Else
            ' Bands are 1 up to 22:00, 2 from 22:00 to midnight (120 minutes), 3 from midnight to
            ' 06:00 (360 minutes) and 4 after 06:00. A band crossed in full gets its fixed length,
            ' the entry band gets entry to its end, and the exit band gets its start to the exit.
            ' Pairs whose exit band comes before the entry band write nothing here.
            Select Case iFasciaIniziale
                Case 1
                    Select Case iFasciaFinale
                        'se entro dalla 1 e esco nella 2 le prime ore in fascia 1 le altre in fascia 2
                        Case 2
                            aMinutiRep(0) = ConvertiOreToMinuti(CalcolaTotaleOre(sEntrata, "22:00", 0, 0))
                            aMinutiRep(1) = ConvertiOreToMinuti(CalcolaTotaleOre("22:00", sUscita, 0, 0))
                            'se entro dalla 1 e esco nella 3 le prime ore in fascia 1 le altre 2 in fascia 2 restanti in 3
                        Case 3
                            aMinutiRep(0) = ConvertiOreToMinuti(CalcolaTotaleOre(sEntrata, "22:00", 0, 0))
                            aMinutiRep(1) = (60 * 2)
                            ' Band 3 starts at midnight, so the exit time's own minutes are its
                            ' share; e.g. entry 20:00 and exit 03:00 give 20:00–22:00 in band 1,
                            ' 120 minutes in band 2 and 180 in band 3.
                            aMinutiRep(2) = ConvertiOreToMinuti(sUscita)
                            'se entro dalla 1 e esco nella 4 le prime ore in fascia 1 le altre 2 in fascia 2 le successive 6 in fascia 3 restanti in 4
                        Case 4
                            aMinutiRep(0) = ConvertiOreToMinuti(CalcolaTotaleOre(sEntrata, "22:00", 0, 0))
                            aMinutiRep(1) = (60 * 2)
                            aMinutiRep(2) = (60 * 6)
                            aMinutiRep(3) = ConvertiOreToMinuti(CalcolaTotaleOre("06:00", sUscita, 0, 0))
                    End Select
                Case 2
                    Select Case iFasciaFinale
                        'se entro dalla 2 e esco nella 3 le prime ore in fascia 2
                        Case 3
                            ' "24:00" is where band 2 ends, so the span from entry to midnight is
                            ' band 2's share.
                            aMinutiRep(1) = ConvertiOreToMinuti(CalcolaTotaleOre(sEntrata, "24:00", 0, 0))
                            aMinutiRep(2) = ConvertiOreToMinuti(sUscita)
                            'se entro dalla 2 e esco nella 4 le prime ore in fascia 2 le successive 6 in fascia 3 restanti in 4
                        Case 4
                            aMinutiRep(1) = ConvertiOreToMinuti(CalcolaTotaleOre(sEntrata, "24:00", 0, 0))
                            aMinutiRep(2) = (60 * 6)
                            aMinutiRep(3) = ConvertiOreToMinuti(CalcolaTotaleOre("06:00", sUscita, 0, 0))
                    End Select
                Case 3
                    Select Case iFasciaFinale
                        'se entro dalla 3 e esco nella 4 tutto in fascia 3
                        Case 4
                            ' Entry up to 06:00 counts as band 3, and 06:00 up to the exit as band
                            ' 4.
                            aMinutiRep(2) = ConvertiOreToMinuti(CalcolaTotaleOre(sEntrata, "06:00", 0, 0))
                            aMinutiRep(3) = ConvertiOreToMinuti(CalcolaTotaleOre("06:00", sUscita, 0, 0))
                    End Select
            End Select
        End If

        ' Branch order matters: a Sunday or holiday followed by a holiday must be caught here
        ' before the plain Sunday branch, and a weekday before a holiday must reach the Saturday
        ' branch before the weekday one. Here bands 1 and 4 are festive, bands 2 and 3 festive
        ' night, and the weekday slot is cleared.
        If (dDataCorrente.DayOfWeek = DayOfWeek.Sunday OrElse Festa(dDataCorrente) = True) AndAlso Festa(DateAdd(DateInterval.Day, 1, dDataCorrente)) = True Then
            aStraordinario(ModVarGlobaliApp.Straordinario.R_Feriale) = ""
            aStraordinario(ModVarGlobaliApp.Straordinario.R_Festivo) = ConvertiMinutiToOre(aMinutiRep(0) + aMinutiRep(3), True)
            aStraordinario(ModVarGlobaliApp.Straordinario.R_FestivoNotturno) = ConvertiMinutiToOre(aMinutiRep(1) + aMinutiRep(2), True)

        ElseIf dDataCorrente.DayOfWeek = DayOfWeek.Saturday OrElse Festa(DateAdd(DateInterval.Day, 1, dDataCorrente)) = True Then
            'dal sabato/festa al venerdi sera quando -> tutto notturno feriale dopo le 22 festivo notturno
            aStraordinario(ModVarGlobaliApp.Straordinario.R_Feriale) = ConvertiMinutiToOre(aMinutiRep(0), True)
            ' Saturday, or the day before a holiday: band 1 stays weekday, bands 2 and 4 are
            ' festive, and band 3 is festive night.
            aStraordinario(ModVarGlobaliApp.Straordinario.R_Festivo) = ConvertiMinutiToOre(aMinutiRep(1) + aMinutiRep(3), True)
            aStraordinario(ModVarGlobaliApp.Straordinario.R_FestivoNotturno) = ConvertiMinutiToOre(aMinutiRep(2), True)

        ElseIf dDataCorrente.DayOfWeek = DayOfWeek.Sunday OrElse Festa(dDataCorrente) = True Then
            'la domenica fino alle ore 22 festivo tutto il resto festivo notturno
            aStraordinario(ModVarGlobaliApp.Straordinario.R_Feriale) = ConvertiMinutiToOre(aMinutiRep(3), True)
            ' Sunday or holiday followed by a working day: band 4, the next morning, is weekday,
            ' bands 1 and 3 are festive, and band 2 is festive night.
            aStraordinario(ModVarGlobaliApp.Straordinario.R_Festivo) = ConvertiMinutiToOre(aMinutiRep(0) + aMinutiRep(2), True)
            aStraordinario(ModVarGlobaliApp.Straordinario.R_FestivoNotturno) = ConvertiMinutiToOre(aMinutiRep(1), True)

            'se è feriale entro nelle ore>=22 festivo le restanti in feriale notturno
        ElseIf dDataCorrente.DayOfWeek > 0 AndAlso dDataCorrente.DayOfWeek < 6 Then
            ' Monday to Friday (DayOfWeek 1 to 5) not caught above: bands 1 and 4 are weekday,
            ' bands 2 and 3 festive, and the festive-night slot is cleared.
            aStraordinario(ModVarGlobaliApp.Straordinario.R_Feriale) = ConvertiMinutiToOre(aMinutiRep(0) + aMinutiRep(3), True)
            aStraordinario(ModVarGlobaliApp.Straordinario.R_Festivo) = ConvertiMinutiToOre(aMinutiRep(1) + aMinutiRep(2), True)
            aStraordinario(ModVarGlobaliApp.Straordinario.R_FestivoNotturno) = ""
        End If

    End Sub

    ''' <summary>
    ''' Returns a band number from 1 to 4 for a clock time inside an on-call window bounded by the
    ''' standard entry and exit; only the "Reperibilità" kind is handled, and any other sMansione
    ''' returns 0, the Byte default.
    ''' </summary>
    Function DetFasciaOraria(ByVal sMansione As String, ByVal sOrarioInizio As String, ByVal sOrarioFine As String, ByVal iFasciaPrecedente As Byte, ByVal sOrario As String) As Byte
        Dim iOreTot As Integer, iMinutiInizio As Integer, iMinutiFine As Integer
        'questo caso e x il turno1 qualora la durata della reperibilita iniziasse prima del suo effettivo inizio e li prevedesse di svolgere 
        'a parte la reperibilita come normale lavoro
        'caso specifico x 11ios che inizia 3 ore e mezza prima e va in reperibilita dopo un ora e mezza
        iOreTot = ConvertiOreToMinuti(sOrario)

        ' Times up to 07:00 are read as next-day times by adding 24 hours, so an early-morning
        ' exit sorts after a late-evening entry; e.g. "05:00" becomes 1740 minutes, which is band
        ' 3.
        If iOreTot <= (60 * 7) Then
            iOreTot += (60 * 24)
        End If

        iMinutiInizio = ConvertiOreToMinuti(sOrarioInizio)
        ' The window end is always the standard exit on the following day, so band 4 runs from
        ' 06:00 the next morning up to and including that exit.
        iMinutiFine = ConvertiOreToMinuti(sOrarioFine) + (60 * 24)

        If sMansione = "Reperibilità" Then
            ' Band 1 needs the time to be at or after the standard entry; e.g. with entry "20:00",
            ' a time of "19:00" fits no band and takes the fallback below.
            If iOreTot >= iMinutiInizio And iOreTot < (60 * 22) Then
                DetFasciaOraria = 1
            ElseIf iOreTot >= (60 * 22) And iOreTot < (60 * 24) Then
                DetFasciaOraria = 2
            ElseIf iOreTot >= (60 * 24) And iOreTot < (60 * 30) Then
                DetFasciaOraria = 3
            ElseIf iOreTot >= (60 * 30) And iOreTot <= iMinutiFine Then
                DetFasciaOraria = 4
            Else
                ' Fallback: one band past the previous one, held at 4 so the result stays a valid
                ' index into the four counters.
                DetFasciaOraria = IIf((iFasciaPrecedente + 1) <= 4, iFasciaPrecedente + 1, iFasciaPrecedente)
            End If
        End If

    End Function

End Module
