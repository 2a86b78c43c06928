' Decides, for a date and a work-schema row, whether the day is due, how many hours it owes, and
' whether afternoon return, extra duty, guard, on-call or night duty applies. Each schema function
' reads only row 0 of the DataView it is given, so the view must hold at least one row. That row
' has four bands, F1 to F4, each with a per-day mask string, and the bands are always tested in
' the order F1 to F4. The night checks in IsTurnetto rely on IsMansione. Sunday and holidays are
' taken from Festa.
Option Strict Off
Option Explicit On

Partial Module ModFunzioniUtili

#Region "F - Funzioni Utilità"

#Region "F - Calcolo Turni"

    'Verifica Giorno Lavorativo/Turnato
    Public Function IsGiornoLavorativo(ByVal dvD_SchemaLavoro As DataView, _
                                       ByVal dDataCorrente As Date) As String

        Dim nomeTotOreDovute As String
        Dim giorno As Integer

        'Determino il giorno della Settimana riferito ad un quadro a 6 gg (Lun - Dom)
        giorno = dDataCorrente.DayOfWeek - 1
        ' DayOfWeek runs from Sunday = 0, so subtracting 1 gives Monday = 0 through Saturday = 5,
        ' and Sunday (-1) is replaced by Giorno.Domenica. The index picks one character of a day
        ' mask: a Wednesday (3) gives index 2, the third character.
        giorno = IIf(giorno < 0, ModVarGlobaliApp.Giorno.Domenica, giorno)

        ' For the four turn-based counting types listed, the day mask is not consulted at all, and
        ' the fixed value "06:00" is returned even on Sundays and holidays.
        If dvD_SchemaLavoro(0).Item("IDConteggio") <> ModVarGlobaliApp.Conteggio.Turno1_RipVariabile _
            AndAlso dvD_SchemaLavoro(0).Item("IDConteggio") <> ModVarGlobaliApp.Conteggio.Turno2_RipVariabile _
            AndAlso dvD_SchemaLavoro(0).Item("IDConteggio") <> ModVarGlobaliApp.Conteggio.Turno3 _
            AndAlso dvD_SchemaLavoro(0).Item("IDConteggio") <> ModVarGlobaliApp.Conteggio.Turno3_Rotazione6gg Then

            'Domenica e Festività
            If giorno <> 6 AndAlso Not Festa(dDataCorrente) Then

                'Fascia 1
                If dvD_SchemaLavoro(0).Item("F1_ApplicaGiorno").Substring(giorno, 1) = "A" Then
                    ' The first band whose mask has "A" at the day index supplies the due hours;
                    ' later bands are not looked at even if they also apply.
                    nomeTotOreDovute = dvD_SchemaLavoro(0).Item("F1_OreDovute")

                Else
                    'Fascia 2
                    If dvD_SchemaLavoro(0).Item("F2_ApplicaGiorno").Substring(giorno, 1) = "A" Then
                        nomeTotOreDovute = dvD_SchemaLavoro(0).Item("F2_OreDovute")

                    Else
                        'Fascia 3
                        If dvD_SchemaLavoro(0).Item("F3_ApplicaGiorno").Substring(giorno, 1) = "A" Then
                            nomeTotOreDovute = dvD_SchemaLavoro(0).Item("F3_OreDovute")

                        Else
                            'Fascia 4
                            If dvD_SchemaLavoro(0).Item("F4_ApplicaGiorno").Substring(giorno, 1) = "A" Then
                                nomeTotOreDovute = dvD_SchemaLavoro(0).Item("F4_OreDovute")

                            Else
                                ' No band applies on this weekday, so the empty string marks a day
                                ' with no due hours, as on Sundays and holidays.
                                nomeTotOreDovute = ""
                            End If
                        End If

                    End If

                End If

            Else
                nomeTotOreDovute = ""

            End If

        Else
            'Turno R.V. / Notti consecutive
            nomeTotOreDovute = "06:00"
        End If

        ' The result is a time string rather than a Boolean, so callers tell a working day from a
        ' free one by testing for the empty string.
        Return nomeTotOreDovute
    End Function
    'Verifica Giorno Lavorativo/Turnato
    Public Function IsGiornoNonDovuto(ByVal dvD_Cartellino As DataView, _
                                      ByVal i As Integer) As Boolean

        ' Row i of the timesheet view is read. An absence is checked before a permit, so a row
        ' with both is judged only by its absence code.
        If dvD_Cartellino.Item(i).Item("IDAssenza1") <> ModVarGlobaliApp.Assenza.Nessuna Then
            ' Every absence counts as a day not due except the codes R, REME and REFE, which
            ' return False.
            Dim sCodAssenza As String = DetIDToCod_Assenza(dvD_Cartellino.Item(i).Item("IDAssenza1"))
            Select Case sCodAssenza
                Case "R", "REME", "REFE"
                    Return False
                Case Else
                    Return True
            End Select
        ElseIf dvD_Cartellino.Item(i).Item("IDPermesso") <> ModVarGlobaliApp.Permesso.Nessuno Then
            ' A permit makes the day not due only when the service hours convert to 0 minutes; any
            ' worked time keeps it due.
            If ConvertiOreToMinuti(dvD_Cartellino.Item(i).Item("TotOreServizio")) = 0 Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function
    'Verifica Giorno Lavorativo/RientroPomeridiano
    Public Function IsGiornoRP(ByVal dvD_SchemaLavoro As DataView, _
                               ByVal dDataCorrente As Date, _
                               ByRef sTotOreDovute As String) As Boolean

        Dim blnGiornoRP As Boolean
        Dim giorno As Integer

        'Determino il giorno della Settimana riferito ad un quadro a 6 gg (Lun - Dom)
        giorno = dDataCorrente.DayOfWeek - 1
        giorno = IIf(giorno < 0, ModVarGlobaliApp.Giorno.Domenica, giorno)

        'Domenica
        If giorno <> 6 Then
            ' The first band set to afternoon return decides the result, and its due hours go into
            ' sTotOreDovute even when its mask has no "A" for this day. If no band matches, or the
            ' day is Sunday, False is returned and sTotOreDovute keeps the caller's value.
            ' Holidays are not excluded here.
            If dvD_SchemaLavoro(0).Item("F1_ApplicaTurno") = ModVarGlobaliApp.FasciaOraria.RientroPomeridiano Then
                blnGiornoRP = dvD_SchemaLavoro(0).Item("F1_ApplicaGiorno").Substring(giorno, 1) = "A"
                sTotOreDovute = dvD_SchemaLavoro(0).Item("F1_OreDovute")
            ElseIf dvD_SchemaLavoro(0).Item("F2_ApplicaTurno") = ModVarGlobaliApp.FasciaOraria.RientroPomeridiano Then
                blnGiornoRP = dvD_SchemaLavoro(0).Item("F2_ApplicaGiorno").Substring(giorno, 1) = "A"
                sTotOreDovute = dvD_SchemaLavoro(0).Item("F2_OreDovute")
            ElseIf dvD_SchemaLavoro(0).Item("F3_ApplicaTurno") = ModVarGlobaliApp.FasciaOraria.RientroPomeridiano Then
                blnGiornoRP = dvD_SchemaLavoro(0).Item("F3_ApplicaGiorno").Substring(giorno, 1) = "A"
                sTotOreDovute = dvD_SchemaLavoro(0).Item("F3_OreDovute")
            ElseIf dvD_SchemaLavoro(0).Item("F4_ApplicaTurno") = ModVarGlobaliApp.FasciaOraria.RientroPomeridiano Then
                blnGiornoRP = dvD_SchemaLavoro(0).Item("F4_ApplicaGiorno").Substring(giorno, 1) = "A"
                sTotOreDovute = dvD_SchemaLavoro(0).Item("F4_OreDovute")
            End If
        Else
            blnGiornoRP = False
        End If

        Return blnGiornoRP
    End Function
    ''' <summary>
    ''' Same band logic as IsGiornoRP, but the four bands come in as separate arguments instead of a
    ''' DataView row, so no schema table is needed. A band matches when its ApplicaTurno argument
    ''' equals 4.
    ''' </summary>
    Public Function IsGiornoRP_Stat(ByVal dDataCorrente As Date, _
                                    ByVal iF1_ApplicaTurno As Integer, _
                                    ByVal sF1_ApplicaGiorno As String, _
                                    ByVal sF1_OreDovute As String, _
                                    ByVal iF2_ApplicaTurno As Integer, _
                                    ByVal sF2_ApplicaGiorno As String, _
                                    ByVal sF2_OreDovute As String, _
                                    ByVal iF3_ApplicaTurno As Integer, _
                                    ByVal sF3_ApplicaGiorno As String, _
                                    ByVal sF3_OreDovute As String, _
                                    ByVal iF4_ApplicaTurno As Integer, _
                                    ByVal sF4_ApplicaGiorno As String, _
                                    ByVal sF4_OreDovute As String, _
                                    ByRef sTotOreDovute As String) As Boolean

        Dim blnGiornoRP As Boolean
        Dim giorno As Integer

        'Determino il giorno della Settimana riferito ad un quadro a 6 gg (Lun - Dom)
        giorno = dDataCorrente.DayOfWeek - 1
        giorno = IIf(giorno < 0, ModVarGlobaliApp.Giorno.Domenica, giorno)

        'Domenica
        If giorno <> 6 Then
            ' As in IsGiornoRP, only the first matching band is used, and sTotOreDovute is left
            ' unchanged when none matches.
            If iF1_ApplicaTurno = 4 Then
                blnGiornoRP = sF1_ApplicaGiorno.Substring(giorno, 1) = "A"
                sTotOreDovute = sF1_OreDovute
            ElseIf iF2_ApplicaTurno = 4 Then
                blnGiornoRP = sF2_ApplicaGiorno.Substring(giorno, 1) = "A"
                sTotOreDovute = sF2_OreDovute
            ElseIf iF3_ApplicaTurno = 4 Then
                blnGiornoRP = sF3_ApplicaGiorno.Substring(giorno, 1) = "A"
                sTotOreDovute = sF3_OreDovute
            ElseIf iF4_ApplicaTurno = 4 Then
                blnGiornoRP = sF4_ApplicaGiorno.Substring(giorno, 1) = "A"
                sTotOreDovute = sF4_OreDovute
            End If
        Else
            blnGiornoRP = False
        End If

        Return blnGiornoRP
    End Function
    'Verifica Giorno Lavorativo/Rep. Extra o Notturna
    Public Function IsGiornoREMP(ByVal dvD_SchemaLavoro As DataView, _
                                 ByVal dDataCorrente As Date) As Boolean

        Dim blnGiornoREMP As Boolean
        Dim giorno As Integer

        'Determino il giorno della Settimana riferito ad un quadro a 6 gg (Lun - Dom)
        giorno = dDataCorrente.DayOfWeek - 1
        giorno = IIf(giorno < 0, ModVarGlobaliApp.Giorno.Domenica, giorno)

        blnGiornoREMP = False

        'Domenica e Festività
        If giorno <> 6 AndAlso Not Festa(dDataCorrente) Then

            ' Only the REMP mask is read. Sundays and holidays are never REMP days, whatever the
            ' mask holds.
            blnGiornoREMP = dvD_SchemaLavoro(0).Item("REMP_ApplicaGiorno").Substring(giorno, 1) = "A"

        Else
            blnGiornoREMP = False
        End If

        Return blnGiornoREMP
    End Function
    'Il turnista deve effettuare il Turno notturno
    Public Function IsTurnetto(ByVal dtD_Cartellino As dsD_Cartellino.D_CartellinoDataTable, _
                               ByVal dvD_SchemaLavoro As DataView, _
                               ByVal dDataCorrente As Date, _
                               ByVal iTurno As Integer, _
                               ByVal iIDMansione As Integer, _
                               ByVal sTotOreServizio As String) As Boolean

        Dim blnTurnetto As Boolean
        Dim sCodAssenzaR As String
        Dim iNGG As Integer
        Dim dvD_Cartellino As DataView
        Dim iCicloGiorni As Byte

        ' The hours string is converted once; a zero result rules out the night turn before any
        ' timesheet lookup.
        Dim iMinuti_Lavorativi As Integer = ConvertiOreToMinuti(sTotOreServizio)

        blnTurnetto = False

        ' The check runs only for turn 3 with a duty ID that IsMansione counts as night, and only
        ' when there are worked minutes. Otherwise the result stays False.
        If iTurno = 3 AndAlso IsMansione(iIDMansione, "Notte") AndAlso iMinuti_Lavorativi <> 0 Then

            ' The look-back is 2 days, or 3 for the six-day rotation. The window runs from that
            ' date up to the day before dDataCorrente; the current day is excluded.
            iNGG = -2
            If dvD_SchemaLavoro(0).Item("IDConteggio") = ModVarGlobaliApp.Conteggio.Turno3_Rotazione6gg Then
                iNGG = -3
            End If

            ' Dates are formatted month first inside # delimiters, as DataView filter expressions
            ' expect. The view is sorted by Data, so row 0 is the earliest day in the window.
            dvD_Cartellino = FiltraDataTable(dtD_Cartellino, "Data >= #" & Format(DateAdd(DateInterval.Day, iNGG, dDataCorrente), "MM/dd/yyyy") & "# AND Data < #" & Format(dDataCorrente, "MM/dd/yyyy") & "#", "Data")

            ' With no earlier rows, or with the earliest row belonging to a different schema, the
            ' night turn is accepted outright.
            If dvD_Cartellino.Count > 0 AndAlso dvD_Cartellino(0).Item("IDSchemaLavoro") = dvD_SchemaLavoro(0).Item("ID") Then

                'Eseguo il ciclo per tutti i giorni della settimana alzandomi dalla notte per effetuare i controlli del caso
                For iCicloGiorni = 0 To dvD_Cartellino.Count - 1
                    ' A day whose service hours parse as a time, or that is marked as a turn
                    ' change, sets the result to True. Any other day is judged by its absence
                    ' code.
                    If Not IsDate(dvD_Cartellino(iCicloGiorni).Item("TotOreServizio")) AndAlso dvD_Cartellino(iCicloGiorni).Item("IDMansione1") <> ModVarGlobaliApp.Mansione.CambioTurno Then
                        sCodAssenzaR = DetIDToCod_Assenza(dvD_Cartellino(iCicloGiorni).Item("IDAssenza1"))
                        Select Case sCodAssenzaR
                            Case "R", "REME", "REMP"
                                ' R, REME and REMP keep the current result, except an R on a day
                                ' whose turn is not Riposo, which fails at once. Example: rest on
                                ' Riposo, then a worked day, gives True. A window holding only
                                ' that rest day stays False.
                                If sCodAssenzaR = "R" AndAlso dvD_Cartellino(iCicloGiorni).Item("Turno") <> ModVarGlobaliApp.Turno.Riposo Then
                                    blnTurnetto = False
                                    Exit For
                                End If
                            Case Else
                                blnTurnetto = False
                                Exit For
                        End Select
                    Else
                        ' The loop has no early exit on success, so the result comes from the last
                        ' day visited unless an earlier day ended it with False.
                        blnTurnetto = True
                    End If
                Next

            Else
                ' No earlier history under the same schema.
                blnTurnetto = True
            End If

            dvD_Cartellino.Dispose()

        End If

        Return blnTurnetto
    End Function
    'Verifica giorno di Ultimo Riposo Settimanale (6 gg)
    Public Function GiornoUltimoRiposo(ByVal dtD_Cartellino As dsD_Cartellino.D_CartellinoDataTable, ByVal dDataRif As Date) As Date

        Dim dvD_Cartellino As DataView
        Dim i As Integer
        Dim dvIdTipAss As DataView

        ' The rest cause is found by its description prefix "R - ", and only the first match's ID
        ' is used. At least one such cause must exist, or indexing row 0 fails.
        dvIdTipAss = FiltraDataTable(dtComuni.dtLTCausaleGiornata, "Descrizione LIKE 'R - %'", "")
        ' Rows are sorted by Data ascending, so the loop below meets rest days in date order.
        dvD_Cartellino = FiltraDataTable(dtD_Cartellino, "IDAssenza1 = " & dvIdTipAss(0).Item("ID"), "Data")

        If dvD_Cartellino.Count > 0 Then
            For i = 0 To dvD_Cartellino.Count - 1
                ' Each rest date strictly before dDataRif overwrites the result, and the first one
                ' on or after dDataRif stops the scan. The result is therefore the latest rest day
                ' before dDataRif. If every rest day falls on or after dDataRif, the Date default
                ' is returned.
                If DateDiff(DateInterval.Day, dvD_Cartellino(i).Item("Data"), dDataRif) > 0 Then
                    GiornoUltimoRiposo = dvD_Cartellino(i).Item("Data")
                Else
                    Exit For
                End If
            Next
        Else
            ' Nothing for a Date is Date.MinValue, which callers receive when no rest day is
            ' recorded.
            GiornoUltimoRiposo = Nothing
        End If

        dvD_Cartellino.Dispose()

    End Function

#End Region

#Region "F - Calcolo Turni - Utilità - Determina Mansione"

    ''' <summary>
    ''' Fixed ID lists per category: the same ID can belong to several categories, for example 8 is
    ''' in Guardia, Notte and Reperibilità. An unknown category or ID gives False.
    ''' </summary>
    Public Function IsMansione(ByVal iIDMansione As Integer, ByVal sTipologia As String) As Boolean
        Select Case sTipologia
            Case "Guardia"
                Select Case iIDMansione
                    Case 2, 5, 8, 6
                        Return True
                End Select

            Case "Notte"
                Select Case iIDMansione
                    Case 3, 5, 8, 7
                        Return True
                End Select

            Case "Reperibilità"
                Select Case iIDMansione
                    Case 4, 8, 6, 7, 10
                        Return True
                End Select

            Case "Rientro Pomeridiano"
                Select Case iIDMansione
                    Case 9, 10
                        Return True
                End Select
        End Select
        Return False
    End Function

#End Region

#Region "F - Calcolo Turni - Utilità - Determina Tipologia di Personale da Lavorazione"
    'Verifica se il Personale effettua Guardia
    Public Function EffettuaGuardia(ByVal dvD_SchemaLavoro As DataView, _
                                    ByVal dDataCorrente As Date, _
                                    ByRef sEntrata As String, _
                                    ByRef sUscita As String) As Boolean

        ' Sunday or a holiday uses the DF columns, and a holiday has priority over its weekday.
        ' Monday to Saturday use the LS columns.
        If dDataCorrente.DayOfWeek = DayOfWeek.Sunday OrElse Festa(dDataCorrente) Then
            ' Guard applies only when the entry time parses as a date/time. On False, sEntrata and
            ' sUscita keep whatever the caller passed in.
            If IsDate(dvD_SchemaLavoro(0).Item("Guardia_EntrataDF")) Then

                sEntrata = dvD_SchemaLavoro(0).Item("Guardia_EntrataDF")
                sUscita = dvD_SchemaLavoro(0).Item("Guardia_UscitaDF")

                Return True

            End If

        ElseIf dDataCorrente.DayOfWeek >= DayOfWeek.Monday AndAlso dDataCorrente.DayOfWeek <= DayOfWeek.Saturday Then
            If IsDate(dvD_SchemaLavoro(0).Item("Guardia_EntrataLS")) Then

                sEntrata = dvD_SchemaLavoro(0).Item("Guardia_EntrataLS")
                sUscita = dvD_SchemaLavoro(0).Item("Guardia_UscitaLS")

                Return True
            End If

        Else
            sEntrata = ""
            sUscita = ""
        End If

        Return False
    End Function
    'Verifica se il Personale effettua Notte consecutiva
    Public Function EffettuaNotte(ByVal dvD_SchemaLavoro As DataView, _
                                  Optional ByRef sFascia As String = "") As Boolean

        ' The result is the first band whose turn equals Turno.Notte, and sFascia receives its
        ' label "F1" to "F4". When no band matches, sFascia is cleared.
        If dvD_SchemaLavoro(0).Item("F1_ApplicaTurno") = ModVarGlobaliApp.Turno.Notte Then
            sFascia = "F1"
            Return True
        ElseIf dvD_SchemaLavoro(0).Item("F2_ApplicaTurno") = ModVarGlobaliApp.Turno.Notte Then
            sFascia = "F2"
            Return True
        ElseIf dvD_SchemaLavoro(0).Item("F3_ApplicaTurno") = ModVarGlobaliApp.Turno.Notte Then
            sFascia = "F3"
            Return True
        ElseIf dvD_SchemaLavoro(0).Item("F4_ApplicaTurno") = ModVarGlobaliApp.Turno.Notte Then
            sFascia = "F4"
            Return True
        Else
            sFascia = ""
        End If

        Return False
    End Function
    'Verifica se il Personale effettua Reperibilità
    Public Function EffettuaReperibilita(ByVal dvD_SchemaLavoro As DataView, _
                                         ByVal dDataCorrente As Date, _
                                         Optional ByRef sEntrata As String = "", _
                                         Optional ByRef sUscita As String = "") As Boolean

        ' There are three slots: Sunday or holiday uses DF, Monday to Friday use LV, and Saturday
        ' uses S. A holiday Saturday therefore takes the DF times.
        If dDataCorrente.DayOfWeek = DayOfWeek.Sunday OrElse Festa(dDataCorrente) Then
            If IsDate(dvD_SchemaLavoro(0).Item("Reperibilita_EntrataDF")) Then

                sEntrata = dvD_SchemaLavoro(0).Item("Reperibilita_EntrataDF")
                sUscita = dvD_SchemaLavoro(0).Item("Reperibilita_UscitaDF")

                Return True

            End If

        ElseIf dDataCorrente.DayOfWeek >= DayOfWeek.Monday AndAlso dDataCorrente.DayOfWeek <= DayOfWeek.Friday Then
            ' As with guard, on-call applies only when that slot's entry value parses as a time.
            ' The out parameters change only when True is returned.
            If IsDate(dvD_SchemaLavoro(0).Item("Reperibilita_EntrataLV")) Then

                sEntrata = dvD_SchemaLavoro(0).Item("Reperibilita_EntrataLV")
                sUscita = dvD_SchemaLavoro(0).Item("Reperibilita_UscitaLV")

                Return True
            End If

        ElseIf dDataCorrente.DayOfWeek = DayOfWeek.Saturday Then
            If IsDate(dvD_SchemaLavoro(0).Item("Reperibilita_EntrataS")) Then

                sEntrata = dvD_SchemaLavoro(0).Item("Reperibilita_EntrataS")
                sUscita = dvD_SchemaLavoro(0).Item("Reperibilita_UscitaS")

                Return True

            End If

        Else
            sEntrata = ""
            sUscita = ""
        End If

        Return False
    End Function
    'Verifica se il Personale effettua Rientro Pomeridiano
    Public Function EffettuaRientroPomeridiano(ByVal dvD_SchemaLavoro As DataView) As Boolean

        ' Only the counting type decides this; none of the band masks or flags are consulted.
        Select Case dvD_SchemaLavoro(0).Item("IDConteggio")
            Case ModVarGlobaliApp.Conteggio.Turno1_RipDF_2RP, ModVarGlobaliApp.Conteggio.Turno1_RipSDF_2RP, ModVarGlobaliApp.Conteggio.Turno1_RipSDF_4RP
                Return True
        End Select

        Return False
    End Function

#End Region

#End Region

End Module
