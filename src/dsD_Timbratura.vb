' Typed DataSet for the table D_Timbratura (clock punches), in place of the missing designer-generated class.
Public Class dsD_Timbratura
    Inherits DataSetTipizzato

    Public Sub New()
        MyBase.New("dsD_Timbratura", New D_TimbraturaDataTable)
    End Sub

    Public ReadOnly Property D_Timbratura() As D_TimbraturaDataTable
        Get
            Return CType(Tables("D_Timbratura"), D_TimbraturaDataTable)
        End Get
    End Property

    Public Class D_TimbraturaDataTable
        Inherits TabellaTipizzata

        Public Sub New()
            MyBase.New("D_Timbratura", "ID")
            AddColumns(GetType(Integer), "IDDipendente")
            ' The three Date columns sit apart from Orario and OrarioFiltrato, which are String,
            ' so a punch's time is text and has to be parsed before it can be compared.
            AddColumns(GetType(Date), "Data", "DataOriginale", "DataInserimento")
            AddColumns(GetType(String), "Orario", "OrarioFiltrato", "Verso", "VersoOriginale", "Inserimento", "IDTerminale")
            ' TimbraturaDiOggi is a Byte, not a Boolean, so it holds any value from 0 to 255.
            AddColumns(GetType(Byte), "IDCausale", "TimbraturaDiOggi")
        End Sub
    End Class

End Class
