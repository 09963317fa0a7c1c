' Tracks unsaved changes on FrmAkj. Each handler compares a control's current value with a
' matching old field, such as oldstglahr_kontrak, oldsms_percb, oldscd_thr, Oldspph, Oldsnpwp,
' oldscd_branch, oldscd_jab, oldscd_dep, oldscd_level or oldscd_bag. When the two differ, it turns
' the active tab's caption red and enables tool 1 of TbarM. Shared form state decides whether that
' happens: boobaru selects the intCreate = 1 check or the intEdit = 1 check, and the latter also
' requires OldStrdst not to be "006". KeyUp handlers treat Enter as navigation along fixed focus
' chains and compare on every other key, while value-changed handlers compare on each selection
' change. The old fields are only read here, so they must hold the stored values before editing
' starts, and nothing here ever clears the mark.
Imports System
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Strings
Imports Microsoft.Win32
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports System.Data.Sql
Imports System.Security.Cryptography

Partial Public Class FrmAkj
    Inherits System.Windows.Forms.Form



#Region "Halaman Kepegawaian"

    ''' <summary>
    ''' Enter only moves focus to CboCab and skips the comparison. Any other key, including keys
    ''' that leave the date unchanged, re-runs the check.
    ''' </summary>
    Private Sub dtglakhirstskaryawan_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtglakhirstskaryawan.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CboCab.Focus()
            Case Else
                Dim tgls As Date = Me.dtglakhirstskaryawan.Value
                ' Both sides are formatted as yyyyMMdd, so only the calendar day counts. Two
                ' values on the same day but at different times produce the same eight digits and
                ' do not mark the tab, while moving one day produces a different string and does.
                If Not tgls.ToString("yyyyMMdd") = oldstglahr_kontrak.Date.ToString("yyyyMMdd") Then
                    ' When boobaru is True, only intCreate matters. Otherwise the intEdit branch
                    ' applies, and it also refuses when OldStrdst is "006", so in that state no
                    ' change here marks the tab.
                    If boobaru = True Then
                        If intCreate = 1 Then
                            ' Both Appearance and ActiveAppearance are set, so the caption stays
                            ' red whether or not the tab is selected. The tool at index 1 of TbarM
                            ' is enabled at the same time.
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        ' And evaluates both operands here, which has no side effect since both
                        ' are plain comparisons.
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub


    ''' <summary>
    ''' oldsms_percb holds the stored option as a code, so clicking the button whose code already
    ''' matches does nothing. For example, with "2" stored, clicking this button marks the tab.
    ''' </summary>
    Private Sub rbtnpercobaan1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnpercobaan1.Click

        If Not oldsms_percb = "1" Then
            If boobaru = True Then
                If intCreate = 1 Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And Not OldStrdst = "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If

        ' Focus moves to CboCab after every click, whether or not the tab was marked.
        Me.CboCab.Focus()
    End Sub


    ''' <summary>
    ''' This mirrors rbtnpercobaan1_Click for code "2". A stored "1", or any value other than "2"
    ''' including an empty one, makes this click mark the tab.
    ''' </summary>
    Private Sub rbtnpercobaan2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnpercobaan2.Click

        If Not oldsms_percb = "2" Then
            If boobaru = True Then
                If intCreate = 1 Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And Not OldStrdst = "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If

        Me.CboCab.Focus()
    End Sub

    ''' <summary>
    ''' Enter advances to CBoxPPH. Other keys compare the box's Text, not its selected value, with
    ''' oldscd_thr, so typing that produces the stored text again does not mark.
    ''' </summary>
    Private Sub CBoxTHR_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBoxTHR.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Me.CBoxPPH.Focus()
            Case Else
                If Not CBoxTHR.Text = oldscd_thr Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Handles selections that raise no KeyUp, such as picking from the list with the mouse, using
    ''' the same Text comparison. Picking and typing therefore go through an identical check.
    ''' </summary>
    Private Sub CBoxTHR_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBoxTHR.SelectedValueChanged
        If Not CBoxTHR.Text = oldscd_thr Then
            If boobaru = True Then
                If intCreate = 1 Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And Not OldStrdst = "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This is the middle step of the focus chain CBoxTHR, CBoxPPH, TBoxSnpwp, CboCab. Non-Enter
    ''' keys compare Text with Oldspph.
    ''' </summary>
    Private Sub CBoxPPH_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBoxPPH.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Me.TBoxSnpwp.Focus()
            Case Else
                If Not CBoxPPH.Text = Oldspph Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Selection-change counterpart of CBoxPPH_KeyUp, with the same comparison against Oldspph.
    ''' </summary>
    Private Sub CBoxPPH_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBoxPPH.SelectedValueChanged
        If Not CBoxPPH.Text = Oldspph Then
            If boobaru = True Then
                If intCreate = 1 Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And Not OldStrdst = "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Here the check runs on key-up only, so a text change made without a key release in this box
    ''' is not caught by this handler. Enter jumps to CboCab.
    ''' </summary>
    Private Sub TBoxSnpwp_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxSnpwp.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Me.CboCab.Focus()
            Case Else
                If Not TBoxSnpwp.Text = Oldsnpwp Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves on to tboxket. Other keys read column 1 of the active row and compare it with
    ''' oldscd_branch.
    ''' </summary>
    Private Sub CboCab_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboCab.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Me.tboxket.Focus()
            Case Else
                ' Starts empty so that, when there is no active row and the cell read throws, the
                ' exception is swallowed and the comparison sees "". The tab is then marked only
                ' if oldscd_branch is non-empty.
                Dim dept As String = ""
                Try
                    ' Cells(1) is the second column of the active row (zero-based), and that
                    ' cell's text is what gets compared, not the combo's Value property.
                    dept = CboCab.ActiveRow.Cells(1).Text
                Catch eX As Exception

                End Try
                If Not dept = oldscd_branch Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Runs the same branch-key comparison whenever ValueChanged is raised. If it is raised while a
    ''' record is being shown, oldscd_branch must already hold that record's key, or the tab is
    ''' marked at once.
    ''' </summary>
    Private Sub CboCab_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboCab.ValueChanged
        Dim dept As String = ""
        Try
            dept = CboCab.ActiveRow.Cells(1).Text
        Catch eX As Exception

        End Try
        If Not dept = oldscd_branch Then
            If boobaru = True Then
                If intCreate = 1 Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And Not OldStrdst = "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter advances to CboDep. Other keys compare column 1 of the active row with oldscd_jab,
    ''' falling back to "" when no row is active.
    ''' </summary>
    Private Sub cbojab_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbojab.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Me.CboDep.Focus()
            Case Else
                Dim dept As String = ""
                Try
                    dept = cbojab.ActiveRow.Cells(1).Text
                Catch eX As Exception

                End Try
                If Not dept = oldscd_jab Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Value-change counterpart of cbojab_KeyUp. A change that leaves the column 1 text equal to
    ''' oldscd_jab does not mark the tab.
    ''' </summary>
    Private Sub cbojab_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbojab.ValueChanged
        Dim dept As String = ""
        Try
            dept = cbojab.ActiveRow.Cells(1).Text
        Catch eX As Exception

        End Try
        If Not dept = oldscd_jab Then
            If boobaru = True Then
                If intCreate = 1 Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And Not OldStrdst = "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This is the second link of the chain cbojab, CboDep, cbolevel, CBoBag, dtglmskkerja.
    ''' Non-Enter keys compare column 1 with oldscd_dep.
    ''' </summary>
    Private Sub CboDep_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboDep.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Me.cbolevel.Focus()
            Case Else
                Dim dept As String = ""
                Try
                    dept = CboDep.ActiveRow.Cells(1).Text
                Catch eX As Exception

                End Try
                If Not dept = oldscd_dep Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Same column 1 comparison against oldscd_dep, run on value changes. A failed read leaves ""
    ''' as the value compared.
    ''' </summary>
    Private Sub CboDep_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDep.ValueChanged
        Dim dept As String = ""
        Try
            dept = CboDep.ActiveRow.Cells(1).Text
        Catch eX As Exception

        End Try
        If Not dept = oldscd_dep Then
            If boobaru = True Then
                If intCreate = 1 Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And Not OldStrdst = "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter goes to CBoBag. Other keys compare column 1 of the active row with oldscd_level.
    ''' </summary>
    Private Sub cbolevel_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbolevel.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Me.CBoBag.Focus()
            Case Else
                ' Unlike the other combos, the fallback here is "0". With no active row, a stored
                ' oldscd_level of "0" counts as unchanged, while an empty one counts as changed
                ' and marks the tab.
                Dim dept As String = "0"
                Try
                    dept = cbolevel.ActiveRow.Cells(1).Text
                Catch eX As Exception

                End Try
                If Not dept = oldscd_level Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter leaves the combo chain for dtglmskkerja. Other keys compare column 1 with oldscd_bag.
    ''' </summary>
    Private Sub CBoBag_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBoBag.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Me.dtglmskkerja.Focus()
            Case Else
                Dim dept As String = ""
                Try
                    dept = CBoBag.ActiveRow.Cells(1).Text
                Catch eX As Exception

                End Try
                If Not dept = oldscd_bag Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Like the other checks, this only ever sets the mark. The red caption and enabled tool remain
    ''' even after CBoBag is changed back to oldscd_bag.
    ''' </summary>
    Private Sub CBoBag_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBoBag.ValueChanged
        Dim dept As String = ""
        Try
            dept = CBoBag.ActiveRow.Cells(1).Text
        Catch eX As Exception

        End Try
        If Not dept = oldscd_bag Then
            If boobaru = True Then
                If intCreate = 1 Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And Not OldStrdst = "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

#End Region

End Class
