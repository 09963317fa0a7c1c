' Builds the stock-out detail rows of an inventory report for one branch and date range by reading
' several transaction tables over one MySQL connection and appending one row per line item to the
' DtPersediaanDetail table of DSLapInventory1. The third cell of the chosen CboProduk row decides
' which groups run: "2" skips the first group, "1" skips the second, and no choice runs both.
' Return invoices in the first group change rows already in the table, so the rows they refer to
' must be added before them. Outgoing quantities go negative into column 9, and columns 10, 11 and
' 12 hold further splits chosen by transaction type.
Imports MySql.Data.MySqlClient
Partial Public Class FrmInvPersediaanPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds rows to DtPersediaanDetail and never clears it, so rows build up across calls unless
    ''' the caller clears the table first. strbranch filters every query, but column 2 of each row
    ''' takes the text of CboBra instead.
    ''' </summary>
    Public Sub P_keluar_detail(ByVal strbranch As String)
        Dim econ As New MySqlConnection
        ' The connection comes back from F_con unopened here and is opened at the start of the Try
        ' block.
        econ = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' Both dates become yyyy-MM-dd strings and are bound to BETWEEN, which includes both end
        ' days.
        Dim strdate1 As String = DTPTgl1.Value.ToString("yyyy-MM-dd")
        Dim strdate2 As String = DTPTgl2.Value.ToString("yyyy-MM-dd")
        Dim strsql As String
        Dim strfilterproduct, strproduk As String
        strfilterproduct = ""
        strproduk = ""
        ' This runs before the Try, so an exception from a missing active row is not caught by the
        ' handler below. Cell 1 gives the product code used for filtering, and cell 2 gives the
        ' group selector.
        If CboProduk.Text <> "" Then
            strfilterproduct = CboProduk.ActiveRow.Cells(1).Text
            strproduk = CboProduk.ActiveRow.Cells(2).Text
        End If

        Dim qty As Decimal
        Dim subcmd As MySqlCommand
        Dim subReader As MySqlDataReader
        Dim colli, desc, type, codename As String
        Dim rowdetail, rowspk As DataRow
        Try
            econ.Open()
            '===== BAHAN JADI BARANG JADI BUKAN INV
            If strproduk <> "2" Then
                Dim noinvHs, noreff As String
                Dim refno As Integer
                noinvHs = NorneMexTra1.F_formcode("WKB")
                ' Joins the WKB headers with their lines, product descriptions and type names, and
                ' keeps only types whose form_code is WKB.
                strsql = "select a.`trno`,a.`trdate`,a.`type`,d.`name`,b.`product`,b.`colli`,b.`qty`,c.`desc` from trhsinfa a,trdsinfa b,master_product c,master_transaction_tipe d where " & _
                        " a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND a.`type`=d.`code` AND d.`form_code`='WKB' AND a.`branch`=@branch " & _
                        " AND (a.`trdate` BETWEEN @date1 AND @date2) "
                If strfilterproduct <> "" Then
                    strsql = strsql + " AND b.`product`=@product"
                End If
                strsql = strsql + " order by a.`trno`,c.`desc`"
                subcmd = New MySqlCommand(strsql, econ)
                subcmd.Parameters.AddWithValue("@branch", strbranch)
                subcmd.Parameters.AddWithValue("@date1", strdate1)
                subcmd.Parameters.AddWithValue("@date2", strdate2)
                ' @product is bound every time but only appears in the SQL when the filter clause
                ' was added above.
                subcmd.Parameters.AddWithValue("@product", strfilterproduct)
                subReader = subcmd.ExecuteReader
                While (subReader.Read())
                    Dim DateTrans As Date = subReader.GetDateTime("trdate")
                    type = IIf(IsDBNull(subReader.Item("type")), "", subReader.Item("type"))
                    codename = IIf(IsDBNull(subReader.Item("name")), "", subReader.Item("name"))
                    desc = IIf(IsDBNull(subReader.Item("desc")), "", subReader.Item("desc"))
                    ' If is used here rather than IIf because IIf evaluates both branches, and
                    ' GetDecimal on a NULL would throw.
                    qty = If(IsDBNull(subReader.Item("qty")), 0, subReader.GetDecimal("qty"))
                    colli = IIf(IsDBNull(subReader.Item("colli")), "", subReader.Item("colli"))
                    rowdetail = DSLapInventory1.Tables("DtPersediaanDetail").NewRow
                    rowdetail(0) = strcompany
                    rowdetail(1) = strperiod
                    rowdetail(2) = CboBra.Text
                    rowdetail(6) = subReader.Item("trno")
                    ' Column 5 is the combined key: the F_formcode value for the form, a dot, then
                    ' the transaction number.
                    rowdetail(5) = noinvHs.ToString + "." + rowdetail(6).ToString
                    rowdetail(7) = desc
                    rowdetail(8) = colli
                    rowdetail(13) = subReader.Item("trdate")
                    rowdetail(14) = codename
                    rowdetail(15) = type
                    'Return Beli,return JualLain,Terima Titipan,Return Reject,DO Retur Penjualan,Retur Konsinyasi,Retur Konsinyasi,Retur Produksi
                    Select Case type
                        Case "001", "002", "004", "006", "007", "008", "009", "010", "011"
                            rowdetail(9) = -qty
                    End Select

                    'Rent In dan tukar
                    Select Case type
                        Case "002", "009", "010", "011"
                            rowdetail(12) = qty
                    End Select

                    Select Case type
                        Case "003", "005"
                            rowdetail(10) = -qty
                    End Select

                    DSLapInventory1.Tables("DtPersediaanDetail").Rows.Add(rowdetail)
                End While
                subReader.Close()
                '=== 2 INPUT PERSEDIAAN
                noinvHs = NorneMexTra1.F_formcode("INP")
                ' The quantity is computed in SQL as opening balance plus both requests minus
                ' withdrawn, sold and remaining. For example, 10+5+0 minus 3+8+1 gives 3, and only
                ' lines with a positive result are returned.
                strsql = "select a.`trno`,a.`trdate`,b.`product`,b.`colli`,((b.`saldo_awal`+b.`minta1`+b.`minta2`)-(b.`tarik`+b.`jual`+b.`sisa`)) as `qty`,c.`desc` from trhppjfa a,trdppjfa b,master_product c where " & _
                         " a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND a.`branch`=@branch " & _
                         " AND (a.`trdate` BETWEEN @date1 AND @date2) and ((b.`saldo_awal`+b.`minta1`+b.`minta2`)-(b.`tarik`+b.`jual`+b.`sisa`))>0  "
                If strfilterproduct <> "" Then
                    strsql = strsql + " AND b.`product`=@product"
                End If
                strsql = strsql + " order by a.`trno`,c.`desc`"
                subcmd = New MySqlCommand(strsql, econ)
                subcmd.Parameters.AddWithValue("@branch", strbranch)
                subcmd.Parameters.AddWithValue("@date1", strdate1)
                subcmd.Parameters.AddWithValue("@date2", strdate2)
                subcmd.Parameters.AddWithValue("@product", strfilterproduct)
                subReader = subcmd.ExecuteReader
                While (subReader.Read())
                    Dim DateTrans As Date = subReader.GetDateTime("trdate")
                    desc = IIf(IsDBNull(subReader.Item("desc")), "", subReader.Item("desc"))
                    qty = If(IsDBNull(subReader.Item("qty")), 0, subReader.GetDecimal("qty"))
                    colli = IIf(IsDBNull(subReader.Item("colli")), "", subReader.Item("colli"))
                    rowdetail = DSLapInventory1.Tables("DtPersediaanDetail").NewRow
                    rowdetail(0) = strcompany
                    rowdetail(1) = strperiod
                    rowdetail(2) = CboBra.Text
                    rowdetail(6) = subReader.Item("trno")
                    rowdetail(5) = noinvHs.ToString + "." + rowdetail(6).ToString
                    rowdetail(7) = desc
                    rowdetail(8) = colli
                    ' Each returned line goes out in column 9 and is mirrored as a positive value
                    ' in column 12, so 3 becomes -3 and 3.
                    rowdetail(9) = -qty
                    rowdetail(12) = qty
                    rowdetail(13) = subReader.Item("trdate")
                    ' Column 15 stays empty, so the return adjustment in the invoice pass never
                    ' changes column 12 of these rows.
                    rowdetail(15) = "" 'type
                    DSLapInventory1.Tables("DtPersediaanDetail").Rows.Add(rowdetail)
                End While
                subReader.Close()
                '======INVOICE BAHAN JADI/BARANG JADI
                noinvHs = NorneMexTra1.F_formcode("INV")
                strsql = "select a.`trno`,a.`trdate`,a.`ref_cons`,a.`ref_no`,a.`type`,d.`name`,a.`disc` as `disc`,b.`product`,b.`colli`,b.`qty`,c.`desc` from trhinvfa a,trdinvfa b,master_product c,master_transaction_tipe d where " & _
                        " a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND a.`type`=d.`code` AND d.`form_code`='INV' AND a.`branch`=@branch " & _
                        " AND (a.`trdate` BETWEEN @date1 AND @date2) "
                If strfilterproduct <> "" Then
                    strsql = strsql + " AND b.`product`=@product"
                End If
                strsql = strsql + " order by a.`trno`,c.`desc`"
                subcmd = New MySqlCommand(strsql, econ)
                subcmd.Parameters.AddWithValue("@branch", strbranch)
                subcmd.Parameters.AddWithValue("@date1", strdate1)
                subcmd.Parameters.AddWithValue("@date2", strdate2)
                subcmd.Parameters.AddWithValue("@product", strfilterproduct)
                subReader = subcmd.ExecuteReader
                ' refno is also reassigned for every invoice line, so a line without ref_no reads
                ' as 0 and skips the return adjustment.
                refno = 0
                While (subReader.Read())
                    Dim DateTrans As Date = subReader.GetDateTime("trdate")
                    type = IIf(IsDBNull(subReader.Item("type")), "", subReader.Item("type"))
                    desc = IIf(IsDBNull(subReader.Item("desc")), "", subReader.Item("desc"))
                    qty = If(IsDBNull(subReader.Item("qty")), 0, subReader.GetDecimal("qty"))
                    colli = IIf(IsDBNull(subReader.Item("colli")), "", subReader.Item("colli"))
                    codename = IIf(IsDBNull(subReader.Item("name")), "", subReader.Item("name"))
                    refno = IIf(IsDBNull(subReader.Item("ref_no")), 0, subReader.Item("ref_no"))
                    ' noreff takes the prefix-dot-number shape of the combined key, so the table
                    ' lookup below can find the rows of the referenced transaction.
                    noreff = IIf(IsDBNull(subReader.Item("ref_cons")), "", subReader.Item("ref_cons")) & "." & refno

                    rowdetail = DSLapInventory1.Tables("DtPersediaanDetail").NewRow
                    rowdetail(0) = strcompany
                    rowdetail(1) = strperiod
                    rowdetail(2) = CboBra.Text
                    rowdetail(6) = subReader.Item("trno")
                    rowdetail(5) = noinvHs.ToString + "." + rowdetail(6).ToString
                    rowdetail(7) = desc
                    rowdetail(8) = colli
                    rowdetail(13) = subReader.Item("trdate")
                    rowdetail(14) = codename
                    rowdetail(15) = type
                    ' The ranges compare strings, so they only hold for three-digit zero-padded
                    ' codes. "003" falls in the first range and "010" in the second. "012" and
                    ' "013" fall in neither, which leaves columns 9 and 12 empty, while column 11
                    ' always gets qty.
                    Select Case type
                        Case ("001") To ("005")
                            rowdetail(9) = -qty
                        Case ("006") To ("011")
                            rowdetail(12) = -qty
                    End Select
                    rowdetail(11) = qty
                    DSLapInventory1.Tables("DtPersediaanDetail").Rows.Add(rowdetail)
                    '======Return-----------
                    If refno > 0 Then
                        Select Case type
                            Case ("007") To ("011"), "013"
                                ' Single quotes in desc and colli are doubled to fit DataTable
                                ' expression syntax. The product column is compared with the
                                ' description text, and every matching row is changed, so
                                ' duplicates are each adjusted.
                                For Each rowspk In DSLapInventory1.Tables("DtPersediaanDetail").Select("trno='" & noreff & "' and product='" & desc.Replace("'", "''") & "' and colli='" & colli.Replace("'", "''") & "'", "trno,product,colli")
                                    rowspk(9) = rowspk(9) + qty
                                    ' The original row's type is read from column 15 and trimmed
                                    ' before the match, which is why rows with an empty type are
                                    ' never reduced in column 12.
                                    Select Case rowspk(15).ToString.Trim
                                        Case "002", "009", "010", "011"
                                            rowspk(12) = rowspk(12) - qty
                                    End Select
                                Next
                        End Select
                    End If
                End While
                subReader.Close()
            End If
            '======BAHAN JADI BUKAN INVOICE
            If strproduk <> "1" Then
                Dim noinvHs, produk, strjenis, msisdn1, branch1 As String
                Dim append As Boolean
                noinvHs = NorneMexTra1.F_formcode("WKS")
                ' This query has no product clause. The product filter is applied per row in code
                ' instead, because each transfer may yield rows for two different numbers.
                strsql = "select `trno`,`jenis`,`trdate`,`from_MSISDN`,`to_MSISDN`,`Qty`,`branch1` from trhsinefa where `branch`=@branch " & _
                         " AND (`trdate` BETWEEN @date1 AND @date2) order by `trno`"
                subcmd = New MySqlCommand(strsql, econ)
                subcmd.Parameters.AddWithValue("@branch", strbranch)
                subcmd.Parameters.AddWithValue("@date1", strdate1)
                subcmd.Parameters.AddWithValue("@date2", strdate2)
                subReader = subcmd.ExecuteReader
                While (subReader.Read())
                    Dim DateTrans As Date = subReader.GetDateTime("trdate")
                    produk = IIf(IsDBNull(subReader.Item("from_MSISDN")), "", subReader.Item("from_MSISDN"))
                    msisdn1 = IIf(IsDBNull(subReader.Item("to_MSISDN")), "", subReader.Item("to_MSISDN"))
                    qty = If(IsDBNull(subReader.Item("qty")), 0, subReader.GetDecimal("qty"))
                    branch1 = IIf(IsDBNull(subReader.Item("branch1")), "", subReader.Item("branch1"))
                    strjenis = IIf(IsDBNull(subReader.Item("jenis")), "", subReader.Item("jenis"))
                    append = True
                    ' With a filter set, a row is kept only when from_MSISDN equals the filter
                    ' value exactly.
                    If strfilterproduct <> "" Then
                        append = False
                        If strfilterproduct = produk Then
                            append = True
                        End If
                    End If
                    If append = True Then
                        rowdetail = DSLapInventory1.Tables("DtPersediaanDetail").NewRow
                        rowdetail(0) = strcompany
                        rowdetail(1) = strperiod
                        rowdetail(2) = CboBra.Text
                        rowdetail(6) = subReader.Item("trno")
                        rowdetail(5) = noinvHs.ToString + "." + rowdetail(6).ToString
                        rowdetail(7) = produk
                        rowdetail(8) = ""
                        rowdetail(9) = -qty
                        rowdetail(13) = subReader.Item("trdate")
                        DSLapInventory1.Tables("DtPersediaanDetail").Rows.Add(rowdetail)
                    End If
                    ' The receiving side gets its own row only when branch1 equals the requested
                    ' branch and jenis is "1", "2" or "3". For example, moving 7 from one number
                    ' to another gives -7 on the sending number and +7 on the receiving number,
                    ' both in column 9.
                    If branch1 = strbranch And (strjenis = "1" Or strjenis = "2" Or strjenis = "3") Then
                        append = True
                        If strfilterproduct <> "" Then
                            append = False
                            ' The filter is checked again, now against the receiving number, so
                            ' with a filter set a transfer can add one row, both rows or none.
                            If strfilterproduct = msisdn1 Then
                                append = True
                            End If
                        End If
                        If append = True Then
                            rowdetail = DSLapInventory1.Tables("DtPersediaanDetail").NewRow
                            rowdetail(0) = strcompany
                            rowdetail(1) = strperiod
                            rowdetail(2) = CboBra.Text
                            rowdetail(6) = subReader.Item("trno")
                            rowdetail(5) = noinvHs.ToString + "." + rowdetail(6).ToString
                            rowdetail(7) = msisdn1
                            rowdetail(8) = ""
                            rowdetail(9) = qty
                            rowdetail(13) = subReader.Item("trdate")
                            DSLapInventory1.Tables("DtPersediaanDetail").Rows.Add(rowdetail)
                        End If
                    End If
                End While
                subReader.Close()

                '========3 PAKAI
                noinvHs = NorneMexTra1.F_formcode("INV")
                ' Reads invoice lines from trdinvfb under the same INV headers as before, using
                ' from_MSISDN as the product. That is why the filter compares from_MSISDN rather
                ' than product.
                strsql = "select a.`trno`,a.`trdate`,a.`type`,c.`name`,a.`disc` as `disc`,b.`from_MSISDN`,b.`Qty`,b.`Bayar` from trhinvfa a,trdinvfb b,master_transaction_tipe c where " & _
                           " a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`type`=c.`code` AND c.`form_code`='INV' AND a.`branch`=@branch " & _
                           " AND (a.`trdate` BETWEEN @date1 AND @date2) "
                If strfilterproduct <> "" Then
                    strsql = strsql + " AND b.`from_MSISDN`=@product"
                End If

                strsql = strsql + " order by a.`trno`"
                subcmd = New MySqlCommand(strsql, econ)
                subcmd.Parameters.AddWithValue("@branch", strbranch)
                subcmd.Parameters.AddWithValue("@date1", strdate1)
                subcmd.Parameters.AddWithValue("@date2", strdate2)
                subcmd.Parameters.AddWithValue("@product", strfilterproduct)
                subReader = subcmd.ExecuteReader
                While (subReader.Read())
                    Dim DateTrans As Date = subReader.GetDateTime("trdate")
                    produk = IIf(IsDBNull(subReader.Item("from_MSISDN")), "", subReader.Item("from_MSISDN"))
                    qty = If(IsDBNull(subReader.Item("qty")), 0, subReader.GetDecimal("qty"))
                    rowdetail = DSLapInventory1.Tables("DtPersediaanDetail").NewRow
                    rowdetail(0) = strcompany
                    rowdetail(1) = strperiod
                    rowdetail(2) = CboBra.Text
                    rowdetail(6) = subReader.Item("trno")
                    rowdetail(5) = noinvHs.ToString + "." + rowdetail(6).ToString
                    rowdetail(7) = produk
                    rowdetail(8) = ""
                    ' Each line is counted as going out in column 9 and stored as a positive value
                    ' in column 11.
                    rowdetail(9) = -qty
                    rowdetail(11) = qty
                    rowdetail(13) = subReader.Item("trdate")
                    DSLapInventory1.Tables("DtPersediaanDetail").Rows.Add(rowdetail)
                End While
                subReader.Close()

            End If
        Catch ex As Exception
            ' Any error stops the remaining queries and shows its message. Rows added before the
            ' error stay in the table.
            MessageBox.Show("Error Code " + ex.Message())
        End Try
        ' The Catch does not end the method, so the connection is closed whether or not the
        ' queries failed.
        econ.Close()
    End Sub
End Class
