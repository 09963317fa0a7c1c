' Builds an invoice and payment recap for one branch and period, using a MySQL connection and
' filters read from the form's controls, and writes it into the DtRekapTerimaUang table of
' DSLapPenjualan1. One method runs four queries in turn over one connection, and closes each
' reader before the next command runs. The first two passes create one row per invoice key (the
' F_formcode prefix, a dot, then trno) and add product quantities or deposit amounts to it. The
' last two passes read payment receipts for those invoices and only update rows that already
' exist, so they must run after the first two. An error in any pass stops the remaining passes and
' is shown in a message box.
Imports CrystalDecisions.CrystalReports.Engine
Imports MySql.Data.MySqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Partial Public Class FrmPjSalesRekap
    Inherits System.Windows.Forms.Form

    Sub P_invoicetrx(ByVal strbranch As String)
        Dim ConMySQL As New MySqlConnection
        ' Open is called inside the Try, so a failure to connect reaches the message box. Close
        ' runs after the Try whether or not a pass failed.
        ConMySQL = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Dim CR_Tra As New ObteNiaTra
        Dim strperiod1 As String
        Dim strperiod2 As String
        ' Both bounds are eight-digit year-month-day strings with the time of day dropped. They
        ' are passed as string parameters, and MySQL compares them with the trdate columns in the
        ' queries.
        strperiod1 = DTPTgl1.Value.ToString("yyyyMMdd")
        strperiod2 = DTPTgl2.Value.ToString("yyyyMMdd")
        ' strfaktur is the prefix of every invoice key, as in ABC.57 for prefix ABC and trno 57.
        ' It is also bound as @faktur, which only the two receipt queries use, to match
        ' b.inv_cons.
        Dim strfaktur As String = CR_Tra.F_formcode("INV")

        Dim strcust As String = ""
        ' An empty salesperson box means no salesperson filter. Otherwise the second cell of the
        ' selected row becomes @sales, and every query variant in the Else branches below adds a
        ' condition on cd_sales against it.
        If CboSales.Text.Trim <> "" Then
            strcust = CboSales.ActiveRow.Cells(1).Text
        End If
        Dim strpenyewa As String = ""
        ' strpenyewa is set only in the RbtnJenis2 mode with text in CboBra1. The first DtBra1 row
        ' whose column 0 equals the trimmed text gives its column 1 as the customer code. With no
        ' match it stays empty and the queries get no @cust condition; only the type_cust '1'
        ' queries ever use it.
        If CboBra1.Text <> "" And RbtnJenis2.Checked Then
            For Each DRBra1 As DataRow In DtBra1.Rows
                If CboBra1.Text.Trim = DRBra1(0).ToString.Trim Then
                    strpenyewa = DRBra1.Item(1)
                    Exit For
                End If
            Next
        End If
        Try
            ConMySQL.Open()
            Dim sql As String = ""
            ' Clearing first makes each call a full rebuild; from here on the four passes add to
            ' and adjust the same set of rows.
            DSLapPenjualan1.Tables("DtRekapTerimaUang").Rows.Clear()


            ' The first pass picks one of four query texts. strcust decides whether a salesperson
            ' condition is added, and RbtnJenis1 or RbtnJenis2 decides which customer types are
            ' taken and which master table supplies c.name.
            If strcust = "" Then
                If RbtnJenis1.Checked = True Then

                    ' RbtnJenis1 takes type_cust '3' named from master_customer plus type_cust '2'
                    ' named from master_supplier. The inner joins drop any invoice whose cd_cust
                    ' has no master row in the same branch. UNION ALL keeps result rows equal in
                    ' every selected column, so two identical detail lines of one invoice both
                    ' count.
                    sql = "select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`tagihan`,a.`disc`,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`product`,b.`qty`,b.`price`,b.`disca` from trhinvfa a,trdinvfa b, master_customer c where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='3' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch AND (a.`trdate` BETWEEN @period1 AND @period2) "
                    sql &= " UNION ALL select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`tagihan`,a.`disc`,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`product`,b.`qty`,b.`price`,b.`disca` from trhinvfa a,trdinvfa b, master_supplier c where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='2' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch AND (a.`trdate` BETWEEN @period1 AND @period2) "

                Else
                    ' In the RbtnJenis2 mode only type_cust '1' invoices are taken, named from
                    ' master_branch. The @cust condition narrows them to one customer code when
                    ' strpenyewa was found.
                    sql = " select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`tagihan`,a.`disc`,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`product`,b.`qty`,b.`price`,b.`disca` from trhinvfa a,trdinvfa b, master_branch c where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='1' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch AND (a.`trdate` BETWEEN @period1 AND @period2) "
                    If strpenyewa <> "" Then
                        sql &= " AND a.`cd_cust`=@cust"
                    End If

                End If
            Else
                If RbtnJenis1.Checked Then
                    ' Each SELECT of the union carries its own a.cd_sales=@sales, because a WHERE
                    ' condition applies only to the SELECT it belongs to. This keeps the
                    ' salesperson filter on both customer types.
                    sql = "select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`tagihan`,a.`disc`,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`product`,b.`qty`,b.`price`,b.`disca` from trhinvfa a,trdinvfa b, master_customer c where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='3' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @period1 AND @period2) and a.`cd_sales`=@sales"
                    sql &= " UNION ALL select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`tagihan`,a.`disc`,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`product`,b.`qty`,b.`price`,b.`disca` from trhinvfa a,trdinvfa b, master_supplier c where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='2' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch AND (a.`trdate` BETWEEN @period1 AND @period2) and a.`cd_sales`=@sales"

                Else
                    ' Same RbtnJenis2 query as above, with the salesperson condition placed before
                    ' the optional @cust condition.
                    sql = "select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`tagihan`,a.`disc`,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`product`,b.`qty`,b.`price`,b.`disca` from trhinvfa a,trdinvfa b, master_branch c where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='1' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch AND (a.`trdate` BETWEEN @period1 AND @period2) and a.`cd_sales`=@sales"
                    If strpenyewa <> "" Then
                        sql &= " AND a.`cd_cust`=@cust"
                    End If
                End If
            End If

            ' All six parameters are bound on every command in this method, whichever placeholders
            ' the text contains, so the same block serves every variant. CommandTimeout is in
            ' seconds, so a query may run up to 1000 seconds before it fails.
            Dim CmdQ As New MySqlCommand(sql, ConMySQL)
            CmdQ.CommandTimeout = 1000
            CmdQ.Parameters.AddWithValue("@branch", strbranch)
            CmdQ.Parameters.AddWithValue("@period1", strperiod1)
            CmdQ.Parameters.AddWithValue("@period2", strperiod2)
            CmdQ.Parameters.AddWithValue("@sales", strcust)
            CmdQ.Parameters.AddWithValue("@cust", strpenyewa)
            CmdQ.Parameters.AddWithValue("@faktur", strfaktur)
            Dim DReadq As MySqlDataReader
            DReadq = CmdQ.ExecuteReader
            Dim trno As Integer
            Dim trdate As Date
            Dim qty, omset, diskon, harga, bayar, disca, tagihanasli As Decimal
            Dim strerore As String
            Dim strnofaktur, strnofakturasli, strcd_cust, strnm_cust As String
            Dim strsales, strtype_sales As String
            Dim wadah, trddate As Date
            ' Each result row is one invoice detail line with its header fields repeated. An
            ' invoice with several lines therefore comes through several times under the same
            ' trno.
            While DReadq.Read
                trno = IIf(IsDBNull(DReadq.GetInt32("trno")) = True, "", DReadq.GetInt32("trno"))
                ' The key written to no_inv joins the prefix and the header number. All four
                ' passes build it the same way, which is what lets them meet on one row.
                strnofaktur = strfaktur & "." & trno

                trdate = DReadq.GetDateTime("trdate")
                ' Text columns read through Item fall back to an empty string when the database
                ' value is NULL.
                strnofakturasli = IIf(IsDBNull(DReadq.Item("no_faktur")) = True, "", DReadq.Item("no_faktur"))
                strcd_cust = IIf(IsDBNull(DReadq.Item("cd_cust")) = True, "", DReadq.Item("cd_cust"))
                strnm_cust = IIf(IsDBNull(DReadq.Item("name")) = True, "", DReadq.Item("name"))
                strtype_sales = IIf(IsDBNull(DReadq.Item("type_sales")) = True, "", DReadq.Item("type_sales"))
                strsales = IIf(IsDBNull(DReadq.Item("cd_sales")) = True, "", DReadq.Item("cd_sales"))
                strerore = IIf(IsDBNull(DReadq.Item("product")) = True, "", DReadq.Item("product"))
                qty = IIf(IsDBNull(DReadq.GetDecimal("qty")) = True, 0, DReadq.GetDecimal("qty"))
                diskon = IIf(IsDBNull(DReadq.GetDecimal("disc")) = True, 0, DReadq.GetDecimal("disc"))
                disca = IIf(IsDBNull(DReadq.GetDecimal("disca")) = True, 0, DReadq.GetDecimal("disca"))
                harga = IIf(IsDBNull(DReadq.GetDecimal("price")) = True, 0, DReadq.GetDecimal("price"))
                bayar = IIf(IsDBNull(DReadq.GetDecimal("tagihan")) = True, 0, DReadq.GetDecimal("tagihan"))
                tagihanasli = IIf(IsDBNull(DReadq.GetDecimal("tagihan_sev")) = True, 0, DReadq.GetDecimal("tagihan_sev"))
                omset = ((qty * harga) - disca)
                If diskon > 0 Then
                    omset = omset - ((diskon / 100) * omset)
                End If


                ' Select returns the rows already built for this key, ordered by no_inv and then
                ' tgl. It is empty for the first line of an invoice, which sends control to the
                ' new-row branch below.
                Dim drvw2 As DataRow() = DSLapPenjualan1.Tables("DtRekapTerimaUang").Select("no_inv='" & strnofaktur.Trim() & "'", "no_inv,tgl")
                Dim findw2 As Boolean = False
                ' Only the first matched row is updated, because Exit For follows a successful
                ' update. The lowercased product code picks the quantity column; the codes lt,
                ' sevm5 and sevi5 go to the columns ilt, sevm3 and sevi3. A code not listed
                ' changes nothing but still sets findw2, so that line adds nothing anywhere.
                ' Example: lines I10 qty 3 and then I10 qty 2 leave i10 at 5 on one row.
                For Each dataRow2 As DataRow In drvw2
                    Try
                        Select Case strerore.ToLower
                            Case "i10"
                                dataRow2.Item("i10") += qty
                            Case "i100"
                                dataRow2.Item("i100") += qty
                            Case "i15"
                                dataRow2.Item("i15") += qty
                            Case "i25"
                                dataRow2.Item("i25") += qty
                            Case "i5"
                                dataRow2.Item("i5") += qty
                            Case "i50"
                                dataRow2.Item("i50") += qty
                            Case "lt"
                                dataRow2.Item("ilt") += qty
                            Case "m10"
                                dataRow2.Item("m10") += qty
                            Case "m100"
                                dataRow2.Item("m100") += qty
                            Case "m25"
                                dataRow2.Item("m25") += qty
                            Case "m50"
                                dataRow2.Item("m50") += qty
                            Case "sevm"
                                dataRow2.Item("sevm") += qty
                            Case "sevm5"
                                dataRow2.Item("sevm3") += qty
                            Case "sevi"
                                dataRow2.Item("sevi") += qty
                            Case "sevi5"
                                dataRow2.Item("sevi3") += qty
                            Case "so10"
                                dataRow2.Item("so10") += qty
                            Case "so100"
                                dataRow2.Item("so100") += qty
                            Case "so20"
                                dataRow2.Item("so20") += qty
                            Case "so50"
                                dataRow2.Item("so50") += qty
                            Case "spi"
                                dataRow2.Item("spi") += qty
                            Case "spi5"
                                dataRow2.Item("spi5") += qty
                            Case "spi3"
                                dataRow2.Item("spi3") += qty
                            Case "spi2"
                                dataRow2.Item("spi2") += qty
                            Case "spm"
                                dataRow2.Item("spm") += qty
                            Case "spm5"
                                dataRow2.Item("spm5") += qty
                            Case "spm2"
                                dataRow2.Item("spm2") += qty
                            Case "spm3"
                                dataRow2.Item("spm3") += qty
                            Case "spm50"
                                dataRow2.Item("spm50") += qty
                            Case "spms"
                                dataRow2.Item("spms") += qty
                            Case "spso"
                                dataRow2.Item("spso") += qty
                            Case "spso5"
                                dataRow2.Item("spso5") += qty
                            Case "sv10"
                                dataRow2.Item("sv10") += qty
                            Case "sv100"
                                dataRow2.Item("sv100") += qty
                            Case "sv25"
                                dataRow2.Item("sv25") += qty
                            Case "sv5"
                                dataRow2.Item("sv5") += qty
                            Case "sv50"
                                dataRow2.Item("sv50") += qty
                            Case "spds2"
                                dataRow2.Item("spds2") += qty
                            Case "spds3"
                                dataRow2.Item("spds3") += qty
                            Case "spds5"
                                dataRow2.Item("spds5") += qty
                            Case "im50"
                                dataRow2.Item("im50") += qty
                            Case "im100"
                                dataRow2.Item("im100") += qty
                            Case "im150"
                                dataRow2.Item("im150") += qty
                            Case "spa15"
                                dataRow2.Item("spa15") += qty
                            Case "spb10"
                                dataRow2.Item("spb10") += qty
                            Case "spb15"
                                dataRow2.Item("spb15") += qty
                            Case "spb20"
                                dataRow2.Item("spb20") += qty
                            Case "spb5"
                                dataRow2.Item("spb5") += qty
                            Case "iin25"
                                dataRow2.Item("iin25") += qty
                            Case "spa24"
                                dataRow2.Item("spa24") += qty
                            Case "spbb5"
                                dataRow2.Item("spbb5") += qty
                        End Select
                        ' This line is reached only when the update did not throw. If it throws,
                        ' the empty Catch skips this line and Exit For, and the loop tries the
                        ' next matched row. When no update succeeds, findw2 stays False and a new
                        ' row with the same no_inv is added below.
                        findw2 = True
                        Exit For
                    Catch ex As Exception

                    End Try
                Next
                ' No row exists yet for this key, so the first detail line of an invoice creates
                ' it, carrying that line's quantity and the header fields.
                If findw2 = False Then
                    Dim stringtype_sales As String = ""
                    ' type_sales picks the lookup table that turns the cd_sales code into a
                    ' display value: 1 uses DtBra1, 2 uses DtSup and 3 uses Dtloc, each matched on
                    ' column 0 with column 1 taken. Any other value, or a code with no match,
                    ' leaves strsales as the raw code.
                    Select Case strtype_sales
                        Case "1"
                            For Each dsrow As DataRow In DtBra1.Rows
                                If dsrow(0).ToString.Trim = strsales.Trim Then
                                    strsales = dsrow.Item(1)
                                    Exit For
                                End If
                            Next
                        Case "2"
                            For Each dsrow As DataRow In DtSup.Rows
                                If dsrow(0).ToString.Trim = strsales.Trim Then
                                    strsales = dsrow.Item(1)
                                    Exit For
                                End If
                            Next
                        Case "3"
                            For Each dsrow As DataRow In Dtloc.Rows
                                If dsrow(0).ToString.Trim = strsales.Trim Then
                                    strsales = dsrow.Item(1)
                                    Exit For
                                End If
                            Next
                        ' Type 4 matches the other way round, on column 1 with column 0 taken. It
                        ' is the only case that also fills stringtype_sales, from column 2; for
                        ' the other types that column stays empty.
                        Case "4"
                            For Each dsrow As DataRow In DtSales.Rows
                                If dsrow(1).ToString.Trim = strsales.Trim Then
                                    strsales = dsrow.Item(0)
                                    stringtype_sales = dsrow.Item(2)
                                    Exit For
                                End If
                            Next
                    End Select
                    Dim dr2 As DataRow
                    dr2 = DSLapPenjualan1.Tables("DtRekapTerimaUang").NewRow
                    ' Indexes 1 and 9 both hold the invoice date, and the receipt passes read
                    ' index 1 back as the row's date. Index 10 and byr_ar both start at the
                    ' header's tagihan, so byr_ar holds the full tagihan until the receipt passes
                    ' change it.
                    dr2(0) = strcompany
                    dr2(1) = trdate
                    ' The branch column takes CboBra's display text, while the queries used the
                    ' strbranch argument.
                    dr2(2) = CboBra.Text
                    dr2(3) = strsales
                    dr2(4) = stringtype_sales
                    dr2(5) = strcd_cust
                    dr2(6) = strnm_cust
                    dr2(7) = strnofaktur
                    dr2(8) = strnofakturasli
                    dr2(9) = trdate
                    dr2(10) = bayar
                    dr2("byr_ar") = bayar
                    ' On a new row the product column is assigned rather than added to. A code not
                    ' listed leaves every product column as NewRow created it.
                    Select Case strerore.ToLower
                        Case "i10"
                            dr2("i10") = qty
                        Case "i100"
                            dr2("i100") = qty
                        Case "i15"
                            dr2("i15") = qty
                        Case "i25"
                            dr2("i25") = qty
                        Case "i5"
                            dr2("i5") = qty
                        Case "i50"
                            dr2("i50") = qty
                        Case "lt"
                            dr2("ilt") = qty
                        Case "m10"
                            dr2("m10") = qty
                        Case "m100"
                            dr2("m100") = qty
                        Case "m25"
                            dr2("m25") = qty
                        Case "m50"
                            dr2("m50") = qty
                        Case "sevm"
                            dr2("sevm") = qty
                        Case "sevm5"
                            dr2("sevm3") = qty
                        Case "sevi"
                            dr2("sevi") = qty
                        Case "sevi5"
                            dr2("sevi3") = qty
                        Case "so10"
                            dr2("so10") = qty
                        Case "so100"
                            dr2("so100") = qty
                        Case "so20"
                            dr2("so20") = qty
                        Case "so50"
                            dr2("so50") = qty
                        Case "spi"
                            dr2("spi") = qty
                        Case "spi5"
                            dr2("spi5") = qty
                        Case "spi3"
                            dr2("spi3") = qty
                        Case "spi2"
                            dr2("spi2") = qty
                        Case "spm"
                            dr2("spm") = qty
                        Case "spm5"
                            dr2("spm5") = qty
                        Case "spm2"
                            dr2("spm2") = qty
                        Case "spm3"
                            dr2("spm3") = qty
                        Case "spm50"
                            dr2("spm50") = qty
                        Case "spms"
                            dr2("spms") = qty
                        Case "spso"
                            dr2("spso") = qty
                        Case "spso5"
                            dr2("spso5") = qty
                        Case "sv10"
                            dr2("sv10") = qty
                        Case "sv100"
                            dr2("sv100") = qty
                        Case "sv25"
                            dr2("sv25") = qty
                        Case "sv5"
                            dr2("sv5") = qty
                        Case "sv50"
                            dr2("sv50") = qty
                        Case "spds2"
                            dr2("spds2") = qty
                        Case "spds3"
                            dr2("spds3") = qty
                        Case "spds5"
                            dr2("spds5") = qty
                        Case "im50"
                            dr2("im50") = qty
                        Case "im100"
                            dr2("im100") = qty
                        Case "im150"
                            dr2("im150") = qty
                        Case "spa15"
                            dr2("spa15") = qty
                        Case "spb10"
                            dr2("spb10") = qty
                        Case "spb15"
                            dr2("spb15") = qty
                        Case "spb20"
                            dr2("spb20") = qty
                        Case "spb5"
                            dr2("spb5") = qty
                        Case "iin25"
                            dr2("iin25") = qty
                        Case "spa24"
                            dr2("spa24") = qty
                        Case "spbb5"
                            dr2("spbb5") = qty
                    End Select
                    DSLapPenjualan1.Tables("DtRekapTerimaUang").Rows.Add(dr2)

                End If




            End While
            ' The reader must be closed before the next ExecuteReader on this connection, because
            ' MySqlConnection allows only one open reader at a time.
            DReadq.Close()

            ' The second pass takes deposit lines from trdinvfb or trdinvfc, with the same branch,
            ' period, customer-type and salesperson filters as the first pass.
            If strcust = "" Then
                If RbtnJenis1.Checked = True Then


                    ' The NOT IN subqueries make the two detail tables exclusive for each invoice.
                    ' trdinvfb lines count only for invoices with no trdinvfc rows in the branch,
                    ' and trdinvfc lines only for invoices with no trdinvfb rows. An invoice with
                    ' rows in both tables appears in neither part.
                    sql = "select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b, master_customer c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='3' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfc` aa where aa.`branch`=@branch) AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @period1 AND @period2) "
                    sql &= " union all select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b, master_supplier c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='2' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfc` aa where aa.`branch`=@branch) AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @period1 AND @period2) "
                    ' For trdinvfc lines, both qty and bayar are the line's net amount, qty times
                    ' price minus disca. For example, qty 2, price 50 and disca 10 give 90 in both
                    ' columns, so sevdeposit receives an amount rather than a count for these
                    ' lines.
                    sql &= " union all select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,((b.`qty`*b.`price`)-b.`disca`) as `qty`,((b.`qty`*b.`price`)-b.`disca`) as `bayar` from trhinvfa a,trdinvfc b, master_customer c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='3' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfb` aa where aa.`branch`=@branch) AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @period1 AND @period2) "
                    sql &= " union all select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,((b.`qty`*b.`price`)-b.`disca`) as `qty`,((b.`qty`*b.`price`)-b.`disca`) as `bayar` from trhinvfa a,trdinvfc b, master_supplier c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='2' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfb` aa where aa.`branch`=@branch) AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @period1 AND @period2) "
                Else
                    ' @cust is appended to this SELECT and again to the trdinvfc SELECT below,
                    ' because each part of a UNION ALL keeps its own WHERE. If only one part were
                    ' narrowed, the other would still return every branch-type customer.
                    sql = " select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b, master_branch c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='1' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfc` aa where aa.`branch`=@branch) AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @period1 AND @period2) "
                    If strpenyewa <> "" Then
                        sql &= " AND a.`cd_cust`=@cust"
                    End If
                    sql &= " union all select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,((b.`qty`*b.`price`)-b.`disca`) as `qty`,((b.`qty`*b.`price`)-b.`disca`) as `bayar` from trhinvfa a,trdinvfc b, master_branch c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='1' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfb` aa where aa.`branch`=@branch) AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @period1 AND @period2) "
                    If strpenyewa <> "" Then
                        sql &= " AND a.`cd_cust`=@cust"
                    End If
                End If
            Else
                If RbtnJenis1.Checked = True Then


                    ' This is the salesperson variant of the four-part query above; each of the
                    ' four SELECTs ends with its own cd_sales condition.
                    sql = "select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b, master_customer c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='3' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfc` aa where aa.`branch`=@branch) AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @period1 AND @period2)  and a.`cd_sales`=@sales"
                    sql &= " union all select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b, master_supplier c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='2' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfc` aa where aa.`branch`=@branch) AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @period1 AND @period2)  and a.`cd_sales`=@sales"
                    sql &= " union all select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,((b.`qty`*b.`price`)-b.`disca`) as `qty`,((b.`qty`*b.`price`)-b.`disca`) as `bayar` from trhinvfa a,trdinvfc b, master_customer c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='3' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfb` aa where aa.`branch`=@branch) AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @period1 AND @period2)  and a.`cd_sales`=@sales"
                    sql &= " union all select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,((b.`qty`*b.`price`)-b.`disca`) as `qty`,((b.`qty`*b.`price`)-b.`disca`) as `bayar` from trhinvfa a,trdinvfc b, master_supplier c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='2' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfb` aa where aa.`branch`=@branch) AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @period1 AND @period2)  and a.`cd_sales`=@sales"
                Else
                    sql = " select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b, master_branch c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='1' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfc` aa where aa.`branch`=@branch) AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @period1 AND @period2)  and a.`cd_sales`=@sales"
                    If strpenyewa <> "" Then
                        sql &= " AND a.`cd_cust`=@cust"
                    End If
                    sql &= " union all select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,((b.`qty`*b.`price`)-b.`disca`) as `qty`,((b.`qty`*b.`price`)-b.`disca`) as `bayar` from trhinvfa a,trdinvfc b, master_branch c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='1' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfb` aa where aa.`branch`=@branch) AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @period1 AND @period2)  and a.`cd_sales`=@sales"
                    If strpenyewa <> "" Then
                        sql &= " AND a.`cd_cust`=@cust"
                    End If

                End If
            End If
            CmdQ = New MySqlCommand(sql, ConMySQL)
            CmdQ.CommandTimeout = 1000
            CmdQ.Parameters.AddWithValue("@branch", strbranch)
            CmdQ.Parameters.AddWithValue("@period1", strperiod1)
            CmdQ.Parameters.AddWithValue("@period2", strperiod2)
            CmdQ.Parameters.AddWithValue("@sales", strcust)
            CmdQ.Parameters.AddWithValue("@cust", strpenyewa)
            CmdQ.Parameters.AddWithValue("@faktur", strfaktur)
            DReadq = CmdQ.ExecuteReader

            While DReadq.Read
                ' The key is built exactly as in the first pass, so a deposit line finds the row
                ' that its invoice's trdinvfa lines created.
                trno = IIf(IsDBNull(DReadq.GetInt32("trno")) = True, "", DReadq.GetInt32("trno"))
                strnofaktur = strfaktur & "." & trno

                trdate = DReadq.GetDateTime("trdate")
                strnofakturasli = IIf(IsDBNull(DReadq.Item("no_faktur")) = True, "", DReadq.Item("no_faktur"))
                strcd_cust = IIf(IsDBNull(DReadq.Item("cd_cust")) = True, "", DReadq.Item("cd_cust"))
                strnm_cust = IIf(IsDBNull(DReadq.Item("name")) = True, "", DReadq.Item("name"))
                strtype_sales = IIf(IsDBNull(DReadq.Item("type_sales")) = True, "", DReadq.Item("type_sales"))
                strsales = IIf(IsDBNull(DReadq.Item("cd_sales")) = True, "", DReadq.Item("cd_sales"))
                strerore = IIf(IsDBNull(DReadq.Item("from_MSISDN")) = True, "", DReadq.Item("from_MSISDN"))
                qty = IIf(IsDBNull(DReadq.GetDecimal("qty")) = True, 0, DReadq.GetDecimal("qty"))
                diskon = IIf(IsDBNull(DReadq.GetDecimal("disc")) = True, 0, DReadq.GetDecimal("disc"))
                omset = IIf(IsDBNull(DReadq.GetDecimal("bayar")) = True, 0, DReadq.GetDecimal("bayar"))
                tagihanasli = IIf(IsDBNull(DReadq.GetDecimal("tagihan_sev")) = True, 0, DReadq.GetDecimal("tagihan_sev"))
                If diskon > 0 Then
                    omset = omset - ((diskon / 100) * omset)
                End If


                Dim drvw2 As DataRow() = DSLapPenjualan1.Tables("DtRekapTerimaUang").Select("no_inv='" & strnofaktur.Trim() & "'", "no_inv,tgl")
                Dim findw2 As Boolean = False
                ' Unlike the first pass there is no Exit For, so qty is added to sevdeposit on
                ' every row carrying this key. findw2 is set if any of those updates succeeds.
                For Each dataRow2 As DataRow In drvw2
                    Try
                        dataRow2.Item("sevdeposit") += qty
                        findw2 = True
                    Catch ex As Exception

                    End Try
                Next
                ' An invoice that has deposit lines but no trdinvfa lines gets its row here.
                If findw2 = False Then
                    Dim stringtype_sales As String = ""
                    Select Case strtype_sales
                        Case "1"
                            ' This is the same type_sales lookup as in the first pass, with the
                            ' same fallback to the raw code.
                            For Each dsrow As DataRow In DtBra1.Rows
                                If dsrow(0).ToString.Trim = strsales.Trim Then
                                    strsales = dsrow.Item(1)
                                    Exit For
                                End If
                            Next
                        Case "2"
                            For Each dsrow As DataRow In DtSup.Rows
                                If dsrow(0).ToString.Trim = strsales.Trim Then
                                    strsales = dsrow.Item(1)
                                    Exit For
                                End If
                            Next
                        Case "3"
                            For Each dsrow As DataRow In Dtloc.Rows
                                If dsrow(0).ToString.Trim = strsales.Trim Then
                                    strsales = dsrow.Item(1)
                                    Exit For
                                End If
                            Next
                        Case "4"
                            For Each dsrow As DataRow In DtSales.Rows
                                If dsrow(1).ToString.Trim = strsales.Trim Then
                                    strsales = dsrow.Item(0)
                                    stringtype_sales = dsrow.Item(2)
                                    Exit For
                                End If
                            Next
                    End Select
                    Dim dr2 As DataRow
                    dr2 = DSLapPenjualan1.Tables("DtRekapTerimaUang").NewRow
                    dr2(0) = strcompany
                    dr2(1) = trdate
                    dr2(2) = CboBra.Text
                    dr2(3) = strsales
                    dr2(4) = stringtype_sales
                    dr2(5) = strcd_cust
                    dr2(6) = strnm_cust
                    dr2(7) = strnofaktur
                    dr2(8) = strnofakturasli
                    dr2(9) = trdate
                    ' Here index 10 and byr_ar start at tagihan_sev instead of tagihan, and
                    ' sevdeposit is set to the first line's qty. Later lines of the same invoice
                    ' add to it through the loop above.
                    dr2(10) = tagihanasli
                    dr2("byr_ar") = tagihanasli

                    dr2("sevdeposit") = qty

                    DSLapPenjualan1.Tables("DtRekapTerimaUang").Rows.Add(dr2)

                End If



            End While
            DReadq.Close()

            ' The third pass reads receipt lines dated inside the period that point at an invoice
            ' through b.inv_no and carry b.inv_cons equal to the prefix. The customer type is
            ' tested on the invoice header c.
            If strcust = "" Then
                If RbtnJenis1.Checked = True Then

                    sql = "select a.`date_edit`, a.`trno`,a.`trdate`, b.`inv_no`,c.`trdate` as `date_inv`,b.`cash`,b.`ebank`  from `trharfa` a,`trdarfa` b,`trhinvfa` c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`trno`=b.`trno` and b.`inv_no`=c.`trno` and a.`branch`=@branch and b.`inv_cons`=@faktur AND (a.`trdate` BETWEEN @period1 AND @period2)"
                    ' Receipt lines whose cash and ebank add up to zero or less are left out.
                    sql &= " and c.`type_cust`<>'1' AND b.`cash`+b.`ebank`>0"
                Else
                    sql = "select a.`date_edit`,a.`trno`,a.`trdate`, b.`inv_no`,c.`trdate` as `date_inv`,b.`cash`,b.`ebank`  from `trharfa` a,`trdarfa` b,`trhinvfa` c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`trno`=b.`trno` and b.`inv_no`=c.`trno` and a.`branch`=@branch and b.`inv_cons`=@faktur AND (a.`trdate` BETWEEN @period1 AND @period2)"
                    sql &= " and c.`type_cust`='1' AND b.`cash`+b.`ebank`>0"
                    If strpenyewa <> "" Then
                        sql &= " AND c.`cd_cust`=@cust"
                    End If
                End If
            Else
                If RbtnJenis1.Checked = True Then
                    ' With a salesperson chosen, the condition is on the receipt header a.
                    ' Receipts under that salesperson's code count whichever salesperson is on the
                    ' invoice.
                    sql = "select a.`date_edit`,a.`trno`,a.`trdate`, b.`inv_no`,c.`trdate` as `date_inv`,b.`cash`,b.`ebank`  from `trharfa` a,`trdarfa` b,`trhinvfa` c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`trno`=b.`trno` and b.`inv_no`=c.`trno` and a.`branch`=@branch and b.`inv_cons`=@faktur AND (a.`trdate` BETWEEN @period1 AND @period2) and a.`cd_sales`=@sales"
                    sql &= " and c.`type_cust`<>'1' AND b.`cash`+b.`ebank`>0"
                Else
                    sql = "select a.`date_edit`,a.`trno`,a.`trdate`, b.`inv_no`,c.`trdate` as `date_inv`,b.`cash`,b.`ebank`  from `trharfa` a,`trdarfa` b,`trhinvfa` c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`trno`=b.`trno` and b.`inv_no`=c.`trno` and a.`branch`=@branch and b.`inv_cons`=@faktur AND (a.`trdate` BETWEEN @period1 AND @period2) and a.`cd_sales`=@sales"
                    sql &= " and c.`type_cust`='1' AND b.`cash`+b.`ebank`>0"
                    If strpenyewa <> "" Then
                        sql &= " AND c.`cd_cust`=@cust"
                    End If
                End If

            End If


            ' The same six parameters are bound; in the receipt passes @faktur is the one matched
            ' against b.inv_cons.
            CmdQ = New MySqlCommand(sql, ConMySQL)
            CmdQ.CommandTimeout = 1000
            CmdQ.Parameters.AddWithValue("@branch", strbranch)
            CmdQ.Parameters.AddWithValue("@period1", strperiod1)
            CmdQ.Parameters.AddWithValue("@period2", strperiod2)
            CmdQ.Parameters.AddWithValue("@sales", strcust)
            CmdQ.Parameters.AddWithValue("@cust", strpenyewa)
            CmdQ.Parameters.AddWithValue("@faktur", strfaktur)
            DReadq = CmdQ.ExecuteReader
            Dim tunai, e_bank As Decimal
            tunai = 0
            e_bank = 0

            ' trdate here is the receipt date, and wadah is the invoice date from trhinvfa. A
            ' receipt whose invoice got no row in the first two passes finds an empty array and
            ' changes nothing.
            While DReadq.Read
                trno = IIf(IsDBNull(DReadq.GetInt32("inv_no")) = True, "", DReadq.GetInt32("inv_no"))
                strnofaktur = strfaktur & "." & trno

                trdate = DReadq.GetDateTime("trdate")
                ' date_inv is the invoice's trdate under another name, so it does not clash with
                ' the receipt's trdate in the reader.
                wadah = DReadq.GetDateTime("date_inv")
                tunai = IIf(IsDBNull(DReadq.GetDecimal("cash")) = True, 0, DReadq.GetDecimal("cash"))
                e_bank = IIf(IsDBNull(DReadq.GetDecimal("ebank")) = True, 0, DReadq.GetDecimal("ebank"))


                Dim drvw2 As DataRow() = DSLapPenjualan1.Tables("DtRekapTerimaUang").Select("no_inv='" & strnofaktur.Trim() & "'", "no_inv,tgl")
                For Each dataRow2 As DataRow In drvw2
                    Try
                        ' Index 1 holds the invoice date written by the first two passes. Only the
                        ' first row whose stored date falls on the invoice's day is updated,
                        ' because Exit For follows; rows with another date are passed over.
                        trddate = CDate(dataRow2.Item(1))

                        If trddate.ToString("yyyyMMdd") = wadah.ToString("yyyyMMdd") Then
                            ' A receipt dated on the invoice's own day is a same-day payment and
                            ' goes to byr_tunai and byr_ebank. A receipt on any other day goes to
                            ' lunas1_ar_tunai and lunas1_ar_ebank, and this pass leaves byr_ar
                            ' alone for it.
                            If trdate.ToString("yyyyMMdd") = wadah.ToString("yyyyMMdd") Then
                                If tunai > 0 Then
                                    dataRow2.Item("byr_tunai") += tunai
                                End If
                                If e_bank > 0 Then
                                    dataRow2.Item("byr_ebank") += e_bank
                                End If
                                ' byr_ar is recomputed from tot_jual and the running same-day
                                ' totals rather than decreased. For example, tot_jual 1000 with
                                ' same-day cash 300 and ebank 200 gives 1000 minus 500, which is
                                ' 500.
                                dataRow2.Item("byr_ar") = dataRow2.Item("tot_jual") - (dataRow2.Item("byr_tunai") + dataRow2.Item("byr_ebank"))
                            Else
                                If tunai > 0 Then
                                    dataRow2.Item("lunas1_ar_tunai") += tunai
                                End If
                                If e_bank > 0 Then
                                    dataRow2.Item("lunas1_ar_ebank") += e_bank
                                End If
                            End If
                            Exit For
                        End If
                    Catch ex As Exception

                    End Try
                Next


            End While
            DReadq.Close()
            ' The fourth pass runs the receipt query again without a lower date bound, so receipts
            ' dated before the period start also count. It reduces byr_ar by each receipt made
            ' after its invoice's day.
            If strcust = "" Then
                If RbtnJenis1.Checked = True Then

                    ' a.trdate<@period2 is a strict comparison, so it does not take receipts equal
                    ' to the end value that BETWEEN includes in the other passes.
                    sql = "select a.`date_edit`, a.`trno`,a.`trdate`, b.`inv_no`,c.`trdate` as `date_inv`,b.`cash`,b.`ebank`  from `trharfa` a,`trdarfa` b,`trhinvfa` c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`trno`=b.`trno` and b.`inv_no`=c.`trno` and a.`branch`=@branch and b.`inv_cons`=@faktur AND a.`trdate`<@period2"
                    sql &= " and c.`type_cust`<>'1' AND b.`cash`+b.`ebank`>0"
                Else
                    sql = "select a.`date_edit`,a.`trno`,a.`trdate`, b.`inv_no`,c.`trdate` as `date_inv`,b.`cash`,b.`ebank`  from `trharfa` a,`trdarfa` b,`trhinvfa` c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`trno`=b.`trno` and b.`inv_no`=c.`trno` and a.`branch`=@branch and b.`inv_cons`=@faktur AND a.`trdate`<@period2"
                    sql &= " and c.`type_cust`='1' AND b.`cash`+b.`ebank`>0"
                    If strpenyewa <> "" Then
                        sql &= " AND c.`cd_cust`=@cust"
                    End If
                End If
            Else
                If RbtnJenis1.Checked = True Then
                    sql = "select a.`date_edit`,a.`trno`,a.`trdate`, b.`inv_no`,c.`trdate` as `date_inv`,b.`cash`,b.`ebank`  from `trharfa` a,`trdarfa` b,`trhinvfa` c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`trno`=b.`trno` and b.`inv_no`=c.`trno` and a.`branch`=@branch and b.`inv_cons`=@faktur AND a.`trdate`<@period2 and a.`cd_sales`=@sales"
                    sql &= " and c.`type_cust`<>'1' AND b.`cash`+b.`ebank`>0"
                Else
                    sql = "select a.`date_edit`,a.`trno`,a.`trdate`, b.`inv_no`,c.`trdate` as `date_inv`,b.`cash`,b.`ebank`  from `trharfa` a,`trdarfa` b,`trhinvfa` c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`trno`=b.`trno` and b.`inv_no`=c.`trno` and a.`branch`=@branch and b.`inv_cons`=@faktur AND a.`trdate`<@period2 and a.`cd_sales`=@sales"
                    sql &= " and c.`type_cust`='1' AND b.`cash`+b.`ebank`>0"
                    If strpenyewa <> "" Then
                        sql &= " AND c.`cd_cust`=@cust"
                    End If
                End If

            End If


            CmdQ = New MySqlCommand(sql, ConMySQL)
            CmdQ.CommandTimeout = 1000
            CmdQ.Parameters.AddWithValue("@branch", strbranch)
            CmdQ.Parameters.AddWithValue("@period1", strperiod1)
            CmdQ.Parameters.AddWithValue("@period2", strperiod2)
            CmdQ.Parameters.AddWithValue("@sales", strcust)
            CmdQ.Parameters.AddWithValue("@cust", strpenyewa)
            CmdQ.Parameters.AddWithValue("@faktur", strfaktur)
            DReadq = CmdQ.ExecuteReader

            While DReadq.Read
                ' The key and dates are read as in the third pass: trdate is again the receipt
                ' date and wadah the invoice date.
                trno = IIf(IsDBNull(DReadq.GetInt32("inv_no")) = True, "", DReadq.GetInt32("inv_no"))
                strnofaktur = strfaktur & "." & trno

                trdate = DReadq.GetDateTime("trdate")
                wadah = DReadq.GetDateTime("date_inv")
                tunai = IIf(IsDBNull(DReadq.GetDecimal("cash")) = True, 0, DReadq.GetDecimal("cash"))
                e_bank = IIf(IsDBNull(DReadq.GetDecimal("ebank")) = True, 0, DReadq.GetDecimal("ebank"))


                Dim drvw2 As DataRow() = DSLapPenjualan1.Tables("DtRekapTerimaUang").Select("no_inv='" & strnofaktur.Trim() & "'", "no_inv,tgl")
                ' Every row with this key is adjusted, with no Exit For and no check of the row's
                ' own date, unlike the third pass.
                For Each dataRow2 As DataRow In drvw2
                    Try
                        trddate = CDate(dataRow2.Item(1))
                        ' yyyyMMdd strings sort in date order, so this string comparison means the
                        ' receipt date is later than the invoice date. Only then is the receipt
                        ' taken off byr_ar.
                        If trdate.ToString("yyyyMMdd") > wadah.ToString("yyyyMMdd") Then
                            ' Same-day receipts fail the test above, so they are not taken off
                            ' again after the third pass folded them into byr_ar. Example: byr_ar
                            ' is 500 after the third pass, and a later receipt of 150 cash and 50
                            ' ebank leaves 300. If that receipt is inside the period, the third
                            ' pass also added 150 and 50 to the lunas1 columns.
                            dataRow2.Item("byr_ar") -= tunai + e_bank
                        End If
                    Catch ex As Exception

                    End Try
                Next


            End While
            DReadq.Close()
        Catch ex As Exception
            ' Any exception outside the inner Try blocks, from opening the connection, building a
            ' command or reading a column, stops the remaining passes and shows its message. Rows
            ' already added stay in the table.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Close sits after the Try, so it runs both after success and after a handled error.
        ConMySQL.Close()
    End Sub

End Class
