' Stand-in for the Infragistics UltraWinGrid library (rows and cells): a grid's rows are the rows of its data source, read and written through the binding's property descriptors.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>The rows of a grid or combo: the items of the bound list, in its (sorted) order.</summary>
    Public Class RowsCollection
        Implements IEnumerable
        Private ReadOnly _owner As UltraGridBase

        Friend Sub New(owner As UltraGridBase)
            _owner = owner
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Dim l = _owner.List
                Return If(l Is Nothing, 0, l.Count)
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As UltraGridRow
            Get
                Return _owner.RowAt(index)
            End Get
        End Property

        Public Function GetEnumerator() As RowEnumerator
            Return New RowEnumerator(Me)
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class RowEnumerator
        Implements IEnumerator
        Private ReadOnly _rows As RowsCollection
        Private _i As Integer = -1

        Friend Sub New(rows As RowsCollection)
            _rows = rows
        End Sub

        Public ReadOnly Property Current As UltraGridRow
            Get
                Return _rows(_i)
            End Get
        End Property

        Private ReadOnly Property Current1 As Object Implements IEnumerator.Current
            Get
                Return Current
            End Get
        End Property

        Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
            _i += 1
            Return _i < _rows.Count
        End Function

        Public Sub Reset() Implements IEnumerator.Reset
            _i = -1
        End Sub
    End Class

    Public Class UltraGridRow
        Friend ReadOnly Owner As UltraGridBase
        Friend ListIndex As Integer
        Private _cells As CellsCollection
        Private _hidden As Boolean
        Friend Values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(owner As UltraGridBase, item As Object, index As Integer)
            Me.Owner = owner
            Me.Item = item
            ListIndex = index
        End Sub

        Friend Item As Object

        Public ReadOnly Property Index As Integer
            Get
                Owner.RefreshIndex(Me)
                Return ListIndex
            End Get
        End Property

        Friend ReadOnly Property Band As UltraGridBand
            Get
                Return Owner.DisplayLayout.Bands(0)
            End Get
        End Property

        Friend ReadOnly Property HasCells As Boolean
            Get
                Return _cells IsNot Nothing
            End Get
        End Property

        Public ReadOnly Property Cells As CellsCollection
            Get
                If _cells Is Nothing Then _cells = New CellsCollection(Me)
                Return _cells
            End Get
        End Property

        Public Property Appearance As New Infragistics.Win.Appearance
        Public Property CellAppearance As New Infragistics.Win.Appearance

        Public Property Hidden As Boolean
            Get
                Return _hidden
            End Get
            Set(value As Boolean)
                _hidden = value
                Owner.ShowRow(Me)
            End Set
        End Property

        Public Sub Activate()
            Owner.ActivateRow(Me, Nothing)
        End Sub

        Public Property Activated As Boolean
            Get
                Dim c = Owner.Grid.CurrentCell
                Return c IsNot Nothing AndAlso c.RowIndex = Index
            End Get
            Set(value As Boolean)
                If value Then Activate()
            End Set
        End Property

    End Class

    Public Class CellsCollection
        Implements IEnumerable
        Private ReadOnly _row As UltraGridRow
        Private ReadOnly _cells As New Dictionary(Of UltraGridColumn, UltraGridCell)

        Friend Sub New(row As UltraGridRow)
            _row = row
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As UltraGridCell
            Get
                Return Item(_row.Band.Columns(index))
            End Get
        End Property

        Default Public ReadOnly Property Item(key As String) As UltraGridCell
            Get
                Return Item(_row.Band.Columns(key))
            End Get
        End Property

        Default Public ReadOnly Property Item(column As UltraGridColumn) As UltraGridCell
            Get
                Dim c As UltraGridCell = Nothing
                If Not _cells.TryGetValue(column, c) Then
                    c = New UltraGridCell(_row, column)
                    _cells(column) = c
                End If
                Return c
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _row.Band.Columns.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Dim all As New List(Of UltraGridCell)
            For i = 0 To Count - 1
                all.Add(Item(i))
            Next
            Return all.GetEnumerator()
        End Function
    End Class

    Public Class UltraGridCell
        Private ReadOnly _row As UltraGridRow
        Private ReadOnly _column As UltraGridColumn

        Friend Sub New(row As UltraGridRow, column As UltraGridColumn)
            _row = row
            _column = column
        End Sub

        Public ReadOnly Property Row As UltraGridRow
            Get
                Return _row
            End Get
        End Property

        Public ReadOnly Property Column As UltraGridColumn
            Get
                Return _column
            End Get
        End Property

        Public Property Appearance As New Infragistics.Win.Appearance

        ''' <summary>The value in the data source (a column the data lacks keeps its value in the row).</summary>
        Public Property Value As Object
            Get
                If _column.Prop IsNot Nothing Then Return _column.Prop.GetValue(_row.Item)
                Dim v As Object = Nothing
                _row.Values.TryGetValue(_column.Key, v)
                Return v
            End Get
            Set(value As Object)
                If _column.Prop IsNot Nothing Then
                    If value Is Nothing AndAlso TypeOf _row.Item Is DataRowView Then value = DBNull.Value
                    If value IsNot Nothing AndAlso Not TypeOf value Is DBNull AndAlso Not _column.Prop.PropertyType.IsInstanceOfType(value) AndAlso TypeOf value Is IConvertible Then
                        If Not (TypeOf value Is String AndAlso CStr(value) = "" AndAlso _column.Prop.PropertyType IsNot GetType(String)) Then
                            value = Convert.ChangeType(value, _column.Prop.PropertyType)
                        ElseIf TypeOf _row.Item Is DataRowView Then
                            value = DBNull.Value
                        End If
                    End If
                    _column.Prop.SetValue(_row.Item, value)
                Else
                    _row.Values(_column.Key) = value
                End If
            End Set
        End Property

        ''' <summary>The text shown; while the cell is being edited, the text typed so far.</summary>
        Public ReadOnly Property Text As String
            Get
                Return If(_row.Owner.EditText(Me), ValueText())
            End Get
        End Property

        Private Function ValueText() As String
            Dim v = Value
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            If Not String.IsNullOrEmpty(_column.Format) AndAlso TypeOf v Is IFormattable Then Return CType(v, IFormattable).ToString(_column.Format, Nothing)
            Return v.ToString()
        End Function

        ''' <summary>True while the cell holds an edit not yet written, or a value that differs from the row's original.</summary>
        Public ReadOnly Property DataChanged As Boolean
            Get
                Dim edit = _row.Owner.EditText(Me)
                If edit IsNot Nothing AndAlso edit <> ValueText() Then Return True
                Dim drv = TryCast(_row.Item, DataRowView)
                If drv Is Nothing OrElse _column.Prop Is Nothing OrElse Not drv.Row.HasVersion(DataRowVersion.Original) Then Return False
                Return Not Equals(drv.Row(_column.Key, DataRowVersion.Original), Value)
            End Get
        End Property

        Public Sub CancelUpdate()
            _row.Owner.CancelCellEdit(Me)
        End Sub

        Public Sub Activate()
            _row.Owner.ActivateRow(_row, _column)
        End Sub

    End Class

    Public Class SelectedRowsCollection
        Implements IEnumerable
        Private ReadOnly _owner As UltraGridBase

        Friend Sub New(owner As UltraGridBase)
            _owner = owner
        End Sub

        Private Function All() As List(Of UltraGridRow)
            Dim l As New List(Of UltraGridRow)
            Dim n = _owner.Rows.Count
            For Each r As DataGridViewRow In _owner.Grid.SelectedRows
                If r.Index >= 0 AndAlso r.Index < n Then l.Add(_owner.Rows(r.Index))
            Next
            l.Sort(Function(a, b) a.ListIndex.CompareTo(b.ListIndex))
            Return l
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return All().Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As UltraGridRow
            Get
                Return All()(index)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return All().GetEnumerator()
        End Function
    End Class

    Public Class Selected
        Private ReadOnly _rows As SelectedRowsCollection

        Friend Sub New(owner As UltraGridBase)
            _rows = New SelectedRowsCollection(owner)
        End Sub

        Public ReadOnly Property Rows As SelectedRowsCollection
            Get
                Return _rows
            End Get
        End Property
    End Class

End Namespace
