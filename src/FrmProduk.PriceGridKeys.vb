' Keyboard and mouse handlers here drive two editable price grids, and one method refills the
' lookup lists for the active tab. GridHJual keeps the caret moving cell to cell and appends
' default rows when the user runs off the end. GrdHarga only moves between existing rows, adds a
' row dated today on a click into an empty grid, and flags edited rows. Every move ends by
' activating a cell and sending F2 so the editor opens at once. Ptampilx picks one of four master
' tables from the active tab's key and loads its code/name pairs into that tab's tree and combo
' box.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Partial Public Class FrmProduk
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' KeyData includes modifiers, so Shift+Delete does not take the first branch. Delete,
    ''' Backspace or the lack of an active cell only does something when the grid is also empty.
    ''' </summary>
    Private Sub GridHJual_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridHJual.KeyUp
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GridHJual.ActiveCell) = True Then
            ' Seeds the first row so an empty grid can be typed into straight from the keyboard.
            If IsNothing(GridHJual.ActiveCell) = True And GridHJual.Rows.Count = 0 Then
                Dim DRow As DataRow
                ' Defaults: column 0 (the row number) starts at 1, column 4 is 1, and columns 1,
                ' 2, 3, 5 and 6 are 0.
                DRow = DTHargaJual.NewRow
                DRow.Item(0) = 1
                DRow.Item(1) = 0
                DRow.Item(2) = 0
                DRow.Item(3) = 0
                DRow.Item(4) = 1
                DRow.Item(5) = 0
                DRow.Item(6) = 0
                DTHargaJual.Rows.Add(DRow)
                GridHJual.Refresh()
                ' The new row is the table's last, so its index is Rows.Count - 1. This relies on
                ' the grid rows following the DataTable order.
                GridHJual.Rows(DTHargaJual.Rows.Count - 1).Activate()
                GridHJual.ActiveRow.Cells(1).Activate()
                ' F2 puts the activated cell into edit mode, so the next keystrokes go into the
                ' cell rather than the grid.
                SendKeys.Send("{F2}") '  activate edit mode
            End If
        Else
            ' KeyCode ignores modifiers, so Shift+Enter or Ctrl+Right navigate the same way as the
            ' plain keys.
            Select Case e.KeyCode
                Case Keys.Return, Keys.Right
                    Dim isCheckBox As Boolean = False
                    ' Column.ToString gives the column key, compared in lower case. Enter or Right
                    ' in any other column (indexes 4 to 6) does nothing.
                    Select Case GridHJual.ActiveCell.Column.ToString.ToLower
                        ' Enter/Right walks columns 0 → 1 → 2 → 3 on the same row.
                        Case "no"
                            GridHJual.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}") '  activate edit mode
                        Case "rbawah"
                            GridHJual.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}") '  activate edit mode
                        Case "ratas"
                            GridHJual.ActiveRow.Cells(3).Activate()
                            SendKeys.Send("{F2}") '  activate edit mode
                        ' "harga" is the last stop on a row. It jumps to column 1 of the next row,
                        ' or appends a row when this is the last one.
                        Case "harga"
                            Dim col = GridHJual.ActiveCell.Column.Index
                            If GridHJual.ActiveRow.Index < GridHJual.Rows.Count - 1 Then
                                GridHJual.Rows(GridHJual.ActiveRow.Index + 1).Activate()
                                GridHJual.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}") '  activate edit mode
                            ElseIf GridHJual.ActiveRow.Index = GridHJual.Rows.Count - 1 Then
                                Dim DRow As DataRow
                                DRow = DTHargaJual.NewRow
                                ' The number follows the current row's column 0, not the row
                                ' count. If the last row's "no" was edited to 7, the new row gets
                                ' 8.
                                DRow.Item(0) = GridHJual.ActiveRow.Cells(0).Value + 1
                                DRow.Item(1) = 0
                                DRow.Item(2) = 0
                                DRow.Item(3) = 0
                                DRow.Item(4) = 1
                                DRow.Item(5) = 0
                                DRow.Item(6) = 0
                                DTHargaJual.Rows.Add(DRow)
                                GridHJual.Refresh()
                                GridHJual.Rows(DTHargaJual.Rows.Count - 1).Activate()
                                ' Rows.Count already includes the new row, so an odd count marks
                                ' the 1st, 3rd, 5th… rows. For example, with 2 rows the appended
                                ' third gets a flat khaki background, and even rows keep the
                                ' grid's default look.
                                If GridHJual.Rows.Count Mod 2 = 1 Then
                                    GridHJual.ActiveRow.CellAppearance.BackColor = Color.Khaki
                                    GridHJual.ActiveRow.CellAppearance.BackColor2 = Color.White
                                    GridHJual.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
                                End If
                                GridHJual.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}") '  activate edit mode
                            End If
                    End Select

                ' Down keeps the current column index. On the last row it appends a default row
                ' and lands in the same column of it.
                Case Keys.Down
                    Dim col = GridHJual.ActiveCell.Column.Index
                    If GridHJual.ActiveRow.Index = GridHJual.Rows.Count - 1 Then
                        Dim DRow As DataRow
                        DRow = DTHargaJual.NewRow
                        DRow.Item(0) = GridHJual.ActiveRow.Cells(0).Value + 1
                        DRow.Item(1) = 0
                        DRow.Item(2) = 0
                        DRow.Item(3) = 0
                        DRow.Item(4) = 1
                        DRow.Item(5) = 0
                        DRow.Item(6) = 0
                        DTHargaJual.Rows.Add(DRow)
                        GridHJual.Refresh()
                        GridHJual.Rows(DTHargaJual.Rows.Count - 1).Activate()
                        ' Unlike the Enter path, the cursor stays in the column the user came from
                        ' instead of returning to column 1.
                        GridHJual.ActiveRow.Cells(col).Activate()
                        If GridHJual.Rows.Count Mod 2 = 1 Then
                            GridHJual.ActiveRow.CellAppearance.BackColor = Color.Khaki
                            GridHJual.ActiveRow.CellAppearance.BackColor2 = Color.White
                            GridHJual.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
                        End If
                        SendKeys.Send("{F2}") '  activate edit mode
                    ElseIf GridHJual.ActiveRow.Index < GridHJual.Rows.Count - 1 Then
                        GridHJual.Rows(GridHJual.ActiveRow.Index + 1).Activate()
                        GridHJual.ActiveRow.Cells(col).Activate()
                        SendKeys.Send("{F2}") '  activate edit mode
                    End If
                ' Up on the first row is ignored; no row is ever added above.
                Case Keys.Up
                    Dim col = GridHJual.ActiveCell.Column.Index
                    If GridHJual.ActiveRow.Index > 0 Then
                        GridHJual.Rows(GridHJual.ActiveRow.Index - 1).Activate()
                        GridHJual.ActiveRow.Cells(col).Activate()
                        SendKeys.Send("{F2}") '  activate edit mode
                    End If
                ' Left reverses the Enter order within a row: harga → ratas → rbawah → no.
                Case Keys.Left
                    Select Case GridHJual.ActiveCell.Column.ToString.ToLower
                        Case "no"
                            ' From "no" it wraps to the previous row but lands on column 1
                            ' (rbawah), not on "harga". On the first row it does nothing.
                            If GridHJual.ActiveRow.Index > 0 Then
                                GridHJual.Rows(GridHJual.ActiveRow.Index - 1).Activate()
                                GridHJual.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}") '  activate edit mode
                            End If
                        Case "rbawah"
                            GridHJual.ActiveRow.Cells(0).Activate()
                            SendKeys.Send("{F2}") '  activate edit mode
                        Case "ratas"
                            GridHJual.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}") '  activate edit mode
                        Case "harga"
                            GridHJual.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}") '  activate edit mode
                    End Select
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Adds a first row on any click into an empty grid, with the same defaults as the keyboard
    ''' version.
    ''' </summary>
    Private Sub GridHJual_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridHJual.MouseClick
        If GridHJual.Rows.Count = 0 Then
            Dim DRow As DataRow
            DRow = DTHargaJual.NewRow
            DRow.Item(0) = 1
            DRow.Item(1) = 0
            DRow.Item(2) = 0
            DRow.Item(3) = 0
            DRow.Item(4) = 1
            DRow.Item(5) = 0
            DRow.Item(6) = 0
            DTHargaJual.Rows.Add(DRow)
            GridHJual.Refresh()
            ' The grid was empty, so the new row is index 0.
            GridHJual.Rows(0).Activate()
            GridHJual.ActiveRow.Cells(1).Activate()
            ' Rows.Count is always 1 at this point, so the first row is always coloured khaki,
            ' matching the odd-row rule used by the key handler.
            If GridHJual.Rows.Count Mod 2 = 1 Then
                GridHJual.ActiveRow.CellAppearance.BackColor = Color.Khaki
                GridHJual.ActiveRow.CellAppearance.BackColor2 = Color.White
                GridHJual.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            End If
            SendKeys.Send("{F2}") '  activate edit mode
        End If
    End Sub
    ''' <summary>
    ''' Acts only when the cell's content really changed and the form is in edit mode (intEdit = 1).
    ''' </summary>
    Private Sub GrdHarga_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdHarga.CellChange
        If e.Cell.DataChanged = True Then
            If intEdit = 1 Then
                ' Only a 0 in column 3 is turned into 1, which also enables toolbar tool 1. Rows
                ' created by the click handler start with 2 there and are left alone, as is any
                ' other non-zero value.
                If GrdHarga.ActiveRow.Cells(3).Value = 0 Then
                    GrdHarga.ActiveRow.Cells(3).Value = 1
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub
    Private Sub GrdHarga_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrdHarga.MouseClick

        ' An empty grid gets a row only while intEdit = 1. In any other mode clicks do nothing
        ' here.
        If GrdHarga.Rows.Count = 0 And intEdit = 1 Then
            ' The toolbar tool is enabled because adding a row is itself an edit.
            TBarM.Tools(1).SharedProps.Enabled = True
            Dim DRow As DataRow
            DRow = DTHarga.NewRow
            DRow.Item(0) = 1
            ' Column 1 gets today's date with the time part stripped. Column 3 starts at 2, which
            ' CellChange will not overwrite.
            DRow.Item(1) = Now.Date
            DRow.Item(2) = 0
            DRow.Item(3) = 2
            DTHarga.Rows.Add(DRow)
            GrdHarga.Refresh()
            GrdHarga.Rows(0).Activate()
            GrdHarga.ActiveRow.Cells(1).Activate()
            If GrdHarga.Rows.Count Mod 2 = 1 Then
                GrdHarga.ActiveRow.CellAppearance.BackColor = Color.Khaki
                GrdHarga.ActiveRow.CellAppearance.BackColor2 = Color.White
                GrdHarga.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            End If
            SendKeys.Send("{F2}") '  activate edit mode
        End If
    End Sub
    Private Sub GrdHarga_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdHarga.KeyUp
        ' Unlike GridHJual, this grid never creates rows from the keyboard. These keys, or no
        ' active cell, just end the handler.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GrdHarga.ActiveCell) = True Then
            Exit Sub
        Else
            Select Case e.KeyCode
                Case Keys.Return, Keys.Right '  trap the enter key or right key
                    Dim isCheckBox As Boolean = False
                    ' Both "no" and "tgl" jump to column 2 ("modal"), so Enter from "no" skips the
                    ' date column.
                    Select Case GrdHarga.ActiveCell.Column.ToString.ToLower
                        Case "no"
                            GrdHarga.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}") '  activate edit mode
                        Case "tgl"
                            GrdHarga.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}") '  activate edit mode
                        ' On the last row Enter/Right in "modal" does nothing, because no row is
                        ' appended.
                        Case "modal"
                            Dim ColModal As Integer = GrdHarga.ActiveCell.Column.Index
                            If GrdHarga.ActiveRow.Index < GrdHarga.Rows.Count - 1 Then
                                GrdHarga.Rows(GrdHarga.ActiveRow.Index + 1).Activate()
                                GrdHarga.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}") '  activate edit mode
                            End If
                    End Select

                Case Keys.Down
                    Dim ColModal As Integer = GrdHarga.ActiveCell.Column.Index ' current column
                    ' The outer test already excludes the last row. Down there does nothing, and
                    ' otherwise moves down one row in the same column.
                    If GrdHarga.ActiveRow.Index <> GrdHarga.Rows.Count - 1 Then
                        If GrdHarga.ActiveRow.Index < GrdHarga.Rows.Count - 1 Then
                            GrdHarga.Rows(GrdHarga.ActiveRow.Index + 1).Activate()
                            GrdHarga.ActiveRow.Cells(ColModal).Activate()
                            SendKeys.Send("{F2}") '  activate edit mode
                        End If
                    End If
                Case Keys.Up
                    Dim ColModal As Integer = GrdHarga.ActiveCell.Column.Index ' current column
                    ' Up on the first row is ignored.
                    If GrdHarga.ActiveRow.Index > 0 Then
                        GrdHarga.Rows(GrdHarga.ActiveRow.Index - 1).Activate()
                        GrdHarga.ActiveRow.Cells(ColModal).Activate()
                        SendKeys.Send("{F2}") '  activate edit mode
                    End If
                Case Keys.Left
                    ' Left mirrors Enter: "modal" → "tgl" → "no". From "no" it goes to the
                    ' previous row's column 1 ("tgl"), and does nothing on the first row.
                    Select Case GrdHarga.ActiveCell.Column.ToString.ToLower
                        Case "no"
                            If GrdHarga.ActiveRow.Index > 0 Then
                                GrdHarga.Rows(GrdHarga.ActiveRow.Index - 1).Activate()
                                GrdHarga.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}") '  activate edit mode
                            End If
                        Case "tgl"
                            GrdHarga.ActiveRow.Cells(0).Activate()
                            SendKeys.Send("{F2}") '  activate edit mode
                        Case "modal"
                            GrdHarga.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}") '  activate edit mode
                    End Select

            End Select
        End If
    End Sub
    ''' <summary>
    ''' Shows the wait cursor for the whole load and restores it afterwards, whether or not the
    ''' query failed.
    ''' </summary>
    Public Sub Ptampilx()
        Cursor = Cursors.WaitCursor
        Dim Connect As New MySqlConnection
        ' NorneMex1.F_con builds the connection from the form's server, user, password and
        ' database fields. It is opened inside the Try, so a failed open is reported like any
        ' other error.
        Connect = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            Connect.Open()
            Dim cmd As MySqlCommand
            Dim dReader As MySqlDataReader
            Dim Sql As String = ""

            Dim Code As Integer
            Dim Nama As String
            ' Tab keys 1 to 4 each clear their own combo box and tree before choosing the table.
            ' Any other key leaves Sql empty, so nothing is queried or cleared.
            Select Case TabCtrl.ActiveTab.Key
                Case 1
                    CBoxKat.Items.Clear() : TreeKategori.Nodes.Clear() : Sql = "SELECT DISTINCT `code`,`name` FROM `master_product_category`"
                Case 2
                    CBoxMerk.Items.Clear() : TreeMerk.Nodes.Clear() : Sql = "SELECT DISTINCT `code`,`name` FROM `master_product_merk`"
                Case 3
                    CBoxJenis.Items.Clear() : TreeJenis.Nodes.Clear() : Sql = "SELECT DISTINCT `code`,`name` FROM `master_product_jenis`"
                Case 4
                    CBoxTipe.Items.Clear() : TreeTipe.Nodes.Clear() : Sql = "SELECT DISTINCT `code`,`name` FROM `master_product_tipe`"
            End Select
            If Not Sql.Trim = "" Then
                cmd = New MySqlCommand(Sql, Connect)
                dReader = cmd.ExecuteReader()
                While dReader.Read()
                    Code = IIf(IsDBNull(dReader.GetInt32("code")), 0, dReader.GetInt32("code"))
                    Nama = IIf(IsDBNull(dReader("name")), "", dReader("name"))
                    Dim ANode As New UltraTreeNode
                    ' The node key is the code as text, so nodes can be found by code while only
                    ' the name is shown.
                    ANode.Key = CType(Code, String)
                    ANode.Text = Nama
                    Select Case TabCtrl.ActiveTab.Key
                        Case 1
                            TreeKategori.Nodes.Add(ANode)
                            ' Each combo item is the name, 70 spaces, then the code. For example,
                            ' a name "Tools" with code 12 becomes "Tools" + 70 spaces + "12",
                            ' keeping the code in the item text but out of view.
                            CBoxKat.Items.Add(Nama + Space(70) + CType(Code, String))
                        Case 2
                            TreeMerk.Nodes.Add(ANode)
                            CBoxMerk.Items.Add(Nama + Space(70) + CType(Code, String))
                        Case 3
                            TreeJenis.Nodes.Add(ANode)
                            CBoxJenis.Items.Add(Nama + Space(70) + CType(Code, String))
                        Case 4
                            TreeTipe.Nodes.Add(ANode)
                            CBoxTipe.Items.Add(Nama + Space(70) + CType(Code, String))
                    End Select
                End While
                ' The reader is closed only when reading finishes without error. On an exception
                ' the catch handles it and the connection is closed below.
                dReader.Close()
            End If
        Catch ex As Exception
            ' Any failure is shown in a message box and loading stops. The cleared tree and combo
            ' are left empty or partly filled.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Runs on both the success and the error path, since it sits after the Try block.
        Connect.Close()
        Cursor = Cursors.Default
        ' Focus goes to the name text box of the tab that was loaded, ready for entry. Tab 1 uses
        ' Select and the others use Focus.
        Select Case TabCtrl.ActiveTab.Key
            Case 1
                TBoxKNama.Select()
            Case 2
                TBoxMNama.Focus()
            Case 3
                TBoxJNama.Focus()
            Case 4
                TBoxTNama.Focus()
        End Select


    End Sub

End Class
