' Builds per-product stock totals for a region report by running five MySQL queries in sequence
' over one connection and merging the results into the form's DtPersediaanGlobal table. The first
' two queries fill a local lookup, DtTmp, with one per-unit value per PO key and product; the last
' query reads that lookup for receipts of type "001", so the order of the passes matters.
' Stock-detail and sales rows add into columns 5 and 6, while receipts are routed by date and type
' into columns 5/6, 7/8, 9/10 or 21/22. After each change the running closing figures in columns
' 15 and 16 are recomputed. Choosing "all" in CBoRegion drops the region filter from every query.
Imports MySql.Data
Imports MySql.Data.MySqlClient

Partial Public Class FrmInvPersediaanPrint
    Inherits Form

    ''' <summary>
    ''' Reads the selected region and date range from the form, adds into whatever rows
    ''' DtPersediaanGlobal already holds, and reads the form's DtProductPrc and DtSupplierCab tables
    ''' during the receipt pass.
    ''' </summary>
    Sub P_RegionmasukNew()
        Dim Mysqlconn As MySqlConnection
        Mysqlconn = New MySqlConnection
        ' The connection is opened inside the Try below, so the Finally block closes it even if a
        ' query or a row update throws.
        Mysqlconn = F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim StrSql, tgl1, tgl2, tglmulai As String
        Dim Criteria As Date
        tgl1 = DTPTgl1.Value.ToString("yyyy-MM-dd")

        ' The second cell of the selected period row gives the period start; tglmulai becomes the
        ' earlier of that and DTPTgl1. For example, if the period starts on the 1st and DTPTgl1 is
        ' the 15th, the queries start on the 1st; if DTPTgl1 is earlier than the period start,
        ' DTPTgl1 wins.
        Criteria = CDate(CboPeriod.ActiveRow.Cells(1).Value)
        tglmulai = Criteria.ToString("yyyy-MM-dd")
        If Criteria.Date > DTPTgl1.Value.Date Then
            tglmulai = DTPTgl1.Value.ToString("yyyy-MM-dd")
        End If
        ' tglmulai and tgl2 are passed as yyyy-MM-dd strings, which MySQL compares correctly
        ' against the date columns in BETWEEN.
        tgl2 = DTPTgl2.Value.ToString("yyyy-MM-dd")
        ' DtTmp maps a PO key (branch followed by trno) plus product to one value in column harga;
        ' column harga is Decimal and defaults to 0.
        Dim DtTmp As New DataTable
        Dim DtPo As New DataColumn
        Dim DtPrd As New DataColumn
        Dim DtVal As New DataColumn
        DtPo.ColumnName = "pono"
        DtPrd.ColumnName = "product"
        DtVal.ColumnName = "harga"
        With DtVal
            .DataType = Type.GetType("System.Decimal")
            .DefaultValue = 0
        End With
        With DtTmp.Columns
            .Add(DtPo)
            .Add(DtPrd)
            .Add(DtVal)
        End With

        Dim DrDet As DataRow
        Dim DrTmp As DataRow
        Dim DrCekTmp As Boolean
        Dim DrTmpGbg As DataRow
        Dim DrGbg As DataRow
        Dim DrCekGbg As Boolean
        Dim branch, supplier, StrType, product, desc As String
        Dim qty, harga, hargabeli As Decimal
        Dim MyRead As MySqlClient.MySqlDataReader = Nothing
        Dim sqlcmd As MySqlClient.MySqlCommand
        Dim trdate As Date
        Dim tgltmp, StrTmp, brancht As String
        Dim Cek As Boolean
        Dim DrPrice, DrCab As DataRow
        StrTmp = ""
        Try
        Mysqlconn.Open()
        '---PO Masuk-----
        '===Dtline PO Masuk===
        If CBoRegion.Text.ToLower.Trim = "all" Then
            ' The per-unit value is line amount less line discount, less the header percentage
            ' disc of that, divided by qty and rounded to 2 places. Example: qty 10, price 100,
            ' disca 50, disc 10 gives 1000-50=950, minus 95 is 855, divided by 10 gives 85.5.
            StrSql = "select a.branch,a.`trno`,a.`ppn_type`,b.`product`,ROUND((((b.`qty`*b.`price`)-b.`disca`)-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` from trhpofa a,trdpofa b,`master_region_detail` c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`kd_branch` AND (a.`trdate` BETWEEN @tglmulai AND @tgl2) order by a.branch,a.`trno`,b.`product`"
        Else
            StrSql = "select a.branch,a.`trno`,a.`ppn_type`,b.`product`,ROUND((((b.`qty`*b.`price`)-b.`disca`)-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` from trhpofa a,trdpofa b,`master_region_detail` c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`kd_branch` AND c.`kd_region`=@region " & _
" AND (a.`trdate` BETWEEN @tglmulai AND @tgl2) order by a.branch,a.`trno`,b.`product`"
        End If

        sqlcmd = New MySqlClient.MySqlCommand(StrSql, Mysqlconn)
        ' @region is added in both branches; the "all" query has no @region placeholder, so the
        ' value goes unused there.
        sqlcmd.Parameters.AddWithValue("@region", CBoRegion.Text)
        sqlcmd.Parameters.AddWithValue("@tglmulai", tglmulai)
        sqlcmd.Parameters.AddWithValue("@tgl2", tgl2)
        MyRead = sqlcmd.ExecuteReader
        Do While MyRead.Read
            ' The key joins branch and trno with no separator, e.g. "B01" and "123" become
            ' "B01123"; the receipt pass later rebuilds the same shape from branch and ref_no.
            branch = IIf(IsDBNull(MyRead.Item("branch")) = True, "", MyRead.Item("branch")) & _
            IIf(IsDBNull(MyRead.Item("trno")) = True, "", MyRead.Item("trno"))
            StrType = IIf(IsDBNull(MyRead.Item("ppn_type")) = True, "", MyRead.Item("ppn_type"))
            product = IIf(IsDBNull(MyRead.Item("product")) = True, "", MyRead.Item("product"))
            harga = IIf(IsDBNull(MyRead.Item("total")) = True, 0, MyRead.Item("total"))
            ' Types "1" and "3" raise the value by 10% (85.5 becomes 94.05); type "2" and any
            ' other value keep it unchanged.
            Select Case StrType
                Case "1"
                    harga = harga * 1.1  'PPN 
                Case "2"
                    'Include
                Case "3"
                    harga = harga * 1.1
            End Select

            DrCekTmp = False
            ' Only the first row seen for a pono and product pair is stored; later rows with the
            ' same pair are skipped, so each key has at most one harga.
            For Each DrDet In DtTmp.Select("pono='" & branch & "' and product='" & product & "'", "pono,product")
                DrCekTmp = True
            Next
            If DrCekTmp = False Then
                DrTmp = DtTmp.NewRow
                DrTmp(0) = branch
                DrTmp(1) = product
                DrTmp(2) = harga
                DtTmp.Rows.Add(DrTmp)
            End If


        Loop
        MyRead.Close()

        'Receive From OUtlet
        If CBoRegion.Text.ToLower.Trim = "all" Then
            ' Same per-unit formula, limited to PO lines that a trhsrnfa row of type '001' and
            ' jenis_srn '1' references through ref_no, filtered by that receipt's date. This picks
            ' up POs dated outside the range whose receipt falls inside it.
            StrSql = "select a.branch,a.`trno`,a.`ppn_type`,b.`product`,ROUND((((b.`qty`*b.`price`)-b.`disca`)-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` from trhpofa a,trdpofa b,trhsrnfa c,`master_region_detail` d where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` AND a.`trno`=c.`ref_no` and c.`type`='001' AND c.`jenis_srn`='1' AND a.`branch`=d.`kd_branch`  AND (c.`trdate` BETWEEN @tglmulai AND @tgl2) order by a.`branch`,a.`trno`,b.`product`"
        Else
            StrSql = "select a.branch,a.`trno`,a.`ppn_type`,b.`product`,ROUND((((b.`qty`*b.`price`)-b.`disca`)-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` from trhpofa a,trdpofa b,trhsrnfa c,`master_region_detail` d where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` AND a.`trno`=c.`ref_no` and c.`type`='001' AND c.`jenis_srn`='1' AND a.`branch`=d.`kd_branch` AND d.`kd_region`=@region" & _
" AND (c.`trdate` BETWEEN @tglmulai AND @tgl2) order by a.`branch`,a.`trno`,b.`product`"
        End If
        sqlcmd = New MySqlClient.MySqlCommand(StrSql, Mysqlconn)
        sqlcmd.Parameters.AddWithValue("@region", CBoRegion.Text)
        sqlcmd.Parameters.AddWithValue("@tglmulai", tglmulai)
        sqlcmd.Parameters.AddWithValue("@tgl2", tgl2)
        MyRead = sqlcmd.ExecuteReader
        Do While MyRead.Read
            branch = IIf(IsDBNull(MyRead.Item("branch")) = True, "", MyRead.Item("branch")) & _
            IIf(IsDBNull(MyRead.Item("trno")) = True, "", MyRead.Item("trno"))
            StrType = IIf(IsDBNull(MyRead.Item("ppn_type")) = True, "", MyRead.Item("ppn_type"))
            product = IIf(IsDBNull(MyRead.Item("product")) = True, "", MyRead.Item("product"))
            harga = IIf(IsDBNull(MyRead.Item("total")) = True, 0, MyRead.Item("total"))
            Select Case StrType
                Case "1"
                    harga = harga * 1.1  'PPN 
                Case "2"
                    'Include
                Case "3"
                    harga = harga * 1.1
            End Select

            DrCekTmp = False
            ' The duplicate check keeps entries already stored by the first pass, so a PO found by
            ' both queries keeps its first value.
            For Each DrDet In DtTmp.Select("pono='" & branch & "' and product='" & product & "'", "pono,product")
                DrCekTmp = True
            Next
            If DrCekTmp = False Then
                DrTmp = DtTmp.NewRow
                DrTmp(0) = branch
                DrTmp(1) = product
                DrTmp(2) = harga
                DtTmp.Rows.Add(DrTmp)
            End If


        Loop
        MyRead.Close()
        ' Stock Transaction
        If CBoRegion.Text.ToLower.Trim = "all" Then
            ' Reads current stock quantity bbq and value bbq_rp for every branch and product in
            ' the region, excluding category 3; this query has no date filter.
            StrSql = "select a.`branch`,a.`product`,a.`bbq`,a.`bbq_rp`,b.`desc` from master_stock_detail a,master_product b,`master_region_detail` c where  a.`product`= b.`product` AND b.`category`<>3 and a.`branch`=c.`kd_branch` order by a.`branch`,b.`desc`"
        Else
            StrSql = "select a.`branch`,a.`product`,a.`bbq`,a.`bbq_rp`,b.`desc` from master_stock_detail a,master_product b,`master_region_detail` c where  a.`product`= b.`product` AND b.`category`<>3 and a.`branch`=c.`kd_branch` AND c.`kd_region`=@region order by a.`branch`,b.`desc`"
        End If
        sqlcmd = New MySqlClient.MySqlCommand(StrSql, Mysqlconn)
        sqlcmd.Parameters.AddWithValue("@region", CBoRegion.Text)
        MyRead = sqlcmd.ExecuteReader
        Do While MyRead.Read
            product = IIf(IsDBNull(MyRead.Item("product")) = True, "", MyRead.Item("product"))
            desc = IIf(IsDBNull(MyRead.Item("desc")) = True, "", MyRead.Item("desc"))
            qty = IIf(IsDBNull(MyRead.GetDecimal("bbq")) = True, 0, MyRead.GetDecimal("bbq"))
            hargabeli = IIf(IsDBNull(MyRead.GetDecimal("bbq_rp")) = True, 0, MyRead.GetDecimal("bbq_rp"))
            harga = 0
            DrCekGbg = False
            ' The match is on trimmed product code only, not on branch, so every branch in the
            ' region merges into one row per product.
            For Each DrTmpGbg In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                If DrTmpGbg(3).ToString.Trim = product.Trim Then
                    DrCekGbg = True
                    DrTmpGbg(5) += qty
                    DrTmpGbg(6) += hargabeli

                    ' Closing figure is the sum of columns 5, 7, 9 and 21 less columns 11, 13 and
                    ' 23; e.g. 10+4+1+2-(3+0+1)=13. Column 16 applies the same pattern to the
                    ' value columns.
                    DrTmpGbg(15) = DrTmpGbg(5) + DrTmpGbg(7) + DrTmpGbg(9) + DrTmpGbg(21) - (DrTmpGbg(11) + DrTmpGbg(13) + DrTmpGbg(23)) ' End
                    DrTmpGbg(16) = DrTmpGbg(6) + DrTmpGbg(8) + DrTmpGbg(10) + DrTmpGbg(22) - (DrTmpGbg(12) + DrTmpGbg(14) + DrTmpGbg(24)) ' End
                    Exit For
                End If
            Next
            If DrCekGbg = False Then
                ' A new row takes the company, period and branch-combo text in columns 0 to 2,
                ' sets column 18 to 0, and stores product and description in columns 3 and 4.
                DrGbg = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                DrGbg(0) = strcompany
                DrGbg(1) = strperiod
                DrGbg(2) = CboBra.Text
                DrGbg(18) = 0
                DrGbg(3) = product
                DrGbg(4) = desc
                DrGbg(5) += qty
                DrGbg(6) += hargabeli

                DrGbg(15) = DrGbg(5) + DrGbg(7) + DrGbg(9) + DrGbg(21) - (DrGbg(11) + DrGbg(13) + DrGbg(23)) ' End
                DrGbg(16) = DrGbg(6) + DrGbg(8) + DrGbg(10) + DrGbg(22) - (DrGbg(12) + DrGbg(14) + DrGbg(24)) ' End
                DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(DrGbg)
            End If
        Loop
        MyRead.Close()

        'PenjualanOutlet
        If CBoRegion.Text.ToLower.Trim = "all" Then
            ' Reads sales lines in the date range for the region, excluding category 3, ordered by
            ' branch, trno and description.
            StrSql = "select a.`branch`,a.`trdate`,b.`product`,b.`qty`,b.`price`,c.`desc` from trhsafa a,trdsafa b,master_product c,`master_region_detail` d where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` and a.`branch`=d.`kd_branch` AND c.`category`<>3 AND (a.`trdate` BETWEEN @tglmulai AND @tgl2) order by a.`branch`,a.`trno`,c.`desc`"
        Else
            StrSql = "select a.`branch`,a.`trdate`,b.`product`,b.`qty`,b.`price`,c.`desc` from trhsafa a,trdsafa b,master_product c,`master_region_detail` d where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` and a.`branch`=d.`kd_branch` AND c.`category`<>3 AND d.`kd_region`=@region" & _
" AND (a.`trdate` BETWEEN @tglmulai AND @tgl2) order by a.`branch`,a.`trno`,c.`desc`"
        End If
        sqlcmd = New MySqlClient.MySqlCommand(StrSql, Mysqlconn)
        sqlcmd.Parameters.AddWithValue("@region", CBoRegion.Text)
        sqlcmd.Parameters.AddWithValue("@tglmulai", tglmulai)
        sqlcmd.Parameters.AddWithValue("@tgl2", tgl2)
        MyRead = sqlcmd.ExecuteReader
        Do While MyRead.Read
            trdate = MyRead.GetDateTime("trdate")
            product = IIf(IsDBNull(MyRead.Item("product")) = True, "", MyRead.Item("product"))
            desc = IIf(IsDBNull(MyRead.Item("desc")) = True, "", MyRead.Item("desc"))
            qty = IIf(IsDBNull(MyRead.GetDecimal("qty")) = True, 0, MyRead.GetDecimal("qty"))
            hargabeli = IIf(IsDBNull(MyRead.GetDecimal("price")) = True, 0, MyRead.GetDecimal("price"))
            Cek = False
            For Each DrTmp In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                If DrTmp(3).ToString.Trim = product.Trim Then
                    Cek = True
                    ' Sales quantity is added to column 5, and qty times price divided by 1.1 to
                    ' column 6; e.g. qty 2 at 110 adds 200.
                    DrTmp(5) += qty
                    DrTmp(6) += (qty * hargabeli) / 1.1
                    DrTmp(15) = DrTmp(5) + DrTmp(7) + DrTmp(9) + DrTmp(21) - (DrTmp(11) + DrTmp(13) + DrTmp(23)) ' End
                    DrTmp(16) = DrTmp(6) + DrTmp(8) + DrTmp(10) + DrTmp(22) - (DrTmp(12) + DrTmp(14) + DrTmp(24)) ' End
                    Exit For
                End If
            Next
            If Cek = False Then
                DrGbg = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                DrGbg(0) = strcompany
                DrGbg(1) = strperiod
                DrGbg(2) = CboBra.Text
                DrGbg(18) = 0
                DrGbg(3) = product
                DrGbg(4) = desc
                DrGbg(5) += qty
                DrGbg(6) += (qty * hargabeli) / 1.1

                DrGbg(15) = DrGbg(5) + DrGbg(7) + DrGbg(9) + DrGbg(21) - (DrGbg(11) + DrGbg(13) + DrGbg(23)) ' End
                DrGbg(16) = DrGbg(6) + DrGbg(8) + DrGbg(10) + DrGbg(22) - (DrGbg(12) + DrGbg(14) + DrGbg(24)) ' End
                DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(DrGbg)
            End If
        Loop
        MyRead.Close()
        'Receive From Supplier
        'Bawa pica Harga   
        If CBoRegion.Text.ToLower.Trim = "all" Then
            ' Reads received lines with jenis_srn '1' in the range; the left join keeps receipts
            ' without a matching supplier, whose category then reads as an empty string.
            StrSql = "select a.`branch`,a.`trdate`,a.`type`,d.category,a.`ref_no`,b.`product`,b.`qty`,c.`desc`,b.price from trhsrnfa a left join master_supplier d on (a.`branch`=d.`branch` and a.cd_from=d.code),trdsrnfa b,master_product c,`master_region_detail` e where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`<>3 AND a.`jenis_srn`='1' AND a.`branch`=e.`kd_branch`  AND (a.`trdate` BETWEEN @tglmulai AND @tgl2) order by a.`branch`,a.`trno`,c.`desc`"
        Else
            StrSql = "select a.`branch`,a.`trdate`,a.`type`,d.category,a.`ref_no`,b.`product`,b.`qty`,c.`desc`,b.price from trhsrnfa a left join master_supplier d on (a.`branch`=d.`branch` and a.cd_from=d.code),trdsrnfa b,master_product c,`master_region_detail` e where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`<>3 AND a.`jenis_srn`='1' AND a.`branch`=e.`kd_branch` AND e.`kd_region`=@region" & _
" AND (a.`trdate` BETWEEN @tglmulai AND @tgl2) order by a.`branch`,a.`trno`,c.`desc`"
        End If
        sqlcmd = New MySqlClient.MySqlCommand(StrSql, Mysqlconn)
        sqlcmd.Parameters.AddWithValue("@region", CBoRegion.Text)
        sqlcmd.Parameters.AddWithValue("@tglmulai", tglmulai)
        sqlcmd.Parameters.AddWithValue("@tgl2", tgl2)
        MyRead = sqlcmd.ExecuteReader
        Do While MyRead.Read
            branch = IIf(IsDBNull(MyRead.Item("branch")) = True, "", MyRead.Item("branch"))
            ' brancht rebuilds the DtTmp key from branch and ref_no, so a type "001" receipt finds
            ' the per-unit value of the PO it references.
            brancht = branch & IIf(IsDBNull(MyRead.Item("ref_no")) = True, "", MyRead.Item("ref_no"))
            trdate = MyRead.GetDateTime("trdate")
            StrType = IIf(IsDBNull(MyRead.Item("type")) = True, "", MyRead.Item("type"))
            supplier = IIf(IsDBNull(MyRead.Item("category")) = True, "", MyRead.Item("category"))
            product = IIf(IsDBNull(MyRead.Item("product")) = True, "", MyRead.Item("product"))
            desc = IIf(IsDBNull(MyRead.Item("desc")) = True, "", MyRead.Item("desc"))
            qty = IIf(IsDBNull(MyRead.GetDecimal("qty")) = True, 0, MyRead.GetDecimal("qty"))
            hargabeli = 0
            ' The first Select decides hargabeli; it stays 0 when no source supplies a value.
            Select Case StrType

                Case "001" 'Sub Cabang

                    ' At most one DtTmp row can match because of the duplicate check, so hargabeli
                    ' becomes that row's harga, or stays 0 if the PO was not found.
                    For Each DrDet In DtTmp.Select("pono='" & brancht & "' and product='" & product & "'", "pono,product")
                        hargabeli = DrDet(2)
                    Next


                Case Else
                    ' Both sides are yyyyMMdd strings, so the text comparison orders them the same
                    ' way as dates.
                    If trdate.ToString("yyyyMMdd") < "20140401" Then
                        'Bawa Pica Harga
                        Try
                            ' Rows for branch plus product are walked in tgl order: an equal tgl
                            ' takes its price and stops, an earlier tgl keeps overwriting, and a
                            ' later tgl stops the walk. Thus the price comes from the latest tgl
                            ' not after trdate; with tgl rows for the 1st, 10th and 20th and a
                            ' trdate on the 15th, the 10th's price is used.
                            For Each DrPrice In DtProductPrc.Select("product='" & branch & product.Replace("'", "''") & "'", "product,tgl")
                                tgltmp = trdate.ToString("yyyyMMdd")
                                If tgltmp = DrPrice(1) Then
                                    hargabeli = DrPrice(2)
                                    Exit For
                                ElseIf tgltmp > DrPrice(1) Then
                                    hargabeli = DrPrice(2)
                                ElseIf tgltmp < DrPrice(1) Then
                                    Exit For
                                End If
                            Next
                        Catch ex As Exception

                        End Try
                        Exit Select
                    Else
                        ' On or after the cutoff, the receipt line's own price is used.
                        hargabeli = IIf(IsDBNull(MyRead.GetDecimal("price")) = True, 0, MyRead.GetDecimal("price"))
                    End If

            End Select

            ' The listed types are split further by date and type; every other type goes to the
            ' opening columns or to columns 9/10.
            Select Case StrType
                Case "001", "002", "004", "006", "007", "012" 'Sub Cabang
                    'Kira Kira Pengiriman Disub Cabang

                    Cek = False
                    For Each DrTmp In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                        If DrTmp(3).ToString.Trim = product.Trim Then
                            Cek = True
                            ' Receipts dated before DTPTgl1 can appear because tglmulai may be
                            ' earlier; they count as opening stock in columns 5 and 6.
                            If trdate < DTPTgl1.Value.Date Then
                                DrTmp(5) += qty
                                DrTmp(6) += (qty * hargabeli) / 1.1
                            Else
                                If StrType = "001" Then 'Sub Cabang
                                    StrTmp = ""
                                    ' StrTmp takes column 1 of the first DtSupplierCab row for
                                    ' this branch, or stays empty when there is none; an empty
                                    ' StrTmp then matches a receipt whose supplier category is
                                    ' missing.
                                    For Each DrCab In DtSupplierCab.Select("cabang='" & branch & "'", "cabang")
                                        StrTmp = DrCab(1)
                                        Exit For
                                    Next
                                    ' A matching supplier category sends the receipt to columns
                                    ' 21/22; otherwise it goes to columns 7/8.
                                    If supplier = StrTmp Then
                                        DrTmp(21) += qty
                                        DrTmp(22) += (qty * hargabeli) / 1.1
                                    Else
                                        DrTmp(7) += qty
                                        DrTmp(8) += (qty * hargabeli) / 1.1
                                    End If
                                ElseIf StrType = "006" Then 'ReturJual
                                    'Sub Cabang

                                    DrTmp(21) += qty
                                    DrTmp(22) += (qty * hargabeli) / 1.1
                                Else 'Hilang+Koreksi+ReturBeli
                                    ' Types "002", "004", "007" and "012" dated in range add to
                                    ' columns 9 and 10.
                                    DrTmp(9) += qty
                                    DrTmp(10) += (qty * hargabeli) / 1.1

                                End If

                            End If
                            ' The closing totals are recomputed after every receipt so that
                            ' columns 15 and 16 stay consistent with the partial sums.
                            DrTmp(15) = DrTmp(5) + DrTmp(7) + DrTmp(9) + DrTmp(21) - (DrTmp(11) + DrTmp(13) + DrTmp(23)) ' End
                            DrTmp(16) = DrTmp(6) + DrTmp(8) + DrTmp(10) + DrTmp(22) - (DrTmp(12) + DrTmp(14) + DrTmp(24)) ' End
                            Exit For
                        End If
                    Next

                    If Cek = False Then
                        DrGbg = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        DrGbg(0) = strcompany
                        DrGbg(1) = strperiod
                        DrGbg(2) = CboBra.Text
                        DrGbg(18) = 0
                        DrGbg(3) = product
                        DrGbg(4) = desc
                        ' This branch for a new row mirrors the existing-row logic above, so both
                        ' paths must be changed together.
                        If trdate < DTPTgl1.Value.Date Then
                            DrGbg(5) += qty
                            DrGbg(6) += (qty * hargabeli) / 1.1

                        Else

                            If StrType = "001" Then 'Sub Cabang
                                StrTmp = ""
                                For Each DrCab In DtSupplierCab.Select("cabang='" & branch & "'", "cabang")

                                    StrTmp = DrCab(1)
                                    Exit For
                                Next
                                If supplier = StrTmp Then
                                    DrGbg(21) += qty
                                    DrGbg(22) += (qty * hargabeli) / 1.1
                                Else
                                    DrGbg(7) += qty
                                    DrGbg(8) += (qty * hargabeli) / 1.1
                                End If
                            ElseIf StrType = "006" Then 'ReturJual
                                'Sub Cabang

                                DrGbg(21) += qty
                                DrGbg(22) += (qty * hargabeli) / 1.1
                            Else
                                DrGbg(9) += qty
                                DrGbg(10) += (qty * hargabeli) / 1.1

                            End If
                        End If

                        DrGbg(15) = DrGbg(5) + DrGbg(7) + DrGbg(9) + DrGbg(21) - (DrGbg(11) + DrGbg(13) + DrGbg(23)) ' End
                        DrGbg(16) = DrGbg(6) + DrGbg(8) + DrGbg(10) + DrGbg(22) - (DrGbg(12) + DrGbg(14) + DrGbg(24)) ' End
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(DrGbg)
                    End If
                ' Any other receipt type, including an empty one, is not split further: opening
                ' columns before DTPTgl1, otherwise columns 9 and 10.
                Case Else ' Bukan
                    Cek = False
                    For Each DrTmp In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                        If DrTmp(3).ToString.Trim = product.Trim Then
                            Cek = True
                            If trdate < DTPTgl1.Value.Date Then
                                DrTmp(5) += qty
                                DrTmp(6) += (qty * hargabeli) / 1.1

                            Else
                                DrTmp(9) += qty
                                DrTmp(10) += (qty * hargabeli) / 1.1
                            End If

                            DrTmp(15) = DrTmp(5) + DrTmp(7) + DrTmp(9) + DrTmp(21) - (DrTmp(11) + DrTmp(13) + DrTmp(23)) ' End
                            DrTmp(16) = DrTmp(6) + DrTmp(8) + DrTmp(10) + DrTmp(22) - (DrTmp(12) + DrTmp(14) + DrTmp(24)) ' End
                            Exit For
                        End If
                    Next

                    ' A product not yet in the table gets a new row with the same header fields as
                    ' the other passes.
                    If Cek = False Then
                        DrGbg = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        DrGbg(0) = strcompany
                        DrGbg(1) = strperiod
                        DrGbg(2) = CboBra.Text
                        DrGbg(18) = 0
                        DrGbg(3) = product
                        DrGbg(4) = desc
                        If trdate < DTPTgl1.Value.Date Then
                            DrGbg(5) += qty
                            DrGbg(6) += (qty * hargabeli) / 1.1

                        Else
                            DrGbg(9) += qty
                            DrGbg(10) += (qty * hargabeli) / 1.1

                        End If

                        DrGbg(15) = DrGbg(5) + DrGbg(7) + DrGbg(9) + DrGbg(21) - (DrGbg(11) + DrGbg(13) + DrGbg(23)) ' End
                        DrGbg(16) = DrGbg(6) + DrGbg(8) + DrGbg(10) + DrGbg(22) - (DrGbg(12) + DrGbg(14) + +DrGbg(24)) ' End
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(DrGbg)
                    End If
            End Select

        Loop
        MyRead.Close()
        Finally
            ' The reader is still open only when an exception left a loop early; closing it before
            ' the connection releases the pending result.
            If MyRead IsNot Nothing AndAlso Not MyRead.IsClosed Then MyRead.Close()
            Mysqlconn.Close()
        End Try
    End Sub
End Class
