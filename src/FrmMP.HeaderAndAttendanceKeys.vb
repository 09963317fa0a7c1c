Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.Misc

Partial Public Class FrmMP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' F1 and Enter are tested independently, so one key release triggers at most one of the two
    ''' branches.
    ''' </summary>
    Private Sub TBoxNik_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNik.KeyUp
        ' FBrw is given the field name "nik" and the trimmed text, and whatever it returns
        ' replaces the box's content.
        If e.KeyCode = Keys.F1 Then
            TBoxNik.Text = FBrw("nik", TBoxNik.Text.Trim)
        End If
        If e.KeyCode = Keys.Enter Then
            ' A blank NIK skips both lookups, so boobaru keeps the value left by the previous
            ' lookup.
            If TBoxNik.Text.Trim <> "" Then
                ' When FTampilnik returns False, the error is shown on the box, the text is
                ' cleared and focus stays here; the early Exit Sub skips the move to the date
                ' picker.
                If Not FTampilnik(TBoxNik.Text.Trim) Then
                    ErrProv.SetError(TBoxNik, "NIK tidak ketemu")
                    TBoxNik.Text = ""
                    TBoxNik.Focus()
                    Exit Sub
                Else
                    ' FTampil1's result sets boobaru, which every change check below reads. False
                    ' makes boobaru True, so later edits need intCreate = 1; True makes it False,
                    ' so later edits need intEdit = 1 instead.
                    If FTampil1(TBoxNik.Text.Trim) = False Then
                        boobaru = True
                    Else
                        boobaru = False
                    End If
                End If
            Else
                ' On Enter with an empty box, tool 1 is enabled only when the last lookup set
                ' boobaru and intCreate is 1.
                If intCreate = 1 And boobaru = True Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
            ' Reached after a found NIK and after a blank one, but not after a failed lookup.
            DTPTgl.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A right click runs the same browse as F1. Enter's lookup is not run, so boobaru is not
    ''' updated until Enter is pressed.
    ''' </summary>
    Private Sub TBoxNik_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNik.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxNik.Text = FBrw("nik", TBoxNik.Text.Trim)
        End If
    End Sub

    ''' <summary>
    ''' KeyUp repeats the ValueChanged check on every key except Enter, which only moves focus
    ''' to the first count.
    ''' </summary>
    Private Sub DTPTgl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxA1.Focus()
            Case Else
                ' Comparing yyyyMMdd strings ignores the time of day, so the tool is enabled only
                ' when the calendar day differs from OldDtTgl.
                If DTPTgl.Value.ToString("yyyyMMdd") <> OldDtTgl.ToString("yyyyMMdd") Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        ' In edit mode, a record whose OldStrdst is "006" never gets tool 1
                        ' enabled from here, whatever intEdit holds.
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Covers date changes made with the mouse or the drop-down calendar, which raise no KeyUp on
    ''' this control.
    ''' </summary>
    Private Sub DTPTgl_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPTgl.ValueChanged
        ' Example: if OldDtTgl is 5 March at 08:00 and the picker moves to 5 March at 17:30, both
        ' sides format to the same eight digits and nothing changes. Moving to 6 March enables the
        ' tool.
        If DTPTgl.Value.ToString("yyyyMMdd") <> OldDtTgl.ToString("yyyyMMdd") Then
            If boobaru = True Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                ' VB's And evaluates both sides; both are plain comparisons here, so the result is
                ' the same as AndAlso.
                If intEdit = 1 And OldStrdst <> "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every key except Enter recomputes the row total, also when this box is typed back to its
    ''' loaded value. Row 1 sums S1, I1, A1 and L1 into T1. Enter walks A, S, I, L and then on to
    ''' the next row.
    ''' </summary>
    Private Sub TBoxA1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxA1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxS1.Focus()
            Case Else
                Dim TX, TY, TZ, JMLH As Integer
                ' IIf turns a blank or all-space box into 0 before CInt. Text CInt cannot convert
                ' raises an InvalidCastException out of this handler, and T1 is then left as it
                ' was.
                TX = CInt(IIf(TBoxS1.Text.Trim = "", 0, TBoxS1.Text))
                TY = CInt(IIf(TBoxI1.Text.Trim = "", 0, TBoxI1.Text))
                TZ = CInt(IIf(TBoxA1.Text.Trim = "", 0, TBoxA1.Text))
                JMLH = CInt(IIf(TBoxL1.Text.Trim = "", 0, TBoxL1.Text))
                ' The Integer sum is converted implicitly to a string. Example: S1 "2", I1 blank,
                ' A1 "1", L1 "3" gives 2 + 0 + 1 + 3 = 6, and T1 shows "6".
                TBoxT1.Text = TX + TY + TZ + JMLH

                ' This is a string comparison against OldIntA1.ToString, not a numeric one. "05"
                ' against a loaded 5, or a blank box against a loaded 0, both count as a change.
                If TBoxA1.Text <> OldIntA1.ToString Then
                    ' The flag chosen by the NIK lookup decides which permission applies:
                    ' intCreate for a new entry, intEdit otherwise.
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Same total and change check as TBoxA1_KeyUp, but measured against OldIntS1. Enter continues
    ''' to I1.
    ''' </summary>
    Private Sub TBoxS1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxS1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxI1.Focus()
            Case Else
                Dim TX, TY, TZ, JMLH As Integer
                TX = CInt(IIf(TBoxS1.Text.Trim = "", 0, TBoxS1.Text))
                TY = CInt(IIf(TBoxI1.Text.Trim = "", 0, TBoxI1.Text))
                TZ = CInt(IIf(TBoxA1.Text.Trim = "", 0, TBoxA1.Text))
                JMLH = CInt(IIf(TBoxL1.Text.Trim = "", 0, TBoxL1.Text))
                TBoxT1.Text = TX + TY + TZ + JMLH

                ' Only S1 is compared here. Edits in the other boxes of the row are caught by
                ' their own handlers, not by this one.
                If TBoxS1.Text <> OldIntS1.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Row 1 handler for I1. Enter moves to L1, and any other key recomputes T1 from all four row-1
    ''' boxes.
    ''' </summary>
    Private Sub TBoxI1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxI1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxL1.Focus()
            Case Else
                Dim TX, TY, TZ, JMLH As Integer
                TX = CInt(IIf(TBoxS1.Text.Trim = "", 0, TBoxS1.Text))
                TY = CInt(IIf(TBoxI1.Text.Trim = "", 0, TBoxI1.Text))
                TZ = CInt(IIf(TBoxA1.Text.Trim = "", 0, TBoxA1.Text))
                JMLH = CInt(IIf(TBoxL1.Text.Trim = "", 0, TBoxL1.Text))
                TBoxT1.Text = TX + TY + TZ + JMLH

                ' Compared to OldIntI1 as text, without trimming, so a trailing space typed after
                ' the digits counts as a change.
                If TBoxI1.Text <> OldIntI1.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' L1 is the last box of row 1, so Enter jumps to A2, the first box of row 2.
    ''' </summary>
    Private Sub TBoxL1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxL1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxA2.Focus()
            Case Else
                Dim TX, TY, TZ, JMLH As Integer
                TX = CInt(IIf(TBoxS1.Text.Trim = "", 0, TBoxS1.Text))
                TY = CInt(IIf(TBoxI1.Text.Trim = "", 0, TBoxI1.Text))
                TZ = CInt(IIf(TBoxA1.Text.Trim = "", 0, TBoxA1.Text))
                JMLH = CInt(IIf(TBoxL1.Text.Trim = "", 0, TBoxL1.Text))
                TBoxT1.Text = TX + TY + TZ + JMLH

                ' Checked against OldIntL1; once tool 1 is enabled, restoring the old value here
                ' does not turn it off.
                If TBoxL1.Text <> OldIntL1.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Row 2 repeats the row-1 logic with the row-2 boxes: S2, I2, A2 and L2 sum into T2, and
    ''' change checks use the OldInt*2 values.
    ''' </summary>
    Private Sub TBoxA2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxA2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxS2.Focus()
            Case Else
                Dim TX, TY, TZ, JMLH As Integer
                ' Each handler reads all four boxes of its own row, so T2 is correct whichever box
                ' of the row was edited last.
                TX = CInt(IIf(TBoxS2.Text.Trim = "", 0, TBoxS2.Text))
                TY = CInt(IIf(TBoxI2.Text.Trim = "", 0, TBoxI2.Text))
                TZ = CInt(IIf(TBoxA2.Text.Trim = "", 0, TBoxA2.Text))
                JMLH = CInt(IIf(TBoxL2.Text.Trim = "", 0, TBoxL2.Text))
                TBoxT2.Text = TX + TY + TZ + JMLH

                ' Example: OldIntA2 is 3 and the box now reads "4", so the strings differ and tool
                ' 1 is enabled if the flag and permission allow it.
                If TBoxA2.Text <> OldIntA2.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves from S2 to I2. Other keys recompute T2 and compare S2 with OldIntS2.
    ''' </summary>
    Private Sub TBoxS2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxS2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxI2.Focus()
            Case Else
                Dim TX, TY, TZ, JMLH As Integer
                TX = CInt(IIf(TBoxS2.Text.Trim = "", 0, TBoxS2.Text))
                TY = CInt(IIf(TBoxI2.Text.Trim = "", 0, TBoxI2.Text))
                TZ = CInt(IIf(TBoxA2.Text.Trim = "", 0, TBoxA2.Text))
                JMLH = CInt(IIf(TBoxL2.Text.Trim = "", 0, TBoxL2.Text))
                TBoxT2.Text = TX + TY + TZ + JMLH

                If TBoxS2.Text <> OldIntS2.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves from I2 to L2. Other keys recompute T2 and compare I2 with OldIntI2.
    ''' </summary>
    Private Sub TBoxI2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxI2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxL2.Focus()
            Case Else
                Dim TX, TY, TZ, JMLH As Integer
                TX = CInt(IIf(TBoxS2.Text.Trim = "", 0, TBoxS2.Text))
                TY = CInt(IIf(TBoxI2.Text.Trim = "", 0, TBoxI2.Text))
                TZ = CInt(IIf(TBoxA2.Text.Trim = "", 0, TBoxA2.Text))
                JMLH = CInt(IIf(TBoxL2.Text.Trim = "", 0, TBoxL2.Text))
                TBoxT2.Text = TX + TY + TZ + JMLH

                If TBoxI2.Text <> OldIntI2.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' L2 ends row 2, so Enter moves to A3.
    ''' </summary>
    Private Sub TBoxL2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxL2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxA3.Focus()
            Case Else
                Dim TX, TY, TZ, JMLH As Integer
                TX = CInt(IIf(TBoxS2.Text.Trim = "", 0, TBoxS2.Text))
                TY = CInt(IIf(TBoxI2.Text.Trim = "", 0, TBoxI2.Text))
                TZ = CInt(IIf(TBoxA2.Text.Trim = "", 0, TBoxA2.Text))
                JMLH = CInt(IIf(TBoxL2.Text.Trim = "", 0, TBoxL2.Text))
                TBoxT2.Text = TX + TY + TZ + JMLH

                ' Compared to OldIntL2 under the same boobaru, intCreate, intEdit and OldStrdst
                ' gating as the other boxes.
                If TBoxL2.Text <> OldIntL2.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Row 3 uses S3, I3, A3 and L3 to fill T3, and checks each box against its OldInt*3 value.
    ''' </summary>
    Private Sub TBoxA3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxA3.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxS3.Focus()
            Case Else
                Dim TX, TY, TZ, JMLH As Integer
                TX = CInt(IIf(TBoxS3.Text.Trim = "", 0, TBoxS3.Text))
                TY = CInt(IIf(TBoxI3.Text.Trim = "", 0, TBoxI3.Text))
                TZ = CInt(IIf(TBoxA3.Text.Trim = "", 0, TBoxA3.Text))
                JMLH = CInt(IIf(TBoxL3.Text.Trim = "", 0, TBoxL3.Text))
                TBoxT3.Text = TX + TY + TZ + JMLH

                ' A blank A3 compared to a loaded 0 counts as a change, because "" differs from
                ' "0".
                If TBoxA3.Text <> OldIntA3.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves from S3 to I3. Other keys recompute T3 and compare S3 with OldIntS3.
    ''' </summary>
    Private Sub TBoxS3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxS3.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxI3.Focus()
            Case Else
                Dim TX, TY, TZ, JMLH As Integer
                TX = CInt(IIf(TBoxS3.Text.Trim = "", 0, TBoxS3.Text))
                TY = CInt(IIf(TBoxI3.Text.Trim = "", 0, TBoxI3.Text))
                TZ = CInt(IIf(TBoxA3.Text.Trim = "", 0, TBoxA3.Text))
                JMLH = CInt(IIf(TBoxL3.Text.Trim = "", 0, TBoxL3.Text))
                TBoxT3.Text = TX + TY + TZ + JMLH

                If TBoxS3.Text <> OldIntS3.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves from I3 to L3. Other keys recompute T3 and compare I3 with OldIntI3.
    ''' </summary>
    Private Sub TBoxI3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxI3.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxL3.Focus()
            Case Else
                Dim TX, TY, TZ, JMLH As Integer
                TX = CInt(IIf(TBoxS3.Text.Trim = "", 0, TBoxS3.Text))
                TY = CInt(IIf(TBoxI3.Text.Trim = "", 0, TBoxI3.Text))
                TZ = CInt(IIf(TBoxA3.Text.Trim = "", 0, TBoxA3.Text))
                JMLH = CInt(IIf(TBoxL3.Text.Trim = "", 0, TBoxL3.Text))
                TBoxT3.Text = TX + TY + TZ + JMLH

                If TBoxI3.Text <> OldIntI3.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' L3 is the last count box of the grid, so Enter leaves the rows and moves focus to TBox11.
    ''' </summary>
    Private Sub TBoxL3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxL3.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox11.Focus()
            Case Else
                Dim TX, TY, TZ, JMLH As Integer
                ' T3 is rebuilt from the current text of all four row-3 boxes, with blanks counted
                ' as 0.
                TX = CInt(IIf(TBoxS3.Text.Trim = "", 0, TBoxS3.Text))
                TY = CInt(IIf(TBoxI3.Text.Trim = "", 0, TBoxI3.Text))
                TZ = CInt(IIf(TBoxA3.Text.Trim = "", 0, TBoxA3.Text))
                JMLH = CInt(IIf(TBoxL3.Text.Trim = "", 0, TBoxL3.Text))
                TBoxT3.Text = TX + TY + TZ + JMLH

                ' The last change check in the chain, against OldIntL3. Tool 1 stays enabled after
                ' any earlier box has already set it.
                If TBoxL3.Text <> OldIntL3.ToString Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
End Class
