' Typed DataSet for the table D_VisitaFiscale (medical-check requests), in place of the missing designer-generated class.
Public Class dsD_VisitaFiscale
    Inherits DataSet

    Public Sub New()
        MyBase.New("dsD_VisitaFiscale")
        Locale = New System.Globalization.CultureInfo("it-IT")
        Tables.Add(New D_VisitaFiscaleDataTable)
    End Sub

    Public ReadOnly Property D_VisitaFiscale() As D_VisitaFiscaleDataTable
        Get
            Return CType(Tables("D_VisitaFiscale"), D_VisitaFiscaleDataTable)
        End Get
    End Property

    Public Class D_VisitaFiscaleDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("D_VisitaFiscale")
            Dim colID As DataColumn = Columns.Add("ID", GetType(Integer))
            colID.AutoIncrement = True
            colID.AutoIncrementSeed = -1
            colID.AutoIncrementStep = -1
            PrimaryKey = New DataColumn() {colID}
            AddColumns(GetType(Integer), "IDDipendente", "IDAssenza")
            AddColumns(GetType(Date), "DataRichiesta", "DataInizio", "DataFine")
        End Sub

        Private Sub AddColumns(ByVal tTipo As Type, ByVal ParamArray aNomi() As String)
            For Each sNome As String In aNomi
                Columns.Add(sNome, tTipo)
            Next
        End Sub
    End Class

End Class
