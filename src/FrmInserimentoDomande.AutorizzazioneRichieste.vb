' Records authorised requests for the employee in iIDDipendente and then recomputes the data that
' depends on them. Each Autorizza routine checks the requested dates against the counter periods
' returned by ModFunzioniUtili.DetValoreContatore, then passes the range, or two sub-ranges, to
' the matching Invia routine. When that succeeds it runs RicorreggiTimbrature, then
' RicalcolaCompetenzeMensili, then, where a counters table comes back, RicalcolaContatoriAnnuali.
' Validation problems go to ErrorProvider1 on the end-date picker and do not throw.
' InviaAssenzaFerie loads the card and stamp datasets, spends the COAP, FS and CO balances in that
' order day by day, and saves the card.
Imports Compona.Editors


Partial Public Class FrmInserimentoDomande
    Inherits System.Windows.Forms.Form

#Region " Variabili private "

#End Region

#Region "Metodi Richieste"

    ''' <summary>
    ''' Range validation and splitting for InviaRecuperoMP. One counter period and one calendar
    ''' month gives a single call. One period and two months gives two calls, one per month. Two
    ''' periods give two calls split at the year end. No period gives an error. One period at only
    ''' one end clamps the range to that period.
    ''' </summary>
    Private Sub AutorizzaInviaAssenzaRecuperoMP(ByVal dtpDataDal As DateTimePicker, _
                                                ByVal dtpDataAl As DateTimePicker, _
                                                ByVal cbAssenza As ComboBox)
        ' Counter rows found for the start date and for the end date. Comparing their ID tells
        ' whether both ends fall in the same counter period.
        Dim dtR_ContatoriDel, dtR_ContatoriAl As DataTable
        ' Left empty here and filled by the Invia call. Its row count alone decides whether the
        ' refresh runs.
        Dim dtR_Contatori As DataTable
        ' DateDiff in days is negative only when the end is before the start, so a one-day range
        ' (equal dates) is accepted.
        If DateDiff(DateInterval.Day, dtpDataDal.Value, dtpDataAl.Value) >= 0 Then
            dtR_ContatoriDel = ModFunzioniUtili.DetValoreContatore(Me.dcDBOverTime, iIDDipendente, dtpDataDal.Value)
            dtR_ContatoriAl = ModFunzioniUtili.DetValoreContatore(Me.dcDBOverTime, iIDDipendente, dtpDataAl.Value)
            ' Neither end lies in any counter period, so nothing is inserted.
            If dtR_ContatoriDel.Rows.Count = 0 AndAlso dtR_ContatoriAl.Rows.Count = 0 Then
                Me.ErrorProvider1.SetError(dtpDataAl, "Periodo interamente al di fuori del Riep.Contatori. Inserimento negato.")
            ElseIf dtR_ContatoriDel.Rows.Count > 0 AndAlso dtR_ContatoriAl.Rows.Count > 0 Then
                ' Same counter period at both ends. Item returns Object, so this is a late-bound
                ' value comparison.
                If dtR_ContatoriDel.Rows(0).Item("ID") = dtR_ContatoriAl.Rows(0).Item("ID") Then
                    ' DateDiff in months counts month boundaries crossed and ignores the day. So 1
                    ' to 31 of one month gives 0, and 31 Jan to 1 Feb already gives 1.
                    If DateDiff(DateInterval.Month, dtpDataDal.Value, dtpDataAl.Value) = 0 Then
                        'MESE SINGOLO
                        If InviaRecuperoMP(cbAssenza, dtpDataDal.Value, dtpDataAl.Value, dtR_Contatori) Then
                            ' A successful insert with an empty counters table skips all three
                            ' recalculations.
                            If dtR_Contatori.Rows.Count > 0 Then
                                'aggiorna in questo blocco il controller
                                RicorreggiTimbrature(dtpDataDal.Value, UltimoGiornoMese(dtpDataDal.Value))
                                ' The recalculation covers the whole month of the start date, not
                                ' just the inserted days.
                                RicalcolaCompetenzeMensili(dtpDataDal.Value, UltimoGiornoMese(dtpDataDal.Value), True)
                                ' The True flag is passed on every call after a request.
                                ' InviaAssenzaFerie passes False before its own insert.
                                RicalcolaContatoriAnnuali(dtR_Contatori, True)
                            End If
                        End If
                    ElseIf DateDiff(DateInterval.Month, dtpDataDal.Value, dtpDataAl.Value) = 1 Then
                        'DUE MESI
                        If InviaRecuperoMP(cbAssenza, dtpDataDal.Value, UltimoGiornoMese(dtpDataDal.Value), dtR_Contatori) Then
                            If dtR_Contatori.Rows.Count > 0 Then
                                'aggiorna in questo blocco il controller
                                RicorreggiTimbrature(dtpDataDal.Value, UltimoGiornoMese(dtpDataDal.Value))
                                RicalcolaCompetenzeMensili(dtpDataDal.Value, UltimoGiornoMese(dtpDataDal.Value), True)
                                RicalcolaContatoriAnnuali(dtR_Contatori, True)
                            End If
                        End If
                        ' The second half reuses dtR_Contatori, so the refresh below sees whatever
                        ' this second call put there.
                        If InviaRecuperoMP(cbAssenza, PrimoGiornoMese(dtpDataAl.Value), dtpDataAl.Value, dtR_Contatori) Then
                            If dtR_Contatori.Rows.Count > 0 Then
                                'aggiorna in questo blocco il controller
                                RicorreggiTimbrature(PrimoGiornoMese(dtpDataAl.Value), dtpDataAl.Value)
                                RicalcolaCompetenzeMensili(PrimoGiornoMese(dtpDataAl.Value), dtpDataAl.Value, True)
                                RicalcolaContatoriAnnuali(dtR_Contatori, True)
                            End If
                        End If
                    Else
                        ' Reached when the month difference is 2 or more, for example 15 Jan to 10
                        ' Mar. No insert is made.
                        Me.ErrorProvider1.SetError(dtpDataAl, "E' possibile inserire al massimo due mesi alla volta")
                    End If
                Else 'diverso id
                    'recupero spezzato
                    If DateDiff(DateInterval.Year, CDate(dtR_ContatoriDel.Rows(0).Item("Valido_Dal")), CDate(dtR_ContatoriAl.Rows(0).Item("Valido_Dal"))) <= 1 Then
                        'primo anno
                        If InviaRecuperoMP(cbAssenza, dtpDataDal.Value, DateSerial(dtpDataDal.Value.Year, 12, 31), dtR_Contatori) Then
                            ' The refresh in both halves of this year split uses the full Dal–Al
                            ' range, not the half just inserted.
                            If dtR_Contatori.Rows.Count > 0 Then
                                'aggiorna in questo blocco il controller
                                RicorreggiTimbrature(dtpDataDal.Value, dtpDataAl.Value)
                                RicalcolaCompetenzeMensili(dtpDataDal.Value, dtpDataAl.Value, True)
                                RicalcolaContatoriAnnuali(dtR_Contatori, True)
                            End If
                        End If
                        'secondo anno
                        If InviaRecuperoMP(cbAssenza, DateSerial(dtpDataAl.Value.Year, 1, 1), dtpDataAl.Value, dtR_Contatori) Then
                            If dtR_Contatori.Rows.Count > 0 Then
                                'aggiorna in questo blocco il controller
                                RicorreggiTimbrature(dtpDataDal.Value, dtpDataAl.Value)
                                RicalcolaCompetenzeMensili(dtpDataDal.Value, dtpDataAl.Value, True)
                                RicalcolaContatoriAnnuali(dtR_Contatori, True)
                            End If
                        End If
                    Else
                        ' The two periods' start years differ by more than one, so nothing is
                        ' inserted.
                        Me.ErrorProvider1.SetError(dtpDataAl, "E' possibile inserire al massimo due anni alla volta")
                    End If
                End If
            Else
                'esiste un periodo al di fuori del Riep.Contatori
                If dtR_ContatoriDel.Rows.Count > 0 AndAlso Not dtR_ContatoriAl.Rows.Count > 0 Then
                    ' Only the start date has a counter period, so the end picker is moved to that
                    ' period's Valido_Al. The user sees the shortened range in the control.
                    dtpDataAl.Value = dtR_ContatoriDel.Rows(0).Item("Valido_Al")
                ElseIf Not dtR_ContatoriDel.Rows.Count > 0 AndAlso dtR_ContatoriAl.Rows.Count > 0 Then
                    ' Only the end date has a counter period, so the start picker is moved up to
                    ' that period's Valido_Dal.
                    dtpDataDal.Value = dtR_ContatoriAl.Rows(0).Item("Valido_Dal")
                End If
                ' Inserts over the range as possibly clamped by the picker changes above.
                If InviaRecuperoMP(cbAssenza, dtpDataDal.Value, dtpDataAl.Value, dtR_Contatori) Then
                    If dtR_Contatori.Rows.Count > 0 Then
                        'aggiorna in questo blocco il controller
                        RicorreggiTimbrature(dtpDataDal.Value, dtpDataAl.Value)
                        RicalcolaCompetenzeMensili(dtpDataDal.Value, dtpDataAl.Value, True)
                        RicalcolaContatoriAnnuali(dtR_Contatori, True)
                    End If
                End If
                ' Set even when the insert went through. It reports the clamped range actually
                ' used, read back from the pickers.
                Me.ErrorProvider1.SetError(dtpDataAl, "Periodo al di fuori del Riep.Contatori." & vbCr & "Inserimento eseguito per il periodo: " & dtpDataDal.Value & "-" & dtpDataAl.Value)
            End If
        Else
            Me.ErrorProvider1.SetError(dtpDataAl, "La prima data di rif. deve precedere l'ultima data di rif.")
        End If
    End Sub

    ''' <summary>
    ''' Same scheme as the MP routine but for InviaRecuperoGM. The whole range must lie in one
    ''' calendar month, so there is no two-month split.
    ''' </summary>
    Private Sub AutorizzaInviaAssenzaRecuperoGM(ByVal dtpDataDal As DateTimePicker, _
                                                ByVal dtpDataAl As DateTimePicker, _
                                                ByVal cbAssenza As ComboBox)
        Dim dtR_ContatoriDel, dtR_ContatoriAl As DataTable
        Dim dtR_Contatori As DataTable

        ' Checked before the order check, so a range spanning months is rejected with this message
        ' even when the dates are reversed.
        If DateDiff(DateInterval.Month, dtpDataDal.Value, dtpDataAl.Value) <> 0 Then
            Me.ErrorProvider1.SetError(dtpDataAl, "Periodo non all'interno dello stesso mese. Inserimento negato.")
            Exit Sub
        End If

        ' After the month check, a reversed range within one month still ends up in the order
        ' error below.
        If DateDiff(DateInterval.Day, dtpDataDal.Value, dtpDataAl.Value) >= 0 Then
            dtR_ContatoriDel = ModFunzioniUtili.DetValoreContatore(Me.dcDBOverTime, iIDDipendente, dtpDataDal.Value)
            dtR_ContatoriAl = ModFunzioniUtili.DetValoreContatore(Me.dcDBOverTime, iIDDipendente, dtpDataAl.Value)
            If dtR_ContatoriDel.Rows.Count = 0 AndAlso dtR_ContatoriAl.Rows.Count = 0 Then
                Me.ErrorProvider1.SetError(dtpDataAl, "Periodo interamente al di fuori del Riep.Contatori. Inserimento negato.")
            ElseIf dtR_ContatoriDel.Rows.Count > 0 AndAlso dtR_ContatoriAl.Rows.Count > 0 Then
                ' Same counter period at both ends gives a single insert and a refresh over
                ' exactly the requested days.
                If dtR_ContatoriDel.Rows(0).Item("ID") = dtR_ContatoriAl.Rows(0).Item("ID") Then
                    If InviaRecuperoGM(cbAssenza, dtpDataDal.Value, dtpDataAl.Value, dtR_Contatori) Then
                        If dtR_Contatori.Rows.Count > 0 Then
                            'aggiorna in questo blocco il controller
                            RicorreggiTimbrature(dtpDataDal.Value, dtpDataAl.Value)
                            RicalcolaCompetenzeMensili(dtpDataDal.Value, dtpDataAl.Value, True)
                            RicalcolaContatoriAnnuali(dtR_Contatori, True)
                        End If
                    End If
                Else
                    'recupero spezzato
                    If DateDiff(DateInterval.Year, CDate(dtR_ContatoriDel.Rows(0).Item("Valido_Dal")), CDate(dtR_ContatoriAl.Rows(0).Item("Valido_Dal"))) <= 1 Then
                        'primo anno
                        If InviaRecuperoGM(cbAssenza, dtpDataDal.Value, DateSerial(dtpDataDal.Value.Year, 12, 31), dtR_Contatori) Then
                            If dtR_Contatori.Rows.Count > 0 Then
                                'aggiorna in questo blocco il controller
                                RicorreggiTimbrature(dtpDataDal.Value, dtpDataAl.Value)
                                RicalcolaCompetenzeMensili(dtpDataDal.Value, dtpDataAl.Value, True)
                                RicalcolaContatoriAnnuali(dtR_Contatori, True)
                            End If
                        End If
                        'secondo anno
                        If InviaRecuperoGM(cbAssenza, DateSerial(dtpDataAl.Value.Year, 1, 1), dtpDataAl.Value, dtR_Contatori) Then
                            If dtR_Contatori.Rows.Count > 0 Then
                                'aggiorna in questo blocco il controller
                                RicorreggiTimbrature(dtpDataDal.Value, dtpDataAl.Value)
                                RicalcolaCompetenzeMensili(dtpDataDal.Value, dtpDataAl.Value, True)
                                RicalcolaContatoriAnnuali(dtR_Contatori, True)
                            End If
                        End If
                    Else
                        Me.ErrorProvider1.SetError(dtpDataAl, "E' possibile inserire al massimo due anni alla volta")
                    End If
                End If
            Else
                'esiste un periodo al di fuori del Riep.Contatori
                If dtR_ContatoriDel.Rows.Count > 0 AndAlso Not dtR_ContatoriAl.Rows.Count > 0 Then
                    ' Same clamping as in the MP routine: the end picker moves back to the start
                    ' period's Valido_Al.
                    dtpDataAl.Value = dtR_ContatoriDel.Rows(0).Item("Valido_Al")
                ElseIf Not dtR_ContatoriDel.Rows.Count > 0 AndAlso dtR_ContatoriAl.Rows.Count > 0 Then
                    dtpDataDal.Value = dtR_ContatoriAl.Rows(0).Item("Valido_Dal")
                End If
                If InviaRecuperoGM(cbAssenza, dtpDataDal.Value, dtpDataAl.Value, dtR_Contatori) Then
                    If dtR_Contatori.Rows.Count > 0 Then
                        'aggiorna in questo blocco il controller
                        RicorreggiTimbrature(dtpDataDal.Value, dtpDataAl.Value)
                        RicalcolaCompetenzeMensili(dtpDataDal.Value, dtpDataAl.Value, True)
                        RicalcolaContatoriAnnuali(dtR_Contatori, True)
                    End If
                End If
                ' Reports the range actually used, as read back from the pickers after clamping.
                Me.ErrorProvider1.SetError(dtpDataAl, "Periodo al di fuori del Riep.Contatori." & vbCr & "Inserimento eseguito per il periodo: " & dtpDataDal.Value & "-" & dtpDataAl.Value)
            End If
        Else
            Me.ErrorProvider1.SetError(dtpDataAl, "La prima data di rif. deve precedere l'ultima data di rif.")
        End If
    End Sub

    ''' <summary>
    ''' General absence authorisation via InviaAssenza. Note the parameter order: the combo comes
    ''' first here, unlike the two Recupero routines. There is no month limit, only the
    ''' counter-period and two-year checks.
    ''' </summary>
    Private Sub AutorizzaInviaAssenza(ByVal cbAssenza As ComboBox, _
                                      ByVal dtpDataDal As DateTimePicker, _
                                      ByVal dtpDataAl As DateTimePicker)
        Dim dtR_ContatoriDel, dtR_ContatoriAl As DataTable
        Dim dtR_Contatori As DataTable
        If DateDiff(DateInterval.Day, dtpDataDal.Value, dtpDataAl.Value) >= 0 Then
            dtR_ContatoriDel = ModFunzioniUtili.DetValoreContatore(Me.dcDBOverTime, iIDDipendente, dtpDataDal.Value)
            dtR_ContatoriAl = ModFunzioniUtili.DetValoreContatore(Me.dcDBOverTime, iIDDipendente, dtpDataAl.Value)

            If dtR_ContatoriDel.Rows.Count = 0 AndAlso dtR_ContatoriAl.Rows.Count = 0 Then
                Me.ErrorProvider1.SetError(dtpDataAl, "Periodo interamente al di fuori del Riep.Contatori. Inserimento negato.")
            ElseIf dtR_ContatoriDel.Rows.Count > 0 AndAlso dtR_ContatoriAl.Rows.Count > 0 Then
                ' One counter period covers the whole range, so one insert and one refresh over
                ' exactly Dal–Al.
                If dtR_ContatoriDel.Rows(0).Item("ID") = dtR_ContatoriAl.Rows(0).Item("ID") Then
                    If InviaAssenza(cbAssenza, dtpDataDal.Value, dtpDataAl.Value, dtR_Contatori) Then
                        If dtR_Contatori.Rows.Count > 0 Then
                            'aggiorna in questo blocco il controller
                            RicorreggiTimbrature(dtpDataDal.Value, dtpDataAl.Value)
                            RicalcolaCompetenzeMensili(dtpDataDal.Value, dtpDataAl.Value, True)
                            RicalcolaContatoriAnnuali(dtR_Contatori, True)
                        End If
                    End If
                Else
                    'recupero spezzato
                    If DateDiff(DateInterval.Year, CDate(dtR_ContatoriDel.Rows(0).Item("Valido_Dal")), CDate(dtR_ContatoriAl.Rows(0).Item("Valido_Dal"))) <= 1 Then
                        'primo anno
                        If InviaAssenza(cbAssenza, dtpDataDal.Value, DateSerial(dtpDataDal.Value.Year, 12, 31), dtR_Contatori) Then
                            If dtR_Contatori.Rows.Count > 0 Then
                                'aggiorna in questo blocco il controller
                                RicorreggiTimbrature(dtpDataDal.Value, DateSerial(dtpDataDal.Value.Year, 12, 31))
                                RicalcolaCompetenzeMensili(dtpDataDal.Value, DateSerial(dtpDataDal.Value.Year, 12, 31), True)
                                RicalcolaContatoriAnnuali(dtR_Contatori, True)
                            End If
                        End If
                        'secondo anno
                        If InviaAssenza(cbAssenza, DateSerial(dtpDataAl.Value.Year, 1, 1), dtpDataAl.Value, dtR_Contatori) Then
                            If dtR_Contatori.Rows.Count > 0 Then
                                'aggiorna in questo blocco il controller
                                RicorreggiTimbrature(DateSerial(dtpDataAl.Value.Year, 1, 1), dtpDataAl.Value)
                                RicalcolaCompetenzeMensili(DateSerial(dtpDataAl.Value.Year, 1, 1), dtpDataAl.Value, True)
                                RicalcolaContatoriAnnuali(dtR_Contatori, True)
                            End If
                        End If
                    Else
                        Me.ErrorProvider1.SetError(dtpDataAl, "E' possibile inserire al massimo due anni alla volta")
                    End If
                End If
            Else
                'esiste un periodo al di fuori del Riep.Contatori
                If dtR_ContatoriDel.Rows.Count > 0 AndAlso Not dtR_ContatoriAl.Rows.Count > 0 Then
                    ' The end is outside any period, so the range is trimmed to the start period's
                    ' Valido_Al before inserting.
                    dtpDataAl.Value = dtR_ContatoriDel.Rows(0).Item("Valido_Al")
                ElseIf Not dtR_ContatoriDel.Rows.Count > 0 AndAlso dtR_ContatoriAl.Rows.Count > 0 Then
                    dtpDataDal.Value = dtR_ContatoriAl.Rows(0).Item("Valido_Dal")
                End If
                If InviaAssenza(cbAssenza, dtpDataDal.Value, dtpDataAl.Value, dtR_Contatori) Then
                    If dtR_Contatori.Rows.Count > 0 Then
                        'aggiorna in questo blocco il controller
                        RicorreggiTimbrature(dtpDataDal.Value, dtpDataAl.Value)
                        RicalcolaCompetenzeMensili(dtpDataDal.Value, dtpDataAl.Value, True)
                        RicalcolaContatoriAnnuali(dtR_Contatori, True)
                    End If
                End If
                ' Informs the user that only the trimmed range was recorded.
                Me.ErrorProvider1.SetError(dtpDataAl, "Periodo al di fuori del Riep.Contatori." & vbCr & "Inserimento eseguito per il periodo: " & dtpDataDal.Value & "-" & dtpDataAl.Value)
            End If
        Else
            Me.ErrorProvider1.SetError(dtpDataAl, "La prima data di rif. deve precedere l'ultima data di rif.")
        End If
    End Sub

    ''' <summary>
    ''' cbVerso contributes only its displayed text. On success the whole calendar month of dData is
    ''' recalculated. This path never touches annual counters.
    ''' </summary>
    Private Sub AutorizzaInviaFD(ByVal dData As Date, _
                                 ByVal sOrario As String, _
                                 ByVal sOrarioFiltrato As String, _
                                 ByVal cbVerso As ComboBox)

        ' The refresh runs only when InviaFirmeDimenticate reports success.
        If InviaFirmeDimenticate(dData, sOrario, sOrarioFiltrato, cbVerso.Text) Then
            RicorreggiTimbrature(PrimoGiornoMese(dData), UltimoGiornoMese(dData))
            RicalcolaCompetenzeMensili(PrimoGiornoMese(dData), UltimoGiornoMese(dData), True)
        End If
    End Sub

    ''' <summary>
    ''' A single-day request. Both recalculation bounds are the chosen day. The annual counters are
    ''' refreshed only if InviaPermesso leaves rows in dtR_Contatori.
    ''' </summary>
    Private Sub AutorizzaInviaPermesso(ByVal dtpData As DateTimePicker, _
                                       ByVal sPermesso_Dalle As String, _
                                       ByVal sPermesso_Alle As String, _
                                       ByVal sPermesso_Totale As String, _
                                       ByVal cbPermesso As ComboBox)

        Dim dtR_Contatori As DataTable
        ' dtR_Contatori is declared but not assigned before this call, so it must be filled by
        ' InviaPermesso for the row check to work.
        If InviaPermesso(dtpData.Value, sPermesso_Dalle, sPermesso_Alle, sPermesso_Totale, cbPermesso, dtR_Contatori) Then
            If dtR_Contatori.Rows.Count > 0 Then
                'aggiorna in questo blocco il controller
                RicorreggiTimbrature(dtpData.Value, dtpData.Value)
                RicalcolaCompetenzeMensili(dtpData.Value, dtpData.Value, True)
                RicalcolaContatoriAnnuali(dtR_Contatori, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The total hours are taken as raw text from the TextBox. On success the full month of dData
    ''' is recalculated. There is no annual counter step here.
    ''' </summary>
    Private Sub AutorizzaInviaReperibilita(ByVal dData As Date, _
                                           ByVal sEntrata As String, _
                                           ByVal sUscita As String, _
                                           ByVal editTotaleOre As TextBox)
        If InviaReperibilita(dData, sEntrata, sUscita, editTotaleOre.Text) Then
            RicorreggiTimbrature(PrimoGiornoMese(dData), UltimoGiornoMese(dData))
            RicalcolaCompetenzeMensili(PrimoGiornoMese(dData), UltimoGiornoMese(dData), True)
        End If
    End Sub

    ''' <summary>
    ''' Hours are passed as Byte, so callers are limited to 0–255. On success the full month of
    ''' dData is recalculated, without annual counters.
    ''' </summary>
    Private Sub AutorizzaInviaAutocertificazione(ByVal dData As Date, _
                                           ByVal iTotOreAutocertificate As Byte)
        If InviaAutocertificazione(dData, iTotOreAutocertificate) Then
            RicorreggiTimbrature(PrimoGiornoMese(dData), UltimoGiornoMese(dData))
            RicalcolaCompetenzeMensili(PrimoGiornoMese(dData), UltimoGiornoMese(dData), True)
        End If
    End Sub

#End Region

#Region "InviaAssenzaFerie Automatica"

    ''' <summary>
    ''' Automatic leave over dDataDal–dDataAl. It returns True only if counters exist on the start
    ''' date and DetGiorniAssenza counts more than zero days. It fills dtR_Contatori with the
    ''' counters re-read after a silent annual recalculation. dDataDal is ByVal and is advanced
    ''' locally by the loop, so the caller's date is unchanged.
    ''' </summary>
    Private Function InviaAssenzaFerie(ByVal dDataDal As Date, _
                                       ByVal dDataAl As Date, _
                                       ByRef dtR_Contatori As DataTable) As Boolean

        Dim dvSL As DataView, dvSLF As DataView
        Dim iNumGiorniCOAP As Int32, iNumGiorniFS As Int32
        Dim iNumGiorniCO As Int32, iNumGiorniDisponibili As Int32
        Dim iTotGiorniAssenzaAl As Int32
        Dim iIDAssenza, iIDFS, iIDCO, iIDR, iIDLI As Int32
        ' Never assigned in this function. It is passed as is to DetAssenzaSuccessiva.
        Dim aUltGiorniLavorativiPrec As Int32() 'SFB70-Le ferie nei soli gg lavorativi
        Dim sMsg As String

        ' Counters are looked up for the start date only. The whole range is charged against that
        ' period's balances.
        dtR_Contatori = ModFunzioniUtili.DetValoreContatore(Me.dcDBOverTime, iIDDipendente, dDataDal)

        If dtR_Contatori.Rows.Count > 0 Then
            ' Number of absence days the work schema yields for the range. This is the figure the
            ' availability warning compares against.
            iTotGiorniAssenzaAl = ModFunzioniUtili.DetGiorniAssenza(Me.dsD_SchemaLavoro, Me.dsD_FiltraggioOrario, dDataDal, dDataAl)
            iIDAssenza = ModFunzioniUtili.DetDescToID_Assenza("COAP")
            iIDFS = ModFunzioniUtili.DetDescToID_Assenza("FS")
            iIDCO = ModFunzioniUtili.DetDescToID_Assenza("CO")
            iIDR = ModFunzioniUtili.DetDescToID_Assenza("R")
            iIDLI = ModFunzioniUtili.DetDescToID_Assenza("LI")
            ' A zero day count returns False with no message and no data loaded.
            InviaAssenzaFerie = iTotGiorniAssenzaAl > 0
        Else
            MessageBox.Show("Contatori inesistenti per l'assenza del giorno " & dDataDal & ".", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            InviaAssenzaFerie = False
        End If

        If InviaAssenzaFerie Then
            oFrmStato.Show("Attendere prego", "Inserimento CO automatico in corso ...", "dal " & dDataDal & " al " & dDataAl)
            'cancello il contenuto del cartellino
            Me.dsD_Cartellino.Clear()
            Me.dsD_Timbratura.Clear()
            'carica i dati in D_Cartellino e relativa D_Timbratura
            Me.daD_Cartellino.SelectCommand.Parameters.Item("IDDipendente").Value = iIDDipendente
            'SFB70-Gestione ferie nei soli gg lavorativi precedenti
            Me.daD_Cartellino.SelectCommand.Parameters.Item("Data").Value = DateAdd(DateInterval.Day, -7, PrimoGiornoMese(dDataDal))
            Me.daD_Cartellino.SelectCommand.Parameters.Item("Data1").Value = UltimoGiornoMese(dDataAl)
            ' Card and stamp rows are loaded over the same window, so the two datasets stay
            ' aligned.
            LoadDataSet(Me.daD_Cartellino, Me.dsD_Cartellino)

            Me.daD_Timbratura.SelectCommand.Parameters.Item("IDDipendente").Value = iIDDipendente
            'SFB70-Gestione ferie nei soli gg lavorativi precedenti
            Me.daD_Timbratura.SelectCommand.Parameters.Item("Data").Value = DateAdd(DateInterval.Day, -7, PrimoGiornoMese(dDataDal))
            Me.daD_Timbratura.SelectCommand.Parameters.Item("Data1").Value = UltimoGiornoMese(dDataAl)
            LoadDataSet(Me.daD_Timbratura, Me.dsD_Timbratura)
            'anulla inserimento precedente se presente
            Call AnnullaInserimentoPrecedente(dDataDal, dDataAl)
            'per prima cosa aggiorno il contatore onde prevenire un eventuale assestamento
            'dCOAP, dFS or dCO: inclusi eventuali giorni di assestamento
            Call RicalcolaContatoriAnnuali(dtR_Contatori, False)
            'dei giorni lavorabili
            dtR_Contatori = ModFunzioniUtili.DetValoreContatore(Me.dcDBOverTime, iIDDipendente, dDataDal)
            ' Each balance is read per code from the fresh counters. The loop spends them in the
            ' fixed order COAP, then FS, then CO.
            iNumGiorniCOAP = ModFunzioniUtili.DetDispContatoreGG(dtR_Contatori, iIDDipendente, dDataDal, "COAP -")
            iNumGiorniFS = ModFunzioniUtili.DetDispContatoreGG(dtR_Contatori, iIDDipendente, dDataDal, "FS -")
            iNumGiorniCO = ModFunzioniUtili.DetDispContatoreGG(dtR_Contatori, iIDDipendente, dDataDal, "CO -")
            iNumGiorniDisponibili = iNumGiorniCOAP + iNumGiorniFS + iNumGiorniCO
            'AVVISO SE LA DISPONIBILITà DI FERIE è INFERIORE AL NUMERO DI GIORNI DI FERIE RICHIESTI
            If iNumGiorniDisponibili < iTotGiorniAssenzaAl Then
                sMsg = "La disponibilità (" & iNumGiorniDisponibili & ") non è sufficiente ad esaudire la richiesta (" & iTotGiorniAssenzaAl & ")."
                sMsg = sMsg & vbCr
                sMsg = sMsg & "Saranno autorizzati solo " & iNumGiorniDisponibili & " giorni di ferie."
                MessageBox.Show(sMsg, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
            'fine--- avviso ferie
            Do While DateDiff(DateInterval.Day, dDataDal, dDataAl) >= 0
                ' Loads the schema rows for the day into dvSL and dvSLF. dvSL.Item(0) is read
                ' next, so the day must have at least one schema row.
                Call ModFunzioniUtili.CaricaDataViewSchemaLavoro(Me.dsD_SchemaLavoro, Me.dsD_FiltraggioOrario, dDataDal, dvSL, dvSLF)
                'SFB65-Gestione avviso festa nazionale
                If dvSL.Item(0).Item("IDConteggio") = ModVarGlobaliApp.Conteggio.Turno1_RipVariabile _
                OrElse dvSL.Item(0).Item("IDConteggio") = ModVarGlobaliApp.Conteggio.Turno2_RipVariabile _
                OrElse dvSL.Item(0).Item("IDConteggio") = ModVarGlobaliApp.Conteggio.Turno3 Then
                    ' The Sunday exclusion means a holiday falling on Sunday follows the rest and
                    ' leave rules below instead of becoming LI.
                    If dDataDal.DayOfWeek <> DayOfWeek.Sunday AndAlso Festa(dDataDal) Then
                        Call AggiornaCartellino(dvSL, dvSLF, dDataDal, iIDLI, "", "", 0, "", "", "", "", "")
                    ElseIf ModFunzioniUtili.DetUltimoRiposo(Me.dsD_Cartellino.D_Cartellino, iIDR, dDataDal) >= 7 Then
                        Call AggiornaCartellino(dvSL, dvSLF, dDataDal, iIDR, "", "", 0, "", "", "", "", "")
                    Else
                        ' When all three balances are zero none of these branches matches, so the
                        ' day is left unchanged by this loop.
                        If iNumGiorniCOAP > 0 Then
                            Call AggiornaCartellino(dvSL, dvSLF, dDataDal, iIDAssenza, "", "", 0, "", "", "", "", "")
                            iNumGiorniCOAP = iNumGiorniCOAP - 1
                        ElseIf iNumGiorniFS > 0 Then
                            Call AggiornaCartellino(dvSL, dvSLF, dDataDal, iIDFS, "", "", 0, "", "", "", "", "")
                            iNumGiorniFS = iNumGiorniFS - 1
                        ElseIf iNumGiorniCO > 0 Then
                            Call AggiornaCartellino(dvSL, dvSLF, dDataDal, iIDCO, "", "", 0, "", "", "", "", "")
                            iNumGiorniCO = iNumGiorniCO - 1
                        End If
                        ' The total is kept in step after each deduction because the non-shift
                        ' branch tests it.
                        iNumGiorniDisponibili = iNumGiorniCOAP + iNumGiorniFS + iNumGiorniCO
                    End If
                Else
                    ' Leave is given only when IsGiornoLavorativo returns something IsDate accepts
                    ' and a balance remains. Example: COAP 2, FS 1, CO 5 over four working days
                    ' gives COAP, COAP, FS, CO, leaving CO at 4.
                    If IsDate(IsGiornoLavorativo(dvSL, dDataDal)) AndAlso iNumGiorniDisponibili > 0 Then
                        If iNumGiorniCOAP > 0 Then
                            Call AggiornaCartellino(dvSL, dvSLF, dDataDal, iIDAssenza, "", "", 0, "", "", "", "", "")
                            iNumGiorniCOAP = iNumGiorniCOAP - 1
                        ElseIf iNumGiorniFS > 0 Then
                            Call AggiornaCartellino(dvSL, dvSLF, dDataDal, iIDFS, "", "", 0, "", "", "", "", "")
                            iNumGiorniFS = iNumGiorniFS - 1
                        ElseIf iNumGiorniCO > 0 Then
                            Call AggiornaCartellino(dvSL, dvSLF, dDataDal, iIDCO, "", "", 0, "", "", "", "", "")
                            iNumGiorniCO = iNumGiorniCO - 1
                        End If
                        iNumGiorniDisponibili = iNumGiorniCOAP + iNumGiorniFS + iNumGiorniCO
                    Else
                        ' Non-working days, and working days once the balances run out, get the
                        ' absence chosen by DetAssenzaSuccessiva from the counters and the loaded
                        ' card.
                        Call AggiornaCartellino(dvSL, dvSLF, dDataDal, _
                                                ModFunzioniUtili.DetAssenzaSuccessiva(dtR_Contatori, Me.dsD_Cartellino.D_Cartellino, dvSL, 1, dDataDal, "00.00", aUltGiorniLavorativiPrec), _
                                                "", "", 0, "", "", "", "", "")
                    End If
                End If
                ' Advances the local copy of the start date, which is the loop variable.
                dDataDal = DateAdd(DateInterval.Day, 1, dDataDal)
            Loop
            'aggiorna il database
            UpdateDataSet(Me.daD_Cartellino, Me.dsD_Cartellino, Me.BindingContext("D_Cartellino"))
        End If
    End Function

#End Region
End Class
