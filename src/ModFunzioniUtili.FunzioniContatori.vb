' Helpers for attendance and leave counters, time totals and punch filtering, all working on
' DataTable and DataView rows. A counter code such as "PNP - ..." is cut at its first hyphen and
' mapped by DetCampoContatore to a column prefix joined to a group suffix ("Ist", "Inizio", "Sto",
' "Presi"). DetDispContatoreGG and DetDispContatoreHH read those columns from row 0 of the
' counters table to get remaining days or minutes. Time strings go to minutes through
' ConvertiOreToMinuti, are summed or clamped, and come back through ConvertiMinutiToOre.
' CalcolaTotOreEffettuate and FiltraTimbratura pass a value through bands F1 to F4 in order, so a
' later band sees the value an earlier band may have replaced.
Partial Module ModFunzioniUtili

    ''' <summary>
    ''' Deletes every row whose IDCausale equals CausaleTimbratura.Intramoenia; the table is changed
    ''' in place.
    ''' </summary>
    Public Sub Timbrature_EliminaIntramoenia(ByRef dt As DataTable)
        Dim i As Integer

        For i = 0 To dt.Rows.Count - 1
            If dt.Rows(i)("IDCausale") = CausaleTimbratura.Intramoenia Then
                dt.Rows(i).Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Linear search of an array of row arrays; compares element iColonna of each row with sValore
    ''' through late binding and returns the first matching index, or -1 when nothing matches or the
    ''' array is empty.
    ''' </summary>
    Public Function DetPosizioneInMatrice(ByVal aMatrice As Array, ByVal sValore As String, ByVal iColonna As Byte) As Integer
        Dim i As Integer = 0

        Do While i < aMatrice.Length
            If aMatrice(i)(iColonna) = sValore Then
                Exit Do
            End If

            i = i + 1
        Loop

        ' The loop leaves i equal to Length only when it ran past the last row, which is how "not
        ' found" is told apart from a match.
        If i >= aMatrice.Length Then i = -1

        DetPosizioneInMatrice = i
    End Function

    'Ritorna il nome del filtro sui contatori.
    Public Function DetCampoContatore(ByVal sContatore As String, ByVal sGruppo As String, ByVal sTipologia As String) As String
        Dim sCampo As String

        If sContatore.Trim = "" Then
            DetCampoContatore = vbNullString
            Exit Function
        End If

        ' Only the code before the first hyphen is used; a value with no hyphen makes IndexOf
        ' return -1 and Substring throw.
        sContatore = sContatore.Substring(0, sContatore.IndexOf("-")).Trim

        ' PNP and PIC pick an hours column unless sTipologia is exactly "Assenza", and AG.PR has
        ' no absence column; e.g. ("PNP - x", "Ist", "Permesso") gives "PR_NascPersoHH_Ist".
        Select Case sContatore
            Case "C.ES"
                sCampo = "PR_ConcEsame_"
            Case "MATR"
                sCampo = "PR_Matrimonio_"
            Case "CSL"
                sCampo = "PR_Lutto_"
            Case "PNP"
                If sTipologia = "Assenza" Then
                    sCampo = "PR_NascPerso_"
                Else
                    sCampo = "PR_NascPersoHH_"
                End If
            Case "PIC"
                If sTipologia = "Assenza" Then
                    sCampo = "PR_InfermitaConiuge_"
                Else
                    sCampo = "PR_InfermitaConiugeHH_"
                End If
            Case "PMB03"
                sCampo = "PR_MalBambino03_"
            Case "PMB48"
                sCampo = "PR_MalBambino48_"
            Case "C.AGG"
                sCampo = "PR_CorsoAGG_"
            Case "H150"
                sCampo = "PR_H150_"
            Case "L104"
                sCampo = "PR_L104_"
            Case "L104S"
                sCampo = "PR_L104S_"
            Case "PSIN"
                sCampo = "PR_Sindacale_"
            Case "PVARI"
                sCampo = "PR_Vari_"
            Case "PBREV"
                sCampo = "PBrevi_"
            Case "AG.PR"
                If sTipologia = "Assenza" Then
                    sCampo = ""
                Else
                    sCampo = "PR_AggProf_"
                End If
            Case "CMAT"
                sCampo = "CM_"
            Case "CP"
                sCampo = "CP_"
            Case "M"
                sCampo = "Malattia_"
            Case "INF"
                sCampo = "Infortunio_"
            Case "COAP"
                sCampo = "COAP_"
            Case "CO"
                sCampo = "COAC_"
            Case "FS"
                sCampo = "FSAC_"
            Case "COA"
                sCampo = "COA_"
            Case "CORX"
                sCampo = "CORX_"
            Case Else
                sCampo = ""
        End Select

        ' An unknown code returns an empty string rather than a bare group name, and a blank code
        ' returns Nothing.
        If sCampo <> "" Then sCampo = sCampo & sGruppo

        DetCampoContatore = sCampo
    End Function

    'Ritorna se il contatore è limitato. 
    'Se il contatore è limitato non bisogna ritornare quando le assenze/permessi sono scaduti.
    Public Function IsContatoreLimitato(ByVal sAssenza As String, ByVal sPermesso As String) As Boolean
        ' A non-blank absence code decides alone and sPermesso is ignored; the permit list is
        ' checked only when the absence is blank. Both codes need a hyphen.
        If sAssenza.Trim <> "" Then

            sAssenza = sAssenza.Substring(0, sAssenza.IndexOf("-")).Trim
            Select Case sAssenza
                Case "C.ES", "PNP", "PIC", "PMB48", "C.AGG", "COAP", "CO", "FS", "COA", "CORX" 'lascio fuori il PMB03
                    Return True
                Case Else
                    Return False
            End Select

        ElseIf sPermesso.Trim <> "" Then

            sPermesso = sPermesso.Substring(0, sPermesso.IndexOf("-")).Trim
            Select Case sPermesso
                Case "H150", "L104", "PBREV", "AG.PR", "PNP", "PIC", "L104S"
                    Return True
                Case Else
                    Return False
            End Select

        Else
            Return False
        End If
    End Function

    'Ritorna True se il contatore è per giorni, false se no.
    Public Function TipologiaContatoreGG(ByVal sAssenza As String) As Boolean
        ' Same code list as the absence branch of IsContatoreLimitato; PNP and PIC are also
        ' counted by hours in TipologiaContatoreHH.
        If sAssenza.Trim <> "" Then

            sAssenza = sAssenza.Substring(0, sAssenza.IndexOf("-")).Trim
            Select Case sAssenza
                Case "C.ES", "PNP", "PIC", "PMB48", "C.AGG", "COAP", "CO", "FS", "COA", "CORX"
                    TipologiaContatoreGG = True
                Case Else
                    TipologiaContatoreGG = False
            End Select

        Else
            TipologiaContatoreGG = False
        End If
    End Function

    'Ritorna True se il contatore è per ore, false se no.
    Public Function TipologiaContatoreHH(ByVal sAssenza As String) As Boolean
        If sAssenza.Trim <> "" Then

            sAssenza = sAssenza.Substring(0, sAssenza.IndexOf("-")).Trim
            Select Case sAssenza
                ' PSIN and PVARI are hour counters here but are not in the limited permit list of
                ' IsContatoreLimitato.
                Case "H150", "L104", "PBREV", "PSIN", "PVARI", "AG.PR", "PNP", "PIC", "L104S"
                    TipologiaContatoreHH = True
                Case Else
                    TipologiaContatoreHH = False
            End Select

        Else
            TipologiaContatoreHH = False
        End If
    End Function

    'Calcola il numero di GIORNI RESIDUI di un contatore a GIORNI
    Public Function DetDispContatoreGG(ByVal dtR_Contatori As System.Data.DataTable, ByVal iIDDipendente As Integer, ByVal dData As Date, ByVal sAssenza As String) As Integer
        Dim sAssenzass As String

        ' Every branch reads only row 0 of dtR_Contatori, so the table must hold at least one row;
        ' iIDDipendente and dData play no part in the result.
        sAssenzass = sAssenza.Substring(0, sAssenza.IndexOf("-")).Trim

        If sAssenzass = "COAP" OrElse sAssenzass = "FS" _
        OrElse sAssenzass = "CO" Then
            ' These three codes start from the "Inizio" column instead of "Ist"; e.g. CO reads
            ' COAC_Inizio - COAC_Sto - COAC_Presi.
            Return dtR_Contatori.Rows(0)(DetCampoContatore(sAssenza, "Inizio", "Assenza")) - dtR_Contatori.Rows(0)(DetCampoContatore(sAssenza, "Sto", "Assenza")) - dtR_Contatori.Rows(0)(DetCampoContatore(sAssenza, "Presi", "Assenza"))
        ElseIf sAssenzass = "PNP" Then
            Dim iTotMinTotale, iTotMinStoImpegnate, iTotMinDisponibili, iTotMinPerServizio As Integer
            ' PNP mixes day and hour columns: days already used count 360 minutes each, and the
            ' rest is whole 360-minute days. E.g. Ist hours 2160 min, Sto+Presi days 3 gives 1080,
            ' hours used 180: 2160-1080-180 = 900, Int(900/360) = 2. Int rounds down, so a
            ' negative balance such as -0.5 days becomes -1.
            iTotMinPerServizio = 360

            'Calcolo le ore totali del contatore
            iTotMinTotale = (dtR_Contatori.Rows(0)(DetCampoContatore(sAssenza, "Sto", "Assenza")) * iTotMinPerServizio) _
            + (dtR_Contatori.Rows(0)(DetCampoContatore(sAssenza, "Presi", "Assenza")) * iTotMinPerServizio)
            'Calcolo le ore IMPEGNATE DA "STO"
            iTotMinStoImpegnate = ConvertiOreToMinuti(dtR_Contatori.Rows(0)(DetCampoContatore(sAssenza, "Sto", "Permesso"))) _
            + ConvertiOreToMinuti(dtR_Contatori.Rows(0)(DetCampoContatore(sAssenza, "Presi", "Permesso")))
            'Calcolo le ore restanti
            iTotMinDisponibili = ConvertiOreToMinuti(dtR_Contatori.Rows(0)(DetCampoContatore(sAssenza, "Ist", "Permesso"))) _
            - iTotMinTotale - iTotMinStoImpegnate
            'Converto le ore disponibili in giorni
            Return Int(iTotMinDisponibili / iTotMinPerServizio)
        Else
            'Calcolo il numero di GIORNI RESIDUI del contatore delle assenze a GIORNI PIENI COMPLETI
            Return dtR_Contatori.Rows(0)(DetCampoContatore(sAssenza, "Ist", "Assenza")) - dtR_Contatori.Rows(0)(DetCampoContatore(sAssenza, "Sto", "Assenza")) - dtR_Contatori.Rows(0)(DetCampoContatore(sAssenza, "Presi", "Assenza"))
        End If
    End Function

    ''' <summary>
    ''' Returns remaining minutes, not hours; iIDDipendente and dData are not used.
    ''' </summary>
    Public Function DetDispContatoreHH(ByVal dtR_Contatori As System.Data.DataTable, ByVal iIDDipendente As Integer, ByVal dData As Date, ByVal sAssenza As String) As Integer
        Dim iTotMin, iTotMinTotale, iTotMinStoImpegnate As Integer
        Dim sAssenzass As String

        sAssenzass = sAssenza.Substring(0, sAssenza.IndexOf("-")).Trim

        ' For PNP each used absence day here costs 400 minutes against the PR_NascPersoHH_Ist
        ' hours, then used hours are subtracted too. E.g. 2400 min with 2 days and 60 min used
        ' gives 2400-800-60 = 1540.
        If sAssenzass = "PNP" Then
            'Calcolo le ore totali del contatore
            iTotMinTotale = (dtR_Contatori.Rows(0)(DetCampoContatore(sAssenza, "Sto", "Assenza")) * 400) _
            + (dtR_Contatori.Rows(0)(DetCampoContatore(sAssenza, "Presi", "Assenza")) * 400)
            'Calcolo le ore IMPEGNATE DA "STO"
            iTotMinStoImpegnate = ConvertiOreToMinuti(dtR_Contatori.Rows(0)(DetCampoContatore(sAssenza, "Sto", "Permesso"))) _
            + ConvertiOreToMinuti(dtR_Contatori.Rows(0)(DetCampoContatore(sAssenza, "Presi", "Permesso")))
            'Calcolo le ore restanti
            iTotMin = ConvertiOreToMinuti(dtR_Contatori.Rows(0)(DetCampoContatore(sAssenza, "Ist", "Permesso"))) _
            - iTotMinTotale - iTotMinStoImpegnate
            'Ritorno il totale in minuti
            Return iTotMin
        Else
            'Calcolo il numero di ORE RESIDUE del contatore delle assenze a MINUTI
            iTotMin = ConvertiOreToMinuti(dtR_Contatori.Rows(0)(DetCampoContatore(sAssenza, "Ist", "Permesso"))) _
            - ConvertiOreToMinuti(dtR_Contatori.Rows(0)(DetCampoContatore(sAssenza, "Sto", "Permesso"))) _
            - ConvertiOreToMinuti(dtR_Contatori.Rows(0)(DetCampoContatore(sAssenza, "Presi", "Permesso")))
            ' Can be negative when more hours were used than granted; no clamp is applied.
            Return iTotMin
        End If
    End Function

    'Ritorna il numero dei giorni lavorativi in una settimana o nel periodo specificato. 
    Public Function DetGiorniAssenza(ByVal dsD_SchemaLavoroSet As dsD_SchemaLavoro, ByVal dsD_FiltraggioLavoroSet As dsD_FiltraggioOrario, _
    ByVal dData1 As Date, ByVal dData2 As Date) As Integer
        Dim dv As DataView
        Dim dvD_FiltraggioOrario As DataView
        Dim iGiorniLavorativi As Integer

        ' Walks day by day with both ends included; returns 0 when dData1 is after dData2.
        Do While DateDiff(DateInterval.Day, dData1, dData2) >= 0
            'Devo controllare se è un giorno lavorativo o no. SE un CAUSALE ha inserito un valore in: "TIPO FERIE/MALATTIA (B19)" 
            'devo escluderlo dal conteggio della totale delle assenze
            CaricaDataViewSchemaLavoro(dsD_SchemaLavoroSet, dsD_FiltraggioLavoroSet, dData1, dvD_FiltraggioOrario, dv)
            ' When the filtering view comes back empty for a day, counting stops and the days
            ' counted so far are returned.
            If dvD_FiltraggioOrario.Count <= 0 Then Exit Do
            ' A day counts only when IsGiornoLavorativo returns something IsDate accepts.
            If IsDate(IsGiornoLavorativo(dvD_FiltraggioOrario, dData1)) Then iGiorniLavorativi += 1
            dData1 = DateAdd(DateInterval.Day, 1.0#, dData1)
        Loop

        DetGiorniAssenza = iGiorniLavorativi
    End Function

    'filtra la datatable per poi ritornare una dataview
    Public Function FiltraDataTable(ByVal dt As DataTable, ByVal sRowFilter As String, ByVal sSort As String) As DataView
        ' The table is not copied or changed; the view applies the filter and sort on top of it.
        FiltraDataTable = New DataView

        FiltraDataTable.Table = dt
        FiltraDataTable.RowFilter = sRowFilter
        FiltraDataTable.Sort = sSort
    End Function

    'Calcola l'età.
    Public Function CalcolaEta(ByVal sBirthdate As String) As Long
        Dim dBirthdate As Date

        'Se la data non è valida calcolo l'età con questo giorno
        If Not IsDate(sBirthdate) Then
            ' An invalid date string becomes today, which gives age 0; a future date is clamped
            ' the same way below.
            dBirthdate = Now()
        Else
            dBirthdate = CDate(sBirthdate)
        End If

        'Se la data di nascita è maggiore della data corrente metto la data di nascita a oggi.
        If dBirthdate > Now Then dBirthdate = Now

        'Calcolo l'età
        CalcolaEta = DateDiff("yyyy", dBirthdate, Now())

        'Il giorno della nascita fa parte dell'età. Di conseguenza se il compleanno non è ancora arrivato devo diminuire l'età corrente.
        'Imposto l'anno corrente alla data di nascita e nel caso la data sia maggiore della data corrente vuol dire che non ho ancora compiuto gli anni
        If DateSerial(Year(Now()), Month(dBirthdate), DateAndTime.Day(dBirthdate)) > Now Then
            ' DateSerial rolls an out-of-range day forward, so a birthday on 29 February falls on
            ' 1 March in non-leap years and the decrement still applies on 28 February.
            CalcolaEta = CalcolaEta - 1
        End If
    End Function

    'Calcola il toale delle ore effettuate (Totale servizio - permesso NDR).
    Public Function CalcolaTotOreEffettuate(ByVal dvD_SchemaLavoro As DataView, ByVal dvD_FiltraggioOrario As DataView, _
    ByVal iTurno As Integer, ByVal iIDMansione As Integer, ByVal sTotOreServizio As String, ByVal sTotOrePermessoNDR As String, _
    ByVal sTotOreRecuperoMP As String, ByVal sTotOreRecuperoMP_CNG As String, ByVal sTotOrePausaPranzo As String, ByVal bFiltraTotale As Boolean) As String
        Dim iMinTotOreEffettuate, iMinTotServizio, iMinPermessoNDR, iMinPausaPranzo, iMinRecuperoMP As Integer
        Dim iMinRecuperoMP_CNG As Integer

        iMinTotServizio = ConvertiOreToMinuti(sTotOreServizio)
        iMinPermessoNDR = ConvertiOreToMinuti(sTotOrePermessoNDR)
        iMinRecuperoMP = ConvertiOreToMinuti(sTotOreRecuperoMP)
        iMinRecuperoMP_CNG = ConvertiOreToMinuti(sTotOreRecuperoMP_CNG)
        iMinPausaPranzo = ConvertiOreToMinuti(sTotOrePausaPranzo)
        ' NDR permit and both recovery amounts add to service time while the lunch break is taken
        ' off; a negative sum becomes 0 on the next line.
        iMinTotOreEffettuate = iMinTotServizio + iMinPermessoNDR + iMinRecuperoMP + iMinRecuperoMP_CNG - iMinPausaPranzo

        If iMinTotOreEffettuate < 0 Then iMinTotOreEffettuate = 0
        'Filtro le timbrature per fascia e per tipo orario - per TIPOLOGIA PRESTAZIONE(mansione)
        If bFiltraTotale = True AndAlso dvD_FiltraggioOrario.Count > 0 AndAlso iMinTotOreEffettuate > 0 Then
            ' Bands run F1 to F4 on the same ByRef total, so a replacement by one band is what the
            ' next band tests. E.g. 470 min in F1 range 465-495 filtered to 480 becomes 480 before
            ' F2. Row 0 of dvD_SchemaLavoro is read there, so that view must not be empty.
            FiltraTotOrePerFascia(dvD_SchemaLavoro, dvD_FiltraggioOrario, iTurno, iIDMansione, iMinTotOreEffettuate, "F1")
            FiltraTotOrePerFascia(dvD_SchemaLavoro, dvD_FiltraggioOrario, iTurno, iIDMansione, iMinTotOreEffettuate, "F2")
            FiltraTotOrePerFascia(dvD_SchemaLavoro, dvD_FiltraggioOrario, iTurno, iIDMansione, iMinTotOreEffettuate, "F3")
            FiltraTotOrePerFascia(dvD_SchemaLavoro, dvD_FiltraggioOrario, iTurno, iIDMansione, iMinTotOreEffettuate, "F4")
        End If

        CalcolaTotOreEffettuate = ConvertiMinutiToOre(iMinTotOreEffettuate, True)
    End Function

    ''' <summary>
    ''' Replaces iMinTimbratura with the band's filtered total when it lies inside the band's
    ''' inclusive range; only row 0 of both views is read.
    ''' </summary>
    Public Sub FiltraTotOrePerFascia(ByVal dvD_SchemaLavoro As DataView, ByVal dvD_FiltraggioOrario As DataView, _
    ByVal iTurno As Integer, ByVal iIDMansione As Integer, ByRef iMinTimbratura As Integer, ByVal sFascia As String)
        Dim iMinDa, iMinA, iMinTimbraturaFiltrata As Integer

        'RIP 2Darea
        If dvD_SchemaLavoro(0)("IDConteggio") = Conteggio.Turno1_RipDF_2RP OrElse dvD_SchemaLavoro(0)("IDConteggio") = Conteggio.Turno1_RipSDF_2RP OrElse dvD_SchemaLavoro(0)("IDConteggio") = Conteggio.Turno1_RipSDF_4RP Then
            ' For these three counting types the band must also match the task ID; an ApplicaTurno
            ' of 0 never applies.
            If dvD_FiltraggioOrario(0)(sFascia & "_ApplicaTurno") = iTurno AndAlso dvD_FiltraggioOrario(0)(sFascia & "_ApplicaTurno") > 0 Then
                If dvD_FiltraggioOrario(0)(sFascia & "_ApplicaMansione") = iIDMansione Then
                    iMinDa = ConvertiOreToMinuti(dvD_FiltraggioOrario(0)(sFascia & "_Totale1"))
                    iMinA = ConvertiOreToMinuti(dvD_FiltraggioOrario(0)(sFascia & "_Totale2"))
                    iMinTimbraturaFiltrata = ConvertiOreToMinuti(dvD_FiltraggioOrario(0)(sFascia & "_TotaleFiltrato"))
                    ' Both ends are inclusive; a value exactly equal to Totale1 or Totale2 is
                    ' replaced.
                    If iMinTimbratura >= iMinDa AndAlso iMinTimbratura <= iMinA Then iMinTimbratura = iMinTimbraturaFiltrata
                End If
            End If
        Else
            ' For other counting types only the shift must match; the band's task column is not
            ' consulted.
            If dvD_FiltraggioOrario(0)(sFascia & "_ApplicaTurno") = iTurno AndAlso dvD_FiltraggioOrario(0)(sFascia & "_ApplicaTurno") > 0 Then
                iMinDa = ConvertiOreToMinuti(dvD_FiltraggioOrario(0)(sFascia & "_Totale1"))
                iMinA = ConvertiOreToMinuti(dvD_FiltraggioOrario(0)(sFascia & "_Totale2"))
                iMinTimbraturaFiltrata = ConvertiOreToMinuti(dvD_FiltraggioOrario(0)(sFascia & "_TotaleFiltrato"))
                If iMinTimbratura >= iMinDa AndAlso iMinTimbratura <= iMinA Then iMinTimbratura = iMinTimbraturaFiltrata
            End If
        End If
    End Sub

    ''' <summary>
    ''' A punch worth 0 minutes or an empty filter view is returned only converted back, with no
    ''' band applied.
    ''' </summary>
    Public Function FiltraTimbratura(ByVal dvD_FiltraggioOrario As DataView, _
    ByVal iTurno As Byte, ByVal iIDMansione As Byte, ByVal sOrario As String, ByVal sVerso As String) As String
        Dim iMinTimbratura As Integer

        iMinTimbratura = ConvertiOreToMinuti(sOrario)
        ' Bands F1 to F4 run in order on the same value, as in CalcolaTotOreEffettuate.
        If dvD_FiltraggioOrario.Count > 0 AndAlso iMinTimbratura > 0 Then
            FiltraTimbraturaPerFascia(dvD_FiltraggioOrario, iTurno, iIDMansione, iMinTimbratura, "F1", sVerso)
            FiltraTimbraturaPerFascia(dvD_FiltraggioOrario, iTurno, iIDMansione, iMinTimbratura, "F2", sVerso)
            FiltraTimbraturaPerFascia(dvD_FiltraggioOrario, iTurno, iIDMansione, iMinTimbratura, "F3", sVerso)
            FiltraTimbraturaPerFascia(dvD_FiltraggioOrario, iTurno, iIDMansione, iMinTimbratura, "F4", sVerso)
        End If
        Return ConvertiMinutiToOre(iMinTimbratura, True)
    End Function

    ''' <summary>
    ''' The Integer minutes reach this String ByRef parameter through a temporary, and VB copies the
    ''' value back to the caller after the call.
    ''' </summary>
    Public Sub FiltraTimbraturaPerFascia(ByVal dvD_FiltraggioOrario As DataView, ByVal iTurno As Byte, ByVal iIDMansione As Byte, ByRef iMinTimbratura As String, ByVal sFascia As String, ByVal sVerso As String)
        ' "E" and "U" are turned into the column names "Entrata" and "Uscita"; any verso other
        ' than these and the two Auto values leaves the punch unchanged.
        If sVerso = "E" Then
            sVerso = "Entrata"
        ElseIf sVerso = "U" Then
            sVerso = "Uscita"
        End If

        If sVerso = "Entrata" OrElse sVerso = "Uscita" Then
            Dim iFiltraDa, iFiltraA, iFiltrata As Integer

            ' Columns are named band, underscore, verso and suffix, e.g. "F2_Entrata1",
            ' "F2_Entrata2" and "F2_EntrataFiltrata".
            iFiltraDa = ConvertiOreToMinuti(dvD_FiltraggioOrario(0)(sFascia & "_" & sVerso & "1"))
            iFiltraA = ConvertiOreToMinuti(dvD_FiltraggioOrario(0)(sFascia & "_" & sVerso & "2"))
            iFiltrata = ConvertiOreToMinuti(dvD_FiltraggioOrario(0)(sFascia & "_" & sVerso & "Filtrata"))

            ' Range replacement ignores shift and task; only the punch time decides.
            If iMinTimbratura >= iFiltraDa AndAlso iMinTimbratura <= iFiltraA Then iMinTimbratura = iFiltrata
        ElseIf sVerso = "EntrataAuto" OrElse sVerso = "UscitaAuto" Then
            ' Auto versos need both shift and task to match, with a shift above 0.
            If dvD_FiltraggioOrario(0)(sFascia & "_ApplicaTurno") = iTurno AndAlso dvD_FiltraggioOrario(0)(sFascia & "_ApplicaTurno") > 0 Then
                If dvD_FiltraggioOrario(0)(sFascia & "_ApplicaMansione") = iIDMansione Then
                    ' The punch is replaced by the band's fixed "F1_EntrataAuto" or
                    ' "F1_UscitaAuto" value with no range check.
                    iMinTimbratura = ConvertiOreToMinuti(dvD_FiltraggioOrario(0)(sFascia & "_" & sVerso))
                End If
            End If
        End If
    End Sub 'FiltraTimbraturaPerFascia

    'Calcola il toale delle ore Straordinario (Totale servizio - impegno).
    Public Function CalcolaTotOreStraordinari(ByVal sTotOreEffettuate As String, ByVal sTotOreDovute As String) As String
        Dim iTotMinEffettuati, iTotMinDovuti, iTotMinStraordinari As Integer

        iTotMinEffettuati = ConvertiOreToMinuti(sTotOreEffettuate)
        iTotMinDovuti = ConvertiOreToMinuti(sTotOreDovute)
        ' E.g. 510 min worked and 432 min due give 78 min of overtime; working less than due gives
        ' 0, never a negative value.
        iTotMinStraordinari = iTotMinEffettuati - iTotMinDovuti

        If iTotMinStraordinari < 0 Then iTotMinStraordinari = 0

        Return ConvertiMinutiToOre(iTotMinStraordinari, True)
    End Function 'CalcolaTotOreStraordinari

    'Calcola il toale delle ore tra ORA1 e ORA2.
    Public Function CalcolaTotaleOre(ByVal sOra1 As String, ByVal sOra2 As String, ByVal iOra1_DiOggi As Byte, ByVal iOra2_DiOggi As Byte) As String
        Dim iMinOra1, iMinOra2, iTotMinuti As Integer

        ' A non-zero flag moves that time onto the next day by adding 1440 minutes (24 h).
        iMinOra1 = ConvertiOreToMinuti(sOra1) + IIf(iOra1_DiOggi = 0, 0, 1440)
        iMinOra2 = ConvertiOreToMinuti(sOra2) + IIf(iOra2_DiOggi = 0, 0, 1440)

        ' If the end still comes before the start, the span is taken to cross midnight: 22:00 to
        ' 06:00 with both flags 0 gives 1440-1320+360 = 480 min. Equal times give 0.
        If iMinOra2 >= iMinOra1 Then iTotMinuti = iMinOra2 - iMinOra1 Else iTotMinuti = (1440 - iMinOra1 + iMinOra2)

        Return ConvertiMinutiToOre(iTotMinuti, True)
    End Function

End Module
