' Builds a per-product inventory summary for one branch by merging several MySQL queries, all on
' one connection, into the DtPersediaanGlobal table of DSLapInventory1. P_masuk first fills a
' local lookup of net unit prices per purchase order and product. It then adds opening quantities
' and values, then the movements dated in the chosen range. Each movement goes into the opening
' columns (5/6), the type-001 receipt columns (7/8) or the other-receipt columns (9/10). After
' every change the row's closing quantity (15) and value (16) are recomputed, so each row stays
' consistent as records arrive.
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports NorneMex.NorneMex
Imports NorneMex.NorneMexMod
Imports System.Environment
Imports MySql.Data.MySqlClient
Imports LumenWorks.Framework.IO.Csv
Partial Public Class FrmInvPersediaanPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Needs CboPeriod to have an active row whose second cell holds a date, and DtProductPrc to be
    ''' loaded already. Rows already in DtPersediaanGlobal for the same product are added to, not
    ''' replaced, so calling this twice for one branch counts its records twice.
    ''' </summary>
    Sub P_masuk(ByVal strbranch As String)
        Dim com As New MySqlConnection
        ' The connection comes from F_con with module-level credentials. It is opened inside the
        ' Try and closed after it, whether or not a query fails.
        com = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim strpodate As String
        Dim strrececivedate1 As String
        Dim strrececivedate2 As String
        Dim perioddate As New Date
        strrececivedate1 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        ' The query range starts at the earlier of the period start and DTPTgl1. For example, with
        ' the period starting on day 1 and DTPTgl1 on day 10, records from day 1 are fetched, and
        ' later code moves those before day 10 into the opening columns.
        perioddate = CType(CboPeriod.ActiveRow.Cells(1).Value, Date)
        strpodate = perioddate.ToString("yyyy-MM-dd")
        If perioddate.Date > DTPTgl1.Value.Date Then
            strpodate = DTPTgl1.Value.ToString("yyyy-MM-dd")
        End If
        strrececivedate2 = DTPTgl2.Value.ToString("yyyy-MM-dd")
        ' This is the in-memory price lookup, keyed by purchase order number (pono) and product.
        ' harga is a Decimal that defaults to 0. It is only read later, by the type-001 receipt
        ' pricing.
        Dim YPDTable As New DataTable
        Dim YPDCol0 As DataColumn
        Dim YPDCol1 As DataColumn
        Dim YPDCol2 As DataColumn
        YPDCol0 = New DataColumn
        YPDCol1 = New DataColumn
        YPDCol2 = New DataColumn
        YPDCol0.ColumnName = "pono"
        YPDCol1.ColumnName = "product"
        YPDCol2.ColumnName = "harga"
        YPDCol2.DataType = Type.GetType("System.Decimal")
        YPDCol2.DefaultValue = 0
        YPDTable.Columns.Add(YPDCol0)
        YPDTable.Columns.Add(YPDCol1)
        YPDTable.Columns.Add(YPDCol2)

        Dim Sqlstr3, strproducts, strnopo, strppn, strdesc As String
        Dim fnd As Boolean
        Dim harga1 As Decimal
        Dim harga As Decimal
        Dim account As Decimal
        Try
            com.Open()
            ' total is the net unit price after the line discount and the header percentage
            ' discount. For example, qty 10, price 100, disca 50 and disc 10 give 950 - 95 = 855,
            ' so 855 / 10 = 85.50. The dates are inserted as yyyy-MM-dd text; only the branch is a
            ' parameter. BETWEEN includes both ends of the range.
            Sqlstr3 = "select a.`trno`,a.`ppn_type`,b.`product`,ROUND((((b.`qty`*b.`price`)-b.`disca`)-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` from trhpofa a,trdpofa b where " & _
                " a.`branch`=b.`branch` AND a.`trno`=b.`trno`" & _
                " AND a.`branch`=@branch " & _
                " AND (a.`trdate` BETWEEN '" & strpodate & "' AND '" & strrececivedate2 & "') order by a.`trno`,b.`product`"
            Dim cmd3 As New MySqlCommand(Sqlstr3, com)
            cmd3.Parameters.AddWithValue("@branch", strbranch)
            Dim Reader3 As MySqlDataReader
            Reader3 = cmd3.ExecuteReader

            While Reader3.Read
                strnopo = IIf(IsDBNull(Reader3.Item("trno")) = True, "", Reader3.Item("trno"))
                strppn = IIf(IsDBNull(Reader3.Item("ppn_type")) = True, "", Reader3.Item("ppn_type"))
                strproducts = IIf(IsDBNull(Reader3.Item("product")) = True, "", Reader3.Item("product"))
                harga = IIf(IsDBNull(Reader3.Item("total")) = True, 0, Reader3.Item("total"))
                ' ppn_type "1" and "3" add 10% (85.50 becomes 94.05); "2" and any other value
                ' leave the price unchanged.
                Select Case strppn
                    Case "1"
                        harga = harga * (1.1)
                    Case "2"
                    Case "3"
                        harga = harga * (1.1)
                End Select
                ' Only the first row for each pono/product pair is kept. Later lines of the same
                ' order and product are ignored, even if their price differs.
                fnd = False
                For Each row1 As DataRow In YPDTable.Select("pono='" & strnopo & "' and product='" & strproducts & "'", "pono,product")
                    fnd = True
                Next
                If Not fnd Then
                    Dim newRowYPD As DataRow = YPDTable.NewRow()
                    newRowYPD(0) = strnopo
                    newRowYPD(1) = strproducts
                    newRowYPD(2) = harga
                    YPDTable.Rows.Add(newRowYPD)
                End If
            End While
            Reader3.Close()

            ' Uses the same price formula, but selects orders through their type-001, jenis_srn 1
            ' receipts dated in the range. This catches orders dated before the range that were
            ' received inside it. Pairs already stored by the first query are skipped.
            Sqlstr3 = "select a.`trno`,a.`ppn_type`,b.`product`,ROUND((((b.`qty`*b.`price`)-b.`disca`)-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` from trhpofa a,trdpofa b,trhsrnfa c where " & _
                " a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` AND a.`trno`=c.`ref_no` and c.`type`='001' AND c.`jenis_srn`='1'" & _
                " AND c.`branch`=@branch " & _
                " AND (c.`trdate` BETWEEN '" & strpodate & "' AND '" & strrececivedate2 & "') order by a.`trno`,b.`product`"
            cmd3 = New MySqlCommand(Sqlstr3, com)
            cmd3.Parameters.AddWithValue("@branch", strbranch)
            Reader3 = cmd3.ExecuteReader

            While Reader3.Read
                strnopo = IIf(IsDBNull(Reader3.Item("trno")) = True, "", Reader3.Item("trno"))
                strppn = IIf(IsDBNull(Reader3.Item("ppn_type")) = True, "", Reader3.Item("ppn_type"))
                strproducts = IIf(IsDBNull(Reader3.Item("product")) = True, "", Reader3.Item("product"))
                harga = IIf(IsDBNull(Reader3.Item("total")) = True, 0, Reader3.Item("total"))
                Select Case strppn
                    Case "1"
                        harga = harga * (1.1)
                    Case "2"
                    Case "3"
                        harga = harga * (1.1)
                End Select
                fnd = False
                For Each row1 As DataRow In YPDTable.Select("pono='" & strnopo & "' and product='" & strproducts & "'", "pono,product")
                    fnd = True
                Next
                If Not fnd Then
                    Dim newRowYPD As DataRow = YPDTable.NewRow()
                    newRowYPD(0) = strnopo
                    newRowYPD(1) = strproducts
                    newRowYPD(2) = harga
                    YPDTable.Rows.Add(newRowYPD)
                End If
            End While
            Reader3.Close()

            ' Loads the stored opening balance for every product of the branch except category 3.
            ' It runs before the movement queries, so most products already have a row when
            ' movements are added.
            Sqlstr3 = "select a.`product`,a.`bbq`,a.`bbq_rp`,b.`desc` from master_stock_detail a,master_product b where " & _
                " a.`product`= b.`product` AND b.`category`<>3 AND a.`branch`=@branch" & _
                " order by b.`desc`"
            cmd3 = New MySqlCommand(Sqlstr3, com)
            cmd3.Parameters.AddWithValue("@branch", strbranch)
            Reader3 = cmd3.ExecuteReader

            While Reader3.Read
                strproducts = IIf(IsDBNull(Reader3.Item("product")) = True, "", Reader3.Item("product"))
                strdesc = IIf(IsDBNull(Reader3.Item("desc")) = True, "", Reader3.Item("desc"))
                ' bbq is taken as the opening quantity and bbq_rp as the opening value. They are
                ' added to columns 5 and 6 respectively.
                harga = IIf(IsDBNull(Reader3.GetDecimal("bbq")) = True, 0, Reader3.GetDecimal("bbq"))
                harga1 = IIf(IsDBNull(Reader3.GetDecimal("bbq_rp")) = True, 0, Reader3.GetDecimal("bbq_rp"))
                account = 0
                fnd = False
                ' A linear scan finds the first row whose trimmed column 3 equals the trimmed
                ' product code. The same matching is used by every later loop.
                For Each BrsDtl As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If BrsDtl.Item(3).ToString.Trim = strproducts.Trim Then
                        fnd = True
                        BrsDtl.Item(5) += harga
                        BrsDtl.Item(6) += harga1
                        ' Closing quantity = (opening + type-001 receipts + other receipts) -
                        ' (columns 11 + 13). Column 16 applies the same formula to values. Columns
                        ' 11 to 14 are only read in this method.
                        BrsDtl.Item(15) = (BrsDtl.Item(5) + BrsDtl.Item(7) + BrsDtl.Item(9)) - (BrsDtl.Item(11) + BrsDtl.Item(13))
                        BrsDtl.Item(16) = (BrsDtl.Item(6) + BrsDtl.Item(8) + BrsDtl.Item(10)) - (BrsDtl.Item(12) + BrsDtl.Item(14))
                        Exit For
                    End If
                Next

                If Not fnd Then
                    ' New rows get company, period and branch text, with column 18 set to 0. The
                    ' += on a new row adds to whatever default the dataset column carries.
                    Dim newRow As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow()
                    newRow.Item(0) = strcompany
                    newRow.Item(1) = strperiod
                    newRow.Item(2) = CboBra.Text
                    newRow.Item(18) = 0
                    newRow.Item(3) = strproducts
                    newRow.Item(4) = strdesc
                    newRow.Item(5) += harga
                    newRow.Item(6) += harga1
                    newRow.Item(15) = (newRow.Item(5) + newRow.Item(7) + newRow.Item(9)) - (newRow.Item(11) + newRow.Item(13))
                    newRow.Item(16) = (newRow.Item(6) + newRow.Item(8) + newRow.Item(10)) - (newRow.Item(12) + newRow.Item(14))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(newRow)

                End If
            End While
            Reader3.Close()

            ' Every line from these transactions in the range is treated as opening stock. Its
            ' quantity is added to column 5, whatever its date.
            Sqlstr3 = "select a.`trdate`,b.`product`,b.`qty`,b.`price`,c.`desc` from trhsafa a,trdsafa b,master_product c where " & _
                " a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`<>3 AND a.`branch`=@branch" & _
                " AND (a.`trdate` BETWEEN '" & strpodate & "' AND '" & strrececivedate2 & "') order by a.`trno`,c.`desc`"
            cmd3 = New MySqlCommand(Sqlstr3, com)
            cmd3.Parameters.AddWithValue("@branch", strbranch)
            Reader3 = cmd3.ExecuteReader

            While Reader3.Read
                perioddate = Reader3.GetDateTime("trdate")
                strproducts = IIf(IsDBNull(Reader3.Item("product")) = True, "", Reader3.Item("product"))
                strdesc = IIf(IsDBNull(Reader3.Item("desc")) = True, "", Reader3.Item("desc"))
                harga = IIf(IsDBNull(Reader3.GetDecimal("qty")) = True, 0, Reader3.GetDecimal("qty"))
                ' account is reused here to hold the line price, not an account value.
                account = IIf(IsDBNull(Reader3.GetDecimal("price")) = True, 0, Reader3.GetDecimal("price"))
                fnd = False
                For Each BrsDtl As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If BrsDtl.Item(3).ToString.Trim = strproducts.Trim Then
                        fnd = True
                        BrsDtl.Item(5) += harga
                        ' The value is stored net of the 1.1 factor. For example, qty 4 at price
                        ' 110 adds 440 / 1.1 = 400.
                        BrsDtl.Item(6) += ((harga * account) / (1.1))
                        BrsDtl.Item(15) = (BrsDtl.Item(5) + BrsDtl.Item(7) + BrsDtl.Item(9)) - (BrsDtl.Item(11) + BrsDtl.Item(13))
                        BrsDtl.Item(16) = (BrsDtl.Item(6) + BrsDtl.Item(8) + BrsDtl.Item(10)) - (BrsDtl.Item(12) + BrsDtl.Item(14))
                        Exit For
                    End If
                Next

                If Not fnd Then
                    Dim newRow As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow()
                    newRow.Item(0) = strcompany
                    newRow.Item(1) = strperiod
                    newRow.Item(2) = CboBra.Text
                    newRow.Item(18) = 0
                    newRow.Item(3) = strproducts
                    newRow.Item(4) = strdesc
                    newRow.Item(5) += harga
                    newRow.Item(6) += ((harga * account) / (1.1))
                    newRow.Item(15) = (newRow.Item(5) + newRow.Item(7) + newRow.Item(9)) - (newRow.Item(11) + newRow.Item(13))
                    newRow.Item(16) = (newRow.Item(6) + newRow.Item(8) + newRow.Item(10)) - (newRow.Item(12) + newRow.Item(14))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(newRow)

                End If
            End While
            Reader3.Close()

            ' Receipt lines with jenis_srn 1 in the range. ref_no links type-001 receipts back to
            ' their purchase order in the price lookup.
            Sqlstr3 = "select a.`trdate`,a.`type`,a.`ref_no`,b.`product`,b.`qty`,c.`desc` from trhsrnfa a,trdsrnfa b,master_product c where " & _
               " a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`<>3 AND a.`jenis_srn`='1' AND a.`branch`=@branch " & _
               " AND (a.`trdate` BETWEEN '" & strpodate & "' AND '" & strrececivedate2 & "') order by a.`trno`,c.`desc`"
            cmd3 = New MySqlCommand(Sqlstr3, com)
            cmd3.Parameters.AddWithValue("@branch", strbranch)
            Reader3 = cmd3.ExecuteReader

            While Reader3.Read
                strnopo = IIf(IsDBNull(Reader3.Item("ref_no")) = True, "", Reader3.Item("ref_no"))
                perioddate = Reader3.GetDateTime("trdate")
                strppn = IIf(IsDBNull(Reader3.Item("type")) = True, "", Reader3.Item("type"))
                strproducts = IIf(IsDBNull(Reader3.Item("product")) = True, "", Reader3.Item("product"))
                strdesc = IIf(IsDBNull(Reader3.Item("desc")) = True, "", Reader3.Item("desc"))
                harga = IIf(IsDBNull(Reader3.GetDecimal("qty")) = True, 0, Reader3.GetDecimal("qty"))
                account = 0
                ' Type-001 receipts are priced from the purchase-order lookup; a missing pair
                ' leaves the price at 0. Other types use the dated price list instead.
                If strppn = "001" Then
                    For Each row1 As DataRow In YPDTable.Select("pono='" & strnopo & "' and product='" & strproducts & "'", "pono,product")
                        account = CType(row1(2), Decimal)
                    Next
                Else
                    Try
                        ' Walks the product's prices in tgl order, comparing each key with the
                        ' receipt date as yyyyMMdd text. An equal key wins at once, an earlier key
                        ' is kept as a candidate, and the first later key stops the walk. For
                        ' example, an earlier price of 50 followed by a later price of 60 gives
                        ' 50. Any exception leaves whatever price was found so far.
                        For Each row1 As DataRow In DtProductPrc.Select("product='" & strproducts.Replace("'", "''") & "'", "product,tgl")
                            Select Case perioddate.ToString("yyyyMMdd")
                                Case row1(1)
                                    account = CType(row1(2), Decimal)
                                    Exit For
                                Case Is > row1(1)
                                    account = CType(row1(2), Decimal)
                                Case Is < row1(1)
                                    Exit For
                            End Select
                        Next
                    Catch ex As Exception
                    End Try
                End If

                ' Only these receipt types are counted. The filter runs after the price lookup, so
                ' skipped lines still pay for that lookup.
                Select Case strppn
                    Case "001", "002", "004", "006", "007", "012"
                    Case Else
                        Continue While
                End Select

                fnd = False
                For Each BrsDtl As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows

                    If BrsDtl.Item(3).ToString.Trim = strproducts.Trim Then
                        fnd = True
                        ' Receipts dated before DTPTgl1 (possible because the range may start at
                        ' the period start) go to the opening columns. The rest split into
                        ' type-001 columns 7/8 and other-type columns 9/10. Values use qty × price
                        ' / 1.1.
                        If perioddate < DTPTgl1.Value.Date Then
                            BrsDtl.Item(5) += harga
                            BrsDtl.Item(6) += ((harga * account) / (1.1))
                        Else
                            If strppn = "001" Then
                                BrsDtl.Item(7) += harga
                                BrsDtl.Item(8) += ((harga * account) / (1.1))
                            Else
                                BrsDtl.Item(9) += harga
                                BrsDtl.Item(10) += ((harga * account) / (1.1))
                            End If
                        End If
                        BrsDtl.Item(15) = (BrsDtl.Item(5) + BrsDtl.Item(7) + BrsDtl.Item(9)) - (BrsDtl.Item(11) + BrsDtl.Item(13))
                        BrsDtl.Item(16) = (BrsDtl.Item(6) + BrsDtl.Item(8) + BrsDtl.Item(10)) - (BrsDtl.Item(12) + BrsDtl.Item(14))
                        Exit For
                    End If
                Next

                If Not fnd Then
                    Dim newRow As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow()
                    newRow.Item(0) = strcompany
                    newRow.Item(1) = strperiod
                    newRow.Item(2) = CboBra.Text
                    newRow.Item(18) = 0
                    newRow.Item(3) = strproducts
                    newRow.Item(4) = strdesc
                    ' Same bucket choice as for an existing row, applied to a newly created row.
                    If perioddate < DTPTgl1.Value.Date Then
                        newRow.Item(5) += harga
                        newRow.Item(6) += ((harga * account) / (1.1))
                    Else
                        If strppn = "001" Then
                            newRow.Item(7) += harga
                            newRow.Item(8) += ((harga * account) / (1.1))
                        Else
                            newRow.Item(9) += harga
                            newRow.Item(10) += ((harga * account) / (1.1))
                        End If
                    End If
                    newRow.Item(15) = (newRow.Item(5) + newRow.Item(7) + newRow.Item(9)) - (newRow.Item(11) + newRow.Item(13))
                    newRow.Item(16) = (newRow.Item(6) + newRow.Item(8) + newRow.Item(10)) - (newRow.Item(12) + newRow.Item(14))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(newRow)
                End If
            End While
            Reader3.Close()
        Catch ex As Exception
            ' Any failure shows the message and stops the remaining queries. Rows added before the
            ' failure stay in the dataset.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        com.Close()
    End Sub
End Class
