' Builds a sales report of cash, bank, cheque and credit payments for one branch and date range,
' and shows it in the Crystal Reports viewer CRptV. The display choice decides the grain: GLOBAL
' gives one row per invoice header, and DETAIL gives one row per item line drawn from two detail
' tables joined with UNION ALL. Each path picks one of four SQL texts, depending on whether both
' invoice-number boxes and the salesperson box are filled. It then binds the same six parameters
' and reads the rows. Team codes and customer codes are swapped for display values from the
' DtTeam, DtCbg, DtSup and DtPlg tables, and each row goes into the DTPenjualan table of a
' DSLapPenjualan dataset. That dataset, the print timestamp, the period, the invoice range and
' JCode are then handed to the report object before it is placed in the viewer.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class FrmPjTunaiPrint
    Inherits Form

    ''' <summary>
    ''' Reads every filter from the form's controls and branches on CboTampilan.Text. Any text other
    ''' than GLOBAL or DETAIL ends in a message box, and no query runs.
    ''' </summary>
    Private Sub cetakTunaiAR_sl()
        Dim Myconn As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim tglA, tglB As String
        Dim stradd, stradd1 As String
        stradd = "" : stradd1 = ""
        ' The connection returned by F_con replaces the one created above. Each display branch
        ' opens it inside its own Try and closes it after the Catch.
        Myconn = F_con(Strsvr, strusr, strpass, StrdbMain)

        ' A fresh dataset on every call. Its DTPenjualan table is the sole data source handed to
        ' whichever report class is shown.
        Dim dts As New DSLapPenjualan
        Dim a, x As Integer

        ' Formatting to yyyy-MM-dd drops the picker's time of day, so the BETWEEN filters compare
        ' against plain date text, and both ends of the range are included.
        tglA = DTpTglA.Value.ToString("yyyy-MM-dd")
        tglB = DTpTglB.Value.ToString("yyyy-MM-dd")
        ' Finds the team by its display text in column 0 and keeps the code from column 2. The
        ' first match wins. With no match, strTeam stays empty.
        ' None of the queries below filter by team.
        strTeam = ""
        For x = 0 To DtTeam.Rows.Count - 1
            If CboTeam.Text = DtTeam.Rows(x).Item(0) Then
                strTeam = DtTeam.Rows(x).Item(2)
                Exit For
            End If
        Next
        ' Same lookup for the salesperson: column 0 is matched and column 1 becomes @sales. With
        ' no match, strSls stays empty.
        strSls = ""
        For a = 0 To DtSales.Rows.Count - 1
            If CboSales.Text = DtSales.Rows(a).Item(0) Then
                strSls = DtSales.Rows(a).Item(1)
                Exit For
            End If
        Next

        'validasi
        If CboTampilan.Text = "GLOBAL" Then
            Try
                Myconn.Open()
                ' The invoice range counts as given only when both boxes are non-blank. Four cases
                ' follow. With the range incomplete and no salesperson, the query filters on date
                ' alone. With the range incomplete and a salesperson, it adds @sales. With the
                ' range given and no salesperson, it adds the trno range. With both given, it adds
                ' both. The salesperson test reads CboSales.Text, not strSls, so text that matched
                ' no DtSales row still adds the @sales filter with an empty value.
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboSales.Text.Trim = "" Then
                    stradd = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    stradd &= "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`"
                    ' The comma join plus the WHERE conditions acts as an inner join. An invoice
                    ' whose cd_sales has no master_sales row in the same branch is left out of the
                    ' report.
                    stradd &= "from trhinvfa a, master_sales b"
                    stradd &= " where a.`branch`=b.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"

                ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                    stradd = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    stradd &= "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`"
                    stradd &= "from trhinvfa a, master_sales b"
                    stradd &= " where a.`branch`=b.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`cd_sales`= @sales AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"

                ElseIf CboSales.Text.Trim = "" Then
                    stradd = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    stradd &= "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`"
                    stradd &= "from trhinvfa a, master_sales b"
                    ' Both invoice numbers are inclusive ends of the range, and the date range
                    ' still applies on top of it.
                    stradd &= " where a.`branch`=b.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"

                Else
                    stradd = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    stradd &= "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`"
                    stradd &= "from trhinvfa a, master_sales b"
                    stradd &= " where a.`branch`=b.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`cd_sales`= @sales AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"

                End If

                ' All six parameters are bound whichever SQL text was chosen, so every branch
                ' above can reference any of them without its own binding code.
                Dim cmd As New MySqlCommand(stradd, Myconn) '' QUERY GLOBAL
                ' strgbra restricts every query, in both display modes, to one branch.
                cmd.Parameters.AddWithValue("@branch", strgbra)
                cmd.Parameters.AddWithValue("@sales", strSls)
                cmd.Parameters.AddWithValue("@invA", TBoxInvA.Text)
                cmd.Parameters.AddWithValue("@invB", TBoxInvB.Text)
                cmd.Parameters.AddWithValue("@tglA", tglA)
                cmd.Parameters.AddWithValue("@tglB", tglB)
                Dim dtrx As MySqlDataReader = cmd.ExecuteReader
                dts.Tables("DTPenjualan").Clear()
                Dim tgl As Date
                ' These locals live inside the Try. This strTeam is a separate variable from the
                ' one filled by the team lookup before the queries, so assigning it per row leaves
                ' that earlier value untouched.
                Dim nmCodeGrp, nmSales, tipeCust, codeCust, cabang, strTeam As String
                Dim tunai, bank, kredit, cek, hDisc, grntotal, total As Decimal
                While dtrx.Read
                    ' The invoice label is the strnmcode prefix, a dot, and trno. For example, a
                    ' prefix of P and a trno of 123 give "P.123". A null trno gives "P.".
                    nmCodeGrp = strnmcode & "." & IIf(IsDBNull(dtrx.Item("trno")) = True, "", dtrx.Item("trno"))
                    ' CDate of a null trdate throws. The Catch then stops the loop, and the report
                    ' still shows the rows added so far.
                    tgl = CDate(dtrx.Item("trdate"))
                    nmSales = IIf(IsDBNull(dtrx.Item("nmsales")) = True, "", dtrx.Item("nmsales"))
                    cabang = IIf(IsDBNull(dtrx.Item("branch")) = True, "", dtrx.Item("branch"))

                    'customer
                    tipeCust = IIf(IsDBNull(dtrx.Item("type_cust")) = True, "", dtrx.Item("type_cust"))
                    codeCust = IIf(IsDBNull(dtrx.Item("cd_cust")) = True, "", dtrx.Item("cd_cust"))
                    grntotal = IIf(IsDBNull(dtrx.Item("tagihan")) = True, "", dtrx.Item("tagihan"))
                    hDisc = IIf(IsDBNull(dtrx.Item("hdisca")) = True, "", dtrx.Item("hdisca"))
                    ' The column 14 amount is tagihan plus the header discount hdisca. For
                    ' example, tagihan 900 and hdisca 100 put 1000 in column 14, 100 in column 13
                    ' and 900 in column 15.
                    total = grntotal + hDisc
                    tunai = IIf(IsDBNull(dtrx.Item("pay_cash")) = True, "", dtrx.Item("pay_cash"))
                    bank = IIf(IsDBNull(dtrx.Item("pay_ebank")) = True, "", dtrx.Item("pay_ebank"))
                    cek = IIf(IsDBNull(dtrx.Item("pay_Cek")) = True, "", dtrx.Item("pay_Cek"))
                    kredit = IIf(IsDBNull(dtrx.Item("pay_credit")) = True, "", dtrx.Item("pay_credit"))
                    ' The team code from master_sales is turned back into its display text: the
                    ' code is matched against DtTeam column 2, and column 0 is taken. This
                    ' reverses the lookup done on the combo before the query. An empty or
                    ' unmatched code is printed as it stands.
                    strTeam = IIf(IsDBNull(dtrx.Item("team")) = True, "", dtrx.Item("team"))
                    If strTeam.Trim <> "" Then
                        For c As Integer = 0 To DtTeam.Rows.Count - 1
                            If strTeam = DtTeam.Rows(c).Item(2) Then
                                strTeam = DtTeam.Rows(c).Item(0)
                                Exit For
                            End If
                        Next
                    End If
                    ' type_cust picks the lookup table. "1" uses DtCbg, "2" uses DtSup and "3"
                    ' uses DtPlg. Each matches cd_cust against column 1 and replaces it with
                    ' column 0, and the first match wins. Any other type, or no match, keeps the
                    ' raw cd_cust.
                    Select Case tipeCust.Trim
                        Case "1"
                            For kode As Integer = 0 To DtCbg.Rows.Count - 1
                                If codeCust = DtCbg.Rows(kode).Item(1) Then
                                    codeCust = DtCbg.Rows(kode).Item(0)
                                    Exit For
                                End If
                            Next
                        Case "2"
                            For kode As Integer = 0 To DtSup.Rows.Count - 1
                                If codeCust = DtSup.Rows(kode).Item(1) Then
                                    codeCust = DtSup.Rows(kode).Item(0)
                                    Exit For
                                End If
                            Next
                        Case "3"
                            For kode As Integer = 0 To DtPlg.Rows.Count - 1
                                If codeCust = DtPlg.Rows(kode).Item(1) Then
                                    codeCust = DtPlg.Rows(kode).Item(0)
                                    Exit For
                                End If
                            Next
                    End Select

                    ' Cells are set by position, so the order must match the DTPenjualan column
                    ' layout that both report classes read. Unused text cells get empty strings.
                    Dim objrow As DataRow = dts.Tables("DTPenjualan").NewRow
                    objrow(0) = ""
                    objrow(1) = nmSales
                    objrow(2) = ""
                    objrow(3) = codeCust
                    objrow(4) = ""
                    objrow(5) = nmCodeGrp
                    objrow(6) = tgl
                    objrow(7) = ""
                    objrow(8) = ""
                    ' Columns 9 to 12 hold per-item quantity and amounts in DETAIL. GLOBAL has no
                    ' item lines, so they are zero here, and columns 7 and 8 stay empty.
                    objrow(9) = 0
                    objrow(10) = 0
                    objrow(11) = 0
                    objrow(12) = 0
                    objrow(13) = hDisc
                    objrow(14) = total
                    objrow(15) = grntotal
                    objrow(16) = ""
                    objrow(17) = ""
                    objrow(18) = ""
                    objrow(19) = ""
                    objrow(20) = ""
                    objrow(21) = ""
                    objrow(22) = cabang
                    objrow(23) = ""
                    objrow(24) = ""
                    objrow(25) = tunai
                    objrow(26) = bank
                    objrow(27) = cek
                    objrow(28) = kredit
                    objrow(29) = ""
                    objrow(30) = strTeam

                    dts.Tables("DTPenjualan").Rows.Add(objrow)
                End While
                ' The reader is closed before Myconn.Close below, because the connection cannot be
                ' reused while a reader is open on it.
                dtrx.Close()
            Catch myerror As Exception
                MessageBox.Show("Error code " & myerror.Message)
            End Try
            Myconn.Close()

            ' RPTPjTunaiARTmGl is the layout for header rows. DETAIL uses RPTPjTunaiARTmDt with
            ' the same parameter names.
            Dim R_Report As New RPTPjTunaiARTmGl
            Dim PrdTglA, PrdTglB As Date
            Dim InvA, Invb As String
            Dim StrPrinted As String
            ' The date and time parts are padded to two digits. So 9:05:07 prints as "090507", and
            ' different times print differently.
            StrPrinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
            ' Round-tripping through the yyyy-MM-dd string gives a Date at midnight, so the
            ' report's period parameters carry no time of day.
            PrdTglA = CDate(DTpTglA.Value.ToString("yyyy-MM-dd"))
            PrdTglB = CDate(DTpTglB.Value.ToString("yyyy-MM-dd"))
            InvA = TBoxInvA.Text
            Invb = TBoxInvB.Text


            ' The whole dataset is passed in, and the report reads its DTPenjualan table.
            R_Report.SetDataSource(dts)
            R_Report.SetParameterValue("strprinted", StrPrinted)
            R_Report.SetParameterValue("tglmulai", PrdTglA)
            R_Report.SetParameterValue("tglAkhir", PrdTglB)
            R_Report.SetParameterValue("InvA", InvA)
            R_Report.SetParameterValue("InvB", Invb)

            ' JCode is a shared field. It is set to the same prefix used in the invoice labels, so
            ' the report's Jcode parameter matches the "prefix.trno" values.
            JCode = strnmcode
            R_Report.SetParameterValue("Jcode", JCode)
            CRptV.Visible = True
            ' Disposes the report the viewer showed before, when there is one and it is
            ' disposable. Each run creates a new report object, so without this, earlier report
            ' documents would stay open until collected.
            If CRptV.ReportSource IsNot R_Report AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = R_Report
            ' intPrint = 1 enables both printing and exporting in the viewer. Any other value
            ' hides both buttons, and the report stays view-only.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If

            ' Resets the wait cursor set at the start once the report is in the viewer.
            Me.Cursor = Cursors.Default

        ElseIf CboTampilan.Text = "DETAIL" Then
            ' These strTeam and the other locals hide any fields of the same name for the rest of
            ' the DETAIL branch, so the per-row team text here leaves the earlier team lookup
            ' result unchanged.
            Dim nmCodeGrp, nmSales, tipeCust, codeCust, cabang, strTeam, nmprod, kat As String
            Dim Qty, hDisc, grntotal, disc, hrgNett, tunai, bank, kredit, cek, HrgTot, qty0 As Decimal

            Try
                Myconn.Open()
                ' Same four-way choice as in GLOBAL. Each filter is written into both halves of
                ' the UNION ALL, so lines from trdinvfa and from trdinvfb face the same header
                ' conditions.
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboSales.Text.Trim = "" Then
                    stradd1 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    stradd1 &= "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    ' tagihanItem keeps the line amount apart from the header tagihan. The header
                    ' top is also aliased disc, but the reader takes item values through disca and
                    ' tagihanItem and never reads disc.
                    stradd1 &= "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    ' The three-way comma join needs a matching salesperson and at least one
                    ' detail line in the same branch. A header with no lines gives no row, and a
                    ' header with three lines gives three rows that repeat the header values.
                    stradd1 &= "from trhinvfa a, master_sales b, trdinvfa d"
                    ' UNION ALL, not UNION, so two detail lines identical in every selected column
                    ' both stay. The trdinvfb half renames its columns to match the first
                    ' SELECT, whose names the reader uses. There is no ORDER BY, so row order is
                    ' not fixed.
                    stradd1 &= " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "
                    stradd1 &= "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    stradd1 &= "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    ' trdinvfb lines are mapped into the trdinvfa shape: to_MSISDN becomes
                    ' product, disc_type becomes colli, noref1 becomes location and Bayar becomes
                    ' price. Their item values then land in the same report columns.
                    stradd1 &= "d.to_MSISDN AS product,d.`disc_type` AS `colli`,d.`noref1` AS `location`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    stradd1 &= "from trhinvfa a, master_sales b, trdinvfb d"
                    stradd1 &= " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND (a.`trdate` BETWEEN @tglA AND @tglB)"
                ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                    stradd1 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    stradd1 &= "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    stradd1 &= "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    stradd1 &= "from trhinvfa a, master_sales b, trdinvfa d"
                    stradd1 &= " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND a.`cd_sales` = @sales AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "
                    stradd1 &= "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    stradd1 &= "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    stradd1 &= "d.to_MSISDN AS product,d.`disc_type` AS `colli`,d.`noref1` AS `location`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    stradd1 &= "from trhinvfa a, master_sales b, trdinvfb d"
                    stradd1 &= " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND a.`cd_sales` = @sales AND (a.`trdate` BETWEEN @tglA AND @tglB)"
                ElseIf CboSales.Text.Trim = "" Then
                    stradd1 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    stradd1 &= "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    stradd1 &= "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    stradd1 &= "from trhinvfa a, master_sales b, trdinvfa d"
                    stradd1 &= " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "
                    stradd1 &= "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    stradd1 &= "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    stradd1 &= "d.to_MSISDN AS product,d.`disc_type` AS `colli`,d.`noref1` AS `location`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    stradd1 &= "from trhinvfa a, master_sales b, trdinvfb d"
                    stradd1 &= " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @tglA AND @tglB)"
                Else
                    stradd1 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    stradd1 &= "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    stradd1 &= "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    stradd1 &= "from trhinvfa a, master_sales b, trdinvfa d"
                    stradd1 &= " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND a.`cd_sales` = @sales AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "
                    stradd1 &= "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    stradd1 &= "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    stradd1 &= "d.to_MSISDN AS product,d.`disc_type` AS `colli`,d.`noref1` AS `location`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    stradd1 &= "from trhinvfa a, master_sales b, trdinvfb d"
                    stradd1 &= " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND a.`cd_sales` = @sales AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @tglA AND @tglB)"
                End If
                ' As in GLOBAL, all six parameters are bound whichever of the four texts was
                ' built. In each text the same names appear in both halves of the union.
                Dim cmd As New MySqlCommand(stradd1, Myconn)
                cmd.Parameters.AddWithValue("@branch", strgbra)
                cmd.Parameters.AddWithValue("@sales", strSls)
                cmd.Parameters.AddWithValue("@invA", TBoxInvA.Text)
                cmd.Parameters.AddWithValue("@invB", TBoxInvB.Text)
                cmd.Parameters.AddWithValue("@tglA", tglA)
                cmd.Parameters.AddWithValue("@tglB", tglB)
                Dim dtrx As MySqlDataReader = cmd.ExecuteReader

                ' The table is cleared just before reading, so it holds nothing but the rows of
                ' this query.
                dts.Tables("DTPenjualan").Clear()
                Dim tgl As Date
                While dtrx.Read

                    'pemanggilan data dari databae ke variabel local
                    nmCodeGrp = strnmcode & "." & IIf(IsDBNull(dtrx.Item("trno")) = True, "", dtrx.Item("trno"))
                    ' As in GLOBAL, a null trdate makes CDate throw, the Catch ends the loop, and
                    ' the rows added so far still reach the report.
                    tgl = CDate(dtrx.Item("trdate"))
                    nmSales = IIf(IsDBNull(dtrx.Item("nmsales")) = True, "", dtrx.Item("nmsales"))
                    cabang = IIf(IsDBNull(dtrx.Item("branch")) = True, "", dtrx.Item("branch"))

                    'customer
                    tipeCust = IIf(IsDBNull(dtrx.Item("type_cust")) = True, "", dtrx.Item("type_cust"))
                    codeCust = IIf(IsDBNull(dtrx.Item("cd_cust")) = True, "", dtrx.Item("cd_cust"))
                    grntotal = IIf(IsDBNull(dtrx.Item("tagihan")) = True, "", dtrx.Item("tagihan"))
                    hDisc = IIf(IsDBNull(dtrx.Item("hdisca")) = True, "", dtrx.Item("hdisca"))
                    ' qty0 receives the header figure tagihan plus hdisca, the same value GLOBAL
                    ' puts in column 14. It is repeated on every line of one invoice: an invoice
                    ' with tagihan 900, hdisca 100 and two lines gives two rows that each carry
                    ' 1000.
                    qty0 = grntotal + hDisc
                    tunai = IIf(IsDBNull(dtrx.Item("pay_cash")) = True, "", dtrx.Item("pay_cash"))
                    bank = IIf(IsDBNull(dtrx.Item("pay_ebank")) = True, "", dtrx.Item("pay_ebank"))
                    cek = IIf(IsDBNull(dtrx.Item("pay_Cek")) = True, "", dtrx.Item("pay_Cek"))
                    kredit = IIf(IsDBNull(dtrx.Item("pay_credit")) = True, "", dtrx.Item("pay_credit"))
                    'barang
                    nmprod = IIf(IsDBNull(dtrx.Item("product")) = True, "", dtrx.Item("product"))
                    kat = IIf(IsDBNull(dtrx.Item("Colli")) = True, "", dtrx.Item("Colli"))
                    Qty = IIf(IsDBNull(dtrx.Item("qty")) = True, "", dtrx.Item("qty"))
                    ' price holds trdinvfa.price or the trdinvfb Bayar value renamed by the second
                    ' half of the query.
                    hrgNett = IIf(IsDBNull(dtrx.Item("price")) = True, "", dtrx.Item("price"))
                    ' disca here is the item-level discount from the detail table, because the
                    ' header disca was renamed hdisca in the SELECT.
                    disc = IIf(IsDBNull(dtrx.Item("disca")) = True, "", dtrx.Item("disca"))
                    HrgTot = IIf(IsDBNull(dtrx.Item("tagihanItem")) = True, "", dtrx.Item("tagihanItem"))

                    ' The same team-code-to-display-text lookup as in GLOBAL. An unmatched or
                    ' empty code is printed as it stands.
                    strTeam = IIf(IsDBNull(dtrx.Item("team")) = True, "", dtrx.Item("team"))
                    If strTeam.Trim <> "" Then
                        For c As Integer = 0 To DtTeam.Rows.Count - 1
                            If strTeam = DtTeam.Rows(c).Item(2) Then
                                strTeam = DtTeam.Rows(c).Item(0)
                                Exit For
                            End If
                        Next
                    End If

                    'lokasi cabang
                    Select Case tipeCust.Trim
                        Case "1"
                            For kode As Integer = 0 To DtCbg.Rows.Count - 1
                                If codeCust = DtCbg.Rows(kode).Item(1) Then
                                    codeCust = DtCbg.Rows(kode).Item(0)
                                    Exit For
                                End If
                            Next
                        Case "2"
                            For kode As Integer = 0 To DtSup.Rows.Count - 1
                                If codeCust = DtSup.Rows(kode).Item(1) Then
                                    codeCust = DtSup.Rows(kode).Item(0)
                                    Exit For
                                End If
                            Next
                        Case "3"
                            For kode As Integer = 0 To DtPlg.Rows.Count - 1
                                If codeCust = DtPlg.Rows(kode).Item(1) Then
                                    codeCust = DtPlg.Rows(kode).Item(0)
                                    Exit For
                                End If
                            Next

                    End Select
                    ' Same column positions as the GLOBAL row. Here columns 7 to 12 carry the
                    ' item's product, colli, quantity, price, discount and line amount, and 13 to
                    ' 15 repeat the header amounts.
                    Dim objrow As DataRow = dts.Tables("DTPenjualan").NewRow

                    objrow(0) = ""
                    objrow(1) = nmSales
                    objrow(2) = ""
                    objrow(3) = codeCust
                    objrow(4) = ""
                    objrow(5) = nmCodeGrp
                    objrow(6) = tgl
                    objrow(7) = nmprod
                    objrow(8) = kat
                    objrow(9) = Qty
                    objrow(10) = hrgNett
                    objrow(11) = disc
                    objrow(12) = HrgTot
                    objrow(13) = hDisc
                    objrow(14) = qty0
                    objrow(15) = grntotal
                    objrow(16) = ""
                    objrow(17) = ""
                    objrow(18) = ""
                    objrow(19) = ""
                    objrow(20) = ""
                    objrow(21) = ""
                    objrow(22) = cabang
                    objrow(23) = ""
                    objrow(24) = ""
                    objrow(25) = tunai
                    objrow(26) = bank
                    objrow(27) = cek
                    objrow(28) = kredit
                    objrow(29) = ""
                    objrow(30) = strTeam

                    dts.Tables("DTPenjualan").Rows.Add(objrow)
                End While
                ' Closed before the connection, as in GLOBAL.
                dtrx.Close()

            Catch myerror As Exception
                MessageBox.Show("Error code " & myerror.Message)
            End Try
            Myconn.Close()

            ' Detail layout. It receives the same dataset shape and the same parameter names as
            ' the GLOBAL report.
            Dim R_Report As New RPTPjTunaiARTmDt
            Dim PrdTglA, PrdTglB As Date
            Dim InvA, Invb As String
            Dim StrPrinted As String
            StrPrinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
            PrdTglA = CDate(DTpTglA.Value.ToString("yyyy-MM-dd"))
            PrdTglB = CDate(DTpTglB.Value.ToString("yyyy-MM-dd"))
            InvA = TBoxInvA.Text
            Invb = TBoxInvB.Text


            R_Report.SetDataSource(dts)
            R_Report.SetParameterValue("strprinted", StrPrinted)
            R_Report.SetParameterValue("tglmulai", PrdTglA)
            R_Report.SetParameterValue("tglAkhir", PrdTglB)
            R_Report.SetParameterValue("InvA", InvA)
            R_Report.SetParameterValue("InvB", Invb)

            JCode = strnmcode
            R_Report.SetParameterValue("Jcode", JCode)
            CRptV.Visible = True
            ' Frees the report the viewer showed before, as in GLOBAL, so repeated detail runs do
            ' not keep earlier report documents open.
            If CRptV.ReportSource IsNot R_Report AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = R_Report
            ' Same rule as in GLOBAL: intPrint = 1 shows the print and export buttons, and any
            ' other value hides them.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
            Me.Cursor = Cursors.Default
        Else
            ' Reached for any display text other than GLOBAL or DETAIL. The message asks the user
            ' to pick one of the two, and the connection from F_con is never opened.
            MsgBox("Pilih Menu Laporan Global Atau Detail")
        End If
    End Sub
End Class
