Partial Public Class FrmPersonaliaHari
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Activated fires every time the form becomes the active window, not just the first time, so
    ''' switching back from another window or dialog also moves focus to NUDThn and drops the user's
    ''' place in any grid or tab.
    ''' </summary>
    Private Sub FrmPersonaliaHari_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Focus only takes effect when the control can receive focus. Calling it in Load has no
        ' effect because the form is not shown yet; by Activated it is. If NUDThn is on a tab page
        ' that is not selected, the call does nothing.
        NUDThn.Focus()
    End Sub

End Class
