' Stand-in for the Infragistics UltraWinGrid library (controls): UltraGrid and UltraCombo built on a Windows Forms DataGridView over the bound data source.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>What a grid and a combo share: the binding, the layout, the rows and the DataGridView that shows them.</summary>
    Public MustInherit Class UltraGridBase
        Inherits Control
        Implements ISupportInitialize

        Friend ReadOnly Grid As New EditGrid

        ''' <summary>Mono's DataGridView adds a row to a bound view badly when its new row is entered (the new item gets two
        ''' rows, and ending a cell's edit jumps to yet another new row): here the first key typed into the new row adds
        ''' the data row, and the edit goes on in it.</summary>
        Friend Class EditGrid
            Inherits DataGridView

            Private Function View() As DataView
                Return If(DataSource Is Nothing, Nothing, TryCast(CType(BindingContext(DataSource, DataMember), CurrencyManager).List, DataView))
            End Function

            Protected Overrides Sub OnUserAddedRow(e As DataGridViewRowEventArgs)
                If View() Is Nothing Then MyBase.OnUserAddedRow(e)
            End Sub

            Protected Overrides Sub OnCellBeginEdit(e As DataGridViewCellCancelEventArgs)
                Dim v = View()
                If v Is Nothing OrElse e.RowIndex <> NewRowIndex Then
                    MyBase.OnCellBeginEdit(e)
                    Return
                End If
                e.Cancel = True
                Dim row = v.Table.NewRow()
                v.Table.Rows.Add(row)
                Dim i = v.Cast(Of DataRowView)().ToList().FindIndex(Function(x) x.Row Is row)
                If i < 0 Then Return
                CurrentCell = Rows(i).Cells(e.ColumnIndex)
                BeginEdit(True)
            End Sub
        End Class
        Private ReadOnly _layout As New UltraGridLayout
        Private ReadOnly _rows As RowsCollection
        Private ReadOnly _rowCache As New Dictionary(Of Object, UltraGridRow)
        Private _ds As Object
        Private _dm As String = ""
        Private _manager As CurrencyManager
        Private _keys As New List(Of String)
        Private _firing As Boolean
        Private _initializing As Boolean
        Friend Binding As Boolean

        Public Event InitializeLayout(sender As Object, e As InitializeLayoutEventArgs)
        Public Event InitializeRow(sender As Object, e As InitializeRowEventArgs)

        Protected Sub New()
            SetStyle(ControlStyles.Selectable, False)
            _layout.Owner = Me
            _rows = New RowsCollection(Me)
            Grid.AllowUserToAddRows = False
            Grid.AllowUserToDeleteRows = False
            Grid.AutoGenerateColumns = False
            Grid.BackgroundColor = SystemColors.Window
            AddHandler Grid.CellFormatting, AddressOf GridCellFormatting
            AddHandler Grid.DataBindingComplete, AddressOf GridBindingComplete
            AddHandler Grid.DataError, Sub(s, e) e.ThrowException = False
        End Sub

        Public ReadOnly Property DisplayLayout As UltraGridLayout
            Get
                Return _layout
            End Get
        End Property

        Public ReadOnly Property Rows As RowsCollection
            Get
                Return _rows
            End Get
        End Property

        Public Property DataSource As Object
            Get
                Return _ds
            End Get
            Set(value As Object)
                _ds = value
                Bind()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _dm
            End Get
            Set(value As String)
                _dm = If(value, "")
                If _ds IsNot Nothing Then Bind()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        ''' <summary>A designer sets the source before its data set holds its tables: the binding waits for the end of both initialisations.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            If _ds IsNot Nothing Then Bind()
        End Sub

        Private Function SourceReady() As Boolean
            Dim notify As ISupportInitializeNotification = TryCast(_ds, ISupportInitializeNotification)
            If notify IsNot Nothing AndAlso Not notify.IsInitialized Then
                RemoveHandler notify.Initialized, AddressOf SourceInitialized
                AddHandler notify.Initialized, AddressOf SourceInitialized
                Return False
            End If
            Dim ds As DataSet = TryCast(_ds, DataSet)
            If ds IsNot Nothing AndAlso _dm <> "" AndAlso Not ds.Tables.Contains(_dm.Split("."c)(0)) Then
                RemoveHandler ds.Tables.CollectionChanged, AddressOf TablesChanged
                AddHandler ds.Tables.CollectionChanged, AddressOf TablesChanged
                Return False
            End If
            Return True
        End Function

        Private Sub TablesChanged(sender As Object, e As CollectionChangeEventArgs)
            Dim ds As DataSet = TryCast(_ds, DataSet)
            If ds Is Nothing OrElse ds.Tables IsNot sender OrElse Not ds.Tables.Contains(_dm.Split("."c)(0)) Then Return
            RemoveHandler ds.Tables.CollectionChanged, AddressOf TablesChanged
            If Not _initializing Then Bind()
        End Sub

        Private Sub SourceInitialized(sender As Object, e As EventArgs)
            RemoveHandler CType(sender, ISupportInitializeNotification).Initialized, AddressOf SourceInitialized
            If sender Is _ds AndAlso Not _initializing Then Bind()
        End Sub

        Friend ReadOnly Property List As IList
            Get
                Return If(_manager Is Nothing, Nothing, _manager.List)
            End Get
        End Property

        Friend ReadOnly Property Manager As CurrencyManager
            Get
                Return _manager
            End Get
        End Property

        Private Sub Bind()
            If _initializing OrElse Not SourceReady() Then Return
            If _manager IsNot Nothing Then RemoveHandler _manager.ListChanged, AddressOf ManagerListChanged
            _manager = Nothing
            _rowCache.Clear()
            Binding = True
            Try
                Grid.DataSource = Nothing
                Grid.Columns.Clear()
                Dim member = _dm
                If _ds IsNot Nothing Then
                    If member = "" AndAlso TypeOf _ds Is DataSet AndAlso CType(_ds, DataSet).Tables.Count > 0 Then member = CType(_ds, DataSet).Tables(0).TableName
                    If Grid.BindingContext Is Nothing Then Grid.BindingContext = New BindingContext
                    _manager = CType(Grid.BindingContext(_ds, member), CurrencyManager)
                End If
                SyncColumns()
                If _ds IsNot Nothing Then
                    Grid.DataMember = member
                    Grid.DataSource = _ds
                    ' Mono's DataGridView clears its member when the source is set after its handle exists.
                    Grid.DataMember = member
                    AddHandler _manager.ListChanged, AddressOf ManagerListChanged
                End If
                ApplyAll()
            Finally
                Binding = False
            End Try
            RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs(_layout))
            OnBound()
            FireInitializeRows()
        End Sub

        Friend Overridable Sub OnBound()
        End Sub

        ''' <summary>The bound list was reset (index -1) or got a row at index.</summary>
        Friend Overridable Sub OnListChanged(index As Integer)
        End Sub

        Private Function ItemKeys() As List(Of String)
            Dim keys As New List(Of String)
            If _manager Is Nothing Then Return keys
            For Each p As PropertyDescriptor In _manager.GetItemProperties()
                If GetType(IList).IsAssignableFrom(p.PropertyType) AndAlso Not p.PropertyType.IsArray Then Continue For
                keys.Add(p.Name)
            Next
            Return keys
        End Function

        ''' <summary>Band 0 takes the data's columns (designer-declared ones keep their settings); each data column gets its DataGridView column.</summary>
        Private Sub SyncColumns()
            Dim band = _layout.Bands(0)
            _keys = ItemKeys()
            band.Columns.Reorder(_keys)
            Dim props = If(_manager Is Nothing, Nothing, _manager.GetItemProperties())
            For Each col As UltraGridColumn In band.Columns
                col.Prop = If(props Is Nothing OrElse Not _keys.Contains(col.Key), Nothing, props.Find(col.Key, True))
                col.GridColumn = Nothing
                If col.Prop Is Nothing Then Continue For
                Dim gc = CType(Activator.CreateInstance(KindOf(col)), DataGridViewColumn)
                gc.Name = col.Key
                gc.DataPropertyName = col.Prop.Name
                gc.HeaderText = col.Key
                gc.SortMode = DataGridViewColumnSortMode.Automatic
                gc.ReadOnly = col.Prop.IsReadOnly
                Grid.Columns.Add(gc)
                col.GridColumn = gc
            Next
        End Sub

        Private Sub ApplyAll()
            Dim band = _layout.Bands(0)
            For Each col As UltraGridColumn In band.Columns
                ApplyColumn(col)
            Next
            ApplyPositions()
            ApplyLayout()
            For Each col As UltraGridColumn In band.Columns
                If col.SortIndicator = SortIndicator.Ascending OrElse col.SortIndicator = SortIndicator.Descending Then SortBy(col)
            Next
        End Sub

        Private Shared Function KindOf(col As UltraGridColumn) As Type
            If col.ValueList IsNot Nothing Then Return GetType(DataGridViewComboBoxColumn)
            If col.Style = ColumnStyle.Button Then Return GetType(DataGridViewButtonColumn)
            Dim t = If(col.Prop Is Nothing, GetType(String), col.Prop.PropertyType)
            If col.Style = ColumnStyle.CheckBox OrElse t Is GetType(Boolean) Then Return GetType(DataGridViewCheckBoxColumn)
            If t Is GetType(Byte()) OrElse GetType(Image).IsAssignableFrom(t) Then Return GetType(DataGridViewImageColumn)
            Return GetType(DataGridViewTextBoxColumn)
        End Function

        Private Sub ManagerListChanged(sender As Object, e As ListChangedEventArgs)
            Select Case e.ListChangedType
                Case ListChangedType.Reset, ListChangedType.PropertyDescriptorAdded, ListChangedType.PropertyDescriptorDeleted, ListChangedType.PropertyDescriptorChanged
                    For Each k In _rowCache.Keys.ToList()
                        If TypeOf k Is DataRow AndAlso CType(k, DataRow).RowState = DataRowState.Detached Then _rowCache.Remove(k)
                    Next
                    If Not ItemKeys().SequenceEqual(_keys) Then
                        Bind()
                    ElseIf e.ListChangedType = ListChangedType.Reset Then
                        FireInitializeRows()
                    End If
                    OnListChanged(-1)
                Case ListChangedType.ItemAdded
                    FireInitializeRow(e.NewIndex, False)
                    OnListChanged(e.NewIndex)
                Case ListChangedType.ItemChanged
                    FireInitializeRow(e.NewIndex, True)
            End Select
        End Sub

        Private Sub FireInitializeRows()
            If InitializeRowEvent Is Nothing Then Return
            For i = 0 To _rows.Count - 1
                FireInitializeRow(i, False)
            Next
        End Sub

        Private Sub FireInitializeRow(index As Integer, reInit As Boolean)
            If _firing OrElse InitializeRowEvent Is Nothing OrElse index < 0 OrElse index >= _rows.Count Then Return
            _firing = True
            Try
                RaiseEvent InitializeRow(Me, New InitializeRowEventArgs(RowAt(index), reInit))
            Finally
                _firing = False
            End Try
        End Sub

        Private Shared Function KeyOf(item As Object) As Object
            Dim drv = TryCast(item, DataRowView)
            Return If(drv Is Nothing, item, drv.Row)
        End Function

        Friend Function RowAt(index As Integer) As UltraGridRow
            Dim item = List(index)
            Dim r As UltraGridRow = Nothing
            If Not _rowCache.TryGetValue(KeyOf(item), r) Then
                r = New UltraGridRow(Me, item, index)
                _rowCache(KeyOf(item)) = r
            End If
            r.Item = item
            r.ListIndex = index
            Return r
        End Function

        Friend Sub RefreshIndex(r As UltraGridRow)
            Dim l = List
            If l Is Nothing Then
                r.ListIndex = -1
            ElseIf r.ListIndex < 0 OrElse r.ListIndex >= l.Count OrElse Not Equals(KeyOf(l(r.ListIndex)), KeyOf(r.Item)) Then
                r.ListIndex = l.IndexOf(r.Item)
            End If
        End Sub

        Friend Function GridRow(r As UltraGridRow) As DataGridViewRow
            Dim i = r.Index
            Return If(i >= 0 AndAlso i < Grid.Rows.Count, Grid.Rows(i), Nothing)
        End Function

        Friend Function GridCell(c As UltraGridCell) As DataGridViewCell
            Dim gr = GridRow(c.Row)
            If gr Is Nothing OrElse c.Column.GridColumn Is Nothing Then Return Nothing
            Return gr.Cells(c.Column.GridColumn.Index)
        End Function

        Friend Function ColumnOf(gc As DataGridViewColumn) As UltraGridColumn
            For Each c As UltraGridColumn In _layout.Bands(0).Columns
                If c.GridColumn Is gc Then Return c
            Next
            Return Nothing
        End Function

        Friend Function CellOf(gc As DataGridViewCell) As UltraGridCell
            If gc Is Nothing OrElse gc.RowIndex < 0 OrElse gc.RowIndex >= _rows.Count Then Return Nothing
            Dim col = ColumnOf(gc.OwningColumn)
            Return If(col Is Nothing, Nothing, RowAt(gc.RowIndex).Cells(col))
        End Function

        Friend Sub ActivateRow(r As UltraGridRow, col As UltraGridColumn)
            If r Is Nothing Then
                Grid.CurrentCell = Nothing
                Return
            End If
            Dim gr = GridRow(r)
            If gr Is Nothing Then
                If _manager IsNot Nothing AndAlso r.Index >= 0 Then _manager.Position = r.Index
                Return
            End If
            Dim gc = If(col Is Nothing, Nothing, col.GridColumn)
            If gc Is Nothing OrElse Not gc.Visible Then gc = Grid.Columns.Cast(Of DataGridViewColumn)().Where(Function(x) x.Visible).OrderBy(Function(x) x.DisplayIndex).FirstOrDefault()
            If gc IsNot Nothing AndAlso gr.Visible Then Grid.CurrentCell = gr.Cells(gc.Index)
        End Sub

        Friend Sub ShowRow(r As UltraGridRow)
            Dim gr = GridRow(r)
            If gr Is Nothing Then Return
            If r.Hidden AndAlso Grid.CurrentCell IsNot Nothing AndAlso Grid.CurrentCell.RowIndex = gr.Index Then Grid.CurrentCell = Nothing
            Try
                gr.Visible = Not r.Hidden
            Catch ex As InvalidOperationException
            End Try
        End Sub

        ''' <summary>The DataGridView rebuilds its rows on rebinding; rows the code hid stay hidden.</summary>
        Private Sub GridBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs)
            For Each r In _rowCache.Values.Where(Function(x) x.Hidden).ToList()
                ShowRow(r)
            Next
        End Sub

        ''' <summary>The text in the cell's editor while the user edits it, else Nothing.</summary>
        Friend Function EditText(c As UltraGridCell) As String
            Dim cur = Grid.CurrentCell
            If cur Is Nothing OrElse Not Grid.IsCurrentCellInEditMode OrElse c.Column.GridColumn IsNot cur.OwningColumn OrElse cur.RowIndex <> c.Row.Index Then Return Nothing
            Return Convert.ToString(cur.EditedFormattedValue)
        End Function

        Friend Sub CancelCellEdit(c As UltraGridCell)
            If EditText(c) IsNot Nothing Then
                Grid.CancelEdit()
                Grid.RefreshEdit()
            End If
        End Sub

        Friend Overridable Function DeleteRows(rows As UltraGridRow(), displayPrompt As Boolean) As Boolean
            Grid.EndEdit()
            For Each r In rows
                Dim drv = TryCast(r.Item, DataRowView)
                If drv IsNot Nothing Then
                    drv.Delete()
                ElseIf List IsNot Nothing Then
                    List.Remove(r.Item)
                End If
            Next
            Return True
        End Function

        Friend Sub SortBy(col As UltraGridColumn)
            Dim bl = TryCast(List, IBindingList)
            If bl Is Nothing OrElse col.Prop Is Nothing OrElse Not bl.SupportsSorting Then Return
            If col.SortIndicator = SortIndicator.Ascending Then bl.ApplySort(col.Prop, ListSortDirection.Ascending)
            If col.SortIndicator = SortIndicator.Descending Then bl.ApplySort(col.Prop, ListSortDirection.Descending)
        End Sub

        ''' <summary>The column the combo shows in its edit area (first column unless DisplayMember is set).</summary>
        Friend Overridable ReadOnly Property DisplayKey As String
            Get
                Dim cols = _layout.Bands(0).Columns
                Return If(cols.Count = 0, "", cols(0).Key)
            End Get
        End Property

        Friend Overridable ReadOnly Property ValueKey As String
            Get
                Return DisplayKey
            End Get
        End Property

        Private Shared Function Pick(a As Infragistics.Win.DefaultableBoolean, b As Infragistics.Win.DefaultableBoolean) As Infragistics.Win.DefaultableBoolean
            Return If(a <> Infragistics.Win.DefaultableBoolean.Default, a, b)
        End Function

        Friend ReadOnly Property AllowDelete As Boolean
            Get
                Return Pick(_layout.Bands(0).Override.AllowDelete, _layout.Override.AllowDelete) <> Infragistics.Win.DefaultableBoolean.False
            End Get
        End Property

        Friend Overridable Sub ApplyLayout()
            Dim ov = _layout.Override, bov = _layout.Bands(0).Override
            Dim click = If(bov.CellClickAction <> CellClickAction.Default, bov.CellClickAction, ov.CellClickAction)
            Grid.ReadOnly = Pick(bov.AllowUpdate, ov.AllowUpdate) = Infragistics.Win.DefaultableBoolean.False OrElse click = CellClickAction.RowSelect
            Grid.SelectionMode = If(click = CellClickAction.RowSelect, DataGridViewSelectionMode.FullRowSelect, DataGridViewSelectionMode.RowHeaderSelect)
            Grid.RowHeadersVisible = Pick(bov.RowSelectors, ov.RowSelectors) <> Infragistics.Win.DefaultableBoolean.False
            Dim add = If(bov.AllowAddNew <> AllowAddNew.Default, bov.AllowAddNew, ov.AllowAddNew)
            Grid.AllowUserToAddRows = add = AllowAddNew.Yes AndAlso TypeOf List Is IBindingList AndAlso CType(List, IBindingList).AllowNew
        End Sub

        ''' <summary>Puts a band-0 column's settings on its DataGridView column.</summary>
        Friend Sub ApplyColumn(col As UltraGridColumn)
            If col.GridColumn Is Nothing Then Return
            Dim gc = EnsureKind(col)
            Try
                gc.Visible = Not col.Hidden
            Catch ex As InvalidOperationException
            End Try
            If col.WidthSet Then gc.Width = Math.Max(col.SetWidth, 5)
            If col.Header.CaptionSet Then gc.HeaderText = col.Header.Caption
            Dim ro = col.CellActivation <> Activation.AllowEdit OrElse col.CellClickAction = CellClickAction.RowSelect OrElse col.Prop.IsReadOnly
            If gc.ReadOnly <> ro AndAlso Not Grid.ReadOnly Then
                Try
                    gc.ReadOnly = ro
                Catch ex As InvalidOperationException
                End Try
            End If
            gc.DefaultCellStyle.Format = col.Format
            If col.Header.VisiblePosition >= 0 AndAlso Not Binding Then ApplyPositions()
        End Sub

        Private Sub ApplyPositions()
            Dim cols = _layout.Bands(0).Columns.Cast(Of UltraGridColumn)().Where(Function(c) c.GridColumn IsNot Nothing)
            Dim i = 0
            For Each c In cols.OrderBy(Function(x) If(x.Header.VisiblePosition >= 0, x.Header.VisiblePosition, x.Index))
                Try
                    c.GridColumn.DisplayIndex = i
                Catch ex As InvalidOperationException
                End Try
                i += 1
            Next
        End Sub

        ''' <summary>Button, check box and value-list columns get the DataGridView column kind that shows them.</summary>
        Private Function EnsureKind(col As UltraGridColumn) As DataGridViewColumn
            Dim want = KindOf(col)
            Dim gc = col.GridColumn
            If gc.GetType() IsNot want Then
                Dim nc = CType(Activator.CreateInstance(want), DataGridViewColumn)
                nc.Name = gc.Name
                nc.DataPropertyName = gc.DataPropertyName
                nc.HeaderText = gc.HeaderText
                nc.Width = gc.Width
                nc.SortMode = DataGridViewColumnSortMode.Automatic
                Dim i = gc.Index
                If Grid.CurrentCell IsNot Nothing AndAlso Grid.CurrentCell.ColumnIndex = i Then Grid.CurrentCell = Nothing
                Grid.Columns.RemoveAt(i)
                Grid.Columns.Insert(i, nc)
                col.GridColumn = nc
                gc = nc
            End If
            Dim cc = TryCast(gc, DataGridViewComboBoxColumn)
            Dim src = TryCast(col.ValueList, UltraGridBase)
            If cc IsNot Nothing AndAlso src IsNot Nothing AndAlso src.List IsNot Nothing Then
                cc.DataSource = src.List
                cc.ValueMember = src.ValueKey
                cc.DisplayMember = src.DisplayKey
            End If
            Return gc
        End Function

        ''' <summary>Colours set on a column, row or cell appearance paint the cell.</summary>
        Private Sub GridCellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            Dim l = List
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse l Is Nothing OrElse e.RowIndex >= l.Count Then Return
            Dim col = ColumnOf(Grid.Columns(e.ColumnIndex))
            Dim r As UltraGridRow = Nothing
            _rowCache.TryGetValue(KeyOf(l(e.RowIndex)), r)
            Dim aps As New List(Of Infragistics.Win.Appearance)
            If col IsNot Nothing Then aps.Add(col.CellAppearance)
            If r IsNot Nothing Then
                aps.Add(r.Appearance)
                aps.Add(r.CellAppearance)
                If col IsNot Nothing AndAlso r.HasCells Then aps.Add(r.Cells(col).Appearance)
            End If
            For Each ap In aps
                If ap Is Nothing Then Continue For
                If Not ap.BackColor.IsEmpty Then e.CellStyle.BackColor = ap.BackColor
                If Not ap.ForeColor.IsEmpty Then e.CellStyle.ForeColor = ap.ForeColor
            Next
        End Sub

        ''' <summary>Focus goes to the inner control; the outer one only raises Leave/LostFocus for it.</summary>
        Public Shadows Function Focus() As Boolean
            Return FocusTarget.ContainsFocus OrElse FocusTarget.Focus()
        End Function

        Public Shadows Sub [Select]()
            FocusTarget.Select()
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            FocusTarget.Focus()
        End Sub

        Friend Overridable ReadOnly Property FocusTarget As Control
            Get
                Return Grid
            End Get
        End Property
    End Class

    ''' <summary>A grid that shows and edits its data source in a DataGridView.</summary>
    Public Class UltraGrid
        Inherits UltraGridBase

        Public Event AfterCellActivate(sender As Object, e As EventArgs)
        Public Event AfterRowActivate(sender As Object, e As EventArgs)
        Public Event AfterCellUpdate As EventHandler(Of CellEventArgs)
        Public Event AfterCellListCloseUp(sender As Object, e As CellEventArgs)
        Public Event AfterRowLayoutItemResized(sender As Object, e As AfterRowLayoutItemResizedEventArgs)
        Public Event BeforeCellListDropDown(sender As Object, e As CancelableCellEventArgs)
        Public Event BeforeRowsDeleted(sender As Object, e As BeforeRowsDeletedEventArgs)
        Public Event CellChange As EventHandler(Of CellEventArgs)
        Public Event ClickCell(sender As Object, e As ClickCellEventArgs)
        Public Event ClickCellButton As EventHandler(Of CellEventArgs)
        Public Event DoubleClickRow(sender As Object, e As DoubleClickRowEventArgs)

        Private ReadOnly _selected As Selected
        Private _lastRow As Object
        Private _editor As Control
        Private _editStart As String
        Private _editChanged As Boolean

        Public Sub New()
            _selected = New Selected(Me)
            Grid.Dock = DockStyle.Fill
            Controls.Add(Grid)
            AddHandler Grid.CurrentCellChanged, AddressOf GridCurrentCellChanged
            AddHandler Grid.CellValueChanged, Sub(s, e) If Not Binding AndAlso e.RowIndex >= 0 Then RaiseCell(AfterCellUpdateEvent, e.RowIndex, e.ColumnIndex)
            AddHandler Grid.CellClick, Sub(s, e) If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then RaiseClickCell(e.RowIndex, e.ColumnIndex)
            AddHandler Grid.CellContentClick, Sub(s, e) If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso TypeOf Grid.Columns(e.ColumnIndex) Is DataGridViewButtonColumn Then RaiseCell(ClickCellButtonEvent, e.RowIndex, e.ColumnIndex)
            AddHandler Grid.CellDoubleClick, Sub(s, e) If e.RowIndex >= 0 AndAlso e.RowIndex < Rows.Count Then RaiseEvent DoubleClickRow(Me, New DoubleClickRowEventArgs(Rows(e.RowIndex)))
            AddHandler Grid.CellBeginEdit, Sub(s, e)
                                               _editStart = Convert.ToString(Grid.CurrentCell.FormattedValue)
                                               _editChanged = False
                                           End Sub
            AddHandler Grid.EditingControlShowing, AddressOf GridEditingControlShowing
            AddHandler Grid.CurrentCellDirtyStateChanged, AddressOf GridDirtyStateChanged
            AddHandler Grid.ColumnWidthChanged, Sub(s, e) If Not Binding AndAlso ColumnOf(e.Column) IsNot Nothing Then RaiseEvent AfterRowLayoutItemResized(Me, New AfterRowLayoutItemResizedEventArgs(ColumnOf(e.Column)))
            AddHandler Grid.KeyDown, AddressOf GridKeyDown
            AddHandler Grid.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler Grid.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler Grid.MouseClick, Sub(s, e) OnMouseClick(e)
            AddHandler Grid.MouseDown, Sub(s, e) OnMouseDown(e)
            AddHandler Grid.MouseUp, Sub(s, e) OnMouseUp(e)
        End Sub

        Public Property UpdateMode As UpdateMode = UpdateMode.OnRowChangeOrLostFocus

        Public ReadOnly Property Selected As Selected
            Get
                Return _selected
            End Get
        End Property

        Public Property ActiveRow As UltraGridRow
            Get
                Dim c = Grid.CurrentCell
                Dim i = If(c IsNot Nothing, c.RowIndex, If(Manager Is Nothing, -1, Manager.Position))
                If i < 0 OrElse i >= Rows.Count Then Return Nothing
                Return Rows(i)
            End Get
            Set(value As UltraGridRow)
                ActivateRow(value, Nothing)
            End Set
        End Property

        Public Property ActiveCell As UltraGridCell
            Get
                Return CellOf(Grid.CurrentCell)
            End Get
            Set(value As UltraGridCell)
                If value Is Nothing Then Grid.CurrentCell = Nothing Else value.Activate()
            End Set
        End Property

        ''' <summary>Writes the edit in progress into the data source.</summary>
        Public Sub UpdateData()
            Grid.EndEdit()
            If Manager IsNot Nothing AndAlso Manager.Position >= 0 Then Manager.EndCurrentEdit()
        End Sub

        Protected Overrides Sub OnContextMenuStripChanged(e As EventArgs)
            MyBase.OnContextMenuStripChanged(e)
            Grid.ContextMenuStrip = ContextMenuStrip
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e)
            If UpdateMode <> UpdateMode.OnUpdate AndAlso UpdateMode <> UpdateMode.OnRowChange Then UpdateData()
            OnLostFocus(e)
        End Sub

        Friend Overrides Function DeleteRows(rows As UltraGridRow(), displayPrompt As Boolean) As Boolean
            Dim e As New BeforeRowsDeletedEventArgs(rows, displayPrompt)
            RaiseEvent BeforeRowsDeleted(Me, e)
            If e.Cancel Then Return False
            If e.DisplayPromptMsg AndAlso MessageBox.Show("Delete " & rows.Length & " selected row(s)?", "Delete Rows", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return False
            Return MyBase.DeleteRows(rows, displayPrompt)
        End Function

        Private Sub GridKeyDown(sender As Object, e As KeyEventArgs)
            OnKeyDown(e)
            If e.Handled OrElse e.KeyCode <> Keys.Delete OrElse Grid.IsCurrentCellInEditMode OrElse Not AllowDelete Then Return
            Dim sel = Selected.Rows.Cast(Of UltraGridRow)().ToArray()
            If sel.Length > 0 Then
                DeleteRows(sel, True)
                e.Handled = True
            End If
        End Sub

        Private Sub GridCurrentCellChanged(sender As Object, e As EventArgs)
            If Binding Then
                _lastRow = Nothing
                Return
            End If
            Dim row = ActiveRow
            If row Is Nothing Then Return
            RaiseEvent AfterCellActivate(Me, EventArgs.Empty)
            If row.Item IsNot _lastRow Then
                _lastRow = row.Item
                RaiseEvent AfterRowActivate(Me, EventArgs.Empty)
            End If
        End Sub

        Private Sub RaiseCell(handler As EventHandler(Of CellEventArgs), rowIndex As Integer, colIndex As Integer)
            If handler Is Nothing OrElse rowIndex >= Rows.Count Then Return
            Dim cell = CellOf(Grid.Rows(rowIndex).Cells(colIndex))
            If cell IsNot Nothing Then handler(Me, New CellEventArgs(cell))
        End Sub

        Private Sub RaiseClickCell(rowIndex As Integer, colIndex As Integer)
            If rowIndex >= Rows.Count Then Return
            Dim cell = CellOf(Grid.Rows(rowIndex).Cells(colIndex))
            If cell IsNot Nothing Then RaiseEvent ClickCell(Me, New ClickCellEventArgs(cell))
        End Sub

        Private Sub GridEditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs)
            If _editor IsNot Nothing Then
                RemoveHandler _editor.TextChanged, AddressOf EditorTextChanged
                RemoveHandler _editor.KeyDown, AddressOf EditorKeyDown
                RemoveHandler _editor.KeyUp, AddressOf EditorKeyUp
                Dim oldCb = TryCast(_editor, ComboBox)
                If oldCb IsNot Nothing Then
                    RemoveHandler oldCb.DropDown, AddressOf EditorDropDown
                    RemoveHandler oldCb.DropDownClosed, AddressOf EditorDropDownClosed
                End If
            End If
            _editor = e.Control
            AddHandler _editor.TextChanged, AddressOf EditorTextChanged
            AddHandler _editor.KeyDown, AddressOf EditorKeyDown
            AddHandler _editor.KeyUp, AddressOf EditorKeyUp
            Dim cb = TryCast(_editor, ComboBox)
            If cb IsNot Nothing Then
                AddHandler cb.DropDown, AddressOf EditorDropDown
                AddHandler cb.DropDownClosed, AddressOf EditorDropDownClosed
            End If
        End Sub

        Private Sub EditorKeyDown(sender As Object, e As KeyEventArgs)
            OnKeyDown(e)
            If e.KeyCode = Keys.Enter AndAlso Not e.Handled Then Grid.EndEdit()
        End Sub

        Private Sub EditorKeyUp(sender As Object, e As KeyEventArgs)
            OnKeyUp(e)
        End Sub

        Private Sub EditorTextChanged(sender As Object, e As EventArgs)
            If Not Grid.IsCurrentCellInEditMode OrElse sender IsNot Grid.EditingControl Then Return
            If Not _editChanged AndAlso _editor.Text = _editStart Then Return
            _editChanged = True
            Dim c = Grid.CurrentCell
            RaiseCell(CellChangeEvent, c.RowIndex, c.ColumnIndex)
        End Sub

        Private Sub GridDirtyStateChanged(sender As Object, e As EventArgs)
            Dim c = Grid.CurrentCell
            If c Is Nothing OrElse Not TypeOf c Is DataGridViewCheckBoxCell OrElse Not Grid.IsCurrentCellDirty Then Return
            Grid.CommitEdit(DataGridViewDataErrorContexts.Commit)
            RaiseCell(CellChangeEvent, c.RowIndex, c.ColumnIndex)
        End Sub

        Private Sub EditorDropDown(sender As Object, e As EventArgs)
            Dim cell = CellOf(Grid.CurrentCell)
            If cell Is Nothing Then Return
            Dim ce As New CancelableCellEventArgs(cell)
            RaiseEvent BeforeCellListDropDown(Me, ce)
            If ce.Cancel Then CType(sender, ComboBox).DroppedDown = False
        End Sub

        Private Sub EditorDropDownClosed(sender As Object, e As EventArgs)
            Dim cell = CellOf(Grid.CurrentCell)
            If cell IsNot Nothing Then RaiseEvent AfterCellListCloseUp(Me, New CellEventArgs(cell))
        End Sub
    End Class

    ''' <summary>A text box with a drop-down grid that lists the bound rows and picks one.</summary>
    Public Class UltraCombo
        Inherits UltraGridBase

        Public Event RowSelected(sender As Object, e As RowSelectedEventArgs)
        Public Event ValueChanged(sender As Object, e As EventArgs)

        Private ReadOnly _box As New TextBox
        Private ReadOnly _button As New Button
        Private ReadOnly _drop As New ToolStripDropDown
        Private ReadOnly _host As ToolStripControlHost
        Private _selected As UltraGridRow
        Private _repick As Boolean
        Private _lastValue As Object
        Private _style As UltraComboStyle
        Private _setting As Boolean
        Private _typed As Boolean

        Public Sub New()
            Grid.BindingContext = New BindingContext
            Grid.ReadOnly = True
            Grid.MultiSelect = False
            Grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Grid.RowHeadersVisible = False
            Grid.AllowUserToResizeRows = False
            _host = New ToolStripControlHost(Grid) With {.AutoSize = False, .Margin = Padding.Empty, .Padding = Padding.Empty}
            _drop.Padding = Padding.Empty
            _drop.AutoSize = False
            _drop.Items.Add(_host)
            _box.Dock = DockStyle.Fill
            _button.Dock = DockStyle.Right
            _button.Width = 18
            _button.Text = "v"
            _button.TabStop = False
            Controls.Add(_box)
            Controls.Add(_button)
            Height = _box.PreferredHeight
            AddHandler _box.TextChanged, AddressOf BoxTextChanged
            AddHandler _box.KeyDown, AddressOf BoxKeyDown
            AddHandler _box.KeyPress, AddressOf BoxKeyPress
            AddHandler _box.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler _button.Click, Sub(s, e) ShowDrop()
            AddHandler Grid.CellClick, Sub(s, e) If e.RowIndex >= 0 Then Pick(e.RowIndex)
            AddHandler Grid.PreviewKeyDown, Sub(s, e) If e.KeyCode = Keys.Enter AndAlso Grid.CurrentCell IsNot Nothing AndAlso _drop.Visible Then Pick(Grid.CurrentCell.RowIndex)
            AddHandler Grid.KeyDown, AddressOf DropKeyDown
        End Sub

        Public Property ValueMember As String
        Public Property DisplayMember As String
        Public Property Appearance As Infragistics.Win.Appearance
        Public Property AlwaysInEditMode As Boolean
        Public ReadOnly Property CheckedListSettings As New CheckedListSettings
        Public Property DisplayStyle As Infragistics.Win.EmbeddableElementDisplayStyle
        Public Property DropDownSearchMethod As DropDownSearchMethod
        Public Property EditAreaDisplayStyle As EditAreaDisplayStyle
        Public Property PreferredDropDownSize As Size

        Public Property DropDownStyle As UltraComboStyle
            Get
                Return _style
            End Get
            Set(value As UltraComboStyle)
                _style = value
                _box.ReadOnly = value = UltraComboStyle.DropDownList
                _box.BackColor = SystemColors.Window
            End Set
        End Property

        Public Property CharacterCasing As CharacterCasing
            Get
                Return _box.CharacterCasing
            End Get
            Set(value As CharacterCasing)
                _box.CharacterCasing = value
            End Set
        End Property

        Public Property MaxLength As Integer
            Get
                Return _box.MaxLength
            End Get
            Set(value As Integer)
                _box.MaxLength = value
            End Set
        End Property

        Public Overrides Property BackColor As Color
            Get
                Return _box.BackColor
            End Get
            Set(value As Color)
                _box.BackColor = value
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return _box.Text
            End Get
            Set(value As String)
                _box.Text = value
            End Set
        End Property

        Friend Overrides ReadOnly Property DisplayKey As String
            Get
                Return If(String.IsNullOrEmpty(DisplayMember), MyBase.DisplayKey, DisplayMember)
            End Get
        End Property

        Friend Overrides ReadOnly Property ValueKey As String
            Get
                Return If(String.IsNullOrEmpty(ValueMember), DisplayKey, ValueMember)
            End Get
        End Property

        Friend Overrides ReadOnly Property FocusTarget As Control
            Get
                Return _box
            End Get
        End Property

        Friend Overrides Sub ApplyLayout()
            Grid.RowHeadersVisible = False
        End Sub

        ''' <summary>The picked row's ValueMember value; with no row picked, the typed text (DropDown style).</summary>
        Public Property Value As Object
            Get
                If _selected IsNot Nothing Then Return _selected.Cells(ValueKey).Value
                If _box.Text = "" OrElse _style = UltraComboStyle.DropDownList Then Return Nothing
                Return _box.Text
            End Get
            Set(value As Object)
                Dim found As UltraGridRow = Nothing
                If value IsNot Nothing AndAlso Not TypeOf value Is DBNull AndAlso ValueKey <> "" Then
                    For i = 0 To Rows.Count - 1
                        Dim v = Rows(i).Cells(ValueKey).Value
                        If Equals(v, value) OrElse (v IsNot Nothing AndAlso v.ToString() = value.ToString()) Then
                            found = Rows(i)
                            Exit For
                        End If
                    Next
                End If
                If found IsNot Nothing Then
                    SelectRow(found)
                Else
                    Dim changed = _selected IsNot Nothing
                    _selected = Nothing
                    SetText(If(value Is Nothing OrElse TypeOf value Is DBNull, "", value.ToString()))
                    NotifyChange(changed)
                End If
            End Set
        End Property

        Public Property ActiveRow As UltraGridRow
            Get
                Return _selected
            End Get
            Set(value As UltraGridRow)
                SelectRow(value)
            End Set
        End Property

        Public Property SelectedRow As UltraGridRow
            Get
                Return _selected
            End Get
            Set(value As UltraGridRow)
                SelectRow(value)
            End Set
        End Property

        Friend Overrides Sub OnBound()
            _selected = FindRow(_box.Text)
            _lastValue = Value
        End Sub

        ''' <summary>A reset list that removed the picked row drops it; the next row added with the shown text is picked again.</summary>
        Friend Overrides Sub OnListChanged(index As Integer)
            If index < 0 Then
                Dim item = If(_selected Is Nothing, Nothing, _selected.Item)
                If TypeOf item Is DataRowView Then item = CType(item, DataRowView).Row
                If TypeOf item Is DataRow AndAlso CType(item, DataRow).RowState = DataRowState.Detached Then
                    _selected = Nothing
                    _repick = True
                End If
            ElseIf _repick AndAlso _selected Is Nothing AndAlso index < Rows.Count AndAlso String.Equals(DisplayText(Rows(index)), _box.Text, StringComparison.OrdinalIgnoreCase) Then
                _selected = Rows(index)
                _repick = False
            End If
        End Sub

        Private Function DisplayText(r As UltraGridRow) As String
            Return If(DisplayKey = "", "", r.Cells(DisplayKey).Text)
        End Function

        Private Function FindRow(text As String, Optional prefix As Boolean = False) As UltraGridRow
            If text = "" OrElse DisplayKey = "" Then Return Nothing
            For i = 0 To Rows.Count - 1
                Dim t = DisplayText(Rows(i))
                If String.Equals(t, text, StringComparison.OrdinalIgnoreCase) OrElse (prefix AndAlso t.StartsWith(text, StringComparison.OrdinalIgnoreCase)) Then Return Rows(i)
            Next
            Return Nothing
        End Function

        Private Sub SetText(t As String)
            _setting = True
            Try
                _box.Text = t
            Finally
                _setting = False
            End Try
        End Sub

        Private Sub SelectRow(r As UltraGridRow)
            Dim changed = r IsNot _selected
            _selected = r
            SetText(If(r Is Nothing, "", DisplayText(r)))
            NotifyChange(changed)
        End Sub

        Private Sub NotifyChange(rowChanged As Boolean)
            If rowChanged Then RaiseEvent RowSelected(Me, New RowSelectedEventArgs(_selected))
            Dim v = Value
            If Not Equals(v, _lastValue) Then
                _lastValue = v
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End If
        End Sub

        ''' <summary>Typing picks the row whose text matches, completing the text from the first row that starts with it.</summary>
        Private Sub BoxTextChanged(sender As Object, e As EventArgs)
            If Not _setting Then
                Dim r = FindRow(_box.Text)
                If r Is Nothing AndAlso _typed Then r = FindRow(_box.Text, True)
                If r IsNot Nothing AndAlso _typed Then
                    Dim typed = _box.Text.Length
                    SetText(DisplayText(r))
                    _box.Select(typed, _box.Text.Length - typed)
                End If
                _typed = False
                Dim changed = r IsNot _selected
                _selected = r
                NotifyChange(changed)
            End If
            OnTextChanged(e)
        End Sub

        Private Sub BoxKeyPress(sender As Object, e As KeyPressEventArgs)
            OnKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) Then Return
            If _style = UltraComboStyle.DropDownList Then
                Dim r = FindRow(e.KeyChar.ToString(), True)
                If r IsNot Nothing Then SelectRow(r)
                e.Handled = True
            Else
                _typed = True
            End If
        End Sub

        Private Sub BoxKeyDown(sender As Object, e As KeyEventArgs)
            OnKeyDown(e)
            If e.Handled Then Return
            If e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down) Then
                ShowDrop()
                e.Handled = True
            ElseIf (e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Up) AndAlso Rows.Count > 0 Then
                Dim i = If(_selected Is Nothing, -1, _selected.Index) + If(e.KeyCode = Keys.Down, 1, -1)
                If i >= 0 AndAlso i < Rows.Count Then SelectRow(Rows(i))
                e.Handled = True
            End If
        End Sub

        Private Sub ShowDrop()
            If Not Enabled Then Return
            Dim w = If(Grid.RowHeadersVisible, Grid.RowHeadersWidth, 0) + SystemInformation.VerticalScrollBarWidth + 4
            For Each c As DataGridViewColumn In Grid.Columns
                If c.Visible Then w += c.Width
            Next
            Dim h = Grid.ColumnHeadersHeight + Math.Max(Rows.Count, 1) * Grid.RowTemplate.Height + 4
            Dim sz As New Size(Math.Max(Width, w), Math.Min(h, 220))
            If PreferredDropDownSize.Width > 0 AndAlso PreferredDropDownSize.Height > 0 Then sz = PreferredDropDownSize
            _host.Size = sz
            _drop.Size = sz
            _drop.Show(Me, New Point(0, Height))
            If _selected IsNot Nothing Then ActivateRow(_selected, Nothing)
            Grid.Focus()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _drop.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Private Sub Pick(index As Integer)
            If index < Rows.Count Then SelectRow(Rows(index))
            _drop.Close()
            _box.Focus()
            _box.SelectAll()
        End Sub

        Private Sub DropKeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode = Keys.Enter AndAlso Grid.CurrentCell IsNot Nothing Then
                Pick(Grid.CurrentCell.RowIndex)
                e.Handled = True
            ElseIf e.KeyCode = Keys.Escape Then
                _drop.Close()
                e.Handled = True
            End If
        End Sub
    End Class

    ''' <summary>A list of rows that grid columns pick their values from (column ValueList).</summary>
    Public Class UltraDropDown
        Inherits UltraGridBase

        Public Property ValueMember As String
        Public Property DisplayMember As String

        Friend Overrides ReadOnly Property DisplayKey As String
            Get
                Return If(String.IsNullOrEmpty(DisplayMember), MyBase.DisplayKey, DisplayMember)
            End Get
        End Property

        Friend Overrides ReadOnly Property ValueKey As String
            Get
                Return If(String.IsNullOrEmpty(ValueMember), DisplayKey, ValueMember)
            End Get
        End Property
    End Class

End Namespace
