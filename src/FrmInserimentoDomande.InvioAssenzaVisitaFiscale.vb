' Records an absence over a date range on the current employee's time card, and creates and prints
' a visita fiscale request, as partial members of the data-entry form. InviaAssenza checks that
' counters exist and counts the days to charge. For limited counters it first clears the range
' through AnnullaInserimentoPrecedente, recalculates and re-reads the counters, then writes each
' day into the loaded card rows and saves once at the end. InviaVisitaFiscale stores a request
' only when none exists for the same employee, absence and start date, then builds thirteen report
' parameters from the database and user preferences. The methods share the form's datasets,
' adapters and iIDDipendente, so the card rows must be loaded before any day is written.
Imports System.Data.OleDb
Imports Crystaldecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports C1.Win.C1TrueDBGrid
Imports System.Data.SqlClient

Partial Public Class FrmInserimentoDomande
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns whether the request passed validation, not how many days were actually written.
    ''' dtR_Contatori is ByRef, so the caller receives the counter table as re-read after any
    ''' recalculation. dDataDal is ByVal and is advanced by the day loop, so the caller's start date
    ''' is unchanged.
    ''' </summary>
    Private Function InviaAssenza(ByVal cbAssenza As ComboBox, ByVal dDataDal As DateTime, ByVal dDataAl As DateTime, ByRef dtR_Contatori As DataTable) As Boolean
        Dim GiorniAssenza As Integer
        Dim iDispoContatore As Integer
        Dim iIDAssenzaSucc As Integer
        Dim dvOrario As DataView
        Dim dvSchemaLavoro As DataView
        Dim iGGAssenza() As Integer
        Dim bAssenzaValida As Boolean
        Dim sCodiceAssenza As String
        Dim bInseriscoInGNL As Boolean
        Dim dvFiltraggioAssenza As DataView

        ' The counters are read for the start date. If no row comes back, nothing is written and
        ' the function returns False.
        dtR_Contatori = DetValoreContatore(dcDBOverTime, iIDDipendente, dDataDal)
        If dtR_Contatori.Rows.Count > 0 Then
            ' The filtered view must have at least one row for the selected ID, because row 0 is
            ' read without a check.
            dvFiltraggioAssenza = FiltraDataTable(dtComuni.dtLTCausaleGiornata, "ID = " & cbAssenza.SelectedValue, "")
            ' The combo text is expected to look like "CODE - description", and the code is the
            ' trimmed text before the first hyphen. Without a hyphen, IndexOf returns -1 and
            ' Substring throws.
            sCodiceAssenza = cbAssenza.Text.Substring(0, cbAssenza.Text.IndexOf("-")).Trim
            bInseriscoInGNL = dvFiltraggioAssenza(0)("InseriscoInGNL")

            ' inserimento di un'assenza di qualunque tipo che può
            ' essere inserita solo per i GNL lavorativi
            If Not bInseriscoInGNL Then
                ' Here only working days count, as decided from the schedule datasets. In the
                ' other branch every calendar day counts: from the 10th to the 14th gives DateDiff
                ' 4, plus 1, which is 5.
                GiorniAssenza = DetGiorniAssenza(dsD_SchemaLavoro, dsD_FiltraggioOrario, dDataDal, dDataAl)
            Else
                ' inserimento di una delle suddette assenze che possono essere inserite in GNL anche non lavorativi
                GiorniAssenza = DateDiff(DateInterval.Day, dDataDal, dDataAl) + 1
            End If
            ' A range with zero chargeable days is treated as invalid, so the card is left
            ' untouched.
            bAssenzaValida = GiorniAssenza > 0
            If sCodiceAssenza = "L104" Then
                ' nel caso di codice L104, controllo che nel mese non si superino i 3 giorni
                If DetNumAssenza(dcDBOverTime, iIDDipendente, cbAssenza.SelectedValue, PrimoGiornoMese(dDataDal), UltimoGiornoMese(dDataDal)) + GiorniAssenza > 3 Then
                    MessageBox.Show("Tentativo di prendere una L104 per più di " & 3 & " giorni", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        Else
            MessageBox.Show("Contatori inesistenti per l'assenza del giorno " & dDataDal & ".", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            bAssenzaValida = False
        End If

        If bAssenzaValida Then
            oFrmStato.Show("Attendere prego", "Inserimento " & sCodiceAssenza & " in corso ...", "dal " & dDataDal & " al " & dDataAl)
            ' Both datasets are emptied so that only the window loaded below is held in memory and
            ' saved later.
            dsD_Cartellino.Clear()
            dsD_Timbratura.Clear()

            daD_Cartellino.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
            ' cerco solo gli orari e gli schemi dall'inizio della settimana
            daD_Cartellino.SelectCommand.Parameters("Data").Value = DateAdd(DateInterval.Day, -7, PrimoGiornoMese(dDataDal))
            daD_Cartellino.SelectCommand.Parameters("Data1").Value = UltimoGiornoMese(dDataAl)
            LoadDataSet(daD_Cartellino, dsD_Cartellino)
            daD_Timbratura.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
            ' cerco solo gli orari e gli schemi dall'inizio della settimana
            daD_Timbratura.SelectCommand.Parameters("Data").Value = DateAdd(DateInterval.Day, -7, PrimoGiornoMese(dDataDal))
            daD_Timbratura.SelectCommand.Parameters("Data1").Value = UltimoGiornoMese(dDataAl)
            LoadDataSet(daD_Timbratura, dsD_Timbratura)

            ' se anche il contatore e' limitato 
            ' ricalcolo il contatore di tutto il periodo
            ' e solo dopo il ciclo di aggiornamento
            ' rileggo il nuovo valore del contatore che sara' aggiornato 
            ' in base a quanto inserito nel periodo successivo
            If IsContatoreLimitato(cbAssenza.Text, "") Then
                ' Replaces whatever is already recorded on each day of the range before the
                ' counters are recalculated, so the recalculation works on the period with those
                ' earlier entries removed.
                AnnullaInserimentoPrecedente(dDataDal, dDataAl)
                RicalcolaContatoriAnnuali(dtR_Contatori, False)
                ' The counters are re-read after recalculation, so the available balance reflects
                ' the cleared range.
                dtR_Contatori = DetValoreContatore(dcDBOverTime, iIDDipendente, dDataDal)
                ' If the counter is limited but not a day-based type, iDispoContatore keeps its
                ' default of 0. In that case no day receives the selected absence.
                If TipologiaContatoreGG(cbAssenza.Text) Then
                    iDispoContatore = DetDispContatoreGG(dtR_Contatori, iIDDipendente, dDataDal, cbAssenza.Text)
                End If
            Else
                ' se il contatore non e' limitato si inserisce comunque
                iDispoContatore = 65000
            End If

            ' This only warns. The loop below still runs and stops granting the selected absence
            ' once the balance reaches zero. For example, with 3 available and 5 requested, the
            ' first 3 qualifying days get the absence.
            If iDispoContatore < GiorniAssenza Then
                MessageBox.Show("La disponibilità (" & iDispoContatore & ") non è sufficiente ad esaudire la richiesta (" & GiorniAssenza & ")." & vbCr & "Saranno autorizzati solo " & iDispoContatore & " giorni di " & sCodiceAssenza & ".", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

            Do While DateDiff(DateInterval.Day, dDataDal, dDataAl) >= 0
                ' in pratica l'assenza va inserita con orario personale
                ' in caso di giornata NON LAVORATIVA
                CaricaDataViewSchemaLavoro(dsD_SchemaLavoro, dsD_FiltraggioOrario, dDataDal, dvSchemaLavoro, dvOrario)
                If Not bInseriscoInGNL Then
                    ' A day counts as working when IsGiornoLavorativo yields something IsDate
                    ' accepts. Non-working days, and working days after the balance is used up, go
                    ' to the else branch.
                    If IsDate(IsGiornoLavorativo(dvSchemaLavoro, dDataDal)) AndAlso iDispoContatore > 0 Then
                        ' ciclo fino al raggiungimento dei giorni disponibili di assenza
                        If iDispoContatore > 0 Then
                            AggiornaCartellino(dvSchemaLavoro, dvOrario, dDataDal, cbAssenza.SelectedValue, "", "", 0, "", "", "", "", "")
                            iDispoContatore = iDispoContatore - 1
                        End If
                    Else
                        ' Those days get the absence ID chosen by DetAssenzaSuccessiva from the
                        ' counters and the loaded card rows, instead of the selected one.
                        iIDAssenzaSucc = DetAssenzaSuccessiva(dtR_Contatori, dsD_Cartellino.D_Cartellino, dvSchemaLavoro, 1, dDataDal, "00:00", iGGAssenza)
                        AggiornaCartellino(dvSchemaLavoro, dvOrario, dDataDal, iIDAssenzaSucc, "", "", 0, "", "", "", "", "")
                    End If
                ElseIf iDispoContatore > 0 Then
                    AggiornaCartellino(dvSchemaLavoro, dvOrario, dDataDal, cbAssenza.SelectedValue, "", "", 0, "", "", "", "", "")
                    iDispoContatore = iDispoContatore - 1
                End If
                dDataDal = DateAdd(DateInterval.Day, 1, dDataDal)
            Loop
            ' All day changes are sent to the database in one save after the loop.
            UpdateDataSet(daD_Cartellino, dsD_Cartellino, BindingContext("D_Cartellino"))
        End If
        Return bAssenzaValida
    End Function

    ''' <summary>
    ''' Returns True only when a new request row was saved and the print was started. A duplicate
    ''' request or any exception leaves bStatus at its default of False.
    ''' </summary>
    Private Function InviaVisitaFiscale(ByVal iIDAssenza As Integer, ByVal dDataInizio As DateTime, ByVal dDataFine As DateTime) As Boolean
        Dim oDataReader As OleDbDataReader
        Dim sComando As String
        Dim dRowVFNew As DataRow
        Dim sIndirizzo As String
        Dim sCAP As String
        Dim sCitta As String
        Dim sASL As String
        Dim sNomeIstituto As String
        Dim aParamFields As ArrayList
        Dim aDiscreteValue As ParameterDiscreteValue
        Dim asV() As String
        Dim iIDEnte As Byte
        Dim iComponGenUniv As Byte
        Dim bStatus As Boolean

        Try

            dsD_VisitaFiscale.Clear()
            daD_VisitaFiscale.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
            daD_VisitaFiscale.SelectCommand.Parameters("IDAssenza").Value = iIDAssenza
            daD_VisitaFiscale.SelectCommand.Parameters("DataInizio").Value = dDataInizio
            ' Loads any existing request matching employee, absence and start date. An empty
            ' result is the only path that creates and prints a new request.
            LoadDataSet(daD_VisitaFiscale, dsD_VisitaFiscale)
            If dsD_VisitaFiscale.D_VisitaFiscale.Rows.Count = 0 Then
                dRowVFNew = dsD_VisitaFiscale.D_VisitaFiscale.NewRow
                ' The employee ID is parsed from the form's text box rather than taken from
                ' iIDDipendente, so the text must be a valid integer.
                dRowVFNew("IDDipendente") = CInt(editIDDipendente.Text)
                dRowVFNew("IDAssenza") = iIDAssenza
                dRowVFNew("DataRichiesta") = Today
                dRowVFNew("DataInizio") = dDataInizio
                dRowVFNew("DataFine") = dDataFine
                dsD_VisitaFiscale.D_VisitaFiscale.Rows.Add(dRowVFNew)

                UpdateDataSet(daD_VisitaFiscale, dsD_VisitaFiscale, BindingContext("D_VisitaFiscale"))
                ' The table was empty before this row was added, so the last row and row 0 are
                ' both the new request. The ID logged is the one held after UpdateDataSet.
                LogInsert(dcDBOverTimeLog, "I", "D_VisitaFiscale", dsD_VisitaFiscale.D_VisitaFiscale.Rows(dsD_VisitaFiscale.D_VisitaFiscale.Rows.Count - 1)("ID"), Me.dsD_VisitaFiscale.D_VisitaFiscale.Rows(0), Nothing, "")

                sComando = "SELECT Descrizione FROM LTStruttura WHERE ID = " & iIDStrutturaCorrente
                Dim cCommand1 As New OleDbCommand(sComando, dcDBOverTime)
                sNomeIstituto = cCommand1.ExecuteScalar

                ' determino indirizzo del dipendente
                sComando = "SELECT Indirizzo,CAP,Citta,ASL FROM D_Anagrafica WHERE IDDipendente = ?"
                Dim cCommand2 As New OleDbCommand(sComando, dcDBOverTime)
                cCommand2.Parameters.AddWithValue("IDDipendente", CInt(editIDDipendente.Text))
                oDataReader = cCommand2.ExecuteReader
                ' Assumes one registry row exists for the employee. The four fields are converted
                ' to strings directly, so a missing row or a DB null would throw and be caught
                ' below.
                oDataReader.Read()
                sIndirizzo = oDataReader("Indirizzo")
                sCAP = oDataReader("CAP")
                sCitta = oDataReader("Citta")
                sASL = oDataReader("ASL")
                oDataReader.Close()

                ' verifico se il dipendente è GENERALE o UNIVERSITARIO
                sComando = "SELECT IDEnte FROM D_Amministrazione WHERE IDDipendente = ?"
                Dim cCommand4 As New OleDbCommand(sComando, dcDBOverTime)
                cCommand4.Parameters.AddWithValue("IDDipendente", CInt(editIDDipendente.Text))
                iIDEnte = cCommand4.ExecuteScalar

                ' verifico se il dipendente fruisce dell'opzione NS
                sComando = "SELECT OpzioneNS FROM D_SchemaLavoro WHERE IDDipendente = ?"
                Dim cCommand5 As New OleDbCommand(sComando, dcDBOverTime)
                cCommand5.Parameters.AddWithValue("IDDipendente", CInt(editIDDipendente.Text))
                oDataReader = cCommand5.ExecuteReader
                ' If several schedule rows exist, the last one read wins. With no rows,
                ' iComponGenUniv stays 0.
                While oDataReader.Read
                    iComponGenUniv = oDataReader("OpzioneNS")
                End While
                oDataReader.Close()

                ' Each entry is a two-element array pairing a report parameter name with its
                ' discrete value. Thirteen are added in total.
                aParamFields = New ArrayList(13) ' 13 items

                asV = New String(1) {"-1", "-1"}

                aDiscreteValue = New ParameterDiscreteValue
                aDiscreteValue.Value = sNomeIstituto
                aParamFields.Add(New Object() {"pNomeIstitutoDipartimentoR1", aDiscreteValue})

                aDiscreteValue = New ParameterDiscreteValue
                aDiscreteValue.Value = ""
                aParamFields.Add(New Object() {"pNomeIstitutoDipartimentoR2", aDiscreteValue})

                aDiscreteValue = New ParameterDiscreteValue
                ' When OpzioneNS is nonzero, the UNI_NS preference strings are used. Otherwise
                ' IDEnte 1 selects the UNI strings and any other value selects REG. The same rule
                ' is repeated for the three heading lines and the fax.
                If iComponGenUniv = 0 Then
                    aDiscreteValue.Value = IIf(iIDEnte = 1, sPreferenzeUtente_VisitaFiscale_IntestazioneR1_UNI, sPreferenzeUtente_VisitaFiscale_IntestazioneR1_REG)
                Else
                    aDiscreteValue.Value = sPreferenzeUtente_VisitaFiscale_IntestazioneR1_UNI_NS
                End If
                aParamFields.Add(New Object() {"pIntestazioneR1", aDiscreteValue})

                aDiscreteValue = New ParameterDiscreteValue
                If iComponGenUniv = 0 Then
                    aDiscreteValue.Value = IIf(iIDEnte = 1, sPreferenzeUtente_VisitaFiscale_IntestazioneR2_UNI, sPreferenzeUtente_VisitaFiscale_IntestazioneR2_REG)
                Else
                    aDiscreteValue.Value = sPreferenzeUtente_VisitaFiscale_IntestazioneR2_UNI_NS
                End If
                aParamFields.Add(New Object() {"pIntestazioneR2", aDiscreteValue})

                aDiscreteValue = New ParameterDiscreteValue
                If iComponGenUniv = 0 Then
                    aDiscreteValue.Value = IIf(iIDEnte = 1, sPreferenzeUtente_VisitaFiscale_IntestazioneR3_UNI, sPreferenzeUtente_VisitaFiscale_IntestazioneR3_REG)
                Else
                    aDiscreteValue.Value = sPreferenzeUtente_VisitaFiscale_IntestazioneR3_UNI_NS
                End If
                aParamFields.Add(New Object() {"pIntestazioneR3", aDiscreteValue})

                aDiscreteValue = New ParameterDiscreteValue
                If iComponGenUniv = 0 Then
                    aDiscreteValue.Value = IIf(iIDEnte = 1, sPreferenzeUtente_VisitaFiscale_FAX_UNI, sPreferenzeUtente_VisitaFiscale_FAX_REG)
                Else
                    aDiscreteValue.Value = sPreferenzeUtente_VisitaFiscale_FAX_UNI_NS
                End If
                aParamFields.Add(New Object() {"pFAX", aDiscreteValue})

                aDiscreteValue = New ParameterDiscreteValue
                aDiscreteValue.Value = editDatiDipendente.Text
                aParamFields.Add(New Object() {"pNominativo", aDiscreteValue})

                aDiscreteValue = New ParameterDiscreteValue
                ' The user decides whether the printed date is a range, "start a end", or just the
                ' start date. The stored request keeps both dates either way.
                If MessageBox.Show("Sulla richiesta di visita fiscale stampo la data di fine assenza?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    aDiscreteValue.Value = dDataInizio.ToLongDateString & " a " & dDataFine.ToLongDateString
                Else
                    aDiscreteValue.Value = dDataInizio.ToLongDateString
                End If
                aParamFields.Add(New Object() {"pDataInizio", aDiscreteValue})

                aDiscreteValue = New ParameterDiscreteValue
                aDiscreteValue.Value = Today.ToShortDateString
                aParamFields.Add(New Object() {"pDataRichiesta", aDiscreteValue})

                aDiscreteValue = New ParameterDiscreteValue
                aDiscreteValue.Value = sIndirizzo
                aParamFields.Add(New Object() {"pIndirizzo", aDiscreteValue})

                aDiscreteValue = New ParameterDiscreteValue
                aDiscreteValue.Value = sCAP
                aParamFields.Add(New Object() {"pCAP", aDiscreteValue})

                aDiscreteValue = New ParameterDiscreteValue
                aDiscreteValue.Value = sCitta
                aParamFields.Add(New Object() {"pCitta", aDiscreteValue})

                aDiscreteValue = New ParameterDiscreteValue
                aDiscreteValue.Value = sASL
                aParamFields.Add(New Object() {"pASL", aDiscreteValue})

                Dim myPreviewForm As New FrmCentroStampa
                ' The report file name, the parameter list and asV are passed to the print form,
                ' which is disposed once Stampa returns.
                myPreviewForm.Stampa("CR_VisitaFiscale.rpt", aParamFields, asV, 1, 0, 0)
                myPreviewForm.Dispose()

                bStatus = True
            Else
                MessageBox.Show("La visita fiscale per il giorno " & dDataInizio.ToLongDateString & " è stata già inviata." & vbCr & "Se si ha la necessità di ristampare la lettera di richiesta di visita fiscale," & vbCr & "cliccare sul pulsante 'Richieste Visite Fiscali'.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                bStatus = False
            End If
        Catch ex As Exception
            ' Closes a reader left open by a failure in either query, so the shared connection can
            ' run later commands.
            If oDataReader IsNot Nothing AndAlso Not oDataReader.IsClosed Then
                oDataReader.Close()
            End If
            MessageBox.Show(ex.Message)
        End Try
        Return bStatus
    End Function

    ''' <summary>
    ''' Overwrites every day from dDataDal to dDataAl on the loaded card with
    ''' iIDAssenzaIndeterminata and the "  :  " placeholder, then saves and reloads. It relies on
    ''' the caller having already loaded the card window that covers the range.
    ''' </summary>
    Private Sub AnnullaInserimentoPrecedente(ByVal dDataDal As DateTime, ByVal dDataAl As DateTime)
        Dim dDataTmp As DateTime
        Dim dvOrario As DataView
        Dim dvSchemaLavoro As DataView

        dDataTmp = dDataDal
        ' DateDiff is at least 0 while the current day is on or before dDataAl, so both end days
        ' are included. If dDataDal is after dDataAl, no day is touched.
        While DateDiff(DateInterval.Day, dDataTmp, dDataAl) >= 0
            ' in pratica l'assenza va inserita con orario personale
            ' in caso di giornata NON LAVORATIVA
            CaricaDataViewSchemaLavoro(dsD_SchemaLavoro, dsD_FiltraggioOrario, dDataTmp, dvSchemaLavoro, dvOrario)
            AggiornaCartellino(dvSchemaLavoro, dvOrario, dDataTmp, iIDAssenzaIndeterminata, "", "", 0, "", "", "  :  ", "", "")

            dDataTmp = DateAdd(DateInterval.Day, 1, dDataTmp)
        End While
        UpdateDataSet(daD_Cartellino, dsD_Cartellino, BindingContext("D_Cartellino"))
        ' Reloads the same window so rows just inserted carry the IDs the database gave them;
        ' otherwise the next save of those days updates no row (concurrency violation).
        LoadDataSet(daD_Cartellino, dsD_Cartellino)
    End Sub
End Class
