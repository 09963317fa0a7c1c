' When the form gains focus, it calls F_frmrights with strgrp and "lappjlsum", then fits its width
' to the MDI parent.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports System.Math
Partial Public Class FrmPJSumPrint
    Inherits System.Windows.Forms.Form

    Private Sub FrmPJSumPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        DTPTgl1.Focus()
    End Sub

    Private Sub FrmPJSumPrint_GotFocus(sender As Object, e As System.EventArgs) Handles Me.GotFocus
        ' The cast assumes the form is shown as a child of FrmMain.
        Dim mainForm As FrmMain = CType(Me.MdiParent, FrmMain)
        Dim fri As New NorneMexUser
        fri.F_frmrights(strgrp, "lappjlsum")
        ' Width is capped at 900; a parent 760 wide gives 760 x 504.
        If mainForm.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(mainForm.Width, 504)
        End If
    End Sub

End Class
