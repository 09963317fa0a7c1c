' Checks a number typed into TBoxInvB against the trhinvfa table and sends the preview button to
' one of six print routines. Pressing Enter runs a count query for the current branch. If nothing
' is found, the box is flagged and cleared; otherwise focus moves to BtnPreview. The routine
' chosen depends on which radio button is set and on the ChkTunai and ChkAR checkboxes. Group
' rights are reapplied both when the form loads and when it gets focus.
Imports MySql.Data.MySqlClient
Partial Public Class FrmPjTunaiPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when the count for branch strgbra and strpono is above zero. A query error
    ''' shows a message box and leaves the count at 0, so the result is False.
    ''' </summary>
    Private Function FTampil1(ByVal strpono As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim Conn As New MySqlConnection
        Conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        Dim myData As MySqlDataReader
        Dim HitString As String
        Dim Jlhdt As Integer = 0
        FTampil1 = False

        HitString = "select count(`trno`) as jlh from trhinvfa " & _
                              "where `branch`=@branch and `trno` =@trno"
        Try
            Conn.Open()
            Dim myCmd As New MySqlCommand(HitString, Conn)
            myCmd.Parameters.AddWithValue("@branch", strgbra)
            myCmd.Parameters.AddWithValue("@trno", strpono)
            myData = myCmd.ExecuteReader
            While myData.Read
                ' A count query returns one row, and the DBNull guard keeps Jlhdt at 0 if the
                ' value is empty.
                Jlhdt = IIf(IsDBNull(myData.Item("jlh")), 0, myData.Item("jlh"))
            End While
            myData.Close()
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        ' Close sits after the Try block, so it runs on error as well.
        Conn.Close()
        If Jlhdt > 0 Then FTampil1 = True

        Me.Cursor = Cursors.Default
    End Function

    Private Sub TBoxInvB_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxInvB.KeyUp
        If e.KeyCode = Keys.F1 Then
            ' F1 here and right-click below both fill the box from FrmInv.FBrw, passing in the
            ' current text as a starting value.
            TBoxInvB.Text = FrmInv.FBrw("trno", TBoxInvB.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            ' Blank text skips the lookup and still moves focus to BtnPreview.
            If TBoxInvB.Text.Trim <> "" Then
                If Me.FTampil1(TBoxInvB.Text) = False Then
                    ErrProv.SetError(TBoxInvB, "No. Invoice tidak ketemu")
                    TBoxInvB.Text = ""
                    TBoxInvB.Focus()
                    Exit Sub
                End If
            End If
            BtnPreview.Focus()
        End If
    End Sub

    Private Sub TBoxInvB_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxInvB.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxInvB.Text = FrmInv.FBrw("trno", TBoxInvB.Text)
        End If
    End Sub

    Private Sub FrmPjTunaiPrint_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(strgrp, "LapPjlPenjualanTunaiAR")
    End Sub

    Private Sub FrmPjTunaiPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(strgrp, "LapPjlPenjualanTunaiAR")

        Dim ifrm As FrmMain = CType(Me.MdiParent, FrmMain)
        ' Width follows the MDI parent but is capped at 900. For example, a 760-wide parent gives
        ' a 760x504 form.
        If ifrm.Width >= 900 Then
            Me.Size = New System.Drawing.Size(900, 504)
        Else
            Me.Size = New System.Drawing.Size(ifrm.Width, 504)
        End If
    End Sub

    Private Sub BtnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        If RBtnTeam.Checked = True Then
            ' Both boxes checked or neither checked runs the combined routine, while exactly one
            ' checked runs its own. The three conditions never overlap, and nothing runs if
            ' neither radio button is set.
            If (ChkTunai.Checked = True And ChkAR.Checked = True) Or (ChkTunai.Checked = False And ChkAR.Checked = False) Then
                cetakTunaiAR_tm()
            End If
            If ChkTunai.Checked = True And ChkAR.Checked = False Then
                cetakTunai_tm()
            End If
            If ChkTunai.Checked = False And ChkAR.Checked = True Then
                cetakAR_tm()
            End If
        End If

        If RBtnSales.Checked = True Then
            If (ChkTunai.Checked = True And ChkAR.Checked = True) Or (ChkTunai.Checked = False And ChkAR.Checked = False) Then
                cetakTunaiAR_sl()
            End If
            If ChkTunai.Checked = True And ChkAR.Checked = False Then
                cetakTunai_sl()
            End If
            If ChkTunai.Checked = False And ChkAR.Checked = True Then
                cetakAR_sl()
            End If
        End If
    End Sub

    Private Sub RBtnSales_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtnSales.CheckedChanged
        ' Only the chooser that matches the selected radio button stays visible.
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
