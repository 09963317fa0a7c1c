' Builds a per-customer summary in the DtRSAktif table of DSLapPenjualan1 for one branch and the
' date range picked in DTPTgl1 and DTPTgl2. The data comes from invoice headers in trhinvfa joined
' to two detail tables, trdinvfb and trdinvfc, keeping only rows with type_cust '3' and topup_type
' '3'. Four queries run in order on one connection: two total tagihan and count grouped rows per
' customer, then two gather each customer's distinct to_MSISDN values. The MSISDN passes only fill
' rows the first two created, so they must run afterwards. Salesperson codes are swapped for
' values from DtBra or DtSales, which must already be loaded.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmPJEvaluasiPrint
    Inherits System.Windows.Forms.Form


    Public Sub P_invoice1(ByVal strbranch As String)
        Dim MyCon As New MySqlConnection
        Dim StrSQL, strtgl1, strtgl2 As String
        Dim MyCmd As MySqlCommand
        Dim MyDr As MySqlDataReader
        Dim RowPrice As DataRow
        Dim DtrowJU As DataRow
        Dim DtRow As DataRow
        Dim DtRow1 As DataRow
        Dim HasilTemp As String
        Dim tahun, bulan, strdate, StrCust As String
        Dim price, Decrabatperpcs, Decdiskon, DecPBesar, DecPKecil As Decimal

        ' The connection comes from NorneMex1.F_con using the shared server, user, password and
        ' database settings.
        MyCon = NorneMex1.F_con(StrSvr, StrUsr, StrPass, StrdbMain)
        Dim DC As New ObteNiaTra
        ' The yyyyMMdd strings are spliced into each BETWEEN clause, and BETWEEN counts both the
        ' start day and the end day.
        strtgl1 = Me.DTPTgl1.Value.ToString("yyyyMMdd")
        strtgl2 = Me.DTPTgl2.Value.ToString("yyyyMMdd")
        Dim StrHead As String = Me.DTPTgl1.Value.ToString("dd-MM-yyyy") & " s/d " &
            Me.DTPTgl2.Value.ToString("dd-MM-yyyy")

        ' cdcust becomes the table's key, so each customer code may appear in only one row. The
        ' merge logic below keeps to this by updating an existing row instead of adding a second
        ' one.
        Dim keys(1) As DataColumn
        keys(0) = DSLapPenjualan1.Tables("DtRSAktif").Columns("cdcust")
        DSLapPenjualan1.Tables("DtRSAktif").PrimaryKey = keys

        Dim JudulBulan As String
        Dim DayOffSet As String
        Dim Increment As Integer
        Dim tototab As Integer
        Dim decTotQty As Decimal
        Dim strkodebarang As String
        Dim strCDSales As String
        Dim StrCdCust As String
        Dim StrCDBrg As String
        Dim decqtyinout1 As Decimal
        Dim decqtyinout As Decimal
        Dim StrNama As String


        Dim StrNopol As String
        Dim strtypesales As String
        Dim StrNamaCust As String
        Dim StrMSISDN As String

        Dim blnFound As Boolean

        Try


            MyCon.Open()

            StrSQL = ""
            ' Rows are cleared before filling, so repeated calls don't pile up totals from earlier
            ' runs.
            DSLapPenjualan1.Tables("DtRSAktif").Rows.Clear()

            ' Grouping includes trdate and the sales fields, so each result row is one customer's
            ' total for one salesperson on one day. A customer with sales on two days yields two
            ' rows here.
            StrSQL = "select a.`type_sales`,a.`cd_sales`,a.`cd_cust`,c.`name` as `cust`,c.target,a.`trdate`," +
                     "sum(b.`tagihan`) as `tagihan` " +
                     "from trhinvfa a,trdinvfb  b,`master_Customer` c where a.`branch`=b.`branch` and " +
                     "a.`trno`=b.`trno` and a.`type_cust`='3' and b.`topup_type`='3' and a.`branch`=c.`branch` " +
                     " and a.`cd_cust`=c.`code`  and a.`branch`=@branch and (a.`trdate` BETWEEN '" & strtgl1 & "' " +
                     "AND '" & strtgl2 & "') group by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`," +
                     "a.`trdate` order by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` "
            MyCmd = New MySqlCommand(StrSQL, MyCon)
            MyCmd.Parameters.AddWithValue("@branch", strbranch)
            MyCmd.CommandTimeout = 1000
            MyDr = MyCmd.ExecuteReader

            Do While MyDr.Read
                strtypesales = IIf(IsDBNull(MyDr.Item("type_sales")), "", MyDr.Item("type_sales"))
                StrCdCust = IIf(IsDBNull(MyDr.Item("cd_sales")), "", MyDr.Item("cd_sales"))
                StrCust = IIf(IsDBNull(MyDr.Item("cd_cust")), "", MyDr.Item("cd_cust"))
                StrNamaCust = IIf(IsDBNull(MyDr.Item("cust")), "", MyDr.Item("cust"))
                price = IIf(IsDBNull(MyDr.Item("tagihan")), 0, MyDr.Item("tagihan"))

                ' StrCdCust holds cd_sales at this point. Type "1" looks it up by Nama in DtBra
                ' and type "4" by Kode in DtSales, taking the first column of the first match. Any
                ' other type, or a lookup with no match, keeps the raw code.
                Select Case strtypesales
                    Case "1"
                        For Each RowPrice In DtBra.Select("Nama='" & StrCdCust.Trim & "'", "Nama")
                            StrCdCust = RowPrice(0)
                            Exit For
                        Next
                    Case "4"
                        For Each RowPrice In DtSales.Select("Kode='" & StrCdCust.Trim & "'", "Kode")
                            StrCdCust = RowPrice(0)
                            Exit For
                        Next
                End Select

                ' For a customer already in the table, column 5 counts grouped rows and column 4
                ' sums tagihan. Example: rows of 100 and 50 here plus 30 from the trdinvfc pass
                ' give column 5 = 3 and column 4 = 180.
                blnFound = False
                For Each DTRow In DSLapPenjualan1.Tables("DtRSAktif").Select("cdcust='" & StrCust.Trim & "'", "cdcust")
                    DTRow(5) += 1
                    DTRow(4) += price
                    blnFound = True
                    Exit For
                Next
                ' Column 2 keeps the salesperson from the customer's first row only, and later
                ' rows with another salesperson don't change it. Column 3 starts empty so the
                ' MSISDN passes can fill it.
                If Not blnFound Then
                    DTRow1 = DSLapPenjualan1.Tables("DtRSAktif").NewRow

                    DTRow1(0) = StrCust
                    DTRow1(1) = StrNamaCust
                    DTRow1(2) = StrCdCust
                    DTRow1(3) = ""
                    DTRow1(4) = price
                    DTRow1(5) = 1
                    ' The target is read from master_Customer once per customer, and becomes zero
                    ' when it is null.
                    DTRow1(8) = IIf(IsDBNull(MyDr.Item("target")), 0, MyDr.Item("target"))
                    DSLapPenjualan1.Tables("DtRSAktif").Rows.Add(DTRow1)
                End If


            Loop
            MyDr.Close()
            ' Same aggregation over trdinvfc. Its totals merge by cdcust into the rows from the
            ' first pass, so a customer found in both detail tables still keeps a single row.
            StrSQL = "select a.`type_sales`,a.`cd_sales`,a.`cd_cust`,c.`name` as `cust`,c.target,a.`trdate`," +
                     "sum(b.`tagihan`) as `tagihan` " +
                     "from trhinvfa a,trdinvfc  b,`master_Customer` c where a.`branch`=b.`branch` and " +
                     "a.`trno`=b.`trno` and a.`type_cust`='3' and b.`topup_type`='3' and a.`branch`=c.`branch` " +
                     " and a.`cd_cust`=c.`code` and a.`branch`=@branch and (a.`trdate` BETWEEN '" & strtgl1 & "' " +
                     "AND '" & strtgl2 & "') group by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate`" +
                     " order by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` "
            MyCmd = New MySqlCommand(StrSQL, MyCon)
            MyCmd.Parameters.AddWithValue("@branch", strbranch)
            MyCmd.CommandTimeout = 1000
            MyDr = MyCmd.ExecuteReader

            Do While MyDr.Read
                strtypesales = IIf(IsDBNull(MyDr.Item("type_sales")), "", MyDr.Item("type_sales"))
                StrCdCust = IIf(IsDBNull(MyDr.Item("cd_sales")), "", MyDr.Item("cd_sales"))
                StrCust = IIf(IsDBNull(MyDr.Item("cd_cust")), "", MyDr.Item("cd_cust"))
                StrNamaCust = IIf(IsDBNull(MyDr.Item("cust")), "", MyDr.Item("cust"))
                price = IIf(IsDBNull(MyDr.Item("tagihan")), 0, MyDr.Item("tagihan"))

                Select Case strtypesales
                    Case "1"
                        For Each RowPrice In DtBra.Select("Nama='" & StrCdCust.Trim & "'", "Nama")
                            StrCdCust = RowPrice(0)
                            Exit For
                        Next
                    Case "4"
                        For Each RowPrice In DtSales.Select("Kode='" & StrCdCust.Trim & "'", "Kode")
                            StrCdCust = RowPrice(0)
                            Exit For
                        Next
                End Select

                blnFound = False
                For Each DTRow In DSLapPenjualan1.Tables("DtRSAktif").Select("cdcust='" & StrCust.Trim & "'", "cdcust")
                    DTRow(5) += 1
                    DTRow(4) += price
                    blnFound = True
                    Exit For
                Next
                If Not blnFound Then
                    DTRow1 = DSLapPenjualan1.Tables("DtRSAktif").NewRow

                    DTRow1(0) = StrCust
                    DTRow1(1) = StrNamaCust
                    DTRow1(2) = StrCdCust
                    DTRow1(3) = ""
                    DTRow1(4) = price
                    DTRow1(5) = 1
                    DTRow1(8) = IIf(IsDBNull(MyDr.Item("target")), 0, MyDr.Item("target"))
                    DSLapPenjualan1.Tables("DtRSAktif").Rows.Add(DTRow1)
                End If


            Loop
            MyDr.Close()


            ' Selects distinct (cd_cust, to_MSISDN) pairs, ordered so that each customer's numbers
            ' are appended in sorted order.
            StrSQL = "select a.`cd_cust`,b.`to_MSISDN` " +
                     "from trhinvfa a,trdinvfb  b where a.`branch`=b.`branch` and " +
                     "a.`trno`=b.`trno` and a.`type_cust`='3' and b.`topup_type`='3' and a.`branch`=@branch and (a.`trdate` BETWEEN '" & strtgl1 & "' " +
                     "AND '" & strtgl2 & "') group by a.`cd_cust`,b.`to_MSISDN` order by a.`cd_cust`,b.`to_MSISDN` "
            MyCmd = New MySqlCommand(StrSQL, MyCon)
            MyCmd.Parameters.AddWithValue("@branch", strbranch)
            MyCmd.CommandTimeout = 1000
            MyDr = MyCmd.ExecuteReader

            Do While MyDr.Read
                StrCust = IIf(IsDBNull(MyDr.Item("cd_cust")), "", MyDr.Item("cd_cust"))
                StrMSISDN = IIf(IsDBNull(MyDr.Item("to_MSISDN")), "", MyDr.Item("to_MSISDN"))

                ' A customer with no row from the totals passes is skipped, because Select returns
                ' no rows for it.
                For Each DTRow In DSLapPenjualan1.Tables("DtRSAktif").Select("cdcust='" & StrCust.Trim & "'", "cdcust")
                    ' The first number replaces the empty value, and later ones are appended after
                    ' ", ". A number present in both detail tables is appended twice, once in each
                    ' pass.
                    If DTRow(3).ToString.Trim = "" Then
                        DTRow(3) = StrMSISDN
                    Else
                        DTRow(3) = DTRow(3) & ", " & StrMSISDN
                    End If
                    Exit For
                Next
            Loop
            MyDr.Close()

            ' Second MSISDN pass, over trdinvfc; its numbers land after those already appended
            ' from trdinvfb.
            StrSQL = "select a.`cd_cust`,b.`to_MSISDN` " +
                     "from trhinvfa a,trdinvfc  b where a.`branch`=b.`branch` and " +
                     "a.`trno`=b.`trno` and a.`type_cust`='3' and b.`topup_type`='3' and a.`branch`=@branch and (a.`trdate` BETWEEN '" & strtgl1 & "' " +
                     "AND '" & strtgl2 & "') group by a.`cd_cust`,b.`to_MSISDN` order by a.`cd_cust`,b.`to_MSISDN` "
            MyCmd = New MySqlCommand(StrSQL, MyCon)
            MyCmd.Parameters.AddWithValue("@branch", strbranch)
            MyCmd.CommandTimeout = 1000
            MyDr = MyCmd.ExecuteReader

            Do While MyDr.Read
                StrCust = IIf(IsDBNull(MyDr.Item("cd_cust")), "", MyDr.Item("cd_cust"))
                StrMSISDN = IIf(IsDBNull(MyDr.Item("to_MSISDN")), "", MyDr.Item("to_MSISDN"))

                For Each DTRow In DSLapPenjualan1.Tables("DtRSAktif").Select("cdcust='" & StrCust.Trim & "'", "cdcust")
                    If DTRow(3).ToString.Trim = "" Then
                        DTRow(3) = StrMSISDN
                    Else
                        DTRow(3) = DTRow(3) & ", " & StrMSISDN
                    End If
                    Exit For
                Next
            Loop
            MyDr.Close()
        Catch myerror As Exception
            ' Shows the exception text. The connection is still closed afterwards, because the
            ' Close call sits after the Try block.
            MessageBox.Show("Error Code " + myerror.Message)
        End Try
        MyCon.Close()
    End Sub


End Class
