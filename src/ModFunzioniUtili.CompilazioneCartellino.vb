' Fills in one employee's daily time cards over a date range and rebuilds the counters that go
' with them. CompilazioneAutomaticaCartellino_New walks the range one day at a time. For each day
' it makes sure a card row exists, creating a default one if needed, and then calls the Carica
' helpers. Those helpers keep DataViews filtered on the current date and reuse the same view
' object from one day to the next. DetOrarioGR and DetOrarioGR_Check clip the E/U punch pairs to
' the guard and reperibilità windows, working in minutes. AggiornaContatoriInizializza adds up the
' monthly overtime records into opening counters, and DetCompetenzeGiornaliere gathers a day's
' overtime and allowance arrays.
Imports Compona
Imports C = Compona.CoreLib
Imports System.Math
Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports C1.Win.C1TrueDBGrid

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Partial Module ModFunzioniUtili


    ''' <summary>
    ''' Finds the part of the day's punches that falls inside the guard window and the reperibilità
    ''' window taken from the work schema. Results come back through the four ByRef strings. A
    ''' string stays empty when the mansione is a night one, has no such window, or no punch pair
    ''' overlaps the window.
    ''' </summary>
    Public Sub DetOrarioGR(ByVal dvD_SchemaLavoro As DataView, ByVal dvD_Timbratura As DataView, ByVal dDataCorrente As Date, ByVal iIDMansione As Byte, _
                           ByRef sEntrataGuardia As String, ByRef sUscitaGuardia As String, ByRef sEntrataRep As String, ByRef sUscitaRep As String)
        Dim bEffettuaGuardia As Boolean
        Dim bEffettuaReperibilita As Boolean
        Dim bMansioneNotte As Boolean
        Dim iEntrataGuardia As Integer
        Dim iEntrataRep As Integer
        Dim iUscitaGuardia As Integer
        Dim iUscitaRep As Integer
        Dim sEntrataGuardiaAPP As String
        Dim sEntrataReperibilitaAPP As String
        Dim sUscitaReperibilitaAPP As String
        Dim sUscitaGuardiaAPP As String


        ' This is only a flag, and the windows below are still computed. The night case takes
        ' effect only at the early exit after the outputs are cleared.
        bMansioneNotte = IsMansione(iIDMansione, "Notte")

        If IsMansione(iIDMansione, "Guardia") Then
            bEffettuaGuardia = EffettuaGuardia(dvD_SchemaLavoro, dDataCorrente, sEntrataGuardiaAPP, sUscitaGuardiaAPP)
            If bEffettuaGuardia Then
                iEntrataGuardia = ConvertiOreToMinuti(sEntrataGuardiaAPP)
                ' The window's exit always gets 1440 added, so the window is taken to end on the
                ' following day. For example, 20:00 to 08:00 becomes 1200 to 480+1440=1920.
                iUscitaGuardia = ConvertiOreToMinuti(sUscitaGuardiaAPP) + 1440
            End If
        End If

        If IsMansione(iIDMansione, "Reperibilità") Then
            bEffettuaReperibilita = EffettuaReperibilita(dvD_SchemaLavoro, dDataCorrente, sEntrataReperibilitaAPP, sUscitaReperibilitaAPP)
            If bEffettuaReperibilita Then
                iEntrataRep = ConvertiOreToMinuti(sEntrataReperibilitaAPP)
                iUscitaRep = ConvertiOreToMinuti(sUscitaReperibilitaAPP) + 1440
            End If
        End If


        ' The outputs are cleared here, after the windows are computed and before any early exit.
        ' A caller that reuses its variables therefore never keeps values from an earlier day.
        sEntrataGuardia = ""
        sUscitaGuardia = ""
        sEntrataRep = ""
        sUscitaRep = ""

        If bMansioneNotte Then Exit Sub
        ' With neither window present there is nothing to clip against.
        If Not bEffettuaGuardia AndAlso Not bEffettuaReperibilita Then Exit Sub

        If bEffettuaGuardia Then
            DetOrarioGR_Check(dvD_Timbratura, sEntrataGuardiaAPP, sUscitaGuardiaAPP, iEntrataGuardia, iUscitaGuardia, sEntrataGuardia, sUscitaGuardia)
        End If
        If bEffettuaReperibilita Then
            DetOrarioGR_Check(dvD_Timbratura, sEntrataReperibilitaAPP, sUscitaReperibilitaAPP, iEntrataRep, iUscitaRep, sEntrataRep, sUscitaRep)
        End If

    End Sub

    ''' <summary>
    ''' Scans the punches in view order and pairs each "E" with the next "U". A "U" with no pending
    ''' entry is ignored, and a second "E" replaces the first. Each pair is compared with the
    ''' reference window in minutes. Any later overlapping pair overwrites an earlier match. A pair
    ''' that does not overlap leaves the outputs untouched, so they keep whatever the caller set
    ''' beforehand.
    ''' </summary>
    Public Sub DetOrarioGR_Check(ByVal dvD_Timbratura As DataView, ByVal sEntrataRif As String, ByVal sUscitaRif As String, ByVal iEntrataRif As Integer, ByVal iUscitaRif As Integer, _
                                 ByRef sEntrataTrovata As String, ByRef sUscitaTrovata As String)
        Dim i As Integer
        Dim sEntrataG As String
        Dim iEntrataG As Integer
        Dim iUscitaG As Integer
        Dim sUscitaG As String
        For i = 0 To dvD_Timbratura.Count - 1
            If dvD_Timbratura(i).Item("Verso") = "E" Then
                sEntrataG = dvD_Timbratura(i).Item("OrarioFiltrato")
            ElseIf sEntrataG <> "" AndAlso dvD_Timbratura(i).Item("Verso") = "U" Then
                sUscitaG = dvD_Timbratura(i).Item("OrarioFiltrato")
                iEntrataG = ConvertiOreToMinuti(sEntrataG)
                ' Only the exit row's TimbraturaDiOggi is read. When it is nonzero, the exit is
                ' moved into the next day by 1440 minutes. The entry is never shifted.
                iUscitaG = ConvertiOreToMinuti(sUscitaG) + IIf(dvD_Timbratura(i).Item("TimbraturaDiOggi") = 0, 0, 1440)

                ' Pair starts at or before the window and ends inside it, so the window's entry
                ' and the punched exit are kept. With window 1200-1920 and pair 19:30 (1170) to
                ' 08:00 next day (1920), the result is 20:00 to 08:00.
                If iEntrataG <= iEntrataRif AndAlso iUscitaG > iEntrataRif AndAlso iUscitaG <= iUscitaRif Then
                    sEntrataTrovata = sEntrataRif
                    sUscitaTrovata = sUscitaG
                ElseIf iEntrataG > iEntrataRif AndAlso iEntrataG < iUscitaRif AndAlso iUscitaG > iEntrataRif AndAlso iUscitaG <= iUscitaRif Then
                    sEntrataTrovata = sEntrataG
                    sUscitaTrovata = sUscitaG
                ElseIf iEntrataG >= iEntrataRif AndAlso iEntrataG < iUscitaRif AndAlso iUscitaG > iUscitaRif Then
                    sEntrataTrovata = sEntrataG
                    sUscitaTrovata = sUscitaRif
                ElseIf iEntrataG < iEntrataRif AndAlso iUscitaG > iUscitaRif Then
                    sEntrataTrovata = sEntrataRif
                    sUscitaTrovata = sUscitaRif
                End If

                ' Clearing here means the next "U" counts only if a new "E" comes before it.
                sEntrataG = ""
                sUscitaG = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' Keeps dvD_SchemaLavoro filtered to the schema rows valid on dDataCorrente. It also keeps
    ''' dvD_FiltraggioOrario filtered to the ID of the first such row. On the first call the views
    ''' are created. On later calls the existing view objects are refiltered, so the caller's
    ''' references stay valid from day to day.
    ''' </summary>
    Public Sub CaricaDataViewSchemaLavoro(ByVal dsD_SchemaLavoroSet As dsD_SchemaLavoro, ByVal dsD_FiltraggioOrarioSet As dsD_FiltraggioOrario, ByVal dDataCorrente As Date, _
                                          ByRef dvD_SchemaLavoro As DataView, ByRef dvD_FiltraggioOrario As DataView)
        Dim ex As Exception
        Try

            If dvD_SchemaLavoro Is Nothing Then
                'Se è la prima volta carico i dataview
                dvD_SchemaLavoro = FiltraDataTable(dsD_SchemaLavoroSet.Tables(0), "Valido_Dal <= #" & Format(dDataCorrente, "MM/dd/yyyy") & "# AND Valido_Al >= #" & Format(dDataCorrente, "MM/dd/yyyy") & "#", "")
                ' The time-filter view is created only when a schema matches. When none does, it
                ' stays Nothing on this first call.
                If dvD_SchemaLavoro.Count > 0 Then dvD_FiltraggioOrario = FiltraDataTable(dsD_FiltraggioOrarioSet.Tables(0), "IDSchemaLavoro = " & dvD_SchemaLavoro(0).Item("ID"), "")
            Else
                'A questo punto ho già caricato i dataview in precedenza e se ho già ciclato su un dipendente controllo che lo schema di lavoro sia ancora valido per quella data
                ' The view is refiltered when it shows no row or when the date falls outside the
                ' validity range of the row it shows. Consecutive days under the same schema reuse
                ' the same filter.
                If dvD_SchemaLavoro.Count = 0 OrElse dvD_SchemaLavoro(0).Item("Valido_Dal") > dDataCorrente OrElse dvD_SchemaLavoro(0).Item("Valido_Al") < dDataCorrente Then
                    dvD_SchemaLavoro.RowFilter = "Valido_Dal <= #" & Format(dDataCorrente, "MM/dd/yyyy") & "# AND Valido_Al >= #" & Format(dDataCorrente, "MM/dd/yyyy") & "#"
                    If dvD_SchemaLavoro.Count > 0 Then
                        If dvD_FiltraggioOrario Is Nothing Then
                            dvD_FiltraggioOrario = FiltraDataTable(dsD_FiltraggioOrarioSet.Tables(0), "IDSchemaLavoro = " & dvD_SchemaLavoro(0).Item("ID"), "")
                        Else
                            ' The existing view is refiltered rather than replaced, so the same
                            ' object stays with the caller.
                            dvD_FiltraggioOrario.RowFilter = "IDSchemaLavoro = " & dvD_SchemaLavoro(0).Item("ID")
                        End If
                    End If
                End If
            End If

        Catch ex
            ' Errors are shown to the user and not rethrown. The ByRef views may be left as they
            ' were, including Nothing.
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the counter table for the date on the first call. Later calls reload it only when the
    ''' first row's Valido_Dal–Valido_Al range no longer covers the date. An empty table is left as
    ''' it is on later calls.
    ''' </summary>
    Sub CaricaDataTableContatori(ByVal dc As OleDbConnection, ByVal iIDDipendente As Integer, ByVal dDataCorrente As Date, ByRef dtR_Contatori As DataTable)
        Dim ex As Exception
        Try

            If dtR_Contatori Is Nothing Then
                'Se è la prima volta carico il data table
                dtR_Contatori = DetValoreContatore(dc, iIDDipendente, dDataCorrente)
            Else
                'A questo punto ho già caricato i dataview in precedenza e se ho già ciclato su un dipendente controllo che i contatori siano ancora validi per quella data
                If dtR_Contatori.Rows.Count > 0 Then
                    If dtR_Contatori.Rows(0).Item("Valido_Dal") > dDataCorrente OrElse dtR_Contatori.Rows(0).Item("Valido_Al") < dDataCorrente Then
                        dtR_Contatori = DetValoreContatore(dc, iIDDipendente, dDataCorrente)
                    End If
                End If
            End If

        Catch ex
            MessageBox.Show(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Keeps dvD_Cartellino filtered to the card rows whose Data equals dDataCorrente. The filter
    ''' is changed only when the view's first row belongs to another date. An empty view keeps its
    ''' current filter.
    ''' </summary>
    Sub CaricaDataViewCartellino(ByVal dsD_CartellinoSet As dsD_Cartellino, ByVal dDataCorrente As Date, ByRef dvD_Cartellino As DataView)
        Dim ex As Exception
        Try

            If dvD_Cartellino Is Nothing Then
                'Se è la prima volta carico i dataview
                dvD_Cartellino = FiltraDataTable(dsD_CartellinoSet.Tables(0), "Data = #" & Format(dDataCorrente, "MM/dd/yyyy") & "#", "")
            Else
                'A questo punto ho già caricato i dataview in precedenza e se ho già ciclato su un dipendente controllo che il cartellino sia ancora quello di quella data
                If dvD_Cartellino.Count > 0 Then
                    ' Only the first row is checked, since every row the filter lets through
                    ' shares one Data value.
                    If dvD_Cartellino(0).Item("Data") <> dDataCorrente Then
                        dvD_Cartellino.RowFilter = "Data = #" & Format(dDataCorrente, "MM/dd/yyyy") & "#"
                    End If
                End If
            End If

        Catch ex
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the opening counters for dDataInizio. The starting recupero and ore-da-dare values
    ''' come from the counter record valid one month earlier. The monthly overtime records from the
    ''' current record's Valido_Dal onwards are then added on top. The totals are written through
    ''' AggiornaContatoriInizioMese.
    ''' </summary>
    Public Sub AggiornaContatoriInizializza(ByVal dc As OleDbConnection, ByVal iIDDipendente As Integer, ByVal dDataInizio As Date, ByVal dDataFine As Date, _
                                            ByVal dsD_Cartellino As dsD_Cartellino)
        Dim dtR_Contatori As DataTable = DetValoreContatore(dc, iIDDipendente, dDataInizio)
        Dim dDataStop As Date = DateAdd(DateInterval.Month, -1, dDataInizio)
        Dim dtR_ContatoriAPP As DataTable = DetValoreContatore(dc, iIDDipendente, dDataStop)
        ' If the record valid a month earlier is a different counter record, the current one is
        ' used instead. The opening values then come from the record that covers dDataInizio. The
        ' lookup for dDataInizio must return at least one row, or Rows(0) throws.
        If dtR_ContatoriAPP.Rows.Count > 0 AndAlso dtR_ContatoriAPP.Rows(0).Item("ID") <> dtR_Contatori.Rows(0).Item("ID") Then dtR_ContatoriAPP = dtR_Contatori

        ' The monthly walk starts at the current counter record's Valido_Dal, not at dDataInizio.
        Dim dDataCorrente As Date = dtR_Contatori.Rows(0).Item("Valido_Dal")
        Dim dtR_Straordinari As DataTable
        Dim iTotOreMESERecuperoInizio As Integer
        Dim iTotOreMESERecuperoFine As Integer
        Dim iTotOreMESERecuperoNDR As Integer
        Dim iTotOreMESERecuperoNDRCNM As Integer
        Dim iTotOreDaDare As Integer
        Dim iTotOreStraordinarioCNA As Integer

        ' With no earlier record, both running totals start at zero.
        If dtR_ContatoriAPP.Rows.Count > 0 Then
            iTotOreMESERecuperoFine = ConvertiOreToMinuti(dtR_ContatoriAPP.Rows(0).Item("Recupero_Inizio"))
            iTotOreDaDare = ConvertiOreToMinuti(dtR_ContatoriAPP.Rows(0).Item("OreDaDare_Inizio"))
        End If

        ' DateDiff in months counts calendar-month boundaries, so the month that holds dDataFine
        ' is never summed. For example, Valido_Dal 1 January and dDataFine 15 March give 2, then
        ' 1, then 0, so only January and February are added.
        Do While DateDiff(DateInterval.Month, dDataCorrente, dDataFine) > 0
            'Carico lo straordinario
            dtR_Straordinari = DetValoreStraordinario(dc, iIDDipendente, dDataCorrente.Year, dDataCorrente.Month)
            ' Only the first overtime row of each month is read. A month with no row adds nothing.
            If dtR_Straordinari.Rows.Count > 0 Then
                'Effettuo i conguagli del mese
                iTotOreMESERecuperoFine = iTotOreMESERecuperoFine + ConvertiOreToMinuti(dtR_Straordinari.Rows(0).Item("Recupero_Maturato"))
                iTotOreMESERecuperoInizio = iTotOreMESERecuperoInizio + ConvertiOreToMinuti(dtR_Straordinari.Rows(0).Item("Recupero_Preso"))
                iTotOreMESERecuperoNDR = iTotOreMESERecuperoNDR + ConvertiOreToMinuti(dtR_Straordinari.Rows(0).Item("Recupero_PresoCNG"))
                iTotOreMESERecuperoNDRCNM = iTotOreMESERecuperoNDRCNM + ConvertiOreToMinuti(dtR_Straordinari.Rows(0).Item("Recupero_PresoCNM"))
                iTotOreDaDare = iTotOreDaDare + ConvertiOreToMinuti(dtR_Straordinari.Rows(0).Item("OreDaDare_Maturato"))
                iTotOreStraordinarioCNA = iTotOreStraordinarioCNA + ConvertiOreToMinuti(dtR_Straordinari.Rows(0).Item("Straordinario_PresoCNA"))
            End If

            dDataCorrente = DateAdd(DateInterval.Month, 1, dDataCorrente)
        Loop

        ' All sums are kept in minutes and converted back only here, once per field.
        AggiornaContatoriInizioMese(dc, iIDDipendente, dDataInizio, ConvertiMinutiToOre(iTotOreMESERecuperoFine, False), ConvertiMinutiToOre(iTotOreMESERecuperoInizio, False), ConvertiMinutiToOre(iTotOreMESERecuperoNDR, False), ConvertiMinutiToOre(iTotOreMESERecuperoNDRCNM, False), _
                          ConvertiMinutiToOre(iTotOreDaDare, False), ConvertiMinutiToOre(iTotOreStraordinarioCNA, False))

    End Sub

    ''' <summary>
    ''' Walks every day from dDataInizio to dDataFine inclusive. It guarantees a card row for each
    ''' day, and on days that have a valid schema and counter record it recomputes the row and
    ''' updates the counters. The views are held across iterations so the Carica helpers can reuse
    ''' them.
    ''' </summary>
    Public Sub CompilazioneAutomaticaCartellino_New(ByVal dc As OleDbConnection, ByVal iIDDipendente As Integer, ByVal dDataInizio As Date, ByVal dDataFine As Date, ByVal dsD_SchemaLavoro As dsD_SchemaLavoro, ByVal dsD_FiltraggioOrario As dsD_FiltraggioOrario, ByVal dsD_Timbratura As dsD_Timbratura, ByRef dsD_Cartellino As dsD_Cartellino, ByRef aErroriFormali As ArrayList, ByVal oFrmStato As FrmStato)
        Dim NewCartellinoRow As DataRow
        Dim dDataCorrente As Date
        Dim dvD_Cartellino As DataView
        Dim dvD_SchemaLavoro As DataView
        Dim dvD_FiltraggioOrario As DataView
        Dim dvD_Timbratura As DataView

        Dim dtR_Contatori As DataTable

        dDataCorrente = dDataInizio
        Do While DateDiff(DateInterval.Day, dDataCorrente, dDataFine) >= 0
            ' Lets the status form repaint and show the date being processed during a long run.
            Application.DoEvents()
            oFrmStato.lblAvanzamento.Text = dDataCorrente.ToLongDateString
            CaricaDataViewCartellino(dsD_Cartellino, dDataCorrente, dvD_Cartellino)
            ' No card exists for the day, so a default row flagged Automatico is added. The fields
            ' are set to zero, the Nessuna/Nessuno enum values or empty strings.
            If dvD_Cartellino.Count = 0 Then
                NewCartellinoRow = dsD_Cartellino.D_Cartellino.NewRow
                NewCartellinoRow("IDDipendente") = iIDDipendente
                NewCartellinoRow("IDSchemaLavoro") = 0
                NewCartellinoRow("Data") = dDataCorrente
                NewCartellinoRow("Turno") = Turno.Mattina
                NewCartellinoRow("IDMansione1") = Mansione.Nessuna
                NewCartellinoRow("TotOreServizio") = 0
                NewCartellinoRow("Guardia_Dalle") = ""
                NewCartellinoRow("Guardia_Alle") = ""
                NewCartellinoRow("Rep_Dalle") = ""
                NewCartellinoRow("Rep_Alle") = ""
                NewCartellinoRow("IDAssenza1") = Assenza.Nessuna
                NewCartellinoRow("Permesso_Dalle") = ""
                NewCartellinoRow("Permesso_Alle") = ""
                NewCartellinoRow("IDPermesso") = Permesso.Nessuno
                NewCartellinoRow("RecuperoMP_Dalle") = ""
                NewCartellinoRow("RecuperoMP_Alle") = ""
                ' TotOreServizio was already set to 0 above, and this later assignment is the one
                ' that stays.
                NewCartellinoRow("TotOreServizio") = ""
                NewCartellinoRow("TotOrePermessoNDR") = ""
                NewCartellinoRow("TotOreRecuperoMP") = ""
                NewCartellinoRow("TotOreRecuperoMP_CNG") = ""
                NewCartellinoRow("TotOrePausaPranzo") = ""
                NewCartellinoRow("TotOreEffettuate") = ""
                NewCartellinoRow("TotOreDovute") = ""
                NewCartellinoRow("TotOreRecuperoMAT") = ""
                NewCartellinoRow("TotOreDaDarePDR") = ""
                NewCartellinoRow("TotOreDaDareDSE") = ""
                NewCartellinoRow("TotOreDaDareDSR") = ""

                'Straordinari
                NewCartellinoRow("StrFer_I") = ""
                NewCartellinoRow("StrFoN_I") = ""
                NewCartellinoRow("StrFeN_I") = ""
                NewCartellinoRow("StrFer_G") = ""
                NewCartellinoRow("StrFoN_G") = ""
                NewCartellinoRow("StrFeN_G") = ""
                NewCartellinoRow("StrFer_R") = ""
                NewCartellinoRow("StrFoN_R") = ""
                NewCartellinoRow("StrFeN_R") = ""

                'Indennità
                NewCartellinoRow("Ind_Art44") = ""
                NewCartellinoRow("Ind_SalAcc") = ""
                NewCartellinoRow("Ind_Altre") = ""
                NewCartellinoRow("Note") = ""

                NewCartellinoRow("Automatico") = True

                dsD_Cartellino.D_Cartellino.Rows.Add(NewCartellinoRow)
                ' The view's filter already targets this date, so the row just added shows up in
                ' it. A card row now exists for the rest of the iteration.
                CaricaDataViewCartellino(dsD_Cartellino, dDataCorrente, dvD_Cartellino)
            End If

            CaricaDataViewSchemaLavoro(dsD_SchemaLavoro, dsD_FiltraggioOrario, dDataCorrente, dvD_SchemaLavoro, dvD_FiltraggioOrario)
            ' Days without a schema row valid on that date keep their card row but get no
            ' automatic fill or counter update.
            If dvD_SchemaLavoro.Count > 0 Then
                ' Counters are read from the database for every day here, not through
                ' CaricaDataTableContatori.
                dtR_Contatori = DetValoreContatore(dc, iIDDipendente, dDataCorrente)
                If dtR_Contatori.Rows.Count > 0 Then
                    ' The sort puts rows by Data, then TimbraturaDiOggi, then Orario. Code that
                    ' pairs entries with exits depends on this order.
                    dvD_Timbratura = FiltraDataTable(dsD_Timbratura.Tables(0), "Data = #" & Format(dDataCorrente, "MM/dd/yyyy") & "#", "Data, TimbraturaDiOggi, Orario")
                    AggiornamentoCartellinoAutomatico(dsD_Cartellino, dvD_SchemaLavoro, dvD_FiltraggioOrario, dvD_Timbratura, dtR_Contatori, dvD_Cartellino, aErroriFormali)
                    ' This reads the totals back from the card row after
                    ' AggiornamentoCartellinoAutomatico has run, so the two calls must stay in
                    ' this order.
                    AggiornaContatoriCartellinoAutomatico(dc, iIDDipendente, dDataCorrente, dvD_Cartellino(0).Item("TotOreRecuperoMAT"), dvD_Cartellino(0).Item("TotOreRecuperoMP"), dvD_Cartellino(0).Item("TotOreRecuperoMP_CNG"), "")
                End If
            End If

            dDataCorrente = DateAdd(DateInterval.Day, 1, dDataCorrente)
        Loop
    End Sub

    ''' <summary>
    ''' Builds the day's overtime array and the four allowance arrays from the schema, the day's
    ''' totals and the guard/reperibilità times, all returned through the ByRef arrays. It then lets
    ''' the schema's Ind_SalAcc string switch some salary slots to IsTurnetto's result. Finally it
    ''' hands the overtime array to AssegnaRecuperoGiornaliero. dvD_SchemaLavoro must have at least
    ''' one row.
    ''' </summary>
    Public Sub DetCompetenzeGiornaliere(ByVal dtD_Cartellino As dsD_Cartellino.D_CartellinoDataTable, ByVal dvD_Timbratura As DataView, _
                                        ByVal dvD_SchemaLavoro As DataView, ByVal dDataCorrente As Date, ByVal iTurno As Integer, ByVal iIDMansione As Integer, _
                                        ByVal sCodiceAssenza As String, ByVal sTotOreServizio As String, ByVal sTotOreDovute As String, ByVal sTotOreEffettuate As String, _
                                        ByVal sTotOreStraordinari As String, ByVal sEntrataGuardia As String, ByVal sUscitaGuardia As String, ByVal sTotaleGuardia As String, _
                                        ByVal sEntrataRep As String, ByVal sUscitaRep As String, ByVal sTotaleRep As String, ByRef sTotOreRecuperoMAT As String, _
                                        ByVal sNote As String, ByRef aStraordinario As Array, ByRef aInd_Art44 As Array, ByRef aInd_SalAcc As Array, ByRef aInd_Altre As Array, ByRef aInd_Altre1 As Array)

        aStraordinario = AssegnaStraordinari(dvD_SchemaLavoro, dDataCorrente, iTurno, iIDMansione, sTotOreEffettuate, sTotOreStraordinari, sEntrataGuardia, sUscitaGuardia, sTotaleGuardia, sEntrataRep, sUscitaRep, sTotaleRep)
        aInd_Art44 = AssegnaInd_Art44(dtD_Cartellino, dvD_SchemaLavoro, dDataCorrente, iTurno, iIDMansione, sTotOreServizio)
        aInd_SalAcc = AssegnaInd_SalAcc(dvD_SchemaLavoro, iTurno, iIDMansione, sTotOreServizio)
        aInd_Altre = AssegnaInd_Altre(dvD_Timbratura, dvD_SchemaLavoro, iTurno, iIDMansione, sCodiceAssenza, sTotOreServizio, sTotOreEffettuate, sTotOreDovute)
        aInd_Altre1 = AssegnaInd_Altre1(dvD_SchemaLavoro, dDataCorrente, iIDMansione, sTotOreServizio, sNote)

        ' Substring is zero-based, so the third, fourth and fifth characters control CCo1, CCo1b
        ' and CCo1c. For example, with "00A0A" only CCo1 and CCo1c are replaced. The string needs
        ' at least five characters, or Substring throws.
        If CType(dvD_SchemaLavoro(0).Item("Ind_SalAcc"), String).Substring(2, 1) = "A" Then
            aInd_SalAcc(Ind_SalAcc.CCo1) = IsTurnetto(dtD_Cartellino, dvD_SchemaLavoro, dDataCorrente, iTurno, iIDMansione, sTotOreServizio)
        End If
        If CType(dvD_SchemaLavoro(0).Item("Ind_SalAcc"), String).Substring(3, 1) = "A" Then
            aInd_SalAcc(Ind_SalAcc.CCo1b) = IsTurnetto(dtD_Cartellino, dvD_SchemaLavoro, dDataCorrente, iTurno, iIDMansione, sTotOreServizio)
        End If
        If CType(dvD_SchemaLavoro(0).Item("Ind_SalAcc"), String).Substring(4, 1) = "A" Then
            aInd_SalAcc(Ind_SalAcc.CCo1c) = IsTurnetto(dtD_Cartellino, dvD_SchemaLavoro, dDataCorrente, iTurno, iIDMansione, sTotOreServizio)
        End If

        ' This runs last so it sees the overtime array already built above. sTotOreRecuperoMAT is
        ' passed on ByRef from this method's own caller.
        AssegnaRecuperoGiornaliero(dvD_SchemaLavoro, sTotOreRecuperoMAT, aStraordinario)

    End Sub

End Module
