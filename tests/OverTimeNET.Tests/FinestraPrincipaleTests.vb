Imports System.IO

''' <summary>The main window's start work, staff grid and filter, database maintenance, the Tempo export.</summary>
Public Class FinestraPrincipaleTests
    ''' <summary>Three employees, two of them with the qualification "MED - Medico".</summary>
    Friend Shared Sub CreaPersonale(ByVal cartella As CartellaDiProva)
        ' The two qualifications get IDs 1 and 2 in insert order. The IDQualifica1 values below
        ' rely on that, so employee 1 is INF and employees 2 and 3 are MED, as the printed list in
        ' the last test also expects.
        cartella.Esegui(DB, "INSERT INTO LTQualifica (Codice, Descrizione, IDEnte1) VALUES ('INF', 'Infermiere', -1), ('MED', 'Medico', -1)")
        cartella.Esegui(DB, "INSERT INTO D_Anagrafica (IDDipendente, Cognome, Nome, EMail) VALUES (1, 'ROSSI', 'MARIO', 'mario@example.org'), (2, 'BIANCHI', 'ADA', 'ada@example.org'), (3, 'VERDI', 'LUCA', NULL)")
        ' Employee 3 has IDStatoLavorativo 2 and still appears in the unfiltered grid, which
        ' counts three rows, so the grid does not leave out staff by working status.
        cartella.Esegui(DB, "INSERT INTO D_Amministrazione (IDDipendente, NumPosizione, NumBadge, IDQualifica1, IDEnte, IDStatoLavorativo) VALUES (1, '101', '1001', 1, 1, 1), (2, '102', '1002', 2, 1, 1), (3, '103', '1003', 2, 1, 2)")
    End Sub

    <Fact>
    Public Sub Avvio_CaricaGrigliaConfigELog_EIlFiltroRestringe()
        Using cartella As New CartellaDiProva
            CreaPersonale(cartella)
            Dim iRighe, iFiltrate As Integer
            ' The action runs after Show, so the start work (grid fill, config row, log entry) has
            ' already run. The row count is read once before the filter text changes and once
            ' right after, with no other event in between.
            Call New GestoreFinestre().ConFinestra(Function() New MdiPrincipale, Sub(frm)
                                                           iRighe = CType(frm.dgrPersonale, DataGridView).Rows.Count
                                                           frm.editFiltroQualifica.Text = "MED"
                                                           iFiltrate = CType(frm.dgrPersonale, DataGridView).Rows.Count
                                                       End Sub)
            Assert.Equal(3, iRighe)
            ' The count goes from 3 rows to 2 after "MED", so setting Text alone applies the
            ' filter at once.
            Assert.Equal(2, iFiltrate)
            Assert.NotNull(dtComuni)
            Assert.Equal("720", cartella.Esegui(DB, "SELECT Valore FROM Config WHERE Campo = 'SalAcc_Co2_Co#_RifEntrata'"))
            ' Opening the window and closing it each log one entry for this terminal, in that
            ' order, so the concatenation is exactly LogIN then LogOUT.
            Assert.Equal("LogIN,LogOUT", cartella.Esegui(DBLOG, "SELECT group_concat(Valori) FROM Log WHERE Terminale = ?", sIDTerminale))
        End Using
    End Sub

    <Fact>
    Public Sub Backup_CreaIlDatabaseDiManutenzioneEloZip()
        Using cartella As New CartellaDiProva
            CreaPersonale(cartella)
            ' The backup target folder must exist beforehand, so the test creates it.
            Directory.CreateDirectory(Path.Combine(cartella.Radice, "Server/Backup"))
            Dim gf As New GestoreFinestre
            gf.ConFinestra(Function() New MdiPrincipale, Sub(frm) frm.mnuBackup.PerformClick())
            Assert.Equal("Backup eseguito con successo.", gf.Messaggi(0))
            ' The maintenance copy holds the three employees inserted above, so the data is copied
            ' and not only the tables.
            Assert.Equal(3L, cartella.Esegui("Server/DBOverTimeMnt.mdb", "SELECT Count(*) FROM D_Anagrafica"))
            Using zip = IO.Compression.ZipFile.OpenRead(Path.Combine(cartella.Radice, "Server/DBOverTimeMnt.zip"))
                ' Entry names are sorted so the check does not depend on the order the zip was
                ' written in. The archive holds exactly the two maintenance databases.
                Assert.Equal({"DBOverTimeLogMnt.mdb", "DBOverTimeMnt.mdb"}, (From e In zip.Entries Select e.Name Order By Name).ToArray)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Backup_ConAltriUtentiConnessi_NonVieneEseguito()
        Using cartella As New CartellaDiProva
            ' A LogIN of today from another terminal with no LogOUT makes that terminal count as
            ' connected. The backup is therefore refused and no zip is written.
            cartella.Esegui(DBLOG, "INSERT INTO Log (Data, Terminale, Valori) VALUES (?, 'PC09', 'LogIN')", Today.ToString("yyyy-MM-dd 00:00:00"))
            Dim gf As New GestoreFinestre
            gf.ConFinestra(Function() New MdiPrincipale, Sub(frm) frm.mnuBackup.PerformClick())
            Assert.Equal("Backup non eseguito: altri utenti sono connessi.", gf.Messaggi(0))
            Assert.False(File.Exists(Path.Combine(cartella.Radice, "Server/DBOverTimeMnt.zip")))
        End Using
    End Sub

    <Fact>
    Public Sub EsportaTempo_ScriveUnaRigaATracciatoFissoPerDipendente()
        Using cartella As New CartellaDiProva
            CreaPersonale(cartella)
            Call New GestoreFinestre().ConFinestra(Function() New MdiPrincipale, Sub(frm) frm.mnuEsportaTempo.PerformClick())
            ' The export writes one line per employee, three in all.
            Dim aRighe = File.ReadAllLines(Path.Combine(cartella.Radice, "Server/Anagrafica.Txt"))
            Assert.Equal(3, aRighe.Length)
            Assert.Equal("V  100000000102BIANCHI", aRighe(0).Substring(0, 22))
            Assert.StartsWith("C", aRighe(2))
            ' The record has a fixed layout, so a line is 128 characters long whatever the name
            ' length.
            Assert.Equal(128, aRighe(0).Length)
        End Using
    End Sub
    <Fact>
    Public Sub Menu_ApreIlModuloPerIlDipendenteDellaRigaCorrente_NessunaRigaDopoIlFiltro()
        Using cartella As New CartellaDiProva
            CreaPersonale(cartella)
            Dim gf As New GestoreFinestre
            Dim sAperto As String = Nothing
            ' This runs on every timer tick for each visible form whose Shown has been raised. It
            ' records the form's employee id and data, then closes the form so it is recorded once
            ' and does not stay open.
            gf.AzioneSuFinestra = Sub(f)
                                      If TypeOf f Is FrmDipVisitaFiscale Then
                                          sAperto = CType(f, FrmDipVisitaFiscale).iIDDipendente & " " & CType(f, FrmDipVisitaFiscale).sDatiDipendente
                                          f.Close()
                                      End If
                                  End Sub
            gf.ConFinestra(Function() New MdiPrincipale, Sub(frm)
                                          ' Row 1 is expected to be employee 1, which gives the
                                          ' text "1 ROSSI MARIO".
                                          frm.dgrPersonale.Row = 1
                                          frm.mnuVisiteFiscali.PerformClick()
                                          frm.dgrPersonale.Row = 2
                                          ' No qualification matches XXX, so the grid is empty.
                                          ' The second click must then show the warning instead of
                                          ' opening the form, even though Row was set to 2 just
                                          ' before.
                                          frm.editFiltroQualifica.Text = "XXX"
                                          frm.mnuVisiteFiscali.PerformClick()
                                      End Sub)
            Assert.Equal("1 ROSSI MARIO", sAperto)
            ' There is only one message: the first click, made with a row selected, shows no
            ' message box.
            Assert.Equal({"Selezionare almeno un dipendente."}, gf.Messaggi.ToArray)
        End Using
    End Sub

    ''' <summary>The printer's stand-in: the cups-pdf queue that .ci/run and the README set up writes its PDFs here.</summary>
    Private Const CARTELLA_PDF As String = "/var/spool/cups-pdf/OverTime"

    <Fact>
    Public Sub StampaElenco_ConLeColonneScelte_StampaSullaCodaPDF()
        Using cartella As New CartellaDiProva
            CreaPersonale(cartella)
            ' The queue folder may not exist yet, and PDFs left from earlier runs are deleted so
            ' the poll below reads only this print.
            Directory.CreateDirectory(CARTELLA_PDF)
            For Each sPdf In Directory.GetFiles(CARTELLA_PDF, "*.pdf")
                File.Delete(sPdf)
            Next
            Dim gf As New GestoreFinestre
            gf.AzioneSuFinestra = Sub(f)
                                      If TypeOf f Is FrmSelezionaColonne Then
                                          For Each it As ListViewItem In CType(f, FrmSelezionaColonne).lvSelezionaColonna.Items
                                              ' Only surname and qualification are checked, so no
                                              ' first name may appear in the PDF, as the last
                                              ' assert checks.
                                              it.Checked = (it.Text = "Cognome" OrElse it.Text = "Qualifica")
                                          Next
                                          GestoreFinestre.Clicca(CType(f, FrmSelezionaColonne).btnOk)
                                      ElseIf TypeOf f Is PrintPreviewDialog Then
                                          ' What its Print button does on Windows (Mono's only writes "do print here"), with a printing
                                          ' controller again: Mono's preview leaves the document on its preview controller.
                                          Dim doc = CType(f, PrintPreviewDialog).Document
                                          ' A StandardPrintController sends the pages to the
                                          ' printer queue instead of to the preview.
                                          doc.PrintController = New Drawing.Printing.StandardPrintController
                                          doc.Print()
                                          f.Close()
                                      End If
                                  End Sub
            gf.ConFinestra(Function() New MdiPrincipale, Sub(frm) frm.mnuStampaElenco.PerformClick())
            Dim sTesto = ""
            ' The PDF is written outside this process. The text is therefore polled every half
            ' second, for up to 60 seconds, until the last employee's surname shows up.
            Dim dFine = Now.AddSeconds(60)
            Do While Not sTesto.Contains("VERDI") AndAlso Now < dFine
                Threading.Thread.Sleep(500)
                For Each sPdf In Directory.GetFiles(CARTELLA_PDF, "*.pdf")
                    ' pdftotext with "-" as its output writes the text to standard output, which
                    ' is read here. The path is quoted in case it contains spaces.
                    Dim p = Process.Start(New ProcessStartInfo("pdftotext", """" & sPdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    ' sTesto is replaced for each PDF, not appended to, so the checks below see
                    ' only the last file read.
                    sTesto = p.StandardOutput.ReadToEnd
                    p.WaitForExit()
                Next
            Loop
            ' Qualifications print as code, dash and description, and the column header Cognome is
            ' printed as well.
            For Each sAtteso In {"Cognome", "BIANCHI", "MED - Medico", "ROSSI", "INF - Infermiere", "VERDI"}
                Assert.Contains(sAtteso, sTesto)
            Next
            Assert.DoesNotContain("MARIO", sTesto)
        End Using
    End Sub
End Class
