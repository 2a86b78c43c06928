Imports System.Data.SqlClient

Partial Module ModFunzioniUtili
#Region "Funzioni di determinazione OreDovute/Effettuate/Ecc"
    ''' -----------------------------------------------------------------------------
    ''' Project	 : OverTime.NET
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Determina il numero di timbrature valide inserite nel DataSet passato come
    ''' argomento, visualizzate in tmb. 
    ''' </summary>
    ''' <param name="ds">DataSet contenente le timbrature</param>
    ''' <returns>integer</returns>
    ''' -----------------------------------------------------------------------------
    Public Function DetNumTimbratureValide(ByVal ds As dsD_Timbratura) As Integer
        Dim i As Integer = 0
        Dim iTot As Integer = 0
        While i < ds.D_Timbratura.Rows.Count
            ' A punch counts only when it is not marked "I" and its TimbraturaDiOggi flag is 0;
            ' entries and exits count alike.
            If ds.D_Timbratura.Rows(i).Item("Inserimento") <> "I" AndAlso _
                ds.D_Timbratura.Rows(i).Item("TimbraturaDiOggi") = 0 Then

                iTot += 1
            End If

            '-> Tabella D_Timbratura
            'CodDip  Data   Inserimento  Flag   Verso  Ora
            'A0002	07/10/06	I	    F	    E	    08:00
            '   0       0        0        0       0       0
            i += 1
        End While
        Return iTot
    End Function

    ''' -----------------------------------------------------------------------------
    ''' Project	 : OverTime.NET
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Determina il numero di timbrature valide inserite nel DataVew passato come
    ''' argomento, visualizzate in tmb. Questa funzione è specifica x l'uscita 
    ''' dell DataGrid della videata di imputazione
    ''' </summary>
    ''' <param name="dv">DataView contenente le timbrature</param>
    ''' <returns>integer</returns>
    ''' -----------------------------------------------------------------------------
    Public Function DetNumTimbratureValideDV(ByVal dv As DataView) As Integer
        Dim i As Integer = 0
        Dim iTot As Integer = 0
        While i < dv.Count
            ' Same rule as DetNumTimbratureValide, applied only to rows the view exposes, so the
            ' view's filter decides which punches are counted.
            If dv.Item(i).Item("Inserimento") <> "I" AndAlso _
                dv.Item(i).Item("TimbraturaDiOggi") = 0 Then
                iTot += 1
            End If
            i += 1
        End While
        Return iTot
    End Function


    ''' -----------------------------------------------------------------------------
    ''' Project	 : OverTime.NET
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Determina le ore dovute sulla base del conteggio utilizzato e del fatto se
    ''' il giorno corrente è un giorno lavorativo e/o di rientro, e quindi dovute.
    ''' </summary>
    ''' <param name="dvD_SchemaLavoro">tabella di schemi di lavoro</param>
    ''' <param name="iTurno">indicatore del turno corrente</param>
    ''' <returns>ore dovute nel sistema +/H/M(con segno +/-)</returns>
    ''' -----------------------------------------------------------------------------
    Public Function DetOreDovute(ByVal dvD_SchemaLavoro As DataView, _
            ByVal iTurno As Integer, ByVal dDataCorrente As Date, _
            ByVal sTotOreEffettuate As String) As String

        ' Only row 0 of the view is read, so the caller must filter it to the scheme in force for
        ' dDataCorrente; an empty view fails here. An empty string result means no hours are owed
        ' that day.
        Select Case dvD_SchemaLavoro(0).Item("IDConteggio")
            '-- Conteggi che prevedono in turno di rientro ripetitivo su base SETTIMANALE (forma fissa) --------------------
            Case ModVarGlobaliApp.Conteggio.Turno1_RipDF, _
                    ModVarGlobaliApp.Conteggio.Turno1_RipSDF, _
                    ModVarGlobaliApp.Conteggio.Turno1_RipDF_2RP, _
                    ModVarGlobaliApp.Conteggio.Turno1_RipSDF_2RP, _
                    ModVarGlobaliApp.Conteggio.Turno1_RipSDF_4RP, _
                    ModVarGlobaliApp.Conteggio.Turno2_RipDF, _
                    ModVarGlobaliApp.Conteggio.Turno2_RipSDF, _
                    ModVarGlobaliApp.Conteggio.Docente, _
                    ModVarGlobaliApp.Conteggio.Specializzando

                ' Fixed weekly schemes are decided by IsGiornoLavorativo from the date alone;
                ' iTurno and sTotOreEffettuate are not used.
                Return IsGiornoLavorativo(dvD_SchemaLavoro, dDataCorrente)

            Case ModVarGlobaliApp.Conteggio.Turno1_RipVariabile, _
                     ModVarGlobaliApp.Conteggio.Turno2_RipVariabile
                'Turno1_RipVariabile/2_Ottimista
                If dDataCorrente.DayOfWeek = DayOfWeek.Sunday OrElse _
                    Festa(dDataCorrente) Then
                    Return "" '-- Domenca
                Else
                    ' Variable-return schemes owe the first band's hours on every non-holiday day
                    ' from Monday to Saturday, whatever iTurno is.
                    Return dvD_SchemaLavoro(0).Item("F1_OreDovute")
                End If

            Case ModVarGlobaliApp.Conteggio.Turno2_RipDF_NTurno
                'Turno2_RipDF_NTurno
                If dDataCorrente.DayOfWeek = DayOfWeek.Sunday OrElse _
                                    Festa(dDataCorrente) Then
                    Return "" '-- Domenca
                ElseIf IsDate(sTotOreEffettuate) Then
                    ' Here owed hours depend on iTurno only when valid worked time was passed;
                    ' otherwise the day owes nothing. An iTurno outside 1 to 3 matches no case, so
                    ' the function ends without a Return and yields Nothing.
                    Select Case iTurno
                        Case 1
                            Return dvD_SchemaLavoro(0).Item("F1_OreDovute")
                        Case 2
                            Return dvD_SchemaLavoro(0).Item("F2_OreDovute")
                        Case 3
                            Return dvD_SchemaLavoro(0).Item("F3_OreDovute")
                    End Select
                Else
                    Return "" '-- Domenca
                End If
            ' Turno3 schemes do not look at Sundays or holidays. The owed hours are the span of
            ' the band chosen by iTurno, worked out from its entry and exit with both day flags 0.
            Case ModVarGlobaliApp.Conteggio.Turno3, ModVarGlobaliApp.Conteggio.Turno3_Rotazione6gg
                'Turno3/Turno3_Rotazione6gg
                If IsDate(sTotOreEffettuate) Then
                    Select Case iTurno
                        Case 1
                            Return CalcolaTotaleOre(CStr(dvD_SchemaLavoro(0).Item("F1_Entrata")), CStr(dvD_SchemaLavoro(0).Item("F1_Uscita")), 0, 0)
                        Case 2
                            Return CalcolaTotaleOre(CStr(dvD_SchemaLavoro(0).Item("F2_Entrata")), CStr(dvD_SchemaLavoro(0).Item("F2_Uscita")), 0, 0)
                        Case 3
                            Return CalcolaTotaleOre(CStr(dvD_SchemaLavoro(0).Item("F3_Entrata")), CStr(dvD_SchemaLavoro(0).Item("F3_Uscita")), 0, 0)
                        Case 4, 5
                            Return ""
                    End Select
                Else
                    Return ""
                End If
            Case Else
                Return "" '-- Domenca
        End Select
    End Function

    ''' -----------------------------------------------------------------------------
    ''' Project	 : OverTime.NET
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Determina se le ore dovute vanno considerate oppure no poichè il giorno atteso
    ''' è corto (sotto certe ore) e quindi non va considerato, non essendo lavorativo.
    ''' </summary>
    ''' <param name="dvD_SchemaLavoro">tabella di schemi di lavoro</param>
    ''' <returns>ore dovute nel sistema +/H/M(con segno +/-)</returns>
    ''' -----------------------------------------------------------------------------
    Public Function DetOreDovuteGiornoCorto(ByVal dvD_SchemaLavoro As DataView) As String

        ' The bands are tried from F1 to F4 and the first one applied as Mattina wins. Changing
        ' this order changes the result when more than one band is a morning band.
        If dvD_SchemaLavoro(0).Item("F1_ApplicaTurno") = ModVarGlobaliApp.FasciaOraria.Mattina Then
            Return dvD_SchemaLavoro(0).Item("F1_OreDovute")
        ElseIf dvD_SchemaLavoro(0).Item("F2_ApplicaTurno") = ModVarGlobaliApp.FasciaOraria.Mattina Then
            Return dvD_SchemaLavoro(0).Item("F2_OreDovute")
        ElseIf dvD_SchemaLavoro(0).Item("F3_ApplicaTurno") = ModVarGlobaliApp.FasciaOraria.Mattina Then
            Return dvD_SchemaLavoro(0).Item("F3_OreDovute")
        ElseIf dvD_SchemaLavoro(0).Item("F4_ApplicaTurno") = ModVarGlobaliApp.FasciaOraria.Mattina Then
            Return dvD_SchemaLavoro(0).Item("F4_OreDovute")
        Else
            Return "" '-- Domenca
        End If
    End Function

    ''' -----------------------------------------------------------------------------
    ''' Project	 : OverTime.NET
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Determina se le ore dovute vanno considerate oppure no poichè il giorno atteso
    ''' è lungo (rientro pomeridiano).
    ''' </summary>
    ''' <param name="dvD_SchemaLavoro">tabella di schemi di lavoro</param>
    ''' <returns>ore dovute nel sistema +/H/M(con segno +/-)</returns>
    ''' -----------------------------------------------------------------------------
    Public Function DetOreDovuteGiornoLungo(ByVal dvD_SchemaLavoro As DataView) As String

        ' Same first-match order as DetOreDovuteGiornoCorto, looking for the afternoon-return
        ' band.
        If dvD_SchemaLavoro(0).Item("F1_ApplicaTurno") = ModVarGlobaliApp.FasciaOraria.RientroPomeridiano Then
            Return dvD_SchemaLavoro(0).Item("F1_OreDovute")
        ElseIf dvD_SchemaLavoro(0).Item("F2_ApplicaTurno") = ModVarGlobaliApp.FasciaOraria.RientroPomeridiano Then
            Return dvD_SchemaLavoro(0).Item("F2_OreDovute")
        ElseIf dvD_SchemaLavoro(0).Item("F3_ApplicaTurno") = ModVarGlobaliApp.FasciaOraria.RientroPomeridiano Then
            Return dvD_SchemaLavoro(0).Item("F3_OreDovute")
        ElseIf dvD_SchemaLavoro(0).Item("F4_ApplicaTurno") = ModVarGlobaliApp.FasciaOraria.RientroPomeridiano Then
            Return dvD_SchemaLavoro(0).Item("F4_OreDovute")
        Else
            Return "" '-- Domenca
        End If
    End Function

#End Region

#Region "Funzioni per il recupero"
    ''' -----------------------------------------------------------------------------
    ''' Project	 : OverTime.NET
    ''' -----------------------------------------------------------------------------
    ''' <param name="dtR_Contatori">Datatable dei contatori</param>
    ''' <param name="dvD_SchemaLavoro">DataView dello schema di lavoro</param>
    ''' <param name="iTotMinRecuperoRichiesto">Minuti di recupero richiesto</param>
    ''' <param name="iTotMinRecuperoMP_Attuale">Minuti di recupero già presi oggi</param>
    ''' <returns>Array di 4 integer, 1=> recupero richiesto, 2=> recupero residuo già usufruibile, 3=> recupero autorizzato attuale, 4=> recupero negativo</returns>
    ''' -----------------------------------------------------------------------------
    Public Function DetRecuperoAutorizzato(ByVal dtR_Contatori As DataTable, _
            ByVal dvD_SchemaLavoro As DataView, ByVal iTotMinRecuperoRichiesto As Integer, _
            ByVal iTotMinRecuperoMP_Attuale As Integer, ByVal iTotMinRecuperoMP_CNG_Attuale As Integer, _
            ByVal iTurno As Integer, ByVal dDataCorrente As Date _
            ) As Array

        Dim iArrayDIR(3) As Integer '1=> i minuti di recupero richiesto
        '                                 '2=> il rec. residuo già usufruibile
        '                                 '3=> il rec. attualmente autorizzato
        '                                 '4=> il rec. negativo dopo il recupero
        iArrayDIR(0) = 0
        iArrayDIR(1) = 0
        iArrayDIR(2) = 0
        ' The slots are 0-based, so the existing comment's 1 to 4 are indexes 0 to 3. All four are
        ' set again in whichever branch below runs.
        iArrayDIR(3) = 0
        'Imposto il 2° valore del array (Minuti totali di recupero
        'maturato gg precedenti)
        Dim iTotMinRecMaturatoPrecedentemente As Integer = _
                    ConvertiOreToMinuti(CStr(dtR_Contatori.Rows(0).Item("Recupero_Maturato"))) _
                    - ConvertiOreToMinuti(CStr(dtR_Contatori.Rows(0).Item("Recupero_Preso"))) _
                    - ConvertiOreToMinuti(CStr(dtR_Contatori.Rows(0).Item("Recupero_PresoCNG"))) _
                    - ConvertiOreToMinuti(CStr(dtR_Contatori.Rows(0).Item("Recupero_PresoCNM"))) _
                    + iTotMinRecuperoMP_Attuale + iTotMinRecuperoMP_CNG_Attuale
        'Recupero maturato
        'Recupero preso
        'Recupero preso e acquisito

        'RECUPERO RICHIESTO
        '=> Se iTotMinRecuperoRichiesto è con segno negativo allora significa che il dipendente
        '   ha scelto di prendere il totale di recupero dovuto
        '   quindi compio il calcolo necessario per evitare eccessi di rec. presi
        If iTotMinRecuperoRichiesto = -1 Then
            '--Nel caso il dipendente avesse scelta di prendere le ore di recupero dovute
            '--non faccio i calcoli ma assegno le ore di recupero dovute al rec. richiesto.
            If dvD_SchemaLavoro(0).Item("IDConteggio") = ModVarGlobaliApp.Conteggio.Turno3 _
                    OrElse dvD_SchemaLavoro(0).Item("IDConteggio") = ModVarGlobaliApp.Conteggio.Turno3_Rotazione6gg Then
                'La pratica dell'utenza AEP prevede che nel Turno3 quando il dip. intende fare il recupero di tutte le 
                'ore possa prendere il REC 6:00 e beneficiare delle 6 h di recupero al pari del Non Risparmio
                iTotMinRecuperoRichiesto = 360
            Else
                ' Only exactly -1 takes this path; any other negative request is compared as it
                ' stands. Other schemes ask DetOreDovute for the day's owed hours. "06:00" is
                ' passed only so the IsDate test on worked hours succeeds for Turno2_RipDF_NTurno
                ' and Turno3. On a Sunday or holiday those schemes give back an empty string.
                iTotMinRecuperoRichiesto = _
                        ConvertiOreToMinuti(DetOreDovute(dvD_SchemaLavoro, iTurno, dDataCorrente, "06:00"))
            End If
        End If
        'Imposto il 1° valore del array (Minuti totali di recupero richiesto)
        'Calcolo RECUPERO AUTORIZZATO: In base al rec da recuperare
        'comparo il recupero richiesto con quello resicuo ancora disponibile(2° strato).
        '=> Se quello richiesto è inferiore o uguale a quello resiuo, allora
        '   autorizzo il recupero richiesto
        '=> Se quello resiuo è superiore a zero ma minore al richiesto, allora
        '   autorizzo quello resiuo disponibile
        '=> Per tutte le altre combinazioni autorizzo 0=zero ore di recupero

        If iTotMinRecMaturatoPrecedentemente >= iTotMinRecuperoRichiesto Then
            ' The balance is matured minus the three taken counters, plus the minutes taken today.
            ' Example in minutes: matured 600, taken 120, CNG and CNM 0, MP today 60, CNG today 0
            ' gives 600 - 120 + 60 = 540. A 300-minute request fits, so the result is {300, 540,
            ' 300, 0}.
            iArrayDIR(0) = iTotMinRecuperoRichiesto
            iArrayDIR(1) = iTotMinRecMaturatoPrecedentemente
            iArrayDIR(2) = iTotMinRecuperoRichiesto
            iArrayDIR(3) = 0
        ElseIf iTotMinRecMaturatoPrecedentemente > 0 Then
            ' With a positive balance smaller than the request, the whole balance is authorised
            ' and the uncovered part goes in slot 3. With balance 540 and request 600 the result
            ' is {600, 540, 540, 60}.
            iArrayDIR(0) = iTotMinRecuperoRichiesto
            iArrayDIR(1) = iTotMinRecMaturatoPrecedentemente
            iArrayDIR(2) = iTotMinRecMaturatoPrecedentemente
            iArrayDIR(3) = iTotMinRecuperoRichiesto - iTotMinRecMaturatoPrecedentemente
        Else
            ' With a balance of zero or less nothing is authorised and slot 3 stays 0. Slot 1
            ' carries the balance as computed, negative included.
            iArrayDIR(0) = iTotMinRecuperoRichiesto
            iArrayDIR(1) = iTotMinRecMaturatoPrecedentemente
            iArrayDIR(2) = 0
            iArrayDIR(3) = 0
        End If
        Return iArrayDIR
    End Function
