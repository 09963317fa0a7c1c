Imports MySql.Data.MySqlClient
Partial Public Class FrmClosing
    Inherits Form

    ''' <summary>
    ''' Runs the whole closing in one call with no arguments; the period comes from
    ''' CboPeriode.ActiveRow, whose cells are read by index: cell 1 is the year, cell 2 the month,
    ''' cell 4 the closing date and cell 5 the status.
    ''' </summary>
    Public Sub backup2()
        ' The combo must have a selection and that period's trimmed status cell must read 'O'.
        ' OrElse stops at the empty-text test, so ActiveRow is not touched when nothing is chosen.
        ' Either failure only sets a tooltip and returns, before the bar, cursor or connection
        ' change, so there is nothing to undo.
        If CboPeriode.Text = "" OrElse CboPeriode.ActiveRow.Cells(5).Text.Trim <> "O" Then
            If CboPeriode.Text = "" Then
                TTips.SetToolTip(CboPeriode, "Periode Closing belum dipilih")
            Else
                TTips.SetToolTip(CboPeriode, "Periode Harus dalam keaadaan Open")
            End If
            ' Focus goes back to the combo so the user can pick a valid period again.
            CboPeriode.Focus()
            Exit Sub
        End If

        ' The bar and wait cursor set here are put back by the Finally block at the end of the
        ' outer Try.
        PgrBar.Visible = True
        Me.Cursor = Cursors.WaitCursor

        Dim StrSQL As String, Dtn As DataTable
        Dim ln As Integer
        Dim sdtr As String
        Dim sdtp As String, idp As String
        Dim sddel, sdsrv, sdeksp As String, qty1, qty2 As Decimal
        Dim drp As DataRow, tbrd, tbos As DataTable
        Dim idi, idb, ino As String, fld As Boolean, idx, i, k, z, iij, idox, idb1, idi1, idb2, idba As Integer
        Dim qty, tago, byr, dels, isis, recs As Decimal
        Dim Cmd2 As MySqlCommand
        Dim proses As Boolean
        Dim nxt As Boolean
        Dim RdrSa, Rdr As MySqlDataReader

        Dim sdbarang, warnax As String
        Dim drx As DataRow
        Dim dtb As DataTable
        Dim cln1, cln2 As DataColumn
        Dim cln3 As DataColumn

        Dim dtfrom As Date = CDate(CboPeriode.ActiveRow.Cells(3).Value)
        ' strdate is the period end date from cell 4 as an eight-character year-month-day string;
        ' it is the upper limit in every trdate <= filter below and the ?dtdate input of every
        ' sp_eop call, so all stages work up to the same closing date.
        Dim strdate As String = CDate(CboPeriode.ActiveRow.Cells(4).Value).ToString("yyyyMMdd")

        ' tbrd and tbos each get one Int32 column and serve as scratch lists of trno values: tbrd
        ' holds documents linked to the current one, tbos holds trharfa receipts linked to an
        ' invoice one level deeper. Each is emptied before it is filled.
        tbrd = New DataTable
        tbos = New DataTable
        cln1 = New DataColumn
        cln3 = New DataColumn

        cln1.DataType = Type.GetType("System.Int32")
        tbrd.Columns.Add(cln1)


        cln3.DataType = Type.GetType("System.Int32")
        tbos.Columns.Add(cln3)

        ' F_con returns the connection built from the global server, user, password and database
        ' values; every query, update and stored-procedure call in this method runs on that one
        ' connection, replacing the empty MySqlConnection created on the next lines.
        Dim NorneMex1 As New NorneMex
        ' NorneMexTra1 is used only to look up the form codes with F_formcode further down.
        Dim NorneMexTra1 As New ObteNiaTra
        Dim Cmd As New MySqlCommand
        Dim Cmd1 As New MySqlCommand
        Dim ConnSa As New MySqlConnection
        ConnSa = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' The connection is opened before the outer Try starts, so the Finally block that closes
        ' it covers only what follows.
        ConnSa.Open()
        ' The button stays disabled while the closing runs, so it cannot be started twice. It is
        ' enabled again when the method leaves.
        BtnOk.Enabled = False
        ' The outer Try has no Catch: an exception from any step without its own Try runs the
        ' Finally block and then propagates to the caller of backup2.
        Try
        Try
            ' Closing the chosen period comes first. If it fails, the error is shown and nothing
            ' below runs.
            StrSQL = "UPDATE `master_periode` SET `user_update`=?usr,`grpu`=?grp,`status`='C'" & _
            " WHERE `branch`=?bra and `year`=?yr" & _
            " and `month`=?mon"
            Cmd = New MySqlCommand(StrSQL, ConnSa)
            Cmd.Parameters.AddWithValue("?usr", strusr)
            Cmd.Parameters.AddWithValue("?grp", strgrp)
            Cmd.Parameters.AddWithValue("?bra", strgbra)
            ' ?yr and ?mon come from cells 1 and 2 of the chosen row, and the user and group doing
            ' the closing are written together with status 'C'.
            Cmd.Parameters.AddWithValue("?yr", CboPeriode.ActiveRow.Cells(1).Value)
            Cmd.Parameters.AddWithValue("?mon", CboPeriode.ActiveRow.Cells(2).Value)
            Cmd.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' Exit Sub inside the outer Try still runs its Finally, so the button, connection, bar
            ' and cursor are restored on this early exit as well.
            Exit Sub
        End Try

        ' proses marks that the loop below has passed the chosen period; nxt stays False unless at
        ' least one more period row follows it.
        proses = False
        PgrBar.Value = 5


        ' All periods of the branch are read in year then month order, so the row that follows the
        ' chosen one is the next period in time.
        StrSQL = "select `year`,`month`,`date_from`,`date_to`,`status`" & _
            " from `master_periode`" & _
            " where `branch`='" & strgbra & "'" & _
            " order by `year`,`month`"
        Cmd = New MySqlCommand(StrSQL, ConnSa)
        RdrSa = Cmd.ExecuteReader

        While RdrSa.Read
            ' A null year or month is read as 0 and a null status as an empty string.
            z = IIf(IsDBNull(RdrSa.Item("year")) = True, 0, RdrSa.Item("year"))
            ln = IIf(IsDBNull(RdrSa.Item("month")) = True, 0, RdrSa.Item("month"))
            sdtp = IIf(IsDBNull(RdrSa.Item("status")) = True, "", RdrSa.Item("status"))

            ' The check comes after z and ln are loaded, so on exit they hold the following
            ' period. Example: rows (Y,11), (Y,12), (Y+1,1) with (Y,12) chosen; the second row
            ' sets proses, the third row loads z=Y+1 and ln=1, then sets nxt and exits. If the
            ' chosen period is the last row, the loop just ends and nxt stays False.
            If proses Then
                nxt = True
                Exit While
            End If
            ' The cell values are Objects, so these are late-bound comparisons of the row's year
            ' and month against the chosen period.
            If z = CboPeriode.ActiveRow.Cells(1).Value And ln = CboPeriode.ActiveRow.Cells(2).Value Then
                proses = True
            End If
        End While
        ' The reader is closed before Cmd1 runs, since ConnSa can hold only one open reader.
        RdrSa.Close()


        ' Only the single next period is set to 'O', whatever status it had before; periods beyond
        ' it are not touched.
        If nxt Then
            StrSQL = "UPDATE `master_periode` SET `user_update`=?usr,`grpu`=?grp,`status`='O'" & _
              " WHERE branch=?bra and `year`=?yr and `month`=?mon"

            Cmd1 = New MySqlCommand(StrSQL, ConnSa)
            Cmd1.Parameters.AddWithValue("?usr", strusr)
            Cmd1.Parameters.AddWithValue("?grp", strgrp)
            Cmd1.Parameters.AddWithValue("?bra", strgbra)
            Cmd1.Parameters.AddWithValue("?yr", z)
            Cmd1.Parameters.AddWithValue("?mon", ln)
            Cmd1.ExecuteNonQuery()
        End If

        ' First sp_eop call: kind 'stok', number 0 and an empty type, with no loop over documents.
        ' Cmd is still the period query command built above and carries no parameters, so none
        ' need clearing. The empty Catch means a failure here is ignored and the closing carries
        ' on.
        Try
            Cmd.Connection = ConnSa

            Cmd.CommandText = "sp_eop"
            Cmd.CommandType = CommandType.StoredProcedure

            Cmd.Parameters.AddWithValue("?strusr", strusr)
            Cmd.Parameters("?strusr").Direction = ParameterDirection.Input
            Cmd.Parameters.AddWithValue("?strgrp", strgrp)
            Cmd.Parameters("?strgrp").Direction = ParameterDirection.Input
            Cmd.Parameters.AddWithValue("?strbra", strgbra)
            Cmd.Parameters("?strbra").Direction = ParameterDirection.Input
            Cmd.Parameters.AddWithValue("?strjenis", "stok")
            Cmd.Parameters("?strjenis").Direction = ParameterDirection.Input
            Cmd.Parameters.AddWithValue("?intno", 0)
            Cmd.Parameters("?intno").Direction = ParameterDirection.Input
            Cmd.Parameters.AddWithValue("?strtipe", "")
            Cmd.Parameters("?strtipe").Direction = ParameterDirection.Input
            Cmd.Parameters.AddWithValue("?dtdate", strdate)
            Cmd.Parameters("?dtdate").Direction = ParameterDirection.Input
            Cmd.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        ' The bar is 5 after the status changes, rises by 10 at each of seven stage ends (15, 25,
        ' 35, 45, 55, 65, 75) and is set to 100 only after the stock cleanup.
        PgrBar.Value += 10

        ' Dtn is the main work table of each stage: column 0 is the Int32 trno, column 1 a Decimal
        ' open amount or open quantity, column 2 a Decimal open quantity that only the PO stage
        ' fills. It is emptied before each stage's fill.
        Dtn = New DataTable
        cln1 = New DataColumn
        cln2 = New DataColumn
        cln3 = New DataColumn
        ' Each F_formcode call turns a fixed code into the value other tables store in their
        ' ref_cons, po_cons or inv_cons column; linked documents are then matched by that value
        ' plus the trno in ref_no, po_no or inv_no. idp links to the PO stage, ino joins srn and
        ' sin documents, idi links invoices to sin, idb links trharfa receipts to invoices, sddel
        ' links invoices to stp, sdsrv links to sop and sdtr links receipts to trharsafa.
        ino = NorneMexTra1.F_formcode("WPB")
        idi = NorneMexTra1.F_formcode("WKB")
        idp = NorneMexTra1.F_formcode("POF")
        idb = NorneMexTra1.F_formcode("INV")
        sddel = NorneMexTra1.F_formcode("INP")
        sdsrv = NorneMexTra1.F_formcode("WSO")
        sdtr = NorneMexTra1.F_formcode("APA")

        cln1.DataType = Type.GetType("System.Int32")
        cln2.DataType = Type.GetType("System.Decimal")
        cln3.DataType = Type.GetType("System.Decimal")

        Dtn.Columns.Add(cln1)
        Dtn.Columns.Add(cln2)
        Dtn.Columns.Add(cln3)

        Dtn.Rows.Clear()

        ' PO stage: one row per trdpofa line of every trhpofa document up to strdate, joined on
        ' branch and trno. The order by trno matters, because the grouping loop below treats
        ' consecutive equal trno values as one document.
        StrSQL = "select a.`trno`,a.`tagihan`,a.`pembayaran`,b.`product`,b.`qty`,b.`qty_del`,b.`qty_issue`,b.`qty_receive`" & _
            " from `trhpofa` a,`trdpofa` b" & _
            " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`='" & strgbra & "'" & _
            " and a.`trdate`<='" & strdate & "'" & _
            " order by a.`trno`"
        cmd = New MySqlCommand(StrSQL, ConnSa)
        RdrSa = cmd.ExecuteReader

        ' Null columns become 0 through IIf before any arithmetic, so a line with missing amounts
        ' counts as zero outstanding.
        While RdrSa.Read
            ln = IIf(IsDBNull(RdrSa.Item("trno")) = True, 0, RdrSa.Item("trno"))
            tago = IIf(IsDBNull(RdrSa.Item("tagihan")) = True, 0, RdrSa.Item("tagihan"))
            byr = IIf(IsDBNull(RdrSa.Item("pembayaran")) = True, 0, RdrSa.Item("pembayaran"))
            qty = IIf(IsDBNull(RdrSa.Item("qty")) = True, 0, RdrSa.Item("qty"))
            dels = IIf(IsDBNull(RdrSa.Item("qty_del")) = True, 0, RdrSa.Item("qty_del"))
            isis = IIf(IsDBNull(RdrSa.Item("qty_issue")) = True, 0, RdrSa.Item("qty_issue"))
            recs = IIf(IsDBNull(RdrSa.Item("qty_receive")) = True, 0, RdrSa.Item("qty_receive"))

            drp = Dtn.NewRow()
            drp.Item(0) = ln
            ' Column 1 is billed minus paid from the header, repeated on every line of the
            ' document; column 2 is ordered quantity minus delivered and issued quantity for the
            ' line. Example: tagihan 500, pembayaran 500, qty 10, qty_del 6, qty_issue 4 gives 0
            ' and 0, which counts as closed.
            drp.Item(1) = tago - byr
            drp.Item(2) = qty - (dels + isis)
            Dtn.Rows.Add(drp)
        End While
        RdrSa.Close()

        ' Run grouping, repeated in the same form by the srn, sin, sop and stp stages. In a run of
        ' rows with the trno of row idx, the first row sets fld True if it qualifies, any later
        ' row that does not qualify sets it False, and a later qualifying row never sets it back,
        ' so fld ends True only when every row of the run qualifies.
        If Dtn.Rows.Count > 0 Then
            For idx = 0 To Dtn.Rows.Count - 1
                idox = Dtn.Rows(idx).Item(0)
                i = 0
                fld = False
                ' The inner loop scans forward from the run's first row; on a different trno it
                ' steps i back to the run's last row and exits. If the run reaches the end of the
                ' table, the For finishes with i equal to Rows.Count.
                For i = idx To Dtn.Rows.Count - 1
                    If idox = Dtn.Rows(i).Item(0) Then
                        ' Both tests must hold on each line; a line with nothing left to pay but 2
                        ' units still open (0 and 2) blocks the whole document.
                        If Dtn.Rows(i).Item(1) <= 0 And Dtn.Rows(i).Item(2) <= 0 Then
                            If i = idx Then fld = True
                        Else
                            fld = False
                        End If
                    Else
                        i = i - 1
                        Exit For
                    End If
                Next
                ' Setting idx to the run's last row makes the outer Next move on to the first row
                ' of the next run, so each document is examined once. Example with trno 7, 7, 9:
                ' the run at 0 ends with i=1, Next moves to 2, the run of 9 ends with i=3 and the
                ' outer loop finishes.
                idx = i
                ' For a qualifying document: sp_eop with kind 'po' and its trno, then the matching
                ' trhapfa rows are flagged and deleted, then every trhsrnfa and trhsinfa document
                ' whose ref_cons is idp and ref_no is this trno gets its own 'srn' or 'sin' call.
                If fld Then
                    Try
                        Cmd.Connection = ConnSa
                        ' Cmd may still carry the seven inputs of an earlier call, so the
                        ' collection is cleared and holds exactly these seven afterwards.
                        Cmd.Parameters.Clear()

                        Cmd.CommandText = "sp_eop"
                        Cmd.CommandType = CommandType.StoredProcedure

                        Cmd.Parameters.AddWithValue("?strusr", strusr)
                        Cmd.Parameters("?strusr").Direction = ParameterDirection.Input
                        Cmd.Parameters.AddWithValue("?strgrp", strgrp)
                        Cmd.Parameters("?strgrp").Direction = ParameterDirection.Input
                        Cmd.Parameters.AddWithValue("?strbra", strgbra)
                        Cmd.Parameters("?strbra").Direction = ParameterDirection.Input
                        Cmd.Parameters.AddWithValue("?strjenis", "po")
                        Cmd.Parameters("?strjenis").Direction = ParameterDirection.Input
                        Cmd.Parameters.AddWithValue("?intno", idox)
                        Cmd.Parameters("?intno").Direction = ParameterDirection.Input
                        Cmd.Parameters.AddWithValue("?strtipe", "")
                        Cmd.Parameters("?strtipe").Direction = ParameterDirection.Input
                        Cmd.Parameters.AddWithValue("?dtdate", strdate)
                        Cmd.Parameters("?dtdate").Direction = ParameterDirection.Input
                        Cmd.ExecuteNonQuery()

                    Catch ex As Exception

                    End Try
                    ' Both trhapfa statements use one filter (branch, po_cons equal to idp, po_no
                    ' equal to this trno), so the rows flagged eop=1 are exactly the rows then
                    ' deleted; a change to one filter needs the same change in the other. A
                    ' failure in either is ignored by the empty Catch.
                    Try
                        StrSQL = "UPDATE `trhapfa` SET `eop`=1 WHERE `branch`='" & strgbra & "'" & _
                            " and `po_cons`='" & idp & "' and `po_no`='" & idox & "'"
                        cmd = New MySqlCommand(StrSQL, ConnSa)
                        cmd.ExecuteNonQuery()

                        StrSQL = "DELETE FROM `trhapfa` WHERE `branch`='" & strgbra & "'" & _
                            " and `po_cons`='" & idp & "' and `po_no`='" & idox & "'"
                        cmd = New MySqlCommand(StrSQL, ConnSa)
                        cmd.ExecuteNonQuery()

                    Catch ex As Exception

                    End Try
                    ' The linked trhsrnfa numbers are copied into tbrd and the reader is closed
                    ' before any 'srn' call, because the calls share ConnSa with the reader.
                    tbrd.Rows.Clear()
                    StrSQL = "select `trno` from `trhsrnfa`" & _
                        " where `branch`='" & strgbra & "' and ref_cons='" & idp & _
                        "' and `ref_no`='" & idox & "'"
                    cmd = New MySqlCommand(StrSQL, ConnSa)
                    RdrSa = cmd.ExecuteReader

                    While RdrSa.Read
                        idb1 = IIf(IsDBNull(RdrSa.Item("trno")) = True, 0, RdrSa.Item("trno"))

                        drp = tbrd.NewRow()
                        drp.Item(0) = idb1
                        tbrd.Rows.Add(drp)
                    End While
                    RdrSa.Close()

                    If tbrd.Rows.Count > 0 Then
                        For k = 0 To tbrd.Rows.Count - 1
                            Try
                                ' A new command for each linked number starts with no parameters,
                                ' so no Clear is needed.
                                cmd1 = New MySqlCommand
                                cmd1.Connection = ConnSa

                                cmd1.CommandText = "sp_eop"
                                cmd1.CommandType = CommandType.StoredProcedure

                                cmd1.Parameters.AddWithValue("?strusr", strusr)
                                cmd1.Parameters("?strusr").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?strgrp", strgrp)
                                cmd1.Parameters("?strgrp").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?strbra", strgbra)
                                cmd1.Parameters("?strbra").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?strjenis", "srn")
                                cmd1.Parameters("?strjenis").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?intno", tbrd.Rows(k).Item(0))
                                cmd1.Parameters("?intno").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?strtipe", "")
                                cmd1.Parameters("?strtipe").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?dtdate", strdate)
                                cmd1.Parameters("?dtdate").Direction = ParameterDirection.Input
                                cmd1.ExecuteNonQuery()

                            Catch ex As Exception

                            End Try
                        Next
                    End If

                    ' Same pattern for the trhsinfa documents linked to this PO; Clear removes the
                    ' srn numbers first.
                    tbrd.Clear()
                    StrSQL = "select `trno` from `trhsinfa`" & _
                        " where `branch`='" & strgbra & "' and ref_cons='" & idp & _
                        "' and `ref_no`='" & idox & "'"
                    cmd = New MySqlCommand(StrSQL, ConnSa)
                    RdrSa = cmd.ExecuteReader

                    While RdrSa.Read
                        idi1 = IIf(IsDBNull(RdrSa.Item("trno")) = True, 0, RdrSa.Item("trno"))

                        drp = tbrd.NewRow()
                        drp.Item(0) = idi1
                        tbrd.Rows.Add(drp)
                    End While
                    RdrSa.Close()

                    If tbrd.Rows.Count > 0 Then
                        For k = 0 To tbrd.Rows.Count - 1
                            Try
                                ' cmd is reused across the sin calls, hence the Parameters.Clear;
                                ' on the first pass it is the reader command built just above.
                                cmd.Connection = ConnSa
                                cmd.Parameters.Clear()

                                cmd.CommandText = "sp_eop"
                                cmd.CommandType = CommandType.StoredProcedure

                                cmd.Parameters.AddWithValue("?strusr", strusr)
                                cmd.Parameters("?strusr").Direction = ParameterDirection.Input
                                cmd.Parameters.AddWithValue("?strgrp", strgrp)
                                cmd.Parameters("?strgrp").Direction = ParameterDirection.Input
                                cmd.Parameters.AddWithValue("?strbra", strgbra)
                                cmd.Parameters("?strbra").Direction = ParameterDirection.Input
                                cmd.Parameters.AddWithValue("?strjenis", "sin")
                                cmd.Parameters("?strjenis").Direction = ParameterDirection.Input
                                cmd.Parameters.AddWithValue("?intno", tbrd.Rows(k).Item(0))
                                cmd.Parameters("?intno").Direction = ParameterDirection.Input
                                cmd.Parameters.AddWithValue("?strtipe", "")
                                cmd.Parameters("?strtipe").Direction = ParameterDirection.Input
                                cmd.Parameters.AddWithValue("?dtdate", strdate)
                                cmd.Parameters("?dtdate").Direction = ParameterDirection.Input
                                cmd.ExecuteNonQuery()

                            Catch ex As Exception

                            End Try
                        Next
                    End If
                End If
            Next
            Dtn.Rows.Clear()
        End If
       
        ' Bar at 25 after the PO stage.
        PgrBar.Value += 10
       
        Dtn.Rows.Clear()
        'POS
        sdeksp = NorneMexTra1.F_formcode("POS")

        ' POS stage: only header rows are read, and a document qualifies when billed minus paid
        ' and quantity minus delivered are both exactly 0, not merely <= 0 as in the PO stage.
        ' Only column 0 of Dtn is filled here.
        StrSQL = "select `trno`,`tagihan`,`pembayaran`,`qty`,`qty_del` from `trhposfa`" & _
            " where `branch`='" & strgbra & "'" & _
            " and `trdate`<='" & strdate & "'" & _
            " order by `trno`"
        cmd = New MySqlCommand(StrSQL, ConnSa)
        RdrSa = cmd.ExecuteReader

        While RdrSa.Read
            ln = IIf(IsDBNull(RdrSa.Item("trno")) = True, 0, RdrSa.Item("trno"))
            tago = IIf(IsDBNull(RdrSa.GetDecimal("tagihan")) = True, 0, RdrSa.GetDecimal("tagihan"))
            byr = IIf(IsDBNull(RdrSa.GetDecimal("pembayaran")) = True, 0, RdrSa.GetDecimal("pembayaran"))

            qty = IIf(IsDBNull(RdrSa.GetDecimal("qty")) = True, 0, RdrSa.GetDecimal("qty"))
            dels = IIf(IsDBNull(RdrSa.GetDecimal("qty_del")) = True, 0, RdrSa.GetDecimal("qty_del"))

            ' Example: tagihan 200, pembayaran 200, qty 3, qty_del 3 qualifies; an overpaid row
            ' with tagihan 200 and pembayaran 250 gives -50 and is left out.
            If (tago - byr) = 0 And (qty - dels) = 0 Then
                drp = Dtn.NewRow()
                drp.Item(0) = ln
                Dtn.Rows.Add(drp)
            End If
        End While
        RdrSa.Close()

        If Dtn.Rows.Count > 0 Then
            ' The sp_eop call and the four statements after it share one Try, so if an earlier one
            ' fails the rest are skipped for this trno and the loop moves on to the next number.
            For k = 0 To Dtn.Rows.Count - 1
                idox = Dtn.Rows(k).Item(0)
                Try
                    cmd.Connection = ConnSa
                    ' cmd still carries the inputs from the previous pass of this loop, so they
                    ' are cleared first.
                    cmd.Parameters.Clear()

                    cmd.CommandText = "sp_eop"
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("?strusr", strusr)
                    cmd.Parameters("?strusr").Direction = ParameterDirection.Input
                    cmd.Parameters.AddWithValue("?strgrp", strgrp)
                    cmd.Parameters("?strgrp").Direction = ParameterDirection.Input
                    cmd.Parameters.AddWithValue("?strbra", strgbra)
                    cmd.Parameters("?strbra").Direction = ParameterDirection.Input
                    cmd.Parameters.AddWithValue("?strjenis", "pos")
                    cmd.Parameters("?strjenis").Direction = ParameterDirection.Input
                    cmd.Parameters.AddWithValue("?intno", idox)
                    cmd.Parameters("?intno").Direction = ParameterDirection.Input
                    cmd.Parameters.AddWithValue("?strtipe", "")
                    cmd.Parameters("?strtipe").Direction = ParameterDirection.Input
                    cmd.Parameters.AddWithValue("?dtdate", strdate)
                    cmd.Parameters("?dtdate").Direction = ParameterDirection.Input
                    cmd.ExecuteNonQuery()


                    ' The trhsrnefa rows and then the trhapfa rows tied to this POS number through
                    ' sdeksp, the value F_formcode gave for 'POS', are each flagged eop=1 and then
                    ' deleted with the same filter inside each pair. trhsrnefa is matched on its
                    ' refno column, while the other tables here use ref_no or po_no.
                    StrSQL = "UPDATE `trhsrnefa` SET `eop`=1 WHERE `branch`='" & strgbra & "'" & _
                            " and `Ref_Cons`='" & sdeksp & "' and refno='" & idox & "'"
                    cmd1 = New MySqlCommand(StrSQL, ConnSa)
                    cmd1.ExecuteNonQuery()

                    StrSQL = "DELETE FROM `trhsrnefa` WHERE `branch`='" & strgbra & "'" & _
                        " and `Ref_Cons`='" & sdeksp & "' and refno='" & idox & "'"
                    cmd1 = New MySqlCommand(StrSQL, ConnSa)
                    cmd1.ExecuteNonQuery()

                    StrSQL = "UPDATE `trhapfa` SET `eop`=1 WHERE `branch`='" & strgbra & "'" & _
                                " and `po_cons`='" & sdeksp & "' and `po_no`='" & idox & "'"
                    cmd1 = New MySqlCommand(StrSQL, ConnSa)
                    cmd1.ExecuteNonQuery()

                    StrSQL = "DELETE FROM `trhapfa` WHERE `branch`='" & strgbra & "'" & _
                        " and `po_cons`='" & sdeksp & "' and `po_no`='" & idox & "'"
                    cmd1 = New MySqlCommand(StrSQL, ConnSa)
                    cmd1.ExecuteNonQuery()
                Catch ex As Exception

                End Try
            Next
        End If
        Dtn.Rows.Clear()

        ' Three branch-wide sp_eop calls follow, each with number 0: kind 'srne1' with type '002',
        ' kind 'sine1', and kind 'srne2'. None of them loops over documents, and a failure in any
        ' one is ignored and does not stop the next.
        Try
            Cmd.Connection = ConnSa
            Cmd.Parameters.Clear()

            Cmd.CommandText = "sp_eop"
            Cmd.CommandType = CommandType.StoredProcedure

            Cmd.Parameters.AddWithValue("?strusr", strusr)
            Cmd.Parameters("?strusr").Direction = ParameterDirection.Input
            Cmd.Parameters.AddWithValue("?strgrp", strgrp)
            Cmd.Parameters("?strgrp").Direction = ParameterDirection.Input
            Cmd.Parameters.AddWithValue("?strbra", strgbra)
            Cmd.Parameters("?strbra").Direction = ParameterDirection.Input
            Cmd.Parameters.AddWithValue("?strjenis", "srne1")
            Cmd.Parameters("?strjenis").Direction = ParameterDirection.Input
            Cmd.Parameters.AddWithValue("?intno", 0)
            Cmd.Parameters("?intno").Direction = ParameterDirection.Input
            ' '002' is the only non-empty ?strtipe passed anywhere in this method.
            Cmd.Parameters.AddWithValue("?strtipe", "002")
            Cmd.Parameters("?strtipe").Direction = ParameterDirection.Input
            Cmd.Parameters.AddWithValue("?dtdate", strdate)
            Cmd.Parameters("?dtdate").Direction = ParameterDirection.Input
            Cmd.ExecuteNonQuery()

        Catch ex As Exception

        End Try

        PgrBar.Value += 10

        Try
            Cmd.Connection = ConnSa
            Cmd.Parameters.Clear()

            Cmd.CommandText = "sp_eop"
            Cmd.CommandType = CommandType.StoredProcedure

            Cmd.Parameters.AddWithValue("?strusr", strusr)
            Cmd.Parameters("?strusr").Direction = ParameterDirection.Input
            Cmd.Parameters.AddWithValue("?strgrp", strgrp)
            Cmd.Parameters("?strgrp").Direction = ParameterDirection.Input
            Cmd.Parameters.AddWithValue("?strbra", strgbra)
            Cmd.Parameters("?strbra").Direction = ParameterDirection.Input
            Cmd.Parameters.AddWithValue("?strjenis", "sine1")
            Cmd.Parameters("?strjenis").Direction = ParameterDirection.Input
            Cmd.Parameters.AddWithValue("?intno", 0)
            Cmd.Parameters("?intno").Direction = ParameterDirection.Input
            Cmd.Parameters.AddWithValue("?strtipe", "")
            Cmd.Parameters("?strtipe").Direction = ParameterDirection.Input
            Cmd.Parameters.AddWithValue("?dtdate", strdate)
            Cmd.Parameters("?dtdate").Direction = ParameterDirection.Input
            Cmd.ExecuteNonQuery()

        Catch ex As Exception

        End Try

        Try
            Cmd.Connection = ConnSa
            Cmd.Parameters.Clear()

            Cmd.CommandText = "sp_eop"
            Cmd.CommandType = CommandType.StoredProcedure

            Cmd.Parameters.AddWithValue("?strusr", strusr)
            Cmd.Parameters("?strusr").Direction = ParameterDirection.Input
            Cmd.Parameters.AddWithValue("?strgrp", strgrp)
            Cmd.Parameters("?strgrp").Direction = ParameterDirection.Input
            Cmd.Parameters.AddWithValue("?strbra", strgbra)
            Cmd.Parameters("?strbra").Direction = ParameterDirection.Input
            Cmd.Parameters.AddWithValue("?strjenis", "srne2")
            Cmd.Parameters("?strjenis").Direction = ParameterDirection.Input
            Cmd.Parameters.AddWithValue("?intno", 0)
            Cmd.Parameters("?intno").Direction = ParameterDirection.Input
            Cmd.Parameters.AddWithValue("?strtipe", "")
            Cmd.Parameters("?strtipe").Direction = ParameterDirection.Input
            Cmd.Parameters.AddWithValue("?dtdate", strdate)
            Cmd.Parameters("?dtdate").Direction = ParameterDirection.Input
            Cmd.ExecuteNonQuery()

        Catch ex As Exception

        End Try
        ' Bar at 45 after the POS stage and the three branch-wide calls.
        PgrBar.Value += 10
        Dtn.Rows.Clear()

        ' sa stage: every trhsafa header up to strdate is passed to sp_eop with kind 'sa', with no
        ' settlement test and no linked documents.
        StrSQL = "select `trno` from `trhsafa`" & _
            " where `branch`='" & strgbra & "'" & _
            " and `trdate`<='" & strdate & "'" & _
            " order by `trno`"
        cmd = New MySqlCommand(StrSQL, ConnSa)
        RdrSa = cmd.ExecuteReader

        While RdrSa.Read
            ln = IIf(IsDBNull(RdrSa.Item("trno")) = True, 0, RdrSa.Item("trno"))

            drp = Dtn.NewRow()
            drp.Item(0) = ln
            Dtn.Rows.Add(drp)
        End While
        RdrSa.Close()

        If Dtn.Rows.Count > 0 Then
            For k = 0 To Dtn.Rows.Count - 1
                Try
                    Cmd.Connection = ConnSa
                    ' Cmd is reused across passes without being rebuilt, so the previous pass's
                    ' inputs are cleared.
                    Cmd.Parameters.Clear()

                    Cmd.CommandText = "sp_eop"
                    Cmd.CommandType = CommandType.StoredProcedure

                    Cmd.Parameters.AddWithValue("?strusr", strusr)
                    Cmd.Parameters("?strusr").Direction = ParameterDirection.Input
                    Cmd.Parameters.AddWithValue("?strgrp", strgrp)
                    Cmd.Parameters("?strgrp").Direction = ParameterDirection.Input
                    Cmd.Parameters.AddWithValue("?strbra", strgbra)
                    Cmd.Parameters("?strbra").Direction = ParameterDirection.Input
                    Cmd.Parameters.AddWithValue("?strjenis", "sa")
                    Cmd.Parameters("?strjenis").Direction = ParameterDirection.Input
                    Cmd.Parameters.AddWithValue("?intno", Dtn.Rows(k).Item(0))
                    Cmd.Parameters("?intno").Direction = ParameterDirection.Input
                    Cmd.Parameters.AddWithValue("?strtipe", "")
                    Cmd.Parameters("?strtipe").Direction = ParameterDirection.Input
                    Cmd.Parameters.AddWithValue("?dtdate", strdate)
                    Cmd.Parameters("?dtdate").Direction = ParameterDirection.Input
                    Cmd.ExecuteNonQuery()

                Catch ex As Exception

                End Try

            Next
        End If

        ' srn stage: detail lines of trhsrnfa documents of type '002', '004', '006' or '007' up to
        ' strdate. Column 1 is qty minus qty2 per line, and a document qualifies when no line has
        ' qty above qty2; for example qty 5 and qty2 5 gives 0.
        StrSQL = "select a.`trno`,b.`product`,b.`colli`,b.`qty`,b.`qty2` from `trhsrnfa` a, `trdsrnfa` b" & _
            " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and (a.`type`='002' or a.`type`='004' or a.`type`='006' or a.`type`='007')" & _
            " and a.`branch`='" & strgbra & "'" & _
            " and a.`trdate`<='" & strdate & "'" & _
            " order by a.`trno`"
        cmd = New MySqlCommand(StrSQL, ConnSa)
        RdrSa = cmd.ExecuteReader
        Dtn.Rows.Clear()
        While RdrSa.Read
            ln = IIf(IsDBNull(RdrSa.Item("trno")) = True, 0, RdrSa.Item("trno"))
            qty1 = IIf(IsDBNull(RdrSa.GetDecimal("qty")) = True, 0, RdrSa.GetDecimal("qty"))
            qty2 = IIf(IsDBNull(RdrSa.GetDecimal("qty2")) = True, 0, RdrSa.GetDecimal("qty2"))
            drp = Dtn.NewRow()
            drp.Item(0) = ln
            drp.Item(1) = qty1 - qty2
            Dtn.Rows.Add(drp)
        End While
        RdrSa.Close()

        If Dtn.Rows.Count > 0 Then
            For idx = 0 To Dtn.Rows.Count - 1
                idox = Dtn.Rows(idx).Item(0)
                i = 0
                fld = False
                For i = idx To Dtn.Rows.Count - 1
                    If idox = Dtn.Rows(i).Item(0) Then
                        If Dtn.Rows(i).Item(1) <= 0 Then
                            If i = idx Then fld = True
                        Else
                            fld = False
                        End If
                    Else
                        i = i - 1
                        Exit For
                    End If
                Next
                idx = i
                ' A qualifying srn document gets its own 'srn' call, then each trhsinfa document
                ' linked to it through ino gets a 'sin' call.
                If fld Then
                    Try
                        ' cmd here is always a freshly built query command, either this stage's
                        ' select or the linked select below, so it has no parameters and needs no
                        ' Clear; a parameterised step placed before this point would need
                        ' Parameters.Clear added.
                        cmd.Connection = ConnSa

                        cmd.CommandText = "sp_eop"
                        cmd.CommandType = CommandType.StoredProcedure

                        cmd.Parameters.AddWithValue("?strusr", strusr)
                        cmd.Parameters("?strusr").Direction = ParameterDirection.Input
                        cmd.Parameters.AddWithValue("?strgrp", strgrp)
                        cmd.Parameters("?strgrp").Direction = ParameterDirection.Input
                        cmd.Parameters.AddWithValue("?strbra", strgbra)
                        cmd.Parameters("?strbra").Direction = ParameterDirection.Input
                        cmd.Parameters.AddWithValue("?strjenis", "srn")
                        cmd.Parameters("?strjenis").Direction = ParameterDirection.Input
                        cmd.Parameters.AddWithValue("?intno", idox)
                        cmd.Parameters("?intno").Direction = ParameterDirection.Input
                        cmd.Parameters.AddWithValue("?strtipe", "")
                        cmd.Parameters("?strtipe").Direction = ParameterDirection.Input
                        cmd.Parameters.AddWithValue("?dtdate", strdate)
                        cmd.Parameters("?dtdate").Direction = ParameterDirection.Input
                        cmd.ExecuteNonQuery()

                    Catch ex As Exception

                    End Try

                    tbrd.Rows.Clear()
                    ' An srn points to its sin documents through ino as ref_cons; the sin stage
                    ' below follows the same ino link in the other direction.
                    StrSQL = "select `trno` from `trhsinfa`" & _
                        " where `branch`='" & strgbra & "' and `ref_cons`='" & ino & _
                        "' and `ref_no`='" & idox & "'"
                    cmd = New MySqlCommand(StrSQL, ConnSa)
                    RdrSa = cmd.ExecuteReader

                    While RdrSa.Read
                        idi1 = IIf(IsDBNull(RdrSa.Item("trno")) = True, 0, RdrSa.Item("trno"))

                        drp = tbrd.NewRow()
                        drp.Item(0) = idi1
                        tbrd.Rows.Add(drp)
                    End While
                    RdrSa.Close()

                    If tbrd.Rows.Count > 0 Then
                        For k = 0 To tbrd.Rows.Count - 1
                            Try
                                cmd1 = New MySqlCommand
                                cmd1.Connection = ConnSa

                                cmd1.CommandText = "sp_eop"
                                cmd1.CommandType = CommandType.StoredProcedure

                                cmd1.Parameters.AddWithValue("?strusr", strusr)
                                cmd1.Parameters("?strusr").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?strgrp", strgrp)
                                cmd1.Parameters("?strgrp").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?strbra", strgbra)
                                cmd1.Parameters("?strbra").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?strjenis", "sin")
                                cmd1.Parameters("?strjenis").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?intno", tbrd.Rows(k).Item(0))
                                cmd1.Parameters("?intno").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?strtipe", "")
                                cmd1.Parameters("?strtipe").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?dtdate", strdate)
                                cmd1.Parameters("?dtdate").Direction = ParameterDirection.Input
                                cmd1.ExecuteNonQuery()
                            Catch ex As Exception

                            End Try
                        Next
                    End If
                End If
            Next
            Dtn.Rows.Clear()
        End If

        ' Bar at 55 after the sa and srn stages.
        PgrBar.Value += 10

        ' sin stage: trhsinfa detail lines of types '002', '004', '006', '008', '009', '010' and
        ' '011' up to strdate, grouped by trno with the same qty minus qty2 test as the srn stage.
        StrSQL = "select a.`trno`,b.`product`,b.`colli`,b.`location`,b.`qty`,b.`qty2` from `trhsinfa` a, `trdsinfa` b" & _
            " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and (a.`type`='002' or a.`type`='004'" & _
            " or a.`type`='006' or a.`type`='008' or a.`type`='009' or a.`type`='010' or a.`type`='011')" & _
            " and a.`branch`='" & strgbra & "'" & _
            " and a.`trdate`<='" & strdate & "'" & _
            " order by a.`trno`"
        cmd = New MySqlCommand(StrSQL, ConnSa)
        RdrSa = cmd.ExecuteReader
        Dtn.Rows.Clear()
        While RdrSa.Read
            ln = IIf(IsDBNull(RdrSa.Item("trno")) = True, 0, RdrSa.Item("trno"))
            qty1 = IIf(IsDBNull(RdrSa.GetDecimal("qty")) = True, 0, RdrSa.GetDecimal("qty"))
            qty2 = IIf(IsDBNull(RdrSa.GetDecimal("qty2")) = True, 0, RdrSa.GetDecimal("qty2"))
            drp = Dtn.NewRow()
            drp.Item(0) = ln
            drp.Item(1) = qty1 - qty2
            Dtn.Rows.Add(drp)
        End While
        RdrSa.Close()

        If Dtn.Rows.Count > 0 Then
            For idx = 0 To Dtn.Rows.Count - 1
                idox = Dtn.Rows(idx).Item(0)
                i = 0
                fld = False
                For i = idx To Dtn.Rows.Count - 1
                    If idox = Dtn.Rows(i).Item(0) Then
                        If Dtn.Rows(i).Item(1) <= 0 Then
                            If i = idx Then fld = True
                        Else
                            fld = False
                        End If
                    Else
                        i = i - 1
                        Exit For
                    End If
                Next
                idx = i
                ' A qualifying sin document starts three chains: its own 'sin' call, 'srn' calls
                ' for trhsrnfa documents with ref_cons ino, and 'inv' calls for fully settled
                ' trhinvfa invoices with ref_cons idi, each followed by 'ar' calls for that
                ' invoice's trharfa receipts.
                If fld Then
                    Try
                        ' As in the srn stage, cmd is always a fresh query command at this point,
                        ' built by this stage's select or by the invoice select below.
                        cmd.Connection = ConnSa

                        cmd.CommandText = "sp_eop"
                        cmd.CommandType = CommandType.StoredProcedure

                        cmd.Parameters.AddWithValue("?strusr", strusr)
                        cmd.Parameters("?strusr").Direction = ParameterDirection.Input
                        cmd.Parameters.AddWithValue("?strgrp", strgrp)
                        cmd.Parameters("?strgrp").Direction = ParameterDirection.Input
                        cmd.Parameters.AddWithValue("?strbra", strgbra)
                        cmd.Parameters("?strbra").Direction = ParameterDirection.Input
                        cmd.Parameters.AddWithValue("?strjenis", "sin")
                        cmd.Parameters("?strjenis").Direction = ParameterDirection.Input
                        cmd.Parameters.AddWithValue("?intno", idox)
                        cmd.Parameters("?intno").Direction = ParameterDirection.Input
                        cmd.Parameters.AddWithValue("?strtipe", "")
                        cmd.Parameters("?strtipe").Direction = ParameterDirection.Input
                        cmd.Parameters.AddWithValue("?dtdate", strdate)
                        cmd.Parameters("?dtdate").Direction = ParameterDirection.Input
                        cmd.ExecuteNonQuery()

                    Catch ex As Exception

                    End Try

                    tbrd.Rows.Clear()
                    StrSQL = "select `trno` from `trhsrnfa`" & _
                        " where `branch`='" & strgbra & "' and `ref_cons`='" & ino & _
                        "' and `ref_no`='" & idox & "'"
                    cmd = New MySqlCommand(StrSQL, ConnSa)
                    RdrSa = cmd.ExecuteReader

                    While RdrSa.Read
                        idb1 = IIf(IsDBNull(RdrSa.Item("trno")) = True, 0, RdrSa.Item("trno"))

                        drp = tbrd.NewRow()
                        drp.Item(0) = idb1
                        tbrd.Rows.Add(drp)
                    End While
                    RdrSa.Close()


                    If tbrd.Rows.Count > 0 Then
                        For k = 0 To tbrd.Rows.Count - 1
                            Try
                                cmd1 = New MySqlCommand
                                cmd1.Connection = ConnSa

                                cmd1.CommandText = "sp_eop"
                                cmd1.CommandType = CommandType.StoredProcedure

                                cmd1.Parameters.AddWithValue("?strusr", strusr)
                                cmd1.Parameters("?strusr").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?strgrp", strgrp)
                                cmd1.Parameters("?strgrp").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?strbra", strgbra)
                                cmd1.Parameters("?strbra").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?strjenis", "srn")
                                cmd1.Parameters("?strjenis").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?intno", tbrd.Rows(k).Item(0))
                                cmd1.Parameters("?intno").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?strtipe", "")
                                cmd1.Parameters("?strtipe").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?dtdate", strdate)
                                cmd1.Parameters("?dtdate").Direction = ParameterDirection.Input
                                cmd1.ExecuteNonQuery()
                            Catch ex As Exception

                            End Try
                        Next
                    End If

                    ' Only invoices whose billed minus received is exactly 0 are collected; an
                    ' invoice with 100 billed and 60 received is left out, and so are its
                    ' receipts.
                    tbrd.Clear()
                    'invoice
                    StrSQL = "select `trno`,`tagihan`,`penerimaan` from `trhinvfa`" & _
                        " where `branch`='" & strgbra & "' and `ref_cons`='" & idi & _
                        "' and `ref_no`='" & idox & "'"
                    cmd = New MySqlCommand(StrSQL, ConnSa)
                    RdrSa = cmd.ExecuteReader

                    While RdrSa.Read
                        ln = IIf(IsDBNull(RdrSa.Item("trno")) = True, 0, RdrSa.Item("trno"))
                        tago = IIf(IsDBNull(RdrSa.GetDecimal("tagihan")) = True, 0, RdrSa.GetDecimal("tagihan"))
                        byr = IIf(IsDBNull(RdrSa.GetDecimal("penerimaan")) = True, 0, RdrSa.GetDecimal("penerimaan"))

                        If (tago - byr) = 0 Then

                            drp = tbrd.NewRow()
                            drp.Item(0) = ln
                            tbrd.Rows.Add(drp)

                        End If
                    End While
                    RdrSa.Close()

                    ' For each settled invoice the 'inv' call comes first, then its trharfa
                    ' receipts (inv_cons idb, inv_no equal to the invoice trno) are collected and
                    ' sent as 'ar'. tbos is needed as a second list because tbrd is still being
                    ' walked by k.
                    If tbrd.Rows.Count > 0 Then

                        For k = 0 To tbrd.Rows.Count - 1
                            Try
                                cmd1 = New MySqlCommand
                                cmd1.Connection = ConnSa

                                cmd1.CommandText = "sp_eop"
                                cmd1.CommandType = CommandType.StoredProcedure

                                cmd1.Parameters.AddWithValue("?strusr", strusr)
                                cmd1.Parameters("?strusr").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?strgrp", strgrp)
                                cmd1.Parameters("?strgrp").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?strbra", strgbra)
                                cmd1.Parameters("?strbra").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?strjenis", "inv")
                                cmd1.Parameters("?strjenis").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?intno", tbrd.Rows(k).Item(0))
                                cmd1.Parameters("?intno").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?strtipe", "")
                                cmd1.Parameters("?strtipe").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?dtdate", strdate)
                                cmd1.Parameters("?dtdate").Direction = ParameterDirection.Input
                                cmd1.ExecuteNonQuery()
                            Catch ex As Exception

                            End Try

                            tbos.Rows.Clear()
                            'kasir
                            StrSQL = "select `trno` from `trharfa`" & _
                                " where `branch`='" & strgbra & "' and `inv_cons`='" & idb & _
                                "' and `inv_no`='" & tbrd.Rows(k).Item(0) & "'"
                            Cmd1 = New MySqlCommand(StrSQL, ConnSa)
                            ' Rdr is a second reader variable, but RdrSa is already closed, so
                            ' only one reader is open on ConnSa.
                            Rdr = Cmd1.ExecuteReader

                            While Rdr.Read
                                idb2 = IIf(IsDBNull(Rdr.Item("trno")) = True, 0, Rdr.Item("trno"))
                                drp = tbos.NewRow()
                                drp.Item(0) = idb2
                                tbos.Rows.Add(drp)
                            End While
                            Rdr.Close()
                            If tbos.Rows.Count > 0 Then
                                ' z is reused as a loop counter; the period value it held at the
                                ' start is no longer needed once the next period has been
                                ' reopened.
                                For z = 0 To tbos.Rows.Count - 1
                                    Try
                                        Cmd2 = New MySqlCommand
                                        Cmd2.Connection = ConnSa

                                        Cmd2.CommandText = "sp_eop"
                                        Cmd2.CommandType = CommandType.StoredProcedure

                                        Cmd2.Parameters.AddWithValue("?strusr", strusr)
                                        Cmd2.Parameters("?strusr").Direction = ParameterDirection.Input
                                        Cmd2.Parameters.AddWithValue("?strgrp", strgrp)
                                        Cmd2.Parameters("?strgrp").Direction = ParameterDirection.Input
                                        Cmd2.Parameters.AddWithValue("?strbra", strgbra)
                                        Cmd2.Parameters("?strbra").Direction = ParameterDirection.Input
                                        Cmd2.Parameters.AddWithValue("?strjenis", "ar")
                                        Cmd2.Parameters("?strjenis").Direction = ParameterDirection.Input
                                        Cmd2.Parameters.AddWithValue("?intno", tbos.Rows(z).Item(0))
                                        Cmd2.Parameters("?intno").Direction = ParameterDirection.Input
                                        Cmd2.Parameters.AddWithValue("?strtipe", "")
                                        Cmd2.Parameters("?strtipe").Direction = ParameterDirection.Input
                                        Cmd2.Parameters.AddWithValue("?dtdate", strdate)
                                        Cmd2.Parameters("?dtdate").Direction = ParameterDirection.Input
                                        Cmd2.ExecuteNonQuery()


                                    Catch ex As Exception

                                    End Try
                                Next
                            End If
                        Next
                    End If
                End If
            Next
            Dtn.Rows.Clear()
        End If

        ' Bar at 65 after the sin stage.
        PgrBar.Value += 10

        'opname
        StrSQL = "select a.`trno`,b.`product`,b.`colli`,b.`qty_selisih`,b.`qty2`" & _
            " from `trhsopfa` a,`trdsopfa` b" & _
            " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`='" & strgbra & "'" & _
            " and a.`trdate`<='" & strdate & "'" & _
            " order by a.`trno`"
        ' sop stage: trdsopfa lines up to strdate, with column 1 equal to qty_selisih minus qty2;
        ' a document qualifies when every line gives <= 0, for example qty_selisih 2 and qty2 2.
        cmd = New MySqlCommand(StrSQL, ConnSa)
        RdrSa = cmd.ExecuteReader
        Dtn.Rows.Clear()
        While RdrSa.Read
            ln = IIf(IsDBNull(RdrSa.Item("trno")) = True, 0, RdrSa.Item("trno"))
            qty1 = IIf(IsDBNull(RdrSa.GetDecimal("qty_selisih")) = True, 0, RdrSa.GetDecimal("qty_selisih"))
            qty2 = IIf(IsDBNull(RdrSa.GetDecimal("qty2")) = True, 0, RdrSa.GetDecimal("qty2"))
            drp = Dtn.NewRow()
            drp.Item(0) = ln
            drp.Item(1) = qty1 - qty2
            Dtn.Rows.Add(drp)
        End While
        RdrSa.Close()

        If Dtn.Rows.Count > 0 Then
            For idx = 0 To Dtn.Rows.Count - 1
                idox = Dtn.Rows(idx).Item(0)
                i = 0
                fld = False
                For i = idx To Dtn.Rows.Count - 1
                    If idox = Dtn.Rows(i).Item(0) Then
                        If Dtn.Rows(i).Item(1) <= 0 Then
                            If i = idx Then fld = True
                        Else
                            fld = False
                        End If
                    Else
                        i = i - 1
                        Exit For
                    End If
                Next
                idx = i
                ' A qualifying sop document gets 'sop', then 'srn' calls for trhsrnfa documents
                ' with ref_cons sdsrv, then 'inv' and 'ar' calls for the settled trhinvfa invoices
                ' that carry the same sdsrv link.
                If fld Then
                    Try
                        ' cmd is always a fresh query command here, from this stage's select or
                        ' the invoice select below, so no parameters need clearing.
                        cmd.Connection = ConnSa

                        cmd.CommandText = "sp_eop"
                        cmd.CommandType = CommandType.StoredProcedure

                        cmd.Parameters.AddWithValue("?strusr", strusr)
                        cmd.Parameters("?strusr").Direction = ParameterDirection.Input
                        cmd.Parameters.AddWithValue("?strgrp", strgrp)
                        cmd.Parameters("?strgrp").Direction = ParameterDirection.Input
                        cmd.Parameters.AddWithValue("?strbra", strgbra)
                        cmd.Parameters("?strbra").Direction = ParameterDirection.Input
                        cmd.Parameters.AddWithValue("?strjenis", "sop")
                        cmd.Parameters("?strjenis").Direction = ParameterDirection.Input
                        cmd.Parameters.AddWithValue("?intno", idox)
                        cmd.Parameters("?intno").Direction = ParameterDirection.Input
                        cmd.Parameters.AddWithValue("?strtipe", "")
                        cmd.Parameters("?strtipe").Direction = ParameterDirection.Input
                        cmd.Parameters.AddWithValue("?dtdate", strdate)
                        cmd.Parameters("?dtdate").Direction = ParameterDirection.Input
                        cmd.ExecuteNonQuery()


                    Catch ex As Exception

                    End Try

                    tbrd.Rows.Clear()
                    StrSQL = "select `trno` from `trhsrnfa`" & _
                       " where `branch`='" & strgbra & "' and `ref_cons`='" & sdsrv & _
                       "' and `ref_no`='" & idox & "'"
                    cmd = New MySqlCommand(StrSQL, ConnSa)
                    RdrSa = cmd.ExecuteReader

                    While RdrSa.Read
                        idb1 = IIf(IsDBNull(RdrSa.Item("trno")) = True, 0, RdrSa.Item("trno"))

                        drp = tbrd.NewRow()
                        drp.Item(0) = idb1
                        tbrd.Rows.Add(drp)
                    End While
                    RdrSa.Close()

                    If tbrd.Rows.Count > 0 Then
                        For k = 0 To tbrd.Rows.Count - 1
                            iij = tbrd.Rows(k).Item(0)
                            Try
                                cmd1 = New MySqlCommand
                                cmd1.Connection = ConnSa

                                cmd1.CommandText = "sp_eop"
                                cmd1.CommandType = CommandType.StoredProcedure

                                cmd1.Parameters.AddWithValue("?strusr", strusr)
                                cmd1.Parameters("?strusr").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?strgrp", strgrp)
                                cmd1.Parameters("?strgrp").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?strbra", strgbra)
                                cmd1.Parameters("?strbra").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?strjenis", "srn")
                                cmd1.Parameters("?strjenis").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?intno", iij)
                                cmd1.Parameters("?intno").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?strtipe", "")
                                cmd1.Parameters("?strtipe").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?dtdate", strdate)
                                cmd1.Parameters("?dtdate").Direction = ParameterDirection.Input
                                cmd1.ExecuteNonQuery()
                            Catch ex As Exception

                            End Try
                        Next
                    End If
                    ' tbrd now collects the settled invoices; the srn numbers it held have already
                    ' been sent.
                    tbrd.Rows.Clear()
                    'invoice
                    StrSQL = "select `trno`,`tagihan`,`penerimaan` from `trhinvfa`" & _
                        " where `branch`='" & strgbra & "'" & _
                        " and `ref_cons`='" & sdsrv & "' and `ref_no`='" & idox & "'"
                    cmd = New MySqlCommand(StrSQL, ConnSa)
                    RdrSa = cmd.ExecuteReader

                    While RdrSa.Read
                        ln = IIf(IsDBNull(RdrSa.Item("trno")) = True, 0, RdrSa.Item("trno"))
                        tago = IIf(IsDBNull(RdrSa.GetDecimal("tagihan")) = True, 0, RdrSa.GetDecimal("tagihan"))
                        byr = IIf(IsDBNull(RdrSa.GetDecimal("penerimaan")) = True, 0, RdrSa.GetDecimal("penerimaan"))

                        If (tago - byr) = 0 Then

                            drp = tbrd.NewRow()
                            drp.Item(0) = ln
                            tbrd.Rows.Add(drp)

                        End If
                    End While
                    RdrSa.Close()

                    If tbrd.Rows.Count > 0 Then
                        For k = 0 To tbrd.Rows.Count - 1
                            ' ln holds the invoice number for both the 'inv' call and the trharfa
                            ' receipt filter below.
                            ln = tbrd.Rows(k).Item(0)
                            Try
                                cmd1 = New MySqlCommand
                                cmd1.Connection = ConnSa

                                cmd1.CommandText = "sp_eop"
                                cmd1.CommandType = CommandType.StoredProcedure

                                cmd1.Parameters.AddWithValue("?strusr", strusr)
                                cmd1.Parameters("?strusr").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?strgrp", strgrp)
                                cmd1.Parameters("?strgrp").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?strbra", strgbra)
                                cmd1.Parameters("?strbra").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?strjenis", "inv")
                                cmd1.Parameters("?strjenis").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?intno", ln)
                                cmd1.Parameters("?intno").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?strtipe", "")
                                cmd1.Parameters("?strtipe").Direction = ParameterDirection.Input
                                cmd1.Parameters.AddWithValue("?dtdate", strdate)
                                cmd1.Parameters("?dtdate").Direction = ParameterDirection.Input
                                cmd1.ExecuteNonQuery()

                            Catch ex As Exception

                            End Try

                            'kasir
                            tbos.Rows.Clear()
                            StrSQL = "select `trno` from `trharfa`" & _
                                " where `branch`='" & strgbra & "' and `inv_cons`='" & idb & _
                                "' and `inv_no`='" & ln & "'"
                            Cmd1 = New MySqlCommand(StrSQL, ConnSa)
                            Rdr = cmd1.ExecuteReader

                            While Rdr.Read
                                idb2 = IIf(IsDBNull(Rdr.Item("trno")) = True, 0, Rdr.Item("trno"))
                                drp = tbos.NewRow()
                                drp.Item(0) = idb2
                                tbos.Rows.Add(drp)
                            End While
                            Rdr.Close()
                            If tbos.Rows.Count > 0 Then
                                For z = 0 To tbos.Rows.Count - 1
                                    Try
                                        Cmd2 = New MySqlCommand
                                        Cmd2.Connection = ConnSa

                                        Cmd2.CommandText = "sp_eop"
                                        Cmd2.CommandType = CommandType.StoredProcedure

                                        Cmd2.Parameters.AddWithValue("?strusr", strusr)
                                        Cmd2.Parameters("?strusr").Direction = ParameterDirection.Input
                                        Cmd2.Parameters.AddWithValue("?strgrp", strgrp)
                                        Cmd2.Parameters("?strgrp").Direction = ParameterDirection.Input
                                        Cmd2.Parameters.AddWithValue("?strbra", strgbra)
                                        Cmd2.Parameters("?strbra").Direction = ParameterDirection.Input
                                        Cmd2.Parameters.AddWithValue("?strjenis", "ar")
                                        Cmd2.Parameters("?strjenis").Direction = ParameterDirection.Input
                                        Cmd2.Parameters.AddWithValue("?intno", tbos.Rows(z).Item(0))
                                        Cmd2.Parameters("?intno").Direction = ParameterDirection.Input
                                        Cmd2.Parameters.AddWithValue("?strtipe", "")
                                        Cmd2.Parameters("?strtipe").Direction = ParameterDirection.Input
                                        Cmd2.Parameters.AddWithValue("?dtdate", strdate)
                                        Cmd2.Parameters("?dtdate").Direction = ParameterDirection.Input
                                        Cmd2.ExecuteNonQuery()
                                    Catch ex As Exception

                                    End Try
                                Next
                            End If
                        Next
                    End If
                End If
            Next
            Dtn.Rows.Clear()
        End If
       
        ' Bar at 75 after the sop stage; the remaining stages do not move it until the final 100.
        PgrBar.Value += 10

        ' stp stage: for each trdppjfa line the query computes sisax = (saldo_awal + minta1 +
        ' minta2) - (tarik + jual), and column 1 becomes sisax minus the stored sisa. Example: 10
        ' + 5 + 0 - (3 + 4) = 8 with sisa 8 gives 0 and the line qualifies; sisa 6 gives 2 and
        ' blocks the document.
        StrSQL = "select a.`trno`,b.`product`,b.`colli`,(b.`saldo_awal`+b.`minta1`+b.`minta2`)-(b.`tarik`+b.`jual`) as `sisax`,b.`sisa` " & _
            " from `trhppjfa` a,`trdppjfa` b" & _
            " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`='" & strgbra & "'" & _
            " and a.`trdate`<='" & strdate & "'" & _
            " order by a.`trno`"
        cmd = New MySqlCommand(StrSQL, ConnSa)
        RdrSa = cmd.ExecuteReader
        Dtn.Rows.Clear()
        While RdrSa.Read
            ln = IIf(IsDBNull(RdrSa.Item("trno")) = True, 0, RdrSa.Item("trno"))
            qty1 = IIf(IsDBNull(RdrSa.GetDecimal("sisax")) = True, 0, RdrSa.GetDecimal("sisax"))
            qty2 = IIf(IsDBNull(RdrSa.GetDecimal("sisa")) = True, 0, RdrSa.GetDecimal("sisa"))
            drp = Dtn.NewRow()
            drp.Item(0) = ln
            drp.Item(1) = qty1 - qty2
            Dtn.Rows.Add(drp)
        End While
        RdrSa.Close()

        If Dtn.Rows.Count > 0 Then
            For idx = 0 To Dtn.Rows.Count - 1
                idox = Dtn.Rows(idx).Item(0)
                i = 0
                fld = False
                For i = idx To Dtn.Rows.Count - 1
                    If idox = Dtn.Rows(i).Item(0) Then
                        If Dtn.Rows(i).Item(1) <= 0 Then
                            If i = idx Then fld = True
                        Else
                            fld = False
                        End If
                    Else
                        i = i - 1
                        Exit For
                    End If
                Next
                idx = i
                ' A qualifying document gets 'stp', then 'inv' calls for settled trhinvfa invoices
                ' with ref_cons sddel, each followed by 'ar' calls for its trharfa receipts.
                If fld Then
                    ' This step has no Try, so an error from any call in it leaves the method. The
                    ' later steps and the final progress value then do not run.
                    Cmd.Connection = ConnSa

                    ' Cmd is always a fresh command at this point, built by this stage's select or
                    ' by the invoice select below, so it starts without parameters.
                    Cmd.CommandText = "sp_eop"
                    Cmd.CommandType = CommandType.StoredProcedure

                    Cmd.Parameters.AddWithValue("?strusr", strusr)
                    Cmd.Parameters("?strusr").Direction = ParameterDirection.Input
                    Cmd.Parameters.AddWithValue("?strgrp", strgrp)
                    Cmd.Parameters("?strgrp").Direction = ParameterDirection.Input
                    Cmd.Parameters.AddWithValue("?strbra", strgbra)
                    Cmd.Parameters("?strbra").Direction = ParameterDirection.Input
                    Cmd.Parameters.AddWithValue("?strjenis", "stp")
                    Cmd.Parameters("?strjenis").Direction = ParameterDirection.Input
                    Cmd.Parameters.AddWithValue("?intno", idox)
                    Cmd.Parameters("?intno").Direction = ParameterDirection.Input
                    Cmd.Parameters.AddWithValue("?strtipe", "")
                    Cmd.Parameters("?strtipe").Direction = ParameterDirection.Input
                    Cmd.Parameters.AddWithValue("?dtdate", strdate)
                    Cmd.Parameters("?dtdate").Direction = ParameterDirection.Input
                    Cmd.ExecuteNonQuery()

                    'invoice
                    tbrd.Rows.Clear()
                    StrSQL = "select `trno`,`tagihan`,`penerimaan` from `trhinvfa`" & _
                        " where `branch`='" & strgbra & "' and `ref_cons`='" & sddel & _
                        "' and `ref_no`=" & idox & ""
                    Cmd = New MySqlCommand(StrSQL, ConnSa)
                    RdrSa = Cmd.ExecuteReader

                    While RdrSa.Read
                        ln = IIf(IsDBNull(RdrSa.Item("trno")) = True, 0, RdrSa.Item("trno"))
                        tago = IIf(IsDBNull(RdrSa.GetDecimal("tagihan")) = True, 0, RdrSa.GetDecimal("tagihan"))
                        byr = IIf(IsDBNull(RdrSa.GetDecimal("penerimaan")) = True, 0, RdrSa.GetDecimal("penerimaan"))

                        ' Same settlement test as the other invoice lookups: only billed minus
                        ' received exactly 0.
                        If (tago - byr) = 0 Then

                            drp = tbrd.NewRow()
                            drp.Item(0) = ln
                            tbrd.Rows.Add(drp)

                        End If
                    End While
                    RdrSa.Close()

                    If tbrd.Rows.Count > 0 Then
                        For k = 0 To tbrd.Rows.Count - 1
                            ' idox is overwritten with the invoice number; the outer loop reloads
                            ' idox from Dtn at the start of its next pass, and the run grouping
                            ' for this document has already finished with it.
                            idox = tbrd.Rows(k).Item(0)
                            cmd1 = New MySqlCommand
                            cmd1.Connection = ConnSa

                            cmd1.CommandText = "sp_eop"
                            cmd1.CommandType = CommandType.StoredProcedure

                            cmd1.Parameters.AddWithValue("?strusr", strusr)
                            cmd1.Parameters("?strusr").Direction = ParameterDirection.Input
                            cmd1.Parameters.AddWithValue("?strgrp", strgrp)
                            cmd1.Parameters("?strgrp").Direction = ParameterDirection.Input
                            cmd1.Parameters.AddWithValue("?strbra", strgbra)
                            cmd1.Parameters("?strbra").Direction = ParameterDirection.Input
                            cmd1.Parameters.AddWithValue("?strjenis", "inv")
                            cmd1.Parameters("?strjenis").Direction = ParameterDirection.Input
                            cmd1.Parameters.AddWithValue("?intno", idox)
                            cmd1.Parameters("?intno").Direction = ParameterDirection.Input
                            cmd1.Parameters.AddWithValue("?strtipe", "")
                            cmd1.Parameters("?strtipe").Direction = ParameterDirection.Input
                            cmd1.Parameters.AddWithValue("?dtdate", strdate)
                            cmd1.Parameters("?dtdate").Direction = ParameterDirection.Input
                            cmd1.ExecuteNonQuery()

                            'kasir
                            tbos.Rows.Clear()
                            StrSQL = "select `trno` from `trharfa`" & _
                                " where `branch`='" & strgbra & "' and `inv_cons`='" & idb & "'" & _
                                " and `inv_no`=" & idox & ""
                            Cmd1 = New MySqlCommand(StrSQL, ConnSa)
                            Rdr = cmd1.ExecuteReader

                            While Rdr.Read
                                ln = IIf(IsDBNull(Rdr.Item("trno")) = True, 0, Rdr.Item("trno"))
                                drp = tbos.NewRow()
                                drp.Item(0) = ln
                                tbos.Rows.Add(drp)
                            End While
                            Rdr.Close()

                            If tbos.Rows.Count > 0 Then
                                For z = 0 To tbos.Rows.Count - 1
                                    Cmd2 = New MySqlCommand
                                    Cmd2.Connection = ConnSa

                                    Cmd2.CommandText = "sp_eop"
                                    Cmd2.CommandType = CommandType.StoredProcedure

                                    Cmd2.Parameters.AddWithValue("?strusr", strusr)
                                    Cmd2.Parameters("?strusr").Direction = ParameterDirection.Input
                                    Cmd2.Parameters.AddWithValue("?strgrp", strgrp)
                                    Cmd2.Parameters("?strgrp").Direction = ParameterDirection.Input
                                    Cmd2.Parameters.AddWithValue("?strbra", strgbra)
                                    Cmd2.Parameters("?strbra").Direction = ParameterDirection.Input
                                    Cmd2.Parameters.AddWithValue("?strjenis", "ar")
                                    Cmd2.Parameters("?strjenis").Direction = ParameterDirection.Input
                                    Cmd2.Parameters.AddWithValue("?intno", tbos.Rows(z).Item(0))
                                    Cmd2.Parameters("?intno").Direction = ParameterDirection.Input
                                    Cmd2.Parameters.AddWithValue("?strtipe", "")
                                    Cmd2.Parameters("?strtipe").Direction = ParameterDirection.Input
                                    Cmd2.Parameters.AddWithValue("?dtdate", strdate)
                                    Cmd2.Parameters("?dtdate").Direction = ParameterDirection.Input
                                    Cmd2.ExecuteNonQuery()

                                Next
                            End If
                        Next
                    End If
                End If
            Next
            Dtn.Rows.Clear()
        End If
        Dtn.Rows.Clear()

        'penjualan kredit
        StrSQL = "select `trno` from `trhinvfa`" & _
            " where (`type` between '001' and '005') and `tagihan`-`penerimaan`=0" & _
            " and `branch`='" & strgbra & "'" & _
            " and `trdate`<='" & strdate & "'" & _
            " order by `trno`"
        ' Credit invoice stage: trhinvfa invoices whose type lies between '001' and '005' as text
        ' and whose billed minus received is 0 in SQL, up to strdate; each gets 'inv', and its
        ' trharfa receipts get 'ar'. This stage and the sbk stage after it have no Try, so any
        ' failure ends the method through the Finally block.
        Cmd = New MySqlCommand(StrSQL, ConnSa)
        RdrSa = Cmd.ExecuteReader

        While RdrSa.Read
            ln = IIf(IsDBNull(RdrSa.Item("trno")) = True, 0, RdrSa.Item("trno"))

            drp = Dtn.NewRow()
            drp.Item(0) = ln
            Dtn.Rows.Add(drp)
        End While
        RdrSa.Close()

        If Dtn.Rows.Count > 0 Then
            For k = 0 To Dtn.Rows.Count - 1
                ln = Dtn.Rows(k).Item(0)

                ' Cmd is a fresh query command on each pass, first the stage select and later the
                ' receipt select below, so the inputs are added without a Clear.
                Cmd.Connection = ConnSa

                Cmd.CommandText = "sp_eop"
                Cmd.CommandType = CommandType.StoredProcedure

                Cmd.Parameters.AddWithValue("?strusr", strusr)
                Cmd.Parameters("?strusr").Direction = ParameterDirection.Input
                Cmd.Parameters.AddWithValue("?strgrp", strgrp)
                Cmd.Parameters("?strgrp").Direction = ParameterDirection.Input
                Cmd.Parameters.AddWithValue("?strbra", strgbra)
                Cmd.Parameters("?strbra").Direction = ParameterDirection.Input
                Cmd.Parameters.AddWithValue("?strjenis", "inv")
                Cmd.Parameters("?strjenis").Direction = ParameterDirection.Input
                Cmd.Parameters.AddWithValue("?intno", ln)
                Cmd.Parameters("?intno").Direction = ParameterDirection.Input
                Cmd.Parameters.AddWithValue("?strtipe", "")
                Cmd.Parameters("?strtipe").Direction = ParameterDirection.Input
                Cmd.Parameters.AddWithValue("?dtdate", strdate)
                Cmd.Parameters("?dtdate").Direction = ParameterDirection.Input
                Cmd.ExecuteNonQuery()
                ' tbrd is the receipt list here, since Dtn is the list being walked by k.
                tbrd.Rows.Clear()
                'kasir
                StrSQL = "select `trno` from `trharfa`" & _
                    " where `branch`='" & strgbra & "' and `inv_cons`='" & idb & _
                    "' and `inv_no`='" & ln & "'"
                Cmd = New MySqlCommand(StrSQL, ConnSa)
                Rdr = Cmd.ExecuteReader

                While Rdr.Read
                    idba = IIf(IsDBNull(Rdr.Item("trno")) = True, 0, Rdr.Item("trno"))
                    drp = tbrd.NewRow()
                    drp.Item(0) = idba
                    tbrd.Rows.Add(drp)
                End While
                Rdr.Close()

                If tbrd.Rows.Count > 0 Then
                    For z = 0 To tbrd.Rows.Count - 1
                        Cmd2 = New MySqlCommand
                        Cmd2.Connection = ConnSa

                        Cmd2.CommandText = "sp_eop"
                        Cmd2.CommandType = CommandType.StoredProcedure

                        Cmd2.Parameters.AddWithValue("?strusr", strusr)
                        Cmd2.Parameters("?strusr").Direction = ParameterDirection.Input
                        Cmd2.Parameters.AddWithValue("?strgrp", strgrp)
                        Cmd2.Parameters("?strgrp").Direction = ParameterDirection.Input
                        Cmd2.Parameters.AddWithValue("?strbra", strgbra)
                        Cmd2.Parameters("?strbra").Direction = ParameterDirection.Input
                        Cmd2.Parameters.AddWithValue("?strjenis", "ar")
                        Cmd2.Parameters("?strjenis").Direction = ParameterDirection.Input
                        Cmd2.Parameters.AddWithValue("?intno", tbrd.Rows(z).Item(0))
                        Cmd2.Parameters("?intno").Direction = ParameterDirection.Input
                        Cmd2.Parameters.AddWithValue("?strtipe", "")
                        Cmd2.Parameters("?strtipe").Direction = ParameterDirection.Input
                        Cmd2.Parameters.AddWithValue("?dtdate", strdate)
                        Cmd2.Parameters("?dtdate").Direction = ParameterDirection.Input
                        Cmd2.ExecuteNonQuery()

                    Next
                End If
            Next
        End If

        Dtn.Rows.Clear()

        ' sbk stage: every trhsbkfa header up to strdate gets a 'sbk' call, with no settlement
        ' test and no linked documents.
        StrSQL = "select `trno` from `trhsbkfa` where `branch`='" & strgbra & "' and `trdate`<='" & strdate & "' order by `trno`"
        Cmd = New MySqlCommand(StrSQL, ConnSa)
        RdrSa = Cmd.ExecuteReader

        While RdrSa.Read
            ln = IIf(IsDBNull(RdrSa.Item("trno")) = True, 0, RdrSa.Item("trno"))

            drp = Dtn.NewRow()
            drp.Item(0) = ln
            Dtn.Rows.Add(drp)
        End While
        RdrSa.Close()

        If Dtn.Rows.Count > 0 Then
            For k = 0 To Dtn.Rows.Count - 1
                Cmd.Connection = ConnSa
                ' Cmd is not rebuilt inside this loop, so the previous pass's inputs are cleared.
                Cmd.Parameters.Clear()

                Cmd.CommandText = "sp_eop"
                Cmd.CommandType = CommandType.StoredProcedure

                Cmd.Parameters.AddWithValue("?strusr", strusr)
                Cmd.Parameters("?strusr").Direction = ParameterDirection.Input
                Cmd.Parameters.AddWithValue("?strgrp", strgrp)
                Cmd.Parameters("?strgrp").Direction = ParameterDirection.Input
                Cmd.Parameters.AddWithValue("?strbra", strgbra)
                Cmd.Parameters("?strbra").Direction = ParameterDirection.Input
                Cmd.Parameters.AddWithValue("?strjenis", "sbk")
                Cmd.Parameters("?strjenis").Direction = ParameterDirection.Input
                Cmd.Parameters.AddWithValue("?intno", Dtn.Rows(k).Item(0))
                Cmd.Parameters("?intno").Direction = ParameterDirection.Input
                Cmd.Parameters.AddWithValue("?strtipe", "")
                Cmd.Parameters("?strtipe").Direction = ParameterDirection.Input
                Cmd.Parameters.AddWithValue("?dtdate", strdate)
                Cmd.Parameters("?dtdate").Direction = ParameterDirection.Input
                Cmd.ExecuteNonQuery()

            Next
        End If

        Dtn.Rows.Clear()
        ' arsa stage: trharsafa documents up to strdate with billed minus received 0 get 'arsa',
        ' and the trharfa receipts linked to each by inv_cons sdtr get 'ar'.
        StrSQL = "select `trno` from `trharsafa`" & _
            " where `tagihan`-`penerimaan`=0" & _
            " and `branch`='" & strgbra & "'" & _
            " and `trdate`<='" & strdate & "'" & _
            " order by `trno`"
        cmd = New MySqlCommand(StrSQL, ConnSa)
        RdrSa = cmd.ExecuteReader

        While RdrSa.Read
            ln = IIf(IsDBNull(RdrSa.Item("trno")) = True, 0, RdrSa.Item("trno"))

            drp = Dtn.NewRow()
            drp.Item(0) = ln
            Dtn.Rows.Add(drp)
        End While
        RdrSa.Close()


        If Dtn.Rows.Count > 0 Then
            For k = 0 To Dtn.Rows.Count - 1
                Try
                    ' Cmd is always fresh here, built by this stage's select or by the receipt
                    ' select below, so no Clear is needed.
                    Cmd.Connection = ConnSa

                    Cmd.CommandText = "sp_eop"
                    Cmd.CommandType = CommandType.StoredProcedure

                    Cmd.Parameters.AddWithValue("?strusr", strusr)
                    Cmd.Parameters("?strusr").Direction = ParameterDirection.Input
                    Cmd.Parameters.AddWithValue("?strgrp", strgrp)
                    Cmd.Parameters("?strgrp").Direction = ParameterDirection.Input
                    Cmd.Parameters.AddWithValue("?strbra", strgbra)
                    Cmd.Parameters("?strbra").Direction = ParameterDirection.Input
                    Cmd.Parameters.AddWithValue("?strjenis", "arsa")
                    Cmd.Parameters("?strjenis").Direction = ParameterDirection.Input
                    Cmd.Parameters.AddWithValue("?intno", Dtn.Rows(k).Item(0))
                    Cmd.Parameters("?intno").Direction = ParameterDirection.Input
                    Cmd.Parameters.AddWithValue("?strtipe", "")
                    Cmd.Parameters("?strtipe").Direction = ParameterDirection.Input
                    Cmd.Parameters.AddWithValue("?dtdate", strdate)
                    Cmd.Parameters("?dtdate").Direction = ParameterDirection.Input
                    Cmd.ExecuteNonQuery()

                Catch ex As Exception

                End Try


                ' A failed 'arsa' call is swallowed, and the receipt lookup still runs for that
                ' number.
                tbrd.Rows.Clear()
                StrSQL = "select `trno` from `trharfa`" & _
                    " where `branch`='" & strgbra & "' and `inv_cons`='" & sdtr & _
                    "' and `inv_no`='" & Dtn.Rows(k).Item(0) & "'"
                Cmd = New MySqlCommand(StrSQL, ConnSa)
                RdrSa = Cmd.ExecuteReader

                While RdrSa.Read
                    idb1 = IIf(IsDBNull(RdrSa.Item("trno")) = True, 0, RdrSa.Item("trno"))
                    drp = tbrd.NewRow()
                    drp.Item(0) = idb1
                    tbrd.Rows.Add(drp)
                End While
                RdrSa.Close()

                If tbrd.Rows.Count > 0 Then
                    For z = 0 To tbrd.Rows.Count - 1
                        Try
                            cmd1 = New MySqlCommand
                            cmd1.Connection = ConnSa

                            cmd1.CommandText = "sp_eop"
                            cmd1.CommandType = CommandType.StoredProcedure

                            cmd1.Parameters.AddWithValue("?strusr", strusr)
                            cmd1.Parameters("?strusr").Direction = ParameterDirection.Input
                            cmd1.Parameters.AddWithValue("?strgrp", strgrp)
                            cmd1.Parameters("?strgrp").Direction = ParameterDirection.Input
                            cmd1.Parameters.AddWithValue("?strbra", strgbra)
                            cmd1.Parameters("?strbra").Direction = ParameterDirection.Input
                            cmd1.Parameters.AddWithValue("?strjenis", "ar")
                            cmd1.Parameters("?strjenis").Direction = ParameterDirection.Input
                            cmd1.Parameters.AddWithValue("?intno", tbrd.Rows(z).Item(0))
                            cmd1.Parameters("?intno").Direction = ParameterDirection.Input
                            cmd1.Parameters.AddWithValue("?strtipe", "")
                            cmd1.Parameters("?strtipe").Direction = ParameterDirection.Input
                            cmd1.Parameters.AddWithValue("?dtdate", strdate)
                            cmd1.Parameters("?dtdate").Direction = ParameterDirection.Input
                            cmd1.ExecuteNonQuery()
                        Catch ex As Exception

                        End Try
                    Next
                End If
            Next
        End If

        ' dtb gets two columns with no DataType set, which default to String, holding product and
        ' colli pairs.
        dtb = New DataTable
        cln1 = New DataColumn
        cln2 = New DataColumn

        dtb.Columns.Add(cln1)
        dtb.Columns.Add(cln2)


        ' Collects the stock aging rows of the branch whose product and colli, joined into one
        ' string, do not appear as a joined pair in master_stock_detail; the branch filter is
        ' applied to the aging rows only.
        StrSQL = "select a.`product`,a.`colli` from `master_stock_aging` a" & _
            " where concat(a.`product`,a.`colli`) not in (select concat(b.`product`,b.`colli`) from master_stock_detail b)" & _
            " and `branch`='" & strgbra & "'"
        Cmd = New MySqlCommand(StrSQL, ConnSa)
        RdrSa = Cmd.ExecuteReader
        ' The pairs are copied into dtb and the reader is closed before any delete runs on the
        ' shared connection.
        While RdrSa.Read
            sdbarang = IIf(IsDBNull(RdrSa.Item("product")) = True, "", RdrSa.Item("product"))
            warnax = IIf(IsDBNull(RdrSa.Item("colli")) = True, "", RdrSa.Item("colli"))
            drx = dtb.NewRow()
            drx.Item(0) = sdbarang
            drx.Item(1) = warnax
            dtb.Rows.Add(drx)
        End While
        RdrSa.Close()

        ' Each pair is deleted from master_stock_aging and then from master_stock_serial; both
        ' deletes share one Try, so if the first fails the second is skipped for that pair and the
        ' loop goes on.
        If dtb.Rows.Count > 0 Then
            For idx = 0 To dtb.Rows.Count - 1
                Try
                    StrSQL = "DELETE FROM `master_stock_aging` WHERE `branch`=?bra" & _
                        " and `product`=?product and `colli`=?colli"
                    Cmd = New MySqlCommand(StrSQL, ConnSa)
                    Cmd.Parameters.AddWithValue("?bra", strgbra)
                    Cmd.Parameters.AddWithValue("?product", dtb.Rows(idx).Item(0))
                    Cmd.Parameters.AddWithValue("?colli", dtb.Rows(idx).Item(1))
                    Cmd.ExecuteNonQuery()

                    StrSQL = "DELETE FROM `master_stock_serial` WHERE `branch`=?bra" & _
                        " and `product`=?product and `colli`=?colli"
                    Cmd = New MySqlCommand(StrSQL, ConnSa)
                    Cmd.Parameters.AddWithValue("?bra", strgbra)
                    Cmd.Parameters.AddWithValue("?product", dtb.Rows(idx).Item(0))
                    Cmd.Parameters.AddWithValue("?colli", dtb.Rows(idx).Item(1))
                    Cmd.ExecuteNonQuery()
                Catch ex As Exception

                End Try
            Next
        End If

        ' Reached only when every step above finished or had its error swallowed; an escaping
        ' exception skips it and goes straight to the Finally.
        PgrBar.Value = 100

        Finally
        ' Runs on normal completion, after the early Exit Sub when the status update fails, and
        ' when an exception escapes.
        BtnOk.Enabled = True

        ' The connection is closed whenever the method leaves.
        ConnSa.Close()
        ' The bar is hidden and the cursor reset only after the connection is closed.
        PgrBar.Visible = False
        Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
