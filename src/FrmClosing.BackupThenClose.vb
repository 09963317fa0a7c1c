' Closes an open accounting period for the current branch from one button handler. Once the BEFORE
' transfer succeeds and Pindah has run for the chosen year and month, it marks that period closed,
' reopens the next one and carries stock and balance quantities forward. It then works through
' purchases, inventory, outbound, sales and invoices in turn, flagging settled transactions with
' `eop`=1 and deleting the flagged rows. Each pass reuses the same locals (dt3, i, ii, invook,
' nrurut, cmd) and the module-level values strgbra, strusr and strgrp. A failure in the status
' update, the stock or balance steps, any reader or any batched flag update goes to the outer
' handler, which shows "Closing Gagal" and turns BtnOk back on. Failures inside the purge Try
' blocks are ignored and the run carries on.
Imports System.Data
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports MySql.Data.MySqlClient

Partial Public Class FrmClosing
    Inherits Form

    ''' <summary>
    ''' Runs the whole closing for the period selected in CboPeriode. The order matters: backup,
    ''' status change, stock carry-forward, then the purges. The later purges depend on rows already
    ''' deleted by earlier ones, such as the invoice and stock-aging cleanup.
    ''' </summary>
    Sub BtnOk_Backup()
        ' OrElse stops the check at an empty combo text, so ActiveRow is never read when nothing
        ' is chosen. Cell 5 holds the status, and only a period whose status is "O" can be closed.
        ' In either failing case the reason is shown as a tooltip and nothing is changed.
        If CboPeriode.Text = "" OrElse CboPeriode.ActiveRow.Cells(5).Text.Trim <> "O" Then
            If CboPeriode.Text = "" Then
                TTips.SetToolTip(CboPeriode, "Periode Closing belum dipilih")

            Else
                TTips.SetToolTip(CboPeriode, "Periode Harus dalam keaadaan Open")
            End If
            CboPeriode.Focus()
            Exit Sub
        End If
        ' strfilebackup is reset here, so the message at the end of the method appears only if
        ' something during this run sets it.
        strfilebackup = ""
        ' The empty Do body repeats PTransferData_all("BEFORE") until it returns True, so closing
        ' never starts before that call succeeds.
        Do
        Loop While PTransferData_all("BEFORE") <> True


        ' The progress bar climbs in fixed steps: 5, then 15 after Pindah, back to 5 after the
        ' status change, then 15, 25, 35, 45 and 55 across the sections, and 100 at the end.
        PgrBar.Visible = True
        PgrBar.Value = 5
        PgrBar.Refresh()
        Me.Cursor = Cursors.WaitCursor

        Dim Rdate As Date = CDate(CboPeriode.ActiveRow.Cells(3).Value)
        Dim dateto As Date = CDate(CboPeriode.ActiveRow.Cells(4).Value)
        Dim strdateto As String = dateto.ToString("yyyyMMdd")
        Dim dt1, dt2 As New DataTable
        Dim bind1, bind2 As DataColumn
        bind1 = New DataColumn
        bind2 = New DataColumn
        bind1.DataType = Type.GetType("System.Int32")
        dt1.Columns.Add(bind1)
        bind2.DataType = Type.GetType("System.Int32")
        dt2.Columns.Add(bind2)
      
        ' The month is padded to two digits: Right("00" + "3", 2) gives "03". For year 2024, month
        ' 3, the label therefore ends with the trimmed branch code followed by "202403".
        Label3.Text = "Backup " + StrdbMain + " ke " + strgbra.Trim + CboPeriode.ActiveRow.Cells(1).Value.ToString & Microsoft.VisualBasic.Right("00" + CboPeriode.ActiveRow.Cells(2).Value.ToString, 2)
        Label3.Refresh()
        ' Pindah gets the year from cell 1 and the month from cell 2 of the selected row. It runs
        ' before the database connection below is opened.
        Pindah(CInt(CboPeriode.ActiveRow.Cells(1).Value), CInt(CboPeriode.ActiveRow.Cells(2).Value))
        PgrBar.Value += 10
        PgrBar.Refresh()

        Label3.Text = "Backup Data Selesai "

        Dim NorneMex1 As New NorneMex
        Dim NorneMexTra1 As New ObteNiaTra
        Dim cmd As New MySqlCommand
        Dim cmd1 As New MySqlCommand
        Dim DR As MySqlDataReader
        Dim con As New MySqlConnection
        Dim sqlstr As String
        Dim yr, ms As Integer
        ' Every statement below runs on this single connection, which is closed after the outer
        ' Try whatever the outcome.
        con = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            con.Open()

            ' BtnOk stays disabled after a successful closing and is turned back on only in the
            ' outer Catch, so a failed run can be started again.
            BtnOk.Enabled = False

            Try
                ' Marks the chosen period closed ('C'). A failure here is passed on to the
                ' "Closing Gagal" message, so the carry-forward and purges below do not run.
                sqlstr = "UPDATE `master_periode` SET `user_update`=@usr,`grpu`=@grp,`status`='C' " _
                        & "WHERE `branch`=@bra and `year`=@yr and " _
                        & "`month`=@ms"


                cmd = New MySqlCommand(sqlstr, con)
                cmd.Parameters.AddWithValue("@usr", strusr)
                cmd.Parameters.AddWithValue("@grp", strgrp)
                cmd.Parameters.AddWithValue("@bra", strgbra)
                cmd.Parameters.AddWithValue("@yr", CboPeriode.ActiveRow.Cells(1).Value)
                cmd.Parameters.AddWithValue("@ms", CboPeriode.ActiveRow.Cells(2).Value)
                cmd.CommandTimeout = 1000
                cmd.ExecuteNonQuery()


            Catch ex As Exception
                ' Rethrowing sends the error to the outer handler, which skips every later step.
                Throw
            End Try

            ' Scans the branch's periods in year and month order to find the one after the period
            ' just closed. ok becomes True on the matching row, but the loop only exits on the
            ' next Read, after yr and ms have been overwritten with the following row's values.
            Dim ok As Boolean = False
            PgrBar.Value = 5
            PgrBar.Refresh()
            sqlstr = "select `year`,`month`,`date_from`,`date_to`,`status` from `master_periode` where `branch`=@bra order by `year`,`month`"
            cmd = New MySqlCommand(sqlstr, con)
            cmd.Parameters.AddWithValue("@bra", strgbra)
            DR = cmd.ExecuteReader
            Do While DR.Read

                yr = IIf(IsDBNull(DR!year) = True, 0, DR!year)
                ms = IIf(IsDBNull(DR!month) = True, 0, DR!month)
                Dim stat As String = IIf(IsDBNull(DR!status) = True, "", DR!status)

                ' Example: the periods are 2023/11, 2023/12 and 2024/1, and 2023/12 is being
                ' closed. Row 11 does not match. Row 12 sets ok. Row 1 is read, its yr and ms are
                ' stored, and the loop exits with yr=2024 and ms=1.
                If ok = True Then Exit Do
                If yr = CboPeriode.ActiveRow.Cells(1).Value And ms = CboPeriode.ActiveRow.Cells(2).Value Then
                    ok = True
                End If

           
            Loop
            DR.Close()
            ' If the closed period is the last row, the reader runs out while yr and ms still
            ' equal the selected period, so this test is False and no period is reopened. If the
            ' period is not found at all, ok stays False and nothing is reopened either.
            If ok = True AndAlso Not (yr = CboPeriode.ActiveRow.Cells(1).Value And ms = CboPeriode.ActiveRow.Cells(2).Value) Then
                ' The year and month come from the database as integers and are joined into the
                ' SQL text, while the user, group and branch are passed as parameters.
                sqlstr = "UPDATE `master_periode` SET `user_update`=@usr,`grpu`=@grp,`status`='O' " _
                        & "WHERE branch=@bra and `year`=" + CStr(yr) + " and " _
                        & "`month`=" + CStr(ms) + ""


                cmd = New MySqlCommand(sqlstr, con)
                cmd.Parameters.AddWithValue("@usr", strusr)
                cmd.Parameters.AddWithValue("@grp", strgrp)
                cmd.Parameters.AddWithValue("@bra", strgbra)
                cmd.CommandTimeout = 1000
                cmd.ExecuteNonQuery()
            End If


            Label3.Text = "Closing Stok (Pindah ke Saldo Awal)"
            Try

                ' The first statement removes stock rows where all four quantities are zero,
                ' before the carry-forward below. Both statements run in one ExecuteNonQuery and
                ' share @bra.
                sqlstr = "DELETE FROM `master_stock_branch` WHERE `branch`=@bra AND `bbq`=0 AND `qty`=0 AND `qop`=0 AND `qfop`=0; "
                sqlstr = sqlstr + " DELETE FROM `master_stock_detail` WHERE `branch`=@bra AND `bbq`=0 AND `qty`=0 AND `qop`=0 AND `qfop`=0; "
                cmd = New MySqlCommand(sqlstr, con)
                cmd.Parameters.AddWithValue("@bra", strgbra)
                cmd.ExecuteNonQuery()

                ' Carries quantities into the opening balance: a row with `qty`=7 and `qop`=3 gets
                ' `bbq`=10, and `bbq_mutasi` takes `qty_mutasi`. Only rows with a positive value
                ' in at least one of the four quantity columns are touched.
                sqlstr = "UPDATE `master_stock_branch` SET `user_update`=@usr,`grpu`=@grp,`bbq`=`qty`+`qop`,`bbq_mutasi`=`qty_mutasi` WHERE `branch`=@bra AND (`bbq`>0 OR `qty`>0 OR `bbq_mutasi`>0 OR `qty_mutasi`>0); "
                sqlstr = sqlstr & " UPDATE `master_stock_detail` SET `user_update`=@usr,`grpu`=@grp,`eop`=1,`bbq`=`qty`+`qop`,`bbq_mutasi`=`qty_mutasi` WHERE `branch`=@bra AND (`bbq`>0 OR `qty`>0 OR `bbq_mutasi`>0 OR `qty_mutasi`>0); "

                cmd = New MySqlCommand(sqlstr, con)
                cmd.Parameters.AddWithValue("@usr", strusr)
                cmd.Parameters.AddWithValue("@grp", strgrp)
                cmd.Parameters.AddWithValue("@bra", strgbra)
                cmd.ExecuteNonQuery()

                ' Clears the `eop` marker that the detail update above sets to 1. Unlike the two
                ' statements above, this one has no branch condition.
                sqlstr = "UPDATE `master_stock_detail` SET `user_update`=@usr,`grpu`=@grp,`eop`=0 WHERE `eop`=1 "
                cmd = New MySqlCommand(sqlstr, con)
                cmd.Parameters.AddWithValue("@usr", strusr)
                cmd.Parameters.AddWithValue("@grp", strgrp)
                cmd.CommandTimeout = 1000
                cmd.ExecuteNonQuery()

            Catch myerror As Exception
                Throw
            End Try

            Try
                ' The three balance tables get the same carry-forward: `bbq` takes the current
                ' `saldo` wherever either value is positive.
                sqlstr = "UPDATE `master_sev_tld` SET `user_update`=@usr,`grpu`=@grp,`bbq`=`saldo` WHERE `branch`=@bra AND (`bbq`>0 OR `saldo`>0); "
                sqlstr = sqlstr & " UPDATE `master_sev_sd` SET `user_update`=@usr,`grpu`=@grp,`bbq`=`saldo` WHERE `branch`=@bra AND (`bbq`>0 OR `saldo`>0); "
                sqlstr = sqlstr & " UPDATE `master_sev_rs` SET `user_update`=@usr,`grpu`=@grp,`bbq`=`saldo` WHERE `branch`=@bra AND (`bbq`>0 OR `saldo`>0); "
                cmd = New MySqlCommand(sqlstr, con)
                cmd.Parameters.AddWithValue("@usr", strusr)
                cmd.Parameters.AddWithValue("@grp", strgrp)
                cmd.Parameters.AddWithValue("@bra", strgbra)
                cmd.CommandTimeout = 1000
                cmd.ExecuteNonQuery()
            Catch myerror As Exception
                Throw
            End Try
            PgrBar.Value += 10
            PgrBar.Refresh()

            Label3.Text = "Closing Pembelian"
            Label3.Refresh()

            ' dt3 is the shared work table for every later section. Column 0 holds the transaction
            ' number and columns 1 and 2 hold the remaining amounts; a line counts as settled when
            ' its remainder is zero or less.
            Dim dt3 As New DataTable
            Dim bind3, bind4, bind5 As DataColumn
            bind3 = New DataColumn
            bind4 = New DataColumn
            bind5 = New DataColumn
            ' F_formcode gives the form codes that are later passed as @refwpb, @refwkb, @refwso
            ' and @refinp. They match linked documents through `ref_cons` and `ref_no`.
            Dim refwpb As String = NorneMexTra1.F_formcode("WPB")
            Dim refwkb As String = NorneMexTra1.F_formcode("WKB")
            Dim refpof As String = NorneMexTra1.F_formcode("POF")
            Dim refinv As String = NorneMexTra1.F_formcode("INV")
            Dim refinp As String = NorneMexTra1.F_formcode("INP")
            Dim refwso As String = NorneMexTra1.F_formcode("WSO")
            Dim refapa As String = NorneMexTra1.F_formcode("APA")
            Dim nrurut As Integer
            Dim invook As Boolean
            Dim rw As DataRow
            Dim pcno, updcmd As String
            Dim i, ii As Integer
            Dim tgh, bay, sisa, qty, qty_del, qty_issue, qty_receive As Decimal

            bind3.DataType = Type.GetType("System.Int32")
            bind4.DataType = Type.GetType("System.Decimal")
            bind5.DataType = Type.GetType("System.Decimal")
            dt3.Columns.Add(bind3)
            dt3.Columns.Add(bind4)
            dt3.Columns.Add(bind5)
            dt3.Rows.Clear()

            'wpofa
            sqlstr = "select a.`trno`,a.`tagihan`,a.`pembayaran`,b.`product`,b.`qty`,b.`qty_del`,b.`qty_issue`,b.`qty_receive` from `trhpofa` a,`trdpofa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@bra and a.`trdate`<='" + strdateto + "' order by a.`trno`"
            ' The query loads one row per detail line of each header dated on or before the period
            ' end. It is ordered by `trno`, which the grouping loop below needs so that all lines
            ' of one transaction sit next to each other.
            cmd = New MySqlCommand(sqlstr, con)
            cmd.Parameters.AddWithValue("@bra", strgbra)
            DR = cmd.ExecuteReader
            Do While DR.Read
                nrurut = IIf(IsDBNull(DR!trno) = True, 0, DR!trno)
                tgh = If(IsDBNull(DR("tagihan")), 0D, DR.GetDecimal("tagihan"))
                bay = If(IsDBNull(DR("pembayaran")), 0D, DR.GetDecimal("pembayaran"))
                qty = If(IsDBNull(DR("qty")), 0D, DR.GetDecimal("qty"))
                qty_del = If(IsDBNull(DR("qty_del")), 0D, DR.GetDecimal("qty_del"))
                qty_issue = If(IsDBNull(DR("qty_issue")), 0D, DR.GetDecimal("qty_issue"))
                qty_receive = If(IsDBNull(DR("qty_receive")), 0D, DR.GetDecimal("qty_receive"))
                ' The header's `tagihan` and `pembayaran` repeat on every detail line. Column 1 is
                ' the unpaid amount and column 2 the outstanding quantity, for example 10 - (6 +
                ' 4) = 0.
                rw = dt3.NewRow
                rw(0) = nrurut
                rw(1) = tgh - bay
                rw(2) = qty - (qty_del + qty_issue)
                dt3.Rows.Add(rw)
            Loop
            DR.Close()
            If dt3.Rows.Count > 0 Then
                pcno = ""
                ' Walks dt3 one `trno` group at a time. invook stays True only if every line of
                ' the group has both remainders at or below zero. Once it turns False it stays
                ' False, because of the AndAlso.
                For i = 0 To dt3.Rows.Count - 1
                    nrurut = dt3.Rows.Item(i).Item(0)
                    ii = 0
                    invook = True
                    For ii = i To dt3.Rows.Count - 1
                        If nrurut = dt3.Rows.Item(ii).Item(0) Then
                            If invook AndAlso dt3.Rows.Item(ii).Item(1) <= 0 And dt3.Rows.Item(ii).Item(2) <= 0 Then
                                invook = True
                            Else
                                invook = False
                            End If

                        Else
                            ' On the first row of the next transaction, ii steps back to the last
                            ' row of the current group. The outer Next then moves i onto the new
                            ' group. When the inner loop instead runs to the end of the table, ii
                            ' ends at Rows.Count and the outer loop finishes.
                            ii = ii - 1
                            Exit For
                        End If

                    Next
                    ' Example: the rows are trno 5 with remainders (0,0), trno 5 with (2,0), and
                    ' trno 8 with (0,0). The group for 5 fails on its second row and i jumps to 1.
                    ' The next pass starts at row 2, so only trno 8 is flagged.
                    i = ii
                    If invook = True Then

                        Try
                            ' Flag statements are joined into one SQL string and run in a single
                            ' ExecuteNonQuery. The numeric `trno` goes into the text, while @bra
                            ' is bound once for all statements.
                            sqlstr = " UPDATE `trhpofa` SET `eop`=1 WHERE `branch`=@bra and trno=" + CStr(nrurut) + "; "
                            pcno = pcno + sqlstr
                        Catch ex As Exception

                        End Try

                    End If
                Next

                If pcno <> "" Then
                    cmd = New MySqlCommand(pcno, con)
                    cmd.Parameters.AddWithValue("@bra", strgbra)
                    cmd.ExecuteNonQuery()

                End If

                dt3.Rows.Clear()

                Try
                    ' Deletes every `trhpofa` row flagged `eop`=1; this statement has no branch
                    ' condition. Any error here is ignored.
                    sqlstr = "DELETE FROM `trhpofa` WHERE `eop`=1"

                    cmd = New MySqlCommand(sqlstr, con)
                    cmd.ExecuteNonQuery()

                Catch ex As Exception

                End Try

            End If

            PgrBar.Value += 10
            PgrBar.Refresh()

            'poffa

            Try
                ' This table is settled from its header columns alone: nothing left to bill and
                ' nothing left to deliver, dated on or before the period end.
                sqlstr = "UPDATE `trhposfa` SET `eop`=1 WHERE (`tagihan`-`pembayaran`)=0 and (`qty`-`qty_del`)=0 and `branch`=@bra and `trdate`<='" + strdateto + "'"

                cmd1 = New MySqlCommand(sqlstr, con)
                cmd1.Parameters.AddWithValue("@bra", strgbra)
                cmd1.ExecuteNonQuery()

                sqlstr = "DELETE FROM `trhposfa` WHERE `eop`=1"
                cmd1 = New MySqlCommand(sqlstr, con)
                cmd1.ExecuteNonQuery()
            Catch ex As Exception

            End Try

            'inbound,received,bba,
            dt3.Rows.Clear()
            Label3.Text = "Closing Inventory"
            Label3.Refresh()
            sqlstr = ""

            Try
                ' These four tables are flagged by date alone, with no remainder check, and
                ' `trhsrnefa` only for type '002'.
                sqlstr = "UPDATE `trhsrnefa` SET `eop`=1 WHERE type='002' and `branch`=@bra and `trdate`<='" + strdateto + "'; "
                sqlstr = sqlstr + " UPDATE `trhsinefa` SET `eop`=1 WHERE `branch`=@bra and `trdate`<='" + strdateto + "'; "
                sqlstr = sqlstr + " UPDATE `trhsrnefb` SET `eop`=1 WHERE `branch`=@bra and `trdate`<='" + strdateto + "'; "
                sqlstr = sqlstr + " UPDATE `trhsafa` SET `eop`=1 WHERE `branch`=@bra and `trdate`<='" + strdateto + "'; "
                cmd1 = New MySqlCommand(sqlstr, con)
                cmd1.Parameters.AddWithValue("@bra", strgbra)
                cmd.CommandTimeout = 1000
                cmd1.ExecuteNonQuery()

                sqlstr = "DELETE FROM `trhsrnefa` WHERE `eop`=1; "
                sqlstr = sqlstr + " DELETE FROM `trhsinefa` WHERE `eop`=1; "
                sqlstr = sqlstr + " DELETE FROM `trhsrnefb` WHERE `eop`=1; "
                sqlstr = sqlstr + " DELETE FROM `trhsafa` WHERE `eop`=1; "
                cmd1 = New MySqlCommand(sqlstr, con)
                cmd.CommandTimeout = 1000
                cmd1.ExecuteNonQuery()

            Catch ex As Exception

            End Try

            'inbound reguler
            sqlstr = "select a.`trno`,b.`product`,b.`colli`,b.`qty`,b.`qty2` from `trhsrnfa` a, `trdsrnfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and (a.`type`='002' or a.`type`='004' or a.`type`='006' or a.`type`='007') and a.`branch`=@bra and a.`trdate`<='" + strdateto + "' order by a.`trno`"
            ' Regular inbound transactions of types 002, 004, 006 and 007 are settled when `qty`
            ' minus `qty2` is zero or less on every line.
            cmd = New MySqlCommand(sqlstr, con)
            cmd.Parameters.AddWithValue("@bra", strgbra)
            DR = cmd.ExecuteReader
            dt3.Rows.Clear()
            Do While DR.Read
                nrurut = IIf(IsDBNull(DR!trno) = True, 0, DR!trno)
                qty = If(IsDBNull(DR("qty")), 0D, DR.GetDecimal("qty"))
                qty_del = If(IsDBNull(DR("qty2")), 0D, DR.GetDecimal("qty2"))
                rw = dt3.NewRow
                rw(0) = nrurut
                rw(1) = qty - qty_del 'qty - qty2
                dt3.Rows.Add(rw)
            Loop
            DR.Close()
            If dt3.Rows.Count > 0 Then
                updcmd = ""
                For i = 0 To dt3.Rows.Count - 1
                    nrurut = dt3.Rows.Item(i).Item(0)
                    ii = 0
                    invook = True
                    For ii = i To dt3.Rows.Count - 1
                        If nrurut = dt3.Rows.Item(ii).Item(0) Then

                            If invook AndAlso dt3.Rows.Item(ii).Item(1) <= 0 Then
                                invook = True

                            Else
                                invook = False
                            End If

                        Else
                            ii = ii - 1
                            Exit For
                        End If

                    Next
                    i = ii
                    If invook = True Then

                        Try
                            sqlstr = "UPDATE `trhsrnfa` SET `eop`=1 WHERE `branch`=@bra and trno=" + CStr(nrurut) + "; "
                            updcmd = updcmd + sqlstr
                            dt1.Rows.Clear()
                            ' A settled inbound also flags the `trhsinfa` rows whose `ref_cons` is
                            ' the WPB form code and whose `ref_no` is this transaction number.
                            sqlstr = "UPDATE `trhsinfa` SET `eop`=1 WHERE `branch`=@bra and `ref_cons`=@refwpb and `ref_no`=" + CStr(nrurut) + "; "
                            updcmd = updcmd + sqlstr
                        Catch ex As Exception

                        End Try

                    End If
                Next
                dt3.Rows.Clear()
                ' The whole batch is sent only if at least one transaction was settled. An error
                ' here is not caught locally and ends the closing through the outer handler.
                If updcmd <> "" Then
                    cmd = New MySqlCommand(updcmd, con)
                    cmd.Parameters.AddWithValue("@bra", strgbra)
                    cmd.Parameters.AddWithValue("@refwpb", refwpb)
                    cmd.ExecuteNonQuery()

                End If

                Try
                    ' The flagged inbound rows and the linked `trhsinfa` rows are deleted
                    ' together, and any error here is ignored.
                    sqlstr = "DELETE FROM `trhsrnfa` WHERE `eop`=1; "
                    sqlstr = sqlstr + " DELETE FROM `trhsinfa` WHERE `eop`=1; "
                    cmd1 = New MySqlCommand(sqlstr, con)
                    cmd.CommandTimeout = 1000
                    cmd1.ExecuteNonQuery()
                Catch ex As Exception

                End Try

            End If

            PgrBar.Value += 10
            PgrBar.Refresh()

            ' inbound adjustment
            sqlstr = "select a.`trno`,b.`product`,b.`colli`,b.`location`,b.`qty`,b.`qty2` from `trhsinfa` a, `trdsinfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and (a.`type`='002' or a.`type`='004' or a.`type`='006' or a.`type`='008' or a.`type`='009' or a.`type`='010' or a.`type`='011') and a.`branch`=@bra and a.`trdate`<='" + strdateto + "' order by a.`trno`"
            ' A second pass over `trhsinfa` for types 002, 004, 006 and 008 to 011. Rows already
            ' deleted by the previous section no longer appear here.
            cmd = New MySqlCommand(sqlstr, con)
            cmd.Parameters.AddWithValue("@bra", strgbra)
            DR = cmd.ExecuteReader
            dt3.Rows.Clear()
            Do While DR.Read
                nrurut = IIf(IsDBNull(DR!trno) = True, 0, DR!trno)
                qty = If(IsDBNull(DR("qty")), 0D, DR.GetDecimal("qty"))
                qty_del = If(IsDBNull(DR("qty2")), 0D, DR.GetDecimal("qty2"))
                rw = dt3.NewRow
                rw(0) = nrurut
                rw(1) = qty - qty_del 'qty - qty2
                dt3.Rows.Add(rw)
            Loop
            DR.Close()
            If dt3.Rows.Count > 0 Then
                updcmd = ""
                For i = 0 To dt3.Rows.Count - 1
                    nrurut = dt3.Rows.Item(i).Item(0)
                    ii = 0
                    invook = True
                    For ii = i To dt3.Rows.Count - 1
                        If nrurut = dt3.Rows.Item(ii).Item(0) Then

                            If invook AndAlso dt3.Rows.Item(ii).Item(1) <= 0 Then
                                invook = True

                            Else
                                invook = False
                            End If

                        Else
                            ii = ii - 1
                            Exit For
                        End If

                    Next
                    i = ii
                    If invook = True Then

                        Try
                            sqlstr = " UPDATE `trhsinfa` SET `eop`=1 WHERE `branch`=@bra and trno=" + CStr(nrurut) + "; "
                            updcmd = updcmd + sqlstr

                            ' A settled adjustment flags linked rows in two tables: `trhsrnfa`
                            ' through the WPB code and `trhinvfa` through the WKB code. Each is
                            ' matched by `ref_no`.
                            sqlstr = " UPDATE `trhsrnfa` SET `eop`=1 WHERE `branch`=@bra and `ref_cons`=@refwpb and `ref_no`=" + CStr(nrurut) + "; "
                            updcmd = updcmd + sqlstr
                            sqlstr = " UPDATE `trhinvfa` SET `eop`=1 WHERE `branch`=@bra and `ref_cons`=@refwkb and `ref_no`=" + CStr(nrurut) + "; "
                            updcmd = updcmd + sqlstr
                        Catch ex As Exception

                        End Try

                    End If
                Next
                dt3.Rows.Clear()

                If updcmd <> "" Then
                    cmd = New MySqlCommand(updcmd, con)
                    cmd.Parameters.AddWithValue("@bra", strgbra)
                    cmd.Parameters.AddWithValue("@refwpb", refwpb)
                    cmd.Parameters.AddWithValue("@refwkb", refwkb)
                    cmd.ExecuteNonQuery()

                End If

                Try
                    ' Deletes the flagged rows from all three tables, including rows flagged by
                    ' earlier sections that are still present.
                    sqlstr = "DELETE FROM `trhsinfa` WHERE `eop`=1; "
                    sqlstr = sqlstr + " DELETE FROM `trhsrnfa` WHERE `eop`=1; "
                    sqlstr = sqlstr + " DELETE FROM `trhinvfa` WHERE `eop`=1; "
                    cmd = New MySqlCommand(sqlstr, con)
                    cmd.CommandTimeout = 1000
                    cmd.ExecuteNonQuery()

                Catch ex As Exception

                End Try

            End If
            PgrBar.Value += 10
            PgrBar.Refresh()

            'outbound
            sqlstr = "select a.`trno`,b.`product`,b.`colli`,b.`qty_selisih`,b.`qty2` from `trhsopfa` a,`trdsopfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@bra and a.`trdate`<='" + strdateto + "' order by a.`trno`"
            ' Outbound lines are settled when `qty_selisih` minus `qty2` is zero or less.
            cmd = New MySqlCommand(sqlstr, con)
            cmd.Parameters.AddWithValue("@bra", strgbra)
            DR = cmd.ExecuteReader
            dt3.Rows.Clear()
            Do While DR.Read
                nrurut = IIf(IsDBNull(DR!trno) = True, 0, DR!trno)
                qty = If(IsDBNull(DR("qty_selisih")), 0D, DR.GetDecimal("qty_selisih"))
                qty_del = If(IsDBNull(DR("qty2")), 0D, DR.GetDecimal("qty2"))
                rw = dt3.NewRow
                rw(0) = nrurut
                rw(1) = qty - qty_del 'qty - (qty2)
                dt3.Rows.Add(rw)
            Loop
            DR.Close()
            If dt3.Rows.Count > 0 Then
                updcmd = ""
                For i = 0 To dt3.Rows.Count - 1
                    nrurut = dt3.Rows.Item(i).Item(0)
                    ii = 0
                    invook = True
                    For ii = i To dt3.Rows.Count - 1
                        If nrurut = dt3.Rows.Item(ii).Item(0) Then

                            If invook AndAlso dt3.Rows.Item(ii).Item(1) <= 0 Then
                                invook = True

                            Else
                                invook = False
                            End If

                        Else
                            ii = ii - 1
                            Exit For
                        End If

                    Next
                    i = ii
                    If invook = True Then

                        Try
                            sqlstr = "UPDATE `trhsopfa` SET `eop`=1 WHERE `branch`=@bra and trno=" + CStr(nrurut) + "; "
                            updcmd = updcmd + sqlstr

                            ' Linked `trhsrnfa` rows are matched through the WSO form code.
                            sqlstr = " UPDATE `trhsrnfa` SET `eop`=1 WHERE `branch`=@bra and `ref_cons`=@refwso and `ref_no`=" + CStr(nrurut) + "; "
                            updcmd = updcmd + sqlstr
                            ' Unlike the `trhsrnfa` link above, a linked invoice is flagged only
                            ' when `tagihan` minus `penerimaan` is exactly zero, so partly paid
                            ' invoices survive the purge.
                            sqlstr = " UPDATE `trhinvfa` SET `eop`=1 WHERE (`tagihan`-`penerimaan`=0) and  `branch`=@bra and `ref_cons`=@refwso and `ref_no`=" + CStr(nrurut) + "; "
                            updcmd = updcmd + sqlstr
                        Catch ex As Exception

                        End Try

                    End If
                Next
                dt3.Rows.Clear()


                If updcmd <> "" Then
                    cmd = New MySqlCommand(updcmd, con)
                    cmd.Parameters.AddWithValue("@bra", strgbra)
                    cmd.Parameters.AddWithValue("@refwso", refwso)
                    cmd.ExecuteNonQuery()

                End If

                Try
                    sqlstr = " DELETE FROM `trhsopfa` WHERE `eop`=1; "
                    sqlstr = sqlstr + " DELETE FROM `trhsrnfa` WHERE `eop`=1; "
                    sqlstr = sqlstr + " DELETE FROM `trhinvfa` WHERE `eop`=1; "
                    cmd = New MySqlCommand(sqlstr, con)
                    cmd.CommandTimeout = 1000
                    cmd.ExecuteNonQuery()

                    
                Catch ex As Exception

                End Try

            End If
            PgrBar.Value += 10
            PgrBar.Refresh()

            'sales
            Label3.Text = "Closing Penjualan"
            Label3.Refresh()
            sqlstr = "select a.`trno`,b.`product`,b.`colli`,(b.`saldo_awal`+b.`minta1`+b.`minta2`)-(b.`tarik`+b.`jual`) as `sisax`,b.`sisa`  from `trhppjfa` a,`trdppjfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@bra and a.`trdate`<='" + strdateto + "' order by a.`trno`"
            ' `sisax` is computed in SQL. For example, 10 + 5 + 0 - (3 + 10) = 2 against a `sisa`
            ' of 2 leaves 0, so that line counts as settled.
            cmd = New MySqlCommand(sqlstr, con)
            cmd.Parameters.AddWithValue("@bra", strgbra)
            DR = cmd.ExecuteReader
            dt3.Rows.Clear()
            Do While DR.Read
                nrurut = IIf(IsDBNull(DR!trno) = True, 0, DR!trno)
                qty = If(IsDBNull(DR("sisax")), 0D, DR.GetDecimal("sisax"))
                qty_del = If(IsDBNull(DR("sisa")), 0D, DR.GetDecimal("sisa"))
                rw = dt3.NewRow
                rw(0) = nrurut
                rw(1) = qty - qty_del 'saldo awal+minta1+minta2-(tarik+jual)-sisa
                dt3.Rows.Add(rw)
            Loop
            DR.Close()
            If dt3.Rows.Count > 0 Then
                updcmd = ""
                For i = 0 To dt3.Rows.Count - 1
                    nrurut = dt3.Rows.Item(i).Item(0)
                    ii = 0
                    invook = True
                    For ii = i To dt3.Rows.Count - 1
                        If nrurut = dt3.Rows.Item(ii).Item(0) Then

                            If invook AndAlso dt3.Rows.Item(ii).Item(1) <= 0 Then
                                invook = True

                            Else
                                invook = False
                            End If

                        Else
                            ii = ii - 1
                            Exit For
                        End If

                    Next
                    i = ii
                    If invook = True Then

                        Try
                            sqlstr = "UPDATE `trhppjfa` SET `eop`=1 WHERE `branch`=@bra and trno=" + CStr(nrurut) + "; "
                            updcmd = updcmd + sqlstr
                            ' Invoices linked through the INP form code are flagged only when
                            ' fully received.
                            sqlstr = "UPDATE `trhinvfa` SET `eop`=1 WHERE (`tagihan`-`penerimaan`=0) and `branch`=@bra and `ref_cons`=@refinp and `ref_no`=" + CStr(nrurut) + "; "
                            updcmd = updcmd + sqlstr
                        Catch ex As Exception

                        End Try

                    End If
                Next
                dt3.Rows.Clear()

                If updcmd <> "" Then
                    cmd = New MySqlCommand(updcmd, con)
                    cmd.Parameters.AddWithValue("@bra", strgbra)
                    cmd.Parameters.AddWithValue("@refinp", refinp)
                    cmd.CommandTimeout = 1000
                    cmd.ExecuteNonQuery()
                End If

                Try
                    sqlstr = "DELETE FROM `trhppjfa` WHERE `eop`=1; "
                    sqlstr = sqlstr + " DELETE FROM `trhinvfa` WHERE `eop`=1; "

                    cmd1 = New MySqlCommand(sqlstr, con)
                    cmd.CommandTimeout = 1000
                    cmd1.ExecuteNonQuery()

                Catch ex As Exception

                End Try

            End If

            'invoice , bkk, bkm , pemakaian
            Try
                ' Invoices of types 001 to 005 are purged once fully received. Type 006 is purged
                ' only when its `ref_no` no longer exists in `trhppjfa`, which includes sales
                ' documents deleted by the section above.
                sqlstr = "UPDATE `trhinvfa` SET `eop`=1 WHERE (`type` between '001' and '005') and `tagihan`-`penerimaan`=0 and `branch`=@bra and `trdate`<='" + strdateto + "' order by `trno`; "
                sqlstr = sqlstr + " UPDATE `trhinvfa` SET `eop`=1 WHERE type='006' and `tagihan`-`penerimaan`=0 and `branch`=@bra and `trdate`<='" + strdateto + "' and `ref_no` not in (select `trno` from trhppjfa); "
                ' `trhsbkfa` is flagged by date alone, and `trharsafa` only when fully received.
                sqlstr = sqlstr + " UPDATE `trhsbkfa` SET `eop`=1 WHERE `branch`=@bra and `trdate`<='" + strdateto + "'; "
                sqlstr = sqlstr + " UPDATE `trharsafa` SET `eop`=1 WHERE `tagihan`-`penerimaan`=0 and `branch`=@bra and `trdate`<='" + strdateto + "'; "

                cmd = New MySqlCommand(sqlstr, con)
                cmd.Parameters.AddWithValue("@bra", strgbra)
                cmd.ExecuteNonQuery()

                sqlstr = "DELETE FROM `trhinvfa` WHERE `eop`=1; "
                sqlstr = sqlstr + " DELETE FROM `trhsbkfa` WHERE `eop`=1; "

                sqlstr = sqlstr + " DELETE FROM `trharsafa` WHERE `eop`=1; "
                ' Aging and serial rows are removed when their product and colli pair has no row
                ' left in `master_stock_detail`. That pair set was reduced by the zero-stock
                ' deletion at the start of closing.
                sqlstr = sqlstr + " DELETE FROM `master_stock_aging` WHERE `branch`=@bra and concat(`product`,`colli`) not in (select concat(`product`,`colli`) from master_stock_detail); "
                sqlstr = sqlstr + " DELETE FROM `master_stock_serial` WHERE `branch`=@bra and concat(`product`,`colli`) not in (select concat(`product`,`colli`) from master_stock_detail); "

                cmd = New MySqlCommand(sqlstr, con)
                cmd.Parameters.AddWithValue("@bra", strgbra)
                cmd.CommandTimeout = 1000
                cmd.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            Try

            Catch myerror As Exception

            End Try
            Try

            Catch myerror As Exception

            End Try
            Try

            Catch myerror As Exception

            End Try
            PgrBar.Value = 100
            PgrBar.Refresh()

            ' Rebuilds the list of open periods, now that one period has been closed and possibly
            ' another reopened.
            Me.DtPeriod.Rows.Clear()
   
            sqlstr = "select `year`,`month`,`date_from`,`date_to`,`status` from `master_periode` "
            sqlstr = sqlstr + "where `status`='O' order by `year`,`month`"
            cmd = New MySqlCommand(sqlstr, con)
            DR = cmd.ExecuteReader
            Do While DR.Read
                Dim rows As DataRow = DtPeriod.NewRow()
                ' The column layout matches the CboPeriode cells read at the top: 1 is the year, 2
                ' the month, 3 and 4 the start and end dates, and 5 the status.
                rows(1) = IIf(IsDBNull(DR.GetInt32("year")) = True, 0, DR.GetInt32("year"))
                rows(2) = IIf(IsDBNull(DR.GetInt32("month")) = True, 0, DR.GetInt32("month"))
                Dim RFdate As Date = CDate(DR.Item("date_from"))
                Dim Rtdate As Date = CDate(DR.Item("date_to"))
                rows(3) = RFdate.Date
                rows(4) = Rtdate.Date
                rows(5) = IIf(IsDBNull(DR!status) = True, "", DR!status)
                ' Takes three letters per month from the string: month 3 gives start (3 - 1) * 3 +
                ' 1 = 7, which is "MAR". Row 0 then reads like "2024 MAR ( from - to)".
                rows(0) = rows(1) & " " & Mid("JANFEBMARAPRMEIJUNJULAGUSEPOKTNOVDES", CInt((rows(2) - 1) * 3 + 1), 3) & " ( " & RFdate.Date & " - " & Rtdate.Date & ")"

                Me.DtPeriod.Rows.Add(rows)
            Loop
            DR.Close()
            ' Clearing the text means the next click fails the check at the top until a period is
            ' picked again.
            CboPeriode.Text = ""


            Label3.Text = "Closing Selesai"

        Catch ex As Exception
            ' Shows the error text and re-enables BtnOk. Changes already executed before the error
            ' remain in the database.
            MessageBox.Show("Closing Gagal,Error code " + ex.Message)
            BtnOk.Enabled = True
        End Try
        ' This cleanup runs on both success and failure, because the outer Catch does not exit the
        ' method.
        con.Close()
        PgrBar.Visible = False
        ' The AFTER transfer runs once, and its result is not checked, unlike the retried BEFORE
        ' call.
        PTransferData_all("AFTER")
        ' The notice appears only if strfilebackup was set to a file name during this run.
        If strfilebackup <> "" Then
            MessageBox.Show("File yang dibackup " + strfilebackup + " di drive C:\ harus ditransfer ke HO")
        End If
        Me.Cursor = Cursors.Default

    End Sub

End Class
