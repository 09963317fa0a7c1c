' Fills the DtAr table of DSKas1 with receivables rows for one branch and the date range set in
' DTPTgl1 and DTPTgl2, reading MySQL over a single connection in three passes. When RbtnJenis1 is
' checked, rows from trharsafa are added first. Invoices from trhinvfa follow, split by customer
' type and narrowed to the salesperson picked in CBoSales and to the customer in strCabang when
' those are set. The last pass reads receipts and deposits: it adds their cash and bank amounts to
' the DtAr row with the same no_inv key, or adds a new row when none exists. The passes must run
' in this order, because the payment pass finds rows by the keys the earlier passes wrote, and
' each pass turns a raw code into a display value through DtSales, DtBra1, DtSup or Dtloc.
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class FrmAR
    Inherits System.Windows.Forms.Form

    Sub P_invoice(ByVal strbranch As String)
        Dim Mycon As MySqlConnection = New MySqlConnection
        ' F_con builds the connection from the shared server, user, password and database fields,
        ' replacing the empty connection created on the line before.
        Mycon = F_con(Strsvr, strusr, strpass, StrdbMain)
        ' Trans.F_formcode supplies the prefix string for a form code; it is called again before
        ' each query part so that every part and every key carries the prefix of its own source.
        Dim Trans As New ObteNiaTra
        Dim Qur, Str_tgl1, Str_tgl0, Str_tgl2 As String
        Dim kd_form, No_inv, cb As String
        Dim dt_tran As Date
        Dim cash, ebank, jlh_tagihan, jlh_setor As Decimal
        Dim RowDtr, rowrp, ws_newRow, BSini As DataRow
        Dim dt_bayar, dt_setor As Date
        ' Both range ends become fixed-width yyyyMMdd strings, so later range checks can compare
        ' strings directly and still keep calendar order.
        Str_tgl1 = DTPTgl1.Value.ToString("yyyyMMdd")
        Str_tgl2 = DTPTgl2.Value.ToString("yyyyMMdd")
        ' Str_tgl0 is the first day of the start date's month, as yyyyMMdd. The month is padded by
        ' taking the last two characters of "0" plus the month: month 3 gives "03" and month 11
        ' gives "011", which becomes "11".
        Str_tgl0 = CInt(DTPTgl1.Value.Year) & Microsoft.VisualBasic.Right("0" & DTPTgl1.Value.Month, 2) & "01"

        Dim kd_sales As String = ""
        ' An empty box, or text with no active row behind it, leaves kd_sales empty, and an empty
        ' kd_sales means no salesperson filter in any query below.
        If CBoSales.Text.Trim = "" Then
        ElseIf CBoSales.ActiveRow IsNot Nothing Then
            ' The salesperson code is taken from cell 1 of the selected combo row.
            kd_sales = CBoSales.ActiveRow.Cells(1).Text
        End If
        Dim saleid As String
        Dim found As Boolean
        Try
            Mycon.Open()
            found = False

            Qur = ""
            ' Rows from the first pass get keys of the form APA prefix, a dot, then trno. The
            ' payment pass rebuilds the same shape from inv_cons, so the two must match exactly.
            kd_form = Trans.F_formcode("APA")
            'kas customer
            Qur = ""
            ' The trharsafa rows are only added in the mode where RbtnJenis1 is checked.
            If RbtnJenis1.Checked Then
                Qur = "select distinct `trno`,`trdate`,`tagihan`,`cd_sales` from `trharsafa` where `branch`=@branch and (`trdate` BETWEEN @tgl1 AND @tgl2)"
                If kd_sales <> "" Then
                    Qur = Qur + " and `cd_sales`=@sales"
                End If
                Dim Cmd_det As MySqlCommand = New MySqlCommand(Qur, Mycon)
                Cmd_det.Parameters.AddWithValue("@branch", strbranch)
                Cmd_det.Parameters.AddWithValue("@tgl1", Str_tgl1)
                Cmd_det.Parameters.AddWithValue("@tgl2", Str_tgl2)
                ' @sales is bound even when the query text has no @sales; the later commands bind
                ' every parameter the same way.
                Cmd_det.Parameters.AddWithValue("@sales", kd_sales)
                Dim Rd_det As MySqlDataReader = Cmd_det.ExecuteReader
                While Rd_det.Read
                    ' For example, trno 15 gives the key "<prefix>.15", which is stored in no_inv
                    ' and searched for again in the payment pass.
                    No_inv = kd_form & "." & IIf(IsDBNull(Rd_det("trno")), "", Rd_det("trno"))
                    dt_tran = Rd_det.GetDateTime("trdate")
                    saleid = IIf(IsDBNull(Rd_det("cd_sales")), "", Rd_det("cd_sales"))
                    jlh_tagihan = IIf(IsDBNull(Rd_det.GetDecimal("tagihan")), 0, Rd_det.GetDecimal("tagihan"))
                    ' Replaces the raw code with column 0 of the first DtSales row whose column 1
                    ' matches it after trimming; without a match the raw code is kept.
                    For Each dr As DataRow In DtSales.Rows
                        If dr(1).ToString.Trim = saleid.Trim Then
                            saleid = dr(0)
                            Exit For
                        End If
                    Next
                    ' Any exception while building or adding the row is swallowed, so that record
                    ' is skipped and the loop goes on.
                    Try
                        RowDtr = DSKas1.Tables("DtAr").NewRow
                        RowDtr(0) = strcompany
                        RowDtr(1) = strperiod
                        RowDtr(2) = CboBra.Text
                        RowDtr(3) = saleid
                        RowDtr(4) = dt_tran
                        RowDtr(5) = ""
                        ' Rows from this pass put their amount in column 7, while invoice rows
                        ' below use columns 8 and 9.
                        RowDtr(7) = jlh_tagihan
                        RowDtr("no_inv") = No_inv
                        DSKas1.Tables("DtAr").Rows.Add(RowDtr)
                    Catch ex As Exception
                    End Try
                End While
                Rd_det.Close()
            End If
            'faktur customer
            kd_form = Trans.F_formcode("INV")
            ' Four query shapes come from two choices. A salesperson adds a cd_sales filter.
            ' RbtnJenis1 checked keeps type_cust other than '1'; otherwise only type_cust '1' is
            ' kept, narrowed to cd_cust when strCabang is set.
            If kd_sales = "" Then
                Qur = "select a.`trno`,a.`trdate`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur` from trhinvfa a where  a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) "
                If RbtnJenis1.Checked Then
                    Qur = Qur + " and a.`type_cust`<>'1' "
                Else
                    Qur = Qur + " and a.`type_cust`='1' "
                    If strCabang <> "" Then
                        Qur = Qur + " and a.`cd_cust`=@cabang"
                    End If
                End If
            Else
                Qur = "select a.`trno`,a.`trdate`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur` from trhinvfa a where  a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) and a.`cd_sales`=@sales "
                If RbtnJenis1.Checked Then
                    Qur = Qur + " and a.`type_cust`<>'1' "
                Else
                    Qur = Qur + " and a.`type_cust`='1' "
                    If strCabang <> "" Then
                        Qur = Qur + " and a.`cd_cust`=@cabang"
                    End If
                End If
            End If
            Dim Cmd_detv As MySqlCommand = New MySqlCommand(Qur, Mycon)
            ' CommandTimeout is in seconds, so these report queries may run a long time before
            ' timing out.
            Cmd_detv.CommandTimeout = 10000
            Cmd_detv.Parameters.AddWithValue("@branch", strbranch)
            Cmd_detv.Parameters.AddWithValue("@tgl1", Str_tgl1)
            Cmd_detv.Parameters.AddWithValue("@tgl2", Str_tgl2)
            Cmd_detv.Parameters.AddWithValue("@sales", kd_sales)
            Cmd_detv.Parameters.AddWithValue("@cabang", strCabang)
            Dim Rd_detv As MySqlDataReader = Cmd_detv.ExecuteReader
            Dim vjudul, strtype As String
            Dim intv As Integer
            While Rd_detv.Read
                intv = IIf(IsDBNull(Rd_detv.GetInt32("trno")), "", Rd_detv.GetInt32("trno"))
                No_inv = kd_form & "." & intv
                dt_tran = Rd_detv.GetDateTime("trdate")
                ' The no_faktur text goes into column 5 of the new row, next to the invoice date
                ' and amount.
                vjudul = IIf(IsDBNull(Rd_detv("no_faktur")), "", Rd_detv("no_faktur"))
                strtype = IIf(IsDBNull(Rd_detv("type_sales")), "", Rd_detv("type_sales"))
                saleid = IIf(IsDBNull(Rd_detv("cd_sales")), "", Rd_detv("cd_sales"))
                jlh_tagihan = IIf(IsDBNull(Rd_detv.GetDecimal("tagihan")), 0, Rd_detv.GetDecimal("tagihan"))
                cb = ""
                ' type_sales picks the lookup. For "1", column 1 of DtBra1 is matched and column 0
                ' is taken. For "2" and "3", column 0 of DtSup or Dtloc is matched and column 1 is
                ' taken. For "4", the first DtSales row whose kode matches supplies column 0. Any
                ' other value keeps the raw code.
                Select Case strtype
                    Case "1"
                        For Each dr As DataRow In DtBra1.Rows
                            If dr(1).ToString.Trim = saleid.Trim Then
                                saleid = dr(0)
                                Exit For
                            End If
                        Next
                    Case "2"
                        For Each dr As DataRow In DtSup.Rows
                            If dr(0).ToString.Trim = saleid.Trim Then
                                saleid = dr(1)
                                Exit For
                            End If
                        Next
                    Case "3"
                        For Each dr As DataRow In Dtloc.Rows
                            If dr(0).ToString.Trim = saleid.Trim Then
                                saleid = dr(1)
                                Exit For
                            End If
                        Next
                    Case "4"
                        ' The DataTable.Select filter is built by concatenation from the trimmed
                        ' code; only the first matching row is used.
                        For Each rowrp In DtSales.Select("kode='" & saleid.Trim & "'", "kode")
                            saleid = rowrp(0)
                            Exit For
                        Next
                End Select
                Try
                    ws_newRow = DSKas1.Tables("DtAr").NewRow
                    ws_newRow(0) = strcompany
                    ws_newRow(1) = strperiod
                    ws_newRow(2) = CboBra.Text
                    ws_newRow(3) = saleid
                    ws_newRow(4) = dt_tran
                    ws_newRow(5) = vjudul
                    ' Invoice rows repeat the invoice date in column 8 and put the billed amount
                    ' in column 9.
                    ws_newRow(8) = dt_tran
                    ws_newRow(9) = jlh_tagihan
                    ws_newRow("no_inv") = No_inv
                    DSKas1.Tables("DtAr").Rows.Add(ws_newRow)
                Catch ex As Exception
                End Try
            End While
            Rd_detv.Close()

            'pembayaran
            'kas customer
            If kd_sales = "" Then
                ' Without a salesperson, RbtnJenis1 checked unions four parts over both trhinvfa
                ' and trharsafa; unchecked uses only the two trhinvfa parts for type_cust '1'.
                If RbtnJenis1.Checked Then

                    ' The prefix is pasted into the SQL as a literal, so each union part matches
                    ' inv_cons only against its own source's prefix.
                    kd_form = Trans.F_formcode("INV")
                    ' Four SELECTs are joined with UNION ALL: invoice and advance-bill receipts
                    ' filtered by receipt date, then the same again joined to the deposit tables
                    ' and filtered by deposit date. The first two fill tgl_setor with today and
                    ' jlh_setor with 0 so the columns line up. UNION ALL keeps rows that are
                    ' identical in every selected column, such as two equal deposits of one line.
                    Qur = "select d.`date_edit`,e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`date_edit`,e.`cash`,e.`ebank`,date(now()) as `tgl_setor`,0 as `jlh_setor` from trhinvfa a,`trharfa` d,`trdarfa` e where  a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`branch`=@branch  and a.`type_cust`<>'1' AND (d.`trdate` BETWEEN @tgl1 AND @tgl2) and e.`inv_cons`='" & kd_form & "' AND e.`cash`+e.`ebank`>0"
                    kd_form = Trans.F_formcode("APA")
                    ' type_sales is aliased to cd_sales here, so the two columns are equal for
                    ' these rows; the reading loop relies on that to route them to the DtSales
                    ' lookup.
                    Qur = Qur & " union all select d.`date_edit`,e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`cd_sales` as `type_sales`,a.`cd_sales`,e.`noref` as `no_faktur`,e.`date_edit`,e.`cash`,e.`ebank`,date(now()) as `tgl_setor`,0 as `jlh_setor` from trharsafa a,`trharfa` d,`trdarfa` e where a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`branch`=@branch AND (d.`trdate` BETWEEN @tgl1 AND @tgl2) and e.`inv_cons`='" & kd_form & "' AND e.`cash`+e.`ebank`>0"

                    kd_form = Trans.F_formcode("INV")
                    Qur = Qur & " union all select d.`date_edit`,e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`date_edit`,e.`cash`,e.`ebank`,g.`tgl_setor`,f.`setoran` as `jlh_setor` from trhinvfa a,`trharfa` d,`trdarfa` e,trdsbkfa f,trhsbkfa g where  a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`branch`=f.`branch` AND d.`branch`=g.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND f.`trno`=g.`trno` AND e.`inv_no`=f.`inv_no` AND e.`inv_cons`=f.`inv_cons` AND d.`trno`=f.`no_terima` AND a.`branch`=@branch and a.`type_cust`<>'1' AND (g.`tgl_setor` BETWEEN @tgl1 AND @tgl2) and e.`inv_cons`='" & kd_form & "' AND e.`cash`+e.`ebank`>0"
                    kd_form = Trans.F_formcode("APA")
                    Qur = Qur & " union all select d.`date_edit`,e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`cd_sales` as `type_sales`,a.`cd_sales`,e.`noref` as `no_faktur`,e.`date_edit`,e.`cash`,e.`ebank`,g.`tgl_setor`,f.`setoran` as `jlh_setor` from trharsafa a,`trharfa` d,`trdarfa` e,trdsbkfa f,trhsbkfa g where a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`branch`=f.`branch` AND d.`branch`=g.`branch` AND d.`trno`=e.`trno` AND f.`trno`=g.`trno` AND e.`inv_no`=a.`trno` AND e.`inv_no`=f.`inv_no` AND e.`inv_cons`=f.`inv_cons` AND d.`trno`=f.`no_terima` AND a.`branch`=@branch AND (g.`tgl_setor` BETWEEN @tgl1 AND @tgl2) and e.`inv_cons`='" & kd_form & "' AND e.`cash`+e.`ebank`>0"

                    ' ORDER BY placed after the last part sorts the whole union result, so rows
                    ' for one trno arrive together in order of payment and then deposit date.
                    Qur = Qur & " Order by `trno`,`trdate`,`dt_bayar`,`tgl_setor`"
                Else

                    kd_form = Trans.F_formcode("INV")
                    Qur = "select d.`date_edit`,e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`date_edit`,e.`cash`,e.`ebank`,date(now()) as `tgl_setor`,0 as `jlh_setor` from trhinvfa a,`trharfa` d,`trdarfa` e where  a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`branch`=@branch  AND (d.`trdate` BETWEEN @tgl1 AND @tgl2) and e.`inv_cons`='" & kd_form & "' and a.`type_cust`='1' AND e.`cash`+e.`ebank`>0"
                    ' The cd_cust filter is appended before the next UNION ALL, so it binds only
                    ' to the part just built; it is appended again after the second part for the
                    ' same reason.
                    If strCabang <> "" Then
                        Qur = Qur + " and a.`cd_cust`=@cabang"
                    End If

                    kd_form = Trans.F_formcode("INV")
                    Qur = Qur & " union all select d.`date_edit`,e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`date_edit`,e.`cash`,e.`ebank`,g.`tgl_setor`,f.`setoran` as `jlh_setor` from trhinvfa a,`trharfa` d,`trdarfa` e,trdsbkfa f,trhsbkfa g where  a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`branch`=f.`branch` AND d.`branch`=g.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND f.`trno`=g.`trno` AND e.`inv_no`=f.`inv_no` AND e.`inv_cons`=f.`inv_cons` AND d.`trno`=f.`no_terima` AND a.`branch`=@branch  AND (g.`tgl_setor` BETWEEN @tgl1 AND @tgl2) and e.`inv_cons`='" & kd_form & "' and a.`type_cust`='1'  AND e.`cash`+e.`ebank`>0"
                    If strCabang <> "" Then
                        Qur = Qur + " and a.`cd_cust`=@cabang"
                    End If
                    Qur = Qur & " Order by `trno`,`trdate`,`dt_bayar`,`tgl_setor`"
                End If
            Else
                ' These are the same union shapes as above, with a.cd_sales=@sales added to every
                ' part.
                If RbtnJenis1.Checked Then

                    kd_form = Trans.F_formcode("INV")
                    Qur = "select d.`date_edit`,e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`date_edit`,e.`cash`,e.`ebank`,date(now()) as `tgl_setor`,0 as `jlh_setor` from trhinvfa a,`trharfa` d,`trdarfa` e where  a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`branch`=@branch and a.`type_cust`<>'1' and a.`cd_sales`=@sales AND (d.`trdate` BETWEEN @tgl1 AND @tgl2) and e.`inv_cons`='" & kd_form & "' AND e.`cash`+e.`ebank`>0"
                    kd_form = Trans.F_formcode("APA")
                    Qur = Qur & " union all select d.`date_edit`,e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`cd_sales` as `type_sales`,a.`cd_sales`,e.`noref` as `no_faktur`,e.`date_edit`,e.`cash`,e.`ebank`,date(now()) as `tgl_setor`,0 as `jlh_setor` from trharsafa a,`trharfa` d,`trdarfa` e where a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`branch`=@branch and a.`cd_sales`=@sales AND (d.`trdate` BETWEEN @tgl1 AND @tgl2) and e.`inv_cons`='" & kd_form & "' AND e.`cash`+e.`ebank`>0"

                    kd_form = Trans.F_formcode("INV")
                    Qur = Qur & " union all select d.`date_edit`,e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`date_edit`,e.`cash`,e.`ebank`,g.`tgl_setor`,f.`setoran` as `jlh_setor` from trhinvfa a,`trharfa` d,`trdarfa` e ,trdsbkfa f,trhsbkfa g where  a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`branch`=f.`branch` AND d.`branch`=g.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND f.`trno`=g.`trno` AND e.`inv_no`=f.`inv_no` AND e.`inv_cons`=f.`inv_cons` AND d.`trno`=f.`no_terima` AND a.`branch`=@branch and a.`type_cust`<>'1' and a.`cd_sales`=@sales AND (g.`tgl_setor` BETWEEN @tgl1 AND @tgl2) and e.`inv_cons`='" & kd_form & "' AND e.`cash`+e.`ebank`>0"

                    kd_form = Trans.F_formcode("APA")
                    Qur = Qur & " union all select d.`date_edit`,e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`cd_sales` as `type_sales`,a.`cd_sales`,e.`noref` as `no_faktur`,e.`date_edit`,e.`cash`,e.`ebank`,g.`tgl_setor`,f.`setoran` as `jlh_setor` from trharsafa a,`trharfa` d,`trdarfa` e,trdsbkfa f,trhsbkfa g where a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`branch`=f.`branch` AND d.`branch`=g.`branch` AND d.`trno`=e.`trno` AND f.`trno`=g.`trno` AND e.`inv_no`=a.`trno` AND e.`inv_no`=f.`inv_no` AND e.`inv_cons`=f.`inv_cons` AND d.`trno`=f.`no_terima` AND a.`branch`=@branch and a.`cd_sales`=@sales AND (g.`tgl_setor` BETWEEN @tgl1 AND @tgl2) and e.`inv_cons`='" & kd_form & "' AND e.`cash`+e.`ebank`>0"

                    Qur = Qur & " Order by `trno`,`trdate`,`dt_bayar`,`tgl_setor`"
                Else

                    kd_form = Trans.F_formcode("INV")
                    Qur = "select d.`date_edit`,e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`date_edit`,e.`cash`,e.`ebank`,date(now()) as `tgl_setor`,0 as `jlh_setor` from trhinvfa a,`trharfa` d,`trdarfa` e where  a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`branch`=@branch and a.`cd_sales`=@sales AND (d.`trdate` BETWEEN @tgl1 AND @tgl2) and e.`inv_cons`='" & kd_form & "' and a.`type_cust`='1' AND e.`cash`+e.`ebank`>0"
                    If strCabang <> "" Then
                        Qur = Qur + " and a.`cd_cust`=@cabang"
                    End If

                    kd_form = Trans.F_formcode("INV")
                    Qur = Qur & " union all select d.`date_edit`,e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`date_edit`,e.`cash`,e.`ebank`,g.`tgl_setor`,f.`setoran` as `jlh_setor` from trhinvfa a,`trharfa` d,`trdarfa` e ,trdsbkfa f,trhsbkfa g where  a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`branch`=f.`branch` AND d.`branch`=g.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND f.`trno`=g.`trno` AND e.`inv_no`=f.`inv_no` AND e.`inv_cons`=f.`inv_cons` AND d.`trno`=f.`no_terima` AND a.`branch`=@branch and a.`cd_sales`=@sales AND (g.`tgl_setor` BETWEEN @tgl1 AND @tgl2) and e.`inv_cons`='" & kd_form & "' and a.`type_cust`='1' AND e.`cash`+e.`ebank`>0"
                    If strCabang <> "" Then
                        Qur = Qur + " and a.`cd_cust`=@cabang"
                    End If
                    Qur = Qur & " Order by `trno`,`trdate`,`dt_bayar`,`tgl_setor`"
                End If
            End If

            Dim Cmd_detbayarcus As MySqlCommand = New MySqlCommand(Qur, Mycon)
            Cmd_detbayarcus.CommandTimeout = 10000
            Cmd_detbayarcus.Parameters.AddWithValue("@branch", strbranch)
            Cmd_detbayarcus.Parameters.AddWithValue("@tgl1", Str_tgl1)
            Cmd_detbayarcus.Parameters.AddWithValue("@tgl2", Str_tgl2)
            Cmd_detbayarcus.Parameters.AddWithValue("@sales", kd_sales)
            ' @cabang is bound whether or not strCabang added a cd_cust filter to the text.
            Cmd_detbayarcus.Parameters.AddWithValue("@cabang", strCabang)
            Dim Rd_detbayarcus As MySqlDataReader = Cmd_detbayarcus.ExecuteReader
            While Rd_detbayarcus.Read
                intv = IIf(IsDBNull(Rd_detbayarcus.GetInt32("trno")), "", Rd_detbayarcus.GetInt32("trno"))
                ' The key prefix comes from inv_cons in each row, so a receipt finds the row that
                ' the first or second pass keyed with the same prefix and trno.
                No_inv = IIf(IsDBNull(Rd_detbayarcus("inv_cons")), "", Rd_detbayarcus("inv_cons")) & "." & intv
                dt_tran = Rd_detbayarcus.GetDateTime("trdate")
                dt_bayar = Rd_detbayarcus.GetDateTime("dt_bayar")
                ' For the parts without deposits, tgl_setor is today's date and jlh_setor is 0, so
                ' the deposit branches below never fire for those rows.
                dt_setor = Rd_detbayarcus.GetDateTime("tgl_setor")
                vjudul = IIf(IsDBNull(Rd_detbayarcus("no_faktur")), "", Rd_detbayarcus("no_faktur"))
                strtype = IIf(IsDBNull(Rd_detbayarcus("type_sales")), "", Rd_detbayarcus("type_sales"))
                saleid = IIf(IsDBNull(Rd_detbayarcus("cd_sales")), "", Rd_detbayarcus("cd_sales"))
                jlh_tagihan = IIf(IsDBNull(Rd_detbayarcus.GetDecimal("tagihan")), 0, Rd_detbayarcus.GetDecimal("tagihan"))
                cash = IIf(IsDBNull(Rd_detbayarcus.GetDecimal("cash")), 0, Rd_detbayarcus.GetDecimal("cash"))
                ebank = IIf(IsDBNull(Rd_detbayarcus.GetDecimal("ebank")), 0, Rd_detbayarcus.GetDecimal("ebank"))
                jlh_setor = IIf(IsDBNull(Rd_detbayarcus.GetDecimal("jlh_setor")), 0, Rd_detbayarcus.GetDecimal("jlh_setor"))
                ' Any row whose type_sales equals its cd_sales, which is always the case for
                ' trharsafa rows because of the alias, is handled as type "4".
                If strtype = saleid Then
                    strtype = "4"
                End If
                found = False
                ' Only the first DtAr row with this key is updated; found is set even if no amount
                ' ends up added.
                For Each RowDtr In DSKas1.Tables("DtAr").Select("no_inv='" & No_inv.Trim & "'", "no_inv")
                    ' Cash is counted when the receipt has a positive amount and either carries no
                    ' deposit or was paid before the start date. Example: a row with a deposit of
                    ' 500 and payment inside the range skips this block, leaving the 500 to the
                    ' deposit branch.
                    If (cash + ebank > 0 And jlh_setor = 0) Or (cash + ebank > 0 And dt_bayar.ToString("yyyyMMdd") < DTPTgl1.Value.ToString("yyyyMMdd")) Then
                        ' The cash column only takes payments that fall in the start date's
                        ' calendar month and inside the range; rpkas adds cash and ebank together.
                        If dt_bayar.ToString("yyyyMM") = DTPTgl1.Value.ToString("yyyyMM") Then
                            If dt_bayar.ToString("yyyyMMdd") >= Str_tgl1 AndAlso dt_bayar.ToString("yyyyMMdd") <= Str_tgl2 Then
                                RowDtr("tglkas") = dt_bayar
                                RowDtr("rpkas") += (cash + ebank)
                            End If
                        End If
                        ' The electronic part is also added to the bank column, dated by the
                        ' payment date.
                        If ebank > 0 Then
                            If dt_bayar.ToString("yyyyMMdd") >= Str_tgl1 AndAlso dt_bayar.ToString("yyyyMMdd") <= Str_tgl2 Then
                                RowDtr("tglbank") = dt_bayar
                                RowDtr("rpbank") += (ebank)
                            End If
                        End If
                    End If
                    ' A deposit adds its amount to the bank column, dated by the deposit date,
                    ' only when that date is inside the range.
                    If jlh_setor > 0 Then
                        If dt_setor.ToString("yyyyMMdd") >= Str_tgl1 AndAlso dt_setor.ToString("yyyyMMdd") <= Str_tgl2 Then
                            RowDtr("tglbank") = dt_setor
                            RowDtr("rpbank") += (jlh_setor)
                        End If
                    End If
                    found = True
                    Exit For
                Next
                ' When no earlier row has this key, the raw code is resolved with the same type
                ' rules as the invoice pass and a new row is built.
                If found = False Then
                    cb = ""
                    Select Case strtype
                        Case "1"
                            For Each dr As DataRow In DtBra1.Rows
                                If dr(1).ToString.Trim = saleid.Trim Then
                                    saleid = dr(0)
                                    Exit For
                                End If
                            Next
                        Case "2"
                            For Each dr As DataRow In DtSup.Rows
                                If dr(0).ToString.Trim = saleid.Trim Then
                                    saleid = dr(1)
                                    Exit For
                                End If
                            Next
                        Case "3"
                            For Each dr As DataRow In Dtloc.Rows
                                If dr(0).ToString.Trim = saleid.Trim Then
                                    saleid = dr(1)
                                    Exit For
                                End If
                            Next
                        Case "4"
                            For Each rowrp In DtSales.Select("kode='" & saleid.Trim & "'", "kode")
                                saleid = rowrp(0)
                                Exit For
                            Next
                    End Select
                    Try
                        BSini = DSKas1.Tables("DtAr").NewRow
                        BSini(0) = strcompany
                        BSini(1) = strperiod
                        BSini(2) = CboBra.Text
                        BSini(3) = saleid
                        BSini(4) = dt_tran
                        BSini(5) = vjudul
                        ' Invoice date and amount go into columns 8 and 9 only when the invoice
                        ' date is on or after the first of the start month. An invoice from an
                        ' earlier month therefore shows only the payments made against it.
                        If dt_tran.ToString("yyyyMMdd") >= Str_tgl0 Then
                            BSini(8) = dt_tran
                            BSini(9) = jlh_tagihan
                        End If
                        ' Deposits use the same range rule as when updating an existing row.
                        If jlh_setor > 0 Then
                            If dt_setor.ToString("yyyyMMdd") >= Str_tgl1 AndAlso dt_setor.ToString("yyyyMMdd") <= Str_tgl2 Then
                                BSini("tglbank") = dt_setor
                                BSini("rpbank") += (jlh_setor)

                            End If
                        End If
                        ' The cash and bank rules match those applied to existing rows, so both
                        ' paths fill the columns the same way.
                        If (cash + ebank > 0 And jlh_setor = 0) Or (cash + ebank > 0 And dt_bayar.ToString("yyyyMMdd") < DTPTgl1.Value.ToString("yyyyMMdd")) Then
                            If dt_bayar.ToString("yyyyMM") = DTPTgl1.Value.ToString("yyyyMM") Then
                                If dt_bayar.ToString("yyyyMMdd") >= Str_tgl1 AndAlso dt_bayar.ToString("yyyyMMdd") <= Str_tgl2 Then
                                    BSini("tglkas") = dt_bayar
                                    BSini("rpkas") += (cash + ebank)
                                End If
                            End If
                            If ebank > 0 Then
                                If dt_bayar.ToString("yyyyMMdd") >= Str_tgl1 AndAlso dt_bayar.ToString("yyyyMMdd") <= Str_tgl2 Then
                                    BSini("tglbank") = dt_bayar
                                    BSini("rpbank") = (ebank)
                                End If
                            End If
                        End If
                        ' With the key stored, later result rows for the same invoice update this
                        ' row instead of adding another.
                        BSini("no_inv") = No_inv
                        DSKas1.Tables("DtAr").Rows.Add(BSini)
                    Catch ex As Exception
                    End Try
                End If
            End While
            Rd_detbayarcus.Close()
        Catch ex As Exception
            ' Any failure stops the remaining passes and shows the message; rows already added to
            ' DtAr stay there.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' The Catch does not rethrow, so the connection is closed after either outcome.
        Mycon.Close()

    End Sub

End Class
