' Stand-in for the Infragistics library (Infragistics.Win base types): appearances and the shared enums, holding what the designers set.
Imports System.ComponentModel

Namespace Infragistics.Win

    Public Enum DefaultableBoolean
        [Default] = 0
        [True] = 1
        [False] = 2
    End Enum

    Public Enum UIElementBorderStyle
        [Default] = 0
        None
        Solid
        Dashed
        Dotted
        Inset
        Raised
        InsetSoft
        RaisedSoft
        Etched
        Rounded1
        Rounded1Etched
        Rounded2
        Rounded3
        Rounded4
        Rounded4Thick
        RoundedCompleteControl
        RoundedRectangle
        RoundedSoft
        RaisedInner
        SolidWithRaisedEdge
        Split
        WindowsVista
        TwoColor
    End Enum

    Public Enum GradientStyle
        [Default] = 0
        None
        Vertical
        Horizontal
        ForwardDiagonal
        BackwardDiagonal
        Elliptical
        Rectangular
        Circular
        VerticalBump
        HorizontalBump
        VerticalBumpy
        VerticalBumpy_FlatterCenter
        HorizontalWithMirror
        HorizontalReflection
        HorizontalReverse
        HorizontalSameBrightness
        VerticalFromCenter
        VerticalWithGlassTop50
        VerticalWithGlassBottom50
        VerticalWithGlassRight50
        GlassTop
        GlassTop20
        GlassTop20Bright
        GlassTop25
        GlassTop37
        GlassTop37Bright
        GlassTop50
        GlassTop50Bright
        GlassTop50BottomSolid
        GlassTop50Percent
        GlassTop75
        GlassTopBottom
        GlassTopReflection
        GlassUp
        GlassVertical75
        GlassBottom
        GlassBottom37
        GlassBottom50Bright
        GlassBottom75
        GlassBottomUp
        GlassHorizontalMirror
        GlassRight20
        GlassRight37
        GlassRight37Bright
        DiagonalLeft
        DiagonalRight
        DiagonalDownwardLight
        ForwardBackwardDiagonal
        RadialBottomLeft
        RightToLeft60Diagonal
        SideInward
        SignaturePen
        SolidAndVerticalBump
        SomewhatRounded
        Split
        VistaDiagonal
        WindowsVista
    End Enum

    Public Enum GradientAlignment
        [Default] = 0
        Element
        Client
        Form
        Container
    End Enum

    Public Enum HAlign
        [Default] = 0
        Left
        Center
        Right
    End Enum

    Public Enum VAlign
        [Default] = 0
        Top
        Middle
        Bottom
    End Enum

    Public Enum TextTrimming
        [Default] = 0
        None
        Character
        Word
        EllipsisCharacter
        EllipsisWord
        EllipsisPath
        EllipsisRight
    End Enum

    Public Enum HeaderStyle
        [Default] = 0
        Standard
        XPThemed
        WindowsXPCommand
        WindowsVista
    End Enum

    Public Enum Alpha
        [Default] = 0
        Opaque
        Transparent
        UseAlphaLevel
    End Enum

    Public Enum EmbeddableElementDisplayStyle
        [Default] = 0
        Standard
        Office2000
        OfficeXP
        Office2003
        VisualStudio2005
        WindowsVista
        Office2007
    End Enum

    Public Enum ToolTipDisplayStyle
        [Default] = 0
        Standard
        BalloonTip
        Office2007
        Office2007Ribbon
    End Enum

    Public Enum BackHatchStyle
        [Default] = 0
        None
        Horizontal
        Vertical
        ForwardDiagonal
        BackwardDiagonal
        Cross
        DiagonalCross
    End Enum

    Public Enum ToolTipImage
        [Default] = 0
        None
        [Error]
        Info
        Warning
        Question
    End Enum

    ''' <summary>Font settings of an appearance.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class FontData
        Public Property Bold As DefaultableBoolean
        Public Property Italic As DefaultableBoolean
        Public Property Underline As DefaultableBoolean
        Public Property Strikeout As DefaultableBoolean
        Public Property Name As String
        Public Property SizeInPoints As Single

        Public Property BoldAsString As String
            Get
                Return Bold.ToString()
            End Get
            Set(value As String)
                Bold = ParseBool(value)
            End Set
        End Property

        Public Property ItalicAsString As String
            Get
                Return Italic.ToString()
            End Get
            Set(value As String)
                Italic = ParseBool(value)
            End Set
        End Property

        Private Shared Function ParseBool(value As String) As DefaultableBoolean
            If String.IsNullOrEmpty(value) Then Return DefaultableBoolean.Default
            Return CType([Enum].Parse(GetType(DefaultableBoolean), value, True), DefaultableBoolean)
        End Function

        ''' <summary>The font this data gives on top of a base font.</summary>
        Public Function ToFont(baseFont As Font) As Font
            If baseFont Is Nothing Then baseFont = Control.DefaultFont
            Dim style As FontStyle = baseFont.Style
            If Bold = DefaultableBoolean.True Then style = style Or FontStyle.Bold
            If Bold = DefaultableBoolean.False Then style = style And Not FontStyle.Bold
            If Italic = DefaultableBoolean.True Then style = style Or FontStyle.Italic
            If Underline = DefaultableBoolean.True Then style = style Or FontStyle.Underline
            Dim family As String = If(String.IsNullOrEmpty(Name), baseFont.FontFamily.Name, Name)
            Dim size As Single = If(SizeInPoints > 0, SizeInPoints, baseFont.SizeInPoints)
            If family = baseFont.FontFamily.Name AndAlso size = baseFont.SizeInPoints AndAlso style = baseFont.Style Then Return baseFont
            Return New Font(family, size, style)
        End Function

        Friend ReadOnly Property IsDefault As Boolean
            Get
                Return Bold = DefaultableBoolean.Default AndAlso Italic = DefaultableBoolean.Default AndAlso
                    Underline = DefaultableBoolean.Default AndAlso String.IsNullOrEmpty(Name) AndAlso SizeInPoints = 0
            End Get
        End Property
    End Class

    ''' <summary>Colours, image, alignment and font the designers set on an element.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class Appearance
        Public Sub New()
        End Sub

        Public Sub New(key As String)
            Me.Key = key
        End Sub

        Public Property Key As String
        Public Property BackColor As Color = Color.Empty
        Public Property BackColor2 As Color = Color.Empty
        Public Property BackColorDisabled As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property ForeColorDisabled As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderColor3DBase As Color = Color.Empty
        Public Property BackGradientStyle As GradientStyle
        Public Property BackGradientAlignment As GradientAlignment
        Public Property BackHatchStyle As BackHatchStyle
        Public Property ThemedElementAlpha As Alpha
        Public Property Image As Object
        Public Property ImageHAlign As HAlign
        Public Property ImageVAlign As VAlign
        Public Property TextHAlign As HAlign
        Public Property TextVAlign As VAlign
        Public Property TextTrimming As TextTrimming
        Public Property Cursor As Cursor
        Public ReadOnly Property FontData As New FontData

        Public Property TextHAlignAsString As String
            Get
                Return TextHAlign.ToString()
            End Get
            Set(value As String)
                TextHAlign = If(String.IsNullOrEmpty(value), HAlign.Default, CType([Enum].Parse(GetType(HAlign), value, True), HAlign))
            End Set
        End Property

        Public Property TextVAlignAsString As String
            Get
                Return TextVAlign.ToString()
            End Get
            Set(value As String)
                TextVAlign = If(String.IsNullOrEmpty(value), VAlign.Default, CType([Enum].Parse(GetType(VAlign), value, True), VAlign))
            End Set
        End Property

        ''' <summary>The image as a System.Drawing.Image (Nothing when it is an index or key).</summary>
        Friend ReadOnly Property ImageValue As Image
            Get
                Return TryCast(Image, Image)
            End Get
        End Property

        ''' <summary>Puts the set colours and font onto a Windows Forms control.</summary>
        Friend Sub ApplyTo(target As Control)
            If target Is Nothing Then Return
            If Not BackColor.IsEmpty AndAlso BackColor.A = 255 Then target.BackColor = BackColor
            If Not ForeColor.IsEmpty Then target.ForeColor = ForeColor
            If Not FontData.IsDefault Then target.Font = FontData.ToFont(target.Font)
        End Sub

        ''' <summary>Puts the set colours, font and image onto a tool strip item.</summary>
        Friend Sub ApplyTo(target As ToolStripItem)
            If target Is Nothing Then Return
            If Not BackColor.IsEmpty AndAlso BackColor.A = 255 Then target.BackColor = BackColor
            If Not ForeColor.IsEmpty Then target.ForeColor = ForeColor
            If Not FontData.IsDefault Then target.Font = FontData.ToFont(target.Font)
            If ImageValue IsNot Nothing Then target.Image = ImageValue
        End Sub

        Friend Shared Function ToContentAlignment(h As HAlign, v As VAlign, defaultH As HAlign) As ContentAlignment
            If h = HAlign.Default Then h = defaultH
            Dim col As Integer = If(h = HAlign.Right, 2, If(h = HAlign.Center, 1, 0))
            Dim row As Integer = If(v = VAlign.Bottom, 2, If(v = VAlign.Top, 0, 1))
            Return CType(1 << (row * 4 + col), ContentAlignment)
        End Function
    End Class

    ''' <summary>What the tabs, toolbars, tools and panels collections share: their items in order,
    ''' found by index or, ignoring case, by key.</summary>
    Public MustInherit Class KeyedItems(Of T)
        Implements IEnumerable

        Protected ReadOnly Items As New List(Of T)
        Private ReadOnly _keyOf As Func(Of T, String)

        Protected Sub New(keyOf As Func(Of T, String))
            _keyOf = keyOf
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As T
            Get
                Return Items(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(key As String) As T
            Get
                Dim i As Integer = Items.FindIndex(Function(x) String.Equals(_keyOf(x), key, StringComparison.OrdinalIgnoreCase))
                If i < 0 Then Throw New KeyNotFoundException("Key not found: " & key)
                Return Items(i)
            End Get
        End Property

        Public Function Exists(key As String) As Boolean
            Return Items.Exists(Function(x) String.Equals(_keyOf(x), key, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Function IndexOf(value As T) As Integer
            Return Items.IndexOf(value)
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Items.GetEnumerator()
        End Function
    End Class

End Namespace
