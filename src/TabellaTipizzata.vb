''' <summary>
''' Base of the typed DataSets (dsD_*, dsP_*, dsR_*): one table each, in the it-IT locale as the
''' designers set it.
''' </summary>
Public Class DataSetTipizzato
    Inherits DataSet

    Public Sub New(ByVal sNome As String, ByVal dtTabella As DataTable)
        MyBase.New(sNome)
        Locale = New System.Globalization.CultureInfo("it-IT")
        Tables.Add(dtTabella)
    End Sub
End Class

''' <summary>
''' Base of the typed DataSets' tables: columns added by type, and a key column whose new rows
''' count down from -1 until the database gives them their number.
''' </summary>
Public Class TabellaTipizzata
    Inherits DataTable

    Public Sub New(ByVal sNome As String, Optional ByVal sChiave As String = "")
        MyBase.New(sNome)
        If sChiave <> "" Then
            Dim colID As DataColumn = Columns.Add(sChiave, GetType(Integer))
            colID.AutoIncrement = True
            colID.AutoIncrementSeed = -1
            colID.AutoIncrementStep = -1
            PrimaryKey = New DataColumn() {colID}
        End If
    End Sub

    Public ReadOnly Property Count() As Integer
        Get
            Return Rows.Count
        End Get
    End Property

    Protected Sub AddColumns(ByVal tTipo As Type, ByVal ParamArray aNomi() As String)
        For Each sNome As String In aNomi
            Columns.Add(sNome, tTipo)
        Next
    End Sub
End Class
