' Handles the source and destination combos, the remark box and the item grid of FrmMasuk, and
' turns user edits into an enabled toolbar tool 1 and per-row change flags. Each combo handler
' looks up its typed text in the combo's own rows and compares the matched row with a remembered
' old value (OldStrdarinm, OldStrke). Focus then moves in order from CboDari1 to CboKe, TBoxKet
' and GridMasuk. Grid rows carry two flags that these handlers share: column 11 marks a row added
' in this session, and column 12 marks an existing row as modified. The cell-button handler opens
' FrmNoSeri for the active row and reads its result back through the shared field mybrw1.
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Partial Public Class FrmMasuk
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Finds the row whose first column equals the displayed text. If that row's second column
    ''' differs from OldStrdarinm while create mode on a new record or edit mode on an existing one
    ''' is active, it enables toolbar tool 1. Nothing is enabled when no row matches.
    ''' </summary>
    Private Sub CboDari1_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboDari1.RowSelected
        If CboDari1.Rows.Count > 0 Then
            For i = 0 To CboDari1.Rows.Count - 1
                If CboDari1.Text = CboDari1.Rows(i).Cells(0).Value Then
                    If OldStrdarinm <> CboDari1.Rows(i).Cells(1).Value Then
                        If (intCreate = 1 And boobaru) Or (intEdit = 1 And Not boobaru) And OldStrdst <> "006" Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                    ' Only the first matching row is used, and later rows with the same key are
                    ' ignored.
                    Exit For
                End If
            Next
        End If
        ' Focus moves on to the destination combo whether or not a match was found.
        CboKe.Select()
    End Sub

    ''' <summary>
    ''' Enter only moves focus to TBoxKet. Every other key re-runs the same match and flagging as
    ''' Cboke_RowSelected, so typed changes are caught as well as picked ones.
    ''' </summary>
    Private Sub CboKe_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboKe.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKet.Focus()
            Case Else
                If CboKe.Rows.Count > 0 Then
                    For i = 0 To CboKe.Rows.Count - 1
                        If CboKe.Text = CboKe.Rows(i).Cells(0).Value Then
                            ' Strlockd takes the second or the first column depending on which
                            ' radio button is checked. If neither is checked, it keeps its
                            ' previous value.
                            If RBtnJnsSrn1.Checked Then Strlockd = CboKe.Rows(i).Cells(1).Value
                            If RBtnJnsSrn2.Checked Then Strlockd = CboKe.Rows(i).Cells(0).Value
                            If OldStrke <> Me.CboKe.Rows(i).Cells(1).Value Then
                                If (intCreate = 1 And boobaru) Or (intEdit = 1 And Not boobaru) And OldStrdst <> "006" Then
                                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                                    If Not boobaru Then
                                        ' Changing the destination on an existing record (boobaru
                                        ' false) sets column 12 to 1 on every row that is neither
                                        ' new (column 11 = 0) nor already flagged (column 12 = 0).
                                        ' This way all stored rows are treated as modified.
                                        For j = 0 To DTMasuk.Rows.Count - 1
                                            If DTMasuk.Rows(j).Item(11) = 0 And DTMasuk.Rows(j).Item(12) = 0 Then
                                                DTMasuk.Rows(j).Item(12) = 1
                                            End If
                                        Next
                                    End If
                                End If
                            End If
                            Exit For
                        End If
                    Next
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Does the same lookup and flagging as the non-Enter branch of CboKe_KeyUp, then moves focus
    ''' to TBoxKet.
    ''' </summary>
    Private Sub Cboke_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboKe.RowSelected
        If CboKe.Rows.Count > 0 Then
            For i = 0 To CboKe.Rows.Count - 1
                If CboKe.Text = CboKe.Rows(i).Cells(0).Value Then
                    If RBtnJnsSrn1.Checked Then Strlockd = CboKe.Rows(i).Cells(1).Value
                    If RBtnJnsSrn2.Checked Then Strlockd = CboKe.Rows(i).Cells(0).Value
                    If OldStrke <> Me.CboKe.Rows(i).Cells(1).Value Then
                        If (intCreate = 1 And boobaru) Or (intEdit = 1 And Not boobaru) And OldStrdst <> "006" Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                            If Not boobaru Then
                                For j = 0 To DTMasuk.Rows.Count - 1
                                    If DTMasuk.Rows(j).Item(11) = 0 And DTMasuk.Rows(j).Item(12) = 0 Then
                                        DTMasuk.Rows(j).Item(12) = 1
                                    End If
                                Next
                            End If
                        End If
                    End If
                    Exit For
                End If
            Next
        End If
        TBoxKet.Select()
    End Sub

    Private Sub TBoxKet_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKet.KeyUp
        Select Case e.KeyCode
            ' Tab leaves the remark box for the grid. When the grid is empty, a starter row is
            ' created first so that there is a row to activate.
            Case Keys.Tab
                Dim objrow As DataRow
                If GridMasuk.Rows.Count = 0 Then
                    objrow = DTMasuk.NewRow
                    ' The new row gets column 0 = 1, column 3 = 0, column 5 = current time, and
                    ' column 11 = 1, which flags it as new for GridMasuk_CellChange and the
                    ' cell-button handler.
                    objrow.Item(0) = 1
                    objrow.Item(3) = 0
                    objrow.Item(5) = Now
                    objrow.Item(11) = 1
                    DTMasuk.Rows.Add(objrow)
                    GridMasuk.Refresh()
                    GridMasuk.Rows(0).Activate()
                    ' The grid held no rows before, so the count here is 1 and the odd-row khaki
                    ' styling is always applied.
                    If GridMasuk.Rows.Count Mod 2 = 1 Then
                        GridMasuk.ActiveRow.CellAppearance.BackColor = Color.Khaki
                        GridMasuk.ActiveRow.CellAppearance.BackColor2 = Color.White
                        GridMasuk.ActiveRow.CellAppearance.BackGradientStyle = 0
                        GridMasuk.ActiveRow.Cells(14).Appearance.BackColor2 = Color.Gainsboro
                    End If
                End If
                GridMasuk.Select()
                ' Row 0 is activated even when the grid already had rows, so Tab always lands on
                ' column 1 of the first row.
                GridMasuk.Rows(0).Activate()
                GridMasuk.ActiveRow.Cells(1).Activate()
                ' Two F2 keystrokes are queued after focus has moved to the grid's active cell.
                SendKeys.Send("{F2}")
                SendKeys.Send("{F2}")
            Case Else
                ' Any other key compares the remark with OldStrKet and enables toolbar tool 1
                ' under the same create/edit conditions as the combos.
                If TBoxKet.Text <> OldStrKet Then
                    If (intCreate = 1 And boobaru) Or (intEdit = 1 And Not boobaru) And OldStrdst <> "006" Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Only edits that actually changed a cell's value are acted on.
    ''' </summary>
    Private Sub GridMasuk_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridMasuk.CellChange
        If e.Cell.DataChanged = True Then
            ' Rows added in this session (column 11 = 1) need only create rights. Existing rows
            ' need edit rights and also get their column 12 modified flag set.
            If GridMasuk.ActiveRow.Cells(11).Value = 1 Then
                If intCreate = 1 And OldStrdst <> "006" Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    GridMasuk.ActiveRow.Cells(12).Value = 1
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
            ' Changes in columns 1, 2 or 3 re-run PValStok.
            If e.Cell.Column.Index = 1 Or e.Cell.Column.Index = 2 Or e.Cell.Column.Index = 3 Then
                PValStok()
            End If
        End If
    End Sub

    Private Sub GridMasuk_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridMasuk.ClickCellButton
        If Not IsNothing(GridMasuk.ActiveRow) And GridMasuk.Rows.Count > 0 Then
            ' Only rows whose column 9 reads as 1 through Val open the dialog. Any other value
            ' does nothing, and that includes blank, since Val gives 0.
            If Val(GridMasuk.ActiveRow.Cells(9).Text.Trim) = 1 Then
                If CboKe.Text.Trim = "" Then
                    MessageBox.Show("Lokasi tidak boleh kosong")
                    Exit Sub
                End If
                Dim Ftr As New ObteNiaTra
                Dim intnotrx As Integer
                ' A transaction number is generated and shown in TBoxNo the first time it is
                ' needed, because the dialog below is keyed by it.
                If TBoxNo.Text.Trim = "" Then
                    intnotrx = Ftr.F_Generate(strgbra, strformcode)
                    TBoxNo.Text = intnotrx
                End If
                Dim masterpitem As New FrmNoSeri
                Dim Ssql As String = ""
                masterpitem.inttrno = Integer.Parse(TBoxNo.Text.Trim)
                masterpitem.strformcode = strformcode
                masterpitem.strcol = GridMasuk.ActiveRow.Cells(2).Text
                masterpitem.strprod = GridMasuk.ActiveRow.Cells(8).Text
                ' The location is the second column of the DtKe row whose first column equals the
                ' combo text. With no match, Ssql stays empty.
                For i = 0 To DtKe.Rows.Count - 1
                    If CboKe.Text = DtKe.Rows(i).Item(0) Then
                        Ssql = DtKe.Rows(i).Item(1)
                        Exit For
                    End If
                Next
                masterpitem.strloc = Ssql
                masterpitem.strtipe = StrTipe
                masterpitem.strpo = TBoxPO.Text
                ' The o-prefixed properties receive the same form code, column 2, column 8 and
                ' location as the plain ones.
                masterpitem.stroformcode = strformcode
                masterpitem.strocol = GridMasuk.ActiveRow.Cells(2).Text
                masterpitem.stroprod = GridMasuk.ActiveRow.Cells(8).Text
                masterpitem.stroloc = Ssql
                ' Existing rows show column 3 minus column 17, for example 10 and 4 give 6. New
                ' rows show column 3 alone.
                If GridMasuk.ActiveRow.Cells(11).Value = 0 Then
                    masterpitem.LblTot3.Text = GridMasuk.ActiveRow.Cells(3).Value - GridMasuk.ActiveRow.Cells(17).Value
                Else
                    masterpitem.LblTot3.Text = GridMasuk.ActiveRow.Cells(3).Value
                End If
                ' mybrw1 is reset before the modal dialog so that a value left from an earlier
                ' call is not read back. It stays "0" unless the dialog changes it.
                mybrw1 = "0"
                masterpitem.ShowDialog()
                Try
                    ' A positive result replaces column 3 and records the transaction number in
                    ' column 20. Zero, a negative or a non-numeric result leaves the row
                    ' unchanged, because the parse error falls into the empty Catch.
                    If Integer.Parse(mybrw1) > 0 Then
                        GridMasuk.ActiveRow.Cells(3).Value = Integer.Parse(mybrw1)
                        If GridMasuk.ActiveRow.Cells(3).Value > 0 Then
                            GridMasuk.ActiveRow.Cells(20).Value = Integer.Parse(TBoxNo.Text.Trim)
                        Else
                            GridMasuk.ActiveRow.Cells(20).Value = 0
                        End If
                    End If
                Catch Ex As Exception
                End Try
            End If
        End If
    End Sub

End Class
