' On every focus, reapplies group rights through F_frmrights, then keeps toolbar tool 2 disabled
' and enables tool 3 only when intPreview or intPrint equals 1.
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Partial Public Class FrmGroup
    Inherits System.Windows.Forms.Form

    Private Sub FrmGroup_GotFocus(sender As Object, e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(strgrp, "group")
        ' This runs after F_frmrights, so tool 2 ends up disabled whatever that call set.
        TBarM.Tools(2).SharedProps.Enabled = False

        ' Any other values, including 0, leave tool 3 disabled.
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
    End Sub

End Class
