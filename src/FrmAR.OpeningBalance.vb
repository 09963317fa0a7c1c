' Builds an opening accounts-receivable balance for one branch in the DtAr table of DSKas1, as of
' the start of the date chosen in DTPTgl1. Three queries run in a fixed order on one connection:
' outlet sales from trharsafa (only when RbtnJenis1 is checked), invoices from trhinvfa, then
' payments from trharfa/trdarfa, joined to deposit slips in trdsbkfa/trhsbkfa where those exist.
' Invoice and outlet rows must be loaded first, because each payment row is added to the existing
' DtAr row with the same no_inv key, and a new row is made only when none exists. The lookup
' tables DtSales, DtBra1, DtSup and Dtloc turn stored codes into the names written to the rows. A
' final pass nets sales against receipts into the saho and sacab columns and drops rows that net
' to zero on both.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Documents.Excel
Imports LumenWorks.Framework.IO.Csv

Partial Public Class FrmAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strbranch filters every query, while the branch column of each DtAr row is filled from
    ''' CboBra.Text, so callers are expected to pass the code of the branch shown in that combo.
    ''' </summary>
    Sub SA_invoice(ByVal strbranch As String)
        Dim ConS1 As New MySqlConnection
        ConS1 = F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim CekstrKet, sqlc, sqlc2, vfaktur, tgl1 As String
        Dim CrTra As New ObteNiaTra
        Dim Tgl As Date
        sqlc = ""
        sqlc2 = ""
        ' The cut-off is passed as a yyyyMMdd string, and every query compares with a strict
        ' less-than, so records dated on the chosen day itself are left out of the opening
        ' balance.
        tgl1 = DTPTgl1.Value.ToString("yyyyMMdd")
        Dim strkodesales As String
        strkodesales = ""
        ' An empty sales combo means no salesperson filter. Text with no active row also leaves
        ' the code empty, so all salespeople are included.
        If CBoSales.Text.Trim = "" Then
        ElseIf CBoSales.ActiveRow IsNot Nothing Then
            strkodesales = CBoSales.ActiveRow.Cells(1).Text
        End If
        Try
            ConS1.Open()
            Dim MyCommandS1 As MySqlCommand
            Dim MyDataS1 As MySqlDataReader
            Dim sqlque As String
            Dim ketket As Boolean
            Dim nvj, rpsbk, rphkas, rphbank As Decimal
            Dim tgl_kas, tgl_bank As Date
            Dim cara As Integer
            Dim aa, noinvo, jnsh, kdh, sts As String
            Dim DRSS7 As DataRow
            ketket = False
            sqlque = ""
            ' DtAr is cleared on each call, so the table always holds only the result of the
            ' latest run.
            DSKas1.Tables("DtAr").Rows.Clear()
            ' Outlet-sale keys are prefixed with the APA form code. The trharsafa union parts of
            ' the payment query filter inv_cons on the same code, which lets those payments find
            ' these rows by no_inv.
            kdh = CrTra.F_formcode("APA")
            sqlque = ""
            If RbtnJenis1.Checked = True Then  'jika penjualan outlet/SA 
                sqlque = "select distinct `trno`,`trdate`,`tagihan`,`cd_sales` from `trharsafa` where `branch`=@branch and `trdate` <@tgl"
                If strkodesales <> "" Then
                    sqlque = sqlque & " and `cd_sales`=@sales"
                End If
                MyCommandS1 = New MySqlCommand(sqlque, ConS1)
                MyCommandS1.Parameters.AddWithValue("@branch", strbranch)
                MyCommandS1.Parameters.AddWithValue("@tgl", tgl1)
                MyCommandS1.Parameters.AddWithValue("@sales", strkodesales)
                MyCommandS1.Parameters.AddWithValue("@cabang", strCabang)
                MyCommandS1.CommandTimeout = 10000
                MyDataS1 = MyCommandS1.ExecuteReader
                While MyDataS1.Read
                    ' The key is form code, a dot, then trno. With form code K and trno 57 it
                    ' becomes K.57, the same form the payment loop builds from inv_cons.
                    noinvo = kdh & "." & IIf(IsDBNull(MyDataS1.Item("trno")) = True, "", MyDataS1.Item("trno"))
                    Tgl = MyDataS1.GetDateTime("trdate")
                    sts = IIf(IsDBNull(MyDataS1.Item("cd_sales")) = True, "", MyDataS1.Item("cd_sales"))
                    nvj = IIf(IsDBNull(MyDataS1.GetDecimal("tagihan")) = True, 0, MyDataS1.GetDecimal("tagihan"))
                    ' The first DtSales row whose kode equals the stored code supplies column 0 as
                    ' the value written to the row. If nothing matches, the raw code stays.
                    For Each DRSS7 In DtSales.Select("kode='" & sts.Trim & "'", "kode")
                        sts = DRSS7(0)
                        Exit For
                    Next
                    ' Any failure while adding one row skips only that row and the loop goes on.
                    Try
                        Dim drbaru As DataRow = DSKas1.Tables("DtAr").NewRow()
                        drbaru(0) = strcompany
                        drbaru(1) = strperiod
                        drbaru(2) = CboBra.Text
                        drbaru(3) = sts
                        drbaru(4) = Tgl
                        drbaru(5) = ""
                        ' Outlet sales put the billed amount at index 7 and leave the invoice
                        ' number empty, while invoices below use index 9 for the amount and index
                        ' 8 for the sale date.
                        drbaru(7) = nvj
                        drbaru("no_inv") = noinvo
                        DSKas1.Tables("DtAr").Rows.Add(drbaru)
                    Catch ex As Exception

                    End Try
                End While
                MyDataS1.Close()
            End If
            ' Invoice rows take the INV form code, which the trhinvfa payment parts use as their
            ' inv_cons filter.
            kdh = CrTra.F_formcode("INV")
            If strkodesales = "" Then
                ' With RbtnJenis1 checked, only invoices whose type_cust is not '1' are taken.
                ' Otherwise only type_cust '1' is taken, narrowed to one customer when strCabang
                ' is set. The query at 91 differs only in adding the salesperson filter.
                sqlque = "select a.`trno`,a.`trdate`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur` from trhinvfa a where  a.`branch`=@branch  AND a.`trdate` < @tgl"
                If RbtnJenis1.Checked = True Then  'jika penjualan inv
                    sqlque = sqlque & " and a.`type_cust`<>'1' "
                Else
                    sqlque = sqlque & " and a.`type_cust`='1' "
                    If strCabang <> "" Then
                        sqlque = sqlque & " and a.`cd_cust`=@cabang"
                    End If
                End If
            Else
                sqlque = "select a.`trno`,a.`trdate`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur` from trhinvfa a where  a.`branch`=@branch  AND a.`trdate` < @tgl and a.`cd_sales`=@sales "
                If RbtnJenis1.Checked = True Then  'jika penjualan inv
                    sqlque = sqlque & " and a.`type_cust`<>'1' "
                Else
                    sqlque = sqlque & " and a.`type_cust`='1' "
                    If strCabang <> "" Then
                        sqlque = sqlque & " and a.`cd_cust`=@cabang"
                    End If
                End If
            End If

            MyCommandS1 = New MySqlCommand(sqlque, ConS1)
            MyCommandS1.Parameters.AddWithValue("@branch", strbranch)
            MyCommandS1.Parameters.AddWithValue("@tgl", tgl1)
            MyCommandS1.Parameters.AddWithValue("@sales", strkodesales)
            MyCommandS1.Parameters.AddWithValue("@cabang", strCabang)
            MyCommandS1.CommandTimeout = 10000
            MyDataS1 = MyCommandS1.ExecuteReader
            While MyDataS1.Read
                ' trno is read as Int32 here, unlike the outlet loop, which reads it as a general
                ' item.
                cara = IIf(IsDBNull(MyDataS1.GetInt32("trno")) = True, "", MyDataS1.GetInt32("trno"))
                noinvo = kdh & "." & cara
                Tgl = MyDataS1.GetDateTime("trdate")
                vfaktur = IIf(IsDBNull(MyDataS1.Item("no_faktur")) = True, "", MyDataS1.Item("no_faktur"))
                jnsh = IIf(IsDBNull(MyDataS1.Item("type_sales")) = True, "", MyDataS1.Item("type_sales"))
                sts = IIf(IsDBNull(MyDataS1.Item("cd_sales")) = True, "", MyDataS1.Item("cd_sales"))
                nvj = IIf(IsDBNull(MyDataS1.GetDecimal("tagihan")) = True, 0, MyDataS1.GetDecimal("tagihan"))
                aa = ""

                ' The lookup tables are searched in opposite directions. DtBra1 matches on column
                ' 1 and returns column 0, while DtSup and Dtloc match on column 0 and return
                ' column 1. If no row matches, or the type is anything else, the code is written
                ' as is.
                Select Case jnsh  'cara salesnya--> 1 cash, 2 konsinyasi, 3 lokal 4.sab
                    Case "1"
                        For Each DRSS3 As DataRow In DtBra1.Rows
                            If DRSS3(1).ToString.Trim = sts.Trim Then
                                sts = DRSS3(0)
                                Exit For
                            End If
                        Next
                    Case "2"
                        For Each DRSS4 As DataRow In DtSup.Rows
                            If DRSS4(0).ToString.Trim = sts.Trim Then
                                sts = DRSS4(1)
                                Exit For
                            End If
                        Next
                    Case "3"
                        For Each DRSS4 As DataRow In Dtloc.Rows
                            If DRSS4(0).ToString.Trim = sts.Trim Then
                                sts = DRSS4(1)
                                Exit For
                            End If
                        Next
                    Case "4"
                        For Each DRSS7 In DtSales.Select("kode='" & sts.Trim & "'", "kode")
                            sts = DRSS7(0)
                            Exit For
                        Next
                End Select

                Try
                    Dim drbaru As DataRow = DSKas1.Tables("DtAr").NewRow()
                    drbaru(0) = strcompany
                    drbaru(1) = strperiod
                    drbaru(2) = CboBra.Text
                    drbaru(3) = sts
                    drbaru(4) = Tgl
                    drbaru(5) = vfaktur
                    drbaru(8) = Tgl
                    drbaru(9) = nvj
                    drbaru("no_inv") = noinvo
                    DSKas1.Tables("DtAr").Rows.Add(drbaru)
                Catch ex As Exception

                End Try
            End While
            MyDataS1.Close()
            '            **********************************************************************
            '            pembayaran penjualan sales 
            '            **********************************************************************
            If strkodesales = "" Then
                If RbtnJenis1.Checked = True Then 'penjualan konsinyasi supaya bayar tgl kas muncul bukan tgl jual
                    kdh = CrTra.F_formcode("INV")
                    ' Every union part must return the same columns. Parts without a deposit slip
                    ' fill tgl_setor with today's date and jlh_setor with 0. UNION ALL keeps
                    ' exact duplicate rows, so two identical payment lines both count. Direct
                    ' receipts are limited by the receipt date and deposits by the deposit date.
                    sqlque = "select d.`date_edit`,e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`date_edit`,e.`cash`,e.`ebank`,date(now()) as `tgl_setor`,0 as `jlh_setor` from trhinvfa a,`trharfa` d,`trdarfa` e where  a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`branch`=@branch and a.`type_cust`<>'1' AND d.`trdate`<@tgl and e.`inv_cons`='" & kdh & "' AND e.`cash`+e.`ebank`>0"
                    kdh = CrTra.F_formcode("APA")
                    ' Outlet-sale parts select cd_sales under the name type_sales and noref as
                    ' no_faktur. As a result, type_sales equals cd_sales for these rows, which the
                    ' loop below uses to route them to the DtSales lookup.
                    sqlque = sqlque & " union all select d.`date_edit`,e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`cd_sales` as `type_sales`,a.`cd_sales`,e.`noref` as `no_faktur`,e.`date_edit`,e.`cash`,e.`ebank`,date(now()) as `tgl_setor`,0 as `jlh_setor` from trharsafa a,`trharfa` d,`trdarfa` e where a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`branch`=@branch AND d.`trdate`<@tgl and e.`inv_cons`='" & kdh & "' AND e.`cash`+e.`ebank`>0"
                    kdh = CrTra.F_formcode("INV")
                    ' Deposit parts join receipts to deposit slip lines through no_terima, inv_no
                    ' and inv_cons. A receipt line that appears on several deposit lines therefore
                    ' yields one row per deposit line, each carrying its own setoran.
                    sqlque = sqlque & " union all select d.`date_edit`,e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`date_edit`,e.`cash`,e.`ebank`,g.`tgl_setor`,f.`setoran` as `jlh_setor` from trhinvfa a,`trharfa` d,`trdarfa` e,trdsbkfa f,trhsbkfa g where  a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`branch`=f.`branch` AND d.`branch`=g.`branch` AND d.`trno`=e.`trno` AND f.`trno`=g.`trno` AND e.`inv_no`=a.`trno` AND e.`inv_no`=f.`inv_no` AND e.`inv_cons`=f.`inv_cons` AND d.`trno`=f.`no_terima` AND a.`branch`=@branch and a.`type_cust`<>'1' AND g.`tgl_setor`<@tgl and e.`inv_cons`='" & kdh & "' AND e.`cash`+e.`ebank`>0"
                    kdh = CrTra.F_formcode("APA")
                    sqlque = sqlque & " union all select d.`date_edit`,e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`cd_sales` as `type_sales`,a.`cd_sales`,e.`noref` as `no_faktur`,e.`date_edit`,e.`cash`,e.`ebank`,g.`tgl_setor`,f.`setoran` as `jlh_setor` from trharsafa a,`trharfa` d,`trdarfa` e,trdsbkfa f,trhsbkfa g where a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`branch`=f.`branch` AND d.`branch`=g.`branch` AND d.`trno`=e.`trno` AND f.`trno`=g.`trno` AND e.`inv_no`=a.`trno` AND e.`inv_no`=f.`inv_no` AND e.`inv_cons`=f.`inv_cons` AND d.`trno`=f.`no_terima` AND a.`branch`=@branch AND g.`tgl_setor`<@tgl and e.`inv_cons`='" & kdh & "' AND e.`cash`+e.`ebank`>0"
                    ' Rows come sorted by trno and then by dates, so when several payment rows
                    ' update one DtAr row, the tglkas and tglbank values left are those of the
                    ' last row in this order.
                    sqlque = sqlque & " Order by `trno`,`trdate`,`dt_bayar`,`tgl_setor`"
                Else  'inv
                    kdh = CrTra.F_formcode("INV")
                    ' Without RbtnJenis1 checked, no trharsafa parts are included, matching the
                    ' earlier step that loads outlet sales only when it is checked.
                    sqlque = "select d.`date_edit`,e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`date_edit`,e.`cash`,e.`ebank`,date(now()) as `tgl_setor`,0 as `jlh_setor` from trhinvfa a,`trharfa` d,`trdarfa` e where  a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`branch`=@branch  AND d.`trdate`<@tgl and e.`inv_cons`='" & kdh & "' and a.`type_cust`='1' AND e.`cash`+e.`ebank`>0"
                    If strCabang <> "" Then
                        ' The customer filter is appended right after each part, before the next
                        ' union is added, so that each part carries its own copy of the condition.
                        sqlque = sqlque & " and a.`cd_cust`=@cabang"
                    End If
                    kdh = CrTra.F_formcode("INV")
                    sqlque = sqlque & " union all select d.`date_edit`,e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`date_edit`,e.`cash`,e.`ebank`,g.`tgl_setor`,f.`setoran` as `jlh_setor` from trhinvfa a,`trharfa` d,`trdarfa` e,trdsbkfa f,trhsbkfa g where  a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`branch`=f.`branch` AND d.`branch`=g.`branch` AND d.`trno`=e.`trno` AND f.`trno`=g.`trno` AND e.`inv_no`=a.`trno` AND e.`inv_no`=f.`inv_no` AND e.`inv_cons`=f.`inv_cons` AND d.`trno`=f.`no_terima` AND a.`branch`=@branch  AND g.`tgl_setor`<@tgl and e.`inv_cons`='" & kdh & "' and a.`type_cust`='1' AND e.`cash`+e.`ebank`>0"
                    If strCabang <> "" Then
                        sqlque = sqlque & " and a.`cd_cust`=@cabang"
                    End If
                    sqlque = sqlque & " Order by `trno`,`trdate`,`dt_bayar`,`tgl_setor`"
                End If
            Else
                If RbtnJenis1.Checked = True Then 'penjualan konsinyasi supaya bayar tgl kas muncul bukan tgl jual
                    kdh = CrTra.F_formcode("INV")
                    ' Same four parts as at 175–181, each also restricted to the selected
                    ' salesperson.
                    sqlque = "select d.`date_edit`,e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`date_edit`,e.`cash`,e.`ebank`,date(now()) as `tgl_setor`,0 as `jlh_setor` from trhinvfa a,`trharfa` d,`trdarfa` e where  a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`branch`=@branch and a.`type_cust`<>'1' and a.`cd_sales`=@sales AND d.`trdate`<@tgl and e.`inv_cons`='" & kdh & "' AND e.`cash`+e.`ebank`>0"
                    kdh = CrTra.F_formcode("APA")
                    sqlque = sqlque & " union all select d.`date_edit`,e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`cd_sales` as `type_sales`,a.`cd_sales`,e.`noref` as `no_faktur`,e.`date_edit`,e.`cash`,e.`ebank`,date(now()) as `tgl_setor`,0 as `jlh_setor` from trharsafa a,`trharfa` d,`trdarfa` e where a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`branch`=@branch and a.`cd_sales`=@sales AND d.`trdate`<@tgl and e.`inv_cons`='" & kdh & "' AND e.`cash`+e.`ebank`>0"
                    kdh = CrTra.F_formcode("INV")
                    sqlque = sqlque & " union all select d.`date_edit`,e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`date_edit`,e.`cash`,e.`ebank`,g.`tgl_setor`,f.`setoran` as `jlh_setor` from trhinvfa a,`trharfa` d,`trdarfa` e ,trdsbkfa f,trhsbkfa g where  a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`branch`=f.`branch` AND d.`branch`=g.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND f.`trno`=g.`trno` AND e.`inv_no`=f.`inv_no` AND e.`inv_cons`=f.`inv_cons` AND d.`trno`=f.`no_terima` AND a.`branch`=@branch and a.`type_cust`<>'1' and a.`cd_sales`=@sales AND g.`tgl_setor`<@tgl and e.`inv_cons`='" & kdh & "' AND e.`cash`+e.`ebank`>0"
                    kdh = CrTra.F_formcode("APA")
                    sqlque = sqlque & " union all select d.`date_edit`,e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`cd_sales` as `type_sales`,a.`cd_sales`,e.`noref` as `no_faktur`,e.`date_edit`,e.`cash`,e.`ebank`,g.`tgl_setor`,f.`setoran` as `jlh_setor` from trharsafa a,`trharfa` d,`trdarfa` e,trdsbkfa f,trhsbkfa g where a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`branch`=f.`branch` AND d.`branch`=g.`branch` AND d.`trno`=e.`trno` AND f.`trno`=g.`trno` AND e.`inv_no`=a.`trno` AND e.`inv_no`=f.`inv_no` AND e.`inv_cons`=f.`inv_cons` AND d.`trno`=f.`no_terima` AND a.`branch`=@branch and a.`cd_sales`=@sales AND g.`tgl_setor`<@tgl and e.`inv_cons`='" & kdh & "' AND e.`cash`+e.`ebank`>0"
                    sqlque = sqlque & " Order by `trno`,`trdate`,`dt_bayar`,`tgl_setor`"
                Else  'inv
                    kdh = CrTra.F_formcode("INV")
                    ' Same two parts as at 185–190, each restricted to the selected salesperson
                    ' and, when strCabang is set, to that customer.
                    sqlque = "select d.`date_edit`,e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`date_edit`,e.`cash`,e.`ebank`,date(now()) as `tgl_setor`,0 as `jlh_setor` from trhinvfa a,`trharfa` d,`trdarfa` e where  a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`branch`=@branch and a.`cd_sales`=@sales AND d.`trdate`<@tgl and e.`inv_cons`='" & kdh & "' and a.`type_cust`='1' AND e.`cash`+e.`ebank`>0"
                    If strCabang <> "" Then
                        sqlque = sqlque & " and a.`cd_cust`=@cabang"
                    End If
                    kdh = CrTra.F_formcode("INV")
                    sqlque = sqlque & " union all select d.`date_edit`,e.`inv_cons`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,e.`date_edit`,e.`cash`,e.`ebank`,g.`tgl_setor`,f.`setoran` as `jlh_setor` from trhinvfa a,`trharfa` d,`trdarfa` e ,trdsbkfa f,trhsbkfa g where  a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`branch`=f.`branch` AND d.`branch`=g.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND f.`trno`=g.`trno` AND e.`inv_no`=f.`inv_no` AND e.`inv_cons`=f.`inv_cons` AND d.`trno`=f.`no_terima` AND a.`branch`=@branch and a.`cd_sales`=@sales AND g.`tgl_setor`<@tgl and e.`inv_cons`='" & kdh & "' and a.`type_cust`='1' AND e.`cash`+e.`ebank`>0"
                    If strCabang <> "" Then
                        sqlque = sqlque & " and a.`cd_cust`=@cabang"
                    End If
                    sqlque = sqlque & " Order by `trno`,`trdate`,`dt_bayar`,`tgl_setor`"
                End If

            End If

            MyCommandS1 = New MySqlCommand(sqlque, ConS1)
            MyCommandS1.Parameters.AddWithValue("@branch", strbranch)
            MyCommandS1.Parameters.AddWithValue("@tgl", tgl1)
            MyCommandS1.Parameters.AddWithValue("@sales", strkodesales)
            MyCommandS1.Parameters.AddWithValue("@cabang", strCabang)
            ' CommandTimeout is in seconds, so this query is allowed to run far longer than the
            ' earlier two.
            MyCommandS1.CommandTimeout = 10000000
            MyDataS1 = MyCommandS1.ExecuteReader
            While MyDataS1.Read
                cara = IIf(IsDBNull(MyDataS1.GetInt32("trno")) = True, "", MyDataS1.GetInt32("trno"))
                ' The key prefix comes from the row's own inv_cons. The queries only return the
                ' INV or APA form code, so the key matches those built for invoice and outlet
                ' rows.
                noinvo = IIf(IsDBNull(MyDataS1.Item("inv_cons")) = True, "", MyDataS1.Item("inv_cons")) & "." & cara
                Tgl = MyDataS1.GetDateTime("trdate")
                tgl_kas = MyDataS1.GetDateTime("dt_bayar")
                tgl_bank = MyDataS1.GetDateTime("tgl_setor")
                vfaktur = IIf(IsDBNull(MyDataS1.Item("no_faktur")) = True, "", MyDataS1.Item("no_faktur"))
                jnsh = IIf(IsDBNull(MyDataS1.Item("type_sales")) = True, "", MyDataS1.Item("type_sales"))
                sts = IIf(IsDBNull(MyDataS1.Item("cd_sales")) = True, "", MyDataS1.Item("cd_sales"))
                nvj = IIf(IsDBNull(MyDataS1.GetDecimal("tagihan")) = True, 0, MyDataS1.GetDecimal("tagihan"))
                rphkas = IIf(IsDBNull(MyDataS1.GetDecimal("cash")) = True, 0, MyDataS1.GetDecimal("cash"))
                rphbank = IIf(IsDBNull(MyDataS1.GetDecimal("ebank")) = True, 0, MyDataS1.GetDecimal("ebank"))
                rpsbk = IIf(IsDBNull(MyDataS1.GetDecimal("jlh_setor")) = True, 0, MyDataS1.GetDecimal("jlh_setor"))
                ' Only the outlet-sale parts can make type_sales equal cd_sales, and forcing type
                ' 4 sends their salesperson code through DtSales, as in the first loop.
                If jnsh = sts Then
                    jnsh = "4"
                End If
                ketket = False
                ' Only the first DtAr row with this key receives the payment. ketket records that
                ' a row was found, so that a new one is not created.
                For Each DRSS4 As DataRow In DSKas1.Tables("DtAr").Select("no_inv='" & noinvo & "'", "no_inv")
                    ' The whole test reduces to: cash plus ebank above zero and no deposit amount
                    ' on this row.
                    If ((rphkas + rphbank > 0 And rpsbk = 0) Or (rphkas + rphbank > 0 And tgl_kas.ToString("yyyyMMdd") < DTPTgl1.Value.ToString("yyyyMMdd"))) AndAlso rpsbk = 0 Then
                        DRSS4("tglkas") = tgl_kas
                        ' rpkas takes cash and ebank together, and ebank is also added to rpbank
                        ' with the receipt date as the bank date. For example, cash 300 and ebank
                        ' 200 add 500 to rpkas and 200 to rpbank.
                        DRSS4("rpkas") += rphkas + rphbank
                        If rphbank > 0 Then
                            DRSS4("tglbank") = tgl_kas
                            DRSS4("rpbank") += rphbank
                        End If
                    End If
                    ' A deposit row adds its setoran to rpbank under the deposit date and leaves
                    ' rpkas unchanged.
                    If rpsbk > 0 Then
                        DRSS4("tglbank") = tgl_bank
                        DRSS4("rpbank") += rpsbk
                    End If
                    ketket = True
                    Exit For
                Next
                ' A payment whose invoice was not loaded earlier gets a new row built from the
                ' invoice fields returned with the payment, mapped to a name the same way as the
                ' invoice loop.
                If ketket = False Then
                    CekstrKet = ""
                    Select Case jnsh  'cara salesnya--> 1 cash, 2 konsinyasi, 3 lokal 4.sab
                        Case "1"
                            For Each DRSS3 As DataRow In DtBra1.Rows
                                If DRSS3(1).ToString.Trim = sts.Trim Then
                                    sts = DRSS3(0)
                                    Exit For
                                End If
                            Next
                        Case "2"
                            For Each DRSS4 As DataRow In DtSup.Rows
                                If DRSS4(0).ToString.Trim = sts.Trim Then
                                    sts = DRSS4(1)
                                    Exit For
                                End If
                            Next
                        Case "3"
                            For Each DRSS4 As DataRow In Dtloc.Rows
                                If DRSS4(0).ToString.Trim = sts.Trim Then
                                    sts = DRSS4(1)
                                    Exit For
                                End If
                            Next
                        Case "4"
                            For Each DRSS7 In DtSales.Select("kode='" & sts.Trim & "'", "kode")
                                sts = DRSS7(0)
                                Exit For
                            Next
                    End Select
                    Try
                        Dim drbaru As DataRow = DSKas1.Tables("DtAr").NewRow()
                        drbaru(0) = strcompany
                        drbaru(1) = strperiod
                        drbaru(2) = CboBra.Text
                        drbaru(3) = sts
                        drbaru(4) = Tgl
                        drbaru(5) = vfaktur
                        drbaru(8) = Tgl
                        drbaru(9) = nvj
                        If rpsbk > 0 Then
                            drbaru("tglbank") = tgl_bank
                            drbaru("rpbank") += rpsbk
                        End If
                        ' As in the matched-row case above, cash and bank are recorded only from
                        ' rows with no deposit amount.
                        If ((rphkas + rphbank > 0 And rpsbk = 0) Or (rphkas + rphbank > 0 And tgl_kas.ToString("yyyyMMdd") < DTPTgl1.Value.ToString("yyyyMMdd"))) AndAlso rpsbk = 0 Then
                            drbaru("tglkas") = tgl_kas
                            ' On a fresh row, the amounts are assigned rather than added, since
                            ' this payment row is the only contribution so far.
                            drbaru("rpkas") = rphkas + rphbank
                            If rphbank > 0 Then
                                drbaru("tglbank") = tgl_kas
                                drbaru("rpbank") = rphbank
                            End If
                        End If
                        drbaru("no_inv") = noinvo
                        DSKas1.Tables("DtAr").Rows.Add(drbaru)
                    Catch ex As Exception

                    End Try
                End If
            End While
            MyDataS1.Close()

        Catch eks As Exception
            ' An error shows its message, but execution continues, so the connection is closed and
            ' whatever rows were already added still go through the netting pass.
            MessageBox.Show("Error Code " & eks.Message())
        End Try
        ConS1.Close()
        Dim sisah, sisacb As Decimal
        ' Each row is changed only from its own values, so the sort order does not affect the
        ' results.
        For Each DRS3 As DataRow In DSKas1.Tables("DtAr").Select("", "cabang,tglfaktur,nofaktur,no_inv")
            sisah = 0
            sisacb = 0
            ' For example, saho 0, rpjual 500 and rpbank 200 give sisah 300. With sacab 0 and
            ' rpkas 500, sisacb is 0. The row is kept, because one of the two is nonzero.
            sisah = DRS3("saho") + DRS3("rpjual") - DRS3("rpbank")
            sisacb = DRS3("sacab") + DRS3("rpjual") - DRS3("rpkas")
            If sisah = 0 And sisacb = 0 Then
                ' The rows here were added in this run, and Delete on an added row removes it from
                ' the table.
                DRS3.Delete()
            Else
                DRS3.Item("saho") = sisah
                DRS3.Item("sacab") = sisacb
                ' After netting, the kept row holds only the two opening balances. Movement
                ' amounts and dates are cleared so that later activity can be recorded from zero.
                DRS3.Item("rpjual") = 0
                DRS3.Item("tgljual") = DBNull.Value
                DRS3.Item("rpbank") = 0
                DRS3.Item("tglbank") = DBNull.Value
                DRS3.Item("rpkas") = 0
                DRS3.Item("tglkas") = DBNull.Value
            End If
        Next
    End Sub
End Class
