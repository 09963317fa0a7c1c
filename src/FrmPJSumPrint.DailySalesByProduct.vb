' Builds an in-memory daily summary, one value column per day of the month, in the DSLapPenjualan1
' table DtSumJualNew for one branch and date range. It first adds four rows to the table for every
' active product, with column 5 set to 1, 2, 3 and 4. It adds four more such rows for the
' catch-all product "SEV RP". It then reads several transaction tables in turn and adds each
' record's figures into the column for that record's day of the month. The two radio buttons
' RbtnJenis1 and RbtnJenis2 choose which customer type is read and which sources run at all. Every
' record source follows the same update pattern, so on each row with column 5 equal to 4 the day
' value is always the day's value on row 2 minus the day's value on row 3.
Partial Public Class FrmPJSumPrint
    Inherits Form

    ''' <summary>
    ''' strbranch filters every transaction query by branch. Everything else comes from form state:
    ''' DTPTgl1 and DTPTgl2 give the range, CboBra and CboBra1 give the branch and region text, and
    ''' strcompany and strperiod are copied into the header columns. The lookup tables DtBra1,
    ''' DtProductPrc and DtProduk must already be filled before the call, and the result is left in
    ''' DSLapPenjualan1 for the caller to print or show.
    ''' </summary>
    Public Sub P_invoice(ByVal strbranch As String)
        Dim Cn As New MySql.Data.MySqlClient.MySqlConnection
        ' The connection F_con returns replaces the new one. It is opened inside the Try and
        ' closed at the end of the method on both the success and the error paths.
        Cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' Both bounds are plain yyyy-MM-dd strings passed to SQL BETWEEN, which is inclusive at
        ' both ends. If Tgl2 is earlier than Tgl1, no transactions match, and only the empty
        ' product rows are produced.
        Dim Tgl1 As String = DTPTgl1.Value.ToString("yyyy-MM-dd")
        Dim Tgl2 As String = DTPTgl2.Value.ToString("yyyy-MM-dd")
        Dim StrSQL As String
        Dim StrWil As String = ""
        ' A region code is looked up only when a CboBra1 entry is chosen and RbtnJenis2 is
        ' checked. DtBra1 column 0 is matched after trimming both sides, and column 1 becomes
        ' StrWil, with the first match winning. With no match StrWil stays empty, and the queries
        ' below then skip the cd_cust filter.
        If Not CboBra1.Text = "" And RbtnJenis2.Checked = True Then
            For Each Rwb As DataRow In DtBra1.Rows
                If CboBra1.Text.Trim = Rwb(0).ToString.Trim Then
                    StrWil = Rwb(1)
                    Exit For
                End If
            Next
        End If
        ' Any exception from any query or table update ends the whole fill, shows a message, and
        ' leaves whatever rows and sums were already written in DtSumJualNew.
        Try
            Cn.Open()
            Dim RowPeriod, RowNSales, RowSale, RowSSale As DataRow
            StrSQL = ""
            ' The table is cleared first so that running the report again does not stack a second
            ' set of rows on top of the previous totals.
            DSLapPenjualan1.Tables("DtSumJualNew").Rows.Clear()

            'LOAD DATA PRODUKTIFITAS INVOICE EMKL
            Dim MysqlComm As MySql.Data.MySqlClient.MySqlCommand
            Dim myData As MySql.Data.MySqlClient.MySqlDataReader
            ' Only products with status 1 get rows. A transaction whose product has no rows here
            ' matches nothing in the later Select calls and is silently left out of the summary. A
            ' null category name becomes an empty string.
            StrSQL = "select a.product,a.`desc`,a.category,b.`name` as catname,a.tipe from master_product a left join master_product_category b on (a.category=b.code) where a.`status`=1 order by a.category,a.product,a.tipe"
            MysqlComm = New MySql.Data.MySqlClient.MySqlCommand(StrSQL, Cn)
            myData = MysqlComm.ExecuteReader
            Dim RowDt As DataRow
            ' Each product gets four rows, identical except for column 5 (1, 2, 3, 4). Every
            ' update loop below depends on finding exactly these four rows and visiting them in
            ' that order.
            While myData.Read
                RowDt = DSLapPenjualan1.Tables("DtSumJualNew").NewRow
                RowDt(0) = strcompany
                RowDt(1) = strperiod
                RowDt(2) = CboBra.Text
                RowDt(3) = IIf(IsDBNull(myData("catname")) = True, "", myData("catname"))
                RowDt(4) = IIf(IsDBNull(myData("product")) = True, "", myData("product"))
                RowDt(5) = 1
                DSLapPenjualan1.Tables("DtSumJualNew").Rows.Add(RowDt)
                RowDt = DSLapPenjualan1.Tables("DtSumJualNew").NewRow
                RowDt(0) = strcompany
                RowDt(1) = strperiod
                RowDt(2) = CboBra.Text
                RowDt(3) = IIf(IsDBNull(myData("catname")) = True, "", myData("catname"))
                RowDt(4) = IIf(IsDBNull(myData("product")) = True, "", myData("product"))
                RowDt(5) = 2
                DSLapPenjualan1.Tables("DtSumJualNew").Rows.Add(RowDt)
                RowDt = DSLapPenjualan1.Tables("DtSumJualNew").NewRow
                RowDt(0) = strcompany
                RowDt(1) = strperiod
                RowDt(2) = CboBra.Text
                RowDt(3) = IIf(IsDBNull(myData("catname")) = True, "", myData("catname"))
                RowDt(4) = IIf(IsDBNull(myData("product")) = True, "", myData("product"))
                RowDt(5) = 3
                DSLapPenjualan1.Tables("DtSumJualNew").Rows.Add(RowDt)
                RowDt = DSLapPenjualan1.Tables("DtSumJualNew").NewRow
                RowDt(0) = strcompany
                RowDt(1) = strperiod
                RowDt(2) = CboBra.Text
                RowDt(3) = IIf(IsDBNull(myData("catname")) = True, "", myData("catname"))
                RowDt(4) = IIf(IsDBNull(myData("product")) = True, "", myData("product"))
                RowDt(5) = 4
                DSLapPenjualan1.Tables("DtSumJualNew").Rows.Add(RowDt)
            End While
            ' Each reader is closed before the next ExecuteReader, because the MySQL connector
            ' allows only one open reader per connection.
            myData.Close()

            ' "SEV RP" is written as both category and product, which gives a catch-all set of
            ' four rows. Sources that carry no product code are booked here, and so are entries
            ' with an empty produk1.
            Rowperiod = DSLapPenjualan1.Tables("DtSumJualNew").NewRow
            Rowperiod(0) = strcompany
            Rowperiod(1) = strperiod
            Rowperiod(2) = CboBra.Text
            Rowperiod(3) = "SEV RP"
            Rowperiod(4) = "SEV RP"
            Rowperiod(5) = 1
            DSLapPenjualan1.Tables("DtSumJualNew").Rows.Add(Rowperiod)

            Rownsales = DSLapPenjualan1.Tables("DtSumJualNew").NewRow
            Rownsales(0) = strcompany
            Rownsales(1) = strperiod
            Rownsales(2) = CboBra.Text
            Rownsales(3) = "SEV RP"
            Rownsales(4) = "SEV RP"
            Rownsales(5) = 2
            DSLapPenjualan1.Tables("DtSumJualNew").Rows.Add(Rownsales)

            RowSale = DSLapPenjualan1.Tables("DtSumJualNew").NewRow
            RowSale(0) = strcompany
            RowSale(1) = strperiod
            RowSale(2) = CboBra.Text
            RowSale(3) = "SEV RP"
            RowSale(4) = "SEV RP"
            RowSale(5) = 3
            DSLapPenjualan1.Tables("DtSumJualNew").Rows.Add(RowSale)

            RowsSale = DSLapPenjualan1.Tables("DtSumJualNew").NewRow
            RowsSale(0) = strcompany
            RowsSale(1) = strperiod
            RowsSale(2) = CboBra.Text
            RowsSale(3) = "SEV RP"
            RowsSale(4) = "SEV RP"
            RowsSale(5) = 4
            DSLapPenjualan1.Tables("DtSumJualNew").Rows.Add(RowsSale)

            ' The first option reads every customer type except '1'. The other option reads only
            ' type '1' and can narrow the result to the region found above.
            If RbtnJenis1.Checked = True Then
                StrSQL = "select a.`trno`,a.`trdate`,a.`disc`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal`,c.tipe,c.categori" & _
                        " from trhinvfa a,trdinvfa b,master_product c" & _
                        " where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` and b.product=c.product AND a.`branch`=@branch" & _
                        " and a.`type_cust`<>'1' AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trdate`,a.`trno`"
            Else
                StrSQL = "select a.`trno`,a.`trdate`,a.`disc`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal`,c.tipe,c.categori" & _
                        " from trhinvfa a,trdinvfa b,master_product c" & _
                        " where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` and b.product=c.product AND a.`branch`=@branch" & _
                        " and a.`type_cust`='1' AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) "
                ' The cd_cust filter is appended only when a region was found. The @wil parameter
                ' is still added below either way, even when the SQL has no such placeholder.
                If Not StrWil = "" Then
                    StrSQL = StrSQL & " AND a.`cd_cust`=@wil"
                End If
                StrSQL = StrSQL & " order by a.`trdate`,a.`trno`"
            End If
            Dim tgl As Date
            Dim NamaBrg, kategory, namamtr, Tipe As String
            ' These Decimal working variables are shared by all the record loops. Each loop resets
            ' or reassigns the ones it uses for every record, so values do not carry over from one
            ' record to the next.
            Dim Qty, DiscP, price, disca, base, modal, harga, subtotal, total, QtyRetur, totalRetur As Decimal
            MysqlComm = New MySql.Data.MySqlClient.MySqlCommand(StrSQL, Cn)
            MysqlComm.Parameters.AddWithValue("@branch", strbranch)
            MysqlComm.Parameters.AddWithValue("@tgl1", Tgl1)
            MysqlComm.Parameters.AddWithValue("@tgl2", Tgl2)
            MysqlComm.Parameters.AddWithValue("@wil", StrWil)
            myData = MysqlComm.ExecuteReader
            While myData.Read
                tgl = myData.GetDateTime("trdate")
                NamaBrg = IIf(IsDBNull(myData("product")) = True, "", myData("product"))
                Qty = IIf(IsDBNull(myData("qty")) = True, 0, myData("qty"))
                DiscP = IIf(IsDBNull(myData("disc")) = True, 0, myData("disc"))
                disca = IIf(IsDBNull(myData("disca")) = True, 0, myData("disca"))
                price = IIf(IsDBNull(myData("price")) = True, 0, myData("price"))
                modal = IIf(IsDBNull(myData("harga_modal")) = True, 0, myData("harga_modal"))
                kategory = IIf(IsDBNull(myData("categori")) = True, "", myData("categori"))
                Tipe = IIf(IsDBNull(myData("tipe")) = True, "", myData("tipe"))
                ' base is the line's net sales value. It is quantity times price, less the line
                ' discount amount, then less the header percentage discount, then divided by 1.1.
                ' Example: qty 2, price 11000, disca 0 and disc 10 give 22000, then 19800, then
                ' 18000.
                base = (Qty * price) - disca
                If DiscP > 0 Then
                    base = base - ((DiscP / 100) * base)
                End If
                ' The Decimal is divided by the Double literal 1.1, so the quotient passes through
                ' Double before it is stored back into a Decimal.
                base = base / 1.1
                harga = 0
                ' A positive harga_modal on the line is used directly as the unit value. Only when
                ' it is zero, negative or null is the unit value taken from the dated DtProductPrc
                ' history.
                If modal <= 0 Then
                    ' The empty Catch keeps whatever value harga held when an error happened,
                    ' either 0 or an earlier row's price, and processing goes on.
                    Try
                        ' The history rows for this product are sorted by tgl, and column 1 is
                        ' compared as a yyyyMMdd string, which sorts the same way as the date. The
                        ' loop keeps the price of the last row dated on or before the transaction,
                        ' stops at an exact match, and stops at the first later row. Example: rows
                        ' priced 5000 and then 6000 from a later date, with a sale between the two
                        ' dates, give 5000. If there are no rows, or every row is later, the value
                        ' stays 0.
                        For Each rw In DtProductPrc.Select("product='" & NamaBrg & "'", "product,tgl")
                            Dim lhfDate As String = tgl.ToString("yyyyMMdd")
                            If lhfDate = rw(1) Then
                                harga = CDec(rw(2))
                                Exit For
                            ElseIf lhfDate > rw(1) Then
                                harga = CDec(rw(2))
                            ElseIf lhfDate < rw(1) Then
                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                    End Try
                Else
                    harga = modal
                End If


                ' subtotal is quantity times the unit value, also divided by 1.1. For example, qty
                ' 2 at 5500 gives 11000/1.1 = 10000.
                subtotal = Qty * harga
                subtotal = subtotal / 1.1

                QtyRetur = 0
                totalRetur = 0
                ' This is the shared update pattern. Day N of the month goes into column N+5, so
                ' day 1 is column 6 and day 31 is column 36. A range that spans two months adds
                ' both months' day N into the same column. Sorting by jenis makes rows 2 and 3
                ' update before row 4 is set. Traced with the figures above on an empty day: row 1
                ' gets 2, row 2 gets 18000, row 3 gets 10000, and row 4 gets 8000.
                For Each Rw In DSLapPenjualan1.Tables("DtSumJualNew").Select("produk='" & NamaBrg & "'", "produk,jenis")
                    Select Case Rw(5)
                        Case Is = 1
                            Rw(tgl.Day + 5) = Rw(tgl.Day + 5) + Qty
                        Case Is = 2
                            Rw(tgl.Day + 5) = Rw(tgl.Day + 5) + base
                            ' QtyRetur and totalRetur only carry the running day totals of rows 2
                            ' and 3 over to row 4. They are reset before each record.
                            QtyRetur = Rw(tgl.Day + 5)
                        Case Is = 3
                            Rw(tgl.Day + 5) = Rw(tgl.Day + 5) + subtotal
                            totalRetur = Rw(tgl.Day + 5)
                        Case Is = 4
                            ' Row 4 is overwritten rather than added to. Because rows 2 and 3 are
                            ' running day totals, row 4 always equals their current difference.
                            Rw(tgl.Day + 5) = QtyRetur - totalRetur
                    End Select
                Next
            End While
            myData.Close()
            ' The second source, trhsinefb, has only an amount, rp. The first option reads jns_cus
            ' '1' and joins master_product on produk when tipe is '1', or on produk1 otherwise. If
            ' neither radio button is checked, StrSQL still holds the previous query, and that
            ' query is run again.
            If RbtnJenis1.Checked = True Then
                StrSQL = "select a.`trdate`,a.`jenis`,a.`produk`,a.`produk1`,a.`rp`,b.tipe,b.categori" & _
                        " from trhsinefb a,master_product b where a.`produk`=b.`produk` and a.`jns_cus`='1' AND a.tipe='1' AND a.`branch`=@branch " & _
                        " AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) "
                ' A plain UNION drops rows that match in every selected column. Two entries with
                ' the same date, jenis, produk, produk1, rp and product fields are therefore
                ' counted once.
                StrSQL = StrSQL & " union select a.`trdate`,a.`jenis`,a.`produk`,a.`produk1`,a.`rp`,b.tipe,b.categori" & _
                        " from trhsinefb a,master_product b where a.`produk1`=b.`produk` and a.`jns_cus`='1' AND a.tipe<>'1' AND a.`branch`=@branch " & _
                        " AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by `trdate`"
            End If
            ' The second option reads jns_cus '2' three ways: joined on produk, joined on produk1,
            ' and with an empty produk1 and no join at all. This way entries without a product
            ' link still reach the "SEV RP" rows.
            If RbtnJenis2.Checked = True Then
                StrSQL = "select a.`trdate`,a.`jenis`,a.`produk`,a.`produk1`,a.`rp`,b.tipe,b.categori" & _
                        " from trhsinefb a,master_product b where a.`produk`=b.`produk` and a.`jns_cus`='2' AND a.`branch`=@branch " & _
                        " AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) "

                StrSQL = StrSQL & " union select a.`trdate`,a.`jenis`,a.`produk`,a.`produk1`,a.`rp`,b.tipe,b.categori" & _
                        " from trhsinefb a,master_product b where a.`produk1`=b.`produk` and a.`jns_cus`='2' AND a.`branch`=@branch " & _
                        " AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) "

                StrSQL = StrSQL & " union select a.`trdate`,a.`jenis`,a.`produk`,a.`produk1`,a.`rp`,'' as tipe,'' as categori" & _
                        " from trhsinefb a where a.`produk1`='' and a.`jns_cus`='2' AND a.`branch`=@branch " & _
                        " AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by `trdate`"
            End If
            MysqlComm = New MySql.Data.MySqlClient.MySqlCommand(StrSQL, Cn)
            MysqlComm.Parameters.AddWithValue("@branch", strbranch)
            MysqlComm.Parameters.AddWithValue("@tgl1", Tgl1)
            MysqlComm.Parameters.AddWithValue("@tgl2", Tgl2)
            myData = MysqlComm.ExecuteReader
            Dim pjIsNew As Boolean
            While myData.Read
                tgl = myData.GetDateTime("trdate")
                kategory = IIf(IsDBNull(myData("jenis")) = True, "", myData("jenis"))
                NamaBrg = IIf(IsDBNull(myData("produk")) = True, "", myData("produk"))
                namamtr = IIf(IsDBNull(myData("produk1")) = True, "", myData("produk1"))
                ' rp is added only to row 3 of the product named in produk1. Rows 1 and 2 receive
                ' zero, so this amount lowers row 4 for that day by the same figure.
                total = IIf(IsDBNull(myData.GetDecimal("rp")) = True, 0, myData.GetDecimal("rp"))
                subtotal = 0
                Qty = 0
                harga = 0
                pjIsNew = False
                ' An empty or blank produk1 books the amount on the "SEV RP" rows instead.
                If namamtr.Trim = "" Then
                    namamtr = "SEV RP"
                End If
                QtyRetur = 0
                totalRetur = 0
                For Each Rw In DSLapPenjualan1.Tables("DtSumJualNew").Select("produk='" & namamtr & "'", "produk,jenis")
                    Select Case Rw(5)
                        Case Is = 1
                            Rw(tgl.Day + 5) = Rw(tgl.Day + 5) + Qty
                        Case Is = 2
                            Rw(tgl.Day + 5) = Rw(tgl.Day + 5) + subtotal
                            QtyRetur = Rw(tgl.Day + 5)
                        Case Is = 3
                            Rw(tgl.Day + 5) = Rw(tgl.Day + 5) + total
                            totalRetur = Rw(tgl.Day + 5)
                        Case Is = 4
                            Rw(tgl.Day + 5) = QtyRetur - totalRetur
                    End Select
                Next
            End While
            myData.Close()
            ' The trdinvfb lines carry a from_MSISDN code, a quantity and a paid amount, bayar.
            ' They use the same customer type and region rules as the first invoice query.
            If RbtnJenis1.Checked = True Then
                StrSQL = "select a.`trno`,a.`trdate`,a.`disc` ,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b where a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch and a.`type_cust`<>'1' AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trdate`,a.`trno`"
            Else
                StrSQL = "select a.`trno`,a.`trdate`,a.`disc` ,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b where a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch and a.`type_cust`='1' AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) "
                If Not StrWil = "" Then
                    StrSQL = StrSQL & " AND a.`cd_cust`=@wil"
                End If
                StrSQL = StrSQL & " order by a.`trdate`,a.`trno`"
            End If

            MysqlComm = New MySql.Data.MySqlClient.MySqlCommand(StrSQL, Cn)
            MysqlComm.Parameters.AddWithValue("@branch", strbranch)
            MysqlComm.Parameters.AddWithValue("@tgl1", Tgl1)
            MysqlComm.Parameters.AddWithValue("@tgl2", Tgl2)
            MysqlComm.Parameters.AddWithValue("@wil", StrWil)
            myData = MysqlComm.ExecuteReader
            While myData.Read
                tgl = myData.GetDateTime("trdate")
                NamaBrg = IIf(IsDBNull(myData("from_MSISDN")) = True, "", myData("from_MSISDN"))
                Qty = IIf(IsDBNull(myData.GetDecimal("qty")) = True, 0, myData.GetDecimal("qty"))
                DiscP = IIf(IsDBNull(myData.GetDecimal("disc")) = True, 0, myData.GetDecimal("disc"))
                total = IIf(IsDBNull(myData.GetDecimal("bayar")) = True, 0, myData.GetDecimal("bayar"))
                ' The header percentage discount reduces the paid amount before the 1.1 division.
                ' Example: bayar 110000 with disc 0 gives 100000.
                If DiscP > 0 Then
                    total = total - ((DiscP / 100) * total)
                End If

                total = total / 1.1
                harga = 0
                ' The first DtProduk row whose column 0 equals the code supplies the unit value
                ' from column 1. With no match the value is 0, so row 3 gets nothing for this
                ' line.
                For Each Rw As DataRow In DtProduk.Rows
                    If Rw(0) = NamaBrg Then
                        harga = CDec(Rw(1))
                        Exit For
                    End If
                Next
                subtotal = Qty * harga
                subtotal = subtotal / 1.1

                QtyRetur = 0
                totalRetur = 0
                ' These lines are always booked on the "SEV RP" rows, whatever their code.
                ' Example: total 100000, with qty 10 at 9900 giving 90000, adds 10 to row 1,
                ' 100000 to row 2 and 90000 to row 3, which sets row 4 to 10000.
                For Each Rw In DSLapPenjualan1.Tables("DtSumJualNew").Select("produk='" & "SEV RP" & "'", "produk,jenis")
                    Select Case Rw(5)
                        Case Is = 1
                            Rw(tgl.Day + 5) = Rw(tgl.Day + 5) + Qty
                        Case Is = 2
                            Rw(tgl.Day + 5) = Rw(tgl.Day + 5) + total
                            QtyRetur = Rw(tgl.Day + 5)
                        Case Is = 3
                            Rw(tgl.Day + 5) = Rw(tgl.Day + 5) + subtotal
                            totalRetur = Rw(tgl.Day + 5)
                        Case Is = 4
                            Rw(tgl.Day + 5) = QtyRetur - totalRetur
                    End Select
                Next
            End While
            myData.Close()

            'SIN EMKL *****************************
            If RbtnJenis1.Checked = True Then
                ' This source runs only under the first option and reads trhsinefa records whose
                ' jenis is between '4' and '7'. Their quantity and DtProduk value go to "SEV RP"
                ' rows 1 and 3, with no sales amount.
                StrSQL = "select `trno`,`trdate`,`jenis`,`from_MSISDN`,`Qty` from trhsinefa where `branch`=@branch AND (`jenis` BETWEEN '4' AND '7') AND (`trdate` BETWEEN @tgl1 AND @tgl2) order by `trdate`,`trno`"
                MysqlComm = New MySql.Data.MySqlClient.MySqlCommand(StrSQL, Cn)
                MysqlComm.Parameters.AddWithValue("@branch", strbranch)
                MysqlComm.Parameters.AddWithValue("@tgl1", Tgl1)
                MysqlComm.Parameters.AddWithValue("@tgl2", Tgl2)
                myData = MysqlComm.ExecuteReader
                While myData.Read
                    tgl = myData.GetDateTime("trdate")
                    NamaBrg = IIf(IsDBNull(myData("from_MSISDN")) = True, "", myData("from_MSISDN"))
                    Qty = IIf(IsDBNull(myData.GetDecimal("qty")) = True, 0, myData.GetDecimal("qty"))
                    harga = 0
                    For Each Rw As DataRow In DtProduk.Rows
                        If Rw(0) = NamaBrg Then
                            harga = CDec(Rw(1))
                            Exit For
                        End If
                    Next
                    subtotal = Qty * harga
                    subtotal = subtotal / 1.1

                    QtyRetur = 0
                    totalRetur = 0
                    For Each Rw In DSLapPenjualan1.Tables("DtSumJualNew").Select("produk='" & "SEV RP" & "'", "produk,jenis")
                        Select Case Rw(5)
                            Case Is = 1
                                Rw(tgl.Day + 5) = Rw(tgl.Day + 5) + Qty
                            Case Is = 2
                                ' Adding 0 to row 2 still reads back its day total, which row 4
                                ' needs for its difference.
                                Rw(tgl.Day + 5) = Rw(tgl.Day + 5) + 0
                                QtyRetur = Rw(tgl.Day + 5)
                            Case Is = 3
                                Rw(tgl.Day + 5) = Rw(tgl.Day + 5) + subtotal
                                totalRetur = Rw(tgl.Day + 5)
                            Case Is = 4
                                Rw(tgl.Day + 5) = QtyRetur - totalRetur
                        End Select
                    Next
                End While
                myData.Close()
                ' trhsrnefa records of type '002' reverse the effect of the previous loop. Their
                ' quantity and value are subtracted from "SEV RP" rows 1 and 3, which raises row 4
                ' by the value.
                StrSQL = "select `trno`,`trdate`,`to_MSISDN`,`Qty` from trhsrnefa where  `branch`=@branch AND `type`='002' AND (`trdate` BETWEEN @tgl1 AND @tgl2) order by `trno`"
                MysqlComm = New MySql.Data.MySqlClient.MySqlCommand(StrSQL, Cn)
                MysqlComm.Parameters.AddWithValue("@branch", strbranch)
                MysqlComm.Parameters.AddWithValue("@tgl1", Tgl1)
                MysqlComm.Parameters.AddWithValue("@tgl2", Tgl2)
                myData = MysqlComm.ExecuteReader
                While myData.Read
                    tgl = myData.GetDateTime("trdate")
                    NamaBrg = IIf(IsDBNull(myData("to_MSISDN")) = True, "", myData("to_MSISDN"))
                    Qty = IIf(IsDBNull(myData.GetDecimal("qty")) = True, 0, myData.GetDecimal("qty"))
                    harga = 0
                    For Each Rw As DataRow In DtProduk.Rows
                        If Rw(0) = NamaBrg Then
                            harga = CDec(Rw(1))
                            Exit For
                        End If
                    Next
                    subtotal = Qty * harga
                    subtotal = subtotal / 1.1

                    QtyRetur = 0
                    totalRetur = 0
                    For Each Rw In DSLapPenjualan1.Tables("DtSumJualNew").Select("produk='" & "SEV RP" & "'", "produk,jenis")
                        Select Case Rw(5)
                            Case Is = 1
                                Rw(tgl.Day + 5) = Rw(tgl.Day + 5) - Qty
                            Case Is = 2
                                Rw(tgl.Day + 5) = Rw(tgl.Day + 5) + 0
                                QtyRetur = Rw(tgl.Day + 5)
                            Case Is = 3
                                Rw(tgl.Day + 5) = Rw(tgl.Day + 5) - subtotal
                                totalRetur = Rw(tgl.Day + 5)
                            Case Is = 4
                                Rw(tgl.Day + 5) = QtyRetur - totalRetur
                        End Select
                    Next
                End While
                myData.Close()
            End If

            ' trdinvfc lines are handled like the first invoice lines, with the same customer type
            ' and region rules and the same base and cost rules. The difference is that there is
            ' no master_product join, so these rows are not limited to products in the master
            ' table.
            If RbtnJenis1.Checked = True Then
                StrSQL = "select a.`trno`,a.`trdate`,a.`disc`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal`" & _
                        " from trhinvfa a,trdinvfc b where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch and a.`type_cust`<>'1' AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trdate`,a.`trno`"
            Else
                StrSQL = "select a.`trno`,a.`trdate`,a.`disc`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal`" & _
                        " from trhinvfa a,trdinvfc b where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch and a.`type_cust`='1' AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) "
                If Not StrWil = "" Then
                    StrSQL = StrSQL & " AND a.`cd_cust`=@wil"
                End If
                StrSQL = StrSQL & " order by a.`trdate`,a.`trno`"
            End If

            MysqlComm = New MySql.Data.MySqlClient.MySqlCommand(StrSQL, Cn)
            MysqlComm.Parameters.AddWithValue("@branch", strbranch)
            MysqlComm.Parameters.AddWithValue("@tgl1", Tgl1)
            MysqlComm.Parameters.AddWithValue("@tgl2", Tgl2)
            MysqlComm.Parameters.AddWithValue("@wil", StrWil)
            myData = MysqlComm.ExecuteReader
            While myData.Read
                tgl = myData.GetDateTime("trdate")
                NamaBrg = IIf(IsDBNull(myData("product")) = True, "", myData("product"))
                Qty = IIf(IsDBNull(myData.GetDecimal("qty")) = True, 0, myData.GetDecimal("qty"))
                DiscP = IIf(IsDBNull(myData.GetDecimal("disc")) = True, 0, myData.GetDecimal("disc"))
                disca = IIf(IsDBNull(myData.GetDecimal("disca")) = True, 0, myData.GetDecimal("disca"))
                price = IIf(IsDBNull(myData.GetDecimal("price")) = True, 0, myData.GetDecimal("price"))
                modal = IIf(IsDBNull(myData.GetDecimal("harga_modal")) = True, 0, myData.GetDecimal("harga_modal"))
                total = (Qty * price) - disca
                If DiscP > 0 Then
                    total = total - ((DiscP / 100) * total)
                End If
                total = total / 1.1

                harga = 0
                If modal <= 0 Then
                    Try
                        For Each rw In DtProductPrc.Select("product='" & NamaBrg & "'", "product,tgl")
                            Dim lhfDate As String = tgl.ToString("yyyyMMdd")
                            If lhfDate = rw(1) Then
                                harga = CDec(rw(2))
                                Exit For
                            ElseIf lhfDate > rw(1) Then
                                harga = CDec(rw(2))
                            ElseIf lhfDate < rw(1) Then
                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                    End Try
                Else
                    harga = modal
                End If
                subtotal = Qty * harga
                subtotal = subtotal / 1.1

                QtyRetur = 0
                totalRetur = 0
                ' The product code is trimmed before it is matched here. The first invoice block
                ' matches the code as it was read.
                For Each Rw In DSLapPenjualan1.Tables("DtSumJualNew").Select("produk='" & NamaBrg.Trim & "'", "produk,jenis")
                    Select Case Rw(5)
                        Case Is = 1
                            Rw(tgl.Day + 5) = Rw(tgl.Day + 5) + Qty
                        Case Is = 2
                            Rw(tgl.Day + 5) = Rw(tgl.Day + 5) + total
                            QtyRetur = Rw(tgl.Day + 5)
                        Case Is = 3
                            Rw(tgl.Day + 5) = Rw(tgl.Day + 5) + subtotal
                            totalRetur = Rw(tgl.Day + 5)
                        Case Is = 4
                            Rw(tgl.Day + 5) = QtyRetur - totalRetur
                    End Select
                Next
            End While
            myData.Close()


            ' This source runs only under the first option. It reads trhsinfa/trdsinfa records
            ' whose jenis_sin and type fall in the listed combinations, and adds their quantity
            ' and dated value to the product's rows 1 and 3.
            If RbtnJenis1.Checked = True Then
                StrSQL = "select a.`trno`,a.`trdate`,a.`type`,a.`jenis_sin`,b.`product`,b.`Qty`" & _
                            " from `trhsinfa` a, `trdsinfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch" & _
                            " AND ((a.`jenis_sin`='1' AND (a.`type`='006' OR a.`type`='013')) OR (a.`jenis_sin`='2' AND (a.`type` BETWEEN '004' AND '007'))) AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trdate`,a.`trno`"
                MysqlComm = New MySql.Data.MySqlClient.MySqlCommand(StrSQL, Cn)
                MysqlComm.Parameters.AddWithValue("@branch", strbranch)
                MysqlComm.Parameters.AddWithValue("@tgl1", Tgl1)
                MysqlComm.Parameters.AddWithValue("@tgl2", Tgl2)
                myData = MysqlComm.ExecuteReader
                While myData.Read
                    tgl = myData.GetDateTime("trdate")
                    NamaBrg = IIf(IsDBNull(myData("product")) = True, "", myData("product"))
                    kategory = IIf(IsDBNull(myData("jenis_sin")) = True, "", myData("jenis_sin"))
                    Qty = IIf(IsDBNull(myData.GetDecimal("qty")) = True, 0, myData.GetDecimal("qty"))

                    harga = 0
                    ' These records carry no harga_modal, so their value always comes from the
                    ' DtProductPrc history, using the same on-or-before-date rule as above.
                    Try
                        For Each Rw In DtProductPrc.Select("product='" & NamaBrg & "'", "product,tgl")
                            Dim lhfDate As String = tgl.ToString("yyyyMMdd")
                            If lhfDate = Rw(1) Then
                                harga = CDec(Rw(2))
                                Exit For
                            ElseIf lhfDate > Rw(1) Then
                                harga = CDec(Rw(2))
                            ElseIf lhfDate < Rw(1) Then
                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                    End Try
                    subtotal = Qty * harga
                    subtotal = subtotal / 1.1
                    QtyRetur = 0
                    totalRetur = 0
                    For Each Rw In DSLapPenjualan1.Tables("DtSumJualNew").Select("produk='" & NamaBrg.Trim & "'", "produk,jenis")
                        Select Case Rw(5)
                            Case Is = 1
                                Rw(tgl.Day + 5) = Rw(tgl.Day + 5) + Qty
                            Case Is = 2
                                Rw(tgl.Day + 5) = Rw(tgl.Day + 5) + 0
                                QtyRetur = Rw(tgl.Day + 5)
                            Case Is = 3
                                Rw(tgl.Day + 5) = Rw(tgl.Day + 5) + subtotal
                                totalRetur = Rw(tgl.Day + 5)
                            Case Is = 4
                                Rw(tgl.Day + 5) = QtyRetur - totalRetur
                        End Select
                    Next
                End While
                myData.Close()
                ' The trhsrnfa/trdsrnfa records that pass this filter are subtracted from the
                ' product's rows 1 and 3. This mirrors the previous loop for the matching return
                ' types.
                StrSQL = "select a.`trno`,a.`trdate`,a.`jenis_srn`,b.`product`,b.`Qty`" & _
                        " from trhsrnfa a, trdsrnfa b where  a.`branch`=b.`branch` and a.`trno`=b.`trno` and ((a.`jenis_srn`='1' AND (a.`type`='006' or a.`type`='013')) or (a.`jenis_srn`='2' AND a.`type`='002')) and a.`branch`=@branch " & _
                        " AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
                MysqlComm = New MySql.Data.MySqlClient.MySqlCommand(StrSQL, Cn)
                MysqlComm.Parameters.AddWithValue("@branch", strbranch)
                MysqlComm.Parameters.AddWithValue("@tgl1", Tgl1)
                MysqlComm.Parameters.AddWithValue("@tgl2", Tgl2)
                myData = MysqlComm.ExecuteReader
                While myData.Read
                    tgl = myData.GetDateTime("trdate")
                    NamaBrg = IIf(IsDBNull(myData("product")) = True, "", myData("product"))
                    Qty = IIf(IsDBNull(myData.GetDecimal("qty")) = True, 0, myData.GetDecimal("qty"))
                    kategory = IIf(IsDBNull(myData("jenis_srn")) = True, "", myData("jenis_srn"))
                    harga = 0
                    Try
                        For Each Rw In DtProductPrc.Select("product='" & NamaBrg & "'", "product,tgl")
                            Dim lhfDate As String = tgl.ToString("yyyyMMdd")
                            If lhfDate = Rw(1) Then
                                harga = CDec(Rw(2))
                                Exit For
                            ElseIf lhfDate > Rw(1) Then
                                harga = CDec(Rw(2))
                            ElseIf lhfDate < Rw(1) Then
                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                    End Try
                    subtotal = Qty * harga
                    subtotal = subtotal / 1.1
                    QtyRetur = 0
                    totalRetur = 0
                    For Each Rw In DSLapPenjualan1.Tables("DtSumJualNew").Select("produk='" & NamaBrg.Trim & "'", "produk,jenis")
                        Select Case Rw(5)
                            Case Is = 1
                                Rw(tgl.Day + 5) = Rw(tgl.Day + 5) - Qty
                            Case Is = 2
                                Rw(tgl.Day + 5) = Rw(tgl.Day + 5) + 0
                                QtyRetur = Rw(tgl.Day + 5)
                            Case Is = 3
                                Rw(tgl.Day + 5) = Rw(tgl.Day + 5) - subtotal
                                totalRetur = Rw(tgl.Day + 5)
                            Case Is = 4
                                Rw(tgl.Day + 5) = QtyRetur - totalRetur
                        End Select
                    Next
                End While
                myData.Close()
            End If
            'SEV RP
            If RbtnJenis1.Checked = True Then
                ' The last source, trhsrnefb, also runs only under the first option, and it only
                ' changes row 3 of the "SEV RP" rows.
                StrSQL = "select `trdate`,`to_MSISDN`,`Qty` from trhsrnefb where `branch`=@branch  AND (`trdate` BETWEEN @tgl1 AND @tgl2) order by `trno`"
                MysqlComm = New MySql.Data.MySqlClient.MySqlCommand(StrSQL, Cn)
                MysqlComm.Parameters.AddWithValue("@branch", strbranch)
                MysqlComm.Parameters.AddWithValue("@tgl1", Tgl1)
                MysqlComm.Parameters.AddWithValue("@tgl2", Tgl2)
                myData = MysqlComm.ExecuteReader
                Dim subtotsev, ngeper As Decimal
                While myData.Read
                    tgl = myData.GetDateTime("trdate")
                    NamaBrg = IIf(IsDBNull(myData("to_MSISDN")) = True, "", myData("to_MSISDN"))
                    ' The Qty column is read into total and treated as an amount. The real Qty
                    ' variable is set to zero, so row 1 does not change.
                    total = IIf(IsDBNull(myData.GetDecimal("Qty")) = True, 0, myData.GetDecimal("Qty"))
                    subtotal = 0
                    Qty = 0
                    harga = 0
                    For Each Rw As DataRow In DtProduk.Rows
                        If Rw(0) = NamaBrg Then
                            harga = CDec(Rw(1))
                            Exit For
                        End If
                    Next
                    subtotsev = 0
                    ngeper = 0

                    ' ngeper is the amount less the amount times the DtProduk value, divided by
                    ' 1.1. Example: total 50 with a value of 0.88 gives 44/1.1 = 40, so ngeper is
                    ' 10. With no DtProduk match the value is 0, and ngeper equals the full
                    ' amount.
                    subtotsev = (total * harga) / 1.1
                    ngeper = total - subtotsev
                    QtyRetur = 0
                    totalRetur = 0
                    For Each Rw In DSLapPenjualan1.Tables("DtSumJualNew").Select("produk='" & "SEV RP" & "'", "produk,jenis")
                        Select Case Rw(5)
                            Case Is = 1
                                Rw(tgl.Day + 5) = Rw(tgl.Day + 5) + Qty
                            Case Is = 2
                                Rw(tgl.Day + 5) = Rw(tgl.Day + 5) + subtotal
                                QtyRetur = Rw(tgl.Day + 5)
                            Case Is = 3
                                ' Only ngeper reaches row 3. Row 4 for that day therefore drops by
                                ' the same amount.
                                Rw(tgl.Day + 5) = Rw(tgl.Day + 5) + ngeper
                                totalRetur = Rw(tgl.Day + 5)
                            Case Is = 4
                                Rw(tgl.Day + 5) = QtyRetur - totalRetur
                        End Select
                    Next
                End While
                myData.Close()
            End If
        Catch ex As Exception
            ' The message shows only the exception text after the "Error Code " prefix. No row or
            ' total is rolled back.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' The connection is closed here after both normal completion and a caught error.
        Cn.Close()
    End Sub
End Class
