Partial Public Class FrmDipStrIndMensili
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        '
        'daD_StraordinarioRMP
        '
        Me.daD_StraordinarioRMP.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_StraordinarioRMP", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Anno", "Anno"), New System.Data.Common.DataColumnMapping("Art44_Co11", "Art44_Co11"), New System.Data.Common.DataColumnMapping("Art44_Co12a", "Art44_Co12a"), New System.Data.Common.DataColumnMapping("Art44_Co12b", "Art44_Co12b"), New System.Data.Common.DataColumnMapping("Art44_Co3", "Art44_Co3"), New System.Data.Common.DataColumnMapping("Art44_Co4", "Art44_Co4"), New System.Data.Common.DataColumnMapping("Art44_Co5", "Art44_Co5"), New System.Data.Common.DataColumnMapping("Art44_Co6ab", "Art44_Co6ab"), New System.Data.Common.DataColumnMapping("Art44_Co6c", "Art44_Co6c"), New System.Data.Common.DataColumnMapping("Art44_Co7", "Art44_Co7"), New System.Data.Common.DataColumnMapping("Art44_Co8", "Art44_Co8"), New System.Data.Common.DataColumnMapping("B", "B"), New System.Data.Common.DataColumnMapping("BuoniPasto", "BuoniPasto"), New System.Data.Common.DataColumnMapping("CCo1", "CCo1"), New System.Data.Common.DataColumnMapping("CCo1b", "CCo1b"), New System.Data.Common.DataColumnMapping("CCo1c", "CCo1c"), New System.Data.Common.DataColumnMapping("CCo2", "CCo2"), New System.Data.Common.DataColumnMapping("CCo4", "CCo4"), New System.Data.Common.DataColumnMapping("CCoT5", "CCoT5"), New System.Data.Common.DataColumnMapping("CCoT5_100", "CCoT5_100"), New System.Data.Common.DataColumnMapping("CCoT5_50", "CCoT5_50"), New System.Data.Common.DataColumnMapping("CCoT5_75", "CCoT5_75"), New System.Data.Common.DataColumnMapping("CCoTA", "CCoTA"), New System.Data.Common.DataColumnMapping("CCoTP", "CCoTP"), New System.Data.Common.DataColumnMapping("DataRettifica", "DataRettifica"), New System.Data.Common.DataColumnMapping("Gettoni", "Gettoni"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDDipendente", "IDDipendente"), New System.Data.Common.DataColumnMapping("Incentivi", "Incentivi"), New System.Data.Common.DataColumnMapping("IndMec", "IndMec"), New System.Data.Common.DataColumnMapping("Mese", "Mese"), New System.Data.Common.DataColumnMapping("Motivazione", "Motivazione"), New System.Data.Common.DataColumnMapping("NottiFatte", "NottiFatte"), New System.Data.Common.DataColumnMapping("NumReperibilita", "NumReperibilita"), New System.Data.Common.DataColumnMapping("Pomeriggi", "Pomeriggi"), New System.Data.Common.DataColumnMapping("RG", "RG"), New System.Data.Common.DataColumnMapping("StrFeN_GP", "StrFeN_GP"), New System.Data.Common.DataColumnMapping("StrFeN_IP", "StrFeN_IP"), New System.Data.Common.DataColumnMapping("StrFeN_RP", "StrFeN_RP"), New System.Data.Common.DataColumnMapping("StrFer_GP", "StrFer_GP"), New System.Data.Common.DataColumnMapping("StrFer_IP", "StrFer_IP"), New System.Data.Common.DataColumnMapping("StrFer_RP", "StrFer_RP"), New System.Data.Common.DataColumnMapping("StrFoN_GP", "StrFoN_GP"), New System.Data.Common.DataColumnMapping("StrFoN_IP", "StrFoN_IP"), New System.Data.Common.DataColumnMapping("StrFoN_RP", "StrFoN_RP"), New System.Data.Common.DataColumnMapping("Turnetti", "Turnetti")})})
        Me.daD_StraordinarioRMP.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM D_StraordinarioRMP WHERE (ID = ?) AND (Anno = ? OR ? IS NULL AND Ann" & _
            "o IS NULL) AND (Art44_Co11 = ? OR ? IS NULL AND Art44_Co11 IS NULL) AND (Art44_C" & _
            "o12a = ? OR ? IS NULL AND Art44_Co12a IS NULL) AND (Art44_Co12b = ? OR ? IS NULL" & _
            " AND Art44_Co12b IS NULL) AND (Art44_Co3 = ? OR ? IS NULL AND Art44_Co3 IS NULL)" & _
            " AND (Art44_Co4 = ? OR ? IS NULL AND Art44_Co4 IS NULL) AND (Art44_Co5 = ? OR ? " & _
            "IS NULL AND Art44_Co5 IS NULL) AND (Art44_Co6ab = ? OR ? IS NULL AND Art44_Co6ab" & _
            " IS NULL) AND (Art44_Co6c = ? OR ? IS NULL AND Art44_Co6c IS NULL) AND (Art44_Co" & _
            "7 = ? OR ? IS NULL AND Art44_Co7 IS NULL) AND (Art44_Co8 = ? OR ? IS NULL AND Ar" & _
            "t44_Co8 IS NULL) AND (B = ? OR ? IS NULL AND B IS NULL) AND (BuoniPasto = ? OR ?" & _
            " IS NULL AND BuoniPasto IS NULL) AND (CCo1 = ? OR ? IS NULL AND CCo1 IS NULL) AN" & _
            "D (CCo1b = ? OR ? IS NULL AND CCo1b IS NULL) AND (CCo1c = ? OR ? IS NULL AND CCo" & _
            "1c IS NULL) AND (CCo2 = ? OR ? IS NULL AND CCo2 IS NULL) AND (CCo4 = ? OR ? IS N" & _
            "ULL AND CCo4 IS NULL) AND (CCoT5 = ? OR ? IS NULL AND CCoT5 IS NULL) AND (CCoT5_" & _
            "100 = ? OR ? IS NULL AND CCoT5_100 IS NULL) AND (CCoT5_50 = ? OR ? IS NULL AND C" & _
            "CoT5_50 IS NULL) AND (CCoT5_75 = ? OR ? IS NULL AND CCoT5_75 IS NULL) AND (CCoTA " & _
            "= ? OR ? IS NULL AND CCoTA IS NULL) AND (CCoTP = ? OR ? IS NULL AND CCoTP IS NULL" & _
            ") AND (DataRettifica = ? OR ? IS NULL AND DataRettifica IS NULL) AND (Gettoni = " & _
            "? OR ? IS NULL AND Gettoni IS NULL) AND (IDDipendente = ? OR ? IS NULL AND IDDipe" & _
            "ndente IS NULL) AND (Incentivi = ? OR ? IS NULL AND Incentivi IS NULL) AND (IndMe" & _
            "c = ? OR ? IS NULL AND IndMec IS NULL) AND (Mese = ? OR ? IS NULL AND Mese IS NUL" & _
            "L) AND (Motivazione = ? OR ? IS NULL AND Motivazione IS NULL) AND (NottiFatte = ?" & _
            " OR ? IS NULL AND NottiFatte IS NULL) AND (NumReperibilita = ? OR ? IS NULL AND N" & _
            "umReperibilita IS NULL) AND (Pomeriggi = ? OR ? IS NULL AND Pomeriggi IS NULL) AN" & _
            "D (RG = ? OR ? IS NULL AND RG IS NULL) AND (StrFeN_GP = ? OR ? IS NULL AND StrFeN" & _
            "_GP IS NULL) AND (StrFeN_IP = ? OR ? IS NULL AND StrFeN_IP IS NULL) AND (StrFeN_R" & _
            "P = ? OR ? IS NULL AND StrFeN_RP IS NULL) AND (StrFer_GP = ? OR ? IS NULL AND Str" & _
            "Fer_GP IS NULL) AND (StrFer_IP = ? OR ? IS NULL AND StrFer_IP IS NULL) AND (StrFe" & _
            "r_RP = ? OR ? IS NULL AND StrFer_RP IS NULL) AND (StrFoN_GP = ? OR ? IS NULL AND " & _
            "StrFoN_GP IS NULL) AND (StrFoN_IP = ? OR ? IS NULL AND StrFoN_IP IS NULL) AND (St" & _
            "rFoN_RP = ? OR ? IS NULL AND StrFoN_RP IS NULL) AND (Turnetti = ? OR ? IS NULL AN" & _
            "D Turnetti IS NULL)"
        Me.OleDbDeleteCommand1.Connection = Me.dcDBOverTime
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Anno", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Anno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Anno1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Anno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co11", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co11", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co111", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co11", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co12a", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co12a", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co12a1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co12a", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co12b", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co12b", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co12b1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co12b", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co3", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co31", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co4", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co41", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co5", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co51", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co6ab", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co6ab", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co6ab1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co6ab", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co6c", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co6c", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co6c1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co6c", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co7", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co7", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co71", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co7", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co8", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co8", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co81", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co8", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_B", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "B", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_B1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "B", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_BuoniPasto", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BuoniPasto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_BuoniPasto1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BuoniPasto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCo1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCo1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCo11", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCo1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCo1b", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCo1b", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCo1b1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCo1b", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCo1c", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCo1c", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCo1c1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCo1c", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCo2", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCo2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCo21", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCo2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCo4", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCo4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCo41", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCo4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoT5", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoT5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoT51", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoT5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoT5_100", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoT5_100", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoT5_1001", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoT5_100", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoT5_50", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoT5_50", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoT5_501", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoT5_50", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoT5_75", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoT5_75", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoT5_751", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoT5_75", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoTA", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoTA", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoTA1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoTA", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoTP", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoTP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoTP1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoTP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DataRettifica", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DataRettifica", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DataRettifica1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DataRettifica", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Gettoni", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Gettoni", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Gettoni1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Gettoni", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDDipendente", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDDipendente1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDDipendente", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Incentivi", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Incentivi", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Incentivi1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Incentivi", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IndMec", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IndMec", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IndMec1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IndMec", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Mese", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Mese", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Mese1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Mese", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Motivazione", System.Data.OleDb.OleDbType.VarWChar, 100, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Motivazione", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Motivazione1", System.Data.OleDb.OleDbType.VarWChar, 100, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Motivazione", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NottiFatte", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NottiFatte", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NottiFatte1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NottiFatte", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NumReperibilita", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NumReperibilita", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NumReperibilita1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NumReperibilita", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Pomeriggi", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Pomeriggi", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Pomeriggi1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Pomeriggi", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_RG", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RG", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_RG1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RG", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFeN_GP", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFeN_GP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFeN_GP1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFeN_GP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFeN_IP", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFeN_IP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFeN_IP1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFeN_IP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFeN_RP", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFeN_RP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFeN_RP1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFeN_RP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFer_GP", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFer_GP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFer_GP1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFer_GP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFer_IP", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFer_IP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFer_IP1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFer_IP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFer_RP", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFer_RP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFer_RP1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFer_RP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFoN_GP", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFoN_GP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFoN_GP1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFoN_GP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFoN_IP", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFoN_IP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFoN_IP1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFoN_IP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFoN_RP", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFoN_RP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFoN_RP1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFoN_RP", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Turnetti", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Turnetti", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Turnetti1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Turnetti", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO D_StraordinarioRMP(Anno, Art44_Co11, Art44_Co12a, Art44_Co12b, Art44_" & _
            "Co3, Art44_Co4, Art44_Co5, Art44_Co6ab, Art44_Co6c, Art44_Co7, Art44_Co8, B, BuoniPas" & _
            "to, CCo1, CCo1b, CCo1c, CCo2, CCo4, CCoT5, CCoT5_100, CCoT5_50, CCoT5_75, CCoTA, C" & _
            "CoTP, DataRettifica, Gettoni, IDDipendente, Incentivi, IndMec, Mese, Motivazione," & _
            " NottiFatte, NumReperibilita, Pomeriggi, RG, StrFeN_GP, StrFeN_IP, StrFeN_RP, StrF" & _
            "er_GP, StrFer_IP, StrFer_RP, StrFoN_GP, StrFoN_IP, StrFoN_RP, Turnetti) VALUES (" & _
            "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
            "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
            "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
            "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
            "?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.dcDBOverTime
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Anno", System.Data.OleDb.OleDbType.SmallInt, 0, "Anno"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co11", System.Data.OleDb.OleDbType.SmallInt, 0, "Art44_Co11"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co12a", System.Data.OleDb.OleDbType.SmallInt, 0, "Art44_Co12a"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co12b", System.Data.OleDb.OleDbType.SmallInt, 0, "Art44_Co12b"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co3", System.Data.OleDb.OleDbType.SmallInt, 0, "Art44_Co3"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co4", System.Data.OleDb.OleDbType.SmallInt, 0, "Art44_Co4"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co5", System.Data.OleDb.OleDbType.SmallInt, 0, "Art44_Co5"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co6ab", System.Data.OleDb.OleDbType.SmallInt, 0, "Art44_Co6ab"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co6c", System.Data.OleDb.OleDbType.SmallInt, 0, "Art44_Co6c"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co7", System.Data.OleDb.OleDbType.SmallInt, 0, "Art44_Co7"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co8", System.Data.OleDb.OleDbType.SmallInt, 0, "Art44_Co8"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("B", System.Data.OleDb.OleDbType.SmallInt, 0, "B"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("BuoniPasto", System.Data.OleDb.OleDbType.SmallInt, 0, "BuoniPasto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo1", System.Data.OleDb.OleDbType.SmallInt, 0, "CCo1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo1b", System.Data.OleDb.OleDbType.SmallInt, 0, "CCo1b"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo1c", System.Data.OleDb.OleDbType.SmallInt, 0, "CCo1c"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo2", System.Data.OleDb.OleDbType.SmallInt, 0, "CCo2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo4", System.Data.OleDb.OleDbType.SmallInt, 0, "CCo4"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoT5", System.Data.OleDb.OleDbType.SmallInt, 0, "CCoT5"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoT5_100", System.Data.OleDb.OleDbType.SmallInt, 0, "CCoT5_100"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoT5_50", System.Data.OleDb.OleDbType.SmallInt, 0, "CCoT5_50"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoT5_75", System.Data.OleDb.OleDbType.SmallInt, 0, "CCoT5_75"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoTA", System.Data.OleDb.OleDbType.SmallInt, 0, "CCoTA"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoTP", System.Data.OleDb.OleDbType.SmallInt, 0, "CCoTP"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataRettifica", System.Data.OleDb.OleDbType.DBDate, 0, "DataRettifica"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Gettoni", System.Data.OleDb.OleDbType.SmallInt, 0, "Gettoni"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Incentivi", System.Data.OleDb.OleDbType.SmallInt, 0, "Incentivi"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IndMec", System.Data.OleDb.OleDbType.SmallInt, 0, "IndMec"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Mese", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Mese"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Motivazione", System.Data.OleDb.OleDbType.VarWChar, 100, "Motivazione"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("NottiFatte", System.Data.OleDb.OleDbType.SmallInt, 0, "NottiFatte"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("NumReperibilita", System.Data.OleDb.OleDbType.SmallInt, 0, "NumReperibilita"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Pomeriggi", System.Data.OleDb.OleDbType.SmallInt, 0, "Pomeriggi"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("RG", System.Data.OleDb.OleDbType.SmallInt, 0, "RG"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFeN_GP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFeN_GP"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFeN_IP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFeN_IP"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFeN_RP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFeN_RP"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_GP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFer_GP"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_IP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFer_IP"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_RP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFer_RP"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_GP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFoN_GP"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_IP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFoN_IP"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_RP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFoN_RP"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Turnetti", System.Data.OleDb.OleDbType.SmallInt, 0, "Turnetti"))
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT Anno, Art44_Co11, Art44_Co12a, Art44_Co12b, Art44_Co3, Art44_Co4, Art44_Co" & _
            "5, Art44_Co6ab, Art44_Co6c, Art44_Co7, Art44_Co8, B, BuoniPasto, CCo1, CCo1b, CCo" & _
            "1c, CCo2, CCo4, CCoT5, CCoT5_100, CCoT5_50, CCoT5_75, CCoTA, CCoTP, DataRettifica" & _
            ", Gettoni, ID, IDDipendente, Incentivi, IndMec, Mese, Motivazione, NottiFatte, Nu" & _
            "mReperibilita, Pomeriggi, RG, StrFeN_GP, StrFeN_IP, StrFeN_RP, StrFer_GP, StrFer_" & _
            "IP, StrFer_RP, StrFoN_GP, StrFoN_IP, StrFoN_RP, Turnetti FROM D_StraordinarioRMP" & _
            " WHERE (IDDipendente = ?) AND (Anno = ?) AND (Mese = ?)"
        Me.OleDbSelectCommand2.Connection = Me.dcDBOverTime
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Anno", System.Data.OleDb.OleDbType.SmallInt, 0, "Anno"))
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Mese", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Mese"))
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE D_StraordinarioRMP SET Anno = ?, Art44_Co11 = ?, Art44_Co12a = ?, Art44_Co1" & _
            "2b = ?, Art44_Co3 = ?, Art44_Co4 = ?, Art44_Co5 = ?, Art44_Co6ab = ?, Art44_Co6c " & _
            "= ?, Art44_Co7 = ?, Art44_Co8 = ?, B = ?, BuoniPasto = ?, CCo1 = ?, CCo1b = ?, CC" & _
            "o1c = ?, CCo2 = ?, CCo4 = ?, CCoT5 = ?, CCoT5_100 = ?, CCoT5_50 = ?, CCoT5_75 = ?," & _
            " CCoTA = ?, CCoTP = ?, DataRettifica = ?, Gettoni = ?, IDDipendente = ?, Incentiv" & _
            "i = ?, IndMec = ?, Mese = ?, Motivazione = ?, NottiFatte = ?, NumReperibilita = ?" & _
            ", Pomeriggi = ?, RG = ?, StrFeN_GP = ?, StrFeN_IP = ?, StrFeN_RP = ?, StrFer_GP =" & _
            " ?, StrFer_IP = ?, StrFer_RP = ?, StrFoN_GP = ?, StrFoN_IP = ?, StrFoN_RP = ?, Tur" & _
            "netti = ? WHERE (ID = ?) AND (Anno = ? OR ? IS NULL AND Anno IS NULL) AND (Art44_" & _
            "Co11 = ? OR ? IS NULL AND Art44_Co11 IS NULL) AND (Art44_Co12a = ? OR ? IS NULL A" & _
            "ND Art44_Co12a IS NULL) AND (Art44_Co12b = ? OR ? IS NULL AND Art44_Co12b IS NUL" & _
            "L) AND (Art44_Co3 = ? OR ? IS NULL AND Art44_Co3 IS NULL) AND (Art44_Co4 = ? OR ?" & _
            " IS NULL AND Art44_Co4 IS NULL) AND (Art44_Co5 = ? OR ? IS NULL AND Art44_Co5 IS " & _
            "NULL) AND (Art44_Co6ab = ? OR ? IS NULL AND Art44_Co6ab IS NULL) AND (Art44_Co6c " & _
            "= ? OR ? IS NULL AND Art44_Co6c IS NULL) AND (Art44_Co7 = ? OR ? IS NULL AND Art4" & _
            "4_Co7 IS NULL) AND (Art44_Co8 = ? OR ? IS NULL AND Art44_Co8 IS NULL) AND (B = ? " & _
            "OR ? IS NULL AND B IS NULL) AND (BuoniPasto = ? OR ? IS NULL AND BuoniPasto IS NU" & _
            "LL) AND (CCo1 = ? OR ? IS NULL AND CCo1 IS NULL) AND (CCo1b = ? OR ? IS NULL AND " & _
            "CCo1b IS NULL) AND (CCo1c = ? OR ? IS NULL AND CCo1c IS NULL) AND (CCo2 = ? OR ? " & _
            "IS NULL AND CCo2 IS NULL) AND (CCo4 = ? OR ? IS NULL AND CCo4 IS NULL) AND (CCoT5" & _
            " = ? OR ? IS NULL AND CCoT5 IS NULL) AND (CCoT5_100 = ? OR ? IS NULL AND CCoT5_10" & _
            "0 IS NULL) AND (CCoT5_50 = ? OR ? IS NULL AND CCoT5_50 IS NULL) AND (CCoT5_75 = ?" & _
            " OR ? IS NULL AND CCoT5_75 IS NULL) AND (CCoTA = ? OR ? IS NULL AND CCoTA IS NULL" & _
            ") AND (CCoTP = ? OR ? IS NULL AND CCoTP IS NULL) AND (DataRettifica = ? OR ? IS N" & _
            "ULL AND DataRettifica IS NULL) AND (Gettoni = ? OR ? IS NULL AND Gettoni IS NULL)" & _
            " AND (IDDipendente = ? OR ? IS NULL AND IDDipendente IS NULL) AND (Incentivi = ? " & _
            "OR ? IS NULL AND Incentivi IS NULL) AND (IndMec = ? OR ? IS NULL AND IndMec IS NU" & _
            "LL) AND (Mese = ? OR ? IS NULL AND Mese IS NULL) AND (Motivazione = ? OR ? IS NUL" & _
            "L AND Motivazione IS NULL) AND (NottiFatte = ? OR ? IS NULL AND NottiFatte IS NUL" & _
            "L) AND (NumReperibilita = ? OR ? IS NULL AND NumReperibilita IS NULL) AND (Pomeri" & _
            "ggi = ? OR ? IS NULL AND Pomeriggi IS NULL) AND (RG = ? OR ? IS NULL AND RG IS NU" & _
            "LL) AND (StrFeN_GP = ? OR ? IS NULL AND StrFeN_GP IS NULL) AND (StrFeN_IP = ? OR " & _
            "? IS NULL AND StrFeN_IP IS NULL) AND (StrFeN_RP = ? OR ? IS NULL AND StrFeN_RP IS" & _
            " NULL) AND (StrFer_GP = ? OR ? IS NULL AND StrFer_GP IS NULL) AND (StrFer_IP = ? " & _
            "OR ? IS NULL AND StrFer_IP IS NULL) AND (StrFer_RP = ? OR ? IS NULL AND StrFer_RP" & _
            " IS NULL) AND (StrFoN_GP = ? OR ? IS NULL AND StrFoN_GP IS NULL) AND (StrFoN_IP =" & _
            " ? OR ? IS NULL AND StrFoN_IP IS NULL) AND (StrFoN_RP = ? OR ? IS NULL AND StrFoN" & _
            "_RP IS NULL) AND (Turnetti = ? OR ? IS NULL AND Turnetti IS NULL)"
        Me.OleDbUpdateCommand1.Connection = Me.dcDBOverTime
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Anno", System.Data.OleDb.OleDbType.SmallInt, 0, "Anno"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co11", System.Data.OleDb.OleDbType.SmallInt, 0, "Art44_Co11"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co12a", System.Data.OleDb.OleDbType.SmallInt, 0, "Art44_Co12a"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co12b", System.Data.OleDb.OleDbType.SmallInt, 0, "Art44_Co12b"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co3", System.Data.OleDb.OleDbType.SmallInt, 0, "Art44_Co3"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co4", System.Data.OleDb.OleDbType.SmallInt, 0, "Art44_Co4"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co5", System.Data.OleDb.OleDbType.SmallInt, 0, "Art44_Co5"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co6ab", System.Data.OleDb.OleDbType.SmallInt, 0, "Art44_Co6ab"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co6c", System.Data.OleDb.OleDbType.SmallInt, 0, "Art44_Co6c"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co7", System.Data.OleDb.OleDbType.SmallInt, 0, "Art44_Co7"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co8", System.Data.OleDb.OleDbType.SmallInt, 0, "Art44_Co8"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("B", System.Data.OleDb.OleDbType.SmallInt, 0, "B"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("BuoniPasto", System.Data.OleDb.OleDbType.SmallInt, 0, "BuoniPasto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo1", System.Data.OleDb.OleDbType.SmallInt, 0, "CCo1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo1b", System.Data.OleDb.OleDbType.SmallInt, 0, "CCo1b"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo1c", System.Data.OleDb.OleDbType.SmallInt, 0, "CCo1c"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo2", System.Data.OleDb.OleDbType.SmallInt, 0, "CCo2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo4", System.Data.OleDb.OleDbType.SmallInt, 0, "CCo4"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoT5", System.Data.OleDb.OleDbType.SmallInt, 0, "CCoT5"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoT5_100", System.Data.OleDb.OleDbType.SmallInt, 0, "CCoT5_100"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoT5_50", System.Data.OleDb.OleDbType.SmallInt, 0, "CCoT5_50"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoT5_75", System.Data.OleDb.OleDbType.SmallInt, 0, "CCoT5_75"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoTA", System.Data.OleDb.OleDbType.SmallInt, 0, "CCoTA"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoTP", System.Data.OleDb.OleDbType.SmallInt, 0, "CCoTP"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataRettifica", System.Data.OleDb.OleDbType.DBDate, 0, "DataRettifica"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Gettoni", System.Data.OleDb.OleDbType.SmallInt, 0, "Gettoni"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Incentivi", System.Data.OleDb.OleDbType.SmallInt, 0, "Incentivi"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IndMec", System.Data.OleDb.OleDbType.SmallInt, 0, "IndMec"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Mese", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Mese"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Motivazione", System.Data.OleDb.OleDbType.VarWChar, 100, "Motivazione"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("NottiFatte", System.Data.OleDb.OleDbType.SmallInt, 0, "NottiFatte"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("NumReperibilita", System.Data.OleDb.OleDbType.SmallInt, 0, "NumReperibilita"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Pomeriggi", System.Data.OleDb.OleDbType.SmallInt, 0, "Pomeriggi"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("RG", System.Data.OleDb.OleDbType.SmallInt, 0, "RG"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFeN_GP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFeN_GP"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFeN_IP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFeN_IP"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFeN_RP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFeN_RP"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_GP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFer_GP"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_IP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFer_IP"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_RP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFer_RP"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_GP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFoN_GP"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_IP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFoN_IP"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_RP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFoN_RP"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Turnetti", System.Data.OleDb.OleDbType.SmallInt, 0, "Turnetti"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Anno", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Anno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Anno1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Anno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co11", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co11", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co111", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co11", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co12a", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co12a", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co12a1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co12a", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co12b", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co12b", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co12b1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co12b", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co3", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co31", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co4", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co41", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co5", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co51", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co6ab", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co6ab", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co6ab1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co6ab", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co6c", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co6c", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co6c1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co6c", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co7", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co7", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co71", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co7", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co8", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co8", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co81", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co8", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_B", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "B", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_B1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "B", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_BuoniPasto", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BuoniPasto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_BuoniPasto1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BuoniPasto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCo1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCo1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCo11", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCo1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCo1b", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCo1b", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCo1b1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCo1b", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCo1c", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCo1c", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCo1c1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCo1c", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCo2", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCo2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCo21", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCo2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCo4", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCo4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCo41", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCo4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoT5", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoT5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoT51", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoT5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoT5_100", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoT5_100", System.Data.DataRowVersion.Original, Nothing))
    End Sub

End Class
