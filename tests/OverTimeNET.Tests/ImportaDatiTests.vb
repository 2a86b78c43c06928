Imports System.IO
Imports System.IO.Compression

''' <summary>Satellite databases fetched by FTP and unzipped, then merged into the main one (FrmImportaDati).</summary>
Public Class ImportaDatiTests
    ''' <summary>
    ''' Relative path of the satellite database inside the test folder. The period tests fill it and
    ''' never change the form's import file field, so the import reads whatever that field holds
    ''' when the form opens.
    ''' </summary>
    Private Const SATELLITE As String = "Server/Import/DBOverTimeT1.mdb"

    ''' <summary>
    ''' Drives the web path end to end. A zip sits in the OverTime folder of a local FTP root, and
    ''' FrmImportaDati opens the FTP form, whose start button downloads and extracts the archive.
    ''' The test then checks the extracted file, the removed zip and the skipped entry.
    ''' </summary>
    <Fact>
    Public Sub ImportaDalWeb_ScaricaLoZipDalServerFtpELoEstraeInImport()
        Using cartella As New CartellaDiProva
            ' The FTP root lives inside the test folder, apart from Server, so the zip can reach
            ' Server/Import only through the download.
            Dim sFtp As String = Path.Combine(cartella.Radice, "ftp")
            Directory.CreateDirectory(Path.Combine(sFtp, "OverTime"))
            ' The archive is named after the satellite it holds, and the extracted entry keeps its
            ' own name, DBOverTimeT1.mdb, which the later file check reads.
            Using zip = ZipFile.Open(Path.Combine(sFtp, "OverTime", "DBOverTimeT1.zip"), ZipArchiveMode.Create)
                Using w As New StreamWriter(zip.CreateEntry("DBOverTimeT1.mdb").Open())
                    ' Plain text, not a real database: after extraction only the text is compared,
                    ' so nothing opens this file as a database.
                    w.Write("satellite 1")
                End Using
                ' An entry that would land outside the Import folder is skipped.
                Using w As New StreamWriter(zip.CreateEntry("../Fuori.mdb").Open())
                    w.Write("fuori")
                End Using
            End Using
            ' The server is disposed before the file checks that follow, so those checks see only
            ' what the download already wrote.
            Using ftp As New ServerFtpDiProva(sFtp)
                Dim gf As New GestoreFinestre
                ' Set on the first FrmWebPubblicazioneFTP so the start button is clicked once,
                ' even if the action is invoked again for that form.
                Dim bCliccato As Boolean
                gf.AzioneSuFinestra = Sub(f)
                                          If TypeOf f Is FrmWebPubblicazioneFTP AndAlso Not bCliccato Then
                                              bCliccato = True
                                              ' Clicking btnAvvia runs the download and
                                              ' extraction; closing the form afterwards hands
                                              ' control back to FrmImportaDati.
                                              GestoreFinestre.Clicca(DirectCast(f, FrmWebPubblicazioneFTP).btnAvvia)
                                              f.Close()
                                          End If
                                      End Sub
                ' The click on btnWebGetDataBase opens FrmWebPubblicazioneFTP, so the window
                ' action above runs inside this call.
                gf.ConFinestra(Function() New FrmImportaDati, Sub(frm) GestoreFinestre.Clicca(frm.btnWebGetDataBase))
                ' Exactly one message box is expected, so any extra warning, for instance about
                ' the skipped entry, would make the array comparison fail.
                Assert.Equal({"Importazione terminata con successo."}, gf.Messaggi.ToArray)
            End Using
            ' Server/Import under the test folder is where the extracted database has to land.
            Dim sImport As String = Path.Combine(cartella.Radice, "Server", "Import")
            Assert.Equal("satellite 1", File.ReadAllText(Path.Combine(sImport, "DBOverTimeT1.mdb")))
            ' The downloaded archive must not remain once its entry is extracted.
            Assert.Empty(Directory.GetFiles(sImport, "*.zip"))
            ' Relative to Server/Import, "../Fuori.mdb" resolves to Server/Fuori.mdb, so this is
            ' where an unskipped entry would appear.
            Assert.False(File.Exists(Path.Combine(cartella.Radice, "Server", "Fuori.mdb")))
        End Using
    End Sub

    ''' <summary>Opens the form as the main window does and imports the satellite for March 2024.</summary>
    Private Shared Function AvviaImportDiMarzo() As GestoreFinestre
        Dim gf As New GestoreFinestre
        ' Dal is set before Al, both inside March 2024. The import replaces rows only for dates in
        ' this range, which is why the satellite's April and June rows stay out.
        gf.ConFinestra(Function() New FrmImportaDati, Sub(frm)
                               frm.dtpPeriodoDal.Value = New Date(2024, 3, 1)
                               frm.dtpPeriodoAl.Value = New Date(2024, 3, 31)
                               ' btnAvviaImport starts the merge at once; no file field is
                               ' changed, so the form's default satellite path is used.
                               GestoreFinestre.Clicca(frm.btnAvviaImport)
                           End Sub)
        ' The manager is returned so callers can read the messages the import showed.
        Return gf
    End Function

    ''' <summary>
    ''' Merges a satellite into a main database that already holds data, then checks that keys are
    ''' renumbered and foreign keys follow them. Employees are matched by surname, reasons by code,
    ''' and schedules are renumbered per employee. Heads of department follow the new keys, and only
    ''' the March 2024 timecards, punches and overtime months replace the main ones.
    ''' </summary>
    <Fact>
    Public Sub AvviaImport_UnisceIDipendentiDelSatelliteConLeChiaviRipuntate()
        Using cartella As New CartellaDiProva
            ' Main database: ROSSI (1) with a schedule, an old timecard of the period and a January one, a punch; VERDI (2).
            cartella.Esegui(DB, "INSERT INTO LTCausale (ID, Codice, Descrizione) VALUES (1, 'FE', 'Ferie')")
            ' Main employee keys stop at 2, so new employee keys start at 3.
            cartella.Esegui(DB, "INSERT INTO D_Anagrafica (IDDipendente, Cognome, Nome) VALUES (1, 'ROSSI', 'MARIO'), (2, 'VERDI', 'LUCA')")
            cartella.Esegui(DB, "INSERT INTO D_SchemaLavoro (ID, IDDipendente, Valido_Dal) VALUES (1, 1, '2023-01-01 00:00:00')")
            cartella.Esegui(DB, "INSERT INTO D_Cartellino (IDDipendente, Data, [Note]) VALUES (1, '2024-03-05 00:00:00', 'vecchio'), (1, '2024-01-10 00:00:00', 'gennaio')")
            cartella.Esegui(DB, "INSERT INTO D_Timbratura (IDDipendente, Data, Orario, Verso) VALUES (1, '2024-01-10 00:00:00', '07:55', 'E')")
            cartella.Esegui(DB, "INSERT INTO D_Straordinario (IDDipendente, Anno, Mese) VALUES (1, 2024, 1)")
            ' Satellite: ROSSI (10) and NERI (11); "MAL" is missing from the main LTCausale, "FE" has another key.
            ' ROSSI's second schedule has the key his first one gets in the main database.
            cartella.Esegui(SATELLITE, File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database", "DBOverTime.sql")))
            ' "FE" goes from key 5 to 1, the satellite's key of "PE", which gets 2. SALVI's key 3 is the one NERI gets; NERI is his head.
            cartella.Esegui(SATELLITE, "INSERT INTO LTCausale (ID, Codice, Descrizione) VALUES (1, 'PE', 'Permesso'), (4, 'MAL', 'Malattia'), (5, 'FE', 'Ferie')")
            ' Sorted by surname, the satellite employees are 11, 10 and 3, and they take keys 3, 4
            ' and 5 in that order. Employee 10 also takes over main employee 1, who has the same
            ' surname.
            cartella.Esegui(SATELLITE, "INSERT INTO D_Anagrafica (IDDipendente, Cognome, Nome) VALUES (10, 'ROSSI', 'MARIO'), (11, 'NERI', 'ANNA'), (3, 'SALVI', 'PIA')")
            ' Employees 10 and 3 both report to 11, so after the merge both IDApicale values must
            ' read 11's new key, 3.
            cartella.Esegui(SATELLITE, "INSERT INTO D_Amministrazione (IDDipendente, NumBadge, IDApicale) VALUES (10, '1001', 11), (11, '1002', NULL), (3, '1003', 11)")
            ' Schedules are renumbered after the main maximum, 1, in the new employee order: 21
            ' (employee 11) becomes 2, then 2 and 3 (employee 10) become 3 and 4. Mapping 2 to 3
            ' must not then turn that same row into 4.
            cartella.Esegui(SATELLITE, "INSERT INTO D_SchemaLavoro (ID, IDDipendente, Valido_Dal) VALUES (2, 10, '2024-01-01 00:00:00'), (3, 10, '2024-06-01 00:00:00'), (21, 11, '2024-01-01 00:00:00')")
            cartella.Esegui(SATELLITE, "INSERT INTO D_FiltraggioOrario (IDDipendente, IDSchemaLavoro) VALUES (10, 2), (11, 21)")
            ' The 5 and 6 March rows fall in the period and come in with reasons 4→3 and 5→1 and
            ' schedule 2→3; the 1 April row is outside the period and is left out.
            cartella.Esegui(SATELLITE, "INSERT INTO D_Cartellino (IDDipendente, Data, IDSchemaLavoro, IDAssenza1) VALUES (10, '2024-03-05 00:00:00', 2, 4), (10, '2024-03-06 00:00:00', 2, 5), (10, '2024-04-01 00:00:00', 2, NULL), (11, '2024-03-05 00:00:00', 21, NULL)")
            cartella.Esegui(SATELLITE, "INSERT INTO D_Timbratura (IDDipendente, Data, Orario, Verso) VALUES (10, '2024-03-04 00:00:00', '08:00', 'E'), (11, '2024-03-04 00:00:00', '09:00', 'E')")
            ' Month 3 is inside the period and month 6 is not, so only March is added beside the
            ' main January row.
            cartella.Esegui(SATELLITE, "INSERT INTO D_Straordinario (IDDipendente, Anno, Mese) VALUES (10, 2024, 3), (10, 2024, 6)")
            cartella.Esegui(SATELLITE, "INSERT INTO R_Contatori (IDDipendente, Valido_Dal, Valido_Al) VALUES (10, '2024-01-01 00:00:00', '2024-12-31 00:00:00')")

            Dim gf = AvviaImportDiMarzo()

            ' The period import ends with "terminata.", unlike the web download's "terminata con
            ' successo.".
            Assert.Equal({"Importazione terminata."}, gf.Messaggi.ToArray)
            ' NERI and ROSSI come in with new keys (by surname); ROSSI replaces the main entry 1.
            Assert.Equal("NERI 3,ROSSI 4,SALVI 5,VERDI 2", cartella.Esegui(DB, "SELECT group_concat(Cognome || ' ' || IDDipendente) FROM (SELECT * FROM D_Anagrafica ORDER BY Cognome)"))
            ' Main FE keeps key 1; the new codes PE and MAL take 2 and 3 after it.
            Assert.Equal("FE 1,PE 2,MAL 3", cartella.Esegui(DB, "SELECT group_concat(Codice || ' ' || ID) FROM (SELECT * FROM LTCausale ORDER BY ID)"))
            ' Schedule 1 of the replaced main employee is gone; only the renumbered satellite
            ' schedules remain.
            Assert.Equal("3 4,4 4,2 3", cartella.Esegui(DB, "SELECT group_concat(ID || ' ' || IDDipendente) FROM (SELECT * FROM D_SchemaLavoro ORDER BY IDDipendente DESC, ID)"))
            Assert.Equal("4 3,3 2", cartella.Esegui(DB, "SELECT group_concat(IDDipendente || ' ' || IDSchemaLavoro) FROM (SELECT * FROM D_FiltraggioOrario ORDER BY IDDipendente DESC)"))
            ' The period's timecards are the satellite's (causes and schedules re-pointed); January's stays, moved to the new key.
            Assert.Equal("2024-01-10 gennaio||,2024-03-05 |3|3,2024-03-06 |1|3", cartella.Esegui(DB, "SELECT group_concat(substr(Data, 1, 10) || ' ' || ifnull([Note], '') || '|' || ifnull(IDAssenza1, '') || '|' || ifnull(IDSchemaLavoro, '')) FROM (SELECT * FROM D_Cartellino WHERE IDDipendente = 4 ORDER BY Data)"))
            ' 07:55 is the main January punch, moved to key 4; 08:00 is the satellite's March
            ' punch.
            Assert.Equal("07:55,08:00", cartella.Esegui(DB, "SELECT group_concat(Orario) FROM (SELECT * FROM D_Timbratura WHERE IDDipendente = 4 ORDER BY Data)"))
            ' Nothing stays under the old main key 1: rows outside the period were moved to 4, and
            ' rows inside it were replaced.
            Assert.Equal(0L, cartella.Esegui(DB, "SELECT Count(*) FROM D_Cartellino WHERE IDDipendente = 1"))
            Assert.Equal("3,3", cartella.Esegui(DB, "SELECT group_concat(IDApicale) FROM D_Amministrazione WHERE IDDipendente IN (4, 5)"))
            ' Only the period's overtime months are replaced.
            Assert.Equal("1,3", cartella.Esegui(DB, "SELECT group_concat(Mese) FROM (SELECT * FROM D_Straordinario WHERE IDDipendente = 4 ORDER BY Mese)"))
            ' A single counters row for key 4, the satellite's, with no duplicate beside it.
            Assert.Equal(1L, cartella.Esegui(DB, "SELECT Count(*) FROM R_Contatori WHERE IDDipendente = 4"))
            ' The working copy is removed and the main database compacted in place.
            Assert.False(File.Exists(Path.Combine(cartella.Radice, "Server", "Import", "DBImportCopy.mdb")))
            Assert.False(File.Exists(Path.Combine(cartella.Radice, "Server", "DBOverTime2.mdb")))
        End Using
    End Sub

    ''' <summary>
    ''' A table that fails part-way (a lookup without description, punches or a schedule that cannot be read
    ''' once the main rows are deleted) stops the import: ZANI, after ROSSI, does not come in.
    ''' </summary>
    <Theory>
    <InlineData("INSERT INTO LTCausale (ID, Codice, Descrizione) VALUES (6, 'XX', NULL)", "IDContratto BYTE")>
    <InlineData("UPDATE D_Timbratura SET IDCausale = 300", "IDContratto BYTE")>
    <InlineData("UPDATE D_SchemaLavoro SET IDContratto = 300 WHERE ID = 3", "IDContratto LONG")>
    Public Sub AvviaImport_UnaTabellaFallisce_LImportSiFerma(ByVal sGuasto As String, ByVal sContratto As String)
        Using cartella As New CartellaDiProva
            cartella.Esegui(DB, "INSERT INTO D_Anagrafica (IDDipendente, Cognome, Nome) VALUES (1, 'ROSSI', 'MARIO')")
            cartella.Esegui(DB, "INSERT INTO D_SchemaLavoro (ID, IDDipendente, Valido_Dal) VALUES (1, 1, '2023-01-01 00:00:00')")
            cartella.Esegui(DB, "INSERT INTO D_FiltraggioOrario (IDDipendente, IDSchemaLavoro) VALUES (1, 1)")
            ' Replacing "IDContratto BYTE" with itself leaves the schema unchanged in the first
            ' two cases; the third widens the satellite column to LONG so that 300 can be stored
            ' there.
            cartella.Esegui(SATELLITE, File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database", "DBOverTime.sql")).Replace("IDContratto BYTE", sContratto))
            cartella.Esegui(SATELLITE, "INSERT INTO D_Anagrafica (IDDipendente, Cognome, Nome) VALUES (10, 'ROSSI', 'MARIO'), (12, 'ZANI', 'ELIO')")
            cartella.Esegui(SATELLITE, "INSERT INTO D_SchemaLavoro (ID, IDDipendente, Valido_Dal) VALUES (2, 10, '2024-01-01 00:00:00'), (3, 10, '2024-06-01 00:00:00')")
            cartella.Esegui(SATELLITE, "INSERT INTO D_FiltraggioOrario (IDDipendente, IDSchemaLavoro) VALUES (10, 2)")
            cartella.Esegui(SATELLITE, "INSERT INTO D_Timbratura (IDDipendente, Data, Orario, Verso) VALUES (10, '2024-03-04 00:00:00', '08:00', 'E')")
            ' sGuasto runs last, on rows already inserted: the UPDATE cases change the punch and
            ' schedule 3 added above.
            cartella.Esegui(SATELLITE, sGuasto)

            Dim gf = AvviaImportDiMarzo()
            ' Exactly one message, the error, and not the completion one.
            Assert.Equal(1, gf.Messaggi.Count)
            Assert.NotEqual("Importazione terminata.", gf.Messaggi(0))
            ' The satellite's employee 12 never reaches the main database, because the import
            ' stops before it.
            Assert.Equal(0L, cartella.Esegui(DB, "SELECT Count(*) FROM D_Anagrafica WHERE Cognome = 'ZANI'"))
            ' After the failure, no schedule filter may be left pointing to a negative schedule
            ' key.
            Assert.Equal(0L, cartella.Esegui(DB, "SELECT Count(*) FROM D_FiltraggioOrario WHERE IDSchemaLavoro < 0"))
        End Using
    End Sub

    <Fact>
    Public Sub AvviaImport_FileInesistente_DaIlMessaggioDelForm()
        Using cartella As New CartellaDiProva
            cartella.Esegui(DB, "INSERT INTO D_Anagrafica (IDDipendente, Cognome, Nome) VALUES (1, 'ROSSI', 'MARIO')")
            Dim gf As New GestoreFinestre
            gf.ConFinestra(Function() New FrmImportaDati, Sub(frm)
                                   ' The path names a satellite file that is never created, so the
                                   ' form must refuse before touching the main database.
                                   frm.editDBImport.Text = "..\Server\Import\DBOverTimeT9.mdb"
                                   GestoreFinestre.Clicca(frm.btnAvviaImport)
                               End Sub)
            Assert.Equal({"File da importare non presente."}, gf.Messaggi.ToArray)
            ' The only main employee is still there, so the refused import removed nothing.
            Assert.Equal(1L, cartella.Esegui(DB, "SELECT Count(*) FROM D_Anagrafica"))
        End Using
    End Sub
End Class
