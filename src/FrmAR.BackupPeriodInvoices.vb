' Builds an accounts-receivable report for one branch in the `DtAr` table of `DSKas1`: first one
' row per billed document dated in the chosen range, then payment and deposit amounts posted onto
' those rows. Each row is keyed in `no_inv` as a prefix from `F_formcode` joined to the document
' number by a dot, and the later payment query rebuilds the same key from `inv_cons`, so payments
' land on rows added earlier. `RbtnJenis1` picks the customer group (`type_cust<>'1'` plus
' `trharsafa` documents, or `type_cust='1'` with an optional `strCabang` filter). `CBoSales` adds
' an optional salesperson filter, and party codes are turned into display values through the
' form's lookup tables. All three reader passes share one open connection and must run in order,
' each reader closed before the next command.
Partial Public Class FrmAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears and refills `DtAr` for branch `strbranch` from the dates in `DTPTgl1` and `DTPTgl2`.
    ''' Invoices and `trharsafa` documents become rows; receipts and deposits then add to the kas
    ''' and bank columns of matching rows, or create new rows when no match exists.
    ''' </summary>
    Public Sub Backup_P_invoice(ByVal strbranch As String)
        Dim myConn As New MySql.Data.MySqlClient.MySqlConnection

        ' The connection comes back unopened here; it is opened inside the Try and closed after
        ' the Try/Catch, so it is closed even when the Catch has handled an error.
        myConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim Ctra As New ObteNiaTra
        Dim dtawal, Dtawal1, dtakhir As String
        ' Both bounds are written into the SQL as `yyyyMMdd` literals for BETWEEN, so the start
        ' and end days are both included.
        dtawal = DTPTgl1.Value.ToString("yyyyMMdd")
        dtakhir = DTPTgl2.Value.ToString("yyyyMMdd")
        ' First day of the start month, padded to two month digits: month 3 gives `"03"` after
        ' `Right("0" & 3, 2)`, so a March start becomes the year followed by `0301`.
        Dtawal1 = DTPTgl1.Value.Year & Strings.Right("0" & DTPTgl1.Value.Month, 2) & "01"
        Dim STRSales As String
        STRSales = ""
        ' An empty `STRSales` means no salesperson filter anywhere below; otherwise the code is
        ' taken from the second cell of the combo's active row.
        If CBoSales.Text.Trim <> "" Then
            STRSales = CBoSales.ActiveRow.Cells(1).Text
        End If


        Try
            myConn.Open()
            Dim bcari As Boolean = False
            Dim Queri As String = ""
            ' Rows are cleared first so repeated runs do not stack on top of earlier results.
            DSKas1.Tables("DtAr").Rows.Clear()

            ' Period label repeated in every row; it shows `CboBra1`, while the branch column of
            ' each row takes `CboBra`.
            strperiod = DTPTgl1.Value.ToString("dd-MM-yyyy") + " s/d " + DTPTgl2.Value.ToString("dd-MM-yyyy") + " ( " + CboBra1.Text + " ) "
            Dim Jnomor As String
            Dim NoTrx As String
            Dim cmd As MySql.Data.MySqlClient.MySqlCommand
            Dim rd As MySql.Data.MySqlClient.MySqlDataReader
            Dim nosaler As String
            Dim Type_s As String
            Dim po As Decimal

            Dim dr2 As DataRow
            Dim TGLtrx, Tgl_Setor, Dt_Bayar As Date


            ' Prefix for `trharsafa` keys; the payment arms filter `inv_cons` by this same code,
            ' which is what lets their keys match these rows.
            Jnomor = Ctra.F_formcode("APA")
            Queri = ""


            ' Only the `RbtnJenis1` case lists `trharsafa` documents; the other case skips
            ' straight to invoices.
            If RbtnJenis1.Checked = True Then
                Queri = "select distinct `trno`,`trdate`,`tagihan`,`cd_sales` from `trharsafa` " & _
                          "where `branch`=@branch and (`trdate` BETWEEN '" & dtawal & "' AND '" & dtakhir & "')"
                ' The sales clause is added only when a salesperson is chosen, but `@sales` is
                ' bound either way and is simply not referenced otherwise.
                If STRSales <> "" Then
                    Queri = Queri & " and `cd_sales`=@sales"
                End If
                cmd = New MySql.Data.MySqlClient.MySqlCommand(Queri, myConn)
                cmd.Parameters.AddWithValue("@branch", strbranch)
                cmd.Parameters.AddWithValue("@sales", STRSales)
                rd = cmd.ExecuteReader

                Do While rd.Read
                    ' Key such as prefix & "." & trno; the payment loop looks rows up by exactly
                    ' this text.
                    NoTrx = Jnomor & "." & IIf(IsDBNull(rd("trno")), "", rd("trno"))
                    TGLtrx = rd.GetDateTime("trdate")
                    nosaler = IIf(IsDBNull(rd("cd_sales")), "", rd("cd_sales"))
                    po = IIf(IsDBNull(rd.GetDecimal("tagihan")), 0, rd.GetDecimal("tagihan"))



                    ' Linear scan of `DtSales`: a code matching column 1 is replaced by column 0.
                    ' With no match, the raw code is kept.
                    For Each DRow As DataRow In DtSales.Rows
                        If DRow.Item(1).ToString.Trim = nosaler.Trim Then
                            nosaler = DRow.Item(0)
                            Exit For
                        End If
                    Next


                    ' Columns 6 and 7 are left unset here. The document date goes into both column
                    ' 4 and column 8, and the amount billed goes into column 9.
                    dr2 = DSKas1.Tables("DtAr").NewRow
                    dr2(0) = strcompany
                    dr2(1) = strperiod
                    dr2(2) = CboBra.Text
                    dr2(3) = nosaler 'Supp
                    dr2(4) = TGLtrx 'tanggal
                    dr2(5) = "" 'no faktur
                    dr2(8) = TGLtrx

                    dr2(9) = po
                    dr2("no_inv") = NoTrx
                    DSKas1.Tables("DtAr").Rows.Add(dr2)
                Loop
                ' The MySQL connector allows one open reader per connection, so this reader must
                ' be closed before the next command runs.
                rd.Close()
            End If

            ' From here on, keys use the INV prefix so they match the `inv_cons` filter of the
            ' invoice payment arms.
            Jnomor = Ctra.F_formcode("INV")


            ' The two branches differ only by the `cd_sales=@sales` clause. Inside each,
            ' `RbtnJenis1` selects `type_cust<>'1'`, and the other case selects `type_cust='1'`.
            If STRSales = "" Then
                Queri = "select a.`trno`,a.`trdate`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`" & _
            " from trhinvfa a where " & _
            " a.`branch`=@branch " & _
            " AND (a.`trdate` BETWEEN '" & dtawal & "' AND '" & dtakhir & "') "
                If RbtnJenis1.Checked = True Then
                    Queri = Queri & " and a.`type_cust`<>'1' "
                Else
                    Queri = Queri & " and a.`type_cust`='1' "
                    ' The `cd_cust` filter exists only for the `type_cust='1'` case and only when
                    ' `strCabang` is non-empty.
                    If strCabang <> "" Then
                        Queri = Queri & " and a.`cd_cust`=@cabang"
                    End If
                End If

            Else

                Queri = "select a.`trno`,a.`trdate`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`" & _
           " from trhinvfa a where " & _
            " a.`branch`=@branch " & _
            " AND (a.`trdate` BETWEEN '" & dtawal & "' AND '" & dtakhir & "') and a.`cd_sales`=@sales "
                If RbtnJenis1.Checked = True Then
                    Queri = Queri & " and a.`type_cust`<>'1' "
                Else
                    Queri = Queri & " and a.`type_cust`='1' "
                    If strCabang <> "" Then
                        Queri = Queri & " and a.`cd_cust`=@cabang"
                    End If
                End If
            End If
            Dim cmd1 As New MySql.Data.MySqlClient.MySqlCommand(Queri, myConn)
            ' Timeout is in seconds, so a slow query is allowed well over a quarter of an hour
            ' before it fails.
            cmd1.CommandTimeout = 1000
            cmd1.Parameters.AddWithValue("@branch", strbranch)
            cmd1.Parameters.AddWithValue("@sales", STRSales)
            ' All three parameters are bound whatever text was built; a parameter the query never
            ' names has no effect.
            cmd1.Parameters.AddWithValue("@cabang", strCabang)
            Dim rd1 As MySql.Data.MySqlClient.MySqlDataReader = cmd1.ExecuteReader
            Dim dr1 As DataRow
            Dim nomorterima As Integer
            Dim NoNota As String

            Do While rd1.Read
                nomorterima = IIf(IsDBNull(rd1.GetInt32("trno")), "", rd1.GetInt32("trno"))
                NoTrx = Jnomor & "." & nomorterima

                TGLtrx = rd1.GetDateTime("trdate")
                NoNota = IIf(IsDBNull(rd1("no_faktur")), "", rd1("no_faktur"))
                Type_s = IIf(IsDBNull(rd1("type_sales")), "", rd1("type_sales"))
                nosaler = IIf(IsDBNull(rd1("cd_sales")), "", rd1("cd_sales"))

                po = IIf(IsDBNull(rd1.GetDecimal("tagihan")), 0, rd1.GetDecimal("tagihan"))


                Dim namsup As String
                namsup = ""
                ' `type_sales` chooses the lookup table. Cabang and Sales match column 1 and take
                ' column 0; Supplier and Customer match column 0 and take column 1. An unknown
                ' type or a missing match leaves the raw code.
                Select Case Type_s
                    Case "1" 'Cabang
                        For Each DRow As DataRow In DtBra1.Rows
                            If DRow.Item(1).ToString.Trim = nosaler.Trim Then
                                nosaler = DRow.Item(0)
                                Exit For
                            End If
                        Next
                    Case "2" 'SUpp
                        For Each DRow As DataRow In DtSup.Rows
                            If DRow.Item(0).ToString.Trim = nosaler.Trim Then
                                nosaler = DRow.Item(1)
                                Exit For
                            End If
                        Next
                    Case "3" 'Customer
                        For Each DRow As DataRow In Dtloc.Rows
                            If DRow.Item(0).ToString.Trim = nosaler.Trim Then
                                nosaler = DRow.Item(1)
                                Exit For
                            End If
                        Next
                    Case "4" 'Sales
                        For Each DRow As DataRow In DtSales.Rows
                            If DRow.Item(1).ToString.Trim = nosaler.Trim Then
                                nosaler = DRow.Item(0)
                                Exit For
                            End If
                        Next
                End Select



                ' Same row layout as the `trharsafa` rows, with the invoice's `no_faktur` in
                ' column 5 instead of an empty string.
                dr1 = DSKas1.Tables("DtAr").NewRow
                dr1(0) = strcompany
                dr1(1) = strperiod
                dr1(2) = CboBra.Text
                dr1(3) = nosaler
                dr1(4) = TGLtrx
                dr1(5) = NoNota
                dr1(8) = TGLtrx
                dr1(9) = po
                dr1("no_inv") = NoTrx

                DSKas1.Tables("DtAr").Rows.Add(dr1)
            Loop
            rd1.Close()
            ' Builds one UNION query of payment rows. Every arm returns the same twelve columns,
            ' so the reader below can handle them alike.
            If STRSales = "" Then
                'pemetaan kode trx
                If RbtnJenis1.Checked = True Then
                    Jnomor = Ctra.F_formcode("INV")
                    ' Receipt arm: receipt header `d` and detail `e` are joined to the invoice by
                    ' branch and `e.inv_no = a.trno`, filtered by receipt date. `date(now())` and
                    ' `0` fill `tgl_setor` and `jlh_setor` so this arm lines up with the deposit
                    ' arms.
                    Queri = "select e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`cash`,e.`ebank`,date(now()) as `tgl_setor`,0 as `jlh_setor` from trhinvfa a,`trharfa` d,`trdarfa` e where " & _
                    " a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`branch`=@branch " & _
                    " and a.`type_cust`<>'1' AND (d.`trdate` BETWEEN '" & dtawal & "' AND '" & dtakhir & "') and e.`inv_cons`='" & Jnomor & "' AND e.`cash`+e.`ebank`>0"

                    ' `Jnomor` is reassigned before each arm because its current value is pasted
                    ' into that arm's `inv_cons` filter. The order of reassignment and
                    ' concatenation therefore decides which prefix each arm uses.
                    Jnomor = Ctra.F_formcode("APA") 'Asuransi
                    ' `trharsafa` has no `type_sales` here, so `cd_sales` is aliased into that
                    ' column and `noref` stands in for `no_faktur`. The equal values later route
                    ' these rows to the Sales lookup.
                    Queri = Queri & _
                    " union select e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`cd_sales` as `type_sales`,a.`cd_sales`,e.`noref` as `no_faktur`,e.`cash`,e.`ebank`,date(now()) as `tgl_setor`,0 as `jlh_setor` from trharsafa a,`trharfa` d,`trdarfa` e where" & _
                    " a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`branch`=@branch" & _
                    " AND (d.`trdate` BETWEEN '" & dtawal & "' AND '" & dtakhir & "') and e.`inv_cons`='" & Jnomor & "' AND e.`cash`+e.`ebank`>0"


                    Jnomor = Ctra.F_formcode("INV")

                    ' Deposit arm: it adds `trdsbkfa`/`trhsbkfa` and filters by deposit date
                    ' `g.tgl_setor` instead of receipt date. A receipt taken before the range but
                    ' deposited inside it is still found, with the deposited amount in
                    ' `jlh_setor`.
                    Queri = Queri & _
                                   " union select e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`cash`,e.`ebank`,g.`tgl_setor`,f.`setoran` as `jlh_setor` from trhinvfa a,`trharfa` d,`trdarfa` e,trdsbkfa f,trhsbkfa g where " & _
                                   " a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`branch`=f.`branch` AND d.`branch`=g.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND f.`trno`=g.`trno` AND e.`inv_no`=f.`inv_no` AND e.`inv_cons`=f.`inv_cons` AND d.`trno`=f.`no_terima` AND a.`branch`=@branch" & _
                                   " and a.`type_cust`<>'1' AND (g.`tgl_setor` BETWEEN '" & dtawal & "' AND '" & dtakhir & "') and e.`inv_cons`='" & Jnomor & "' AND e.`cash`+e.`ebank`>0"


                    Jnomor = Ctra.F_formcode("APA")
                    Queri = Queri & _
                                  " union select e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`cd_sales` as `type_sales`,a.`cd_sales`,e.`noref` as `no_faktur`,e.`cash`,e.`ebank`,g.`tgl_setor`,f.`setoran` as `jlh_setor` from trharsafa a,`trharfa` d,`trdarfa` e,trdsbkfa f,trhsbkfa g where" & _
                                  " a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`branch`=f.`branch` AND d.`branch`=g.`branch` AND d.`trno`=e.`trno` AND f.`trno`=g.`trno` AND e.`inv_no`=a.`trno` AND e.`inv_no`=f.`inv_no` AND e.`inv_cons`=f.`inv_cons` AND d.`trno`=f.`no_terima` AND a.`branch`=@branch" & _
                                  " AND (g.`tgl_setor` BETWEEN '" & dtawal & "' AND '" & dtakhir & "') and e.`inv_cons`='" & Jnomor & "' AND e.`cash`+e.`ebank`>0"

                    ' ORDER BY applies to the whole union, and UNION drops rows that are identical
                    ' in every column.
                    Queri = Queri & " Order by `trno`,`trdate`,`dt_bayar`,`tgl_setor`"
                Else
                    'BBP
                    Jnomor = Ctra.F_formcode("INV")
                    ' The `type_cust='1'` case uses only INV arms; no `trharsafa` payments are
                    ' read.
                    Queri = "select e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`cash`,e.`ebank`,date(now()) as `tgl_setor`,0 as `jlh_setor` from trhinvfa a,`trharfa` d,`trdarfa` e where " & _
                   " a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`branch`=@branch " & _
                   " AND (d.`trdate` BETWEEN '" & dtawal & "' AND '" & dtakhir & "') and e.`inv_cons`='" & Jnomor & "' and a.`type_cust`='1' AND e.`cash`+e.`ebank`>0"
                    ' This clause is appended before the next `union` text, so it filters only the
                    ' arm just built; the second arm gets its own copy further down.
                    If strCabang <> "" Then
                        Queri = Queri & " and a.`cd_cust`=@cabang"
                    End If


                    Jnomor = Ctra.F_formcode("INV")
                    Queri = Queri & _
                                   " union select e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`cash`,e.`ebank`,g.`tgl_setor`,f.`setoran` as `jlh_setor` from trhinvfa a,`trharfa` d,`trdarfa` e,trdsbkfa f,trhsbkfa g where " & _
                                   " a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`branch`=f.`branch` AND d.`branch`=g.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND f.`trno`=g.`trno` AND e.`inv_no`=f.`inv_no` AND e.`inv_cons`=f.`inv_cons` AND d.`trno`=f.`no_terima` AND a.`branch`=@branch " & _
                                  " AND (g.`tgl_setor` BETWEEN '" & dtawal & "' AND '" & dtakhir & "') and e.`inv_cons`='" & Jnomor & "' and a.`type_cust`='1'  AND e.`cash`+e.`ebank`>0"

                    If strCabang <> "" Then
                        Queri = Queri & " and a.`cd_cust`=@cabang"
                    End If



                    Queri = Queri & " Order by `trno`,`trdate`,`dt_bayar`,`tgl_setor`"

                End If
            Else
                ' Same arm layout as the unfiltered case, with `a.cd_sales=@sales` added to every
                ' arm.
                If RbtnJenis1.Checked = True Then
                    'Invoice
                    Jnomor = Ctra.F_formcode("INV")
                    Queri = "select e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`cash`,e.`ebank`,date(now()) as `tgl_setor`,0 as `jlh_setor` from trhinvfa a,`trharfa` d,`trdarfa` e where " & _
                    " a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`branch`=@branch" & _
                    " and a.`type_cust`<>'1' and a.`cd_sales`=@sales AND (d.`trdate` BETWEEN '" & dtawal & "' AND '" & dtakhir & "') and e.`inv_cons`='" & Jnomor & "' AND e.`cash`+e.`ebank`>0"

                    Jnomor = Ctra.F_formcode("APA")
                    Queri = Queri & _
                     " union select e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`cd_sales` as `type_sales`,a.`cd_sales`,e.`noref` as `no_faktur`,e.`cash`,e.`ebank`,date(now()) as `tgl_setor`,0 as `jlh_setor` from trharsafa a,`trharfa` d,`trdarfa` e where" & _
                    " a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`branch`=@branch" & _
                    " and a.`cd_sales`=@sales AND (d.`trdate` BETWEEN '" & dtawal & "' AND '" & dtakhir & "') and e.`inv_cons`='" & Jnomor & "' AND e.`cash`+e.`ebank`>0"


                    Jnomor = Ctra.F_formcode("INV")

                    Queri = Queri & _
                                   " union select e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`cash`,e.`ebank`,g.`tgl_setor`,f.`setoran` as `jlh_setor` from trhinvfa a,`trharfa` d,`trdarfa` e ,trdsbkfa f,trhsbkfa g where " & _
                                   " a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`branch`=f.`branch` AND d.`branch`=g.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND f.`trno`=g.`trno` AND e.`inv_no`=f.`inv_no` AND e.`inv_cons`=f.`inv_cons` AND d.`trno`=f.`no_terima` AND a.`branch`=@branch" & _
                                   " and a.`type_cust`<>'1' and a.`cd_sales`=@sales AND (g.`tgl_setor` BETWEEN '" & dtawal & "' AND '" & dtakhir & "') and e.`inv_cons`='" & Jnomor & "' AND e.`cash`+e.`ebank`>0"


                    Jnomor = Ctra.F_formcode("APA")
                    Queri = Queri & _
                                   " union select e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`cd_sales` as `type_sales`,a.`cd_sales`,e.`noref` as `no_faktur`,e.`cash`,e.`ebank`,g.`tgl_setor`,f.`setoran` as `jlh_setor` from trharsafa a,`trharfa` d,`trdarfa` e,trdsbkfa f,trhsbkfa g where" & _
                                   " a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`branch`=f.`branch` AND d.`branch`=g.`branch` AND d.`trno`=e.`trno` AND f.`trno`=g.`trno` AND e.`inv_no`=a.`trno` AND e.`inv_no`=f.`inv_no` AND e.`inv_cons`=f.`inv_cons` AND d.`trno`=f.`no_terima` AND a.`branch`=@branch" & _
                                   " and a.`cd_sales`=@sales AND (g.`tgl_setor` BETWEEN '" & dtawal & "' AND '" & dtakhir & "') and e.`inv_cons`='" & Jnomor & "' AND e.`cash`+e.`ebank`>0"

                    Queri = Queri & " Order by `trno`,`trdate`,`dt_bayar`,`tgl_setor`"
                Else
                    'BBP
                    Jnomor = Ctra.F_formcode("INV")
                    Queri = "select e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`cash`,e.`ebank`,date(now()) as `tgl_setor`,0 as `jlh_setor` from trhinvfa a,`trharfa` d,`trdarfa` e where " & _
                   " a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`branch`=@branch" & _
                   " and a.`cd_sales`=@sales AND (d.`trdate` BETWEEN '" & dtawal & "' AND '" & dtakhir & "') and e.`inv_cons`='" & Jnomor & "' and a.`type_cust`='1' AND e.`cash`+e.`ebank`>0"
                    If strCabang <> "" Then
                        Queri = Queri & " and a.`cd_cust`=@cabang"
                    End If


                    Jnomor = Ctra.F_formcode("INV")
                    Queri = Queri & _
                                   " union select e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`cash`,e.`ebank`,g.`tgl_setor`,f.`setoran` as `jlh_setor` from trhinvfa a,`trharfa` d,`trdarfa` e ,trdsbkfa f,trhsbkfa g where " & _
                                   " a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`branch`=f.`branch` AND d.`branch`=g.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND f.`trno`=g.`trno` AND e.`inv_no`=f.`inv_no` AND e.`inv_cons`=f.`inv_cons` AND d.`trno`=f.`no_terima` AND a.`branch`=@branch and a.`cd_sales`=@sales" & _
                                  " AND (g.`tgl_setor` BETWEEN '" & dtawal & "' AND '" & dtakhir & "') and e.`inv_cons`='" & Jnomor & "' and a.`type_cust`='1' AND e.`cash`+e.`ebank`>0"

                    If strCabang <> "" Then
                        Queri = Queri & " and a.`cd_cust`=@cabang"
                    End If


                    Queri = Queri & " Order by `trno`,`trdate`,`dt_bayar`,`tgl_setor`"


                End If


            End If
            ' Reuses `cmd`/`rd`; the earlier reader was closed, so the connection is free for this
            ' one.
            cmd = New MySql.Data.MySqlClient.MySqlCommand(Queri, myConn)
            cmd.CommandTimeout = 1000
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@sales", STRSales)
            cmd.Parameters.AddWithValue("@cabang", strCabang)
            rd = cmd.ExecuteReader

            Dim nomorins As Integer
            Dim cash, ebank, setoran As Decimal
            Do While rd.Read
                nomorins = IIf(IsDBNull(rd.GetInt32("trno")), "", rd.GetInt32("trno"))
                ' Rebuilt key: `inv_cons` holds the prefix that the arm filtered on, so for
                ' example an INV receipt for invoice number 12 yields the same INV prefix & ".12"
                ' as the invoice row added above.
                NoTrx = IIf(IsDBNull(rd("inv_cons")), "", rd("inv_cons")) & "." & nomorins
                TGLtrx = rd.GetDateTime("trdate")
                Dt_Bayar = rd.GetDateTime("dt_bayar")
                ' For receipt-only arms this is the current date placeholder, paired with a
                ' `jlh_setor` of 0.
                Tgl_Setor = rd.GetDateTime("tgl_setor")
                NoNota = IIf(IsDBNull(rd("no_faktur")), "", rd("no_faktur"))
                Type_s = IIf(IsDBNull(rd("type_sales")), "", rd("type_sales"))

                nosaler = IIf(IsDBNull(rd("cd_sales")), "", rd("cd_sales"))
                po = IIf(IsDBNull(rd.GetDecimal("tagihan")), 0, rd.GetDecimal("tagihan"))
                cash = IIf(IsDBNull(rd.GetDecimal("cash")), 0, rd.GetDecimal("cash"))
                ebank = IIf(IsDBNull(rd.GetDecimal("ebank")), 0, rd.GetDecimal("ebank"))
                setoran = IIf(IsDBNull(rd.GetDecimal("jlh_setor")), 0, rd.GetDecimal("jlh_setor"))

                ' Only the `trharsafa` arms are guaranteed to have `type_sales` equal to
                ' `cd_sales`; setting "4" sends them to the `DtSales` lookup. An invoice row whose
                ' two fields happen to be equal is routed the same way.
                If Type_s = nosaler Then
                    Type_s = "4"
                End If
                bcari = False
                Dim drar1 As DataRow
                ' `DataTable.Select` finds existing rows with this key; `bcari` records whether
                ' any were found so a new row is made only for unmatched payments.
                For Each drar1 In DSKas1.Tables("DtAr").Select("no_inv='" & NoTrx.Trim & "'", "no_inv")
                    ' The SQL already requires `cash+ebank>0`, so this reduces to two cases: a
                    ' receipt-only row (`setoran` 0), or a payment dated before the start day.
                    ' `yyyyMMdd` strings are fixed-width digits, so text comparison follows date
                    ' order.
                    If (cash + ebank > 0 And setoran = 0) Or (cash + ebank > 0 And Dt_Bayar.ToString("yyyyMMdd") < DTPTgl1.Value.ToString("yyyyMMdd")) Then
                        ' Kas is posted only when the payment falls in the same month as the start
                        ' date; amounts add up across several payments for one key.
                        If Dt_Bayar.ToString("yyyyMM") = DTPTgl1.Value.ToString("yyyyMM") Then
                            drar1("tglkas") = Dt_Bayar
                            drar1("rpkas") += cash + ebank
                        End If
                        ' Electronic payments are also posted to the bank columns with the receipt
                        ' date, apart from the month check above.
                        If ebank > 0 Then

                            drar1("tglbank") = Dt_Bayar
                            drar1("rpbank") += ebank
                        End If
                    End If
                    ' A deposit sets the bank date to the deposit date and adds its amount. It
                    ' runs after the receipt step, so the deposit date wins when both apply to one
                    ' row.
                    If setoran > 0 Then

                        drar1("tglbank") = Tgl_Setor
                        drar1("rpbank") += setoran
                    End If
                    bcari = True
                Next
                ' No row matched, for example a payment on an invoice dated before the range or
                ' excluded from the first queries, so a new row is built from this payment row.
                If bcari = False Then
                    Dim NamSup As String
                    NamSup = ""
                    Select Case Type_s
                        Case "1" 'Cabang
                            For Each DRow As DataRow In DtBra1.Rows
                                If DRow.Item(1).ToString.Trim = nosaler.Trim Then
                                    nosaler = DRow.Item(0)
                                    Exit For
                                End If
                            Next
                        Case "2" 'SUpp
                            For Each DRow As DataRow In DtSup.Rows
                                If DRow.Item(0).ToString.Trim = nosaler.Trim Then
                                    nosaler = DRow.Item(1)
                                    Exit For
                                End If
                            Next
                        Case "3" 'Customer
                            For Each DRow As DataRow In Dtloc.Rows
                                If DRow.Item(0).ToString.Trim = nosaler.Trim Then
                                    nosaler = DRow.Item(1)
                                    Exit For
                                End If
                            Next
                        Case "4" 'Sales
                            For Each DRow As DataRow In DtSales.Rows
                                If DRow.Item(1).ToString.Trim = nosaler.Trim Then
                                    nosaler = DRow.Item(0)
                                    Exit For
                                End If
                            Next
                    End Select



                    dr2 = DSKas1.Tables("DtAr").NewRow
                    dr2(0) = strcompany
                    dr2(1) = strperiod
                    dr2(2) = CboBra.Text
                    dr2(3) = nosaler 'Supp
                    dr2(4) = TGLtrx 'tanggal
                    dr2(5) = NoNota 'no faktur

                    ' Only documents dated on or after the first of the start month keep their
                    ' date in column 8 and the amount billed in column 9. A start on the 15th
                    ' still keeps an invoice from the 5th of that month, since `yyyyMM05 >=
                    ' yyyyMM01`, while older invoices show only their payments.
                    If TGLtrx.ToString("yyyyMMdd") >= Dtawal1 Then
                        dr2(8) = TGLtrx

                        dr2(9) = po
                    End If
                    ' Same receipt rules as for matched rows, but values are assigned rather than
                    ' added because the row is new.
                    If (cash + ebank > 0 And setoran = 0) Or (cash + ebank > 0 And Dt_Bayar.ToString("yyyyMMdd") < DTPTgl1.Value.ToString("yyyyMMdd")) Then
                        If Dt_Bayar.ToString("yyyyMM") = DTPTgl1.Value.ToString("yyyyMM") Then
                            dr2("tglkas") = Dt_Bayar
                            dr2("rpkas") = cash + ebank
                        End If
                        If ebank > 0 Then
                            dr2("tglbank") = Dt_Bayar
                            dr2("rpbank") = ebank
                        End If
                    End If
                    If setoran > 0 Then

                        dr2("tglbank") = Tgl_Setor
                        ' A row from a deposit arm may already hold `ebank` in `rpbank` when its
                        ' receipt predates the start day, so the deposit adds to it.
                        dr2("rpbank") += setoran
                    End If

                    ' The key is stored so that later payment rows with the same `inv_cons` and
                    ' `trno` find this row and add to it.
                    dr2("no_inv") = NoTrx

                    DSKas1.Tables("DtAr").Rows.Add(dr2)
                End If
            Loop
            rd.Close()

        Catch ex As Exception
            ' Any error ends the loading at that point and shows only the exception text. Rows
            ' added before the error stay in `DtAr`.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Runs after both a normal finish and a handled error, since the Catch does not rethrow.
        myConn.Close()
    End Sub
End Class
