' Fills the DtPersediaanGlobal table with one row per product for a branch, holding opening
' quantity and value, incoming movements and computed closing figures. It makes three passes over
' one connection: the master stock balance, then receipt transactions of type 001 or 012, then
' outgoing transactions of type 001, which are subtracted. Each pass takes the product's price
' from DtProduct, finds or creates the product's row by the code in column 3, adds the quantity
' and qty*price/1.1 to the matching column pair, and then recomputes closing columns 15 and 16.
' Rows only accumulate, so running it twice on the same table without clearing it counts
' everything twice.
Imports MySql.Data.MySqlClient
Imports MySql.Data
Partial Public Class FrmInvPersediaanPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strbranch filters all three queries, but new rows get their branch column from CboBra.Text,
    ''' so the two should name the same branch. Shared form state (DtProduct, strcompany, strperiod,
    ''' strbracat and the date pickers) must be set before the call.
    ''' </summary>
    Public Sub P_masuk_mutasi(ByVal strbranch As String)
        Dim con As New MySqlConnection
        con = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim strtgl1, strtgl2, strtgl3 As String
        Dim tglperiod As Date
        strtgl1 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        tglperiod = CDate(CboPeriod.ActiveRow.Cells(1).Value)
        strtgl2 = tglperiod.ToString("yyyy-MM-dd")
        ' strtgl2 becomes the earlier of the period date in CboPeriod column 1 and DTPTgl1, so the
        ' transaction queries also return rows dated between the period start and the report
        ' start. The loops below fold those rows into the opening columns.
        If tglperiod.Date > DTPTgl1.Value.Date Then
            strtgl2 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        End If

        ' strtgl3 closes the BETWEEN range for both transaction queries. Because the range is
        ' inclusive, transactions dated on DTPTgl2 itself are counted.
        strtgl3 = DTPTgl2.Value.ToString("yyyy-MM-dd")

        Try
            Dim sSQL As String
            Dim hrg, qty As Decimal
            Dim CmDb As MySqlCommand
            Dim DRd As MySqlDataReader

            Dim akd, FormCode, nm, appfrm, Ckode, ty As String
            Dim dtacc As Boolean
            Dim dtm As Date

            con.Open()
            ' Ordering by description decides the order in which new product rows are first
            ' appended to the table.
            sSQL = "select a.`product`,a.`bbq_mutasi`,b.`desc` from master_stock_detail a,master_product b where  a.`product`= b.`product` AND a.`branch`=@branch order by b.`desc`"
            CmDb = New MySqlCommand(sSQL, con)
            CmDb.Parameters.AddWithValue("@branch", strbranch)
            DRd = CmDb.ExecuteReader
            Do While DRd.Read
                ' A NULL code becomes an empty string, which still matches or creates a row keyed
                ' by an empty code.
                Ckode = IIf(IsDBNull(DRd("product")) = True, "", DRd("product"))
                nm = IIf(IsDBNull(DRd("desc")) = True, "", DRd("desc"))
                qty = IIf(IsDBNull(DRd("bbq_mutasi")) = True, 0, DRd("bbq_mutasi"))
                ' The price is reset for each record. If the code is not found in DtProduct, the
                ' price stays 0, so the quantity is still counted but the value added is 0.
                hrg = 0
                For Each row As DataRow In DtProduct.Rows
                    If Ckode.Trim = row.Item(0).ToString.Trim Then
                        ' DtProduct column 0 holds the code and column 2 the price. The scan stops
                        ' at the first trimmed match.
                        hrg = row.Item(2)
                        Exit For
                    End If
                Next
                dtacc = False
                ' Product rows are matched by the trimmed code in column 3, and only the first
                ' match is updated.
                For Each row2 As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If row2.Item(3).ToString.Trim = Ckode.Trim Then
                        dtacc = True
                        row2.Item(5) += qty
                        ' Value is quantity times price divided by 1.1. For example, a qty of 10
                        ' at a price of 110 adds 1000 to column 6.
                        row2.Item(6) += (qty * hrg) / 1.1
                        ' Closing qty is opening (5) plus the two receipt columns (7, 9) minus
                        ' columns 11 and 13. Columns 11 to 14 are never written here, so they
                        ' contribute whatever the row already holds.
                        row2.Item(15) = row2.Item(5) + row2.Item(7) + row2.Item(9) - (row2.Item(11) + row2.Item(13))
                        row2.Item(16) = row2.Item(6) + row2.Item(8) + row2.Item(10) - (row2.Item(12) + row2.Item(14))
                        Exit For
                    End If
                Next
                If dtacc = False Then
                    Dim nrow As DataRow
                    ' A new row gets company, period, branch, the code, the name and column 18 set
                    ' to 0. The += below starts from whatever the table gives its other columns by
                    ' default.
                    nrow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    nrow(0) = strcompany
                    nrow(1) = strperiod
                    nrow(2) = CboBra.Text
                    nrow(18) = 0
                    nrow(3) = Ckode
                    nrow(4) = nm

                    nrow(5) += qty
                    nrow(6) += (qty * hrg) / 1.1
                    nrow(15) = nrow(5) + nrow(7) + nrow(9) - (nrow(11) + nrow(13))
                    nrow(16) = nrow(6) + nrow(8) + nrow(10) - (nrow(12) + nrow(14))

                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(nrow)
                End If
            Loop
            DRd.Close()
            '//////////////////////END saldo awal/////////////////////
            FormCode = NorneMexTra1.F_formcode("POF")
            ' Header and detail are joined on trno and branch, and the supplier is joined through
            ' cd_from on the same branch. The supplier's category later decides which receipt
            ' column a line goes into.
            sSQL = "select a.`trdate`,a.`type`,a.`ref_cons`,b.`product`,b.`qty`,c.`desc`,d.`category` from `trhsrnfa` a,`trdsrnfa` b,`master_product` c,`master_supplier` d where  a.`branch`=b.`branch` AND a.`branch`=d.`branch` AND a.`cd_from`=d.`code` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND (a.`type`='001' OR a.`type`='012') AND a.`branch`=@branch AND (a.`trdate` BETWEEN @tglawal AND @tglakhir) order by a.`trno`,c.`desc`"

            CmDb = New MySqlCommand(sSQL, con)
            CmDb.Parameters.AddWithValue("@branch", strbranch)
            CmDb.Parameters.AddWithValue("@tglawal", strtgl2)
            CmDb.Parameters.AddWithValue("@tglakhir", strtgl3)
            DRd = CmDb.ExecuteReader
            Do While DRd.Read
                ' GetDateTime throws on a NULL trdate. The Catch then ends all remaining
                ' processing, including the outgoing pass.
                dtm = DRd.GetDateTime("trdate")
                ty = IIf(IsDBNull(DRd("type")) = True, "", DRd("type"))
                Ckode = IIf(IsDBNull(DRd("product")) = True, "", DRd("product"))
                akd = IIf(IsDBNull(DRd("category")) = True, "", DRd("category"))
                appfrm = IIf(IsDBNull(DRd("ref_cons")) = True, "", DRd("ref_cons"))
                nm = IIf(IsDBNull(DRd("desc")) = True, "", DRd("desc"))
                qty = IIf(IsDBNull(DRd("qty")) = True, 0, DRd("qty"))
                hrg = 0
                For Each row As DataRow In DtProduct.Rows
                    If Ckode.Trim = row.Item(0).ToString.Trim Then
                        hrg = row.Item(2)
                        Exit For
                    End If
                Next
                dtacc = False
                For Each row2 As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If row2.Item(3).ToString.Trim = Ckode.Trim Then
                        dtacc = True
                        ' This compares calendar days, the time of day ignored. Transactions
                        ' dated before the report start raise the opening quantity and value (5/6)
                        ' rather than counting as receipts.
                        If dtm < DTPTgl1.Value.Date Then
                            row2.Item(5) += qty
                            row2.Item(6) += (qty * hrg) / 1.1
                        Else
                            ' Type 001 receipts always count. Type 012 receipts count only when
                            ' ref_cons equals FormCode; any other 012 line changes nothing but
                            ' still triggers the recalculation of 15 and 16.
                            Select Case ty
                                Case "001"
                                    ' A supplier category different from strbracat goes to columns
                                    ' 7/8. One equal to strbracat goes to columns 9/10.
                                    If strbracat <> akd Then
                                        row2.Item(7) += qty
                                        row2.Item(8) += (qty * hrg) / 1.1
                                    Else
                                        row2.Item(9) += qty
                                        row2.Item(10) += (qty * hrg) / 1.1
                                    End If
                                Case "012"
                                    If FormCode = appfrm Then
                                        If strbracat <> akd Then
                                            row2.Item(7) += qty
                                            row2.Item(8) += (qty * hrg) / 1.1
                                        Else
                                            row2.Item(9) += qty
                                            row2.Item(10) += (qty * hrg) / 1.1
                                        End If
                                    End If
                            End Select
                        End If
                        row2.Item(15) = row2.Item(5) + row2.Item(7) + row2.Item(9) - (row2.Item(11) + row2.Item(13))
                        row2.Item(16) = row2.Item(6) + row2.Item(8) + row2.Item(10) - (row2.Item(12) + row2.Item(14))
                        Exit For
                    End If
                Next
                ' A new row is added even for a type 012 line skipped by the FormCode check, so
                ' the product appears in the report with zero movement.
                If dtacc = False Then
                    Dim nrow As DataRow
                    nrow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    nrow(0) = strcompany
                    nrow(1) = strperiod
                    nrow(2) = CboBra.Text
                    nrow(18) = 0
                    nrow(3) = Ckode
                    nrow(4) = nm

                    ' Same split as for an existing row. Lines dated before DTPTgl1 go to the
                    ' opening pair, and later lines go to a receipt pair chosen by type and
                    ' category.
                    If dtm < DTPTgl1.Value.Date Then
                        nrow(5) += qty
                        nrow(6) += (qty * hrg) / 1.1
                    Else
                        Select Case ty
                            Case "001"
                                If strbracat <> akd Then
                                    nrow(7) += qty
                                    nrow(8) += (qty * hrg) / 1.1
                                Else
                                    nrow(9) += qty
                                    nrow(10) += (qty * hrg) / 1.1
                                End If
                            Case "012"
                                If FormCode = appfrm Then
                                    If strbracat <> akd Then
                                        nrow(7) += qty
                                        nrow(8) += (qty * hrg) / 1.1
                                    Else
                                        nrow(9) += qty
                                        nrow(10) += (qty * hrg) / 1.1
                                    End If
                                End If
                        End Select
                    End If
                    nrow(15) = nrow(5) + nrow(7) + nrow(9) - (nrow(11) + nrow(13))
                    nrow(16) = nrow(6) + nrow(8) + nrow(10) - (nrow(12) + nrow(14))

                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(nrow)
                End If
            Loop
            DRd.Close()
            ' Outgoing transactions join the supplier through cd_to instead of cd_from. Only type
            ' 001 is read, and there is no FormCode filter.
            sSQL = "select a.`trdate`,b.`product`,b.`qty`,c.`desc`,d.`category` from `trhsinfa` a,`trdsinfa` b,`master_product` c,`master_supplier` d where  a.`branch`=b.`branch` AND a.`branch`=d.`branch` AND a.`cd_to`=d.`code` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND a.`type`='001'  AND a.`branch`=@branch AND (a.`trdate` BETWEEN @tglawal AND @tglakhir) order by a.`trno`,c.`desc`"

            CmDb = New MySqlCommand(sSQL, con)
            CmDb.Parameters.AddWithValue("@branch", strbranch)
            CmDb.Parameters.AddWithValue("@tglawal", strtgl2)
            CmDb.Parameters.AddWithValue("@tglakhir", strtgl3)
            DRd = CmDb.ExecuteReader
            Do While DRd.Read
                dtm = DRd.GetDateTime("trdate")
                Ckode = IIf(IsDBNull(DRd("product")) = True, "", DRd("product"))
                akd = IIf(IsDBNull(DRd("category")) = True, "", DRd("category"))
                nm = IIf(IsDBNull(DRd("desc")) = True, "", DRd("desc"))
                qty = IIf(IsDBNull(DRd("qty")) = True, 0, DRd("qty"))
                hrg = 0

                For Each row As DataRow In DtProduct.Rows
                    If Ckode.Trim = row.Item(0).ToString.Trim Then
                        hrg = row.Item(2)
                        Exit For
                    End If
                Next
                dtacc = False
                For Each row2 As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If row2.Item(3).ToString.Trim = Ckode.Trim Then
                        dtacc = True
                        ' Outgoing lines reduce the same pairs the receipts fill: opening before
                        ' DTPTgl1, otherwise 7/8 or 9/10 by category. A net receipt column can
                        ' therefore go negative.
                        If dtm < DTPTgl1.Value.Date Then
                            row2.Item(5) -= qty
                            row2.Item(6) -= (qty * hrg) / 1.1
                        Else
                            ' The same category rule as for receipts decides which pair is
                            ' reduced, so outgoing lines net against receipts of the same
                            ' category.
                            If strbracat <> akd Then
                                row2.Item(7) -= qty
                                row2.Item(8) -= (qty * hrg) / 1.1
                            Else
                                row2.Item(9) -= qty
                                row2.Item(10) -= (qty * hrg) / 1.1
                            End If
                        End If
                        row2.Item(15) = row2.Item(5) + row2.Item(7) + row2.Item(9) - (row2.Item(11) + row2.Item(13))
                        row2.Item(16) = row2.Item(6) + row2.Item(8) + row2.Item(10) - (row2.Item(12) + row2.Item(14))
                        Exit For
                    End If
                Next
                ' A product first seen in this pass gets a new row whose opening or receipt
                ' figures start out negative.
                If dtacc = False Then
                    Dim nrow As DataRow
                    nrow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    nrow(0) = strcompany
                    nrow(1) = strperiod
                    nrow(2) = CboBra.Text
                    nrow(18) = 0
                    nrow(3) = Ckode
                    nrow(4) = nm

                    If dtm < DTPTgl1.Value.Date Then
                        nrow(5) -= qty
                        nrow(6) -= (qty * hrg) / 1.1
                    Else
                        If strbracat <> akd Then
                            nrow(7) -= qty
                            nrow(8) -= (qty * hrg) / 1.1
                        Else
                            nrow(9) -= qty
                            nrow(10) -= (qty * hrg) / 1.1
                        End If
                    End If
                    nrow(15) = nrow(5) + nrow(7) + nrow(9) - (nrow(11) + nrow(13))
                    nrow(16) = nrow(6) + nrow(8) + nrow(10) - (nrow(12) + nrow(14))

                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(nrow)
                End If
            Loop
            ' Each reader is closed before the next command runs because the connection is reused.
            ' The connection can hold only one open reader at a time.
            DRd.Close()
        Catch ex As Exception
            ' On any error the rows already added or updated stay in the table, so the report
            ' shows partial figures after the message.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Close runs after the Try block, so the connection is closed both on success and after a
        ' caught error.
        con.Close()
    End Sub
End Class
