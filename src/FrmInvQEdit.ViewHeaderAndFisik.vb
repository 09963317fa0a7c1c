' Loads invoice headers and invoice detail lines for the current branch (strgbra) and the
' DtpFrom–DtpTo date range into the DataTables DtHdr and DTINV. Each method builds a three-part
' UNION over trhinvfa and resolves cd_cust to a name from master_branch, master_supplier or
' master_customer when type_cust is '1', '2' or '3'. An optional sales filter comes from the row
' selected in CboSales. Rows are read one at a time into the table. Afterwards the matching grid
' is styled and its column 0 is renumbered in displayed order.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Partial Public Class FrmInvQEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refills DtHdr with one row per matching invoice header. The row's sales code is mapped
    ''' through DtSales before it is stored.
    ''' </summary>
    Public Sub PViewHdr()
        Try
            Dim CmdHdr As MySqlCommand
            Dim ConAccounting As New MySqlConnection
            ' The connection is built from the shared server, user, password and main-database
            ' settings. It is opened only inside the inner Try.
            ConAccounting = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Dim drh As MySqlDataReader
            Dim datefr, dateto As String

            ' Both dates become yyyy-MM-dd strings for BETWEEN, which includes both end days. If
            ' DtpFrom is later than DtpTo, no rows match.
            datefr = DtpFrom.Value.ToString("yyyy-MM-dd")
            dateto = DtpTo.Value.ToString("yyyy-MM-dd")

            Dim MySqlhdr As String
            Dim hno As Integer
            Dim Sales As String = ""

            ' The filter value is cell 1 of the selected combo row. It stays empty when the combo
            ' text is blank or no row is active, and then no cd_sales clause is appended to any of
            ' the three parts.
            If CboSales.Text <> "" AndAlso CboSales.ActiveRow IsNot Nothing Then
                Sales = CboSales.ActiveRow.Cells(1).Value
            End If


            ' The type '1' part takes its names from master_branch. A header whose cd_cust has no
            ' row in the matching master table for that branch is dropped by the join.
            MySqlhdr = "select distinct a.`trno`,a.`trdate`,a.`cd_sales`,b.`name`,a.`type_cust`,a.`no_faktur`,a.`remarks` from `trhinvfa` a, `master_branch` b where a.`branch`=b.`branch` and a.`cd_cust`=b.`code` and a.`type_cust`='1' " & _
            "AND a.`branch`=@branch " & _
            "AND a.`trdate` BETWEEN @datefr " & _
            "AND @dateto "
            If Sales.Trim <> "" Then
                MySqlhdr = MySqlhdr & " and a.`cd_sales`=@sales"
            End If

            ' UNION removes rows that are identical across parts. Type '2' names come from
            ' master_supplier.
            MySqlhdr = MySqlhdr & " UNION select distinct c.`trno`,c.`trdate`,c.`cd_sales`,d.`name`,c.`type_cust`,c.`no_faktur`,c.`remarks` from `trhinvfa` c, `master_supplier` d where c.`branch`=d.`branch` and c.`cd_cust`=d.`code` and c.`type_cust`='2' " & _
            "AND c.`branch`=@branch " & _
            "AND c.`trdate` BETWEEN @datefr " & _
            "AND @dateto "
            If Sales.Trim <> "" Then
                MySqlhdr = MySqlhdr & " and c.`cd_sales`=@sales"
            End If

            ' Type '3' names come from master_customer. Headers with any other type_cust value are
            ' never returned.
            MySqlhdr = MySqlhdr & " UNION select distinct e.`trno`,e.`trdate`,e.`cd_sales`,f.`name`,e.`type_cust`,e.`no_faktur`,e.`remarks` from `trhinvfa` e, `master_customer` f where e.`branch`=f.`branch` and e.`cd_cust`=f.`code` and e.`type_cust`='3' " & _
            "AND e.`branch`=@branch " & _
            "AND e.`trdate` BETWEEN @datefr " & _
            "AND @dateto "
            If Sales.Trim <> "" Then
                MySqlhdr = MySqlhdr & " and e.`cd_sales`=@sales"
            End If

            Dim Dno As Integer
            Dim Dtgl As Date
            Dim Dcustname, DCustnotrans As String
            Dim DCustType As String
            Dim DRemark, DSales, DSalesCode As String
            Dim i As Integer
            Dim Rowh As DataRow

            ' The table is cleared before reading, so each call replaces earlier results instead
            ' of appending to them.
            DtHdr.Rows.Clear()

            Try
                ConAccounting.Open()
                CmdHdr = New MySqlCommand(MySqlhdr, ConAccounting)
                CmdHdr.Parameters.AddWithValue("@branch", strgbra)
                CmdHdr.Parameters.AddWithValue("@datefr", datefr)
                CmdHdr.Parameters.AddWithValue("@dateto", dateto)
                ' @sales is always bound. When the filter is off, the query text simply does not
                ' reference it.
                CmdHdr.Parameters.AddWithValue("@sales", Sales)
                drh = CmdHdr.ExecuteReader

                Do While drh.Read()


                    Dno = IIf(IsDBNull(drh.GetInt64("trno")), 0, drh.GetInt64("trno"))
                    Dtgl = IIf(IsDBNull(drh.GetDateTime("trdate")), Now, drh.GetDateTime("trdate"))
                    ' Null text columns become empty strings.
                    DSalesCode = IIf(IsDBNull(drh("cd_sales")), "", drh("cd_sales"))
                    Dcustname = IIf(IsDBNull(drh("name")), "", drh("name"))
                    DCustType = IIf(IsDBNull(drh("type_cust")), "", drh("type_cust"))
                    DCustnotrans = IIf(IsDBNull(drh("no_faktur")), "", drh("no_faktur"))
                    DRemark = IIf(IsDBNull(drh("remarks")), "", drh("remarks"))




                    ' This is a linear scan of DtSales. When the trimmed column 1 of a row equals
                    ' the code, that row's column 0 replaces the code and the scan stops. If
                    ' nothing matches, the raw cd_sales value is kept.
                    For i = 0 To DtSales.Rows.Count - 1
                        If DSalesCode = DtSales.Rows(i).Item(1).ToString.Trim Then
                            DSalesCode = DtSales.Rows(i).Item(0)
                            Exit For

                        End If
                    Next


                    ' hno starts at 0, so rows are numbered 1, 2, 3 in reader order. The grid loop
                    ' below overwrites these numbers.
                    hno = hno + 1
                    Rowh = DtHdr.NewRow
                    Rowh(0) = hno
                    Rowh(1) = Dno 'no
                    Rowh(2) = Dtgl 'tgl
                    Rowh(3) = DCustnotrans 'no faktur Cust
                    Rowh(4) = DRemark 'remarks
                    ' The grand total is set to 0 here, not computed.
                    Rowh(5) = 0 'grandtotal
                    Rowh(6) = Dcustname 'name
                    Rowh(7) = DSalesCode
                    DtHdr.Rows.Add(Rowh)
                Loop
                drh.Close()
            Catch ex As Exception
                MessageBox.Show("Error code: " & ex.Message)
            End Try
            ' Closing happens after the inner Try, so it runs even when the query fails. In that
            ' case the rows added before the error stay in DtHdr.
            ConAccounting.Close()

            ' Grid column 0 is shown bold and dark green, and column 2 carries an ascending sort
            ' indicator.
            GridHdr.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = 1
            GridHdr.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
            GridHdr.DisplayLayout.Bands(0).Columns(2).SortIndicator = SortIndicator.Ascending
            ' Renumbering after the sort indicator is set makes the numbers follow the rows as the
            ' grid shows them, not the reader order.
            Dim noGrid As Integer = 0
            For Each row As UltraGridRow In GridHdr.Rows
                noGrid = noGrid + 1
                row.Cells(0).Value = noGrid
            Next

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Refills DTINV with invoice detail lines, one per matching trdinvfa row, and then formats
    ''' GridInv in the same way as PViewHdr.
    ''' </summary>
    Public Sub PViewFisik()
        Try
            Dim CmdInv As MySqlCommand

            Dim ConAccounting As New MySqlConnection
            ConAccounting = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Dim drd As MySqlDataReader
            Dim MySqlInv As String
            Dim datefr, dateto As String

            datefr = DtpFrom.Value.ToString("yyyy-MM-dd")
            dateto = DtpTo.Value.ToString("yyyy-MM-dd")
            Dim Sales As String = ""

            If CboSales.Text <> "" AndAlso CboSales.ActiveRow IsNot Nothing Then
                Sales = CboSales.ActiveRow.Cells(1).Value
            End If

            ' Each detail row joins its header on branch and trno, and master_product on product
            ' for desc and seri. Only headers with tagihan above zero are included.
            MySqlInv = "select distinct c.`trno`,c.`trdate`,c.`type`,c.`cd_sales`,d.`name`,a.`product`,b.`desc`,a.`qty`,a.`colli`,a.`location`,a.`line`,b.`seri`,a.`line_ref`,a.`price`,a.`disc`,a.`disca`,a.`original_price`,a.`original_disc`,a.`harga_modal`  from `trdinvfa` a, `master_product` b,`trhinvfa` c, `master_branch` d where a.`branch`=c.`branch` and a.`trno`=c.`trno` " & _
            "and a.`branch`=d.`branch` and c.`cd_cust`=d.`code` and c.`type_cust`='1' " & _
            "and a.`product`=b.`product` " & _
            "and a.`branch`=@branch " & _
            "AND c.`tagihan`>0 " & _
            "AND c.`trdate` BETWEEN @datefr " & _
            "AND @dateto "
            If Sales.Trim <> "" Then
                MySqlInv = MySqlInv & " and c.`cd_sales`=@sales"
            End If

            ' This part is the same as the first, with names taken from master_supplier for
            ' type_cust '2'.
            MySqlInv = MySqlInv & " UNION select distinct c1.`trno`,c1.`trdate`,c1.`type`,c1.`cd_sales`,d1.`name`,a1.`product`,b1.`desc`,a1.`qty`,a1.`colli`,a1.`location`,a1.`line`,b1.`seri`,a1.`line_ref`,a1.`price`,a1.`disc`,a1.`disca`,a1.`original_price`,a1.`original_disc`,a1.`harga_modal`  from `trdinvfa` a1, `master_product` b1,`trhinvfa` c1, `master_supplier` d1 where a1.`branch`=c1.`branch` and a1.`trno`=c1.`trno` " & _
            "and a1.`branch`=d1.`branch` and c1.`cd_cust`=d1.`code` and c1.`type_cust`='2' " & _
            "and a1.`product`=b1.`product` " & _
            "and a1.`branch`=@branch " & _
            "AND c1.`tagihan`>0 " & _
            "AND c1.`trdate` BETWEEN @datefr " & _
            "AND @dateto "
            If Sales.Trim <> "" Then
                MySqlInv = MySqlInv & " and c1.`cd_sales`=@sales"
            End If

            ' Type_cust '3' rows take their names from master_customer.
            MySqlInv = MySqlInv & " UNION select distinct c2.`trno`,c2.`trdate`,c2.`type`,c2.`cd_sales`,d2.`name`,a2.`product`,b2.`desc`,a2.`qty`,a2.`colli`,a2.`location`,a2.`line`,b2.`seri`,a2.`line_ref`,a2.`price`,a2.`disc`,a2.`disca`,a2.`original_price`,a2.`original_disc`,a2.`harga_modal`  from `trdinvfa` a2, `master_product` b2,`trhinvfa` c2, `master_customer` d2 where a2.`branch`=c2.`branch` and a2.`trno`=c2.`trno` " & _
            "and a2.`branch`=d2.`branch` and c2.`cd_cust`=d2.`code` and c2.`type_cust`='3' " & _
            "and a2.`product`=b2.`product` " & _
            "and a2.`branch`=@branch " & _
            "AND c2.`tagihan`>0 " & _
            "AND c2.`trdate` BETWEEN @datefr " & _
            "AND @dateto "
            If Sales.Trim <> "" Then
                MySqlInv = MySqlInv & " and c2.`cd_sales`=@sales"
            End If

            Dim rowd As DataRow
            Dim SubTotalPerPcs, DisPerPcs, Price, Disc, Qty, InvTot, HrgModal, ProfitRp As Decimal
            Dim CustNoTrans, Brdg, Prod, DescPO, ColliPrd, LocPrd As String
            Dim Cust, Loc, Seri, DSalesCode As String
            Dim no, LineDtl, lineRef As Integer
            Dim Dno As Integer
            Dim CustType As String
            Dim Dtgl As Date
            Dim Dcustname As String

            ' Clearing DTINV first makes a rerun replace the old lines.
            DTINV.Rows.Clear()

            Try
                ConAccounting.Open()
                CmdInv = New MySqlCommand(MySqlInv, ConAccounting)
                CmdInv.Parameters.AddWithValue("@branch", strgbra)
                CmdInv.Parameters.AddWithValue("@datefr", datefr)
                CmdInv.Parameters.AddWithValue("@dateto", dateto)
                CmdInv.Parameters.AddWithValue("@sales", Sales)
                drd = CmdInv.ExecuteReader


                DTINV.Rows.Clear()
                Do While drd.Read()
                    Brdg = ""
                    Prod = ""

                    Dno = IIf(IsDBNull(drd.GetInt64("trno")), 0, drd.GetInt64("trno"))
                    Dtgl = IIf(IsDBNull(drd.GetDateTime("trdate")), Now, drd.GetDateTime("trdate"))
                    DSalesCode = IIf(IsDBNull(drd("cd_sales")), "", drd("cd_sales"))
                    Cust = IIf(IsDBNull(drd("name")), "", drd("name"))

                    ' The product code is stored in Brdg and the description in Prod. The colli
                    ' value is held in CustNoTrans, and the header's type column is held in
                    ' CustType.
                    Brdg = IIf(IsDBNull(drd("product")), "", drd("product"))
                    Prod = IIf(IsDBNull(drd("desc")), "", drd("desc"))
                    CustNoTrans = IIf(IsDBNull(drd("colli")), "", drd("colli"))
                    Loc = IIf(IsDBNull(drd("location")), "", drd("location"))
                    CustType = IIf(IsDBNull(drd("type")), "", drd("type"))

                    ' If evaluates only the branch it chooses, so GetDecimal is never called on a
                    ' null column, and nulls become 0.
                    Qty = If(IsDBNull(drd("qty")), 0D, drd.GetDecimal("qty"))
                    Price = If(IsDBNull(drd("price")), 0D, drd.GetDecimal("price"))
                    Disc = If(IsDBNull(drd("disc")), 0D, drd.GetDecimal("disc"))
                    DisPerPcs = If(IsDBNull(drd("disca")), 0D, drd.GetDecimal("disca"))
                    HrgModal = If(IsDBNull(drd("harga_modal")), 0D, drd.GetDecimal("harga_modal"))
                    InvTot = Qty * Price - DisPerPcs

                    ' line and line_ref are read as 16-bit integers, and null becomes 0.
                    LineDtl = If(IsDBNull(drd("line")), 0, drd.GetInt16("line"))
                    Seri = IIf(IsDBNull(drd("seri")), "", drd("seri"))
                    lineRef = If(IsDBNull(drd("line_ref")), 0, drd.GetInt16("line_ref"))

                    no = no + 1
                    rowd = DTINV.NewRow
                    rowd(0) = no 'no
                    rowd(1) = Prod
                    rowd(2) = Loc
                    rowd(3) = Price
                    rowd(4) = Qty
                    ' Column 5 is the gross amount, Price × Qty, and column 8 subtracts disca as a
                    ' whole amount. For example, Price 2.5 and Qty 4 give 10, and disca 1 gives an
                    ' amount of 9.
                    rowd(5) = Price * Qty
                    rowd(6) = Disc
                    rowd(7) = DisPerPcs
                    rowd(8) = rowd(5) - rowd(7) 'amount
                    rowd(9) = Brdg
                    rowd(11) = Seri
                    rowd(13) = LineDtl
                    rowd(14) = CustNoTrans
                    ' Columns 15 and 16 repeat price and qty. Column 25 repeats the amount, and
                    ' columns 26 and 27 both hold harga_modal. Columns 10, 12, 23 and 24 are not
                    ' set here.
                    rowd(15) = Price
                    rowd(16) = Qty
                    rowd(17) = lineRef
                    rowd(18) = Dno
                    rowd(19) = Dtgl
                    rowd(20) = Cust
                    rowd(21) = DSalesCode
                    rowd(22) = CustType
                    rowd(25) = rowd(8)
                    rowd(26) = HrgModal
                    rowd(27) = HrgModal

                    DTINV.Rows.Add(rowd)

                Loop
                drd.Close()
            Catch ex As Exception
                MessageBox.Show("Error code: " & ex.Message)
            End Try
            ' As in PViewHdr, the connection is closed even after a failed read, and any partly
            ' filled DTINV is kept.
            ConAccounting.Close()


            GridInv.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = 1
            GridInv.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
            ' Column 19 holds trdate in DTINV, and its indicator marks the grid as sorted
            ' ascending by that column.
            GridInv.DisplayLayout.Bands(0).Columns(19).SortIndicator = SortIndicator.Ascending
            Dim noGrid As Integer = 0
            ' Grid rows are renumbered 1..n in displayed order, replacing the reader-order numbers
            ' in column 0.
            For Each row As UltraGridRow In GridInv.Rows
                noGrid = noGrid + 1
                row.Cells(0).Value = noGrid
            Next

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
    End Sub


End Class
