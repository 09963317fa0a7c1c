' Builds a branch sales report from MySQL invoice tables and shows it in the form's report viewer.
' Printcabang reads the form's filters: a date range, an optional invoice-number range, an
' optional customer, the goods and service checkboxes, and the GLOBAL or DETAIL layout. From these
' it picks one of several SQL texts and binds the same six named parameters to it. Each result row
' is copied by column index into the DTPenjualan table of a new DSLapPenjualan, with sales codes
' translated through DtSales. The filled dataset and header parameters then go to a per-invoice or
' per-item report, which replaces the viewer's current source.
Imports MySql.Data.MySqlClient
Partial Public Class FrmPjCabangPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one report per call from the current control values and reports failures only through
    ''' message boxes. It reads state set elsewhere: the connection settings passed to F_con,
    ''' strgbra for the branch filter, strnmcode for invoice prefixes, intPrint for the viewer
    ''' buttons, and the DtCbg and DtSales tables for customer and sales-code lookups.
    ''' </summary>
    Private Sub Printcabang()
        Dim conn As New MySqlConnection
        ' The wait cursor is set first, so each path that leaves the method must reset it to
        ' Cursors.Default. The early exit for no type checked, both report branches and the
        ' fallback message branch all do so.
        Cursor = Cursors.WaitCursor
        Dim da As MySqlDataAdapter
        Dim DSPrint As DSLapPenjualan
        ' n walks DtCbg and XIP walks DtSales in the lookup loops below.
        Dim n, XIP As Integer
        Dim TMc, TTc, TDisca, TTagihanC, StrQry, StrQry1, tpel As String
        tpel = ""
        StrQry1 = ""
        ' The connection object comes from F_con with the stored server, user, password and
        ' database names. Each report branch calls Open on it inside its Try and Close after it.
        conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' A new dataset is made on each call, so rows from an earlier report do not carry over
        ' into the next one.
        DSPrint = New DSLapPenjualan


        ' Both picker values become yyyy-MM-dd text and are sent as @tglA and @tglB. SQL BETWEEN
        ' includes both ends, so invoices dated on the first and the last chosen day are kept.
        TMc = DTpTglA.Value.ToString("yyyy-MM-dd")
        TTc = DTpTglB.Value.ToString("yyyy-MM-dd")
        ' At least one item type must be checked. With neither, a message is shown, the cursor is
        ' reset and the method leaves before any query is built.
        If ChkFisik.Checked = False And ChkSev.Checked = False Then
            MessageBox.Show("Tidak ada jenis barang yg dipilih")
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' Finds the code (column 1) for the customer name shown in CboPlg (column 0), and this
        ' code becomes @cabang. If no row matches, StrCabang stays empty.
        StrCabang = ""
        ' Rows are scanned in table order and the loop stops at the first matching name, so if two
        ' rows share a name, the earlier row's code is used.
        For n = 0 To DtCbg.Rows.Count - 1
            If CboPlg.Text = DtCbg.Rows(n).Item(0) Then
                StrCabang = DtCbg.Rows(n).Item(1)
                Exit For
            End If
        Next

        ' The layout text decides the shape of the data. GLOBAL reads one row per invoice header,
        ' DETAIL reads one row per item line, and any other text only shows a message.
        If CboTampilan.Text = "GLOBAL" Then
            Try
                conn.Open()
                ' Four filter cases follow. The invoice range counts only when both boxes have
                ' text, and the customer counts only when CboPlg has text. With neither, only
                ' branch, customer type and date filter the rows; the next case adds the customer
                ' code, the third adds the invoice range and the last adds both. For example, InvA
                ' "100" with InvB empty and no customer falls into this first case, so the lone
                ' number is ignored.
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboPlg.Text.Trim = "" Then
                    tpel = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,"
                    ' The amount column depends on the checkboxes but is always aliased tagihan,
                    ' so the reader loop below reads it by one name. Both checked takes the whole
                    ' tagihan, goods only subtracts tagihan_sev, and service only takes
                    ' tagihan_sev. With tagihan 1000 and tagihan_sev 300, the three choices give
                    ' 1000, 700 and 300.
                    If ChkFisik.Checked = True And ChkSev.Checked = True Then
                        tpel &= "a.`tagihan`,"
                    Else
                        If ChkFisik.Checked = True Then
                            tpel &= "a.`tagihan`-a.`tagihan_sev` as `tagihan`,"
                        End If
                        If ChkSev.Checked = True Then
                            tpel &= "a.`tagihan_sev` as `tagihan`,"
                        End If
                    End If

                    tpel &= "c.`code`,c.`name` as `NmCab`"
                    tpel &= "from trhinvfa a,  master_branch c"
                    ' The join to master_branch matches both the branch and cd_cust against code,
                    ' so each invoice picks up the name of its customer's master_branch row, which
                    ' is read below as NmCab. Invoices with no such row are left out. type_cust
                    ' '1' limits the report to that customer type.
                    tpel &= " where a.`branch` =c.`branch` and a.`branch` = @branch AND a.`type_cust` = '1' AND a.`cd_cust` = c.`code` AND"
                    tpel &= " (a.`trdate` BETWEEN @tglA AND @tglB)  "
                ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                    ' Reached when a customer is chosen but the invoice range is incomplete, so
                    ' only @cabang is added to the date filter.
                    tpel = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,"
                    If ChkFisik.Checked = True And ChkSev.Checked = True Then
                        tpel &= "a.`tagihan`,"
                    Else
                        If ChkFisik.Checked = True Then
                            tpel &= "a.`tagihan`-a.`tagihan_sev` as `tagihan`,"
                        End If
                        If ChkSev.Checked = True Then
                            tpel &= "a.`tagihan_sev` as `tagihan`,"
                        End If
                    End If

                    tpel &= "c.`code`,c.`name` as `NmCab`"
                    tpel &= "from trhinvfa a,  master_branch c"
                    tpel &= " where a.`branch` =c.`branch` and a.`branch`= @branch AND a.`type_cust` = '1' AND a.`cd_cust` = c.`code` AND "
                    tpel &= " (a.`cd_cust`= @cabang AND a.`trdate` BETWEEN @tglA AND @tglB) "
                ElseIf CboPlg.Text.Trim = "" Then
                    ' Reached when both invoice boxes have text and no customer is chosen, so the
                    ' trno range is added instead of @cabang.
                    tpel = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,"
                    If ChkFisik.Checked = True And ChkSev.Checked = True Then
                        tpel &= "a.`tagihan`,"
                    Else
                        If ChkFisik.Checked = True Then
                            tpel &= "a.`tagihan`-a.`tagihan_sev` as `tagihan`,"
                        End If
                        If ChkSev.Checked = True Then
                            tpel &= "a.`tagihan_sev` as `tagihan`,"
                        End If
                    End If

                    tpel &= "c.`code`,c.`name` as `NmCab`"
                    tpel &= "from trhinvfa a,  master_branch c"
                    tpel &= " where a.`branch` =c.`branch` and a.`branch`= @branch AND a.`type_cust` = '1' AND a.`cd_cust` = c.`code` AND"
                    ' Both bounds are inclusive. A range of 100 to 105 keeps invoices 100 and 105
                    ' as well as those between, provided their dates also fall in the date range.
                    tpel &= " (a.`trno` BETWEEN @invA AND @invB) AND "
                    tpel &= " (a.`trdate` BETWEEN @tglA AND @tglB) "
                Else
                    ' Reached only when both invoice boxes and the customer box have text, so all
                    ' three filters apply together.
                    tpel = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,"
                    If ChkFisik.Checked = True And ChkSev.Checked = True Then
                        tpel &= "a.`tagihan`,"
                    Else
                        If ChkFisik.Checked = True Then
                            tpel &= "a.`tagihan`-a.`tagihan_sev` as `tagihan`,"
                        End If
                        If ChkSev.Checked = True Then
                            tpel &= "a.`tagihan_sev` as `tagihan`,"
                        End If
                    End If

                    tpel &= "c.`code`,c.`name` as `NmCab`"
                    tpel &= "from trhinvfa a,  master_branch c"
                    tpel &= " where a.`branch` =c.`branch` and a.`branch`= @branch AND a.`type_cust` = '1' AND a.`cd_cust` = c.`code` AND a.`cd_cust`= @cabang  AND "
                    tpel &= " (a.`trno` BETWEEN @invA AND @invB) AND "
                    tpel &= " (a.`trdate` BETWEEN @tglA AND @tglB) "
                End If


                ' Whichever text was built, the same six values are bound. @cabang carries the
                ' code found in DtCbg, which is empty text when the shown name matched no row.
                Dim cmd As MySqlCommand = New MySqlCommand(tpel, conn)
                cmd.Parameters.AddWithValue("@branch", strgbra)
                cmd.Parameters.AddWithValue("@cabang", StrCabang)
                cmd.Parameters.AddWithValue("@tglA", TMc)
                cmd.Parameters.AddWithValue("@tglB", TTc)
                ' The invoice boxes are bound as typed, without trimming, even in cases whose text
                ' has no trno range.
                cmd.Parameters.AddWithValue("@invA", TBoxInvA.Text)
                cmd.Parameters.AddWithValue("@invB", TBoxInvB.Text)
                Dim dr As MySqlDataReader = cmd.ExecuteReader
                ' Clearing the table before reading keeps the dataset limited to this query's
                ' rows.
                DSPrint.Tables("DTPenjualan").Clear()
                While dr.Read
                    Dim TP As Decimal = 0

                    ' A null trno becomes 0. The shown invoice number is the prefix strnmcode, a
                    ' dot and trno, so with strnmcode "AB" and trno 42 it reads AB.42.
                    Dim trNo As Integer = IIf(IsDBNull(dr.Item("trno")), 0, dr.Item("trno"))
                    Dim invNo As String = strnmcode & "." & trNo
                    Dim trDate As Date = dr.Item("trdate")
                    Dim salesCode As String = IIf(IsDBNull(dr.Item("cd_sales")), "", dr.Item("cd_sales"))
                    Dim branchCode As String = IIf(IsDBNull(dr.Item("branch")), "", dr.Item("branch"))
                    ' branchName and custName both read the NmCab alias, which is the
                    ' master_branch name, so report columns 3 and 23 hold the same text.
                    Dim branchName As String = IIf(IsDBNull(dr.Item("NmCab")), "", dr.Item("NmCab"))
                    ' A null amount counts as 0 here, so it cannot stop the TP sum below from
                    ' being computed.
                    Dim tagihan As Decimal = IIf(IsDBNull(dr.Item("tagihan")), 0, dr.Item("tagihan"))

                    Dim hDisca As Decimal = IIf(IsDBNull(dr.Item("hdisca")), 0, dr.Item("hdisca"))
                    Dim custName As String = IIf(IsDBNull(dr.Item("NmCab")), "", dr.Item("NmCab"))
                    ' TP adds the header discount back to the billed amount, so tagihan 700 with
                    ' hdisca 50 gives TP 750. When TP is 0, as with 0 and 0 or with 100 and -100,
                    ' the GoTo jumps to lanj at the end of the loop body and no row is added for
                    ' that invoice.
                    TP = tagihan + hDisca
                    If TP = 0 Then GoTo lanj

                    ' The raw cd_sales is compared with column 1 of DtSales after trimming both
                    ' sides, and the first hit replaces it with column 0. If nothing matches, the
                    ' raw code stays in the row.
                    For XIP = 0 To DtSales.Rows.Count - 1
                        If salesCode.Trim = DtSales.Rows(XIP).Item(1).ToString.Trim Then
                            salesCode = DtSales.Rows(XIP).Item(0).ToString
                            Exit For
                        End If
                    Next

                    ' DTPenjualan is filled by position, so these indexes must follow that table's
                    ' column order. In GLOBAL, item columns 7 to 12 get empty text or zero, and
                    ' columns 13 to 15 hold the header discount, TP and the billed amount. Columns
                    ' 26 to 31 are not set here.
                    Dim DR1 As DataRow = DSPrint.Tables("DTPenjualan").NewRow
                    DR1(0) = ""
                    DR1(1) = salesCode
                    DR1(2) = ""
                    DR1(3) = branchName
                    DR1(4) = ""
                    DR1(5) = invNo
                    DR1(6) = trDate
                    DR1(7) = ""
                    DR1(8) = ""
                    DR1(9) = 0
                    DR1(10) = 0
                    DR1(11) = 0
                    DR1(12) = 0
                    DR1(13) = hDisca
                    DR1(14) = TP
                    DR1(15) = tagihan
                    DR1(16) = ""
                    DR1(17) = ""
                    DR1(18) = ""
                    DR1(19) = ""
                    DR1(20) = ""
                    DR1(21) = ""
                    DR1(22) = branchCode
                    DR1(23) = custName
                    DR1(24) = ""
                    DR1(25) = 0
                    DR1(32) = trNo


                    ' Only rows that pass the TP check reach this Add.
                    DSPrint.Tables("DTPenjualan").Rows.Add(DR1)
