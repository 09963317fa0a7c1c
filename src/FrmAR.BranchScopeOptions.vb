' Shows or hides Label4 and CboBra1 from two radio buttons: checking RbtnJenis1 hides them, and
' checking RbtnJenis2 shows them.
Partial Public Class FrmAR
    Inherits System.Windows.Forms.Form

    Private Sub RbtnJenis1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbtnJenis1.CheckedChanged
        ' CheckedChanged also fires when the button loses its check, so this handler acts only
        ' when RbtnJenis1 becomes checked.
        If RbtnJenis1.Checked = True Then
            Label4.Visible = False
            CboBra1.Visible = False
        End If
    End Sub
    Private Sub RbtnJenis2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbtnJenis2.CheckedChanged
        If RbtnJenis2.Checked = True Then
            Label4.Visible = True
            CboBra1.Visible = True
        End If
    End Sub
End Class
