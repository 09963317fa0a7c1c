''' <summary>
''' Hides the TbarMgr and TSBar bars on FrmMain each time this form is activated and shows them
''' again when it starts closing; its Load handler does nothing.
''' </summary>
Public Class FrmSaver

    Private Sub FrmSaver_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        FrmMain.TbarMgr.Visible = False
        FrmMain.TSBar.Visible = False
    End Sub

    ''' <summary>
    ''' This runs before a close can be cancelled, so a cancelled close leaves both bars visible
    ''' until the form is next activated.
    ''' </summary>
    Private Sub FrmSaver_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        FrmMain.TbarMgr.Visible = True
        FrmMain.TSBar.Visible = True
    End Sub

    Private Sub FrmSaver_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

End Class
