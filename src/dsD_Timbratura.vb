' Typed DataSet for the table D_Timbratura (clock punches), in place of the missing designer-generated class.
Public Class dsD_Timbratura
    Inherits DataSet

    Public Sub New()
        MyBase.New("dsD_Timbratura")
        Locale = New System.Globalization.CultureInfo("it-IT")
        Tables.Add(New D_TimbraturaDataTable)
    End Sub

    Public ReadOnly Property D_Timbratura() As D_TimbraturaDataTable
        Get
            Return CType(Tables("D_Timbratura"), D_TimbraturaDataTable)
        End Get
    End Property

    Public Class D_TimbraturaDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("D_Timbratura")
            Dim colID As DataColumn = Columns.Add("ID", GetType(Integer))
            colID.AutoIncrement = True
            colID.AutoIncrementSeed = -1
            colID.AutoIncrementStep = -1
            PrimaryKey = New DataColumn() {colID}
            AddColumns(GetType(Integer), "IDDipendente")
            AddColumns(GetType(Date), "Data", "DataOriginale", "DataInserimento")
            AddColumns(GetType(String), "Orario", "OrarioFiltrato", "Verso", "VersoOriginale", "Inserimento", "IDTerminale")
            AddColumns(GetType(Byte), "IDCausale", "TimbraturaDiOggi")
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Rows.Count
            End Get
        End Property

        Private Sub AddColumns(ByVal tTipo As Type, ByVal ParamArray aNomi() As String)
            For Each sNome As String In aNomi
                Columns.Add(sNome, tTipo)
            Next
        End Sub
    End Class

End Class
