Imports System.IO

''' <summary>
''' The requests form (FrmInserimentoDomande) for employee 1 with a Mon-Fri 08:00-14:00 schedule and
''' 2024 counters, opened as the main window opens it for June 2024: each kind of request through Registra.
''' </summary>
Public Class InserimentoDomandeTests

    ''' <summary>The reasons, employee 1, the schedule with its punch filter, the 2024 counters (zero but those given).</summary>
    Private Shared Sub Prepara(ByVal c As CartellaDiProva, ByVal ParamArray aContatori() As String)
        ' Each entry is Codice|Descrizione|Permesso|GiornoDovuto|InseriscoInGNL. The database
        ' assigns the reason keys, so tests look them up by code with c.IDCausale.
        For Each s In {"@|Indeterminata|0|0|0", "COAP|Ferie anni precedenti|0|1|0", "FS|Festività soppresse|0|1|0", "CO|Ferie|0|1|0",
                       "R|Riposo|0|0|0", "LI|Festivo infrasettimanale|0|0|0", "REMP|Recupero|0|1|0", "M|Malattia|0|1|1",
                       "C.ES|Concorsi esami|0|1|0", "PBREV|Permesso breve|1|0|0", "REGM|Recupero guardia|0|1|0"}
            Dim a = s.Split("|"c)
            ' -CInt turns "1" into -1 and "0" into 0, the values a Yes/No column stores for True
            ' and False. For example, "M|Malattia|0|1|1" gives Permesso 0, GiornoDovuto -1 and
            ' InseriscoInGNL -1.
            c.Esegui(DB, "INSERT INTO LTCausale (Codice, Descrizione, Permesso, GiornoDovuto, InseriscoInGNL) VALUES (?, ?, ?, ?, ?)", a(0), a(1), -CInt(a(2)), -CInt(a(3)), -CInt(a(4)))
        Next
        ' The address fields are filled because the fiscal-visit printout is expected to contain
        ' the address.
        c.Esegui(DB, "INSERT INTO D_Anagrafica (IDDipendente, Cognome, Nome, Indirizzo, CAP, Citta, ASL) VALUES (1, 'ROSSI', 'MARIO', 'Via Roma 1', '20100', 'Milano', 'ASL1')")
        c.Esegui(DB, "INSERT INTO D_Amministrazione (IDDipendente, IDEnte, IDServizio, IDProfessione, IDPesoQualifica) VALUES (1, 2, 1, 1, 1)")
        ' One schedule valid from 2024 to 2099, with the single shift 08:00–14:00 and 06:00 due
        ' per day; the day strings hold one character per weekday.
        c.Esegui(DB, "INSERT INTO D_SchemaLavoro (ID, IDDipendente, Valido_Dal, Valido_Al, IDConteggio, Categoria, RX, F1_Entrata, F1_Uscita, F1_OreDovute, F1_ApplicaGiorno, " &
                     "REMP_ApplicaGiorno, Reperibilita_EntrataLV, Reperibilita_UscitaLV) " &
                     "VALUES (1, 1, '2024-01-01 00:00:00', '2099-12-31 00:00:00', 1, 'A', '', '08:00', '14:00', '06:00', 'AAAAADD', 'DDDDDDD', '14:00', '20:00')")
        ' c.Azzera follows the insert on each table, with "" for schedules, filters and timecards
        ' and "00:00" for counters and overtime.
        c.Azzera("D_SchemaLavoro", "")
        c.Esegui(DB, "INSERT INTO D_FiltraggioOrario (IDDipendente, IDSchemaLavoro, F1_Entrata1, F1_Entrata2, F1_EntrataFiltrata, F1_Uscita1, F1_Uscita2, F1_UscitaFiltrata) " &
                     "VALUES (1, 1, '07:30', '08:30', '08:00', '13:30', '14:30', '14:00')")
        c.Azzera("D_FiltraggioOrario", "")
        ' There is one counters row for all of 2024, so the UPDATE below, which has no WHERE,
        ' touches only this row.
        c.Esegui(DB, "INSERT INTO R_Contatori (IDDipendente, Valido_Dal, Valido_Al) VALUES (1, '2024-01-01 00:00:00', '2024-12-31 00:00:00')")
        c.Azzera("R_Contatori", "00:00")
        ' Each extra argument is "Column=Value". For example, "COAP_Inizio=1" becomes UPDATE
        ' R_Contatori SET COAP_Inizio = ? with "1": the column name goes into the SQL text and the
        ' value goes in as a parameter.
        For Each s In aContatori
            Dim a = s.Split("="c)
            c.Esegui(DB, "UPDATE R_Contatori SET " & a(0) & " = ?", a(1))
        Next
    End Sub

    ''' <summary>A timecard of employee 1 as the monthly computation leaves it.</summary>
    Private Shared Sub Cartellino(ByVal c As CartellaDiProva, ByVal sData As String, ByVal sTotOreServizio As String)
        ' The indicator columns get zero strings of lengths 10, 9, 6 and 4, and the date gets "
        ' 00:00:00" appended, the form every D_Cartellino date takes in these tests.
        c.Esegui(DB, "INSERT INTO D_Cartellino (IDDipendente, Data, IDSchemaLavoro, Turno, TotOreServizio, TotOreDovute, Ind_Art44, Ind_SalAcc, Ind_Altre, Ind_Altre1) " &
                     "VALUES (1, ?, 1, 1, ?, '06:00', '0000000000', '000000000', '000000', '0000')", sData & " 00:00:00", sTotOreServizio)
        c.Azzera("D_Cartellino", "")
    End Sub

    ''' <summary>One value of employee 1's timecard of a day.</summary>
    Private Shared Function Giorno(ByVal c As CartellaDiProva, ByVal sData As String, ByVal sColonna As String) As Object
        ' The time part is appended so the parameter matches the stored date text exactly.
        Return c.Esegui(DB, "SELECT " & sColonna & " FROM D_Cartellino WHERE IDDipendente = 1 AND Data = ?", sData & " 00:00:00")
    End Function

    Private Shared Function Causale(ByVal c As CartellaDiProva, ByVal sData As String) As Object
        ' The day's IDAssenza1 is looked up in LTCausale, so tests compare reason codes rather
        ' than keys.
        Return c.Esegui(DB, "SELECT Codice FROM LTCausale WHERE ID = ?", Giorno(c, sData, "IDAssenza1"))
    End Function

    ''' <summary>
    ''' Opens the form as the main window does (employee 1, June 2024, a tab), lets the test fill it,
    ''' clicks Registra answering Yes and then the answers given, and closes it.
    ''' </summary>
    Private Shared Sub Registra(ByVal gf As GestoreFinestre, ByVal iTab As Integer, ByVal compila As Action(Of FrmInserimentoDomande), ByVal ParamArray aRisposte() As DialogResult)
        ' Common lookup tables are loaded before the form is built.
        CartellaDiProva.CaricaComuni()
        ' The fields mirror what the main window sets: employee 1, June 2024, and the tab to open.
        gf.ConFinestra(Function() New FrmInserimentoDomande With {.iIDDipendente = 1, .sDatiDipendente = "ROSSI MARIO", .iAnnoRif = 2024, .iMeseRif = 6, .iTabSelezionato = iTab},
                  Sub(frm)
                      ' Confirms the form opened on the requested tab before the test fills it.
                      Assert.Equal(iTab, frm.TabContenitore.SelectedIndex)
                      compila(frm)
                      ' Yes is queued first to answer the confirmation that Registra asks before
                      ' inserting; the extra answers follow in order for later questions.
                      gf.Risposte.Enqueue(DialogResult.Yes)
                      For Each r In aRisposte
                          gf.Risposte.Enqueue(r)
                      Next
                      GestoreFinestre.Clicca(frm.btnRegistra)
                  End Sub)
    End Sub

    ''' <summary>
    ''' Fills the first absence row: the check box, the reason by key, and the first and last day,
    ''' both inclusive in the tests below.
    ''' </summary>
    Private Shared Sub Assenza(ByVal f As FrmInserimentoDomande, ByVal iIDAssenza As Integer, ByVal dDal As Date, ByVal dAl As Date)
        f.chkAssenza1.Checked = True
        f.cbAssenza1.SelectedValue = iIDAssenza
        f.dtpDalGiorno1.Value = dDal
        f.dtpAlGiorno1.Value = dAl
    End Sub

    ''' <summary>
    ''' Covers three working days, 3–5 June 2024, with one day left of COAP, one of FS and ten of
    ''' CO. The automatic choice spends them in that order, one day of each kind.
    ''' </summary>
    <Fact>
    Public Sub FerieAutomatiche_COAUTO_UsaCOAPPoiFSPoiCO_ERicalcolaIContatori()
        Using c As New CartellaDiProva
            Prepara(c, "COAP_Inizio=1", "FSAC_Inizio=1", "COAC_Inizio=10")
            Dim gf As New GestoreFinestre
            ' -2 is passed as the reason value as it stands; no LTCausale row created here has
            ' that key.
            Registra(gf, 0, Sub(f) Assenza(f, -2, #6/3/2024#, #6/5/2024#))
            Assert.Equal({"Procedo con l'inserimento per ROSSI MARIO?"}, gf.Messaggi)
            Assert.Equal({"COAP", "FS", "CO"}, {Causale(c, "2024-06-03"), Causale(c, "2024-06-04"), Causale(c, "2024-06-05")})
            ' Packing the three counters into one number checks that each is exactly 1: 1 + 1×10 +
            ' 1×100 = 111, and the comparison returns 1 when true.
            Assert.Equal(1L, c.Esegui(DB, "SELECT COAP_Presi + FSAC_Presi * 10 + COAC_Presi * 100 = 111 FROM R_Contatori"))
        End Using
    End Sub

    ''' <summary>
    ''' The range from 28 June to 2 July 2024 crosses into July. The form must refuse it before any
    ''' computation and report it on the end date rather than in a message box.
    ''' </summary>
    <Fact>
    Public Sub RecuperoREGM_SuDueMesi_NegatoPrimaDiOgniCalcolo()
        Using c As New CartellaDiProva
            Prepara(c)
            Dim gf As New GestoreFinestre
            Dim sErrore = ""
            Registra(gf, 0, Sub(f)
                                Assenza(f, c.IDCausale("REGM"), #6/28/2024#, #7/2/2024#)
                                ' This handler is added after the form's own click handlers, so it
                                ' runs after them and reads the error they set on dtpAlGiorno1.
                                AddHandler f.btnRegistra.Click, Sub() sErrore = f.ErrorProvider1.GetError(f.dtpAlGiorno1)
                            End Sub)
            ' Only the confirmation appears, because the refusal goes to the ErrorProvider.
            Assert.Equal({"Procedo con l'inserimento per ROSSI MARIO?"}, gf.Messaggi)
            Assert.Equal("Periodo non all'interno dello stesso mese. Inserimento negato.", sErrore)
        End Using
    End Sub

    ''' <summary>
    ''' Starts with 12:00 of recovery, and two days of 06:00 each use all of it.
    ''' </summary>
    <Fact>
    Public Sub RecuperoREMP_PagatoDalRecuperoMaturato()
        Using c As New CartellaDiProva
            Prepara(c, "Recupero_Inizio=12:00")
            Dim gf As New GestoreFinestre
            Registra(gf, 0, Sub(f) Assenza(f, c.IDCausale("REMP"), #6/3/2024#, #6/4/2024#))
            Assert.Equal({"Procedo con l'inserimento per ROSSI MARIO?"}, gf.Messaggi)
            Assert.Equal({"REMP", "REMP"}, {Causale(c, "2024-06-03"), Causale(c, "2024-06-04")})
            ' Each REMP day records the 06:00 that the schedule makes due.
            Assert.Equal("06:00", Giorno(c, "2024-06-03", "TotOreRecuperoMP"))
            ' 06:00 + 06:00 = 12:00 taken, equal to the starting balance.
            Assert.Equal("12:00", c.Esegui(DB, "SELECT Recupero_Preso FROM R_Contatori"))
        End Using
    End Sub

    ''' <summary>
    ''' Records three days of sickness, 7–9 June 2024, with a fiscal visit; one D_VisitaFiscale row
    ''' is written and its report is printed.
    ''' </summary>
    <Fact>
    Public Sub Malattia_ConVisitaFiscale_RegistraLaRichiestaELaStampa()
        Using c As New CartellaDiProva
            Prepara(c)
            ' The report file holds only a parameter line and a sort line; c.Stampato later
            ' returns what printing it produced.
            File.WriteAllText(Path.Combine(c.Radice, "CRReports", "CR_VisitaFiscale.rpt"), "parameter=pNominativo" & vbLf & "sort=D_VisitaFiscale.DataInizio" & vbLf)
            Dim gf As New GestoreFinestre
            Registra(gf, 0, Sub(f)
                                Assenza(f, c.IDCausale("M"), #6/7/2024#, #6/9/2024#)
                                f.chkVisitaFiscale1.Checked = True
                            End Sub, DialogResult.No, DialogResult.Yes)
            Assert.Equal({"Procedo con l'inserimento per ROSSI MARIO?", "Sulla richiesta di visita fiscale stampo la data di fine assenza?", "Stampare CR_VisitaFiscale.rpt?"}, gf.Messaggi)
            ' The weekend days, 8 and 9 June, are marked M as well.
            Assert.Equal({"M", "M", "M"}, {Causale(c, "2024-06-07"), Causale(c, "2024-06-08"), Causale(c, "2024-06-09")})
            ' DataFine is stored even though the print was told to leave the end date out.
            Assert.Equal(1L, c.Esegui(DB, "SELECT COUNT(*) FROM D_VisitaFiscale WHERE IDDipendente = 1 AND IDAssenza = ? AND DataInizio = '2024-06-07 00:00:00' AND DataFine = '2024-06-09 00:00:00'", c.IDCausale("M")))
            Dim sStampa = c.Stampato("CR_VisitaFiscale")
            Assert.Contains("ROSSI MARIO", sStampa)
            Assert.Contains("Via Roma 1", sStampa)
        End Using
    End Sub

    ''' <summary>
    ''' On tab 3, adds a forgotten exit punch to a day that already has a timecard and an entry
    ''' punch.
    ''' </summary>
    <Fact>
    Public Sub FirmaDimenticata_AggiuntaAD_Timbratura()
        Using c As New CartellaDiProva
            Prepara(c)
            Cartellino(c, "2024-06-10", "00:00")
            ' The existing entry punch is marked 'A'; the added one must carry 'M', so the
            ' assertion can tell the two apart.
            c.Esegui(DB, "INSERT INTO D_Timbratura (IDDipendente, Data, Orario, OrarioFiltrato, Verso, VersoOriginale, DataOriginale, IDCausale, IDTerminale, Inserimento, TimbraturaDiOggi) " &
                         "VALUES (1, '2024-06-10 00:00:00', '07:58', '08:00', 'E', 'E', '2024-06-10 00:00:00', 0, '1', 'A', 0)")
            Dim gf As New GestoreFinestre
            Registra(gf, 3, Sub(f)
                                f.chkFD_1.Checked = True
                                f.dtpGiornoFD_1.Value = #6/10/2024#
                                ' Index 1 of the direction list is what the assertion reads back
                                ' as Verso 'U'.
                                f.cbVersoFD_1.SelectedIndex = 1
                                f.editOrarioFD_1.Text = "14:05"
                                f.editOrarioFiltratoFD_1.Text = "14:00"
                            End Sub)
            Assert.Equal({"Procedo con l'inserimento per ROSSI MARIO?"}, gf.Messaggi)
            Assert.Equal(1L, c.Esegui(DB, "SELECT COUNT(*) FROM D_Timbratura WHERE IDDipendente = 1 AND Data = '2024-06-10 00:00:00' AND Orario = '14:05' AND Verso = 'U' AND Inserimento = 'M'"))
        End Using
    End Sub

    ''' <summary>
    ''' Tab 4 holds a short permission and an on-call period. Both are written into existing
    ''' timecards, which is why the two days are created first.
    ''' </summary>
    <Fact>
    Public Sub PermessoEReperibilita_ScrittiInD_Cartellino()
        Using c As New CartellaDiProva
            ' Grants 36:00 of short permissions, enough for the 02:00 requested.
            Prepara(c, "PBrevi_Ist=36:00")
            Cartellino(c, "2024-06-11", "06:00")
            Cartellino(c, "2024-06-12", "06:00")
            Dim gf As New GestoreFinestre
            Registra(gf, 4, Sub(f)
                                f.chkPermesso1.Checked = True
                                f.cbPermesso1.SelectedValue = c.IDCausale("PBREV")
                                f.dtpGiornoP_1.Value = #6/11/2024#
                                f.editDalleOreP_1.Text = "09:00"
                                f.editAlleOreP_1.Text = "11:00"
                                f.editTotaleOreP_1.Text = "02:00"
                                f.chkRep1.Checked = True
                                f.dtpGiorno1.Value = #6/12/2024#
                                f.editDalleOre1.Text = "14:00"
                                f.editAlleOre1.Text = "16:00"
                                f.editTotaleOre1.Text = "02:00"
                            End Sub)
            Assert.Equal({"Procedo con l'inserimento per ROSSI MARIO?"}, gf.Messaggi)
            Assert.Equal({"09:00", "11:00", "02:00"}, {Giorno(c, "2024-06-11", "Permesso_Dalle"), Giorno(c, "2024-06-11", "Permesso_Alle"), Giorno(c, "2024-06-11", "TotOrePermessoNDR")})
            Assert.Equal(CLng(c.IDCausale("PBREV")), Giorno(c, "2024-06-11", "IDPermesso"))
            ' Mansione.Reperibilita is cast to Long because the database returns the key as a
            ' 64-bit integer.
            Assert.Equal(CLng(Mansione.Reperibilita), Giorno(c, "2024-06-12", "IDMansione1"))
            Assert.Equal({"14:00", "16:00"}, {Giorno(c, "2024-06-12", "Rep_Dalle"), Giorno(c, "2024-06-12", "Rep_Alle")})
        End Using
    End Sub

    ''' <summary>
    ''' Tab 2 writes self-certified hours into the overtime row of the chosen month, so the June
    ''' 2024 row must exist beforehand.
    ''' </summary>
    <Fact>
    Public Sub Autocertificazione_OreScritteInD_Straordinario()
        Using c As New CartellaDiProva
            Prepara(c)
            c.Esegui(DB, "INSERT INTO D_Straordinario (IDDipendente, Anno, Mese, Categoria, RX) VALUES (1, 2024, 6, 'A', '')")
            c.Azzera("D_Straordinario", "00:00")
            Dim gf As New GestoreFinestre
            Registra(gf, 2, Sub(f)
                                f.chkAutocertificazione1.Checked = True
                                f.dtpMeseAnno1.Value = #6/1/2024#
                                ' 12 hours, read back as the number 12L rather than as an hh:mm
                                ' string.
                                f.nudTotOreAutocertificate1.Value = 12
                            End Sub)
            Assert.Equal({"Procedo con l'inserimento per ROSSI MARIO?"}, gf.Messaggi)
            Assert.Equal(12L, c.Esegui(DB, "SELECT OreAutocertificate FROM D_Straordinario WHERE IDDipendente = 1 AND Anno = 2024 AND Mese = 6"))
        End Using
    End Sub

    ''' <summary>
    ''' With PR_ConcEsame_Ist at 0, one day of C.ES exceeds the balance.
    ''' </summary>
    <Fact>
    Public Sub AssenzaOltreIlResiduo_RifiutataConIlMessaggio()
        Using c As New CartellaDiProva
            Prepara(c, "PR_ConcEsame_Ist=0")
            Dim gf As New GestoreFinestre
            Registra(gf, 0, Sub(f) Assenza(f, c.IDCausale("C.ES"), #6/13/2024#, #6/13/2024#))
            ' Messaggi(1) is the warning that follows the confirmation: 0 available against 1
            ' requested.
            Assert.Equal("La disponibilità (0) non è sufficiente ad esaudire la richiesta (1)." & vbCr & "Saranno autorizzati solo 0 giorni di C.ES.", gf.Messaggi(1))
            ' The day is not given C.ES.
            Assert.NotEqual("C.ES", Causale(c, "2024-06-13"))
        End Using
    End Sub
End Class
