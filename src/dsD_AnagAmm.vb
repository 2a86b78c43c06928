' Typed DataSet for the table D_AnagAmm (staff list: D_Anagrafica joined to D_Amministrazione), in place of the missing designer-generated class.
Public Class dsD_AnagAmm
    Inherits DataSet

    Public Sub New()
        MyBase.New("dsD_AnagAmm")
        Locale = New System.Globalization.CultureInfo("it-IT")
        Tables.Add(New D_AnagAmmDataTable)
    End Sub

    Public ReadOnly Property D_AnagAmm() As D_AnagAmmDataTable
        Get
            Return CType(Tables("D_AnagAmm"), D_AnagAmmDataTable)
        End Get
    End Property

    Public Class D_AnagAmmDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("D_AnagAmm")
            AddColumns(GetType(Integer), "IDDipendente")
            AddColumns(GetType(String), "Titolo", "Cognome", "Nome")
        End Sub

        Private Sub AddColumns(ByVal tTipo As Type, ByVal ParamArray aNomi() As String)
            For Each sNome As String In aNomi
                Columns.Add(sNome, tTipo)
            Next
        End Sub
    End Class

End Class
