' Drives data entry in the GridInvS grid, whose rows mirror the DTSEV table in the same order; the
' handlers rely on that when they add a DataRow and then activate the grid row at the same index.
' Key releases move the active cell along a fixed column route and open it for editing with a
' synthetic F2. When the cursor leaves the last row, or a click lands on an empty grid, a new row
' is appended with default values. On some columns phitung2 recalculates the row, and for a type
' code of "5" F_Hargax fills cell 10 from the value in cell 7. A separate handler for GridInvSU
' shows a shortcut hint in the MDI parent's status bar.
Partial Public Class FrmInv
    Inherits System.Windows.Forms.Form

    Private Sub GridInvs_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridInvS.KeyUp
        ' KeyData includes modifiers, so Shift+Delete or Ctrl+Back do not match here and go to the
        ' navigation branch, which compares KeyCode without modifiers. Delete or Back with an
        ' active cell does nothing in this handler.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GridInvS.ActiveCell) = True Then
            'jika ada record delete, apabila record kosong masukin keyup delete nambah record
            If IsNothing(GridInvS.ActiveCell) And GridInvS.Rows.Count = 0 Then
                Dim dr2 As DataRow
                dr2 = DTSEV.NewRow
                ' Column 0 holds the row's sequence number; the seed row is 1, and later rows take
                ' the previous row's value plus 1.
                dr2(0) = 1
                dr2(5) = Now.Date
                ' Builds an HHmm string by padding each part to two digits, e.g. 9:05 gives
                ' Right("09",2) & Right("05",2) = "0905", and 14:30 gives "1430".
                dr2(6) = Microsoft.VisualBasic.Right("0" & Now.Hour.ToString.Trim, 2) & Microsoft.VisualBasic.Right("0" & Now.Minute.ToString.Trim, 2)
                ' Columns 7 to 11 and 15 start at 0 and column 13 at 1, so the numeric checks
                ' further down never compare against an empty cell on a new row.
                dr2(7) = 0
                dr2(8) = 0
                dr2(9) = 0
                dr2(10) = 0
                dr2(11) = 0
                dr2(13) = 1
                dr2(15) = 0
                ' Column 12 defaults to the first entry of DtSJenisD and stays empty when that
                ' table has no rows.
                If DtSJenisD.Rows.Count > 0 Then dr2(12) = DtSJenisD.Rows(0).Item(0)
                DTSEV.Rows.Add(dr2)
                GridInvS.Refresh()
                ' Uses the table's last index as the grid index, which is correct only while grid
                ' and table rows stay in the same order.
                GridInvS.Rows(DTSEV.Rows.Count - 1).Activate()
                GridInvS.ActiveRow.Cells(1).Activate()
                ' F2 is queued to the focused control so the cell just activated opens for
                ' editing. The same pattern follows every Activate call in this handler.
                SendKeys.Send("{F2}")
                Exit Sub
            End If
        Else

            ' Stays empty when no DtSJenis row matches, and every comparison with "5" below then
            ' takes the non-"5" route.
            Dim jnsidx As String = ""
            Dim nojns As String = GridInvS.ActiveRow.Cells(1).Text
            For Each drcj As DataRow In DtSJenis.Rows
                ' Matches cell 1's displayed text against column 0 of DtSJenis and takes column 1
                ' of the first match as the type code.
                If drcj.Item(0) = nojns Then jnsidx = drcj.Item(1) : Exit For
            Next
            Select Case e.KeyCode
                Case Keys.Enter, Keys.Right
                    Dim lompat As Boolean = False
                    ' The case labels compare against the column's ToString in lower case, so
                    ' renaming a column key changes which branch runs.
                    Select Case GridInvS.ActiveCell.Column.ToString.ToLower
                        Case "no"
                            GridInvS.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        Case "jenis"
                            GridInvS.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}")
                        Case "msisdn1"
                            GridInvS.ActiveRow.Cells(3).Activate()
                            SendKeys.Send("{F2}")
                        Case "msisdn2"
                            GridInvS.ActiveRow.Cells(4).Activate()
                            SendKeys.Send("{F2}")
                        Case "noref"
                            ' With type code "5" the route skips the discount-type cell and goes
                            ' straight to cell 5 (tgl). Otherwise it goes to cell 12 (jenisdisc),
                            ' which then leads on to tgl.
                            If jnsidx = "5" Then
                                GridInvS.ActiveRow.Cells(5).Activate()
                                SendKeys.Send("{F2}")
                            Else
                                GridInvS.ActiveRow.Cells(12).Activate()
                                SendKeys.Send("{F2}")
                            End If
                        Case "jenisdisc"
                            GridInvS.ActiveRow.Cells(5).Activate()
                            SendKeys.Send("{F2}")
                            If jnsidx <> "5" Then
                                ' The comment's condition is coded as cell 13 or cell 14 equal to
                                ' 1. The tag passed to phitung2 names the column that triggered
                                ' the recalculation.
                                If GridInvS.ActiveRow.Cells(13).Value = 1 Or GridInvS.ActiveRow.Cells(14).Value = 1 Then 'apabila topup dan field pulsa
                                    phitung2("jdisc")
                                End If
                            End If
                        Case "tgl"
                            GridInvS.ActiveRow.Cells(6).Activate()
                            SendKeys.Send("{F2}")
                        Case "jam"
                            ' Right inside jam does nothing here. Only Enter moves on to cell 7.
                            If e.KeyCode = Keys.Enter Then
                                GridInvS.ActiveRow.Cells(7).Activate()
                                SendKeys.Send("{F2}")
                            End If

                        Case "topup"
                            ' Cell 8 is activated before the price check below, so a failed check
                            ' moves focus back from 8 to 7.
                            GridInvS.ActiveRow.Cells(8).Activate()
                            SendKeys.Send("{F2}")
                            If jnsidx = "5" Then
                                ' F_Hargax is called only when cell 7 differs from cell 20, so
                                ' leaving topup again with an unchanged value keeps the existing
                                ' cell 10.
                                If GridInvS.ActiveRow.Cells(7).Value <> GridInvS.ActiveRow.Cells(20).Value Then
                                    Dim vdn As Decimal = GridInvS.ActiveRow.Cells(7).Value
                                    GridInvS.ActiveRow.Cells(10).Value = F_Hargax(GridInvS.ActiveRow.Cells(7).Value)
                                    ' A result of 0 means no price was found. The handler shows
                                    ' the entered value, returns focus to cell 7 and exits, so no
                                    ' recalculation or row move happens.
                                    If GridInvS.ActiveRow.Cells(10).Value = 0 Then
                                        MessageBox.Show("Tidak Ada Denom " & vdn)
                                        GridInvS.ActiveRow.Cells(7).Activate()
                                        Exit Sub
                                    End If
                                End If
                            End If
                            ' Unlike the other recalculating cases, this check runs for every type
                            ' code, "5" included.
                            If GridInvS.ActiveRow.Cells(13).Value = 1 Or GridInvS.ActiveRow.Cells(14).Value = 1 Then 'apabila topup dan field pulsa
                                phitung2("topup")
                            End If
                            ' For type code "5", topup is the last cell on the route, so Enter or
                            ' Right moves on to cell 1 of the next row, or appends a row at the
                            ' end.
                            If jnsidx = "5" Then
                                Dim coll As Integer = GridInvS.ActiveCell.Column.Index
                                'pindah ke baris bawah
                                If GridInvS.ActiveRow.Index < GridInvS.Rows.Count - 1 Then
                                    GridInvS.Rows(GridInvS.ActiveRow.Index + 1).Activate()
                                    GridInvS.ActiveRow.Cells(1).Activate()
                                    SendKeys.Send("{F2}")

                                ElseIf GridInvS.ActiveRow.Index = GridInvS.Rows.Count - 1 Then
                                    Dim drx As DataRow
                                    drx = DTSEV.NewRow
                                    ' The new number is the current last row's column 0 plus 1,
                                    ' e.g. after row 3 the new row gets 4. Gaps or edits in column
                                    ' 0 carry forward.
                                    drx(0) = GridInvS.ActiveRow.Cells(0).Value + 1
                                    drx(5) = Now.Date
                                    drx(6) = Microsoft.VisualBasic.Right("0" & Now.Hour.ToString.Trim, 2) & Microsoft.VisualBasic.Right("0" & Now.Minute.ToString.Trim, 2)
                                    drx(7) = 0
                                    drx(8) = 0
                                    drx(9) = 0
                                    drx(10) = 0
                                    drx(11) = 0
                                    drx(13) = 1
                                    drx(15) = 0
                                    If DtSJenisD.Rows.Count > 0 Then drx(12) = DtSJenisD.Rows(0).Item(0)    'jenis disc
                                    DTSEV.Rows.Add(drx)
                                    GridInvS.Refresh()
                                    GridInvS.Rows(DTSEV.Rows.Count - 1).Activate()

                                    ' Stripes rows by count after the add: with 3 rows the new
                                    ' third row turns khaki and with 4 rows it keeps its default
                                    ' look, so rows 1, 3, 5 and so on are khaki.
                                    If GridInvS.Rows.Count Mod 2 = 1 Then
                                        GridInvS.ActiveRow.CellAppearance.BackColor = System.Drawing.Color.Khaki
                                        GridInvS.ActiveRow.CellAppearance.BackColor2 = System.Drawing.Color.White
                                        GridInvS.ActiveRow.CellAppearance.BackGradientStyle = 0
                                    End If

                                    GridInvS.ActiveRow.Cells(1).Activate()
                                    SendKeys.Send("{F2}")
                                End If
                            End If


                        Case "discp"
                            GridInvS.ActiveRow.Cells(9).Activate()
                            SendKeys.Send("{F2}")
                            If jnsidx <> "5" Then
                                If GridInvS.ActiveRow.Cells(13).Value = 1 Or GridInvS.ActiveRow.Cells(14).Value = 1 Then 'apabila topup dan field pulsa
                                    phitung2("discp")
                                End If
                            End If
                        Case "disct"
                            ' For type codes other than "5", disct is the last cell of the forward
                            ' route. It recalculates first and then leaves the row.
                            If jnsidx <> "5" Then
                                If GridInvS.ActiveRow.Cells(13).Value = 1 Or GridInvS.ActiveRow.Cells(14).Value = 1 Then 'apabila topup dan field pulsa
                                    phitung2("disct")
                                End If
                            End If

                            Dim colx As Integer = GridInvS.ActiveCell.Column.Index
                            'pindah ke baris bawah
                            If GridInvS.ActiveRow.Index < GridInvS.Rows.Count - 1 Then
                                GridInvS.Rows(GridInvS.ActiveRow.Index + 1).Activate()
                                GridInvS.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")

                            ElseIf GridInvS.ActiveRow.Index = GridInvS.Rows.Count - 1 Then
                                Dim drx As DataRow
                                drx = DTSEV.NewRow
                                ' Same numbering and defaults as the topup branch, so either exit
                                ' from a row builds identical new rows.
                                drx(0) = GridInvS.ActiveRow.Cells(0).Value + 1
                                drx(5) = Now.Date
                                drx(6) = Microsoft.VisualBasic.Right("0" & Now.Hour.ToString.Trim, 2) & Microsoft.VisualBasic.Right("0" & Now.Minute.ToString.Trim, 2)
                                drx(7) = 0
                                drx(8) = 0
                                drx(9) = 0
                                drx(10) = 0
                                drx(11) = 0
                                drx(13) = 1
                                drx(15) = 0
                                If DtSJenisD.Rows.Count > 0 Then drx(12) = DtSJenisD.Rows(0).Item(0)    'jenis disc
                                DTSEV.Rows.Add(drx)
                                GridInvS.Refresh()
                                GridInvS.Rows(DTSEV.Rows.Count - 1).Activate()

                                If GridInvS.Rows.Count Mod 2 = 1 Then
                                    GridInvS.ActiveRow.CellAppearance.BackColor = System.Drawing.Color.Khaki
                                    GridInvS.ActiveRow.CellAppearance.BackColor2 = System.Drawing.Color.White
                                    GridInvS.ActiveRow.CellAppearance.BackGradientStyle = 0
                                End If

                                GridInvS.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                            End If

                    End Select

                Case Keys.Down
                    ' Down keeps the column index, so the cursor lands in the same column of the
                    ' next or newly appended row.
                    Dim col As Integer = GridInvS.ActiveCell.Column.Index
                    'pindah ke baris bawah
                    If GridInvS.ActiveRow.Index = GridInvS.Rows.Count - 1 Then
                        Dim dr As DataRow
                        dr = DTSEV.NewRow
                        dr(0) = GridInvS.ActiveRow.Cells(0).Value + 1
                        dr(5) = Now.Date
                        dr(6) = Microsoft.VisualBasic.Right("0" & Now.Hour.ToString.Trim, 2) & Microsoft.VisualBasic.Right("0" & Now.Minute.ToString.Trim, 2)
                        dr(7) = 0
                        dr(8) = 0
                        dr(9) = 0
                        dr(10) = 0
                        dr(11) = 0
                        dr(13) = 1
                        dr(15) = 0
                        If DtSJenisD.Rows.Count > 0 Then dr(12) = DtSJenisD.Rows(0).Item(0)
                        DTSEV.Rows.Add(dr)
                        GridInvS.Refresh()
                        GridInvS.Rows(DTSEV.Rows.Count - 1).Activate()
                        ' The new row's column is set before striping, and F2 is sent last so the
                        ' queued key reaches the cell that ends up active.
                        GridInvS.ActiveRow.Cells(col).Activate()

                        If GridInvS.Rows.Count Mod 2 = 1 Then
                            GridInvS.ActiveRow.CellAppearance.BackColor = System.Drawing.Color.Khaki
                            GridInvS.ActiveRow.CellAppearance.BackColor2 = System.Drawing.Color.White
                            GridInvS.ActiveRow.CellAppearance.BackGradientStyle = 0
                        End If

                        SendKeys.Send("{F2}")
                    ElseIf GridInvS.ActiveRow.Index < GridInvS.Rows.Count - 1 Then
                        GridInvS.Rows(GridInvS.ActiveRow.Index + 1).Activate()
                        GridInvS.ActiveRow.Cells(col).Activate()
                        SendKeys.Send("{F2}")
                    End If
                Case Keys.Up
                    Dim col As Integer = GridInvS.ActiveCell.Column.Index
                    'pindah ke baris atas
                    If GridInvS.ActiveRow.Index > 0 Then
                        GridInvS.Rows(GridInvS.ActiveRow.Index - 1).Activate()
                        GridInvS.ActiveRow.Cells(col).Activate()
                        SendKeys.Send("{F2}")
                    End If
                Case Keys.Left
                    ' Left walks the forward route in reverse, using the same lower-cased column
                    ' names.
                    Select Case GridInvS.ActiveCell.Column.ToString.ToLower
                        Case "no"
                            ' Left from "no" goes to cell 1 of the previous row, not to that row's
                            ' last cell, and does nothing on the first row.
                            If GridInvS.ActiveRow.Index > 0 Then
                                GridInvS.Rows(GridInvS.ActiveRow.Index - 1).Activate()
                                GridInvS.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                            End If
                        Case "jenis"
                            GridInvS.ActiveRow.Cells(0).Activate()
                            SendKeys.Send("{F2}")
                        Case "msisdn1"
                            GridInvS.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        Case "msisdn2"
                            GridInvS.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}")
                        Case "noref1"
                            GridInvS.ActiveRow.Cells(3).Activate()
                            SendKeys.Send("{F2}")
                        Case "noref"
                            ' Left from noref goes to cell 21, a column that the forward route
                            ' never visits.
                            GridInvS.ActiveRow.Cells(21).Activate()
                            SendKeys.Send("{F2}")
                        Case "jenisdisc"
                            GridInvS.ActiveRow.Cells(4).Activate()
                            SendKeys.Send("{F2}")
                        Case "tgl"
                            ' Mirrors the forward route: for "5" tgl steps back to cell 4 (noref),
                            ' otherwise to cell 12 (jenisdisc).
                            If jnsidx = "5" Then
                                GridInvS.ActiveRow.Cells(4).Activate()
                                SendKeys.Send("{F2}")
                            Else
                                GridInvS.ActiveRow.Cells(12).Activate()
                                SendKeys.Send("{F2}")
                            End If

                        Case "jam"
                            GridInvS.ActiveRow.Cells(5).Activate()
                            SendKeys.Send("{F2}")
                        Case "topup"
                            GridInvS.ActiveRow.Cells(6).Activate()
                            SendKeys.Send("{F2}")
                        Case "discp"
                            GridInvS.ActiveRow.Cells(7).Activate()
                            SendKeys.Send("{F2}")
                        Case "disct"
                            GridInvS.ActiveRow.Cells(8).Activate()
                            SendKeys.Send("{F2}")
                        ' Total can be reached only by other means, because no forward step
                        ' activates it; Left returns to cell 9.
                        Case "total"
                            GridInvS.ActiveRow.Cells(9).Activate()
                            SendKeys.Send("{F2}")
                    End Select
                Case Else
            End Select
        End If
    End Sub

    Private Sub GridInvs_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles GridInvS.MouseClick
        ' A click on an empty grid seeds row 1 with the same defaults as the KeyUp seed row. A
        ' click on a non-empty grid changes nothing.
        If GridInvS.Rows.Count = 0 Then
            Dim dr2 As DataRow
            dr2 = DTSEV.NewRow
            dr2(0) = 1
            dr2(5) = Now.Date
            dr2(6) = Microsoft.VisualBasic.Right("0" & Now.Hour.ToString.Trim, 2) & Microsoft.VisualBasic.Right("0" & Now.Minute.ToString.Trim, 2)
            dr2(7) = 0
            dr2(8) = 0
            dr2(9) = 0
            dr2(10) = 0
            dr2(11) = 0
            dr2(13) = 1
            dr2(15) = 0
            If DtSJenisD.Rows.Count > 0 Then dr2(12) = DtSJenisD.Rows(0).Item(0)
            DTSEV.Rows.Add(dr2)
            GridInvS.Refresh()
            GridInvS.Rows(0).Activate()
            GridInvS.ActiveRow.Cells(1).Activate()
            ' With a single row the count is always odd here, so the seed row is always khaki,
            ' unlike the seed row added by KeyUp, which is not striped.
            If GridInvS.Rows.Count Mod 2 = 1 Then
                GridInvS.ActiveRow.CellAppearance.BackColor = Color.Khaki
                GridInvS.ActiveRow.CellAppearance.BackColor2 = Color.White
                GridInvS.ActiveRow.CellAppearance.BackGradientStyle = 0
            End If
            SendKeys.Send("{F2}")
        End If
    End Sub

    Private Sub GridInvSU_AfterCellActivate(sender As Object, e As System.EventArgs) Handles GridInvSU.AfterCellActivate
        ' Reads the column index of the cell just activated in GridInvSU; index 4 is the only
        ' column that gets a hint.
        Dim col As Integer = GridInvSU.ActiveCell.Column.Index
        If col = 4 Then
            ' Requires the form to be an MDI child of FrmMain, since the parent is assigned to a
            ' FrmMain variable and its StBar is read.
            Dim newnumtop As FrmMain = Me.MdiParent
            newnumtop.StBar.Panels(0).Text = "<RIGHTMOUSE> Or <F1> Daftar Produk; <F3> Daftar Stok Semua Barang"
        Else
            Dim newnumtop As FrmMain = Me.MdiParent
            ' Any other column clears panel 0, so the hint stays visible only while column 4 is
            ' active.
            newnumtop.StBar.Panels(0).Text = ""

        End If

    End Sub

End Class
