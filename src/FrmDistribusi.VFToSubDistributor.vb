' Builds the VF2 distribution listing for one branch and date range and shows it in a grid and a
' report. PSVF2 resolves the branch and its region, then runs three joined sales-invoice queries
' on one connection: serial numbers per invoice, an msisdn2 value per invoice, and quantities per
' invoice line. Quantities are summed into the shared Dtdistribusi table, keyed by date, PO,
' customer name and cluster. The serial rows are then grouped into runs of consecutive serials.
' Each run is written as a start/end pair onto the next row of its key whose iccid1 is still
' empty, and zero-quantity rows are added when runs outnumber rows. The finished table feeds
' GrdCLuster and a new RptFrmDistribusiVF2 shown in CRptV.
Partial Public Class FrmDistribusi
    Inherits System.Windows.Forms.Form

    'HANYA UNTUK VF2
    Public Sub PSVF2()
        ' Export stays hidden while the data is rebuilt; both the validation return and the normal
        ' end, which the Catch also reaches, show it again.
        BtnExport.Visible = False
        Cursor = Cursors.WaitCursor

        Dim ReportVF2 As RptFrmDistribusiVF2
        Dim cmd As MySql.Data.MySqlClient.MySqlCommand

        Dim Mycon As New MySql.Data.MySqlClient.MySqlConnection
        Mycon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        Cursor = Cursors.WaitCursor

        Dim dr As MySql.Data.MySqlClient.MySqlDataReader
        Dim StrFilter As String
        ' Strbranch keeps strgbra unless the branch combo is visible. In that case its code comes
        ' from column 1 of the DtBra row whose trimmed column 0 equals the combo text; if no row
        ' matches, strgbra is kept.
        Dim Strbranch As String = strgbra
        ' A visible but empty branch combo is flagged and the method returns before any query runs
        ' or any rows are cleared.
        If CboBra.Visible = True And CboBra.Text = "" Then
            ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong")
            CboBra.Focus()
            Cursor = Cursors.Default
            BtnExport.Visible = True
            Exit Sub
        End If
        If CboBra.Visible = True Then
            For Each dr1 As DataRow In DtBra.Rows
                If CboBra.Text.Trim = dr1.Item(0).ToString.Trim Then
                    Strbranch = dr1.Item(1)
                    Exit For
                End If
            Next
        End If

        Mycon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' Clearing here makes each call replace, not append to, the rows shown in the grid and
        ' report.
        DSIsat1.Tables("Dtdistribusi").Rows.Clear()

        Dim bnew As Boolean
        Dim tgls As Date

        Dim trno, terbit, tctak As Integer
        Dim cmds As MySql.Data.MySqlClient.MySqlDataAdapter
        Dim cmd1 As MySql.Data.MySqlClient.MySqlDataAdapter
        Dim ds As DataSet
        Dim ds1 As DataSet
        Try
            Dim strp, strpo, strnama, strsauntuk, strproduct, strarea, strcluster, nabar, isi, isi1, isisn, sarea, minval As String
            Dim dr0 As DataRow


            Dim drw As DataRow
            Dim dr2 As DataRow
            Dim dr21 As DataRow
            Dim jj As Integer
            Mycon.Open()
            ' strreg is reset, then set from kd_region. With several region rows the last one read
            ' wins, and a NULL or missing row leaves it empty; it is copied into column 1 of every
            ' output row.
            strreg = ""
            mySQL = "select `kd_region` from `master_region_detail`  where `kd_branch`=@branch "
            cmd = New MySql.Data.MySqlClient.MySqlCommand(mySQL, Mycon)
            cmd.Parameters.AddWithValue("@branch", Strbranch)
            dr = cmd.ExecuteReader
            While dr.Read
                strreg = IIf(IsDBNull(dr("kd_region")) = True, "", dr("kd_region"))
            End While
            ' The reader is closed before the adapters below use the same connection, because a
            ' MySQL connection carries only one open reader at a time.
            dr.Close()

            ' First result (ds) has one row per invoice and serial from trdserfa, read below by
            ' position: 0 trno, 1 trdate, 3 name, 4 area, 5 sales_area, 6 cluster, 7 subcluster,
            ' 11 po_no, 12 sn. Ordering by serial length before serial text means that, for
            ' equal-length serials with the same prefix, text order equals numeric order, so
            ' consecutive serials sit next to each other for the run detection below.
            StrFilter = "select a.trno,a.`trdate`,a.cd_cust,trim(c.name) as name,f.`area`,f.`sales_area`,trim(f.cluster) as cluster,TRIM(e.subcluster) as subcluster,a.cd_wil,trim(b.product) as product,b.qty,trim(g.`po_no`) as po_no,trim(g.sn) as sn from trhinvfa a,trdinvfa b,master_customer c,master_product d,`master_wilayah` e,`master_wilayah_cluster` f,trdserfa g "
            StrFilter = StrFilter & " where a.branch=b.branch and a.trno=b.trno and a.`type`='001' and a.branch=c.branch and a.cd_cust=c.code and b.product=d.product and d.category='1' "
            StrFilter = StrFilter & " and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and e.subcluster=f.subcluster and f.`jenis_cluster`=1 and b.branch=g.branch and b.trno=g.trno and g.form_code='INV' and b.product=g.product and a.branch=@branch and (a.`trdate` BETWEEN @tgl1 and @tgl2)  GROUP BY a.trno,g.sn order by a.`trdate`,g.po_no,a.trno,b.product,LENGTH(g.sn),g.sn"
            ds = New DataSet
            cmds = New MySql.Data.MySqlClient.MySqlDataAdapter(StrFilter, Mycon)
            cmds.SelectCommand.CommandTimeout = 10000
            cmds.SelectCommand.Parameters.AddWithValue("@branch", Strbranch.Trim)
            ' Dates go in as yyyy-MM-dd strings from the two pickers, and BETWEEN includes both
            ' ends.
            cmds.SelectCommand.Parameters.AddWithValue("@tgl1", Dtp1.Value.ToString("yyyy-MM-dd"))
            cmds.SelectCommand.Parameters.AddWithValue("@tgl2", Dtp2.Value.ToString("yyyy-MM-dd"))

            cmds.Fill(ds, "MyTable")

            ' Second result (ds1) gives, per invoice line, the msisdn2 of the customer's jenis=2
            ' entry in master_customer_sev; its column 9 is read by position when a new output row
            ' is made.
            StrFilter = "select a.trno,a.`trdate`,a.cd_cust,TRIM(c.name) as name,f.`area`,f.`sales_area`,TRIM(f.cluster) as cluster,TRIM(e.subcluster) as subcluster, a.cd_wil,g.msisdn2 from trhinvfa a,trdinvfa b,master_customer c,master_product d,`master_wilayah` e,`master_wilayah_cluster` f,master_customer_sev g "
            StrFilter = StrFilter & " where a.branch=b.branch and a.trno=b.trno and a.`type`='001' and a.branch=c.branch and a.cd_cust=c.code and b.product=d.product and d.category='1'  "
            StrFilter = StrFilter & " and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and e.subcluster=f.subcluster and f.`jenis_cluster`=1 and a.branch=g.branch and a.cd_cust=g.cd_cust and g.jenis=2  and a.branch=@branch and (a.`trdate` BETWEEN @tgl1 and @tgl2) group by a.trdate,a.trno,b.product,b.line order by a.`trdate`,a.trno,b.product,b.line"
            ds1 = New DataSet
            cmd1 = New MySql.Data.MySqlClient.MySqlDataAdapter(StrFilter, Mycon)
            cmd1.SelectCommand.CommandTimeout = 10000
            cmd1.SelectCommand.Parameters.AddWithValue("@branch", Strbranch.Trim)
            cmd1.SelectCommand.Parameters.AddWithValue("@tgl1", Dtp1.Value.ToString("yyyy-MM-dd"))
            cmd1.SelectCommand.Parameters.AddWithValue("@tgl2", Dtp2.Value.ToString("yyyy-MM-dd"))

            cmd1.Fill(ds1, "MyTable")


            ' Third query drives the quantity pass: one row per category 1 invoice line, read
            ' through a DataReader while ds and ds1 serve as in-memory lookups.
            StrFilter = "select a.trno,a.`trdate`,a.cd_cust,TRIM(c.name) as name,f.`area`,f.`sales_area`,TRIM(f.cluster) as cluster,TRIM(e.subcluster) as subcluster,a.cd_wil,TRIM(b.product) as product,b.qty from trhinvfa a,trdinvfa b,master_customer c,master_product d,`master_wilayah` e,`master_wilayah_cluster` f "
            StrFilter = StrFilter & " where a.branch=b.branch and a.trno=b.trno and a.`type`='001' and a.branch=c.branch and a.cd_cust=c.code and b.product=d.product and d.category='1' "
            StrFilter = StrFilter & " and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and e.subcluster=f.subcluster and f.`jenis_cluster`=1 and a.branch=@branch and (a.`trdate` BETWEEN @tgl1 and @tgl2) group by a.trdate,a.trno,b.product,b.line order by a.`trdate`,a.trno,b.product,b.line"

            cmd = New MySql.Data.MySqlClient.MySqlCommand(StrFilter, Mycon)
            cmd.CommandTimeout = 10000
            cmd.Parameters.AddWithValue("@branch", Strbranch.Trim)
            cmd.Parameters.AddWithValue("@tgl1", Dtp1.Value.ToString("yyyy-MM-dd"))
            cmd.Parameters.AddWithValue("@tgl2", Dtp2.Value.ToString("yyyy-MM-dd"))
            dr = cmd.ExecuteReader
            While dr.Read
                trno = IIf(IsDBNull(dr("trno")) = True, 0, dr("trno"))
                strsauntuk = IIf(IsDBNull(dr("name")) = True, "", dr("name"))
                strproduct = IIf(IsDBNull(dr("product")) = True, "", dr("product"))
                terbit = IIf(IsDBNull(dr("qty")) = True, "", dr("qty"))
                sarea = IIf(IsDBNull(dr("sales_area")) = True, "", dr("sales_area"))
                strarea = IIf(IsDBNull(dr("area")) = True, "", dr("area"))
                strcluster = IIf(IsDBNull(dr("cluster")) = True, "", dr("cluster"))
                nabar = IIf(IsDBNull(dr("subcluster")) = True, "", dr("subcluster"))
                tgls = dr("trdate")

                strpo = ""
                ' The PO comes from ds rows of the same invoice and product. With several matches
                ' the last one is kept, and with none strpo stays empty; quotes are doubled for
                ' the Select expression.
                For Each dr2 In ds.Tables("MyTable").Select("trno=" & trno & " and product='" & strproduct.Replace("'", "''") & "'", "trno,product")
                    strpo = dr2(11)

                Next

                bnew = False
                ' Rows merge on date (as yyyyMMdd text), PO, customer name and cluster. Only the
                ' first match gets this line's quantity added to column 11, and then no new row is
                ' made.
                For Each drw In DSIsat1.Tables("Dtdistribusi").Select("tgls='" & tgls.ToString("yyyyMMdd") & "' and po='" & strpo.Replace("'", "''") & "' and nama='" & strsauntuk.Replace("'", "''") & "' and cluster='" & strcluster.Replace("'", "''") & "'", "tgls,po,nama,cluster")
                    drw(11) += terbit
                    bnew = True
                    Exit For
                Next
                If Not bnew Then ' tidak ada
                    ' New row layout is 0 company, 1 region, 2 area, 3 sales area, 4 date, 5
                    ' customer name, 6 cluster, 8 PO, 11 quantity, 12 msisdn2 and 13 date key.
                    ' Columns 9 and 10 are written later by the serial pass.
                    dr0 = DSIsat1.Tables("Dtdistribusi").NewRow
                    dr0(0) = strcompany
                    dr0(1) = strreg
                    dr0(2) = strarea
                    dr0(3) = sarea
                    dr0(4) = tgls
                    dr0(5) = strsauntuk
                    dr0(6) = strcluster
                    dr0(7) = ""
                    dr0(8) = strpo
                    dr0(11) = terbit
                    dr0(12) = ""

                    ' Only the first ds1 row for the invoice is used; with none, column 12 stays
                    ' empty.
                    For Each dr21 In ds1.Tables("MyTable").Select("trno=" & trno, "trno")
                        dr0(12) = dr21(9)
                        Exit For

                    Next

                    dr0(13) = tgls.ToString("yyyyMMdd")
                    DSIsat1.Tables("Dtdistribusi").Rows.Add(dr0)

                End If
            End While
            dr.Close()
            strp = ""
            minval = ""
            If ds.Tables("MyTable").Rows.Count > 0 Then
                Dim isd As String
                Dim jumr, inl, maxval, stre As Integer
                Dim sntail As Decimal
                nabar = ""
                ' Second pass over ds in query order. inloop is also reassigned inside the body,
                ' so each outer pass starts at the first row of the next run.
                For inloop As Integer = 0 To ds.Tables("MyTable").Rows.Count - 1
                    jumr = 0
                    tgls = ds.Tables("MyTable").Rows(inloop).Item(1)
                    strpo = ds.Tables("MyTable").Rows(inloop).Item(11)
                    strsauntuk = ds.Tables("MyTable").Rows(inloop).Item(3)
                    isisn = ds.Tables("MyTable").Rows(inloop).Item(12)
                    sarea = ds.Tables("MyTable").Rows(inloop).Item(5)
                    strarea = ds.Tables("MyTable").Rows(inloop).Item(4)
                    strcluster = ds.Tables("MyTable").Rows(inloop).Item(6)
                    nabar = ds.Tables("MyTable").Rows(inloop).Item(7)
                    stre = 0
                    ' stre counts the numeric characters at the end of the serial, scanning back
                    ' until a non-numeric one. For example, "SN0101" gives maxval 6 and stre 4, so
                    ' its numeric tail starts at position maxval - stre + 1 = 3. A serial with no
                    ' trailing digit gives stre 0 and skips the run logic.
                    maxval = Len(isisn)
                    If maxval > 0 Then
                        For inii As Decimal = maxval To 1 Step -1
                            If Not IsNumeric(Mid(isisn, Convert.ToInt32(inii), 1)) Then Exit For
                            stre += 1
                        Next
                    End If
                    strp = ""
                    If stre > 0 Then

                        bnew = False
                        terbit = 0
                        inl = 0
                        ' Scans forward while date, PO, name and cluster stay the same. terbit
                        ' counts serials in the current run, minval holds the latest serial in it
                        ' and isisn the first.
                        For i2 As Decimal = inloop To ds.Tables("MyTable").Rows.Count - 1
                            If tgls = ds.Tables("MyTable").Rows(i2).Item(1) And strpo = ds.Tables("MyTable").Rows(i2).Item(11) And strsauntuk = ds.Tables("MyTable").Rows(i2).Item(3) And strcluster = ds.Tables("MyTable").Rows(i2).Item(6) Then
                                If jumr = 0 Then
                                    ' The first row of the scan opens a run of one.
                                    If strpo = ds.Tables("MyTable").Rows(i2).Item(11) And strsauntuk = ds.Tables("MyTable").Rows(i2).Item(3) And terbit = 0 Then
                                        inl = 1
                                        terbit += 1
                                        minval = ds.Tables("MyTable").Rows(i2).Item(12)
                                        jumr = 0

                                    ElseIf Decimal.TryParse(Mid(ds.Tables("MyTable").Rows(i2).Item(12), maxval - stre + 1), sntail) AndAlso (sntail - Decimal.Parse(Mid(minval, maxval - stre + 1))) = 1 And strpo = ds.Tables("MyTable").Rows(i2).Item(11) And strsauntuk = ds.Tables("MyTable").Rows(i2).Item(3) And strcluster = ds.Tables("MyTable").Rows(i2).Item(6) Then
                                        bnew = False
                                        ' inl counts the characters from the first position where
                                        ' this serial differs from the run's first serial to the
                                        ' end (1 for "SN0102" against "SN0101"); when the lengths
                                        ' differ it is the whole length.
                                        If isisn.Length = ds.Tables("MyTable").Rows(i2).Item(12).ToString.Length Then
                                            For ir As Integer = 1 To ds.Tables("MyTable").Rows(i2).Item(12).ToString.Length
                                                If Mid(ds.Tables("MyTable").Rows(i2).Item(12), ir, 1) <> Mid(isisn, ir, 1) Then
                                                    If Not bnew Then
                                                        inl = ds.Tables("MyTable").Rows(i2).Item(12).ToString.Length - ir + 1
                                                        Exit For
                                                    End If
                                                End If
                                            Next
                                        Else
                                            inl = ds.Tables("MyTable").Rows(i2).Item(12).ToString.Length
                                            bnew = True
                                        End If
                                        jumr = 0
                                        terbit += 1
                                        minval = ds.Tables("MyTable").Rows(i2).Item(12)
                                    Else
                                        If terbit > 1 Then
                                            If strp = "" Then
                                                strp = isisn & "-" & Strings.Right(minval, inl)
                                                strp = isisn & "-" & minval
                                            Else
                                                strp = strp & ", " & isisn & "-" & minval
                                            End If
                                        Else
                                            If strp = "" Then
                                                strp = isisn
                                            Else
                                                strp = strp & ", " & isisn
                                            End If
                                        End If
                                        ' Setting inloop to i2 - 1 makes the outer Next land on
                                        ' row i2, so the serial that broke the run starts the next
                                        ' pass. terbit is zeroed, so the block after the scan adds
                                        ' nothing more in this pass.
                                        inloop = i2 - 1
                                        jumr = 0
                                        inl = 1
                                        terbit = 0
                                        minval = ds.Tables("MyTable").Rows(i2).Item(12)
                                        isisn = ds.Tables("MyTable").Rows(i2).Item(12)
                                        Exit For
                                    End If

                                Else
                                    inloop = i2
                                    Exit For
                                End If

                            Else
                                ' A change of date, PO, name or cluster ends the scan the same way
                                ' but leaves the run open for the block below to write.
                                inloop = i2 - 1
                                Exit For
                            End If
                            ' On the last row inloop is left there, so the outer loop ends after
                            ' this pass.
                            If i2 = ds.Tables("MyTable").Rows.Count - 1 Then
                                inloop = i2
                            End If
                        Next
                        ' A run still open at a key change or at the end is written here, alone
                        ' when terbit is 1, otherwise as "first-last". For example, "SN0101",
                        ' "SN0102", "SN0103", "SN0105" under one key yield "SN0101-SN0103" in one
                        ' pass and "SN0105" in the next.
                        If terbit > 0 Then
                            If terbit = 1 Then
                                If strp = "" Then
                                    strp = minval
                                Else
                                    strp = strp & ", " & minval
                                End If
                            Else
                                If strp = "" Then
                                    strp = isisn & "-" & minval
                                Else
                                    strp = strp & ", " & isisn & "-" & minval
                                End If
                            End If
                            terbit = 0
                            jumr = 0
                        End If

                    End If
                    jumr = 0
                    ' The pass's text is split on commas into entries and each entry on "-" into
                    ' start (column 9) and end (column 10, or "-" for a single serial). Entries
                    ' go, in Select order, to rows of the same key whose iccid1 is still empty. A
                    ' row filled here no longer matches that filter, so the next run goes to the
                    ' next row.
                    If isisn <> "" Then
                        isd = strp
                        Dim hasil() As String = isd.Split(",")
                        Dim i1 As Integer = 0
                        nabar = ""
                        For Each dr1 As DataRow In DSIsat1.Tables("Dtdistribusi").Select("tgls='" & tgls.ToString("yyyyMMdd") & "' and po='" & strpo.Replace("'", "''") & "' and nama='" & strsauntuk.Replace("'", "''") & "' and cluster='" & strcluster.Replace("'", "''") & "' and iccid1=''", "tgls,po,nama,cluster")
                            i1 += 1
                            If i1 <= hasil.Length Then
                                Dim hasilakhir() As String = hasil(i1 - 1).Split("-")
                                dr1(9) = hasilakhir(0)
                                ' nabar keeps column 12 of the last row filled, so any rows added
                                ' below carry the same msisdn2; it stays empty when no row was
                                ' filled.
                                nabar = dr1(12)
                                If hasilakhir.Length = 2 Then
                                    dr1(10) = hasilakhir(1)
                                Else : dr1(10) = "-"
                                End If
                            End If
                        Next
                        ' Entries beyond the empty rows become new rows with quantity 0 and the
                        ' same key columns. i1 is advanced so i12 starts at the first unused
                        ' entry; for example, 1 row filled and 3 entries add rows for entries 2
                        ' and 3.
                        If hasil.Length > i1 Then
                            i1 += 1
                            For i12 As Integer = i1 To hasil.Length
                                dr21 = DSIsat1.Tables("Dtdistribusi").NewRow
                                dr21(0) = strcompany
                                dr21(1) = strreg
                                dr21(2) = strarea
                                dr21(3) = sarea
                                dr21(4) = tgls
                                dr21(5) = strsauntuk
                                dr21(6) = strcluster
                                dr21(7) = ""
                                dr21(8) = strpo
                                If i1 <= hasil.Length Then
                                    Dim hasilakhir() As String = hasil(i12 - 1).Split("-")
                                    dr21(9) = hasilakhir(0)
                                    If hasilakhir.Length = 2 Then
                                        dr21(10) = hasilakhir(1)
                                    Else : dr21(10) = "-"
                                    End If
                                End If
                                dr21(11) = 0
                                dr21(12) = nabar
                                dr21(13) = tgls.ToString("yyyyMMdd")
                                DSIsat1.Tables("Dtdistribusi").Rows.Add(dr21)
                            Next
                        End If
                    End If


                Next
            End If

            ds.Dispose()
            cmds.Dispose()
        Catch ex As Exception
            ' Any failure shows its message, and the code below still binds and reports whatever
            ' rows were built before it.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        Mycon.Close()
        ' The grid is bound to the same table the report reads. Columns 0 to 4 and 8 show
        ' ascending sort indicators and column 11, the quantity, descending.
        GrdCLuster.DataSource = DSIsat1.Tables("Dtdistribusi")
        GrdCLuster.DisplayLayout.Bands(0).Columns(0).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(1).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(2).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(3).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(4).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(8).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(11).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        ReportVF2 = New RptFrmDistribusiVF2
        ReportVF2.SetDataSource(DSIsat1)
        CRptV.Visible = True
        ' The previous report source is disposed before it is replaced, unless it is the same
        ' object.
        If CRptV.ReportSource IsNot ReportVF2 AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = ReportVF2
        ' The viewer's print and export buttons appear only when intPrint is 1.
        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If
        Cursor = Cursors.Default
        BtnExport.Visible = True
    End Sub

End Class
