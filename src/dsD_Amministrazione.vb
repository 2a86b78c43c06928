' Typed DataSet for the table D_Amministrazione (employment record), in place of the missing designer-generated class.
Public Class dsD_Amministrazione
    Inherits DataSet

    Public Sub New()
        MyBase.New("dsD_Amministrazione")
        Locale = New System.Globalization.CultureInfo("it-IT")
        Tables.Add(New D_AmministrazioneDataTable)
    End Sub

    Public ReadOnly Property D_Amministrazione() As D_AmministrazioneDataTable
        Get
            Return CType(Tables("D_Amministrazione"), D_AmministrazioneDataTable)
        End Get
    End Property

    Public Class D_AmministrazioneDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("D_Amministrazione")
            Dim colID As DataColumn = Columns.Add("ID", GetType(Integer))
            colID.AutoIncrement = True
            colID.AutoIncrementSeed = -1
            colID.AutoIncrementStep = -1
            PrimaryKey = New DataColumn() {colID}
            AddColumns(GetType(Integer), "IDDipendente")
            AddColumns(GetType(String), "NumPosizione", "NumBadge", "UserNameWeb", "PasswordWeb")
            AddColumns(GetType(Byte), "IDStatoLavorativo", "IDProfessione", "IDEnte", "IDGestione", "IDFineServizio", "IDPesoQualifica")
            AddColumns(GetType(String), "IDLivello")
            AddColumns(GetType(Integer), "IDServizio", "IDStruttura", "IDQualifica1", "IDQualifica2", "IDApicale", "IDCoordinatore")
            AddColumns(GetType(Boolean), "Apicale", "Coordinatore")
            AddColumns(GetType(Date), "DataAssunzione", "DataPresaServizio", "DataFineServizio", "DataNascitaFiglio1", "DataNascitaFiglio2", "DataNascitaFiglio3")
            AddColumns(GetType(String), "BadgeTastiAbilitati", "Note")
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
