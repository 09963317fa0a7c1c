' Builds a report from trharfa rows and their trdarfa detail rows, joined to invoice, sales and
' sales-team tables, and shows it in the form's report viewer. cetakUangTerima_tm first turns the
' chosen team and sales names into codes through DtTeam and DtSales. It then picks one SQL text by
' the mode in CboTampilan, by which of the team and invoice-range inputs are filled, and by
' RbtnJenis1. The rows it reads go into the DTUangTerima table of a new DSKas dataset, and in
' GLOBAL mode a second query then lowers each row's tagihan by amounts dated before the start
' date. The dataset, a print stamp, the dates, the invoice range and the JCode prefix are passed
' to RPTUangTerima or RPTUangTerimaFilter, and intPrint decides whether print and export are
' offered. Besides its controls, the code writes strTeam, strSls and JCode and reads strgbra,
' strnmcode, strnmcodeAAF and the connection settings, all declared outside this method.
Imports System.Data
Imports MySql.Data.MySqlClient
Partial Public Class FrmPjUangTPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole report in one pass. It relies on DtTeam, DtSales, strgbra and the connection
    ''' settings being loaded beforehand, reads every filter straight from the controls, and ends by
    ''' replacing CRptV.ReportSource. When the team is blank and the invoice range is incomplete, it
    ''' hands over to cetakKosongAll_tm and returns at once.
    ''' </summary>
    Private Sub cetakUangTerima_tm()
        ' Only ms_read is declared up front; the earlier-amount pass and the DETAIL branch declare
        ' their own readers.
        Dim ms_read As MySql.Data.MySqlClient.MySqlDataReader
        Dim strSql As String = ""
        Dim ms_conn As New MySql.Data.MySqlClient.MySqlConnection

        ' The wait cursor stays until the viewer has been given the new report near the end of the
        ' chosen branch.
        Me.Cursor = Cursors.WaitCursor

        ' ms_conn is taken from F_con using the server, user, password and main database values.
        ' It is opened later, inside the chosen branch's Try block.
        ms_conn = F_con(Strsvr, strusr, strpass, StrdbMain)

        ' A new DSKas is made on each call. Both view modes fill its DTUangTerima table, and that
        ' dataset is what the report receives.
        Dim DS As New DSKas
        Dim DR As DataRow
        ' DR1 receives the rows that DataTable.Select returns in the earlier-amount pass. DR is
        ' reused both for new rows and for rows being adjusted.
        Dim DR1() As DataRow
        Dim intJ As Integer

        Dim intI As Integer

        ' Both dates are sent as yyyy-MM-dd text. If trdate carries a time of day, a row late on
        ' the end date falls outside BETWEEN, because the end text compares as midnight of that
        ' day.
        Dim TgAwal As String = Me.DTpTglA.Value.ToString("yyyy-MM-dd")
        Dim TgAkhir As String = Me.DTpTglB.Value.ToString("yyyy-MM-dd")

        ' Column 0 of DtTeam holds the text shown in CboTeam, and column 2 holds the code bound as
        ' @team. The loop stops at the first match. When nothing matches, strTeam stays Nothing.
        strTeam = Nothing
        For intI = 0 To DtTeam.Rows.Count - 1
            If CboTeam.Text = DtTeam.Rows(intI).Item(0) Then
                strTeam = DtTeam.Rows(intI).Item(2)
                Exit For
            End If
        Next


        ' The sales lookup matches column 0 like the team lookup but takes the code from column 1.
        ' strSls is not cleared first, so when no row matches it keeps the value it held before
        ' this call.
        For intI = 0 To DtSales.Rows.Count - 1
            If CboSales.Text = DtSales.Rows(intI).Item(0) Then
                strSls = DtSales.Rows(intI).Item(1)
                Exit For
            End If
        Next

        ' The mode text must equal GLOBAL or DETAIL. GLOBAL uses RPTUangTerima and adjusts
        ' tagihan; DETAIL adds two per-item columns and uses RPTUangTerimaFilter; any other text
        ' only shows the prompt at the end.
        If CboTampilan.Text = "GLOBAL" Then

            Try
                ' The connection is opened inside Try, so a failure to connect ends in the Error
                ' code message box. The code after End Try still builds and shows the report from
                ' whatever DTUangTerima holds.
                ms_conn.Open()
                ' Four cases are tested in order: incomplete range with no team, incomplete range
                ' with a team, full range with no team, and full range with a team. Example: InvA
                ' filled, InvB blank and no team makes this first test true, so cetakKosongAll_tm
                ' runs and the method returns before any query is built.
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboTeam.Text.Trim = "" Then
                    cetakKosongAll_tm()
                    Exit Sub

                ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then

                    ' With RbtnJenis1 checked, the query is a UNION of four SELECTs, one for each
                    ' type_cust value '3', '1', '2' and '4'. Otherwise only the type_cust '1'
                    ' SELECT runs. The same split appears in each case below.
                    If RbtnJenis1.Checked = True Then

                        ' Each part joins the trharfa row a to its trdarfa rows ab on branch and
                        ' trno, ab.inv_no to the trhinvfa row b, b.cd_sales to the sales row d and
                        ' d.team to the team row e, all within @branch and the date range. Here,
                        ' type_cust '3' rows take Pelanggan from master_customer through
                        ' ab.cd_cust.
                        strSql = "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"
                        strSql += "b.`trno`, b.`ref_no`, b.`tagihan`,"
                        strSql += "c.`name` as `Pelanggan`,"
                        strSql += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                        strSql += "e.`code` AS `code_team`,e.`name` as `nmTeam`"
                        ' The select list ends with a closing backtick and this piece starts with
                        ' from without a space, which MySQL still parses. A new last column
                        ' written without backticks would need a leading space here.
                        strSql += "from trharfa a,trdarfa ab, trhinvfa b, master_customer c, master_sales d, master_sales_team e"
                        strSql += " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`branch` = @branch AND  ab.`type_cust` = '3' AND  ab.cd_cust = c.code AND ab.inv_no = b.trno AND d.`team`= e.`code` AND"
                        strSql += " (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) AND b.`cd_sales` = d.`code` AND"
                        ' UNION, not UNION ALL, drops rows that are identical in every selected
                        ' column. Each part must keep the same number and order of columns,
                        ' because the result's column names come from the first SELECT.
                        strSql += " d.`team`= @team UNION "


                        ' Same shape for type_cust '1', with the name taken from master_branch.
                        strSql += "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"
                        strSql += "b.`trno`, b.`ref_no`, b.`tagihan`,"
                        strSql += "c.`name` as `Pelanggan`,"
                        strSql += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                        strSql += "e.`code` AS `code_team`,e.`name` as `nmTeam`"
                        strSql += "from trharfa a,trdarfa ab, trhinvfa b, master_branch c, master_sales d, master_sales_team e"
                        strSql += " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`branch` = @branch AND  ab.`type_cust` = '1' AND  ab.cd_cust = c.code AND ab.inv_no = b.trno AND d.`team`= e.`code` AND"
                        strSql += " (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) AND b.`cd_sales` = d.`code` AND"
                        strSql += " d.`team`= @team UNION "

                        ' Same shape for type_cust '2', with the name taken from master_supplier.
                        strSql += "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"
                        strSql += "b.`trno`, b.`ref_no`, b.`tagihan`,"
                        strSql += "c.`name` as `Pelanggan`,"
                        strSql += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                        strSql += "e.`code` AS `code_team`,e.`name` as `nmTeam`"
                        strSql += "from trharfa a,trdarfa ab, trhinvfa b, master_supplier c, master_sales d, master_sales_team e"
                        strSql += " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and  a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`branch` = @branch AND  ab.`type_cust` = '2' AND  ab.cd_cust = c.code AND ab.inv_no = b.trno AND d.`team`= e.`code` AND"
                        strSql += " (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) AND b.`cd_sales` = d.`code` AND"
                        strSql += " d.`team`= @team UNION "

                        ' The type_cust '4' part reads b from trharsafa and joins no name table.
                        ' Pelanggan is the sales name d.name, and trno and ref_no are both
                        ' ab.Inv_No. Because Pelanggan is non-blank whenever the sales row has a
                        ' name, NoRef for these rows is built from Inv_No.
                        strSql += "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"
                        strSql += "ab.`Inv_No` as `trno`, ab.`Inv_No` as `ref_no`, b.`tagihan`,"
                        strSql += "d.`name` as `Pelanggan`,"
                        strSql += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                        strSql += "e.`code` AS `code_team`,e.`name` as `nmTeam`"
                        strSql += "from trharfa a, trdarfa ab,trharsafa b, master_sales d, master_sales_team e"
                        strSql += " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and  a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`branch` = @branch AND  ab.`type_cust` = '4'  AND ab.inv_no = b.trno AND d.`team`= e.`code` AND"

                        strSql += " (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) AND b.`cd_sales` = d.`code` AND"
                        strSql += " d.`team`= @team"

                    Else
                        ' Without RbtnJenis1, only type_cust '1' rows with names from
                        ' master_branch are listed.
                        strSql = "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"
                        strSql += "b.`trno`, b.`ref_no`, b.`tagihan`,"
                        strSql += "c.`name` as `Pelanggan`,"
                        strSql += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                        strSql += "e.`code` AS `code_team`,e.`name` as `nmTeam`"
                        strSql += "from trharfa a,trdarfa ab, trhinvfa b, master_branch c, master_sales d, master_sales_team e"
                        strSql += " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`branch` = @branch AND  ab.`type_cust` = '1' AND  ab.cd_cust = c.code AND ab.inv_no = b.trno AND d.`team`= e.`code` AND"
                        strSql += " (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) AND b.`cd_sales` = d.`code` AND"
                        strSql += " d.`team`= @team"
                    End If
                ElseIf CboTeam.Text.Trim = "" Then
                    If RbtnJenis1.Checked = True Then
                        strSql = "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"
                        strSql += "b.`trno`, b.`ref_no`, b.`tagihan`,"
                        strSql += "c.`name` as `Pelanggan`,"
                        strSql += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                        strSql += "e.`code` AS `code_team`,e.`name` as `nmTeam`"
                        strSql += "from trharfa a,trdarfa ab, trhinvfa b, master_customer c, master_sales d, master_sales_team e"
                        strSql += " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`branch` = @branch AND  ab.`type_cust` = '3' AND  ab.cd_cust = c.code AND ab.inv_no = b.trno AND d.`team`= e.`code` AND"
                        strSql += " (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) AND b.`cd_sales` = d.`code` AND"

                        ' BETWEEN includes both ends. The boxes are passed as typed and never
                        ' swapped, so when @invA is greater than @invB no row matches.
                        strSql += " (a.`trno` BETWEEN @invA AND @invB) UNION "

                        strSql += "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"
                        strSql += "b.`trno`, b.`ref_no`, b.`tagihan`,"
                        strSql += "c.`name` as `Pelanggan`,"
                        strSql += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                        strSql += "e.`code` AS `code_team`,e.`name` as `nmTeam`"
                        strSql += "from trharfa a,trdarfa ab, trhinvfa b, master_supplier c, master_sales d, master_sales_team e"
                        strSql += " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`branch` = @branch AND  ab.`type_cust` = '2' AND  ab.cd_cust = c.code AND ab.inv_no = b.trno AND d.`team`= e.`code` AND"
                        strSql += " (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) AND b.`cd_sales` = d.`code` AND"

                        strSql += " (a.`trno` BETWEEN @invA AND @invB) UNION "

                        strSql += "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"
                        strSql += "ab.`Inv_No` as `trno`, ab.`Inv_No` as `ref_no`, b.`tagihan`,"
                        strSql += "d.`name` as `Pelanggan`,"
                        strSql += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                        strSql += "e.`code` AS `code_team`,e.`name` as `nmTeam`"
                        strSql += "from trharfa a,trdarfa ab, trharsafa b, master_sales d, master_sales_team e"
                        strSql += " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and  a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`branch` = @branch AND  ab.`type_cust` = '4' AND ab.inv_no = b.trno AND d.`team`= e.`code` AND"
                        strSql += " (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) AND b.`cd_sales` = d.`code` AND"
                        strSql += " (a.`trno` BETWEEN @invA AND @invB)"

                    Else

                        ' This uses += where the sibling branches use =. strSql still holds its
                        ' empty initial value on this path, so the result is the same single
                        ' SELECT.
                        strSql += "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"
                        strSql += "b.`trno`, b.`ref_no`, b.`tagihan`,"
                        strSql += "c.`name` as `Pelanggan`,"
                        strSql += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                        strSql += "e.`code` AS `code_team`,e.`name` as `nmTeam`"
                        strSql += "from trharfa a,trdarfa ab, trhinvfa b, master_branch c, master_sales d, master_sales_team e"
                        strSql += " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`branch` = @branch AND  ab.`type_cust` = '1' AND  ab.cd_cust = c.code AND ab.inv_no = b.trno AND d.`team`= e.`code` AND"
                        strSql += " (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) AND b.`cd_sales` = d.`code` AND"
                        strSql += " (a.`trno` BETWEEN @invA AND @invB)"

                    End If

                Else

                    ' Reached when the team and both invoice boxes are filled. Each part must pass
                    ' both the team test and the trno range.
                    If RbtnJenis1.Checked = True Then
                        strSql = "select a.`date_edit`, a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"
                        strSql += "b.`trno`, b.`ref_no`, b.`tagihan`,"
                        strSql += "c.`name` as `Pelanggan`,"
                        strSql += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                        strSql += "e.`code` AS `code_team`,e.`name` as `nmTeam`"
                        strSql += "from trharfa a,trdarfa ab, trhinvfa b, master_customer c, master_sales d, master_sales_team e"
                        strSql += " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`branch` = @branch AND  ab.`type_cust` = '3' AND  ab.cd_cust = c.code AND ab.inv_no = b.trno AND d.`team`= e.`code` AND"
                        strSql += " (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) AND b.`cd_sales` = d.`code` AND"

                        ' Both filters are joined with AND, so a trno inside the range that
                        ' belongs to another team is left out.
                        strSql += " d.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB) UNION "

                        strSql += "select a.`date_edit`, a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"
                        strSql += "b.`trno`, b.`ref_no`, b.`tagihan`,"
                        strSql += "c.`name` as `Pelanggan`,"
                        strSql += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                        strSql += "e.`code` AS `code_team`,e.`name` as `nmTeam`"
                        strSql += "from trharfa a,trdarfa ab, trhinvfa b, master_supplier c, master_sales d, master_sales_team e"
                        strSql += " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`branch` = @branch AND  ab.`type_cust` = '2' AND  ab.cd_cust = c.code AND ab.inv_no = b.trno AND d.`team`= e.`code` AND"
                        strSql += " (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) AND b.`cd_sales` = d.`code` AND"

                        strSql += " d.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB) UNION "

                        strSql += "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"
                        strSql += "ab.`Inv_No` as `trno`, ab.`Inv_No` as `ref_no`, b.`tagihan`,"
                        strSql += "d.`name` as `Pelanggan`,"
                        strSql += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                        strSql += "e.`code` AS `code_team`,e.`name` as `nmTeam`"
                        strSql += "from trharfa a,trdarfa ab, trharsafa b, master_sales d, master_sales_team e"
                        strSql += " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and  a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`branch` = @branch AND  ab.`type_cust` = '4'  AND ab.inv_no = b.trno AND d.`team`= e.`code` AND"
                        strSql += " (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) AND b.`cd_sales` = d.`code` AND"
                        strSql += " d.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB)"


                    Else
                        ' Single type_cust '1' SELECT, with both the team and the range filter
                        ' applied.
                        strSql = "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"
                        strSql += "b.`trno`, b.`ref_no`, b.`tagihan`,"
                        strSql += "c.`name` as `Pelanggan`,"
                        strSql += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                        strSql += "e.`code` AS `code_team`,e.`name` as `nmTeam`"
                        strSql += "from trharfa a,trdarfa ab, trhinvfa b, master_branch c, master_sales d, master_sales_team e"
                        strSql += " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`branch` = @branch AND  ab.`type_cust` = '1' AND  ab.cd_cust = c.code AND ab.inv_no = b.trno AND d.`team`= e.`code` AND"
                        strSql += " (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) AND b.`cd_sales` = d.`code` AND"

                        strSql += " d.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB) "

                    End If
                End If

                ' The same six parameters are bound whichever text was chosen, and any the text
                ' does not mention go unused. strgbra and strTeam fall back to an empty string
                ' when Nothing, so with no team match @team is '' and only rows whose d.team is ''
                ' could pass the team test.
                Dim ObjCmd1 As New MySqlCommand(strSql, ms_conn)
                ObjCmd1.Parameters.AddWithValue("@branch", If(strgbra, ""))
                ObjCmd1.Parameters.AddWithValue("@tglAwal", TgAwal)
                ObjCmd1.Parameters.AddWithValue("@tglAkhir", TgAkhir)
                ObjCmd1.Parameters.AddWithValue("@team", If(strTeam, ""))
                ' The invoice bounds are bound as raw, untrimmed text, while the case tests above
                ' compare trimmed text. A box holding only spaces therefore counts as blank there.
                ObjCmd1.Parameters.AddWithValue("@invA", TBoxInvA.Text)
                ObjCmd1.Parameters.AddWithValue("@invB", TBoxInvB.Text)
                ms_read = ObjCmd1.ExecuteReader

                DS.Tables("DTUangTerima").Clear()

                ' Each result row becomes one DTUangTerima row. Text fields turn DBNull into an
                ' empty string, and the tagihan and Penerimaan amounts turn it into 0.
                While ms_read.Read()
                    ' Example: strnmcode KW and trno 0012 give KW.0012; a NULL trno gives KW. with
                    ' nothing after the dot.
                    Dim NoTrx As String = strnmcode & "." & IIf((IsDBNull(ms_read.Item("trno"))), "", ms_read.Item("trno"))
                    ' trdate and dt_due_pay are assigned straight to Date with no DBNull test. A
                    ' NULL in either throws, the Catch shows the message, and the rows read so far
                    ' are still reported.
                    Dim Dt As Date = ms_read.Item("trdate")
                    Dim DtTerima As Date = ms_read.Item("dt_due_pay")

                    Dim IdPlg As String = IIf((IsDBNull(ms_read.Item("Pelanggan"))), "", ms_read.Item("Pelanggan"))
                    ' NOInv joins inv_cons and Inv_No with a dot, so INV and 0007 give INV.0007.
                    ' The earlier-amount pass rebuilds the same key to find these rows, so the two
                    ' formats must stay identical.
                    Dim NOInv As String = IIf((IsDBNull(ms_read.Item("inv_cons"))), "", ms_read.Item("inv_cons")) & "." & IIf((IsDBNull(ms_read.Item("Inv_No"))), "", ms_read.Item("Inv_No"))

                    Dim NoRef As String = ""

                    ' NoRef is filled only when a name was found, so a row with an empty or NULL
                    ' Pelanggan keeps an empty reference even if ref_no holds a value. The prefix
                    ' here is strnmcodeAAF, not strnmcode.
                    If IdPlg.Trim <> "" Then
                        NoRef = strnmcodeAAF & "." & IIf((IsDBNull(ms_read.Item("ref_no"))), "", ms_read.Item("ref_no"))
                    End If
                    ' tagihan goes to column 5, which the later pass reduces. Penerimaan, the ab
                    ' amount, goes to column 6 unchanged.
                    Dim Tgh As Decimal = IIf((IsDBNull(ms_read.Item("tagihan"))), 0, ms_read.Item("tagihan"))
                    Dim Bayar As Decimal = IIf((IsDBNull(ms_read.Item("Penerimaan"))), 0, ms_read.Item("Penerimaan"))

                    Dim Snm As String = IIf((IsDBNull(ms_read.Item("nmsales"))), "", ms_read.Item("nmsales"))
                    Dim Tnm As String = IIf((IsDBNull(ms_read.Item("nmteam"))), "", ms_read.Item("nmteam"))


                    ' cash and ebank are read with GetDecimal by column name and stored in columns
                    ' 13 and 14.
                    Dim Jns As Decimal = IIf((IsDBNull(ms_read.GetDecimal("cash"))), 0, ms_read.GetDecimal("cash"))
                    Dim Jns2 As Decimal = IIf((IsDBNull(ms_read.GetDecimal("ebank"))), 0, ms_read.GetDecimal("ebank"))

                    DR = DS.Tables("DTUangTerima").NewRow

                    ' Columns are set by position, so the order of DTUangTerima's columns in DSKas
                    ' decides where each value lands. Columns 10 and 11 are left unset in GLOBAL
                    ' mode.
                    DR(0) = NoTrx
                    DR(1) = Dt
                    DR(2) = NOInv
                    DR(3) = NoRef
                    DR(4) = IdPlg
                    DR(5) = Tgh
                    DR(6) = Bayar
                    DR(7) = DtTerima
                    DR(8) = Snm
                    DR(9) = Tnm
                    DR(13) = Jns
                    DR(14) = Jns2
                    ' Column 12 gets '1' when RBtnSales is checked and '2' when RBtnTeam is
                    ' checked. The second test runs after the first, so if both were checked '2'
                    ' would stand; if neither is checked, the column keeps its default.
                    If RBtnSales.Checked = True Then
                        DR(12) = "1"
                    End If
                    If RBtnTeam.Checked = True Then
                        DR(12) = "2"
                    End If


                    DS.Tables("DTUangTerima").Rows.Add(DR)
                End While
                ' The reader must be closed before the next command runs on this connection,
                ' because a MySqlConnection allows only one open data reader at a time.
                ms_read.Close()

                ' The INV and APA results of NorneMexTra1.F_formcode are bound as @invInv and
                ' @invApa below, and a Nothing result is sent as an empty string.
                Dim InvAw As String = NorneMexTra1.F_formcode("INV")
                Dim InvAFw As String = NorneMexTra1.F_formcode("APA")

                ' This query collects ab amounts dated before the start date in the same branch.
                ' The first part covers type_cust '4' rows joined to trharsafa whose inv_cons
                ' equals @invApa; the second covers any trdarfa row joined to trhinvfa whose
                ' inv_cons equals @invInv. No team, sales or invoice-range filter applies.
                strSql = "select  a.`date_edit`,a.`trno` as `trno`,ab.`inv_cons`,ab.`Inv_No` as `Inv_No`,ab.`pembayaran` as `Penerimaan`,"
                strSql += " ab.`Inv_No` as `trno`, ab.`Inv_No` as `ref_no` "
                strSql += " from trharfa a,trdarfa ab, trharsafa b"
                strSql += " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and ab.`inv_cons`=@invApa and a.`branch` = @branch AND  ab.`type_cust` = '4' AND  ab.inv_no = b.trno AND"
                ' The test is strictly less than the start date, so an amount dated on the start
                ' day is not subtracted here. It may appear in the main listing instead.
                strSql += " a.`trdate` < @tglAwal "
                strSql += " union select  a.`date_edit`,a.`trno` as `trno`,ab.`inv_cons`,ab.`Inv_No` as `Inv_No`,ab.`pembayaran` as `Penerimaan`,"
                strSql += " b.`trno` as `trno`, b.`ref_no` as `ref_no` "
                strSql += " from trharfa a,trdarfa ab, trhinvfa b "
                strSql += " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and ab.`inv_cons`=@invInv and a.`branch` = @branch AND  ab.inv_no = b.trno  AND "
                strSql += " a.`trdate` < @tglAwal  "

                ' Only four parameters are bound, because this text uses neither the end date, the
                ' team nor the invoice range.
                Dim ObjCmd11 As New MySqlCommand(strSql, ms_conn)
                ObjCmd11.Parameters.AddWithValue("@invApa", If(InvAFw, ""))
                ObjCmd11.Parameters.AddWithValue("@invInv", If(InvAw, ""))
                ObjCmd11.Parameters.AddWithValue("@branch", If(strgbra, ""))
                ObjCmd11.Parameters.AddWithValue("@tglAwal", TgAwal)
                Dim ms_read1 As MySqlDataReader

                ms_read1 = ObjCmd11.ExecuteReader

                ' Each earlier amount lowers the tagihan of every DTUangTerima row whose NoInv key
                ' matches. Example: a row read with tagihan 1,000,000 and two earlier amounts of
                ' 300,000 and 200,000 for the same key ends at 500,000. An amount whose key
                ' matches no row changes nothing.
                While ms_read1.Read()
                    Dim NOInv As String = IIf((IsDBNull(ms_read1.Item("inv_cons"))), "", ms_read1.Item("inv_cons")) & "." & IIf((IsDBNull(ms_read1.Item("Inv_No"))), "", ms_read1.Item("Inv_No"))
                    Dim Bayar As Decimal = IIf((IsDBNull(ms_read1.Item("Penerimaan"))), "", ms_read1.Item("Penerimaan"))

                    ' Select returns the table's own DataRow objects, so changing DR below edits
                    ' the table in place. The filter names the NoInv column while the fill wrote
                    ' by position, so column names and positions in DSKas must stay in step. The
                    ' sort only orders the matches.
                    DR1 = DS.Tables("DTUangTerima").Select("NoInv='" & NOInv & "'", "NoInv,Tanggal")

                    For intJ = 0 To DR1.Length - 1
                        DR = DR1(intJ)
                        ' Column 5 holds tagihan. When several rows share an invoice key, each one
                        ' is reduced by the full earlier amount.
                        DR(5) -= Bayar
                    Next

                End While
                ' Closed inside Try, before the connection itself is closed below.
                ms_read1.Close()
            Catch ex As Exception
                ' Any failure while opening, querying or filling lands here. The report is still
                ' built afterwards from the rows added before the failure.
                MessageBox.Show("Error code " & ex.Message)
            End Try
            ' Closed after End Try, so it also runs after an error.
            ms_conn.Close()


            ' GLOBAL binds RPTUangTerima; DETAIL uses RPTUangTerimaFilter with the same parameter
            ' names.
            Dim DSRpt As New RPTUangTerima

            ' The stamp reads "Printed by: USER\yyyyMMdd\" plus the time. Month, day, hours, minutes
            ' and seconds are padded to two digits, so 9:05:07 gives "090507".
            Dim strPrint As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

            ' Assigning the formatted text to a DateTime converts it back, which keeps the
            ' picker's date at midnight and drops the time of day.
            Dim StartDate As DateTime = DTpTglA.Value.ToString("yyyy-MM-dd")
            Dim EndDate As DateTime = DTpTglB.Value.ToString("yyyy-MM-dd")
            Dim BlnA As String = TBoxInvA.Text
            Dim BlnB As String = TBoxInvB.Text

            ' The dataset is attached before the parameters are set. The names strprinted,
            ' tglmulai, tglAkhir, InvA, InvB and Jcode must match the report's own parameter
            ' fields.
            DSRpt.SetDataSource(DS)
            DSRpt.SetParameterValue("strprinted", strPrint)
            DSRpt.SetParameterValue("tglmulai", StartDate)
            DSRpt.SetParameterValue("tglAkhir", EndDate)

            ' The invoice bounds are passed as typed, so a blank box reaches the report as an
            ' empty string.
            DSRpt.SetParameterValue("InvA", BlnA)
            DSRpt.SetParameterValue("InvB", BlnB)

            ' JCode is not a local; it is set to the same strnmcode prefix that begins each NoTrx
            ' and passed to the report.
            JCode = strnmcode
            DSRpt.SetParameterValue("Jcode", JCode)

            CRptV.Visible = True
            ' The viewer's previous report source is disposed when it is a different object that
            ' implements IDisposable. Repeated runs therefore release earlier report objects
            ' before the new one is attached.
            If CRptV.ReportSource IsNot DSRpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = DSRpt

            ' intPrint equal to 1 shows both the print and export buttons; any other value hides
            ' both, leaving the report view-only.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If

            ' The wait cursor set at the start is restored once the viewer holds the new report.
            Me.Cursor = Cursors.Default


        ElseIf CboTampilan.Text = "DETAIL" Then
            '--------------------------------MENU DETAIL

            Try
                ' DETAIL mode makes the same four-case choice as GLOBAL, with the same early
                ' return to cetakKosongAll_tm.
                ms_conn.Open()
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboTeam.Text.Trim = "" Then
                    cetakKosongAll_tm()
                    Exit Sub

                ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then

                    If RbtnJenis1.Checked = True Then

                        ' DETAIL parts join the detail table as f, matched to a on trno and
                        ' branch. They add f.noref as norefItem and a second copy of f.pembayaran
                        ' under its own name, next to Penerimaan.
                        strSql = "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,f.`inv_cons`,f.`Inv_No`,f.`pembayaran` as `Penerimaan`,f.`cash`,f.`ebank`,f.`dt_due_pay`,f.`cd_cust`,"
                        strSql += "b.`trno`, b.`ref_no`, b.`tagihan`,"
                        strSql += "c.`name` as `Pelanggan`,"
                        strSql += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                        strSql += "e.`code` AS `code_team`,e.`name` as `nmTeam`,"
                        strSql += "f.`noref` AS `norefItem`, f.`pembayaran`"
                        strSql += "from trharfa a, trhinvfa b, master_customer c, master_sales d, master_sales_team e, trdarfa f"
                        strSql += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`branch`=f.`branch` and a.`branch` = @branch AND  f.`type_cust` = '3' AND a.trno = f.trno AND f.cd_cust = c.code AND f.inv_no = b.trno AND d.`team`= e.`code` AND"
                        strSql += " (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) AND b.`cd_sales` = d.`code` AND"
                        strSql += " d.`team`= @team UNION "

                        strSql += "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,f.`inv_cons`,f.`Inv_No`,f.`pembayaran` as `Penerimaan`,f.`cash`,f.`ebank`,f.`dt_due_pay`,f.`cd_cust`,"
                        strSql += "b.`trno`, b.`ref_no`, b.`tagihan`,"
                        strSql += "c.`name` as `Pelanggan`,"
                        strSql += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                        strSql += "e.`code` AS `code_team`,e.`name` as `nmTeam`,"
                        strSql += "f.`noref` AS `norefItem`, f.`pembayaran`"
                        strSql += "from trharfa a, trhinvfa b, master_supplier c, master_sales d, master_sales_team e, trdarfa f"
                        strSql += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`branch`=f.`branch` and a.`branch` = @branch AND  f.`type_cust` = '2' AND a.trno = f.trno AND f.cd_cust = c.code AND f.inv_no = b.trno AND d.`team`= e.`code` AND"
                        strSql += " (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) AND b.`cd_sales` = d.`code` AND"
                        strSql += " d.`team`= @team UNION "

                        ' The type_cust '4' part keeps the ab alias and the trharsafa join from
                        ' GLOBAL. It aliases its extra columns as norefItem and pembayaran so all
                        ' three parts line up.
                        strSql += "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"

                        strSql += "ab.`Inv_No` as `trno`, ab.`Inv_No` as `ref_no`, b.`tagihan`,"
                        strSql += "d.`name` as `Pelanggan`,"
                        strSql += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                        strSql += "e.`code` AS `code_team`,e.`name` as `nmTeam`,"
                        strSql += "ab.`noref` as `norefItem`, ab.`pembayaran` as `pembayaran`"
                        strSql += "from trharfa a,trdarfa ab, trharsafa b, master_sales d, master_sales_team e"
                        strSql += " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and  a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`branch` = @branch AND  ab.`type_cust` = '4' AND ab.inv_no = b.trno AND d.`team`= e.`code` AND"
                        strSql += " (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) AND b.`cd_sales` = d.`code` AND"
                        strSql += " d.`team`= @team"
                    Else

                        ' Without RbtnJenis1, only type_cust '1' rows with master_branch names are
                        ' listed, here with the two item columns.
                        strSql = "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,f.`inv_cons`,f.`Inv_No`,f.`pembayaran` as `Penerimaan`,f.`cash`,f.`ebank`,f.`dt_due_pay`,f.`cd_cust`,"
                        strSql += "b.`trno`, b.`ref_no`, b.`tagihan`,"
                        strSql += "c.`name` as `Pelanggan`,"
                        strSql += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                        strSql += "e.`code` AS `code_team`,e.`name` as `nmTeam`,"
                        strSql += "f.`noref` AS `norefItem`, f.`pembayaran`"
                        strSql += "from trharfa a,trhinvfa b, master_branch c, master_sales d, master_sales_team e, trdarfa f"
                        strSql += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`branch`=f.`branch` and a.`branch` = @branch AND  f.`type_cust` = '1' AND a.trno = f.trno AND f.cd_cust = c.code AND f.inv_no = b.trno AND d.`team`= e.`code` AND"
                        strSql += " (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) AND b.`cd_sales` = d.`code` AND"
                        strSql += " d.`team`= @team "
                    End If
                ElseIf CboTeam.Text.Trim = "" Then

                    ' Invoice range without a team, as in GLOBAL: a.trno BETWEEN @invA AND @invB
                    ' replaces the team test.
                    If RbtnJenis1.Checked = True Then
                        strSql = "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,f.`inv_cons`,f.`Inv_No`,f.`pembayaran` as `Penerimaan`,f.`cash`,f.`ebank`,f.`dt_due_pay`,f.`cd_cust`,"
                        strSql += "b.`trno`, b.`ref_no`, b.`tagihan`,"
                        strSql += "c.`name` as `Pelanggan`,"
                        strSql += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                        strSql += "e.`code` AS `code_team`,e.`name` as `nmTeam`,"
                        strSql += "f.`noref` AS `norefItem`, f.`pembayaran`"
                        strSql += "from trharfa a,trhinvfa b, master_customer c, master_sales d, master_sales_team e, trdarfa f"
                        strSql += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`branch`=f.`branch` and a.`branch` = @branch AND  f.`type_cust` = '3' AND a.trno = f.trno AND f.cd_cust = c.code AND f.inv_no = b.trno AND d.`team`= e.`code` AND"
                        strSql += " (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) AND b.`cd_sales` = d.`code` AND"

                        strSql += " (a.`trno` BETWEEN @invA AND @invB) UNION "

                        strSql += "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,f.`inv_cons`,f.`Inv_No`,f.`pembayaran` as `Penerimaan`,f.`cash`,f.`ebank`,f.`dt_due_pay`,f.`cd_cust`,"
                        strSql += "b.`trno`, b.`ref_no`, b.`tagihan`,"
                        strSql += "c.`name` as `Pelanggan`,"
                        strSql += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                        strSql += "e.`code` AS `code_team`,e.`name` as `nmTeam`,"
                        strSql += "f.`noref` AS `norefItem`, f.`pembayaran`"
                        strSql += "from trharfa a,trhinvfa b, master_supplier c, master_sales d, master_sales_team e, trdarfa f"
                        strSql += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`branch`=f.`branch` and a.`branch` = @branch AND  f.`type_cust` = '2' AND a.trno = f.trno AND f.cd_cust = c.code AND f.inv_no = b.trno AND d.`team`= e.`code` AND"
                        strSql += " (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) AND b.`cd_sales` = d.`code` AND"
                        strSql += " (a.`trno` BETWEEN @invA AND @invB) UNION "

                        strSql += "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"

                        strSql += "ab.`Inv_No` as `trno`, ab.`Inv_No` as `ref_no`, b.`tagihan`,"
                        strSql += "d.`name` as `Pelanggan`,"
                        strSql += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                        strSql += "e.`code` AS `code_team`,e.`name` as `nmTeam`,"
                        strSql += "ab.`noref` as `norefItem`, ab.`pembayaran` as `pembayaran`"
                        strSql += "from trharfa a,trdarfa ab, trharsafa b, master_sales d, master_sales_team e"

                        strSql += " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and  a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`branch` = @branch AND  ab.`type_cust` = '4' AND ab.inv_no = b.trno AND d.`team`= e.`code` AND"
                        strSql += " (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) AND b.`cd_sales` = d.`code` AND"
                        strSql += " (a.`trno` BETWEEN @invA AND @invB)"
                    Else

                        strSql = "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,f.`inv_cons`,f.`Inv_No`,f.`pembayaran` as `Penerimaan`,f.`cash`,f.`ebank`,f.`dt_due_pay`,f.`cd_cust`,"
                        strSql += "b.`trno`, b.`ref_no`, b.`tagihan`,"
                        strSql += "c.`name` as `Pelanggan`,"
                        strSql += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                        strSql += "e.`code` AS `code_team`,e.`name` as `nmTeam`,"
                        strSql += "f.`noref` AS `norefItem`, f.`pembayaran`"
                        strSql += "from trharfa a, trhinvfa b, master_branch c, master_sales d, master_sales_team e, trdarfa f"
                        strSql += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`branch`=f.`branch` and a.`branch` = @branch AND  f.`type_cust` = '1' AND a.trno = f.trno AND f.cd_cust = c.code AND f.inv_no = b.trno AND d.`team`= e.`code` AND"
                        strSql += " (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) AND b.`cd_sales` = d.`code` AND"

                        strSql += " (a.`trno` BETWEEN @invA AND @invB) "

                    End If

                Else
                    ' Team plus invoice range, as in GLOBAL: each part must pass both tests.
                    If RbtnJenis1.Checked = True Then
                        strSql = "select a.`date_edit`, a.`branch`,a.`trno`,a.`trdate`,f.`inv_cons`,f.`Inv_No`,f.`pembayaran` as `Penerimaan`,f.`cash`,f.`ebank`,f.`dt_due_pay`,f.`cd_cust`,"
                        strSql += "b.`trno`, b.`ref_no`, b.`tagihan`,"
                        strSql += "c.`name` as `Pelanggan`,"
                        strSql += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                        strSql += "e.`code` AS `code_team`,e.`name` as `nmTeam`,"
                        strSql += "f.`noref` AS `norefItem`, f.`pembayaran`"
                        strSql += "from trharfa a,trhinvfa b, master_customer c, master_sales d, master_sales_team e, trdarfa f"
                        strSql += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`branch`=f.`branch` and a.`branch` = @branch AND  f.`type_cust` = '3' AND a.trno = f.trno AND f.cd_cust = c.code AND f.inv_no = b.trno AND d.`team`= e.`code` AND"
                        strSql += " (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) AND b.`cd_sales` = d.`code` AND"
                        strSql += " d.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB) UNION "

                        strSql += "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,f.`inv_cons`,f.`Inv_No`,f.`pembayaran` as `Penerimaan`,f.`cash`,f.`ebank`,f.`dt_due_pay`,f.`cd_cust`,"
                        strSql += "b.`trno`, b.`ref_no`, b.`tagihan`,"
                        strSql += "c.`name` as `Pelanggan`,"
                        strSql += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                        strSql += "e.`code` AS `code_team`,e.`name` as `nmTeam`,"
                        strSql += "f.`noref` AS `norefItem`, f.`pembayaran`"
                        strSql += "from trharfa a,trhinvfa b, master_supplier c, master_sales d, master_sales_team e, trdarfa f"
                        strSql += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`branch`=f.`branch` and a.`branch` = @branch AND  f.`type_cust` = '2' AND a.trno = f.trno AND f.cd_cust = c.code AND f.inv_no = b.trno AND d.`team`= e.`code` AND"
                        strSql += " (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) AND b.`cd_sales` = d.`code` AND"

                        strSql += " d.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB) UNION "

                        strSql += "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,ab.`inv_cons`,ab.`Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay`,ab.`cd_cust`,"

                        strSql += "ab.`Inv_No` as `trno`, ab.`Inv_No` as `ref_no`, b.`tagihan`,"
                        strSql += "d.`name` as `Pelanggan`,"
                        strSql += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                        strSql += "e.`code` AS `code_team`,e.`name` as `nmTeam`,"
                        ' In this case the fourth part takes pembayaran from the header column
                        ' a.penerimaan, whereas the other DETAIL unions take it from
                        ' ab.pembayaran.
                        strSql += "ab.`noref` as `norefItem`, a.`penerimaan` as `pembayaran`"
                        strSql += "from trharfa a,trdarfa ab, trharsafa b, master_sales d, master_sales_team e"
                        strSql += " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and  a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`branch` = @branch AND  ab.`type_cust` = '4' AND ab.inv_no = b.trno AND d.`team`= e.`code` AND"
                        strSql += " (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) AND b.`cd_sales` = d.`code` AND"
                        strSql += " d.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB)"

                    Else

                        strSql = "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,f.`inv_cons`,f.`Inv_No`,f.`pembayaran` as `Penerimaan`,f.`cash`,f.`ebank`,f.`dt_due_pay`,f.`cd_cust`,"
                        strSql += "b.`trno`, b.`ref_no`, b.`tagihan`,"
                        strSql += "c.`name` as `Pelanggan`,"
                        strSql += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                        strSql += "e.`code` AS `code_team`,e.`name` as `nmTeam`,"
                        strSql += "f.`noref` AS `norefItem`, f.`pembayaran`"
                        strSql += "from trharfa a,trhinvfa b, master_branch c, master_sales d, master_sales_team e, trdarfa f"
                        strSql += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`branch`=f.`branch` and a.`branch` = @branch AND  f.`type_cust` = '1' AND a.trno = f.trno AND f.cd_cust = c.code AND f.inv_no = b.trno AND d.`team`= e.`code` AND"
                        strSql += " (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) AND b.`cd_sales` = d.`code` AND"
                        strSql += " d.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB) "

                    End If
                End If

                ' The same six parameters as GLOBAL are bound, with the same empty-string
                ' fallbacks for strgbra and strTeam.
                Dim ObjCmd14 As New MySqlCommand(strSql, ms_conn)
                ObjCmd14.Parameters.AddWithValue("@branch", If(strgbra, ""))
                ObjCmd14.Parameters.AddWithValue("@tglAwal", TgAwal)
                ObjCmd14.Parameters.AddWithValue("@tglAkhir", TgAkhir)
                ObjCmd14.Parameters.AddWithValue("@team", If(strTeam, ""))
                ObjCmd14.Parameters.AddWithValue("@invA", TBoxInvA.Text)
                ObjCmd14.Parameters.AddWithValue("@invB", TBoxInvB.Text)
                Dim ms_read4 As MySqlDataReader

                ms_read4 = ObjCmd14.ExecuteReader

                DS.Tables("DTUangTerima").Clear()

                ' The fill matches GLOBAL, except that norefItem and pembayaran also go into
                ' columns 10 and 11.
                While ms_read4.Read()
                    Dim NOtno As String = strnmcode & "." & IIf((IsDBNull(ms_read4.Item("trno"))), "", ms_read4.Item("trno"))
                    Dim dtTrno As Date = ms_read4.Item("trdate")
                    Dim DtTerima As Date = ms_read4.Item("dt_due_pay")


                    Dim IdPlg As String = IIf((IsDBNull(ms_read4.Item("Pelanggan"))), "", ms_read4.Item("Pelanggan"))
                    Dim NOInv As String = IIf((IsDBNull(ms_read4.Item("inv_cons"))), "", ms_read4.Item("inv_cons")) & "." & IIf((IsDBNull(ms_read4.Item("Inv_No"))), "", ms_read4.Item("Inv_No"))

                    Dim NoRef As String = ""
                    If IdPlg.Trim <> "" Then
                        NoRef = strnmcodeAAF & "." & IIf((IsDBNull(ms_read4.Item("ref_no"))), "", ms_read4.Item("ref_no"))
                    End If

                    Dim Tgh As Decimal = IIf((IsDBNull(ms_read4.Item("tagihan"))), 0, ms_read4.Item("tagihan"))
                    Dim Bayar As Decimal = IIf((IsDBNull(ms_read4.Item("Penerimaan"))), 0, ms_read4.Item("Penerimaan"))

                    Dim Snm As String = IIf((IsDBNull(ms_read4.Item("nmsales"))), "", ms_read4.Item("nmsales"))
                    Dim Tnm As String = IIf((IsDBNull(ms_read4.Item("nmteam"))), "", ms_read4.Item("nmteam"))

                    ' norefItem becomes column 10, and the pembayaran amount is turned into text
                    ' for column 11. Either one becomes an empty string when NULL.
                    Dim Nr As String = IIf((IsDBNull(ms_read4.Item("norefItem"))), "", ms_read4.Item("norefItem"))
                    Dim Ket As String = IIf((IsDBNull(ms_read4.Item("pembayaran"))), "", ms_read4.Item("pembayaran"))


                    Dim Jns As Decimal = IIf((IsDBNull(ms_read4.GetDecimal("cash"))), 0, ms_read4.GetDecimal("cash"))
                    Dim Jns2 As Decimal = IIf((IsDBNull(ms_read4.GetDecimal("ebank"))), 0, ms_read4.GetDecimal("ebank"))


                    DR = DS.Tables("DTUangTerima").NewRow

                    DR(0) = NOtno
                    DR(1) = dtTrno
                    DR(2) = NOInv
                    DR(3) = NoRef
                    DR(4) = IdPlg
                    DR(5) = Tgh
                    DR(6) = Bayar
                    DR(7) = DtTerima
                    DR(8) = Snm
                    DR(9) = Tnm
                    DR(10) = Nr
                    DR(11) = Ket
                    DR(13) = Jns
                    DR(14) = Jns2
                    If RBtnSales.Checked = True Then
                        DR(12) = "1"
                    End If
                    If RBtnTeam.Checked = True Then
                        DR(12) = "2"
                    End If


                    DS.Tables("DTUangTerima").Rows.Add(DR)
                End While
                ' DETAIL has no earlier-amount pass, so column 5 keeps tagihan exactly as read.
                ms_read4.Close()

            Catch ex As Exception
                ' As in GLOBAL, the report is still shown after an error, using the rows added
                ' before it.
                MessageBox.Show("Error code " & ex.Message)
            End Try
            ms_conn.Close()


            ' RPTUangTerimaFilter receives the same dataset and the same parameter names as the
            ' GLOBAL report.
            Dim DSRpt2 As New RPTUangTerimaFilter

            ' This uses the same stamp format as GLOBAL. Hours, minutes and seconds are padded.
            Dim strPrint As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

            ' Same round trip through yyyy-MM-dd as in GLOBAL, which gives the dates at midnight.
            Dim StartDate As DateTime = DTpTglA.Value.ToString("yyyy-MM-dd")
            Dim EndDate As DateTime = DTpTglB.Value.ToString("yyyy-MM-dd")
            Dim BlnA As String = TBoxInvA.Text
            Dim BlnB As String = TBoxInvB.Text

            DSRpt2.SetDataSource(DS)
            DSRpt2.SetParameterValue("strprinted", strPrint)
            DSRpt2.SetParameterValue("tglmulai", StartDate)
            DSRpt2.SetParameterValue("tglAkhir", EndDate)

            DSRpt2.SetParameterValue("InvA", BlnA)
            DSRpt2.SetParameterValue("InvB", BlnB)

            ' JCode gets the strnmcode prefix here too.
            JCode = strnmcode
            DSRpt2.SetParameterValue("Jcode", JCode)

            CRptV.Visible = True
            ' The previous report source is disposed the same way before the new one is attached.
            If CRptV.ReportSource IsNot DSRpt2 AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = DSRpt2

            ' Same intPrint rule: 1 shows print and export, and any other value hides both.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If

            Me.Cursor = Cursors.Default

        Else
            ' Reached when CboTampilan holds neither GLOBAL nor DETAIL. No connection is opened
            ' and no report is built.
            MsgBox("Pilih Menu Laporan Global Atau Detail")


        End If


    End Sub


End Class
