' Builds a per-salesperson achievement table for one branch over two date spans and then grades
' each salesperson against targets to propose a new tier. The first span runs from dtf1 to the end
' of its month and is read from the monthly archive database. The second span runs from the first
' of dtf2's month to dtf2 and is read from the main database. Each query result is merged into
' DtSales by salesperson code, so both spans add into the same columns. After both connections
' close, the per-customer tables in ds give a count of qualifying customers. DtTarget weights and
' thresholds then turn the measured columns into scores, a total and a tier.
Imports MySql.Data.MySqlClient
Partial Public Class FrmHitPrestasi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' dtf1 opens the first span and dtf2 closes the second; only their year and month and the day
    ''' of dtf2 and dtf1 shape the date filters below.
    ''' </summary>
    Sub Phitung(ByVal dtf1 As Date, ByVal dtf2 As Date)
        ' Set when a query row has been merged into an existing DtSales row, so that a new row is
        ' added only when no match was found.
        Dim tamp As Boolean
        Dim conn As New MySqlConnection
        Dim da As MySqlDataAdapter
        Dim dr As MySqlDataReader
        Dim ds As DataSet
        Dim HON As Decimal
        Dim strs, Stype As String
        Dim Strpt, sales1, cd_sls As String

        ' Minimum invoiced value a customer must reach for the customer count, read from mu_setup;
        ' it stays 0 when no setup row exists.
        Dim min_hitung As Decimal
        ' Minimum number of distinct invoice days per customer for the customer count; with 0
        ' every value-qualified customer is counted.
        Dim min_bon As Integer
        Dim strfull As String
        Dim strfull1 As String
        Dim strdbGrbra As String
        Me.Cursor = Cursors.WaitCursor
        ' First-period transactions are read from the archive that the month closing made: the
        ' branch code followed by the yyyyMM of dtf1.
        strdbGrbra = strgbra & dtf1.ToString("yyyyMM")
        ' Last day of dtf1's month as a yyyyMMdd number: for a 30-day month this is the yyyyMM
        ' followed by 30.
        strfull = dtf1.ToString("yyyyMM") & System.DateTime.DaysInMonth(dtf1.Year, dtf1.Month)
        ' First day of dtf2's month as a yyyyMMdd number, which opens the second span.
        strfull1 = dtf2.ToString("yyyyMM") & "01"
        ' This connection serves only the first-span queries; the second span uses a new
        ' connection to StrdbMain.
        conn = F_con(Strsvr, strusr, strpass, strdbGrbra)
        ds = New DataSet

        ' DtSales is rebuilt from scratch on each call; its columns are 0 name, 10 current tier,
        ' 12 to 18 measured values, 20 salesperson code, and 1 to 9 and 11 are filled by the
        ' scoring at the end.
        DtSales.Rows.Clear()

        Try
            conn.Open()

            ' Billed total per salesperson for the first span, limited to sales type 4, the six
            ' listed invoice types and positive tagihan_sev. The left join leaves name and nik
            ' null for codes with no master_sales row at levels 1 to 4, and the loop then drops
            ' those rows.
            strs = "select a.`branch`,a.cd_sales,a1.`name`,a1.`prestasi`,sum(a.`tagihan_sev`) as tagihan,a1.nik from `trhinvfa` a left join master_sales a1 on (a1.`branch`=a.`branch` and a1.code=a.`cd_sales` and (a1.`level` BETWEEN 1 AND 4)) "
            strs = strs & " where a.type_sales='4' and a.`branch`=@branch and (a.trdate between " & dtf1.ToString("yyyyMMdd") & " and " & strfull & ") "
            strs = strs & " and  a.`type` in ('002','003','006','009','010','011') and a.`tagihan_sev`>0 group by a.cd_sales order by a.cd_sales"

            myCommand = New MySqlCommand(strs, conn)
            myCommand.CommandTimeout = 1000
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            dr = myCommand.ExecuteReader
            Do While dr.Read
                cd_sls = IIf(IsDBNull(dr.Item("cd_sales")) = True, "", dr.Item("cd_sales"))
                sales1 = IIf(IsDBNull(dr.Item("name")) = True, "", dr.Item("name"))
                Strpt = IIf(IsDBNull(dr.Item("nik")) = True, "", dr.Item("nik"))
                tamp = False
                ' Rows without both a name and a nik are skipped, so they never reach DtSales or
                ' the scoring.
                If sales1 <> "" And Strpt <> "" Then
                    ' Finds an existing row for this code; only the first match is updated because
                    ' of the Exit For, so one row per code is the working rule.
                    Dim orow() As DataRow = DtSales.Select("cd_sls='" & cd_sls & "'", "cd_sls")
                    For i As Integer = 0 To orow.Length - 1
                        Dim dr1 As DataRow = orow(i)
                        ' Column 12 accumulates billed value; the second-span query adds into the
                        ' same column, making it a total over both spans.
                        dr1.Item(12) = dr1.Item(12) + IIf(IsDBNull(dr.Item("tagihan")) = True, 0, dr.Item("tagihan"))
                        tamp = True
                        Exit For
                    Next
                    If tamp = False Then
                        ' New rows get only name, tier, the measured value and code; the other
                        ' columns keep whatever default DtSales defines.
                        Dim drbaru As DataRow = DtSales.NewRow
                        drbaru(0) = sales1
                        drbaru(10) = IIf(IsDBNull(dr.Item("prestasi")) = True, "", dr.Item("prestasi"))
                        drbaru(12) = IIf(IsDBNull(dr.Item("tagihan")) = True, 0, dr.Item("tagihan"))
                        drbaru(20) = cd_sls
                        DtSales.Rows.Add(drbaru)
                    End If
                End If
            Loop
            dr.Close()

            'penjualan bahan
            strs = "select a.`user_edit`,a.`cd_sales`,a.`trno`,a.trdate,d.`name` as sales,d.nik,d.prestasi,sum((b.qty*b.price)-b.disca) as tagihan from `trhinvfa` a left join master_sales d on (d.branch=a.branch and d.code=a.`cd_sales` and (d.`level` BETWEEN 1 AND 4)),`trdinvfa` b,`master_product` c "
            strs = strs & " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.type_sales='4' and b.product=c.product and c.`category`=1  and "
            strs = strs & " a.`branch`=@branch and (a.trdate between " & dtf1.ToString("yyyyMMdd") & " and " & strfull & ")"
            strs = strs & " group by a.cd_sales order by a.cd_sales"

            myCommand = New MySqlCommand(strs, conn)
            myCommand.CommandTimeout = 1000
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            dr = myCommand.ExecuteReader
            Do While dr.Read
                cd_sls = IIf(IsDBNull(dr.Item("cd_sales")) = True, "", dr.Item("cd_sales"))
                sales1 = IIf(IsDBNull(dr.Item("sales")) = True, "", dr.Item("sales"))
                Strpt = IIf(IsDBNull(dr.Item("nik")) = True, "", dr.Item("nik"))
                If sales1 <> "" And Strpt <> "" Then
                    tamp = False
                    Dim orow() As DataRow = DtSales.Select("cd_sls='" & cd_sls & "'", "cd_sls")
                    For i As Integer = 0 To orow.Length - 1
                        Dim dr1 As DataRow = orow(i)
                        ' Column 13 holds this product value, summed across both spans.
                        dr1.Item(13) = dr1.Item(13) + IIf(IsDBNull(dr.Item("tagihan")) = True, 0, dr.Item("tagihan"))
                        tamp = True
                        Exit For
                    Next
                    If tamp = False Then
                        Dim drbaru As DataRow = DtSales.NewRow
                        drbaru(0) = sales1
                        drbaru(10) = IIf(IsDBNull(dr.Item("prestasi")) = True, "", dr.Item("prestasi"))
                        drbaru(13) = IIf(IsDBNull(dr.Item("tagihan")) = True, 0, dr.Item("tagihan"))
                        drbaru(20) = cd_sls
                        DtSales.Rows.Add(drbaru)
                    End If
                End If
            Loop
            dr.Close()

            ' Quantity of category 2 products per salesperson and product tipe, so one salesperson
            ' can return several rows, one per tipe.
            strs = "select a.`user_edit`,a.`cd_sales`,a.`trno`,a.trdate,c.tipe,d.`name` as sales,d.nik,d.prestasi,sum(b.qty) as qty from `trhinvfa` a left join master_sales d on (d.branch=a.branch and d.code=a.`cd_sales` and (d.`level` BETWEEN 1 AND 4)),`trdinvfa` b,`master_product` c "
            strs = strs & " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.type_sales='4' and b.product=c.product and c.`category`=2  and "
            strs = strs & " a.`branch`=@branch and (a.trdate between " & dtf1.ToString("yyyyMMdd") & " and " & strfull & ")"
            strs = strs & " group by a.cd_sales,c.tipe order by a.cd_sales,c.tipe"

            myCommand = New MySqlCommand(strs, conn)
            myCommand.CommandTimeout = 1000
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            dr = myCommand.ExecuteReader
            Do While dr.Read
                cd_sls = IIf(IsDBNull(dr.Item("cd_sales")) = True, "", dr.Item("cd_sales"))
                Stype = IIf(IsDBNull(dr.Item("tipe")) = True, "", dr.Item("tipe"))
                sales1 = IIf(IsDBNull(dr.Item("sales")) = True, "", dr.Item("sales"))
                Strpt = IIf(IsDBNull(dr.Item("nik")) = True, "", dr.Item("nik"))
                If sales1 <> "" And Strpt <> "" Then
                    tamp = False
                    Dim orow() As DataRow = DtSales.Select("cd_sls='" & cd_sls & "'", "cd_sls")
                    For i As Integer = 0 To orow.Length - 1
                        Dim dr1 As DataRow = orow(i)
                        ' Tipe 3 goes to column 15, tipe 4 to column 14, and every other tipe,
                        ' including an empty one, to column 16.
                        Select Case Stype.Trim
                            Case "3"
                                dr1.Item(15) = dr1.Item(15) + IIf(IsDBNull(dr.Item("qty")) = True, 0, dr.Item("qty"))
                            Case "4"
                                dr1.Item(14) = dr1.Item(14) + IIf(IsDBNull(dr.Item("qty")) = True, 0, dr.Item("qty"))
                            Case Else
                                dr1.Item(16) = dr1.Item(16) + IIf(IsDBNull(dr.Item("qty")) = True, 0, dr.Item("qty"))
                        End Select
                        tamp = True
                        Exit For
                    Next
                    If tamp = False Then
                        Dim drbaru As DataRow = DtSales.NewRow
                        drbaru(0) = sales1
                        drbaru(10) = IIf(IsDBNull(dr.Item("prestasi")) = True, "", dr.Item("prestasi"))
                        Select Case Stype.Trim
                            Case "3"
                                drbaru(15) = IIf(IsDBNull(dr.Item("qty")) = True, 0, dr.Item("qty"))
                            Case "4"
                                drbaru(14) = IIf(IsDBNull(dr.Item("qty")) = True, 0, dr.Item("qty"))
                            Case Else
                                drbaru(16) = IIf(IsDBNull(dr.Item("qty")) = True, 0, dr.Item("qty"))
                        End Select
                        drbaru(20) = cd_sls
                        DtSales.Rows.Add(drbaru)
                    End If
                End If
            Loop
            dr.Close()

            ' Per-customer billed totals for the first span, kept in ds as RSAwal for the customer
            ' count; tagihan sits at column index 3, the same as in RSAkhir.
            strs = "select a.cd_sales,a.cd_cust,a1.prestasi,sum(a.`tagihan_sev`) as tagihan,a1.prestasi,a1.nik from `trhinvfa` a left join master_sales a1 on (a1.`branch`=a.`branch` and a1.code=a.`cd_sales` and (a1.`level` BETWEEN 1 AND 4)) "
            strs = strs & " where a.type_sales='4' and a.`branch`=@branch and (a.trdate between " & dtf1.ToString("yyyyMMdd") & " and " & strfull & ") "
            strs = strs + " and  a.`type` in ('002','003','006','009','010','011') and a.`tagihan_sev`>0 group by a.cd_sales,a.cd_cust order by a.cd_sales,a.cd_cust"

            da = New MySqlDataAdapter(strs, conn)
            da.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            da.Fill(ds, "RSAwal")

            ' One row per salesperson, day and customer for the first span, with no sales type or
            ' invoice type filter; the count of rows for a pair gives that customer's invoice
            ' days.
            strs = "SELECT distinct cd_sales,trdate,cd_cust from trhinvfa where `branch`=@branch and (trdate between " & dtf1.ToString("yyyyMMdd") & " and " & strfull & ") order by cd_sales,trdate,cd_cust"
            da = New MySqlDataAdapter(strs, conn)
            da.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            da.Fill(ds, "RSAwal1")

        Catch myerror As Exception
            ' A failure here is shown and then the method carries on with the second span; any ds
            ' table not yet filled stays absent.
            MessageBox.Show("Erro Code " & myerror.Message)
        End Try
        conn.Close()

        ' The second span and the setup values come from the main database.
        conn = F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            conn.Open()

            ' Only the first returned row is used because of the Exit Do.
            strs = "select `RS_Min_total_trx`,`RS_Min_bon` from mu_setup where branch=@branch"
            myCommand = New MySqlCommand(strs, conn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            dr = myCommand.ExecuteReader
            Do While dr.Read
                min_hitung = IIf(IsDBNull(dr.Item("RS_Min_total_trx")) = True, 0, dr.Item("RS_Min_total_trx"))
                min_bon = IIf(IsDBNull(dr.Item("RS_Min_bon")) = True, 0, dr.Item("RS_Min_bon"))
                Exit Do
            Loop
            dr.Close()


            ' Billed total per salesperson for the second span, using the same filters as the
            ' first-span query but with the date range strfull1 to dtf2.
            strs = "select a.`branch`,a.cd_sales,a1.name,a1.prestasi,sum(a.`tagihan_sev`) as tagihan,a1.nik from `trhinvfa` a left join master_sales a1 on (a1.`branch`=a.`branch` and a1.code=a.`cd_sales` and (a1.`level` BETWEEN 1 AND 4)) "
            strs = strs & " where a.type_sales='4' and a.`branch`=@branch and (a.trdate between " & strfull1 & " and " & dtf2.ToString("yyyyMMdd") & ") "
            ' Like the first-period query, this one excludes invoices with tagihan_sev of 0 or
            ' below.
            strs = strs & " and  a.`type` in ('002','003','006','009','010','011') and a.`tagihan_sev`>0 group by a.cd_sales order by a.cd_sales"

            myCommand = New MySqlCommand(strs, conn)
            myCommand.CommandTimeout = 1000
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            dr = myCommand.ExecuteReader
            Do While dr.Read
                cd_sls = IIf(IsDBNull(dr.Item("cd_sales")) = True, "", dr.Item("cd_sales"))
                sales1 = IIf(IsDBNull(dr.Item("name")) = True, "", dr.Item("name"))
                Strpt = IIf(IsDBNull(dr.Item("nik")) = True, "", dr.Item("nik"))
                If sales1 <> "" And Strpt <> "" Then
                    tamp = False
                    Dim orow() As DataRow = DtSales.Select("cd_sls='" & cd_sls & "'", "cd_sls")
                    For i As Integer = 0 To orow.Length - 1
                        Dim dr1 As DataRow = orow(i)
                        ' Adds onto the first-span value already stored, so column 12 becomes the
                        ' sum of both spans.
                        dr1.Item(12) = dr1.Item(12) + IIf(IsDBNull(dr.Item("tagihan")) = True, 0, dr.Item("tagihan"))
                        tamp = True
                        Exit For
                    Next
                    If tamp = False Then
                        Dim drbaru As DataRow = DtSales.NewRow
                        drbaru(0) = sales1
                        drbaru(10) = IIf(IsDBNull(dr.Item("prestasi")) = True, "", dr.Item("prestasi"))
                        drbaru(12) = IIf(IsDBNull(dr.Item("tagihan")) = True, 0, dr.Item("tagihan"))
                        drbaru(20) = cd_sls
                        DtSales.Rows.Add(drbaru)
                    End If
                End If
            Loop
            dr.Close()

            'penjualan bahan
            strs = "select a.`user_edit`,a.`cd_sales`,a.`trno`,a.trdate,d.prestasi,d.`name` as sales,sum((b.qty*b.price)-b.disca) as tagihan,d.nik from `trhinvfa` a left join master_sales d on (d.branch=a.branch and d.code=a.`cd_sales` and (d.`level` BETWEEN 1 AND 4)),`trdinvfa` b,`master_product` c "
            strs = strs & " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.type_sales='4' and b.product=c.product and c.`category`=1  and "
            strs = strs & " a.`branch`=@branch and (a.trdate between " & strfull1 & " and " & dtf2.ToString("yyyyMMdd") & ")"
            strs = strs & " group by a.cd_sales order by a.cd_sales"

            myCommand = New MySqlCommand(strs, conn)
            myCommand.CommandTimeout = 1000
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            dr = myCommand.ExecuteReader
            Do While dr.Read
                cd_sls = IIf(IsDBNull(dr.Item("cd_sales")) = True, "", dr.Item("cd_sales"))
                sales1 = IIf(IsDBNull(dr.Item("sales")) = True, "", dr.Item("sales"))
                Strpt = IIf(IsDBNull(dr.Item("nik")) = True, "", dr.Item("nik"))
                If sales1 <> "" And Strpt <> "" Then
                    tamp = False
                    Dim orow() As DataRow = DtSales.Select("cd_sls='" & cd_sls & "'", "cd_sls")
                    For i As Integer = 0 To orow.Length - 1
                        Dim dr1 As DataRow = orow(i)
                        dr1.Item(13) = dr1.Item(13) + IIf(IsDBNull(dr.Item("tagihan")) = True, 0, dr.Item("tagihan"))
                        tamp = True
                        Exit For
                    Next
                    If tamp = False Then
                        Dim drbaru As DataRow = DtSales.NewRow
                        drbaru(0) = sales1
                        drbaru(10) = IIf(IsDBNull(dr.Item("prestasi")) = True, "", dr.Item("prestasi"))
                        drbaru(13) = IIf(IsDBNull(dr.Item("tagihan")) = True, 0, dr.Item("tagihan"))
                        drbaru(20) = cd_sls
                        DtSales.Rows.Add(drbaru)
                    End If
                End If
            Loop
            dr.Close()

            ' Second-span category 2 quantities, split by tipe into columns 14 to 16 as in the
            ' first span.
            strs = "select a.`user_edit`,a.`cd_sales`,a.`trno`,a.trdate,d.prestasi,c.tipe,d.`name` as sales,sum(b.qty) as qty,d.nik from `trhinvfa` a left join master_sales d on (d.branch=a.branch and d.code=a.`cd_sales` and (d.`level` BETWEEN 1 AND 4)),`trdinvfa` b,`master_product` c "
            strs = strs & " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.type_sales='4' and b.product=c.product and c.`category`=2  and "
            strs = strs & " a.`branch`=@branch and (a.trdate between " & strfull1 & " and " & dtf2.ToString("yyyyMMdd") & ")"
            strs = strs & " group by a.cd_sales,c.tipe order by a.cd_sales,c.tipe"

            myCommand = New MySqlCommand(strs, conn)
            myCommand.CommandTimeout = 1000
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            dr = myCommand.ExecuteReader
            Do While dr.Read
                cd_sls = IIf(IsDBNull(dr.Item("cd_sales")) = True, "", dr.Item("cd_sales"))
                Stype = IIf(IsDBNull(dr.Item("tipe")) = True, "", dr.Item("tipe"))
                sales1 = IIf(IsDBNull(dr.Item("sales")) = True, "", dr.Item("sales"))
                Strpt = IIf(IsDBNull(dr.Item("nik")) = True, "", dr.Item("nik"))
                If sales1 <> "" And Strpt <> "" Then
                    tamp = False
                    Dim orow() As DataRow = DtSales.Select("cd_sls='" & cd_sls & "'", "cd_sls")
                    For i As Integer = 0 To orow.Length - 1
                        Dim dr1 As DataRow = orow(i)
                        Select Case Stype.Trim
                            Case "3"
                                dr1.Item(15) = dr1.Item(15) + IIf(IsDBNull(dr.Item("qty")) = True, 0, dr.Item("qty"))
                            Case "4"
                                dr1.Item(14) = dr1.Item(14) + IIf(IsDBNull(dr.Item("qty")) = True, 0, dr.Item("qty"))
                            Case Else
                                dr1.Item(16) = dr1.Item(16) + IIf(IsDBNull(dr.Item("qty")) = True, 0, dr.Item("qty"))
                        End Select
                        tamp = True
                        Exit For
                    Next
                    If tamp = False Then
                        Dim drbaru As DataRow = DtSales.NewRow
                        drbaru(0) = sales1
                        drbaru(10) = IIf(IsDBNull(dr.Item("prestasi")) = True, "", dr.Item("prestasi"))
                        Select Case Stype.Trim
                            Case "3"
                                drbaru(15) = IIf(IsDBNull(dr.Item("qty")) = True, 0, dr.Item("qty"))
                            Case "4"
                                drbaru(14) = IIf(IsDBNull(dr.Item("qty")) = True, 0, dr.Item("qty"))
                            Case Else
                                drbaru(16) = IIf(IsDBNull(dr.Item("qty")) = True, 0, dr.Item("qty"))
                        End Select
                        drbaru(20) = cd_sls
                        DtSales.Rows.Add(drbaru)
                    End If
                End If
            Loop
            dr.Close()

            ' Daily activity per salesperson from mu_sis over the whole range dtf1 to dtf2 in the
            ' main database: the sum of visit, crc, survey and sell, plus the number of rows as a
            ' day count.
            strs = "select a.`cd_sls`,a1.`name`,a.`nik`,a1.prestasi,sum(a.`visit`+a.`crc`+a.`survey`+a.`sell`) as total,COUNT(a.`cd_sls`) as hari from mu_sis a left join master_sales a1 on (a1.branch=a.branch and a1.code=a.`cd_sls` and (a1.`level` BETWEEN 1 AND 4)) where a.`branch`=@branch and (a.trdate between " & dtf1.ToString("yyyyMMdd") & " and " & dtf2.ToString("yyyyMMdd") & ") group by a.`cd_sls` order by a.`cd_sls` "

            Dim total As Decimal
            Dim hari As Integer
            myCommand = New MySqlCommand(strs, conn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            dr = myCommand.ExecuteReader
            Do While dr.Read
                cd_sls = IIf(IsDBNull(dr.Item("cd_sls")) = True, "", dr.Item("cd_sls"))
                total = IIf(IsDBNull(dr.Item("total")) = True, 0, dr.Item("total"))
                hari = IIf(IsDBNull(dr.Item("hari")) = True, 0, dr.Item("hari"))
                sales1 = IIf(IsDBNull(dr.Item("name")) = True, "", dr.Item("name"))
                ' Only a name is required here, so a salesperson without a nik can still get a row
                ' from this query alone.
                If sales1 <> "" Then
                    If total > 0 Then
                        ' Average of the four activity fields per day. For example, a sum of 80
                        ' over 5 days gives 80 / 4 = 20, then 20 / 5 = 4.
                        total = total / 4
                        If hari > 0 Then
                            total = total / hari
                        End If
                    End If
                    tamp = False
                    Dim orow() As DataRow = DtSales.Select("cd_sls='" & cd_sls & "'", "cd_sls")
                    For i As Integer = 0 To orow.Length - 1
                        Dim dr1 As DataRow = orow(i)
                        ' Column 18 is assigned rather than added, since this query already covers
                        ' the full range.
                        dr1.Item(18) = total
                        tamp = True
                        Exit For
                    Next

                    If tamp = False Then
                        Dim drbaru As DataRow = DtSales.NewRow
                        drbaru(0) = sales1
                        drbaru(10) = IIf(IsDBNull(dr.Item("prestasi")) = True, "", dr.Item("prestasi"))
                        drbaru(18) = total
                        drbaru(20) = cd_sls
                        DtSales.Rows.Add(drbaru)
                    End If
                End If
            Loop
            dr.Close()

            ' Per-customer billed totals for the second span, kept as RSAkhir and driving the main
            ' pass of the customer count.
            strs = "select a.cd_sales,a.cd_cust,a1.prestasi,sum(a.`tagihan_sev`) as tagihan,a1.nik from `trhinvfa` a left join master_sales a1 on (a1.`branch`=a.`branch` and a1.code=a.`cd_sales` and (a1.`level` BETWEEN 1 AND 4)) "
            strs = strs & " where a.type_sales='4' and a.`branch`=@branch and (a.trdate between " & strfull1 & " and " & dtf2.ToString("yyyyMMdd") & ") "
            strs = strs + " and  a.`type` in ('002','003','006','009','010','011') and a.`tagihan_sev`>0 group by a.cd_sales,a.cd_cust order by a.cd_sales,a.cd_cust"

            da = New MySqlDataAdapter(strs, conn)
            da.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            da.Fill(ds, "RSAkhir")

            ' Distinct salesperson, day and customer rows for the second span, used to count
            ' invoice days.
            strs = "SELECT distinct cd_sales,trdate,cd_cust from trhinvfa where `branch`=@branch and (trdate between " & strfull1 & " and " & dtf2.ToString("yyyyMMdd") & ") order by cd_sales,trdate,cd_cust"
            da = New MySqlDataAdapter(strs, conn)
            da.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            da.Fill(ds, "RSAkhir1")

        Catch myerror As Exception
            MessageBox.Show("Erro Code " & myerror.Message)
        End Try
        conn.Close()
        ' Scoring runs even if a fetch failed; errors anywhere in this block are swallowed by the
        ' empty handler at its end.
        Try
            Dim ttlQty As Integer = 0
            For Each Drow As Object In DtSales.Rows

                ' ttlQty counts customers who meet both the value and the day minimums, first for
                ' second-span customers, then for first-span-only customers.
                ttlQty = 0

                Try
                    ' When a table is absent because its fetch failed, this Select throws and the
                    ' handler below drops the rest of the count for this row.
                    Dim orow() As DataRow = ds.Tables("RSAkhir").Select("cd_sales='" & Drow(20).ToString.Trim & "'", "cd_sales,cd_cust")
                    For i As Integer = 0 To orow.Length - 1
                        Dim dr1 As DataRow = orow(i)
                        Dim Tamp1 As Boolean = False
                        ' A customer qualifies on value when the second-span total alone reaches
                        ' min_hitung, or when the first-span total for the same customer is added
                        ' on top.
                        If dr1(3) >= min_hitung Then
                            Tamp1 = True
                        Else
                            Dim ttl As Decimal = dr1(3)
                            Try

                                ' With min_hitung 500, a customer billed 300 in the second span
                                ' and 250 in the first reaches 550 and qualifies.
                                Dim orow1() As DataRow = ds.Tables("RSAwal").Select("cd_sales='" & Drow(20).ToString.Trim & "' and cd_cust='" & dr1(1).ToString.Trim & "'", "cd_sales,cd_cust")
                                For i1 As Integer = 0 To orow1.Length - 1
                                    Dim dr2 As DataRow = orow1(i1)
                                    ttl = ttl + dr2(3)
                                    Exit For
                                Next
                            Catch ex As Exception

                            End Try
                            If ttl >= min_hitung Then
                                Tamp1 = True
                            End If
                        End If

                        If Tamp1 = True Then
                            Dim ttlhari As Integer = 0
                            ' Counts the customer's second-span invoice days, stopping once
                            ' min_bon is reached.
                            Dim orow2() As DataRow = ds.Tables("RSAkhir1").Select("cd_sales='" & Drow(20).ToString.Trim & "' and cd_cust='" & dr1(1).ToString.Trim & "'", "cd_sales,cd_cust")
                            For i2 As Integer = 0 To orow2.Length - 1
                                Dim dr2 As DataRow = orow2(i2)
                                ttlhari = ttlhari + 1
                                If ttlhari >= min_bon Then
                                    Exit For
                                End If
                            Next

                            ' Too few days in the second span are topped up with first-span days.
                            ' With min_bon 3, two second-span days plus one first-span day reach
                            ' 3, and the customer is counted.
                            If ttlhari < min_bon Then
                                Dim orow3() As DataRow = ds.Tables("RSAwal1").Select("cd_sales='" & Drow(20).ToString.Trim & "' and cd_cust='" & dr1(1).ToString.Trim & "'", "cd_sales,cd_cust")
                                For i3 As Integer = 0 To orow3.Length - 1
                                    Dim dr3 As DataRow = orow3(i3)
                                    ttlhari = ttlhari + 1
                                    If ttlhari >= min_bon Then
                                        Exit For
                                    End If
                                Next
                            End If
                            If ttlhari >= min_bon Then
                                ttlQty = ttlQty + 1
                            End If

                        End If
                    Next
                    ' Stores the second-span customer count, then ttlQty is reset to count
                    ' customers seen only in the first span.
                    Drow(17) = ttlQty
                    tamp = False
                    ttlQty = 0
                    ' Customers billed in the first span but absent from RSAkhir are checked next,
                    ' so each customer is counted at most once across both passes.
                    Dim orow4() As DataRow = ds.Tables("RSAwal").Select("cd_sales='" & Drow(20).ToString.Trim & "'", "cd_sales,cd_cust")
                    For i4 As Integer = 0 To orow4.Length - 1
                        Dim dr4 As DataRow = orow4(i4)
                        tamp = False
                        Dim orow1() As DataRow = ds.Tables("RSAkhir").Select("cd_sales='" & Drow(20).ToString.Trim & "' and cd_cust='" & dr4(1).ToString.Trim & "'", "cd_sales,cd_cust")
                        For i1 As Integer = 0 To orow1.Length - 1
                            Dim dr2 As DataRow = orow1(i1)
                            tamp = True
                            Exit For
                        Next

                        ' Such a customer qualifies on the first-span total alone and on
                        ' first-span invoice days alone.
                        If tamp = False Then
                            If dr4(3) >= min_hitung Then
                                Dim ttlhari As Integer = 0
                                ' ttlhari is 0 here, so the day count runs whenever min_bon is
                                ' positive; with min_bon 0 or below the customer is counted
                                ' directly.
                                If ttlhari < min_bon Then
                                    Dim orow3() As DataRow = ds.Tables("RSAwal1").Select("cd_sales='" & Drow(20).ToString.Trim & "' and cd_cust='" & dr4(1).ToString.Trim & "'", "cd_sales,cd_cust")
                                    For i3 As Integer = 0 To orow3.Length - 1
                                        Dim dr3 As DataRow = orow3(i3)
                                        ttlhari = ttlhari + 1
                                        If ttlhari >= min_bon Then
                                            Exit For
                                        End If
                                    Next
                                End If
                                If ttlhari >= min_bon Then
                                    ttlQty = ttlQty + 1
                                End If
                            End If

                        End If
                    Next
                Catch ex As Exception

                End Try
                ' Column 17 ends as the sum of both passes.
                Drow(17) = Drow(17) + ttlQty

                ' Each DtTarget row scores one measure. For index k in column 0, it reads the
                ' measured column 11 + k and writes its score to column 1 + k. Column 1 weight is
                ' scaled by the column 2 to 5 threshold that matches the salesperson's current
                ' tier.
                For Each DrowT As Object In DtTarget.Rows
                    HON = 0
                    ' A tier outside the four names matches no case, so every target scores 0 for
                    ' that salesperson.
                    Select Case Drow(10).ToString.Trim.ToLower
                        Case "perunggu"
                            ' The ratio is capped at 1 when the measure exceeds the threshold, and
                            ' a threshold of 0 or less scores 0 rather than dividing.
                            If Drow(11 + DrowT(0)) > DrowT(2) Then
                                HON = 1
                            ElseIf DrowT(2) > 0 Then
                                HON = Drow(11 + DrowT(0)) / DrowT(2)
                            Else
                                HON = 0
                            End If
                            ' For example, weight 30, threshold 200 and a measure of 150 give 150
                            ' / 200 = 0.75, and 30 * 0.75 = 22.5.
                            HON = DrowT(1) * HON
                        Case "perak"
                            If Drow(11 + DrowT(0)) > DrowT(3) Then
                                HON = 1
                            ElseIf DrowT(3) > 0 Then
                                HON = Drow(11 + DrowT(0)) / DrowT(3)
                            Else
                                HON = 0
                            End If
                            HON = DrowT(1) * HON
                        Case "emas"
                            If Drow(11 + DrowT(0)) > DrowT(4) Then
                                HON = 1
                            ElseIf DrowT(4) > 0 Then
                                HON = Drow(11 + DrowT(0)) / DrowT(4)
                            Else
                                HON = 0
                            End If
                            HON = DrowT(1) * HON
                        Case "platinum"
                            If Drow(11 + DrowT(0)) > DrowT(5) Then
                                HON = 1
                            ElseIf DrowT(5) > 0 Then
                                HON = Drow(11 + DrowT(0)) / DrowT(5)
                            Else
                                HON = 0
                            End If
                            HON = DrowT(1) * HON
                    End Select
                    Drow(1 + DrowT(0)) = HON
                Next
                ' The total adds columns 2 to 9, so only targets with k from 1 to 8 count toward
                ' it.
                Drow(1) = Drow(2) + Drow(3) + Drow(4) + Drow(5) + Drow(6) + Drow(7) + Drow(8) + Drow(9)
                ' A total above 95 moves the salesperson up one tier, 75 to 95 keeps the current
                ' tier, and anything lower moves them down one. Perunggu stays Perunggu. The 60 to
                ' 74 band and the lower band give the same result. Platinum keeps its current tier
                ' in the top band.
                Select Case Drow(1)
                    ' New tiers are written capitalised while the current tier is compared in
                    ' lower case. A tier outside the four names leaves column 11 unchanged unless
                    ' the total is 75 to 95; since its targets all score 0, its total falls to the
                    ' last band.
                    Case Is > 95
                        Select Case Drow(10).ToString.Trim.ToLower
                            Case "perunggu"
                                Drow(11) = "Perak"
                            Case "perak"
                                Drow(11) = "Emas"
                            Case "emas"
                                Drow(11) = "Platinum"
                            Case "platinum"
                                ' Platinum is the top tier, so a top-band result keeps it as it
                                ' is.
                                Drow(11) = Drow(10)
                        End Select
                    Case 75 To 95
                        Drow(11) = Drow(10)
                    Case 60 To 74
                        Select Case Drow(10).ToString.Trim.ToLower
                            Case "perunggu"
                                Drow(11) = "Perunggu"
                            Case "perak"
                                Drow(11) = "Perunggu"
                            Case "emas"
                                Drow(11) = "Perak"
                            Case "platinum"
                                Drow(11) = "Emas"
                        End Select
                    Case Else
                        Select Case Drow(10).ToString.Trim.ToLower
                            Case "perunggu"
                                Drow(11) = "Perunggu"
                            Case "perak"
                                Drow(11) = "Perunggu"
                            Case "emas"
                                Drow(11) = "Perak"
                            Case "platinum"
                                Drow(11) = "Emas"
                        End Select
                End Select
            Next


        Catch ex As Exception

        End Try

        ' The tool at index 1 is enabled only when intCreate is 1, after the whole calculation has
        ' run.
        If intCreate = 1 Then
            TBarM.Tools(1).SharedProps.Enabled = True
        End If
    End Sub

End Class
