''' <summary>
''' A month of punches and absence codes typed by hand (FrmDipTimbraturaManuale).
''' The month's overtime and allowances, with adjustments from earlier months (FrmDipStrIndMensili).
''' </summary>
Public Class TimbraturaManualeECompetenzeTests
    ''' <summary>
    ''' Employee ID used by every test in this class except the menu test, which works on employee
    ''' 1.
    ''' </summary>
    Private Const ID_DIP As Integer = 7

    ''' <summary>The lookup tables that the main window loads at start (dtComuni), with a few absence codes.</summary>
    Private Shared Sub Prepara(ByVal cartella As CartellaDiProva)
        For Each sCodice In {"MAL", "C.ES", "CO", "COAP", "FS"}
            ' The IDs are assigned by the database. Tests look them up by code through IDCausale.
            cartella.Esegui(DB, "INSERT INTO LTCausale (Codice, Descrizione, Permesso) VALUES (?, ?, 0)", sCodice, "Causale " & sCodice)
        Next
        CartellaDiProva.CaricaComuni()
    End Sub

    ''' <summary>Opens the form for February 2024 as the main window does (employee, month, the employee's schedules and filters), runs the action and closes it.</summary>
    Private Shared Sub ConTimbraturaManuale(ByVal gf As GestoreFinestre, ByVal azione As Action(Of FrmDipTimbraturaManuale))
        gf.ConFinestra(Function()
                           Dim frm As New FrmDipTimbraturaManuale With {.iIDDipendente = ID_DIP, .sDatiDipendente = "ROSSI MARIO", .dMeseAnno = New Date(2024, 2, 1),
                                                                        .dsD_SchemaLavoroSet = New dsD_SchemaLavoro, .dsD_FiltraggioOrarioSet = New dsD_FiltraggioOrario}
                           ' The adapter type is resolved by name from the application's assembly.
                           ' It is created with Activator and its Fill is called late-bound
                           ' through Object.
                           Dim tAdapter = GetType(FrmLogin).Assembly.GetType("System.Data.OleDb.OleDbDataAdapter")
                           Dim cn = CartellaDiProva.Connessione(sConnectionStringDBServer)
                           Dim da As Object = Activator.CreateInstance(tAdapter, "SELECT * FROM D_SchemaLavoro WHERE IDDipendente = " & ID_DIP, cn)
                           ' The schedule and filter datasets are filled before the form is shown,
                           ' just as the main window supplies them.
                           da.Fill(frm.dsD_SchemaLavoroSet.D_SchemaLavoro)
                           da = Activator.CreateInstance(tAdapter, "SELECT * FROM D_FiltraggioOrario WHERE IDDipendente = " & ID_DIP, cn)
                           da.Fill(frm.dsD_FiltraggioOrarioSet.D_FiltraggioOrario)
                           Return frm
                       End Function, azione)
    End Sub

    <Fact>
    Public Sub TimbraturaManuale_MeseRegistrato_InTimbratureCartellinoELog()
        Using cartella As New CartellaDiProva
            Prepara(cartella)
            Dim iMAL = cartella.IDCausale("MAL")
            ' Day 6 already has a timecard row: the absence updates it; day 20 gets a new row.
            cartella.Esegui(DB, "INSERT INTO D_Cartellino (IDDipendente, Data, IDAssenza1) VALUES (?, '2024-02-06 00:00:00', 0)", ID_DIP)
            Dim gf As New GestoreFinestre
            ConTimbraturaManuale(gf, Sub(frm)
                          Assert.Same(frm, frm.btnRegistra.FindForm)
                          ' February 2024 has 29 days, so day 29 is shown while the controls for
                          ' days 30 and 31 are hidden. 16 February 2024 is a Friday.
                          Assert.Equal("16 Ven.", frm.lblG16.Text)
                          Assert.True(frm.lblG29.Visible)
                          Assert.False(frm.lblG30.Visible)
                          Assert.False(frm.editAssenza31.Visible)
                          ' In these names the first two digits are the day and the last is the
                          ' slot. Day 1 gets an entry and an exit in slot 1; day 20 gets an entry
                          ' in slot 1 and an exit in slot 2.
                          frm.editEntrata011.Text = "08:00"
                          frm.editUscita011.Text = "14:00"
                          frm.editEntrata201.Text = "07:30"
                          ' The 18:15 exit in slot 2 must still be stored with Verso "U", as
                          ' asserted below.
                          frm.editUscita202.Text = "18:15"
                          frm.editAssenza06.Text = "MAL"
                          GestoreFinestre.Lascia(frm.editAssenza06)
                          frm.editAssenza20.Text = "MAL"
                          GestoreFinestre.Lascia(frm.editAssenza20)
                          GestoreFinestre.Clicca(frm.btnRegistra)
                          ' The save sets the flag that asks for the month's totals to be
                          ' recalculated.
                          Assert.True(frm.bCalcolaCompetenzeMensili)
                      End Sub)
            Assert.Equal({"Registrazione avvenuta con successo."}, gf.Messaggi.ToArray)
            ' Four punches typed, four rows marked Inserimento "M", and four "I" rows in the log.
            Assert.Equal(4L, cartella.Esegui(DB, "SELECT COUNT(*) FROM D_Timbratura WHERE IDDipendente = ? AND Inserimento = 'M'", ID_DIP))
            Assert.Equal("U", cartella.Esegui(DB, "SELECT Verso FROM D_Timbratura WHERE Data = '2024-02-20 00:00:00' AND Orario = '18:15'"))
            Assert.Equal("E", cartella.Esegui(DB, "SELECT Verso FROM D_Timbratura WHERE Data = '2024-02-01 00:00:00' AND Orario = '08:00'"))
            Assert.Equal(2L, cartella.Esegui(DB, "SELECT COUNT(*) FROM D_Cartellino WHERE IDDipendente = ? AND IDAssenza1 = ?", ID_DIP, iMAL))
            ' Day 20 had no timecard row, so it gets exactly one new row. That is the single
            ' D_Cartellino insert logged; day 6 is logged as an update.
            Assert.Equal(1L, cartella.Esegui(DB, "SELECT COUNT(*) FROM D_Cartellino WHERE Data = '2024-02-20 00:00:00'"))
            Assert.Equal(4L, cartella.Esegui(DBLOG, "SELECT COUNT(*) FROM Log WHERE Tabella = 'D_Timbratura' AND Operazione = 'I'"))
            Assert.Equal(1L, cartella.Esegui(DBLOG, "SELECT COUNT(*) FROM Log WHERE Tabella = 'D_Cartellino' AND Operazione = 'I'"))
            Dim sValoriU = CStr(cartella.Esegui(DBLOG, "SELECT Valori FROM Log WHERE Tabella = 'D_Cartellino' AND Operazione = 'U'"))
            Assert.Contains(";IDAssenza1=" & iMAL & ";IDDipendente=" & ID_DIP & ";", sValoriU)
        End Using
    End Sub

    <Fact>
    Public Sub TimbraturaManuale_CodiceOltreIlResiduo_Rifiutato()
        Using cartella As New CartellaDiProva
            Prepara(cartella)
            ' One day of exam leave left for the year.
            cartella.Esegui(DB, "INSERT INTO R_Contatori (IDDipendente, Valido_Dal, Valido_Al, PR_ConcEsame_Ist, PR_ConcEsame_Sto, PR_ConcEsame_Presi) " &
                                "VALUES (?, '2024-01-01 00:00:00', '2024-12-31 00:00:00', 1, 0, 0)", ID_DIP)
            Dim gf As New GestoreFinestre
            ConTimbraturaManuale(gf, Sub(frm)
                          frm.editAssenza02.Text = "C.ES"
                          GestoreFinestre.Lascia(frm.editAssenza02)
                          ' The first day uses the only remaining day and is accepted without an
                          ' error.
                          Assert.Equal("C.ES", frm.editAssenza02.Text)
                          Assert.Equal("", frm.ErrorProvider1.GetError(frm.editAssenza02))
                          frm.editAssenza03.Text = "C.ES"
                          GestoreFinestre.Lascia(frm.editAssenza03)
                          ' The second day exceeds the remainder: the code is cleared and the
                          ' field gets an error.
                          Assert.Equal("", frm.editAssenza03.Text)
                          Assert.Equal("Disponibilità terminata.", frm.ErrorProvider1.GetError(frm.editAssenza03))
                          frm.editAssenza04.Text = "XYZ"
                          GestoreFinestre.Lascia(frm.editAssenza04)
                          Assert.Equal("Codice inesistente.", frm.ErrorProvider1.GetError(frm.editAssenza04))
                          ' With errors on the fields, saving is disabled.
                          Assert.False(frm.btnRegistra.Enabled)
                      End Sub)
        End Using
    End Sub

    ''' <summary>Monday to Friday, six hours a day; one day of last year's leave (COAP) and 20 of this year's, the rest empty or zero as the forms write them.</summary>
    Private Shared Sub CreaSchemaEContatori(ByVal cartella As CartellaDiProva, ByVal iID As Integer)
        ' F1_ApplicaGiorno has one letter per weekday. "AAAAADD" applies Monday to Friday with
        ' 06:00 due; the other bands apply on no day.
        cartella.Esegui(DB, "INSERT INTO D_SchemaLavoro (IDDipendente, Valido_Dal, Valido_Al, IDConteggio, F1_ApplicaGiorno, F1_OreDovute, F2_ApplicaGiorno, F3_ApplicaGiorno, F4_ApplicaGiorno, REMP_ApplicaGiorno) " &
                            "VALUES (?, '2024-01-01 00:00:00', '2024-12-31 00:00:00', 1, 'AAAAADD', '06:00', 'DDDDDDD', 'DDDDDDD', 'DDDDDDD', 'DDDDDDD')", iID)
        ' Last year's leave (COAP) starts at 1 and this year's (COAC) at 20. Nothing is stored or
        ' taken yet.
        cartella.Esegui(DB, "INSERT INTO R_Contatori (IDDipendente, Valido_Dal, Valido_Al, COAP_Inizio, COAP_Sto, COAP_Presi, FSAC_Inizio, FSAC_Sto, FSAC_Presi, COAC_Inizio, COAC_Sto, COAC_Presi) " &
                            "VALUES (?, '2024-01-01 00:00:00', '2024-12-31 00:00:00', 1, 0, 0, 0, 0, 0, 20, 0, 0)", iID)
        ' The filter row points at the schedule just inserted through max(ID).
        cartella.Esegui(DB, "INSERT INTO D_FiltraggioOrario (IDDipendente, IDSchemaLavoro) VALUES (?, (SELECT max(ID) FROM D_SchemaLavoro))", iID)
        ' Azzera fills the columns not set above: with "" for the schedule and filter tables and
        ' "0000.00" for the counters.
        cartella.Azzera("D_SchemaLavoro", "")
        cartella.Azzera("D_FiltraggioOrario", "")
        cartella.Azzera("R_Contatori", "0000.00")
    End Sub

    ''' <summary>From the main window's menu, as the user does: the save recomputes the month's timecards, totals and counters.</summary>
    <Fact>
    Public Sub TimbraturaManuale_DalMenu_RicalcolaMeseEContatori()
        Using cartella As New CartellaDiProva
            Prepara(cartella)
            FinestraPrincipaleTests.CreaPersonale(cartella)
            CreaSchemaEContatori(cartella, 1)
            ' There is no WHERE clause, so every employee created by CreaPersonale gets these IDs.
            cartella.Esegui(DB, "UPDATE D_Amministrazione SET IDProfessione = 2, IDServizio = 1, IDPesoQualifica = 1")
            Dim gf As New GestoreFinestre
            Dim bFatto As Boolean
            gf.AzioneSuFinestra = Sub(f)
                                      ' The period chooser that the menu opens is set to February
                                      ' 2024 and confirmed.
                                      If TypeOf f Is FrmSelezionaPeriodo Then
                                          CType(f, FrmSelezionaPeriodo).dtpDal.Value = New Date(2024, 2, 1)
                                          CType(f, FrmSelezionaPeriodo).dtpAl.Value = New Date(2024, 2, 29)
                                          GestoreFinestre.Clicca(CType(f, FrmSelezionaPeriodo).btnOk)
                                      ElseIf TypeOf f Is FrmDipTimbraturaManuale AndAlso Not bFatto Then
                                          ' bFatto limits the edits to the first time the form
                                          ' appears.
                                          bFatto = True
                                          Dim frm = CType(f, FrmDipTimbraturaManuale)
                                          ' BeginInvoke defers the edits until the form's message
                                          ' loop runs, after it has been shown and loaded.
                                          f.BeginInvoke(Sub()
                                                            frm.editAssenza12.Text = "CO"
                                                            GestoreFinestre.Lascia(frm.editAssenza12)
                                                            frm.editEntrata131.Text = "08:00"
                                                            frm.editUscita131.Text = "15:00"
                                                            GestoreFinestre.Clicca(frm.btnRegistra)
                                                            frm.Close()
                                                        End Sub)
                                      End If
                                  End Sub
            gf.ConFinestra(Function() New MdiPrincipale, Sub(frm)
                                                             ' Row 1 of the grid must be employee 1, because the
                                                             ' asserts below read employee 1's data.
                                                             frm.dgrPersonale.Row = 1
                                                             frm.mnuTimbraturaManuale.PerformClick()
                                                         End Sub)
            Assert.Equal({"Registrazione avvenuta con successo."}, gf.Messaggi.ToArray)
            ' CO on Monday 12 is turned into COAP, so last year's single day is taken.
            Assert.Equal(1L, cartella.Esegui(DB, "SELECT COAP_Presi FROM R_Contatori WHERE IDDipendente = 1"))
            ' The month's totals hold the punches typed on the 13th (hours worked, due, days worked).
            Assert.Equal("7|6|1", Convert.ToString(cartella.Esegui(DB, "SELECT group_concat(OreLavorate || '|' || OreDovute || '|' || GiorniLavorati) FROM D_Straordinario WHERE IDDipendente = 1 AND Anno = 2024 AND Mese = 2")))
        End Using
    End Sub

    <Fact>
    Public Sub TimbraturaManuale_CO_SuGiornoLavorativoPrendeCOAP_NonAllaDomenica()
        Using cartella As New CartellaDiProva
            Prepara(cartella)
            CreaSchemaEContatori(cartella, ID_DIP)
            Dim gf As New GestoreFinestre
            ConTimbraturaManuale(gf, Sub(frm)
                          frm.editAssenza12.Text = "CO"   ' Monday 12 February
                          GestoreFinestre.Lascia(frm.editAssenza12)
                          ' COAP_Inizio is 1 with none taken, so CO on a working day is replaced
                          ' by last year's code.
                          Assert.Equal("COAP", frm.editAssenza12.Text)
                          frm.editAssenza13.Text = "CO"   ' the previous year's day is spent: this year's CO
                          GestoreFinestre.Lascia(frm.editAssenza13)
                          ' After the 12th has used the only COAP day, CO stays as this year's
                          ' leave.
                          Assert.Equal("CO", frm.editAssenza13.Text)
                          frm.editAssenza11.Text = "CO"   ' Sunday 11 February
                          GestoreFinestre.Lascia(frm.editAssenza11)
                          ' Sunday is "D" in F1_ApplicaGiorno, so CO is cleared and an error is
                          ' set.
                          Assert.Equal("", frm.editAssenza11.Text)
                          Assert.Equal("CO non permesso in un giorno non lavorativo.", frm.ErrorProvider1.GetError(frm.editAssenza11))
                      End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' The D_Straordinario columns that are inserted as 0. The six hour columns after them are
    ''' added separately with hh:mm strings.
    ''' </summary>
    Private Shared ReadOnly aColonneStraordinario As String() = {
        "OreLavorate", "OreDovute", "BonusMalusMinuti", "BonusMalusMinutiOL", "OreAutocertificate", "GiorniLavorati", "GiorniDovuti",
        "StrFer_I", "StrFer_G", "StrFer_R", "StrFer_IP", "StrFer_GP", "StrFer_RP", "StrFoN_I", "StrFoN_G", "StrFoN_R", "StrFoN_IP", "StrFoN_GP", "StrFoN_RP",
        "StrFeN_I", "StrFeN_G", "StrFeN_R", "StrFeN_IP", "StrFeN_GP", "StrFeN_RP", "StrMaxMensile_I", "StrMaxMensile_G", "StrMaxMensile_R",
        "Art44_Co3", "Art44_Co4", "Art44_Co5", "Art44_Co6ab", "Art44_Co6c", "Art44_Co7", "Art44_Co8", "Art44_Co11", "Art44_Co12a", "Art44_Co12b",
        "B", "CCo1", "CCo1b", "CCo1c", "CCo2", "CCo4", "CCoTA", "CCoTP", "CCoT5", "CCoT5_100", "CCoT5_75", "CCoT5_50",
        "IndMec", "RG", "Pomeriggi", "Incentivi", "BuoniPasto", "Gettoni", "NottiFatte", "NumReperibilita", "Turnetti"}

    ''' <summary>A month's totals as the acquisition writes them: every column filled, hours as "hh:mm".</summary>
    Private Shared Sub CreaStraordinario(ByVal cartella As CartellaDiProva)
        ' The values list is one "0" per name in aColonneStraordinario, followed by the six hh:mm
        ' literals in the order of their column names.
        cartella.Esegui(DB, "INSERT INTO D_Straordinario (IDDipendente, Anno, Mese, " & String.Join(", ", aColonneStraordinario) & ", OreDaDare_Maturato, Recupero_Maturato, Recupero_Preso, Recupero_PresoCNG, Recupero_PresoCNM, Straordinario_PresoCNA) " &
                            "VALUES (?, 2024, 3, " & String.Join(", ", Array.ConvertAll(aColonneStraordinario, Function(s) "0")) & ", '05:00', '02:00', '01:00', '00:00', '00:00', '02:00')", ID_DIP)
        ' There is no WHERE clause, which is fine here because CreaStraordinario's insert is the
        ' only row.
        cartella.Esegui(DB, "UPDATE D_Straordinario SET OreLavorate = 150, GiorniLavorati = 21, OreDovute = 144, StrFer_I = 90, Art44_Co3 = 2, Turnetti = 4")
    End Sub

    Private Shared Function Competenze() As FrmDipStrIndMensili
        ' A fresh form for employee 7, March 2024, each time it is passed as the factory.
        Return New FrmDipStrIndMensili With {.iIDDipendente = ID_DIP, .iAnno = 2024, .iMese = 3, .sDatiDipendente = "ROSSI MARIO"}
    End Function

    <Fact>
    Public Sub Competenze_MeseMostrato_RettificaSalvataERivista()
        Using cartella As New CartellaDiProva
            CreaStraordinario(cartella)
            Dim gf As New GestoreFinestre
            gf.ConFinestra(AddressOf Competenze, Sub(frm)
                          Assert.Equal("150", frm.editTotOreLavorate.Text)
                          Assert.Equal("21", frm.editTotGiorniLavorati.Text)
                          ' StrFer_I holds minutes: 90 minutes shows as "01:30". The counts
                          ' OreLavorate and GiorniLavorati show unconverted.
                          Assert.Equal("01:30", frm.editStrFer_I.Text)
                          Assert.Equal("03:00", frm.editTotOreDaDare_MaturatoMese.Text)
                          Assert.Equal("2", frm.editArt44_Co3.Text)
                          ' Non-zero values are shown in bold: Art44_Co3 = 2 and Turnetti = 4.
                          ' Art44_Co4 = 0 is not bold.
                          Assert.True(frm.editArt44_Co3.Font.Bold)
                          Assert.False(frm.editArt44_Co4.Font.Bold)
                          Assert.True(frm.editTurnetti.Font.Bold)
                          ' No adjustment is stored yet for this month, so the label is hidden.
                          Assert.False(frm.lblEsistonoRMP.Visible)
                          Assert.Same(frm, frm.btnRegistra.FindForm)
                          frm.nudStrFer_IP.Value = 3
                          frm.nudB.Value = 1
                          frm.editMotivazione.Text = "Errore di febbraio"
                          GestoreFinestre.Clicca(frm.btnRegistra)
                          GestoreFinestre.Clicca(frm.btnEsci)
                          ' Esci closes and disposes the form.
                          Assert.True(frm.IsDisposed)
                      End Sub)
            gf.ConFinestra(AddressOf Competenze, Sub(frm)
                          Assert.Equal(3D, frm.nudStrFer_IP.Value)
                          Assert.Equal(1D, frm.nudB.Value)
                          Assert.Equal("Errore di febbraio", frm.editMotivazione.Text)
                          ' The reopened form reads back the saved adjustment and shows the label,
                          ' because an adjustment row now exists.
                          Assert.True(frm.lblEsistonoRMP.Visible)
                          frm.nudStrFer_IP.Value = 5
                          GestoreFinestre.Clicca(frm.btnRegistra)
                      End Sub)
            Assert.Equal({"Registrazione avvenuta con successo.", "Registrazione avvenuta con successo."}, gf.Messaggi.ToArray)
            ' The second save updates the same adjustment row: there is still one row, with
            ' StrFer_IP changed from 3 to 5 and B kept at 1.
            Assert.Equal(1L, cartella.Esegui(DB, "SELECT COUNT(*) FROM D_StraordinarioRMP"))
            Assert.Equal(5L, cartella.Esegui(DB, "SELECT StrFer_IP FROM D_StraordinarioRMP WHERE IDDipendente = ? AND Anno = 2024 AND Mese = 3", ID_DIP))
            Assert.Equal(1L, cartella.Esegui(DB, "SELECT B FROM D_StraordinarioRMP"))
        End Using
    End Sub
End Class