#End Region

#Region "Funzioni x calcolo ferie/permessi/ecc"

    ''' -----------------------------------------------------------------------------
    ''' Project	 : OverTime.NET
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Determina il numero di giorni dovuti tra le date date come argment nella
    ''' tabella di schemi di lavoro della giunta e riportata come argomento.
    ''' </summary>
    ''' <param name="dvD_SchemaLavoro">Tabella Schemi di lavoro</param>
    ''' <param name="iIndex">Indice da cui partire per l'analisi degli schemi della tabella</param>
    ''' <param name="dData1">Data di inizio</param>
    ''' <param name="dData2">Data di fine</param>
    ''' <returns>byte giorni di ferie dovuti</returns>
    ''' -----------------------------------------------------------------------------
    Public Function DetGiorniDovuti(ByVal dvD_SchemaLavoro As DataView, _
            ByVal iIndex As Integer, ByVal dData1 As Date, ByVal dData2 As Date) As Byte
        '-- Definisco la data di partenza per determinare il n gg di ferie dovuti
        Dim dDataCorrente As Date = dData1
        ' The counter is a Byte and VB checks integer overflow by default, so a range with more
        ' than 255 owed days throws OverflowException.
        Dim iGgDovuti As Byte = 0


        ' Both ends are inclusive. If dData1 is after dData2 the loop never runs and 0 is
        ' returned.
        While dDataCorrente >= dData1 AndAlso dDataCorrente <= dData2
            ' The scheme row at iIndex is applied to every day of the range, so a scheme change
            ' inside the range is not seen. Schemes not listed here add no days.
            Select Case dvD_SchemaLavoro(iIndex).Item("IDConteggio")
                Case ModVarGlobaliApp.Conteggio.Turno1_RipDF, _
                     ModVarGlobaliApp.Conteggio.Turno1_RipDF_2RP, _
                     ModVarGlobaliApp.Conteggio.Turno1_RipVariabile, _
                     ModVarGlobaliApp.Conteggio.Turno2_RipDF, _
                     ModVarGlobaliApp.Conteggio.Turno2_RipDF_NTurno, _
                     ModVarGlobaliApp.Conteggio.Turno2_RipVariabile, _
                     ModVarGlobaliApp.Conteggio.Turno3, _
                     ModVarGlobaliApp.Conteggio.Turno3_Rotazione6gg, _
                     ModVarGlobaliApp.Conteggio.Docente, _
                     ModVarGlobaliApp.Conteggio.Specializzando
                    'solo se non è domenica è un gg dovuto
                    If dDataCorrente.DayOfWeek <> DayOfWeek.Sunday _
                       AndAlso Festa(dDataCorrente) = False Then
                        iGgDovuti += 1  '++
                    End If
                ' Example: a Monday-to-Sunday week with no holidays counts 6 days in the case
                ' above and 5 here.
                Case ModVarGlobaliApp.Conteggio.Turno1_RipSDF, _
                       ModVarGlobaliApp.Conteggio.Turno1_RipSDF_2RP, _
                       ModVarGlobaliApp.Conteggio.Turno1_RipSDF_4RP, _
                       ModVarGlobaliApp.Conteggio.Turno2_RipSDF
                    'solo se non è sabato o domenica è un gg dovuto
                    If dDataCorrente.DayOfWeek <> DayOfWeek.Saturday _
                              AndAlso dDataCorrente.DayOfWeek <> DayOfWeek.Sunday _
                             AndAlso Festa(dDataCorrente) = False Then
                        iGgDovuti += 1 '++
                    End If
            End Select
            dDataCorrente = DateAdd(DateInterval.Day, 1, dDataCorrente)
        End While
        Return iGgDovuti
    End Function

    ''' -----------------------------------------------------------------------------
    ''' Project	 : OverTime.NET
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Determina i giorni di distanza dall'ultimo riposo specificato dalla data
    ''' corrente.
    ''' </summary>
    ''' <param name="dt">Tabella di schemi di lavoro</param>
    ''' <param name="iIDAssenzaRiposo">ID del tipo di assenza riposo</param>
    ''' <param name="dDataCorrente">Data corrente da cui commciare il calcolo del distaco dell'ultimo riposo</param>
    ''' <returns>byte numero di gg prima del riposo</returns>
    ''' -----------------------------------------------------------------------------
    Public Function DetUltimoRiposo(ByVal dt As DataTable, _
            ByVal iIDAssenzaRiposo As Integer, _
            ByVal dDataCorrente As Date) As Byte
        Dim dv As DataView
        ' i counts back from yesterday (1) to a week ago (7). With fewer than 7 rows in dt the
        ' search is skipped and 1 is returned. If no rest is found within 7 days the loop ends
        ' with 8.
        Dim i As Byte = 1
        If dt.Rows.Count >= 7 Then
            '-- Determino il numero di giorni dall'ultimo riposo
            While i <= 7
                ' A date literal inside # # in a DataColumn expression is read month first, hence
                ' MM/dd/yyyy. Every one of the 7 days back must have a row in dt, because dv(0) is
                ' read without checking the count. Only IDAssenza1 is compared.
                dv = FiltraDataTable(dt, "Data = #" & _
                        Format(DateAdd(DateInterval.Day, -i, dDataCorrente), "MM/dd/yyyy") & "#", _
                        "Data")
                '---- Determino se il riposo è preso o meno
                If dv(0).Item("IDAssenza1") = iIDAssenzaRiposo Then
                    Exit While
                End If
                i += 1
            End While
        End If
        Return i
    End Function
#End Region

#Region "Funzioni a seconda della tabella passata"
#Region "Timbrature"
    ''' -----------------------------------------------------------------------------
    ''' Project	 : OverTime.NET
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Calcola il tot delle ore di servizio sul Dataset delle timbrature preso come
    ''' argomento.
    ''' </summary>
    ''' <param name="dvD_Timbratura">Dataview delle timbrature</param>
    ''' <returns>sTotOreServizio</returns>
    ''' -----------------------------------------------------------------------------
    Public Function CalcolaTotOreServizioDV(ByVal dvD_Timbratura As DataView) As String
        Dim i As Integer = 0
        Dim sOraEnt As String = ""
        Dim sOraUsc As String = ""
        Dim bTimbOgg As Byte 'Variabile temp per indicare se la timbratura è di oggi
        Dim iTotMininuti As Integer = 0
        Dim sTotOreServizio As String = ""

        ' Punches are paired in the order the view exposes them, and each exit closes the latest
        ' entry before it. A second entry with no exit in between replaces the first. An exit with
        ' no open entry adds nothing, and an entry still open at the end is dropped. Rows marked
        ' "I" take no part in pairing.
        While i < dvD_Timbratura.Count
            'Controllo timbr. valida
            If dvD_Timbratura(i).Item("Inserimento") <> "I" Then
                'Controllo se è E o U
                Select Case dvD_Timbratura(i).Item("Verso")
                    '-- Cerco la timbratura in entrata
                    Case "E"
                        sOraEnt = dvD_Timbratura(i).Item("OrarioFiltrato")
                        bTimbOgg = dvD_Timbratura(i).Item("TimbraturaDiOggi")
                    Case "U"
                        sOraUsc = dvD_Timbratura(i).Item("OrarioFiltrato")
                        'Determino il tot delle ore
                        If IsDate(sOraEnt) Then
                            ' The entry's TimbraturaDiOggi flag is passed first and the exit's
                            ' second. Example: two pairs each four hours long add 240 + 240 = 480
                            ' minutes.
                            iTotMininuti += ConvertiOreToMinuti(CalcolaTotaleOre(sOraEnt, sOraUsc, bTimbOgg, dvD_Timbratura(i).Item("TimbraturaDiOggi")))
                        End If
                        'Resetto le variabili temp xchè mi attendo un sequenza OUT-IN
                        sOraEnt = ""
                        sOraUsc = ""
                End Select
            End If
            i += 1
        End While

        ' With no complete pair, or a total of zero, an empty string is returned rather than a
        ' formatted zero.
        If iTotMininuti > 0 Then
            sTotOreServizio = ConvertiMinutiToOre(iTotMininuti, True)
        End If
        Return sTotOreServizio
    End Function
    ''' -----------------------------------------------------------------------------
    ''' Project	 : OverTime.NET
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Calcola il tot delle ore di servizio sul Dataset delle timbrature preso come
    ''' argomento.
    ''' </summary>
    ''' <param name="dsD_Timbratura">Dataset delle timbrature</param>
    ''' <returns>sTotOreServizio</returns>
    ''' -----------------------------------------------------------------------------
    Public Function CalcolaTotOreServizio(ByVal dsD_Timbratura As dsD_Timbratura) As String
        Dim i As Integer = 0
        Dim sOraEnt As String = ""
        Dim sOraUsc As String = ""
        Dim bTimbOgg As Byte 'Variabile temp per indicare se la timbratura è di oggi
        Dim iTotMininuti As Integer = 0
        Dim sTotOreServizio As String = ""

        ' Same pairing rules as CalcolaTotOreServizioDV, but rows come from the first table in
        ' stored order instead of a sorted view. The exit flag is converted to Byte explicitly.
        While i < dsD_Timbratura.Tables(0).Rows.Count
            'Controllo timbr. valida
            If dsD_Timbratura.Tables(0).Rows(i).Item("Inserimento") <> "I" Then
                'Controllo se è E o U
                Select Case dsD_Timbratura.Tables(0).Rows(i).Item("Verso")
                    '-- Cerco la timbratura in entrata
                    Case "E"
                        sOraEnt = dsD_Timbratura.Tables(0).Rows(i).Item("OrarioFiltrato")
                        bTimbOgg = dsD_Timbratura.Tables(0).Rows(i).Item("TimbraturaDiOggi")
                    Case "U"
                        sOraUsc = dsD_Timbratura.Tables(0).Rows(i).Item("OrarioFiltrato")
                        'Determino il tot delle ore
                        If IsDate(sOraEnt) Then
                            iTotMininuti += ConvertiOreToMinuti(CalcolaTotaleOre(sOraEnt, sOraUsc, bTimbOgg, CType(dsD_Timbratura.Tables(0).Rows(i).Item("TimbraturaDiOggi"), Byte)))
                        End If
                        'Resetto le variabili temp xchè mi attendo un sequenza OUT-IN
                        sOraEnt = ""
                        sOraUsc = ""
                End Select
            End If
            i += 1
        End While

        If iTotMininuti > 0 Then
            sTotOreServizio = ConvertiMinutiToOre(iTotMininuti, True)
        End If
        Return sTotOreServizio
    End Function

#End Region

#End Region

    ''' -----------------------------------------------------------------------------
    ''' Project	 : OverTime.NET
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Restituisce i dati predefiniti dello schema di lavoro per il conteggio indicato.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Function DetDatiSchemaLavoro(ByVal iIDConteggio As Integer, ByVal iOpzioneNS As Byte) As Array
        ' Slots 0 to 55 first get defaults, then the scheme block overwrites some of them. Slots 0
        ' to 19 hold four bands of five values: entry, exit, owed hours, ApplicaTurno value and
        ' day pattern, as labelled under case 9. The first band is 0 to 4, the second 5 to 9, the
        ' third 10 to 14 and the fourth 15 to 19.
        Dim aRet(55) As Object
        aRet(0) = ""
        aRet(1) = ""
        aRet(2) = ""
        aRet(3) = 0
        aRet(4) = "DDDDDDD"
        aRet(5) = ""
        aRet(6) = ""
        aRet(7) = ""
        aRet(8) = 0
        aRet(9) = "DDDDDDD"
        aRet(10) = ""
        aRet(11) = ""
        aRet(12) = ""
        aRet(13) = 0
        aRet(14) = "DDDDDDD"
        aRet(15) = ""
        aRet(16) = ""
        aRet(17) = ""
        aRet(18) = 0
        aRet(19) = "DDDDDDD"
        aRet(20) = 0
        aRet(21) = "DDDDDDD"
        aRet(22) = "" 'comp. orario
        aRet(23) = "" 'comp. orario
        aRet(24) = ""
        aRet(25) = ""
        aRet(26) = ""
        aRet(27) = ""
        aRet(28) = ""
        aRet(29) = ""
        aRet(30) = ""
        aRet(31) = ""
        aRet(32) = ""
        aRet(33) = ""
        aRet(34) = ""
        aRet(35) = "DDDDDDDDDD"
        aRet(36) = "DDDDDDDDD"
        aRet(37) = "DDDDDD"
        aRet(38) = ""
        aRet(39) = ""
        aRet(40) = ""
        aRet(41) = ""
        '-- Definisco le informazioni specifiche ad ogni schema di lavoro
        aRet(42) = False 'IsTurnoRotativo
        aRet(43) = False 'IsTurnoOrarioAP
        aRet(44) = 0
        aRet(45) = 0
        aRet(46) = 0
        aRet(47) = 0
        aRet(48) = 0
        aRet(49) = 0
        aRet(50) = 0
        aRet(51) = 0
        aRet(52) = 0
        aRet(53) = False
        aRet(54) = False
        aRet(55) = False
        '-- Definisco i dati dello schema di lavoro
        Select Case iIDConteggio
            ' An iIDConteggio not listed keeps every default: empty times, ApplicaTurno 0 and
            ' all-"D" patterns. Owed hours in each band match the band's span, e.g. 08:00 to 14:00
            ' is 06:00.
            Case 1, 12  '01=> Turno A, o solo turno mattutino
                aRet(0) = "08:00"
                aRet(1) = "14:00"
                aRet(2) = "06:00"
                aRet(3) = ModVarGlobaliApp.FasciaOraria.Mattina
                aRet(4) = "AAAAAAD" '-- Schema di Lavoro
                '----Schema Notte smontante
                If iOpzioneNS = 0 Then
                    aRet(36) = "DDDDDADDD"
                End If
                aRet(44) = 16
            Case 3  '03=> Timoteo
                aRet(0) = "08:00"
                aRet(1) = "13:00"
                aRet(2) = "05:00"
                aRet(3) = ModVarGlobaliApp.FasciaOraria.Mattina
                aRet(4) = "ADADAAD" '-- Schema di Lavoro
                aRet(5) = "08:00"
                aRet(6) = "16:00"
                aRet(7) = "08:00"
                aRet(8) = ModVarGlobaliApp.FasciaOraria.RientroPomeridiano
                aRet(9) = "DADADDD" '-- Schema di Lavoro
                aRet(22) = "00:30" 'comp. orario
                aRet(24) = "07:00" 'comp. orario
                '----Schema Notte smontante
                If iOpzioneNS = 0 Then
                Else
                    aRet(37) = "DDAADD"
                End If
                aRet(44) = 16
            Case 2  '02=> Pegaso (solo mattino dal lunedi al sabato)
                aRet(0) = "08:00"
                aRet(1) = "14:00"
                aRet(2) = "06:00"
                aRet(3) = ModVarGlobaliApp.FasciaOraria.Mattina
                aRet(4) = "AAAAAADD" '-- Schema di Lavoro
                '----Schema Notte smontante
                If iOpzioneNS = 0 Then
                    aRet(36) = "DDDDDADDD"
                Else
                    aRet(37) = "DDADDD"
                End If
                aRet(44) = 16
            Case 4  '04=> Noe (lun-ven)
                aRet(0) = "08:00"
                aRet(1) = "14:00"
                aRet(2) = "06:00"
                aRet(3) = ModVarGlobaliApp.FasciaOraria.Mattina
                aRet(4) = "ADADADD" '-- Schema di Lavoro
                aRet(5) = "08:00"
                aRet(6) = "17:00"
                aRet(7) = "09:00"
                aRet(8) = ModVarGlobaliApp.FasciaOraria.RientroPomeridiano
                aRet(9) = "DADADDD" '-- Schema di Lavoro
                aRet(22) = "00:30" 'comp. orario
                aRet(24) = "07:00" 'comp. orario
                '----Schema Notte smontante
                If iOpzioneNS = 0 Then
                    'VIST sett1_ver12_contratto.doc
                    aRet(36) = "DDDDDDDDA" 'il DP ferie o inserito turno o mattutino
                Else
                    aRet(37) = "DDAADD"
                End If
                aRet(44) = 16
            Case 5  '05=> Esculapio che prevede un solo fascia oraria
                aRet(0) = "08:00"
                aRet(1) = "12:00"
                aRet(2) = "04:00"
                aRet(3) = ModVarGlobaliApp.FasciaOraria.Mattina
                aRet(4) = "DDDDADD" '-- Schema di Lavoro
                aRet(5) = "08:00"
                aRet(6) = "16:00"
                aRet(7) = "08:00"
                aRet(8) = ModVarGlobaliApp.FasciaOraria.RientroPomeridiano
                aRet(9) = "AAAADDD" '-- Schema di Lavoro
                aRet(22) = "00:30" 'comp. orario
                aRet(24) = "07:00" 'comp. orario
                '----Schema Notte smontante
                If iOpzioneNS = 0 Then
                Else
                    aRet(37) = "DDAADD"
                End If
                aRet(44) = 16
            Case 6  '06=> Igea
                aRet(0) = "07:00"
                aRet(1) = "13:00"
                aRet(2) = "06:00"
                aRet(3) = ModVarGlobaliApp.FasciaOraria.Mattina
                aRet(4) = "AAAAAAAD"  '-- Schema di Lavoro
                aRet(5) = "13:00"
                aRet(6) = "19:00"
                aRet(7) = "06:00"
                aRet(8) = ModVarGlobaliApp.FasciaOraria.Pomeriggio
                aRet(9) = "AAAAAAAD"    '-- Schema di Lavoro
                aRet(44) = 16
                '----Schema Notte smontante
                If iOpzioneNS = 0 Then
                    aRet(35) = "DADDDDDDDD"
                    aRet(36) = "DDDDDAADD"
                    aRet(37) = "DADDDD"
                Else
                    aRet(37) = "DDDDAD"
                End If
            ' The night band crosses midnight: 19:00 to 07:00 is 12 hours, matching aRet(12).
            Case 13  '13=> Igea con notte
                aRet(0) = "07:00"
                aRet(1) = "13:00"
                aRet(2) = "06:00"
                aRet(3) = ModVarGlobaliApp.FasciaOraria.Mattina
                aRet(4) = "AAAAAAAD"  '-- Schema di Lavoro
                aRet(5) = "13:00"
                aRet(6) = "19:00"
                aRet(7) = "06:00"
                aRet(8) = ModVarGlobaliApp.FasciaOraria.Pomeriggio
                aRet(9) = "AAAAAAAD"    '-- Schema di Lavoro
                aRet(10) = "19:00"
                aRet(11) = "07:00"
                aRet(12) = "12:00"
                aRet(13) = ModVarGlobaliApp.FasciaOraria.Notte
                aRet(14) = "AAAAAAAD"
                aRet(44) = 16
                '----Schema Notte smontante
                If iOpzioneNS = 0 Then
                    aRet(35) = "DADDDDDDDD"
                    aRet(36) = "DDDDDAADD"
                    aRet(37) = "DADDDD"
                Else
                    aRet(37) = "DDDDAD"
                End If
            ' Both bands last 7:12: 08:00 to 15:12 and 13:00 to 20:12.
            Case 7  '07=> Chirone
                aRet(0) = "08:00"
                aRet(1) = "15:12"
                aRet(2) = "07:12"
                aRet(3) = ModVarGlobaliApp.FasciaOraria.Mattina
                aRet(4) = "AAAAAADD"  '-- Schema di Lavoro
                aRet(5) = "13:00"
                aRet(6) = "20:12"
                aRet(7) = "07:12"
                aRet(8) = ModVarGlobaliApp.FasciaOraria.Pomeriggio
                aRet(9) = "AAAAAADD"    '-- Schema di Lavoro
                aRet(44) = 16
                '----Schema Notte smontante
                If iOpzioneNS = 0 Then
                    aRet(35) = "DADDDDDDDD"
                    aRet(36) = "DDDDDAADD"
                    aRet(37) = "DADDDD"
                Else
                    aRet(37) = "DDDDAD"
                End If
            Case 8  ' =>  8 AeP
                aRet(0) = "07:00"
                aRet(1) = "13:00"
                aRet(2) = "06:00"
                aRet(3) = ModVarGlobaliApp.FasciaOraria.Mattina
                aRet(4) = "AAAAAAAD"  '-- Schema di Lavoro
                aRet(5) = "13:00"
                aRet(6) = "19:00"
                aRet(7) = "06:00"
                aRet(8) = ModVarGlobaliApp.FasciaOraria.Pomeriggio
                aRet(9) = "AAAAAAAD"    '-- Schema di Lavoro
                '----Schema Notte smontante
                If iOpzioneNS = 0 Then
                    aRet(35) = "DADDDDDDAA"
                    aRet(36) = "DDDDDAADD"
                    aRet(37) = "DADDDD"
                Else
                    aRet(37) = "DDDDAD"
                End If
                aRet(44) = 27
            Case 9, 14 '=> 9 Vecchia aep o 14 Nuova AeP
                aRet(0) = "07:00" ' => Ent Mattina
                aRet(1) = "14:00" ' => Usc Mattina
                aRet(2) = "06:00" ' => TotOre Matt
                aRet(3) = ModVarGlobaliApp.FasciaOraria.Mattina ' => ApplTurno
                aRet(4) = "AAAAAAAD" '-- Schema di Lavoro

                '----Schema Pomer
                aRet(5) = "14:00" ' => Ent Pom
                aRet(6) = "21:00" ' => Usc Pom
                aRet(7) = "06:00" ' => TotOre Pom
                aRet(8) = ModVarGlobaliApp.FasciaOraria.Pomeriggio ' =>  ApplTurno
                aRet(9) = "AAAAAAAD" '-- Schema di Lavoro
                '----SchemaNotte
                aRet(10) = "21:00" ' => Ent Notte
                aRet(11) = "07:00" ' => Usc Notte
                aRet(12) = "06:00" ' => TotOre Notte
                aRet(13) = ModVarGlobaliApp.FasciaOraria.Notte ' => ApplTurno
                aRet(14) = "AAAAAAAD" '-- Schema di Lavoro
                '----Schema Notte smontante
                If iOpzioneNS = 0 Then
                    aRet(35) = "ADDDDDDAAA"
                    aRet(36) = "DDADDDDDD"
                    aRet(37) = "DADDDD"
                End If
                aRet(44) = 27
            Case 10 ' Ricercatori
                aRet(0) = "08:00" 'Entrata Mattina
                aRet(1) = "14:20" 'Uscita Mattina
                aRet(2) = "06:20" 'Ore previste Mattina
                aRet(3) = ModVarGlobaliApp.FasciaOraria.Mattina 'Applica turno
                aRet(4) = "AAAAAAAD"
                aRet(5) = "21:00" 'Entrata Notte
                aRet(6) = "09:00" 'Uscita Notte
                aRet(7) = "06:20" 'Ore previste Notte
                aRet(8) = ModVarGlobaliApp.FasciaOraria.Notte 'Applica turno
                aRet(9) = "AAAAAAAD"
                ' The research schemes put their pattern in slot 21 and set slot 44 to 0, where
                ' the other schemes use 16 or 27.
                aRet(21) = "DDDDDAD" '-- Schema di Lavoro
                aRet(44) = 0
            Case 11 'Ricercatori
                aRet(0) = "08:00" 'Entrata Mattina
                aRet(1) = "14:20" 'Uscita Mattina
                aRet(2) = "06:20" 'Ore previste Mattina
                aRet(3) = ModVarGlobaliApp.FasciaOraria.Mattina 'Applica turno
                aRet(4) = "AAAAAAAD"
                aRet(21) = "DDDDDAD" '-- Schema di Lavoro
                aRet(44) = 0
        End Select
        ' This block runs after the scheme block. For any iOpzioneNS above 0, its values replace
        ' the scheme's own in slots 41, 43, 44, 50 and 53 to 55. Slot 44 is assigned twice here,
        ' and the later string value is the one returned.
        If iOpzioneNS > 0 Then
            aRet(44) = 10 'lavDP=AAAAAAD ->lavDP=DDDDDDD
            aRet(41) = "03:00" ' MaxOreMP
            '-- Indica che subito dopo l'uscita è possibile effettuare la percentuale maggiorata
            aRet(43) = True 'UscitaImmediata
            aRet(44) = "10:00"
            aRet(50) = "20:00"
            aRet(53) = True
            aRet(54) = True
            aRet(55) = True
        End If
        Return aRet
    End Function


End Module
