Imports Compona.Windows.Forms

Partial Public Class FrmImportaDati
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmImportaDati))
        '
        'daD_StraordinarioRMP
        '
        Me.daD_StraordinarioRMP.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_StraordinarioRMP", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Anno", "Anno"), New System.Data.Common.DataColumnMapping("Art44_Co11", "Art44_Co11"), New System.Data.Common.DataColumnMapping("Art44_Co12a", "Art44_Co12a"), New System.Data.Common.DataColumnMapping("Art44_Co12b", "Art44_Co12b"), New System.Data.Common.DataColumnMapping("Art44_Co3", "Art44_Co3"), New System.Data.Common.DataColumnMapping("Art44_Co4", "Art44_Co4"), New System.Data.Common.DataColumnMapping("Art44_Co5", "Art44_Co5"), New System.Data.Common.DataColumnMapping("Art44_Co6ab", "Art44_Co6ab"), New System.Data.Common.DataColumnMapping("Art44_Co6c", "Art44_Co6c"), New System.Data.Common.DataColumnMapping("Art44_Co7", "Art44_Co7"), New System.Data.Common.DataColumnMapping("Art44_Co8", "Art44_Co8"), New System.Data.Common.DataColumnMapping("B", "B"), New System.Data.Common.DataColumnMapping("BuoniPasto", "BuoniPasto"), New System.Data.Common.DataColumnMapping("CCo1", "CCo1"), New System.Data.Common.DataColumnMapping("CCo1b", "CCo1b"), New System.Data.Common.DataColumnMapping("CCo1c", "CCo1c"), New System.Data.Common.DataColumnMapping("CCo2", "CCo2"), New System.Data.Common.DataColumnMapping("CCo4", "CCo4"), New System.Data.Common.DataColumnMapping("CCoT5", "CCoT5"), New System.Data.Common.DataColumnMapping("CCoT5_100", "CCoT5_100"), New System.Data.Common.DataColumnMapping("CCoT5_50", "CCoT5_50"), New System.Data.Common.DataColumnMapping("CCoT5_75", "CCoT5_75"), New System.Data.Common.DataColumnMapping("CCoTA", "CCoTA"), New System.Data.Common.DataColumnMapping("CCoTP", "CCoTP"), New System.Data.Common.DataColumnMapping("DataRettifica", "DataRettifica"), New System.Data.Common.DataColumnMapping("Gettoni", "Gettoni"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDDipendente", "IDDipendente"), New System.Data.Common.DataColumnMapping("Incentivi", "Incentivi"), New System.Data.Common.DataColumnMapping("IndMec", "IndMec"), New System.Data.Common.DataColumnMapping("Mese", "Mese"), New System.Data.Common.DataColumnMapping("Motivazione", "Motivazione"), New System.Data.Common.DataColumnMapping("NottiFatte", "NottiFatte"), New System.Data.Common.DataColumnMapping("NumReperibilita", "NumReperibilita"), New System.Data.Common.DataColumnMapping("Pomeriggi", "Pomeriggi"), New System.Data.Common.DataColumnMapping("RG", "RG"), New System.Data.Common.DataColumnMapping("StrFeN_GP", "StrFeN_GP"), New System.Data.Common.DataColumnMapping("StrFeN_IP", "StrFeN_IP"), New System.Data.Common.DataColumnMapping("StrFeN_RP", "StrFeN_RP"), New System.Data.Common.DataColumnMapping("StrFer_GP", "StrFer_GP"), New System.Data.Common.DataColumnMapping("StrFer_IP", "StrFer_IP"), New System.Data.Common.DataColumnMapping("StrFer_RP", "StrFer_RP"), New System.Data.Common.DataColumnMapping("StrFoN_GP", "StrFoN_GP"), New System.Data.Common.DataColumnMapping("StrFoN_IP", "StrFoN_IP"), New System.Data.Common.DataColumnMapping("StrFoN_RP", "StrFoN_RP"), New System.Data.Common.DataColumnMapping("Turnetti", "Turnetti")})})
        Me.daD_StraordinarioRMP.UpdateCommand = Me.OleDbUpdateCommand9
        '
        'OleDbDeleteCommand9
        '
        Me.OleDbDeleteCommand9.CommandText = "DELETE FROM D_StraordinarioRMP WHERE (ID = ?)"
        Me.OleDbDeleteCommand9.Connection = Me.dcDBOverTime
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand9
        '
        Me.OleDbInsertCommand9.CommandText = "INSERT INTO D_StraordinarioRMP(Anno, Art44_Co11, Art44_Co12a, Art44_Co12b, Art44_" & _
            "Co3, Art44_Co4, Art44_Co5, Art44_Co6ab, Art44_Co6c, Art44_Co7, Art44_Co8, B, Buon" & _
            "iPasto, CCo1, CCo1b, CCo1c, CCo2, CCo4, CCoT5, CCoT5_100, CCoT5_50, CCoT5_75, CCo" & _
            "TA, CCoTP, DataRettifica, Gettoni, IDDipendente, Incentivi, IndMec, Mese, Motivaz" & _
            "ione, NottiFatte, NumReperibilita, Pomeriggi, RG, StrFeN_GP, StrFeN_IP, StrFeN_RP" & _
            ", StrFer_GP, StrFer_IP, StrFer_RP, StrFoN_GP, StrFoN_IP, StrFoN_RP, Turnetti) VA" & _
            "LUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?," & _
            " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand9.Connection = Me.dcDBOverTime
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Anno", System.Data.OleDb.OleDbType.[SmallInt], 0, "Anno"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co11", System.Data.OleDb.OleDbType.[SmallInt], 0, "Art44_Co11"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co12a", System.Data.OleDb.OleDbType.[SmallInt], 0, "Art44_Co12a"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co12b", System.Data.OleDb.OleDbType.[SmallInt], 0, "Art44_Co12b"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co3", System.Data.OleDb.OleDbType.[SmallInt], 0, "Art44_Co3"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co4", System.Data.OleDb.OleDbType.[SmallInt], 0, "Art44_Co4"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co5", System.Data.OleDb.OleDbType.[SmallInt], 0, "Art44_Co5"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co6ab", System.Data.OleDb.OleDbType.[SmallInt], 0, "Art44_Co6ab"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co6c", System.Data.OleDb.OleDbType.[SmallInt], 0, "Art44_Co6c"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co7", System.Data.OleDb.OleDbType.[SmallInt], 0, "Art44_Co7"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co8", System.Data.OleDb.OleDbType.[SmallInt], 0, "Art44_Co8"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("B", System.Data.OleDb.OleDbType.[SmallInt], 0, "B"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("BuoniPasto", System.Data.OleDb.OleDbType.[SmallInt], 0, "BuoniPasto"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo1", System.Data.OleDb.OleDbType.[SmallInt], 0, "CCo1"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo1b", System.Data.OleDb.OleDbType.[SmallInt], 0, "CCo1b"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo1c", System.Data.OleDb.OleDbType.[SmallInt], 0, "CCo1c"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo2", System.Data.OleDb.OleDbType.[SmallInt], 0, "CCo2"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo4", System.Data.OleDb.OleDbType.[SmallInt], 0, "CCo4"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoT5", System.Data.OleDb.OleDbType.[SmallInt], 0, "CCoT5"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoT5_100", System.Data.OleDb.OleDbType.[SmallInt], 0, "CCoT5_100"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoT5_50", System.Data.OleDb.OleDbType.[SmallInt], 0, "CCoT5_50"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoT5_75", System.Data.OleDb.OleDbType.[SmallInt], 0, "CCoT5_75"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoTA", System.Data.OleDb.OleDbType.[SmallInt], 0, "CCoTA"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoTP", System.Data.OleDb.OleDbType.[SmallInt], 0, "CCoTP"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataRettifica", System.Data.OleDb.OleDbType.DBDate, 0, "DataRettifica"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Gettoni", System.Data.OleDb.OleDbType.[SmallInt], 0, "Gettoni"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Incentivi", System.Data.OleDb.OleDbType.[SmallInt], 0, "Incentivi"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("IndMec", System.Data.OleDb.OleDbType.[SmallInt], 0, "IndMec"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Mese", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Mese"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Motivazione", System.Data.OleDb.OleDbType.VarWChar, 100, "Motivazione"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("NottiFatte", System.Data.OleDb.OleDbType.[SmallInt], 0, "NottiFatte"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("NumReperibilita", System.Data.OleDb.OleDbType.[SmallInt], 0, "NumReperibilita"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Pomeriggi", System.Data.OleDb.OleDbType.[SmallInt], 0, "Pomeriggi"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("RG", System.Data.OleDb.OleDbType.[SmallInt], 0, "RG"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFeN_GP", System.Data.OleDb.OleDbType.[SmallInt], 0, "StrFeN_GP"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFeN_IP", System.Data.OleDb.OleDbType.[SmallInt], 0, "StrFeN_IP"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFeN_RP", System.Data.OleDb.OleDbType.[SmallInt], 0, "StrFeN_RP"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_GP", System.Data.OleDb.OleDbType.[SmallInt], 0, "StrFer_GP"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_IP", System.Data.OleDb.OleDbType.[SmallInt], 0, "StrFer_IP"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_RP", System.Data.OleDb.OleDbType.[SmallInt], 0, "StrFer_RP"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_GP", System.Data.OleDb.OleDbType.[SmallInt], 0, "StrFoN_GP"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_IP", System.Data.OleDb.OleDbType.[SmallInt], 0, "StrFoN_IP"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_RP", System.Data.OleDb.OleDbType.[SmallInt], 0, "StrFoN_RP"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Turnetti", System.Data.OleDb.OleDbType.[SmallInt], 0, "Turnetti"))
        '
        'OleDbSelectCommand9
        '
        Me.OleDbSelectCommand9.CommandText = "SELECT Anno, Art44_Co11, Art44_Co12a, Art44_Co12b, Art44_Co3, Art44_Co4, Art44_Co" & _
            "5, Art44_Co6ab, Art44_Co6c, Art44_Co7, Art44_Co8, B, BuoniPasto, CCo1, CCo1b, CCo" & _
            "1c, CCo2, CCo4, CCoT5, CCoT5_100, CCoT5_50, CCoT5_75, CCoTA, CCoTP, DataRettifica" & _
            ", Gettoni, ID, IDDipendente, Incentivi, IndMec, Mese, Motivazione, NottiFatte, Nu" & _
            "mReperibilita, Pomeriggi, RG, StrFeN_GP, StrFeN_IP, StrFeN_RP, StrFer_GP, StrFer_" & _
            "IP, StrFer_RP, StrFoN_GP, StrFoN_IP, StrFoN_RP, Turnetti FROM D_StraordinarioRMP"
        Me.OleDbSelectCommand9.Connection = Me.dcDBOverTime
        '
        'OleDbUpdateCommand9
        '
        Me.OleDbUpdateCommand9.CommandText = "UPDATE D_StraordinarioRMP SET Anno = ?, Art44_Co11 = ?, Art44_Co12a = ?, Art44_Co1" & _
            "2b = ?, Art44_Co3 = ?, Art44_Co4 = ?, Art44_Co5 = ?, Art44_Co6ab = ?, Art44_Co6c " & _
            "= ?, Art44_Co7 = ?, Art44_Co8 = ?, B = ?, BuoniPasto = ?, CCo1 = ?, CCo1b = ?, CC" & _
            "o1c = ?, CCo2 = ?, CCo4 = ?, CCoT5 = ?, CCoT5_100 = ?, CCoT5_50 = ?, CCoT5_75 = ?," & _
            " CCoTA = ?, CCoTP = ?, DataRettifica = ?, Gettoni = ?, IDDipendente = ?, Incentiv" & _
            "i = ?, IndMec = ?, Mese = ?, Motivazione = ?, NottiFatte = ?, NumReperibilita = ?" & _
            ", Pomeriggi = ?, RG = ?, StrFeN_GP = ?, StrFeN_IP = ?, StrFeN_RP = ?, StrFer_GP = " & _
            "?, StrFer_IP = ?, StrFer_RP = ?, StrFoN_GP = ?, StrFoN_IP = ?, StrFoN_RP = ?, Tur" & _
            "netti = ? WHERE (ID = ?)"
        Me.OleDbUpdateCommand9.Connection = Me.dcDBOverTime
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Anno", System.Data.OleDb.OleDbType.[SmallInt], 0, "Anno"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co11", System.Data.OleDb.OleDbType.[SmallInt], 0, "Art44_Co11"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co12a", System.Data.OleDb.OleDbType.[SmallInt], 0, "Art44_Co12a"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co12b", System.Data.OleDb.OleDbType.[SmallInt], 0, "Art44_Co12b"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co3", System.Data.OleDb.OleDbType.[SmallInt], 0, "Art44_Co3"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co4", System.Data.OleDb.OleDbType.[SmallInt], 0, "Art44_Co4"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co5", System.Data.OleDb.OleDbType.[SmallInt], 0, "Art44_Co5"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co6ab", System.Data.OleDb.OleDbType.[SmallInt], 0, "Art44_Co6ab"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co6c", System.Data.OleDb.OleDbType.[SmallInt], 0, "Art44_Co6c"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co7", System.Data.OleDb.OleDbType.[SmallInt], 0, "Art44_Co7"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co8", System.Data.OleDb.OleDbType.[SmallInt], 0, "Art44_Co8"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("B", System.Data.OleDb.OleDbType.[SmallInt], 0, "B"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("BuoniPasto", System.Data.OleDb.OleDbType.[SmallInt], 0, "BuoniPasto"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo1", System.Data.OleDb.OleDbType.[SmallInt], 0, "CCo1"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo1b", System.Data.OleDb.OleDbType.[SmallInt], 0, "CCo1b"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo1c", System.Data.OleDb.OleDbType.[SmallInt], 0, "CCo1c"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo2", System.Data.OleDb.OleDbType.[SmallInt], 0, "CCo2"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo4", System.Data.OleDb.OleDbType.[SmallInt], 0, "CCo4"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoT5", System.Data.OleDb.OleDbType.[SmallInt], 0, "CCoT5"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoT5_100", System.Data.OleDb.OleDbType.[SmallInt], 0, "CCoT5_100"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoT5_50", System.Data.OleDb.OleDbType.[SmallInt], 0, "CCoT5_50"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoT5_75", System.Data.OleDb.OleDbType.[SmallInt], 0, "CCoT5_75"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoTA", System.Data.OleDb.OleDbType.[SmallInt], 0, "CCoTA"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoTP", System.Data.OleDb.OleDbType.[SmallInt], 0, "CCoTP"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataRettifica", System.Data.OleDb.OleDbType.DBDate, 0, "DataRettifica"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Gettoni", System.Data.OleDb.OleDbType.[SmallInt], 0, "Gettoni"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Incentivi", System.Data.OleDb.OleDbType.[SmallInt], 0, "Incentivi"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("IndMec", System.Data.OleDb.OleDbType.[SmallInt], 0, "IndMec"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Mese", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Mese"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Motivazione", System.Data.OleDb.OleDbType.VarWChar, 100, "Motivazione"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("NottiFatte", System.Data.OleDb.OleDbType.[SmallInt], 0, "NottiFatte"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("NumReperibilita", System.Data.OleDb.OleDbType.[SmallInt], 0, "NumReperibilita"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Pomeriggi", System.Data.OleDb.OleDbType.[SmallInt], 0, "Pomeriggi"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("RG", System.Data.OleDb.OleDbType.[SmallInt], 0, "RG"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFeN_GP", System.Data.OleDb.OleDbType.[SmallInt], 0, "StrFeN_GP"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFeN_IP", System.Data.OleDb.OleDbType.[SmallInt], 0, "StrFeN_IP"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFeN_RP", System.Data.OleDb.OleDbType.[SmallInt], 0, "StrFeN_RP"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_GP", System.Data.OleDb.OleDbType.[SmallInt], 0, "StrFer_GP"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_IP", System.Data.OleDb.OleDbType.[SmallInt], 0, "StrFer_IP"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_RP", System.Data.OleDb.OleDbType.[SmallInt], 0, "StrFer_RP"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_GP", System.Data.OleDb.OleDbType.[SmallInt], 0, "StrFoN_GP"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_IP", System.Data.OleDb.OleDbType.[SmallInt], 0, "StrFoN_IP"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_RP", System.Data.OleDb.OleDbType.[SmallInt], 0, "StrFoN_RP"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Turnetti", System.Data.OleDb.OleDbType.[SmallInt], 0, "Turnetti"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'daD_Timbratura
        '
        Me.daD_Timbratura.DeleteCommand = Me.OleDbDeleteCommand10
        Me.daD_Timbratura.InsertCommand = Me.OleDbInsertCommand10
        Me.daD_Timbratura.SelectCommand = Me.OleDbSelectCommand10
        Me.daD_Timbratura.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_Timbratura", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Data", "Data"), New System.Data.Common.DataColumnMapping("DataInserimento", "DataInserimento"), New System.Data.Common.DataColumnMapping("DataOriginale", "DataOriginale"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDCausale", "IDCausale"), New System.Data.Common.DataColumnMapping("IDDipendente", "IDDipendente"), New System.Data.Common.DataColumnMapping("IDTerminale", "IDTerminale"), New System.Data.Common.DataColumnMapping("Inserimento", "Inserimento"), New System.Data.Common.DataColumnMapping("Orario", "Orario"), New System.Data.Common.DataColumnMapping("OrarioFiltrato", "OrarioFiltrato"), New System.Data.Common.DataColumnMapping("TimbraturaDiOggi", "TimbraturaDiOggi"), New System.Data.Common.DataColumnMapping("Verso", "Verso"), New System.Data.Common.DataColumnMapping("VersoOriginale", "VersoOriginale")})})
        Me.daD_Timbratura.UpdateCommand = Me.OleDbUpdateCommand10
        '
        'OleDbDeleteCommand10
        '
        Me.OleDbDeleteCommand10.CommandText = "DELETE FROM D_Timbratura WHERE (ID = ?)"
        Me.OleDbDeleteCommand10.Connection = Me.dcDBOverTime
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand10
        '
        Me.OleDbInsertCommand10.CommandText = "INSERT INTO D_Timbratura(Data, DataInserimento, DataOriginale, IDCausale, IDDipend" & _
            "ente, IDTerminale, Inserimento, Orario, OrarioFiltrato, TimbraturaDiOggi, Verso, " & _
            "VersoOriginale) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand10.Connection = Me.dcDBOverTime
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Data", System.Data.OleDb.OleDbType.DBDate, 0, "Data"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataInserimento", System.Data.OleDb.OleDbType.DBDate, 0, "DataInserimento"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataOriginale", System.Data.OleDb.OleDbType.DBDate, 0, "DataOriginale"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDCausale", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDCausale"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDTerminale", System.Data.OleDb.OleDbType.VarWChar, 5, "IDTerminale"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Inserimento", System.Data.OleDb.OleDbType.VarWChar, 1, "Inserimento"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Orario", System.Data.OleDb.OleDbType.VarWChar, 5, "Orario"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("OrarioFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, "OrarioFiltrato"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("TimbraturaDiOggi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "TimbraturaDiOggi"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Verso", System.Data.OleDb.OleDbType.VarWChar, 1, "Verso"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("VersoOriginale", System.Data.OleDb.OleDbType.VarWChar, 1, "VersoOriginale"))
        '
        'OleDbSelectCommand10
        '
        Me.OleDbSelectCommand10.CommandText = "SELECT Data, DataInserimento, DataOriginale, ID, IDCausale, IDDipendente, IDTermi" & _
            "nale, Inserimento, Orario, OrarioFiltrato, TimbraturaDiOggi, Verso, VersoOriginal" & _
            "e FROM D_Timbratura"
        Me.OleDbSelectCommand10.Connection = Me.dcDBOverTime
        '
        'OleDbUpdateCommand10
        '
        Me.OleDbUpdateCommand10.CommandText = "UPDATE D_Timbratura SET Data = ?, DataInserimento = ?, DataOriginale = ?, IDCausa" & _
            "le = ?, IDDipendente = ?, IDTerminale = ?, Inserimento = ?, Orario = ?, OrarioFil" & _
            "trato = ?, TimbraturaDiOggi = ?, Verso = ?, VersoOriginale = ? WHERE (ID = ?)"
        Me.OleDbUpdateCommand10.Connection = Me.dcDBOverTime
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Data", System.Data.OleDb.OleDbType.DBDate, 0, "Data"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataInserimento", System.Data.OleDb.OleDbType.DBDate, 0, "DataInserimento"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataOriginale", System.Data.OleDb.OleDbType.DBDate, 0, "DataOriginale"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDCausale", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDCausale"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDTerminale", System.Data.OleDb.OleDbType.VarWChar, 5, "IDTerminale"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Inserimento", System.Data.OleDb.OleDbType.VarWChar, 1, "Inserimento"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Orario", System.Data.OleDb.OleDbType.VarWChar, 5, "Orario"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("OrarioFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, "OrarioFiltrato"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("TimbraturaDiOggi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "TimbraturaDiOggi"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Verso", System.Data.OleDb.OleDbType.VarWChar, 1, "Verso"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("VersoOriginale", System.Data.OleDb.OleDbType.VarWChar, 1, "VersoOriginale"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'daD_VisitaFiscale
        '
        Me.daD_VisitaFiscale.DeleteCommand = Me.OleDbDeleteCommand11
        Me.daD_VisitaFiscale.InsertCommand = Me.OleDbInsertCommand11
        Me.daD_VisitaFiscale.SelectCommand = Me.OleDbSelectCommand11
        Me.daD_VisitaFiscale.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_VisitaFiscale", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("DataInizio", "DataInizio"), New System.Data.Common.DataColumnMapping("DataRichiesta", "DataRichiesta"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDAssenza", "IDAssenza"), New System.Data.Common.DataColumnMapping("IDDipendente", "IDDipendente")})})
        Me.daD_VisitaFiscale.UpdateCommand = Me.OleDbUpdateCommand11
        '
        'OleDbDeleteCommand11
        '
        Me.OleDbDeleteCommand11.CommandText = "DELETE FROM D_VisitaFiscale WHERE (ID = ?)"
        Me.OleDbDeleteCommand11.Connection = Me.dcDBOverTime
        Me.OleDbDeleteCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand11
        '
        Me.OleDbInsertCommand11.CommandText = "INSERT INTO D_VisitaFiscale(DataInizio, DataRichiesta, IDAssenza, IDDipendente) VA" & _
            "LUES (?, ?, ?, ?)"
        Me.OleDbInsertCommand11.Connection = Me.dcDBOverTime
        Me.OleDbInsertCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataInizio", System.Data.OleDb.OleDbType.DBDate, 0, "DataInizio"))
        Me.OleDbInsertCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataRichiesta", System.Data.OleDb.OleDbType.DBDate, 0, "DataRichiesta"))
        Me.OleDbInsertCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDAssenza", System.Data.OleDb.OleDbType.[Integer], 0, "IDAssenza"))
        Me.OleDbInsertCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        '
        'OleDbSelectCommand11
        '
        Me.OleDbSelectCommand11.CommandText = "SELECT DataInizio, DataRichiesta, ID, IDAssenza, IDDipendente FROM D_VisitaFiscale"
        Me.OleDbSelectCommand11.Connection = Me.dcDBOverTime
        '
        'OleDbUpdateCommand11
        '
        Me.OleDbUpdateCommand11.CommandText = "UPDATE D_VisitaFiscale SET DataInizio = ?, DataRichiesta = ?, IDAssenza = ?, IDDip" & _
            "endente = ? WHERE (ID = ?)"
        Me.OleDbUpdateCommand11.Connection = Me.dcDBOverTime
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataInizio", System.Data.OleDb.OleDbType.DBDate, 0, "DataInizio"))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataRichiesta", System.Data.OleDb.OleDbType.DBDate, 0, "DataRichiesta"))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDAssenza", System.Data.OleDb.OleDbType.[Integer], 0, "IDAssenza"))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'daR_Contatori
        '
        Me.daR_Contatori.DeleteCommand = Me.OleDbDeleteCommand12
        Me.daR_Contatori.InsertCommand = Me.OleDbInsertCommand12
        Me.daR_Contatori.SelectCommand = Me.OleDbSelectCommand12
        Me.daR_Contatori.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "R_Contatori", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("CM_Presi", "CM_Presi"), New System.Data.Common.DataColumnMapping("CM_Sto", "CM_Sto"), New System.Data.Common.DataColumnMapping("COA_Inizio", "COA_Inizio"), New System.Data.Common.DataColumnMapping("COA_Ist", "COA_Ist"), New System.Data.Common.DataColumnMapping("COA_Presi", "COA_Presi"), New System.Data.Common.DataColumnMapping("COA_Sto", "COA_Sto"), New System.Data.Common.DataColumnMapping("COAC_Inizio", "COAC_Inizio"), New System.Data.Common.DataColumnMapping("COAC_Ist", "COAC_Ist"), New System.Data.Common.DataColumnMapping("COAC_Presi", "COAC_Presi"), New System.Data.Common.DataColumnMapping("COAC_ResiduoPAS", "COAC_ResiduoPAS"), New System.Data.Common.DataColumnMapping("COAC_Sto", "COAC_Sto"), New System.Data.Common.DataColumnMapping("COAP_Inizio", "COAP_Inizio"), New System.Data.Common.DataColumnMapping("COAP_Presi", "COAP_Presi"), New System.Data.Common.DataColumnMapping("COAP_Sto", "COAP_Sto"), New System.Data.Common.DataColumnMapping("CORX_Inizio", "CORX_Inizio"), New System.Data.Common.DataColumnMapping("CORX_Ist", "CORX_Ist"), New System.Data.Common.DataColumnMapping("CORX_Presi", "CORX_Presi"), New System.Data.Common.DataColumnMapping("CORX_Sto", "CORX_Sto"), New System.Data.Common.DataColumnMapping("CP_Presi", "CP_Presi"), New System.Data.Common.DataColumnMapping("CP_Sto", "CP_Sto"), New System.Data.Common.DataColumnMapping("FSAC_Inizio", "FSAC_Inizio"), New System.Data.Common.DataColumnMapping("FSAC_Ist", "FSAC_Ist"), New System.Data.Common.DataColumnMapping("FSAC_Presi", "FSAC_Presi"), New System.Data.Common.DataColumnMapping("FSAC_Sto", "FSAC_Sto"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDDipendente", "IDDipendente"), New System.Data.Common.DataColumnMapping("Infortunio_Presi", "Infortunio_Presi"), New System.Data.Common.DataColumnMapping("Infortunio_Sto", "Infortunio_Sto"), New System.Data.Common.DataColumnMapping("Malattia_Presi", "Malattia_Presi"), New System.Data.Common.DataColumnMapping("Malattia_Sto", "Malattia_Sto"), New System.Data.Common.DataColumnMapping("OreDaDare_Inizio", "OreDaDare_Inizio"), New System.Data.Common.DataColumnMapping("OreDaDare_Maturato", "OreDaDare_Maturato"), New System.Data.Common.DataColumnMapping("PBrevi_Ist", "PBrevi_Ist"), New System.Data.Common.DataColumnMapping("PBrevi_Presi", "PBrevi_Presi"), New System.Data.Common.DataColumnMapping("PBrevi_Sto", "PBrevi_Sto"), New System.Data.Common.DataColumnMapping("PR_AggProf_Ist", "PR_AggProf_Ist"), New System.Data.Common.DataColumnMapping("PR_AggProf_Presi", "PR_AggProf_Presi"), New System.Data.Common.DataColumnMapping("PR_AggProf_Sto", "PR_AggProf_Sto"), New System.Data.Common.DataColumnMapping("PR_ConcEsame_Ist", "PR_ConcEsame_Ist"), New System.Data.Common.DataColumnMapping("PR_ConcEsame_Presi", "PR_ConcEsame_Presi"), New System.Data.Common.DataColumnMapping("PR_ConcEsame_Sto", "PR_ConcEsame_Sto"), New System.Data.Common.DataColumnMapping("PR_CorsoAgg_Ist", "PR_CorsoAgg_Ist"), New System.Data.Common.DataColumnMapping("PR_CorsoAgg_Presi", "PR_CorsoAgg_Presi"), New System.Data.Common.DataColumnMapping("PR_CorsoAgg_Sto", "PR_CorsoAgg_Sto"), New System.Data.Common.DataColumnMapping("PR_H150_Ist", "PR_H150_Ist"), New System.Data.Common.DataColumnMapping("PR_H150_Presi", "PR_H150_Presi"), New System.Data.Common.DataColumnMapping("PR_H150_Sto", "PR_H150_Sto"), New System.Data.Common.DataColumnMapping("PR_InfermitaConiuge_Ist", "PR_InfermitaConiuge_Ist"), New System.Data.Common.DataColumnMapping("PR_InfermitaConiuge_Presi", "PR_InfermitaConiuge_Presi"), New System.Data.Common.DataColumnMapping("PR_InfermitaConiuge_Sto", "PR_InfermitaConiuge_Sto"), New System.Data.Common.DataColumnMapping("PR_L104_Ist", "PR_L104_Ist"), New System.Data.Common.DataColumnMapping("PR_L104_Presi", "PR_L104_Presi"), New System.Data.Common.DataColumnMapping("PR_L104_Sto", "PR_L104_Sto"), New System.Data.Common.DataColumnMapping("PR_Lutto_Presi", "PR_Lutto_Presi"), New System.Data.Common.DataColumnMapping("PR_Lutto_Sto", "PR_Lutto_Sto"), New System.Data.Common.DataColumnMapping("PR_MalBambino03_Presi", "PR_MalBambino03_Presi"), New System.Data.Common.DataColumnMapping("PR_MalBambino03_Sto", "PR_MalBambino03_Sto"), New System.Data.Common.DataColumnMapping("PR_MalBambino48_Ist", "PR_MalBambino48_Ist"), New System.Data.Common.DataColumnMapping("PR_MalBambino48_Presi", "PR_MalBambino48_Presi"), New System.Data.Common.DataColumnMapping("PR_MalBambino48_Sto", "PR_MalBambino48_Sto"), New System.Data.Common.DataColumnMapping("PR_Matrimonio_Presi", "PR_Matrimonio_Presi"), New System.Data.Common.DataColumnMapping("PR_Matrimonio_Sto", "PR_Matrimonio_Sto"), New System.Data.Common.DataColumnMapping("PR_NascPerso_Ist", "PR_NascPerso_Ist"), New System.Data.Common.DataColumnMapping("PR_NascPerso_Presi", "PR_NascPerso_Presi"), New System.Data.Common.DataColumnMapping("PR_NascPerso_Sto", "PR_NascPerso_Sto"), New System.Data.Common.DataColumnMapping("PR_NascPersoHH_Ist", "PR_NascPersoHH_Ist"), New System.Data.Common.DataColumnMapping("PR_NascPersoHH_Presi", "PR_NascPersoHH_Presi"), New System.Data.Common.DataColumnMapping("PR_NascPersoHH_Sto", "PR_NascPersoHH_Sto"), New System.Data.Common.DataColumnMapping("PR_Sindacale_Presi", "PR_Sindacale_Presi"), New System.Data.Common.DataColumnMapping("PR_Sindacale_Sto", "PR_Sindacale_Sto"), New System.Data.Common.DataColumnMapping("PR_Vari_Presi", "PR_Vari_Presi"), New System.Data.Common.DataColumnMapping("PR_Vari_Sto", "PR_Vari_Sto"), New System.Data.Common.DataColumnMapping("Recupero_Inizio", "Recupero_Inizio"), New System.Data.Common.DataColumnMapping("Recupero_Maturato", "Recupero_Maturato"), New System.Data.Common.DataColumnMapping("Recupero_Preso", "Recupero_Preso"), New System.Data.Common.DataColumnMapping("Recupero_PresoCNG", "Recupero_PresoCNG"), New System.Data.Common.DataColumnMapping("Recupero_PresoCNM", "Recupero_PresoCNM"), New System.Data.Common.DataColumnMapping("Straordinario_PresoCNA", "Straordinario_PresoCNA"), New System.Data.Common.DataColumnMapping("Valido_Al", "Valido_Al"), New System.Data.Common.DataColumnMapping("Valido_Dal", "Valido_Dal"), New System.Data.Common.DataColumnMapping("PR_InfermitaConiugeHH_Ist", "PR_InfermitaConiugeHH_Ist"), New System.Data.Common.DataColumnMapping("PR_InfermitaConiugeHH_Presi", "PR_InfermitaConiugeHH_Presi"), New System.Data.Common.DataColumnMapping("PR_InfermitaConiugeHH_Sto", "PR_InfermitaConiugeHH_Sto"), New System.Data.Common.DataColumnMapping("PR_L104S_Ist", "PR_L104S_Ist"), New System.Data.Common.DataColumnMapping("PR_L104S_Presi", "PR_L104S_Presi"), New System.Data.Common.DataColumnMapping("PR_L104S_Sto", "PR_L104S_Sto")})})
        Me.daR_Contatori.UpdateCommand = Me.OleDbUpdateCommand12
        '
        'lblImportazioneParziale
        '
        Me.lblImportazioneParziale.ForeColor = System.Drawing.Color.Maroon
        Me.lblImportazioneParziale.Location = New System.Drawing.Point(8, 64)
        Me.lblImportazioneParziale.Name = "lblImportazioneParziale"
        Me.lblImportazioneParziale.Size = New System.Drawing.Size(184, 23)
        Me.lblImportazioneParziale.TabIndex = 2
        '
        'pgrImportazioneParziale
        '
        Me.pgrImportazioneParziale.Location = New System.Drawing.Point(200, 64)
        Me.pgrImportazioneParziale.Name = "pgrImportazioneParziale"
        Me.pgrImportazioneParziale.Size = New System.Drawing.Size(304, 23)
        Me.pgrImportazioneParziale.TabIndex = 3
        '
        'pgrImportazioneTotale
        '
        Me.pgrImportazioneTotale.Location = New System.Drawing.Point(200, 32)
        Me.pgrImportazioneTotale.Name = "pgrImportazioneTotale"
        Me.pgrImportazioneTotale.Size = New System.Drawing.Size(304, 23)
        Me.pgrImportazioneTotale.TabIndex = 1
        '
        'lblImportazioneTotale
        '
        Me.lblImportazioneTotale.ForeColor = System.Drawing.Color.Maroon
        Me.lblImportazioneTotale.Location = New System.Drawing.Point(8, 32)
        Me.lblImportazioneTotale.Name = "lblImportazioneTotale"
        Me.lblImportazioneTotale.Size = New System.Drawing.Size(184, 23)
        Me.lblImportazioneTotale.TabIndex = 0
        Me.lblImportazioneTotale.Text = "Importazione totale"
        '
        'dtpPeriodoDal
        '
        Me.dtpPeriodoDal.Location = New System.Drawing.Point(136, 16)
        Me.dtpPeriodoDal.Name = "dtpPeriodoDal"
        Me.dtpPeriodoDal.Size = New System.Drawing.Size(176, 20)
        Me.dtpPeriodoDal.TabIndex = 1
        '
        'dtpPeriodoAl
        '
        Me.dtpPeriodoAl.Location = New System.Drawing.Point(344, 16)
        Me.dtpPeriodoAl.Name = "dtpPeriodoAl"
        Me.dtpPeriodoAl.Size = New System.Drawing.Size(176, 20)
        Me.dtpPeriodoAl.TabIndex = 2
        '
        'lblPeriodo
        '
        Me.lblPeriodo.Location = New System.Drawing.Point(8, 16)
        Me.lblPeriodo.Name = "lblPeriodo"
        Me.lblPeriodo.Size = New System.Drawing.Size(120, 23)
        Me.lblPeriodo.TabIndex = 0
        Me.lblPeriodo.Text = "Periodo da importare"
        '
        'editDBImport
        '
        Me.editDBImport.AllowNull = True
        Me.editDBImport.BackColor = System.Drawing.SystemColors.Window
        Me.editDBImport.BlankChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.editDBImport.BorderColor = System.Drawing.SystemColors.Control
        Me.editDBImport.BorderStyle = Compona.Windows.Forms.BorderStyle.Flat
        Me.editDBImport.ButtonColor = System.Drawing.SystemColors.Control
        Me.editDBImport.ClipMode = Compona.Windows.Forms.MaskedTextBox.TextFormat.[Integer]
        Me.editDBImport.Controls.Add(Me.editbtnDBImport)
        Me.editDBImport.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editDBImport.ImageAlign = Compona.Windows.Forms.ImageAlign.Left
        Me.editDBImport.Location = New System.Drawing.Point(136, 48)
        Me.editDBImport.Mask = ""
        Me.editDBImport.Multiline = False
        Me.editDBImport.Name = "editDBImport"
        Me.editDBImport.NullString = "{null}"
        Me.editDBImport.ReadOnly = False
        Me.editDBImport.Size = New System.Drawing.Size(384, 20)
        Me.editDBImport.Style = Compona.Drawing.ControlPaint.ControlStyle.Flat
        Me.editDBImport.TabIndex = 4
        Me.editDBImport.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'editbtnDBImport
        '
        Me.editbtnDBImport.Align = Compona.Windows.Forms.TextBoxButtonAlign.Right
        Me.editbtnDBImport.AutoRepeat = False
        Me.editbtnDBImport.Image = CType(resources.GetObject("editbtnDBImport.Image"), System.Drawing.Image)
        Me.editbtnDBImport.Location = New System.Drawing.Point(364, 0)
        Me.editbtnDBImport.Name = "editbtnDBImport"
        Me.editbtnDBImport.Size = New System.Drawing.Size(16, 16)
        Me.editbtnDBImport.TabIndex = 0
        Me.editbtnDBImport.Type = Compona.Windows.Forms.TextBoxButtonType.Standard
        '
        'lblNomeFileScarico
        '
        Me.lblNomeFileScarico.Location = New System.Drawing.Point(8, 48)
        Me.lblNomeFileScarico.Name = "lblNomeFileScarico"
        Me.lblNomeFileScarico.Size = New System.Drawing.Size(120, 23)
        Me.lblNomeFileScarico.TabIndex = 3
        Me.lblNomeFileScarico.Text = "Database da importare"
        '
        'daLTStampa
        '
        Me.daLTStampa.DeleteCommand = Me.OleDbDeleteCommand13
        Me.daLTStampa.InsertCommand = Me.OleDbInsertCommand13
        Me.daLTStampa.SelectCommand = Me.OleDbSelectCommand13
        Me.daLTStampa.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "LTStampa", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Descrizione", "Descrizione"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDReport", "IDReport")})})
        Me.daLTStampa.UpdateCommand = Me.OleDbUpdateCommand13
        '
        'OleDbDeleteCommand13
        '
        Me.OleDbDeleteCommand13.CommandText = "DELETE FROM LTStampa WHERE (ID = ?)"
        Me.OleDbDeleteCommand13.Connection = Me.dcDBOverTime
        Me.OleDbDeleteCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand13
        '
        Me.OleDbInsertCommand13.CommandText = "INSERT INTO LTStampa(Descrizione, IDReport) VALUES (?, ?)"
        Me.OleDbInsertCommand13.Connection = Me.dcDBOverTime
        Me.OleDbInsertCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Descrizione", System.Data.OleDb.OleDbType.VarWChar, 50, "Descrizione"))
        Me.OleDbInsertCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDReport", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDReport"))
        '
        'OleDbSelectCommand13
        '
        Me.OleDbSelectCommand13.CommandText = "SELECT Descrizione, ID, IDReport FROM LTStampa"
        Me.OleDbSelectCommand13.Connection = Me.dcDBOverTime
        '
        'OleDbUpdateCommand13
        '
        Me.OleDbUpdateCommand13.CommandText = "UPDATE LTStampa SET Descrizione = ?, IDReport = ? WHERE (ID = ?)"
        Me.OleDbUpdateCommand13.Connection = Me.dcDBOverTime
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Descrizione", System.Data.OleDb.OleDbType.VarWChar, 50, "Descrizione"))
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDReport", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDReport"))
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'daLTCausale
        '
        Me.daLTCausale.DeleteCommand = Me.OleDbDeleteCommand14
        Me.daLTCausale.InsertCommand = Me.OleDbInsertCommand14
        Me.daLTCausale.SelectCommand = Me.OleDbSelectCommand14
        Me.daLTCausale.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "LTCausale", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Codice", "Codice"), New System.Data.Common.DataColumnMapping("Codice1_Ente1", "Codice1_Ente1"), New System.Data.Common.DataColumnMapping("Codice1_Ente2", "Codice1_Ente2"), New System.Data.Common.DataColumnMapping("Codice2_Ente1", "Codice2_Ente1"), New System.Data.Common.DataColumnMapping("Codice2_Ente2", "Codice2_Ente2"), New System.Data.Common.DataColumnMapping("Codice3_Ente1", "Codice3_Ente1"), New System.Data.Common.DataColumnMapping("Descrizione", "Descrizione"), New System.Data.Common.DataColumnMapping("GiornoDovuto", "GiornoDovuto"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDProfessione1", "IDProfessione1"), New System.Data.Common.DataColumnMapping("IDProfessione2", "IDProfessione2"), New System.Data.Common.DataColumnMapping("IDProfessione3", "IDProfessione3"), New System.Data.Common.DataColumnMapping("InseriscoInGNL", "InseriscoInGNL"), New System.Data.Common.DataColumnMapping("Modificabile", "Modificabile"), New System.Data.Common.DataColumnMapping("OreDaRecuperare", "OreDaRecuperare"), New System.Data.Common.DataColumnMapping("Permesso", "Permesso")})})
        Me.daLTCausale.UpdateCommand = Me.OleDbUpdateCommand14
        '
        'OleDbDeleteCommand14
        '
        Me.OleDbDeleteCommand14.CommandText = "DELETE FROM LTCausale WHERE (ID = ?)"
        Me.OleDbDeleteCommand14.Connection = Me.dcDBOverTime

    End Sub
End Class
