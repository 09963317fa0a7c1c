' Builds a sales-invoice report for a date range, in either a summary form or a line-item form,
' and shows it in the form's report viewer. The one method turns the chosen team and salesperson
' into codes and picks one of eight SQL texts according to which filters are filled in: invoice
' range, salesperson and team. It reads the rows with a MySQL reader, copies them into a typed
' dataset table, and passes that dataset and the print parameters to a report document. It relies
' on form-level state set elsewhere: the lookup tables DtTeam and DtSales, the branch code
' strgbra, the prefix strnmcode, the user name strusr and the connection settings.
Imports MySql.Data.MySqlClient

Partial Public Class FrmPjTunaiPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs a report for the mode in CboTampilan. Only the exact texts "GLOBAL" and "DETAIL"
    ''' produce a report; any other text shows a prompt instead. In both modes the wait cursor set
    ''' at the start is reset to the default as that path's last step.
    ''' </summary>
    Private Sub Cad_cetakAR()
        Dim Mycon As New MySqlConnection
        Cursor = Cursors.WaitCursor
        Dim RS As MySqlDataReader
        Dim PerkTgl1, PerkTgl2 As String
        Dim Query As String = ""
        Dim Query2 As String = ""
        ' F_con builds the connection from the shared server, user, password and main-database
        ' settings. The connection is opened only inside the GLOBAL or DETAIL branch, so the
        ' prompt path never touches the database.
        Mycon = F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim dsAp As New DSLapPenjualan
        Dim i, j As Integer
        ' Both dates are formatted as yyyy-MM-dd text and bound as @tgl1 and @tgl2. The query
        ' applies them with BETWEEN, which includes both ends of the range.
        PerkTgl1 = DTpTglA.Value.ToString("yyyy-MM-dd")
        PerkTgl2 = DTpTglB.Value.ToString("yyyy-MM-dd")
        ' The first row whose column 0 equals the combo text supplies the team code from column 2.
        ' When no row matches, strTeam stays empty.
        strTeam = ""
        For i = 0 To DtTeam.Rows.Count - 1
            If CboTeam.Text = DtTeam.Rows(i).Item(0) Then
                strTeam = DtTeam.Rows(i).Item(2)
                Exit For
            End If
        Next
        ' The sales lookup works like the team lookup but takes the code from column 1. If the
        ' combo text is not blank but matches no row, strSls stays empty. Any query that filters
        ' on @sales then compares against an empty code.
        strSls = ""
        For j = 0 To DtSales.Rows.Count - 1
            If CboSales.Text = DtSales.Rows(j).Item(0) Then
                strSls = DtSales.Rows(j).Item(1)
                Exit For
            End If
        Next

        ' Each mode has eight query variants because there are three independent filters. The
        ' invoice range counts as set only when both TBoxInvA and TBoxInvB are non-blank.
        ' Salesperson and team count as set when their combo text is non-blank. Branch and date
        ' range are always applied.
        If CboTampilan.Text = "GLOBAL" Then
            Try
                Mycon.Open()
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboSales.Text.Trim = "" And CboTeam.Text.Trim = "" Then
                    ' None of the three filters is active, so this query is limited only by branch
                    ' and date. The three tables are joined in the WHERE clause, so an invoice
                    ' whose salesperson or team code has no master row is left out.
                    Query = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`," _
                        & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`," _
                        & "c.`code` AS `code_team`,c.`name` as `nama_Team`" _
                        & "from trhinvfa a, master_sales b, master_sales_team c" _
                        & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboSales.Text.Trim = "" Then
                    ' Only the team filter applies here. For example, InvA "100", InvB blank, no
                    ' salesperson and team "A" land in this branch. The single typed invoice
                    ' number is then ignored.
                    Query = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`," _
                        & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`," _
                        & "c.`code` AS `code_team`,c.`name` as `nama_Team`" _
                       & "from trhinvfa a, master_sales b, master_sales_team c" _
                       & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND b.`team`= @team AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboTeam.Text.Trim = "" Then
                    ' Only the salesperson filter applies; the invoice range is incomplete and no
                    ' team is chosen.
                    Query = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`," _
                        & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`," _
                        & "c.`code` AS `code_team`,c.`name` as `nama_Team`" _
                       & "from trhinvfa a, master_sales b, master_sales_team c" _
                       & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`cd_sales`= @sales AND b.`team`= c.`code` AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
                ElseIf CboSales.Text.Trim = "" And CboTeam.Text.Trim = "" Then
                    ' The invoice range applies, with no salesperson or team. @invA and @invB are
                    ' bound as the raw text of the two boxes, so trno is compared against text
                    ' values.
                    Query = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`," _
                        & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`," _
                        & "c.`code` AS `code_team`,c.`name` as `nama_Team`" _
                       & "from trhinvfa a, master_sales b, master_sales_team c" _
                       & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
                ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                    ' The salesperson and team filters apply together, and the invoice range is
                    ' ignored because at least one box is blank.
                    Query = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`," _
                        & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`," _
                        & "c.`code` AS `code_team`,c.`name` as `nama_Team`" _
                       & "from trhinvfa a, master_sales b, master_sales_team c" _
                       & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`cd_sales`= @sales AND b.`team`= c.`code` AND b.`team`= @team AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
                ElseIf CboSales.Text.Trim = "" Then
                    ' The team filter and the invoice range apply; the salesperson is blank.
                    Query = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`," _
                        & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`," _
                        & "c.`code` AS `code_team`,c.`name` as `nama_Team`" _
                       & "from trhinvfa a, master_sales b, master_sales_team c" _
                       & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND b.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
                ElseIf CboTeam.Text.Trim = "" Then
                    ' The salesperson filter and the invoice range apply; the team is blank.
                    Query = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`," _
                        & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`," _
                        & "c.`code` AS `code_team`,c.`name` as `nama_Team`" _
                       & "from trhinvfa a, master_sales b, master_sales_team c" _
                       & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`cd_sales`= @sales AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"

                Else
                    ' All three filters are set, so this is the narrowest query.
                    Query = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`," _
                        & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`," _
                        & "c.`code` AS `code_team`,c.`name` as `nama_Team`" _
                       & "from trhinvfa a, master_sales b, master_sales_team c" _
                       & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND b.`team`= @team AND a.`cd_sales`= @sales AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
                End If
                ' Each query uses a subset of the seven names bound below, so one binding block
                ' serves all eight texts. If() replaces a Nothing branch, team or sales code with
                ' an empty string before it is bound.
                Dim cmd As New MySqlCommand(Query, Mycon)
                cmd.Parameters.AddWithValue("@branch", If(strgbra, ""))
                cmd.Parameters.AddWithValue("@team", If(strTeam, ""))
                cmd.Parameters.AddWithValue("@sales", If(strSls, ""))
                cmd.Parameters.AddWithValue("@invA", TBoxInvA.Text)
                cmd.Parameters.AddWithValue("@invB", TBoxInvB.Text)
                cmd.Parameters.AddWithValue("@tgl1", PerkTgl1)
                cmd.Parameters.AddWithValue("@tgl2", PerkTgl2)
                RS = cmd.ExecuteReader
                Dim tagih, totjum, hdisc, pyCash, pyEbang, pyCek, pyKredit As Decimal
                Dim trno, nmcust, nmsls, klbrg As String
                Dim tglinv As Date
                ' The target table is emptied before filling, so the report shows only rows from
                ' this run.
                dsAp.Tables("DTPenjualan").Clear()
                Do While RS.Read
                    ' The invoice number is prefixed with the shared code and a dot. For example,
                    ' strnmcode "JK" and trno "00012" give "JK.00012". A null trno gives "JK.".
                    trno = strnmcode & "." & IIf(IsDBNull(RS!trno), "", RS!trno)
                    tglinv = CDate(RS!trdate)
                    nmsls = IIf(IsDBNull(RS!nmsales), "", RS!nmsales)
                    klbrg = IIf(IsDBNull(RS!branch), "", RS!branch)
                    ' Each numeric column read here falls back to 0 when it is null, so the sums
                    ' and report totals never meet DBNull.
                    tagih = IIf(IsDBNull(RS!tagihan), 0, RS!tagihan)
                    hdisc = IIf(IsDBNull(RS!hdisca), 0, RS!hdisca)

                    ' totjum adds the header discount back onto tagihan. For example, tagihan 900
                    ' and hdisca 100 give 1000, which goes to column 14, while 900 goes to column
                    ' 15.
                    totjum = tagih + hdisc
                    pyCash = IIf(IsDBNull(RS!pay_cash), 0, RS!pay_cash)
                    pyEbang = IIf(IsDBNull(RS!pay_ebank), 0, RS!pay_ebank)
                    pyCek = IIf(IsDBNull(RS!pay_Cek), 0, RS!pay_Cek)
                    pyKredit = IIf(IsDBNull(RS!pay_credit), 0, RS!pay_credit)
                    ' Despite the variable name, this holds the team name from master_sales_team,
                    ' and it is written to column 30.
                    nmcust = IIf(IsDBNull(RS!nama_Team), "", RS!nama_Team)

                    ' Each DTPenjualan row is filled by position across columns 0 to 30. Summary
                    ' rows have no line items, so the product columns 7 and 8 get empty text and
                    ' the quantity, price, discount and amount columns 9 to 12 get 0. The DETAIL
                    ' branch uses the same layout, so the two modes stay in step only while both
                    ' keep these indexes.
                    Dim a1 As DataRow = dsAp.Tables("DTPenjualan").NewRow
                    a1(0) = ""
                    a1(1) = nmsls
                    a1(2) = ""
                    a1(3) = ""
                    a1(4) = ""
                    a1(5) = trno
                    a1(6) = tglinv
                    a1(7) = ""
                    a1(8) = ""
                    a1(9) = 0
                    a1(10) = 0
                    a1(11) = 0
                    a1(12) = 0
                    a1(13) = hdisc
                    a1(14) = totjum
                    a1(15) = tagih
                    a1(16) = ""
                    a1(17) = ""
                    a1(18) = ""
                    a1(19) = ""
                    a1(20) = ""
                    a1(21) = ""
                    a1(22) = klbrg
                    a1(23) = ""
                    a1(24) = ""
                    a1(25) = pyCash
                    a1(26) = pyEbang
                    a1(27) = pyCek
                    a1(28) = pyKredit
                    a1(29) = ""
                    a1(30) = nmcust
                    dsAp.Tables("DTPenjualan").Rows.Add(a1)
                Loop
                ' The reader is closed before the connection closes after the Try. If a read or
                ' conversion throws, the Catch shows the message and skips this close. The report
                ' below is still built from whatever rows were added before the failure.
                RS.Close()

            Catch ex As Exception
                MessageBox.Show("Error code " + ex.Message)
            End Try

            ' This runs whether or not the Try succeeded, so the connection opened above is closed
            ' on both outcomes.
            Mycon.Close()
            Dim rptdoc As New RPTPjARTmGl
            Dim strPrinted As String
            Dim TglA, TglB As Date
            Dim InvA, InvB As String
            ' This builds a stamp of the form user\yyyyMMdd\time. Month, day, hours, minutes and
            ' seconds are padded to two digits (month 3 becomes "03").
            strPrinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            ' Formatting the picker value to a date string and parsing it back drops the time of
            ' day. The report's date parameters therefore carry the chosen days at midnight.
            TglA = CDate(DTpTglA.Value.ToString("yyyy-MM-dd"))
            TglB = CDate(DTpTglB.Value.ToString("yyyy-MM-dd"))
            ' The raw box texts are passed to the report even in branches where the query ignored
            ' the invoice range.
            InvA = TBoxInvA.Text
            InvB = TBoxInvB.Text


            rptdoc.SetDataSource(dsAp)
            rptdoc.SetParameterValue("strprinted", strPrinted)
            rptdoc.SetParameterValue("tglmulai", TglA)
            rptdoc.SetParameterValue("tglAkhir", TglB)
            rptdoc.SetParameterValue("InvA", InvA)
            rptdoc.SetParameterValue("InvB", InvB)
            ' JCode is shared state. It is set to the same prefix that was put in front of each
            ' invoice number, so the report parameter matches the row data.
            JCode = strnmcode
            rptdoc.SetParameterValue("Jcode", JCode)
            CRptV.Visible = True
            ' The previous report object is disposed only when it is a different object and is
            ' disposable. This stops each rerun from leaving the old report document alive once
            ' the viewer drops it.
            If CRptV.ReportSource IsNot rptdoc AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = rptdoc
            Cursor = Cursors.Default

        ElseIf CboTampilan.Text = "DETAIL" Then

            Try
                Mycon.Open()
                ' DETAIL uses the same eight-way decision table as GLOBAL, but it also joins
                ' trdinvfa on trno. This yields one row per invoice line, so the header values
                ' repeat on every line of an invoice. For example, an invoice with three lines
                ' gives three rows, each carrying the same tagihan and payments.
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboSales.Text.Trim = "" And CboTeam.Text.Trim = "" Then
                    Query2 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`," _
                        & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`," _
                        & "c.`code` AS `code_team`,c.`name` as `nama_Team`," _
                         & "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`" _
                        & "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d" _
                        & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND b.`team`= c.`code` AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboSales.Text.Trim = "" Then
                    ' Only the team filter applies, together with the line-item join.
                    Query2 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`," _
                        & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`," _
                        & "c.`code` AS `code_team`,c.`name` as `nama_Team`," _
                        & "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`" _
                        & "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d" _
                        & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND b.`team`= c.`code` AND b.`team` = @team AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboTeam.Text.Trim = "" Then
                    ' Only the salesperson filter applies; the invoice range is incomplete and no
                    ' team is chosen.
                    Query2 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`," _
                        & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`," _
                        & "c.`code` AS `code_team`,c.`name` as `nama_Team`," _
                        & "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`" _
                        & "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d" _
                        & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND b.`team`= c.`code` AND a.`cd_sales` = @sales AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
                ElseIf CboSales.Text.Trim = "" And CboTeam.Text.Trim = "" Then
                    ' Only the invoice range applies, bound as the text of both boxes.
                    Query2 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`," _
                        & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`," _
                        & "c.`code` AS `code_team`,c.`name` as `nama_Team`," _
                        & "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`" _
                        & "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d" _
                        & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND b.`team`= c.`code` AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
                ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                    ' The salesperson and team filters apply; the incomplete invoice range is
                    ' ignored.
                    Query2 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`," _
                        & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`," _
                        & "c.`code` AS `code_team`,c.`name` as `nama_Team`," _
                        & "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`" _
                        & "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d" _
                        & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_sales` = @sales AND b.`team`= @team AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
                ElseIf CboSales.Text.Trim = "" Then
                    ' The team filter and the invoice range apply.
                    Query2 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`," _
                        & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`," _
                        & "c.`code` AS `code_team`,c.`name` as `nama_Team`," _
                        & "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`" _
                        & "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d" _
                        & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`trno` = d.`trno` AND b.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
                ElseIf CboTeam.Text.Trim = "" Then
                    ' The salesperson filter and the invoice range apply.
                    Query2 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`," _
                        & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`," _
                        & "c.`code` AS `code_team`,c.`name` as `nama_Team`," _
                        & "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`" _
                        & "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d" _
                        & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_sales` = @sales AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
                Else
                    ' All three filters are set, so every line of each matching invoice is
                    ' returned.
                    Query2 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`," _
                        & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`," _
                        & "c.`code` AS `code_team`,c.`name` as `nama_Team`," _
                        & "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`" _
                        & "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d" _
                        & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_sales` = @sales AND b.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
                End If
                ' The binding is the same as in GLOBAL, so each DETAIL variant can use any of the
                ' same seven names.
                Dim cmd As New MySqlCommand(Query2, Mycon)
                cmd.Parameters.AddWithValue("@branch", If(strgbra, ""))
                cmd.Parameters.AddWithValue("@team", If(strTeam, ""))
                cmd.Parameters.AddWithValue("@sales", If(strSls, ""))
                cmd.Parameters.AddWithValue("@invA", TBoxInvA.Text)
                cmd.Parameters.AddWithValue("@invB", TBoxInvB.Text)
                cmd.Parameters.AddWithValue("@tgl1", PerkTgl1)
                cmd.Parameters.AddWithValue("@tgl2", PerkTgl2)
                RS = cmd.ExecuteReader
                Dim harga, tagih, totjum, hdisc, pyEbang, pyCek, pyKredit As Decimal
                Dim trno, nmcust, nmsls, nmbrg, klbrg, Nmbrg2 As String
                Dim tglinv As Date
                Dim QtyMtr As Decimal
                Dim DPP1, dp2, Pjmy As Decimal
                dsAp.Tables("DTPenjualan").Clear()
                Do While RS.Read
                    ' The invoice number is prefixed and null-guarded exactly as in GLOBAL, so
                    ' both modes show invoice numbers in the same format.
                    trno = strnmcode & "." & IIf(IsDBNull(RS!trno), "", RS!trno)
                    tglinv = CDate(RS!trdate)
                    nmsls = IIf(IsDBNull(RS!nmsales), "", RS!nmsales)
                    klbrg = IIf(IsDBNull(RS!branch), "", RS!branch)
                    tagih = IIf(IsDBNull(RS!tagihan), 0, RS!tagihan)
                    hdisc = IIf(IsDBNull(RS!hdisca), 0, RS!hdisca)
                    totjum = tagih + hdisc
                    ' harga holds the cash payment and goes to column 25, the same column that
                    ' pyCash fills in GLOBAL.
                    harga = IIf(IsDBNull(RS!pay_cash), 0, RS!pay_cash)
                    pyEbang = IIf(IsDBNull(RS!pay_ebank), 0, RS!pay_ebank)
                    pyCek = IIf(IsDBNull(RS!pay_Cek), 0, RS!pay_Cek)
                    pyKredit = IIf(IsDBNull(RS!pay_credit), 0, RS!pay_credit)
                    nmcust = IIf(IsDBNull(RS!nama_Team), "", RS!nama_Team)
                    nmbrg = IIf(IsDBNull(RS!product), "", RS!product)
                    ' The colli value goes to column 8, next to the product code in column 7.
                    Nmbrg2 = IIf(IsDBNull(RS!Colli), "", RS!Colli)
                    QtyMtr = IIf(IsDBNull(RS!qty), 0, RS!qty)
                    DPP1 = IIf(IsDBNull(RS!price), 0, RS!price)
                    ' The header's disca is aliased to hdisca in the SELECT, so the name disca
                    ' here is the line item's discount from trdinvfa.
                    dp2 = IIf(IsDBNull(RS!disca), 0, RS!disca)
                    ' The line amount is quantity times price minus the line discount. For
                    ' example, qty 2.5, price 40000 and disca 5000 give 100000 − 5000 = 95000,
                    ' which is stored in column 12.
                    Pjmy = (QtyMtr * DPP1) - dp2
                    ' The row layout matches GLOBAL, but columns 7 to 12 hold the line values
                    ' instead of blanks and zeros.
                    Dim a1 As DataRow = dsAp.Tables("DTPenjualan").NewRow
                    a1(0) = ""
                    a1(1) = nmsls
                    a1(2) = ""
                    a1(3) = ""
                    a1(4) = ""
                    a1(5) = trno
                    a1(6) = tglinv
                    a1(7) = nmbrg
                    a1(8) = Nmbrg2
                    a1(9) = QtyMtr
                    a1(10) = DPP1
                    a1(11) = dp2
                    a1(12) = Pjmy
                    a1(13) = hdisc
                    a1(14) = totjum
                    a1(15) = tagih
                    a1(16) = ""
                    a1(17) = ""
                    a1(18) = ""
                    a1(19) = ""
                    a1(20) = ""
                    a1(21) = ""
                    a1(22) = klbrg
                    a1(23) = ""
                    a1(24) = ""
                    a1(25) = harga
                    a1(26) = pyEbang
                    a1(27) = pyCek
                    a1(28) = pyKredit
                    a1(29) = ""
                    a1(30) = nmcust
                    dsAp.Tables("DTPenjualan").Rows.Add(a1)
                Loop
                ' As in GLOBAL, a failure inside the loop skips this close and still lets the
                ' report build from the rows already added.
                RS.Close()
            Catch ex As Exception
                MessageBox.Show("Error code " + ex.Message)
            End Try

            ' The connection is closed after both success and failure.
            Mycon.Close()
            ' The line-item report gets the same data source and the same five parameters as the
            ' summary report.
            Dim rptdoc As New RPTPjARTmDt
            Dim strPrinted As String
            Dim TglA, TglB As Date
            Dim InvA, InvB As String
            ' The stamp uses the same user\date\time format as in GLOBAL.
            strPrinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            TglA = CDate(DTpTglA.Value.ToString("yyyy-MM-dd"))
            TglB = CDate(DTpTglB.Value.ToString("yyyy-MM-dd"))
            InvA = TBoxInvA.Text
            InvB = TBoxInvB.Text


            rptdoc.SetDataSource(dsAp)
            rptdoc.SetParameterValue("strprinted", strPrinted)
            rptdoc.SetParameterValue("tglmulai", TglA)
            rptdoc.SetParameterValue("tglAkhir", TglB)
            rptdoc.SetParameterValue("InvA", InvA)
            rptdoc.SetParameterValue("InvB", InvB)
            JCode = strnmcode
            rptdoc.SetParameterValue("Jcode", JCode)
            CRptV.Visible = True
            ' The earlier report source is disposed under the same rule as in GLOBAL before this
            ' document replaces it.
            If CRptV.ReportSource IsNot rptdoc AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = rptdoc
            Cursor = Cursors.Default
        Else
            ' In this path no query runs and the viewer is left unchanged; only the prompt appears
            ' and the cursor is reset.
            MsgBox("Pilih Menu Laporan Global Atau Detail")
            Cursor = Cursors.Default
        End If


    End Sub


End Class
