' Builds a per-product sales summary for one branch and date range. It reads three MySQL detail
' tables joined to the trhinvfa header and adds each line into the DtSumJualN table of
' DSLapPenjualan1. The radio buttons RbtnJenis1 and RbtnJenis2 choose which customers are read:
' type_cust other than '1', or exactly '1' with an optional customer code taken from CboBra1.
' Their CheckedChanged handlers show or hide the controls that feed that choice. Each source line
' yields a tax-inclusive amount and a cost, both split by dividing by 1.1 into a net part and the
' remainder, and lines for the same product merge into one summary row with at least 14 columns.
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb

Partial Public Class FrmPJSumPrint
    Inherits System.Windows.Forms.Form


    Sub backup_P_InvNew(ByVal strbranch As String)
        Dim sConn As New MySqlConnection
        sConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        Dim tgl As DateTime
        Dim tgl1 As String
        Dim tgl2 As String
        Dim strcust As String = ""

        ' Dates are sent as yyyy-MM-dd text for the BETWEEN on trdate, which drops the pickers'
        ' time part, so both end days are included when trdate holds plain dates.
        tgl1 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        tgl2 = DTPTgl2.Value.ToString("yyyy-MM-dd")

        ' The customer code is only looked up in the RbtnJenis2 mode: DtBra1 column 0 is matched
        ' against the trimmed combo text and column 1 gives the code. With no match strcust stays
        ' empty and no customer filter is appended to any query.
        If CboBra1.Text <> "" And RbtnJenis2.Checked = True Then
            For Each Dtrow1 As DataRow In DtBra1.Rows
                If CboBra1.Text.Trim = Dtrow1(0).ToString.Trim Then
                    strcust = Dtrow1(1)
                    Exit For
                End If
            Next
        End If
        ' Any failure in the three reads is shown in a message box and the remaining reads are
        ' skipped, while rows already added to DtSumJualN stay there.
        Try
            sConn.Open()

            'M INVOICE 
            Dim strSelect As String = ""
            ' RbtnJenis1 reads every customer whose type_cust is not '1' and never filters by
            ' customer; the other mode reads only type_cust '1', optionally narrowed to one
            ' cd_cust.
            If RbtnJenis1.Checked Then
                strSelect = "select a.`trno`,a.`type`,a.`trdate`,a.`disc`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal` from trhinvfa a,trdinvfa b  where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch and" & _
                " a.`type_cust`<>'1' AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trdate`,a.`trno`"
            Else
                'klo cash Customer
                strSelect = "select a.`trno`,a.`type`,a.`trdate`,a.`disc`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal` from trhinvfa a,trdinvfa b where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch and" & _
                  " a.`type_cust`='1' AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) "
                If strcust <> "" Then
                    strSelect = strSelect & " AND a.`cd_cust`=@cust"
                End If
                strSelect = strSelect & " order by a.`trdate`,a.`trno`"

            End If
            Dim Reader As MySqlDataReader
            Dim sSQLCmd As New MySqlCommand(strSelect, sConn)
            Dim drnew As DataRow
            sSQLCmd.Parameters.AddWithValue("@branch", strbranch)
            sSQLCmd.Parameters.AddWithValue("@tgl1", tgl1)
            sSQLCmd.Parameters.AddWithValue("@tgl2", tgl2)
            sSQLCmd.Parameters.AddWithValue("@cust", strcust)
            Reader = sSQLCmd.ExecuteReader

            Dim disca As Decimal
            Dim diskon As Decimal
            Dim qty As Decimal
            Dim hrg As Decimal
            Dim hrg_modal As Decimal
            Dim harga_modal As Decimal
            Dim total As Decimal
            Dim nilaippn As Decimal
            Dim total_modal As Decimal
            Dim total_ppn As Decimal
            Dim Product As String
            Dim Product1 As String
            Dim type As String
            Dim isBaru As Boolean
            Dim stc As String

            ' Invoice lines from trdinvfa; NULL columns are turned into empty text or zero before
            ' any arithmetic.
            While Reader.Read
                tgl = Reader.GetDateTime("trdate")
                type = IIf(IsDBNull(Reader.Item("type")), "", Reader.Item("type"))
                Product1 = IIf(IsDBNull(Reader.Item("product")), "", Reader.Item("product"))
                Product = Product1
                qty = IIf(IsDBNull(Reader.Item("qty")), 0, Reader.Item("qty"))
                diskon = IIf(IsDBNull(Reader.Item("disc")), 0, Reader.Item("disc"))
                disca = IIf(IsDBNull(Reader.Item("disca")), 0, Reader.Item("disca"))
                hrg = IIf(IsDBNull(Reader.Item("price")), 0, Reader.Item("price"))
                hrg_modal = IIf(IsDBNull(Reader.Item("harga_modal")), 0, Reader.Item("harga_modal"))
                ' For type 014, a line with zero qty or zero price uses price alone as its amount,
                ' so qty 0, price 50000, disca 2000 counts as 48000 rather than 0. Every other
                ' line is qty times price less the line discount disca.
                If type = "014" Then
                    If qty <> 0 And hrg <> 0 Then
                        total = (qty * hrg) - disca
                    Else
                        total = hrg - disca
                    End If
                Else
                    total = (qty * hrg) - disca

                End If
                ' disc is a header percentage applied after the line discount: 2 x 55000 with
                ' disca 0 and disc 10 gives 110000 - 11000 = 99000.
                If diskon > 0 Then
                    total = total - ((diskon / 100) * total)

                End If
                ' total_ppn keeps the tax-inclusive amount and total becomes the amount net of a
                ' 10% tax, so 99000 splits into 90000 for column 10 and 9000 for column 11.
                total_ppn = total
                total = total / 1.1

                'Cari Harga Modal yang terdekat
                harga_modal = 0
                ' A stored harga_modal above zero is used as is. Otherwise the cost comes from
                ' DtProductPrc, whose column 1 is compared with the transaction date as yyyyMMdd
                ' text and whose column 2 holds the price.
                If hrg_modal <= 0 Then
                    ' Any error during the price lookup is ignored, and harga_modal keeps whatever
                    ' value the walk had reached.
                    Try
                        ' Rows arrive sorted by tgl, so the walk keeps the last price dated on or
                        ' before the sale, stops at an exact date match and stops at the first
                        ' later date. With prices dated 20120101 and 20120601 and a sale on
                        ' 20120315, the first price is kept; if every price is later, the cost
                        ' stays 0.
                        For Each Dtrowprc As DataRow In DtProductPrc.Select("product='" & Product1 & "'", "product,tgl")

                            stc = tgl.ToString("yyyyMMdd")
                            If stc = Dtrowprc(1) Then
                                harga_modal = Dtrowprc(2)
                                Exit For
                            ElseIf stc > Dtrowprc(1) Then
                                harga_modal = Dtrowprc(2)
                            ElseIf stc < Dtrowprc(1) Then
                                Exit For
                            End If
                        Next

                    Catch ex As Exception

                    End Try
                Else
                    harga_modal = hrg_modal
                End If

                ' Cost is split the same way as the amount: qty 2 at 11000 gives total_modal
                ' 22000, of which 20000 goes to column 12 and 2000 to column 13.
                nilaippn = qty * harga_modal
                total_modal = nilaippn
                nilaippn = nilaippn / 1.1
                isBaru = False
                ' Summary rows are keyed by trimmed product. When one exists, only the first match
                ' is increased and isBaru becomes True, which skips the new-row branch below.
                For Each Dtrow In DSLapPenjualan1.Tables("DtSumJualN").Select("product='" & Product1.Trim & "'", "product")
                    isBaru = True
                    With Dtrow
                        .Item(9) += qty
                        .Item(10) += total
                        .Item(11) += (total_ppn - total)
                        .Item(12) += nilaippn
                        .Item(13) += (total_modal - nilaippn)
                        Exit For
                    End With
                Next
                If isBaru = False Then
                    ' A new row copies the report header values and CboBra's text, sets column 6
                    ' to zero, and leaves columns 5, 7 and 8 unset.
                    drnew = DSLapPenjualan1.Tables("DtSumJualN").NewRow
                    drnew(0) = strcompany
                    drnew(1) = strperiod
                    drnew(2) = CboBra.Text
                    drnew(6) = 0

                    drnew(3) = Product1
                    drnew(4) = Product


                    drnew(9) = qty
                    drnew(10) = total
                    drnew(11) = (total_ppn - total)
                    drnew(12) = nilaippn
                    drnew(13) = (total_modal - nilaippn)
                    DSLapPenjualan1.Tables("DtSumJualN").Rows.Add(drnew)
                End If

            End While
            Reader.Close()
            '----------------------------------------------------------------------------

            'Reguler DO
            If RbtnJenis1.Checked Then
                ' Delivery-order lines from trdinvfb use the same header join and mode filters as
                ' the invoice query, but take the amount from bayar and the item code from
                ' from_MSISDN.
                strSelect = "select a.`trno`,a.`trdate`,a.`disc` ,b.`from_MSISDN`,b.`qty`,b.`bayar`,b.`harga_modal` from trhinvfa a,trdinvfb b where a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch and" & _
                " a.`type_cust`<>'1' AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trdate`,a.`trno`"
            Else
                'klo cash Customer
                strSelect = "select a.`trno`,a.`trdate`,a.`disc` ,b.`from_MSISDN`,b.`qty`,b.`bayar`,b.`harga_modal` from trhinvfa a,trdinvfb b where a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch and" & _
                 " a.`type_cust`='1' AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) "
                If strcust <> "" Then
                    strSelect = strSelect & " AND a.`cd_cust`=@cust"
                End If
                strSelect = strSelect & " order by a.`trdate`,a.`trno`"

            End If
            sSQLCmd = New MySqlCommand(strSelect, sConn)
            sSQLCmd.Parameters.AddWithValue("@branch", strbranch)
            sSQLCmd.Parameters.AddWithValue("@tgl1", tgl1)
            sSQLCmd.Parameters.AddWithValue("@tgl2", tgl2)
            sSQLCmd.Parameters.AddWithValue("@cust", strcust)
            Reader = sSQLCmd.ExecuteReader


            Dim product_id As String = ""
            While Reader.Read
                tgl = Reader.GetDateTime("trdate")
                product_id = IIf(IsDBNull(Reader.Item("from_MSISDN")), "", Reader.Item("from_MSISDN"))
                ' Every delivery-order line is summed under the single product key S E V, whatever
                ' from_MSISDN holds.
                Product1 = "S E V"
                Product = Product1
                qty = IIf(IsDBNull(Reader.Item("qty")), 0, Reader.Item("qty"))
                diskon = IIf(IsDBNull(Reader.Item("disc")), 0, Reader.Item("disc"))
                ' bayar is already the line amount, so there is no qty times price or line
                ' discount here; only the header percentage and the 1.1 split apply.
                total = IIf(IsDBNull(Reader.Item("bayar")), 0, Reader.Item("bayar"))
                If diskon > 0 Then
                    total = total - ((diskon / 100) * total)

                End If
                total_ppn = total
                total = total / 1.1


                'Cari Harga Modal yang terdekat
                harga_modal = IIf(IsDBNull(Reader.Item("harga_modal")), 0, Reader.Item("harga_modal"))
                'cari Berdasarkan Master Product
                If tgl.ToString("yyyy") < "2013" Then

                    ' For transactions before 2013, compared as four-digit year text, the cost
                    ' comes from DtProduk matched on from_MSISDN in column 0. It replaces the
                    ' stored harga_modal even when that is non-zero, and with no match the stored
                    ' value stays.
                    For Each Rowprod As DataRow In DtProduk.Rows
                        If Rowprod(0) = product_id Then
                            harga_modal = Rowprod(1)
                            Exit For
                        End If
                    Next

                End If

                nilaippn = qty * harga_modal
                total_modal = nilaippn
                nilaippn = nilaippn / 1.1
                isBaru = False

                ' Merged into the same product-keyed summary as invoice lines, so all
                ' delivery-order lines accumulate in one S E V row.
                For Each Dtrow In DSLapPenjualan1.Tables("DtSumJualN").Select("product='" & Product1.Trim & "'", "product")
                    isBaru = True
                    With Dtrow
                        .Item(9) += qty
                        .Item(10) += total
                        .Item(11) += (total_ppn - total)
                        .Item(12) += nilaippn
                        .Item(13) += (total_modal - nilaippn)
                        Exit For
                    End With
                Next
                If isBaru = False Then
                    drnew = DSLapPenjualan1.Tables("DtSumJualN").NewRow
                    drnew(0) = strcompany
                    drnew(1) = strperiod
                    drnew(2) = CboBra.Text
                    drnew(6) = 0

                    drnew(3) = Product1
                    drnew(4) = Product


                    drnew(9) = qty
                    drnew(10) = total
                    drnew(11) = (total_ppn - total)
                    drnew(12) = nilaippn
                    drnew(13) = (total_modal - nilaippn)
                    DSLapPenjualan1.Tables("DtSumJualN").Rows.Add(drnew)
                End If

            End While
            Reader.Close()
            'kredit nota
            If RbtnJenis1.Checked Then
                'reguler
                strSelect = "select a.`trno`,a.type,a.`trdate`,a.`disc`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal` from trhinvfa a,trdinvfc b  where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch and" & _
               " a.`type_cust`<>'1' AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trdate`,a.`trno`"

            Else
                strSelect = "select a.`trno`,a.type,a.`trdate`,a.`disc`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal` from trhinvfa a,trdinvfc b  where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch and" & _
                " a.`type_cust`='1' AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) "
                If strcust <> "" Then
                    strSelect = strSelect & " AND a.`cd_cust`=@cust"
                End If
                strSelect = strSelect & " order by a.`trdate`,a.`trno`"
            End If
            sSQLCmd = New MySqlCommand(strSelect, sConn)
            sSQLCmd.Parameters.AddWithValue("@branch", strbranch)
            sSQLCmd.Parameters.AddWithValue("@tgl1", tgl1)
            sSQLCmd.Parameters.AddWithValue("@tgl2", tgl2)
            sSQLCmd.Parameters.AddWithValue("@cust", strcust)
            ' Credit-note lines from trdinvfc go through the same amount rule, discount, tax split
            ' and cost lookup as invoice lines. They are added to the summary with the same sign,
            ' not subtracted.
            Reader = sSQLCmd.ExecuteReader

            While Reader.Read
                tgl = Reader.GetDateTime("trdate")
                type = IIf(IsDBNull(Reader.Item("type")), "", Reader.Item("type"))
                Product1 = IIf(IsDBNull(Reader.Item("product")), "", Reader.Item("product"))
                Product = Product1
                qty = IIf(IsDBNull(Reader.Item("qty")), 0, Reader.Item("qty"))
                diskon = IIf(IsDBNull(Reader.Item("disc")), 0, Reader.Item("disc"))
                disca = IIf(IsDBNull(Reader.Item("disca")), 0, Reader.Item("disca"))
                hrg = IIf(IsDBNull(Reader.Item("price")), 0, Reader.Item("price"))
                hrg_modal = IIf(IsDBNull(Reader.Item("harga_modal")), 0, Reader.Item("harga_modal"))
                If type = "014" Then
                    If qty <> 0 And hrg <> 0 Then
                        total = (qty * hrg) - disca
                    Else
                        total = hrg - disca
                    End If
                Else
                    total = (qty * hrg) - disca
                End If
                If diskon > 0 Then
                    total = total - ((diskon / 100) * total)

                End If
                total_ppn = total
                total = total / 1.1

                'Cari Harga Modal yang terdekat
                harga_modal = 0
                If hrg_modal <= 0 Then
                    Try
                        For Each Dtrowprc As DataRow In DtProductPrc.Select("product='" & Product1 & "'", "product,tgl")

                            stc = tgl.ToString("yyyyMMdd")
                            If stc = Dtrowprc(1) Then
                                harga_modal = Dtrowprc(2)
                                Exit For
                            ElseIf stc > Dtrowprc(1) Then
                                harga_modal = Dtrowprc(2)
                            ElseIf stc < Dtrowprc(1) Then
                                Exit For
                            End If
                        Next

                    Catch ex As Exception

                    End Try
                Else
                    harga_modal = hrg_modal
                End If

                nilaippn = qty * harga_modal
                total_modal = nilaippn
                nilaippn = nilaippn / 1.1
                isBaru = False
                For Each Dtrow In DSLapPenjualan1.Tables("DtSumJualN").Select("product='" & Product1.Trim & "'", "product")
                    isBaru = True
                    With Dtrow
                        .Item(9) += qty
                        .Item(10) += total
                        .Item(11) += (total_ppn - total)
                        .Item(12) += nilaippn
                        .Item(13) += (total_modal - nilaippn)
                        Exit For
                    End With
                Next
                If isBaru = False Then
                    drnew = DSLapPenjualan1.Tables("DtSumJualN").NewRow
                    drnew(0) = strcompany
                    drnew(1) = strperiod
                    drnew(2) = CboBra.Text
                    drnew(6) = 0

                    drnew(3) = Product1
                    drnew(4) = Product


                    drnew(9) = qty
                    drnew(10) = total
                    drnew(11) = (total_ppn - total)
                    drnew(12) = nilaippn
                    drnew(13) = (total_modal - nilaippn)
                    DSLapPenjualan1.Tables("DtSumJualN").Rows.Add(drnew)

                End If

            End While
            Reader.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Reached after success and after a shown error alike, so the connection is closed in both
        ' cases.
        sConn.Close()

    End Sub
    ''' <summary>
    ''' The regular mode uses no customer choice, so the customer combo and its label are hidden and
    ''' ChkServer is shown.
    ''' </summary>
    Private Sub RbtnJenis1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbtnJenis1.CheckedChanged
        Label5.Visible = False
        CboBra1.Visible = False
        ChkServer.Visible = True
    End Sub

    ''' <summary>
    ''' The cash-customer mode shows CboBra1 and its label, whose text backup_P_InvNew turns into a
    ''' customer filter, and hides ChkServer.
    ''' </summary>
    Private Sub RbtnJenis2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbtnJenis2.CheckedChanged
        Label5.Visible = True
        CboBra1.Visible = True
        ChkServer.Visible = False
    End Sub


End Class
