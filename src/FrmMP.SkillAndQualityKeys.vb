' Keyboard handling for two groups of entry fields on the form, technical skills and personal
' qualities, each made of numeric amount boxes paired with text boxes. Pressing Enter moves focus
' along a fixed ring that alternates amount and text boxes, such as MTboxT3 to mTBoxT13 to
' MTboxT4, or Mtbox1 to Mtbox11 to Mtbox2, ending at MTboxT7 or Mtbox6, which lead back to the
' first box. Any other key compares the box with its stored old value, and on amount boxes and
' changed personal-quality boxes it also rebuilds the group total. When the value differs, toolbar
' tool 1 is enabled, but only if the mode flags boobaru, intCreate and intEdit and the shared
' OldStrdst allow it. No handler here ever sets the tool back to disabled.
Partial Public Class FrmMP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checked in the edit branch of every handler: while it holds "006", changes made with boobaru
    ''' False never enable toolbar tool 1, whatever intEdit is. The boobaru True branch ignores it.
    ''' </summary>
    Dim OldStrdst As String

    ''' <summary>
    ''' Baseline for MTboxT7: a key-up there enables the toolbar only when MTboxT7.Value differs
    ''' from it. As a Decimal field it starts at 0 until assigned, so a box still showing 0 counts
    ''' as unchanged.
    ''' </summary>
    Dim OldDecMITot As Decimal
    'Moneda Local


#Region "Technical Skills"

    ''' <summary>
    ''' Enter only moves focus and skips both the total and the change test. A value confirmed with
    ''' Enter is still caught, because the key-ups of the digits typed before it already ran the
    ''' Else branch.
    ''' </summary>
    Private Sub MTboxT3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MTboxT3.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                mTBoxT13.Focus()
            Case Else
                ' MTboxT6 is the sum of the five functional amounts, for example 100 + 50
                ' + 0 + 25 + 0 = 175. It is rebuilt in full from all five boxes on every
                ' key, also when a value is typed back to the stored one, not adjusted by a
                ' difference.
                MTboxT6.Value = MTboxT1.Value + MTboxT2.Value + MTboxT3.Value + MTboxT4.Value + MTboxT5.Value
                ' A Select Case with one Case works as an equality test. Example: with OldIntMI3
                ' at 50, changing the box to 40 enables the tool, and changing it back to 50
                ' leaves it enabled because no branch sets Enabled to False.
                Select Case MTboxT3.Value
                    Case OldIntMI3
                        'do nothing
                    Case Else
                        ' Mode gate repeated in every handler: when boobaru is True, only
                        ' intCreate = 1 is needed. Otherwise both intEdit = 1 and an OldStrdst
                        ' other than "006" are required. VB's And evaluates both sides, which does
                        ' no harm here because each side is a plain comparison.
                        If boobaru = True Then
                            If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                        Else
                            If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                        End If

                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Same pattern as MTboxT3: Enter goes to MTBoxT14 and the change test uses OldIntMI4. The
    ''' total is rebuilt before the test, so MTboxT6 stays current even when this box matches its
    ''' old value.
    ''' </summary>
    Private Sub MTboxT4_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MTboxT4.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                MTBoxT14.Focus()
            Case Else
                MTboxT6.Value = MTboxT1.Value + MTboxT2.Value + MTboxT3.Value + MTboxT4.Value + MTboxT5.Value
                Select Case MTboxT4.Value
                    Case OldIntMI4
                        'do nothing
                    Case Else
                        If boobaru = True Then
                            If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                        Else
                            If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Last amount of the technical group: Enter goes to MTBoxT15 and the change test uses
    ''' OldIntMI5.
    ''' </summary>
    Private Sub MTboxT5_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MTboxT5.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                MTBoxT15.Focus()
            Case Else
                MTboxT6.Value = MTboxT1.Value + MTboxT2.Value + MTboxT3.Value + MTboxT4.Value + MTboxT5.Value
                Select Case MTboxT5.Value
                    Case OldIntMI5
                        'do nothing
                    Case Else
                        If boobaru = True Then
                            If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                        Else
                            If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Text partner of the first technical amount. It compares Text, not Value, with oldStrMI1 and
    ''' never touches MTboxT6, since text boxes do not feed the total. Enter goes on to the next
    ''' amount box, MTboxT2.
    ''' </summary>
    Private Sub MTBoxT11_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MTBoxT11.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                MTboxT2.Focus()
            Case Else
                Select Case MTBoxT11.Text
                    Case oldStrMI1
                        'do nothing
                    Case Else
                        If boobaru = True Then
                            If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                        Else
                            If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Compares Text with oldStrMI2. Enter continues the ring to MTboxT3.
    ''' </summary>
    Private Sub mTBoxT12_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles mTBoxT12.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                MTboxT3.Focus()
            Case Else
                Select Case mTBoxT12.Text
                    Case oldStrMI2
                        'do nothing
                    Case Else
                        If boobaru = True Then
                            If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                        Else
                            If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Compares Text with oldStrMI3. Enter continues to MTboxT4.
    ''' </summary>
    Private Sub mTBoxT13_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles mTBoxT13.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                MTboxT4.Focus()
            Case Else
                Select Case mTBoxT13.Text
                    Case oldStrMI3
                        'do nothing
                    Case Else
                        If boobaru = True Then
                            If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                        Else
                            If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Compares Text with oldStrMI4. Enter continues to MTboxT5.
    ''' </summary>
    Private Sub MTBoxT14_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MTBoxT14.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                MTboxT5.Focus()
            Case Else
                Select Case MTBoxT14.Text
                    Case oldStrMI4
                        'do nothing
                    Case Else
                        If boobaru = True Then
                            If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                        Else
                            If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Compares Text with oldStrMI5. Enter leaves the five pairs for MTboxT7, whose own Enter
    ''' returns to MTboxT1.
    ''' </summary>
    Private Sub MTBoxT15_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MTBoxT15.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                MTboxT7.Focus()
            Case Else
                Select Case MTBoxT15.Text
                    Case oldStrMI5
                        'do nothing
                    Case Else
                        If boobaru = True Then
                            If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                        Else
                            If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                End Select
        End Select
    End Sub


#End Region

#Region "Personal Qualities"
    ''' <summary>
    ''' The personal quality fields follow the same pattern, with four amounts totalled into Mtbox5.
    ''' </summary>
    Private Sub Mtbox1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Mtbox1.KeyUp
        ' Enter hands focus to the paired text box Mtbox11. Any other key rebuilds Mtbox5 before
        ' the change test against OldMI1, for example 3 + 4 + 0 + 2 = 9, so the total is refreshed
        ' even when Mtbox1 is unchanged.
        Select Case e.KeyCode
            Case Keys.Enter
                Mtbox11.Focus()
            Case Else
                Mtbox5.Value = Mtbox1.Value + Mtbox2.Value + Mtbox3.Value + Mtbox4.Value
                Select Case Mtbox1.Value
                    Case OldMI1
                        'do nothing
                    Case Else
                        If boobaru = True Then
                            If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                        Else
                            If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                End Select
        End Select
    End Sub

    Private Sub Mtbox11_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Mtbox11.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Mtbox2.Focus()
            Case Else
                ' Unlike the technical text boxes, the personal-quality text boxes also rebuild
                ' Mtbox5, but only in the changed branch. A key that leaves the text equal to
                ' oldStrM1 leaves the total as it was.
                Select Case Mtbox11.Text
                    Case oldStrM1
                        'do nothing
                    Case Else
                        Mtbox5.Value = Mtbox1.Value + Mtbox2.Value + Mtbox3.Value + Mtbox4.Value
                        If boobaru = True Then
                            If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                        Else
                            If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Same as Mtbox1, with Enter going to Mtbox12 and the change test using OldMI2.
    ''' </summary>
    Private Sub Mtbox2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Mtbox2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Mtbox12.Focus()
            Case Else
                Mtbox5.Value = Mtbox1.Value + Mtbox2.Value + Mtbox3.Value + Mtbox4.Value
                Select Case Mtbox2.Value
                    Case OldMI2
                        'do nothing
                    Case Else
                        If boobaru = True Then
                            If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                        Else
                            If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Same as Mtbox1, with Enter going to Mtbox13 and the change test using OldMI3.
    ''' </summary>
    Private Sub Mtbox3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Mtbox3.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Mtbox13.Focus()
            Case Else
                Mtbox5.Value = Mtbox1.Value + Mtbox2.Value + Mtbox3.Value + Mtbox4.Value
                Select Case Mtbox3.Value
                    Case OldMI3
                        'do nothing
                    Case Else
                        If boobaru = True Then
                            If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                        Else
                            If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Same as Mtbox1, with Enter going to Mtbox14 and the change test using OldMI4.
    ''' </summary>
    Private Sub Mtbox4_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Mtbox4.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Mtbox14.Focus()
            Case Else
                Mtbox5.Value = Mtbox1.Value + Mtbox2.Value + Mtbox3.Value + Mtbox4.Value
                Select Case Mtbox4.Value
                    Case OldMI4
                        'do nothing
                    Case Else
                        If boobaru = True Then
                            If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                        Else
                            If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Compares Text with oldStrM2. Mtbox5 is rebuilt only when the text differs. Enter continues
    ''' to Mtbox3.
    ''' </summary>
    Private Sub Mtbox12_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Mtbox12.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Mtbox3.Focus()
            Case Else
                Select Case Mtbox12.Text
                    Case oldStrM2
                        'do nothing
                    Case Else
                        Mtbox5.Value = Mtbox1.Value + Mtbox2.Value + Mtbox3.Value + Mtbox4.Value
                        If boobaru = True Then
                            If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                        Else
                            If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Compares Text with oldStrM3 and rebuilds Mtbox5 only on a difference. Enter continues to
    ''' Mtbox4.
    ''' </summary>
    Private Sub Mtbox13_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Mtbox13.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Mtbox4.Focus()
            Case Else
                Select Case Mtbox13.Text
                    Case oldStrM3
                        'do nothing
                    Case Else
                        Mtbox5.Value = Mtbox1.Value + Mtbox2.Value + Mtbox3.Value + Mtbox4.Value
                        If boobaru = True Then
                            If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                        Else
                            If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Compares Text with oldStrM4. Enter leaves the four pairs for Mtbox6, whose own Enter returns
    ''' to Mtbox1 and closes the ring.
    ''' </summary>
    Private Sub Mtbox14_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Mtbox14.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Mtbox6.Focus()
            Case Else
                Select Case Mtbox14.Text
                    Case oldStrM4
                        'do nothing
                    Case Else
                        Mtbox5.Value = Mtbox1.Value + Mtbox2.Value + Mtbox3.Value + Mtbox4.Value
                        If boobaru = True Then
                            If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                        Else
                            If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Enter returns focus to MTboxT1 and closes the technical ring. Other keys compare with
    ''' OldDecMITot, and only on a difference do they rebuild Mtbox5 and apply the mode gate.
    ''' Example: with OldDecMITot at 0, entering 120 enables the tool.
    ''' </summary>
    Private Sub MTboxT7_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MTboxT7.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                MTboxT1.Focus()
            Case Else
                Select Case MTboxT7.Value
                    Case OldDecMITot
                        'do nothing - no change has been made
                    Case Else
                        Mtbox5.Value = Mtbox1.Value + Mtbox2.Value + Mtbox3.Value + Mtbox4.Value
                        If boobaru = True Then
                            If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                        Else
                            If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Compares with OldDecMTot, and Mtbox5 is rebuilt only when Mtbox6 differs from it. As in
    ''' every handler here, a value typed back to the baseline does not disable a tool that was
    ''' already enabled.
    ''' </summary>
    Private Sub Mtbox6_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Mtbox6.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Mtbox1.Focus()
            Case Else
                Select Case Mtbox6.Value
                    Case OldDecMTot
                        'do nothing - no change has been made
                    Case Else
                        Mtbox5.Value = Mtbox1.Value + Mtbox2.Value + Mtbox3.Value + Mtbox4.Value
                        If boobaru = True Then
                            If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                        Else
                            If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                End Select
        End Select
    End Sub

#End Region


    Private Sub TBoxA2_KeyUp1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxA2.KeyUp

    End Sub

End Class
