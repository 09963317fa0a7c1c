' Builds and shows a branch sales report for supplier-type customers. The GLOBAL layout reads
' invoice headers from MySQL and the DETAIL layout reads their line items. Printsupplier first
' checks that an item-kind box is ticked and maps the supplier combo to a code in the shared
' StrSup. It then picks a query text according to which filters are filled in (supplier,
' invoice-number range) and binds branch, supplier, dates and invoice bounds as parameters. Each
' result row is copied into the DTPenjualan table of a fresh DSLapPenjualan dataset, with the
' sales code swapped for its DtSales name. That dataset and a set of header parameters feed a
' Crystal report shown in CRptV, and the viewer's previous report is disposed.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmPjCabangPrint
    Inherits System.Windows.Forms.Form

    Private Sub Printsupplier()
        Dim MyCon3 As New MySqlConnection
        ' The wait cursor stays until a later step sets it back to default. The item-kind guard
        ' below, both report branches and the unknown-layout branch each do so on their normal
        ' path.
        Cursor = Cursors.WaitCursor
        Dim ds As DSLapPenjualan
        Dim StrTgA As String
        Dim StrTgb As String


        Dim StrSql3 As String = ""
        Dim StrSql4 As String = ""

        ' The connection is opened only inside the chosen branch's Try, so a failure to open is
        ' reported there rather than escaping the method.
        MyCon3 = F_con(Strsvr, strusr, strpass, StrdbMain)
        ' A new dataset on each run, so rows from an earlier report never carry into this one.
        ds = New DSLapPenjualan
        ' Dates go to MySQL as yyyy-MM-dd text, so the pickers' time of day is dropped. BETWEEN
        ' includes both bounds.
        StrTgA = DTpTglA.Value.ToString("yyyy-MM-dd")
        StrTgb = DTpTglB.Value.ToString("yyyy-MM-dd")


        ' At least one item kind must be chosen, and everything below relies on it. In the
        ' single-box cases exactly one of the two inner checks adds its part. Without this guard a
        ' SELECT could be left without its tagihan column or without any FROM part.
        If ChkFisik.Checked = False And ChkSev.Checked = False Then
            MessageBox.Show("Tidak ada jenis barang yg dipilih")
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' Maps the combo text in column 0 of DtSup to the code in column 1 that is sent as @sup.
        ' The first match wins. With no match, StrSup stays empty. A blank combo chooses a
        ' query that does not use it.
        StrSup = ""
        For Jk As Integer = 0 To DtSup.Rows.Count - 1
            If CboPlg.Text = DtSup.Rows(Jk).Item(0) Then
                StrSup = DtSup.Rows(Jk).Item(1)
                Exit For
            End If
        Next

        ' The layout is chosen by the combo text. Any text other than GLOBAL or DETAIL falls to
        ' the prompt at the end, and no query is run.
        If CboTampilan.Text = "GLOBAL" Then
            ' All database work sits in this Try. An exception shows its message, and the method
            ' then still closes the connection and shows the report with whatever rows were added
            ' before the failure.
            Try
                MyCon3.Open()

                ' Picks the query text. An invoice range is used only when both boxes have text,
                ' and a supplier filter only when the combo is not blank. For example, From 100,
                ' To blank and no supplier lands here: the half-filled range is ignored and only
                ' branch and dates filter.
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboPlg.Text.Trim = "" Then
                    ' The header discount is renamed hdisca, and the reading loop below looks it
                    ' up by that name.
                    StrSql3 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,"
                    ' In every text the billed amount comes back under the name tagihan, so the
                    ' loop reads one column whichever boxes are ticked. With tagihan 150 and
                    ' tagihan_sev 40, both boxes give 150, ChkFisik alone gives 110 and ChkSev
                    ' alone gives 40.
                    If ChkFisik.Checked = True And ChkSev.Checked = True Then
                        StrSql3 = StrSql3 & "a.`tagihan`,"
                    Else

                        If ChkFisik.Checked = True Then
                            StrSql3 = StrSql3 & "a.`tagihan`-a.`tagihan_sev` as `tagihan`,"
                        End If
                        If ChkSev.Checked = True Then
                            StrSql3 = StrSql3 & "a.`tagihan_sev` as `tagihan`,"
                        End If
                    End If

                    ' Suppliers are joined by code within the same branch. An invoice whose
                    ' cd_cust has no supplier row in its branch drops out of the result.
                    StrSql3 = StrSql3 & "b.`code`,b.`name` as `NmPlg`,"
                    ' The branch name comes back as NmCab, which the loop copies into the report's
                    ' branch-name column.
                    StrSql3 = StrSql3 & "c.`code`,c.`name` as `NmCab`"
                    StrSql3 = StrSql3 & "from trhinvfa a, master_supplier  b, master_branch c"
                    ' a.branch must equal @branch and also both c.branch and c.code, so only a
                    ' branch row whose branch and code both match the parameter joins. The
                    ' type_cust test keeps only invoices whose type is '2'.
                    StrSql3 = StrSql3 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and " & _
                    " a.`branch` = @branch AND a.`type_cust` = '2' AND a.`cd_cust` = b.`code` AND a.`branch` = c.`code` AND" & _
                    " (a.`trdate` BETWEEN @tga AND @tgb)  "
                ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                    StrSql3 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,"
                    If ChkFisik.Checked = True And ChkSev.Checked = True Then
                        StrSql3 = StrSql3 & "a.`tagihan`,"
                    Else

                        If ChkFisik.Checked = True Then
                            StrSql3 = StrSql3 & "a.`tagihan`-a.`tagihan_sev` as `tagihan`,"
                        End If
                        If ChkSev.Checked = True Then
                            StrSql3 = StrSql3 & "a.`tagihan_sev` as `tagihan`,"
                        End If
                    End If

                    StrSql3 = StrSql3 & "b.`code`,b.`name` as `NmPlg`,"
                    StrSql3 = StrSql3 & "c.`code`,c.`name` as `NmCab`"
                    StrSql3 = StrSql3 & "from trhinvfa a, master_supplier  b, master_branch c"
                    ' @sup carries the code found in DtSup, not the combo text itself.
                    StrSql3 = StrSql3 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`cd_cust` = b.`code` AND a.`branch` = c.`code` AND " & _
               " (a.`cd_cust`= @sup AND a.`trdate` BETWEEN @tga AND @tgb) "
                ElseIf CboPlg.Text.Trim = "" Then
                    StrSql3 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,"
                    If ChkFisik.Checked = True And ChkSev.Checked = True Then
                        StrSql3 = StrSql3 & "a.`tagihan`,"
                    Else

                        If ChkFisik.Checked = True Then
                            StrSql3 = StrSql3 & "a.`tagihan`-a.`tagihan_sev` as `tagihan`,"
                        End If
                        If ChkSev.Checked = True Then
                            StrSql3 = StrSql3 & "a.`tagihan_sev` as `tagihan`,"
                        End If
                    End If

                    StrSql3 = StrSql3 & "b.`code`,b.`name` as `NmPlg`,"
                    StrSql3 = StrSql3 & "c.`code`,c.`name` as `NmCab`"
                    StrSql3 = StrSql3 & "from trhinvfa a, master_supplier  b, master_branch c"
                    ' @inva and @invb are the raw box texts. BETWEEN keeps both bounds, so From
                    ' 100 and To 105 include invoices 100 and 105. A From larger than To matches
                    ' nothing.
                    StrSql3 = StrSql3 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`cd_cust` = b.`code` AND a.`branch` = c.`code` AND" & _
                " (a.`trno` BETWEEN @inva AND @invb) AND " & _
                " (a.`trdate` BETWEEN @tga AND @tgb) "

                Else
                    StrSql3 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,"
                    If ChkFisik.Checked = True And ChkSev.Checked = True Then
                        StrSql3 = StrSql3 & "a.`tagihan`,"
                    Else

                        If ChkFisik.Checked = True Then
                            StrSql3 = StrSql3 & "a.`tagihan`-a.`tagihan_sev` as `tagihan`,"
                        End If
                        If ChkSev.Checked = True Then
                            StrSql3 = StrSql3 & "a.`tagihan_sev` as `tagihan`,"
                        End If
                    End If

                    StrSql3 = StrSql3 & "b.`code`,b.`name` as `NmPlg`,"
                    StrSql3 = StrSql3 & "c.`code`,c.`name` as `NmCab`"
                    StrSql3 = StrSql3 & "from trhinvfa a, master_supplier  b, master_branch c"
                    StrSql3 = StrSql3 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`= @branch AND a.`type_cust` = '2'  AND a.`cd_cust` = b.`code` AND a.`branch` = c.`code` AND a.`cd_cust`= @sup  AND " & _
                " (a.`trno` BETWEEN @inva AND @invb) AND " & _
                " (a.`trdate` BETWEEN @tga AND @tgb) "

                End If
                ' All six parameters are bound whichever text was chosen. One binding block
                ' therefore serves every branch, even though some texts use only part of them.
                Dim MyCmd3 As New MySqlCommand(StrSql3, MyCon3)
                ' Every query text filters on @branch, so strgbra decides which branch's invoices
                ' appear.
                MyCmd3.Parameters.AddWithValue("@branch", strgbra)
                MyCmd3.Parameters.AddWithValue("@sup", StrSup)
                MyCmd3.Parameters.AddWithValue("@tga", StrTgA)
                MyCmd3.Parameters.AddWithValue("@tgb", StrTgb)
                MyCmd3.Parameters.AddWithValue("@inva", TBoxInvA.Text)
                MyCmd3.Parameters.AddWithValue("@invb", TBoxInvB.Text)
                Dim Rd3 As MySqlDataReader = MyCmd3.ExecuteReader
                ds.Tables("DTPenjualan").Clear()
                Dim Penj As Decimal
                Dim hdisca As Decimal
                Dim Tagihan2 As Decimal
                Dim HNo As Integer
                Dim HNmPlg As String
                Dim NmPlg As String
                Dim DcBranch As String
                Dim Dr As DataRow
                Dim i As Integer
                Dim tgl As Date
                Dim Sls As String
                Dim HNmCab As String
                ' One report row per invoice header, in the order MySQL returns them. No text has
                ' an ORDER BY, so row order is whatever the server gives.
                While Rd3.Read
                    Penj = Nothing
                    ' IIf evaluates both of its arguments. That is harmless here because a reader
                    ' field that is NULL comes back as DBNull rather than raising, and the chosen
                    ' value is converted when stored. A NULL trno becomes 0.
                    HNo = IIf(IsDBNull(Rd3!trno), 0, Rd3!trno)
                    ' The invoice label is the strnmcode prefix, a dot and the number: with a
                    ' prefix of AB and trno 1052 it reads AB.1052.
                    HNmPlg = strnmcode & "." & HNo
                    ' trdate has no NULL guard. A NULL there makes CDate throw, which the Catch
                    ' reports and which ends reading at that row.
                    tgl = CDate(Rd3!trdate)
                    Sls = IIf(IsDBNull(Rd3!cd_sales), "", Rd3!cd_sales)
                    DcBranch = IIf(IsDBNull(Rd3!branch), "", Rd3!branch)
                    NmPlg = IIf(IsDBNull(Rd3!NmPlg), "", Rd3!NmPlg)
                    ' tagihan is whichever expression the chosen text returned under that name, so
                    ' it already reflects the item-kind boxes.
                    Tagihan2 = IIf(IsDBNull(Rd3!tagihan), 0, Rd3!tagihan)
                    hdisca = IIf(IsDBNull(Rd3!hdisca), 0, Rd3!hdisca)
                    HNmCab = IIf(IsDBNull(Rd3!NmCab), "", Rd3!NmCab)
                    ' The gross amount is the billed amount plus the header discount: tagihan 90
                    ' with disca 10 gives 100. Only a positive gross yields a report row, so an
                    ' invoice with 0 and 0 is left out of the summary.
                    Penj = Tagihan2 + hdisca

                    If Penj > 0 Then
                        ' Replaces the sales code with column 0 of the first DtSales row whose
                        ' column 1 matches after trimming. With no match, the code itself is
                        ' printed.
                        For i = 0 To DtSales.Rows.Count - 1
                            If Sls.Trim = DtSales.Rows(i).Item(1).ToString.Trim Then
                                Sls = DtSales.Rows(i).Item(0).ToString
                                Exit For
                            End If
                        Next


                        ' Columns are filled by position, so this order must match the DTPenjualan
                        ' layout the report reads. The summary has no line-item data, so product
                        ' and colli are blank and quantity, price, item discount and item total
                        ' are zero.
                        Dr = ds.Tables("DTPenjualan").NewRow
                        Dr(0) = ""
                        Dr(1) = Sls
                        Dr(2) = ""
                        Dr(3) = NmPlg
                        Dr(4) = ""
                        Dr(5) = HNmPlg
                        Dr(6) = tgl
                        Dr(7) = ""
                        Dr(8) = ""
                        Dr(9) = 0
                        Dr(10) = 0
                        Dr(11) = 0
                        Dr(12) = 0
                        ' Position 13 holds the header discount, 14 the gross and 15 the billed
                        ' amount, the same three that the detail layout writes.
                        Dr(13) = hdisca
                        Dr(14) = Penj
                        Dr(15) = Tagihan2
                        Dr(16) = ""
                        Dr(17) = ""
                        Dr(18) = ""
                        Dr(19) = ""
                        Dr(20) = ""
                        Dr(21) = ""
                        ' Position 22 gets the invoice's branch code and 23 the branch name.
                        Dr(22) = DcBranch
                        Dr(23) = HNmCab
                        Dr(24) = ""
                        Dr(25) = 0
                        ' Position 32 receives the bare invoice number. Positions 26 to 31 are not
                        ' set here.
                        Dr(32) = HNo
                        ' Only rows that passed the gross check reach the table, and the report
                        ' sees nothing of the skipped ones.
                        ds.Tables("DTPenjualan").Rows.Add(Dr)

                    End If

                End While

                Rd3.Close()
            Catch myerror As Exception
                MessageBox.Show("Error code " & myerror.Message)
            End Try
            ' Runs after success and after a caught error alike, so the connection is closed
            ' before the report is built.
            MyCon3.Close()
            Dim strprint As String
            Dim Inva As String
            Dim InvB As String
            Dim TAwal As Date
            Dim TAkhir As Date

            ' The summary layout. The detail branch uses RPTPjCabangDt fed from the same
            ' DTPenjualan table.
            Dim Rptdt As New RPTPjCabangGl

            ' Month, day, hours, minutes and seconds are zero-padded to two digits. Month 3, day 9
            ' at 8:05:07 gives "0309" and "080507", so the time part has a fixed width.
            strprint = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Strings.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Strings.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
            ' Formatting to yyyy-MM-dd and converting back to Date drops the time of day, so the
            ' report gets the picked days at midnight.
            TAwal = (DTpTglA.Value.ToString("yyyy-MM-dd"))
            TAkhir = (DTpTglB.Value.ToString("yyyy-MM-dd"))

            Inva = TBoxInvA.Text
            InvB = TBoxInvB.Text
            ' The data source and all parameters are set on the document before the viewer
            ' receives it.
            Rptdt.SetDataSource(ds)

            Rptdt.SetParameterValue("strprinted", strprint)
            Rptdt.SetParameterValue("tglmulai", TAwal)
            Rptdt.SetParameterValue("tglAkhir", TAkhir)
            Rptdt.SetParameterValue("InvA", Inva)
            Rptdt.SetParameterValue("InvB", InvB)
            ' JCode is a shared field set here to the same prefix used in the invoice labels, so
            ' the report parameter and the labels agree.
            JCode = strnmcode
            Rptdt.SetParameterValue("Jcode", JCode)
            CRptV.Visible = True
            ' Releases the report document shown by a previous run before this one replaces it.
            ' The IsNot test keeps the document about to be shown from being disposed.
            If CRptV.ReportSource IsNot Rptdt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            ' The viewer now holds the new document with the dataset and parameters set above.
            CRptV.ReportSource = Rptdt
            ' intPrint equal to 1 allows printing. Any other value leaves only export.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = True
                CRptV.ShowPrintButton = False
            End If

            Cursor = Cursors.Default

        ElseIf CboTampilan.Text = "DETAIL" Then
            ' These locals sit outside the Try so they stay in scope for the report setup after
            ' it.
            Dim strprint As String
            Dim Inva As String
            Dim InvB As String
            Dim TAwal As Date
            Dim TAkhir As Date

            Try
                ' Opening inside the Try means a connection failure is shown as a message, and the
                ' report is still built from the empty dataset.
                MyCon3.Open()


                ' StrSql4 starts empty because the ChkSev-only texts append to it rather than
                ' assign, so they must begin from a clean string.
                StrSql4 = ""
                ' The filter cases mirror the summary's. Each case has a both-boxes text and
                ' single-box texts.
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboPlg.Text.Trim = "" Then
                    ' Both boxes read line items from trdinvfa, trdinvfb and trdinvfc together.
                    ' Every SELECT in the UNION must keep the same column count and order.
                    ' trdinvfb and trdinvfc have no colli or location, so empty strings fill those
                    ' places, and trdinvfb supplies to_MSISDN and Bayar as product and price.
                    ' UNION ALL keeps rows that are equal in every selected column.
                    If ChkFisik.Checked = True And ChkSev.Checked = True Then
                        ' a.tagihan and a.penerimaan come from the invoice header. c.tagihan is
                        ' renamed tagihanItem so the item's own total stays apart from the
                        ' header's.
                        StrSql4 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        ' b is master_branch here. Its name comes back under the plain column
                        ' name, while the supplier name is renamed NmPlg, so the loop can read
                        ' both.
                        StrSql4 = StrSql4 & "b.`code`,b.`name`,"
                        StrSql4 = StrSql4 & "c.`product`,c.`colli`,c.`location`,c.`qty`,c.`price`,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem, "
                        StrSql4 = StrSql4 & "d.`code`,d.`name` as `NmPlg` "
                        StrSql4 = StrSql4 & "from trhinvfa a, master_branch b, trdinvfa c, master_supplier d"
                        ' b.code = @branch together with a.branch = b.branch means the branch row
                        ' must match the parameter on both columns. a.trno = c.trno ties each item
                        ' to its header within the branch.
                        StrSql4 = StrSql4 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`trno` = c.`trno` AND b.`code` = @branch AND a.`cd_cust` = d.`code` AND" & _
                        " (a.`trdate` BETWEEN @tga AND @tgb) UNION ALL "
                        StrSql4 = StrSql4 & "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrSql4 = StrSql4 & "b.`code`,b.`name`,"
                        StrSql4 = StrSql4 & "c.to_MSISDN AS product, '' AS colli,'' AS location,c.`qty`,c.Bayar AS price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem, "
                        StrSql4 = StrSql4 & "d.`code`,d.`name` as `NmPlg` "
                        StrSql4 = StrSql4 & "from trhinvfa a, master_branch b, trdinvfb c, master_supplier d"
                        StrSql4 = StrSql4 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`trno` = c.`trno` AND b.`code` = @branch AND a.`cd_cust` = d.`code` AND" & _
                        " (a.`trdate` BETWEEN @tga AND @tgb) UNION ALL "
                        StrSql4 = StrSql4 & "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrSql4 = StrSql4 & "b.`code`,b.`name`,"
                        StrSql4 = StrSql4 & "c.product, '' AS colli,'' AS location,c.`qty`,c.price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem, "
                        StrSql4 = StrSql4 & "d.`code`,d.`name` as `NmPlg` "
                        StrSql4 = StrSql4 & "from trhinvfa a, master_branch b, trdinvfc c, master_supplier d"
                        StrSql4 = StrSql4 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`trno` = c.`trno` AND b.`code` = @branch AND a.`cd_cust` = d.`code` AND" & _
                        " (a.`trdate` BETWEEN @tga AND @tgb)"
                    Else
                        ' Exactly one box is checked here. ChkFisik reads trdinvfa alone, and
                        ' ChkSev reads trdinvfb and trdinvfc.
                        If ChkFisik.Checked = True Then
                            ' ChkFisik alone assigns and replaces the empty string. The ChkSev
                            ' check after it is false in this case, so trdinvfa is the only
                            ' source.
                            StrSql4 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrSql4 = StrSql4 & "b.`code`,b.`name`,"
                            StrSql4 = StrSql4 & "c.`product`,c.`colli`,c.`location`,c.`qty`,c.`price`,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem, "
                            StrSql4 = StrSql4 & "d.`code`,d.`name` as `NmPlg` "
                            StrSql4 = StrSql4 & "from trhinvfa a, master_branch b, trdinvfa c, master_supplier d"
                            StrSql4 = StrSql4 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`trno` = c.`trno` AND b.`code` = @branch AND a.`cd_cust` = d.`code` AND" & _
                            " (a.`trdate` BETWEEN @tga AND @tgb) "
                        End If
                        ' ChkSev alone appends to the empty StrSql4, giving the two-part union of
                        ' trdinvfb and trdinvfc.
                        If ChkSev.Checked = True Then
                            StrSql4 = StrSql4 & "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrSql4 = StrSql4 & "b.`code`,b.`name`,"
                            StrSql4 = StrSql4 & "c.to_MSISDN AS product, '' AS colli,'' AS location,c.`qty`,c.Bayar AS price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem, "
                            StrSql4 = StrSql4 & "d.`code`,d.`name` as `NmPlg` "
                            StrSql4 = StrSql4 & "from trhinvfa a, master_branch b, trdinvfb c, master_supplier d"
                            StrSql4 = StrSql4 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`trno` = c.`trno` AND b.`code` = @branch AND a.`cd_cust` = d.`code` AND" & _
                            " (a.`trdate` BETWEEN @tga AND @tgb) UNION ALL "
                            StrSql4 = StrSql4 & "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrSql4 = StrSql4 & "b.`code`,b.`name`,"
                            StrSql4 = StrSql4 & "c.product, '' AS colli,'' AS location,c.`qty`,c.price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem, "
                            StrSql4 = StrSql4 & "d.`code`,d.`name` as `NmPlg` "
                            StrSql4 = StrSql4 & "from trhinvfa a, master_branch b, trdinvfc c, master_supplier d"
                            StrSql4 = StrSql4 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`trno` = c.`trno` AND b.`code` = @branch AND a.`cd_cust` = d.`code` AND" & _
                            " (a.`trdate` BETWEEN @tga AND @tgb)"
                        End If
                    End If
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboPlg.Text.Trim = "" Then
                    If ChkFisik.Checked = True And ChkSev.Checked = True Then
                        StrSql4 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrSql4 = StrSql4 & "b.`code`,b.`name`,"
                        StrSql4 = StrSql4 & "c.`product`,c.`colli`,c.`location`,c.`qty`,c.`price`,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem, "
                        StrSql4 = StrSql4 & "d.`code`,d.`name` as `NmPlg` "
                        StrSql4 = StrSql4 & "from trhinvfa a, master_branch b, trdinvfa c, master_supplier d"
                        StrSql4 = StrSql4 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`trno` = c.`trno` AND b.`code` = @branch AND a.`cd_cust` = d.`code` AND" & _
                        " (a.`trdate` BETWEEN @tga AND @tgb) UNION ALL "
                        StrSql4 = StrSql4 & "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrSql4 = StrSql4 & "b.`code`,b.`name`,"
                        StrSql4 = StrSql4 & "c.to_MSISDN AS product, '' AS colli,'' AS location,c.`qty`,c.Bayar AS price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem, "
                        StrSql4 = StrSql4 & "d.`code`,d.`name` as `NmPlg` "
                        StrSql4 = StrSql4 & "from trhinvfa a, master_branch b, trdinvfb c, master_supplier d"
                        StrSql4 = StrSql4 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`trno` = c.`trno` AND b.`code` = @branch AND a.`cd_cust` = d.`code` AND" & _
                        " (a.`trdate` BETWEEN @tga AND @tgb) UNION ALL "
                        StrSql4 = StrSql4 & "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrSql4 = StrSql4 & "b.`code`,b.`name`,"
                        StrSql4 = StrSql4 & "c.product, '' AS colli,'' AS location,c.`qty`,c.price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem, "
                        StrSql4 = StrSql4 & "d.`code`,d.`name` as `NmPlg` "
                        StrSql4 = StrSql4 & "from trhinvfa a, master_branch b, trdinvfc c, master_supplier d"
                        StrSql4 = StrSql4 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`trno` = c.`trno` AND b.`code` = @branch AND a.`cd_cust` = d.`code` AND" & _
                        " (a.`trdate` BETWEEN @tga AND @tgb)"
                    Else
                        If ChkFisik.Checked = True Then
                            StrSql4 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrSql4 = StrSql4 & "b.`code`,b.`name`,"
                            StrSql4 = StrSql4 & "c.`product`,c.`colli`,c.`location`,c.`qty`,c.`price`,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem, "
                            StrSql4 = StrSql4 & "d.`code`,d.`name` as `NmPlg` "
                            StrSql4 = StrSql4 & "from trhinvfa a, master_branch b, trdinvfa c, master_supplier d"
                            StrSql4 = StrSql4 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`trno` = c.`trno` AND b.`code` = @branch AND a.`cd_cust` = d.`code` AND" & _
                            " (a.`trdate` BETWEEN @tga AND @tgb) "
                        End If
                        If ChkSev.Checked = True Then
                            StrSql4 = StrSql4 & "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrSql4 = StrSql4 & "b.`code`,b.`name`,"
                            StrSql4 = StrSql4 & "c.to_MSISDN AS product, '' AS colli,'' AS location,c.`qty`,c.Bayar AS price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem, "
                            StrSql4 = StrSql4 & "d.`code`,d.`name` as `NmPlg` "
                            StrSql4 = StrSql4 & "from trhinvfa a, master_branch b, trdinvfb c, master_supplier d"
                            StrSql4 = StrSql4 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`trno` = c.`trno` AND b.`code` = @branch AND a.`cd_cust` = d.`code` AND" & _
                            " (a.`trdate` BETWEEN @tga AND @tgb) UNION ALL "
                            StrSql4 = StrSql4 & "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrSql4 = StrSql4 & "b.`code`,b.`name`,"
                            StrSql4 = StrSql4 & "c.product, '' AS colli,'' AS location,c.`qty`,c.price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem, "
                            StrSql4 = StrSql4 & "d.`code`,d.`name` as `NmPlg` "
                            StrSql4 = StrSql4 & "from trhinvfa a, master_branch b, trdinvfc c, master_supplier d"
                            StrSql4 = StrSql4 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`trno` = c.`trno` AND b.`code` = @branch AND a.`cd_cust` = d.`code` AND" & _
                            " (a.`trdate` BETWEEN @tga AND @tgb)"
                        End If
                    End If
                ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                    If ChkFisik.Checked = True And ChkSev.Checked = True Then
                        StrSql4 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrSql4 = StrSql4 & "b.`code`,b.`name`,"
                        StrSql4 = StrSql4 & "c.`product`,c.`colli`,c.`location`,c.`qty`,c.`price`,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem, "
                        StrSql4 = StrSql4 & "d.`code`,d.`name` as `NmPlg` "
                        StrSql4 = StrSql4 & "from trhinvfa a, master_branch b, trdinvfa c, master_supplier d"
                        ' The supplier filter is repeated in each union part. Leaving it out of
                        ' one part would let that table's items for all suppliers through.
                        StrSql4 = StrSql4 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`trno` = c.`trno` AND b.`code` = @branch AND a.`cd_cust` = d.`code` AND a.`cd_cust`= @sup AND" & _
                        " (a.`trdate` BETWEEN @tga AND @tgb) UNION ALL "
                        StrSql4 = StrSql4 & "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrSql4 = StrSql4 & "b.`code`,b.`name`,"
                        StrSql4 = StrSql4 & "c.to_MSISDN AS product, '' AS colli,'' AS location,c.`qty`,c.Bayar AS price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem, "
                        StrSql4 = StrSql4 & "d.`code`,d.`name` as `NmPlg` "
                        StrSql4 = StrSql4 & "from trhinvfa a, master_branch b, trdinvfb c, master_supplier d"
                        StrSql4 = StrSql4 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`trno` = c.`trno` AND b.`code` = @branch AND a.`cd_cust` = d.`code` AND a.`cd_cust`= @sup AND" & _
                        " (a.`trdate` BETWEEN @tga AND @tgb) UNION ALL "
                        StrSql4 = StrSql4 & "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrSql4 = StrSql4 & "b.`code`,b.`name`,"
                        StrSql4 = StrSql4 & "c.product, '' AS colli,'' AS location,c.`qty`,c.price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem, "
                        StrSql4 = StrSql4 & "d.`code`,d.`name` as `NmPlg` "
                        StrSql4 = StrSql4 & "from trhinvfa a, master_branch b, trdinvfc c, master_supplier d"
                        StrSql4 = StrSql4 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`trno` = c.`trno` AND b.`code` = @branch AND a.`cd_cust` = d.`code` AND a.`cd_cust`= @sup AND" & _
                        " (a.`trdate` BETWEEN @tga AND @tgb)"
                    Else
                        If ChkFisik.Checked = True Then
                            StrSql4 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrSql4 = StrSql4 & "b.`code`,b.`name`,"
                            StrSql4 = StrSql4 & "c.`product`,c.`colli`,c.`location`,c.`qty`,c.`price`,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem, "
                            StrSql4 = StrSql4 & "d.`code`,d.`name` as `NmPlg` "
                            StrSql4 = StrSql4 & "from trhinvfa a, master_branch b, trdinvfa c, master_supplier d"
                            StrSql4 = StrSql4 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`trno` = c.`trno` AND b.`code` = @branch AND a.`cd_cust` = d.`code` AND a.`cd_cust`= @sup AND" & _
                            " (a.`trdate` BETWEEN @tga AND @tgb) "
                        End If
                        If ChkSev.Checked = True Then
                            StrSql4 = StrSql4 & "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrSql4 = StrSql4 & "b.`code`,b.`name`,"
                            StrSql4 = StrSql4 & "c.to_MSISDN AS product, '' AS colli,'' AS location,c.`qty`,c.Bayar AS price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem, "
                            StrSql4 = StrSql4 & "d.`code`,d.`name` as `NmPlg` "
                            StrSql4 = StrSql4 & "from trhinvfa a, master_branch b, trdinvfb c, master_supplier d"
                            StrSql4 = StrSql4 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`trno` = c.`trno` AND b.`code` = @branch AND a.`cd_cust` = d.`code` AND a.`cd_cust`= @sup AND" & _
                            " (a.`trdate` BETWEEN @tga AND @tgb) UNION ALL "
                            StrSql4 = StrSql4 & "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrSql4 = StrSql4 & "b.`code`,b.`name`,"
                            StrSql4 = StrSql4 & "c.product, '' AS colli,'' AS location,c.`qty`,c.price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem, "
                            StrSql4 = StrSql4 & "d.`code`,d.`name` as `NmPlg` "
                            StrSql4 = StrSql4 & "from trhinvfa a, master_branch b, trdinvfc c, master_supplier d"
                            StrSql4 = StrSql4 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`trno` = c.`trno` AND b.`code` = @branch AND a.`cd_cust` = d.`code` AND a.`cd_cust`= @sup AND" & _
                            " (a.`trdate` BETWEEN @tga AND @tgb)"
                        End If
                    End If
                ElseIf CboPlg.Text.Trim = "" Then
                    If ChkFisik.Checked = True And ChkSev.Checked = True Then
                        StrSql4 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrSql4 = StrSql4 & "b.`code`,b.`name`,"
                        StrSql4 = StrSql4 & "c.`product`,c.`colli`,c.`location`,c.`qty`,c.`price`,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem, "
                        StrSql4 = StrSql4 & "d.`code`,d.`name` as `NmPlg` "
                        StrSql4 = StrSql4 & "from trhinvfa a, master_branch b, trdinvfa c, master_supplier d"
                        ' The range applies to the header's trno, so every item of an invoice
                        ' inside the range is kept.
                        StrSql4 = StrSql4 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`trno` = c.`trno` AND b.`code` = @branch AND a.`cd_cust` = d.`code` AND" & _
                        " (a.`trno` BETWEEN @inva AND @invb) AND" & _
                        " (a.`trdate` BETWEEN @tga AND @tgb) UNION ALL "
                        StrSql4 = StrSql4 & "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrSql4 = StrSql4 & "b.`code`,b.`name`,"
                        StrSql4 = StrSql4 & "c.to_MSISDN AS product, '' AS colli,'' AS location,c.`qty`,c.Bayar AS price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem, "
                        StrSql4 = StrSql4 & "d.`code`,d.`name` as `NmPlg` "
                        StrSql4 = StrSql4 & "from trhinvfa a, master_branch b, trdinvfb c, master_supplier d"
                        StrSql4 = StrSql4 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`trno` = c.`trno` AND b.`code` = @branch AND a.`cd_cust` = d.`code` AND" & _
                        " (a.`trno` BETWEEN @inva AND @invb) AND" & _
                        " (a.`trdate` BETWEEN @tga AND @tgb) UNION ALL "
                        StrSql4 = StrSql4 & "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrSql4 = StrSql4 & "b.`code`,b.`name`,"
                        StrSql4 = StrSql4 & "c.product, '' AS colli,'' AS location,c.`qty`,c.price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem, "
                        StrSql4 = StrSql4 & "d.`code`,d.`name` as `NmPlg` "
                        StrSql4 = StrSql4 & "from trhinvfa a, master_branch b, trdinvfc c, master_supplier d"
                        StrSql4 = StrSql4 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`trno` = c.`trno` AND b.`code` = @branch AND a.`cd_cust` = d.`code` AND" & _
                        " (a.`trno` BETWEEN @inva AND @invb) AND" & _
                        " (a.`trdate` BETWEEN @tga AND @tgb)"
                    Else
                        If ChkFisik.Checked = True Then
                            StrSql4 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrSql4 = StrSql4 & "b.`code`,b.`name`,"
                            StrSql4 = StrSql4 & "c.`product`,c.`colli`,c.`location`,c.`qty`,c.`price`,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem, "
                            StrSql4 = StrSql4 & "d.`code`,d.`name` as `NmPlg` "
                            StrSql4 = StrSql4 & "from trhinvfa a, master_branch b, trdinvfa c, master_supplier d"
                            StrSql4 = StrSql4 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`trno` = c.`trno` AND b.`code` = @branch AND a.`cd_cust` = d.`code` AND" & _
                            " (a.`trno` BETWEEN @inva AND @invb) AND" & _
                            " (a.`trdate` BETWEEN @tga AND @tgb) "
                        End If
                        If ChkSev.Checked = True Then
                            StrSql4 = StrSql4 & "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrSql4 = StrSql4 & "b.`code`,b.`name`,"
                            StrSql4 = StrSql4 & "c.to_MSISDN AS product,'' AS colli,'' AS location,c.`qty`,c.Bayar AS price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem, "
                            StrSql4 = StrSql4 & "d.`code`,d.`name` as `NmPlg` "
                            StrSql4 = StrSql4 & "from trhinvfa a, master_branch b, trdinvfb c, master_supplier d"
                            StrSql4 = StrSql4 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`trno` = c.`trno` AND b.`code` = @branch AND a.`cd_cust` = d.`code` AND" & _
                            " (a.`trno` BETWEEN @inva AND @invb) AND" & _
                            " (a.`trdate` BETWEEN @tga AND @tgb) UNION ALL "
                            StrSql4 = StrSql4 & "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrSql4 = StrSql4 & "b.`code`,b.`name`,"
                            StrSql4 = StrSql4 & "c.product, '' AS colli,'' AS location,c.`qty`,c.price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem, "
                            StrSql4 = StrSql4 & "d.`code`,d.`name` as `NmPlg` "
                            StrSql4 = StrSql4 & "from trhinvfa a, master_branch b, trdinvfc c, master_supplier d"
                            StrSql4 = StrSql4 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`trno` = c.`trno` AND b.`code` = @branch AND a.`cd_cust` = d.`code` AND" & _
                            " (a.`trno` BETWEEN @inva AND @invb) AND" & _
                            " (a.`trdate` BETWEEN @tga AND @tgb)"
                        End If
                    End If
                Else
                    If ChkFisik.Checked = True And ChkSev.Checked = True Then
                        StrSql4 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrSql4 = StrSql4 & "b.`code`,b.`name`,"
                        StrSql4 = StrSql4 & "c.`product`,c.`colli`,c.`location`,c.`qty`,c.`price`,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem, "
                        StrSql4 = StrSql4 & "d.`code`,d.`name` as `NmPlg` "
                        StrSql4 = StrSql4 & "from trhinvfa a, master_branch b, trdinvfa c, master_supplier d"
                        StrSql4 = StrSql4 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`trno` = c.`trno` AND b.`code` = @branch AND a.`cd_cust` = d.`code` AND a.`cd_cust`= @sup AND" & _
                       " (a.`trno` BETWEEN @inva AND @invb) AND" & _
                       " (a.`trdate` BETWEEN @tga AND @tgb) UNION ALL "
                        StrSql4 = StrSql4 & "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrSql4 = StrSql4 & "b.`code`,b.`name`,"
                        StrSql4 = StrSql4 & "c.to_MSISDN AS product, '' AS colli,'' AS location,c.`qty`,c.Bayar AS price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem, "
                        StrSql4 = StrSql4 & "d.`code`,d.`name` as `NmPlg` "
                        StrSql4 = StrSql4 & "from trhinvfa a, master_branch b, trdinvfb c, master_supplier d"
                        StrSql4 = StrSql4 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`trno` = c.`trno` AND b.`code` = @branch AND a.`cd_cust` = d.`code` AND a.`cd_cust`= @sup AND" & _
                       " (a.`trno` BETWEEN @inva AND @invb) AND" & _
                       " (a.`trdate` BETWEEN @tga AND @tgb) UNION ALL "
                        StrSql4 = StrSql4 & "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrSql4 = StrSql4 & "b.`code`,b.`name`,"
                        StrSql4 = StrSql4 & "c.product, '' AS colli,'' AS location,c.`qty`,c.price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem, "
                        StrSql4 = StrSql4 & "d.`code`,d.`name` as `NmPlg` "
                        StrSql4 = StrSql4 & "from trhinvfa a, master_branch b, trdinvfc c, master_supplier d"
                        StrSql4 = StrSql4 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`trno` = c.`trno` AND b.`code` = @branch AND a.`cd_cust` = d.`code` AND a.`cd_cust`= @sup AND" & _
                       " (a.`trno` BETWEEN @inva AND @invb) AND" & _
                       " (a.`trdate` BETWEEN @tga AND @tgb)"
                    Else
                        If ChkFisik.Checked = True Then
                            StrSql4 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrSql4 = StrSql4 & "b.`code`,b.`name`,"
                            StrSql4 = StrSql4 & "c.`product`,c.`colli`,c.`location`,c.`qty`,c.`price`,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem, "
                            StrSql4 = StrSql4 & "d.`code`,d.`name` as `NmPlg` "
                            StrSql4 = StrSql4 & "from trhinvfa a, master_branch b, trdinvfa c, master_supplier d"
                            StrSql4 = StrSql4 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`trno` = c.`trno` AND b.`code` = @branch AND a.`cd_cust` = d.`code` AND a.`cd_cust`= @sup AND" & _
                           " (a.`trno` BETWEEN @inva AND @invb) AND" & _
                           " (a.`trdate` BETWEEN @tga AND @tgb) "
                        End If
                        ' ChkSev alone appends to the empty string here too, with supplier, range
                        ' and date filters in both union parts.
                        If ChkSev.Checked = True Then
                            StrSql4 = StrSql4 & "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrSql4 = StrSql4 & "b.`code`,b.`name`,"
                            StrSql4 = StrSql4 & "c.to_MSISDN AS product, '' AS colli,'' AS location,c.`qty`,c.Bayar AS price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem, "
                            StrSql4 = StrSql4 & "d.`code`,d.`name` as `NmPlg` "
                            StrSql4 = StrSql4 & "from trhinvfa a, master_branch b, trdinvfb c, master_supplier d"
                            StrSql4 = StrSql4 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`trno` = c.`trno` AND b.`code` = @branch AND a.`cd_cust` = d.`code` AND a.`cd_cust`= @sup AND" & _
                           " (a.`trno` BETWEEN @inva AND @invb) AND" & _
                           " (a.`trdate` BETWEEN @tga AND @tgb) UNION ALL "
                            StrSql4 = StrSql4 & "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrSql4 = StrSql4 & "b.`code`,b.`name`,"
                            StrSql4 = StrSql4 & "c.product, '' AS colli,'' AS location,c.`qty`,c.price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem, "
                            StrSql4 = StrSql4 & "d.`code`,d.`name` as `NmPlg` "
                            StrSql4 = StrSql4 & "from trhinvfa a, master_branch b, trdinvfc c, master_supplier d"
                            StrSql4 = StrSql4 & " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @branch AND a.`type_cust` = '2' AND a.`trno` = c.`trno` AND b.`code` = @branch AND a.`cd_cust` = d.`code` AND a.`cd_cust`= @sup AND" & _
                           " (a.`trno` BETWEEN @inva AND @invb) AND" & _
                           " (a.`trdate` BETWEEN @tga AND @tgb)"
                        End If
                    End If

                End If


                ' The same six parameters as the summary. A placeholder that appears in several
                ' union parts is bound once and applies to each.
                Dim MyCmd4 As New MySqlCommand(StrSql4, MyCon3)
                MyCmd4.Parameters.AddWithValue("@branch", strgbra)
                MyCmd4.Parameters.AddWithValue("@sup", StrSup)
                MyCmd4.Parameters.AddWithValue("@tga", StrTgA)
                MyCmd4.Parameters.AddWithValue("@tgb", StrTgb)
                MyCmd4.Parameters.AddWithValue("@inva", TBoxInvA.Text)
                MyCmd4.Parameters.AddWithValue("@invb", TBoxInvB.Text)
                ' With both boxes checked, the result mixes items from all three detail tables.
                ' One header appears once for each matching item in each table.
                Dim Rd4 As MySqlDataReader = MyCmd4.ExecuteReader
                ds.Tables("DTPenjualan").Clear()
                Dim Tagihan As Decimal
                Dim Tagihan2 As Decimal
                Dim hdisca As Decimal
                Dim HNo As Integer
                Dim HNmPlg As String
                Dim DcBranch As String
                Dim Dr As DataRow
                Dim i As Integer
                Dim tgl As Date
                Dim Prod As String
                Dim NmCli As String
                Dim Col As String
                Dim Qty As Decimal
                Dim drc As Decimal
                Dim hrg As Decimal
                Dim Total As Decimal
                Dim Sls As String
                Dim HNmCab As String
                Dim penerimaan As Decimal
                ' One report row per line item, with no amount check, so items of zero-value
                ' invoices also appear. Header values repeat on each item row: an invoice with
                ' three items yields three rows carrying the same tagihan and hdisca.
                While Rd4.Read
                    ' The NULL handling matches the summary: trno becomes 0, text fields become
                    ' empty and amounts become 0, while trdate is converted without a guard.
                    HNo = IIf(IsDBNull(Rd4!trno), 0, Rd4!trno)
                    HNmPlg = strnmcode & "." & HNo
                    tgl = CDate(Rd4!trdate)
                    Sls = IIf(IsDBNull(Rd4!cd_sales), "", Rd4!cd_sales)
                    DcBranch = IIf(IsDBNull(Rd4!branch), "", Rd4!branch)
                    NmCli = IIf(IsDBNull(Rd4!NmPlg), "", Rd4!NmPlg)
                    Tagihan2 = IIf(IsDBNull(Rd4!tagihan), 0, Rd4!tagihan)
                    hdisca = IIf(IsDBNull(Rd4!hdisca), 0, Rd4!hdisca)
                    penerimaan = IIf(IsDBNull(Rd4!penerimaan), 0, Rd4!penerimaan)
                    ' name is the master_branch name here, because every SELECT part renames the
                    ' supplier name to NmPlg.
                    HNmCab = IIf(IsDBNull(Rd4!name), "", Rd4!name)
                    ' Tagihan is the header gross, billed amount plus header discount, as in the
                    ' summary: 90 and 10 give 100.
                    Tagihan = Tagihan2 + hdisca
                    Prod = IIf(IsDBNull(Rd4!product), "", Rd4!product)
                    ' Colli is empty for trdinvfb and trdinvfc items, because their SELECT parts
                    ' return an empty string in that place.
                    Col = IIf(IsDBNull(Rd4!Colli), "", Rd4!Colli)
                    Qty = IIf(IsDBNull(Rd4!qty), 0, Rd4!qty)
                    hrg = IIf(IsDBNull(Rd4!price), 0, Rd4!price)
                    drc = IIf(IsDBNull(Rd4!disca), 0, Rd4!disca)
                    ' tagihanItem is the item's own total, kept separate from the header tagihan
                    ' read above.
                    Total = IIf(IsDBNull(Rd4!tagihanItem), 0, Rd4!tagihanItem)

                    ' Same sales-name lookup as the summary: the first DtSales row whose trimmed
                    ' column 1 matches wins.
                    For i = 0 To DtSales.Rows.Count - 1
                        If Sls.Trim = DtSales.Rows(i).Item(1).ToString.Trim() Then
                            Sls = DtSales.Rows(i).Item(0).ToString
                            Exit For
                        End If
                    Next

                    ' Same column positions as the summary row, except that positions 7 to 12
                    ' carry product, colli, quantity, price, item discount and item total instead
                    ' of blanks and zeros.
                    Dr = ds.Tables("DTPenjualan").NewRow
                    Dr(0) = ""
                    Dr(1) = Sls
                    Dr(2) = ""
                    Dr(3) = NmCli
                    Dr(4) = ""
                    Dr(5) = HNmPlg
                    Dr(6) = tgl
                    Dr(7) = Prod
                    Dr(8) = Col
                    Dr(9) = Qty
                    Dr(10) = hrg
                    Dr(11) = drc
                    Dr(12) = Total
                    ' Positions 13 to 15 repeat the header discount, gross and billed amount on
                    ' every item row.
                    Dr(13) = hdisca
                    Dr(14) = Tagihan
                    Dr(15) = Tagihan2
                    Dr(16) = ""
                    Dr(17) = ""
                    Dr(18) = ""
                    Dr(19) = ""
                    Dr(20) = ""
                    Dr(21) = ""
                    Dr(22) = DcBranch
                    Dr(23) = HNmCab
                    Dr(24) = ""
                    Dr(25) = 0
                    ' Position 32 again gets the bare invoice number.
                    Dr(32) = HNo
                    ds.Tables("DTPenjualan").Rows.Add(Dr)

                End While

                Rd4.Close()
            Catch myerror As Exception
                MessageBox.Show("Error code " & myerror.Message)
            End Try
            ' Closes the connection after success or a caught error, before the report is
            ' prepared.
            MyCon3.Close()

            ' Detail layout, fed from the same DTPenjualan table as the summary.
            Dim Rptdt As New RPTPjCabangDt
            ' Same printed-by stamp as the summary, with the same padded time part.
            strprint = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Strings.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Strings.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
            ' The round trip through yyyy-MM-dd text again gives midnight of each picked day.
            TAwal = (DTpTglA.Value.ToString("yyyy-MM-dd"))
            TAkhir = (DTpTglB.Value.ToString("yyyy-MM-dd"))

            Inva = TBoxInvA.Text
            InvB = TBoxInvB.Text
            Rptdt.SetDataSource(ds)


            Rptdt.SetParameterValue("strprinted", strprint)
            Rptdt.SetParameterValue("tglmulai", TAwal)
            Rptdt.SetParameterValue("tglAkhir", TAkhir)
            Rptdt.SetParameterValue("InvA", Inva)
            Rptdt.SetParameterValue("InvB", InvB)
            JCode = strnmcode

            CRptV.Visible = True

            ' Disposes a previous run's report before replacing it, as in the summary branch.
            If CRptV.ReportSource IsNot Rptdt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = Rptdt
            Rptdt.SetParameterValue("Jcode", JCode)
            ' The print button appears only when intPrint is 1. Export is offered either way.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = True
                CRptV.ShowPrintButton = False
            End If

            Cursor = Cursors.Default

        Else
            ' Reached when the layout combo is neither GLOBAL nor DETAIL. The user only gets a
            ' prompt and no query runs. The cursor is reset here because nothing else on this path
            ' does it.
            MsgBox("Pilih Menu Laporan Global Atau Detail")
            Cursor = Cursors.Default
        End If
    End Sub
End Class
