' Stand-in for the Infragistics library (Infragistics.Win.UltraWinToolTip): a ToolTip that also holds UltraToolTipInfo per control.
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinToolTip

    Public Class UltraToolTipInfo
        Public Sub New()
        End Sub

        Public Sub New(toolTipText As String, toolTipImage As ToolTipImage, toolTipTitle As String, enabled As DefaultableBoolean)
            Me.ToolTipText = toolTipText
            Me.ToolTipImage = toolTipImage
            Me.ToolTipTitle = toolTipTitle
            Me.Enabled = enabled
        End Sub

        Public Property ToolTipText As String
        Public Property ToolTipTitle As String
        Public Property ToolTipImage As ToolTipImage
        Public Property Enabled As DefaultableBoolean
    End Class

    Public Class UltraToolTipManager
        Inherits ToolTip

        Private ReadOnly _infos As New Dictionary(Of Control, UltraToolTipInfo)

        Public Sub New()
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub

        Public Property ContainingControl As Control
        Public Property DisplayStyle As ToolTipDisplayStyle

        Public Sub SetUltraToolTip(control As Control, info As UltraToolTipInfo)
            _infos(control) = info
            SetToolTip(control, If(info Is Nothing OrElse info.Enabled = DefaultableBoolean.False, Nothing, info.ToolTipText))
        End Sub

        Public Function GetUltraToolTip(control As Control) As UltraToolTipInfo
            Dim info As UltraToolTipInfo = Nothing
            If Not _infos.TryGetValue(control, info) Then
                info = New UltraToolTipInfo With {.ToolTipText = GetToolTip(control)}
                _infos(control) = info
            End If
            Return info
        End Function

        ''' <summary>Shows the control's tool tip below it now.</summary>
        Public Sub ShowToolTip(control As Control)
            Dim text As String = GetToolTip(control)
            Dim info As UltraToolTipInfo = Nothing
            If _infos.TryGetValue(control, info) AndAlso Not String.IsNullOrEmpty(info.ToolTipText) Then text = info.ToolTipText
            If Not String.IsNullOrEmpty(text) Then Show(text, control, 0, control.Height, AutoPopDelay)
        End Sub
    End Class

End Namespace
