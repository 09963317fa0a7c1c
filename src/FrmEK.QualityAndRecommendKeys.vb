' Handles keyboard input for the form's score, total and history fields, plus focus on tab
' switches and a lookup button. In every field handler, Enter moves focus along a fixed chain of
' fields. Any other key compares the field with a matching Old… value held in the form, and a
' difference enables toolbar tool 1. Whether a difference counts depends on shared mode state:
' boobaru, intCreate, intEdit and OldStrdst. Some handlers also recompute derived totals: PS4, PN3
' and the grand total in TBoxR0, which has two formulas chosen by RbtnJ1 and RbtnJ2.
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Globalization.CultureInfo
Imports Infragistics.Win.UltraWinToolbars
Partial Public Class FrmEK
    Inherits System.Windows.Forms.Form

    '=========================================================================================================Kinerja=========================
    Private Sub TBoxI41_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxI41.KeyUp
        ' Enter only moves focus to TBoxI6 and skips the change check. Every other key runs the
        ' check, including keys that change nothing, such as arrows.
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxI6.Focus()
            Case Else
                ' The text is compared with OldStrI4, the value held for the record. Only a
                ' mismatch is treated as an unsaved change.
                If Not (TBoxI41.Text = OldStrI4) Then
                    ' boobaru picks the mode. When it is True, only intCreate = 1 is needed. When
                    ' it is False, intEdit = 1 is needed and OldStrdst must not be "006".
                    If boobaru = True Then
                        If intCreate = 1 Then
                            ' Tools(1) is only ever switched on in this file, never off. Typing
                            ' the old value back leaves it enabled.
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        ' While OldStrdst is "006", no handler here enables tool 1 for a record
                        ' outside create mode, however it is edited.
                        If intEdit = 1 And Not (OldStrdst = "006") Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    Private Sub TBoxI6_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxI6.KeyUp
        Select Case e.KeyCode
            ' For TBoxI6, Enter does nothing at all: no focus move, no total and no change check.
            Case Keys.Enter
            Case Else
                ' With RbtnJ1 checked, R0 = KT6 + T7 + I6 + PS5, e.g. 80 + 10 + 5 + 3 = 98. If
                ' neither button is checked, R0 keeps its last value. I6 is in both formulas, so
                ' this handler updates R0 in either mode.
                If RbtnJ1.Checked = True Then
                    TBoxR0.Value = TBoxKT6.Value + TBoxT7.Value + TBoxI6.Value + TBoxPS5.Value
                End If
                ' With RbtnJ2 checked, KSN5 replaces KT6 and PN4 replaces PS5. For example, 70 +
                ' 10 + 5 + 4 = 89.
                If RbtnJ2.Checked = True Then
                    TBoxR0.Value = TBoxKSN5.Value + TBoxT7.Value + TBoxI6.Value + TBoxPN4.Value
                End If

                ' The check compares Value with OldDecITot, not Text, so the check follows the
                ' editor's value rather than its displayed text.
                If Not (TBoxI6.Value = OldDecITot) Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not (OldStrdst = "006") Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    '===============================================Pribadi=============
    Private Sub TBoxPS1_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxPS1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' The chain runs PS1, PS11, PS2, PS21, PS3, PS31, PS5, with each score followed by
                ' its paired text box.
                TBoxPS11.Focus()
            Case Else
                ' PS4 is the sum of the three personal scores, e.g. 3 + 4 + 5 = 12. It is
                ' recomputed on every key, also when PS1 is typed back to its stored value.
                TBoxPS4.Value = TBoxPS1.Value + TBoxPS2.Value + TBoxPS3.Value
                ' Only PS1 itself is compared with its old value. The derived PS4 has no check of
                ' its own.
                If Not (TBoxPS1.Value = OldIntPS1) Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not (OldStrdst = "006") Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    Private Sub TBoxPS11_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxPS11.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxPS2.Focus()
            Case Else
                ' The check compares the text with OldStrPS1, the stored text that pairs with
                ' score PS1.
                If Not (TBoxPS11.Text = OldStrPS1) Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not (OldStrdst = "006") Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    Private Sub TBoxPS2_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxPS2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxPS21.Focus()
            Case Else
                ' Each score handler repeats the same sum, so PS4 stays current whichever score is
                ' edited. For example, PS1 = 3, PS2 changed from 4 to 6, and PS3 = 5 gives 14.
                TBoxPS4.Value = TBoxPS1.Value + TBoxPS2.Value + TBoxPS3.Value
                ' The check compares with OldIntPS2, the stored value for PS2.
                If Not (TBoxPS2.Value = OldIntPS2) Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not (OldStrdst = "006") Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    Private Sub TBoxPS21_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxPS21.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxPS3.Focus()
            Case Else
                If Not (TBoxPS21.Text = OldStrPS2) Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not (OldStrdst = "006") Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    Private Sub TBoxPS3_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxPS3.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxPS31.Focus()
            Case Else
                ' This is the same three-score sum as in the PS1 and PS2 handlers.
                TBoxPS4.Value = TBoxPS1.Value + TBoxPS2.Value + TBoxPS3.Value
                If Not (TBoxPS3.Value = OldIntPS3) Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not (OldStrdst = "006") Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    Private Sub TBoxPS31_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxPS31.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' From PS31, Enter jumps to PS5, the personal total that feeds R0. PS4 is skipped.
                TBoxPS5.Focus()
            Case Else
                If Not (TBoxPS31.Text = OldStrPS3) Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not (OldStrdst = "006") Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    Private Sub TBoxPS5_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxPS5.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
            Case Else
                ' PS5 feeds R0 only under RbtnJ1. Under RbtnJ2, editing PS5 leaves R0 unchanged,
                ' and PS5 is never filled from PS4 here.
                If RbtnJ1.Checked = True Then
                    TBoxR0.Value = TBoxKT6.Value + TBoxT7.Value + TBoxI6.Value + TBoxPS5.Value
                End If
                ' The check compares with OldDecPSTot, the stored personal total.
                If Not (TBoxPS5.Value = OldDecPSTot) Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not (OldStrdst = "006") Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    '=====================================================Keluarga==========
    Private Sub TBoxPN1_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxPN1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' The family chain runs PN1, PN11, PN2, PN21, PN4.
                TBoxPN11.Focus()
            Case Else
                ' PN3 = PN1 + PN2, e.g. 2 + 3 = 5. The PN2 handler repeats this sum, so PN3
                ' follows either input.
                TBoxPN3.Value = TBoxPN1.Value + TBoxPN2.Value
                If Not (TBoxPN1.Value = OldIntPN1) Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not (OldStrdst = "006") Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    Private Sub TBoxPN11_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxPN11.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxPN2.Focus()
            Case Else
                ' The check compares the text with OldStrPN1, the stored text paired with PN1.
                If Not (TBoxPN11.Text = OldStrPN1) Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not (OldStrdst = "006") Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    Private Sub TBoxPN2_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxPN2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxPN21.Focus()
            Case Else
                ' This is the same two-value sum as in the PN1 handler.
                TBoxPN3.Value = TBoxPN1.Value + TBoxPN2.Value
                If Not (TBoxPN2.Value = OldIntPN2) Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not (OldStrdst = "006") Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    Private Sub TBoxPN21_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxPN21.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' From PN21, Enter jumps to PN4, skipping the derived PN3.
                TBoxPN4.Focus()
            Case Else
                If Not (TBoxPN21.Text = OldStrPN2) Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not (OldStrdst = "006") Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    Private Sub TBoxPN4_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxPN4.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
            Case Else
                ' PN4 feeds R0 only under RbtnJ2, where it stands in the place PS5 has under
                ' RbtnJ1.
                If RbtnJ2.Checked = True Then
                    TBoxR0.Value = TBoxKSN5.Value + TBoxT7.Value + TBoxI6.Value + TBoxPN4.Value
                End If
                ' The check compares with OldDecPNTot, the stored family total.
                If Not (TBoxPN4.Value = OldDecPNTot) Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not (OldStrdst = "006") Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    '=============================================================Riwayat=====================================================
    Private Sub RBtnR11_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles RBtnR11.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' From RBtnR11, Enter goes straight to TBoxR2. RBtnR12 and RBtnR13 go to TBoxR11
                ' and TBoxR12 first, and both of those continue to TBoxR2.
                TBoxR2.Focus()
            Case Else
                ' The check compares the stored position code with this button's own code "1", not
                ' with whether the button is checked. Any non-Enter key on this button enables
                ' tool 1 whenever the stored code is not "1".
                If Not (OldStrRPosisi = "1") Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not (OldStrdst = "006") Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    Private Sub RBtnR12_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles RBtnR12.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxR11.Focus()
            Case Else
                ' This works the same way as RBtnR11, with "2" as this button's code.
                If Not (OldStrRPosisi = "2") Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not (OldStrdst = "006") Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    Private Sub RBtnR13_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles RBtnR13.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxR12.Focus()
            Case Else
                ' This works the same way as RBtnR11, with "3" as this button's code.
                If Not (OldStrRPosisi = "3") Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not (OldStrdst = "006") Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    Private Sub TBoxR11_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxR11.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxR2.Focus()
            Case Else
                ' The check compares the text with OldStrPromosi.
                If Not (TBoxR11.Text = OldStrPromosi) Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not (OldStrdst = "006") Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    Private Sub TBoxR12_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxR12.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxR2.Focus()
            Case Else
                ' The check compares the text with OldStrPindah.
                If Not (TBoxR12.Text = OldStrPindah) Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not (OldStrdst = "006") Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    Private Sub TBoxR2_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxR2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxR3.Focus()
            Case Else
                ' The check compares Value, not Text, with OldIntRGaji.
                If Not (TBoxR2.Value = OldIntRGaji) Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not (OldStrdst = "006") Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    Private Sub TBoxR3_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxR3.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxR4.Focus()
            Case Else
                ' The check compares the text with OldStrLatih.
                If Not (TBoxR3.Text = OldStrLatih) Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not (OldStrdst = "006") Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    Private Sub TBoxR4_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxR4.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' The history chain ends here at DTPR5, whose own Enter does nothing.
                DTPR5.Focus()
            Case Else
                ' The check compares the text with OldStrLain.
                If Not (TBoxR4.Text = OldStrLain) Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not (OldStrdst = "006") Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    Private Sub DTPR5_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles DTPR5.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
            Case Else
                ' Both dates are formatted as yyyyMMdd before comparing, so only the calendar day
                ' counts. For example, 09:00 and 17:30 on the same day compare equal and do not
                ' enable tool 1.
                If Not (DTPR5.Value.ToString("yyyyMMdd") = OldDtDiskusi.ToString("yyyyMMdd")) Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not (OldStrdst = "006") Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    '===============================================End Riwayat================================
    Private Sub TBoxKSN5_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxKSN5.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
            Case Else
                ' KSN5 feeds R0 only under RbtnJ2. Under RbtnJ1, R0 uses KT6 instead, so edits
                ' here leave R0 unchanged.
                If RbtnJ2.Checked = True Then
                    TBoxR0.Value = TBoxKSN5.Value + TBoxT7.Value + TBoxI6.Value + TBoxPN4.Value
                End If
                ' The check compares with OldDecKNTot, the stored total for this field.
                If Not (TBoxKSN5.Value = OldDecKNTot) Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not (OldStrdst = "006") Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    Private Sub TabCtrl_Click(sender As System.Object, e As System.EventArgs) Handles TabCtrl.Click
        Dim KeyActiveTab, KeyActiveTabKinerja, KeyActiveTabPribadi As String
        ' Tab keys are the strings "0" to "4". A key outside that set matches no case and leaves
        ' focus where it was.
        KeyActiveTab = TabCtrl.ActiveTab.Key
        Select Case KeyActiveTab
            Case "0"
                ' Tab "0" holds a nested tab control, so its active inner tab decides between
                ' TBoxKT1 and TBoxKSN1.
                KeyActiveTabKinerja = TabKinerja.ActiveTab.Key
                Select Case KeyActiveTabKinerja
                    Case "0"
                        TBoxKT1.Focus()
                    Case "1"
                        TBoxKSN1.Focus()
                End Select
            Case "1"
                TBoxT1.Focus()
            Case "2"
                TBoxI1.Focus()
            Case "3"
                ' Tab "3" is nested the same way, choosing between the first personal score and
                ' the first family score.
                KeyActiveTabPribadi = TabPribadi.ActiveTab.Key
                Select Case KeyActiveTabPribadi
                    Case "0"
                        TBoxPS1.Focus()
                    Case "1"
                        TBoxPN1.Focus()
                End Select
            Case "4"
                ' Tab "4" focuses TBoxR2 rather than the position buttons that come earlier in the
                ' history chain.
                TBoxR2.Focus()
        End Select
    End Sub
    Private Sub BtnList_Click(sender As System.Object, e As System.EventArgs) Handles BtnList.Click
        ' FBrw receives "nika" and the trimmed current text. Whatever string it returns replaces
        ' the text, even when that is empty.
        TBoxNik.Text = FBrw("nika", TBoxNik.Text.Trim)
        ' An empty result stops here, so no Enter is simulated.
        If Not (TBoxNik.Text.Trim = "") Then
            ' SendKeys.Send delivers keystrokes to the focused control. Focusing TBoxNik first
            ' makes the simulated Enter land on it, as if the user had pressed Enter there.
            Me.TBoxNik.Focus()
            SendKeys.Send("{ENTER}")
        End If
    End Sub
End Class
