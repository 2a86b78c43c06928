' Helpers that work out per-day attendance values for the timecard. Some look up values by
' employee or description in OleDb tables, and one maps counting-scheme IDs to shift types. The
' rest choose the follow-on duty, the absence code and the lunch-break deduction for one date. The
' day-level functions read IDConteggio and the other schedule fields only from row 0 of a
' work-schema DataView, so that view must hold at least one row. DetAssenzaSuccessiva and the
' lunch-break functions rely on module helpers such as Festa, IsGiornoLavorativo and
' DetTimbratureValide, and return either an absence ID or an hours string built by
' ConvertiMinutiToOre. DetPausaPranzo and DetPausaPranzoDV share one algorithm and differ in how
' punches are supplied and counted and in the Sunday and holiday checks.
Partial Module ModFunzioniUtili

    ''' <summary>
    ''' Returns the BadgeTastiAbilitati value of the employee's D_Amministrazione row, or the fixed
    ''' string "DDDDDDDDD" when the employee has no row. The command is created with oTrans because
    ''' OleDb requires a command on a connection with a pending transaction to carry that
    ''' transaction. If an error is raised before the result is assigned, the message is shown and
    ''' the function returns Nothing.
    ''' </summary>
    Public Function DetTastiAbilitatiBadge(ByVal dc As OleDb.OleDbConnection, ByVal iIDDipendente As Integer, ByVal oTrans As OleDb.OleDbTransaction) As String

        'Legge i Tasti Abilitati per la timbratura da badge dei vari dipendenti

        Dim sSQL As String
        Dim cmd As OleDb.OleDbCommand
        Dim dr As OleDb.OleDbDataReader

        Try

            sSQL = "SELECT BadgeTastiAbilitati FROM D_Amministrazione WHERE IDDipendente = " & iIDDipendente

            cmd = New OleDb.OleDbCommand(sSQL, dc, oTrans)

            dr = cmd.ExecuteReader

            ' Only the first row is read, so if several rows share the IDDipendente, whichever the
            ' provider returns first supplies the value.
            If dr.HasRows = True Then

                dr.Read()

                DetTastiAbilitatiBadge = dr("BadgeTastiAbilitati")

            Else

                DetTastiAbilitatiBadge = "DDDDDDDDD"

            End If

            dr.Close()

        Catch exc As Exception

            MessageBox.Show(exc.Message)

        Finally

            ' Closing the reader here as well keeps an exception after ExecuteReader from leaving
            ' it open, since OleDb allows only one open reader per connection.
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
            cmd.Dispose()

        End Try

    End Function

    ''' <summary>
    ''' Returns the ID of the first LTStampa row whose Descrizione starts with sDescrizione, or -1
    ''' when none matches. For example, "ABC" is bound as "ABC%", so both "ABC" and "ABCD" match,
    ''' and any % or _ inside sDescrizione also acts as a wildcard. If an error is raised before
    ''' assignment, the result stays at the Integer default 0, not -1.
    ''' </summary>
    Public Function DetDescrToIDStampa(ByVal dc As OleDb.OleDbConnection, ByVal sDescrizione As String) As Integer

        'Ricerca e ritorna l'ID relativo ad una Descrizione di una Stampa (LTStampa)

        Dim sSQL As String
        Dim cmd As OleDb.OleDbCommand
        Dim dr As OleDb.OleDbDataReader

        Try

            ' OleDb binds ? placeholders by position, so the name passed to AddWithValue plays no
            ' part in matching.
            sSQL = "SELECT ID FROM LTStampa WHERE Descrizione LIKE ?"
            cmd = New OleDb.OleDbCommand(sSQL, dc)
            cmd.Parameters.AddWithValue("@Descrizione", sDescrizione & "%")
            dr = cmd.ExecuteReader

            If dr.HasRows = True Then

                dr.Read()
                ' There is no ORDER BY, so among several prefix matches the provider decides which
                ' ID comes first.
                DetDescrToIDStampa = dr("ID")

            Else

                DetDescrToIDStampa = -1

            End If

            dr.Close()

        Catch exc As Exception

            MessageBox.Show(exc.Message)

        Finally

            cmd.Dispose()

        End Try

    End Function

    ''' <summary>
    ''' Uses the same prefix lookup as DetDescrToIDStampa, run against LTExport. A result of -1
    ''' means that no description starts with sDescrizione. A result of 0 comes from an error raised
    ''' before assignment.
    ''' </summary>
    Public Function DetDescrToIDExport(ByVal dc As OleDb.OleDbConnection, ByVal sDescrizione As String) As Integer

        'Ricerca e ritorna l'ID relativo ad una Descrizione di un Export (LTExport)

        Dim sSQL As String
        Dim cmd As OleDb.OleDbCommand
        Dim dr As OleDb.OleDbDataReader

        Try

            sSQL = "SELECT ID FROM LTExport WHERE Descrizione LIKE ?"
            cmd = New OleDb.OleDbCommand(sSQL, dc)
            cmd.Parameters.AddWithValue("@Descrizione", sDescrizione & "%")
            dr = cmd.ExecuteReader

            If dr.HasRows = True Then

                dr.Read()
                DetDescrToIDExport = dr("ID")

            Else

                DetDescrToIDExport = -1

            End If

            dr.Close()

        Catch exc As Exception

            MessageBox.Show(exc.Message)

        Finally

            cmd.Dispose()

        End Try

    End Function

    ''' <summary>
    ''' Maps a punch code to "E" or "U" by comparing sVerso with the clock row's Entrata_Codice and
    ''' then Uscita_Codice. The entry code is tested first, so if both columns hold the same code
    ''' the result is "E". A code matching neither column also falls back to "E".
    ''' </summary>
    Public Function DetVersoTimbratura(ByVal drP_Orologio As DataRow, ByVal sVerso As String) As String

        'Ritorna il Verso della timbratura

        If drP_Orologio("Entrata_Codice") = sVerso Then

            DetVersoTimbratura = "E"

        ElseIf drP_Orologio("Uscita_Codice") = sVerso Then

            DetVersoTimbratura = "U"

        Else

            DetVersoTimbratura = "E"

        End If

    End Function

    ''' <summary>
    ''' Groups counting IDs into shift types: 1–5 and 10–12 give 1, 6–8 and 13 give 2, and 9 and 14
    ''' give 3. Any other value leaves the Byte result at its default of 0.
    ''' </summary>
    Public Function DetTipologiaTurno(ByVal iIDConteggio As Integer) As Byte

        'Ritorna la Tipologia Turno

        Select Case iIDConteggio

            Case 1, 2, 3, 4, 5, 10, 11, 12

                DetTipologiaTurno = 1

            Case 6, 7, 8, 13

                DetTipologiaTurno = 2

            Case 9, 14

                DetTipologiaTurno = 3

        End Select

    End Function

    ''' <summary>
    ''' Chooses the follow-on duty ID for a day from the scheme's IDConteggio and returns 0 when no
    ''' duty applies. iPrimaEntrata and iUltimaUscita are compared only for the Turno3 schemes, and
    ''' the hours arguments are used only for the RP schemes.
    ''' </summary>
    Public Function DetMansioneSuccessiva(ByVal dvD_SchemaLavoro As DataView, ByVal iTurno As Integer, ByVal dDataCorrente As Date, ByVal sTotOreEffettuate As String, ByVal iPrimaEntrata As Integer, ByVal iUltimaUscita As Integer) As Integer

        Dim sOreServizio As String

        Select Case dvD_SchemaLavoro.Item(0).Item("IDConteggio")

            Case ModVarGlobaliApp.Conteggio.Turno1_RipDF_2RP, ModVarGlobaliApp.Conteggio.Turno1_RipSDF_2RP, ModVarGlobaliApp.Conteggio.Turno1_RipSDF_4RP

                ' For the RP schemes, the allowance needs two things: IsGiornoRP must accept the
                ' date, and the worked minutes must reach dPreferenzeUtente_PercentualeIndRP times
                ' the minutes of sOreServizio. For example, if sOreServizio converts to 360 and
                ' the fraction is 0.5, the threshold is 180. Then 190 worked minutes yield
                ' Indennita_RP and 170 yield 0.
                If IsGiornoRP(dvD_SchemaLavoro, dDataCorrente, sOreServizio) = True Then

                    'Calcolo la presenza sul giorno 
                    If ConvertiOreToMinuti(sTotOreEffettuate) >= (ConvertiOreToMinuti(sOreServizio) * ModVarGlobali.dPreferenzeUtente_PercentualeIndRP) Then

                        DetMansioneSuccessiva = ModVarGlobaliApp.Mansione.Indennita_RP

                    Else

                        DetMansioneSuccessiva = 0

                    End If

                Else

                    DetMansioneSuccessiva = 0

                End If

            Case ModVarGlobaliApp.Conteggio.Turno3, ModVarGlobaliApp.Conteggio.Turno3_Rotazione6gg

                ' In the Turno3 schemes, shift 3 earns Reperibilita only when iPrimaEntrata is
                ' strictly greater than iUltimaUscita, for example 1320 against 360. Equal or
                ' smaller values give 0. Shift 4 earns Indennita_Trasporto whatever the hours, and
                ' other shifts give 0.
                If iTurno = 3 Then

                    If iPrimaEntrata > iUltimaUscita Then

                        DetMansioneSuccessiva = ModVarGlobaliApp.Mansione.Reperibilita

                    Else

                        DetMansioneSuccessiva = 0

                    End If

                ElseIf iTurno = 4 Then

                    DetMansioneSuccessiva = ModVarGlobaliApp.Mansione.Indennita_Trasporto

                Else

                    DetMansioneSuccessiva = 0

                End If

            Case Else

                'Qui non ci sono mansioni successive

                DetMansioneSuccessiva = 0

        End Select

    End Function

    ''' <summary>
    ''' Picks an absence code for a day and converts it to an ID through DetDescToID_Assenza. Each
    ''' scheme checks its cases in a fixed order: Sunday, then holiday, then Saturday in the RipSDF
    ''' schemes, then whether the schedule treats the date as a working day. aRecupero is returned
    ''' ByRef. It is replaced by DetRecuperoAutorizzato's array only on the paths that assess
    ''' recovery, and on every other path it keeps the four zeros.
    ''' </summary>
    Public Function DetAssenzaSuccessiva(ByVal dtR_Contatori As DataTable, ByVal dtD_Cartellino As dsD_Cartellino.D_CartellinoDataTable, ByVal dvD_SchemaLavoro As DataView, ByVal iTurno As Integer, ByVal dDataCorrente As Date, ByVal sTotOreEffettuate As String, ByRef aRecupero As Array) As Integer

        Dim sDescrAssenza As String

        'Deve Essere a 0 perchè nel caso in cui non c'è un contatore che calcola le ore da recupero, il Metodo aRecupero.GetValue va in errore
        'Se invece no c'è errore, questo metodo torna il numero delle ore da recuperare
        aRecupero = New Integer() {0, 0, 0, 0}

        ' Only a day with zero worked minutes gets an absence code. Any worked time, even a few
        ' minutes, sends control to the Else and passes an empty code.
        If ConvertiOreToMinuti(sTotOreEffettuate) = 0 Then

            Select Case dvD_SchemaLavoro.Item(0).Item("IDConteggio")

                Case ModVarGlobaliApp.Conteggio.Turno1_RipDF, ModVarGlobaliApp.Conteggio.Turno1_RipDF_2RP, ModVarGlobaliApp.Conteggio.Turno2_RipDF, ModVarGlobaliApp.Conteggio.Turno2_RipDF_NTurno

                    ' Sunday is tested before Festa, so a holiday that falls on a Sunday is coded
                    ' "R", not "F".
                    If dDataCorrente.DayOfWeek = DayOfWeek.Sunday Then

                        sDescrAssenza = "R"

                    ElseIf Festa(dDataCorrente) = True Then

                        sDescrAssenza = "F"

                    ElseIf IsDate(IsGiornoLavorativo(dvD_SchemaLavoro, dDataCorrente)) = True Then

                        ' Recovery is assessed only for dates strictly before today. DateDiff in
                        ' days from the date to Now gives 1 for yesterday and 0 for today, so the
                        ' current day gets "@" until it has passed.
                        If IsGiornoREMP(dvD_SchemaLavoro, dDataCorrente) = True AndAlso DateDiff(DateInterval.Day, dDataCorrente, Now()) > 0 Then

                            'Calcolo le Ore per vedere se rientro tra quelle autorizzate
                            aRecupero = DetRecuperoAutorizzato(dtR_Contatori, dvD_SchemaLavoro, -1, 0, 0, iTurno, dDataCorrente)

                            ' A positive value at the Autorizzato index gives "REMP", and zero or
                            ' less gives "REME". The same array goes back to the caller through
                            ' aRecupero.
                            If aRecupero(ModVarGlobaliApp.Recupero.Autorizzato) > 0 Then

                                sDescrAssenza = "REMP"

                            Else

                                sDescrAssenza = "REME"

                            End If

                        Else

                            sDescrAssenza = "@"

                        End If

                    Else

                        ' A date the schedule does not treat as working becomes "PT" when PartTime
                        ' is anything other than Nessuno, and "R" otherwise.
                        If dvD_SchemaLavoro.Item(0).Item("PartTime") <> ModVarGlobaliApp.PartTime.Nessuno Then

                            sDescrAssenza = "PT"

                        Else

                            sDescrAssenza = "R"

                        End If

                    End If

                Case ModVarGlobaliApp.Conteggio.Turno1_RipSDF, ModVarGlobaliApp.Conteggio.Turno1_RipSDF_2RP, ModVarGlobaliApp.Conteggio.Turno1_RipSDF_4RP, ModVarGlobaliApp.Conteggio.Turno2_RipSDF

                    If dDataCorrente.DayOfWeek = DayOfWeek.Sunday Then

                        sDescrAssenza = "R"

                    ElseIf Festa(dDataCorrente) = True Then

                        sDescrAssenza = "F"

                    ElseIf dDataCorrente.DayOfWeek = DayOfWeek.Saturday Then

                        sDescrAssenza = "COOR"

                    ElseIf IsDate(IsGiornoLavorativo(dvD_SchemaLavoro, dDataCorrente)) = True Then

                        If IsGiornoREMP(dvD_SchemaLavoro, dDataCorrente) = True AndAlso DateDiff(DateInterval.Day, dDataCorrente, Now()) > 0 Then

                            'Calcolo le Ore per vedere se rientro tra quelle autorizzate
                            aRecupero = DetRecuperoAutorizzato(dtR_Contatori, dvD_SchemaLavoro, -1, 0, 0, iTurno, dDataCorrente)

                            If aRecupero(ModVarGlobaliApp.Recupero.Autorizzato) > 0 Then

                                sDescrAssenza = "REMP"

                            Else

                                sDescrAssenza = "REME"

                            End If

                        Else

                            sDescrAssenza = "@"

                        End If

                    Else

                        If dvD_SchemaLavoro.Item(0).Item("PartTime") <> ModVarGlobaliApp.PartTime.Nessuno Then

                            sDescrAssenza = "PT"

                        Else

                            sDescrAssenza = "R"

                        End If

                    End If

                Case ModVarGlobaliApp.Conteggio.Turno1_RipVariabile, ModVarGlobaliApp.Conteggio.Turno2_RipVariabile

                    ' For variable rest, more than six days since GiornoUltimoRiposo forces a
                    ' rest. With the last rest on the 1st, the 8th gives 7 and is coded "R", while
                    ' the 7th gives 6 and goes on to the later checks. These schemes never call
                    ' IsGiornoLavorativo, so a past weekday without authorised recovery gets
                    ' "REME" or "@".
                    If DateDiff(DateInterval.Day, GiornoUltimoRiposo(dtD_Cartellino, dDataCorrente), dDataCorrente) > 6 Then

                        sDescrAssenza = "R"

                    ElseIf dDataCorrente.DayOfWeek = DayOfWeek.Sunday Then

                        sDescrAssenza = "R"

                    ElseIf Festa(dDataCorrente) = True Then

                        sDescrAssenza = "F"

                    ElseIf IsGiornoREMP(dvD_SchemaLavoro, dDataCorrente) = True AndAlso DateDiff(DateInterval.Day, dDataCorrente, Now()) > 0 Then

                        'Calcolo le Ore per vedere se rientro tra quelle autorizzate
                        aRecupero = DetRecuperoAutorizzato(dtR_Contatori, dvD_SchemaLavoro, -1, 0, 0, iTurno, dDataCorrente)

                        If aRecupero(ModVarGlobaliApp.Recupero.Autorizzato) > 0 Then

                            sDescrAssenza = "REMP"

                        Else

                            sDescrAssenza = "REME"

                        End If

                    Else

                        sDescrAssenza = "@"

                    End If

                Case ModVarGlobaliApp.Conteggio.Turno3, ModVarGlobaliApp.Conteggio.Turno3_Rotazione6gg

                    'Non credo che mettero mai un riposo sul turno di notte 
                    'Quindi ci farò una cosa standard
                    If iTurno = 5 Then

                        sDescrAssenza = "R"

                    Else

                        sDescrAssenza = "@"

                    End If

                Case ModVarGlobaliApp.Conteggio.Docente, ModVarGlobaliApp.Conteggio.Specializzando

                    ' Docente and Specializzando follow the same sequence as the RipDF schemes:
                    ' Sunday, holiday, scheduled day with recovery check, then part-time or rest.
                    If dDataCorrente.DayOfWeek = DayOfWeek.Sunday Then

                        sDescrAssenza = "R"

                    ElseIf Festa(dDataCorrente) = True Then

                        sDescrAssenza = "F"

                    ElseIf IsDate(IsGiornoLavorativo(dvD_SchemaLavoro, dDataCorrente)) = True Then

                        If IsGiornoREMP(dvD_SchemaLavoro, dDataCorrente) = True AndAlso DateDiff(DateInterval.Day, dDataCorrente, Now()) > 0 Then

                            'Calcolo le Ore per vedere se rientro tra quelle autorizzate
                            aRecupero = DetRecuperoAutorizzato(dtR_Contatori, dvD_SchemaLavoro, -1, 0, 0, iTurno, dDataCorrente)

                            If aRecupero(ModVarGlobaliApp.Recupero.Autorizzato) > 0 Then

                                sDescrAssenza = "REMP"

                            Else

                                sDescrAssenza = "REME"

                            End If

                        Else

                            sDescrAssenza = "@"

                        End If

                    Else

                        If dvD_SchemaLavoro.Item(0).Item("PartTime") <> ModVarGlobaliApp.PartTime.Nessuno Then

                            sDescrAssenza = "PT"

                        Else

                            sDescrAssenza = "R"

                        End If

                    End If

            End Select

        Else

            'Se ho delle ore non metto niente
            sDescrAssenza = ""

        End If

        ' Every branch above only chooses text. The text, whether a letter code, "@" or "",
        ' becomes an ID only at this point.
        Return DetDescToID_Assenza(sDescrAssenza)

    End Function

    ''' <summary>
    ''' Computes the lunch-break time to deduct for a day as an hours string. It returns "" when the
    ''' notes contain "NOPP", on Sundays and holidays, and for schemes outside the listed day-shift,
    ''' teacher and trainee ones. Row 0 of the schedule supplies two rules. PP_TogliDopo deducts up
    ''' to PP_Totale of the time beyond a threshold, and PP_Minima deducts the shortfall of a break
    ''' shorter than the minimum. sPreferenzeUtente_GestionePausaPranzo only changes which punch
    ''' counts enable each rule.
    ''' </summary>
    Public Function DetPausaPranzo(ByVal dvD_SchemaLavoro As DataView, ByVal dsD_Timbratura As dsD_Timbratura, ByVal dDataCorrente As Date, ByVal sTotOreServizio As String, ByVal sNoteSintetiche As String) As String

        Dim iPPMinima As Integer
        Dim iPPTogliDopo As Integer

        Dim iPPCalcolatoInMinuti As Integer
        Dim iDifferenza As Integer

        Dim sSPoranzoTimbratura As String
        Dim sEPoranzoTimbratura As String
        Dim iPPSchedulatoInMinuti As Integer
        Dim iPPTimbraturaInMinuti As Integer
        Dim sSERPoranzoTimbratura As String
        Dim sESRPoranzoTimbratura As String

        Dim sTurno As String


        ' IndexOf compares case-sensitively, so "NOPP" in exactly that case, anywhere in the
        ' notes, suppresses the deduction.
        If sNoteSintetiche.IndexOf("NOPP") <> -1 Then

            'Sono in Ferma lavoro
            Return ""

        End If

        ' These checks return "" before the scheme is read. DetPausaPranzoDV has no Sunday or
        ' holiday check.
        Select Case dDataCorrente.DayOfWeek

            Case DayOfWeek.Sunday

                Return ""

            Case Else

                If Festa(dDataCorrente) = True Then

                    'Sono in Festa
                    Return ""

                End If

        End Select

        ' The Turno3 schemes fall through to Case Else and never get a deduction.
        Select Case dvD_SchemaLavoro.Item(0).Item("IDConteggio") 'Il Conteggio è costante fra tutta la settimana

            Case ModVarGlobaliApp.Conteggio.Turno1_RipDF, ModVarGlobaliApp.Conteggio.Turno1_RipSDF, _
                 ModVarGlobaliApp.Conteggio.Turno1_RipDF_2RP, ModVarGlobaliApp.Conteggio.Turno1_RipSDF_2RP, ModVarGlobaliApp.Conteggio.Turno1_RipSDF_4RP, _
                 ModVarGlobaliApp.Conteggio.Turno1_RipVariabile, ModVarGlobaliApp.Conteggio.Turno2_RipDF, _
                 ModVarGlobaliApp.Conteggio.Turno2_RipDF_NTurno, ModVarGlobaliApp.Conteggio.Turno2_RipSDF, _
                 ModVarGlobaliApp.Conteggio.Turno2_RipVariabile, ModVarGlobaliApp.Conteggio.Docente, ModVarGlobaliApp.Conteggio.Specializzando

                'La Gestione delle Pause è la stessa per le Studentesse e per gli Specializzandi
                iPPCalcolatoInMinuti = ConvertiOreToMinuti(dvD_SchemaLavoro.Item(0).Item("PP_Totale"))

                ' A PP_Totale of zero disables both rules and returns the zero-minute string, not
                ' "".
                If iPPCalcolatoInMinuti <> 0 Then

                    'Recupero la PPMin
                    iPPMinima = ConvertiOreToMinuti(dvD_SchemaLavoro.Item(0).Item("PP_Minima"))

                    'Recupero la PPTogliDopo
                    iPPTogliDopo = ConvertiOreToMinuti(dvD_SchemaLavoro.Item(0).Item("PP_TogliDopo"))

                    If ModVarGlobali.sPreferenzeUtente_GestionePausaPranzo = "No" Then
                        'Prendo le Pause Pranzo senza valutare le timbrature

                        If iPPTogliDopo > 0 Then

                            ' When PP_TogliDopo is positive it takes priority, and PP_Minima is
                            ' ignored. The worked time is the span between the two punches
                            ' DetTimbratureValide places in sSPoranzoTimbratura and
                            ' sEPoranzoTimbratura. If either of them is empty, sTotOreServizio is
                            ' used instead.
                            DetTimbratureValide(dsD_Timbratura.D_Timbratura.DefaultView, sSPoranzoTimbratura, sEPoranzoTimbratura, _
                                                sSERPoranzoTimbratura, sESRPoranzoTimbratura)

                            If sSPoranzoTimbratura <> "" AndAlso sEPoranzoTimbratura <> "" Then

                                iPPTimbraturaInMinuti = ConvertiOreToMinuti(sEPoranzoTimbratura) - ConvertiOreToMinuti(sSPoranzoTimbratura)

                            Else

                                ' With no such pair and a night shift reported by EffettuaNotte,
                                ' the threshold grows by that shift's scheduled length. The length
                                ' is read from the columns named by sTurno with "_Entrata" and
                                ' "_Uscita".
                                If EffettuaNotte(dvD_SchemaLavoro, sTurno) = True Then

                                    iPPSchedulatoInMinuti = ConvertiOreToMinuti(CalcolaTotaleOre(dvD_SchemaLavoro.Item(0).Item(sTurno & "_Entrata"), dvD_SchemaLavoro.Item(0).Item(sTurno & "_Uscita"), 0, 0))
                                    iPPTogliDopo += iPPSchedulatoInMinuti

                                End If

                                iPPTimbraturaInMinuti = ConvertiOreToMinuti(sTotOreServizio)

                            End If

                            ' Minutes beyond the threshold are deducted, capped at PP_Totale. For
                            ' example, 420 worked against a threshold of 360 with PP_Totale 30
                            ' gives 60, which is capped to 30. 380 worked gives 20, and 350 gives
                            ' 0.
                            iDifferenza = iPPTimbraturaInMinuti - iPPTogliDopo

                            If iDifferenza > 0 Then

                                iDifferenza = IIf(iDifferenza <= iPPCalcolatoInMinuti, iDifferenza, iPPCalcolatoInMinuti)

                            Else

                                iDifferenza = 0

                            End If

                        ElseIf iPPMinima > 0 Then

                            ' In this mode the minimum-break rule needs at least three punch rows
                            ' in D_Timbratura. Fewer rows give 0.
                            If dsD_Timbratura.D_Timbratura.Rows.Count >= 3 Then

                                DetTimbratureValide(dsD_Timbratura.D_Timbratura.DefaultView, sSPoranzoTimbratura, sEPoranzoTimbratura, _
                                                    sSERPoranzoTimbratura, sESRPoranzoTimbratura)

                                If sEPoranzoTimbratura <> "" AndAlso sSERPoranzoTimbratura <> "" Then

                                    ' The break is the gap from sEPoranzoTimbratura to
                                    ' sSERPoranzoTimbratura, and the deduction is how far that gap
                                    ' falls short of PP_Minima. For example, a 30-minute gap
                                    ' against a 45-minute minimum deducts 15, while a 50-minute
                                    ' gap deducts 0. If either punch is empty, iDifferenza keeps
                                    ' its initial 0.
                                    iDifferenza = ConvertiOreToMinuti(sSERPoranzoTimbratura) - ConvertiOreToMinuti(sEPoranzoTimbratura)

                                    If iDifferenza < iPPMinima Then

                                        iDifferenza = iPPMinima - iDifferenza

                                    Else

                                        iDifferenza = 0

                                    End If

                                End If

                            Else

                                iDifferenza = 0

                            End If

                        End If

                    Else
                        'Prendo le Pause Pranzo valutando le timbrature

                        If iPPTogliDopo > 0 AndAlso DetNumTimbratureValide(dsD_Timbratura) <= 3 Then

                            ' When punches are evaluated, the threshold rule applies only if
                            ' DetNumTimbratureValide counts at most three valid punches. With more
                            ' punches and a positive PP_Minima, control moves to the minimum-break
                            ' rule, which here needs more than three rows.
                            DetTimbratureValide(dsD_Timbratura.D_Timbratura.DefaultView, sSPoranzoTimbratura, sEPoranzoTimbratura, _
                                                                sSERPoranzoTimbratura, sESRPoranzoTimbratura)

                            If sSPoranzoTimbratura <> "" AndAlso sEPoranzoTimbratura <> "" Then

                                iPPTimbraturaInMinuti = ConvertiOreToMinuti(sEPoranzoTimbratura) - ConvertiOreToMinuti(sSPoranzoTimbratura)

                            Else

                                If EffettuaNotte(dvD_SchemaLavoro, sTurno) = True Then

                                    iPPSchedulatoInMinuti = ConvertiOreToMinuti(CalcolaTotaleOre(dvD_SchemaLavoro.Item(0).Item(sTurno & "_Entrata"), dvD_SchemaLavoro.Item(0).Item(sTurno & "_Uscita"), 0, 0))
                                    iPPTogliDopo += iPPSchedulatoInMinuti

                                End If

                                iPPTimbraturaInMinuti = ConvertiOreToMinuti(sTotOreServizio)

                            End If

                            iDifferenza = iPPTimbraturaInMinuti - iPPTogliDopo

                            If iDifferenza > 0 Then

                                iDifferenza = IIf(iDifferenza <= iPPCalcolatoInMinuti, iDifferenza, iPPCalcolatoInMinuti)

                            Else

                                iDifferenza = 0

                            End If

                        ElseIf iPPMinima > 0 AndAlso dsD_Timbratura.D_Timbratura.Rows.Count > 3 Then

                            DetTimbratureValide(dsD_Timbratura.D_Timbratura.DefaultView, sSPoranzoTimbratura, sEPoranzoTimbratura, _
                                                                    sSERPoranzoTimbratura, sESRPoranzoTimbratura)
                            'Uscita da lavoro e rientro dopo pranzo sono uguali

                            If sEPoranzoTimbratura <> "" AndAlso sSERPoranzoTimbratura <> "" Then

                                ' This uses the same shortfall as the non-evaluating branch. For
                                ' example, a 40-minute gap against a 60-minute minimum deducts 20.
                                iDifferenza = ConvertiOreToMinuti(sSERPoranzoTimbratura) - ConvertiOreToMinuti(sEPoranzoTimbratura)

                                If iDifferenza < iPPMinima Then

                                    iDifferenza = iPPMinima - iDifferenza

                                Else

                                    iDifferenza = 0

                                End If


                            Else

                                ' A missing punch on either side of the break sets the deduction
                                ' to 0.
                                iDifferenza = 0

                            End If

                        End If


                    End If

                Else

                    iDifferenza = 0

                End If

                ' Every path leaves iDifferenza at zero or above, so the listed schemes always
                ' return a non-empty hours string.
                Return ConvertiMinutiToOre(iDifferenza, True)

            Case Else

                Return ""

        End Select


    End Function

    ''' <summary>
    ''' Applies the same lunch-break rules as DetPausaPranzo to a DataView of punches. Punches are
    ''' counted with dvD_Timbratura.Count and DetNumTimbratureValideDV, so the view's RowFilter
    ''' decides which punches count. Only the "NOPP" note and a scheme outside the list return "".
    ''' Sundays and holidays are processed like any other day.
    ''' </summary>
    Public Function DetPausaPranzoDV(ByVal dvD_SchemaLavoro As DataView, ByVal dvD_Timbratura As DataView, ByVal dDataCorrente As Date, ByVal sTotOreServizio As String, ByVal sNoteSintetiche As String) As String

        Dim iPPMinima As Integer
        Dim iPPTogliDopo As Integer

        Dim iPPCalcolatoInMinuti As Integer
        Dim iDifferenza As Integer

        Dim sSPoranzoTimbratura As String
        Dim sEPoranzoTimbratura As String
        Dim iPPSchedulatoInMinuti As Integer
        Dim iPPTimbraturaInMinuti As Integer
        Dim sSERPoranzoTimbratura As String
        Dim sESRPoranzoTimbratura As String

        Dim sTurno As String

        If sNoteSintetiche.IndexOf("NOPP") <> -1 Then

            'Sono in Ferma lavoro
            Return ""

        End If

        Select Case dvD_SchemaLavoro.Item(0).Item("IDConteggio") 'Il Conteggio è costante fra tutta la settimana

            Case ModVarGlobaliApp.Conteggio.Turno1_RipDF, ModVarGlobaliApp.Conteggio.Turno1_RipSDF, _
                 ModVarGlobaliApp.Conteggio.Turno1_RipDF_2RP, ModVarGlobaliApp.Conteggio.Turno1_RipSDF_2RP, ModVarGlobaliApp.Conteggio.Turno1_RipSDF_4RP, _
                 ModVarGlobaliApp.Conteggio.Turno1_RipVariabile, ModVarGlobaliApp.Conteggio.Turno2_RipDF, _
                 ModVarGlobaliApp.Conteggio.Turno2_RipDF_NTurno, ModVarGlobaliApp.Conteggio.Turno2_RipSDF, _
                 ModVarGlobaliApp.Conteggio.Turno2_RipVariabile, ModVarGlobaliApp.Conteggio.Docente, ModVarGlobaliApp.Conteggio.Specializzando

                'La Gestione delle Pause è la stessa per le Studentesse e per gli Specializzandi
                iPPCalcolatoInMinuti = ConvertiOreToMinuti(dvD_SchemaLavoro.Item(0).Item("PP_Totale"))

                If iPPCalcolatoInMinuti <> 0 Then

                    'Recupero la PPMin
                    iPPMinima = ConvertiOreToMinuti(dvD_SchemaLavoro.Item(0).Item("PP_Minima"))

                    'Recupero la PPTogliDopo
                    iPPTogliDopo = ConvertiOreToMinuti(dvD_SchemaLavoro.Item(0).Item("PP_TogliDopo"))

                    If ModVarGlobali.sPreferenzeUtente_GestionePausaPranzo = "No" Then
                        'Prendo le Pause Pranzo senza valutare le timbrature

                        If iPPTogliDopo > 0 Then

                            DetTimbratureValide(dvD_Timbratura, sSPoranzoTimbratura, sEPoranzoTimbratura, _
                                                sSERPoranzoTimbratura, sESRPoranzoTimbratura)

                            If sSPoranzoTimbratura <> "" AndAlso sEPoranzoTimbratura <> "" Then

                                iPPTimbraturaInMinuti = ConvertiOreToMinuti(sEPoranzoTimbratura) - ConvertiOreToMinuti(sSPoranzoTimbratura)

                            Else

                                If EffettuaNotte(dvD_SchemaLavoro, sTurno) = True Then

                                    iPPSchedulatoInMinuti = ConvertiOreToMinuti(CalcolaTotaleOre(dvD_SchemaLavoro.Item(0).Item(sTurno & "_Entrata"), dvD_SchemaLavoro.Item(0).Item(sTurno & "_Uscita"), 0, 0))
                                    iPPTogliDopo += iPPSchedulatoInMinuti

                                End If

                                iPPTimbraturaInMinuti = ConvertiOreToMinuti(sTotOreServizio)

                            End If

                            iDifferenza = iPPTimbraturaInMinuti - iPPTogliDopo

                            If iDifferenza > 0 Then

                                iDifferenza = IIf(iDifferenza <= iPPCalcolatoInMinuti, iDifferenza, iPPCalcolatoInMinuti)

                            Else

                                iDifferenza = 0

                            End If

                        ElseIf iPPMinima > 0 Then

                            ' Count is the number of rows visible through the view, not the
                            ' table's total.
                            If dvD_Timbratura.Count >= 3 Then

                                DetTimbratureValide(dvD_Timbratura, sSPoranzoTimbratura, sEPoranzoTimbratura, _
                                                    sSERPoranzoTimbratura, sESRPoranzoTimbratura)

                                If sEPoranzoTimbratura <> "" AndAlso sSERPoranzoTimbratura <> "" Then

                                    iDifferenza = ConvertiOreToMinuti(sSERPoranzoTimbratura) - ConvertiOreToMinuti(sEPoranzoTimbratura)

                                    If iDifferenza < iPPMinima Then

                                        iDifferenza = iPPMinima - iDifferenza

                                    Else

                                        iDifferenza = 0

                                    End If

                                End If

                            Else

                                iDifferenza = 0

                            End If

                        End If

                    Else
                        'Prendo le Pause Pranzo valutando le timbrature

                        If iPPTogliDopo > 0 AndAlso DetNumTimbratureValideDV(dvD_Timbratura) <= 3 Then

                            DetTimbratureValide(dvD_Timbratura, sSPoranzoTimbratura, sEPoranzoTimbratura, _
                                                                sSERPoranzoTimbratura, sESRPoranzoTimbratura)

                            If sSPoranzoTimbratura <> "" AndAlso sEPoranzoTimbratura <> "" Then

                                iPPTimbraturaInMinuti = ConvertiOreToMinuti(sEPoranzoTimbratura) - ConvertiOreToMinuti(sSPoranzoTimbratura)

                            Else

                                If EffettuaNotte(dvD_SchemaLavoro, sTurno) = True Then

                                    ' For example, take PP_TogliDopo of 360, a night shift
                                    ' scheduled over 480 minutes and sTotOreServizio of 870. The
                                    ' threshold becomes 840, and 30 minutes are deducted when
                                    ' PP_Totale is at least 30.
                                    iPPSchedulatoInMinuti = ConvertiOreToMinuti(CalcolaTotaleOre(dvD_SchemaLavoro.Item(0).Item(sTurno & "_Entrata"), dvD_SchemaLavoro.Item(0).Item(sTurno & "_Uscita"), 0, 0))
                                    iPPTogliDopo += iPPSchedulatoInMinuti

                                End If

                                iPPTimbraturaInMinuti = ConvertiOreToMinuti(sTotOreServizio)

                            End If

                            iDifferenza = iPPTimbraturaInMinuti - iPPTogliDopo

                            If iDifferenza > 0 Then

                                iDifferenza = IIf(iDifferenza <= iPPCalcolatoInMinuti, iDifferenza, iPPCalcolatoInMinuti)

                            Else

                                iDifferenza = 0

                            End If

                        ElseIf iPPMinima > 0 AndAlso dvD_Timbratura.Count > 3 Then

                            DetTimbratureValide(dvD_Timbratura, sSPoranzoTimbratura, sEPoranzoTimbratura, _
                                                                    sSERPoranzoTimbratura, sESRPoranzoTimbratura)
                            'Uscita da lavoro e rientro dopo pranzo sono uguali

                            If sEPoranzoTimbratura <> "" AndAlso sSERPoranzoTimbratura <> "" Then

                                iDifferenza = ConvertiOreToMinuti(sSERPoranzoTimbratura) - ConvertiOreToMinuti(sEPoranzoTimbratura)

                                If iDifferenza < iPPMinima Then

                                    iDifferenza = iPPMinima - iDifferenza

                                Else

                                    iDifferenza = 0

                                End If


                            End If

                        End If

                    End If

                Else

                    ' A PP_Totale of zero returns the zero-minute string here too.
                    iDifferenza = 0

                End If

                Return ConvertiMinutiToOre(iDifferenza, True)

            Case Else

                Return ""

        End Select


    End Function

End Module
