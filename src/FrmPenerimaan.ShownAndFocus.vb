Partial Public Class FrmPenerimaan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only when the form is first shown, so coming back to this window leaves the cursor
    ''' where the user left it, in a field or in the grid.
    ''' </summary>
    Private Sub FrmPenerimaan_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        TBoxNo.Select()
    End Sub

    Private Sub FrmPenerimaan_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles Me.GotFocus
        ' This call must come before the checks below, because they read intPreview and intPrint
        ' right after it for the "terima" rights of group strgrp.
        EMCorpuser1.F_frmrights(strgrp, "terima")
        ' Tool 2 is disabled every time, whatever rights the group has.
        TBarM.Tools(2).SharedProps.Enabled = False
        ' Tool 3 is enabled if the group has either right. For example, preview 0 with print 1
        ' still enables it. It is disabled only when both are not 1.
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
    End Sub

End Class
