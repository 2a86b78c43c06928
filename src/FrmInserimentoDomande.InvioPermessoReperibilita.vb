' Writes an employee's requests into the timecard data and recomputes derived totals. The requests
' are hourly leave, on-call duty and self-certified overtime hours; the totals are reworked
' timecards, monthly totals and yearly counters. Every write follows the same path: set the shared
' adapter parameters for a date window, reload the shared datasets, change rows in memory, then
' save through UpdateDataSet. Adapters and datasets are form fields shared by all methods, so each
' method reassigns every parameter before each fill. RicalcolaContatoriAnnuali reloads
' dsD_Cartellino for another period and then restores it, so InviaPermesso keeps its own window
' after calling it.
Imports C1.Win.C1TrueDBGrid

Imports System.Data.OleDb

Partial Public Class FrmInserimentoDomande
    Inherits System.Windows.Forms.Form

#Region " Inserimento Domande "

    ''' <summary>
    ''' Returns False when no counter row exists for the date or the requested total is not a
    ''' positive number of minutes. dtR_Contatori is ByRef, so the caller gets the table as it was
    ''' last read, which may be the reread after a recalculation.
    ''' </summary>
    Private Function InviaPermesso(ByVal dData As Date, ByVal sPermesso_Dalle As String, ByVal sPermesso_Alle As String, ByVal sPermesso_Totale As String, ByVal cbPermesso As ComboBox, ByRef dtR_Contatori As DataTable) As Boolean
        Dim bResult As Boolean
        Dim iMinutiRichiesti As Integer
        Dim sPermesso As String

        ' Counters are read before anything else because the whole insertion is refused when the
        ' employee has none valid on this date.
        dtR_Contatori = DetValoreContatore(dcDBOverTime, iIDDipendente, dData)
        If dtR_Contatori.Rows.Count > 0 Then
            Dim dvLTCausale As DataView
            dvLTCausale = FiltraDataTable(dtComuni.dtLTCausalePermesso, "ID = " & CStr(cbPermesso.SelectedValue), "")

            ' The leave code is the combo text before the first dash, trimmed, e.g. "PR -
            ' something" gives "PR". It is used only in the status and warning messages.
            sPermesso = cbPermesso.Text.Substring(0, cbPermesso.Text.IndexOf("-")).Trim
            iMinutiRichiesti = ConvertiOreToMinuti(sPermesso_Totale)
            bResult = (iMinutiRichiesti > 0)
        Else
            MessageBox.Show("Contatori inesistenti per l'assenza del giorno " & dData & ".", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            bResult = False
        End If

        If bResult = True Then
            oFrmStato.Show("Attendere prego", "Inserimento " & sPermesso & " in corso ...", "per il giorno " & dData)

            dsD_Cartellino.Clear()
            dsD_Timbratura.Clear()
            daD_Cartellino.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
            ' The window runs from seven days before the first of the month to the month's last
            ' day, so rows just before the month are loaded too. Timecards and clockings use the
            ' same bounds.
            daD_Cartellino.SelectCommand.Parameters("Data").Value = DateAdd(DateInterval.Day, -7, PrimoGiornoMese(dData))
            daD_Cartellino.SelectCommand.Parameters("Data1").Value = UltimoGiornoMese(dData)
            LoadDataSet(daD_Cartellino, dsD_Cartellino)
            daD_Timbratura.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
            daD_Timbratura.SelectCommand.Parameters("Data").Value = DateAdd(DateInterval.Day, -7, PrimoGiornoMese(dData))
            daD_Timbratura.SelectCommand.Parameters("Data1").Value = UltimoGiornoMese(dData)
            LoadDataSet(daD_Timbratura, dsD_Timbratura)

            Dim iMinutiDisponibili As Integer

            ' For a limited counter, any earlier insertion on this day is undone and the yearly
            ' counters are recomputed and reread before reading availability, so the request is
            ' measured against up-to-date values. If the counter is limited but not of HH type,
            ' iMinutiDisponibili stays 0 and the request is cut to zero below.
            If IsContatoreLimitato("", cbPermesso.Text) = True Then
                AnnullaInserimentoPrecedente(dData, dData)

                RicalcolaContatoriAnnuali(dtR_Contatori, False)
                '-- Rileggo i contatori aggiornati
                dtR_Contatori = DetValoreContatore(dcDBOverTime, iIDDipendente, dData)

                If TipologiaContatoreHH(cbPermesso.Text) = True Then
                    iMinutiDisponibili = DetDispContatoreHH(dtR_Contatori, iIDDipendente, dData, cbPermesso.Text)
                End If
            Else
                ' An unlimited counter gets a fixed ceiling of 65000 minutes, so the shortage
                ' check below trims only requests larger than that.
                iMinutiDisponibili = 65000
            End If

            Dim bPermesso_Parziale As Boolean
            ' When fewer minutes are available than requested, the request is shortened rather
            ' than refused. The end time becomes start plus available minutes, e.g. a 09:00 start
            ' with 90 minutes left ends at 10:30, and the total becomes the available amount.
            If iMinutiDisponibili < iMinutiRichiesti Then
                MessageBox.Show("La disponibilità (" & ConvertiMinutiToOre(iMinutiDisponibili) & _
                                ") non è sufficiente ad esaudire la richiesta (" & ConvertiMinutiToOre(iMinutiRichiesti) & ")." & Chr(13) & _
                                "Saranno autorizzati solo " & ConvertiMinutiToOre(iMinutiDisponibili) & " ore di " & sPermesso & ".", "Attenzione", _
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
                sPermesso_Alle = ConvertiMinutiToOre(ConvertiOreToMinuti(sPermesso_Dalle) + iMinutiDisponibili)
                sPermesso_Totale = ConvertiMinutiToOre(iMinutiDisponibili, True)
            End If

            '-------------------------------------------------------------------------------

            Dim dvD_SchemaLavoroGiorno As DataView
            Dim dvD_SchemaLavoroDip As DataView
            ' Loads the day's work schedule and the employee's schedule views, which decide below
            ' whether the day is a working day.
            Call CaricaDataViewSchemaLavoro(dsD_SchemaLavoro, dsD_FiltraggioOrario, dData, dvD_SchemaLavoroGiorno, dvD_SchemaLavoroDip)

            ' Eseguo l'inserimento solo se mi trovo in un giorno lavorativo e 
            ' se ci sono minuti disponibili
            Dim iPermesso_IDCausale(), iMinutiCausale As Integer

            If bPermesso_Parziale = False Then
                ' On a working day with minutes left, the leave times, cause ID and total go on
                ' the card. Otherwise the minutes of the next scheduled absence are written with
                ' no times and cause 0.
                If IsDate(IsGiornoLavorativo(dvD_SchemaLavoroGiorno, dData)) = True AndAlso iMinutiDisponibili > 0 Then
                    Call AggiornaCartellino(dvD_SchemaLavoroGiorno, dvD_SchemaLavoroDip, dData, 0, sPermesso_Dalle, sPermesso_Alle, CInt(cbPermesso.SelectedValue), sPermesso_Totale, sPermesso_Totale, sPermesso_Totale, "", "")
                Else
                    '-- Nel giorno di assenza non ci sono turni previsti: prendo il turno successivo!!!
                    iMinutiCausale = DetAssenzaSuccessiva(dtR_Contatori, dsD_Cartellino.D_Cartellino, dvD_SchemaLavoroGiorno, 1, dData, "00:00", iPermesso_IDCausale)
                    Call AggiornaCartellino(dvD_SchemaLavoroGiorno, dvD_SchemaLavoroDip, dData, iMinutiCausale, "", "", 0, "", "", "", "", "")
                End If
            Else
                Call AggiornaCartellino(dvD_SchemaLavoroGiorno, dvD_SchemaLavoroDip, dData, 0, sPermesso_Dalle, sPermesso_Alle, cbPermesso.SelectedValue, sPermesso_Totale, sPermesso_Totale, sPermesso_Totale, "", "")
            End If

            ' Nothing reaches the database until this save; all earlier changes are only in
            ' dsD_Cartellino.
            UpdateDataSet(daD_Cartellino, dsD_Cartellino, Me.BindingContext.Item("D_Cartellino"))
        End If

        Return bResult
    End Function

    ''' <summary>
    ''' Marks the day's timecard as on-call only when all three checks pass: the card exists, the
    ''' schedule allows on-call that day, and service hours already recorded are at least the
    ''' on-call total.
    ''' </summary>
    Private Function InviaReperibilita(ByVal dData As Date, ByVal sEntrata As String, ByVal sUscita As String, ByVal sTotaleOre As String) As Boolean
        dsD_Cartellino.Clear()
        dsD_Timbratura.Clear()
        daD_Cartellino.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
        daD_Cartellino.SelectCommand.Parameters("Data").Value = DateAdd(DateInterval.Day, -7, PrimoGiornoMese(dData))
        daD_Cartellino.SelectCommand.Parameters("Data1").Value = UltimoGiornoMese(dData)
        LoadDataSet(daD_Cartellino, dsD_Cartellino)
        daD_Timbratura.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
        daD_Timbratura.SelectCommand.Parameters("Data").Value = DateAdd(DateInterval.Day, -7, PrimoGiornoMese(dData))
        daD_Timbratura.SelectCommand.Parameters("Data1").Value = UltimoGiornoMese(dData)
        LoadDataSet(daD_Timbratura, dsD_Timbratura)

        Dim dvCartellino As DataView
        ' DataView filter expressions need date literals between # signs in month/day/year order,
        ' so the date is formatted that way whatever the regional settings.
        dvCartellino = FiltraDataTable(dsD_Cartellino.D_Cartellino, "Data = #" & Format(dData, "MM/dd/yyyy") & "#", "Data")
        If dvCartellino.Count > 0 Then
            Dim dvSchemaGiorno As DataView
            Dim dvSchemaDip As DataView
            CaricaDataViewSchemaLavoro(dsD_SchemaLavoro, dsD_FiltraggioOrario, dData, dvSchemaGiorno, dvSchemaDip)
            Dim sSchemaReperibilita_Entra As String = "", sSchemaReperibilita_Esce As String = ""

            ' The schedule's on-call start and end are returned ByRef but are not compared with
            ' sEntrata and sUscita. Only permission and the hour total are checked.
            If EffettuaReperibilita(dvSchemaGiorno, dData, sSchemaReperibilita_Entra, sSchemaReperibilita_Esce) = True Then
                '----------------------------------------------------------------------------------
                If ConvertiOreToMinuti(dvCartellino(0).Item("TotOreServizio")) >= ConvertiOreToMinuti(sTotaleOre) Then

                    ' The card row is edited in place through the view: the role, the on-call
                    ' times and the automatic flag are set to False, then saved in one update.
                    oFrmStato.Show("Attendere prego", "Inserimento reperibilità del " & dData & " in corso ...", "")

                    dvCartellino(0).Item("IDMansione1") = Mansione.Reperibilita
                    dvCartellino(0).Item("Rep_Dalle") = sEntrata
                    dvCartellino(0).Item("Rep_Alle") = sUscita
                    dvCartellino(0).Item("Automatico") = False

                    UpdateDataSet(daD_Cartellino, dsD_Cartellino, Me.BindingContext.Item("D_Cartellino"))

                    InviaReperibilita = True
                Else
                    MessageBox.Show("Il totale di ore di servizio effettuato è inferiore all'orario di reperibilità indicato per il " & dData & " (" & sTotaleOre & ").", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    InviaReperibilita = False
                End If
            Else
                MessageBox.Show("Il giorno " & dData & " il dipendente non è autorizzato ad effettuare nessuna reperibilità.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                InviaReperibilita = False
            End If
        Else
            MessageBox.Show("La reperibilità del " & dData & " non è stata inserita, perchè il cartellino è inesistente.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            InviaReperibilita = False
        End If
    End Function

    ''' <summary>
    ''' Stores the self-certified hours on the overtime row of the date's month and year. Being a
    ''' Byte, the value is limited to 0–255. Only the first returned row is updated, and a month
    ''' with no row is refused with a warning.
    ''' </summary>
    Private Function InviaAutocertificazione(ByVal dData As Date, ByVal iTotOreAutocertificate As Byte) As Boolean
        dsD_Straordinario.Clear()
        daD_Straordinario1.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
        daD_Straordinario1.SelectCommand.Parameters("Anno").Value = dData.Year
        daD_Straordinario1.SelectCommand.Parameters("Mese").Value = dData.Month
        LoadDataSet(daD_Straordinario1, dsD_Straordinario)

        If dsD_Straordinario.D_Straordinario.Rows.Count > 0 Then
            dsD_Straordinario.D_Straordinario.Rows(0)("OreAutocertificate") = iTotOreAutocertificate

            UpdateDataSet(daD_Straordinario1, dsD_Straordinario, Me.BindingContext("D_Straordinario"))

            InviaAutocertificazione = True
        Else
            MessageBox.Show("Mese/Anno non presente in archivio.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            InviaAutocertificazione = False
        End If
    End Function

#End Region

#Region " Ricaricamento Ore "

    ''' <summary>
    ''' Loads clockings into three separate datasets: the day before the range, the day after it,
    ''' and the range itself. The same adapter fills all three, so its parameters are reset before
    ''' each fill. Only the range dataset is saved, so changes CorreggiTimbrature makes to the two
    ''' neighbouring days are not written.
    ''' </summary>
    Private Sub RicorreggiTimbrature(ByVal dDataDal As Date, ByVal dDataAl As Date)
        Try
            oFrmStato.Show("Attendere prego", "Correzione timbrature in corso ...", "")

            Dim dsTimbrature_Mese_Prec As New dsD_Timbratura
            Dim dsTimbrature_Mese As New dsD_Timbratura
            Dim dsTimbrature_Mese_Succ As New dsD_Timbratura

            daD_Timbratura.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
            daD_Timbratura.SelectCommand.Parameters("Data").Value = DateAdd(DateInterval.Day, -1, dDataDal)
            daD_Timbratura.SelectCommand.Parameters("Data1").Value = DateAdd(DateInterval.Day, -1, dDataDal)
            LoadDataSet(daD_Timbratura, dsTimbrature_Mese_Prec)
            daD_Timbratura.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
            daD_Timbratura.SelectCommand.Parameters("Data").Value = DateAdd(DateInterval.Day, 1, dDataAl)
            daD_Timbratura.SelectCommand.Parameters("Data1").Value = DateAdd(DateInterval.Day, 1, dDataAl)
            LoadDataSet(daD_Timbratura, dsTimbrature_Mese_Succ)

            daD_Timbratura.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
            daD_Timbratura.SelectCommand.Parameters("Data").Value = dDataDal
            daD_Timbratura.SelectCommand.Parameters("Data1").Value = dDataAl
            LoadDataSet(daD_Timbratura, dsTimbrature_Mese)

            Dim alTimbratureModificate As New ArrayList

            CorreggiTimbrature(dsD_SchemaLavoro, dsD_FiltraggioOrario, dsTimbrature_Mese_Prec, dsTimbrature_Mese, dsTimbrature_Mese_Succ, alTimbratureModificate)

            UpdateDataSet(daD_Timbratura, dsTimbrature_Mese, Me.BindingContext(dsTimbrature_Mese, "D_Timbratura"))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Processes one calendar month per pass, from dDataDal's month through dDataAl's month. A
    ''' January start and March end gives month differences 2, 1, 0, so three passes. The employee
    ''' ID is read from editIDDipendente.Text, which must be filled first. An exception stops the
    ''' loop, so later months are left as they were.
    ''' </summary>
    Private Sub RicalcolaCompetenzeMensili(ByVal dDataDal As Date, ByVal dDataAl As Date, ByVal bMostraStato As Boolean)
        Try
            Dim dDataInizio, dDataFine As Date
            Dim alT_CompetenzeMensili As ArrayList
            Dim atTipoMovimento() As Object

            Do While DateDiff(DateInterval.Month, dDataDal, dDataAl) >= 0
                dDataInizio = PrimoGiornoMese(dDataDal)
                dDataFine = UltimoGiornoMese(dDataDal)

                If bMostraStato = True Then
                    oFrmStato.Show("Attendere prego", "Ricalcolo competenze in corso ...", Format(dDataDal, "MMMM yyyy"))
                End If

                dsD_Cartellino.Clear()
                dsD_Timbratura.Clear()
                daD_Cartellino.SelectCommand.Parameters("IDDipendente").Value = editIDDipendente.Text
                ' Each pass loads timecards and clockings from the first day of the month three
                ' months earlier through the end of the current month, not just the month itself.
                daD_Cartellino.SelectCommand.Parameters("Data").Value = PrimoGiornoMese(DateAdd(DateInterval.Month, -3, dDataInizio))
                daD_Cartellino.SelectCommand.Parameters("Data1").Value = dDataFine
                LoadDataSet(daD_Cartellino, dsD_Cartellino)
                daD_Timbratura.SelectCommand.Parameters("IDDipendente").Value = editIDDipendente.Text
                daD_Timbratura.SelectCommand.Parameters("Data").Value = PrimoGiornoMese(DateAdd(DateInterval.Month, -3, dDataInizio))
                daD_Timbratura.SelectCommand.Parameters("Data1").Value = dDataFine
                LoadDataSet(daD_Timbratura, dsD_Timbratura)

                '-- Azzerare i contatori di un mese intero
                '-- Cerco di eseguire la procedura di azzeramento a seconda del mese
                AggiornaContatoriInizializza(dcDBOverTime, editIDDipendente.Text, dDataInizio, dDataFine, dsD_Cartellino)

                ' A fresh list each month, so competences collected for one month do not carry
                ' into the next.
                alT_CompetenzeMensili = New ArrayList

                CompilazioneAutomaticaCartellino_New(dcDBOverTime, CInt(editIDDipendente.Text), dDataInizio, dDataFine, dsD_SchemaLavoro, dsD_FiltraggioOrario, _
                                                    dsD_Timbratura, dsD_Cartellino, alT_CompetenzeMensili, oFrmStato)

                ' Cards and clockings are saved before the monthly totals are computed.
                ' DetCompetenzeMensili then reads the dataset as just compiled.
                UpdateDataSet(daD_Cartellino, dsD_Cartellino, Me.BindingContext(dsD_Cartellino, "D_Cartellino"))
                UpdateDataSet(daD_Timbratura, dsD_Timbratura, Me.BindingContext(dsD_Timbratura, "D_Timbratura"))

                atTipoMovimento = DetCompetenzeMensili(dcDBOverTime, editIDDipendente.Text, dsD_Cartellino, dsD_SchemaLavoro, dDataInizio, dDataFine)

                ' The totals are written under the year and month of dDataDal, which still points
                ' at the month being processed because it advances only on the next line.
                CompetenzeMensili_Upd(dcDBOverTime, editIDDipendente.Text, dDataDal.Year, dDataDal.Month, atTipoMovimento)

                dDataDal = DateAdd(DateInterval.Month, 1, dDataDal)
            Loop

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Works on the first counter row only, which must exist. Callers check Rows.Count before
    ''' calling. Overtime rows from the counter's start month to its end month and timecards over
    ''' its validity period are loaded, then the counters are recomputed.
    ''' </summary>
    Private Sub RicalcolaContatoriAnnuali(ByVal dtR_Contatori As DataTable, ByVal bMostraStato As Boolean)
        If bMostraStato = True Then
            oFrmStato.Show("Attendere prego", "Ricalcolo contatori in corso ...", "")
        End If

        Dim dsD_Cartellino_Mese_Prec_Copy As dsD_Cartellino

        ' A copy of the caller's loaded timecards is kept because the dataset is about to be
        ' cleared and refilled for the counter period.
        dsD_Cartellino_Mese_Prec_Copy = dsD_Cartellino.Copy

        dsD_Straordinario.Clear()
        dsD_Cartellino.Clear()

        daD_Straordinario.SelectCommand.Parameters("IDDipendente").Value = dtR_Contatori.Rows(0).Item("IDDipendente")
        daD_Straordinario.SelectCommand.Parameters("Anno").Value = CType(dtR_Contatori.Rows(0).Item("Valido_Dal"), Date).Year
        daD_Straordinario.SelectCommand.Parameters("Mese").Value = CType(dtR_Contatori.Rows(0).Item("Valido_Dal"), Date).Month
        daD_Straordinario.SelectCommand.Parameters("IDDipendente1").Value = dtR_Contatori.Rows(0).Item("IDDipendente")
        daD_Straordinario.SelectCommand.Parameters("Anno1").Value = CType(dtR_Contatori.Rows(0).Item("Valido_Al"), Date).Year
        daD_Straordinario.SelectCommand.Parameters("Mese1").Value = CType(dtR_Contatori.Rows(0).Item("Valido_Al"), Date).Month
        LoadDataSet(daD_Straordinario, dsD_Straordinario)

        daD_Cartellino.SelectCommand.Parameters("IDDipendente").Value = dtR_Contatori.Rows(0).Item("IDDipendente")
        daD_Cartellino.SelectCommand.Parameters("Data").Value = dtR_Contatori.Rows(0).Item("Valido_Dal")
        daD_Cartellino.SelectCommand.Parameters("Data1").Value = dtR_Contatori.Rows(0).Item("Valido_Al")
        LoadDataSet(daD_Cartellino, dsD_Cartellino)

        RicalcolaContatori(dcDBOverTime, dsD_Straordinario, dsD_Cartellino, dtR_Contatori, CInt(dtR_Contatori.Rows(0).Item("ID")), 0)

        ' The field is replaced with a copy of the saved data, so later code sees the caller's
        ' window again. Any reference taken to the previous dataset object no longer points at
        ' this field.
        dsD_Cartellino = dsD_Cartellino_Mese_Prec_Copy.Copy
    End Sub

    ''' <summary>
    ''' Recomputes a month of the employee in iIDDipendente (timecards, monthly totals, yearly counters) as after a
    ''' send, without showing the form: MdiPrincipale calls it when FrmDipTimbraturaManuale asks for it
    ''' (bCalcolaCompetenzeMensili).
    ''' </summary>
    Friend Sub RicalcolaMese(ByVal dMese As Date)
        ' Connections, the status form and the datasets are prepared here because the form may
        ' never have been shown. editIDDipendente is filled since the monthly recompute reads the
        ' ID from it.
        oFrmStato = New FrmStato
        dcDBOverTime.ConnectionString = sConnectionStringDBServer
        dcDBOverTimeLog.ConnectionString = sConnectionStringDBServerLog
        editIDDipendente.Text = iIDDipendente
        CaricaDataSet()
        RicalcolaCompetenzeMensili(PrimoGiornoMese(dMese), UltimoGiornoMese(dMese), True)
        Dim dtR_Contatori As DataTable = DetValoreContatore(dcDBOverTime, iIDDipendente, dMese)
        ' Yearly counters are recomputed only after the month, and only when a counter is valid on
        ' the month's date. With no counter row this step is skipped.
        If dtR_Contatori.Rows.Count > 0 Then RicalcolaContatoriAnnuali(dtR_Contatori, True)
        oFrmStato.Close()
        oFrmStato.Dispose()
    End Sub

#End Region

    Private Sub btnEsci_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    Private Sub FrmInserimentoDomande_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' The status form and the database connection are released when the form closes.
        oFrmStato.Dispose()
        dcDBOverTime.Dispose()
    End Sub

End Class
