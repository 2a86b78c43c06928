Partial Public Class FrmDipFiltraggioTimbrature
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "
    '*** NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    '*** Può essere modificata in Progettazione Windows Form.  
    '*** Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Totale2", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Totale2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Totale21", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Totale2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_TotaleFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_TotaleFiltrato", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_TotaleFiltrato1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_TotaleFiltrato", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Uscita1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Uscita11", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Uscita1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Uscita2", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Uscita2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Uscita21", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Uscita2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_UscitaAuto", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_UscitaAuto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_UscitaAuto1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_UscitaAuto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_UscitaFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_UscitaFiltrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_UscitaFiltrata1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_UscitaFiltrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_ApplicaMansione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_ApplicaMansione", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_ApplicaMansione1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_ApplicaMansione", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_ApplicaTurno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_ApplicaTurno1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_ApplicaTurno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_Entrata1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_Entrata11", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_Entrata1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_Entrata2", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_Entrata2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_Entrata21", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_Entrata2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_EntrataAuto", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_EntrataAuto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_EntrataAuto1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_EntrataAuto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_EntrataFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_EntrataFiltrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_EntrataFiltrata1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_EntrataFiltrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_Totale1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_Totale1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_Totale11", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_Totale1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_Totale2", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_Totale2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_Totale21", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_Totale2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_TotaleFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_TotaleFiltrato", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_TotaleFiltrato1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_TotaleFiltrato", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_Uscita1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_Uscita11", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_Uscita1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_Uscita2", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_Uscita2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_Uscita21", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_Uscita2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_UscitaAuto", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_UscitaAuto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_UscitaAuto1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_UscitaAuto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_UscitaFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_UscitaFiltrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F4_UscitaFiltrata1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F4_UscitaFiltrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDDipendente", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDDipendente1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDDipendente", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDSchemaLavoro", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDSchemaLavoro", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDSchemaLavoro1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDSchemaLavoro", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO D_FiltraggioOrario(F1_ApplicaMansione, F1_ApplicaTurno, F1_Entrata1," & _
        " F1_Entrata2, F1_EntrataAuto, F1_EntrataFiltrata, F1_Totale1, F1_Totale2, F1_Tot" & _
        "aleFiltrato, F1_Uscita1, F1_Uscita2, F1_UscitaAuto, F1_UscitaFiltrata, F2_ApplicaM" & _
        "ansione, F2_ApplicaTurno, F2_Entrata1, F2_Entrata2, F2_EntrataAuto, F2_EntrataFil" & _
        "trata, F2_Totale1, F2_Totale2, F2_TotaleFiltrato, F2_Uscita1, F2_Uscita2, F2_Usci" & _
        "taAuto, F2_UscitaFiltrata, F3_ApplicaMansione, F3_ApplicaTurno, F3_Entrata1, F3_E" & _
        "ntrata2, F3_EntrataAuto, F3_EntrataFiltrata, F3_Totale1, F3_Totale2, F3_TotaleFil" & _
        "trato, F3_Uscita1, F3_Uscita2, F3_UscitaAuto, F3_UscitaFiltrata, F4_ApplicaMansio" & _
        "ne, F4_ApplicaTurno, F4_Entrata1, F4_Entrata2, F4_EntrataAuto, F4_EntrataFiltrata" & _
        ", F4_Totale1, F4_Totale2, F4_TotaleFiltrato, F4_Uscita1, F4_Uscita2, F4_UscitaAut" & _
        "o, F4_UscitaFiltrata, IDDipendente, IDSchemaLavoro) VALUES (?, ?, ?, ?, ?, ?, ?, ?, " & _
        "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?" & _
        ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.dcDBOverTime
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_ApplicaMansione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F1_ApplicaMansione"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F1_ApplicaTurno"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Entrata1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Entrata2", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Entrata2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_EntrataAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_EntrataAuto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_EntrataFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_EntrataFiltrata"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Totale1", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Totale1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Totale2", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Totale2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_TotaleFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_TotaleFiltrato"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Uscita1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Uscita2", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Uscita2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_UscitaAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_UscitaAuto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_UscitaFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_UscitaFiltrata"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_ApplicaMansione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F2_ApplicaMansione"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F2_ApplicaTurno"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Entrata1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Entrata2", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Entrata2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_EntrataAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_EntrataAuto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_EntrataFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_EntrataFiltrata"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Totale1", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Totale1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Totale2", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Totale2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_TotaleFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_TotaleFiltrato"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Uscita1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Uscita2", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Uscita2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_UscitaAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_UscitaAuto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_UscitaFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_UscitaFiltrata"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_ApplicaMansione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F3_ApplicaMansione"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F3_ApplicaTurno"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Entrata1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Entrata2", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Entrata2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_EntrataAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_EntrataAuto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_EntrataFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_EntrataFiltrata"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Totale1", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Totale1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Totale2", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Totale2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_TotaleFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_TotaleFiltrato"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Uscita1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Uscita2", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Uscita2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_UscitaAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_UscitaAuto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_UscitaFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_UscitaFiltrata"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_ApplicaMansione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F4_ApplicaMansione"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F4_ApplicaTurno"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Entrata1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Entrata2", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Entrata2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_EntrataAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_EntrataAuto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_EntrataFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_EntrataFiltrata"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Totale1", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Totale1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Totale2", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Totale2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_TotaleFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_TotaleFiltrato"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Uscita1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Uscita2", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Uscita2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_UscitaAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_UscitaAuto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_UscitaFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_UscitaFiltrata"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDSchemaLavoro", System.Data.OleDb.OleDbType.[Integer], 0, "IDSchemaLavoro"))
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT F1_ApplicaMansione, F1_ApplicaTurno, F1_Entrata1, F1_Entrata2, F1_EntrataA" & _
        "uto, F1_EntrataFiltrata, F1_Totale1, F1_Totale2, F1_TotaleFiltrato, F1_Uscita1, F" & _
        "1_Uscita2, F1_UscitaAuto, F1_UscitaFiltrata, F2_ApplicaMansione, F2_ApplicaTurno," & _
        " F2_Entrata1, F2_Entrata2, F2_EntrataAuto, F2_EntrataFiltrata, F2_Totale1, F2_Tot" & _
        "ale2, F2_TotaleFiltrato, F2_Uscita1, F2_Uscita2, F2_UscitaAuto, F2_UscitaFiltrata" & _
        ", F3_ApplicaMansione, F3_ApplicaTurno, F3_Entrata1, F3_Entrata2, F3_EntrataAuto, " & _
        "F3_EntrataFiltrata, F3_Totale1, F3_Totale2, F3_TotaleFiltrato, F3_Uscita1, F3_Usc" & _
        "ita2, F3_UscitaAuto, F3_UscitaFiltrata, F4_ApplicaMansione, F4_ApplicaTurno, F4_E" & _
        "ntrata1, F4_Entrata2, F4_EntrataAuto, F4_EntrataFiltrata, F4_Totale1, F4_Totale2," & _
        " F4_TotaleFiltrato, F4_Uscita1, F4_Uscita2, F4_UscitaAuto, F4_UscitaFiltrata, ID, " & _
        "IDDipendente, IDSchemaLavoro FROM D_FiltraggioOrario WHERE (IDSchemaLavoro = ?)"
        Me.OleDbSelectCommand1.Connection = Me.dcDBOverTime
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDSchemaLavoro", System.Data.OleDb.OleDbType.[Integer], 0, "IDSchemaLavoro"))
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE D_FiltraggioOrario SET F1_ApplicaMansione = ?, F1_ApplicaTurno = ?, F1_Ent" & _
        "rata1 = ?, F1_Entrata2 = ?, F1_EntrataAuto = ?, F1_EntrataFiltrata = ?, F1_Totale" & _
        "1 = ?, F1_Totale2 = ?, F1_TotaleFiltrato = ?, F1_Uscita1 = ?, F1_Uscita2 = ?, F1_" & _
        "UscitaAuto = ?, F1_UscitaFiltrata = ?, F2_ApplicaMansione = ?, F2_ApplicaTurno = ?" & _
        ", F2_Entrata1 = ?, F2_Entrata2 = ?, F2_EntrataAuto = ?, F2_EntrataFiltrata = ?, F" & _
        "2_Totale1 = ?, F2_Totale2 = ?, F2_TotaleFiltrato = ?, F2_Uscita1 = ?, F2_Uscita2 " & _
        "= ?, F2_UscitaAuto = ?, F2_UscitaFiltrata = ?, F3_ApplicaMansione = ?, F3_ApplicaT" & _
        "urno = ?, F3_Entrata1 = ?, F3_Entrata2 = ?, F3_EntrataAuto = ?, F3_EntrataFiltrat" & _
        "a = ?, F3_Totale1 = ?, F3_Totale2 = ?, F3_TotaleFiltrato = ?, F3_Uscita1 = ?, F3_" & _
        "Uscita2 = ?, F3_UscitaAuto = ?, F3_UscitaFiltrata = ?, F4_ApplicaMansione = ?, F4" & _
        "_ApplicaTurno = ?, F4_Entrata1 = ?, F4_Entrata2 = ?, F4_EntrataAuto = ?, F4_Entra" & _
        "taFiltrata = ?, F4_Totale1 = ?, F4_Totale2 = ?, F4_TotaleFiltrato = ?, F4_Uscita1" & _
        " = ?, F4_Uscita2 = ?, F4_UscitaAuto = ?, F4_UscitaFiltrata = ?, IDDipendente = ?," & _
        " IDSchemaLavoro = ? WHERE (ID = ?) AND (F1_ApplicaMansione = ? OR ? IS NULL AND F" & _
        "1_ApplicaMansione IS NULL) AND (F1_ApplicaTurno = ? OR ? IS NULL AND F1_ApplicaTu" & _
        "rno IS NULL) AND (F1_Entrata1 = ? OR ? IS NULL AND F1_Entrata1 IS NULL) AND (F1_E" & _
        "ntrata2 = ? OR ? IS NULL AND F1_Entrata2 IS NULL) AND (F1_EntrataAuto = ? OR ? IS" & _
        " NULL AND F1_EntrataAuto IS NULL) AND (F1_EntrataFiltrata = ? OR ? IS NULL AND F1" & _
        "_EntrataFiltrata IS NULL) AND (F1_Totale1 = ? OR ? IS NULL AND F1_Totale1 IS NULL" & _
        ") AND (F1_Totale2 = ? OR ? IS NULL AND F1_Totale2 IS NULL) AND (F1_TotaleFiltrato" & _
        " = ? OR ? IS NULL AND F1_TotaleFiltrato IS NULL) AND (F1_Uscita1 = ? OR ? IS NULL" & _
        " AND F1_Uscita1 IS NULL) AND (F1_Uscita2 = ? OR ? IS NULL AND F1_Uscita2 IS NULL)" & _
        " AND (F1_UscitaAuto = ? OR ? IS NULL AND F1_UscitaAuto IS NULL) AND (F1_UscitaFil" & _
        "trata = ? OR ? IS NULL AND F1_UscitaFiltrata IS NULL) AND (F2_ApplicaMansione = ? " & _
        "OR ? IS NULL AND F2_ApplicaMansione IS NULL) AND (F2_ApplicaTurno = ? OR ? IS NUL" & _
        "L AND F2_ApplicaTurno IS NULL) AND (F2_Entrata1 = ? OR ? IS NULL AND F2_Entrata1 " & _
        "IS NULL) AND (F2_Entrata2 = ? OR ? IS NULL AND F2_Entrata2 IS NULL) AND (F2_Entra" & _
        "taAuto = ? OR ? IS NULL AND F2_EntrataAuto IS NULL) AND (F2_EntrataFiltrata = ? O" & _
        "R ? IS NULL AND F2_EntrataFiltrata IS NULL) AND (F2_Totale1 = ? OR ? IS NULL AND " & _
        "F2_Totale1 IS NULL) AND (F2_Totale2 = ? OR ? IS NULL AND F2_Totale2 IS NULL) AND " & _
        "(F2_TotaleFiltrato = ? OR ? IS NULL AND F2_TotaleFiltrato IS NULL) AND (F2_Uscita" & _
        "1 = ? OR ? IS NULL AND F2_Uscita1 IS NULL) AND (F2_Uscita2 = ? OR ? IS NULL AND F" & _
        "2_Uscita2 IS NULL) AND (F2_UscitaAuto = ? OR ? IS NULL AND F2_UscitaAuto IS NULL)" & _
        " AND (F2_UscitaFiltrata = ? OR ? IS NULL AND F2_UscitaFiltrata IS NULL) AND (F3_A" & _
        "pplicaMansione = ? OR ? IS NULL AND F3_ApplicaMansione IS NULL) AND (F3_ApplicaTu" & _
        "rno = ? OR ? IS NULL AND F3_ApplicaTurno IS NULL) AND (F3_Entrata1 = ? OR ? IS NU" & _
        "LL AND F3_Entrata1 IS NULL) AND (F3_Entrata2 = ? OR ? IS NULL AND F3_Entrata2 IS " & _
        "NULL) AND (F3_EntrataAuto = ? OR ? IS NULL AND F3_EntrataAuto IS NULL) AND (F3_En" & _
        "trataFiltrata = ? OR ? IS NULL AND F3_EntrataFiltrata IS NULL) AND (F3_Totale1 = " & _
        "? OR ? IS NULL AND F3_Totale1 IS NULL) AND (F3_Totale2 = ? OR ? IS NULL AND F3_To" & _
        "tale2 IS NULL) AND (F3_TotaleFiltrato = ? OR ? IS NULL AND F3_TotaleFiltrato IS N" & _
        "ULL) AND (F3_Uscita1 = ? OR ? IS NULL AND F3_Uscita1 IS NULL) AND (F3_Uscita2 = ?" & _
        " OR ? IS NULL AND F3_Uscita2 IS NULL) AND (F3_UscitaAuto = ? OR ? IS NULL AND F3_" & _
        "UscitaAuto IS NULL) AND (F3_UscitaFiltrata = ? OR ? IS NULL AND F3_UscitaFiltrata" & _
        " IS NULL) AND (F4_ApplicaMansione = ? OR ? IS NULL AND F4_ApplicaMansione IS NULL" & _
        ") AND (F4_ApplicaTurno = ? OR ? IS NULL AND F4_ApplicaTurno IS NULL) AND (F4_Entra" & _
        "ta1 = ? OR ? IS NULL AND F4_Entrata1 IS NULL) AND (F4_Entrata2 = ? OR ? IS NULL A" & _
        "ND F4_Entrata2 IS NULL) AND (F4_EntrataAuto = ? OR ? IS NULL AND F4_EntrataAuto I" & _
        "S NULL) AND (F4_EntrataFiltrata = ? OR ? IS NULL AND F4_EntrataFiltrata IS NULL) " & _
        "AND (F4_Totale1 = ? OR ? IS NULL AND F4_Totale1 IS NULL) AND (F4_Totale2 = ? OR ?" & _
        " IS NULL AND F4_Totale2 IS NULL) AND (F4_TotaleFiltrato = ? OR ? IS NULL AND F4_T" & _
        "otaleFiltrato IS NULL) AND (F4_Uscita1 = ? OR ? IS NULL AND F4_Uscita1 IS NULL) A" & _
        "ND (F4_Uscita2 = ? OR ? IS NULL AND F4_Uscita2 IS NULL) AND (F4_UscitaAuto = ? OR" & _
        " ? IS NULL AND F4_UscitaAuto IS NULL) AND (F4_UscitaFiltrata = ? OR ? IS NULL AND" & _
        " F4_UscitaFiltrata IS NULL) AND (IDDipendente = ? OR ? IS NULL AND IDDipendente I" & _
        "S NULL) AND (IDSchemaLavoro = ? OR ? IS NULL AND IDSchemaLavoro IS NULL)"
        Me.OleDbUpdateCommand1.Connection = Me.dcDBOverTime
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_ApplicaMansione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F1_ApplicaMansione"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F1_ApplicaTurno"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Entrata1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Entrata2", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Entrata2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_EntrataAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_EntrataAuto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_EntrataFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_EntrataFiltrata"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Totale1", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Totale1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Totale2", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Totale2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_TotaleFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_TotaleFiltrato"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Uscita1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_Uscita2", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_Uscita2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_UscitaAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_UscitaAuto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F1_UscitaFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F1_UscitaFiltrata"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_ApplicaMansione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F2_ApplicaMansione"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F2_ApplicaTurno"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Entrata1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Entrata2", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Entrata2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_EntrataAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_EntrataAuto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_EntrataFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_EntrataFiltrata"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Totale1", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Totale1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Totale2", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Totale2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_TotaleFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_TotaleFiltrato"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Uscita1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_Uscita2", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_Uscita2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_UscitaAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_UscitaAuto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F2_UscitaFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F2_UscitaFiltrata"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_ApplicaMansione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F3_ApplicaMansione"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F3_ApplicaTurno"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Entrata1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Entrata2", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Entrata2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_EntrataAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_EntrataAuto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_EntrataFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_EntrataFiltrata"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Totale1", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Totale1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Totale2", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Totale2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_TotaleFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_TotaleFiltrato"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Uscita1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_Uscita2", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_Uscita2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_UscitaAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_UscitaAuto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F3_UscitaFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F3_UscitaFiltrata"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_ApplicaMansione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F4_ApplicaMansione"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "F4_ApplicaTurno"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Entrata1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Entrata2", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Entrata2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_EntrataAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_EntrataAuto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_EntrataFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_EntrataFiltrata"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Totale1", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Totale1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Totale2", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Totale2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_TotaleFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_TotaleFiltrato"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Uscita1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_Uscita2", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_Uscita2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_UscitaAuto", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_UscitaAuto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("F4_UscitaFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, "F4_UscitaFiltrata"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDSchemaLavoro", System.Data.OleDb.OleDbType.[Integer], 0, "IDSchemaLavoro"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_ApplicaMansione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_ApplicaMansione", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_ApplicaMansione1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_ApplicaMansione", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_ApplicaTurno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_ApplicaTurno1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_ApplicaTurno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Entrata1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Entrata11", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Entrata1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Entrata2", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Entrata2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Entrata21", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Entrata2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_EntrataAuto", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_EntrataAuto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_EntrataAuto1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_EntrataAuto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_EntrataFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_EntrataFiltrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_EntrataFiltrata1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_EntrataFiltrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Totale1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Totale1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Totale11", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Totale1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Totale2", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Totale2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Totale21", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Totale2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_TotaleFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_TotaleFiltrato", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_TotaleFiltrato1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_TotaleFiltrato", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Uscita1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Uscita11", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Uscita1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Uscita2", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Uscita2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_Uscita21", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_Uscita2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_UscitaAuto", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_UscitaAuto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_UscitaAuto1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_UscitaAuto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_UscitaFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_UscitaFiltrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F1_UscitaFiltrata1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F1_UscitaFiltrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_ApplicaMansione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_ApplicaMansione", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_ApplicaMansione1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_ApplicaMansione", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_ApplicaTurno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_ApplicaTurno1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_ApplicaTurno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Entrata1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Entrata11", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Entrata1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Entrata2", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Entrata2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Entrata21", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Entrata2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_EntrataAuto", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_EntrataAuto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_EntrataAuto1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_EntrataAuto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_EntrataFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_EntrataFiltrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_EntrataFiltrata1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_EntrataFiltrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Totale1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Totale1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Totale11", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Totale1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Totale2", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Totale2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Totale21", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Totale2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_TotaleFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_TotaleFiltrato", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_TotaleFiltrato1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_TotaleFiltrato", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Uscita1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Uscita11", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Uscita1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Uscita2", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Uscita2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_Uscita21", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_Uscita2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_UscitaAuto", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_UscitaAuto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_UscitaAuto1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_UscitaAuto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_UscitaFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_UscitaFiltrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F2_UscitaFiltrata1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F2_UscitaFiltrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_ApplicaMansione", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_ApplicaMansione", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_ApplicaMansione1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_ApplicaMansione", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_ApplicaTurno", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_ApplicaTurno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_ApplicaTurno1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_ApplicaTurno", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Entrata1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Entrata1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Entrata11", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Entrata1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Entrata2", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Entrata2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Entrata21", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Entrata2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_EntrataAuto", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_EntrataAuto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_EntrataAuto1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_EntrataAuto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_EntrataFiltrata", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_EntrataFiltrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_EntrataFiltrata1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_EntrataFiltrata", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Totale1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Totale1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Totale11", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Totale1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Totale2", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Totale2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Totale21", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Totale2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_TotaleFiltrato", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_TotaleFiltrato", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_TotaleFiltrato1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_TotaleFiltrato", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Uscita1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Uscita1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Uscita11", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Uscita1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Uscita2", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Uscita2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_F3_Uscita21", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "F3_Uscita2", System.Data.DataRowVersion.Original, Nothing))
    End Sub

#End Region

End Class
