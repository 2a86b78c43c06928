''' <summary>Staff notices from the main window, by e-mail (recorded in D_Comunicazione), of timecard anomalies, and by SMS.</summary>
Public Class ComunicazioniTests

    ''' <summary>Selects every employee of the grid, opens the notice form from the menu and presses its send button.</summary>
    Private Shared Sub InviaATutti(ByVal gf As GestoreFinestre, ByVal menu As Func(Of MdiPrincipale, MenuItem), ByVal invia As Action(Of Form))
        ' Captured by the callback below so the send is posted once, for the first notice form
        ' met; any later matching form is left as it is.
        Dim bInviata As Boolean
        ' Only the e-mail or SMS notice form is acted on, whatever other form reaches this
        ' callback.
        gf.AzioneSuFinestra = Sub(f)
                                  If (TypeOf f Is FrmDipComunicazioneDettaglio OrElse TypeOf f Is FrmDipComunicazioneDettaglio_SMS) AndAlso Not bInviata Then
                                      bInviata = True
                                      ' Posted, so that the form's message boxes get answered while it runs.
                                      f.BeginInvoke(New MethodInvoker(Sub()
                                                                          ' The caller's action fills the form and presses
                                                                          ' send; closing the form afterwards lets the menu
                                                                          ' click in the main window return.
                                                                          invia(f)
                                                                          f.Close()
                                                                      End Sub))
                                  End If
                              End Sub
        ' Selecting every row before the menu click sends the notice to all employees in the grid;
        ' PerformClick opens the notice form, which the callback above then drives.
        gf.ConFinestra(Function() New MdiPrincipale, Sub(frm)
                                                              CType(frm.dgrPersonale, DataGridView).SelectAll()
                                                              menu(frm).PerformClick()
                                                          End Sub)
    End Sub

    <Fact>
    Public Sub ComunicazioneEMail_ADueDipendenti_ArrivaERegistrata_SenzaIndirizzoSegnalato()
        Using cartella As New CartellaDiProva, smtp As New ServerSmtpDiProva
            FinestraPrincipaleTests.CreaPersonale(cartella)
            Dim gf As New GestoreFinestre
            InviaATutti(gf, Function(frm) frm.mnuComunicazioneEMail, Sub(f)
                                                                            Dim frm = CType(f, FrmDipComunicazioneDettaglio)
                                                                            frm.editEMail_Subject.Text = "Riunione"
                                                                            frm.editEMail_Body.Text = "Lunedì alle 9."
                                                                            GestoreFinestre.Clicca(frm.btnInviaComunicazione)
                                                                        End Sub)
            ' Sorted first, because the test does not fix the order of sending; only the two
            ' employees with an address reach the server.
            Assert.Equal({"<ada@example.org>", "<mario@example.org>"}, smtp.Destinatari.OrderBy(Function(s) s).ToArray)
            ' The employee without an address is named in a message, and the others are still
            ' sent.
            Assert.Contains(gf.Messaggi, Function(m) m.Contains("VERDI") AndAlso m.Contains("e-mail non impostata"))
            ' Only rows with delivery mode 2 and this subject are counted; the inner ORDER BY
            ' makes group_concat give "1,2", one row for each employee reached.
            Assert.Equal("1,2", cartella.Esegui(DB, "SELECT group_concat(IDDipendente) FROM (SELECT IDDipendente FROM D_Comunicazione WHERE IDModalitaConsegna = 2 AND Oggetto = 'Riunione' ORDER BY IDDipendente)"))
        End Using
    End Sub

    <Fact>
    Public Sub ComunicazioneSMS_Invio_RispondeCreditoEsaurito()
        Using cartella As New CartellaDiProva
            FinestraPrincipaleTests.CreaPersonale(cartella)
            Dim gf As New GestoreFinestre
            InviaATutti(gf, Function(frm) frm.mnuComunicazioneSMS, Sub(f) GestoreFinestre.Clicca(CType(f, FrmDipComunicazioneDettaglio_SMS).btnInviaComunicazione))
            Assert.Contains("Credito SMS esaurito.", gf.Messaggi)
        End Using
    End Sub

    <Fact>
    Public Sub AnomalieCartellino_DelMesePrecedente_InviateERegistrate()
        Using cartella As New CartellaDiProva, smtp As New ServerSmtpDiProva
            FinestraPrincipaleTests.CreaPersonale(cartella)
            ' ROSSI (1) has two days of last month marked "@": the first without punches, the second with one.
            Dim dGiorno = DateSerial(Today.Year, Today.Month - 1, 3)
            ' The ID is fixed at 9 so the two timecard rows below can point their first absence at
            ' it.
            cartella.Esegui(DB, "INSERT INTO LTCausale (ID, Codice, Descrizione, Permesso) VALUES (9, '@', 'Anomalia', 0)")
            ' Two consecutive days carry the anomaly reason, with dates written as the text the
            ' program stores.
            cartella.Esegui(DB, "INSERT INTO D_Cartellino (IDDipendente, Data, IDAssenza1) VALUES (1, ?, 9), (1, ?, 9)", dGiorno.ToString("yyyy-MM-dd 00:00:00"), dGiorno.AddDays(1).ToString("yyyy-MM-dd 00:00:00"))
            ' Only the second day gets a punch, so the expected body calls it a missing punch and
            ' the first day a missing reason or punch.
            cartella.Esegui(DB, "INSERT INTO D_Timbratura (IDDipendente, Data, Orario, Verso) VALUES (1, ?, '08:00', 'E')", dGiorno.AddDays(1).ToString("yyyy-MM-dd 00:00:00"))
            Dim gf As New GestoreFinestre
            Dim sMostrato = "", sAtteso = ""
            gf.AzioneSuFinestra = Sub(f)
                                      ' sMostrato stays empty until the first notice form is seen,
                                      ' so only that form's subject and body are captured and
                                      ' sent.
                                      If TypeOf f Is FrmDipComunicazioneDettaglio AndAlso sMostrato = "" Then
                                          Dim frm = CType(f, FrmDipComunicazioneDettaglio)
                                          sMostrato = frm.editEMail_Subject.Text & "|" & frm.editEMail_Body.Text
                                          f.BeginInvoke(New MethodInvoker(Sub()
                                                                              GestoreFinestre.Clicca(frm.btnInviaComunicazione)
                                                                              f.Close()
                                                                          End Sub))
                                      End If
                                  End Sub
            gf.ConFinestra(Function() New MdiPrincipale, Sub(mdi)
                                                                  ' The body has one line per anomalous day, each
                                                                  ' ending in a semicolon and a line break, after the
                                                                  ' subject "Anomalie del cartellino".
                                                                  sAtteso = "Anomalie del cartellino|" & dGiorno.ToShortDateString & ": omessa giustificazione/timbratura;" & vbCrLf &
                                                                            dGiorno.AddDays(1).ToShortDateString & ": omessa timbratura;" & vbCrLf
                                                                  Dim grid = CType(mdi.dgrPersonale, DataGridView)
                                                                  ' The selection is cleared first so that only ROSSI,
                                                                  ' row 1 of the grid, is selected when the anomalies
                                                                  ' menu is clicked.
                                                                  grid.ClearSelection()
                                                                  grid.Rows(1).Selected = True ' ROSSI
                                                                  mdi.mnuAnomalieCartellino.PerformClick()
                                                              End Sub)
            Assert.Equal(sAtteso, sMostrato)
            Assert.Equal({"<mario@example.org>"}, smtp.Destinatari.ToArray)
            ' Exactly one notice of type 1 exists for ROSSI, and it is marked as generated
            ' automatically.
            Assert.Equal(1L, cartella.Esegui(DB, "SELECT Count(*) FROM D_Comunicazione WHERE IDDipendente = 1 AND IDTipoComunicazione = 1 AND AutoGenerata <> 0"))
        End Using
    End Sub
End Class
