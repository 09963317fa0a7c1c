' Stand-in for the Infragistics library (Infragistics.Win.Misc): group box, button and panel built on the Windows Forms ones.
Imports Infragistics.Win

Namespace Infragistics.Win.Misc

    Public Enum GroupBoxHeaderPosition
        [Default] = 0
        TopOnBorder
        TopInsideBorder
        TopOutsideBorder
        TopLeftOutsideBorder
        TopLeftBorder
        TopCenter
        Top
        BottomOnBorder
        BottomLeft
        BottomCenter
        Left
        Center
        Overlap
        OverUpperBorder
        OnBorderTopLeft
    End Enum

    Public Enum GroupBoxCaptionAlignment
        [Default] = 0
        Near
        Center
        Far
        Justify
        Justification
        Top
        Left
        Right
        LeftCenter
        InsideCenter
        OverBorder
    End Enum

    Public Enum GroupBoxViewStyle
        [Default] = 0
        Office2000
        OfficeXP
        Office2003
        XP
        XPCommandArea
        Office2007
    End Enum

    ''' <summary>A GroupBox holding the appearances the designers set.</summary>
    Public Class UltraGroupBox
        Inherits GroupBox
        Implements System.ComponentModel.ISupportInitialize

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Private _appearance As Appearance

        Public Property HeaderAppearance As Appearance
        Public Property ContentAreaAppearance As Appearance
        Public Property HeaderBorderStyle As UIElementBorderStyle
        Public Property BorderStyle As UIElementBorderStyle
        Public Property HeaderPosition As GroupBoxHeaderPosition
        Public Property CaptionAlignment As GroupBoxCaptionAlignment
        Public Property ViewStyle As GroupBoxViewStyle

        Public Property Appearance As Appearance
            Get
                Return _appearance
            End Get
            Set(value As Appearance)
                _appearance = value
                If value IsNot Nothing Then value.ApplyTo(Me)
            End Set
        End Property
    End Class

    ''' <summary>A Button showing its appearance's colours and image.</summary>
    Public Class UltraButton
        Inherits Button

        Private _appearance As Appearance

        Public Property ButtonStyle As UIElementBorderStyle

        Public Property Appearance As Appearance
            Get
                Return _appearance
            End Get
            Set(value As Appearance)
                _appearance = value
                If value Is Nothing Then Return
                value.ApplyTo(Me)
                If value.ImageValue IsNot Nothing Then
                    Image = value.ImageValue
                    ImageAlign = Appearance.ToContentAlignment(value.ImageHAlign, value.ImageVAlign, HAlign.Left)
                End If
                If value.TextHAlign <> HAlign.Default OrElse value.TextVAlign <> VAlign.Default Then TextAlign = Appearance.ToContentAlignment(value.TextHAlign, value.TextVAlign, HAlign.Center)
            End Set
        End Property
    End Class

    ''' <summary>A Panel whose controls go into its ClientArea.</summary>
    Public Class UltraPanel
        Inherits Panel

        Private ReadOnly _clientArea As New UltraPanelClientArea With {.Dock = DockStyle.Fill}

        Public Sub New()
            Controls.Add(_clientArea)
        End Sub

        Public ReadOnly Property ClientArea As UltraPanelClientArea
            Get
                Return _clientArea
            End Get
        End Property

        Public Property Appearance As Appearance
    End Class

    ''' <summary>The area of an UltraPanel that holds its controls.</summary>
    Public Class UltraPanelClientArea
        Inherits Panel
        Implements System.ComponentModel.ISupportInitialize

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
