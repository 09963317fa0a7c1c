' Flags unsaved changes on the placement and parent-detail inputs of FrmAkj. Each handler compares
' a control's current value with a form-level value (oldsnm_ayah, oldstglhr_ibu and so on). If
' they differ and the form is in an allowed mode, it paints the active tab of TabCtrl and of a
' sub-tab control red and enables toolbar tool 1. When boobaru is True the mode needs intCreate =
' 1; when False it needs intEdit = 1 and OldStrdst other than "006". Enter in a parent field moves
' focus along a fixed chain, father's fields first and then mother's. Marking only goes one way,
' since no handler here restores the color or disables the tool.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

Partial Public Class FrmAkj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that the Handles clause on tboxpddayah_KeyUp can bind to it; it is
    ''' also the Enter target from tboxsukuayah.
    ''' </summary>
    Friend WithEvents tboxpddayah As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Marks the placement tabs dirty when the first placement option is chosen and the stored
    ''' value oldstmp_daerah is not already "1".
    ''' </summary>
    Private Sub Rbtditempatkan1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rbtditempatkan1.Click

        ' Clicking the option that matches the stored value skips marking, so re-selecting the
        ' saved choice leaves the tabs unchanged. Focus still moves to txtboxtempat.
        If oldstmp_daerah <> "1" Then
            ' New-record branch: marking happens only when intCreate is 1. Any other value leaves
            ' the form unmarked even though the value changed.
            If boobaru = True Then
                If intCreate = 1 Then

                    ' Both Appearance and ActiveAppearance are set so the tab stays red whether or
                    ' not it is the selected tab afterwards.
                    TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                    TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                    TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                    ' Tool at index 1 of TbarM is the one switched on by every change handler in
                    ' this class. Nothing here switches it back off.
                    TbarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            ElseIf boobaru = False Then
                ' Edit branch: needs intEdit = 1 and OldStrdst not equal to "006". Both operands
                ' of And are evaluated, which is harmless here because both are plain field reads.
                If intEdit = 1 And OldStrdst <> "006" Then

                    TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                    TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                    TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                    TbarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        End If

        ' Runs even when no marking happened, so the placement text box gets focus after every
        ' click on this option.
        txtboxtempat.Focus()

    End Sub

    ''' <summary>
    ''' Same as the first placement option, but compared against "2". The two options share the same
    ''' mode rules and tab targets (TabCtrl and TabCtr4).
    ''' </summary>
    Private Sub Rbtditempatkan2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rbtditempatkan2.Click

        ' If oldstmp_daerah is "2", clicking this option does not mark the tabs, but the focus
        ' move below still runs.
        If oldstmp_daerah <> "2" Then

            If boobaru = True Then
                If intCreate = 1 Then

                    TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                    TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                    TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                    TbarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            ElseIf boobaru = False Then
                If intEdit = 1 And OldStrdst <> "006" Then

                    TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                    TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                    TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                    TbarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        End If


        txtboxtempat.Focus()

    End Sub

    ''' <summary>
    ''' Change detection for the placement text, compared against oldsalasan_daerah. It marks
    ''' TabCtr4 like the option buttons, not TabCtr3 like the parent fields.
    ''' </summary>
    Private Sub txtboxtempat_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtboxtempat.KeyUp

        Select Case e.KeyCode
            ' Enter is deliberately ignored, so pressing Enter neither moves focus nor triggers
            ' change detection for this box.
            Case Keys.Enter
            Case Else
                ' Runs on every other key release, including arrows and Shift. A changed text is
                ' therefore noticed on the first key that leaves it different, e.g. typing "a"
                ' after a stored "Jakart" marks at once. Deleting back to the original does not
                ' unmark.
                If txtboxtempat.Text <> oldsalasan_daerah Then

                    If boobaru = True Then
                        If intCreate = 1 Then

                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    ElseIf boobaru = False Then
                        If intEdit = 1 And OldStrdst <> "006" Then

                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If

                End If
        End Select
    End Sub

    ''' <summary>
    ''' First field of the father chain: Enter goes to tboxtlhrayah, and any other key compares the
    ''' text with oldsnm_ayah. Parent handlers mark TabCtr3 instead of TabCtr4.
    ''' </summary>
    Private Sub tboxayah_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxayah.KeyUp

        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter only moves focus and skips the comparison. A change typed just before
                ' Enter is still caught, because that character's own KeyUp already ran the check.
                tboxtlhrayah.Focus()
            Case Else
                ' Plain string inequality, so it is case- and whitespace-sensitive: "Budi "
                ' against "Budi" counts as a change.
                If tboxayah.Text <> oldsnm_ayah Then

                    If boobaru = True Then
                        If intCreate = 1 Then

                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            ' The second tab control marked here is TabCtr3, the one used by all
                            ' father and mother fields.
                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    ElseIf boobaru = False Then
                        If intEdit = 1 And OldStrdst <> "006" Then

                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If

                End If
        End Select


    End Sub

    ''' <summary>
    ''' Father's second field: Enter goes to the father's date picker dtglayah, and other keys
    ''' compare with oldstmplhr_ayah.
    ''' </summary>
    Private Sub tboxtlhrayah_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxtlhrayah.KeyUp

        Select Case e.KeyCode
            Case Keys.Enter
                dtglayah.Focus()
            Case Else
                If tboxtlhrayah.Text <> oldstmplhr_ayah Then
                    If boobaru = True Then
                        If intCreate = 1 Then

                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    ElseIf boobaru = False Then
                        If intEdit = 1 And OldStrdst <> "006" Then

                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If

                End If
        End Select
    End Sub

    ''' <summary>
    ''' Date picker for the father. Enter passes focus to tboxsukuayah, and other keys, such as
    ''' arrows that change the value, compare the picked date with oldstglhr_ayah.
    ''' </summary>
    Private Sub dtglayah_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtglayah.KeyUp

        Select Case e.KeyCode
            Case Keys.Enter
                tboxsukuayah.Focus()
            Case Else
                ' Value is read on key release, so it already reflects the key that changed the
                ' date.
                Dim A As Date = dtglayah.Value

                ' Only the calendar day is compared: both sides go through "yyyyMMdd", and the
                ' stored value is cut to its Date first. For example, 2001-03-05 14:30 and
                ' 2001-03-05 00:00 both give "20010305", so a time-only difference never marks the
                ' tab.
                If A.ToString("yyyyMMdd") <> oldstglhr_ayah.Date.ToString("yyyyMMdd") Then
                    If boobaru = True Then
                        If intCreate = 1 Then

                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    ElseIf boobaru = False Then
                        If intEdit = 1 And OldStrdst <> "006" Then

                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If

                End If
        End Select
    End Sub

    ''' <summary>
    ''' Father field compared with oldsuku_ayah. Enter continues the chain to tboxpddayah.
    ''' </summary>
    Private Sub tboxsukuayah_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxsukuayah.KeyUp

        Select Case e.KeyCode
            Case Keys.Enter
                tboxpddayah.Focus()
            Case Else
                If tboxsukuayah.Text <> oldsuku_ayah Then
                    If boobaru = True Then
                        If intCreate = 1 Then

                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    ElseIf boobaru = False Then
                        If intEdit = 1 And OldStrdst <> "006" Then

                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If

                End If
        End Select
    End Sub

    ''' <summary>
    ''' Father field compared with oldpdd_ayah. Enter continues to the father address box
    ''' tboxalmayah.
    ''' </summary>
    Private Sub tboxpddayah_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxpddayah.KeyUp

        Select Case e.KeyCode
            Case Keys.Enter
                tboxalmayah.Focus()
            Case Else
                ' Same mode gate as every other handler. With boobaru False and OldStrdst "006",
                ' edits here are typed but never flagged.
                If tboxpddayah.Text <> oldpdd_ayah Then
                    If boobaru = True Then
                        If intCreate = 1 Then

                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    ElseIf boobaru = False Then
                        If intEdit = 1 And OldStrdst <> "006" Then

                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If

                End If
        End Select

    End Sub

    ''' <summary>
    ''' Father field compared with oldsalmt_ayah. Enter moves on to tboxtelpayah.
    ''' </summary>
    Private Sub tboxalmayah_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxalmayah.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxtelpayah.Focus()
            Case Else
                If tboxalmayah.Text <> oldsalmt_ayah Then
                    If boobaru = True Then
                        If intCreate = 1 Then

                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    ElseIf boobaru = False Then
                        If intEdit = 1 And OldStrdst <> "006" Then

                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If

                End If
        End Select

    End Sub

    ''' <summary>
    ''' Last father field, compared with oldstlp_ayah.
    ''' </summary>
    Private Sub tboxtelpayah_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxtelpayah.KeyUp

        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter here crosses from the father's fields to the first mother field, tboxibu.
                tboxibu.Focus()
            Case Else
                If tboxtelpayah.Text <> oldstlp_ayah Then
                    If boobaru = True Then
                        If intCreate = 1 Then

                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    ElseIf boobaru = False Then
                        If intEdit = 1 And OldStrdst <> "006" Then

                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If

                End If
        End Select
    End Sub

    ''' <summary>
    ''' First mother field, compared with oldsnm_ibu. It follows the same gate and marks TabCtr3
    ''' like the father fields.
    ''' </summary>
    Private Sub tboxibu_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxibu.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxtlhribu.Focus()
            Case Else
                If tboxibu.Text <> oldsnm_ibu Then
                    If boobaru = True Then
                        If intCreate = 1 Then

                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    ElseIf boobaru = False Then
                        If intEdit = 1 And OldStrdst <> "006" Then

                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If

                End If
        End Select
    End Sub

    ''' <summary>
    ''' Mother field compared with oldstmplhr_ibu. Enter moves to the mother's date picker dtglibu.
    ''' </summary>
    Private Sub tboxtlhribu_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxtlhribu.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                dtglibu.Focus()
            Case Else
                If tboxtlhribu.Text <> oldstmplhr_ibu Then
                    If boobaru = True Then
                        If intCreate = 1 Then

                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    ElseIf boobaru = False Then
                        If intEdit = 1 And OldStrdst <> "006" Then

                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If

                End If
        End Select
    End Sub

    ''' <summary>
    ''' Mother's date picker. It works like dtglayah_KeyUp but against oldstglhr_ibu.
    ''' </summary>
    Private Sub dtglibu_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtglibu.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' The chain ends at tboxsukuibu.
                tboxsukuibu.Focus()
            Case Else
                Dim A As Date = dtglibu.Value
                ' Day-level comparison as for the father's date: a value differing only in time of
                ' day gives the same "yyyyMMdd" text and leaves the tabs unmarked.
                If A.ToString("yyyyMMdd") <> oldstglhr_ibu.Date.ToString("yyyyMMdd") Then
                    If boobaru = True Then
                        If intCreate = 1 Then

                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    ElseIf boobaru = False Then
                        If intEdit = 1 And OldStrdst <> "006" Then

                            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If

                End If
        End Select
    End Sub

End Class
