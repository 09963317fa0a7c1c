' These KeyUp handlers keep a set of running totals in step while the user types, and they mark
' the record as changed. A numeric field's handler rebuilds its group figure (KS5, KN5 and KN6, or
' T6, I5, KSN4 or R0) and then compares the field with its stored baseline in an Old* field. When
' the two differ, it enables toolbar tool 1 according to the shared state in boobaru, intCreate,
' intEdit and OldStrdst. A text field's handler only makes the baseline check. Enter moves focus
' along a fixed chain for each group, and it neither recalculates nor enables the tool.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Infragistics.Shared

Imports Infragistics

Partial Public Class FrmEK
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' KS5 is KR5 as a percentage of KT5, capped at 100, and KN5 is 8 per 100 of KS5. For example,
    ''' KR5 = 30 and KT5 = 40 give 75, so KN5 = 6. KR5 = 50 and KT5 = 40 give 125, which is capped
    ''' to 100, so KN5 = 8.
    ''' </summary>
    Private Sub TBoxKT5_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxKT5.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKR5.Focus()
            Case Else
                ' Both inputs must be positive before any division, so a zero KT5 never reaches
                ' the ratio. Otherwise KS5 and KN5 fall back to 0, and KN6 then drops by whatever
                ' KN5 held.
                If TBoxKR5.Value > 0 And TBoxKT5.Value > 0 Then
                    ' IIf evaluates both of its branches before it picks one, so the ratio is
                    ' computed twice. The guard above is therefore what keeps a zero divisor out,
                    ' not the IIf.
                    TBoxKS5.Value = IIf(TBoxKR5.Value / TBoxKT5.Value * 100 > 100, 100, TBoxKR5.Value / TBoxKT5.Value * 100)
                    TBoxKN5.Value = TBoxKS5.Value * 8 / 100
                Else
                    TBoxKS5.Value = 0
                    TBoxKN5.Value = 0
                End If
                ' KN6 is summed after KN5 is rebuilt so that it includes the new value. With KN1
                ' to KN4 at 2 each and KN5 = 6, KN6 becomes 14.
                TBoxKN6.Value = TBoxKN1.Value + TBoxKN2.Value + TBoxKN3.Value + TBoxKN4.Value + TBoxKN5.Value
                ' KeyUp fires for every key released, including Shift, the arrows and Tab. The
                ' share, bonus and KN6 above are rebuilt from the fields as they stand, and the
                ' handler returns before the toolbar tool while the value equals OldIntKSK5.
                If TBoxKT5.Value = OldIntKSK5 Then Exit Sub
                ' If boobaru is True, only intCreate matters, and intEdit is never consulted. If
                ' boobaru is True and intCreate is not 1, the tool is left as it was.
                If boobaru = True Then
                    If intCreate = 1 Then
                        ' These handlers only ever set Enabled to True. Typing a value back to its
                        ' baseline therefore does not disable the tool again.
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                ElseIf intEdit = 1 And _
               Not OldStrdst = "006" Then
                    ' When boobaru is False, the record must be in edit mode and OldStrdst must
                    ' not be "006". With intEdit = 1 and OldStrdst = "006", nothing changes.
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If

        End Select
    End Sub

    ''' <summary>
    ''' This is the same share and KN5 calculation as in TBoxKT5's handler, run from the other
    ''' operand. Editing either KR5 or KT5 therefore refreshes KS5, KN5 and KN6.
    ''' </summary>
    Private Sub TBoxKR5_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxKR5.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKT6.Focus()
            Case Else
                If TBoxKR5.Value > 0 And TBoxKT5.Value > 0 Then
                    TBoxKS5.Value = IIf(TBoxKR5.Value / TBoxKT5.Value * 100 > 100, 100, TBoxKR5.Value / TBoxKT5.Value * 100)
                    TBoxKN5.Value = TBoxKS5.Value * 8 / 100
                Else
                    TBoxKS5.Value = 0
                    TBoxKN5.Value = 0
                End If
                TBoxKN6.Value = TBoxKN1.Value + TBoxKN2.Value + TBoxKN3.Value + TBoxKN4.Value + TBoxKN5.Value
                ' The baseline here is OldIntKSR5, which is kept separately from KT5's OldIntKSK5.
                If TBoxKR5.Value = OldIntKSR5 Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                ElseIf intEdit = 1 And _
               Not OldStrdst = "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter does nothing here. The KT5 to KR5 to KT6 chain stops at this field.
    ''' </summary>
    Private Sub TBoxKT6_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxKT6.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
            Case Else
                ' R0 is rebuilt from KT6 only while RbtnJ1 is checked. With RbtnJ1 unchecked, R0
                ' keeps its last value. For example, KT6 = 10, T7 = 5, I6 = 3 and PS5 = 2 give R0
                ' = 20.
                If RbtnJ1.Checked = True Then
                    TBoxR0.Value = TBoxKT6.Value + TBoxT7.Value + TBoxI6.Value + TBoxPS5.Value
                End If
                ' This field is compared with OldDecKSTot.
                If TBoxKT6.Value = OldDecKSTot Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                ElseIf intEdit = 1 And _
               Not OldStrdst = "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' In the KSN group, the numeric fields alternate in the focus chain with their text partners:
    ''' KSN1, KSN11, KSN2, KSN21, KSN3, KSN31, then KSN5.
    ''' </summary>
    Private Sub TBoxKSN1_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxKSN1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKSN11.Focus()
            Case Else
                ' KSN4 is rebuilt only while RbtnJ2 is checked. Under RbtnJ1 it keeps whatever it
                ' last held, unlike T6 and I5, which are summed on every key.
                If RbtnJ2.Checked = True Then
                    TBoxKSN4.Value = TBoxKSN1.Value + TBoxKSN2.Value + TBoxKSN3.Value
                End If
                ' The change check runs whatever the radio state is, so an edit still counts even
                ' when KSN4 is not recalculated.
                If TBoxKSN1.Value = OldIntKN1 Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                ElseIf intEdit = 1 And _
               Not OldStrdst = "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This is KSN1's text partner. It compares Text with OldStrKN1 and feeds no total.
    ''' </summary>
    Private Sub TBoxKSN11_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxKSN11.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKSN2.Focus()
            Case Else
                ' A matching string returns before the tool logic, so retyping the original text
                ' has no effect.
                If TBoxKSN11.Text = OldStrKN1 Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                ElseIf intEdit = 1 And _
               Not OldStrdst = "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This handler sums in the same way as TBoxKSN1's. Any of the three numeric KSN fields can
    ''' refresh KSN4.
    ''' </summary>
    Private Sub TBoxKSN2_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxKSN2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKSN21.Focus()
            Case Else
                If RbtnJ2.Checked = True Then
                    TBoxKSN4.Value = TBoxKSN1.Value + TBoxKSN2.Value + TBoxKSN3.Value
                End If
                ' The baseline is OldIntKN2, and each KSN field has its own.
                If TBoxKSN2.Value = OldIntKN2 Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                ElseIf intEdit = 1 And _
               Not OldStrdst = "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This text partner of KSN2 passes Enter on to KSN3 and is compared with OldStrKN2.
    ''' </summary>
    Private Sub TBoxKSN21_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxKSN21.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKSN3.Focus()
            Case Else
                If TBoxKSN21.Text = OldStrKN2 Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                ElseIf intEdit = 1 And _
               Not OldStrdst = "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' KSN3 is the last numeric field that KSN4 sums.
    ''' </summary>
    Private Sub TBoxKSN3_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxKSN3.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKSN31.Focus()
            Case Else
                ' For example, under RbtnJ2, KSN1 = 4, KSN2 = 2 and KSN3 = 1 give KSN4 = 7.
                If RbtnJ2.Checked = True Then
                    TBoxKSN4.Value = TBoxKSN1.Value + TBoxKSN2.Value + TBoxKSN3.Value
                End If
                If TBoxKSN3.Value = OldIntKN3 Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                ElseIf intEdit = 1 And _
               Not OldStrdst = "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This text partner of KSN3 ends the KSN chain by sending Enter to KSN5, which KSN4 does not
    ''' include.
    ''' </summary>
    Private Sub TBoxKSN31_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxKSN31.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKSN5.Focus()
            Case Else
                ' The check is against OldStrKN3.
                If TBoxKSN31.Text = OldStrKN3 Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                ElseIf intEdit = 1 And _
               Not OldStrdst = "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' T6 is the total of T1 to T5. It is recomputed on every non-Enter key in any of the five
    ''' numeric T fields, with no radio condition.
    ''' </summary>
    Private Sub TBoxT1_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxT1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxT11.Focus()
            Case Else
                ' For example, T1 to T5 holding 1, 2, 3, 4 and 5 give T6 = 15.
                TBoxT6.Value = TBoxT1.Value + TBoxT2.Value + TBoxT3.Value + TBoxT4.Value + TBoxT5.Value
                ' The total is updated before this check, so T6 stays current even when T1 matches
                ' OldIntT1.
                If TBoxT1.Value = OldIntT1 Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                ElseIf intEdit = 1 And _
               Not OldStrdst = "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This is T1's text partner. Enter goes to T2, and only the string comparison with OldStrT1 is
    ''' made.
    ''' </summary>
    Private Sub TBoxT11_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxT11.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxT2.Focus()
            Case Else
                If TBoxT11.Text = OldStrT1 Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                ElseIf intEdit = 1 And _
               Not OldStrdst = "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This follows the same pattern as T1, with OldIntT2 as its baseline. Enter moves to T21.
    ''' </summary>
    Private Sub TBoxT2_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxT2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxT21.Focus()
            Case Else
                TBoxT6.Value = TBoxT1.Value + TBoxT2.Value + TBoxT3.Value + TBoxT4.Value + TBoxT5.Value
                If TBoxT2.Value = OldIntT2 Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                ElseIf intEdit = 1 And _
               Not OldStrdst = "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' T2's text partner is checked against OldStrT2, and Enter continues to T3.
    ''' </summary>
    Private Sub TBoxT21_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxT21.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxT3.Focus()
            Case Else
                If TBoxT21.Text = OldStrT2 Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                ElseIf intEdit = 1 And _
                Not OldStrdst = "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' T3 refreshes T6 and is compared with OldIntT3.
    ''' </summary>
    Private Sub TBoxT3_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxT3.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxT31.Focus()
            Case Else
                TBoxT6.Value = TBoxT1.Value + TBoxT2.Value + TBoxT3.Value + TBoxT4.Value + TBoxT5.Value
                If TBoxT3.Value = OldIntT3 Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                ElseIf intEdit = 1 And _
               Not OldStrdst = "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' T3's text partner is compared with OldStrT3, and Enter passes focus to T4.
    ''' </summary>
    Private Sub TBoxT31_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxT31.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxT4.Focus()
            Case Else
                If TBoxT31.Text = OldStrT3 Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                ElseIf intEdit = 1 And _
               Not OldStrdst = "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' T4 refreshes T6 and is compared with OldIntT4.
    ''' </summary>
    Private Sub TBoxT4_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxT4.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxT41.Focus()
            Case Else
                TBoxT6.Value = TBoxT1.Value + TBoxT2.Value + TBoxT3.Value + TBoxT4.Value + TBoxT5.Value
                If TBoxT4.Value = OldIntT4 Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                ElseIf intEdit = 1 And _
               Not OldStrdst = "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' T4's text partner is compared with OldStrT4, and Enter moves to T5.
    ''' </summary>
    Private Sub TBoxT41_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxT41.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxT5.Focus()
            Case Else
                If TBoxT41.Text = OldStrT4 Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                ElseIf intEdit = 1 And _
               Not OldStrdst = "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' T5 is the last numeric input in T6's sum, and its baseline is OldIntT5.
    ''' </summary>
    Private Sub TBoxT5_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxT5.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxT51.Focus()
            Case Else
                TBoxT6.Value = TBoxT1.Value + TBoxT2.Value + TBoxT3.Value + TBoxT4.Value + TBoxT5.Value
                If TBoxT5.Value = OldIntT5 Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                ElseIf intEdit = 1 And _
               Not OldStrdst = "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter from T5's text partner jumps to T7 and skips T6, which these handlers fill only from
    ''' the sum.
    ''' </summary>
    Private Sub TBoxT51_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxT51.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxT7.Focus()
            Case Else
                ' The check is against OldStrT5.
                If TBoxT51.Text = OldStrT5 Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                ElseIf intEdit = 1 And _
               Not OldStrdst = "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter does nothing here. Otherwise R0 is rebuilt according to whichever radio button is
    ''' checked.
    ''' </summary>
    Private Sub TBoxT7_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxT7.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
            Case Else
                ' The two radio tests are separate If blocks, not an ElseIf. If both were checked,
                ' the RbtnJ2 formula would run second and its result would stand.
                If RbtnJ1.Checked = True Then
                    TBoxR0.Value = TBoxKT6.Value + TBoxT7.Value + TBoxI6.Value + TBoxPS5.Value
                End If
                If RbtnJ2.Checked = True Then
                    ' Under RbtnJ2, R0 is KSN5 + T7 + I6 + PN4. For example, 4 + 5 + 3 + 1 gives
                    ' 13. With neither button checked, R0 is left unchanged.
                    TBoxR0.Value = TBoxKSN5.Value + TBoxT7.Value + TBoxI6.Value + TBoxPN4.Value
                End If
                ' T7's baseline is OldDecTTot.
                If TBoxT7.Value = OldDecTTot Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                ElseIf intEdit = 1 And _
               Not OldStrdst = "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub


    ''' <summary>
    ''' I5 totals I1 to I4. The focus chain runs I1, I11, I2, I21, I3, I31, I4 and then I41.
    ''' </summary>
    Private Sub TBoxI1_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxI1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxI11.Focus()
            Case Else
                ' For example, I1 = 2, I2 = 3, I3 = 0 and I4 = 5 give I5 = 10.
                TBoxI5.Value = TBoxI1.Value + TBoxI2.Value + TBoxI3.Value + TBoxI4.Value
                If TBoxI1.Value = OldIntI1 Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                ElseIf intEdit = 1 And _
               Not OldStrdst = "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This is I1's text partner. It is compared with OldStrI1 and feeds no total.
    ''' </summary>
    Private Sub TBoxI11_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxI11.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxI2.Focus()
            Case Else
                If TBoxI11.Text = OldStrI1 Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                ElseIf intEdit = 1 And _
               Not OldStrdst = "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' I2 refreshes I5 and is compared with OldIntI2.
    ''' </summary>
    Private Sub TBoxI2_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxI2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxI21.Focus()
            Case Else
                TBoxI5.Value = TBoxI1.Value + TBoxI2.Value + TBoxI3.Value + TBoxI4.Value
                If TBoxI2.Value = OldIntI2 Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                ElseIf intEdit = 1 And _
               Not OldStrdst = "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' I2's text partner is compared with OldStrI2, and Enter moves to I3.
    ''' </summary>
    Private Sub TBoxI21_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxI21.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxI3.Focus()
            Case Else
                If TBoxI21.Text = OldStrI2 Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                ElseIf intEdit = 1 And _
               Not OldStrdst = "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' I3 refreshes I5 and is compared with OldIntI3.
    ''' </summary>
    Private Sub TBoxI3_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxI3.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxI31.Focus()
            Case Else
                TBoxI5.Value = TBoxI1.Value + TBoxI2.Value + TBoxI3.Value + TBoxI4.Value
                If TBoxI3.Value = OldIntI3 Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                ElseIf intEdit = 1 And _
               Not OldStrdst = "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' I3's text partner is compared with OldStrI3, and Enter moves to I4.
    ''' </summary>
    Private Sub TBoxI31_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxI31.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxI4.Focus()
            Case Else
                If TBoxI31.Text = OldStrI3 Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                ElseIf intEdit = 1 And _
               Not OldStrdst = "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' I4 is the last field summed into I5. Enter passes focus to I41, and the change check uses
    ''' OldIntI4.
    ''' </summary>
    Private Sub TBoxI4_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxI4.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxI41.Focus()
            Case Else
                TBoxI5.Value = TBoxI1.Value + TBoxI2.Value + TBoxI3.Value + TBoxI4.Value
                If TBoxI4.Value = OldIntI4 Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                ElseIf intEdit = 1 And _
               Not OldStrdst = "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

End Class
