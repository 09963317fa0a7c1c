' Builds the stock-out side of a regional inventory report by reading four kinds of outgoing
' transactions from MySQL and folding them into the rows of the DtPersediaanGlobal table in
' DSLapInventory1. Every query covers the span from the period start in CboPeriod to DTPTgl2.
' Unless CBoRegion reads "all", each query is limited to the branches of that region. Each
' transaction finds its row by the code in column 3. A date before DTPTgl1 reduces the opening
' quantity and value, and a later date goes to a movement column; after every change the closing
' balance columns are recomputed. The first two passes skip a transaction whose code has no row,
' while the last two add one.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win
Imports Infragistics.Documents.Excel
Partial Public Class FrmInvPersediaanPrint
    Inherits System.Windows.Forms.Form

    Sub P_RegionkeluarsevNew()
        Dim cn As New MySqlConnection
        Dim rd As MySqlDataReader
        Dim cmd As MySqlCommand
        ' Unit cost used to value each transaction in every pass; it is reset for each record
        ' before being looked up again.
        Dim tlkmsel As Decimal
        Dim DisBayar As Decimal
        Dim DisQty As Decimal
        Dim SubQty As Decimal
        Dim price As Decimal
        Dim TtlMdl As Decimal
        cn = F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim RegionBefore, RegionAfter As String
        Dim Tgl1, Tgl2, Tgl3, Tgl4 As String
        Dim tglA1, tglA2 As Date
        Dim tgl As Date
        Dim BrA As String
        Dim pd As String
        tgl = DTPTgl1.Value
        Tgl1 = tgl.ToString("yyyy-MM-dd")
        ' The lower bound of every query is cell 1 of the active period row, not DTPTgl1. Records
        ' between the two dates are read only so they can be taken off the opening balance. For
        ' example, if the period starts on day 1 and DTPTgl1 is day 10, a record on day 5 reduces
        ' the opening columns and a record on day 12 counts as movement.
        tglA1 = CType(CboPeriod.ActiveRow.Cells(1).Value, Date)
        tgl = tglA1
        Tgl2 = tgl.ToString("yyyy-MM-dd")
        tgl = DTPTgl2.Value
        Tgl3 = tgl.ToString("yyyy-MM-dd")
        ' The connection is opened before the Try, so only what follows is covered by the Finally
        ' that closes the reader and the connection.
        cn.Open()
        Try

        Dim SqlStr1, SqlStr2, SqlStr3, SqlStr4 As String
        Dim tglfrom, tglto As String
        Dim trdate As Date
        Dim fr_msisdn, to_msisdn, kd_branch1, jns_kluar As String
        Dim product, trtype, produk, trtypeTo, cd_to, menuno, desc, grpproduk As String
        Dim TotData, TotDataA As Integer
        Dim ada, adaA As Boolean
        Dim Qty, QtyB, QtyA, hrgMdl, hrgMdlA As Decimal
        Dim Menu, desc1 As String
        ' The text is lowercased and trimmed before the test, so "ALL " also selects every region.
        ' Any other text is sent as @region and must equal a kd_region exactly.
        If CBoRegion.Text.ToLower.Trim = "all" Then
            SqlStr1 = "select a.branch,a.`trdate`,a.`jenis`,a.`from_MSISDN`,a.`to_MSISDN`,a.`Qty`," &
                                        "a.`branch1`,a.modal from trhsinefa a,`master_region_detail` b where a.`branch`=b.`kd_branch` AND " &
                                       "(a.`trdate` BETWEEN @tgl2 AND @tgl3) order by a.branch,a.`trno`"
        Else
            SqlStr1 = "select a.branch,a.`trdate`,a.`jenis`,a.`from_MSISDN`,a.`to_MSISDN`,a.`Qty`," &
                                   "a.`branch1`,a.modal from trhsinefa a,`master_region_detail` b where a.`branch`=b.`kd_branch` AND b.`kd_region`=@region " &
                                   " AND (a.`trdate` BETWEEN @tgl2 AND @tgl3) order by a.branch,a.`trno`"
        End If
        ' All three parameters are added in every pass, including to the "all" query, which never
        ' references @region.
        cmd = New MySqlCommand(SqlStr1, cn)
        cmd.Parameters.AddWithValue("@tgl2", Tgl2)
        cmd.Parameters.AddWithValue("@tgl3", Tgl3)
        cmd.Parameters.AddWithValue("@region", CBoRegion.Text)
        rd = cmd.ExecuteReader

        While rd.Read
            trdate = rd.GetDateTime("trdate")
            ' Null text columns become empty strings and null numbers become zero, so a record
            ' with no Qty still runs through the loops but changes no totals.
            RegionBefore = IIf(IsDBNull(rd.Item("branch")) = True, "", rd.Item("branch"))
            jns_kluar = IIf(IsDBNull(rd.Item("from_msisdn")) = True, "", rd.Item("from_msisdn"))
            to_msisdn = IIf(IsDBNull(rd.Item("to_msisdn")) = True, "", rd.Item("to_msisdn"))
            kd_branch1 = IIf(IsDBNull(rd.Item("branch1")) = True, "", rd.Item("branch1"))
            product = IIf(IsDBNull(rd.Item("jenis")) = True, "", rd.Item("jenis"))
            Qty = If(IsDBNull(rd.Item("Qty")) = True, 0, rd.GetDecimal("Qty"))
            tlkmsel = 0
            menuno = ""
            Menu = ""
            ' jenis chooses two row codes: menuno is the row the stock leaves, and Menu the row it
            ' enters on an in-branch transfer. For example, jenis "2" takes from "SD" and gives to
            ' "RS". Any other jenis leaves both codes empty, so only a row with a blank column 3
            ' could match.
            Select Case product
                Case "1", "4"
                    menuno = "TLD"
                    Menu = "SD"
                Case "2", "5", "6"

                    menuno = "SD"
                    Menu = "RS"
                Case "3", "7"
                    menuno = "RS"
                    Menu = "SD"
            End Select
            ' The stored modal is the default cost for the record.
            tlkmsel = If(IsDBNull(rd.Item("modal")) = True, 0, rd.GetDecimal("modal"))

            ' Four-digit year strings compare in the same order as the numbers. For a record
            ' before 2013, the cost is taken from column 2 of the first DtSev row whose column 0
            ' equals the branch followed by the trimmed from_MSISDN; if no row matches, modal is
            ' kept.
            If trdate.ToString("yyyy") < "2013" Then
                For Each rowDS As System.Data.DataRow In DtSev.Rows
                    If RegionBefore + jns_kluar.Trim = rowDS(0).ToString.Trim Then
                        tlkmsel = rowDS(2)
                        Exit For
                    End If
                Next
            End If
            ada = False
            For Each row2 As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                If row2(3).ToString.Trim = menuno Then
                    ada = True
                    ' Only the date part of DTPTgl1 is used. An earlier record lowers opening
                    ' quantity (5) and value (6); a record on or after that day is outflow in
                    ' columns 13 and 14.
                    If trdate < DTPTgl1.Value.Date Then
                        row2(5) = row2(5) - Qty
                        row2(6) = row2(6) - (Qty * (tlkmsel))
                    Else
                        row2(13) = row2(13) + Qty
                        row2(14) = row2(14) + (Qty * tlkmsel)
                    End If
                    ' Closing quantity is opening 5 plus inflows 7, 9 and 21, minus outflows 11,
                    ' 13 and 23. The next line does the same for values one column to the right.
                    ' For example, opening 100, column 9 at 20 and column 13 at 30 gives 90. Exit
                    ' For means only the first row with a given code is updated.
                    row2(15) = ((row2(5) + row2(7) + row2(9) + row2(21)) - (row2(11) + row2(13) + row2(23)))
                    row2(16) = ((row2(6) + row2(8) + row2(10) + row2(22)) - (row2(12) + row2(14) + row2(24)))
                    Exit For
                End If
            Next
            ' The receiving leg runs only when branch1 equals the record's own branch and jenis is
            ' 1, 2 or 3; jenis 4 to 7 only reduce the source row. The same quantity and cost go to
            ' the Menu row: into the opening balance before DTPTgl1, otherwise into inflow columns
            ' 9 and 10.
            If kd_branch1.Trim = RegionBefore.Trim And (product = "1" Or product = "2" Or product = "3") Then
                For Each row2 As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If row2(3).ToString.Trim = Menu Then
                        ada = True
                        If trdate < DTPTgl1.Value.Date Then
                            row2(5) = row2(5) + Qty
                            row2(6) = row2(6) + (Qty * (tlkmsel))
                        Else
                            row2(9) = row2(9) + Qty
                            row2(10) = row2(10) + (Qty * tlkmsel)
                        End If
                        row2(15) = ((row2(5) + row2(7) + row2(9) + row2(21)) - (row2(11) + row2(13) + row2(23)))
                        row2(16) = ((row2(6) + row2(8) + row2(10) + row2(22)) - (row2(12) + row2(14) + row2(24)))
                        Exit For
                    End If
                Next
            End If

        End While
        rd.Close()

        ' The second pass reads sale lines, joining trhinvfa headers to trdinvfb details on branch
        ' and trno.
        If CBoRegion.Text.ToLower.Trim = "all" Then
            SqlStr1 = "select a.`branch`,a.`trdate`,a.`type`,b.`topup_type`,a.`disc` as `disc`,b.`from_MSISDN`,b.`Qty`,b.`Bayar`,b.harga_modal from trhinvfa a ,trdinvfb b,`master_region_detail` c where " &
                                      " a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND  a.`branch`=c.`kd_branch` AND (a.`trdate` BETWEEN @tgl2 AND @tgl3) order by a.branch,a.`trno`"
        Else
            SqlStr1 = "select a.`branch`,a.`trdate`,a.`type`,b.`topup_type`,a.`disc` as `disc`,b.`from_MSISDN`,b.`Qty`,b.`Bayar`,b.harga_modal from trhinvfa a ,trdinvfb b,`master_region_detail` c where " &
                       " a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND  a.`branch`=c.`kd_branch` AND c.`kd_region`=@region" &
                                                  " AND (a.`trdate` BETWEEN @tgl2 AND @tgl3) order by a.branch,a.`trno`"
        End If
        cmd = New MySqlCommand(SqlStr1, cn)
        cmd.Parameters.AddWithValue("@tgl2", Tgl2)
        cmd.Parameters.AddWithValue("@tgl3", Tgl3)
        cmd.Parameters.AddWithValue("@region", CBoRegion.Text)
        rd = cmd.ExecuteReader

        While rd.Read
            trdate = rd.GetDateTime("trdate")
            RegionBefore = IIf(IsDBNull(rd.Item("branch")) = True, "", rd.Item("branch"))
            DisBayar = If(IsDBNull(rd.Item("disc")) = True, 0, rd.GetDecimal("disc"))
            jns_kluar = IIf(IsDBNull(rd.Item("from_MSISDN")) = True, "", rd.Item("from_MSISDN"))
            trtype = IIf(IsDBNull(rd.Item("type")) = True, "", rd.Item("type"))
            product = IIf(IsDBNull(rd.Item("topup_type")) = True, "", rd.Item("topup_type"))
            Qty = If(IsDBNull(rd.Item("qty")) = True, 0, rd.GetDecimal("qty"))
            DisQty = If(IsDBNull(rd.Item("bayar")) = True, 0, rd.GetDecimal("bayar"))
            ' topup_type maps to a row code. An unmapped value keeps its raw text and matches only
            ' a row with exactly that code.
            Select Case product
                Case "1", "2", "7"
                    product = "TLD"
                Case "3", "4", "6", "8"
                    product = "SD"
                Case "5"
                    product = "RS"
            End Select
            price = 0
            tlkmsel = 0
            ' Cost is harga_modal, with the same pre-2013 DtSev override as the first pass.
            tlkmsel = If(IsDBNull(rd.Item("harga_modal")) = True, 0, rd.GetDecimal("harga_modal"))
            If trdate.ToString("yyyy") < "2013" Then
                For Each rowDS As System.Data.DataRow In DtSev.Rows
                    If RegionBefore + jns_kluar.Trim = rowDS(0).ToString.Trim Then
                        tlkmsel = rowDS(2)
                        Exit For
                    End If
                Next
            End If
            ' The value here is not divided by 1.1, unlike the last two passes. For example, Qty 5
            ' at cost 2000 gives 10000.
            SubQty = Qty * tlkmsel
            ada = False
            For Each row2 As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                If row2(3).ToString.Trim = product.Trim Then
                    ada = True
                    ' The date test comes first, so an early "005" record still lowers the opening
                    ' balance. On or after DTPTgl1, type "005" goes to columns 23 and 24 and other
                    ' types to 11 and 12.
                    If trdate < DTPTgl1.Value.Date Then
                        row2(5) = row2(5) - Qty
                        row2(6) = row2(6) - SubQty
                    ElseIf trtype = "005" Then
                        row2(23) = row2(23) + Qty
                        row2(24) = row2(24) + SubQty
                    Else
                        row2(11) = row2(11) + Qty
                        row2(12) = row2(12) + SubQty
                    End If
                    row2(15) = ((row2(5) + row2(7) + row2(9) + row2(21)) - (row2(11) + row2(13) + row2(23)))
                    row2(16) = ((row2(6) + row2(8) + row2(10) + row2(22)) - (row2(12) + row2(14) + row2(24)))
                    Exit For
                End If
            Next


        End While
        rd.Close()

        ' The third pass reads category-3 product lines of trhsinfa documents whose jenis_sin is
        ' '2'. Each line is taken from a source row and, on an in-branch transfer, also added to a
        ' destination row.
        If CBoRegion.Text.ToLower.Trim = "all" Then
            SqlStr1 = "select a.`branch`,a.`trdate`,a.`type`,a.`fr_msisdn`,a.`to_msisdn`,a.`type`,a.`type_to`,a.`cd_to`," &
                                      "b.`product`,b.`qty`,c.`desc` from trhsinfa a ,trdsinfa b,master_product c,`master_region_detail` d where " &
                                      " a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`=3 AND a.`jenis_sin`='2' " &
                                      "AND a.`branch`=d.`kd_branch` AND (a.`trdate` BETWEEN @tgl2 AND @tgl3) " &
                                      "order by a.`branch`,a.`trno`,c.`desc`"
        Else
            SqlStr1 = "select a.`branch`,a.`trdate`,a.`type`,a.`fr_msisdn`,a.`to_msisdn`,a.`type`,a.`type_to`,a.`cd_to`," &
                                       "b.`product`,b.`qty`,c.`desc` from trhsinfa a ,trdsinfa b,master_product c,`master_region_detail` d where " &
                                       " a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`=3 AND a.`jenis_sin`='2' " &
                                       "AND a.`branch`=d.`kd_branch` AND d.`kd_region`=@region " &
                                       " AND (a.`trdate` BETWEEN @tgl2 AND @tgl3) " &
                                       "order by a.`branch`,a.`trno`,c.`desc`"
        End If
        cmd = New MySqlCommand(SqlStr1, cn)
        cmd.Parameters.AddWithValue("@tgl2", Tgl2)
        cmd.Parameters.AddWithValue("@tgl3", Tgl3)
        cmd.Parameters.AddWithValue("@region", CBoRegion.Text)
        rd = cmd.ExecuteReader

        While rd.Read
            trdate = rd.GetDateTime("trdate")
            RegionBefore = IIf(IsDBNull(rd.Item("branch")) = True, "", rd.Item("branch"))
            pd = IIf(IsDBNull(rd.Item("product")) = True, "", rd.Item("product"))
            trtype = IIf(IsDBNull(rd.Item("type")) = True, "", rd.Item("type"))
            trtypeTo = IIf(IsDBNull(rd.Item("type_to")) = True, "", rd.Item("type_to"))
            cd_to = IIf(IsDBNull(rd.Item("cd_to")) = True, "", rd.Item("cd_to"))
            desc = IIf(IsDBNull(rd.Item("desc")) = True, "", rd.Item("desc"))
            Qty = If(IsDBNull(rd.Item("qty")) = True, 0, rd.GetDecimal("qty"))
            jns_kluar = IIf(IsDBNull(rd.Item("fr_msisdn")) = True, "", rd.Item("fr_msisdn"))
            to_msisdn = IIf(IsDBNull(rd.Item("to_msisdn")) = True, "", rd.Item("to_msisdn"))
            ' The default source code is from_MSISDN followed by the product. Only types 001 and
            ' 004 replace it with "TLD" plus the product. menuno, the destination, is set for 001
            ' through 004: "SD" for 001, 003 and 004, and "RS" for 002. It stays empty for 005 to
            ' 007.
            produk = jns_kluar + pd
            product = ""
            menuno = ""
            Select Case trtype
                Case "001", "004"
                    product = "TLD"
                    menuno = "SD" + pd
                    produk = "TLD" + pd
                Case "002", "003", "005", "006"
                    product = "SD"
                    If trtype = "002" Then menuno = "RS" + pd
                    If trtype = "003" Then menuno = "SD" + pd
                Case "007"
                    product = "RS"

            End Select
            tlkmsel = 0
            ' The rows of DtProductPrc for branch plus product (quotes doubled for the filter) are
            ' scanned in tgl order. Each entry dated before the transaction overwrites the cost,
            ' an exact date match wins and stops, and the first later entry stops. For example,
            ' with entries on days A < B < C and a transaction between B and C, the cost is B's
            ' price. This relies on tgl being stored as yyyyMMdd text. Any exception is swallowed,
            ' leaving whatever cost was set so far.
            Try
                For Each row3 In DtProductPrc.Select("product='" & RegionBefore + pd.Replace("'", "''") & "'", "product,tgl")
                    If trdate.ToString("yyyyMMdd") = row3(1) Then
                        tlkmsel = row3(2)
                        Exit For
                    ElseIf trdate.ToString("yyyyMMdd") > row3(1) Then
                        tlkmsel = row3(2)
                    ElseIf trdate.ToString("yyyyMMdd") < row3(1) Then
                        Exit For
                    End If
                Next
            Catch ex As Exception
            End Try
            ada = False
            For Each row2 As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                If row2(3).ToString.Trim = produk Then
                    ada = True
                    If trdate < DTPTgl1.Value.Date Then
                        row2(5) = row2(5) - Qty
                        ' Values in this pass are quantity times cost divided by 1.1; for example,
                        ' 10 at 11000 gives 100000. After DTPTgl1, type 001 goes to columns 23 and
                        ' 24, and other types to 13 and 14.
                        row2(6) = row2(6) - (Qty * (tlkmsel) / 1.1)
                    ElseIf trtype = "001" Then
                        row2(23) = row2(23) + Qty
                        row2(24) = row2(24) + (Qty * (tlkmsel) / 1.1)
                    Else
                        row2(13) = row2(13) + Qty
                        row2(14) = row2(14) + (Qty * (tlkmsel) / 1.1)
                    End If
                    row2(15) = ((row2(5) + row2(7) + row2(9) + row2(21)) - (row2(11) + row2(13) + row2(23)))
                    row2(16) = ((row2(6) + row2(8) + row2(10) + row2(22)) - (row2(12) + row2(14) + row2(24)))
                    Exit For
                End If
            Next
            ' The destination leg needs type_to "1", cd_to equal to the record's branch and type
            ' 001 to 003. It only updates an existing menuno row; if none exists, no destination
            ' row is created.
            If trtypeTo = "1" And cd_to = RegionBefore And (trtype = "001" Or trtype = "002" Or trtype = "003") Then
                For Each row2 As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If row2(3).ToString.Trim = menuno Then
                        adaA = True
                        If trdate < DTPTgl1.Value.Date Then
                            row2(5) = row2(5) + Qty
                            row2(6) = row2(6) + (Qty * (tlkmsel) / 1.1)
                        Else
                            row2(9) = row2(9) + Qty
                            row2(10) = row2(10) + (Qty * (tlkmsel) / 1.1)
                        End If
                        row2(15) = ((row2(5) + row2(7) + row2(9) + row2(21)) - (row2(11) + row2(13) + row2(23)))
                        row2(16) = ((row2(6) + row2(8) + row2(10) + row2(22)) - (row2(12) + row2(14) + row2(24)))
                        Exit For
                    End If
                Next
            End If
            ' ada reflects only the source row, so a source row is created even when the
            ' transfer-destination row matched. A new row starts from the column defaults of the
            ' dataset table.
            If ada = False Then
                ' Columns 0 to 2 come from strcompany, strperiod and the branch combo CboBra, not
                ' the region. Column 18 starts at zero. The movement is applied exactly as for a
                ' matched row, and later records with the same code then find this row.
                Dim R As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                R(0) = strcompany
                R(1) = strperiod
                R(2) = CboBra.Text
                R(18) = 0
                R(3) = produk
                R(4) = desc
                If trdate < DTPTgl1.Value.Date Then
                    R(5) = R(5) - Qty
                    R(6) = R(6) - (Qty * (tlkmsel) / 1.1)
                ElseIf trtype = "001" Then
                    R(23) = R(23) + Qty
                    R(24) = R(24) + (Qty * (tlkmsel) / 1.1)
                Else
                    R(13) = R(13) + Qty
                    R(14) = R(14) + (Qty * (tlkmsel) / 1.1)
                End If
                R(15) = ((R(5) + R(7) + R(9) + R(21)) - (R(11) + R(13) + R(23)))
                R(16) = ((R(6) + R(8) + R(10) + R(22)) - (R(12) + R(14) + R(24)))
                DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(R)
            End If
        End While
        rd.Close()

        ' The fourth pass reads product lines, joining trhinvfa headers to trdinvfc details and
        ' master_product for the description.
        If CBoRegion.Text.ToLower.Trim = "all" Then
            SqlStr1 = "select a.`branch`,a.`trdate`,a.`type`,a.`disc` as `disc`,b.`topup_type`,b.`from_MSISDN`," &
                                      "b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal`,c.`desc` from trhinvfa a,trdinvfc b,master_product c,`master_region_detail` d " &
                                      "where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` " &
                                      "AND a.`branch`=d.`kd_branch` AND (a.`trdate` BETWEEN @tgl2 AND @tgl3) " &
                                      "order by a.`branch`,a.`trno`,c.`desc`"
        Else
            SqlStr1 = "select a.`branch`,a.`trdate`,a.`type`,a.`disc` as `disc`,b.`topup_type`,b.`from_MSISDN`," &
                                     "b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal`,c.`desc` from trhinvfa a,trdinvfc b,master_product c,`master_region_detail` d " &
                                     "where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` " &
                                     "AND a.`branch`=d.`kd_branch` AND d.`kd_region`=@region " &
                                     " AND (a.`trdate` BETWEEN @tgl2 AND @tgl3) " &
                                     "order by a.`branch`,a.`trno`,c.`desc`"
        End If
        cmd = New MySqlCommand(SqlStr1, cn)
        cmd.Parameters.AddWithValue("@tgl2", Tgl2)
        cmd.Parameters.AddWithValue("@tgl3", Tgl3)
        cmd.Parameters.AddWithValue("@region", CBoRegion.Text)
        rd = cmd.ExecuteReader

        While rd.Read
            trdate = rd.GetDateTime("trdate")
            RegionBefore = IIf(IsDBNull(rd.Item("branch")) = True, "", rd.Item("branch"))
            product = IIf(IsDBNull(rd.Item("product")) = True, "", rd.Item("product"))
            desc = IIf(IsDBNull(rd.Item("desc")) = True, "", rd.Item("desc"))
            trtype = IIf(IsDBNull(rd.Item("type")) = True, "", rd.Item("type"))
            trtypeTo = IIf(IsDBNull(rd.Item("topup_type")) = True, "", rd.Item("topup_type"))
            jns_kluar = IIf(IsDBNull(rd.Item("from_MSISDN")) = True, "", rd.Item("from_MSISDN"))
            Qty = If(IsDBNull(rd.Item("qty")) = True, 0, rd.GetDecimal("qty"))
            DisBayar = If(IsDBNull(rd.Item("disc")) = True, 0, rd.GetDecimal("disc"))
            DisQty = If(IsDBNull(rd.Item("disca")) = True, 0, rd.GetDecimal("disca"))
            price = If(IsDBNull(rd.Item("price")) = True, 0, rd.GetDecimal("price"))
            TtlMdl = If(IsDBNull(rd.Item("harga_modal")) = True, 0, rd.GetDecimal("harga_modal"))
            produk = jns_kluar + product
            ' topup_type picks the prefix of the row code. An unmapped value leaves from_MSISDN
            ' followed by the product.
            Select Case trtypeTo
                Case "1", "2", "7"
                    trtypeTo = "TLD"
                    produk = "TLD" + product
                Case "3", "4", "6", "8"
                    trtypeTo = "SD"
                    produk = "SD" + product
                Case "5"
                    trtypeTo = "RS"
                    produk = "RS" + product
            End Select
            tlkmsel = 0
            ' A positive harga_modal is used directly. Zero or a negative value falls back to the
            ' dated price lookup from the third pass; for example, harga_modal 0 with a matching
            ' price entry of 5500 gives cost 5500.
            If TtlMdl <= 0 Then
                Try
                    For Each row3 In DtProductPrc.Select("product='" & RegionBefore + product.Replace("'", "''") & "'", "product,tgl")
                        If trdate.ToString("yyyyMMdd") = row3(1) Then
                            tlkmsel = row3(2)
                            Exit For
                        ElseIf trdate.ToString("yyyyMMdd") > row3(1) Then
                            tlkmsel = row3(2)
                        ElseIf trdate.ToString("yyyyMMdd") < row3(1) Then
                            Exit For
                        End If
                    Next
                Catch ex As Exception
                End Try
            Else
                tlkmsel = TtlMdl
            End If

            ' The 1.1 divisor applies whichever source the cost came from.
            SubQty = ((Qty * tlkmsel) / 1.1)
            adaA = False
            For Each row2 As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                If row2(3).ToString.Trim = produk Then
                    adaA = True
                    ' Column routing matches the second pass: before DTPTgl1 the opening balance,
                    ' type "005" into 23 and 24, and anything else into 11 and 12.
                    If trdate < DTPTgl1.Value.Date Then
                        row2(5) = row2(5) - Qty
                        row2(6) = row2(6) - SubQty
                    ElseIf trtype = "005" Then
                        row2(23) = row2(23) + Qty
                        row2(24) = row2(24) + SubQty
                    Else
                        row2(11) = row2(11) + Qty
                        row2(12) = row2(12) + SubQty
                    End If
                    row2(15) = ((row2(5) + row2(7) + row2(9) + row2(21)) - (row2(11) + row2(13) + row2(23)))
                    row2(16) = ((row2(6) + row2(8) + row2(10) + row2(22)) - (row2(12) + row2(14) + row2(24)))
                    Exit For
                End If
            Next
            ' No matching row gets a new row, set up as in the third pass but with the outflow
            ' routing of this pass.
            If adaA = False Then
                Dim R As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                R(0) = strcompany
                R(1) = strperiod
                R(2) = CboBra.Text
                R(18) = 0
                R(3) = produk
                R(4) = desc
                If trdate < DTPTgl1.Value.Date Then
                    R(5) = R(5) - Qty
                    R(6) = R(6) - SubQty
                ElseIf trtype = "005" Then
                    R(23) = R(23) + Qty
                    R(24) = R(24) + SubQty
                Else
                    R(11) = R(11) + Qty
                    R(12) = R(12) + SubQty
                End If
                R(15) = ((R(5) + R(7) + R(9) + R(21)) - (R(11) + R(13) + R(23)))
                R(16) = ((R(6) + R(8) + R(10) + R(22)) - (R(12) + R(14) + R(24)))
                DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(R)
            End If
        End While
        rd.Close()
        Finally
            ' If a pass throws while its reader is open, the reader is closed here before the
            ' connection, since the connection cannot be reused while a reader is active.
            If rd IsNot Nothing AndAlso Not rd.IsClosed Then rd.Close()
            cn.Close()
        End Try

    End Sub

End Class
