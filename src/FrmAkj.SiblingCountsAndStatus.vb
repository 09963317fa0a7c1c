' Tracks unsaved edits to a group of count, text, option and date fields of FrmAkj. Each KeyUp
' handler moves focus to the next field in a fixed chain when Enter is pressed. For any other key
' it compares the control's current value with a stored value held in an old* field; the option
' Click handlers compare the option's code instead. A difference turns the active tab of TabCtrl
' red (and of TabCtr3 for the first five boxes) and enables TbarM.Tools(1), but only when boobaru
' is set with intCreate = 1, or boobaru is clear with intEdit = 1 and OldStrdst is not "006".
' These handlers read the stored values and flags but never assign them, and nothing here clears
' the red colour or disables the tool again.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class FrmAkj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' First link of the Enter chain tboxtelpanak3 → tboxjlhklk → tboxjlhalk → tboxjlhkpr →
    ''' tboxjlhapr, where Enter stops moving focus.
    ''' </summary>
    Private Sub tboxtelpanak3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxtelpanak3.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxjlhklk.Focus()
            Case Else
                ' Case Else runs for every key other than Enter, including Tab, arrows and Shift;
                ' those leave Text equal to the stored value, so the inequality keeps pure
                ' navigation from marking anything. For example, with oldstlp_anak3 = "2", typing
                ' "3" marks the tab, and deleting back to "2" does not unmark it.
                If tboxtelpanak3.Text <> oldstlp_anak3 Then
                    ' The stored flag selects the permission to check: a new record needs
                    ' intCreate = 1, and an existing one needs intEdit = 1.
                    If boobaru Then
                        If intCreate = 1 Then
                            ' Both Appearance and ActiveAppearance are set, so the tab stays red
                            ' whether or not it is the selected tab afterwards.
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            ' These boxes also colour TabCtr3's active tab; the handlers from
                            ' tboxpengsamp onward colour only TabCtrl.
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            ' The tool is looked up by index 1 in TbarM, so reordering the
                            ' toolbar's tools changes which tool this enables.
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        ' And evaluates both comparisons. With intEdit = 1 and OldStrdst = "006",
                        ' nothing is marked even if the text differs.
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Same comparison as tboxtelpanak3, against oldstrjlhklk. Enter passes focus to tboxjlhalk.
    ''' </summary>
    Private Sub tboxjlhklk_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxjlhklk.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxjlhalk.Focus()
            Case Else
                If tboxjlhklk.Text <> oldstrjlhklk Then
                    If boobaru Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If

                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Compares against oldstrjlhalk. Enter passes focus on to tboxjlhkpr.
    ''' </summary>
    Private Sub tboxjlhalk_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxjlhalk.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxjlhkpr.Focus()
            Case Else
                If tboxjlhalk.Text <> oldstrjlhalk Then
                    If boobaru Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If

                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Compares against oldstrjlhkpr. Enter passes focus to tboxjlhapr, the last box of this chain.
    ''' </summary>
    Private Sub tboxjlhkpr_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxjlhkpr.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxjlhapr.Focus()
            Case Else
                If tboxjlhkpr.Text <> oldstrjlhkpr Then
                    If boobaru Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If

                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Last box of the chain.
    ''' </summary>
    Private Sub tboxjlhapr_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxjlhapr.KeyUp
        Select Case e.KeyCode
            ' Enter does nothing here: focus stays put and no comparison runs, because the change
            ' check lives only in Case Else.
            Case Keys.Enter
            Case Else
                If tboxjlhapr.Text <> oldstrjlhapr Then
                    If boobaru Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If

                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' First link of a second Enter chain, tboxpengsamp → tboxjml_hut → tboxmulkrj →
    ''' tboxpenjsingkat. These handlers colour only TabCtrl's active tab.
    ''' </summary>
    Private Sub tboxpengsamp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxpengsamp.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxjml_hut.Focus()
            Case Else
                ' Text is compared with oldspeng_samp. For example, if the stored value is "" and
                ' the user types "1", the values differ and the tab turns red when the mode flags
                ' allow it.
                If tboxpengsamp.Text <> oldspeng_samp Then
                    If boobaru Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If

                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Compares against oldsjml_hut. Enter passes focus to tboxmulkrj.
    ''' </summary>
    Private Sub tboxjml_hut_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxjml_hut.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxmulkrj.Focus()
            Case Else
                If tboxjml_hut.Text <> oldsjml_hut Then
                    If boobaru Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If

                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Compares against oldsmul_krj. Enter passes focus to tboxpenjsingkat.
    ''' </summary>
    Private Sub tboxmulkrj_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxmulkrj.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                tboxpenjsingkat.Focus()
            Case Else
                If tboxmulkrj.Text <> oldsmul_krj Then
                    If boobaru Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If

                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' End of the second chain.
    ''' </summary>
    Private Sub tboxpenjsingkat_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tboxpenjsingkat.KeyUp
        Select Case e.KeyCode
            ' An empty Enter case leaves focus where it is and skips the change check entirely.
            Case Keys.Enter

            Case Else
                ' Compared with oldspenj_singkat; the same create and edit conditions gate the
                ' marking.
                If tboxpenjsingkat.Text <> oldspenj_singkat Then
                    If boobaru Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If

                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' The three pelamar options share the single stored value oldspelamar, and each handler
    ''' compares it with its own code "1", "2" or "3".
    ''' </summary>
    Private Sub rbtnpelamar1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnpelamar1.Click
        ' Click also fires when an already checked option is clicked again. The test is against
        ' the stored value, not the previous click: with oldspelamar = "2", clicking option 1
        ' marks the tab, and clicking option 2 afterwards leaves it marked.
        If oldspelamar <> "1" Then
            If boobaru Then
                If intCreate = 1 Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    TbarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    TbarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
        ' Focus moves to CboCab on every click, whether or not anything was marked.
        CboCab.Focus()
    End Sub

    ''' <summary>
    ''' Option with code "2". It marks the tab only when oldspelamar holds some other code.
    ''' </summary>
    Private Sub rbtnpelamar2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnpelamar2.Click
        If oldspelamar <> "2" Then
            If boobaru Then
                If intCreate = 1 Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    TbarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    TbarM.Tools(1).SharedProps.Enabled = True
                End If

            End If
        End If
        CboCab.Focus()
    End Sub
    ''' <summary>
    ''' Option with code "3", following the same pattern as the other two pelamar options.
    ''' </summary>
    Private Sub rbtnpelamar3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnpelamar3.Click
        If oldspelamar <> "3" Then
            If boobaru Then
                If intCreate = 1 Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    TbarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    TbarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
        CboCab.Focus()
    End Sub

    ''' <summary>
    ''' In the status handlers, the contract date fields and Label96 follow the option clicked; only
    ''' marking the tab and enabling Save wait for an option other than the loaded oldssts_kywn.
    ''' </summary>
    Private Sub rbtnstskaryawan1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnstskaryawan1.Click
        ' Options 1, 2 and 4 hide the contract start and end pickers and Label96. This runs before
        ' the change test, so the visibility follows the click in every mode.
        dtglawalstskaryawan.Visible = False
        dtglakhirstskaryawan.Visible = False
        Label96.Visible = False
        ' For example, with oldssts_kywn = "3", clicking this option hides the pickers and also
        ' marks the tab, because "3" <> "1".
        If oldssts_kywn <> "1" Then
            If boobaru Then
                If intCreate = 1 Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    TbarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    TbarM.Tools(1).SharedProps.Enabled = True
                End If

            End If
        End If
        CboCab.Focus()
    End Sub

    ''' <summary>
    ''' Same as option 1, for code "2".
    ''' </summary>
    Private Sub rbtnstskaryawan2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnstskaryawan2.Click
        dtglawalstskaryawan.Visible = False
        dtglakhirstskaryawan.Visible = False
        Label96.Visible = False
        If oldssts_kywn <> "2" Then
            If boobaru Then
                If intCreate = 1 Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    TbarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    TbarM.Tools(1).SharedProps.Enabled = True
                End If

            End If
        End If
        CboCab.Focus()
    End Sub

    ''' <summary>
    ''' Option 3 is the only status that shows the two contract date pickers and Label96.
    ''' </summary>
    Private Sub rbtnstskaryawan3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnstskaryawan3.Click
        dtglawalstskaryawan.Visible = True
        dtglakhirstskaryawan.Visible = True
        Label96.Visible = True
        ' Clicking option 3 when it is already the stored status shows the pickers but marks
        ' nothing.
        If oldssts_kywn <> "3" Then
            If boobaru Then
                If intCreate = 1 Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    TbarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    TbarM.Tools(1).SharedProps.Enabled = True
                End If

            End If
        End If
        ' Focus goes to the start-date picker instead of CboCab, so Enter there continues to the
        ' end-date picker.
        dtglawalstskaryawan.Focus()
    End Sub

    ''' <summary>
    ''' Same as option 1, for code "4". It hides the contract fields again if option 3 was shown
    ''' earlier.
    ''' </summary>
    Private Sub rbtnstskaryawan4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnstskaryawan4.Click
        dtglawalstskaryawan.Visible = False
        dtglakhirstskaryawan.Visible = False
        Label96.Visible = False
        If oldssts_kywn <> "4" Then
            If boobaru Then
                If intCreate = 1 Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    TbarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    TbarM.Tools(1).SharedProps.Enabled = True
                End If

            End If
        End If
        CboCab.Focus()
    End Sub

    ''' <summary>
    ''' Change check for the contract start date. Enter passes focus to dtglakhirstskaryawan.
    ''' </summary>
    Private Sub dtglawalstskaryawan_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtglawalstskaryawan.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                dtglakhirstskaryawan.Focus()
            Case Else
                ' Both sides are formatted as yyyyMMdd strings, so only the calendar day counts.
                ' For example, a picker value at 14:30 and a stored value at midnight on the same
                ' day give the same eight digits and mark nothing. A different day marks the tab.
                If dtglawalstskaryawan.Value.ToString("yyyyMMdd") <> oldstglawl_kontrak.Date.ToString("yyyyMMdd") Then
                    If boobaru Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select

    End Sub

End Class
