Partial Public Class FrmAkj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The field is declared WithEvents so that the Handles clause on tboxpddsuami_KeyUp can attach
    ''' to it. Because the handler follows the field, assigning a different TextBox to tboxpddsuami
    ''' moves the KeyUp handler to that new control.
    ''' </summary>
    Friend WithEvents tboxpddsuami As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The same WithEvents rule applies to tboxpddibu. Its KeyUp handler is the second stop in the
    ''' mother's Enter chain and compares the text against oldpdd_ibu.
    ''' </summary>
    Friend WithEvents tboxpddibu As System.Windows.Forms.TextBox
    ''' <summary>
    ''' tboxsukusuami must also be WithEvents for its Handles clause to bind. It is reached by Enter
    ''' from dtglsuami and passes focus on to tboxpddsuami.
    ''' </summary>
    Friend WithEvents tboxsukusuami As System.Windows.Forms.TextBox

#Region "Mendeklarasikan Variable Pending"
#End Region
#Region "namaibu"
    ''' <summary>
    ''' Every KeyUp handler follows the same pattern. Enter moves focus along a fixed chain, and any
    ''' other key compares the control with its loaded value. The mother's chain runs tboxsukuibu,
    ''' tboxpddibu, tboxalmibu, tboxtelpibu, and then moves to Tboxsuami.
    ''' </summary>
    Private Sub tboxsukuibu_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxsukuibu.KeyUp
        ' KeyCode holds the key without its modifier bits. Shift+Enter or Ctrl+Enter therefore
        ' also match Keys.Enter and move focus instead of running the comparison.
        Select Case e.KeyCode
            ' Enter only moves focus and skips the comparison, so the key release that made a
            ' change is the one that flags it. Only key releases trigger the check, so text set
            ' from code or with the mouse is never compared.
            Case Keys.Enter
                ' Focus returns False and leaves focus where it was if the target cannot take
                ' focus, for example when it is disabled or hidden. In that case the Enter chain
                ' stops at this field.
                tboxpddibu.Focus()
            ' The check depends only on the current text and the stored value, not on which key
            ' was released. Any two releases after the same edit give the same result.
            Case Else
                ' This check only sets the flag. If the text is returned to its loaded value, the
                ' tabs stay red and the tool stays enabled. Releasing Shift, arrow keys and other
                ' keys that don't edit also runs the comparison.
                If tboxsukuibu.Text <> oldsuku_ibu Then
                    ' boobaru picks which permission governs the flag. When it is True, only
                    ' intCreate is checked. When it is False, intEdit and OldStrdst are checked
                    ' instead. The two permissions are never combined in one test.
                    If boobaru = True Then
                        ' The value must be exactly 1. Any other value, including 0, leaves the
                        ' form unflagged.
                        If NorneMexMod.intCreate = 1 Then
                            ' Appearance and ActiveAppearance are both set so the tab shows red
                            ' whether or not it is drawn as the active tab.
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            ' Only the tab that is active in each tab control at this moment is
                            ' recolored. Every other tab in TabCtrl or TabCtr3 keeps its current
                            ' color.
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            ' TabCtr3 is recolored in the same pass as TabCtrl, so both tab
                            ' controls show the change together once the handler returns.
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            ' SharedProps applies to every instance of the tool, so every toolbar
                            ' or menu that shows it is enabled at the same moment.
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        ' Both conditions must hold: edit permission must be 1 and OldStrdst must
                        ' not be "006". The create and edit branches repeat the same five
                        ' statements, so any change to the flag must be made in both branches of
                        ' every handler.
                        If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                            ' The edit branch writes the same colors and tool state as the create
                            ' branch. Nothing on screen shows which permission allowed the flag.
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            ' The tool is looked up by index 1, which is a position. Reordering
                            ' the tools in TbarM changes which tool this line enables.
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' This is the second field of the mother's chain. Enter moves on to tboxalmibu, and every
    ''' other key compares the text against oldpdd_ibu.
    ''' </summary>
    Private Sub tboxpddibu_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxpddibu.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxalmibu.Focus()
            Case Else
                ' VB string comparison treats Nothing as an empty string. If oldpdd_ibu was never
                ' set, an empty box compares equal and nothing is flagged, while one typed
                ' character flags the form. The raw text is compared, so a single added trailing
                ' space counts as a change.
                If tboxpddibu.Text <> oldpdd_ibu Then
                    If boobaru = True Then
                        If NorneMexMod.intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        ' VB's And evaluates both operands, so OldStrdst is compared even when
                        ' intEdit is not 1. For example, intEdit = 1 with OldStrdst = "006" flags
                        ' nothing, and intEdit = 0 with OldStrdst = "001" also flags nothing.
                        If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' This is the third field of the mother's chain. Enter moves on to tboxalmibu's successor
    ''' tboxtelpibu, and other keys compare against oldsalmt_ibu.
    ''' </summary>
    Private Sub tboxalmibu_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxalmibu.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxtelpibu.Focus()
            Case Else
                ' Flagging again is harmless. Each later release after a change writes the same
                ' colors and the same Enabled value, so the state stays as it is.
                If tboxalmibu.Text <> oldsalmt_ibu Then
                    If boobaru = True Then
                        If NorneMexMod.intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' This is the last field of the mother's group. Enter carries focus into the husband's group
    ''' at Tboxsuami.
    ''' </summary>
    Private Sub tboxtelpibu_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxtelpibu.KeyUp
        ' Enter here leaves the mother's controls. Any other key compares the phone box against
        ' oldstlp_ibu.
        Select Case e.KeyCode
            Case Keys.Enter
                ' Tboxsuami and tboxsuami name the same control because VB identifiers are not
                ' case sensitive.
                Tboxsuami.Focus()
            Case Else
                ' With boobaru False, this comparison can only flag when intEdit is 1 and
                ' OldStrdst is not "006". Otherwise a real change to this box leaves the tabs and
                ' the tool untouched.
                If tboxtelpibu.Text <> oldstlp_ibu Then
                    If boobaru = True Then
                        If NorneMexMod.intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
