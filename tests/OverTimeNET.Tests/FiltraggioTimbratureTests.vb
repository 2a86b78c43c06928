Imports System.Reflection
Imports System.Security.Principal
Imports System.Threading

''' <summary>J15: the punch filters of a work schedule (FrmDipFiltraggioTimbrature), opened as FrmDipSchemaLavoro opens it.</summary>
Public Class FiltraggioTimbratureTests
    Private Const DB As String = "Server/DBOverTime.mdb"

    ''' <summary>A schedule (ID 7 of employee 3) with one filter row: band 1 filled, bands 2-4 empty.</summary>
    Private Function CreaFiltro(ByVal cartella As CartellaDiProva) As Integer
        Dim sColonne As String = "IDDipendente, IDSchemaLavoro"
        Dim sValori As String = "3, 7"
        For Each sF In {"F1", "F2", "F3", "F4"}
            For Each sC In {"Entrata1", "Entrata2", "EntrataFiltrata", "EntrataAuto", "Uscita1", "Uscita2", "UscitaFiltrata", "UscitaAuto", "Totale1", "Totale2", "TotaleFiltrato"}
                sColonne &= ", " & sF & "_" & sC
                sValori &= If(sF = "F1", ", '07:45'", ", '  :  '")
            Next
            sColonne &= ", " & sF & "_ApplicaTurno, " & sF & "_ApplicaMansione"
            sValori &= If(sF = "F1", ", 1, 2", ", 0, 0")
        Next
        cartella.Esegui(DB, "INSERT INTO D_FiltraggioOrario (" & sColonne & ") VALUES (" & sValori & ")")
        Return CInt(cartella.Esegui(DB, "SELECT ID FROM D_FiltraggioOrario"))
    End Function

    Private Shared Sub Prepara()
        Thread.CurrentPrincipal = New GenericPrincipal(New GenericIdentity("mario"), {"ReadWrite"})
        dtComuni = New DataTableComuni(CartellaDiProva.Connessione(sConnectionStringDBServer), CartellaDiProva.Connessione(sConnectionStringDBWebMovMed_I))
    End Sub

    Private Shared Function Apri() As FrmDipFiltraggioTimbrature
        Dim frm As New FrmDipFiltraggioTimbrature
        frm.iIDDipendente = 3
        frm.iIDSchemaLavoro = 7
        frm.iIDConteggio = 2
        frm.sModalitaForm = "Visione"
        frm.sDatiDipendente = "ROSSI MARIO"
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>Clicks a toolbar button as the user does: the toolbar raises ButtonClick.</summary>
    Private Shared Sub Premi(ByVal frm As FrmDipFiltraggioTimbrature, ByVal btn As ToolBarButton)
        Assert.True(btn.Enabled, btn.ToolTipText & " non abilitato")
        GetType(ToolBar).GetMethod("OnButtonClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm.tbForm, New Object() {New ToolBarButtonClickEventArgs(btn)})
    End Sub

    <Fact>
    Public Sub Filtri_MostratiModificatiRegistratiRiaperti_AnnullaLiRipristina()
        Using cartella As New CartellaDiProva
            Dim iID = CreaFiltro(cartella)
            Dim gf As New GestoreFinestre
            Dim sVisto, sRiaperto, sAnnullato, sTurno, sConteggio, sPosizione As String
            Dim bEditabileInVisione As Boolean
            gf.Esegui(Sub()
                          Prepara()
                          Dim frm = Apri()
                          sVisto = frm.editF1_Entrata1.Text
                          sTurno = frm.cbFiltroF1_ApplicaTurno.Text
                          sConteggio = frm.cbConteggio.Text
                          sPosizione = frm.lblNavLocation.Text
                          bEditabileInVisione = frm.editF1_Entrata1.Enabled
                          Premi(frm, frm.tbBtnModifica)
                          frm.editF1_Entrata1.Text = "08:00"
                          frm.cbFiltroF2_ApplicaTurno.SelectedValue = 3
                          Premi(frm, frm.tbBtnRegistra)
                          frm.Close()
                          frm = Apri()
                          sRiaperto = frm.editF1_Entrata1.Text & "|" & frm.cbFiltroF2_ApplicaTurno.Text
                          ' Undo, from the Scheda menu: the edit is dropped and the saved values come back.
                          frm.mnuSchedaModifica.PerformClick()
                          frm.editF1_Entrata1.Text = "09:30"
                          frm.mnuSchedaAnnulla.PerformClick()
                          sAnnullato = frm.editF1_Entrata1.Text
                          frm.Close()
                      End Sub)
            Assert.Equal("07:45", sVisto)
            Assert.Equal("Mattina", sTurno)
            Assert.Equal("Personale su 1 turno con riposo fisso Sab./Dom./Fest.", sConteggio)
            Assert.Equal("1 di  1", sPosizione)
            Assert.False(bEditabileInVisione)
            Assert.Equal("08:00|Notte", sRiaperto)
            Assert.Equal("08:00", sAnnullato)
            Assert.Equal("08:00", cartella.Esegui(DB, "SELECT F1_Entrata1 FROM D_FiltraggioOrario WHERE ID = ?", iID))
            Assert.Equal(3L, cartella.Esegui(DB, "SELECT F2_ApplicaTurno FROM D_FiltraggioOrario"))
            Assert.Equal(1L, cartella.Esegui(DB, "SELECT COUNT(*) FROM D_FiltraggioOrario"))
            Assert.Equal("U", cartella.Esegui("Server/DBOverTimeLog.mdb", "SELECT Operazione FROM Log WHERE Tabella = 'D_FiltraggioOrario' AND Riga = ?", iID))
            Assert.Empty(gf.Messaggi)
        End Using
    End Sub

    <Fact>
    Public Sub SchemaSenzaFiltri_ChiusuraConRegistra_InserisceIlFiltro()
        Using cartella As New CartellaDiProva
            Dim gf As New GestoreFinestre
            gf.Risposte.Enqueue(DialogResult.Yes)
            gf.Esegui(Sub()
                          Prepara()
                          Dim frm = Apri()
                          frm.editF1_Entrata1.Text = "07:30"
                          frm.Close()
                      End Sub)
            Assert.Equal({"Scheda non registrata. Registro i dati modificati?"}, gf.Messaggi.ToArray)
            Assert.Equal("07:30", cartella.Esegui(DB, "SELECT F1_Entrata1 FROM D_FiltraggioOrario WHERE IDSchemaLavoro = 7 AND IDDipendente = 3"))
            Assert.Equal("I", cartella.Esegui("Server/DBOverTimeLog.mdb", "SELECT Operazione FROM Log WHERE Tabella = 'D_FiltraggioOrario'"))
        End Using
    End Sub

    <Fact>
    Public Sub SenzaDirittoReadWrite_ModificaRifiutata()
        Using cartella As New CartellaDiProva
            CreaFiltro(cartella)
            Dim gf As New GestoreFinestre
            Dim bRegistraAbilitato As Boolean
            gf.Esegui(Sub()
                          Prepara()
                          Thread.CurrentPrincipal = New GenericPrincipal(New GenericIdentity("ospite"), {"ReadOnly"})
                          Dim frm = Apri()
                          Premi(frm, frm.tbBtnModifica)
                          bRegistraAbilitato = frm.tbBtnRegistra.Enabled
                          frm.Close()
                      End Sub)
            Assert.Equal({"Non hai i diritti necessari per effettuare questa operazione."}, gf.Messaggi.ToArray)
            Assert.False(bRegistraAbilitato)
        End Using
    End Sub
End Class
