' Stand-in for the Infragistics UltraWinGrid library (layout part): bands, columns, headers and overrides that hold what the designers and code set, applied to the DataGridView the grid is built on.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinGrid

    Public Enum Activation
        AllowEdit
        ActivateOnly
        NoEdit
        Disabled
    End Enum

    Public Enum CellClickAction
        [Default]
        Edit
        RowSelect
        CellSelect
        EditAndSelectText
    End Enum

    Public Enum AllowAddNew
        [Default]
        No
        Yes
    End Enum

    Public Enum UpdateMode
        OnRowChange
        OnCellChange
        OnUpdate
        OnCellChangeOrLostFocus
        OnRowChangeOrLostFocus
    End Enum

    Public Enum HeaderClickAction
        [Default]
        [Select]
        SortSingle
        SortMulti
    End Enum

    Public Enum SortIndicator
        None
        Ascending
        Descending
        Disabled
    End Enum

    Public Enum ScrollStyle
        Deferred
        Immediate
    End Enum

    Public Enum ScrollBounds
        ScrollToLastItem
        ScrollToFill
    End Enum

    Public Enum ViewStyleBand
        Vertical
        Horizontal
        OutlookGroupBy
    End Enum

    Public Enum ViewStyle
        SingleBand
        MultiBand
    End Enum

    Public Enum UltraComboStyle
        DropDown
        DropDownList
    End Enum

    Public Enum ColumnStyle
        [Default]
        Edit
        EditButton
        CheckBox
        DropDown
        DropDownList
        DropDownValidate
        Button
        DateTime
        [Date]
    End Enum

    Public Enum ButtonDisplayStyle
        OnMouseEnter
        Always
        OnCellActivate
        OnRowActivate
    End Enum

    Public Enum SelectType
        [Default]
        None
        [Single]
        Extended
    End Enum

    <Flags()> Public Enum AllowMultiCellOperation
        None = 0
        Copy = 1
        Cut = 2
        Delete = 4
        Paste = 8
        Undo = 16
        Redo = 32
        All = 63
    End Enum

    Public Enum ColumnAutoSizeMode
        [Default]
        None
        VisibleRows
        AllRowsInBand
    End Enum

    Public Enum DropDownSearchMethod
        [Default]
        Binary
        Linear
    End Enum

    Public Enum EditAreaDisplayStyle
        [Default]
        DisplayText
        DropdownEditor
    End Enum

    Public Enum TabNavigation
        NextCell
        NextControl
        NextControlOnLastCell
    End Enum

    Public Enum RowConnectorStyle
        [Default]
        None
        Dotted
        Dashed
        Solid
    End Enum

    Public Enum RowSelectorHeaderStyle
        [Default]
        None
        ExtendFirstColumn
        SeparateElement
    End Enum

    <Flags()> Public Enum SummaryDisplayAreas
        None = 0
        Top = 1
        TopFixed = 2
        Bottom = 4
        BottomFixed = 8
    End Enum

    Public Enum GroupBySummaryDisplayStyle
        [Default]
        Text
        SummaryCells
    End Enum

    Public Enum AllowRowSummaries
        [Default]
        [False]
        [True]
        BasedOnDataType
    End Enum

    ''' <summary>DisplayLayout of a grid or combo.</summary>
    Public Class UltraGridLayout
        Friend Owner As UltraGridBase
        Private _override As UltraGridOverride
        Private ReadOnly _bands As BandsCollection
        Private ReadOnly _serializer As BandsSerializer

        Public Sub New()
            _bands = New BandsCollection(Me)
            _serializer = New BandsSerializer(_bands)
            _override = New UltraGridOverride With {.Layout = Me}
        End Sub

        Public ReadOnly Property Bands As BandsCollection
            Get
                Return _bands
            End Get
        End Property

        Public ReadOnly Property BandsSerializer As BandsSerializer
            Get
                Return _serializer
            End Get
        End Property

        Public Property Override As UltraGridOverride
            Get
                Return _override
            End Get
            Set(value As UltraGridOverride)
                _override = value
                _override.Layout = Me
                Changed()
            End Set
        End Property

        Public ReadOnly Property GroupByBox As New GroupByBox
        Public Property Appearance As Infragistics.Win.Appearance
        Public Property CaptionAppearance As Infragistics.Win.Appearance
        Public Property BorderStyle As Infragistics.Win.UIElementBorderStyle
        Public Property CaptionVisible As Infragistics.Win.DefaultableBoolean
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle
        Public Property ViewStyleBand As ViewStyleBand
        Public Property ViewStyle As ViewStyle
        Public Property TabNavigation As TabNavigation
        Public Property RowConnectorStyle As RowConnectorStyle
        Public Property RowConnectorColor As Color
        Public Property InterBandSpacing As Integer

        Friend Sub Changed()
            If Owner IsNot Nothing Then Owner.ApplyLayout()
        End Sub

        Friend Sub ColumnChanged(col As UltraGridColumn)
            If Owner IsNot Nothing Then Owner.ApplyColumn(col)
        End Sub
    End Class

    Public Class GroupByBox
        Public Property Appearance As Infragistics.Win.Appearance
        Public Property BandLabelAppearance As Infragistics.Win.Appearance
        Public Property PromptAppearance As Infragistics.Win.Appearance
        Public Property BorderStyle As Infragistics.Win.UIElementBorderStyle
    End Class

    ''' <summary>Layout settings of a grid or a band; the ones that change behaviour reach the DataGridView.</summary>
    Public Class UltraGridOverride
        Friend Layout As UltraGridLayout
        Private _allowDelete, _allowUpdate, _rowSelectors As Infragistics.Win.DefaultableBoolean
        Private _allowAddNew As AllowAddNew
        Private _cellClick As CellClickAction

        Public Property AllowDelete As Infragistics.Win.DefaultableBoolean
            Get
                Return _allowDelete
            End Get
            Set(value As Infragistics.Win.DefaultableBoolean)
                _allowDelete = value
                Changed()
            End Set
        End Property

        Public Property AllowUpdate As Infragistics.Win.DefaultableBoolean
            Get
                Return _allowUpdate
            End Get
            Set(value As Infragistics.Win.DefaultableBoolean)
                _allowUpdate = value
                Changed()
            End Set
        End Property

        Public Property RowSelectors As Infragistics.Win.DefaultableBoolean
            Get
                Return _rowSelectors
            End Get
            Set(value As Infragistics.Win.DefaultableBoolean)
                _rowSelectors = value
                Changed()
            End Set
        End Property

        Public Property AllowAddNew As AllowAddNew
            Get
                Return _allowAddNew
            End Get
            Set(value As AllowAddNew)
                _allowAddNew = value
                Changed()
            End Set
        End Property

        Public Property CellClickAction As CellClickAction
            Get
                Return _cellClick
            End Get
            Set(value As CellClickAction)
                _cellClick = value
                Changed()
            End Set
        End Property

        Public Property HeaderClickAction As HeaderClickAction
        Public Property HeaderStyle As Infragistics.Win.HeaderStyle
        Public Property BorderStyleRow As Infragistics.Win.UIElementBorderStyle
        Public Property BorderStyleCell As Infragistics.Win.UIElementBorderStyle
        Public Property CellPadding As Integer
        Public Property ActiveCellAppearance As Infragistics.Win.Appearance
        Public Property ActiveRowAppearance As Infragistics.Win.Appearance
        Public Property CardAreaAppearance As Infragistics.Win.Appearance
        Public Property CellAppearance As Infragistics.Win.Appearance
        Public Property EditCellAppearance As Infragistics.Win.Appearance
        Public Property GroupByRowAppearance As Infragistics.Win.Appearance
        Public Property HeaderAppearance As Infragistics.Win.Appearance
        Public Property HotTrackHeaderAppearance As Infragistics.Win.Appearance
        Public Property RowAppearance As Infragistics.Win.Appearance
        Public Property RowSelectorAppearance As Infragistics.Win.Appearance
        Public Property SelectedRowAppearance As Infragistics.Win.Appearance
        Public Property SummaryValueAppearance As Infragistics.Win.Appearance
        Public Property TemplateAddRowAppearance As Infragistics.Win.Appearance
        Public Property SelectTypeRow As SelectType
        Public Property SelectTypeCol As SelectType
        Public Property SelectTypeCell As SelectType
        Public Property RowSpacingBefore As Integer
        Public Property RowSelectorWidth As Integer
        Public Property ColumnAutoSizeMode As ColumnAutoSizeMode
        Public Property RowSelectorHeaderStyle As RowSelectorHeaderStyle
        Public Property SummaryDisplayArea As SummaryDisplayAreas
        Public Property GroupBySummaryDisplayStyle As GroupBySummaryDisplayStyle
        Public Property AllowRowSummaries As AllowRowSummaries
        Public Property AllowMultiCellOperations As AllowMultiCellOperation

        Private Sub Changed()
            If Layout IsNot Nothing Then Layout.Changed()
        End Sub
    End Class

    Public Class BandsSerializer
        Private ReadOnly _bands As BandsCollection

        Friend Sub New(bands As BandsCollection)
            _bands = bands
        End Sub

        Public Sub Add(band As UltraGridBand)
            _bands.AddBand(band)
        End Sub
    End Class

    Public Class BandsCollection
        Implements IEnumerable
        Friend ReadOnly Layout As UltraGridLayout
        Private ReadOnly _list As New List(Of UltraGridBand)

        Friend Sub New(layout As UltraGridLayout)
            Me.Layout = layout
        End Sub

        Friend Sub AddBand(band As UltraGridBand)
            band.Layout = Layout
            band.Override.Layout = Layout
            _list.Add(band)
        End Sub

        ''' <summary>A band the code asks for is made when it isn't there yet.</summary>
        Default Public ReadOnly Property Item(index As Integer) As UltraGridBand
            Get
                While _list.Count <= index
                    AddBand(New UltraGridBand("Band " & _list.Count, _list.Count - 1))
                End While
                Return _list(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    Public Class UltraGridBand
        Friend Layout As UltraGridLayout
        Private ReadOnly _columns As ColumnsCollection

        Public Sub New(key As String, parentIndex As Integer)
            Me.Key = key
            _columns = New ColumnsCollection(Me)
            Override = New UltraGridOverride
        End Sub

        Public Property Key As String
        Public ReadOnly Property Header As New BandHeader
        Public Property Override As UltraGridOverride
        Public Property HeaderVisible As Boolean
        Public Property ColHeaderLines As Integer = 1
        Public Property SummaryFooterCaption As String

        Public ReadOnly Property Columns As ColumnsCollection
            Get
                Return _columns
            End Get
        End Property

        Friend ReadOnly Property Index As Integer
            Get
                If Layout Is Nothing Then Return -1
                Dim i = 0
                For Each b As UltraGridBand In Layout.Bands
                    If b Is Me Then Return i
                    i += 1
                Next
                Return -1
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return Key
        End Function
    End Class

    Public Class BandHeader
        Public Property Caption As String
        Public Property Appearance As Infragistics.Win.Appearance
        Public Property ToolTipText As String
    End Class

    Public Class ColumnHeader
        Friend Column As UltraGridColumn
        Private _caption As String
        Private _pos As Integer = -1

        Public Property Caption As String
            Get
                Return If(_caption, Column.Key)
            End Get
            Set(value As String)
                _caption = value
                Column.Changed()
            End Set
        End Property

        Friend ReadOnly Property CaptionSet As Boolean
            Get
                Return _caption IsNot Nothing
            End Get
        End Property

        Public Property VisiblePosition As Integer
            Get
                Return _pos
            End Get
            Set(value As Integer)
                _pos = value
                Column.Changed()
            End Set
        End Property

        Public Property Appearance As Infragistics.Win.Appearance
    End Class

    ''' <summary>The columns of a band: the data source's columns in their order, then columns only the designer declared.</summary>
    Public Class ColumnsCollection
        Implements IEnumerable
        Private ReadOnly _band As UltraGridBand
        Private _list As New List(Of UltraGridColumn)

        Friend Sub New(band As UltraGridBand)
            _band = band
        End Sub

        Public Sub AddRange(columns As Object())
            For Each c As UltraGridColumn In columns
                Adopt(c)
            Next
        End Sub

        Friend Function Add(key As String) As UltraGridColumn
            Dim c = Find(key)
            If c IsNot Nothing Then Return c
            c = New UltraGridColumn(key)
            Adopt(c)
            Return c
        End Function

        Private Sub Adopt(c As UltraGridColumn)
            c.Band = _band
            _list.Add(c)
        End Sub

        Friend Function Find(key As String) As UltraGridColumn
            For Each c In _list
                If String.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function

        Friend Sub Reorder(keys As IEnumerable(Of String))
            Dim nl As New List(Of UltraGridColumn)
            For Each k In keys
                Dim c = Find(k)
                If c Is Nothing Then
                    c = New UltraGridColumn(k)
                    c.Band = _band
                End If
                nl.Add(c)
            Next
            For Each c In _list
                If Not nl.Contains(c) Then nl.Add(c)
            Next
            _list = nl
        End Sub

        ''' <summary>Once the grid is bound, only the data's columns exist.</summary>
        Public Function Exists(key As String) As Boolean
            Dim c = Find(key)
            If c Is Nothing Then Return False
            Dim owner = If(_band.Layout Is Nothing, Nothing, _band.Layout.Owner)
            Return c.Prop IsNot Nothing OrElse owner Is Nothing OrElse owner.List Is Nothing
        End Function

        Default Public ReadOnly Property Item(index As Integer) As UltraGridColumn
            Get
                Return _list(index)
            End Get
        End Property

        ''' <summary>A column the code names is made on demand when neither the data nor the designer has it.</summary>
        Default Public ReadOnly Property Item(key As String) As UltraGridColumn
            Get
                Return Add(key)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Friend Function IndexOf(c As UltraGridColumn) As Integer
            Return _list.IndexOf(c)
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    Public Class UltraGridColumn
        Friend Band As UltraGridBand
        Friend Prop As PropertyDescriptor
        Friend GridColumn As DataGridViewColumn
        Private _hidden As Boolean
        Private _width As Integer = -1
        Private _activation As Activation
        Private _cellClick As CellClickAction
        Private _style As ColumnStyle
        Private _format As String
        Private _valueList As Object
        Private _sort As SortIndicator

        Public Sub New(key As String)
            Me.Key = key
            Header = New ColumnHeader With {.Column = Me}
        End Sub

        Public Sub New(key As String, index As Integer, valueList As Object, sortedIndex As Integer, sortIndicator As SortIndicator, hidden As Boolean)
            Me.New(key)
            _valueList = valueList
            _sort = sortIndicator
            _hidden = hidden
        End Sub

        Public ReadOnly Property Key As String
        Public ReadOnly Property Header As ColumnHeader

        Public ReadOnly Property Index As Integer
            Get
                Return If(Band Is Nothing, -1, Band.Columns.IndexOf(Me))
            End Get
        End Property

        Public Property Hidden As Boolean
            Get
                Return _hidden
            End Get
            Set(value As Boolean)
                _hidden = value
                Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                If GridColumn IsNot Nothing Then Return GridColumn.Width
                Return If(_width < 0, 100, _width)
            End Get
            Set(value As Integer)
                _width = value
                Changed()
            End Set
        End Property

        Friend ReadOnly Property SetWidth As Integer
            Get
                Return _width
            End Get
        End Property

        Friend ReadOnly Property WidthSet As Boolean
            Get
                Return _width >= 0
            End Get
        End Property

        Public Property CellActivation As Activation
            Get
                Return _activation
            End Get
            Set(value As Activation)
                _activation = value
                Changed()
            End Set
        End Property

        Public Property CellClickAction As CellClickAction
            Get
                Return _cellClick
            End Get
            Set(value As CellClickAction)
                _cellClick = value
                Changed()
            End Set
        End Property

        Public Property Style As ColumnStyle
            Get
                Return _style
            End Get
            Set(value As ColumnStyle)
                _style = value
                Changed()
            End Set
        End Property

        Public Property Format As String
            Get
                Return _format
            End Get
            Set(value As String)
                _format = value
                Changed()
            End Set
        End Property

        ''' <summary>An UltraCombo or UltraDropDown whose rows the cells pick from.</summary>
        Public Property ValueList As Object
            Get
                Return _valueList
            End Get
            Set(value As Object)
                _valueList = value
                Changed()
            End Set
        End Property

        Public Property SortIndicator As SortIndicator
            Get
                Return _sort
            End Get
            Set(value As SortIndicator)
                _sort = value
                If Band IsNot Nothing AndAlso Band.Layout IsNot Nothing AndAlso Band.Layout.Owner IsNot Nothing Then Band.Layout.Owner.SortBy(Me)
            End Set
        End Property

        Public Property MaskInput As String
        Public Property MaskDisplayMode As Infragistics.Win.UltraWinMaskedEdit.MaskMode
        Public Property MaskClipMode As Infragistics.Win.UltraWinMaskedEdit.MaskMode
        Public Property CellAppearance As New Infragistics.Win.Appearance
        Public Property CellButtonAppearance As Infragistics.Win.Appearance
        Public Property MaxLength As Integer
        Public Property ButtonDisplayStyle As ButtonDisplayStyle
        Public Property NullText As String
        Public Property TabIndex As Integer

        Friend Sub Changed()
            If Band IsNot Nothing AndAlso Band.Layout IsNot Nothing AndAlso Band.Index = 0 Then Band.Layout.ColumnChanged(Me)
        End Sub

        Public Overrides Function ToString() As String
            Return Key
        End Function
    End Class

    Public Class CheckedListSettings
        Public Property CheckStateMember As String
    End Class

End Namespace
