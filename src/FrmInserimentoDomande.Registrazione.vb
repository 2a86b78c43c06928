' Registers, after confirmation, the requests typed into the employee entry form: absences,
' discontinuous-attendance entries, permissions, availability shifts and a monthly
' self-certification. Each checked row goes to its own Autorizza… routine, and all of them use the
' one dcDBOverTime connection opened at the start. Absence rows are routed by the code in the
' combo text before the first hyphen. Holiday absences are matched against annual counter records
' and can be split across two counter periods, and each part sent is followed by clock-record
' correction and by recalculation of monthly and annual totals. The Finally block closes the
' connection and the status window on every exit path.
Imports Compona.CoreLib.CoreStringTime
Imports ProductLicense
Imports Compona.CoreLib.PeriodUtility

Partial Public Class FrmInserimentoDomande
    Inherits System.Windows.Forms.Form

    Private Sub btnRichiesteVisiteFiscali_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRichiesteVisiteFiscali.Click
        ' Opens the fiscal-visit request dialog for the employee shown on this form, passing the
        ' id and description text before it is displayed.
        Dim Frm As New FrmDipVisitaFiscale

        Frm.iIDDipendente = editIDDipendente.Text
        Frm.sDatiDipendente = editDatiDipendente.Text
        ' ShowDialog is modal, so control returns here only when the dialog closes.
        Frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Clears earlier validation marks, asks for confirmation, then processes every checked row
    ''' section by section in a fixed order: absences, discontinuous attendance, permissions,
    ''' availability, self-certification.
    ''' </summary>
    Private Sub btnRegistra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegistra.Click
        Try
            ' Clears the error icons on the absence end pickers and the availability day pickers;
            ' AutorizzaInviaAssenzaFerie sets its messages on the end picker it receives, so marks
            ' from a previous click would otherwise stay visible.
            ErrorProvider1.SetError(dtpAlGiorno1, "")
            ErrorProvider1.SetError(dtpAlGiorno2, "")
            ErrorProvider1.SetError(dtpAlGiorno3, "")
            ErrorProvider1.SetError(dtpAlGiorno4, "")
            ErrorProvider1.SetError(dtpGiorno1, "")
            ErrorProvider1.SetError(dtpGiorno2, "")
            ErrorProvider1.SetError(dtpGiorno3, "")
            ErrorProvider1.SetError(dtpGiorno4, "")
            ErrorProvider1.SetError(dtpGiorno5, "")
            ErrorProvider1.SetError(dtpGiorno6, "")
            ErrorProvider1.SetError(dtpGiorno7, "")
            ErrorProvider1.SetError(dtpGiorno8, "")

            ' Answering No skips all processing, but the Finally block still runs.
            Dim result As DialogResult = MessageBox.Show("Procedo con l'inserimento per " + editDatiDipendente.Text + "?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

            If result = DialogResult.Yes Then
                ' The connection is opened once here and passed to or used by the routines below;
                ' it stays open until the Finally block.
                dcDBOverTime.Open()

                ' Kept in the form field so the Finally block can close and dispose it even when
                ' processing fails part way.
                oFrmStato = New FrmStato
                oFrmStato.Show("Attendere prego", "Inizializzazione in corso ...", "")

#Region "assenza"
                ' Unchecked rows and rows with the Nessuna selection are skipped. Otherwise the
                ' text before the first "-" is trimmed and compared; for "REMP - ..." Substring(0,
                ' 5) gives "REMP " and then "REMP". Text with no hyphen makes IndexOf return -1,
                ' and Substring throws; the Catch then stops every later row.
                If chkAssenza1.Checked Then
                    If cbAssenza1.SelectedValue = ModVarGlobaliApp.Assenza.Nessuna Then
                    Else
                        ' COAUTO is handled by the counter-based holiday routine, which may clip
                        ' or split the period and report on dtpAlGiorno1.
                        If cbAssenza1.Text.Substring(0, cbAssenza1.Text.IndexOf("-")).Trim() = "COAUTO" Then
                            AutorizzaInviaAssenzaFerie(dtpDalGiorno1, dtpAlGiorno1) 'valuta se è ferie o no e avvisa
                            'se eventuali autocertificati nel mese vengono sforati, quindi aggiorna la richiesta di autocertificazione esistente
                        ElseIf cbAssenza1.Text.Substring(0, cbAssenza1.Text.IndexOf("-")).Trim() = "REMP" Then
                            'correggi la data
                            If DateDiff(DateInterval.Day, dtpAlGiorno1.Value, Now) <= 0 Then
                                ' An end date of today or later gives a day difference of zero or
                                ' less, so the end is moved to yesterday before sending, and the
                                ' picker shows the corrected value.
                                dtpAlGiorno1.Value = DateAdd(DateInterval.Day, -1, Today)
                                ' Tells the user the end date that will actually be used, taken
                                ' from the picker just changed.
                                MessageBox.Show("Non è consentito inserire dei REMP in giorni futuri. Inserimento autorizzato fino al " + CStr(dtpAlGiorno1.Value), "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                            ' Receives the pickers themselves, so it reads the end date after the
                            ' correction above.
                            AutorizzaInviaAssenzaRecuperoMP(dtpDalGiorno1, dtpAlGiorno1, cbAssenza1) 'valuta se è l'ultima giornata di recupero possibile in base ad un recupero in corso e avvisa.
                        ElseIf cbAssenza1.Text.Substring(0, cbAssenza1.Text.IndexOf("-")).Trim() = "REGM" Then
                            ' REGM rows skip the date correction that REMP rows get.
                            AutorizzaInviaAssenzaRecuperoGM(dtpDalGiorno1, dtpAlGiorno1, cbAssenza1) 'valuta se è compatibile con l'individuo e avvisa
                        Else
                            ' Every other absence code takes the generic path, and only this path
                            ' can also raise a fiscal-visit request.
                            AutorizzaInviaAssenza(cbAssenza1, dtpDalGiorno1, dtpAlGiorno1) 'valuta se avvisare per assenza non idonea
                            If chkVisitaFiscale1.Checked Then
                                ' The combo's selected value is passed as the absence type id
                                ' together with the row's start and end dates.
                                InviaVisitaFiscale(CInt(cbAssenza1.SelectedValue), dtpDalGiorno1.Value, dtpAlGiorno1.Value)
                            End If
                        End If
                    End If
                End If
                ' Row 2 follows the same routing as row 1, using its own combo, pickers and visit
                ' checkbox.
                If chkAssenza2.Checked Then
                    If cbAssenza2.SelectedValue = ModVarGlobaliApp.Assenza.Nessuna Then
                    Else
                        If cbAssenza2.Text.Substring(0, cbAssenza2.Text.IndexOf("-")).Trim() = "COAUTO" Then
                            AutorizzaInviaAssenzaFerie(dtpDalGiorno2, dtpAlGiorno2) 'valuta se è ferie o no e avvisa
                            'se eventuali autocertificati nel mese vengono sforati, quindi aggiorna la richiesta di autocertificazione esistente
                        ElseIf cbAssenza2.Text.Substring(0, cbAssenza2.Text.IndexOf("-")).Trim() = "REMP" Then
                            'correggi la data
                            If DateDiff(DateInterval.Day, dtpAlGiorno2.Value, Now) <= 0 Then
                                dtpAlGiorno2.Value = DateAdd(DateInterval.Day, -1, Today)
                                MessageBox.Show("Non è consentito inserire dei REMP in giorni futuri. Inserimento autorizzato fino al " + CStr(dtpAlGiorno2.Value), "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                            AutorizzaInviaAssenzaRecuperoMP(dtpDalGiorno2, dtpAlGiorno2, cbAssenza2) 'valuta se è l'ultima giornata di recupero possibile in base ad un recupero in corso e avvisa.
                        ElseIf cbAssenza2.Text.Substring(0, cbAssenza2.Text.IndexOf("-")).Trim() = "REGM" Then
                            AutorizzaInviaAssenzaRecuperoGM(dtpDalGiorno2, dtpAlGiorno2, cbAssenza2) 'valuta se è compatibile con l'individuo e avvisa
                        Else
                            AutorizzaInviaAssenza(cbAssenza2, dtpDalGiorno2, dtpAlGiorno2) 'valuta se avvisare per assenza non idonea
                            If chkVisitaFiscale2.Checked Then
                                InviaVisitaFiscale(CInt(cbAssenza2.SelectedValue), dtpDalGiorno2.Value, dtpAlGiorno2.Value)
                            End If
                        End If
                    End If
                End If
                ' Row 3 follows the same routing, with its own controls.
                If chkAssenza3.Checked Then
                    If cbAssenza3.SelectedValue = ModVarGlobaliApp.Assenza.Nessuna Then
                    Else
                        If cbAssenza3.Text.Substring(0, cbAssenza3.Text.IndexOf("-")).Trim() = "COAUTO" Then
                            AutorizzaInviaAssenzaFerie(dtpDalGiorno3, dtpAlGiorno3) 'valuta se è ferie o no e avvisa
                            'se eventuali autocertificati nel mese vengono sforati, quindi aggiorna la richiesta di autocertificazione esistente
                        ElseIf cbAssenza3.Text.Substring(0, cbAssenza3.Text.IndexOf("-")).Trim() = "REMP" Then
                            If DateDiff(DateInterval.Day, dtpAlGiorno3.Value, Now) <= 0 Then
                                dtpAlGiorno3.Value = DateAdd(DateInterval.Day, -1, Today)
                                MessageBox.Show("Non è consentito inserire dei REMP in giorni futuri. Inserimento autorizzato fino al " + CStr(dtpAlGiorno3.Value), "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                            AutorizzaInviaAssenzaRecuperoMP(dtpDalGiorno3, dtpAlGiorno3, cbAssenza3) 'valuta se è l'ultima giornata di recupero possibile in base ad un recupero in corso e avvisa.
                        ElseIf cbAssenza3.Text.Substring(0, cbAssenza3.Text.IndexOf("-")).Trim() = "REGM" Then
                            AutorizzaInviaAssenzaRecuperoGM(dtpDalGiorno3, dtpAlGiorno3, cbAssenza3) 'valuta se è compatibile con l'individuo e avvisa
                        Else
                            AutorizzaInviaAssenza(cbAssenza3, dtpDalGiorno3, dtpAlGiorno3) 'valuta se avvisare per assenza non idonea
                            If chkVisitaFiscale3.Checked Then
                                InviaVisitaFiscale(CInt(cbAssenza3.SelectedValue), dtpDalGiorno3.Value, dtpAlGiorno3.Value)
                            End If
                        End If
                    End If
                End If
                ' Row 4 follows the same routing, with its own controls.
                If chkAssenza4.Checked Then
                    If cbAssenza4.SelectedValue = ModVarGlobaliApp.Assenza.Nessuna Then
                    Else
                        If cbAssenza4.Text.Substring(0, cbAssenza4.Text.IndexOf("-")).Trim() = "COAUTO" Then
                            AutorizzaInviaAssenzaFerie(dtpDalGiorno4, dtpAlGiorno4) 'valuta se è ferie o no e avvisa
                            'se eventuali autocertificati nel mese vengono sforati, quindi aggiorna la richiesta di autocertificazione esistente
                        ElseIf cbAssenza4.Text.Substring(0, cbAssenza4.Text.IndexOf("-")).Trim() = "REMP" Then
                            If DateDiff(DateInterval.Day, dtpAlGiorno4.Value, Now) <= 0 Then
                                dtpAlGiorno4.Value = DateAdd(DateInterval.Day, -1, Today)
                                MessageBox.Show("Non è consentito inserire dei REMP in giorni futuri. Inserimento autorizzato fino al " + CStr(dtpAlGiorno4.Value), "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                            AutorizzaInviaAssenzaRecuperoMP(dtpDalGiorno4, dtpAlGiorno4, cbAssenza4) 'valuta se è l'ultima giornata di recupero possibile in base ad un recupero in corso e avvisa.
                        ElseIf cbAssenza4.Text.Substring(0, cbAssenza4.Text.IndexOf("-")).Trim() = "REGM" Then
                            AutorizzaInviaAssenzaRecuperoGM(dtpDalGiorno4, dtpAlGiorno4, cbAssenza4) 'valuta se è compatibile con l'individuo e avvisa
                        Else
                            AutorizzaInviaAssenza(cbAssenza4, dtpDalGiorno4, dtpAlGiorno4) 'valuta se avvisare per assenza non idonea
                            If chkVisitaFiscale4.Checked Then
                                InviaVisitaFiscale(CInt(cbAssenza4.SelectedValue), dtpDalGiorno4.Value, dtpAlGiorno4.Value)
                            End If
                        End If
                    End If
                End If
#End Region

#Region "FREQUENZA DISCONTINUA"
                ' Each checked row sends its day, the raw and the filtered time text, and the
                ' direction combo; there is no Nessuna check here, unlike the absence and
                ' permission sections.
                If chkFD_1.Checked Then
                    AutorizzaInviaFD(dtpGiornoFD_1.Value, editOrarioFD_1.Text, editOrarioFiltratoFD_1.Text, cbVersoFD_1)
                End If
                If chkFD_2.Checked Then
                    AutorizzaInviaFD(dtpGiornoFD_2.Value, editOrarioFD_2.Text, editOrarioFiltratoFD_2.Text, cbVersoFD_2)
                End If
                If chkFD_3.Checked Then
                    AutorizzaInviaFD(dtpGiornoFD_3.Value, editOrarioFD_3.Text, editOrarioFiltratoFD_3.Text, cbVersoFD_3)
                End If
                If chkFD_4.Checked Then
                    AutorizzaInviaFD(dtpGiornoFD_4.Value, editOrarioFD_4.Text, editOrarioFiltratoFD_4.Text, cbVersoFD_4)
                End If
                If chkFD_5.Checked Then
                    AutorizzaInviaFD(dtpGiornoFD_5.Value, editOrarioFD_5.Text, editOrarioFiltratoFD_5.Text, cbVersoFD_5)
                End If
                If chkFD_6.Checked Then
                    AutorizzaInviaFD(dtpGiornoFD_6.Value, editOrarioFD_6.Text, editOrarioFiltratoFD_6.Text, cbVersoFD_6)
                End If
                If chkFD_7.Checked Then
                    AutorizzaInviaFD(dtpGiornoFD_7.Value, editOrarioFD_7.Text, editOrarioFiltratoFD_7.Text, cbVersoFD_7)
                End If
                If chkFD_8.Checked Then
                    AutorizzaInviaFD(dtpGiornoFD_8.Value, editOrarioFD_8.Text, editOrarioFiltratoFD_8.Text, cbVersoFD_8)
                End If
#End Region

#Region "PERMESSO"
                ' Rows whose selection is Nessuno are skipped; the day picker and combo are passed
                ' as controls, and the times as plain text.
                If chkPermesso1.Checked Then
                    If cbPermesso1.SelectedValue = ModVarGlobaliApp.Permesso.Nessuno Then
                    Else
                        AutorizzaInviaPermesso(dtpGiornoP_1, editDalleOreP_1.Text, editAlleOreP_1.Text, editTotaleOreP_1.Text, cbPermesso1)
                    End If
                End If
                If chkPermesso2.Checked Then
                    If cbPermesso2.SelectedValue = ModVarGlobaliApp.Permesso.Nessuno Then
                    Else
                        AutorizzaInviaPermesso(dtpGiornoP_2, editDalleOreP_2.Text, editAlleOreP_2.Text, editTotaleOreP_2.Text, cbPermesso2)
                    End If
                End If
                If chkPermesso3.Checked Then
                    If cbPermesso3.SelectedValue = ModVarGlobaliApp.Permesso.Nessuno Then
                    Else
                        AutorizzaInviaPermesso(dtpGiornoP_3, editDalleOreP_3.Text, editAlleOreP_3.Text, editTotaleOreP_3.Text, cbPermesso3)
                    End If
                End If
                If chkPermesso4.Checked Then
                    If cbPermesso4.SelectedValue = ModVarGlobaliApp.Permesso.Nessuno Then
                    Else
                        AutorizzaInviaPermesso(dtpGiornoP_4, editDalleOreP_4.Text, editAlleOreP_4.Text, editTotaleOreP_4.Text, cbPermesso4)
                    End If
                End If
#End Region

#Region "REPERIBILITA"
                ' The day is passed by value and the total-hours box as a control; the day pickers
                ' used here had their error icons cleared at the start.
                If chkRep1.Checked Then
                    AutorizzaInviaReperibilita(dtpGiorno1.Value, editDalleOre1.Text, editAlleOre1.Text, editTotaleOre1)
                End If
                If chkRep2.Checked Then
                    AutorizzaInviaReperibilita(dtpGiorno2.Value, editDalleOre2.Text, editAlleOre2.Text, editTotaleOre2)
                End If
                If chkRep3.Checked Then
                    AutorizzaInviaReperibilita(dtpGiorno3.Value, editDalleOre3.Text, editAlleOre3.Text, editTotaleOre3)
                End If
                If chkRep4.Checked Then
                    AutorizzaInviaReperibilita(dtpGiorno4.Value, editDalleOre4.Text, editAlleOre4.Text, editTotaleOre4)
                End If
                If chkRep5.Checked Then
                    AutorizzaInviaReperibilita(dtpGiorno5.Value, editDalleOre5.Text, editAlleOre5.Text, editTotaleOre5)
                End If
                If chkRep6.Checked Then
                    AutorizzaInviaReperibilita(dtpGiorno6.Value, editDalleOre6.Text, editAlleOre6.Text, editTotaleOre6)
                End If
                If chkRep7.Checked Then
                    AutorizzaInviaReperibilita(dtpGiorno7.Value, editDalleOre7.Text, editAlleOre7.Text, editTotaleOre7)
                End If
                If chkRep8.Checked Then
                    AutorizzaInviaReperibilita(dtpGiorno8.Value, editDalleOre8.Text, editAlleOre8.Text, editTotaleOre8)
                End If
#End Region

#Region "Autocertificazione"
                If chkAutocertificazione1.Checked Then
                    ' Converting the decimal spinner value to Byte rounds fractional hours to the
                    ' nearest whole number and throws for values outside 0–255, which lands in the
                    ' Catch.
                    AutorizzaInviaAutocertificazione(dtpMeseAnno1.Value, CType(nudTotOreAutocertificate1.Value, Byte))
                End If
#End Region

                ' Reached only when no exception occurred, so after a failure the fields keep what
                ' was typed, while rows already sent before the failure stay sent.
                BlankCampi()
            End If
        Catch err As Exception
            ' Any error from any row, including the hyphen parse and the Byte conversion, ends up
            ' here and stops the rest of the rows.
            MessageBox.Show(err.Message)
        Finally
            ' Runs on every path, including when the user answered No and the connection was never
            ' opened here.
            dcDBOverTime.Close()
            ' The field may still be Nothing if the status window was never created.
            If Not oFrmStato Is Nothing Then
                oFrmStato.Close()
                oFrmStato.Dispose()
            End If
        End Try

    End Sub

#Region "Assenza"
    ''' <summary>
    ''' Sends a holiday absence after matching its start and end dates against annual counter
    ''' records. If both dates fall in the same counter, the whole period is sent. If they fall in
    ''' counters whose start years are at most one year apart, the period is split at the counter
    ''' boundary and each part is sent separately. If only one date is covered, the other date is
    ''' clipped to that counter and written back into its picker. Each successful send with counters
    ''' to update triggers clock-record correction, then monthly and then annual recalculation for
    ''' that part.
    ''' </summary>
    Private Sub AutorizzaInviaAssenzaFerie(ByVal dtpDataDal As Windows.Forms.DateTimePicker, ByVal dtpDataAl As Windows.Forms.DateTimePicker)
        'controllo presenza nel contatore ferie loop
        Dim dtCAnnualiByIns1, dtCAnnualiByIns2, dtCAnnualiAgg As DataTable
        ' A start later than the end skips everything and only sets the ordering error.
        If DateDiff(DateInterval.Day, dtpDataDal.Value, dtpDataAl.Value) >= 0 Then
            ' Looks up the counter record valid on each date; an empty table means the date is
            ' outside every counter. Only row 0 is read, and only its ID, Valido_Dal and
            ' Valido_Al.
            dtCAnnualiByIns1 = DetValoreContatore(dcDBOverTime, iIDDipendente, dtpDataDal.Value)
            dtCAnnualiByIns2 = DetValoreContatore(dcDBOverTime, iIDDipendente, dtpDataAl.Value)
            '--------------
            If dtCAnnualiByIns1.Rows.Count = 0 AndAlso dtCAnnualiByIns2.Rows.Count = 0 Then
                ' Neither date is covered, so nothing is sent.
                ErrorProvider1.SetError(dtpDataAl, "Periodo interamente al di fuori del Riep.Contatori. Inserimento negato.")
            ElseIf dtCAnnualiByIns1.Rows.Count > 0 AndAlso dtCAnnualiByIns2.Rows.Count > 0 Then
                'if stesso anno register
                If dtCAnnualiByIns1.Rows(0)("ID") = dtCAnnualiByIns2.Rows(0)("ID") Then
                    'invio tutto
                    If InviaAssenzaFerie(dtpDataDal.Value, dtpDataAl.Value, dtCAnnualiAgg) Then
                        ' dtCAnnualiAgg is handed to InviaAssenzaFerie uninitialised and read
                        ' afterwards, so it must come back filled when the call returns True;
                        ' recalculation runs only when it has rows.
                        If dtCAnnualiAgg.Rows.Count > 0 Then
                            ' Clock records are re-corrected first, then monthly totals for the
                            ' period, then the annual counters listed in dtCAnnualiAgg, both with
                            ' the True flag.
                            RicorreggiTimbrature(dtpDataDal.Value, dtpDataAl.Value)
                            RicalcolaCompetenzeMensili(dtpDataDal.Value, dtpDataAl.Value, True)
                            RicalcolaContatoriAnnuali(dtCAnnualiAgg, True)
                        End If
                    End If
                ElseIf DateDiff(DateInterval.Year, CDate(dtCAnnualiByIns1.Rows(0)("Valido_Dal")), CDate(dtCAnnualiByIns2.Rows(0)("Valido_Dal"))) <= 1 Then
                    'invio primo register
                    If InviaAssenzaFerie(dtpDataDal.Value, CDate(dtCAnnualiByIns1.Rows(0)("Valido_Al")), dtCAnnualiAgg) Then
                        ' Reached when the two counters differ and DateDiff in years between their
                        ' Valido_Dal values is at most 1, for example a counter starting in one
                        ' year and the next starting in the following year gives 1. The first part
                        ' runs from the typed start to the first counter's Valido_Al.
                        If dtCAnnualiAgg.Rows.Count > 0 Then
                            RicorreggiTimbrature(dtpDataDal.Value, CDate(dtCAnnualiByIns1.Rows(0)("Valido_Al")))
                            RicalcolaCompetenzeMensili(dtpDataDal.Value, CDate(dtCAnnualiByIns1.Rows(0)("Valido_Al")), True)
                            RicalcolaContatoriAnnuali(dtCAnnualiAgg, True)
                        End If
                    End If
                    'invio secondo register (passaggio da un anno all'altro)
                    If InviaAssenzaFerie(CDate(dtCAnnualiByIns2.Rows(0)("Valido_Dal")), dtpDataAl.Value, dtCAnnualiAgg) Then
                        ' The second part runs from the second counter's Valido_Dal to the typed
                        ' end, and it reuses dtCAnnualiAgg as filled by this second call. The two
                        ' parts succeed or fail independently.
                        If dtCAnnualiAgg.Rows.Count > 0 Then
                            RicorreggiTimbrature(CDate(dtCAnnualiByIns2.Rows(0)("Valido_Dal")), dtpDataAl.Value)
                            RicalcolaCompetenzeMensili(CDate(dtCAnnualiByIns2.Rows(0)("Valido_Dal")), dtpDataAl.Value, True)
                            RicalcolaContatoriAnnuali(dtCAnnualiAgg, True)
                        End If
                    End If
                Else
                    ' Counters whose start years are more than one year apart are rejected with
                    ' nothing sent, for example a period reaching into a third year.
                    ErrorProvider1.SetError(dtpDataAl, "E' possibile inserire al massimo due anni alla volta")
                End If
            Else
                'mantengo il register che appartiene al riepilogo e invio tutto
                If dtCAnnualiByIns1.Rows.Count > 0 AndAlso dtCAnnualiByIns2.Rows.Count = 0 Then
                    ' Only the start is covered, so the end is cut back to the end of the start's
                    ' counter; writing it into the picker also changes the value used in the
                    ' message below.
                    dtpDataAl.Value = dtCAnnualiByIns1.Rows(0)("Valido_Al")

                ElseIf dtCAnnualiByIns1.Rows.Count = 0 AndAlso dtCAnnualiByIns2.Rows.Count > 0 Then
                    ' Only the end is covered, so the start is moved forward to the start of the
                    ' end's counter.
                    dtpDataDal.Value = dtCAnnualiByIns2.Rows(0)("Valido_Dal")
                End If

                ' Sends the clipped period, which now lies within one counter.
                If InviaAssenzaFerie(dtpDataDal.Value, dtpDataAl.Value, dtCAnnualiAgg) Then
                    'successo!
                    If dtCAnnualiAgg.Rows.Count > 0 Then
                        RicorreggiTimbrature(dtpDataDal.Value, dtpDataAl.Value)
                        RicalcolaCompetenzeMensili(dtpDataDal.Value, dtpDataAl.Value, True)
                        RicalcolaContatoriAnnuali(dtCAnnualiAgg, True)
                    End If
                End If
                ' Set whether or not the send succeeded, reporting the clipped period that was
                ' actually submitted.
                ErrorProvider1.SetError(dtpDataAl, "Periodo al di fuori del Riep.Contatori." & vbCr & "Inserimento eseguito per il periodo: " & dtpDataDal.Value & "-" & dtpDataAl.Value)
            End If
        Else
            ' Only the ordering error is shown; no lookup or send happens.
            ErrorProvider1.SetError(dtpDataAl, "La prima data di rif. deve precedere l'ultima data di rif.")
        End If
    End Sub
#End Region

End Class
