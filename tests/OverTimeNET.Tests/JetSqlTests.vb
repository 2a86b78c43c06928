Imports System.IO

''' <summary>
''' The Jet SQL that the program's own code sends, run over the database replacement: each test goes
''' through a piece of the program whose SQL rests on the rules it names.
''' </summary>
Public Class JetSqlTests

    ''' <summary>String concatenation with +, True literals on Yes/No columns, a join, a second database.</summary>
    <Fact>
    Public Sub DataTableComuni_ConcatenaIlTesto_EFiltraIValoriVeri()
        Using cartella As New CartellaDiProva
            cartella.Esegui(DB, "INSERT INTO LTServizio (Codice, Descrizione) VALUES ('B2', 'Zeta'), ('A1', 'Cardiologia')")
            cartella.Esegui(DB, "INSERT INTO LTQualifica (Codice, Descrizione, IDEnte1) VALUES ('Q1', 'Infermiere', -1), ('Q2', 'Medico', 0)")
            cartella.Esegui(DB, "INSERT INTO D_Anagrafica (IDDipendente, Cognome, Nome) VALUES (7, 'ROSSI', 'MARIO'), (8, 'BIANCHI', 'ADA')")
            cartella.Esegui(DB, "INSERT INTO D_Amministrazione (IDDipendente, Apicale) VALUES (7, -1), (8, 0)")
            cartella.Esegui("Server/DBWebMovMed_I.mdb", "INSERT INTO LTCausale (Codice, Descrizione, TotOre) VALUES ('MAL', 'Malattia', '06:00')")

            Dim dt As New DataTableComuni(CartellaDiProva.Connessione(sConnectionStringDBServer), CartellaDiProva.Connessione(sConnectionStringDBWebMovMed_I))

            Assert.Equal({"A1 - Cardiologia", "B2 - Zeta"}, Descrizioni(dt.dtLTServizio))
            Assert.Equal({"Q1 - Infermiere"}, Descrizioni(dt.dtLTQualificaUNI))
            Assert.Equal({"ROSSI MARIO"}, Descrizioni(dt.dtLTApicale))
            Assert.Equal(7, dt.dtLTApicale.Rows(0)("ID"))
            Assert.Equal({"MAL - Malattia"}, Descrizioni(dt.dtLTCausaleWebMovMed))
        End Using
    End Sub

    ''' <summary>#MM/dd/yyyy# date literals next to a ? parameter, and Count(*) read as a number.</summary>
    <Fact>
    Public Sub UtentiConnessi_ContaLeSessioniApertedOggiDegliAltriTerminali()
        Using cartella As New CartellaDiProva
            Dim sOggi = Today.ToString("yyyy-MM-dd 00:00:00")
            Dim sIeri = Today.AddDays(-1).ToString("yyyy-MM-dd 00:00:00")
            Dim sSql = "INSERT INTO Log (Data, Terminale, Valori) VALUES (?, ?, ?)"
            For Each riga In {({sOggi, "PC02", "LogIN"}), ({sOggi, "PC03", "LogIN"}), ({sOggi, "PC02", "LogOUT"}),
                              ({sIeri, "PC04", "LogIN"}), ({sOggi, sIDTerminale, "LogIN"})}
                cartella.Esegui(DBLOG, sSql, riga)
            Next

            Assert.Equal(1, UtentiConnessi(CartellaDiProva.Connessione(sConnectionStringDBServerLog)))
        End Using
    End Sub

    ''' <summary>The table list of the schema, as Jet gives it: user tables only, names as written.</summary>
    <Fact>
    Public Sub DataBaseTableExist_TrovaSoloLeTabelleDellUtente()
        Using cartella As New CartellaDiProva
            Dim dc = CartellaDiProva.Connessione(sConnectionStringDBServer)
            Assert.True(DataBase_TableExist(dc, "LTServizio"))
            Assert.False(DataBase_TableExist(dc, "SavedQueries"))
            Assert.False(DataBase_TableExist(dc, "ltservizio"))
        End Using
    End Sub

    ''' <summary>A missing .mdb is an error, as for Jet, and no file is made in its place.</summary>
    <Fact>
    Public Sub DatabaseMancante_MostraLErrore_ENonCreaIlFile()
        Using cartella As New CartellaDiProva
            File.Delete(Path.Combine(cartella.Radice, DBLOG))
            Dim gf As New GestoreFinestre
            gf.Esegui(Sub() UtentiConnessi(CartellaDiProva.Connessione(sConnectionStringDBServerLog)))
            Assert.Contains("DBOverTimeLog.mdb", gf.Messaggi(0))
            Assert.False(File.Exists(Path.Combine(cartella.Radice, DBLOG)))
        End Using
    End Sub

    Private Function Descrizioni(ByVal dt As DataTable) As String()
        Return (From r As DataRow In dt.Rows Select CStr(r("Descrizione"))).ToArray
    End Function
End Class
