' Each text box KeyUp and radio button Click here compares the control's current text, or the code
' its button stands for ("1" or "2"), with an old value held in a form field that these handlers
' only read. When the two differ, the mode flags decide whether to mark: with boobaru True,
' intCreate must be 1; otherwise intEdit must be 1 and OldStrdst must not be "006". Marking paints
' the active tab of both TabCtrl and TabCtr4 red and enables tool 1 of TbarM. Nothing here clears
' the red or disables the tool again. Radio clicks pass focus to their paired text box, and Enter
' in each box passes focus to the next group's first button.
Imports Infragistics.Win
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinStatusBar
Partial Public Class FrmAkj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The Enter chain runs txtboxshift1, Rbtrotasi1, txtboxrotasi, Rbtlembur1, txtboxlembur,
    ''' Rbtkerjamlm1, txtboxkerjamlm, Rbtperjalanan1, txtboxperjalanan, then Rbtditempatkan1. Adding
    ''' a field means relinking the neighbouring Case Keys.Enter targets.
    ''' </summary>
    Private Sub txtboxshift1_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtboxshift1.KeyUp
        ' Any key other than Enter lands in Case Else, navigation keys such as arrows included;
        ' those mark only if the text already differs from oldsalasan_shift, because the test
        ' looks at the text and not at which key was released.
        Select Case e.KeyCode
            ' Enter only moves focus and never marks anything, so a change is
            ' marked by the keystroke that made it, not by Enter.
            Case Keys.Enter
                Rbtrotasi1.Focus()
            Case Else
                ' Typing a character and deleting it again leaves the text equal to
                ' oldsalasan_shift and marks nothing. Once marked, though, restoring the old text
                ' does not undo the mark.
                If Me.txtboxshift1.Text <> oldsalasan_shift Then
                    ' boobaru picks which permission flag counts. For example, with boobaru True
                    ' and intCreate 0, a changed text marks nothing, and intEdit is never looked
                    ' at.
                    If boobaru = True Then
                        If intCreate = 1 Then
                            ' ActiveTab is dereferenced directly, so both tab controls need an
                            ' active tab when a key is released here. Setting Appearance as well
                            ' as ActiveAppearance keeps the caption red after the user moves to
                            ' another tab.
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            ' TabCtr4's active tab is marked along with TabCtrl's, so both tab
                            ' strips show the change.
                            Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            ' The tool is picked by its position in TbarM's Tools collection.
                            ' Adding or reordering tools would make this line enable a different
                            ' one.
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        ' In this branch a record whose OldStrdst is "006" is never marked, even
                        ' with intEdit 1. For example, with intEdit 1 and OldStrdst "006", a
                        ' changed text leaves the tabs and the tool as they were. VB's And
                        ' evaluates both sides.
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            ' This block is copied word for word into every handler below. A
                            ' change to how an edit is flagged has to be made in each copy, or the
                            ' fields will flag differently.
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Radio handlers compare the stored old code with the code this button stands for, "1" here,
    ''' and not with the group's current checked state.
    ''' </summary>
    Private Sub Rbtrotasi1_Click(sender As System.Object, e As System.EventArgs) Handles Rbtrotasi1.Click
        ' Example: with oldsganti_rotasi "1", clicking Rbtrotasi1 skips marking, while clicking
        ' Rbtrotasi2 ("1" <> "2") marks if the mode flags allow it. If oldsganti_rotasi holds
        ' neither code, for instance an empty value, either button marks.
        If oldsganti_rotasi <> "1" Then
            If boobaru = True Then
                If intCreate = 1 Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        End If
        ' Focus goes to txtboxrotasi on every click, marked or not, so the reason box always
        ' follows the choice.
        Me.txtboxrotasi.Focus()
    End Sub
    ''' <summary>
    ''' Same test as Rbtrotasi1_Click but for code "2". The Enter chain only targets Rbtrotasi1, so
    ''' this button is reached some other way, yet it leads to the same text box.
    ''' </summary>
    Private Sub Rbtrotasi2_Click(sender As System.Object, e As System.EventArgs) Handles Rbtrotasi2.Click
        If oldsganti_rotasi <> "2" Then
            If boobaru = True Then
                If intCreate = 1 Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        End If
        ' Both buttons of the group send focus to the same box, so the box's own KeyUp is the next
        ' place a change can be flagged.
        Me.txtboxrotasi.Focus()
    End Sub
    ''' <summary>
    ''' This box is checked against oldsalasan_ganti. The pairing of each text box with its
    ''' old-value field is fixed by hand in each handler, so keep them matched when renaming fields.
    ''' </summary>
    Private Sub txtboxrotasi_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtboxrotasi.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter leaves the rotation group for the first overtime-style button, Rbtlembur1,
                ' without marking anything.
                Rbtlembur1.Focus()
            Case Else
                ' The test compares the box's text with oldsalasan_ganti, so a box that already
                ' differs marks again on any non-Enter key. Marking twice only repeats the same
                ' colour and enable calls.
                If Me.txtboxrotasi.Text <> oldsalasan_ganti Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' The Rbtlembur pair follows the rotasi pattern against oldslembur. Rbtlembur1 marks when
    ''' oldslembur is anything but "1".
    ''' </summary>
    Private Sub Rbtlembur1_Click(sender As System.Object, e As System.EventArgs) Handles Rbtlembur1.Click
        If oldslembur <> "1" Then
            If boobaru = True Then
                If intCreate = 1 Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        End If
        ' Focus moves to txtboxlembur whatever the outcome above.
        Me.txtboxlembur.Focus()
    End Sub
    ''' <summary>
    ''' Marks when oldslembur is anything but "2". For example, a stored "1" makes this click mark.
    ''' </summary>
    Private Sub Rbtlembur2_Click(sender As System.Object, e As System.EventArgs) Handles Rbtlembur2.Click
        If oldslembur <> "2" Then
            If boobaru = True Then
                If intCreate = 1 Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        End If
        ' Both Rbtlembur buttons send focus to the same text box, as in the other groups.
        Me.txtboxlembur.Focus()
    End Sub
    ''' <summary>
    ''' Checked against oldsalasan_lembur. Enter passes focus to Rbtkerjamlm1, the first button of
    ''' the next group.
    ''' </summary>
    Private Sub txtboxlembur_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtboxlembur.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Rbtkerjamlm1.Focus()
            Case Else
                ' Only a text differing from oldsalasan_lembur can mark. Equal text on any key
                ' does nothing beyond the Select.
                If Me.txtboxlembur.Text <> oldsalasan_lembur Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' The Rbtkerjamlm pair tests oldskerja_malam. This button marks when the stored code is not
    ''' "1".
    ''' </summary>
    Private Sub Rbtkerjamlm1_Click(sender As System.Object, e As System.EventArgs) Handles Rbtkerjamlm1.Click
        If oldskerja_malam <> "1" Then
            If boobaru = True Then
                If intCreate = 1 Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        End If
        ' Focus moves to txtboxkerjamlm after every click, marked or not.
        Me.txtboxkerjamlm.Focus()
    End Sub
    ''' <summary>
    ''' Marks when oldskerja_malam is not "2". A stored "2" makes this click do nothing except move
    ''' focus.
    ''' </summary>
    Private Sub Rbtkerjamlm2_Click(sender As System.Object, e As System.EventArgs) Handles Rbtkerjamlm2.Click
        If oldskerja_malam <> "2" Then
            If boobaru = True Then
                If intCreate = 1 Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        End If
        ' Same focus target as Rbtkerjamlm1_Click.
        Me.txtboxkerjamlm.Focus()
    End Sub
    ''' <summary>
    ''' Checked against oldsalasan_kerjamlm. Enter passes focus to Rbtperjalanan1.
    ''' </summary>
    Private Sub txtboxkerjamlm_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtboxkerjamlm.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Rbtperjalanan1.Focus()
            Case Else
                ' With boobaru False, intEdit 1 and OldStrdst other than "006", any non-Enter key
                ' released while this text differs from oldsalasan_kerjamlm marks the tabs.
                If Me.txtboxkerjamlm.Text <> oldsalasan_kerjamlm Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' The Rbtperjalanan pair tests oldsjln_daerah. This button marks when the stored code is not
    ''' "1".
    ''' </summary>
    Private Sub Rbtperjalanan1_Click(sender As System.Object, e As System.EventArgs) Handles Rbtperjalanan1.Click
        If oldsjln_daerah <> "1" Then
            If boobaru = True Then
                If intCreate = 1 Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        End If
        ' Focus goes to txtboxperjalanan on each click.
        Me.txtboxperjalanan.Focus()
    End Sub
    ''' <summary>
    ''' Marks when oldsjln_daerah is not "2". For example, a stored "1" with boobaru True and
    ''' intCreate 1 turns both active tabs red.
    ''' </summary>
    Private Sub Rbtperjalanan2_Click(sender As System.Object, e As System.EventArgs) Handles Rbtperjalanan2.Click
        If oldsjln_daerah <> "2" Then
            If boobaru = True Then
                If intCreate = 1 Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        End If
        ' Same focus target as Rbtperjalanan1_Click.
        Me.txtboxperjalanan.Focus()
    End Sub
    ''' <summary>
    ''' Last box in this chain. Enter hands focus to Rbtditempatkan1, so a new field placed after
    ''' this one must take over that target.
    ''' </summary>
    Private Sub txtboxperjalanan_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtboxperjalanan.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Rbtditempatkan1.Focus()
            Case Else
                ' Checked against oldsalasan_jln. As in every box here, the comparison runs on
                ' each key release, not only when focus leaves.
                If Me.txtboxperjalanan.Text <> oldsalasan_jln Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
End Class
