' Builds a cash-receipt report for the form and shows it in the CRptV viewer. The selected team
' and salesperson are first resolved from the DtTeam and DtSales tables. The code then chooses one
' SQL text from the view chosen in CboTampilan (GLOBAL or DETAIL), from whether an invoice range
' and a salesperson are given, and from RbtnJenis1. Each result row is copied into the
' DTUangTerima table of a DSKas dataset. In GLOBAL view, a second query subtracts payments dated
' before the start date from the billed amounts. The connection is closed before the dataset and
' the print stamp are handed to a Crystal report, which replaces the viewer's previous report.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Imports LumenWorks.Framework.IO.Csv

Partial Public Class FrmPjUangTPrint
    Inherits Form

#Region "CetakUangTerimaSl"
    ''' <summary>
    ''' Runs the whole report flow in one pass: resolve the selections, query, fill the table,
    ''' adjust the billed amounts (GLOBAL only), then bind the report. It reads form-level settings
    ''' (Strsvr, strusr, strpass, StrdbMain, strgbra, strnmcode, strnmcodeAAF, intPrint) and writes
    ''' the form-level strTeam, strSls and JCode.
    ''' </summary>
    Private Sub cetakUangTerima_sl()
        Dim mysqlConn As New MySqlConnection
        Cursor = Cursors.WaitCursor

        Dim TglA, TglB As String
        Dim filter As String = ""
        Dim filterFrom As String = ""
        ' The connection comes from F_con with the form-level server, user, password and database.
        ' It is not opened until a view branch is chosen, so the final Else branch never touches
        ' the database.
        mysqlConn = F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim DS As New DSKas

        ' The dates are passed as yyyy-MM-dd text parameters, which drops any time of day. The
        ' BETWEEN tests on trdate include both the start day and the end day.
        TglA = DTpTglA.Value.ToString("yyyy-MM-dd")
        TglB = DTpTglB.Value.ToString("yyyy-MM-dd")
        ' Finds the row of DtTeam whose column 0 equals the combo text after trimming, and stores
        ' that row's column 2 in strTeam. If nothing matches, strTeam keeps whatever value it held
        ' before.
        For iTeam = 0 To DtTeam.Rows.Count - 1
            If CboTeam.Text.Trim = DtTeam.Rows(iTeam).Item(0).ToString.Trim Then
                strTeam = DtTeam.Rows(iTeam).Item(2)
                Exit For
            End If
        Next

        ' strSls is cleared first so a salesperson from an earlier run cannot leak into this one.
        ' If no DtSales row matches the combo text, strSls stays Nothing and @sls is bound as an
        ' empty string.
        strSls = Nothing
        For iSales = 0 To DtSales.Rows.Count - 1
            If CboSales.Text.Trim = DtSales.Rows(iSales).Item(0).ToString.Trim Then
                strSls = DtSales.Rows(iSales).Item(1)
                Exit For
            End If
        Next

        ' The view is chosen by exact text, "GLOBAL" or "DETAIL". Any other text, including
        ' lowercase, reaches the message at the end of the method.
        If CboTampilan.Text = "GLOBAL" Then
            mysqlConn.Open()
            ' This is the precondition for a filtered report: at least a complete invoice range or
            ' a salesperson is required. For example, InvA filled, InvB blank and no salesperson
            ' gives True, so the connection is closed and cetakKosongAll_tm produces the report
            ' instead.
            If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboSales.Text.Trim = "" Then
                mysqlConn.Close()
                cetakKosongAll_tm()
                Exit Sub
            End If
            ' Past the guard, exactly one of three filters applies. An incomplete invoice range
            ' means filtering by salesperson only, because the guard guarantees one was chosen. A
            ' blank salesperson means filtering by receipt-number range only. Otherwise both
            ' filters are applied.
            If TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                ' With RbtnJenis1 checked, the query is a UNION of three parts for type_cust '3',
                ' '2' and '4'. Otherwise it is a single query for type_cust '1', joined to
                ' master_branch.
                If RbtnJenis1.Checked = True Then
                    ' Every UNION part must return the same 18 columns in the same order. Later
                    ' reads go by alias (Pelanggan, Penerimaan, nmsales, team), so a renamed alias
                    ' must be changed in all parts and in the reader loop.
                    filter = "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"
                    filter = filter & "b.`trno`, b.`ref_no`, b.`tagihan`,"
                    filter = filter & "c.`name` as `Pelanggan`,"
                    filter = filter & "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`"
                    ' The string pieces are joined without a space before "from". That works only
                    ' because the previous piece ends in a backtick, so edits to these fragments
                    ' must keep a separator between tokens.
                    filter = filter & "from trharfa a,trdarfa ab, trhinvfa b, master_customer c, master_sales d"
                    ' All tables are cross-joined with commas and tied to the same branch (@bra).
                    ' Type '3' rows take the customer name from master_customer by matching
                    ' cd_cust to code, and the invoice header from trhinvfa by matching inv_no to
                    ' trno.
                    filter = filter & " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch` = @bra AND  ab.`type_cust` = '3' AND  ab.cd_cust = c.code AND ab.inv_no = b.trno AND"
                    filter = filter & " (a.`trdate` BETWEEN @tglA AND @tglB) AND b.`cd_sales` = d.`code` AND"
                    filter = filter & " b.`cd_sales` = @sls UNION "

                    filter = filter & "select a.`date_edit`, a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"
                    filter = filter & "b.`trno`, b.`ref_no`, b.`tagihan`,"
                    filter = filter & "c.`name` as `Pelanggan`,"
                    filter = filter & "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`"
                    ' Same shape as the first part, but for type_cust '2' the name comes from
                    ' master_supplier instead of master_customer.
                    filter = filter & "from trharfa a,trdarfa ab, trhinvfa b, master_supplier c, master_sales d"
                    filter = filter & " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch` = @bra AND  ab.`type_cust` = '2' AND  ab.cd_cust = c.code AND ab.inv_no = b.trno AND"
                    filter = filter & " (a.`trdate` BETWEEN @tglA AND @tglB) AND b.`cd_sales` = d.`code` AND"
                    filter = filter & " b.`cd_sales` = @sls UNION "

                    ' The type '4' part has no customer table. Pelanggan is filled with the
                    ' salesperson's name, and both trno and ref_no are taken from ab.Inv_No, which
                    ' keeps the column count equal to the other parts. The billed amount comes
                    ' from trharsafa instead of trhinvfa.
                    filter = filter & "select a.`date_edit`, a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"
                    filter = filter & "ab.`Inv_No` as `trno`, ab.`Inv_No` as `ref_no`, b.`tagihan`,"
                    filter = filter & "d.`name` as `Pelanggan`,"
                    filter = filter & "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`"
                    filter = filter & "from trharfa a,trdarfa ab, trharsafa b, master_sales d"
                    filter = filter & " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and  a.`branch`=d.`branch` and a.`branch` = @bra AND  ab.`type_cust` = '4' AND ab.inv_no = b.trno AND "
                    filter = filter & " (a.`trdate` BETWEEN @tglA AND @tglB) AND b.`cd_sales` = d.`code` AND"
                    filter = filter & " b.`cd_sales` = @sls"
                Else
                    ' The single-type query for type_cust '1' joins master_branch as the name
                    ' source. It applies the same date and salesperson filters as the UNION parts.
                    filter = "select a.`date_edit`, a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"
                    filter = filter & "b.`trno`, b.`ref_no`, b.`tagihan`,"
                    filter = filter & "c.`name` as `Pelanggan`,"
                    filter = filter & "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`"
                    filter = filter & "from trharfa a,trdarfa ab, trhinvfa b, master_branch c, master_sales d"
                    filter = filter & " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch` = @bra AND  ab.`type_cust` = '1' AND  ab.cd_cust = c.code AND ab.inv_no = b.trno AND"
                    filter = filter & " (a.`trdate` BETWEEN @tglA AND @tglB) AND b.`cd_sales` = d.`code` AND"
                    filter = filter & " b.`cd_sales` = @sls "
                End If
            ElseIf CboSales.Text.Trim = "" Then

                ' Here the range is applied to a.trno, the receipt number, not to the invoice
                ' number. Both bounds are bound as text, so the comparison follows the column's
                ' type and collation.
                If RbtnJenis1.Checked = True Then
                    filter = "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"
                    filter = filter & "b.`trno`, b.`ref_no`, b.`tagihan`,"
                    filter = filter & "c.`name` as `Pelanggan`,"
                    filter = filter & "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`"
                    filter = filter & "from trharfa a,trdarfa ab, trhinvfa b, master_customer c, master_sales d"
                    filter = filter & " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch` = @bra AND  ab.`type_cust` = '3' AND  ab.cd_cust = c.code AND ab.inv_no = b.trno AND "
                    filter = filter & " (a.`trdate` BETWEEN @tglA AND @tglB) AND b.`cd_sales` = d.`code` AND"
                    filter = filter & " (a.`trno` BETWEEN @invA AND @invB) UNION "

                    filter = filter & "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"
                    filter = filter & "b.`trno`, b.`ref_no`, b.`tagihan`,"
                    filter = filter & "c.`name` as `Pelanggan`,"
                    filter = filter & "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`"
                    filter = filter & "from trharfa a,trdarfa ab, trhinvfa b, master_supplier c, master_sales d"
                    filter = filter & " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch` = @bra AND  ab.`type_cust` = '2' AND  ab.cd_cust = c.code AND ab.inv_no = b.trno AND "
                    filter = filter & " (a.`trdate` BETWEEN @tglA AND @tglB) AND b.`cd_sales` = d.`code` AND"
                    filter = filter & " (a.`trno` BETWEEN @invA AND @invB) UNION "

                    filter = filter & "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"
                    filter = filter & "ab.`Inv_No` as `trno`, ab.`Inv_No` as `ref_no`, b.`tagihan`,"
                    filter = filter & "d.`name` as `Pelanggan`,"
                    filter = filter & "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`"
                    filter = filter & "from trharfa a,trdarfa ab, trharsafa b, master_sales d"
                    filter = filter & " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @bra AND  ab.`type_cust` = '4' AND ab.inv_no = b.trno AND "
                    filter = filter & " (a.`trdate` BETWEEN @tglA AND @tglB) AND b.`cd_sales` = d.`code` AND"
                    filter = filter & " (a.`trno` BETWEEN @invA AND @invB)"
                Else
                    filter = "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"
                    filter = filter & "b.`trno`, b.`ref_no`, b.`tagihan`,"
                    filter = filter & "c.`name` as `Pelanggan`,"
                    filter = filter & "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`"
                    filter = filter & "from trharfa a,trdarfa ab, trhinvfa b, master_branch c, master_sales d"
                    filter = filter & " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch` = @bra AND  ab.`type_cust` = '1' AND  ab.cd_cust = c.code AND ab.inv_no = b.trno AND "
                    filter = filter & " (a.`trdate` BETWEEN @tglA AND @tglB) AND b.`cd_sales` = d.`code` AND"
                    filter = filter & " (a.`trno` BETWEEN @invA AND @invB) "
                End If
            Else
                ' Both the salesperson and the receipt-number range are applied, so a row must
                ' satisfy both filters and the date range.
                If RbtnJenis1.Checked = True Then
                    filter = "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"
                    filter = filter & "b.`trno`, b.`ref_no`, b.`tagihan`,"
                    filter = filter & "c.`name` as `Pelanggan`,"
                    filter = filter & "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`"
                    filter = filter & "from trharfa a,trdarfa ab, trhinvfa b, master_customer c, master_sales d"
                    filter = filter & " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch` = @bra AND  ab.`type_cust` = '3' AND  ab.cd_cust = c.code AND ab.inv_no = b.trno AND "
                    filter = filter & " (a.`trdate` BETWEEN @tglA AND @tglB) AND b.`cd_sales` = d.`code` AND"
                    filter = filter & " b.`cd_sales` = @sls AND (a.`trno` BETWEEN @invA AND @invB) UNION "

                    filter = filter & "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"
                    filter = filter & "b.`trno`, b.`ref_no`, b.`tagihan`,"
                    filter = filter & "c.`name` as `Pelanggan`,"
                    filter = filter & "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`"
                    filter = filter & "from trharfa a,trdarfa ab, trhinvfa b, master_supplier c, master_sales d"
                    filter = filter & " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch` = @bra AND  ab.`type_cust` = '2' AND  ab.cd_cust = c.code AND ab.inv_no = b.trno AND "
                    filter = filter & " (a.`trdate` BETWEEN @tglA AND @tglB) AND b.`cd_sales` = d.`code` AND"
                    filter = filter & " b.`cd_sales` = @sls AND (a.`trno` BETWEEN @invA AND @invB) UNION "

                    filter = filter & "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"
                    filter = filter & "ab.`Inv_No` as `trno`, ab.`Inv_No` as `ref_no`, b.`tagihan`,"
                    filter = filter & "d.`name` as `Pelanggan`,"
                    filter = filter & "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`"
                    filter = filter & "from trharfa a,trdarfa ab, trharsafa b, master_sales d"
                    filter = filter & " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and  a.`branch`=d.`branch` and a.`branch` = @bra AND  ab.`type_cust` = '4' AND ab.inv_no = b.trno AND "
                    filter = filter & " (a.`trdate` BETWEEN @tglA AND @tglB) AND b.`cd_sales` = d.`code` AND"
                    filter = filter & " b.`cd_sales` = @sls AND (a.`trno` BETWEEN @invA AND @invB)"
                Else
                    filter = "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"
                    filter = filter & "b.`trno`, b.`ref_no`, b.`tagihan`,"
                    filter = filter & "c.`name` as `Pelanggan`,"
                    filter = filter & "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`"
                    filter = filter & "from trharfa a,trdarfa ab, trhinvfa b, master_branch c, master_sales d"
                    filter = filter & " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch` = @bra AND  ab.`type_cust` = '1' AND  ab.cd_cust = c.code AND ab.inv_no = b.trno AND "
                    filter = filter & " (a.`trdate` BETWEEN @tglA AND @tglB) AND b.`cd_sales` = d.`code` AND"
                    filter = filter & " b.`cd_sales` = @sls AND (a.`trno` BETWEEN @invA AND @invB) "
                End If
            End If

            ' All six parameters are bound whatever branch built the text, so every variant finds
            ' the names it uses. @invA and @invB take the raw box text, without trimming.
            Dim da As New MySqlCommand(filter, mysqlConn)
            da.Parameters.AddWithValue("@bra", strgbra)
            da.Parameters.AddWithValue("@tglA", TglA)
            da.Parameters.AddWithValue("@tglB", TglB)
            da.Parameters.AddWithValue("@sls", If(strSls, ""))
            da.Parameters.AddWithValue("@invA", TBoxInvA.Text)
            da.Parameters.AddWithValue("@invB", TBoxInvB.Text)
            Dim rd, RDAR As MySqlDataReader
            Dim Nocode, NoInv, ArfaNo, Cust, nmSales, nmTeam As String
            Dim Tanggal, TglDue As Date
            Dim penerimaan, cash, ebank As Decimal
            Dim tagihanAR As Decimal
            ' DTUangTerima is cleared so a repeated run replaces the rows instead of appending to
            ' them.
            rd = da.ExecuteReader
            DS.Tables("DTUangTerima").Clear()
            While rd.Read
                ' Receipt label is strnmcode, a dot, then trno; for example, prefix "KW" with trno
                ' "0045" gives "KW.0045". A NULL trno leaves just the prefix and the dot.
                Nocode = strnmcode & "." & IIf(IsDBNull(rd.Item("trno")), "", (rd.Item("trno")))
                ' trdate and dt_due_pay are converted without a DBNull check. A NULL in either
                ' column makes this conversion fail and ends the loop with an exception.
                Tanggal = rd.Item("trdate")
                TglDue = rd.Item("dt_due_pay")
                Cust = IIf(IsDBNull(rd.Item("Pelanggan")), "", rd.Item("Pelanggan"))
                NoInv = IIf(IsDBNull(rd.Item("inv_cons")), "", rd.Item("inv_cons")) & "." & IIf(IsDBNull(rd.Item("Inv_No")), "", rd.Item("Inv_No"))
                ArfaNo = ""
                ' The reference number is prefixed with strnmcodeAAF only when a name was found.
                ' Rows with a blank name keep an empty ArfaNo.
                If Cust.Trim <> "" Then
                    ArfaNo = strnmcodeAAF & "." & IIf(IsDBNull(rd.Item("ref_no")), "", rd.Item("ref_no"))
                End If

                ' NULL amounts become 0 and NULL names become "", so the report never receives
                ' DBNull for these fields. IIf evaluates both arms, which is harmless here because
                ' the column is read either way.
                tagihanAR = IIf(IsDBNull(rd.Item("tagihan")), 0, rd.Item("tagihan"))
                penerimaan = IIf(IsDBNull(rd.Item("Penerimaan")), 0, rd.Item("Penerimaan"))
                nmSales = IIf(IsDBNull(rd.Item("nmsales")), "", rd.Item("nmsales"))
                nmTeam = IIf(IsDBNull(rd.Item("team")), "", rd.Item("team"))

                cash = IIf(IsDBNull(rd.Item("cash")), 0, rd.Item("cash"))
                ebank = IIf(IsDBNull(rd.Item("ebank")), 0, rd.Item("ebank"))

                For iTm = 0 To DtTeam.Rows.Count - 1
                    If nmTeam.Trim = DtTeam.Rows(iTm).Item(2).ToString.Trim Then
                        nmTeam = DtTeam.Rows(iTm).Item(0)
                        Exit For
                    End If
                Next

                ' DTUangTerima is filled by position, so its column order must match these
                ' indexes. In GLOBAL view, columns 10 and 11 are left unset.
                Dim DR As DataRow = DS.Tables("DTUangTerima").NewRow
                DR(0) = Nocode
                DR(1) = Tanggal
                DR(2) = NoInv
                DR(3) = ArfaNo
                DR(4) = Cust
                DR(5) = tagihanAR
                DR(6) = penerimaan
                DR(7) = TglDue
                DR(8) = nmSales
                DR(9) = nmTeam
                DR(13) = cash
                DR(14) = ebank
                ' Column 12 tells the report how to group: "1" for sales and "2" for team. The
                ' team check runs second, so it would win if both were checked; if neither is
                ' checked, the column keeps its default.
                If RBtnSales.Checked = True Then
                    DR(12) = "1"
                End If
                If RBtnTeam.Checked = True Then
                    DR(12) = "2"
                End If

                DS.Tables("DTUangTerima").Rows.Add(DR)
            End While
            rd.Close()
            'KalkulasiAR'
            Dim ARCode, noTrno As String

            ' F_formcode is called with "INV" and "APA", and the results become the inv_cons
            ' values the opening-balance query filters on.
            ARCode = (NorneMexTra1.F_formcode("INV"))
            noTrno = (NorneMexTra1.F_formcode("APA"))
            ' The opening-balance query gathers payments dated before the start date. Its first
            ' part covers type_cust '4' rows whose inv_cons equals @apa, and its second covers any
            ' type whose inv_cons equals @inv. Only inv_cons, Inv_No and Penerimaan are read from
            ' its rows.
            filterFrom = "select  a.`date_edit`,a.`trno` as `trno`,ab.`inv_cons`,ab.`Inv_No` as `Inv_No`,ab.`pembayaran` as `Penerimaan`,"
            filterFrom = filterFrom & " ab.`Inv_No` as `trno`, ab.`Inv_No` as `ref_no` "

            filterFrom = filterFrom & " from trharfa a,trdarfa ab, trharsafa b"
            filterFrom = filterFrom & " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and ab.`inv_cons`=@apa and a.`branch` = @bra AND  ab.`type_cust` = '4' AND  ab.inv_no = b.trno AND"
            ' The strict "<" keeps payments made on the start date out of the subtraction, because
            ' those already appear as rows of the main list.
            filterFrom = filterFrom & " a.`trdate` < @tglA "

            filterFrom = filterFrom & " union select  a.`date_edit`,a.`trno` as `trno`,ab.`inv_cons`,ab.`Inv_No` as `Inv_No`,ab.`pembayaran` as `Penerimaan`,"
            filterFrom = filterFrom & " b.`trno` as `trno`, b.`ref_no` as `ref_no` "

            filterFrom = filterFrom & " from trharfa a,trdarfa ab, trhinvfa b "
            filterFrom = filterFrom & " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and ab.`inv_cons`=@inv and a.`branch` = @bra AND  ab.inv_no = b.trno  AND "
            filterFrom = filterFrom & " a.`trdate` < @tglA  "

            '''''AR saldo awal'''
            Dim DAR As New MySqlCommand(filterFrom, mysqlConn)
            ' Only four parameters are needed here. The text ignores the salesperson and the
            ' invoice range, so payments are subtracted for every matching invoice key in the
            ' branch.
            DAR.Parameters.AddWithValue("@apa", noTrno)
            DAR.Parameters.AddWithValue("@inv", ARCode)
            DAR.Parameters.AddWithValue("@bra", strgbra)
            DAR.Parameters.AddWithValue("@tglA", TglA)
            RDAR = DAR.ExecuteReader

            ' Each earlier payment lowers the billed amount on every row with the same invoice
            ' key. For example, a bill of 1000 with earlier payments of 300 and 200 shows 500 on
            ' each row of that invoice in the period.
            While RDAR.Read
                NoInv = IIf(IsDBNull(RDAR.Item("inv_cons")), "", RDAR.Item("inv_cons")) & "." & IIf(IsDBNull(RDAR.Item("Inv_No")), "", RDAR.Item("Inv_No"))
                penerimaan = IIf(IsDBNull(RDAR.Item("Penerimaan")), 0, RDAR.Item("Penerimaan"))

                Dim dataAR() As DataRow
                ' The filter expression and sort use the DataTable column names NoInv and Tanggal,
                ' so those columns must exist in DTUangTerima under exactly those names. Payments
                ' whose key matches no row in the period change nothing.
                dataAR = DS.Tables("DTUangTerima").Select("NoInv='" & NoInv & "'", "NoInv,Tanggal")
                For iAR = 0 To dataAR.Length - 1
                    With dataAR(iAR)
                        .Item(5) -= penerimaan 'penerimaanAR
                    End With
                Next
            End While
            RDAR.Close()

            ' Both readers are closed by this point. The dataset is already filled in memory, so
            ' the report needs no open connection.
            mysqlConn.Close()
            ' GLOBAL view uses RPTUangTerima, and DETAIL view uses RPTUangTerimaFilter with the
            ' same parameter names.
            Dim CryRpt As New RPTUangTerima

            ' Year, month, day, hours, minutes and seconds are padded, so 9:05:07 appears as
            ' 090507.
            Dim ST As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year _
             & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" _
             & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            Dim StrTmp As String
            Dim dtTmp As Date
            Dim StrTmp1 As String
            Dim dtTmp1 As Date
            ' The formatted text is converted back to a Date, leaving the report parameter at
            ' midnight of the chosen day.
            dtTmp = DTpTglA.Value.ToString("yyyy-MM-dd")
            dtTmp1 = DTpTglB.Value.ToString("yyyy-MM-dd")
            StrTmp = TBoxInvA.Text
            StrTmp1 = TBoxInvB.Text

            ' The data source is set before the parameter values. Each name passed to
            ' SetParameterValue must exist in the report definition, or the call fails.
            CryRpt.SetDataSource(DS)
            CryRpt.SetParameterValue("strprinted", ST)
            CryRpt.SetParameterValue("tglmulai", dtTmp)
            CryRpt.SetParameterValue("tglAkhir", dtTmp1)
            CryRpt.SetParameterValue("InvA", StrTmp)
            CryRpt.SetParameterValue("InvB", StrTmp1)
            JCode = strnmcode
            CryRpt.SetParameterValue("Jcode", JCode)
            CRptV.Visible = True
            ' The previous report in the viewer is disposed before it is replaced, unless it is
            ' the same object, so earlier report documents are released.
            If CRptV.ReportSource IsNot CryRpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = CryRpt
            ' Only intPrint = 1 lets the user print or export. Any other value hides both buttons.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
            ' The wait cursor set at the start is reset only at the end of each branch, so it
            ' stays on until the viewer is bound.
            Cursor = Cursors.Default

        ElseIf CboTampilan.Text = "DETAIL" Then
            ' The DETAIL view repeats the GLOBAL guard and the three-way filter choice, with the
            ' same fallback to cetakKosongAll_tm.
            mysqlConn.Open()
            Dim filterDtl As String = ""
            If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboSales.Text.Trim = "" Then
                mysqlConn.Close()
                cetakKosongAll_tm()
                Exit Sub
            End If
            If TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                If RbtnJenis1.Checked = True Then
                    ' Compared with GLOBAL, the detail queries alias trdarfa as f, link it to the
                    ' header with a.trno = f.trno, and add two columns: the item reference
                    ' (norefItem) and pembayaran.
                    filterDtl = "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,f.`inv_cons`,f.`Inv_No`,f.`pembayaran` as `Penerimaan`,f.`cash`,f.`ebank`,f.`dt_due_pay`,f.`cd_cust`,"
                    filterDtl = filterDtl & "b.`trno`, b.`ref_no`, b.`tagihan`,"
                    filterDtl = filterDtl & "c.`name` as `Pelanggan`,"
                    filterDtl = filterDtl & "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                    filterDtl = filterDtl & "f.`noref` AS `norefItem`, f.`pembayaran`"
                    filterDtl = filterDtl & "from trharfa a, trhinvfa b, master_customer c, master_sales d, trdarfa f"
                    filterDtl = filterDtl & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch`=f.`branch` and a.`branch` = @bra AND  f.`type_cust` = '3' AND a.trno = f.trno AND f.cd_cust = c.code AND f.inv_no = b.trno AND "
                    filterDtl = filterDtl & " (a.`trdate` BETWEEN @tglA AND @tglB) AND b.`cd_sales` = d.`code` AND"
                    filterDtl = filterDtl & " b.`cd_sales` = @sls UNION "

                    filterDtl = filterDtl & "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,f.`inv_cons`,f.`Inv_No`,f.`pembayaran` as `Penerimaan`,f.`cash`,f.`ebank`,f.`dt_due_pay`,f.`cd_cust`,"
                    filterDtl = filterDtl & "b.`trno`, b.`ref_no`, b.`tagihan`,"
                    filterDtl = filterDtl & "c.`name` as `Pelanggan`,"
                    filterDtl = filterDtl & "d.`code` AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                    filterDtl = filterDtl & "f.`noref` AS `norefItem`, f.`pembayaran`"
                    filterDtl = filterDtl & "from trharfa a, trhinvfa b, master_supplier c, master_sales d, trdarfa f"
                    filterDtl = filterDtl & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch`=f.`branch` and a.`branch` = @bra AND  f.`type_cust` = '2' AND a.trno = f.trno AND f.cd_cust = c.code AND f.inv_no = b.trno AND "
                    filterDtl = filterDtl & " (a.`trdate` BETWEEN @tglA AND @tglB) AND b.`cd_sales` = d.`code` AND"
                    filterDtl = filterDtl & " b.`cd_sales` = @sls UNION "

                    filterDtl = filterDtl & "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"
                    filterDtl = filterDtl & "ab.`Inv_No` as `trno`, ab.`Inv_No` as `ref_no`, b.`tagihan`,"
                    filterDtl = filterDtl & "d.`name` as `Pelanggan`,"
                    filterDtl = filterDtl & "d.`code` AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                    ' In the type '4' part, pembayaran is taken from the header's penerimaan,
                    ' while the other parts use the detail row's pembayaran. All parts still
                    ' return 20 columns.
                    filterDtl = filterDtl & "ab.`noref` as `norefItem`, a.`penerimaan` as `pembayaran`"
                    filterDtl = filterDtl & "from trharfa a,trdarfa ab, trharsafa b, master_sales d"
                    filterDtl = filterDtl & " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and  a.`branch`=d.`branch` and a.`branch` = @bra AND  ab.`type_cust` = '4' AND ab.inv_no = b.trno AND "
                    filterDtl = filterDtl & " (a.`trdate` BETWEEN @tglA AND @tglB) AND b.`cd_sales` = d.`code` AND"
                    filterDtl = filterDtl & " b.`cd_sales` = @sls"
                Else
                    filterDtl = "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,f.`inv_cons`,f.`Inv_No`,f.`pembayaran` as `Penerimaan`,f.`cash`,f.`ebank`,f.`dt_due_pay`,f.`cd_cust`,"
                    filterDtl = filterDtl & "b.`trno`, b.`ref_no`, b.`tagihan`,"
                    filterDtl = filterDtl & "c.`name` as `Pelanggan`,"
                    filterDtl = filterDtl & "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                    filterDtl = filterDtl & "f.`noref` AS `norefItem`, f.`pembayaran`"
                    filterDtl = filterDtl & "from trharfa a,trhinvfa b, master_branch c, master_sales d,  trdarfa f"
                    filterDtl = filterDtl & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch`  and a.`branch`=f.`branch` and a.`branch` = @bra AND  f.`type_cust` = '1' AND a.trno = f.trno AND f.cd_cust = c.code AND f.inv_no = b.trno AND "
                    filterDtl = filterDtl & " (a.`trdate` BETWEEN @tglA AND @tglB) AND b.`cd_sales` = d.`code` AND"
                    filterDtl = filterDtl & " b.`cd_sales` = @sls "
                End If
            ElseIf CboSales.Text.Trim = "" Then

                If RbtnJenis1.Checked = True Then
                    filterDtl = "select a.`date_edit`, a.`branch`,a.`trno`,a.`trdate`,f.`inv_cons`,f.`Inv_No`,f.`pembayaran` as `Penerimaan`,f.`cash`,f.`ebank`,f.`dt_due_pay`,f.`cd_cust`,"
                    filterDtl = filterDtl & "b.`trno`, b.`ref_no`, b.`tagihan`,"
                    filterDtl = filterDtl & "c.`name` as `Pelanggan`,"
                    filterDtl = filterDtl & "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                    filterDtl = filterDtl & "f.`noref` AS `norefItem`, f.`pembayaran`"
                    filterDtl = filterDtl & "from trharfa a,trhinvfa b, master_customer c, master_sales d, trdarfa f"
                    filterDtl = filterDtl & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch`=f.`branch` and a.`branch` = @bra AND  f.`type_cust` = '3' AND a.trno = f.trno AND f.cd_cust = c.code AND f.inv_no = b.trno AND "
                    filterDtl = filterDtl & " (a.`trdate` BETWEEN @tglA AND @tglB) AND b.`cd_sales` = d.`code` AND"
                    filterDtl = filterDtl & " (a.`trno` BETWEEN @invA AND @invB) UNION "

                    filterDtl = filterDtl & "select a.`date_edit`, a.`branch`,a.`trno`,a.`trdate`,f.`inv_cons`,f.`Inv_No`,f.`pembayaran` as `Penerimaan`,f.`cash`,f.`ebank`,f.`dt_due_pay`,f.`cd_cust`,"
                    filterDtl = filterDtl & "b.`trno`, b.`ref_no`, b.`tagihan`,"
                    filterDtl = filterDtl & "c.`name` as `Pelanggan`,"
                    filterDtl = filterDtl & "d.`code` AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                    filterDtl = filterDtl & "f.`noref` AS `norefItem`, f.`pembayaran`"
                    filterDtl = filterDtl & "from trharfa a,trhinvfa b, master_supplier c, master_sales d, trdarfa f"
                    filterDtl = filterDtl & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch`=f.`branch` and a.`branch` = @bra AND  f.`type_cust` = '2' AND a.trno = f.trno AND f.cd_cust = c.code AND f.inv_no = b.trno AND "
                    filterDtl = filterDtl & " (a.`trdate` BETWEEN @tglA AND @tglB) AND b.`cd_sales` = d.`code` AND"
                    filterDtl = filterDtl & " (a.`trno` BETWEEN @invA AND @invB) UNION "

                    filterDtl = filterDtl & "select a.`date_edit`, a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"
                    filterDtl = filterDtl & "ab.`Inv_No` as `trno`, ab.`Inv_No` as `ref_no`, b.`tagihan`,"
                    filterDtl = filterDtl & "d.`name` as `Pelanggan`,"
                    filterDtl = filterDtl & "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                    filterDtl = filterDtl & "ab.`noref` as `norefItem`, a.`penerimaan` as `pembayaran`"
                    filterDtl = filterDtl & "from trharfa a,trdarfa ab, trharsafa b, master_sales d"
                    filterDtl = filterDtl & " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and  a.`branch`=d.`branch` and a.`branch` = @bra AND  ab.`type_cust` = '4' AND ab.inv_no = b.trno AND "
                    filterDtl = filterDtl & " (a.`trdate` BETWEEN @tglA AND @tglB) AND b.`cd_sales` = d.`code` AND"
                    filterDtl = filterDtl & " (a.`trno` BETWEEN @invA AND @invB)"
                Else
                    ' filterDtl is still empty when this branch runs, so the appended text becomes
                    ' the whole query.
                    filterDtl = filterDtl & "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,f.`inv_cons`,f.`Inv_No`,f.`pembayaran` as `Penerimaan`,f.`cash`,f.`ebank`,f.`dt_due_pay`,f.`cd_cust`,"
                    filterDtl = filterDtl & "b.`trno`, b.`ref_no`, b.`tagihan`,"
                    filterDtl = filterDtl & "c.`name` as `Pelanggan`,"
                    filterDtl = filterDtl & "d.`code` AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                    filterDtl = filterDtl & "f.`noref` AS `norefItem`, f.`pembayaran`"
                    filterDtl = filterDtl & "from trharfa a, trhinvfa b, master_branch c, master_sales d, trdarfa f"
                    filterDtl = filterDtl & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch`=f.`branch` and a.`branch` = @bra AND  f.`type_cust` = '1' AND a.trno = f.trno AND f.cd_cust = c.code AND f.inv_no = b.trno AND "
                    filterDtl = filterDtl & " (a.`trdate` BETWEEN @tglA AND @tglB) AND b.`cd_sales` = d.`code` AND"
                    filterDtl = filterDtl & " (a.`trno` BETWEEN @invA AND @invB) "
                End If
            Else

                If RbtnJenis1.Checked = True Then
                    filterDtl = "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,f.`inv_cons`,f.`Inv_No`,f.`pembayaran` as `Penerimaan`,f.`cash`,f.`ebank`,f.`dt_due_pay`,f.`cd_cust`,"
                    filterDtl = filterDtl & "b.`trno`, b.`ref_no`, b.`tagihan`,"
                    filterDtl = filterDtl & "c.`name` as `Pelanggan`,"
                    filterDtl = filterDtl & "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                    filterDtl = filterDtl & "f.`noref` AS `norefItem`, f.`pembayaran`"
                    filterDtl = filterDtl & "from trharfa a,trhinvfa b, master_customer c, master_sales d, trdarfa f"
                    filterDtl = filterDtl & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch`=f.`branch` and a.`branch` = @bra AND  f.`type_cust` = '3' AND a.trno = f.trno AND f.cd_cust = c.code AND f.inv_no = b.trno AND "
                    filterDtl = filterDtl & " (a.`trdate` BETWEEN @tglA AND @tglB) AND b.`cd_sales` = d.`code` AND"
                    filterDtl = filterDtl & " b.`cd_sales` = @sls AND (a.`trno` BETWEEN @invA AND @invB) UNION "

                    filterDtl = filterDtl & "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,f.`inv_cons`,f.`Inv_No`,f.`pembayaran` as `Penerimaan`,f.`cash`,f.`ebank`,f.`dt_due_pay`,f.`cd_cust`,"
                    filterDtl = filterDtl & "b.`trno`, b.`ref_no`, b.`tagihan`,"
                    filterDtl = filterDtl & "c.`name` as `Pelanggan`,"
                    filterDtl = filterDtl & "d.`code` AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                    filterDtl = filterDtl & "f.`noref` AS `norefItem`, f.`pembayaran`"
                    filterDtl = filterDtl & "from trharfa a,trhinvfa b, master_supplier c, master_sales d, trdarfa f"
                    filterDtl = filterDtl & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch`=f.`branch` and a.`branch` = @bra AND  f.`type_cust` = '2' AND a.trno = f.trno AND f.cd_cust = c.code AND f.inv_no = b.trno AND "
                    filterDtl = filterDtl & " (a.`trdate` BETWEEN @tglA AND @tglB) AND b.`cd_sales` = d.`code` AND"
                    filterDtl = filterDtl & " b.`cd_sales` = @sls AND (a.`trno` BETWEEN @invA AND @invB) UNION "

                    filterDtl = filterDtl & "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"
                    filterDtl = filterDtl & "ab.`Inv_No` as `trno`, ab.`Inv_No` as `ref_no`, b.`tagihan`,"
                    filterDtl = filterDtl & "d.`name` as `Pelanggan`,"
                    filterDtl = filterDtl & "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                    filterDtl = filterDtl & "ab.`noref` as `norefItem`, a.`penerimaan` as `pembayaran`"
                    filterDtl = filterDtl & "from trharfa a,trdarfa ab, trharsafa b, master_sales d"
                    filterDtl = filterDtl & " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and  a.`branch`=d.`branch` and a.`branch` = @bra AND  ab.`type_cust` = '4' AND ab.inv_no = b.trno AND "
                    filterDtl = filterDtl & " (a.`trdate` BETWEEN @tglA AND @tglB) AND b.`cd_sales` = d.`code` AND"
                    filterDtl = filterDtl & " b.`cd_sales` = @sls AND (a.`trno` BETWEEN @invA AND @invB)"
                Else
                    filterDtl = "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,f.`inv_cons`,f.`Inv_No`,f.`pembayaran` as `Penerimaan`,f.`cash`,f.`ebank`,f.`dt_due_pay`,f.`cd_cust`,"
                    filterDtl = filterDtl & "b.`trno`, b.`ref_no`, b.`tagihan`,"
                    filterDtl = filterDtl & "c.`name` as `Pelanggan`,"
                    filterDtl = filterDtl & "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                    filterDtl = filterDtl & "f.`noref` AS `norefItem`, f.`pembayaran`"
                    filterDtl = filterDtl & "from trharfa a, trhinvfa b, master_branch c, master_sales d, trdarfa f"
                    filterDtl = filterDtl & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch`=f.`branch` and a.`branch` = @bra AND  f.`type_cust` = '1' AND a.trno = f.trno AND f.cd_cust = c.code AND f.inv_no = b.trno AND "
                    filterDtl = filterDtl & " (a.`trdate` BETWEEN @tglA AND @tglB) AND b.`cd_sales` = d.`code` AND"
                    filterDtl = filterDtl & " b.`cd_sales` = @sls AND (a.`trno` BETWEEN @invA AND @invB) "
                End If
            End If
            ' The same six parameters as the GLOBAL query, bound the same way. The DETAIL branch
            ' has no opening-balance step, so billed amounts appear as stored.
            Dim DaDtl As New MySqlCommand(filterDtl, mysqlConn)
            DaDtl.Parameters.AddWithValue("@bra", strgbra)
            DaDtl.Parameters.AddWithValue("@tglA", TglA)
            DaDtl.Parameters.AddWithValue("@tglB", TglB)
            DaDtl.Parameters.AddWithValue("@sls", If(strSls, ""))
            DaDtl.Parameters.AddWithValue("@invA", TBoxInvA.Text)
            DaDtl.Parameters.AddWithValue("@invB", TBoxInvB.Text)
            Dim rdDtl As MySqlDataReader

            Dim noinvoiceDtl, noinvDtl, noArfaDtl, custDtl As String
            Dim TanggalDtl, TglDueDtl As Date
            Dim nmSalesDtl, nmTeamDtl, nourefApa, pembayaranDtl As String
            Dim tagihanDtl, penerimaanDtl As Decimal
            Dim cashDtl, ebankDtl As Decimal

            rdDtl = DaDtl.ExecuteReader
            ' The table is cleared again because DS is shared by both branches and must hold only
            ' this run's rows.
            DS.Tables("DTUangTerima").Clear()
            While rdDtl.Read
                ' Labels and keys are built exactly as in the GLOBAL loop, so both reports show
                ' receipt and invoice numbers in the same format.
                noinvoiceDtl = strnmcode & "." & IIf(IsDBNull(rdDtl.Item("trno")), "", (rdDtl.Item("trno")))
                TanggalDtl = rdDtl.Item("trdate")
                TglDueDtl = rdDtl.Item("dt_due_pay")
                custDtl = IIf(IsDBNull(rdDtl.Item("Pelanggan")), "", rdDtl.Item("Pelanggan"))
                noinvDtl = IIf(IsDBNull(rdDtl.Item("inv_cons")), "", rdDtl.Item("inv_cons")) & "." & IIf(IsDBNull(rdDtl.Item("Inv_No")), "", rdDtl.Item("Inv_No"))
                noArfaDtl = ""
                If custDtl.Trim <> "" Then
                    noArfaDtl = strnmcodeAAF & "." & IIf(IsDBNull(rdDtl.Item("ref_no")), "", rdDtl.Item("ref_no"))
                End If

                tagihanDtl = IIf(IsDBNull(rdDtl.Item("tagihan")), 0, rdDtl.Item("tagihan"))
                penerimaanDtl = IIf(IsDBNull(rdDtl.Item("Penerimaan")), 0, rdDtl.Item("Penerimaan"))
                nmSalesDtl = IIf(IsDBNull(rdDtl.Item("nmsales")), "", rdDtl.Item("nmsales"))
                nmTeamDtl = IIf(IsDBNull(rdDtl.Item("team")), "", rdDtl.Item("team"))

                cashDtl = IIf(IsDBNull(rdDtl.Item("cash")), 0, rdDtl.Item("cash"))
                ebankDtl = IIf(IsDBNull(rdDtl.Item("ebank")), 0, rdDtl.Item("ebank"))

                'CARI TEAM
                For iTmDtl = 0 To DtTeam.Rows.Count - 1
                    If nmTeamDtl.Trim = DtTeam.Rows(iTmDtl).Item(2).ToString.Trim Then
                        nmTeamDtl = DtTeam.Rows(iTmDtl).Item(0)
                        Exit For
                    End If
                Next
                ' NULL item references and NULL payment values become empty strings. pembayaranDtl
                ' is held as text before it is written to column 11.
                nourefApa = IIf(IsDBNull(rdDtl.Item("norefItem")), "", rdDtl.Item("norefItem"))
                pembayaranDtl = IIf(IsDBNull(rdDtl.Item("pembayaran")), "", rdDtl.Item("pembayaran"))
                ' Besides the GLOBAL columns, DETAIL also fills column 10 (item reference) and
                ' column 11 (payment). Column 12 carries the same grouping flag.
                Dim DR As DataRow = DS.Tables("DTUangTerima").NewRow
                DR(0) = noinvoiceDtl
                DR(1) = TanggalDtl
                DR(2) = noinvDtl

                DR(3) = noArfaDtl
                DR(4) = custDtl
                DR(5) = tagihanDtl
                DR(6) = penerimaanDtl
                DR(7) = TglDueDtl
                DR(8) = nmSalesDtl
                DR(9) = nmTeamDtl
                DR(10) = nourefApa
                DR(11) = pembayaranDtl
                DR(13) = cashDtl
                DR(14) = ebankDtl
                If RBtnSales.Checked = True Then
                    DR(12) = "1"
                End If
                If RBtnTeam.Checked = True Then
                    DR(12) = "2"
                End If
                DS.Tables("DTUangTerima").Rows.Add(DR)
            End While
            rdDtl.Close()
            mysqlConn.Close()
            ' The detail layout is bound to the same DSKas dataset and receives the same
            ' parameters as the GLOBAL report.
            Dim CryRpt As New RPTUangTerimaFilter

            ' Builds the same printed-by stamp as the GLOBAL branch: the upper-cased, trimmed user
            ' name, then the date digits, then the time digits, separated by backslashes.
            Dim ST As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year _
             & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" _
             & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            Dim StrTmpDtl As String
            Dim dtTmpDtl As Date
            Dim StrTmp1Dtl As String
            Dim dtTmp1Dtl As Date
            ' As in GLOBAL, the round trip through yyyy-MM-dd text gives the report date
            ' parameters without a time of day.
            dtTmpDtl = DTpTglA.Value.ToString("yyyy-MM-dd")
            dtTmp1Dtl = DTpTglB.Value.ToString("yyyy-MM-dd")
            StrTmpDtl = TBoxInvA.Text
            StrTmp1Dtl = TBoxInvB.Text

            CryRpt.SetDataSource(DS)
            CryRpt.SetParameterValue("strprinted", ST)
            CryRpt.SetParameterValue("tglmulai", dtTmpDtl)
            CryRpt.SetParameterValue("tglAkhir", dtTmp1Dtl)
            CryRpt.SetParameterValue("InvA", StrTmpDtl)
            CryRpt.SetParameterValue("InvB", StrTmp1Dtl)
            JCode = strnmcode
            CryRpt.SetParameterValue("Jcode", JCode)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot CryRpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = CryRpt
            ' Print and export follow intPrint exactly as in the GLOBAL branch.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
            Cursor = Cursors.Default

        Else
            ' The cursor is reset here as well. The connection was never opened on this path, so
            ' there is nothing to close.
            Cursor = Cursors.Default
            MsgBox("Pilih Menu Laporan Global Atau Detail")
        End If
    End Sub
#End Region
End Class
