' Adds keyboard navigation and row striping to the form's Infragistics grids. When a key is
' released in the header grid or the invoice line grid, the handler picks the next cell from the
' active column's name. It moves to a fixed column index, or to the same column in the row above
' or below, and then queues F2 so the new cell opens for editing. In the line grid, stepping
' forward out of the price, quantity and discount columns also calls phitung1 with a key naming
' that column. Cells are found by index, so reordering or inserting grid columns changes where
' each key lands.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.OleDb

Partial Public Class FrmInvQEdit
    Inherits System.Windows.Forms.Form

#Region "EVENTS"


    ''' <summary>
    ''' Runs on KeyUp, after the grid has already handled the key itself. The column is matched by
    ''' its lowercased text, so the comparison ignores case.
    ''' </summary>
    Private Sub GridHdr_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridHdr.KeyUp
        Dim activecolindex As Integer

        ' Delete and Backspace are left to ordinary cell editing. With no active cell the handler
        ' stops, because every branch below reads ActiveCell or ActiveRow.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GridHdr.ActiveCell) = True Then Exit Sub
        Select Case e.KeyCode
            ' Enter and Right walk forward through the header columns by index: no→1, noinv→2,
            ' tglinv→3, nofaktur→4, ket→6, cust→7. Index 5 is never reached this way. For example,
            ' Enter in "ket" lands on index 6, not 5.
            Case Keys.Enter, Keys.Right
                Dim colname As String = GridHdr.ActiveCell.Column.ToString.ToLower
                If colname = "no" Then
                    GridHdr.ActiveRow.Cells(1).Activate()
                    SendKeys.Send("{F2}")
                ElseIf colname = "noinv" Then
                    GridHdr.ActiveRow.Cells(2).Activate()
                    SendKeys.Send("{F2}")
                ElseIf colname = "tglinv" Then
                    GridHdr.ActiveRow.Cells(3).Activate()
                    SendKeys.Send("{F2}")
                ElseIf colname = "nofaktur" Then
                    GridHdr.ActiveRow.Cells(4).Activate()
                    SendKeys.Send("{F2}")
                ElseIf colname = "ket" Then
                    GridHdr.ActiveRow.Cells(6).Activate()
                    SendKeys.Send("{F2}")
                ElseIf colname = "cust" Then
                    GridHdr.ActiveRow.Cells(7).Activate()
                    SendKeys.Send("{F2}")
                ElseIf colname = "sales" Then
                    activecolindex = GridHdr.ActiveCell.Column.Index
                    If GridHdr.ActiveRow.Index < GridHdr.Rows.Count - 1 Then
                        GridHdr.Rows(GridHdr.ActiveRow.Index + 1).Activate()
                        GridHdr.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                        SendKeys.Send("{F2}")
                    ElseIf GridHdr.ActiveRow.Index = GridHdr.Rows.Count - 1 Then
                        GridHdr.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                        SendKeys.Send("{F2}")
                    End If
                End If
            ' Down keeps the column index. On the last row it reactivates the same cell and only
            ' re-enters edit mode, so the cursor never leaves the grid.
            Case Keys.Down
                activecolindex = GridHdr.ActiveCell.Column.Index
                If GridHdr.ActiveRow.Index = GridHdr.Rows.Count - 1 Then
                    GridHdr.ActiveRow.Cells(activecolindex).Activate()
                    SendKeys.Send("{F2}")
                ElseIf GridHdr.ActiveRow.Index < GridHdr.Rows.Count - 1 Then
                    GridHdr.Rows(GridHdr.ActiveRow.Index + 1).Activate()
                    GridHdr.ActiveRow.Cells(activecolindex).Activate()
                    SendKeys.Send("{F2}")
                End If
            ' On the first row (index 0) Up does nothing, and no F2 is sent.
            Case Keys.Up
                activecolindex = GridHdr.ActiveCell.Column.Index
                If GridHdr.ActiveRow.Index > 0 Then
                    GridHdr.Rows(GridHdr.ActiveRow.Index - 1).Activate()
                    GridHdr.ActiveRow.Cells(activecolindex).Activate()
                    SendKeys.Send("{F2}")
                End If
            ' Left mirrors the forward map. From "no" it goes to cell 1 of the previous row rather
            ' than that row's last column, and on row 0 it does nothing. For example, Left in
            ' "cust" goes back to index 4, skipping 5 as the forward walk does.
            Case Keys.Left
                Dim colname As String = GridHdr.ActiveCell.Column.ToString.ToLower
                If colname = "no" Then
                    If GridHdr.ActiveRow.Index > 0 Then
                        GridHdr.Rows(GridHdr.ActiveRow.Index - 1).Activate()
                        GridHdr.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                    End If
                ElseIf colname = "noinv" Then
                    GridHdr.ActiveRow.Cells(0).Activate()
                    SendKeys.Send("{F2}")
                ElseIf colname = "tglinv" Then
                    GridHdr.ActiveRow.Cells(1).Activate()
                    SendKeys.Send("{F2}")
                ElseIf colname = "nofaktur" Then
                    GridHdr.ActiveRow.Cells(2).Activate()
                    SendKeys.Send("{F2}")
                ElseIf colname = "ket" Then
                    GridHdr.ActiveRow.Cells(3).Activate()
                    SendKeys.Send("{F2}")
                ElseIf colname = "cust" Then
                    GridHdr.ActiveRow.Cells(4).Activate()
                    SendKeys.Send("{F2}")
                ElseIf colname = "sales" Then
                    GridHdr.ActiveRow.Cells(6).Activate()
                    SendKeys.Send("{F2}")
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Zero-based odd indexes (1, 3, 5…) are the second, fourth and sixth visible rows. Those rows
    ''' get a khaki background, and even rows keep the grid's default appearance.
    ''' </summary>
    Private Sub GridInv_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GridInv.InitializeRow
        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor = Color.Khaki
            e.Row.CellAppearance.BackColor2 = Color.White
            e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
        End If
    End Sub
    ''' <summary>
    ''' Same navigation scheme as the header grid, but the line grid's forward order starts at the
    ''' high indexes 18 and 19 before dropping back to 1. Leaving some columns also triggers
    ''' phitung1.
    ''' </summary>
    Private Sub GridInv_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridInv.KeyUp
        Dim activecolindex As Integer

        ' The same guard as the header grid. It is required because every branch reads ActiveCell
        ' or ActiveRow.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GridInv.ActiveCell) = True Then Exit Sub
        Select Case e.KeyCode
            ' Forward order: no→18, noinv→19, tglinv→1, produk→2, lokasi→3, harga→4, quantity→6,
            ' total→6, discp→7. After disct, the next row follows.
            Case Keys.Enter, Keys.Right
                Dim colname As String = GridInv.ActiveCell.Column.ToString.ToLower
                If colname = "no" Then
                    GridInv.ActiveRow.Cells(18).Activate()
                    SendKeys.Send("{F2}")
                ElseIf colname = "noinv" Then
                    GridInv.ActiveRow.Cells(19).Activate()
                    SendKeys.Send("{F2}")
                ElseIf colname = "tglinv" Then
                    GridInv.ActiveRow.Cells(1).Activate()
                    SendKeys.Send("{F2}")
                ElseIf colname = "produk" Then
                    GridInv.ActiveRow.Cells(2).Activate()
                    SendKeys.Send("{F2}")
                ElseIf colname = "lokasi" Then
                    GridInv.ActiveRow.Cells(3).Activate()
                    SendKeys.Send("{F2}")
                ElseIf colname = "harga" Then
                    GridInv.ActiveRow.Cells(4).Activate()
                    SendKeys.Send("{F2}")
                    ' SendKeys.Send only queues the keystroke, so phitung1 runs before the F2
                    ' reaches the newly activated cell.
                    phitung1("harga")
                ElseIf colname = "quantity" Then
                    GridInv.ActiveRow.Cells(6).Activate()
                    SendKeys.Send("{F2}")
                    phitung1("qty")
                ElseIf colname = "total" Then
                    GridInv.ActiveRow.Cells(6).Activate()
                    SendKeys.Send("{F2}")
                ElseIf colname = "discp" Then
                    GridInv.ActiveRow.Cells(7).Activate()
                    SendKeys.Send("{F2}")
                    phitung1("discp")
                ElseIf colname = "disct" Then
                    phitung1("disct")
                    activecolindex = GridInv.ActiveCell.Column.Index
                    ' After disct the cursor moves to cell 18 of the next row. On the last row it
                    ' returns to cell 18 of the same row.
                    If GridInv.ActiveRow.Index < GridInv.Rows.Count - 1 Then
                        GridInv.Rows(GridInv.ActiveRow.Index + 1).Activate()
                        GridInv.ActiveRow.Cells(18).Activate()
                        SendKeys.Send("{F2}")
                        SendKeys.Send("{F2}")
                    ElseIf GridInv.ActiveRow.Index = GridInv.Rows.Count - 1 Then
                        GridInv.ActiveRow.Cells(18).Activate()
                        SendKeys.Send("{F2}")
                        SendKeys.Send("{F2}")
                    End If
                End If
            ' Down keeps the column index. On the last row it reactivates the same cell and only
            ' re-enters edit mode.
            Case Keys.Down
                activecolindex = GridInv.ActiveCell.Column.Index
                If GridInv.ActiveRow.Index = GridInv.Rows.Count - 1 Then
                    GridInv.ActiveRow.Cells(activecolindex).Activate()
                    SendKeys.Send("{F2}")
                ElseIf GridInv.ActiveRow.Index < GridInv.Rows.Count - 1 Then
                    GridInv.Rows(GridInv.ActiveRow.Index + 1).Activate()
                    GridInv.ActiveRow.Cells(activecolindex).Activate()
                    SendKeys.Send("{F2}")
                End If
            ' On the first row (index 0) Up does nothing, and no F2 is sent.
            Case Keys.Up
                activecolindex = GridInv.ActiveCell.Column.Index
                If GridInv.ActiveRow.Index > 0 Then
                    GridInv.Rows(GridInv.ActiveRow.Index - 1).Activate()
                    GridInv.ActiveRow.Cells(activecolindex).Activate()
                    SendKeys.Send("{F2}")
                End If
            ' Backward order: noinv→0, tglinv→18, produk→19, lokasi→1, harga→2, quantity→3,
            ' total→4, discp→4, disct→6, seri1→7. "no" moves to cell 1 of the previous row and
            ' does nothing on row 0.
            Case Keys.Left
                Dim colname As String = GridInv.ActiveCell.Column.ToString.ToLower
                If colname = "no" Then
                    If GridInv.ActiveRow.Index > 0 Then
                        GridInv.Rows(GridInv.ActiveRow.Index - 1).Activate()
                        GridInv.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                    End If
                ElseIf colname = "noinv" Then
                    GridInv.ActiveRow.Cells(0).Activate()
                    SendKeys.Send("{F2}")
                ElseIf colname = "tglinv" Then
                    GridInv.ActiveRow.Cells(18).Activate()
                    SendKeys.Send("{F2}")
                ElseIf colname = "produk" Then
                    GridInv.ActiveRow.Cells(19).Activate()
                    SendKeys.Send("{F2}")
                ElseIf colname = "lokasi" Then
                    GridInv.ActiveRow.Cells(1).Activate()
                    SendKeys.Send("{F2}")
                ElseIf colname = "harga" Then
                    GridInv.ActiveRow.Cells(2).Activate()
                    SendKeys.Send("{F2}")
                ElseIf colname = "quantity" Then
                    GridInv.ActiveRow.Cells(3).Activate()
                    SendKeys.Send("{F2}")
                ElseIf colname = "total" Then
                    GridInv.ActiveRow.Cells(4).Activate()
                    SendKeys.Send("{F2}")
                ElseIf colname = "discp" Then
                    GridInv.ActiveRow.Cells(4).Activate()
                    SendKeys.Send("{F2}")
                ElseIf colname = "disct" Then
                    GridInv.ActiveRow.Cells(6).Activate()
                    SendKeys.Send("{F2}")
                ElseIf colname = "seri1" Then
                    GridInv.ActiveRow.Cells(7).Activate()
                    SendKeys.Send("{F2}")
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Same alternating khaki striping as GridInv, applied as each row of GridInvS is initialized.
    ''' </summary>
    Private Sub GridInvS_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GridInvS.InitializeRow
        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor = Color.Khaki
            e.Row.CellAppearance.BackColor2 = Color.White
            e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
        End If
    End Sub

#End Region

End Class
