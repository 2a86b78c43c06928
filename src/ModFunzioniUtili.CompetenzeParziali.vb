Partial Module ModFunzioniUtili

    ''' <summary>
    ''' Totals of one schedule period of the month, read from the period's timecard rows.
    ''' DetCompetenzeMensili calls this once per period and adds the outputs up. Times are minutes
    ''' and allowances are day counts. Each array is indexed by the enum of its section
    ''' (RiepConteggi, Straordinario, Ind_Art44, Ind_SalAcc, Ind_Altre, Ind_Altre1), as
    ''' CompetenzeMensili_Upd reads the monthly result. Slots with no source in the timecard stay 0:
    ''' OreAutocertificate, OreDaDare_Maturato, Recupero_PresoCNM and Straordinario_PresoCNA, which
    ''' the caller fills from the counters, and Gettoni, which the caller computes.
    ''' </summary>
    Public Sub DetCompetenzeMensiliParziali(ByVal dvD_Cartellino_Prec As DataView, ByVal dvD_Cartellino_Prg As DataView, _
                                            ByVal dvD_SchemaLavoro As DataView, ByVal i As Integer, _
                                            ByRef iFestiviLavorati As Integer, ByRef aRiepConteggi() As Integer, _
                                            ByRef aStraordinario() As Integer, ByRef aInd_Art44() As Integer, _
                                            ByRef aInd_SalAcc() As Integer, ByRef aInd_Altre() As Integer, _
                                            ByRef aInd_Altre1() As Double)
        ' The overtime columns in Straordinario order, as AssegnaStrIndGiornaliere writes them.
        Dim aColonneStr() As String = {"StrFer_I", "StrFoN_I", "StrFeN_I", "StrFer_G", "StrFoN_G", "StrFeN_G", "StrFer_R", "StrFoN_R", "StrFeN_R"}
        Dim htAssenzeSettimana As New Hashtable
        Dim dvSchemaPeriodo As DataView
        Dim dvCartellino As DataView
        Dim dData As Date
        Dim iMinutiDovuti As Integer
        Dim j, k As Integer

        ReDim aRiepConteggi(10)
        ReDim aStraordinario(8)
        ReDim aInd_Art44(9)
        ReDim aInd_SalAcc(11)
        ReDim aInd_Altre(4)
        ReDim aInd_Altre1(3)
        iFestiviLavorati = 0

        ' Absences per week, keyed by the week's Monday, over the seven days before the month and
        ' the period. A day counts when this period's schedule makes it a working day and
        ' IsGiornoNonDovuto finds it not owed, so rests, holidays and the free Saturday of
        ' five-day schedules are not absences.
        dvSchemaPeriodo = FiltraDataTable(dvD_SchemaLavoro.Table, "ID = " & dvD_SchemaLavoro(i)("ID"), "")
        For Each dvCartellino In New DataView() {dvD_Cartellino_Prec, dvD_Cartellino_Prg}
            For j = 0 To dvCartellino.Count - 1
                dData = dvCartellino(j)("Data")
                If IsDate(IsGiornoLavorativo(dvSchemaPeriodo, dData)) AndAlso IsGiornoNonDovuto(dvCartellino, j) Then
                    dData = LunediSettimana(dData)
                    htAssenzeSettimana(dData) = CInt(htAssenzeSettimana(dData)) + 1
                End If
            Next
        Next

        For j = 0 To dvD_Cartellino_Prg.Count - 1
            With dvD_Cartellino_Prg(j)
                dData = .Item("Data")
                ' A day with service time is a worked day, as in AggiornamentoCartellinoAutomatico.
                If ConvertiOreToMinuti(.Item("TotOreServizio") & "") > 0 Then
                    aRiepConteggi(RiepConteggi.GiorniLavorati) += 1
                    ' Sundays and holidays worked: AssegnaLimitiStrMensile raises the monthly
                    ' overtime cap by 6 hours for each.
                    If dData.DayOfWeek = DayOfWeek.Sunday OrElse Festa(dData) Then iFestiviLavorati += 1
                End If
                aRiepConteggi(RiepConteggi.OreLavorate) += ConvertiOreToMinuti(.Item("TotOreEffettuate") & "")
                iMinutiDovuti = ConvertiOreToMinuti(.Item("TotOreDovute") & "")
                aRiepConteggi(RiepConteggi.OreDovute) += iMinutiDovuti
                If iMinutiDovuti > 0 Then aRiepConteggi(RiepConteggi.GiorniDovuti) += 1
                ' The same three recovery amounts that AggiornaContatoriCartellinoAutomatico adds
                ' to the counters day by day.
                aRiepConteggi(RiepConteggi.Recupero_Maturato) += ConvertiOreToMinuti(.Item("TotOreRecuperoMAT") & "")
                aRiepConteggi(RiepConteggi.Recupero_Preso) += ConvertiOreToMinuti(.Item("TotOreRecuperoMP") & "")
                aRiepConteggi(RiepConteggi.Recupero_PresoCNG) += ConvertiOreToMinuti(.Item("TotOreRecuperoMP_CNG") & "")

                For k = 0 To 8
                    aStraordinario(k) += ConvertiOreToMinuti(.Item(aColonneStr(k)) & "")
                Next

                ContaIndennitaGiornaliere(.Item("Ind_Art44") & "", aInd_Art44)
                ContaIndennitaGiornaliere(.Item("Ind_SalAcc") & "", aInd_SalAcc)
                ContaIndennitaGiornaliere(.Item("Ind_Altre") & "", aInd_Altre)
                ContaIndennitaGiornaliere(.Item("Ind_Altre1") & "", aInd_Altre1)

                ' A CCoT5 day also goes to the band of its week: 100 with one absence or none,
                ' 75 with two, 50 with three (TP_SALACC_CCOT5_*). More absences give no band.
                If Mid(.Item("Ind_SalAcc") & "", Ind_SalAcc.CCoT5 + 1, 1) = "1" Then
                    Select Case CInt(htAssenzeSettimana(LunediSettimana(dData)))
                        Case 0, 1
                            aInd_SalAcc(Ind_SalAcc.CCoT5_100) += 1
                        Case 2
                            aInd_SalAcc(Ind_SalAcc.CCoT5_75) += 1
                        Case 3
                            aInd_SalAcc(Ind_SalAcc.CCoT5_50) += 1
                    End Select
                End If
            End With
        Next
    End Sub

    ''' <summary>
    ''' Adds one to each slot whose character in the day's flag string is "1"
    ''' (SetIndennitaGiornaliere writes one character per slot, in enum order). Slots beyond the
    ''' string, and characters beyond the array, are left alone.
    ''' </summary>
    Private Sub ContaIndennitaGiornaliere(ByVal sInd As String, ByVal aInd As Array)
        Dim k As Integer
        For k = 0 To aInd.Length - 1
            If Mid(sInd, k + 1, 1) = "1" Then aInd(k) += 1
        Next
    End Sub

    ''' <summary>
    ''' The Monday of the week holding dData.
    ''' </summary>
    Private Function LunediSettimana(ByVal dData As Date) As Date
        Return dData.Date.AddDays(-((dData.DayOfWeek + 6) Mod 7))
    End Function

End Module
