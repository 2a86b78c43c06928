Imports System.Security.Principal

''' <summary>The punch filters of a work schedule (FrmDipFiltraggioTimbrature), opened as FrmDipSchemaLavoro opens it.</summary>
Public Class FiltraggioTimbratureTests

    ''' <summary>A schedule (ID 7 of employee 3) with one filter row: band 1 filled, bands 2-4 empty.</summary>
    Private Function CreaFiltro(ByVal cartella As CartellaDiProva) As Integer
        ' Sets turn 1 and duty 2 as the band-1 filters for employee 3 and schedule 7, the keys
        ' ConFiltri opens.
        cartella.Esegui(DB, "INSERT INTO D_FiltraggioOrario (IDDipendente, IDSchemaLavoro, F1_ApplicaTurno, F1_ApplicaMansione) VALUES (3, 7, 1, 2)")
        ' All eleven band-1 time columns get 07:45.
        cartella.Esegui(DB, "UPDATE D_FiltraggioOrario SET " & String.Join(", ", From sC In {"Entrata1", "Entrata2", "EntrataFiltrata", "EntrataAuto", "Uscita1", "Uscita2",
                            "UscitaFiltrata", "UscitaAuto", "Totale1", "Totale2", "TotaleFiltrato"} Select "F1_" & sC & " = '07:45'"))
        ' The remaining NULL columns are then filled, numbers with 0 and text with Right("", n),
        ' which is "", so bands 2 to 4 read as empty.
        cartella.Azzera("D_FiltraggioOrario", "")
        ' The table holds only this row, so the scalar is its key.
        Return CInt(cartella.Esegui(DB, "SELECT ID FROM D_FiltraggioOrario"))
    End Function

    ''' <summary>Opens the filters as FrmDipSchemaLavoro does, runs the action and closes them.</summary>
    Private Shared Sub ConFiltri(ByVal gf As GestoreFinestre, ByVal azione As Action(Of FrmDipFiltraggioTimbrature))
        CartellaDiProva.CaricaComuni()
        gf.ConFinestra(Function() New FrmDipFiltraggioTimbrature With {.iIDDipendente = 3, .iIDSchemaLavoro = 7, .iIDConteggio = 2, .sModalitaForm = "Visione", .sDatiDipendente = "ROSSI MARIO"},
                       Sub(frm)
                           ' Pending window messages are processed before the action reads or
                           ' changes the controls.
                           Application.DoEvents()
                           azione(frm)
                       End Sub)
    End Sub

    <Fact>
    Public Sub Filtri_MostratiModificatiRegistratiRiaperti_AnnullaLiRipristina()
        Using cartella As New CartellaDiProva
            Dim iID = CreaFiltro(cartella)
            Dim gf As New GestoreFinestre
            Dim sVisto, sRiaperto, sAnnullato, sTurno, sConteggio, sPosizione As String
            Dim bEditabileInVisione As Boolean
            ConFiltri(gf, Sub(frm)
                          ' Read in view mode first: the stored time, the turn and count names,
                          ' the navigation label and whether the field can be edited.
                          sVisto = frm.editF1_Entrata1.Text
                          sTurno = frm.cbFiltroF1_ApplicaTurno.Text
                          sConteggio = frm.cbConteggio.Text
                          sPosizione = frm.lblNavLocation.Text
                          bEditabileInVisione = frm.editF1_Entrata1.Enabled
                          ' Modifica unlocks the fields; the band-2 turn is chosen by its value 3,
                          ' which the reopened form shows as "Notte".
                          GestoreFinestre.Clicca(frm.tbBtnModifica)
                          frm.editF1_Entrata1.Text = "08:00"
                          frm.cbFiltroF2_ApplicaTurno.SelectedValue = 3
                          GestoreFinestre.Clicca(frm.tbBtnRegistra)
                      End Sub)
            ConFiltri(gf, Sub(frm)
                          ' The second opening shows what the first one registered.
                          sRiaperto = frm.editF1_Entrata1.Text & "|" & frm.cbFiltroF2_ApplicaTurno.Text
                          ' Undo, from the Scheda menu: the edit is dropped and the saved values come back.
                          frm.mnuSchedaModifica.PerformClick()
                          frm.editF1_Entrata1.Text = "09:30"
                          frm.mnuSchedaAnnulla.PerformClick()
                          sAnnullato = frm.editF1_Entrata1.Text
                      End Sub)
            Assert.Equal("07:45", sVisto)
            Assert.Equal("Mattina", sTurno)
            Assert.Equal("Personale su 1 turno con riposo fisso Sab./Dom./Fest.", sConteggio)
            Assert.Equal("1 di  1", sPosizione)
            Assert.False(bEditabileInVisione)
            Assert.Equal("08:00|Notte", sRiaperto)
            Assert.Equal("08:00", sAnnullato)
            ' There is still one row, changed in place, and the log records an update ('U') for
            ' that row.
            Assert.Equal("08:00", cartella.Esegui(DB, "SELECT F1_Entrata1 FROM D_FiltraggioOrario WHERE ID = ?", iID))
            Assert.Equal(3L, cartella.Esegui(DB, "SELECT F2_ApplicaTurno FROM D_FiltraggioOrario"))
            Assert.Equal(1L, cartella.Esegui(DB, "SELECT COUNT(*) FROM D_FiltraggioOrario"))
            Assert.Equal("U", cartella.Esegui(DBLOG, "SELECT Operazione FROM Log WHERE Tabella = 'D_FiltraggioOrario' AND Riga = ?", iID))
            Assert.Empty(gf.Messaggi)
        End Using
    End Sub

    <Fact>
    Public Sub SchemaSenzaFiltri_ChiusuraConRegistra_InserisceIlFiltro()
        Using cartella As New CartellaDiProva
            Dim gf As New GestoreFinestre
            ' Yes answers the save prompt raised when the edited form is closed without
            ' registering.
            gf.Risposte.Enqueue(DialogResult.Yes)
            ' No filter row exists yet for schedule 7, so closing and saving adds one; the insert
            ' shows in the table and as 'I' in the log.
            ConFiltri(gf, Sub(frm) frm.editF1_Entrata1.Text = "07:30")
            Assert.Equal({"Scheda non registrata. Registro i dati modificati?"}, gf.Messaggi.ToArray)
            Assert.Equal("07:30", cartella.Esegui(DB, "SELECT F1_Entrata1 FROM D_FiltraggioOrario WHERE IDSchemaLavoro = 7 AND IDDipendente = 3"))
            Assert.Equal("I", cartella.Esegui(DBLOG, "SELECT Operazione FROM Log WHERE Tabella = 'D_FiltraggioOrario'"))
        End Using
    End Sub

    <Fact>
    Public Sub SenzaDirittoReadWrite_ModificaRifiutata()
        Using cartella As New CartellaDiProva
            CreaFiltro(cartella)
            Dim gf As New GestoreFinestre
            Dim bRegistraAbilitato As Boolean
            ' The user has only the ReadOnly role, so Modifica is refused with the rights message
            ' and registering stays disabled.
            gf.Utente = New GenericPrincipal(New GenericIdentity("ospite"), {"ReadOnly"})
            ConFiltri(gf, Sub(frm)
                          GestoreFinestre.Clicca(frm.tbBtnModifica)
                          bRegistraAbilitato = frm.tbBtnRegistra.Enabled
                      End Sub)
            Assert.Equal({"Non hai i diritti necessari per effettuare questa operazione."}, gf.Messaggi.ToArray)
            Assert.False(bRegistraAbilitato)
        End Using
    End Sub
End Class
