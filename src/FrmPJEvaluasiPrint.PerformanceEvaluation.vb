' Builds a per-seller performance evaluation for one branch and the date range picked in DTPTgl1
' and DTPTgl2, filling the DtEvaluasi table of DSLapPenjualan1. P_invoice first sums invoice
' quantities and amounts from the main database into one row per mapped seller code, then counts
' distinct customer-days per seller. It then copies targets, weights and nik from DtSales, adds
' attendance counts from the personnel database by nik, and adds amounts and counts from a second
' database. It finishes by turning each real/target ratio into capped points. The order matters:
' the count passes and the attendance step only update rows that earlier steps created, and
' scoring must run last.
Imports MySql.Data.MySqlClient
Partial Public Class FrmPJEvaluasiPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strbranch filters every query. Each of the three database stages has its own Try, so a
    ''' failure shows a message box and the later stages and the scoring still run on whatever rows
    ''' exist by then.
    ''' </summary>
    Sub P_invoice(ByVal strbranch As String)
        Dim ConA As New MySqlConnection
        ConA = F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim TRA As New ObteNiaTra
        Dim _Trsi As Boolean
        Dim _nmform As String

        Dim _dates As Date
        Dim _tgl1 As String
        Dim _tgl2 As String
        Dim _Ket As String

        ' Both bounds are passed as yyyyMMdd strings to BETWEEN, which includes both the first and
        ' the last selected day.
        _tgl1 = DTPTgl1.Value.ToString("yyyyMMdd")
        _tgl2 = DTPTgl2.Value.ToString("yyyyMMdd")
        _Ket = DTPTgl1.Value.ToString("dd-MM-yyyy") & " s/d " & DTPTgl2.Value.ToString("dd-MM-yyyy")

        _nmform = TRA.F_formcode("INV")

        Dim _type_sales As String
        Dim _sales, _Ref As String
        Dim _Nsales As String
        Dim _Nbarang As String
        '*************
        Dim _nik As String
        Dim _Nama As String
        Dim _kategori As String
        Dim _nilai As Decimal

        Dim Dr As MySqlDataReader
        Dim Cm As MySqlCommand

        Dim _Strsql As String
        '****awal
        Try
            ConA.Open()
            _Strsql = ""
            _Ref = ""
            _Nama = ""

            '*************awal
            DSLapPenjualan1.Tables("DtEvaluasi").Rows.Clear()
            '*****TARGET
            _Strsql = "select a.`trno`,a.`type_sales`,a.`cd_sales`,b.`product`," & _
                               "sum(b.`qty`) as jlh,c.`category` from trhinvfa a,trdinvfa b,`master_product` c where " & _
                                " a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`=c.`product` AND a.`branch`=@branch" & _
                               " AND (a.`type_sales`=1 OR a.`type_sales`=4) AND " & _
                               "(a.`trdate` BETWEEN @tgl1 AND @tgl2) " & _
                               " group by a.`type_sales`,a.`cd_sales`,b.`product` order by a.`type_sales`,a.`cd_sales`,b.`product`"

            ' Quantity pass: one reader row per seller type, seller code and product, limited to
            ' type_sales 1 and 4. A seller with several products gets several reader rows, and
            ' these fold into a single DtEvaluasi row below.
            Cm = New MySqlCommand(_Strsql, ConA)
            Cm.Parameters.AddWithValue("@branch", strbranch)
            Cm.Parameters.AddWithValue("@tgl1", _tgl1)
            Cm.Parameters.AddWithValue("@tgl2", _tgl2)
            ' Every invoice query allows 1000 seconds; the attendance query keeps the default
            ' timeout.
            Cm.CommandTimeout = 1000
            Dr = Cm.ExecuteReader
            While Dr.Read

                ' IIf evaluates both branches, so Dr(...) is read even when the value is null; the
                ' chosen result is then converted to the String or Decimal target.
                _type_sales = IIf(IsDBNull(Dr("type_sales")), "", Dr("type_sales"))
                _sales = IIf(IsDBNull(Dr("cd_sales")), "", Dr("cd_sales"))
                _Nbarang = IIf(IsDBNull(Dr("product")), "", Dr("product"))
                _nilai = IIf(IsDBNull(Dr("jlh")), 0, Dr("jlh"))
                ' _kategori is a String, so a null category becomes "0". The Select Case further
                ' down compares it with the numbers 1, 2 and 3, which matches no case, so such a
                ' product adds nothing but can still create a row for a new code.
                _kategori = IIf(IsDBNull(Dr("category")), 0, Dr("category"))
                '*********
                _Nama = ""
                _Nsales = ""
                _Ref = ""
                ' Assigning Nothing to a Date gives its default value, not DBNull, so a row with
                ' no date found is written with that default date.
                _dates = Nothing

                ' Type 1 codes resolve through DtBra to the column 0 key with ref OWN OUTLET.
                ' Type 4 codes resolve through DtSales to the column 0 key, ref from column 2,
                ' name from column 3 and date from column 22. Only the first match is used.
                ' With no match, _sales keeps the raw cd_sales code. _Ref and _dates are
                ' reset per reader row, so a type 1 row gets no date and an unmatched code
                ' gets an empty ref and no date.
                Select Case _type_sales
                    Case Is = "1"
                        For Each DRow As DataRow In DtBra.Rows
                            If (DRow.Item(1).ToString.Trim = _sales.Trim) Then
                                _sales = DRow.Item(0)
                                _Ref = "OWN OUTLET"
                                Exit For
                            End If
                        Next
                    Case Is = "4"
                        For Each DRow As DataRow In DtSales.Rows
                            If (DRow.Item(1).ToString.Trim = _sales.Trim) Then
                                _sales = DRow.Item(0)
                                _Ref = DRow.Item(2)
                                _Nsales = DRow.Item(3)
                                _dates = DRow.Item(22)
                                Exit For
                            End If
                        Next
                End Select
                ' _Trsi records whether an existing DtEvaluasi row with the same mapped code took
                ' the value. Quotes in the code are doubled so the Select filter stays valid. Only
                ' the first match is used.
                _Trsi = False
                For Each kRow As DataRow In DSLapPenjualan1.Tables("DtEvaluasi").Select("sales='" & _sales.Replace("'", "''") & "'", "sales")

                    ' Category 1 adds to dep_vch_real, 2 to dep_sp_real and 3 to dep_sev_real. For
                    ' example, code S1 with category 1 quantity 3 and category 2 quantity 5 first
                    ' creates a row with dep_vch_real 3; the second reader row finds that row and
                    ' adds 5 to its dep_sp_real.
                    Select Case _kategori
                        Case Is = 1
                            kRow!dep_vch_real += _nilai
                        Case Is = 2
                            kRow!dep_sp_real += _nilai
                        Case Is = 3
                            kRow!dep_sev_real += _nilai
                    End Select
                    _Trsi = True

                    Exit For
                Next
                If _Trsi = False Then
                    ' Columns are filled by position: 0 gets the ref, 1 the mapped code, 2 the
                    ' date and 3 the seller name. The category decides which single real column
                    ' gets the starting value.
                    Dim nRow As DataRow = DSLapPenjualan1.Tables("DtEvaluasi").NewRow
                    nRow(0) = _Ref
                    nRow(1) = _sales
                    nRow(2) = _dates
                    nRow(3) = _Nsales
                    Select Case _kategori
                        Case Is = 1
                            nRow!dep_vch_real = _nilai
                        Case Is = 2
                            nRow!dep_sp_real = _nilai
                        Case Is = 3
                            nRow!dep_sev_real = _nilai
                    End Select

                    DSLapPenjualan1.Tables("DtEvaluasi").Rows.Add(nRow)
                End If
            End While
            Dr.Close()
            '*************

            _Strsql = "select a.`trno`,a.`type_sales`,a.`cd_sales`," & _
                               "sum(b.`bayar`) as `jlh` from trhinvfa a,trdinvfb b where " & _
                                "a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch" & _
                               " AND (a.`type_sales`=1 OR a.`type_sales`=4)" & _
                               " AND (a.`trdate` BETWEEN @tgl1 AND @tgl2)" & _
                               " group by a.`type_sales`,a.`cd_sales` order by a.`type_sales`,a.`cd_sales`"

            ' Payment pass: sums bayar from trdinvfb per seller type and code, using the same code
            ' mapping as the quantity pass, and adds it to dep_sev_real.
            Cm = New MySqlCommand(_Strsql, ConA)
            Cm.Parameters.AddWithValue("@branch", strbranch)
            Cm.Parameters.AddWithValue("@tgl1", _tgl1)
            Cm.Parameters.AddWithValue("@tgl2", _tgl2)
            Cm.CommandTimeout = 1000
            Dr = Cm.ExecuteReader
            While Dr.Read

                _type_sales = IIf(IsDBNull(Dr("type_sales")), "", Dr("type_sales"))
                _sales = IIf(IsDBNull(Dr("cd_sales")), "", Dr("cd_sales"))
                _nilai = IIf(IsDBNull(Dr("jlh")), 0, Dr("jlh"))
                '*********
                _Nama = ""
                _Nsales = ""
                _Ref = ""
                _dates = Nothing

                Select Case _type_sales
                    Case Is = "1"
                        For Each DRow As DataRow In DtBra.Rows
                            If (DRow.Item(1).ToString.Trim = _sales.Trim) Then
                                _sales = DRow.Item(0)
                                _Ref = "OWN OUTLET"
                                Exit For
                            End If
                        Next
                    Case Is = "4"
                        For Each DRow As DataRow In DtSales.Rows
                            If (DRow.Item(1).ToString.Trim = _sales.Trim) Then
                                _sales = DRow.Item(0)
                                _Ref = DRow.Item(2)
                                _Nsales = DRow.Item(3)
                                _dates = DRow.Item(22)
                                Exit For
                            End If
                        Next
                End Select
                _Trsi = False
                For Each kRow As DataRow In DSLapPenjualan1.Tables("DtEvaluasi").Select("sales='" & _sales.Replace("'", "''") & "'", "sales")
                    ' If the addition throws, the error is swallowed and _Trsi stays False, so the
                    ' code below appends a further row for the same code instead of adding to the
                    ' first one.
                    Try
                        kRow!dep_sev_real += _nilai
                        _Trsi = True
                        Exit For
                    Catch ex As Exception

                    End Try
                Next
                If _Trsi = False Then
                    Dim nRow As DataRow = DSLapPenjualan1.Tables("DtEvaluasi").NewRow
                    nRow(0) = _Ref
                    nRow(1) = _sales
                    nRow(2) = _dates
                    nRow(3) = _Nsales
                    nRow!dep_sev_real = _nilai
                    DSLapPenjualan1.Tables("DtEvaluasi").Rows.Add(nRow)
                End If
            End While
            Dr.Close()
            '*************
            '************
            _Strsql = "select a.`trno`,a.`type_sales`,a.`cd_sales`," & _
                               "sum((b.`qty`*b.`price`)-b.`disca`) as `jlh` from trhinvfa a,trdinvfC b where " & _
                                "a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch" & _
                               " AND (a.`type_sales`=1 OR a.`type_sales`=4)" & _
                               " AND (a.`trdate` BETWEEN @tgl1 AND @tgl2)" & _
                               " group by a.`type_sales`,a.`cd_sales` order by a.`type_sales`,a.`cd_sales`"

            ' Net amount pass over trdinvfC: each line counts qty*price minus disca. For example,
            ' qty 2, price 50000 and disca 10000 give 90000. The sum is also added to
            ' dep_sev_real, so that column combines category 3 quantities, trdinvfb payments and
            ' these net amounts.
            Cm = New MySqlCommand(_Strsql, ConA)
            Cm.Parameters.AddWithValue("@branch", strbranch)
            Cm.Parameters.AddWithValue("@tgl1", _tgl1)
            Cm.Parameters.AddWithValue("@tgl2", _tgl2)
            Cm.CommandTimeout = 1000
            Dr = Cm.ExecuteReader
            While Dr.Read

                _type_sales = IIf(IsDBNull(Dr("type_sales")), "", Dr("type_sales"))
                _sales = IIf(IsDBNull(Dr("cd_sales")), "", Dr("cd_sales"))
                _nilai = IIf(IsDBNull(Dr("jlh")), 0, Dr("jlh"))
                '*********
                _Nama = ""
                _Nsales = ""
                _Ref = ""
                _dates = Nothing

                Select Case _type_sales
                    Case Is = "1"
                        For Each DRow As DataRow In DtBra.Rows
                            If (DRow.Item(1).ToString.Trim = _sales.Trim) Then
                                _sales = DRow.Item(0)
                                _Ref = "OWN OUTLET"
                                Exit For
                            End If
                        Next
                    Case Is = "4"
                        For Each DRow As DataRow In DtSales.Rows
                            If (DRow.Item(1).ToString.Trim = _sales.Trim) Then
                                _sales = DRow.Item(0)
                                _Ref = DRow.Item(2)
                                _Nsales = DRow.Item(3)
                                _dates = DRow.Item(22)
                                Exit For
                            End If
                        Next
                End Select
                _Trsi = False
                For Each kRow As DataRow In DSLapPenjualan1.Tables("DtEvaluasi").Select("sales='" & _sales.Replace("'", "''") & "'", "sales")
                    Try
                        kRow!dep_sev_real += _nilai
                        _Trsi = True
                        Exit For
                    Catch ex As Exception

                    End Try
                Next
                If _Trsi = False Then
                    Dim nRow As DataRow = DSLapPenjualan1.Tables("DtEvaluasi").NewRow
                    nRow(0) = _Ref
                    nRow(1) = _sales
                    nRow(2) = _dates
                    nRow(3) = _Nsales
                    nRow!dep_sev_real = _nilai
                    DSLapPenjualan1.Tables("DtEvaluasi").Rows.Add(nRow)
                End If
            End While
            Dr.Close()
            '********awal SP sevasifa
            '*******AWAL SP
            _Strsql = "select a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` " & _
                     "from trhinvfa a,trdinvfa  b,master_product c " & _
                     "where a.`branch`=b.`branch` and a.`trno`=b.`trno` " & _
                     "and b.`product`=c.`product` and c.`category`=2 and a.`branch`=@branch" & _
                     " and (a.`trdate` BETWEEN @tgl1 AND @tgl2) " & _
                     "group by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` " & _
                     "order by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` "

            ' Count pass for category 2 products. Grouping by seller, customer and trdate makes
            ' each reader row one distinct customer on one day. A customer who buys twice on the
            ' same day adds 1; buying on two days adds 2. There is no type_sales filter here, so
            ' other seller types keep their raw code.
            Cm = New MySqlCommand(_Strsql, ConA)
            Cm.Parameters.AddWithValue("@branch", strbranch)
            Cm.Parameters.AddWithValue("@tgl1", _tgl1)
            Cm.Parameters.AddWithValue("@tgl2", _tgl2)
            Cm.CommandTimeout = 1000
            Dr = Cm.ExecuteReader
            While Dr.Read


                _type_sales = IIf(IsDBNull(Dr("type_sales")), "", Dr("type_sales"))
                _sales = IIf(IsDBNull(Dr("cd_sales")), "", Dr("cd_sales"))
                Select Case _type_sales
                    Case Is = "1"
                        ' Mapping here looks up the Nama column of DtBra or the Kode column of
                        ' DtSales and takes column 0 of the first match. An unmatched code stays
                        ' as read.
                        For Each DRow As DataRow In DtBra.Select("Nama='" + _sales.Trim + "'", "Nama")
                            _sales = DRow.Item(0)
                            Exit For
                        Next
                    Case Is = "4"
                        For Each DRow As DataRow In DtSales.Select("Kode='" + _sales.Trim + "'", "Kode")
                            _sales = DRow.Item(0)
                            Exit For
                        Next
                End Select

                ' This pass only increments rows that the amount passes created. A code with no
                ' DtEvaluasi row is dropped, and no new row is ever added here.
                For Each kRow As DataRow In DSLapPenjualan1.Tables("DtEvaluasi").Select("sales='" & _sales.Replace("'", "''") & "'", "sales")
                    Try
                        kRow!Dep_spN_real += 1
                        _Trsi = True
                        Exit For
                    Catch ex As Exception

                    End Try
                Next


            End While
            Dr.Close()
            '*************
            _Strsql = "select a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` " & _
                     "from trhinvfa a,trdinvfa  b,master_product c " & _
                     "where a.`branch`=b.`branch` and a.`trno`=b.`trno` " & _
                     "and b.`product`=c.`product` and c.`category`=1 and a.`branch`=@branch" & _
                     " and (a.`trdate` BETWEEN @tgl1 AND @tgl2) " & _
                     "group by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` " & _
                     "order by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` "

            ' Same customer-day count, restricted to category 1 products, added to Dep_vchN_real.
            Cm = New MySqlCommand(_Strsql, ConA)
            Cm.Parameters.AddWithValue("@branch", strbranch)
            Cm.Parameters.AddWithValue("@tgl1", _tgl1)
            Cm.Parameters.AddWithValue("@tgl2", _tgl2)
            Cm.CommandTimeout = 1000
            Dr = Cm.ExecuteReader
            While Dr.Read


                _type_sales = IIf(IsDBNull(Dr("type_sales")), "", Dr("type_sales"))
                _sales = IIf(IsDBNull(Dr("cd_sales")), "", Dr("cd_sales"))
                Select Case _type_sales
                    Case Is = "1"
                        For Each DRow As DataRow In DtBra.Select("Nama='" + _sales.Trim + "'", "Nama")
                            _sales = DRow.Item(0)
                            Exit For
                        Next
                    Case Is = "4"
                        For Each DRow As DataRow In DtSales.Select("Kode='" + _sales.Trim + "'", "Kode")
                            _sales = DRow.Item(0)
                            Exit For
                        Next
                End Select

                For Each kRow As DataRow In DSLapPenjualan1.Tables("DtEvaluasi").Select("sales='" & _sales.Replace("'", "''") & "'", "sales")
                    Try
                        kRow!Dep_vchN_real += 1
                        _Trsi = True
                        Exit For
                    Catch ex As Exception

                    End Try
                Next


            End While
            Dr.Close()

            _Strsql = "select a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` " & _
                  "from trhinvfa a,trdinvfb  b " & _
                  "where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch" & _
                  " and (a.`trdate` BETWEEN @tgl1 AND @tgl2) " & _
                  "group by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` " & _
                  "order by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` "

            ' Customer-day count over trdinvfb details, added to Dep_sevN_real, with no seller
            ' type or category filter.
            Cm = New MySqlCommand(_Strsql, ConA)
            Cm.Parameters.AddWithValue("@branch", strbranch)
            Cm.Parameters.AddWithValue("@tgl1", _tgl1)
            Cm.Parameters.AddWithValue("@tgl2", _tgl2)
            Cm.CommandTimeout = 1000
            Dr = Cm.ExecuteReader
            While Dr.Read


                _type_sales = IIf(IsDBNull(Dr("type_sales")), "", Dr("type_sales"))
                _sales = IIf(IsDBNull(Dr("cd_sales")), "", Dr("cd_sales"))
                Select Case _type_sales
                    Case Is = "1"
                        For Each DRow As DataRow In DtBra.Select("Nama='" + _sales.Trim + "'", "Nama")
                            _sales = DRow.Item(0)
                            Exit For
                        Next
                    Case Is = "4"
                        For Each DRow As DataRow In DtSales.Select("Kode='" + _sales.Trim + "'", "Kode")
                            _sales = DRow.Item(0)
                            Exit For
                        Next
                End Select

                ' The mapped code is trimmed before matching here, unlike in the category count
                ' passes.
                For Each kRow As DataRow In DSLapPenjualan1.Tables("DtEvaluasi").Select("sales='" & _sales.Trim.Replace("'", "''") & "'", "sales")
                    Try
                        kRow!Dep_sevN_real += 1
                        _Trsi = True
                        Exit For
                    Catch ex As Exception

                    End Try
                Next


            End While
            Dr.Close()
            '************
            '******
            _Strsql = "select a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` " & _
                  "from trhinvfa a,trdinvfc  b " & _
                  "where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch" & _
                  " and (a.`trdate` BETWEEN @tgl1 AND @tgl2) " & _
                  "group by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` " & _
                  "order by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` "

            ' Customer-day count over trdinvfc details, also added to Dep_sevN_real. A
            ' customer-day that has both trdinvfb and trdinvfc details therefore adds 2 to that
            ' column.
            Cm = New MySqlCommand(_Strsql, ConA)
            Cm.Parameters.AddWithValue("@branch", strbranch)
            Cm.Parameters.AddWithValue("@tgl1", _tgl1)
            Cm.Parameters.AddWithValue("@tgl2", _tgl2)
            Cm.CommandTimeout = 1000
            Dr = Cm.ExecuteReader
            While Dr.Read


                _type_sales = IIf(IsDBNull(Dr("type_sales")), "", Dr("type_sales"))
                _sales = IIf(IsDBNull(Dr("cd_sales")), "", Dr("cd_sales"))
                Select Case _type_sales
                    Case Is = "1"
                        For Each DRow As DataRow In DtBra.Select("Nama='" + _sales.Trim + "'", "Nama")
                            _sales = DRow.Item(0)
                            Exit For
                        Next
                    Case Is = "4"
                        For Each DRow As DataRow In DtSales.Select("Kode='" + _sales.Trim + "'", "Kode")
                            _sales = DRow.Item(0)
                            Exit For
                        Next
                End Select

                For Each kRow As DataRow In DSLapPenjualan1.Tables("DtEvaluasi").Select("sales='" & _sales.Replace("'", "''") & "'", "sales")
                    Try
                        kRow!Dep_sevN_real += 1
                        _Trsi = True
                        Exit For
                    Catch ex As Exception

                    End Try
                Next


            End While
            Dr.Close()
            '******************************
        Catch ex As Exception
            ' An error ends the remaining main database passes at once, but the rows and sums
            ' added before it stay in DtEvaluasi.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ConA.Close()

        '**************hitung pencapaian

        If DSLapPenjualan1.Tables("DtEvaluasi").Rows.Count > 0 Then

            ' Target step: for each row, the first DtSales row whose Nama equals the row's column
            ' 1 value supplies the targets and weights. Columns 4 to 21 are copied as
            ' target/weight pairs in the order sev, sevn, Mul, Muln, vch, vchn, sp, spn, hdr. A
            ' row with no match keeps its target columns unchanged.
            For Each DxRow As DataRow In DSLapPenjualan1.Tables("DtEvaluasi").Rows
                '*************mulai ambil target
                For Each DRow As DataRow In DtSales.Select("Nama='" & DxRow.Item(1).ToString.Trim.Replace("'", "''") & "'", "Nama")

                    DxRow!Dep_sev_target = DRow.Item(4)
                    DxRow!Dep_sev_point_bobot = DRow.Item(5)

                    DxRow!Dep_sevn_target = DRow.Item(6)
                    DxRow!Dep_sevn_point_bobot = DRow.Item(7)

                    DxRow!Dep_Mul_target = DRow.Item(8)
                    DxRow!Dep_Mul_point_bobot = DRow.Item(9)

                    DxRow!Dep_Muln_target = DRow.Item(10)
                    DxRow!Dep_Muln_point_bobot = DRow.Item(11)

                    DxRow!Dep_vch_target = DRow.Item(12)
                    DxRow!Dep_vch_point_bobot = DRow.Item(13)

                    DxRow!Dep_vchn_target = DRow.Item(14)
                    DxRow!Dep_vchn_point_bobot = DRow.Item(15)

                    DxRow!Dep_sp_target = DRow.Item(16)
                    DxRow!Dep_sp_point_bobot = DRow.Item(17)

                    DxRow!Dep_spn_target = DRow.Item(18)
                    DxRow!Dep_spn_point_bobot = DRow.Item(19)

                    DxRow!Dep_hdr_target = DRow.Item(20)
                    DxRow!Dep_hdr_point_bobot = DRow.Item(21)

                    ' nik is the key the attendance step matches on. Rows without a DtSales match
                    ' get no nik, so they never receive Dep_hdr_real.
                    DxRow!nik = DRow.Item(23)

                    Exit For
                Next

            Next
        End If

        '*************HADIR
        ConA = F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            ConA.Open()

            ' Counts absensi rows per nik whose trimmed status is empty or 'L', within the branch
            ' and the same date range. Each matching record adds one to Hadir.
            _Strsql = "select `nik`,Count(`nik`) AS `Hadir` from `absensi` where (trim(`status`)='' or trim(`status`)='L') " & _
                " and `branch`=@branch and (`trdate` between @tgl1 and @tgl2) group by nik order by nik"
            Cm = New MySqlCommand(_Strsql, ConA)
            Cm.Parameters.AddWithValue("@branch", strbranch)
            Cm.Parameters.AddWithValue("@tgl1", _tgl1)
            Cm.Parameters.AddWithValue("@tgl2", _tgl2)
            Dr = Cm.ExecuteReader

            Dim _hr As Integer
            While Dr.Read

                _nik = IIf(IsDBNull(Dr("nik")), "", Dr("nik"))
                _hr = IIf(IsDBNull(Dr("Hadir")), 0, Dr("Hadir"))

                ' The count is assigned, not added, to the first DtEvaluasi row carrying that nik.
                ' Other rows with the same nik keep their previous value.
                For Each DRow As DataRow In DSLapPenjualan1.Tables("DtEvaluasi").Select("nik='" & _nik.Trim & "'", "nik")

                    DRow!Dep_hdr_real = _hr
                    Exit For
                Next

            End While
            Dr.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ConA.Close()
        '*************
        ConA = F_con(StrBCSvr, StrBCUser, StrBCPass, StrBCDb)

        ' An error anywhere in the second database is caught and shown, and scoring still uses
        ' whatever was added before the failure.
        Try
            ConA.Open()


            '******MulBrand
            _Strsql = "select a.`trno`,a.`type_sales`,a.`cd_sales`," & _
                           "sum(b.`bayar`) as `jlh` from trhinvfa a,trdinvfb b where " & _
                            "a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch" & _
                           " AND (a.`type_sales`=1 OR a.`type_sales`=4)" & _
                           " AND (a.`trdate` BETWEEN @tgl1 AND @tgl2)" & _
                           " group by a.`type_sales`,a.`cd_sales` order by a.`type_sales`,a.`cd_sales`"

            ' Second database payment pass: the same trdinvfb sum and code mapping as before,
            ' added to dep_mul_real. Rows created here come after the target step, so they never
            ' receive targets or a nik.
            Cm = New MySqlCommand(_Strsql, ConA)
            Cm.Parameters.AddWithValue("@branch", strbranch)
            Cm.Parameters.AddWithValue("@tgl1", _tgl1)
            Cm.Parameters.AddWithValue("@tgl2", _tgl2)
            Cm.CommandTimeout = 1000
            Dr = Cm.ExecuteReader
            While Dr.Read

                ' _Ref and _dates are reset here, so an unmatched code in the second database
                ' gets an empty ref and no date rather than an earlier row's.
                _type_sales = IIf(IsDBNull(Dr("type_sales")), "", Dr("type_sales"))
                _sales = IIf(IsDBNull(Dr("cd_sales")), "", Dr("cd_sales"))
                _nilai = IIf(IsDBNull(Dr("jlh")), 0, Dr("jlh"))
                '*********
                _Nama = ""
                _Nsales = ""
                _Ref = ""
                _dates = Nothing

                Select Case _type_sales
                    Case Is = "1"
                        For Each DRow As DataRow In DtBra.Rows
                            If (DRow.Item(1).ToString.Trim = _sales.Trim) Then
                                _sales = DRow.Item(0)
                                _Ref = "OWN OUTLET"
                                Exit For
                            End If
                        Next
                    Case Is = "4"
                        For Each DRow As DataRow In DtSales.Rows
                            If (DRow.Item(1).ToString.Trim = _sales.Trim) Then
                                _sales = DRow.Item(0)
                                _Ref = DRow.Item(2)
                                _Nsales = DRow.Item(3)
                                _dates = DRow.Item(22)
                                Exit For
                            End If
                        Next
                End Select
                _Trsi = False
                For Each kRow As DataRow In DSLapPenjualan1.Tables("DtEvaluasi").Select("sales='" & _sales.Replace("'", "''") & "'", "sales")
                    Try
                        kRow!dep_mul_real += _nilai
                        _Trsi = True
                        Exit For
                    Catch ex As Exception

                    End Try
                Next
                If _Trsi = False Then
                    Dim nRow As DataRow = DSLapPenjualan1.Tables("DtEvaluasi").NewRow
                    nRow(0) = _Ref
                    nRow(1) = _sales
                    nRow(2) = _dates
                    nRow(3) = _Nsales
                    nRow!dep_mul_real = _nilai
                    DSLapPenjualan1.Tables("DtEvaluasi").Rows.Add(nRow)
                End If

            End While
            Dr.Close()
            '*************
            '*********AWAL SP

            _Strsql = "select a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` " & _
                      "from trhinvfa a,trdinvfb  b " & _
                      "where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch" & _
                      " and (a.`trdate` BETWEEN @tgl1 AND @tgl2) " & _
                      "group by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` " & _
                      "order by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` "

            ' Customer-day count over the second database's trdinvfb details, added to
            ' Dep_mulN_real on existing rows only.
            Cm = New MySqlCommand(_Strsql, ConA)
            Cm.Parameters.AddWithValue("@branch", strbranch)
            Cm.Parameters.AddWithValue("@tgl1", _tgl1)
            Cm.Parameters.AddWithValue("@tgl2", _tgl2)
            Cm.CommandTimeout = 1000
            Dr = Cm.ExecuteReader
            While Dr.Read


                _type_sales = IIf(IsDBNull(Dr("type_sales")), "", Dr("type_sales"))
                _sales = IIf(IsDBNull(Dr("cd_sales")), "", Dr("cd_sales"))
                Select Case _type_sales
                    Case Is = "1"
                        For Each DRow As DataRow In DtBra.Select("Nama='" + _sales.Trim + "'", "Nama")
                            _sales = DRow.Item(0)
                            Exit For
                        Next
                    Case Is = "4"
                        For Each DRow As DataRow In DtSales.Select("Kode='" + _sales.Trim + "'", "Kode")
                            _sales = DRow.Item(0)
                            Exit For
                        Next
                End Select

                ' The mapped code is trimmed before matching, as in the trdinvfb count pass of the
                ' main database.
                For Each kRow As DataRow In DSLapPenjualan1.Tables("DtEvaluasi").Select("sales='" & _sales.Trim.Replace("'", "''") & "'", "sales")
                    Try
                        kRow!Dep_mulN_real += 1
                        _Trsi = True
                        Exit For
                    Catch ex As Exception

                    End Try
                Next


            End While
            Dr.Close()
            '************
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ConA.Close()

        If DSLapPenjualan1.Tables("DtEvaluasi").Rows.Count > 0 Then

            ' Scoring: for each of the nine measures, a row with a positive target and a positive
            ' real value gets points equal to real/target times the weight. A measure failing
            ' either test keeps its point column unchanged. tot_poin is then the sum of all nine
            ' point columns.
            For Each DRow As DataRow In DSLapPenjualan1.Tables("DtEvaluasi").Rows

                If DRow.Item("Dep_sev_target") > 0 And DRow.Item("Dep_sev_real") > 0 Then
                    ' For example, Dep_sev_real 150, target 100 and weight 20 give 30 points. If
                    ' DecDs1 is 25, the next step lowers the result to 25.
                    DRow!Dep_sev_tot_point = (DRow.Item("Dep_sev_real") / DRow.Item("Dep_sev_target")) * DRow.Item("Dep_sev_point_bobot")
                    If DRow!Dep_sev_tot_point > DecDs1 Then
                        DRow!Dep_sev_tot_point = DecDs1
                    End If
                End If
                If DRow.Item("Dep_sevN_target") > 0 And DRow.Item("Dep_sevN_real") > 0 Then
                    DRow!Dep_sevN_tot_point = (DRow.Item("Dep_sevN_real") / DRow.Item("Dep_sevN_target")) * DRow.Item("Dep_sevN_point_bobot")
                    ' Each measure has its own cap: DecNs1 here, then DecDm1, DecNm1, DecSp1,
                    ' DecNsp1, DecVf1, DecNv1 and DecHdr1 for the measures below.
                    If DRow!Dep_sevN_tot_point > DecNs1 Then
                        DRow!Dep_sevN_tot_point = DecNs1
                    End If
                End If

                If DRow.Item("Dep_mul_target") > 0 And DRow.Item("Dep_mul_real") > 0 Then
                    DRow!Dep_mul_tot_point = (DRow.Item("Dep_mul_real") / DRow.Item("Dep_mul_target")) * DRow.Item("Dep_mul_point_bobot")
                    If DRow!Dep_mul_tot_point > DecDm1 Then
                        DRow!Dep_mul_tot_point = DecDm1
                    End If
                End If

                If DRow.Item("Dep_mulN_target") > 0 And DRow.Item("Dep_mulN_real") > 0 Then
                    DRow!Dep_mulN_tot_point = (DRow.Item("Dep_mulN_real") / DRow.Item("Dep_mulN_target")) * DRow.Item("Dep_mulN_point_bobot")
                    If DRow!Dep_mulN_tot_point > DecNm1 Then
                        DRow!Dep_mulN_tot_point = DecNm1
                    End If
                End If

                If DRow.Item("Dep_sp_target") > 0 And DRow.Item("Dep_sp_real") > 0 Then
                    DRow!Dep_sp_tot_point = (DRow.Item("Dep_sp_real") / DRow.Item("Dep_sp_target")) * DRow.Item("Dep_sp_point_bobot")
                    If DRow!Dep_sp_tot_point > DecSp1 Then
                        DRow!Dep_sp_tot_point = DecSp1
                    End If
                End If

                If DRow.Item("Dep_spN_target") > 0 And DRow.Item("Dep_spN_real") > 0 Then
                    DRow!Dep_spN_tot_point = (DRow.Item("Dep_spN_real") / DRow.Item("Dep_spN_target")) * DRow.Item("Dep_spN_point_bobot")
                    If DRow!Dep_spN_tot_point > DecNsp1 Then
                        DRow!Dep_spN_tot_point = DecNsp1
                    End If
                End If

                '******************

                If DRow.Item("Dep_vch_target") > 0 And DRow.Item("Dep_vch_real") > 0 Then
                    DRow!Dep_vch_tot_point = (DRow.Item("Dep_vch_real") / DRow.Item("Dep_vch_target")) * DRow.Item("Dep_vch_point_bobot")
                    If DRow!Dep_vch_tot_point > DecVf1 Then
                        DRow!Dep_vch_tot_point = DecVf1
                    End If
                End If

                If DRow.Item("Dep_vchN_target") > 0 And DRow.Item("Dep_vchN_real") > 0 Then
                    DRow!Dep_vchN_tot_point = (DRow.Item("Dep_vchN_real") / DRow.Item("Dep_vchN_target")) * DRow.Item("Dep_vchN_point_bobot")
                    If DRow!Dep_vchN_tot_point > DecNv1 Then
                        DRow!Dep_vchN_tot_point = DecNv1
                    End If
                End If

                '*********************
                If DRow.Item("Dep_hdr_target") > 0 And DRow.Item("Dep_hdr_real") > 0 Then
                    ' Attendance points use Dep_hdr_real from the personnel count, so only rows
                    ' that got a nik in the target step can score here.
                    DRow!Dep_hdr_tot_point = (DRow.Item("Dep_hdr_real") / DRow.Item("Dep_hdr_target")) * DRow.Item("Dep_hdr_point_bobot")
                    If DRow!Dep_hdr_tot_point > DecHdr1 Then
                        DRow!Dep_hdr_tot_point = DecHdr1
                    End If
                End If
                '****total poin
                DRow!tot_poin = DRow!Dep_sev_tot_point + DRow!Dep_sevN_tot_point + DRow!Dep_mul_tot_point + DRow!Dep_mulN_tot_point + +DRow!Dep_sp_tot_point + DRow!Dep_spN_tot_point + DRow!Dep_vch_tot_point + DRow!Dep_vchN_tot_point + DRow!Dep_hdr_tot_point

            Next
        End If


    End Sub
End Class
