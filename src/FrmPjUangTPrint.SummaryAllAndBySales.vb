' Builds a cash-receipt report for the selected branch and date range and shows it in the form's
' report viewer, either for all receipts or only for invoices of one salesperson. Each routine
' resolves team and sales codes from the combo boxes and runs one parameterised UNION query. It
' copies every result row into the DTUangTerima table of a new DSKas dataset, then binds that
' dataset and a set of header parameters to a new RPTUangTerima. Both routines share the form's
' connection settings, code prefixes and the JCode, strTeam and strSls fields; they differ only in
' the sales join and filter.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Partial Public Class FrmPjUangTPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reports every receipt of branch strgbra dated between the two pickers, without restricting
    ''' by salesperson.
    ''' </summary>
    Private Sub cetakKosongAll()
        Dim CnP1 As New MySqlConnection
        Dim RptSum1 As RPTUangTerima
        Dim DsSum1 As DSKas
        Dim strDtA, strDtB, StrSQL As String
        Dim StrcurCode, StrcurCodeRef As String
        Me.Cursor = Cursors.WaitCursor
        StrSQL = "" : StrcurCode = "" : StrcurCodeRef = ""

        ' The connection comes from the form's server settings but is opened only inside the Try,
        ' so a failure to connect is reported by the Catch rather than escaping the method.
        CnP1 = NorneMex1.F_con(strsvr, strusr, strpass, StrdbMain)

        DsSum1 = New DSKas

        Dim drow As DataRow

        ' Dates go to the query as yyyy-MM-dd strings, and BETWEEN includes both ends, so picking
        ' the same day in both pickers selects that single day.
        strDtA = DTpTglA.Value.ToString("yyyy-MM-dd")
        strDtB = DTpTglB.Value.ToString("yyyy-MM-dd")

        ' Takes column 2 of the first DtTeam row whose column 0 equals the combo text; if nothing
        ' matches, strTeam keeps whatever value it held before.
        For i As Integer = 0 To DtTeam.Rows.Count - 1
            If CboTeam.Text = DtTeam.Rows(i)(0) Then
                strTeam = DtTeam.Rows(i)(2)
                Exit For
            End If
        Next
        For i As Integer = 0 To DtSales.Rows.Count - 1
            If CboSales.Text = DtSales.Rows(i)(0) Then
                strSls = DtSales.Rows(i)(1)
                Exit For
            End If
        Next

        Try
            CnP1.Open()
            ' The three SELECTs differ only in the master table that the receipt's cd_cust is
            ' matched against (customer, branch, supplier), so each receipt gets its name from
            ' whichever table holds that code. UNION drops rows identical in every column, but a
            ' code present in two masters with different names yields two rows.
            StrSQL = "select a.`date_edit`, a.`branch` as `branch`,a.`trno` as `trno`,a.`trdate` as `trdate`,a.`Inv_No` as `Inv_No`,a.`Penerimaan` as `Penerimaan`,a.`dt_due_pay` as `dt_due_pay`,a.`cd_cust` as `cd_cust`," _
                   + "b.`trno` as `trno`, b.`ref_no` as `ref_no`, b.`tagihan` as `tagihan`," _
                   + "c.`name` as `Pelanggan`"
            StrSQL = StrSQL + "from trharfa a, trhinvfa b, master_customer c"
            StrSQL = StrSQL + " where a.`branch` = @branch AND  a.cd_cust = c.code AND a.inv_no = b.trno AND" + " (a.`trdate` BETWEEN @dtA AND @dtB) UNION "
            StrSQL = StrSQL + " select a.`date_edit`, a.`branch` as `branch`,a.`trno` as `trno`,a.`trdate` as `trdate`,a.`Inv_No` as `Inv_No`,a.`Penerimaan` as `Penerimaan`,a.`dt_due_pay` as `dt_due_pay`,a.`cd_cust` as `cd_cust`," _
                  + "b.`trno` as `trno`, b.`ref_no` as `ref_no`, b.`tagihan` as `tagihan`," _
                  + "c.`name` as `Pelanggan`"
            StrSQL = StrSQL + "from trharfa a, trhinvfa b, master_branch c"
            StrSQL = StrSQL + " where a.`branch` = @branch AND  a.cd_cust = c.code AND a.inv_no = b.trno AND" + " (a.`trdate` BETWEEN @dtA AND @dtB) UNION "
            StrSQL = StrSQL + " select a.`date_edit`, a.`branch` as `branch`,a.`trno` as `trno`,a.`trdate` as `trdate`,a.`Inv_No` as `Inv_No`,a.`Penerimaan` as `Penerimaan`,a.`dt_due_pay` as `dt_due_pay`,a.`cd_cust` as `cd_cust`," _
                  + "b.`trno` as `trno`, b.`ref_no` as `ref_no`, b.`tagihan` as `tagihan`," _
                  + "c.`name` as `Pelanggan`"
            StrSQL = StrSQL + "from trharfa a, trhinvfa b, master_supplier c"
            StrSQL = StrSQL + " where a.`branch` = @branch AND  a.cd_cust = c.code AND a.inv_no = b.trno AND" + " (a.`trdate` BETWEEN @dtA AND @dtB)"
            Dim DaPA1 As MySqlCommand
            Dim drPA1 As MySqlDataReader
            DaPA1 = New MySqlCommand(StrSQL, CnP1)
            ' All filter values are bound as parameters; only the fixed query text is
            ' concatenated.
            DaPA1.Parameters.AddWithValue("@branch", strgbra)
            DaPA1.Parameters.AddWithValue("@dtA", strDtA)
            DaPA1.Parameters.AddWithValue("@dtB", strDtB)
            drPA1 = DaPA1.ExecuteReader
            Dim dph, dpf As Decimal
            Dim PelangganNM As String
            Dim InvNo, RefNp, NoUT As String
            Dim tgl, tgljto As Date
            DsSum1.Tables("DTUangTerima").Clear()
            While drPA1.Read
                ' A null trno becomes an empty string, so with a prefix "X" a trno of 15 gives
                ' "X.15" and a null gives "X.".
                NoUT = strnmcode + "." & IIf(IsDBNull(drPA1.Item("trno")), "", drPA1.Item("trno"))
                ' Unlike the text and amount fields, the two dates are read without a DBNull
                ' check, so a null date raises an exception that the Catch reports, keeping only
                ' the rows added before it.
                tgl = drPA1.Item("trdate")
                tgljto = drPA1.Item("dt_due_pay")
                PelangganNM = IIf(IsDBNull(drPA1.Item("Pelanggan")), "", drPA1.Item("Pelanggan"))
                InvNo = strnmcodeINV + "." & IIf(IsDBNull(drPA1.Item("Inv_No")), "", drPA1.Item("Inv_No"))
                RefNp = strnmcodeAAF + "." & IIf(IsDBNull(drPA1.Item("ref_no")), "", drPA1.Item("ref_no"))
                ' IIf evaluates both branches, which is harmless here because reading a null
                ' column returns DBNull rather than failing; null amounts become 0.
                dpf = IIf(IsDBNull(drPA1.Item("tagihan")), 0, drPA1.Item("tagihan"))
                dph = IIf(IsDBNull(drPA1.Item("Penerimaan")), 0, drPA1.Item("Penerimaan"))
                ' Columns are filled by position, so this order must follow the DTUangTerima
                ' column layout; columns 8 and 9 are always left empty by this routine.
                drow = DsSum1.Tables("DTUangTerima").NewRow
                drow(0) = NoUT
                drow(1) = tgl
                drow(2) = InvNo
                drow(3) = RefNp
                drow(4) = PelangganNM
                drow(5) = dpf
                drow(6) = dph
                drow(7) = tgljto
                drow(8) = ""
                drow(9) = ""
                DsSum1.Tables("DTUangTerima").Rows.Add(drow)
            End While
            drPA1.Close()
        Catch myerror As Exception
            ' After the message, execution continues: the connection is closed and the report is
            ' still built from whatever rows were added.
            MessageBox.Show("Error code " + myerror.Message)
        End Try
        CnP1.Close()
        RptSum1 = New RPTUangTerima

        ' Produces "Printed by: USER\yyyyMMdd\HHmmss". Right("00" + value, 2) pads to two digits;
        ' for example, month 7 gives "007", which becomes "07".
        Dim strPrinted As String = "Printed by: " + strusr.ToUpper.Trim + "\" _
                            + CStr(Now.Year) _
                            + Microsoft.VisualBasic.Strings.Right("00" + CStr(Now.Month), 2) _
                            + Microsoft.VisualBasic.Strings.Right("00" + CStr(Now.Day), 2) + "\" _
                            + Microsoft.VisualBasic.Strings.Right("00" & CStr(Now.TimeOfDay.Hours), 2) _
                            + Microsoft.VisualBasic.Strings.Right("00" & CStr(Now.TimeOfDay.Minutes), 2) _
                            + Microsoft.VisualBasic.Strings.Right("00" & CStr(Now.TimeOfDay.Seconds), 2)
        Dim tglmulai As Date
        Dim tglakhir As Date
        Dim Inva, InvB As String
        ' Round-tripping through the yyyy-MM-dd string drops the time of day, so the report header
        ' shows plain dates.
        tglmulai = CDate(DTpTglA.Value.ToString("yyyy-MM-dd"))
        tglakhir = CDate(DTpTglB.Value.ToString("yyyy-MM-dd"))
        Inva = TBoxInvA.Text
        InvB = TBoxInvB.Text
        ' Each parameter name must match a parameter defined in RPTUangTerima for the values to
        ' reach the report.
        RptSum1.SetDataSource(DsSum1)
        RptSum1.SetParameterValue("strprinted", strPrinted)
        RptSum1.SetParameterValue("tglmulai", tglmulai)
        RptSum1.SetParameterValue("tglAkhir", tglakhir)
        RptSum1.SetParameterValue("InvA", Inva)
        RptSum1.SetParameterValue("InvB", InvB)
        ' JCode is a form-level field, so this assignment is also visible to other code on the
        ' form after printing.
        JCode = strnmcode
        RptSum1.SetParameterValue("Jcode", JCode)

        CRptV.Visible = True
        ' The previous report document is disposed before it is replaced, so repeated printing
        ' does not keep old reports alive; the identity check avoids disposing the report about to
        ' be shown.
        If CRptV.ReportSource IsNot RptSum1 AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = RptSum1
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Same pipeline as cetakKosongAll, but keeps only receipts whose invoice belongs to the
    ''' salesperson chosen in CboSales.
    ''' </summary>
    Private Sub cetaksalesonly()
        Dim CnP1 As New MySqlConnection
        Dim RptSum1 As RPTUangTerima
        Dim DsSum1 As DSKas
        Dim strDtA, strDtB, StrSQL As String
        Dim StrcurCode, StrcurCodeRef As String
        Me.Cursor = Cursors.WaitCursor
        StrSQL = "" : StrcurCode = "" : StrcurCodeRef = ""

        CnP1 = NorneMex1.F_con(strsvr, strusr, strpass, StrdbMain)

        DsSum1 = New DSKas

        Dim drow As DataRow

        strDtA = DTpTglA.Value.ToString("yyyy-MM-dd")
        strDtB = DTpTglB.Value.ToString("yyyy-MM-dd")

        For i As Integer = 0 To DtTeam.Rows.Count - 1
            If CboTeam.Text = DtTeam.Rows(i)(0) Then
                strTeam = DtTeam.Rows(i)(2)
                Exit For
            End If
        Next
        ' strSls supplies the @sls filter below; if the combo text matches no DtSales row, the
        ' value left from an earlier selection is used.
        For i As Integer = 0 To DtSales.Rows.Count - 1
            If CboSales.Text = DtSales.Rows(i)(0) Then
                strSls = DtSales.Rows(i)(1)
                Exit For
            End If
        Next

        Try
            CnP1.Open()
            ' Each SELECT adds master_sales d joined on the invoice's cd_sales, so an invoice
            ' whose sales code has no master_sales row is excluded even if it matches @sls.
            StrSQL = "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,a.`Inv_No`,a.`Penerimaan`,a.`dt_due_pay`,a.`cd_cust`," _
                   + "b.`trno`, b.`ref_no`, b.`tagihan`," _
                   + "c.`name` as `Pelanggan`," _
                   + "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`"
            StrSQL = StrSQL + "from trharfa a, trhinvfa b, master_customer c, master_sales d"
            StrSQL = StrSQL + " where a.`branch` = @branch AND  a.cd_cust = c.code AND a.inv_no = b.trno AND " + " (a.`trdate` BETWEEN @dtA AND @dtB) AND b.`cd_sales` = d.`code` AND"
            StrSQL = StrSQL + " b.`cd_sales` = @sls UNION "
            StrSQL = StrSQL + "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,a.`Inv_No`,a.`Penerimaan`,a.`dt_due_pay`,a.`cd_cust`," _
                   + "b.`trno`, b.`ref_no`, b.`tagihan`," _
                   + "c.`name` as `Pelanggan`," _
                   + "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`"
            StrSQL = StrSQL + "from trharfa a, trhinvfa b, master_branch c, master_sales d"
            StrSQL = StrSQL + " where a.`branch` = @branch AND  a.cd_cust = c.code AND a.inv_no = b.trno AND " + " (a.`trdate` BETWEEN @dtA AND @dtB) AND b.`cd_sales` = d.`code` AND"
            StrSQL = StrSQL + " b.`cd_sales` = @sls UNION "
            StrSQL = StrSQL + "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,a.`Inv_No`,a.`Penerimaan`,a.`dt_due_pay`,a.`cd_cust`," _
                   + "b.`trno`, b.`ref_no`, b.`tagihan`," _
                   + "c.`name` as `Pelanggan`," _
                   + "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`"
            StrSQL = StrSQL + "from trharfa a, trhinvfa b, master_Supplier c, master_sales d"
            StrSQL = StrSQL + " where a.`branch` = @branch AND  a.cd_cust = c.code AND a.inv_no = b.trno AND " + " (a.`trdate` BETWEEN @dtA AND @dtB) AND b.`cd_sales` = d.`code` AND"
            StrSQL = StrSQL + " b.`cd_sales` = @sls"
            Dim DaPA1 As MySqlCommand
            Dim drPA1 As MySqlDataReader
            DaPA1 = New MySqlCommand(StrSQL, CnP1)
            DaPA1.Parameters.AddWithValue("@branch", strgbra)
            DaPA1.Parameters.AddWithValue("@dtA", strDtA)
            DaPA1.Parameters.AddWithValue("@dtB", strDtB)
            ' @sls is compared with the invoice header's cd_sales (table b), not with any field of
            ' the receipt itself.
            DaPA1.Parameters.AddWithValue("@sls", strSls)
            drPA1 = DaPA1.ExecuteReader
            Dim dph, dpf As Decimal
            Dim PelangganNM As String
            Dim InvNo, RefNp, NoUT As String
            Dim tgl, tgljto As Date
            ' Only the receipt, invoice and customer fields are copied; the sales columns selected
            ' by the query do not reach the dataset.
            DsSum1.Tables("DTUangTerima").Clear()
            While drPA1.Read
                NoUT = strnmcode + "." & IIf(IsDBNull(drPA1.Item("trno")), "", drPA1.Item("trno"))
                tgl = drPA1.Item("trdate")
                tgljto = drPA1.Item("dt_due_pay")
                PelangganNM = IIf(IsDBNull(drPA1.Item("Pelanggan")), "", drPA1.Item("Pelanggan"))
                InvNo = strnmcodeINV + "." & IIf(IsDBNull(drPA1.Item("Inv_No")), "", drPA1.Item("Inv_No"))
                RefNp = strnmcodeAAF + "." & IIf(IsDBNull(drPA1.Item("ref_no")), "", drPA1.Item("ref_no"))
                dpf = IIf(IsDBNull(drPA1.Item("tagihan")), 0, drPA1.Item("tagihan"))
                dph = IIf(IsDBNull(drPA1.Item("Penerimaan")), 0, drPA1.Item("Penerimaan"))
                drow = DsSum1.Tables("DTUangTerima").NewRow
                drow(0) = NoUT
                drow(1) = tgl
                drow(2) = InvNo
                drow(3) = RefNp
                drow(4) = PelangganNM
                drow(5) = dpf
                drow(6) = dph
                drow(7) = tgljto
                ' As in cetakKosongAll, the last two dataset columns are filled with empty
                ' strings.
                drow(8) = ""
                drow(9) = ""
                DsSum1.Tables("DTUangTerima").Rows.Add(drow)
            End While
            drPA1.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code " + myerror.Message)
        End Try
        ' The connection is closed whether or not the query succeeded, because the Catch does not
        ' leave the method.
        CnP1.Close()
        RptSum1 = New RPTUangTerima

        Dim strPrinted As String = "Printed by: " + strusr.ToUpper.Trim + "\" _
                            + CStr(Now.Year) _
                            + Microsoft.VisualBasic.Strings.Right("00" + CStr(Now.Month), 2) _
                            + Microsoft.VisualBasic.Strings.Right("00" + CStr(Now.Day), 2) + "\" _
                            + Microsoft.VisualBasic.Strings.Right("00" & CStr(Now.TimeOfDay.Hours), 2) _
                            + Microsoft.VisualBasic.Strings.Right("00" & CStr(Now.TimeOfDay.Minutes), 2) _
                            + Microsoft.VisualBasic.Strings.Right("00" & CStr(Now.TimeOfDay.Seconds), 2)
        Dim tglmulai As Date
        Dim tglakhir As Date
        Dim Inva, InvB As String
        tglmulai = CDate(DTpTglA.Value.ToString("yyyy-MM-dd"))
        tglakhir = CDate(DTpTglB.Value.ToString("yyyy-MM-dd"))
        Inva = TBoxInvA.Text
        InvB = TBoxInvB.Text
        RptSum1.SetDataSource(DsSum1)
        RptSum1.SetParameterValue("strprinted", strPrinted)
        RptSum1.SetParameterValue("tglmulai", tglmulai)
        RptSum1.SetParameterValue("tglAkhir", tglakhir)
        RptSum1.SetParameterValue("InvA", Inva)
        RptSum1.SetParameterValue("InvB", InvB)
        JCode = strnmcode
        RptSum1.SetParameterValue("Jcode", JCode)

        CRptV.Visible = True
        If CRptV.ReportSource IsNot RptSum1 AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        ' The viewer shows the new report, which may be empty if the query failed or matched
        ' nothing.
        CRptV.ReportSource = RptSum1
        Me.Cursor = Cursors.Default

    End Sub
End Class
