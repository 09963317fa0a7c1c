' Stand-in for the Infragistics library (Infragistics.Win.UltraWinToolbars): the toolbars manager turns its tools into menus and tool strips on its form and raises ToolClick.
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinToolbars

    Public Enum DockedPosition
        Top = 0
        Bottom
        Left
        Right
        Floating
    End Enum

    Public Class ToolClickEventArgs
        Inherits EventArgs

        Private ReadOnly _tool As ToolBase

        Public Sub New(tool As ToolBase)
            _tool = tool
        End Sub

        Public ReadOnly Property Tool As ToolBase
            Get
                Return _tool
            End Get
        End Property
    End Class

    Public Delegate Sub ToolClickEventHandler(sender As Object, e As ToolClickEventArgs)

    ''' <summary>Holder of one appearance (AppearancesLarge / AppearancesSmall).</summary>
    Public Class AppearancesHolder
        Public Property Appearance As Appearance
    End Class

    ''' <summary>Properties every instance of a tool (same key) shares.</summary>
    Public Class SharedProps
        Private _caption As String = ""
        Private _toolTipText As String = ""
        Private _enabled As Boolean = True
        Private _visible As Boolean = True

        Friend Event Changed As EventHandler

        Public ReadOnly Property AppearancesLarge As New AppearancesHolder
        Public ReadOnly Property AppearancesSmall As New AppearancesHolder
        Public Property Shortcut As Shortcut

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ToolTipText As String
            Get
                Return _toolTipText
            End Get
            Set(value As String)
                _toolTipText = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    ''' <summary>A tool: the root one in the manager's Tools, or an instance (same key) on a toolbar or menu.</summary>
    Public MustInherit Class ToolBase
        Private ReadOnly _key As String
        Private ReadOnly _ownProps As New SharedProps
        Friend Owner As ToolsCollection

        Protected Sub New(key As String)
            _key = key
        End Sub

        Public ReadOnly Property Key As String
            Get
                Return _key
            End Get
        End Property

        Public Property Tag As Object

        ''' <summary>The props this tool itself holds (the designers set them on root tools).</summary>
        Public ReadOnly Property SharedPropsInternal As SharedProps
            Get
                Return _ownProps
            End Get
        End Property

        ''' <summary>The props shared by every tool of this key: the root tool's.</summary>
        Public ReadOnly Property SharedProps As SharedProps
            Get
                Dim root As ToolBase = RootTool
                Return If(root Is Nothing, _ownProps, root._ownProps)
            End Get
        End Property

        Public ReadOnly Property Index As Integer
            Get
                Return If(Owner Is Nothing, -1, Owner.IndexOf(Me))
            End Get
        End Property

        Public ReadOnly Property ToolbarsManager As UltraToolbarsManager
            Get
                Return If(Owner Is Nothing, Nothing, Owner.Manager)
            End Get
        End Property

        ''' <summary>The tool of this key in the manager's Tools (Nothing when there is none).</summary>
        Friend ReadOnly Property RootTool As ToolBase
            Get
                Dim m As UltraToolbarsManager = ToolbarsManager
                If m Is Nothing Then Return Nothing
                If m.Tools.Exists(_key) Then Return m.Tools(_key)
                Return Nothing
            End Get
        End Property

        Friend Function CreateInstance() As ToolBase
            Return DirectCast(Activator.CreateInstance(Me.GetType(), _key), ToolBase)
        End Function
    End Class

    Public Class ButtonTool
        Inherits ToolBase

        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
    End Class

    Public Class PopupMenuTool
        Inherits ToolBase

        Private ReadOnly _tools As ToolsCollection

        Public Sub New(key As String)
            MyBase.New(key)
            _tools = New ToolsCollection(Me)
        End Sub

        Public ReadOnly Property Tools As ToolsCollection
            Get
                Return _tools
            End Get
        End Property

        ''' <summary>The child tools: this instance's own, else the root tool's.</summary>
        Friend ReadOnly Property EffectiveTools As ToolsCollection
            Get
                Dim root As PopupMenuTool = TryCast(RootTool, PopupMenuTool)
                If _tools.Count = 0 AndAlso root IsNot Nothing Then Return root._tools
                Return _tools
            End Get
        End Property
    End Class

    ''' <summary>Tools of a manager, a toolbar or a popup menu.</summary>
    Public Class ToolsCollection
        Inherits KeyedItems(Of ToolBase)

        Private ReadOnly _owner As Object

        Friend Sub New(owner As Object)
            MyBase.New(Function(t) t.Key)
            _owner = owner
        End Sub

        Friend ReadOnly Property Manager As UltraToolbarsManager
            Get
                If TypeOf _owner Is UltraToolbarsManager Then Return DirectCast(_owner, UltraToolbarsManager)
                If TypeOf _owner Is UltraToolbar Then Return DirectCast(_owner, UltraToolbar).ToolbarsManager
                If TypeOf _owner Is ToolBase Then Return DirectCast(_owner, ToolBase).ToolbarsManager
                Return Nothing
            End Get
        End Property

        Public Function Add(tool As ToolBase) As Integer
            tool.Owner = Me
            Items.Add(tool)
            Changed()
            Return Items.Count - 1
        End Function

        Public Sub AddRange(tools As ToolBase())
            For Each t As ToolBase In tools
                t.Owner = Me
                Items.Add(t)
            Next
            Changed()
        End Sub

        ''' <summary>Adds an instance of the manager's tool of this key.</summary>
        Public Function AddTool(key As String) As ToolBase
            Dim m As UltraToolbarsManager = Manager
            If m Is Nothing OrElse Not m.Tools.Exists(key) Then Throw New KeyNotFoundException("Key not found: " & key)
            Dim t As ToolBase = m.Tools(key).CreateInstance()
            Add(t)
            Return t
        End Function

        Public Sub AddTools(keys As String())
            For Each k As String In keys
                AddTool(k)
            Next
        End Sub

        Public Sub Remove(tool As ToolBase)
            Items.Remove(tool)
            tool.Owner = Nothing
            Changed()
        End Sub

        Public Sub Clear()
            For Each t As ToolBase In Items
                t.Owner = Nothing
            Next
            Items.Clear()
            Changed()
        End Sub

        Private Sub Changed()
            Dim m As UltraToolbarsManager = Manager
            If m IsNot Nothing Then m.Rebuild()
        End Sub
    End Class

    Public Class UltraToolbar
        Private ReadOnly _key As String
        Private ReadOnly _tools As ToolsCollection
        Private _visible As Boolean = True
        Friend Manager As UltraToolbarsManager

        Public Sub New(key As String)
            _key = key
            _tools = New ToolsCollection(Me)
            Text = key
        End Sub

        Public ReadOnly Property Key As String
            Get
                Return _key
            End Get
        End Property

        Public Property Text As String
        Public Property DockedColumn As Integer
        Public Property DockedRow As Integer
        Public Property DockedPosition As DockedPosition = DockedPosition.Top
        Public Property IsMainMenuBar As Boolean
        Public Property IsStockToolbar As Boolean

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Manager IsNot Nothing Then Manager.Rebuild()
            End Set
        End Property

        Public ReadOnly Property Tools As ToolsCollection
            Get
                Return _tools
            End Get
        End Property

        ''' <summary>The designers add the toolbar's tools here; they are the same tools as Tools.</summary>
        Public ReadOnly Property NonInheritedTools As ToolsCollection
            Get
                Return _tools
            End Get
        End Property

        Public ReadOnly Property ToolbarsManager As UltraToolbarsManager
            Get
                Return Manager
            End Get
        End Property
    End Class

    Public Class UltraToolbarsCollection
        Inherits KeyedItems(Of UltraToolbar)

        Private ReadOnly _manager As UltraToolbarsManager

        Friend Sub New(manager As UltraToolbarsManager)
            MyBase.New(Function(tb) tb.Key)
            _manager = manager
        End Sub

        Public Function Add(key As String) As UltraToolbar
            Dim tb As New UltraToolbar(key)
            AddRange(New UltraToolbar() {tb})
            Return tb
        End Function

        Public Sub AddRange(toolbars As UltraToolbar())
            For Each tb As UltraToolbar In toolbars
                tb.Manager = _manager
                Items.Add(tb)
            Next
            _manager.Rebuild()
        End Sub
    End Class

    ''' <summary>Keeps the tools and toolbars and shows them as a MenuStrip / ToolStrips on DockWithinContainer.</summary>
    Public Class UltraToolbarsManager
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly _tools As ToolsCollection
        Private ReadOnly _toolbars As UltraToolbarsCollection
        Private _container As Control
        Private _initializing As Boolean
        Private ReadOnly _strips As New List(Of ToolStrip)
        Private ReadOnly _bindings As New List(Of KeyValuePair(Of SharedProps, EventHandler))

        Public Event ToolClick As ToolClickEventHandler

        Public Sub New()
            _tools = New ToolsCollection(Me)
            _toolbars = New UltraToolbarsCollection(Me)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Tools As ToolsCollection
            Get
                Return _tools
            End Get
        End Property

        Public ReadOnly Property Toolbars As UltraToolbarsCollection
            Get
                Return _toolbars
            End Get
        End Property

        Public Property Appearance As Appearance
        Public Property DesignerFlags As Integer
        Public Property DockWithinContainerBaseType As Type
        Public Property ImageSizeLarge As Size = New Size(32, 32)
        Public Property ImageSizeSmall As Size = New Size(16, 16)
        Public Property LockToolbars As Boolean
        Public Property MdiMergeable As Boolean = True
        Public Property ShowFullMenusDelay As Integer
        Public Property ShowQuickCustomizeButton As Boolean = True
        Public Property ShowShortcutsInToolTips As Boolean
        Public Property UseLargeImagesOnToolbar As Boolean
        Public Property UseLargeImagesOnMenu As Boolean
        Private _enabled As Boolean = True
        Private _visible As Boolean = True

        ''' <summary>Enables or disables every toolbar and menu.</summary>
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                For Each s As ToolStrip In _strips
                    s.Enabled = value
                Next
            End Set
        End Property

        ''' <summary>Shows or hides every toolbar and menu.</summary>
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                For Each s As ToolStrip In _strips
                    s.Visible = value
                    If TypeOf s.Parent Is UltraToolbarsDockArea Then DirectCast(s.Parent, UltraToolbarsDockArea).FitToStrips()
                Next
            End Set
        End Property

        Public Property DockWithinContainer As Control
            Get
                Return _container
            End Get
            Set(value As Control)
                If _container IsNot Nothing Then RemoveHandler _container.HandleCreated, AddressOf ContainerHandleCreated
                _container = value
                If _container IsNot Nothing Then AddHandler _container.HandleCreated, AddressOf ContainerHandleCreated
                Rebuild()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Rebuild()
        End Sub

        Protected Overridable Sub OnToolClick(e As ToolClickEventArgs)
            RaiseEvent ToolClick(Me, e)
        End Sub

        Private Sub ContainerHandleCreated(sender As Object, e As EventArgs)
            If _strips.Count = 0 Then Rebuild()
        End Sub

        ''' <summary>Builds the menus and tool strips anew from the toolbars (after init).</summary>
        Friend Sub Rebuild()
            If _initializing OrElse _container Is Nothing Then Return
            For Each b As KeyValuePair(Of SharedProps, EventHandler) In _bindings
                RemoveHandler b.Key.Changed, b.Value
            Next
            _bindings.Clear()
            For Each s As ToolStrip In _strips
                If s.Parent IsNot Nothing Then s.Parent.Controls.Remove(s)
                s.Dispose()
            Next
            _strips.Clear()
            Dim areas As New List(Of UltraToolbarsDockArea)
            ' Last row first: strips docked to the top stack upwards, so row 0 ends on top.
            Dim ordered As List(Of UltraToolbar) = _toolbars.Cast(Of UltraToolbar)().OrderByDescending(Function(t) t.DockedRow).ThenByDescending(Function(t) t.DockedColumn).ToList()
            For Each tb As UltraToolbar In ordered
                If Not tb.Visible OrElse tb.DockedPosition = DockedPosition.Floating Then Continue For
                Dim area As UltraToolbarsDockArea = FindDockArea(tb.DockedPosition)
                Dim strip As ToolStrip
                If tb.IsMainMenuBar Then strip = New MenuStrip() Else strip = New ToolStrip()
                strip.Text = tb.Text
                strip.GripStyle = ToolStripGripStyle.Hidden
                strip.ShowItemToolTips = True
                strip.Enabled = _enabled
                strip.Visible = _visible
                If UseLargeImagesOnToolbar AndAlso Not tb.IsMainMenuBar Then strip.ImageScalingSize = ImageSizeLarge
                If Appearance IsNot Nothing Then Appearance.ApplyTo(strip)
                Select Case tb.DockedPosition
                    Case DockedPosition.Bottom : strip.Dock = DockStyle.Bottom
                    Case DockedPosition.Left : strip.Dock = DockStyle.Left
                    Case DockedPosition.Right : strip.Dock = DockStyle.Right
                    Case Else : strip.Dock = DockStyle.Top
                End Select
                If tb.DockedPosition = DockedPosition.Left OrElse tb.DockedPosition = DockedPosition.Right Then strip.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow
                For Each t As ToolBase In tb.Tools
                    strip.Items.Add(CreateItem(t, tb.IsMainMenuBar))
                Next
                area.Controls.Add(strip)
                _strips.Add(strip)
                If tb.IsMainMenuBar AndAlso TypeOf _container Is Form Then DirectCast(_container, Form).MainMenuStrip = DirectCast(strip, MenuStrip)
                If Not areas.Contains(area) Then areas.Add(area)
            Next
            For Each area As UltraToolbarsDockArea In areas
                area.FitToStrips()
            Next
        End Sub

        Private Function FindDockArea(position As DockedPosition) As UltraToolbarsDockArea
            For Each c As Control In _container.Controls
                Dim a As UltraToolbarsDockArea = TryCast(c, UltraToolbarsDockArea)
                If a IsNot Nothing AndAlso a.ToolbarsManager Is Me AndAlso a.DockedPosition = position Then Return a
            Next
            Dim area As New UltraToolbarsDockArea()
            area.Name = "_Toolbars_Dock_Area_" & position.ToString()
            area.DockedPosition = position
            area.ToolbarsManager = Me
            _container.Controls.Add(area)
            Return area
        End Function

        Private Function CreateItem(tool As ToolBase, inMenu As Boolean) As ToolStripItem
            Dim props As SharedProps = tool.SharedProps
            Dim popup As PopupMenuTool = TryCast(tool, PopupMenuTool)
            Dim item As ToolStripItem
            If popup IsNot Nothing Then
                Dim dropDown As ToolStripDropDownItem
                If inMenu Then dropDown = New ToolStripMenuItem() Else dropDown = New ToolStripDropDownButton()
                For Each child As ToolBase In popup.EffectiveTools
                    dropDown.DropDownItems.Add(CreateItem(child, True))
                Next
                item = dropDown
            ElseIf inMenu Then
                Dim mi As New ToolStripMenuItem()
                If props.Shortcut <> Shortcut.None Then mi.ShortcutKeys = CType(props.Shortcut, Keys)
                item = mi
                AddHandler item.Click, Sub(s, e) OnToolClick(New ToolClickEventArgs(tool))
            Else
                ' A menu item on a tool strip keeps the tool's shortcut working.
                Dim bi As New ToolStripMenuItem()
                If props.Shortcut <> Shortcut.None Then bi.ShortcutKeys = CType(props.Shortcut, Keys)
                bi.ShowShortcutKeys = False
                item = bi
                AddHandler item.Click, Sub(s, e) OnToolClick(New ToolClickEventArgs(tool))
            End If
            item.Name = tool.Key
            Dim appearance As Appearance = Nothing
            If Not inMenu AndAlso UseLargeImagesOnToolbar Then appearance = If(props.AppearancesLarge.Appearance, props.AppearancesSmall.Appearance)
            If appearance Is Nothing Then appearance = If(props.AppearancesSmall.Appearance, props.AppearancesLarge.Appearance)
            If appearance IsNot Nothing Then appearance.ApplyTo(item)
            If Not inMenu AndAlso item.Image IsNot Nothing AndAlso UseLargeImagesOnToolbar Then
                item.TextImageRelation = TextImageRelation.ImageAboveText
                item.ImageScaling = ToolStripItemImageScaling.SizeToFit
            End If
            Dim update As EventHandler =
                Sub(s, e)
                    item.Text = If(String.IsNullOrEmpty(props.Caption), tool.SharedPropsInternal.Caption, props.Caption)
                    item.ToolTipText = props.ToolTipText
                    If ShowShortcutsInToolTips AndAlso props.Shortcut <> Shortcut.None Then item.ToolTipText &= " (" & New KeysConverter().ConvertToString(CType(props.Shortcut, Keys)) & ")"
                    item.Enabled = props.Enabled
                    item.Visible = props.Visible
                End Sub
            update(Nothing, EventArgs.Empty)
            AddHandler props.Changed, update
            _bindings.Add(New KeyValuePair(Of SharedProps, EventHandler)(props, update))
            Return item
        End Function
    End Class

    ''' <summary>The area of the form where the manager docks its toolbars.</summary>
    Public Class UltraToolbarsDockArea
        Inherits Panel

        Private _position As DockedPosition

        Public Sub New()
            Dock = DockStyle.Top
        End Sub

        Public Property ToolbarsManager As UltraToolbarsManager

        Public Property DockedPosition As DockedPosition
            Get
                Return _position
            End Get
            Set(value As DockedPosition)
                _position = value
                Select Case value
                    Case DockedPosition.Bottom : Dock = DockStyle.Bottom
                    Case DockedPosition.Left : Dock = DockStyle.Left
                    Case DockedPosition.Right : Dock = DockStyle.Right
                    Case DockedPosition.Floating : Dock = DockStyle.None
                    Case Else : Dock = DockStyle.Top
                End Select
            End Set
        End Property

        ''' <summary>Takes the height (or width) of the strips it holds.</summary>
        Friend Sub FitToStrips()
            Dim total As Integer = 0
            For Each c As Control In Controls
                If ToolbarsManager IsNot Nothing AndAlso Not ToolbarsManager.Visible Then Exit For
                If Dock = DockStyle.Left OrElse Dock = DockStyle.Right Then
                    total += c.PreferredSize.Width
                Else
                    total += c.PreferredSize.Height
                End If
            Next
            If Dock = DockStyle.Left OrElse Dock = DockStyle.Right Then Width = total Else Height = total
        End Sub
    End Class

End Namespace
