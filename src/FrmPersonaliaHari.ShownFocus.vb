Partial Public Class FrmPersonaliaHari
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shown fires only the first time the form is displayed, so switching back from another window
    ''' or dialog leaves focus where the user left it in any grid or tab.
    ''' </summary>
    Private Sub FrmPersonaliaHari_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Focus only takes effect when the control can receive focus. Calling it in Load has no
        ' effect because the form is not shown yet; by Shown it is. If NUDThn is on a tab page
        ' that is not selected, the call does nothing.
        NUDThn.Focus()
    End Sub

End Class
