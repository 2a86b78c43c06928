' Stand-in for ComponentOne True DBGrid (C1.Win.C1TrueDBGrid): a read-only, full-row-select DataGridView.
' Written from the callers in src/ (FrmDipAnagrafica.4, FrmSelezionaColonne, FrmDipSchemaLavoro.10,
' FrmDipFiltraggioTimbrature.5, ModFunzioniUtili.2/.25): only what they use.
' Columns and SelectedRows shadow the DataGridView's own: code that needs those goes through
' CType(grid, DataGridView).Columns / .SelectedRows.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Globalization

Namespace C1.Win.C1TrueDBGrid

    ''' <summary>
    ''' grid(row, "Field") reads a field of the bound row (shown or not); Row is the current row;
    ''' Columns holds one C1DataColumn per field of the data source (ValueItems can show descriptions
    ''' instead of codes; FilterText keeps the text to filter on: the caller turns it into a RowFilter).
    ''' </summary>
    Public Class C1TrueDBGrid
        Inherits DataGridView

        Private iRow As Integer = -1

        Public Sub New()
            MyBase.New()
            Me.ReadOnly = True
            Me.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Me.AllowUserToAddRows = False
            Me.AllowUserToDeleteRows = False
            Columns = New C1DataColumnCollection(Me)
            SelectedRows = New SelectedRowCollection(Me)
            Splits = New SplitCollection(Me)
        End Sub

        ''' <summary>The value of a field of the bound row at the given (displayed) row index.</summary>
        Default Public Overloads ReadOnly Property Item(ByVal row As Integer, ByVal column As String) As Object
            Get
                Dim oRiga As Object = Nothing
                If row >= 0 AndAlso row < MyBase.Rows.Count Then oRiga = MyBase.Rows(row).DataBoundItem
                If oRiga Is Nothing Then
                    Dim lista As IList = ListaDati()
                    If lista IsNot Nothing Then oRiga = lista(row)
                End If
                If TypeOf oRiga Is DataRowView Then Return DirectCast(oRiga, DataRowView)(column)
                If oRiga IsNot Nothing Then
                    Dim pd As PropertyDescriptor = TypeDescriptor.GetProperties(oRiga).Find(column, True)
                    If pd IsNot Nothing Then Return pd.GetValue(oRiga)
                End If
                Return MyBase.Rows(row).Cells(column).Value
            End Get
        End Property

        ''' <summary>The current row index (-1 when there is none).</summary>
        Public Property Row As Integer
            Get
                If MyBase.CurrentCellAddress.Y >= 0 Then Return MyBase.CurrentCellAddress.Y
                If iRow >= ContaRighe() Then Return -1
                Return iRow
            End Get
            Set(ByVal value As Integer)
                If value < 0 OrElse value >= ContaRighe() Then Throw New ArgumentOutOfRangeException("Row")
                iRow = value
                If value < MyBase.Rows.Count Then
                    Dim colPrima As DataGridViewColumn = Nothing
                    For Each col As DataGridViewColumn In MyBase.Columns
                        If col.Visible AndAlso (colPrima Is Nothing OrElse col.DisplayIndex < colPrima.DisplayIndex) Then colPrima = col
                    Next
                    If colPrima IsNot Nothing Then MyBase.CurrentCell = MyBase.Rows(value).Cells(colPrima.Index)
                End If
            End Set
        End Property

        Public Shadows ReadOnly Property SelectedRows As SelectedRowCollection
        Public Shadows ReadOnly Property Columns As C1DataColumnCollection
        Public ReadOnly Property Splits As SplitCollection

        ''' <summary>The bound list (a DataView for a DataTable), or Nothing when unbound.</summary>
        Friend Function ListaDati() As IList
            If DataSource Is Nothing Then Return Nothing
            Return TryCast(ListBindingHelper.GetList(DataSource, DataMember), IList)
        End Function

        ''' <summary>Rows shown; the bound list's count while the grid has not made its rows yet.</summary>
        Friend Function ContaRighe() As Integer
            If MyBase.Rows.Count > 0 Then Return MyBase.Rows.Count
            Dim lista As IList = ListaDati()
            If lista Is Nothing Then Return 0
            Return lista.Count
        End Function

        Private Sub RicaricaColonne()
            Dim campi As PropertyDescriptorCollection = Nothing
            Dim lista As IList = ListaDati()
            If TypeOf lista Is ITypedList Then
                campi = DirectCast(lista, ITypedList).GetItemProperties(Nothing)
            ElseIf lista IsNot Nothing AndAlso lista.Count > 0 Then
                campi = TypeDescriptor.GetProperties(lista(0))
            End If
            Columns.Ricarica(campi)
        End Sub

        Protected Overrides Sub OnDataSourceChanged(ByVal e As EventArgs)
            MyBase.OnDataSourceChanged(e)
            RicaricaColonne()
        End Sub

        Protected Overrides Sub OnDataMemberChanged(ByVal e As EventArgs)
            MyBase.OnDataMemberChanged(e)
            RicaricaColonne()
        End Sub

        ''' <summary>With ValueItems.Translate on, a cell whose value matches a ValueItem shows its DisplayValue.</summary>
        Protected Overrides Sub OnCellFormatting(ByVal e As DataGridViewCellFormattingEventArgs)
            MyBase.OnCellFormatting(e)
            If e.ColumnIndex < 0 OrElse e.RowIndex < 0 OrElse e.Value Is Nothing OrElse IsDBNull(e.Value) Then Exit Sub
            Dim c As C1DataColumn = Columns.Trova(MyBase.Columns(e.ColumnIndex).DataPropertyName)
            If c Is Nothing OrElse Not c.ValueItems.Translate Then Exit Sub
            Dim s As String = Convert.ToString(e.Value, CultureInfo.InvariantCulture)
            For Each vi As ValueItem In c.ValueItems.Values
                If vi.Value IsNot Nothing AndAlso Convert.ToString(vi.Value, CultureInfo.InvariantCulture) = s Then
                    e.Value = vi.DisplayValue
                    e.FormattingApplied = True
                    Exit For
                End If
            Next
        End Sub

    End Class

    ''' <summary>One field of the grid's data source; its Caption is the field name.</summary>
    Public Class C1DataColumn

        Private sCaption As String

        Friend Sub New(ByVal grid As C1TrueDBGrid, ByVal sDataField As String)
            DataField = sDataField
            ValueItems.oGrid = grid
            sCaption = sDataField
        End Sub

        Public ReadOnly Property DataField As String

        ''' <summary>The column's header text (the field name until set).</summary>
        Public Property Caption As String
            Get
                Return sCaption
            End Get
            Set(ByVal value As String)
                sCaption = value
                For Each col As DataGridViewColumn In CType(ValueItems.oGrid, DataGridView).Columns
                    If String.Equals(col.DataPropertyName, DataField, StringComparison.OrdinalIgnoreCase) Then col.HeaderText = value
                Next
            End Set
        End Property
        Public Property FilterText As String = ""
        Public ReadOnly Property ValueItems As New Global.C1.Win.C1TrueDBGrid.ValueItems

    End Class

    Public Class C1DataColumnCollection
        Implements IEnumerable

        Private ReadOnly oGrid As C1TrueDBGrid
        Private aColonne As New List(Of C1DataColumn)

        Friend Sub New(ByVal grid As C1TrueDBGrid)
            oGrid = grid
        End Sub

        ''' <summary>The column for a field name, or else for a caption.</summary>
        Default Public ReadOnly Property Item(ByVal name As String) As C1DataColumn
            Get
                Dim c As C1DataColumn = Trova(name)
                If c Is Nothing Then
                    For Each c2 As C1DataColumn In aColonne
                        If String.Equals(c2.Caption, name, StringComparison.OrdinalIgnoreCase) Then Return c2
                    Next
                    Throw New ArgumentException("Colonna non trovata: " & name)
                End If
                Return c
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return aColonne.GetEnumerator()
        End Function

        Friend Function Trova(ByVal sDataField As String) As C1DataColumn
            If String.IsNullOrEmpty(sDataField) Then Return Nothing
            For Each c As C1DataColumn In aColonne
                If String.Equals(c.DataField, sDataField, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function

        ''' <summary>One column per field; columns already there keep their caption, items and filter.</summary>
        Friend Sub Ricarica(ByVal campi As PropertyDescriptorCollection)
            Dim aNuove As New List(Of C1DataColumn)
            If campi IsNot Nothing Then
                For Each pd As PropertyDescriptor In campi
                    Dim c As C1DataColumn = Trova(pd.Name)
                    If c Is Nothing Then c = New C1DataColumn(oGrid, pd.Name)
                    aNuove.Add(c)
                Next
            End If
            aColonne = aNuove
        End Sub

    End Class

    ''' <summary>Translation of stored values into the text shown.</summary>
    Public Class ValueItems
        Friend oGrid As C1TrueDBGrid
        Private bTranslate As Boolean

        Public Property Translate As Boolean
            Get
                Return bTranslate
            End Get
            Set(ByVal value As Boolean)
                bTranslate = value
                If oGrid IsNot Nothing Then oGrid.Invalidate()
            End Set
        End Property

        Public ReadOnly Property Values As New ValueItemCollection
    End Class

    Public Class ValueItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of ValueItem)
    End Class

    Public Class ValueItem
        Public Property Value As Object
        Public Property DisplayValue As Object
    End Class

    ''' <summary>The row indexes selected, in ascending order.</summary>
    Public Class SelectedRowCollection

        Private ReadOnly oGrid As C1TrueDBGrid
        ' Used while the grid has not made its rows (not shown yet).
        Private ReadOnly aRighe As New List(Of Integer)

        Friend Sub New(ByVal grid As C1TrueDBGrid)
            oGrid = grid
        End Sub

        Public Sub Add(ByVal row As Integer)
            If Not aRighe.Contains(row) Then aRighe.Add(row)
            If row >= 0 AndAlso row < oGrid.Rows.Count Then oGrid.Rows(row).Selected = True
        End Sub

        Public Sub Clear()
            aRighe.Clear()
            oGrid.ClearSelection()
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As Integer
            Get
                Return Righe()(index)
            End Get
        End Property

        Private Function Righe() As List(Of Integer)
            Dim a As New List(Of Integer)
            If oGrid.Rows.Count = 0 Then
                a.AddRange(aRighe)
            Else
                For Each r As DataGridViewRow In CType(oGrid, DataGridView).SelectedRows
                    a.Add(r.Index)
                Next
            End If
            a.Sort()
            Return a
        End Function

    End Class

    Public Class SplitCollection

        Private ReadOnly oSplit As Split

        Friend Sub New(ByVal grid As C1TrueDBGrid)
            oSplit = New Split(grid)
        End Sub

        ''' <summary>The grid has one split, number 0.</summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Split
            Get
                If index <> 0 Then Throw New ArgumentOutOfRangeException("index")
                Return oSplit
            End Get
        End Property

    End Class

    Public Class Split

        Friend Sub New(ByVal grid As C1TrueDBGrid)
            DisplayColumns = New C1DisplayColumnCollection(grid)
            Rows = New ViewRowCollection(grid)
        End Sub

        Public ReadOnly Property DisplayColumns As C1DisplayColumnCollection
        Public ReadOnly Property Rows As ViewRowCollection

    End Class

    ''' <summary>The grid's columns in display order.</summary>
    Public Class C1DisplayColumnCollection

        Private ReadOnly oGrid As C1TrueDBGrid

        Friend Sub New(ByVal grid As C1TrueDBGrid)
            oGrid = grid
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return CType(oGrid, DataGridView).Columns.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As C1DisplayColumn
            Get
                Dim a As New List(Of DataGridViewColumn)
                For Each col As DataGridViewColumn In CType(oGrid, DataGridView).Columns
                    a.Add(col)
                Next
                a.Sort(Function(x, y) x.DisplayIndex.CompareTo(y.DisplayIndex))
                Return New C1DisplayColumn(a(index))
            End Get
        End Property

    End Class

    ''' <summary>A grid column as it was when asked for (DisplayColumns(i) makes a new one each time).</summary>
    Public Class C1DisplayColumn

        Friend Sub New(ByVal col As DataGridViewColumn)
            Name = col.HeaderText
            Visible = col.Visible
        End Sub

        ''' <summary>The header shown.</summary>
        Public ReadOnly Property Name As String
        Public ReadOnly Property Visible As Boolean

    End Class

    Public Class ViewRowCollection

        Private ReadOnly oGrid As C1TrueDBGrid

        Friend Sub New(ByVal grid As C1TrueDBGrid)
            oGrid = grid
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return oGrid.ContaRighe()
            End Get
        End Property

    End Class

End Namespace
