' On activation and focus, puts the cursor in the first date picker and fits the form to its MDI
' parent's width.
Imports System.Windows.Forms
Partial Public Class FrmPJEvaluasiPrint
    Inherits System.Windows.Forms.Form

    Private Sub FrmPJEvaluasiPrint_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        DTPTgl1.Focus()
    End Sub


    Private Sub FrmPJEvaluasiPrint_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        Dim MDIForm As FrmMain = CType(Me.MdiParent, FrmMain)
        Dim rights As New NorneMexUser
        rights.F_frmrights(strgrp, "lappjlslsep")

        ' Width is capped at 900: a 1200-wide parent gives 900x504, a 700-wide one gives 700x504,
        ' and the height stays fixed.
        If MDIForm.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(MDIForm.Width, 504)
        End If
    End Sub

End Class
