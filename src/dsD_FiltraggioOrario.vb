' Typed DataSet for the table D_FiltraggioOrario (punch-filtering rules, one row per work schedule), in place of the missing designer-generated class.
Public Class dsD_FiltraggioOrario
    Inherits DataSetTipizzato

    Public Sub New()
        MyBase.New("dsD_FiltraggioOrario", New D_FiltraggioOrarioDataTable)
    End Sub

    Public ReadOnly Property D_FiltraggioOrario() As D_FiltraggioOrarioDataTable
        Get
            Return CType(Tables("D_FiltraggioOrario"), D_FiltraggioOrarioDataTable)
        End Get
    End Property

    Public Class D_FiltraggioOrarioDataTable
        Inherits TabellaTipizzata

        Public Sub New()
            MyBase.New("D_FiltraggioOrario", "ID")
            ' IDSchemaLavoro is a plain Integer: this DataSet holds one table and no DataRelation,
            ' so nothing here ties the value to a row elsewhere.
            AddColumns(GetType(Integer), "IDDipendente", "IDSchemaLavoro")
            ' Each pass adds 13 columns with the prefix in front, from F1_ApplicaMansione to
            ' F1_TotaleFiltrato, so the four passes add 52, all F1 columns before any F2 column,
            ' and the table has 55 in all.
            For Each sF As String In New String() {"F1", "F2", "F3", "F4"}
                AddColumns(GetType(Byte), sF & "_ApplicaMansione", sF & "_ApplicaTurno")
                AddColumns(GetType(String), sF & "_Entrata1", sF & "_Entrata2", sF & "_EntrataAuto", sF & "_EntrataFiltrata")
                AddColumns(GetType(String), sF & "_Uscita1", sF & "_Uscita2", sF & "_UscitaAuto", sF & "_UscitaFiltrata")
                AddColumns(GetType(String), sF & "_Totale1", sF & "_Totale2", sF & "_TotaleFiltrato")
            Next
        End Sub
    End Class

End Class
