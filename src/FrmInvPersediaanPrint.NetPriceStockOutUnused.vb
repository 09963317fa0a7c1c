' Builds per-product stock-out totals for one branch into the DtPersediaanGlobal table of
' DSLapInventory1, reading two transaction sources in turn over the same date window. Rows from
' trhsinfa/trdsinfa are valued at a price looked up in DtProduct, while rows from
' trhinvfa/trdinvfa are valued at their own price less line and header discounts. Both passes find
' or create one table row per product and then recompute its balance columns, so rows added by
' earlier fills of the table are updated in place.
Imports MySql.Data.MySqlClient

Partial Public Class FrmInvPersediaanPrint
    Inherits System.Windows.Forms.Form

    Sub P_keluarxx(ByVal strbranch As String) 'menghitung harga jual bersih
        Dim cn As New MySqlConnection

        Dim trdateto As String
        Dim trdateTos As String
        Dim trdateto1 As String
        Dim str As String
        Dim dr As MySqlDataReader

        Dim dt3 As DataRow

        'cari harga
        Dim hargaOmzet As Decimal
        Dim product, desc As String
        Dim trdate, trdates As Date
        Dim binfak As String

        Dim qty, qtyk As Decimal
        Dim disca, total As Decimal
        Dim hargap As Decimal
        Dim cmd As MySqlCommand


        cn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        trdateto = DTPTgl1.Value.ToString("yyyy-MM-dd")
        ' The query window starts at the date in column 1 of the selected CboPeriod row and ends
        ' at DTPTgl2, while DTPTgl1 only decides which movements count against the opening
        ' balance.
        trdates = CDate(CboPeriod.ActiveRow.Cells(1).Value)
        trdateTos = trdates.ToString("yyyy-MM-dd")
        trdateto1 = DTPTgl2.Value.ToString("yyyy-MM-dd")

        Dim custom1 As DataRow
        Dim flag1, flag As Boolean

        Try
            cn.Open()
            ' Header and detail are joined on branch and trno. The ordering does not change the
            ' totals, because amounts are summed per product.
            str = "select " & _
    "a.`trdate`,a.`type`,b.`product`,b.`qty`,c.`desc` " & _
    "from trhsinfa a,trdsinfa b,master_product c where  " & _
    "a.`branch`=b.`branch` AND " & _
    "a.`trno`=b.`trno` AND " & _
    "b.`product`= c.`product` AND " & _
    "a.`branch`=@branch  AND (a.`trdate` BETWEEN @datefrom AND @dateto) order by a.`trno`,c.`desc`"
            cmd = New MySqlCommand(str, cn)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@datefrom", trdateTos)
            cmd.Parameters.AddWithValue("@dateto", trdateto1)
            dr = cmd.ExecuteReader()

            While dr.Read()
                trdate = dr.GetDateTime("trdate")
                binfak = IIf(IsDBNull(dr("type")), "", dr("type"))
                product = IIf(IsDBNull(dr("product")), "", dr("product"))
                desc = IIf(IsDBNull(dr("desc")), "", dr("desc"))
                qty = IIf(IsDBNull(dr.GetDecimal("qty")), 0, dr.GetDecimal("qty"))

                ' The price is reset for each row, so a product missing from DtProduct is valued
                ' at 0 rather than at the previous row's price; the first matching DtProduct row
                ' wins.
                hargaOmzet = 0
                For Each dr2 As DataRow In DtProduct.Rows
                    If product.Trim = dr2(0).ToString.Trim Then
                        hargaOmzet = dr2(2)
                        Exit For
                    End If
                Next
                ' Only these type codes are posted; rows of any other type are read and skipped.
                Select Case binfak
                    Case "001", "003", "005", "006", "007"

                        flag = False
                        ' A linear search matches product codes on column 3 after trimming, and
                        ' only the first match is updated.
                        For Each custom1 In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                            If custom1(3).ToString.Trim = product.Trim Then

                                flag = True

                                ' Movements dated before DTPTgl1 reduce the opening quantity and
                                ' value in columns 5 and 6; those on or after it add to columns 13
                                ' and 14.
                                If trdate < DTPTgl1.Value.Date Then
                                    custom1(5 + 0) -= qty
                                    custom1(5 + 1) -= (qty * hargaOmzet)
                                Else
                                    custom1(5 + 8) += qty
                                    custom1(5 + 9) += (qty * hargaOmzet)
                                End If

                                ' Column 15 is the quantity balance, columns 5+7+9 minus 11+13,
                                ' and column 16 applies the same pattern to value columns 6, 8,
                                ' 10, 12 and 14; both are refreshed after every posting.
                                custom1(15) = custom1(5) + custom1(7) + custom1(9) - (custom1(11) + custom1(13))
                                custom1(16) = custom1(6) + custom1(8) + custom1(10) - (custom1(12) + custom1(14))
                                Exit For
                            End If
                        Next
                        If flag = False Then
                            ' A new product row carries the report header fields (company, period,
                            ' branch text) and has column 18 set to 0 before the movement is
                            ' posted.
                            dt3 = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                            dt3(0) = strcompany
                            dt3(1) = strperiod
                            dt3(2) = CboBra.Text
                            dt3(5 + 7 + 3 + 3) = 0
                            dt3(3) = product
                            dt3(4) = desc

                            If trdate < DTPTgl1.Value.Date Then
                                dt3(5 + 0) -= qty
                                dt3(5 + 1) -= (qty * hargaOmzet)
                            Else
                                dt3(5 + 8) += qty
                                dt3(5 + 9) += (qty * hargaOmzet)
                            End If

                            dt3(15) = dt3(5) + dt3(7) + dt3(9) - (dt3(11) + dt3(13))
                            dt3(16) = dt3(6) + dt3(8) + dt3(10) - (dt3(12) + dt3(14))
                            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(dt3)
                        End If

                End Select

            End While
            dr.Close()

            ' The second pass reads the other transaction tables over the same branch and window,
            ' taking the header-level disc with the detail price and line discount disca.
            str = "select " & _
    "a.`trdate`,a.`disc` as `disc`,b.`product`,b.`qty`,b.`price`,b.`disca`,c.`desc` " & _
    "from trhinvfa a,trdinvfa b,master_product c where  " & _
    "a.`branch`=b.`branch` AND " & _
    "a.`trno`=b.`trno` AND " & _
    "b.`product`= c.`product` AND " & _
    "a.`branch`=@branch  AND (a.`trdate` BETWEEN @datefrom AND @dateto) order by a.`trno`,c.`desc`"

            cmd = New MySqlCommand(str, cn)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@datefrom", trdateTos)
            cmd.Parameters.AddWithValue("@dateto", trdateto1)
            dr = cmd.ExecuteReader()

            While dr.Read()
                trdate = dr.GetDateTime("trdate")
                product = IIf(IsDBNull(dr("product")), "", dr("product"))
                desc = IIf(IsDBNull(dr("desc")), "", dr("desc"))
                qty = IIf(IsDBNull(dr.GetDecimal("qty")), 0, dr.GetDecimal("qty"))
                qtyk = IIf(IsDBNull(dr("disc")), 0, dr("disc"))
                disca = IIf(IsDBNull(dr.GetDecimal("disca")), 0, dr.GetDecimal("disca"))
                hargap = IIf(IsDBNull(dr.GetDecimal("price")), 0, dr.GetDecimal("price"))

                ' The line discount is taken off first, then disc is applied as a fraction, for
                ' example qty 10 at price 5000 with disca 2000 gives 48000, and disc 0.1 then
                ' leaves 43200.
                total = (qty * hargap) - disca
                total = total - (total * qtyk)

                flag1 = False
                For Each custom1 In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If custom1(3).ToString.Trim = product.ToString.Trim Then

                        flag1 = True
                        ' Movements on or after DTPTgl1 go to columns 11 and 12, a different pair
                        ' from the first pass's 13 and 14; both pairs are subtracted in the
                        ' balance.
                        If trdate < DTPTgl1.Value.Date Then
                            custom1(5 + 0) -= qty
                            custom1(5 + 1) -= total
                        Else
                            custom1(5 + 6) += qty
                            custom1(5 + 7) += total
                        End If

                        custom1(15) = custom1(5) + custom1(7) + custom1(9) - (custom1(11) + custom1(13))
                        custom1(16) = custom1(6) + custom1(8) + custom1(10) - (custom1(12) + custom1(14))

                        Exit For
                    End If
                Next
                ' Row creation follows the first pass, with this pass's columns used for the
                ' posting.
                If flag1 = False Then
                    dt3 = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    dt3(0) = strcompany
                    dt3(1) = strperiod
                    dt3(2) = CboBra.Text
                    dt3(5 + 7 + 3 + 3) = 0
                    dt3(3) = product
                    dt3(4) = desc
                    If trdate < DTPTgl1.Value.Date Then
                        dt3(5 + 0) -= qty
                        dt3(5 + 1) -= total
                    Else
                        dt3(5 + 6) += qty
                        dt3(5 + 7) += total
                    End If

                    dt3(15) = dt3(5) + dt3(7) + dt3(9) - (dt3(11) + dt3(13))
                    dt3(16) = dt3(6) + dt3(8) + dt3(10) - (dt3(12) + dt3(14))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(dt3)
                End If
            End While

            dr.Close()


        Catch ex As Exception
            ' Any failure stops both passes at that point, shows the message, and leaves the rows
            ' already posted in the table.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' The close sits after the Try block, so it runs on both the success path and the error
        ' path.
        cn.Close()

    End Sub
End Class
