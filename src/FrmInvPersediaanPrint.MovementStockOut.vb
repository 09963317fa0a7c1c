' Reads stock-out transactions for one branch from trhinvfa headers joined with trdinvfa detail
' lines and master_product, costs each line, and adds the quantities and costs into the
' DtPersediaanGlobal table of DSLapInventory1. P_keluar_mutasi keeps one row per product:
' movements dated before DTPTgl1 reduce the opening columns, later ones go into one of two
' outgoing column pairs chosen by transaction type "005", and a closing balance is recomputed on
' every update. P_keluar_mutasi1 does the same for the single product picked in CboProduk, but
' adds earlier movements into the form's DecSaldoAwal/DecSaldoAwalRp fields and keeps one row per
' transaction day. Both read DtProduct for a fallback cost and CboPeriod's active row for the
' query start.
Imports Infragistics.Win.UltraWinToolbars
Imports MySql.Data.MySqlClient
Imports Infragistics.Win
Imports CrystalDecisions.CrystalReports.Engine
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmInvPersediaanPrint
    Inherits System.Windows.Forms.Form

    Public Sub P_keluar_mutasi(ByVal strbranch As String)
        Dim DecModalPrice As Decimal
        Dim strtgl1, strtgl2 As String
        Dim DateGetTgl, DateGetPeriode As Date
        Dim ConMutasi As New MySqlConnection
        ' The connection is opened inside the Try and closed after it, so it is closed whether or
        ' not the query fails.
        ConMutasi = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        strtgl1 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        ' The query starts at the period date from column 1 of CboPeriod's active row, or at
        ' DTPTgl1 if the period date is later. Rows between that start and DTPTgl1 are then
        ' counted as opening movements, not as outgoing ones.
        DateGetPeriode = CDate(CboPeriod.ActiveRow.Cells(1).Value)
        strtgl2 = DateGetPeriode.ToString("yyyy-MM-dd")
        If DateGetPeriode.Date > DTPTgl1.Value.Date Then
            strtgl2 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        End If
        Dim strtglfix As String = DTPTgl2.Value.ToString("yyyy-MM-dd")
        Dim SQLst As String
        Dim strbarang As String
        Dim DecDisca, DecDisc, DecPrice, DecHargaModal As Decimal
        Dim DecQty As Decimal
        Dim DecModalPricePPN As Decimal
        Try
            ConMutasi.Open()
            ' BETWEEN includes both end dates. Rows come back ordered by transaction number and
            ' then product description, which sets the order in which new product rows are added.
            SQLst = "select a.`trdate`,a.`type`,a.`disc` as `disc`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal`,c.`desc` from trhinvfa a,trdinvfa b,master_product c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgl2 AND @tglfix) order by a.`trno`,c.`desc`"

            Dim cmd = New MySqlCommand(SQLst, ConMutasi)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@tgl2", strtgl2)
            cmd.Parameters.AddWithValue("@tglfix", strtglfix)
            Dim reader As MySqlDataReader = cmd.ExecuteReader
            Do While reader.Read

                DateGetTgl = reader.GetDateTime("trdate")

                ' IIf evaluates both branches, but reading a DBNull item does not throw, so a null
                ' product simply becomes an empty code.
                strbarang = IIf(IsDBNull(reader.Item("product")) = True, "", reader.Item("product"))

                Dim StrDesc As String = IIf(IsDBNull(reader.Item("desc")) = True, "", reader.Item("desc"))
                Dim StrNotaMutasi As String = IIf(IsDBNull(reader.Item("type")) = True, "", reader.Item("type"))

                ' If() evaluates only the chosen branch, so GetDecimal is never called on a null
                ' column. Null quantities and prices count as 0.
                DecQty = If(IsDBNull(reader.Item("qty")) = True, 0, reader.GetDecimal("qty"))
                DecDisc = If(IsDBNull(reader.Item("disc")) = True, 0, reader.GetDecimal("disc"))
                DecDisca = If(IsDBNull(reader.Item("disca")) = True, 0, reader.GetDecimal("disca"))
                DecPrice = If(IsDBNull(reader.Item("price")) = True, 0, reader.GetDecimal("price"))

                DecHargaModal = If(IsDBNull(reader.Item("harga_modal")) = True, 0, reader.GetDecimal("harga_modal"))

                'Cari harga modal

                DecModalPrice = 0
                ' A zero or negative harga_modal on the line falls back to the cost in column 2 of
                ' the first DtProduct row whose column 0 matches the trimmed product code. If no
                ' row matches, the cost stays 0 and the line adds quantity but no value.
                If DecHargaModal <= 0 Then
                    For Each row As DataRow In DtProduct.Rows
                        If strbarang.Trim = row(0).ToString.Trim Then
                            DecModalPrice = CType(row(2), Decimal)
                            Exit For
                        End If
                    Next
                Else
                    DecModalPrice = DecHargaModal
                End If
                ' Example: qty 10 at cost 11 gives 110 / 1.1 = 100. The literal 1.1 is a Double,
                ' so the division goes through Double before it is stored back as Decimal.
                DecModalPricePPN = (DecQty * DecModalPrice) / 1.1

                'Jika daftar barang kosong, insertkan
                Dim Flag As Boolean = False
                ' Each reader row does a linear search of the report table, matching the trimmed
                ' product code in column 3. Only the first match is updated.
                For Each row As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If row(3).ToString.Trim = strbarang.ToString.Trim Then
                        Flag = True
                        ' Movements dated before DTPTgl1 lower the opening quantity and value
                        ' (columns 5 and 6). Later ones are added to columns 11/12, or to columns
                        ' 13/14 when the type is "005".
                        If DateGetTgl.Date < DTPTgl1.Value.Date Then
                            row(5) -= DecQty
                            row(6) -= DecModalPricePPN
                        Else
                            If StrNotaMutasi <> "005" Then
                                row(11) += DecQty
                                row(12) += DecModalPricePPN
                            Else
                                row(13) += DecQty
                                row(14) += DecModalPricePPN
                            End If
                        End If

                        ' The closing quantity (15) and value (16) are opening plus columns 7 and
                        ' 9 (or 8 and 10) minus both outgoing pairs. They are recomputed after
                        ' every change so they stay current with the columns filled elsewhere.
                        row(15) = row(5) + row(7) + row(9) - (row(11) + row(13))
                        row(16) = row(6) + row(8) + row(10) - (row(12) + row(14))
                        Exit For
                    End If
                Next
                'If NOT Flag
                If Flag = False Then
                    ' A product not yet in the table gets a new row with the company, period and
                    ' branch. Its amounts start from the table's column defaults.
                    Dim Dr As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    Dr.Item(0) = strcompany
                    Dr.Item(1) = strperiod
                    Dr.Item(2) = CboBra.Text
                    ' Column 18 is set to 0 for every row created here.
                    Dr.Item(18) = 0
                    Dr.Item(3) = strbarang
                    Dr.Item(4) = StrDesc
                    If DateGetTgl.Date < DTPTgl1.Value.Date Then
                        Dr.Item(5) -= DecQty
                        Dr.Item(6) -= DecModalPricePPN
                    Else
                        If StrNotaMutasi <> "005" Then
                            Dr.Item(11) += DecQty
                            Dr.Item(12) += DecModalPricePPN
                        Else
                            Dr.Item(13) += DecQty
                            Dr.Item(14) += DecModalPricePPN
                        End If
                    End If
                    Dr.Item(15) = Dr.Item(5) + Dr.Item(7) + Dr.Item(9) - (Dr.Item(11) + Dr.Item(13))
                    Dr.Item(16) = Dr.Item(6) + Dr.Item(8) + Dr.Item(10) - (Dr.Item(12) + Dr.Item(14))

                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(Dr)
                End If
            Loop
            ' If any read fails, the error message is shown and the remaining rows are not
            ' processed.
            reader.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ConMutasi.Close()
    End Sub
    Public Sub P_keluar_mutasi1(ByVal strbranch As String)
        Dim DecModalPrice As Decimal
        Dim strtgl1, strtgl2 As String
        Dim DateGetTgl, DateGetet, DateGetPeriode As Date
        Dim ConMutasi As New MySqlConnection
        ConMutasi = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        strtgl1 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        DateGetPeriode = CDate(CboPeriod.ActiveRow.Cells(1).Value)
        strtgl2 = DateGetPeriode.ToString("yyyy-MM-dd")
        If DateGetPeriode.Date > DTPTgl1.Value.Date Then
            strtgl2 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        End If
        Dim strtglfix As String = DTPTgl2.Value.ToString("yyyy-MM-dd")
        Dim SQLst As String
        Dim strproduct As String = ""
        ' The product filter comes from column 1 of CboProduk's active row. When the combo text is
        ' empty, the query filters on an empty product code.
        If CboProduk.Text <> "" Then
            strproduct = CboProduk.ActiveRow.Cells(1).Text
        End If
        Dim strbarang As String
        Dim DecDisca, DecDisc, DecPrice, DecHargaModal As Decimal
        Dim DecQty As Decimal
        Dim DecModalPricePPN As Decimal
        Try
            ConMutasi.Open()
            SQLst = "" & _
