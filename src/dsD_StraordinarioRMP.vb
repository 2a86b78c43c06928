' Typed DataSet for the table D_StraordinarioRMP (monthly corrections to the totals), in place of the missing designer-generated class.
Public Class dsD_StraordinarioRMP
    Inherits DataSetTipizzato

    Public Sub New()
        MyBase.New("dsD_StraordinarioRMP", New D_StraordinarioRMPDataTable)
    End Sub

    Public ReadOnly Property D_StraordinarioRMP() As D_StraordinarioRMPDataTable
        Get
            Return CType(Tables("D_StraordinarioRMP"), D_StraordinarioRMPDataTable)
        End Get
    End Property

    Public Class D_StraordinarioRMPDataTable
        Inherits TabellaTipizzata

        Public Sub New()
            ' Only ID is unique, so several rows, each with its own DataRettifica and Motivazione,
            ' may share the same IDDipendente, Anno and Mese.
            MyBase.New("D_StraordinarioRMP", "ID")
            AddColumns(GetType(Integer), "IDDipendente")
            AddColumns(GetType(Short), "Anno")
            AddColumns(GetType(Byte), "Mese")
            AddColumns(GetType(Date), "DataRettifica")
            AddColumns(GetType(String), "Motivazione")
            ' Only the _IP, _GP and _RP columns are added per prefix, nine Short columns in all;
            ' the _I, _G and _R columns of D_Straordinario have no counterpart here.
            For Each sS As String In New String() {"StrFer", "StrFoN", "StrFeN"}
                AddColumns(GetType(Short), sS & "_IP", sS & "_GP", sS & "_RP")
            Next
            ' Short, unlike the Byte columns of the same names in D_Straordinario, so values from
            ' -32768 to 32767 fit, negatives included.
            AddColumns(GetType(Short), "Art44_Co3", "Art44_Co4", "Art44_Co5", "Art44_Co6ab", "Art44_Co6c", "Art44_Co7", "Art44_Co8", "Art44_Co11", "Art44_Co12a", "Art44_Co12b")
            AddColumns(GetType(Short), "B", "CCo1", "CCo1b", "CCo1c", "CCo2", "CCo4", "CCoTA", "CCoTP", "CCoT5", "CCoT5_100", "CCoT5_75", "CCoT5_50")
            AddColumns(GetType(Short), "IndMec", "RG", "Pomeriggi", "Incentivi", "BuoniPasto", "Gettoni", "NottiFatte", "NumReperibilita", "Turnetti")
        End Sub
    End Class

End Class
