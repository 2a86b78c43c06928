Imports System.IO

''' <summary>The look-up table editors and the pickers.</summary>
Public Class LookUpESelezioneTests

    ''' <summary>
    ''' Returns the text of the second column (SubItems(1)) of each row, in the list view's own
    ''' order. A row with fewer than two sub-items would make the indexer throw instead of yielding
    ''' an empty string.
    ''' </summary>
    Private Shared Function Voci(ByVal lv As ListView) As String()
        Return lv.Items.Cast(Of ListViewItem).Select(Function(x) x.SubItems(1).Text).ToArray
    End Function

    ''' <summary>
    ''' Two editors are checked in one run. The empty LTServizio editor takes a record typed
    ''' straight away, and a fresh window must list it. The LTQualifica editor, which already has a
    ''' row, needs Nuovo before its fields are filled, and it stores the first flag as Jet True.
    ''' </summary>
    <Fact>
    Public Sub LTServizioELTQualifica_NuoviRegistrati_SiRivedonoRiaprendo()
        Using cartella As New CartellaDiProva
            ' This seeded row makes LTQualifica non-empty, unlike LTServizio. That is why the
            ' LTQualifica window clicks Nuovo before typing, while the LTServizio window types at
            ' once.
            cartella.Esegui(DB, "INSERT INTO LTQualifica (Codice, Descrizione, IDEnte2) VALUES ('INF', 'Infermiere', -1)")
            Dim gf As New GestoreFinestre
            ' An empty table opens on a new record.
            gf.ConFinestra(Function() New FrmLTServizio With {.sModalitaForm = "Visione"},
                           Sub(frm)
                               ' No Nuovo click here; the fields are filled directly because the
                               ' table starts empty.
                               frm.editCodice.Text = "CARD"
                               frm.editDescrizione.Text = "Cardiologia"
                               frm.editUbicazione.Text = "Piano 2"
                               GestoreFinestre.Clicca(frm.tbBtnRegistra)
                           End Sub)
            ' Set inside the closure and read after ConFinestra returns; if the second window
            ' never ran, it stays Nothing and the list assertion fails.
            Dim aRiaperto As String() = Nothing
            ' A second, separate window reads the list, so what it shows must come from the saved
            ' table, not from the first form's state.
            gf.ConFinestra(Function() New FrmLTServizio With {.sModalitaForm = "Visione"}, Sub(frm) aRiaperto = Voci(frm.lvLT))
            gf.ConFinestra(Function() New FrmLTQualifica With {.sModalitaForm = "Visione"},
                           Sub(frm)
                               GestoreFinestre.Clicca(frm.tbBtnNuovo)
                               frm.editCodice.Text = "RIC"
                               frm.editDescrizione.Text = "Ricercatore"
                               ' Only the first flag is checked; the query below expects IDEnte1 =
                               ' -1 and IDEnte2 = 0 for this row.
                               frm.chkIDEnte1.Checked = True
                               GestoreFinestre.Clicca(frm.tbBtnRegistra)
                           End Sub)
            ' No message box may appear in any of the three windows: both registrations must pass
            ' validation.
            Assert.Empty(gf.Messaggi)
            Assert.Equal({"Cardiologia"}, aRiaperto)
            ' Checks fields the list does not show. The saved row must carry the typed Ubicazione
            ' and have IDStruttura equal to 1, returned by Esegui as a Long.
            Assert.Equal(1L, cartella.Esegui(DB, "SELECT IDStruttura FROM LTServizio WHERE Codice = 'CARD' AND Ubicazione = 'Piano 2'"))
            ' FrmDipAmministrazione reloads its university list with "Where IDEnte1 = True" (Jet's True is -1).
            Assert.Equal("RIC", cartella.Esegui(DB, "SELECT Codice FROM LTQualifica WHERE IDEnte1 = -1 AND IDEnte2 = 0"))
        End Using
    End Sub

    ''' <summary>
    ''' The only causale is marked not modifiable, so Modifica and Cancella are each expected to
    ''' show the same refusal, giving two identical messages. Registra is then tried twice: once
    ''' with an empty code and once with the existing code "@". Each attempt leaves a different
    ''' ErrorProvider text on editCodice. Annulla drops the attempt, and the table must still hold
    ''' the single original row.
    ''' </summary>
    <Fact>
    Public Sub LTCausale_CampiVuoti_CodiceRipetuto_CausaleNonModificabile_Rifiutati()
        Using cartella As New CartellaDiProva
            ' Modificabile = 0 triggers the refusals, and the code "@" is reused later to hit the
            ' duplicate-code check.
            cartella.Esegui(DB, "INSERT INTO LTCausale (Codice, Descrizione, Modificabile) VALUES ('@', 'Assenza indeterminata', 0)")
            Dim gf As New GestoreFinestre
            Dim sErroreVuoto As String = "", sErroreRipetuto As String = ""
            gf.ConFinestra(Function() New FrmLTCausale With {.sModalitaForm = "Visione"}, Sub(frm)
                          GestoreFinestre.Clicca(frm.tbBtnModifica)
                          GestoreFinestre.Clicca(frm.tbBtnCancella)
                          GestoreFinestre.Clicca(frm.tbBtnNuovo)
                          GestoreFinestre.Clicca(frm.tbBtnRegistra)
                          ' Read right after the failed Registra: the text the ErrorProvider
                          ' attaches to editCodice is what the user sees beside the field.
                          sErroreVuoto = frm.ErrorProvider1.GetError(frm.editCodice)
                          frm.editCodice.Text = "@"
                          frm.editDescrizione.Text = "Doppione"
                          GestoreFinestre.Clicca(frm.tbBtnRegistra)
                          ' The empty-field check now passes, so the expected "Codice già
                          ' presente" shows that the duplicate check is what stops the save.
                          sErroreRipetuto = frm.ErrorProvider1.GetError(frm.editCodice)
                          ' Discards the unsaved duplicate. The count and description checked
                          ' afterwards prove that neither the refused delete, the refused edit nor
                          ' the duplicate reached the table.
                          GestoreFinestre.Clicca(frm.tbBtnAnnulla)
                      End Sub)
            Assert.Equal({"La causale selezionata non è modificabile.", "La causale selezionata non è modificabile."}, gf.Messaggi.ToArray)
            Assert.Equal("Non può essere vuoto", sErroreVuoto)
            Assert.Equal("Codice già presente", sErroreRipetuto)
            Assert.Equal(1L, cartella.Esegui(DB, "SELECT COUNT(*) FROM LTCausale"))
            Assert.Equal("Assenza indeterminata", cartella.Esegui(DB, "SELECT Descrizione FROM LTCausale"))
        End Using
    End Sub

    ''' <summary>
    ''' The first OK has the end a day before the start and must be refused with one message,
    ''' leaving the form open. After the end moves to the 12th, the second OK closes with
    ''' DialogResult.OK. Both dates come back with their time cut to midnight: 10 Mar 15:30 becomes
    ''' 10 Mar 00:00, and 12 Mar 09:00 becomes 12 Mar 00:00.
    ''' </summary>
    <Fact>
    Public Sub SelezionaPeriodo_RestituisceGiorniInteri_RifiutaFinePrimaDellInizio()
        Dim gf As New GestoreFinestre
        Dim esito As DialogResult, dDal, dAl As Date
        gf.Esegui(Sub()
                      Dim frm As New FrmSelezionaPeriodo
                      ' Same time of day on both pickers, so only the date decides that 9 Mar is
                      ' before 10 Mar.
                      frm.dtpDal.Value = New Date(2024, 3, 10, 15, 30, 0)
                      frm.dtpAl.Value = New Date(2024, 3, 9, 15, 30, 0)
                      ' Show rather than ShowDialog keeps control in this code, so the buttons can
                      ' be clicked and DialogResult read afterwards.
                      frm.Show()
                      GestoreFinestre.Clicca(frm.btnOk)
                      frm.dtpAl.Value = New Date(2024, 3, 12, 9, 0, 0)
                      ' Second attempt with the end two days after the start; this one is expected
                      ' to succeed.
                      GestoreFinestre.Clicca(frm.btnOk)
                      esito = frm.DialogResult
                      dDal = frm.dtpDal.Value
                      dAl = frm.dtpAl.Value
                  End Sub)
        Assert.Equal({"La data di fine periodo deve essere successiva alla data di inizio periodo."}, gf.Messaggi.ToArray)
        Assert.Equal(DialogResult.OK, esito)
        ' The 15:30 set on dtpDal is gone, showing that the form truncates the value rather than
        ' keeping the time.
        Assert.Equal(New Date(2024, 3, 10), dDal)
        Assert.Equal(New Date(2024, 3, 12), dAl)
    End Sub

    ''' <summary>
    ''' "zzz" matches nobody, so OK must only show "Selezionare un dipendente." and keep the form
    ''' open. The lower-case "ros" must then pick ROSSI and not BIANCHI. The chosen id and the text
    ''' "Cognome Nome" come back through the form's fields.
    ''' </summary>
    <Fact>
    Public Sub SelezionaVeloce_CercaPerCognome_RestituisceIlDipendente()
        Using cartella As New CartellaDiProva
            cartella.Esegui(DB, "INSERT INTO D_Anagrafica (Cognome, Nome) VALUES ('BIANCHI', 'ANNA')")
            cartella.Esegui(DB, "INSERT INTO D_Anagrafica (Cognome, Nome) VALUES ('ROSSI', 'MARIO')")
            ' Read back from the table because the id is assigned on insert; the picker must
            ' return exactly this value.
            Dim iID = CInt(cartella.Esegui(DB, "SELECT IDDipendente FROM D_Anagrafica WHERE Cognome = 'ROSSI'"))
            Dim gf As New GestoreFinestre
            Dim esito As DialogResult, iScelto As Integer, sScelto As String = ""
            gf.ConFinestra(Function() New FrmSelezionaVeloce, Sub(frm)
                          frm.editCerca.Text = "zzz"
                          GestoreFinestre.Clicca(frm.btnOk)
                          ' Lower case against upper-case surnames: the search is expected to
                          ' ignore case.
                          frm.editCerca.Text = "ros"
                          GestoreFinestre.Clicca(frm.btnOk)
                          esito = frm.DialogResult
                          iScelto = frm.iIDDipendente
                          sScelto = frm.sDatiDipendente
                      End Sub)
            Assert.Equal({"Selezionare un dipendente."}, gf.Messaggi.ToArray)
            Assert.Equal(DialogResult.OK, esito)
            Assert.Equal(iID, iScelto)
            ' Surname, one space, then first name.
            Assert.Equal("ROSSI MARIO", sScelto)
        End Using
    End Sub

    ''' <summary>
    ''' The same two descriptions go into both tables, inserted as "Turno B" then "Giornaliero A".
    ''' The expected picks match a grid ordered by Descrizione. In FrmSelezionaVeloceSL, row 1 is
    ''' "Turno B". In FrmSelezionaVeloceFT, the untouched default row is "Giornaliero A".
    ''' </summary>
    <Fact>
    Public Sub SelezionaVeloceSLeFT_RestituisconoGrigliaERigaScelta()
        Using cartella As New CartellaDiProva
            ' Inserted out of alphabetical order, so the expected picks show the grid's order
            ' rather than insertion order.
            For Each sTabella In {"LTSchemaLavoro", "LTFiltraggioOrario"}
                cartella.Esegui(DB, "INSERT INTO " & sTabella & " (Descrizione) VALUES ('Turno B')")
                cartella.Esegui(DB, "INSERT INTO " & sTabella & " (Descrizione) VALUES ('Giornaliero A')")
            Next
            Dim gf As New GestoreFinestre
            Dim aScelti As New List(Of String)
            gf.Esegui(Sub()
                          Dim frmSL As New FrmSelezionaVeloceSL
                          frmSL.Show()
                          ' Moves to the second grid row before OK; idgrLTIndex must then point at
                          ' that row.
                          frmSL.dgrLT.Row = 1
                          GestoreFinestre.Clicca(frmSL.btnOk)
                          ' The description is read only on OK; otherwise nothing is added and the
                          ' array comparison fails on its length.
                          If frmSL.DialogResult = DialogResult.OK Then aScelti.Add(CStr(frmSL.dgrLT(frmSL.idgrLTIndex, "Descrizione")))
                          Dim frmFT As New FrmSelezionaVeloceFT
                          frmFT.Show()
                          ' No row is set here, so the pick is the grid's first row.
                          GestoreFinestre.Clicca(frmFT.btnOk)
                          If frmFT.DialogResult = DialogResult.OK Then aScelti.Add(CStr(frmFT.dgrLT(frmFT.idgrLTIndex, "Descrizione")))
                      End Sub)
            Assert.Empty(gf.Messaggi)
            Assert.Equal({"Turno B", "Giornaliero A"}, aScelti.ToArray)
        End Using
    End Sub

    ''' <summary>
    ''' Employee 7 has two requests and employee 8 has one, and only employee 7's two rows must be
    ''' listed, each as "Codice - Descrizione". Ristampa asks one question and then prints a report.
    ''' The printed values must include the employee's name and address, and a start date of 20 May,
    ''' the later of the two requests.
    ''' </summary>
    <Fact>
    Public Sub DipVisitaFiscale_ElencaLeRichiesteDelDipendente_ERistampaLaLettera()
        Using cartella As New CartellaDiProva
            ' IDDipendente is given explicitly so that the D_VisitaFiscale rows can refer to 7.
            ' The address fields are what the reprint is expected to pass as report parameters.
            cartella.Esegui(DB, "INSERT INTO D_Anagrafica (IDDipendente, Cognome, Nome, Indirizzo, CAP, Citta, ASL) VALUES (7, 'ROSSI', 'MARIO', 'Via Roma 1', '00100', 'Roma', 'RM1')")
            ' ID 3 matches the IDAssenza of the requests; the list shows this row's Codice and
            ' Descrizione.
            cartella.Esegui(DB, "INSERT INTO LTCausale (ID, Codice, Descrizione) VALUES (3, 'MAL', 'Malattia')")
            cartella.Esegui(DB, "INSERT INTO D_VisitaFiscale (IDDipendente, IDAssenza, DataRichiesta, DataInizio, DataFine) VALUES (7, 3, '2024-03-04 00:00:00', '2024-03-04 00:00:00', '2024-03-06 00:00:00')")
            cartella.Esegui(DB, "INSERT INTO D_VisitaFiscale (IDDipendente, IDAssenza, DataRichiesta, DataInizio, DataFine) VALUES (7, 3, '2024-05-20 00:00:00', '2024-05-20 00:00:00', '2024-05-21 00:00:00')")
            ' Belongs to employee 8 and must not appear: the list holds exactly two entries.
            cartella.Esegui(DB, "INSERT INTO D_VisitaFiscale (IDDipendente, IDAssenza, DataRichiesta, DataInizio, DataFine) VALUES (8, 3, '2024-05-20 00:00:00', '2024-05-20 00:00:00', '2024-05-21 00:00:00')")
            ' Writes CR_VisitaFiscale.rpt as plain text, with one parameter line and one sort
            ' line; cartella.Stampato later returns what was printed under this report name.
            File.WriteAllText(Path.Combine(cartella.Radice, "CRReports", "CR_VisitaFiscale.rpt"), "parameter=pNominativo" & vbCrLf & "sort=D_VisitaFiscale.DataInizio" & vbCrLf)
            Dim gf As New GestoreFinestre
            ' Queued answer for the single question Ristampa asks; a second question would find
            ' the queue empty.
            gf.Risposte.Enqueue(DialogResult.No)
            Dim aAssenze As String() = Nothing
            ' Opens directly on employee 7 with the display name the report is expected to receive
            ' as pNominativo.
            gf.ConFinestra(Function() New FrmDipVisitaFiscale With {.iIDDipendente = "7", .sDatiDipendente = "ROSSI MARIO"},
                           Sub(frm)
                               aAssenze = Voci(frm.lvVisitaFiscale)
                               GestoreFinestre.Clicca(frm.btnRistampa)
                           End Sub)
            Assert.Equal({"MAL - Malattia", "MAL - Malattia"}, aAssenze)
            Assert.Equal({"Sulla richiesta di visita fiscale stampo la data di fine assenza?"}, gf.Messaggi.ToArray)
            Dim sStampa = cartella.Stampato("CR_VisitaFiscale")
            Assert.Contains("pNominativo = ROSSI MARIO", sStampa)
            Assert.Contains("pIndirizzo = Via Roma 1", sStampa)
            ' The expected date is built with ToLongDateString under the current culture.
            Assert.Contains("pDataInizio = " & New Date(2024, 5, 20).ToLongDateString, sStampa)
        End Using
    End Sub
End Class
