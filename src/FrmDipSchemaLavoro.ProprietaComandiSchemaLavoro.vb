Imports System.Math
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Data.SqlTypes
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports Microsoft.Data.Odbc
Imports Dart.PowerTCP.Mail
Imports Dart.PowerTCP.Mail.Forms
Imports Dart.PowerTCP.Ftp
Imports NetUtility.StringUtils
Imports C1.Win.C1TrueDBGrid
Partial Public Class FrmDipSchemaLavoro
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDConteggio1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDConteggio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDContratto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDContratto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDContratto1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDContratto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDDipendente", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDDipendente1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDDipendente", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Ind_Altre", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Ind_Altre", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Ind_Altre1", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Ind_Altre", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Ind_Art44", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Ind_Art44", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Ind_Art441", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Ind_Art44", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Ind_SalAcc", System.Data.OleDb.OleDbType.VarWChar, 9, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Ind_SalAcc", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Ind_SalAcc1", System.Data.OleDb.OleDbType.VarWChar, 9, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Ind_SalAcc", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_OpzioneNS", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OpzioneNS", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_OpzioneNS1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OpzioneNS", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PP_Minima", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PP_Minima", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PP_Minima1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PP_Minima", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PP_TogliDopo", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PP_TogliDopo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PP_TogliDopo1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PP_TogliDopo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PP_Totale", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PP_Totale", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PP_Totale1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PP_Totale", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PartTime", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PartTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PartTime1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PartTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_REMP_ApplicaGiorno", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "REMP_ApplicaGiorno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_REMP_ApplicaGiorno1", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "REMP_ApplicaGiorno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_RX", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RX", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_RX1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RX", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Reperibilita_EntrataDF", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reperibilita_EntrataDF", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Reperibilita_EntrataDF1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reperibilita_EntrataDF", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Reperibilita_EntrataLV", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reperibilita_EntrataLV", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Reperibilita_EntrataLV1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reperibilita_EntrataLV", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Reperibilita_EntrataS", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reperibilita_EntrataS", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Reperibilita_EntrataS1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reperibilita_EntrataS", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Reperibilita_UscitaDF", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reperibilita_UscitaDF", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Reperibilita_UscitaDF1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reperibilita_UscitaDF", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Reperibilita_UscitaLV", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reperibilita_UscitaLV", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Reperibilita_UscitaLV1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reperibilita_UscitaLV", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Reperibilita_UscitaS", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reperibilita_UscitaS", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Reperibilita_UscitaS1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reperibilita_UscitaS", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrInRecAutoM", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrInRecAutoM", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrInRecCompNegG", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrInRecCompNegG", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrInRecCompNegM", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrInRecCompNegM", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMMaxRecAuto", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMMaxRecAuto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMMinRecAuto", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMMinRecAuto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxGiornaliero", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxGiornaliero", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxGiornaliero1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxGiornaliero", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxMensile_G", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxMensile_G", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxMensile_G1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxMensile_G", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxMensile_I", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxMensile_I", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxMensile_I1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxMensile_I", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxMensile_R", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxMensile_R", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxMensile_R1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxMensile_R", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxRecuperabile_G", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxRecuperabile_G", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxRecuperabile_G1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxRecuperabile_G", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxRecuperabile_I", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxRecuperabile_I", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxRecuperabile_I1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxRecuperabile_I", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxRecuperabile_R", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxRecuperabile_R", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMaxRecuperabile_R1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMaxRecuperabile_R", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMinGiornaliero", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMinGiornaliero", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrMinGiornaliero1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrMinGiornaliero", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrOffSetRecupero_G", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrOffSetRecupero_G", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrOffSetRecupero_G1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrOffSetRecupero_G", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrOffSetRecupero_I", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrOffSetRecupero_I", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrOffSetRecupero_I1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrOffSetRecupero_I", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrOffSetRecupero_R", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrOffSetRecupero_R", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrOffSetRecupero_R1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrOffSetRecupero_R", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Valido_Al", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Valido_Al", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Valido_Al1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Valido_Al", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Valido_Dal", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Valido_Dal", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Valido_Dal1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Valido_Dal", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO D_SchemaLavoro(Categoria, F1_ApplicaGiorno, F1_ApplicaTurno, F1_Entra" & _
        "ta, F1_OreDovute, F1_Uscita, F2_ApplicaGiorno, F2_ApplicaTurno, F2_Entrata, F2_O" & _
        "reDovute, F2_Uscita, F3_ApplicaGiorno, F3_ApplicaTurno, F3_Entrata, F3_OreDovute" & _
        ", F3_Uscita, F4_ApplicaGiorno, F4_ApplicaTurno, F4_Entrata, F4_OreDovute, F4_Uscita, " & _
        "Guardia_EntrataDF, Guardia_EntrataLS, Guardia_UscitaDF, Guardia_UscitaLS, IDConte" & _
        "ggio, IDContratto, IDDipendente, Ind_Altre, Ind_Art44, Ind_SalAcc, OpzioneNS, Par" & _
        "tTime, PP_Minima, PP_TogliDopo, PP_Totale, REMP_ApplicaGiorno, Reperibilita_Entra" & _
        "taDF, Reperibilita_EntrataLV, Reperibilita_EntrataS, Reperibilita_UscitaDF, Reperi" & _
        "bilita_UscitaLV, Reperibilita_UscitaS, RX, StrInRecAutoM, StrInRecCompNegG, StrIn" & _
        "RecCompNegM, StrMaxGiornaliero, StrMaxMensile_G, StrMaxMensile_I, StrMaxMensile_R" & _
        ", StrMaxRecuperabile_G, StrMaxRecuperabile_I, StrMaxRecuperabile_R, StrMinGiornal" & _
        "iero, StrMMaxRecAuto, StrMMinRecAuto, StrOffSetRecupero_G, StrOffSetRecupero_I, S" & _
        "trOffSetRecupero_R, Valido_Al, Valido_Dal) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
        "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
        "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
        "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
        "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
        "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
        "?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.dcDBOverTime
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Categoria", System.Data.OleDb.OleDbType.VarWChar, 5, "Categoria"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_ApplicaGiorno", System.Data.OleDb.OleDbType.VarWChar, 7, "F1_ApplicaGiorno"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F1_ApplicaTurno"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Entrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Entrata"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_OreDovute", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_OreDovute"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Uscita", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Uscita"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_ApplicaGiorno", System.Data.OleDb.OleDbType.VarWChar, 7, "F2_ApplicaGiorno"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F2_ApplicaTurno"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Entrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Entrata"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_OreDovute", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_OreDovute"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Uscita", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Uscita"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_ApplicaGiorno", System.Data.OleDb.OleDbType.VarWChar, 7, "F3_ApplicaGiorno"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F3_ApplicaTurno"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Entrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Entrata"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_OreDovute", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_OreDovute"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Uscita", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Uscita"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_ApplicaGiorno", System.Data.OleDb.OleDbType.VarWChar, 7, "F4_ApplicaGiorno"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F4_ApplicaTurno"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Entrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Entrata"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_OreDovute", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_OreDovute"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Uscita", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Uscita"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Guardia_EntrataDF", System.Data.OleDb.OleDbType.VarWChar, 5, "Guardia_EntrataDF"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Guardia_EntrataLS", System.Data.OleDb.OleDbType.VarWChar, 5, "Guardia_EntrataLS"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Guardia_UscitaDF", System.Data.OleDb.OleDbType.VarWChar, 5, "Guardia_UscitaDF"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Guardia_UscitaLS", System.Data.OleDb.OleDbType.VarWChar, 5, "Guardia_UscitaLS"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDConteggio", System.Data.OleDb.OleDbType.Integer, 0, "IDConteggio"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDContratto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDContratto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ind_Altre", System.Data.OleDb.OleDbType.VarWChar, 6, "Ind_Altre"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ind_Art44", System.Data.OleDb.OleDbType.VarWChar, 10, "Ind_Art44"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ind_SalAcc", System.Data.OleDb.OleDbType.VarWChar, 9, "Ind_SalAcc"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("OpzioneNS", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "OpzioneNS"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PartTime", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PartTime"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PP_Minima", System.Data.OleDb.OleDbType.VarWChar, 5, "PP_Minima"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PP_TogliDopo", System.Data.OleDb.OleDbType.VarWChar, 5, "PP_TogliDopo"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PP_Totale", System.Data.OleDb.OleDbType.VarWChar, 5, "PP_Totale"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("REMP_ApplicaGiorno", System.Data.OleDb.OleDbType.VarWChar, 7, "REMP_ApplicaGiorno"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Reperibilita_EntrataDF", System.Data.OleDb.OleDbType.VarWChar, 5, "Reperibilita_EntrataDF"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Reperibilita_EntrataLV", System.Data.OleDb.OleDbType.VarWChar, 5, "Reperibilita_EntrataLV"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Reperibilita_EntrataS", System.Data.OleDb.OleDbType.VarWChar, 5, "Reperibilita_EntrataS"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Reperibilita_UscitaDF", System.Data.OleDb.OleDbType.VarWChar, 5, "Reperibilita_UscitaDF"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Reperibilita_UscitaLV", System.Data.OleDb.OleDbType.VarWChar, 5, "Reperibilita_UscitaLV"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Reperibilita_UscitaS", System.Data.OleDb.OleDbType.VarWChar, 5, "Reperibilita_UscitaS"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("RX", System.Data.OleDb.OleDbType.VarWChar, 5, "RX"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrInRecAutoM", System.Data.OleDb.OleDbType.[Boolean], 2, "StrInRecAutoM"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrInRecCompNegG", System.Data.OleDb.OleDbType.[Boolean], 2, "StrInRecCompNegG"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrInRecCompNegM", System.Data.OleDb.OleDbType.[Boolean], 2, "StrInRecCompNegM"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxGiornaliero", System.Data.OleDb.OleDbType.VarWChar, 5, "StrMaxGiornaliero"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxMensile_G", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrMaxMensile_G"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxMensile_I", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrMaxMensile_I"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxMensile_R", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrMaxMensile_R"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxRecuperabile_G", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrMaxRecuperabile_G"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxRecuperabile_I", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrMaxRecuperabile_I"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxRecuperabile_R", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrMaxRecuperabile_R"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMinGiornaliero", System.Data.OleDb.OleDbType.VarWChar, 5, "StrMinGiornaliero"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMMaxRecAuto", System.Data.OleDb.OleDbType.[Boolean], 2, "StrMMaxRecAuto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMMinRecAuto", System.Data.OleDb.OleDbType.[Boolean], 2, "StrMMinRecAuto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrOffSetRecupero_G", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrOffSetRecupero_G"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrOffSetRecupero_I", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrOffSetRecupero_I"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrOffSetRecupero_R", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrOffSetRecupero_R"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valido_Al", System.Data.OleDb.OleDbType.DBDate, 0, "Valido_Al"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valido_Dal", System.Data.OleDb.OleDbType.DBDate, 0, "Valido_Dal"))
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT Categoria, F1_ApplicaGiorno, F1_ApplicaTurno, F1_Entrata, F1_OreDovute, F1" & _
        "_Uscita, F2_ApplicaGiorno, F2_ApplicaTurno, F2_Entrata, F2_OreDovute, F2_Uscita, " & _
        "F3_ApplicaGiorno, F3_ApplicaTurno, F3_Entrata, F3_OreDovute, F3_Uscita, F4_Applic" & _
        "aGiorno, F4_ApplicaTurno, F4_Entrata, F4_OreDovute, F4_Uscita, Guardia_EntrataDF," & _
        " Guardia_EntrataLS, Guardia_UscitaDF, Guardia_UscitaLS, ID, IDConteggio, IDContra" & _
        "tto, IDDipendente, Ind_Altre, Ind_Art44, Ind_SalAcc, OpzioneNS, PartTime, PP_Mini" & _
        "ma, PP_TogliDopo, PP_Totale, REMP_ApplicaGiorno, Reperibilita_EntrataDF, Reperibi" & _
        "lita_EntrataLV, Reperibilita_EntrataS, Reperibilita_UscitaDF, Reperibilita_UscitaL" & _
        "V, Reperibilita_UscitaS, RX, StrInRecAutoM, StrInRecCompNegG, StrInRecCompNegM, S" & _
        "trMaxGiornaliero, StrMaxMensile_G, StrMaxMensile_I, StrMaxMensile_R, StrMaxRecupe" & _
        "rabile_G, StrMaxRecuperabile_I, StrMaxRecuperabile_R, StrMinGiornaliero, StrMMaxR" & _
        "ecAuto, StrMMinRecAuto, StrOffSetRecupero_G, StrOffSetRecupero_I, StrOffSetRecupe" & _
        "ro_R, Valido_Al, Valido_Dal FROM D_SchemaLavoro WHERE (IDDipendente = ?) ORDER BY" & _
        " Valido_Dal"
        Me.OleDbSelectCommand1.Connection = Me.dcDBOverTime
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE D_SchemaLavoro SET Categoria = ?, F1_ApplicaGiorno = ?, F1_ApplicaTurno = ?" & _
        ", F1_Entrata = ?, F1_OreDovute = ?, F1_Uscita = ?, F2_ApplicaGiorno = ?, F2_Appli" & _
        "caTurno = ?, F2_Entrata = ?, F2_OreDovute = ?, F2_Uscita = ?, F3_ApplicaGiorno = ?" & _
        ", F3_ApplicaTurno = ?, F3_Entrata = ?, F3_OreDovute = ?, F3_Uscita = ?, F4_Applic" & _
        "aGiorno = ?, F4_ApplicaTurno = ?, F4_Entrata = ?, F4_OreDovute = ?, F4_Uscita = ?" & _
        ", Guardia_EntrataDF = ?, Guardia_EntrataLS = ?, Guardia_UscitaDF = ?, Guardia_Usc" & _
        "itaLS = ?, IDConteggio = ?, IDContratto = ?, IDDipendente = ?, Ind_Altre = ?, Ind" & _
        "_Art44 = ?, Ind_SalAcc = ?, OpzioneNS = ?, PartTime = ?, PP_Minima = ?, PP_TogliD" & _
        "opo = ?, PP_Totale = ?, REMP_ApplicaGiorno = ?, Reperibilita_EntrataDF = ?, Reperi" & _
        "bilita_EntrataLV = ?, Reperibilita_EntrataS = ?, Reperibilita_UscitaDF = ?, Reperi" & _
        "bilita_UscitaLV = ?, Reperibilita_UscitaS = ?, RX = ?, StrInRecAutoM = ?, StrInRe" & _
        "cCompNegG = ?, StrInRecCompNegM = ?, StrMaxGiornaliero = ?, StrMaxMensile_G = ?, " & _
        "StrMaxMensile_I = ?, StrMaxMensile_R = ?, StrMaxRecuperabile_G = ?, StrMaxRecuper" & _
        "abile_I = ?, StrMaxRecuperabile_R = ?, StrMinGiornaliero = ?, StrMMaxRecAuto = ?," & _
        " StrMMinRecAuto = ?, StrOffSetRecupero_G = ?, StrOffSetRecupero_I = ?, StrOffSetR" & _
        "ecupero_R = ?, Valido_Al = ?, Valido_Dal = ? WHERE (ID = ?) AND (Categoria = ? OR" & _
        " ? IS NULL AND Categoria IS NULL) AND (F1_ApplicaGiorno = ? OR ? IS NULL AND F1_A" & _
        "pplicaGiorno IS NULL) AND (F1_ApplicaTurno = ? OR ? IS NULL AND F1_ApplicaTurno I" & _
        "S NULL) AND (F1_Entrata = ? OR ? IS NULL AND F1_Entrata IS NULL) AND (F1_OreDovut" & _
        "e = ? OR ? IS NULL AND F1_OreDovute IS NULL) AND (F1_Uscita = ? OR ? IS NULL AND " & _
        "F1_Uscita IS NULL) AND (F2_ApplicaGiorno = ? OR ? IS NULL AND F2_ApplicaGiorno IS" & _
        " NULL) AND (F2_ApplicaTurno = ? OR ? IS NULL AND F2_ApplicaTurno IS NULL) AND (F2" & _
        "_Entrata = ? OR ? IS NULL AND F2_Entrata IS NULL) AND (F2_OreDovute = ? OR ? IS N" & _
        "ULL AND F2_OreDovute IS NULL) AND (F2_Uscita = ? OR ? IS NULL AND F2_Uscita IS NU" & _
        "LL) AND (F3_ApplicaGiorno = ? OR ? IS NULL AND F3_ApplicaGiorno IS NULL) AND (F3_" & _
        "ApplicaTurno = ? OR ? IS NULL AND F3_ApplicaTurno IS NULL) AND (F3_Entrata = ? OR" & _
        " ? IS NULL AND F3_Entrata IS NULL) AND (F3_OreDovute = ? OR ? IS NULL AND F3_OreD" & _
        "ovute IS NULL) AND (F3_Uscita = ? OR ? IS NULL AND F3_Uscita IS NULL) AND (F4_App" & _
        "licaGiorno = ? OR ? IS NULL AND F4_ApplicaGiorno IS NULL) AND (F4_ApplicaTurno = " & _
        "? OR ? IS NULL AND F4_ApplicaTurno IS NULL) AND (F4_Entrata = ? OR ? IS NULL AND " & _
        "F4_Entrata IS NULL) AND (F4_OreDovute = ? OR ? IS NULL AND F4_OreDovute IS NULL) " & _
        "AND (F4_Uscita = ? OR ? IS NULL AND F4_Uscita IS NULL) AND (Guardia_EntrataDF = ?" & _
        " OR ? IS NULL AND Guardia_EntrataDF IS NULL) AND (Guardia_EntrataLS = ? OR ? IS N" & _
        "ULL AND Guardia_EntrataLS IS NULL) AND (Guardia_UscitaDF = ? OR ? IS NULL AND Gua" & _
        "rdia_UscitaDF IS NULL) AND (Guardia_UscitaLS = ? OR ? IS NULL AND Guardia_UscitaL" & _
        "S IS NULL) AND (IDConteggio = ? OR ? IS NULL AND IDConteggio IS NULL) AND (IDCont" & _
        "ratto = ? OR ? IS NULL AND IDContratto IS NULL) AND (IDDipendente = ? OR ? IS NULL" & _
        " AND IDDipendente IS NULL) AND (Ind_Altre = ? OR ? IS NULL AND Ind_Altre IS NULL)" & _
        " AND (Ind_Art44 = ? OR ? IS NULL AND Ind_Art44 IS NULL) AND (Ind_SalAcc = ? OR ? " & _
        "IS NULL AND Ind_SalAcc IS NULL) AND (OpzioneNS = ? OR ? IS NULL AND OpzioneNS IS " & _
        "NULL) AND (PP_Minima = ? OR ? IS NULL AND PP_Minima IS NULL) AND (PP_TogliDopo = " & _
        "? OR ? IS NULL AND PP_TogliDopo IS NULL) AND (PP_Totale = ? OR ? IS NULL AND PP_T" & _
        "otale IS NULL) AND (PartTime = ? OR ? IS NULL AND PartTime IS NULL) AND (REMP_App" & _
        "licaGiorno = ? OR ? IS NULL AND REMP_ApplicaGiorno IS NULL) AND (RX = ? OR ? IS N" & _
        "ULL AND RX IS NULL) AND (Reperibilita_EntrataDF = ? OR ? IS NULL AND Reperibilita" & _
        "_EntrataDF IS NULL) AND (Reperibilita_EntrataLV = ? OR ? IS NULL AND Reperibilita" & _
        "_EntrataLV IS NULL) AND (Reperibilita_EntrataS = ? OR ? IS NULL AND Reperibilita_" & _
        "EntrataS IS NULL) AND (Reperibilita_UscitaDF = ? OR ? IS NULL AND Reperibilita_Us" & _
        "citaDF IS NULL) AND (Reperibilita_UscitaLV = ? OR ? IS NULL AND Reperibilita_Uscit" & _
        "aLV IS NULL) AND (Reperibilita_UscitaS = ? OR ? IS NULL AND Reperibilita_UscitaS " & _
        "IS NULL) AND (StrInRecAutoM = ?) AND (StrInRecCompNegG = ?) AND (StrInRecCompNegM" & _
        " = ?) AND (StrMMaxRecAuto = ?) AND (StrMMinRecAuto = ?) AND (StrMaxGiornaliero = " & _
        "? OR ? IS NULL AND StrMaxGiornaliero IS NULL) AND (StrMaxMensile_G = ? OR ? IS NU" & _
        "LL AND StrMaxMensile_G IS NULL) AND (StrMaxMensile_I = ? OR ? IS NULL AND StrMaxM" & _
        "ensile_I IS NULL) AND (StrMaxMensile_R = ? OR ? IS NULL AND StrMaxMensile_R IS NU" & _
        "LL) AND (StrMaxRecuperabile_G = ? OR ? IS NULL AND StrMaxRecuperabile_G IS NULL) " & _
        "AND (StrMaxRecuperabile_I = ? OR ? IS NULL AND StrMaxRecuperabile_I IS NULL) AND " & _
        "(StrMaxRecuperabile_R = ? OR ? IS NULL AND StrMaxRecuperabile_R IS NULL) AND (Str" & _
        "MinGiornaliero = ? OR ? IS NULL AND StrMinGiornaliero IS NULL) AND (StrOffSetRecu" & _
        "pero_G = ? OR ? IS NULL AND StrOffSetRecupero_G IS NULL) AND (StrOffSetRecupero_I" & _
        " = ? OR ? IS NULL AND StrOffSetRecupero_I IS NULL) AND (StrOffSetRecupero_R = ? O" & _
        "R ? IS NULL AND StrOffSetRecupero_R IS NULL) AND (Valido_Al = ? OR ? IS NULL AND " & _
        "Valido_Al IS NULL) AND (Valido_Dal = ? OR ? IS NULL AND Valido_Dal IS NULL)"
        Me.OleDbUpdateCommand1.Connection = Me.dcDBOverTime
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Categoria", System.Data.OleDb.OleDbType.VarWChar, 5, "Categoria"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_ApplicaGiorno", System.Data.OleDb.OleDbType.VarWChar, 7, "F1_ApplicaGiorno"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F1_ApplicaTurno"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Entrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Entrata"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_OreDovute", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_OreDovute"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Uscita", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Uscita"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_ApplicaGiorno", System.Data.OleDb.OleDbType.VarWChar, 7, "F2_ApplicaGiorno"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F2_ApplicaTurno"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Entrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Entrata"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_OreDovute", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_OreDovute"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Uscita", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Uscita"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_ApplicaGiorno", System.Data.OleDb.OleDbType.VarWChar, 7, "F3_ApplicaGiorno"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F3_ApplicaTurno"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Entrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Entrata"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_OreDovute", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_OreDovute"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Uscita", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Uscita"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_ApplicaGiorno", System.Data.OleDb.OleDbType.VarWChar, 7, "F4_ApplicaGiorno"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F4_ApplicaTurno"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Entrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Entrata"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_OreDovute", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_OreDovute"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Uscita", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Uscita"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Guardia_EntrataDF", System.Data.OleDb.OleDbType.VarWChar, 5, "Guardia_EntrataDF"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Guardia_EntrataLS", System.Data.OleDb.OleDbType.VarWChar, 5, "Guardia_EntrataLS"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Guardia_UscitaDF", System.Data.OleDb.OleDbType.VarWChar, 5, "Guardia_UscitaDF"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Guardia_UscitaLS", System.Data.OleDb.OleDbType.VarWChar, 5, "Guardia_UscitaLS"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDConteggio", System.Data.OleDb.OleDbType.Integer, 0, "IDConteggio"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDContratto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDContratto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ind_Altre", System.Data.OleDb.OleDbType.VarWChar, 6, "Ind_Altre"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ind_Art44", System.Data.OleDb.OleDbType.VarWChar, 10, "Ind_Art44"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ind_SalAcc", System.Data.OleDb.OleDbType.VarWChar, 9, "Ind_SalAcc"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("OpzioneNS", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "OpzioneNS"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PartTime", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PartTime"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PP_Minima", System.Data.OleDb.OleDbType.VarWChar, 5, "PP_Minima"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PP_TogliDopo", System.Data.OleDb.OleDbType.VarWChar, 5, "PP_TogliDopo"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PP_Totale", System.Data.OleDb.OleDbType.VarWChar, 5, "PP_Totale"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("REMP_ApplicaGiorno", System.Data.OleDb.OleDbType.VarWChar, 7, "REMP_ApplicaGiorno"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Reperibilita_EntrataDF", System.Data.OleDb.OleDbType.VarWChar, 5, "Reperibilita_EntrataDF"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Reperibilita_EntrataLV", System.Data.OleDb.OleDbType.VarWChar, 5, "Reperibilita_EntrataLV"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Reperibilita_EntrataS", System.Data.OleDb.OleDbType.VarWChar, 5, "Reperibilita_EntrataS"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Reperibilita_UscitaDF", System.Data.OleDb.OleDbType.VarWChar, 5, "Reperibilita_UscitaDF"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Reperibilita_UscitaLV", System.Data.OleDb.OleDbType.VarWChar, 5, "Reperibilita_UscitaLV"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Reperibilita_UscitaS", System.Data.OleDb.OleDbType.VarWChar, 5, "Reperibilita_UscitaS"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("RX", System.Data.OleDb.OleDbType.VarWChar, 5, "RX"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrInRecAutoM", System.Data.OleDb.OleDbType.[Boolean], 2, "StrInRecAutoM"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrInRecCompNegG", System.Data.OleDb.OleDbType.[Boolean], 2, "StrInRecCompNegG"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrInRecCompNegM", System.Data.OleDb.OleDbType.[Boolean], 2, "StrInRecCompNegM"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxGiornaliero", System.Data.OleDb.OleDbType.VarWChar, 5, "StrMaxGiornaliero"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxMensile_G", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrMaxMensile_G"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxMensile_I", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrMaxMensile_I"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxMensile_R", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrMaxMensile_R"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxRecuperabile_G", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrMaxRecuperabile_G"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxRecuperabile_I", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrMaxRecuperabile_I"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxRecuperabile_R", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrMaxRecuperabile_R"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMinGiornaliero", System.Data.OleDb.OleDbType.VarWChar, 5, "StrMinGiornaliero"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMMaxRecAuto", System.Data.OleDb.OleDbType.[Boolean], 2, "StrMMaxRecAuto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMMinRecAuto", System.Data.OleDb.OleDbType.[Boolean], 2, "StrMMinRecAuto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrOffSetRecupero_G", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrOffSetRecupero_G"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrOffSetRecupero_I", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrOffSetRecupero_I"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrOffSetRecupero_R", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrOffSetRecupero_R"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valido_Al", System.Data.OleDb.OleDbType.DBDate, 0, "Valido_Al"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valido_Dal", System.Data.OleDb.OleDbType.DBDate, 0, "Valido_Dal"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Categoria", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Categoria", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Categoria1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Categoria", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_ApplicaGiorno", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_ApplicaGiorno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_ApplicaGiorno1", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_ApplicaGiorno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_ApplicaTurno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_ApplicaTurno1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_ApplicaTurno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Entrata", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Entrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Entrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_OreDovute", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_OreDovute", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_OreDovute1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_OreDovute", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Uscita", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Uscita", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Uscita", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_ApplicaGiorno", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_ApplicaGiorno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_ApplicaGiorno1", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_ApplicaGiorno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_ApplicaTurno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_ApplicaTurno1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_ApplicaTurno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Entrata", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Entrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Entrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_OreDovute", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_OreDovute", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_OreDovute1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_OreDovute", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Uscita", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Uscita", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Uscita", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_ApplicaGiorno", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_ApplicaGiorno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_ApplicaGiorno1", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_ApplicaGiorno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_ApplicaTurno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_ApplicaTurno1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_ApplicaTurno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Entrata", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Entrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Entrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_OreDovute", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_OreDovute", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_OreDovute1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_OreDovute", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Uscita", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Uscita", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Uscita", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_ApplicaGiorno", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_ApplicaGiorno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_ApplicaGiorno1", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_ApplicaGiorno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_ApplicaTurno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_ApplicaTurno1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_ApplicaTurno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_Entrata", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_Entrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_Entrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_OreDovute", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_OreDovute", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_OreDovute1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_OreDovute", System.Data.DataRowVersion.Original, Nothing))

    End Sub

End Class
