' Two radio buttons hide or show the CBoSDe list; choosing the second shows it and fills in the
' first row's first cell when there is one.
Partial Public Class FrmInvPersediaanSEVPrint
    Inherits System.Windows.Forms.Form

    Private Sub RBtn1_Click(sender As Object, e As EventArgs) Handles RBtn1.Click
        CBoSDe.Visible = False
    End Sub

    Private Sub RBtn2_Click(sender As Object, e As EventArgs) Handles RBtn2.Click
        CBoSDe.Visible = True
        ' With no rows, the combo's text is left as it was.
        If CBoSDe.Rows.Count > 0 Then
            CBoSDe.Text = CBoSDe.Rows(0).Cells(0).Text
        End If
    End Sub
End Class
