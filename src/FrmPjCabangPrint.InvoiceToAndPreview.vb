' Lets the user pick or type an invoice number, checks it with FTampil1 on Enter, then previews it
' through the print routine that matches the checked radio button.
Partial Public Class FrmPjCabangPrint
    Inherits System.Windows.Forms.Form

    Private Sub TBoxInvB_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxInvB.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxInvB.Text = FrmInv.FBrw("trno", TBoxInvB.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxInvB.Text.Trim <> "" Then
                ' A false result rejects the number: the box is cleared and keeps focus, so focus
                ' never moves on to the preview button.
                If Not FTampil1(TBoxInvB.Text) Then
                    ErrProv.SetError(TBoxInvB, "No. Invoice tidak ketemu")
                    TBoxInvB.Text = ""
                    TBoxInvB.Focus()
                    Exit Sub
                End If
            End If
            ' Blank text skips the check and goes straight to the preview button.
            BtnPreview.Focus()
        End If
    End Sub
    Private Sub TBoxInvB_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxInvB.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxInvB.Text = FrmInv.FBrw("trno", TBoxInvB.Text)
        End If
    End Sub

    Private Sub BtnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        ' These are separate Ifs, so each checked option runs its own print routine.
        If RBtnCust.Checked = True Then
            Printcustomer()
        End If
        If RBtnCab.Checked = True Then
            Printcabang()
        End If
        If RBtnSupp.Checked = True Then
            Printsupplier()
        End If

    End Sub
End Class