#End Region
#Region "namasuami"
    ''' <summary>
    ''' The husband's chain runs Tboxsuami, tboxtlhsuami, dtglsuami, tboxsukusuami, tboxpddsuami,
    ''' tboxalmsuami, tboxtelpsuami, and then moves to the wife's group.
    ''' </summary>
    Private Sub tboxsuami_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tboxsuami.KeyUp
        ' The Handles clause binds this method to Tboxsuami.KeyUp, not the method name. Renaming
        ' the method keeps it working, but renaming the control without updating Handles does not
        ' compile.
        Select Case e.KeyCode
            Case Keys.Enter
                tboxtlhsuami.Focus()
            Case Else
                ' The husband's name text is compared as typed against oldsnm_suami. For example,
                ' "Budi" against a stored "budi" differs whenever the project compares strings in
                ' binary mode.
                If Tboxsuami.Text <> oldsnm_suami Then
                    If boobaru = True Then
                        If NorneMexMod.intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter in tboxtlhsuami leaves the text boxes for the date picker dtglsuami. Other keys
    ''' compare the text against oldstmplhr_suami.
    ''' </summary>
    Private Sub tboxtlhsuami_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxtlhsuami.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                dtglsuami.Focus()
            Case Else
                ' If oldstmplhr_suami holds Nothing, an empty box counts as unchanged, as with
                ' every string comparison in these handlers.
                If tboxtlhsuami.Text <> oldstmplhr_suami Then
                    If boobaru = True Then
                        If NorneMexMod.intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' KeyUp on the picker fires only for keyboard input. A date picked from the drop-down calendar
    ''' with the mouse is not compared here.
    ''' </summary>
    Private Sub dtglsuami_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtglsuami.KeyUp
        ' In the picker, Enter still moves focus on to tboxsukusuami. No date comparison runs for
        ' that release, even if the date was changed just before.
        Select Case e.KeyCode
            Case Keys.Enter
                tboxsukusuami.Focus()
            Case Else
                ' Only the calendar date counts, because both sides are formatted as yyyyMMdd. For
                ' example, 1990-05-03 14:20 and 1990-05-03 00:00 both give "19900503" and compare
                ' equal.
                If dtglsuami.Value.ToString("yyyyMMdd") <> oldstglhr_suami.Date.ToString("yyyyMMdd") Then
                    If boobaru = True Then
                        If NorneMexMod.intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' This is the husband's fourth stop. Enter moves on to tboxpddsuami, and other keys compare
    ''' against oldsuku_suami.
    ''' </summary>
    Private Sub tboxsukusuami_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxsukusuami.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxpddsuami.Focus()
            Case Else
                ' Like the other text boxes, this compares the whole Text on each release.
                ' Deleting a character and typing it back gives equal text, and nothing new is
                ' flagged.
                If tboxsukusuami.Text <> oldsuku_suami Then
                    If boobaru = True Then
                        If NorneMexMod.intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter moves on to tboxalmsuami, and other keys compare against oldpdd_suami.
    ''' </summary>
    Private Sub tboxpddsuami_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxpddsuami.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxalmsuami.Focus()
            Case Else
                ' A field counts as changed only against its own stored value. Editing this box
                ' while another box differs from its value still flags the same shared tabs and
                ' tool.
                If tboxpddsuami.Text <> oldpdd_suami Then
                    If boobaru = True Then
                        If NorneMexMod.intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter moves on to tboxtelpsuami, and other keys compare against oldsalmt_suami.
    ''' </summary>
    Private Sub tboxalmsuami_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxalmsuami.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxtelpsuami.Focus()
            Case Else
                ' The create branch tests intCreate alone, so OldStrdst = "006" does not block the
                ' flag while boobaru is True.
                If tboxalmsuami.Text <> oldsalmt_suami Then
                    If boobaru = True Then
                        If NorneMexMod.intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' This is the last field of the husband's group. Enter hands focus to the wife's group at
    ''' tboxistri.
    ''' </summary>
    Private Sub tboxtelpsuami_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxtelpsuami.KeyUp
        ' Enter here moves into the wife's group. Other keys compare the husband's phone against
        ' oldstlp_suami.
        Select Case e.KeyCode
            Case Keys.Enter
                tboxistri.Focus()
            Case Else
                ' Here a change flags the tabs and tool just as in every other handler of this
                ' group.
                If tboxtelpsuami.Text <> oldstlp_suami Then
                    If boobaru = True Then
                        If NorneMexMod.intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
