' Builds a sales report for one branch over a date range and shows it in the form's report viewer,
' in one of two layouts chosen by CboTampilan. cetakTunaiAR_tm reads the filter controls and
' resolves the selected team through DtTeam. It then picks one of four query texts, depending on
' which of the team and invoice-range filters are filled in, and copies each result row by
' position into the DTPenjualan table of a new DSLapPenjualan. GLOBAL reads invoice headers from
' trhinvfa joined to master_sales and master_sales_team; DETAIL also joins item lines from
' trdinvfa and trdinvfb through UNION ALL. Customer codes are swapped for the matching column-0
' value of DtCbg, DtSup or DtPlg, so those tables, DtTeam and DtSales must be loaded before the
' call. The method writes the class fields strTeam, strSls and JCode as it runs.
Partial Public Class FrmPjTunaiPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes all of its input from form controls and class fields rather than arguments, and
    ''' produces its result as a side effect: CRptV ends up showing a new report document bound to
    ''' the filled dataset. The connection is opened and closed inside each of the two layout
    ''' branches. On any other CboTampilan value no query runs.
    ''' </summary>
    Private Sub cetakTunaiAR_tm()
        Dim cn As New MySql.Data.MySqlClient.MySqlConnection
        Dim sqlin, Sqlout As String
        Dim Bln, Thn As String
        Dim strBln As String
        Dim intBln As Byte
        Dim n As Integer
        Dim m As Integer
        ' The wait cursor stays on through the query and the report binding; each of the GLOBAL
        ' and DETAIL branches sets it back to the default as its last step.
        Me.Cursor = Cursors.WaitCursor
        Dim strSqlA As String = ""
        Dim strSqlB As String = ""

        ' F_con supplies the connection from the server, user, password and database fields; it is
        ' opened only inside the branch that runs a query.
        cn = F_con(Strsvr, strusr, strpass, StrdbMain)

        Dim ds As New DSLapPenjualan
        ' Both picker values are cut to date-only text and bound as @tglA and @tglB, where BETWEEN
        ' makes both ends inclusive.
        sqlin = DTpTglA.Value.ToString("yyyy-MM-dd")
        Sqlout = DTpTglB.Value.ToString("yyyy-MM-dd")
        ' strTeam is a class field, so it is reset before the lookup; otherwise a team found on an
        ' earlier call would carry over when the current combo text matches nothing.
        strTeam = ""
        ' Finds the DtTeam row whose column 0 equals the combo text and takes its column 2 as the
        ' team code bound to @team. If the combo holds text that matches no row, strTeam stays
        ' empty and the team-filtered queries compare b.team with an empty string.
        For n = 0 To DtTeam.Rows.Count - 1
            If CboTeam.Text = DtTeam.Rows(n)(0) Then
                strTeam = DtTeam.Rows(n)(2)
                Exit For
            End If
        Next
        ' Same pattern for the salesperson: the class field strSls is cleared, then set to column
        ' 1 of the first DtSales row whose column 0 equals CboSales.Text.
        strSls = ""
        For m = 0 To DtSales.Rows.Count - 1
            If CboSales.Text = DtSales.Rows(m)(0) Then
                strSls = DtSales.Rows(m)(1)
                Exit For
            End If
        Next
        ' GLOBAL yields one dataset row per invoice header; DETAIL yields one row per item line,
        ' with the header values repeated on each.
        If CboTampilan.Text = "GLOBAL" Then
            Try
                cn.Open()
                ' Chooses the filters. The invoice range is applied only when both invoice boxes
                ' are non-blank, and the team filter only when CboTeam is non-blank. For example,
                ' InvA "100" with InvB blank and a team selected falls to the second branch, so
                ' the half-filled invoice range is ignored and only the team filter is added.
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And (CboTeam.Text.Trim = "") Then
                    strSqlA = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`," +
                                        "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`," +
                                        "c.`code` AS `code_team`,c.`name` as `nama_Team`"
                    ' No space is needed before "from" because the closing backtick of the
                    ' nama_Team alias already ends that token.
                    strSqlA += "from trhinvfa a, master_sales b, master_sales_team c"
                    ' The comma joins are inner joins: an invoice whose cd_sales has no
                    ' master_sales row in the same branch, or whose salesperson's team has no
                    ' master_sales_team row, is left out of the report.
                    strSqlA += " where a.`branch`=b.`branch` and  a.`branch`=c.`branch` and  a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"


                ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                    strSqlA = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`," +
                                        "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`," +
                                        "c.`code` AS `code_team`,c.`name` as `nama_Team`"
                    strSqlA += "from trhinvfa a, master_sales b, master_sales_team c"
                    ' Team-only branch: the same join with b.team restricted to the code resolved
                    ' from DtTeam.
                    strSqlA += " where a.`branch`=b.`branch` and  a.`branch`=c.`branch` and  a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND b.`team`= @team AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"

                ElseIf CboTeam.Text.Trim = "" Then
                    strSqlA = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`," +
                                      "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`," +
                                      "c.`code` AS `code_team`,c.`name` as `nama_Team`"
                    strSqlA += "from trhinvfa a, master_sales b, master_sales_team c"
                    ' Invoice-range-only branch: trno must lie between the two box values
                    ' inclusive, with the date range still applied.
                    strSqlA += " where a.`branch`=b.`branch` and  a.`branch`=c.`branch` and  a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"

                Else
                    strSqlA = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`," +
                                              "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`," +
                                              "c.`code` AS `code_team`,c.`name` as `nama_Team`"
                    strSqlA += "from trhinvfa a, master_sales b, master_sales_team c"
                    ' Both filters together: team code, invoice range and date range all have to
                    ' match.
                    strSqlA += " where a.`branch`=b.`branch` and  a.`branch`=c.`branch` and  a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND b.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"

                End If

                ' All six parameters are bound whichever query text was chosen, so the same
                ' binding code serves every branch.
                Dim CmdA As New MySql.Data.MySqlClient.MySqlCommand(strSqlA, cn)
                CmdA.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                ' If() turns a Nothing strTeam into an empty string before it is bound.
                CmdA.Parameters.AddWithValue("@team", If(strTeam, ""))
                CmdA.Parameters.AddWithValue("@invA", TBoxInvA.Text)
                CmdA.Parameters.AddWithValue("@invB", TBoxInvB.Text)
                CmdA.Parameters.AddWithValue("@tglA", sqlin)
                CmdA.Parameters.AddWithValue("@tglB", Sqlout)
                ' The reader is consumed row by row below; its columns are read by the names given
                ' in the select list.
                Dim dr As MySql.Data.MySqlClient.MySqlDataReader = CmdA.ExecuteReader
                ds.Tables("DTPenjualan").Clear()

                ' Each header row read becomes exactly one DTPenjualan row, in trno order from the
                ' ORDER BY.
                While dr.Read
                    Dim sNmBrg, sTrno, SNmSlpm, sTeam, snmCust, sJnsCust, sBranch As String
                    Dim stgl As DateTime
                    Dim NHccash, NHcebank, NHcCek, NHcCredit As Decimal
                    Dim NHdiscA, sltagihan, fsubTotal As Decimal

                    ' The displayed invoice number is strnmcode, a dot, then trno; for example,
                    ' strnmcode "AB" and trno "123" give "AB.123". A NULL trno gives "AB.".
                    sTrno = strnmcode & "." & IIf(IsDBNull(dr("trno")), "", dr("trno"))
                    ' trdate is cast without a DBNull check. A NULL there throws, which the Catch
                    ' below reports, and the report is still built from the rows added before it.
                    stgl = CType(dr("trdate"), DateTime)
                    SNmSlpm = IIf(IsDBNull(dr("nmsales")), "", dr("nmsales"))
                    sBranch = IIf(IsDBNull(dr("branch")), "", dr("branch"))
                    sJnsCust = IIf(IsDBNull(dr("type_cust")), "", dr("type_cust"))
                    snmCust = IIf(IsDBNull(dr("cd_cust")), "", dr("cd_cust"))
                    sltagihan = IIf(IsDBNull(dr("tagihan")), "", dr("tagihan"))
                    NHdiscA = IIf(IsDBNull(dr("hdisca")), "", dr("hdisca"))
                    ' Adds the header discount back onto tagihan: tagihan 90000 with hdisca 10000
                    ' gives 100000 in column 14, while 90000 goes to column 15 and 10000 to column
                    ' 13.
                    fsubTotal = sltagihan + NHdiscA
                    NHccash = IIf(IsDBNull(dr("pay_cash")), "", dr("pay_cash"))
                    NHcebank = IIf(IsDBNull(dr("pay_ebank")), "", dr("pay_ebank"))
                    NHcCek = IIf(IsDBNull(dr("pay_Cek")), "", dr("pay_Cek"))
                    NHcCredit = IIf(IsDBNull(dr("pay_credit")), "", dr("pay_credit"))
                    sTeam = IIf(IsDBNull(dr("nama_Team")), "", dr("nama_Team"))
                    ' type_cust selects the lookup table: "1" uses DtCbg, "2" DtSup and "3" DtPlg.
                    ' The code is matched against column 1 and replaced by column 0 of the first
                    ' matching row. With no match, or any other type, the raw cd_cust is kept. For
                    ' example, type "3" with cd_cust "P01" and a DtPlg row holding "P01" in column
                    ' 1 shows that row's column 0.
                    Select Case sJnsCust.Trim
                        Case "1"
                            For m = 0 To DtCbg.Rows.Count - 1
                                If snmCust = DtCbg.Rows(m)(1) Then
                                    snmCust = DtCbg.Rows(m)(0)
                                    Exit For
                                End If
                            Next
                        Case "2"
                            For m = 0 To DtSup.Rows.Count - 1
                                If snmCust = DtSup.Rows(m)(1) Then
                                    snmCust = DtSup.Rows(m)(0)
                                    Exit For
                                End If
                            Next
                        Case "3"
                            For m = 0 To DtPlg.Rows.Count - 1
                                If snmCust = DtPlg.Rows(m)(1) Then
                                    snmCust = DtPlg.Rows(m)(0)
                                    Exit For
                                End If
                            Next
                        Case Else
                    End Select
                    ' Columns are filled by index, so DTPenjualan must have at least 31 columns in
                    ' this order, and the report reads them by that layout. In GLOBAL the item
                    ' columns are blank: 7–8 hold "" and 9–12 hold 0.
                    Dim drow As DataRow = ds.Tables("DTPenjualan").NewRow
                    drow(0) = ""
                    drow(1) = SNmSlpm
                    drow(2) = ""
                    drow(3) = snmCust
                    drow(4) = ""
                    drow(5) = sTrno
                    drow(6) = stgl
                    drow(7) = ""
                    drow(8) = ""
                    drow(9) = 0
                    drow(10) = 0
                    drow(11) = 0
                    drow(12) = 0
                    drow(13) = NHdiscA
                    drow(14) = fsubTotal
                    drow(15) = sltagihan
                    drow(16) = ""
                    drow(17) = ""
                    drow(18) = ""
                    drow(19) = ""
                    drow(20) = ""
                    drow(21) = ""
                    drow(22) = sBranch
                    drow(23) = ""
                    drow(24) = ""
                    ' Columns 25–28 carry the four payment amounts (cash, ebank, cek, credit) from
                    ' the header.
                    drow(25) = NHccash
                    drow(26) = NHcebank
                    drow(27) = NHcCek
                    drow(28) = NHcCredit
                    drow(29) = ""
                    drow(30) = sTeam
                    ds.Tables("DTPenjualan").Rows.Add(drow)
                End While
                ' The reader is closed only on the success path; cn.Close after the Try runs in
                ' both cases.
                dr.Close()
            Catch myerror As Exception
                ' Any failure while opening, querying or copying rows is shown as a message, and
                ' execution continues into the report binding with whatever rows were added.
                MessageBox.Show("Error code " & myerror.Message)
            End Try
            cn.Close()
            ' A new report document is created on every call and bound to this call's dataset;
            ' DETAIL uses a different report class for the same DTPenjualan layout.
            Dim rptsrvHpp As New RPTPjTunaiARTmGl
            Dim aWaktu, AUser As String
            Dim tglMulai, tglAkhir As Date
            Dim InvA, InvB As String
            ' The stamp has the form "Printed by: USER\yyyyMMdd\time". The month, day, hours,
            ' minutes and seconds are padded to two digits. For example, 09:05:07 is written as
            ' 090507.
            aWaktu = "Printed by: " & strusr.ToUpper().Trim() & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            ' Round-tripping through "yyyy-MM-dd" drops the picker's time of day, so the report
            ' receives midnight dates matching the range used in the query.
            tglMulai = CDate(DTpTglA.Value.ToString("yyyy-MM-dd"))
            tglAkhir = CDate(DTpTglB.Value.ToString("yyyy-MM-dd"))
            ' The invoice boxes are passed as typed, even when blank or when they were ignored by
            ' the query choice above.
            InvA = TBoxInvA.Text
            InvB = TBoxInvB.Text

            ' The parameter names must match those defined in the report document exactly.
            rptsrvHpp.SetDataSource(ds)
            rptsrvHpp.SetParameterValue("strprinted", aWaktu)
            rptsrvHpp.SetParameterValue("tglmulai", tglMulai)
            rptsrvHpp.SetParameterValue("tglAkhir", tglAkhir)
            rptsrvHpp.SetParameterValue("InvA", InvA)
            rptsrvHpp.SetParameterValue("InvB", InvB)
            ' JCode is a class field; it is set to the same prefix that was put in front of each
            ' invoice number before being passed as Jcode.
            JCode = strnmcode
            rptsrvHpp.SetParameterValue("Jcode", JCode)
            CRptV.Visible = True
            ' Disposes the report the viewer showed before, so repeated runs do not keep old
            ' report documents alive. The IsNot check keeps the new document from being disposed,
            ' and a Nothing source fails the TypeOf test, so the first run disposes nothing.
            If CRptV.ReportSource IsNot rptsrvHpp AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = rptsrvHpp
            ' Only intPrint = 1 exposes printing and exporting; any other value hides both
            ' buttons, leaving the report view-only.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If

            Me.Cursor = Cursors.Default
        ElseIf CboTampilan.Text = "DETAIL" Then
            ' DETAIL keeps the same four-way filter choice as GLOBAL, but each query is a UNION
            ' ALL over two item tables.
            Try
                cn.Open()
                ' The first half joins item lines from trdinvfa to their header by branch and
                ' trno; the second half does the same with trdinvfb.
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And (CboTeam.Text.Trim = "") Then
                    strSqlB = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`," +
                                         "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`," +
                                         "c.`code` AS `code_team`,c.`name` as `nama_Team`," +
                                         "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    strSqlB += "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d"
                    ' UNION ALL keeps rows that are identical in every selected column, so two
                    ' identical item lines on one invoice both appear.
                    strSqlB += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND b.`team`= c.`code` AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "
                    ' UNION ALL pairs columns by position, so this select must list the same
                    ' number of columns in the same order as the first half. The aliases map the
                    ' trdinvfb columns onto the product, colli, location and price names that the
                    ' reader code uses.
                    strSqlB += "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`," +
                                               "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`," +
                                               "c.`code` AS `code_team`,c.`name` as `nama_Team`," +
                                               "d.to_MSISDN AS product,d.`disc_type` AS `colli`,d.`noref1` AS `location`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    strSqlB += "from trhinvfa a, master_sales b, master_sales_team c, trdinvfb d"
                    ' Every filter in the first half is repeated here; a change to one half's
                    ' WHERE clause must also be made to the other, or the two item sources will be
                    ' filtered differently.
                    strSqlB += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND b.`team`= c.`code` AND (a.`trdate` BETWEEN @tglA AND @tglB)"
                ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                    strSqlB = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`," +
                                         "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`," +
                                         "c.`code` AS `code_team`,c.`name` as `nama_Team`," +
                                         "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    strSqlB += "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d"
                    ' Team-only variant: b.team = @team appears in both halves.
                    strSqlB += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`trno` = d.`trno` AND b.`team`= @team AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "
                    strSqlB += "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`," +
                                               "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`," +
                                               "c.`code` AS `code_team`,c.`name` as `nama_Team`," +
                                               "d.to_MSISDN AS product,d.`disc_type` AS `colli`,d.`noref1` AS `location`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    strSqlB += "from trhinvfa a, master_sales b, master_sales_team c, trdinvfb d"
                    strSqlB += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`trno` = d.`trno` AND b.`team`= @team AND (a.`trdate` BETWEEN @tglA AND @tglB)"
                ElseIf CboTeam.Text.Trim = "" Then
                    strSqlB = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`," +
                                         "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`," +
                                         "c.`code` AS `code_team`,c.`name` as `nama_Team`," +
                                          "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    strSqlB += "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d"
                    ' Invoice-range-only variant; the closing parenthesis before AND separates the
                    ' tokens, so the missing space is harmless.
                    strSqlB += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`trno` = d.`trno` AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "
                    strSqlB += "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`," +
                                               "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`," +
                                               "c.`code` AS `code_team`,c.`name` as `nama_Team`," +
                                               "d.to_MSISDN AS product,d.`disc_type` AS `colli`,d.`noref1` AS `location`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    strSqlB += "from trhinvfa a, master_sales b, master_sales_team c, trdinvfb d"
                    strSqlB += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`trno` = d.`trno` AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @tglA AND @tglB)"
                Else
                    strSqlB = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`," +
                                         "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`," +
                                         "c.`code` AS `code_team`,c.`name` as `nama_Team`," +
                                         "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    strSqlB += "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d"
                    ' Team and invoice range together, again in both halves of the union.
                    strSqlB += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`trno` = d.`trno` AND b.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "
                    strSqlB += "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`," +
                                               "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`," +
                                               "c.`code` AS `code_team`,c.`name` as `nama_Team`," +
                                               "d.to_MSISDN AS product,d.`disc_type` AS `colli`,d.`noref1` AS `location`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    strSqlB += "from trhinvfa a, master_sales b, master_sales_team c, trdinvfb d"
                    strSqlB += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`trno` = d.`trno` AND b.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @tglA AND @tglB)"
                End If
                ' Same parameter binding as GLOBAL; all six names are present in every DETAIL
                ' query text except the ones for the filters not chosen.
                Dim CmdB As New MySql.Data.MySqlClient.MySqlCommand(strSqlB, cn)
                CmdB.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                CmdB.Parameters.AddWithValue("@team", If(strTeam, ""))
                CmdB.Parameters.AddWithValue("@invA", TBoxInvA.Text)
                CmdB.Parameters.AddWithValue("@invB", TBoxInvB.Text)
                CmdB.Parameters.AddWithValue("@tglA", sqlin)
                CmdB.Parameters.AddWithValue("@tglB", Sqlout)
                Dim dr As MySql.Data.MySqlClient.MySqlDataReader = CmdB.ExecuteReader
                ' No ORDER BY follows the union, so rows arrive in whatever order the server
                ' returns them.
                ds.Tables("DTPenjualan").Clear()

                ' Each item line becomes one row, and the header amounts are repeated on every
                ' item of the same invoice. An invoice with three item lines yields three rows,
                ' each carrying the same tagihan, hdisca and payment values.
                While dr.Read
                    Dim sTrno, SNmSlpm, sTeam, snmCust, sJnsCust, sBranch As String
                    Dim stgl As DateTime
                    Dim NHccash, NHcebank, NHcCek, NHcCredit As Decimal
                    Dim NHdiscA, sltagihan, fsubTotal As Decimal
                    Dim NHQty, NHHarga, NHHargaT, NHdiscC, NHdiscAItm, NHtagihanItm As Decimal
                    Dim SNmBrg, Scolli As String

                    sTrno = strnmcode & "." & IIf(IsDBNull(dr("trno")), "", dr("trno"))
                    stgl = CType(dr("trdate"), DateTime)
                    SNmSlpm = IIf(IsDBNull(dr("nmsales")), "", dr("nmsales"))
                    sBranch = IIf(IsDBNull(dr("branch")), "", dr("branch"))
                    sJnsCust = IIf(IsDBNull(dr("type_cust")), "", dr("type_cust"))
                    snmCust = IIf(IsDBNull(dr("cd_cust")), "", dr("cd_cust"))
                    sltagihan = IIf(IsDBNull(dr("tagihan")), "", dr("tagihan"))
                    NHdiscA = IIf(IsDBNull(dr("hdisca")), "", dr("hdisca"))
                    fsubTotal = sltagihan + NHdiscA
                    NHccash = IIf(IsDBNull(dr("pay_cash")), "", dr("pay_cash"))
                    NHcebank = IIf(IsDBNull(dr("pay_ebank")), "", dr("pay_ebank"))
                    NHcCek = IIf(IsDBNull(dr("pay_Cek")), "", dr("pay_Cek"))
                    NHcCredit = IIf(IsDBNull(dr("pay_credit")), "", dr("pay_credit"))
                    sTeam = IIf(IsDBNull(dr("nama_Team")), "", dr("nama_Team"))
                    ' Item fields come from whichever detail table supplied the row; for trdinvfb
                    ' rows these are the aliased columns, such as to_MSISDN read as product.
                    SNmBrg = IIf(IsDBNull(dr("product")), "", dr("product"))
                    Scolli = IIf(IsDBNull(dr("Colli")), "", dr("Colli"))
                    NHQty = IIf(IsDBNull(dr("qty")), "", dr("qty"))
                    NHHarga = IIf(IsDBNull(dr("price")), "", dr("price"))
                    ' "disca" here is the item-level d.disca; the header discount has the distinct
                    ' alias hdisca, which keeps the two apart.
                    NHdiscC = IIf(IsDBNull(dr("disca")), "", dr("disca"))
                    ' tagihanItem is the alias for d.tagihan, keeping the item amount separate
                    ' from the header's tagihan.
                    NHtagihanItm = IIf(IsDBNull(dr("tagihanItem")), "", dr("tagihanItem"))
                    'DETAIL
                    Select Case sJnsCust.Trim
                        Case "1"
                            For m = 0 To DtCbg.Rows.Count - 1
                                If snmCust = DtCbg.Rows(m)(1) Then
                                    snmCust = DtCbg.Rows(m)(0)
                                    Exit For
                                End If
                            Next
                        Case "2"
                            For m = 0 To DtSup.Rows.Count - 1
                                If snmCust = DtSup.Rows(m)(1) Then
                                    snmCust = DtSup.Rows(m)(0)
                                    Exit For
                                End If
                            Next
                        Case "3"
                            For m = 0 To DtPlg.Rows.Count - 1
                                If snmCust = DtPlg.Rows(m)(1) Then
                                    snmCust = DtPlg.Rows(m)(0)
                                    Exit For
                                End If
                            Next
                        Case Else
                    End Select
                    ' The same 31-column layout as GLOBAL, except that columns 7–12 now carry
                    ' product, colli, qty, price, item discount and item tagihan.
                    Dim drow As DataRow = ds.Tables("DTPenjualan").NewRow
                    drow(0) = ""
                    drow(1) = SNmSlpm
                    drow(2) = ""
                    drow(3) = snmCust
                    drow(4) = ""
                    drow(5) = sTrno
                    drow(6) = stgl
                    drow(7) = SNmBrg
                    drow(8) = Scolli
                    drow(9) = NHQty
                    drow(10) = NHHarga
                    drow(11) = NHdiscC
                    drow(12) = NHtagihanItm
                    drow(13) = NHdiscA
                    drow(14) = fsubTotal
                    drow(15) = sltagihan
                    drow(16) = ""
                    drow(17) = ""
                    drow(18) = ""
                    drow(19) = ""
                    drow(20) = ""
                    drow(21) = ""
                    drow(22) = sBranch
                    drow(23) = ""
                    drow(24) = ""
                    drow(25) = NHccash
                    drow(26) = NHcebank
                    drow(27) = NHcCek
                    drow(28) = NHcCredit
                    drow(29) = ""
                    drow(30) = sTeam
                    ds.Tables("DTPenjualan").Rows.Add(drow)
                End While
                dr.Close()
            Catch myerror As Exception
                MessageBox.Show("Error code " & myerror.Message)
            End Try
            ' Runs whether or not the Try failed, so the connection is closed before the report is
            ' built.
            cn.Close()
            ' The detail report class receives the same dataset table and the same parameters as
            ' the global one.
            Dim rptsrvHpp As New RPTPjTunaiARTmDt
            Dim aWaktu, AUser As String
            Dim tglMulai, tglAkhir As Date
            Dim InvA, InvB As String
            ' Same printed-by stamp format as in the GLOBAL branch.
            aWaktu = "Printed by: " & strusr.ToUpper().Trim() & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            tglMulai = CDate(DTpTglA.Value.ToString("yyyy-MM-dd"))
            tglAkhir = CDate(DTpTglB.Value.ToString("yyyy-MM-dd"))
            InvA = TBoxInvA.Text
            InvB = TBoxInvB.Text

            rptsrvHpp.SetDataSource(ds)
            rptsrvHpp.SetParameterValue("strprinted", aWaktu)
            rptsrvHpp.SetParameterValue("tglmulai", tglMulai)
            rptsrvHpp.SetParameterValue("tglAkhir", tglAkhir)
            rptsrvHpp.SetParameterValue("InvA", InvA)
            rptsrvHpp.SetParameterValue("InvB", InvB)
            JCode = strnmcode
            rptsrvHpp.SetParameterValue("Jcode", JCode)
            CRptV.Visible = True
            ' Same disposal of the viewer's previous report as in the GLOBAL branch.
            If CRptV.ReportSource IsNot rptsrvHpp AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = rptsrvHpp
            ' Print and export buttons follow intPrint exactly as in the GLOBAL branch.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
            Me.Cursor = Cursors.Default
        Else
            ' Reached when CboTampilan is neither GLOBAL nor DETAIL; it asks the user to choose
            ' the global or detail report, and nothing is queried or shown.
            MsgBox("Pilih Menu Laporan Global Atau Detail")
        End If


    End Sub
End Class
