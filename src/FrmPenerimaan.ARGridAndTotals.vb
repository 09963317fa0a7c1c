' Handles the receipt lines grid: it keeps each line's cash and e-banking payment in step with its
' bill, and it keeps the header totals (cash, e-banking, total paid, total billed) in step with
' the grid. Deleting a saved line removes that line from `trdarfa` and rewrites the running header
' totals in `trharfa` inside one transaction. Cell edits and cell-button clicks set the line's
' flags, enable toolbar tool 1 and call `phitung1`, which caps the active line's payment and
' re-sums every row into the header editors. The key handler only moves the active cell and sends
' F2.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win

Partial Public Class FrmPenerimaan
    Inherits System.Windows.Forms.Form

    Private Sub GrdAR_BeforeRowsDeleted(sender As Object, e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GrdAR.BeforeRowsDeleted
        e.DisplayPromptMsg = False
        ' A zero `intDelete` or status "006" blocks every deletion before any question is asked.
        If intDelete = 0 Or OldStrdst = "006" Then
            e.Cancel = True
            Exit Sub
        End If
        Dim clspro As New ObteNiaTra
        Dim intedit As Integer
        ' Setting `BooPOSEdit` skips the closing block for one deletion only, because the Else
        ' branch resets it to False. When `intspecial` is 0 the Else branch still runs, so the
        ' flag is cleared even when the closing check is not consulted.
        If BooPOSEdit = False Or intspecial = 0 Then
            intedit = clspro.F_edit(DTPTgl.Value)
            If BooPOSEdit = False And intedit = 1 Then
                MessageBox.Show("Transaksi tanggal " & DTPTgl.Value & " telah di closing, tidak boleh edit lagi atau hubungin dep Finance")
                e.Cancel = True
                Exit Sub
            Else
                BooPOSEdit = False
            End If

        End If
        Dim dr As System.Windows.Forms.DialogResult
        ' The question names only the active row's first cell, even when several rows are selected
        ' for deletion.
        dr = MessageBox.Show("Hapus baris " & GrdAR.ActiveRow.Cells(0).Value & ", Lanjut ?", _
                                    "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If System.Windows.Forms.DialogResult.No = dr Then
            e.Cancel = True
            Exit Sub
        End If
        ' Cells(5) = 0 marks a line that is already saved. Only saved lines touch the database; a
        ' new line just leaves the grid. All saved lines go in one transaction, so an error leaves
        ' the database, the grid and the totals as they were.
        Dim decTunai As Decimal = CEdtTunai.Value
        ' These copies are written back on rollback, because the loop below lowers the header
        ' editors row by row as it goes.
        Dim decEBank As Decimal = CEdtEBanking.Value
        Dim decBayar As Decimal = CEdtBayar.Value
        Dim mycon As MySqlConnection = Nothing
        Dim trans As MySqlTransaction = Nothing
        For Each drow As Infragistics.Win.UltraWinGrid.UltraGridRow In e.Rows
        If drow.Cells(5).Value = 0 Then
            ' The period comes from the header date, so every saved row gets the same answer. Any
            ' value other than "O" stops the whole batch.
            Dim strprd As String = clspro.F_Period(DTPTgl.Value)
            If strprd <> "O" Then
                MessageBox.Show("Periode tgl " & DTPTgl.Value & _
                                      " telah di tutup atau belum tersedia,silahkan hub dep Finance atau IT")
                e.Cancel = True
                Exit For
            End If
            Dim intreks As Integer
            Dim NUm As Integer = Integer.Parse(TBoxNo.Text)
            intreks = drow.Cells(7).Value
            Try
                ' The connection opens at the first saved row. Deleting only new rows never
                ' connects, and the check after the loop relies on `mycon` staying Nothing in that
                ' case.
                If mycon Is Nothing Then
                    mycon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
                    mycon.Open()
                    trans = mycon.BeginTransaction()
                End If
                mySQL = "DELETE FROM trdarfa WHERE `branch`=@branch AND `trno`=@trno AND `line`=@line"

                myCommand = New MySqlCommand(mySQL, mycon, trans)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@trno", CStr(NUm))
                myCommand.Parameters.AddWithValue("@line", CStr(intreks))
                myCommand.ExecuteNonQuery()
                mySQL = ""

                ' Cells(4) is the line's cash payment and Cells(16) its e-banking payment. For
                ' example, with cash 500, e-banking 200 and paid 700, deleting a line with cash
                ' 100 gives cash 400 and paid 600, and the SET fragment gains only the cash
                ' column.
                If drow.Cells(4).Value > 0 Then
                    CEdtTunai.Value = CEdtTunai.Value - drow.Cells(4).Value
                    CEdtBayar.Value = CEdtBayar.Value - drow.Cells(4).Value
                    mySQL = ",`cash`=@cash"
                End If
                If drow.Cells(16).Value > 0 Then
                    CEdtEBanking.Value = CEdtEBanking.Value - drow.Cells(16).Value
                    CEdtBayar.Value = CEdtBayar.Value - drow.Cells(16).Value
                    mySQL = mySQL & ",`ebank`=@ebank"
                End If
                ' A line with no cash and no e-banking leaves the fragment empty, so the header
                ' row is not rewritten for it.
                If mySQL.Trim <> "" Then
                    mySQL = mySQL & ",`penerimaan`=@penerimaan"
                    mySQL = "UPDATE `trharfa` SET `user_update`=@user,`grpu`=@grp" & _
                                            mySQL & " WHERE `branch`=@branch AND `trno`=@trno"
                    myCommand = New MySqlCommand(mySQL, mycon, trans)
                    myCommand.Parameters.AddWithValue("@user", strusr)
                    myCommand.Parameters.AddWithValue("@grp", strgrp)
                    ' Both parameters are bound on every pass, but the statement only uses the
                    ' ones the fragment names. The values are running totals, so with two deleted
                    ' lines the second UPDATE carries the header after both subtractions.
                    myCommand.Parameters.AddWithValue("@cash", CEdtTunai.Value)
                    myCommand.Parameters.AddWithValue("@ebank", CEdtEBanking.Value)
                    myCommand.Parameters.AddWithValue("@penerimaan", CEdtBayar.Value)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@trno", CStr(NUm))
                    myCommand.ExecuteNonQuery()
                End If

            Catch ex As Exception
                MessageBox.Show("Error Code " & ex.Message)
                e.Cancel = True

            End Try
            ' The first failed row ends the loop. Rows deleted earlier in the same batch are
            ' undone by the rollback below.
            If e.Cancel Then Exit For
        End If
        Next
        If mycon IsNot Nothing Then
            ' A cancel restores the three header editors from the snapshot, so the grid, which
            ' keeps the rows, and the header match again.
            If e.Cancel Then
                PRollback(trans)
                CEdtTunai.Value = decTunai
                CEdtEBanking.Value = decEBank
                CEdtBayar.Value = decBayar
            Else
                trans.Commit()
            End If
            mycon.Close()
        End If


    End Sub

    Private Sub GrdAR_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdAR.CellChange
        ' DataChanged limits this to real edits. Cells(5)=1 marks a line not yet saved, and
        ' Cells(6)=1 marks a saved line that has been edited.
        If e.Cell.DataChanged Then
            If GrdAR.ActiveRow.Cells(5).Value = 1 Then
                If intCreate = 1 And OldStrdst <> "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    GrdAR.ActiveRow.Cells(6).Value = 1
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
            ' Only the payment columns trigger a recount; other edits only set the flags.
            Select Case e.Cell.Column.Key.ToLower
                Case "pembayaran", "pembayaran1"
                    phitung1()
            End Select

        End If
    End Sub

    Private Sub GrdAR_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdAR.ClickCellButton
        ' With an empty table there is no row to toggle.
        If DTAR.Rows.Count <= 0 Then Exit Sub
        If GrdAR.ActiveRow.Cells(5).Value = 1 Then
            If intCreate = 1 And OldStrdst <> "006" Then
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
        Else
            If intEdit = 1 And OldStrdst <> "006" Then
                GrdAR.ActiveRow.Cells(6).Value = 1
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If

        ' The button toggles full payment in the column chosen by Cells(19): "T" for cash in
        ' Cells(4), "E" for e-banking in Cells(16). On a new line with bill 300 and cash 0, one
        ' click gives cash 300; a second click finds 300 not below 300 and zeroes both payments.
        If GrdAR.ActiveRow.Cells(5).Value = 1 Then
            If GrdAR.ActiveRow.Cells(19).Text = "T" Then
                If GrdAR.ActiveRow.Cells(4).Value < GrdAR.ActiveRow.Cells(3).Value Then
                    GrdAR.ActiveRow.Cells(4).Value += GrdAR.ActiveRow.Cells(3).Value
                Else
                    GrdAR.ActiveRow.Cells(4).Value = 0
                    GrdAR.ActiveRow.Cells(16).Value = 0
                End If
            End If
            If GrdAR.ActiveRow.Cells(19).Text = "E" Then
                If GrdAR.ActiveRow.Cells(16).Value < GrdAR.ActiveRow.Cells(3).Value Then
                    GrdAR.ActiveRow.Cells(16).Value += GrdAR.ActiveRow.Cells(3).Value
                Else
                    GrdAR.ActiveRow.Cells(4).Value = 0
                    GrdAR.ActiveRow.Cells(16).Value = 0
                End If
            End If
            GrdAR.ActiveRow.Cells(18).Value = GrdAR.ActiveRow.Cells(4).Value + GrdAR.ActiveRow.Cells(16).Value
        Else
            ' A saved line changes only once it is marked edited, so without edit rights the click
            ' leaves its amounts alone and only the recount runs.
            If GrdAR.ActiveRow.Cells(6).Value = 1 Then
                If GrdAR.ActiveRow.Cells(19).Text = "T" Then
                    ' Here the limit adds the earlier cash in Cells(8) to the remaining bill in
                    ' Cells(3). With remaining 200, earlier cash 100 and cash 100, 100 < 300 gives
                    ' cash 300 and remaining 0.
                    If GrdAR.ActiveRow.Cells(4).Value < GrdAR.ActiveRow.Cells(3).Value + GrdAR.ActiveRow.Cells(8).Value Then
                        GrdAR.ActiveRow.Cells(4).Value += GrdAR.ActiveRow.Cells(3).Value
                        GrdAR.ActiveRow.Cells(3).Value = 0
                    Else
                        GrdAR.ActiveRow.Cells(3).Value += GrdAR.ActiveRow.Cells(8).Value
                        GrdAR.ActiveRow.Cells(4).Value = 0
                        GrdAR.ActiveRow.Cells(16).Value = 0
                    End If
                End If
                If GrdAR.ActiveRow.Cells(19).Text = "E" Then
                    ' This is the same rule as the cash branch, with earlier e-banking in
                    ' Cells(17) as the added amount.
                    If GrdAR.ActiveRow.Cells(16).Value < GrdAR.ActiveRow.Cells(3).Value + GrdAR.ActiveRow.Cells(17).Value Then
                        GrdAR.ActiveRow.Cells(16).Value += GrdAR.ActiveRow.Cells(3).Value
                        GrdAR.ActiveRow.Cells(3).Value = 0
                    Else
                        GrdAR.ActiveRow.Cells(4).Value = 0
                        GrdAR.ActiveRow.Cells(16).Value = 0
                        GrdAR.ActiveRow.Cells(3).Value += GrdAR.ActiveRow.Cells(17).Value
                    End If
                End If
                GrdAR.ActiveRow.Cells(18).Value = GrdAR.ActiveRow.Cells(4).Value + GrdAR.ActiveRow.Cells(16).Value
            End If
        End If

        ' The recount runs on every click, including when the row was left unchanged.
        phitung1()
    End Sub
    Private Sub GrdAR_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdAR.KeyUp
        ' Delete and Backspace are left to the grid's own editing, and the handler needs an active
        ' cell to know the column.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GrdAR.ActiveCell) Then Exit Sub
        Dim strHead As String

        Dim i0, i As Integer
        Select Case e.KeyCode
            Case Keys.Up
                ' Up and Down keep the column index and move to the neighbouring row. F2 puts the
                ' new cell straight into edit mode.
                i0 = GrdAR.ActiveCell.Column.Index
                If GrdAR.ActiveRow.Index > 0 Then
                    GrdAR.Rows(GrdAR.ActiveRow.Index - 1).Activate()
                    GrdAR.ActiveRow.Cells(i0).Activate()
                    SendKeys.Send("{F2}")
                End If

            Case Keys.Down
                i0 = GrdAR.ActiveCell.Column.Index
                If GrdAR.ActiveRow.Index < GrdAR.Rows.Count - 1 Then
                    GrdAR.Rows(GrdAR.ActiveRow.Index + 1).Activate()
                    GrdAR.ActiveRow.Cells(i0).Activate()
                    SendKeys.Send("{F2}")
                End If

            Case Keys.Return, Keys.Right
                ' The columns run no, lunas, nofak, tagihan, pembayaran as indexes 0 to 4. Forward
                ' movement from the first four always lands on pembayaran in Cells(4) of the same
                ' row.
                strHead = GrdAR.ActiveCell.Column.ToString.ToLower
                Select Case strHead
                    Case "no"
                        GrdAR.ActiveRow.Cells(4).Activate()
                        SendKeys.Send("{F2}")

                    Case "lunas"
                        GrdAR.ActiveRow.Cells(4).Activate()
                        SendKeys.Send("{F2}")
                    Case "nofak"
                        GrdAR.ActiveRow.Cells(4).Activate()
                        SendKeys.Send("{F2}")
                    Case "tagihan"
                        GrdAR.ActiveRow.Cells(4).Activate()
                        SendKeys.Send("{F2}")
                    Case "pembayaran"
                        i = GrdAR.ActiveCell.Column.Index
                        ' On the last row Enter or Right in pembayaran does nothing, so focus
                        ' stays put.
                        If GrdAR.ActiveRow.Index < GrdAR.Rows.Count - 1 Then
                            GrdAR.Rows(GrdAR.ActiveRow.Index + 1).Activate()
                            GrdAR.ActiveRow.Cells(4).Activate()
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")
                        End If
                End Select
            Case Keys.Left
                ' Left steps back one index, and from "no" it wraps to the payment cell of the row
                ' above.
                Select Case GrdAR.ActiveCell.Column.ToString.ToLower
                    Case "no"
                        If GrdAR.ActiveRow.Index > 0 Then
                            GrdAR.Rows(GrdAR.ActiveRow.Index - 1).Activate()
                            GrdAR.ActiveRow.Cells(4).Activate()
                            SendKeys.Send("{F2}")
                        End If
                    Case "lunas"
                        GrdAR.ActiveRow.Cells(0).Activate()
                        SendKeys.Send("{F2}")
                    Case "nofak"
                        GrdAR.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                    Case "tagihan"
                        GrdAR.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                    Case "pembayaran"
                        GrdAR.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")

                End Select
        End Select
    End Sub
    Public Sub phitung1()

        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim i1, i2, i3, i4 As Decimal
        ' UpdateData commits the cell being edited first, so the values read below include the
        ' keystroke that triggered the recount.
        GrdAR.UpdateData()
        ' A new line may not be paid beyond its bill in Cells(3). When it is, cash falls back to
        ' Cells(8), e-banking to 0, and the user is told the bill amount.
        If GrdAR.ActiveRow.Cells(5).Value = 1 Then
            If (GrdAR.ActiveRow.Cells(4).Value + GrdAR.ActiveRow.Cells(16).Value) > GrdAR.ActiveRow.Cells(3).Value Then
                GrdAR.ActiveRow.Cells(4).Value = GrdAR.ActiveRow.Cells(8).Value
                GrdAR.ActiveRow.Cells(16).Value = 0
                GrdAR.ActiveRow.Cells(18).Value = GrdAR.ActiveRow.Cells(4).Value
                MessageBox.Show("Jumlah tagihan faktur " & _
                                   GrdAR.ActiveRow.Cells(2).Value & _
                                    " hanya " & GrdAR.ActiveRow.Cells(3).Value)
            End If
        Else
            If GrdAR.ActiveRow.Cells(6).Value = 1 Then
                ' A saved, edited line may be paid up to the remaining bill plus its earlier cash
                ' and e-banking. For example, remaining 200, earlier cash 100 and earlier
                ' e-banking 0 give a limit of 300, so entering 350 is reset.
                If (GrdAR.ActiveRow.Cells(4).Value + GrdAR.ActiveRow.Cells(16).Value) > (GrdAR.ActiveRow.Cells(3).Value + GrdAR.ActiveRow.Cells(8).Value + GrdAR.ActiveRow.Cells(17).Value) Then
                    GrdAR.ActiveRow.Cells(4).Value = GrdAR.ActiveRow.Cells(8).Value
                    GrdAR.ActiveRow.Cells(16).Value = 0
                    GrdAR.ActiveRow.Cells(18).Value = GrdAR.ActiveRow.Cells(4).Value
                    MessageBox.Show("Jumlah tagihan faktur " & _
                                       GrdAR.ActiveRow.Cells(2).Value & _
                                        " hanya " & (GrdAR.ActiveRow.Cells(3).Value + GrdAR.ActiveRow.Cells(8).Value + GrdAR.ActiveRow.Cells(17).Value))
                End If
            End If
        End If

        GrdAR.ActiveRow.Cells(18).Value = GrdAR.ActiveRow.Cells(4).Value + GrdAR.ActiveRow.Cells(16).Value
        ' Every row is summed, not just the active one: bills into `i1`, line totals (Cells(18))
        ' into `i2`, cash into `i3` and e-banking into `i4`.
        For Each row In GrdAR.Rows
            i1 += row.Cells(3).Value
            i2 += row.Cells(18).Value
            i3 += row.Cells(4).Value
            i4 += row.Cells(16).Value
        Next
        CEdtBayar.Value = i2
        CEdtEBanking.Value = i4
        CEdtTunai.Value = i3
        ' The billed total is refreshed only when `boobaru` is False; otherwise CEdtTagih keeps
        ' its current value.
        If boobaru = False Then CEdtTagih.Value = i1
    End Sub

    Private Sub FrmPenerimaan_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' ChkGt runs once, after the form is first displayed.
        Call ChkGt()
    End Sub
End Class
