' Builds a receivable report of invoices from MySQL and shows it in the form's Crystal Reports
' viewer, either one row per invoice header (GLOBAL) or one row per invoice line (DETAIL).
' Combo-box text is first turned into codes using the form's DtTeam and DtSales tables. One of
' four WHERE variants is then chosen from which filter boxes are filled. Each result row is read
' through a data reader, and its team and customer codes are turned back into display text via
' DtTeam, DtCbg, DtSup and DtPlg before the row is added to DTPenjualan. That table is bound to
' RPTPjARTmGl or RPTPjARTmDt, which replaces the viewer's current source, and shared values such
' as strgbra, strnmcode, strusr and intPrint feed the query, the rows and the viewer settings.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Windows.Forms.SendKeys
Partial Public Class FrmPjTunaiPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing; all input comes from the form's controls and shared
    ''' fields, and the result is the report placed in CRptV. The wait cursor set below is restored
    ''' on the last line of the method.
    ''' </summary>
    Private Sub cetakAR_sl()
        ' The connection created here is replaced by the one F_con returns before it is used.
        Dim Dscmd As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim DS As DSLapPenjualan
        Dim StrQry, StrQry2 As String
        Dim tglA, tglB As String
        Dim i, a As Integer
        StrQry = ""
        StrQry2 = ""
        ' Both dates are turned into yyyy-MM-dd text and bound as @tglA and @tglB. Both ends of
        ' BETWEEN are inclusive, so picking the same day twice selects that one day.
        tglA = DTpTglA.Value.ToString("yyyy-MM-dd")
        tglB = DTpTglB.Value.ToString("yyyy-MM-dd")


        Dscmd = F_con(Strsvr, strusr, strpass, StrdbMain)
        ' A new DSLapPenjualan is made on each run, so rows from an earlier report never carry
        ' over into this one.
        DS = New DSLapPenjualan
        ' Maps the team text shown in CboTeam to DtTeam column 2. If nothing matches, strTeam
        ' stays empty.
        strTeam = ""
        For i = 0 To DtTeam.Rows.Count - 1
            If CboTeam.Text = DtTeam.Rows(i)(0) Then
                strTeam = DtTeam.Rows(i)(2)
                Exit For
            End If
        Next
        ' The text chosen in CboSales is matched against DtSales column 0, and column 1 becomes
        ' strSls, which is bound to @sales. If nothing matches, strSls stays empty.
        strSls = ""
        For a = 0 To DtSales.Rows.Count - 1
            If CboSales.Text = DtSales.Rows(a)(0) Then
                strSls = DtSales.Rows(a)(1)
                Exit For
            End If
        Next

        ' The mode is chosen by the exact text of CboTampilan. Any value other than GLOBAL or
        ' DETAIL goes to the final Else branch, and no report is built.
        If CboTampilan.Text = "GLOBAL" Then
            Try
                Dim Drd As MySqlDataReader
                Dim Dcmd As MySqlCommand
                Dim Bcode, Snmcode, jpel, Strwil, FNm, fnama As String
                Dim Dte As Date
                Dim drow As DataRow
                Dim Tagihan, disca, Ttlag, Tippy_cash, Tippy_Ebank, Tippy_Cek, Tippy_Credit As Decimal
                Dscmd.Open()

                ' The branches are tested in order, and the invoice range counts only when both
                ' boxes hold non-blank text. Example: InvA "100", InvB blank and no salesperson
                ' takes this first branch, so the range is ignored. Note that the choice tests
                ' CboSales.Text, not strSls. So a salesperson name that has no match in DtSales
                ' still leads to a branch that filters on an empty @sales.
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboSales.Text.Trim = "" Then
                    StrQry = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQry += "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`"
                    StrQry += "from trhinvfa a, master_sales b"
                    StrQry += " where a.`branch`=b.`branch` and a.`branch` = @branch" &
                                " AND  a.`cd_sales`= b.`code` AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"
                ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                    ' Same as the first variant, plus a filter on a.cd_sales = @sales, used when
                    ' the invoice range is incomplete but a salesperson is given.
                    StrQry = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQry += "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`"
                    StrQry += "from trhinvfa a, master_sales b"
                    StrQry += " where a.`branch`=b.`branch` and a.`branch` = @branch" &
                                " AND  a.`cd_sales`= b.`code` AND a.`cd_sales`= @sales AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"
                ElseIf CboSales.Text.Trim = "" Then
                    ' Same as the first variant, plus a trno range filter, used when both invoice
                    ' boxes are filled and no salesperson is given.
                    StrQry = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQry += "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`"
                    StrQry += "from trhinvfa a, master_sales b"
                    StrQry += " where a.`branch`=b.`branch` and a.`branch` = @branch" &
                                " AND  a.`cd_sales`= b.`code` AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"
                Else
                    ' Used when the invoice range and the salesperson are both given: it applies
                    ' both filters together with the branch and date filters.
                    StrQry = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQry += "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`"
                    StrQry += "from trhinvfa a, master_sales b"
                    StrQry += " where a.`branch`=b.`branch` and a.`branch` = @branch" &
                                " AND  a.`cd_sales`= b.`code` AND a.`cd_sales`= @sales AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"
                End If


                ' All six parameters are added whichever variant was built, so some are not used
                ' by the chosen query. The invoice bounds are bound from the text boxes exactly as
                ' typed.
                Dcmd = New MySqlCommand(StrQry, Dscmd)
                Dcmd.Parameters.AddWithValue("@branch", strgbra)
                Dcmd.Parameters.AddWithValue("@sales", strSls)
                Dcmd.Parameters.AddWithValue("@invA", TBoxInvA.Text)
                Dcmd.Parameters.AddWithValue("@invB", TBoxInvB.Text)
                Dcmd.Parameters.AddWithValue("@tglA", tglA)
                Dcmd.Parameters.AddWithValue("@tglB", tglB)
                Drd = Dcmd.ExecuteReader
                ' Makes sure the target table is empty before the reader loop appends to it.
                DS.Tables("DTPenjualan").Clear()
                While (Drd.Read())
                    ' The invoice number shown is strnmcode, a dot, and trno. For example, "JK"
                    ' and "000123" give "JK.000123".
                    Snmcode = strnmcode & "." & IIf(IsDBNull(Drd.Item("trno")) = True, "", Drd.Item("trno"))
                    Dte = Drd.Item("trdate")
                    fnama = IIf(IsDBNull(Drd.Item("nmsales")) = True, "", Drd.Item("nmsales"))
                    Bcode = IIf(IsDBNull(Drd.Item("branch")) = True, "", Drd.Item("branch"))
                    jpel = IIf(IsDBNull(Drd.Item("type_cust")) = True, "", Drd.Item("type_cust"))
                    FNm = IIf(IsDBNull(Drd.Item("cd_cust")) = True, "", Drd.Item("cd_cust"))
                    Tagihan = IIf(IsDBNull(Drd.Item("tagihan")) = True, "", Drd.Item("tagihan"))
                    disca = IIf(IsDBNull(Drd.Item("hdisca")) = True, "", Drd.Item("hdisca"))
                    ' The amount before the header discount is rebuilt by adding hdisca back to
                    ' tagihan. For example, tagihan 900000 and hdisca 100000 give 1000000, which
                    ' goes to column 14.
                    Ttlag = Tagihan + disca
                    Tippy_cash = IIf(IsDBNull(Drd.Item("pay_cash")) = True, "", Drd.Item("pay_cash"))
                    Tippy_Ebank = IIf(IsDBNull(Drd.Item("pay_ebank")) = True, "", Drd.Item("pay_ebank"))
                    Tippy_Cek = IIf(IsDBNull(Drd.Item("pay_Cek")) = True, "", Drd.Item("pay_Cek"))
                    Tippy_Credit = IIf(IsDBNull(Drd.Item("pay_credit")) = True, "", Drd.Item("pay_credit"))
                    Strwil = IIf(IsDBNull(Drd.Item("team")) = True, "", Drd.Item("team"))
                    ' The team column holds the code kept in DtTeam column 2. It is swapped for
                    ' the column 0 text, the same text the team combo shows. An unmatched code is
                    ' shown as it is.
                    If Strwil.Trim <> "" Then
                        For i = 0 To DtTeam.Rows.Count - 1
                            If Strwil = DtTeam.Rows(i)(2) Then
                                Strwil = DtTeam.Rows(i)(0)
                                Exit For
                            End If
                        Next
                    End If
                    ' The value of type_cust picks the lookup table for the customer code: "1"
                    ' searches DtCbg, "2" DtSup and "3" DtPlg. Each one matches cd_cust against
                    ' column 1 and swaps in column 0. Any other type, or a code with no match,
                    ' leaves the raw cd_cust in column 3.
                    Select Case jpel.Trim
                        Case "1"
                            For i = 0 To DtCbg.Rows.Count - 1
                                If FNm = DtCbg.Rows(i)(1) Then
                                    FNm = DtCbg.Rows(i)(0)
                                    Exit For
                                End If
                            Next
                        Case "2"
                            For i = 0 To DtSup.Rows.Count - 1
                                If FNm = DtSup.Rows(i)(1) Then
                                    FNm = DtSup.Rows(i)(0)
                                    Exit For
                                End If
                            Next
                        Case "3"
                            For i = 0 To DtPlg.Rows.Count - 1
                                If FNm = DtPlg.Rows(i)(1) Then
                                    FNm = DtPlg.Rows(i)(0)
                                    Exit For
                                End If
                            Next
                    End Select
                    drow = DS.Tables("DTPenjualan").NewRow

                    ' The DTPenjualan column positions are shared with the DETAIL branch and the
                    ' report layout. Blank strings fill the columns this report does not use, so
                    ' that every column gets a value.
                    drow(0) = ""
                    drow(1) = fnama
                    drow(2) = ""
                    drow(3) = FNm
                    drow(4) = ""
                    drow(5) = Snmcode
                    drow(6) = Dte
                    drow(7) = ""
                    drow(8) = ""
                    ' Columns 9 to 12 hold line-level quantity, price, discount and amount in
                    ' DETAIL. In GLOBAL there are no line rows, so they are set to zero.
                    drow(9) = 0
                    drow(10) = 0
                    drow(11) = 0
                    drow(12) = 0
                    drow(13) = disca
                    drow(14) = Ttlag
                    drow(15) = Tagihan
                    drow(16) = ""
                    drow(17) = ""
                    drow(18) = ""
                    drow(19) = ""
                    drow(20) = ""
                    drow(21) = ""
                    drow(22) = Bcode
                    drow(23) = ""
                    drow(24) = ""
                    ' Columns 25 to 28 take the cash, e-bank, cheque and credit payment amounts in
                    ' that order, and DETAIL fills the same positions.
                    drow(25) = Tippy_cash : drow(26) = Tippy_Ebank : drow(27) = Tippy_Cek : drow(28) = Tippy_Credit
                    drow(29) = ""
                    drow(30) = Strwil
                    DS.Tables("DTPenjualan").Rows.Add(drow)

                End While
                ' If any row throws, the Catch shows the message and the loop stops. Rows added
                ' before the error stay in DS, and the report below is still built from them.
                Drd.Close()
            Catch ex As Exception
                MessageBox.Show("Error code " & ex.Message)
            End Try

            ' Runs after the Try whether it succeeded or the exception was caught, because the
            ' Catch does not rethrow.
            Dscmd.Close()

            ' GLOBAL uses RPTPjARTmGl; DETAIL uses RPTPjARTmDt with the same parameter names.
            Dim lpr As New RPTPjARTmGl
            Dim tgl1, tgl2 As Date
            Dim nA, nB, strprinted As String
            ' Month, day and the time parts are padded to two digits. For user adm at 14:05:09 the
            ' stamp ends in "ADM\" plus the yyyyMMdd date plus "\140509".
            strprinted = "Printed by: " & (strusr.ToUpper).Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Date.Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Date.Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Date.Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Date.Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Date.Now.TimeOfDay.Seconds, 2)
            ' Formatting and then parsing back drops the time of day, so the report gets date-only
            ' values. tglmulai gets the start picker (DTpTglA) and tglAkhir gets the end picker
            ' (DTpTglB).
            tgl2 = Date.Parse(DTpTglA.Value.ToString("yyyy-MM-dd"))
            tgl1 = Date.Parse(DTpTglB.Value.ToString("yyyy-MM-dd"))
            nA = TBoxInvA.Text : nB = TBoxInvB.Text

            ' The data source is set before the parameter values, and the report reads the
            ' DTPenjualan table filled above.
            lpr.SetDataSource(DS)
            lpr.SetParameterValue("strprinted", strprinted)
            lpr.SetParameterValue("tglmulai", tgl2)
            lpr.SetParameterValue("tglAkhir", tgl1)
            lpr.SetParameterValue("InvA", nA)
            lpr.SetParameterValue("InvB", nB)
            ' The shared JCode is overwritten with strnmcode, so after this runs it holds the same
            ' prefix used in the invoice numbers.
            JCode = strnmcode
            lpr.SetParameterValue("Jcode", JCode)

            CRptV.Visible = True
            ' The earlier report object is disposed before it is replaced, but only if it is a
            ' different object and implements IDisposable. This way repeated runs do not keep old
            ' report documents open.
            If CRptV.ReportSource IsNot lpr AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = lpr
            ' Print and export are offered only when intPrint is 1; any other value hides both
            ' buttons.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If

        ElseIf CboTampilan.Text = "DETAIL" Then
            Try
                Dim Drd As MySqlDataReader
                Dim Dcmd As MySqlCommand
                Dim Bcode, Snmcode, Snmbrg, fnama, jpel, FNm, strwil, Dtebuy As String
                Dim Dte As Date
                Dim drow As DataRow
                Dim Gross, disc, disca, ppn, diskon, cna, Tagihan, TagihanItem, TtlTagihan As Decimal
                Dim qty, price As Decimal
                ' The DETAIL branch reads the same header fields as GLOBAL and adds one row per
                ' invoice line, so each header's values repeat on each of its lines.
                Dscmd.Open()

                ' The four filter variants follow the same order and rules as in GLOBAL. Each
                ' filter is applied to both halves of the UNION ALL, so header and line filters
                ' stay consistent across the two line tables.
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboSales.Text.Trim = "" Then
                    StrQry = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQry += "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    StrQry += "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    ' DETAIL joins the lines of trdinvfa and trdinvfb with UNION ALL. The second half
                    ' aliases to_MSISDN, disc_type, noref1 and Bayar to product, colli, location
                    ' and price, so both halves have the same column count and order, which UNION
                    ' needs. UNION ALL also keeps rows that match in every column. Unlike GLOBAL, this
                    ' query has no ORDER BY.
                    StrQry += "from trhinvfa a, master_sales b, trdinvfa d"
                    StrQry += " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch" &
                                " AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "
                    ' This second half reads trdinvfb instead of trdinvfa. Its header columns and
                    ' WHERE conditions are the same, so a header with lines in both tables shows
                    ' up once for each line.
                    StrQry += "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQry += "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    ' In the select list, disc appears twice: the header's top is aliased as disc,
                    ' and the line's own disc is also named disc. The loop below reads neither,
                    ' and takes the line's disca instead.
                    StrQry += "d.to_MSISDN AS `product`,d.`disc_type` AS `colli`,d.`noref1` AS `location`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    StrQry += "from trhinvfa a, master_sales b, trdinvfb d"
                    StrQry += " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch" &
                                " AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND (a.`trdate` BETWEEN @tglA AND @tglB)"
                ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                    StrQry = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQry += "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    StrQry += "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    StrQry += "from trhinvfa a, master_sales b, trdinvfa d"
                    StrQry += " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch" &
                                " AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND a.`cd_sales` = @sales AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "
                    StrQry += "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQry += "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    StrQry += "d.to_MSISDN AS `product`,d.`disc_type` AS `colli`,d.`noref1` AS `location`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    StrQry += "from trhinvfa a, master_sales b, trdinvfb d"
                    StrQry += " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch" &
                                " AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND a.`cd_sales` = @sales AND (a.`trdate` BETWEEN @tglA AND @tglB)"
                ElseIf CboSales.Text.Trim = "" Then
                    StrQry = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQry += "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    StrQry += "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    StrQry += "from trhinvfa a, master_sales b, trdinvfa d"
                    StrQry += " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch" &
                                " AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "
                    StrQry += "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQry += "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    StrQry += "d.to_MSISDN AS `product`,d.`disc_type` AS `colli`,d.`noref1` AS `location`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    StrQry += "from trhinvfa a, master_sales b, trdinvfb d"
                    StrQry += " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch" &
                                " AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @tglA AND @tglB)"
                Else
                    StrQry = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQry += "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    StrQry += "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    StrQry += "from trhinvfa a, master_sales b, trdinvfa d"
                    StrQry += " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch" &
                                " AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND a.`cd_sales` = @sales AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "
                    StrQry += "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQry += "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    StrQry += "d.to_MSISDN AS `product`,d.`disc_type` AS `colli`,d.`noref1` AS `location`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    StrQry += "from trhinvfa a, master_sales b, trdinvfb d"
                    StrQry += " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch" &
                                " AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND a.`cd_sales` = @sales AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @tglA AND @tglB)"
                End If


                ' Binds the same six parameters as GLOBAL. Any parameter named in both halves of
                ' the union is filled from one value.
                Dcmd = New MySqlCommand(StrQry, Dscmd)
                Dcmd.Parameters.AddWithValue("@branch", strgbra)
                Dcmd.Parameters.AddWithValue("@sales", strSls)
                Dcmd.Parameters.AddWithValue("@invA", TBoxInvA.Text)
                Dcmd.Parameters.AddWithValue("@invB", TBoxInvB.Text)
                Dcmd.Parameters.AddWithValue("@tglA", tglA)
                Dcmd.Parameters.AddWithValue("@tglB", tglB)
                Drd = Dcmd.ExecuteReader
                DS.Tables("DTPenjualan").Clear()
                While (Drd.Read())
                    ' Header fields are read the same way as in GLOBAL, and the invoice number,
                    ' total and lookups follow the same rules.
                    Snmcode = strnmcode & "." & IIf(IsDBNull(Drd.Item("trno")) = True, "", Drd.Item("trno"))
                    Dte = Drd.Item("trdate")
                    fnama = IIf(IsDBNull(Drd.Item("nmsales")) = True, "", Drd.Item("nmsales"))
                    Bcode = IIf(IsDBNull(Drd.Item("branch")) = True, "", Drd.Item("branch"))
                    jpel = IIf(IsDBNull(Drd.Item("type_cust")) = True, "", Drd.Item("type_cust"))
                    FNm = IIf(IsDBNull(Drd.Item("cd_cust")) = True, "", Drd.Item("cd_cust"))
                    Tagihan = IIf(IsDBNull(Drd.Item("tagihan")) = True, "", Drd.Item("tagihan"))
                    disca = IIf(IsDBNull(Drd.Item("hdisca")) = True, "", Drd.Item("hdisca"))
                    ' This is the same sum as in GLOBAL: header tagihan plus header hdisca. It is
                    ' repeated on each line row of the invoice.
                    TtlTagihan = Tagihan + disca
                    ' The four header payment amounts are read here in the same column order as
                    ' GLOBAL and later go into positions 25 to 28.
                    Gross = IIf(IsDBNull(Drd.Item("pay_cash")) = True, "", Drd.Item("pay_cash"))
                    ppn = IIf(IsDBNull(Drd.Item("pay_ebank")) = True, "", Drd.Item("pay_ebank"))
                    cna = IIf(IsDBNull(Drd.Item("pay_Cek")) = True, "", Drd.Item("pay_Cek"))
                    diskon = IIf(IsDBNull(Drd.Item("pay_credit")) = True, "", Drd.Item("pay_credit"))
                    ' The line fields come from the aliased columns. In trdinvfb rows, product,
                    ' colli and price hold to_MSISDN, disc_type and Bayar, and location is read by
                    ' neither branch.
                    Snmbrg = IIf(IsDBNull(Drd.Item("product")) = True, "", Drd.Item("product"))
                    Dtebuy = IIf(IsDBNull(Drd.Item("Colli")) = True, "", Drd.Item("Colli"))
                    qty = IIf(IsDBNull(Drd.Item("qty")) = True, "", Drd.Item("qty"))
                    price = IIf(IsDBNull(Drd.Item("price")) = True, "", Drd.Item("price"))
                    ' Column 11 takes the line's disca, while the header's hdisca still goes to
                    ' column 13.
                    disc = IIf(IsDBNull(Drd.Item("disca")) = True, "", Drd.Item("disca"))
                    TagihanItem = IIf(IsDBNull(Drd.Item("tagihanItem")) = True, "", Drd.Item("tagihanItem"))
                    strwil = IIf(IsDBNull(Drd.Item("team")) = True, "", Drd.Item("team"))
                    ' Team and customer codes are turned into display text exactly as in the
                    ' GLOBAL loop.
                    If strwil.Trim <> "" Then
                        For i = 0 To DtTeam.Rows.Count - 1
                            If strwil = DtTeam.Rows(i)(2) Then
                                strwil = DtTeam.Rows(i)(0)
                                Exit For
                            End If
                        Next
                    End If
                    Select Case jpel.Trim
                        Case "1"
                            For i = 0 To DtCbg.Rows.Count - 1
                                If FNm = DtCbg.Rows(i)(1) Then
                                    FNm = DtCbg.Rows(i)(0)
                                    Exit For
                                End If
                            Next
                        Case "2"
                            For i = 0 To DtSup.Rows.Count - 1
                                If FNm = DtSup.Rows(i)(1) Then
                                    FNm = DtSup.Rows(i)(0)
                                    Exit For
                                End If
                            Next
                        Case "3"
                            For i = 0 To DtPlg.Rows.Count - 1
                                If FNm = DtPlg.Rows(i)(1) Then
                                    FNm = DtPlg.Rows(i)(0)
                                    Exit For
                                End If
                            Next
                    End Select
                    drow = DS.Tables("DTPenjualan").NewRow

                    drow(0) = ""
                    drow(1) = fnama
                    drow(2) = ""
                    drow(3) = FNm
                    drow(4) = ""
                    drow(5) = Snmcode
                    drow(6) = Dte
                    drow(7) = Snmbrg
                    drow(8) = Dtebuy
                    ' Line quantity, price, discount and line amount fill positions 9 to 12, which
                    ' GLOBAL sets to zero. Product and the colli value fill 7 and 8.
                    drow(9) = qty : drow(10) = price : drow(11) = disc : drow(12) = TagihanItem
                    drow(13) = disca
                    drow(14) = TtlTagihan
                    drow(15) = Tagihan
                    drow(16) = ""
                    drow(17) = ""
                    drow(18) = ""
                    drow(19) = ""
                    drow(20) = ""
                    drow(21) = ""
                    drow(22) = Bcode
                    drow(23) = ""
                    drow(24) = ""
                    drow(25) = Gross : drow(26) = ppn : drow(27) = cna : drow(28) = diskon
                    drow(29) = ""
                    drow(30) = strwil
                    DS.Tables("DTPenjualan").Rows.Add(drow)

                End While
                ' On success the reader is closed here; an exception jumps to the Catch, and the
                ' rows added so far are kept.
                Drd.Close()
            Catch ex As Exception
                MessageBox.Show("Error code " & ex.Message)
            End Try

            ' Closed after the Try in every case, since the Catch does not rethrow.
            Dscmd.Close()

            ' The layout differs from GLOBAL, but the parameter names and the way they are built
            ' are the same.
            Dim lpr As New RPTPjARTmDt
            Dim tgl1, tgl2 As Date
            Dim nA, nB, strprinted As String
            ' Same "Printed by" stamp as in GLOBAL, built from the user name and the current date
            ' and time.
            strprinted = "Printed by: " & (strusr.ToUpper).Trim & "\" & Date.Now.Year & Microsoft.VisualBasic.Right("00" & Date.Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Date.Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Date.Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Date.Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Date.Now.TimeOfDay.Seconds, 2)
            ' The round trip through yyyy-MM-dd text drops the time of day. tglmulai again gets
            ' the start picker and tglAkhir the end picker.
            tgl2 = Date.Parse(DTpTglA.Value.ToString("yyyy-MM-dd"))
            tgl1 = Date.Parse(DTpTglB.Value.ToString("yyyy-MM-dd"))
            nA = TBoxInvA.Text : nB = TBoxInvB.Text

            lpr.SetDataSource(DS)
            lpr.SetParameterValue("strprinted", strprinted)
            lpr.SetParameterValue("tglmulai", tgl2)
            lpr.SetParameterValue("tglAkhir", tgl1)
            lpr.SetParameterValue("InvA", nA)
            lpr.SetParameterValue("InvB", nB)
            JCode = strnmcode
            lpr.SetParameterValue("Jcode", JCode)

            CRptV.Visible = True
            ' The previous viewer source is disposed, as in GLOBAL, before the new report takes
            ' its place.
            If CRptV.ReportSource IsNot lpr AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = lpr
            ' As in GLOBAL, intPrint equal to 1 is the only value that shows print and export.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If

        Else
            ' Shown when CboTampilan is neither mode. Nothing is queried and the viewer keeps its
            ' current report.
            MsgBox("Pilih Menu Laporan Global Atau Detail")
        End If
        ' The cursor is restored here for all three paths, so any later exit point added before
        ' this line would leave the wait cursor showing.
        Me.Cursor = Cursors.Default
    End Sub
End Class
