' Manages the line grid of an incoming-goods form. It deletes saved lines from the database, seeds
' the first row, switches the destination list, fills a row from a lookup, and checks entered
' quantities against reference and stock figures. Row flags drive most decisions. Cell 11 = 1
' marks a row added on the form: MouseClick sets it, and the delete handler only touches the
' database when it is 0. Cell 12 = 1 selects checks against cells 15 to 18, which the code
' restores as the row's previous product, colli, quantity and reference quantity. StrTipe and the
' RBtnJnsSrn1/RBtnJnsSrn2 buttons pick which lookup and which checks apply.
Imports MySql.Data.MySqlClient
Partial Public Class FrmMasuk
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs before the grid removes the selected rows. Any exit that sets e.Cancel leaves the rows
    ''' in the grid, so the grid and the database stay in step when a check or a delete fails.
    ''' </summary>
    Private Sub GridMasuk_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GridMasuk.BeforeRowsDeleted
        Dim Ntrans As ObteNiaTra
        Dim dialogres As DialogResult
        Dim dbscon As MySqlConnection
        ' The grid's own confirmation is turned off because the handler asks its own Yes/No
        ' question further down.
        e.DisplayPromptMsg = False
        ' Deleting is refused outright when intDelete is 0 or when OldStrdst is "006".
        If intDelete = 0 Or OldStrdst = "006" Then
            e.Cancel = True
            Exit Sub
        End If
        ' Shows FrmLoginE when BooPOSPass is set or intspecial is 0. The delete continues only if
        ' BooPOSEdit is True after the dialog closes. The flag is reset at once so the next delete
        ' asks again.
        If BooPOSPass Or intspecial = 0 Then
            Dim FPLog As New FrmLoginE
            FPLog.ShowDialog()
            If BooPOSEdit = False Then
                e.Cancel = True
                Exit Sub
            Else
                BooPOSEdit = False
            End If
        End If
        ' The prompt names the active row's first cell, even when several rows are selected.
        dialogres = MessageBox.Show("Hapus baris " & (GridMasuk.ActiveRow.Cells(0).Value) & ", Lanjut ?", "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        Ntrans = New ObteNiaTra
        If DialogResult.No = dialogres Then
            e.Cancel = True
            Exit Sub
        End If
        For Each dr As Infragistics.Win.UltraWinGrid.UltraGridRow In e.Rows
        ' Only rows with cell 11 = 0 have database records. Rows added on the form and never saved
        ' leave the grid without any SQL.
        If (dr.Cells(11).Value = 0) Then
            ' The period is checked against the form date DTPTgl, not a per-row date, and only "O"
            ' lets the delete go ahead.
            If Not Ntrans.F_Period(DTPTgl.Value) = "O" Then
                MessageBox.Show("Periode tgl " & DTPTgl.Value & " telah di tutup atau belum tersedia,silahkan hub dep Finance atau IT")
                e.Cancel = True
                Exit Sub
            End If
            Dim rw As Integer
            Dim ln, mTrNo As Integer
            dbscon = New MySqlConnection

            ' Integer.Parse throws on an empty or non-numeric TBoxNo. That happens outside the
            ' Try, so the exception is not turned into a cancel here.
            mTrNo = Integer.Parse(TBoxNo.Text)
            ln = dr.Cells(13).Value
            dbscon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Try
                dbscon.Open()
                ' Removes the detail line identified by branch, transaction number and the line
                ' number held in cell 13. A null strgbra is sent as an empty string.
                mySQL = "DELETE FROM trdsrnfa WHERE `branch`=@branch AND `trno`=@trno AND `line`=@line"
                myCommand = New MySqlCommand(mySQL, dbscon)
                myCommand.Parameters.AddWithValue("@branch", If(strgbra, ""))
                myCommand.Parameters.AddWithValue("@trno", CStr(mTrNo))
                myCommand.Parameters.AddWithValue("@line", CStr(ln))
                rw = myCommand.ExecuteNonQuery()
                ' When cell 9 is 1, the line also has rows in trdserfa. These are matched by form
                ' code, product (cell 15) and colli (cell 16) rather than by line number.
                If Val(dr.Cells(9).Text.Trim) = 1 Then
                    mySQL = "DELETE FROM `trdserfa` WHERE `branch`=@branch AND `form_code`=@formcode AND `trno`=@trno AND `product`=@product AND `colli`=@colli"
                    myCommand = New MySqlCommand(mySQL, dbscon)
                    myCommand.Parameters.AddWithValue("@branch", If(strgbra, ""))
                    myCommand.Parameters.AddWithValue("@formcode", If(strformcode, ""))
                    myCommand.Parameters.AddWithValue("@trno", CStr(mTrNo))
                    myCommand.Parameters.AddWithValue("@product", dr.Cells(15).Text.Trim)
                    myCommand.Parameters.AddWithValue("@colli", dr.Cells(16).Text.Trim)
                    rw = myCommand.ExecuteNonQuery()
                End If
            Catch ex As Exception
                MessageBox.Show("Error Code " & ex.Message)
                e.Cancel = True
            End Try
            dbscon.Close()
            If e.Cancel Then Exit For
        End If
        Next

    End Sub

    ''' <summary>
    ''' When a click lands on an empty grid, adds a starter row so the user can begin typing a
    ''' product at once.
    ''' </summary>
    Private Sub GridMasuk_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridMasuk.MouseClick
        Dim datrow As DataRow
        If GridMasuk.Rows.Count = 0 Then
            datrow = DTMasuk.NewRow
            ' Column 0 starts at 1, quantity (column 3) at 0 and column 5 at the current time.
            ' Column 11 = 1 flags the row as new, so deleting it later skips the database.
            datrow(0) = 1
            datrow(3) = 0
            datrow(5) = DateAndTime.Now
            datrow(11) = 1
            DTMasuk.Rows.Add(datrow)
            GridMasuk.Refresh()
            GridMasuk.Rows(0).Activate()
            GridMasuk.ActiveRow.Cells(1).Activate()
            ' With exactly one row the count is 1, which is odd, so this first row always gets the
            ' khaki gradient, and column 14 gets a Gainsboro second color.
            If GridMasuk.Rows.Count Mod 2 = 1 Then
                GridMasuk.ActiveRow.CellAppearance.BackColor = Color.Khaki
                GridMasuk.ActiveRow.CellAppearance.BackColor2 = Color.White
                GridMasuk.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                GridMasuk.ActiveRow.Cells(14).Appearance.BackColor2 = Color.Gainsboro
            End If
            ' F2 goes to whichever control has focus, which is the grid after the activations
            ' above.
            SendKeys.Send("{F2}")
        End If
    End Sub

    Private Sub GridMasuk_AfterCellActivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridMasuk.AfterCellActivate
        ' Column 1 is the product column, and the status bar tells the user how to open the
        ' product list there. The cast assumes the MDI parent is a FrmMain.
        If GridMasuk.ActiveCell.Column.Index = 1 Then
            Dim fmmain As FrmMain
            fmmain = Me.MdiParent
            fmmain.StBar.Panels(0).Text = "<RIGHTMOUSE> Or <F1> Daftar Produk"

        Else
            Dim fmmain As FrmMain
            fmmain = Me.MdiParent
            fmmain.StBar.Panels(0).Text = ""
        End If
    End Sub

    Private Sub RBtnKe1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnKe1.CheckedChanged
        If RBtnKe1.Checked = True Then
            ' Each destination option swaps CboKe's list (DtTLD, DtSde or DtRs) and clears its
            ' text so no value from the previous list stays selected.
            CboKe.DataSource = DtTLD
            CboKe.Text = ""
        End If
    End Sub

    Private Sub RBtnKe2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnKe2.CheckedChanged
        If RBtnKe2.Checked = True Then
            CboKe.DataSource = DtSde
            CboKe.Text = ""
        End If
    End Sub

    Private Sub RBtnKe3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnKe3.CheckedChanged
        If RBtnKe3.Checked = True Then
            CboKe.DataSource = DtRs
            CboKe.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Fills the active row from a lookup when the context menu opens on the product column. The
    ''' menu itself is never cancelled.
    ''' </summary>
    Private Sub CMnProduk_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CMnProduk.Opening
        If GridMasuk.Rows.Count > 0 Then
            Try
                If GridMasuk.ActiveCell.Column.Index = 1 Then
                    ' StrTipe picks the lookup source: "podetail" for "001"; "sindetail" for the
                    ' listed types when RBtnJnsSrn1 is checked; otherwise "produk".
                    Select Case StrTipe
                        Case "001"      'Pembelian Dari Suplier
                            GridMasuk.ActiveCell.Value = FBrw("podetail", GridMasuk.ActiveCell.Text)
                            ' mybrw3 and mybrw4 are read after the FBrw call and copied to the
                            ' reference quantity (cell 14) and cell 4 only when they are non-blank
                            ' and numeric.
                            If mybrw3.Trim <> "" And IsNumeric(mybrw3) Then
                                GridMasuk.ActiveRow.Cells(14).Value = CDec(mybrw3)
                            End If
                            If mybrw4.Trim <> "" And IsNumeric(mybrw4) Then
                                GridMasuk.ActiveRow.Cells(4).Value = CDec(mybrw4)
                            End If
                        Case "003", "005", "008", "009", "010", "011" ' Retur Penjualan Form 2b,iklan produksi Branch Consignment,Bonus Penjualan Branch Konsignment,Retur Produk Bonus Konsignment,Penjualan Produk Bonus Konsignment
                            If RBtnJnsSrn1.Checked Then
                                GridMasuk.ActiveCell.Value = FBrw("sindetail", GridMasuk.ActiveCell.Text)
                                If mybrw3.Trim <> "" And IsNumeric(mybrw3) Then
                                    GridMasuk.ActiveRow.Cells(14).Value = CDec(mybrw3)
                                End If
                                If mybrw4.Trim <> "" And IsNumeric(mybrw4) Then
                                    GridMasuk.ActiveRow.Cells(4).Value = CDec(mybrw4)
                                End If
                            End If
                            If StrTipe = "003" And RBtnJnsSrn2.Checked Then
                                GridMasuk.ActiveCell.Value = FBrw("produk", GridMasuk.ActiveCell.Text)
                            End If
                            ' Leaves without touching cell 8 when none of the lookups above ran,
                            ' for example a type "005" row with RBtnJnsSrn1 unchecked.
                            If Not RBtnJnsSrn1.Checked And Not (StrTipe = "003" And RBtnJnsSrn2.Checked) Then
                                Exit Sub
                            End If
                        Case Else
                            GridMasuk.ActiveCell.Value = FBrw("produk", GridMasuk.ActiveCell.Text)
                    End Select

                    ' Cell 8 holds the product key that PValStok compares across rows.
                    GridMasuk.ActiveRow.Cells(8).Value = mybrw2
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Checks and corrects the active row's quantity (cell 3), showing a message each time it
    ''' changes a value.
    ''' </summary>
    Sub PValStok()
        Dim StokColli As Decimal
        Dim ivx As Integer
        Dim TotalSahJual As Decimal
        Dim Ntrans As ObteNiaTra
        With GridMasuk
            ' UpdateData commits the edit in progress, so DTMasuk already holds the new quantity
            ' when rows are summed below.
            .UpdateData()
            Ntrans = New ObteNiaTra
            StokColli = 0
            If .ActiveRow.Cells(11).Value = 1 Then
                ' VB's And binds tighter than Or. The test is therefore true for the listed types
                ' (and "012" only with consignee "CAG") when RBtnJnsSrn1 is checked, or for "001"
                ' when RBtnJnsSrn2 is checked.
                If (StrTipe = "001" Or StrTipe = "003" Or StrTipe = "005" Or StrTipe = "008" Or StrTipe = "009" Or StrTipe = "010" Or StrTipe = "011" Or StrTipe = "012" And CboCons.Text.Trim = "CAG") And RBtnJnsSrn1.Checked Or StrTipe = "001" And RBtnJnsSrn2.Checked Then
                    If .ActiveRow.Cells(3).Value > .ActiveRow.Cells(14).Value Then
                        .ActiveRow.Cells(3).Value = .ActiveRow.Cells(14).Value
                        MessageBox.Show(GridMasuk.DisplayLayout.Bands(0).Columns(14).Header.Caption & " hanya " & (.ActiveRow.Cells(14).Text))
                    End If
                    'Validasi jika qty referensi telah di pakai lebih satu dng data masuk
                    TotalSahJual = .ActiveRow.Cells(14).Value
                    ' The active row is part of DTMasuk, so it is counted too. Example: reference
                    ' 10, another row of this product with 6, and this row 5 gives 10 - 11 = -1,
                    ' so this quantity becomes 0.
                    For ivx = 0 To DTMasuk.Rows.Count - 1
                        If DTMasuk.Rows(ivx)(8) = .ActiveRow.Cells(8).Value Then
                            TotalSahJual -= DTMasuk.Rows(ivx)(3)
                        End If
                    Next
                    If TotalSahJual < 0 Then
                        .ActiveRow.Cells(3).Value = 0
                        MessageBox.Show("Quantity referensi tidak mencukupi ")
                    End If
                End If
            ElseIf .ActiveRow.Cells(12).Value = 1 Then
                'update stok colli=stok colli - Jumlah lama + Jumlah Baru,Tampung Jumlah lama
                If .ActiveRow.Cells(8).Value <> .ActiveRow.Cells(15).Value Or (.ActiveRow.Cells(2).Value <> .ActiveRow.Cells(16).Value And RBtnJnsSrn1.Checked) Then
                    If RBtnJnsSrn1.Checked Then
                        StokColli = Ntrans.F_stok(Strlockd, .ActiveRow.Cells(15).Value, .ActiveRow.Cells(16).Value)
                    End If
                    If RBtnJnsSrn2.Checked Then
                        ' Under RBtnJnsSrn2, stock is asked for with the colli argument "*sev*"
                        ' instead of a specific colli.
                        StokColli = Ntrans.F_stok(Strlockd, .ActiveRow.Cells(15).Value, "*sev*")
                    End If
                    ' Example: previous quantity 8 and old stock 5 means 8 > 5, so product, colli,
                    ' quantity and reference quantity are all put back from cells 15 to 18.
                    If .ActiveRow.Cells(17).Value > StokColli Then
                        If .ActiveRow.Cells(8).Value <> .ActiveRow.Cells(15).Value Then
                            If RBtnJnsSrn1.Checked = True Then
                                .ActiveRow.Cells(2).Value = .ActiveRow.Cells(16).Value
                            End If
                            .ActiveRow.Cells(3).Value = .ActiveRow.Cells(17).Value
                            .ActiveRow.Cells(8).Value = .ActiveRow.Cells(15).Value
                            .ActiveRow.Cells(14).Value = .ActiveRow.Cells(18).Value
                            MessageBox.Show(" Produk tidak dapat diganti, Stok Produk lama hanya tinggal " & StokColli)
                        ElseIf .ActiveRow.Cells(2).Value <> .ActiveRow.Cells(16).Value And RBtnJnsSrn1.Checked Then
                            .ActiveRow.Cells(2).Value = .ActiveRow.Cells(16).Value
                            .ActiveRow.Cells(3).Value = .ActiveRow.Cells(17).Value
                            MessageBox.Show(" Colli tidak dapat diganti, Stok Colli lama hanya tinggal " & StokColli)
                        End If

                    End If
                End If
                If (StrTipe = "001" Or StrTipe = "003" Or StrTipe = "005" Or StrTipe = "008" Or StrTipe = "009" Or StrTipe = "010" Or StrTipe = "011" Or StrTipe = "012" And CboCons.Text.Trim = "CAG") And RBtnJnsSrn1.Checked Or StrTipe = "001" And RBtnJnsSrn2.Checked Then
                    ' An edited row may rise to its previous quantity plus the remaining
                    ' reference. Example: previous 4 and reference 6 caps it at 10.
                    If .ActiveRow.Cells(3).Value > .ActiveRow.Cells(17).Value + .ActiveRow.Cells(14).Value Then
                        .ActiveRow.Cells(3).Value = .ActiveRow.Cells(14).Value + .ActiveRow.Cells(17).Value
                        MessageBox.Show(GridMasuk.DisplayLayout.Bands(0).Columns(14).Header.Caption & " hanya " & (.ActiveRow.Cells(3).Value))
                    ElseIf .ActiveRow.Cells(3).Value < .ActiveRow.Cells(17).Value Then
                        If RBtnJnsSrn1.Checked Then
                            StokColli = Ntrans.F_stok(Strlockd, .ActiveRow.Cells(8).Value, .ActiveRow.Cells(2).Value)
                        End If
                        If RBtnJnsSrn2.Checked Then
                            StokColli = Ntrans.F_stok(Strlockd, .ActiveRow.Cells(8).Value, "*sev*")
                        End If
                        ' Lowering the quantity may remove at most the current stock. Example:
                        ' previous 10, new 3 and stock 5 means a drop of 7 > 5, so the quantity is
                        ' reset to 10 - 5 = 5.
                        If (.ActiveRow.Cells(17).Value - .ActiveRow.Cells(3).Value) > StokColli Then
                            .ActiveRow.Cells(3).Value = .ActiveRow.Cells(17).Value - StokColli
                            MessageBox.Show(" Stok hanya tinggal " & .ActiveRow.Cells(3).Value)
                        End If
                    End If
                    'Validasi jika qty referensi telah di pakai lebih satu dng data masuk
                    TotalSahJual = .ActiveRow.Cells(14).Value
                    For ivx = 0 To DTMasuk.Rows.Count - 1
                        If DTMasuk.Rows(ivx)(8) = .ActiveRow.Cells(8).Value Then
                            ' Each row counts only its net change from its previous quantity,
                            ' since the previous amounts were already taken from the reference.
                            TotalSahJual -= (DTMasuk.Rows(ivx)(3) - DTMasuk.Rows(ivx)(17))
                        End If
                    Next
                    If TotalSahJual < 0 Then
                        .ActiveRow.Cells(3).Value = 0
                        MessageBox.Show("Quantity referensi tidak mencukupi ")
                    End If
                Else
                    'kurangin stok di tempat produk lama 
                    ' jika Jumlah baru < jumlah lama
                    If .ActiveRow.Cells(3).Value < .ActiveRow.Cells(17).Value Then
                        If RBtnJnsSrn1.Checked Then
                            StokColli = Ntrans.F_stok(Strlockd, .ActiveRow.Cells(8).Value, .ActiveRow.Cells(2).Value)
                        End If
                        If RBtnJnsSrn2.Checked Then
                            StokColli = Ntrans.F_stok(Strlockd, .ActiveRow.Cells(8).Value, "*sev*")
                        End If

                        If ((.ActiveRow.Cells(17).Value - .ActiveRow.Cells(3).Value) > StokColli) Then
                            .ActiveRow.Cells(3).Value = .ActiveRow.Cells(17).Value - StokColli
                            MessageBox.Show(" Stok hanya tinggal " & .ActiveRow.Cells(3).Value)
                        End If
                    End If
                End If

            End If
        End With
    End Sub
End Class
