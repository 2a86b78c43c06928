Imports C1.Win.C1Input

Partial Public Class FrmImportaDati
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        '
        'OleDbUpdateCommand12
        '
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("CORX_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "CORX_Sto"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("CP_Presi", System.Data.OleDb.OleDbType.SmallInt, 0, "CP_Presi"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("CP_Sto", System.Data.OleDb.OleDbType.SmallInt, 0, "CP_Sto"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("FSAC_Inizio", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "FSAC_Inizio"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("FSAC_Ist", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "FSAC_Ist"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("FSAC_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "FSAC_Presi"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("FSAC_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "FSAC_Sto"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, "IDDipendente"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Infortunio_Presi", System.Data.OleDb.OleDbType.SmallInt, 0, "Infortunio_Presi"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Infortunio_Sto", System.Data.OleDb.OleDbType.SmallInt, 0, "Infortunio_Sto"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Malattia_Presi", System.Data.OleDb.OleDbType.SmallInt, 0, "Malattia_Presi"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Malattia_Sto", System.Data.OleDb.OleDbType.SmallInt, 0, "Malattia_Sto"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("OreDaDare_Inizio", System.Data.OleDb.OleDbType.VarWChar, 7, "OreDaDare_Inizio"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("OreDaDare_Maturato", System.Data.OleDb.OleDbType.VarWChar, 7, "OreDaDare_Maturato"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PBrevi_Ist", System.Data.OleDb.OleDbType.VarWChar, 5, "PBrevi_Ist"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PBrevi_Presi", System.Data.OleDb.OleDbType.VarWChar, 5, "PBrevi_Presi"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PBrevi_Sto", System.Data.OleDb.OleDbType.VarWChar, 5, "PBrevi_Sto"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_AggProf_Ist", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_AggProf_Ist"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_AggProf_Presi", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_AggProf_Presi"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_AggProf_Sto", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_AggProf_Sto"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_ConcEsame_Ist", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_ConcEsame_Ist"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_ConcEsame_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_ConcEsame_Presi"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_ConcEsame_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_ConcEsame_Sto"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_CorsoAgg_Ist", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_CorsoAgg_Ist"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_CorsoAgg_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_CorsoAgg_Presi"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_CorsoAgg_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_CorsoAgg_Sto"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_H150_Ist", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_H150_Ist"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_H150_Presi", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_H150_Presi"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_H150_Sto", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_H150_Sto"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_InfermitaConiuge_Ist", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_InfermitaConiuge_Ist"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_InfermitaConiuge_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_InfermitaConiuge_Presi"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_InfermitaConiuge_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_InfermitaConiuge_Sto"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_L104_Ist", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_L104_Ist"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_L104_Presi", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_L104_Presi"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_L104_Sto", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_L104_Sto"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_Lutto_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_Lutto_Presi"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_Lutto_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_Lutto_Sto"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_MalBambino03_Presi", System.Data.OleDb.OleDbType.SmallInt, 0, "PR_MalBambino03_Presi"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_MalBambino03_Sto", System.Data.OleDb.OleDbType.SmallInt, 0, "PR_MalBambino03_Sto"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_MalBambino48_Ist", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_MalBambino48_Ist"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_MalBambino48_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_MalBambino48_Presi"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_MalBambino48_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_MalBambino48_Sto"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_Matrimonio_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_Matrimonio_Presi"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_Matrimonio_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_Matrimonio_Sto"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_NascPerso_Ist", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_NascPerso_Ist"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_NascPerso_Presi", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_NascPerso_Presi"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_NascPerso_Sto", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "PR_NascPerso_Sto"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_NascPersoHH_Ist", System.Data.OleDb.OleDbType.VarWChar, 5, "PR_NascPersoHH_Ist"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_NascPersoHH_Presi", System.Data.OleDb.OleDbType.VarWChar, 5, "PR_NascPersoHH_Presi"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_NascPersoHH_Sto", System.Data.OleDb.OleDbType.VarWChar, 5, "PR_NascPersoHH_Sto"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_Sindacale_Presi", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_Sindacale_Presi"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_Sindacale_Sto", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_Sindacale_Sto"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_Vari_Presi", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_Vari_Presi"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_Vari_Sto", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_Vari_Sto"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recupero_Inizio", System.Data.OleDb.OleDbType.VarWChar, 7, "Recupero_Inizio"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recupero_Maturato", System.Data.OleDb.OleDbType.VarWChar, 7, "Recupero_Maturato"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recupero_Preso", System.Data.OleDb.OleDbType.VarWChar, 7, "Recupero_Preso"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recupero_PresoCNG", System.Data.OleDb.OleDbType.VarWChar, 7, "Recupero_PresoCNG"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Recupero_PresoCNM", System.Data.OleDb.OleDbType.VarWChar, 7, "Recupero_PresoCNM"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Straordinario_PresoCNA", System.Data.OleDb.OleDbType.VarWChar, 7, "Straordinario_PresoCNA"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valido_Al", System.Data.OleDb.OleDbType.DBDate, 0, "Valido_Al"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valido_Dal", System.Data.OleDb.OleDbType.DBDate, 0, "Valido_Dal"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_InfermitaConiugeHH_Ist", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_InfermitaConiugeHH_Ist"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_InfermitaConiugeHH_Presi", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_InfermitaConiugeHH_Presi"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_InfermitaConiugeHH_Sto", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_InfermitaConiugeHH_Sto"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_L104S_Ist", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_L104S_Ist"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_L104S_Presi", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_L104S_Presi"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PR_L104S_Sto", System.Data.OleDb.OleDbType.VarWChar, 6, "PR_L104S_Sto"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand12
        '
        Me.OleDbDeleteCommand12.CommandText = "DELETE FROM R_Contatori WHERE (ID = ?)"
        Me.OleDbDeleteCommand12.Connection = Me.dcDBOverTime
        Me.OleDbDeleteCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'FrmImportaDati
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(530, 224)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnWebGetDataBase)
        Me.Controls.Add(Me.btnEsci)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.editDBImport)
        Me.Controls.Add(Me.lblNomeFileScarico)
        Me.Controls.Add(Me.lblPeriodo)
        Me.Controls.Add(Me.dtpPeriodoAl)
        Me.Controls.Add(Me.dtpPeriodoDal)
        Me.Controls.Add(Me.btnAvviaImport)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FrmImportaDati"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Importazione Dati"
        Me.editDBImport.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
