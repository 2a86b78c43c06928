''' <summary>The employee card (FrmDipAnagrafica) and its administrative data (FrmDipAmministrazione).</summary>
Public Class SchedaDipendenteTests

    ''' <summary>An employee as the card saves one: every text field filled, empty when unknown.</summary>
    Private Shared Sub CreaDipendente(ByVal cartella As CartellaDiProva, ByVal iID As Integer, ByVal sCognome As String, ByVal sNome As String)
        ' Builds a complete D_Anagrafica row with fixed values for everything except the three
        ' parameters. The ? placeholders bind in order to iID, the surname and the name. Status,
        ' study title and region are all set to ID 1. The address is Roma, RM, 00100.
        cartella.Esegui(DB, "INSERT INTO D_Anagrafica (IDDipendente, Titolo, Cognome, Nome, Sesso, ComuneNascita, ProvinciaNascita, CodiceFiscale, Cittadinanza, " &
                            "IDStatoCivile, IDTitoloStudio, IDRegione, Indirizzo, CAP, Citta, Provincia, Telefono1, Telefono2, Telefono3, Email, TesseraRegionale, " &
                            "MedicoBase, CodMedicoBase, ASL) VALUES (?, 'Sig.', ?, ?, 'M', '', '', '', 'Italiana', 1, 1, 1, '', '00100', 'Roma', 'RM', '', '', '', '', '', '', '', '')",
                        iID, sCognome, sNome)
    End Sub

    ''' <summary>
    ''' Uses the same string as both NumPosizione and NumBadge, with IDStatoLavorativo 1. The card
    ''' refuses to close for an employee with no row here (see
    ''' Chiusura_SenzaDatiAmministrativi_Rifiutata), so tests that close a saved card create this
    ''' row first.
    ''' </summary>
    Private Shared Sub CreaAmministrazione(ByVal cartella As CartellaDiProva, ByVal iID As Integer, ByVal sBadge As String)
        cartella.Esegui(DB, "INSERT INTO D_Amministrazione (IDDipendente, NumPosizione, NumBadge, IDStatoLavorativo) VALUES (?, ?, ?, 1)", iID, sBadge, sBadge)
    End Sub

    ''' <summary>
    ''' ID 0 opens an empty card in "Nuovo" mode and any other ID opens it in "Visione" mode. The
    ''' optional grid is handed to the form so that Avanti and Indietro can move along its rows.
    ''' Without a grid, dgr stays Nothing.
    ''' </summary>
    Private Shared Function ApriScheda(ByVal iID As Integer, Optional ByVal dgr As C1.Win.C1TrueDBGrid.C1TrueDBGrid = Nothing) As FrmDipAnagrafica
        Dim frm As New FrmDipAnagrafica
        frm.iIDDipendente = iID
        frm.sModalitaForm = IIf(iID = 0, "Nuovo", "Visione")
        frm.dgr = dgr
        frm.Show()
        Return frm
    End Function

    ''' <summary>
    ''' Always opens in "Visione" mode with a fixed header text, whatever iID is.
    ''' </summary>
    Private Shared Function ApriAmministrazione(ByVal iID As Integer) As FrmDipAmministrazione
        Dim frm As New FrmDipAmministrazione
        frm.sModalitaForm = "Visione"
        frm.iIDDipendente = iID
        frm.sDatiDipendente = "Sig. ROSSI MARIO"
        frm.Show()
        Return frm
    End Function

    <Fact>
    Public Sub NuovoDipendente_RegistratoConLog_ERiaperto()
        Using cartella As New CartellaDiProva
            Dim iID As Integer
            Dim sCognome = "", sTitolo = "", sData = ""
            Dim gf As New GestoreFinestre
            gf.ConFinestra(Function() New MdiPrincipale, Sub(mdi)
                              ' A new card: ID 0 in "Nuovo" mode. Only the title, names, tax code
                              ' and birth date are typed; civil status is left as the card sets
                              ' it.
                              Dim frm = ApriScheda(0)
                              frm.cbTitolo.SelectedItem = "Dott.ssa"
                              frm.editCognome.Text = "NERI"
                              frm.editNome.Text = "ANNA"
                              frm.editCodiceFiscale.Text = "NRENNA80A41H501X"
                              frm.editDataNascita.Text = "01/02/1980"
                              ' Clicking the menu item runs the save. The new ID is then read back
                              ' from the card's ID field rather than from the database.
                              frm.mnuSchedaRegistra.PerformClick()
                              iID = CInt(frm.editIDDipendente.Text)
                              ' Without this row the Close below would be refused with "Dati
                              ' amministrativi non presenti.", and Assert.Empty on the messages
                              ' would fail.
                              CreaAmministrazione(cartella, iID, "1")
                              frm.Close()
                              Dim frm2 = ApriScheda(iID)
                              ' The text fields are copied out here because the form is closed
                              ' before the asserts run.
                              sTitolo = frm2.cbTitolo.Text : sCognome = frm2.editCognome.Text : sData = frm2.editDataNascita.Text & " " & frm2.cbStatoCivile.Text
                              frm2.Close()
                          End Sub)
            Assert.Empty(gf.Messaggi)
            Assert.True(iID > 0)
            ' The expected civil status "Coniugato/a" was never chosen in the test, so it is the
            ' value the new card saved by default.
            Assert.Equal("Dott.ssa NERI 01/02/1980 Coniugato/a", sTitolo & " " & sCognome & " " & sData)
            ' An "I" row in the log database ties the insert to the new ID through the Riga
            ' column.
            Assert.Equal("I", cartella.Esegui(DBLOG, "SELECT Operazione FROM Log WHERE Tabella = 'D_Anagrafica' AND Riga = ?", iID))
        End Using
    End Sub

    <Fact>
    Public Sub NuovoDipendente_TitoloOCognomeVuoti_Rifiutato()
        Using cartella As New CartellaDiProva
            Dim sErrTitolo = "", sErrCognome = "", sModo = ""
            Dim gf As New GestoreFinestre
            ' Answers are taken from the queue in the order the dialogs appear. One No is supplied
            ' for the single yes/no prompt this flow raises.
            gf.Risposte.Enqueue(DialogResult.No)
            gf.ConFinestra(Function() New MdiPrincipale, Sub(mdi)
                              Dim frm = ApriScheda(0)
                              ' Index -1 clears the title, and the surname is never typed. Both
                              ' controls must then get the "Non può essere vuoto" error.
                              frm.cbTitolo.SelectedIndex = -1
                              frm.editNome.Text = "ANNA"
                              frm.editCodiceFiscale.Text = "X"
                              frm.mnuSchedaRegistra.PerformClick()
                              sErrTitolo = frm.ErrorProvider1.GetError(frm.cbTitolo)
                              sErrCognome = frm.ErrorProvider1.GetError(frm.editCognome)
                              sModo = frm.sModalitaForm
                              frm.Close()
                          End Sub)
            Assert.Equal("Non può essere vuoto", sErrTitolo)
            Assert.Equal("Non può essere vuoto", sErrCognome)
            ' The mode staying "Nuovo" and the zero count below show the refused save wrote
            ' nothing.
            Assert.Equal("Nuovo", sModo)
            Assert.Equal(0L, cartella.Esegui(DB, "SELECT Count(*) FROM D_Anagrafica"))
        End Using
    End Sub

    <Fact>
    Public Sub NominativoGiaPresente_Avvisato()
        Using cartella As New CartellaDiProva
            CreaDipendente(cartella, 1, "ROSSI", "MARIO")
            Dim gf As New GestoreFinestre
            ' OK acknowledges the duplicate warning; the No answers the prompt raised later.
            gf.Risposte.Enqueue(DialogResult.OK) : gf.Risposte.Enqueue(DialogResult.No)
            gf.ConFinestra(Function() New MdiPrincipale, Sub(mdi)
                              Dim frm = ApriScheda(0)
                              ' The archive holds "ROSSI MARIO" while "Rossi Mario" is typed. The
                              ' warning is still expected, so the check ignores case.
                              frm.editCognome.Text = "Rossi"
                              frm.editNome.Text = "Mario"
                              ' Leaving the name field fires its validation, which runs the
                              ' duplicate check.
                              GestoreFinestre.Lascia(frm.editNome)
                              frm.Close()
                          End Sub)
            Assert.Equal("Nominativo già presente in archivio.", gf.Messaggi(0))
        End Using
    End Sub

    <Fact>
    Public Sub AvantiEIndietro_ScorronoLaGrigliaDelPersonale()
        Using cartella As New CartellaDiProva
            CreaDipendente(cartella, 1, "ROSSI", "MARIO") : CreaDipendente(cartella, 2, "BIANCHI", "ADA") : CreaDipendente(cartella, 3, "VERDI", "LUCA")
            For i = 1 To 3 : CreaAmministrazione(cartella, i, CStr(i)) : Next
            Dim aVisti As New List(Of String)
            Call New GestoreFinestre().ConFinestra(Function() New MdiPrincipale, Sub(mdi)
                              ' Row 0 of the personnel grid holds BIANCHI, because the expected
                              ' sequence starts there. That is alphabetical order: BIANCHI, ROSSI,
                              ' VERDI.
                              mdi.dgrPersonale.Row = 0
                              Dim frm = ApriScheda(CInt(mdi.dgrPersonale(0, "ID")), mdi.dgrPersonale)
                              aVisti.Add(frm.editCognome.Text)
                              frm.mnuSchedaAvanti.PerformClick()
                              ' After one Avanti the card is on ROSSI. lblNavLocation reads "2 di
                              ' 3", with two spaces before the total.
                              aVisti.Add(frm.editCognome.Text & " " & frm.lblNavLocation.Text)
                              frm.mnuSchedaAvanti.PerformClick()
                              ' Two Avanti from ROSSI: the first reaches VERDI and the second
                              ' stays there because VERDI is the last row. Indietro then returns
                              ' to ROSSI.
                              frm.mnuSchedaAvanti.PerformClick()
                              aVisti.Add(frm.editCognome.Text)
                              frm.mnuSchedaIndietro.PerformClick()
                              aVisti.Add(frm.editCognome.Text)
                              frm.Close()
                          End Sub)
            Assert.Equal({"BIANCHI", "ROSSI 2 di  3", "VERDI", "ROSSI"}, aVisti.ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub Chiusura_SenzaDatiAmministrativi_Rifiutata()
        Using cartella As New CartellaDiProva
            CreaDipendente(cartella, 1, "ROSSI", "MARIO")
            Dim gf As New GestoreFinestre
            Dim bAperta As Boolean
            gf.ConFinestra(Function() New MdiPrincipale, Sub(mdi)
                              Dim frm = ApriScheda(1)
                              ' The first Close is refused because employee 1 has no
                              ' administrative row, so the form stays visible.
                              frm.Close()
                              bAperta = frm.Visible
                              ' With the row now present, the second Close succeeds. Exactly one
                              ' message is expected overall.
                              CreaAmministrazione(cartella, 1, "1")
                              frm.Close()
                          End Sub)
            Assert.True(bAperta)
            Assert.Equal({"Dati amministrativi non presenti."}, gf.Messaggi.ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub Cancella_DipendenteETutteLeSueRighe()
        ' These are the thirteen tables whose rows for the employee must be removed along with the
        ' card. Each gets one row for employee 1 and one for employee 2.
        Dim aTabelle = {"D_Amministrazione", "D_SchemaLavoro", "D_FiltraggioOrario", "R_Contatori", "D_Stampa", "D_Export", "D_Cartellino",
                        "D_Timbratura", "D_Straordinario", "D_StraordinarioRMP", "D_VisitaFiscale", "D_Trasferimento", "R_Movimento"}
        Using cartella As New CartellaDiProva
            CreaDipendente(cartella, 1, "ROSSI", "MARIO") : CreaDipendente(cartella, 2, "BIANCHI", "ADA")
            For Each t In aTabelle
                cartella.Esegui(DB, "INSERT INTO " & t & " (IDDipendente) VALUES (1), (2)")
            Next
            Dim gf As New GestoreFinestre
            ' Two Yes answers then a No, consumed in the order the deletion and the following
            ' dialogs ask.
            For Each r In {DialogResult.Yes, DialogResult.Yes, DialogResult.No} : gf.Risposte.Enqueue(r) : Next
            gf.ConFinestra(Function() New MdiPrincipale, Sub(mdi)
                              Dim frm = ApriScheda(1)
                              frm.mnuSchedaCancella.PerformClick()
                              frm.Close()
                          End Sub)
            Assert.Equal(0L, cartella.Esegui(DB, "SELECT Count(*) FROM D_Anagrafica WHERE IDDipendente = 1"))
            For Each t In aTabelle
                ' Each table's name is put into the compared string, so a failure names the table.
                ' The expected "0 1" means employee 1's row is gone and employee 2's is untouched.
                Assert.Equal(t & " 0 1", t & " " & CStr(cartella.Esegui(DB, "SELECT Count(*) FROM " & t & " WHERE IDDipendente = 1")) & " " & CStr(cartella.Esegui(DB, "SELECT Count(*) FROM " & t & " WHERE IDDipendente = 2")))
            Next
            Assert.Equal("D", cartella.Esegui(DBLOG, "SELECT Operazione FROM Log WHERE Tabella = 'D_Anagrafica' AND Riga = 1"))
        End Using
    End Sub

    <Fact>
    Public Sub BadgeGiaAssegnato_Rifiutato()
        Using cartella As New CartellaDiProva
            CreaDipendente(cartella, 1, "ROSSI", "MARIO") : CreaDipendente(cartella, 2, "BIANCHI", "ADA")
            ' The stored badge is zero-padded to ten digits while "456" is typed. The duplicate
            ' message is expected, so the check treats these as the same badge.
            CreaAmministrazione(cartella, 2, "0000000456")
            Dim gf As New GestoreFinestre
            gf.Risposte.Enqueue(DialogResult.OK) : gf.Risposte.Enqueue(DialogResult.No)
            gf.ConFinestra(Function() New MdiPrincipale, Sub(mdi)
                              Dim frm = ApriAmministrazione(1)
                              frm.editNumBadge.Text = "456"
                              ' Leaving the badge field runs its validation.
                              GestoreFinestre.Lascia(frm.editNumBadge)
                              frm.Close()
                          End Sub)
            Assert.Equal("Numero di badge già assegnato.", gf.Messaggi(0))
        End Using
    End Sub

    <Fact>
    Public Sub ServizioAltro_ApreLaTabellaDeiServizi()
        Using cartella As New CartellaDiProva
            CreaDipendente(cartella, 1, "ROSSI", "MARIO")
            cartella.Esegui(DB, "INSERT INTO LTServizio (IDStruttura, Codice, Descrizione) VALUES (1, 'LAB', 'Laboratorio')")
            Dim gf As New GestoreFinestre
            Dim sAperta As String = ""
            ' AzioneSuFinestra runs on each window shown during the test. Here it records the
            ' service table form's name and closes it so the test can continue.
            gf.AzioneSuFinestra = Sub(f)
                                      If TypeOf f Is FrmLTServizio Then sAperta &= f.Name : f.Close()
                                  End Sub
            gf.Risposte.Enqueue(DialogResult.No)
            gf.ConFinestra(Function() New MdiPrincipale, Sub(mdi)
                              Dim frm = ApriAmministrazione(1)
                              ' Selecting the "<Altro>" entry is what opens FrmLTServizio.
                              frm.cbServizio.SelectedIndex = frm.cbServizio.FindStringExact("<Altro>")
                              frm.Close()
                          End Sub)
            Assert.Equal("FrmLTServizio", sAperta)
        End Using
    End Sub

    <Fact>
    Public Sub DatiAmministrativi_RegistratiConLAccountWeb_MessoNellaEMail_SenzaEMailAvvisato()
        Using cartella As New CartellaDiProva
            CreaDipendente(cartella, 1, "ROSSI", "MARIO")
            cartella.Esegui(DB, "INSERT INTO LTServizio (IDStruttura, Codice, Descrizione) VALUES (1, 'LAB', 'Laboratorio')")
            cartella.Esegui(DB, "INSERT INTO LTQualifica (Codice, Descrizione, IDEnte1) VALUES ('INF', 'Infermiere', -1)")
            Dim gf As New GestoreFinestre
            Dim sPosta As String = Nothing
            ' The e-mail form opens with the account in the message; sending it is PostaFtpStampaTests' job.
            gf.AzioneSuFinestra = Sub(f)
                                      ' Only the first e-mail form is captured. The Nothing check
                                      ' keeps any later one from overwriting sPosta.
                                      If TypeOf f Is FrmInvioEMail AndAlso sPosta Is Nothing Then
                                          Dim msg = CType(f, FrmInvioEMail).Msg
                                          sPosta = msg.To.ToString & "|" & msg.Subject & "|" & msg.Text
                                          f.Close()
                                      End If
                                  End Sub
            Dim sPassword = ""
            gf.ConFinestra(Function() New MdiPrincipale, Sub(mdi)
                              Dim frm = ApriAmministrazione(1)
                              frm.editNumPosizione.Text = "123"
                              frm.editNumBadge.Text = "456"
                              frm.cbServizio.SelectedIndex = frm.cbServizio.FindStringExact("LAB - Laboratorio")
                              frm.cbQualificaUNI.SelectedIndex = frm.cbQualificaUNI.FindStringExact("INF - Infermiere")
                              frm.editDataAssunzione.Text = "01/03/2001"
                              ' Generates the web password into editPasswordWeb. It is read before
                              ' the save so the stored value can be compared.
                              GestoreFinestre.Clicca(frm.btnGeneraAccountWeb)
                              sPassword = frm.editPasswordWeb.Text
                              frm.mnuSchedaRegistra.PerformClick()
                              ' Raises the link's OnLinkClicked directly with the label's first
                              ' link, as a real click on the account link would.
                              Dim clic = Sub() GestoreFinestre.Solleva(frm.lnkAccountWeb, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(frm.lnkAccountWeb.Links(0)))
                              ' The first click finds no e-mail on the card and shows the only
                              ' message expected. After the address is set in the database, the
                              ' second click opens FrmInvioEMail.
                              clic()
                              cartella.Esegui(DB, "UPDATE D_Anagrafica SET Email = 'mario.rossi@localhost'")
                              clic()
                              frm.Close()
                          End Sub)
            Assert.Equal({"E-mail non presente nella scheda Anagrafica del dipendente."}, gf.Messaggi.ToArray)
            ' The web user name is the position number "123" zero-padded to ten digits.
            Assert.Equal("0000000123|" & sPassword, cartella.Esegui(DB, "SELECT UserNameWeb || '|' || PasswordWeb FROM D_Amministrazione WHERE IDDipendente = 1"))
            ' The only service and qualification inserted both got ID 1. The date is stored as
            ' "2001-03-01 00:00:00", and the badge keys default to nine "D".
            Assert.Equal("123|456|1|1|2001-03-01 00:00:00|DDDDDDDDD", cartella.Esegui(DB, "SELECT NumPosizione || '|' || NumBadge || '|' || IDServizio || '|' || IDQualifica1 || '|' || DataAssunzione || '|' || BadgeTastiAbilitati FROM D_Amministrazione WHERE IDDipendente = 1"))
            Assert.Equal("I", cartella.Esegui(DBLOG, "SELECT Operazione FROM Log WHERE Tabella = 'D_Amministrazione'"))
            Assert.Equal(9, sPassword.Length)
            Assert.StartsWith("mario.rossi@localhost|Accesso internet Cartellino Presenze - Struttura|", sPosta)
            Assert.Contains("UserName: 0000000123" & vbCrLf & "Password: " & sPassword & vbCrLf, sPosta)
        End Using
    End Sub
End Class
