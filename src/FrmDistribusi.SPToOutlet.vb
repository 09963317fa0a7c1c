' Builds a branch's distribution listing of products whose code starts with SP, sold to outlets
' between two picked dates, and shows it in the grid and the report viewer. PSP3 does all the
' work: it resolves the branch and its region, totals invoice-line quantities into the
' Dtdistribusi table, then walks the serial-level rows and compresses consecutive serial numbers
' into start-end runs attached to those totals. It relies on form-level state (connection
' settings, DtBra, strreg, strcompany, intPrint) and clears Dtdistribusi on every call. The
' quantity pass must run first, because the serial pass fills rows it created and only adds new
' zero-quantity rows when none are left.
Partial Public Class FrmDistribusi
    Inherits System.Windows.Forms.Form

    Sub PSP3()
        ' The export button stays hidden while the listing is rebuilt and is shown again at the
        ' end, on both the success and the error paths.
        BtnExport.Visible = False
        Me.Cursor = Cursors.WaitCursor
        Dim oRpt As RptFrmDistribusiSP3
        Dim cmd As MySql.Data.MySqlClient.MySqlCommand
        Dim dtr As MySql.Data.MySqlClient.MySqlDataReader
        Dim MyCon As New MySql.Data.MySqlClient.MySqlConnection
        MyCon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Me.Cursor = Cursors.WaitCursor
        Dim StrSQL As String
        Dim StrBra As String = strgbra
        ' The branch combo is only checked when it is visible; otherwise StrBra keeps the default
        ' branch code taken from strgbra.
        If CboBra.Visible = True And CboBra.Text = "" Then
            ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong")
            CboBra.Focus()
            Me.Cursor = Cursors.Default
            BtnExport.Visible = True
            Exit Sub
        End If
        If CboBra.Visible = True Then
            ' Maps the displayed branch text to its code by matching DtBra column 0 and taking
            ' column 1; with no match, StrBra keeps its default.
            For Each Drw As DataRow In DtBra.Rows
                If CboBra.Text.Trim = Drw.Item(0).ToString.Trim Then
                    StrBra = (Drw.Item(1))
                    Exit For
                End If
            Next
        End If

        MyCon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' Each run rebuilds the table from empty, because the passes below add to any row whose
        ' key already matches.
        DSIsat1.Tables("Dtdistribusi").Rows.Clear()
        Dim NewRow As Boolean
        Dim Intval As Integer
        Dim Intprd As Integer
        Dim tgl1 As Date
        Dim da As MySql.Data.MySqlClient.MySqlDataAdapter
        Dim dsItm As DataSet
        Dim cd_prd, cdcust As String
        Dim pono, nama, cluster, area, type, type1, kode, sales_area, subcluster, strbarang As String
        Dim rowQty As DataRow
        Dim rowItem As DataRow
        Dim rowLoop As DataRow
        Dim hasil As Integer
        Dim intLen As Integer
        Dim cntChar As Integer
        Dim snTail As Decimal

        Try
            MyCon.Open()
            strreg = ""
            ' If the branch has several region rows the last one read wins; with none, strreg
            ' stays empty and column 1 of every row is blank.
            mySQL = "select `kd_region` from `master_region_detail`  where `kd_branch`=@branch "
            cmd = New MySql.Data.MySqlClient.MySqlCommand(mySQL, MyCon)
            cmd.Parameters.AddWithValue("@branch", StrBra)
            dtr = cmd.ExecuteReader
            While dtr.Read
                strreg = IIf(IsDBNull(dtr("kd_region")), "", dtr("kd_region"))
            End While
            dtr.Close()

            ' Serial-level query: one row per invoice and serial. Ordering by date, PO and
            ' product, then by serial length and text, keeps equal-length serials of one group
            ' adjacent, so a numeric successor sits on the next row.
            StrSQL = "select a.trno,a.`trdate`,a.cd_cust,TRIM(c.name) as name,f.`area`,f.`sales_area`,TRIM(f.cluster) as cluster,TRIM(e.subcluster) AS subcluster,a.cd_wil,TRIM(b.product) AS product,b.qty,TRIM(g.`po_no`) AS po_no,TRIM(g.sn) AS sn,c.`Operator_Id` "
            StrSQL = StrSQL & " from trhinvfa a,trdinvfa b,master_customer c,master_product d,`master_wilayah` e,`master_wilayah_cluster` f,trdserfa g "
            StrSQL = StrSQL & " where a.branch=b.branch and a.trno=b.trno and (a.`type`='002' OR a.`type`='006') and a.branch=c.branch and a.cd_cust=c.code and b.product=d.product and d.category='2' and left(b.product,2)='SP' "
            StrSQL = StrSQL & " and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and e.subcluster=f.subcluster and f.`jenis_cluster`=1 and b.branch=g.branch and b.trno=g.trno and g.form_code='INV' and b.product=g.product and a.branch=@branch and (a.`trdate` BETWEEN @tgl1 and @tgl2)  GROUP BY a.trno,g.sn order by a.`trdate`,g.po_no,b.product,LENGTH(g.sn),g.sn"
            dsItm = New DataSet
            da = New MySql.Data.MySqlClient.MySqlDataAdapter(StrSQL, MyCon)
            ' CommandTimeout is in seconds, so the long join is given a large limit.
            da.SelectCommand.CommandTimeout = 10000
            da.SelectCommand.Parameters.AddWithValue("@branch", StrBra.Trim)
            ' Dates go in as yyyy-MM-dd text, and BETWEEN includes both the start and the end day.
            da.SelectCommand.Parameters.AddWithValue("@tgl1", Dtp1.Value.ToString("yyyy-MM-dd"))
            da.SelectCommand.Parameters.AddWithValue("@tgl2", Dtp2.Value.ToString("yyyy-MM-dd"))
            da.Fill(dsItm, "MyTable")

            ' Line-level query without the serial join, so each invoice line is read once and its
            ' qty is counted once, not once per serial.
            StrSQL = "select a.trno,a.`trdate`,a.cd_cust,TRIM(c.name) as name,f.`area`,f.`sales_area`,TRIM(f.cluster) as cluster,Trim(e.subcluster) as subcluster ,a.cd_wil,TRIM(b.product) as product,b.qty,c.`Operator_Id` "
            StrSQL = StrSQL & " from trhinvfa a,trdinvfa b,master_customer c,master_product d,`master_wilayah` e,`master_wilayah_cluster` f "
            StrSQL = StrSQL & " where a.branch=b.branch and a.trno=b.trno and (a.`type`='002' OR a.`type`='006') and a.branch=c.branch and a.cd_cust=c.code and b.product=d.product and d.category='2' and left(b.product,2)='SP' "
            StrSQL = StrSQL & " and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and e.subcluster=f.subcluster and f.`jenis_cluster`=1 and a.branch=@branch and (a.`trdate` BETWEEN @tgl1 and @tgl2) group by a.trdate,a.trno,b.product,b.line order by a.`trdate`,a.trno,b.product,b.line"
            cmd = New MySql.Data.MySqlClient.MySqlCommand(StrSQL, MyCon)
            cmd.CommandTimeout = 10000
            cmd.Parameters.AddWithValue("@branch", StrBra.Trim)
            cmd.Parameters.AddWithValue("@tgl1", Dtp1.Value.ToString("yyyy-MM-dd"))
            cmd.Parameters.AddWithValue("@tgl2", Dtp2.Value.ToString("yyyy-MM-dd"))
            dtr = cmd.ExecuteReader
            Dim sn As String
            Dim StrPeriod As String
            Dim dblQty As Decimal
            Dim Index As Decimal

            While dtr.Read
                Intval = IIf(IsDBNull(dtr("trno")), 0, dtr("trno"))
                cd_prd = IIf(IsDBNull(dtr("product")), "", dtr("product"))
                cdcust = IIf(IsDBNull(dtr("name")), "", dtr("name"))
                Intprd = IIf(IsDBNull(dtr("qty")), "", dtr("qty"))
                tgl1 = dtr("trdate")
                kode = IIf(IsDBNull(dtr("Operator_Id")), "", dtr("Operator_Id"))
                sales_area = IIf(IsDBNull(dtr("sales_area")), "", dtr("sales_area"))
                area = IIf(IsDBNull(dtr("area")), "", dtr("area"))
                cluster = IIf(IsDBNull(dtr("cluster")), "", dtr("cluster"))
                subcluster = IIf(IsDBNull(dtr("subcluster")), "", dtr("subcluster"))
                type1 = cd_prd

                ' Only the first three letters pick the product label; any other prefix gives an
                ' empty label, and the line is then skipped.
                Select Case Microsoft.VisualBasic.Left(cd_prd, 3).ToUpper
                    Case Is = "SPI"
                        cd_prd = "IM3"
                    Case Is = "SPM"
                        cd_prd = "Mentari"
                    Case Is = "SPD"
                        cd_prd = "Kartu ISAT"
                    Case Else
                        cd_prd = ""
                End Select
                If cd_prd <> "" Then
                    pono = ""
                    ' The PO number comes from the first serial row with the same trno and
                    ' product. A line with no serial rows keeps an empty PO.
                    For Each rowQty In dsItm.Tables("MyTable").Select("trno=" & Intval & " and product='" & type1 & "'", "trno,product")
                        pono = rowQty(11)
                        Exit For
                    Next
                    NewRow = False
                    ' Grouping key: day as yyyyMMdd, label, PO, outlet name, cluster and
                    ' subcluster. Quotes are doubled for DataTable filter syntax. Two matching
                    ' lines with qty 5 and 3 give one row with 8.
                    For Each rowItem In DSIsat1.Tables("Dtdistribusi").Select("tgls=" & tgl1.ToString("yyyyMMdd") & " and type='" & cd_prd & "' and po='" & pono.Replace("'", "''") & "' and nama='" & cdcust.Replace("'", "''") & "' and cluster='" & cluster.Replace("'", "''") & "' and subcluster='" & subcluster.Replace("'", "''") & "'", "tgls,type,po,nama,cluster,subcluster")
                        rowItem(11) += Intprd
                        NewRow = True
                        Exit For
                    Next
                    If NewRow = False Then
                        ' A new row leaves columns 9 and 10 empty; the serial pass below fills
                        ' them with the run start and end.
                        rowItem = DSIsat1.Tables("Dtdistribusi").NewRow()
                        rowItem(0) = strcompany
                        rowItem(1) = strreg
                        rowItem(2) = area
                        rowItem(3) = sales_area
                        rowItem(4) = tgl1
                        rowItem(5) = cdcust
                        rowItem(6) = cluster
                        rowItem(7) = cd_prd
                        rowItem(8) = pono
                        rowItem(11) = Intprd
                        rowItem(12) = kode
                        ' Column 13 holds the day as yyyyMMdd text, so filters can match a day
                        ' without comparing full date values.
                        rowItem(13) = tgl1.ToString("yyyyMMdd")
                        rowItem(14) = subcluster
                        DSIsat1.Tables("Dtdistribusi").Rows.Add(rowItem)
                    End If
                End If
            End While
            dtr.Close()

            strperiod = ""
            strbarang = ""
            ' Serial pass: builds runs of consecutive serials per key and writes them into the
            ' quantity rows.
            If dsItm.Tables("MyTable").Rows.Count > 0 Then
                Dim SNOld As String = ""
                ' pos is moved inside the body to skip rows already used in a run. For reads it
                ' again, so Next resumes at the new pos plus one.
                For pos As Integer = 0 To dsItm.Tables("MyTable").Rows.Count - 1
                    Dim IntCount As Integer = 0
                    tgl1 = dsItm.Tables("MyTable").Rows(pos).Item(1)
                    pono = dsItm.Tables("MyTable").Rows(pos).Item(11)
                    nama = dsItm.Tables("MyTable").Rows(pos).Item(3)
                    type1 = dsItm.Tables("MyTable").Rows(pos).Item(9)
                    sn = IIf(IsDBNull(dsItm.Tables("MyTable").Rows(pos).Item(12)) = True, "", dsItm.Tables("MyTable").Rows(pos).Item(12))
                    sales_area = IIf(IsDBNull(dsItm.Tables("MyTable").Rows(pos).Item(5)) = True, "", dsItm.Tables("MyTable").Rows(pos).Item(5))
                    area = IIf(IsDBNull(dsItm.Tables("MyTable").Rows(pos).Item(4)) = True, "", dsItm.Tables("MyTable").Rows(pos).Item(4))
                    cluster = IIf(IsDBNull(dsItm.Tables("MyTable").Rows(pos).Item(6)) = True, "", dsItm.Tables("MyTable").Rows(pos).Item(6))
                    subcluster = IIf(IsDBNull(dsItm.Tables("MyTable").Rows(pos).Item(7)) = True, "", dsItm.Tables("MyTable").Rows(pos).Item(7))
                    kode = IIf(IsDBNull(dsItm.Tables("MyTable").Rows(pos).Item(13)) = True, "", dsItm.Tables("MyTable").Rows(pos).Item(13))

                    Select Case Microsoft.VisualBasic.Left(type1, 3).ToUpper
                        Case Is = "SPI"
                            type1 = "IM3"
                        Case Is = "SPM"
                            type1 = "Mentari"
                        Case Is = "SPD"
                            type1 = "Kartu ISAT"
                        Case Else
                            type1 = ""
                    End Select

                    ' Counts the digits at the end of the serial. For AB00123, hasil is 7 and the
                    ' scan back stops at B, so intLen is 5 and the numeric tail starts at 7 - 5 +
                    ' 1 = 3.
                    intLen = 0
                    hasil = Len(sn)
                    If hasil > 0 Then
                        For dblQty = hasil To 1 Step -1
                            If IsNumeric(Mid(sn, dblQty, 1)) = True Then
                                intLen = intLen + 1
                            Else
                                Exit For
                            End If
                        Next
                    End If

                    ' strperiod collects the runs found in this pass. If the serial has no
                    ' trailing digits, no scan runs and strperiod stays empty.
                    strperiod = ""
                    If intLen > 0 Then
                        Dim NewData As Boolean = False
                        Dim R1 As Decimal = 0
                        Dim len1 As Integer = 0
                        ' Scans forward from the current row while the key stays the same, growing
                        ' one run of serials whose tails go up by one.
                        For Index = pos To dsItm.Tables("MyTable").Rows.Count - 1
                            Select Case Microsoft.VisualBasic.Left(dsItm.Tables("MyTable").Rows(Index).Item(9), 3).ToUpper
                                Case Is = "SPI"
                                    type = "IM3"
                                Case Is = "SPM"
                                    type = "Mentari"
                                Case Is = "SPD"
                                    type = "Kartu ISAT"
                                Case Else
                                    type = ""
                            End Select

                            ' The scan key is date, PO, type, outlet name, cluster and subcluster,
                            ' as in the quantity grouping above.
                            If tgl1 = dsItm.Tables("MyTable").Rows(Index).Item(1) And pono = dsItm.Tables("MyTable").Rows(Index).Item(11) And type1 = type And nama = dsItm.Tables("MyTable").Rows(Index).Item(3) And cluster = dsItm.Tables("MyTable").Rows(Index).Item(6) And subcluster = dsItm.Tables("MyTable").Rows(Index).Item(7) Then
                                If IntCount = 0 Then
                                    ' The first matching row (R1 = 0) opens a run, with this
                                    ' serial as both its start (sn) and its current end (snOLD).
                                    If type1 = type And pono = dsItm.Tables("MyTable").Rows(Index).Item(11) And nama = dsItm.Tables("MyTable").Rows(Index).Item(3) And cluster = dsItm.Tables("MyTable").Rows(pos).Item(6) And R1 = 0 Then
                                        len1 = 1
                                        R1 = R1 + 1
                                        snOLD = dsItm.Tables("MyTable").Rows(Index).Item(12)
                                        IntCount = 0
                                    Else
                                        ' Consecutive test: the tail is cut at the start serial's
                                        ' offset, parsed, and must be exactly one more than the
                                        ' tail of the last serial in the run. AB00124 after
                                        ' AB00123 gives 124 - 123 = 1.
                                        If Decimal.TryParse(Mid(dsItm.Tables("MyTable").Rows(Index).Item(12), hasil - intLen + 1), snTail) AndAlso snTail - CDec(Mid(snOLD, hasil - intLen + 1)) = 1 And pono = dsItm.Tables("MyTable").Rows(Index).Item(11) And nama = dsItm.Tables("MyTable").Rows(Index).Item(3) And cluster = dsItm.Tables("MyTable").Rows(pos).Item(6) Then
                                            NewData = False
                                            If sn.Length = dsItm.Tables("MyTable").Rows(Index).Item(12).ToString.Length Then
                                                ' len1 becomes the number of characters from the
                                                ' first position where this serial differs from the
                                                ' run start. AB00125 against AB00123 differs at
                                                ' position 7, so len1 is 1.
                                                For cntChar = 1 To dsItm.Tables("MyTable").Rows(Index).Item(12).ToString.Length
                                                    If Mid(dsItm.Tables("MyTable").Rows(Index).Item(12), cntChar, 1) <> Mid(sn, cntChar, 1) AndAlso NewData = False Then
                                                        len1 = dsItm.Tables("MyTable").Rows(Index).Item(12).ToString.Length - cntChar + 1
                                                        Exit For
                                                    End If
                                                Next
                                            Else
                                                len1 = dsItm.Tables("MyTable").Rows(Index).Item(12).ToString.Length
                                                NewData = True
                                            End If
                                            IntCount = 0
                                            R1 = R1 + 1
                                            snOLD = dsItm.Tables("MyTable").Rows(Index).Item(12)
                                        Else
                                            ' A gap ends the run. More than one serial is written
                                            ' as start-end; a lone serial is written alone.
                                            If R1 > 1 Then
                                                If strperiod = "" Then
                                                    strperiod = sn & "-" & snOLD
                                                Else
                                                    strperiod = strperiod & ", " & sn & "-" & snOLD
                                                End If
                                            Else
                                                If strperiod = "" Then
                                                    strperiod = sn
                                                Else
                                                    strperiod = strperiod & ", " & sn
                                                End If
                                            End If
                                            ' Sets pos to one before the gap row, so the next
                                            ' outer pass starts a new run there. sn and snOLD
                                            ' already point at that row.
                                            pos = Index - 1
                                            IntCount = 0
                                            len1 = 1
                                            R1 = 0
                                            snOLD = dsItm.Tables("MyTable").Rows(Index).Item(12)
                                            sn = dsItm.Tables("MyTable").Rows(Index).Item(12)
                                            Exit For
                                        End If
                                    End If
                                Else
                                    pos = Index
                                    Exit For
                                End If
                            Else
                                ' A key change ends the scan, and the next outer pass starts at
                                ' the first row of the new key.
                                pos = Index - 1
                                Exit For
                            End If
                            ' At the last row, pos moves to the end so the outer loop stops after
                            ' this pass.
                            If Index = dsItm.Tables("MyTable").Rows.Count - 1 Then
                                pos = Index
                            End If
                        Next
                        ' Closes a run ended by a key change or the end of the table. For 0101,
                        ' 0102, 0103, 0107 this adds 0107 alone after the earlier pass wrote
                        ' 0101-0103.
                        If R1 > 0 Then
                            If R1 = 1 Then
                                If strperiod = "" Then
                                    strperiod = snOLD
                                Else
                                    strperiod = strperiod & ", " & snOLD
                                End If
                            Else
                                If strperiod = "" Then
                                    strperiod = sn & "-" & snOLD
                                Else
                                    strperiod = strperiod & ", " & sn & "-" & snOLD
                                End If
                            End If
                            R1 = 0
                            IntCount = 0
                        End If
                    End If
                    IntCount = 0
                    If sn <> "" Then
                        ' Each comma-separated entry is either start-end or a single serial. An
                        ' empty strperiod gives one empty entry.
                        Dim period() As String = strperiod.Split(",")
                        Dim [optional] As String
                        Dim values() As String
                        Dim i As Integer = 0

                        ' Runs are handed out in order to rows of the same date, type, PO, name,
                        ' cluster and subcluster that have no start serial yet. The start goes to column 9,
                        ' and the end goes to column 10, or "-" for a single serial.
                        For Each rowLoop In DSIsat1.Tables("Dtdistribusi").Select("tgls=" & tgl1.ToString("yyyyMMdd") & " and type='" & type1 & "' and po='" & pono.Replace("'", "''") & "' and nama='" & nama.Replace("'", "''") & "' and cluster='" & cluster.Replace("'", "''") & "' and subcluster='" & subcluster.Replace("'", "''") & "' and iccid1=''", "tgls,type,po,nama,cluster")
                            ' i counts every matching row, including rows beyond the number of
                            ' entries, which are left unchanged.
                            i = i + 1
                            If i <= period.Length Then
                                [optional] = period(i - 1)
                                values = [optional].Split("-")
                                rowLoop.Item(9) = values(0)
                                If values.Length = 2 Then
                                    rowLoop.Item(10) = values(1)
                                Else
                                    rowLoop.Item(10) = "-"
                                End If
                            End If
                        Next

                        ' Entries left over after the free rows are used get new rows. With 3
                        ' entries and 1 free row, i becomes 2 and x runs 2 to 3, so two rows are
                        ' added.
                        If period.Length > i Then
                            i = i + 1
                            For x As Integer = i To period.Length
                                rowItem = DSIsat1.Tables("Dtdistribusi").NewRow()
                                rowItem.Item(0) = strcompany
                                rowItem.Item(1) = strreg
                                rowItem.Item(2) = area
                                rowItem.Item(3) = sales_area
                                rowItem.Item(4) = tgl1
                                rowItem.Item(5) = nama
                                rowItem.Item(6) = cluster
                                rowItem.Item(7) = type1
                                rowItem.Item(8) = pono
                                If i <= period.Length Then
                                    [optional] = period(x - 1)
                                    values = [optional].Split("-")
                                    rowItem.Item(9) = values(0)
                                    If values.Length = 2 Then
                                        rowItem.Item(10) = values(1)
                                    Else
                                        rowItem.Item(10) = "-"
                                    End If
                                End If
                                ' Added rows carry quantity 0, so the column 11 totals still equal
                                ' the invoice quantities from the first pass.
                                rowItem.Item(11) = 0
                                rowItem.Item(12) = kode
                                rowItem.Item(13) = tgl1.ToString("yyyyMMdd")
                                DSIsat1.Tables("Dtdistribusi").Rows.Add(rowItem)
                            Next
                        End If
                    End If
                Next
            End If
            dsItm.Dispose()
            da.Dispose()
        Catch ex As Exception
            ' Any failure is only shown in a message box. The code after the Try still closes the
            ' connection and binds the grid and report to the rows built so far.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        MyCon.Close()
        ' The grid shows Dtdistribusi directly. Columns 0 to 5 and 8 show ascending sort arrows
        ' and the quantity column 11 shows descending.
        GrdCLuster.DataSource = DSIsat1.Tables("Dtdistribusi")
        GrdCLuster.DisplayLayout.Bands(0).Columns(0).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(1).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(2).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(3).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(4).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(5).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(11).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        GrdCLuster.DisplayLayout.Bands(0).Columns(8).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        oRpt = New RptFrmDistribusiSP3
        ' The report uses the whole DSIsat1 dataset, so it sees the same Dtdistribusi rows as the
        ' grid.
        oRpt.SetDataSource(DSIsat1)
        CRptV.Visible = True
        ' The old report source is disposed before it is replaced, unless it is the same object.
        If CRptV.ReportSource IsNot oRpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = oRpt
        ' Print and export in the viewer are offered only when intPrint is 1.
        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If
        Me.Cursor = Cursors.Default
        BtnExport.Visible = True
    End Sub
End Class
