' Typed DataSet for the table D_Straordinario (monthly overtime and allowance totals), in place of the missing designer-generated class.
Public Class dsD_Straordinario
    Inherits DataSetTipizzato

    Public Sub New()
        MyBase.New("dsD_Straordinario", New D_StraordinarioDataTable)
    End Sub

    Public ReadOnly Property D_Straordinario() As D_StraordinarioDataTable
        Get
            Return CType(Tables("D_Straordinario"), D_StraordinarioDataTable)
        End Get
    End Property

    Public Class D_StraordinarioDataTable
        Inherits TabellaTipizzata

        Public Sub New()
            MyBase.New("D_Straordinario", "ID")
            AddColumns(GetType(Integer), "IDDipendente")
            ' Anno is a Short, so years up to 32767 fit; Mese is a Byte and nothing here limits it
            ' to 1 to 12.
            AddColumns(GetType(Short), "Anno")
            AddColumns(GetType(Byte), "Mese", "IDProfessione", "IDPesoQualifica")
            AddColumns(GetType(Integer), "IDServizio")
            AddColumns(GetType(Short), "OreLavorate", "OreDovute", "BonusMalusMinuti", "BonusMalusMinutiOL")
            ' Six Short columns per prefix, such as StrFer_I, StrFer_G, StrFer_R, StrFer_IP,
            ' StrFer_GP and StrFer_RP, make 18 in all, grouped by prefix.
            For Each sS As String In New String() {"StrFer", "StrFoN", "StrFeN"}
                AddColumns(GetType(Short), sS & "_I", sS & "_G", sS & "_R", sS & "_IP", sS & "_GP", sS & "_RP")
            Next
            AddColumns(GetType(Short), "StrMaxMensile_I", "StrMaxMensile_G", "StrMaxMensile_R")
            AddColumns(GetType(Byte), "OreAutocertificate", "GiorniLavorati", "GiorniDovuti")
            ' These counts are unsigned Bytes holding 0 to 255; the same names in
            ' D_StraordinarioRMP are Short, so a value there such as -3 can't be stored in these
            ' columns.
            AddColumns(GetType(Byte), "Art44_Co3", "Art44_Co4", "Art44_Co5", "Art44_Co6ab", "Art44_Co6c", "Art44_Co7", "Art44_Co8", "Art44_Co11", "Art44_Co12a", "Art44_Co12b")
            AddColumns(GetType(Byte), "B", "CCo1", "CCo1b", "CCo1c", "CCo2", "CCo4", "CCoTA", "CCoTP", "CCoT5", "CCoT5_100", "CCoT5_75", "CCoT5_50")
            AddColumns(GetType(Byte), "IndMec", "RG", "Pomeriggi", "Incentivi", "BuoniPasto", "Gettoni", "NottiFatte", "NumReperibilita", "Turnetti", "Turno")
            ' These totals are String, as in D_Cartellino and R_Contatori, so adding them up needs
            ' parsing; with them and the two below the table has 75 columns.
            AddColumns(GetType(String), "OreDaDare_Maturato", "Recupero_Maturato", "Recupero_Preso", "Recupero_PresoCNG", "Recupero_PresoCNM", "Straordinario_PresoCNA")
            AddColumns(GetType(String), "RX", "Categoria")
        End Sub
    End Class

End Class
