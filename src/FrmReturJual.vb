' A form whose toolbar handler closes the form when tool index 4 is clicked; no other tool has any
' effect.
Imports Infragistics.Win
Public Class FrmReturJual

    Private Sub FrmReturJual_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub TbarM_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        ' Tools are matched by index, not by key, so reordering the toolbar changes which tool
        ' closes the form.
        Select Case e.Tool.Index
            Case 0
            Case 1
            Case 4
                Me.Close()
        End Select
    End Sub
End Class
