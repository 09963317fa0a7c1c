' Builds a cash-sales report for one branch and date range and shows it in the form's report
' viewer. cetakTunai_sl first turns the chosen team and salesperson into codes. From which
' invoice-range boxes and which salesperson are filled in, it picks one of four SQL filters. It
' then streams the matching rows into the DTPenjualan table of a new DSLapPenjualan, replacing
' team and customer codes with display values from the form's lookup tables. The GLOBAL view reads
' one row per invoice header, while the DETAIL view reads one row per invoice item with the header
' values repeated. The filled dataset and the filter values then go to a report object, which
' replaces whatever the viewer held before.
Imports MySql.Data.MySqlClient
Partial Public Class FrmPjTunaiPrint
    Inherits System.Windows.Forms.Form

#Region "PRINT"


    ''' <summary>
    ''' Does its work only when CboTampilan reads GLOBAL or DETAIL; any other text just shows a
    ''' message. Both branches share the same steps: open the connection, choose a query, fill
    ''' DTPenjualan row by row, close the connection, then bind the report and set the viewer's
    ''' print and export rights.
    ''' </summary>
    Private Sub cetakTunai_sl()
        Dim Acon As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim i, imSls, imteam, imsup, imcus, inte As Integer
        Dim DS As DSLapPenjualan
        Dim brkt, str1 As String
        Dim td1, td2 As String
        Dim brkttunai As String
        Dim brkdtunai As String


        Dim strnObat, strFar, strPplg As String
        Dim brktunai As String = ""
        Dim brkd As String = ""
        ' The connection comes from F_con using the shared server, user, password and database
        ' settings. It is opened only inside the Try of the chosen branch and closed after it.
        Acon = F_con(Strsvr, strusr, strpass, StrdbMain)
        ' A new dataset on each call means rows from an earlier report can never leak into this
        ' one.
        DS = New DSLapPenjualan

        ' Dates go to SQL as yyyy-MM-dd strings. BETWEEN includes both ends, so the first and last
        ' picked days are part of the range.
        td1 = DTpTglA.Value.ToString("yyyy-MM-dd")
        td2 = DTpTglB.Value.ToString("yyyy-MM-dd")
        ' Maps the chosen team text (column 0) to its code (column 2). When nothing matches,
        ' strTeam stays empty.
        strTeam = ""
        For i = 0 To DtTeam.Rows.Count - 1
            If CboTeam.Text = DtTeam.Rows(i).Item(0) Then
                strTeam = DtTeam.Rows(i).Item(2)
                Exit For
            End If
        Next
        ' Maps the chosen salesperson name (column 0) to its code (column 1). When the combo is
        ' blank or nothing matches, strSls stays empty, though the blank case never
        ' uses @sls.
        strSls = ""
        For imteam = 0 To DtSales.Rows.Count - 1
            If CboSales.Text = DtSales.Rows(imteam).Item(0) Then
                strSls = DtSales.Rows(imteam).Item(1)
                Exit For
            End If
        Next

        ' GLOBAL yields one dataset row per invoice header joined to its salesperson. It never
        ' touches the item tables.
        If CboTampilan.Text = "GLOBAL" Then
            Try
                Dim docnum, faktur, docmotor, garansi, nofakt As String
                Dim dttrm As DataRow
                Dim prosen, item, colly, qty, hrgsat, disc, jumlah As Decimal
                Dim CASH, EBANK, CEK, CREDIT, nmcust As Decimal
                Dim tglpot, tgdocnum, faktdate As Date
                Dim kdfaktur, nmsales, nopo, kdcust, kdarea, nmarea, remark, kdteam, nmteam, statuss As String
                Dim Cmd As MySqlCommand
                Dim Rd As MySqlDataReader
                Acon.Open() 'Open DB
                ' The invoice range counts only when both boxes hold non-blank text. If only one
                ' is filled, the range is ignored. Cases: no range and no salesperson filters by
                ' date only; salesperson only adds @sls; range only adds trno BETWEEN @invA AND
                ' @invB; both adds both. For example, InvA filled, InvB blank and no salesperson
                ' falls into the first case, a date-only report.
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboSales.Text.Trim = "" Then
                    brktunai = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    brktunai += "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`"
                    brktunai += "from trhinvfa a, master_sales b"
                    ' Headers are matched to master_sales by both branch and salesperson code, so
                    ' an invoice whose cd_sales has no master_sales row in the same branch is left
                    ' out.
                    brktunai += " where a.`branch`=b.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
                ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                    brktunai = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    brktunai += "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`"
                    brktunai += "from trhinvfa a, master_sales b"
                    brktunai += " where a.`branch`=b.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`cd_sales`= @sls AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
                ElseIf CboSales.Text.Trim = "" Then
                    brktunai = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    brktunai += "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`"
                    brktunai += "from trhinvfa a, master_sales b"
                    brktunai += " where a.`branch`=b.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
                Else
                    brktunai = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    brktunai += "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`"
                    brktunai += "from trhinvfa a, master_sales b"
                    brktunai += " where a.`branch`=b.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`cd_sales`= @sls AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
                End If

                ' Every query text gets all six parameters, so one block serves all four variants.
                ' @invA and @invB receive the raw box text, not trimmed.
                Cmd = New MySqlCommand(brktunai, Acon)
                Cmd.Parameters.AddWithValue("@branch", strgbra)
                Cmd.Parameters.AddWithValue("@sls", strSls)
                Cmd.Parameters.AddWithValue("@invA", TBoxInvA.Text)
                Cmd.Parameters.AddWithValue("@invB", TBoxInvB.Text)
                Cmd.Parameters.AddWithValue("@tgl1", td1)
                Cmd.Parameters.AddWithValue("@tgl2", td2)
                Rd = Cmd.ExecuteReader
                DS.Tables("DTPenjualan").Clear()
                Do While Rd.Read

                    ' The shown document number is strnmcode, a dot, then trno. For example, a
                    ' prefix P with trno 00123 gives P.00123.
                    docnum = strnmcode & "." & IIf(IsDBNull(Rd.Item("trno")) = True, "", Rd.Item("trno"))
                    faktdate = Rd.Item("trdate")
                    nmsales = IIf(IsDBNull(Rd.Item("nmsales")) = True, "", Rd.Item("nmsales"))
                    kdfaktur = IIf(IsDBNull(Rd.Item("branch")) = True, "", Rd.Item("branch"))
                    statuss = IIf(IsDBNull(Rd.Item("type_cust")) = True, "", Rd.Item("type_cust"))
                    kdcust = IIf(IsDBNull(Rd.Item("cd_cust")) = True, "", Rd.Item("cd_cust"))

                    ' jumlah is the header tagihan and disc is the header disca, read through the
                    ' hdisca alias. The alias keeps it apart from the disc alias given to top.
                    jumlah = IIf(IsDBNull(Rd.Item("tagihan")) = True, "", Rd.Item("tagihan"))
                    disc = IIf(IsDBNull(Rd.Item("hdisca")) = True, "", Rd.Item("hdisca"))
                    ' Column 14 gets the billed amount plus the header discount. For example,
                    ' tagihan 90000 with disca 10000 gives 100000.
                    nmcust = jumlah + disc
                    CASH = IIf(IsDBNull(Rd.Item("pay_cash")) = True, "", Rd.Item("pay_cash"))
                    EBANK = IIf(IsDBNull(Rd.Item("pay_ebank")) = True, "", Rd.Item("pay_ebank"))
                    CEK = IIf(IsDBNull(Rd.Item("pay_Cek")) = True, "", Rd.Item("pay_Cek"))
                    CREDIT = IIf(IsDBNull(Rd.Item("pay_credit")) = True, "", Rd.Item("pay_credit"))

                    ' Team codes are mapped back to names here, matching DtTeam column 2 and
                    ' taking column 0, the reverse of the lookup at the top. A blank team skips
                    ' the search, and an unmatched code is printed as the code itself.
                    kdteam = IIf(IsDBNull(Rd.Item("team")) = True, "", Rd.Item("team"))

                    If kdteam.Trim <> "" Then
                        For imteam = 0 To DtTeam.Rows.Count - 1
                            If kdteam = DtTeam.Rows(imteam).Item(2) Then
                                kdteam = DtTeam.Rows(imteam).Item(0)
                                Exit For
                            End If
                        Next
                    End If
                    ' type_cust decides which lookup table translates cd_cust: 1 uses DtCbg, 2
                    ' uses DtSup and 3 uses DtPlg, each matched on column 1 to give column 0. Any
                    ' other type, or a code that is not found, leaves the raw customer code in
                    ' place.
                    Select Case statuss.Trim
                        Case "1"
                            For imsup = 0 To DtCbg.Rows.Count - 1
                                If kdcust = DtCbg.Rows(imsup).Item(1) Then
                                    kdcust = DtCbg.Rows(imsup).Item(0)
                                    Exit For
                                End If
                            Next
                        Case "2"
                            For imsup = 0 To DtSup.Rows.Count - 1
                                If kdcust = DtSup.Rows(imsup).Item(1) Then
                                    kdcust = DtSup.Rows(imsup).Item(0)
                                    Exit For
                                End If
                            Next
                        Case "3"
                            For imsup = 0 To DtPlg.Rows.Count - 1
                                If kdcust = DtPlg.Rows(imsup).Item(1) Then
                                    kdcust = DtPlg.Rows(imsup).Item(0)
                                    Exit For
                                End If
                            Next
                    End Select

                    ' The row is filled by position across columns 0 to 30, so this order must
                    ' follow the DTPenjualan schema. The DETAIL branch uses the same layout. In
                    ' GLOBAL the item columns 7 to 12 stay blank or zero.
                    dttrm = DS.Tables("DTPenjualan").NewRow
                    dttrm(0) = ""
                    dttrm(1) = nmsales
                    dttrm(2) = ""
                    dttrm(3) = kdcust
                    dttrm(4) = ""
                    dttrm(5) = docnum
                    dttrm(6) = faktdate
                    dttrm(7) = ""
                    dttrm(8) = ""
                    dttrm(9) = 0
                    dttrm(10) = 0
                    dttrm(11) = 0
                    dttrm(12) = 0
                    dttrm(13) = disc
                    dttrm(14) = nmcust
                    dttrm(15) = jumlah
                    dttrm(16) = ""
                    dttrm(17) = ""
                    dttrm(18) = ""
                    dttrm(19) = ""
                    dttrm(20) = ""
                    dttrm(21) = ""
                    ' Column 22 holds the branch value from the header row.
                    dttrm(22) = kdfaktur
                    dttrm(23) = ""
                    dttrm(24) = ""
                    dttrm(25) = CASH
                    dttrm(26) = EBANK
                    dttrm(27) = CEK
                    dttrm(28) = CREDIT
                    dttrm(29) = ""
                    ' Column 30 holds the team name found above, or the raw team code when no
                    ' match was found.
                    dttrm(30) = kdteam
                    DS.Tables("DTPenjualan").Rows.Add(dttrm)
                Loop
                ' On an error the reader is left as it was; the Catch only shows a message.
                Rd.Close()

            Catch ex As Exception
                ' After the message, execution goes on to close the connection and build the
                ' report from whatever rows were added before the failure. An error partway
                ' through therefore gives a partial report, not an empty one.
                MessageBox.Show("Error code " & ex.Message)
            End Try
            ' This sits outside the Try so the connection is closed whether the read succeeded or
            ' failed.
            Acon.Close() 'close DB
            ' RPTPjTunaiTmGl is the header-level layout that matches the GLOBAL rows.
            Dim cRpt As New RPTPjTunaiTmGl
            Dim strprinted, strperiode, strtgl1, strtgl2, faktura, fakturb As String
            Dim Tgl1, Tgl2 As Date
            ' The stamp is the user name in upper case, then the date as yyyyMMdd with month and
            ' day padded to two digits. Hours, minutes and seconds are padded too, so 09:05:03
            ' prints as 090503.
            strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & "" & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & "" & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & "" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & "" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            ' The formatted string is converted back into a Date, so the parameter holds the
            ' picked day at midnight with the time of day dropped.
            Tgl1 = DTpTglA.Value.ToString("yyyy-MM-dd")
            Tgl2 = DTpTglB.Value.ToString("yyyy-MM-dd")
            ' The report receives the invoice boxes as typed, even when one of them was blank and
            ' the range was ignored in the query.
            faktura = TBoxInvA.Text
            fakturb = TBoxInvB.Text
            cRpt.SetDataSource(DS)
            cRpt.SetParameterValue("strprinted", strprinted)
            cRpt.SetParameterValue("tglmulai", Tgl1)
            cRpt.SetParameterValue("tglAkhir", Tgl2)
            cRpt.SetParameterValue("InvA", faktura)
            cRpt.SetParameterValue("InvB", fakturb)
            ' JCode is a shared field set to the same prefix used in docnum, so the report and the
            ' rows agree on it.
            JCode = strnmcode
            cRpt.SetParameterValue("Jcode", JCode)
            CRptV.Visible = True
            ' The earlier report object is disposed before it is replaced, so repeated runs do not
            ' keep old report documents alive. The check against cRpt avoids disposing the one
            ' about to be shown.
            If CRptV.ReportSource IsNot cRpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = cRpt
            ' Only intPrint equal to 1 enables printing and exporting; any other value makes the
            ' report view-only.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
            ' The wait cursor set at the start is reset here, and again at the end of the DETAIL
            ' branch.
            Me.Cursor = Cursors.Default
        ElseIf CboTampilan.Text = "DETAIL" Then
            Try
                Dim docnum, faktur, docmotor, garansi, nofakt As String
                Dim dttrm As DataRow
                Dim prosen, item, colly, qty, hrgsat, disc, jumlah, DISCARP, totalitem As Decimal
                Dim CASH, EBANK, CEK, CREDIT, nmcust As Decimal
                Dim tglpot, tgdocnum, faktdate As Date
                Dim kdfaktur, nmsales, nopo, kdcust, kdarea, nmarea, remark, kdteam, nmteam, statuss As String
                Dim Cmd As MySqlCommand
                Dim Rd As MySqlDataReader
                Acon.Open() 'Open DB
                ' DETAIL joins each header to its items in two detail tables and merges them with
                ' UNION ALL. The second half renames to_MSISDN, disc_type, noref1 and Bayar to
                ' product, colli, location and price so that the loop reads both halves under the
                ' same names. UNION ALL rather than UNION keeps fully identical rows.
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboSales.Text.Trim = "" Then
                    ' The same four filter cases as GLOBAL apply here, and each filter is repeated
                    ' in both halves of the union so that the two item tables are filtered alike.
                    brkd = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    brkd += "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    brkd += "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    brkd += "from trhinvfa a, master_sales b, trdinvfa d"
                    ' The joins are inner joins on branch and trno. An invoice with no items in
                    ' either trdinvfa or trdinvfb does not appear in DETAIL at all, though GLOBAL
                    ' would list it.
                    brkd += " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) UNION ALL "
                    brkd += "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    brkd += "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    brkd += "d.to_MSISDN AS product,d.`disc_type` AS `colli`,d.`noref1` AS `location`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    brkd += "from trhinvfa a, master_sales b, trdinvfb d"
                    ' The union has no ORDER BY, so this query does not fix the order in which
                    ' rows reach DTPenjualan.
                    brkd += " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND (a.`trdate` BETWEEN @tgl1 AND @tgl2)"
                ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                    brkd = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    brkd += "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    brkd += "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    brkd += "from trhinvfa a, master_sales b, trdinvfa d"
                    brkd += " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND a.`cd_sales` = @sls AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) UNION ALL "
                    brkd += "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    brkd += "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    brkd += "d.to_MSISDN AS product,d.`disc_type` AS `colli`,d.`noref1` AS `location`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    brkd += "from trhinvfa a, master_sales b, trdinvfb d"
                    brkd += " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND a.`cd_sales` = @sls AND (a.`trdate` BETWEEN @tgl1 AND @tgl2)"
                ElseIf CboSales.Text.Trim = "" Then
                    brkd = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    brkd += "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    brkd += "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    brkd += "from trhinvfa a, master_sales b, trdinvfa d"
                    brkd += " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) UNION ALL "
                    brkd += "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    brkd += "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    brkd += "d.to_MSISDN AS product,d.`disc_type` AS `colli`,d.`noref1` AS `location`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    brkd += "from trhinvfa a, master_sales b, trdinvfb d"
                    brkd += " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @tgl1 AND @tgl2)"
                Else
                    brkd = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    brkd += "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    brkd += "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    brkd += "from trhinvfa a, master_sales b, trdinvfa d"
                    brkd += " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND a.`cd_sales` = @sls AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) UNION ALL "
                    brkd += "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    brkd += "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    brkd += "d.to_MSISDN AS product,d.`disc_type` AS `colli`,d.`noref1` AS `location`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    brkd += "from trhinvfa a, master_sales b, trdinvfb d"
                    brkd += " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND a.`cd_sales` = @sls AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @tgl1 AND @tgl2)"

                End If

                Cmd = New MySqlCommand(brkd, Acon)
                Cmd.Parameters.AddWithValue("@branch", strgbra)
                ' Here @sls gets strSls with a trailing space added; the GLOBAL branch passes
                ' strSls unchanged.
                Cmd.Parameters.AddWithValue("@sls", strSls & " ")
                Cmd.Parameters.AddWithValue("@invA", TBoxInvA.Text)
                Cmd.Parameters.AddWithValue("@invB", TBoxInvB.Text)
                Cmd.Parameters.AddWithValue("@tgl1", td1)
                Cmd.Parameters.AddWithValue("@tgl2", td2)
                Rd = Cmd.ExecuteReader
                DS.Tables("DTPenjualan").Clear()
                ' Each reader row is one item. The header fields read below are the same on every
                ' item of the same invoice.
                Do While Rd.Read
                    docnum = strnmcode & "." & IIf(IsDBNull(Rd.Item("trno")) = True, "", Rd.Item("trno"))
                    faktdate = Rd.Item("trdate")
                    nmsales = IIf(IsDBNull(Rd.Item("nmsales")) = True, "", Rd.Item("nmsales"))
                    kdfaktur = IIf(IsDBNull(Rd.Item("branch")) = True, "", Rd.Item("branch"))
                    statuss = IIf(IsDBNull(Rd.Item("type_cust")) = True, "", Rd.Item("type_cust"))
                    kdcust = IIf(IsDBNull(Rd.Item("cd_cust")) = True, "", Rd.Item("cd_cust"))

                    jumlah = IIf(IsDBNull(Rd.Item("tagihan")) = True, "", Rd.Item("tagihan"))
                    disc = IIf(IsDBNull(Rd.Item("hdisca")) = True, "", Rd.Item("hdisca"))
                    nmcust = jumlah + disc
                    CASH = IIf(IsDBNull(Rd.Item("pay_cash")) = True, "", Rd.Item("pay_cash"))
                    EBANK = IIf(IsDBNull(Rd.Item("pay_ebank")) = True, "", Rd.Item("pay_ebank"))
                    CEK = IIf(IsDBNull(Rd.Item("pay_Cek")) = True, "", Rd.Item("pay_Cek"))
                    CREDIT = IIf(IsDBNull(Rd.Item("pay_credit")) = True, "", Rd.Item("pay_credit"))


                    ' product and colli come from the real columns in trdinvfa, or from to_MSISDN
                    ' and disc_type in trdinvfb through the union aliases.
                    docmotor = IIf(IsDBNull(Rd.Item("product")) = True, "", Rd.Item("product"))
                    remark = IIf(IsDBNull(Rd.Item("Colli")) = True, "", Rd.Item("Colli"))

                    ' These are item-level values: quantity, unit price, the item's disca and the
                    ' item's own tagihan, aliased tagihanItem so it does not clash with the header
                    ' tagihan.
                    qty = IIf(IsDBNull(Rd.Item("qty")) = True, "", Rd.Item("qty"))
                    hrgsat = IIf(IsDBNull(Rd.Item("price")) = True, "", Rd.Item("price"))
                    DISCARP = IIf(IsDBNull(Rd.Item("disca")) = True, "", Rd.Item("disca"))
                    totalitem = IIf(IsDBNull(Rd.Item("tagihanItem")) = True, "", Rd.Item("tagihanItem"))

                    kdteam = IIf(IsDBNull(Rd.Item("team")) = True, "", Rd.Item("team"))


                    ' This uses the same team-name mapping as GLOBAL: a blank code skips the
                    ' search and an unmatched code stays as it is.
                    If kdteam.Trim <> "" Then
                        For imteam = 0 To DtTeam.Rows.Count - 1
                            If kdteam = DtTeam.Rows(imteam).Item(2) Then
                                kdteam = DtTeam.Rows(imteam).Item(0)
                                Exit For
                            End If
                        Next
                    End If
                    ' This uses the same customer lookup by type_cust as GLOBAL, with the same
                    ' fallback to the raw code.
                    Select Case statuss.Trim
                        Case "1"
                            For imsup = 0 To DtCbg.Rows.Count - 1
                                If kdcust = DtCbg.Rows(imsup).Item(1) Then
                                    kdcust = DtCbg.Rows(imsup).Item(0)
                                    Exit For
                                End If
                            Next
                        Case "2"
                            For imsup = 0 To DtSup.Rows.Count - 1
                                If kdcust = DtSup.Rows(imsup).Item(1) Then
                                    kdcust = DtSup.Rows(imsup).Item(0)
                                    Exit For
                                End If
                            Next
                        Case "3"
                            For imsup = 0 To DtPlg.Rows.Count - 1
                                If kdcust = DtPlg.Rows(imsup).Item(1) Then
                                    kdcust = DtPlg.Rows(imsup).Item(0)
                                    Exit For
                                End If
                            Next
                    End Select
                    ' Columns 7 to 12 now carry item values. Columns 13 to 15 and 25 to 28 still
                    ' carry header values, repeated on each item row. For example, an invoice with
                    ' three items and tagihan 90000 puts 90000 in column 15 on all three rows, so
                    ' summing that column over rows counts the invoice three times.
                    dttrm = DS.Tables("DTPenjualan").NewRow
                    dttrm(0) = ""
                    dttrm(1) = nmsales
                    dttrm(2) = ""
                    dttrm(3) = kdcust
                    dttrm(4) = ""
                    dttrm(5) = docnum
                    dttrm(6) = faktdate
                    dttrm(7) = docmotor
                    dttrm(8) = remark
                    dttrm(9) = qty
                    dttrm(10) = hrgsat
                    dttrm(11) = DISCARP
                    dttrm(12) = totalitem
                    dttrm(13) = disc
                    dttrm(14) = nmcust
                    dttrm(15) = jumlah
                    dttrm(16) = ""
                    dttrm(17) = ""
                    dttrm(18) = ""
                    dttrm(19) = ""
                    dttrm(20) = ""
                    dttrm(21) = ""
                    dttrm(22) = kdfaktur
                    dttrm(23) = ""
                    dttrm(24) = ""
                    dttrm(25) = CASH
                    dttrm(26) = EBANK
                    dttrm(27) = CEK
                    dttrm(28) = CREDIT
                    dttrm(29) = ""
                    dttrm(30) = kdteam
                    DS.Tables("DTPenjualan").Rows.Add(dttrm)
                Loop
                Rd.Close()
            Catch ex As Exception
                MessageBox.Show("Error code " & ex.Message)
            End Try

            Acon.Close() 'close DB
            ' RPTPjTunaiTmDt is the item-level layout that matches the DETAIL rows. It is bound
            ' with the same parameters as the GLOBAL report.
            Dim cRpt As New RPTPjTunaiTmDt
            Dim strprinted As String
            Dim strtgl1, strtgl2, faktura, fakturb As String
            Dim Tgl1, Tgl2 As Date
            ' The printed-by stamp is built as in GLOBAL: the upper-case user name, then the
            ' padded date and time.
            strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & "" & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & "" & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & "" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & "" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            Tgl1 = DTpTglA.Value.ToString("yyyy-MM-dd")
            Tgl2 = DTpTglB.Value.ToString("yyyy-MM-dd")
            faktura = TBoxInvA.Text
            fakturb = TBoxInvB.Text
            cRpt.SetDataSource(DS)
            cRpt.SetParameterValue("strprinted", strprinted)
            cRpt.SetParameterValue("tglmulai", Tgl1)
            cRpt.SetParameterValue("tglAkhir", Tgl2)
            cRpt.SetParameterValue("InvA", faktura)
            cRpt.SetParameterValue("InvB", fakturb)
            JCode = strnmcode
            cRpt.SetParameterValue("Jcode", JCode)
            CRptV.Visible = True
            ' As in GLOBAL, the previous report source is disposed before the new one is shown.
            If CRptV.ReportSource IsNot cRpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = cRpt
            ' The same intPrint rule as GLOBAL decides whether the print and export buttons are
            ' shown.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
            Me.Cursor = Cursors.Default
        Else
            ' Any view other than GLOBAL or DETAIL reaches here. No query runs and the viewer is
            ' left unchanged.
            MsgBox("Pilih Menu Laporan Global Atau Detail")
        End If


    End Sub

#End Region


End Class
