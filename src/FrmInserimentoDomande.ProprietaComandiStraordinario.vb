Imports System.Collections.ArrayList
Imports System.Math
Imports System.Data.OleDb
Imports System.Globalization


Partial Public Class FrmInserimentoDomande
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Orario1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Orario", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_OrarioFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OrarioFiltrato", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_OrarioFiltrato1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OrarioFiltrato", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TimbraturaDiOggi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TimbraturaDiOggi", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TimbraturaDiOggi1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TimbraturaDiOggi", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Verso", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Verso", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Verso1", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Verso", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_VersoOriginale", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "VersoOriginale", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_VersoOriginale1", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "VersoOriginale", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO D_Timbratura(Data, DataInserimento, DataOriginale, IDCausale, IDDipend" & _
        "ente, IDTerminale, Inserimento, Orario, OrarioFiltrato, TimbraturaDiOggi, Verso," & _
        " VersoOriginale) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.dcDBOverTime
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Data", System.Data.OleDb.OleDbType.DBDate, 0, "Data"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataInserimento", System.Data.OleDb.OleDbType.DBDate, 0, "DataInserimento"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataOriginale", System.Data.OleDb.OleDbType.DBDate, 0, "DataOriginale"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDCausale", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDCausale"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDTerminale", System.Data.OleDb.OleDbType.VarWChar, 5, "IDTerminale"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Inserimento", System.Data.OleDb.OleDbType.VarWChar, 1, "Inserimento"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Orario", System.Data.OleDb.OleDbType.VarWChar, 5, "Orario"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("OrarioFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, "OrarioFiltrato"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("TimbraturaDiOggi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "TimbraturaDiOggi"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Verso", System.Data.OleDb.OleDbType.VarWChar, 1, "Verso"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("VersoOriginale", System.Data.OleDb.OleDbType.VarWChar, 1, "VersoOriginale"))
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT Data, DataInserimento, DataOriginale, ID, IDCausale, IDDipendente, IDTermi" & _
        "nale, Inserimento, Orario, OrarioFiltrato, TimbraturaDiOggi, Verso, VersoOriginal" & _
        "e FROM D_Timbratura WHERE (IDDipendente = ?) AND (Data >= ?) AND (Data <= ?) ORD" & _
        "ER BY Data, TimbraturaDiOggi, Orario"
        Me.OleDbSelectCommand1.Connection = Me.dcDBOverTime
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Data", System.Data.OleDb.OleDbType.DBDate, 0, "Data"))
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Data1", System.Data.OleDb.OleDbType.DBDate, 0, "Data"))
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE D_Timbratura SET Data = ?, DataInserimento = ?, DataOriginale = ?, IDCausa" & _
        "le = ?, IDDipendente = ?, IDTerminale = ?, Inserimento = ?, Orario = ?, OrarioFil" & _
        "trato = ?, TimbraturaDiOggi = ?, Verso = ?, VersoOriginale = ? WHERE (ID = ?) AND" & _
        " (Data = ? OR ? IS NULL AND Data IS NULL) AND (DataInserimento = ? OR ? IS NULL A" & _
        "ND DataInserimento IS NULL) AND (DataOriginale = ? OR ? IS NULL AND DataOriginale" & _
        " IS NULL) AND (IDCausale = ? OR ? IS NULL AND IDCausale IS NULL) AND (IDDipendent" & _
        "e = ? OR ? IS NULL AND IDDipendente IS NULL) AND (IDTerminale = ? OR ? IS NULL AN" & _
        "D IDTerminale IS NULL) AND (Inserimento = ? OR ? IS NULL AND Inserimento IS NULL)" & _
        " AND (Orario = ? OR ? IS NULL AND Orario IS NULL) AND (OrarioFiltrato = ? OR ? IS" & _
        " NULL AND OrarioFiltrato IS NULL) AND (TimbraturaDiOggi = ? OR ? IS NULL AND Timb" & _
        "raturaDiOggi IS NULL) AND (Verso = ? OR ? IS NULL AND Verso IS NULL) AND (VersoOr" & _
        "iginale = ? OR ? IS NULL AND VersoOriginale IS NULL)"
        Me.OleDbUpdateCommand1.Connection = Me.dcDBOverTime
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Data", System.Data.OleDb.OleDbType.DBDate, 0, "Data"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataInserimento", System.Data.OleDb.OleDbType.DBDate, 0, "DataInserimento"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("DataOriginale", System.Data.OleDb.OleDbType.DBDate, 0, "DataOriginale"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDCausale", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDCausale"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDTerminale", System.Data.OleDb.OleDbType.VarWChar, 5, "IDTerminale"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Inserimento", System.Data.OleDb.OleDbType.VarWChar, 1, "Inserimento"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Orario", System.Data.OleDb.OleDbType.VarWChar, 5, "Orario"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("OrarioFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, "OrarioFiltrato"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("TimbraturaDiOggi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "TimbraturaDiOggi"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Verso", System.Data.OleDb.OleDbType.VarWChar, 1, "Verso"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("VersoOriginale", System.Data.OleDb.OleDbType.VarWChar, 1, "VersoOriginale"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Data", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Data", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Data1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Data", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DataInserimento", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DataInserimento", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DataInserimento1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DataInserimento", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DataOriginale", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DataOriginale", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DataOriginale1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DataOriginale", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDCausale", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDCausale", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDCausale1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDCausale", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDDipendente", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDDipendente1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDDipendente", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDTerminale", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDTerminale", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDTerminale1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDTerminale", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Inserimento", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Inserimento", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Inserimento1", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Inserimento", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Orario", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Orario", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Orario1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Orario", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_OrarioFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OrarioFiltrato", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_OrarioFiltrato1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OrarioFiltrato", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TimbraturaDiOggi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TimbraturaDiOggi", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TimbraturaDiOggi1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TimbraturaDiOggi", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Verso", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Verso", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Verso1", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Verso", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_VersoOriginale", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "VersoOriginale", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_VersoOriginale1", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "VersoOriginale", System.Data.DataRowVersion.Original, Nothing))
        '
        'dsD_Timbratura
        '
        Me.dsD_Timbratura.DataSetName = "dsD_Timbratura"
        Me.dsD_Timbratura.Locale = New System.Globalization.CultureInfo("it-IT")
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'daD_Straordinario
        '
        Me.daD_Straordinario.SelectCommand = Me.OleDbSelectCommand2
        Me.daD_Straordinario.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_Straordinario", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Anno", "Anno"), New System.Data.Common.DataColumnMapping("Art44_Co11", "Art44_Co11"), New System.Data.Common.DataColumnMapping("Art44_Co12a", "Art44_Co12a"), New System.Data.Common.DataColumnMapping("Art44_Co12b", "Art44_Co12b"), New System.Data.Common.DataColumnMapping("Art44_Co3", "Art44_Co3"), New System.Data.Common.DataColumnMapping("Art44_Co4", "Art44_Co4"), New System.Data.Common.DataColumnMapping("Art44_Co5", "Art44_Co5"), New System.Data.Common.DataColumnMapping("Art44_Co6ab", "Art44_Co6ab"), New System.Data.Common.DataColumnMapping("Art44_Co6c", "Art44_Co6c"), New System.Data.Common.DataColumnMapping("Art44_Co7", "Art44_Co7"), New System.Data.Common.DataColumnMapping("Art44_Co8", "Art44_Co8"), New System.Data.Common.DataColumnMapping("B", "B"), New System.Data.Common.DataColumnMapping("BonusMalusMinuti", "BonusMalusMinuti"), New System.Data.Common.DataColumnMapping("BonusMalusMinutiOL", "BonusMalusMinutiOL"), New System.Data.Common.DataColumnMapping("BuoniPasto", "BuoniPasto"), New System.Data.Common.DataColumnMapping("Categoria", "Categoria"), New System.Data.Common.DataColumnMapping("CCo1", "CCo1"), New System.Data.Common.DataColumnMapping("CCo1b", "CCo1b"), New System.Data.Common.DataColumnMapping("CCo1c", "CCo1c"), New System.Data.Common.DataColumnMapping("CCo2", "CCo2"), New System.Data.Common.DataColumnMapping("CCo4", "CCo4"), New System.Data.Common.DataColumnMapping("CCoT5", "CCoT5"), New System.Data.Common.DataColumnMapping("CCoT5_100", "CCoT5_100"), New System.Data.Common.DataColumnMapping("CCoT5_50", "CCoT5_50"), New System.Data.Common.DataColumnMapping("CCoT5_75", "CCoT5_75"), New System.Data.Common.DataColumnMapping("CCoTA", "CCoTA"), New System.Data.Common.DataColumnMapping("CCoTP", "CCoTP"), New System.Data.Common.DataColumnMapping("Gettoni", "Gettoni"), New System.Data.Common.DataColumnMapping("GiorniDovuti", "GiorniDovuti"), New System.Data.Common.DataColumnMapping("GiorniLavorati", "GiorniLavorati"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDDipendente", "IDDipendente"), New System.Data.Common.DataColumnMapping("IDPesoQualifica", "IDPesoQualifica"), New System.Data.Common.DataColumnMapping("IDProfessione", "IDProfessione"), New System.Data.Common.DataColumnMapping("IDServizio", "IDServizio"), New System.Data.Common.DataColumnMapping("Incentivi", "Incentivi"), New System.Data.Common.DataColumnMapping("IndMec", "IndMec"), New System.Data.Common.DataColumnMapping("Mese", "Mese"), New System.Data.Common.DataColumnMapping("NottiFatte", "NottiFatte"), New System.Data.Common.DataColumnMapping("NumReperibilita", "NumReperibilita"), New System.Data.Common.DataColumnMapping("OreAutocertificate", "OreAutocertificate"), New System.Data.Common.DataColumnMapping("OreDaDare_Maturato", "OreDaDare_Maturato"), New System.Data.Common.DataColumnMapping("OreDovute", "OreDovute"), New System.Data.Common.DataColumnMapping("OreLavorate", "OreLavorate"), New System.Data.Common.DataColumnMapping("Pomeriggi", "Pomeriggi"), New System.Data.Common.DataColumnMapping("Recupero_Maturato", "Recupero_Maturato"), New System.Data.Common.DataColumnMapping("Recupero_Preso", "Recupero_Preso"), New System.Data.Common.DataColumnMapping("Recupero_PresoCNG", "Recupero_PresoCNG"), New System.Data.Common.DataColumnMapping("Recupero_PresoCNM", "Recupero_PresoCNM"), New System.Data.Common.DataColumnMapping("RG", "RG"), New System.Data.Common.DataColumnMapping("RX", "RX"), New System.Data.Common.DataColumnMapping("Straordinario_PresoCNA", "Straordinario_PresoCNA"), New System.Data.Common.DataColumnMapping("StrFeN_G", "StrFeN_G"), New System.Data.Common.DataColumnMapping("StrFeN_GP", "StrFeN_GP"), New System.Data.Common.DataColumnMapping("StrFeN_I", "StrFeN_I"), New System.Data.Common.DataColumnMapping("StrFeN_IP", "StrFeN_IP"), New System.Data.Common.DataColumnMapping("StrFeN_R", "StrFeN_R"), New System.Data.Common.DataColumnMapping("StrFeN_RP", "StrFeN_RP"), New System.Data.Common.DataColumnMapping("StrFer_G", "StrFer_G"), New System.Data.Common.DataColumnMapping("StrFer_GP", "StrFer_GP"), New System.Data.Common.DataColumnMapping("StrFer_I", "StrFer_I"), New System.Data.Common.DataColumnMapping("StrFer_IP", "StrFer_IP"), New System.Data.Common.DataColumnMapping("StrFer_R", "StrFer_R"), New System.Data.Common.DataColumnMapping("StrFer_RP", "StrFer_RP"), New System.Data.Common.DataColumnMapping("StrFoN_G", "StrFoN_G"), New System.Data.Common.DataColumnMapping("StrFoN_GP", "StrFoN_GP"), New System.Data.Common.DataColumnMapping("StrFoN_I", "StrFoN_I"), New System.Data.Common.DataColumnMapping("StrFoN_IP", "StrFoN_IP"), New System.Data.Common.DataColumnMapping("StrFoN_R", "StrFoN_R"), New System.Data.Common.DataColumnMapping("StrFoN_RP", "StrFoN_RP"), New System.Data.Common.DataColumnMapping("StrMaxMensile_G", "StrMaxMensile_G"), New System.Data.Common.DataColumnMapping("StrMaxMensile_I", "StrMaxMensile_I"), New System.Data.Common.DataColumnMapping("StrMaxMensile_R", "StrMaxMensile_R"), New System.Data.Common.DataColumnMapping("Turnetti", "Turnetti"), New System.Data.Common.DataColumnMapping("Turno", "Turno")})})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT Anno, Art44_Co11, Art44_Co12a, Art44_Co12b, Art44_Co3, Art44_Co4, Art44_Co" & _
        "5, Art44_Co6ab, Art44_Co6c, Art44_Co7, Art44_Co8, B, BonusMalusMinuti, BonusMalus" & _
        "MinutiOL, BuoniPasto, Categoria, CCo1, CCo1b, CCo1c, CCo2, CCo4, CCoT5, CCoT5_100" & _
        ", CCoT5_50, CCoT5_75, CCoTA, CCoTP, Gettoni, GiorniDovuti, GiorniLavorati, ID, ID" & _
        "Dipendente, IDPesoQualifica, IDProfessione, IDServizio, Incentivi, IndMec, Mese, " & _
        "NottiFatte, NumReperibilita, OreAutocertificate, OreDaDare_Maturato, OreDovute, O" & _
        "reLavorate, Pomeriggi, Recupero_Maturato, Recupero_Preso, Recupero_PresoCNG, Rec" & _
        "upero_PresoCNM, RG, RX, Straordinario_PresoCNA, StrFeN_G, StrFeN_GP, StrFeN_I, St" & _
        "rFeN_IP, StrFeN_R, StrFeN_RP, StrFer_G, StrFer_GP, StrFer_I, StrFer_IP, StrFer_R," & _
        " StrFer_RP, StrFoN_G, StrFoN_GP, StrFoN_I, StrFoN_IP, StrFoN_R, StrFoN_RP, StrMax" & _
        "Mensile_G, StrMaxMensile_I, StrMaxMensile_R, Turnetti, Turno FROM D_Straordinario" & _
        " WHERE (IDDipendente = ?) AND (Anno = ?) AND (Mese >= ?) OR (IDDipendente = ?) AN" & _
        "D (Anno = ?) AND (Mese <= ?)"
        Me.OleDbSelectCommand2.Connection = Me.dcDBOverTime
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Anno", System.Data.OleDb.OleDbType.SmallInt, 0, "Anno"))
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Mese", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Mese"))
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente1", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Anno1", System.Data.OleDb.OleDbType.SmallInt, 0, "Anno"))
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Mese1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Mese"))
        '
        'dsD_Straordinario
        '
        Me.dsD_Straordinario.DataSetName = "dsD_Straordinario"
        Me.dsD_Straordinario.Locale = New System.Globalization.CultureInfo("it-IT")
        '
        'btnContatori
        '
        Me.btnContatori.ForeColor = System.Drawing.Color.Maroon
        Me.btnContatori.Location = New System.Drawing.Point(200, 16)
        Me.btnContatori.Name = "btnContatori"
        Me.btnContatori.Size = New System.Drawing.Size(80, 32)
        Me.btnContatori.TabIndex = 2
        Me.btnContatori.Text = "Contatori"
        '
        'btnCartellino
        '
        Me.btnCartellino.ForeColor = System.Drawing.Color.Maroon
        Me.btnCartellino.Location = New System.Drawing.Point(104, 16)
        Me.btnCartellino.Name = "btnCartellino"
        Me.btnCartellino.Size = New System.Drawing.Size(80, 32)
        Me.btnCartellino.TabIndex = 1
        Me.btnCartellino.Text = "Cartellino"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnRichiesteVisiteFiscali)
        Me.GroupBox1.Controls.Add(Me.btnEsci)
        Me.GroupBox1.Controls.Add(Me.btnCartellino)
        Me.GroupBox1.Controls.Add(Me.btnContatori)
        Me.GroupBox1.Controls.Add(Me.btnRegistra)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 256)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(736, 56)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'btnRichiesteVisiteFiscali
        '
        Me.btnRichiesteVisiteFiscali.ForeColor = System.Drawing.Color.Maroon
        Me.btnRichiesteVisiteFiscali.Location = New System.Drawing.Point(296, 16)
        Me.btnRichiesteVisiteFiscali.Name = "btnRichiesteVisiteFiscali"
        Me.btnRichiesteVisiteFiscali.Size = New System.Drawing.Size(80, 32)
        Me.btnRichiesteVisiteFiscali.TabIndex = 3
        Me.btnRichiesteVisiteFiscali.Text = "Richieste Visite Fiscali"
        '
        'daD_Straordinario1
        '
        Me.daD_Straordinario1.SelectCommand = Me.OleDbSelectCommand6
        Me.daD_Straordinario1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_Straordinario", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Anno", "Anno"), New System.Data.Common.DataColumnMapping("Art44_Co11", "Art44_Co11"), New System.Data.Common.DataColumnMapping("Art44_Co12a", "Art44_Co12a"), New System.Data.Common.DataColumnMapping("Art44_Co12b", "Art44_Co12b"), New System.Data.Common.DataColumnMapping("Art44_Co3", "Art44_Co3"), New System.Data.Common.DataColumnMapping("Art44_Co4", "Art44_Co4"), New System.Data.Common.DataColumnMapping("Art44_Co5", "Art44_Co5"), New System.Data.Common.DataColumnMapping("Art44_Co6ab", "Art44_Co6ab"), New System.Data.Common.DataColumnMapping("Art44_Co6c", "Art44_Co6c"), New System.Data.Common.DataColumnMapping("Art44_Co7", "Art44_Co7"), New System.Data.Common.DataColumnMapping("Art44_Co8", "Art44_Co8"), New System.Data.Common.DataColumnMapping("B", "B"), New System.Data.Common.DataColumnMapping("BonusMalusMinuti", "BonusMalusMinuti"), New System.Data.Common.DataColumnMapping("BuoniPasto", "BuoniPasto"), New System.Data.Common.DataColumnMapping("Categoria", "Categoria"), New System.Data.Common.DataColumnMapping("CCo1", "CCo1"), New System.Data.Common.DataColumnMapping("CCo1b", "CCo1b"), New System.Data.Common.DataColumnMapping("CCo1c", "CCo1c"), New System.Data.Common.DataColumnMapping("CCo2", "CCo2"), New System.Data.Common.DataColumnMapping("CCo4", "CCo4"), New System.Data.Common.DataColumnMapping("CCoT5", "CCoT5"), New System.Data.Common.DataColumnMapping("CCoT5_100", "CCoT5_100"), New System.Data.Common.DataColumnMapping("CCoT5_50", "CCoT5_50"), New System.Data.Common.DataColumnMapping("CCoT5_75", "CCoT5_75"), New System.Data.Common.DataColumnMapping("CCoTA", "CCoTA"), New System.Data.Common.DataColumnMapping("CCoTP", "CCoTP"), New System.Data.Common.DataColumnMapping("Gettoni", "Gettoni"), New System.Data.Common.DataColumnMapping("GiorniDovuti", "GiorniDovuti"), New System.Data.Common.DataColumnMapping("GiorniLavorati", "GiorniLavorati"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDDipendente", "IDDipendente"), New System.Data.Common.DataColumnMapping("IDPesoQualifica", "IDPesoQualifica"), New System.Data.Common.DataColumnMapping("IDProfessione", "IDProfessione"), New System.Data.Common.DataColumnMapping("IDServizio", "IDServizio"), New System.Data.Common.DataColumnMapping("Incentivi", "Incentivi"), New System.Data.Common.DataColumnMapping("IndMec", "IndMec"), New System.Data.Common.DataColumnMapping("Mese", "Mese"), New System.Data.Common.DataColumnMapping("NottiFatte", "NottiFatte"), New System.Data.Common.DataColumnMapping("NumReperibilita", "NumReperibilita"), New System.Data.Common.DataColumnMapping("OreAutocertificate", "OreAutocertificate"), New System.Data.Common.DataColumnMapping("OreDaDare_Maturato", "OreDaDare_Maturato"), New System.Data.Common.DataColumnMapping("OreDovute", "OreDovute"), New System.Data.Common.DataColumnMapping("OreLavorate", "OreLavorate"), New System.Data.Common.DataColumnMapping("Pomeriggi", "Pomeriggi"), New System.Data.Common.DataColumnMapping("Recupero_Maturato", "Recupero_Maturato"), New System.Data.Common.DataColumnMapping("Recupero_Preso", "Recupero_Preso"), New System.Data.Common.DataColumnMapping("Recupero_PresoCNG", "Recupero_PresoCNG"), New System.Data.Common.DataColumnMapping("Recupero_PresoCNM", "Recupero_PresoCNM"), New System.Data.Common.DataColumnMapping("RG", "RG"), New System.Data.Common.DataColumnMapping("RX", "RX"), New System.Data.Common.DataColumnMapping("Straordinario_PresoCNA", "Straordinario_PresoCNA"), New System.Data.Common.DataColumnMapping("StrFeN_G", "StrFeN_G"), New System.Data.Common.DataColumnMapping("StrFeN_GP", "StrFeN_GP"), New System.Data.Common.DataColumnMapping("StrFeN_I", "StrFeN_I"), New System.Data.Common.DataColumnMapping("StrFeN_IP", "StrFeN_IP"), New System.Data.Common.DataColumnMapping("StrFeN_R", "StrFeN_R"), New System.Data.Common.DataColumnMapping("StrFeN_RP", "StrFeN_RP"), New System.Data.Common.DataColumnMapping("StrFer_G", "StrFer_G"), New System.Data.Common.DataColumnMapping("StrFer_GP", "StrFer_GP"), New System.Data.Common.DataColumnMapping("StrFer_I", "StrFer_I"), New System.Data.Common.DataColumnMapping("StrFer_IP", "StrFer_IP"), New System.Data.Common.DataColumnMapping("StrFer_R", "StrFer_R"), New System.Data.Common.DataColumnMapping("StrFer_RP", "StrFer_RP"), New System.Data.Common.DataColumnMapping("StrFoN_G", "StrFoN_G"), New System.Data.Common.DataColumnMapping("StrFoN_GP", "StrFoN_GP"), New System.Data.Common.DataColumnMapping("StrFoN_I", "StrFoN_I"), New System.Data.Common.DataColumnMapping("StrFoN_IP", "StrFoN_IP"), New System.Data.Common.DataColumnMapping("StrFoN_R", "StrFoN_R"), New System.Data.Common.DataColumnMapping("StrFoN_RP", "StrFoN_RP"), New System.Data.Common.DataColumnMapping("StrMaxMensile_G", "StrMaxMensile_G"), New System.Data.Common.DataColumnMapping("StrMaxMensile_I", "StrMaxMensile_I"), New System.Data.Common.DataColumnMapping("StrMaxMensile_R", "StrMaxMensile_R"), New System.Data.Common.DataColumnMapping("Turnetti", "Turnetti"), New System.Data.Common.DataColumnMapping("Turno", "Turno")})})
        Me.daD_Straordinario1.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = "SELECT Anno, Art44_Co11, Art44_Co12a, Art44_Co12b, Art44_Co3, Art44_Co4, Art44_Co" & _
        "5, Art44_Co6ab, Art44_Co6c, Art44_Co7, Art44_Co8, B, BonusMalusMinuti, BuoniPasto" & _
        ", Categoria, CCo1, CCo1b, CCo1c, CCo2, CCo4, CCoT5, CCoT5_100, CCoT5_50, CCoT5_75" & _
        ", CCoTA, CCoTP, Gettoni, GiorniDovuti, GiorniLavorati, ID, IDDipendente, IDPesoQu" & _
        "alifica, IDProfessione, IDServizio, Incentivi, IndMec, Mese, NottiFatte, NumReper" & _
        "ibilita, OreAutocertificate, OreDaDare_Maturato, OreDovute, OreLavorate, Pomerigg" & _
        "i, Recupero_Maturato, Recupero_Preso, Recupero_PresoCNG, Recupero_PresoCNM, RG, R" & _
        "X, Straordinario_PresoCNA, StrFeN_G, StrFeN_GP, StrFeN_I, StrFeN_IP, StrFeN_R, St" & _
        "rFeN_RP, StrFer_G, StrFer_GP, StrFer_I, StrFer_IP, StrFer_R, StrFer_RP, StrFoN_G," & _
        " StrFoN_GP, StrFoN_I, StrFoN_IP, StrFoN_R, StrFoN_RP, StrMaxMensile_G, StrMaxMens" & _
        "ile_I, StrMaxMensile_R, Turnetti, Turno FROM D_Straordinario WHERE (IDDipendente " & _
        "= ?) AND (Anno = ?) AND (Mese = ?)"
        Me.OleDbSelectCommand6.Connection = Me.dcDBOverTime
        Me.OleDbSelectCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        Me.OleDbSelectCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Anno", System.Data.OleDb.OleDbType.SmallInt, 0, "Anno"))
        Me.OleDbSelectCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Mese", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Mese"))
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = "UPDATE D_Straordinario SET Anno = ?, Art44_Co11 = ?, Art44_Co12a = ?, Art44_Co12b " & _
        "= ?, Art44_Co3 = ?, Art44_Co4 = ?, Art44_Co5 = ?, Art44_Co6ab = ?, Art44_Co6c = ?" & _
        ", Art44_Co7 = ?, Art44_Co8 = ?, B = ?, BonusMalusMinuti = ?, BuoniPasto = ?, Cate" & _
        "goria = ?, CCo1 = ?, CCo1b = ?, CCo1c = ?, CCo2 = ?, CCo4 = ?, CCoT5 = ?, CCoT5_1" & _
        "00 = ?, CCoT5_50 = ?, CCoT5_75 = ?, CCoTA = ?, CCoTP = ?, Gettoni = ?, GiorniDovu" & _
        "ti = ?, GiorniLavorati = ?, IDDipendente = ?, IDPesoQualifica = ?, IDProfessione " & _
        "= ?, IDServizio = ?, Incentivi = ?, IndMec = ?, Mese = ?, NottiFatte = ?, NumRepe" & _
        "ribilita = ?, OreAutocertificate = ?, OreDaDare_Maturato = ?, OreDovute = ?, OreL" & _
        "avorate = ?, Pomeriggi = ?, Recupero_Maturato = ?, Recupero_Preso = ?, Recupero_P" & _
        "resoCNG = ?, Recupero_PresoCNM = ?, RG = ?, RX = ?, Straordinario_PresoCNA = ?, S" & _
        "trFeN_G = ?, StrFeN_GP = ?, StrFeN_I = ?, StrFeN_IP = ?, StrFeN_R = ?, StrFeN_RP " & _
        "= ?, StrFer_G = ?, StrFer_GP = ?, StrFer_I = ?, StrFer_IP = ?, StrFer_R = ?, StrF" & _
        "er_RP = ?, StrFoN_G = ?, StrFoN_GP = ?, StrFoN_I = ?, StrFoN_IP = ?, StrFoN_R = ?" & _
        ", StrFoN_RP = ?, StrMaxMensile_G = ?, StrMaxMensile_I = ?, StrMaxMensile_R = ?, T" & _
        "urnetti = ?, Turno = ? WHERE (ID = ?) AND (Anno = ? OR ? IS NULL AND Anno IS NULL" & _
        ") AND (Art44_Co11 = ? OR ? IS NULL AND Art44_Co11 IS NULL) AND (Art44_Co12a = ? O" & _
        "R ? IS NULL AND Art44_Co12a IS NULL) AND (Art44_Co12b = ? OR ? IS NULL AND Art44_" & _
        "Co12b IS NULL) AND (Art44_Co3 = ? OR ? IS NULL AND Art44_Co3 IS NULL) AND (Art44_" & _
        "Co4 = ? OR ? IS NULL AND Art44_Co4 IS NULL) AND (Art44_Co5 = ? OR ? IS NULL AND A" & _
        "rt44_Co5 IS NULL) AND (Art44_Co6ab = ? OR ? IS NULL AND Art44_Co6ab IS NULL) AND " & _
        "(Art44_Co6c = ? OR ? IS NULL AND Art44_Co6c IS NULL) AND (Art44_Co7 = ? OR ? IS N" & _
        "ULL AND Art44_Co7 IS NULL) AND (Art44_Co8 = ? OR ? IS NULL AND Art44_Co8 IS NULL)" & _
        " AND (B = ? OR ? IS NULL AND B IS NULL) AND (BonusMalusMinuti = ? OR ? IS NULL AND" & _
        " BonusMalusMinuti IS NULL) AND (BuoniPasto = ? OR ? IS NULL AND BuoniPasto IS NUL" & _
        "L) AND (CCo1 = ? OR ? IS NULL AND CCo1 IS NULL) AND (CCo1b = ? OR ? IS NULL AND C" & _
        "Co1b IS NULL) AND (CCo1c = ? OR ? IS NULL AND CCo1c IS NULL) AND (CCo2 = ? OR ? I" & _
        "S NULL AND CCo2 IS NULL) AND (CCo4 = ? OR ? IS NULL AND CCo4 IS NULL) AND (CCoT5 " & _
        "= ? OR ? IS NULL AND CCoT5 IS NULL) AND (CCoT5_100 = ? OR ? IS NULL AND CCoT5_100" & _
        " IS NULL) AND (CCoT5_50 = ? OR ? IS NULL AND CCoT5_50 IS NULL) AND (CCoT5_75 = ? " & _
        "OR ? IS NULL AND CCoT5_75 IS NULL) AND (CCoTA = ? OR ? IS NULL AND CCoTA IS NULL)" & _
        " AND (CCoTP = ? OR ? IS NULL AND CCoTP IS NULL) AND (Categoria = ? OR ? IS NULL A" & _
        "ND Categoria IS NULL) AND (Gettoni = ? OR ? IS NULL AND Gettoni IS NULL) AND (Gio" & _
        "rniDovuti = ? OR ? IS NULL AND GiorniDovuti IS NULL) AND (GiorniLavorati = ? OR ?" & _
        " IS NULL AND GiorniLavorati IS NULL) AND (IDDipendente = ? OR ? IS NULL AND IDDipe" & _
        "ndente IS NULL) AND (IDPesoQualifica = ? OR ? IS NULL AND IDPesoQualifica IS NULL" & _
        ") AND (IDProfessione = ? OR ? IS NULL AND IDProfessione IS NULL) AND (IDServizio =" & _
        " ? OR ? IS NULL AND IDServizio IS NULL) AND (Incentivi = ? OR ? IS NULL AND Incent" & _
        "ivi IS NULL) AND (IndMec = ? OR ? IS NULL AND IndMec IS NULL) AND (Mese = ? OR ? " & _
        "IS NULL AND Mese IS NULL) AND (NottiFatte = ? OR ? IS NULL AND NottiFatte IS NULL)" & _
        " AND (NumReperibilita = ? OR ? IS NULL AND NumReperibilita IS NULL) AND (OreAutoc" & _
        "ertificate = ? OR ? IS NULL AND OreAutocertificate IS NULL) AND (OreDaDare_Maturat" & _
        "o = ? OR ? IS NULL AND OreDaDare_Maturato IS NULL) AND (OreDovute = ? OR ? IS NUL" & _
        "L AND OreDovute IS NULL) AND (OreLavorate = ? OR ? IS NULL AND OreLavorate IS NUL" & _
        "L) AND (Pomeriggi = ? OR ? IS NULL AND Pomeriggi IS NULL) AND (RG = ? OR ? IS NUL" & _
        "L AND RG IS NULL) AND (RX = ? OR ? IS NULL AND RX IS NULL) AND (Recupero_Maturato" & _
        " = ? OR ? IS NULL AND Recupero_Maturato IS NULL) AND (Recupero_Preso = ? OR ? IS " & _
        "NULL AND Recupero_Preso IS NULL) AND (Recupero_PresoCNG = ? OR ? IS NULL AND Recu" & _
        "pero_PresoCNG IS NULL) AND (Recupero_PresoCNM = ? OR ? IS NULL AND Recupero_Preso" & _
        "CNM IS NULL) AND (StrFeN_G = ? OR ? IS NULL AND StrFeN_G IS NULL) AND (StrFeN_GP " & _
        "= ? OR ? IS NULL AND StrFeN_GP IS NULL) AND (StrFeN_I = ? OR ? IS NULL AND StrFeN_" & _
        "I IS NULL) AND (StrFeN_IP = ? OR ? IS NULL AND StrFeN_IP IS NULL) AND (StrFeN_R =" & _
        " ? OR ? IS NULL AND StrFeN_R IS NULL) AND (StrFeN_RP = ? OR ? IS NULL AND StrFeN_" & _
        "RP IS NULL) AND (StrFer_G = ? OR ? IS NULL AND StrFer_G IS NULL) AND (StrFer_GP =" & _
        " ? OR ? IS NULL AND StrFer_GP IS NULL) AND (StrFer_I = ? OR ? IS NULL AND StrFer_" & _
        "I IS NULL) AND (StrFer_IP = ? OR ? IS NULL AND StrFer_IP IS NULL) AND (StrFer_R =" & _
        " ? OR ? IS NULL AND StrFer_R IS NULL) AND (StrFer_RP = ? OR ? IS NULL AND StrFer_" & _
        "RP IS NULL) AND (StrFoN_G = ? OR ? IS NULL AND StrFoN_G IS NULL) AND (StrFoN_GP =" & _
        " ? OR ? IS NULL AND StrFoN_GP IS NULL) AND (StrFoN_I = ? OR ? IS NULL AND StrFoN_" & _
        "I IS NULL) AND (StrFoN_IP = ? OR ? IS NULL AND StrFoN_IP IS NULL) AND (StrFoN_R =" & _
        " ? OR ? IS NULL AND StrFoN_R IS NULL) AND (StrFoN_RP = ? OR ? IS NULL AND StrFoN_" & _
        "RP IS NULL) AND (StrMaxMensile_G = ? OR ? IS NULL AND StrMaxMensile_G IS NULL) AN" & _
        "D (StrMaxMensile_I = ? OR ? IS NULL AND StrMaxMensile_I IS NULL) AND (StrMaxMensi" & _
        "le_R = ? OR ? IS NULL AND StrMaxMensile_R IS NULL) AND (Straordinario_PresoCNA = " & _
        "? OR ? IS NULL AND Straordinario_PresoCNA IS NULL) AND (Turnetti = ? OR ? IS NULL" & _
        " AND Turnetti IS NULL) AND (Turno = ? OR ? IS NULL AND Turno IS NULL)"
        Me.OleDbUpdateCommand3.Connection = Me.dcDBOverTime
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Anno", System.Data.OleDb.OleDbType.SmallInt, 0, "Anno"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co11", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co11"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co12a", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co12a"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co12b", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co12b"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co3", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co3"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co4", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co4"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co5", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co5"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co6ab", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co6ab"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co6c", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co6c"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co7", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co7"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Art44_Co8", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co8"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("B", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "B"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("BonusMalusMinuti", System.Data.OleDb.OleDbType.SmallInt, 0, "BonusMalusMinuti"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("BuoniPasto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "BuoniPasto"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Categoria", System.Data.OleDb.OleDbType.VarWChar, 5, "Categoria"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCo1"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo1b", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCo1b"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo1c", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCo1c"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo2", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCo2"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCo4", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCo4"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoT5", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCoT5"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoT5_100", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCoT5_100"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoT5_50", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCoT5_50"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoT5_75", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCoT5_75"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoTA", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCoTA"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("CCoTP", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CCoTP"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Gettoni", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Gettoni"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("GiorniDovuti", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "GiorniDovuti"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("GiorniLavorati", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "GiorniLavorati"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDPesoQualifica", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDPesoQualifica"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDProfessione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDProfessione"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDServizio", System.Data.OleDb.OleDbType.Integer, 0, "IDServizio"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Incentivi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Incentivi"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("IndMec", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IndMec"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Mese", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Mese"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("NottiFatte", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "NottiFatte"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("NumReperibilita", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "NumReperibilita"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("OreAutocertificate", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "OreAutocertificate"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("OreDaDare_Maturato", System.Data.OleDb.OleDbType.VarWChar, 7, "OreDaDare_Maturato"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("OreDovute", System.Data.OleDb.OleDbType.SmallInt, 0, "OreDovute"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("OreLavorate", System.Data.OleDb.OleDbType.SmallInt, 0, "OreLavorate"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Pomeriggi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Pomeriggi"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recupero_Maturato", System.Data.OleDb.OleDbType.VarWChar, 7, "Recupero_Maturato"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recupero_Preso", System.Data.OleDb.OleDbType.VarWChar, 7, "Recupero_Preso"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recupero_PresoCNG", System.Data.OleDb.OleDbType.VarWChar, 7, "Recupero_PresoCNG"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recupero_PresoCNM", System.Data.OleDb.OleDbType.VarWChar, 7, "Recupero_PresoCNM"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("RG", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "RG"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("RX", System.Data.OleDb.OleDbType.VarWChar, 5, "RX"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Straordinario_PresoCNA", System.Data.OleDb.OleDbType.VarWChar, 7, "Straordinario_PresoCNA"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFeN_G", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFeN_G"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFeN_GP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFeN_GP"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFeN_I", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFeN_I"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFeN_IP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFeN_IP"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFeN_R", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFeN_R"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFeN_RP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFeN_RP"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_G", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFer_G"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_GP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFer_GP"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_I", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFer_I"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_IP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFer_IP"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_R", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFer_R"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_RP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFer_RP"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_G", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFoN_G"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_GP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFoN_GP"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_I", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFoN_I"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_IP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFoN_IP"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_R", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFoN_R"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_RP", System.Data.OleDb.OleDbType.SmallInt, 0, "StrFoN_RP"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxMensile_G", System.Data.OleDb.OleDbType.SmallInt, 0, "StrMaxMensile_G"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxMensile_I", System.Data.OleDb.OleDbType.SmallInt, 0, "StrMaxMensile_I"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxMensile_R", System.Data.OleDb.OleDbType.SmallInt, 0, "StrMaxMensile_R"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Turnetti", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Turnetti"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Turno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Turno"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Anno", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Anno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Anno1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Anno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co11", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co11", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co111", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co11", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co12a", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co12a", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co12a1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co12a", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co12b", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co12b", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co12b1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co12b", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co3", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co31", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co4", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co41", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co5", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co51", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co6ab", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co6ab", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Art44_Co6ab1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Art44_Co6ab", System.Data.DataRowVersion.Original, Nothing))

    End Sub

#End Region

End Class
