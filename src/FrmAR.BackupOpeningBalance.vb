' Builds opening balances for one branch as of the first day of the month picked in DTPTgl1,
' filling the DtAr table of DSKas1 and then summarising it into dtar. Rows are gathered in three
' passes over one MySQL connection: entries from trharsafa (only when RbtnJenis1 is checked),
' invoices from trhinvfa, and a unioned query of receipts and deposits that is folded onto those
' rows by their no_inv key. Each key is a code from F_formcode, a dot and the source trno, so all
' three passes must build it the same way for a payment to land on its invoice. After the
' connection closes, RBtn1/RBtn2 copy one balance row per key into dtar, while RBtn3/RBtn4
' collapse DtAr to one row per salesperson and store its totals in dtar.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class FrmAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strbranch filters every query by branch, while the company, period and branch label written
    ''' into rows come from strcompany, strperiod and the CboBra text. Form controls choose the
    ''' mode: CBoSales narrows to one salesperson, RbtnJenis1 chooses type_cust other than '1'
    ''' versus type_cust '1', and RBtn1 to RBtn4 choose the summary.
    ''' </summary>
    Public Sub Backup_SA_invoice(ByVal strbranch As String)
        Dim CN As New MySqlConnection
        ' The connection is opened inside the Try, so a failed open reaches the same error message
        ' as a failed query.
        CN = F_con(Strsvr, strusr, strpass, StrdbMain)

        Dim ETR As New ObteNiaTra
        Dim tgl3, tgl4 As String
        tgl3 = ""
        tgl4 = ""

        ' Day is at least 1 for any date, so both strings are always set. tgl4 is the first day of
        ' the picked month as yyyyMMdd text, and it is the exclusive upper bound on every date
        ' filter below. For the 15th of month 3 of year Y, tgl4 is Y0301 and tgl3 is Y0314.
        If DTPTgl1.Value.Day >= 1 Then
            ' Right("0" & month, 2) pads the month to two digits: 3 becomes "03", while 12 stays
            ' "12".
            tgl4 = DTPTgl1.Value.Year & Microsoft.VisualBasic.Right("0" & DTPTgl1.Value.Month, 2) & "01"
            tgl3 = DTPTgl1.Value.Date.AddDays(-1).ToString("yyyyMMdd")
        End If

        Dim strnosup As String = ""
        ' The second cell of the chosen row is the code matched against cd_sales. An empty combo
        ' leaves strnosup empty, which drops the cd_sales filter from every query.
        If CBoSales.Text.Trim = "" Then strnosup = "" Else strnosup = CBoSales.ActiveRow.Cells(1).Text

        Try
            CN.Open()
            Dim ketemu As Boolean = False
            Dim sSql As String = ""

            Dim tranno As String = ""
            Dim trdate As Date
            Dim norefs As String = ""
            Dim keterangan As String = ""
            Dim nilai As Decimal

            Dim cashs As Decimal = 0
            Dim bank As Decimal = 0
            Dim hari As Integer
            Dim tanggal1 As Date
            Dim tanggal2 As Date
            Dim Cmd As MySqlCommand
            Dim Reader As MySqlDataReader
            Dim typesales As String
            Dim sales As String
            Dim jlhsetor As Decimal
            Dim DRSls As DataRow
            Dim DRCex As DataRow
            Dim DRSup As DataRow
            Dim DRLoc As DataRow

            Dim DRow As DataRow
            Dim DRow2 As DataRow

            Dim codeinv As String = ""
            ' DtAr is emptied first, so each run rebuilds it from the database instead of adding
            ' to the rows of a previous run.
            DSKas1.Tables("DtAr").Rows.Clear()
            ' The "APA" code prefixes the keys of trharsafa rows. The payment pass rebuilds the
            ' same prefix from inv_cons to find these rows.
            codeinv = ETR.F_formcode("APA")
            sSql = ""
            ' trharsafa entries are read only in the RbtnJenis1 mode. The type_cust '1' mode
            ' starts from invoices alone.
            If RbtnJenis1.Checked = True Then
                ' distinct drops repeated identical rows. The trdate bound takes everything before
                ' the first day of the picked month.
                sSql = "select distinct `trno`,`trdate`,`tagihan`,`cd_sales` from `trharsafa` " _
                & "where `branch`=@branch and `trdate` <@tgl4"
                If strnosup <> "" Then sSql = sSql & " and `cd_sales`=@nosup"
                Cmd = New MySqlCommand(sSql, CN)
                Cmd.Parameters.AddWithValue("@branch", strbranch)
                Cmd.Parameters.AddWithValue("@tgl4", tgl4)
                ' @nosup is always bound, but the text refers to it only when the cd_sales filter
                ' was appended.
                Cmd.Parameters.AddWithValue("@nosup", strnosup)
                ' CommandTimeout is in seconds.
                Cmd.CommandTimeout = 1000
                Reader = Cmd.ExecuteReader
                While Reader.Read
                    'jurnal penjualan di dalam hari 
                    tranno = codeinv & "." & IIf(IsDBNull(Reader.Item("trno")), "", Reader.Item("trno"))
                    trdate = Reader.GetDateTime("trdate")
                    sales = IIf(IsDBNull(Reader.Item("cd_sales")), "", Reader.Item("cd_sales"))
                    nilai = IIf(IsDBNull(Reader.GetDecimal("tagihan")), 0, Reader.GetDecimal("tagihan"))

                    ' cd_sales is translated through DtSales by matching its second column and
                    ' storing its first. With no match, the raw code is kept.
                    For Each DRSls In DtSales.Rows
                        If DRSls.Item(1).ToString.Trim = sales.Trim Then
                            sales = DRSls.Item(0)
                            Exit For
                        End If
                    Next

                    ' Only columns 0 to 5, 8, 9 and no_inv are filled here. tglkas, rpkas, tglbank
                    ' and rpbank are left for the payment pass.
                    DRow = DSKas1.Tables("DtAr").NewRow
                    DRow.Item(0) = strcompany
                    DRow.Item(1) = strperiod
                    DRow.Item(2) = CboBra.Text
                    DRow.Item(3) = sales
                    DRow.Item(4) = trdate
                    DRow.Item(5) = ""
                    DRow.Item(8) = trdate
                    DRow.Item(9) = nilai
                    DRow.Item("no_inv") = tranno
                    DSKas1.Tables("DtAr").Rows.Add(DRow)
                End While
                Reader.Close()
            End If

            ' From here on, keys use the "INV" code, so invoice rows are keyed apart from
            ' trharsafa rows as long as the two codes differ.
            codeinv = ETR.F_formcode("INV")

            ' The query variants differ only in the cd_sales filter and in customer type.
            ' RbtnJenis1 takes type_cust other than '1'; the other mode takes type_cust '1' and,
            ' when strCabang is set, only that cd_cust.
            If strnosup = "" Then
                sSql = "select a.`trno`,a.`trdate`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur` from trhinvfa a " _
                & "where  a.`branch`=@branch  AND a.`trdate` < @tgl4"
                If RbtnJenis1.Checked = True Then
                    sSql = sSql & " and a.`type_cust`<>'1' "
                Else
                    sSql = sSql & " and a.`type_cust`='1' "
                    If strCabang <> "" Then
                        sSql = sSql + " and a.`cd_cust`=@cabang"
                    End If
                End If
            Else
                ' This is the same query with the cd_sales filter fixed in the base text.
                sSql = "select a.`trno`,a.`trdate`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur` from trhinvfa a " _
                    & "where  a.`branch`=@branch  AND a.`trdate` < @tgl4 and a.`cd_sales`=@nosup "
                If RbtnJenis1.Checked = True Then
                    sSql = sSql & " and a.`type_cust`<>'1' "
                Else
                    sSql = sSql & " and a.`type_cust`='1' "
                    If strCabang <> "" Then
                        sSql = sSql + " and a.`cd_cust`=@cabang"
                    End If
                End If
            End If
            Cmd = New MySqlCommand(sSql, CN)
            Cmd.Parameters.AddWithValue("@branch", strbranch)
            Cmd.Parameters.AddWithValue("@tgl4", tgl4)
            Cmd.Parameters.AddWithValue("@nosup", strnosup)
            ' Both optional parameters are bound every time, whether or not the text refers to
            ' them.
            Cmd.Parameters.AddWithValue("@cabang", strCabang)
            Cmd.CommandTimeout = 1000
            Reader = Cmd.ExecuteReader
            While Reader.Read
                'jurnal penjualan di dalam hari 
                hari = IIf(IsDBNull(Reader.GetInt32("trno")), "", Reader.GetInt32("trno"))
                tranno = codeinv & "." & hari
                trdate = Reader.GetDateTime("trdate")
                norefs = IIf(IsDBNull(Reader.Item("no_faktur")), "", Reader.Item("no_faktur"))
                typesales = IIf(IsDBNull(Reader.Item("type_sales")), "", Reader.Item("type_sales"))
                sales = IIf(IsDBNull(Reader.Item("cd_sales")), "", Reader.Item("cd_sales"))
                nilai = IIf(IsDBNull(Reader.GetDecimal("tagihan")), 0, Reader.GetDecimal("tagihan"))
                keterangan = ""

                ' type_sales picks the table that turns cd_sales into the stored sales value. 1
                ' uses DtBra1 and 4 uses DtSales, both matching column 1 and storing column 0. 2
                ' uses DtSup and 3 uses Dtloc, both matching column 0 and storing column 1. Any
                ' other type, or a code with no match, keeps the raw cd_sales.
                Select Case typesales
                    Case "1"
                        For Each DRSls In DtBra1.Rows
                            If DRSls.Item(1).ToString.Trim = sales.Trim Then
                                sales = DRSls.Item(0)
                                Exit For
                            End If
                        Next
                    Case "2"
                        For Each DRSup In DtSup.Rows
                            If DRSup.Item(0).ToString.Trim = sales.Trim Then
                                sales = DRSup.Item(1)
                                Exit For
                            End If
                        Next
                    Case "3"
                        For Each DRLoc In Dtloc.Rows
                            If DRLoc.Item(0).ToString.Trim = sales.Trim Then
                                sales = DRLoc.Item(1)
                                Exit For
                            End If
                        Next
                    Case "4"
                        For Each DRSls In DtSales.Rows
                            If DRSls.Item(1).ToString.Trim = sales.Trim Then
                                sales = DRSls.Item(0)
                                Exit For
                            End If
                        Next
                End Select

                DRow = DSKas1.Tables("DtAr").NewRow
                DRow.Item(0) = strcompany
                DRow.Item(1) = strperiod
                DRow.Item(2) = CboBra.Text
                DRow.Item(3) = sales
                DRow.Item(4) = trdate
                ' Unlike trharsafa rows, invoice rows carry no_faktur in column 5.
                DRow.Item(5) = norefs
                DRow.Item(8) = trdate
                DRow.Item(9) = nilai
                DRow.Item("no_inv") = tranno
                DSKas1.Tables("DtAr").Rows.Add(DRow)
            End While
            Reader.Close()

            'jurnal pelunasan.
            If strnosup = "" Then
                ' The payment query is a UNION ALL of several arms, each limited to receipt lines
                ' whose cash plus ebank is positive. Arms without deposit tables report receipts
                ' dated before tgl4, with jlh_setor 0 and today as tgl_setor. Arms joined to
                ' trdsbkfa and trhsbkfa report receipts whose deposit date is before tgl4 and
                ' carry the deposited setoran.
                If RbtnJenis1.Checked = True Then
                    codeinv = ETR.F_formcode("INV")
                    ' The inv_cons filter is the INV code, so a key rebuilt from inv_cons and trno
                    ' matches the invoice keys built earlier.
                    sSql = "select e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`cash`,e.`ebank`,date(now()) as `tgl_setor`,0 as `jlh_setor` " _
                    & "from trhinvfa a,`trharfa` d,`trdarfa` e " _
                    & "where  a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`branch`=@branch" _
                    & " and a.`type_cust`<>'1' AND d.`trdate`<@tgl4 and e.`inv_cons`='" & codeinv & "' AND e.`cash`+e.`ebank`>0"

                    codeinv = ETR.F_formcode("APA")
                    ' trharsafa supplies cd_sales in place of type_sales and e.noref in place of
                    ' no_faktur. The reading loop turns equal type_sales and cd_sales into type 4,
                    ' the same DtSales lookup these rows got in the first pass.
                    sSql = sSql & " union all select e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`cd_sales` as `type_sales`,a.`cd_sales`,e.`noref` as `no_faktur`,e.`cash`,e.`ebank`,date(now()) as `tgl_setor`,0 as `jlh_setor`" _
                    & " from trharsafa a,`trharfa` d,`trdarfa` e" _
                    & " where a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`branch`=@branch" _
                    & " AND d.`trdate`<@tgl4 and e.`inv_cons`='" & codeinv & "' AND e.`cash`+e.`ebank`>0"

                    'sett 2.
                    codeinv = ETR.F_formcode("INV")
                    ' This arm follows a receipt into its deposit. f links to the receipt through
                    ' no_terima, inv_no and inv_cons, and g supplies tgl_setor. A receipt
                    ' deposited over several f lines yields one row per line.
                    sSql = sSql & " union all select e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`cash`,e.`ebank`,g.`tgl_setor`,f.`setoran` as `jlh_setor` " _
                    & "from trhinvfa a,`trharfa` d,`trdarfa` e,trdsbkfa f,trhsbkfa g " _
                    & "where  a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`branch`=f.`branch` AND d.`branch`=g.`branch` AND d.`trno`=e.`trno` AND f.`trno`=g.`trno`" _
                    & " AND e.`inv_no`=a.`trno` AND e.`inv_no`=f.`inv_no` AND e.`inv_cons`=f.`inv_cons` AND d.`trno`=f.`no_terima` AND a.`branch`=@branch" _
                    & " and a.`type_cust`<>'1' AND g.`tgl_setor`<@tgl4 and e.`inv_cons`='" & codeinv & "' AND e.`cash`+e.`ebank`>0"

                    codeinv = ETR.F_formcode("APA")
                    sSql = sSql & " union all select e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`cd_sales` as `type_sales`,a.`cd_sales`,e.`noref` as `no_faktur`,e.`cash`,e.`ebank`,g.`tgl_setor`,f.`setoran` as `jlh_setor` " _
                    & "from trharsafa a,`trharfa` d,`trdarfa` e,trdsbkfa f,trhsbkfa g " _
                    & "where a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`branch`=f.`branch` AND d.`branch`=g.`branch` AND d.`trno`=e.`trno` AND f.`trno`=g.`trno`" _
                    & " AND e.`inv_no`=a.`trno` AND e.`inv_no`=f.`inv_no` AND e.`inv_cons`=f.`inv_cons` AND d.`trno`=f.`no_terima` AND a.`branch`=@branch" _
                    & " AND g.`tgl_setor`<@tgl4 and e.`inv_cons`='" & codeinv & "' AND e.`cash`+e.`ebank`>0"

                    ' UNION ALL keeps rows that are fully identical. The sort groups each trno and
                    ' brings later payment and deposit dates last, so the last date written to
                    ' tglkas or tglbank wins.
                    sSql = sSql & " Order by `trno`,`trdate`,`dt_bayar`,`tgl_setor`"
                Else
                    codeinv = ETR.F_formcode("INV")
                    ' For type_cust '1' only invoice receipts are read, matching the first pass,
                    ' which skipped trharsafa in this mode.
                    sSql = "select e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`cash`,e.`ebank`,date(now()) as `tgl_setor`,0 as `jlh_setor` " _
                    & "from trhinvfa a,`trharfa` d,`trdarfa` e " _
                    & "where  a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`branch`=@branch" _
                    & "  AND d.`trdate`<@tgl4 and e.`inv_cons`='" & codeinv & "' and a.`type_cust`='1' AND e.`cash`+e.`ebank`>0"
                    ' The cd_cust filter is appended before the next UNION ALL, so it binds to
                    ' this arm only. The same step after the second arm filters that arm.
                    If strCabang <> "" Then
                        sSql = sSql + " and a.`cd_cust`=@cabang"
                    End If

                    'sett 2.
                    codeinv = ETR.F_formcode("INV")
                    sSql = sSql & " union all select e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`cash`,e.`ebank`,g.`tgl_setor`,f.`setoran` as `jlh_setor` " _
                    & "from trhinvfa a,`trharfa` d,`trdarfa` e,trdsbkfa f,trhsbkfa g " _
                    & "where  a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`branch`=f.`branch` AND d.`branch`=g.`branch` AND d.`trno`=e.`trno` AND f.`trno`=g.`trno`" _
                    & " AND e.`inv_no`=a.`trno` AND e.`inv_no`=f.`inv_no` AND e.`inv_cons`=f.`inv_cons` AND d.`trno`=f.`no_terima` AND a.`branch`=@branch" _
                    & "  AND g.`tgl_setor`<@tgl4 and e.`inv_cons`='" & codeinv & "' and a.`type_cust`='1' AND e.`cash`+e.`ebank`>0"
                    If strCabang <> "" Then
                        sSql = sSql + " and a.`cd_cust`=@cabang"
                    End If

                    ' As in the other variants, the closing ORDER BY applies to the combined rows
                    ' of all arms.
                    sSql = sSql & " Order by `trno`,`trdate`,`dt_bayar`,`tgl_setor`"
                End If
            Else
                ' With a salesperson chosen, each arm also filters on a.cd_sales. For trharsafa
                ' this is the same column that is read back as type_sales.
                If RbtnJenis1.Checked = True Then
                    codeinv = ETR.F_formcode("INV")
                    sSql = "select e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`cash`,e.`ebank`,date(now()) as `tgl_setor`,0 as `jlh_setor` " _
                    & "from trhinvfa a,`trharfa` d,`trdarfa` e " _
                    & "where  a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`branch`=@branch" _
                    & " and a.`type_cust`<>'1' and a.`cd_sales`=@nosup AND d.`trdate`<@tgl4 and e.`inv_cons`='" & codeinv & "' AND e.`cash`+e.`ebank`>0"

                    'payable....
                    codeinv = ETR.F_formcode("APA")
                    sSql = sSql & " union all select e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`cd_sales` as `type_sales`,a.`cd_sales`,e.`noref` as `no_faktur`,e.`cash`,e.`ebank`,date(now()) as `tgl_setor`,0 as `jlh_setor`" _
                    & " from trharsafa a,`trharfa` d,`trdarfa` e" _
                    & " where a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`branch`=@branch" _
                    & " and a.`cd_sales`=@nosup AND d.`trdate`<@tgl4 and e.`inv_cons`='" & codeinv & "' AND e.`cash`+e.`ebank`>0"

                    'sett 2.
                    codeinv = ETR.F_formcode("INV")
                    sSql = sSql & " union all select e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`cash`,e.`ebank`,g.`tgl_setor`,f.`setoran` as `jlh_setor` " _
                    & "from trhinvfa a,`trharfa` d,`trdarfa` e ,trdsbkfa f,trhsbkfa g " _
                    & "where  a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`branch`=f.`branch` AND d.`branch`=g.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno`" _
                    & " AND f.`trno`=g.`trno` AND e.`inv_no`=f.`inv_no` AND e.`inv_cons`=f.`inv_cons` AND d.`trno`=f.`no_terima` AND a.`branch`=@branch" _
                    & " and a.`type_cust`<>'1' and a.`cd_sales`=@nosup AND g.`tgl_setor`<@tgl4 and e.`inv_cons`='" & codeinv & "' AND e.`cash`+e.`ebank`>0"

                    codeinv = ETR.F_formcode("APA")
                    sSql = sSql & " union all select e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`cd_sales` as `type_sales`,a.`cd_sales`,e.`noref` as `no_faktur`,e.`cash`,e.`ebank`,g.`tgl_setor`,f.`setoran` as `jlh_setor` " _
                    & "from trharsafa a,`trharfa` d,`trdarfa` e,trdsbkfa f,trhsbkfa g " _
                    & "where a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`branch`=f.`branch` AND d.`branch`=g.`branch` AND d.`trno`=e.`trno` AND f.`trno`=g.`trno`" _
                    & " AND e.`inv_no`=a.`trno` AND e.`inv_no`=f.`inv_no` AND e.`inv_cons`=f.`inv_cons` AND d.`trno`=f.`no_terima` AND a.`branch`=@branch" _
                    & " and a.`cd_sales`=@nosup AND g.`tgl_setor`<@tgl4 and e.`inv_cons`='" & codeinv & "' AND e.`cash`+e.`ebank`>0"

                    sSql = sSql & " Order by `trno`,`trdate`,`dt_bayar`,`tgl_setor`"
                Else
                    codeinv = ETR.F_formcode("INV")
                    sSql = "select e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`cash`,e.`ebank`,date(now()) as `tgl_setor`,0 as `jlh_setor` " _
                    & "from trhinvfa a,`trharfa` d,`trdarfa` e " _
                    & "where  a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`branch`=@branch" _
                    & " and a.`cd_sales`=@nosup AND d.`trdate`<@tgl4 and e.`inv_cons`='" & codeinv & "' and a.`type_cust`='1' AND e.`cash`+e.`ebank`>0"
                    If strCabang <> "" Then
                        sSql = sSql + " and a.`cd_cust`=@cabang"
                    End If

                    'Settlement 2
                    codeinv = ETR.F_formcode("INV")
                    sSql = sSql & " union all select e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`cash`,e.`ebank`,g.`tgl_setor`,f.`setoran` as `jlh_setor` " _
                    & "from trhinvfa a,`trharfa` d,`trdarfa` e ,trdsbkfa f,trhsbkfa g " _
                    & "where  a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`branch`=f.`branch` AND d.`branch`=g.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno`" _
                    & " AND f.`trno`=g.`trno` AND e.`inv_no`=f.`inv_no` AND e.`inv_cons`=f.`inv_cons` AND d.`trno`=f.`no_terima` AND a.`branch`=@branch" _
                    & " and a.`cd_sales`=@nosup AND g.`tgl_setor`<@tgl4 and e.`inv_cons`='" & codeinv & "' and a.`type_cust`='1' AND e.`cash`+e.`ebank`>0"
                    If strCabang <> "" Then
                        sSql = sSql + " and a.`cd_cust`=@cabang"
                    End If
                    sSql = sSql & " Order by `trno`,`trdate`,`dt_bayar`,`tgl_setor`"
                End If
            End If

            ' The same four parameters bind to whichever variant was built.
            Cmd = New MySqlCommand(sSql, CN)
            Cmd.Parameters.AddWithValue("@branch", strbranch)
            Cmd.Parameters.AddWithValue("@tgl4", tgl4)
            Cmd.Parameters.AddWithValue("@nosup", strnosup)
            Cmd.Parameters.AddWithValue("@cabang", strCabang)
            ' The unioned query gets a far longer timeout, in seconds, than the two single-table
            ' reads.
            Cmd.CommandTimeout = 1000000
            Reader = Cmd.ExecuteReader
            While Reader.Read
                hari = IIf(IsDBNull(Reader.GetInt32("trno")), "", Reader.GetInt32("trno"))
                ' The prefix comes from inv_cons, which each arm fixed to the INV or APA code, so
                ' it lines up with the keys of the first two passes.
                tranno = IIf(IsDBNull(Reader.Item("inv_cons")), "", Reader.Item("inv_cons")) & "." & hari
                trdate = Reader.GetDateTime("trdate")
                ' dt_bayar is the receipt date. tgl_setor is the deposit date, or today for arms
                ' without deposits.
                tanggal1 = Reader.GetDateTime("dt_bayar")
                tanggal2 = Reader.GetDateTime("tgl_setor")

                norefs = IIf(IsDBNull(Reader.Item("no_faktur")), "", Reader.Item("no_faktur"))
                typesales = IIf(IsDBNull(Reader.Item("type_sales")), "", Reader.Item("type_sales"))
                sales = IIf(IsDBNull(Reader.Item("cd_sales")), "", Reader.Item("cd_sales"))
                ' Null amounts count as zero, so a row with a null ebank behaves as a cash-only
                ' receipt.
                nilai = If(IsDBNull(Reader.Item("tagihan")), 0D, Reader.GetDecimal("tagihan"))
                cashs = If(IsDBNull(Reader.Item("cash")), 0D, Reader.GetDecimal("cash"))
                bank = If(IsDBNull(Reader.Item("ebank")), 0D, Reader.GetDecimal("ebank"))
                jlhsetor = If(IsDBNull(Reader.Item("jlh_setor")), 0D, Reader.GetDecimal("jlh_setor"))

                If typesales = sales Then
                    typesales = "4"
                End If

                ' ketemu records whether any DtAr row already has this key. A new row is made for
                ' the payment only if none does.
                ketemu = False

                ' Every DtAr row with this key is updated. With several receipts on one invoice,
                ' amounts add up across reader rows, and the dates keep the value of the last row
                ' read.
                For Each DRow In DSKas1.Tables("DtAr").Select("no_inv='" & tranno.Trim & "'", "no_inv")
                    ' And binds tighter than Or, so the test means: cash plus bank is positive,
                    ' and either there is no deposit amount or the receipt date is before the
                    ' picked date. yyyyMMdd strings compare in date order. Example: cash 300, bank
                    ' 200, jlhsetor 0 adds 500 to rpkas and 200 to rpbank. Cash 300, bank 0,
                    ' jlhsetor 300 leaves rpkas alone and adds 300 to rpbank through the deposit
                    ' step.
                    If cashs + bank > 0 And jlhsetor = 0 Or cashs + bank > 0 And tanggal1.ToString("yyyyMMdd") < DTPTgl1.Value.ToString("yyyyMMdd") Then
                        ' rpkas collects cash and bank together, but only from rows without a
                        ' deposit amount, so deposit rows never add to rpkas.
                        If jlhsetor = 0 Then
                            DRow.Item("tglkas") = tanggal1
                            DRow.Item("rpkas") += cashs + bank
                        End If

                        If bank > 0 Then
                            DRow.Item("tglbank") = tanggal1
                            DRow.Item("rpbank") += bank
                        End If
                    End If

                    ' A deposit amount goes to rpbank and moves tglbank to the deposit date,
                    ' whatever the receipt date.
                    If jlhsetor > 0 Then
                        DRow.Item("tglbank") = tanggal2
                        DRow.Item("rpbank") += jlhsetor
                    End If

                    ketemu = True
                Next

                ' A payment whose key has no DtAr row gets a row built from the payment data. An
                ' example is an invoice whose own trdate is not before tgl4, since the payment
                ' query does not filter on a.trdate.
                If ketemu = False Then
                    keterangan = ""
                    ' The lookup rules are the same as in the invoice pass.
                    Select Case typesales
                        Case "1"
                            For Each DRCex In DtBra1.Rows
                                If DRCex.Item(1).ToString.Trim = sales.Trim Then
                                    sales = DRCex.Item(0)
                                    Exit For
                                End If
                            Next
                        Case "2"
                            For Each DRSup In DtSup.Rows
                                If DRSup.Item(0).ToString.Trim = sales.Trim Then
                                    sales = DRSup.Item(1)
                                    Exit For
                                End If
                            Next
                        Case "3"
                            For Each DRLoc In Dtloc.Rows
                                If DRLoc.Item(0).ToString.Trim = sales.Trim Then
                                    sales = DRLoc.Item(1)
                                    Exit For
                                End If
                            Next
                        Case "4"
                            For Each DRSls In DtSales.Rows
                                If DRSls.Item(1).ToString.Trim = sales.Trim Then
                                    sales = DRSls.Item(0)
                                    Exit For
                                End If
                            Next
                    End Select

                    DRow2 = DSKas1.Tables("DtAr").NewRow
                    DRow2.Item(0) = strcompany
                    DRow2.Item(1) = strperiod
                    DRow2.Item(2) = CboBra.Text
                    DRow2.Item(3) = sales
                    DRow2.Item(4) = trdate
                    DRow2.Item(5) = norefs
                    DRow2.Item(8) = trdate
                    DRow2.Item(9) = nilai

                    ' The test is the same as for existing rows, but on a new row the amounts are
                    ' set directly, and rpkas is set whenever the test passes.
                    If cashs + bank > 0 And jlhsetor = 0 Or cashs + bank > 0 And tanggal1.ToString("yyyyMMdd") < DTPTgl1.Value.ToString("yyyyMMdd") Then
                        DRow2.Item("tglkas") = tanggal1
                        DRow2.Item("rpkas") = cashs + bank
                        If bank > 0 Then
                            DRow2.Item("tglbank") = tanggal1
                            DRow2.Item("rpbank") = bank
                        End If
                    End If

                    If jlhsetor > 0 Then
                        DRow2.Item("tglbank") = tanggal2
                        DRow2.Item("rpbank") += jlhsetor
                    End If

                    ' The new row takes the payment's key, so later reader rows for the same
                    ' invoice find it and add to it instead of making another.
                    DRow2.Item("no_inv") = tranno
                    DSKas1.Tables("DtAr").Rows.Add(DRow2)
                End If

            End While
            Reader.Close()
        Catch myerror As Exception
            ' On any error the message is shown and the method returns, so neither summary runs.
            ' DtAr keeps the rows added before the failure.
            MessageBox.Show("Error Code " & myerror.Message)
            CN.Close()
            Exit Sub
        End Try
        ' The connection is closed before the summaries, which use only in-memory tables.
        CN.Close()

        ' Per-key mode: one dtar row per DtAr key, holding both balances.
        If RBtn1.Checked = True Or RBtn2.Checked = True Then
            Dim saldo1 As Decimal = 0
            Dim saldo2 As Decimal = 0
            Dim nrow As Integer = 0
            Dim nmsales As String = ""
            Dim DRow As DataRow
            Dim DRow3 As DataRow
            Dim DRow6 As DataRow
            Dim ketemu As Boolean

            For Each DRow In DSKas1.Tables("DtAr").Select("", "cabang,tglfaktur,nofaktur,no_inv")
                nrow = nrow + 1

                ' saldo1 subtracts rpbank (bank and deposits) and saldo2 subtracts rpkas
                ' (everything collected), each from its own opening column plus rpjual. With saho
                ' and sacab 0, rpjual 1000, rpbank 200 and rpkas 500, saldo1 is 800 and saldo2 is
                ' 500.
                saldo1 = DRow.Item("saho") + DRow.Item("rpjual") - DRow.Item("rpbank")
                saldo2 = DRow.Item("sacab") + DRow.Item("rpjual") - DRow.Item("rpkas")

                nmsales = DRow.Item("sales")

                ketemu = False
                ' A dtar row with the same no_inv is left untouched, so rows already there, for
                ' example from an earlier call, are neither duplicated nor overwritten.
                For Each DRow6 In dtar.Select("no_inv='" & DRow.Item("no_inv").ToString & "'", "no_inv")
                    ketemu = True
                    Exit For
                Next

                If ketemu = False Then
                    DRow3 = dtar.NewRow
                    DRow3.Item(0) = nmsales
                    DRow3.Item(1) = DRow.Item("no_inv")
                    DRow3.Item(2) = saldo1
                    DRow3.Item(3) = saldo2
                    dtar.Rows.Add(DRow3)
                End If
            Next

        End If

        ' Per-salesperson mode: DtAr is collapsed to one row per sales value holding the summed
        ' columns, and dtar gets one row per salesperson.
        If RBtn3.Checked = True Or RBtn4.Checked = True Then
            Dim saldo1 As Decimal = 0
            Dim saldo2 As Decimal = 0
            Dim jual As Decimal = 0
            Dim nrow As Integer = 0
            Dim nmsales As String = ""
            Dim saldoakhir1 As Decimal = 0
            Dim saldoakhir2 As Decimal = 0
            Dim DRow As DataRow
            Dim DRow2 As DataRow
            Dim DRow3 As DataRow
            Dim DRow6 As DataRow
            Dim ketemu As Boolean

            ketemu = False
            ' Rows are visited in cabang, then sales order.
            For Each DRow In DSKas1.Tables("DtAr").Select("", "cabang,sales")
                ' Later outer rows of a salesperson already folded were deleted by the inner loop,
                ' and reading a deleted row throws. The empty Catch skips them, leaving nmsales
                ' and both end balances from the previous row, so the dtar step writes the same
                ' totals again.
                Try
                    nmsales = DRow.Item("sales")
                    saldo1 = 0
                    saldo2 = 0
                    jual = 0
                    nrow = 0
                    ' Single quotes are doubled so a name containing one still forms a valid
                    ' filter. The first matching row is kept and each later one is deleted, so
                    ' every salesperson ends with one row.
                    For Each DRow2 In DSKas1.Tables("DtAr").Select("sales='" & nmsales.Replace("'", "''") & "'", "cabang,sales")
                        nrow = nrow + 1
                        ' saldo1 sums rpjual, saldo2 sums rpbank and jual sums rpkas. For example,
                        ' two rows with rpjual 400 and 600 give saldo1 1000.
                        saldo1 += DRow2.Item("rpjual")
                        saldo2 += DRow2.Item("rpbank")
                        jual += DRow2.Item("rpkas")
                        If nrow > 1 Then
                            DRow2.Delete()
                        End If
                    Next

                    DRow.Item("rpjual") = saldo1
                    DRow.Item("rpbank") = saldo2
                    DRow.Item("rpkas") = jual

                    ' The end balances use the per-key formulas, applied to the summed columns.
                    saldoakhir1 = DRow.Item("saho") + DRow.Item("rpjual") - DRow.Item("rpbank")
                    saldoakhir2 = DRow.Item("sacab") + DRow.Item("rpjual") - DRow.Item("rpkas")
                Catch ex As Exception

                End Try

                ketemu = False
                ' An existing dtar row for the salesperson is overwritten with the new totals.
                ' Otherwise a row is added with column 1 left unset.
                For Each DRow6 In dtar.Select("sales='" & nmsales.Replace("'", "''") & "'", "sales")
                    DRow6.Item(2) = saldoakhir1
                    DRow6.Item(3) = saldoakhir2
                    ketemu = True
                    Exit For
                Next

                If ketemu = False Then
                    DRow3 = dtar.NewRow
                    DRow3.Item(0) = nmsales
                    DRow3.Item(2) = saldoakhir1
                    DRow3.Item(3) = saldoakhir2
                    dtar.Rows.Add(DRow3)
                End If

            Next
        End If
    End Sub

End Class
