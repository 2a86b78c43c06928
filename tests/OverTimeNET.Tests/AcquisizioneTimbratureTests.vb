Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Security.Principal
Imports System.Threading

''' <summary>
''' J21: the monthly acquisition from the terminals' files (FrmAcquisisciTimbrature).
''' J22: the terminal layouts (FrmOrologio).
''' </summary>
Public Class AcquisizioneTimbratureTests
    Private Const DB As String = "Server/DBOverTime.mdb"

    ''' <summary>What the start gives these forms: Italian settings, a ReadWrite user, the look-up tables.</summary>
    Private Shared Sub Prepara()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("it-IT")
        Thread.CurrentPrincipal = New GenericPrincipal(New GenericIdentity("MARIO"), New String() {"ReadWrite"})
        dtComuni = New DataTableComuni(CartellaDiProva.Connessione(sConnectionStringDBServer), CartellaDiProva.Connessione(sConnectionStringDBWebMovMed_I))
    End Sub

    Private Shared Sub Premi(ByVal frm As FrmOrologio, ByVal btn As ToolBarButton)
        Assert.True(btn.Enabled, btn.ToolTipText & " non abilitato")
        GetType(ToolBar).GetMethod("OnButtonClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm.tbForm, New Object() {New ToolBarButtonClickEventArgs(btn)})
    End Sub

    ''' <summary>
    ''' A Tempo terminal: the vendor file Timbra.dat holds badge(4) day month hour minute, E/U (1/2),
    ''' the year since 1980, reason(2), terminal(3); the program's converter appends the 4-digit year.
    ''' </summary>
    Private Shared Sub CreaTerminale(ByVal cartella As CartellaDiProva)
        cartella.Esegui(DB, "INSERT INTO P_Orologio (Descrizione, Attivo, NomePrgScarico, NomeFileScarico, LunghezzaTracciato, NumBadge_Inizio, NumBadge_Offset, " &
                            "Giorno_Inizio, Mese_Inizio, Ore_Inizio, Minuti_Inizio, EntrataUscita_Inizio, Causale_Inizio, Causale_Offset, IDTerminale_Inizio, IDTerminale_Offset, " &
                            "Anno_Inizio, Anno_Offset, Entrata_Codice, Uscita_Codice) VALUES ('Tempo', -1, '', '..\Server\Timbrature.txt', 24, 0, 4, 4, 6, 8, 10, 12, 15, 2, 17, 3, 20, 4, '1', '2')")
    End Sub

    ''' <summary>Two employees in service, with badge, a Monday-Friday 08:00-14:00 schedule and the year's counters.</summary>
    Private Shared Sub CreaPersonale(ByVal cartella As CartellaDiProva)
        cartella.Esegui(DB, "INSERT INTO D_Anagrafica (IDDipendente, Titolo, Cognome, Nome) VALUES (1, 'Sig.', 'ROSSI', 'MARIO'), (2, 'Sig.ra', 'BIANCHI', 'ADA')")
        cartella.Esegui(DB, "INSERT INTO D_Amministrazione (IDDipendente, NumPosizione, NumBadge, IDStatoLavorativo, IDProfessione, IDServizio, IDPesoQualifica, BadgeTastiAbilitati) " &
                            "VALUES (1, '101', '0000001001', 1, 2, 1, 1, 'DDDDDDDDD'), (2, '102', '0000001002', 1, 2, 1, 1, 'DDDDDDDDD')")
        For iID = 1 To 2
            cartella.Esegui(DB, "INSERT INTO D_SchemaLavoro (IDDipendente, Valido_Dal, Valido_Al, IDConteggio, IDContratto, PartTime, OpzioneNS, Categoria, RX, " &
                                "F1_Entrata, F1_Uscita, F1_OreDovute, F1_ApplicaGiorno, F2_ApplicaGiorno, F3_ApplicaGiorno, F4_ApplicaGiorno, REMP_ApplicaGiorno, PP_Totale, PP_Minima, PP_TogliDopo, StrMinGiornaliero, StrMaxGiornaliero) " &
                                "VALUES (?, '2024-01-01 00:00:00', '2024-12-31 00:00:00', 1, 1, 0, 0, '', '', '08:00', '14:00', '06:00', 'AAAAADD', 'DDDDDDD', 'DDDDDDD', 'DDDDDDD', 'DDDDDDD', '00:00', '00:00', '00:00', '00:00', '00:00')", iID)
            Dim iSchema = cartella.Esegui(DB, "SELECT max(ID) FROM D_SchemaLavoro")
            Dim sColonne = "IDDipendente, IDSchemaLavoro", sValori = "?, ?"
            For Each sF In {"F1", "F2", "F3", "F4"}
                For Each sC In {"Entrata1", "Entrata2", "EntrataFiltrata", "EntrataAuto", "Uscita1", "Uscita2", "UscitaFiltrata", "UscitaAuto", "Totale1", "Totale2", "TotaleFiltrato"}
                    sColonne &= ", " & sF & "_" & sC
                    sValori &= ", '  :  '"
                Next
                sColonne &= ", " & sF & "_ApplicaTurno, " & sF & "_ApplicaMansione"
                sValori &= ", 0, 0"
            Next
            cartella.Esegui(DB, "INSERT INTO D_FiltraggioOrario (" & sColonne & ") VALUES (" & sValori & ")", iID, iSchema)
            cartella.Esegui(DB, "INSERT INTO R_Contatori (IDDipendente, Valido_Dal, Valido_Al) VALUES (?, '2024-01-01 00:00:00', '2024-12-31 00:00:00')", iID)
        Next
        ' Every counter at zero, hours as the counters form writes them.
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Path.Combine(cartella.Radice, DB))
            cn.Open()
            Dim aSet As New List(Of String)
            Using cmd As New Mono.Data.Sqlite.SqliteCommand("PRAGMA table_info(R_Contatori)", cn)
                Using dr = cmd.ExecuteReader()
                    While dr.Read()
                        Dim sNome = CStr(dr("name")), sTipo = CStr(dr("type"))
                        If sTipo = "BYTE" OrElse sTipo = "SHORT" Then aSet.Add(sNome & " = 0")
                        If sTipo = "TEXT(5)" Then aSet.Add(sNome & " = '00.00'")
                        If sTipo = "TEXT(6)" Then aSet.Add(sNome & " = '000.00'")
                        If sTipo = "TEXT(7)" Then aSet.Add(sNome & " = '0000.00'")
                    End While
                End Using
            End Using
            Using cmd As New Mono.Data.Sqlite.SqliteCommand("UPDATE R_Contatori SET " & String.Join(", ", aSet), cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>One punch line of the Tempo vendor file for March 2024.</summary>
    Private Shared Function Riga(ByVal sBadge As String, ByVal iGiorno As Integer, ByVal sOra As String, ByVal sVerso As String) As String
        Return sBadge & iGiorno.ToString("00") & "03" & sOra.Replace(":", "") & sVerso & "44" & "00" & "001"
    End Function

    ''' <summary>The vendor file of a few days of March 2024: employee 2 forgets the exit of the 5th.</summary>
    Private Shared Function ScriviScarico(ByVal cartella As CartellaDiProva) As String
        Dim sScarico = Path.Combine(cartella.Radice, "Scarico", "Timbra.dat")
        File.WriteAllLines(sScarico, {
            Riga("1001", 4, "08:00", "1"), Riga("1001", 4, "14:00", "2"),
            Riga("1001", 5, "07:55", "1"), Riga("1001", 5, "14:10", "2"),
            Riga("1002", 4, "08:02", "1"), Riga("1002", 4, "14:00", "2"),
            Riga("1002", 5, "08:00", "1"),
            Riga("1002", 6, "08:00", "1"), Riga("1002", 6, "14:00", "2")})
        Return sScarico
    End Function

    ''' <summary>Opens the acquisition as the main window does and runs it for March 2024.</summary>
    Private Shared Function Acquisisci() As FrmAcquisisciTimbrature
        Prepara()
        Dim frm As New FrmAcquisisciTimbrature
        frm.Show()
        frm.dtpMeseAnno.Value = New Date(2024, 3, 15)
        GestoreFinestre.Clicca(frm.btnAvviaAcquisizione)
        Return frm
    End Function

    Private Shared Sub DoppioClic(ByVal c As Control)
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub Orologio_NuovoModificatoRegistratoCancellato()
        Using cartella As New CartellaDiProva
            Dim gf As New GestoreFinestre
            Dim sNavigazione = "", sModalitaIniziale = "", sErroreCausale = "", iTerminali As Integer
            gf.Esegui(Sub()
                          Prepara()
                          Dim frm As New FrmOrologio
                          frm.sModalitaForm = "Visione"
                          frm.Show()
                          ' No terminal yet: the form opens on a new one.
                          sModalitaIniziale = frm.sModalitaForm
                          frm.editDescrizione.Text = "Tempo"
                          frm.editNomeFileScarico.Text = "..\Server\Timbrature.txt"
                          frm.nudLunghezzaTracciato.Value = 10
                          frm.nudCausale_Offset.Value = 2
                          frm.editTasto1_CodiceCausale.Text = "A"
                          Premi(frm, frm.tbBtnRegistra)
                          ' A key code must be as long as the reason field: nothing saved.
                          sErroreCausale = frm.ErrorProvider1.GetError(frm.editTasto1_CodiceCausale)
                          Assert.Equal(0L, cartella.Esegui(DB, "SELECT COUNT(*) FROM P_Orologio"))
                          frm.editTasto1_CodiceCausale.Text = "0A"
                          Premi(frm, frm.tbBtnRegistra)
                          sNavigazione = frm.lblNavLocation.Text
                          iTerminali = frm.lvOrologio.Items.Count
                          Premi(frm, frm.tbBtnModifica)
                          frm.editDescrizione.Text = "Selesta"
                          frm.mnuSchedaRegistra.PerformClick()
                          Assert.Equal("Selesta", cartella.Esegui(DB, "SELECT Descrizione FROM P_Orologio"))
                          ' The record length is raised to hold badge, year, reason and terminal: 8 + 4 + 2 + 3 + 9.
                          Assert.Equal(26L, cartella.Esegui(DB, "SELECT LunghezzaTracciato FROM P_Orologio"))
                          gf.Risposte.Enqueue(DialogResult.Yes)    ' Cancellare la scheda?
                          Premi(frm, frm.tbBtnCancella)
                          gf.Risposte.Enqueue(DialogResult.No)     ' blank new record left: not saved
                          frm.Close()
                      End Sub)
            Assert.Equal("Nuovo", sModalitaIniziale)
            Assert.Equal("La lunghezza della causale deve essere di 2 caratteri", sErroreCausale)
            Assert.Equal("1 di  1", sNavigazione)
            Assert.Equal(1, iTerminali)
            Assert.Equal(0L, cartella.Esegui(DB, "SELECT COUNT(*) FROM P_Orologio"))
        End Using
    End Sub

    <Fact>
    Public Sub Acquisizione_FileDelTerminale_TimbratureCartelliniCompetenzeErroriELog()
        Using cartella As New CartellaDiProva
            CreaTerminale(cartella)
            CreaPersonale(cartella)
            Dim sScarico = ScriviScarico(cartella)
            Dim gf As New GestoreFinestre
            Dim aErrori As New List(Of String)
            Dim sAnalizzate = ""
            gf.Esegui(Sub()
                          Dim frm = Acquisisci()
                          For Each li As ListViewItem In frm.lvErrori.Items
                              aErrori.Add(li.SubItems(0).Text & " " & li.SubItems(2).Text & " " & li.SubItems(5).Text)
                          Next
                          sAnalizzate = frm.editTotaleTimbAnalizzate.Text
                          frm.Close()
                      End Sub)
            Assert.Equal({"Acquisizione terminata."}, gf.Messaggi.ToArray)
            Assert.Equal(9L, cartella.Esegui(DB, "SELECT COUNT(*) FROM D_Timbratura"))
            Assert.Equal("9", sAnalizzate)
            Assert.Equal("U", cartella.Esegui(DB, "SELECT Verso FROM D_Timbratura WHERE IDDipendente = 1 AND Data = '2024-03-05 00:00:00' AND Orario = '14:10'"))
            Assert.False(File.Exists(sScarico))
            Assert.False(File.Exists(Path.Combine(cartella.Radice, "Server", "Timbrature.txt")))
            Assert.Contains(Riga("1002", 5, "08:00", "1") & "2024", File.ReadAllText(Path.Combine(cartella.Radice, "Backup", "Timbra" & Now.Year & ".dat")))
            Assert.Contains(aErrori, Function(s) s = "2 05/03/2024 Timbratura di uscita dimenticata")
            Assert.DoesNotContain(aErrori, Function(s) s.StartsWith("1 "))
            Assert.Equal("06:00", cartella.Esegui(DB, "SELECT TotOreEffettuate FROM D_Cartellino WHERE IDDipendente = 1 AND Data = '2024-03-04 00:00:00'"))
            Assert.Equal(2L, cartella.Esegui(DB, "SELECT COUNT(*) FROM D_Straordinario WHERE Anno = 2024 AND Mese = 3"))
            Assert.Equal(12L, cartella.Esegui(DB, "SELECT OreLavorate FROM D_Straordinario WHERE IDDipendente = 1 AND Anno = 2024 AND Mese = 3"))
            ' Employee 2 came in two minutes late on the 4th: the year's counter holds them.
            Assert.Equal("00:02", cartella.Esegui(DB, "SELECT OreDaDare_Maturato FROM R_Contatori WHERE IDDipendente = 2"))
            Assert.Equal(1L, cartella.Esegui("Server/DBOverTimeLog.mdb", "SELECT COUNT(*) FROM Log WHERE Valori = 'Acquisizione timbrature - 2024/03'"))
        End Using
    End Sub

    <Fact>
    Public Sub Acquisizione_ErroreApreTabelloneEFirmeDimenticate()
        Using cartella As New CartellaDiProva
            CreaTerminale(cartella)
            CreaPersonale(cartella)
            ScriviScarico(cartella)
            Dim gf As New GestoreFinestre
            Dim sTabellone = "", sDomande = ""
            gf.AzioneSuFinestra = Sub(f)
                                      If TypeOf f Is FrmDipTabellone Then
                                          Dim t = DirectCast(f, FrmDipTabellone)
                                          sTabellone = t.iIDDipendente & " " & t.dData.ToString("dd/MM/yyyy") & "-" & t.dData1.ToString("dd/MM/yyyy") & " " & t.dDataInEvidenza.ToString("dd/MM/yyyy")
                                          f.Close()
                                      ElseIf TypeOf f Is FrmInserimentoDomande Then
                                          Dim d = DirectCast(f, FrmInserimentoDomande)
                                          sDomande = d.iIDDipendente & " " & d.dDataFD1.ToString("dd/MM/yyyy") & " " & (d.dDataFD2 = Nothing) & " " & (d.TabContenitore.SelectedTab Is d.TabFirmeDimenticate)
                                          f.Close()
                                      End If
                                  End Sub
            gf.Esegui(Sub()
                          Dim frm = Acquisisci()
                          ' Without a selected error row there is no employee to ask for.
                          GestoreFinestre.Clicca(frm.btnFirmeDimenticate)
                          frm.lvErrori.Items(0).Selected = True
                          DoppioClic(frm.lvErrori)
                          GestoreFinestre.Clicca(frm.btnFirmeDimenticate)
                          frm.Close()
                      End Sub)
            Assert.Equal("Selezionare nell'elenco degli errori una timbratura del dipendente.", gf.Messaggi(1))
            Assert.Equal("2 01/12/2023-31/03/2024 05/03/2024", sTabellone)
            Assert.Equal("2 05/03/2024 True True", sDomande)
        End Using
    End Sub

    <Fact>
    Public Sub Acquisizione_BadgeSconosciutoNeiResidui_TerminaleSenzaFileAvvisato()
        Using cartella As New CartellaDiProva
            CreaTerminale(cartella)
            cartella.Esegui(DB, "INSERT INTO P_Orologio (Descrizione, Attivo, NomePrgScarico, NomeFileScarico, LunghezzaTracciato) VALUES ('Selesta', 0, '', '..\Server\Selesta.txt', 30)")
            CreaPersonale(cartella)
            File.WriteAllLines(Path.Combine(cartella.Radice, "Scarico", "Timbra.dat"), {Riga("1001", 4, "08:00", "1"), Riga("9999", 4, "08:00", "1")})
            Dim gf As New GestoreFinestre
            gf.Esegui(Sub() Acquisisci().Close())
            Assert.Equal({"File di scarico non presente per il terminale Selesta.", "Acquisizione terminata."}, gf.Messaggi.ToArray)
            Assert.Equal(1L, cartella.Esegui(DB, "SELECT COUNT(*) FROM D_Timbratura"))
            For Each sResidui In {"TimbraPR1.dat", "TimbraPR2.dat"}
                Assert.Contains(Riga("9999", 4, "08:00", "1"), File.ReadAllText(Path.Combine(cartella.Radice, "Backup", sResidui)))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Terminali_DoppioClic_ApreIlTracciatoDelTerminale()
        Using cartella As New CartellaDiProva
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
            gf.Esegui(Sub()
                          Prepara()
                          Dim frm As New FrmAcquisisciTimbrature
                          frm.Show()
                          frm.lvTerminali.Items(1).Selected = True
                          DoppioClic(frm.lvTerminali)
                          bSpuntato = frm.lvTerminali.Items(1).Checked
                          frm.Close()
                      End Sub)
            Assert.Equal("Benzing920 False 2 di  2 False", sVisto)
            Assert.False(bSpuntato)
            Assert.Empty(gf.Messaggi)
        End Using
    End Sub
End Class
