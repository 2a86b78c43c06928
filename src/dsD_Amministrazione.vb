' Typed DataSet for the table D_Amministrazione (employment record), in place of the missing designer-generated class.
Public Class dsD_Amministrazione
    Inherits DataSetTipizzato

    ''' <summary>
    ''' Each instance builds a new table, since a DataTable can belong to only one DataSet at a
    ''' time; the base adds it and sets the it-IT locale.
    ''' </summary>
    Public Sub New()
        MyBase.New("dsD_Amministrazione", New D_AmministrazioneDataTable)
    End Sub

    Public ReadOnly Property D_Amministrazione() As D_AmministrazioneDataTable
        Get
            ' The name looked up must match the one the table's constructor passes to its base;
            ' Tables returns Nothing for any other name, and then so does this property.
            Return CType(Tables("D_Amministrazione"), D_AmministrazioneDataTable)
        End Get
    End Property

    Public Class D_AmministrazioneDataTable
        Inherits TabellaTipizzata

        Public Sub New()
            MyBase.New("D_Amministrazione", "ID")
            AddColumns(GetType(Integer), "IDDipendente")
            AddColumns(GetType(String), "NumPosizione", "NumBadge", "UserNameWeb", "PasswordWeb")
            ' These Byte columns take only 0 to 255, so assigning a value such as 300 raises an
            ' exception, while the Integer ID columns further down take any Int32.
            AddColumns(GetType(Byte), "IDStatoLavorativo", "IDProfessione", "IDEnte", "IDGestione", "IDFineServizio", "IDPesoQualifica")
            AddColumns(GetType(String), "IDLivello")
            AddColumns(GetType(Integer), "IDServizio", "IDStruttura", "IDQualifica1", "IDQualifica2", "IDApicale", "IDCoordinatore")
            AddColumns(GetType(Boolean), "Apicale", "Coordinatore")
            AddColumns(GetType(Date), "DataAssunzione", "DataPresaServizio", "DataFineServizio", "DataNascitaFiglio1", "DataNascitaFiglio2", "DataNascitaFiglio3")
            AddColumns(GetType(String), "BadgeTastiAbilitati", "Note")
        End Sub
    End Class

End Class
