' Checks and corrects one employee's clock-in/clock-out punches for a month, using the last day of
' the previous month and the first day of the next month as context. A first pass walks the
' current month's punches in order, comparing each with the one before it. Same-direction pairs
' are flipped or ignored, and forgotten punches are reported into a shared error list. A second
' pass looks for entry/exit pairs that cross midnight on night or on-call schedules. It either
' moves the exit back to the entry's day or splits it into an exit and an entry at a time returned
' by IsUscitaNottePost. New rows from both checks are staged in a separate table and appended to
' the month's table at the very end.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Compona.Editors
Imports System.Math
Imports DbInfo = OverTime.NET.DBService.DbInfo

Partial Module ModFunzioniUtili

#Region "Timbratura"

#Region "Correzione di timbrature"

    ''' <summary>
    ''' Edits rows of dsD_TimbratureMC and dsD_TimbraturePrimoGiornoMS in place and appends one
    ''' five-string array per finding to aErrori: date, time, original direction, message, outcome
    ''' ("Corretto", "Ignorata" or empty). Rows are read by index, so the caller's date/time
    ''' ordering drives every comparison.
    ''' </summary>
    Public Sub CorreggiTimbrature(ByVal dsD_SchemaLavoro As OverTime.NET.dsD_SchemaLavoro, _
                                  ByVal dsD_FiltraggioOrario As OverTime.NET.dsD_FiltraggioOrario, _
                                  ByVal dsD_TimbratureUltimoGiornoMP As OverTime.NET.dsD_Timbratura, _
                                  ByRef dsD_TimbratureMC As OverTime.NET.dsD_Timbratura, _
                                  ByRef dsD_TimbraturePrimoGiornoMS As OverTime.NET.dsD_Timbratura, _
                                  ByRef aErrori As ArrayList)
        Dim dtD_Timbrature_MC As dsD_Timbratura.D_TimbraturaDataTable
        Dim dtD_Timbrature_MP As dsD_Timbratura.D_TimbraturaDataTable
        Dim dtD_Timbrature_MS As dsD_Timbratura.D_TimbraturaDataTable
        ' Staging table for punches created by the midnight checks; its rows are copied into
        ' dtD_Timbrature_MC only after both passes, so neither loop visits rows it created.
        Dim dtD_Timbrature_TC_Insert As dsD_Timbratura.D_TimbraturaDataTable
        Dim oD_TimbraturaNew As DataRow
        Dim dvOrari As DataView
        Dim dvOrariReper As DataView
        Dim dDataPrecMC As DateTime
        Dim sVersoPrecMC As String
        ' Index of the last previous-month row not marked "I", whatever its direction; stays -1
        ' when every row is ignored or the table is empty.
        Dim nIndUltEntrata As Integer
        Dim nOrarioPrecMC As Integer
        ' Absolute gap in minutes between two same-day punches of the same direction.
        Dim nOrarioMCia As Integer
        Dim nOrarioLimite As Integer
        ' Assigned nowhere in the shown code except as the argument handed to IsUscitaNottePost,
        ' whose value is then used as the split time.
        Dim sPD As String

        dtD_Timbrature_MP = dsD_TimbratureUltimoGiornoMP.D_Timbratura
        dtD_Timbrature_MC = dsD_TimbratureMC.D_Timbratura
        dtD_Timbrature_MS = dsD_TimbraturePrimoGiornoMS.D_Timbratura
        dtD_Timbrature_TC_Insert = New dsD_Timbratura.D_TimbraturaDataTable

        'Se ci sono timbrature manuali
        If dtD_Timbrature_MC.Rows.Count > 0 Then
            'Memorizzo l'indice dell'ultima timbratura valida del mese precedente.
            'Serve per controllare se ho fatto la notte nel primo giorno del mese selezionato.
            Dim i As Integer
            ' Position of the current punch within its day: 1 for the first punch of a date, 2 for
            ' the second, and so on.
            Dim nCount As Integer
            nIndUltEntrata = -1
            ' Scans every row and keeps the last match, so the result is the final valid punch of
            ' the previous month's last day.
            For i = 0 To dtD_Timbrature_MP.Rows.Count - 1
                If dtD_Timbrature_MP.Rows(i).Item("Inserimento") <> "I" Then
                    nIndUltEntrata = i
                End If
            Next

            ' First pass: each row is compared with the previous row's date and direction
            ' (dDataPrecMC, sVersoPrecMC), which are updated at the bottom of the loop.
            For i = 0 To dtD_Timbrature_MC.Rows.Count - 1

                'carica il dataview delle timbrature effettivamente da gestire
                'Ho incluso nel where la data della timbratura perché bisogna caricare gli orari filtrati
                'validi per la data corrente, non di quella selezionata dalla maschera
                CaricaDataViewSchemaLavoro(dsD_SchemaLavoro, dsD_FiltraggioOrario, CDate(dtD_Timbrature_MC.Rows(i).Item("Data")), dvOrari, dvOrariReper)

                'Conta le timbrature giornaliere dalla seconda in su
                If dDataPrecMC = dtD_Timbrature_MC.Rows(i).Item("Data") OrElse i = 0 Then
                    ' At i = 0 dDataPrecMC still holds the Date default, so only the OrElse i = 0
                    ' test starts the count at 1. Example: three punches on the 3rd and one on the
                    ' 4th give counts 1, 2, 3, 1.
                    nCount += 1
                Else
                    nCount = 1
                End If

                'Prendo in esame la prima timbratura manuale del mese
                If i = 0 Then
                    'Se nell'ultimo giorno del mese precedente esiste almeno una timbratura automatica
                    If dtD_Timbrature_MP.Rows.Count > 0 Then
                        ' The first punch is checked against the previous month only when the last
                        ' valid previous punch is exactly one day earlier; otherwise the first row
                        ' gets no check.
                        If nIndUltEntrata >= 0 AndAlso DateDiff(DateInterval.Day, CDate(dtD_Timbrature_MP.Rows(nIndUltEntrata).Item("Data")), CDate(dtD_Timbrature_MC.Rows(i).Item("Data"))) = 1 Then
                            'Se ultima automatica = uscita e prima manuale = uscita
                            If dtD_Timbrature_MP.Rows(nIndUltEntrata).Item("Verso") = "U" AndAlso dtD_Timbrature_MC.Rows(i).Item("Verso") = "U" Then
                                ' Two exits in a row across the month boundary: the new month's
                                ' first exit is read as the entry that was meant.
                                dtD_Timbrature_MC.Rows(i).Item("Verso") = "E"
                                aErrori.Add(New String() {CStr(dtD_Timbrature_MC.Rows(i).Item("Data")), CStr(dtD_Timbrature_MC.Rows(i).Item("Orario")), "U", "Uscita trasformata in Entrata", "Corretto"})

                                'Se ultima automatica = entrata e prima manuale = entrata
                            ElseIf dtD_Timbrature_MP.Rows(nIndUltEntrata).Item("Verso") = "E" AndAlso dtD_Timbrature_MC.Rows(i).Item("Verso") = "E" Then
                                ' Entry followed by entry with no night or on-call schedule: the
                                ' missing exit is reported on the previous month's date and the
                                ' row is left unchanged.
                                If EffettuaNotte(dvOrari) = False AndAlso EffettuaReperibilita(dvOrari, CDate(dtD_Timbrature_MC.Rows(i).Item("Data"))) = False Then
                                    aErrori.Add(New String() {CStr(dtD_Timbrature_MP.Rows(nIndUltEntrata).Item("Data")), "", "", "Timbratura di uscita dimenticata", ""})
                                Else
                                    ' With a night or on-call schedule, the second entry is taken
                                    ' as the exit that closes the overnight shift.
                                    dtD_Timbrature_MC.Rows(i).Item("Verso") = "U"
                                    aErrori.Add(New String() {CStr(dtD_Timbrature_MC.Rows(i).Item("Data")), CStr(dtD_Timbrature_MC.Rows(i).Item("Orario")), "E", "Entrata trasformata in Uscita", "Corretto"})
                                End If

                                'Se ultima automatica = entrata e prima manuale = uscita
                            ElseIf dtD_Timbrature_MP.Rows(nIndUltEntrata).Item("Verso") = "E" AndAlso dtD_Timbrature_MC.Rows(i).Item("Verso") = "U" Then
                                ' Entry then exit with no night or on-call: the previous exit was
                                ' forgotten and this exit becomes the day's entry. With night or
                                ' on-call nothing changes here; the second pass may move or split
                                ' this exit. "And" evaluates both calls.
                                If EffettuaNotte(dvOrari) = False And EffettuaReperibilita(dvOrari, CDate(dtD_Timbrature_MC.Rows(i).Item("Data"))) = False Then
                                    dtD_Timbrature_MC.Rows(i).Item("Verso") = "E"
                                    aErrori.Add(New String() {CStr(dtD_Timbrature_MP.Rows(nIndUltEntrata).Item("Data")), "", "", "Timbratura di uscita dimenticata", ""})
                                    aErrori.Add(New String() {CStr(dtD_Timbrature_MC.Rows(i).Item("Data")), CStr(dtD_Timbrature_MC.Rows(i).Item("Orario")), "U", "Uscita trasformata in Entrata", "Corretto"})
                                End If
                            End If
                        End If
                    End If

                Else

                    'Se la precedente era un'entrata
                    If sVersoPrecMC = "E" Then

                        'Se l'attuale è un'entrata
                        If dtD_Timbrature_MC.Rows(i).Item("Verso") = "E" Then

                            'Se l'attuale è riferita allo stesso giorno della precedente
                            If dtD_Timbrature_MC.Rows(i).Item("Data") = dDataPrecMC Then

                                ' The duplicate test runs only when neither this row nor the
                                ' previous one is already ignored; Rows(i - 1) is the row whose
                                ' direction set sVersoPrecMC.
                                If dtD_Timbrature_MC.Rows(i).Item("Inserimento") <> "I" AndAlso dtD_Timbrature_MC.Rows(i - 1).Item("Inserimento") <> "I" Then
                                    nOrarioMCia = ConvertiOreToMinuti(CStr(dtD_Timbrature_MC.Rows(i).Item("Orario"))) - ConvertiOreToMinuti(CStr(dtD_Timbrature_MC.Rows(i - 1).Item("Orario")))
                                    ' Taking the absolute value makes the order of the two times
                                    ' irrelevant, so the following test reduces to a gap of at
                                    ' most 15 minutes.
                                    nOrarioMCia = IIf(nOrarioMCia < 0, -nOrarioMCia, nOrarioMCia)

                                    ' Example: entries at 08:00 and 08:10 give 10 minutes, so the
                                    ' second is marked "I" and ignored. Entries at 08:00 and 13:00
                                    ' give 300 minutes, so the second becomes an exit.
                                    If nOrarioMCia >= 0 AndAlso nOrarioMCia <= 15 Then
                                        dtD_Timbrature_MC.Rows(i).Item("Inserimento") = "I"
                                        aErrori.Add(New String() {CStr(dtD_Timbrature_MC.Rows(i).Item("Data")), CStr(dtD_Timbrature_MC.Rows(i).Item("Orario")), "E", "Doppia entrata", "Ignorata"})
                                    Else
                                        ' Two same-day entries more than 15 minutes apart are read
                                        ' as an entry and a mistyped exit.
                                        dtD_Timbrature_MC.Rows(i).Item("Verso") = "U"
                                        aErrori.Add(New String() {CStr(dtD_Timbrature_MC.Rows(i).Item("Data")), CStr(dtD_Timbrature_MC.Rows(i).Item("Orario")), "E", "Entrata trasformata in Uscita", "Corretto"})
                                    End If
                                End If
                            Else
                                'Se l'attuale cade un giorno successivo (e non più in là) della precedente

                                If DateDiff(DateInterval.Day, dDataPrecMC, CDate(dtD_Timbrature_MC.Rows(i).Item("Data"))) = 1 Then
                                    '////////// controllo notte post e brek post
                                    If EffettuaNotte(dvOrari) = False AndAlso EffettuaReperibilita(dvOrari, CDate(dtD_Timbrature_MC.Rows(i).Item("Data"))) = False Then
                                        ' Without night or on-call, an entry on the next day means
                                        ' the previous day's exit is missing; it is reported on
                                        ' the previous date.
                                        aErrori.Add(New String() {CStr(dDataPrecMC), "", "", "Timbratura di uscita dimenticata", ""})
                                    Else
                                        ' With night or on-call the second entry may be an
                                        ' unrecorded night exit; it is only flagged, not changed.
                                        aErrori.Add(New String() {CStr(dtD_Timbrature_MC.Rows(i).Item("Data")), CStr(dtD_Timbrature_MC.Rows(i).Item("Orario")), "E", "Probabile uscita della notte non corretta", ""})
                                    End If

                                Else
                                    'Se l'attuale cade più di un giorno successivo alla precedente
                                    aErrori.Add(New String() {CStr(dDataPrecMC), "", "", "Timbratura di uscita dimenticata", ""})
                                End If

                            End If

                            'Se l'attuale è un'uscita
                        ElseIf dtD_Timbrature_MC.Rows(i).Item("Verso") = "U" Then

                            'Se la data dell'attuale timbratura cade un giorno più là della precedente
                            If DateDiff(DateInterval.Day, dDataPrecMC, CDate(dtD_Timbrature_MC.Rows(i).Item("Data"))) = 1 Then

                                'Controllo notte post e brek post
                                If EffettuaNotte(dvOrari) = False And EffettuaReperibilita(dvOrari, CDate(dtD_Timbrature_MC.Rows(i).Item("Data"))) = False Then
                                    ' Entry on one day, exit on the next, with no night or
                                    ' on-call: the earlier day's exit is reported missing. The
                                    ' exit is then judged only if it is the first punch of its
                                    ' day.
                                    aErrori.Add(New String() {CStr(dDataPrecMC), "", "", "Timbratura di uscita dimenticata", ""})
                                    If nCount = 1 Then
                                        ' 720 minutes is 12:00. Example: an exit at 08:30 (510)
                                        ' becomes the day's entry; one at 14:00 (840) stays an
                                        ' exit and a missing entry is reported.
                                        If ConvertiOreToMinuti(dtD_Timbrature_MC.Rows(i).Item("Orario")) <= 720 Then
                                            dtD_Timbrature_MC.Rows(i).Item("Verso") = "E"
                                            aErrori.Add(New String() {CStr(dtD_Timbrature_MC.Rows(i).Item("Data")), CStr(dtD_Timbrature_MC.Rows(i).Item("Orario")), "U", "Uscita trasformata in Entrata", "Corretto"})
                                        Else
                                            aErrori.Add(New String() {CStr(dtD_Timbrature_MC.Rows(i).Item("Data")), "", "", "Timbratura di entrata dimenticata", ""})
                                        End If
                                    End If
                                End If
                                'Se la data dell'attuale timbratura cade più di un giorno là della precedente
                            ElseIf DateDiff(DateInterval.Day, dDataPrecMC, CDate(dtD_Timbrature_MC.Rows(i).Item("Data"))) > 1 Then
                                ' A gap of two or more days reports both the missing exit on the
                                ' earlier date and the missing entry on the later one.
                                aErrori.Add(New String() {CStr(dDataPrecMC), "", "", "Timbratura di uscita dimenticata", ""})
                                aErrori.Add(New String() {CStr(dtD_Timbrature_MC.Rows(i).Item("Data")), "", "", "Timbratura di entrata dimenticata", ""})
                            End If

                        End If

                        'Se la precedente era un'uscita
                    ElseIf sVersoPrecMC = "U" Then

                        'Se l'attuale è un'uscita
                        If dtD_Timbrature_MC.Rows(i).Item("Verso") = "U" Then

                            'Se l'attuale è riferita allo stesso giorno della precedente
                            If dtD_Timbrature_MC.Rows(i).Item("Data") = dDataPrecMC Then
                                ' Same 15-minute duplicate rule as for entries, applied to two
                                ' same-day exits.
                                If dtD_Timbrature_MC.Rows(i).Item("Inserimento") <> "I" AndAlso dtD_Timbrature_MC.Rows(i - 1).Item("Inserimento") <> "I" Then
                                    nOrarioMCia = ConvertiOreToMinuti(CStr(dtD_Timbrature_MC.Rows(i).Item("Orario"))) - ConvertiOreToMinuti(CStr(dtD_Timbrature_MC.Rows(i - 1).Item("Orario")))
                                    nOrarioMCia = IIf(nOrarioMCia < 0, -nOrarioMCia, nOrarioMCia)

                                    If nOrarioMCia >= 0 AndAlso nOrarioMCia <= 15 Then
                                        dtD_Timbrature_MC.Rows(i).Item("Inserimento") = "I"
                                        aErrori.Add(New String() {CStr(dtD_Timbrature_MC.Rows(i).Item("Data")), CStr(dtD_Timbrature_MC.Rows(i).Item("Orario")), "U", "Doppia uscita", "Ignorata"})
                                    Else
                                        ' Two same-day exits more than 15 minutes apart: the
                                        ' second is read as the next entry.
                                        dtD_Timbrature_MC.Rows(i).Item("Verso") = "E"
                                        aErrori.Add(New String() {CStr(dtD_Timbrature_MC.Rows(i).Item("Data")), CStr(dtD_Timbrature_MC.Rows(i).Item("Orario")), "U", "Uscita trasformata in Entrata", "Corretto"})
                                    End If
                                End If
                            Else
                                'Se l'attuale cade un giorno successivo (e non più in là) della precedente
                                If DateDiff(DateInterval.Day, dDataPrecMC, CDate(dtD_Timbrature_MC.Rows(i).Item("Data"))) = 1 Then
                                    'Controllo notte post e brek post

                                    If EffettuaNotte(dvOrari) = False And EffettuaReperibilita(dvOrari, CDate(dtD_Timbrature_MC.Rows(i).Item("Data"))) = False Then
                                        ' Only the first punch of the day can be turned into an
                                        ' entry. Turno3 and Turno3_Rotazione6gg schedules allow up
                                        ' to 1380 minutes (23:00), others 720 (12:00). Example: an
                                        ' exit at 22:30 (1350) becomes an entry on a Turno3
                                        ' schedule but is reported as a missing entry otherwise.
                                        If nCount = 1 Then
                                            If dvOrari(0).Item("IDConteggio") = ModVarGlobaliApp.Conteggio.Turno3 OrElse dvOrari(0).Item("IDConteggio") = ModVarGlobaliApp.Conteggio.Turno3_Rotazione6gg Then
                                                nOrarioLimite = 1380
                                            Else
                                                nOrarioLimite = 720
                                            End If
                                            If ConvertiOreToMinuti(dtD_Timbrature_MC.Rows(i).Item("Orario")) <= nOrarioLimite Then
                                                dtD_Timbrature_MC.Rows(i).Item("Verso") = "E"
                                                aErrori.Add(New String() {CStr(dtD_Timbrature_MC.Rows(i).Item("Data")), CStr(dtD_Timbrature_MC.Rows(i).Item("Orario")), "U", "Uscita trasformata in Entrata", "Corretto"})
                                            Else
                                                aErrori.Add(New String() {CStr(dtD_Timbrature_MC.Rows(i).Item("Data")), "", "", "Timbratura di entrata dimenticata", ""})
                                            End If
                                        Else
                                            ' An exit after an exit that is not the day's first
                                            ' punch cannot be the entry, so the entry is reported
                                            ' missing.
                                            aErrori.Add(New String() {CStr(dtD_Timbrature_MC.Rows(i).Item("Data")), "", "", "Timbratura di entrata dimenticata", ""})
                                        End If
                                    Else
                                        ' With night or on-call, an exit following the previous
                                        ' day's exit still lacks its entry and is only reported.
                                        aErrori.Add(New String() {CStr(dtD_Timbrature_MC.Rows(i).Item("Data")), "", "", "Timbratura di entrata dimenticata", ""})
                                    End If

                                ElseIf DateDiff(DateInterval.Day, dDataPrecMC, CDate(dtD_Timbrature_MC.Rows(i).Item("Data"))) > 1 Then
                                    'Se l'attuale cade più di un giorno successivo alla precedente
                                    aErrori.Add(New String() {CStr(dtD_Timbrature_MC.Rows(i).Item("Data")), "", "", "Timbratura di entrata dimenticata", ""})

                                End If
                            End If
                        End If
                    End If

                End If

                ' State is taken after any correction above, so the next row is compared with the
                ' corrected direction; rows just marked "I" still update it.
                dDataPrecMC = CDate(dtD_Timbrature_MC.Rows(i).Item("Data"))
                sVersoPrecMC = dtD_Timbrature_MC.Rows(i).Item("Verso")

            Next

            'Controlla se ho entrato e dimenticato l'uscita nell'ultimo giorno del mese

            If dtD_Timbrature_MC.Rows.Count > 0 AndAlso DateDiff(DateInterval.Day, CDate(dtD_Timbrature_MC.Rows(i - 1).Item("Data")), UltimoGiornoMese(CDate(dtD_Timbrature_MC.Rows(i - 1).Item("Data")))) > 0 AndAlso dtD_Timbrature_MC.Rows(i - 1).Item("Verso") = "E" Then
                ' After the For loop i equals Rows.Count, so i - 1 is the last row. The
                ' missing-exit report applies only when that last entry falls before the last day
                ' of its month; a last-day entry is handled by the next-month check below.
                aErrori.Add(New String() {CStr(dtD_Timbrature_MC.Rows(i - 1).Item("Data")), "", "", "Timbratura di uscita dimenticata", ""})
            End If

            ' Matches an overnight pair across the month boundary. The last entry is on the day
            ' before the next month's first exit, and the entry time is later than the exit time.
            ' Example: entry 22:00 (1320) and exit 06:00 (360) the next day.
            If dtD_Timbrature_MS.Rows.Count > 0 AndAlso DateDiff(DateInterval.Day, CDate(dtD_Timbrature_MC.Rows(dtD_Timbrature_MC.Rows.Count - 1).Item("Data")), CDate(dtD_Timbrature_MS.Rows(0).Item("Data"))) = 1 _
                                      AndAlso dtD_Timbrature_MC.Rows(dtD_Timbrature_MC.Rows.Count - 1).Item("Verso") = "E" _
                                      AndAlso dtD_Timbrature_MS.Rows(0).Item("Verso") = "U" _
                                      AndAlso ConvertiOreToMinuti(dtD_Timbrature_MC.Rows(dtD_Timbrature_MC.Rows.Count - 1).Item("Orario")) > ConvertiOreToMinuti(dtD_Timbrature_MS.Rows(0).Item("Orario")) Then
                ' dvOrari still holds the schedule loaded for the last row in the loop. Without
                ' night or on-call nothing is done; otherwise the pair is split or the exit moved.
                If EffettuaNotte(dvOrari) = False AndAlso EffettuaReperibilita(dvOrari, CDate(dtD_Timbrature_MS.Rows(0).Item("Data"))) = False Then
                ElseIf IsUscitaNottePost(dvOrari, CDate(dtD_Timbrature_MS.Rows(0).Item("Data")), CStr(dtD_Timbrature_MS.Rows(0).Item("Orario")), sPD) Then
                    'Creo la timbratura di uscita nell'ultimo girono del mese sselezionato
                    oD_TimbraturaNew = dtD_Timbrature_TC_Insert.NewRow()
                    ' The split's closing exit is dated on the last day of the month at the sPD
                    ' time and counts on its own day (TimbraturaDiOggi = 1).
                    oD_TimbraturaNew.Item("IDDipendente") = dtD_Timbrature_MC.Rows(dtD_Timbrature_MC.Rows.Count - 1).Item("IDDipendente")
                    oD_TimbraturaNew.Item("DataInserimento") = Today
                    oD_TimbraturaNew.Item("Data") = dtD_Timbrature_MC.Rows(dtD_Timbrature_MC.Rows.Count - 1).Item("Data")
                    oD_TimbraturaNew.Item("Orario") = sPD
                    oD_TimbraturaNew.Item("OrarioFiltrato") = sPD
                    oD_TimbraturaNew.Item("Verso") = "U"
                    oD_TimbraturaNew.Item("IDCausale") = 0
                    oD_TimbraturaNew.Item("IDTerminale") = ""
                    oD_TimbraturaNew.Item("TimbraturaDiOggi") = 1
                    dtD_Timbrature_TC_Insert.Rows.Add(oD_TimbraturaNew)

                    ' The matching entry on the next month's first day starts the remaining part
                    ' of the shift at the same sPD time.
                    oD_TimbraturaNew = dtD_Timbrature_TC_Insert.NewRow()
                    oD_TimbraturaNew.Item("IDDipendente") = dtD_Timbrature_MC.Rows(dtD_Timbrature_MC.Rows.Count - 1).Item("IDDipendente")
                    oD_TimbraturaNew.Item("DataInserimento") = Today
                    oD_TimbraturaNew.Item("Data") = dtD_Timbrature_MS.Rows(0).Item("Data")
                    oD_TimbraturaNew.Item("Orario") = sPD
                    oD_TimbraturaNew.Item("OrarioFiltrato") = sPD
                    oD_TimbraturaNew.Item("Verso") = "E"
                    oD_TimbraturaNew.Item("IDCausale") = 0
                    oD_TimbraturaNew.Item("IDTerminale") = ""
                    'Serve da evitare che la timbratura venga lavorata nel giorno in cui viene fatta:
                    'è stata trasformata in uscita per allinearsi alla durata giornaliera prevista
                    'Queste timbrature vengono riconosciute perché hanno il pn_TimbraturaDiOggi a ZERO
                    oD_TimbraturaNew.Item("TimbraturaDiOggi") = 0
                    dtD_Timbrature_TC_Insert.Rows.Add(oD_TimbraturaNew)
                Else
                    ' When no split applies, the next month's first exit is moved back onto the
                    ' entry's date. An "I" mark becomes "B", and it is flagged to count on that
                    ' day; the caller sees this through the shared dataset.
                    dtD_Timbrature_MS.Rows(0).Item("Data") = dtD_Timbrature_MC.Rows(dtD_Timbrature_MC.Rows.Count - 1).Item("Data")
                    dtD_Timbrature_MS.Rows(0).Item("Inserimento") = IIf(dtD_Timbrature_MS.Rows(0).Item("Inserimento") = "I", "B", dtD_Timbrature_MS.Rows(0).Item("Inserimento"))
                    dtD_Timbrature_MS.Rows(0).Item("TimbraturaDiOggi") = 1
                End If
            End If

            ' Resets the previous-punch state for the second pass from the last valid
            ' previous-month punch.
            If nIndUltEntrata >= 0 Then
                dDataPrecMC = CDate(dtD_Timbrature_MP.Rows(nIndUltEntrata).Item("Data"))
                sVersoPrecMC = dtD_Timbrature_MP.Rows(nIndUltEntrata).Item("Verso")
                nOrarioPrecMC = ConvertiOreToMinuti(CStr(dtD_Timbrature_MP.Rows(nIndUltEntrata).Item("Orario")))
            Else
                ' With no usable previous punch, a synthetic exit on the day before the first row
                ' means the first row is never treated as following an entry.
                dDataPrecMC = DateAdd(DateInterval.Day, -1, CDate(dtD_Timbrature_MC.Rows(0).Item("Data")))
                sVersoPrecMC = "U"
                nOrarioPrecMC = 0
            End If

            ' Second pass: sees the directions and "I" marks produced by the first pass and
            ' handles only entry-then-exit pairs exactly one day apart.
            For i = 0 To dtD_Timbrature_MC.Rows.Count - 1

                'carica il dataview delle timbrature effettivamente da gestire
                'Ho incluso nel where la data della timbratura perché bisogna caricare gli orari filtrati
                'validi per la data corrente, non di quella selezionata dalla maschera
                CaricaDataViewSchemaLavoro(dsD_SchemaLavoro, dsD_FiltraggioOrario, CDate(dtD_Timbrature_MC.Rows(i).Item("Data")), dvOrari, dvOrariReper)

                'Se la precedente era una entrata
                If sVersoPrecMC = "E" Then
                    'e l'attuale è un'uscita
                    If dtD_Timbrature_MC.Rows(i).Item("Verso") = "U" AndAlso DateDiff(DateInterval.Day, dDataPrecMC, CDate(dtD_Timbrature_MC.Rows(i).Item("Data"))) = 1 Then
                        'Se la data corrente cade un giorno successivo alla precedente timbratura
                        'controlla notte post e brek post
                        If EffettuaNotte(dvOrari) = False AndAlso EffettuaReperibilita(dvOrari, CDate(dtD_Timbrature_MC.Rows(i).Item("Data"))) = False Then
                        ElseIf IsUscitaNottePost(dvOrari, CDate(dtD_Timbrature_MC.Rows(i).Item("Data")), CStr(dtD_Timbrature_MC.Rows(i).Item("Orario")), sPD) Then
                            ' Split case: an exit at sPD on the previous day and an entry at sPD
                            ' on the current day, both staged for appending after the loop.
                            oD_TimbraturaNew = dtD_Timbrature_TC_Insert.NewRow()
                            oD_TimbraturaNew.Item("IDDipendente") = dtD_Timbrature_MC.Rows(i).Item("IDDipendente")
                            oD_TimbraturaNew.Item("DataInserimento") = Today
                            oD_TimbraturaNew.Item("Data") = DateAdd(DateInterval.Day, -1, CDate(dtD_Timbrature_MC.Rows(i).Item("Data")))
                            oD_TimbraturaNew.Item("Orario") = sPD
                            oD_TimbraturaNew.Item("OrarioFiltrato") = sPD
                            oD_TimbraturaNew.Item("Verso") = "U"
                            oD_TimbraturaNew.Item("IDCausale") = 0
                            oD_TimbraturaNew.Item("IDTerminale") = ""
                            oD_TimbraturaNew.Item("TimbraturaDiOggi") = 1
                            dtD_Timbrature_TC_Insert.Rows.Add(oD_TimbraturaNew)

                            oD_TimbraturaNew = dtD_Timbrature_TC_Insert.NewRow()
                            oD_TimbraturaNew.Item("IDDipendente") = dtD_Timbrature_MC.Rows(i).Item("IDDipendente")
                            oD_TimbraturaNew.Item("DataInserimento") = Today
                            oD_TimbraturaNew.Item("Data") = dtD_Timbrature_MC.Rows(i).Item("Data")
                            oD_TimbraturaNew.Item("Orario") = sPD
                            oD_TimbraturaNew.Item("OrarioFiltrato") = sPD
                            oD_TimbraturaNew.Item("Verso") = "E"
                            oD_TimbraturaNew.Item("IDCausale") = 0
                            oD_TimbraturaNew.Item("IDTerminale") = ""
                            'Serve da evitare che la timbratura venga lavorata nel giorno in cui viene fatta:
                            'è stata trasformata in uscita per allinearsi alla durata giornaliera prevista
                            'Queste timbrature vengono riconosciute perché hanno il pn_TimbraturaDiOggi a ZERO
                            oD_TimbraturaNew.Item("TimbraturaDiOggi") = 0
                            dtD_Timbrature_TC_Insert.Rows.Add(oD_TimbraturaNew)

                        Else
                            ' No split: the exit is moved back one day onto its entry's date, "I"
                            ' becomes "B", and it is flagged to count on that day.
                            dtD_Timbrature_MC.Rows(i).Item("Data") = DateAdd(DateInterval.Day, -1, CDate(dtD_Timbrature_MC.Rows(i).Item("Data")))
                            dtD_Timbrature_MC.Rows(i).Item("Inserimento") = IIf(dtD_Timbrature_MC.Rows(i).Item("Inserimento") = "I", "B", dtD_Timbrature_MC.Rows(i).Item("Inserimento"))
                            dtD_Timbrature_MC.Rows(i).Item("TimbraturaDiOggi") = 1
                        End If
                    End If
                End If

                ' The previous time is recorded here, but nothing in this pass reads it.
                dDataPrecMC = CDate(dtD_Timbrature_MC.Rows(i).Item("Data"))
                sVersoPrecMC = dtD_Timbrature_MC.Rows(i).Item("Verso")
                nOrarioPrecMC = ConvertiOreToMinuti(CStr(dtD_Timbrature_MC.Rows(i).Item("Orario")))
            Next

            'Aggiunge le timbrature eliminate dai primi giorni di timbrature nel result set
            For i = 0 To dtD_Timbrature_TC_Insert.Rows.Count - 1
                ' Staged rows are appended with Inserimento "S", the current date as DataOriginale
                ' and their own direction as VersoOriginale, so they can be distinguished from
                ' punches that came in.
                oD_TimbraturaNew = dtD_Timbrature_MC.NewRow()
                oD_TimbraturaNew.Item("IDDipendente") = dtD_Timbrature_TC_Insert.Rows(i).Item("IDDipendente")
                oD_TimbraturaNew.Item("DataInserimento") = Today
                oD_TimbraturaNew.Item("DataOriginale") = Today
                oD_TimbraturaNew.Item("VersoOriginale") = dtD_Timbrature_TC_Insert.Rows(i).Item("Verso")
                oD_TimbraturaNew.Item("Data") = dtD_Timbrature_TC_Insert.Rows(i).Item("Data")
                oD_TimbraturaNew.Item("Orario") = dtD_Timbrature_TC_Insert.Rows(i).Item("Orario")
                oD_TimbraturaNew.Item("OrarioFiltrato") = dtD_Timbrature_TC_Insert.Rows(i).Item("Orario")
                oD_TimbraturaNew.Item("Verso") = dtD_Timbrature_TC_Insert.Rows(i).Item("Verso")
                oD_TimbraturaNew.Item("IDCausale") = 0
                oD_TimbraturaNew.Item("IDTerminale") = ""
                oD_TimbraturaNew.Item("Inserimento") = "S"
                oD_TimbraturaNew.Item("TimbraturaDiOggi") = dtD_Timbrature_TC_Insert.Rows(i).Item("TimbraturaDiOggi")
                dtD_Timbrature_MC.Rows.Add(oD_TimbraturaNew)
            Next

        End If
    End Sub

#End Region

#End Region

End Module
