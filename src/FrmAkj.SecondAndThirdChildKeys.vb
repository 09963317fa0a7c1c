' Tracks unsaved edits in two groups of entry controls and gives them an Enter-key focus order.
' Each KeyUp handler moves focus to the next control when Enter is released. For any other key it
' compares the control's current value with a matching old... field held on the form. A difference
' turns the active tabs of TabCtrl and TabCtr3 red and enables toolbar tool index 1, but only when
' boobaru is True and intCreate is 1, or when boobaru is False, intEdit is 1 and OldStrdst is not
' "006". These handlers never clear the red colour or disable the tool, and the old... fields must
' hold the loaded values before typing starts, or the first key flags a change.
Partial Public Class FrmAkj
    Inherits System.Windows.Forms.Form
#Region "Moduls"

    ''' <summary>
    ''' Enter moves to tboxsukuanak2. The check runs on KeyUp, so a date picked only with the mouse
    ''' in the drop-down raises no event here and is not flagged until a key is released over the
    ''' picker.
    ''' </summary>
    Private Sub dtglanak2_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dtglanak2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxsukuanak2.Focus()
            Case Else
                ' Both sides are formatted as yyyyMMdd, so only the calendar day counts. A picker
                ' value and an old value on the same day but at different hours give equal strings
                ' and flag nothing.
                Dim s As Date = dtglanak2.Value
                If s.ToString("yyyyMMdd") <> oldstglhr_anak2.Date.ToString("yyyyMMdd") Then
                    ' When boobaru is True, the create path needs only intCreate to be 1.
                    ' Otherwise the edit path also needs OldStrdst not to be "006", so with that
                    ' value an edit never turns the tabs red here.
                    If boobaru = True Then
                        If intCreate = 1 Then
                            ' The colour goes on both Appearance and ActiveAppearance, so it shows
                            ' in the tab's normal and active looks. It is applied to whichever tab
                            ' is active in each tab control at the moment the key is released.
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            ' Enabling tool index 1 is the only effect besides the colour. It is
                            ' set and never cleared here, so typing the text back to its old value
                            ' leaves the tool enabled and the tabs red.
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        ' And evaluates both operands rather than short-circuiting. Both are plain
                        ' comparisons without side effects, so the result is the same as AndAlso.
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Enter moves to tboxpddanak2. Any other key, including arrows or Shift, runs the comparison.
    ''' Repeating it has no further effect once the tabs are red.
    ''' </summary>
    Private Sub tboxsukuanak2_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tboxsukuanak2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxpddanak2.Focus()
            Case Else
                ' The whole text is compared against oldsuku_anak2. Under the default Option
                ' Compare Binary, a change in letter case alone or an added trailing space counts
                ' as a change.
                If tboxsukuanak2.Text <> oldsuku_anak2 Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves to tboxalmanak2. The marking logic matches the other handlers; only the control
    ''' and its baseline field differ.
    ''' </summary>
    Private Sub tboxpddanak2_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tboxpddanak2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxalmanak2.Focus()

            Case Else
                ' The baseline is oldpdd_anak2. If it is Nothing, the VB string comparison treats
                ' it like an empty string, so an empty box then flags no change.
                If tboxpddanak2.Text <> oldpdd_anak2 Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves to tboxtelpanak2, the last control of the second group.
    ''' </summary>
    Private Sub tboxalmanak2_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tboxalmanak2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxtelpanak2.Focus()
            Case Else
                ' The baseline is oldsalmt_anak2, whose name is not built from the control's name.
                ' When a new control is added, pair it with its old... field by hand, as done
                ' here.
                If tboxalmanak2.Text <> oldsalmt_anak2 Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter crosses into the third group at tboxanak3. The full order is tboxanak2, tboxtlhranak2,
    ''' dtglanak2, tboxsukuanak2, tboxpddanak2, tboxalmanak2, tboxtelpanak2, then tboxanak3.
    ''' </summary>
    Private Sub tboxtelpanak2_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tboxtelpanak2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxanak3.Focus()
            Case Else
                ' Example: with boobaru False, intEdit 1 and OldStrdst "001", typing one digit
                ' after the text held in oldstlp_anak2 makes the strings differ, and the tabs turn
                ' red. With OldStrdst "006", the same keystroke changes nothing.
                If tboxtelpanak2.Text <> oldstlp_anak2 Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The handler is named tboxtboxanak2_KeyUp, but its Handles clause wires it to tboxanak2, the
    ''' first control of the second group. Enter moves to tboxtlhranak2.
    ''' </summary>
    Private Sub tboxtboxanak2_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tboxanak2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxtlhranak2.Focus()
            Case Else
                ' The baseline is oldsnm_anak2. Deleting a character and retyping it restores
                ' equality, but any mark already set stays.
                If tboxanak2.Text <> oldsnm_anak2 Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves to the date picker dtglanak2, whose own handler continues the chain.
    ''' </summary>
    Private Sub tboxtlhranak2_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tboxtlhranak2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                dtglanak2.Focus()
            Case Else
                ' The baseline is oldstmplhr_anak2. The test is inequality only, so clearing the
                ' box also counts as a change when the old value was not empty.
                If tboxtlhranak2.Text <> oldstmplhr_anak2 Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This handler is wired to tboxanak3 by its Handles clause, despite the tboxtboxanak3 name. It
    ''' starts the third group; Enter moves to tboxtlhranak3.
    ''' </summary>
    Private Sub tboxtboxanak3_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tboxanak3.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxtlhranak3.Focus()
            Case Else
                ' The baseline is oldsnm_anak3. The third group keeps its own set of old...
                ' fields, separate from the second group's, so each control is checked only
                ' against its own field.
                If tboxanak3.Text <> oldsnm_anak3 Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Enter moves to the date picker dtglanak3.
    ''' </summary>
    Private Sub tboxtlhranak3_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tboxtlhranak3.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                dtglanak3.Focus()
            Case Else
                ' The baseline is oldstmplhr_anak3. The gating by boobaru, intCreate, intEdit and
                ' OldStrdst is the same as in every other handler.
                If tboxtlhranak3.Text <> oldstmplhr_anak3 Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Enter moves to tboxsukuanak3. Keys that change the date, such as digits or arrows, trigger
    ''' the day comparison below when released.
    ''' </summary>
    Private Sub dtglanak3_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dtglanak3.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxsukuanak3.Focus()
            Case Else
                Dim s As Date = dtglanak3.Value
                ' Only the yyyyMMdd form of each value is compared against oldstglhr_anak3. A
                ' change in the time part alone leaves the strings equal, so nothing is flagged.
                If s.ToString("yyyyMMdd") <> oldstglhr_anak3.Date.ToString("yyyyMMdd") Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Enter moves to tboxpddanak3.
    ''' </summary>
    Private Sub tboxsukuanak3_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tboxsukuanak3.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxpddanak3.Focus()
            Case Else
                ' The baseline is oldsuku_anak3. A mismatch marks the tabs only when boobaru,
                ' intCreate, intEdit and OldStrdst allow it; otherwise the keystroke has no
                ' visible effect.
                If tboxsukuanak3.Text <> oldsuku_anak3 Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Enter moves to tboxalmanak3.
    ''' </summary>
    Private Sub tboxpddanak3_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tboxpddanak3.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxalmanak3.Focus()
            Case Else
                ' The baseline is oldpdd_anak3. As elsewhere, a mismatch is acted on only once;
                ' later keystrokes repeat the same assignments without further change.
                If tboxpddanak3.Text <> oldpdd_anak3 Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves to tboxtelpanak3, the last focus step set in these handlers.
    ''' </summary>
    Private Sub tboxalmanak3_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tboxalmanak3.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxtelpanak3.Focus()
            Case Else
                ' The baseline is oldsalmt_anak3. This is the final change check in the chain and
                ' behaves like the others: it compares texts and marks without ever unmarking.
                If tboxalmanak3.Text <> oldsalmt_anak3 Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select

    End Sub
#End Region
End Class
