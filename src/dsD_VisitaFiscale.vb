' Typed DataSet for the table D_VisitaFiscale (medical-check requests), in place of the missing designer-generated class.
Public Class dsD_VisitaFiscale
    Inherits DataSetTipizzato

    Public Sub New()
        MyBase.New("dsD_VisitaFiscale", New D_VisitaFiscaleDataTable)
    End Sub

    Public ReadOnly Property D_VisitaFiscale() As D_VisitaFiscaleDataTable
        Get
            Return CType(Tables("D_VisitaFiscale"), D_VisitaFiscaleDataTable)
        End Get
    End Property

    Public Class D_VisitaFiscaleDataTable
        Inherits TabellaTipizzata

        Public Sub New()
            MyBase.New("D_VisitaFiscale", "ID")
            AddColumns(GetType(Integer), "IDDipendente", "IDAssenza")
            AddColumns(GetType(Date), "DataRichiesta", "DataInizio", "DataFine")
        End Sub
    End Class

End Class
