' Recomputes each branch's stock and balance quantities over a date range and writes them back to
' the database. Chk_Saldo_Awal first loads lookup tables: purchase unit costs, dated cost prices,
' the product tree and the branch's own supplier category. It then replays opening balances and
' every kind of movement in the range into the form's DtPersediaanGlobal table, with one row per
' stock key. Each row holds quantity/value pairs for each kind of movement, and columns 15 and 16
' are summed again after every change. At the end, column 15 goes to the stock detail and SEV
' balance tables as batched UPDATE statements.
Imports MySql.Data.MySqlClient
Partial Public Class FrmMasuk
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strcab chooses the branch for every movement query and for the final updates. The product
    ''' tree and the setup lookup use the shared strgbra instead. strdtfrom and strdtto are bound
    ''' into each BETWEEN on trdate, so they must be in a form MySQL compares correctly with that
    ''' column. The steps run in a fixed order: lookup tables first, then the opening balances that
    ''' create rows, then movements. Several movement passes only update rows that already exist, so
    ''' moving a pass ahead of the ones that create its keys would silently drop its amounts.
    ''' </summary>
    Sub Chk_Saldo_Awal(ByVal strcab As String, ByVal strdtfrom As String, ByVal strdtto As String)
        Dim conn1 As New MySqlConnection
        Dim zdba As New NorneMex
        ' The RichTextBox is never shown. Its Text serves as a buffer that gathers the final
        ' UPDATE statements before each batch is executed.
        Dim rtb As New RichTextBox
        Dim reader1 As MySqlDataReader
        Dim strsql As String
        Dim strcmd1 As MySqlCommand
        ' tb_harga_modal holds dated cost prices: product code, the date as a yyyyMMdd string, and
        ' the cost. Only the first two columns get names; the code reads all three by position and
        ' sorts by product and tgl.
        Dim tb_col0, tb_col1, tb_col2 As New DataColumn
        Dim tb_colna, tb_colnb As New DataColumn
        ' The DataTable filters below are built by joining values into strings. Each lookup
        ' compares whole codes, so a key built with different spacing or separators does not
        ' match.
        Dim tb_harga_modal As New DataTable
        ' tb_produk receives the product tree of the setup branch. Its columns are unnamed and
        ' read by position: index 0 is the product code and index 1 the description. These entries
        ' are used to expand each new SEV TLD, SD and RS number into child rows.
        Dim tb_produk As New DataTable
        tb_col0.Caption = "Product"
        tb_col0.ColumnName = "product"
        tb_col1.Caption = "tgl"
        tb_col1.ColumnName = "tgl"
        tb_col2.Caption = "harga"
        tb_col2.DataType = System.Type.GetType("System.Decimal")
        tb_harga_modal.Columns.Add(tb_col0)
        tb_harga_modal.Columns.Add(tb_col1)
        tb_harga_modal.Columns.Add(tb_col2)
        Dim rowb As DataRow
        ' tb_pp_beli maps a purchase order number and a product to a net unit purchase price. Each
        ' loader adds a pair only if it is not present yet, so the first price loaded for a pair
        ' is the one that stays. The harga column defaults to 0.
        Dim tb_pp_beli As New DataTable
        Dim tb_col_pano As New DataColumn
        Dim tb_col_pro As New DataColumn
        Dim tb_col_hrg As New DataColumn
        tb_col_pano.ColumnName = "pono"
        tb_col_pro.ColumnName = "product"
        tb_col_hrg.ColumnName = "harga"
        tb_col_hrg.DataType = System.Type.GetType("System.Decimal")
        tb_col_hrg.DefaultValue = 0
        tb_pp_beli.Columns.Add(tb_col_pano)
        tb_pp_beli.Columns.Add(tb_col_pro)
        tb_pp_beli.Columns.Add(tb_col_hrg)
        Dim rrow As DataRow
        tb_colna.Caption = "product"
        tb_colnb.Caption = "desc"
        tb_produk.Columns.Add(tb_colna)
        tb_produk.Columns.Add(tb_colnb)
        Dim bat As Short
        Dim rowc As DataRow
        Dim rowx As DataRow
        Dim rowz As DataRow
        ' These are scratch values shared by every reader loop. Each loop assigns the fields it
        ' uses before it reads them, and cns_price_modal is reset to 0 for each line so that a
        ' failed lookup cannot carry over a cost from an earlier line.
        Dim cns_trno, cns_ppn_type, cns_product, cns_desc, cns_lokasi, cns_colly, cns_reference, cns_trtype As String
        Dim cns_type_to, cns_cd_to, cns_from_msisdn, cns_to_msisdn, cns_msisdn, cns_branch1, cns_from_product, cns_row_product As String
        Dim cns_qty, cns_bbq, cns_bbq_rp, cns_price, cns_price_modal, cns_harga_modal, cns_disc, cns_disca, cns_bayar, tot_mod As Decimal

        Try
            ' F_con builds the connection from the shared server, user, password and main database
            ' settings. This one open connection serves every query and every final batch.
            conn1 = zdba.F_con(Strsvr, strusr, strpass, StrdbMain)
            conn1.Open()
            Dim tb_col1h, tb_col2h, tb_col3h, tb_col4h, tb_col5h, tb_col6h As New DataColumn
            Dim tb_produkh As New DataTable
            ' tb_produk_csv_h keeps each SEV number once, with its name and cost price, read by
            ' position as msisdn, name and harga. The pulse movements dated before 2013 take their
            ' cost from it.
            Dim tb_produk_csv_h As New DataTable
            ' Holds the supplier category of the current document. It is compared with col_lokasi
            ' to tell deliveries to or from the branch's own hub apart from ordinary ones.
            Dim cns_category_sup As String = ""
            tb_col1h.Caption = "product"
            tb_col2h.Caption = "desc"
            tb_col3h.Caption = "harga"
            tb_produkh.Columns.Add(tb_col1h)
            tb_produkh.Columns.Add(tb_col2h)
            tb_produkh.Columns.Add(tb_col3h)
            tb_col4h.Caption = "Msisdn"
            tb_col5h.Caption = "name"
            tb_col6h.Caption = "harga"
            tb_produk_csv_h.Columns.Add(tb_col4h)
            tb_produk_csv_h.Columns.Add(tb_col5h)
            tb_produk_csv_h.Columns.Add(tb_col6h)
            ' Holds the branch's own supplier category code from master_setup. A receipt or
            ' transfer whose supplier carries this category is booked in columns 21 to 24 instead
            ' of the ordinary supplier or transfer columns. If no setup row exists the value stays
            ' empty; if there are several rows, the last one read is used.
            Dim col_lokasi As String = ""
            Dim rowa As DataRow
            Dim ctdt As Date
            Dim cari_waktu As String
            ' Loads the group 1 product tree of the setup branch in line order. This order fixes
            ' both the order of the SEV child rows and the numbers shown on the TLD child
            ' descriptions.
            mySQL = "SELECT a.`product`,b.`desc` FROM  `master_product_tree` a,`master_product` b where a.`product`=b.`product` and a.`branch`=@gbra and a.`group`=1 order by a.`line`"
            strcmd1 = New MySqlCommand(mySQL, conn1)
            strcmd1.Parameters.AddWithValue("@gbra", strgbra)
            reader1 = strcmd1.ExecuteReader()
            While reader1.Read()
                rowa = tb_produk.NewRow
                ' Null codes and descriptions become empty strings, so every tree entry has text
                ' to append to the SEV keys built later.
                rowa(0) = IIf(IsDBNull(reader1("product")) = True, "", reader1("product"))
                rowa(1) = IIf(IsDBNull(reader1("desc")) = True, "", reader1("desc"))
                tb_produk.Rows.Add(rowa)
            End While
            reader1.Close()
            mySQL = "SELECT `kode_category_supplier_cabang` FROM  `master_setup` where `branch`=@gbra "
            strcmd1 = New MySqlCommand(mySQL, conn1)
            strcmd1.Parameters.AddWithValue("@gbra", strgbra)
            reader1 = strcmd1.ExecuteReader()
            While reader1.Read()
                col_lokasi = IIf(IsDBNull(reader1("kode_category_supplier_cabang")) = True, "", reader1("kode_category_supplier_cabang"))
            End While
            reader1.Close()
            'harga pembelian terahir
            strsql = "select a.`trno`,a.`ppn_type`,b.`product`,ROUND((((b.`qty`*b.`price`)-b.`disca`)-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` from trhpofa a,trdpofa b where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@cab AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,b.`product`"
            strcmd1 = New MySqlCommand(strsql, conn1)
            strcmd1.Parameters.AddWithValue("@cab", strcab)
            strcmd1.Parameters.AddWithValue("@dtfrom", strdtfrom)
            strcmd1.Parameters.AddWithValue("@dtto", strdtto)
            reader1 = strcmd1.ExecuteReader()
            While reader1.Read()
                Dim cns_total As Decimal
                cns_trno = IIf(IsDBNull(reader1("trno")) = True, "", reader1("trno"))
                cns_ppn_type = IIf(IsDBNull(reader1("ppn_type")) = True, "", reader1("ppn_type"))
                cns_product = IIf(IsDBNull(reader1("product")) = True, "", reader1("product"))
                cns_total = IIf(IsDBNull(reader1("total")) = True, 0, reader1("total"))
                ' ppn_type 1 and 3 raise the unit cost by 10 percent. Type 2 and any other value
                ' leave it unchanged. Continuing the example above, 4320 becomes 4752 for type 1.
                Select Case cns_ppn_type
                    Case "1"
                        cns_total = cns_total * 1.1
                    Case "2"
                    Case "3"
                        cns_total = cns_total * 1.1
                End Select
                Dim ctrecord As Boolean = False
                ' Scans for an existing entry with the same order and product. The loop only sets
                ' a flag, so a match anywhere means the new price is dropped.
                For Each rowx In tb_pp_beli.Select("pono='" & cns_trno & "' and product='" & cns_product & "'", "pono,product")
                    ctrecord = True
                Next
                If ctrecord = False Then
                    rowb = tb_pp_beli.NewRow
                    rowb(0) = cns_trno
                    rowb(1) = cns_product
                    rowb(2) = cns_total
                    tb_pp_beli.Rows.Add(rowb)
                End If
            End While
            reader1.Close()
            'MASTER PRODUCT
            strsql = "SELECT `desc`,`product` FROM `master_product` order by `desc`"
            strcmd1 = New MySqlCommand(strsql, conn1)
            reader1 = strcmd1.ExecuteReader()
            While reader1.Read()
                rrow = tb_produkh.NewRow
                rrow(0) = IIf(IsDBNull(reader1("product")) = True, "", reader1("product"))
                rrow(1) = IIf(IsDBNull(reader1("desc")) = True, "", reader1("desc"))
                rrow(2) = 0
                tb_produkh.Rows.Add(rrow)
            End While
            reader1.Close()
            '27 Desember 2014
            strsql = "SELECT `product`,`date`,`hrg_modal` FROM `master_product_modal_detail` where `branch`=@cab order by `product`,`date`"
            strcmd1 = New MySqlCommand(strsql, conn1)
            strcmd1.Parameters.AddWithValue("@cab", strcab)
            reader1 = strcmd1.ExecuteReader()
            While reader1.Read()
                ' Each date becomes a yyyyMMdd string so it can be compared with transaction dates
                ' as text. Because the width is fixed, text order equals date order; for example
                ' "20140315" sorts after "20140301".
                ctdt = reader1.GetDateTime("date")
                cari_waktu = ""
                Try
                    cari_waktu = ctdt.ToString("yyyyMMdd")
                Catch ex As Exception

                End Try
                rowc = tb_harga_modal.NewRow
                rowc(0) = IIf(IsDBNull(reader1("product")) = True, "", reader1("product"))
                rowc(1) = cari_waktu
                rowc(2) = IIf(IsDBNull(reader1.GetDecimal("hrg_modal")) = True, 0, reader1.GetDecimal("hrg_modal"))
                tb_harga_modal.Rows.Add(rowc)
            End While
            reader1.Close()
            'harga pembelian terahir hpp po
            strsql = "select a.`trno`,a.`ppn_type`,b.`product`,ROUND((((b.`qty`*b.`price`)-b.`disca`)-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` from trhpofa a,trdpofa b,trhsrnfa c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` AND a.`trno`=c.`ref_no` and c.`type`='001' AND c.`jenis_srn`='1' AND c.`branch`=@cab  AND (c.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,b.`product`"
            strcmd1 = New MySqlCommand(strsql, conn1)
            strcmd1.Parameters.AddWithValue("@cab", strcab)
            strcmd1.Parameters.AddWithValue("@dtfrom", strdtfrom)
            strcmd1.Parameters.AddWithValue("@dtto", strdtto)
            reader1 = strcmd1.ExecuteReader()
            While reader1.Read()
                Dim cns_total As Decimal
                cns_trno = IIf(IsDBNull(reader1("trno")) = True, "", reader1("trno"))
                cns_ppn_type = IIf(IsDBNull(reader1("ppn_type")) = True, "", reader1("ppn_type"))
                cns_product = IIf(IsDBNull(reader1("product")) = True, "", reader1("product"))
                cns_total = IIf(IsDBNull(reader1("total")) = True, 0, reader1("total"))
                Select Case cns_ppn_type
                    Case "1"
                        cns_total = cns_total * 1.1
                    Case "2"
                    Case "3"
                        cns_total = cns_total * 1.1
                End Select
                Dim ctrecord As Boolean = False
                For Each rowx In tb_pp_beli.Select("pono='" & cns_trno & "' and product='" & cns_product & "'", "pono,product")
                    ctrecord = True
                Next
                If ctrecord = False Then
                    rowb = tb_pp_beli.NewRow
                    rowb(0) = cns_trno
                    rowb(1) = cns_product
                    rowb(2) = cns_total
                    tb_pp_beli.Rows.Add(rowb)
                End If
            End While
            reader1.Close()
            ' Empties the report table before any row is built. From here on each stock key (a
            ' product code, a msisdn, or msisdn;product) is looked up with Select and either
            ' updated in place or added as a new row.
            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Clear()
            'master stok detail
            strsql = "select a.`product`,a.`bbq`,a.`bbq_rp`,b.`desc`,a.`location`,a.`colli` from master_stock_detail a,master_product b where  a.`product`= b.`product` AND b.`category`<>3 AND a.`branch`=@cab order by b.`desc`"
            strcmd1 = New MySqlCommand(strsql, conn1)
            strcmd1.Parameters.AddWithValue("@cab", strcab)
            reader1 = strcmd1.ExecuteReader()
            While reader1.Read()
                ' Null fields are read as empty strings or 0. A null location or colli therefore
                ' becomes an empty value in the key used by the final stock detail update.
                cns_product = IIf(IsDBNull(reader1("product")) = True, "", reader1("product"))
                cns_desc = IIf(IsDBNull(reader1("desc")) = True, "", reader1("desc"))
                cns_bbq = IIf(IsDBNull(reader1.GetDecimal("bbq")) = True, 0, reader1.GetDecimal("bbq"))
                cns_bbq_rp = IIf(IsDBNull(reader1.GetDecimal("bbq_rp")) = True, 0, reader1.GetDecimal("bbq_rp"))
                cns_lokasi = IIf(IsDBNull(reader1("location")) = True, "", reader1("location"))
                cns_colly = IIf(IsDBNull(reader1("colli")) = True, "", reader1("colli"))
                cns_price_modal = 0
                Dim ctrecord As Boolean = False
                ' Select returns every row with this key, but Exit For applies the amounts to the
                ' first one only. ctrecord records whether any row was found, so the If below can
                ' create one.
                For Each rowx In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & cns_product.Trim & "'", "product")
                    ctrecord = True
                    rowx(5) += cns_bbq
                    rowx(6) += cns_bbq_rp
                    ' Column 15 is the running quantity balance: columns 5, 7, 9 and 21 coming in,
                    ' minus columns 11, 13 and 23 going out. Example: 100 opening, 20 and 5
                    ' received, and 30, 10 and 5 going out give 125 - 45 = 80. Column 16 applies
                    ' the same sum to the paired value columns 6, 8, 10, 22, 12, 14 and 24.
                    rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                    rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                    Exit For
                Next
                If ctrecord = False Then
                    ' A new row starts each movement column from the default a new DataTable row
                    ' gives it, so += adds to that default. Location, colli and product code
                    ' identify the master_stock_detail record updated at the end. Column 4 is left
                    ' blank, and that blank is what selects the row for that update.
                    rowx = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    rowx(18) = 0
                    rowx(1) = cns_lokasi
                    rowx(2) = cns_colly
                    rowx(3) = cns_product
                    rowx(5) += cns_bbq
                    rowx(6) += cns_bbq_rp
                    rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                    rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(rowx)
                End If
            End While
            reader1.Close()
            'master so
            strsql = "select a.`trdate`,b.`product`,b.`qty`,b.`colli`,b.`location`,c.`desc`,b.`price` from trhsafa a,trdsafa b,master_product c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND a.`branch`=@cab AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`"
            strcmd1 = New MySqlCommand(strsql, conn1)
            strcmd1.Parameters.AddWithValue("@cab", strcab)
            strcmd1.Parameters.AddWithValue("@dtfrom", strdtfrom)
            strcmd1.Parameters.AddWithValue("@dtto", strdtto)
            reader1 = strcmd1.ExecuteReader()
            While reader1.Read()
                Dim ctdt_time As Date
                ctdt_time = reader1.GetDateTime("trdate")
                cns_product = IIf(IsDBNull(reader1("product")) = True, "", reader1("product"))
                cns_desc = IIf(IsDBNull(reader1("desc")) = True, "", reader1("desc"))
                cns_qty = IIf(IsDBNull(reader1.GetDecimal("qty")) = True, 0, reader1.GetDecimal("qty"))
                cns_lokasi = IIf(IsDBNull(reader1("location")) = True, "", reader1("location"))
                cns_colly = IIf(IsDBNull(reader1("colli")) = True, "", reader1("colli"))
                cns_price = IIf(IsDBNull(reader1.GetDecimal("price")) = True, 0, reader1.GetDecimal("price"))
                Dim ctrecord As Boolean = False
                For Each rowx In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & cns_product.Trim & "'", "product")
                    ctrecord = True
                    rowx(5) += cns_qty
                    rowx(6) += ((cns_qty * cns_price) / 1.1)
                    rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                    rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                    Exit For
                Next
                If ctrecord = False Then
                    ' Unlike the stock detail path, a row first created here gets the description
                    ' in column 4. The final loop only writes rows whose column 4 is blank, so a
                    ' product that first appears here is not written back to master_stock_detail.
                    rowx = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    rowx(18) = 0
                    rowx(1) = cns_lokasi
                    rowx(2) = cns_colly
                    rowx(3) = cns_product
                    rowx(4) = cns_desc
                    rowx(5) += cns_qty
                    rowx(6) += ((cns_qty * cns_price) / 1.1)
                    rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                    rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(rowx)
                End If
            End While
            reader1.Close()
            'end SO
            'Master Terima
            strsql = "select a.`trdate`,a.`type`,d.category,a.location,b.colli,a.`ref_no`,b.`product`,b.`qty`,c.`desc`,b.price from trhsrnfa a left join master_supplier d on (a.`branch`=d.`branch` and a.cd_from=d.code),trdsrnfa b,master_product c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`<>3 AND a.`jenis_srn`='1' AND a.`branch`=@cab  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,c.`desc`"
            strcmd1 = New MySqlCommand(strsql, conn1)
            strcmd1.Parameters.AddWithValue("@cab", strcab)
            strcmd1.Parameters.AddWithValue("@dtfrom", strdtfrom)
            strcmd1.Parameters.AddWithValue("@dtto", strdtto)
            reader1 = strcmd1.ExecuteReader()
            While reader1.Read()
                Dim ctdt_time As Date
                cns_reference = IIf(IsDBNull(reader1("ref_no")) = True, "", reader1("ref_no"))
                ctdt_time = reader1.GetDateTime("trdate")
                cns_lokasi = IIf(IsDBNull(reader1("location")) = True, "", reader1("location"))
                cns_category_sup = IIf(IsDBNull(reader1("category")) = True, "", reader1("category"))
                cns_colly = IIf(IsDBNull(reader1("colli")) = True, "", reader1("colli"))
                cns_trtype = IIf(IsDBNull(reader1("type")) = True, "", reader1("type"))
                cns_product = IIf(IsDBNull(reader1("product")) = True, "", reader1("product"))
                cns_desc = IIf(IsDBNull(reader1("desc")) = True, "", reader1("desc"))
                cns_qty = IIf(IsDBNull(reader1.GetDecimal("qty")) = True, 0, reader1.GetDecimal("qty"))
                cns_price_modal = 0
                ' Sets the cost of a receipt line. Type 001 takes the unit cost of the referenced
                ' order line from tb_pp_beli. Other types dated before 20140401 take the dated
                ' cost price, and later ones take the price on the receipt line. If nothing
                ' matches, the cost stays 0.
                Select Case cns_trtype
                    Case "001"
                        For Each rowid As DataRow In tb_pp_beli.Select("pono='" & cns_reference & "' and product='" & cns_product & "'", "pono,product")
                            ' When several order lines match, each pass overwrites the cost, so
                            ' the last match in sort order sets it.
                            cns_price_modal = rowid(2)
                        Next
                    Case Else
                        ' yyyyMMdd strings compare like dates: "20140331" < "20140401" is true,
                        ' while "20140401" itself is not less and falls to the line price.
                        If ctdt_time.ToString("yyyyMMdd") < "20140401" Then
                            '26 Desember 2014
                            Try
                                ' Looks up a dated cost; the rows arrive sorted by date ascending.
                                ' An equal date takes that cost and stops. An earlier date takes
                                ' its cost and continues, and the first later date stops the scan.
                                ' The result is the latest cost dated on or before the
                                ' transaction. Example with 900 on 20140105, 950 on 20140301 and
                                ' 1000 on 20140501: a receipt on 20140315 gets 950, and one on
                                ' 20140101 keeps 0. Any exception is swallowed and keeps the cost
                                ' found so far.
                                For Each rowid As DataRow In tb_harga_modal.Select("product='" & cns_product & "'", "product,tgl")
                                    Select Case ctdt_time.ToString("yyyyMMdd")
                                        Case rowid(1)
                                            cns_price_modal = rowid(2)
                                            Exit For
                                        Case Is > rowid(1)
                                            cns_price_modal = rowid(2)
                                        Case Is < rowid(1)
                                            Exit For
                                    End Select
                                Next
                            Catch ex As Exception

                            End Try
                        Else
                            ' From 20140401 on, the receipt line's own price is used as the cost.
                            cns_price_modal = IIf(IsDBNull(reader1.GetDecimal("price")) = True, 0, reader1.GetDecimal("price"))
                        End If
                End Select
                ' Types 001, 002, 004, 006, 007 and 012 find their row with Select on the exact
                ' product code. Type 001 goes to columns 21/22 when the supplier category equals
                ' col_lokasi and to 7/8 otherwise. Type 006 always goes to 21/22, and the rest go
                ' to 9/10. Every value is qty times cost divided by 1.1; for example, 5 at 2200
                ' adds 10000.
                Select Case cns_trtype
                    'HUB SUPPLIER
                    Case "001", "002", "004", "006", "007", "012"
                        Dim ctrecord As Boolean = False
                        For Each rowx In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & cns_product & "'", "product,tgl")
                            ctrecord = True
                            If cns_trtype = "001" Then
                                If cns_category_sup = col_lokasi Then
                                    rowx(21) += cns_qty
                                    rowx(22) += ((cns_qty * cns_price_modal) / 1.1)
                                Else
                                    rowx(7) += cns_qty
                                    rowx(8) += ((cns_qty * cns_price_modal) / 1.1)
                                End If
                            ElseIf cns_trtype = "006" Then
                                rowx(21) += cns_qty
                                rowx(22) += ((cns_qty * cns_price_modal) / 1.1)
                            Else
                                rowx(9) += cns_qty
                                rowx(10) += ((cns_qty * cns_price_modal) / 1.1)
                            End If
                            rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                            rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                            Exit For
                        Next
                        ' If no row exists yet, a new one is created with the receipt's location
                        ' and colli and the same column choice as above. Column 4 stays blank, so
                        ' the row is later written to master_stock_detail.
                        If ctrecord = False Then
                            rowx = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                            rowx(18) = 0
                            rowx(1) = cns_lokasi
                            rowx(2) = cns_colly
                            rowx(3) = cns_product
                            If cns_trtype = "001" Then
                                If cns_category_sup = col_lokasi Then
                                    rowx(21) += cns_qty
                                    rowx(22) += ((cns_qty * cns_price_modal) / 1.1)
                                Else
                                    rowx(7) += cns_qty
                                    rowx(8) += ((cns_qty * cns_price_modal) / 1.1)
                                End If
                            ElseIf cns_trtype = "006" Then
                                rowx(21) += cns_qty
                                rowx(22) += ((cns_qty * cns_price_modal) / 1.1)
                            Else
                                rowx(9) += cns_qty
                                rowx(10) += ((cns_qty * cns_price_modal) / 1.1)
                            End If
                            rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                            rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(rowx)
                        End If
                    ' Any other type goes to columns 9/10. The row is found by a linear scan that
                    ' compares trimmed codes, so a product stored with surrounding spaces still
                    ' matches here, where the Select above would miss it.
                    Case Else
                        Dim ctrecord As Boolean = False
                        For Each rowx In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                            If rowx(3).ToString.Trim = cns_product.Trim Then
                                ctrecord = True
                                rowx(9) += cns_qty
                                rowx(10) += ((cns_qty * cns_price_modal) / 1.1)
                                rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                                rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                                Exit For
                            End If
                        Next
                        If ctrecord = False Then
                            rowx = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                            rowx(18) = 0
                            rowx(1) = cns_lokasi
                            rowx(2) = cns_colly
                            rowx(3) = cns_product
                            rowx(9) += cns_qty
                            rowx(10) += ((cns_qty * cns_price_modal) / 1.1)
                            rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                            rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + +rowx(24))
                            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(rowx)
                        End If
                End Select
            End While
            reader1.Close()
            'master ist
            strsql = "select a.`trdate`,a.`type`,d.category,b.`product`,b.location,b.colli,b.`qty`,c.`desc`,b.price from trhsinfa a left join master_supplier d on (a.`branch`=d.`branch` and a.cd_to=d.code),trdsinfa b,master_product c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`<>3 AND a.`jenis_sin`='1' AND a.`branch`=@cab  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,c.`desc`"
            strcmd1 = New MySqlCommand(strsql, conn1)
            strcmd1.Parameters.AddWithValue("@cab", strcab)
            strcmd1.Parameters.AddWithValue("@dtfrom", strdtfrom)
            strcmd1.Parameters.AddWithValue("@dtto", strdtto)
            reader1 = strcmd1.ExecuteReader()
            While reader1.Read()
                Dim ctdt_time As Date
                ctdt_time = reader1.GetDateTime("trdate")
                cns_trtype = IIf(IsDBNull(reader1("type")) = True, "", reader1("type"))
                cns_category_sup = IIf(IsDBNull(reader1("category")) = True, "", reader1("category"))
                cns_product = IIf(IsDBNull(reader1("product")) = True, "", reader1("product"))
                cns_lokasi = IIf(IsDBNull(reader1("location")) = True, "", reader1("location"))
                cns_colly = IIf(IsDBNull(reader1("colli")) = True, "", reader1("colli"))
                cns_qty = IIf(IsDBNull(reader1.GetDecimal("qty")) = True, 0, reader1.GetDecimal("qty"))
                cns_price_modal = 0
                ' Before 20140401 the cost comes from the dated lookup; after that it is the
                ' transfer line's own price. As with receipts, the value booked is qty*cost/1.1.
                If ctdt_time.ToString("yyyyMMdd") < "20140401" Then
                    '26 Desember 2014
                    Try
                        For Each rowid As DataRow In tb_harga_modal.Select("product='" & cns_product & "'", "product,tgl")
                            Select Case ctdt_time.ToString("yyyyMMdd")
                                Case rowid(1)
                                    cns_price_modal = rowid(2)
                                    Exit For
                                Case Is > rowid(1)
                                    cns_price_modal = rowid(2)
                                Case Is < rowid(1)
                                    Exit For
                            End Select
                        Next
                    Catch ex As Exception

                    End Try
                Else
                    cns_price_modal = IIf(IsDBNull(reader1.GetDecimal("price")) = True, 0, reader1.GetDecimal("price"))
                End If
                Select Case cns_trtype
                    ' Types 001, 003, 005, 006 and 007 go to the outgoing-to-hub columns 23/24
                    ' when the type is 006, or when it is 001 and the receiving supplier has
                    ' col_lokasi's category. All other cases go to 13/14.
                    Case "001", "003", "005", "006", "007"
                        Dim ctrecord As Boolean = False
                        For Each rowx In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & cns_product & "'", "product")
                            ctrecord = True
                            If (cns_trtype = "001" And cns_category_sup = col_lokasi) Or cns_trtype = "006" Then
                                rowx(23) += cns_qty
                                rowx(24) += ((cns_qty * cns_price_modal) / 1.1)
                            Else
                                rowx(13) += cns_qty
                                rowx(14) += ((cns_qty * cns_price_modal) / 1.1)
                            End If
                            rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                            rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                            Exit For
                        Next
                        ' A transfer for a product with no row yet creates one with a blank column
                        ' 4. Its balance therefore starts negative, for example -3 for a 3-unit
                        ' transfer, and is written back as such.
                        If ctrecord = False Then
                            rowx = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                            rowx(18) = 0
                            rowx(1) = cns_lokasi
                            rowx(2) = cns_colly
                            rowx(3) = cns_product
                            If (cns_trtype = "001" And cns_category_sup = col_lokasi) Or cns_trtype = "006" Then
                                rowx(23) += cns_qty
                                rowx(24) += ((cns_qty * cns_price_modal) / 1.1)
                            Else
                                rowx(13) += cns_qty
                                rowx(14) += ((cns_qty * cns_price_modal) / 1.1)
                            End If
                            rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                            rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(rowx)
                        End If
                    ' All other types go to 13/14 through the trimmed linear scan, matching the
                    ' way unknown receipt types are handled.
                    Case Else
                        Dim ctrecord As Boolean = False
                        For Each rowx In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                            If rowx(3).ToString.Trim = cns_product.Trim Then
                                ctrecord = True
                                rowx(13) += cns_qty
                                rowx(14) += ((cns_qty * cns_price_modal) / 1.1)
                                rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                                rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                                Exit For
                            End If
                        Next
                        If ctrecord = False Then
                            rowx = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                            rowx(18) = 0
                            rowx(1) = cns_lokasi
                            rowx(2) = cns_colly
                            rowx(3) = cns_product
                            rowx(13) += cns_qty
                            rowx(14) += ((cns_qty * cns_price_modal) / 1.1)
                            rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                            rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(rowx)
                        End If
                End Select
            End While
            reader1.Close()
            'Invoice
            strsql = "select a.`trdate`,a.`disc` as `disc`,a.type,b.`product`,b.location,b.colli,b.`qty`,b.`price`,b.`disca`,b.`harga_modal`,c.`desc`,b.`location`,b.`colli` from trhinvfa a,trdinvfa b,master_product c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND a.`branch`=@cab  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,c.`desc`"
            strcmd1 = New MySqlCommand(strsql, conn1)
            strcmd1.Parameters.AddWithValue("@cab", strcab)
            strcmd1.Parameters.AddWithValue("@dtfrom", strdtfrom)
            strcmd1.Parameters.AddWithValue("@dtto", strdtto)
            reader1 = strcmd1.ExecuteReader()
            While reader1.Read()
                Dim ctdt_time As Date
                ctdt_time = reader1.GetDateTime("trdate")
                cns_product = IIf(IsDBNull(reader1("product")) = True, "", reader1("product"))
                cns_lokasi = IIf(IsDBNull(reader1("location")) = True, "", reader1("location"))
                cns_trtype = IIf(IsDBNull(reader1("type")) = True, "", reader1("type"))
                cns_colly = IIf(IsDBNull(reader1("colli")) = True, "", reader1("colli"))
                cns_desc = IIf(IsDBNull(reader1("desc")) = True, "", reader1("desc"))
                cns_qty = IIf(IsDBNull(reader1.GetDecimal("qty")) = True, 0, reader1.GetDecimal("qty"))
                cns_disc = IIf(IsDBNull(reader1.GetDecimal("disc")) = True, 0, reader1.GetDecimal("disc"))
                cns_disca = IIf(IsDBNull(reader1.GetDecimal("disca")) = True, 0, reader1.GetDecimal("disca"))
                cns_price = IIf(IsDBNull(reader1.GetDecimal("price")) = True, 0, reader1.GetDecimal("price"))
                cns_harga_modal = IIf(IsDBNull(reader1.GetDecimal("harga_modal")) = True, 0, reader1.GetDecimal("harga_modal"))
                cns_price_modal = 0
                ' A harga_modal of zero or less, including NULL read as 0, triggers the dated
                ' lookup. With no dated cost either, the line adds quantity but no value.
                If cns_harga_modal <= 0 Then
                    Try
                        For Each rowid As DataRow In tb_harga_modal.Select("product='" & cns_product & "'", "product,tgl")
                            Select Case ctdt_time.ToString("yyyyMMdd")
                                Case rowid(1)
                                    cns_price_modal = rowid(2)
                                    Exit For
                                Case Is > rowid(1)
                                    cns_price_modal = rowid(2)
                                Case Is < rowid(1)
                                    Exit For
                            End Select
                        Next
                    Catch ex As Exception

                    End Try
                Else
                    cns_price_modal = cns_harga_modal
                End If
                'end cari_modal
                tot_mod = (cns_qty * cns_price_modal) / 1.1
                Dim ctrecord As Boolean = False
                For Each rowx In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & cns_product & "'", "product")
                    ctrecord = True
                    ' Type 005 counts as outgoing to the hub (23/24). Every other type counts as a
                    ' sale in 11/12, valued at tot_mod, which is the cost net of the 1.1 factor;
                    ' for example, 3 units at 1100 give 3000.
                    If cns_trtype = "005" Then
                        rowx(23) += cns_qty
                        rowx(24) += (tot_mod)
                    Else
                        rowx(11) += cns_qty
                        rowx(12) += (tot_mod)
                    End If
                    ' On an existing row only, types in the text range "007" to "011" and type
                    ' "013" also subtract the line from 13/14. The range compares text, so "008",
                    ' "009" and "010" fall inside it and "012" does not. A row newly created below
                    ' gets no such subtraction.
                    Select Case cns_trtype
                        Case "007" To "011", "013"
                            rowx(13) -= cns_qty
                            rowx(14) -= (tot_mod)
                    End Select
                    rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                    rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                    Exit For
                Next
                If ctrecord = False Then
                    rowx = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    rowx(18) = 0
                    rowx(1) = cns_lokasi
                    rowx(2) = cns_colly
                    rowx(3) = cns_product
                    If cns_trtype = "005" Then
                        rowx(23) += cns_qty
                        rowx(24) += ((tot_mod))
                    Else
                        rowx(11) += cns_qty
                        rowx(12) += ((tot_mod))
                    End If
                    rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                    rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(rowx)
                End If
            End While
            reader1.Close()
            'sev tld
            bat = 0
            ' Reads the balance records of SEV TLD numbers for the branch, with the msisdn
            ' becoming the stock key. bbq is the opening quantity and bbq_rp its stored value.
            strsql = "SELECT `msisdn`,`name`,`bbq`,`bbq_rp`,`hrg_modal`,`saldo` FROM `master_sev_tld` where `branch`=@cab order by `name`"
            strcmd1 = New MySqlCommand(strsql, conn1)
            strcmd1.Parameters.AddWithValue("@cab", strcab)
            reader1 = strcmd1.ExecuteReader()
            While reader1.Read()
                bat += 1
                cns_product = IIf(IsDBNull(reader1("msisdn")) = True, "", reader1("msisdn"))
                cns_bbq = IIf(IsDBNull(reader1.GetDecimal("bbq")) = True, 0, reader1.GetDecimal("bbq"))
                cns_desc = IIf(IsDBNull(reader1("name")) = True, "", reader1("name"))
                cns_bbq_rp = IIf(IsDBNull(reader1.GetDecimal("bbq_rp")) = True, 0, reader1.GetDecimal("bbq_rp"))
                cns_price_modal = IIf(IsDBNull(reader1.GetDecimal("hrg_modal")) = True, 0, reader1.GetDecimal("hrg_modal"))
                cns_qty = cns_bbq
                Dim ctrecord As Boolean = False
                ' Registers the number in tb_produk_csv_h with its name and cost unless its
                ' trimmed msisdn is already there. The first SD, TLD or RS record seen for a
                ' number sets the cost that the pre-2013 passes use.
                For Each rowb In tb_produk_csv_h.Rows
                    If rowb(0).ToString.Trim = cns_product.Trim Then
                        ctrecord = True
                        Exit For
                    End If
                Next
                If ctrecord = False Then
                    rowc = tb_produk_csv_h.NewRow
                    rowc(0) = cns_product
                    rowc(1) = cns_desc
                    rowc(2) = cns_price_modal
                    tb_produk_csv_h.Rows.Add(rowc)
                End If
                'cari di master produk opssss
                ctrecord = False
                ' If an earlier row already uses this msisdn as its key, the balance is added
                ' there. That row keeps its previous tag, and no child rows are created.
                For Each rowx In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & cns_product & "'", "product")
                    ctrecord = True
                    rowx(5) += cns_qty
                    ' A stored bbq_rp above zero is used as the value. Otherwise the value is
                    ' derived as qty*hrg_modal/1.1; for example, 100 at 110 gives 10000.
                    If cns_bbq_rp > 0 Then
                        rowx(6) += cns_bbq_rp

                    Else
                        rowx(6) += ((cns_qty * cns_price_modal) / 1.1)
                    End If
                    rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                    rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                    Exit For
                Next
                ' A new TLD row is tagged "tld" in column 4, which keeps it out of the stock
                ' detail update and selects it for the master_sev_tld saldo update. Column 17
                ' carries the group label; location and colli are blank.
                If ctrecord = False Then
                    rowx = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    rowx(0) = ""
                    rowx(1) = ""
                    rowx(2) = ""
                    rowx(18) = 0
                    rowx(3) = cns_product
                    rowx(4) = "tld"
                    rowx(5) += cns_qty
                    If cns_bbq_rp > 0 Then
                        rowx(6) += cns_bbq_rp

                    Else
                        rowx(6) += ((cns_qty * cns_price_modal) / 1.1)
                    End If
                    rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                    rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                    rowx(17) = "## S E V   -   T L D "
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(rowx)
                    ' Each product of the tree also gets a child row under this number. Because
                    ' the child's column 4 holds a description, the child is skipped by the stock
                    ' detail update.
                    Dim productNo As Integer = 0
                    For Each rowid As DataRow In tb_produk.Rows
                        productNo = productNo + 1
                        rowz = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        rowz(0) = ""
                        rowz(1) = ""
                        rowz(2) = ""
                        rowz(18) = 0
                        ' Builds the TLD child key from the msisdn followed directly by the
                        ' product code, with no separator, so the ';' branch of the final update
                        ' does not apply to it.
                        rowz(3) = (cns_product) & rowid(0)
                        ' The description is four spaces, the 1-based position in the tree, a
                        ' period and the product description; for the second tree entry it reads "
                        ' 2. " followed by that description.
                        rowz(4) = "    " & CStr(productNo) & ". " & rowid(1)
                        rowz(17) = "## S E V   -   T L D "
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(rowz)
                    Next

                End If
            End While
            reader1.Close()
            'sev sd
            strsql = "SELECT `msisdn`,`name`,`bbq`,`bbq_rp`,`hrg_modal`,`saldo` FROM `master_sev_sd` where `branch`=@cab AND `jenis`='1' order by `name`"
            strcmd1 = New MySqlCommand(strsql, conn1)
            strcmd1.Parameters.AddWithValue("@cab", strcab)
            reader1 = strcmd1.ExecuteReader()
            bat = 0
            While reader1.Read()
                bat += 1
                cns_product = IIf(IsDBNull(reader1("msisdn")) = True, "", reader1("msisdn"))
                cns_desc = IIf(IsDBNull(reader1("name")) = True, "", reader1("name"))
                cns_bbq = IIf(IsDBNull(reader1.GetDecimal("bbq")) = True, 0, reader1.GetDecimal("bbq"))
                cns_bbq_rp = IIf(IsDBNull(reader1.GetDecimal("bbq_rp")) = True, 0, reader1.GetDecimal("bbq_rp"))
                cns_price_modal = IIf(IsDBNull(reader1.GetDecimal("hrg_modal")) = True, 0, reader1.GetDecimal("hrg_modal"))
                cns_qty = cns_bbq
                Dim ctrecord As Boolean = False
                For Each rowb In tb_produk_csv_h.Rows
                    If rowb(0).ToString.Trim = cns_product.Trim Then
                        ctrecord = True
                        Exit For
                    End If
                Next
                If ctrecord = False Then
                    rowc = tb_produk_csv_h.NewRow
                    rowc(0) = cns_product
                    rowc(1) = cns_desc
                    rowc(2) = cns_price_modal
                    tb_produk_csv_h.Rows.Add(rowc)
                End If
                'cari di master produk opssss
                ctrecord = False
                For Each rowx In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & cns_product & "'", "product")
                    ctrecord = True
                    rowx(5) += cns_qty
                    If cns_bbq_rp > 0 Then
                        rowx(6) += cns_bbq_rp

                    Else
                        rowx(6) += ((cns_qty * cns_price_modal) / 1.1)
                    End If
                    rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                    rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                    Exit For
                Next
                If ctrecord = False Then
                    rowx = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    rowx(18) = 0
                    rowx(3) = cns_product
                    rowx(4) = "sd"
                    rowx(5) += cns_qty
                    If cns_bbq_rp > 0 Then
                        rowx(6) += cns_bbq_rp

                    Else
                        rowx(6) += ((cns_qty * cns_price_modal) / 1.1)
                    End If
                    rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                    rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                    rowx(17) = "## S E V   -   S D "
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(rowx)
                    Dim productNo As Integer = 0
                    For Each rowid As DataRow In tb_produk.Rows
                        productNo = productNo + 1
                        rowz = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        rowz(18) = 0
                        ' This msisdn;product key is the one the master_stock_detail1 and category
                        ' 3 passes build, so those passes add to this row. Because column 4 is
                        ' blank, the row is written to master_stock_detail1 at the end.
                        rowz(3) = cns_product & ";" & rowid(0)
                        rowz(17) = "## S E V   -   S D "
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(rowz)
                    Next

                End If
            End While
            reader1.Close()
            'sev rs
            strsql = "SELECT `msisdn`,`name`,`bbq`,`bbq_rp`,`hrg_modal`,`saldo` FROM `master_sev_rs` where `branch`=@cab AND `jenis`='1' order by `name`"
            strcmd1 = New MySqlCommand(strsql, conn1)
            strcmd1.Parameters.AddWithValue("@cab", strcab)
            reader1 = strcmd1.ExecuteReader()
            bat = 0
            While reader1.Read()
                bat += 1
                cns_product = IIf(IsDBNull(reader1("msisdn")) = True, "", reader1("msisdn"))
                cns_desc = IIf(IsDBNull(reader1("name")) = True, "", reader1("name"))
                cns_bbq = IIf(IsDBNull(reader1.GetDecimal("bbq")) = True, 0, reader1.GetDecimal("bbq"))
                cns_bbq_rp = IIf(IsDBNull(reader1.GetDecimal("bbq_rp")) = True, 0, reader1.GetDecimal("bbq_rp"))
                cns_price_modal = IIf(IsDBNull(reader1.GetDecimal("hrg_modal")) = True, 0, reader1.GetDecimal("hrg_modal"))
                cns_qty = cns_bbq
                Dim ctrecord As Boolean = False
                For Each rowb In tb_produk_csv_h.Rows
                    If rowb(0).ToString.Trim = cns_product.Trim Then
                        ctrecord = True
                        Exit For
                    End If
                Next
                If ctrecord = False Then
                    rowc = tb_produk_csv_h.NewRow
                    rowc(0) = cns_product
                    rowc(1) = cns_desc
                    rowc(2) = cns_price_modal
                    tb_produk_csv_h.Rows.Add(rowc)
                End If
                'cari di master produk opssss
                ctrecord = False
                For Each rowx In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & cns_product & "'", "product")
                    ctrecord = True
                    rowx(5) += cns_qty
                    If cns_bbq_rp > 0 Then
                        rowx(6) += cns_bbq_rp

                    Else
                        rowx(6) += ((cns_qty * cns_price_modal) / 1.1)
                    End If
                    rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                    rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                    Exit For
                Next
                If ctrecord = False Then
                    rowx = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    rowx(18) = 0
                    rowx(3) = cns_product
                    rowx(4) = "rs"
                    rowx(5) += cns_qty
                    If cns_bbq_rp > 0 Then
                        rowx(6) += cns_bbq_rp

                    Else
                        rowx(6) += ((cns_qty * cns_price_modal) / 1.1)
                    End If
                    rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                    rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                    rowx(17) = "## S E V   -   R S "
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(rowx)
                    Dim productNo As Integer = 0
                    For Each rowid As DataRow In tb_produk.Rows
                        productNo = productNo + 1
                        rowz = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        rowz(18) = 0
                        rowz(3) = cns_product & ";" & rowid(0)
                        rowz(17) = "## S E V   -   R S "
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(rowz)
                    Next

                End If
            End While
            reader1.Close()
            'stock detail1
            strsql = "select a.`msisdn`,a.`product`,a.`bbq`,a.`bbq_rp`,b.`desc` from master_stock_detail1 a,master_product b where  a.`product`= b.`product` AND a.`branch`=@cab order by b.`desc`"
            strcmd1 = New MySqlCommand(strsql, conn1)
            strcmd1.Parameters.AddWithValue("@cab", strcab)
            reader1 = strcmd1.ExecuteReader()
            While reader1.Read()
                cns_msisdn = IIf(IsDBNull(reader1("msisdn")) = True, "", reader1("msisdn"))
                cns_product = IIf(IsDBNull(reader1("product")) = True, "", reader1("product"))
                cns_desc = IIf(IsDBNull(reader1("desc")) = True, "", reader1("desc"))

                cns_bbq = IIf(IsDBNull(reader1.GetDecimal("bbq")) = True, 0, reader1.GetDecimal("bbq"))
                cns_bbq_rp = IIf(IsDBNull(reader1.GetDecimal("bbq_rp")) = True, 0, reader1.GetDecimal("bbq_rp"))
                cns_price_modal = 0
                ' The combined key msisdn;product lands on the SD or RS child row when there is
                ' one. Otherwise a new row is created, and the final update writes it to
                ' master_stock_detail1.
                cns_msisdn = cns_msisdn & ";" & cns_product
                Dim ctrecord As Boolean = False
                For Each rowx In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & cns_msisdn & "'", "product")
                    ctrecord = True
                    rowx(5) += cns_bbq
                    rowx(6) += cns_bbq_rp
                    rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                    rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                    Exit For
                Next
                If ctrecord = False Then
                    rowx = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    rowx(18) = 0
                    rowx(3) = cns_msisdn
                    rowx(5) += cns_bbq
                    rowx(6) += cns_bbq_rp
                    rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                    rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(rowx)
                End If
            End While
            reader1.Close()
            'invoice puls kartu tarik ALB
            strsql = "select a.`trdate`,a.`type`,d.category,a.`to_MSISDN`,a.`Qty`,a.modal from trhsrnefa a left join master_supplier d on (a.`branch`=d.`branch` and a.cd_from=d.code) where a.`branch`=@cab  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`"
            strcmd1 = New MySqlCommand(strsql, conn1)
            strcmd1.Parameters.AddWithValue("@cab", strcab)
            strcmd1.Parameters.AddWithValue("@dtfrom", strdtfrom)
            strcmd1.Parameters.AddWithValue("@dtto", strdtto)
            reader1 = strcmd1.ExecuteReader()
            While reader1.Read()
                Dim ctdt_time As Date
                ctdt_time = reader1.GetDateTime("trdate")
                cns_trtype = IIf(IsDBNull(reader1("type")) = True, "", reader1("type"))
                cns_category_sup = IIf(IsDBNull(reader1("category")) = True, "", reader1("category"))
                cns_product = IIf(IsDBNull(reader1("to_msisdn")) = True, "", reader1("to_msisdn"))
                cns_qty = IIf(IsDBNull(reader1.GetDecimal("qty")) = True, 0, reader1.GetDecimal("qty"))
                cns_price_modal = 0
                cns_price_modal = IIf(IsDBNull(reader1.GetDecimal("modal")) = True, 0, reader1.GetDecimal("modal"))
                ' For documents dated before 2013 (the year is compared as text), the cost is
                ' replaced by the number's cost in tb_produk_csv_h when the number is listed
                ' there.
                If ctdt_time.ToString("yyyy") < "2013" Then
                    'cari modal exteral tld sever
                    For Each rowid As DataRow In tb_produk_csv_h.Rows
                        If cns_product.Trim = rowid(0).ToString.Trim Then
                            cns_price_modal = rowid(2)
                            Exit For
                        End If
                    Next
                End If
                'end cari_modal
                Dim ctrecord As Boolean = False
                For Each rowx In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & cns_product & "'", "product")
                    ctrecord = True
                    ' Type 001, compared after trimming, goes to 21/22 when the supplier category
                    ' equals col_lokasi and to 7/8 otherwise. Every other type goes to 9/10.
                    If cns_trtype.Trim = "001" Then
                        If cns_category_sup = col_lokasi Then
                            rowx(21) += cns_qty
                            rowx(22) += (cns_qty * cns_price_modal)
                        Else
                            rowx(7) += cns_qty
                            rowx(8) += (cns_qty * cns_price_modal)
                        End If
                    Else
                        rowx(9) += cns_qty
                        rowx(10) += (cns_qty * cns_price_modal)
                    End If
                    rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                    rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                    Exit For
                Next
            End While
            reader1.Close()
            ' Reads a second pulse source that has no type: the sign of Qty decides the direction.
            ' Before 2013 the cost comes from tb_produk_csv_h, as in the pass above.
            strsql = "select `trdate`,`to_MSISDN`,`Qty`,modal from trhsrnefb where `branch`=@cab  AND (`trdate` BETWEEN @dtfrom AND @dtto) order by `trno`"
            strcmd1 = New MySqlCommand(strsql, conn1)
            strcmd1.Parameters.AddWithValue("@cab", strcab)
            strcmd1.Parameters.AddWithValue("@dtfrom", strdtfrom)
            strcmd1.Parameters.AddWithValue("@dtto", strdtto)
            reader1 = strcmd1.ExecuteReader()
            While reader1.Read()
                Dim ctdt_time As Date
                ctdt_time = reader1.GetDateTime("trdate")
                cns_product = IIf(IsDBNull(reader1("to_msisdn")) = True, "", reader1("to_msisdn"))
                Dim hrg_md As Decimal = 0
                cns_qty = IIf(IsDBNull(reader1.GetDecimal("qty")) = True, 0, reader1.GetDecimal("qty"))

                hrg_md = IIf(IsDBNull(reader1.GetDecimal("modal")) = True, 0, reader1.GetDecimal("modal"))
                If ctdt_time.ToString("yyyy") < "2013" Then
                    For Each rowx In tb_produk_csv_h.Rows
                        If cns_product.Trim = rowx(0).ToString.Trim Then
                            hrg_md = rowx(2)
                            Exit For
                        End If
                    Next
                End If
                Dim hrg_plus_tld, hrg_plus_sd As Decimal
                hrg_plus_tld = 0
                hrg_plus_sd = 0
                hrg_plus_tld = cns_qty * hrg_md
                Dim ctrecord As Boolean = False
                For Each rowx In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & cns_product & "'", "product")
                    ctrecord = True
                    ' A positive Qty adds to 9/10. A negative Qty is subtracted from 13/14, which
                    ' adds its size; for example, Qty -3 at modal 1000 raises column 13 by 3 and
                    ' column 14 by 3000. A Qty of 0 changes nothing but the recomputed totals.
                    Select Case cns_qty
                        Case Is > 0
                            rowx(9) += cns_qty
                            rowx(10) += (cns_qty * hrg_md)

                        Case Is < 0
                            rowx(13) -= cns_qty
                            rowx(14) -= (cns_qty * hrg_md)
                    End Select
                    If hrg_plus_sd > 0 Then
                        rowx(14) += hrg_plus_sd
                    End If
                    rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                    rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                    Exit For
                Next
            End While
            reader1.Close()
            'faktur pembelian hub cabang
            strsql = "select a.`trno`,a.`ppn_type`,b.`product`,ROUND((((b.`qty`*b.`price`)-b.`disca`)-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` from trhpofa a,trdpofa b where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@cab  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,b.`product`"
            strcmd1 = New MySqlCommand(strsql, conn1)
            strcmd1.Parameters.AddWithValue("@cab", strcab)
            strcmd1.Parameters.AddWithValue("@dtfrom", strdtfrom)
            strcmd1.Parameters.AddWithValue("@dtto", strdtto)
            reader1 = strcmd1.ExecuteReader()
            While reader1.Read()
                Dim cns_total As Decimal
                cns_trno = IIf(IsDBNull(reader1("trno")) = True, "", reader1("trno"))
                cns_ppn_type = IIf(IsDBNull(reader1("ppn_type")) = True, "", reader1("ppn_type"))
                cns_product = IIf(IsDBNull(reader1("product")) = True, "", reader1("product"))
                cns_total = IIf(IsDBNull(reader1("total")) = True, 0, reader1("total"))
                Select Case cns_ppn_type
                    Case "1"
                        cns_total = cns_total * 1.1
                    Case "2"
                    Case "3"
                        cns_total = cns_total * 1.1
                End Select
                Dim ctrecord As Boolean = False
                For Each rowx In tb_pp_beli.Select("pono='" & cns_trno & "' and product='" & cns_product & "'", "pono,product")
                    ctrecord = True
                Next
                If ctrecord = False Then
                    rowx = tb_pp_beli.NewRow
                    rowx(0) = cns_trno
                    rowx(1) = cns_product
                    rowx(2) = cns_total
                    tb_pp_beli.Rows.Add(rowx)
                End If
            End While
            reader1.Close()
            ' Also adds the orders behind receipts of type 001 with jenis_srn 2. This time the
            ' filter is on the order date, not on the receipt date as in the jenis_srn 1 query.
            strsql = "select a.`trno`,a.`ppn_type`,b.`product`,ROUND((((b.`qty`*b.`price`)-b.`disca`)-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` from trhpofa a,trdpofa b,trhsrnfa c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` AND a.`trno`=c.`ref_no` and c.`type`='001' AND c.`jenis_srn`='2' AND c.`branch`=@cab  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,b.`product`"
            strcmd1 = New MySqlCommand(strsql, conn1)
            strcmd1.Parameters.AddWithValue("@cab", strcab)
            strcmd1.Parameters.AddWithValue("@dtfrom", strdtfrom)
            strcmd1.Parameters.AddWithValue("@dtto", strdtto)
            reader1 = strcmd1.ExecuteReader()
            While reader1.Read()
                Dim cns_total As Decimal
                cns_trno = IIf(IsDBNull(reader1("trno")) = True, "", reader1("trno"))
                cns_ppn_type = IIf(IsDBNull(reader1("ppn_type")) = True, "", reader1("ppn_type"))
                cns_product = IIf(IsDBNull(reader1("product")) = True, "", reader1("product"))
                cns_total = IIf(IsDBNull(reader1("total")) = True, 0, reader1("total"))
                Select Case cns_ppn_type
                    Case "1"
                        cns_total = cns_total * 1.1
                    Case "2"
                    Case "3"
                        cns_total = cns_total * 1.1
                End Select
                Dim ctrecord As Boolean = False
                For Each rowx In tb_pp_beli.Select("pono='" & cns_trno & "' and product='" & cns_product & "'", "pono,product")
                    ctrecord = True
                Next
                If ctrecord = False Then
                    rowx = tb_pp_beli.NewRow
                    rowx(0) = cns_trno
                    rowx(1) = cns_product
                    rowx(2) = cns_total
                    tb_pp_beli.Rows.Add(rowx)
                End If
            End While
            reader1.Close()
            'kartu stok/ persediaan
            strsql = "select a.`trdate`,a.`type`,d.category,a.`msisdn`,a.`ref_no`,b.`product`,b.`qty`,c.`desc` from trhsrnfa a left join master_supplier d on (a.`branch`=d.`branch` and a.cd_from=d.code),trdsrnfa b,master_product c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`=3 AND a.`jenis_srn`='2' AND a.`branch`=@cab  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,c.`desc`"
            strcmd1 = New MySqlCommand(strsql, conn1)
            strcmd1.Parameters.AddWithValue("@cab", strcab)
            strcmd1.Parameters.AddWithValue("@dtfrom", strdtfrom)
            strcmd1.Parameters.AddWithValue("@dtto", strdtto)
            reader1 = strcmd1.ExecuteReader()
            While reader1.Read()
                Dim ctdt_time As Date
                cns_reference = IIf(IsDBNull(reader1("ref_no")) = True, "", reader1("ref_no"))
                ctdt_time = reader1.GetDateTime("trdate")
                cns_msisdn = IIf(IsDBNull(reader1("msisdn")) = True, "", reader1("msisdn"))
                cns_category_sup = IIf(IsDBNull(reader1("category")) = True, "", reader1("category"))
                cns_trtype = IIf(IsDBNull(reader1("type")) = True, "", reader1("type"))
                cns_product = IIf(IsDBNull(reader1("product")) = True, "", reader1("product"))
                cns_desc = IIf(IsDBNull(reader1("desc")) = True, "", reader1("desc"))
                cns_qty = IIf(IsDBNull(reader1.GetDecimal("qty")) = True, 0, reader1.GetDecimal("qty"))

                ' Joining the receiving number and product with ';' points the receipt at the SD
                ' or RS child row, or at the row from master_stock_detail1.
                cns_row_product = cns_msisdn & ";" & cns_product
                cns_price_modal = 0
                Select Case cns_trtype
                    Case "001"
                        For Each rowid As DataRow In tb_pp_beli.Select("pono='" & cns_reference & "' and product='" & cns_product & "'", "pono,product")
                            cns_price_modal = rowid(2)
                        Next
                    Case Else
                        '26 Desember 2014
                        Try
                            For Each rowid As DataRow In tb_harga_modal.Select("product='" & cns_product & "'", "product,tgl")
                                Select Case ctdt_time.ToString("yyyyMMdd")
                                    Case rowid(1)
                                        cns_price_modal = rowid(2)
                                        Exit For
                                    Case Is > rowid(1)
                                        cns_price_modal = rowid(2)
                                    Case Is < rowid(1)
                                        Exit For
                                End Select
                            Next
                        Catch ex As Exception

                        End Try
                End Select
                Dim ctrecord As Boolean = False
                For Each rowx In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & cns_row_product & "'", "product")
                    ctrecord = True
                    ' Type 001 goes to 21/22 or 7/8 by supplier category, as elsewhere. Type 003
                    ' always goes to 21/22, and other types go to 9/10. All values use the 1.1
                    ' division.
                    If cns_trtype = "001" Then
                        If cns_category_sup = col_lokasi Then
                            rowx(21) += cns_qty
                            rowx(22) += ((cns_qty * cns_price_modal) / 1.1)
                        Else
                            rowx(7) += cns_qty
                            rowx(8) += ((cns_qty * cns_price_modal) / 1.1)
                        End If
                    ElseIf cns_trtype = "003" Then
                        rowx(21) += cns_qty
                        rowx(22) += ((cns_qty * cns_price_modal) / 1.1)
                    Else
                        rowx(9) += cns_qty
                        rowx(10) += ((cns_qty * cns_price_modal) / 1.1)
                    End If
                    rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                    rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                    Exit For
                Next
                ' A missing key creates a row with a blank column 4, which the final loop splits
                ' on ';' and writes to master_stock_detail1.
                If ctrecord = False Then
                    rowx = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    rowx(18) = 0
                    rowx(3) = cns_row_product
                    If cns_trtype = "001" Then
                        If cns_category_sup = col_lokasi Then
                            rowx(21) += cns_qty
                            rowx(22) += ((cns_qty * cns_price_modal) / 1.1)
                        Else
                            rowx(7) += cns_qty
                            rowx(8) += ((cns_qty * cns_price_modal) / 1.1)
                        End If
                    ElseIf cns_trtype = "003" Then
                        rowx(21) += cns_qty
                        rowx(22) += ((cns_qty * cns_price_modal) / 1.1)
                    Else
                        rowx(9) += cns_qty
                        rowx(10) += ((cns_qty * cns_price_modal) / 1.1)
                    End If
                    rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                    rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(rowx)
                End If
            End While
            reader1.Close()
            'Mutasi IST sevel
            strsql = "select `trdate`,`jenis`,`from_MSISDN`,`to_MSISDN`,`Qty`,`branch1`,modal from trhsinefa where `branch`=@cab  AND (`trdate` BETWEEN @dtfrom AND @dtto) order by `trno`"
            strcmd1 = New MySqlCommand(strsql, conn1)
            strcmd1.Parameters.AddWithValue("@cab", strcab)
            strcmd1.Parameters.AddWithValue("@dtfrom", strdtfrom)
            strcmd1.Parameters.AddWithValue("@dtto", strdtto)
            reader1 = strcmd1.ExecuteReader()
            While reader1.Read()
                Dim ctdt_time As Date
                ctdt_time = reader1.GetDateTime("trdate")
                cns_from_msisdn = IIf(IsDBNull(reader1("from_msisdn")) = True, "", reader1("from_msisdn"))
                cns_to_msisdn = IIf(IsDBNull(reader1("to_msisdn")) = True, "", reader1("to_msisdn"))
                cns_branch1 = IIf(IsDBNull(reader1("branch1")) = True, "", reader1("branch1"))
                cns_trtype = IIf(IsDBNull(reader1("jenis")) = True, "", reader1("jenis"))
                cns_qty = IIf(IsDBNull(reader1.GetDecimal("Qty")) = True, 0, reader1.GetDecimal("Qty"))
                cns_price_modal = 0
                cns_price_modal = IIf(IsDBNull(reader1.GetDecimal("modal")) = True, 0, reader1.GetDecimal("modal"))
                If ctdt_time.ToString("yyyy") < "2013" Then
                    For Each rowx In tb_produk_csv_h.Rows
                        If cns_from_msisdn.Trim = rowx(0).ToString.Trim Then
                            cns_price_modal = rowx(2)
                            Exit For
                        End If
                    Next
                End If
                Dim ctrecord As Boolean = False
                For Each rowx In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & cns_from_msisdn & "'", "product")
                    ctrecord = True
                    ' jenis 1, 2 or 3 books the sending number's row in 23/24; any other value
                    ' books 13/14. Only an existing row is changed.
                    If cns_trtype = "1" Or cns_trtype = "2" Or cns_trtype = "3" Then
                        rowx(23) += cns_qty
                        rowx(24) += ((cns_qty * cns_price_modal))
                    Else
                        rowx(13) += cns_qty
                        rowx(14) += ((cns_qty * cns_price_modal))
                    End If
                    rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                    rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                    Exit For
                Next
                ' When branch1 is this branch and jenis is 1, 2 or 3, the receiving number's
                ' existing row gets the same quantity and value in 21/22, so both ends of a
                ' transfer inside the branch are counted.
                If cns_branch1.Trim = strcab.Trim And (cns_trtype = "1" Or cns_trtype = "2" Or cns_trtype = "3") Then
                    For Each rowx In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & cns_to_msisdn & "'", "product")
                        ctrecord = True
                        If cns_trtype = "1" Or cns_trtype = "2" Or cns_trtype = "3" Then
                            rowx(21) += cns_qty
                            rowx(22) += ((cns_qty * cns_price_modal))
                        Else
                            rowx(9) += cns_qty
                            rowx(10) += ((cns_qty * cns_price_modal))
                        End If
                        rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                        rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                        Exit For
                    Next
                End If
            End While
            reader1.Close()
            'BAYAR INVOICE (Cicilan, Cash and Carry)
            strsql = "select a.`trdate`,a.`type`,a.`disc` as `disc`,b.`from_MSISDN`,b.`Qty`,b.`Bayar`,b.harga_modal from trhinvfa a ,trdinvfb b where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@cab  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`"
            strcmd1 = New MySqlCommand(strsql, conn1)
            strcmd1.Parameters.AddWithValue("@cab", strcab)
            strcmd1.Parameters.AddWithValue("@dtfrom", strdtfrom)
            strcmd1.Parameters.AddWithValue("@dtto", strdtto)
            reader1 = strcmd1.ExecuteReader()
            While reader1.Read()
                Dim ctdt_time As Date
                ctdt_time = reader1.GetDateTime("trdate")
                cns_disc = IIf(IsDBNull(reader1.GetDecimal("disc")) = True, 0, reader1.GetDecimal("disc"))
                cns_trtype = IIf(IsDBNull(reader1("type")) = True, "", reader1("type"))
                cns_from_msisdn = IIf(IsDBNull(reader1("from_MSISDN")) = True, "", reader1("from_MSISDN"))
                cns_qty = IIf(IsDBNull(reader1.GetDecimal("qty")) = True, 0, reader1.GetDecimal("qty"))
                cns_bayar = IIf(IsDBNull(reader1.GetDecimal("bayar")) = True, 0, reader1.GetDecimal("bayar"))
                cns_disca = 0
                cns_price_modal = 0
                cns_price_modal = IIf(IsDBNull(reader1.GetDecimal("harga_modal")) = True, 0, reader1.GetDecimal("harga_modal"))
                If ctdt_time.ToString("yyyy") < "2013" Then
                    For Each rowid As DataRow In tb_produk_csv_h.Rows
                        If cns_from_msisdn.Trim = rowid(0).ToString.Trim Then
                            cns_price_modal = rowid(2)
                            Exit For
                        End If
                    Next
                End If
                'end cari_modal
                tot_mod = (cns_qty * cns_price_modal)
                Dim ctrecord As Boolean = False
                For Each rowx In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & cns_from_msisdn & "'", "product")
                    ctrecord = True
                    If cns_trtype = "005" Then
                        rowx(23) += cns_qty
                        rowx(24) += ((tot_mod))
                    Else
                        rowx(11) += cns_qty
                        rowx(12) += ((tot_mod))
                    End If
                    rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                    rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                    Exit For
                Next
            End While
            reader1.Close()
            'Invoice
            strsql = "select a.`trdate`,a.`type`,a.`fr_msisdn`,a.`to_msisdn`,a.`type`,a.`type_to`,a.`cd_to`,b.`product`,b.`qty`,c.`desc` from trhsinfa a ,trdsinfa b,master_product c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`=3 AND a.`jenis_sin`='2' AND a.`branch`=@cab  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,c.`desc`"
            strcmd1 = New MySqlCommand(strsql, conn1)
            strcmd1.Parameters.AddWithValue("@cab", strcab)
            strcmd1.Parameters.AddWithValue("@dtfrom", strdtfrom)
            strcmd1.Parameters.AddWithValue("@dtto", strdtto)
            reader1 = strcmd1.ExecuteReader()
            While reader1.Read()
                Dim ctdt_time As Date
                ctdt_time = reader1.GetDateTime("trdate")
                cns_product = IIf(IsDBNull(reader1("product")) = True, "", reader1("product"))
                cns_trtype = IIf(IsDBNull(reader1("type")) = True, "", reader1("type"))
                cns_type_to = IIf(IsDBNull(reader1("type_to")) = True, "", reader1("type_to"))
                cns_cd_to = IIf(IsDBNull(reader1("cd_to")) = True, "", reader1("cd_to"))
                cns_desc = IIf(IsDBNull(reader1("desc")) = True, "", reader1("desc"))
                cns_qty = IIf(IsDBNull(reader1.GetDecimal("qty")) = True, 0, reader1.GetDecimal("qty"))
                cns_from_msisdn = IIf(IsDBNull(reader1("fr_msisdn")) = True, "", reader1("fr_msisdn"))
                cns_to_msisdn = IIf(IsDBNull(reader1("to_msisdn")) = True, "", reader1("to_msisdn"))

                cns_row_product = cns_from_msisdn & ";" & cns_product
                cns_price_modal = 0
                Try
                    For Each rowid As DataRow In tb_harga_modal.Select("product='" & cns_product & "'", "product,tgl")
                        Select Case ctdt_time.ToString("yyyyMMdd")
                            Case rowid(1)
                                cns_price_modal = rowid(2)
                                Exit For
                            Case Is > rowid(1)
                                cns_price_modal = rowid(2)
                            Case Is < rowid(1)
                                Exit For
                        End Select
                    Next
                Catch ex As Exception

                End Try
                'end cari_modal
                Dim ctrecord As Boolean = False
                For Each rowx In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & cns_row_product & "'", "product")
                    ctrecord = True
                    ' Types 001, 002 and 003 book the sender in 23/24; any other type books 13/14.
                    If cns_trtype = "001" Or cns_trtype = "002" Or cns_trtype = "003" Then
                        rowx(23) += cns_qty
                        rowx(24) += ((cns_qty * cns_price_modal) / 1.1)
                    Else
                        rowx(13) += cns_qty
                        rowx(14) += ((cns_qty * cns_price_modal) / 1.1)
                    End If
                    rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                    rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                    Exit For
                Next
                ' If the receiver is a branch (type_to 1) whose code equals this branch and the
                ' type is 001, 002 or 003, the receiver's to_msisdn;product row is credited: 001
                ' in 21/22, and 002 or 003 in 9/10. Only an existing receiving row changes, and
                ' this step leaves ctrecord untouched.
                If cns_type_to = "1" And cns_cd_to = strcab And (cns_trtype = "001" Or cns_trtype = "002" Or cns_trtype = "003") Then
                    For Each rowx In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & cns_to_msisdn & ";" & cns_product & "'", "product")
                        If cns_trtype = "001" Then
                            rowx(21) += cns_qty
                            rowx(22) += ((cns_qty * cns_price_modal) / 1.1)
                        Else
                            rowx(9) += cns_qty
                            rowx(10) += ((cns_qty * cns_price_modal) / 1.1)
                        End If
                        rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                        rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                        Exit For
                    Next

                End If
                ' ctrecord is true if the sending row was found; otherwise a new sending row is created.
                If ctrecord = False Then
                    rowx = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    rowx(18) = 0
                    rowx(3) = cns_row_product
                    If cns_trtype = "001" Or cns_trtype = "002" Or cns_trtype = "003" Then
                        rowx(23) += cns_qty
                        rowx(24) += ((cns_qty * cns_price_modal) / 1.1)
                    Else
                        rowx(13) += cns_qty
                        rowx(14) += ((cns_qty * cns_price_modal) / 1.1)
                    End If
                    rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                    rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(rowx)
                End If
            End While
            reader1.Close()
            'Invoice produk fisik
            strsql = "select a.`trdate`,a.`type`,a.`disc` as `disc`,b.`from_MSISDN`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal`,c.`desc` from trhinvfa a,trdinvfc b,master_product c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND a.`branch`=@cab  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,c.`desc`"
            strcmd1 = New MySqlCommand(strsql, conn1)
            strcmd1.Parameters.AddWithValue("@cab", strcab)
            strcmd1.Parameters.AddWithValue("@dtfrom", strdtfrom)
            strcmd1.Parameters.AddWithValue("@dtto", strdtto)
            reader1 = strcmd1.ExecuteReader()
            While reader1.Read()
                Dim ctdt_time As Date
                ctdt_time = reader1.GetDateTime("trdate")
                cns_product = IIf(IsDBNull(reader1("product")) = True, "", reader1("product"))
                cns_desc = IIf(IsDBNull(reader1("desc")) = True, "", reader1("desc"))
                cns_trtype = IIf(IsDBNull(reader1("type")) = True, "", reader1("type"))
                cns_from_msisdn = IIf(IsDBNull(reader1("from_MSISDN")) = True, "", reader1("from_MSISDN"))

                cns_qty = IIf(IsDBNull(reader1.GetDecimal("qty")) = True, 0, reader1.GetDecimal("qty"))
                cns_disc = IIf(IsDBNull(reader1.GetDecimal("disc")) = True, 0, reader1.GetDecimal("disc"))
                cns_disca = IIf(IsDBNull(reader1.GetDecimal("disca")) = True, 0, reader1.GetDecimal("disca"))
                cns_price = IIf(IsDBNull(reader1.GetDecimal("price")) = True, 0, reader1.GetDecimal("price"))
                cns_harga_modal = IIf(IsDBNull(reader1.GetDecimal("harga_modal")) = True, 0, reader1.GetDecimal("harga_modal"))

                cns_row_product = cns_from_msisdn & ";" & cns_product
                cns_price_modal = 0
                ' A positive harga_modal on the line is used as the cost; otherwise the dated
                ' lookup applies, regardless of the invoice date.
                If cns_harga_modal <= 0 Then
                    Try
                        For Each rowid As DataRow In tb_harga_modal.Select("product='" & cns_product & "'", "product,tgl")
                            Select Case ctdt_time.ToString("yyyyMMdd")
                                Case rowid(1)
                                    cns_price_modal = rowid(2)
                                    Exit For
                                Case Is > rowid(1)
                                    cns_price_modal = rowid(2)
                                Case Is < rowid(1)
                                    Exit For
                            End Select
                        Next
                    Catch ex As Exception

                    End Try

                Else
                    cns_price_modal = cns_harga_modal
                End If
                'end cari_modal
                tot_mod = (cns_qty * cns_price_modal) / 1.1
                Dim ctrecord As Boolean = False
                For Each rowx In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & cns_row_product & "'", "product")
                    ctrecord = True
                    ' Type 005 goes to 23/24 as an outgoing-to-hub amount; other types go to 11/12
                    ' as sales.
                    If cns_trtype = "005" Then
                        rowx(23) += cns_qty
                        rowx(24) += (tot_mod)
                    Else
                        rowx(11) += cns_qty
                        rowx(12) += (tot_mod)
                    End If
                    rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                    rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                    Exit For
                Next
                If ctrecord = False Then
                    rowx = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    rowx(18) = 0
                    rowx(3) = cns_row_product
                    If cns_trtype = "005" Then
                        rowx(23) += cns_qty
                        rowx(24) += ((tot_mod))
                    Else
                        rowx(11) += cns_qty
                        rowx(12) += ((tot_mod))
                    End If
                    rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                    rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(rowx)
                End If
            End While
            reader1.Close()
            'pembayaran invoice sevel pulsa
            strsql = "select `trdate`,`jenis`,`produk`,`rp` from trhsinefb where `branch`=@cab  AND (`trdate` BETWEEN @dtfrom AND @dtto) order by `trno`"
            strcmd1 = New MySqlCommand(strsql, conn1)
            strcmd1.Parameters.AddWithValue("@cab", strcab)
            strcmd1.Parameters.AddWithValue("@dtfrom", strdtfrom)
            strcmd1.Parameters.AddWithValue("@dtto", strdtto)
            reader1 = strcmd1.ExecuteReader()
            While reader1.Read()
                Dim ctdt_time As Date
                ctdt_time = reader1.GetDateTime("trdate")
                cns_product = IIf(IsDBNull(reader1("produk")) = True, "", reader1("produk"))
                cns_trtype = IIf(IsDBNull(reader1("jenis")) = True, "", reader1("jenis"))
                cns_qty = IIf(IsDBNull(reader1.GetDecimal("rp")) = True, 0, reader1.GetDecimal("rp"))
                cns_price_modal = 0
                Dim ctrecord As Boolean = False
                For Each rowx In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & cns_product & "'", "product")
                    ctrecord = True
                    rowx(13) += 0
                    rowx(14) += (cns_qty / 1.1)
                    rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                    rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                    Exit For
                Next
            End While
            reader1.Close()
            ' Reads the same trhsinefb rows again. For jenis 1 the key is produk; otherwise it is
            ' produk followed directly by produk1 when produk1 is not blank. This pass adds the
            ' full rp to column 14, so a jenis 1 key found here also received rp/1.1 in the pass
            ' above.
            strsql = "select `trdate`,`jenis`,`produk`,`produk1`,`rp` from trhsinefb where `branch`=@cab  AND (`trdate` BETWEEN @dtfrom AND @dtto) order by `trno`"
            strcmd1 = New MySqlCommand(strsql, conn1)
            strcmd1.Parameters.AddWithValue("@cab", strcab)
            strcmd1.Parameters.AddWithValue("@dtfrom", strdtfrom)
            strcmd1.Parameters.AddWithValue("@dtto", strdtto)
            reader1 = strcmd1.ExecuteReader()
            While reader1.Read()
                Dim ctdt_time As Date
                ctdt_time = reader1.GetDateTime("trdate")
                cns_trtype = IIf(IsDBNull(reader1("jenis")) = True, "", reader1("jenis"))
                cns_product = IIf(IsDBNull(reader1("produk")) = True, "", reader1("produk"))
                cns_from_product = IIf(IsDBNull(reader1("produk1")) = True, "", reader1("produk1"))
                cns_qty = IIf(IsDBNull(reader1.GetDecimal("rp")) = True, 0, reader1.GetDecimal("rp"))
                cns_price_modal = 0
                If cns_trtype = "1" Then
                    cns_row_product = cns_product
                Else
                    cns_row_product = cns_product
                    If cns_from_product.Trim <> "" Then
                        cns_row_product = cns_product & cns_from_product
                    End If
                End If
                Dim ctrecord As Boolean = False
                For Each rowx In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & cns_row_product & "'", "product")
                    ctrecord = True
                    rowx(13) += 0
                    rowx(14) += (cns_qty)
                    rowx(15) = rowx(5) + rowx(7) + rowx(9) + rowx(21) - (rowx(11) + rowx(13) + rowx(23))
                    rowx(16) = rowx(6) + rowx(8) + rowx(10) + rowx(22) - (rowx(12) + rowx(14) + rowx(24))
                    Exit For
                Next
            End While
            reader1.Close()
            ' The write-back starts here: rtb gathers one statement for each row whose description
            ' column 4 is blank. Rows tagged tld, sd or rs, the TLD children, and rows first
            ' created with a description are left out.
            rtb.Text = ""
            For Each rowx In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                cns_lokasi = rowx(1)
                cns_colly = rowx(2)
                cns_product = rowx(3)
                cns_qty = rowx(15)
                cns_bayar = rowx(16)
                If rowx(4).ToString.Trim = "" Then
                    'UPDATE MASTER STOCK DETAIL
                    If cns_product.Contains(";") = True Then
                        Dim awal As String()
                        awal = cns_product.Split(";")
                        ' A key with more than one ';' still uses only its first two parts; a key
                        ' that splits into fewer parts writes nothing.
                        If awal.Count >= 2 Then
                            rtb.AppendText(" update master_stock_detail1 set `qty`=" & cns_qty.ToString(System.Globalization.CultureInfo.InvariantCulture) & " where `branch`='" & MySqlHelper.EscapeString(strcab) & "' and `product`='" & MySqlHelper.EscapeString(awal(1)) & "' and `msisdn`='" & MySqlHelper.EscapeString(awal(0)) & "'; " & vbNewLine)
                        End If
                    Else
                        rtb.AppendText(" update master_stock_detail set `qty`=" & cns_qty.ToString(System.Globalization.CultureInfo.InvariantCulture) & " where `branch`='" & MySqlHelper.EscapeString(strcab) & "' and `location`='" & MySqlHelper.EscapeString(cns_lokasi) & "' and `product`='" & MySqlHelper.EscapeString(cns_product) & "' and `colli`='" & MySqlHelper.EscapeString(cns_colly) & "'; " & vbNewLine)
                    End If
                End If
            Next
            ' An error in this batch is shown, and the saldo writes below still run.
            If rtb.Text.Trim <> "" Then
                Try
                    ' The statements and a trailing commit run as one multi-statement command with
                    ' a 1000-second timeout.
                    strcmd1 = New MySqlCommand((rtb.Text) & vbNewLine & " commit; ", conn1)
                    strcmd1.CommandTimeout = 1000
                    strcmd1.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show("Error Code " & ex.Message)
                End Try
            End If
            rtb.Text = ""
            ' Rows tagged "tld" set saldo in master_sev_tld from column 15, keyed by the msisdn in
            ' column 3. Unlike the stock batch, a failure here is not caught locally: it leaves
            ' through the outer handler, and the sd and rs batches do not run.
            For Each rowx In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                cns_product = rowx(3)
                cns_qty = rowx(15)
                cns_bayar = rowx(16)
                If rowx(4) = "tld" Then
                    rtb.Text = rtb.Text & " update master_sev_tld set `saldo`=" & cns_qty.ToString(System.Globalization.CultureInfo.InvariantCulture) & " where `branch`='" & MySqlHelper.EscapeString(strcab) & "' and `msisdn`='" & MySqlHelper.EscapeString(cns_product) & "'; " & vbNewLine
                End If
            Next
            If rtb.Text <> "" Then
                strcmd1 = New MySqlCommand((rtb.Text) & " commit;", conn1)
                strcmd1.CommandTimeout = 1000
                strcmd1.ExecuteNonQuery()
            End If
            rtb.Text = ""
            For Each rowx In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                cns_product = rowx(3)
                cns_qty = rowx(15)
                cns_bayar = rowx(16)
                ' Rows tagged "sd" get the same saldo write into master_sev_sd, built and executed
                ' as a separate batch after the tld one.
                If rowx(4) = "sd" Then
                    rtb.Text = rtb.Text & " update master_sev_sd set `saldo`=" & cns_qty.ToString(System.Globalization.CultureInfo.InvariantCulture) & " where `branch`='" & MySqlHelper.EscapeString(strcab) & "' and `msisdn`='" & MySqlHelper.EscapeString(cns_product) & "'; " & vbNewLine
                End If
            Next
            If rtb.Text <> "" Then
                strcmd1 = New MySqlCommand((rtb.Text) & " commit;", conn1)
                strcmd1.CommandTimeout = 1000
                strcmd1.ExecuteNonQuery()
            End If
            rtb.Text = ""
            For Each rowx In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                cns_product = rowx(3)
                cns_qty = rowx(15)
                cns_bayar = rowx(16)
                ' Rows tagged "rs" get the same saldo write into master_sev_rs as the last batch.
                If rowx(4) = "rs" Then
                    rtb.Text = rtb.Text & " update master_sev_rs set `saldo`=" & cns_qty.ToString(System.Globalization.CultureInfo.InvariantCulture) & " where `branch`='" & MySqlHelper.EscapeString(strcab) & "' and `msisdn`='" & MySqlHelper.EscapeString(cns_product) & "'; " & vbNewLine
                End If
            Next
            If rtb.Text <> "" Then
                strcmd1 = New MySqlCommand((rtb.Text) & " commit;", conn1)
                strcmd1.CommandTimeout = 1000
                strcmd1.ExecuteNonQuery()
            End If
        Catch ex As Exception
            ' Any other failure, including one in the saldo batches, is reported in a message box.
            ' Batches that already ran are not undone here.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' The connection is closed after the Try block on both the success path and the error
        ' path.
        conn1.Close()
    End Sub

End Class
