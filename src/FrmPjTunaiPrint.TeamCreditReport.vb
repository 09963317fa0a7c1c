' Builds a team credit sales report. It reads invoice headers from MySQL for the current branch
' and date range; in detail mode it also reads each header's line items. Each result row is copied
' into the DTPenjualan table of a new DSLapPenjualan dataset, which is then shown in the CRptV
' report viewer. cetakAR_tm first resolves the chosen team and salesperson from DtTeam and
' DtSales, then picks one of four queries based on whether a team and a full invoice range were
' given. CboTampilan picks the GLOBAL layout (one row per invoice) or the DETAIL layout (one row
' per invoice line), and customer codes are remapped by customer type before rows are written.
Imports MySql.Data.MySqlClient
Imports System.Math
Partial Public Class FrmPjTunaiPrint
    Inherits Form

    ''' <summary>
    ''' Expects the date pickers, CboTeam, CboSales, TBoxInvA, TBoxInvB and CboTampilan to hold the
    ''' user's choices, and the lookup tables DtTeam, DtSales, DtCbg, DtSup and DtPlg to be filled
    ''' before the call. It also reads strgbra, strnmcode, strusr and intPrint. As side effects it
    ''' writes the form-level strTeam, strSls and JCode, and it replaces whatever report CRptV was
    ''' showing.
    ''' </summary>
    Private Sub cetakAR_tm()
        Dim kdb As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim sqlst As String, sqlstDt As String
        Dim x, Y As Integer
        Dim strTgl1, strTgl2 As String
        sqlst = "" : sqlstDt = ""

        ' Dates are sent as yyyy-MM-dd text and used with BETWEEN, which includes both bounds.
        strTgl1 = DTpTglA.Value.ToString("yyyy-MM-dd")
        strTgl2 = DTpTglB.Value.ToString("yyyy-MM-dd")

        ' Replaces the unopened connection created above with the one NorneMex1.F_con returns for
        ' the server, user, password and main database names. It is opened only inside the GLOBAL
        ' or DETAIL branch.
        kdb = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' A fresh dataset on each call, so rows from an earlier run never carry into this report.
        Dim SrcLap As DSLapPenjualan = New DSLapPenjualan()
        ' The displayed team text is matched against column 0, and column 2 of that row becomes
        ' strTeam. If no row matches, strTeam stays empty.
        strTeam = ""
        For x = 0 To DtTeam.Rows.Count - 1
            If CboTeam.Text = DtTeam.Rows(x).Item(0) Then
                strTeam = DtTeam.Rows(x).Item(2)
                Exit For
            End If
        Next
        ' The displayed sales text is matched against column 0, and column 1 of that row is stored
        ' in strSls. If no row matches, strSls stays empty.
        strSls = ""
        For Y = 0 To DtSales.Rows.Count - 1
            If CboSales.Text = DtSales.Rows(Y).Item(0) Then
                strSls = DtSales.Rows(Y).Item(1)
                Exit For
            End If
        Next
        ' Only the exact texts GLOBAL and DETAIL choose a layout. Any other text ends at the
        ' message at the bottom, and no query runs.
        If CboTampilan.Text = "GLOBAL" Then
            Try
                kdb.Open()
                ' Two tests choose among four queries. An invoice range counts only when both
                ' boxes are non-blank, and a team counts when CboTeam is non-blank. For example,
                ' TBoxInvA "100" with TBoxInvB blank and a team chosen fails this test, matches
                ' the next one, and gets the team filter only; the lone invoice number is ignored.
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboTeam.Text.Trim = "" Then


                    sqlst = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlst = sqlst & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    sqlst = sqlst & "c.`code` AS `code_team`,c.`name` as `nama_Team`"
                    ' The implicit joins tie each invoice to its salesperson through cd_sales, and
                    ' that salesperson to a team, all within @branch. An invoice whose salesperson
                    ' or team has no master row in that branch drops out of the report.
                    sqlst = sqlst & "from trhinvfa a, master_sales b, master_sales_team c"
                    sqlst = sqlst & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"

                ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                    sqlst = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlst = sqlst & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    sqlst = sqlst & "c.`code` AS `code_team`,c.`name` as `nama_Team`"
                    sqlst = sqlst & "from trhinvfa a, master_sales b, master_sales_team c"
                    ' @team is compared with the code taken from column 2 of DtTeam, not with the
                    ' text shown in the box. If the box text matched no row, @team is empty.
                    sqlst = sqlst & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND b.`team`= @team AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"

                ElseIf CboTeam.Text.Trim = "" Then
                    sqlst = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlst = sqlst & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    sqlst = sqlst & "c.`code` AS `code_team`,c.`name` as `nama_Team`"
                    sqlst = sqlst & "from trhinvfa a, master_sales b, master_sales_team c"
                    ' The invoice range is applied to trno with both ends included, on top of the
                    ' date range, so an invoice must satisfy both.
                    sqlst = sqlst & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
                Else
                    sqlst = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlst = sqlst & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    sqlst = sqlst & "c.`code` AS `code_team`,c.`name` as `nama_Team`"
                    sqlst = sqlst & "from trhinvfa a, master_sales b, master_sales_team c"
                    sqlst = sqlst & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND b.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"

                End If

                Dim SqlCmd As MySqlCommand
                Dim SqlDR As MySqlDataReader
                ' All six parameters are bound for every query shape, so one binding block serves
                ' whichever string was built above.
                SqlCmd = New MySqlCommand(sqlst, kdb)
                SqlCmd.Parameters.AddWithValue("@branch", strgbra)
                ' If(strTeam, "") sends an empty string instead of Nothing when strTeam was never
                ' assigned.
                SqlCmd.Parameters.AddWithValue("@team", If(strTeam, ""))
                SqlCmd.Parameters.AddWithValue("@tgl1", strTgl1)
                SqlCmd.Parameters.AddWithValue("@tgl2", strTgl2)
                SqlCmd.Parameters.AddWithValue("@invA", TBoxInvA.Text)
                SqlCmd.Parameters.AddWithValue("@invB", TBoxInvB.Text)
                SqlDR = SqlCmd.ExecuteReader
                Dim dr As DataRow
                Dim Ap, t, n, p, h, total, NetTot As Decimal
                Dim tgl As Date
                Dim strNo, strnmSls, strBrch, strCode_Cust, strTypCust, strTeamNM As String
                With SrcLap
                    .Tables("DTPenjualan").Clear()
                    Do While SqlDR.Read
                        ' The invoice number shown is strnmcode, a dot, then trno. For example,
                        ' strnmcode "JK" and trno "000123" give "JK.000123", and a null trno
                        ' leaves just "JK.".
                        strNo = strnmcode & "." & IIf(IsDBNull(SqlDR.Item("trno")) = True, "", SqlDR.Item("trno"))
                        tgl = SqlDR.Item("trdate")
                        strnmSls = IIf(IsDBNull(SqlDR.Item("nmsales")) = True, "", SqlDR.Item("nmsales"))
                        strBrch = IIf(IsDBNull(SqlDR.Item("branch")) = True, "", SqlDR.Item("branch"))
                        strTypCust = IIf(IsDBNull(SqlDR.Item("type_cust")) = True, "", SqlDR.Item("type_cust"))
                        strCode_Cust = IIf(IsDBNull(SqlDR.Item("cd_cust")) = True, "", SqlDR.Item("cd_cust"))
                        t = IIf(IsDBNull(SqlDR.Item("tagihan")) = True, "", SqlDR.Item("tagihan"))
                        h = IIf(IsDBNull(SqlDR.Item("hdisca")) = True, "", SqlDR.Item("hdisca"))
                        ' The net total adds the header discount amount to tagihan. For example,
                        ' tagihan 250000 and hdisca 10000 give 260000 for column 14, while column
                        ' 15 keeps 250000.
                        NetTot = t + h
                        ' Ap, n, p and total hold the cash, e-bank, cheque and credit payment
                        ' amounts read from the header, and they go to columns 25 to 28 in that
                        ' order.
                        Ap = IIf(IsDBNull(SqlDR.Item("pay_cash")) = True, "", SqlDR.Item("pay_cash"))
                        n = IIf(IsDBNull(SqlDR.Item("pay_ebank")) = True, "", SqlDR.Item("pay_ebank"))
                        p = IIf(IsDBNull(SqlDR.Item("pay_Cek")) = True, "", SqlDR.Item("pay_Cek"))
                        total = IIf(IsDBNull(SqlDR.Item("pay_credit")) = True, "", SqlDR.Item("pay_credit"))
                        strTeamNM = IIf(IsDBNull(SqlDR.Item("nama_Team")) = True, "", SqlDR.Item("nama_Team"))
                        ' Types 1, 2 and 3 search DtCbg, DtSup and DtPlg respectively, matching
                        ' column 1 against the stored code and replacing it with column 0 of the
                        ' first match. Any other type, or a code with no match, keeps the raw
                        ' cd_cust value. Only the type is trimmed, so the code must match exactly.
                        Select Case strTypCust.Trim
                            Case "1"
                                For x = 0 To DtCbg.Rows.Count - 1
                                    If strCode_Cust = DtCbg.Rows(x).Item(1) Then
                                        strCode_Cust = DtCbg.Rows(x).Item(0)
                                        Exit For
                                    End If
                                Next
                            Case "2"
                                For x = 0 To DtSup.Rows.Count - 1
                                    If strCode_Cust = DtSup.Rows(x).Item(1) Then
                                        strCode_Cust = DtSup.Rows(x).Item(0)
                                        Exit For
                                    End If
                                Next
                            Case "3"
                                For x = 0 To DtPlg.Rows.Count - 1
                                    If strCode_Cust = DtPlg.Rows(x).Item(1) Then
                                        strCode_Cust = DtPlg.Rows(x).Item(0)
                                        Exit For
                                    End If
                                Next
                        End Select
                        ' Columns 0 to 30 are all assigned. Unused text columns get empty strings,
                        ' and the line-item numbers in 9 to 12 get 0 because this layout has no
                        ' item data. The DETAIL branch fills the same positions with item values,
                        ' so both layouts share one table shape.
                        dr = .Tables("DTPenjualan").NewRow
                        dr(0) = ""
                        dr(1) = strnmSls
                        dr(2) = ""
                        dr(3) = strCode_Cust
                        dr(4) = ""
                        dr(5) = strNo
                        dr(6) = tgl
                        dr(7) = ""
                        dr(8) = ""
                        dr(9) = 0
                        dr(10) = 0
                        dr(11) = 0
                        dr(12) = 0
                        dr(13) = h 'diskon nota
                        dr(14) = NetTot 'junlah nett
                        dr(15) = t 'junlah Gross
                        dr(16) = ""
                        dr(17) = ""
                        dr(18) = ""
                        dr(19) = ""
                        dr(20) = ""
                        dr(21) = ""
                        dr(22) = strBrch
                        dr(23) = ""
                        dr(24) = ""
                        dr(25) = Ap
                        dr(26) = n
                        dr(27) = p
                        dr(28) = total
                        dr(29) = ""
                        dr(30) = strTeamNM
                        .Tables("DTPenjualan").Rows.Add(dr)
                    Loop
                    SqlDR.Close()
                End With
            Catch ex As Exception
                ' A failure while opening, querying or reading only shows a message, and the
                ' method then carries on. The report below is still built from whatever rows were
                ' copied before the failure, which may be none.
                MessageBox.Show("Error code " & ex.Message)
            End Try
            kdb.Close()
            ' The report object is created after the connection is closed, so building and showing
            ' it does not hold the database connection.
            Dim rptdoc As RPTPjARTmGl = New RPTPjARTmGl
            Dim strNoAw, strNoAk, StrPrinted As String
            Dim Awal, Akhir As Date

            ' The stamp is the user name upper-cased, then the date as yyyyMMdd, then the time as
            ' zero-padded hours, minutes and seconds. For example 09:05:07 gives "090507", and
            ' month 3 and day 7 give "0307".
            StrPrinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            ' Converting the yyyy-MM-dd strings back to Date drops the pickers' time of day, so
            ' the tglmulai and tglAkhir parameters carry midnight dates.
            Akhir = DTpTglB.Value.ToString("yyyy-MM-dd") : Awal = DTpTglA.Value.ToString("yyyy-MM-dd")
            ' InvA and InvB get the raw box text, which is blank when no invoice range was used.
            strNoAw = TBoxInvA.Text : strNoAk = TBoxInvB.Text

            rptdoc.SetDataSource(SrcLap)
            rptdoc.SetParameterValue("strprinted", StrPrinted)
            rptdoc.SetParameterValue("tglmulai", Awal)
            rptdoc.SetParameterValue("tglAkhir", Akhir)
            rptdoc.SetParameterValue("InvA", strNoAw)
            rptdoc.SetParameterValue("InvB", strNoAk)
            ' JCode takes the same prefix that was used to build each strNo, so the Jcode
            ' parameter and the invoice numbers in the rows agree.
            JCode = strnmcode
            rptdoc.SetParameterValue("Jcode", JCode)
            CRptV.Visible = True
            ' The viewer's previous report is disposed before it is replaced, so repeated runs do
            ' not keep old report objects and their resources alive. The IsNot check prevents
            ' disposing the report that is about to be shown.
            If CRptV.ReportSource IsNot rptdoc AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = rptdoc
            ' intPrint equal to 1 allows printing and exporting. Any other value hides both
            ' buttons, leaving the report view-only.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
            ' Runs even after a query failure, because the Catch shows its message and lets the
            ' method continue.
            Me.Cursor = Cursors.Default
        ElseIf CboTampilan.Text = "DETAIL" Then

            Try
                kdb.Open()
                ' Same four-way choice as the GLOBAL branch. Here each query is a UNION ALL of two
                ' selects that join the invoice header to trdinvfa lines and to trdinvfb lines by
                ' branch and trno, giving one row per line item.
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboTeam.Text.Trim = "" Then

                    sqlst = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlst = sqlst & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    sqlst = sqlst & "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    ' Item tagihan is aliased tagihanItem, and the header disca is aliased hdisca.
                    ' This lets the header amount and the item amount, which share a column name
                    ' in the tables, be read separately by name.
                    sqlst = sqlst & "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    sqlst = sqlst & "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d"
                    ' UNION joins line items from trdinvfa and trdinvfb under one column list.
                    ' UNION ALL keeps rows that are identical across every selected column, so
                    ' two matching item lines of one invoice both come out.
                    sqlst = sqlst & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND b.`team`= c.`code` AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) UNION ALL "
                    ' This second select must keep the first select's column count and order. A
                    ' UNION takes its result column names from the first select, which is why the
                    ' reader can use product, colli, location, qty and price for both kinds of
                    ' line.
                    sqlst = sqlst & "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlst = sqlst & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    sqlst = sqlst & "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    ' trdinvfb columns are lined up with trdinvfa's: to_MSISDN fills product,
                    ' disc_type fills colli, noref1 fills location, and Bayar fills price.
                    sqlst = sqlst & "d.to_MSISDN AS `product`,d.`disc_type` AS `colli`,d.`noref1` AS `location`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    sqlst = sqlst & "from trhinvfa a, master_sales b, master_sales_team c, trdinvfb d"
                    sqlst = sqlst & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND b.`team`= c.`code` AND (a.`trdate` BETWEEN @tgl1 AND @tgl2)"


                ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                    sqlst = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlst = sqlst & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    sqlst = sqlst & "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    sqlst = sqlst & "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    sqlst = sqlst & "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d"
                    ' The team filter is repeated in both halves of the union. Each half is
                    ' filtered on its own, so a half without it would return lines for every team.
                    sqlst = sqlst & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`trno` = d.`trno` AND b.`team`= @team AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) UNION ALL "
                    sqlst = sqlst & "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlst = sqlst & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    sqlst = sqlst & "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    sqlst = sqlst & "d.to_MSISDN AS `product`,d.`disc_type` AS `colli`,d.`noref1` AS `location`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    sqlst = sqlst & "from trhinvfa a, master_sales b, master_sales_team c, trdinvfb d"
                    sqlst = sqlst & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`trno` = d.`trno` AND b.`team`= @team AND (a.`trdate` BETWEEN @tgl1 AND @tgl2)"

                ElseIf CboTeam.Text.Trim = "" Then
                    sqlst = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlst = sqlst & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    sqlst = sqlst & "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    sqlst = sqlst & "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    sqlst = sqlst & "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d"
                    ' The invoice range is likewise repeated in each half, so both kinds of line
                    ' are limited to the same trno span and date range.
                    sqlst = sqlst & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`trno` = d.`trno` AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) UNION ALL "
                    sqlst = sqlst & "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlst = sqlst & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    sqlst = sqlst & "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    sqlst = sqlst & "d.to_MSISDN AS `product`,d.`disc_type` AS `colli`,d.`noref1` AS `location`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    sqlst = sqlst & "from trhinvfa a, master_sales b, master_sales_team c, trdinvfb d"
                    sqlst = sqlst & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`trno` = d.`trno` AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @tgl1 AND @tgl2)"

                Else
                    sqlst = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlst = sqlst & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    sqlst = sqlst & "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    sqlst = sqlst & "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    sqlst = sqlst & "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d"
                    sqlst = sqlst & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`trno` = d.`trno` AND b.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) UNION ALL "
                    sqlst = sqlst & "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlst = sqlst & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    sqlst = sqlst & "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    sqlst = sqlst & "d.to_MSISDN AS `product`,d.`disc_type` AS `colli`,d.`noref1` AS `location`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    sqlst = sqlst & "from trhinvfa a, master_sales b, master_sales_team c, trdinvfb d"
                    sqlst = sqlst & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`trno` = d.`trno` AND b.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @tgl1 AND @tgl2)"

                End If
                Dim SqlCmd As MySqlCommand
                Dim SqlDR As MySqlDataReader
                SqlCmd = New MySqlCommand(sqlst, kdb)
                SqlCmd.Parameters.AddWithValue("@branch", strgbra)
                SqlCmd.Parameters.AddWithValue("@team", If(strTeam, ""))
                SqlCmd.Parameters.AddWithValue("@tgl1", strTgl1)
                SqlCmd.Parameters.AddWithValue("@tgl2", strTgl2)
                SqlCmd.Parameters.AddWithValue("@invA", TBoxInvA.Text)
                SqlCmd.Parameters.AddWithValue("@invB", TBoxInvB.Text)
                ' The same six parameters are bound again; both halves of the union reuse the same
                ' placeholders, so one value serves each pair.
                SqlDR = SqlCmd.ExecuteReader
                Dim dr As DataRow
                Dim Ap, s, t, u, n, p, h, di, sub_item, total, NetTot As Decimal
                Dim tgl As Date
                Dim strNo, strnmSls, strBrch, strCode_Cust, StrItemCode, strTypCust, strColl, strTeamNM As String
                With SrcLap
                    .Tables("DTPenjualan").Clear()
                    Do While SqlDR.Read
                        strNo = strnmcode & "." & IIf(IsDBNull(SqlDR.Item("trno")) = True, "", SqlDR.Item("trno"))
                        tgl = SqlDR.Item("trdate")
                        strnmSls = IIf(IsDBNull(SqlDR.Item("nmsales")) = True, "", SqlDR.Item("nmsales"))
                        strBrch = IIf(IsDBNull(SqlDR.Item("branch")) = True, "", SqlDR.Item("branch"))
                        strTypCust = IIf(IsDBNull(SqlDR.Item("type_cust")) = True, "", SqlDR.Item("type_cust"))
                        strCode_Cust = IIf(IsDBNull(SqlDR.Item("cd_cust")) = True, "", SqlDR.Item("cd_cust"))
                        t = IIf(IsDBNull(SqlDR.Item("tagihan")) = True, "", SqlDR.Item("tagihan"))
                        h = IIf(IsDBNull(SqlDR.Item("hdisca")) = True, "", SqlDR.Item("hdisca"))
                        ' Header values are repeated on every line of an invoice. Columns 13 to 15
                        ' and 25 to 28 therefore carry the same amounts on each line; an invoice
                        ' with three lines carries its tagihan three times.
                        NetTot = t + h
                        Ap = IIf(IsDBNull(SqlDR.Item("pay_cash")) = True, "", SqlDR.Item("pay_cash"))
                        n = IIf(IsDBNull(SqlDR.Item("pay_ebank")) = True, "", SqlDR.Item("pay_ebank"))
                        p = IIf(IsDBNull(SqlDR.Item("pay_Cek")) = True, "", SqlDR.Item("pay_Cek"))
                        total = IIf(IsDBNull(SqlDR.Item("pay_credit")) = True, "", SqlDR.Item("pay_credit"))
                        strTeamNM = IIf(IsDBNull(SqlDR.Item("nama_Team")) = True, "", SqlDR.Item("nama_Team"))
                        ' Item fields come from whichever detail table supplied the row. Product
                        ' goes to column 7, colli to 8, qty to 9, price to 10, the item disca to
                        ' 11 and tagihanItem to 12.
                        StrItemCode = IIf(IsDBNull(SqlDR.Item("product")) = True, "", SqlDR.Item("product"))
                        strColl = IIf(IsDBNull(SqlDR.Item("Colli")) = True, "", SqlDR.Item("Colli"))
                        sub_item = IIf(IsDBNull(SqlDR.Item("qty")) = True, "", SqlDR.Item("qty"))
                        s = IIf(IsDBNull(SqlDR.Item("price")) = True, "", SqlDR.Item("price"))
                        di = IIf(IsDBNull(SqlDR.Item("disca")) = True, "", SqlDR.Item("disca"))
                        u = IIf(IsDBNull(SqlDR.Item("tagihanItem")) = True, "", SqlDR.Item("tagihanItem"))
                        ' Same customer-code remap as in the GLOBAL branch, repeated for every
                        ' item line of the invoice.
                        Select Case strTypCust.Trim
                            Case "1"
                                For x = 0 To DtCbg.Rows.Count - 1
                                    If strCode_Cust = DtCbg.Rows(x).Item(1) Then
                                        strCode_Cust = DtCbg.Rows(x).Item(0)
                                        Exit For
                                    End If
                                Next
                            Case "2"
                                For x = 0 To DtSup.Rows.Count - 1
                                    If strCode_Cust = DtSup.Rows(x).Item(1) Then
                                        strCode_Cust = DtSup.Rows(x).Item(0)
                                        Exit For
                                    End If
                                Next
                            Case "3"
                                For x = 0 To DtPlg.Rows.Count - 1
                                    If strCode_Cust = DtPlg.Rows(x).Item(1) Then
                                        strCode_Cust = DtPlg.Rows(x).Item(0)
                                        Exit For
                                    End If
                                Next
                        End Select
                        ' Same 31-column layout as the GLOBAL rows, with columns 7 to 12 now
                        ' holding item data instead of blanks and zeros.
                        dr = .Tables("DTPenjualan").NewRow
                        dr(0) = ""
                        dr(1) = strnmSls
                        dr(2) = ""
                        dr(3) = strCode_Cust
                        dr(4) = ""
                        dr(5) = strNo
                        dr(6) = tgl
                        dr(7) = StrItemCode
                        dr(8) = strColl
                        dr(9) = sub_item
                        dr(10) = s
                        dr(11) = di
                        dr(12) = u
                        dr(13) = h
                        dr(14) = NetTot
                        dr(15) = t
                        dr(16) = ""
                        dr(17) = ""
                        dr(18) = ""
                        dr(19) = ""
                        dr(20) = ""
                        dr(21) = ""
                        dr(22) = strBrch
                        dr(23) = ""
                        dr(24) = ""
                        dr(25) = Ap
                        dr(26) = n
                        dr(27) = p
                        dr(28) = total
                        dr(29) = ""
                        dr(30) = strTeamNM
                        .Tables("DTPenjualan").Rows.Add(dr)
                    Loop
                    SqlDR.Close()
                End With
            Catch ex As Exception
                ' As in the GLOBAL branch, a failure only shows a message, and the detail report
                ' is still built from the rows copied so far.
                MessageBox.Show("Error code " & ex.Message)
            End Try
            kdb.Close()
            ' RPTPjARTmDt receives the same parameters as the GLOBAL report. Only the row content
            ' and the report layout differ.
            Dim rptdoc As RPTPjARTmDt = New RPTPjARTmDt
            Dim strNoAw, strNoAk, StrPrinted As String
            Dim Awal, Akhir As Date

            StrPrinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            Akhir = DTpTglB.Value.ToString("yyyy-MM-dd") : Awal = DTpTglA.Value.ToString("yyyy-MM-dd")
            strNoAw = TBoxInvA.Text : strNoAk = TBoxInvB.Text

            rptdoc.SetDataSource(SrcLap)
            rptdoc.SetParameterValue("strprinted", StrPrinted)
            rptdoc.SetParameterValue("tglmulai", Awal)
            rptdoc.SetParameterValue("tglAkhir", Akhir)
            rptdoc.SetParameterValue("InvA", strNoAw)
            rptdoc.SetParameterValue("InvB", strNoAk)
            JCode = strnmcode
            rptdoc.SetParameterValue("Jcode", JCode)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot rptdoc AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = rptdoc
            ' Same print and export rule as the GLOBAL branch: only intPrint equal to 1 shows the
            ' print and export buttons.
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
            ' and the viewer keeps its current report.
            MsgBox("Pilih Menu Laporan Global Atau Detail")
        End If
    End Sub
End Class
