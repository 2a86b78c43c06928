Imports System.Collections.Generic
Imports System.IO
Imports System.Linq
Imports System.Text

''' <summary>
''' The historical import of FrmImportStorico from the old DOS program's dBase files (read
''' through the Microsoft.Data.Odbc stand-in) and from DBDea.mdb, with its tax-code step.
''' </summary>
Public Class ImportStoricoTests

    ''' <summary>
    ''' Writes a dBase III file. Fields: "Nome:TL" (type C, N, D or L and length; D and L take their own
    ''' length; a bare name is C 5). Rows: name/value pairs; the fields a row leaves out stay blank.
    ''' </summary>
    Private Shared Sub ScriviDbf(ByVal sFile As String, ByVal sCampi As String, ByVal ParamArray righe()() As Object)
        ' Each field spec becomes (name, type, length). "Badge:N6" splits into Badge, N6, C5 and
        ' gives ('Badge', 'N', 6). A bare "CodServ" becomes "CodServ:C5" and gives ('CodServ',
        ' 'C', 5). "DataAssunz:D" gives length 8, and any L field gives length 1.
        Dim campi As New List(Of Tuple(Of String, Char, Integer))
        For Each s In sCampi.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
            ' Appending ":C5" supplies the default for a bare name. When an explicit type is
            ' given, the extra part is ignored because only p(0) and p(1) are read.
            Dim p = (s & ":C5").Split(":"c)
            Dim t = p(1)(0)
            campi.Add(Tuple.Create(p(0), t, If(t = "D"c, 8, If(t = "L"c, 1, CInt(p(1).Substring(1))))))
        Next
        Using w As New BinaryWriter(File.Create(sFile))
            ' After the version byte and three more header bytes comes the record count, written
            ' by BinaryWriter as a little-endian 32-bit integer.
            w.Write(CByte(3)) : w.Write(New Byte() {124, 1, 1}) : w.Write(righe.Length)
            ' The header length is 32 fixed bytes, plus 32 per field descriptor, plus the 0x0D
            ' terminator; with 3 fields that is 33 + 96 = 129. The record length adds 1 for the
            ' deletion flag, so C30 plus N6 gives 37. The 20 zero bytes complete the 32-byte fixed
            ' header.
            w.Write(CShort(33 + 32 * campi.Count)) : w.Write(CShort(1 + campi.Sum(Function(c) c.Item3))) : w.Write(New Byte(19) {})
            For Each c In campi
                ' Each descriptor is 32 bytes: an 11-byte zero-filled name, the type letter, 4
                ' zero bytes, the length, and 15 zero bytes, so the decimal count is always 0. A
                ' name longer than 11 ASCII characters makes CopyTo throw.
                Dim nome(10) As Byte
                Encoding.ASCII.GetBytes(c.Item1).CopyTo(nome, 0)
                w.Write(nome) : w.Write(CByte(AscW(c.Item2))) : w.Write(New Byte(3) {}) : w.Write(CByte(c.Item3)) : w.Write(New Byte(14) {})
            Next
            ' 0x0D ends the field descriptors.
            w.Write(CByte(&HD))
            For Each r In righe
                ' A space as the first byte of a record marks it as not deleted.
                w.Write(CByte(AscW(" "c)))
                For Each c In campi
                    ' A row is a flat name/value array, and a field's value is the element after
                    ' its name. A field the row does not name gets Nothing.
                    Dim i = Array.IndexOf(r, c.Item1)
                    Dim v = If(i >= 0, r(i + 1), Nothing)
                    Dim s As String
                    Select Case c.Item2
                        ' Missing values become blanks for D, N and C fields and "?" for L fields.
                        ' Dates are written as yyyyMMdd, and numbers are right-aligned, so 42 in
                        ' an N6 field becomes four spaces followed by 42.
                        Case "D"c : s = If(v Is Nothing, "", CDate(v).ToString("yyyyMMdd"))
                        Case "L"c : s = If(v Is Nothing, "?", If(CBool(v), "T", "F"))
                        Case "N"c : s = If(v Is Nothing, "", CStr(v)).PadLeft(c.Item3)
                        Case Else : s = If(v Is Nothing, "", CStr(v))
                    End Select
                    ' Every value is padded and cut to the field length, so longer text is
                    ' truncated and each record keeps exactly its declared length.
                    w.Write(Encoding.ASCII.GetBytes(s.PadRight(c.Item3).Substring(0, c.Item3)))
                Next
            Next
            ' 0x1A marks the end of the file.
            w.Write(CByte(&H1A))
        End Using
    End Sub

    Private Shared Function Valore(ByVal cartella As CartellaDiProva, ByVal sSql As String, ByVal ParamArray v() As Object) As String
        ' Returns the query's value as text. Convert.ToString turns Nothing or DBNull into an
        ' empty string, which is why several checks compare against "".
        Return Convert.ToString(cartella.Esegui(DB, sSql, v))
    End Function

    ''' <summary>Opens the form as the main window does and clicks the buttons in order.</summary>
    Private Shared Function Clicca(ByVal prepara As Action(Of FrmImportStorico), ByVal ParamArray pulsanti() As Func(Of FrmImportStorico, Button)) As List(Of String)
        ' A new GestoreFinestre per call means Messaggi holds only this call's message boxes, each
        ' answered OK, in the order they appeared.
        Dim gf As New GestoreFinestre
        CartellaDiProva.CaricaComuni()
        gf.ConFinestra(Function() New FrmImportStorico,
                       Sub(frm)
                           ' prepara runs after the form is shown and before any click, so values
                           ' set there, such as the period, are in place for every button.
                           If prepara IsNot Nothing Then prepara(frm)
                           For Each p In pulsanti
                               ' The buttons are clicked in the given order on the same form, so
                               ' each import can find what the earlier ones stored.
                               GestoreFinestre.Clicca(p(frm))
                           Next
                       End Sub)
        Return gf.Messaggi
    End Function

    <Fact>
    Public Sub ArchiviDos_ImportatiNellOrdineDelModulo_SiTrovanoNelDatabase()
        Using cartella As New CartellaDiProva
            ' The archives go in a Personal folder for the staff-side tables and a Program folder
            ' for the swipe files, both under Dos in the test root.
            Dim sPersonal = Path.Combine(cartella.Radice, "Dos", "Personal"), sProgram = Path.Combine(cartella.Radice, "Dos", "Program")
            Directory.CreateDirectory(sPersonal)
            Directory.CreateDirectory(sProgram)
            ' A print layout and an export layout exist beforehand so the print and export imports
            ' have something to link staff to.
            cartella.Esegui(DB, "INSERT INTO LTStampa (Descrizione) VALUES ('Cartellino standard')")
            cartella.Esegui(DB, "INSERT INTO LTExport (Descrizione) VALUES ('Personale Strutturato - UNI')")

            ' Services must be imported first, since every staff row refers to service CARD.
            ScriviDbf(Path.Combine(sPersonal, "SERVIZI.DBF"), "CodServ DescrServ:C40", {"CodServ", "CARD", "DescrServ", "Cardiologia"})
            ' Staff, schedules and counters read the same two tables.
            Dim sPersonale = "Nominativo:C30 Qualifica:C12 QualOsped:C10 Settore:C3 Ente:C3 NumPos:C8 Badge:N6 CodServ DataAssunz:D DataPServ:D DataFServ:D " &
                "CodFiscale:C16 Domicilio:C30 CAP Citta:C20 Telefono:C15 Email:C30 Usl Password:C10 Livello " &
                "TipoCalcol:C3 OrarioLavO:N2 OrarioLavM:N2 Strautoriz:N3 PausaPranz Categoria RX IndMec:C1 RG:C1 Gettoni B CCo1b CCo1c CCo2 CCo4 CCoT5 CCoTA CCoTP " &
                "RP_Lun:C1 RP_Mar:C1 RP_Mer:C1 RP_Gio:C1 RP_Ven:C1 Art44Co3 Art44Co4 Art44Co5 Art44Co6 Art44Co6c Art44Co7 Art44Co8 Art44Co11 Art44Co12a Art44Co12b " &
                "COAP:N3 COFattiAP:N3 COIstituz:N3 COAC:N3 COFattiAC:N3 FSIstituz:N3 FSAC:N3 FSFatteAC:N3 OreSotto:N4"
            ' Each of the three prefixes adds nine time-range fields, 27 in all; twelve RecOre
            ' fields follow them.
            For Each p In {"M_", "P_", "N_"}
                For Each s In {"ERange1", "ERange2", "EStandar", "URange1", "URange2", "UStandar", "TRange1", "TRange2", "TLimita"}
                    sPersonale &= " " & p & s
                Next
            Next
            For i = 1 To 12
                sPersonale &= " RecOre" & i
            Next
            ScriviDbf(Path.Combine(sPersonal, "MEDICO.DBF"), sPersonale, {"Nominativo", "ROSSI MARIO", "Qualifica", "P.A.", "NumPos", "1234", "Badge", 42,
                      "CodServ", "CARD", "DataAssunz", #3/1/2001#, "OrarioLavO", 6, "OrarioLavM", 0, "M_ERange1", "07:30", "COAP", 5, "OreSotto", 12, "RecOre1", "02:30"})
            ' A one-word name is all surname, in every import that reads it.
            ScriviDbf(Path.Combine(sPersonal, "PARAME.DBF"), sPersonale, {"Nominativo", "BIANCHI ANNA", "NumPos", "5678", "CodServ", "CARD", "Ente", "REG",
                      "Settore", "ATT", "OrarioLavO", 6, "OrarioLavM", 0, "COAC", 10},
                      {"Nominativo", "VERDI", "NumPos", "9012", "CodServ", "CARD", "Ente", "REG", "Settore", "ATT", "OrarioLavO", 6, "OrarioLavM", 0})
            ' There are two swipes on 4 March 2024. Matricola 1234 matches the NumPos of the first
            ' staff row, while 9999 matches no one and must be skipped.
            ScriviDbf(Path.Combine(sProgram, "TIMB0001.DBF"), "Matricola:C8 Ann:N4 Mes:N2 Gio:N2 Ore:C2 Minuti:C2 Entra_Esce:C1",
                      {"Matricola", "1234", "Ann", 2024, "Mes", 3, "Gio", 4, "Ore", "08", "Minuti", "30", "Entra_Esce", "1"},
                      {"Matricola", "9999", "Ann", 2024, "Mes", 3, "Gio", 4, "Ore", "09", "Minuti", "00", "Entra_Esce", "1"})
            Dim sCartellini = "Nominativo:C30 Data:D NTurno:N1 Mansione Codice Codice1 PermOre:N2 PermMin:N2 OreLavoro:N2 MinLavoro:N2 OreTolteFM " &
                "StrFer:N2 StrFerMin:N2 StrFoN:N2 StrFoNMin:N2 StrFeN:N2 StrFeNMin:N2 StrFNF:N2 StrFNFMin:N2 StrFN:N2 StrFNMin:N2 InsManuale:L"
            ' There are two daily records for the same person. The one in March 2024 falls inside
            ' the period set below and is imported; the one on 1 February falls outside it and is
            ' not.
            ScriviDbf(Path.Combine(sPersonal, "LMEDICO.DBF"), sCartellini,
                      {"Nominativo", "ROSSI MARIO", "Data", #3/4/2024#, "NTurno", 1, "Mansione", "2TGSN", "PermOre", 1, "PermMin", 30, "OreLavoro", 7, "MinLavoro", 5, "InsManuale", False},
                      {"Nominativo", "ROSSI MARIO", "Data", #2/1/2024#, "NTurno", 1, "OreLavoro", 6, "MinLavoro", 0, "InsManuale", False})
            ScriviDbf(Path.Combine(sPersonal, "LPARAME.DBF"), sCartellini,
                      {"Nominativo", "BIANCHI ANNA", "Data", #3/5/2024#, "StrFer", 1, "StrFerMin", 30, "InsManuale", True})
            Dim sStraordinari = "Nominativo:C30 Mese:C6"
            ' Every monthly overtime field is N3, so values up to 999 fit.
            For Each s In "PesoQual OreFatte GiorniFatt OreLavorat GiorniLavo StrAutoriz StrFer StrGFer StrRFer StrFoN StrFeN StrGFoN StrGFeN StrRFoN StrRFeN StrFnF StrFn StrGFnF StrGFn StrRFnF StrRFn Art52Co1 Art52Co2a Art52Co2b G_Lavorati B Turnetti CCo1b CCo1c CCoTA CCo2 CCoTP CCoT5 RP100 RP75 RP50 CCo4 Gettoni NottiFatte NumRep".Split(" "c)
                sStraordinari &= " " & s & ":N3"
            Next
            ScriviDbf(Path.Combine(sPersonal, "DATLMED.DBF"), sStraordinari, {"Nominativo", "ROSSI MARIO", "Mese", "202403", "OreFatte", 120, "NottiFatte", 2})
            ScriviDbf(Path.Combine(sPersonal, "DATLPAR.DBF"), sStraordinari, {"Nominativo", "BIANCHI ANNA", "Mese", "202403", "Turnetti", 3})

            Dim messaggi = Clicca(Sub(f)
                                      ' The default program folder is checked before anything
                                      ' runs. The period is then set to March 2024, which limits
                                      ' the dated records imported.
                                      Assert.Equal("../Dos/Program", f.editDirProgram.Text)
                                      f.dtpPeriodoDal.Value = #3/1/2024#
                                      f.dtpPeriodoAl.Value = #3/31/2024#
                                  End Sub,
                                  Function(f) f.btnImport_Servizi, Function(f) f.btnImport_DatiAnagrafici, Function(f) f.btnImport_SchemiLavoro,
                                  Function(f) f.btnImport_Contatori, Function(f) f.btnImport_Stampe, Function(f) f.btnImport_Export,
                                  Function(f) f.btnImport_Timbrature, Function(f) f.btnImport_Cartellini, Function(f) f.btnImport_Straordinari)

            ' Nine buttons give nine messages, each of them a success.
            Assert.All(messaggi, Sub(m) Assert.EndsWith("terminato con successo.", m))
            Assert.Equal(9, messaggi.Count)
            Dim idServizio = Valore(cartella, "SELECT ID FROM LTServizio WHERE Codice = 'CARD' AND Descrizione = 'Cardiologia'")
            Dim idRossi = Valore(cartella, "SELECT IDDipendente FROM D_Anagrafica WHERE Cognome = 'Rossi' AND Nome = 'Mario' AND Titolo = 'Prof.'")
            Dim idBianchi = Valore(cartella, "SELECT IDDipendente FROM D_Anagrafica WHERE Cognome = 'Bianchi' AND Nome = 'Anna' AND Sesso = 'F'")
            Assert.NotEqual("", idServizio)
            ' Position 1234 is stored zero-padded to 10 digits. A blank Ente gives IDEnte 1, and
            ' the hire date is stored at midnight.
            Assert.Equal("0000001234|" & idServizio & "|1|2001-03-01 00:00:00", Valore(cartella, "SELECT NumPosizione || '|' || IDServizio || '|' || IDEnte || '|' || DataAssunzione FROM D_Amministrazione WHERE IDDipendente = ?", idRossi))
            ' Ente REG gives IDEnte 2.
            Assert.Equal("2", Valore(cartella, "SELECT IDEnte FROM D_Amministrazione WHERE IDDipendente = ?", idBianchi))
            Assert.Equal("10", Valore(cartella, "SELECT IDConteggio FROM D_SchemaLavoro WHERE IDDipendente = ?", idRossi))
            Assert.Equal("07:30", Valore(cartella, "SELECT F1_Entrata1 FROM D_FiltraggioOrario WHERE IDDipendente = ?", idRossi))
            ' OreSotto 12 becomes 0012.00, and RecOre1 02:30 is stored as the starting recovery.
            Assert.Equal("5|0012.00|02:30", Valore(cartella, "SELECT COAP_Inizio || '|' || OreDaDare_Inizio || '|' || Recupero_Inizio FROM R_Contatori WHERE IDDipendente = ?", idRossi))
            ' A blank OreSotto counts as none.
            Assert.Equal("10|0000.00", Valore(cartella, "SELECT COAC_Inizio || '|' || OreDaDare_Inizio FROM R_Contatori WHERE IDDipendente = ?", idBianchi))
            ' All three imported staff are linked to the single print layout.
            Assert.Equal("3", Valore(cartella, "SELECT COUNT(*) FROM D_Stampa WHERE IDStampa = (SELECT ID FROM LTStampa WHERE Descrizione = 'Cartellino standard')"))
            ' The export link belongs to the employee from MEDICO.DBF.
            Assert.Equal(idRossi, Valore(cartella, "SELECT IDDipendente FROM D_Export WHERE IDExport = (SELECT ID FROM LTExport WHERE Descrizione = 'Personale Strutturato - UNI')"))
            ' Only the 1234 swipe arrives, as one row. Entra_Esce "1" is stored as Verso E, and
            ' the hours and minutes fields join into 08:30.
            Assert.Equal("1|2024-03-04 00:00:00|08:30|E", Valore(cartella, "SELECT COUNT(*) || '|' || MAX(Data) || '|' || MAX(Orario) || '|' || MAX(Verso) FROM D_Timbratura WHERE IDDipendente = ?", idRossi))
            ' Mansione 2TGSN is a Saturday night shift (5).
            Assert.Equal("1|07:05|Ver.DOS|08:00|09:30|5", Valore(cartella, "SELECT COUNT(*) || '|' || MAX(TotOreServizio) || '|' || MAX([Note]) || '|' || MAX(Permesso_Dalle) || '|' || MAX(Permesso_Alle) || '|' || MAX(IDMansione1) FROM D_Cartellino WHERE IDDipendente = ?", idRossi))
            ' StrFer 1 with StrFerMin 30 becomes 01:30.
            Assert.Equal("01:30", Valore(cartella, "SELECT StrFer_R FROM D_Cartellino WHERE IDDipendente = ?", idBianchi))
            ' The month string 202403 splits into year 2024 and month 3, and OreFatte 120 lands in
            ' OreLavorate.
            Assert.Equal("2024|3|120", Valore(cartella, "SELECT Anno || '|' || Mese || '|' || OreLavorate FROM D_Straordinario WHERE IDDipendente = ?", idRossi))
            Assert.Equal("3", Valore(cartella, "SELECT Turnetti FROM D_Straordinario WHERE IDDipendente = ?", idBianchi))
            ' The two monthly records, one from each table, give two RMP rows.
            Assert.Equal("2", Valore(cartella, "SELECT COUNT(*) FROM D_StraordinarioRMP"))
            ' The one-word name gets an empty Nome and still exactly one schedule row and one
            ' counters row.
            Assert.Equal("1|1", Valore(cartella, "SELECT (SELECT COUNT(*) FROM D_SchemaLavoro s WHERE s.IDDipendente = n.IDDipendente) || '|' || (SELECT COUNT(*) FROM R_Contatori r WHERE r.IDDipendente = n.IDDipendente) FROM D_Anagrafica n WHERE Cognome = 'Verdi' AND Nome = ''"))
        End Using
    End Sub

    <Fact>
    Public Sub Dea_ImportaPersonale_PoiCodiciFiscali_PoiUserNameWeb()
        Using cartella As New CartellaDiProva
            cartella.Esegui(DB, "INSERT INTO LTServizio (IDStruttura, Codice, Descrizione) VALUES (1, 'U01', 'Cardiologia')")
            cartella.Esegui(DB, "INSERT INTO LTQualifica (Codice, Descrizione) VALUES ('ASS', 'Infermiere')")
            ' The three DEA rows are: one complete with a tax code, one with no tax code and no
            ' note, and one with service code U99 and note PART TIME.
            cartella.Esegui("Server/DBDea.mdb", "INSERT INTO Dea (Cognome, Nome, IL, Area, Matricola, Codice_UOC, Ente, Qualifica, [Note], Codice_Fiscale) VALUES " &
                            "('VERDI', 'LUCIA', '1970-05-02 00:00:00', 'Socio sanitaria', '77', 'U01', 'Azienda', 'Infermiere', '3 TURNI', 'VRDLCU70E42H501X'), " &
                            "('NERI', 'PAOLO', '1965-01-10 00:00:00', 'Socio sanitaria', '78', 'U01', 'Universita', 'Infermiere', NULL, NULL), " &
                            "('ZANCHI', 'MARIO', '1966-03-04 00:00:00', 'Socio sanitaria', '79', 'U99', 'Azienda', 'Infermiere', 'PART TIME', NULL)")

            ' Three clicks give only two messages, because the staff import itself shows no
            ' message box when it succeeds.
            Dim messaggi = Clicca(Nothing, Function(f) f.btnImportDEA, Function(f) f.btnImportDEA_CF, Function(f) f.btnAttivaUserNameWeb)

            Assert.Equal({"Import Codici Fiscali DEA terminato con successo.", "Operazione completata con successo."}, messaggi)
            Dim idVerdi = Valore(cartella, "SELECT IDDipendente FROM D_Anagrafica WHERE Cognome = 'Verdi' AND Nome = 'Lucia' AND Sesso = 'F'")
            ' Matricola 77 is padded to ten digits. Ente Azienda gives IDEnte 2, and note 3 TURNI
            ' gives IDConteggio 9.
            Assert.Equal("0000000077|2|9", Valore(cartella, "SELECT a.NumPosizione || '|' || a.IDEnte || '|' || s.IDConteggio FROM D_Amministrazione a, D_SchemaLavoro s WHERE a.IDDipendente = s.IDDipendente AND a.IDDipendente = ?", idVerdi))
            ' The tax-code step copies Codice_Fiscale, and the web step then uses that code as the
            ' web user name.
            Assert.Equal("VRDLCU70E42H501X|VRDLCU70E42H501X", Valore(cartella, "SELECT n.CodiceFiscale || '|' || a.UserNameWeb FROM D_Anagrafica n, D_Amministrazione a WHERE n.IDDipendente = a.IDDipendente AND n.IDDipendente = ?", idVerdi))
            ' A NULL tax code leaves CodiceFiscale NULL or empty.
            Assert.Equal("", Valore(cartella, "SELECT CodiceFiscale FROM D_Anagrafica WHERE Cognome = 'Neri'"))
            ' A Note outside the list and a service code without a service: no schedule type, no service.
            Assert.Equal("0|", Valore(cartella, "SELECT s.IDConteggio || '|' || IFNULL(a.IDServizio, '') FROM D_Amministrazione a, D_SchemaLavoro s, D_Anagrafica n " &
                                                 "WHERE a.IDDipendente = s.IDDipendente AND a.IDDipendente = n.IDDipendente AND n.Cognome = 'Zanchi'"))
        End Using
    End Sub

    <Fact>
    Public Sub Dea_RigaSenzaMatricola_NienteImportato_ArchivioMancanteAvvisatoAOgniClic()
        Using cartella As New CartellaDiProva
            cartella.Esegui("Server/DBDea.mdb", "INSERT INTO Dea (Cognome, Nome, Area, Matricola, Codice_UOC, Ente, Qualifica) VALUES " &
                            "('BIANCHI', 'ADA', 'Amministrativa', '76', 'U01', 'Azienda', 'Collaboratore'), ('ROSSI', 'MARIO', 'Amministrativa', NULL, 'U01', 'Azienda', 'Collaboratore')")

            ' One message and no staff rows at all: a single row without Matricola stops the whole
            ' import, not only that row.
            Dim messaggi = Clicca(Nothing, Function(f) f.btnImportDEA)
            Assert.Equal(1, messaggi.Count)
            Assert.Equal("0", Valore(cartella, "SELECT COUNT(*) FROM D_Anagrafica"))

            ' With the archive deleted, each click shows the same message naming DBDea.mdb, so the
            ' first warning does not block the second.
            File.Delete(Path.Combine(cartella.Radice, "Server", "DBDea.mdb"))
            messaggi = Clicca(Nothing, Function(f) f.btnImportDEA, Function(f) f.btnImportDEA)
            Assert.Equal(2, messaggi.Count)
            Assert.Contains("DBDea.mdb", messaggi(0))
            Assert.Equal(messaggi(0), messaggi(1))
        End Using
    End Sub

    <Fact>
    Public Sub ArchiviDos_CartellaMancante_IlModuloMostraIlMessaggioENonImporta()
        Using cartella As New CartellaDiProva
            ' No Dos folder exists in this test, so both buttons report an invalid path.
            Dim messaggi = Clicca(Nothing, Function(f) f.btnImport_Servizi, Function(f) f.btnImport_Timbrature)

            Assert.Equal(2, messaggi.Count)
            Assert.All(messaggi, Sub(m) Assert.Contains("non è un percorso valido", m))
            ' Each message names the folder its own import reads: Personal for services, Program
            ' for swipes.
            Assert.Contains("Personal", messaggi(0))
            Assert.Contains("Program", messaggi(1))
            ' Nothing is written when the folder is missing.
            Assert.Equal("0", Valore(cartella, "SELECT COUNT(*) FROM LTServizio"))
        End Using
    End Sub

    <Fact>
    Public Sub Sistemazioni_AccountWebNuoviContatoriSpecializzandiETimbratureRipuntate()
        Using cartella As New CartellaDiProva
            ' 1: an active specialist (IDProfessione 3); 2: not in service, another profession.
            cartella.Esegui(DB, "INSERT INTO D_Amministrazione (IDDipendente, NumPosizione, IDStatoLavorativo, IDProfessione) VALUES (1, '123', 1, 3), (2, '456', 2, 1)")
            ' Both counters rows start with a 2024 validity range and COAC_Ist 0.
            cartella.Esegui(DB, "INSERT INTO R_Contatori (IDDipendente, Valido_Dal, Valido_Al, COAC_Ist) VALUES (1, '2024-01-01 00:00:00', '2024-12-31 00:00:00', 0), (2, '2024-01-01 00:00:00', '2024-12-31 00:00:00', 0)")
            ' Employee 1 has two print links and employee 2 has one. The checks below expect only
            ' one link left for each.
            cartella.Esegui(DB, "INSERT INTO D_Stampa (IDDipendente, IDStampa) VALUES (1, 1), (1, 2), (2, 2)")
            cartella.Esegui(DB, "INSERT INTO D_Export (IDDipendente, IDExport) VALUES (1, 1), (2, 1)")
            ' A swipe under ID 61 and a daily record under ID 231, which the last step re-points
            ' to other employees.
            cartella.Esegui(DB, "INSERT INTO D_Timbratura (IDDipendente, Data, Orario, Verso) VALUES (61, '2024-03-04 00:00:00', '08:00', 'E')")
            cartella.Esegui(DB, "INSERT INTO D_Cartellino (IDDipendente, Data) VALUES (231, '2024-03-04 00:00:00')")

            ' The period November 2024 to October 2025 is the range the new counters take.
            Dim messaggi = Clicca(Sub(f)
                                      f.dtpPeriodoDal.Value = #11/1/2024#
                                      f.dtpPeriodoAl.Value = #10/31/2025#
                                  End Sub,
                                  Function(f) f.btnAttivaAccountWeb, Function(f) f.btnAttivaNewCont, Function(f) f.btnImpostaSpecilizzandi, Function(f) f.btnCompletaTimbrature)

            Assert.Equal(Enumerable.Repeat("Operazione completata con successo.", 4), messaggi)
            ' Only the active employee gets a web account. The user name is the position number
            ' padded to 10 digits, and the password is 9 characters long.
            Assert.Equal("0000000123|9", Valore(cartella, "SELECT UserNameWeb || '|' || length(PasswordWeb) FROM D_Amministrazione WHERE IDDipendente = 1"))
            Assert.Equal("", Valore(cartella, "SELECT UserNameWeb FROM D_Amministrazione WHERE IDDipendente = 2"))
            ' Both counters rows get the same three values, whatever the employee's status or
            ' profession.
            Assert.Equal("8|208:00|20:00,8|208:00|20:00", Valore(cartella, "SELECT group_concat(PR_CorsoAgg_Ist || '|' || PR_AggProf_Ist || '|' || PR_NascPersoHH_Ist) FROM R_Contatori"))
            ' Employee 1's counters move to the chosen period with COAC_Ist 30. Employee 2's row
            ' keeps its 2024 range and 0.
            Assert.Equal("1 2024-11-01 2025-10-31 30,2 2024-01-01 2024-12-31 0", Valore(cartella, "SELECT group_concat(IDDipendente || ' ' || substr(Valido_Dal, 1, 10) || ' ' || substr(Valido_Al, 1, 10) || ' ' || COAC_Ist) FROM (SELECT * FROM R_Contatori ORDER BY IDDipendente)"))
            ' Employee 1 keeps only print layout 1, and employee 2 keeps only layout 2.
            Assert.Equal("1 1,2 2", Valore(cartella, "SELECT group_concat(IDDipendente || ' ' || IDStampa) FROM (SELECT * FROM D_Stampa ORDER BY IDDipendente)"))
            ' Employee 1's export link is removed, while employee 2's stays.
            Assert.Equal("2", Valore(cartella, "SELECT group_concat(IDDipendente) FROM D_Export"))
            ' The swipe of 61 now belongs to 338, and the daily record of 231 now belongs to 312.
            Assert.Equal("338|312", Valore(cartella, "SELECT (SELECT IDDipendente FROM D_Timbratura) || '|' || (SELECT IDDipendente FROM D_Cartellino)"))
        End Using
    End Sub
End Class
