' On focus, the form passes the group and "pgaji" to EMCorpuser1.F_frmrights and then sets its
' toolbar tools; on activation it moves focus to CBoDep.
Partial Public Class FrmGaji
    Inherits System.Windows.Forms.Form

    Private Sub FrmGaji_GotFocus(sender As Object, e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "pgaji")
        TBarM.Tools(2).SharedProps.Enabled = False
        ' Tool 3 is enabled when either flag equals 1; any other values disable it.
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
    End Sub

    Private Sub FrmGaji_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        CBoDep.Select()
    End Sub
End Class
