' Copies monthly overtime rows from a source table, read over ODBC, into the OverTime database.
' Each usable source row becomes one D_Straordinario row plus one zeroed D_StraordinarioRMP row.
' ImportStraordinari reads the source sorted by Nominativo and Mese. On each new name it splits
' the name into surname and first name, maps it to an employee ID through
' DetNominativoToIDDipendente, and reads that employee's profession, service, counting scheme and
' two flag strings. Those values are reused for every following row with the same name. Row values
' are copied, set to zero or derived from the flags, with different source columns when the table
' is DatLMed; any exception ends the import with a message box.
#Region " Imports namespaces"
Imports System.Data.OleDb
Imports Microsoft.Data.Odbc
Imports Microsoft.Win32
Imports ADODB
#End Region

Partial Public Class FrmImportStorico
    Inherits System.Windows.Forms.Form

#Region " Funzioni di ricerca di FileXls "

    ''' <summary>
    ''' sTabella is pasted into the SELECT as a table name. Only the exact value "DatLMed" picks the
    ''' first column layout. Any other name uses the second layout, which expects columns such as
    ''' StrFnF, B, CCo1b, RP100, CCo4 and Turnetti to exist in the source. Progress goes to
    ''' lblAvanzamento and errors to a message box, so the caller gets no return value and no
    ''' exception.
    ''' </summary>
    Private Sub ImportStraordinari(ByVal sTabella As String)

        ' cn serves only the source reader rdrSel; cmdInsert, cmdInsertRMP and every cmdCheck run
        ' on dcDBOverTime.
        Dim cn As OdbcConnection
        Dim cmdDel As OleDbCommand
        Dim cmdInsert As OleDbCommand
        Dim cmdInsertRMP As OleDbCommand
        Dim cmdSelect As OdbcCommand
        Dim cmdCheck As OleDbCommand
        Dim rdrSel As OdbcDataReader
        Dim rdrCheck As OleDbDataReader
        Dim strConnString As String
        Dim sSQL As String
        ' Progress counter shown in lblAvanzamento.
        Dim i As Integer
        ' Holds -1 when the current name could not be matched; otherwise it is the employee ID
        ' that every following row with the same name is written under.
        Dim nIDDipendente As Integer
        ' Counting scheme read from D_SchemaLavoro; its only use is deriving the Turno value.
        Dim nIDConteggio As Integer
        Dim sCognome As String
        Dim sNome As String
        Dim nSpazio As Integer
        Dim nIDServizio As Integer
        ' A Byte, so the IDProfessione value read from D_Amministrazione must lie between 0 and
        ' 255.
        Dim nIDProfessione As Byte
        ' These seven flags come from positions 0 to 6 of the Ind_Art44 string, in declaration
        ' order, and each is True only when its character is an A.
        Dim bG_Art53Co3 As Boolean
        Dim bG_Art53Co2 As Boolean
        Dim bG_Art53Co1 As Boolean
        Dim bG_Art53Co1bis As Boolean
        Dim bG_Art53Co1ter As Boolean
        Dim bInd_Art53Co1b As Boolean
        Dim bG_Art44Co8 As Boolean
        ' These five flags come from Ind_Altre: bInd_B from position 0, bInd_RG from 1, bInd_Bp
        ' from 2, bInd_Art53Co1 from 3 and bInd_TI from 4.
        Dim bInd_B As Boolean
        Dim bInd_Art53Co1 As Boolean
        Dim bInd_RG As Boolean
        Dim bInd_TI As Boolean
        Dim bInd_Bp As Boolean
        Dim sCategoria As String
        ' Name on the previous source row. Comparing against it means the employee lookups run
        ' once per run of equal names, which depends on the ORDER BY Nominativo in the SELECT.
        Dim sNominativo As String
        Dim sRX As String

        ' Everything from opening the connections to the last insert runs in this Try. An
        ' exception at any step shows its message and stops the import, while rows already
        ' inserted stay written, because this method opens no transaction.
        Try

            ' =========================
            ' Apro connessione al DBase
            ' =========================

            strConnString = "DSN=MS xBase Personal;"

            ' The source connection stays open for the whole loop, because rdrSel is forward-only
            ' and fetches rows as Read advances.
            cn = New OdbcConnection(strConnString)
            cn.Open()

            ' =========================
            ' Apro connessione a OverTime
            ' =========================
            dcDBOverTime.Open()

            ' ========================================
            ' Seleziono il tipo di elaborazione
            ' ========================================

            Dim sSqlOrder As String = " ORDER BY Nominativo,Mese"
            ' Sorting by Nominativo keeps each person's rows together, which the name-change test
            ' in the loop relies on; within one person the rows come in Mese order.
            sSQL = "SELECT * FROM " & sTabella & sSqlOrder
            cmdSelect = New OdbcCommand(sSQL, cn)
            ' While rdrSel holds cn, every lookup and insert goes through dcDBOverTime rather than
            ' the source connection.
            rdrSel = cmdSelect.ExecuteReader

            ' OleDb binds ? markers by position, not by name, so the Parameters.Add calls below
            ' must follow this column order exactly. The parameter names only serve the
            ' Parameters("...") lookups inside the loop.
            sSQL = "INSERT INTO D_Straordinario(IDDipendente,Anno,Mese,IDProfessione,IDServizio,IDPesoQualifica,OreAutocertificate,BonusMalusMinuti,BonusMalusMinutiOL,OreLavorate,GiorniLavorati,OreDovute,GiorniDovuti,OreDaDare_Maturato,Recupero_Maturato,Recupero_Preso,Recupero_PresoCNG,Recupero_PresoCNM,Straordinario_PresoCNA,StrFer_I,StrFoN_I,StrFeN_I,StrMaxMensile_I,StrFer_G,StrFoN_G,StrFeN_G,StrMaxMensile_G,StrFer_R,StrFoN_R,StrFeN_R,StrMaxMensile_R,StrFer_IP,StrFoN_IP,StrFeN_IP,StrFer_GP,StrFoN_GP,StrFeN_GP,StrFer_RP,StrFoN_RP,StrFeN_RP,Art44_Co11,Art44_Co12a,Art44_Co12b,Art44_Co3,Art44_Co4,Art44_Co5,Art44_Co6ab,Art44_Co6c,Art44_Co7,Art44_Co8,B,CCo1,CCo1b,CCo1c,CCoTA,CCo2,CCoTP,CCoT5,CCoT5_100,CCoT5_75,CCoT5_50,CCo4,IndMec,RG,Pomeriggi,Incentivi,BuoniPasto,Gettoni,NottiFatte,NumReperibilita,RX,Categoria,Turnetti,Turno) " & _
                    "VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"

            ' Built once and reused for every source row; only the parameter values change inside
            ' the loop.
            cmdInsert = New OleDbCommand(sSQL, dcDBOverTime)

            cmdInsert.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))
            cmdInsert.Parameters.Add(New OleDbParameter("Anno", OleDbType.Integer, 0, "Anno"))
            ' Mese and most counters are declared UnsignedTinyInt, so the values placed in them
            ' must fall between 0 and 255.
            cmdInsert.Parameters.Add(New OleDbParameter("Mese", OleDbType.UnsignedTinyInt, 0, "Mese"))
            cmdInsert.Parameters.Add(New OleDbParameter("IDProfessione", OleDbType.UnsignedTinyInt, 0, "IDProfessione"))
            cmdInsert.Parameters.Add(New OleDbParameter("IDServizio", OleDbType.Integer, 0, "IDServizio"))
            cmdInsert.Parameters.Add(New OleDbParameter("IDPesoQualifica", OleDbType.UnsignedTinyInt, 0, "IDPesoQualifica"))
            cmdInsert.Parameters.Add(New OleDbParameter("OreAutocertificate", OleDbType.UnsignedTinyInt, 0, "OreAutocertificate"))
            cmdInsert.Parameters.Add(New OleDbParameter("BonusMalusMinuti", OleDbType.Integer, 0, "BonusMalusMinuti"))
            cmdInsert.Parameters.Add(New OleDbParameter("BonusMalusMinutiOL", OleDbType.Integer, 0, "BonusMalusMinutiOL"))
            cmdInsert.Parameters.Add(New OleDbParameter("OreLavorate", OleDbType.Integer, 0, "OreLavorate"))
            cmdInsert.Parameters.Add(New OleDbParameter("GiorniLavorati", OleDbType.UnsignedTinyInt, 0, "GiorniLavorati"))
            cmdInsert.Parameters.Add(New OleDbParameter("OreDovute", OleDbType.Integer, 0, "OreDovute"))
            cmdInsert.Parameters.Add(New OleDbParameter("GiorniDovuti", OleDbType.UnsignedTinyInt, 0, "GiorniDovuti"))
            ' This import writes these six VarWChar columns as empty strings on every row.
            cmdInsert.Parameters.Add(New OleDbParameter("OreDaDare_Maturato", OleDbType.VarWChar, 7, "OreDaDare_Maturato"))
            cmdInsert.Parameters.Add(New OleDbParameter("Recupero_Maturato", OleDbType.VarWChar, 7, "Recupero_Maturato"))
            cmdInsert.Parameters.Add(New OleDbParameter("Recupero_Preso", OleDbType.VarWChar, 7, "Recupero_Preso"))
            cmdInsert.Parameters.Add(New OleDbParameter("Recupero_PresoCNG", OleDbType.VarWChar, 7, "Recupero_PresoCNG"))
            cmdInsert.Parameters.Add(New OleDbParameter("Recupero_PresoCNM", OleDbType.VarWChar, 7, "Recupero_PresoCNM"))
            cmdInsert.Parameters.Add(New OleDbParameter("Straordinario_PresoCNA", OleDbType.VarWChar, 7, "Straordinario_PresoCNA"))
            cmdInsert.Parameters.Add(New OleDbParameter("StrFer_I", OleDbType.Integer, 0, "StrFer_I"))
            cmdInsert.Parameters.Add(New OleDbParameter("StrFoN_I", OleDbType.Integer, 0, "StrFoN_I"))
            cmdInsert.Parameters.Add(New OleDbParameter("StrFeN_I", OleDbType.Integer, 0, "StrFeN_I"))
            cmdInsert.Parameters.Add(New OleDbParameter("StrMaxMensile_I", OleDbType.Integer, 0, "StrMaxMensile_I"))
            cmdInsert.Parameters.Add(New OleDbParameter("StrFer_G", OleDbType.Integer, 0, "StrFer_G"))
            cmdInsert.Parameters.Add(New OleDbParameter("StrFoN_G", OleDbType.Integer, 0, "StrFoN_G"))
            cmdInsert.Parameters.Add(New OleDbParameter("StrFeN_G", OleDbType.Integer, 0, "StrFeN_G"))
            cmdInsert.Parameters.Add(New OleDbParameter("StrMaxMensile_G", OleDbType.Integer, 0, "StrMaxMensile_G"))
            cmdInsert.Parameters.Add(New OleDbParameter("StrFer_R", OleDbType.Integer, 0, "StrFer_R"))
            cmdInsert.Parameters.Add(New OleDbParameter("StrFoN_R", OleDbType.Integer, 0, "StrFoN_R"))
            cmdInsert.Parameters.Add(New OleDbParameter("StrFeN_R", OleDbType.Integer, 0, "StrFeN_R"))
            cmdInsert.Parameters.Add(New OleDbParameter("StrMaxMensile_R", OleDbType.Integer, 0, "StrMaxMensile_R"))
            cmdInsert.Parameters.Add(New OleDbParameter("StrFer_IP", OleDbType.Integer, 0, "StrFer_IP"))
            cmdInsert.Parameters.Add(New OleDbParameter("StrFoN_IP", OleDbType.Integer, 0, "StrFoN_IP"))
            cmdInsert.Parameters.Add(New OleDbParameter("StrFeN_IP", OleDbType.Integer, 0, "StrFeN_IP"))
            cmdInsert.Parameters.Add(New OleDbParameter("StrFer_GP", OleDbType.Integer, 0, "StrFer_GP"))
            cmdInsert.Parameters.Add(New OleDbParameter("StrFoN_GP", OleDbType.Integer, 0, "StrFoN_GP"))
            cmdInsert.Parameters.Add(New OleDbParameter("StrFeN_GP", OleDbType.Integer, 0, "StrFeN_GP"))
            cmdInsert.Parameters.Add(New OleDbParameter("StrFer_RP", OleDbType.Integer, 0, "StrFer_RP"))
            cmdInsert.Parameters.Add(New OleDbParameter("StrFoN_RP", OleDbType.Integer, 0, "StrFoN_RP"))
            cmdInsert.Parameters.Add(New OleDbParameter("StrFeN_RP", OleDbType.Integer, 0, "StrFeN_RP"))
            cmdInsert.Parameters.Add(New OleDbParameter("Art44_Co11", OleDbType.UnsignedTinyInt, 0, "Art44_Co11"))
            cmdInsert.Parameters.Add(New OleDbParameter("Art44_Co12a", OleDbType.UnsignedTinyInt, 0, "Art44_Co12a"))
            cmdInsert.Parameters.Add(New OleDbParameter("Art44_Co12b", OleDbType.UnsignedTinyInt, 0, "Art44_Co12b"))
            cmdInsert.Parameters.Add(New OleDbParameter("Art44_Co3", OleDbType.UnsignedTinyInt, 0, "Art44_Co3"))
            cmdInsert.Parameters.Add(New OleDbParameter("Art44_Co4", OleDbType.UnsignedTinyInt, 0, "Art44_Co4"))
            cmdInsert.Parameters.Add(New OleDbParameter("Art44_Co5", OleDbType.UnsignedTinyInt, 0, "Art44_Co5"))
            cmdInsert.Parameters.Add(New OleDbParameter("Art44_Co6ab", OleDbType.UnsignedTinyInt, 0, "Art44_Co6ab"))
            cmdInsert.Parameters.Add(New OleDbParameter("Art44_Co6c", OleDbType.UnsignedTinyInt, 0, "Art44_Co6c"))
            cmdInsert.Parameters.Add(New OleDbParameter("Art44_Co7", OleDbType.UnsignedTinyInt, 0, "Art44_Co7"))
            cmdInsert.Parameters.Add(New OleDbParameter("Art44_Co8", OleDbType.UnsignedTinyInt, 0, "Art44_Co8"))
            cmdInsert.Parameters.Add(New OleDbParameter("B", OleDbType.UnsignedTinyInt, 0, "B"))
            cmdInsert.Parameters.Add(New OleDbParameter("CCo1", OleDbType.UnsignedTinyInt, 0, "CCo1"))
            cmdInsert.Parameters.Add(New OleDbParameter("CCo1b", OleDbType.UnsignedTinyInt, 0, "CCo1b"))
            cmdInsert.Parameters.Add(New OleDbParameter("CCo1c", OleDbType.UnsignedTinyInt, 0, "CCo1c"))
            cmdInsert.Parameters.Add(New OleDbParameter("CCoTA", OleDbType.UnsignedTinyInt, 0, "CCoTA"))
            cmdInsert.Parameters.Add(New OleDbParameter("CCo2", OleDbType.UnsignedTinyInt, 0, "CCo2"))
            cmdInsert.Parameters.Add(New OleDbParameter("CCoTP", OleDbType.UnsignedTinyInt, 0, "CCoTP"))
            cmdInsert.Parameters.Add(New OleDbParameter("CCoT5", OleDbType.UnsignedTinyInt, 0, "CCoT5"))
            cmdInsert.Parameters.Add(New OleDbParameter("CCoT5_100", OleDbType.UnsignedTinyInt, 0, "CCoT5_100"))
            cmdInsert.Parameters.Add(New OleDbParameter("CCoT5_75", OleDbType.UnsignedTinyInt, 0, "CCoT5_75"))
            cmdInsert.Parameters.Add(New OleDbParameter("CCoT5_50", OleDbType.UnsignedTinyInt, 0, "CCoT5_50"))
            cmdInsert.Parameters.Add(New OleDbParameter("CCo4", OleDbType.UnsignedTinyInt, 0, "CCo4"))
            cmdInsert.Parameters.Add(New OleDbParameter("IndMec", OleDbType.UnsignedTinyInt, 0, "IndMec"))
            cmdInsert.Parameters.Add(New OleDbParameter("RG", OleDbType.UnsignedTinyInt, 0, "RG"))
            cmdInsert.Parameters.Add(New OleDbParameter("Pomeriggi", OleDbType.UnsignedTinyInt, 0, "Pomeriggi"))
            cmdInsert.Parameters.Add(New OleDbParameter("Incentivi", OleDbType.UnsignedTinyInt, 0, "Incentivi"))
            cmdInsert.Parameters.Add(New OleDbParameter("BuoniPasto", OleDbType.UnsignedTinyInt, 0, "BuoniPasto"))
            cmdInsert.Parameters.Add(New OleDbParameter("Gettoni", OleDbType.UnsignedTinyInt, 0, "Gettoni"))
            cmdInsert.Parameters.Add(New OleDbParameter("NottiFatte", OleDbType.UnsignedTinyInt, 0, "NottiFatte"))
            cmdInsert.Parameters.Add(New OleDbParameter("NumReperibilita", OleDbType.UnsignedTinyInt, 0, "NumReperibilita"))
            ' RX and Categoria receive the strings read from D_SchemaLavoro for the current
            ' employee.
            cmdInsert.Parameters.Add(New OleDbParameter("RX", OleDbType.VarWChar, 5, "RX"))
            cmdInsert.Parameters.Add(New OleDbParameter("Categoria", OleDbType.VarWChar, 5, "Categoria"))
            cmdInsert.Parameters.Add(New OleDbParameter("Turnetti", OleDbType.UnsignedTinyInt, 0, "Turnetti"))
            cmdInsert.Parameters.Add(New OleDbParameter("Turno", OleDbType.UnsignedTinyInt, 0, "Turno"))

            ' The 45 columns listed here match the 45 Add calls below, whose order fixes the
            ' indexes 0 to 44 that the loop uses to set values.
            sSQL = "INSERT INTO D_StraordinarioRMP(IDDipendente,Anno,Mese,StrFer_IP,StrFoN_IP,StrFeN_IP,StrFer_GP,StrFoN_GP,StrFeN_GP,StrFer_RP,StrFoN_RP,StrFeN_RP,Art44_Co11,Art44_Co12a,Art44_Co12b,Art44_Co3,Art44_Co4,Art44_Co5,Art44_Co6ab,Art44_Co6c,Art44_Co7,Art44_Co8,B,CCo1,CCo1b,CCo1c,CCoTA,CCo2,CCoTP,CCoT5,CCoT5_100,CCoT5_75,CCoT5_50,CCo4,IndMec,RG,Pomeriggi,Incentivi,BuoniPasto,Gettoni,NottiFatte,NumReperibilita,Turnetti,DataRettifica,Motivazione) " & _
                    "VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"

            ' Runs on the same OverTime connection as cmdInsert. Each written month produces one
            ' row here right after its D_Straordinario row.
            cmdInsertRMP = New OleDbCommand(sSQL, dcDBOverTime)

            cmdInsertRMP.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("Anno", OleDbType.Integer, 0, "Anno"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("Mese", OleDbType.UnsignedTinyInt, 0, "Mese"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("StrFer_IP", OleDbType.Integer, 0, "StrFer_IP"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("StrFoN_IP", OleDbType.Integer, 0, "StrFoN_IP"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("StrFeN_IP", OleDbType.Integer, 0, "StrFeN_IP"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("StrFer_GP", OleDbType.Integer, 0, "StrFer_GP"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("StrFoN_GP", OleDbType.Integer, 0, "StrFoN_GP"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("StrFeN_GP", OleDbType.Integer, 0, "StrFeN_GP"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("StrFer_RP", OleDbType.Integer, 0, "StrFer_RP"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("StrFoN_RP", OleDbType.Integer, 0, "StrFoN_RP"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("StrFeN_RP", OleDbType.Integer, 0, "StrFeN_RP"))
            ' From Art44_Co11 on, these parameters are SmallInt, unlike the UnsignedTinyInt
            ' parameters that cmdInsert uses for the same column names.
            cmdInsertRMP.Parameters.Add(New OleDbParameter("Art44_Co11", OleDbType.SmallInt, 0, "Art44_Co11"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("Art44_Co12a", OleDbType.SmallInt, 0, "Art44_Co12a"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("Art44_Co12b", OleDbType.SmallInt, 0, "Art44_Co12b"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("Art44_Co3", OleDbType.SmallInt, 0, "Art44_Co3"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("Art44_Co4", OleDbType.SmallInt, 0, "Art44_Co4"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("Art44_Co5", OleDbType.SmallInt, 0, "Art44_Co5"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("Art44_Co6ab", OleDbType.SmallInt, 0, "Art44_Co6ab"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("Art44_Co6c", OleDbType.SmallInt, 0, "Art44_Co6c"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("Art44_Co7", OleDbType.SmallInt, 0, "Art44_Co7"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("Art44_Co8", OleDbType.SmallInt, 0, "Art44_Co8"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("B", OleDbType.SmallInt, 0, "B"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("CCo1", OleDbType.SmallInt, 0, "CCo1"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("CCo1b", OleDbType.SmallInt, 0, "CCo1b"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("CCo1c", OleDbType.SmallInt, 0, "CCo1c"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("CCoTA", OleDbType.SmallInt, 0, "CCoTA"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("CCo2", OleDbType.SmallInt, 0, "CCo2"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("CCoTP", OleDbType.SmallInt, 0, "CCoTP"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("CCoT5", OleDbType.SmallInt, 0, "CCoT5"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("CCoT5_100", OleDbType.SmallInt, 0, "CCoT5_100"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("CCoT5_75", OleDbType.SmallInt, 0, "CCoT5_75"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("CCoT5_50", OleDbType.SmallInt, 0, "CCoT5_50"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("CCo4", OleDbType.SmallInt, 0, "CCo4"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("IndMec", OleDbType.SmallInt, 0, "IndMec"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("RG", OleDbType.SmallInt, 0, "RG"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("Pomeriggi", OleDbType.SmallInt, 0, "Pomeriggi"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("Incentivi", OleDbType.SmallInt, 0, "Incentivi"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("BuoniPasto", OleDbType.SmallInt, 0, "BuoniPasto"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("Gettoni", OleDbType.SmallInt, 0, "Gettoni"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("NottiFatte", OleDbType.SmallInt, 0, "NottiFatte"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("NumReperibilita", OleDbType.SmallInt, 0, "NumReperibilita"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("Turnetti", OleDbType.SmallInt, 0, "Turnetti"))
            ' The loop fills this DBDate parameter with Today, the current date without a time
            ' part.
            cmdInsertRMP.Parameters.Add(New OleDbParameter("DataRettifica", OleDbType.DBDate, 0, "DataRettifica"))
            cmdInsertRMP.Parameters.Add(New OleDbParameter("Motivazione", OleDbType.VarWChar, 100, "Motivazione"))

            ' i counts every source row with a non-null Nominativo, including rows skipped for an
            ' unmatched name or a non-numeric Mese, so the label shows rows read rather than rows
            ' inserted.
            i = 0

            sNominativo = ""

            ' Each Read moves to the next source row; the loop ends when the reader runs out of
            ' rows.
            Do While rdrSel.Read()
                ' Rows whose name is DBNull are skipped entirely. They are not counted and do not
                ' change the cached employee values.
                If rdrSel("Nominativo") IsNot DBNull.Value Then

                    ' ----------------------------------------------------------------
                    '  Cerco eventualmente il dipendente nel piano
                    ' ----------------------------------------------------------------
                    If rdrSel("Nominativo") <> sNominativo Then

                        ' The lookup runs only when the name changes. Rows that repeat the
                        ' previous name reuse nIDDipendente and every value read below, including
                        ' -1 when that name did not match.
                        sNominativo = rdrSel("Nominativo")
                        ' Text before the first space goes to sCognome and everything after it to
                        ' sNome, each lowercased and then passed to InizialeMaiuscola. For
                        ' example "AAA BBB CCC" gives sCognome from "aaa" and sNome from "bbb
                        ' ccc". A name with no space is treated as unmatched, and its rows are
                        ' skipped.
                        nSpazio = sNominativo.IndexOf(" ")

                        If nSpazio >= 0 Then
                            sCognome = InizialeMaiuscola(sNominativo.Substring(0, nSpazio).ToLower)
                            sNome = InizialeMaiuscola(sNominativo.Substring(nSpazio + 1).ToLower)

                            ' The capitalized parts are matched against the OverTime data. A
                            ' result of -1 is treated as no match, the same value used for a name
                            ' without a space.
                            nIDDipendente = DetNominativoToIDDipendente(dcDBOverTime, sCognome, sNome)
                        Else
                            nIDDipendente = -1
                        End If

                        ' For a matched employee, the profession, service, scheme, flags,
                        ' Categoria and RX below are read once and then kept for all of that
                        ' employee's rows.
                        If nIDDipendente <> -1 Then

                            ' Read is expected to find a row. With no D_Amministrazione row for
                            ' the employee, reading IDProfessione raises an exception and the
                            ' Catch stops the whole import.
                            cmdCheck = New OleDbCommand("SELECT * From D_Amministrazione Where IDDipendente = " & nIDDipendente, dcDBOverTime)
                            rdrCheck = cmdCheck.ExecuteReader
                            rdrCheck.Read()
                            nIDProfessione = rdrCheck("IDProfessione")
                            nIDServizio = rdrCheck("IDServizio")
                            rdrCheck.Close()

                            ' D_SchemaLavoro supplies the counting scheme, both flag strings,
                            ' Categoria and RX, and the same expectation of an existing row
                            ' applies.
                            cmdCheck = New OleDbCommand("SELECT * From D_SchemaLavoro Where IDDipendente = " & nIDDipendente, dcDBOverTime)
                            rdrCheck = cmdCheck.ExecuteReader
                            rdrCheck.Read()
                            nIDConteggio = rdrCheck("IDConteggio")

                            ' Ind_Art44 is cast to String, so it must not be DBNull and must hold
                            ' at least seven characters, because positions 0 to 6 are tested and a
                            ' shorter value makes Substring throw. For example, "AxAxxxx" sets
                            ' bG_Art53Co3 and bG_Art53Co1 and clears the other five.
                            If DirectCast(rdrCheck("Ind_Art44"), String).Substring(0, 1) = "A" Then
                                bG_Art53Co3 = True
                            Else
                                bG_Art53Co3 = False
                            End If
                            If DirectCast(rdrCheck("Ind_Art44"), String).Substring(1, 1) = "A" Then
                                bG_Art53Co2 = True
                            Else
                                bG_Art53Co2 = False
                            End If
                            If DirectCast(rdrCheck("Ind_Art44"), String).Substring(2, 1) = "A" Then
                                bG_Art53Co1 = True
                            Else
                                bG_Art53Co1 = False
                            End If
                            If DirectCast(rdrCheck("Ind_Art44"), String).Substring(3, 1) = "A" Then
                                bG_Art53Co1bis = True
                            Else
                                bG_Art53Co1bis = False
                            End If
                            If DirectCast(rdrCheck("Ind_Art44"), String).Substring(4, 1) = "A" Then
                                bG_Art53Co1ter = True
                            Else
                                bG_Art53Co1ter = False
                            End If
                            If DirectCast(rdrCheck("Ind_Art44"), String).Substring(5, 1) = "A" Then
                                bInd_Art53Co1b = True
                            Else
                                bInd_Art53Co1b = False
                            End If
                            If DirectCast(rdrCheck("Ind_Art44"), String).Substring(6, 1) = "A" Then
                                bG_Art44Co8 = True
                            Else
                                bG_Art44Co8 = False
                            End If

                            ' Ind_Altre must hold at least five characters. Position 4 is tested
                            ' before positions 2 and 3, but each test sets only its own flag, so
                            ' the order does not change the result.
                            If DirectCast(rdrCheck("Ind_Altre"), String).Substring(0, 1) = "A" Then
                                bInd_B = True
                            Else
                                bInd_B = False
                            End If
                            If DirectCast(rdrCheck("Ind_Altre"), String).Substring(1, 1) = "A" Then
                                bInd_RG = True
                            Else
                                bInd_RG = False
                            End If
                            If DirectCast(rdrCheck("Ind_Altre"), String).Substring(4, 1) = "A" Then
                                bInd_TI = True
                            Else
                                bInd_TI = False
                            End If
                            If DirectCast(rdrCheck("Ind_Altre"), String).Substring(2, 1) = "A" Then
                                bInd_Bp = True
                            Else
                                bInd_Bp = False
                            End If
                            If DirectCast(rdrCheck("Ind_Altre"), String).Substring(3, 1) = "A" Then
                                bInd_Art53Co1 = True
                            Else
                                bInd_Art53Co1 = False
                            End If

                            ' Both values are assigned to String variables, so a DBNull in
                            ' Categoria or RX raises an exception at this point.
                            sCategoria = rdrCheck("Categoria")
                            sRX = rdrCheck("RX")

                            ' Closed before the month rows are written, so only rdrSel stays open
                            ' while the inserts run.
                            rdrCheck.Close()
                        End If
                    End If

                    ' A row is written only for a matched employee and a Mese whose first four and
                    ' last two characters are numeric. For example, "200903" passes both tests,
                    ' while a row that fails either test is counted but not written.
                    If nIDDipendente <> -1 AndAlso _
                        IsNumeric(Strings.Left(rdrSel("Mese"), 4)) AndAlso _
                          IsNumeric(Strings.Right(rdrSel("Mese"), 2)) Then

                        cmdInsert.Parameters("IDDipendente").Value = nIDDipendente
                        ' With "200903", the four-character prefix becomes Anno 2009.
                        cmdInsert.Parameters("Anno").Value = CInt(Strings.Left(rdrSel("Mese"), 4))
                        ' The last two characters "03" become Mese 3, which fits the
                        ' UnsignedTinyInt parameter.
                        cmdInsert.Parameters("Mese").Value = CInt(Strings.Right(rdrSel("Mese"), 2))
                        cmdInsert.Parameters("IDProfessione").Value = nIDProfessione
                        cmdInsert.Parameters("IDServizio").Value = nIDServizio
                        ' Only the DatLMed layout has a PesoQual column; other tables get 0.
                        If sTabella = "DatLMed" Then
                            cmdInsert.Parameters("IDPesoQualifica").Value = IIf(Not IsDBNull(rdrSel("PesoQual")), rdrSel("PesoQual"), 0)
                        Else
                            cmdInsert.Parameters("IDPesoQualifica").Value = 0
                        End If
                        ' OreAutocertificate, BonusMalusMinuti and BonusMalusMinutiOL have no
                        ' source column and are written as 0.
                        cmdInsert.Parameters("OreAutocertificate").Value = 0
                        cmdInsert.Parameters("BonusMalusMinuti").Value = 0
                        cmdInsert.Parameters("BonusMalusMinutiOL").Value = 0
                        ' The source names cross over here: OreFatte and GiorniFatt fill the
                        ' worked columns, while OreLavorat and GiorniLavo fill the due columns.
                        ' GiorniLavo is also the day count used later for the Ind_Altre targets.
                        cmdInsert.Parameters("OreLavorate").Value = IIf(Not IsDBNull(rdrSel("OreFatte")), rdrSel("OreFatte"), 0)
                        cmdInsert.Parameters("GiorniLavorati").Value = IIf(Not IsDBNull(rdrSel("GiorniFatt")), rdrSel("GiorniFatt"), 0)
                        cmdInsert.Parameters("OreDovute").Value = IIf(Not IsDBNull(rdrSel("OreLavorat")), rdrSel("OreLavorat"), 0)
                        cmdInsert.Parameters("GiorniDovuti").Value = IIf(Not IsDBNull(rdrSel("GiorniLavo")), rdrSel("GiorniLavo"), 0)
                        cmdInsert.Parameters("OreDaDare_Maturato").Value = ""
                        cmdInsert.Parameters("Recupero_Maturato").Value = ""
                        cmdInsert.Parameters("Recupero_Preso").Value = ""
                        cmdInsert.Parameters("Recupero_PresoCNG").Value = ""
                        cmdInsert.Parameters("Recupero_PresoCNM").Value = ""
                        cmdInsert.Parameters("Straordinario_PresoCNA").Value = ""
                        ' The _I, _G and _R counters are written as 0, apart from StrMaxMensile_I;
                        ' the source overtime figures go to the _IP, _GP and _RP columns instead.
                        cmdInsert.Parameters("StrFer_I").Value = 0
                        cmdInsert.Parameters("StrFoN_I").Value = 0
                        cmdInsert.Parameters("StrFeN_I").Value = 0
                        ' IIf evaluates both of its branches before choosing one. The outer If is
                        ' therefore what keeps the multiplication away from a DBNull value. A
                        ' StrAutoriz of 10 is stored as 600.
                        If Not IsDBNull(rdrSel("StrAutoriz")) Then
                            cmdInsert.Parameters("StrMaxMensile_I").Value = IIf(Not IsDBNull(rdrSel("StrAutoriz")), rdrSel("StrAutoriz") * 60, 0)
                        Else
                            cmdInsert.Parameters("StrMaxMensile_I").Value = 0
                        End If
                        cmdInsert.Parameters("StrFer_G").Value = 0
                        cmdInsert.Parameters("StrFoN_G").Value = 0
                        cmdInsert.Parameters("StrFeN_G").Value = 0
                        cmdInsert.Parameters("StrMaxMensile_G").Value = 0
                        cmdInsert.Parameters("StrFer_R").Value = 0
                        cmdInsert.Parameters("StrFoN_R").Value = 0
                        cmdInsert.Parameters("StrFeN_R").Value = 0
                        cmdInsert.Parameters("StrMaxMensile_R").Value = 0
                        ' The Fer columns have the same source names in both layouts; only the FoN
                        ' and FeN columns below differ.
                        cmdInsert.Parameters("StrFer_IP").Value = IIf(Not IsDBNull(rdrSel("StrFer")), rdrSel("StrFer"), 0)
                        cmdInsert.Parameters("StrFer_GP").Value = IIf(Not IsDBNull(rdrSel("StrGFer")), rdrSel("StrGFer"), 0)
                        cmdInsert.Parameters("StrFer_RP").Value = IIf(Not IsDBNull(rdrSel("StrRFer")), rdrSel("StrRFer"), 0)
                        ' DatLMed reads StrFoN and StrFeN style columns. The other layout maps
                        ' StrFnF to the FoN target and StrFn to the FeN target, in the same way
                        ' for the I, G and R groups.
                        If sTabella = "DatLMed" Then
                            cmdInsert.Parameters("StrFoN_IP").Value = IIf(Not IsDBNull(rdrSel("StrFoN")), rdrSel("StrFoN"), 0)
                            cmdInsert.Parameters("StrFeN_IP").Value = IIf(Not IsDBNull(rdrSel("StrFeN")), rdrSel("StrFeN"), 0)
                            cmdInsert.Parameters("StrFoN_GP").Value = IIf(Not IsDBNull(rdrSel("StrGFoN")), rdrSel("StrGFoN"), 0)
                            cmdInsert.Parameters("StrFeN_GP").Value = IIf(Not IsDBNull(rdrSel("StrGFeN")), rdrSel("StrGFeN"), 0)
                            cmdInsert.Parameters("StrFoN_RP").Value = IIf(Not IsDBNull(rdrSel("StrRFoN")), rdrSel("StrRFoN"), 0)
                            cmdInsert.Parameters("StrFeN_RP").Value = IIf(Not IsDBNull(rdrSel("StrRFeN")), rdrSel("StrRFeN"), 0)
                        Else
                            cmdInsert.Parameters("StrFoN_IP").Value = IIf(Not IsDBNull(rdrSel("StrFnF")), rdrSel("StrFnF"), 0)
                            cmdInsert.Parameters("StrFeN_IP").Value = IIf(Not IsDBNull(rdrSel("StrFn")), rdrSel("StrFn"), 0)
                            cmdInsert.Parameters("StrFoN_GP").Value = IIf(Not IsDBNull(rdrSel("StrGFnF")), rdrSel("StrGFnF"), 0)
                            cmdInsert.Parameters("StrFeN_GP").Value = IIf(Not IsDBNull(rdrSel("StrGFn")), rdrSel("StrGFn"), 0)
                            cmdInsert.Parameters("StrFoN_RP").Value = IIf(Not IsDBNull(rdrSel("StrRFnF")), rdrSel("StrRFnF"), 0)
                            cmdInsert.Parameters("StrFeN_RP").Value = IIf(Not IsDBNull(rdrSel("StrRFn")), rdrSel("StrRFn"), 0)
                        End If
                        ' AndAlso skips the comparison when the value is DBNull. A negative
                        ' Art52Co1 such as -2 is written as 0, and 0 or any higher value is copied
                        ' as it is.
                        If Not IsDBNull(rdrSel("Art52Co1")) AndAlso rdrSel("Art52Co1") >= 0 Then
                            cmdInsert.Parameters("Art44_Co11").Value = rdrSel("Art52Co1")
                        Else
                            cmdInsert.Parameters("Art44_Co11").Value = 0
                        End If
                        ' The source Art52 columns go to Art44 targets through this fixed pairing:
                        ' Art52Co1 to Art44_Co11, Art52Co2a to Art44_Co12a and Art52Co2b to
                        ' Art44_Co12b.
                        cmdInsert.Parameters("Art44_Co12a").Value = IIf(Not IsDBNull(rdrSel("Art52Co2a")), rdrSel("Art52Co2a"), 0)
                        cmdInsert.Parameters("Art44_Co12b").Value = IIf(Not IsDBNull(rdrSel("Art52Co2b")), rdrSel("Art52Co2b"), 0)
                        ' When set, the flags from Ind_Art44 positions 0, 1, 3, 4 and 6 copy the
                        ' month's G_Lavorati count into their targets. Positions 2 and 5 give a
                        ' plain 1 or 0 instead, in Art44_Co5 and Art44_Co7.
                        If bG_Art53Co3 Then
                            cmdInsert.Parameters("Art44_Co3").Value = IIf(Not IsDBNull(rdrSel("G_Lavorati")), rdrSel("G_Lavorati"), 0)
                        Else
                            cmdInsert.Parameters("Art44_Co3").Value = 0
                        End If
                        If bG_Art53Co2 Then
                            cmdInsert.Parameters("Art44_Co4").Value = IIf(Not IsDBNull(rdrSel("G_Lavorati")), rdrSel("G_Lavorati"), 0)
                        Else
                            cmdInsert.Parameters("Art44_Co4").Value = 0
                        End If
                        ' bG_Art53Co1 writes a flat 1, not a day count.
                        cmdInsert.Parameters("Art44_Co5").Value = IIf(bG_Art53Co1, 1, 0)
                        If bG_Art53Co1bis Then
                            cmdInsert.Parameters("Art44_Co6ab").Value = IIf(Not IsDBNull(rdrSel("G_Lavorati")), rdrSel("G_Lavorati"), 0)
                        Else
                            cmdInsert.Parameters("Art44_Co6ab").Value = 0
                        End If
                        If bG_Art53Co1ter Then
                            cmdInsert.Parameters("Art44_Co6c").Value = IIf(Not IsDBNull(rdrSel("G_Lavorati")), rdrSel("G_Lavorati"), 0)
                        Else
                            cmdInsert.Parameters("Art44_Co6c").Value = 0
                        End If
                        ' bInd_Art53Co1b, taken from position 5 of Ind_Art44, writes a flat 1 or
                        ' 0.
                        cmdInsert.Parameters("Art44_Co7").Value = IIf(bInd_Art53Co1b, 1, 0)
                        If bG_Art44Co8 Then
                            cmdInsert.Parameters("Art44_Co8").Value = IIf(Not IsDBNull(rdrSel("G_Lavorati")), rdrSel("G_Lavorati"), 0)
                        Else
                            cmdInsert.Parameters("Art44_Co8").Value = 0
                        End If
                        ' DatLMed rows have none of the B or CCo columns, so all twelve are
                        ' written as 0; the other layout reads them from the source.
                        If sTabella = "DatLMed" Then
                            cmdInsert.Parameters("B").Value = 0
                            cmdInsert.Parameters("CCo1").Value = 0
                            cmdInsert.Parameters("CCo1b").Value = 0
                            cmdInsert.Parameters("CCo1c").Value = 0
                            cmdInsert.Parameters("CCoTA").Value = 0
                            cmdInsert.Parameters("CCo2").Value = 0
                            cmdInsert.Parameters("CCoTP").Value = 0
                            cmdInsert.Parameters("CCoT5").Value = 0
                            cmdInsert.Parameters("CCoT5_100").Value = 0
                            cmdInsert.Parameters("CCoT5_75").Value = 0
                            cmdInsert.Parameters("CCoT5_50").Value = 0
                            cmdInsert.Parameters("CCo4").Value = 0
                        Else
                            ' B here, and CCo4 below, become 1 when the source column holds any
                            ' non-null value, even 0. They become 0 only for DBNull.
                            cmdInsert.Parameters("B").Value = IIf(Not IsDBNull(rdrSel("B")), 1, 0)
                            ' CCo1 is filled from the source Turnetti column, the same column that
                            ' later fills Turnetti in this layout.
                            cmdInsert.Parameters("CCo1").Value = IIf(Not IsDBNull(rdrSel("Turnetti")), rdrSel("Turnetti"), 0)
                            cmdInsert.Parameters("CCo1b").Value = IIf(Not IsDBNull(rdrSel("CCo1b")), rdrSel("CCo1b"), 0)
                            cmdInsert.Parameters("CCo1c").Value = IIf(Not IsDBNull(rdrSel("CCo1c")), rdrSel("CCo1c"), 0)
                            cmdInsert.Parameters("CCoTA").Value = IIf(Not IsDBNull(rdrSel("CCoTA")), rdrSel("CCoTA"), 0)
                            cmdInsert.Parameters("CCo2").Value = IIf(Not IsDBNull(rdrSel("CCo2")), rdrSel("CCo2"), 0)
                            cmdInsert.Parameters("CCoTP").Value = IIf(Not IsDBNull(rdrSel("CCoTP")), rdrSel("CCoTP"), 0)
                            cmdInsert.Parameters("CCoT5").Value = IIf(Not IsDBNull(rdrSel("CCoT5")), rdrSel("CCoT5"), 0)
                            ' The IIf condition compares RP100 with 0, so the null test must come
                            ' first. Values of 0 or below, such as -5, are written as 0, and the
                            ' same rule applies to RP75 and RP50.
                            If Not IsDBNull(rdrSel("RP100")) Then
                                cmdInsert.Parameters("CCoT5_100").Value = IIf(rdrSel("RP100") > 0, rdrSel("RP100"), 0)
                            Else
                                cmdInsert.Parameters("CCoT5_100").Value = 0
                            End If
                            If Not IsDBNull(rdrSel("RP75")) Then
                                cmdInsert.Parameters("CCoT5_75").Value = IIf(rdrSel("RP75") > 0, rdrSel("RP75"), 0)
                            Else
                                cmdInsert.Parameters("CCoT5_75").Value = 0
                            End If
                            If Not IsDBNull(rdrSel("RP50")) Then
                                cmdInsert.Parameters("CCoT5_50").Value = IIf(rdrSel("RP50") > 0, rdrSel("RP50"), 0)
                            Else
                                cmdInsert.Parameters("CCoT5_50").Value = 0
                            End If
                            cmdInsert.Parameters("CCo4").Value = IIf(Not IsDBNull(rdrSel("CCo4")), 1, 0)
                        End If
                        ' When an Ind_Altre flag is set, it copies GiorniLavo into its target. A
                        ' cleared flag writes 0 whatever the source row holds.
                        If bInd_B Then
                            cmdInsert.Parameters("IndMec").Value = IIf(Not IsDBNull(rdrSel("GiorniLavo")), rdrSel("GiorniLavo"), 0)
                        Else
                            cmdInsert.Parameters("IndMec").Value = 0
                        End If
                        If bInd_RG Then
                            cmdInsert.Parameters("RG").Value = IIf(Not IsDBNull(rdrSel("GiorniLavo")), rdrSel("GiorniLavo"), 0)
                        Else
                            cmdInsert.Parameters("RG").Value = 0
                        End If
                        ' Pomeriggi follows position 4 of Ind_Altre, through bInd_TI.
                        If bInd_TI Then
                            cmdInsert.Parameters("Pomeriggi").Value = IIf(Not IsDBNull(rdrSel("GiorniLavo")), rdrSel("GiorniLavo"), 0)
                        Else
                            cmdInsert.Parameters("Pomeriggi").Value = 0
                        End If
                        ' Incentivi follows position 3 of Ind_Altre, through bInd_Art53Co1.
                        If bInd_Art53Co1 Then
                            cmdInsert.Parameters("Incentivi").Value = IIf(Not IsDBNull(rdrSel("GiorniLavo")), rdrSel("GiorniLavo"), 0)
                        Else
                            cmdInsert.Parameters("Incentivi").Value = 0
                        End If
                        ' BuoniPasto follows position 2 of Ind_Altre, through bInd_Bp.
                        If bInd_Bp Then
                            cmdInsert.Parameters("BuoniPasto").Value = IIf(Not IsDBNull(rdrSel("GiorniLavo")), rdrSel("GiorniLavo"), 0)
                        Else
                            cmdInsert.Parameters("BuoniPasto").Value = 0
                        End If
                        ' Only the DatLMed layout has a Gettoni column; other tables get 0.
                        If sTabella = "DatLMed" Then
                            cmdInsert.Parameters("Gettoni").Value = IIf(Not IsDBNull(rdrSel("Gettoni")), rdrSel("Gettoni"), 0)
                        Else
                            cmdInsert.Parameters("Gettoni").Value = 0
                        End If
                        ' NottiFatte and NumRep are read the same way in both layouts, and DBNull
                        ' becomes 0.
                        cmdInsert.Parameters("NottiFatte").Value = IIf(Not IsDBNull(rdrSel("NottiFatte")), rdrSel("NottiFatte"), 0)
                        cmdInsert.Parameters("NumReperibilita").Value = IIf(Not IsDBNull(rdrSel("NumRep")), rdrSel("NumRep"), 0)
                        ' Every month row repeats the employee's RX and Categoria values read from
                        ' D_SchemaLavoro.
                        cmdInsert.Parameters("RX").Value = sRX
                        cmdInsert.Parameters("Categoria").Value = sCategoria
                        ' DatLMed has no Turnetti column, so it gets 0; the other layout copies
                        ' the source value.
                        If sTabella = "DatLMed" Then
                            cmdInsert.Parameters("Turnetti").Value = 0
                        Else
                            cmdInsert.Parameters("Turnetti").Value = IIf(Not IsDBNull(rdrSel("Turnetti")), rdrSel("Turnetti"), 0)
                        End If
                        ' The nested IIf turns the counting scheme into a shift code. 9 gives 3;
                        ' 6, 7 or 8 give 2; any other value, such as 1 or 10, gives 1.
                        cmdInsert.Parameters("Turno").Value = IIf(nIDConteggio = 9, 3, IIf(nIDConteggio = 6 Or nIDConteggio = 7 Or nIDConteggio = 8, 2, 1))

                        ' Each row is written as soon as its parameters are set. If this insert
                        ' fails, the Catch ends the loop and no RMP row is written for this month.
                        cmdInsert.ExecuteNonQuery()

                        ' RMP parameters are set by position, so these indexes must match the Add
                        ' order. Indexes 0 to 2 are the employee, year and month, and 3 to 42 are
                        ' the forty counters, all set to 0.
                        cmdInsertRMP.Parameters(0).Value = nIDDipendente
                        ' Anno and Mese are parsed again from the same Mese value, so they match
                        ' the numbers given to cmdInsert.
                        cmdInsertRMP.Parameters(1).Value = CInt(Strings.Left(rdrSel("Mese"), 4))
                        cmdInsertRMP.Parameters(2).Value = CInt(Strings.Right(rdrSel("Mese"), 2))
                        cmdInsertRMP.Parameters(3).Value = 0
                        cmdInsertRMP.Parameters(4).Value = 0
                        cmdInsertRMP.Parameters(5).Value = 0
                        cmdInsertRMP.Parameters(6).Value = 0
                        cmdInsertRMP.Parameters(7).Value = 0
                        cmdInsertRMP.Parameters(8).Value = 0
                        cmdInsertRMP.Parameters(9).Value = 0
                        cmdInsertRMP.Parameters(10).Value = 0
                        cmdInsertRMP.Parameters(11).Value = 0
                        cmdInsertRMP.Parameters(12).Value = 0
                        cmdInsertRMP.Parameters(13).Value = 0
                        cmdInsertRMP.Parameters(14).Value = 0
                        cmdInsertRMP.Parameters(15).Value = 0
                        cmdInsertRMP.Parameters(16).Value = 0
                        cmdInsertRMP.Parameters(17).Value = 0
                        cmdInsertRMP.Parameters(18).Value = 0
                        cmdInsertRMP.Parameters(19).Value = 0
                        cmdInsertRMP.Parameters(20).Value = 0
                        cmdInsertRMP.Parameters(21).Value = 0
                        cmdInsertRMP.Parameters(22).Value = 0
                        cmdInsertRMP.Parameters(23).Value = 0
                        cmdInsertRMP.Parameters(24).Value = 0
                        cmdInsertRMP.Parameters(25).Value = 0
                        cmdInsertRMP.Parameters(26).Value = 0
                        cmdInsertRMP.Parameters(27).Value = 0
                        cmdInsertRMP.Parameters(28).Value = 0
                        cmdInsertRMP.Parameters(29).Value = 0
                        cmdInsertRMP.Parameters(30).Value = 0
                        cmdInsertRMP.Parameters(31).Value = 0
                        cmdInsertRMP.Parameters(32).Value = 0
                        cmdInsertRMP.Parameters(33).Value = 0
                        cmdInsertRMP.Parameters(34).Value = 0
                        cmdInsertRMP.Parameters(35).Value = 0
                        cmdInsertRMP.Parameters(36).Value = 0
                        cmdInsertRMP.Parameters(37).Value = 0
                        cmdInsertRMP.Parameters(38).Value = 0
                        cmdInsertRMP.Parameters(39).Value = 0
                        cmdInsertRMP.Parameters(40).Value = 0
                        cmdInsertRMP.Parameters(41).Value = 0
                        cmdInsertRMP.Parameters(42).Value = 0
                        ' DataRettifica is stamped with the run date and Motivazione is left
                        ' empty.
                        cmdInsertRMP.Parameters(43).Value = Today
                        cmdInsertRMP.Parameters(44).Value = ""

                        ' Pairs every D_Straordinario row with a zeroed RMP row for the same
                        ' employee, year and month.
                        cmdInsertRMP.ExecuteNonQuery()

                    End If

                    i += 1
                    ' The label shows the running count of named rows, whether or not each one was
                    ' written.
                    lblAvanzamento.Text = "Elaborati: " & CStr(i)
                    ' DoEvents lets the form process pending messages, so the label repaints while
                    ' the loop is still running.
                    System.Windows.Forms.Application.DoEvents()

                End If

            Loop

            ' The reader is closed before its connection. The Close calls in Finally then find
            ' both already closed, and closing an already closed reader or connection does
            ' nothing.
            rdrSel.Close()

            cn.Close()

        Catch Err As Exception
            ' Only the message text is shown and the method then returns normally, so a caller
            ' sees the same outcome for a finished import and an interrupted one.
            MessageBox.Show(Err.Message)
        Finally
            ' dcDBOverTime, cn and rdrSel are all closed here, whether or not the loop
            ' finishes without an exception.
            If rdrSel IsNot Nothing Then rdrSel.Close()
            If cn IsNot Nothing Then cn.Close()
            ' dcDBOverTime was opened at the start of this method, and Open throws if the
            ' connection is already open. Callers must therefore leave it closed, and this line
            ' restores that state on every exit path.
            dcDBOverTime.Close()
        End Try

    End Sub

#End Region

End Class
