' Typed DataSet for the table R_Contatori (yearly leave and permit counters per validity period), in place of the missing designer-generated class.
Public Class dsR_Contatori
    Inherits DataSetTipizzato

    Public Sub New()
        MyBase.New("dsR_Contatori", New R_ContatoriDataTable)
    End Sub

    Public ReadOnly Property R_Contatori() As R_ContatoriDataTable
        Get
            Return CType(Tables("R_Contatori"), R_ContatoriDataTable)
        End Get
    End Property

    Public Class R_ContatoriDataTable
        Inherits TabellaTipizzata

        Public Sub New()
            ' One employee may have several rows here, each with its own Valido_Dal and Valido_Al,
            ' because IDDipendente is a plain column and ID is the only unique one.
            MyBase.New("R_Contatori", "ID")
            AddColumns(GetType(Integer), "IDDipendente")
            AddColumns(GetType(Date), "Valido_Dal", "Valido_Al")
            ' These counters are unsigned Bytes, so a count that would drop below zero or rise
            ' above 255 can't be stored.
            AddColumns(GetType(Byte), "COA_Inizio", "COA_Ist", "COA_Presi", "COA_Sto", "COAC_Inizio", "COAC_Ist", "COAC_Presi", "COAC_Sto")
            AddColumns(GetType(Byte), "COAP_Inizio", "COAP_Presi", "COAP_Sto", "CORX_Inizio", "CORX_Ist", "CORX_Presi", "CORX_Sto")
            AddColumns(GetType(Byte), "FSAC_Inizio", "FSAC_Ist", "FSAC_Presi", "FSAC_Sto")
            AddColumns(GetType(Boolean), "COAC_ResiduoPAS")
            ' Each name gets _Ist, _Presi and _Sto, as in PR_ConcEsame_Ist, so the five names add
            ' 15 Byte columns; PR_Lutto and PR_Matrimonio, added next, have no _Ist column.
            For Each sPR As String In New String() {"PR_ConcEsame", "PR_CorsoAgg", "PR_InfermitaConiuge", "PR_MalBambino48", "PR_NascPerso"}
                AddColumns(GetType(Byte), sPR & "_Ist", sPR & "_Presi", sPR & "_Sto")
            Next
            AddColumns(GetType(Byte), "PR_Lutto_Presi", "PR_Lutto_Sto", "PR_Matrimonio_Presi", "PR_Matrimonio_Sto")
            ' These five names get only _Presi and _Sto, as Short, giving 10 columns that take
            ' values up to 32767.
            For Each sPR As String In New String() {"CM", "CP", "Infortunio", "Malattia", "PR_MalBambino03"}
                AddColumns(GetType(Short), sPR & "_Presi", sPR & "_Sto")
            Next
            ' Seven names times _Ist, _Presi and _Sto give 21 String columns whose text must be
            ' parsed before any sum; with the rest, the table has 86 columns.
            For Each sPR As String In New String() {"PBrevi", "PR_NascPersoHH", "PR_AggProf", "PR_H150", "PR_InfermitaConiugeHH", "PR_L104", "PR_L104S"}
                AddColumns(GetType(String), sPR & "_Ist", sPR & "_Presi", sPR & "_Sto")
            Next
            AddColumns(GetType(String), "PR_Sindacale_Presi", "PR_Sindacale_Sto", "PR_Vari_Presi", "PR_Vari_Sto")
            AddColumns(GetType(String), "OreDaDare_Inizio", "OreDaDare_Maturato", "Recupero_Inizio", "Recupero_Maturato")
            AddColumns(GetType(String), "Recupero_Preso", "Recupero_PresoCNG", "Recupero_PresoCNM", "Straordinario_PresoCNA")
        End Sub
    End Class

End Class
