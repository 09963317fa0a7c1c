' Builds a sales-invoice report from the MySQL database and shows it in the form's Crystal Reports
' viewer, as either a summary or a line-item layout picked in the view combo. The single method
' turns the team and salesperson combo texts into codes through the form's lookup tables. It then
' picks one of eight query texts by which filters are filled, and binds the same seven parameters
' to whichever text was picked. Each result row is copied by position into the DTPenjualan table
' of a new DSLapPenjualan dataset. That dataset feeds a new report object, together with a print
' stamp, the date range and the invoice range. The wait cursor set at the start is reset on each
' way out.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class FrmPjTunaiPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads its filters straight from the form controls and writes the resolved codes into the
    ''' form-level strTeam, strSls and JCode, so those keep the last run's values afterwards.
    ''' Nothing is returned: the result is a report placed in CRptV, or a message box when the query
    ''' fails or no view is chosen.
    ''' </summary>
    Private Sub Cad_cetakTunaiAR()
        Dim myConn As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor

        Dim DsPjTunaiTmGl As DSLapPenjualan
        Dim sReader As MySqlDataReader
        Dim strSelect As String
        Dim sTgl, fTgl As String
        Dim strSelect2 As String
        strSelect = ""
        strSelect2 = ""
        ' The connection object created at declaration is replaced by the one returned here, and
        ' it is opened only inside whichever view branch runs.
        myConn = F_con(Strsvr, strusr, strpass, StrdbMain)
        ' A new dataset is made for each run, so rows from an earlier report never carry into this
        ' one.
        DsPjTunaiTmGl = New DSLapPenjualan

        ' Both dates are bound as yyyy-MM-dd text, which drops the time part of the pickers.
        ' BETWEEN includes both ends, so picking the same day in both pickers selects that one
        ' day.
        sTgl = DTpTglA.Value.ToString("yyyy-MM-dd")
        fTgl = DTpTglB.Value.ToString("yyyy-MM-dd")

        ' The lookups run before the view check, so strTeam and strSls are reset even when the
        ' view combo is invalid and no report is built.
        Dim x As Integer
        ' Only the first row whose column 0 equals the combo text is used, and its column 2
        ' supplies the team code. When nothing matches, strTeam stays empty.
        strTeam = ""
        For x = 0 To DtTeam.Rows.Count - 1
            If CboTeam.Text = DtTeam.Rows(x).Item(0) Then
                strTeam = DtTeam.Rows(x).Item(2)
                Exit For
            End If
        Next

        Dim n As Integer
        ' Only the first row whose column 0 equals the combo text is used, and its column 1
        ' supplies the salesperson code. When nothing matches, strSls stays empty.
        strSls = ""
        For n = 0 To DtSales.Rows.Count - 1
            If CboSales.Text = DtSales.Rows(n).Item(0) Then
                strSls = DtSales.Rows(n).Item(1)
                Exit For
            End If
        Next
        ' The view combo must read GLOBAL or DETAIL, and any other text falls to the Else at the
        ' end of the method.
        If CboTampilan.Text = "GLOBAL" Then
            Try
                ' The connection is opened inside the Try, so a failed open is reported by the
                ' same Catch that handles query errors.
                myConn.Open()
                ' The invoice range counts as given only when both boxes hold text, and one empty
                ' box drops the range filter. The eight branches cover every mix of range,
                ' salesperson and team in this order: none, team only, salesperson only, range
                ' only, salesperson and team, range and team, range and salesperson, all three.
                ' Later tests depend on earlier ones having failed.
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboSales.Text.Trim = "" And CboTeam.Text.Trim = "" Then
                    ' Every query joins the invoice header to the salesperson and team masters
                    ' through implicit inner joins, so an invoice whose salesperson or team code
                    ' has no master row is left out. a.top and a.disca are renamed to disc and
                    ' hdisca, and the loop reads hdisca.
                    strSelect = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strSelect = strSelect & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    strSelect = strSelect & "c.`code` AS `code_team`,c.`name` as `nama_Team`"
                    strSelect = strSelect & "from trhinvfa a, master_sales b, master_sales_team c"
                    strSelect = strSelect & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboSales.Text.Trim = "" Then
                    strSelect = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strSelect = strSelect & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    strSelect = strSelect & "c.`code` AS `code_team`,c.`name` as `nama_Team`"
                    strSelect = strSelect & "from trhinvfa a, master_sales b, master_sales_team c"
                    strSelect = strSelect & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND b.`team`= @team AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboTeam.Text.Trim = "" Then
                    strSelect = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strSelect = strSelect & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    strSelect = strSelect & "c.`code` AS `code_team`,c.`name` as `nama_Team`"
                    strSelect = strSelect & "from trhinvfa a, master_sales b, master_sales_team c"
                    strSelect = strSelect & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`cd_sales`= @sales AND b.`team`= c.`code` AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"
                ElseIf CboSales.Text.Trim = "" And CboTeam.Text.Trim = "" Then
                    strSelect = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strSelect = strSelect & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    strSelect = strSelect & "c.`code` AS `code_team`,c.`name` as `nama_Team`"
                    strSelect = strSelect & "from trhinvfa a, master_sales b, master_sales_team c"
                    strSelect = strSelect & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND "
                    strSelect = strSelect & " (a.`trno` BETWEEN @invA AND @invB) AND "
                    strSelect = strSelect & " (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"
                ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                    strSelect = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strSelect = strSelect & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    strSelect = strSelect & "c.`code` AS `code_team`,c.`name` as `nama_Team`"
                    strSelect = strSelect & "from trhinvfa a, master_sales b, master_sales_team c"
                    strSelect = strSelect & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`cd_sales`= @sales AND b.`team`= c.`code` AND b.`team`= @team AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"
                ElseIf CboSales.Text.Trim = "" Then
                    strSelect = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strSelect = strSelect & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    strSelect = strSelect & "c.`code` AS `code_team`,c.`name` as `nama_Team`"
                    strSelect = strSelect & "from trhinvfa a, master_sales b, master_sales_team c"
                    strSelect = strSelect & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND b.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"
                ElseIf CboTeam.Text.Trim = "" Then
                    strSelect = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strSelect = strSelect & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    strSelect = strSelect & "c.`code` AS `code_team`,c.`name` as `nama_Team`"
                    strSelect = strSelect & "from trhinvfa a, master_sales b, master_sales_team c"
                    strSelect = strSelect & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`cd_sales`= @sales AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"
                Else
                    strSelect = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strSelect = strSelect & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    strSelect = strSelect & "c.`code` AS `code_team`,c.`name` as `nama_Team`"
                    strSelect = strSelect & "from trhinvfa a, master_sales b, master_sales_team c"
                    strSelect = strSelect & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND b.`team`= @team AND a.`cd_sales`= @sales AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"
                End If

                ' All seven parameters are added whichever branch was chosen, so each query text
                ' finds every name it uses. The boxes were tested after trimming, but their
                ' untrimmed text is what is bound to @invA and @invB.
                Dim sCommand As New MySqlCommand(strSelect, myConn)
                sCommand.Parameters.AddWithValue("@branch", strgbra)
                sCommand.Parameters.AddWithValue("@team", strTeam)
                sCommand.Parameters.AddWithValue("@sales", strSls)
                sCommand.Parameters.AddWithValue("@invA", TBoxInvA.Text)
                sCommand.Parameters.AddWithValue("@invB", TBoxInvB.Text)
                sCommand.Parameters.AddWithValue("@tglA", sTgl)
                sCommand.Parameters.AddWithValue("@tglB", fTgl)
                sReader = sCommand.ExecuteReader
                Dim vnofak, strsales, strcabang As String
                Dim vRow As DataRow
                Dim vrptTgl As Date
                Dim vTagihan, vsisa_Tagihan As Decimal
                Dim vPay_cash, vPay_ebank, vPay_cek, vPay_credit, vHdiscrp As Decimal
                Dim NmTeam As String
                ' The table is cleared before filling, so it holds only this run's rows.
                DsPjTunaiTmGl.Tables("DTPenjualan").Clear()

                ' Each header row gives one report row, and the order by trno keeps the rows in
                ' invoice-number order.
                While sReader.Read

                    ' The printed invoice number is strnmcode, a dot and trno. With strnmcode JX
                    ' and trno 0001 it reads JX.0001, and a null trno leaves JX. with nothing
                    ' after the dot.
                    vnofak = strnmcode & "." & IIf(IsDBNull(sReader!trno), "", sReader!trno)
                    ' trdate has no null test here. A value that cannot become a Date raises an
                    ' exception, which the Catch below reports.
                    vrptTgl = sReader!trdate
                    strsales = IIf(IsDBNull(sReader!nmsales), "", sReader!nmsales)

                    strcabang = IIf(IsDBNull(sReader!branch), "", sReader!branch)
                    ' IIf evaluates both of its arguments, but reading a null column value does
                    ' not throw, so the test only chooses between the value and the default 0 or
                    ' empty string.
                    vTagihan = IIf(IsDBNull(sReader!tagihan), 0, sReader!tagihan)
                    vHdiscrp = IIf(IsDBNull(sReader!hdisca), 0, sReader!hdisca)
                    ' Column 14 holds the bill plus the header discount: a tagihan of 900 with
                    ' hdisca 100 gives 1000.
                    vsisa_Tagihan = vTagihan + vHdiscrp

                    vPay_cash = IIf(IsDBNull(sReader!pay_cash), 0, sReader!pay_cash)
                    vPay_ebank = IIf(IsDBNull(sReader!pay_ebank), 0, sReader!pay_ebank)
                    vPay_cek = IIf(IsDBNull(sReader!pay_Cek), 0, sReader!pay_Cek)
                    vPay_credit = IIf(IsDBNull(sReader!pay_credit), 0, sReader!pay_credit)

                    NmTeam = IIf(IsDBNull(sReader!nama_Team), "", sReader!nama_Team)


                    ' The row fills the DTPenjualan layout by position, 31 columns numbered 0 to
                    ' 30. The summary view leaves columns 7 to 12 as empty text or zero. It fills
                    ' salesperson name, invoice number, date, header discount, the two bill
                    ' figures, branch, the four payment amounts and team name.
                    vRow = DsPjTunaiTmGl.Tables("DTPenjualan").NewRow
                    vRow(0) = ""
                    vRow(1) = strsales
                    vRow(2) = ""
                    vRow(3) = ""
                    vRow(4) = ""
                    vRow(5) = vnofak
                    vRow(6) = vrptTgl
                    vRow(7) = ""
                    vRow(8) = ""
                    vRow(9) = 0
                    vRow(10) = 0
                    vRow(11) = 0
                    vRow(12) = 0
                    vRow(13) = vHdiscrp
                    vRow(14) = vsisa_Tagihan
                    vRow(15) = vTagihan
                    vRow(16) = ""
                    vRow(17) = ""
                    vRow(18) = ""
                    vRow(19) = ""
                    vRow(20) = ""
                    vRow(21) = ""
                    vRow(22) = strcabang 'Cabang
                    vRow(23) = ""
                    vRow(24) = ""
                    vRow(25) = vPay_cash
                    vRow(26) = vPay_ebank
                    vRow(27) = vPay_cek
                    vRow(28) = vPay_credit
                    vRow(29) = ""
                    vRow(30) = NmTeam
                    DsPjTunaiTmGl.Tables("DTPenjualan").Rows.Add(vRow)

                End While
                ' The reader is closed before the connection, which is closed after the Try.
                sReader.Close()


            Catch myerror As Exception
                ' After an error the message is shown and no report is built.
                MessageBox.Show("Error code " & myerror.Message)
                myConn.Close()
                Me.Cursor = Cursors.Default
                Exit Sub
            End Try
            ' The connection is closed after the Try; after an error the Catch closes it and returns.
            myConn.Close()

            ' The report object is created only after all rows were read without error.
            Dim MyRpt As New RPTPjTunaiARTmGl

            ' The stamp is the user name in upper case, then the date as year, two-digit month and
            ' two-digit day, then the time. Hours, minutes and seconds are padded, so 09:05:07
            ' appears as 090507.
            Dim strprinted As String = "Printed by: " & strusr.ToUpper.Trim &
                    "\" & Now.Year & Microsoft.VisualBasic.Right("00" & CType(Now.Month(), String), 2) &
                       Microsoft.VisualBasic.Right("00" & CType(Now.Day(), String), 2) &
                       "\" & Strings.Right("00" & CType(Now.TimeOfDay.Hours, String), 2) &
                       Strings.Right("00" & CType(Now.TimeOfDay.Minutes, String), 2) &
                       Strings.Right("00" & CType(Now.TimeOfDay.Seconds, String), 2)

            ' Round-tripping through yyyy-MM-dd text drops the time of day, so both report date
            ' parameters hold midnight of the picked days.
            Dim tglMulai As Date = CDate(DTpTglA.Value.ToString("yyyy-MM-dd"))
            Dim tglAkhir As Date = CDate(DTpTglB.Value.ToString("yyyy-MM-dd"))
            Dim InvA As String = TBoxInvA.Text
            Dim InvB As String = TBoxInvB.Text

            ' The dataset is bound first, then the parameters are set. The report receives the
            ' invoice box texts even when one empty box meant the range was not applied to the
            ' query.
            MyRpt.SetDataSource(DsPjTunaiTmGl)
            MyRpt.SetParameterValue("strprinted", strprinted)

            MyRpt.SetParameterValue("tglmulai", tglMulai)
            MyRpt.SetParameterValue("tglAkhir", tglAkhir)
            MyRpt.SetParameterValue("InvA", InvA)
            MyRpt.SetParameterValue("InvB", InvB)
            ' JCode is form-level state and keeps strnmcode after this call returns.
            JCode = strnmcode
            MyRpt.SetParameterValue("Jcode", JCode)
            CRptV.Visible = True
            ' The previous report is disposed only when it is a different object that supports
            ' IDisposable. The new report is assigned right after, so the viewer is left holding
            ' the fresh one.
            If CRptV.ReportSource IsNot MyRpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = MyRpt

            ' The cursor is reset here rather than in a Finally, so each exit path resets it on
            ' its own.
            Me.Cursor = Cursors.Default
        ElseIf CboTampilan.Text = "DETAIL" Then
            ' The detail view repeats the summary's eight-way choice and its branch order. It also
            ' joins the line-item table trdinvfa on trno, so each invoice gives one row per line,
            ' and its header figures repeat on each of those rows.
            Try
                myConn.Open()
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboSales.Text.Trim = "" And CboTeam.Text.Trim = "" Then
                    strSelect2 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strSelect2 = strSelect2 & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    strSelect2 = strSelect2 & "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    ' d.disca keeps its own name because the header's disca is renamed to hdisca.
                    ' d.disc and the header's top both come out as disc, but the loop reads
                    ' neither.
                    strSelect2 = strSelect2 & "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`"
                    strSelect2 = strSelect2 & "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d"
                    strSelect2 = strSelect2 & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND b.`team`= c.`code` AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"

                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboSales.Text.Trim = "" Then
                    strSelect2 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strSelect2 = strSelect2 & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    strSelect2 = strSelect2 & "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    strSelect2 = strSelect2 & "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`"
                    strSelect2 = strSelect2 & "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d"
                    strSelect2 = strSelect2 & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND b.`team`= c.`code` AND b.`team` = @team AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboTeam.Text.Trim = "" Then
                    strSelect2 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strSelect2 = strSelect2 & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    strSelect2 = strSelect2 & "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    strSelect2 = strSelect2 & "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`"
                    strSelect2 = strSelect2 & "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d"
                    strSelect2 = strSelect2 & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND b.`team`= c.`code` AND a.`cd_sales` = @sales AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"
                ElseIf CboSales.Text.Trim = "" And CboTeam.Text.Trim = "" Then
                    strSelect2 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strSelect2 = strSelect2 & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    strSelect2 = strSelect2 & "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    strSelect2 = strSelect2 & "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`"
                    strSelect2 = strSelect2 & "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d"
                    strSelect2 = strSelect2 & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND b.`team`= c.`code` AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"
                ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                    strSelect2 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strSelect2 = strSelect2 & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    strSelect2 = strSelect2 & "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    strSelect2 = strSelect2 & "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`"
                    strSelect2 = strSelect2 & "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d"
                    ' As in the summary, a missing end of the invoice range drops the range filter
                    ' here, while salesperson and team both apply.
                    strSelect2 = strSelect2 & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_sales` = @sales AND b.`team`= @team AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"
                ElseIf CboSales.Text.Trim = "" Then
                    strSelect2 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strSelect2 = strSelect2 & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    strSelect2 = strSelect2 & "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    strSelect2 = strSelect2 & "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`"
                    strSelect2 = strSelect2 & "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d"
                    strSelect2 = strSelect2 & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`trno` = d.`trno` AND b.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"
                ElseIf CboTeam.Text.Trim = "" Then
                    strSelect2 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strSelect2 = strSelect2 & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    strSelect2 = strSelect2 & "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    strSelect2 = strSelect2 & "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`"
                    strSelect2 = strSelect2 & "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d"
                    strSelect2 = strSelect2 & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_sales` = @sales AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"
                Else
                    strSelect2 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strSelect2 = strSelect2 & "b.`code`AS `code_sales`, b.`name` as `nmsales`, b.`team`,"
                    strSelect2 = strSelect2 & "c.`code` AS `code_team`,c.`name` as `nama_Team`,"
                    strSelect2 = strSelect2 & "d.`product`,d.`colli`,d.`location`,d.`qty`,d.`price`,d.`disc`,d.`disca`"
                    strSelect2 = strSelect2 & "from trhinvfa a, master_sales b, master_sales_team c, trdinvfa d"
                    strSelect2 = strSelect2 & " where a.`branch` = @branch AND  a.`cd_sales`= b.`code` AND b.`team`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_sales` = @sales AND b.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB)AND (a.`trdate` BETWEEN @tglA AND @tglB) order by a.`trno`"
                End If

                ' This binds the same parameter set as the summary query, with the untrimmed
                ' invoice box text.
                Dim sCommand2 As New MySqlCommand(strSelect2, myConn)
                sCommand2.Parameters.AddWithValue("@branch", strgbra)
                sCommand2.Parameters.AddWithValue("@team", strTeam)
                sCommand2.Parameters.AddWithValue("@sales", strSls)
                sCommand2.Parameters.AddWithValue("@invA", TBoxInvA.Text)
                sCommand2.Parameters.AddWithValue("@invB", TBoxInvB.Text)
                sCommand2.Parameters.AddWithValue("@tglA", sTgl)
                sCommand2.Parameters.AddWithValue("@tglB", fTgl)
                Dim sReader2 As MySqlDataReader = sCommand2.ExecuteReader

                Dim vnofak, strsales, strcabang, Desc As String
                Dim vRow As DataRow
                Dim vrptTgl As Date
                Dim vRpp, vOpKs As Decimal
                Dim Qty_FakS, vHdiscp, vTagihan, vsisa_Tagihan As Decimal
                Dim vPay_cash, vPay_ebank, vPay_cek, vPay_credit, vHdiscrp As Decimal
                Dim NmTeam, strunit As String
                ' The table is cleared so that only this run's line rows reach the report.
                DsPjTunaiTmGl.Tables("DTPenjualan").Clear()

                ' Rows arrive in trno order, so the lines of one invoice come together. The order
                ' of lines within an invoice is whatever the server returns.
                While sReader2.Read

                    vnofak = strnmcode & "." & IIf(IsDBNull(sReader2!trno), "", sReader2!trno)
                    vrptTgl = sReader2!trdate
                    strsales = IIf(IsDBNull(sReader2!nmsales), "", sReader2!nmsales)

                    strcabang = IIf(IsDBNull(sReader2!branch), "", sReader2!branch)
                    vTagihan = IIf(IsDBNull(sReader2!tagihan), 0, sReader2!tagihan)
                    vHdiscrp = IIf(IsDBNull(sReader2!hdisca), 0, sReader2!hdisca)
                    ' This is the same bill figure as the summary, computed on every line row, so
                    ' a three-line invoice shows it three times.
                    vsisa_Tagihan = vTagihan + vHdiscrp

                    vPay_cash = IIf(IsDBNull(sReader2!pay_cash), 0, sReader2!pay_cash)
                    vPay_ebank = IIf(IsDBNull(sReader2!pay_ebank), 0, sReader2!pay_ebank)
                    vPay_cek = IIf(IsDBNull(sReader2!pay_Cek), 0, sReader2!pay_Cek)
                    vPay_credit = IIf(IsDBNull(sReader2!pay_credit), 0, sReader2!pay_credit)

                    NmTeam = IIf(IsDBNull(sReader2!nama_Team), "", sReader2!nama_Team)
                    ' product fills the description column and Colli the unit column, with an
                    ' empty string for a null.
                    Desc = IIf(IsDBNull(sReader2!product), "", sReader2!product)
                    strunit = IIf(IsDBNull(sReader2!Colli), "", sReader2!Colli)
                    Qty_FakS = IIf(IsDBNull(sReader2!qty), 0, sReader2!qty)
                    vRpp = IIf(IsDBNull(sReader2!price), 0, sReader2!price)
                    vHdiscp = IIf(IsDBNull(sReader2!disca), 0, sReader2!disca)
                    ' The line amount is quantity times price, less the line discount: 3 units at
                    ' 50 with disca 10 give 140. Null fields count as 0, so a line with no price
                    ' gives minus its discount.
                    vOpKs = (Qty_FakS * vRpp) - vHdiscp

                    ' Unlike the summary, columns 7 to 12 carry the line's description, unit,
                    ' quantity, price, discount and net amount. The header, payment and team
                    ' columns are filled the same way as in the summary.
                    vRow = DsPjTunaiTmGl.Tables("DTPenjualan").NewRow
                    vRow(0) = ""
                    vRow(1) = strsales
                    vRow(2) = ""
                    vRow(3) = ""
                    vRow(4) = ""
                    vRow(5) = vnofak
                    vRow(6) = vrptTgl
                    vRow(7) = Desc
                    vRow(8) = strunit
                    vRow(9) = Qty_FakS
                    vRow(10) = vRpp
                    vRow(11) = vHdiscp
                    vRow(12) = vOpKs
                    vRow(13) = vHdiscrp
                    vRow(14) = vsisa_Tagihan
                    vRow(15) = vTagihan
                    vRow(16) = ""
                    vRow(17) = ""
                    vRow(18) = ""
                    vRow(19) = ""
                    vRow(20) = ""
                    vRow(21) = ""
                    vRow(22) = strcabang 'Cabang
                    vRow(23) = ""
                    vRow(24) = ""
                    vRow(25) = vPay_cash
                    vRow(26) = vPay_ebank
                    vRow(27) = vPay_cek
                    vRow(28) = vPay_credit
                    vRow(29) = ""
                    vRow(30) = NmTeam
                    DsPjTunaiTmGl.Tables("DTPenjualan").Rows.Add(vRow)

                End While
                ' The reader is closed before the connection, which is closed after the Try.
                sReader2.Close()
            Catch myerror As Exception
                ' As in the summary branch, no report is built after an error.
                MessageBox.Show("Error code " & myerror.Message)
                myConn.Close()
                Me.Cursor = Cursors.Default
                Exit Sub
            End Try
            ' The connection is closed here on success; on failure the Catch has already closed it
            ' and returned.
            myConn.Close()

            ' This is a different report class from the summary one, bound to the same dataset and
            ' table layout.
            Dim MyRpt2 As New RPTPjTunaiARTmDt

            ' The stamp uses the same format as in the summary branch: the date and the time parts
            ' are padded.
            Dim strprinted2 As String = "Printed by: " & strusr.ToUpper.Trim &
                    "\" & Now.Year & Microsoft.VisualBasic.Right("00" & CType(Now.Month(), String), 2) &
                       Microsoft.VisualBasic.Right("00" & CType(Now.Day(), String), 2) &
                       "\" & Strings.Right("00" & CType(Now.TimeOfDay.Hours, String), 2) &
                       Strings.Right("00" & CType(Now.TimeOfDay.Minutes, String), 2) &
                       Strings.Right("00" & CType(Now.TimeOfDay.Seconds, String), 2)

            Dim tglMulai As Date = CDate(DTpTglA.Value.ToString("yyyy-MM-dd"))
            Dim tglAkhir As Date = CDate(DTpTglB.Value.ToString("yyyy-MM-dd"))
            Dim InvA As String = TBoxInvA.Text
            Dim InvB As String = TBoxInvB.Text
            ' The report gets the same parameter names as the summary report: strprinted,
            ' tglmulai, tglAkhir, InvA, InvB and Jcode.
            MyRpt2.SetDataSource(DsPjTunaiTmGl)
            MyRpt2.SetParameterValue("strprinted", strprinted2)

            MyRpt2.SetParameterValue("tglmulai", tglMulai)
            MyRpt2.SetParameterValue("tglAkhir", tglAkhir)
            MyRpt2.SetParameterValue("InvA", InvA)
            MyRpt2.SetParameterValue("InvB", InvB)
            JCode = strnmcode
            MyRpt2.SetParameterValue("Jcode", JCode)
            CRptV.Visible = True
            ' The same disposal rule as the summary applies: the old source is disposed only when
            ' it differs from the new report.
            If CRptV.ReportSource IsNot MyRpt2 AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = MyRpt2

            Me.Cursor = Cursors.Default
        Else
            ' This message is shown when the view combo holds neither GLOBAL nor DETAIL. It asks
            ' the user to choose one, no query runs, and the connection is never opened.
            MsgBox("Pilih Menu Laporan Global Atau Detail")
            Me.Cursor = Cursors.Default
        End If
    End Sub

End Class
