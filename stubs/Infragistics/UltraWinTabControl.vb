' Stand-in for the Infragistics library (Infragistics.Win.UltraWinTabControl, UltraWinTabs): a TabControl whose tabs are keyed UltraTab objects.
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinTabs

    Public Enum TabOrientation
        [Default] = 0
        TopLeft
        TopRight
        BottomLeft
        BottomRight
        LeftTop
        LeftBottom
        RightTop
        RightBottom
    End Enum

End Namespace

Namespace Infragistics.Win.UltraWinTabControl

    Public Class ActiveTabChangedEventArgs
        Inherits EventArgs

        Public Sub New(tab As UltraTab, previousTab As UltraTab)
            Me.Tab = tab
            Me.PreviousTab = previousTab
        End Sub

        Public ReadOnly Property Tab As UltraTab
        Public ReadOnly Property PreviousTab As UltraTab
    End Class

    Public Class SelectedTabChangedEventArgs
        Inherits EventArgs

        Public Sub New(tab As UltraTab, previousSelectedTab As UltraTab)
            Me.Tab = tab
            Me.PreviousSelectedTab = previousSelectedTab
        End Sub

        Public ReadOnly Property Tab As UltraTab
        Public ReadOnly Property PreviousSelectedTab As UltraTab
    End Class

    Public Delegate Sub ActiveTabChangedEventHandler(sender As Object, e As ActiveTabChangedEventArgs)
    Public Delegate Sub SelectedTabChangedEventHandler(sender As Object, e As SelectedTabChangedEventArgs)

    ''' <summary>The page of a tab: holds the tab's controls.</summary>
    Public Class UltraTabPageControl
        Inherits TabPage
    End Class

    ''' <summary>The page of controls shared by all tabs (kept off the tab strip).</summary>
    Public Class UltraTabSharedControlsPage
        Inherits Panel
    End Class

    Public Class UltraTab
        Private _text As String = ""
        Private _page As UltraTabPageControl
        Private _visible As Boolean = True
        Friend Owner As UltraTabControl

        Public Sub New()
        End Sub

        Public Sub New(key As String)
            Me.Key = key
        End Sub

        Public Property Key As String
        Public Property Tag As Object
        Public Property Appearance As New Appearance
        Public Property ActiveAppearance As New Appearance

        Public Property Enabled As Boolean
            Get
                Return _page Is Nothing OrElse _page.Enabled
            End Get
            Set(value As Boolean)
                If _page IsNot Nothing Then _page.Enabled = value
            End Set
        End Property

        ''' <summary>Whether this is the tab shown; setting True shows it.</summary>
        Public Property Selected As Boolean
            Get
                Return Owner IsNot Nothing AndAlso Owner.ActiveTab Is Me
            End Get
            Set(value As Boolean)
                If value AndAlso Owner IsNot Nothing Then Owner.ActiveTab = Me
            End Set
        End Property

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                If _page IsNot Nothing Then _page.Text = value
            End Set
        End Property

        Public Property TabPage As UltraTabPageControl
            Get
                Return _page
            End Get
            Set(value As UltraTabPageControl)
                _page = value
                If _page IsNot Nothing Then _page.Text = _text
                If Owner IsNot Nothing Then Owner.SyncPages()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Owner IsNot Nothing Then Owner.SyncPages()
            End Set
        End Property

        Public ReadOnly Property Index As Integer
            Get
                Return If(Owner Is Nothing, -1, Owner.Tabs.IndexOf(Me))
            End Get
        End Property

        Public ReadOnly Property TabControl As UltraTabControl
            Get
                Return Owner
            End Get
        End Property
    End Class

    Public Class UltraTabsCollection
        Inherits KeyedItems(Of UltraTab)

        Private ReadOnly _owner As UltraTabControl

        Friend Sub New(owner As UltraTabControl)
            MyBase.New(Function(t) t.Key)
            _owner = owner
        End Sub

        Public Function Add(key As String, text As String) As UltraTab
            Dim t As New UltraTab(key) With {.Text = text, .TabPage = New UltraTabPageControl()}
            _owner.Controls.Add(t.TabPage)
            AddRange(New UltraTab() {t})
            Return t
        End Function

        Public Sub AddRange(tabs As UltraTab())
            For Each t As UltraTab In tabs
                t.Owner = _owner
                Items.Add(t)
            Next
            _owner.SyncPages()
        End Sub
    End Class

    ''' <summary>A TabControl whose pages follow its Tabs collection.</summary>
    Public Class UltraTabControl
        Inherits TabControl
        Implements System.ComponentModel.ISupportInitialize

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        ''' <summary>Shows the first tab when the form is built, whatever order its pages were added in.</summary>
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            If TabPages.Count = 0 OrElse MyBase.SelectedTab Is TabPages(0) Then Return
            _syncing = True
            Try
                MyBase.SelectedTab = TabPages(0)
            Finally
                _syncing = False
            End Try
            _lastTab = ActiveTab
        End Sub

        Private ReadOnly _tabs As UltraTabsCollection
        Private _orientation As UltraWinTabs.TabOrientation
        Private _syncing As Boolean
        Private _lastTab As UltraTab

        Public Event ActiveTabChanged As ActiveTabChangedEventHandler
        Public Event SelectedTabChanged As SelectedTabChangedEventHandler

        Public Sub New()
            _tabs = New UltraTabsCollection(Me)
        End Sub

        Public ReadOnly Property Tabs As UltraTabsCollection
            Get
                Return _tabs
            End Get
        End Property

        Public Property SharedControlsPage As UltraTabSharedControlsPage
        Public Property Appearance As Appearance
        Public Property ActiveTabAppearance As Appearance
        Public Property SelectedTabAppearance As Appearance
        Public Property TabHeaderAreaAppearance As Appearance
        Public Property UseOsThemes As DefaultableBoolean

        Public Property TabOrientation As UltraWinTabs.TabOrientation
            Get
                Return _orientation
            End Get
            Set(value As UltraWinTabs.TabOrientation)
                _orientation = value
                Select Case value
                    Case UltraWinTabs.TabOrientation.BottomLeft, UltraWinTabs.TabOrientation.BottomRight : Alignment = TabAlignment.Bottom
                    Case UltraWinTabs.TabOrientation.LeftTop, UltraWinTabs.TabOrientation.LeftBottom : Alignment = TabAlignment.Left
                    Case UltraWinTabs.TabOrientation.RightTop, UltraWinTabs.TabOrientation.RightBottom : Alignment = TabAlignment.Right
                    Case Else : Alignment = TabAlignment.Top
                End Select
            End Set
        End Property

        ''' <summary>The tab whose page is shown.</summary>
        Public Property ActiveTab As UltraTab
            Get
                Return FindTab(MyBase.SelectedTab)
            End Get
            Set(value As UltraTab)
                If value IsNot Nothing AndAlso value.TabPage IsNot Nothing AndAlso TabPages.Contains(value.TabPage) Then MyBase.SelectedTab = value.TabPage
            End Set
        End Property

        Public Shadows Property SelectedTab As UltraTab
            Get
                Return ActiveTab
            End Get
            Set(value As UltraTab)
                ActiveTab = value
            End Set
        End Property

        Private Function FindTab(page As TabPage) As UltraTab
            If page Is Nothing Then Return Nothing
            For Each t As UltraTab In _tabs
                If t.TabPage Is page Then Return t
            Next
            Return Nothing
        End Function

        ''' <summary>Puts the pages of the visible tabs on the strip, in the order of Tabs.</summary>
        Friend Sub SyncPages()
            Dim wanted As New List(Of TabPage)
            For Each t As UltraTab In _tabs
                If t.Visible AndAlso t.TabPage IsNot Nothing Then wanted.Add(t.TabPage)
            Next
            For Each p As TabPage In TabPages
                If FindTab(p) Is Nothing Then wanted.Add(p)
            Next
            Dim same As Boolean = wanted.Count = TabPages.Count
            For i As Integer = 0 To wanted.Count - 1
                If Not same Then Exit For
                same = TabPages(i) Is wanted(i)
            Next
            If same Then Return
            Dim current As TabPage = MyBase.SelectedTab
            _syncing = True
            Try
                TabPages.Clear()
                TabPages.AddRange(wanted.ToArray())
                If current IsNot Nothing AndAlso wanted.Contains(current) Then MyBase.SelectedTab = current
            Finally
                _syncing = False
            End Try
            _lastTab = ActiveTab
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If Not _syncing Then RaiseChanged()
        End Sub

        Private Sub RaiseChanged()
            Dim previous As UltraTab = _lastTab
            _lastTab = ActiveTab
            If _lastTab Is Nothing OrElse _lastTab Is previous Then Return
            RaiseEvent ActiveTabChanged(Me, New ActiveTabChangedEventArgs(_lastTab, previous))
            RaiseEvent SelectedTabChanged(Me, New SelectedTabChangedEventArgs(_lastTab, previous))
        End Sub

        Protected Overrides Function CreateControlsInstance() As Control.ControlCollection
            Return New PageCollection(Me)
        End Function

        ''' <summary>Keeps the shared controls page off the tab strip.</summary>
        Private Class PageCollection
            Inherits TabControl.ControlCollection

            Public Sub New(owner As UltraTabControl)
                MyBase.New(owner)
            End Sub

            Public Overrides Sub Add(value As Control)
                If TypeOf value Is UltraTabSharedControlsPage Then Return
                MyBase.Add(value)
            End Sub
        End Class
    End Class

End Namespace
