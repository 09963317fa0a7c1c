' Builds a cash-sales team report in one of two layouts and shows it in the report viewer CRptV.
' The global layout has one row per invoice header, and the detail layout has one row per item
' line. Control first maps the team and salesperson combo texts to codes, then picks one of four
' SQL texts depending on whether an invoice range and a team were given. Rows from a
' MySqlDataReader are copied into the DTPenjualan table of a fresh DSLapPenjualan, and that
' dataset is bound to a report object together with a printed-by stamp, the date range, the
' invoice range and JCode. The method reads shared form state (strgbra, strnmcode, strusr,
' intPrint and the lookup tables DtTeam, DtSales, DtCbg, DtSup, DtPlg) and writes strTeam, strSls
' and JCode.
Imports MySql.Data.MySqlClient
Partial Public Class FrmPjTunaiPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes every filter from the form's controls instead of arguments and returns nothing. Its
    ''' only outputs are the report placed in CRptV, a message box, or the shared fields it sets.
    ''' </summary>
    Private Sub cetakTunai_tm()
        Dim Cn As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim drow As DataRow
        Dim strsql As String = ""
        Dim strsqlDtl As String = ""
        Dim Cmd, CmdItm As MySqlCommand
        Dim dr2, dr1 As MySqlDataReader
        Dim tglA, tglB As String

        ' The connection is built here but opened inside each layout's Try block, so a failure to
        ' open is caught and shown the same way as a query error.
        Cn = F_con(Strsvr, strusr, strpass, StrdbMain)

        ' A new dataset is created on every call, so rows from an earlier run can never appear in
        ' this report.
        Dim DS As New DSLapPenjualan
        ' Only the calendar day of each picker is sent, as yyyy-MM-dd text, and the pickers' time
        ' of day is dropped. BETWEEN in the queries includes both ends of the range.
        tglA = DTpTglA.Value.ToString("yyyy-MM-dd")
        tglB = DTpTglB.Value.ToString("yyyy-MM-dd")
        ' Maps the team name shown in CboTeam (column 0) to its code (column 2) for @team. With no
        ' match, strTeam stays empty.
        strTeam = ""
        For a As Integer = 0 To DtTeam.Rows.Count - 1 Step 1
            If CboTeam.Text = DtTeam.Rows(a).Item(0) Then
                strTeam = DtTeam.Rows(a).Item(2)
                Exit For
            End If

        Next

        ' Same lookup for the salesperson: column 0 is matched and column 1 is stored in strSls.
        ' No match leaves strSls empty.
        strSls = ""
        For a As Integer = 0 To DtSales.Rows.Count - 1 Step 1
            If CboSales.Text = DtSales.Rows(a).Item(0) Then
                strSls = DtSales.Rows(a).Item(1)
                Exit For
            End If
        Next

        ' The layout is chosen from the exact text "GLOBAL" or "DETAIL". Any other text skips the
        ' database entirely and only shows the message at the end.
        If CboTampilan.Text = "GLOBAL" Then

            Try
                Cn.Open()

                ' Four cases are possible. The invoice range is used only when both boxes are
                ' non-blank after trimming, and the team filter only when CboTeam is non-blank.
                ' For example, InvA "100" with InvB blank and a team chosen falls to the second
                ' branch, which ignores the invoice range and filters by team and date.
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboTeam.Text.Trim = "" Then
                    strsql = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strsql &= "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    strsql &= "c.`code` AS `code_team`,c.`name` as `nama_Team`"
                    ' The comma joins and the WHERE equalities act as inner joins. An invoice
                    ' appears only if its salesperson exists in master_sales for the same branch
                    ' and that salesperson's team exists in master_sales_team for the same branch.
                    strsql &= "from trhinvfa a, master_sales b, master_sales_team c"
                    ' The ordering by trno is what gives the global report its invoice sequence,
                    ' because rows are added to the table in reader order.
                    strsql &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"

                ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                    strsql = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strsql &= "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    strsql &= "c.`code` AS `code_team`,c.`name` as `nama_Team`"
                    strsql &= "from trhinvfa a, master_sales b, master_sales_team c"
                    ' Compared with the first text, this one only adds b.team = @team. @team is
                    ' the team code resolved into strTeam above, not the text shown in the combo.
                    strsql &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND b.`team`= @team AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"

                ElseIf CboTeam.Text.Trim = "" Then
                    strsql = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strsql &= "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    strsql &= "c.`code` AS `code_team`,c.`name` as `nama_Team`"
                    strsql &= "from trhinvfa a, master_sales b, master_sales_team c"
                    ' Invoice numbers from @invA to @invB are included at both ends, and the date
                    ' range still applies on top of them.
                    strsql &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"
                Else
                    strsql = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strsql &= "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    strsql &= "c.`code` AS `code_team`,c.`name` as `nama_Team`"
                    strsql &= "from trhinvfa a, master_sales b, master_sales_team c"
                    strsql &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND b.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"

                End If
                ' All six parameters are bound whichever branch ran, so each query text can use
                ' whichever subset of them it names.
                Cmd = New MySqlCommand(strsql, Cn)
                Cmd.Parameters.AddWithValue("@branch", strgbra)
                Cmd.Parameters.AddWithValue("@team", strTeam)
                Cmd.Parameters.AddWithValue("@invA", TBoxInvA.Text)
                Cmd.Parameters.AddWithValue("@invB", TBoxInvB.Text)
                Cmd.Parameters.AddWithValue("@tglA", tglA)
                Cmd.Parameters.AddWithValue("@tglB", tglB)
                ' The reader is forward-only and occupies the connection until dr1.Close further
                ' down.
                dr1 = Cmd.ExecuteReader

                DS.Tables("DTPenjualan").Clear()
                Dim cust_name, typ As String
                Dim mrk As String
                Dim Invc As String
                Dim tgl As Date
                Dim Salesname As String
                Dim Disc1, disc2, nilaijual, pay_cash, pay_ebank, pay_cek, pay_credit As Decimal
                Dim nmteam As String

                ' Each header row from the query becomes exactly one DTPenjualan row.
                While dr1.Read
                    ' The invoice label joins strnmcode to the invoice number with a dot. For
                    ' example, "TN" and trno "00017" give "TN.00017".
                    Invc = strnmcode & "." & IIf(IsDBNull(dr1.Item("trno")) = True, "", dr1.Item("trno"))
                    tgl = dr1.Item("trdate")
                    Salesname = IIf(IsDBNull(dr1.Item("nmsales")) = True, "", dr1.Item("nmsales"))
                    mrk = IIf(IsDBNull(dr1.Item("branch")) = True, "", dr1.Item("branch"))
                    typ = IIf(IsDBNull(dr1.Item("type_cust")) = True, "", dr1.Item("type_cust"))
                    cust_name = IIf(IsDBNull(dr1.Item("cd_cust")) = True, "", dr1.Item("cd_cust"))
                    nilaijual = IIf(IsDBNull(dr1.Item("tagihan")) = True, "", dr1.Item("tagihan"))
                    Disc1 = IIf(IsDBNull(dr1.Item("hdisca")) = True, "", dr1.Item("hdisca"))
                    ' Column 14 holds tagihan plus the header discount. For example, tagihan 90000
                    ' and hdisca 10000 give 100000.
                    disc2 = nilaijual + Disc1

                    pay_cash = IIf(IsDBNull(dr1.Item("pay_cash")) = True, "", dr1.Item("pay_cash"))
                    pay_ebank = IIf(IsDBNull(dr1.Item("pay_ebank")) = True, "", dr1.Item("pay_ebank"))
                    pay_cek = IIf(IsDBNull(dr1.Item("pay_Cek")) = True, "", dr1.Item("pay_Cek"))
                    pay_credit = IIf(IsDBNull(dr1.Item("pay_credit")) = True, "", dr1.Item("pay_credit"))
                    nmteam = IIf(IsDBNull(dr1.Item("nama_Team")) = True, "", dr1.Item("nama_Team"))

                    ' type_cust chooses the lookup table for the customer code: "1" uses DtCbg,
                    ' "2" uses DtSup and "3" uses DtPlg. Column 1 of that table is matched against
                    ' cd_cust, and on the first match the code is replaced by column 0. With any
                    ' other type, or with no match, the raw cd_cust is kept.
                    Select Case typ.Trim
                        Case "1"
                            For cb As Integer = 0 To DtCbg.Rows.Count - 1 Step 1
                                If cust_name = DtCbg.Rows(cb).Item(1) Then
                                    cust_name = DtCbg.Rows(cb).Item(0)
                                    Exit For
                                End If
                            Next
                        Case "2"
                            For sp As Integer = 0 To DtSup.Rows.Count - 1 Step 1
                                If cust_name = DtSup.Rows(sp).Item(1) Then
                                    cust_name = DtSup.Rows(sp).Item(0)
                                    Exit For
                                End If
                            Next
                        Case "3"
                            For sb As Integer = 0 To DtPlg.Rows.Count - 1 Step 1
                                If cust_name = DtPlg.Rows(sb).Item(1) Then
                                    cust_name = DtPlg.Rows(sb).Item(0)
                                    Exit For
                                End If
                            Next

                    End Select

                    ' Row layout: 1 salesperson, 3 customer, 5 invoice label, 6 date, 13 header
                    ' discount, 14 tagihan plus discount, 15 tagihan, 22 branch, 25 to 28 the four
                    ' payment amounts, 30 team name. Item columns 7 to 12 are blank or zero here
                    ' because this query reads no item lines. The remaining text columns get ""
                    ' instead of being left unset.
                    drow = DS.Tables("DTPenjualan").NewRow
                    drow(0) = ""
                    drow(1) = Salesname
                    drow(2) = ""
                    drow(3) = cust_name
                    drow(4) = ""
                    drow(5) = Invc
                    drow(6) = tgl
                    drow(7) = ""
                    drow(8) = ""
                    drow(9) = 0
                    drow(10) = 0
                    drow(11) = 0
                    drow(12) = 0
                    drow(13) = Disc1
                    drow(14) = disc2
                    drow(15) = nilaijual
                    drow(16) = ""
                    drow(17) = ""
                    drow(18) = ""
                    drow(19) = ""
                    drow(20) = ""
                    drow(21) = ""
                    drow(22) = mrk
                    drow(23) = ""
                    drow(24) = ""
                    drow(25) = pay_cash
                    drow(26) = pay_ebank
                    drow(27) = pay_cek
                    drow(28) = pay_credit
                    drow(29) = ""
                    drow(30) = nmteam
                    DS.Tables("DTPenjualan").Rows.Add(drow)
                End While
                ' The reader must be closed before the connection is closed below.
                dr1.Close()
            Catch myerror As Exception
                ' After any failure the message is shown and execution carries on. The report
                ' below is then built from whatever rows were added before the failure, which may
                ' be none.
                MessageBox.Show("Error code " & myerror.Message)
            End Try
            Cn.Close()

            ' The parameter names passed to SetParameterValue below must match the parameter
            ' fields defined in this report.
            Dim LPPenjualan As New RPTPjTunaiTmGl
            Dim strIvCR, strIvDB As String
            ' In this printed-by stamp, month, day, hours, minutes and seconds are padded to two
            ' digits, so 09:05:07 becomes 090507.
            Dim strshuffle As String = "Printed by: " & strusr.ToUpper.Trim & "\" & _
                                     Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & _
                                    Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            Dim tglmulai, tglAkhir As Date
            ' Converting the formatted date string back with CDate gives the picked day with no
            ' time part, for the report's header.
            tglmulai = CDate(DTpTglA.Value.ToString("yyyy-MM-dd"))
            tglAkhir = CDate(DTpTglB.Value.ToString("yyyy-MM-dd"))
            ' The raw box text is passed to the report even when it is blank or when the chosen
            ' query ignored the invoice range.
            strIvCR = TBoxInvA.Text
            strIvDB = TBoxInvB.Text

            LPPenjualan.SetDataSource(DS)
            LPPenjualan.SetParameterValue("strprinted", strshuffle)
            LPPenjualan.SetParameterValue("tglmulai", tglmulai)
            LPPenjualan.SetParameterValue("tglAkhir", tglAkhir)
            LPPenjualan.SetParameterValue("InvA", strIvCR)
            LPPenjualan.SetParameterValue("InvB", strIvDB)
            ' The shared JCode field is updated as a side effect, and the same value is then
            ' passed to the report.
            JCode = strnmcode
            LPPenjualan.SetParameterValue("Jcode", JCode)
            CRptV.Visible = True
            ' The report object currently shown is disposed before it is replaced, unless it is
            ' the same object being assigned.
            If CRptV.ReportSource IsNot LPPenjualan AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = LPPenjualan
            ' Print and export buttons are shown only when intPrint is exactly 1. Any other value
            ' hides both.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
            ' The wait cursor set at the start is restored only here, after the report is
            ' attached.
            Me.Cursor = Cursors.Default
        ElseIf CboTampilan.Text = "DETAIL" Then

            Try
                Cn.Open()

                ' The detail branch uses the same four-way choice as the global branch, with the
                ' same conditions in the same order.
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboTeam.Text.Trim = "" Then
                    ' The two halves of the UNION read item lines from trdinvfa and from trdinvfb.
                    ' The trdinvfb columns are aliased to the trdinvfa names so both halves share
                    ' one column list. UNION ALL keeps rows that are identical in every column, and
                    ' with no ORDER BY the row order is left to the server.
                    strsqlDtl = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strsqlDtl &= "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    strsqlDtl &= "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    strsqlDtl &= "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    ' Joining to the item table means each line repeats its invoice's header
                    ' columns. An invoice with three lines gives three rows, and an invoice with
                    ' no line in trdinvfa or trdinvfb does not appear at all.
                    strsqlDtl &= "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d"
                    strsqlDtl &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND b.`team`= c.`code` AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "
                    strsqlDtl &= "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strsqlDtl &= "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    strsqlDtl &= "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    strsqlDtl &= "d.to_MSISDN AS `product`,d.`disc_type` AS `colli`,d.`noref1` AS `location`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    strsqlDtl &= "from trhinvfa a, master_sales b, master_sales_team c, trdinvfb d"
                    strsqlDtl &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND b.`team`= c.`code` AND (a.`trdate` BETWEEN @tglA AND @tglB)"

                ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                    strsqlDtl = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strsqlDtl &= "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    strsqlDtl &= "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    strsqlDtl &= "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    strsqlDtl &= "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d"
                    ' The team filter appears in both halves of the UNION. Any change to a filter
                    ' must be made in both halves, or the two item tables will be filtered
                    ' differently.
                    strsqlDtl &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`trno` = d.`trno` AND b.`team`= @team AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "
                    strsqlDtl &= "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strsqlDtl &= "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    strsqlDtl &= "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    strsqlDtl &= "d.to_MSISDN AS `product`,d.`disc_type` AS `colli`,d.`noref1` AS `location`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    strsqlDtl &= "from trhinvfa a, master_sales b, master_sales_team c, trdinvfb d"
                    strsqlDtl &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`trno` = d.`trno` AND b.`team`= @team AND (a.`trdate` BETWEEN @tglA AND @tglB)"

                ElseIf CboTeam.Text.Trim = "" Then
                    strsqlDtl = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strsqlDtl &= "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    strsqlDtl &= "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    strsqlDtl &= "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    strsqlDtl &= "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d"
                    ' The invoice range is applied in both halves as well, and the date range
                    ' still applies on top of it.
                    strsqlDtl &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`trno` = d.`trno` AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "
                    strsqlDtl &= "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strsqlDtl &= "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    strsqlDtl &= "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    strsqlDtl &= "d.to_MSISDN AS `product`,d.`disc_type` AS `colli`,d.`noref1` AS `location`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    strsqlDtl &= "from trhinvfa a, master_sales b, master_sales_team c, trdinvfb d"
                    strsqlDtl &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`trno` = d.`trno` AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @tglA AND @tglB)"

                Else
                    strsqlDtl = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strsqlDtl &= "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    strsqlDtl &= "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    strsqlDtl &= "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    strsqlDtl &= "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d"
                    ' This is the most restrictive case: branch, team, invoice range and date
                    ' range, each applied in both halves.
                    strsqlDtl &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`trno` = d.`trno` AND b.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "
                    strsqlDtl &= "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strsqlDtl &= "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    strsqlDtl &= "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    strsqlDtl &= "d.to_MSISDN AS `product`,d.`disc_type` AS `colli`,d.`noref1` AS `location`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    strsqlDtl &= "from trhinvfa a, master_sales b, master_sales_team c, trdinvfb d"
                    strsqlDtl &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`trno` = d.`trno` AND b.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @tglA AND @tglB)"

                End If
                ' The same six parameters are bound as in the global branch, so each detail query
                ' text can use whichever subset it names.
                CmdItm = New MySqlCommand(strsqlDtl, Cn)
                CmdItm.Parameters.AddWithValue("@branch", strgbra)
                CmdItm.Parameters.AddWithValue("@team", strTeam)
                CmdItm.Parameters.AddWithValue("@invA", TBoxInvA.Text)
                CmdItm.Parameters.AddWithValue("@invB", TBoxInvB.Text)
                CmdItm.Parameters.AddWithValue("@tglA", tglA)
                CmdItm.Parameters.AddWithValue("@tglB", tglB)
                ' Because the UNION query has no ORDER BY, the report receives the item rows in
                ' whatever order the server returns them.
                dr2 = CmdItm.ExecuteReader

                ' Clearing the table here has the same effect as in the global branch: the detail
                ' rows are the only rows in the dataset.
                DS.Tables("DTPenjualan").Clear()
                Dim Kdbrg, item_name As String
                Dim tgl As Date
                Dim typ, mrk, Invc, Salesname, nmteam, acc_plg As String
                Dim disc1, nilaijual, pay_cash, pay_ebank, pay_cek, pay_credit As Decimal
                Dim Qty, Harga, DiscRp, totiss, Discitem As Decimal

                ' Each item line becomes one row. Header amounts such as tagihan, the discount and
                ' the four payments repeat on every line of the same invoice.
                While dr2.Read
                    Invc = strnmcode & "." & IIf(IsDBNull(dr2.Item("trno")) = True, "", dr2.Item("trno"))
                    tgl = dr2.Item("trdate")
                    Salesname = IIf(IsDBNull(dr2.Item("nmsales")) = True, "", dr2.Item("nmsales"))
                    mrk = IIf(IsDBNull(dr2.Item("branch")) = True, "", dr2.Item("branch"))

                    typ = IIf(IsDBNull(dr2.Item("type_cust")) = True, "", dr2.Item("type_cust"))
                    acc_plg = IIf(IsDBNull(dr2.Item("cd_cust")) = True, "", dr2.Item("cd_cust"))
                    nilaijual = IIf(IsDBNull(dr2.Item("tagihan")) = True, "", dr2.Item("tagihan"))
                    disc1 = IIf(IsDBNull(dr2.Item("hdisca")) = True, "", dr2.Item("hdisca"))
                    ' totiss is the same sum as disc2 in the global layout, so column 14 has the
                    ' same meaning in both reports.
                    totiss = nilaijual + disc1

                    pay_cash = IIf(IsDBNull(dr2.Item("pay_cash")) = True, "", dr2.Item("pay_cash"))
                    pay_ebank = IIf(IsDBNull(dr2.Item("pay_ebank")) = True, "", dr2.Item("pay_ebank"))
                    pay_cek = IIf(IsDBNull(dr2.Item("pay_Cek")) = True, "", dr2.Item("pay_Cek"))
                    pay_credit = IIf(IsDBNull(dr2.Item("pay_credit")) = True, "", dr2.Item("pay_credit"))
                    nmteam = IIf(IsDBNull(dr2.Item("nama_Team")) = True, "", dr2.Item("nama_Team"))

                    ' For rows from trdinvfb, product and colli carry to_MSISDN and disc_type
                    ' because of the aliases in the second half of the query.
                    item_name = IIf(IsDBNull(dr2.Item("product")) = True, "", dr2.Item("product"))
                    Kdbrg = IIf(IsDBNull(dr2.Item("Colli")) = True, "", dr2.Item("Colli"))
                    Qty = IIf(IsDBNull(dr2.Item("qty")) = True, "", dr2.Item("qty"))
                    Harga = IIf(IsDBNull(dr2.Item("price")) = True, "", dr2.Item("price"))
                    DiscRp = IIf(IsDBNull(dr2.Item("disca")) = True, "", dr2.Item("disca"))
                    ' Discitem takes the line's tagihan (tagihanItem), not a discount value. It is
                    ' stored in column 12.
                    Discitem = IIf(IsDBNull(dr2.Item("tagihanItem")) = True, "", dr2.Item("tagihanItem"))

                    ' The customer code is resolved the same way as in the global branch, using
                    ' the same three tables and the same column pair.
                    Select Case typ.Trim
                        Case "1"
                            For cb As Integer = 0 To DtCbg.Rows.Count - 1 Step 1
                                If acc_plg = DtCbg.Rows(cb).Item(1) Then
                                    acc_plg = DtCbg.Rows(cb).Item(0)
                                    Exit For
                                End If
                            Next
                        Case "2"
                            For sp As Integer = 0 To DtSup.Rows.Count - 1 Step 1
                                If acc_plg = DtSup.Rows(sp).Item(1) Then
                                    acc_plg = DtSup.Rows(sp).Item(0)
                                    Exit For
                                End If
                            Next
                        Case "3"
                            For sb As Integer = 0 To DtPlg.Rows.Count - 1 Step 1
                                If acc_plg = DtPlg.Rows(sb).Item(1) Then
                                    acc_plg = DtPlg.Rows(sb).Item(0)
                                    Exit For
                                End If
                            Next
                    End Select

                    ' The column layout is the same as in the global branch, except that columns 7
                    ' to 12 carry the item line: product, colli, qty, price, disca and the line's
                    ' tagihan.
                    drow = DS.Tables("DTPenjualan").NewRow
                    drow(0) = ""
                    drow(1) = Salesname
                    drow(2) = ""
                    drow(3) = acc_plg
                    drow(4) = ""
                    drow(5) = Invc
                    drow(6) = tgl
                    drow(7) = item_name
                    drow(8) = Kdbrg
                    drow(9) = Qty
                    drow(10) = Harga
                    drow(11) = DiscRp
                    drow(12) = Discitem
                    drow(13) = disc1
                    drow(14) = totiss
                    drow(15) = nilaijual
                    drow(16) = ""
                    drow(17) = ""
                    drow(18) = ""
                    drow(19) = ""
                    drow(20) = ""
                    drow(21) = ""
                    drow(22) = mrk
                    drow(23) = ""
                    drow(24) = ""
                    drow(25) = pay_cash
                    drow(26) = pay_ebank
                    drow(27) = pay_cek
                    drow(28) = pay_credit
                    drow(29) = ""
                    drow(30) = nmteam
                    DS.Tables("DTPenjualan").Rows.Add(drow)
                End While
                dr2.Close()
            Catch myerror As Exception
                ' As in the global branch, after a failure the message is shown and the report is
                ' still built from the rows read so far.
                MessageBox.Show("Error code " & myerror.Message)
            End Try
            Cn.Close()


            ' This report takes the same parameter names as the global report, so both report
            ' files must define strprinted, tglmulai, tglAkhir, InvA, InvB and Jcode.
            Dim LPPenjualanDtl As New RPTPjTunaiTmDt
            Dim strIvCR, strIvDB As String
            Dim strshuffle As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" _
                                    & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            Dim tglmulai, tglAkhir As Date
            tglmulai = CDate(DTpTglA.Value.ToString("yyyy-MM-dd"))
            tglAkhir = CDate(DTpTglB.Value.ToString("yyyy-MM-dd"))
            strIvCR = TBoxInvA.Text
            strIvDB = TBoxInvB.Text

            LPPenjualanDtl.SetDataSource(DS)
            LPPenjualanDtl.SetParameterValue("strprinted", strshuffle)
            LPPenjualanDtl.SetParameterValue("tglmulai", tglmulai)
            LPPenjualanDtl.SetParameterValue("tglAkhir", tglAkhir)
            LPPenjualanDtl.SetParameterValue("InvA", strIvCR)
            LPPenjualanDtl.SetParameterValue("InvB", strIvDB)
            JCode = strnmcode
            ' The detail report gets the same prefix code that was used to build its invoice
            ' labels.
            LPPenjualanDtl.SetParameterValue("Jcode", JCode)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot LPPenjualanDtl AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            ' From this point the viewer holds this report object, and the next call disposes it
            ' before assigning a new one.
            CRptV.ReportSource = LPPenjualanDtl
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
            ' The cursor is restored only after the detail report is attached, as in the global
            ' branch.
            Me.Cursor = Cursors.Default
        Else
            ' Runs when the layout text is neither GLOBAL nor DETAIL, and asks the user to choose
            ' the Global or Detail report.
            MsgBox("Pilih Menu Laporan Global Atau Detail")
        End If

    End Sub
End Class
