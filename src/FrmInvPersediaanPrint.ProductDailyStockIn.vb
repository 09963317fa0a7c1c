' Builds daily stock movement figures for one branch and one product into the report table
' DtPersediaanGlobal, and into the running opening-balance totals DecSaldoAwal and DecSaldoAwalRp.
' P_masuk_mutasi1 reads three result sets in order on one connection: the stored stock figure from
' master_stock_detail, receipts from trhsrnfa/trdsrnfa, and outgoing transfers from
' trhsinfa/trdsinfa. Each transaction dated before the DTPTgl1 day is folded into the opening
' balance. Later transactions are summed into one report row per calendar day, added for receipts
' and subtracted for transfers. Unit amounts come from the in-memory DtProduct table, which must
' already be filled, and the totals are only added to or subtracted from here, never reset.
Imports MySql.Data.MySqlClient

Partial Public Class FrmInvPersediaanPrint
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' strbranch filters every query, while the product comes from CboProduk and the date bounds
    ''' from CboPeriod, DTPTgl1 and DTPTgl2, so these controls must hold selections before the call.
    ''' </summary>
    Public Sub P_masuk_mutasi1(ByVal strbranch As String)
        Dim con As New MySqlConnection
        ' The connection is opened inside the Try below and closed after it, so an exception from
        ' any query still reaches the Close call.
        con = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        Dim tgl1, tgl2 As String
        Dim tglpr2 As String

        Dim tgl As Date
        Dim tglpr As Date

        tgl1 = DTPTgl1.Value.ToString("yyyy-MM-dd")

        'set tgl2 akhir periode

        tgl = CboPeriod.ActiveRow.Cells(1).Value

        ' tgl2 is the lower bound for both transaction queries: the period start from column 1 of
        ' the chosen CboPeriod row, pulled back to the DTPTgl1 day when the period starts later;
        ' for example, if the period starts three days after DTPTgl1, tgl2 becomes the DTPTgl1
        ' day.
        tgl2 = tgl.ToString("yyyy-MM-dd")

        If tgl.Date > DTPTgl1.Value.Date Then
            tgl2 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        End If

        ' tglpr2 is the inclusive upper bound of both BETWEEN filters.
        tglpr2 = DTPTgl2.Value.ToString("yyyy-MM-dd")

        Dim sql As String

        Dim produk As String = ""

        ' With no product chosen, produk stays empty and every query filters on product = '', so
        ' only rows whose product compares equal to an empty string can match.
        If CboProduk.Text <> "" Then
            produk = CboProduk.ActiveRow.Cells(1).Text
        End If


        Try
            '#############################################################################################
            ' AMBIL Saldo Awal RnF
            '#############################################################################################
            con.Open()
            ' The stored bbq_mutasi figure seeds the opening balance, and every matching row adds
            ' to it, so several stock-detail rows for the same branch and product are summed.
            sql = "select a.`product`,a.`bbq_mutasi`,b.`desc` from master_stock_detail a,master_product b where  a.`product`= b.`product` AND a.`branch`=@branch and a.`product`=@product order by b.`desc`"
            Dim cmd As New MySqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@product", produk)
            Dim dr As MySqlDataReader = cmd.ExecuteReader
            Dim prod, catg, descc As String
            Dim qty As Decimal
            Dim dtrow As DataRow
            While dr.Read
                prod = IIf(IsDBNull(dr.Item("product")), "", dr.Item("product"))
                descc = IIf(IsDBNull(dr.Item("desc")), "", dr.Item("desc"))
                qty = IIf(IsDBNull(dr.Item("bbq_mutasi")), 0, dr.Item("bbq_mutasi"))

                Dim amountrp As Decimal = 0
                ' Linear search of DtProduct for the first row whose column 0 equals the product
                ' after trimming both sides; column 2 becomes the unit amount, which stays 0 when
                ' no row matches, and a value CDec cannot convert raises an exception that ends
                ' the whole method through the outer Catch.
                For Each dr2 As DataRow In DtProduct.Rows
                    If prod.Trim = dr2(0).ToString.Trim Then
                        amountrp = CDec(dr2(2))
                        Exit For
                    End If
                Next

                DecSaldoAwal += qty
                ' The amount is qty times unit amount divided by 1.1; for example 10 units at
                ' 11000 give 110000 / 1.1 = 100000.
                DecSaldoAwalRp += (qty * amountrp) / 1.1
            End While
            dr.Close()

            '#############################################################################################
            ' AMBIL DATA PO
            '#############################################################################################

            Dim refpo As String = NorneMexTra1.F_formcode("POF")

            ' Reads document types 001 and 012, joined to master_supplier through cd_from, between
            ' tgl2 and tglpr2 in transaction-number order, including days before DTPTgl1 that only
            ' feed the opening balance.
            sql = "select a.`trdate`,a.`type`,a.`ref_cons`,b.`product`,b.`qty`,c.`desc`,d.`category` " & _
                "from `trhsrnfa` a,`trdsrnfa` b,`master_product` c,`master_supplier` d where  a.`branch`=b.`branch` AND " & _
                "a.`branch`=d.`branch` AND a.`cd_from`=d.`code` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND " & _
                "(a.`type`='001' OR a.`type`='012') AND " & _
                "a.`branch`=@branch and b.`product`=@product AND (a.`trdate` BETWEEN @tgl2 AND @tglpr2) order by a.`trno`,c.`desc`"
            cmd = New MySqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@product", produk)
            cmd.Parameters.AddWithValue("@tgl2", tgl2)
            cmd.Parameters.AddWithValue("@tglpr2", tglpr2)
            dr = cmd.ExecuteReader
            ' refpo2 holds each row's ref_cons, which a type 012 row must match against refpo from
            ' F_formcode for its quantity to reach a daily row.
            Dim reftype, refpo2 As String
            While dr.Read
                'AMbil Kolom Sesuaikan dengan kolom di DB 
                tgl = dr.GetDateTime("trdate")
                reftype = IIf(IsDBNull(dr.Item("type")), "", dr.Item("type"))
                prod = IIf(IsDBNull(dr.Item("product")), "", dr.Item("product"))
                catg = IIf(IsDBNull(dr.Item("category")), "", dr.Item("category"))
                refpo2 = IIf(IsDBNull(dr.Item("ref_cons")), "", dr.Item("ref_cons"))
                descc = IIf(IsDBNull(dr.Item("desc")), "", dr.Item("desc"))
                qty = IIf(IsDBNull(dr.Item("qty")), 0, dr.Item("qty"))

                Dim amountrp As Decimal = 0
                For Each dr2 As DataRow In DtProduct.Rows
                    If prod.Trim = dr2(0).ToString.Trim Then
                        amountrp = CDec(dr2(2))
                        Exit For
                    End If
                Next


                ' The comparison uses the picker's date only, without the time of day.
                If tgl < DTPTgl1.Value.Date Then
                    ' Receipts dated before DTPTgl1 raise the opening balance instead of a daily
                    ' row whatever their type, so a type 012 row with a different ref_cons still
                    ' counts here.
                    DecSaldoAwal += qty
                    DecSaldoAwalRp += (qty * amountrp) / 1.1
                Else

                    ' statproduk records whether a report row for this calendar day was found;
                    ' rows are matched by the "tgl" column only, not by product or branch.
                    Dim statproduk As Boolean = False
                    For Each dr2 As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                        ' Any exception inside one row, whether reading "tgl" or adding to its
                        ' columns, is swallowed and the loop moves on to the next row.
                        Try
                            tglpr = dr2("tgl")

                            ' Both dates are formatted as yyyyMMdd so only the calendar day is
                            ' compared.
                            If tgl.ToString("yyyyMMdd") = tglpr.ToString("yyyyMMdd") Then

                                statproduk = True
                                Select Case reftype
                                    Case "001"
                                        ' Column pair 7/8 takes rows whose supplier category
                                        ' differs from strbracat and pair 9/10 rows whose category
                                        ' equals it; each pair is quantity then amount.
                                        If strbracat <> catg Then
                                            dr2(7) += qty
                                            dr2(8) += (qty * amountrp) / 1.1
                                        Else
                                            dr2(9) += qty
                                            dr2(10) += (qty * amountrp) / 1.1
                                        End If
                                    ' A type 012 row is counted only when its ref_cons equals
                                    ' refpo; otherwise the day row is still marked found but
                                    ' nothing is added.
                                    Case "012"
                                        'AMbil Kolom Sesuaikan dengan kolom di DB 
                                        If refpo = refpo2 Then
                                            If strbracat <> catg Then
                                                dr2(7) += qty
                                                dr2(8) += (qty * amountrp) / 1.1
                                            Else
                                                dr2(9) += qty
                                                dr2(10) += (qty * amountrp) / 1.1
                                            End If
                                        End If
                                End Select
                                ' Stops at the first row for this day, so a second row with the
                                ' same day never receives this quantity.
                                Exit For
                            End If
                        Catch ex As Exception

                        End Try
                    Next

                    ' With no row for this day yet, a new one is built with company, period,
                    ' branch text, product, description and column 18 set to 0, and the amounts go
                    ' into the same column pairs as above.
                    If statproduk = False Then
                        dtrow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        dtrow(0) = strcompany
                        dtrow(1) = strperiod

                        dtrow(2) = CboBra.Text

                        'isi null
                        dtrow(18) = 0

                        dtrow(3) = prod
                        dtrow(4) = descc
                        ' Column 19 receives the full transaction date and time.
                        dtrow(19) = tgl
                        Select Case reftype
                            Case "001"
                                'AMbil Kolom Sesuaikan dengan kolom di DB 
                                If strbracat <> catg Then
                                    dtrow(7) += qty
                                    dtrow(8) += (qty * amountrp) / 1.1
                                Else
                                    dtrow(9) += qty
                                    dtrow(10) += (qty * amountrp) / 1.1
                                End If
                            Case "012"
                                'AMbil Kolom Sesuaikan dengan kolom di DB 
                                If refpo = refpo2 Then
                                    If strbracat <> catg Then
                                        dtrow(7) += qty
                                        dtrow(8) += (qty * amountrp) / 1.1
                                    Else
                                        dtrow(9) += qty
                                        dtrow(10) += (qty * amountrp) / 1.1
                                    End If
                                End If
                        End Select
                        ' The search above matches on the "tgl" column, so a new row becomes the
                        ' target for later transactions on the same day only if that column is
                        ' filled.
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(dtrow)
                    End If
                End If
            End While
            dr.Close()

            '#############################################################################################
            ' AMBIL DATA MUTASI
            '#############################################################################################
            sql = "select a.`trdate`,b.`product`,b.`qty`,c.`desc`,d.`category` " & _
                "from `trhsinfa` a,`trdsinfa` b,`master_product` c,`master_supplier` d where  a.`branch`=b.`branch` AND " & _
                "a.`branch`=d.`branch` AND a.`cd_to`=d.`code` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND " & _
                "a.`type`='001'  AND " & _
                "a.`branch`=@branch and b.`product`=@product AND (a.`trdate` BETWEEN @tgl2 AND @tglpr2) order by a.`trno`,c.`desc`"
            ' Transfers out use type 001 only, joined to master_supplier through cd_to rather than
            ' cd_from, over the same branch, product and date range.
            cmd = New MySqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@product", produk)
            cmd.Parameters.AddWithValue("@tgl2", tgl2)
            cmd.Parameters.AddWithValue("@tglpr2", tglpr2)
            dr = cmd.ExecuteReader
            ' Mirrors the receipt loop but subtracts, with no type or ref_cons check.
            While dr.Read
                'AMbil Kolom Sesuaikan dengan kolom di DB 
                tgl = dr.GetDateTime("trdate")
                prod = IIf(IsDBNull(dr.Item("product")), "", dr.Item("product"))
                catg = IIf(IsDBNull(dr.Item("category")), "", dr.Item("category"))
                descc = IIf(IsDBNull(dr.Item("desc")), "", dr.Item("desc"))
                qty = IIf(IsDBNull(dr.Item("qty")), 0, dr.Item("qty"))

                Dim amountrp As Decimal = 0
                For Each dr2 As DataRow In DtProduct.Rows
                    If prod.Trim = dr2(0).ToString.Trim Then
                        amountrp = CDec(dr2(2))
                        Exit For
                    End If
                Next

                If tgl < DTPTgl1.Value.Date Then
                    ' Transfers before DTPTgl1 lower the opening balance, which goes below zero
                    ' when they exceed the stored figure plus earlier receipts.
                    DecSaldoAwal -= qty
                    DecSaldoAwalRp -= (qty * amountrp) / 1.1
                Else

                    Dim statproduk As Boolean = False
                    For Each dr2 As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                        Try
                            tglpr = dr2("tgl")

                            If tgl.ToString("yyyyMMdd") = tglpr.ToString("yyyyMMdd") Then

                                statproduk = True
                                'AMbil Kolom Sesuaikan dengan kolom di DB 
                                If strbracat <> catg Then
                                    ' The category split matches the receipts, here as
                                    ' subtractions; for example a day with 10 units received and 4
                                    ' transferred at 11000, both in the same category, ends with 6
                                    ' units and 100000 - 40000 = 60000 in that pair.
                                    dr2(7) -= qty
                                    dr2(8) -= (qty * amountrp) / 1.1
                                Else
                                    dr2(9) -= qty
                                    dr2(10) -= (qty * amountrp) / 1.1
                                End If

                                Exit For
                            End If
                        Catch ex As Exception

                        End Try
                    Next

                    If statproduk = False Then
                        dtrow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        dtrow(0) = strcompany
                        dtrow(1) = strperiod

                        dtrow(2) = CboBra.Text

                        'isi null
                        dtrow(18) = 0

                        dtrow(3) = prod
                        dtrow(4) = descc
                        'AMbil Kolom Sesuaikan dengan kolom di DB 
                        If strbracat <> catg Then
                            ' A day with only transfers starts its row with negative figures in
                            ' the chosen pair.
                            dtrow(7) -= qty
                            dtrow(8) -= (qty * amountrp) / 1.1
                        Else
                            dtrow(9) -= qty
                            dtrow(10) -= (qty * amountrp) / 1.1
                        End If
                        dtrow(19) = tgl
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(dtrow)
                    End If
                End If
            End While
            ' Each reader is closed before the next command runs, since the queries share one
            ' connection and a MySqlConnection allows only one open reader at a time.
            dr.Close()

        Catch ex As Exception
            ' Any failure shows its message and abandons the remaining queries, while figures
            ' already added to the table and totals stay in place.
            MessageBox.Show("Error Code " & ex.Message)
        End Try


        ' Reached after success or a caught error, so the connection is closed either way.
        con.Close()


    End Sub


End Class