"select a.`trdate`,a.`type`,a.`disc` as `disc`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal`,c.`desc` " & _
"from trhinvfa a,trdinvfa b,master_product c " & _
"where  a.`branch`=b.`branch` " & _
"AND a.`trno`=b.`trno` " & _
"AND b.`product`= c.`product` " & _
"AND a.`branch`=@branch " & _
"AND b.`product`=@product " & _
"AND (a.`trdate` BETWEEN @tgl2 AND @tglfix) " & _
"order by a.`trno`,c.`desc`"
            Dim cmd = New MySqlCommand(SQLst, ConMutasi)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@product", strproduct)
            cmd.Parameters.AddWithValue("@tgl2", strtgl2)
            cmd.Parameters.AddWithValue("@tglfix", strtglfix)
            Dim reader As MySqlDataReader = cmd.ExecuteReader
            Do While reader.Read

                DateGetTgl = reader.GetDateTime("trdate")

                strbarang = IIf(IsDBNull(reader.Item("product")) = True, "", reader.Item("product"))

                Dim StrDesc As String = IIf(IsDBNull(reader.Item("desc")) = True, "", reader.Item("desc"))
                Dim StrNotaMutasi As String = IIf(IsDBNull(reader.Item("type")) = True, "", reader.Item("type"))

                DecQty = If(IsDBNull(reader.Item("qty")) = True, 0, reader.GetDecimal("qty"))
                DecDisc = If(IsDBNull(reader.Item("disc")) = True, 0, reader.GetDecimal("disc"))
                DecDisca = If(IsDBNull(reader.Item("disca")) = True, 0, reader.GetDecimal("disca"))
                DecPrice = If(IsDBNull(reader.Item("price")) = True, 0, reader.GetDecimal("price"))

                DecHargaModal = If(IsDBNull(reader.Item("harga_modal")) = True, 0, reader.GetDecimal("harga_modal"))

                'Cari harga modal

                DecModalPrice = 0
                If DecHargaModal <= 0 Then
                    For Each row As DataRow In DtProduct.Rows
                        If strbarang.Trim = row(0).ToString.Trim Then
                            DecModalPrice = CType(row(2), Decimal)
                            Exit For
                        End If
                    Next
                Else
                    DecModalPrice = DecHargaModal
                End If

                ' Example: qty 10 at cost 11 gives 100, the same as in P_keluar_mutasi.
                DecModalPricePPN = (DecQty * DecModalPrice) / 1.1

                'Jika daftar barang kosong, insertkan
                Dim Flag As Boolean = False
                ' Here opening movements are not stored in the table. They accumulate in the
                ' form-level DecSaldoAwal and DecSaldoAwalRp across every row read.
                If DateGetTgl.Date < DTPTgl1.Value.Date Then
                    DecSaldoAwal -= DecQty
                    DecSaldoAwalRp -= DecModalPricePPN
                Else
                    ' Because the query covers one product, rows are matched by transaction day
                    ' rather than by product. Comparing "yyyyMMdd" strings ignores the time of
                    ' day.
                    For Each row As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                        ' A row whose "tgl" value cannot be read as a Date is skipped silently,
                        ' and the search moves on to the next row.
                        Try
                            DateGetet = row("tgl")
                            If DateGetTgl.ToString("yyyyMMdd") = DateGetet.ToString("yyyyMMdd") Then
                                Flag = True
                                If StrNotaMutasi <> "005" Then
                                    row(11) += DecQty
                                    row(12) += DecModalPricePPN
                                Else
                                    row(13) += DecQty
                                    row(14) += DecModalPricePPN
                                End If

                                ' Only the first row for a given day is updated. Unlike
                                ' P_keluar_mutasi, no closing columns are computed here.
                                Exit For
                            End If
                        Catch ex As Exception

                        End Try
                    Next

                    'If NOT Flag
                    If Flag = False Then
                        ' A day with no matching row gets a new row. Its transaction date is
                        ' stored in column 19, and its outgoing amounts start from the column
                        ' defaults.
                        Dim Dr As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        Dr.Item(0) = strcompany
                        Dr.Item(1) = strperiod
                        Dr.Item(2) = CboBra.Text
                        Dr.Item(18) = 0
                        Dr.Item(3) = strbarang
                        Dr.Item(4) = StrDesc
                        Dr.Item(19) = DateGetTgl

                        If StrNotaMutasi <> "005" Then
                            Dr.Item(11) += DecQty
                            Dr.Item(12) += DecModalPricePPN
                        Else
                            Dr.Item(13) += DecQty
                            Dr.Item(14) += DecModalPricePPN
                        End If
                        ' Rows are added in query order (transaction number, then description),
                        ' not in date order.
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(Dr)
                    End If
                End If
            Loop
            reader.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' The connection is closed even after an error, since the Catch only shows a message.
        ConMutasi.Close()
    End Sub
End Class
