' Grid event handlers for the invoice form's line grid. Deleting rows passes permission, status,
' closing, period and pending-edit checks, removes stored lines from trdinvfb, and recalculates
' totals through phitung2. It then trims the payment fields down to the new grand total and writes
' only the changed header fields of trhinvfa, comparing each control against its Old* field. Cell
' edits lock columns on SUKSES or PENDING rows, flag the row and enable the save tool, clear
' dependent cells, and call P_msisdn, PValStok1 and phitung2. The form fields mySQL and myCommand
' are reused as scratch by these handlers.
Imports System.Data
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports MySql.Data.MySqlClient
Partial Public Class FrmInv
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every early exit sets e.Cancel, so the grid keeps the rows. Only a successful run lets the
    ''' grid remove them.
    ''' </summary>
    Private Sub GridInvs_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GridInvS.BeforeRowsDeleted
        Dim DR1, DR2, DR3 As DataRow
        ' Turns off the grid's own delete prompt, because this handler shows its own Yes/No
        ' question further down.
        e.DisplayPromptMsg = False
        ' Rows are silently blocked without delete permission, when the stored dst is "006", or
        ' when the status of a row in e.Rows is SUKSES.
        Dim delRow As UltraGridRow
        Dim BooSukses, BooPending, BooStored, BooDeleted As Boolean
        ' One pass over the selected rows sets the status flags. Any single SUKSES row blocks the
        ' whole delete, and any PENDING row brings up the SOP prompt.
        For Each delRow In e.Rows
            If delRow.Cells(22).Text.Trim = "SUKSES" Then BooSukses = True
            If delRow.Cells(22).Text.Trim = "PENDING" Then BooPending = True
            ' A row whose column 13 is 0 is one that must also be deleted from the database; rows
            ' with other values are only removed from the grid.
            If delRow.Cells(13).Value = 0 Then BooStored = True
        Next
        If intDelete = 0 Or OldStrdst = "006" _
        Or BooSukses Then
            e.Cancel = True : Exit Sub
        End If
        ' PENDING rows need the user to confirm the listed checks; answering No cancels the
        ' delete.
        If BooPending Then
            If MessageBox.Show("SOP berikut sudah dijalankan? (tolong ditanyakan,jika belum masuk baru boleh dihapus) : " + vbCrLf +
                               "1. Cek Saldo TLD/SD (berkurang atau tidak)" + vbCrLf +
                               "2. Cek ke 155 " + vbCrLf +
                               "3. Cek ke Outlet (jika belum masuk maka bikin perjanjian kalau masuk maka harus bayar)" + vbCrLf +
                               "Ingin melanjutkan Hapus ?", "SOP yang harus dijalankan", MessageBoxButtons.YesNo) = DialogResult.No Then
                e.Cancel = True : Exit Sub
            End If
        End If

        Dim Dtr As DialogResult
        Dim DcTrb As New ObteNiaTra
        Dim IntEmpty As Integer
        ' The closing check runs when BooPOSEdit is False or intspecial is 0, but it blocks only
        ' when BooPOSEdit is False and F_edit returns 1. Example: BooPOSEdit True and intspecial 0
        ' calls F_edit, ignores a result of 1, then clears BooPOSEdit at the reset below, so the
        ' next delete is blocked.
        If BooPOSEdit = False Or intspecial = 0 Then
            IntEmpty = DcTrb.F_edit(DTpTgl.Value)
            If BooPOSEdit = False And IntEmpty = 1 Then
                MessageBox.Show("Transaksi tanggal " + DTpTgl.Value + " telah di closing, tidak boleh edit lagi atau hubungin dep Finance")
                e.Cancel = True : Exit Sub
            End If
            BooPOSEdit = False

        End If
        ' A single confirmation covers every selected row, though the text names only the active
        ' row's column 0 value.
        Dtr = MessageBox.Show("Hapus baris " & GridInvS.ActiveRow.Cells(0).Value & ", Lanjut ?", "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If DialogResult.No = Dtr Then
            e.Cancel = True
        Else
            ' With no stored row selected, no database work happens and the grid simply drops the
            ' rows.
            If BooStored Then
                ' F_Period must return "O" for the document date, or stored lines cannot be
                ' deleted.
                If DcTrb.F_Period(DTpTgl.Value) <> "O" Then
                    MessageBox.Show("Periode tgl " + DTpTgl.Value + " telah di tutup atau belum tersedia,silahkan hub dep Finance atau IT")
                    e.Cancel = True : Exit Sub
                End If
                ' The delete is refused if any row is flagged "1" in column 14 of DTSEV or DTINV,
                ' or in column 15 of DTINV1. The user must reload the document first.
                Dim IsInsert1 As Boolean = False
                For Each DR1 In DTSEV.Rows
                    If DR1(14).ToString = "1" Then
                        IsInsert1 = True
                        Exit For
                    End If
                Next
                For Each DR2 In DTINV.Rows
                    If DR2(14).ToString = "1" Then
                        IsInsert1 = True
                        Exit For
                    End If
                Next

                For Each DR3 In DTINV1.Rows
                    If DR3(15).ToString = "1" Then
                        IsInsert1 = True
                        Exit For
                    End If
                Next
                If IsInsert1 = True Then
                    MessageBox.Show("Data tidak bisa dihapus jika sudah koreksi baris yang lain" + vbCrLf +
                                    "Panggil ulang data untuk menghapus")
                    e.Cancel = True : Exit Sub
                End If

                Dim IntTrno, IntLine As Integer
                Dim IntCust, IntSales, IntWil As Integer
                Dim DecVbayar As Decimal
                Dim StrCode, StrCdSales, StrCdWil, StrType, StrDate As String
                Dim PrmUpd As New List(Of MySqlParameter)
                Dim cnx As New MySqlConnection
                ' The transaction number in TBoxNo keys both the line deletes and the header
                ' update.
                IntTrno = Integer.Parse(TBoxNo.Text)
                ' The connection comes from F_con with the shared server credentials; it is opened
                ' inside the Try so that an open failure is reported by the Catch.
                cnx = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
                Try

                    cnx.Open()
                    For Each delRow In e.Rows
                        ' Each DELETE is keyed by branch, transaction number and the row's line
                        ' number from column 15. Rows with column 13 other than 0 are skipped.
                        If delRow.Cells(13).Value = 0 Then
                            IntLine = CInt(delRow.Cells(15).Value)
                            mySQL = "DELETE FROM trdinvfb WHERE `branch`=@branch AND `trno`=@trno AND `line`=@line"
                            myCommand = New MySqlCommand(mySQL, cnx)
                            myCommand.Parameters.AddWithValue("@branch", strgbra)
                            myCommand.Parameters.AddWithValue("@trno", IntTrno)
                            myCommand.Parameters.AddWithValue("@line", IntLine)
                            myCommand.ExecuteNonQuery()
                        End If
                    Next
                    ' Set only after every DELETE has succeeded; the Catch reads it to decide
                    ' whether the grid may still remove the rows.
                    BooDeleted = True
                    phitung2("")     'update nilai bayar cash,cek,ebank, update tdisc dulu hitung ulang 
                    ' phitung2 leaves only the active row's net out of the total; this puts it back
                    ' and leaves out the net of every row in e.Rows instead.
                    Dim DecDel As Decimal = -GridInvS.ActiveRow.Cells(10).Value
                    ' Rows with an empty column 1, 2 or 3 add nothing. Example: active row net 50,
                    ' selected complete rows with nets 50 and 30 give DecDel = -50 + 50 + 30 = 30,
                    ' so both totals drop by 30.
                    For Each delRow In e.Rows
                        If delRow.Cells(1).Value <> "" And delRow.Cells(2).Value <> "" And delRow.Cells(3).Value <> "" Then DecDel += delRow.Cells(10).Value
                    Next
                    If DecDel <> 0 Then OldDecGtotalSEV -= DecDel : CEdtTotal.Value -= DecDel

                    ' DecVbayar is the overpayment: the sum of cash, check, e-bank and credit
                    ' minus the new grand total. A zero or negative value leaves all payment
                    ' fields untouched.
                    DecVbayar = CEdtCash.Value + CEdtCek.Value + CEdtEBank.Value + CEdtCredit.Value - CEdtGTotal.Value
                    If DecVbayar > 0 Then
                        ' The overpayment is taken off cash first, then e-bank, then check, then
                        ' credit. Example: cash 100, e-bank 50, grand total 120 gives an excess of
                        ' 30, so cash becomes 70. An excess of 120 zeroes cash and leaves e-bank
                        ' at 30.
                        If CEdtCash.Value > 0 Then
                            If DecVbayar > CEdtCash.Value Then
                                DecVbayar = DecVbayar - CEdtCash.Value
                                CEdtCash.Value = 0
                            Else
                                CEdtCash.Value -= DecVbayar : DecVbayar = 0
                            End If
                        End If
                        If CEdtEBank.Value > 0 And DecVbayar > 0 Then
                            If DecVbayar > CEdtEBank.Value Then
                                DecVbayar = DecVbayar - CEdtEBank.Value
                                CEdtEBank.Value = 0
                            Else
                                CEdtEBank.Value -= DecVbayar : DecVbayar = 0
                            End If
                        End If
                        If CEdtCek.Value > 0 And DecVbayar > 0 Then
                            If DecVbayar > CEdtCek.Value Then
                                DecVbayar = DecVbayar - CEdtCek.Value
                                CEdtCek.Value = 0
                            Else
                                CEdtCek.Value -= DecVbayar : DecVbayar = 0
                            End If
                        End If
                        If CEdtCredit.Value > 0 And DecVbayar > 0 Then
                            If DecVbayar > CEdtCredit.Value Then
                                DecVbayar = DecVbayar - CEdtCredit.Value
                                CEdtCredit.Value = 0
                            Else
                                CEdtCredit.Value -= DecVbayar : DecVbayar = 0
                            End If
                        End If
                    End If
                    ' mySQL is reset here and becomes the SET list for the header update; PrmUpd
                    ' collects the matching parameters.
                    mySQL = "" : StrCode = "" : StrCdSales = "" : StrCdWil = "" : StrType = ""
                    ' The date is built as the year followed by a two-digit month and day; for
                    ' example, month 3 becomes "03" through Right("0" & "3", 2).
                    StrDate = DTpTgl.Value.Year & Strings.Right("0" & CStr(DTpTgl.Value.Month), 2) & Strings.Right("0" & CStr(DTpTgl.Value.Day), 2)
                    ' Each combo's code is found by matching the displayed text against column 0
                    ' and taking column 1. If no row matches, the code stays "" and is written as
                    ' empty when it differs from the old value.
                    For IntCust = 0 To CboPelanggan.Rows.Count - 1
                        If CboPelanggan.Text = CboPelanggan.Rows(IntCust).Cells(0).Value Then
                            StrCode = CboPelanggan.Rows(IntCust).Cells(1).Value : Exit For
                        End If
                    Next
                    For IntSales = 0 To CboSales.Rows.Count - 1
                        If CboSales.Text = CboSales.Rows(IntSales).Cells(0).Value Then
                            StrCdSales = CboSales.Rows(IntSales).Cells(1).Value : Exit For
                        End If
                    Next
                    For IntWil = 0 To CBoWilayah.Rows.Count - 1
                        If CBoWilayah.Text = CBoWilayah.Rows(IntWil).Cells(0).Value Then
                            StrCdWil = CBoWilayah.Rows(IntWil).Cells(1).Value : Exit For
                        End If
                    Next
                    ' Types 001 to 004 and 006 map the customer type to "3", type 005 maps it to
                    ' "1", and any other type keeps the loaded customer type.
                    Select Case StrTipe
                        Case "001", "002", "003", "004", "006" : StrType = "3"
                        Case "005" : StrType = "1"
                        Case Else : StrType = OldStrtypepelanggan
                    End Select
                    ' Each header field joins the SET list only when it differs from its Old*
                    ' snapshot. A comma is added only when something is already in the list, and
                    ' the parameter name must match its placeholder.
                    If DTpTgl.Value <> OldDTPTgl Then
                        If mySQL.Trim = "" Then
                            mySQL = "`trdate`=@trdate"
                        Else
                            mySQL = mySQL + ",`trdate`=@trdate"
                        End If
                        PrmUpd.Add(New MySqlParameter("@trdate", StrDate))
                    End If
                    If StrTipe <> OldStrTipe Then
                        If mySQL.Trim = "" Then
                            mySQL = "`type`=@type"
                        Else
                            mySQL = mySQL + ",`type`=@type"
                        End If
                        PrmUpd.Add(New MySqlParameter("@type", StrTipe))
                    End If
                    If CboCons.Text <> OldStrCons Then
                        If mySQL.Trim = "" Then
                            mySQL = "`ref_cons`=@ref_cons"
                        Else
                            mySQL = mySQL + ",`ref_cons`=@ref_cons"
                        End If
                        PrmUpd.Add(New MySqlParameter("@ref_cons", CboCons.Text))
                    End If
                    If TboxRef.Text <> OldStrRefno Then
                        If mySQL.Trim = "" Then
                            mySQL = "`ref_no`=@ref_no"
                        Else
                            mySQL = mySQL + ",`ref_no`=@ref_no"
                        End If
                        PrmUpd.Add(New MySqlParameter("@ref_no", TboxRef.Text))
                    End If
                    If TBoxKet.Text <> OldStrKet Then
                        If mySQL.Trim = "" Then
                            mySQL = "`remarks`=@remarks"
                        Else
                            mySQL = mySQL + ",`remarks`=@remarks"
                        End If
                        PrmUpd.Add(New MySqlParameter("@remarks", TBoxKet.Text))
                    End If
                    If TBoxKet1.Text <> OldStrKet1 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`remarks1`=@remarks1"
                        Else
                            mySQL = mySQL + ",`remarks1`=@remarks1"
                        End If
                        PrmUpd.Add(New MySqlParameter("@remarks1", TBoxKet1.Text))
                    End If
                    If TBoxKet2.Text <> OldStrKet2 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`remarks2`=@remarks2"
                        Else
                            mySQL = mySQL + ",`remarks2`=@remarks2"
                        End If
                        PrmUpd.Add(New MySqlParameter("@remarks2", TBoxKet2.Text))
                    End If
                    If StrType <> OldStrtypepelanggan Then
                        If mySQL.Trim = "" Then
                            mySQL = "`type_cust`=@type_cust"
                        Else
                            mySQL = mySQL + ",`type_cust`=@type_cust"
                        End If
                        PrmUpd.Add(New MySqlParameter("@type_cust", StrType))
                    End If
                    If StrCode <> OldStrpelanggan Then
                        If mySQL.Trim = "" Then
                            mySQL = "`cd_cust`=@cd_cust"
                        Else
                            mySQL = mySQL + ",`cd_cust`=@cd_cust"
                        End If
                        PrmUpd.Add(New MySqlParameter("@cd_cust", StrCode))
                    End If
                    If StrCdSales <> OldStrsales Then
                        If mySQL.Trim = "" Then
                            mySQL = "`cd_Sales`=@cd_sales"
                        Else
                            mySQL = mySQL + ",`cd_Sales`=@cd_sales"
                        End If
                        PrmUpd.Add(New MySqlParameter("@cd_sales", StrCdSales))
                    End If
                    If StrCdWil <> OldStrwil Then
                        If mySQL.Trim = "" Then
                            mySQL = "`cd_wil`=@cd_wil"
                        Else
                            mySQL = mySQL + ",`cd_wil`=@cd_wil"
                        End If
                        PrmUpd.Add(New MySqlParameter("@cd_wil", StrCdWil))
                    End If
                    If NUDLama.Value <> OldIntTop Then
                        If mySQL.Trim = "" Then
                            mySQL = "`top`=@top"
                        Else
                            mySQL = mySQL + ",`top`=@top"
                        End If
                        PrmUpd.Add(New MySqlParameter("@top", NUDLama.Value))
                    End If
                    If CEdtDisc.Value <> OldDecDis Then
                        If mySQL.Trim = "" Then
                            mySQL = "`disc`=@disc"
                        Else
                            mySQL = mySQL + ",`disc`=@disc"
                        End If
                        PrmUpd.Add(New MySqlParameter("@disc", CEdtDisc.Value))
                    End If
                    If CEdtDiscA.Value <> OldDecDisA Then
                        If mySQL.Trim = "" Then
                            mySQL = "`disca`=@disca"
                        Else
                            mySQL = mySQL + ",`disca`=@disca"
                        End If
                        PrmUpd.Add(New MySqlParameter("@disca", CEdtDiscA.Value))
                    End If
                    If CEdtCash.Value <> OldDecCash Then
                        If mySQL.Trim = "" Then
                            mySQL = "`pay_cash`=@pay_cash"
                        Else
                            mySQL = mySQL + ",`pay_cash`=@pay_cash"
                        End If
                        PrmUpd.Add(New MySqlParameter("@pay_cash", CEdtCash.Value))
                    End If
                    If CEdtEBank.Value <> OldDecEbank Then
                        If mySQL.Trim = "" Then
                            mySQL = "`pay_ebank`=@pay_ebank"
                        Else
                            mySQL = mySQL + ",`pay_ebank`=@pay_ebank"
                        End If
                        PrmUpd.Add(New MySqlParameter("@pay_ebank", CEdtEBank.Value))
                    End If

                    If CEdtCek.Value <> OldDecCek Then
                        If mySQL.Trim = "" Then
                            mySQL = "`pay_cek`=@pay_cek"
                        Else
                            mySQL = mySQL + ",`pay_cek`=@pay_cek"
                        End If
                        PrmUpd.Add(New MySqlParameter("@pay_cek", CEdtCek.Value))
                    End If


                    If CEdtCredit.Value <> OldDecCredit Then
                        If mySQL.Trim = "" Then
                            mySQL = "`pay_credit`=@pay_credit"
                        Else
                            mySQL = mySQL + ",`pay_credit`=@pay_credit"
                        End If
                        PrmUpd.Add(New MySqlParameter("@pay_credit", CEdtCredit.Value))
                    End If

                    If CEdtGTotal.Value <> OldDecGtotal Then
                        If mySQL.Trim = "" Then
                            mySQL = "`tagihan`=@tagihan"
                        Else
                            mySQL = mySQL + ",`tagihan`=@tagihan"
                        End If
                        PrmUpd.Add(New MySqlParameter("@tagihan", CEdtGTotal.Value))
                    End If

                    ' When no header field changed, no UPDATE runs at all, so user_update, grpu
                    ' and tagihan_sev are left as they were.
                    If mySQL.Trim <> "" Then
                        ' The user, group and tagihan_sev columns are put in front of the changed
                        ' fields, so every update writes them. tagihan_sev takes OldDecNtotalSEV.
                        mySQL = "`user_update`=@user_update,`grpu`=@grpu,`tagihan_sev`=@tagihan_sev," + mySQL
                        mySQL = "UPDATE `trhinvfa` SET " + mySQL + " WHERE `branch`=@branch AND `trno`=@trno"
                        myCommand = New MySqlCommand(mySQL, cnx)
                        myCommand.Parameters.AddWithValue("@user_update", strusr)
                        myCommand.Parameters.AddWithValue("@grpu", strgrp)
                        myCommand.Parameters.AddWithValue("@tagihan_sev", OldDecNtotalSEV)
                        myCommand.Parameters.AddWithValue("@branch", strgbra)
                        myCommand.Parameters.AddWithValue("@trno", IntTrno)
                        ' The collected parameters are added after the fixed ones; their order
                        ' does not matter because MySQL parameters bind by name.
                        myCommand.Parameters.AddRange(PrmUpd.ToArray())
                        myCommand.ExecuteNonQuery()
                    End If

                    MessageBox.Show(TboxCons.Text.Trim + "." & IntTrno & " telah disimpan ")
                    ' The save tool is disabled because the changes are now stored; CellChange
                    ' enables it again on the next edit.
                    TBarM.Tools(1).SharedProps.Enabled = False
                Catch er As Exception
                    ' The delete and the header update run as separate commands with no
                    ' transaction. A failed delete keeps the rows in the grid; an update error is
                    ' only shown, and the lines stay deleted.
                    MessageBox.Show("Error Code " & er.Message)
                    If Not BooDeleted Then e.Cancel = True
                End Try
                ' Close runs after both success and failure, since the Catch does not leave the
                ' method.
                cnx.Close()
            End If

        End If
    End Sub
    ''' <summary>
    ''' The cast of MdiParent to FrmMain requires the form to be hosted in that MDI parent; the
    ''' status bar text is cleared on every cell activation.
    ''' </summary>
    Private Sub GridInvs_AfterCellActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridInvS.AfterCellActivate
        Dim DTR As DataRow
        Dim frmi As FrmMain
        Dim strj As String
        Dim outjen As String = ""
        frmi = MdiParent
        frmi.StBar.Panels(0).Text = ""
        strj = GridInvS.ActiveRow.Cells(1).Text
        ' The row's column 1 text is looked up in column 0 of DtSJenis to get its kind from column
        ' 1. With no match, outjen stays "" and no redirect happens.
        For Each DTR In DtSJenis.Rows
            If DTR(0) = strj Then
                outjen = DTR(1) : Exit For
            End If
        Next
        ' For kind "5" rows, activating column 12 moves focus to column 5, and activating column 8
        ' or 9 moves it to column 7. F2 is sent so the moved-to cell enters edit mode.
        If outjen = "5" Then    'Voucher 
            Select Case GridInvS.ActiveCell.Column.Index
                Case 12
                    GridInvS.ActiveRow.Cells(5).Activate()
                    SendKeys.Send("{F2}")
                Case 8, 9
                    GridInvS.ActiveRow.Cells(7).Activate()
                    SendKeys.Send("{F2}")
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Runs only for real value changes; DataChanged is False when the cell content is unchanged.
    ''' </summary>
    Private Sub GridInvs_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridInvS.CellChange
        If e.Cell.DataChanged Then
            ' On SUKSES or PENDING rows, edits to columns 2, 3, 4, 7, 8 and 9 are reverted with
            ' CancelUpdate. The method then exits before any flag or recalculation.
            If GridInvS.ActiveRow.Cells(22).Text.Trim = "SUKSES" Or GridInvS.ActiveRow.Cells(22).Text = "PENDING" Then
                If e.Cell.Column.Index = 2 Or e.Cell.Column.Index = 3 Or e.Cell.Column.Index = 4 Or e.Cell.Column.Index = 7 Or e.Cell.Column.Index = 8 Or e.Cell.Column.Index = 9 Then
                    e.Cell.CancelUpdate() : Exit Sub
                End If
            End If
            ' Rows with column 13 = 1 only need create permission to enable saving. Other rows
            ' need edit permission and are also marked with column 14 = 1. Neither happens when
            ' the stored dst is "006".
            If GridInvS.ActiveRow.Cells(13).Value = 1 Then
                If intCreate = 1 And Not OldStrdst = "006" Then TBarM.Tools(1).SharedProps.Enabled = True
            Else
                If intEdit = 1 And Not OldStrdst = "006" Then
                    GridInvS.ActiveRow.Cells(14).Value = 1 : TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
            ' Changing column 1 clears columns 2 to 4 and zeroes 8 to 11, then calls
            ' P_msisdn("from"). Changing column 2 clears 3 and 4 and zeroes 8 to 11, then calls
            ' P_msisdn("to"). Stale values from the old choice do not survive.
            Select Case e.Cell.Column.Index
                Case 1
                    GridInvS.ActiveRow.Cells(2).Value = ""
                    GridInvS.ActiveRow.Cells(3).Value = ""
                    GridInvS.ActiveRow.Cells(4).Value = ""
                    GridInvS.ActiveRow.Cells(8).Value = 0
                    GridInvS.ActiveRow.Cells(9).Value = 0
                    GridInvS.ActiveRow.Cells(10).Value = 0
                    GridInvS.ActiveRow.Cells(11).Value = 0
                    P_msisdn("from")
                Case 2
                    GridInvS.ActiveRow.Cells(3).Value = ""
                    GridInvS.ActiveRow.Cells(4).Value = ""
                    GridInvS.ActiveRow.Cells(8).Value = 0
                    GridInvS.ActiveRow.Cells(9).Value = 0
                    GridInvS.ActiveRow.Cells(10).Value = 0
                    GridInvS.ActiveRow.Cells(11).Value = 0
                    P_msisdn("to")
            End Select
            ' PValStok1 runs on changes to columns 2, 7, 8 and 9, except when the type is "014".
            If Not StrTipe = "014" Then
                If e.Cell.Column.Index = 2 Or e.Cell.Column.Index = 7 Or e.Cell.Column.Index = 8 Or e.Cell.Column.Index = 9 Then
                    PValStok1()
                End If
            End If
            ' Column 8 edits recalculate with "discp" and column 9 edits with "disct"; the delete
            ' handler calls phitung2 with an empty argument.
            If e.Cell.Column.Index = 8 Then phitung2("discp")
            If e.Cell.Column.Index = 9 Then phitung2("disct")
        End If
    End Sub


End Class
