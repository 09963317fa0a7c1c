' Lets the user choose a receipt number and a sales-or-team grouping, then prints the matching
' report. F1 or a right-click fills the number from FBrw, and Enter checks it with FTampil1 before
' moving focus to Preview. The radio buttons decide which combo box is shown and which print
' routine Preview runs.
Imports MySql.Data.MySqlClient
Imports System.Security.Cryptography
Partial Public Class FrmPjUangTPrint
    Inherits System.Windows.Forms.Form

    Private Sub TBoxInvB_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxInvB.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxInvB.Text = FBrw("trno", TBoxInvB.Text)
        ElseIf e.KeyCode = Keys.Enter Then
            ' A blank entry skips the lookup and goes straight to Preview.
            If TBoxInvB.Text.Trim <> "" Then
                ' When FTampil1 returns False, the box is flagged, cleared and keeps focus so the
                ' user can retype.
                If Not FTampil1(TBoxInvB.Text) Then
                    ErrProv.SetError(TBoxInvB, "No. Terima tidak ketemu")
                    TBoxInvB.Text = ""
                    TBoxInvB.Focus()
                    Return
                End If
                ' Clears any error left by an earlier failed lookup.
                ErrProv.SetError(TBoxInvB, "")
            Else
                BtnPreview.Focus()
                Return
            End If
            BtnPreview.Focus()
        End If
    End Sub

    Private Sub TBoxInvB_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxInvB.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxInvB.Text = FBrw("trno", TBoxInvB.Text)
        End If
    End Sub

    Private Sub FrmPjUangTPrint_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' Rights are applied again on every focus, using the same key as Load.
        EMCorpuser1.F_frmrights(strgrp, "LapPjlPenjualanTunaiAR")
    End Sub

    Private Sub FrmPjUangTPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(strgrp, "LapPjlPenjualanTunaiAR")
        Dim x As FrmMain = Me.MdiParent
        ' The width is capped at 900: a parent 1200 wide gives 900x504, and one 800 wide gives
        ' 800x504.
        If x.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else : Me.Size = New Size(x.Width, 504)
        End If
    End Sub

    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        ' Each check is tested separately, so if neither button is checked nothing prints.
        If RBtnTeam.Checked = True Then
            Call cetakUangTerima_tm()
        End If
        If RBtnSales.Checked = True Then
            Call cetakUangTerima_sl()
        End If
    End Sub

    Private Sub RBtnSales_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtnSales.CheckedChanged
        Label3.Visible = True
        CboSales.Visible = True
        Label4.Visible = False
        CboTeam.Visible = False
    End Sub

    Private Sub RBtnTeam_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtnTeam.CheckedChanged
        Label3.Visible = False
        CboSales.Visible = False
        Label4.Visible = True
        CboTeam.Visible = True
    End Sub

End Class
