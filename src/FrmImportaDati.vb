Partial Public Class FrmImportaDati
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        '
        'OleDbUpdateCommand6
        '
        Me.OleDbUpdateCommand6.CommandText = "UPDATE D_SchemaLavoro SET Categoria = ?, F1_ApplicaGiorno = ?, F1_ApplicaTurno =" & _
        " ?, F1_Entrata = ?, F1_OreDovute = ?, F1_Uscita = ?, F2_ApplicaGiorno = ?, F2_Ap" & _
        "plicaTurno = ?, F2_Entrata = ?, F2_OreDovute = ?, F2_Uscita = ?, F3_ApplicaGiorn" & _
        "o = ?, F3_ApplicaTurno = ?, F3_Entrata = ?, F3_OreDovute = ?, F3_Uscita = ?, F4_A" & _
        "pplicaGiorno = ?, F4_ApplicaTurno = ?, F4_Entrata = ?, F4_OreDovute = ?, F4_Uscit" & _
        "a = ?, Guardia_EntrataDF = ?, Guardia_EntrataLS = ?, Guardia_UscitaDF = ?, Guard" & _
        "ia_UscitaLS = ?, IDConteggio = ?, IDContratto = ?, IDDipendente = ?, Ind_Altre = " & _
        "?, Ind_Art44 = ?, Ind_SalAcc = ?, OpzioneNS = ?, PartTime = ?, PP_Minima = ?, PP_" & _
        "TogliDopo = ?, PP_Totale = ?, REMP_ApplicaGiorno = ?, Reperibilita_EntrataDF = ?," & _
        " Reperibilita_EntrataLV = ?, Reperibilita_EntrataS = ?, Reperibilita_UscitaDF = " & _
        "?, Reperibilita_UscitaLV = ?, Reperibilita_UscitaS = ?, RX = ?, StrInRecAutoM = " & _
        "?, StrInRecCompNegG = ?, StrInRecCompNegM = ?, StrMaxGiornaliero = ?, StrMaxMensi" & _
        "le_G = ?, StrMaxMensile_I = ?, StrMaxMensile_R = ?, StrMaxRecuperabile_G = ?, Str" & _
        "MaxRecuperabile_I = ?, StrMaxRecuperabile_R = ?, StrMinGiornaliero = ?, StrMMaxR" & _
        "ecAuto = ?, StrMMinRecAuto = ?, StrOffSetRecupero_G = ?, StrOffSetRecupero_I = ?" & _
        ", StrOffSetRecupero_R = ?, Valido_Al = ?, Valido_Dal = ? WHERE (ID = ?)"
        Me.OleDbUpdateCommand6.Connection = Me.dcDBOverTime
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Categoria", System.Data.OleDb.OleDbType.VarWChar, 5, "Categoria"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_ApplicaGiorno", System.Data.OleDb.OleDbType.VarWChar, 7, "F1_ApplicaGiorno"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F1_ApplicaTurno"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Entrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Entrata"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_OreDovute", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_OreDovute"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Uscita", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Uscita"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_ApplicaGiorno", System.Data.OleDb.OleDbType.VarWChar, 7, "F2_ApplicaGiorno"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F2_ApplicaTurno"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Entrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Entrata"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_OreDovute", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_OreDovute"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Uscita", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Uscita"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_ApplicaGiorno", System.Data.OleDb.OleDbType.VarWChar, 7, "F3_ApplicaGiorno"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F3_ApplicaTurno"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Entrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Entrata"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_OreDovute", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_OreDovute"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Uscita", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Uscita"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_ApplicaGiorno", System.Data.OleDb.OleDbType.VarWChar, 7, "F4_ApplicaGiorno"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F4_ApplicaTurno"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Entrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Entrata"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_OreDovute", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_OreDovute"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Uscita", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Uscita"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Guardia_EntrataDF", System.Data.OleDb.OleDbType.VarWChar, 5, "Guardia_EntrataDF"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Guardia_EntrataLS", System.Data.OleDb.OleDbType.VarWChar, 5, "Guardia_EntrataLS"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Guardia_UscitaDF", System.Data.OleDb.OleDbType.VarWChar, 5, "Guardia_UscitaDF"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Guardia_UscitaLS", System.Data.OleDb.OleDbType.VarWChar, 5, "Guardia_UscitaLS"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDConteggio", System.Data.OleDb.OleDbType.Integer, 0, "IDConteggio"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDContratto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDContratto"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ind_Altre", System.Data.OleDb.OleDbType.VarWChar, 6, "Ind_Altre"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ind_Art44", System.Data.OleDb.OleDbType.VarWChar, 10, "Ind_Art44"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ind_SalAcc", System.Data.OleDb.OleDbType.VarWChar, 9, "Ind_SalAcc"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("OpzioneNS", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "OpzioneNS"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("PartTime", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PartTime"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("PP_Minima", System.Data.OleDb.OleDbType.VarWChar, 5, "PP_Minima"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("PP_TogliDopo", System.Data.OleDb.OleDbType.VarWChar, 5, "PP_TogliDopo"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("PP_Totale", System.Data.OleDb.OleDbType.VarWChar, 5, "PP_Totale"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("REMP_ApplicaGiorno", System.Data.OleDb.OleDbType.VarWChar, 7, "REMP_ApplicaGiorno"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Reperibilita_EntrataDF", System.Data.OleDb.OleDbType.VarWChar, 5, "Reperibilita_EntrataDF"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Reperibilita_EntrataLV", System.Data.OleDb.OleDbType.VarWChar, 5, "Reperibilita_EntrataLV"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Reperibilita_EntrataS", System.Data.OleDb.OleDbType.VarWChar, 5, "Reperibilita_EntrataS"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Reperibilita_UscitaDF", System.Data.OleDb.OleDbType.VarWChar, 5, "Reperibilita_UscitaDF"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Reperibilita_UscitaLV", System.Data.OleDb.OleDbType.VarWChar, 5, "Reperibilita_UscitaLV"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Reperibilita_UscitaS", System.Data.OleDb.OleDbType.VarWChar, 5, "Reperibilita_UscitaS"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("RX", System.Data.OleDb.OleDbType.VarWChar, 5, "RX"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrInRecAutoM", System.Data.OleDb.OleDbType.[Boolean], 2, "StrInRecAutoM"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrInRecCompNegG", System.Data.OleDb.OleDbType.[Boolean], 2, "StrInRecCompNegG"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrInRecCompNegM", System.Data.OleDb.OleDbType.[Boolean], 2, "StrInRecCompNegM"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxGiornaliero", System.Data.OleDb.OleDbType.VarWChar, 5, "StrMaxGiornaliero"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxMensile_G", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrMaxMensile_G"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxMensile_I", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrMaxMensile_I"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxMensile_R", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrMaxMensile_R"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxRecuperabile_G", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrMaxRecuperabile_G"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxRecuperabile_I", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrMaxRecuperabile_I"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxRecuperabile_R", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrMaxRecuperabile_R"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMinGiornaliero", System.Data.OleDb.OleDbType.VarWChar, 5, "StrMinGiornaliero"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMMaxRecAuto", System.Data.OleDb.OleDbType.[Boolean], 2, "StrMMaxRecAuto"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMMinRecAuto", System.Data.OleDb.OleDbType.[Boolean], 2, "StrMMinRecAuto"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrOffSetRecupero_G", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrOffSetRecupero_G"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrOffSetRecupero_I", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrOffSetRecupero_I"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrOffSetRecupero_R", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrOffSetRecupero_R"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valido_Al", System.Data.OleDb.OleDbType.DBDate, 0, "Valido_Al"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valido_Dal", System.Data.OleDb.OleDbType.DBDate, 0, "Valido_Dal"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'daD_Stampa
        '
        Me.daD_Stampa.DeleteCommand = Me.OleDbDeleteCommand7
        Me.daD_Stampa.InsertCommand = Me.OleDbInsertCommand7
        Me.daD_Stampa.SelectCommand = Me.OleDbSelectCommand7
        Me.daD_Stampa.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_Stampa", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDDipendente", "IDDipendente"), New System.Data.Common.DataColumnMapping("IDStampa", "IDStampa"), New System.Data.Common.DataColumnMapping("Valido_Al", "Valido_Al"), New System.Data.Common.DataColumnMapping("Valido_Dal", "Valido_Dal")})})
        Me.daD_Stampa.UpdateCommand = Me.OleDbUpdateCommand7
        '
        'OleDbDeleteCommand7
        '
        Me.OleDbDeleteCommand7.CommandText = "DELETE FROM D_Stampa WHERE (ID = ?)"
        Me.OleDbDeleteCommand7.Connection = Me.dcDBOverTime
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand7
        '
        Me.OleDbInsertCommand7.CommandText = "INSERT INTO D_Stampa(IDDipendente, IDStampa, Valido_Al, Valido_Dal) VALUES (?, ?," & _
        " ?, ?)"
        Me.OleDbInsertCommand7.Connection = Me.dcDBOverTime
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDStampa", System.Data.OleDb.OleDbType.Integer, 0, "IDStampa"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valido_Al", System.Data.OleDb.OleDbType.DBDate, 0, "Valido_Al"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valido_Dal", System.Data.OleDb.OleDbType.DBDate, 0, "Valido_Dal"))
        '
        'OleDbSelectCommand7
        '
        Me.OleDbSelectCommand7.CommandText = "SELECT ID, IDDipendente, IDStampa, Valido_Al, Valido_Dal FROM D_Stampa"
        Me.OleDbSelectCommand7.Connection = Me.dcDBOverTime
        '
        'OleDbUpdateCommand7
        '
        Me.OleDbUpdateCommand7.CommandText = "UPDATE D_Stampa SET IDDipendente = ?, IDStampa = ?, Valido_Al = ?, Valido_Dal = ?" & _
        " WHERE (ID = ?)"
        Me.OleDbUpdateCommand7.Connection = Me.dcDBOverTime
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDStampa", System.Data.OleDb.OleDbType.Integer, 0, "IDStampa"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valido_Al", System.Data.OleDb.OleDbType.DBDate, 0, "Valido_Al"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valido_Dal", System.Data.OleDb.OleDbType.DBDate, 0, "Valido_Dal"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'daD_Straordinario
        '
        Me.daD_Straordinario.DeleteCommand = Me.OleDbDeleteCommand8
        Me.daD_Straordinario.InsertCommand = Me.OleDbInsertCommand8
        Me.daD_Straordinario.SelectCommand = Me.OleDbSelectCommand8
        Me.daD_Straordinario.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_Straordinario", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Anno", "Anno"), New System.Data.Common.DataColumnMapping("Art44_Co11", "Art44_Co11"), New System.Data.Common.DataColumnMapping("Art44_Co12a", "Art44_Co12a"), New System.Data.Common.DataColumnMapping("Art44_Co12b", "Art44_Co12b"), New System.Data.Common.DataColumnMapping("Art44_Co3", "Art44_Co3"), New System.Data.Common.DataColumnMapping("Art44_Co4", "Art44_Co4"), New System.Data.Common.DataColumnMapping("Art44_Co5", "Art44_Co5"), New System.Data.Common.DataColumnMapping("Art44_Co6ab", "Art44_Co6ab"), New System.Data.Common.DataColumnMapping("Art44_Co6c", "Art44_Co6c"), New System.Data.Common.DataColumnMapping("Art44_Co7", "Art44_Co7"), New System.Data.Common.DataColumnMapping("Art44_Co8", "Art44_Co8"), New System.Data.Common.DataColumnMapping("B", "B"), New System.Data.Common.DataColumnMapping("BonusMalusMinuti", "BonusMalusMinuti"), New System.Data.Common.DataColumnMapping("BonusMalusMinutiOL", "BonusMalusMinutiOL"), New System.Data.Common.DataColumnMapping("BuoniPasto", "BuoniPasto"), New System.Data.Common.DataColumnMapping("Categoria", "Categoria"), New System.Data.Common.DataColumnMapping("CCo1", "CCo1"), New System.Data.Common.DataColumnMapping("CCo1b", "CCo1b"), New System.Data.Common.DataColumnMapping("CCo1c", "CCo1c"), New System.Data.Common.DataColumnMapping("CCo2", "CCo2"), New System.Data.Common.DataColumnMapping("CCo4", "CCo4"), New System.Data.Common.DataColumnMapping("CCoT5", "CCoT5"), New System.Data.Common.DataColumnMapping("CCoT5_100", "CCoT5_100"), New System.Data.Common.DataColumnMapping("CCoT5_50", "CCoT5_50"), New System.Data.Common.DataColumnMapping("CCoT5_75", "CCoT5_75"), New System.Data.Common.DataColumnMapping("CCoTA", "CCoTA"), New System.Data.Common.DataColumnMapping("CCoTP", "CCoTP"), New System.Data.Common.DataColumnMapping("Gettoni", "Gettoni"), New System.Data.Common.DataColumnMapping("GiorniDovuti", "GiorniDovuti"), New System.Data.Common.DataColumnMapping("GiorniLavorati", "GiorniLavorati"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDDipendente", "IDDipendente"), New System.Data.Common.DataColumnMapping("IDPesoQualifica", "IDPesoQualifica"), New System.Data.Common.DataColumnMapping("IDProfessione", "IDProfessione"), New System.Data.Common.DataColumnMapping("IDServizio", "IDServizio"), New System.Data.Common.DataColumnMapping("Incentivi", "Incentivi"), New System.Data.Common.DataColumnMapping("IndMec", "IndMec"), New System.Data.Common.DataColumnMapping("Mese", "Mese"), New System.Data.Common.DataColumnMapping("NottiFatte", "NottiFatte"), New System.Data.Common.DataColumnMapping("NumReperibilita", "NumReperibilita"), New System.Data.Common.DataColumnMapping("OreAutocertificate", "OreAutocertificate"), New System.Data.Common.DataColumnMapping("OreDaDare_Maturato", "OreDaDare_Maturato"), New System.Data.Common.DataColumnMapping("OreDovute", "OreDovute"), New System.Data.Common.DataColumnMapping("OreLavorate", "OreLavorate"), New System.Data.Common.DataColumnMapping("Pomeriggi", "Pomeriggi"), New System.Data.Common.DataColumnMapping("Recupero_Maturato", "Recupero_Maturato"), New System.Data.Common.DataColumnMapping("Recupero_Preso", "Recupero_Preso"), New System.Data.Common.DataColumnMapping("Recupero_PresoCNG", "Recupero_PresoCNG"), New System.Data.Common.DataColumnMapping("Recupero_PresoCNM", "Recupero_PresoCNM"), New System.Data.Common.DataColumnMapping("RG", "RG"), New System.Data.Common.DataColumnMapping("RX", "RX"), New System.Data.Common.DataColumnMapping("Straordinario_PresoCNA", "Straordinario_PresoCNA"), New System.Data.Common.DataColumnMapping("StrFeN_G", "StrFeN_G"), New System.Data.Common.DataColumnMapping("StrFeN_GP", "StrFeN_GP"), New System.Data.Common.DataColumnMapping("StrFeN_I", "StrFeN_I"), New System.Data.Common.DataColumnMapping("StrFeN_IP", "StrFeN_IP"), New System.Data.Common.DataColumnMapping("StrFeN_R", "StrFeN_R"), New System.Data.Common.DataColumnMapping("StrFeN_RP", "StrFeN_RP"), New System.Data.Common.DataColumnMapping("StrFer_G", "StrFer_G"), New System.Data.Common.DataColumnMapping("StrFer_GP", "StrFer_GP"), New System.Data.Common.DataColumnMapping("StrFer_I", "StrFer_I"), New System.Data.Common.DataColumnMapping("StrFer_IP", "StrFer_IP"), New System.Data.Common.DataColumnMapping("StrFer_R", "StrFer_R"), New System.Data.Common.DataColumnMapping("StrFer_RP", "StrFer_RP"), New System.Data.Common.DataColumnMapping("StrFoN_G", "StrFoN_G"), New System.Data.Common.DataColumnMapping("StrFoN_GP", "StrFoN_GP"), New System.Data.Common.DataColumnMapping("StrFoN_I", "StrFoN_I"), New System.Data.Common.DataColumnMapping("StrFoN_IP", "StrFoN_IP"), New System.Data.Common.DataColumnMapping("StrFoN_R", "StrFoN_R"), New System.Data.Common.DataColumnMapping("StrFoN_RP", "StrFoN_RP"), New System.Data.Common.DataColumnMapping("StrMaxMensile_G", "StrMaxMensile_G"), New System.Data.Common.DataColumnMapping("StrMaxMensile_I", "StrMaxMensile_I"), New System.Data.Common.DataColumnMapping("StrMaxMensile_R", "StrMaxMensile_R"), New System.Data.Common.DataColumnMapping("Turnetti", "Turnetti"), New System.Data.Common.DataColumnMapping("Turno", "Turno")})})
        Me.daD_Straordinario.UpdateCommand = Me.OleDbUpdateCommand8
        '
        'OleDbDeleteCommand8
        '
        Me.OleDbDeleteCommand8.CommandText = "DELETE FROM D_Straordinario WHERE (ID = ?)"
        Me.OleDbDeleteCommand8.Connection = Me.dcDBOverTime
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand8
        '
        Me.OleDbInsertCommand8.CommandText = "INSERT INTO D_Straordinario(Anno, Art44_Co11, Art44_Co12a, Art44_Co12b, Art44_Co" & _
        "3, Art44_Co4, Art44_Co5, Art44_Co6ab, Art44_Co6c, Art44_Co7, Art44_Co8, B, Bonus" & _
        "MalusMinuti, BonusMalusMinutiOL, BuoniPasto, Categoria, CCo1, CCo1b, CCo1c, CCo2" & _
        ", CCo4, CCoT5, CCoT5_100, CCoT5_50, CCoT5_75, CCoTA, CCoTP, Gettoni, GiorniDovuti" & _
        ", GiorniLavorati, IDDipendente, IDPesoQualifica, IDProfessione, IDServizio, Ince" & _
        "ntivi, IndMec, Mese, NottiFatte, NumReperibilita, OreAutocertificate, OreDaDare_" & _
        "Maturato, OreDovute, OreLavorate, Pomeriggi, Recupero_Maturato, Recupero_Preso, " & _
        "Recupero_PresoCNG, Recupero_PresoCNM, RG, RX, Straordinario_PresoCNA, StrFeN_G, " & _
        "StrFeN_GP, StrFeN_I, StrFeN_IP, StrFeN_R, StrFeN_RP, StrFer_G, StrFer_GP, StrFer_" & _
        "I, StrFer_IP, StrFer_R, StrFer_RP, StrFoN_G, StrFoN_GP, StrFoN_I, StrFoN_IP, Str" & _
        "FoN_R, StrFoN_RP, StrMaxMensile_G, StrMaxMensile_I, StrMaxMensile_R, Turnetti, T" & _
        "urno) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?" & _
        ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?" & _
        ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?" & _
        ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?" & _
        ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?" & _
        ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?" & _
        ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?" & _
        ", ?, ?, ?, ?)"
        Me.OleDbInsertCommand8.Connection = Me.dcDBOverTime
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Anno", System.Data.OleDb.OleDbType.SmallInt, 0, "Anno"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co11", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co11"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co12a", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co12a"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co12b", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co12b"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co3", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co3"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co4", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co4"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co5", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co5"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co6ab", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co6ab"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co6c", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co6c"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co7", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co7"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co8", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co8"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("B", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "B"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("BonusMalusMinuti", System.Data.OleDb.OleDbType.SmallInt, 0, "BonusMalusMinuti"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("BonusMalusMinutiOL", System.Data.OleDb.OleDbType.SmallInt, 0, "BonusMalusMinutiOL"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("BuoniPasto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "BuoniPasto"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Categoria", System.Data.OleDb.OleDbType.VarWChar, 5, "Categoria"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCo1"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo1b", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCo1b"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo1c", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCo1c"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo2", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCo2"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo4", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCo4"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoT5", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCoT5"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoT5_100", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCoT5_100"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoT5_50", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCoT5_50"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoT5_75", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCoT5_75"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoTA", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCoTA"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoTP", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCoTP"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Gettoni", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Gettoni"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("GiorniDovuti", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "GiorniDovuti"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("GiorniLavorati", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "GiorniLavorati"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDPesoQualifica", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDPesoQualifica"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDProfessione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDProfessione"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDServizio", System.Data.OleDb.OleDbType.Integer, 0, "IDServizio"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Incentivi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Incentivi"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("IndMec", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IndMec"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Mese", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Mese"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("NottiFatte", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "NottiFatte"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("NumReperibilita", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "NumReperibilita"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("OreAutocertificate", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "OreAutocertificate"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("OreDaDare_Maturato", System.Data.OleDb.OleDbType.VarWChar, 7, "OreDaDare_Maturato"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("OreDovute", System.Data.OleDb.OleDbType.SmallInt, 0, "OreDovute"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("OreLavorate", System.Data.OleDb.OleDbType.SmallInt, 0, "OreLavorate"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Pomeriggi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Pomeriggi"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recupero_Maturato", System.Data.OleDb.OleDbType.VarWChar, 7, "Recupero_Maturato"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recupero_Preso", System.Data.OleDb.OleDbType.VarWChar, 7, "Recupero_Preso"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recupero_PresoCNG", System.Data.OleDb.OleDbType.VarWChar, 7, "Recupero_PresoCNG"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recupero_PresoCNM", System.Data.OleDb.OleDbType.VarWChar, 7, "Recupero_PresoCNM"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("RG", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "RG"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("RX", System.Data.OleDb.OleDbType.VarWChar, 5, "RX"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Straordinario_PresoCNA", System.Data.OleDb.OleDbType.VarWChar, 7, "Straordinario_PresoCNA"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFeN_G", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFeN_G"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFeN_GP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFeN_GP"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFeN_I", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFeN_I"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFeN_IP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFeN_IP"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFeN_R", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFeN_R"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFeN_RP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFeN_RP"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_G", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFer_G"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_GP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFer_GP"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_I", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFer_I"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_IP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFer_IP"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_R", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFer_R"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_RP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFer_RP"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_G", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFoN_G"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_GP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFoN_GP"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_I", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFoN_I"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_IP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFoN_IP"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_R", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFoN_R"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_RP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFoN_RP"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxMensile_G", System.Data.OleDb.OleDbType.SmallInt, 0, "StrMaxMensile_G"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxMensile_I", System.Data.OleDb.OleDbType.SmallInt, 0, "StrMaxMensile_I"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxMensile_R", System.Data.OleDb.OleDbType.SmallInt, 0, "StrMaxMensile_R"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Turnetti", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Turnetti"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Turno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Turno"))
        '
        'OleDbSelectCommand8
        '
        Me.OleDbSelectCommand8.CommandText = "SELECT Anno, Art44_Co11, Art44_Co12a, Art44_Co12b, Art44_Co3, Art44_Co4, Art44_Co" & _
        "5, Art44_Co6ab, Art44_Co6c, Art44_Co7, Art44_Co8, B, BonusMalusMinuti, BonusMalu" & _
        "sMinutiOL, BuoniPasto, Categoria, CCo1, CCo1b, CCo1c, CCo2, CCo4, CCoT5, CCoT5_1" & _
        "00, CCoT5_50, CCoT5_75, CCoTA, CCoTP, Gettoni, GiorniDovuti, GiorniLavorati, ID," & _
        " IDDipendente, IDPesoQualifica, IDProfessione, IDServizio, Incentivi, IndMec, Mes" & _
        "e, NottiFatte, NumReperibilita, OreAutocertificate, OreDaDare_Maturato, OreDovute" & _
        ", OreLavorate, Pomeriggi, Recupero_Maturato, Recupero_Preso, Recupero_PresoCNG, " & _
        "Recupero_PresoCNM, RG, RX, Straordinario_PresoCNA, StrFeN_G, StrFeN_GP, StrFeN_I," & _
        " StrFeN_IP, StrFeN_R, StrFeN_RP, StrFer_G, StrFer_GP, StrFer_I, StrFer_IP, StrFer" & _
        "_R, StrFer_RP, StrFoN_G, StrFoN_GP, StrFoN_I, StrFoN_IP, StrFoN_R, StrFoN_RP, St" & _
        "rMaxMensile_G, StrMaxMensile_I, StrMaxMensile_R, Turnetti, Turno FROM D_Strao" & _
        "rdinario"
        Me.OleDbSelectCommand8.Connection = Me.dcDBOverTime
        '
        'OleDbUpdateCommand8
        '
        Me.OleDbUpdateCommand8.CommandText = "UPDATE D_Straordinario SET Anno = ?, Art44_Co11 = ?, Art44_Co12a = ?, Art44_Co12b" & _
        " = ?, Art44_Co3 = ?, Art44_Co4 = ?, Art44_Co5 = ?, Art44_Co6ab = ?, Art44_Co6c =" & _
        " ?, Art44_Co7 = ?, Art44_Co8 = ?, B = ?, BonusMalusMinuti = ?, BonusMalusMinutiO" & _
        "L = ?, BuoniPasto = ?, Categoria = ?, CCo1 = ?, CCo1b = ?, CCo1c = ?, CCo2 = ?, C" & _
        "Co4 = ?, CCoT5 = ?, CCoT5_100 = ?, CCoT5_50 = ?, CCoT5_75 = ?, CCoTA = ?, CCoTP =" & _
        " ?, Gettoni = ?, GiorniDovuti = ?, GiorniLavorati = ?, IDDipendente = ?, IDPesoQu" & _
        "alifica = ?, IDProfessione = ?, IDServizio = ?, Incentivi = ?, IndMec = ?, Mese =" & _
        " ?, NottiFatte = ?, NumReperibilita = ?, OreAutocertificate = ?, OreDaDare_Matura" & _
        "to = ?, OreDovute = ?, OreLavorate = ?, Pomeriggi = ?, Recupero_Maturato = ?, Rec" & _
        "upero_Preso = ?, Recupero_PresoCNG = ?, Recupero_PresoCNM = ?, RG = ?, RX = ?, St" & _
        "raordinario_PresoCNA = ?, StrFeN_G = ?, StrFeN_GP = ?, StrFeN_I = ?, StrFeN_IP = " & _
        "?, StrFeN_R = ?, StrFeN_RP = ?, StrFer_G = ?, StrFer_GP = ?, StrFer_I = ?, StrFer" & _
        "_IP = ?, StrFer_R = ?, StrFer_RP = ?, StrFoN_G = ?, StrFoN_GP = ?, StrFoN_I = ?, " & _
        "StrFoN_IP = ?, StrFoN_R = ?, StrFoN_RP = ?, StrMaxMensile_G = ?, StrMaxMensile_I " & _
        "= ?, StrMaxMensile_R = ?, Turnetti = ?, Turno = ? WHERE (ID = ?)"
        Me.OleDbUpdateCommand8.Connection = Me.dcDBOverTime
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Anno", System.Data.OleDb.OleDbType.SmallInt, 0, "Anno"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co11", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co11"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co12a", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co12a"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co12b", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co12b"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co3", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co3"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co4", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co4"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co5", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co5"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co6ab", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co6ab"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co6c", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co6c"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co7", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co7"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co8", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co8"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("B", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "B"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("BonusMalusMinuti", System.Data.OleDb.OleDbType.SmallInt, 0, "BonusMalusMinuti"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("BonusMalusMinutiOL", System.Data.OleDb.OleDbType.SmallInt, 0, "BonusMalusMinutiOL"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("BuoniPasto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "BuoniPasto"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Categoria", System.Data.OleDb.OleDbType.VarWChar, 5, "Categoria"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCo1"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo1b", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCo1b"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo1c", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCo1c"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo2", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCo2"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo4", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCo4"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoT5", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCoT5"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoT5_100", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCoT5_100"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoT5_50", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCoT5_50"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoT5_75", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCoT5_75"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoTA", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCoTA"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoTP", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCoTP"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Gettoni", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Gettoni"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("GiorniDovuti", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "GiorniDovuti"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("GiorniLavorati", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "GiorniLavorati"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDPesoQualifica", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDPesoQualifica"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDProfessione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDProfessione"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDServizio", System.Data.OleDb.OleDbType.Integer, 0, "IDServizio"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Incentivi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Incentivi"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("IndMec", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IndMec"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Mese", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Mese"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("NottiFatte", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "NottiFatte"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("NumReperibilita", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "NumReperibilita"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("OreAutocertificate", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "OreAutocertificate"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("OreDaDare_Maturato", System.Data.OleDb.OleDbType.VarWChar, 7, "OreDaDare_Maturato"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("OreDovute", System.Data.OleDb.OleDbType.SmallInt, 0, "OreDovute"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("OreLavorate", System.Data.OleDb.OleDbType.SmallInt, 0, "OreLavorate"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Pomeriggi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Pomeriggi"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recupero_Maturato", System.Data.OleDb.OleDbType.VarWChar, 7, "Recupero_Maturato"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recupero_Preso", System.Data.OleDb.OleDbType.VarWChar, 7, "Recupero_Preso"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recupero_PresoCNG", System.Data.OleDb.OleDbType.VarWChar, 7, "Recupero_PresoCNG"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recupero_PresoCNM", System.Data.OleDb.OleDbType.VarWChar, 7, "Recupero_PresoCNM"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("RG", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "RG"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("RX", System.Data.OleDb.OleDbType.VarWChar, 5, "RX"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Straordinario_PresoCNA", System.Data.OleDb.OleDbType.VarWChar, 7, "Straordinario_PresoCNA"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFeN_G", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFeN_G"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFeN_GP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFeN_GP"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFeN_I", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFeN_I"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFeN_IP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFeN_IP"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFeN_R", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFeN_R"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFeN_RP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFeN_RP"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_G", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFer_G"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_GP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFer_GP"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_I", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFer_I"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_IP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFer_IP"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_R", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFer_R"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_RP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFer_RP"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_G", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFoN_G"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_GP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFoN_GP"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_I", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFoN_I"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_IP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFoN_IP"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_R", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFoN_R"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_RP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFoN_RP"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxMensile_G", System.Data.OleDb.OleDbType.SmallInt, 0, "StrMaxMensile_G"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxMensile_I", System.Data.OleDb.OleDbType.SmallInt, 0, "StrMaxMensile_I"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxMensile_R", System.Data.OleDb.OleDbType.SmallInt, 0, "StrMaxMensile_R"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Turnetti", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Turnetti"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Turno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Turno"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'daD_StraordinarioRMP
        '
        Me.daD_StraordinarioRMP.DeleteCommand = Me.OleDbDeleteCommand9
        Me.daD_StraordinarioRMP.InsertCommand = Me.OleDbInsertCommand9
        Me.daD_StraordinarioRMP.SelectCommand = Me.OleDbSelectCommand9

    End Sub
End Class