' Target of the GoTo above for headers whose TP is 0; control falls through to the next Read.
lanj:
                End While
                dr.Close()

            Catch myerror As Exception
                ' After a failed open or query, the message is shown but execution carries on past
                ' the Try, so the report is still built from whatever rows were added before the
                ' error.
                MessageBox.Show("Error code " & myerror.Message)
            End Try
            ' Close sits after the Try, so it runs whether the query worked or failed.
            conn.Close()
            ' The GLOBAL report class receives the per-invoice dataset built above.
            Dim tagih As New RPTPjCabangGl
            ' Month, day, hours, minutes and seconds are padded to two digits. For example,
            ' 1:15:07 prints as 011507 and 11:05:07 as 110507.
            Dim STRprinted As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year.ToString & Strings.Right("00" & Now.Month.ToString, 2) & Strings.Right("00" & Now.Day.ToString, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
            ' Turning each picker value into yyyy-MM-dd text and back through CDate drops the time
            ' of day, so the report's date parameters carry dates only.
            Dim dari As Date = CDate(DTpTglA.Value.ToString("yyyy-MM-dd"))
            Dim sampai As Date = CDate(DTpTglB.Value.ToString("yyyy-MM-dd"))
            Dim InvA As String = TBoxInvA.Text
            Dim InvB As String = TBoxInvB.Text
            ' SetDataSource comes before the parameters, and each parameter name passed below must
            ' match one defined in the report.
            tagih.SetDataSource(DSPrint)
            tagih.SetParameterValue("strprinted", STRprinted)
            tagih.SetParameterValue("tglmulai", dari)
            tagih.SetParameterValue("tglAkhir", sampai)
            tagih.SetParameterValue("InvA", InvA)
            tagih.SetParameterValue("InvB", InvB)

            ' JCode gets the same prefix used for the invoice numbers above and then goes to the
            ' report as Jcode.
            JCode = strnmcode
            tagih.SetParameterValue("Jcode", JCode)

            ' The viewer is made visible each time a report is loaded into it.
            CRptV.Visible = True
            ' The viewer's earlier report is disposed only when it is a different object and is
            ' disposable, so repeated runs release old report documents before the new one takes
            ' their place.
            If CRptV.ReportSource IsNot tagih AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = tagih
            ' intPrint 1 shows both the print and export buttons; any other value shows export
            ' only.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = True
                CRptV.ShowPrintButton = False
            End If
            Cursor = Cursors.Default
        ElseIf CboTampilan.Text = "DETAIL" Then
            ' DETAIL runs its own query and loop. Its rows carry item fields, with the header
            ' fields repeated for each item line.
            Try
                conn.Open()
                StrQry1 = ""
                ' Each part joins the invoice header to one item table and yields the same column
                ' list in the same order. trdinvfb maps to_MSISDN to product and Bayar to price,
                ' and the trdinvfb and trdinvfc parts fill colli and location with empty text.
                ' UNION matches columns by position, so any column change must be made in every
                ' part. UNION ALL keeps rows that are identical in every selected column, so two
                ' identical item lines on one invoice both appear. Every part filters on
                ' type_cust = '1'.
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboPlg.Text.Trim = "" Then
                    If ChkFisik.Checked = True And ChkSev.Checked = True Then
                        ' The header fields a.tagihan and a.penerimaan sit beside the item's own
                        ' tagihan, which is aliased tagihanItem so the reader can tell the two
                        ' amounts apart.
                        StrQry1 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrQry1 &= "b.`code`,b.`name`,"
                        StrQry1 &= "c.`product`,c.`colli`,c.`location`,c.`qty`,c.`price`,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem "
                        StrQry1 &= "from trhinvfa a, master_branch b, trdinvfa c"
                        StrQry1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`= @branch AND a.`type_cust` = '1' AND a.`trno` = c.`trno` AND a.`cd_cust` = b.`code` AND (a.`trdate` BETWEEN @tglA AND @tglB)  UNION ALL "

                        StrQry1 &= "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrQry1 &= "b.`code`,b.`name`,"
                        StrQry1 &= "c.to_MSISDN AS product, '' AS colli,'' AS location,c.`qty`,c.Bayar AS price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem "
                        StrQry1 &= "from trhinvfa a, master_branch b, trdinvfb c"
                        StrQry1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`= @branch AND a.`type_cust` = '1' AND a.`trno` = c.`trno` AND a.`cd_cust` = b.`code` AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "

                        StrQry1 &= "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrQry1 &= "b.`code`,b.`name`,"
                        StrQry1 &= "c.product, '' AS colli,'' AS location,c.`qty`,c.price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem "
                        StrQry1 &= "from trhinvfa a, master_branch b, trdinvfc c"
                        ' This last part has no UNION ALL after it, so the text ends as a complete
                        ' statement.
                        StrQry1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`= @branch AND a.`type_cust` = '1' AND a.`trno` = c.`trno` AND a.`cd_cust` = b.`code` AND (a.`trdate` BETWEEN @tglA AND @tglB)"
                    Else

                        ' In this Else exactly one type is checked, so only one of the two blocks
                        ' below runs. The goods select ends with no UNION. The service text starts
                        ' from the empty StrQry1 set above, and its first part is joined to the
                        ' second by UNION ALL.
                        If ChkFisik.Checked = True Then
                            StrQry1 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrQry1 &= "b.`code`,b.`name`,"
                            StrQry1 &= "c.`product`,c.`colli`,c.`location`,c.`qty`,c.`price`,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem "
                            StrQry1 &= "from trhinvfa a, master_branch b, trdinvfa c"
                            StrQry1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`= @branch AND a.`type_cust` = '1' AND a.`trno` = c.`trno` AND a.`cd_cust` = b.`code` AND (a.`trdate` BETWEEN @tglA AND @tglB) "

                        End If
                        If ChkSev.Checked = True Then

                            StrQry1 &= "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrQry1 &= "b.`code`,b.`name`,"
                            StrQry1 &= "c.to_MSISDN AS product, '' AS colli,'' AS location,c.`qty`,c.Bayar AS price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem "
                            StrQry1 &= "from trhinvfa a, master_branch b, trdinvfb c"
                            StrQry1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`= @branch AND a.`type_cust` = '1' AND a.`trno` = c.`trno` AND a.`cd_cust` = b.`code` AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "

                            StrQry1 &= "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrQry1 &= "b.`code`,b.`name`,"
                            StrQry1 &= "c.product, '' AS colli,'' AS location,c.`qty`,c.price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem "
                            StrQry1 &= "from trhinvfa a, master_branch b, trdinvfc c"
                            StrQry1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`= @branch AND a.`type_cust` = '1' AND a.`trno` = c.`trno` AND a.`cd_cust` = b.`code` AND (a.`trdate` BETWEEN @tglA AND @tglB)"

                        End If
                    End If
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboPlg.Text.Trim = "" Then

                    If ChkFisik.Checked = True And ChkSev.Checked = True Then
                        StrQry1 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrQry1 &= "b.`code`,b.`name`,"
                        StrQry1 &= "c.`product`,c.`colli`,c.`location`,c.`qty`,c.`price`,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem "
                        StrQry1 &= "from trhinvfa a, master_branch b, trdinvfa c"
                        StrQry1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`= @branch AND a.`type_cust` = '1' AND a.`trno` = c.`trno` AND a.`cd_cust` = b.`code` AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "

                        StrQry1 &= "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrQry1 &= "b.`code`,b.`name`,"
                        StrQry1 &= "c.to_MSISDN AS product, '' AS colli,'' AS location,c.`qty`,c.Bayar AS price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem "
                        StrQry1 &= "from trhinvfa a, master_branch b, trdinvfb c"
                        StrQry1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`= @branch AND a.`type_cust` = '1' AND a.`trno` = c.`trno` AND a.`cd_cust` = b.`code` AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "

                        StrQry1 &= "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrQry1 &= "b.`code`,b.`name`,"
                        StrQry1 &= "c.product, '' AS colli,'' AS location,c.`qty`,c.price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem "
                        StrQry1 &= "from trhinvfa a, master_branch b, trdinvfc c"
                        StrQry1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`= @branch AND a.`type_cust` = '1' AND a.`trno` = c.`trno` AND a.`cd_cust` = b.`code` AND (a.`trdate` BETWEEN @tglA AND @tglB)"

                    Else

                        If ChkFisik.Checked = True Then
                            StrQry1 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrQry1 &= "b.`code`,b.`name`,"
                            StrQry1 &= "c.`product`,c.`colli`,c.`location`,c.`qty`,c.`price`,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem "
                            StrQry1 &= "from trhinvfa a, master_branch b, trdinvfa c"
                            StrQry1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`= @branch AND a.`type_cust` = '1' AND a.`trno` = c.`trno` AND a.`cd_cust` = b.`code` AND (a.`trdate` BETWEEN @tglA AND @tglB) "

                        End If
                        If ChkSev.Checked = True Then

                            StrQry1 &= "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrQry1 &= "b.`code`,b.`name`,"
                            StrQry1 &= "c.to_MSISDN AS product, '' AS colli,'' AS location,c.`qty`,c.Bayar AS price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem "
                            StrQry1 &= "from trhinvfa a, master_branch b, trdinvfb c"
                            StrQry1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`= @branch AND a.`type_cust` = '1' AND a.`trno` = c.`trno` AND a.`cd_cust` = b.`code` AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "

                            StrQry1 &= "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrQry1 &= "b.`code`,b.`name`,"
                            StrQry1 &= "c.product, '' AS colli,'' AS location,c.`qty`,c.price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem "
                            StrQry1 &= "from trhinvfa a, master_branch b, trdinvfc c"
                            StrQry1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`= @branch AND a.`type_cust` = '1' AND a.`trno` = c.`trno` AND a.`cd_cust` = b.`code` AND (a.`trdate` BETWEEN @tglA AND @tglB)"

                        End If
                    End If
                ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                    ' Customer chosen with an incomplete invoice range: every part adds a.cd_cust
                    ' = @cabang to its filter.
                    If ChkFisik.Checked = True And ChkSev.Checked = True Then
                        StrQry1 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrQry1 &= "b.`code`,b.`name`,"
                        StrQry1 &= "c.`product`,c.`colli`,c.`location`,c.`qty`,c.`price`,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem "
                        StrQry1 &= "from trhinvfa a, master_branch b, trdinvfa c"
                        StrQry1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`= @branch AND a.`type_cust` = '1' AND a.`trno` = c.`trno` AND a.`cd_cust` = b.`code` AND a.`cd_cust`= @cabang AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "

                        StrQry1 &= "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrQry1 &= "b.`code`,b.`name`,"
                        StrQry1 &= "c.to_MSISDN AS product, '' AS colli,'' AS location,c.`qty`,c.Bayar AS price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem "
                        StrQry1 &= "from trhinvfa a, master_branch b, trdinvfb c"
                        StrQry1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`= @branch AND a.`type_cust` = '1' AND a.`trno` = c.`trno` AND a.`cd_cust` = b.`code` AND a.`cd_cust`= @cabang AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "

                        StrQry1 &= "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrQry1 &= "b.`code`,b.`name`,"
                        StrQry1 &= "c.product, '' AS colli,'' AS location,c.`qty`,c.price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem "
                        StrQry1 &= "from trhinvfa a, master_branch b, trdinvfc c"
                        StrQry1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`= @branch AND a.`type_cust` = '1' AND a.`trno` = c.`trno` AND a.`cd_cust` = b.`code` AND a.`cd_cust`= @cabang AND (a.`trdate` BETWEEN @tglA AND @tglB)"

                    Else

                        If ChkFisik.Checked = True Then
                            StrQry1 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrQry1 &= "b.`code`,b.`name`,"
                            StrQry1 &= "c.`product`,c.`colli`,c.`location`,c.`qty`,c.`price`,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem "
                            StrQry1 &= "from trhinvfa a, master_branch b, trdinvfa c"
                            StrQry1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`= @branch AND a.`type_cust` = '1' AND a.`trno` = c.`trno` AND a.`cd_cust` = b.`code` AND a.`cd_cust`= @cabang AND (a.`trdate` BETWEEN @tglA AND @tglB) "

                        End If
                        If ChkSev.Checked = True Then

                            StrQry1 &= "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrQry1 &= "b.`code`,b.`name`,"
                            StrQry1 &= "c.to_MSISDN AS product, '' AS colli,'' AS location,c.`qty`,c.Bayar AS price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem "
                            StrQry1 &= "from trhinvfa a, master_branch b, trdinvfb c"
                            StrQry1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`= @branch AND a.`type_cust` = '1' AND a.`trno` = c.`trno` AND a.`cd_cust` = b.`code` AND a.`cd_cust`= @cabang AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "

                            StrQry1 &= "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrQry1 &= "b.`code`,b.`name`,"
                            StrQry1 &= "c.product, '' AS colli,'' AS location,c.`qty`,c.price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem "
                            StrQry1 &= "from trhinvfa a, master_branch b, trdinvfc c"
                            StrQry1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`= @branch AND a.`type_cust` = '1' AND a.`trno` = c.`trno` AND a.`cd_cust` = b.`code` AND a.`cd_cust`= @cabang AND (a.`trdate` BETWEEN @tglA AND @tglB)"

                        End If
                    End If
                ElseIf CboPlg.Text.Trim = "" Then
                    ' Both invoice boxes filled and no customer: every part adds the trno range to
                    ' its filter.
                    If ChkFisik.Checked = True And ChkSev.Checked = True Then
                        StrQry1 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrQry1 &= "b.`code`,b.`name`,"
                        StrQry1 &= "c.`product`,c.`colli`,c.`location`,c.`qty`,c.`price`,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem "
                        StrQry1 &= "from trhinvfa a, master_branch b, trdinvfa c"
                        StrQry1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`= @branch AND a.`type_cust` = '1' AND a.`trno` = c.`trno` AND a.`cd_cust` = b.`code` AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "

                        StrQry1 &= "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrQry1 &= "b.`code`,b.`name`,"
                        StrQry1 &= "c.to_MSISDN AS product, '' AS colli,'' AS location,c.`qty`,c.Bayar AS price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem "
                        StrQry1 &= "from trhinvfa a, master_branch b, trdinvfb c"
                        StrQry1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`= @branch AND a.`type_cust` = '1' AND a.`trno` = c.`trno` AND a.`cd_cust` = b.`code` AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "

                        StrQry1 &= "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrQry1 &= "b.`code`,b.`name`,"
                        StrQry1 &= "c.product, '' AS colli,'' AS location,c.`qty`,c.price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem "
                        StrQry1 &= "from trhinvfa a, master_branch b, trdinvfc c"
                        StrQry1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`= @branch AND a.`type_cust` = '1' AND a.`trno` = c.`trno` AND a.`cd_cust` = b.`code` AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tglA AND @tglB)"

                    Else

                        If ChkFisik.Checked = True Then
                            StrQry1 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrQry1 &= "b.`code`,b.`name`,"
                            StrQry1 &= "c.`product`,c.`colli`,c.`location`,c.`qty`,c.`price`,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem "
                            StrQry1 &= "from trhinvfa a, master_branch b, trdinvfa c"
                            StrQry1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`= @branch AND a.`type_cust` = '1' AND a.`trno` = c.`trno` AND a.`cd_cust` = b.`code` AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tglA AND @tglB) "

                        End If
                        If ChkSev.Checked = True Then

                            StrQry1 &= "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrQry1 &= "b.`code`,b.`name`,"
                            StrQry1 &= "c.to_MSISDN AS product, '' AS colli,'' AS location,c.`qty`,c.Bayar AS price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem "
                            StrQry1 &= "from trhinvfa a, master_branch b, trdinvfb c"
                            StrQry1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`= @branch AND a.`type_cust` = '1' AND a.`trno` = c.`trno` AND a.`cd_cust` = b.`code` AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "

                            StrQry1 &= "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrQry1 &= "b.`code`,b.`name`,"
                            StrQry1 &= "c.product, '' AS colli,'' AS location,c.`qty`,c.price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem "
                            StrQry1 &= "from trhinvfa a, master_branch b, trdinvfc c"
                            StrQry1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`= @branch AND a.`type_cust` = '1' AND a.`trno` = c.`trno` AND a.`cd_cust` = b.`code` AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tglA AND @tglB)"

                        End If
                    End If
                Else
                    ' Customer and both invoice boxes filled: every part carries both the @cabang
                    ' and the trno filters.
                    If ChkFisik.Checked = True And ChkSev.Checked = True Then
                        StrQry1 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrQry1 &= "b.`code`,b.`name`,"
                        StrQry1 &= "c.`product`,c.`colli`,c.`location`,c.`qty`,c.`price`,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem "
                        StrQry1 &= "from trhinvfa a, master_branch b, trdinvfa c"
                        StrQry1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`= @branch AND a.`type_cust` = '1' AND a.`trno` = c.`trno` AND a.`cd_cust` = b.`code` AND a.`cd_cust`= @cabang AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "

                        StrQry1 &= "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrQry1 &= "b.`code`,b.`name`,"
                        StrQry1 &= "c.to_MSISDN AS product, '' AS colli,'' AS location,c.`qty`,c.Bayar AS price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem "
                        StrQry1 &= "from trhinvfa a, master_branch b, trdinvfb c"
                        StrQry1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`= @branch AND a.`type_cust` = '1' AND a.`trno` = c.`trno` AND a.`cd_cust` = b.`code` AND a.`cd_cust`= @cabang AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "

                        StrQry1 &= "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrQry1 &= "b.`code`,b.`name`,"
                        StrQry1 &= "c.product, '' AS colli,'' AS location,c.`qty`,c.price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem "
                        StrQry1 &= "from trhinvfa a, master_branch b, trdinvfc c"
                        StrQry1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`= @branch AND a.`type_cust` = '1' AND a.`trno` = c.`trno` AND a.`cd_cust` = b.`code` AND a.`cd_cust`= @cabang AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tglA AND @tglB)"

                    Else

                        If ChkFisik.Checked = True Then
                            StrQry1 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrQry1 &= "b.`code`,b.`name`,"
                            StrQry1 &= "c.`product`,c.`colli`,c.`location`,c.`qty`,c.`price`,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem "
                            StrQry1 &= "from trhinvfa a, master_branch b, trdinvfa c"
                            StrQry1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`= @branch AND a.`type_cust` = '1' AND a.`trno` = c.`trno` AND a.`cd_cust` = b.`code` AND a.`cd_cust`= @cabang AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tglA AND @tglB) "

                        End If
                        If ChkSev.Checked = True Then

                            StrQry1 &= "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrQry1 &= "b.`code`,b.`name`,"
                            StrQry1 &= "c.to_MSISDN AS product, '' AS colli,'' AS location,c.`qty`,c.Bayar AS price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem "
                            StrQry1 &= "from trhinvfa a, master_branch b, trdinvfb c"
                            StrQry1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`= @branch AND a.`type_cust` = '1' AND a.`trno` = c.`trno` AND a.`cd_cust` = b.`code` AND a.`cd_cust`= @cabang AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "

                            StrQry1 &= "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrQry1 &= "b.`code`,b.`name`,"
                            StrQry1 &= "c.product, '' AS colli,'' AS location,c.`qty`,c.price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem "
                            StrQry1 &= "from trhinvfa a, master_branch b, trdinvfc c"
                            StrQry1 &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`= @branch AND a.`type_cust` = '1' AND a.`trno` = c.`trno` AND a.`cd_cust` = b.`code` AND a.`cd_cust`= @cabang AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tglA AND @tglB)"

                        End If
                    End If
                End If
                ' The same six values are bound as in GLOBAL, whichever parts the text holds.
                Dim cmd1 As MySqlCommand = New MySqlCommand(StrQry1, conn)
                cmd1.Parameters.AddWithValue("@branch", strgbra)
                cmd1.Parameters.AddWithValue("@cabang", StrCabang)
                cmd1.Parameters.AddWithValue("@tglA", TMc)
                cmd1.Parameters.AddWithValue("@tglB", TTc)
                cmd1.Parameters.AddWithValue("@invA", TBoxInvA.Text)
                cmd1.Parameters.AddWithValue("@invB", TBoxInvB.Text)
                ' The reader walks the whole UNION result. No ORDER BY is given, so rows come in
                ' whatever order MySQL returns them.
                Dim dr1 As MySqlDataReader = cmd1.ExecuteReader
                DSPrint.Tables("DTPenjualan").Clear()
                While dr1.Read

                    ' Invoice numbers are built as in GLOBAL: prefix, a dot, then trno, with a
                    ' null trno read as 0.
                    Dim trNo1 As Integer = IIf(IsDBNull(dr1.Item("trno")), 0, dr1.Item("trno"))
                    Dim invNo1 As String = strnmcode & "." & trNo1
                    Dim trDate1 As Date = dr1.Item("trdate")
                    Dim salesCode1 As String = IIf(IsDBNull(dr1.Item("cd_sales")), "", dr1.Item("cd_sales"))
                    Dim branchCode1 As String = IIf(IsDBNull(dr1.Item("branch")), "", dr1.Item("branch"))
                    ' branchName1 and custName1 both read b.name from master_branch, so they hold
                    ' the same text, as in GLOBAL.
                    Dim branchName1 As String = IIf(IsDBNull(dr1.Item("name")), "", dr1.Item("name"))
                    Dim tagihan1 As Decimal = IIf(IsDBNull(dr1.Item("tagihan")), 0, dr1.Item("tagihan"))
                    Dim hDisca1 As Decimal = IIf(IsDBNull(dr1.Item("hdisca")), 0, dr1.Item("hdisca"))
                    Dim penerimaan As Decimal = IIf(IsDBNull(dr1.Item("penerimaan")), 0, dr1.Item("penerimaan"))
                    Dim custName1 As String = IIf(IsDBNull(dr1.Item("name")), "", dr1.Item("name"))
                    ' TP, tagihan1 and hDisca1 come from the header, so an invoice with three item
                    ' lines gives three rows carrying the same three amounts. Unlike GLOBAL, a TP
                    ' of 0 does not skip the row.
                    Dim TP = tagihan1 + hDisca1
                    ' product is c.product, or to_MSISDN in the trdinvfb part. Colli is empty text
                    ' for trdinvfb and trdinvfc lines, and a null in any of these fields becomes
                    ' empty text or 0.
                    Dim Item1 As String = IIf(IsDBNull(dr1.Item("product")), "", dr1.Item("product"))
                    Dim Colli1 As String = IIf(IsDBNull(dr1.Item("Colli")), "", dr1.Item("Colli"))
                    Dim Qty1 As Decimal = IIf(IsDBNull(dr1.Item("qty")), 0, dr1.Item("qty"))
                    Dim Hrg1 As Decimal = IIf(IsDBNull(dr1.Item("price")), 0, dr1.Item("price"))
                    ' Disch is the item line's own disca and is separate from the header discount
                    ' hDisca1. Ttgh is the line's tagihanItem amount.
                    Dim Disch As Decimal = IIf(IsDBNull(dr1.Item("disca")), 0, dr1.Item("disca"))
                    Dim Ttgh As Decimal = IIf(IsDBNull(dr1.Item("tagihanItem")), 0, dr1.Item("tagihanItem"))

                    ' Same sales-code translation as in GLOBAL: the first trimmed match in column
                    ' 1 gives column 0, and otherwise the raw code stays.
                    For XIP = 0 To DtSales.Rows.Count - 1
                        If salesCode1.Trim = DtSales.Rows(XIP).Item(1).ToString.Trim Then
                            salesCode1 = DtSales.Rows(XIP).Item(0).ToString
                            Exit For
                        End If
                    Next

                    ' Uses the same column positions as DR1, but columns 7 to 12 now hold product,
                    ' colli, quantity, price, line discount and line amount.
                    Dim DR2 As DataRow = DSPrint.Tables("DTPenjualan").NewRow
                    DR2(0) = ""
                    DR2(1) = salesCode1
                    DR2(2) = ""
                    DR2(3) = branchName1
                    DR2(4) = ""
                    DR2(5) = invNo1
                    DR2(6) = trDate1
                    DR2(7) = Item1
                    DR2(8) = Colli1
                    DR2(9) = Qty1
                    DR2(10) = Hrg1
                    DR2(11) = Disch
                    DR2(12) = Ttgh
                    DR2(13) = hDisca1
                    DR2(14) = TP
                    DR2(15) = tagihan1
                    DR2(16) = ""
                    DR2(17) = ""
                    DR2(18) = ""
                    DR2(19) = ""
                    DR2(20) = ""
                    DR2(21) = ""
                    DR2(22) = branchCode1
                    DR2(23) = custName1
                    DR2(24) = ""
                    DR2(25) = 0
                    DR2(32) = trNo1


                    DSPrint.Tables("DTPenjualan").Rows.Add(DR2)
                End While
                ' dr1.Close is inside the Try, so it runs only when reading finished without an
                ' exception.
                dr1.Close()

            Catch myerror As Exception
                ' As in GLOBAL, the error is shown and the detail report is still built from the
                ' rows added so far.
                MessageBox.Show("Error code " & myerror.Message)
            End Try
            conn.Close()
            ' The detail report class receives the per-item dataset.
            Dim tagih As New RPTPjCabangDt
            ' Same stamp format as in GLOBAL: the user name in upper case, then the date and the
            ' time as zero-padded digits separated by backslashes.
            Dim STRprinted As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year.ToString & Strings.Right("00" & Now.Month.ToString, 2) & Strings.Right("00" & Now.Day.ToString, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
            Dim dari As Date = CDate(DTpTglA.Value.ToString("yyyy-MM-dd"))
            Dim sampai As Date = CDate(DTpTglB.Value.ToString("yyyy-MM-dd"))
            ' The invoice box text goes to the report as typed, even when only one box was filled
            ' and the query did not use the range.
            Dim InvA As String = TBoxInvA.Text
            Dim InvB As String = TBoxInvB.Text
            tagih.SetDataSource(DSPrint)
            tagih.SetParameterValue("strprinted", STRprinted)
            tagih.SetParameterValue("tglmulai", dari)
            tagih.SetParameterValue("tglAkhir", sampai)
            tagih.SetParameterValue("InvA", InvA)
            tagih.SetParameterValue("InvB", InvB)

            JCode = strnmcode
            tagih.SetParameterValue("Jcode", JCode)

            CRptV.Visible = True
            ' Same disposal rule as in GLOBAL: a different, disposable earlier report is released
            ' before the viewer takes the new one.
            If CRptV.ReportSource IsNot tagih AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = tagih
            ' Same button rule as in GLOBAL: print only when intPrint is 1, and export in every
            ' case.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = True
                CRptV.ShowPrintButton = False
            End If
            Cursor = Cursors.Default
        Else
            ' Reached when the layout box holds neither GLOBAL nor DETAIL. No query runs, and only
            ' the message and the cursor reset happen.
            MsgBox("Pilih Menu Laporan Global Atau Detail")
            Cursor = Cursors.Default
        End If
    End Sub

End Class
