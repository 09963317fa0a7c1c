' Handles the header fields and the first four performance-score rows of an evaluation form, and
' decides when the toolbar tool at index 1 gets enabled. Every change handler compares a control
' with its matching Old* value. If they differ, it enables that tool under one shared rule: for a
' new record (boobaru True) intCreate must be 1, and for an edited record intEdit must be 1 and
' OldStrdst must not be "006". No handler here disables the tool again. Enter moves focus along a
' fixed chain of fields, and the NIK lookup sets boobaru, which shapes every later enable check.
Partial Public Class FrmEK
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Selects type 1. It shows the first tab of both TabKinerja and TabPribadi and hides the
    ''' second, which also decides where Enter in TBoxPenyelia sends focus. The tool is enabled only
    ''' when "1" differs from the loaded OldStrJenis, so clicking the type that was loaded changes
    ''' only the tabs.
    ''' </summary>
    Private Sub RbtnJ1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtnJ1.Click
        If OldStrJenis <> "1" Then
            If boobaru Then
                If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
            Else 'Edit
                ' In edit mode a record whose OldStrdst is "006" never enables the tool, whatever
                ' intEdit holds.
                If intEdit = 1 And (OldStrdst <> "006") Then TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If
        ' Tab visibility is set on every click, even when the type did not change.
        TabKinerja.Tabs(0).Visible = True
        TabKinerja.Tabs(1).Visible = False
        TabPribadi.Tabs(0).Visible = True
        TabPribadi.Tabs(1).Visible = False
        DTPTgl.Focus()
    End Sub
    ''' <summary>
    ''' Mirror of RbtnJ1_Click for type 2. It shows the second tab of each tab control, hides the
    ''' first, and tests for a change against "2".
    ''' </summary>
    Private Sub RbtnJ2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtnJ2.Click
        If OldStrJenis <> "2" Then
            If boobaru Then
                If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
            Else 'Edit
                If intEdit = 1 And (OldStrdst <> "006") Then TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If
        TabKinerja.Tabs(0).Visible = False
        TabKinerja.Tabs(1).Visible = True
        TabPribadi.Tabs(0).Visible = False
        TabPribadi.Tabs(1).Visible = True
        DTPTgl.Focus()
    End Sub

    'dtp
    Private Sub DTPTgl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl.KeyUp
        ' Enter only moves focus to TBoxNik. Any other key release, including arrow keys that step
        ' the date, rechecks the value against OldDtEvl.
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxNik.Focus()
            Case Else
                ' Formatting both sides as yyyyMMdd compares the calendar date alone, so a
                ' difference only in time of day does not count as a change.
                If DTPTgl.Value.ToString("yyyyMMdd") <> OldDtEvl.ToString("yyyyMMdd") Then
                    If boobaru Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else 'Edit
                        If intEdit = 1 And (OldStrdst <> "006") Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Runs on every change of DTPTgl's value, including changes made with the mouse, and applies
    ''' the same date-only test. Together with KeyUp, one keystroke can run the check twice, which
    ''' only repeats the same enable.
    ''' </summary>
    Private Sub DTPTgl_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPTgl.ValueChanged
        If DTPTgl.Value.ToString("yyyyMMdd") <> OldDtEvl.ToString("yyyyMMdd") Then
            If boobaru Then
                If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
            Else 'Edit
                If intEdit = 1 And (OldStrdst <> "006") Then TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for DTPTgl1, compared against OldDtMulai. Enter here also jumps to TBoxNik.
    ''' </summary>
    Private Sub DTPTgl1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxNik.Focus()
            Case Else
                If DTPTgl1.Value.ToString("yyyyMMdd") <> OldDtMulai.ToString("yyyyMMdd") Then
                    If boobaru Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else 'Edit
                        If intEdit = 1 And (OldStrdst <> "006") Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    Private Sub DTPTgl1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPTgl1.ValueChanged
        If DTPTgl1.Value.ToString("yyyyMMdd") <> OldDtMulai.ToString("yyyyMMdd") Then
            If boobaru Then
                If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
            Else 'Edit
                If intEdit = 1 And (OldStrdst <> "006") Then TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for DTPTgl2, compared against OldDtNGaji. The difference is that Enter is
    ''' caught and does nothing, so it neither moves focus nor runs the change test.
    ''' </summary>
    Private Sub DTPTgl2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
            Case Else
                If DTPTgl2.Value.ToString("yyyyMMdd") <> OldDtNGaji.ToString("yyyyMMdd") Then
                    If boobaru Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else 'Edit
                        If intEdit = 1 And (OldStrdst <> "006") Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Value-change counterpart for DTPTgl2, using the same date-only comparison against
    ''' OldDtNGaji.
    ''' </summary>
    Private Sub DTPTgl2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPTgl2.ValueChanged
        If DTPTgl2.Value.ToString("yyyyMMdd") <> OldDtNGaji.ToString("yyyyMMdd") Then
            If boobaru Then
                If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
            Else 'Edit
                If intEdit = 1 And (OldStrdst <> "006") Then TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If
    End Sub

    'nik
    Private Sub TBoxNik_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNik.KeyUp
        ' F1 replaces the NIK text with what FBrw returns for "nik", given the current trimmed
        ' text. It does not run the lookup that Enter performs.
        If e.KeyCode = Keys.F1 Then
            TBoxNik.Text = FBrw("nik", TBoxNik.Text.Trim())
        End If
        ' Enter runs the lookup. FTampilnik must accept the NIK first. FTampil1's result then
        ' picks the mode: False leads to a new record when Strstatus is "1", and True leads to
        ' edit mode.
        If e.KeyCode = Keys.Enter Then
            If TBoxNik.Text.Trim <> "" Then
                ' A NIK that FTampilnik rejects is cleared and refocused. The handler stops before
                ' boobaru is touched, so the previous mode stays in place.
                If FTampilnik(TBoxNik.Text.Trim()) = False Then
                    ErrProv.SetError(Me.TBoxNik, "NIK tidak ketemu")
                    TBoxNik.Text = ""
                    TBoxNik.Focus()
                    Exit Sub
                End If

                ' When FTampil1 returns False, the NIK proceeds as a new entry only if Strstatus
                ' is "1". Any other status clears TBoxNik, TBoxNama, TBoxDep and TBoxJab and
                ' stops, with focus left on TBoxNik.
                If FTampil1(TBoxNik.Text.Trim) = False Then
                    If Strstatus = "1" Then
                        boobaru = True
                    Else
                        ErrProv.SetError(Me.TBoxNik, "Karyawan ini statusnya sudah tidak aktif")
                        TBoxNik.Text = ""
                        TBoxNama.Text = ""
                        TBoxNik.Focus()
                        TBoxDep.Text = ""
                        TBoxJab.Text = ""
                        Exit Sub
                    End If
                Else
                    ' A True result switches the form into edit mode, so later changes are gated
                    ' by intEdit and OldStrdst instead of intCreate.
                    boobaru = False
                End If
            Else
                ' With an empty NIK nothing is looked up. The tool is enabled only if a new record
                ' is already in progress and intCreate is 1.
                If intCreate = 1 And boobaru Then TBarM.Tools(1).SharedProps.Enabled = True
            End If
            ' Reached for an empty NIK, a new entry or an existing record; both failure paths have
            ' already exited.
            TBoxPenyelia.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Right click offers the same browse as F1. It only fills the text and does not run the Enter
    ''' lookup.
    ''' </summary>
    Private Sub TBoxNik_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNik.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxNik.Text = FBrw("nik", TBoxNik.Text.Trim())
        End If
    End Sub

    ''' <summary>
    ''' Enter sends focus to the first input of whichever TabCtrl tab is active. Tabs keyed "0" and
    ''' "3" hold inner tab controls, and their active inner tab, which the type radio buttons
    ''' choose, picks between two targets. A key that matches no case leaves focus where it is.
    ''' </summary>
    Private Sub TBoxPenyelia_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxPenyelia.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case TabCtrl.ActiveTab.Key
                    Case "0"   '1
                        Select Case TabKinerja.ActiveTab.Key
                            Case "0"   '1
                                TBoxKT1.Focus()
                            Case "1"   '2
                                TBoxKSN1.Focus()
                        End Select
                    Case "1"   '2
                        TBoxT1.Focus()
                    Case "2"   '3
                        TBoxI1.Focus()
                    Case "3"   '4
                        Select Case TabPribadi.ActiveTab.Key
                            Case "0"   '1
                                TBoxPS1.Focus()
                            Case "1"   '2
                                TBoxPN1.Focus()
                        End Select
                    Case "4"   '5
                        TBoxR2.Focus()
                End Select
            Case Else
                ' Compares the raw, untrimmed text, so adding only spaces still counts as a
                ' change.
                If TBoxPenyelia.Text <> OldStrPenyelia Then
                    If boobaru Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else 'Edit
                        If intEdit = 1 And (OldStrdst <> "006") Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves to TBoxKR1, the other input of row 1. Any other key recomputes row 1's score and
    ''' points and the overall total.
    ''' </summary>
    Private Sub TBoxKT1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKT1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKR1.Focus()
            Case Else
                ' The row is recalculated on every key, so a value typed back to the loaded one
                ' is scored again; Save is enabled only while it differs from the loaded value.
                ' Both values must be above zero. This avoids dividing by zero, and a zero or
                ' negative entry scores the row as 0.
                If TBoxKR1.Value > 0 And TBoxKT1.Value > 0 Then
                    ' The score is TBoxKR1 divided by TBoxKT1 as a percentage, capped at 100. IIf
                    ' evaluates both branches, and the guard above keeps the divisor non-zero for
                    ' both. Example: 45 over 60 gives 75, and 80 over 50 gives 160, capped to 100.
                    TBoxKS1.Value = IIf(((TBoxKR1.Value / TBoxKT1.Value) * 100) > 100, 100, (TBoxKR1.Value / TBoxKT1.Value) * 100)
                    ' The row's points are the score scaled to a maximum of 8: a score of 75 gives
                    ' 6 and 100 gives 8.
                    TBoxKN1.Value = (TBoxKS1.Value * 8) / 100
                Else
                    TBoxKS1.Value = 0
                    TBoxKN1.Value = 0
                End If
                ' The total in TBoxKN6 is rebuilt on each key from the five point boxes KN1
                ' through KN5, so it always reflects the latest row values.
                TBoxKN6.Value = TBoxKN1.Value + TBoxKN2.Value + TBoxKN3.Value + TBoxKN4.Value + TBoxKN5.Value

                ' Only the field that raised the event is compared with its loaded value
                ' OldIntKSK1. The recomputed score and points are never compared.
                If TBoxKT1.Value <> OldIntKSK1 Then
                    If boobaru Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else 'Edit
                        If intEdit = 1 And (OldStrdst <> "006") Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Same recomputation for row 1 when TBoxKR1 changes, compared against OldIntKSR1. Enter moves
    ''' on to TBoxKT2, the first input of row 2.
    ''' </summary>
    Private Sub TBoxKR1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKR1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKT2.Focus()
            Case Else
                If TBoxKR1.Value > 0 And TBoxKT1.Value > 0 Then
                    TBoxKS1.Value = IIf(((TBoxKR1.Value / TBoxKT1.Value) * 100) > 100, 100, (TBoxKR1.Value / TBoxKT1.Value) * 100)
                    TBoxKN1.Value = (TBoxKS1.Value * 8) / 100
                Else
                    TBoxKS1.Value = 0
                    TBoxKN1.Value = 0
                End If
                TBoxKN6.Value = TBoxKN1.Value + TBoxKN2.Value + TBoxKN3.Value + TBoxKN4.Value + TBoxKN5.Value

                If TBoxKR1.Value <> OldIntKSR1 Then
                    If boobaru Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else 'Edit
                        If intEdit = 1 And (OldStrdst <> "006") Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Row 2 repeats the row 1 formula with TBoxKT2, TBoxKR2, TBoxKS2 and TBoxKN2, checking TBoxKT2
    ''' against OldIntKSK2. Example: 30 over 40 gives 75 and 6 points.
    ''' </summary>
    Private Sub TBoxKT2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKT2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKR2.Focus()
            Case Else
                If TBoxKR2.Value > 0 And TBoxKT2.Value > 0 Then
                    TBoxKS2.Value = IIf(((TBoxKR2.Value / TBoxKT2.Value) * 100) > 100, 100, (TBoxKR2.Value / TBoxKT2.Value) * 100)
                    TBoxKN2.Value = (TBoxKS2.Value * 8) / 100
                Else
                    TBoxKS2.Value = 0
                    TBoxKN2.Value = 0
                End If
                TBoxKN6.Value = TBoxKN1.Value + TBoxKN2.Value + TBoxKN3.Value + TBoxKN4.Value + TBoxKN5.Value

                If TBoxKT2.Value <> OldIntKSK2 Then
                    If boobaru Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else 'Edit
                        If intEdit = 1 And (OldStrdst <> "006") Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Second input of row 2, checked against OldIntKSR2. Enter continues to TBoxKT3.
    ''' </summary>
    Private Sub TBoxKR2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKR2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKT3.Focus()
            Case Else
                If TBoxKR2.Value > 0 And TBoxKT2.Value > 0 Then
                    TBoxKS2.Value = IIf(((TBoxKR2.Value / TBoxKT2.Value) * 100) > 100, 100, (TBoxKR2.Value / TBoxKT2.Value) * 100)
                    TBoxKN2.Value = (TBoxKS2.Value * 8) / 100
                Else
                    TBoxKS2.Value = 0
                    TBoxKN2.Value = 0
                End If
                TBoxKN6.Value = TBoxKN1.Value + TBoxKN2.Value + TBoxKN3.Value + TBoxKN4.Value + TBoxKN5.Value

                If TBoxKR2.Value <> OldIntKSR2 Then
                    If boobaru Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else 'Edit
                        If intEdit = 1 And (OldStrdst <> "006") Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Row 3 uses the same formula with the KT3, KR3, KS3 and KN3 boxes. TBoxKT3 is checked against
    ''' OldIntKSK3.
    ''' </summary>
    Private Sub TBoxKT3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKT3.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKR3.Focus()
            Case Else
                If TBoxKR3.Value > 0 And TBoxKT3.Value > 0 Then
                    TBoxKS3.Value = IIf(((TBoxKR3.Value / TBoxKT3.Value) * 100) > 100, 100, (TBoxKR3.Value / TBoxKT3.Value) * 100)
                    TBoxKN3.Value = (TBoxKS3.Value * 8) / 100
                Else
                    TBoxKS3.Value = 0
                    TBoxKN3.Value = 0
                End If
                TBoxKN6.Value = TBoxKN1.Value + TBoxKN2.Value + TBoxKN3.Value + TBoxKN4.Value + TBoxKN5.Value

                If TBoxKT3.Value <> OldIntKSK3 Then
                    If boobaru Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else 'Edit
                        If intEdit = 1 And (OldStrdst <> "006") Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Second input of row 3, checked against OldIntKSR3. Enter continues to TBoxKT4.
    ''' </summary>
    Private Sub TBoxKR3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKR3.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKT4.Focus()
            Case Else
                If TBoxKR3.Value > 0 And TBoxKT3.Value > 0 Then
                    TBoxKS3.Value = IIf(((TBoxKR3.Value / TBoxKT3.Value) * 100) > 100, 100, (TBoxKR3.Value / TBoxKT3.Value) * 100)
                    TBoxKN3.Value = (TBoxKS3.Value * 8) / 100
                Else
                    TBoxKS3.Value = 0
                    TBoxKN3.Value = 0
                End If
                TBoxKN6.Value = TBoxKN1.Value + TBoxKN2.Value + TBoxKN3.Value + TBoxKN4.Value + TBoxKN5.Value

                If TBoxKR3.Value <> OldIntKSR3 Then
                    If boobaru Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else 'Edit
                        If intEdit = 1 And (OldStrdst <> "006") Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Row 4 uses the same formula with the KT4, KR4, KS4 and KN4 boxes. TBoxKT4 is checked against
    ''' OldIntKSK4.
    ''' </summary>
    Private Sub TBoxKT4_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKT4.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKR4.Focus()
            Case Else
                If TBoxKR4.Value > 0 And TBoxKT4.Value > 0 Then
                    TBoxKS4.Value = IIf(((TBoxKR4.Value / TBoxKT4.Value) * 100) > 100, 100, (TBoxKR4.Value / TBoxKT4.Value) * 100)
                    TBoxKN4.Value = (TBoxKS4.Value * 8) / 100
                Else
                    TBoxKS4.Value = 0
                    TBoxKN4.Value = 0
                End If
                TBoxKN6.Value = TBoxKN1.Value + TBoxKN2.Value + TBoxKN3.Value + TBoxKN4.Value + TBoxKN5.Value

                If TBoxKT4.Value <> OldIntKSK4 Then
                    If boobaru Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else 'Edit
                        If intEdit = 1 And (OldStrdst <> "006") Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Second input of row 4, checked against OldIntKSR4. Enter continues to TBoxKT5, carrying the
    ''' focus chain on to row 5.
    ''' </summary>
    Private Sub TBoxKR4_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKR4.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKT5.Focus()
            Case Else
                If TBoxKR4.Value > 0 And TBoxKT4.Value > 0 Then
                    TBoxKS4.Value = IIf(((TBoxKR4.Value / TBoxKT4.Value) * 100) > 100, 100, (TBoxKR4.Value / TBoxKT4.Value) * 100)
                    TBoxKN4.Value = (TBoxKS4.Value * 8) / 100
                Else
                    TBoxKS4.Value = 0
                    TBoxKN4.Value = 0
                End If
                TBoxKN6.Value = TBoxKN1.Value + TBoxKN2.Value + TBoxKN3.Value + TBoxKN4.Value + TBoxKN5.Value

                If TBoxKR4.Value <> OldIntKSR4 Then
                    If boobaru Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else 'Edit
                        If intEdit = 1 And (OldStrdst <> "006") Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

End Class
