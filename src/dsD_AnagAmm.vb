' Typed DataSet for the table D_AnagAmm (staff list: D_Anagrafica joined to D_Amministrazione), in place of the missing designer-generated class.
Public Class dsD_AnagAmm
    Inherits DataSetTipizzato

    Public Sub New()
        MyBase.New("dsD_AnagAmm", New D_AnagAmmDataTable)
    End Sub

    Public ReadOnly Property D_AnagAmm() As D_AnagAmmDataTable
        Get
            Return CType(Tables("D_AnagAmm"), D_AnagAmmDataTable)
        End Get
    End Property

    Public Class D_AnagAmmDataTable
        Inherits TabellaTipizzata

        Public Sub New()
            MyBase.New("D_AnagAmm")
            AddColumns(GetType(Integer), "IDDipendente")
            AddColumns(GetType(String), "Titolo", "Cognome", "Nome")
        End Sub
    End Class

End Class
