' Stand-in for the Infragistics library (Infragistics.Win.UltraWinStatusBar): a StatusStrip whose panels show their text.
Namespace Infragistics.Win.UltraWinStatusBar

    Public Enum PanelSizingMode
        [Default] = 0
        Fixed
        Automatic
        Spring
        Adjustable
    End Enum

    Public Enum PanelStyle
        [Default] = 0
        Text
        AutoStatusText
        Button
        StateButton
        [Date]
        Time
        KeyState
        Progress
        MDIList
        ControlContainer
        Marquee
        Link
    End Enum

    ''' <summary>One panel of the status bar, shown as a status label.</summary>
    Public Class UltraStatusPanel
        Private ReadOnly _label As New ToolStripStatusLabel()
        Private _sizingMode As PanelSizingMode

        Public Sub New()
            _label.TextAlign = ContentAlignment.MiddleLeft
            _label.BorderSides = ToolStripStatusLabelBorderSides.All
            _label.BorderStyle = Border3DStyle.SunkenOuter
        End Sub

        Public Property Key As String
        Public Property Style As PanelStyle

        Public Property Text As String
            Get
                Return _label.Text
            End Get
            Set(value As String)
                _label.Text = value
            End Set
        End Property

        Public Property ToolTipText As String
            Get
                Return _label.ToolTipText
            End Get
            Set(value As String)
                _label.ToolTipText = value
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _label.Width
            End Get
            Set(value As Integer)
                _label.AutoSize = False
                _label.Width = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _label.Visible
            End Get
            Set(value As Boolean)
                _label.Visible = value
            End Set
        End Property

        Public Property SizingMode As PanelSizingMode
            Get
                Return _sizingMode
            End Get
            Set(value As PanelSizingMode)
                _sizingMode = value
                _label.Spring = (value = PanelSizingMode.Spring)
                If value = PanelSizingMode.Automatic OrElse value = PanelSizingMode.Spring Then _label.AutoSize = True
            End Set
        End Property

        Friend ReadOnly Property Label As ToolStripStatusLabel
            Get
                Return _label
            End Get
        End Property
    End Class

    Public Class PanelsCollection
        Inherits KeyedItems(Of UltraStatusPanel)

        Private ReadOnly _bar As UltraStatusBar

        Friend Sub New(bar As UltraStatusBar)
            MyBase.New(Function(p) p.Key)
            _bar = bar
        End Sub

        Public Function Add(key As String) As UltraStatusPanel
            Dim p As New UltraStatusPanel With {.Key = key}
            AddRange(New UltraStatusPanel() {p})
            Return p
        End Function

        Public Sub AddRange(panels As UltraStatusPanel())
            For Each p As UltraStatusPanel In panels
                Items.Add(p)
                _bar.Items.Add(p.Label)
            Next
        End Sub
    End Class

    ''' <summary>A status strip showing its panels.</summary>
    Public Class UltraStatusBar
        Inherits StatusStrip

        Private ReadOnly _panels As PanelsCollection

        Public Sub New()
            _panels = New PanelsCollection(Me)
            SizingGrip = False
            ShowItemToolTips = True
        End Sub

        Public ReadOnly Property Panels As PanelsCollection
            Get
                Return _panels
            End Get
        End Property
    End Class

End Namespace
