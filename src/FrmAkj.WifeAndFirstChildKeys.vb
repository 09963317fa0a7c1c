Imports MySql.Data.MySqlClient

Partial Public Class FrmAkj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only key releases run this check, so a date changed with the mouse alone is not compared
    ''' here. Enter only moves focus. Every other key compares the picker with oldstglhr_istri.
    ''' </summary>
    Private Sub dtglistri_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtglistri.KeyUp
        ' KeyCode leaves out modifier flags, so Shift+Enter or Ctrl+Enter also moves focus and
        ' skips the comparison.
        Select Case e.KeyCode
            Case Keys.Enter
                tboxsukuistri.Focus()
            ' This branch also catches Tab, the arrow keys and modifier keys pressed on their own.
            ' Each of them just reruns the comparison against the stored value, which gives the
            ' same answer every time.
            Case Else
                Dim stglhr_istri As Date = dtglistri.Value
                ' Both sides are formatted to whole days, so the time part never counts. A picker
                ' value at 14:30 on the stored day gives the same string as the stored value at
                ' midnight, and the form stays unmarked.
                If stglhr_istri.ToString("yyyyMMdd") <> oldstglhr_istri.Date.ToString("yyyyMMdd") Then
                    ' When boobaru is True, only the create right (intCreate = 1) is checked.
                    ' Otherwise the edit right is checked together with OldStrdst.
                    If boobaru = True Then
                        If intCreate = 1 Then
                            ' Nothing in these handlers turns the tabs back or disables the tool
                            ' again. Once marked, the form stays marked even if the user types the
                            ' stored value back in. Both Appearance and ActiveAppearance are set
                            ' so the tab shows red whether or not it is the selected tab.
                            TabCtrl.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            ' Tools(1) is chosen by its position in the toolbar's tool collection.
                            ' Inserting or reordering tools changes which one gets enabled. The
                            ' tool is enabled again on every key that leaves the value different,
                            ' which changes nothing.
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        ' A stored record whose OldStrdst is "006" is never marked changed, even
                        ' when the edit right is present. And evaluates both sides here, but
                        ' neither has side effects, so the result is the same as with AndAlso.
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' tboxsukuistri follows the same pattern as the picker above but compares plain text. Each key
    ''' release other than Enter compares the box's Text with oldsuku_istri, and a difference marks
    ''' the form through the create or edit branch.
    ''' </summary>
    Private Sub tboxsukuistri_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxsukuistri.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter passes focus to tboxpddistri without comparing. Each character typed
                ' before it was already compared when its own key was released, because that
                ' release landed in Case Else.
                tboxpddistri.Focus()
            Case Else
                ' VB string comparison treats Nothing and an empty string as equal. An empty box
                ' therefore matches a stored value that was never set.
                If tboxsukuistri.Text <> oldsuku_istri Then
                    ' Worked case: oldsuku_istri holds "AB" and typing C gives "ABC". With boobaru
                    ' True and intCreate = 1, the release of C marks the form. With intCreate = 0
                    ' nothing happens, and OldStrdst is not read at all on this branch.
                    If boobaru = True Then
                        If intCreate = 1 Then
                            ' The tabs turned red are whichever tabs are active in TabCtrl and
                            ' TabCtr3 at the moment of the key release. Nothing here ties them to
                            ' the tab that holds this box.
                            TabCtrl.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        ' With boobaru False, intEdit = 1 and OldStrdst = "005" marks the form.
                        ' intEdit = 1 and OldStrdst = "006" leaves it as it is, and so does
                        ' intEdit = 0 whatever OldStrdst holds.
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' tboxpddistri is checked against oldpdd_istri in the same way, and Enter moves on to
    ''' tboxalmistri.
    ''' </summary>
    Private Sub tboxpddistri_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxpddistri.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter skips the comparison, so text that reached this box with no other key
                ' release is not compared here at all. A paste from the mouse context menu
                ' followed by Enter is one such case.
                tboxalmistri.Focus()
            Case Else
                ' The raw Text is compared with no trimming. A stored "AB" and a typed "AB " with
                ' a trailing space therefore differ, and the form is marked.
                If tboxpddistri.Text <> oldpdd_istri Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' tboxalmistri is paired with oldsalmt_istri, and its Enter key leads on to tboxtelpistri.
    ''' </summary>
    Private Sub tboxalmistri_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxalmistri.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxtelpistri.Focus()
            Case Else
                ' Each box is compared only with its own stored field. If a box were paired with
                ' another field's stored value, the mark would follow that other field instead.
                If tboxalmistri.Text <> oldsalmt_istri Then
                    If boobaru = True Then
                        ' When intCreate is not 1 on this branch, Tools(1) keeps whatever Enabled
                        ' state it already had, since nothing in these handlers disables it.
                        If intCreate = 1 Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' tboxtelpistri is the last istri box in the Enter chain and is compared with oldstelp_istri.
    ''' </summary>
    Private Sub tboxtelpistri_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxtelpistri.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' Here the Enter chain passes from the istri fields to the anak1 fields. The
                ' keyboard order runs dtglistri through tboxtlhranak2 only while every Focus
                ' target in the chain stays matched to the next handler.
                tboxanak1.Focus()
            Case Else
                ' A paste with Ctrl+V is caught here. The releases of V and of Ctrl both reach
                ' Case Else after the text has already changed.
                If tboxtelpistri.Text <> oldstelp_istri Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' tboxanak1 opens the anak1 fields and is compared with oldsnm_anak1, and Enter moves on to
    ''' tboxtlhranak1.
    ''' </summary>
    Private Sub tboxanak1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxanak1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxtlhranak1.Focus()
            Case Else
                ' Clearing the box with Backspace compares an empty string. That counts as
                ' unchanged against a stored oldsnm_anak1 that is empty or Nothing, and as changed
                ' against any other stored text.
                If tboxanak1.Text <> oldsnm_anak1 Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        ' The OldStrdst condition is written out separately in every handler. Any
                        ' other status that should also block marking has to be added to each of
                        ' these conditions, or the boxes will disagree.
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' tboxtlhranak1 is compared with oldstmplhr_anak1.
    ''' </summary>
    Private Sub tboxtlhranak1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxtlhranak1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter leads into a date picker. Its handler compares by day string rather than
                ' by text.
                dtglanak1.Focus()
            Case Else
                ' Worked case: oldstmplhr_anak1 holds "AB", and typing X marks the form on its
                ' release. The Backspace that follows finds "AB" equal to the stored text and does
                ' nothing, so the mark set by X stays.
                If tboxtlhranak1.Text <> oldstmplhr_anak1 Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This uses the same day-precision rule as dtglistri_KeyUp, compared against oldstglhr_anak1.
    ''' Here too, a date changed only with the mouse is not checked.
    ''' </summary>
    Private Sub dtglanak1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtglanak1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter leaves the picker for tboxsukuanak1 without comparing. A day chosen with
                ' the mouse and confirmed with Enter is therefore not checked by this handler.
                tboxsukuanak1.Focus()
            Case Else
                ' The Value is read at each key release, so the comparison always uses the date
                ' the picker holds after that key.
                Dim stglhr_anak1 As Date = dtglanak1.Value
                ' A picker at 23:59 on the stored day gives the same day string and marks nothing.
                ' One minute later, past midnight, the string moves to the next day and the form
                ' is marked.
                If stglhr_anak1.ToString("yyyyMMdd") <> oldstglhr_anak1.Date.ToString("yyyyMMdd") Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' tboxsukuanak1 is compared with oldsuku_anak1, and Enter moves on to tboxpddanak1.
    ''' </summary>
    Private Sub tboxsukuanak1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxsukuanak1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxpddanak1.Focus()
            Case Else
                ' The comparison runs on every key release, including keys that change nothing,
                ' such as Shift or an arrow key. With the text unchanged, the result is the same
                ' as on the previous release.
                If tboxsukuanak1.Text <> oldsuku_anak1 Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' tboxpddanak1 is compared with oldpdd_anak1, and Enter moves on to tboxalmanak1.
    ''' </summary>
    Private Sub tboxpddanak1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxpddanak1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxalmanak1.Focus()
            Case Else
                If tboxpddanak1.Text <> oldpdd_anak1 Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' tboxalmanak1 is compared with oldsalmt_anak1, and Enter moves on to tboxtelpanak1.
    ''' </summary>
    Private Sub tboxalmanak1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxalmanak1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxtelpanak1.Focus()
            Case Else
                If tboxalmanak1.Text <> oldsalmt_anak1 Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' tboxtelpanak1 closes the anak1 fields and is compared with oldstlp_anak1.
    ''' </summary>
    Private Sub tboxtelpanak1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxtelpanak1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter here crosses from the anak1 fields to tboxanak2, the first of the anak2
                ' fields.
                tboxanak2.Focus()
            Case Else
                If tboxtelpanak1.Text <> oldstlp_anak1 Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This applies the same rule as the fields above. A value that differs from oldsnm_anak2 marks
    ''' the form only when the create or edit condition holds.
    ''' </summary>
    Private Sub tboxanak2_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxanak2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter moves on to tboxtlhranak2, where the chain of focus moves continues.
                tboxtlhranak2.Focus()
            Case Else
                ' Worked case: boobaru False, intEdit = 1, OldStrdst = "001" and an empty
                ' oldsnm_anak2. Typing one character into the empty box marks the form as soon as
                ' that key is released.
                If tboxanak2.Text <> oldsnm_anak2 Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TabCtrl.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.Appearance.ForeColor = System.Drawing.Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = System.Drawing.Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

End Class
