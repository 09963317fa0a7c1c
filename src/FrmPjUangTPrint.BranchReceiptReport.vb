' Builds a report of payment lines for the current branch over the day range chosen in DTpTglA and
' DTpTglB, and shows it in the CRptV viewer. cetakKosongAll_tm reads payment lines from MySQL,
' joined to their invoices, parties and salespeople, and copies each into the DTUangTerima table
' of a fresh DSKas dataset. It then binds that dataset and some header parameters to a Crystal
' report. The GLOBAL view also lowers each invoice's billed amount by payments made before the
' start day; DETAIL keeps the billed amount and adds each line's reference and payment. Output
' depends on shared form fields such as strnmcode, strnmcodeAAF, strgbra, intPrint and the
' connection settings.
Imports MySql.Data.MySqlClient
Partial Public Class FrmPjUangTPrint
    Inherits Form

    ''' <summary>
    ''' Takes no arguments, and every exit path resets the cursor set here. CboTampilan picks the
    ''' queries and the report layout. RbtnJenis1 picks the party types: when checked, type_cust 3,
    ''' 2 and 4 are unioned; otherwise only type_cust 1 is read.
    ''' </summary>
    Private Sub cetakKosongAll_tm()
        Dim msCon As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        ' The New connection above is replaced by the one F_con returns. It is opened only inside
        ' each Try and is closed on both the success path and the error path.
        msCon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim Ds As New DSKas
        Dim TglAw, TglAkh As String
        Dim StrSQL As String = ""
        Dim StrSQL1 As String = ""
        Dim StrSQL2 As String = ""
        Dim StrSQL3 As String = ""
        ' Dates go to MySQL as yyyy-MM-dd text, so only the calendar day of each picker counts and
        ' BETWEEN includes both end days.
        TglAw = DTpTglA.Value.ToString("yyyy-MM-dd")
        TglAkh = DTpTglB.Value.ToString("yyyy-MM-dd")
        Dim i As Integer
        ' Finds the first DtTeam row whose column 0 equals the combo text and stores its column 2
        ' in the shared strTeam; if no row matches, strTeam keeps whatever it held before.
        For i = 0 To DtTeam.Rows.Count - 1
            If CboTeam.Text = DtTeam.Rows(i).Item(0) Then
                strTeam = DtTeam.Rows(i).Item(2)
                Exit For
            End If

        Next
        Dim j As Integer
        ' Same lookup for the salesperson: column 1 of the first matching DtSales row goes into
        ' strSls, and an unmatched name leaves strSls unchanged.
        For j = 0 To DtSales.Rows.Count - 1
            If CboSales.Text = DtSales.Rows(j).Item(0) Then
                strSls = DtSales.Rows(j).Item(1)
                Exit For
            End If
        Next
        ' Only the exact texts GLOBAL and DETAIL produce a report; any other text falls through to
        ' the message at the end.
        If CboTampilan.Text = "GLOBAL" Then


            Try
                msCon.Open()
                ' The three UNIONed SELECTs share one column list so their rows line up. Type 3
                ' names the party from master_customer and type 2 from master_supplier. Type 4
                ' joins trharsafa, uses the salesperson's own name as Pelanggan and uses the
                ' invoice number as ref_no. UNION, unlike UNION ALL, drops rows whose selected
                ' columns are all identical.
                If RbtnJenis1.Checked = True Then
                    StrSQL = "select  a.`date_edit`,a.`branch` as `branch`,a.`trno` as `trno`,a.`trdate` as `trdate`,ab.`inv_cons`,ab.`Inv_No` as `Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay` as `dt_due_pay`,ab.`cd_cust` as `cd_cust`,"
                    StrSQL += "b.`trno` as `trno`, b.`ref_no` as `ref_no`, b.`tagihan` as `tagihan`, "
                    StrSQL += "c.`name` as `Pelanggan`,"
                    StrSQL += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`"
                    StrSQL += "from trharfa a,trdarfa ab, trhinvfa b, master_customer c, master_sales d"
                    StrSQL &= " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch` = @branch AND  ab.`type_cust` = '3' AND ab.cd_cust = c.code AND ab.inv_no = b.trno AND  b.`cd_sales` = d.`code` AND"
                    StrSQL &= " (a.`trdate` BETWEEN @tglaw AND @tglakh) UNION "
                    StrSQL += "select  a.`date_edit`,a.`branch` as `branch`,a.`trno` as `trno`,a.`trdate` as `trdate`,ab.`inv_cons`,ab.`Inv_No` as `Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay` as `dt_due_pay`,ab.`cd_cust` as `cd_cust`,"
                    StrSQL += "b.`trno` as `trno`, b.`ref_no` as `ref_no`, b.`tagihan` as `tagihan`, "
                    StrSQL += "c.`name` as `Pelanggan`,"
                    StrSQL += "d.`code` AS `code_sales`, d.`name` as `nmsales`, d.`team`"
                    StrSQL += "from trharfa a,trdarfa ab, trhinvfa b, master_supplier c, master_sales d"
                    StrSQL &= " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch` = @branch AND  ab.`type_cust` = '2' AND  ab.cd_cust = c.code AND ab.inv_no = b.trno AND  b.`cd_sales` = d.`code` AND"
                    StrSQL &= " (a.`trdate` BETWEEN @tglaw AND @tglakh)  UNION "
                    StrSQL += "select a.`date_edit`, a.`branch` as `branch`,a.`trno` as `trno`,a.`trdate` as `trdate`,ab.`inv_cons`,ab.`Inv_No` as `Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay` as `dt_due_pay`,ab.`cd_cust` as `cd_cust`,"
                    StrSQL += "ab.`Inv_No` as `trno`, ab.`Inv_No` as `ref_no`, b.`tagihan` as `tagihan`, "
                    StrSQL += "d.`name` as `Pelanggan`,"
                    StrSQL += "d.`code` AS `code_sales`, d.`name` as `nmsales`, d.`team`"
                    StrSQL += "from trharfa a,trdarfa ab, trharsafa b, master_sales d"
                    StrSQL &= " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND  ab.`type_cust` = '4' AND  ab.inv_no = b.trno AND  b.`cd_sales` = d.`code` AND"
                    StrSQL &= " (a.`trdate` BETWEEN @tglaw AND @tglakh) "
                Else
                    ' Without RbtnJenis1, only type_cust 1 lines are read, with the party named
                    ' from master_branch.
                    StrSQL = "select  a.`date_edit`,a.`branch` as `branch`,a.`trno` as `trno`,a.`trdate` as `trdate`,ab.`inv_cons`,ab.`Inv_No` as `Inv_No`,ab.`pembayaran` as `Penerimaan`,ab.`cash`,ab.`ebank`,ab.`dt_due_pay` as `dt_due_pay`,ab.`cd_cust` as `cd_cust`,"
                    StrSQL += "b.`trno` as `trno`, b.`ref_no` as `ref_no`, b.`tagihan` as `tagihan`, "
                    StrSQL += "c.`name` as `Pelanggan`,"
                    StrSQL += "d.`code` AS `code_sales`, d.`name` as `nmsales`, d.`team`"
                    StrSQL += "from trharfa a,trdarfa ab, trhinvfa b, master_branch c, master_sales d"
                    StrSQL &= " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch` = @branch AND  ab.`type_cust` = '1' AND  ab.cd_cust = c.code AND ab.inv_no = b.trno AND  b.`cd_sales` = d.`code` AND"
                    StrSQL &= " (a.`trdate` BETWEEN @tglaw AND @tglakh) "
                End If

                ' Every value goes in as a parameter, and @tglaw and @tglakh are reused by each
                ' SELECT in the union.
                Dim MyCmd As New MySqlCommand(StrSQL, msCon)
                MyCmd.Parameters.AddWithValue("@branch", strgbra)
                MyCmd.Parameters.AddWithValue("@tglaw", TglAw)
                MyCmd.Parameters.AddWithValue("@tglakh", TglAkh)
                Dim MyDR As MySqlDataReader
                MyDR = MyCmd.ExecuteReader
                ' The table's schema, including column positions 0 to 14 and the names NoInv and
                ' Tanggal used below, comes from DSKas.
                Ds.Tables("DTUangTerima").Clear()
                ' These two codes are matched against inv_cons in the opening-balance query: the
                ' APA code for trharsafa invoices and the INV code for trhinvfa invoices.
                Dim NoInvCust As String = NorneMexTra1.F_formcode("INV")
                Dim NoInvSupp As String = NorneMexTra1.F_formcode("APA")
                While (MyDR.Read())
                    Dim TRNo, NoInv, KetB, Pelanggan As String
                    Dim TglAP, DtDue As Date
                    Dim ttotal, penerimaan, cashx, ebankx As Decimal
                    Dim KetSals As String
                    ' trdate and dt_due_pay below are converted without a DBNull check, so a NULL
                    ' in either makes the conversion throw and the Catch ends the run. Text fields
                    ' fall back to empty strings and amounts fall back to 0.
                    TRNo = strnmcode & "." & IIf(IsDBNull(MyDR!trno), "", MyDR!trno)
                    TglAP = MyDR!trdate
                    DtDue = MyDR!dt_due_pay
                    Pelanggan = IIf(IsDBNull(MyDR!Pelanggan), "", MyDR!Pelanggan)
                    ' NoInv joins inv_cons and Inv_No with a dot; for example, prefix P and number
                    ' 17 give P.17. The balance step later matches rows on exactly this text.
                    NoInv = IIf(IsDBNull(MyDR!inv_cons), "", MyDR!inv_cons) & "." & IIf(IsDBNull(MyDR!Inv_No), "", MyDR!Inv_No)
                    KetB = ""
                    ' KetB is filled only when a party name was found; with a blank name it stays
                    ' empty rather than showing strnmcodeAAF followed by a dot.
                    If Pelanggan.Trim <> "" Then
                        KetB = strnmcodeAAF & "." & IIf(IsDBNull(MyDR!ref_no), "", MyDR!ref_no)
                    End If
                    ttotal = IIf(IsDBNull(MyDR!tagihan), 0, MyDR!tagihan)
                    penerimaan = IIf(IsDBNull(MyDR!Penerimaan), 0, MyDR!Penerimaan)
                    KetSals = IIf(IsDBNull(MyDR!nmsales), "", MyDR!nmsales)
                    cashx = IIf(IsDBNull(MyDR!cash), 0, MyDR!cash)
                    ebankx = IIf(IsDBNull(MyDR!ebank), 0, MyDR!ebank)
                    ' Columns are set by position: 5 is the billed amount, 6 the payment, 13 cash
                    ' and 14 ebank. Columns 10 and 11 stay unset in this view because only DETAIL
                    ' fills them.
                    Dim DRow As DataRow = Ds.Tables("DTUangTerima").NewRow
                    DRow.Item(0) = TRNo
                    DRow.Item(1) = TglAP
                    DRow.Item(2) = NoInv
                    DRow.Item(3) = KetB
                    DRow.Item(4) = Pelanggan
                    DRow.Item(5) = ttotal
                    DRow.Item(6) = penerimaan
                    DRow.Item(7) = DtDue
                    DRow.Item(8) = KetSals
                    DRow.Item(9) = ""
                    DRow.Item(13) = cashx
                    DRow.Item(14) = ebankx

                    ' Column 12 records which radio button is checked, 1 for sales and 2 for team;
                    ' if neither is checked, it stays unset.
                    If RBtnSales.Checked = True Then DRow.Item(12) = "1"
                    If RBtnTeam.Checked = True Then DRow.Item(12) = "2"

                    Ds.Tables("DTUangTerima").Rows.Add(DRow)
                End While
                ' The reader must be closed before the next command can open a reader on the same
                ' connection.
                MyDR.Close()

                ' Second pass: fetches payments dated before the start day on invoices whose
                ' inv_cons equals one of the two form codes. These are type 4 lines from trharsafa
                ' plus lines of any type from trhinvfa. There is no end date or party filter, and
                ' UNION again collapses fully identical rows.
                StrSQL = "select  a.`date_edit`,a.`trno` as `trno`,ab.`inv_cons`,ab.`Inv_No` as `Inv_No`,ab.`pembayaran` as `Penerimaan`,"
                StrSQL += " ab.`Inv_No` as `trno`, ab.`Inv_No` as `ref_no` "
                StrSQL += " from trharfa a,trdarfa ab, trharsafa b"
                StrSQL &= " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and ab.`inv_cons`=@invsupp and a.`branch` = @branch AND  ab.`type_cust` = '4' AND  ab.inv_no = b.trno AND"
                StrSQL &= " a.`trdate` < @tglaw "
                StrSQL += " union select  a.`date_edit`,a.`trno` as `trno`,ab.`inv_cons`,ab.`Inv_No` as `Inv_No`,ab.`pembayaran` as `Penerimaan`,"
                StrSQL += " b.`trno` as `trno`, b.`ref_no` as `ref_no` "
                StrSQL += " from trharfa a,trdarfa ab, trhinvfa b "
                StrSQL &= " where a.`branch`=ab.`branch` and a.`trno`=ab.`trno` and a.`branch`=b.`branch` and ab.`inv_cons`=@invcust and a.`branch` = @branch AND  ab.inv_no = b.trno  AND "
                StrSQL &= " a.`trdate` < @tglaw  "
                MyCmd = New MySqlCommand(StrSQL, msCon)
                MyCmd.Parameters.AddWithValue("@invsupp", NoInvSupp)
                MyCmd.Parameters.AddWithValue("@invcust", NoInvCust)
                MyCmd.Parameters.AddWithValue("@branch", strgbra)
                MyCmd.Parameters.AddWithValue("@tglaw", TglAw)
                MyDR = MyCmd.ExecuteReader
                While (MyDR.Read())
                    Dim NoInv As String
                    Dim penerimaan As Decimal
                    NoInv = IIf(IsDBNull(MyDR!inv_cons), "", MyDR!inv_cons) & "." & IIf(IsDBNull(MyDR!Inv_No), "", MyDR!Inv_No)
                    penerimaan = IIf(IsDBNull(MyDR!Penerimaan), 0, MyDR!Penerimaan)
                    ' Each earlier payment is subtracted from column 5 of every period row with
                    ' the same NoInv, leaving the amount still owed at the start day; for example,
                    ' a bill of 1000 with earlier payments of 300 and 200 ends at 500. Quotes are
                    ' doubled because Select takes a DataTable filter expression. Payments whose
                    ' invoice has no row in the period match nothing and are skipped.
                    For Each DRow As DataRow In Ds.Tables("DTUangTerima").Select("NoInv='" & NoInv.Replace("'", "''") & "'", "NoInv,Tanggal")
                        DRow.Item(5) -= penerimaan
                    Next
                End While
                MyDR.Close()
            Catch ex As Exception
                ' After an error no report is shown.
                MessageBox.Show("Error code " + ex.Message)
                msCon.Close()
                Me.Cursor = Cursors.Default
                Exit Sub
            End Try
            msCon.Close()
            ' A new report object is built on each run and only becomes visible once it is set as
            ' CRptV's source below.
            Dim rptV As New RPTUangTerima
            Dim strPrinted, InvA, InvB As String
            Dim tglmulai, tglAkhir As Date
            ' Hours, minutes and seconds are zero-padded, so 9:05:07 prints as "090507".
            strPrinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
            ' Round-tripping the picker values through yyyy-MM-dd text and back into Date drops
            ' the time of day, so the date parameters hold midnight of the chosen days.
            Dim DTA, DTB As String
            DTA = DTpTglA.Value.ToString("yyyy-MM-dd")
            DTB = DTpTglB.Value.ToString("yyyy-MM-dd")
            tglmulai = DTA
            tglAkhir = DTB
            ' InvA and InvB reach the report only as header values; they do not filter the rows
            ' loaded above.
            InvA = TBoxInvA.Text
            InvB = TBoxInvB.Text
            'Cara Menampilkan Data Di Crystral
            rptV.SetDataSource(Ds)
            ' Each name passed here must exist as a parameter in the report definition, and the
            ' data source is bound first.
            rptV.SetParameterValue("strprinted", strPrinted)
            rptV.SetParameterValue("tglmulai", tglmulai)
            rptV.SetParameterValue("tglAkhir", tglAkhir)
            rptV.SetParameterValue("InvA", InvA)
            rptV.SetParameterValue("InvB", InvB)
            ' JCode is a shared field, so setting it here also changes it for the rest of the
            ' form.
            JCode = strnmcode
            rptV.SetParameterValue("Jcode", JCode)
            CRptV.Visible = True
            ' Disposes whatever report CRptV showed before, if it is disposable, before the new
            ' one is swapped in; the IsNot test keeps the new report from being disposed.
            If CRptV.ReportSource IsNot rptV AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = rptV
            ' An intPrint of 1 enables both print and export; any other value hides both buttons.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
            Me.Cursor = Cursors.Default
        ElseIf CboTampilan.Text = "DETAIL" Then
            ' DETAIL repeats the GLOBAL queries with trdarfa aliased as e and adds each line's
            ' noref and pembayaran. It has no opening-balance pass, so column 5 keeps the full
            ' tagihan.
            Try
                msCon.Open()
                ' The same party-type split applies: types 3, 2 and 4 when RbtnJenis1 is checked,
                ' otherwise type 1 from master_branch.
                If RbtnJenis1.Checked = True Then
                    StrSQL1 = "select  a.`date_edit`,a.`branch` as `branch`,a.`trno` as `trno`,a.`trdate` as `trdate`,e.`inv_cons`,e.`Inv_No` as `Inv_No`,e.`pembayaran` as `Penerimaan`,e.`cash`,e.`ebank`,e.`dt_due_pay` as `dt_due_pay`,e.`cd_cust` as `cd_cust`,"
                    StrSQL1 += "b.`trno` as `trno`, b.`ref_no` as `ref_no`, b.`tagihan` as `tagihan`, "
                    StrSQL1 += "c.`name` as `Pelanggan`,"
                    StrSQL1 += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                    StrSQL1 += "e.`noref` AS `norefItem`, e.`pembayaran`"
                    StrSQL1 += "from trharfa a,trhinvfa b, master_customer c, master_sales d, trdarfa e"
                    StrSQL1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`branch` = @branch AND  e.`type_cust` = '3' AND e.cd_cust = c.code AND a.trno = e.trno AND e.inv_no = b.trno AND  b.`cd_sales` = d.`code` AND"
                    StrSQL1 &= " (a.`trdate` BETWEEN @tglaw AND @tglakh) UNION "
                    StrSQL1 += "select  a.`date_edit`,a.`branch` as `branch`,a.`trno` as `trno`,a.`trdate` as `trdate`,e.`inv_cons`,e.`Inv_No` as `Inv_No`,e.`pembayaran` as `Penerimaan`,e.`cash`,e.`ebank`,e.`dt_due_pay` as `dt_due_pay`,e.`cd_cust` as `cd_cust`,"
                    StrSQL1 += "b.`trno` as `trno`, b.`ref_no` as `ref_no`, b.`tagihan` as `tagihan`, "
                    StrSQL1 += "c.`name` as `Pelanggan`,"
                    StrSQL1 += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                    StrSQL1 += "e.`noref` AS `norefItem`, e.`pembayaran`"
                    StrSQL1 += "from trharfa a, trhinvfa b, master_supplier c, master_sales d, trdarfa e"
                    StrSQL1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`branch` = @branch AND  e.`type_cust` = '2' AND  e.cd_cust = c.code AND a.trno = e.trno AND e.inv_no = b.trno AND  b.`cd_sales` = d.`code` AND"
                    StrSQL1 &= " (a.`trdate` BETWEEN @tglaw AND @tglakh) UNION "
                    StrSQL1 += "select a.`date_edit`, a.`branch` as `branch`,a.`trno` as `trno`,a.`trdate` as `trdate`,e.`inv_cons`,e.`Inv_No` as `Inv_No`,e.`pembayaran` as `Penerimaan`,e.`cash`,e.`ebank`,e.`dt_due_pay` as `dt_due_pay`,e.`cd_cust` as `cd_cust`,"
                    StrSQL1 += "e.`Inv_No` as `trno`, e.`Inv_No` as `ref_no`, b.`tagihan` as `tagihan`, "
                    StrSQL1 += "d.`name` as `Pelanggan`,"
                    StrSQL1 += "d.`code` AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                    StrSQL1 += "e.`noref` as `norefItem`, e.`pembayaran` as `pembayaran`"
                    StrSQL1 += "from trharfa a, trharsafa b, master_sales d, trdarfa e "
                    StrSQL1 &= " where a.`branch`=e.`branch` and a.`trno`=e.`trno` and a.`branch`=b.`branch` and  a.`branch`=d.`branch` and a.`branch` = @branch AND  e.`type_cust` = '4' AND e.inv_no = b.trno AND  b.`cd_sales` = d.`code` AND"
                    StrSQL1 &= " (a.`trdate` BETWEEN @tglaw AND @tglakh) "
                Else
                    StrSQL1 = "select  a.`date_edit`,a.`branch` as `branch`,a.`trno` as `trno`,a.`trdate` as `trdate`,e.`inv_cons`,e.`Inv_No` as `Inv_No`,e.`pembayaran` as `Penerimaan`,e.`cash`,e.`ebank`,e.`dt_due_pay` as `dt_due_pay`,e.`cd_cust` as `cd_cust`,"
                    StrSQL1 += "b.`trno` as `trno`, b.`ref_no` as `ref_no`, b.`tagihan` as `tagihan`, "
                    StrSQL1 += "c.`name` as `Pelanggan`,"
                    StrSQL1 += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                    StrSQL1 += "e.`noref` AS `norefItem`, e.`pembayaran`"
                    StrSQL1 += "from trharfa a, trhinvfa b, master_branch c, master_sales d, trdarfa e"
                    StrSQL1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`branch` = @branch AND  e.`type_cust` = '1' AND  e.cd_cust = c.code AND a.trno = e.trno AND e.inv_no = b.trno AND  b.`cd_sales` = d.`code` AND"
                    StrSQL1 &= " (a.`trdate` BETWEEN @tglaw AND @tglakh) "
                End If

                Dim MyCmd As New MySqlCommand(StrSQL1, msCon)
                MyCmd.Parameters.AddWithValue("@branch", strgbra)
                MyCmd.Parameters.AddWithValue("@tglaw", TglAw)
                MyCmd.Parameters.AddWithValue("@tglakh", TglAkh)
                Dim MyDR As MySqlDataReader
                MyDR = MyCmd.ExecuteReader
                Ds.Tables("DTUangTerima").Clear()
                While (MyDR.Read())
                    Dim TRNo, NoInv, KetB, Pelanggan As String
                    Dim TglAP, DtDue As Date
                    Dim ttotal, penerimaan, cashx, ebankx As Decimal
                    Dim noref, pembayaran As String
                    Dim KetSals As String
                    TRNo = strnmcode & "." & IIf(IsDBNull(MyDR!trno), "", MyDR!trno)
                    TglAP = MyDR!trdate
                    DtDue = MyDR!dt_due_pay
                    Pelanggan = IIf(IsDBNull(MyDR!Pelanggan), "", MyDR!Pelanggan)
                    NoInv = IIf(IsDBNull(MyDR!inv_cons), "", MyDR!inv_cons) & "." & IIf(IsDBNull(MyDR!Inv_No), "", MyDR!Inv_No)
                    KetB = ""
                    If Pelanggan.Trim <> "" Then
                        KetB = strnmcodeAAF & "." & IIf(IsDBNull(MyDR!ref_no), "", MyDR!ref_no)
                    End If
                    ttotal = IIf(IsDBNull(MyDR!tagihan), 0, MyDR!tagihan)
                    penerimaan = IIf(IsDBNull(MyDR!Penerimaan), 0, MyDR!Penerimaan)
                    KetSals = IIf(IsDBNull(MyDR!nmsales), "", MyDR!nmsales)
                    ' noref is forced to text, and a NULL becomes an empty string.
                    noref = IIf(IsDBNull(MyDR!norefItem), "", MyDR!norefItem).ToString
                    ' pembayaran is stored as text, so the decimal from the reader is converted to
                    ' a string using the current culture, and a NULL becomes an empty string.
                    pembayaran = IIf(IsDBNull(MyDR!pembayaran), "", MyDR!pembayaran)
                    cashx = IIf(IsDBNull(MyDR!cash), 0, MyDR!cash)
                    ebankx = IIf(IsDBNull(MyDR!ebank), 0, MyDR!ebank)
                    Dim DRow As DataRow = Ds.Tables("DTUangTerima").NewRow
                    DRow.Item(0) = TRNo
                    DRow.Item(1) = TglAP
                    DRow.Item(2) = NoInv
                    DRow.Item(3) = KetB
                    DRow.Item(4) = Pelanggan
                    DRow.Item(5) = ttotal
                    DRow.Item(6) = penerimaan
                    DRow.Item(7) = DtDue
                    DRow.Item(8) = KetSals
                    DRow.Item(9) = ""
                    ' Columns 10 and 11 carry the line reference and payment text that only this
                    ' view fills.
                    DRow.Item(10) = noref
                    DRow.Item(11) = pembayaran
                    DRow.Item(13) = cashx
                    DRow.Item(14) = ebankx


                    If RBtnSales.Checked = True Then DRow.Item(12) = "1"
                    If RBtnTeam.Checked = True Then DRow.Item(12) = "2"


                    Ds.Tables("DTUangTerima").Rows.Add(DRow)
                End While
                MyDR.Close()

            Catch ex As Exception
                ' After an error no report is shown.
                MessageBox.Show("Error code " + ex.Message)
                msCon.Close()
                Me.Cursor = Cursors.Default
                Exit Sub
            End Try
            msCon.Close()
            ' Takes the same header parameters as GLOBAL but uses the RPTUangTerimaFilter layout,
            ' which must define the same parameter names.
            Dim rptV As New RPTUangTerimaFilter
            Dim strPrinted, InvA, InvB As String
            Dim tglmulai, tglAkhir As Date
            ' Same stamp as GLOBAL: the trimmed upper-case user name, then year, month and day,
            ' then hours, minutes and seconds, separated by backslashes.
            strPrinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
            Dim DTA, DTB As String
            DTA = DTpTglA.Value.ToString("yyyy-MM-dd")
            DTB = DTpTglB.Value.ToString("yyyy-MM-dd")
            tglmulai = DTA
            tglAkhir = DTB
            InvA = TBoxInvA.Text
            InvB = TBoxInvB.Text
            'Cara Menampilkan Data Di Crystral
            rptV.SetDataSource(Ds)
            rptV.SetParameterValue("strprinted", strPrinted)
            rptV.SetParameterValue("tglmulai", tglmulai)
            rptV.SetParameterValue("tglAkhir", tglAkhir)
            rptV.SetParameterValue("InvA", InvA)
            rptV.SetParameterValue("InvB", InvB)
            JCode = strnmcode
            rptV.SetParameterValue("Jcode", JCode)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot rptV AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = rptV
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
            Me.Cursor = Cursors.Default
        Else
            ' Reached when CboTampilan holds any other text; no query runs and the connection is
            ' never opened.
            MsgBox("Pilih Menu Laporan Global Atau Detail")
            Me.Cursor = Cursors.Default
        End If
    End Sub


End Class
