' Puts the cursor in TBoxNo whenever the form activates; on focus, applies rights for "srnsev",
' then sets the states of toolbar tools 2 and 3.
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Imports System.Environment
Imports System.Type


Partial Public Class FrmMasukSEV
    Inherits System.Windows.Forms.Form

    Private Sub FrmMasukSEV_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxNo.Select()
    End Sub

    Private Sub FrmMasukSEV_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "srnsev")
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        ' Tool 3 is enabled if either flag equals 1; any other values disable it.
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools.Item(3).SharedProps.Enabled = True
        Else
            TBarM.Tools.Item(3).SharedProps.Enabled = False
        End If

    End Sub
End Class
