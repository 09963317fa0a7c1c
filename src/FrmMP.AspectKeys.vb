' Tracks edits on the form's data-entry controls and turns on a single toolbar command, tool 1 of
' TBarM, once an entry differs from the value held in its matching Old field. Every handler
' applies the same gate. When boobaru is True, the command turns on only if intCreate equals 1.
' Otherwise it turns on only if intEdit equals 1 and OldStrdst is not "006". The handlers only
' read the Old fields, boobaru, intCreate, intEdit and OldStrdst, so those must be set before the
' user types. Pressing Enter moves focus along a fixed chain through a seven-row, four-column grid
' of text boxes and on to TBoxNik, and no handler here ever sets the command's Enabled back to
' False.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Partial Public Class FrmMP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This handles the first box of the grid. Enter only moves focus, and releasing any other key,
    ''' including Tab, arrows or Shift, reruns the change check. Grid boxes are named TBox plus row
    ''' then column, while their stored fields are named OldIntA plus column then row. So TBox11
    ''' pairs with OldIntA11, TBox12 with OldIntA21 and TBox23 with OldIntA32.
    ''' </summary>
    Private Sub TBox11_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox11.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox12.Focus()
            Case Else
                ' The test compares text: the stored value's ToString form is checked against what
                ' is typed. Text that means the same number in another form, such as one with a
                ' leading zero, still counts as a change.
                If TBox11.Text <> OldIntA11.ToString Then
                    ' The gate has two branches. With boobaru True, intCreate must equal 1;
                    ' otherwise intEdit must equal 1 and OldStrdst must not be "006". For example,
                    ' boobaru False, intEdit 1 and OldStrdst "006" leave the command as it was.
                    If boobaru = True Then
                        If intCreate = 1 Then
                            ' Item(1) picks the tool by its index in the TBarM.Tools collection,
                            ' so adding or reordering tools changes which command every handler in
                            ' this file enables.
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        ' Not binds looser than =, so this reads as intEdit = 1 And Not (OldStrdst
                        ' = "006").
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This box is row 1, column 2, and is checked against OldIntA21, whose digits are the reverse
    ''' of the box's.
    ''' </summary>
    Private Sub TBox12_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox12.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox13.Focus()
            Case Else
                If TBox12.Text <> OldIntA21.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This box is row 1, column 3, paired with OldIntA31 by the same reversed indexing.
    ''' </summary>
    Private Sub TBox13_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox13.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox14.Focus()
            Case Else
                If TBox13.Text <> OldIntA31.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This is the last box of row 1, and Enter carries focus to TBox21 at the start of row 2.
    ''' </summary>
    Private Sub TBox14_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox14.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox21.Focus()
            Case Else
                ' The fourth column compares against OldStrAP plus the row number directly, with
                ' no ToString, so the typed text must match the stored text exactly for the
                ' command to stay untouched.
                If TBox14.Text <> OldStrAP1 Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This box is row 2, column 1, paired with OldIntA12. Grid handlers differ only in their box,
    ''' their stored field and their Enter target, so a change to the gate must be made in each of
    ''' them to keep the boxes behaving alike.
    ''' </summary>
    Private Sub TBox21_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox21.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox22.Focus()
            Case Else
                If TBox21.Text <> OldIntA12.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This box is row 2, column 2. OldIntA22 is one of the pairs where the reversed indexing
    ''' yields the same name as the box.
    ''' </summary>
    Private Sub TBox22_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox22.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox23.Focus()
            Case Else
                If TBox22.Text <> OldIntA22.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This box is row 2, column 3, paired with OldIntA32. When OldIntA32.ToString gives "7",
    ''' typing "7" leaves the command untouched, while "7 " with a trailing space enables it.
    ''' </summary>
    Private Sub TBox23_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox23.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox24.Focus()
            Case Else
                If TBox23.Text <> OldIntA32.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This is the end of row 2, checked against OldStrAP2, and Enter moves on to TBox31.
    ''' </summary>
    Private Sub TBox24_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox24.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox31.Focus()
            Case Else
                If TBox24.Text <> OldStrAP2 Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Row 3 begins here, with the stored value in OldIntA13.
    ''' </summary>
    Private Sub TBox31_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox31.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox32.Focus()
            Case Else
                If TBox31.Text <> OldIntA13.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This box is row 3, column 2, compared with OldIntA23.
    ''' </summary>
    Private Sub TBox32_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox32.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox33.Focus()
            Case Else
                If TBox32.Text <> OldIntA23.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This box is row 3, column 3, compared with OldIntA33.
    ''' </summary>
    Private Sub TBox33_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox33.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox34.Focus()
            Case Else
                If TBox33.Text <> OldIntA33.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This is the end of row 3, matched as text to OldStrAP3, and Enter goes on to TBox41.
    ''' </summary>
    Private Sub TBox34_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox34.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox41.Focus()
            Case Else
                If TBox34.Text <> OldStrAP3 Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Row 4 starts here, paired with OldIntA14.
    ''' </summary>
    Private Sub TBox41_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox41.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox42.Focus()
            Case Else
                If TBox41.Text <> OldIntA14.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This box is row 4, column 2, compared with OldIntA24.
    ''' </summary>
    Private Sub TBox42_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox42.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox43.Focus()
            Case Else
                If TBox42.Text <> OldIntA24.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This box is row 4, column 3, compared with OldIntA34.
    ''' </summary>
    Private Sub TBox43_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox43.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox44.Focus()
            Case Else
                If TBox43.Text <> OldIntA34.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This is the end of row 4, matched to OldStrAP4, and Enter moves to TBox51.
    ''' </summary>
    Private Sub TBox44_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox44.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox51.Focus()
            Case Else
                If TBox44.Text <> OldStrAP4 Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Row 5 starts here, paired with OldIntA15.
    ''' </summary>
    Private Sub TBox51_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox51.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox52.Focus()
            Case Else
                If TBox51.Text <> OldIntA15.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This box is row 5, column 2, compared with OldIntA25.
    ''' </summary>
    Private Sub TBox52_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox52.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox53.Focus()
            Case Else
                If TBox52.Text <> OldIntA25.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This box is row 5, column 3, compared with OldIntA35.
    ''' </summary>
    Private Sub TBox53_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox53.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox54.Focus()
            Case Else
                If TBox53.Text <> OldIntA35.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This is the end of row 5, matched to OldStrAP5, and Enter moves to TBox61.
    ''' </summary>
    Private Sub TBox54_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox54.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox61.Focus()
            Case Else
                If TBox54.Text <> OldStrAP5 Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Row 6 starts here, paired with OldIntA16.
    ''' </summary>
    Private Sub TBox61_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox61.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox62.Focus()
            Case Else
                If TBox61.Text <> OldIntA16.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This box is row 6, column 2, compared with OldIntA26.
    ''' </summary>
    Private Sub TBox62_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox62.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox63.Focus()
            Case Else
                If TBox62.Text <> OldIntA26.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This box is row 6, column 3, compared with OldIntA36.
    ''' </summary>
    Private Sub TBox63_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox63.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox64.Focus()
            Case Else
                If TBox63.Text <> OldIntA36.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This is the end of row 6, matched to OldStrAP6, and Enter moves to TBox71.
    ''' </summary>
    Private Sub TBox64_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox64.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox71.Focus()
            Case Else
                If TBox64.Text <> OldStrAP6 Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' The last row starts here, paired with OldIntA17.
    ''' </summary>
    Private Sub TBox71_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox71.KeyUp

        Select Case e.KeyCode
            Case Keys.Enter
                TBox72.Focus()
            Case Else
                If TBox71.Text <> OldIntA17.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select


    End Sub

    ''' <summary>
    ''' This box is row 7, column 2, compared with OldIntA27.
    ''' </summary>
    Private Sub TBox72_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox72.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox73.Focus()
            Case Else
                If TBox72.Text <> OldIntA27.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This box is row 7, column 3, compared with OldIntA37.
    ''' </summary>
    Private Sub TBox73_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox73.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox74.Focus()
            Case Else
                If TBox73.Text <> OldIntA37.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This is the last box of the grid, matched to OldStrAP7. Enter leaves the grid for TBoxNik,
    ''' ending the chain that started at TBox11.
    ''' </summary>
    Private Sub TBox74_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox74.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxNik.Focus()
            Case Else
                If TBox74.Text <> OldStrAP7 Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves focus to TBoxFasilitas, and other keys run the same change check as the grid.
    ''' </summary>
    Private Sub TBoxGaji_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxGaji.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxFasilitas.Focus()
            Case Else
                ' Unlike the grid boxes, this compares the control's Value with OldIntGaji rather
                ' than its text, so a difference in formatting alone does not count. Equal values,
                ' such as 2500 and 2500, leave the command off.
                If TBoxGaji.Value <> OldIntGaji Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' This runs on every click, even when RBtn1 is already selected.
    ''' </summary>
    Private Sub RBtn1_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn1.Click
        ' When Oldstrjenis is "1", a click on this button enables nothing. Any other stored value,
        ' such as "2", passes on to the same create or edit gate.
        If Not Oldstrjenis = "1" Then
            If boobaru = True Then
                If intCreate = 1 Then
                    Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                End If
            Else
                If intEdit = 1 And Not OldStrdst = "006" Then
                    Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                End If
            End If
        End If
        ' Focus moves to TBoxGaji after the gate, whether or not the command was enabled.
        Me.TBoxGaji.Focus()
    End Sub

    ''' <summary>
    ''' This mirrors RBtn1 for the stored value "2": with Oldstrjenis "2" the click enables nothing,
    ''' and with "1" it runs the gate.
    ''' </summary>
    Private Sub RBtn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn2.Click
        If Not Oldstrjenis = "2" Then
            If boobaru = True Then
                If intCreate = 1 Then
                    Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                End If
            Else
                If intEdit = 1 And Not OldStrdst = "006" Then
                    Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                End If
            End If
        End If
        ' This button sends focus to Dtp3 rather than TBoxGaji, again regardless of the gate's
        ' outcome.
        Me.Dtp3.Focus()
    End Sub

    ''' <summary>
    ''' Enter only moves focus to MTBoxT11. The total in MTboxT6 is recomputed on other keys only,
    ''' so pressing Enter alone leaves it as it was.
    ''' </summary>
    Private Sub MTboxT1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MTboxT1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                MTBoxT11.Focus()
            Case Else
                ' The total is recomputed on every key, so typing the stored value back sums the
                ' five boxes again. It runs before the rights check, so it updates even when the
                ' command stays off for lack of rights or a "006" status. For example, 100, 200,
                ' 0, 50 and 0 give 350.
                MTboxT6.Value = CDec(MTboxT1.Value + MTboxT2.Value + MTboxT3.Value + MTboxT4.Value + MTboxT5.Value)
                ' The command is turned on only while MTboxT1 differs from OldIntMI1.
                If MTboxT1.Value <> OldIntMI1 Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter moves focus to MTboxT2's partner box, and other keys refresh the total and run the
    ''' change check.
    ''' </summary>
    Private Sub MTboxT2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MTboxT2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' VB identifiers ignore case, so mTBoxT12 names the same member however its
                ' declaration capitalises it.
                mTBoxT12.Focus()
            Case Else
                ' This is the same five-field sum. Both handlers must list the same fields, or
                ' MTboxT6 will depend on which box was typed in last.
                MTboxT6.Value = CDec(MTboxT1.Value + MTboxT2.Value + MTboxT3.Value + MTboxT4.Value + MTboxT5.Value)
                ' MTboxT2's Value is compared with OldIntMI2 as a value, not text. A change in
                ' this box alone enables the command under the same gate as MTboxT1, even when
                ' MTboxT1 still matches OldIntMI1.
                If MTboxT2.Value <> OldIntMI2 Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TBarM.Tools.Item(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub

End Class
