Imports System.IO

''' <summary>
''' The timesheet board, an employee's prints (the exports run the same assignment
''' form, FrmDipAssegnazioneBase), the present/absent list of a day and the web publication.
''' </summary>
Public Class TabelloneStampePresenzeTests

    ''' <summary>
    ''' Employee 7 has punches on 4 and 5 March, an FE absence on the 6th and a timecard row in
    ''' April. The day-4 exit is inserted before the entry, so the board must sort punches by time.
    ''' Employee 8's punch must not appear.
    ''' </summary>
    <Fact>
    Public Sub Tabellone_MostraIGiorniConTimbratureAssenzeETotali()
        Using cartella As New CartellaDiProva
            cartella.Esegui(DB, "INSERT INTO LTCausale (ID, Codice, Descrizione) VALUES (3, 'FE', 'Ferie')")
            cartella.Esegui(DB, "INSERT INTO D_Timbratura (IDDipendente, Data, Orario, Verso) VALUES " &
                            "(7, '2024-03-04 00:00:00', '14:00', 'U'), (7, '2024-03-04 00:00:00', '08:00', 'E'), " &
                            "(7, '2024-03-05 00:00:00', '08:00', 'E'), (7, '2024-03-05 00:00:00', '15:30', 'U'), (8, '2024-03-04 00:00:00', '09:00', 'E')")
            cartella.Esegui(DB, "INSERT INTO D_Cartellino (IDDipendente, Data, IDAssenza1, TotOreDovute, TotOreEffettuate) VALUES " &
                            "(7, '2024-03-04 00:00:00', NULL, '06:00', '06:00'), (7, '2024-03-05 00:00:00', NULL, '06:00', '07:30'), " &
                            "(7, '2024-03-06 00:00:00', 3, '06:00', NULL), (7, '2024-04-01 00:00:00', NULL, '06:00', '06:00')")
            Dim gf As New GestoreFinestre
            gf.ConFinestra(Function() New FrmDipTabellone With {.sModalitaForm = "Visione", .iIDDipendente = 7, .sDatiDipendente = "Sig. ROSSI MARIO",
                                                               .dData = New Date(2024, 3, 1), .dData1 = New Date(2024, 3, 31), .dDataInEvidenza = New Date(2024, 3, 5)},
                           Sub(frm)
                          ' One item per day from dData to dData1: 1 to 31 March gives 31.
                          Assert.Equal(31, frm.lvTabellone.Items.Count)
                          ' Item 3 is 4 March, the first item being 1 March. Its punches appear
                          ' sorted despite the insertion order.
                          Assert.Equal("E 08:00  U 14:00", frm.lvTabellone.Items(3).SubItems(2).Text)
                          ' Item 5 is 6 March, which shows the absence code FE through the
                          ' LTCausale lookup.
                          Assert.Equal("FE", frm.lvTabellone.Items(5).SubItems(3).Text)
                          ' The selected row is dDataInEvidenza.
                          Assert.Equal("05/03/2024", frm.lvTabellone.SelectedItems(0).Text)
                          ' Only the three March rows count, and the April row is excluded. Due
                          ' hours are 3 × 06:00 = 18:00. Worked hours are 06:00 + 07:30 = 13:30,
                          ' because the absence day has NULL. The difference is 13:30 − 18:00 =
                          ' −04:30.
                          Assert.Equal("18:00", frm.editTotOreDovute.Text)
                          Assert.Equal("13:30", frm.editTotOreEffettuate.Text)
                          Assert.Equal("-04:30", frm.editTotDifferenza.Text)
                          ' Two days with worked hours count as presence. The FE day counts as the
                          ' one absence.
                          Assert.Equal("2", frm.editGiorniPresenza.Text)
                          Assert.Equal("1", frm.editGiorniAssenza.Text)
                      End Sub)
            Assert.Empty(gf.Messaggi)
        End Using
    End Sub

    ''' <summary>Opens FrmDipStampa for employee 7 and runs a new assignment through the toolbar.</summary>
    Private Shared Sub NuovaStampa(ByVal gf As GestoreFinestre, ByVal iIDStampa As Integer, ByVal dDal As Date, ByVal dAl As Date)
        gf.ConFinestra(Function() New FrmDipStampa With {.sModalitaForm = "Visione", .iIDDipendente = 7, .sDatiDipendente = "Sig. ROSSI MARIO"},
                       Sub(frm)
                           ' Nuovo puts the form in edit mode; Registra saves the chosen print and
                           ' validity period.
                           GestoreFinestre.Clicca(frm.tbBtnNuovo)
                           frm.cbStampa.SelectedValue = iIDStampa
                           frm.dtpValido_Dal.Value = dDal
                           frm.dtpValido_Al.Value = dAl
                           GestoreFinestre.Clicca(frm.tbBtnRegistra)
                           ' A refused save leaves the form out of "Visione" mode. Annulla then
                           ' discards the edit so the form can be closed.
                           If frm.sModalitaForm <> "Visione" Then GestoreFinestre.Clicca(frm.tbBtnAnnulla)
                       End Sub)
    End Sub

    <Fact>
    Public Sub Stampe_UnaStampaRegistrataSiRivede_EUnPeriodoRovesciatoERifiutato()
        Using cartella As New CartellaDiProva
            cartella.Esegui(DB, "INSERT INTO LTStampa (ID, Descrizione, IDReport) VALUES (1, 'Cartellino standard', 15), (2, 'Tabellone UNI - A4', 1)")
            Dim gf As New GestoreFinestre
            Dim aRighe As New List(Of String)
            ' The shared lookups are loaded here because no main window runs in this test to load
            ' them.
            CartellaDiProva.CaricaComuni()
            NuovaStampa(gf, 1, New Date(2024, 1, 1), New Date(2034, 12, 31))
            ' Here the end date (1 January) comes before the start (1 June), which must raise the
            ' only expected message and save nothing.
            NuovaStampa(gf, 2, New Date(2024, 6, 1), New Date(2024, 1, 1))
            gf.ConFinestra(Function() New FrmDipStampa With {.sModalitaForm = "Visione", .iIDDipendente = 7},
                           Sub(frm)
                               For Each it As ListViewItem In frm.lvStampa.Items
                                   ' Column 1 is the print's description and column 2 the period
                                   ' "dal-al", with dates as dd/MM/yyyy.
                                   aRighe.Add(it.SubItems(1).Text & " " & it.SubItems(2).Text)
                               Next
                           End Sub)
            Assert.Equal({"Cartellino standard 01/01/2024-31/12/2034"}, aRighe.ToArray)
            Assert.Equal({"La data di fine validità precede quella di inizio."}, gf.Messaggi.ToArray)
            ' The first print is stored with its start date as "2024-01-01 00:00:00".
            Assert.Equal(1L, cartella.Esegui(DB, "SELECT COUNT(*) FROM D_Stampa WHERE IDDipendente = 7 AND IDStampa = 1 AND Valido_Dal = '2024-01-01 00:00:00'"))
        End Using
    End Sub

    <Fact>
    Public Sub Export_UnExportRegistratoSiRivede()
        Using cartella As New CartellaDiProva
            cartella.Esegui(DB, "INSERT INTO LTExport (ID, Descrizione, IDExport) VALUES (4, 'Personale Strutturato - UNI', 1)")
            Dim gf As New GestoreFinestre
            Dim sRiga As String = ""
            CartellaDiProva.CaricaComuni()
            gf.ConFinestra(Function() New FrmDipExport With {.sModalitaForm = "Visione", .iIDDipendente = 7},
                           Sub(frm)
                               ' The same Nuovo/Registra sequence as for prints. A second form
                               ' instance then reads the saved row back.
                               GestoreFinestre.Clicca(frm.tbBtnNuovo)
                               frm.cbExport.SelectedValue = 4
                               frm.dtpValido_Dal.Value = New Date(2024, 1, 1)
                               frm.dtpValido_Al.Value = New Date(2024, 12, 31)
                               GestoreFinestre.Clicca(frm.tbBtnRegistra)
                           End Sub)
            gf.ConFinestra(Function() New FrmDipExport With {.sModalitaForm = "Visione", .iIDDipendente = 7},
                           Sub(frm) sRiga = frm.lvExport.Items(0).SubItems(1).Text & " " & frm.lvExport.Items(0).SubItems(2).Text)
            Assert.Empty(gf.Messaggi)
            Assert.Equal("Personale Strutturato - UNI 01/01/2024-31/12/2024", sRiga)
        End Using
    End Sub

    <Fact>
    Public Sub PresentiAssenti_DiUnGiorno_EAssentiPerCausaScelta()
        Using cartella As New CartellaDiProva
            cartella.Esegui(DB, "INSERT INTO LTCausale (ID, Codice, Descrizione) VALUES (3, 'FE', 'Ferie'), (4, 'MAL', 'Malattia')")
            cartella.Esegui(DB, "INSERT INTO D_Anagrafica (IDDipendente, Titolo, Cognome, Nome) VALUES (7, 'Sig.', 'ROSSI', 'MARIO'), (8, 'Sig.ra', 'BIANCHI', 'ADA'), (9, 'Sig.', 'VERDI', 'LUCA'), (10, 'Sig.', 'NERI', 'UGO')")
            ' Employee 10 has IDStatoLavorativo 3 and is expected in neither list. The other three
            ' have status 1.
            cartella.Esegui(DB, "INSERT INTO D_Amministrazione (IDDipendente, IDStatoLavorativo) VALUES (7, 1), (8, 1), (9, 1), (10, 3)")
            cartella.Esegui(DB, "INSERT INTO D_Timbratura (IDDipendente, Data, Orario, Verso) VALUES (7, '2024-03-04 00:00:00', '08:00', 'E'), (9, '2024-03-05 00:00:00', '08:00', 'E')")
            cartella.Esegui(DB, "INSERT INTO D_Cartellino (IDDipendente, Data, IDAssenza1) VALUES (8, '2024-03-04 00:00:00', 3)")
            Dim gf As New GestoreFinestre
            Dim aPresenti, aAssenti, aAssentiFE As New List(Of String)
            ' When Causali opens the selection form, only the FE code is ticked before OK. The
            ' absent list is then filtered to that code.
            gf.AzioneSuFinestra = Sub(f)
                                      If TypeOf f Is FrmSelezionaCausali Then
                                          Dim fc = DirectCast(f, FrmSelezionaCausali)
                                          For Each it As ListViewItem In fc.lvSelezionaColonna.Items
                                              it.Checked = (it.Text = "FE")
                                          Next
                                          GestoreFinestre.Clicca(fc.btnOk)
                                      End If
                                  End Sub
            gf.ConFinestra(Function()
                               Dim f As New FrmPresentiAssenti
                               ' The date is set before the form is shown, so its first load uses
                               ' 4 March.
                               f.dtpData.Value = New Date(2024, 3, 4)
                               Return f
                           End Function,
                           Sub(frm)
                          For Each it As ListViewItem In frm.lvPresenti.Items
                              aPresenti.Add(it.Text & "|" & it.SubItems(1).Text)
                          Next
                          For Each it As ListViewItem In frm.lvAssenti.Items
                              aAssenti.Add(it.Text & "|" & it.SubItems(1).Text)
                          Next
                          GestoreFinestre.Clicca(frm.btnCausali)
                          For Each it As ListViewItem In frm.lvAssenti.Items
                              aAssentiFE.Add(it.Text)
                          Next
                      End Sub)
            Assert.Empty(gf.Messaggi)
            Assert.Equal({"Sig. ROSSI MARIO|E 08:00"}, aPresenti.ToArray)
            ' BIANCHI is absent with the FE cause from her timecard. VERDI punched only on the
            ' 5th, so he is absent on the 4th with an empty cause.
            Assert.Equal({"Sig.ra BIANCHI ADA|FE - Ferie", "Sig. VERDI LUCA|"}, aAssenti.ToArray)
            ' After filtering by FE, only BIANCHI remains; VERDI has no cause.
            Assert.Equal({"Sig.ra BIANCHI ADA"}, aAssentiFE.ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub WebPubblicazione_PubblicaIDatiDelMeseSulServerFtp()
        Using cartella As New CartellaDiProva
            cartella.Esegui(DB, "INSERT INTO LTCausale (ID, Codice, Descrizione) VALUES (3, 'FE', 'Ferie')")
            cartella.Esegui(DB, "INSERT INTO D_Anagrafica (IDDipendente, Titolo, Cognome, Nome) VALUES (7, 'Sig.', 'ROSSI', 'MARIO'), (8, 'Sig.ra', 'BIANCHI', 'ADA')")
            cartella.Esegui(DB, "INSERT INTO D_Amministrazione (IDDipendente, IDStatoLavorativo, UserNameWeb, PasswordWeb) VALUES (7, 1, 'mrossi', 'pw1'), (8, 1, '', '')")
            cartella.Esegui(DB, "INSERT INTO D_Timbratura (IDDipendente, Data, Orario, Verso) VALUES (7, '2024-03-04 00:00:00', '08:00', 'E'), (7, '2024-04-02 00:00:00', '08:00', 'E'), (8, '2024-03-04 00:00:00', '09:00', 'E')")
            cartella.Esegui(DB, "INSERT INTO D_Cartellino (IDDipendente, Data, IDAssenza1) VALUES (7, '2024-03-06 00:00:00', 3)")
            Dim sFtp As String = Path.Combine(cartella.Radice, "ftp")
            ' The test FTP server serves sFtp as its root. The OverTime folder must exist there
            ' before the publication uploads into it.
            Directory.CreateDirectory(Path.Combine(sFtp, "OverTime"))
            Using ftp As New ServerFtpDiProva(sFtp)
                Dim gf As New GestoreFinestre
                Dim sLog As String = ""
                gf.AzioneSuFinestra = Sub(f)
                                          ' sLog is set to "-" before the click, so if the window
                                          ' reaches this handler again during the upload it is not
                                          ' started a second time.
                                          If TypeOf f Is FrmWebPubblicazioneFTP AndAlso sLog = "" Then
                                              Dim fp = DirectCast(f, FrmWebPubblicazioneFTP)
                                              sLog = "-"
                                              GestoreFinestre.Clicca(fp.btnAvvia)
                                              sLog = fp.txtLog.Text
                                              fp.Close()
                                          End If
                                      End Sub
                gf.ConFinestra(Function() New FrmWebPubblicazione, Sub(frm)
                              frm.dtpMeseAnno.Value = New Date(2024, 3, 15)
                              GestoreFinestre.Clicca(frm.btnPubblica)
                          End Sub)
                ' The log must report exactly one file transferred.
                Assert.Contains("Trasferiti con successo 1 files.", sLog)
                Dim sWeb = "ftp/OverTime/DBWebMovMed.mdb"
                ' BIANCHI has an empty web user and password and is left out of the published
                ' data. Only ROSSI's credentials appear.
                Assert.Equal("mrossi|pw1", cartella.Esegui(sWeb, "SELECT group_concat(UserNameWeb || '|' || PasswordWeb) FROM D_AnagAmm"))
                ' Only March punches of the published employee are copied. The April punch and
                ' BIANCHI's punch are not.
                Assert.Equal("2024-03-04 00:00:00 08:00 E", cartella.Esegui(sWeb, "SELECT group_concat(Data || ' ' || Orario || ' ' || Verso) FROM D_Timbratura"))
                ' The absence is published as its code, FE, not its ID.
                Assert.Equal("FE", cartella.Esegui(sWeb, "SELECT group_concat(Assenza) FROM D_Cartellino"))
            End Using
        End Using
    End Sub
End Class
