' Closes the accounting period chosen in CboPeriode and prepares the one after it, all inside the
' BtnOk click handler. After validation and a confirmation, it marks the period 'C' in
' master_periode and inserts twelve months for the next year when the branch has none. It then
' runs the pre-closing transfer, canvasser and backup helpers, repeating each until it reports
' success; the transfer and backup steps also let the user cancel. A second connection clears the
' SMS tables, opens the following period and recalculates opening balances. It then flags with
' eop=1 and deletes purchase, inventory, sales and PPJ records that are finished or dated up to
' the period end, looping over DtBranch or handling only the current branch depending on
' StrAllBranch. Finally it reloads DtPeriod with the open periods and runs a post-closing
' transfer, while PBatalClosing restores the selection and the buttons when the run stops early.
Imports MySql.Data.MySqlClient
Partial Public Class FrmClosing
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole closing on the UI thread, calling Application.DoEvents between steps so the
    ''' label and progress bar keep repainting. Cells of the selected row are read by position: 1
    ''' year, 2 month, 3 start date, 4 end date, 5 status. This is the same layout this method
    ''' writes into DtPeriod at the end.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' An empty backup location stops the run before anything is read or changed, and the error
        ' provider marks the box.
        If TBoxLokasi.Text = "" Then
            ErrProv.SetError(TBoxLokasi, "Lokasi backup tidak boleh kosong")
            TBoxLokasi.Focus()
            Exit Sub
        End If
        ' OrElse keeps ActiveRow from being touched when nothing is selected. Only a status that
        ' trims to exactly "O" passes, so a period already marked 'C', or a month inserted below
        ' with an empty status, is refused.
        If CboPeriode.Text = "" OrElse CboPeriode.ActiveRow.Cells(5).Text.Trim <> "O" Then
            If CboPeriode.Text = "" Then
                TTips.SetToolTip(CboPeriode, "Periode Closing belum dipilih")
            Else
                TTips.SetToolTip(CboPeriode, "Periode Harus dalam keaadaan Open")
            End If
            CboPeriode.Focus()
            Exit Sub
        End If

        ' Answering No ends the handler before any button, cell or table is changed.
        If MessageBox.Show("Sudah lakukan proses Transfer ke HO? kalau belum tolong lakukan transfer ke HO dan Restart Server sebelum Closing dilakukan, Lanjutkan Closing ??", "Konfirmasi Backup", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
            MessageBox.Show("Closing dibatalkan, Mohon Lakukan Transfer ke HO Sebelum CLosing dilakukan")
            Exit Sub
        End If
        ' Label3 is the single progress line; each stage overwrites its text and most stages call
        ' Refresh so the new text paints before the long command starts.
        Label3.Visible = True
        Dim i, m, k, jln_yr, jln_mn As Integer
        Dim BtrNo As String
        Dim str_yr, str_mn, str_prd As String
        Dim DtC, DtB, DtJAC As DataColumn
        Dim CB As ComboBox
        Dim xxcmd, cmd2 As MySqlCommand
        Dim tgl_mulai, tgl_akhir As DateTime
        Dim DTab As DataTable
        Dim EmHelper As New NorneMex
        Dim Trn As New ObteNiaTra
        Dim TrPOf, TrPOsf, TrRNf, TrSINf, TrINV, TrPPJ, TrIn, TrReff As String
        Dim fchr_mulai, fchr_akhir As String
        Dim dr As MySqlDataReader
        xxcmd = New MySqlCommand()
        cmd2 = New MySqlCommand()
        Dim MyConn3 As New MySqlConnection
        ' This first connection serves only the period bookkeeping. It is closed before the helper
        ' calls and replaced by a new one from F_con for the cleanup stage.
        MyConn3 = EmHelper.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        CB = New ComboBox
        ' Start and end dates come from cells 3 and 4 and are turned into the yyyyMMdd strings
        ' bound as @mulai and @akhir in later statements. A period ending on the 31st of month 1
        ' gives an @akhir string ending in "0131".
        tgl_mulai = CboPeriode.ActiveRow.Cells(3).Value
        tgl_akhir = CboPeriode.ActiveRow.Cells(4).Value
        ' Blanking the status cell means a second attempt cannot pass the "O" check while this run
        ' is in progress. Every early Exit Sub from here on calls PBatalClosing, which writes "O"
        ' back.
        CboPeriode.ActiveRow.Cells(5).Value = ""
        fchr_mulai = tgl_mulai.ToString("yyyyMMdd")
        fchr_akhir = tgl_akhir.ToString("yyyyMMdd")
        ' Both buttons stay disabled until the very end of the handler or until PBatalClosing
        ' re-enables them.
        BtnOk.Enabled = False
        BtnExit.Enabled = False
        Dim STR1 As String = ""
        Dim strage As String = ""
        'CREATE NEW MONTH PERIODE

        Try
            MyConn3.Open()
            Try

                ' With StrAllBranch "1" the chosen year and month are closed for every branch.
                ' Otherwise only rows of NorneMexMod.strgbra change. @branch is bound in both
                ' cases, and the all-branch text simply does not use it.
                If StrAllBranch = "1" Then

                    STR1 = "UPDATE `master_periode` SET `user_update`=@usr,`grpu`=@grp,`status`='C' WHERE `year`=" & CboPeriode.ActiveRow.Cells(1).Value & " and `month`=" & CboPeriode.ActiveRow.Cells(2).Value & ""

                Else
                    STR1 = "UPDATE `master_periode` SET `user_update`=@usr,`grpu`=@grp,`status`='C' WHERE `branch`=@branch and `year`=" & CboPeriode.ActiveRow.Cells(1).Value & " and `month`=" & CboPeriode.ActiveRow.Cells(2).Value & ""
                End If


                xxcmd = New MySqlCommand(STR1, MyConn3)
                xxcmd.Parameters.AddWithValue("@usr", NorneMexMod.strusr)
                xxcmd.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                xxcmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                ' A CommandTimeout of 0 lets the update wait with no time limit.
                xxcmd.CommandTimeout = 0
                xxcmd.ExecuteNonQuery()

                'periksa sudah ada bulan turunnya
                STR1 = "select count(`year`) as jlh from `master_periode` where `branch`=@branch and `year`=" & CboPeriode.ActiveRow.Cells(1).Value + 1
                ' Counts this branch's rows for the following year. Inside the string build, +
                ' binds tighter than &, so closing any month of year Y counts rows of year Y+1.
                xxcmd = New MySqlCommand(STR1, MyConn3)
                xxcmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                dr = xxcmd.ExecuteReader

                ' COUNT returns one row, so after the loop m holds that count. The reset only
                ' matters if the reader yields nothing.
                m = 0
                While dr.Read
                    m = IIf(IsDBNull(dr("jlh")), 0, dr("jlh"))
                End While
                dr.Close()

                ' The next year is created only when the branch has no row at all for it. Closing
                ' any month of a year therefore adds the following year once, while a partly
                ' filled next year (count above 0) is left as it is.
                If m = 0 Then
                    STR1 = ""
                    str_yr = CboPeriode.ActiveRow.Cells(1).Value + 1
                    ' For k=1, str_mn is "2" and str_prd is the year followed by "02". date_from
                    ' becomes that prefix plus "01", and date_to becomes the prefix plus
                    ' DaysInMonth, which is 28 or 29 depending on leap year. Each new month gets
                    ' an empty status, so it is neither open nor closed.
                    For k = 0 To 11
                        str_mn = k + 1
                        str_prd = str_yr & Strings.Right("0" & str_mn, 2)
                        If STR1 = "" Then
                            ' The first tuple starts with "values(" and later ones with ",(", so
                            ' the twelve months end up in a single multi-row INSERT. Every @branch
                            ' in it binds to the one parameter.
                            STR1 = "values(@branch," & str_yr & "," & str_mn & "," & str_prd & "01," & str_prd & System.DateTime.DaysInMonth(CInt(str_yr), CInt(str_mn)) & ",'')"
                        Else
                            STR1 &= ",(@branch," & str_yr & "," & str_mn & "," & str_prd & "01," & str_prd & System.DateTime.DaysInMonth(CInt(str_yr), CInt(str_mn)) & ",'')"
                        End If
                    Next
                    If STR1 <> "" Then
                        STR1 = "Insert Into `master_periode`(branch,`year`,`month`,`date_from`,`date_to`,`status`) " & STR1 & ";"
                        xxcmd = New MySqlCommand(STR1, MyConn3)
                        xxcmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                        xxcmd.ExecuteNonQuery()
                    End If
                End If
            Catch ex As Exception
                ' Rethrowing passes any failure to the outer handler, which shows the message,
                ' closes the connection and calls PBatalClosing. The 'C' status already written is
                ' not undone, since no transaction wraps these statements.
                Throw
            End Try

        Catch ex As Exception
            MessageBox.Show("Closing Gagal,Error code " + ex.Message)
            MyConn3.Close()
            PBatalClosing()
            Exit Sub
        End Try
        ' The connection is closed before the long helper steps, which are called without it.
        MyConn3.Close()
        Application.DoEvents()
        ''Proses Backup
        strfilebackup = ""
        Label3.Text = "Tansfer Data Ke HO sebelum Closing ...On Progress"
        Label3.Refresh()
        ' The call is repeated until it returns True or the user cancels, so closing never
        ' continues before the pre-closing transfer has succeeded. The tag is "BEFORE-" & year &
        ' "-" & month with the month unpadded, so it ends in "-3" for month 3.
        While PTransferData_all("BEFORE-" & CboPeriode.ActiveRow.Cells(1).Value & "-" & CboPeriode.ActiveRow.Cells(2).Value) = False
            ' Cancel stops the closing but leaves the 'C' status and any inserted months in the
            ' database. Only the combo cell and the buttons are restored.
            If MessageBox.Show("Transfer Data Ke HO gagal, ulangi?", "Closing", MessageBoxButtons.RetryCancel) = Windows.Forms.DialogResult.Cancel Then
                PBatalClosing()
                Exit Sub
            End If
        End While
        Application.DoEvents()
        Label3.Text = "Hitung Penjualan Canvasser sebelum Closing ...On Progress"
        Label3.Refresh()
        ' The canvasser sales computation is repeated until it returns True.
        While PHit_Canvasser(CboPeriode.ActiveRow.Cells(1).Value, CboPeriode.ActiveRow.Cells(2).Value) = False
        End While
        Application.DoEvents()

        Label3.Text = "Initial Data Backup ...On Progress"
        Label3.Refresh()
        ' The backup helper is repeated until it returns True, with Retry/Cancel after each
        ' failure. This is the last point where the user can abandon the run; no later step offers
        ' a cancel.
        While Hapus_Backup() = False
            If MessageBox.Show("Initial Data Backup gagal, ulangi?", "Closing", MessageBoxButtons.RetryCancel) = Windows.Forms.DialogResult.Cancel Then
                PBatalClosing()
                Exit Sub
            End If
        End While
        Application.DoEvents()
        ' The bar starts at 5 and moves in steps of 2 per stage, or per branch in the all-branch
        ' path. It is set to 100 once the record cleanup finishes.
        PgrBar.Visible = True
        PgrBar.Value = 5
        PgrBar.Refresh()
        Cursor = Cursors.WaitCursor
        ' impal numbers every row put into DTab and is never reset. Each row across all queries
        ' and branches therefore gets a distinct value for the "no" key column.
        Dim impal As Integer = 0
        Dim TbTrPosf, TbTrPsin As New DataTable
        Dim DtC0, DtC1 As DataColumn
        DtC0 = New DataColumn
        DtC1 = New DataColumn

        DtC0.DataType = System.Type.GetType("System.Int32")
        TbTrPosf.Columns.Add(DtC0)
        DtC1.DataType = System.Type.GetType("System.Int32")
        TbTrPsin.Columns.Add(DtC1)

        ' The label wording depends on the main database name and on StrAllBranch. In every form
        ' the suffix is the year plus a two-digit month: month 3 gives "003" and Right(...,2)
        ' keeps "03", while month 12 gives "0012" and keeps "12".
        If NorneMexMod.StrdbMain.ToLower = "selvino" Then
            If StrAllBranch = "1" Then
                Label3.Text = "Backup " & NorneMexMod.StrdbMain & " ke SelviNo" + CboPeriode.ActiveRow.Cells(1).Value.ToString + Strings.Right("00" + CboPeriode.ActiveRow.Cells(2).Value.ToString(), 2)
            Else
                Label3.Text = "Backup " & NorneMexMod.StrdbMain & " ke " & NorneMexMod.strgbra.Trim & "BC" + CboPeriode.ActiveRow.Cells(1).Value.ToString + Strings.Right("00" + CboPeriode.ActiveRow.Cells(2).Value.ToString(), 2)
            End If
        Else
            Label3.Text = "Backup " + NorneMexMod.StrdbMain & " ke " + NorneMexMod.strgbra.Trim + CboPeriode.ActiveRow.Cells(1).Value.ToString + Strings.Right("00" + CboPeriode.ActiveRow.Cells(2).Value.ToString, 2)
        End If
        Label3.Refresh()


        ' Pindah runs only when StrClosingBackup trims to "1". Otherwise this step is skipped and
        ' the label still reports the backup as finished.
        If StrClosingBackup.Trim() = "1" Then
            Pindah(CboPeriode.ActiveRow.Cells(1).Value, CboPeriode.ActiveRow.Cells(2).Value)
            Application.DoEvents()
        End If



        PgrBar.Value += 2
        PgrBar.Refresh()

        Label3.Text = "Backup Data Selesai "


        ' A new connection object is created for the cleanup stage because the first one was
        ' closed before the helpers ran.
        MyConn3 = EmHelper.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)

        STR1 = ""

        ''MENGHAPUS SMS SUMMARY CLOSING
        Try
            ' The helper gets the branch and the period bounds. Any exception from it is caught
            ' and dropped, so the closing goes on without it.
            PApiSDSaldoAwal(NorneMexMod.strgbra, fchr_mulai, fchr_akhir)
            Application.DoEvents()
        Catch ex As Exception
        End Try
        ''END

        Try
            MyConn3.Open()
            BtnOk.Enabled = False
            Try

                ' All four statements travel in one command: api_sms_sum rows with tanggal between
                ' the period bounds, inclusive, are deleted, and three tables are emptied whatever
                ' their branch or period. A failure in any part is dropped by the empty Catch.
                STR1 = STR1 & " DELETE FROM `api_sms_sum` WHERE (`tanggal` between @mulai and @akhir) ; "

                STR1 = STR1 & " TRUNCATE TABLE `api_sms_in`; "
                STR1 = STR1 & " TRUNCATE TABLE `api_sms_out`; "
                STR1 = STR1 & " TRUNCATE TABLE `saldo_awal_rs`; "
                xxcmd = New MySqlCommand(STR1, MyConn3)
                xxcmd.Parameters.AddWithValue("@mulai", fchr_mulai)
                xxcmd.Parameters.AddWithValue("@akhir", fchr_akhir)
                xxcmd.CommandTimeout = 100000
                xxcmd.ExecuteNonQuery()

            Catch ex As Exception
            End Try

            Application.DoEvents()
            ' periode_selanjut turns True when the loop reaches the closed period, and the next
            ' Read exits, leaving jln_yr and jln_mn on the row after it. Rows (Y,11), (Y,12),
            ' (Y+1,1) with (Y,12) closed end on (Y+1,1). The count or insert above ensures the
            ' branch has year Y+1 rows, so a later row exists.
            Dim periode_selanjut As Boolean = False
            PgrBar.Value += 2
            PgrBar.Refresh()
            STR1 = "select `year`,`month`,`date_from`,`date_to`,`status` from `master_periode` where `branch`=@branch order by `year`,`month`"
            xxcmd = New MySqlCommand(STR1, MyConn3)
            xxcmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            dr = xxcmd.ExecuteReader
            While dr.Read
                ' A NULL year or month becomes 0 and can then never match the selected period.
                jln_yr = IIf(IsDBNull(dr("year")), 0, dr("year"))
                jln_mn = IIf(IsDBNull(dr("month")), 0, dr("month"))
                Dim strsts As String = IIf(IsDBNull(dr("status")), "", dr("status"))

                If periode_selanjut = True Then
                    Exit While
                Else
                    ' Matching compares the numeric year and month with cells 1 and 2 of the
                    ' selected row.
                    If jln_yr = CboPeriode.ActiveRow.Cells(1).Value And jln_mn = CboPeriode.ActiveRow.Cells(2).Value Then
                        periode_selanjut = True
                    End If
                End If

            End While
            dr.Close()
            ' If the closed period was not found among this branch's rows, no period is opened.
            ' Otherwise the period after it gets status 'O'.
            If periode_selanjut = True Then
                ''pindahkan Update status periode closing

                If StrAllBranch = "1" Then
                    ' In all-branch mode the same year and month are opened for every branch, not
                    ' just the branch whose list was scanned.
                    STR1 = "UPDATE `master_periode` SET `user_update`=@usr,`grpu`=@grp,`status`='O' WHERE `year`=" & jln_yr & " and `month`=" & jln_mn
                Else
                    STR1 = "UPDATE `master_periode` SET `user_update`=@usr,`grpu`=@grp,`status`='O' WHERE branch=@branch and `year`=" & jln_yr & " and `month`=" & jln_mn
                End If

                xxcmd = New MySqlCommand(STR1, MyConn3)
                xxcmd.Parameters.AddWithValue("@usr", NorneMexMod.strusr)
                xxcmd.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                xxcmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                xxcmd.CommandTimeout = 100000
                xxcmd.ExecuteNonQuery()
            End If

            Application.DoEvents()
            Label3.Text = "Closing Stok (Pindah ke Saldo Awal) ...On Progress"
            Try
                Label3.Text = "Proses Hitung Saldo Awal .......On Progress"
                ' All-branch mode collects each distinct branch that has the closed year and
                ' month, using CB, a ComboBox never added to the form, as a plain list. Blank
                ' branch values are skipped, and Chk_Saldo_Awal is called once per branch with the
                ' period bounds.
                If StrAllBranch = "1" Then
                    STR1 = "select `branch` from `master_periode` where `year`=" & CboPeriode.ActiveRow.Cells(1).Value & " and `month`=" & CboPeriode.ActiveRow.Cells(2).Value & " group by `branch` order by `branch`"
                    xxcmd = New MySqlCommand(STR1, MyConn3)
                    dr = xxcmd.ExecuteReader
                    While dr.Read
                        CB.Items.Add(IIf(IsDBNull(dr("branch")), "", dr("branch")))
                    End While

                    dr.Close()

                    For i = 0 To CB.Items.Count - 1
                        If CB.Items(i).ToString.Trim <> "" Then
                            ' An exception from any branch jumps to the empty Catch, so the
                            ' remaining branches get no opening-balance run and the closing
                            ' continues.
                            Chk_Saldo_Awal(CB.Items(i), fchr_mulai, fchr_akhir)
                        End If
                    Next
                Else
                    Chk_Saldo_Awal(NorneMexMod.strgbra, fchr_mulai, fchr_akhir)
                End If

            Catch ex As Exception
            End Try

            Application.DoEvents()
            PgrBar.Value += 2
            PgrBar.Refresh()
            Label3.Text = "Closing Pembelian ...On Progress"
            Label3.Refresh()

            ' DTab is reused for every outstanding-items query. Column 0 holds trno, column 1 the
            ' first decimal (an amount or a quantity), column 2 a second decimal used only for
            ' purchase orders, and column 3 the "no" key.
            DTab = New DataTable
            DtC = New DataColumn
            DtB = New DataColumn
            DtJAC = New DataColumn
            Dim DtCol = New DataColumn

            ' Form codes are fetched once, before the cleanup starts. TrPOf is later bound as
            ' @refcons when linking receipt and issue headers, and TrPOsf when linking trhsopfa to
            ' trhsrnfa.
            TrPOf = Trn.F_formcode("WPB")
            TrPPJ = Trn.F_formcode("WKB")
            TrRNf = Trn.F_formcode("POF")
            TrINV = Trn.F_formcode("INV")
            TrIn = Trn.F_formcode("INP")
            TrPOsf = Trn.F_formcode("WSO")
            TrSINf = Trn.F_formcode("APA")

            ' "no" is the key column, so DTab rows are identified by the impal counter and not by
            ' trno, which repeats for every detail line of a transaction.
            DtCol.ColumnName = "no"
            DtCol.DefaultValue = 0
            DtCol.DataType = System.Type.GetType("System.Int32")
            DtC.DataType = System.Type.GetType("System.Int32")
            DtB.DataType = System.Type.GetType("System.Decimal")
            DtJAC.DataType = System.Type.GetType("System.Decimal")
            DTab.Columns.Add(DtC)
            DTab.Columns.Add(DtB)
            DTab.Columns.Add(DtJAC)
            DTab.Columns.Add(DtCol)

            ' Only element 0 of the array is set, making "no" the key. Because trno is not the
            ' key, several rows with the same trno can coexist, which the grouping loops below
            ' rely on.
            Dim Prmkeys5(1) As DataColumn
            Prmkeys5(0) = DTab.Columns("no")
            DTab.PrimaryKey = Prmkeys5
            Dim DtROW As DataRow
            ' Both paths run the same cleanup sequence: purchase orders, trhposfa, inventory
            ' headers, receipts, issues, trhsopfa, sales and PPJ. The all-branch path repeats it
            ' for each branch in column 0 of DtBranch.
            If StrAllBranch = "1" Then
                For Each DRowView As DataRow In DtBranch.Rows
                    BtrNo = DRowView.Item(0)
                    ' Rows with a blank branch are skipped entirely, including their progress
                    ' step.
                    If BtrNo <> "" Then
                        DTab.Rows.Clear()
                        ' Each purchase-order detail line comes back with the header's unpaid
                        ' amount and the line's undelivered quantity. Ordering by trno keeps all
                        ' lines of one order next to each other, which the grouping loop depends
                        ' on.
                        STR1 = "select a.`trno`,(a.`tagihan`-a.`pembayaran`) AS `tagihan`,b.`product`,b.`qty`-(b.`qty_del`+b.`qty_issue`) AS `qty` from `trhpofa` a,`trdpofa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch and a.`trdate`<=@akhir order by a.`trno`"
                        xxcmd = New MySqlCommand(STR1, MyConn3)
                        xxcmd.Parameters.AddWithValue("@branch", BtrNo)
                        xxcmd.Parameters.AddWithValue("@akhir", fchr_akhir)
                        xxcmd.CommandTimeout = 100000
                        dr = xxcmd.ExecuteReader
                        While dr.Read
                            impal = impal + 1
                            DtROW = DTab.NewRow
                            DtROW(0) = IIf(IsDBNull(dr("trno")), 0, dr("trno"))
                            DtROW(1) = IIf(IsDBNull(dr.GetDecimal("tagihan")), 0, dr.GetDecimal("tagihan"))
                            DtROW(2) = IIf(IsDBNull(dr.GetDecimal("qty")), 0, dr.GetDecimal("qty"))
                            DtROW(3) = impal
                            DTab.Rows.Add(DtROW)
                        End While
                        dr.Close()
                        If DTab.Rows.Count > 0 Then
                            Dim I4, J4 As Integer
                            Dim Tnomor As Integer
                            Dim Blanjut As Boolean
                            Dim Q4 As String = ""
                            ' Walks DTab one trno group at a time and flags an order only when
                            ' every line has both values at or below 0. With rows trno 5 (0,0), 5
                            ' (0,2) and 7 (0,0), order 5 is kept because its second line still has
                            ' quantity 2, and order 7 is flagged.
                            For I4 = 0 To DTab.Rows.Count - 1
                                Tnomor = DTab.Rows.Item(I4)(0)
                                J4 = 0
                                Blanjut = True
                                ' Blanjut starts True for each group and turns False at the first
                                ' line with a positive value. The AndAlso on Blanjut keeps it
                                ' False for the rest of the group.
                                For J4 = I4 To DTab.Rows.Count - 1
                                    If Tnomor = DTab.Rows.Item(J4)(0) Then
                                        If Blanjut AndAlso DTab.Rows.Item(J4)(1) <= 0 And DTab.Rows.Item(J4)(2) <= 0 Then
                                            Blanjut = True
                                        Else
                                            Blanjut = False
                                        End If
                                    Else
                                        ' On reaching a different trno, J4 steps back to the last
                                        ' row of the current group. After I4 = J4, the outer Next
                                        ' then lands on the first row of the next group.
                                        J4 = J4 - 1
                                        Exit For
                                    End If
                                Next
                                ' Assigning the For counter is allowed in VB. When the inner loop
                                ' runs to the end, J4 equals Rows.Count, so the outer loop
                                ' finishes after this pass.
                                I4 = J4
                                If Blanjut = True Then
                                    Try
                                        ' Tnomor is an Integer, so the trno goes into the text as
                                        ' a plain number. Updates for all qualifying orders are
                                        ' collected in Q4 and sent together.
                                        STR1 = " UPDATE `trhpofa` SET `eop`=1 WHERE `branch`=@branch and trno=" & Tnomor & "; "
                                        Q4 &= STR1
                                    Catch ex As Exception
                                    End Try
                                End If

                                Application.DoEvents()
                            Next
                            ' The batch flags the qualifying headers and then deletes every eop=1
                            ' trhpofa header of the branch in the same command. When no order
                            ' qualified, nothing is sent.
                            If Q4 <> "" Then
                                Q4 = Q4 + " DELETE FROM `trhpofa` WHERE `branch`=@branch and `eop`=1;"
                                xxcmd = New MySqlCommand(Q4, MyConn3)
                                xxcmd.Parameters.AddWithValue("@branch", BtrNo)
                                xxcmd.ExecuteNonQuery()
                            End If
                            DTab.Rows.Clear()
                        End If
                        ' One progress step is taken per branch here, whatever was found.
                        PgrBar.Value += 2
                        PgrBar.Refresh()
                        Try
                            ' A trhposfa header is flagged only when both the amount difference
                            ' and the quantity difference are exactly 0 and it is dated on or
                            ' before the period end. It is then deleted in the same batch, and a
                            ' failure is dropped.
                            STR1 = "UPDATE `trhposfa` SET `eop`=1 WHERE (`tagihan`-`pembayaran`)=0 and (`qty`-`qty_del`)=0 and `branch`=@branch and `trdate`<=@akhir; "
                            STR1 = STR1 & " DELETE FROM `trhposfa` WHERE `branch`=@branch and `eop`=1;"
                            cmd2 = New MySqlCommand(STR1, MyConn3)
                            cmd2.Parameters.AddWithValue("@branch", BtrNo)
                            cmd2.Parameters.AddWithValue("@akhir", fchr_akhir)
                            cmd2.ExecuteNonQuery()
                        Catch ex As Exception
                        End Try

                        ''Closing Inventory
                        DTab.Rows.Clear()
                        Application.DoEvents()
                        Label3.Text = "Closing Inventory  " & BtrNo & " ...On Progress"
                        Label3.Refresh()
                        STR1 = ""
                        Try
                            ' These four header tables are flagged by date alone, with no quantity
                            ' check; trhsrnefa is limited to type '002'. Flagging and deleting are
                            ' sent as two separate commands, and an error in either ends this step
                            ' silently.
                            STR1 = "UPDATE `trhsrnefa` SET `eop`=1 WHERE type='002' and `branch`=@branch and `trdate`<=@akhir; "
                            STR1 = STR1 & " UPDATE `trhsinefa` SET `eop`=1 WHERE `branch`=@branch and `trdate`<=@akhir; "
                            STR1 = STR1 & " UPDATE `trhsrnefb` SET `eop`=1 WHERE `branch`=@branch and `trdate`<=@akhir; "
                            STR1 = STR1 & " UPDATE `trhsafa` SET `eop`=1 WHERE `branch`=@branch and `trdate`<=@akhir; "

                            cmd2 = New MySqlCommand(STR1, MyConn3)
                            cmd2.Parameters.AddWithValue("@branch", BtrNo)
                            cmd2.Parameters.AddWithValue("@akhir", fchr_akhir)
                            cmd2.CommandTimeout = 1000
                            cmd2.ExecuteNonQuery()

                            STR1 = "DELETE FROM `trhsrnefa` WHERE `branch`=@branch and `eop`=1; "
                            STR1 = STR1 & " DELETE FROM `trhsinefa` WHERE `branch`=@branch and `eop`=1; "
                            STR1 = STR1 & " DELETE FROM `trhsrnefb` WHERE `branch`=@branch and `eop`=1; "
                            STR1 = STR1 & " DELETE FROM `trhsafa` WHERE `branch`=@branch and `eop`=1; "
                            cmd2 = New MySqlCommand(STR1, MyConn3)
                            cmd2.Parameters.AddWithValue("@branch", BtrNo)
                            cmd2.CommandTimeout = 1000
                            cmd2.ExecuteNonQuery()

                        Catch ex As Exception
                        End Try


                        Application.DoEvents()

                        ' Receipt lines of types 002, 004, 006 and 007 dated up to the period end,
                        ' where qty minus qty2 is what is still open on the line.
                        STR1 = "select a.`trno`,b.`product`,b.`colli`,(b.`qty`-b.`qty2`) AS `qty` from `trhsrnfa` a, `trdsrnfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and (a.`type`='002' or a.`type`='004' or a.`type`='006' or a.`type`='007') and a.`branch`=@branch and a.`trdate`<=@akhir order by a.`trno`"
                        xxcmd = New MySqlCommand(STR1, MyConn3)
                        xxcmd.Parameters.AddWithValue("@branch", BtrNo)
                        xxcmd.Parameters.AddWithValue("@akhir", fchr_akhir)
                        dr = xxcmd.ExecuteReader
                        DTab.Rows.Clear()
                        While dr.Read
                            impal = impal + 1
                            DtROW = DTab.NewRow
                            DtROW(0) = IIf(IsDBNull(dr("trno")), 0, dr("trno"))
                            ' Only column 1 is filled for receipts; column 2 stays empty and is
                            ' not read by this check.
                            DtROW(1) = IIf(IsDBNull(dr.GetDecimal("qty")), 0, dr.GetDecimal("qty"))
                            DtROW(3) = impal
                            DTab.Rows.Add(DtROW)
                        End While
                        dr.Close()


                        If DTab.Rows.Count > 0 Then
                            Dim I4, J4 As Integer
                            Dim Tnomor As Integer
                            Dim Blanjut As Boolean
                            Dim Q4 As String = ""


                            For I4 = 0 To DTab.Rows.Count - 1
                                Tnomor = DTab.Rows.Item(I4)(0)
                                J4 = 0
                                Blanjut = True
                                For J4 = I4 To DTab.Rows.Count - 1
                                    If Tnomor = DTab.Rows.Item(J4)(0) Then
                                        ' For receipts the group test looks at the remaining
                                        ' quantity alone.
                                        If Blanjut AndAlso DTab.Rows.Item(J4)(1) <= 0 Then
                                            Blanjut = True
                                        Else
                                            Blanjut = False
                                        End If
                                    Else
                                        J4 = J4 - 1
                                        Exit For
                                    End If
                                Next
                                I4 = J4
                                If Blanjut = True Then
                                    Try
                                        ' A fully used receipt is flagged, together with the
                                        ' trhsinfa headers that point back to it through ref_cons
                                        ' equal to @refcons (TrPOf) and ref_no equal to its trno.
                                        STR1 = "UPDATE `trhsrnfa` SET `eop`=1 WHERE `branch`=@branch and trno=" & Tnomor & "; "
                                        Q4 &= STR1

                                        TbTrPosf.Rows.Clear()

                                        STR1 = "UPDATE `trhsinfa` SET `eop`=1 WHERE `branch`=@branch and `ref_cons`=@refcons and `ref_no`=" & Tnomor & "; "
                                        Q4 &= STR1
                                    Catch ex As Exception
                                    End Try
                                    Application.DoEvents()
                                End If
                            Next
                            DTab.Rows.Clear()
                            ' This batch runs outside any Try. A database error here goes to the
                            ' outer handler and stops the cleanup of every remaining branch and
                            ' stage.
                            If Q4 <> "" Then
                                xxcmd = New MySqlCommand(Q4, MyConn3)
                                xxcmd.Parameters.AddWithValue("@branch", BtrNo)
                                xxcmd.Parameters.AddWithValue("@refcons", TrPOf)
                                xxcmd.ExecuteNonQuery()
                            End If
                            Try

                                ' The deletes remove every flagged row of the branch from both
                                ' tables, including issue headers flagged only through their link
                                ' to a receipt.
                                STR1 = "DELETE FROM `trhsrnfa` WHERE `branch`=@branch and `eop`=1; "
                                STR1 = STR1 & " DELETE FROM `trhsinfa` WHERE `branch`=@branch and `eop`=1; "
                                cmd2 = New MySqlCommand(STR1, MyConn3)
                                cmd2.Parameters.AddWithValue("@branch", BtrNo)
                                cmd2.CommandTimeout = 1000
                                cmd2.ExecuteNonQuery()

                            Catch ex As Exception
                            End Try


                            Application.DoEvents()
                        End If

                        PgrBar.Refresh()


                        ' Issue lines of types 002, 004, 006, 008, 009, 010 and 011 dated up to
                        ' the period end, with qty minus qty2 as the open quantity.
                        STR1 = "select a.`trno`,b.`product`,b.`colli`,b.`location`,(b.`qty`-b.`qty2`) as `qty` from `trhsinfa` a, `trdsinfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and (a.`type`='002' or a.`type`='004' or a.`type`='006' or a.`type`='008' or a.`type`='009' or a.`type`='010' or a.`type`='011') and a.`branch`=@branch and a.`trdate`<=@akhir order by a.`trno`"
                        xxcmd = New MySqlCommand(STR1, MyConn3)
                        xxcmd.Parameters.AddWithValue("@branch", BtrNo)
                        xxcmd.Parameters.AddWithValue("@akhir", fchr_akhir)
                        dr = xxcmd.ExecuteReader
                        DTab.Rows.Clear()
                        While dr.Read
                            impal = impal + 1
                            DtROW = DTab.NewRow
                            DtROW(0) = IIf(IsDBNull(dr("trno")), 0, dr("trno"))
                            DtROW(1) = IIf(IsDBNull(dr.GetDecimal("qty")), 0, dr.GetDecimal("qty"))
                            DtROW(3) = impal
                            DTab.Rows.Add(DtROW)
                        End While
                        dr.Close()


                        If DTab.Rows.Count > 0 Then
                            Dim I4, J4 As Integer
                            Dim Tnomor As Integer
                            Dim Blanjut As Boolean
                            Dim Q4 As String = ""


                            For I4 = 0 To DTab.Rows.Count - 1
                                Tnomor = DTab.Rows.Item(I4)(0)
                                J4 = 0
                                Blanjut = True
                                For J4 = I4 To DTab.Rows.Count - 1
                                    If Tnomor = DTab.Rows.Item(J4)(0) Then
                                        If Blanjut AndAlso DTab.Rows.Item(J4)(1) <= 0 Then
                                            Blanjut = True
                                        Else
                                            Blanjut = False
                                        End If
                                    Else
                                        J4 = J4 - 1
                                        Exit For
                                    End If
                                Next
                                I4 = J4
                                If Blanjut = True Then
                                    Try
                                        ' The issue is flagged, together with the receipts whose
                                        ' ref_no points to it under the TrPOf code, mirroring the
                                        ' receipt step in the other direction.
                                        STR1 = " UPDATE `trhsinfa` SET `eop`=1 WHERE `branch`=@branch and trno=" & Tnomor & "; "
                                        Q4 &= STR1

                                        STR1 = " UPDATE `trhsrnfa` SET `eop`=1 WHERE `branch`=@branch and `ref_cons`=@refcons and `ref_no`=" & Tnomor & "; "
                                        Q4 &= STR1

                                    Catch ex As Exception
                                    End Try
                                    Application.DoEvents()
                                End If
                            Next
                            DTab.Rows.Clear()
                            ' This batch also runs outside a Try, so its failure reaches the outer
                            ' handler.
                            If Q4 <> "" Then
                                xxcmd = New MySqlCommand(Q4, MyConn3)
                                xxcmd.Parameters.AddWithValue("@branch", BtrNo)
                                xxcmd.Parameters.AddWithValue("@refcons", TrPOf)
                                xxcmd.ExecuteNonQuery()
                            End If
                            Try

                                STR1 = "DELETE FROM `trhsinfa` WHERE `branch`=@branch and `eop`=1; "
                                STR1 = STR1 & " DELETE FROM `trhsrnfa` WHERE `branch`=@branch and `eop`=1; "
                                xxcmd = New MySqlCommand(STR1, MyConn3)
                                xxcmd.Parameters.AddWithValue("@branch", BtrNo)
                                xxcmd.CommandTimeout = 1000
                                xxcmd.ExecuteNonQuery()
                            Catch ex As Exception
                            End Try

                        End If
                        PgrBar.Refresh()

                        ' For trhsopfa the open quantity is qty_selisih minus qty2, and linked
                        ' receipts are found through TrPOsf rather than TrPOf.
                        STR1 = "select a.`trno`,b.`product`,b.`colli`,(b.`qty_selisih`-b.`qty2`) as `qty` from `trhsopfa` a,`trdsopfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch and a.`trdate`<=@akhir order by a.`trno`"
                        xxcmd = New MySqlCommand(STR1, MyConn3)
                        xxcmd.Parameters.AddWithValue("@branch", BtrNo)
                        xxcmd.Parameters.AddWithValue("@akhir", fchr_akhir)
                        dr = xxcmd.ExecuteReader
                        DTab.Rows.Clear()
                        While dr.Read
                            impal = impal + 1
                            DtROW = DTab.NewRow
                            DtROW(0) = IIf(IsDBNull(dr("trno")), 0, dr("trno"))
                            DtROW(1) = IIf(IsDBNull(dr.GetDecimal("qty")), 0, dr.GetDecimal("qty"))
                            DtROW(3) = impal
                            DTab.Rows.Add(DtROW)
                        End While
                        dr.Close()


                        If DTab.Rows.Count > 0 Then
                            Dim I4, J4 As Integer
                            Dim Tnomor As Integer
                            Dim Blanjut As Boolean
                            Dim Q4 As String = ""


                            For I4 = 0 To DTab.Rows.Count - 1
                                Tnomor = DTab.Rows.Item(I4)(0)
                                J4 = 0
                                Blanjut = True
                                For J4 = I4 To DTab.Rows.Count - 1
                                    If Tnomor = DTab.Rows.Item(J4)(0) Then
                                        If Blanjut AndAlso DTab.Rows.Item(J4)(1) <= 0 Then
                                            Blanjut = True
                                        Else
                                            Blanjut = False
                                        End If
                                    Else
                                        J4 = J4 - 1
                                        Exit For
                                    End If
                                Next
                                I4 = J4
                                If Blanjut = True Then
                                    Try
                                        STR1 = "UPDATE `trhsopfa` SET `eop`=1 WHERE `branch`=@branch and trno=" & Tnomor & "; "
                                        Q4 &= STR1

                                        STR1 = " UPDATE `trhsrnfa` SET `eop`=1 WHERE `branch`=@branch and `ref_cons`=@refcons and `ref_no`=" & Tnomor & "; "
                                        Q4 &= STR1
                                    Catch ex As Exception
                                    End Try
                                    Application.DoEvents()
                                End If
                            Next
                            DTab.Rows.Clear()
                            ' Sent outside a Try, like the other linking batches.
                            If Q4 <> "" Then
                                xxcmd = New MySqlCommand(Q4, MyConn3)
                                xxcmd.Parameters.AddWithValue("@branch", BtrNo)
                                xxcmd.Parameters.AddWithValue("@refcons", TrPOsf)
                                xxcmd.ExecuteNonQuery()
                            End If
                            Try

                                STR1 = " DELETE FROM `trhsopfa` WHERE `branch`=@branch and `eop`=1; "
                                STR1 = STR1 & " DELETE FROM `trhsrnfa` WHERE `branch`=@branch and `eop`=1; "
                                xxcmd = New MySqlCommand(STR1, MyConn3)
                                xxcmd.Parameters.AddWithValue("@branch", BtrNo)
                                xxcmd.CommandTimeout = 1000
                                xxcmd.ExecuteNonQuery()
                            Catch ex As Exception
                            End Try

                        End If

                        PgrBar.Value += 2
                        PgrBar.Refresh()
                        ' The sales stage flags trhinvfa and trharfa headers by date only, then
                        ' deletes detail rows that carry eop=1. Any error in this block is
                        ' dropped.
                        Label3.Text = "Closing Penjualan " & BtrNo & " ...On Progress"
                        Label3.Refresh()
                        Try
                            STR1 = " UPDATE `trhinvfa` SET `eop`=1 WHERE `branch`=@branch and `trdate`<=@akhir; "
                            STR1 = STR1 & " UPDATE `trharfa` SET `eop`=1 WHERE `branch`=@branch and `trdate`<=@akhir; "
                            xxcmd = New MySqlCommand(STR1, MyConn3)
                            xxcmd.Parameters.AddWithValue("@branch", BtrNo)
                            xxcmd.Parameters.AddWithValue("@akhir", fchr_akhir)
                            ' Timeouts here are far longer than elsewhere; the value is in
                            ' seconds.
                            xxcmd.CommandTimeout = 1000000
                            xxcmd.ExecuteNonQuery()
                            Application.DoEvents()
                            STR1 = " DELETE FROM `trdinvfa` WHERE `branch`=@branch and `eop`=1; "
                            STR1 = STR1 & " DELETE FROM `trdinvfb` WHERE `branch`=@branch and `eop`=1; "
                            STR1 = STR1 & " DELETE FROM `trdinvfc` WHERE `branch`=@branch and `eop`=1; "
                            STR1 = STR1 & " DELETE FROM `trdarfa` WHERE `branch`=@branch and `eop`=1; "
                            xxcmd = New MySqlCommand(STR1, MyConn3)
                            xxcmd.Parameters.AddWithValue("@branch", BtrNo)
                            xxcmd.CommandTimeout = 1000000
                            xxcmd.ExecuteNonQuery()
                            Application.DoEvents()
                            STR1 = STR1 & " DELETE FROM `trdserfa` WHERE `branch`=@branch and `eop`=1; "
                            xxcmd = New MySqlCommand(STR1, MyConn3)
                            xxcmd.Parameters.AddWithValue("@branch", BtrNo)
                            xxcmd.CommandTimeout = 1000000
                            xxcmd.ExecuteNonQuery()
                            Application.DoEvents()
                        Catch ex As Exception
                        End Try

                        ' The code is fetched per branch and bound as @refcons, so PPJ headers
                        ' that an invoice refers to with this code are kept.
                        TrReff = Trn.F_formcode("INP")
                        ' A PPJ header is selected for removal unless one of its detail lines has
                        ' a nonzero balance, or an invoice references it. MySQL treats a nonzero
                        ' numeric WHERE expression as true, so the first subquery lists trno
                        ' values with any nonzero (saldo_awal+minta1+minta2)-(tarik+jual+sisa).
                        STR1 = "select `trno` from `trhppjfa` where `branch`=@branch and `trno` not in (select trno from trdppjfa  where `branch`=@branch and (saldo_awal+minta1+minta2)-(tarik+jual+sisa) group by `trno` order by `trno`) and `trno` not in (select `ref_no` from trhinvfa where `branch`=@branch and ref_cons=@refcons group by `ref_no` order by `ref_no`)"
                        xxcmd = New MySqlCommand(STR1, MyConn3)
                        xxcmd.Parameters.AddWithValue("@branch", BtrNo)
                        xxcmd.Parameters.AddWithValue("@refcons", TrReff)
                        xxcmd.CommandTimeout = 1000000
                        dr = xxcmd.ExecuteReader
                        ' RTBoxSql, a text box on the form, serves as the buffer for the OR list.
                        ' For trno 4 and 9 it ends as " `trno`='4' or `trno`='9'".
                        RTBoxSql.Text = ""
                        While dr.Read
                            ' A NULL trno becomes 0 and enters the list as '0'.
                            k = IIf(IsDBNull(dr("trno")), 0, dr("trno"))
                            If RTBoxSql.Text.Trim = "" Then
                                RTBoxSql.Text = " `trno`='" & k & "'"
                            Else
                                RTBoxSql.Text = RTBoxSql.Text + " or `trno`='" & k & "'"
                            End If
                            Application.DoEvents()
                        End While
                        dr.Close()
                        ' The update and delete run only when at least one PPJ header was
                        ' selected. An error is dropped.
                        If RTBoxSql.Text.Trim <> "" Then
                            Try
                                STR1 = " UPDATE `trhppjfa` SET `eop`=1 WHERE `branch`=@branch AND ( " & RTBoxSql.Text & " ); "
                                STR1 &= " DELETE FROM `trhppjfa` WHERE `eop`=1; "
                                xxcmd = New MySqlCommand(STR1, MyConn3)
                                xxcmd.Parameters.AddWithValue("@branch", BtrNo)
                                xxcmd.CommandTimeout = 1000000
                                xxcmd.ExecuteNonQuery()
                            Catch ex As Exception
                            End Try
                            Application.DoEvents()
                        End If
                    End If
                    Application.DoEvents()
                Next
                ' After all branches the bar is forced to 100, whatever steps were taken.
                PgrBar.Value = 100
                PgrBar.Refresh()
            Else
                ' The single-branch path repeats the per-branch sequence for NorneMexMod.strgbra
                ' only, with timeouts of 100000 seconds for most commands.
                DTab.Rows.Clear()

                ' Same purchase-order lines as in the all-branch path, ordered by trno so each
                ' order's lines are adjacent.
                STR1 = "select a.`trno`,(a.`tagihan`-a.`pembayaran`) as `tagihan`,b.`product`,b.`qty`-(b.`qty_del`+b.`qty_issue`) as `qty` from `trhpofa` a,`trdpofa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch and a.`trdate`<=@akhir order by a.`trno`"
                xxcmd = New MySqlCommand(STR1, MyConn3)
                xxcmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                xxcmd.Parameters.AddWithValue("@akhir", fchr_akhir)
                xxcmd.CommandTimeout = 100000
                dr = xxcmd.ExecuteReader
                While dr.Read
                    impal = impal + 1
                    DtROW = DTab.NewRow
                    DtROW(0) = IIf(IsDBNull(dr("trno")), 0, dr("trno"))
                    DtROW(1) = IIf(IsDBNull(dr.GetDecimal("tagihan")), 0, dr.GetDecimal("tagihan"))
                    DtROW(2) = IIf(IsDBNull(dr.GetDecimal("qty")), 0, dr.GetDecimal("qty"))
                    DtROW(3) = impal
                    DTab.Rows.Add(DtROW)
                End While
                dr.Close()
                If DTab.Rows.Count > 0 Then
                    Dim I4, J4 As Integer
                    Dim Tnomor As Integer
                    Dim Blanjut As Boolean
                    Dim Q4 As String = ""
                    ' Same grouping rule: an order qualifies only when every line has both the
                    ' unpaid amount and the open quantity at or below 0.
                    For I4 = 0 To DTab.Rows.Count - 1
                        Tnomor = DTab.Rows.Item(I4)(0)
                        J4 = 0
                        Blanjut = True
                        For J4 = I4 To DTab.Rows.Count - 1
                            If Tnomor = DTab.Rows.Item(J4)(0) Then
                                If Blanjut AndAlso DTab.Rows.Item(J4)(1) <= 0 And DTab.Rows.Item(J4)(2) <= 0 Then
                                    Blanjut = True
                                Else
                                    Blanjut = False
                                End If
                            Else
                                J4 = J4 - 1
                                Exit For
                            End If
                        Next
                        I4 = J4
                        If Blanjut = True Then
                            Try
                                STR1 = " UPDATE `trhpofa` SET `eop`=1 WHERE `branch`=@branch and trno=" & Tnomor & "; "
                                Q4 &= STR1
                            Catch ex As Exception
                            End Try
                        End If
                    Next
                    ' Here the flag-and-delete batch sits in its own Try, so a failure is dropped
                    ' and the closing continues.
                    If Q4 <> "" Then
                        Try
                            Q4 = Q4 + " DELETE FROM `trhpofa` WHERE `branch`=@branch and `eop`=1"
                            xxcmd = New MySqlCommand(Q4, MyConn3)
                            xxcmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                            xxcmd.ExecuteNonQuery()
                        Catch ex As Exception
                        End Try

                    End If
                    DTab.Rows.Clear()
                End If

                PgrBar.Value += 2
                PgrBar.Refresh()

                Try
                    ' trhposfa headers with zero amount and quantity differences up to the period
                    ' end are flagged and deleted.
                    STR1 = "UPDATE `trhposfa` SET `eop`=1 WHERE (`tagihan`-`pembayaran`)=0 and (`qty`-`qty_del`)=0 and `branch`=@branch and `trdate`<=@akhir; "
                    STR1 = STR1 & " DELETE FROM `trhposfa` WHERE `branch`=@branch and `eop`=1; "
                    cmd2 = New MySqlCommand(STR1, MyConn3)
                    cmd2.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    cmd2.Parameters.AddWithValue("@akhir", fchr_akhir)
                    cmd2.ExecuteNonQuery()

                Catch ex As Exception
                End Try

                DTab.Rows.Clear()
                Application.DoEvents()
                Label3.Text = "Closing Inventory ...On Progress"
                Label3.Refresh()

                STR1 = ""
                Try
                    ' Inventory headers are flagged by date alone (trhsrnefa only type '002') and
                    ' then deleted by a second command.
                    STR1 = "UPDATE `trhsrnefa` SET `eop`=1 WHERE type='002' and `branch`=@branch and `trdate`<=@akhir; "
                    STR1 = STR1 & " UPDATE `trhsinefa` SET `eop`=1 WHERE `branch`=@branch and `trdate`<=@akhir; "
                    STR1 = STR1 & " UPDATE `trhsrnefb` SET `eop`=1 WHERE `branch`=@branch and `trdate`<=@akhir; "
                    STR1 = STR1 & " UPDATE `trhsafa` SET `eop`=1 WHERE `branch`=@branch and `trdate`<=@akhir; "

                    cmd2 = New MySqlCommand(STR1, MyConn3)
                    cmd2.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    cmd2.Parameters.AddWithValue("@akhir", fchr_akhir)
                    cmd2.CommandTimeout = 100000
                    cmd2.ExecuteNonQuery()

                    STR1 = "DELETE FROM `trhsrnefa` WHERE `branch`=@branch and `eop`=1; "
                    STR1 = STR1 & " DELETE FROM `trhsinefa` WHERE `branch`=@branch and `eop`=1; "
                    STR1 = STR1 & " DELETE FROM `trhsrnefb` WHERE `branch`=@branch and `eop`=1; "
                    STR1 = STR1 & " DELETE FROM `trhsafa` WHERE `branch`=@branch and `eop`=1; "
                    cmd2 = New MySqlCommand(STR1, MyConn3)
                    cmd2.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    cmd2.CommandTimeout = 100000
                    cmd2.ExecuteNonQuery()


                Catch ex As Exception
                End Try
                Application.DoEvents()

                ' Receipt lines with their open quantity, ordered by trno for the grouping loop.
                STR1 = "select a.`trno`,b.`product`,b.`colli`,(b.`qty`-b.`qty2`) as `qty` from `trhsrnfa` a, `trdsrnfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and (a.`type`='002' or a.`type`='004' or a.`type`='006' or a.`type`='007') and a.`branch`=@branch and a.`trdate`<=@akhir order by a.`trno`"
                xxcmd = New MySqlCommand(STR1, MyConn3)
                xxcmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                xxcmd.Parameters.AddWithValue("@akhir", fchr_akhir)
                dr = xxcmd.ExecuteReader
                DTab.Rows.Clear()
                While dr.Read
                    impal = impal + 1
                    DtROW = DTab.NewRow
                    DtROW(0) = IIf(IsDBNull(dr("trno")), 0, dr("trno"))
                    DtROW(1) = IIf(IsDBNull(dr.GetDecimal("qty")), 0, dr.GetDecimal("qty"))
                    DtROW(3) = impal
                    DTab.Rows.Add(DtROW)
                End While
                dr.Close()

                If DTab.Rows.Count > 0 Then
                    Dim I4, J4 As Integer
                    Dim Tnomor As Integer
                    Dim Blanjut As Boolean
                    Dim Q4 As String = ""
                    ' A receipt qualifies only when every one of its lines has an open quantity at
                    ' or below 0.
                    For I4 = 0 To DTab.Rows.Count - 1

                        Tnomor = DTab.Rows.Item(I4)(0)
                        J4 = 0
                        Blanjut = True
                        For J4 = I4 To DTab.Rows.Count - 1
                            If Tnomor = DTab.Rows.Item(J4)(0) Then
                                If Blanjut AndAlso DTab.Rows.Item(J4)(1) <= 0 Then
                                    Blanjut = True
                                Else
                                    Blanjut = False
                                End If
                            Else
                                J4 = J4 - 1
                                Exit For
                            End If
                        Next
                        I4 = J4
                        If Blanjut = True Then
                            Try
                                STR1 = "UPDATE `trhsrnfa` SET `eop`=1 WHERE `branch`=@branch and trno=" & Tnomor & "; "
                                Q4 &= STR1
                                TbTrPosf.Rows.Clear()
                                STR1 = "UPDATE `trhsinfa` SET `eop`=1 WHERE `branch`=@branch and `ref_cons`=@refcons and `ref_no`=" & Tnomor & "; "
                                Q4 &= STR1
                            Catch ex As Exception
                            End Try
                        End If
                    Next
                    DTab.Rows.Clear()
                    ' Sent outside a Try, so an error here reaches the outer handler and skips the
                    ' remaining stages.
                    If Q4 <> "" Then
                        xxcmd = New MySqlCommand(Q4, MyConn3)
                        xxcmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                        xxcmd.Parameters.AddWithValue("@refcons", TrPOf)
                        xxcmd.ExecuteNonQuery()
                    End If
                    Try

                        STR1 = "DELETE FROM `trhsrnfa` WHERE `branch`=@branch and `eop`=1; "
                        STR1 = STR1 & " DELETE FROM `trhsinfa` WHERE `branch`=@branch and `eop`=1; "
                        cmd2 = New MySqlCommand(STR1, MyConn3)
                        cmd2.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                        cmd2.CommandTimeout = 100000
                        cmd2.ExecuteNonQuery()
                    Catch ex As Exception
                    End Try


                End If

                Application.DoEvents()
                PgrBar.Value += 2
                PgrBar.Refresh()

                ' Issue lines of the same types as in the all-branch path.
                STR1 = "select a.`trno`,b.`product`,b.`colli`,b.`location`,(b.`qty`-b.`qty2`) as `qty` from `trhsinfa` a, `trdsinfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and (a.`type`='002' or a.`type`='004' or a.`type`='006' or a.`type`='008' or a.`type`='009' or a.`type`='010' or a.`type`='011') and a.`branch`=@branch and a.`trdate`<=@akhir order by a.`trno`"
                xxcmd = New MySqlCommand(STR1, MyConn3)
                xxcmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                xxcmd.Parameters.AddWithValue("@akhir", fchr_akhir)
                dr = xxcmd.ExecuteReader
                DTab.Rows.Clear()
                While dr.Read
                    impal = impal + 1
                    DtROW = DTab.NewRow
                    DtROW(0) = IIf(IsDBNull(dr("trno")), 0, dr("trno"))
                    DtROW(1) = IIf(IsDBNull(dr.GetDecimal("qty")), 0, dr.GetDecimal("qty"))
                    DtROW(3) = impal
                    DTab.Rows.Add(DtROW)
                End While
                dr.Close()


                If DTab.Rows.Count > 0 Then
                    Dim I4, J4 As Integer
                    Dim Tnomor As Integer
                    Dim Blanjut As Boolean
                    Dim Q4 As String = ""
                    For I4 = 0 To DTab.Rows.Count - 1
                        Tnomor = DTab.Rows.Item(I4)(0)
                        J4 = 0
                        Blanjut = True
                        For J4 = I4 To DTab.Rows.Count - 1
                            If Tnomor = DTab.Rows.Item(J4)(0) Then
                                If Blanjut AndAlso DTab.Rows.Item(J4)(1) <= 0 Then
                                    Blanjut = True
                                Else
                                    Blanjut = False
                                End If
                            Else
                                J4 = J4 - 1
                                Exit For
                            End If
                        Next
                        I4 = J4
                        ' The issue is flagged together with receipts linked to it through TrPOf
                        ' and its trno.
                        If Blanjut = True Then
                            Try
                                STR1 = " UPDATE `trhsinfa` SET `eop`=1 WHERE `branch`=@branch and trno=" & Tnomor & "; "
                                Q4 &= STR1

                                STR1 = " UPDATE `trhsrnfa` SET `eop`=1 WHERE `branch`=@branch and `ref_cons`=@refcons and `ref_no`=" & Tnomor & "; "
                                Q4 &= STR1

                            Catch ex As Exception
                            End Try
                        End If
                    Next

                    DTab.Rows.Clear()
                    ' Sent outside a Try; an error ends the cleanup through the outer handler.
                    If Q4 <> "" Then
                        xxcmd = New MySqlCommand(Q4, MyConn3)
                        xxcmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                        xxcmd.Parameters.AddWithValue("@refcons", TrPOf)
                        xxcmd.ExecuteNonQuery()
                    End If
                    Try
                        STR1 = "DELETE FROM `trhsinfa` WHERE `branch`=@branch and `eop`=1; "
                        STR1 = STR1 & " DELETE FROM `trhsrnfa` WHERE `branch`=@branch and `eop`=1; "
                        xxcmd = New MySqlCommand(STR1, MyConn3)
                        xxcmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                        xxcmd.CommandTimeout = 100000
                        xxcmd.ExecuteNonQuery()
                    Catch ex As Exception
                    End Try


                End If

                Application.DoEvents()
                PgrBar.Value += 2
                PgrBar.Refresh()
                ' trhsopfa lines with qty_selisih minus qty2 as the open quantity.
                STR1 = "select a.`trno`,b.`product`,b.`colli`,(b.`qty_selisih`-b.`qty2`) as `qty` from `trhsopfa` a,`trdsopfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch and a.`trdate`<=@akhir order by a.`trno`"
                xxcmd = New MySqlCommand(STR1, MyConn3)
                xxcmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                xxcmd.Parameters.AddWithValue("@akhir", fchr_akhir)
                dr = xxcmd.ExecuteReader
                DTab.Rows.Clear()
                While dr.Read
                    impal = impal + 1
                    DtROW = DTab.NewRow
                    DtROW(0) = IIf(IsDBNull(dr("trno")), 0, dr("trno"))
                    DtROW(1) = IIf(IsDBNull(dr.GetDecimal("qty")), 0, dr.GetDecimal("qty"))
                    DtROW(3) = impal
                    DTab.Rows.Add(DtROW)
                End While
                dr.Close()


                If DTab.Rows.Count > 0 Then
                    Dim I4, J4 As Integer
                    Dim Tnomor As Integer
                    Dim Blanjut As Boolean
                    Dim Q4 As String = ""
                    For I4 = 0 To DTab.Rows.Count - 1

                        Tnomor = DTab.Rows.Item(I4)(0)
                        J4 = 0
                        Blanjut = True
                        For J4 = I4 To DTab.Rows.Count - 1
                            If Tnomor = DTab.Rows.Item(J4)(0) Then
                                If Blanjut AndAlso DTab.Rows.Item(J4)(1) <= 0 Then
                                    Blanjut = True
                                Else
                                    Blanjut = False
                                End If
                            Else
                                J4 = J4 - 1
                                Exit For
                            End If
                        Next
                        I4 = J4
                        If Blanjut = True Then
                            Try
                                STR1 = "UPDATE `trhsopfa` SET `eop`=1 WHERE `branch`=@branch and trno=" & Tnomor & "; "
                                Q4 &= STR1

                                STR1 = " UPDATE `trhsrnfa` SET `eop`=1 WHERE `branch`=@branch and `ref_cons`=@refcons and `ref_no`=" & Tnomor & "; "
                                Q4 &= STR1
                            Catch ex As Exception
                            End Try
                        End If
                    Next
                    DTab.Rows.Clear()
                    ' Linked receipts are matched through TrPOsf here; the batch is sent outside a
                    ' Try.
                    If Q4 <> "" Then
                        xxcmd = New MySqlCommand(Q4, MyConn3)
                        xxcmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                        xxcmd.Parameters.AddWithValue("@refcons", TrPOsf)
                        xxcmd.ExecuteNonQuery()
                    End If
                    Try

                        STR1 = " DELETE FROM `trhsopfa` WHERE `branch`=@branch and `eop`=1; "
                        STR1 = STR1 & " DELETE FROM `trhsrnfa` WHERE `branch`=@branch and `eop`=1; "
                        xxcmd = New MySqlCommand(STR1, MyConn3)
                        xxcmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                        xxcmd.CommandTimeout = 100000
                        xxcmd.ExecuteNonQuery()
                    Catch ex As Exception
                    End Try

                End If

                Application.DoEvents()
                PgrBar.Value += 2
                PgrBar.Refresh()
                Label3.Text = "Closing Penjualan ...On Progress"
                Label3.Refresh()
                Try
                    ' Sales and trharfa headers up to the period end are flagged by date, then
                    ' detail rows carrying eop=1 are deleted.
                    STR1 = " UPDATE `trhinvfa` SET `eop`=1 WHERE `branch`=@branch and `trdate`<=@akhir; "
                    STR1 = STR1 & " UPDATE `trharfa` SET `eop`=1 WHERE `branch`=@branch and `trdate`<=@akhir; "
                    xxcmd = New MySqlCommand(STR1, MyConn3)
                    xxcmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    xxcmd.Parameters.AddWithValue("@akhir", fchr_akhir)
                    xxcmd.CommandTimeout = 1000000
                    xxcmd.ExecuteNonQuery()
                    Application.DoEvents()
                    STR1 = " DELETE FROM `trdinvfa` WHERE `branch`=@branch and `eop`=1; "
                    STR1 = STR1 & " DELETE FROM `trdinvfb` WHERE `branch`=@branch and `eop`=1; "
                    STR1 = STR1 & " DELETE FROM `trdinvfc` WHERE `branch`=@branch and `eop`=1; "
                    STR1 = STR1 & " DELETE FROM `trdarfa` WHERE `branch`=@branch and `eop`=1; "
                    xxcmd = New MySqlCommand(STR1, MyConn3)
                    xxcmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    xxcmd.CommandTimeout = 1000000
                    xxcmd.ExecuteNonQuery()
                    Application.DoEvents()
                    'ADA TIDAKNYA FIELD eop PADA TABLE RETUR SALES
                    STR1 = STR1 & " DELETE FROM `trdserfa` WHERE `branch`=@branch and `eop`=1; "
                    xxcmd = New MySqlCommand(STR1, MyConn3)
                    xxcmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    xxcmd.CommandTimeout = 1000000
                    xxcmd.ExecuteNonQuery()
                    Application.DoEvents()
                Catch ex As Exception
                End Try

                ' Same PPJ selection as in the all-branch path: headers whose details all balance
                ' to zero and that no invoice references with this code.
                TrReff = Trn.F_formcode("INP")
                STR1 = "select `trno` from `trhppjfa` where `branch`=@branch and `trno` not in (select trno from trdppjfa  where `branch`=@branch and (saldo_awal+minta1+minta2)-(tarik+jual+sisa) group by `trno` order by `trno`) and `trno` not in (select `ref_no` from trhinvfa where `branch`=@branch and ref_cons=@refcons group by `ref_no` order by `ref_no`)"
                xxcmd = New MySqlCommand(STR1, MyConn3)
                xxcmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                xxcmd.Parameters.AddWithValue("@refcons", TrReff)
                xxcmd.CommandTimeout = 1000000
                dr = xxcmd.ExecuteReader
                RTBoxSql.Text = ""
                While dr.Read
                    k = IIf(IsDBNull(dr("trno")), 0, dr("trno"))
                    If RTBoxSql.Text.Trim = "" Then
                        RTBoxSql.Text = " `trno`='" & k & "'"
                    Else
                        RTBoxSql.Text = RTBoxSql.Text + " or `trno`='" & k & "'"
                    End If
                    Application.DoEvents()
                End While
                dr.Close()
                ' Only when the list is not empty are the listed headers flagged and then deleted
                ' for this branch.
                If RTBoxSql.Text.Trim <> "" Then
                    Try
                        STR1 = " UPDATE `trhppjfa` SET `eop`=1 WHERE `branch`=@branch AND ( " & RTBoxSql.Text & " ); "
                        STR1 = STR1 & " DELETE FROM `trhppjfa` WHERE `branch`=@branch and `eop`=1; "
                        xxcmd = New MySqlCommand(STR1, MyConn3)
                        xxcmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                        xxcmd.CommandTimeout = 1000000
                        xxcmd.ExecuteNonQuery()

                    Catch ex As Exception
                    End Try
                    Application.DoEvents()
                End If


                ' The bar is set to 100 once the single-branch cleanup ends.
                PgrBar.Value = 100
                PgrBar.Refresh()
            End If


            ' DtPeriod is rebuilt from scratch with this branch's open periods only. The closed
            ' period drops out of the list and the newly opened one appears.
            DtPeriod.Rows.Clear()

            STR1 = "select `year`,`month`,`date_from`,`date_to`,`status` from `master_periode` "
            STR1 = STR1 & "where `status`='O' AND `branch`=@branch order by `year`,`month`"
            xxcmd = New MySqlCommand(STR1, MyConn3)
            xxcmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            xxcmd.CommandTimeout = 1000000
            dr = xxcmd.ExecuteReader
            While dr.Read
                Dim DrNow As DataRow
                DrNow = DtPeriod.NewRow
                ' Columns 1 to 5 get year, month, start, end and status, matching the cell
                ' positions read from CboPeriode at the start of the closing.
                DrNow(1) = IIf(IsDBNull(dr.GetInt32("year")), 0, dr.GetInt32("year"))
                DrNow(2) = IIf(IsDBNull(dr.GetInt32("month")), 0, dr.GetInt32("month"))

                ' strage keeps the last open period read, which is the latest one because of the
                ' ordering, as year-month with an unpadded month. If no open period exists it
                ' stays empty, and the later tag becomes just "AFTER-".
                strage = DrNow(1) & "-" & DrNow(2)
                Dim mulai_1, Akhir_2 As Date
                mulai_1 = dr("date_from")
                Akhir_2 = dr("date_to")
                DrNow(3) = mulai_1.Date
                DrNow(4) = Akhir_2.Date
                DrNow(5) = IIf(IsDBNull(dr("status")), "", dr("status"))
                ' The display text is year, a three-letter month taken from the packed string, and
                ' the date range. Month 3 starts at ((3-1)*3)+1 = 7 and gives "MAR", and month 10
                ' starts at 28 and gives "OKT".
                DrNow(0) = DrNow(1) & " " & Mid("JANFEBMARAPRMEIJUNJULAGUSEPOKTNOVDES", ((DrNow(2) - 1) * 3) + 1, 3) & " ( " & mulai_1.Date & " - " & Akhir_2.Date & ")"
                DtPeriod.Rows.Add(DrNow)


            End While
            dr.Close()
            ' Clearing the combo text forces a fresh selection before the next closing.
            CboPeriode.Text = ""
            Label3.Text = "Closing Selesai"
        Catch ex As Exception
            MessageBox.Show("Closing Gagal,Error code " + ex.Message)
            BtnOk.Enabled = True
        End Try
        ' Reached after success and after failure alike, so the connection is closed on both
        ' paths.
        MyConn3.Close()
        PgrBar.Visible = False
        ' The post-closing transfer is called once, and its result is not checked. It also runs
        ' after a failure reported by the handler above.
        PTransferData_all("AFTER-" + strage)
        ' The message appears only if one of the helpers in this run recorded a backup file name
        ' in strfilebackup.
        If strfilebackup <> "" Then
            MessageBox.Show("File yang dibackup " + strfilebackup + " di drive C:\ harus ditransfer ke HO")
        End If
        ' Both buttons come back on, and the cursor returns to the default, on every path that
        ' reaches the end.
        BtnOk.Enabled = True
        BtnExit.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Undoes the start of BtnOk_Click when the closing stops early: the period shows "O" again and
    ''' both buttons are enabled.
    ''' </summary>
    Private Sub PBatalClosing()
        ' Cell 5 is the status cell that BtnOk_Click checks for "O". Writing "O" back lets the
        ' same period pass that check on the next attempt.
        CboPeriode.ActiveRow.Cells(5).Value = "O"
        BtnOk.Enabled = True
        BtnExit.Enabled = True
    End Sub
End Class
