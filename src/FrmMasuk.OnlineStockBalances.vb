' Builds a branch's stock balance sheet for a date range and saves its closing figures to the
' ol_stock table. The procedure first loads two lookup tables: unit prices per purchase order and
' product, and a dated cost history per product. It then clears DtPersediaanGlobal and runs one
' query per source table. Each query adds quantities and values into fixed column slots of a row,
' keyed by product code, by msisdn, or by "msisdn;product". Every update recomputes closing
' quantity and value. Qualifying rows are finally written back in one delete-then-insert
' transaction. All queries share one connection, and their readers are opened strictly one after
' another.
Imports MySql.Data.MySqlClient
Imports System.Data.Odbc
Imports System.Drawing.Color

Partial Public Class FrmMasuk
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strcab filters every query by branch. strdtfrom and strdtto are bound as strings to the
    ''' BETWEEN conditions, so both ends of the range are included. strdtto is also the tgl under
    ''' which the closing snapshot is stored. Results go into the form's DSLapInventory1 dataset,
    ''' table DtPersediaanGlobal, whose rows are addressed by column index throughout. Column 5 is
    ''' opening qty and 6 its value. Columns 7/8 and 9/10 are added in. Columns 11/12 and 13/14 are
    ''' taken out. Column 15 is closing qty and 16 closing value.
    ''' </summary>
    Public Sub Chk_Saldo_Awal_Online(ByVal strcab As String, ByVal strdtfrom As String, ByVal strdtto As String)
        Dim MyConnection As MySql.Data.MySqlClient.MySqlConnection = New MySql.Data.MySqlClient.MySqlConnection
        Dim sqlCmd As String
        Dim xSqlCmd As MySqlCommand
        Dim MyRd As MySqlDataReader
        ' NorneMex supplies the connection used below. Its F_con result replaces the
        ' MySqlConnection created on the line above, which only serves as the object closed at the
        ' end if the connection call throws.
        Dim F_con As New NorneMex
        Dim dtcolMain As DataColumn = New DataColumn()
        Dim dtcolMain1 As DataColumn = New DataColumn()
        Dim dtcolMain2 As DataColumn = New DataColumn()
        Dim dtcolCab As DataColumn = New DataColumn()
        Dim dtcolCab1 As DataColumn = New DataColumn()
        ' dtMain holds the cost history. Column 0 is the product, column 1 is a yyyyMMdd date
        ' string and column 2 is the cost. Later lookups read it by index 1 and 2, so the order in
        ' which these columns are added matters more than their names.
        Dim dtMain As DataTable = New DataTable()
        Dim dtCab As DataTable = New DataTable()
        dtcolMain.Caption = "Product"
        dtcolMain.ColumnName = "product"
        dtcolMain1.Caption = "tgl"
        dtcolMain1.ColumnName = "tgl"
        dtcolMain2.Caption = "harga"
        ' The third dtMain column gets a type and caption but no ColumnName. It is only ever read
        ' by position (index 2), never by name in a filter.
        dtcolMain2.DataType = Type.GetType("System.Decimal")
        dtMain.Columns.Add(dtcolMain)
        dtMain.Columns.Add(dtcolMain1)
        dtMain.Columns.Add(dtcolMain2)

        Dim dtColno As DataColumn = New DataColumn()
        Dim dtColproduct As DataColumn = New DataColumn()
        Dim dtColharga1 As DataColumn = New DataColumn()
        ' dtpo maps a purchase-order number and product to a unit price. Each (pono, product) pair
        ' is inserted at most once, so the first price seen for a pair is the one that stays.
        ' Receipts of type 001 read the price back by index 2. The 0 default covers rows added
        ' without a price.
        Dim dtpo As DataTable = New DataTable()
        dtColno.ColumnName = "pono"
        dtColproduct.ColumnName = "product"
        dtColharga1.ColumnName = "harga"
        dtColharga1.DataType = Type.GetType("System.Decimal")
        dtColharga1.DefaultValue = 0
        dtpo.Columns.Add(dtColno)
        dtpo.Columns.Add(dtColproduct)
        dtpo.Columns.Add(dtColharga1)


        dtcolCab.Caption = "product"
        dtcolCab1.Caption = "desc"
        ' dtCab rows drive the child rows appended under each newly created SEV row further down.
        ' Its column 0 is appended to the key and its column 1 to the description.
        dtCab.Columns.Add(dtcolCab)
        dtCab.Columns.Add(dtcolCab1)
        Try

            MyConnection = F_con.F_con(Strsvr, strusr, strpass, StrdbMain)
            ' The single connection is opened here and reused by every query and by the final
            ' transaction. MySql readers tie up their connection, so each reader below is closed
            ' before the next command executes.
            MyConnection.Open()
            Dim dtcolCab11 As DataColumn = New DataColumn()
            Dim dtcolCab12 As DataColumn = New DataColumn()
            Dim dtcolCab13 As DataColumn = New DataColumn()
            Dim dtcolCab2 As DataColumn = New DataColumn()
            Dim dtcolCab21 As DataColumn = New DataColumn()
            Dim dtcolCab22 As DataColumn = New DataColumn()
            ' DtProdukCln1 is a lookup from msisdn (column 0) to name and cost (column 2). It is
            ' filled from the three SEV master tables, in the order TLD, SD, RS. An msisdn listed
            ' in more than one of them keeps the cost from the first table that lists it.
            Dim DtProdukCln As DataTable = New DataTable()
            Dim DtProdukCln1 As DataTable = New DataTable()
            dtcolCab11.Caption = "product"
            dtcolCab12.Caption = "desc"
            dtcolCab13.Caption = "harga"

            DtProdukCln.Columns.Add(dtcolCab11)
            DtProdukCln.Columns.Add(dtcolCab12)
            DtProdukCln.Columns.Add(dtcolCab13)

            dtcolCab2.Caption = "Msisdn"
            dtcolCab21.Caption = "name"
            dtcolCab22.Caption = "harga"

            DtProdukCln1.Columns.Add(dtcolCab2)
            DtProdukCln1.Columns.Add(dtcolCab21)
            DtProdukCln1.Columns.Add(dtcolCab22)

            ' These working variables are shared by all the passes below. Each pass reassigns the
            ' fields it reads per row, and resets xhrgmodal to 0 where a lookup may find nothing.
            Dim xjumlahtr As Decimal = 0
            Dim xhrgbl As Decimal = 0
            Dim xmsisdn As String = ""
            Dim xproduct As String = ""
            Dim xproduct1 As String = ""
            Dim xproductname As String = ""
            Dim xket As String = ""
            Dim xlocation As String = ""
            Dim xcolli As String = ""
            Dim xnopo As String = ""
            Dim xtgl As DateTime
            Dim xtgl_s As String = ""
            Dim xtipe As String = ""
            Dim xtype_to As String = ""
            Dim xtax As String = ""
            Dim xtotal As Decimal = 0
            Dim xsaldo As Decimal = 0
            Dim xdisc As Decimal = 0
            Dim xdisc_rp As Decimal = 0
            Dim xhrgdikon As Decimal = 0

            Dim xtotalrp As Decimal = 0
            Dim xjumlahrp As Decimal = 0
            Dim xhrgmodal As Decimal = 0
            Dim xhrgmodal1 As Decimal = 0


            Dim xno As Int16 = 0

            ' Net unit price per order line: ((qty*price - disca) minus disc percent of that)
            ' divided by qty, rounded to 2 places. Example: qty 10, price 50, disca 20, disc 10
            ' gives (500-20) = 480, minus 48, equals 432, and 432/10 = 43.20. A qty of 0 makes
            ' MySQL return NULL, which the read below turns into 0.
            sqlCmd = "select a.`trno`,a.`ppn_type`,b.`product`,ROUND((((b.`qty`*b.`price`)-b.`disca`)-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` from trhpofa a,trdpofa b where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@cab AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,b.`product`"
            xSqlCmd = New MySqlCommand(sqlCmd, MyConnection)
            xSqlCmd.Parameters.AddWithValue("@cab", strcab)
            xSqlCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            xSqlCmd.Parameters.AddWithValue("@dtto", strdtto)
            MyRd = xSqlCmd.ExecuteReader
            Do While MyRd.Read
                xnopo = IIf(IsDBNull(MyRd.Item("trno")) = True, "", MyRd.Item("trno"))
                xtipe = IIf(IsDBNull(MyRd.Item("ppn_type")) = True, "", MyRd.Item("ppn_type"))
                xproduct = IIf(IsDBNull(MyRd.Item("product")) = True, "", MyRd.Item("product"))
                xhrgbl = IIf(IsDBNull(MyRd.Item("total")) = True, 0, MyRd.Item("total"))
                ' For ppn_type "1" or "3" the unit price is multiplied by 1.1. For example, 43.20
                ' becomes 47.52. Type "2" and any other value leave it unchanged.
                Select Case xtipe
                    Case "1"
                        xhrgbl = xhrgbl * 1.1
                    Case "2"
                        xhrgbl = xhrgbl
                    Case "3"
                        xhrgbl = xhrgbl * 1.1
                End Select
                Dim xrows As DataRow()
                Dim xrow As DataRow
                Dim xada As Boolean = False
                ' The filter checks whether this order and product pair is already stored. Only
                ' the first row for a pair is kept, so a product that appears on several lines of
                ' one order keeps the price of the line that sorts first.
                xrows = dtpo.Select("pono='" & xnopo & "' and product='" & xproduct & "'", "pono,product")
                For Each xrow In xrows
                    xada = True
                Next
                If xada = False Then
                    Dim noterow As DataRow = dtpo.NewRow
                    noterow(0) = xnopo
                    noterow(1) = xproduct
                    noterow(2) = xhrgbl
                    dtpo.Rows.Add(noterow)
                End If

            Loop
            ' This reader must close before the next command runs on the same connection.
            MyRd.Close()
            sqlCmd = "SELECT `desc`,`product` FROM `master_product` order by `desc`"
            xSqlCmd = New MySqlCommand(sqlCmd, MyConnection)
            MyRd = xSqlCmd.ExecuteReader
            Do While MyRd.Read
                Dim noterow1 As DataRow = DtProdukCln.NewRow
                noterow1(0) = IIf(IsDBNull(MyRd.Item("product")) = True, "", MyRd.Item("product"))
                noterow1(1) = IIf(IsDBNull(MyRd.Item("desc")) = True, "", MyRd.Item("desc"))
                noterow1(2) = 0
                DtProdukCln.Rows.Add(noterow1)
            Loop
            MyRd.Close()
            ' Cost history for this branch only, ordered by product and then date. The date-walk
            ' lookups further down rely on dtMain being searched in ascending date order per
            ' product, which the Select sort below also guarantees.
            sqlCmd = "SELECT `product`,`date`,`hrg_modal` FROM `master_product_modal_detail` where `branch`=@cab order by `product`,`date`"
            xSqlCmd = New MySqlCommand(sqlCmd, MyConnection)
            xSqlCmd.Parameters.AddWithValue("@cab", strcab)
            MyRd = xSqlCmd.ExecuteReader
            Do While MyRd.Read
                xtgl = MyRd.GetDateTime("date")
                xtgl_s = ""
                Try
                    ' The yyyyMMdd format makes string comparison match date order. For example,
                    ' "20xx0105" is less than "20xx0301". The history lookups compare these
                    ' strings with <, = and >.
                    xtgl_s = xtgl.ToString("yyyyMMdd")
                Catch ex As Exception

                End Try
                Dim noterow As DataRow = dtMain.NewRow
                noterow(0) = IIf(IsDBNull(MyRd.Item("product")) = True, "", MyRd.Item("product"))
                noterow(1) = xtgl_s
                noterow(2) = IIf(IsDBNull(MyRd.GetDecimal("hrg_modal")) = True, 0, MyRd.GetDecimal("hrg_modal"))
                dtMain.Rows.Add(noterow)
            Loop
            MyRd.Close()

            ' This pass fills dtpo with purchase orders that were received through type-001
            ' receipts with jenis_srn '1' dated inside the range. The PO date itself is not
            ' filtered here. Receipts in the period therefore find a price even when their order
            ' predates strdtfrom. Pairs already loaded by the first PO pass keep their earlier
            ' price.
            sqlCmd = "select a.`trno`,a.`ppn_type`,b.`product`,ROUND((((b.`qty`*b.`price`)-b.`disca`)-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` from trhpofa a,trdpofa b,trhsrnfa c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` AND a.`trno`=c.`ref_no` and c.`type`='001' AND c.`jenis_srn`='1' AND c.`branch`=@cab  AND (c.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,b.`product`"
            xSqlCmd = New MySqlCommand(sqlCmd, MyConnection)
            xSqlCmd.Parameters.AddWithValue("@cab", strcab)
            xSqlCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            xSqlCmd.Parameters.AddWithValue("@dtto", strdtto)
            MyRd = xSqlCmd.ExecuteReader
            Do While MyRd.Read
                xnopo = IIf(IsDBNull(MyRd.Item("trno")) = True, "", MyRd.Item("trno"))
                xtipe = IIf(IsDBNull(MyRd.Item("ppn_type")) = True, "", MyRd.Item("ppn_type"))
                xproduct = IIf(IsDBNull(MyRd.Item("product")) = True, "", MyRd.Item("product"))
                xhrgbl = IIf(IsDBNull(MyRd.Item("total")) = True, 0, MyRd.Item("total"))
                Select Case xtipe
                    Case "1"
                        xhrgbl = xhrgbl * 1.1
                    Case "2"
                        xhrgbl = xhrgbl
                    Case "3"
                        xhrgbl = xhrgbl * 1.1
                End Select
                Dim xrows As DataRow()
                Dim xrow As DataRow
                Dim xada As Boolean = False
                xrows = dtpo.Select("pono='" & xnopo & "' and product='" & xproduct & "'", "pono,product")
                For Each xrow In xrows
                    xada = True
                Next
                If xada = False Then
                    Dim noterow As DataRow = dtpo.NewRow
                    noterow(0) = xnopo
                    noterow(1) = xproduct
                    noterow(2) = xhrgbl
                    dtpo.Rows.Add(noterow)
                End If

            Loop
            MyRd.Close()
            ' The result table is emptied here, so every figure below is built from scratch. Its
            ' rows are keyed by the product column, which each pass fills through index 3.
            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Clear()
            ' The opening stock per product comes from master_stock_detail. Products with category
            ' 3 are excluded; they are handled per msisdn in the later passes. bbq is the opening
            ' quantity (column 5) and bbq_rp the opening value (column 6).
            sqlCmd = "select a.`product`,a.`bbq`,a.`bbq_rp`,b.`desc`,a.`location`,a.`colli` from master_stock_detail a,master_product b where  a.`product`= b.`product` AND b.`category`<>3 AND a.`branch`=@cab order by b.`desc`"
            xSqlCmd = New MySqlCommand(sqlCmd, MyConnection)
            xSqlCmd.Parameters.AddWithValue("@cab", strcab)
            MyRd = xSqlCmd.ExecuteReader
            Do While MyRd.Read
                xproduct = IIf(IsDBNull(MyRd.Item("product")) = True, "", MyRd.Item("product"))
                xproductname = IIf(IsDBNull(MyRd.Item("desc")) = True, "", MyRd.Item("desc"))
                xjumlahtr = IIf(IsDBNull(MyRd.GetDecimal("bbq")) = True, 0, MyRd.GetDecimal("bbq"))
                xjumlahrp = IIf(IsDBNull(MyRd.GetDecimal("bbq_rp")) = True, 0, MyRd.GetDecimal("bbq_rp"))
                xlocation = IIf(IsDBNull(MyRd.Item("location")) = True, "", MyRd.Item("location"))
                xcolli = IIf(IsDBNull(MyRd.Item("colli")) = True, "", MyRd.Item("colli"))
                xhrgmodal = 0
                Dim xrows As DataRow()
                Dim xrow As DataRow
                Dim xada As Boolean = False
                ' The key is trimmed before lookup, and only the first matching row is updated
                ' (Exit For). If master_stock_detail has several rows for a product, for example
                ' one per location, they are summed into a single row, and the location and colli
                ' of the first one are kept.
                xrows = DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & xproduct.Trim & "'", "product")
                For Each xrow In xrows
                    xada = True
                    xrow(5) += xjumlahtr
                    xrow(6) += xjumlahrp
                    ' Closing quantity = opening + receipts(7) + other in(9) - (sales(11) + other
                    ' out(13)). Example: 10 + 5 + 2 - (4 + 1) = 12. Column 16 applies the same
                    ' formula to the value columns. Every pass recomputes both columns after
                    ' changing any slot, so they always reflect the latest totals.
                    xrow(15) = xrow(5) + xrow(7) + xrow(9) - (xrow(11) + xrow(13))
                    xrow(16) = xrow(6) + xrow(8) + xrow(10) - (xrow(12) + xrow(14))
                    Exit For
                Next
                If xada = False Then
                    ' A new row is created when the product is not present yet. Column 18 is set
                    ' to 0, and only location, colli, key and the opening slots are filled. Column
                    ' 4 (description) is left blank here, which later makes the row eligible for
                    ' export.
                    Dim noterow As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    noterow(18) = 0
                    noterow(1) = xlocation
                    noterow(2) = xcolli
                    noterow(3) = xproduct
                    noterow(5) += xjumlahtr
                    noterow(6) += xjumlahrp
                    noterow(15) = noterow(5) + noterow(7) + noterow(9) - (noterow(11) + noterow(13))
                    noterow(16) = noterow(6) + noterow(8) + noterow(10) - (noterow(12) + noterow(14))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(noterow)
                End If
            Loop
            MyRd.Close()

            ' Transactions from trhsafa/trdsafa dated in the range are added to the opening
            ' columns, not to the movement columns. The value is qty*price/1.1. For example, qty 4
            ' at price 110 adds 4 to column 5 and 400 to column 6. Rows created here get the
            ' product description in column 4.
            sqlCmd = "select a.`trdate`,b.`product`,b.`qty`,b.`colli`,b.`location`,c.`desc`,b.`price` from trhsafa a,trdsafa b,master_product c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND a.`branch`=@cab AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`"
            xSqlCmd = New MySqlCommand(sqlCmd, MyConnection)
            xSqlCmd.Parameters.AddWithValue("@cab", strcab)
            xSqlCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            xSqlCmd.Parameters.AddWithValue("@dtto", strdtto)
            MyRd = xSqlCmd.ExecuteReader
            Do While MyRd.Read
                xtgl = MyRd.GetDateTime("trdate")
                xproduct = IIf(IsDBNull(MyRd.Item("product")) = True, "", MyRd.Item("product"))
                xproductname = IIf(IsDBNull(MyRd.Item("desc")) = True, "", MyRd.Item("desc"))
                xjumlahtr = IIf(IsDBNull(MyRd.GetDecimal("qty")) = True, 0, MyRd.GetDecimal("qty"))
                xlocation = IIf(IsDBNull(MyRd.Item("location")) = True, "", MyRd.Item("location"))
                xcolli = IIf(IsDBNull(MyRd.Item("colli")) = True, "", MyRd.Item("colli"))
                xhrgmodal = IIf(IsDBNull(MyRd.GetDecimal("price")) = True, 0, MyRd.GetDecimal("price"))
                Dim xrows As DataRow()
                Dim xrow As DataRow
                Dim xada As Boolean = False
                xrows = DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & xproduct.Trim & "'", "product")
                For Each xrow In xrows
                    xada = True
                    xrow(5) += xjumlahtr
                    xrow(6) += xjumlahtr * xhrgmodal / 1.1
                    xrow(15) = xrow(5) + xrow(7) + xrow(9) - (xrow(11) + xrow(13))
                    xrow(16) = xrow(6) + xrow(8) + xrow(10) - (xrow(12) + xrow(14))
                    Exit For
                Next
                If xada = False Then
                    Dim noterow As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    noterow(18) = 0
                    noterow(1) = xlocation
                    noterow(2) = xcolli
                    noterow(3) = xproduct
                    noterow(4) = xproductname
                    noterow(5) += xjumlahtr
                    noterow(6) += xjumlahtr * xhrgmodal / 1.1
                    noterow(15) = noterow(5) + noterow(7) + noterow(9) - (noterow(11) + noterow(13))
                    noterow(16) = noterow(6) + noterow(8) + noterow(10) - (noterow(12) + noterow(14))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(noterow)
                End If
            Loop
            MyRd.Close()

            ' Goods received (jenis_srn '1', non-category-3 products) in the range. Type 001 goes
            ' to columns 7/8. Every other type goes to columns 9/10, whether it is one of the
            ' listed codes or not. The value is always qty*cost/1.1, with the cost chosen by the
            ' branch below.
            sqlCmd = "select a.`trdate`,a.`type`,a.`ref_no`,b.`product`,b.`qty`,c.`desc`,b.`colli`,b.`location`,b.price from trhsrnfa a,trdsrnfa b,master_product c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`<>3 AND a.`jenis_srn`='1' AND a.`branch`=@cab  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,c.`desc`"
            xSqlCmd = New MySqlCommand(sqlCmd, MyConnection)
            xSqlCmd.Parameters.AddWithValue("@cab", strcab)
            xSqlCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            xSqlCmd.Parameters.AddWithValue("@dtto", strdtto)
            MyRd = xSqlCmd.ExecuteReader
            Do While MyRd.Read
                xnopo = IIf(IsDBNull(MyRd.Item("ref_no")) = True, "", MyRd.Item("ref_no"))
                xtgl = MyRd.GetDateTime("trdate")
                xlocation = IIf(IsDBNull(MyRd.Item("location")) = True, "", MyRd.Item("location"))
                xcolli = IIf(IsDBNull(MyRd.Item("colli")) = True, "", MyRd.Item("colli"))
                xtipe = IIf(IsDBNull(MyRd.Item("type")) = True, "", MyRd.Item("type"))
                xproduct = IIf(IsDBNull(MyRd.Item("product")) = True, "", MyRd.Item("product"))
                xproductname = IIf(IsDBNull(MyRd.Item("desc")) = True, "", MyRd.Item("desc"))
                xjumlahtr = IIf(IsDBNull(MyRd.GetDecimal("qty")) = True, 0, MyRd.GetDecimal("qty"))
                xhrgmodal = 0
                ' For type 001 the cost is the dtpo price of the referenced order (ref_no) and
                ' product. If the pair is missing, xhrgmodal stays 0 and only the quantity is
                ' booked.
                If xtipe = "001" Then
                    Dim xrows2 As DataRow()
                    Dim xrow As DataRow
                    xrows2 = dtpo.Select("pono='" & xnopo & "' and product='" & xproduct & "'", "pono,product")
                    For Each xrow In xrows2
                        xhrgmodal = xrow(2)
                    Next
                Else
                    ' For other types the cost depends on the transaction date. Before the fixed
                    ' cutoff date in this comparison, the cost comes from the dated history. On or
                    ' after it, the receipt's own price column is used. The comparison works
                    ' because both sides are yyyyMMdd strings.
                    If xtgl.ToString("yyyyMMdd") < "20140401" Then
                        Try
                            Dim xrows2 As DataRow()
                            Dim xrow As DataRow
                            ' The history walk takes the cost of the latest history date on or
                            ' before the transaction date. Example: history rows dated D1 (100)
                            ' and D3 (120), transaction on D2 with D1 < D2 < D3. D1 is earlier, so
                            ' 100 is taken and the walk continues. D3 is later, so it stops; the
                            ' result is 100. With no earlier date the result is 0.
                            xrows2 = dtMain.Select("product='" & xproduct & "'", "product,tgl")
                            For Each xrow In xrows2
                                xtgl_s = xtgl.ToString("yyyyMMdd")
                                If xtgl_s = xrow(1) Then
                                    xhrgmodal = xrow(2)
                                    Exit For
                                ElseIf xtgl_s > xrow(1) Then
                                    xhrgmodal = xrow(2)
                                ElseIf xtgl_s < xrow(1) Then
                                    Exit For
                                End If
                            Next
                        Catch ex As Exception
                        End Try
                    Else
                        ' This is the receipt's own price, used unchanged and then divided by 1.1
                        ' in the booking below.
                        xhrgmodal = IIf(IsDBNull(MyRd.GetDecimal("price")) = True, 0, MyRd.GetDecimal("price"))
                    End If
                End If
                ' Type "001" books into columns 7/8 as receipts, and the listed codes book into
                ' 9/10. The Case Else branch also books into 9/10, so every non-001 type ends up
                ' in the same slots.
                Select Case xtipe
                    Case "001", "002", "004", "006", "007", "012"
                        Dim xrows As DataRow()
                        Dim xrow As DataRow
                        Dim xada As Boolean = False
                        xrows = DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & xproduct & "'", "product,tgl")
                        For Each xrow In xrows
                            xada = True
                            If xtipe = "001" Then
                                xrow(7) += xjumlahtr
                                ' Example: 6 units at a cost of 55 add 6 to column 7 and 6*55/1.1
                                ' = 300 to column 8.
                                xrow(8) += xjumlahtr * xhrgmodal / 1.1
                            Else
                                xrow(9) += xjumlahtr
                                xrow(10) += xjumlahtr * xhrgmodal / 1.1
                            End If
                            xrow(15) = xrow(5) + xrow(7) + xrow(9) - (xrow(11) + xrow(13))
                            xrow(16) = xrow(6) + xrow(8) + xrow(10) - (xrow(12) + xrow(14))
                            Exit For
                        Next
                        If xada = False Then
                            Dim noterow As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                            noterow(18) = 0
                            noterow(1) = xlocation
                            noterow(2) = xcolli

                            noterow(3) = xproduct
                            If xtipe = "001" Then
                                noterow(7) += xjumlahtr
                                noterow(8) += xjumlahtr * xhrgmodal / 1.1
                            Else
                                noterow(9) += xjumlahtr
                                noterow(10) += xjumlahtr * xhrgmodal / 1.1
                            End If
                            noterow(15) = noterow(5) + noterow(7) + noterow(9) - (noterow(11) + noterow(13))
                            noterow(16) = noterow(6) + noterow(8) + noterow(10) - (noterow(12) + noterow(14))
                            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(noterow)
                        End If
                    Case Else
                        Dim xrows As DataRow()
                        Dim xrow As DataRow
                        Dim xada As Boolean = False
                        xrows = DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & xproduct & "'", "product,tgl")
                        For Each xrow In xrows
                            xada = True
                            xrow(9) += xjumlahtr
                            xrow(10) += xjumlahtr * xhrgmodal / 1.1
                            xrow(15) = xrow(5) + xrow(7) + xrow(9) - (xrow(11) + xrow(13))
                            xrow(16) = xrow(6) + xrow(8) + xrow(10) - (xrow(12) + xrow(14))
                            Exit For
                        Next
                        If xada = False Then
                            Dim noterow As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                            noterow(18) = 0
                            noterow(1) = xlocation
                            noterow(2) = xcolli
                            noterow(3) = xproduct
                            noterow(9) += xjumlahtr
                            noterow(10) += xjumlahtr * xhrgmodal / 1.1
                            noterow(15) = noterow(5) + noterow(7) + noterow(9) - (noterow(11) + noterow(13))
                            noterow(16) = noterow(6) + noterow(8) + noterow(10) - (noterow(12) + noterow(14))
                            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(noterow)
                        End If
                End Select
            Loop
            MyRd.Close()

            ' Goods issued (jenis_sin '1') in the range. Both branches of the type switch below
            ' book into columns 13/14, so every issue type reduces stock the same way. The cost
            ' follows the same cutoff rule as non-001 receipts.
            sqlCmd = "select a.`trdate`,a.`type`,b.`product`,b.`qty`,b.`location`,b.`colli`,b.price from trhsinfa a,trdsinfa b where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`jenis_sin`='1'  AND a.`branch`=@cab  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`"
            xSqlCmd = New MySqlCommand(sqlCmd, MyConnection)
            xSqlCmd.Parameters.AddWithValue("@cab", strcab)
            xSqlCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            xSqlCmd.Parameters.AddWithValue("@dtto", strdtto)
            MyRd = xSqlCmd.ExecuteReader
            Do While MyRd.Read
                xtgl = MyRd.GetDateTime("trdate")
                xtipe = IIf(IsDBNull(MyRd.Item("type")) = True, "", MyRd.Item("type"))
                xproduct = IIf(IsDBNull(MyRd.Item("product")) = True, "", MyRd.Item("product"))
                xlocation = IIf(IsDBNull(MyRd.Item("location")) = True, "", MyRd.Item("location"))
                xcolli = IIf(IsDBNull(MyRd.Item("colli")) = True, "", MyRd.Item("colli"))
                xjumlahtr = IIf(IsDBNull(MyRd.GetDecimal("qty")) = True, 0, MyRd.GetDecimal("qty"))
                xhrgmodal = 0
                ' Before the cutoff, the cost comes from the dated history. On or after it, the
                ' issue line's price is used. Example: 3 units at 220 add 3 to column 13 and 600
                ' to column 14.
                If xtgl.ToString("yyyyMMdd") < "20140401" Then
                    Try
                        Dim xrows2 As DataRow()
                        Dim xrow As DataRow
                        xrows2 = dtMain.Select("product='" & xproduct & "'", "product,tgl")
                        For Each xrow In xrows2
                            xtgl_s = xtgl.ToString("yyyyMMdd")

                            If xtgl_s = xrow(1) Then
                                xhrgmodal = xrow(2)
                                Exit For
                            ElseIf xtgl_s > xrow(1) Then
                                xhrgmodal = xrow(2)
                            ElseIf xtgl_s < xrow(1) Then
                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                    End Try
                Else
                    xhrgmodal = IIf(IsDBNull(MyRd.GetDecimal("price")) = True, 0, MyRd.GetDecimal("price"))
                End If
                Select Case xtipe
                    Case "001", "003", "005", "006", "007"
                        Dim xrows As DataRow()
                        Dim xrow As DataRow
                        Dim xada As Boolean = False
                        xrows = DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & xproduct & "'", "product")
                        For Each xrow In xrows
                            xada = True
                            xrow(13) += xjumlahtr
                            xrow(14) += xjumlahtr * xhrgmodal / 1.1
                            xrow(15) = xrow(5) + xrow(7) + xrow(9) - (xrow(11) + xrow(13))
                            xrow(16) = xrow(6) + xrow(8) + xrow(10) - (xrow(12) + xrow(14))
                            Exit For
                        Next
                        If xada = False Then
                            Dim noterow As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                            noterow(18) = 0
                            noterow(1) = xlocation
                            noterow(2) = xcolli
                            noterow(3) = xproduct
                            noterow(13) += xjumlahtr
                            noterow(14) += xjumlahtr * xhrgmodal / 1.1
                            noterow(15) = noterow(5) + noterow(7) + noterow(9) - (noterow(11) + noterow(13))
                            noterow(16) = noterow(6) + noterow(8) + noterow(10) - (noterow(12) + noterow(14))
                            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(noterow)
                        End If
                    Case Else
                        Dim xrows As DataRow()
                        Dim xrow As DataRow
                        Dim xada As Boolean = False
                        xrows = DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & xproduct & "'", "product")
                        For Each xrow In xrows

                            xada = True
                            xrow(13) += xjumlahtr
                            xrow(14) += xjumlahtr * xhrgmodal / 1.1
                            xrow(15) = xrow(5) + xrow(7) + xrow(9) - (xrow(11) + xrow(13))
                            xrow(16) = xrow(6) + xrow(8) + xrow(10) - (xrow(12) + xrow(14))
                            Exit For
                        Next
                        If xada = False Then
                            Dim noterow As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                            noterow(18) = 0
                            noterow(1) = xlocation
                            noterow(2) = xcolli
                            noterow(3) = xproduct
                            noterow(13) += xjumlahtr
                            noterow(14) += xjumlahtr * xhrgmodal / 1.1
                            noterow(15) = noterow(5) + noterow(7) + noterow(9) - (noterow(11) + noterow(13))
                            noterow(16) = noterow(6) + noterow(8) + noterow(10) - (noterow(12) + noterow(14))
                            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(noterow)
                        End If
                End Select
            Loop
            MyRd.Close()

            ' Sales invoices (trhinvfa/trdinvfa) in the range book into columns 11/12. The read
            ' discount, line discount and selling price are not used in the value. The value is
            ' based on cost, not on the selling price.
            sqlCmd = "select a.`trdate`,a.`type`,a.`disc` as `disc`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal`,c.`desc`,b.`location`,b.`colli` from trhinvfa a,trdinvfa b,master_product c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND a.`branch`=@cab  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,c.`desc`"
            xSqlCmd = New MySqlCommand(sqlCmd, MyConnection)
            xSqlCmd.Parameters.AddWithValue("@cab", strcab)
            xSqlCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            xSqlCmd.Parameters.AddWithValue("@dtto", strdtto)
            MyRd = xSqlCmd.ExecuteReader
            Do While MyRd.Read
                xtgl = MyRd.GetDateTime("trdate")
                xproduct = IIf(IsDBNull(MyRd.Item("product")) = True, "", MyRd.Item("product"))
                xtipe = IIf(IsDBNull(MyRd.Item("type")) = True, "", MyRd.Item("type"))
                xlocation = IIf(IsDBNull(MyRd.Item("location")) = True, "", MyRd.Item("location"))
                xcolli = IIf(IsDBNull(MyRd.Item("colli")) = True, "", MyRd.Item("colli"))
                xproductname = IIf(IsDBNull(MyRd.Item("desc")) = True, "", MyRd.Item("desc"))
                xjumlahtr = IIf(IsDBNull(MyRd.GetDecimal("qty")) = True, 0, MyRd.GetDecimal("qty"))
                xdisc = IIf(IsDBNull(MyRd.GetDecimal("disc")) = True, 0, MyRd.GetDecimal("disc"))
                xdisc_rp = IIf(IsDBNull(MyRd.GetDecimal("disca")) = True, 0, MyRd.GetDecimal("disca"))
                xhrgdikon = IIf(IsDBNull(MyRd.GetDecimal("price")) = True, 0, MyRd.GetDecimal("price"))
                xhrgmodal1 = IIf(IsDBNull(MyRd.GetDecimal("harga_modal")) = True, 0, MyRd.GetDecimal("harga_modal"))

                xhrgmodal = 0
                ' The line's harga_modal is used when it is positive. When it is 0 or negative,
                ' the cost comes from the dated history, regardless of the cutoff date.
                If xhrgmodal1 <= 0 Then
                    Try
                        Dim xrows2 As DataRow()
                        Dim xrow1 As DataRow
                        xrows2 = dtMain.Select("product='" & xproduct & "'", "product,tgl")
                        For Each xrow1 In xrows2
                            xtgl_s = xtgl.ToString("yyyyMMdd")
                            If xtgl_s = xrow1(1) Then
                                xhrgmodal = xrow1(2)
                                Exit For
                            ElseIf xtgl_s > xrow1(1) Then
                                xhrgmodal = xrow1(2)
                            ElseIf xtgl_s < xrow1(1) Then
                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                    End Try
                Else
                    xhrgmodal = xhrgmodal1
                End If

                ' Example: 5 units with harga_modal 220 give 5*220/1.1 = 1000, added to column 12
                ' along with 5 to column 11.
                xtotalrp = xjumlahtr * xhrgmodal / 1.1

                Dim xrows As DataRow()
                Dim xrow As DataRow
                Dim xada As Boolean = False
                xrows = DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & xproduct & "'", "product")
                For Each xrow In xrows
                    xada = True
                    xrow(11) += xjumlahtr
                    xrow(12) += xtotalrp
                    Select Case xtipe
                        ' This is a string range, so any type from "007" through "011" in text
                        ' order, plus "013", matches. For these types the same quantity and value
                        ' are also subtracted from columns 13/14. That offsets them in the closing
                        ' formula, so closing stock is unchanged by such an invoice. This only
                        ' happens when the product row already exists.
                        Case "007" To "011", "013"
                            xrow(13) -= xjumlahtr
                            xrow(14) -= xtotalrp
                    End Select
                    xrow(15) = xrow(5) + xrow(7) + xrow(9) - (xrow(11) + xrow(13))
                    xrow(16) = xrow(6) + xrow(8) + xrow(10) - (xrow(12) + xrow(14))
                    Exit For
                Next
                If xada = False Then
                    ' When no row exists, it is created with the description filled in. Columns
                    ' 11/12 are assigned rather than added, since the row starts empty.
                    Dim noterow As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    noterow(18) = 0
                    noterow(1) = xlocation
                    noterow(2) = xcolli
                    noterow(3) = xproduct
                    noterow(4) = xproductname
                    noterow(11) = xjumlahtr
                    noterow(12) = xtotalrp
                    noterow(15) = noterow(5) + noterow(7) + noterow(9) - (noterow(11) + noterow(13))
                    noterow(16) = noterow(6) + noterow(8) + noterow(10) - (noterow(12) + noterow(14))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(noterow)
                End If
            Loop
            MyRd.Close()


            xno = 0
            ' Opening balances for TLD SEV numbers come from master_sev_tld, keyed by msisdn. xno
            ' counts every row read, including msisdns already present, so the numbering in new
            ' descriptions can have gaps.
            sqlCmd = "SELECT `msisdn`,`name`,`bbq`,`bbq_rp`,`hrg_modal`,`saldo` FROM `master_sev_tld` where `branch`=@cab order by `name`"
            xSqlCmd = New MySqlCommand(sqlCmd, MyConnection)
            xSqlCmd.Parameters.AddWithValue("@cab", strcab)
            MyRd = xSqlCmd.ExecuteReader
            Do While MyRd.Read
                xno += 1
                xmsisdn = IIf(IsDBNull(MyRd.Item("msisdn")) = True, "", MyRd.Item("msisdn"))
                xsaldo = IIf(IsDBNull(MyRd.GetDecimal("bbq")) = True, 0, MyRd.GetDecimal("bbq"))
                xproductname = IIf(IsDBNull(MyRd.Item("name")) = True, "", MyRd.Item("name"))
                xjumlahrp = IIf(IsDBNull(MyRd.GetDecimal("bbq_rp")) = True, 0, MyRd.GetDecimal("bbq_rp"))
                xhrgmodal = IIf(IsDBNull(MyRd.GetDecimal("hrg_modal")) = True, 0, MyRd.GetDecimal("hrg_modal"))
                xjumlahtr = xsaldo

                Dim xada As Boolean = False
                ' The msisdn is recorded in DtProdukCln1 with this table's hrg_modal, unless an
                ' earlier row already registered it. The comparison trims both sides.
                For Each xrowcln As DataRow In DtProdukCln1.Rows
                    If xrowcln(0).ToString.Trim = xmsisdn.Trim Then
                        xada = True
                        Exit For
                    End If
                Next
                If xada = False Then
                    Dim noterow1 As DataRow = DtProdukCln1.NewRow
                    noterow1(0) = xmsisdn
                    noterow1(1) = xproductname
                    noterow1(2) = xhrgmodal
                    DtProdukCln1.Rows.Add(noterow1)
                End If

                xada = False
                Dim xrows As DataRow()
                Dim xrow1 As DataRow


                xrows = DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & xmsisdn & "'", "product")
                For Each xrow1 In xrows
                    xada = True
                    xrow1(5) += xjumlahtr
                    ' The opening value is bbq_rp when it is positive. Otherwise it is
                    ' bbq*hrg_modal/1.1. Example: bbq 20, bbq_rp 0, hrg_modal 11 gives 200.
                    If xjumlahrp > 0 Then
                        xrow1(6) += xjumlahrp
                    Else
                        xrow1(6) += xjumlahtr * xhrgmodal / 1.1
                    End If
                    xrow1(15) = xrow1(5) + xrow1(7) + xrow1(9) - (xrow1(11) + xrow1(13))
                    xrow1(16) = xrow1(6) + xrow1(8) + xrow1(10) - (xrow1(12) + xrow1(14))
                    Exit For
                Next
                If xada = False Then
                    Dim noterow As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    noterow(0) = ""
                    noterow(1) = ""
                    noterow(2) = ""
                    noterow(18) = 0
                    noterow(3) = xmsisdn
                    ' New SEV rows get a description like "  3. msisdn( name )". A non-blank
                    ' description keeps this row out of the ol_stock export, while its totals
                    ' still take part in the sheet.
                    noterow(4) = "  " & xno & ". " & xmsisdn & "( " & xproductname & " )"
                    noterow(5) += xjumlahtr
                    If xjumlahrp > 0 Then
                        noterow(6) += xjumlahrp
                    Else
                        noterow(6) += xjumlahtr * xhrgmodal / 1.1
                    End If
                    noterow(15) = noterow(5) + noterow(7) + noterow(9) - (noterow(11) + noterow(13))
                    noterow(16) = noterow(6) + noterow(8) + noterow(10) - (noterow(12) + noterow(14))
                    ' Column 17 carries the group label for these rows. The SD and RS passes use
                    ' their own labels.
                    noterow(17) = "## S E V   -   T L D "
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(noterow)
                    Dim xno1 As Integer = 0
                    ' One child row is added per dtCab row. Its key is the msisdn joined directly
                    ' to the dtCab code, without a separator, and its description is numbered from
                    ' 1. Because the description is set, these child rows are also never exported.
                    For Each xRow2 As DataRow In dtCab.Rows
                        xno1 += 1

                        Dim noterow2 As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        noterow2(0) = ""
                        noterow2(1) = ""
                        noterow2(2) = ""
                        noterow2(18) = 0
                        noterow2(3) = xmsisdn & xRow2(0)
                        noterow2(4) = "    " & xno1 & ". " & xRow2(1)
                        noterow2(17) = "## S E V   -   T L D "

                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(noterow2)


                    Next
                End If
            Loop
            MyRd.Close()

            ' The same handling applies to master_sev_sd (jenis '1') as to the TLD pass, with xno
            ' restarted at 0. An msisdn already present from TLD only has its opening figures
            ' added.
            sqlCmd = "SELECT `msisdn`,`name`,`bbq`,`bbq_rp`,`hrg_modal`,`saldo` FROM `master_sev_sd` where `branch`=@cab AND `jenis`='1' order by `name`"
            xSqlCmd = New MySqlCommand(sqlCmd, MyConnection)
            xSqlCmd.Parameters.AddWithValue("@cab", strcab)
            MyRd = xSqlCmd.ExecuteReader
            xno = 0
            Do While MyRd.Read
                xno += 1
                xmsisdn = IIf(IsDBNull(MyRd.Item("msisdn")) = True, "", MyRd.Item("msisdn"))
                xproductname = IIf(IsDBNull(MyRd.Item("name")) = True, "", MyRd.Item("name"))
                xsaldo = IIf(IsDBNull(MyRd.GetDecimal("bbq")) = True, 0, MyRd.GetDecimal("bbq"))
                xjumlahrp = IIf(IsDBNull(MyRd.GetDecimal("bbq_rp")) = True, 0, MyRd.GetDecimal("bbq_rp"))
                xhrgmodal = IIf(IsDBNull(MyRd.GetDecimal("hrg_modal")) = True, 0, MyRd.GetDecimal("hrg_modal"))

                xjumlahtr = xsaldo
                Dim xada As Boolean = False
                For Each xrowcln As DataRow In DtProdukCln1.Rows
                    If xrowcln(0).ToString.Trim = xmsisdn.Trim Then
                        xada = True
                        Exit For
                    End If
                Next
                If xada = False Then
                    Dim noterow1 As DataRow = DtProdukCln1.NewRow
                    noterow1(0) = xmsisdn
                    noterow1(1) = xproductname
                    noterow1(2) = xhrgmodal
                    DtProdukCln1.Rows.Add(noterow1)
                End If

                xada = False
                Dim xrows As DataRow()
                Dim xrow1 As DataRow


                xrows = DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & xmsisdn & "'", "product")
                For Each xrow1 In xrows
                    xada = True
                    xrow1(5) += xjumlahtr
                    If xjumlahrp > 0 Then
                        xrow1(6) += xjumlahrp
                    Else
                        xrow1(6) += xjumlahtr * xhrgmodal / 1.1
                    End If
                    xrow1(15) = xrow1(5) + xrow1(7) + xrow1(9) - (xrow1(11) + xrow1(13))
                    xrow1(16) = xrow1(6) + xrow1(8) + xrow1(10) - (xrow1(12) + xrow1(14))
                    Exit For
                Next
                If xada = False Then

                    Dim noterow As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    noterow(18) = 0
                    noterow(3) = xmsisdn
                    ' New SD rows get the fixed description "sd", which also keeps them out of the
                    ' export.
                    noterow(4) = "sd"
                    noterow(5) += xjumlahtr
                    If xjumlahrp > 0 Then
                        noterow(6) += xjumlahrp
                    Else
                        noterow(6) += xjumlahtr * xhrgmodal / 1.1
                    End If
                    noterow(15) = noterow(5) + noterow(7) + noterow(9) - (noterow(11) + noterow(13))
                    noterow(16) = noterow(6) + noterow(8) + noterow(10) - (noterow(12) + noterow(14))
                    noterow(17) = "## S E V   -   S D "
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(noterow)
                    Dim xno1 As Integer = 0
                    For Each xRow2 As DataRow In dtCab.Rows
                        xno1 += 1

                        Dim noterow2 As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        noterow2(18) = 0
                        ' SD child rows use "msisdn;code" keys, the same shape as the per-msisdn
                        ' product rows built later. A later pass with a matching key adds into the
                        ' child row instead of creating a new one. Child rows carry no
                        ' description, so they can be exported if they get a positive closing
                        ' figure.
                        noterow2(3) = xmsisdn & ";" & xRow2(0)
                        noterow2(17) = "## S E V   -   S D "

                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(noterow2)


                    Next
                End If
            Loop
            MyRd.Close()


            ' The same handling applies to master_sev_rs (jenis '1'), with new rows described as
            ' "rs" and child keys in "msisdn;code" form.
            sqlCmd = "SELECT `msisdn`,`name`,`bbq`,`bbq_rp`,`hrg_modal`,`saldo` FROM `master_sev_rs` where `branch`=@cab AND `jenis`='1' order by `name`"
            xSqlCmd = New MySqlCommand(sqlCmd, MyConnection)
            xSqlCmd.Parameters.AddWithValue("@cab", strcab)
            MyRd = xSqlCmd.ExecuteReader
            xno = 0
            Do While MyRd.Read
                xno += 1
                xmsisdn = IIf(IsDBNull(MyRd.Item("msisdn")) = True, "", MyRd.Item("msisdn"))
                xproductname = IIf(IsDBNull(MyRd.Item("name")) = True, "", MyRd.Item("name"))
                xsaldo = IIf(IsDBNull(MyRd.GetDecimal("bbq")) = True, 0, MyRd.GetDecimal("bbq"))
                xjumlahrp = IIf(IsDBNull(MyRd.GetDecimal("bbq_rp")) = True, 0, MyRd.GetDecimal("bbq_rp"))
                xhrgmodal = IIf(IsDBNull(MyRd.GetDecimal("hrg_modal")) = True, 0, MyRd.GetDecimal("hrg_modal"))

                xjumlahtr = xsaldo
                Dim xada As Boolean = False
                For Each xrowcln As DataRow In DtProdukCln1.Rows
                    If xrowcln(0).ToString.Trim = xmsisdn.Trim Then
                        xada = True
                        Exit For
                    End If
                Next
                If xada = False Then
                    Dim noterow1 As DataRow = DtProdukCln1.NewRow
                    noterow1(0) = xmsisdn
                    noterow1(1) = xproductname
                    noterow1(2) = xhrgmodal
                    DtProdukCln1.Rows.Add(noterow1)
                End If

                xada = False
                Dim xrows As DataRow()
                Dim xrow1 As DataRow


                xrows = DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & xmsisdn & "'", "product")
                For Each xrow1 In xrows
                    xada = True
                    xrow1(5) += xjumlahtr
                    If xjumlahrp > 0 Then
                        xrow1(6) += xjumlahrp
                    Else
                        xrow1(6) += xjumlahtr * xhrgmodal / 1.1
                    End If
                    xrow1(15) = xrow1(5) + xrow1(7) + xrow1(9) - (xrow1(11) + xrow1(13))
                    xrow1(16) = xrow1(6) + xrow1(8) + xrow1(10) - (xrow1(12) + xrow1(14))
                    Exit For
                Next
                If xada = False Then

                    Dim noterow As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    noterow(18) = 0
                    noterow(3) = xmsisdn
                    noterow(4) = "rs"
                    noterow(5) += xjumlahtr
                    If xjumlahrp > 0 Then
                        noterow(6) += xjumlahrp
                    Else
                        noterow(6) += xjumlahtr * xhrgmodal / 1.1
                    End If
                    noterow(15) = noterow(5) + noterow(7) + noterow(9) - (noterow(11) + noterow(13))
                    noterow(16) = noterow(6) + noterow(8) + noterow(10) - (noterow(12) + noterow(14))
                    noterow(17) = "## S E V   -   R S "
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(noterow)
                    Dim xno1 As Integer = 0
                    For Each xRow2 As DataRow In dtCab.Rows
                        xno1 += 1

                        Dim noterow2 As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        noterow2(18) = 0
                        noterow2(3) = xmsisdn & ";" & xRow2(0)
                        noterow2(17) = "## S E V   -   R S "

                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(noterow2)


                    Next
                End If
            Loop
            MyRd.Close()

            ' This pass loads opening stock per msisdn and product from master_stock_detail1,
            ' including category-3 products, keyed as "msisdn;product". New rows have no
            ' description and are exported with the key split back into msisdn and product.
            sqlCmd = "select a.`msisdn`,a.`product`,a.`bbq`,a.`bbq_rp`,b.`desc` from master_stock_detail1 a,master_product b where  a.`product`= b.`product` AND a.`branch`=@cab order by b.`desc`"
            xSqlCmd = New MySqlCommand(sqlCmd, MyConnection)
            xSqlCmd.Parameters.AddWithValue("@cab", strcab)
            MyRd = xSqlCmd.ExecuteReader
            Do While MyRd.Read
                xmsisdn = IIf(IsDBNull(MyRd.Item("msisdn")) = True, "", MyRd.Item("msisdn"))
                xproduct = IIf(IsDBNull(MyRd.Item("product")) = True, "", MyRd.Item("product"))
                xproductname = IIf(IsDBNull(MyRd.Item("desc")) = True, "", MyRd.Item("desc"))
                xjumlahtr = IIf(IsDBNull(MyRd.GetDecimal("bbq")) = True, 0, MyRd.GetDecimal("bbq"))
                xjumlahrp = IIf(IsDBNull(MyRd.GetDecimal("bbq_rp")) = True, 0, MyRd.GetDecimal("bbq_rp"))
                xhrgmodal = 0
                xket = xmsisdn & ";" & xproduct
                Dim xrows As DataRow()
                Dim xrow As DataRow
                Dim xada As Boolean = False
                xrows = DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & xket & "'", "product")
                For Each xrow In xrows
                    xada = True
                    xrow(5) += xjumlahtr
                    xrow(6) += xjumlahrp
                    xrow(15) = xrow(5) + xrow(7) + xrow(9) - (xrow(11) + xrow(13))
                    xrow(16) = xrow(6) + xrow(8) + xrow(10) - (xrow(12) + xrow(14))
                    Exit For
                Next
                If xada = False Then
                    Dim noterow As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    noterow(18) = 0
                    noterow(3) = xket
                    noterow(5) += xjumlahtr
                    noterow(6) += xjumlahrp
                    noterow(15) = noterow(5) + noterow(7) + noterow(9) - (noterow(11) + noterow(13))
                    noterow(16) = noterow(6) + noterow(8) + noterow(10) - (noterow(12) + noterow(14))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(noterow)
                End If
            Loop
            MyRd.Close()

            ' Receipts into SEV numbers (trhsrnefa). The cost is taken from DtProdukCln1 by
            ' to_MSISDN, and the value is qty*cost without the 1.1 divisor. Type 001 books into
            ' 7/8 and other types into 9/10. Only msisdns that already have a row are updated;
            ' unknown numbers are skipped.
            sqlCmd = "select `trdate`,`type`,`to_MSISDN`,`Qty` from trhsrnefa where `branch`=@cab  AND (`trdate` BETWEEN @dtfrom AND @dtto) order by `trno`"
            xSqlCmd = New MySqlCommand(sqlCmd, MyConnection)
            xSqlCmd.Parameters.AddWithValue("@cab", strcab)
            xSqlCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            xSqlCmd.Parameters.AddWithValue("@dtto", strdtto)
            MyRd = xSqlCmd.ExecuteReader
            Do While MyRd.Read
                xtgl = MyRd.GetDateTime("trdate")
                xtipe = IIf(IsDBNull(MyRd.Item("type")) = True, "", MyRd.Item("type"))
                xmsisdn = IIf(IsDBNull(MyRd.Item("to_msisdn")) = True, "", MyRd.Item("to_msisdn"))
                xjumlahtr = IIf(IsDBNull(MyRd.GetDecimal("qty")) = True, 0, MyRd.GetDecimal("qty"))
                xhrgmodal = 0
                For Each xrowcln As DataRow In DtProdukCln1.Rows
                    If xmsisdn.Trim = xrowcln(0).ToString.Trim Then
                        xhrgmodal = xrowcln(2)
                        Exit For
                    End If
                Next
                Dim xrows As DataRow()
                Dim xrow1 As DataRow
                Dim xada As Boolean = False
                xrows = DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & xmsisdn & "'", "product")
                For Each xrow1 In xrows
                    xada = True
                    If xtipe = "001" Then
                        xrow1(7) += xjumlahtr
                        xrow1(8) += xjumlahtr * xhrgmodal
                    Else
                        xrow1(9) += xjumlahtr
                        xrow1(10) += xjumlahtr * xhrgmodal
                    End If
                    xrow1(15) = xrow1(5) + xrow1(7) + xrow1(9) - (xrow1(11) + xrow1(13))
                    xrow1(16) = xrow1(6) + xrow1(8) + xrow1(10) - (xrow1(12) + xrow1(14))
                    Exit For
                Next

            Loop
            MyRd.Close()

            ' Stock movements of SEV numbers from trhsrnefb. No new rows are created.
            sqlCmd = "select `trdate`,`to_MSISDN`,`Qty`,modal from trhsrnefb where `branch`=@cab  AND (`trdate` BETWEEN @dtfrom AND @dtto) order by `trno`"
            xSqlCmd = New MySqlCommand(sqlCmd, MyConnection)
            xSqlCmd.Parameters.AddWithValue("@cab", strcab)
            xSqlCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            xSqlCmd.Parameters.AddWithValue("@dtto", strdtto)
            MyRd = xSqlCmd.ExecuteReader
            Do While MyRd.Read
                xtgl = MyRd.GetDateTime("trdate")
                xmsisdn = IIf(IsDBNull(MyRd.Item("to_msisdn")) = True, "", MyRd.Item("to_msisdn"))
                xhrgmodal = 0
                xjumlahtr = IIf(IsDBNull(MyRd.GetDecimal("qty")) = True, 0, MyRd.GetDecimal("qty"))
                For Each xrowcln As DataRow In DtProdukCln1.Rows
                    If xmsisdn.Trim = xrowcln(0).ToString.Trim Then
                        xhrgmodal = xrowcln(2)
                        Exit For
                    End If
                Next
                ' The line's own modal column gives the cost, replacing the value found in the
                ' loop above. A null modal gives 0.
                xhrgmodal = IIf(IsDBNull(MyRd.GetDecimal("modal")) = True, 0, MyRd.GetDecimal("modal"))
                xtotal = 0
                xtotalrp = 0
                xtotal = xjumlahtr * xhrgmodal
                Dim xrows As DataRow()
                Dim xrow1 As DataRow
                Dim xada As Boolean = False
                xrows = DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & xmsisdn & "'", "product")
                For Each xrow1 In xrows
                    xada = True
                    ' The sign of the quantity chooses the slot. Positive quantities add to
                    ' columns 9/10. Negative ones subtract from 13/14, which raises them by the
                    ' magnitude. Example: qty -3 with modal 50 adds 3 to column 13 and 150 to
                    ' column 14. A zero quantity changes nothing but the recomputed totals.
                    Select Case xjumlahtr
                        Case Is > 0
                            xrow1(9) += xjumlahtr
                            xrow1(10) += xjumlahtr * xhrgmodal
                        Case Is < 0
                            xrow1(13) -= xjumlahtr
                            xrow1(14) -= xjumlahtr * xhrgmodal
                    End Select
                    If xtotalrp > 0 Then
                        xrow1(14) += xtotalrp
                    End If
                    xrow1(15) = xrow1(5) + xrow1(7) + xrow1(9) - (xrow1(11) + xrow1(13))
                    xrow1(16) = xrow1(6) + xrow1(8) + xrow1(10) - (xrow1(12) + xrow1(14))
                    Exit For
                Next

            Loop
            MyRd.Close()


            ' This repeats the first purchase-order query to add pairs to dtpo. Because pairs are
            ' never overwritten, only orders not loaded before add new prices.
            sqlCmd = "select a.`trno`,a.`ppn_type`,b.`product`,ROUND((((b.`qty`*b.`price`)-b.`disca`)-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` from trhpofa a,trdpofa b where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@cab  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,b.`product`"
            xSqlCmd = New MySqlCommand(sqlCmd, MyConnection)
            xSqlCmd.Parameters.AddWithValue("@cab", strcab)
            xSqlCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            xSqlCmd.Parameters.AddWithValue("@dtto", strdtto)
            MyRd = xSqlCmd.ExecuteReader
            Do While MyRd.Read
                xnopo = IIf(IsDBNull(MyRd.Item("trno")) = True, "", MyRd.Item("trno"))
                xtipe = IIf(IsDBNull(MyRd.Item("ppn_type")) = True, "", MyRd.Item("ppn_type"))
                xproduct = IIf(IsDBNull(MyRd.Item("product")) = True, "", MyRd.Item("product"))
                xhrgmodal = IIf(IsDBNull(MyRd.Item("total")) = True, 0, MyRd.Item("total"))
                Select Case xtipe
                    Case "1"
                        xhrgmodal = xhrgmodal * 1.1
                    Case "2"
                        xhrgmodal = xhrgmodal
                    Case "3"
                        xhrgmodal = xhrgmodal * 1.1
                End Select
                Dim xrows As DataRow()
                Dim xrow As DataRow
                Dim xada As Boolean = False
                xrows = dtpo.Select("pono='" & xnopo & "' and product='" & xproduct & "'", "pono,product")
                For Each xrow In xrows
                    xada = True
                Next
                If xada = False Then
                    Dim noterow As DataRow = dtpo.NewRow
                    noterow(0) = xnopo
                    noterow(1) = xproduct
                    noterow(2) = xhrgmodal
                    dtpo.Rows.Add(noterow)
                End If

            Loop
            MyRd.Close()


            ' Orders referenced by type-001 receipts with jenis_srn '2' are added to dtpo. Unlike
            ' the jenis_srn '1' query, this one filters on the order's own date.
            sqlCmd = "select a.`trno`,a.`ppn_type`,b.`product`,ROUND((((b.`qty`*b.`price`)-b.`disca`)-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` from trhpofa a,trdpofa b,trhsrnfa c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` AND a.`trno`=c.`ref_no` and c.`type`='001' AND c.`jenis_srn`='2' AND c.`branch`=@cab  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,b.`product`"
            xSqlCmd = New MySqlCommand(sqlCmd, MyConnection)
            xSqlCmd.Parameters.AddWithValue("@cab", strcab)
            xSqlCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            xSqlCmd.Parameters.AddWithValue("@dtto", strdtto)
            MyRd = xSqlCmd.ExecuteReader
            Do While MyRd.Read
                xnopo = IIf(IsDBNull(MyRd.Item("trno")) = True, "", MyRd.Item("trno"))
                xtipe = IIf(IsDBNull(MyRd.Item("ppn_type")) = True, "", MyRd.Item("ppn_type"))
                xproduct = IIf(IsDBNull(MyRd.Item("product")) = True, "", MyRd.Item("product"))
                xhrgmodal = IIf(IsDBNull(MyRd.Item("total")) = True, 0, MyRd.Item("total"))
                Select Case xtipe
                    Case "1"
                        xhrgmodal = xhrgmodal * 1.1
                    Case "2"
                        xhrgmodal = xhrgmodal
                    Case "3"
                        xhrgmodal = xhrgmodal * 1.1
                End Select
                Dim xrows As DataRow()
                Dim xrow As DataRow
                Dim xada As Boolean = False
                xrows = dtpo.Select("pono='" & xnopo & "' and product='" & xproduct & "'", "pono,product")
                For Each xrow In xrows
                    xada = True
                Next
                If xada = False Then
                    Dim noterow As DataRow = dtpo.NewRow
                    noterow(0) = xnopo
                    noterow(1) = xproduct
                    noterow(2) = xhrgmodal
                    dtpo.Rows.Add(noterow)
                End If

            Loop
            MyRd.Close()


            ' Receipts of category-3 products (jenis_srn '2') book per msisdn under
            ' "msisdn;product" keys. Type 001 is priced from dtpo, and other types from the dated
            ' history with no cutoff date. New rows are created when needed.
            sqlCmd = "select a.`trdate`,a.`type`,a.`msisdn`,a.`ref_no`,b.`product`,b.`qty`,c.`desc` from trhsrnfa a,trdsrnfa b,master_product c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`=3 AND a.`jenis_srn`='2' AND a.`branch`=@cab  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,c.`desc`"
            xSqlCmd = New MySqlCommand(sqlCmd, MyConnection)
            xSqlCmd.Parameters.AddWithValue("@cab", strcab)
            xSqlCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            xSqlCmd.Parameters.AddWithValue("@dtto", strdtto)
            MyRd = xSqlCmd.ExecuteReader
            Do While MyRd.Read
                xnopo = IIf(IsDBNull(MyRd.Item("ref_no")) = True, "", MyRd.Item("ref_no"))
                xtgl = MyRd.GetDateTime("trdate")
                xmsisdn = IIf(IsDBNull(MyRd.Item("msisdn")) = True, "", MyRd.Item("msisdn"))
                xtipe = IIf(IsDBNull(MyRd.Item("type")) = True, "", MyRd.Item("type"))
                xproduct = IIf(IsDBNull(MyRd.Item("product")) = True, "", MyRd.Item("product"))
                xproductname = IIf(IsDBNull(MyRd.Item("desc")) = True, "", MyRd.Item("desc"))
                xjumlahtr = IIf(IsDBNull(MyRd.GetDecimal("qty")) = True, 0, MyRd.GetDecimal("qty"))
                xket = xmsisdn & ";" & xproduct
                xhrgmodal = 0
                If xtipe = "001" Then
                    Dim xrows2 As DataRow()
                    Dim xrow As DataRow
                    xrows2 = dtpo.Select("pono='" & xnopo & "' and product='" & xproduct & "'", "pono,product")
                    For Each xrow In xrows2
                        xhrgmodal = xrow(2)
                    Next
                Else
                    Try
                        Dim xrows2 As DataRow()
                        Dim xrow As DataRow
                        xrows2 = dtMain.Select("product='" & xproduct & "'", "product,tgl")
                        For Each xrow In xrows2
                            xtgl_s = xtgl.ToString("yyyyMMdd")
                            If xtgl_s = xrow(1) Then
                                xhrgmodal = xrow(2)
                                Exit For
                            ElseIf xtgl_s > xrow(1) Then
                                xhrgmodal = xrow(2)
                            ElseIf xtgl_s < xrow(1) Then
                                Exit For
                            End If
                        Next
                    Catch ex As Exception

                    End Try
                End If
                Dim xrows As DataRow()
                Dim xrow1 As DataRow
                Dim xada As Boolean = False
                xrows = DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & xket & "'", "product")
                For Each xrow1 In xrows
                    xada = True
                    If xtipe = "001" Then
                        xrow1(7) += xjumlahtr
                        ' The value is divided by 1.1, as for warehouse receipts. Example: 10
                        ' units at a cost of 11 add 100 to column 8.
                        xrow1(8) += xjumlahtr * xhrgmodal / 1.1
                    Else
                        xrow1(9) += xjumlahtr
                        xrow1(10) += xjumlahtr * xhrgmodal / 1.1
                    End If
                    xrow1(15) = xrow1(5) + xrow1(7) + xrow1(9) - (xrow1(11) + xrow1(13))
                    xrow1(16) = xrow1(6) + xrow1(8) + xrow1(10) - (xrow1(12) + xrow1(14))
                    Exit For
                Next
                If xada = False Then
                    Dim noterow As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    noterow(18) = 0
                    noterow(3) = xket
                    If xtipe = "001" Then
                        noterow(7) += xjumlahtr
                        noterow(8) += xjumlahtr * xhrgmodal / 1.1
                    Else
                        noterow(9) += xjumlahtr
                        noterow(10) += xjumlahtr * xhrgmodal / 1.1

                    End If
                    noterow(15) = noterow(5) + noterow(7) + noterow(9) - (noterow(11) + noterow(13))
                    noterow(16) = noterow(6) + noterow(8) + noterow(10) - (noterow(12) + noterow(14))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(noterow)
                End If


            Loop
            MyRd.Close()

            ' Transfers between SEV numbers (trhsinefa). The source number (from_MSISDN) is
            ' reduced in columns 13/14 at qty*modal. Only existing rows are touched; no new rows
            ' are created in this pass.
            sqlCmd = "select `trdate`,`jenis`,`from_MSISDN`,`to_MSISDN`,`Qty`,`branch1`,modal from trhsinefa where `branch`=@cab  AND (`trdate` BETWEEN @dtfrom AND @dtto) order by `trno`"
            xSqlCmd = New MySqlCommand(sqlCmd, MyConnection)
            xSqlCmd.Parameters.AddWithValue("@cab", strcab)
            xSqlCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            xSqlCmd.Parameters.AddWithValue("@dtto", strdtto)
            MyRd = xSqlCmd.ExecuteReader
            Do While MyRd.Read
                xtgl = MyRd.GetDateTime("trdate")
                xmsisdn = IIf(IsDBNull(MyRd.Item("from_msisdn")) = True, "", MyRd.Item("from_msisdn"))
                xtax = IIf(IsDBNull(MyRd.Item("to_msisdn")) = True, "", MyRd.Item("to_msisdn"))
                xlocation = IIf(IsDBNull(MyRd.Item("branch1")) = True, "", MyRd.Item("branch1"))
                xtipe = IIf(IsDBNull(MyRd.Item("jenis")) = True, "", MyRd.Item("jenis"))
                xjumlahtr = IIf(IsDBNull(MyRd.GetDecimal("Qty")) = True, 0, MyRd.GetDecimal("Qty"))
                xhrgmodal = 0
                For Each xrowcln As DataRow In DtProdukCln1.Rows
                    If xmsisdn.Trim = xrowcln(0).ToString.Trim Then
                        xhrgmodal = xrowcln(2)
                        Exit For
                    End If
                Next
                ' The line's modal replaces the DtProdukCln1 cost found above; a null gives 0.
                xhrgmodal = IIf(IsDBNull(MyRd.GetDecimal("modal")) = True, 0, MyRd.GetDecimal("modal"))

                Dim xrows As DataRow()
                Dim xrow1 As DataRow
                Dim xada As Boolean = False
                xrows = DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & xmsisdn & "'", "product")
                For Each xrow1 In xrows
                    xada = True
                    xrow1(13) += xjumlahtr
                    xrow1(14) += xjumlahtr * xhrgmodal
                    xrow1(15) = xrow1(5) + xrow1(7) + xrow1(9) - (xrow1(11) + xrow1(13))
                    xrow1(16) = xrow1(6) + xrow1(8) + xrow1(10) - (xrow1(12) + xrow1(14))
                    Exit For
                Next
                ' The destination (to_MSISDN, held in xtax) is credited in columns 9/10 only when
                ' branch1 equals this branch and jenis is "1", "2" or "3". Otherwise only the
                ' source side is booked.
                If xlocation.Trim = strcab.Trim And (xtipe = "1" Or xtipe = "2" Or xtipe = "3") Then
                    For Each xrow As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & xtax & "'", "product")
                        xada = True
                        xrow(9) += xjumlahtr
                        xrow(10) += xjumlahtr * xhrgmodal
                        xrow(15) = xrow(5) + xrow(7) + xrow(9) - (xrow(11) + xrow(13))
                        xrow(16) = xrow(6) + xrow(8) + xrow(10) - (xrow(12) + xrow(14))
                        Exit For
                    Next
                End If
            Loop
            MyRd.Close()

            ' Sales from SEV numbers (trdinvfb). Columns 11/12 of the from_MSISDN row grow by qty
            ' and qty*harga_modal, with no 1.1 divisor. Bayar is read but not used in the value.
            ' Unknown numbers are skipped.
            sqlCmd = "select a.`trdate`,a.`disc` as `disc`,b.`from_MSISDN`,b.`Qty`,b.`Bayar`,b.harga_modal from trhinvfa a,trdinvfb b where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@cab  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`"
            xSqlCmd = New MySqlCommand(sqlCmd, MyConnection)
            xSqlCmd.Parameters.AddWithValue("@cab", strcab)
            xSqlCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            xSqlCmd.Parameters.AddWithValue("@dtto", strdtto)
            MyRd = xSqlCmd.ExecuteReader
            Do While MyRd.Read
                xtgl = MyRd.GetDateTime("trdate")
                xdisc = IIf(IsDBNull(MyRd.GetDecimal("disc")) = True, 0, MyRd.GetDecimal("disc"))
                xmsisdn = IIf(IsDBNull(MyRd.Item("from_MSISDN")) = True, "", MyRd.Item("from_MSISDN"))
                xjumlahtr = IIf(IsDBNull(MyRd.GetDecimal("qty")) = True, 0, MyRd.GetDecimal("qty"))
                xhrgdikon = IIf(IsDBNull(MyRd.GetDecimal("bayar")) = True, 0, MyRd.GetDecimal("bayar"))
                xdisc_rp = 0
                xhrgmodal = 0
                For Each xrowcln As DataRow In DtProdukCln1.Rows
                    If xmsisdn.Trim = xrowcln(0).ToString.Trim Then
                        xhrgmodal = xrowcln(2)
                        Exit For
                    End If
                Next
                ' The line's harga_modal replaces the looked-up cost; a null gives 0.
                xhrgmodal = IIf(IsDBNull(MyRd.GetDecimal("harga_modal")) = True, 0, MyRd.GetDecimal("harga_modal"))

                xtotalrp = xjumlahtr * xhrgmodal

                Dim xrows As DataRow()
                Dim xrow As DataRow
                Dim xada As Boolean = False
                xrows = DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & xmsisdn & "'", "product")
                For Each xrow In xrows
                    xada = True
                    xrow(11) += xjumlahtr
                    xrow(12) += xtotalrp
                    xrow(15) = xrow(5) + xrow(7) + xrow(9) - (xrow(11) + xrow(13))
                    xrow(16) = xrow(6) + xrow(8) + xrow(10) - (xrow(12) + xrow(14))
                    Exit For
                Next
            Loop
            MyRd.Close()
            ' Issues of category-3 products (jenis_sin '2') reduce the source "fr_msisdn;product"
            ' row in columns 13/14. The value is qty*historical cost/1.1.
            sqlCmd = "select a.`trdate`,a.`fr_msisdn`,a.`to_msisdn`,a.`type`,a.`type_to`,a.`cd_to`,b.`product`,b.`qty`,c.`desc` from trhsinfa a,trdsinfa b,master_product c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`=3 AND a.`jenis_sin`='2' AND a.`branch`=@cab  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,c.`desc`"
            xSqlCmd = New MySqlCommand(sqlCmd, MyConnection)
            xSqlCmd.Parameters.AddWithValue("@cab", strcab)
            xSqlCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            xSqlCmd.Parameters.AddWithValue("@dtto", strdtto)
            MyRd = xSqlCmd.ExecuteReader
            Do While MyRd.Read
                xtgl = MyRd.GetDateTime("trdate")
                xproduct = IIf(IsDBNull(MyRd.Item("product")) = True, "", MyRd.Item("product"))
                xtipe = IIf(IsDBNull(MyRd.Item("type")) = True, "", MyRd.Item("type"))
                xtype_to = IIf(IsDBNull(MyRd.Item("type_to")) = True, "", MyRd.Item("type_to"))
                xtax = IIf(IsDBNull(MyRd.Item("cd_to")) = True, "", MyRd.Item("cd_to"))
                xproductname = IIf(IsDBNull(MyRd.Item("desc")) = True, "", MyRd.Item("desc"))
                xjumlahtr = IIf(IsDBNull(MyRd.GetDecimal("qty")) = True, 0, MyRd.GetDecimal("qty"))
                xmsisdn = IIf(IsDBNull(MyRd.Item("fr_msisdn")) = True, "", MyRd.Item("fr_msisdn"))
                xlocation = IIf(IsDBNull(MyRd.Item("to_msisdn")) = True, "", MyRd.Item("to_msisdn"))
                xket = xmsisdn & ";" & xproduct
                xhrgmodal = 0
                Try
                    Dim xrows2 As DataRow()
                    Dim xrow1 As DataRow
                    xrows2 = dtMain.Select("product='" & xproduct & "'", "product,tgl")
                    For Each xrow1 In xrows2
                        xtgl_s = xtgl.ToString("yyyyMMdd")
                        If xtgl_s = xrow1(1) Then
                            xhrgmodal = xrow1(2)
                            Exit For
                        ElseIf xtgl_s > xrow1(1) Then
                            xhrgmodal = xrow1(2)
                        ElseIf xtgl_s < xrow1(1) Then
                            Exit For
                        End If
                    Next
                Catch ex As Exception

                End Try

                Dim xrows As DataRow()
                Dim xrow As DataRow
                Dim xada As Boolean = False
                xrows = DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & xket & "'", "product")
                For Each xrow In xrows
                    xada = True
                    xrow(13) += xjumlahtr
                    xrow(14) += xjumlahtr * xhrgmodal / 1.1
                    xrow(15) = xrow(5) + xrow(7) + xrow(9) - (xrow(11) + xrow(13))
                    xrow(16) = xrow(6) + xrow(8) + xrow(10) - (xrow(12) + xrow(14))
                    Exit For
                Next
                ' When type_to is "1", cd_to equals this branch and the type is 001–003, the
                ' "to_msisdn;product" row is credited in 9/10 at the same value. This comparison
                ' does not trim strcab, unlike the SEV transfer check above.
                If xtype_to = "1" And xtax = strcab And (xtipe = "001" Or xtipe = "002" Or xtipe = "003") Then
                    For Each xrow In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & xlocation & ";" & xproduct & "'", "product")
                        xada = True
                        xrow(9) += xjumlahtr
                        xrow(10) += xjumlahtr * xhrgmodal / 1.1
                        xrow(15) = xrow(5) + xrow(7) + xrow(9) - (xrow(11) + xrow(13))
                        xrow(16) = xrow(6) + xrow(8) + xrow(10) - (xrow(12) + xrow(14))
                        Exit For
                    Next
                End If
                ' xada is shared by the source and destination lookups. A new source row is added
                ' only when neither was found. A matched destination with a missing source books
                ' only the destination side.
                If xada = False Then
                    Dim noterow As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    noterow(18) = 0
                    noterow(3) = xket
                    noterow(13) += xjumlahtr
                    noterow(14) += xjumlahtr * xhrgmodal / 1.1
                    noterow(15) = noterow(5) + noterow(7) + noterow(9) - (noterow(11) + noterow(13))
                    noterow(16) = noterow(6) + noterow(8) + noterow(10) - (noterow(12) + noterow(14))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(noterow)
                End If

            Loop
            MyRd.Close()

            ' Sales of category-3 products per msisdn (trdinvfc) book into columns 11/12 of
            ' "from_MSISDN;product" rows. The cost is harga_modal when positive, otherwise the
            ' dated history. Example: 2 units at 55 give 2*55/1.1 = 100.
            sqlCmd = "select a.`trdate`,a.`disc` as `disc`,b.`from_MSISDN`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal`,c.`desc` from trhinvfa a,trdinvfc b,master_product c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND a.`branch`=@cab  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,c.`desc`"
            xSqlCmd = New MySqlCommand(sqlCmd, MyConnection)
            xSqlCmd.Parameters.AddWithValue("@cab", strcab)
            xSqlCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            xSqlCmd.Parameters.AddWithValue("@dtto", strdtto)
            MyRd = xSqlCmd.ExecuteReader
            Do While MyRd.Read
                xtgl = MyRd.GetDateTime("trdate")
                xproduct = IIf(IsDBNull(MyRd.Item("product")) = True, "", MyRd.Item("product"))
                xproductname = IIf(IsDBNull(MyRd.Item("desc")) = True, "", MyRd.Item("desc"))
                xmsisdn = IIf(IsDBNull(MyRd.Item("from_MSISDN")) = True, "", MyRd.Item("from_MSISDN"))
                xjumlahtr = IIf(IsDBNull(MyRd.GetDecimal("qty")) = True, 0, MyRd.GetDecimal("qty"))
                xdisc = IIf(IsDBNull(MyRd.GetDecimal("disc")) = True, 0, MyRd.GetDecimal("disc"))
                xdisc_rp = IIf(IsDBNull(MyRd.GetDecimal("disca")) = True, 0, MyRd.GetDecimal("disca"))
                xhrgdikon = IIf(IsDBNull(MyRd.GetDecimal("price")) = True, 0, MyRd.GetDecimal("price"))
                xhrgmodal1 = IIf(IsDBNull(MyRd.GetDecimal("harga_modal")) = True, 0, MyRd.GetDecimal("harga_modal"))

                xket = xmsisdn & ";" & xproduct

                xhrgmodal = 0
                If xhrgmodal1 <= 0 Then
                    Try
                        Dim xrows2 As DataRow()
                        Dim xrow1 As DataRow
                        xrows2 = dtMain.Select("product='" & xproduct & "'", "product,tgl")
                        For Each xrow1 In xrows2
                            xtgl_s = xtgl.ToString("yyyyMMdd")
                            If xtgl_s = xrow1(1) Then
                                xhrgmodal = xrow1(2)
                                Exit For
                            ElseIf xtgl_s > xrow1(1) Then
                                xhrgmodal = xrow1(2)
                            ElseIf xtgl_s < xrow1(1) Then
                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                    End Try
                Else
                    xhrgmodal = xhrgmodal1
                End If
                xtotalrp = xjumlahtr * xhrgmodal / 1.1

                Dim xrows As DataRow()
                Dim xrow As DataRow
                Dim xada As Boolean = False
                xrows = DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & xket & "'", "product")
                For Each xrow In xrows
                    xada = True
                    xrow(11) += xjumlahtr
                    xrow(12) += xtotalrp
                    xrow(15) = xrow(5) + xrow(7) + xrow(9) - (xrow(11) + xrow(13))
                    xrow(16) = xrow(6) + xrow(8) + xrow(10) - (xrow(12) + xrow(14))
                    Exit For
                Next
                If xada = False Then
                    Dim noterow As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    noterow(18) = 0
                    noterow(3) = xket
                    noterow(11) += xjumlahtr
                    noterow(12) += xtotalrp
                    noterow(15) = noterow(5) + noterow(7) + noterow(9) - (noterow(11) + noterow(13))
                    noterow(16) = noterow(6) + noterow(8) + noterow(10) - (noterow(12) + noterow(14))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(noterow)
                End If

            Loop
            MyRd.Close()

            ' Value-only adjustments from trhsinefb. The rp amount is added to column 14, so it
            ' lowers closing value without changing quantity. Only rows that already exist are
            ' affected.
            sqlCmd = "select `trdate`,`jenis`,`produk`,`produk1`,`rp` from trhsinefb where `branch`=@cab  AND (`trdate` BETWEEN @dtfrom AND @dtto) order by `trno`"
            xSqlCmd = New MySqlCommand(sqlCmd, MyConnection)
            xSqlCmd.Parameters.AddWithValue("@cab", strcab)
            xSqlCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            xSqlCmd.Parameters.AddWithValue("@dtto", strdtto)
            MyRd = xSqlCmd.ExecuteReader
            Do While MyRd.Read
                xtgl = MyRd.GetDateTime("trdate")

                xtipe = IIf(IsDBNull(MyRd.Item("jenis")) = True, "", MyRd.Item("jenis"))
                xproduct = IIf(IsDBNull(MyRd.Item("produk")) = True, "", MyRd.Item("produk"))
                xproduct1 = IIf(IsDBNull(MyRd.Item("produk1")) = True, "", MyRd.Item("produk1"))
                xjumlahtr = IIf(IsDBNull(MyRd.GetDecimal("rp")) = True, 0, MyRd.GetDecimal("rp"))
                xhrgmodal = 0
                ' For jenis "1" the key is produk alone. For other types it is "produk;produk1",
                ' or just produk when produk1 is blank. This matches the msisdn-level and
                ' "msisdn;product" keys built earlier.
                If xtipe = "1" Then
                    xket = xproduct
                Else
                    xket = xproduct
                    If xproduct1.Trim <> "" Then
                        xket = xproduct & ";" & xproduct1
                    End If

                End If
                Dim xrows As DataRow()
                Dim xrow As DataRow
                Dim xada As Boolean = False
                xrows = DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & xket & "'", "product")
                For Each xrow In xrows
                    xada = True
                    xrow(13) += 0
                    xrow(14) += xjumlahtr
                    ' These two totals also include columns 21–24, unlike every other pass. Those
                    ' columns are not written anywhere shown here, so their current contents
                    ' decide the result.
                    xrow(15) = xrow(5) + xrow(7) + xrow(9) + xrow(21) - (xrow(11) + xrow(13) + xrow(23))
                    xrow(16) = xrow(6) + xrow(8) + xrow(10) + xrow(22) - (xrow(12) + xrow(14) + xrow(24))
                    Exit For
                Next
            Loop
            MyRd.Close()

            ' The inserts are collected as one multi-statement SQL text in a RichTextBox. Each
            ' statement gets its own numbered parameters, so a single command with one parameter
            ' collection can carry the whole batch.
            Dim xtxt As New RichTextBox
            Dim xInsCmd As New MySqlCommand
            Dim xparno As Integer = 0
            xtxt.Text = ""
            For Each xrow As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                xlocation = xrow(1)
                xcolli = xrow(2)
                xproduct1 = xrow(3)
                xtotal = xrow(15)
                xtotalrp = xrow(16)
                ' Only rows with a blank description and a positive closing quantity or value are
                ' exported. SEV header rows and rows created with a description never reach
                ' ol_stock. Rows with both totals at zero or below are also left out.
                If xrow(4).ToString.Trim = "" And (xtotalrp > 0 Or xtotal > 0) Then
                    ' A key containing ";" is split into msisdn (part 0) and product (part 1).
                    ' Other keys are stored as the product with an empty msisdn.
                    If xproduct1.Contains(";") Then
                        Dim xsplit() As String = xproduct1.Split(";")
                        If xsplit.Count >= 2 Then
                            ' xparno numbers each row's parameters. For example, the third
                            ' exported row uses @prod3, @qty3 and @qtyrp3. @cab and @dtto are
                            ' shared by all statements and added once below.
                            xparno += 1
                            xtxt.AppendText("insert into ol_stock(`branch`,`tgl`,`product`,`qty`,`qty_rp`,`msisdn`) values(@cab,@dtto,@prod" & xparno & ",@qty" & xparno & ",@qtyrp" & xparno & ",@msisdn" & xparno & ");" & vbCrLf)
                            xInsCmd.Parameters.AddWithValue("@prod" & xparno, xsplit(1))
                            xInsCmd.Parameters.AddWithValue("@qty" & xparno, xtotal)
                            xInsCmd.Parameters.AddWithValue("@qtyrp" & xparno, xtotalrp)
                            xInsCmd.Parameters.AddWithValue("@msisdn" & xparno, xsplit(0))
                        End If
                    Else
                        xparno += 1
                        xtxt.AppendText("insert into ol_stock(`branch`,`tgl`,`product`,`qty`,`qty_rp`,`msisdn`) values(@cab,@dtto,@prod" & xparno & ",@qty" & xparno & ",@qtyrp" & xparno & ",'');" & vbCrLf)
                        xInsCmd.Parameters.AddWithValue("@prod" & xparno, xproduct1)
                        xInsCmd.Parameters.AddWithValue("@qty" & xparno, xtotal)
                        xInsCmd.Parameters.AddWithValue("@qtyrp" & xparno, xtotalrp)
                    End If
                End If
            Next
            If xtxt.Text.Trim <> "" Then
                ' The transaction groups the delete and all inserts, so the stored snapshot
                ' changes completely or not at all.
                Dim xtrans As MySqlTransaction = MyConnection.BeginTransaction()
                Try
                    ' The delete is put in front of the inserts in the same command, so the
                    ' branch's snapshot for strdtto is replaced rather than appended to. This
                    ' block runs only when at least one insert was built. If no row qualifies,
                    ' the rows already stored for that date stay as they were. A failure in
                    ' this batch is rolled back and shown here, not by the outer message box.
                    xtxt.Text = "Delete from ol_stock where branch=@cab AND tgl=@dtto; " & xtxt.Text
                    xInsCmd.Parameters.AddWithValue("@cab", strcab)
                    xInsCmd.Parameters.AddWithValue("@dtto", strdtto)
                    xSqlCmd = xInsCmd
                    xSqlCmd.CommandText = xtxt.Text
                    xSqlCmd.Connection = MyConnection
                    xSqlCmd.Transaction = xtrans
                    ' The timeout is raised to 1000 seconds because the batch can hold one insert
                    ' per product and msisdn row.
                    xSqlCmd.CommandTimeout = 1000
                    xSqlCmd.ExecuteNonQuery()
                    xtrans.Commit()
                Catch ex As Exception
                    ' On failure the transaction goes to PRollback and the error is shown. The
                    ' procedure then continues to close the connection.
                    PRollback(xtrans)
                    MessageBox.Show("Error Code " & ex.Message)
                End Try
            End If
        Catch ex As Exception
            ' Any failure while loading or building the sheet ends all remaining passes.
            ' DtPersediaanGlobal keeps whatever was added up to that point, and nothing is written
            ' to ol_stock.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' This line is reached on both success and failure, so the shared connection is closed in
        ' every case.
        MyConnection.Close()
    End Sub
End Class
