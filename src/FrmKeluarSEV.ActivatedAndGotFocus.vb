Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Documents
Imports Excel = Infragistics.Documents.Excel
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Partial Public Class FrmKeluarSEV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every activation, so focus goes back to the number box each time the user returns to
    ''' this window.
    ''' </summary>
    Private Sub FrmKeluarSEV_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.TBoxNo.Select()
    End Sub


    ''' <summary>
    ''' Rights are re-applied on every focus gain. The checks below read NorneMexMod.intPreview and
    ''' intPrint only after F_frmrights runs with the user's group and the "sinsev" key.
    ''' </summary>
    Private Sub FrmKeluarSEV_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "sinsev")
        ' Tools are addressed by position, so reordering the toolbar changes which button is
        ' affected. Saving is disabled here whatever the rights say.
        TBarM.Tools(2).SharedProps.Enabled = False

        ' Only the value 1 counts as allowed. Either flag is enough to enable printing, and any
        ' other value, such as 0 or 2, leaves it disabled.
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            ' This must be set explicitly because the state from an earlier focus gain stays in
            ' place until this handler runs again.
            TBarM.Tools(3).SharedProps.Enabled = False
        End If

    End Sub


End Class
