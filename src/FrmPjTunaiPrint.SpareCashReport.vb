' Builds a sales report from MySQL invoice data and shows it in a Crystal Reports viewer.
' Cad_cetakTunai reads the date pickers, the team and salesperson combo boxes and the two
' invoice-number boxes, and turns the combo selections into codes through DtTeam and DtSales. It
' then picks one of eight WHERE clauses depending on which of those inputs are blank. The
' CboTampilan choice decides between a GLOBAL query over invoice headers and a DETAIL query that
' also joins the invoice lines. Reader rows are copied by position into the DTPenjualan table of a
' new DSLapPenjualan dataset, which becomes the data source of a new report object, together with
' print-stamp, date-range and invoice-range parameters.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource

Partial Public Class FrmPjTunaiPrint
    Inherits System.Windows.Forms.Form

    Private Sub Cad_cetakTunai()
        ' The New connection here is replaced by the F_con result before it is used, so only the
        ' returned object is opened and closed.
        Dim b As New MySqlConnection
        ' The wait cursor stays until one of the branches below resets it. An unrecognised
        ' CboTampilan value resets it in the Else at the end.
        Me.Cursor = Cursors.WaitCursor
        ' x and xy are the indexes for the two lookups. Dr is reused for each DataRow built from
        ' the reader.
        Dim x, xy As Integer
        Dim Dr As DataRow
        Dim StrSQL As String
        Dim dari As String
        Dim ke As String

        ' b is opened only inside the Try blocks, so a failure to connect goes to the Catch that
        ' reports it and leaves the method.
        b = F_con(Strsvr, strusr, strpass, StrdbMain)

        ' A new typed dataset is made on each call, and the report later reads its DTPenjualan
        ' table, so rows never carry over between runs.
        Dim ds As New DSLapPenjualan

        ' Dates go to MySQL as yyyy-MM-dd text, so only the calendar day of each picker is used,
        ' and BETWEEN treats both bounds as inclusive.
        dari = DTpTglA.Value.ToString("yyyy-MM-dd")
        ke = DTpTglB.Value.ToString("yyyy-MM-dd")
        ' Maps the team shown in CboTeam (column 0 of DtTeam) to the code in column 2, which is
        ' bound as @team. strTeam is cleared first, so when nothing matches it stays empty.
        strTeam = ""
        ' Matching is exact on the displayed text, and the first matching row wins. Non-blank
        ' combo text that matches no row still enables the team filter below, because the SQL
        ' choice tests CboTeam.Text and not strTeam, so @team is then compared with an empty
        ' string.
        For x = 0 To DtTeam.Rows.Count - 1
            If CboTeam.Text = DtTeam.Rows(x).Item(0) Then
                strTeam = DtTeam.Rows(x).Item(2)
                Exit For
            End If
        Next
        ' Same lookup for the salesperson: display text in column 0, code in column 1 bound as
        ' @sales. With no match strSls stays empty.
        strSls = ""
        ' As with the team, non-blank text that matches no row still enables the salesperson
        ' filter, with @sales bound to an empty string.
        For xy = 0 To DtSales.Rows.Count - 1
            If CboSales.Text = DtSales.Rows(xy).Item(0) Then
                strSls = DtSales.Rows(xy).Item(1)
                Exit For
            End If
        Next
        ' GLOBAL produces one row per invoice header. DETAIL joins the line table, so each invoice
        ' line gives a row. Any other text falls to the Else at the end.
        If CboTampilan.Text = "GLOBAL" Then
            ' These per-row values are reassigned on every pass of the reader loop below.
            Dim cmd As MySqlCommand
            Dim dr2 As MySqlDataReader
            Dim trNo As String
            Dim branch As String
            Dim tagihan As Decimal
            Dim Disc_h As Decimal
            Dim trdate As DateTime
            Dim asales As String
            Dim tot_tagihan As Decimal
            Dim CashPay As Decimal
            Dim EBnkPay As Decimal
            Dim ChekPay As Decimal
            Dim credPay As Decimal
            Dim tnama As String
            Try


                ' Opening inside the Try sends connection errors to the same Catch as query and
                ' conversion errors.
                b.Open()
                ' The eight conditions form a ladder over three tests: invoice range incomplete
                ' (either box blank), CboSales blank, and CboTeam blank. Each branch adds the
                ' team, salesperson and invoice-range filters exactly for the inputs that are
                ' filled, and each later ElseIf relies on the earlier ones having failed. Example:
                ' InvA filled, InvB blank, sales blank and a team chosen matches the second test,
                ' which filters by @team only and ignores InvA. Branch and date range apply in
                ' every case.
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboSales.Text.Trim = "" And CboTeam.Text.Trim = "" Then
                    ' No extra filters here, only branch and date range.
                    StrSQL = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`," &
                        "a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`," &
                        "a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrSQL = StrSQL + "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    StrSQL = StrSQL + "c.`code` AS `code_team`,c.`name` as `nama_Team`"
                    ' The comma join with the WHERE equalities acts as an inner join. An invoice
                    ' whose cd_sales has no master_sales row, or whose salesperson's team has no
                    ' master_sales_team row, is left out of the report.
                    StrSQL = StrSQL + "from trhinvfa a, master_sales b, master_sales_team c"
                    ' ORDER BY trno keeps the dataset rows in ascending invoice-number order, so
                    ' rows for the same invoice stay next to each other.
                    StrSQL = StrSQL + " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND" &
                        " (a.`trdate` BETWEEN @dari AND @ke) order by a.`trno`"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboSales.Text.Trim = "" Then
                    ' Team chosen; salesperson and invoice range are not used.
                    StrSQL = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`," &
                        "a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`," &
                        "a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrSQL = StrSQL + "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    StrSQL = StrSQL + "c.`code` AS `code_team`,c.`name` as `nama_Team`"
                    StrSQL = StrSQL + "from trhinvfa a, master_sales b, master_sales_team c"
                    StrSQL = StrSQL + " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND b.`team`= @team AND" &
                        " (a.`trdate` BETWEEN @dari AND @ke) order by a.`trno`"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboTeam.Text.Trim = "" Then
                    ' Salesperson chosen; team and invoice range are not used.
                    StrSQL = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`," &
                        "a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`," &
                        "a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrSQL = StrSQL + "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    StrSQL = StrSQL + "c.`code` AS `code_team`,c.`name` as `nama_Team`"
                    StrSQL = StrSQL + "from trhinvfa a, master_sales b, master_sales_team c"
                    StrSQL = StrSQL + " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`cd_sales`= @sales AND b.`team`= c.`code` AND" &
                        " (a.`trdate` BETWEEN @dari AND @ke) order by a.`trno`"
                ElseIf CboSales.Text.Trim = "" And CboTeam.Text.Trim = "" Then
                    ' Both invoice boxes filled and no team or salesperson: branch, invoice range
                    ' and date.
                    StrSQL = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`," &
                        "a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`," &
                        "a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrSQL = StrSQL + "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    StrSQL = StrSQL + "c.`code` AS `code_team`,c.`name` as `nama_Team`"
                    StrSQL = StrSQL + "from trhinvfa a, master_sales b, master_sales_team c"
                    StrSQL = StrSQL + " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND " &
                        "(a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @dari AND @ke) order by a.`trno`"
                ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                    ' Invoice range incomplete but both combos filled: the salesperson and team
                    ' filters apply together.
                    StrSQL = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`," &
                        "a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`," &
                        "a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrSQL = StrSQL + "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    StrSQL = StrSQL + "c.`code` AS `code_team`,c.`name` as `nama_Team`"
                    StrSQL = StrSQL + "from trhinvfa a, master_sales b, master_sales_team c"
                    StrSQL = StrSQL + " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`cd_sales`= @sales AND b.`team`= c.`code` AND b.`team`= @team AND " &
                        "(a.`trdate` BETWEEN @dari AND @ke) order by a.`trno`"
                ElseIf CboSales.Text.Trim = "" Then
                    ' Invoice range complete and team chosen, salesperson blank.
                    StrSQL = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`," &
                        "a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`," &
                        "a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrSQL = StrSQL + "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    StrSQL = StrSQL + "c.`code` AS `code_team`,c.`name` as `nama_Team`"
                    StrSQL = StrSQL + "from trhinvfa a, master_sales b, master_sales_team c"
                    StrSQL = StrSQL + " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND b.`team`= @team AND " &
                        "(a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @dari AND @ke) order by a.`trno`"
                ElseIf CboTeam.Text.Trim = "" Then
                    ' Invoice range complete and salesperson chosen, team blank.
                    StrSQL = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`," &
                        "a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`," &
                        "a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrSQL = StrSQL + "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    StrSQL = StrSQL + "c.`code` AS `code_team`,c.`name` as `nama_Team`"
                    StrSQL = StrSQL + "from trhinvfa a, master_sales b, master_sales_team c"
                    StrSQL = StrSQL + " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`cd_sales`= @sales AND " &
                        "(a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @dari AND @ke) order by a.`trno`"
                Else
                    ' All three inputs are filled, so every filter applies. A salesperson whose
                    ' team differs from the chosen team yields no rows.
                    StrSQL = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`," &
                        "a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`," &
                        "a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrSQL = StrSQL + "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    StrSQL = StrSQL + "c.`code` AS `code_team`,c.`name` as `nama_Team`"
                    StrSQL = StrSQL + "from trhinvfa a, master_sales b, master_sales_team c"
                    StrSQL = StrSQL + " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND b.`team`= @team AND " &
                        "a.`cd_sales`= @sales AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @dari AND @ke) order by a.`trno`"
                End If

                ' All seven parameters are added whichever text was chosen. Each SQL variant
                ' references only some of them, so this one binding block serves all eight.
                cmd = New MySqlCommand(StrSQL, b)
                ' Appending "" turns a Nothing string into empty text before binding.
                cmd.Parameters.AddWithValue("@branch", strgbra & "")
                cmd.Parameters.AddWithValue("@team", strTeam & "")
                cmd.Parameters.AddWithValue("@sales", strSls & "")
                ' The invoice boxes are bound as typed. Which invoices fall between them follows
                ' the database's ordering of trno values.
                cmd.Parameters.AddWithValue("@invA", TBoxInvA.Text)
                cmd.Parameters.AddWithValue("@invB", TBoxInvB.Text)
                cmd.Parameters.AddWithValue("@dari", dari)
                cmd.Parameters.AddWithValue("@ke", ke)
                dr2 = cmd.ExecuteReader

                ds.Tables("DTPenjualan").Clear()
                ' Builds one DataRow per reader row. NULL text columns become empty strings and
                ' NULL amounts become 0 through IIf, so the report never sees DBNull in those
                ' fields.
                While dr2.Read = True
                    ' The invoice number carries the strnmcode prefix. For example, prefix AB and
                    ' trno 00123 give AB.00123, and a NULL trno gives AB.
                    trNo = strnmcode & "." & IIf(IsDBNull(dr2!trno) = True, "", dr2!trno)
                    ' trdate has no NULL guard. A NULL here fails the conversion, and the Catch
                    ' shows the message and leaves without a report.
                    trdate = dr2!trdate
                    asales = IIf(IsDBNull(dr2!nmsales) = True, "", dr2!nmsales)
                    branch = IIf(IsDBNull(dr2!branch) = True, "", dr2!branch)
                    ' IIf evaluates both arguments and returns an Object, which is converted to
                    ' Decimal on assignment.
                    tagihan = IIf(IsDBNull(dr2!tagihan) = True, 0, dr2!tagihan)
                    Disc_h = IIf(IsDBNull(dr2!hdisca) = True, 0, dr2!hdisca)
                    ' This is the amount before the header discount. tagihan 900 and hdisca 100
                    ' give 1000 in column 14, with 900 in column 15 and 100 in column 13.
                    tot_tagihan = tagihan + Disc_h
                    CashPay = IIf(IsDBNull(dr2!pay_cash) = True, 0, dr2!pay_cash)
                    EBnkPay = IIf(IsDBNull(dr2!pay_ebank) = True, 0, dr2!pay_ebank)
                    ChekPay = IIf(IsDBNull(dr2!pay_Cek) = True, 0, dr2!pay_Cek)
                    credPay = IIf(IsDBNull(dr2!pay_credit) = True, 0, dr2!pay_credit)
                    tnama = IIf(IsDBNull(dr2!nama_Team) = True, "", dr2!nama_Team)

                    ' Columns are set by index, so this order must match the column order of
                    ' DTPenjualan, where the report reads its fields. Unused text columns get
                    ' empty strings and unused amounts get 0.
                    Dr = ds.Tables("DTPenjualan").NewRow
                    Dr(0) = ""
                    Dr(1) = asales
                    Dr(2) = ""
                    Dr(3) = ""
                    Dr(4) = ""
                    Dr(5) = trNo
                    Dr(6) = trdate
                    Dr(7) = ""
                    Dr(8) = ""
                    ' In the DETAIL pass, columns 9 to 12 hold line quantities and amounts. Here
                    ' in GLOBAL they are zero.
                    Dr(9) = 0
                    Dr(10) = 0
                    Dr(11) = 0
                    Dr(12) = 0
                    Dr(13) = Disc_h
                    Dr(14) = tot_tagihan
                    Dr(15) = tagihan
                    Dr(16) = ""
                    Dr(17) = ""
                    Dr(18) = ""
                    Dr(19) = ""
                    Dr(20) = ""
                    Dr(21) = ""
                    ' Branch goes in column 22, the team name in column 30, and the salesperson
                    ' name in column 1.
                    Dr(22) = branch
                    Dr(23) = ""
                    Dr(24) = ""
                    ' The payment split per method goes in columns 25 to 28.
                    Dr(25) = CashPay
                    Dr(26) = EBnkPay
                    Dr(27) = ChekPay
                    Dr(28) = credPay
                    Dr(29) = ""
                    Dr(30) = tnama
                    ds.Tables("DTPenjualan").Rows.Add(Dr)
                End While
                ' The reader is closed before b.Close below. Reaching this point means every row
                ' has been copied.
                dr2.Close()
            Catch myerror As Exception
                ' On any failure the message is shown, the connection is closed and the cursor is
                ' restored. The method then returns, so no report is bound to a partial dataset.
                MessageBox.Show("Error code " & myerror.Message)
                b.Close()
                Me.Cursor = Cursors.Default
                Exit Sub
            End Try
            ' This sits outside the Try; after an error the Catch closes the connection and returns.
            b.Close()

            ' A new report object is made per run. The viewer's previous source is disposed below
            ' before this one replaces it.
            Dim rptV As New RPTPjTunaiTmGl
            Dim STRJdl As String
            Dim strprint As String
            Dim sdari As DateTime
            Dim ske As DateTime
            Dim DTA As String
            Dim DTB As String
            ' The invoice boxes go to the report as typed, even when one is blank and the query
            ' ignored the range.
            DTA = TBoxInvA.Text
            DTB = TBoxInvB.Text
            ' The stamp reads "Printed by: USER\yyyyMMdd\time". Date and time parts are zero-padded,
            ' so 09:05:07 is written as 090507.
            STRJdl = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            ' The round trip through yyyy-MM-dd drops the time of day, so tglmulai and tglAkhir
            ' carry midnight of the picked days.
            sdari = CDate(DTpTglA.Value.ToString("yyyy-MM-dd"))
            ske = CDate(DTpTglB.Value.ToString("yyyy-MM-dd"))
            strprint = STRJdl

            ' The dataset is attached first. The parameter names that follow must match those
            ' defined in the report.
            rptV.SetDataSource(ds)
            rptV.SetParameterValue("strprinted", strprint)
            rptV.SetParameterValue("tglmulai", sdari)
            rptV.SetParameterValue("tglAkhir", ske)
            rptV.SetParameterValue("InvA", DTA)
            rptV.SetParameterValue("InvB", DTB)
            ' JCode is assigned from strnmcode and then passed as Jcode, so the report gets the
            ' same prefix that was put in front of each invoice number.
            JCode = strnmcode
            rptV.SetParameterValue("Jcode", JCode)
            ' The viewer is made visible only once a report is ready. The error paths return
            ' before this and leave it unchanged.
            CRptV.Visible = True
            ' Releases the report object from the previous run, if any, before replacing it. The
            ' comparison with rptV keeps the new report from being disposed.
            If CRptV.ReportSource IsNot rptV AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = rptV
            Me.Cursor = Cursors.Default

        ElseIf CboTampilan.Text = "DETAIL" Then
            Dim cmd As MySqlCommand
            Dim dr2 As MySqlDataReader
            Dim trNo As String
            Dim branch As String
            Dim tagihan As Decimal
            Dim Disc_h As Decimal
            Dim trdate As DateTime
            Dim asales As String
            Dim tot_tagihan As Decimal
            Dim CashPay As Decimal
            Dim EBnkPay As Decimal
            Dim ChekPay As Decimal
            Dim credPay As Decimal
            Dim tnama As String
            Dim DGood As String
            Dim CSatuan As String
            Dim qTy As Decimal
            Dim pRice As Decimal
            Dim total_DiscP As Decimal
            Dim nprice As Decimal

            ' Connection handling is the same as in the GLOBAL pass: open inside the Try, close in
            ' the Catch or after it.
            Try

                b.Open()
                ' Same eight-way ladder as the GLOBAL pass, with identical tests and filter sets.
                ' Each variant also joins trdinvfa d on trno, so an invoice with n lines yields n
                ' rows, and an invoice with no lines yields none.
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboSales.Text.Trim = "" And CboTeam.Text.Trim = "" Then
                    StrSQL = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`," &
                        "a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`," &
                        "a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrSQL = StrSQL + "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    StrSQL = StrSQL + "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    ' These are the line columns. The header discount is read as hdisca and the
                    ' line discount as disca, and the alias keeps the two apart in the reader.
                    StrSQL = StrSQL + "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`"
                    StrSQL = StrSQL + "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d"
                    StrSQL = StrSQL + " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND b.`team`= c.`code` AND (a.`trdate` BETWEEN @dari AND @ke) order by a.`trno`"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboSales.Text.Trim = "" Then
                    ' Team filter only.
                    StrSQL = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`," &
                         "a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`," &
                         "a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrSQL = StrSQL + "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    StrSQL = StrSQL + "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    StrSQL = StrSQL + "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`"
                    StrSQL = StrSQL + "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d"
                    StrSQL = StrSQL + " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND b.`team`= c.`code` AND b.`team` = @team AND (a.`trdate` BETWEEN @dari AND @ke) order by a.`trno`"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboTeam.Text.Trim = "" Then
                    ' Salesperson filter only.
                    StrSQL = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`," &
                        "a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`," &
                        "a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrSQL = StrSQL + "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    StrSQL = StrSQL + "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    StrSQL = StrSQL + "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`"
                    StrSQL = StrSQL + "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d"
                    StrSQL = StrSQL + " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND b.`team`= c.`code` AND a.`cd_sales` = @sales AND (a.`trdate` BETWEEN @dari AND @ke) order by a.`trno`"
                ElseIf CboSales.Text.Trim = "" And CboTeam.Text.Trim = "" Then
                    ' Invoice range only.
                    StrSQL = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`," &
                            "a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`," &
                            "a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrSQL = StrSQL + "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    StrSQL = StrSQL + "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    StrSQL = StrSQL + "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`"
                    StrSQL = StrSQL + "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d"
                    StrSQL = StrSQL + " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND b.`team`= c.`code` AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @dari AND @ke) order by a.`trno`"

                ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                    ' Salesperson and team together.
                    StrSQL = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`," &
                        "a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`," &
                        "a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrSQL = StrSQL + "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    StrSQL = StrSQL + "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    StrSQL = StrSQL + "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`"
                    StrSQL = StrSQL + "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d"
                    StrSQL = StrSQL + " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_sales` = @sales AND b.`team`= @team AND (a.`trdate` BETWEEN @dari AND @ke) order by a.`trno`"
                ElseIf CboSales.Text.Trim = "" Then
                    ' Team and invoice range.
                    StrSQL = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`," &
                            "a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`," &
                            "a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrSQL = StrSQL + "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    StrSQL = StrSQL + "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    StrSQL = StrSQL + "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`"
                    StrSQL = StrSQL + "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d"
                    StrSQL = StrSQL + " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`trno` = d.`trno` AND b.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @dari AND @ke) order by a.`trno`"

                ElseIf CboTeam.Text.Trim = "" Then
                    ' Salesperson and invoice range.
                    StrSQL = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`," &
                        "a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`," &
                        "a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrSQL = StrSQL + "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    StrSQL = StrSQL + "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    StrSQL = StrSQL + "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`"
                    StrSQL = StrSQL + "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d"
                    StrSQL = StrSQL + " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_sales` = @sales AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @dari AND @ke) order by a.`trno`"
                Else
                    ' All filters apply.
                    StrSQL = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`," &
                      "a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`," &
                      "a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrSQL = StrSQL + "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    StrSQL = StrSQL + "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    StrSQL = StrSQL + "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`"
                    StrSQL = StrSQL + "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d"
                    StrSQL = StrSQL + " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_sales` = @sales AND b.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @dari AND @ke) order by a.`trno`"

                End If

                ' Binding is the same as in the GLOBAL pass.
                cmd = New MySqlCommand(StrSQL, b)
                cmd.Parameters.AddWithValue("@branch", strgbra & "")
                cmd.Parameters.AddWithValue("@team", strTeam & "")
                cmd.Parameters.AddWithValue("@sales", strSls & "")
                cmd.Parameters.AddWithValue("@invA", TBoxInvA.Text)
                cmd.Parameters.AddWithValue("@invB", TBoxInvB.Text)
                cmd.Parameters.AddWithValue("@dari", dari)
                cmd.Parameters.AddWithValue("@ke", ke)
                dr2 = cmd.ExecuteReader

                ds.Tables("DTPenjualan").Clear()
                ' Header fields repeat on every line row of the same invoice: tagihan, hdisca and
                ' the payment amounts are copied unchanged onto each line's DataRow.
                While dr2.Read = True
                    trNo = strnmcode & "." & IIf(IsDBNull(dr2!trno) = True, "", dr2!trno)
                    trdate = dr2!trdate
                    asales = IIf(IsDBNull(dr2!nmsales) = True, "", dr2!nmsales)
                    branch = IIf(IsDBNull(dr2!branch) = True, "", dr2!branch)
                    tagihan = IIf(IsDBNull(dr2!tagihan) = True, 0, dr2!tagihan)
                    Disc_h = IIf(IsDBNull(dr2!hdisca) = True, 0, dr2!hdisca)
                    tot_tagihan = tagihan + Disc_h
                    CashPay = IIf(IsDBNull(dr2!pay_cash) = True, 0, dr2!pay_cash)
                    EBnkPay = IIf(IsDBNull(dr2!pay_ebank) = True, 0, dr2!pay_ebank)
                    ChekPay = IIf(IsDBNull(dr2!pay_Cek) = True, 0, dr2!pay_Cek)
                    credPay = IIf(IsDBNull(dr2!pay_credit) = True, 0, dr2!pay_credit)
                    tnama = IIf(IsDBNull(dr2!nama_Team) = True, "", dr2!nama_Team)
                    DGood = IIf(IsDBNull(dr2!product) = True, "", dr2!product)
                    CSatuan = IIf(IsDBNull(dr2!Colli) = True, "", dr2!Colli)
                    qTy = IIf(IsDBNull(dr2!qty) = True, 0, dr2!qty)
                    pRice = IIf(IsDBNull(dr2!price) = True, 0, dr2!price)
                    total_DiscP = IIf(IsDBNull(dr2!disca) = True, 0, dr2!disca)
                    ' Net line amount: qty 3, price 2500 and line disca 500 give 3 × 2500 − 500 =
                    ' 7000 in column 12.
                    nprice = (qTy * pRice) - total_DiscP

                    ' Same column layout as GLOBAL, but columns 7 to 12 now hold product, colli,
                    ' qty, price, line discount and net line amount.
                    Dr = ds.Tables("DTPenjualan").NewRow
                    Dr(0) = ""
                    Dr(1) = asales
                    Dr(2) = ""
                    Dr(3) = ""
                    Dr(4) = ""
                    Dr(5) = trNo
                    Dr(6) = trdate
                    Dr(7) = DGood
                    Dr(8) = CSatuan
                    Dr(9) = qTy
                    Dr(10) = pRice
                    Dr(11) = total_DiscP
                    Dr(12) = nprice
                    Dr(13) = Disc_h
                    Dr(14) = tot_tagihan
                    Dr(15) = tagihan
                    Dr(16) = ""
                    Dr(17) = ""
                    Dr(18) = ""
                    Dr(19) = ""
                    Dr(20) = ""
                    Dr(21) = ""
                    Dr(22) = branch
                    Dr(23) = ""
                    Dr(24) = ""
                    Dr(25) = CashPay
                    Dr(26) = EBnkPay
                    Dr(27) = ChekPay
                    Dr(28) = credPay
                    Dr(29) = ""
                    Dr(30) = tnama
                    ds.Tables("DTPenjualan").Rows.Add(Dr)
                End While
                dr2.Close()
            Catch myerror As Exception
                ' As in GLOBAL, the method returns after the message, so no report is bound to the
                ' rows copied so far.
                MessageBox.Show("Error code " & myerror.Message)
                b.Close()
                Me.Cursor = Cursors.Default
                Exit Sub
            End Try
            b.Close()

            ' DETAIL uses its own report class. The parameters below are the same set as in
            ' GLOBAL.
            Dim rptV As New RPTPjTunaiTmDt
            Dim STRJdl As String
            Dim strprint As String
            Dim sdari As DateTime
            Dim ske As DateTime
            Dim DTA As String
            Dim DTB As String
            DTA = TBoxInvA.Text
            DTB = TBoxInvB.Text
            ' Same print stamp format as in GLOBAL.
            STRJdl = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            sdari = CDate(DTpTglA.Value.ToString("yyyy-MM-dd"))
            ske = CDate(DTpTglB.Value.ToString("yyyy-MM-dd"))
            strprint = STRJdl

            rptV.SetDataSource(ds)
            rptV.SetParameterValue("strprinted", strprint)
            rptV.SetParameterValue("tglmulai", sdari)
            rptV.SetParameterValue("tglAkhir", ske)
            rptV.SetParameterValue("InvA", DTA)
            rptV.SetParameterValue("InvB", DTB)
            JCode = strnmcode
            rptV.SetParameterValue("Jcode", JCode)
            CRptV.Visible = True
            ' Same release of the previous report source as in GLOBAL.
            If CRptV.ReportSource IsNot rptV AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = rptV
            Me.Cursor = Cursors.Default
        Else
            ' Neither GLOBAL nor DETAIL is chosen, so no query runs, a message box is shown, and
            ' the cursor goes back to the default.
            MsgBox("Pilih Menu Laporan Global Atau Detail")
            Me.Cursor = Cursors.Default


        End If
    End Sub

End Class