#End Region
#Region "namaistri"
    ''' <summary>
    ''' The wife's chain runs tboxistri, tboxtlhristri, and then dtglistri.
    ''' </summary>
    Private Sub tboxistri_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxistri.KeyUp
        ' This is the first field of the wife's group. Enter moves on to tboxtlhristri, and other
        ' keys compare against oldsnm_istri.
        Select Case e.KeyCode
            Case Keys.Enter
                tboxtlhristri.Focus()
            Case Else
                ' The husband's fields in the previous group use the same two gates, boobaru with
                ' intCreate or intEdit with OldStrdst. The wife's fields can therefore flag only
                ' under the same permissions.
                If tboxistri.Text <> oldsnm_istri Then
                    If boobaru = True Then
                        If NorneMexMod.intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter ends the keyboard chain on dtglistri. The comparison here uses oldstmplhr_istri.
    ''' </summary>
    Private Sub tboxtlhristri_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxtlhristri.KeyUp
        ' Enter moves focus to dtglistri. Any other key checks tboxtlhristri against its stored
        ' value.
        Select Case e.KeyCode
            Case Keys.Enter
                dtglistri.Focus()
            Case Else
                ' This is the last comparison of the chain. Like the others, it only turns the
                ' flag on and never clears it when the text matches oldstmplhr_istri again.
                If tboxtlhristri.Text <> oldstmplhr_istri Then
                    If boobaru = True Then
                        If NorneMexMod.intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
#End Region
End Class
