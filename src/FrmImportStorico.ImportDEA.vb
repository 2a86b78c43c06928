' Copies every employee row of the DEA table in a separate Access file into the OverTime database
' when the import button is clicked. Source rows are read in surname and first-name order. Each
' one produces four linked rows: the personal record, the administrative record, the work schedule
' and the yearly counters. The last three are keyed by the autonumber the first insert generates.
' Lookup and insert commands are built once with positional parameters and reused, with only their
' values overwritten for each employee. All writes share one transaction on dcDBOverTime,
' committed after the last row, while the source file is read over its own connection built from
' the shared path and password settings.
Imports System.Data.OleDb

Partial Public Class FrmImportStorico
    Inherits System.Windows.Forms.Form

     ''' <summary>
     ''' Runs the whole import synchronously on the UI thread. dcDBOverTime is opened before the
     ''' Try, so it must be closed on entry, because OleDbConnection.Open throws if the connection
     ''' is already open. That exception, or any failure to open it, leaves the handler without
     ''' reaching the message box. Everything after it runs inside the Try, whose Finally closes
     ''' both connections on success and on failure, so the button can be pressed again afterwards.
     ''' </summary>
     Private Sub btnImportDEA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportDEA.Click
        Dim sInsertDipendente As String
        Dim sInsertAmministrazione As String
        Dim sInsertContatore As String
        Dim sInsertSchemaLavoro As String
        ' The four insert commands stay bound to dcDBOverTime and oTrans for the whole loop, and
        ' their Parameters collections serve as per-employee buffers. Every value is assigned
        ' again on each pass, so a column added here must also be set in the loop, or it would
        ' carry the previous employee's value.
        Dim cmdInsertDipendente As OleDbCommand
        Dim cmdInsertAmministrazione As OleDbCommand
        Dim cmdInsertContatore As OleDbCommand
        Dim cmdInsertSchemaLavoro As OleDbCommand
        ' rdrDea reads the source forward-only over cnDea. Because it sits on a different
        ' connection from the inserts, it can stay open while they run on dcDBOverTime.
        Dim rdrDea As OleDbDataReader
        Dim cmdDea As OleDbCommand
        ' Counts employees whose four inserts have all succeeded. It also numbers the badges,
        ' since the badge for each row is built from its value before the increment.
        Dim iNum As Integer

        Dim sCodServizio As String
        ' Built once and executed once per employee, with only its single parameter value
        ' changing.
        Dim cmdGetIDServizio As OleDbCommand

        Dim sCodQualifica As String
        Dim cmdGetIDQualifica As OleDbCommand

        Dim sScheda As String
        ' Holds the autonumber of the personal row just inserted and is the link written into the
        ' other three inserts. It is replaced on every pass.
        Dim iIDDipendente As Integer
        ' Holds 1 for the medical area and 2 for any other. It feeds IDProfessione and picks the
        ' contract type of the schedule.
        Dim strProfessione As Byte
        ' Every write of the import runs in this one transaction, so a failure leaves nothing
        ' behind and the import can be run again.
        Dim oTrans As OleDbTransaction

        ' Must be open before BeginTransaction is called on it below. It is closed only in the
        ' Finally.
        dcDBOverTime.Open()

        ' Apertura DEA..........................................................
        Dim cnDea As New OleDbConnection()
        ' The DEA file name DBDea.mdb is fixed and appended to the shared drive and path pieces. A
        ' missing file or wrong password surfaces when cnDea.Open throws inside the Try, and is
        ' shown as a message.
        cnDea.ConnectionString = sDBProvider & sDriveServer & sPathServer & "\DBDea.mdb; " & sDBPassword
        '......................................................................

        ' ************************************************************************************************************************************
        ' ************************************************************************************************************************************
        Try
            ' The source is opened before the transaction starts. If this fails, oTrans is still
            ' Nothing and the Catch skips the rollback.
            cnDea.Open()
            ' Every command on dcDBOverTime below is created with this transaction. OleDb refuses
            ' to execute a command that lacks the pending local transaction on its connection, so
            ' a new command built without oTrans would throw when run.
            oTrans = dcDBOverTime.BeginTransaction()

            ' Query Servizi
            sCodServizio = "SELECT ID FROM LTServizio WHERE Codice = ?"
            ' Finds the service ID for a code. Its one positional parameter is filled from the DEA
            ' field Codice_UOC for each row.
            cmdGetIDServizio = New OleDbCommand(sCodServizio, dcDBOverTime, oTrans)
            ' OleDb binds ? markers by position. The parameter name and source column serve only
            ' for lookup, and the value goes to the marker matching its place in the collection.
            cmdGetIDServizio.Parameters.Add(New OleDbParameter("Codice", OleDbType.VarWChar, 0, "Codice"))

            ' Query Qualifiche
            sCodQualifica = "SELECT ID FROM LTQualifica WHERE Codice = ? AND Descrizione = ?"
            ' Matches both a short area code, chosen from Area in the loop, and the description
            ' taken from the DEA Qualifica field.
            cmdGetIDQualifica = New OleDbCommand(sCodQualifica, dcDBOverTime, oTrans)
            ' Parameters(0) is the code and Parameters(1) the description. The loop sets them by
            ' index, so this order must match the two markers in the WHERE clause.
            cmdGetIDQualifica.Parameters.Add(New OleDbParameter("Codice", OleDbType.VarWChar, 0, "Codice"))
            cmdGetIDQualifica.Parameters.Add(New OleDbParameter("Descrizione", OleDbType.VarWChar, 0, "Descrizione"))

            ' DIPENDENTI
            sInsertDipendente = "INSERT INTO D_Anagrafica(ASL, CAP, Citta, Cittadinanza, CodiceFiscale, CodMedicoBase, Cognome, ComuneNascita, DataNascita, Email, IDRegione, IDStatoCivile, IDTitoloStudio, Indirizzo, MedicoBase, Nome, Provincia, ProvinciaNascita, Sesso, Telefono1, Telefono2, Telefono3, TesseraRegionale, Titolo) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            ' Personal record insert. Its 24 parameters are added below in the same order as the
            ' column list. A new column must go into both lists at the same position, since a
            ' shift would send every later value to the wrong column.
            cmdInsertDipendente = New OleDbCommand(sInsertDipendente, dcDBOverTime, oTrans)
            cmdInsertDipendente.Parameters.Add(New OleDbParameter("ASL", OleDbType.VarWChar, 10, "ASL"))
            cmdInsertDipendente.Parameters.Add(New OleDbParameter("CAP", OleDbType.VarWChar, 5, "CAP"))
            cmdInsertDipendente.Parameters.Add(New OleDbParameter("Citta", OleDbType.VarWChar, 30, "Citta"))
            cmdInsertDipendente.Parameters.Add(New OleDbParameter("Cittadinanza", OleDbType.VarWChar, 30, "Cittadinanza"))
            cmdInsertDipendente.Parameters.Add(New OleDbParameter("CodiceFiscale", OleDbType.VarWChar, 16, "CodiceFiscale"))
            cmdInsertDipendente.Parameters.Add(New OleDbParameter("CodMedicoBase", OleDbType.VarWChar, 10, "CodMedicoBase"))
            cmdInsertDipendente.Parameters.Add(New OleDbParameter("Cognome", OleDbType.VarWChar, 30, "Cognome"))
            cmdInsertDipendente.Parameters.Add(New OleDbParameter("ComuneNascita", OleDbType.VarWChar, 30, "ComuneNascita"))
            ' Filled directly from the DEA field IL, so a null there is passed on as a null date.
            cmdInsertDipendente.Parameters.Add(New OleDbParameter("DataNascita", OleDbType.DBDate, 0, "DataNascita"))
            cmdInsertDipendente.Parameters.Add(New OleDbParameter("Email", OleDbType.VarWChar, 50, "Email"))
            ' The region, marital status and study title IDs are fixed constants in the loop
            ' rather than read from the source.
            cmdInsertDipendente.Parameters.Add(New OleDbParameter("IDRegione", OleDbType.UnsignedTinyInt, 0, "IDRegione"))
            cmdInsertDipendente.Parameters.Add(New OleDbParameter("IDStatoCivile", OleDbType.UnsignedTinyInt, 0, "IDStatoCivile"))
            cmdInsertDipendente.Parameters.Add(New OleDbParameter("IDTitoloStudio", OleDbType.UnsignedTinyInt, 0, "IDTitoloStudio"))
            cmdInsertDipendente.Parameters.Add(New OleDbParameter("Indirizzo", OleDbType.VarWChar, 50, "Indirizzo"))
            cmdInsertDipendente.Parameters.Add(New OleDbParameter("MedicoBase", OleDbType.VarWChar, 30, "MedicoBase"))
            cmdInsertDipendente.Parameters.Add(New OleDbParameter("Nome", OleDbType.VarWChar, 30, "Nome"))
            cmdInsertDipendente.Parameters.Add(New OleDbParameter("Provincia", OleDbType.VarWChar, 2, "Provincia"))
            cmdInsertDipendente.Parameters.Add(New OleDbParameter("ProvinciaNascita", OleDbType.VarWChar, 2, "ProvinciaNascita"))
            cmdInsertDipendente.Parameters.Add(New OleDbParameter("Sesso", OleDbType.VarWChar, 1, "Sesso"))
            cmdInsertDipendente.Parameters.Add(New OleDbParameter("Telefono1", OleDbType.VarWChar, 15, "Telefono1"))
            cmdInsertDipendente.Parameters.Add(New OleDbParameter("Telefono2", OleDbType.VarWChar, 15, "Telefono2"))
            cmdInsertDipendente.Parameters.Add(New OleDbParameter("Telefono3", OleDbType.VarWChar, 15, "Telefono3"))
            cmdInsertDipendente.Parameters.Add(New OleDbParameter("TesseraRegionale", OleDbType.VarWChar, 20, "TesseraRegionale"))
            ' Titolo has room for 8 characters. The longest value the loop writes, Dott.ssa, is
            ' exactly 8.
            cmdInsertDipendente.Parameters.Add(New OleDbParameter("Titolo", OleDbType.VarWChar, 8, "Titolo"))

            'AMMINISTRAZIONE
            sInsertAmministrazione = "INSERT INTO D_Amministrazione(Apicale, BadgeTastiAbilitati, Coordinatore, DataAssunzione, DataFineServizio, DataNascitaFiglio1, DataNascitaFiglio2, DataNascitaFiglio3, DataPresaServizio, IDApicale, IDCoordinatore, IDDipendente, IDEnte, IDFineServizio, IDGestione, IDLivello, IDPesoQualifica, IDProfessione, IDQualifica1, IDQualifica2, IDServizio, IDStatoLavorativo, IDStruttura, [Note], NumBadge, NumPosizione, PasswordWeb, UserNameWeb) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            ' Administrative record insert, with 28 parameters in column order. The brackets
            ' around Note belong only to the SQL text, and the parameter itself is named Note.
            cmdInsertAmministrazione = New OleDbCommand(sInsertAmministrazione, dcDBOverTime, oTrans)
            cmdInsertAmministrazione.Parameters.Add(New OleDbParameter("Apicale", OleDbType.Boolean, 2, "Apicale"))
            ' Nine characters, matching the nine A characters the loop writes for every employee.
            cmdInsertAmministrazione.Parameters.Add(New OleDbParameter("BadgeTastiAbilitati", OleDbType.VarWChar, 9, "BadgeTastiAbilitati"))
            cmdInsertAmministrazione.Parameters.Add(New OleDbParameter("Coordinatore", OleDbType.Boolean, 2, "Coordinatore"))
            cmdInsertAmministrazione.Parameters.Add(New OleDbParameter("DataAssunzione", OleDbType.DBDate, 0, "DataAssunzione"))
            cmdInsertAmministrazione.Parameters.Add(New OleDbParameter("DataFineServizio", OleDbType.DBDate, 0, "DataFineServizio"))
            cmdInsertAmministrazione.Parameters.Add(New OleDbParameter("DataNascitaFiglio1", OleDbType.DBDate, 0, "DataNascitaFiglio1"))
            cmdInsertAmministrazione.Parameters.Add(New OleDbParameter("DataNascitaFiglio2", OleDbType.DBDate, 0, "DataNascitaFiglio2"))
            cmdInsertAmministrazione.Parameters.Add(New OleDbParameter("DataNascitaFiglio3", OleDbType.DBDate, 0, "DataNascitaFiglio3"))
            cmdInsertAmministrazione.Parameters.Add(New OleDbParameter("DataPresaServizio", OleDbType.DBDate, 0, "DataPresaServizio"))
            cmdInsertAmministrazione.Parameters.Add(New OleDbParameter("IDApicale", OleDbType.Integer, 0, "IDApicale"))
            cmdInsertAmministrazione.Parameters.Add(New OleDbParameter("IDCoordinatore", OleDbType.Integer, 0, "IDCoordinatore"))
            cmdInsertAmministrazione.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))
            cmdInsertAmministrazione.Parameters.Add(New OleDbParameter("IDEnte", OleDbType.UnsignedTinyInt, 0, "IDEnte"))
            cmdInsertAmministrazione.Parameters.Add(New OleDbParameter("IDFineServizio", OleDbType.UnsignedTinyInt, 0, "IDFineServizio"))
            cmdInsertAmministrazione.Parameters.Add(New OleDbParameter("IDGestione", OleDbType.UnsignedTinyInt, 0, "IDGestione"))
            ' Unlike the other ID columns, IDLivello is text, and the loop writes it as an empty
            ' string.
            cmdInsertAmministrazione.Parameters.Add(New OleDbParameter("IDLivello", OleDbType.VarWChar, 10, "IDLivello"))
            cmdInsertAmministrazione.Parameters.Add(New OleDbParameter("IDPesoQualifica", OleDbType.UnsignedTinyInt, 0, "IDPesoQualifica"))
            cmdInsertAmministrazione.Parameters.Add(New OleDbParameter("IDProfessione", OleDbType.UnsignedTinyInt, 0, "IDProfessione"))
            cmdInsertAmministrazione.Parameters.Add(New OleDbParameter("IDQualifica1", OleDbType.Integer, 0, "IDQualifica1"))
            cmdInsertAmministrazione.Parameters.Add(New OleDbParameter("IDQualifica2", OleDbType.Integer, 0, "IDQualifica2"))
            cmdInsertAmministrazione.Parameters.Add(New OleDbParameter("IDServizio", OleDbType.Integer, 0, "IDServizio"))
            cmdInsertAmministrazione.Parameters.Add(New OleDbParameter("IDStatoLavorativo", OleDbType.UnsignedTinyInt, 0, "IDStatoLavorativo"))
            cmdInsertAmministrazione.Parameters.Add(New OleDbParameter("IDStruttura", OleDbType.Integer, 0, "IDStruttura"))
            cmdInsertAmministrazione.Parameters.Add(New OleDbParameter("Note", OleDbType.VarWChar, 100, "Note"))
            ' NumBadge and NumPosizione are both 10 characters, the width the loop zero-pads them
            ' to.
            cmdInsertAmministrazione.Parameters.Add(New OleDbParameter("NumBadge", OleDbType.VarWChar, 10, "NumBadge"))
            cmdInsertAmministrazione.Parameters.Add(New OleDbParameter("NumPosizione", OleDbType.VarWChar, 10, "NumPosizione"))
            cmdInsertAmministrazione.Parameters.Add(New OleDbParameter("PasswordWeb", OleDbType.VarWChar, 10, "PasswordWeb"))
            cmdInsertAmministrazione.Parameters.Add(New OleDbParameter("UserNameWeb", OleDbType.VarWChar, 16, "UserNameWeb"))

            'SCHEMA LAVORO
            sInsertSchemaLavoro = "INSERT INTO D_SchemaLavoro(Categoria, F1_ApplicaGiorno, F1_ApplicaTurno, F1_Entrata, F1_OreDovute, F1_Uscita, F2_ApplicaGiorno, F2_ApplicaTurno, F2_Entrata, F2_OreDovute, F2_Uscita, F3_ApplicaGiorno, F3_ApplicaTurno, F3_Entrata, F3_OreDovute, F3_Uscita, F4_ApplicaGiorno, F4_ApplicaTurno, F4_Entrata, F4_OreDovute, F4_Uscita, Guardia_EntrataDF, Guardia_EntrataLS, Guardia_UscitaDF, Guardia_UscitaLS, IDConteggio, IDContratto, IDDipendente, Ind_Altre, Ind_Art44, Ind_SalAcc, OpzioneNS, PartTime, PP_Minima, PP_TogliDopo, PP_Totale, REMP_ApplicaGiorno, Reperibilita_EntrataDF, Reperibilita_EntrataLV, Reperibilita_EntrataS, Reperibilita_UscitaDF, Reperibilita_UscitaLV, Reperibilita_UscitaS, RX, StrInRecAutoM, StrInRecCompNegG, StrInRecCompNegM, StrMaxGiornaliero, StrMaxMensile_G, StrMaxMensile_I, StrMaxMensile_R, StrMaxRecuperabile_G, StrMaxRecuperabile_I, StrMaxRecuperabile_R, StrMinGiornaliero, StrMMaxRecAuto, StrMMinRecAuto, StrOffSetRecupero_G, StrOffSetRecupero_I, StrOffSetRecupero_R, Valido_Al, Valido_Dal) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            ' Work schedule insert, with 62 columns, each matched by one parameter added below in
            ' the same order. Four slots F1 to F4 each take entry, exit, hours due, shift and day
            ' pattern values.
            cmdInsertSchemaLavoro = New OleDbCommand(sInsertSchemaLavoro, dcDBOverTime, oTrans)
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("Categoria", OleDbType.VarWChar, 5, "Categoria"))
            ' Each ApplicaGiorno field holds 7 characters, the length of the day patterns written
            ' in the loop.
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("F1_ApplicaGiorno", OleDbType.VarWChar, 7, "F1_ApplicaGiorno"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("F1_ApplicaTurno", OleDbType.UnsignedTinyInt, 0, "F1_ApplicaTurno"))
            ' Entry, exit and hours due are 5-character strings rather than time values. The loop
            ' copies them unchanged from the array returned by DetDatiSchemaLavoro.
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("F1_Entrata", OleDbType.VarWChar, 5, "F1_Entrata"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("F1_OreDovute", OleDbType.VarWChar, 5, "F1_OreDovute"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("F1_Uscita", OleDbType.VarWChar, 5, "F1_Uscita"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("F2_ApplicaGiorno", OleDbType.VarWChar, 7, "F2_ApplicaGiorno"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("F2_ApplicaTurno", OleDbType.UnsignedTinyInt, 0, "F2_ApplicaTurno"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("F2_Entrata", OleDbType.VarWChar, 5, "F2_Entrata"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("F2_OreDovute", OleDbType.VarWChar, 5, "F2_OreDovute"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("F2_Uscita", OleDbType.VarWChar, 5, "F2_Uscita"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("F3_ApplicaGiorno", OleDbType.VarWChar, 7, "F3_ApplicaGiorno"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("F3_ApplicaTurno", OleDbType.UnsignedTinyInt, 0, "F3_ApplicaTurno"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("F3_Entrata", OleDbType.VarWChar, 5, "F3_Entrata"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("F3_OreDovute", OleDbType.VarWChar, 5, "F3_OreDovute"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("F3_Uscita", OleDbType.VarWChar, 5, "F3_Uscita"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("F4_ApplicaGiorno", OleDbType.VarWChar, 7, "F4_ApplicaGiorno"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("F4_ApplicaTurno", OleDbType.UnsignedTinyInt, 0, "F4_ApplicaTurno"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("F4_Entrata", OleDbType.VarWChar, 5, "F4_Entrata"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("F4_OreDovute", OleDbType.VarWChar, 5, "F4_OreDovute"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("F4_Uscita", OleDbType.VarWChar, 5, "F4_Uscita"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("Guardia_EntrataDF", OleDbType.VarWChar, 5, "Guardia_EntrataDF"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("Guardia_EntrataLS", OleDbType.VarWChar, 5, "Guardia_EntrataLS"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("Guardia_UscitaDF", OleDbType.VarWChar, 5, "Guardia_UscitaDF"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("Guardia_UscitaLS", OleDbType.VarWChar, 5, "Guardia_UscitaLS"))
            ' IDConteggio is an Integer because it receives iConteggio directly. IDContratto is a
            ' tiny integer filled from the Contratto values.
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("IDConteggio", OleDbType.Integer, 0, "IDConteggio"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("IDContratto", OleDbType.UnsignedTinyInt, 0, "IDContratto"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("Ind_Altre", OleDbType.VarWChar, 6, "Ind_Altre"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("Ind_Art44", OleDbType.VarWChar, 10, "Ind_Art44"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("Ind_SalAcc", OleDbType.VarWChar, 9, "Ind_SalAcc"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("OpzioneNS", OleDbType.UnsignedTinyInt, 0, "OpzioneNS"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("PartTime", OleDbType.UnsignedTinyInt, 0, "PartTime"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("PP_Minima", OleDbType.VarWChar, 5, "PP_Minima"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("PP_TogliDopo", OleDbType.VarWChar, 5, "PP_TogliDopo"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("PP_Totale", OleDbType.VarWChar, 5, "PP_Totale"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("REMP_ApplicaGiorno", OleDbType.VarWChar, 7, "REMP_ApplicaGiorno"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("Reperibilita_EntrataDF", OleDbType.VarWChar, 5, "Reperibilita_EntrataDF"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("Reperibilita_EntrataLV", OleDbType.VarWChar, 5, "Reperibilita_EntrataLV"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("Reperibilita_EntrataS", OleDbType.VarWChar, 5, "Reperibilita_EntrataS"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("Reperibilita_UscitaDF", OleDbType.VarWChar, 5, "Reperibilita_UscitaDF"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("Reperibilita_UscitaLV", OleDbType.VarWChar, 5, "Reperibilita_UscitaLV"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("Reperibilita_UscitaS", OleDbType.VarWChar, 5, "Reperibilita_UscitaS"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("RX", OleDbType.VarWChar, 5, "RX"))
            ' These Boolean flags are filled from fixed positions of the schedule array, except
            ' StrMMinRecAuto and StrMMaxRecAuto, which also come from the array.
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("StrInRecAutoM", OleDbType.Boolean, 2, "StrInRecAutoM"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("StrInRecCompNegG", OleDbType.Boolean, 2, "StrInRecCompNegG"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("StrInRecCompNegM", OleDbType.Boolean, 2, "StrInRecCompNegM"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("StrMaxGiornaliero", OleDbType.VarWChar, 5, "StrMaxGiornaliero"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("StrMaxMensile_G", OleDbType.UnsignedTinyInt, 0, "StrMaxMensile_G"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("StrMaxMensile_I", OleDbType.UnsignedTinyInt, 0, "StrMaxMensile_I"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("StrMaxMensile_R", OleDbType.UnsignedTinyInt, 0, "StrMaxMensile_R"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("StrMaxRecuperabile_G", OleDbType.UnsignedTinyInt, 0, "StrMaxRecuperabile_G"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("StrMaxRecuperabile_I", OleDbType.UnsignedTinyInt, 0, "StrMaxRecuperabile_I"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("StrMaxRecuperabile_R", OleDbType.UnsignedTinyInt, 0, "StrMaxRecuperabile_R"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("StrMinGiornaliero", OleDbType.VarWChar, 5, "StrMinGiornaliero"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("StrMMaxRecAuto", OleDbType.Boolean, 2, "StrMMaxRecAuto"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("StrMMinRecAuto", OleDbType.Boolean, 2, "StrMMinRecAuto"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("StrOffSetRecupero_G", OleDbType.UnsignedTinyInt, 0, "StrOffSetRecupero_G"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("StrOffSetRecupero_I", OleDbType.UnsignedTinyInt, 0, "StrOffSetRecupero_I"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("StrOffSetRecupero_R", OleDbType.UnsignedTinyInt, 0, "StrOffSetRecupero_R"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("Valido_Al", OleDbType.DBDate, 0, "Valido_Al"))
            cmdInsertSchemaLavoro.Parameters.Add(New OleDbParameter("Valido_Dal", OleDbType.DBDate, 0, "Valido_Dal"))

            'CONTATORI
            sInsertContatore = "INSERT INTO R_Contatori(CM_Presi, CM_Sto, COA_Inizio, COA_Ist, COA_Presi, COA_Sto, COAC_Inizio, COAC_Ist, COAC_Presi, COAC_ResiduoPAS, COAC_Sto, COAP_Inizio, COAP_Presi, COAP_Sto, CORX_Inizio, CORX_Ist, CORX_Presi, CORX_Sto, CP_Presi, CP_Sto, FSAC_Inizio, FSAC_Ist, FSAC_Presi, FSAC_Sto, IDDipendente, Infortunio_Presi, Infortunio_Sto, Malattia_Presi, Malattia_Sto, OreDaDare_Inizio, OreDaDare_Maturato, PBrevi_Ist, PBrevi_Presi, PBrevi_Sto, PR_ConcEsame_Ist, PR_ConcEsame_Presi, PR_ConcEsame_Sto, PR_H150_Ist, PR_H150_Presi, PR_H150_Sto, PR_InfermitaConiuge_Ist, PR_InfermitaConiuge_Presi, PR_InfermitaConiuge_Sto, PR_L104_Ist, PR_L104_Presi, PR_L104_Sto, PR_Lutto_Presi, PR_Lutto_Sto, PR_MalBambino03_Presi, PR_MalBambino03_Sto, PR_MalBambino48_Ist, PR_MalBambino48_Presi, PR_MalBambino48_Sto, PR_Matrimonio_Presi, PR_Matrimonio_Sto, PR_NascPerso_Ist, PR_NascPerso_Presi, PR_NascPerso_Sto, PR_Sindacale_Presi, PR_Sindacale_Sto, PR_Vari_Presi, PR_Vari_Sto, Recupero_Inizio, Recupero_Maturato, Recupero_Preso, Recupero_PresoCNG, Recupero_PresoCNM, Straordinario_PresoCNA, Valido_Al, Valido_Dal) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            ' Yearly counters insert, with 70 columns. Day counts are small or tiny integers,
            ' while hour amounts are fixed-width text.
            cmdInsertContatore = New OleDbCommand(sInsertContatore, dcDBOverTime, oTrans)
            cmdInsertContatore.Parameters.Add(New OleDbParameter("CM_Presi", OleDbType.SmallInt, 0, "CM_Presi"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("CM_Sto", OleDbType.SmallInt, 0, "CM_Sto"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("COA_Inizio", OleDbType.UnsignedTinyInt, 0, "COA_Inizio"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("COA_Ist", OleDbType.UnsignedTinyInt, 0, "COA_Ist"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("COA_Presi", OleDbType.UnsignedTinyInt, 0, "COA_Presi"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("COA_Sto", OleDbType.UnsignedTinyInt, 0, "COA_Sto"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("COAC_Inizio", OleDbType.UnsignedTinyInt, 0, "COAC_Inizio"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("COAC_Ist", OleDbType.UnsignedTinyInt, 0, "COAC_Ist"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("COAC_Presi", OleDbType.UnsignedTinyInt, 0, "COAC_Presi"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("COAC_ResiduoPAS", OleDbType.Boolean, 2, "COAC_ResiduoPAS"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("COAC_Sto", OleDbType.UnsignedTinyInt, 0, "COAC_Sto"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("COAP_Inizio", OleDbType.UnsignedTinyInt, 0, "COAP_Inizio"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("COAP_Presi", OleDbType.UnsignedTinyInt, 0, "COAP_Presi"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("COAP_Sto", OleDbType.UnsignedTinyInt, 0, "COAP_Sto"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("CORX_Inizio", OleDbType.UnsignedTinyInt, 0, "CORX_Inizio"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("CORX_Ist", OleDbType.UnsignedTinyInt, 0, "CORX_Ist"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("CORX_Presi", OleDbType.UnsignedTinyInt, 0, "CORX_Presi"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("CORX_Sto", OleDbType.UnsignedTinyInt, 0, "CORX_Sto"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("CP_Presi", OleDbType.SmallInt, 0, "CP_Presi"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("CP_Sto", OleDbType.SmallInt, 0, "CP_Sto"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("FSAC_Inizio", OleDbType.UnsignedTinyInt, 0, "FSAC_Inizio"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("FSAC_Ist", OleDbType.UnsignedTinyInt, 0, "FSAC_Ist"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("FSAC_Presi", OleDbType.UnsignedTinyInt, 0, "FSAC_Presi"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("FSAC_Sto", OleDbType.UnsignedTinyInt, 0, "FSAC_Sto"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("Infortunio_Presi", OleDbType.SmallInt, 0, "Infortunio_Presi"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("Infortunio_Sto", OleDbType.SmallInt, 0, "Infortunio_Sto"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("Malattia_Presi", OleDbType.SmallInt, 0, "Malattia_Presi"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("Malattia_Sto", OleDbType.SmallInt, 0, "Malattia_Sto"))
            ' The 7-character text counters fit the form 0000.00 written in the loop. The
            ' 6-character ones fit 000.00 and 150.00, and the 5-character PBrevi columns fit 36.00
            ' and 00.00.
            cmdInsertContatore.Parameters.Add(New OleDbParameter("OreDaDare_Inizio", OleDbType.VarWChar, 7, "OreDaDare_Inizio"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("OreDaDare_Maturato", OleDbType.VarWChar, 7, "OreDaDare_Maturato"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PBrevi_Ist", OleDbType.VarWChar, 5, "PBrevi_Ist"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PBrevi_Presi", OleDbType.VarWChar, 5, "PBrevi_Presi"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PBrevi_Sto", OleDbType.VarWChar, 5, "PBrevi_Sto"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PR_ConcEsame_Ist", OleDbType.UnsignedTinyInt, 0, "PR_ConcEsame_Ist"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PR_ConcEsame_Presi", OleDbType.UnsignedTinyInt, 0, "PR_ConcEsame_Presi"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PR_ConcEsame_Sto", OleDbType.UnsignedTinyInt, 0, "PR_ConcEsame_Sto"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PR_H150_Ist", OleDbType.VarWChar, 6, "PR_H150_Ist"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PR_H150_Presi", OleDbType.VarWChar, 6, "PR_H150_Presi"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PR_H150_Sto", OleDbType.VarWChar, 6, "PR_H150_Sto"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PR_InfermitaConiuge_Ist", OleDbType.UnsignedTinyInt, 0, "PR_InfermitaConiuge_Ist"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PR_InfermitaConiuge_Presi", OleDbType.UnsignedTinyInt, 0, "PR_InfermitaConiuge_Presi"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PR_InfermitaConiuge_Sto", OleDbType.UnsignedTinyInt, 0, "PR_InfermitaConiuge_Sto"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PR_L104_Ist", OleDbType.VarWChar, 6, "PR_L104_Ist"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PR_L104_Presi", OleDbType.VarWChar, 6, "PR_L104_Presi"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PR_L104_Sto", OleDbType.VarWChar, 6, "PR_L104_Sto"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PR_Lutto_Presi", OleDbType.UnsignedTinyInt, 0, "PR_Lutto_Presi"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PR_Lutto_Sto", OleDbType.UnsignedTinyInt, 0, "PR_Lutto_Sto"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PR_MalBambino03_Presi", OleDbType.SmallInt, 0, "PR_MalBambino03_Presi"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PR_MalBambino03_Sto", OleDbType.SmallInt, 0, "PR_MalBambino03_Sto"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PR_MalBambino48_Ist", OleDbType.UnsignedTinyInt, 0, "PR_MalBambino48_Ist"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PR_MalBambino48_Presi", OleDbType.UnsignedTinyInt, 0, "PR_MalBambino48_Presi"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PR_MalBambino48_Sto", OleDbType.UnsignedTinyInt, 0, "PR_MalBambino48_Sto"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PR_Matrimonio_Presi", OleDbType.UnsignedTinyInt, 0, "PR_Matrimonio_Presi"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PR_Matrimonio_Sto", OleDbType.UnsignedTinyInt, 0, "PR_Matrimonio_Sto"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PR_NascPerso_Ist", OleDbType.UnsignedTinyInt, 0, "PR_NascPerso_Ist"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PR_NascPerso_Presi", OleDbType.UnsignedTinyInt, 0, "PR_NascPerso_Presi"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PR_NascPerso_Sto", OleDbType.UnsignedTinyInt, 0, "PR_NascPerso_Sto"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PR_Sindacale_Presi", OleDbType.VarWChar, 6, "PR_Sindacale_Presi"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PR_Sindacale_Sto", OleDbType.VarWChar, 6, "PR_Sindacale_Sto"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PR_Vari_Presi", OleDbType.VarWChar, 6, "PR_Vari_Presi"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("PR_Vari_Sto", OleDbType.VarWChar, 6, "PR_Vari_Sto"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("Recupero_Inizio", OleDbType.VarWChar, 7, "Recupero_Inizio"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("Recupero_Maturato", OleDbType.VarWChar, 7, "Recupero_Maturato"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("Recupero_Preso", OleDbType.VarWChar, 7, "Recupero_Preso"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("Recupero_PresoCNG", OleDbType.VarWChar, 7, "Recupero_PresoCNG"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("Recupero_PresoCNM", OleDbType.VarWChar, 7, "Recupero_PresoCNM"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("Straordinario_PresoCNA", OleDbType.VarWChar, 7, "Straordinario_PresoCNA"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("Valido_Al", OleDbType.DBDate, 0, "Valido_Al"))
            cmdInsertContatore.Parameters.Add(New OleDbParameter("Valido_Dal", OleDbType.DBDate, 0, "Valido_Dal"))

            ' Query Dea
            sScheda = "SELECT * FROM Dea ORDER BY Cognome,Nome"
            ' Fetches every DEA column. The loop reads Nome, Cognome, IL, Area, Ente, Matricola,
            ' Codice_UOC, Qualifica and Note by name, and the reader's indexer throws if any of
            ' them is missing.
            cmdDea = New OleDbCommand(sScheda, cnDea)
            ' The ORDER BY fixes the processing order, which in turn fixes the badge numbers. The
            ' first employee by surname, then first name, gets badge 1.
            rdrDea = cmdDea.ExecuteReader()

            Dim sSesso As String
            ' Recreated on every pass. It must run on dcDBOverTime within oTrans right after the
            ' personal insert, because @@IDENTITY returns the last autonumber generated on that
            ' connection.
            Dim cmdGetNewID As OleDbCommand
            ' Reset to 0 for every employee. The If chain below assigns it only for the listed
            ' Note values, so a non-medical row with any other Note keeps 0.
            Dim iConteggio As Integer
            ' Receives the array from DetDatiSchemaLavoro. Its items are read purely by index, so
            ' the indices used below must agree with the layout that function returns.
            Dim aDatiSchemaLavoro() As Object

            ' The loop ends when Read returns False. An empty DEA table commits an empty
            ' transaction and leaves the label unchanged.
            iNum = 0
            ' For each row, the inserts run in a fixed order: personal row, ID read,
            ' administrative row, schedule, counters.
            Do While rdrDea.Read() = True
                ' Gender comes from the last letter of the first name. A name ending in A, such as
                ' ROSA, gives F, and any other ending, or an empty name, gives M. CStr throws on a
                ' null Nome, which ends the whole import through the Catch.
                sSesso = IIf(Strings.Right(CStr(rdrDea("Nome")), 1) = "A", "F", "M")

                ' The title depends on gender and on whether Area equals the medical label
                ' exactly. A woman in that area gets Dott.ssa and a man Dott., while anyone else
                ' gets Sig.ra or Sig.
                If sSesso = "F" Then
                    cmdInsertDipendente.Parameters("Titolo").Value = IIf(rdrDea("Area") = "Medico odont e socio sanit", "Dott.ssa", "Sig.ra")
                Else
                    cmdInsertDipendente.Parameters("Titolo").Value = IIf(rdrDea("Area") = "Medico odont e socio sanit", "Dott.", "Sig.")
                End If
                ' Surname and first name are lower-cased before InizialeMaiuscola receives them. A
                ' null Cognome throws at CStr, like Nome.
                cmdInsertDipendente.Parameters("Cognome").Value = InizialeMaiuscola(CStr(rdrDea("Cognome")).ToLower)
                cmdInsertDipendente.Parameters("Nome").Value = InizialeMaiuscola(CStr(rdrDea("Nome")).ToLower)
                cmdInsertDipendente.Parameters("DataNascita").Value = rdrDea("IL")
                cmdInsertDipendente.Parameters("Sesso").Value = sSesso
                ' Fields the DEA table does not supply are written as empty strings or fixed
                ' defaults. Every employee gets the same citizenship, postcode, city and province.
                cmdInsertDipendente.Parameters("ComuneNascita").Value = ""
                cmdInsertDipendente.Parameters("ProvinciaNascita").Value = ""
                cmdInsertDipendente.Parameters("CodiceFiscale").Value = ""
                cmdInsertDipendente.Parameters("Cittadinanza").Value = "Italiana"
                ' Marital status, study title and, below, region get the fixed codes 2, 4 and 7
                ' for every employee.
                cmdInsertDipendente.Parameters("IDStatocivile").Value = 2
                cmdInsertDipendente.Parameters("IDTitoloStudio").Value = 4
                cmdInsertDipendente.Parameters("Indirizzo").Value = ""
                cmdInsertDipendente.Parameters("CAP").Value = "00100"
                cmdInsertDipendente.Parameters("Citta").Value = "Roma"
                cmdInsertDipendente.Parameters("Provincia").Value = "RM"
                cmdInsertDipendente.Parameters("Telefono1").Value = ""
                cmdInsertDipendente.Parameters("Telefono2").Value = ""
                cmdInsertDipendente.Parameters("Telefono3").Value = ""
                cmdInsertDipendente.Parameters("Email").Value = ""
                cmdInsertDipendente.Parameters("TesseraRegionale").Value = ""
                cmdInsertDipendente.Parameters("IDRegione").Value = 7
                cmdInsertDipendente.Parameters("ASL").Value = ""
                cmdInsertDipendente.Parameters("MedicoBase").Value = ""
                cmdInsertDipendente.Parameters("CodMedicoBase").Value = ""
                ' First of the four inserts for this employee. It must run first because the other
                ' three need the ID it generates.
                cmdInsertDipendente.ExecuteNonQuery()

                ' Carica l'ID appena inserito
                cmdGetNewID = New OleDbCommand("SELECT @@IDENTITY", dcDBOverTime, oTrans)
                ' Read here, before any other insert on the connection, so the value is the
                ' personal row's ID and not one generated by a later insert.
                iIDDipendente = CInt(cmdGetNewID.ExecuteScalar)

                ' Only the exact medical label gives 1. Any other value, including a different
                ' spelling of the same area, gives 2.
                If rdrDea("Area") = "Medico odont e socio sanit" Then
                    strProfessione = 1
                Else
                    strProfessione = 2
                End If

                ' Links the administrative row to the personal row just created.
                cmdInsertAmministrazione.Parameters("IDDipendente").Value = iIDDipendente
                cmdInsertAmministrazione.Parameters("IDProfessione").Value = strProfessione
                ' Employment state, management and structure IDs are 1 for every employee, and the
                ' end-of-service ID is 0.
                cmdInsertAmministrazione.Parameters("IDStatoLavorativo").Value = 1
                cmdInsertAmministrazione.Parameters("IDGestione").Value = 1
                ' The three service dates are unknown to the source. They are stored as null
                ' rather than empty strings because the parameters are dates.
                cmdInsertAmministrazione.Parameters("DataAssunzione").Value = DBNull.Value
                cmdInsertAmministrazione.Parameters("DataPresaServizio").Value = DBNull.Value
                cmdInsertAmministrazione.Parameters("DataFineServizio").Value = DBNull.Value
                cmdInsertAmministrazione.Parameters("IDFineServizio").Value = 0
                ' Matricola is zero-padded to 10 characters, so 4521 becomes 0000004521. PadLeft
                ' never shortens, so a longer value stays as it is, and a null Matricola throws at
                ' CStr.
                cmdInsertAmministrazione.Parameters("NumPosizione").Value = CStr(rdrDea("Matricola")).PadLeft(10, "0"c)
                ' Badge numbers are generated, not imported. iNum is still the count before this
                ' employee, so the first row gets 0000000001 and the second 0000000002, following
                ' the surname order.
                cmdInsertAmministrazione.Parameters("NumBadge").Value = (iNum + 1).ToString.PadLeft(10, "0"c)
                ' Nine A characters fill the 9-character column.
                cmdInsertAmministrazione.Parameters("BadgeTastiAbilitati").Value = "AAAAAAAAA"
                cmdInsertAmministrazione.Parameters("UserNameWeb").Value = ""
                cmdInsertAmministrazione.Parameters("PasswordWeb").Value = ""
                ' Structure is 1 for all imported employees.
                cmdInsertAmministrazione.Parameters("IDStruttura").Value = 1

                ' Codice_UOC is passed as it is, so a null code becomes a null parameter. In SQL a
                ' comparison with null matches no row, and the service is then stored as null.
                cmdGetIDServizio.Parameters(0).Value = rdrDea("Codice_UOC")
                ' Codice_UOC is looked up in LTServizio, and the first matching ID becomes
                ' IDServizio. With no match, ExecuteScalar returns Nothing, stored as null.
                cmdInsertAmministrazione.Parameters("IDServizio").Value = If(cmdGetIDServizio.ExecuteScalar, DBNull.Value)
                ' Only the exact value Azienda maps to Ente.Regionale. Every other non-null Ente
                ' value maps to Ente.Universitario.
                If rdrDea("Ente") = "Azienda" Then
                    cmdInsertAmministrazione.Parameters("IDEnte").Value = Ente.Regionale
                Else
                    cmdInsertAmministrazione.Parameters("IDEnte").Value = Ente.Universitario
                End If

                ' No one is marked as apicale or coordinator. Both flags are false and both
                ' related IDs are 0, since the source has no data for them.
                cmdInsertAmministrazione.Parameters("IDApicale").Value = 0
                cmdInsertAmministrazione.Parameters("IDCoordinatore").Value = 0
                cmdInsertAmministrazione.Parameters("Apicale").Value = False
                cmdInsertAmministrazione.Parameters("Coordinatore").Value = False
                ' Area maps to the qualification code: Amministrativa to AA, the medical label to
                ' AM, Socio sanitaria to ASS, and Tec scient Elab dati to ATS. An Area outside
                ' these four leaves Parameters(0) holding the code set for the previous employee.
                Select Case rdrDea("Area")
                    Case "Amministrativa"
                        cmdGetIDQualifica.Parameters(0).Value = "AA"
                    Case "Medico odont e socio sanit"
                        cmdGetIDQualifica.Parameters(0).Value = "AM"
                    Case "Socio sanitaria"
                        cmdGetIDQualifica.Parameters(0).Value = "ASS"
                    Case "Tec scient Elab dati"
                        cmdGetIDQualifica.Parameters(0).Value = "ATS"
                End Select
                ' The description is taken from DEA as it is, so it must match the stored
                ' LTQualifica description for the lookup to find an ID.
                cmdGetIDQualifica.Parameters(1).Value = rdrDea("Qualifica")
                ' ExecuteScalar returns the ID of the first matching row, or Nothing, stored as
                ' null, if no row matches the code and description.
                cmdInsertAmministrazione.Parameters("IDQualifica1").Value = If(cmdGetIDQualifica.ExecuteScalar, DBNull.Value)
                ' The second qualification, the weight and the level are not in the source and get
                ' 0, 0 and an empty string.
                cmdInsertAmministrazione.Parameters("IDQualifica2").Value = 0
                cmdInsertAmministrazione.Parameters("IDPesoQualifica").Value = 0
                cmdInsertAmministrazione.Parameters("IDLivello").Value = ""
                ' The children's birth dates are unknown and stored as null.
                cmdInsertAmministrazione.Parameters("DataNascitaFiglio1").Value = DBNull.Value
                cmdInsertAmministrazione.Parameters("DataNascitaFiglio2").Value = DBNull.Value
                cmdInsertAmministrazione.Parameters("DataNascitaFiglio3").Value = DBNull.Value
                cmdInsertAmministrazione.Parameters("Note").Value = ""
                ' Second insert. If it fails, the Catch rollback also removes the personal row
                ' written just before it.
                cmdInsertAmministrazione.ExecuteNonQuery()

                ' sOd and sOn are the day patterns for schedule slots 1 and 2.
                Dim sOn As String
                Dim sOd As String

                ' They are reset for each employee because the 3, 4, 5 case below appends to them
                ' with &=. Without the reset, a second employee would get DADADDDDADADDD instead
                ' of seven characters.
                sOn = ""
                sOd = ""
                iConteggio = 0
                ' The medical area always gets conteggio 10, whatever its Note. Other areas map
                ' their Note text below.
                If rdrDea("Area") <> "Medico odont e socio sanit" Then
                    '1 TURNO RF
                    If IsDBNull(rdrDea("Note")) = True Then
                        ' A null Note counts as 1, the same as the text 1 TURNO RF.
                        iConteggio = 1
                        '3 TURNI
                    ElseIf rdrDea("Note") = "3 TURNI" Then
                        ' Note values are compared whole: 3 TURNI gives 9, 2 TURNI RV 8, 2 TURNI
                        ' RF 6, 1 TURNO RV 12 and 1 TURNO RP 4. Text with extra spaces matches
                        ' none of them and keeps 0.
                        iConteggio = 9
                        '2 TURNI RV
                    ElseIf rdrDea("Note") = "2 TURNI RV" Then
                        iConteggio = 8
                        '2 TURNI RF
                    ElseIf rdrDea("Note") = "2 TURNI RF" Then
                        iConteggio = 6
                        '1 TURNO RV
                    ElseIf rdrDea("Note") = "1 TURNO RV" Then
                        iConteggio = 12
                        '1 TURNO RF
                    ElseIf rdrDea("Note") = "1 TURNO RF" Then
                        iConteggio = 1
                        '1 TURNO RP
                    ElseIf rdrDea("Note") = "1 TURNO RP" Then
                        ' Among the values this chain can produce, 4 is the only one that later
                        ' selects the fixed day patterns and the 28-day holiday count.
                        iConteggio = 4
                    End If
                Else
                    iConteggio = 10
                End If

                ' The schedule row carries the same employee ID as the administrative row.
                cmdInsertSchemaLavoro.Parameters("IDDipendente").Value = iIDDipendente
                ' The schedule starts on a fixed early date and ends on the last day of the year
                ' ten years after the run. A run in year N writes the end of year N+10.
                cmdInsertSchemaLavoro.Parameters("Valido_Dal").Value = DateSerial(1993, 1, 1)
                cmdInsertSchemaLavoro.Parameters("Valido_Al").Value = DateSerial(Now.Year + 10, 12, 31)
                ' IIf evaluates all its arguments, but only the chosen one is stored.
                ' strProfessione 1 gives Contratto.Docente_TP and 2 gives
                ' Contratto.NonDocente_Fisso.
                cmdInsertSchemaLavoro.Parameters("IDContratto").Value = IIf(strProfessione = 1, Contratto.Docente_TP, IIf(strProfessione = 2, Contratto.NonDocente_Fisso, Contratto.Specializzando_Borsa))
                cmdInsertSchemaLavoro.Parameters("IDConteggio").Value = iConteggio

                ' OpzioneNS, like PartTime below, is written as 0 for every employee.
                cmdInsertSchemaLavoro.Parameters("OpzioneNS").Value = 0

                ' The second argument is always 0 here. The returned array supplies the slot
                ' times, hours, day patterns, allowances and overtime limits used below, each at a
                ' fixed index.
                aDatiSchemaLavoro = DetDatiSchemaLavoro(iConteggio, 0)
                ' For conteggio 3, 4 or 5, the day patterns are fixed here instead of taken from
                ' the array: slot 1 gets ADADADD and slot 2 gets DADADDD. In each of the first
                ' five positions exactly one of the two has an A, and the last two positions are D
                ' in both.
                Select Case iConteggio
                    Case 3, 4, 5
                        sOn &= "DADADDD"
                        sOd &= "ADADADD"
                    Case Else
                        ' Otherwise slot 1 takes its pattern from index 4 and slot 2 from index 9.
                        ' These are the positions right after each slot's entry, exit, hours and
                        ' shift values.
                        sOd = aDatiSchemaLavoro(4)
                        sOn = aDatiSchemaLavoro(9)
                End Select

                ' Slot k occupies indices 5(k-1) through 5k-1 of the array, in the order entry,
                ' exit, hours due, shift, days. Slot 1 is indices 0 to 4 and slot 4 is 15 to 19.
                Dim strEntrata As String = aDatiSchemaLavoro(0)
                Dim strUscita As String = aDatiSchemaLavoro(1)
                Dim strOreDovute As String = aDatiSchemaLavoro(2)

                cmdInsertSchemaLavoro.Parameters("F1_Entrata").Value = strEntrata
                cmdInsertSchemaLavoro.Parameters("F1_Uscita").Value = strUscita
                cmdInsertSchemaLavoro.Parameters("F1_OreDovute").Value = strOreDovute
                ' The shift value goes to a tiny integer parameter, so the array item must convert
                ' to a byte when the insert runs.
                cmdInsertSchemaLavoro.Parameters("F1_ApplicaTurno").Value = aDatiSchemaLavoro(3)
                ' sOd and sOn replace indices 4 and 9 for slots 1 and 2, while slots 3 and 4
                ' always take their day patterns from the array.
                cmdInsertSchemaLavoro.Parameters("F1_ApplicaGiorno").Value = sOd
                cmdInsertSchemaLavoro.Parameters("F2_Entrata").Value = aDatiSchemaLavoro(5)
                cmdInsertSchemaLavoro.Parameters("F2_Uscita").Value = aDatiSchemaLavoro(6)
                cmdInsertSchemaLavoro.Parameters("F2_OreDovute").Value = aDatiSchemaLavoro(7)
                cmdInsertSchemaLavoro.Parameters("F2_ApplicaTurno").Value = aDatiSchemaLavoro(8)
                cmdInsertSchemaLavoro.Parameters("F2_ApplicaGiorno").Value = sOn
                cmdInsertSchemaLavoro.Parameters("F3_Entrata").Value = aDatiSchemaLavoro(10)
                cmdInsertSchemaLavoro.Parameters("F3_Uscita").Value = aDatiSchemaLavoro(11)
                cmdInsertSchemaLavoro.Parameters("F3_OreDovute").Value = aDatiSchemaLavoro(12)
                cmdInsertSchemaLavoro.Parameters("F3_ApplicaTurno").Value = aDatiSchemaLavoro(13)
                cmdInsertSchemaLavoro.Parameters("F3_ApplicaGiorno").Value = aDatiSchemaLavoro(14)
                cmdInsertSchemaLavoro.Parameters("F4_Entrata").Value = aDatiSchemaLavoro(15)
                cmdInsertSchemaLavoro.Parameters("F4_Uscita").Value = aDatiSchemaLavoro(16)
                cmdInsertSchemaLavoro.Parameters("F4_OreDovute").Value = aDatiSchemaLavoro(17)
                cmdInsertSchemaLavoro.Parameters("F4_ApplicaTurno").Value = aDatiSchemaLavoro(18)
                cmdInsertSchemaLavoro.Parameters("F4_ApplicaGiorno").Value = aDatiSchemaLavoro(19)
                ' Part time is 0 for everyone, whatever the conteggio.
                cmdInsertSchemaLavoro.Parameters("PartTime").Value = 0
                ' The REMP day pattern and the three PP values come from indices 21 to 24.
                cmdInsertSchemaLavoro.Parameters("REMP_ApplicaGiorno").Value = aDatiSchemaLavoro(21)
                cmdInsertSchemaLavoro.Parameters("PP_Totale").Value = aDatiSchemaLavoro(22)
                cmdInsertSchemaLavoro.Parameters("PP_Minima").Value = aDatiSchemaLavoro(23)
                cmdInsertSchemaLavoro.Parameters("PP_TogliDopo").Value = aDatiSchemaLavoro(24)

                ' 	Guardia Fest. Est ed Inv. orario entrata
                cmdInsertSchemaLavoro.Parameters("Guardia_EntrataLS").Value = ""
                '	Guardia Fest. Est ed Inv. orario uscita
                cmdInsertSchemaLavoro.Parameters("Guardia_UscitaLS").Value = ""
                '	Guardia Fest. Inf. orario entrata
                cmdInsertSchemaLavoro.Parameters("Guardia_EntrataDF").Value = ""
                '	Guardia Fest. Inf. orario uscita
                cmdInsertSchemaLavoro.Parameters("Guardia_UscitaDF").Value = ""

                '	Rep. Lun-Ven Feriali orario entrata
                cmdInsertSchemaLavoro.Parameters("Reperibilita_EntrataLV").Value = ""
                '	Rep. Lun-Ven Feriali orario uscita
                cmdInsertSchemaLavoro.Parameters("Reperibilita_UscitaLV").Value = ""
                '	Rep. Sabato orario entrata
                cmdInsertSchemaLavoro.Parameters("Reperibilita_EntrataS").Value = ""
                '	Rep. Sabato orario uscita
                cmdInsertSchemaLavoro.Parameters("Reperibilita_UscitaS").Value = ""
                '	Rep. Fest. Inf. orario entrata
                cmdInsertSchemaLavoro.Parameters("Reperibilita_EntrataDF").Value = ""
                '	Rep. Fest. Inf. orario uscita
                cmdInsertSchemaLavoro.Parameters("Reperibilita_UscitaDF").Value = ""
                'Indennita
                If rdrDea("Area") = "Medico odont e socio sanit" Then
                    ' Medical staff get fixed allowance strings of D that fill each column
                    ' exactly: 10 characters for Ind_Art44, 9 for Ind_SalAcc and 6 for Ind_Altre.
                    cmdInsertSchemaLavoro.Parameters("Ind_Art44").Value = "DDDDDDDDDD"
                    cmdInsertSchemaLavoro.Parameters("Ind_SalAcc").Value = "DDDDDDDDD"
                    cmdInsertSchemaLavoro.Parameters("Ind_Altre").Value = "DDDDDD"
                Else
                    ' Everyone else takes the three allowance strings from indices 35 to 37 of the
                    ' array, in the same order.
                    cmdInsertSchemaLavoro.Parameters("Ind_Art44").Value = aDatiSchemaLavoro(35)
                    cmdInsertSchemaLavoro.Parameters("Ind_SalAcc").Value = aDatiSchemaLavoro(36)
                    cmdInsertSchemaLavoro.Parameters("Ind_Altre").Value = aDatiSchemaLavoro(37)
                End If
                ' Categoria, RX and the daily overtime minimum are not derived from anything and
                ' are written as empty strings.
                cmdInsertSchemaLavoro.Parameters("Categoria").Value = ""
                cmdInsertSchemaLavoro.Parameters("RX").Value = ""
                cmdInsertSchemaLavoro.Parameters("StrMinGiornaliero").Value = ""
                cmdInsertSchemaLavoro.Parameters("StrMaxGiornaliero").Value = aDatiSchemaLavoro(41)
                cmdInsertSchemaLavoro.Parameters("StrMMinRecAuto").Value = aDatiSchemaLavoro(42)
                cmdInsertSchemaLavoro.Parameters("StrMMaxRecAuto").Value = aDatiSchemaLavoro(43)
                cmdInsertSchemaLavoro.Parameters("StrMaxMensile_I").Value = aDatiSchemaLavoro(44)
                cmdInsertSchemaLavoro.Parameters("StrMaxMensile_G").Value = 0
                cmdInsertSchemaLavoro.Parameters("StrMaxMensile_R").Value = 0
                cmdInsertSchemaLavoro.Parameters("StrOffSetRecupero_I").Value = 0
                cmdInsertSchemaLavoro.Parameters("StrOffSetRecupero_G").Value = 0
                cmdInsertSchemaLavoro.Parameters("StrOffSetRecupero_R").Value = 0
                cmdInsertSchemaLavoro.Parameters("StrMaxRecuperabile_I").Value = 0
                cmdInsertSchemaLavoro.Parameters("StrMaxRecuperabile_G").Value = 0
                cmdInsertSchemaLavoro.Parameters("StrMaxRecuperabile_R").Value = 0
                ' The negative-compensation and automatic-recovery flags come from indices 53 to
                ' 55 and go to Boolean parameters.
                cmdInsertSchemaLavoro.Parameters("StrInRecCompNegG").Value = aDatiSchemaLavoro(53)
                cmdInsertSchemaLavoro.Parameters("StrInRecCompNegM").Value = aDatiSchemaLavoro(54)
                cmdInsertSchemaLavoro.Parameters("StrInRecAutoM").Value = aDatiSchemaLavoro(55)
                ' The schedule row uses the iConteggio chosen above for this employee.
                cmdInsertSchemaLavoro.ExecuteNonQuery()

                'CONTATORI
                cmdInsertContatore.Parameters("IDDipendente").Value = iIDDipendente
                ' The counters cover only the current calendar year, from its first to its last
                ' day, a shorter span than the schedule's.
                cmdInsertContatore.Parameters("Valido_Dal").Value = DateSerial(Now.Year, 1, 1)
                cmdInsertContatore.Parameters("Valido_Al").Value = DateSerial(Now.Year, 12, 31)
                'PERMESSI
                'Concorso Esame
                cmdInsertContatore.Parameters("PR_ConcEsame_Ist").Value = 8
                ' Fixed yearly amounts go in the Ist columns: 8 for the exam, 3 for personal
                ' birth, 3 for spouse illness and 5 for a child aged three to eight. Every Sto and
                ' Presi column starts at 0.
                cmdInsertContatore.Parameters("PR_ConcEsame_Sto").Value = 0
                cmdInsertContatore.Parameters("PR_ConcEsame_Presi").Value = 0
                'Matrimonio
                cmdInsertContatore.Parameters("PR_Matrimonio_Sto").Value = 0
                ' Marriage, mourning, child under three, union and miscellaneous permissions have
                ' no Ist column in this insert, so only their two zero counters are written.
                cmdInsertContatore.Parameters("PR_Matrimonio_Presi").Value = 0
                'Lutto
                cmdInsertContatore.Parameters("PR_Lutto_Sto").Value = 0
                cmdInsertContatore.Parameters("PR_Lutto_Presi").Value = 0
                'Nascita personale
                cmdInsertContatore.Parameters("PR_NascPerso_Ist").Value = 3
                cmdInsertContatore.Parameters("PR_NascPerso_Sto").Value = 0
                cmdInsertContatore.Parameters("PR_NascPerso_Presi").Value = 0
                'Infermita del coniuge
                cmdInsertContatore.Parameters("PR_InfermitaConiuge_Ist").Value = 3
                cmdInsertContatore.Parameters("PR_InfermitaConiuge_Sto").Value = 0
                cmdInsertContatore.Parameters("PR_InfermitaConiuge_Presi").Value = 0
                'Malattia bambino sotto i 3 anni
                cmdInsertContatore.Parameters("PR_MalBambino03_Sto").Value = 0
                cmdInsertContatore.Parameters("PR_MalBambino03_Presi").Value = 0
                'Malattia figlio da 3 a 8 anni
                cmdInsertContatore.Parameters("PR_MalBambino48_Ist").Value = 5
                cmdInsertContatore.Parameters("PR_MalBambino48_Sto").Value = 0
                cmdInsertContatore.Parameters("PR_MalBambino48_Presi").Value = 0

                'Permesso L150
                cmdInsertContatore.Parameters("PR_H150_Ist").Value = "150.00"
                ' Hour-based permissions are text with two decimals. 150.00 and 216.00 fill the
                ' 6-character columns exactly, and their zero values are written 000.00 to keep
                ' the same width.
                cmdInsertContatore.Parameters("PR_H150_Sto").Value = "000.00"
                cmdInsertContatore.Parameters("PR_H150_Presi").Value = "000.00"
                'Permessi L104
                cmdInsertContatore.Parameters("PR_L104_Ist").Value = "216.00"
                cmdInsertContatore.Parameters("PR_L104_Sto").Value = "000.00"
                cmdInsertContatore.Parameters("PR_L104_Presi").Value = "000.00"
                'Permessi sindacali	
                cmdInsertContatore.Parameters("PR_Sindacale_Sto").Value = "000.00"
                cmdInsertContatore.Parameters("PR_Sindacale_Presi").Value = "000.00"
                'Permessi brevi
                cmdInsertContatore.Parameters("PBrevi_Ist").Value = "36.00"
                ' The PBrevi columns are 5 characters, so their zero is 00.00 and their allowance
                ' 36.00.
                cmdInsertContatore.Parameters("PBrevi_Sto").Value = "00.00"
                cmdInsertContatore.Parameters("PBrevi_Presi").Value = "00.00"
                'Permesso d'ufficio, dest. visita med., donaz. sangue, formazione B	
                cmdInsertContatore.Parameters("PR_Vari_Sto").Value = "000.00"
                cmdInsertContatore.Parameters("PR_Vari_Presi").Value = "000.00"


                'CONTEGGIATORI
                'Concorso malattia
                cmdInsertContatore.Parameters("CM_Sto").Value = 0
                ' The CM, CP, sickness and injury counters all start at 0.
                cmdInsertContatore.Parameters("CM_Presi").Value = 0
                'Concorso permesso retribuito
                cmdInsertContatore.Parameters("CP_Sto").Value = 0
                cmdInsertContatore.Parameters("CP_Presi").Value = 0
                'Concorso malattia
                cmdInsertContatore.Parameters("Malattia_Sto").Value = 0
                cmdInsertContatore.Parameters("Malattia_Presi").Value = 0
                'Concorso malattia per infortunio
                cmdInsertContatore.Parameters("Infortunio_Sto").Value = 0
                cmdInsertContatore.Parameters("Infortunio_Presi").Value = 0

                'Concorso ferie anno prec
                cmdInsertContatore.Parameters("COAP_Inizio").Value = 0
                ' Nothing is carried over from a previous year, so every COAP counter is 0.
                cmdInsertContatore.Parameters("COAP_Sto").Value = 0
                cmdInsertContatore.Parameters("COAP_Presi").Value = 0

                'Ferie Anno corrente
                If iConteggio = 4 Then
                    ' Current-year holiday days depend on conteggio. 4 gets 28, and every other
                    ' value, including 0 and the medical 10, gets 32. The Ist and Inizio columns
                    ' always receive the same number.
                    cmdInsertContatore.Parameters("COAC_Ist").Value = 28
                    cmdInsertContatore.Parameters("COAC_Inizio").Value = 28
                    cmdInsertContatore.Parameters("COAC_Sto").Value = 0
                    cmdInsertContatore.Parameters("COAC_Presi").Value = 0
                Else
                    cmdInsertContatore.Parameters("COAC_Ist").Value = 32
                    cmdInsertContatore.Parameters("COAC_Inizio").Value = 32
                    cmdInsertContatore.Parameters("COAC_Sto").Value = 0
                    cmdInsertContatore.Parameters("COAC_Presi").Value = 0
                End If
                ' COAC_ResiduoPAS is true for every imported employee, whatever the conteggio.
                cmdInsertContatore.Parameters("COAC_ResiduoPAS").Value = True

                'Ferie Anno corrente flessibile
                cmdInsertContatore.Parameters("FSAC_Ist").Value = 4
                ' The flexible holiday counter gets 4 days for everyone, in both Ist and Inizio.
                cmdInsertContatore.Parameters("FSAC_Inizio").Value = 4
                cmdInsertContatore.Parameters("FSAC_Sto").Value = 0
                cmdInsertContatore.Parameters("FSAC_Presi").Value = 0

                'Concorso ferie anno sos + prec
                cmdInsertContatore.Parameters("COA_Ist").Value = 0
                ' All COA counters start at 0.
                cmdInsertContatore.Parameters("COA_Inizio").Value = 0
                cmdInsertContatore.Parameters("COA_Sto").Value = 0
                cmdInsertContatore.Parameters("COA_Presi").Value = 0

                'Concorso riposo x
                cmdInsertContatore.Parameters("CORX_Ist").Value = 0
                ' All CORX counters start at 0.
                cmdInsertContatore.Parameters("CORX_Inizio").Value = 0
                cmdInsertContatore.Parameters("CORX_Sto").Value = 0
                cmdInsertContatore.Parameters("CORX_Presi").Value = 0

                'OreDaDare
                cmdInsertContatore.Parameters("OreDaDare_Inizio").Value = "0000.00"
                ' Hour balances are the 7-character string 0000.00, matching the parameter size.
                cmdInsertContatore.Parameters("OreDaDare_Maturato").Value = "0000.00"

                'Recupero
                cmdInsertContatore.Parameters("Recupero_Inizio").Value = "0000.00"
                ' Every recovery balance starts at 0000.00, so the employee starts the year with
                ' nothing accrued or taken.
                cmdInsertContatore.Parameters("Recupero_Maturato").Value = "0000.00"
                cmdInsertContatore.Parameters("Recupero_Preso").Value = "0000.00"
                cmdInsertContatore.Parameters("Recupero_PresoCNG").Value = "0000.00"
                cmdInsertContatore.Parameters("Recupero_PresoCNM").Value = "0000.00"

                'Straordinario
                cmdInsertContatore.Parameters("Straordinario_PresoCNA").Value = "0000.00"
                ' Last of the four inserts. Only after it succeeds is the employee counted and
                ' shown on the label.
                cmdInsertContatore.ExecuteNonQuery()

                ' Conta le schede fatte
                iNum += 1
                ' The label shows the number of employees whose four rows are all written. After
                ' an error it tells how far the import got, though nothing of it is kept.
                lblAvanzamento.Text = "Elaborati: " & iNum
                ' Lets the label repaint during the loop, which otherwise holds the UI thread
                ' until the import ends. It also handles any other pending input to the form
                ' meanwhile.
                Application.DoEvents()
            Loop
            ' The reader is closed before Commit. It reads from cnDea, which takes no part in the
            ' transaction.
            rdrDea.Close()
            ' Commit makes every employee's rows permanent at once. Until this line, nothing
            ' written is kept if the run stops.
            oTrans.Commit()
        Catch ex As Exception
            ' Any exception ends the whole import and shows only its message. The rows already
            ' written, for earlier employees and for the current one, are rolled back.
            MessageBox.Show(ex.Message)
            ' oTrans is Nothing when cnDea.Open failed before the transaction began, and then
            ' there is nothing to roll back.
            If Not oTrans Is Nothing Then oTrans.Rollback()
        Finally
            ' Both connections are closed on success and on failure, so a later click can open
            ' them again.
            cnDea.Close()
            dcDBOverTime.Close()
        End Try
        ' ************************************************************************************************************************************
        ' ************************************************************************************************************************************
    End Sub

End Class
