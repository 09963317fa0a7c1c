' Closes the period selected in CboPeriode for branch strgbra and purges documents that are
' settled as of that period's cutoff date. backup first marks the period 'C' and reopens the
' period that follows it, if there is one. It then carries stock and service balances forward and
' works through each document family: it copies candidate transaction numbers into in-memory
' DataTables, decides which documents are settled, and for those sets eop to 1 and deletes
' headers, lines and linked documents. Every statement shares one MySqlConnection, and any error
' reaching the outer Catch ends the run with a message.
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports System.Drawing.Printing
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors

Partial Public Class FrmClosing
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Preconditions: a period must be selected and its cell 5 must read "O" once trimmed.
    ''' Otherwise a tooltip names the failed check, focus returns to CboPeriode and the database is
    ''' not touched. After that the steps run in a fixed order, and later steps rely on earlier
    ''' ones; for example, the aging cleanup at the end depends on the zero-quantity stock rows
    ''' having been deleted first. After a successful run BtnOk stays disabled; only the error path
    ''' enables it again.
    ''' </summary>
    Sub backup()
        ' OrElse stops at the first test, so ActiveRow is read only when the combo shows some
        ' text. An empty selection reaches the first tooltip without touching the row.
        If CboPeriode.Text = "" OrElse (CboPeriode.ActiveRow.Cells(5).Text.Trim <> "O") Then
            If CboPeriode.Text = "" Then
                TTips.SetToolTip(CboPeriode, "Periode Closing belum dipilih")
            Else
                TTips.SetToolTip(CboPeriode, "Periode Harus dalam keaadaan Open")
            End If
            CboPeriode.Focus()
            Exit Sub
        End If
        ' The progress bar and wait cursor are set before any database work. Both are reset after
        ' the outer Try, on the success path and the error path alike.
        PgrBar.Visible = True
        Me.Cursor = Cursors.WaitCursor


        Dim closing_date As Date = CboPeriode.ActiveRow.Cells(3).Value

        ' Cell 4 of the selected period row is the cutoff: the document queries below take only
        ' rows whose trdate is on or before it. The year and month used for the status updates
        ' come from cells 1 and 2 of the same row.
        Dim DFrom As Date = CboPeriode.ActiveRow.Cells(4).Value

        ' The cutoff is passed as eight-digit year, month, day text rather than as a Date. Every
        ' `trdate`<=@date test therefore relies on MySQL converting that text when it compares it
        ' with the column.
        Dim sDate As String = DFrom.ToString("yyyyMMdd")
        ' temp2 and temp3 are one-column Int32 lists of transaction numbers for linked documents
        ' and receipts. Each list is filled from a reader that is closed before the matching
        ' UPDATE and DELETE statements run, because a MySqlConnection can have only one open data
        ' reader and every command here uses cn. temp2 is cleared and refilled for each settled
        ' source document and temp3 for each invoice, so neither carries rows from one document to
        ' the next.
        Dim temp2, temp3 As New DataTable
        Dim tempc As DataColumn
        Dim tempc2 As DataColumn

        tempc = New DataColumn
        tempc2 = New DataColumn

        tempc.DataType = System.Type.GetType("System.Int32")
        temp2.Columns.Add(tempc)

        tempc2.DataType = System.Type.GetType("System.Int32")
        temp3.Columns.Add(tempc2)

        Dim bMod As New NorneMex
        Dim brc As New ObteNiaTra
        Dim scmd As New MySqlCommand
        Dim scmd2 As New MySqlCommand
        Dim sdr As MySqlDataReader

        Dim cn As New MySqlConnection
        ' The connection returned by F_con, built from the server, user, password and StrdbMain
        ' values, replaces the empty one created above. All commands in the method run on it, and
        ' it is opened inside the outer Try so that a failed open also reaches the error message.
        cn = bMod.F_con(strsvr, strusr, strpass, StrdbMain)

        ' The outer Try receives errors rethrown by the inner Try blocks, failures of any query
        ' that sits outside a Try, and every failure in the PP, AR Asset and trhsbkfa loops, which
        ' have no Try of their own. Control then jumps to the Closing Gagal message and no later
        ' step runs. The method opens no transaction, so statements that already ran are not
        ' undone here.
        Try
            cn.Open()
            Dim StrSql As String
            ' BtnOk is turned off before the first write, and only the outer Catch enables it
            ' again, so after a successful closing it stays disabled.
            BtnOk.Enabled = False
            Try
                ' Sets the selected period (year in cell 1, month in cell 2) to 'C' and records
                ' the user and group. A failure here is passed on to the "Closing Gagal" message,
                ' so the reopen and carry-forward below do not run.
                StrSql = "UPDATE `master_periode` SET `user_update`=@usr,`grpu`=@grp,`status`='C' WHERE `branch`=@branch and `year`=@year and `month`=@month"
                scmd = New MySqlCommand(StrSql, cn)
                scmd.Parameters.AddWithValue("@usr", strusr)
                scmd.Parameters.AddWithValue("@grp", strgrp)
                scmd.Parameters.AddWithValue("@branch", strgbra)
                scmd.Parameters.AddWithValue("@year", CboPeriode.ActiveRow.Cells(1).Value)
                scmd.Parameters.AddWithValue("@month", CboPeriode.ActiveRow.Cells(2).Value)
                scmd.ExecuteNonQuery()
            Catch ex As Exception
                Throw
            End Try

            Dim ada As Boolean = False
            Dim Ns, Nb As Integer
            Dim statusp As String
            ' The bar starts at 5 once the period is closed. Seven later steps add 10 each, giving
            ' 15, 25, 35, 45, 55, 65 and 75, and the end of the run sets it to 100.
            PgrBar.Value = 5
            ' Every period of the branch is read in year, month order so that the row right after
            ' the closed period can be found. Rows of other branches play no part.
            StrSql = "select `year`,`month`,`date_from`,`date_to`,`status` from `master_periode` where `branch`=@branch order by `year`,`month`"

            scmd = New MySqlCommand(StrSql, cn)
            scmd.Parameters.AddWithValue("@branch", strgbra)
            sdr = scmd.ExecuteReader
            While sdr.Read
                ' Ns and Nb are loaded before the ada test, so on the pass after the match they
                ' hold the following period and the loop then stops. Example: with months 3, 4 and
                ' 5 of one year and month 4 being closed, the month-4 row sets ada and the month-5
                ' row loads Nb=5 and exits, leaving month 5 to be reopened. A null year or month
                ' is read as 0.
                Ns = IIf(IsDBNull(sdr("year")), 0, sdr("year"))
                Nb = IIf(IsDBNull(sdr("month")), 0, sdr("month"))
                statusp = IIf(IsDBNull(sdr("status")), "", sdr("status"))
                If ada Then
                    Exit While
                End If
                ' The comparison uses cells 1 and 2 of the selected row, the same year and month
                ' that the first UPDATE closed.
                If Ns = CboPeriode.ActiveRow.Cells(1).Value And Nb = CboPeriode.ActiveRow.Cells(2).Value Then
                    ada = True
                End If
            End While
            sdr.Close()
            ' From here on, ada is reused as the settled flag of the grouped document loops. In
            ' each group it is set before the inner loop, which clears it on any open line.
            If ada AndAlso Not (Ns = CboPeriode.ActiveRow.Cells(1).Value And Nb = CboPeriode.ActiveRow.Cells(2).Value) Then
                ' Reached only when a later period exists. If the closed period is the last row,
                ' the loop ends with Ns and Nb still equal to it and the test fails; if no row
                ' matched, ada is False. The reopened period is stamped with the current user and
                ' group, like the closing update.
                StrSql = "UPDATE `master_periode` SET `user_update`=@usr,`grpu`=@grp,`status`='O' WHERE branch=@branch and `year`=@year and `month`=@month"
                scmd = New MySqlCommand(StrSql, cn)
                scmd.Parameters.AddWithValue("@usr", strusr)
                scmd.Parameters.AddWithValue("@grp", strgrp)
                scmd.Parameters.AddWithValue("@branch", strgbra)
                scmd.Parameters.AddWithValue("@year", Ns)
                scmd.Parameters.AddWithValue("@month", Nb)
                scmd.ExecuteNonQuery()
            End If
            ' One Try covers all five stock statements. If one fails, its error is passed on to
            ' the "Closing Gagal" message and the closing stops.
            Try
                ' Stock rows whose four quantity columns are all zero are removed before the
                ' carry-forward. These stock statements keep to the branch being closed, so the
                ' rows of other branches are left as they are.
                StrSql = "DELETE FROM `master_stock_branch` WHERE `branch`=@branch AND `bbq`=0 AND `qty`=0 AND `qop`=0 AND `qfop`=0"
                scmd = New MySqlCommand(StrSql, cn)
                scmd.Parameters.AddWithValue("@branch", strgbra)
                scmd.ExecuteNonQuery()
                ' The same zero test on master_stock_detail. Removing these rows here matters for
                ' the aging cleanup at the end, which deletes aging rows whose product and colli
                ' no longer appear in this table.
                StrSql = "DELETE FROM `master_stock_detail` WHERE `branch`=@branch AND `bbq`=0 AND `qty`=0 AND `qop`=0 AND `qfop`=0"
                scmd = New MySqlCommand(StrSql, cn)
                scmd.Parameters.AddWithValue("@branch", strgbra)
                scmd.ExecuteNonQuery()
                ' Carry-forward: the closing qty becomes the opening bbq of the next period. A row
                ' is changed when bbq or qty is above zero; rows with both at zero or below are
                ' left alone. Example: bbq 4, qty 9 becomes bbq 9, while bbq 0, qty -2 is
                ' unchanged. Rows with all four quantities at zero were already removed above.
                StrSql = "UPDATE `master_stock_branch` SET `user_update`=@usr,`grpu`=@grp,`bbq`=`qty` WHERE `branch`=@branch AND (`bbq`>0 OR `qty`>0)"
                scmd = New MySqlCommand(StrSql, cn)
                scmd.Parameters.AddWithValue("@usr", strusr)
                scmd.Parameters.AddWithValue("@grp", strgrp)
                scmd.Parameters.AddWithValue("@branch", strgbra)
                scmd.ExecuteNonQuery()
                ' Detail rows get the same carry-forward and are marked eop=1 in the same
                ' statement. The statement that follows clears that mark again.
                StrSql = "UPDATE `master_stock_detail` SET `user_update`=@usr,`grpu`=@grp,`eop`=1,`bbq`=`qty` WHERE `branch`=@branch AND (`bbq`>0 OR `qty`>0)"
                scmd = New MySqlCommand(StrSql, cn)
                scmd.Parameters.AddWithValue("@usr", strusr)
                scmd.Parameters.AddWithValue("@grp", strgrp)
                scmd.Parameters.AddWithValue("@branch", strgbra)
                scmd.ExecuteNonQuery()
                ' This reset matches on eop=1 alone, with no branch or other condition, so it
                ' clears the mark on every row of master_stock_detail that carries it. It follows
                ' the carry-forward above, which is where this method sets the mark.
                StrSql = "UPDATE `master_stock_detail` SET `user_update`=@usr,`grpu`=@grp,`eop`=0 WHERE `eop`=1 "
                scmd = New MySqlCommand(StrSql, cn)
                scmd.Parameters.AddWithValue("@usr", strusr)
                scmd.Parameters.AddWithValue("@grp", strgrp)
                scmd.ExecuteNonQuery()
            Catch ex As Exception
                Throw
            End Try
            ' Service balances carry forward the same way: saldo becomes the opening bbq. As in
            ' the stock block, one Try covers all three tables, and each statement keeps to the
            ' branch being closed.
            Try
                ' Rows where neither bbq nor saldo is above zero are skipped, as in the stock
                ' carry-forward. For example, bbq 3, saldo 0 becomes bbq 0, while bbq 0, saldo 0
                ' is left as it is.
                StrSql = "UPDATE `master_sev_tld` SET `user_update`=@usr,`grpu`=@grp,`bbq`=`saldo` WHERE `branch`=@branch AND (`bbq`>0 OR `saldo`>0)"
                scmd = New MySqlCommand(StrSql, cn)
                scmd.Parameters.AddWithValue("@usr", strusr)
                scmd.Parameters.AddWithValue("@grp", strgrp)
                scmd.Parameters.AddWithValue("@branch", strgbra)
                scmd.ExecuteNonQuery()
                StrSql = "UPDATE `master_sev_sd` SET `user_update`=@usr,`grpu`=@grp,`bbq`=`saldo` WHERE `branch`=@branch AND (`bbq`>0 OR `saldo`>0)"
                scmd = New MySqlCommand(StrSql, cn)
                scmd.Parameters.AddWithValue("@usr", strusr)
                scmd.Parameters.AddWithValue("@grp", strgrp)
                scmd.Parameters.AddWithValue("@branch", strgbra)
                scmd.ExecuteNonQuery()
                StrSql = "UPDATE `master_sev_rs` SET `user_update`=@usr,`grpu`=@grp,`bbq`=`saldo` WHERE `branch`=@branch AND (`bbq`>0 OR `saldo`>0)"
                scmd = New MySqlCommand(StrSql, cn)
                scmd.Parameters.AddWithValue("@usr", strusr)
                scmd.Parameters.AddWithValue("@grp", strgrp)
                scmd.Parameters.AddWithValue("@branch", strgbra)
                scmd.ExecuteNonQuery()
            Catch ex As Exception
                Throw
            End Try

            PgrBar.Value += 10

            Dim temp As New DataTable
            Dim tc1, tc2, tc3 As New DataColumn
            Dim nfa, ninv, npofa, nsrn, ninvp, nwko, napa As String
            ' The form codes are fetched once from brc and reused as the @code value that ties
            ' documents together. ref_cons, po_cons and inv_cons hold a source document's code,
            ' and ref_no, po_no and inv_no hold its trno; trdserfa rows are keyed by form_code
            ' plus trno. Which variable a block passes decides which linked rows it reaches, so
            ' swapping two of them would delete a different set of documents.
            nwko = brc.F_formcode("WPB")
            nfa = brc.F_formcode("WKB")
            npofa = brc.F_formcode("POF")
            ninv = brc.F_formcode("INV")
            ninvp = brc.F_formcode("INP")
            nsrn = brc.F_formcode("WSO")
            napa = brc.F_formcode("APA")

            ' temp stores one row per candidate line: column 0 is the trno, column 1 a money
            ' difference and column 2 a quantity difference. Blocks that test one difference leave
            ' column 2 empty, and blocks that only list trnos fill column 0 alone. temp is cleared
            ' before each block, so rows from one document family do not reach the next.
            tc1.DataType = System.Type.GetType("System.Int32")
            tc2.DataType = System.Type.GetType("System.Decimal")
            tc3.DataType = System.Type.GetType("System.Decimal")
            temp.Columns.Add(tc1)
            temp.Columns.Add(tc2)
            temp.Columns.Add(tc3)

            ' nn walks temp. mm is a scratch index reused for group scans, child trnos and inner
            ' loops. nar and kar serve the receipt lists in temp3.
            Dim nn, mm As Integer
            Dim nar, kar As Integer
            Dim ntrno As Integer
            Dim tagihanx, bayarx As Decimal
            Dim qtyx, deltx, invoicex, nerimax As Decimal

            temp.Rows.Clear()

            Dim r, rb As DataRow
            'PO Asset
            StrSql = "select a.`trno`,a.`tagihan`,a.`pembayaran`,b.`product`,b.`qty`,b.`qty_del`,b.`qty_issue`,b.`qty_receive` from `trhpofa` a,`trdpofa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch and a.`trdate`<=@date order by a.`trno`"
            ' The join gives one row per trdpofa line for each trhpofa header of the branch dated
            ' by the cutoff. Sorting by trno keeps the lines of a document next to each other,
            ' which the grouping loop below requires: lines of one trno split by another trno
            ' would be judged as separate groups.
            scmd = New MySqlCommand(StrSql, cn)
            scmd.Parameters.AddWithValue("@branch", strgbra)
            scmd.Parameters.AddWithValue("@date", sDate)
            sdr = scmd.ExecuteReader
            While sdr.Read

                ntrno = IIf(IsDBNull(sdr("trno")), 0, sdr("trno"))
                ' bayarx is read from tagihan and tagihanx from pembayaran, so column 1 below
                ' works out as tagihan minus pembayaran. Null amounts and quantities are read as
                ' 0, so a line with no figures at all counts as settled.
                bayarx = If(IsDBNull(sdr("tagihan")), 0D, sdr.GetDecimal("tagihan"))
                tagihanx = If(IsDBNull(sdr("pembayaran")), 0D, sdr.GetDecimal("pembayaran"))
                qtyx = If(IsDBNull(sdr("qty")), 0D, sdr.GetDecimal("qty"))
                deltx = If(IsDBNull(sdr("qty_del")), 0D, sdr.GetDecimal("qty_del"))
                invoicex = If(IsDBNull(sdr("qty_issue")), 0D, sdr.GetDecimal("qty_issue"))
                nerimax = If(IsDBNull(sdr("qty_receive")), 0D, sdr.GetDecimal("qty_receive"))

                r = temp.NewRow
                r(0) = ntrno
                ' The header amounts repeat on each line of a document, so column 1 is the same on
                ' every row of a group. Column 2 is the line's qty less qty_del and qty_issue: qty
                ' 10, qty_del 6, qty_issue 4 gives 0 and counts as done, while qty_del 5 gives 1
                ' and keeps the whole document.
                r(1) = bayarx - tagihanx
                r(2) = qtyx - deltx - invoicex
                temp.Rows.Add(r)
            End While
            sdr.Close()
            If temp.Rows.Count > 0 Then
                ' Groups consecutive rows with the same trno. ada starts True for each group and
                ' stays True only while every line has both differences at zero or below. Once one
                ' line fails, AndAlso keeps ada False for the rest of the group. Negative
                ' differences therefore count as settled.
                For nn = 0 To temp.Rows.Count - 1
                    ntrno = temp.Rows(nn).Item(0)
                    ada = True
                    For mm = nn To temp.Rows.Count - 1
                        If ntrno = temp.Rows(mm).Item(0) Then
                            If ada AndAlso temp.Rows(mm).Item(1) <= 0 And temp.Rows(mm).Item(2) <= 0 Then
                                ada = True
                            Else
                                ada = False
                            End If
                        Else
                            ' The next document's first row was reached, so mm steps back to the
                            ' last row of this group, and nn = mm then lets Next land on that next
                            ' row. Example: with trnos 7, 7, 9, group 7 ends with mm=1, nn becomes
                            ' 1, and Next moves to row 2 for trno 9. If the scan runs off the end,
                            ' mm equals Rows.Count and Next takes nn past the last row, ending the
                            ' outer loop.
                            mm -= 1
                            Exit For
                        End If
                    Next
                    ' From here mm is free. The settled branch overwrites it with linked trnos and
                    ' inner loop indexes, which does no harm because nn already marks where the
                    ' group ended.
                    nn = mm
                    If ada = True Then
                        ' Each Try below has an empty Catch: a failing statement skips the rest of
                        ' that Try, and the run moves on without any message. Here the header is
                        ' deleted first, then the trdpofa lines are marked and deleted.
                        Try
                            StrSql = "DELETE FROM `trhpofa` WHERE `branch`=@branch and trno=@trno"
                            scmd = New MySqlCommand(StrSql, cn)
                            scmd.Parameters.AddWithValue("@branch", strgbra)
                            scmd.Parameters.AddWithValue("@trno", ntrno)
                            scmd.ExecuteNonQuery()
                            ' Lines are marked eop=1 just before they are deleted. This method
                            ' sets eop on rows it then removes but never reads the value back
                            ' itself.
                            StrSql = "UPDATE `trdpofa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                            scmd = New MySqlCommand(StrSql, cn)
                            scmd.Parameters.AddWithValue("@branch", strgbra)
                            scmd.Parameters.AddWithValue("@trno", ntrno)
                            scmd.ExecuteNonQuery()
                            StrSql = "DELETE FROM `trdpofa` WHERE `branch`=@branch and trno=@trno"
                            scmd = New MySqlCommand(StrSql, cn)
                            scmd.Parameters.AddWithValue("@branch", strgbra)
                            scmd.Parameters.AddWithValue("@trno", ntrno)
                            scmd.ExecuteNonQuery()
                        Catch ex As Exception

                        End Try
                        Try
                            ' trhapfa rows that point to this document through po_cons = npofa and
                            ' po_no = its trno are marked and removed. They sit in their own Try,
                            ' so they are attempted even if the PO delete failed.
                            StrSql = "UPDATE `trhapfa` SET `eop`=1 WHERE `branch`=@branch and `po_cons`=@code and `po_no`=@ref"
                            scmd = New MySqlCommand(StrSql, cn)
                            scmd.Parameters.AddWithValue("@branch", strgbra)
                            scmd.Parameters.AddWithValue("@code", npofa)
                            scmd.Parameters.AddWithValue("@ref", ntrno)
                            scmd.ExecuteNonQuery()
                            StrSql = "DELETE FROM `trhapfa` WHERE `branch`=@branch and `po_cons`=@code and `po_no`=@ref"
                            scmd = New MySqlCommand(StrSql, cn)
                            scmd.Parameters.AddWithValue("@branch", strgbra)
                            scmd.Parameters.AddWithValue("@code", npofa)
                            scmd.Parameters.AddWithValue("@ref", ntrno)
                            scmd.ExecuteNonQuery()
                        Catch ex As Exception

                        End Try

                        ' trhsrnfa documents that reference this PO (ref_cons = npofa, ref_no =
                        ' its trno) are listed into temp2 and the reader is closed. Each one is
                        ' then removed with its lines and with the trdserfa rows whose form_code
                        ' is nwko.
                        temp2.Rows.Clear()
                        StrSql = "select `trno` from `trhsrnfa` where `branch`=@branch and ref_cons=@code and `ref_no`=@ref"
                        scmd = New MySqlCommand(StrSql, cn)
                        scmd.Parameters.AddWithValue("@branch", strgbra)
                        scmd.Parameters.AddWithValue("@code", npofa)
                        scmd.Parameters.AddWithValue("@ref", ntrno)
                        sdr = scmd.ExecuteReader
                        While sdr.Read
                            mm = IIf(IsDBNull(sdr("trno")), 0, sdr("trno"))
                            r = temp2.NewRow
                            r(0) = mm
                            temp2.Rows.Add(r)
                        End While
                        sdr.Close()
                        If temp2.Rows.Count > 0 Then
                            For mm = 0 To temp2.Rows.Count - 1
                                Try


                                    ' There is one Try per linked document: a failure skips the
                                    ' rest of that document, including its trdserfa rows, and the
                                    ' loop continues with the next trno.
                                    StrSql = "UPDATE `trhsrnfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                                    scmd2 = New MySqlCommand(StrSql, cn)
                                    scmd2.Parameters.AddWithValue("@branch", strgbra)
                                    scmd2.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd2.ExecuteNonQuery()
                                    StrSql = "DELETE FROM `trhsrnfa` WHERE `branch`=@branch and trno=@trno"
                                    scmd2 = New MySqlCommand(StrSql, cn)
                                    scmd2.Parameters.AddWithValue("@branch", strgbra)
                                    scmd2.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd2.ExecuteNonQuery()

                                    StrSql = "UPDATE `trdsrnfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                                    scmd2 = New MySqlCommand(StrSql, cn)
                                    scmd2.Parameters.AddWithValue("@branch", strgbra)
                                    scmd2.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd2.ExecuteNonQuery()
                                    StrSql = "DELETE FROM `trdsrnfa` WHERE `branch`=@branch and trno=@trno"
                                    scmd2 = New MySqlCommand(StrSql, cn)
                                    scmd2.Parameters.AddWithValue("@branch", strgbra)
                                    scmd2.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd2.ExecuteNonQuery()

                                    StrSql = "UPDATE `trdserfa` SET `eop`=1 WHERE `form_code`=@code and `branch`=@branch and trno=@trno"
                                    scmd2 = New MySqlCommand(StrSql, cn)
                                    scmd2.Parameters.AddWithValue("@code", nwko)
                                    scmd2.Parameters.AddWithValue("@branch", strgbra)
                                    scmd2.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd2.ExecuteNonQuery()
                                    StrSql = "DELETE FROM `trdserfa` WHERE `form_code`=@code and  `branch`=@branch and trno=@trno"
                                    scmd2 = New MySqlCommand(StrSql, cn)
                                    scmd2.Parameters.AddWithValue("@code", nwko)
                                    scmd2.Parameters.AddWithValue("@branch", strgbra)
                                    scmd2.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd2.ExecuteNonQuery()

                                Catch ex As Exception

                                End Try
                            Next
                        End If
                        ' The same cascade runs for trhsinfa documents that reference this PO;
                        ' their trdserfa rows are keyed by nfa instead of nwko.
                        temp2.Clear()
                        StrSql = "select `trno` from `trhsinfa` where `branch`=@branch and ref_cons=@code and `ref_no`=@ref"
                        scmd = New MySqlCommand(StrSql, cn)
                        scmd.Parameters.AddWithValue("@branch", strgbra)
                        scmd.Parameters.AddWithValue("@code", npofa)
                        scmd.Parameters.AddWithValue("@ref", ntrno)
                        sdr = scmd.ExecuteReader
                        While sdr.Read
                            mm = IIf(IsDBNull(sdr("trno")), 0, sdr("trno"))
                            r = temp2.NewRow
                            r(0) = mm
                            temp2.Rows.Add(r)
                        End While
                        sdr.Close()
                        If temp2.Rows.Count > 0 Then
                            For mm = 0 To temp2.Rows.Count - 1
                                Try


                                    StrSql = "UPDATE `trhsinfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                                    scmd2 = New MySqlCommand(StrSql, cn)
                                    scmd2.Parameters.AddWithValue("@branch", strgbra)
                                    scmd2.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd2.ExecuteNonQuery()
                                    StrSql = "DELETE FROM `trhsinfa` WHERE `branch`=@branch and trno=@trno"
                                    scmd2 = New MySqlCommand(StrSql, cn)
                                    scmd2.Parameters.AddWithValue("@branch", strgbra)
                                    scmd2.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd2.ExecuteNonQuery()

                                    StrSql = "UPDATE `trdsinfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                                    scmd2 = New MySqlCommand(StrSql, cn)
                                    scmd2.Parameters.AddWithValue("@branch", strgbra)
                                    scmd2.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd2.ExecuteNonQuery()
                                    StrSql = "DELETE FROM `trdsinfa` WHERE `branch`=@branch and trno=@trno"
                                    scmd2 = New MySqlCommand(StrSql, cn)
                                    scmd2.Parameters.AddWithValue("@branch", strgbra)
                                    scmd2.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd2.ExecuteNonQuery()

                                    StrSql = "UPDATE `trdserfa` SET `eop`=1 WHERE `form_code`=@code and `branch`=@branch and trno=@trno"
                                    scmd2 = New MySqlCommand(StrSql, cn)
                                    scmd2.Parameters.AddWithValue("@code", nfa)
                                    scmd2.Parameters.AddWithValue("@branch", strgbra)
                                    scmd2.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd2.ExecuteNonQuery()
                                    StrSql = "DELETE FROM `trdserfa` WHERE `form_code`=@code and `branch`=@branch and trno=@trno"
                                    scmd2 = New MySqlCommand(StrSql, cn)
                                    scmd2.Parameters.AddWithValue("@code", nfa)
                                    scmd2.Parameters.AddWithValue("@branch", strgbra)
                                    scmd2.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd2.ExecuteNonQuery()
                                Catch ex As Exception

                                End Try
                            Next
                        End If

                    End If
                Next
            End If
            temp.Rows.Clear()
            PgrBar.Value += 10

            temp.Rows.Clear()
            'PO SM almost like PO Asset
            Dim npos As String
            ' The trhposfa block reads headers only, with no line join and no grouping, and links
            ' its documents through the npos code.
            npos = brc.F_formcode("POS")

            StrSql = "select `trno`,`tagihan`,`pembayaran`,`qty`,`qty_del` from `trhposfa` where `branch`=@branch and `trdate`<=@date order by `trno`"
            scmd = New MySqlCommand(StrSql, cn)
            scmd.Parameters.AddWithValue("@branch", strgbra)
            scmd.Parameters.AddWithValue("@date", sDate)
            sdr = scmd.ExecuteReader
            While sdr.Read
                ntrno = IIf(IsDBNull(sdr("trno")), 0, sdr("trno"))
                bayarx = If(IsDBNull(sdr("tagihan")), 0D, sdr.GetDecimal("tagihan"))
                tagihanx = If(IsDBNull(sdr("pembayaran")), 0D, sdr.GetDecimal("pembayaran"))
                qtyx = If(IsDBNull(sdr("qty")), 0D, sdr.GetDecimal("qty"))
                deltx = If(IsDBNull(sdr("qty_del")), 0D, sdr.GetDecimal("qty_del"))
                ' The test is equality, not at-or-below: a header goes only when tagihan equals
                ' pembayaran and qty equals qty_del, so a document where pembayaran exceeds
                ' tagihan or qty_del exceeds qty is kept. Example: tagihan 500, pembayaran 500,
                ' qty 3, qty_del 3 is removed, while qty_del 4 keeps it. Only column 0 of temp is
                ' filled here.
                If bayarx - tagihanx = 0 And qtyx - deltx = 0 Then
                    rb = temp.NewRow
                    rb(0) = ntrno
                    temp.Rows.Add(rb)
                End If
            End While
            sdr.Close()

            If temp.Rows.Count > 0 Then
                For mm = 0 To temp.Rows.Count - 1
                    ntrno = temp.Rows(mm).Item(0)
                    ' One Try covers the whole document: first the trhposfa header, then trhsrnefa
                    ' rows with Ref_Cons = npos and refno = trno, then trhapfa rows with po_cons =
                    ' npos. A failure skips whatever is left for that trno only.
                    Try
                        StrSql = "UPDATE `trhposfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                        scmd2 = New MySqlCommand(StrSql, cn)
                        scmd2.Parameters.AddWithValue("@branch", strgbra)
                        scmd2.Parameters.AddWithValue("@trno", ntrno)
                        scmd2.ExecuteNonQuery()
                        StrSql = "DELETE FROM `trhposfa` WHERE `branch`=@branch and trno=@trno"
                        scmd2 = New MySqlCommand(StrSql, cn)
                        scmd2.Parameters.AddWithValue("@branch", strgbra)
                        scmd2.Parameters.AddWithValue("@trno", ntrno)
                        scmd2.ExecuteNonQuery()

                        StrSql = "UPDATE `trhsrnefa` SET `eop`=1 WHERE `branch`=@branch and `Ref_Cons`=@code and refno=@ref"
                        scmd2 = New MySqlCommand(StrSql, cn)
                        scmd2.Parameters.AddWithValue("@branch", strgbra)
                        scmd2.Parameters.AddWithValue("@code", npos)
                        scmd2.Parameters.AddWithValue("@ref", ntrno)
                        scmd2.ExecuteNonQuery()
                        StrSql = "DELETE FROM `trhsrnefa` WHERE `branch`=@branch and `Ref_Cons`=@code and refno=@ref"
                        scmd2 = New MySqlCommand(StrSql, cn)
                        scmd2.Parameters.AddWithValue("@branch", strgbra)
                        scmd2.Parameters.AddWithValue("@code", npos)
                        scmd2.Parameters.AddWithValue("@ref", ntrno)
                        scmd2.ExecuteNonQuery()

                        StrSql = "UPDATE `trhapfa` SET `eop`=1 WHERE `branch`=@branch and `po_cons`=@code and `po_no`=@ref"
                        scmd2 = New MySqlCommand(StrSql, cn)
                        scmd2.Parameters.AddWithValue("@branch", strgbra)
                        scmd2.Parameters.AddWithValue("@code", npos)
                        scmd2.Parameters.AddWithValue("@ref", ntrno)
                        scmd2.ExecuteNonQuery()
                        StrSql = "DELETE FROM `trhapfa` WHERE `branch`=@branch and `po_cons`=@code and `po_no`=@ref"
                        scmd2 = New MySqlCommand(StrSql, cn)
                        scmd2.Parameters.AddWithValue("@branch", strgbra)
                        scmd2.Parameters.AddWithValue("@code", npos)
                        scmd2.Parameters.AddWithValue("@ref", ntrno)
                        scmd2.ExecuteNonQuery()
                    Catch ex As Exception

                    End Try
                Next
            End If


            ' trhsrnefa documents of type '002' dated by the cutoff are removed with no balance or
            ' quantity test, and no line table is touched for them.
            temp.Rows.Clear()
            StrSql = "select `trno` from `trhsrnefa` where type='002' and `branch`=@branch and `trdate`<=@date order by `trno`"
            scmd = New MySqlCommand(StrSql, cn)
            scmd.Parameters.AddWithValue("@branch", strgbra)
            scmd.Parameters.AddWithValue("@date", sDate)
            sdr = scmd.ExecuteReader
            While sdr.Read
                ntrno = IIf(IsDBNull(sdr("trno")), 0, sdr("trno"))
                rb = temp.NewRow
                rb(0) = ntrno
                temp.Rows.Add(rb)
            End While
            sdr.Close()

            If temp.Rows.Count > 0 Then
                For mm = 0 To temp.Rows.Count - 1
                    Try
                        StrSql = "UPDATE `trhsrnefa` SET `eop`=1 WHERE `branch`=@branch and `trno`=@trno"
                        scmd2 = New MySqlCommand(StrSql, cn)
                        scmd2.Parameters.AddWithValue("@branch", strgbra)
                        scmd2.Parameters.AddWithValue("@trno", temp.Rows(mm).Item(0))
                        scmd2.ExecuteNonQuery()
                        StrSql = "DELETE FROM `trhsrnefa` WHERE `branch`=@branch and `trno`=@trno"
                        scmd2 = New MySqlCommand(StrSql, cn)
                        scmd2.Parameters.AddWithValue("@branch", strgbra)
                        scmd2.Parameters.AddWithValue("@trno", temp.Rows(mm).Item(0))
                        scmd2.ExecuteNonQuery()
                    Catch ex As Exception

                    End Try
                Next
            End If

            PgrBar.Value += 10

            temp.Rows.Clear()

            ' Every trhsinefa header dated by the cutoff is removed the same way, with no
            ' settlement test. Each trno gets its own Try, so one failure does not stop the
            ' others.
            StrSql = "select `trno` from `trhsinefa` where `branch`=@branch and `trdate`<=@date order by `trno`"
            scmd = New MySqlCommand(StrSql, cn)
            scmd.Parameters.AddWithValue("@branch", strgbra)
            scmd.Parameters.AddWithValue("@date", sDate)
            sdr = scmd.ExecuteReader
            While sdr.Read
                ntrno = IIf(IsDBNull(sdr("trno")), 0, sdr("trno"))
                rb = temp.NewRow
                rb(0) = ntrno
                temp.Rows.Add(rb)
            End While
            sdr.Close()

            If temp.Rows.Count > 0 Then
                For mm = 0 To temp.Rows.Count - 1
                    Try
                        StrSql = "UPDATE `trhsinefa` SET `eop`=1 WHERE `branch`=@branch and `trno`=@trno"
                        scmd2 = New MySqlCommand(StrSql, cn)
                        scmd2.Parameters.AddWithValue("@branch", strgbra)
                        scmd2.Parameters.AddWithValue("@trno", temp.Rows(mm).Item(0))
                        scmd2.ExecuteNonQuery()
                        StrSql = "DELETE FROM `trhsinefa` WHERE `branch`=@branch and `trno`=@trno"
                        scmd2 = New MySqlCommand(StrSql, cn)
                        scmd2.Parameters.AddWithValue("@branch", strgbra)
                        scmd2.Parameters.AddWithValue("@trno", temp.Rows(mm).Item(0))
                        scmd2.ExecuteNonQuery()
                    Catch ex As Exception

                    End Try
                Next
            End If
            temp.Rows.Clear()

            ' trhsrnefb headers dated by the cutoff are listed first, then each one is marked and
            ' deleted under its own Try.
            StrSql = "select `trno` from `trhsrnefb` where `branch`=@branch and `trdate`<=@date order by `trno`"
            scmd = New MySqlCommand(StrSql, cn)
            scmd.Parameters.AddWithValue("@branch", strgbra)
            scmd.Parameters.AddWithValue("@date", sDate)
            sdr = scmd.ExecuteReader
            While sdr.Read
                ntrno = IIf(IsDBNull(sdr("trno")), 0, sdr("trno"))
                rb = temp.NewRow
                rb(0) = ntrno
                temp.Rows.Add(rb)
            End While
            sdr.Close()

            If temp.Rows.Count > 0 Then
                For mm = 0 To temp.Rows.Count - 1
                    Try
                        StrSql = "UPDATE `trhsrnefb` SET `eop`=1 WHERE `branch`=@branch and `trno`=@trno"
                        scmd2 = New MySqlCommand(StrSql, cn)
                        scmd2.Parameters.AddWithValue("@branch", strgbra)
                        scmd2.Parameters.AddWithValue("@trno", temp.Rows(mm).Item(0))
                        scmd2.ExecuteNonQuery()
                        StrSql = "DELETE FROM `trhsrnefb` WHERE `branch`=@branch and `trno`=@trno"
                        scmd2 = New MySqlCommand(StrSql, cn)
                        scmd2.Parameters.AddWithValue("@branch", strgbra)
                        scmd2.Parameters.AddWithValue("@trno", temp.Rows(mm).Item(0))
                        scmd2.ExecuteNonQuery()
                    Catch ex As Exception

                    End Try
                Next
            End If
            PgrBar.Value += 10
            temp.Rows.Clear()

            ' trhsafa headers dated by the cutoff are removed together with their trdsafa lines.
            ' The header is handled before its lines, all inside one Try per trno.
            StrSql = "select `trno` from `trhsafa` where `branch`=@branch and `trdate`<=@date order by `trno`"
            scmd = New MySqlCommand(StrSql, cn)
            scmd.Parameters.AddWithValue("@branch", strgbra)
            scmd.Parameters.AddWithValue("@date", sDate)
            sdr = scmd.ExecuteReader
            While sdr.Read
                ntrno = IIf(IsDBNull(sdr("trno")), 0, sdr("trno"))
                rb = temp.NewRow
                rb(0) = ntrno
                temp.Rows.Add(rb)
            End While
            sdr.Close()

            If temp.Rows.Count > 0 Then
                For mm = 0 To temp.Rows.Count - 1
                    Try
                        StrSql = "UPDATE `trhsafa` SET `eop`=1 WHERE `branch`=@branch and `trno`=@trno"
                        scmd2 = New MySqlCommand(StrSql, cn)
                        scmd2.Parameters.AddWithValue("@branch", strgbra)
                        scmd2.Parameters.AddWithValue("@trno", temp.Rows(mm).Item(0))
                        scmd2.ExecuteNonQuery()
                        StrSql = "DELETE FROM `trhsafa` WHERE `branch`=@branch and `trno`=@trno"
                        scmd2 = New MySqlCommand(StrSql, cn)
                        scmd2.Parameters.AddWithValue("@branch", strgbra)
                        scmd2.Parameters.AddWithValue("@trno", temp.Rows(mm).Item(0))
                        scmd2.ExecuteNonQuery()

                        StrSql = "UPDATE `trdsafa` SET `eop`=1 WHERE `branch`=@branch and `trno`=@trno"
                        scmd2 = New MySqlCommand(StrSql, cn)
                        scmd2.Parameters.AddWithValue("@branch", strgbra)
                        scmd2.Parameters.AddWithValue("@trno", temp.Rows(mm).Item(0))
                        scmd2.ExecuteNonQuery()
                        StrSql = "DELETE FROM `trdsafa` WHERE `branch`=@branch and `trno`=@trno"
                        scmd2 = New MySqlCommand(StrSql, cn)
                        scmd2.Parameters.AddWithValue("@branch", strgbra)
                        scmd2.Parameters.AddWithValue("@trno", temp.Rows(mm).Item(0))
                        scmd2.ExecuteNonQuery()
                    Catch ex As Exception

                    End Try
                Next
            End If


            'SR
            StrSql = "select a.`trno`,b.`product`,b.`colli`,b.`qty`,b.`qty2` from `trhsrnfa` a, `trdsrnfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and (a.`type`='002' or a.`type`='004' or a.`type`='006' or a.`type`='007') and a.`branch`=@branch and a.`trdate`<=@date order by a.`trno`"
            ' Candidate trhsrnfa documents of types 002, 004, 006 and 007, one row per line, with
            ' column 1 set to qty minus qty2. The grouping below is the asset PO loop testing
            ' column 1 alone: a document is settled when no line has qty above qty2. Example:
            ' lines (qty 5, qty2 5) and (qty 2, qty2 3) give 0 and -1, so the document qualifies.
            scmd = New MySqlCommand(StrSql, cn)
            scmd.Parameters.AddWithValue("@branch", strgbra)
            scmd.Parameters.AddWithValue("@date", sDate)
            sdr = scmd.ExecuteReader
            ' temp is cleared after the reader opens. This touches only the DataTable, not the
            ' connection, so it does not clash with the open reader.
            temp.Rows.Clear()
            While sdr.Read
                ntrno = IIf(IsDBNull(sdr("trno")), 0, sdr("trno"))

                qtyx = If(IsDBNull(sdr("qty")), 0D, sdr.GetDecimal("qty"))
                deltx = If(IsDBNull(sdr("qty2")), 0D, sdr.GetDecimal("qty2"))

                r = temp.NewRow
                r(0) = ntrno
                r(1) = qtyx - deltx
                temp.Rows.Add(r)
            End While
            sdr.Close()

            If temp.Rows.Count > 0 Then
                For nn = 0 To temp.Rows.Count - 1
                    ntrno = temp.Rows(nn).Item(0)
                    ada = True
                    For mm = nn To temp.Rows.Count - 1
                        If ntrno = temp.Rows(mm).Item(0) Then
                            If ada AndAlso temp.Rows(mm).Item(1) <= 0 Then
                                ada = True
                            Else
                                ada = False
                            End If
                        Else
                            mm -= 1
                            Exit For
                        End If
                    Next
                    nn = mm
                    If ada = True Then
                        ' For a settled document, the header, the lines and the trdserfa rows
                        ' keyed by nwko are handled under one Try. Then the trhsinfa documents
                        ' that reference it are found and removed.
                        Try
                            StrSql = "UPDATE `trhsrnfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                            scmd = New MySqlCommand(StrSql, cn)
                            scmd.Parameters.AddWithValue("@branch", strgbra)
                            scmd.Parameters.AddWithValue("@trno", ntrno)
                            scmd.ExecuteNonQuery()
                            StrSql = "DELETE FROM `trhsrnfa` WHERE `branch`=@branch and trno=@trno"
                            scmd = New MySqlCommand(StrSql, cn)
                            scmd.Parameters.AddWithValue("@branch", strgbra)
                            scmd.Parameters.AddWithValue("@trno", ntrno)
                            scmd.ExecuteNonQuery()

                            StrSql = "UPDATE `trdsrnfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                            scmd = New MySqlCommand(StrSql, cn)
                            scmd.Parameters.AddWithValue("@branch", strgbra)
                            scmd.Parameters.AddWithValue("@trno", ntrno)
                            scmd.ExecuteNonQuery()
                            StrSql = "DELETE FROM `trdsrnfa` WHERE `branch`=@branch and trno=@trno"
                            scmd = New MySqlCommand(StrSql, cn)
                            scmd.Parameters.AddWithValue("@branch", strgbra)
                            scmd.Parameters.AddWithValue("@trno", ntrno)
                            scmd.ExecuteNonQuery()

                            StrSql = "UPDATE `trdserfa` SET `eop`=1 WHERE `form_code`=@code and `branch`=@branch and trno=@trno"
                            scmd = New MySqlCommand(StrSql, cn)
                            scmd.Parameters.AddWithValue("@code", nwko)
                            scmd.Parameters.AddWithValue("@branch", strgbra)
                            scmd.Parameters.AddWithValue("@trno", ntrno)
                            scmd.ExecuteNonQuery()
                            StrSql = "DELETE FROM `trdserfa` WHERE `form_code`=@code and `branch`=@branch and trno=@trno"
                            scmd = New MySqlCommand(StrSql, cn)
                            scmd.Parameters.AddWithValue("@code", nwko)
                            scmd.Parameters.AddWithValue("@branch", strgbra)
                            scmd.Parameters.AddWithValue("@trno", ntrno)
                            scmd.ExecuteNonQuery()
                        Catch ex As Exception

                        End Try

                        temp2.Rows.Clear()
                        ' ref_cons is matched against nwko here, and the trdserfa rows of each
                        ' trhsinfa found are keyed by nfa, mirroring the asset PO cascade.
                        StrSql = "select `trno` from `trhsinfa` where `branch`=@branch and `ref_cons`=@code and `ref_no`=@ref"
                        scmd = New MySqlCommand(StrSql, cn)
                        scmd.Parameters.AddWithValue("@branch", strgbra)
                        scmd.Parameters.AddWithValue("@code", nwko)
                        scmd.Parameters.AddWithValue("@ref", ntrno)
                        sdr = scmd.ExecuteReader
                        While sdr.Read
                            mm = IIf(IsDBNull(sdr("trno")), 0, sdr("trno"))
                            r = temp2.NewRow
                            r(0) = mm
                            temp2.Rows.Add(r)
                        End While
                        sdr.Close()
                        If temp2.Rows.Count > 0 Then
                            For mm = 0 To temp2.Rows.Count - 1
                                Try
                                    StrSql = "UPDATE `trhsinfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                    StrSql = "DELETE FROM `trhsinfa` WHERE `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()

                                    StrSql = "UPDATE `trdsinfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                    StrSql = "DELETE FROM `trdsinfa` WHERE `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()

                                    StrSql = "UPDATE `trdserfa` SET `eop`=1 WHERE `form_code`=@code and `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@code", nfa)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                    StrSql = "DELETE FROM `trdserfa` WHERE `form_code`=@code and `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@code", nfa)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                Catch ex As Exception

                                End Try
                            Next
                        End If
                    End If
                Next
            End If
            temp.Rows.Clear()
            PgrBar.Value += 10

            ' Candidate trhsinfa documents of types 002, 004, 006, 008, 009, 010 and 011, one row
            ' per line with column 1 = qty minus qty2. A document is settled when every line has
            ' qty no greater than qty2.
            StrSql = "select a.`trno`,b.`product`,b.`colli`,b.`location`,b.`qty`,b.`qty2` from `trhsinfa` a, `trdsinfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and (a.`type`='002' or a.`type`='004' or a.`type`='006' or a.`type`='008' or a.`type`='009' or a.`type`='010' or a.`type`='011') and a.`branch`=@branch and a.`trdate`<=@date order by a.`trno`"
            scmd = New MySqlCommand(StrSql, cn)
            scmd.Parameters.AddWithValue("@branch", strgbra)
            scmd.Parameters.AddWithValue("@date", sDate)
            sdr = scmd.ExecuteReader
            temp.Rows.Clear()
            While sdr.Read
                ntrno = IIf(IsDBNull(sdr("trno")), 0, sdr("trno"))

                qtyx = If(IsDBNull(sdr("qty")), 0D, sdr.GetDecimal("qty"))
                deltx = If(IsDBNull(sdr("qty2")), 0D, sdr.GetDecimal("qty2"))

                r = temp.NewRow
                r(0) = ntrno
                r(1) = qtyx - deltx
                temp.Rows.Add(r)
            End While
            sdr.Close()

            If temp.Rows.Count > 0 Then
                For nn = 0 To temp.Rows.Count - 1
                    ntrno = temp.Rows(nn).Item(0)
                    ada = True
                    For mm = nn To temp.Rows.Count - 1
                        If ntrno = temp.Rows(mm).Item(0) Then
                            If ada AndAlso temp.Rows(mm).Item(1) <= 0 Then
                                ada = True
                            Else
                                ada = False
                            End If
                        Else
                            mm -= 1
                            Exit For
                        End If
                    Next
                    nn = mm
                    If ada = True Then
                        ' Removal order for a settled trhsinfa: first its header, lines and
                        ' trdserfa rows keyed by nfa; then trhsrnfa documents found through
                        ' ref_cons = nwko; then invoices found through ref_cons = nfa, together
                        ' with their receipts.
                        Try
                            StrSql = "UPDATE `trhsinfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                            scmd = New MySqlCommand(StrSql, cn)
                            scmd.Parameters.AddWithValue("@branch", strgbra)
                            scmd.Parameters.AddWithValue("@trno", ntrno)
                            scmd.ExecuteNonQuery()
                            StrSql = "DELETE FROM `trhsinfa` WHERE `branch`=@branch and trno=@trno"
                            scmd = New MySqlCommand(StrSql, cn)
                            scmd.Parameters.AddWithValue("@branch", strgbra)
                            scmd.Parameters.AddWithValue("@trno", ntrno)
                            scmd.ExecuteNonQuery()

                            StrSql = "UPDATE `trdsinfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                            scmd = New MySqlCommand(StrSql, cn)
                            scmd.Parameters.AddWithValue("@branch", strgbra)
                            scmd.Parameters.AddWithValue("@trno", ntrno)
                            scmd.ExecuteNonQuery()
                            StrSql = "DELETE FROM `trdsinfa` WHERE `branch`=@branch and trno=@trno"
                            scmd = New MySqlCommand(StrSql, cn)
                            scmd.Parameters.AddWithValue("@branch", strgbra)
                            scmd.Parameters.AddWithValue("@trno", ntrno)
                            scmd.ExecuteNonQuery()

                            StrSql = "UPDATE `trdserfa` SET `eop`=1 WHERE `form_code`=@code and `branch`=@branch and trno=@trno"
                            scmd = New MySqlCommand(StrSql, cn)
                            scmd.Parameters.AddWithValue("@code", nfa)
                            scmd.Parameters.AddWithValue("@branch", strgbra)
                            scmd.Parameters.AddWithValue("@trno", ntrno)
                            scmd.ExecuteNonQuery()
                            StrSql = "DELETE FROM `trdserfa` WHERE `form_code`=@code and `branch`=@branch and trno=@trno"
                            scmd = New MySqlCommand(StrSql, cn)
                            scmd.Parameters.AddWithValue("@code", nfa)
                            scmd.Parameters.AddWithValue("@branch", strgbra)
                            scmd.Parameters.AddWithValue("@trno", ntrno)
                            scmd.ExecuteNonQuery()
                        Catch ex As Exception

                        End Try

                        temp2.Rows.Clear()
                        StrSql = "select `trno` from `trhsrnfa` where `branch`=@branch and `ref_cons`=@code and `ref_no`=@ref"
                        scmd = New MySqlCommand(StrSql, cn)
                        scmd.Parameters.AddWithValue("@branch", strgbra)
                        scmd.Parameters.AddWithValue("@code", nwko)
                        scmd.Parameters.AddWithValue("@ref", ntrno)
                        sdr = scmd.ExecuteReader
                        While sdr.Read
                            mm = IIf(IsDBNull(sdr("trno")), 0, sdr("trno"))
                            r = temp2.NewRow
                            r(0) = mm
                            temp2.Rows.Add(r)
                        End While
                        sdr.Close()
                        If temp2.Rows.Count > 0 Then
                            For mm = 0 To temp2.Rows.Count - 1
                                ' Each linked trhsrnfa is removed with its lines and its trdserfa
                                ' rows keyed by nwko, one Try per document, so one failure leaves
                                ' the other linked documents to be processed.
                                Try
                                    StrSql = "UPDATE `trhsrnfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                    StrSql = "DELETE FROM `trhsrnfa` WHERE `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()

                                    StrSql = "UPDATE `trdsrnfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                    StrSql = "DELETE FROM `trdsrnfa` WHERE `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()

                                    StrSql = "UPDATE `trdserfa` SET `eop`=1 WHERE `form_code`=@code and `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@code", nwko)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                    StrSql = "DELETE FROM `trdserfa` WHERE `form_code`=@code and `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@code", nwko)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                Catch ex As Exception

                                End Try
                            Next
                        End If

                        temp2.Clear()
                        ' Linked invoices are collected into temp2 only when tagihan equals
                        ' penerimaan. An invoice with a difference in either direction stays, and
                        ' so do its receipts. Example: tagihan 1200, penerimaan 1200 is collected,
                        ' but penerimaan 1000 is not.
                        StrSql = "select `trno`,`tagihan`,`penerimaan` from `trhinvfa` where `branch`=@branch and `ref_cons`=@code and `ref_no`=@ref"
                        scmd = New MySqlCommand(StrSql, cn)
                        scmd.Parameters.AddWithValue("@branch", strgbra)
                        scmd.Parameters.AddWithValue("@code", nfa)
                        scmd.Parameters.AddWithValue("@ref", ntrno)
                        sdr = scmd.ExecuteReader
                        While sdr.Read
                            mm = IIf(IsDBNull(sdr("trno")), 0, sdr("trno"))
                            invoicex = If(IsDBNull(sdr("tagihan")), 0D, sdr.GetDecimal("tagihan"))
                            nerimax = If(IsDBNull(sdr("penerimaan")), 0D, sdr.GetDecimal("penerimaan"))
                            If invoicex - nerimax = 0 Then
                                r = temp2.NewRow
                                r(0) = mm
                                temp2.Rows.Add(r)
                            End If
                        End While
                        sdr.Close()
                        If temp2.Rows.Count > 0 Then
                            For mm = 0 To temp2.Rows.Count - 1
                                Try
                                    ' For each invoice, the header and the trdinvfa, trdinvfb and
                                    ' trdinvfc lines are all marked before any of them is deleted.
                                    ' Then the trdserfa rows keyed by ninv are marked and deleted.
                                    ' One Try covers all ten statements.
                                    StrSql = "UPDATE `trhinvfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                    StrSql = "UPDATE `trdinvfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                    StrSql = "UPDATE `trdinvfb` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                    StrSql = "UPDATE `trdinvfc` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                    StrSql = "DELETE FROM `trhinvfa` WHERE `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                    StrSql = "DELETE FROM `trdinvfa` WHERE `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                    StrSql = "DELETE FROM `trdinvfb` WHERE `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                    StrSql = "DELETE FROM `trdinvfc` WHERE `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                    StrSql = "UPDATE `trdserfa` SET `eop`=1 WHERE `form_code`=@code and `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@code", ninv)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                    StrSql = "DELETE FROM `trdserfa` WHERE `form_code`=@code and `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@code", ninv)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                Catch ex As Exception

                                End Try
                                ' Receipts for this invoice are listed into temp3 through trharfa
                                ' with inv_cons = ninv and inv_no = the invoice trno. The lookup
                                ' sits outside the invoice Try, so it runs even if the invoice
                                ' removal failed. The shared sdr is free here because the temp2
                                ' reader was closed before this loop.
                                temp3.Rows.Clear()
                                StrSql = "select `trno` from `trharfa` where `branch`=@branch and `inv_cons`=@code and `inv_no`=@ref"
                                scmd2 = New MySqlCommand(StrSql, cn)
                                scmd2.Parameters.AddWithValue("@branch", strgbra)
                                scmd2.Parameters.AddWithValue("@code", ninv)
                                scmd2.Parameters.AddWithValue("@ref", temp2.Rows(mm).Item(0))
                                sdr = scmd2.ExecuteReader
                                While sdr.Read
                                    nar = IIf(IsDBNull(sdr("trno")), 0, sdr("trno"))
                                    rb = temp3.NewRow
                                    rb(0) = nar
                                    temp3.Rows.Add(rb)
                                End While
                                sdr.Close()
                                If temp3.Rows.Count > 0 Then
                                    For kar = 0 To temp3.Rows.Count - 1
                                        Try
                                            ' Each receipt's header and trdarfa lines are marked
                                            ' and then both are deleted, under one Try per
                                            ' receipt.
                                            StrSql = "UPDATE `trharfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                                            scmd2 = New MySqlCommand(StrSql, cn)
                                            scmd2.Parameters.AddWithValue("@branch", strgbra)
                                            scmd2.Parameters.AddWithValue("@trno", temp3.Rows(kar).Item(0))
                                            scmd2.ExecuteNonQuery()
                                            StrSql = "UPDATE `trdarfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                                            scmd2 = New MySqlCommand(StrSql, cn)
                                            scmd2.Parameters.AddWithValue("@branch", strgbra)
                                            scmd2.Parameters.AddWithValue("@trno", temp3.Rows(kar).Item(0))
                                            scmd2.ExecuteNonQuery()
                                            StrSql = "DELETE FROM `trharfa` WHERE `branch`=@branch and trno=@trno"
                                            scmd2 = New MySqlCommand(StrSql, cn)
                                            scmd2.Parameters.AddWithValue("@branch", strgbra)
                                            scmd2.Parameters.AddWithValue("@trno", temp3.Rows(kar).Item(0))
                                            scmd2.ExecuteNonQuery()
                                            StrSql = "DELETE FROM `trdarfa` WHERE `branch`=@branch and trno=@trno"
                                            scmd2 = New MySqlCommand(StrSql, cn)
                                            scmd2.Parameters.AddWithValue("@branch", strgbra)
                                            scmd2.Parameters.AddWithValue("@trno", temp3.Rows(kar).Item(0))
                                            scmd2.ExecuteNonQuery()
                                        Catch ex As Exception

                                        End Try
                                    Next
                                End If
                            Next
                        End If
                    End If
                Next
            End If
            temp.Rows.Clear()

            PgrBar.Value += 10

            'SO
            StrSql = "select a.`trno`,b.`product`,b.`colli`,b.`qty_selisih`,b.`qty2` from `trhsopfa` a,`trdsopfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch and a.`trdate`<=@date order by a.`trno`"
            ' Candidate trhsopfa documents, one row per line with column 1 = qty_selisih minus
            ' qty2. A document is settled when every line's qty_selisih is no greater than its
            ' qty2. Example: qty_selisih 4, qty2 4 gives 0 and passes, while qty_selisih 4, qty2 1
            ' gives 3 and keeps the document.
            scmd = New MySqlCommand(StrSql, cn)
            scmd.Parameters.AddWithValue("@branch", strgbra)
            scmd.Parameters.AddWithValue("@date", sDate)
            sdr = scmd.ExecuteReader
            temp.Rows.Clear()
            While sdr.Read
                ntrno = IIf(IsDBNull(sdr("trno")), 0, sdr("trno"))

                qtyx = If(IsDBNull(sdr("qty_selisih")), 0D, sdr.GetDecimal("qty_selisih"))
                deltx = If(IsDBNull(sdr("qty2")), 0D, sdr.GetDecimal("qty2"))

                r = temp.NewRow
                r(0) = ntrno
                r(1) = qtyx - deltx
                temp.Rows.Add(r)
            End While
            sdr.Close()

            If temp.Rows.Count > 0 Then
                For nn = 0 To temp.Rows.Count - 1
                    ntrno = temp.Rows(nn).Item(0)
                    ada = True
                    For mm = nn To temp.Rows.Count - 1
                        If ntrno = temp.Rows(mm).Item(0) Then
                            If ada AndAlso temp.Rows(mm).Item(1) <= 0 Then
                                ada = True
                            Else
                                ada = False
                            End If
                        Else
                            mm -= 1
                            Exit For
                        End If
                    Next
                    nn = mm
                    If ada = True Then
                        Try
                            ' For a settled document, its header and lines go first. Linked
                            ' trhsrnfa documents and fully received invoices follow, both found
                            ' through the nsrn code.
                            StrSql = "UPDATE `trhsopfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                            scmd = New MySqlCommand(StrSql, cn)
                            scmd.Parameters.AddWithValue("@branch", strgbra)
                            scmd.Parameters.AddWithValue("@trno", ntrno)
                            scmd.ExecuteNonQuery()
                            StrSql = "DELETE FROM `trhsopfa` WHERE `branch`=@branch and trno=@trno"
                            scmd = New MySqlCommand(StrSql, cn)
                            scmd.Parameters.AddWithValue("@branch", strgbra)
                            scmd.Parameters.AddWithValue("@trno", ntrno)
                            scmd.ExecuteNonQuery()

                            StrSql = "UPDATE `trdsopfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                            scmd = New MySqlCommand(StrSql, cn)
                            scmd.Parameters.AddWithValue("@branch", strgbra)
                            scmd.Parameters.AddWithValue("@trno", ntrno)
                            scmd.ExecuteNonQuery()
                            StrSql = "DELETE FROM `trdsopfa` WHERE `branch`=@branch and trno=@trno"
                            scmd = New MySqlCommand(StrSql, cn)
                            scmd.Parameters.AddWithValue("@branch", strgbra)
                            scmd.Parameters.AddWithValue("@trno", ntrno)
                            scmd.ExecuteNonQuery()
                        Catch ex As Exception

                        End Try
                        temp2.Rows.Clear()
                        ' ref_cons = nsrn selects the linked trhsrnfa documents, while their
                        ' trdserfa rows are still keyed by nwko.
                        StrSql = "select `trno` from `trhsrnfa` where `branch`=@branch and `ref_cons`=@code and `ref_no`=@ref"
                        scmd = New MySqlCommand(StrSql, cn)
                        scmd.Parameters.AddWithValue("@branch", strgbra)
                        scmd.Parameters.AddWithValue("@code", nsrn)
                        scmd.Parameters.AddWithValue("@ref", ntrno)
                        sdr = scmd.ExecuteReader
                        While sdr.Read
                            mm = IIf(IsDBNull(sdr("trno")), 0, sdr("trno"))
                            r = temp2.NewRow
                            r(0) = mm
                            temp2.Rows.Add(r)
                        End While
                        sdr.Close()
                        If temp2.Rows.Count > 0 Then
                            For mm = 0 To temp2.Rows.Count - 1
                                Try
                                    StrSql = "UPDATE `trhsrnfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                    StrSql = "DELETE FROM `trhsrnfa` WHERE `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()

                                    StrSql = "UPDATE `trdsrnfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                    StrSql = "DELETE FROM `trdsrnfa` WHERE `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()

                                    StrSql = "UPDATE `trdserfa` SET `eop`=1 WHERE `form_code`=@code and `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@code", nwko)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                    StrSql = "DELETE FROM `trdserfa` WHERE `form_code`=@code and `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@code", nwko)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                Catch ex As Exception

                                End Try
                            Next
                        End If

                        temp2.Rows.Clear()
                        ' Invoices linked through nsrn are kept only when tagihan equals
                        ' penerimaan. Their lines, trdserfa rows and receipts are then removed
                        ' with the same cascade as in the trhsinfa block.
                        StrSql = "select `trno`,`tagihan`,`penerimaan` from `trhinvfa` where `branch`=@branch and `ref_cons`=@code and `ref_no`=@ref"
                        scmd = New MySqlCommand(StrSql, cn)
                        scmd.Parameters.AddWithValue("@branch", strgbra)
                        scmd.Parameters.AddWithValue("@code", nsrn)
                        scmd.Parameters.AddWithValue("@ref", ntrno)
                        sdr = scmd.ExecuteReader
                        While sdr.Read
                            mm = IIf(IsDBNull(sdr("trno")), 0, sdr("trno"))
                            invoicex = If(IsDBNull(sdr("tagihan")), 0D, sdr.GetDecimal("tagihan"))
                            nerimax = If(IsDBNull(sdr("penerimaan")), 0D, sdr.GetDecimal("penerimaan"))
                            If invoicex - nerimax = 0 Then
                                r = temp2.NewRow
                                r(0) = mm
                                temp2.Rows.Add(r)
                            End If
                        End While
                        sdr.Close()
                        If temp2.Rows.Count > 0 Then
                            For mm = 0 To temp2.Rows.Count - 1
                                Try
                                    StrSql = "UPDATE `trhinvfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                    StrSql = "UPDATE `trdinvfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                    StrSql = "UPDATE `trdinvfb` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                    StrSql = "UPDATE `trdinvfc` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                    StrSql = "DELETE FROM `trhinvfa` WHERE `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                    StrSql = "DELETE FROM `trdinvfa` WHERE `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                    StrSql = "DELETE FROM `trdinvfb` WHERE `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                    StrSql = "DELETE FROM `trdinvfc` WHERE `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()


                                    StrSql = "UPDATE `trdserfa` SET `eop`=1 WHERE `form_code`=@code and `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@code", ninv)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                    StrSql = "DELETE FROM `trdserfa` WHERE `form_code`=@code and `branch`=@branch and trno=@trno"
                                    scmd = New MySqlCommand(StrSql, cn)
                                    scmd.Parameters.AddWithValue("@code", ninv)
                                    scmd.Parameters.AddWithValue("@branch", strgbra)
                                    scmd.Parameters.AddWithValue("@trno", temp2.Rows(mm).Item(0))
                                    scmd.ExecuteNonQuery()
                                Catch ex As Exception

                                End Try
                                ' The receipt lookup per invoice sits outside the invoice Try, as
                                ' in the trhsinfa block, and is keyed by ninv and the invoice
                                ' trno.
                                temp3.Rows.Clear()
                                StrSql = "select `trno` from `trharfa` where `branch`=@branch and `inv_cons`=@code and `inv_no`=@ref"
                                scmd2 = New MySqlCommand(StrSql, cn)
                                scmd2.Parameters.AddWithValue("@branch", strgbra)
                                scmd2.Parameters.AddWithValue("@code", ninv)
                                scmd2.Parameters.AddWithValue("@ref", temp2.Rows(mm).Item(0))
                                sdr = scmd2.ExecuteReader
                                While sdr.Read
                                    nar = IIf(IsDBNull(sdr("trno")), 0, sdr("trno"))
                                    rb = temp3.NewRow
                                    rb(0) = nar
                                    temp3.Rows.Add(rb)
                                End While
                                sdr.Close()
                                If temp3.Rows.Count > 0 Then
                                    For kar = 0 To temp3.Rows.Count - 1
                                        Try
                                            StrSql = "UPDATE `trharfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                                            scmd2 = New MySqlCommand(StrSql, cn)
                                            scmd2.Parameters.AddWithValue("@branch", strgbra)
                                            scmd2.Parameters.AddWithValue("@trno", temp3.Rows(kar).Item(0))
                                            scmd2.ExecuteNonQuery()
                                            StrSql = "UPDATE `trdarfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                                            scmd2 = New MySqlCommand(StrSql, cn)
                                            scmd2.Parameters.AddWithValue("@branch", strgbra)
                                            scmd2.Parameters.AddWithValue("@trno", temp3.Rows(kar).Item(0))
                                            scmd2.ExecuteNonQuery()
                                            StrSql = "DELETE FROM `trharfa` WHERE `branch`=@branch and trno=@trno"
                                            scmd2 = New MySqlCommand(StrSql, cn)
                                            scmd2.Parameters.AddWithValue("@branch", strgbra)
                                            scmd2.Parameters.AddWithValue("@trno", temp3.Rows(kar).Item(0))
                                            scmd2.ExecuteNonQuery()
                                            StrSql = "DELETE FROM `trdarfa` WHERE `branch`=@branch and trno=@trno"
                                            scmd2 = New MySqlCommand(StrSql, cn)
                                            scmd2.Parameters.AddWithValue("@branch", strgbra)
                                            scmd2.Parameters.AddWithValue("@trno", temp3.Rows(kar).Item(0))
                                            scmd2.ExecuteNonQuery()
                                        Catch ex As Exception

                                        End Try
                                    Next
                                End If
                            Next
                        End If
                    End If
                Next
            End If
            temp.Rows.Clear()
            PgrBar.Value += 10

            'PP
            StrSql = "select a.`trno`,b.`product`,b.`colli`,(b.`saldo_awal`+b.`minta1`+b.`minta2`)-(b.`tarik`+b.`jual`) as `sisax`,b.`sisa`  from `trhppjfa` a,`trdppjfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch and a.`trdate`<=@date order by a.`trno`"
            ' The SQL computes sisax = saldo_awal + minta1 + minta2 - tarik - jual per line, and
            ' column 1 is sisax minus the stored sisa. Example: saldo_awal 10, minta1 5, minta2 0,
            ' tarik 3, jual 12 gives sisax 0; with sisa 0 the line gives 0 and passes, and with
            ' sisa -2 it gives 2 and keeps the document. A null in any summed column makes sisax
            ' null, which is read as 0.
            scmd = New MySqlCommand(StrSql, cn)
            scmd.Parameters.AddWithValue("@branch", strgbra)
            scmd.Parameters.AddWithValue("@date", sDate)
            sdr = scmd.ExecuteReader
            temp.Rows.Clear()
            While sdr.Read
                ntrno = IIf(IsDBNull(sdr("trno")), 0, sdr("trno"))

                qtyx = If(IsDBNull(sdr("sisax")), 0D, sdr.GetDecimal("sisax"))
                deltx = If(IsDBNull(sdr("sisa")), 0D, sdr.GetDecimal("sisa"))

                r = temp.NewRow
                r(0) = ntrno
                r(1) = qtyx - deltx
                temp.Rows.Add(r)
            End While
            sdr.Close()

            If temp.Rows.Count > 0 Then
                For nn = 0 To temp.Rows.Count - 1
                    ntrno = temp.Rows(nn).Item(0)
                    ada = True
                    For mm = nn To temp.Rows.Count - 1
                        If ntrno = temp.Rows(mm).Item(0) Then
                            ' A line passes when its column 1 is at or below zero, so a stored
                            ' sisa equal to or above sisax counts as settled.
                            If ada AndAlso temp.Rows(mm).Item(1) <= 0 Then
                                ada = True
                            Else
                                ada = False
                            End If
                        Else
                            mm -= 1
                            Exit For
                        End If
                    Next
                    nn = mm
                    If ada = True Then
                        ' This block, the AR Asset block and the trhsbkfa block have no Try. A
                        ' failing statement goes straight to the outer Catch, shows the Closing
                        ' Gagal message and skips every later step, including the stock-aging
                        ' cleanup.
                        StrSql = "UPDATE `trhppjfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                        scmd = New MySqlCommand(StrSql, cn)
                        scmd.Parameters.AddWithValue("@branch", strgbra)
                        scmd.Parameters.AddWithValue("@trno", ntrno)
                        scmd.ExecuteNonQuery()
                        StrSql = "DELETE FROM `trhppjfa` WHERE `branch`=@branch and trno=@trno"
                        scmd = New MySqlCommand(StrSql, cn)
                        scmd.Parameters.AddWithValue("@branch", strgbra)
                        scmd.Parameters.AddWithValue("@trno", ntrno)
                        scmd.ExecuteNonQuery()

                        StrSql = "UPDATE `trdppjfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                        scmd = New MySqlCommand(StrSql, cn)
                        scmd.Parameters.AddWithValue("@branch", strgbra)
                        scmd.Parameters.AddWithValue("@trno", ntrno)
                        scmd.ExecuteNonQuery()
                        StrSql = "DELETE FROM `trdppjfa` WHERE `branch`=@branch and trno=@trno"
                        scmd = New MySqlCommand(StrSql, cn)
                        scmd.Parameters.AddWithValue("@branch", strgbra)
                        scmd.Parameters.AddWithValue("@trno", ntrno)
                        scmd.ExecuteNonQuery()

                        temp2.Rows.Clear()
                        ' Invoices are matched by ref_cons = ninvp here, but their trdserfa rows
                        ' and receipts are keyed by ninv.
                        StrSql = "select `trno`,`tagihan`,`penerimaan` from `trhinvfa` where `branch`=@branch and `ref_cons`=@code and `ref_no`=@ref"
                        scmd = New MySqlCommand(StrSql, cn)
                        scmd.Parameters.AddWithValue("@branch", strgbra)
                        scmd.Parameters.AddWithValue("@code", ninvp)
                        scmd.Parameters.AddWithValue("@ref", ntrno)
                        sdr = scmd.ExecuteReader
                        While sdr.Read
                            mm = IIf(IsDBNull(sdr("trno")), 0, sdr("trno"))
                            invoicex = If(IsDBNull(sdr("tagihan")), 0D, sdr.GetDecimal("tagihan"))
                            nerimax = If(IsDBNull(sdr("penerimaan")), 0D, sdr.GetDecimal("penerimaan"))
                            If invoicex - nerimax = 0 Then
                                r = temp2.NewRow
                                r(0) = mm
                                temp2.Rows.Add(r)
                            End If
                        End While
                        sdr.Close()
                        If temp2.Rows.Count > 0 Then
                            For mm = 0 To temp2.Rows.Count - 1
                                ' ntrno is overwritten with the invoice trno here and with each
                                ' receipt trno further down. The settled document's trno is not
                                ' needed again, because the next group reloads ntrno from temp.
                                ntrno = temp2.Rows(mm).Item(0)
                                StrSql = "UPDATE `trhinvfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                                scmd = New MySqlCommand(StrSql, cn)
                                scmd.Parameters.AddWithValue("@branch", strgbra)
                                scmd.Parameters.AddWithValue("@trno", ntrno)
                                scmd.ExecuteNonQuery()
                                StrSql = "UPDATE `trdinvfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                                scmd = New MySqlCommand(StrSql, cn)
                                scmd.Parameters.AddWithValue("@branch", strgbra)
                                scmd.Parameters.AddWithValue("@trno", ntrno)
                                scmd.ExecuteNonQuery()
                                StrSql = "UPDATE `trdinvfb` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                                scmd = New MySqlCommand(StrSql, cn)
                                scmd.Parameters.AddWithValue("@branch", strgbra)
                                scmd.Parameters.AddWithValue("@trno", ntrno)
                                scmd.ExecuteNonQuery()
                                StrSql = "UPDATE `trdinvfc` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                                scmd = New MySqlCommand(StrSql, cn)
                                scmd.Parameters.AddWithValue("@branch", strgbra)
                                scmd.Parameters.AddWithValue("@trno", ntrno)
                                scmd.ExecuteNonQuery()
                                StrSql = "DELETE FROM `trhinvfa` WHERE `branch`=@branch and trno=@trno"
                                scmd = New MySqlCommand(StrSql, cn)
                                scmd.Parameters.AddWithValue("@branch", strgbra)
                                scmd.Parameters.AddWithValue("@trno", ntrno)
                                scmd.ExecuteNonQuery()
                                StrSql = "DELETE FROM `trdinvfa` WHERE `branch`=@branch and trno=@trno"
                                scmd = New MySqlCommand(StrSql, cn)
                                scmd.Parameters.AddWithValue("@branch", strgbra)
                                scmd.Parameters.AddWithValue("@trno", ntrno)
                                scmd.ExecuteNonQuery()
                                StrSql = "DELETE FROM `trdinvfb` WHERE `branch`=@branch and trno=@trno"
                                scmd = New MySqlCommand(StrSql, cn)
                                scmd.Parameters.AddWithValue("@branch", strgbra)
                                scmd.Parameters.AddWithValue("@trno", ntrno)
                                scmd.ExecuteNonQuery()
                                StrSql = "DELETE FROM `trdinvfc` WHERE `branch`=@branch and trno=@trno"
                                scmd = New MySqlCommand(StrSql, cn)
                                scmd.Parameters.AddWithValue("@branch", strgbra)
                                scmd.Parameters.AddWithValue("@trno", ntrno)
                                scmd.ExecuteNonQuery()
                                StrSql = "UPDATE `trdserfa` SET `eop`=1 WHERE `form_code`=@code and `branch`=@branch and trno=@trno"
                                scmd = New MySqlCommand(StrSql, cn)
                                scmd.Parameters.AddWithValue("@code", ninv)
                                scmd.Parameters.AddWithValue("@branch", strgbra)
                                scmd.Parameters.AddWithValue("@trno", ntrno)
                                scmd.ExecuteNonQuery()
                                StrSql = "DELETE FROM `trdserfa` WHERE `form_code`=@code and `branch`=@branch and trno=@trno"
                                scmd = New MySqlCommand(StrSql, cn)
                                scmd.Parameters.AddWithValue("@code", ninv)
                                scmd.Parameters.AddWithValue("@branch", strgbra)
                                scmd.Parameters.AddWithValue("@trno", ntrno)
                                scmd.ExecuteNonQuery()

                                ' Receipts are looked up with ntrno, which at this point holds the
                                ' invoice trno set at the top of this loop.
                                temp3.Rows.Clear()
                                StrSql = "select `trno` from `trharfa` where `branch`=@branch and `inv_cons`=@code and `inv_no`=@ref"
                                scmd2 = New MySqlCommand(StrSql, cn)
                                scmd2.Parameters.AddWithValue("@branch", strgbra)
                                scmd2.Parameters.AddWithValue("@code", ninv)
                                scmd2.Parameters.AddWithValue("@ref", ntrno)
                                sdr = scmd2.ExecuteReader
                                While sdr.Read
                                    nar = IIf(IsDBNull(sdr("trno")), 0, sdr("trno"))
                                    rb = temp3.NewRow
                                    rb(0) = nar
                                    temp3.Rows.Add(rb)
                                End While
                                sdr.Close()
                                If temp3.Rows.Count > 0 Then
                                    For kar = 0 To temp3.Rows.Count - 1
                                        ' Unlike the receipt loops of the earlier blocks, this
                                        ' loop has no Try, so a failing receipt statement reaches
                                        ' the outer Catch.
                                        ntrno = temp3.Rows(kar).Item(0)
                                        StrSql = "UPDATE `trharfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                                        scmd = New MySqlCommand(StrSql, cn)
                                        scmd.Parameters.AddWithValue("@branch", strgbra)
                                        scmd.Parameters.AddWithValue("@trno", ntrno)
                                        scmd.ExecuteNonQuery()
                                        StrSql = "UPDATE `trdarfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                                        scmd = New MySqlCommand(StrSql, cn)
                                        scmd.Parameters.AddWithValue("@branch", strgbra)
                                        scmd.Parameters.AddWithValue("@trno", ntrno)
                                        scmd.ExecuteNonQuery()
                                        StrSql = "DELETE FROM `trharfa` WHERE `branch`=@branch and trno=@trno"
                                        scmd = New MySqlCommand(StrSql, cn)
                                        scmd.Parameters.AddWithValue("@branch", strgbra)
                                        scmd.Parameters.AddWithValue("@trno", ntrno)
                                        scmd.ExecuteNonQuery()
                                        StrSql = "DELETE FROM `trdarfa` WHERE `branch`=@branch and trno=@trno"
                                        scmd = New MySqlCommand(StrSql, cn)
                                        scmd.Parameters.AddWithValue("@branch", strgbra)
                                        scmd.Parameters.AddWithValue("@trno", ntrno)
                                        scmd.ExecuteNonQuery()
                                    Next
                                End If
                            Next
                        End If
                    End If
                Next
            End If
            temp.Rows.Clear()

            'AR Asset
            StrSql = "select `trno` from `trhinvfa` where (`type` between '001' and '005') and `tagihan`-`penerimaan`=0 and `branch`=@branch and `trdate`<=@date order by `trno`"
            ' Invoices of type '001' to '005' (BETWEEN on the text values) that are fully received
            ' and dated by the cutoff are removed with their lines, trdserfa rows and receipts,
            ' whatever document they came from. The settlement test runs in SQL, so only
            ' qualifying trnos reach temp. Invoices already deleted by the blocks above are not
            ' returned.
            scmd = New MySqlCommand(StrSql, cn)
            scmd.Parameters.AddWithValue("@branch", strgbra)
            scmd.Parameters.AddWithValue("@date", sDate)
            sdr = scmd.ExecuteReader
            While sdr.Read
                ntrno = IIf(IsDBNull(sdr("trno")), 0, sdr("trno"))
                rb = temp.NewRow
                rb(0) = ntrno
                temp.Rows.Add(rb)
            End While
            sdr.Close()

            If temp.Rows.Count > 0 Then
                For nn = 0 To temp.Rows.Count - 1
                    ' mm carries the invoice trno until the receipt lookup binds it as @ref. After
                    ' that the reader and the inner loop reuse mm, which is why it is reloaded
                    ' from temp on every pass.
                    mm = temp.Rows(nn).Item(0)
                    StrSql = "UPDATE `trhinvfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                    scmd = New MySqlCommand(StrSql, cn)
                    scmd.Parameters.AddWithValue("@branch", strgbra)
                    scmd.Parameters.AddWithValue("@trno", mm)
                    scmd.ExecuteNonQuery()
                    StrSql = "UPDATE `trdinvfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                    scmd = New MySqlCommand(StrSql, cn)
                    scmd.Parameters.AddWithValue("@branch", strgbra)
                    scmd.Parameters.AddWithValue("@trno", mm)
                    scmd.ExecuteNonQuery()
                    StrSql = "UPDATE `trdinvfb` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                    scmd = New MySqlCommand(StrSql, cn)
                    scmd.Parameters.AddWithValue("@branch", strgbra)
                    scmd.Parameters.AddWithValue("@trno", mm)
                    scmd.ExecuteNonQuery()
                    StrSql = "UPDATE `trdinvfc` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                    scmd = New MySqlCommand(StrSql, cn)
                    scmd.Parameters.AddWithValue("@branch", strgbra)
                    scmd.Parameters.AddWithValue("@trno", mm)
                    scmd.ExecuteNonQuery()
                    StrSql = "DELETE FROM `trhinvfa` WHERE `branch`=@branch and trno=@trno"
                    scmd = New MySqlCommand(StrSql, cn)
                    scmd.Parameters.AddWithValue("@branch", strgbra)
                    scmd.Parameters.AddWithValue("@trno", mm)
                    scmd.ExecuteNonQuery()
                    StrSql = "DELETE FROM `trdinvfa` WHERE `branch`=@branch and trno=@trno"
                    scmd = New MySqlCommand(StrSql, cn)
                    scmd.Parameters.AddWithValue("@branch", strgbra)
                    scmd.Parameters.AddWithValue("@trno", mm)
                    scmd.ExecuteNonQuery()
                    StrSql = "DELETE FROM `trdinvfb` WHERE `branch`=@branch and trno=@trno"
                    scmd = New MySqlCommand(StrSql, cn)
                    scmd.Parameters.AddWithValue("@branch", strgbra)
                    scmd.Parameters.AddWithValue("@trno", mm)
                    scmd.ExecuteNonQuery()
                    StrSql = "DELETE FROM `trdinvfc` WHERE `branch`=@branch and trno=@trno"
                    scmd = New MySqlCommand(StrSql, cn)
                    scmd.Parameters.AddWithValue("@branch", strgbra)
                    scmd.Parameters.AddWithValue("@trno", mm)
                    scmd.ExecuteNonQuery()
                    ' The invoice's trdserfa rows are keyed by ninv, the same code the receipt
                    ' lookup below uses as inv_cons.
                    StrSql = "UPDATE `trdserfa` SET `eop`=1 WHERE `form_code`=@code and `branch`=@branch and trno=@trno"
                    scmd = New MySqlCommand(StrSql, cn)
                    scmd.Parameters.AddWithValue("@code", ninv)
                    scmd.Parameters.AddWithValue("@branch", strgbra)
                    scmd.Parameters.AddWithValue("@trno", mm)
                    scmd.ExecuteNonQuery()
                    StrSql = "DELETE FROM `trdserfa` WHERE `form_code`=@code and `branch`=@branch and trno=@trno"
                    scmd = New MySqlCommand(StrSql, cn)
                    scmd.Parameters.AddWithValue("@code", ninv)
                    scmd.Parameters.AddWithValue("@branch", strgbra)
                    scmd.Parameters.AddWithValue("@trno", mm)
                    scmd.ExecuteNonQuery()

                    temp3.Rows.Clear()
                    StrSql = "select `trno` from `trharfa` where `branch`=@branch and `inv_cons`=@code and `inv_no`=@ref"
                    scmd = New MySqlCommand(StrSql, cn)
                    scmd.Parameters.AddWithValue("@branch", strgbra)
                    scmd.Parameters.AddWithValue("@code", ninv)
                    scmd.Parameters.AddWithValue("@ref", mm)
                    sdr = scmd.ExecuteReader
                    While sdr.Read
                        mm = IIf(IsDBNull(sdr("trno")), 0, sdr("trno"))
                        rb = temp3.NewRow
                        rb(0) = mm
                        temp3.Rows.Add(rb)
                    End While
                    sdr.Close()
                    If temp3.Rows.Count > 0 Then
                        For mm = 0 To temp3.Rows.Count - 1
                            StrSql = "UPDATE `trharfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                            scmd = New MySqlCommand(StrSql, cn)
                            scmd.Parameters.AddWithValue("@branch", strgbra)
                            scmd.Parameters.AddWithValue("@trno", temp3.Rows(mm).Item(0))
                            scmd.ExecuteNonQuery()
                            StrSql = "UPDATE `trdarfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                            scmd = New MySqlCommand(StrSql, cn)
                            scmd.Parameters.AddWithValue("@branch", strgbra)
                            scmd.Parameters.AddWithValue("@trno", temp3.Rows(mm).Item(0))
                            scmd.ExecuteNonQuery()
                            StrSql = "DELETE FROM `trharfa` WHERE `branch`=@branch and trno=@trno"
                            scmd = New MySqlCommand(StrSql, cn)
                            scmd.Parameters.AddWithValue("@branch", strgbra)
                            scmd.Parameters.AddWithValue("@trno", temp3.Rows(mm).Item(0))
                            scmd.ExecuteNonQuery()
                            StrSql = "DELETE FROM `trdarfa` WHERE `branch`=@branch and trno=@trno"
                            scmd = New MySqlCommand(StrSql, cn)
                            scmd.Parameters.AddWithValue("@branch", strgbra)
                            scmd.Parameters.AddWithValue("@trno", temp3.Rows(mm).Item(0))
                            scmd.ExecuteNonQuery()
                        Next
                    End If
                Next
            End If
            temp.Rows.Clear()

            StrSql = "select `trno` from `trhsbkfa` where `branch`=@branch and `trdate`<=@date order by `trno`"
            ' All trhsbkfa headers dated by the cutoff are removed with their trdsbkfa lines, with
            ' no settlement test. Both tables are marked before either is deleted.
            scmd = New MySqlCommand(StrSql, cn)
            scmd.Parameters.AddWithValue("@branch", strgbra)
            scmd.Parameters.AddWithValue("@date", sDate)
            sdr = scmd.ExecuteReader
            While sdr.Read
                ntrno = IIf(IsDBNull(sdr("trno")), 0, sdr("trno"))
                rb = temp.NewRow
                rb(0) = ntrno
                temp.Rows.Add(rb)
            End While
            sdr.Close()

            If temp.Rows.Count > 0 Then
                For nn = 0 To temp.Rows.Count - 1
                    StrSql = "UPDATE `trhsbkfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                    scmd = New MySqlCommand(StrSql, cn)
                    scmd.Parameters.AddWithValue("@branch", strgbra)
                    scmd.Parameters.AddWithValue("@trno", temp.Rows(nn).Item(0))
                    scmd.ExecuteNonQuery()
                    StrSql = "UPDATE `trdsbkfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                    scmd = New MySqlCommand(StrSql, cn)
                    scmd.Parameters.AddWithValue("@branch", strgbra)
                    scmd.Parameters.AddWithValue("@trno", temp.Rows(nn).Item(0))
                    scmd.ExecuteNonQuery()
                    StrSql = "DELETE FROM `trhsbkfa` WHERE `branch`=@branch and trno=@trno"
                    scmd = New MySqlCommand(StrSql, cn)
                    scmd.Parameters.AddWithValue("@branch", strgbra)
                    scmd.Parameters.AddWithValue("@trno", temp.Rows(nn).Item(0))
                    scmd.ExecuteNonQuery()
                    StrSql = "DELETE FROM `trdsbkfa` WHERE `branch`=@branch and trno=@trno"
                    scmd = New MySqlCommand(StrSql, cn)
                    scmd.Parameters.AddWithValue("@branch", strgbra)
                    scmd.Parameters.AddWithValue("@trno", temp.Rows(nn).Item(0))
                    scmd.ExecuteNonQuery()
                Next
            End If
            temp.Rows.Clear()

            'AP Asset
            StrSql = "select `trno` from `trharsafa` where `tagihan`-`penerimaan`=0 and `branch`=@branch and `trdate`<=@date order by `trno`"
            ' AP Asset: trharsafa headers with tagihan equal to penerimaan and dated by the cutoff
            ' are removed, then the trharfa receipts whose inv_cons is napa and inv_no is that
            ' trno.
            scmd = New MySqlCommand(StrSql, cn)
            scmd.Parameters.AddWithValue("@branch", strgbra)
            scmd.Parameters.AddWithValue("@date", sDate)
            sdr = scmd.ExecuteReader
            While sdr.Read
                rb = temp.NewRow
                rb(0) = IIf(IsDBNull(sdr("trno")), 0, sdr("trno"))
                temp.Rows.Add(rb)
            End While
            sdr.Close()

            Dim usd As Integer

            If temp.Rows.Count > 0 Then
                For nn = 0 To temp.Rows.Count - 1
                    Try
                        ' usd takes the header trno for the two statements below; the receipt
                        ' lookup reads the same value from temp again.
                        usd = temp.Rows(nn).Item(0)
                        StrSql = "UPDATE `trharsafa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                        scmd = New MySqlCommand(StrSql, cn)
                        scmd.Parameters.AddWithValue("@branch", strgbra)
                        scmd.Parameters.AddWithValue("@trno", usd)
                        scmd.ExecuteNonQuery()
                        StrSql = "DELETE FROM `trharsafa` WHERE `branch`=@branch and trno=@trno"
                        scmd = New MySqlCommand(StrSql, cn)
                        scmd.Parameters.AddWithValue("@branch", strgbra)
                        scmd.Parameters.AddWithValue("@trno", usd)
                        scmd.ExecuteNonQuery()
                    Catch ex As Exception

                    End Try
                    ' The receipt lookup sits outside the header Try, so it runs even when marking
                    ' or deleting the trharsafa header failed.
                    temp3.Rows.Clear()
                    StrSql = "select `trno` from `trharfa` where `branch`=@branch and `inv_cons`=@code and `inv_no`=@ref"
                    scmd = New MySqlCommand(StrSql, cn)
                    scmd.Parameters.AddWithValue("@branch", strgbra)
                    scmd.Parameters.AddWithValue("@code", napa)
                    scmd.Parameters.AddWithValue("@ref", temp.Rows(nn).Item(0))
                    sdr = scmd.ExecuteReader
                    While sdr.Read
                        mm = IIf(IsDBNull(sdr("trno")), 0, sdr("trno"))
                        rb = temp3.NewRow
                        rb(0) = mm
                        temp3.Rows.Add(rb)
                    End While
                    sdr.Close()
                    If temp3.Rows.Count > 0 Then
                        ' Each receipt is handled under its own Try, like the receipt loops of the
                        ' trhsinfa and trhsopfa blocks.
                        For mm = 0 To temp3.Rows.Count - 1
                            Try
                                StrSql = "UPDATE `trharfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                                scmd = New MySqlCommand(StrSql, cn)
                                scmd.Parameters.AddWithValue("@branch", strgbra)
                                scmd.Parameters.AddWithValue("@trno", temp3.Rows(mm).Item(0))
                                scmd.ExecuteNonQuery()
                                StrSql = "UPDATE `trdarfa` SET `eop`=1 WHERE `branch`=@branch and trno=@trno"
                                scmd = New MySqlCommand(StrSql, cn)
                                scmd.Parameters.AddWithValue("@branch", strgbra)
                                scmd.Parameters.AddWithValue("@trno", temp3.Rows(mm).Item(0))
                                scmd.ExecuteNonQuery()
                                StrSql = "DELETE FROM `trharfa` WHERE `branch`=@branch and trno=@trno"
                                scmd = New MySqlCommand(StrSql, cn)
                                scmd.Parameters.AddWithValue("@branch", strgbra)
                                scmd.Parameters.AddWithValue("@trno", temp3.Rows(mm).Item(0))
                                scmd.ExecuteNonQuery()
                                StrSql = "DELETE FROM `trdarfa` WHERE `branch`=@branch and trno=@trno"
                                scmd = New MySqlCommand(StrSql, cn)
                                scmd.Parameters.AddWithValue("@branch", strgbra)
                                scmd.Parameters.AddWithValue("@trno", temp3.Rows(mm).Item(0))
                                scmd.ExecuteNonQuery()
                            Catch ex As Exception

                            End Try
                        Next

                    End If
                Next
            End If

            'Deleting Record With Zero Sisa
            Dim temps1 As New DataTable
            ' temps1 holds product and colli pairs; its two columns keep the default DataColumn
            ' type, String.
            Dim tempc3, tempc4 As DataColumn

            tempc3 = New DataColumn
            tempc4 = New DataColumn
            temps1.Columns.Add(tempc3)
            temps1.Columns.Add(tempc4)

            Dim nProduct, nColli As String
            ' Selects aging rows of the branch whose product and colli, joined into one string, no
            ' longer appear in master_stock_detail. The subquery has no branch condition, so a
            ' pair present under any branch keeps the aging row. Because zero-quantity detail rows
            ' were deleted at the start, products emptied in this closing are caught here.
            StrSql = "select a.`product`,a.`colli` from `master_stock_aging` a where concat(a.`product`,a.`colli`) not in (select concat(b.`product`,b.`colli`) from master_stock_detail b) and `branch`=@branch"
            scmd = New MySqlCommand(StrSql, cn)
            scmd.Parameters.AddWithValue("@branch", strgbra)
            sdr = scmd.ExecuteReader
            While sdr.Read
                ' A null product or colli is read as an empty string and passed on as such to the
                ' deletes below.
                nProduct = IIf(IsDBNull(sdr("product")), "", sdr("product"))
                nColli = IIf(IsDBNull(sdr("colli")), "", sdr("colli"))
                rb = temps1.NewRow
                rb(0) = nProduct
                rb(1) = nColli
                temps1.Rows.Add(rb)
            End While
            sdr.Close()

            If temps1.Rows.Count > 0 Then
                For nn = 0 To temps1.Rows.Count - 1
                    Try
                        ' The aging and serial rows of this branch for the pair are deleted under
                        ' one Try. If the aging delete fails, the serial delete for that pair is
                        ' skipped and the loop moves on.
                        StrSql = "DELETE FROM `master_stock_aging` WHERE `branch`=@branch and `product`=@product and `colli`=@colli"
                        scmd = New MySqlCommand(StrSql, cn)
                        scmd.Parameters.AddWithValue("@branch", strgbra)
                        scmd.Parameters.AddWithValue("@product", temps1.Rows(nn).Item(0))
                        scmd.Parameters.AddWithValue("@colli", temps1.Rows(nn).Item(1))
                        scmd.ExecuteNonQuery()
                        StrSql = "DELETE FROM `master_stock_serial` WHERE `branch`=@branch and `product`=@product and `colli`=@colli"
                        scmd = New MySqlCommand(StrSql, cn)
                        scmd.Parameters.AddWithValue("@branch", strgbra)
                        scmd.Parameters.AddWithValue("@product", temps1.Rows(nn).Item(0))
                        scmd.Parameters.AddWithValue("@colli", temps1.Rows(nn).Item(1))
                        scmd.ExecuteNonQuery()
                    Catch ex As Exception

                    End Try
                Next
            End If

            ' Reached only when nothing escaped to the outer Catch; the bar shows 100 until it is
            ' hidden below.
            PgrBar.Value = 100

        Catch ex As Exception
            ' Error path: the exception text is shown, BtnOk is enabled so the closing can be
            ' started again, and the bar keeps whatever value it had reached.
            MessageBox.Show("Closing Gagal,Error code " & ex.Message)
            BtnOk.Enabled = True
        End Try
        ' Runs on both paths: the connection is closed and the progress bar and cursor are
        ' restored whether or not the closing finished.
        cn.Close()
        PgrBar.Visible = False
        Me.Cursor = Cursors.Default
    End Sub

End Class
