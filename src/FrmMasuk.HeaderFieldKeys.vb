' Handles the keyboard and mouse events of this form's header fields. Enter moves focus along
' fixed chains: TBoxNo to DTPTgl to CboTipe to TboxRef to TBoxSJ to TBoxPO, and CboDari to
' CboDari1 to CboKe. Other keys compare a field with its saved Old* value. On a change they may
' enable toolbar tool 1, or put a locked value back when boobaru is False. The type and unit
' combos set the shared StrTipe and StrTra. The reference handlers read both to choose the FBrw
' browse list and the lookup (FTampilPO, FTampilPOS, FTampilSOP or FTampilSIN) run on Enter.
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Partial Public Class FrmMasuk
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' F1 and Enter are tested separately. F1 replaces the text with the FBrw "trno" result. Enter
    ''' with non-blank text loads the record through FTampil1. Enter with blank text may only enable
    ''' tool 1 before focus moves to DTPTgl.
    ''' </summary>
    Private Sub TBoxNo_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If Not TBoxNo.Text.Trim = "" Then
                ' When FTampil1 returns False, the error is set, PClear runs, and the handler
                ' returns with focus still on TBoxNo, so the date field is never reached.
                If FTampil1(TBoxNo.Text) = False Then
                    ErrProv.SetError(TBoxNo, "No. Keluar tidak ketemu")
                    PClear()
                    TBoxNo.Focus()
                    Exit Sub
                End If
            Else
                ' A blank number counts as a change only when intCreate is 1 and boobaru is True.
                ' This is the first half of the condition that every other handler here uses to
                ' enable tool 1.
                If intCreate = 1 And boobaru = True Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
            DTPTgl.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A right-click opens the same "trno" browse as F1, so the two ways of picking a number behave
    ''' alike.
    ''' </summary>
    Private Sub TBoxNo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If
    End Sub

    Private Sub DTPTgl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CboTipe.Focus()
            Case Else
                ' Both dates are formatted as yyyyMMdd, so only the calendar day counts. Two
                ' values on the same day at different times give the same eight-digit string, and
                ' tool 1 stays as it is. The second part enables tool 1 for intCreate 1 with
                ' boobaru True, or for intEdit 1 with boobaru False and OldStrdst not "006".
                If (DTPTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd")) AndAlso ((intCreate = 1 And boobaru = True) Or (intEdit = 1 And boobaru = False And OldStrdst <> "006")) Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub


    ''' <summary>
    ''' Non-Enter keys find the first row whose column 0 equals the typed text and copy its column 1
    ''' code into StrTipe. If boobaru is False and the code changed to 001, 008, 009, 010, 011 or
    ''' 012, StrTipe and the text go back to OldStrTipe and the handler returns before P_cons.
    ''' Otherwise a default unit is filled in and P_cons runs.
    ''' </summary>
    Private Sub CboTipe_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboTipe.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TboxRef.Focus()
            Case Else
                If CboTipe.Rows.Count > 0 Then
                    For I = 0 To CboTipe.Rows.Count - 1
                        If CboTipe.Text = CboTipe.Rows(I).Cells(0).Value Then
                            StrTipe = CboTipe.Rows(I).Cells(1).Value
                            If OldStrTipe <> CboTipe.Rows(I).Cells(1).Value Then
                                ' Only a change into one of these six codes is undone. Changing
                                ' away from them to another code is let through.
                                If boobaru = False And (StrTipe = "001" Or StrTipe = "008" Or StrTipe = "009" Or StrTipe = "010" Or StrTipe = "011" Or StrTipe = "012") Then
                                    StrTipe = OldStrTipe
                                    ' Finds the row that carries OldStrTipe and shows its text. If
                                    ' no row carries it, the loop ends without exiting and the
                                    ' handler carries on with StrTipe already reset to OldStrTipe.
                                    For J = 0 To CboTipe.Rows.Count - 1
                                        If StrTipe = CboTipe.Rows(J).Cells(1).Value Then
                                            CboTipe.Text = CboTipe.Rows(J).Cells(0).Value
                                            CboTipe.Focus()

                                            Exit Sub
                                        End If

                                    Next
                                End If
                                If (intCreate = 1 And boobaru = True) Or (intEdit = 1 And boobaru = False And OldStrdst <> "006") Then
                                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                                End If
                            End If
                            ' Both branches leave the loop, so only the first matching row is
                            ' used. An empty CboCons receives column 0 of the first DtCons row, if
                            ' DtCons has any rows.
                            If CboCons.Text.Trim <> "" Then
                                Exit For
                            Else
                                If DtCons.Rows.Count > 0 Then
                                    CboCons.Text = DtCons.Rows(0).Item(0)
                                End If

                                Exit For
                            End If
                        End If
                    Next
                End If

                ' P_cons runs on every non-Enter key, even when no row matched and StrTipe kept
                ' its earlier value.
                P_cons()
        End Select

    End Sub

    ''' <summary>
    ''' Applies the same type matching and revert rule as CboTipe_KeyUp when a row is picked from
    ''' the list. After P_cons it moves focus to TboxRef. A reverted pick returns early with focus
    ''' on CboTipe.
    ''' </summary>
    Private Sub CboTipe_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboTipe.RowSelected
        If CboTipe.Rows.Count > 0 Then
            For I = 0 To CboTipe.Rows.Count - 1
                If CboTipe.Text = CboTipe.Rows(I).Cells(0).Value Then
                    StrTipe = CboTipe.Rows(I).Cells(1).Value
                    If OldStrTipe <> CboTipe.Rows(I).Cells(1).Value Then
                        If boobaru = False And (StrTipe = "001" Or StrTipe = "008" Or StrTipe = "009" Or StrTipe = "010" Or StrTipe = "011" Or StrTipe = "012") Then
                            StrTipe = OldStrTipe
                            For J = 0 To CboTipe.Rows.Count - 1
                                If StrTipe = CboTipe.Rows(J).Cells(1).Value Then
                                    CboTipe.Text = CboTipe.Rows(J).Cells(0).Value
                                    CboTipe.Focus()

                                    Exit Sub
                                End If

                            Next
                        End If
                        If (intCreate = 1 And boobaru = True) Or (intEdit = 1 And boobaru = False And OldStrdst <> "006") Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                    If CboCons.Text.Trim <> "" Then
                        Exit For
                    Else
                        If DtCons.Rows.Count > 0 Then
                            CboCons.Text = DtCons.Rows(0).Item(0)

                        End If

                        Exit For
                    End If
                End If
            Next
        End If

        P_cons()
        TboxRef.Select()
    End Sub


    Private Sub CboCons_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboCons.TextChanged
        If CboCons.Text <> "" Then
            ' Keeps grid column 14's header in step with the unit text. Clearing CboCons leaves
            ' the last caption in place.
            GridMasuk.DisplayLayout.Bands(0).Columns(14).Header.Caption = "Jumlah ( " & CboCons.Text & " )"
        End If
    End Sub

    Private Sub CboCons_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboCons.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TboxRef.Focus()
            Case Else
                ' When boobaru is False, any edit of the unit is undone at once. The lookup below
                ' therefore runs only for new records.
                If CboCons.Text <> OldStrCons And boobaru = False Then
                    CboCons.Text = OldStrCons
                ElseIf CboCons.Text <> OldStrCons Then
                    If CboCons.Rows.Count > 0 Then
                        For I = 0 To CboCons.Rows.Count - 1

                            ' Matches on the cell's Text and not its Value. Column 2 of the first
                            ' matching row becomes StrTra. If no row matches, StrTra keeps its
                            ' earlier value.
                            If CboCons.Text = CboCons.Rows(I).Cells(0).Text Then
                                ' StrTra later tells the reference handlers which source to use
                                ' for type 012: "POF" uses the po browse and PO lookup, and "WSO"
                                ' uses the sop browse and FTampilSOP.
                                StrTra = CboCons.Rows(I).Cells(2).Text
                                Exit For
                            End If
                        Next
                    End If

                    If (intCreate = 1 And boobaru = True) Or (intEdit = 1 And boobaru = False And OldStrdst <> "006") Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                    ' A loaded record has its unit text put back to OldStrCons above, so StrTra
                    ' and the save button are left as they were.
                    If boobaru = False Then
                        CboCons.Text = OldStrCons
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Applies the same revert-or-lookup rule as CboCons_KeyUp to a row picked from the list, then
    ''' moves focus to TboxRef.
    ''' </summary>
    Private Sub CboCons_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboCons.RowSelected

        If CboCons.Text <> OldStrCons And boobaru = False Then
            CboCons.Text = OldStrCons
        ElseIf CboCons.Text <> OldStrCons Then
            If CboCons.Rows.Count > 0 Then
                For I = 0 To CboCons.Rows.Count - 1

                    If CboCons.Text = CboCons.Rows(I).Cells(0).Text Then
                        StrTra = CboCons.Rows(I).Cells(2).Text
                        Exit For
                    End If
                Next

            End If
            If (intCreate = 1 And boobaru = True) Or (intEdit = 1 And boobaru = False And OldStrdst <> "006") Then
                TBarM.Tools.Item(1).SharedProps.Enabled = True
            End If
            If boobaru = False Then
                CboCons.Text = OldStrCons
            End If

        End If
        TboxRef.Select()
    End Sub

    ''' <summary>
    ''' For F1, the browse list depends on StrTipe, StrTra and the two radio buttons. With
    ''' RBtnJnsSrn1, 001 or 012/POF uses "po", 012/WSO uses "sop", and 003, 005, 008 to 011 use
    ''' "sin". With RBtnJnsSrn2, 001 or 002 uses "pou". Type 012 with any other StrTra gets no
    ''' browse.
    ''' </summary>
    Private Sub TboxRef_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TboxRef.KeyUp
        If e.KeyCode = Keys.F1 Then
            If ((StrTipe = "001" Or StrTipe = "003" Or StrTipe = "005" Or StrTipe = "008" Or StrTipe = "009" Or StrTipe = "010" Or StrTipe = "011" Or StrTipe = "012")) And RBtnJnsSrn1.Checked = True Then
                If StrTipe = "001" Or (StrTipe = "012" And StrTra = "POF") Then
                    TboxRef.Text = FBrw("po", TboxRef.Text)
                End If
                If StrTipe = "012" And StrTra = "WSO" Then
                    TboxRef.Text = FBrw("sop", TboxRef.Text)
                End If
                If StrTipe = "003" Or StrTipe = "005" Or StrTipe = "008" Or StrTipe = "009" Or StrTipe = "010" Or StrTipe = "011" Then
                    TboxRef.Text = FBrw("sin", TboxRef.Text)
                End If
            End If

            If (StrTipe = "001" Or StrTipe = "002") And RBtnJnsSrn2.Checked = True Then
                TboxRef.Text = FBrw("pou", TboxRef.Text)
            End If
        Else
            ' And binds tighter than Or, so this reads as two groups. One is the six codes with
            ' boobaru False and RBtnJnsSrn1. The other is 001 or 002 with boobaru False and
            ' RBtnJnsSrn2. In those cases the reference is locked back to OldStrRefno. Enter also
            ' passes through here before the lookup below.
            If ((StrTipe = "001" Or StrTipe = "008" Or StrTipe = "009" Or StrTipe = "010" Or StrTipe = "011" Or StrTipe = "012")) And boobaru = False And RBtnJnsSrn1.Checked = True Or ((StrTipe = "001" Or StrTipe = "002") And boobaru = False And RBtnJnsSrn2.Checked = True) Then
                TboxRef.Text = OldStrRefno
            Else
                If TboxRef.Text <> OldStrRefno Then
                    If (intCreate = 1 And boobaru = True) Or (intEdit = 1 And boobaru = False And OldStrdst <> "006") Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                End If
            End If
        End If


        ' TMPCboTipe keeps the type text from before any lookup. After a failed lookup and PClear,
        ' that text is written back.
        If e.KeyCode = Keys.Enter Then
            If TboxRef.Text.Trim <> "" Then
                Dim TMPCboTipe As String
                TMPCboTipe = CboTipe.Text
                ' The PO lookups run only when boobaru is True. RBtnJnsSrn1 uses FTampilPO and
                ' RBtnJnsSrn2 uses FTampilPOS. For a loaded record of these types, the reference
                ' is not reloaded.
                If ((StrTipe = "001" Or (StrTipe = "012" And StrTra = "POF")) And boobaru = True) Then
                    If RBtnJnsSrn1.Checked = True Then
                        If FTampilPO(TboxRef.Text) = False Then
                            ErrProv.SetError(TboxRef, "No. PO tidak ketemu")
                            PClear()
                            CboTipe.Text = TMPCboTipe
                            TboxRef.Focus()
                            Exit Sub
                        End If
                    End If
                    If RBtnJnsSrn2.Checked = True Then
                        If FTampilPOS(TboxRef.Text) = False Then
                            ErrProv.SetError(TboxRef, "No. PO tidak ketemu")
                            PClear()
                            CboTipe.Text = TMPCboTipe
                            TboxRef.Focus()
                            Exit Sub
                        End If
                    End If
                End If

                ' The stock-count lookup does not test boobaru, so it runs for new and loaded
                ' records alike.
                If StrTipe = "012" And StrTra = "WSO" And RBtnJnsSrn1.Checked = True Then

                    If FTampilSOP(TboxRef.Text) = False Then
                        ErrProv.SetError(TboxRef, "No. Stok Opname tidak ketemu")
                        PClear()
                        CboTipe.Text = TMPCboTipe
                        TboxRef.Focus()
                        Exit Sub
                    End If

                End If

                ' FTampilSIN also runs whatever boobaru is, but only while RBtnJnsSrn1 is checked.
                If (StrTipe = "003" Or StrTipe = "005" Or StrTipe = "008" Or StrTipe = "009" Or StrTipe = "010" Or StrTipe = "011") And RBtnJnsSrn1.Checked = True Then
                    If FTampilSIN(TboxRef.Text) = False Then
                        ErrProv.SetError(TboxRef, "No. Pengeluaran Barang tidak ketemu")
                        PClear()
                        CboTipe.Text = TMPCboTipe
                        TboxRef.Focus()
                        Exit Sub
                    End If
                End If

            Else
                ' A blank reference is accepted only for type 003 with RBtnJnsSrn2 checked. For
                ' example, 003 with RBtnJnsSrn1 checked, or 001 with either button checked, sets
                ' the error and keeps focus here.
                If StrTipe <> "003" Or RBtnJnsSrn2.Checked = False Then
                    ErrProv.SetError(TboxRef, "No Referensi tidak boleh kosong")
                    TboxRef.Focus()
                    Exit Sub
                End If
            End If
            ' Reached after a successful lookup, or when the type and radio buttons call for no
            ' lookup at all.
            TBoxSJ.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A right-click uses the same choice of browse list as F1 in TboxRef_Keyup, so both ways give
    ''' the same list for the same type.
    ''' </summary>
    Private Sub TboxRef_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TboxRef.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If ((StrTipe = "001" Or StrTipe = "003" Or StrTipe = "005" Or StrTipe = "008" Or StrTipe = "009" Or StrTipe = "010" Or StrTipe = "011" Or StrTipe = "012")) And RBtnJnsSrn1.Checked = True Then
                If StrTipe = "001" Or (StrTipe = "012" And StrTra = "POF") Then
                    TboxRef.Text = FBrw("po", TboxRef.Text)
                End If
                If StrTipe = "012" And StrTra = "WSO" Then
                    TboxRef.Text = FBrw("sop", TboxRef.Text)
                End If
                If StrTipe = "003" Or StrTipe = "005" Or StrTipe = "008" Or StrTipe = "009" Or StrTipe = "010" Or StrTipe = "011" Then
                    TboxRef.Text = FBrw("sin", TboxRef.Text)
                End If
            End If

            If (StrTipe = "001" Or StrTipe = "002") And RBtnJnsSrn2.Checked = True Then
                TboxRef.Text = FBrw("pou", TboxRef.Text)
            End If
        End If
    End Sub

    Private Sub TBoxSJ_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxSJ.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxPO.Focus()
            Case Else
                ' Any difference from OldStrSJ can enable tool 1. The SJ text is never reverted,
                ' even when boobaru is False.
                If TBoxSJ.Text <> OldStrSJ Then
                    If (intCreate = 1 And boobaru = True) Or (intEdit = 1 And boobaru = False And OldStrdst <> "006") Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True

                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Non-Enter keys find the row that matches the text and compare its one-based position, as a
    ''' string, with OldStrdari. For example, the third row gives "3". If they differ, CboDari1 is
    ''' cleared and rebound: rows 1 to 4 use DtBra, DtSup, DtLoc and DtCust. A fifth or later row
    ''' keeps the current source but still clears the text.
    ''' </summary>
    Private Sub CboDari_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboDari.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CboDari1.Focus()
            Case Else
                If CboDari.Rows.Count > 0 Then
                    For I = 0 To CboDari.Rows.Count - 1
                        If CboDari.Text = CboDari.Rows(I).Cells(0).Value Then
                            ' OldStrdari is not updated here. So while the shown row differs from
                            ' it, each non-Enter key release clears CboDari1 and rebinds it again.
                            If OldStrdari = CStr(I + 1) Then
                                Exit For
                            Else
                                CboDari1.Text = ""
                                Select Case I + 1
                                    Case 1
                                        CboDari1.DataSource = DtBra
                                    Case 2
                                        CboDari1.DataSource = DtSup
                                    Case 3
                                        CboDari1.DataSource = DtLoc
                                    Case 4
                                        CboDari1.DataSource = DtCust
                                End Select
                                If (intCreate = 1 And boobaru = True) Or (intEdit = 1 And boobaru = False And OldStrdst <> "006") Then
                                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                                End If
                                Exit For
                            End If
                        End If
                    Next
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Applies the same position-based rebinding as CboDari_KeyUp to a row picked from the list,
    ''' then moves focus to CboDari1.
    ''' </summary>
    Private Sub CboDari_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboDari.RowSelected
        If CboDari.Rows.Count > 0 Then
            For I = 0 To CboDari.Rows.Count - 1
                If CboDari.Text = CboDari.Rows(I).Cells(0).Value Then
                    If OldStrdari = CStr(I + 1) Then
                        Exit For
                    Else
                        CboDari1.Text = ""
                        Select Case I + 1
                            Case 1
                                CboDari1.DataSource = DtBra
                            Case 2
                                CboDari1.DataSource = DtSup
                            Case 3
                                CboDari1.DataSource = DtLoc
                            Case 4
                                CboDari1.DataSource = DtCust
                        End Select
                        If (intCreate = 1 And boobaru = True) Or (intEdit = 1 And boobaru = False And OldStrdst <> "006") Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                        Exit For
                    End If
                End If
            Next
        End If
        CboDari1.Select()
    End Sub

    ''' <summary>
    ''' Looks up the first row whose column 0 matches the text. If its column 1 differs from
    ''' OldStrdarinm, tool 1 may be enabled. The name itself is never reverted.
    ''' </summary>
    Private Sub CboDari1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboDari1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CboKe.Focus()
            Case Else
                If CboDari1.Rows.Count > 0 Then
                    For I = 0 To CboDari1.Rows.Count - 1
                        If CboDari1.Text = CboDari1.Rows(I).Cells(0).Value Then
                            If OldStrdarinm <> CboDari1.Rows(I).Cells(1).Value Then

                                If (intCreate = 1 And boobaru = True) Or (intEdit = 1 And boobaru = False And OldStrdst <> "006") Then
                                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                                End If

                            End If
                            Exit For
                        End If
                    Next
                End If
        End Select
    End Sub

End Class
