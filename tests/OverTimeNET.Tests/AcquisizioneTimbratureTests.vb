Imports System.IO

''' <summary>
''' The monthly acquisition from the terminals' files (FrmAcquisisciTimbrature).
''' The terminal layouts (FrmOrologio).
''' </summary>
Public Class AcquisizioneTimbratureTests

    ''' <summary>
    ''' A Tempo terminal: the vendor file Timbra.dat holds badge(4) day month hour minute, E/U (1/2),
    ''' the year since 1980, reason(2), terminal(3); the program's converter appends the 4-digit year.
    ''' </summary>
    Private Shared Sub CreaTerminale(ByVal cartella As CartellaDiProva)
        ' The Tempo layout matches Riga's 20-character line: badge 0-3, day 4-5, month 6-7, hour
        ' 8-9, minute 10-11, in/out 12, year since 1980 at 13-14, reason 15-16 and terminal 17-19.
        ' The converter then appends the 4-digit year at 20-23, which gives the length of 24.
        ' In/out codes '1' and '2' mark entry and exit, and -1 is VB's True for Attivo.
        cartella.Esegui(DB, "INSERT INTO P_Orologio (Descrizione, Attivo, NomePrgScarico, NomeFileScarico, LunghezzaTracciato, NumBadge_Inizio, NumBadge_Offset, " &
                            "Giorno_Inizio, Mese_Inizio, Ore_Inizio, Minuti_Inizio, EntrataUscita_Inizio, Causale_Inizio, Causale_Offset, IDTerminale_Inizio, IDTerminale_Offset, " &
                            "Anno_Inizio, Anno_Offset, Entrata_Codice, Uscita_Codice) VALUES ('Tempo', -1, '', '..\Server\Timbrature.txt', 24, 0, 4, 4, 6, 8, 10, 12, 15, 2, 17, 3, 20, 4, '1', '2')")
    End Sub

    ''' <summary>Two employees in service, with badge, a Monday-Friday 08:00-14:00 schedule and the year's counters.</summary>
    Private Shared Sub CreaPersonale(ByVal cartella As CartellaDiProva)
        ' The file carries 4-digit badges such as 1001, while these rows store them zero-padded to
        ' 10 digits; the later assertions expect 1001 to reach employee 1 and 1002 employee 2.
        cartella.Esegui(DB, "INSERT INTO D_Anagrafica (IDDipendente, Titolo, Cognome, Nome) VALUES (1, 'Sig.', 'ROSSI', 'MARIO'), (2, 'Sig.ra', 'BIANCHI', 'ADA')")
        cartella.Esegui(DB, "INSERT INTO D_Amministrazione (IDDipendente, NumPosizione, NumBadge, IDStatoLavorativo, IDProfessione, IDServizio, IDPesoQualifica, BadgeTastiAbilitati) " &
                            "VALUES (1, '101', '0000001001', 1, 2, 1, 1, 'DDDDDDDDD'), (2, '102', '0000001002', 1, 2, 1, 1, 'DDDDDDDDD')")
        For iID = 1 To 2
            ' The ? takes iID. The schedule runs from 08:00 to 14:00 with 06:00 due, and F1
            ' applies on five days of the week ('A') but not the last two ('D').
            cartella.Esegui(DB, "INSERT INTO D_SchemaLavoro (IDDipendente, Valido_Dal, Valido_Al, IDConteggio, IDContratto, PartTime, OpzioneNS, Categoria, RX, " &
                                "F1_Entrata, F1_Uscita, F1_OreDovute, F1_ApplicaGiorno, F2_ApplicaGiorno, F3_ApplicaGiorno, F4_ApplicaGiorno, REMP_ApplicaGiorno, PP_Totale, PP_Minima, PP_TogliDopo, StrMinGiornaliero, StrMaxGiornaliero) " &
                                "VALUES (?, '2024-01-01 00:00:00', '2024-12-31 00:00:00', 1, 1, 0, 0, '', '', '08:00', '14:00', '06:00', 'AAAAADD', 'DDDDDDD', 'DDDDDDD', 'DDDDDDD', 'DDDDDDD', '00:00', '00:00', '00:00', '00:00', '00:00')", iID)
            ' max(ID) points the filter row at the schema inserted just above, so each employee's
            ' schema must be added before this line.
            cartella.Esegui(DB, "INSERT INTO D_FiltraggioOrario (IDDipendente, IDSchemaLavoro) VALUES (?, (SELECT max(ID) FROM D_SchemaLavoro))", iID)
            cartella.Esegui(DB, "INSERT INTO R_Contatori (IDDipendente, Valido_Dal, Valido_Al) VALUES (?, '2024-01-01 00:00:00', '2024-12-31 00:00:00')", iID)
        Next
        ' The same helper resets the filter table with an empty value, whereas the counters below
        ' get the hour format.
        cartella.Azzera("D_FiltraggioOrario", "")
        ' Every counter at zero, hours as the counters form writes them.
        cartella.Azzera("R_Contatori", "0000.00")
    End Sub

    ''' <summary>One punch line of the Tempo vendor file for March 2024.</summary>
    Private Shared Function Riga(ByVal sBadge As String, ByVal iGiorno As Integer, ByVal sOra As String, ByVal sVerso As String) As String
        ' Example: Riga("1001", 4, "08:00", "1") gives "1001"+"04"+"03"+"0800"+"1"+"44"+"00"+"001"
        ' = "10010403080014400001". "44" is the year since 1980, so 2024; reason is 00 and
        ' terminal 001.
        Return sBadge & iGiorno.ToString("00") & "03" & sOra.Replace(":", "") & sVerso & "44" & "00" & "001"
    End Function

    ''' <summary>The vendor file of a few days of March 2024: employee 2 forgets the exit of the 5th.</summary>
    Private Shared Function ScriviScarico(ByVal cartella As CartellaDiProva) As String
        ' The vendor file goes into the folder's Scarico subfolder; the test later checks that it
        ' is gone after a successful run.
        Dim sScarico = Path.Combine(cartella.Radice, "Scarico", "Timbra.dat")
        ' These are nine punches in all, which the acquisition test expects back as nine
        ' D_Timbratura rows and nine analysed punches. Employee 2's lone 08:00 on the 5th is the
        ' only missing exit.
        File.WriteAllLines(sScarico, {
            Riga("1001", 4, "08:00", "1"), Riga("1001", 4, "14:00", "2"),
            Riga("1001", 5, "07:55", "1"), Riga("1001", 5, "14:10", "2"),
            Riga("1002", 4, "08:02", "1"), Riga("1002", 4, "14:00", "2"),
            Riga("1002", 5, "08:00", "1"),
            Riga("1002", 6, "08:00", "1"), Riga("1002", 6, "14:00", "2")})
        Return sScarico
    End Function

    ''' <summary>Opens the acquisition as the main window does, runs it for March 2024, then the action on the form.</summary>
    Private Shared Sub Acquisisci(ByVal gf As GestoreFinestre, Optional ByVal azione As Action(Of FrmAcquisisciTimbrature) = Nothing)
        ' Every test calls this right before opening a form, so Acquisisci does too.
        CartellaDiProva.CaricaComuni()
        gf.ConFinestra(Function() New FrmAcquisisciTimbrature,
                       Sub(frm)
                           ' Only March 2024 shows in the results, for example in the log text
                           ' "2024/03"; the day is not asserted anywhere.
                           frm.dtpMeseAnno.Value = New Date(2024, 3, 15)
                           GestoreFinestre.Clicca(frm.btnAvviaAcquisizione)
                           ' The action runs after the acquisition click while the form is still
                           ' open, so it can read the error list and press further buttons.
                           If azione IsNot Nothing Then azione(frm)
                       End Sub)
    End Sub

    <Fact>
    Public Sub Orologio_NuovoModificatoRegistratoCancellato()
        Using cartella As New CartellaDiProva
            Dim gf As New GestoreFinestre
            Dim sNavigazione = "", sModalitaIniziale = "", sErroreCausale = "", iTerminali As Integer
            CartellaDiProva.CaricaComuni()
            ' The form is asked for Visione but the table is empty; the test expects it to switch
            ' to Nuovo on its own.
            gf.ConFinestra(Function() New FrmOrologio With {.sModalitaForm = "Visione"}, Sub(frm)
                          ' No terminal yet: the form opens on a new one.
                          sModalitaIniziale = frm.sModalitaForm
                          frm.editDescrizione.Text = "Tempo"
                          frm.editNomeFileScarico.Text = "..\Server\Timbrature.txt"
                          ' 10 is too short for the fields that are set; after saving the stored
                          ' length must be 26.
                          frm.nudLunghezzaTracciato.Value = 10
                          ' Setting the reason width to 2 is what makes the one-character key code
                          ' "A" fail validation.
                          frm.nudCausale_Offset.Value = 2
                          frm.editTasto1_CodiceCausale.Text = "A"
                          GestoreFinestre.Clicca(frm.tbBtnRegistra)
                          ' A key code must be as long as the reason field: nothing saved.
                          sErroreCausale = frm.ErrorProvider1.GetError(frm.editTasto1_CodiceCausale)
                          ' Once validation fails, the table must still be empty.
                          Assert.Equal(0L, cartella.Esegui(DB, "SELECT COUNT(*) FROM P_Orologio"))
                          ' Two characters now match the reason width, so this save goes through.
                          frm.editTasto1_CodiceCausale.Text = "0A"
                          GestoreFinestre.Clicca(frm.tbBtnRegistra)
                          ' These values are captured into locals here and asserted after
                          ' ConFinestra returns; "1 di  1" keeps the form's double space.
                          sNavigazione = frm.lblNavLocation.Text
                          iTerminali = frm.lvOrologio.Items.Count
                          GestoreFinestre.Clicca(frm.tbBtnModifica)
                          frm.editDescrizione.Text = "Selesta"
                          frm.mnuSchedaRegistra.PerformClick()
                          Assert.Equal("Selesta", cartella.Esegui(DB, "SELECT Descrizione FROM P_Orologio"))
                          ' The record length is raised to hold badge, year, reason and terminal: 8 + 4 + 2 + 3 + 9.
                          Assert.Equal(26L, cartella.Esegui(DB, "SELECT LunghezzaTracciato FROM P_Orologio"))
                          ' Answers are queued ahead of the click that asks. The queue is consumed
                          ' in order, so Yes confirms the delete and No goes to the next question.
                          gf.Risposte.Enqueue(DialogResult.Yes)    ' Cancellare la scheda?
                          GestoreFinestre.Clicca(frm.tbBtnCancella)
                          gf.Risposte.Enqueue(DialogResult.No)     ' blank new record left: not saved
                      End Sub)
            Assert.Equal("Nuovo", sModalitaIniziale)
            Assert.Equal("La lunghezza della causale deve essere di 2 caratteri", sErroreCausale)
            Assert.Equal("1 di  1", sNavigazione)
            Assert.Equal(1, iTerminali)
            ' The delete must leave no terminal and the blank record must not be saved.
            Assert.Equal(0L, cartella.Esegui(DB, "SELECT COUNT(*) FROM P_Orologio"))
        End Using
    End Sub

    <Fact>
    Public Sub Acquisizione_FileDelTerminale_TimbratureCartelliniCompetenzeErroriELog_LErroreApreTabelloneEFirmeDimenticate()
        Using cartella As New CartellaDiProva
            CreaTerminale(cartella)
            CreaPersonale(cartella)
            Dim sScarico = ScriviScarico(cartella)
            Dim gf As New GestoreFinestre
            Dim aErrori As New List(Of String)
            Dim sAnalizzate = "", sTabellone = "", sDomande = ""
            ' The acquisition form opens other windows; this hook records their parameters and
            ' closes them so the test is not blocked.
            gf.AzioneSuFinestra = Sub(f)
                                      If TypeOf f Is FrmDipTabellone Then
                                          Dim t = DirectCast(f, FrmDipTabellone)
                                          sTabellone = t.iIDDipendente & " " & t.dData.ToString("dd/MM/yyyy") & "-" & t.dData1.ToString("dd/MM/yyyy") & " " & t.dDataInEvidenza.ToString("dd/MM/yyyy")
                                          f.Close()
                                      ElseIf TypeOf f Is FrmInserimentoDomande Then
                                          Dim d = DirectCast(f, FrmInserimentoDomande)
                                          ' dDataFD2 = Nothing means only one forgotten-punch date
                                          ' was passed, and the tab check confirms the form opened
                                          ' on the forgotten-punches page.
                                          sDomande = d.iIDDipendente & " " & d.dDataFD1.ToString("dd/MM/yyyy") & " " & (d.dDataFD2 = Nothing) & " " & (d.TabContenitore.SelectedTab Is d.TabFirmeDimenticate)
                                          f.Close()
                                      End If
                                  End Sub
            Acquisisci(gf, Sub(frm)
                               ' Sub-items 0, 2 and 5 give employee, date and description, as in
                               ' "2 05/03/2024 Timbratura di uscita dimenticata".
                               For Each li As ListViewItem In frm.lvErrori.Items
                                   aErrori.Add(li.SubItems(0).Text & " " & li.SubItems(2).Text & " " & li.SubItems(5).Text)
                               Next
                               sAnalizzate = frm.editTotaleTimbAnalizzate.Text
                               ' Without a selected error row there is no employee to ask for.
                               GestoreFinestre.Clicca(frm.btnFirmeDimenticate)
                               ' Employee 1 has no errors, so row 0 belongs to employee 2.
                               ' Double-clicking it opens the time board for that employee.
                               frm.lvErrori.Items(0).Selected = True
                               GestoreFinestre.Solleva(frm.lvErrori, "OnDoubleClick", EventArgs.Empty)
                               ' With the row still selected, the forgotten-punches form now opens
                               ' for employee 2 on 05/03/2024.
                               GestoreFinestre.Clicca(frm.btnFirmeDimenticate)
                           End Sub)
            ' The message order is asserted: first the end of the acquisition, then the warning
            ' from the click with no selection.
            Assert.Equal({"Acquisizione terminata.", "Selezionare nell'elenco degli errori una timbratura del dipendente."}, gf.Messaggi.ToArray)
            ' The board spans 01/12/2023 to 31/03/2024, ending with the acquired month, and
            ' highlights the day of the error.
            Assert.Equal("2 01/12/2023-31/03/2024 05/03/2024", sTabellone)
            Assert.Equal("2 05/03/2024 True True", sDomande)
            Assert.Equal(9L, cartella.Esegui(DB, "SELECT COUNT(*) FROM D_Timbratura"))
            Assert.Equal("9", sAnalizzate)
            ' Code 2 in the in/out column is Uscita_Codice, so the 14:10 punch is stored as U.
            Assert.Equal("U", cartella.Esegui(DB, "SELECT Verso FROM D_Timbratura WHERE IDDipendente = 1 AND Data = '2024-03-05 00:00:00' AND Orario = '14:10'"))
            ' After a successful run, both the vendor file and the converted file under Server are
            ' removed.
            Assert.False(File.Exists(sScarico))
            Assert.False(File.Exists(Path.Combine(cartella.Radice, "Server", "Timbrature.txt")))
            ' The backup file is named after the current year (Now.Year), not the acquired one. It
            ' holds the converted line, which has the 4-digit year appended.
            Assert.Contains(Riga("1002", 5, "08:00", "1") & "2024", File.ReadAllText(Path.Combine(cartella.Radice, "Backup", "Timbra" & Now.Year & ".dat")))
            Assert.Contains(aErrori, Function(s) s = "2 05/03/2024 Timbratura di uscita dimenticata")
            Assert.DoesNotContain(aErrori, Function(s) s.StartsWith("1 "))
            ' 08:00 to 14:00 on 4 March gives 06:00 worked for employee 1.
            Assert.Equal("06:00", cartella.Esegui(DB, "SELECT TotOreEffettuate FROM D_Cartellino WHERE IDDipendente = 1 AND Data = '2024-03-04 00:00:00'"))
            ' The monthly table gets one row per employee, so 2 rows for March.
            Assert.Equal(2L, cartella.Esegui(DB, "SELECT COUNT(*) FROM D_Straordinario WHERE Anno = 2024 AND Mese = 3"))
            ' Employee 1 worked on 4 and 5 March, and 12 equals two days at the scheduled 6 hours.
            Assert.Equal(12L, cartella.Esegui(DB, "SELECT OreLavorate FROM D_Straordinario WHERE IDDipendente = 1 AND Anno = 2024 AND Mese = 3"))
            ' Employee 2 came in two minutes late on the 4th: the year's counter holds them.
            Assert.Equal("00:02", cartella.Esegui(DB, "SELECT OreDaDare_Maturato FROM R_Contatori WHERE IDDipendente = 2"))
            ' The log lives in a separate database, DBLOG, and gets exactly one entry for this
            ' month's acquisition.
            Assert.Equal(1L, cartella.Esegui(DBLOG, "SELECT COUNT(*) FROM Log WHERE Valori = 'Acquisizione timbrature - 2024/03'"))
        End Using
    End Sub

    <Fact>
    Public Sub Acquisizione_BadgeSconosciutoNeiResidui_TerminaleSenzaFileAvvisato()
        Using cartella As New CartellaDiProva
            CreaTerminale(cartella)
            ' Selesta is inactive (Attivo 0) and has no file, yet the expected messages still
            ' include a warning for it.
            cartella.Esegui(DB, "INSERT INTO P_Orologio (Descrizione, Attivo, NomePrgScarico, NomeFileScarico, LunghezzaTracciato) VALUES ('Selesta', 0, '', '..\Server\Selesta.txt', 30)")
            CreaPersonale(cartella)
            ' A third employee, with badge and counters, whose schedule is not yet set.
            cartella.Esegui(DB, "INSERT INTO D_Anagrafica (IDDipendente, Titolo, Cognome, Nome) VALUES (3, 'Sig.', 'VERDI', 'LUCA')")
            cartella.Esegui(DB, "INSERT INTO D_Amministrazione (IDDipendente, NumPosizione, NumBadge, IDStatoLavorativo, IDProfessione, IDServizio, IDPesoQualifica, BadgeTastiAbilitati) " &
                                "VALUES (3, '103', '0000001003', 1, 2, 1, 1, 'DDDDDDDDD')")
            cartella.Esegui(DB, "INSERT INTO R_Contatori (IDDipendente, Valido_Dal, Valido_Al) VALUES (3, '2024-01-01 00:00:00', '2024-12-31 00:00:00')")
            cartella.Azzera("R_Contatori", "0000.00")
            ' These lines cover employee 3 with no schedule, employee 1, and badge 9999, which no
            ' employee holds.
            File.WriteAllLines(Path.Combine(cartella.Radice, "Scarico", "Timbra.dat"), {Riga("1003", 4, "08:00", "1"), Riga("1001", 4, "08:00", "1"), Riga("9999", 4, "08:00", "1")})
            Dim gf As New GestoreFinestre
            Acquisisci(gf)
            Assert.Equal({"File di scarico non presente per il terminale Selesta.", "Acquisizione terminata."}, gf.Messaggi.ToArray)
            ' Two of the three lines are stored; only the 9999 line is left out.
            Assert.Equal(2L, cartella.Esegui(DB, "SELECT COUNT(*) FROM D_Timbratura"))
            For Each sResidui In {"TimbraPR1.dat", "TimbraPR2.dat"}
                ' The unknown badge's line must appear in both residue files. Contains holds
                ' whether or not the year was appended.
                Assert.Contains(Riga("9999", 4, "08:00", "1"), File.ReadAllText(Path.Combine(cartella.Radice, "Backup", sResidui)))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Acquisizione_RigaConGiornoIlleggibile_NessunaTimbraturaEFileTenuto()
        Using cartella As New CartellaDiProva
            CreaTerminale(cartella)
            CreaPersonale(cartella)
            Dim sRiga = Riga("1001", 5, "08:00", "1")
            ' Characters 4-5 are the day, and "xx" replaces them in the middle line only.
            File.WriteAllLines(Path.Combine(cartella.Radice, "Scarico", "Timbra.dat"), {Riga("1001", 4, "08:00", "1"), sRiga.Substring(0, 4) & "xx" & sRiga.Substring(6), Riga("1002", 4, "08:00", "1")})
            Dim gf As New GestoreFinestre
            Acquisisci(gf)
            ' Only one message is expected, with nothing about a completed acquisition.
            Assert.Equal(1, gf.Messaggi.Count)
            ' A single unreadable line stops every punch, including the two valid lines around it.
            Assert.Equal(0L, cartella.Esegui(DB, "SELECT COUNT(*) FROM D_Timbratura"))
            ' The converted file is kept under Server when the file is rejected.
            Assert.True(File.Exists(Path.Combine(cartella.Radice, "Server", "Timbrature.txt")))
        End Using
    End Sub

    <Fact>
    Public Sub Terminali_NessunoPoiDoppioClic_ApreIlTracciatoDelTerminale()
        Using cartella As New CartellaDiProva
            Dim iSenzaTerminali = -1
            CartellaDiProva.CaricaComuni()
            Dim gfVuoto As New GestoreFinestre
            ' With no terminals, the list must be empty and no message shown.
            gfVuoto.ConFinestra(Function() New FrmAcquisisciTimbrature, Sub(frm) iSenzaTerminali = frm.lvTerminali.Items.Count)
            Assert.Empty(gfVuoto.Messaggi)
            Assert.Equal(0, iSenzaTerminali)
            ' Two terminals are added: Cotini is active and Benzing920 is not.
            cartella.Esegui(DB, "INSERT INTO P_Orologio (Descrizione, Attivo, NomePrgScarico, NomeFileScarico) VALUES ('Cotini', -1, '', 'a.txt'), ('Benzing920', 0, '', 'b.txt')")
            Dim gf As New GestoreFinestre
            Dim sVisto = ""
            gf.AzioneSuFinestra = Sub(f)
                                      If TypeOf f Is FrmOrologio Then
                                          Dim o = DirectCast(f, FrmOrologio)
                                          sVisto = o.editDescrizione.Text & " " & o.chkAttivo.Checked & " " & o.lblNavLocation.Text & " " & o.editDescrizione.Enabled
                                          f.Close()
                                      End If
                                  End Sub
            Dim bSpuntato As Boolean
            CartellaDiProva.CaricaComuni()
            gf.ConFinestra(Function() New FrmAcquisisciTimbrature, Sub(frm)
                          ' Item 1 is Benzing920; the double-click must open its layout form,
                          ' read-only, positioned at "2 di  2".
                          frm.lvTerminali.Items(1).Selected = True
                          GestoreFinestre.Solleva(frm.lvTerminali, "OnDoubleClick", EventArgs.Empty)
                          ' The double-click must not tick the inactive terminal's box.
                          bSpuntato = frm.lvTerminali.Items(1).Checked
                      End Sub)
            Assert.Equal("Benzing920 False 2 di  2 False", sVisto)
            Assert.False(bSpuntato)
            Assert.Empty(gf.Messaggi)
        End Using
    End Sub
End Class
