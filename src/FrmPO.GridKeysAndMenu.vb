Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Partial Public Class FrmPO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Drives keyboard data entry in the order grid: Delete, Backspace or having no active cell can
    ''' only seed a first row. Every other key first sets the status-bar hint and then moves the
    ''' active cell, appending rows at the bottom as needed.
    ''' </summary>
    Private Sub GrdPO_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdPO.KeyUp
        Dim adaDuplikat As Boolean
        Dim baris As String
        Dim produk As String
        Dim i, x As Integer

        ' All three tests use Or, so all are evaluated. Delete and Backspace do nothing here
        ' unless the grid is empty and has no active cell.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GrdPO.ActiveCell) = True Then
            If IsNothing(GrdPO.ActiveCell) = True And GrdPO.Rows.Count = 0 Then
                ' A seeded row gets number 1 in column 0 and 1 in column 8. Column 8 is one of the
                ' two columns tested before calling phitung1 later, so new rows are recalculated.
                Dim dr As DataRow = DTPO.NewRow()
                dr.Item(0) = 1
                dr.Item(8) = 1
                DTPO.Rows.Add(dr)
                GrdPO.Refresh()
                GrdPO.Rows(DTPO.Rows.Count - 1).Activate()
                GrdPO.ActiveRow.Cells(1).Activate()
                ' Sends F2 so the newly activated cell goes into edit mode without a separate
                ' keystroke.
                SendKeys.Send("{F2}")
            End If
        Else
            If GrdPO.ActiveCell.Column.Index = 1 Then
                Dim x1 As FrmMain = DirectCast(Me.MdiParent, FrmMain)
                ' The hint appears only while the produk column (index 1) is active; moving to any
                ' other column clears it.
                x1.StBar.Panels(0).Text = "<RIGHTMOUSE> Or <F1> Daftar Produk"
            Else
                Dim x1 As FrmMain = DirectCast(Me.MdiParent, FrmMain)
                x1.StBar.Panels(0).Text = ""
            End If

            Select Case e.KeyCode
                Case Keys.Enter, Keys.Right
                    ' Enter and Right both move forward. The column is matched by its lowercased
                    ' ToString, so these strings must match the grid's column names exactly.
                    Select Case GrdPO.ActiveCell.Column.ToString.ToLower
                        Case "no"
                            GrdPO.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        Case "produk"
                            If GrdPO.ActiveCell.Text.Trim <> "" Then
                                baris = GrdPO.ActiveRow.Cells(0).Text
                                adaDuplikat = False
                                produk = GrdPO.ActiveRow.Cells(1).Text
                                ' Finds the first other row with the same product text, skipping
                                ' the active row by its number in column 0. For example, if the
                                ' active row is numbered 3 and row 1 (i = 0) holds the same text,
                                ' "1" differs from "3", so the message names row 1.
                                For i = 0 To GrdPO.Rows.Count - 1
                                    If (Not (CStr(i + 1) = baris)) And produk = GrdPO.Rows(i).Cells(1).Text Then
                                        adaDuplikat = True
                                        baris = CStr(i + 1)
                                        Exit For
                                    End If
                                Next
                                If adaDuplikat Then
                                    ' On a duplicate, both the product text and its id in column
                                    ' 10 are cleared, and the cursor stays on the product cell.
                                    GrdPO.ActiveCell.Value = ""
                                    GrdPO.ActiveRow.Cells(10).Value = ""
                                    MessageBox.Show("Produk duplikat dengan baris " & baris)
                                    Exit Sub
                                Else
                                    Dim id As String = FTampilProduk(GrdPO.ActiveCell.Text)
                                    ' A blank id from FTampilProduk means the product was not
                                    ' found. The entry is cleared and focus stays put; only a
                                    ' non-blank id is stored in column 10 before moving on.
                                    If id.Trim = "" Then
                                        MessageBox.Show("Produk ini belum terdaftar di database")
                                        GrdPO.ActiveCell.Value = ""
                                        GrdPO.ActiveRow.Cells(10).Value = ""
                                    Else
                                        GrdPO.ActiveRow.Cells(10).Value = id
                                        GrdPO.ActiveRow.Cells(2).Activate()
                                        SendKeys.Send("{F2}")
                                    End If
                                End If
                            Else
                                ' An empty product cell is allowed: the id is cleared and entry
                                ' continues at quantity.
                                GrdPO.ActiveRow.Cells(10).Value = ""
                                GrdPO.ActiveRow.Cells(2).Activate()
                                SendKeys.Send("{F2}")
                            End If
                        Case "quantity"
                            GrdPO.ActiveRow.Cells(3).Activate()
                            SendKeys.Send("{F2}")
                            ' The active cell has already moved to the next column when phitung1
                            ' runs. The recalculation runs only when column 8 or column 9 equals
                            ' 1.
                            If GrdPO.ActiveRow.Cells(8).Value = 1 Or GrdPO.ActiveRow.Cells(9).Value = 1 Then
                                phitung1("qty")
                            End If
                        Case "harga"
                            ' From harga, Enter jumps to index 5 (discp), skipping total at index
                            ' 4. Left from total still returns to harga.
                            GrdPO.ActiveRow.Cells(5).Activate()
                            SendKeys.Send("{F2}")
                            If GrdPO.ActiveRow.Cells(8).Value = 1 Or GrdPO.ActiveRow.Cells(9).Value = 1 Then
                                phitung1("price")
                            End If
                        Case "total"
                            GrdPO.ActiveRow.Cells(5).Activate()
                            SendKeys.Send("{F2}")
                        Case "discp"
                            GrdPO.ActiveRow.Cells(6).Activate()
                            SendKeys.Send("{F2}")
                            If GrdPO.ActiveRow.Cells(8).Value = 1 Or GrdPO.ActiveRow.Cells(9).Value = 1 Then
                                phitung1("dis")
                            End If
                        Case "disct", "netto"
                            ' From disct, the recalculation runs and then control falls through to
                            ' the next-row step. Both disct and netto therefore end on the next
                            ' row's produk cell.
                            If GrdPO.ActiveCell.Column.ToString.ToLower = "disct" Then
                                GrdPO.ActiveRow.Cells(7).Activate()
                                SendKeys.Send("{F2}")
                                If GrdPO.ActiveRow.Cells(8).Value = 1 Or GrdPO.ActiveRow.Cells(9).Value = 1 Then
                                    phitung1("disa")
                                End If
                            End If
                            x = GrdPO.ActiveCell.Column.Index
                            ' If a row exists below, entry resumes at its produk cell. Otherwise,
                            ' on the last row, a new row is appended.
                            If GrdPO.ActiveRow.Index < GrdPO.Rows.Count - 1 Then
                                GrdPO.Rows(GrdPO.ActiveRow.Index + 1).Activate()
                                GrdPO.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                                SendKeys.Send("{F2}")
                            ElseIf GrdPO.ActiveRow.Index = GrdPO.Rows.Count - 1 Then
                                Dim dr As DataRow = DTPO.NewRow()
                                ' The new row's number is the current row's number plus one. For
                                ' example, a last row numbered 4 yields 5, which keeps the
                                ' column-0 numbers aligned with the duplicate check.
                                dr.Item(0) = GrdPO.ActiveRow.Cells(0).Value + 1
                                dr.Item(8) = 1
                                DTPO.Rows.Add(dr)
                                GrdPO.Refresh()
                                GrdPO.Rows(DTPO.Rows.Count - 1).Activate()
                                ' Rows appended here are shaded khaki when the new row count is
                                ' odd. For example, adding the third row gives a count of 3, so
                                ' that row is shaded, while the fourth is not.
                                If GrdPO.Rows.Count Mod 2 = 1 Then
                                    With GrdPO.ActiveRow.CellAppearance
                                        .BackColor = Color.Khaki
                                        .BackColor2 = Color.White
                                        .BackGradientStyle = GradientStyle.Default
                                    End With
                                End If
                                GrdPO.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                                SendKeys.Send("{F2}")
                            End If
                    End Select
                Case Keys.Down
                    ' Down keeps the same column index. On the last row it appends a numbered row,
                    ' just as Enter does, instead of stopping.
                    x = GrdPO.ActiveCell.Column.Index
                    If GrdPO.ActiveRow.Index = GrdPO.Rows.Count - 1 Then
                        Dim dr As DataRow = DTPO.NewRow()
                        dr.Item(0) = GrdPO.ActiveRow.Cells(0).Value + 1
                        dr.Item(8) = 1
                        DTPO.Rows.Add(dr)
                        GrdPO.Refresh()
                        GrdPO.Rows(DTPO.Rows.Count - 1).Activate()
                        GrdPO.ActiveRow.Cells(x).Activate()
                        If GrdPO.Rows.Count Mod 2 = 1 Then
                            With GrdPO.ActiveRow.CellAppearance
                                .BackColor = Color.Khaki
                                .BackColor2 = Color.White
                                .BackGradientStyle = GradientStyle.Default
                            End With
                        End If
                        SendKeys.Send("{F2}")
                    ElseIf GrdPO.ActiveRow.Index < GrdPO.Rows.Count - 1 Then
                        GrdPO.Rows(GrdPO.ActiveRow.Index + 1).Activate()
                        GrdPO.ActiveRow.Cells(x).Activate()
                        SendKeys.Send("{F2}")
                    End If
                Case Keys.Up
                    x = GrdPO.ActiveCell.Column.Index
                    ' On the first row, Up does nothing.
                    If GrdPO.ActiveRow.Index > 0 Then
                        GrdPO.Rows(GrdPO.ActiveRow.Index - 1).Activate()
                        GrdPO.ActiveRow.Cells(x).Activate()
                        SendKeys.Send("{F2}")
                    End If
                Case Keys.Left
                    ' Left steps back one column index. From "no", it goes to the previous row's
                    ' produk cell, or does nothing on the first row.
                    Select Case GrdPO.ActiveCell.Column.ToString.ToLower
                        Case "no"
                            If GrdPO.ActiveRow.Index > 0 Then
                                GrdPO.Rows(GrdPO.ActiveRow.Index - 1).Activate()
                                GrdPO.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                            End If
                        Case "produk"
                            GrdPO.ActiveRow.Cells(0).Activate()
                            SendKeys.Send("{F2}")
                        Case "quantity"
                            GrdPO.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        Case "harga"
                            GrdPO.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}")
                        Case "total"
                            GrdPO.ActiveRow.Cells(3).Activate()
                            SendKeys.Send("{F2}")
                        Case "discp"
                            GrdPO.ActiveRow.Cells(4).Activate()
                            SendKeys.Send("{F2}")
                        Case "disct", "netto"
                            GrdPO.ActiveRow.Cells(5).Activate()
                            SendKeys.Send("{F2}")
                    End Select
                Case Keys.F1
                    ' F1 opens the lookup only from the produk column.
                    If GrdPO.ActiveCell.Column.ToString.ToLower = "produk" Then
                        ' The lookup returns the display text. Column 10 receives the value left
                        ' in NorneMexMod.mybrw2, so both are written together.
                        GrdPO.ActiveCell.Value = FBrw("produk", GrdPO.ActiveCell.Text)
                        GrdPO.ActiveRow.Cells(10).Value = NorneMexMod.mybrw2
                    End If
            End Select
        End If
    End Sub

    Private Sub GrdPO_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrdPO.MouseClick
        ' A click on an empty grid seeds row 1 and opens its product cell. The count is then 1, so
        ' that row is always shaded.
        If GrdPO.Rows.Count = 0 Then
            Dim dr As DataRow = DTPO.NewRow()
            dr.Item(0) = 1
            dr.Item(8) = 1
            DTPO.Rows.Add(dr)
            GrdPO.Refresh()
            GrdPO.Rows(0).Activate()
            GrdPO.ActiveRow.Cells(1).Activate()
            If GrdPO.Rows.Count Mod 2 = 1 Then
                With GrdPO.ActiveRow.CellAppearance
                    .BackColor = Color.Khaki
                    .BackColor2 = Color.White
                    .BackGradientStyle = GradientStyle.Default
                End With
            End If
            SendKeys.Send("{F2}")
        End If
    End Sub

    Private Sub CMnProduk_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CMnProduk.Opening
        ' Opening the context menu runs the same product lookup as F1, but only from column 1.
        If GrdPO.Rows.Count > 0 Then
            ' Any exception, such as having no active cell, is swallowed, and the menu still
            ' opens.
            Try
                If GrdPO.ActiveCell.Column.Index = 1 Then
                    GrdPO.ActiveCell.Value = FBrw("produk", GrdPO.ActiveCell.Text)
                    GrdPO.ActiveRow.Cells(10).Value = NorneMexMod.mybrw2
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub RBtn3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn3.CheckedChanged
        ' CheckedChanged fires both when the button is checked and when it is unchecked, so the
        ' total recalculation runs on either change.
        phitung("total")
    End Sub

    Private Sub RBtnJnsPO1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnJnsPO1.Click
        ' Choosing either order type moves focus to the number box.
        MTBoxNo.Focus()
    End Sub

    Private Sub RBtnJnsPO2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnJnsPO2.Click
        MTBoxNo.Focus()
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        ' Each click opens a new, non-modal edit window, so several can be open at once.
        Dim CDwEdPO As New FrmQEditPO
        CDwEdPO.Show()
    End Sub

End Class
