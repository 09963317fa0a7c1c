' Builds the stock-in part of a global inventory report for one branch by adding quantity and
' value figures per product into the DtPersediaanGlobal table of DSLapInventory1. P_masukNew first
' fills a local lookup of net unit prices per purchase order and product. It then reads opening
' stock, admin sales and goods receipts, each in its own query on one shared connection, and folds
' every row into the report row whose trimmed product code matches. A report row is created the
' first time a product appears. The running totals in columns 15 and 16 are recomputed after each
' change. Any exception ends the run with a message box, and the connection is closed afterwards
' either way.
Imports System.Data.Odbc
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.Shared
Imports System.Runtime

Partial Public Class FrmInvPersediaanPrint
    Inherits System.Windows.Forms.Form

    Sub P_masukNew(ByVal strbranch As String)
        Dim CONN As New MySqlConnection
        CONN = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Dim strst2 As String
        Dim strst3 As String
        strst2 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        ' The query window starts at the date in cell 1 of the selected CboPeriod row, so
        ' movements between that date and DTPTgl1 can be folded into opening balances later on.
        Dim tgl_plus1 As Date = CType(CboPeriod.ActiveRow.Cells(1).Value, Date)
        strst3 = tgl_plus1.ToString("yyyy-MM-dd")
        ' Clamps the window start so it is never after DTPTgl1; for example, a period date of
        ' 2014-05-01 with DTPTgl1 of 2014-04-15 gives a start of 2014-04-15. strst4, from DTPTgl2,
        ' is the end of the window.
        If tgl_plus1.Date > DTPTgl1.Value.Date Then
            strst3 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        End If
        Dim strst4 As String
        strst4 = DTPTgl2.Value.ToString("yyyy-MM-dd")
        Dim Tgl As Date
        ' DtPOFA maps a purchase order number and product to a net unit price that already
        ' includes tax. Receipts of type 001 read their price from it through ref_no.
        Dim DtPOFA As New DataTable
        Dim FieldPOFA As DataColumn
        Dim FieldPOFA1 As DataColumn
        Dim FieldPOFA2 As DataColumn
        FieldPOFA = New DataColumn
        FieldPOFA1 = New DataColumn
        FieldPOFA2 = New DataColumn
        FieldPOFA.ColumnName = "pono"
        FieldPOFA1.ColumnName = "product"
        FieldPOFA2.ColumnName = "harga"
        FieldPOFA2.DataType = System.Type.GetType("System.Decimal")
        FieldPOFA2.DefaultValue = 0
        DtPOFA.Columns.Add(FieldPOFA)
        DtPOFA.Columns.Add(FieldPOFA1)
        DtPOFA.Columns.Add(FieldPOFA2)
        Try
            Dim StrSqlper As String
            Dim drper As DataRow
            Dim stremp As String
            Dim stremp2 As String
            Dim strdesc As String
            Dim strppn As String
            Dim strprod As String
            Dim qty As Decimal
            Dim harga As Decimal
            Dim bbq_rp As Decimal
            ' All readers below share this one connection, so each reader is closed before the
            ' next ExecuteReader runs.
            CONN.Open()

            'Hitung Penjualan FA
            StrSqlper = "select a.`trno`,a.`ppn_type`,b.`product`,ROUND((((b.`qty`*b.`price`)-b.`disca`)-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` from trhpofa a,trdpofa b where " & _
                " a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch " & _
                " AND (a.`trdate` BETWEEN '" & strst3 & "' AND '" & strst4 & "') order by a.`trno`,b.`product`"
            ' The query computes a unit price net of the line discount and the header percentage
            ' discount: qty 10, price 100, disca 50 and disc 10 give (950 - 95) / 10 = 85.5.
            Dim CMD3 As New MySqlCommand(StrSqlper, CONN)
            CMD3.Parameters.AddWithValue("@branch", strbranch)
            Dim DR3 As MySqlDataReader
            DR3 = CMD3.ExecuteReader
            Do While DR3.Read
                stremp = IIf(IsDBNull(DR3.Item("trno")) = True, "", DR3.Item("trno"))
                strppn = IIf(IsDBNull(DR3.Item("ppn_type")) = True, "", DR3.Item("ppn_type"))
                strprod = IIf(IsDBNull(DR3.Item("product")) = True, "", DR3.Item("product"))
                harga = IIf(IsDBNull(DR3.Item("total")) = True, 0, DR3.Item("total"))

                ' ppn_type 1 and 3 raise the price by 10%, so 85.5 becomes 94.05. Type 2 and any
                ' other value leave it unchanged.
                Select Case strppn
                    Case "1"
                        harga = harga * 1.1
                    Case "2"
                        Exit Select
                    Case "3"
                        harga = harga * 1.1
                End Select
                Dim cek_exist As Boolean = False
                ' Only the first row seen for each order and product pair is kept. Later
                ' duplicates in either query are ignored.
                For Each drper In DtPOFA.Select("pono='" + stremp + "' and product='" + strprod + "'", "pono,product")
                    cek_exist = True
                Next
                If cek_exist = False Then
                    Dim newrow As DataRow = DtPOFA.NewRow
                    newrow.Item(0) = stremp
                    newrow.Item(1) = strprod
                    newrow.Item(2) = harga
                    DtPOFA.Rows.Add(newrow)
                End If
            Loop
            DR3.Close()

            ''Hitung retur penjualan
            StrSqlper = "select a.`trno`,a.`ppn_type`,b.`product`,ROUND((((b.`qty`*b.`price`)-b.`disca`)-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` from trhpofa a,trdpofa b,trhsrnfa c where " & _
                " a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` AND a.`trno`=c.`ref_no` and c.`type`='001' AND c.`jenis_srn`='1' AND c.`branch`=@branch " & _
                " AND (c.`trdate` BETWEEN '" & strst3 & "' AND '" & strst4 & "') order by a.`trno`,b.`product`"
            ' Adds prices for purchase orders whose type 001 receipts fall inside the window even
            ' when the order itself is dated earlier. Pairs already loaded by the first query keep
            ' their first price.
            CMD3 = New MySqlCommand(StrSqlper, CONN)
            CMD3.Parameters.AddWithValue("@branch", strbranch)
            DR3 = CMD3.ExecuteReader
            Do While DR3.Read
                stremp = IIf(IsDBNull(DR3.Item("trno")) = True, "", DR3.Item("trno"))
                strppn = IIf(IsDBNull(DR3.Item("ppn_type")) = True, "", DR3.Item("ppn_type"))
                strprod = IIf(IsDBNull(DR3.Item("product")) = True, "", DR3.Item("product"))
                harga = IIf(IsDBNull(DR3.Item("total")) = True, 0, DR3.Item("total"))

                Select Case strppn
                    Case "1"
                        harga = harga * 1.1
                    Case "2"
                        Exit Select
                    Case "3"
                        harga = harga * 1.1
                End Select

                Dim cek_exist As Boolean = False
                For Each drper In DtPOFA.Select("pono='" + stremp + "' and product='" + strprod + "'", "pono,product")
                    cek_exist = True
                Next
                If cek_exist = False Then
                    Dim newrow As DataRow = DtPOFA.NewRow
                    newrow.Item(0) = stremp
                    newrow.Item(1) = strprod
                    newrow.Item(2) = harga
                    DtPOFA.Rows.Add(newrow)
                End If
            Loop
            DR3.Close()

            StrSqlper = "select a.`product`,a.`bbq`,a.`bbq_rp`,b.`desc` from master_stock_detail a,master_product b where " & _
                " a.`product`= b.`product` AND b.`category`<>3 AND a.`branch`=@branch order by b.`desc`"
            ' Loads the stored opening quantity (bbq) and value (bbq_rp) for each product of this
            ' branch outside category 3. These seed columns 5 and 6 of the report.
            CMD3 = New MySqlCommand(StrSqlper, CONN)
            CMD3.Parameters.AddWithValue("@branch", strbranch)
            DR3 = CMD3.ExecuteReader
            Do While DR3.Read
                strprod = IIf(IsDBNull(DR3.Item("product")) = True, "", DR3.Item("product"))
                strdesc = IIf(IsDBNull(DR3.Item("desc")) = True, "", DR3.Item("desc"))
                qty = IIf(IsDBNull(DR3.GetDecimal("bbq")) = True, 0, DR3.GetDecimal("bbq"))
                bbq_rp = IIf(IsDBNull(DR3.GetDecimal("bbq_rp")) = True, 0, DR3.GetDecimal("bbq_rp"))
                harga = 0
                Dim yt As Boolean = False
                ' Linear search for the report row of this product. Codes are compared after
                ' trimming, and the first match wins.
                For Each drper In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If drper(3).ToString.Trim = strprod.Trim Then
                        yt = True
                        ' Columns 15 and 16 are recalculated in full rather than updated by a
                        ' difference, so they stay consistent with the quantity columns 5, 7, 9
                        ' and 21 and the deduction columns 11, 13 and 23. Columns 6, 8, 10, 22 and
                        ' 12, 14, 24 are the matching values.
                        drper(5) += qty
                        drper(6) += bbq_rp
                        'total beg
                        drper(15) = drper(5) + drper(7) + drper(9) + drper(21) - (drper(11) + drper(13) + drper(23))
                        'total beg rp
                        drper(16) = drper(6) + drper(8) + drper(10) + drper(22) - (drper(12) + drper(14) + drper(24))
                        Exit For
                    End If
                Next
                ' A product not yet in the report gets a new row stamped with company, period and
                ' branch text, with column 18 set to 0 and this row's figures as its first
                ' amounts.
                If yt = False Then
                    Dim newrows As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    newrows(0) = strcompany
                    newrows(1) = strperiod
                    newrows(2) = CboBra.Text
                    newrows(18) = 0
                    newrows(3) = strprod
                    newrows(4) = strdesc
                    newrows(5) += qty
                    newrows(6) += bbq_rp
                    'total beg
                    newrows(15) = newrows(5) + newrows(7) + newrows(9) + newrows(21) - (newrows(11) + newrows(13) + newrows(23))
                    'total beg rp
                    newrows(16) = newrows(6) + newrows(8) + newrows(10) + newrows(22) - (newrows(12) + newrows(14) + newrows(24))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(newrows)
                End If
            Loop
            DR3.Close()


            'cari penjualan sales admin --- HANYA REGULER
            StrSqlper = "select a.`trdate`,b.`product`,b.`qty`,b.`price`,c.`desc` from " & _
                "trhsafa a,trdsafa b,master_product c where " & _
                " a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND " & _
                "c.`category`<>3 " & _
                "AND a.`branch`=@branch " & _
                "AND (a.`trdate` BETWEEN '" & strst3 & "' AND '" & strst4 & "') order by " & _
                "a.`trno`,c.`desc`"
            ' Every admin sales line in the window for non-category-3 products is added to columns
            ' 5 and 6 whatever its date. The value is stored without tax: qty 2 at price 110 adds
            ' 200.
            CMD3 = New MySqlCommand(StrSqlper, CONN)
            CMD3.Parameters.AddWithValue("@branch", strbranch)
            DR3 = CMD3.ExecuteReader
            Do While DR3.Read
                Tgl = DR3.GetDateTime("trdate")
                strprod = IIf(IsDBNull(DR3.Item("product")) = True, "", DR3.Item("product"))
                strdesc = IIf(IsDBNull(DR3.Item("desc")) = True, "", DR3.Item("desc"))
                qty = IIf(IsDBNull(DR3.GetDecimal("qty")) = True, 0, DR3.GetDecimal("qty"))
                harga = IIf(IsDBNull(DR3.GetDecimal("price")) = True, 0, DR3.GetDecimal("price"))
                Dim yt As Boolean = False
                For Each drper In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If drper(3).ToString.Trim = strprod.Trim Then
                        yt = True
                        drper(5) += qty
                        drper(6) += (qty * harga) / 1.1
                        'total beg 
                        drper(15) = drper(5) + drper(7) + drper(9) + drper(21) - (drper(11) + drper(13) + drper(23))
                        'total beg rp
                        drper(16) = drper(6) + drper(8) + drper(10) + drper(22) - (drper(12) + drper(14) + drper(24))

                        Exit For
                    End If
                Next
                If yt = False Then
                    Dim newrows As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    newrows(0) = strcompany
                    newrows(1) = strperiod
                    newrows(2) = CboBra.Text
                    newrows(18) = 0
                    newrows(3) = strprod
                    newrows(4) = strdesc
                    newrows(5) += qty
                    newrows(6) += (qty * harga) / 1.1
                    'total beg 
                    newrows(15) = newrows(5) + newrows(7) + newrows(9) + newrows(21) - (newrows(11) + newrows(13) + newrows(23))
                    'total beg rp
                    newrows(16) = newrows(6) + newrows(8) + newrows(10) + newrows(22) - (newrows(12) + newrows(14) + newrows(24))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(newrows)
                End If
            Loop
            DR3.Close()

            ''Cari semua data terima barang
            StrSqlper = "select a.`trdate`,a.`type`,d.category,a.`ref_no`,b.`product`,b.`qty`,c.`desc`,b.price from " & _
                "trhsrnfa a left join master_supplier d on (a.`branch`=d.`branch` and a.cd_from=d.code),trdsrnfa b,master_product c where  " & _
                "a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND " & _
                "b.`product`= c.`product` AND c.`category`<>3 AND a.`jenis_srn`='1' AND a.`branch`=@branch  " & _
                "AND (a.`trdate` BETWEEN '" & strst3 & "' AND '" & strst4 & "') order by " & _
                "a.`trno`,c.`desc`"
            ' Reads receipts with jenis_srn 1 in the window. The left join keeps receipts that
            ' have no matching supplier, and their category is then empty.
            CMD3 = New MySqlCommand(StrSqlper, CONN)
            CMD3.Parameters.AddWithValue("@branch", strbranch)
            DR3 = CMD3.ExecuteReader
            Do While DR3.Read
                stremp = IIf(IsDBNull(DR3.Item("ref_no")) = True, "", DR3.Item("ref_no"))
                Tgl = DR3.GetDateTime("trdate")
                strppn = IIf(IsDBNull(DR3.Item("type")) = True, "", DR3.Item("type"))
                stremp2 = IIf(IsDBNull(DR3.Item("category")) = True, "", DR3.Item("category"))
                strprod = IIf(IsDBNull(DR3.Item("product")) = True, "", DR3.Item("product"))
                strdesc = IIf(IsDBNull(DR3.Item("desc")) = True, "", DR3.Item("desc"))
                qty = IIf(IsDBNull(DR3.GetDecimal("qty")) = True, 0, DR3.GetDecimal("qty"))
                harga = 0
                ' Type 001 receipts take the DtPOFA price of their referenced order and product.
                ' If several rows match, the last one wins, and with no match the price stays 0.
                If strppn = "001" Then
                    For Each drper In DtPOFA.Select("pono='" + stremp + "' and product='" + strprod + "'", "pono,product")
                        harga = drper(2)
                    Next
                Else
                    ' Receipts before 20140401 look up a historical price, because the text
                    ' comparison of yyyyMMdd strings follows date order. Later receipts use the
                    ' price stored on the receipt line.
                    If Tgl.ToString("yyyyMMdd") < "20140401" Then
                        'ambil harga dr tabel product price
                        Try
                            ' Rows come sorted by tgl, so the loop keeps the price of the latest
                            ' date not after the receipt. Any error during the lookup leaves
                            ' whatever price was found so far.
                            For Each dr_prod As DataRow In DtProductPrc.Select("product='" + strprod.Replace("'", "''") + "'", "product,tgl")
                                Dim tglmutasi As String = Tgl.ToString("yyyyMMdd")
                                ' Worked case: prices of 100 on 20140101 and 120 on 20140301 with
                                ' a receipt dated 20140215. The first row is earlier, so the price
                                ' becomes 100; the second is later, so the loop stops and 100 is
                                ' used.
                                Select Case tglmutasi
                                    Case Is = dr_prod(1)
                                        'sama dengan tanggal harga maka ambil
                                        harga = dr_prod(2)
                                        Exit For
                                    Case Is > dr_prod(1)
                                        'ambil dulu jika tidak ada yg lebih besar lg
                                        harga = dr_prod(2)
                                    ' Stops at the first later price date, which preserves the
                                    ' earlier candidate.
                                    Case Is < dr_prod(1)
                                        Exit For
                                End Select
                            Next
                        Catch ex As Exception

                        End Try
                    Else
                        harga = IIf(IsDBNull(DR3.GetDecimal("price")) = True, 0, DR3.GetDecimal("price"))
                    End If
                End If
                ' The receipt type decides which columns receive the amount, and every value is
                ' divided by 1.1 before it is added.
                Select Case strppn
                    Case "001", "002", "004", "006", "007", "012"
                        Dim yt As Boolean = False
                        For Each drper In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                            If drper(3).ToString.Trim = strprod.Trim Then
                                yt = True
                                ' Receipts dated before DTPTgl1 but inside the window count toward
                                ' opening stock in columns 5 and 6, not toward movement columns.
                                If Tgl < DTPTgl1.Value.Date Then
                                    drper(5) += qty
                                    drper(6) += (qty * harga) / 1.1
                                Else
                                    If strppn = "001" Then
                                        ' Type 001 receipts from a supplier whose category equals
                                        ' strkdsuppliercab go to columns 21 and 22, and all other
                                        ' 001 receipts go to columns 7 and 8.
                                        If stremp2 = strkdsuppliercab Then
                                            drper(21) += qty
                                            drper(22) += (qty * harga) / 1.1
                                        Else
                                            drper(7) += qty
                                            drper(8) += (qty * harga) / 1.1
                                        End If


                                    ElseIf strppn = "006" Then
                                        ' Type 006 always goes to columns 21 and 22, and the
                                        ' remaining listed types go to columns 9 and 10.
                                        drper(21) += qty
                                        drper(22) += (qty * harga) / 1.1
                                    Else
                                        drper(9) += qty
                                        drper(10) += (qty * harga) / 1.1
                                    End If
                                End If
                                'total beg
                                drper(15) = drper(5) + drper(7) + drper(9) + drper(21) - (drper(11) + drper(13) + drper(23))
                                'total beg rp
                                drper(16) = drper(6) + drper(8) + drper(10) + drper(22) - (drper(12) + drper(14) + drper(24))
                                Exit For
                            End If
                        Next
                        ' The new-row path repeats the same column routing as the update path
                        ' above. The two branches must be changed together.
                        If yt = False Then
                            Dim newrows As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                            newrows(0) = strcompany
                            newrows(1) = strperiod
                            newrows(2) = CboBra.Text
                            newrows(18) = 0
                            newrows(3) = strprod
                            newrows(4) = strdesc
                            If Tgl < DTPTgl1.Value.Date Then
                                newrows(5) += qty
                                newrows(6) += (qty * harga) / 1.1
                            Else
                                If strppn = "001" Then
                                    If stremp2 = strkdsuppliercab Then
                                        newrows(21) += qty
                                        newrows(22) += (qty * harga) / 1.1
                                    Else
                                        newrows(7) += qty
                                        newrows(8) += (qty * harga) / 1.1
                                    End If
                                ElseIf strppn = "006" Then
                                    newrows(21) += qty
                                    newrows(22) += (qty * harga) / 1.1
                                Else
                                    newrows(9) += qty
                                    newrows(10) += (qty * harga) / 1.1
                                End If
                            End If
                            'total beg
                            newrows(15) = newrows(5) + newrows(7) + newrows(9) + newrows(21) - (newrows(11) + newrows(13) + newrows(23))
                            'total beg rp
                            newrows(16) = newrows(6) + newrows(8) + newrows(10) + newrows(22) - (newrows(12) + newrows(14) + newrows(24))
                            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(newrows)
                        End If
                    ' Receipt types outside the list, including an empty type, go to opening
                    ' columns when dated before DTPTgl1 and to columns 9 and 10 otherwise.
                    Case Else
                        Dim yt As Boolean = False
                        For Each drper In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                            If drper(3).ToString.Trim = strprod.Trim Then
                                yt = True

                                If Tgl < DTPTgl1.Value.Date Then
                                    drper(5) += qty
                                    drper(6) += (qty * harga) / 1.1
                                Else
                                    drper(9) += qty
                                    drper(10) += (qty * harga) / 1.1
                                End If
                                'total beg
                                drper(15) = drper(5) + drper(7) + drper(9) + drper(21) - (drper(11) + drper(13) + drper(23))
                                'total beg rp
                                drper(16) = drper(6) + drper(8) + drper(10) + drper(22) - (drper(12) + drper(14) + drper(24))

                                Exit For
                            End If
                        Next
                        If yt = False Then
                            Dim newrows As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                            newrows(0) = strcompany
                            newrows(1) = strperiod
                            newrows(2) = CboBra.Text
                            newrows(18) = 0
                            newrows(3) = strprod
                            newrows(4) = strdesc
                            If Tgl < DTPTgl1.Value.Date Then
                                newrows(5) += qty
                                newrows(6) += (qty * harga) / 1.1
                            Else
                                newrows(9) += qty
                                newrows(10) += (qty * harga) / 1.1
                            End If
                            'total beg
                            newrows(15) = newrows(5) + newrows(7) + newrows(9) + newrows(21) - (newrows(11) + newrows(13) + newrows(23))
                            'total beg rp
                            newrows(16) = newrows(6) + newrows(8) + newrows(10) + newrows(22) - (newrows(12) + newrows(14) + +newrows(24))
                            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(newrows)
                        End If
                End Select
            Loop
            DR3.Close()

        Catch myerror As Exception
            ' Any failure skips the remaining steps. Rows already added or updated in
            ' DtPersediaanGlobal stay in place.
            MessageBox.Show("Error Code " + myerror.Message)
        End Try
        ' Runs on both the normal and the error path, because the Catch block does not leave the
        ' method.
        CONN.Close()
    End Sub

End Class
