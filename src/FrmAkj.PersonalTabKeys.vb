' Tracks unsaved edits on the personal and reference fields of FrmAkj, and moves keyboard focus
' from field to field when Enter is pressed. Each handler compares a control's current value with
' an old value held in a form field. When they differ, it paints the active tab's text red and
' enables the toolbar tool at index 1 of TbarM. Shared form state decides whether that marking
' happens: boobaru picks the new-record branch, gated by intCreate = 1, or the existing-record
' branch, gated by intEdit = 1 and OldStrdst not being "006". No handler here clears the red text
' or disables the tool again, so typing a change and then undoing it still leaves the tab marked.
Imports System.Data.Odbc
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid


Partial Public Class FrmAkj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Status code read by every edit-mode branch below: while it holds "006", no handler marks the
    ''' tab for an existing record. An unset String is Nothing, which Visual Basic's = and &lt;&gt;
    ''' treat as an empty string, so an unset value passes the &lt;&gt; "006" check.
    ''' </summary>
    Dim OldStrdst As String


#Region "Personalia"
    ''' <summary>
    ''' Marks the tab only when the stored OldsjnsKel is not "2", that is, when clicking this button
    ''' moves away from the loaded choice. If OldsjnsKel is "2" the click marks nothing, but a mark
    ''' already set by another control stays.
    ''' </summary>
    Private Sub rbtnjk2_Click(sender As Object, e As EventArgs) Handles rbtnjk2.Click
        If OldsjnsKel = "2" Then
            'do nothing
        Else
            ' New-record branch: boobaru True sends control here, and marking also needs intCreate
            ' = 1. With any other intCreate value the click changes no appearance.
            If boobaru = True Then
                If intCreate = 1 Then
                    ' Both Appearance and ActiveAppearance are set, so the red text shows whether
                    ' or not the tab is the active one.
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    ' Enabling tool 1 is the second half of the mark. Nothing in this file sets it
                    ' back to False, so it stays enabled until other form code changes it.
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                ' Existing-record branch: marking needs intEdit = 1 and a status code other than
                ' "006". For example, intEdit = 1 with OldStrdst "006" leaves the tab unmarked
                ' even though the value changed.
                If intEdit = 1 And OldStrdst <> "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If

        ' Runs on every click whatever the branches above did, so focus always lands on
        ' TboxKeturunan next.
        Me.TboxKeturunan.Focus()
    End Sub
    ''' <summary>
    ''' Same check as rbtnjk2_Click but keyed on oldwtype, and focus is not moved. Example: for a
    ''' record loaded with oldwtype "2", clicking this button marks the tab, and clicking RBtnKw2
    ''' afterwards does not undo the mark.
    ''' </summary>
    Private Sub RBtnKw1_Click(sender As Object, e As EventArgs) Handles RBtnKw1.Click
        If oldwtype = "1" Then
            'do nothing
        Else
            If boobaru = True Then
                If intCreate = 1 Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Mirror of RBtnKw1_Click for the value "2", so each of the two buttons is judged against the
    ''' same stored oldwtype.
    ''' </summary>
    Private Sub RBtnKw2_Click(sender As Object, e As EventArgs) Handles RBtnKw2.Click
        If oldwtype = "2" Then
            'do nothing
        Else
            If boobaru = True Then
                If intCreate = 1 Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Compares the displayed Text, not the selected value, with OldstrAgama. A selection whose
    ''' text equals the loaded text therefore counts as unchanged and marks nothing.
    ''' </summary>
    Private Sub CBoxAgama_SelectedValueChanged(sender As Object, e As EventArgs) Handles CBoxAgama.SelectedValueChanged
        If Me.CBoxAgama.Text = OldstrAgama Then
            'do nothing
        Else
            If boobaru = True Then
                If intCreate = 1 Then
                    ' ActiveTab is whichever tab is selected when the event runs, so the red mark
                    ' goes to that tab rather than to a fixed one.
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Covers typing into the combo. Enter only moves focus to TboxKTP, and every other key release
    ''' repeats the SelectedValueChanged comparison, so typed text is caught even when no new item
    ''' is selected.
    ''' </summary>
    Private Sub CBoxAgama_KeyUp(sender As Object, e As KeyEventArgs) Handles CBoxAgama.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Me.TboxKTP.Focus()

            ' Case Else covers every key other than Enter, including Tab, arrows and Shift. The
            ' comparison therefore also runs on keys that change nothing, but it still marks only
            ' when Text differs from OldstrAgama.
            Case Else
                If Me.CBoxAgama.Text = OldstrAgama Then
                    'do nothing
                Else
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter advances to tboxsim and skips the comparison, because any edit was already seen on the
    ''' key-ups before it. Every other key compares TboxKTP.Text with oldsno_ktp. Example: with
    ''' oldsno_ktp "123", typing a fourth digit gives "1234", which differs, so with boobaru False,
    ''' intEdit = 1 and OldStrdst not "006" the tab turns red.
    ''' </summary>
    Private Sub TboxKTP_KeyUp(sender As Object, e As KeyEventArgs) Handles TboxKTP.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Me.tboxsim.Focus()

            Case Else
                ' The = comparison between strings follows the project's Option Compare setting,
                ' which decides whether a change only in letter case counts as an edit.
                If Me.TboxKTP.Text = oldsno_ktp Then
                    'do nothing
                Else
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter advances to CBoKawin, and other keys compare tboxsim.Text with oldsno_SIM. The method
    ''' name's casing differs from the control's, but Handles binds to the control itself, so the
    ''' name has no effect.
    ''' </summary>
    Private Sub TboxSIM_KeyUp(sender As Object, e As KeyEventArgs) Handles tboxsim.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Me.CBoKawin.Focus()

            Case Else
                ' Deleting a character and retyping it brings Text back to oldsno_SIM, and the
                ' next key-up then marks nothing. A mark set by an earlier key-up stays, however.
                If Me.tboxsim.Text = oldsno_SIM Then
                    'do nothing
                Else
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter advances to TBoxAlmt. Other keys compare the combo's typed or selected Text with
    ''' oldssts_kawin, so only an exact text match with the loaded status counts as unchanged.
    ''' </summary>
    Private Sub cbokawin_KeyUp(sender As Object, e As KeyEventArgs) Handles CBoKawin.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Me.TBoxAlmt.Focus()

            Case Else
                If Me.CBoKawin.Text = oldssts_kawin Then
                    'do nothing
                Else
                    ' Each handler repeats the same nested check. A change to the marking rule has
                    ' to be made in every handler in this file, or some fields will behave
                    ' differently from others.
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter advances to TBoxTelp, and other keys compare TBoxAlmt.Text with oldsalamat.
    ''' </summary>
    Private Sub TBoxAlmt_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxAlmt.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Me.TBoxTelp.Focus()

            Case Else
                If Me.TBoxAlmt.Text = oldsalamat Then
                    'do nothing
                Else
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter advances to cborumah, and other keys compare TBoxTelp.Text with oldstlp_hp. Leading or
    ''' trailing spaces count as differences, because Text is compared without trimming.
    ''' </summary>
    Private Sub TBoxTelp_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxTelp.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Me.cborumah.Focus()

            Case Else
                If Me.TBoxTelp.Text = oldstlp_hp Then
                    'do nothing
                Else
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter advances to TboxHobby, and other keys compare cborumah.Text with oldssts_rmh.
    ''' </summary>
    Private Sub cborumah_KeyUp(sender As Object, e As KeyEventArgs) Handles cborumah.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Me.TboxHobby.Focus()

            Case Else
                If Me.cborumah.Text = oldssts_rmh Then
                    'do nothing
                Else
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter advances to cbopend, where this chain of Enter moves, which starts at CBoxAgama, ends.
    ''' Other keys compare TboxHobby.Text with oldshby.
    ''' </summary>
    Private Sub TboxHobby_KeyUp(sender As Object, e As KeyEventArgs) Handles TboxHobby.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Me.cbopend.Focus()

            Case Else
                If Me.TboxHobby.Text = oldshby Then
                    'do nothing
                Else
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Starts a second Enter chain: TboxGelar to TboxKaos to TboxSaran, then on into the reference
    ''' fields. Other keys compare TboxGelar.Text with oldsgelar.
    ''' </summary>
    Private Sub TboxGelar_KeyUp(sender As Object, e As KeyEventArgs) Handles TboxGelar.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Me.TboxKaos.Focus()

            Case Else
                If Me.TboxGelar.Text = oldsgelar Then
                    'do nothing
                Else
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter moves focus from this region to TboxSaran in the REFERENSI region, so the two regions
    ''' form one chain. Other keys compare TboxKaos.Text with oldskaos.
    ''' </summary>
    Private Sub TboxKaos_KeyUp(sender As Object, e As KeyEventArgs) Handles TboxKaos.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Me.TboxSaran.Focus()

            Case Else
                If Me.TboxKaos.Text = oldskaos Then
                    'do nothing
                Else
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
#End Region
#Region "REFERENSI"
    ''' <summary>
    ''' Enter advances to TBoxNama1, the first reference contact. Other keys compare TboxSaran.Text
    ''' with oldsrefensi.
    ''' </summary>
    Private Sub TboxSaran_KeyUp(sender As Object, e As KeyEventArgs) Handles TboxSaran.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Me.TBoxNama1.Focus()

            Case Else
                If Me.TboxSaran.Text = oldsrefensi Then
                    'do nothing
                Else
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' First reference contact, name field: Enter goes to TBoxHubungan1, and other keys compare
    ''' Text with oldsnm_hub.
    ''' </summary>
    Private Sub TBoxNama1_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxNama1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Me.TBoxHubungan1.Focus()

            Case Else
                If Me.TBoxNama1.Text = oldsnm_hub Then
                    'do nothing
                Else
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' First reference contact, relation field: Enter goes to TBoxAlamat1, and other keys compare
    ''' Text with oldshub_hub.
    ''' </summary>
    Private Sub TBoxHubungan1_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxHubungan1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Me.TBoxAlamat1.Focus()

            Case Else
                If Me.TBoxHubungan1.Text = oldshub_hub Then
                    'do nothing
                Else
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter crosses from the first contact to the second by focusing TboxNama2. Other keys compare
    ''' TBoxAlamat1.Text with oldsalmt_hub.
    ''' </summary>
    Private Sub TBoxAlamat1_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxAlamat1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Me.TboxNama2.Focus()

            Case Else
                If Me.TBoxAlamat1.Text = oldsalmt_hub Then
                    'do nothing
                Else
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Second reference contact, name field: Enter goes to TBoxHubungan2, and other keys compare
    ''' TboxNama2.Text with oldsnm_hub2. This is the last step of the Enter chain in this file.
    ''' </summary>
    Private Sub TBoxNama2_KeyUp(sender As Object, e As KeyEventArgs) Handles TboxNama2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Me.TBoxHubungan2.Focus()

            Case Else
                If Me.TboxNama2.Text = oldsnm_hub2 Then
                    'do nothing
                Else
                    ' Same gating as the other handlers: a new record needs intCreate = 1, and an
                    ' existing record needs intEdit = 1 and OldStrdst other than "006". Any other
                    ' combination leaves the tab and the tool unchanged.
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            Me.TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
#End Region

End Class
