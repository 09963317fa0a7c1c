Imports System.Data.OleDb
Imports System.Data.Odbc
Partial Public Class FrmAkj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The date is checked only when a key is released, so a date changed with the mouse alone is
    ''' not flagged here. Enter moves focus on and is not treated as an edit.
    ''' </summary>
    Private Sub dtglmskkerja_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtglmskkerja.KeyUp
        ' KeyUp fires for every key, including arrows, Tab and modifiers. Those keys reach the
        ' comparison below but flag nothing unless the value itself differs from its baseline.
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter starts a focus chain that runs through the interview, note and decision
                ' boxes in that order and ends at tboxketkeputusan.
                tboxwawancara.Focus()
            Case Else
                ' Value is read once the picker has applied the key, so the comparison sees the
                ' edited date.
                Dim newtgglmskkerja As Date = dtglmskkerja.Value
                ' Compares calendar days only. A value on the same day but at a different time
                ' formats to the same eight digits, so it is not flagged as a change.
                If newtgglmskkerja.ToString("yyyyMMdd") <> oldstgl_mskkrj.Date.ToString("yyyyMMdd") Then
                    ' boobaru selects between the new-record rules and the existing-record rules.
                    ' Both branches flag in the same way and differ only in the condition they
                    ' check.
                    If boobaru Then
                        ' For a new record only intCreate = 1 allows flagging; any other value
                        ' leaves the tab and toolbar as they are.
                        If intCreate = 1 Then
                            ' Both appearances are set so the tab shows red whether it is selected
                            ' or not. The tab coloured is whichever one is active when the key is
                            ' released.
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            ' Nothing in this form clears the red colour or disables the tool
                            ' again, even if the value is set back to its baseline.
                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        ' For an existing record both intEdit = 1 and an OldStrdst other than
                        ' "006" are required, so a record whose OldStrdst is "006" is never
                        ' flagged even with edit rights. VB's And evaluates both sides, which
                        ' changes nothing here since both are plain comparisons.
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            ' The tool is found by its position, index 1 in the Tools collection,
                            ' so reordering the toolbar changes which tool this enables.
                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    Private Sub tboxwawancara_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxwawancara.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxketerangan.Focus()
            ' Text pasted with the mouse raises no KeyUp, so such a change is not flagged by this
            ' handler.
            Case Else
                ' VB string comparison treats Nothing as an empty string, so an unset baseline and
                ' an empty box count as equal and nothing is flagged.
                If tboxwawancara.Text <> oldsintv Then
                    ' For example, with a baseline of "abc", typing "d" gives "abcd", which
                    ' differs, so the record is flagged. Deleting the "d" brings the text back to
                    ' "abc", yet the flag set on the earlier key stays.
                    If boobaru Then
                        If intCreate = 1 Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    Private Sub tboxketerangan_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxketerangan.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxkeputusan.Focus()
            Case Else
                ' The whole string is compared with oldsintv_ket, so a single added or removed
                ' space counts as a change.
                If tboxketerangan.Text <> oldsintv_ket Then
                    If boobaru Then
                        If intCreate = 1 Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    Private Sub tboxkeputusan_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxkeputusan.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxketkeputusan.Focus()
            Case Else
                ' Nothing in this handler sets oldskep_pnrm. If it does not hold the loaded value
                ' when typing starts, the first key that leaves the text different from it flags
                ' the record.
                If tboxkeputusan.Text <> oldskep_pnrm Then
                    If boobaru Then
                        If intCreate = 1 Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    Private Sub tboxketkeputusan_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxketkeputusan.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
            ' This is the last box in the Enter chain. Enter leaves focus where it is and flags
            ' nothing.
            Case Else
                ' Compared with oldskep_pnrm_ket, the baseline kept alongside the decision box's
                ' own baseline.
                If tboxketkeputusan.Text <> oldskep_pnrm_ket Then
                    If boobaru Then
                        If intCreate = 1 Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    Private Sub cbopend_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbopend.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter here jumps to TboxGelar rather than to a box in the chain above.
                TboxGelar.Focus()
            Case Else
                ' Compares the combo's text, not its selected value.
                If cbopend.Text <> oldspend_thr Then
                    ' A combo value picked from the list with the mouse raises no KeyUp, so only
                    ' typing or keyboard selection is checked.
                    If boobaru Then
                        If intCreate = 1 Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Any click flags the record. There is no baseline for the checked state, so clicking twice
    ''' back to the starting state still counts as a change.
    ''' </summary>
    Private Sub ChkJHT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkJHT.Click
        ' Any exception thrown while colouring the tab or enabling the tool is caught and
        ' discarded. The click then completes with no message and the record may stay unflagged.
        Try
            If boobaru Then
                If intCreate = 1 Then
                    TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    TbarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    TbarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ChkJP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkJP.Click
        ' ChkJP follows the same rules as ChkJHT. Both boxes share one tab colour and one toolbar
        ' tool, so the flag does not show which box changed.
        Try
            If boobaru Then
                If intCreate = 1 Then
                    TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    TbarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    TbarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
