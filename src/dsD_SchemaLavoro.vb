' Typed DataSet for the table D_SchemaLavoro (work schedule per validity period), in place of the missing designer-generated class.
Public Class dsD_SchemaLavoro
    Inherits DataSetTipizzato

    Public Sub New()
        MyBase.New("dsD_SchemaLavoro", New D_SchemaLavoroDataTable)
    End Sub

    Public ReadOnly Property D_SchemaLavoro() As D_SchemaLavoroDataTable
        Get
            Return CType(Tables("D_SchemaLavoro"), D_SchemaLavoroDataTable)
        End Get
    End Property

    Public Class D_SchemaLavoroDataTable
        Inherits TabellaTipizzata

        Public Sub New()
            ' Several rows may share an IDDipendente, since only ID is unique; the two Date
            ' columns carry no constraint, so their order and any overlap between rows are left to
            ' the code that fills them.
            MyBase.New("D_SchemaLavoro", "ID")
            AddColumns(GetType(Integer), "IDDipendente")
            AddColumns(GetType(Date), "Valido_Dal", "Valido_Al")
            AddColumns(GetType(Integer), "IDConteggio")
            AddColumns(GetType(Byte), "IDContratto", "PartTime", "OpzioneNS")
            AddColumns(GetType(String), "Categoria", "RX")
            ' Each prefix adds four String columns and then one Byte, giving F1_Entrata,
            ' F1_Uscita, F1_OreDovute, F1_ApplicaGiorno and F1_ApplicaTurno, then the F2 group,
            ' for 20 columns in all.
            For Each sF As String In New String() {"F1", "F2", "F3", "F4"}
                AddColumns(GetType(String), sF & "_Entrata", sF & "_Uscita", sF & "_OreDovute", sF & "_ApplicaGiorno")
                AddColumns(GetType(Byte), sF & "_ApplicaTurno")
            Next
            AddColumns(GetType(String), "REMP_ApplicaGiorno", "PP_Totale", "PP_Minima", "PP_TogliDopo")
            AddColumns(GetType(String), "Guardia_EntrataLS", "Guardia_UscitaLS", "Guardia_EntrataDF", "Guardia_UscitaDF")
            AddColumns(GetType(String), "Reperibilita_EntrataLV", "Reperibilita_UscitaLV", "Reperibilita_EntrataS", "Reperibilita_UscitaS", "Reperibilita_EntrataDF", "Reperibilita_UscitaDF")
            AddColumns(GetType(String), "Ind_Art44", "Ind_SalAcc", "Ind_Altre", "StrMinGiornaliero", "StrMaxGiornaliero")
            AddColumns(GetType(Boolean), "StrMMinRecAuto", "StrMMaxRecAuto", "StrInRecAutoM", "StrInRecCompNegG", "StrInRecCompNegM")
            ' StrMaxMensile_* are Byte here but Short in D_Straordinario, so a value of 300 fits
            ' that table but can't be copied into this one.
            AddColumns(GetType(Byte), "StrMaxMensile_I", "StrMaxMensile_G", "StrMaxMensile_R")
            AddColumns(GetType(Byte), "StrOffSetRecupero_I", "StrOffSetRecupero_G", "StrOffSetRecupero_R")
            AddColumns(GetType(Byte), "StrMaxRecuperabile_I", "StrMaxRecuperabile_G", "StrMaxRecuperabile_R")
        End Sub
    End Class

End Class
