' Computes incentive points per salesperson for one branch and date range, reading MySQL data into
' DataTables that belong to the form and then scoring them. Phitung first streams invoice lines
' into DtJual and registers each salesperson in DtSales. It then runs a chain of grouped queries
' whose counts build up in DtPoint, one row per salesperson name. Rows are matched by name
' throughout, and DtPoint rows are only created by the active and regular customer queries, so
' those must run before the later queries that add to them. Once the connection is closed, each
' DtSales row is scored from its DtPoint row using the weights Dec1 to Dec9 and the attendance
' box, and the raw counts are copied or added into DtHit.
Imports MySql.Data.MySqlClient
Partial Public Class FrmHitInsentif
    Inherits Form

    ''' <summary>
    ''' strdtbs selects the database. dtf1 and dtf2 bound only the first invoice query; every later
    ''' dated query takes its range from DtpFr1 and DtpFr2, and its branch from strgbra. DtSales,
    ''' DtJual, DtPoint and DtHit are appended to and never cleared here, so rows left from an
    ''' earlier call keep their values and the new counts are added on top.
    ''' </summary>
    Sub Phitung(ByVal strdtbs As String, ByVal dtf1 As Date, ByVal dtf2 As Date)

        ' The wait cursor stays until the end of the scoring pass, and it is restored there even
        ' after a caught error.
        Me.Cursor = Cursors.WaitCursor
        Dim MyConn2 As MySqlConnection = New MySqlConnection
        ' The connection object comes from F_con, built from the global server, user and password
        ' and the database passed in strdtbs.
        MyConn2 = NorneMex1.F_con(Strsvr, strusr, strpass, strdtbs)
        Dim RdReport As MySqlDataReader
        Dim decAvppb As Decimal
        Dim strstrind, strproduk, strsales, strteam, strtipe, strcategory As String
        Dim strcustomer As String
        Dim intlevel, inttotal, intjual As Integer
        Dim Cariexist As Boolean
        Dim nD_NEW As DataRow

        'Penjualan
        'end range bulan sblmnya,cari yg custnya adalah aktif
        Try
            ' Every query below runs in turn on this one connection, so each reader is closed
            ' before the next ExecuteReader.
            MyConn2.Open()

            ' UNION ALL merges the two detail tables, so two lines of one invoice with the same
            ' product and qty both count.
            mySQL = "select a.`trno`,d.name as sales,d.`team`,d.`level`,b.`product`,b.`qty`,c.`tipe`,c.`category` from `trhinvfa` a,`trdinvfa` b,`master_product` c, master_sales d "
            ' The sales type '4', levels 1 to 4 and the listed invoice types are the same filters
            ' that the later invoice queries repeat.
            mySQL = mySQL & " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.type_sales='4' and a.`branch`=d.`branch` and a.cd_sales=d.`code` and b.`product`=c.`product` and a.`branch`=@branch and (a.trdate between @dtf1 and @dtf2) "
            mySQL = mySQL & " and (d.`level` BETWEEN 1 AND 4) and a.`type` in ('002','006','009','010','011') "
            mySQL = mySQL & " union all select a.`trno`,d.name as sales,d.`team`,d.`level`,b.`product`,b.`qty`,c.`tipe`,c.`category` from `trhinvfa` a,`trdinvfc` b,`master_product` c, master_sales d "
            mySQL = mySQL & " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.type_sales='4' and a.`branch`=d.`branch` and a.cd_sales=d.`code` and b.`product`=c.`product` and a.`branch`=@branch and (a.trdate between @dtf1 and @dtf2) "
            mySQL = mySQL & " and (d.`level` BETWEEN 1 AND 4) and a.`type` in ('002','006','009','010','011') "

            myCommand = New MySqlCommand(mySQL, MyConn2)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            ' Dates are sent as eight-digit yyyyMMdd strings, and BETWEEN includes both end days.
            myCommand.Parameters.AddWithValue("@dtf1", dtf1.ToString("yyyyMMdd"))
            myCommand.Parameters.AddWithValue("@dtf2", dtf2.ToString("yyyyMMdd"))
            RdReport = myCommand.ExecuteReader

            Do While RdReport.Read
                ' IIf evaluates both branches, which works here because a null column reads as
                ' DBNull rather than failing; nulls become "" or 0.
                strsales = IIf(IsDBNull(RdReport.Item("sales")) = True, "", RdReport.Item("sales"))
                strproduk = IIf(IsDBNull(RdReport.Item("product")) = True, "", RdReport.Item("product"))
                strteam = IIf(IsDBNull(RdReport.Item("team")) = True, "", RdReport.Item("team"))
                intjual = IIf(IsDBNull(RdReport.Item("qty")) = True, 0, RdReport.Item("qty"))

                strtipe = IIf(IsDBNull(RdReport.Item("tipe")) = True, "", RdReport.Item("tipe"))
                strcategory = IIf(IsDBNull(RdReport.Item("category")) = True, "", RdReport.Item("category"))

                intlevel = IIf(IsDBNull(RdReport.Item("level")) = True, 0, RdReport.Item("level"))

                strstrind = ""
                Cariexist = False
                ' This loop only sets the flag. Apostrophes are doubled so that a name containing
                ' one stays a valid DataTable filter literal.
                For Each nD_NEW In DtSales.Select("sales='" & strsales.Replace("'", "''") & "'", "sales")
                    Cariexist = True
                Next

                ' A salesperson seen for the first time gets a DtSales row holding the name and
                ' zeros; its point columns are filled in by the scoring pass after the queries.
                If Cariexist = False Then
                    nD_NEW = DtSales.NewRow
                    nD_NEW.Item(0) = strsales
                    nD_NEW.Item(1) = 0
                    nD_NEW.Item(2) = 0
                    nD_NEW.Item(3) = 0
                    nD_NEW.Item(4) = 0
                    nD_NEW.Item(5) = 0
                    nD_NEW.Item(6) = 0
                    nD_NEW.Item(7) = 0
                    nD_NEW.Item(8) = 0
                    nD_NEW.Item(9) = 0
                    nD_NEW.Item(10) = 0
                    nD_NEW.Item(11) = 0
                    nD_NEW.Item(12) = 0
                    nD_NEW.Item(13) = 0
                    DtSales.Rows.Add(nD_NEW)
                End If

                Cariexist = False
                ' At most one DtJual row exists per salesperson and product, so quantities are
                ' added to it. For example, with a unit value of 5000 in column 2, a stored qty of
                ' 3 plus a new line of 2 gives qty 5 and value 25000.
                For Each nRow As DataRow In DtJual.Select("sales='" & strsales.Replace("'", "''") & "' and produk='" & strproduk.Replace("'", "''") & "'", "sales,produk")
                    nRow.Item(3) = nRow.Item(3) + intjual
                    nRow.Item(4) = nRow.Item(2) * nRow.Item(3)
                    strstrind = nRow.Item(5)
                    Cariexist = True
                    Exit For
                Next
                If Cariexist = False Then
                    nD_NEW = DtJual.NewRow
                    nD_NEW.Item(0) = strsales
                    nD_NEW.Item(1) = strproduk
                    nD_NEW.Item(2) = 0
                    ' The unit value comes from the first Dtnilai row for the product; if the
                    ' product has none, it stays 0 and so does the line value.
                    For Each nRow As DataRow In Dtnilai.Select("produk='" & strproduk.Replace("'", "''") & "'", "produk")
                        nD_NEW.Item(2) = nRow.Item(1)
                        Exit For
                    Next

                    nD_NEW.Item(3) = intjual
                    nD_NEW.Item(4) = nD_NEW.Item(2) * nD_NEW.Item(3)
                    nD_NEW.Item(5) = ""
                    ' Column 5 takes column 2 of the first DtTeam row for the salesperson's team,
                    ' and stays "" when no team row matches.
                    For Each nRow As DataRow In DtTeam.Select("team='" & strteam & "'", "team")
                        nD_NEW.Item(5) = nRow.Item(2)
                        strstrind = nRow.Item(2)
                        Exit For
                    Next
                    DtJual.Rows.Add(nD_NEW)
                End If

            Loop
            ' Active customers: the query takes no parameters and groups by branch and sales code,
            ' and each count goes into DtPoint column 1, which later divides most of the points.
            RdReport.Close()
            'pembagian point id
            'customer aktif
            mySQL = "select COUNT(a.code) as total,b.`name`,a.`Operator_Id`,b.level from master_customer a,master_sales b where a.branch=b.`branch` "
            mySQL = mySQL & " and a.sales=b.code and a.`status`=1 and a.category in (2,3,4,6)  AND (b.`level` BETWEEN 1 AND 4) group by a.branch,a.sales order by a.branch,a.sales "

            myCommand = New MySqlCommand(mySQL, MyConn2)
            RdReport = myCommand.ExecuteReader

            Do While RdReport.Read
                strsales = IIf(IsDBNull(RdReport.Item("name")) = True, "", RdReport.Item("name"))
                inttotal = IIf(IsDBNull(RdReport.Item("total")) = True, 0, RdReport.Item("total"))
                strcustomer = IIf(IsDBNull(RdReport.Item("Operator_Id")) = True, "", RdReport.Item("Operator_Id"))

                ' The active count has a floor of 70, so a salesperson with 40 active customers is
                ' scored against 70.
                If inttotal < 70 Then
                    inttotal = 70
                End If

                Cariexist = False
                ' DtPoint is keyed by name, so two groups with the same name add their clamped
                ' totals into one row.
                For Each nRow As DataRow In DtPoint.Select("sales='" & strsales.Replace("'", "''") & "'", "sales")
                    nRow.Item(1) = nRow.Item(1) + inttotal
                    Cariexist = True
                    Exit For
                Next
                If Cariexist = False Then
                    nD_NEW = DtPoint.NewRow
                    nD_NEW.Item(0) = strsales
                    nD_NEW.Item(1) = inttotal
                    nD_NEW.Item(2) = 0
                    nD_NEW.Item(3) = 0
                    nD_NEW.Item(4) = 0
                    nD_NEW.Item(5) = 0
                    nD_NEW.Item(6) = 0
                    nD_NEW.Item(7) = 0
                    nD_NEW.Item(8) = 0
                    nD_NEW.Item(9) = 0
                    nD_NEW.Item(10) = 0
                    nD_NEW.Item(11) = 0
                    ' The level stored in column 12 is what the level target lookup at the end
                    ' matches on.
                    nD_NEW.Item(12) = IIf(IsDBNull(RdReport.Item("level")) = True, 0, RdReport.Item("level"))
                    nD_NEW.Item(13) = 0
                    DtPoint.Rows.Add(nD_NEW)
                End If

            Loop
            RdReport.Close()
            'aktif yg memiliki id
            mySQL = "select COUNT(a.code) as total,b.`name`,a.`Operator_Id`,b.level from master_customer a,master_sales b where a.branch=b.`branch` "
            ' This query covers the same active customers but only those with a non-blank
            ' Operator_Id; its count goes into column 4.
            mySQL = mySQL & " and a.sales=b.code and a.`status`=1 and a.category in (2,3,4,6)  AND (b.`level` BETWEEN 1 AND 4) and trim(a.`Operator_Id`)<>'' group by a.branch,a.sales order by a.branch,a.sales "

            myCommand = New MySqlCommand(mySQL, MyConn2)
            RdReport = myCommand.ExecuteReader

            Do While RdReport.Read
                strsales = IIf(IsDBNull(RdReport.Item("name")) = True, "", RdReport.Item("name"))
                inttotal = IIf(IsDBNull(RdReport.Item("total")) = True, 0, RdReport.Item("total"))
                strcustomer = IIf(IsDBNull(RdReport.Item("Operator_Id")) = True, "", RdReport.Item("Operator_Id"))

                Cariexist = False
                ' Only existing DtPoint rows are updated here, so a name with no row is ignored.
                For Each nRow As DataRow In DtPoint.Select("sales='" & strsales.Replace("'", "''") & "'", "sales")
                    If strcustomer <> "" Then
                        nRow.Item(4) = nRow.Item(4) + inttotal
                    End If

                    Cariexist = True
                    Exit For
                Next
            Loop
            RdReport.Close()

            'reguler
            mySQL = "select COUNT(a.code) as total,b.`name`,a.`Operator_Id`,b.`level` from master_customer a,master_sales b where a.branch=b.`branch` "
            ' Regular customers (category 7) are counted into column 2, which is the divisor for
            ' the AVPP point.
            mySQL = mySQL & " and a.sales=b.code and a.`status`=1 and a.category=7  AND (b.`level` BETWEEN 1 AND 4) group by a.branch,a.sales order by a.branch,a.sales "

            myCommand = New MySqlCommand(mySQL, MyConn2)
            RdReport = myCommand.ExecuteReader

            Do While RdReport.Read
                strsales = IIf(IsDBNull(RdReport.Item("name")) = True, "", RdReport.Item("name"))
                inttotal = IIf(IsDBNull(RdReport.Item("total")) = True, 0, RdReport.Item("total"))
                strcustomer = IIf(IsDBNull(RdReport.Item("Operator_Id")) = True, "", RdReport.Item("Operator_Id"))

                Cariexist = False
                For Each nRow As DataRow In DtPoint.Select("sales='" & strsales.Replace("'", "''") & "'", "sales")
                    nRow.Item(2) = nRow.Item(2) + inttotal
                    Cariexist = True
                    Exit For
                Next
                ' A salesperson with regular customers but no active ones gets a row with column 1
                ' at 0, so the points that divide by column 1 are skipped for them.
                If Cariexist = False Then
                    nD_NEW = DtPoint.NewRow
                    nD_NEW.Item(0) = strsales
                    nD_NEW.Item(1) = 0
                    nD_NEW.Item(2) = inttotal
                    nD_NEW.Item(3) = 0
                    nD_NEW.Item(4) = 0
                    nD_NEW.Item(5) = 0
                    nD_NEW.Item(6) = 0
                    nD_NEW.Item(7) = 0
                    nD_NEW.Item(8) = 0
                    nD_NEW.Item(9) = 0
                    nD_NEW.Item(10) = 0
                    nD_NEW.Item(11) = 0
                    nD_NEW.Item(12) = IIf(IsDBNull(RdReport.Item("level")) = True, 0, RdReport.Item("level"))
                    nD_NEW.Item(13) = 0
                    DtPoint.Rows.Add(nD_NEW)
                End If

            Loop
            RdReport.Close()
            'reguler yg memiliki id
            mySQL = "select COUNT(a.code) as total,b.`name`,a.`Operator_Id`,b.`level` from master_customer a,master_sales b where a.branch=b.`branch` "
            ' This query counts regular customers that have an Operator_Id, into column 6, the
            ' numerator of the reactivation point.
            mySQL = mySQL & " and a.sales=b.code and a.`status`=1 and a.category=7  AND (b.`level` BETWEEN 1 AND 4) and trim(a.`Operator_Id`)<>'' group by a.branch,a.sales order by a.branch,a.sales "

            myCommand = New MySqlCommand(mySQL, MyConn2)
            RdReport = myCommand.ExecuteReader

            Do While RdReport.Read
                strsales = IIf(IsDBNull(RdReport.Item("name")) = True, "", RdReport.Item("name"))
                inttotal = IIf(IsDBNull(RdReport.Item("total")) = True, 0, RdReport.Item("total"))
                strcustomer = IIf(IsDBNull(RdReport.Item("Operator_Id")) = True, "", RdReport.Item("Operator_Id"))

                Cariexist = False
                For Each nRow As DataRow In DtPoint.Select("sales='" & strsales.Replace("'", "''") & "'", "sales")
                    If strcustomer <> "" Then
                        nRow.Item(6) = nRow.Item(6) + inttotal
                    End If

                    Cariexist = True
                    Exit For
                Next
            Loop
            RdReport.Close()
            'tagihan
            mySQL = "select c.`name` as sales,b.`name` as cust,sum(a.`tagihan_sev`) as total from trhinvfa a,master_customer b, master_sales c"
            mySQL = mySQL & " where a.branch=b.branch and a.cd_cust=b.code and a.branch=c.branch and a.`cd_sales`=c.code "
            ' The query sums tagihan_sev per salesperson and customer, for customers in categories
            ' 2 through 6 that have an Operator_Id.
            mySQL = mySQL & " and a.`type_sales`='4' and a.`tagihan_sev`>0 and a.`type` in ('002','006','009','010','011') and b.`Operator_Id`<>'' and (b.category between 2 and 6) AND (c.`level` BETWEEN 1 AND 4)"
            mySQL = mySQL & " and a.`branch`=@branch and (a.trdate between @dtf1 and @dtf2) "
            mySQL = mySQL & " group by a.branch,a.cd_sales,a.cd_cust order by a.branch,a.cd_sales,a.cd_cust "

            myCommand = New MySqlCommand(mySQL, MyConn2)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@dtf1", DtpFr1.Value.ToString("yyyyMMdd"))
            myCommand.Parameters.AddWithValue("@dtf2", DtpFr2.Value.ToString("yyyyMMdd"))
            RdReport = myCommand.ExecuteReader

            Do While RdReport.Read
                strsales = IIf(IsDBNull(RdReport.Item("sales")) = True, "", RdReport.Item("sales"))
                inttotal = IIf(IsDBNull(RdReport.Item("total")) = True, 0, RdReport.Item("total"))

                ' Each customer whose summed tagihan_sev reaches DecRsAktifTOMin adds 1 to column
                ' 3. With a minimum of 100000, customers summing 150000 and 80000 add 1 in total.
                If inttotal >= DecRsAktifTOMin Then
                    For Each nRow As DataRow In DtPoint.Select("sales='" & strsales.Replace("'", "''") & "'", "sales")
                        nRow.Item(3) = nRow.Item(3) + 1
                        Cariexist = True
                        Exit For
                    Next
                End If

            Loop
            RdReport.Close()

            mySQL = "select c.`name` as sales,b.`name` as cust,sum(a.`tagihan_sev`) as total from trhinvfa a,master_customer b, master_sales c"
            mySQL = mySQL & " where a.branch=b.branch and a.cd_cust=b.code and a.branch=c.branch and a.`cd_sales`=c.code "
            ' This query does the same for category 7 customers; each customer at or above
            ' DecRsAktifAOMin adds 1 to column 5.
            mySQL = mySQL & " and a.`type_sales`='4' and a.`tagihan_sev`>0 and a.`type` in ('002','006','009','010','011') and b.`Operator_Id`<>'' and b.category=7 AND (c.`level` BETWEEN 1 AND 4)"
            mySQL = mySQL & " and a.`branch`=@branch and (a.trdate between @dtf1 and @dtf2) "
            mySQL = mySQL & " group by a.branch,a.cd_sales,a.cd_cust order by a.branch,a.cd_sales,a.cd_cust "

            myCommand = New MySqlCommand(mySQL, MyConn2)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@dtf1", DtpFr1.Value.ToString("yyyyMMdd"))
            myCommand.Parameters.AddWithValue("@dtf2", DtpFr2.Value.ToString("yyyyMMdd"))
            RdReport = myCommand.ExecuteReader

            Do While RdReport.Read
                strsales = IIf(IsDBNull(RdReport.Item("sales")) = True, "", RdReport.Item("sales"))
                inttotal = IIf(IsDBNull(RdReport.Item("total")) = True, 0, RdReport.Item("total"))

                If inttotal >= DecRsAktifAOMin Then
                    For Each nRow As DataRow In DtPoint.Select("sales='" & strsales.Replace("'", "''") & "'", "sales")
                        nRow.Item(5) = nRow.Item(5) + 1
                        Cariexist = True
                        Exit For
                    Next
                End If

            Loop
            RdReport.Close()
            'hilang
            mySQL = "select a.`trno`,a.trdate,d.`name` as sales,a.`cd_cust` from `trhinvfa` a,`trdinvfa` b, `master_product` c,master_sales d "
            ' The query groups by salesperson and customer, so each distinct customer who bought
            ' any category 2 product adds 1 to column 10, however many invoices they have.
            mySQL = mySQL & " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.type_sales='4' and b.product=c.product and c.`category`=2 and a.branch=d.branch and a.`cd_sales`=d.code AND (d.`level` BETWEEN 1 AND 4) and  a.`branch`=@branch and (a.trdate between @dtf1 and @dtf2) group by a.cd_sales,a.`cd_cust` order by a.cd_sales,a.`cd_cust`"

            myCommand = New MySqlCommand(mySQL, MyConn2)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@dtf1", DtpFr1.Value.ToString("yyyyMMdd"))
            myCommand.Parameters.AddWithValue("@dtf2", DtpFr2.Value.ToString("yyyyMMdd"))
            RdReport = myCommand.ExecuteReader
            intlevel = 0
            inttotal = 0

            Do While RdReport.Read
                strsales = IIf(IsDBNull(RdReport.Item("sales")) = True, "", RdReport.Item("sales"))

                For Each nRow As DataRow In DtPoint.Select("sales='" & strsales.Replace("'", "''") & "'", "sales")
                    nRow.Item(10) = nRow.Item(10) + 1
                    Exit For
                Next
            Loop
            RdReport.Close()
            'hit_lift
            mySQL = "select a.`trno`,a.trdate,d.`name` as sales,a.`cd_cust` from `trhinvfa` a,`trdinvfa` b, `master_product` c,master_sales d "
            ' This query counts the same way for category 1 products, into column 11.
            mySQL = mySQL & " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.type_sales='4' and b.product=c.product and c.`category`=1 and a.branch=d.branch and a.`cd_sales`=d.code AND (d.`level` BETWEEN 1 AND 4) and  a.`branch`=@branch and (a.trdate between @dtf1 and @dtf2) group by a.cd_sales,a.`cd_cust` order by a.cd_sales,a.`cd_cust`"

            myCommand = New MySqlCommand(mySQL, MyConn2)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@dtf1", DtpFr1.Value.ToString("yyyyMMdd"))
            myCommand.Parameters.AddWithValue("@dtf2", DtpFr2.Value.ToString("yyyyMMdd"))
            RdReport = myCommand.ExecuteReader
            intlevel = 0
            inttotal = 0

            Do While RdReport.Read
                strsales = IIf(IsDBNull(RdReport.Item("sales")) = True, "", RdReport.Item("sales"))

                For Each nRow As DataRow In DtPoint.Select("sales='" & strsales.Replace("'", "''") & "'", "sales")
                    nRow.Item(11) = nRow.Item(11) + 1
                    Exit For
                Next
            Loop
            RdReport.Close()
            'penjualan KTP
            mySQL = "select  b.`name`,sum(a.`nilai`) as total from trhposmfa a, master_sales b where  a.branch=b.branch and a.`cd_sales`=b.code "
            ' Column 7 builds up the summed nilai from trhposmfa; the query has no level filter,
            ' and a negative sum is skipped.
            mySQL = mySQL & " and a.`branch`=@branch and (a.trdate between @dtf1 and @dtf2) group by a.`cd_sales` order by a.`cd_sales`"

            myCommand = New MySqlCommand(mySQL, MyConn2)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@dtf1", DtpFr1.Value.ToString("yyyyMMdd"))
            myCommand.Parameters.AddWithValue("@dtf2", DtpFr2.Value.ToString("yyyyMMdd"))
            RdReport = myCommand.ExecuteReader

            Do While RdReport.Read
                strsales = IIf(IsDBNull(RdReport.Item("name")) = True, "", RdReport.Item("name"))
                inttotal = IIf(IsDBNull(RdReport.Item("total")) = True, 0, RdReport.Item("total"))

                If inttotal >= 0 Then
                    For Each nRow As DataRow In DtPoint.Select("sales='" & strsales.Replace("'", "''") & "'", "sales")
                        nRow.Item(7) = nRow.Item(7) + inttotal
                        Cariexist = True
                        Exit For
                    Next
                End If

            Loop
            RdReport.Close()

            'End range bulan sblmnya
            'penjualan KTP
            mySQL = "select  b.`name`,sum(a.`nilai`) as total from trhktmfa a, master_sales b where  a.branch=b.branch and a.`cd_sales`=b.code "
            ' The trhktmfa query yields one group per sales code, so column 8 only records whether
            ' the salesperson has any such rows; the flat attendance point depends on that.
            mySQL = mySQL & " and a.`branch`=@branch and (a.trdate between @dtf1 and @dtf2) group by a.`cd_sales` order by a.`cd_sales`"

            myCommand = New MySqlCommand(mySQL, MyConn2)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@dtf1", DtpFr1.Value.ToString("yyyyMMdd"))
            myCommand.Parameters.AddWithValue("@dtf2", DtpFr2.Value.ToString("yyyyMMdd"))
            RdReport = myCommand.ExecuteReader

            Do While RdReport.Read
                strsales = IIf(IsDBNull(RdReport.Item("name")) = True, "", RdReport.Item("name"))
                inttotal = IIf(IsDBNull(RdReport.Item("total")) = True, 0, RdReport.Item("total"))

                If inttotal >= 0 Then
                    For Each nRow As DataRow In DtPoint.Select("sales='" & strsales.Replace("'", "''") & "'", "sales")
                        nRow.Item(8) = nRow.Item(8) + 1
                        Cariexist = True
                        Exit For
                    Next
                End If

            Loop
            RdReport.Close()
            'penagihan

            mySQL = "select a.trdate,b.`name` from `trhinvfa` a, master_sales b  where a.type_sales='4' and a.`branch`=b.`branch` and a.`cd_sales`=b.`code` and a.`type` in ('002','006','009','010','011') "
            ' Grouping by date and salesperson gives one row per day with invoices, so column 9
            ' becomes the number of such days.
            mySQL = mySQL & " AND (b.`level` BETWEEN 1 AND 4) and a.`branch`=@branch and (a.trdate between @dtf1 and @dtf2) group by a.trdate,a.`cd_sales` order by a.trdate,a.`cd_sales`"

            myCommand = New MySqlCommand(mySQL, MyConn2)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@dtf1", DtpFr1.Value.ToString("yyyyMMdd"))
            myCommand.Parameters.AddWithValue("@dtf2", DtpFr2.Value.ToString("yyyyMMdd"))
            RdReport = myCommand.ExecuteReader

            Do While RdReport.Read
                strsales = IIf(IsDBNull(RdReport.Item("name")) = True, "", RdReport.Item("name"))

                For Each nRow As DataRow In DtPoint.Select("sales='" & strsales.Replace("'", "''") & "'", "sales")
                    nRow.Item(9) = nRow.Item(9) + 1
                    Cariexist = True
                    Exit For
                Next

            Loop
            RdReport.Close()

            'Level point
            mySQL = "select `code`, `target_kuasa_tm_ao` from master_sales_level  where branch=@branch"
            myCommand = New MySqlCommand(mySQL, MyConn2)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            RdReport = myCommand.ExecuteReader

            Do While RdReport.Read
                intlevel = IIf(IsDBNull(RdReport.Item("code")) = True, 0, RdReport.Item("code"))
                decAvppb = IIf(IsDBNull(RdReport.Item("target_kuasa_tm_ao")) = True, 0, RdReport.Item("target_kuasa_tm_ao"))
                For Each n As DataRow In DtPoint.Select("level=" & intlevel, "level")
                    n(13) = decAvppb
                Next
            Loop
            RdReport.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
            ' Partial tallies are dropped, so no points are computed or saved from them.
            DtJual.Rows.Clear()
            DtSales.Rows.Clear()
        End Try
        ' The connection is closed after both the normal path and the caught error.
        MyConn2.Close()

        Cariexist = False
        ' Scoring: each DtSales row is joined by name to its DtPoint row, and only the first match
        ' is used, because every path through the inner loop ends in Exit For.
        For Each nRow_temp As DataRow In DtSales.Rows
            For Each nRow As DataRow In DtPoint.Select("sales='" & nRow_temp(0).ToString.Replace("'", "''") & "'", "sales")
                ' Column 1 is at least 70 for any row created by the active query, so this guard
                ' only fails for rows created by the regular query.
                If nRow.Item(1) > 0 Then
                    ' Division here is floating point, so 14 qualifying customers over 70 with
                    ' Dec1 of 10 give 14/70*10 = 2 points.
                    If nRow.Item(3) > 0 Then
                        'lift
                        nRow_temp(3) = nRow.Item(3) / nRow.Item(1) * Dec1
                    End If
                    If nRow.Item(4) > 0 Then
                        'station
                        nRow_temp(4) = nRow.Item(4) / nRow.Item(1) * Dec2
                    End If
                    If nRow.Item(10) > 0 Then
                        'hilang
                        nRow_temp(5) = nRow.Item(10) / nRow.Item(1) * Dec3
                    End If
                    If nRow.Item(11) > 0 Then
                        'hit lift
                        nRow_temp(6) = nRow.Item(11) / nRow.Item(1) * Dec4 'station
                    End If
                    If nRow.Item(7) > 0 Then
                        'ktp
                        nRow_temp(12) = nRow.Item(7) / nRow.Item(1) * Dec7 'ktp
                    End If

                End If
                ' AVPP divides the qualifying regular customers by all regular customers. For
                ' example, 6 of 20 with Dec5 of 10 gives 3.
                If nRow.Item(2) > 0 Then
                    If nRow.Item(5) > 0 Then
                        'AVPP
                        nRow_temp(7) = (nRow.Item(5) / nRow.Item(2) * Dec5) 'point AVPP
                    End If
                End If
                ' Reactivation divides regular customers with an id by the level target. For
                ' example, 30 against a target of 60 with Dec6 of 10 gives 5.
                If nRow.Item(13) > 0 Then
                    If nRow.Item(6) > 0 Then
                        'Reactive
                        nRow_temp(8) = (nRow.Item(6) / nRow.Item(13) * Dec6) 'point Reactive
                    End If
                End If

                ' Val turns the attendance box into a number and gives 0 for empty or non-numeric
                ' text, which skips this point. For example, 18 invoice days over 20 attended days
                ' with Dec9 of 10 gives 9.
                If nRow.Item(9) > 0 And Val(TBoxHadir.Text) > 0 Then
                    'penagihan
                    nRow_temp(9) = nRow.Item(9) / Val(TBoxHadir.Text) * Dec9 'punten
                End If

                ' The attendance point is reset first, so a salesperson without trhktmfa rows ends
                ' with 0 rather than a value from an earlier run.
                nRow_temp(13) = 0
                If nRow.Item(8) > 0 Then
                    'presensi
                    nRow_temp(13) = Dec8
                End If

                Cariexist = False
                ' An existing DtHit row for the name gets this run's counts added to it. Columns
                ' 2, 5, 6, 12 and 13 are left as they were.
                For Each nD_NEW In DtHit.Select("sales='" & nRow_temp(0).ToString.Replace("'", "''") & "'", "sales")
                    nD_NEW.Item(0) = nD_NEW.Item(0) + nRow.Item(3)
                    nD_NEW.Item(1) = nD_NEW.Item(1) + nRow.Item(4)

                    nD_NEW.Item(3) = nD_NEW.Item(3) + nRow.Item(5)
                    nD_NEW.Item(4) = nD_NEW.Item(4) + nRow.Item(6)

                    nD_NEW.Item(7) = nD_NEW.Item(7) + nRow.Item(10)
                    nD_NEW.Item(8) = nD_NEW.Item(8) + nRow.Item(11)

                    nD_NEW.Item(9) = nD_NEW.Item(9) + nRow.Item(7) 'ktp
                    nD_NEW.Item(10) = nD_NEW.Item(10) + nRow.Item(9) 'penagihan
                    'point presensi tdk diperhitungkan . diberikan brdsrk hadir per hari
                    nD_NEW.Item(11) = nD_NEW.Item(11) + nRow.Item(8)

                    Cariexist = True
                    Exit For
                Next

                ' When the row was updated, this leaves the DtPoint loop, so no second DtHit row
                ' is added.
                If Cariexist = True Then
                    Exit For
                End If

                ' Otherwise a new DtHit row copies the raw counts, the totals, the level target
                ' and the attendance.
                nD_NEW = DtHit.NewRow
                nD_NEW.Item(0) = nRow.Item(3) 'hit lift
                nD_NEW.Item(1) = nRow.Item(4) 'hit station

                nD_NEW.Item(2) = nRow.Item(1) 'total cust
                nD_NEW.Item(3) = nRow.Item(5) 'avpp
                nD_NEW.Item(4) = nRow.Item(6) 'reactivation

                nD_NEW.Item(5) = nRow.Item(2) 'total cust baru
                nD_NEW.Item(6) = nRow.Item(13)
                nD_NEW.Item(7) = nRow.Item(10) 'hilang
                nD_NEW.Item(8) = nRow.Item(11) 'peng hit lift
                nD_NEW.Item(9) = nRow.Item(7) 'ktp

                nD_NEW.Item(10) = nRow.Item(9) 'Penagihan
                nD_NEW.Item(11) = nRow.Item(8) 'presensi
                ' The attendance is stored as its number, 0 for an empty box.
                nD_NEW.Item(12) = Val(TBoxHadir.Text)
                ' Column 13 holds the salesperson name, the same name that the Select above
                ' matches DtHit rows by.
                nD_NEW.Item(13) = nRow_temp(0)

                DtHit.Rows.Add(nD_NEW)
                Exit For
            Next

            ' The total sums the point columns 3 to 9, 12 and 13. Columns 10 and 11 are not part
            ' of it, and a row with no DtPoint match sums its initial zeros.
            nRow_temp(2) = nRow_temp(3) + nRow_temp(4) + nRow_temp(5) + nRow_temp(6) + nRow_temp(7) + nRow_temp(8) + nRow_temp(9) + nRow_temp(12) + nRow_temp(13)
        Next
        ' The cursor is restored only after every DtSales row has its total.
        Me.Cursor = Cursors.Default
    End Sub


End Class
