Partial Public Class FrmImportaDati
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_G", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFer_G"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_I", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFer_I"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFer_R", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFer_R"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_G", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFoN_G"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_I", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFoN_I"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrFoN_R", System.Data.OleDb.OleDbType.VarWChar, 5, "StrFoN_R"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreDaDareDSE", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreDaDareDSE"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreDaDareDSR", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreDaDareDSR"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreDaDarePDR", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreDaDarePDR"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreDovute", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreDovute"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreEffettuate", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreEffettuate"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOrePausaPranzo", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOrePausaPranzo"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOrePermessoNDR", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOrePermessoNDR"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreRecuperoMAT", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreRecuperoMAT"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreRecuperoMP", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreRecuperoMP"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreRecuperoMP_CNG", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreRecuperoMP_CNG"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("TotOreServizio", System.Data.OleDb.OleDbType.VarWChar, 5, "TotOreServizio"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Turno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Turno"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'daD_Export
        '
        Me.daD_Export.DeleteCommand = Me.OleDbDeleteCommand4
        Me.daD_Export.InsertCommand = Me.OleDbInsertCommand4
        Me.daD_Export.SelectCommand = Me.OleDbSelectCommand4
        Me.daD_Export.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_Export", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDDipendente", "IDDipendente"), New System.Data.Common.DataColumnMapping("IDExport", "IDExport"), New System.Data.Common.DataColumnMapping("Valido_Al", "Valido_Al"), New System.Data.Common.DataColumnMapping("Valido_Dal", "Valido_Dal")})})
        Me.daD_Export.UpdateCommand = Me.OleDbUpdateCommand4
        '
        'OleDbDeleteCommand4
        '
        Me.OleDbDeleteCommand4.CommandText = "DELETE FROM D_Export WHERE (ID = ?)"
        Me.OleDbDeleteCommand4.Connection = Me.dcDBOverTime
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.CommandText = "INSERT INTO D_Export(IDDipendente, IDExport, Valido_Al, Valido_Dal) VALUES (?, ?," & _
        " ?, ?)"
        Me.OleDbInsertCommand4.Connection = Me.dcDBOverTime
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDExport", System.Data.OleDb.OleDbType.Integer, 0, "IDExport"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valido_Al", System.Data.OleDb.OleDbType.DBDate, 0, "Valido_Al"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valido_Dal", System.Data.OleDb.OleDbType.DBDate, 0, "Valido_Dal"))
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT ID, IDDipendente, IDExport, Valido_Al, Valido_Dal FROM D_Export"
        Me.OleDbSelectCommand4.Connection = Me.dcDBOverTime
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.CommandText = "UPDATE D_Export SET IDDipendente = ?, IDExport = ?, Valido_Al = ?, Valido_Dal = ?" & _
        " WHERE (ID = ?)"
        Me.OleDbUpdateCommand4.Connection = Me.dcDBOverTime
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDExport", System.Data.OleDb.OleDbType.Integer, 0, "IDExport"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valido_Al", System.Data.OleDb.OleDbType.DBDate, 0, "Valido_Al"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valido_Dal", System.Data.OleDb.OleDbType.DBDate, 0, "Valido_Dal"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'daD_FiltraggioOrario
        '
        Me.daD_FiltraggioOrario.DeleteCommand = Me.OleDbDeleteCommand5
        Me.daD_FiltraggioOrario.InsertCommand = Me.OleDbInsertCommand5
        Me.daD_FiltraggioOrario.SelectCommand = Me.OleDbSelectCommand5
        Me.daD_FiltraggioOrario.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_FiltraggioOrario", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("F1_ApplicaMansione", "F1_ApplicaMansione"), New System.Data.Common.DataColumnMapping("F1_ApplicaTurno", "F1_ApplicaTurno"), New System.Data.Common.DataColumnMapping("F1_Entrata1", "F1_Entrata1"), New System.Data.Common.DataColumnMapping("F1_Entrata2", "F1_Entrata2"), New System.Data.Common.DataColumnMapping("F1_EntrataAuto", "F1_EntrataAuto"), New System.Data.Common.DataColumnMapping("F1_EntrataFiltrata", "F1_EntrataFiltrata"), New System.Data.Common.DataColumnMapping("F1_Totale1", "F1_Totale1"), New System.Data.Common.DataColumnMapping("F1_Totale2", "F1_Totale2"), New System.Data.Common.DataColumnMapping("F1_TotaleFiltrato", "F1_TotaleFiltrato"), New System.Data.Common.DataColumnMapping("F1_Uscita1", "F1_Uscita1"), New System.Data.Common.DataColumnMapping("F1_Uscita2", "F1_Uscita2"), New System.Data.Common.DataColumnMapping("F1_UscitaAuto", "F1_UscitaAuto"), New System.Data.Common.DataColumnMapping("F1_UscitaFiltrata", "F1_UscitaFiltrata"), New System.Data.Common.DataColumnMapping("F2_ApplicaMansione", "F2_ApplicaMansione"), New System.Data.Common.DataColumnMapping("F2_ApplicaTurno", "F2_ApplicaTurno"), New System.Data.Common.DataColumnMapping("F2_Entrata1", "F2_Entrata1"), New System.Data.Common.DataColumnMapping("F2_Entrata2", "F2_Entrata2"), New System.Data.Common.DataColumnMapping("F2_EntrataAuto", "F2_EntrataAuto"), New System.Data.Common.DataColumnMapping("F2_EntrataFiltrata", "F2_EntrataFiltrata"), New System.Data.Common.DataColumnMapping("F2_Totale1", "F2_Totale1"), New System.Data.Common.DataColumnMapping("F2_Totale2", "F2_Totale2"), New System.Data.Common.DataColumnMapping("F2_TotaleFiltrato", "F2_TotaleFiltrato"), New System.Data.Common.DataColumnMapping("F2_Uscita1", "F2_Uscita1"), New System.Data.Common.DataColumnMapping("F2_Uscita2", "F2_Uscita2"), New System.Data.Common.DataColumnMapping("F2_UscitaAuto", "F2_UscitaAuto"), New System.Data.Common.DataColumnMapping("F2_UscitaFiltrata", "F2_UscitaFiltrata"), New System.Data.Common.DataColumnMapping("F3_ApplicaMansione", "F3_ApplicaMansione"), New System.Data.Common.DataColumnMapping("F3_ApplicaTurno", "F3_ApplicaTurno"), New System.Data.Common.DataColumnMapping("F3_Entrata1", "F3_Entrata1"), New System.Data.Common.DataColumnMapping("F3_Entrata2", "F3_Entrata2"), New System.Data.Common.DataColumnMapping("F3_EntrataAuto", "F3_EntrataAuto"), New System.Data.Common.DataColumnMapping("F3_EntrataFiltrata", "F3_EntrataFiltrata"), New System.Data.Common.DataColumnMapping("F3_Totale1", "F3_Totale1"), New System.Data.Common.DataColumnMapping("F3_Totale2", "F3_Totale2"), New System.Data.Common.DataColumnMapping("F3_TotaleFiltrato", "F3_TotaleFiltrato"), New System.Data.Common.DataColumnMapping("F3_Uscita1", "F3_Uscita1"), New System.Data.Common.DataColumnMapping("F3_Uscita2", "F3_Uscita2"), New System.Data.Common.DataColumnMapping("F3_UscitaAuto", "F3_UscitaAuto"), New System.Data.Common.DataColumnMapping("F3_UscitaFiltrata", "F3_UscitaFiltrata"), New System.Data.Common.DataColumnMapping("F4_ApplicaMansione", "F4_ApplicaMansione"), New System.Data.Common.DataColumnMapping("F4_ApplicaTurno", "F4_ApplicaTurno"), New System.Data.Common.DataColumnMapping("F4_Entrata1", "F4_Entrata1"), New System.Data.Common.DataColumnMapping("F4_Entrata2", "F4_Entrata2"), New System.Data.Common.DataColumnMapping("F4_EntrataAuto", "F4_EntrataAuto"), New System.Data.Common.DataColumnMapping("F4_EntrataFiltrata", "F4_EntrataFiltrata"), New System.Data.Common.DataColumnMapping("F4_Totale1", "F4_Totale1"), New System.Data.Common.DataColumnMapping("F4_Totale2", "F4_Totale2"), New System.Data.Common.DataColumnMapping("F4_TotaleFiltrato", "F4_TotaleFiltrato"), New System.Data.Common.DataColumnMapping("F4_Uscita1", "F4_Uscita1"), New System.Data.Common.DataColumnMapping("F4_Uscita2", "F4_Uscita2"), New System.Data.Common.DataColumnMapping("F4_UscitaAuto", "F4_UscitaAuto"), New System.Data.Common.DataColumnMapping("F4_UscitaFiltrata", "F4_UscitaFiltrata"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDDipendente", "IDDipendente"), New System.Data.Common.DataColumnMapping("IDSchemaLavoro", "IDSchemaLavoro")})})
        Me.daD_FiltraggioOrario.UpdateCommand = Me.OleDbUpdateCommand5
        '
        'OleDbDeleteCommand5
        '
        Me.OleDbDeleteCommand5.CommandText = "DELETE FROM D_FiltraggioOrario WHERE (ID = ?)"
        Me.OleDbDeleteCommand5.Connection = Me.dcDBOverTime
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand5
        '
        Me.OleDbInsertCommand5.CommandText = "INSERT INTO D_FiltraggioOrario(F1_ApplicaMansione, F1_ApplicaTurno, F1_Entrata1, " & _
        "F1_Entrata2, F1_EntrataAuto, F1_EntrataFiltrata, F1_Totale1, F1_Totale2, F1_Tota" & _
        "leFiltrato, F1_Uscita1, F1_Uscita2, F1_UscitaAuto, F1_UscitaFiltrata, F2_ApplicaM" & _
        "ansione, F2_ApplicaTurno, F2_Entrata1, F2_Entrata2, F2_EntrataAuto, F2_EntrataFi" & _
        "ltrata, F2_Totale1, F2_Totale2, F2_TotaleFiltrato, F2_Uscita1, F2_Uscita2, F2_Usc" & _
        "itaAuto, F2_UscitaFiltrata, F3_ApplicaMansione, F3_ApplicaTurno, F3_Entrata1, F3_" & _
        "Entrata2, F3_EntrataAuto, F3_EntrataFiltrata, F3_Totale1, F3_Totale2, F3_TotaleF" & _
        "iltrato, F3_Uscita1, F3_Uscita2, F3_UscitaAuto, F3_UscitaFiltrata, F4_ApplicaMans" & _
        "ione, F4_ApplicaTurno, F4_Entrata1, F4_Entrata2, F4_EntrataAuto, F4_EntrataFiltra" & _
        "ta, F4_Totale1, F4_Totale2, F4_TotaleFiltrato, F4_Uscita1, F4_Uscita2, F4_UscitaA" & _
        "uto, F4_UscitaFiltrata, IDDipendente, IDSchemaLavoro) VALUES (" & _
        "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
        "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
        "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
        "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
        "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
        "?, ?, ?, ?)"
        Me.OleDbInsertCommand5.Connection = Me.dcDBOverTime
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_ApplicaMansione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F1_ApplicaMansione"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F1_ApplicaTurno"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Entrata1"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Entrata2", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Entrata2"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_EntrataAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_EntrataAuto"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_EntrataFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_EntrataFiltrata"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Totale1", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Totale1"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Totale2", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Totale2"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_TotaleFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_TotaleFiltrato"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Uscita1"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Uscita2", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Uscita2"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_UscitaAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_UscitaAuto"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_UscitaFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_UscitaFiltrata"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_ApplicaMansione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F2_ApplicaMansione"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F2_ApplicaTurno"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Entrata1"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Entrata2", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Entrata2"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_EntrataAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_EntrataAuto"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_EntrataFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_EntrataFiltrata"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Totale1", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Totale1"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Totale2", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Totale2"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_TotaleFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_TotaleFiltrato"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Uscita1"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Uscita2", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Uscita2"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_UscitaAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_UscitaAuto"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_UscitaFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_UscitaFiltrata"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_ApplicaMansione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F3_ApplicaMansione"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F3_ApplicaTurno"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Entrata1"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Entrata2", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Entrata2"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_EntrataAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_EntrataAuto"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_EntrataFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_EntrataFiltrata"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Totale1", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Totale1"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Totale2", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Totale2"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_TotaleFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_TotaleFiltrato"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Uscita1"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Uscita2", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Uscita2"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_UscitaAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_UscitaAuto"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_UscitaFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_UscitaFiltrata"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_ApplicaMansione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F4_ApplicaMansione"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F4_ApplicaTurno"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Entrata1"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Entrata2", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Entrata2"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_EntrataAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_EntrataAuto"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_EntrataFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_EntrataFiltrata"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Totale1", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Totale1"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Totale2", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Totale2"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_TotaleFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_TotaleFiltrato"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Uscita1"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Uscita2", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Uscita2"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_UscitaAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_UscitaAuto"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_UscitaFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_UscitaFiltrata"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDSchemaLavoro", System.Data.OleDb.OleDbType.Integer, 0, "IDSchemaLavoro"))
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT F1_ApplicaMansione, F1_ApplicaTurno, F1_Entrata1, F1_Entrata2, F1_EntrataA" & _
        "uto, F1_EntrataFiltrata, F1_Totale1, F1_Totale2, F1_TotaleFiltrato, F1_Uscita1, " & _
        "F1_Uscita2, F1_UscitaAuto, F1_UscitaFiltrata, F2_ApplicaMansione, F2_ApplicaTurn" & _
        "o, F2_Entrata1, F2_Entrata2, F2_EntrataAuto, F2_EntrataFiltrata, F2_Totale1, F2_T" & _
        "otale2, F2_TotaleFiltrato, F2_Uscita1, F2_Uscita2, F2_UscitaAuto, F2_UscitaFiltra" & _
        "ta, F3_ApplicaMansione, F3_ApplicaTurno, F3_Entrata1, F3_Entrata2, F3_EntrataAut" & _
        "o, F3_EntrataFiltrata, F3_Totale1, F3_Totale2, F3_TotaleFiltrato, F3_Uscita1, F3_" & _
        "Uscita2, F3_UscitaAuto, F3_UscitaFiltrata, F4_ApplicaMansione, F4_ApplicaTurno, " & _
        "F4_Entrata1, F4_Entrata2, F4_EntrataAuto, F4_EntrataFiltrata, F4_Totale1, F4_Tota" & _
        "le2, F4_TotaleFiltrato, F4_Uscita1, F4_Uscita2, F4_UscitaAuto, F4_UscitaFiltrata," & _
        " ID, IDDipendente, IDSchemaLavoro FROM D_FiltraggioOrario"
        Me.OleDbSelectCommand5.Connection = Me.dcDBOverTime
        '
        'OleDbUpdateCommand5
        '
        Me.OleDbUpdateCommand5.CommandText = "UPDATE D_FiltraggioOrario SET F1_ApplicaMansione = ?, F1_ApplicaTurno = ?, F1_Ent" & _
        "rata1 = ?, F1_Entrata2 = ?, F1_EntrataAuto = ?, F1_EntrataFiltrata = ?, F1_Total" & _
        "e1 = ?, F1_Totale2 = ?, F1_TotaleFiltrato = ?, F1_Uscita1 = ?, F1_Uscita2 = ?, F1" & _
        "_UscitaAuto = ?, F1_UscitaFiltrata = ?, F2_ApplicaMansione = ?, F2_ApplicaTurno =" & _
        " ?, F2_Entrata1 = ?, F2_Entrata2 = ?, F2_EntrataAuto = ?, F2_EntrataFiltrata = ?," & _
        " F2_Totale1 = ?, F2_Totale2 = ?, F2_TotaleFiltrato = ?, F2_Uscita1 = ?, F2_Uscita" & _
        "2 = ?, F2_UscitaAuto = ?, F2_UscitaFiltrata = ?, F3_ApplicaMansione = ?, F3_Appli" & _
        "caTurno = ?, F3_Entrata1 = ?, F3_Entrata2 = ?, F3_EntrataAuto = ?, F3_EntrataFilt" & _
        "rata = ?, F3_Totale1 = ?, F3_Totale2 = ?, F3_TotaleFiltrato = ?, F3_Uscita1 = ?, " & _
        "F3_Uscita2 = ?, F3_UscitaAuto = ?, F3_UscitaFiltrata = ?, F4_ApplicaMansione = ?," & _
        " F4_ApplicaTurno = ?, F4_Entrata1 = ?, F4_Entrata2 = ?, F4_EntrataAuto = ?, F4_En" & _
        "trataFiltrata = ?, F4_Totale1 = ?, F4_Totale2 = ?, F4_TotaleFiltrato = ?, F4_Usci" & _
        "ta1 = ?, F4_Uscita2 = ?, F4_UscitaAuto = ?, F4_UscitaFiltrata = ?, IDDipendente =" & _
        " ?, IDSchemaLavoro = ? WHERE (ID = ?)"
        Me.OleDbUpdateCommand5.Connection = Me.dcDBOverTime
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_ApplicaMansione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F1_ApplicaMansione"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F1_ApplicaTurno"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Entrata1"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Entrata2", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Entrata2"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_EntrataAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_EntrataAuto"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_EntrataFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_EntrataFiltrata"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Totale1", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Totale1"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Totale2", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Totale2"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_TotaleFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_TotaleFiltrato"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Uscita1"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Uscita2", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Uscita2"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_UscitaAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_UscitaAuto"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_UscitaFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_UscitaFiltrata"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_ApplicaMansione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F2_ApplicaMansione"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F2_ApplicaTurno"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Entrata1"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Entrata2", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Entrata2"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_EntrataAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_EntrataAuto"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_EntrataFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_EntrataFiltrata"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Totale1", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Totale1"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Totale2", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Totale2"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_TotaleFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_TotaleFiltrato"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Uscita1"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Uscita2", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Uscita2"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_UscitaAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_UscitaAuto"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_UscitaFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_UscitaFiltrata"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_ApplicaMansione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F3_ApplicaMansione"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F3_ApplicaTurno"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Entrata1"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Entrata2", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Entrata2"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_EntrataAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_EntrataAuto"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_EntrataFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_EntrataFiltrata"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Totale1", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Totale1"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Totale2", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Totale2"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_TotaleFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_TotaleFiltrato"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Uscita1"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Uscita2", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Uscita2"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_UscitaAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_UscitaAuto"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_UscitaFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_UscitaFiltrata"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_ApplicaMansione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F4_ApplicaMansione"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F4_ApplicaTurno"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Entrata1"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Entrata2", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Entrata2"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_EntrataAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_EntrataAuto"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_EntrataFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_EntrataFiltrata"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Totale1", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Totale1"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Totale2", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Totale2"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_TotaleFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_TotaleFiltrato"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Uscita1"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Uscita2", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Uscita2"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_UscitaAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_UscitaAuto"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_UscitaFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_UscitaFiltrata"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDSchemaLavoro", System.Data.OleDb.OleDbType.Integer, 0, "IDSchemaLavoro"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'daD_SchemaLavoro
        '
        Me.daD_SchemaLavoro.DeleteCommand = Me.OleDbDeleteCommand6
        Me.daD_SchemaLavoro.InsertCommand = Me.OleDbInsertCommand6
        Me.daD_SchemaLavoro.SelectCommand = Me.OleDbSelectCommand6
        Me.daD_SchemaLavoro.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_SchemaLavoro", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Categoria", "Categoria"), New System.Data.Common.DataColumnMapping("F1_ApplicaGiorno", "F1_ApplicaGiorno"), New System.Data.Common.DataColumnMapping("F1_ApplicaTurno", "F1_ApplicaTurno"), New System.Data.Common.DataColumnMapping("F1_Entrata", "F1_Entrata"), New System.Data.Common.DataColumnMapping("F1_OreDovute", "F1_OreDovute"), New System.Data.Common.DataColumnMapping("F1_Uscita", "F1_Uscita"), New System.Data.Common.DataColumnMapping("F2_ApplicaGiorno", "F2_ApplicaGiorno"), New System.Data.Common.DataColumnMapping("F2_ApplicaTurno", "F2_ApplicaTurno"), New System.Data.Common.DataColumnMapping("F2_Entrata", "F2_Entrata"), New System.Data.Common.DataColumnMapping("F2_OreDovute", "F2_OreDovute"), New System.Data.Common.DataColumnMapping("F2_Uscita", "F2_Uscita"), New System.Data.Common.DataColumnMapping("F3_ApplicaGiorno", "F3_ApplicaGiorno"), New System.Data.Common.DataColumnMapping("F3_ApplicaTurno", "F3_ApplicaTurno"), New System.Data.Common.DataColumnMapping("F3_Entrata", "F3_Entrata"), New System.Data.Common.DataColumnMapping("F3_OreDovute", "F3_OreDovute"), New System.Data.Common.DataColumnMapping("F3_Uscita", "F3_Uscita"), New System.Data.Common.DataColumnMapping("F4_ApplicaGiorno", "F4_ApplicaGiorno"), New System.Data.Common.DataColumnMapping("F4_ApplicaTurno", "F4_ApplicaTurno"), New System.Data.Common.DataColumnMapping("F4_Entrata", "F4_Entrata"), New System.Data.Common.DataColumnMapping("F4_OreDovute", "F4_OreDovute"), New System.Data.Common.DataColumnMapping("F4_Uscita", "F4_Uscita"), New System.Data.Common.DataColumnMapping("Guardia_EntrataDF", "Guardia_EntrataDF"), New System.Data.Common.DataColumnMapping("Guardia_EntrataLS", "Guardia_EntrataLS"), New System.Data.Common.DataColumnMapping("Guardia_UscitaDF", "Guardia_UscitaDF"), New System.Data.Common.DataColumnMapping("Guardia_UscitaLS", "Guardia_UscitaLS"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDConteggio", "IDConteggio"), New System.Data.Common.DataColumnMapping("IDContratto", "IDContratto"), New System.Data.Common.DataColumnMapping("IDDipendente", "IDDipendente"), New System.Data.Common.DataColumnMapping("Ind_Altre", "Ind_Altre"), New System.Data.Common.DataColumnMapping("Ind_Art44", "Ind_Art44"), New System.Data.Common.DataColumnMapping("Ind_SalAcc", "Ind_SalAcc"), New System.Data.Common.DataColumnMapping("OpzioneNS", "OpzioneNS"), New System.Data.Common.DataColumnMapping("PartTime", "PartTime"), New System.Data.Common.DataColumnMapping("PP_Minima", "PP_Minima"), New System.Data.Common.DataColumnMapping("PP_TogliDopo", "PP_TogliDopo"), New System.Data.Common.DataColumnMapping("PP_Totale", "PP_Totale"), New System.Data.Common.DataColumnMapping("REMP_ApplicaGiorno", "REMP_ApplicaGiorno"), New System.Data.Common.DataColumnMapping("Reperibilita_EntrataDF", "Reperibilita_EntrataDF"), New System.Data.Common.DataColumnMapping("Reperibilita_EntrataLV", "Reperibilita_EntrataLV"), New System.Data.Common.DataColumnMapping("Reperibilita_EntrataS", "Reperibilita_EntrataS"), New System.Data.Common.DataColumnMapping("Reperibilita_UscitaDF", "Reperibilita_UscitaDF"), New System.Data.Common.DataColumnMapping("Reperibilita_UscitaLV", "Reperibilita_UscitaLV"), New System.Data.Common.DataColumnMapping("Reperibilita_UscitaS", "Reperibilita_UscitaS"), New System.Data.Common.DataColumnMapping("RX", "RX"), New System.Data.Common.DataColumnMapping("StrInRecAutoM", "StrInRecAutoM"), New System.Data.Common.DataColumnMapping("StrInRecCompNegG", "StrInRecCompNegG"), New System.Data.Common.DataColumnMapping("StrInRecCompNegM", "StrInRecCompNegM"), New System.Data.Common.DataColumnMapping("StrMaxGiornaliero", "StrMaxGiornaliero"), New System.Data.Common.DataColumnMapping("StrMaxMensile_G", "StrMaxMensile_G"), New System.Data.Common.DataColumnMapping("StrMaxMensile_I", "StrMaxMensile_I"), New System.Data.Common.DataColumnMapping("StrMaxMensile_R", "StrMaxMensile_R"), New System.Data.Common.DataColumnMapping("StrMaxRecuperabile_G", "StrMaxRecuperabile_G"), New System.Data.Common.DataColumnMapping("StrMaxRecuperabile_I", "StrMaxRecuperabile_I"), New System.Data.Common.DataColumnMapping("StrMaxRecuperabile_R", "StrMaxRecuperabile_R"), New System.Data.Common.DataColumnMapping("StrMinGiornaliero", "StrMinGiornaliero"), New System.Data.Common.DataColumnMapping("StrMMaxRecAuto", "StrMMaxRecAuto"), New System.Data.Common.DataColumnMapping("StrMMinRecAuto", "StrMMinRecAuto"), New System.Data.Common.DataColumnMapping("StrOffSetRecupero_G", "StrOffSetRecupero_G"), New System.Data.Common.DataColumnMapping("StrOffSetRecupero_I", "StrOffSetRecupero_I"), New System.Data.Common.DataColumnMapping("StrOffSetRecupero_R", "StrOffSetRecupero_R"), New System.Data.Common.DataColumnMapping("Valido_Al", "Valido_Al"), New System.Data.Common.DataColumnMapping("Valido_Dal", "Valido_Dal")})})
        Me.daD_SchemaLavoro.UpdateCommand = Me.OleDbUpdateCommand6
        '
        'OleDbDeleteCommand6
        '
        Me.OleDbDeleteCommand6.CommandText = "DELETE FROM D_SchemaLavoro WHERE (ID = ?)"
        Me.OleDbDeleteCommand6.Connection = Me.dcDBOverTime
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand6
        '
        Me.OleDbInsertCommand6.CommandText = "INSERT INTO D_SchemaLavoro(Categoria, F1_ApplicaGiorno, F1_ApplicaTurno, F1_Entra" & _
        "ta, F1_OreDovute, F1_Uscita, F2_ApplicaGiorno, F2_ApplicaTurno, F2_Entrata, F2_O" & _
        "reDovute, F2_Uscita, F3_ApplicaGiorno, F3_ApplicaTurno, F3_Entrata, F3_OreDovute" & _
        ", F3_Uscita, F4_ApplicaGiorno, F4_ApplicaTurno, F4_Entrata, F4_OreDovute, F4_Usci" & _
        "ta, Guardia_EntrataDF, Guardia_EntrataLS, Guardia_UscitaDF, Guardia_UscitaLS, ID" & _
        "Conteggio, IDContratto, IDDipendente, Ind_Altre, Ind_Art44, Ind_SalAcc, OpzioneNS" & _
        ", PartTime, PP_Minima, PP_TogliDopo, PP_Totale, REMP_ApplicaGiorno, Reperibilita_" & _
        "EntrataDF, Reperibilita_EntrataLV, Reperibilita_EntrataS, Reperibilita_UscitaDF, " & _
        "Reperibilita_UscitaLV, Reperibilita_UscitaS, RX, StrInRecAutoM, StrInRecCompNegG," & _
        " StrInRecCompNegM, StrMaxGiornaliero, StrMaxMensile_G, StrMaxMensile_I, StrMaxMen" & _
        "sile_R, StrMaxRecuperabile_G, StrMaxRecuperabile_I, StrMaxRecuperabile_R, StrMinG" & _
        "iornaliero, StrMMaxRecAuto, StrMMinRecAuto, StrOffSetRecupero_G, StrOffSetRecuper" & _
        "o_I, StrOffSetRecupero_R, Valido_Al, Valido_Dal) VALUES (?, ?, ?, ?, ?, ?, ?, ?, " & _
        "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
        "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
        "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
        "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
        "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
        "?, ?, ?, ?)"
        Me.OleDbInsertCommand6.Connection = Me.dcDBOverTime
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Categoria", System.Data.OleDb.OleDbType.VarWChar, 5, "Categoria"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_ApplicaGiorno", System.Data.OleDb.OleDbType.VarWChar, 7, "F1_ApplicaGiorno"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F1_ApplicaTurno"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Entrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Entrata"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_OreDovute", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_OreDovute"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Uscita", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Uscita"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_ApplicaGiorno", System.Data.OleDb.OleDbType.VarWChar, 7, "F2_ApplicaGiorno"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F2_ApplicaTurno"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Entrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Entrata"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_OreDovute", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_OreDovute"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Uscita", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Uscita"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_ApplicaGiorno", System.Data.OleDb.OleDbType.VarWChar, 7, "F3_ApplicaGiorno"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F3_ApplicaTurno"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Entrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Entrata"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_OreDovute", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_OreDovute"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Uscita", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Uscita"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_ApplicaGiorno", System.Data.OleDb.OleDbType.VarWChar, 7, "F4_ApplicaGiorno"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F4_ApplicaTurno"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Entrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Entrata"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_OreDovute", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_OreDovute"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Uscita", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Uscita"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Guardia_EntrataDF", System.Data.OleDb.OleDbType.VarWChar, 5, "Guardia_EntrataDF"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Guardia_EntrataLS", System.Data.OleDb.OleDbType.VarWChar, 5, "Guardia_EntrataLS"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Guardia_UscitaDF", System.Data.OleDb.OleDbType.VarWChar, 5, "Guardia_UscitaDF"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Guardia_UscitaLS", System.Data.OleDb.OleDbType.VarWChar, 5, "Guardia_UscitaLS"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDConteggio", System.Data.OleDb.OleDbType.Integer, 0, "IDConteggio"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDContratto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "IDContratto"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ind_Altre", System.Data.OleDb.OleDbType.VarWChar, 6, "Ind_Altre"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ind_Art44", System.Data.OleDb.OleDbType.VarWChar, 10, "Ind_Art44"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ind_SalAcc", System.Data.OleDb.OleDbType.VarWChar, 9, "Ind_SalAcc"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("OpzioneNS", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "OpzioneNS"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("PartTime", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PartTime"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("PP_Minima", System.Data.OleDb.OleDbType.VarWChar, 5, "PP_Minima"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("PP_TogliDopo", System.Data.OleDb.OleDbType.VarWChar, 5, "PP_TogliDopo"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("PP_Totale", System.Data.OleDb.OleDbType.VarWChar, 5, "PP_Totale"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("REMP_ApplicaGiorno", System.Data.OleDb.OleDbType.VarWChar, 7, "REMP_ApplicaGiorno"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Reperibilita_EntrataDF", System.Data.OleDb.OleDbType.VarWChar, 5, "Reperibilita_EntrataDF"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Reperibilita_EntrataLV", System.Data.OleDb.OleDbType.VarWChar, 5, "Reperibilita_EntrataLV"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Reperibilita_EntrataS", System.Data.OleDb.OleDbType.VarWChar, 5, "Reperibilita_EntrataS"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Reperibilita_UscitaDF", System.Data.OleDb.OleDbType.VarWChar, 5, "Reperibilita_UscitaDF"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Reperibilita_UscitaLV", System.Data.OleDb.OleDbType.VarWChar, 5, "Reperibilita_UscitaLV"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Reperibilita_UscitaS", System.Data.OleDb.OleDbType.VarWChar, 5, "Reperibilita_UscitaS"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("RX", System.Data.OleDb.OleDbType.VarWChar, 5, "RX"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrInRecAutoM", System.Data.OleDb.OleDbType.Boolean, 2, "StrInRecAutoM"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrInRecCompNegG", System.Data.OleDb.OleDbType.Boolean, 2, "StrInRecCompNegG"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrInRecCompNegM", System.Data.OleDb.OleDbType.Boolean, 2, "StrInRecCompNegM"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxGiornaliero", System.Data.OleDb.OleDbType.VarWChar, 5, "StrMaxGiornaliero"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxMensile_G", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrMaxMensile_G"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxMensile_I", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrMaxMensile_I"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxMensile_R", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrMaxMensile_R"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxRecuperabile_G", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrMaxRecuperabile_G"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxRecuperabile_I", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrMaxRecuperabile_I"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMaxRecuperabile_R", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrMaxRecuperabile_R"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMinGiornaliero", System.Data.OleDb.OleDbType.VarWChar, 5, "StrMinGiornaliero"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMMaxRecAuto", System.Data.OleDb.OleDbType.Boolean, 2, "StrMMaxRecAuto"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrMMinRecAuto", System.Data.OleDb.OleDbType.Boolean, 2, "StrMMinRecAuto"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrOffSetRecupero_G", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrOffSetRecupero_G"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrOffSetRecupero_I", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrOffSetRecupero_I"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("StrOffSetRecupero_R", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "StrOffSetRecupero_R"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valido_Al", System.Data.OleDb.OleDbType.DBDate, 0, "Valido_Al"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valido_Dal", System.Data.OleDb.OleDbType.DBDate, 0, "Valido_Dal"))
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = "SELECT Categoria, F1_ApplicaGiorno, F1_ApplicaTurno, F1_Entrata, F1_OreDovute, F1" & _
        "_Uscita, F2_ApplicaGiorno, F2_ApplicaTurno, F2_Entrata, F2_OreDovute, F2_Uscita," & _
        " F3_ApplicaGiorno, F3_ApplicaTurno, F3_Entrata, F3_OreDovute, F3_Uscita, F4_Appli" & _
        "caGiorno, F4_ApplicaTurno, F4_Entrata, F4_OreDovute, F4_Uscita, Guardia_EntrataDF" & _
        ", Guardia_EntrataLS, Guardia_UscitaDF, Guardia_UscitaLS, ID, IDConteggio, IDContr" & _
        "atto, IDDipendente, Ind_Altre, Ind_Art44, Ind_SalAcc, OpzioneNS, PartTime, PP_Min" & _
        "ima, PP_TogliDopo, PP_Totale, REMP_ApplicaGiorno, Reperibilita_EntrataDF, Reperib" & _
        "ilita_EntrataLV, Reperibilita_EntrataS, Reperibilita_UscitaDF, Reperibilita_Uscit" & _
        "aLV, Reperibilita_UscitaS, RX, StrInRecAutoM, StrInRecCompNegG, StrInRecCompNegM," & _
        " StrMaxGiornaliero, StrMaxMensile_G, StrMaxMensile_I, StrMaxMensile_R, StrMaxRecu" & _
        "perabile_G, StrMaxRecuperabile_I, StrMaxRecuperabile_R, StrMinGiornaliero, StrMMa" & _
        "xRecAuto, StrMMinRecAuto, StrOffSetRecupero_G, StrOffSetRecupero_I, StrOffSetRecu" & _
        "pero_R, Valido_Al, Valido_Dal FROM D_SchemaLavoro"
        Me.OleDbSelectCommand6.Connection = Me.dcDBOverTime
    End Sub

#End Region

End Class
