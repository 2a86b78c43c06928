''' <summary>Counters periods (FrmDipContatori) and work schedules (FrmDipSchemaLavoro).</summary>
Public Class ContatoriSchemaLavoroTests
    ''' <summary>
    ''' Read once, when the class is first used; every expected period, date and stored year in
    ''' these tests is built from it.
    ''' </summary>
    Private Shared ReadOnly iAnno As Integer = Now.Year

    ''' <summary>Opens the counters of employee 1 as the employee card does, runs the action and closes them; with no period yet the form starts a new one.</summary>
    Private Shared Sub ConContatori(ByVal gf As GestoreFinestre, ByVal azione As Action(Of FrmDipContatori))
        ' dtComuni is loaded first, because the form is opened on its own here and no main window
        ' has run its start-up.
        CartellaDiProva.CaricaComuni()
        ' The employee's key and label are set before the form loads, as the employee card would
        ' pass them.
        gf.ConFinestra(Function() New FrmDipContatori With {.iIDDipendente = 1, .sDatiDipendente = "Sig. ROSSI MARIO"}, azione)
    End Sub

    Private Shared Sub ConSchema(ByVal gf As GestoreFinestre, ByVal azione As Action(Of FrmDipSchemaLavoro))
        CartellaDiProva.CaricaComuni()
        ' Opened in "Visione" mode for employee 1, with the same label as the counters form.
        gf.ConFinestra(Function() New FrmDipSchemaLavoro With {.sModalitaForm = "Visione", .iIDDipendente = 1, .sDatiDipendente = "Sig. ROSSI MARIO"}, azione)
    End Sub

    <Fact>
    Public Sub Contatori_NuovoPeriodo_ResiduiAggiornatiERegistrato()
        Using cartella As New CartellaDiProva
            Dim gf As New GestoreFinestre
            Dim sResiduoGG = "", sResiduoHH = "", sPeriodo = ""
            ConContatori(gf, Sub(frm)
                          ' Setting the value alone does not refresh the residual; leaving the
                          ' control does, so the residual read next reflects 3 days used and is
                          ' expected to be 5.
                          frm.nudPR_ConcEsame_Sto.Value = 3
                          GestoreFinestre.Lascia(frm.nudPR_ConcEsame_Sto)
                          sResiduoGG = frm.editPR_ConcEsame_Residuo.Text
                          ' Hours are typed as hhh.mm text; the expected residual 139:30 plus the
                          ' 10:30 entered makes 150:00.
                          frm.editPR_H150_Sto.Text = "010.30"
                          GestoreFinestre.Lascia(frm.editPR_H150_Sto)
                          sResiduoHH = frm.editPR_H150_Residuo.Text
                          ' The new period is registered from the menu, then its summary row is
                          ' read: subitem 1 holds the period as dd/MM/yyyy-dd/MM/yyyy, the current
                          ' calendar year by default.
                          frm.mnuSchedaRegistra.PerformClick()
                          sPeriodo = frm.lvRiepContatori.Items(0).SubItems(1).Text
                      End Sub)
            Assert.Empty(gf.Messaggi)
            Assert.Equal("5", sResiduoGG)
            Assert.Equal("139:30", sResiduoHH)
            Assert.Equal("01/01/" & iAnno & "-31/12/" & iAnno, sPeriodo)
            ' The stored values keep the form's own formats: a number for days and the typed text
            ' "010.30" for hours.
            Assert.Equal(3L, cartella.Esegui(DB, "SELECT PR_ConcEsame_Sto FROM R_Contatori WHERE IDDipendente = 1"))
            Assert.Equal("010.30", cartella.Esegui(DB, "SELECT PR_H150_Sto FROM R_Contatori WHERE IDDipendente = 1"))
            ' Registering writes one insert ('I') for R_Contatori to the log database.
            Assert.Equal(1L, cartella.Esegui(DBLOG, "SELECT COUNT(*) FROM Log WHERE Operazione = 'I' AND Tabella = 'R_Contatori'"))
        End Using
    End Sub

    <Fact>
    Public Sub Contatori_NuovoPeriodoDopoLUltimo_SovrappostoEResiduoNegativo_Rifiutati()
        Using cartella As New CartellaDiProva
            Dim gf As New GestoreFinestre
            Dim sErrore = ""
            Dim bAperto As Boolean
            ' Answers are used in order: this OK is for the overlap message raised by the third
            ' registration below, and the Yes and No are queued later, just before the prompts
            ' they answer.
            gf.Risposte.Enqueue(DialogResult.OK)
            ConContatori(gf, Sub(frm)
                          ' The first registration saves the period the form started with, this
                          ' year, so the following Nuovo can propose the next one.
                          GestoreFinestre.Clicca(frm.tbBtnRegistra)
                          ' The next period proposed is the year after the last one.
                          GestoreFinestre.Clicca(frm.tbBtnNuovo)
                          GestoreFinestre.Clicca(frm.tbBtnRegistra)
                          ' June of next year to May of the year after overlaps next year's
                          ' period, so this registration is refused with the overlap message.
                          GestoreFinestre.Clicca(frm.tbBtnNuovo)
                          frm.dtpValido_Dal.Value = DateSerial(iAnno + 1, 6, 1)
                          frm.dtpValido_Al.Value = DateSerial(iAnno + 2, 5, 31)
                          GestoreFinestre.Clicca(frm.tbBtnRegistra)
                          ' These dates overlap nothing, but 9 days used drive the residual below
                          ' zero; that refusal goes to the error provider, not to a message box.
                          frm.dtpValido_Dal.Value = DateSerial(iAnno + 2, 1, 1)
                          frm.dtpValido_Al.Value = DateSerial(iAnno + 2, 12, 31)
                          frm.nudPR_ConcEsame_Sto.Value = 9
                          GestoreFinestre.Clicca(frm.tbBtnRegistra)
                          sErrore = frm.ErrorProvider1.GetError(frm.editPR_ConcEsame_Residuo)
                          ' Closing and saving the wrong record keeps the card open, to mend it.
                          gf.Risposte.Enqueue(DialogResult.Yes)
                          frm.Close()
                          bAperto = Not frm.IsDisposed
                          ' No answers the second save prompt, raised when the form is closed
                          ' after the action, so the bad record is dropped.
                          gf.Risposte.Enqueue(DialogResult.No)
                      End Sub)
            Assert.Equal(New String() {"Periodo sovrapposto al periodo 01/01/" & (iAnno + 1) & "-31/12/" & (iAnno + 1) & ".",
                                       "Scheda non registrata. Registro i dati modificati?", "Scheda non registrata. Registro i dati modificati?"}, gf.Messaggi.ToArray)
            Assert.Equal("Non può essere negativo", sErrore)
            Assert.True(bAperto)
            ' The latest start and end are still next year's, so neither refused period was
            ' stored.
            Assert.Equal((iAnno + 1) & "-01-01 00:00:00 " & (iAnno + 1) & "-12-31 00:00:00", cartella.Esegui(DB, "SELECT MAX(Valido_Dal) || ' ' || MAX(Valido_Al) FROM R_Contatori"))
            Assert.Equal(2L, cartella.Esegui(DB, "SELECT COUNT(*) FROM R_Contatori"))
        End Using
    End Sub

    <Fact>
    Public Sub Contatori_RicalcoloDaUnMeseDiCartellini()
        Using cartella As New CartellaDiProva
            ' Two reasons are added, CO with Permesso 0 for leave days and PBREV with -1 for short
            ' permits; their keys are read back by code.
            cartella.Esegui(DB, "INSERT INTO LTCausale (Codice, Descrizione, Permesso) VALUES ('CO', 'Ferie', 0), ('PBREV', 'Permesso breve', -1)")
            Dim iFerie = cartella.IDCausale("CO"), iBreve = cartella.IDCausale("PBREV")
            ' Leave on 2, 3 and 4 March, then a 2-hour short permit on the 5th.
            For iGiorno = 2 To 4
                Cartellino(cartella, iGiorno, iFerie, 0, "00:00")
            Next
            Cartellino(cartella, 5, 0, iBreve, "02:00")
            ' March of this year contributes 5 matured recovery hours; every other hour column is
            ' zero.
            cartella.Esegui(DB, "INSERT INTO D_Straordinario (IDDipendente, Anno, Mese, Recupero_Maturato, Recupero_Preso, Recupero_PresoCNG, Recupero_PresoCNM, OreDaDare_Maturato, Straordinario_PresoCNA) " &
                                "VALUES (1, ?, 3, '0005.00', '0000.00', '0000.00', '0000.00', '0000.00', '0000.00')", iAnno)
            Dim gf As New GestoreFinestre
            ConContatori(gf, Sub(frm)
                          ' A period of last year, with 10 recovery hours to start from, is shown...
                          frm.dtpValido_Dal.Value = DateSerial(iAnno - 1, 1, 1)
                          frm.dtpValido_Al.Value = DateSerial(iAnno - 1, 12, 31)
                          frm.editRecupero_Inizio.Text = "0010.00"
                          GestoreFinestre.Clicca(frm.tbBtnRegistra)
                          ' ...when this year's period, starting from 2 hours, is added: its recalculation starts from its own row.
                          GestoreFinestre.Clicca(frm.tbBtnNuovo)
                          frm.dtpValido_Dal.Value = DateSerial(iAnno, 1, 1)
                          frm.dtpValido_Al.Value = DateSerial(iAnno, 12, 31)
                          frm.editRecupero_Inizio.Text = "0002.00"
                          GestoreFinestre.Clicca(frm.tbBtnRegistra)
                      End Sub)
            Assert.Empty(gf.Messaggi)
            Dim sWhere = " FROM R_Contatori WHERE Valido_Dal >= '" & iAnno & "-01-01'"
            Assert.Equal(3L, cartella.Esegui(DB, "SELECT COAC_Presi" & sWhere))
            Assert.Equal("02:00", cartella.Esegui(DB, "SELECT PBrevi_Presi" & sWhere))
            Assert.Equal("07:00", cartella.Esegui(DB, "SELECT Recupero_Maturato" & sWhere))
            ' Last year's period has no timecards, so its leave count stays 0.
            Assert.Equal(0L, cartella.Esegui(DB, "SELECT COAC_Presi FROM R_Contatori WHERE Valido_Dal < '" & iAnno & "-01-01'"))

            ' The button recalculates the period shown from the timecards as they are now.
            Cartellino(cartella, 6, iFerie, 0, "00:00")
            ConContatori(gf, Sub(frm) GestoreFinestre.Clicca(frm.btnRicalcolaContatori))
            Assert.Equal(4L, cartella.Esegui(DB, "SELECT COAC_Presi" & sWhere))
        End Using
    End Sub

    <Fact>
    Public Sub Contatori_PassaggioAlNuovoAnno()
        Using cartella As New CartellaDiProva
            Dim gf As New GestoreFinestre
            Dim iVoci As Integer
            ' Yes answers the confirmation that the year changeover asks for.
            gf.Risposte.Enqueue(DialogResult.Yes)
            ConContatori(gf, Sub(frm)
                          ' 28 days due, 20 at the start and 2 taken: the new year's row should
                          ' have COAP_Inizio 18 (20 - 2) and COAC_Inizio 28, the amount due set
                          ' here.
                          frm.nudCOAC_Ist.Value = 28
                          frm.nudCOAC_Inizio.Value = 20
                          frm.nudCOAC_Sto.Value = 2
                          GestoreFinestre.Clicca(frm.tbBtnRegistra)
                          GestoreFinestre.Clicca(frm.btnPassaggioContatori)
                          ' The list then shows two periods, this year's and the new one.
                          iVoci = frm.lvRiepContatori.Items.Count
                      End Sub)
            Assert.Equal(New String() {"Sei sicuro di voler effettuare il passaggio dei contatori ad un nuovo anno?"}, gf.Messaggi.ToArray)
            Assert.Equal(2, iVoci)
            ' The new row starts on 1 January next year and ends on 31 December of that year.
            Dim sWhere = " FROM R_Contatori WHERE Valido_Dal = '" & (iAnno + 1) & "-01-01 00:00:00'"
            Assert.Equal(18L, cartella.Esegui(DB, "SELECT COAP_Inizio" & sWhere))
            Assert.Equal(28L, cartella.Esegui(DB, "SELECT COAC_Inizio" & sWhere))
            Assert.Equal(DateSerial(iAnno + 1, 12, 31), cartella.Esegui(DB, "SELECT Valido_Al" & sWhere))
        End Using
    End Sub

    <Fact>
    Public Sub Schema_NuovoCopiatoECancellatoConIFiltraggi()
        Using cartella As New CartellaDiProva
            Dim gf As New GestoreFinestre
            ' This Yes answers the question asked on Nuovo about copying the schedule shown; the
            ' Yes queued before the delete answers its confirmation.
            gf.Risposte.Enqueue(DialogResult.Yes)
            ConSchema(gf, Sub(frm)
                          ' No schedule yet: the form opens on a new one with the standard timetable.
                          frm.chkF1_ApplicaSab.Checked = False
                          frm.chkArt44_Co3.Checked = True
                          GestoreFinestre.Clicca(frm.tbBtnRegistra)
                          ' A new schedule copied from the one shown.
                          GestoreFinestre.Clicca(frm.tbBtnNuovo)
                          GestoreFinestre.Clicca(frm.tbBtnRegistra)
                          ' The copy takes the newest ID, so iCopia - 1 is taken as the first
                          ' schedule; a filter row is added for each of the two.
                          Dim iCopia = CInt(frm.editID.Text)
                          cartella.Esegui(DB, "INSERT INTO D_FiltraggioOrario (IDDipendente, IDSchemaLavoro) VALUES (1, ?)", iCopia)
                          cartella.Esegui(DB, "INSERT INTO D_FiltraggioOrario (IDDipendente, IDSchemaLavoro) VALUES (1, ?)", iCopia - 1)
                          gf.Risposte.Enqueue(DialogResult.Yes)
                          ' Deletes the copy, which is the schedule shown after its registration.
                          frm.mnuSchedaCancella.PerformClick()
                      End Sub)
            Assert.Equal(New String() {"Creo il nuovo schema in base a quello attualmente selezionato?",
                                       "Ricordarsi di impostare manualmente i filtraggi" & vbCrLf & "delle timbrature per il nuovo schema.",
                                       "Sei sicuro di voler Cancellare la Scheda?"}, gf.Messaggi.ToArray)
            ' One schedule is left, the first one, with the values set at its registration and a
            ' validity starting on 1 January of this year.
            Assert.Equal(1L, cartella.Esegui(DB, "SELECT COUNT(*) FROM D_SchemaLavoro"))
            Assert.Equal("AAAAADD", cartella.Esegui(DB, "SELECT F1_ApplicaGiorno FROM D_SchemaLavoro"))
            Assert.Equal("ADDDDDDDDD", cartella.Esegui(DB, "SELECT Ind_Art44 FROM D_SchemaLavoro"))
            Assert.Equal("", cartella.Esegui(DB, "SELECT F2_Entrata FROM D_SchemaLavoro"))
            Assert.Equal(DateSerial(iAnno, 1, 1), cartella.Esegui(DB, "SELECT Valido_Dal FROM D_SchemaLavoro"))
            ' Only the filters of the deleted schedule go with it.
            Assert.Equal(1L, cartella.Esegui(DB, "SELECT COUNT(*) FROM D_FiltraggioOrario WHERE IDSchemaLavoro IN (SELECT ID FROM D_SchemaLavoro)"))
            Assert.Equal(1L, cartella.Esegui(DB, "SELECT COUNT(*) FROM D_FiltraggioOrario"))
        End Using
    End Sub

    <Fact>
    Public Sub Schema_FineValiditaPrimaDellInizioEOrarioVuoto_Rifiutati()
        Using cartella As New CartellaDiProva
            Dim gf As New GestoreFinestre
            Dim bValido, bRovesciato As Boolean
            Dim sVuoto = ""
            ' OK answers the date-order message; No answers the save prompt raised on closing, so
            ' nothing is registered.
            gf.Risposte.Enqueue(DialogResult.OK)
            gf.Risposte.Enqueue(DialogResult.No)
            ConSchema(gf, Sub(frm)
                          ' The default dates pass, so the first check should succeed.
                          bValido = Convalida(frm.dtpValido_Al)
                          ' An end on 31 December of last year falls before the start, so
                          ' validation is cancelled and the date message is shown.
                          frm.dtpValido_Al.Value = DateSerial(iAnno - 1, 12, 31)
                          bRovesciato = Convalida(frm.dtpValido_Al)
                          ' The end is set back to a valid date so that only the empty entry time
                          ' stops the registration.
                          frm.dtpValido_Al.Value = DateSerial(iAnno + 1, 12, 31)
                          frm.editF1_Entrata.Text = ""
                          GestoreFinestre.Clicca(frm.tbBtnRegistra)
                          sVuoto = frm.ErrorProvider1.GetError(frm.editF1_Entrata)
                      End Sub)
            Assert.True(bValido)
            Assert.False(bRovesciato)
            Assert.Equal("Non può essere vuoto", sVuoto)
            Assert.Equal(0L, cartella.Esegui(DB, "SELECT COUNT(*) FROM D_SchemaLavoro"))
            Assert.Equal(New String() {"La data di fine validità conteggio deve essere successiva alla data di inizio validità conteggio.",
                                       "Scheda non registrata. Registro i dati modificati?"}, gf.Messaggi.ToArray)
        End Using
    End Sub

    ''' <summary>Raises the control's Validating as leaving it does; True when the value is accepted.</summary>
    Private Shared Function Convalida(ByVal c As Control) As Boolean
        ' Handlers signal a refusal by setting Cancel on this argument.
        Dim e As New System.ComponentModel.CancelEventArgs
        GestoreFinestre.Solleva(c, "OnValidating", e)
        Return Not e.Cancel
    End Function

    ''' <summary>A timecard day of March of this year for employee 1.</summary>
    Private Shared Sub Cartellino(ByVal cartella As CartellaDiProva, ByVal iGiorno As Integer, ByVal iAssenza As Integer, ByVal iPermesso As Integer, ByVal sOrePermesso As String)
        ' Dates are written as text in the stored format, so day 3 becomes year-03-03 00:00:00;
        ' the permit hours go to TotOrePermessoNDR.
        cartella.Esegui(DB, "INSERT INTO D_Cartellino (IDDipendente, Data, IDAssenza1, IDPermesso, TotOrePermessoNDR, TotOreDaDarePDR) VALUES (1, ?, ?, ?, ?, '00:00')",
                        iAnno & "-03-" & iGiorno.ToString("00") & " 00:00:00", iAssenza, iPermesso, sOrePermesso)
    End Sub
End Class
