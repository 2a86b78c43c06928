' Creates a starting row for one employee and one month in one of two tables.
' CompetenzeMensili_New copies IDProfessione, IDServizio and IDPesoQualifica from
' D_Amministrazione into a new D_Straordinario row and zeroes or blanks every other field.
' CompetenzeMensiliRMP_New writes a D_StraordinarioRMP row with zero counters, today's date and an
' empty Motivazione. Both accept an open or closed connection and open it only when it arrives
' closed. Values bind to the '?' placeholders by position. Any exception is shown in a message box
' and not rethrown, so the caller returns normally whether or not the row was written.
#Region " Imports "

Imports System
Imports System.Data
Imports System.Math
Imports System.Drawing
Imports System.Data.OleDb
Imports System.Data.Odbc

Imports Compona.Editors
Imports C1.Win.C1TrueDBGrid
Imports Dart.PowerTCP.Ftp

#End Region

''' <summary>
''' Friend makes these routines callable from anywhere in the assembly without qualifying them by
''' module name. Neither routine returns a value, so a caller cannot tell from the call itself
''' whether the insert happened.
''' </summary>
Friend Module ModFunzioniUtili

#Region " Public (Competenze) "

    '******************************************************************
    'Questa Funzione inizializza i dati Contabili di un Dipendente
    'anche in assenza del Buste Paga (inserisce un record vuoto).
    '******************************************************************
    Public Sub CompetenzeMensili_New(ByVal dc As OleDbConnection, ByVal iIDDipendente As Integer, ByVal iAnno As Integer, ByVal iMese As Byte)

        ' The command and reader are declared as Nothing outside the Try so the Finally block can
        ' test and release them whatever point an exception is raised from. The same cm01 variable
        ' holds first the SELECT command and then the INSERT command.
        Dim cm01 As OleDbCommand = Nothing
        Dim dtr01 As OleDbDataReader = Nothing
        ' Records whether this routine opened the connection itself. The Finally block relies on
        ' it to close only connections opened here, so a connection the caller passed in already
        ' open stays open after the call.
        Dim ConnessioneApertaQui As Boolean = False

        Try

            ' The ConnectionState value is stored as an Integer and compared with Closed. Only the
            ' Closed state triggers Open. A connection in any other state is used as it is.
            Dim ConnessioneInIngresso As Integer = dc.State

            If ConnessioneInIngresso = System.Data.ConnectionState.Closed Then
                dc.Open()
                ConnessioneApertaQui = True
            End If

            Dim T_Sql As String

            'Leggo dei dati che mi serviranno come valori di default...

            T_Sql = "SELECT IDProfessione, IDServizio, IDPesoQualifica FROM D_Amministrazione WHERE IDDipendente = " & iIDDipendente

            ' The employee id is concatenated into the SQL text instead of being passed as a
            ' parameter. Because it is an Integer, the text is only digits, for example "... WHERE
            ' IDDipendente = 42". The three columns read here become the defaults copied into the
            ' new row.
            cm01 = New OleDbCommand(T_Sql, dc)
            dtr01 = cm01.ExecuteReader()

            ' The return value of Read is not checked. If the employee has no D_Amministrazione
            ' row, Read returns False and the field access below throws, so the Catch shows the
            ' message and nothing is inserted. If several rows match, only the first is used.
            dtr01.Read()

            ' Each field is converted implicitly from Object to the declared type. A DBNull value
            ' throws, and a value outside 0–255 in a Byte variable raises an overflow (for example
            ' 300). Either case ends in the Catch before any insert.
            Dim iIDProfessione As Byte = dtr01("IDProfessione")
            Dim iIDServizio As Integer = dtr01("IDServizio")
            Dim iIDPesoQualifica As Byte = dtr01("IDPesoQualifica")

            ' The reader is closed as soon as the three defaults are read, before the INSERT runs
            ' on the same connection. If an exception skips this line, the Finally block closes
            ' the reader instead.
            dtr01.Close()

            'Genero un record con valori di default...

            T_Sql = "INSERT INTO D_Straordinario(IDDipendente,Anno,Mese,IDProfessione,IDServizio,IDPesoQualifica,OreAutocertificate,BonusMalusMinuti,BonusMalusMinutiOL,OreLavorate,GiorniLavorati,OreDovute,GiorniDovuti,OreDaDare_Maturato,Recupero_Maturato,Recupero_Preso,Recupero_PresoCNG,Recupero_PresoCNM,Straordinario_PresoCNA,StrFer_I,StrFoN_I,StrFeN_I,StrMaxMensile_I,StrFer_G,StrFoN_G,StrFeN_G,StrMaxMensile_G,StrFer_R,StrFoN_R,StrFeN_R,StrMaxMensile_R,StrFer_IP,StrFoN_IP,StrFeN_IP,StrFer_GP,StrFoN_GP,StrFeN_GP,StrFer_RP,StrFoN_RP,StrFeN_RP,Art44_Co11,Art44_Co12a,Art44_Co12b,Art44_Co3,Art44_Co4,Art44_Co5,Art44_Co6ab,Art44_Co6c,Art44_Co7,Art44_Co8,B,CCo1,CCo1b,CCo1c,CCoTA,CCo2,CCoTP,CCoT5,CCoT5_100,CCoT5_75,CCoT5_50,CCo4,IndMec,RG,Pomeriggi,Incentivi,BuoniPasto,Gettoni,NottiFatte,NumReperibilita,RX,Categoria,Turnetti,Turno) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"

            ' The INSERT lists 74 columns and 74 placeholders. Parameters are added in exactly the
            ' column order, because OleDb ignores parameter names for '?' markers and matches by
            ' position. Inserting or removing a column means changing the SQL, the Add list and
            ' the value indices together.
            cm01 = New OleDbCommand(T_Sql, dc)

            ' Arguments are name, OleDb type, size and source column. Size 0 is used for
            ' fixed-width numeric types. The source column only matters when the command is used
            ' by a data adapter, not for this direct ExecuteNonQuery.
            cm01.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))
            cm01.Parameters.Add(New OleDbParameter("Anno", OleDbType.Integer, 0, "Anno"))
            cm01.Parameters.Add(New OleDbParameter("Mese", OleDbType.UnsignedTinyInt, 0, "Mese"))
            cm01.Parameters.Add(New OleDbParameter("IDProfessione", OleDbType.UnsignedTinyInt, 0, "IDProfessione"))
            cm01.Parameters.Add(New OleDbParameter("IDServizio", OleDbType.Integer, 0, "IDServizio"))
            cm01.Parameters.Add(New OleDbParameter("IDPesoQualifica", OleDbType.UnsignedTinyInt, 0, "IDPesoQualifica"))
            cm01.Parameters.Add(New OleDbParameter("OreAutocertificate", OleDbType.UnsignedTinyInt, 0, "OreAutocertificate"))
            cm01.Parameters.Add(New OleDbParameter("BonusMalusMinuti", OleDbType.Integer, 0, "BonusMalusMinuti"))
            cm01.Parameters.Add(New OleDbParameter("BonusMalusMinutiOL", OleDbType.Integer, 0, "BonusMalusMinutiOL"))
            cm01.Parameters.Add(New OleDbParameter("OreLavorate", OleDbType.Integer, 0, "OreLavorate"))
            cm01.Parameters.Add(New OleDbParameter("GiorniLavorati", OleDbType.UnsignedTinyInt, 0, "GiorniLavorati"))
            cm01.Parameters.Add(New OleDbParameter("OreDovute", OleDbType.Integer, 0, "OreDovute"))
            cm01.Parameters.Add(New OleDbParameter("GiorniDovuti", OleDbType.UnsignedTinyInt, 0, "GiorniDovuti"))
            ' The six text fields from here on have size 7, which exactly fits the default
            ' "0000.00" assigned to them later (four digits, a dot, two digits).
            cm01.Parameters.Add(New OleDbParameter("OreDaDare_Maturato", OleDbType.VarWChar, 7, "OreDaDare_Maturato"))
            cm01.Parameters.Add(New OleDbParameter("Recupero_Maturato", OleDbType.VarWChar, 7, "Recupero_Maturato"))
            cm01.Parameters.Add(New OleDbParameter("Recupero_Preso", OleDbType.VarWChar, 7, "Recupero_Preso"))
            cm01.Parameters.Add(New OleDbParameter("Recupero_PresoCNG", OleDbType.VarWChar, 7, "Recupero_PresoCNG"))
            cm01.Parameters.Add(New OleDbParameter("Recupero_PresoCNM", OleDbType.VarWChar, 7, "Recupero_PresoCNM"))
            cm01.Parameters.Add(New OleDbParameter("Straordinario_PresoCNA", OleDbType.VarWChar, 7, "Straordinario_PresoCNA"))
            cm01.Parameters.Add(New OleDbParameter("StrFer_I", OleDbType.Integer, 0, "StrFer_I"))
            cm01.Parameters.Add(New OleDbParameter("StrFoN_I", OleDbType.Integer, 0, "StrFoN_I"))
            cm01.Parameters.Add(New OleDbParameter("StrFeN_I", OleDbType.Integer, 0, "StrFeN_I"))
            cm01.Parameters.Add(New OleDbParameter("StrMaxMensile_I", OleDbType.Integer, 0, "StrMaxMensile_I"))
            cm01.Parameters.Add(New OleDbParameter("StrFer_G", OleDbType.Integer, 0, "StrFer_G"))
            cm01.Parameters.Add(New OleDbParameter("StrFoN_G", OleDbType.Integer, 0, "StrFoN_G"))
            cm01.Parameters.Add(New OleDbParameter("StrFeN_G", OleDbType.Integer, 0, "StrFeN_G"))
            cm01.Parameters.Add(New OleDbParameter("StrMaxMensile_G", OleDbType.Integer, 0, "StrMaxMensile_G"))
            cm01.Parameters.Add(New OleDbParameter("StrFer_R", OleDbType.Integer, 0, "StrFer_R"))
            cm01.Parameters.Add(New OleDbParameter("StrFoN_R", OleDbType.Integer, 0, "StrFoN_R"))
            cm01.Parameters.Add(New OleDbParameter("StrFeN_R", OleDbType.Integer, 0, "StrFeN_R"))
            cm01.Parameters.Add(New OleDbParameter("StrMaxMensile_R", OleDbType.Integer, 0, "StrMaxMensile_R"))
            cm01.Parameters.Add(New OleDbParameter("StrFer_IP", OleDbType.Integer, 0, "StrFer_IP"))
            cm01.Parameters.Add(New OleDbParameter("StrFoN_IP", OleDbType.Integer, 0, "StrFoN_IP"))
            cm01.Parameters.Add(New OleDbParameter("StrFeN_IP", OleDbType.Integer, 0, "StrFeN_IP"))
            cm01.Parameters.Add(New OleDbParameter("StrFer_GP", OleDbType.Integer, 0, "StrFer_GP"))
            cm01.Parameters.Add(New OleDbParameter("StrFoN_GP", OleDbType.Integer, 0, "StrFoN_GP"))
            cm01.Parameters.Add(New OleDbParameter("StrFeN_GP", OleDbType.Integer, 0, "StrFeN_GP"))
            cm01.Parameters.Add(New OleDbParameter("StrFer_RP", OleDbType.Integer, 0, "StrFer_RP"))
            cm01.Parameters.Add(New OleDbParameter("StrFoN_RP", OleDbType.Integer, 0, "StrFoN_RP"))
            cm01.Parameters.Add(New OleDbParameter("StrFeN_RP", OleDbType.Integer, 0, "StrFeN_RP"))
            cm01.Parameters.Add(New OleDbParameter("Art44_Co11", OleDbType.UnsignedTinyInt, 0, "Art44_Co11"))
            cm01.Parameters.Add(New OleDbParameter("Art44_Co12a", OleDbType.UnsignedTinyInt, 0, "Art44_Co12a"))
            cm01.Parameters.Add(New OleDbParameter("Art44_Co12b", OleDbType.UnsignedTinyInt, 0, "Art44_Co12b"))
            cm01.Parameters.Add(New OleDbParameter("Art44_Co3", OleDbType.UnsignedTinyInt, 0, "Art44_Co3"))
            cm01.Parameters.Add(New OleDbParameter("Art44_Co4", OleDbType.UnsignedTinyInt, 0, "Art44_Co4"))
            cm01.Parameters.Add(New OleDbParameter("Art44_Co5", OleDbType.UnsignedTinyInt, 0, "Art44_Co5"))
            cm01.Parameters.Add(New OleDbParameter("Art44_Co6ab", OleDbType.UnsignedTinyInt, 0, "Art44_Co6ab"))
            cm01.Parameters.Add(New OleDbParameter("Art44_Co6c", OleDbType.UnsignedTinyInt, 0, "Art44_Co6c"))
            cm01.Parameters.Add(New OleDbParameter("Art44_Co7", OleDbType.UnsignedTinyInt, 0, "Art44_Co7"))
            cm01.Parameters.Add(New OleDbParameter("Art44_Co8", OleDbType.UnsignedTinyInt, 0, "Art44_Co8"))
            cm01.Parameters.Add(New OleDbParameter("B", OleDbType.UnsignedTinyInt, 0, "B"))
            cm01.Parameters.Add(New OleDbParameter("CCo1", OleDbType.UnsignedTinyInt, 0, "CCo1"))
            cm01.Parameters.Add(New OleDbParameter("CCo1b", OleDbType.UnsignedTinyInt, 0, "CCo1b"))
            cm01.Parameters.Add(New OleDbParameter("CCo1c", OleDbType.UnsignedTinyInt, 0, "CCo1c"))
            cm01.Parameters.Add(New OleDbParameter("CCoTA", OleDbType.UnsignedTinyInt, 0, "CCoTA"))
            cm01.Parameters.Add(New OleDbParameter("CCo2", OleDbType.UnsignedTinyInt, 0, "CCo2"))
            cm01.Parameters.Add(New OleDbParameter("CCoTP", OleDbType.UnsignedTinyInt, 0, "CCoTP"))
            cm01.Parameters.Add(New OleDbParameter("CCoT5", OleDbType.UnsignedTinyInt, 0, "CCoT5"))
            cm01.Parameters.Add(New OleDbParameter("CCoT5_100", OleDbType.UnsignedTinyInt, 0, "CCoT5_100"))
            cm01.Parameters.Add(New OleDbParameter("CCoT5_75", OleDbType.UnsignedTinyInt, 0, "CCoT5_75"))
            cm01.Parameters.Add(New OleDbParameter("CCoT5_50", OleDbType.UnsignedTinyInt, 0, "CCoT5_50"))
            cm01.Parameters.Add(New OleDbParameter("CCo4", OleDbType.UnsignedTinyInt, 0, "CCo4"))
            cm01.Parameters.Add(New OleDbParameter("IndMec", OleDbType.UnsignedTinyInt, 0, "IndMec"))
            cm01.Parameters.Add(New OleDbParameter("RG", OleDbType.UnsignedTinyInt, 0, "RG"))
            cm01.Parameters.Add(New OleDbParameter("Pomeriggi", OleDbType.UnsignedTinyInt, 0, "Pomeriggi"))
            cm01.Parameters.Add(New OleDbParameter("Incentivi", OleDbType.UnsignedTinyInt, 0, "Incentivi"))
            cm01.Parameters.Add(New OleDbParameter("BuoniPasto", OleDbType.UnsignedTinyInt, 0, "BuoniPasto"))
            cm01.Parameters.Add(New OleDbParameter("Gettoni", OleDbType.UnsignedTinyInt, 0, "Gettoni"))
            cm01.Parameters.Add(New OleDbParameter("NottiFatte", OleDbType.UnsignedTinyInt, 0, "NottiFatte"))
            cm01.Parameters.Add(New OleDbParameter("NumReperibilita", OleDbType.UnsignedTinyInt, 0, "NumReperibilita"))
            ' RX and Categoria are text columns of size 5 and receive an empty string below.
            cm01.Parameters.Add(New OleDbParameter("RX", OleDbType.VarWChar, 5, "RX"))
            cm01.Parameters.Add(New OleDbParameter("Categoria", OleDbType.VarWChar, 5, "Categoria"))
            cm01.Parameters.Add(New OleDbParameter("Turnetti", OleDbType.UnsignedTinyInt, 0, "Turnetti"))
            cm01.Parameters.Add(New OleDbParameter("Turno", OleDbType.UnsignedTinyInt, 0, "Turno"))

            ' Values are set by index, so index i feeds the i-th listed column. For example, index
            ' 13 is OreDaDare_Maturato and index 70 is RX. The first six come from the arguments
            ' and the D_Amministrazione read; the rest are defaults.
            cm01.Parameters(0).Value = iIDDipendente
            cm01.Parameters(1).Value = iAnno
            cm01.Parameters(2).Value = iMese
            cm01.Parameters(3).Value = iIDProfessione
            cm01.Parameters(4).Value = iIDServizio
            cm01.Parameters(5).Value = iIDPesoQualifica
            cm01.Parameters(6).Value = 0
            cm01.Parameters(7).Value = 0
            cm01.Parameters(8).Value = 0
            cm01.Parameters(9).Value = 0
            cm01.Parameters(10).Value = 0
            cm01.Parameters(11).Value = 0
            cm01.Parameters(12).Value = 0
            ' Indices 13 to 18 are the VarWChar fields (OreDaDare_Maturato through
            ' Straordinario_PresoCNA) and receive the text "0000.00" rather than a number.
            cm01.Parameters(13).Value = "0000.00"
            cm01.Parameters(14).Value = "0000.00"
            cm01.Parameters(15).Value = "0000.00"
            cm01.Parameters(16).Value = "0000.00"
            cm01.Parameters(17).Value = "0000.00"
            cm01.Parameters(18).Value = "0000.00"
            ' Indices 19 through 69 are the Str*, Art44_*, CCo*, and count fields, all started at
            ' zero.
            cm01.Parameters(19).Value = 0
            cm01.Parameters(20).Value = 0
            cm01.Parameters(21).Value = 0
            cm01.Parameters(22).Value = 0
            cm01.Parameters(23).Value = 0
            cm01.Parameters(24).Value = 0
            cm01.Parameters(25).Value = 0
            cm01.Parameters(26).Value = 0
            cm01.Parameters(27).Value = 0
            cm01.Parameters(28).Value = 0
            cm01.Parameters(29).Value = 0
            cm01.Parameters(30).Value = 0
            cm01.Parameters(31).Value = 0
            cm01.Parameters(32).Value = 0
            cm01.Parameters(33).Value = 0
            cm01.Parameters(34).Value = 0
            cm01.Parameters(35).Value = 0
            cm01.Parameters(36).Value = 0
            cm01.Parameters(37).Value = 0
            cm01.Parameters(38).Value = 0
            cm01.Parameters(39).Value = 0
            cm01.Parameters(40).Value = 0
            cm01.Parameters(41).Value = 0
            cm01.Parameters(42).Value = 0
            cm01.Parameters(43).Value = 0
            cm01.Parameters(44).Value = 0
            cm01.Parameters(45).Value = 0
            cm01.Parameters(46).Value = 0
            cm01.Parameters(47).Value = 0
            cm01.Parameters(48).Value = 0
            cm01.Parameters(49).Value = 0
            cm01.Parameters(50).Value = 0
            cm01.Parameters(51).Value = 0
            cm01.Parameters(52).Value = 0
            cm01.Parameters(53).Value = 0
            cm01.Parameters(54).Value = 0
            cm01.Parameters(55).Value = 0
            cm01.Parameters(56).Value = 0
            cm01.Parameters(57).Value = 0
            cm01.Parameters(58).Value = 0
            cm01.Parameters(59).Value = 0
            cm01.Parameters(60).Value = 0
            cm01.Parameters(61).Value = 0
            cm01.Parameters(62).Value = 0
            cm01.Parameters(63).Value = 0
            cm01.Parameters(64).Value = 0
            cm01.Parameters(65).Value = 0
            cm01.Parameters(66).Value = 0
            cm01.Parameters(67).Value = 0
            cm01.Parameters(68).Value = 0
            cm01.Parameters(69).Value = 0
            ' RX and Categoria are stored as empty strings, not DBNull.
            cm01.Parameters(70).Value = ""
            cm01.Parameters(71).Value = ""
            cm01.Parameters(72).Value = 0
            cm01.Parameters(73).Value = 0

            ' If the database rejects the row, for example because a row for the same key already
            ' exists, the exception goes to the Catch and the message is shown.
            cm01.ExecuteNonQuery()

            ' Closing here when the connection arrived closed returns it to its entry state on the
            ' success path. The Finally block may call Close again through the flag; calling Close
            ' on an already closed OleDbConnection does not throw.
            If ConnessioneInIngresso = System.Data.ConnectionState.Closed Then
                dc.Close()
            End If

        Catch ex As Exception
            ' The exception is reported only to the user and then swallowed, so execution
            ' continues in the caller as if the call had completed.
            MessageBox.Show(ex.Message)
        Finally
            ' The Finally block runs on success and on failure. It closes a reader left open when
            ' an exception came between ExecuteReader and the explicit Close, and it disposes the
            ' last command assigned to cm01.
            If dtr01 IsNot Nothing AndAlso Not dtr01.IsClosed Then dtr01.Close()
            If cm01 IsNot Nothing Then cm01.Dispose()
            ' The connection is closed only if this routine opened it. This keeps ownership with
            ' the caller when the connection was already open on entry.
            If ConnessioneApertaQui Then dc.Close()
        End Try

    End Sub

    '******************************************************************
    'Questa Funzione inizializza i dati Contabili di un Dipendente
    'anche in assenza del Buste Paga (inserisce un record vuoto).
    '******************************************************************
    Public Sub CompetenzeMensiliRMP_New(ByVal dc As OleDbConnection, ByVal iIDDipendente As Integer, ByVal iAnno As Integer, ByVal iMese As Byte)

        ' No reader is needed in this routine, because the row is filled only from the arguments
        ' and fixed defaults.
        Dim cm01 As OleDbCommand = Nothing
        Dim ConnessioneApertaQui As Boolean = False

        Try

            ' The connection is handled the same way as in CompetenzeMensili_New: only a Closed
            ' connection is opened, and the flag below records that for the Finally block.
            Dim ConnessioneInIngresso As Integer = dc.State

            If ConnessioneInIngresso = System.Data.ConnectionState.Closed Then
                dc.Open()
                ConnessioneApertaQui = True
            End If

            Dim T_Sql As String

            'Genero un record con valori di default...

            T_Sql = "INSERT INTO D_StraordinarioRMP(IDDipendente,Anno,Mese,StrFer_IP,StrFoN_IP,StrFeN_IP,StrFer_GP,StrFoN_GP,StrFeN_GP,StrFer_RP,StrFoN_RP,StrFeN_RP,Art44_Co11,Art44_Co12a,Art44_Co12b,Art44_Co3,Art44_Co4,Art44_Co5,Art44_Co6ab,Art44_Co6c,Art44_Co7,Art44_Co8,B,CCo1,CCo1b,CCo1c,CCoTA,CCo2,CCoTP,CCoT5,CCoT5_100,CCoT5_75,CCoT5_50,CCo4,IndMec,RG,Pomeriggi,Incentivi,BuoniPasto,Gettoni,NottiFatte,NumReperibilita,Turnetti,DataRettifica,Motivazione) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"

            ' The INSERT lists 45 columns and 45 placeholders. Like the first routine, it binds by
            ' position, so the column list, the Add calls and the value indices 0 to 44 must stay
            ' in the same order.
            cm01 = New OleDbCommand(T_Sql, dc)

            ' Unlike D_Straordinario, this table has no IDProfessione, IDServizio,
            ' IDPesoQualifica, hour or text-total columns. Its Art44_*, CCo* and count fields are
            ' declared as SmallInt instead of UnsignedTinyInt.
            cm01.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))
            cm01.Parameters.Add(New OleDbParameter("Anno", OleDbType.Integer, 0, "Anno"))
            cm01.Parameters.Add(New OleDbParameter("Mese", OleDbType.UnsignedTinyInt, 0, "Mese"))
            cm01.Parameters.Add(New OleDbParameter("StrFer_IP", OleDbType.Integer, 0, "StrFer_IP"))
            cm01.Parameters.Add(New OleDbParameter("StrFoN_IP", OleDbType.Integer, 0, "StrFoN_IP"))
            cm01.Parameters.Add(New OleDbParameter("StrFeN_IP", OleDbType.Integer, 0, "StrFeN_IP"))
            cm01.Parameters.Add(New OleDbParameter("StrFer_GP", OleDbType.Integer, 0, "StrFer_GP"))
            cm01.Parameters.Add(New OleDbParameter("StrFoN_GP", OleDbType.Integer, 0, "StrFoN_GP"))
            cm01.Parameters.Add(New OleDbParameter("StrFeN_GP", OleDbType.Integer, 0, "StrFeN_GP"))
            cm01.Parameters.Add(New OleDbParameter("StrFer_RP", OleDbType.Integer, 0, "StrFer_RP"))
            cm01.Parameters.Add(New OleDbParameter("StrFoN_RP", OleDbType.Integer, 0, "StrFoN_RP"))
            cm01.Parameters.Add(New OleDbParameter("StrFeN_RP", OleDbType.Integer, 0, "StrFeN_RP"))
            cm01.Parameters.Add(New OleDbParameter("Art44_Co11", OleDbType.SmallInt, 0, "Art44_Co11"))
            cm01.Parameters.Add(New OleDbParameter("Art44_Co12a", OleDbType.SmallInt, 0, "Art44_Co12a"))
            cm01.Parameters.Add(New OleDbParameter("Art44_Co12b", OleDbType.SmallInt, 0, "Art44_Co12b"))
            cm01.Parameters.Add(New OleDbParameter("Art44_Co3", OleDbType.SmallInt, 0, "Art44_Co3"))
            cm01.Parameters.Add(New OleDbParameter("Art44_Co4", OleDbType.SmallInt, 0, "Art44_Co4"))
            cm01.Parameters.Add(New OleDbParameter("Art44_Co5", OleDbType.SmallInt, 0, "Art44_Co5"))
            cm01.Parameters.Add(New OleDbParameter("Art44_Co6ab", OleDbType.SmallInt, 0, "Art44_Co6ab"))
            cm01.Parameters.Add(New OleDbParameter("Art44_Co6c", OleDbType.SmallInt, 0, "Art44_Co6c"))
            cm01.Parameters.Add(New OleDbParameter("Art44_Co7", OleDbType.SmallInt, 0, "Art44_Co7"))
            cm01.Parameters.Add(New OleDbParameter("Art44_Co8", OleDbType.SmallInt, 0, "Art44_Co8"))
            cm01.Parameters.Add(New OleDbParameter("B", OleDbType.SmallInt, 0, "B"))
            cm01.Parameters.Add(New OleDbParameter("CCo1", OleDbType.SmallInt, 0, "CCo1"))
            cm01.Parameters.Add(New OleDbParameter("CCo1b", OleDbType.SmallInt, 0, "CCo1b"))
            cm01.Parameters.Add(New OleDbParameter("CCo1c", OleDbType.SmallInt, 0, "CCo1c"))
            cm01.Parameters.Add(New OleDbParameter("CCoTA", OleDbType.SmallInt, 0, "CCoTA"))
            cm01.Parameters.Add(New OleDbParameter("CCo2", OleDbType.SmallInt, 0, "CCo2"))
            cm01.Parameters.Add(New OleDbParameter("CCoTP", OleDbType.SmallInt, 0, "CCoTP"))
            cm01.Parameters.Add(New OleDbParameter("CCoT5", OleDbType.SmallInt, 0, "CCoT5"))
            cm01.Parameters.Add(New OleDbParameter("CCoT5_100", OleDbType.SmallInt, 0, "CCoT5_100"))
            cm01.Parameters.Add(New OleDbParameter("CCoT5_75", OleDbType.SmallInt, 0, "CCoT5_75"))
            cm01.Parameters.Add(New OleDbParameter("CCoT5_50", OleDbType.SmallInt, 0, "CCoT5_50"))
            cm01.Parameters.Add(New OleDbParameter("CCo4", OleDbType.SmallInt, 0, "CCo4"))
            cm01.Parameters.Add(New OleDbParameter("IndMec", OleDbType.SmallInt, 0, "IndMec"))
            cm01.Parameters.Add(New OleDbParameter("RG", OleDbType.SmallInt, 0, "RG"))
            cm01.Parameters.Add(New OleDbParameter("Pomeriggi", OleDbType.SmallInt, 0, "Pomeriggi"))
            cm01.Parameters.Add(New OleDbParameter("Incentivi", OleDbType.SmallInt, 0, "Incentivi"))
            cm01.Parameters.Add(New OleDbParameter("BuoniPasto", OleDbType.SmallInt, 0, "BuoniPasto"))
            cm01.Parameters.Add(New OleDbParameter("Gettoni", OleDbType.SmallInt, 0, "Gettoni"))
            cm01.Parameters.Add(New OleDbParameter("NottiFatte", OleDbType.SmallInt, 0, "NottiFatte"))
            cm01.Parameters.Add(New OleDbParameter("NumReperibilita", OleDbType.SmallInt, 0, "NumReperibilita"))
            cm01.Parameters.Add(New OleDbParameter("Turnetti", OleDbType.SmallInt, 0, "Turnetti"))
            ' DataRettifica is bound as a DBDate, which carries only a date. Motivazione is text
            ' of up to 100 characters.
            cm01.Parameters.Add(New OleDbParameter("DataRettifica", OleDbType.DBDate, 0, "DataRettifica"))
            cm01.Parameters.Add(New OleDbParameter("Motivazione", OleDbType.VarWChar, 100, "Motivazione"))

            ' Index 0 to 2 identify the employee and month. Indices 3 through 42 (the Str*_P
            ' fields through Turnetti) are all zero.
            cm01.Parameters(0).Value = iIDDipendente
            cm01.Parameters(1).Value = iAnno
            cm01.Parameters(2).Value = iMese
            cm01.Parameters(3).Value = 0
            cm01.Parameters(4).Value = 0
            cm01.Parameters(5).Value = 0
            cm01.Parameters(6).Value = 0
            cm01.Parameters(7).Value = 0
            cm01.Parameters(8).Value = 0
            cm01.Parameters(9).Value = 0
            cm01.Parameters(10).Value = 0
            cm01.Parameters(11).Value = 0
            cm01.Parameters(12).Value = 0
            cm01.Parameters(13).Value = 0
            cm01.Parameters(14).Value = 0
            cm01.Parameters(15).Value = 0
            cm01.Parameters(16).Value = 0
            cm01.Parameters(17).Value = 0
            cm01.Parameters(18).Value = 0
            cm01.Parameters(19).Value = 0
            cm01.Parameters(20).Value = 0
            cm01.Parameters(21).Value = 0
            cm01.Parameters(22).Value = 0
            cm01.Parameters(23).Value = 0
            cm01.Parameters(24).Value = 0
            cm01.Parameters(25).Value = 0
            cm01.Parameters(26).Value = 0
            cm01.Parameters(27).Value = 0
            cm01.Parameters(28).Value = 0
            cm01.Parameters(29).Value = 0
            cm01.Parameters(30).Value = 0
            cm01.Parameters(31).Value = 0
            cm01.Parameters(32).Value = 0
            cm01.Parameters(33).Value = 0
            cm01.Parameters(34).Value = 0
            cm01.Parameters(35).Value = 0
            cm01.Parameters(36).Value = 0
            cm01.Parameters(37).Value = 0
            cm01.Parameters(38).Value = 0
            cm01.Parameters(39).Value = 0
            cm01.Parameters(40).Value = 0
            cm01.Parameters(41).Value = 0
            cm01.Parameters(42).Value = 0
            ' Today supplies the current date with no time part, so the row records the day it was
            ' created as DataRettifica.
            cm01.Parameters(43).Value = Today
            ' Motivazione starts as an empty string, not DBNull.
            cm01.Parameters(44).Value = ""

            ' A rejected insert, such as a duplicate row or a type mismatch, raises an exception
            ' that goes to the Catch below.
            cm01.ExecuteNonQuery()

            ' On success, the connection is closed again only if it was closed on entry. The
            ' Finally block repeats this through the flag, and a second Close has no effect.
            If ConnessioneInIngresso = System.Data.ConnectionState.Closed Then
                dc.Close()
            End If

        Catch ex As Exception
            ' As in the first routine, the error is shown and swallowed, so the caller continues
            ' normally.
            MessageBox.Show(ex.Message)
        Finally
            ' Disposes the single INSERT command and closes the connection only when this routine
            ' opened it, on both the success and the failure path.
            If cm01 IsNot Nothing Then cm01.Dispose()
            If ConnessioneApertaQui Then dc.Close()
        End Try

    End Sub

#End Region

End Module
