' Drives keyboard entry in the invoice line grid GridInvSU, whose rows are bound to the table
' DTINV1: each key release moves the active cell to a fixed next cell and re-enters edit mode.
' Leaving the product column looks up the product and fills in its price. Leaving the price column
' asks for approval when the price falls below the looked-up one. Leaving the last column copies
' reference and time values to matching rows and moves on, appending a new seeded row when needed.
' The new-row defaults are written in three places and must be kept the same.
Partial Public Class FrmInv
    Inherits System.Windows.Forms.Form

    Private Sub GridInvsU_KeyUp(sender As Object, e As KeyEventArgs) Handles GridInvSU.KeyUp

        ' KeyData includes modifier keys, so only a bare Delete or Backspace matches here; any key
        ' pressed while no cell is active also ends up here and stops, because the code below
        ' needs an active row.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GridInvSU.ActiveCell) = True Then
            ' A first row is seeded only when the grid is completely empty, so deleting into an
            ' empty grid always leaves one editable line.
            If IsNothing(GridInvSU.ActiveCell) = True And GridInvSU.Rows.Count = 0 Then
                Dim nrow As DataRow
                ' Seed values shared with the two other new-row blocks below: column 0 is the line
                ' number, the numeric columns start at 0, column 14 starts at 1 and both date
                ' columns start at today.
                nrow = DTINV1.NewRow
                nrow(0) = 1
                nrow(5) = 0 : nrow(6) = 0 : nrow(7) = 0 : nrow(8) = 0 : nrow(9) = 0 : nrow(10) = 0
                nrow(12) = 0 : nrow(13) = 0 : nrow(14) = 1 : nrow(16) = 0 : nrow(19) = 0
                nrow(21) = Now.Date
                nrow(23) = Now.Date
                DTINV1.Rows.Add(nrow)
                GridInvSU.Refresh()

                ' The last DTINV1 index is used as the grid row index, so this relies on grid rows
                ' staying in the same order as the table after Refresh.
                GridInvSU.Rows(DTINV1.Rows.Count - 1).Activate()
                GridInvSU.ActiveRow.Cells(1).Activate()
                ' F2 is queued to the focused control so the newly activated cell opens for
                ' typing; every move below ends the same way.
                SendKeys.Send("{F2}")
            End If


            Exit Sub
        End If



        Dim strjns As String
        Dim Rw As DataRow
        strjns = ""
        Dim strsdsd = GridInvSU.ActiveRow.Cells(1).Text
        For Each Rw In DtSJenis.Rows
            If Rw.Item(0) = strsdsd Then strjns = Rw.Item(1) : Exit For
        Next

        Select Case e.KeyCode
            ' Keys.Return and Keys.Enter are the same value, so the Enter checks further down tell
            ' Return apart from Right within this branch.
            Case Keys.Right, Keys.Return
                Dim Fl1 As Boolean
                Fl1 = False
                Dim strColumn As String
                strColumn = GridInvSU.ActiveCell.Column.ToString.ToLower
                ' Each column name maps to a fixed cell index as the next stop, so the stop order
                ' comes from these numbers and not from the grid's column layout.
                Select Case strColumn
                    Case "no"
                        GridInvSU.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                    Case "jenis"
                        GridInvSU.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                    Case "msisdn1"
                        GridInvSU.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    Case "msisdn2"
                        GridInvSU.ActiveRow.Cells(4).Activate()
                        SendKeys.Send("{F2}")
                    ' Product is cell 4, the same column F1 and F3 check for browsing.
                    Case "produk"
                        If GridInvSU.ActiveCell.Text.Trim <> "" Then
                            Dim stipedtksev = GridInvSU.ActiveRow.Cells(0).Text
                            Dim ada = False
                            Dim stipedtksev_cek = GridInvSU.ActiveRow.Cells(4).Text
                            Dim StrProduk As String
                            StrProduk = FTampilProduk(GridInvSU.ActiveCell.Text)
                            ' An empty lookup result means the product is unknown: the typed code
                            ' and the resolved name in cell 11 are cleared, and focus does not
                            ' move.
                            If StrProduk.Trim = "" Then
                                MessageBox.Show("Produk ini belum terdaftar di database")
                                GridInvSU.ActiveCell.Value = "" : GridInvSU.ActiveRow.Cells(11).Value = ""
                            Else
                                GridInvSU.ActiveRow.Cells(11).Value = StrProduk
                                ' For type 005 the price comes from F_Harga, with the invoice date
                                ' passed as a yyyyMMdd integer (for example 31 December 2023
                                ' becomes 20231231).
                                If StrTipe = "005" Then
                                    GridInvSU.ActiveRow.Cells(5).Value = ObteNiaTra1.F_Harga(StrProduk, Integer.Parse(DTpTgl.Value.ToString("yyyyMMdd")), "fisikmodal")
                                Else
                                    Dim strpelanggan As String = ""
                                    ' The customer code is the second column of the combo row
                                    ' whose first column matches the combo's text, compared after
                                    ' trimming; with no match, cell 5 keeps its old value.
                                    For i = 0 To CboPelanggan.Rows.Count - 1
                                        If CboPelanggan.Text.Trim = CboPelanggan.Rows(i).Cells(0).Value.ToString.Trim Then strpelanggan = CboPelanggan.Rows(i).Cells(1).Value : Exit For
                                    Next
                                    If strpelanggan <> "" Then
                                        GridInvSU.ActiveRow.Cells(5).Value = ObteNiaTra1.F_priceplan(strpelanggan, GridInvSU.ActiveRow.Cells(3).Text, StrProduk, CDec(GridInvSU.ActiveRow.Cells(6).Value), "sev")
                                    End If
                                End If
                                ' Cell 12 keeps the looked-up price as the baseline that the price
                                ' column checks reductions against.
                                GridInvSU.ActiveRow.Cells(12).Value = GridInvSU.ActiveRow.Cells(5).Value
                                GridInvSU.ActiveRow.Cells(6).Activate()
                                SendKeys.Send("{F2}")

                            End If
                        Else
                            ' A blank product clears cell 11 and reactivates cell 4, so the user
                            ' stays on the product column.
                            GridInvSU.ActiveRow.Cells(11).Value = ""
                            GridInvSU.ActiveRow.Cells(4).Activate()
                            SendKeys.Send("{F2}")
                        End If

                    Case "harga"
                        ' Only a price lowered below a baseline above zero needs approval: with
                        ' baseline 10000, typing 9500 triggers it, while 10500 or a row with
                        ' baseline 0 passes.
                        If GridInvSU.ActiveRow.Cells(12).Value > 0 Then
                            If GridInvSU.ActiveRow.Cells(5).Value < GridInvSU.ActiveRow.Cells(12).Value Then
                                ' When intappv is 1, the current user is recorded as the one who
                                ' made the change, and no dialog is shown.
                                If intappv = 1 Then
                                    GridInvSU.ActiveRow.Cells(25).Value = strusr
                                Else
                                    Dim n As New FrmLoginS
                                    n.strkdmdl = "inv"
                                    n.ShowDialog()
                                    ' strusrapprove is read after the modal login closes; if it is
                                    ' blank, the price goes back to the baseline.
                                    If strusrapprove.Trim = "" Then
                                        GridInvSU.ActiveRow.Cells(5).Value = GridInvSU.ActiveRow.Cells(12).Value
                                        MessageBox.Show("Harga tidak dapat diganti")
                                    Else
                                        ' Cell 26 holds the approver; while it is set, F1 will not
                                        ' browse the product again for this row.
                                        GridInvSU.ActiveRow.Cells(26).Value = strusrapprove
                                    End If

                                End If

                            End If
                        End If
                        GridInvSU.ActiveRow.Cells(8).Activate()
                        SendKeys.Send("{F2}")
                        ' Recalculation runs when flag cell 13 or 14 is 1; new rows set 14 to 1,
                        ' so a freshly added line always recalculates.
                        If GridInvSU.ActiveRow.Cells(13).Value = 1 Or GridInvSU.ActiveRow.Cells(14).Value = 1 Then
                            phitung3("harga")
                        End If

                    Case "quantity"
                        GridInvSU.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")

                        ' Quantity and both discount columns test flags 14 and 15 rather than 13
                        ' and 14.
                        If GridInvSU.ActiveRow.Cells(14).Value = 1 Or GridInvSU.ActiveRow.Cells(15).Value = 1 Then
                            phitung3("qty")
                        End If

                    Case "discp"
                        GridInvSU.ActiveRow.Cells(9).Activate()
                        SendKeys.Send("{F2}")
                        If GridInvSU.ActiveRow.Cells(14).Value = 1 Or GridInvSU.ActiveRow.Cells(15).Value = 1 Then
                            phitung3("discp")
                        End If
                    Case "disct"
                        GridInvSU.ActiveRow.Cells(20).Activate()
                        SendKeys.Send("{F2}")
                        If GridInvSU.ActiveRow.Cells(14).Value = 1 Or GridInvSU.ActiveRow.Cells(15).Value = 1 Then
                            phitung3("disct")
                        End If
                    Case "noref"
                        GridInvSU.ActiveRow.Cells(21).Activate()
                        SendKeys.Send("{F2}")
                        ' Only Enter spreads the reference: the text in cell 20 is copied to every
                        ' row with the same cells 1 to 3 whose column 20 is still empty, and a
                        ' DBNull value also counts as empty because its ToString is empty.
                        If e.KeyCode = Keys.Enter Then
                            Dim stipedtksev = GridInvSU.ActiveRow.Cells(1).Text
                            Dim stipedtksev_cek = GridInvSU.ActiveRow.Cells(2).Text
                            Dim stipedtksev_cek_sn = GridInvSU.ActiveRow.Cells(3).Text
                            Dim nilaidis = GridInvSU.ActiveRow.Cells(20).Text
                            For Each Rw In DTINV1.Rows
                                If Rw(1) = stipedtksev And Rw(2) = stipedtksev_cek And Rw(3) = stipedtksev_cek_sn And Rw(20).ToString = "" Then
                                    Rw(20) = nilaidis
                                End If
                            Next

                        End If
                    Case "tgl"
                        GridInvSU.ActiveRow.Cells(22).Activate()
                        SendKeys.Send("{F2}")
                    Case "jam"
                        ' On Enter, the reference, date and time of this row are copied to
                        ' matching rows whose column 22 is empty, and then focus moves to the next
                        ' row.
                        If e.KeyCode = Keys.Enter Then
                            Dim stipedtksev = GridInvSU.ActiveRow.Cells(1).Text
                            Dim stipedtksev_cek = GridInvSU.ActiveRow.Cells(2).Text
                            Dim stipedtksev_cek_sn = GridInvSU.ActiveRow.Cells(3).Text
                            Dim nilaidis = GridInvSU.ActiveRow.Cells(20).Text
                            Dim nilaidis2 = GridInvSU.ActiveRow.Cells(22).Text
                            Dim nilaidis3 As Date
                            ' If cell 21 does not hold a date, nilaidis3 keeps the default Date
                            ' value, and no date is copied.
                            Try
                                nilaidis3 = GridInvSU.ActiveRow.Cells(21).Value
                            Catch ex As Exception
                            End Try
                            For Each Rw In DTINV1.Rows
                                ' The active row matches its own key, so it is rewritten with its
                                ' own values as well.
                                If Rw(1) = stipedtksev And Rw(2) = stipedtksev_cek And Rw(3) = stipedtksev_cek_sn And Rw(22) = "" Then
                                    Rw(20) = nilaidis
                                    Rw(22) = nilaidis2
                                    Try
                                        ' Date.MinValue is the default left when the conversion
                                        ' above failed, so a bad date cell never overwrites a
                                        ' row's date.
                                        If nilaidis3 <> Date.MinValue Then Rw(21) = nilaidis3
                                    Catch ex As Exception

                                    End Try

                                End If
                            Next
                            Dim intExCol As Integer
                            intExCol = GridInvSU.ActiveCell.Column.Index
                            ' Enter on the last column moves to the first editable cell of the
                            ' next row, or appends a row when the active row is the last one.
                            If GridInvSU.ActiveRow.Index < GridInvSU.Rows.Count - 1 Then
                                GridInvSU.Rows(GridInvSU.ActiveRow.Index + 1).Activate()
                                GridInvSU.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")

                            ElseIf GridInvSU.ActiveRow.Index = GridInvSU.Rows.Count - 1 Then
                                Dim nRow As DataRow
                                nRow = DTINV1.NewRow
                                nRow(0) = GridInvSU.ActiveRow.Cells(0).Value + 1
                                nRow(5) = 0 : nRow(6) = 0 : nRow(7) = 0 : nRow(8) = 0 : nRow(9) = 0 : nRow(10) = 0
                                nRow(12) = 0 : nRow(13) = 0 : nRow(14) = 1 : nRow(16) = 0 : nRow(19) = 0
                                nRow(21) = Now.Date
                                nRow(23) = Now.Date
                                DTINV1.Rows.Add(nRow)
                                GridInvSU.Refresh()
                                GridInvSU.Rows(DTINV1.Rows.Count - 1).Activate()
                                ' The colour test uses the row count after the add: going from 4
                                ' to 5 rows makes the new row khaki, going to 6 leaves the default
                                ' look.
                                If GridInvSU.Rows.Count Mod 2 = 1 Then
                                    GridInvSU.ActiveRow.CellAppearance.BackColor = Color.Khaki : GridInvSU.ActiveRow.CellAppearance.BackColor2 = Color.White
                                    GridInvSU.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                                End If
                                GridInvSU.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                            End If
                        End If


                End Select

            Case Keys.Down
                Dim colExit As Integer
                colExit = GridInvSU.ActiveCell.Column.Index

                ' Down on the last row appends a seeded row and keeps the same column, so repeated
                ' Down keeps adding lines.
                If GridInvSU.ActiveRow.Index = GridInvSU.Rows.Count - 1 Then
                    Dim nRow As DataRow
                    nRow = DTINV1.NewRow
                    nRow(0) = GridInvSU.ActiveRow.Cells(0).Value + 1
                    nRow(5) = 0 : nRow(6) = 0 : nRow(7) = 0 : nRow(8) = 0 : nRow(9) = 0 : nRow(10) = 0
                    nRow(12) = 0 : nRow(13) = 0 : nRow(14) = 1 : nRow(16) = 0 : nRow(19) = 0
                    nRow(21) = Now.Date
                    nRow(23) = Now.Date
                    DTINV1.Rows.Add(nRow)
                    GridInvSU.Refresh()
                    GridInvSU.Rows(DTINV1.Rows.Count - 1).Activate()

                    GridInvSU.ActiveRow.Cells(colExit).Activate()
                    If GridInvSU.Rows.Count Mod 2 = 1 Then
                        GridInvSU.ActiveRow.CellAppearance.BackColor = Color.Khaki : GridInvSU.ActiveRow.CellAppearance.BackColor2 = Color.White
                        GridInvSU.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                    End If
                    SendKeys.Send("{F2}")
                ElseIf GridInvSU.ActiveRow.Index < GridInvSU.Rows.Count - 1 Then
                    GridInvSU.Rows(GridInvSU.ActiveRow.Index + 1).Activate()
                    GridInvSU.ActiveRow.Cells(colExit).Activate()
                    SendKeys.Send("{F2}")
                End If

            Case Keys.Up
                Dim colExit2 As Integer
                colExit2 = GridInvSU.ActiveCell.Column.Index
                ' Up does nothing on the first row, because there is no row above to move to.
                If GridInvSU.ActiveRow.Index > 0 Then
                    GridInvSU.Rows(GridInvSU.ActiveRow.Index - 1).Activate()
                    GridInvSU.ActiveRow.Cells(colExit2).Activate()
                    SendKeys.Send("{F2}")
                End If
            Case Keys.Left
                Dim strColumn As String

                strColumn = GridInvSU.ActiveCell.Column.ToString.ToLower
                Select Case strColumn
                    Case "no"
                        ' Left from the line number jumps to the type cell of the previous row and
                        ' does nothing on the first row.
                        If GridInvSU.ActiveRow.Index > 0 Then
                            GridInvSU.Rows(GridInvSU.ActiveRow.Index - 1).Activate()
                            GridInvSU.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        End If
                    Case "jenis"
                        GridInvSU.ActiveRow.Cells(0).Activate()
                        SendKeys.Send("{F2}")
                    Case "msisdn1"
                        GridInvSU.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                    Case "msisdn2"
                        GridInvSU.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                    Case "produk"
                        GridInvSU.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    Case "harga"
                        GridInvSU.ActiveRow.Cells(4).Activate()
                        SendKeys.Send("{F2}")
                    Case "quantity"
                        GridInvSU.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                    Case "discp"
                        GridInvSU.ActiveRow.Cells(6).Activate()
                        SendKeys.Send("{F2}")
                    Case "disct"
                        GridInvSU.ActiveRow.Cells(8).Activate()
                        SendKeys.Send("{F2}")
                    Case "noref"
                        GridInvSU.ActiveRow.Cells(9).Activate()
                        SendKeys.Send("{F2}")
                    Case "tgl"
                        GridInvSU.ActiveRow.Cells(20).Activate()
                        SendKeys.Send("{F2}")
                    Case "jam"
                        GridInvSU.ActiveRow.Cells(21).Activate()
                        SendKeys.Send("{F2}")
                    ' Total has no Right stop above; Left from it goes to cell 6.
                    Case "total"
                        GridInvSU.ActiveRow.Cells(6).Activate()
                        SendKeys.Send("{F2}")
                End Select

            Case Is = Keys.F1
                ' F1 opens the product browser only on the product column of a row that has no
                ' approver recorded. The chosen code goes into the cell, and mybrw2 fills the
                ' product name.
                If GridInvSU.ActiveCell.Column.Index = 4 And GridInvSU.ActiveRow.Cells(26).Text.Trim = "" Then
                    GridInvSU.ActiveCell.Value = FBrw("produk", GridInvSU.ActiveCell.Text)
                    GridInvSU.ActiveRow.Cells(11).Value = mybrw2
                End If
            Case Is = Keys.F3
                ' F3 opens the stock browser for the typed product, and its return value is
                ' discarded.
                If GridInvSU.ActiveCell.Column.Index = 4 Then
                    FBrw("stoksev", GridInvSU.ActiveCell.Text)
                End If
        End Select
    End Sub

End Class
