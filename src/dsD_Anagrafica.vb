' Typed DataSet for the table D_Anagrafica (staff personal data), in place of the missing designer-generated class.
Public Class dsD_Anagrafica
    Inherits DataSetTipizzato

    Public Sub New()
        MyBase.New("dsD_Anagrafica", New D_AnagraficaDataTable)
    End Sub

    Public ReadOnly Property D_Anagrafica() As D_AnagraficaDataTable
        Get
            Return CType(Tables("D_Anagrafica"), D_AnagraficaDataTable)
        End Get
    End Property

    Public Class D_AnagraficaDataTable
        Inherits TabellaTipizzata

        Public Sub New()
            ' The key here is IDDipendente itself rather than an ID column, so new rows get -1, -2
            ' and so on until saved, and a second row with the same IDDipendente breaks the
            ' primary key.
            MyBase.New("D_Anagrafica", "IDDipendente")
            AddColumns(GetType(String), "Titolo", "Cognome", "Nome", "Sesso")
            AddColumns(GetType(Date), "DataNascita")
            AddColumns(GetType(String), "ComuneNascita", "ProvinciaNascita", "CodiceFiscale", "Cittadinanza")
            AddColumns(GetType(Byte), "IDStatoCivile", "IDTitoloStudio", "IDRegione")
            AddColumns(GetType(String), "Indirizzo", "CAP", "Citta", "Provincia", "Telefono1", "Telefono2", "Telefono3", "Email")
            AddColumns(GetType(String), "TesseraRegionale", "MedicoBase", "CodMedicoBase", "ASL")
        End Sub

        ''' <summary>
        ''' Gives the untyped DataRow at that position in Rows, so table(0) is the first row; an
        ''' index outside 0 to Count - 1 throws.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As DataRow
            Get
                Return Rows(index)
            End Get
        End Property
    End Class

End Class
