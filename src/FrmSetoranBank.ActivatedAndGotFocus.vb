Imports MySql.Data.MySqlClient

Partial Public Class FrmSetoranBank
    Inherits System.Windows.Forms.Form

    Private Sub FrmSetoranBank_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxNo.Select()
    End Sub

    Private Sub FrmSetoranBank_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "setorbank")
        ' Tool 2 is disabled on every focus, whatever the rights check did.
        Me.TBarM.Tools.Item(2).SharedProps.Enabled = False
        ' Tool 3 is enabled if either the preview or the print flag equals 1; otherwise it is
        ' disabled.
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            Me.TBarM.Tools.Item(3).SharedProps.Enabled = True
        Else
            Me.TBarM.Tools.Item(3).SharedProps.Enabled = False
        End If

    End Sub

End Class
