' On focus, checks rights for "pkpromosi" and sets two toolbar tools; on activation, puts the
' cursor in TBoxNo.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Partial Public Class FrmSM
    Inherits System.Windows.Forms.Form

    Private Sub FrmSM_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        F_frmrights(strgrp, "pkpromosi")

        ' Tool 2 is disabled on every focus.
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        ' Tool 3 is enabled if either flag equals 1.
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools.Item(3).SharedProps.Enabled = True
        Else
            TBarM.Tools.Item(3).SharedProps.Enabled = False
        End If
    End Sub
    Private Sub FrmSM_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxNo.Select()
    End Sub
End Class
