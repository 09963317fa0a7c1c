' Handles keyboard and mouse entry for the activity grid bound to DtKegiatan, and flags unsaved
' changes when the job location, job type, remarks or shift controls change. The grid handlers
' move the active cell by column name, append rows whose column 0 is one more than the row above
' and whose column 8 is 1, and send F2 so each newly activated cell opens for editing. The other
' handlers compare the current value with a stored old value (oldslingk_pekerjaan, oldsjns_pek,
' oldsket_kondisi, oldskerja_shift). On a difference they colour the active tabs of TabCtrl and
' TabCtr4 red and enable toolbar tool 1, gated by boobaru with intCreate, or intEdit with
' OldStrdst. These handlers only read those shared fields and flags, and nothing here resets the
' red colour or disables the tool again.
Imports System.Data
Imports MySql.Data.MySqlClient
Imports Microsoft
Imports System.Drawing
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports System.Data.Odbc

Partial Public Class FrmAkj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns grid keystrokes into cell navigation, like a spreadsheet. Delete, Backspace or a
    ''' missing active cell go to the first branch, which only seeds a first row on an empty grid.
    ''' Every other key is routed by the Select Case below.
    ''' </summary>
    Private Sub grdkegiatan_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdkegiatan.KeyUp
        ' Delete and Backspace never move the cursor: with an active cell they land here, the
        ' inner test fails and nothing happens.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(grdkegiatan.ActiveCell) Then
            ' VB's And evaluates both sides, but the Rows(...) calls below only run once the grid
            ' has no rows at all.
            If IsNothing(grdkegiatan.ActiveCell) And grdkegiatan.Rows.Count = 0 Then


                Dim dr As DataRow
                dr = DtKegiatan.NewRow
                ' Column 0 holds the running row number, starting at 1, and column 8 defaults to
                ' 1; every row-adding path below uses the same two defaults.
                dr(0) = 1
                dr(8) = 1
                DtKegiatan.Rows.Add(dr)
                ' Refresh makes the grid show the new DataTable row before it is activated by
                ' index; Rows.Count - 1 assumes grid row order matches DtKegiatan row order.
                grdkegiatan.Refresh()

                grdkegiatan.Rows(DtKegiatan.Rows.Count - 1).Activate()
                grdkegiatan.ActiveRow.Cells(1).Activate()
                ' SendKeys queues F2 to the focused control so the activated cell enters edit mode
                ' without an extra key press.
                SendKeys.Send("{F2}")

            End If
        Else
            ' Reached only when an active cell exists and the key was not Delete or Backspace, so
            ' ActiveCell and ActiveRow are safe to dereference here.
            Select Case e.KeyCode
                Case Keys.Enter, Keys.Right
                    Dim col As String
                    ' The lowercased column text is matched against fixed names. Enter or Right
                    ' from a named column activates the next cell index, e.g. "dari" activates
                    ' cell 3 and "jenis" activates cell 7. A column whose name matches none of
                    ' these does nothing.
                    col = grdkegiatan.ActiveCell.Column.ToString.ToLower
                    If col = "no" Then
                        grdkegiatan.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                    ElseIf col = "nama" Then
                        grdkegiatan.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                    ElseIf col = "dari" Then
                        grdkegiatan.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    ElseIf col = "sampai" Then
                        grdkegiatan.ActiveRow.Cells(4).Activate()
                        SendKeys.Send("{F2}")
                    ElseIf col = "alamat" Then
                        grdkegiatan.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                    ElseIf col = "tlp" Then
                        grdkegiatan.ActiveRow.Cells(6).Activate()
                        SendKeys.Send("{F2}")
                    ElseIf col = "jenis" Then
                        grdkegiatan.ActiveRow.Cells(7).Activate()
                        SendKeys.Send("{F2}")
                    ElseIf col = "jabatan" Then
                        ' From "jabatan" the cursor passes through cell 8 and then moves straight
                        ' to the next row, so Enter on the last named column acts as a line break.
                        grdkegiatan.ActiveRow.Cells(8).Activate()
                        SendKeys.Send("{F2}")
                        Dim ColNo As Integer
                        ColNo = grdkegiatan.ActiveCell.Column.Index
                        ' On any row but the last, the cursor moves to cell 1 of the row below; on
                        ' the last row the else branch appends a new row instead.
                        If grdkegiatan.ActiveRow.Index < grdkegiatan.Rows.Count - 1 Then
                            grdkegiatan.Rows(grdkegiatan.ActiveRow.Index + 1).Activate()
                            grdkegiatan.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")
                        ElseIf grdkegiatan.ActiveRow.Index = grdkegiatan.Rows.Count - 1 Then
                            Dim dr As DataRow
                            dr = DtKegiatan.NewRow
                            ' The new row number is the active row's number plus one; e.g. a last
                            ' row numbered 4 produces a row numbered 5.
                            dr(0) = grdkegiatan.ActiveRow.Cells(0).Value + 1
                            dr(8) = 1
                            DtKegiatan.Rows.Add(dr)
                            grdkegiatan.Refresh()

                            grdkegiatan.Rows(DtKegiatan.Rows.Count - 1).Activate()

                            ' Rows.Count already includes the new row, so an odd count gives khaki
                            ' banding, e.g. the 3rd row is khaki and the 4th keeps the default
                            ' look.
                            If grdkegiatan.Rows.Count Mod 2 = 1 Then
                                grdkegiatan.ActiveRow.CellAppearance.BackColor = Color.Khaki
                                grdkegiatan.ActiveRow.CellAppearance.BackColor2 = Color.White
                                grdkegiatan.ActiveRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                            End If


                            ' New rows always start editing at cell 1, skipping the auto-numbered
                            ' column 0.
                            grdkegiatan.ActiveRow.Cells(1).Activate()

                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")
                        End If
                    End If
                    'Down
                Case Keys.Down
                    ' Down keeps the current column index. On the last row it appends a row with
                    ' the same defaults and banding as Enter. Otherwise it moves to the row below.
                    Dim ColNo As Integer
                    ColNo = grdkegiatan.ActiveCell.Column.Index
                    If grdkegiatan.ActiveRow.Index = grdkegiatan.Rows.Count - 1 Then
                        Dim dr As DataRow
                        dr = DtKegiatan.NewRow
                        dr(0) = grdkegiatan.ActiveRow.Cells(0).Value + 1
                        dr(8) = 1
                        DtKegiatan.Rows.Add(dr)
                        grdkegiatan.Refresh()
                        grdkegiatan.Rows(DtKegiatan.Rows.Count - 1).Activate()
                        ' Unlike Enter, the same column stays active on the new row rather than
                        ' jumping to cell 1.
                        grdkegiatan.ActiveRow.Cells(ColNo).Activate()
                        If grdkegiatan.Rows.Count Mod 2 = 1 Then
                            grdkegiatan.ActiveRow.CellAppearance.BackColor = Color.Khaki
                            grdkegiatan.ActiveRow.CellAppearance.BackColor2 = Color.White
                            grdkegiatan.ActiveRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                        End If
                        SendKeys.Send("{F2}")
                    ElseIf grdkegiatan.ActiveRow.Index < grdkegiatan.Rows.Count - 1 Then
                        grdkegiatan.Rows(grdkegiatan.ActiveRow.Index + 1).Activate()
                        grdkegiatan.ActiveRow.Cells(ColNo).Activate()
                        SendKeys.Send("{F2}")
                    End If
                    'Up
                Case Keys.Up
                    ' Up keeps the column index and moves one row up; on the first row (index 0)
                    ' it does nothing and never adds rows.
                    Dim ColNo As Integer
                    ColNo = grdkegiatan.ActiveCell.Column.Index
                    If grdkegiatan.ActiveRow.Index > 0 Then
                        grdkegiatan.Rows(grdkegiatan.ActiveRow.Index - 1).Activate()
                        grdkegiatan.ActiveRow.Cells(ColNo).Activate()
                        SendKeys.Send("{F2}")
                    End If
                    'Left
                Case Keys.Left
                    ' Left steps to a lower cell index than Enter from the same column, e.g.
                    ' "dari" activates cell 2 and "jabatan" activates cell 7.
                    Dim col As String
                    col = grdkegiatan.ActiveCell.Column.ToString.ToLower
                    ' From "no" the cursor wraps to cell 1 of the previous row; on the first row
                    ' nothing happens.
                    If col = "no" Then
                        If grdkegiatan.ActiveRow.Index > 0 Then
                            grdkegiatan.Rows(grdkegiatan.ActiveRow.Index - 1).Activate()
                            grdkegiatan.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")
                        End If
                    ElseIf col = "nama" Then
                        grdkegiatan.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                    ElseIf col = "dari" Then
                        grdkegiatan.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                    ElseIf col = "sampai" Then
                        grdkegiatan.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    ElseIf col = "alamat" Then
                        grdkegiatan.ActiveRow.Cells(4).Activate()
                        SendKeys.Send("{F2}")
                    ElseIf col = "tlp" Then
                        grdkegiatan.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                    ElseIf col = "jenis" Then
                        grdkegiatan.ActiveRow.Cells(6).Activate()
                        SendKeys.Send("{F2}")
                    ElseIf col = "jabatan" Then
                        grdkegiatan.ActiveRow.Cells(7).Activate()
                        SendKeys.Send("{F2}")
                    End If


            End Select
        End If
    End Sub


    ''' <summary>
    ''' A click on an empty grid seeds the first row with the same defaults as the KeyUp path and
    ''' opens cell 1 for editing. Clicks on a grid that already has rows are left to the grid's own
    ''' handling.
    ''' </summary>
    Private Sub grdkegiatan_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles grdkegiatan.MouseClick
        If grdkegiatan.Rows.Count = 0 Then
            Dim dr As DataRow
            dr = DtKegiatan.NewRow
            dr(0) = 1
            dr(8) = 1
            DtKegiatan.Rows.Add(dr)
            grdkegiatan.Refresh()
            grdkegiatan.Rows(0).Activate()
            grdkegiatan.ActiveRow.Cells(1).Activate()

            ' With exactly one row the count is always odd here, so the seeded first row always
            ' gets the khaki banding.
            If grdkegiatan.Rows.Count Mod 2 = 1 Then
                grdkegiatan.ActiveRow.CellAppearance.BackColor = Color.Khaki
                grdkegiatan.ActiveRow.CellAppearance.BackColor2 = Color.White
                grdkegiatan.ActiveRow.CellAppearance.BackGradientStyle = GradientStyle.Default
            End If

            SendKeys.Send("{F2}")


        End If
    End Sub

    ''' <summary>
    ''' Marks the form dirty when the selected job location differs from oldslingk_pekerjaan. On a
    ''' new record (boobaru) intCreate must be 1. Otherwise intEdit must be 1 and OldStrdst must not
    ''' be "006", so records with that status never get flagged by this handler.
    ''' </summary>
    Private Sub Cmblps_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles Cmblps.SelectedValueChanged
        If Cmblps.Text <> oldslingk_pekerjaan Then
            If boobaru Then
                If intCreate = 1 Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus to Cmbjpk without running the change check. Any other key reruns the same
    ''' comparison as the value-changed handler, so typed text is also compared against
    ''' oldslingk_pekerjaan.
    ''' </summary>
    Private Sub Cmblps_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Cmblps.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Cmbjpk.Focus()
            Case Else
                If Cmblps.Text <> oldslingk_pekerjaan Then
                    If boobaru Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Same dirty-marking rule as the job location combo, comparing Cmbjpk's text with oldsjns_pek.
    ''' </summary>
    Private Sub Cmbjpk_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles Cmbjpk.SelectedValueChanged
        If Cmbjpk.Text <> oldsjns_pek Then
            If boobaru Then
                If intCreate = 1 Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus on to tboxket without a change check; other keys compare the typed text
    ''' with oldsjns_pek.
    ''' </summary>
    Private Sub Cmbjpk_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Cmbjpk.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxket.Focus()
            Case Else
                If Cmbjpk.Text <> oldsjns_pek Then
                    If boobaru Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter keeps focus on tboxket itself, so the Enter chain Cmblps → Cmbjpk → tboxket stops
    ''' here. Other keys compare the text with oldsket_kondisi, so each keystroke that leaves the
    ''' text different flags the change.
    ''' </summary>
    Private Sub tboxket_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tboxket.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxket.Focus()
            Case Else
                If tboxket.Text <> oldsket_kondisi Then
                    If boobaru Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The test uses the stored shift value, not the radio button's state. Clicking shift 1 when
    ''' oldskerja_shift is "2" flags a change, and clicking it when the stored value is already "1"
    ''' does not. Focus then moves to txtboxshift1 in either case.
    ''' </summary>
    Private Sub Rbtshift1_Click(sender As Object, e As System.EventArgs) Handles Rbtshift1.Click
        If oldskerja_shift <> "1" Then
            If boobaru Then
                If intCreate = 1 Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
        txtboxshift1.Focus()
    End Sub

    ''' <summary>
    ''' Mirrors the shift 1 handler, flagging a change only when the stored shift is not "2"; focus
    ''' also moves to txtboxshift1, the same box as for shift 1.
    ''' </summary>
    Private Sub Rbtshift2_Click(sender As Object, e As System.EventArgs) Handles Rbtshift2.Click
        If oldskerja_shift <> "2" Then
            If boobaru Then
                If intCreate = 1 Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
        txtboxshift1.Focus()
    End Sub

End Class
