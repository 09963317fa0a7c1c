' Posts stock-out movements for one branch into the DtPersediaanGlobal table of DSLapInventory1,
' keeping one row per product code. P_keluarNew reads two result sets in turn on one MySQL
' connection: first rows from trhsinfa/trdsinfa with jenis_sin '1', then invoice rows from
' trhinvfa/trdinvfa. Each source row is matched to an existing table row by trimmed product code,
' or added as a new row. Its quantity and value go to the opening columns when dated before
' DTPTgl1, otherwise to the in-range movement columns, and the balance columns 15 and 16 are then
' recomputed.
Partial Public Class FrmInvPersediaanPrint
    Inherits System.Windows.Forms.Form

#Region "Deklarasi"
#End Region

    Public Sub P_keluarNew(strbranch As String)
        Dim strSQL As String
        Dim cn As New MySql.Data.MySqlClient.MySqlConnection
        cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim stt, sdate, edate As String
        Dim hrg As Decimal
        Dim tglperiod As Date
        sdate = DTPTgl1.Value.ToString("yyyy-MM-dd")
        ' Column 1 of the selected period row must hold a value CDate can parse, or the conversion
        ' throws before the Try block and the method fails without the error message.
        tglperiod = CDate(CboPeriod.ActiveRow.Cells(1).Value)
        stt = tglperiod.ToString("yyyy-MM-dd")
        ' The query start is the earlier of the period date and DTPTgl1, so rows between the two
        ' are still read; they later reduce the opening columns instead of the movement columns.
        ' Example: period 2024-01-01 and DTPTgl1 2024-01-15 give stt 2024-01-01.
        If tglperiod.Date > DTPTgl1.Value.Date Then
            stt = DTPTgl1.Value.ToString("yyyy-MM-dd")
        End If

        edate = DTPTgl2.Value.ToString("yyyy-MM-dd")

        Try
            cn.Open()

            ' Takes detail rows of jenis_sin '1' whose product category is not 3, and joins the
            ' supplier's category by branch and cd_to; kdsupp is empty when no supplier matches.
            ' Dates are passed as yyyy-MM-dd strings, and the result is ordered by transaction
            ' number, then product description.
            strSQL = "select a.`trdate`,a.`type`,d.category,b.`product`,b.`qty`,c.`desc`,b.price from trhsinfa a left join master_supplier d on (a.`branch`=d.`branch` and a.cd_to=d.code),trdsinfa b,master_product c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`<>3 AND a.`jenis_sin`='1' AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @stt AND @edate) " &
                     "order by a.`trno`,c.`desc`"


            Dim Cmd As New MySql.Data.MySqlClient.MySqlCommand(strSQL, cn)
            Cmd.Parameters.AddWithValue("@branch", strbranch)
            Cmd.Parameters.AddWithValue("@stt", stt)
            Cmd.Parameters.AddWithValue("@edate", edate)
            Dim dr1 As MySql.Data.MySqlClient.MySqlDataReader
            dr1 = Cmd.ExecuteReader

            Do While dr1.Read()
                Dim kdsupp, kobr, jenis, prdcd, nmprd As String
                Dim tgltrans As Date
                Dim qty As Decimal

                tgltrans = dr1.GetDateTime("trdate")

                ' kdsupp holds the joined supplier category, not the supplier code. It is compared
                ' with strkdsuppliercab below to route type 001 rows.
                kdsupp = IIf(IsDBNull(dr1("category")) = True, "", dr1("category"))

                jenis = IIf(IsDBNull(dr1("type")) = True, "", dr1("type"))

                prdcd = IIf(IsDBNull(dr1("product")) = True, "", dr1("product"))

                nmprd = IIf(IsDBNull(dr1("desc")) = True, "", dr1("desc"))


                qty = IIf(IsDBNull(dr1("qty")) = True, 0, dr1("qty"))

                hrg = 0
                ' Rows dated before 20140401 are priced from DtProductPrc; later rows use the
                ' detail line's own price column. The yyyyMMdd form lets a plain string comparison
                ' order the dates.
                If tgltrans.ToString("yyyyMMdd") < "20140401" Then
                    Try
                        Dim dimana() As System.Data.DataRow
                        ' Filters price history to this product, sorted by date column tgl; quotes
                        ' are doubled so the filter expression stays valid.
                        dimana = DtProductPrc.Select("product='" & prdcd.Replace("'", "''") & "'", "product,tgl")

                        ' Keeps the latest price dated on or before the transaction. An equal date
                        ' wins at once, and the first later date stops the scan. Example: prices
                        ' 100 at 20140101 and 120 at 20140215, transaction 20140301 → 120. If the
                        ' transaction predates every entry, hrg stays 0.
                        For Each dr In dimana
                            If tgltrans.ToString("yyyyMMdd") = dr(1) Then
                                hrg = CDec(dr(2))
                                Exit For
                            ElseIf tgltrans.ToString("yyyyMMdd") > dr(1) Then
                                hrg = CDec(dr(2))
                            ElseIf tgltrans.ToString("yyyyMMdd") < dr(1) Then
                                Exit For
                            End If
                        Next
                    Catch ex As Exception

                    End Try
                Else
                    hrg = IIf(IsDBNull(dr1("price")) = True, 0, dr1("price"))
                End If
                Select Case jenis
                    ' Only in this group can a row land in columns 23/24 instead of 13/14. Types
                    ' 001 (when kdsupp equals strkdsuppliercab) and 006 do so.
                    Case "001", "003", "005", "006", "007"
                        Dim found As Boolean
                        found = False
                        ' Linear search over all rows; only the first row whose trimmed column 3
                        ' equals the product code is updated.
                        For Each dr As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                            If dr(3).ToString.Trim = prdcd.Trim Then
                                found = True


                                ' Movements dated before DTPTgl1 lower the opening quantity (5)
                                ' and value (6). Example: qty 4 at price 110 subtracts 4 from
                                ' column 5 and 4*110/1.1 = 400 from column 6.
                                If tgltrans < DTPTgl1.Value.Date Then
                                    dr(5) -= qty
                                    dr(6) -= qty * hrg / 1.1
                                Else
                                    If (jenis = "001" And kdsupp = strkdsuppliercab) Or jenis = "006" Then
                                        dr(23) += qty
                                        dr(24) += qty * hrg / 1.1
                                    Else
                                        dr(13) += qty
                                        dr(14) += qty * hrg / 1.1
                                    End If

                                End If
                                ' Balance is recomputed after every change: quantity columns 5, 7,
                                ' 9 and 21 minus 11, 13 and 23. Column 16 repeats this with each
                                ' paired value column one index higher.
                                dr(15) = dr(5) + dr(7) + dr(9) + dr(21) - (dr(11) + dr(13) + dr(23))
                                dr(16) = dr(6) + dr(8) + dr(10) + dr(22) - (dr(12) + dr(14) + dr(24))
                                Exit For
                            End If
                        Next
                        ' No row exists yet for this product, so a new one is built with the
                        ' company, period, branch text and column 18 set to 0. The same posting
                        ' rules as above are applied before the row is added.
                        If found = False Then
                            Dim drinsert As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow()
                            drinsert(0) = strcompany
                            drinsert(1) = strperiod
                            drinsert(2) = CboBra.Text
                            drinsert(18) = 0
                            drinsert(3) = prdcd
                            drinsert(4) = nmprd
                            If tgltrans < DTPTgl1.Value.Date Then
                                drinsert(5) -= qty
                                drinsert(6) -= qty * hrg / 1.1
                            Else
                                If (jenis = "001" And kdsupp = strkdsuppliercab) Or jenis = "006" Then
                                    drinsert(23) += qty
                                    drinsert(24) += qty * hrg / 1.1
                                Else
                                    drinsert(13) += qty
                                    drinsert(14) += qty * hrg / 1.1
                                End If

                            End If
                            drinsert(15) = drinsert(5) + drinsert(7) + drinsert(9) + drinsert(21) - (drinsert(11) + drinsert(13) + drinsert(23))
                            drinsert(16) = drinsert(6) + drinsert(8) + drinsert(10) + drinsert(22) - (drinsert(12) + drinsert(14) + drinsert(24))
                            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drinsert)
                        End If


                    ' Every other type posts in-range movements only to 13/14, never to 23/24.
                    Case Else
                        Dim found As Boolean
                        found = False
                        For Each dr As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                            If dr(3).ToString.Trim = prdcd.Trim Then
                                found = True
                                If tgltrans < DTPTgl1.Value.Date Then
                                    dr(5) -= qty
                                    dr(6) -= qty * hrg / 1.1
                                Else
                                    dr(13) += qty
                                    dr(14) += qty * hrg / 1.1
                                End If
                                dr(15) = dr(5) + dr(7) + dr(9) + dr(21) - (dr(11) + dr(13) + dr(23))
                                dr(16) = dr(6) + dr(8) + dr(10) + dr(22) - (dr(12) + dr(14) + dr(24))
                                Exit For
                            End If
                        Next
                        If found = False Then
                            Dim drinsert As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow()
                            drinsert(0) = strcompany
                            drinsert(1) = strperiod
                            drinsert(2) = CboBra.Text
                            drinsert(18) = 0
                            drinsert(3) = prdcd
                            drinsert(4) = nmprd

                            If tgltrans < DTPTgl1.Value.Date Then
                                drinsert(5) -= qty
                                drinsert(6) -= qty * hrg / 1.1
                            Else
                                drinsert(13) += qty
                                drinsert(14) += qty * hrg / 1.1
                            End If
                            drinsert(15) = drinsert(5) + drinsert(7) + drinsert(9) + drinsert(21) - (drinsert(11) + drinsert(13) + drinsert(23))
                            drinsert(16) = drinsert(6) + drinsert(8) + drinsert(10) + drinsert(22) - (drinsert(12) + drinsert(14) + drinsert(24))
                            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drinsert)
                        End If

                End Select
            Loop
            ' The reader must be closed before the next command runs on the same connection,
            ' because the MySQL connector allows one open reader per connection.
            dr1.Close()

            ' Reads invoice detail lines for the same branch and date range. This query has no
            ' product category filter, unlike the first one.
            strSQL = "select a.`trdate`,a.`type`,a.`disc` as `disc`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal`,c.`desc` from trhinvfa a,trdinvfa b,master_product c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @stt AND @edate) " &
                     "order by a.`trno`,c.`desc`"


            Cmd = New MySql.Data.MySqlClient.MySqlCommand(strSQL, cn)
            Cmd.Parameters.AddWithValue("@branch", strbranch)
            Cmd.Parameters.AddWithValue("@stt", stt)
            Cmd.Parameters.AddWithValue("@edate", edate)
            dr1 = Cmd.ExecuteReader

            Do While dr1.Read()
                Dim kdsupp, kobr, jenis, prdcd, nmprd, Keterangan As String
                Dim tgltrans As Date
                Dim qty, harga, Disc, disca, harga_modal As Decimal
                Dim discrp As Decimal
                tgltrans = dr1.GetDateTime("trdate")
                prdcd = IIf(IsDBNull(dr1("product")) = True, "", dr1("product"))
                jenis = IIf(IsDBNull(dr1("type")) = True, "", dr1("type"))
                nmprd = IIf(IsDBNull(dr1("desc")) = True, "", dr1("desc"))
                qty = IIf(IsDBNull(dr1("qty")) = True, 0, dr1("qty"))
                Disc = IIf(IsDBNull(dr1("disc")) = True, 0, dr1("disc"))
                disca = IIf(IsDBNull(dr1("disca")) = True, 0, dr1("disca"))
                harga = IIf(IsDBNull(dr1("price")) = True, 0, dr1("price"))
                harga_modal = IIf(IsDBNull(dr1("harga_modal")) = True, 0, dr1("harga_modal"))

                hrg = 0
                ' A positive harga_modal on the line is used directly as the unit price. Otherwise
                ' the price comes from the same DtProductPrc history lookup as the first pass,
                ' whatever the transaction date.
                If harga_modal <= 0 Then
                    Try
                        Dim dimana() As System.Data.DataRow
                        dimana = DtProductPrc.Select("product='" & prdcd.Replace("'", "''") & "'", "product,tgl")

                        For Each dr In dimana
                            If tgltrans.ToString("yyyyMMdd") = dr(1) Then
                                hrg = CDec(dr(2))
                                Exit For
                            ElseIf tgltrans.ToString("yyyyMMdd") > dr(1) Then
                                hrg = CDec(dr(2))
                            ElseIf tgltrans.ToString("yyyyMMdd") < dr(1) Then
                                Exit For
                            End If
                        Next
                    Catch ex As Exception

                    End Try
                Else
                    hrg = harga_modal
                End If

                ' Value posted for this line. Example: qty 5 and harga_modal 110 give 5*110/1.1 =
                ' 500.
                Dim harga_nrml As Decimal = qty * hrg / 1.1

                Dim found As Boolean
                found = False
                For Each dr As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If dr(3).ToString.Trim = prdcd.ToString.Trim Then
                        found = True
                        If tgltrans < DTPTgl1.Value.Date Then
                            Select Case jenis
                                ' Before DTPTgl1, types from "007" to "011" (compared as strings)
                                ' and 013 leave the opening columns untouched; all other types
                                ' reduce them.
                                Case "007" To "011", "013"

                                Case Else
                                    dr(5) -= qty
                                    dr(6) -= harga_nrml
                            End Select


                        Else
                            ' In range, type 005 goes to columns 23/24 and every other type to
                            ' 11/12.
                            If jenis = "005" Then
                                dr(23) += qty
                                dr(24) += harga_nrml
                            Else
                                dr(11) += qty
                                dr(12) += harga_nrml
                            End If

                            ' Types 007–011 and 013 are also taken off 13/14 after being added to
                            ' 11/12, so their net effect on the balance columns is zero. Example:
                            ' qty 5 adds 5 to column 11 and subtracts 5 from column 13, leaving
                            ' column 15 unchanged.
                            Select Case jenis
                                Case "007" To "011", "013"
                                    dr(13) -= qty
                                    dr(14) -= harga_nrml
                            End Select

                        End If
                        dr(15) = dr(5) + dr(7) + dr(9) + dr(21) - (dr(11) + dr(13) + dr(23))
                        dr(16) = dr(6) + dr(8) + dr(10) + dr(22) - (dr(12) + dr(14) + dr(24))
                        Exit For
                    End If
                Next

                ' A new row gets the same header values and the same posting rules as the matched
                ' case.
                If found = False Then
                    Dim drinsert As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow()
                    drinsert(0) = strcompany
                    drinsert(1) = strperiod
                    drinsert(2) = CboBra.Text
                    drinsert(18) = 0
                    drinsert(3) = prdcd
                    drinsert(4) = nmprd

                    If tgltrans < DTPTgl1.Value.Date Then
                        Select Case jenis
                            Case "007" To "011", "013"

                            Case Else
                                drinsert(5) -= qty
                                drinsert(6) -= harga_nrml
                        End Select
                    Else
                        If jenis = "005" Then
                            drinsert(23) += qty
                            drinsert(24) += harga_nrml
                        Else
                            drinsert(11) += qty
                            drinsert(12) += harga_nrml
                        End If

                        Select Case jenis
                            Case "007" To "011", "013"
                                drinsert(13) -= qty
                                drinsert(14) -= harga_nrml
                        End Select

                    End If

                    drinsert(15) = drinsert(5) + drinsert(7) + drinsert(9) + drinsert(21) - (drinsert(11) + drinsert(13) + drinsert(23))
                    drinsert(16) = drinsert(6) + drinsert(8) + drinsert(10) + drinsert(22) - (drinsert(12) + drinsert(14) + drinsert(24))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drinsert)
                End If
            Loop
            dr1.Close()

        Catch ex As Exception
            ' Any failure in either pass stops processing and is shown in a message box. Rows
            ' posted before the error stay in the table.
            MessageBox.Show("Error Code " & ex.Message)
        End Try

        ' Runs whether or not an error occurred. A reader still open after an exception is not
        ' closed separately before this.
        cn.Close()
    End Sub

End Class
