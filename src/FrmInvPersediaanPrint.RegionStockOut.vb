' Builds the stock-out side of a regional inventory report. It reads two sets of transaction lines
' from MySQL for the chosen region, or for every region, over a date range and folds each line
' into the DtPersediaanGlobal table of DSLapInventory1. The first pass reads trhsinfa/trdsinfa
' lines and the second reads trhinvfa/trdinvfa lines. Both passes share one connection, so the
' first reader must be closed before the second query runs. Each line is matched to a table row by
' product code, and a row is created if none matches; its quantity and value are then posted to
' opening or movement columns, and the closing totals in columns 15 and 16 are recomputed.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports NorneMex.DraneBex
Imports NorneMex.NorneMex1
Partial Public Class FrmInvPersediaanPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' DtProductPrc, DtSupplierCab and DtPersediaanGlobal must already be loaded. The method only
    ''' adds to or updates rows and never clears the table, so calling it twice posts every line
    ''' twice.
    ''' </summary>
    Public Sub P_RegionkeluarNew()

        Dim SqlString, cabang, suplier, kategori, tipe, kd_brg, nm_brg As String
        Dim tgl1 As Date
        Dim qty, price, disc, disca, harga_modal, harga_modal_sat As Decimal
        Dim DrBrowse As MySqlDataReader
        Dim DtTmp As Data.DataRow
        Dim strcnInv As New MySqlConnection
        Dim TglAwal, TglAkhir As String

        strcnInv = F_con(Strsvr, strusr, strpass, StrdbMain)
        ' The query start is the earlier of the selected period's start (cell 1 of the active
        ' CboPeriod row) and DTPTgl1. If the period starts on the 1st and DTPTgl1 is the 10th,
        ' lines from the 1st to the 9th are also fetched, and below they adjust the opening
        ' columns 5 and 6.
        tgl1 = CDate(CboPeriod.ActiveRow.Cells(1).Value)
        TglAwal = tgl1.ToString("yyyy-MM-dd")
        If tgl1.Date > DTPTgl1.Value.Date Then
            TglAwal = DTPTgl1.Value.ToString("yyyy-MM-dd")
        End If
        TglAkhir = DTPTgl2.Value.ToString("yyyy-MM-dd")

        suplier = ""
        ' The connection is opened before the Try, so the Finally runs only once it is open. Both
        ' readers use this connection.
        strcnInv.Open()
        Try
        ' The two query texts differ only in the e.kd_region filter. The text "all", in any case
        ' and with surrounding spaces, selects every region. Only lines whose product category is
        ' not 3 and whose header jenis_sin is '1' are read.
        If CBoRegion.Text.ToLower.Trim = "all" Then
            SqlString = "select a.`branch`,a.`trdate`,a.`type`,d.category,b.`product`,b.`qty`,c.`desc`,b.price from trhsinfa a left join master_supplier d on (a.`branch`=d.`branch` and a.cd_to=d.code),trdsinfa b,master_product c,`master_region_detail` e where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` " & _
                                  "AND b.`product`= c.`product` AND c.`category`<>3 AND a.`jenis_sin`='1' AND a.`branch`=e.`kd_branch` AND (a.`trdate` BETWEEN @tglawal AND @tglakhir) order by a.`branch`,a.`trno`,c.`desc`"
        Else
            SqlString = "select a.`branch`,a.`trdate`,a.`type`,d.category,b.`product`,b.`qty`,c.`desc`,b.price from trhsinfa a left join master_supplier d on (a.`branch`=d.`branch` and a.cd_to=d.code),trdsinfa b,master_product c,`master_region_detail` e where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` " & _
                                  "AND b.`product`= c.`product` AND c.`category`<>3 AND a.`jenis_sin`='1' AND a.`branch`=e.`kd_branch` AND e.`kd_region`=@region " & _
                                  " AND (a.`trdate` BETWEEN @tglawal AND @tglakhir) order by a.`branch`,a.`trno`,c.`desc`"
        End If
        Dim cmd As New MySqlCommand(SqlString, strcnInv)
        ' @region is bound in both cases, but the "all" query has no placeholder for it.
        cmd.Parameters.AddWithValue("@region", CBoRegion.Text)
        cmd.Parameters.AddWithValue("@tglawal", TglAwal)
        cmd.Parameters.AddWithValue("@tglakhir", TglAkhir)
        DrBrowse = cmd.ExecuteReader


        Dim drbaru As Data.DataRow
        Dim Exists As Boolean
        Dim tdate As DateTime
        While DrBrowse.Read
            tdate = DrBrowse.GetDateTime("trdate")
            ' DBNull text fields become empty strings, so the comparisons below see "" instead of
            ' failing.
            cabang = IIf(IsDBNull(DrBrowse("branch")) = True, "", DrBrowse("branch"))
            kategori = IIf(IsDBNull(DrBrowse("category")) = True, "", DrBrowse("category"))
            tipe = IIf(IsDBNull(DrBrowse("type")) = True, "", DrBrowse("type"))
            kd_brg = IIf(IsDBNull(DrBrowse("product")) = True, "", DrBrowse("product"))
            nm_brg = IIf(IsDBNull(DrBrowse("desc")) = True, "", DrBrowse("desc"))
            qty = IIf(IsDBNull(DrBrowse.GetDecimal("qty")) = True, 0, DrBrowse.GetDecimal("qty"))
            harga_modal = 0
            ' yyyyMMdd strings compare in date order character by character, so this selects lines
            ' dated before the fixed cutoff. Those lines take their cost from DtProductPrc instead
            ' of the line's price column.
            If tdate.ToString("yyyyMMdd") < "20140401" Then
                ' A failure anywhere in the lookup is swallowed, which leaves harga_modal at
                ' whatever the walk had reached, or 0.
                Try
                    ' The DtProductPrc key is the branch code followed by the product code, so
                    ' branch "01" and product "A12" give "01A12". Quotes in the product code are
                    ' doubled for the filter syntax; the branch part is used as it is. Rows come
                    ' back sorted by tgl.
                    Dim foundItemsByFilter() = DtProductPrc.Select("product='" & cabang & kd_brg.Replace("'", "''") & "'", "product,tgl")

                    ' The walk keeps the price of the latest tgl that is not after the line date,
                    ' comparing Item(1) as text and taking the price from Item(2). With tgl values
                    ' T1 < T2 < T3 priced 100, 120 and 130, and a line dated between T2 and T3, it
                    ' takes 100, then 120, then stops at T3, leaving 120. An exact match stops at
                    ' once. If every tgl is later, the cost stays 0.
                    For Each row As Data.DataRow In foundItemsByFilter

                        Dim BrowseTgl As String = tdate.ToString("yyyyMMdd")

                        If BrowseTgl = row.Item(1) Then
                            harga_modal = CDec(row.Item(2))
                            Exit For
                        Else
                            If BrowseTgl > row.Item(1) Then
                                harga_modal = CDec(row.Item(2))
                            ElseIf BrowseTgl < row.Item(1) Then
                                Exit For
                            End If
                        End If
                    Next
                Catch ex As Exception

                End Try
            Else
                ' From the cutoff on, the cost is the line's own price column.
                harga_modal = IIf(IsDBNull(DrBrowse.GetDecimal("price")) = True, 0, DrBrowse.GetDecimal("price"))
            End If
            ' These five types may split between columns 13/14 and 23/24. Any other type falls
            ' through to the block after End Select, which always uses 13/14 for in-range lines.
            Select Case tipe
                Case Is = "001", "003", "005", "006", "007"
                    Exists = False
                    ' Rows match on trimmed product code only, not on branch. Lines for one
                    ' product from every branch of the region therefore accumulate into a single
                    ' row, and the first matching row wins.
                    For Each DtTmp In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                        If DtTmp.Item(3).ToString.Trim = kd_brg.Trim Then
                            Exists = True
                            ' Lines dated before DTPTgl1 lower the opening quantity and value in
                            ' columns 5 and 6 instead of counting as movement within the range.
                            If tdate < DTPTgl1.Value.Date Then
                                DtTmp.Item(5) -= qty
                                ' The value is quantity times cost divided by 1.1: 2 units at 55
                                ' give 110 / 1.1 = 100.
                                DtTmp.Item(6) -= (qty * harga_modal) / 1.1
                            Else
                                ' Only the first matching row is used. If the branch has none,
                                ' suplier is the empty string.
                                suplier = ""
                                For Each dr As Data.DataRow In DtSupplierCab.Select("cabang='" & cabang & "'", "cabang")
                                    suplier = dr.Item(1)
                                    Exit For
                                Next
                                ' Columns 23/24 receive type 006 lines and type 001 lines whose
                                ' supplier category equals the branch's DtSupplierCab value.
                                ' Everything else in this group goes to 13/14. When the branch has
                                ' no DtSupplierCab row, a 001 line qualifies only if its category
                                ' is empty as well.
                                If (tipe = "001" And kategori = suplier) Or tipe = "006" Then
                                    DtTmp.Item(23) += qty
                                    DtTmp.Item(24) += (qty * harga_modal) / 1.1
                                Else
                                    DtTmp.Item(13) += qty
                                    DtTmp.Item(14) += (qty * harga_modal) / 1.1
                                End If
                            End If
                            ' Closing quantity is opening column 5 plus columns 7, 9 and 21, minus
                            ' columns 11, 13 and 23; for example, 10 + 5 + 0 + 0 − (2 + 3 + 1) =
                            ' 9. Column 16 does the same for values using 6, 8, 10, 22 and 12, 14,
                            ' 24. Both are recomputed after every post so they stay current.
                            DtTmp.Item(15) = DtTmp.Item(5) + DtTmp.Item(7) + DtTmp.Item(9) + DtTmp.Item(21) - (DtTmp.Item(11) + DtTmp.Item(13) + DtTmp.Item(23))
                            DtTmp.Item(16) = DtTmp.Item(6) + DtTmp.Item(8) + DtTmp.Item(10) + DtTmp.Item(22) - (DtTmp.Item(12) + DtTmp.Item(14) + DtTmp.Item(24))
                            Exit For
                        End If
                    Next
                    ' A matched row is already fully updated, so both the new-row code below and
                    ' the generic block after End Select are skipped.
                    If Exists Then
                        Continue While
                    End If
                    ' New rows carry the form's company, period and selected branch text in
                    ' columns 0 to 2, not the line's own branch, and have column 18 set to 0.
                    drbaru = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    drbaru.Item(0) = strcompany
                    drbaru.Item(1) = strperiod
                    drbaru.Item(2) = CboBra.Text
                    drbaru.Item(18) = 0 'Period
                    drbaru.Item(3) = kd_brg
                    drbaru.Item(4) = nm_brg
                    If tdate < DTPTgl1.Value.Date Then
                        ' The -= and += on a new row start from the row's column defaults; the
                        ' amount columns not posted here stay at those defaults.
                        drbaru.Item(5) -= qty
                        drbaru.Item(6) -= (qty * harga_modal) / 1.1
                    Else
                        suplier = ""
                        For Each dr As Data.DataRow In DtSupplierCab.Select("cabang='" & cabang & "'", "cabang")
                            suplier = dr.Item(1)
                            Exit For
                        Next
                        If (tipe = "001" And kategori = suplier) Or tipe = "006" Then
                            drbaru.Item(23) += qty
                            drbaru.Item(24) += (qty * harga_modal) / 1.1
                        Else
                            drbaru.Item(13) += qty
                            drbaru.Item(14) += (qty * harga_modal) / 1.1
                        End If
                    End If
                    drbaru.Item(15) = drbaru.Item(5) + drbaru.Item(7) + drbaru.Item(9) + drbaru.Item(21) - (drbaru.Item(11) + drbaru.Item(13) + drbaru.Item(23))
                    drbaru.Item(16) = drbaru.Item(6) + drbaru.Item(8) + drbaru.Item(10) + drbaru.Item(22) - (drbaru.Item(12) + drbaru.Item(14) + drbaru.Item(24))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drbaru)
                    ' This skips the generic block, so a newly added row is not posted a second
                    ' time.
                    Continue While
                Case Else

            End Select
            ' For all other types, the same find-or-add logic applies, but in-range lines always
            ' post to 13/14.
            Exists = False
            For Each DtTmp In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                If DtTmp.Item(3).ToString.Trim = kd_brg.Trim Then
                    Exists = True
                    If tdate < DTPTgl1.Value.Date Then
                        DtTmp.Item(5) -= qty
                        DtTmp.Item(6) -= (qty * harga_modal) / 1.1
                    Else
                        DtTmp.Item(13) += qty
                        DtTmp.Item(14) += (qty * harga_modal) / 1.1
                    End If
                    DtTmp.Item(15) = DtTmp.Item(5) + DtTmp.Item(7) + DtTmp.Item(9) + DtTmp.Item(21) - (DtTmp.Item(11) + DtTmp.Item(13) + DtTmp.Item(23))
                    DtTmp.Item(16) = DtTmp.Item(6) + DtTmp.Item(8) + DtTmp.Item(10) + DtTmp.Item(22) - (DtTmp.Item(12) + DtTmp.Item(14) + DtTmp.Item(24))
                    Exit For
                End If
            Next
            If Exists = False Then
                drbaru = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                drbaru.Item(0) = strcompany
                drbaru.Item(1) = strperiod
                drbaru.Item(2) = CboBra.Text
                drbaru.Item(18) = 0 'Period
                drbaru.Item(3) = kd_brg
                drbaru.Item(4) = nm_brg
                If tdate < DTPTgl1.Value.Date Then
                    drbaru.Item(5) -= qty
                    drbaru.Item(6) -= (qty * harga_modal) / 1.1
                Else
                    drbaru.Item(13) += qty
                    drbaru.Item(14) += (qty * harga_modal) / 1.1
                End If
                drbaru.Item(15) = drbaru.Item(5) + drbaru.Item(7) + drbaru.Item(9) + drbaru.Item(21) - (drbaru.Item(11) + drbaru.Item(13) + drbaru.Item(23))
                drbaru.Item(16) = drbaru.Item(6) + drbaru.Item(8) + drbaru.Item(10) + drbaru.Item(22) - (drbaru.Item(12) + drbaru.Item(14) + drbaru.Item(24))
                DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drbaru)
            End If
        End While
        ' The reader must be closed before cmd1 executes, because a MySqlConnection allows only
        ' one open reader at a time.
        DrBrowse.Close()
        ' The second query has no category or jenis_sin filter. It brings each line's stored
        ' harga_modal along with the discount and price fields.
        If CBoRegion.Text.ToLower.Trim = "all" Then
            SqlString = "select a.`branch`,a.`trdate`,a.`type`,a.`disc` as `disc`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal`,c.`desc` from trhinvfa a,trdinvfa b,master_product c,`master_region_detail` d where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` " & _
                                  "AND b.`product`= c.`product` AND a.`branch`=d.`kd_branch` AND (a.`trdate` BETWEEN @tglawal AND @tglakhir) order by a.`branch`,a.`trno`,c.`desc`"
        Else
            SqlString = "select a.`branch`,a.`trdate`,a.`type`,a.`disc` as `disc`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal`,c.`desc` from trhinvfa a,trdinvfa b,master_product c,`master_region_detail` d where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` " & _
                                  "AND b.`product`= c.`product` AND a.`branch`=d.`kd_branch` AND d.`kd_region`=@region " & _
                                  " AND (a.`trdate` BETWEEN @tglawal AND @tglakhir) order by a.`branch`,a.`trno`,c.`desc`"
        End If
        Dim cmd1 As New MySqlCommand(SqlString, strcnInv)
        cmd1.Parameters.AddWithValue("@region", CBoRegion.Text)
        cmd1.Parameters.AddWithValue("@tglawal", TglAwal)
        cmd1.Parameters.AddWithValue("@tglakhir", TglAkhir)
        DrBrowse = cmd1.ExecuteReader
        Dim hrg_final As Decimal
        While DrBrowse.Read

            tdate = DrBrowse.GetDateTime("trdate")
            cabang = IIf(IsDBNull(DrBrowse("branch")) = True, "", DrBrowse("branch"))
            kd_brg = IIf(IsDBNull(DrBrowse("product")) = True, "", DrBrowse("product"))
            tipe = IIf(IsDBNull(DrBrowse("type")) = True, "", DrBrowse("type"))
            nm_brg = IIf(IsDBNull(DrBrowse("desc")) = True, "", DrBrowse("desc"))
            qty = IIf(IsDBNull(DrBrowse.GetDecimal("qty")) = True, 0, DrBrowse.GetDecimal("qty"))
            disc = IIf(IsDBNull(DrBrowse.GetDecimal("disc")) = True, 0, DrBrowse.GetDecimal("disc"))
            disca = IIf(IsDBNull(DrBrowse.GetDecimal("disca")) = True, 0, DrBrowse.GetDecimal("disca"))
            price = IIf(IsDBNull(DrBrowse.GetDecimal("price")) = True, 0, DrBrowse.GetDecimal("price"))
            harga_modal = IIf(IsDBNull(DrBrowse.GetDecimal("harga_modal")) = True, 0, DrBrowse.GetDecimal("harga_modal"))
            harga_modal_sat = 0
            ' A stored harga_modal above zero is used as it is. Zero or a negative value falls
            ' back to the same dated DtProductPrc walk as the first pass, whatever the line's
            ' date.
            If harga_modal <= 0 Then
                Try
                    Dim foundItemsByFilterHrg() = DtProductPrc.Select("product='" & cabang & kd_brg.Replace("'", "''") & "'", "product,tgl")

                    For Each row As Data.DataRow In foundItemsByFilterHrg

                        Dim BrowseTgl As String = tdate.ToString("yyyyMMdd")

                        If BrowseTgl = row.Item(1) Then
                            harga_modal_sat = CDec(row.Item(2))
                            Exit For
                        Else
                            If BrowseTgl > row.Item(1) Then
                                harga_modal_sat = CDec(row.Item(2))
                            ElseIf BrowseTgl < row.Item(1) Then
                                Exit For
                            End If
                        End If
                    Next
                Catch ex As Exception

                End Try
            Else
                harga_modal_sat = harga_modal
            End If
            ' The value is computed once per line: 4 units at 27.5 give 110 / 1.1 = 100.
            hrg_final = (qty * harga_modal_sat) / 1.1
            Exists = False
            For Each DtTmp In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                If DtTmp.Item(3).ToString.Trim = kd_brg.ToString.Trim Then
                    Exists = True
                    ' Before DTPTgl1, the line lowers the opening columns as in the first pass.
                    ' Within the range, type 005 goes to 23/24 and every other type goes to 11/12.
                    If tdate < DTPTgl1.Value.Date Then
                        DtTmp.Item(5) -= qty  'default posisi kuantitas awal rubah ke akhir bisa kurang bisa tambah
                        DtTmp.Item(6) -= hrg_final
                    Else
                        If tipe = "005" Then
                            DtTmp.Item(23) += qty 'retur
                            DtTmp.Item(24) += hrg_final
                        Else
                            DtTmp.Item(11) += qty
                            DtTmp.Item(12) += hrg_final
                        End If

                    End If
                    DtTmp.Item(15) = DtTmp.Item(5) + DtTmp.Item(7) + DtTmp.Item(9) + DtTmp.Item(21) - (DtTmp.Item(11) + DtTmp.Item(13) + DtTmp.Item(23))
                    DtTmp.Item(16) = DtTmp.Item(6) + DtTmp.Item(8) + DtTmp.Item(10) + DtTmp.Item(22) - (DtTmp.Item(12) + DtTmp.Item(14) + DtTmp.Item(24))
                    Exit For
                End If
            Next
            If Exists = False Then
                drbaru = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                drbaru.Item(0) = strcompany
                drbaru.Item(1) = strperiod
                drbaru.Item(2) = CboBra.Text 'cabang
                drbaru.Item(18) = 0 'Period
                drbaru.Item(3) = kd_brg
                drbaru.Item(4) = nm_brg
                If tdate < DTPTgl1.Value.Date Then
                    drbaru.Item(5) -= qty
                    drbaru.Item(6) -= hrg_final
                Else
                    ' This is the same column choice as for matched rows, so a product's first
                    ' line posts exactly as later ones do.
                    If tipe = "005" Then
                        drbaru.Item(23) += qty
                        drbaru.Item(24) += hrg_final
                    Else
                        drbaru.Item(11) += qty
                        drbaru.Item(12) += hrg_final
                    End If
                End If
                drbaru.Item(15) = drbaru.Item(5) + drbaru.Item(7) + drbaru.Item(9) + drbaru.Item(21) - (drbaru.Item(11) + drbaru.Item(13) + drbaru.Item(23))
                drbaru.Item(16) = drbaru.Item(6) + drbaru.Item(8) + drbaru.Item(10) + drbaru.Item(22) - (drbaru.Item(12) + drbaru.Item(14) + drbaru.Item(24))
                DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drbaru)
            End If
        End While
        DrBrowse.Close()
        Finally
        ' This runs even if a query or a read throws, so the connection opened above is always
        ' closed.
        strcnInv.Close()
        End Try
    End Sub
End Class
