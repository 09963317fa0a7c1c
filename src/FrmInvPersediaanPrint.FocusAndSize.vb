' When activated, the form moves focus to DTPTgl1; when it gets focus, it calls F_frmrights with
' strgrp and "lapinvpersediaan", then resizes to 504 high and at most 900 wide.
Partial Public Class FrmInvPersediaanPrint
    Inherits System.Windows.Forms.Form

    Private Sub FrmInvPersediaanPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        DTPTgl1.Focus()
    End Sub

    Private Sub FrmInvPersediaanPrint_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        Dim GUser As NorneMexUser
        Dim FrmMain As FrmMain = Me.MdiParent
        GUser = New NorneMexUser
        GUser.F_frmrights(strgrp, "lapinvpersediaan")

        ' The width is capped at the MDI parent's width: a parent 1024 wide gives 900x504, and one
        ' 800 wide gives 800x504.
        If FrmMain.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(FrmMain.Width, 504)
        End If
    End Sub

End Class
