' Builds a per-product sales summary for one branch and date range by reading invoice headers
' joined with three kinds of detail lines from MySQL and folding each line into the DtSumJualN
' table of DSLapPenjualan1. P_InvNew runs three reader passes in a fixed order over one
' connection: ordinary product lines, lines booked under the key SALDO and priced by a paid
' amount, and lines carrying both a product and a source number. Each line yields a net sale with
' the header percentage discount applied and the 1.1 factor removed, plus a cost taken from the
' line or from price tables held on the form. Lines sharing a product key accumulate into one
' summary row, created the first time that key appears.
Imports MySql.Data.MySqlClient

Partial Public Class FrmPJSumPrint
    Inherits Form

    ''' <summary>
    ''' Appends to DtSumJualN without clearing it, so repeated calls add into the same rows keyed by
    ''' product; strbranch filters all three queries, while the branch column of new rows always
    ''' comes from CboBra.Text, not from strbranch.
    ''' </summary>
    Sub P_InvNew(ByVal strbranch As String)
        Dim Cmd As MySqlCommand
        Dim Rd As MySqlDataReader
        Dim i As Integer
        Dim ConS As New MySqlConnection
        Dim strStk As String
        ' The connection is built here but opened only inside the Try, so a failure to open is
        ' reported by the same message box as query errors.
        ConS = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim StrDtSmana As String
        Dim StrDtSmax As String
        Dim strtrno, strtype, str_product, str_tipe, strIdprd As String
        Dim strremrk As String
        Dim str_Serial As String, dtNextsmn As Date
        Dim codeprc As String
        Dim qty, disc, Pricex, Price As Decimal
        Dim haga_modal As Decimal
        Dim idprd As String
        ' Dates go to the queries as yyyy-MM-dd strings, and BETWEEN includes both ends of the
        ' range.
        StrDtSmana = DTPTgl1.Value.ToString("yyyy-MM-dd")
        StrDtSmax = DTPTgl2.Value.ToString("yyyy-MM-dd")
        Dim strsc_name As String
        strsc_name = ""
        Dim DR As DataRow
        ' A customer filter exists only in the RbtnJenis2 mode with a branch text entered: column
        ' 0 of DtBra1 is matched after trimming and column 1 becomes the code bound to @cust; with
        ' no match strsc_name stays empty and no customer clause is added.
        If CboBra1.Text <> "" And RbtnJenis2.Checked = True Then
            For Each DR In DtBra1.Rows
                If CboBra1.Text.Trim = DR.Item(0).ToString.Trim Then
                    strsc_name = DR.Item(1)
                    Exit For
                End If
            Next
        End If

        Dim strorder As String
        Dim Qty1 As Decimal
        Dim DisP, disca, DisRp As Decimal
        Dim VVnil, VVnil11 As Decimal
        Dim price_berlaku As Decimal
        Dim VVnil2, VVnil22 As Decimal


        Try
            ConS.Open()

            Dim StrSql As String
            StrSql = ""
            ' RbtnJenis1 selects invoices whose type_cust is not '1' and left-joins
            ' master_customer for category; the other mode selects type_cust '1' only and returns
            ' no category column, which is why every later read of category is guarded by
            ' RbtnJenis1.
            If RbtnJenis1.Checked = True Then
                StrSql = "select a.`trno`,a.`type`,a.`trdate`,a.`disc`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal`,a1.category " &
                    "from trhinvfa a " &
                    "left join master_customer a1 on (a1.branch=a.branch and a1.code=a.cd_cust),trdinvfa b  where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch and a.`type_cust`<>'1' AND (a.`trdate` BETWEEN @dt1 AND @dt2) order by a.`trdate`,a.`trno`"
            Else
                StrSql = "select a.`trno`,a.`type`,a.`trdate`,a.`disc`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal` from trhinvfa a,trdinvfa b where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch and a.`type_cust`='1' AND (a.`trdate` BETWEEN @dt1 AND @dt2) "
                ' Only this mode can narrow to one customer; the clause must come before ORDER BY,
                ' which is appended last.
                If strsc_name <> "" Then
                    StrSql = StrSql + " AND a.`cd_cust`=@cust"
                End If


                StrSql = StrSql + " order by a.`trdate`,a.`trno`"
            End If
            Cmd = New MySqlCommand(StrSql, ConS)
            Cmd.Parameters.AddWithValue("@branch", strbranch)
            Cmd.Parameters.AddWithValue("@dt1", StrDtSmana)
            Cmd.Parameters.AddWithValue("@dt2", StrDtSmax)
            ' @cust is bound in every pass even when the SQL has no @cust placeholder, keeping the
            ' three parameter blocks identical.
            Cmd.Parameters.AddWithValue("@cust", strsc_name)
            Rd = Cmd.ExecuteReader
            Dim vhrg_plus, vhrg_ppn, v_jml_hrg As Decimal
            Dim strcek As String
            Dim doplus As Boolean
            Dim harga_satuan As Decimal
            Dim harga_dgn_ppn, harga_kali_qty As Decimal
            ' doplus records whether a summary row for the current product key was found, and is
            ' reset before each search.
            doplus = False
            While Rd.Read
                Dim trdate As Date
                ' trdate drives the price-list lookup; a null trdate makes GetDateTime throw,
                ' which ends all remaining passes through the outer Catch.
                trdate = Rd.GetDateTime("trdate")
                strtype = IIf(IsDBNull(Rd.Item("type")), "", Rd.Item("type"))
                str_product = IIf(IsDBNull(Rd.Item("product")), "", Rd.Item("product"))
                strIdprd = str_product
                ' Null numeric fields read as zero, so a line with no qty or price still creates
                ' or touches a summary row, adding zero amounts.
                qty = If(IsDBNull(Rd.Item("qty")), 0D, Rd.GetDecimal("qty"))
                disc = If(IsDBNull(Rd.Item("disc")), 0D, Rd.GetDecimal("disc"))
                disca = If(IsDBNull(Rd.Item("disca")), 0D, Rd.GetDecimal("disca"))
                price = If(IsDBNull(Rd.Item("price")), 0D, Rd.GetDecimal("price"))
                haga_modal = If(IsDBNull(Rd.Item("harga_modal")), 0D, Rd.GetDecimal("harga_modal"))
                ' Type 014 lines with qty 0 but a price use the price alone as the line amount:
                ' qty 0, price 20000, disca 0 gives 20000, where other types would give 0.
                If strtype = "014" Then
                    If qty <> 0 And price <> 0 Then
                        Pricex = (qty * price) - disca
                    ElseIf price <> 0 Then
                        Pricex = price - disca
                    Else
                        Pricex = 0
                    End If
                Else
                    Pricex = (qty * price) - disca
                End If

                ' disc is a header percentage applied after the line discount: qty 2, price 55000,
                ' disca 5000 give 105000, and disc 10 removes 10500, leaving 94500.
                If disc > 0 Then
                    Pricex = Pricex - ((disc / 100) * Pricex)
                End If

                ' DisRp keeps the amount before the division below; with 94500, Pricex becomes
                ' about 85909.09 and DisRp - Pricex, about 8590.91, is what goes into column 11 or
                ' 16.
                DisRp = Pricex                                      'total harga

                Pricex = Pricex / 1.1
                price_berlaku = 0
                ' A positive harga_modal on the line is used as the unit cost directly; zero or
                ' negative falls back to the DtProductPrc list.
                If haga_modal <= 0 Then
                    ' Any exception in the lookup is swallowed, leaving price_berlaku at whatever
                    ' the walk set so far, which is 0 if nothing was set.
                    Try
                        Dim Rows() As DataRow
                        Dim searchtext As String
                        searchtext = "product='" & str_product.Replace("'", "''") & "'"
                        ' Sorting by product then tgl puts this product's entries in tgl order,
                        ' which the walk below relies on.
                        Rows = DtProductPrc.Select(searchtext, "product,tgl")
                        For Each DR In Rows
                            'Daftar Harga Product
                            Dim sdt1 As String
                            sdt1 = trdate.ToString("yyyyMMdd")
                            ' The sale date as yyyyMMdd is compared with column 1: an equal entry
                            ' is taken and ends the walk, an earlier entry is taken and the walk
                            ' continues, and the first later entry stops it. Entries dated before,
                            ' before and after the sale with prices 100, 110 and 120 leave 110; if
                            ' every entry is later, the cost stays 0.
                            Select Case sdt1
                                Case DR.Item(1)
                                    price_berlaku = DR.Item(2)
                                    Exit For
                                Case Is > DR.Item(1)
                                    price_berlaku = DR.Item(2)
                                Case Is < DR.Item(1)
                                    Exit For
                            End Select
                        Next
                    Catch ex As Exception
                    End Try
                Else
                    price_berlaku = haga_modal
                End If

                'Price_berlaku=harga_satuan berlaku (tidak kali qty)
                harga_kali_qty = qty * price_berlaku

                ' Cost is unit cost times qty, kept whole in harga_dgn_ppn and then divided by
                ' 1.1: qty 2 at 40000 gives 80000 and about 72727.27, so column 13 or 18 receives
                ' about 7272.73.
                harga_dgn_ppn = harga_kali_qty     'qty * market price
                harga_kali_qty = harga_kali_qty / 1.1       'ex ppn
                doplus = False
                Dim DRsS() As DataRow
                Dim SearchT As String
                SearchT = "product='" & str_product.Trim.Replace("'", "''") & "'"
                ' Quotes are doubled so a product name with an apostrophe still forms a valid
                ' filter; the Exit For below means only the first matching row is updated.
                DRsS = DSLapPenjualan1.Tables("DtSumJualN").Select(SearchT, "product")
                For Each DR In DRsS
                    doplus = True
                    ' Category "6" customers are booked into columns 14 to 18 instead of 9 to 13,
                    ' but only in the RbtnJenis1 mode with ChkServer checked; in every other case
                    ' the line goes to 9 to 13.
                    If RbtnJenis1.Checked = True And ChkServer.Checked = True Then
                        strcek = IIf(IsDBNull(Rd.Item("category")), "", Rd.Item("category"))
                        If strcek = "6" Then 'hanya rokok nilai hpp pakai harga jual
                            DR.Item(14) += qty 'qty jual rokok
                            DR.Item(15) += Pricex
                            DR.Item(16) += DisRp - Pricex
                            DR.Item(17) += harga_kali_qty 'nilai jual
                            DR.Item(18) += harga_dgn_ppn - harga_kali_qty 'nilai ppn
                        Else
                            DR.Item(9) += qty
                            DR.Item(10) += Pricex
                            DR.Item(11) += DisRp - Pricex
                            DR.Item(12) += harga_kali_qty 'nilai jual
                            DR.Item(13) += harga_dgn_ppn - harga_kali_qty 'nilai ppn

                        End If
                    Else
                        DR.Item(9) += qty
                        DR.Item(10) += Pricex
                        DR.Item(11) += DisRp - Pricex
                        DR.Item(12) += harga_kali_qty 'nilai jual
                        DR.Item(13) += harga_dgn_ppn - harga_kali_qty 'nilai ppn
                    End If
                    Exit For
                Next
                If doplus = False Then
                    ' A new row gets company, period, the CboBra text, a zero in column 6, the
                    ' product key in column 3 and strIdprd in column 4; only one of the two amount
                    ' groups is filled.
                    Dim dr2 As DataRow = DSLapPenjualan1.Tables("DtSumJualN").NewRow
                    dr2.Item(0) = strcompany
                    dr2.Item(1) = strperiod
                    dr2.Item(2) = CboBra.Text
                    dr2.Item(6) = 0
                    dr2.Item(3) = str_product
                    dr2.Item(4) = strIdprd

                    If RbtnJenis1.Checked = True And ChkServer.Checked = True Then
                        strcek = IIf(IsDBNull(Rd.Item("category")), "", Rd.Item("category"))
                        If strcek = "6" Then
                            'hanya rokok nilai hpp
                            dr2.Item(14) = qty
                            dr2.Item(15) = Pricex
                            dr2.Item(16) = DisRp - Pricex
                            dr2.Item(17) = harga_kali_qty
                            dr2.Item(18) = harga_dgn_ppn - harga_kali_qty
                        Else
                            dr2.Item(9) = qty
                            dr2.Item(10) = Pricex
                            dr2.Item(11) = DisRp - Pricex
                            dr2.Item(12) = harga_kali_qty
                            dr2.Item(13) = harga_dgn_ppn - harga_kali_qty
                        End If

                    Else
                        dr2.Item(9) = qty
                        dr2.Item(10) = Pricex
                        dr2.Item(11) = DisRp - Pricex
                        dr2.Item(12) = harga_kali_qty
                        dr2.Item(13) = harga_dgn_ppn - harga_kali_qty
                    End If

                    ' Once added, the row is found by later Select calls, so further lines with
                    ' the same key accumulate into it.
                    DSLapPenjualan1.Tables("DtSumJualN").Rows.Add(dr2)

                End If
            End While
            ' The reader must be closed before the next ExecuteReader on this connection, because
            ' a MySQL connection allows only one open reader at a time.
            Rd.Close()
            'simpati
            If RbtnJenis1.Checked = True Then
                ' The second pass reads trdinvfb lines; each is booked under the key SALDO, and
                ' its amount is bayar taken as the line total, not qty times price, with no line
                ' discount.
                StrSql = "select a.`trno`,a.`trdate`,a.`disc` ,b.`from_MSISDN`,b.`qty`,b.`bayar`,b.`harga_modal`,a1.category " &
                    "from trhinvfa a left join master_customer a1 on (a1.branch=a.branch and a1.code=a.cd_cust),trdinvfb b where a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch and a.`type_cust`<>'1' AND (a.`trdate` BETWEEN @dt1 AND @dt2) order by a.`trdate`,a.`trno`"
            Else
                StrSql = "select a.`trno`,a.`trdate`,a.`disc` ,b.`from_MSISDN`,b.`qty`,b.`bayar`,b.`harga_modal` from trhinvfa a,trdinvfb b where a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch and a.`type_cust`='1' AND (a.`trdate` BETWEEN @dt1 AND @dt2) "
                If strsc_name <> "" Then
                    StrSql = StrSql + " AND a.`cd_cust`=@cust"
                End If
                StrSql = StrSql + " order by a.`trdate`,a.`trno`"
            End If
            Cmd = New MySqlCommand(StrSql, ConS)
            Cmd.Parameters.AddWithValue("@branch", strbranch)
            Cmd.Parameters.AddWithValue("@dt1", StrDtSmana)
            Cmd.Parameters.AddWithValue("@dt2", StrDtSmax)
            Cmd.Parameters.AddWithValue("@cust", strsc_name)
            Rd = Cmd.ExecuteReader

            Dim str_from As String = ""
            While Rd.Read
                Dim trdate As Date
                trdate = Rd.GetDateTime("trdate")
                str_from = IIf(IsDBNull(Rd.Item("from_MSISDN")), "", Rd.Item("from_MSISDN"))
                ' The key is fixed, so all these lines land in one summary row unless CBoxPisahSev
                ' prefixes them below.
                str_product = "SALDO"
                strIdprd = str_product
                qty = If(IsDBNull(Rd.Item("qty")), 0D, Rd.GetDecimal("qty"))
                disc = If(IsDBNull(Rd.Item("disc")), 0D, Rd.GetDecimal("disc"))
                Pricex = If(IsDBNull(Rd.Item("bayar")), 0D, Rd.GetDecimal("bayar"))

                If disc > 0 Then
                    Pricex = Pricex - ((disc / 100) * Pricex)
                End If

                DisRp = Pricex                                      'total harga

                Pricex = Pricex / 1.1
                ' Here the line's harga_modal is used even when zero, with no DtProductPrc lookup.
                price_berlaku = If(IsDBNull(Rd.Item("harga_modal")), 0D, Rd.GetDecimal("harga_modal"))
                ' For sales dated before the year in this test, compared as four-digit strings,
                ' the unit cost is replaced by the DtProduk entry whose column 0 equals
                ' from_MSISDN; with no match the line's harga_modal stays.
                If trdate.ToString("yyyy") < "2013" Then
                    Dim DRp As DataRow
                    For Each DRp In DtProduk.Rows
                        If DRp.Item(0) = str_from Then
                            price_berlaku = DRp.Item(1)
                            Exit For
                        End If
                    Next
                End If
                'Price_berlaku=harga_satuan berlaku (tidak kali qty)
                harga_kali_qty = qty * price_berlaku

                harga_dgn_ppn = harga_kali_qty     'qty * market price
                harga_kali_qty = harga_kali_qty / 1.1       'ex ppn
                doplus = False
                ' With CBoxPisahSev checked the key becomes the last six characters of the trimmed
                ' source number, " - ", then the product, so each source gets its own row; column
                ' 4 still gets the unprefixed strIdprd, and a source shorter than six characters
                ' is used whole.
                If CBoxPisahSev.Checked = True Then
                    str_product = Microsoft.VisualBasic.Right(str_from.Trim, 6) & " - " & str_product
                End If
                Dim DRsS() As DataRow
                Dim SearchT As String
                SearchT = "product='" & str_product.Trim & "'"
                DRsS = DSLapPenjualan1.Tables("DtSumJualN").Select(SearchT, "product")
                For Each DR In DRsS
                    doplus = True
                    If RbtnJenis1.Checked = True And ChkServer.Checked = True Then
                        strcek = IIf(IsDBNull(Rd.Item("category")), "", Rd.Item("category"))
                        If strcek = "6" Then 'hanya rokok nilai hpp pakai harga jual
                            DR.Item(14) += qty 'qty jual rokok
                            DR.Item(15) += Pricex
                            DR.Item(16) += DisRp - Pricex
                            DR.Item(17) += harga_kali_qty 'nilai jual
                            DR.Item(18) += harga_dgn_ppn - harga_kali_qty 'nilai ppn
                        Else
                            DR.Item(9) += qty
                            DR.Item(10) += Pricex
                            DR.Item(11) += DisRp - Pricex
                            DR.Item(12) += harga_kali_qty 'nilai jual
                            DR.Item(13) += harga_dgn_ppn - harga_kali_qty 'nilai ppn
                        End If

                    Else

                        DR.Item(9) += qty
                        DR.Item(10) += Pricex
                        DR.Item(11) += DisRp - Pricex
                        DR.Item(12) += harga_kali_qty 'nilai jual
                        DR.Item(13) += harga_dgn_ppn - harga_kali_qty 'nilai ppn
                    End If
                    Exit For
                Next
                If doplus = False Then
                    Dim dr2 As DataRow = DSLapPenjualan1.Tables("DtSumJualN").NewRow
                    dr2.Item(0) = strcompany
                    dr2.Item(1) = strperiod
                    dr2.Item(2) = CboBra.Text
                    dr2.Item(6) = 0
                    dr2.Item(3) = str_product
                    dr2.Item(4) = strIdprd


                    If RbtnJenis1.Checked = True And ChkServer.Checked = True Then
                        strcek = IIf(IsDBNull(Rd.Item("category")), "", Rd.Item("category"))
                        If strcek = "6" Then
                            'hanya rokok nilai hpp
                            dr2.Item(14) = qty
                            dr2.Item(15) = Pricex
                            dr2.Item(16) = DisRp - Pricex
                            dr2.Item(17) = harga_kali_qty
                            dr2.Item(18) = harga_dgn_ppn - harga_kali_qty
                        Else
                            dr2.Item(9) = qty
                            dr2.Item(10) = Pricex
                            dr2.Item(11) = DisRp - Pricex
                            dr2.Item(12) = harga_kali_qty
                            dr2.Item(13) = harga_dgn_ppn - harga_kali_qty
                        End If
                    Else

                        dr2.Item(9) = qty
                        dr2.Item(10) = Pricex
                        dr2.Item(11) = DisRp - Pricex
                        dr2.Item(12) = harga_kali_qty
                        dr2.Item(13) = harga_dgn_ppn - harga_kali_qty
                    End If


                    DSLapPenjualan1.Tables("DtSumJualN").Rows.Add(dr2)

                End If
            End While
            Rd.Close()

            '================ xl
            If RbtnJenis1.Checked = True Then
                ' The third pass reads trdinvfc lines, which carry both a product and a source
                ' number; pricing and cost lookup repeat the first pass and the key split repeats
                ' the second.
                StrSql = "select a.`trno`,a.type,a.`trdate`,a.`disc`,b.`from_MSISDN`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal`,a1.category from trhinvfa a left join master_customer a1 on (a1.branch=a.branch and a1.code=a.cd_cust),trdinvfc b  where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch and a.`type_cust`<>'1' AND (a.`trdate` BETWEEN @dt1 AND @dt2) order by a.`trdate`,a.`trno`"
            Else
                StrSql = "select a.`trno`,a.type,a.`trdate`,a.`disc`,b.`from_MSISDN`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal` from trhinvfa a,trdinvfc b  where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch and a.`type_cust`='1' AND (a.`trdate` BETWEEN @dt1 AND @dt2) "
                If strsc_name <> "" Then
                    StrSql = StrSql + " AND a.`cd_cust`=@cust"
                End If


                StrSql = StrSql + " order by a.`trdate`,a.`trno`"
            End If

            Cmd = New MySqlCommand(StrSql, ConS)
            Cmd.Parameters.AddWithValue("@branch", strbranch)
            Cmd.Parameters.AddWithValue("@dt1", StrDtSmana)
            Cmd.Parameters.AddWithValue("@dt2", StrDtSmax)
            Cmd.Parameters.AddWithValue("@cust", strsc_name)
            Rd = Cmd.ExecuteReader
            While Rd.Read
                Dim trdate As Date
                trdate = Rd.GetDateTime("trdate")
                strtype = IIf(IsDBNull(Rd.Item("type")), "", Rd.Item("type"))
                str_from = IIf(IsDBNull(Rd.Item("from_MSISDN")), "", Rd.Item("from_MSISDN"))
                str_product = IIf(IsDBNull(Rd.Item("product")), "", Rd.Item("product"))
                strIdprd = str_product
                qty = If(IsDBNull(Rd.Item("qty")), 0D, Rd.GetDecimal("qty"))
                disc = If(IsDBNull(Rd.Item("disc")), 0D, Rd.GetDecimal("disc"))
                disca = If(IsDBNull(Rd.Item("disca")), 0D, Rd.GetDecimal("disca"))
                price = If(IsDBNull(Rd.Item("price")), 0D, Rd.GetDecimal("price"))
                haga_modal = If(IsDBNull(Rd.Item("harga_modal")), 0D, Rd.GetDecimal("harga_modal"))

                If strtype = "014" Then
                    If qty <> 0 And price <> 0 Then
                        Pricex = (qty * price) - disca
                    ElseIf price <> 0 Then
                        Pricex = price - disca
                    Else
                        Pricex = 0
                    End If
                Else
                    Pricex = (qty * price) - disca
                End If

                If disc > 0 Then
                    Pricex = Pricex - ((disc / 100) * Pricex)
                End If

                DisRp = Pricex                                      'total harga

                Pricex = Pricex / 1.1
                price_berlaku = 0
                If haga_modal <= 0 Then
                    Try
                        Dim Rows() As DataRow
                        Dim searchtext As String
                        searchtext = "product='" & str_product.Replace("'", "''") & "'"
                        Rows = DtProductPrc.Select(searchtext, "product,tgl")
                        For Each DR In Rows
                            'Daftar Harga Product
                            Dim sdt1 As String
                            sdt1 = trdate.ToString("yyyyMMdd")
                            Select Case sdt1
                                Case DR.Item(1)
                                    price_berlaku = DR.Item(2)
                                    Exit For
                                Case Is > DR.Item(1)
                                    price_berlaku = DR.Item(2)
                                Case Is < DR.Item(1)
                                    Exit For
                            End Select
                        Next
                    Catch ex As Exception
                    End Try
                Else
                    price_berlaku = haga_modal
                End If

                'Price_berlaku=harga_satuan berlaku (tidak kali qty)
                harga_kali_qty = qty * price_berlaku

                harga_dgn_ppn = harga_kali_qty     'qty * market price
                harga_kali_qty = harga_kali_qty / 1.1       'ex ppn
                doplus = False
                ' The prefix is applied after the cost lookup, so DtProductPrc is searched by the
                ' bare product name while the summary key carries the source.
                If CBoxPisahSev.Checked = True Then
                    str_product = Microsoft.VisualBasic.Right(str_from.Trim, 6) & " - " & str_product
                End If
                Dim DRsS() As DataRow
                Dim SearchT As String
                SearchT = "product='" & str_product.Trim.Replace("'", "''") & "'"
                DRsS = DSLapPenjualan1.Tables("DtSumJualN").Select(SearchT, "product")
                For Each DR In DRsS
                    doplus = True
                    If RbtnJenis1.Checked = True And ChkServer.Checked = True Then
                        strcek = IIf(IsDBNull(Rd.Item("category")), "", Rd.Item("category"))
                        If strcek = "6" Then 'hanya rokok nilai hpp pakai harga jual
                            DR.Item(14) += qty 'qty jual rokok
                            DR.Item(15) += Pricex
                            DR.Item(16) += DisRp - Pricex
                            DR.Item(17) += harga_kali_qty 'nilai jual
                            DR.Item(18) += harga_dgn_ppn - harga_kali_qty 'nilai ppn
                        Else

                            DR.Item(9) += qty
                            DR.Item(10) += Pricex
                            DR.Item(11) += DisRp - Pricex
                            DR.Item(12) += harga_kali_qty 'nilai jual
                            DR.Item(13) += harga_dgn_ppn - harga_kali_qty 'nilai ppn

                        End If
                    Else
                        DR.Item(9) += qty
                        DR.Item(10) += Pricex
                        DR.Item(11) += DisRp - Pricex
                        DR.Item(12) += harga_kali_qty 'nilai jual
                        DR.Item(13) += harga_dgn_ppn - harga_kali_qty 'nilai ppn

                    End If
                    Exit For
                Next
                If doplus = False Then
                    Dim dr2 As DataRow = DSLapPenjualan1.Tables("DtSumJualN").NewRow
                    dr2.Item(0) = strcompany
                    dr2.Item(1) = strperiod
                    dr2.Item(2) = CboBra.Text
                    dr2.Item(6) = 0
                    dr2.Item(3) = str_product
                    dr2.Item(4) = strIdprd

                    If RbtnJenis1.Checked = True And ChkServer.Checked = True Then
                        strcek = IIf(IsDBNull(Rd.Item("category")), "", Rd.Item("category"))
                        If strcek = "6" Then
                            'hanya rokok nilai hpp
                            dr2.Item(14) = qty
                            dr2.Item(15) = Pricex
                            dr2.Item(16) = DisRp - Pricex
                            dr2.Item(17) = harga_kali_qty
                            dr2.Item(18) = harga_dgn_ppn - harga_kali_qty
                        Else
                            dr2.Item(9) = qty
                            dr2.Item(10) = Pricex
                            dr2.Item(11) = DisRp - Pricex
                            dr2.Item(12) = harga_kali_qty
                            dr2.Item(13) = harga_dgn_ppn - harga_kali_qty
                        End If
                    Else
                        dr2.Item(9) = qty
                        dr2.Item(10) = Pricex
                        dr2.Item(11) = DisRp - Pricex
                        dr2.Item(12) = harga_kali_qty
                        dr2.Item(13) = harga_dgn_ppn - harga_kali_qty
                    End If


                    DSLapPenjualan1.Tables("DtSumJualN").Rows.Add(dr2)

                End If
            End While
            Rd.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' Closing here runs after both a finished run and a handled error.
        ConS.Close()

    End Sub


End Class
