' Typed DataSet for the table P_Orologio (time-clock terminals), in place of the missing designer-generated class.
Public Class dsP_Orologio
    Inherits DataSetTipizzato

    Public Sub New()
        MyBase.New("dsP_Orologio", New P_OrologioDataTable)
    End Sub

    Public ReadOnly Property P_Orologio() As P_OrologioDataTable
        Get
            Return CType(Tables("P_Orologio"), P_OrologioDataTable)
        End Get
    End Property

    Public Class P_OrologioDataTable
        Inherits TabellaTipizzata

        Public Sub New()
            ' With ID first and the columns below, the table has 39 columns, and Attivo is the
            ' only Boolean among them.
            MyBase.New("P_Orologio", "ID")
            AddColumns(GetType(String), "Descrizione")
            AddColumns(GetType(Boolean), "Attivo")
            AddColumns(GetType(String), "NomePrgScarico", "NomeFileScarico")
            AddColumns(GetType(Integer), "LunghezzaTracciato", "NumBadge_Inizio", "NumBadge_Offset", "Giorno_Inizio", "Mese_Inizio", "Anno_Inizio", "Anno_Offset")
            AddColumns(GetType(Integer), "EntrataUscita_Inizio", "Ore_Inizio", "Minuti_Inizio", "Causale_Inizio", "Causale_Offset", "IDTerminale_Inizio", "IDTerminale_Offset")
            AddColumns(GetType(String), "Entrata_Codice", "Uscita_Codice")
            ' Each pass adds a String column and then an Integer column, so the 18 columns
            ' alternate: Tasto1_CodiceCausale, Tasto1_IDMansione, Tasto2_CodiceCausale and so on
            ' up to Tasto9_IDMansione.
            For i As Integer = 1 To 9
                AddColumns(GetType(String), "Tasto" & i & "_CodiceCausale")
                AddColumns(GetType(Integer), "Tasto" & i & "_IDMansione")
            Next
        End Sub
    End Class

End Class
