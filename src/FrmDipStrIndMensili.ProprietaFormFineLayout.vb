Partial Public Class FrmDipStrIndMensili
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        '
        'OleDbUpdateCommand1
        '
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoT5_1001", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoT5_100", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoT5_50", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoT5_50", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoT5_501", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoT5_50", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoT5_75", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoT5_75", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoT5_751", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoT5_75", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoTA", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoTA", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoTA1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoTA", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoTP", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoTP", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CCoTP1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCoTP", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DataRettifica", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DataRettifica", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DataRettifica1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DataRettifica", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Gettoni", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Gettoni", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Gettoni1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Gettoni", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDDipendente", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDDipendente", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDDipendente1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDDipendente", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Incentivi", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Incentivi", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Incentivi1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Incentivi", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IndMec", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IndMec", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IndMec1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IndMec", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Mese", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Mese", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Mese1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Mese", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Motivazione", System.Data.OleDb.OleDbType.VarWChar, 100, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Motivazione", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Motivazione1", System.Data.OleDb.OleDbType.VarWChar, 100, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Motivazione", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NottiFatte", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NottiFatte", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NottiFatte1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NottiFatte", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NumReperibilita", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NumReperibilita", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NumReperibilita1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NumReperibilita", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Pomeriggi", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Pomeriggi", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Pomeriggi1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Pomeriggi", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_RG", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RG", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_RG1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RG", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFeN_GP", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFeN_GP", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFeN_GP1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFeN_GP", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFeN_IP", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFeN_IP", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFeN_IP1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFeN_IP", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFeN_RP", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFeN_RP", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFeN_RP1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFeN_RP", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFer_GP", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFer_GP", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFer_GP1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFer_GP", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFer_IP", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFer_IP", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFer_IP1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFer_IP", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFer_RP", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFer_RP", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFer_RP1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFer_RP", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFoN_GP", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFoN_GP", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFoN_GP1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFoN_GP", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFoN_IP", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFoN_IP", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFoN_IP1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFoN_IP", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFoN_RP", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFoN_RP", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StrFoN_RP1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StrFoN_RP", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Turnetti", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Turnetti", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Turnetti1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Turnetti", System.Data.DataRowVersion.Original, Nothing))
        '
        'lblEsistonoRMP
        '
        Me.lblEsistonoRMP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblEsistonoRMP.Location = New System.Drawing.Point(280, 8)
        Me.lblEsistonoRMP.Name = "lblEsistonoRMP"
        Me.lblEsistonoRMP.Size = New System.Drawing.Size(448, 32)
        Me.lblEsistonoRMP.TabIndex = 2
        Me.lblEsistonoRMP.Text = "Attenzione eventuali valori rettificati, presenti nella sotto scheda 'Rettifiche d" & _
        "ai mesi precedenti', saranno sommati in fase di stampa"
        '
        'FrmDipStrIndMensili
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(739, 440)
        Me.Controls.Add(Me.lblEsistonoRMP)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TabContenitore)
        Me.Controls.Add(Me.lblMeseAnnoCompetenze)
        Me.Controls.Add(Me.lblMeseAnno)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmDipStrIndMensili"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Competenze mensili"
        Me.TabContenitore.ResumeLayout(False)
        Me.TabStraordinario.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.TabIndennita.ResumeLayout(False)
        Me.gbIndennita_Altre.ResumeLayout(False)
        Me.gbIndennita_SalarioAccessorio.ResumeLayout(False)
        Me.gbIndennita_Art44.ResumeLayout(False)
        Me.TabRettifiche.ResumeLayout(False)
        CType(Me.nudTurnetti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudReperibilita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudNotti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.nudIndMec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGettoni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBuoniPasto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIncentivi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPomeriggi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.nudB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCCo4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCCo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCCo1b, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCCo1c, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCCoTA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCCo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCCoTP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCCoT5_100, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCCoT5_75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCCoT5_50, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.nudArt44_Co3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudArt44_Co4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudArt44_Co5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudArt44_Co6ab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudArt44_Co6c, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudArt44_Co7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudArt44_Co8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudArt44_Co11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudArt44_Co12a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudArt44_Co12b, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        CType(Me.nudStrFeN_RP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStrFer_GP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStrFoN_RP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStrFer_RP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStrFeN_GP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStrFoN_GP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStrFoN_IP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStrFeN_IP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStrFer_IP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsD_Straordinario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.dsD_StraordinarioRMP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
