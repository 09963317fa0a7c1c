' Builds a per-branch distribution report of invoiced category-1 products by outlet and compresses
' each group's serial numbers into start-end ranges. PSVF3 resolves the branch and region, then
' loads serial-level invoice rows into a local DataSet. It then reads the same invoices without
' serials and adds up quantity per date, PO, customer, cluster and subcluster in the Dtdistribusi
' table of DSIsat1. A second pass walks the serial rows, joins consecutive serials into ranges and
' writes them into those aggregated rows, adding zero-quantity rows for extra ranges. The filled
' table is then bound to the grid and to the Crystal report viewer.
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports Infragistics.Documents.Excel
Imports System.Drawing.Color
Imports Infragistics.Win

Partial Public Class FrmDistribusi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Relies on form-level values set elsewhere (connection settings, default branch strgbra,
    ''' strcompany, intPrint, DtBra). It clears Dtdistribusi on every run, so the output covers only
    ''' the current Dtp1 to Dtp2 range.
    ''' </summary>
    Public Sub PSVF3()
        ' The export button stays hidden while the report is built; both the validation exit and
        ' the normal end show it again, including after a caught exception.
        BtnExport.Visible = False

        Me.Cursor = Cursors.WaitCursor

        '------------------------Display Per Cabang
        Dim modRpt As RptFrmDistribusiVF3
        Dim oComm As MySqlCommand
        Dim ocon As New MySqlConnection
        Dim oReader As MySqlDataReader
        Dim strQuery As String
        Dim strbranch As String

        ocon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Me.Cursor = Cursors.WaitCursor

        '---------------------------Display per Cabang
        strbranch = strgbra
        ' When the branch combo is shown it must have a value; otherwise the error provider flags
        ' it and the method stops before any database work.
        If CboBra.Visible = True And CboBra.Text = "" Then
            ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong")
            CboBra.Focus()
            Me.Cursor = Cursors.Default
            BtnExport.Visible = True
            Exit Sub
        End If
        ' DtBra maps display text in column 0 to a branch code in column 1; if no row matches,
        ' strbranch keeps the default strgbra.
        If CboBra.Visible = True Then
            For Each row As DataRow In DtBra.Rows
                If CboBra.Text.Trim = row(0).ToString.Trim Then
                    strbranch = row(1)
                    Exit For
                End If
            Next
        End If
        ' This connection replaces the one created above, which is never opened.
        ocon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        DSIsat1.Tables("Dtdistribusi").Rows.Clear()

        Dim bolada As Boolean
        Dim tgl As DateTime
        Dim trno, qty As Integer
        Dim oda As MySqlDataAdapter
        Dim strcat, nmcust, mvrcls, sls, nmbrg, nmreg, mvrprd, nowilayah, nmarea, wrnttyp, nmoperator, wly, ply, cls, scls As String
        Dim MyDRCc, myDRCG, myDRICCID As DataRow
        Dim kerang, true_Len, true_vlu, batas_len As Integer
        Dim sntail As Decimal
        Dim cmbrg As String
        Dim acc As Integer
        Dim abb, acc2, awalrange As Decimal
        Dim ccc, asa As Integer
        Dim myds As DataSet
        Dim po, sn, v_sn, v_so As String
        Try

            ocon.Open()

            '=================Get Region
            strreg = ""
            ' If a branch has several region rows the loop keeps the last one read; with none,
            ' strreg stays empty.
            mySQL = "select `kd_region` from `master_region_detail`  where `kd_branch`=@branch "
            oComm = New MySqlCommand(mySQL, ocon)
            oComm.Parameters.AddWithValue("@branch", strbranch)
            oReader = oComm.ExecuteReader
            Do While oReader.Read
                strreg = IIf(IsDBNull(oReader!kd_region) = True, "", oReader!kd_region)
            Loop
            oReader.Close()

            ' The later code reads this result by column index, so the select order matters: 1
            ' trdate, 3 name, 4 area, 5 sales_area, 6 cluster, 7 subcluster, 11 po_no, 12 sn, 13
            ' operator_id. Ordering by LENGTH(sn) before sn puts same-prefix numeric serials in
            ' ascending order, which the range detection below depends on.
            strQuery = "select a.trno,a.`trdate`,a.cd_cust,trim(c.name) as name,f.`area`,f.`sales_area`,trim(f.cluster) as cluster,TRIM(e.subcluster) as subcluster,a.cd_wil,trim(b.product) as product,b.qty,trim(g.`po_no`) as po_no,trim(g.sn) as sn,c.`operator_id` "
            strQuery = strQuery + "from trhinvfa a,trdinvfa b,master_customer c,master_product d,`master_wilayah` e,`master_wilayah_cluster` f,trdserfa g "
            strQuery = strQuery + " where a.branch=b.branch and a.trno=b.trno and (a.`type`='002' OR a.`type`='006') and a.branch=c.branch and a.cd_cust=c.code and b.product=d.product and d.category='1' "

            strQuery = strQuery + " and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and e.subcluster=f.subcluster and f.`jenis_cluster`=1 and b.branch=g.branch and b.trno=g.trno and g.form_code='INV' and b.product=g.product and a.branch=@branch" + " and (a.`trdate` BETWEEN @tgl1 and @tgl2) " + " GROUP BY a.trno,g.sn order by a.`trdate`,c.name,g.po_no,LENGTH(g.sn),g.sn"
            myds = New DataSet
            oda = New MySqlDataAdapter(strQuery, ocon)
            oda.SelectCommand.Parameters.AddWithValue("@branch", strbranch.Trim)
            ' Dates go in as yyyy-MM-dd text, and BETWEEN includes both bounds.
            oda.SelectCommand.Parameters.AddWithValue("@tgl1", Dtp1.Value.ToString("yyyy-MM-dd"))
            oda.SelectCommand.Parameters.AddWithValue("@tgl2", Dtp2.Value.ToString("yyyy-MM-dd"))
            oda.SelectCommand.CommandTimeout = 10000
            oda.Fill(myds, "MyTable")

            ' This second query leaves out the serial table, so each detail line appears once and
            ' its qty is not repeated once per serial.
            strQuery = "select a.trno,a.`trdate`,a.cd_cust,TRIM(c.name) as name,f.`area`,f.`sales_area`,TRIM(f.cluster) as cluster,TRIM(e.subcluster) as subcluster,a.cd_wil,TRIM(b.product) as product,b.qty,c.`operator_id` "
            strQuery = strQuery + "from trhinvfa a,trdinvfa b,master_customer c,master_product d,`master_wilayah` e,`master_wilayah_cluster` f "
            strQuery = strQuery + " where a.branch=b.branch and a.trno=b.trno and (a.`type`='002' OR a.`type`='006') and a.branch=c.branch and a.cd_cust=c.code and b.product=d.product and d.category='1' "
            strQuery = strQuery + " and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and e.subcluster=f.subcluster and f.`jenis_cluster`=1 and a.branch=@branch" + " and (a.`trdate` BETWEEN @tgl1 and @tgl2) group by a.trdate,a.trno,b.product,b.line order by a.`trdate`,a.trno,b.product,b.line"
            oComm = New MySqlCommand(strQuery, ocon)
            oComm.CommandTimeout = 10000
            oComm.Parameters.AddWithValue("@branch", strbranch.Trim)
            oComm.Parameters.AddWithValue("@tgl1", Dtp1.Value.ToString("yyyy-MM-dd"))
            oComm.Parameters.AddWithValue("@tgl2", Dtp2.Value.ToString("yyyy-MM-dd"))
            oReader = oComm.ExecuteReader
            Do While oReader.Read
                trno = IIf(IsDBNull(oReader!trno) = True, 0, oReader!trno)
                nmcust = IIf(IsDBNull(oReader!name) = True, "", oReader!name)
                mvrprd = IIf(IsDBNull(oReader!product) = True, "", oReader!product)
                qty = IIf(IsDBNull(oReader!qty) = True, "", oReader!qty)
                scls = IIf(IsDBNull(oReader!sales_area) = True, "", oReader!sales_area)
                nowilayah = IIf(IsDBNull(oReader!area) = True, "", oReader!area)
                mvrcls = IIf(IsDBNull(oReader!cluster) = True, "", oReader!cluster)
                cls = IIf(IsDBNull(oReader!subcluster) = True, "", oReader!subcluster)
                nmoperator = IIf(IsDBNull(oReader!operator_id) = True, "", oReader!operator_id)
                tgl = oReader!trdate
                strcat = ""

                ' Takes the PO number from the serial rows of the same invoice and product; if
                ' several match, the last one wins, and with none strcat stays empty.
                For Each MyDRCc In myds.Tables("MyTable").Select("trno=" & trno & " and product='" & mvrprd.Replace("'", "''") & "'", "trno,product")
                    strcat = MyDRCc(11)
                Next

                bolada = False
                ' Rows are grouped by date (as yyyyMMdd in column 13), PO, customer, cluster and
                ' subcluster. A matching row gets this line's qty added to column 11, so two lines
                ' of 5 and 3 give one row with 8.
                For Each MyDRCG In DSIsat1.Tables("Dtdistribusi").Select("tgls='" & tgl.ToString("yyyyMMdd") & "' and po='" & strcat.Replace("'", "''") & "' and nama='" & nmcust.Replace("'", "''") & "' and cluster='" & mvrcls.Replace("'", "''") & "' and subcluster='" & cls.Replace("'", "''") & "'", "tgls,po,nama,cluster,subcluster")
                    MyDRCG(11) += qty
                    bolada = True
                    Exit For
                Next
                If Not bolada Then
                    ' A new group row gets quantity but no serials; columns 9 and 10 are filled by
                    ' the serial pass below.
                    MyDRICCID = DSIsat1.Tables("Dtdistribusi").NewRow

                    MyDRICCID(0) = strcompany
                    MyDRICCID(1) = strreg
                    MyDRICCID(2) = nowilayah
                    MyDRICCID(3) = scls
                    MyDRICCID(4) = tgl
                    MyDRICCID(5) = nmcust
                    MyDRICCID(6) = mvrcls
                    MyDRICCID(7) = ""
                    MyDRICCID(8) = strcat
                    MyDRICCID(11) = qty
                    MyDRICCID(12) = nmoperator
                    MyDRICCID(13) = tgl.ToString("yyyyMMdd")
                    MyDRICCID(14) = cls
                    DSIsat1.Tables("Dtdistribusi").Rows.Add(MyDRICCID)
                End If
            Loop
            oReader.Close()
            sn = ""
            v_sn = ""
            If myds.Tables("MyTable").Rows.Count > 0 Then
                cmbrg = ""
                ' acc is reassigned inside the loop to skip rows already merged into a range, so
                ' the outer Next resumes right after the last consumed row.
                For acc = 0 To myds.Tables("MyTable").Rows.Count - 1
                    kerang = 0
                    tgl = myds.Tables("MyTable").Rows(acc).Item(1)
                    strcat = IIf(IsDBNull(myds.Tables("MyTable").Rows(acc).Item(11)), "", myds.Tables("MyTable").Rows(acc).Item(11))
                    nmcust = myds.Tables("MyTable").Rows(acc).Item(3)
                    po = myds.Tables("MyTable").Rows(acc).Item(12)
                    scls = IIf(IsDBNull(myds.Tables("MyTable").Rows(acc).Item(5)), "", myds.Tables("MyTable").Rows(acc).Item(5))
                    nowilayah = IIf(IsDBNull(myds.Tables("MyTable").Rows(acc).Item(4)), "", myds.Tables("MyTable").Rows(acc).Item(4))
                    mvrcls = IIf(IsDBNull(myds.Tables("MyTable").Rows(acc).Item(6)), "", myds.Tables("MyTable").Rows(acc).Item(6))
                    cls = IIf(IsDBNull(myds.Tables("MyTable").Rows(acc).Item(7)), "", myds.Tables("MyTable").Rows(acc).Item(7))
                    nmoperator = IIf(IsDBNull(myds.Tables("MyTable").Rows(acc).Item(13)), "", myds.Tables("MyTable").Rows(acc).Item(13))
                    ' Counts the trailing digits of the starting serial. For "ABC001", true_vlu is
                    ' 6 and true_Len is 3, so the numeric tail starts at position 4. A serial with
                    ' no trailing digits leaves sn empty, and the row is written with an empty
                    ' start.
                    true_Len = 0
                    true_vlu = Len(po)
                    If true_vlu > 0 Then
                        For abb = true_vlu To 1 Step -1
                            If IsNumeric(Mid(po, Convert.ToInt32(abb), 1)) = False Then
                                Exit For
                            Else
                                true_Len = true_Len + 1
                            End If
                        Next
                    End If
                    sn = ""

                    If true_Len > 0 Then
                        bolada = False
                        awalrange = 0
                        batas_len = 0
                        ' Scans forward from the start row while date, PO, customer, cluster and
                        ' subcluster stay the same.
                        For acc2 = acc To myds.Tables("MyTable").Rows.Count - 1
                            If tgl = myds.Tables("MyTable").Rows(acc2).Item(1) And strcat.Trim = myds.Tables("MyTable").Rows(acc2).Item(11) And nmcust = myds.Tables("MyTable").Rows(acc2).Item(3) And mvrcls = myds.Tables("MyTable").Rows(acc2).Item(6) And cls = myds.Tables("MyTable").Rows(acc2).Item(7) Then
                                If kerang = 0 Then
                                    ' The first row of the scan (awalrange 0) opens a range, and
                                    ' v_sn holds its current end.
                                    If strcat = myds.Tables("MyTable").Rows(acc2).Item(11) And nmcust = myds.Tables("MyTable").Rows(acc2).Item(3) And awalrange = 0 Then
                                        batas_len = 1
                                        awalrange = awalrange + 1
                                        v_sn = (myds.Tables("MyTable").Rows(acc2).Item(12))
                                        kerang = 0
                                    ElseIf (Decimal.TryParse(Mid(myds.Tables("MyTable").Rows(acc2).Item(12), true_vlu - true_Len + 1), sntail) AndAlso ((sntail - Decimal.Parse(Mid(v_sn, true_vlu - true_Len + 1))) = 1) And (strcat = myds.Tables("MyTable").Rows(acc2).Item(11)) And nmcust = myds.Tables("MyTable").Rows(acc2).Item(3)) And (mvrcls = myds.Tables("MyTable").Rows(acc2).Item(6)) Then
                                        bolada = False
                                        If po.Length = myds.Tables("MyTable").Rows(acc2).Item(12).ToString.Length Then
                                            For ccc = 1 To myds.Tables("MyTable").Rows(acc2).Item(12).ToString.Length
                                                If Mid(myds.Tables("MyTable").Rows(acc2).Item(12).Trim, ccc, 1) <> Mid(po, ccc, 1) Then
                                                    If bolada = False Then
                                                        batas_len = myds.Tables("MyTable").Rows(acc2).Item(12).ToString.Length - ccc + 1
                                                        Exit For
                                                    End If
                                                End If
                                            Next
                                        Else
                                            batas_len = myds.Tables("MyTable").Rows(acc2).Item(12).ToString.Length
                                            bolada = True
                                        End If
                                        kerang = 0
                                        awalrange = awalrange + 1
                                        v_sn = (myds.Tables("MyTable").Rows(acc2).Item(12))

                                    Else
                                        ' A gap closes the range: "po-v_sn" when it spans two or
                                        ' more serials, else just po. For ABC001..ABC003 followed
                                        ' by ABC005, sn becomes "ABC001-ABC003".
                                        If awalrange > 1 Then
                                            If sn = "" Then
                                                sn = po & "-" & v_sn
                                            Else
                                                sn = sn & ", " & po & "-" & v_sn
                                            End If
                                        Else
                                            If sn = "" Then
                                                sn = po
                                            Else
                                                sn = sn & ", " & po
                                            End If
                                        End If
                                        ' Setting acc to acc2 - 1 makes the outer loop restart at
                                        ' the serial that broke the sequence; awalrange is 0, so
                                        ' the closing block below is skipped.
                                        acc = acc2 - 1
                                        kerang = 0
                                        batas_len = 1
                                        awalrange = 0
                                        v_sn = (myds.Tables("MyTable").Rows(acc2).Item(12))
                                        po = (myds.Tables("MyTable").Rows(acc2).Item(12))
                                        Exit For
                                    End If
                                Else
                                    acc = acc2
                                    Exit For
                                End If

                            Else

                                ' A change of group ends the scan; the outer loop resumes at the
                                ' first row of the new group.
                                acc = acc2 - 1
                                Exit For
                            End If
                            ' At the last row, acc is moved to the end so the outer loop does not
                            ' scan these rows again.
                            If acc2 = myds.Tables("MyTable").Rows.Count - 1 Then
                                acc = acc2
                            End If
                        Next
                        ' Closes a range that ran to a group change or to the end of the data. A
                        ' single serial is written alone, for example "ABC005".
                        If awalrange > 0 Then
                            If awalrange = 1 Then
                                If sn = "" Then
                                    sn = v_sn
                                Else
                                    sn = sn & ", " & v_sn
                                End If
                            Else
                                If sn = "" Then
                                    sn = po & "-" & v_sn
                                Else
                                    sn = sn & ", " & po & "-" & v_sn
                                End If
                            End If
                            awalrange = 0
                            kerang = 0
                        End If
                    End If

                    kerang = 0
                    If po <> "" Then
                        Dim s() As String
                        Dim arrayField() As String
                        Dim inval As Integer
                        ' sn holds comma-separated entries, each either "start-end" or a single
                        ' serial.
                        s = sn.Split(",")
                        inval = 0
                        ' Ranges go first into the group's rows whose iccid1 is still empty, in
                        ' order. Column 9 gets the start, and column 10 gets the end or "-" for a
                        ' single serial.
                        For Each MyDRCC In DSIsat1.Tables("Dtdistribusi").Select("tgls='" & tgl.ToString("yyyyMMdd") & "' and po='" & strcat.Replace("'", "''") & "' and nama='" & nmcust.Replace("'", "''") & "' and cluster='" & mvrcls.Replace("'", "''") & "' and subcluster='" & cls.Replace("'", "''") & "' and iccid1=''", "tgls,po,nama,cluster")
                            inval = inval + 1
                            If inval <= s.Length Then
                                arrayField = s(inval - 1).Split("-")
                                MyDRCC(9) = arrayField(0)
                                If arrayField.Length = 2 Then
                                    MyDRCC(10) = arrayField(1)
                                Else
                                    MyDRCC(10) = "-"
                                End If
                            End If
                        Next
                        ' Ranges left over after all empty rows are used become extra rows with
                        ' qty 0, so the group's total quantity is not counted twice.
                        If s.Length > inval Then
                            inval = inval + 1
                            For asa = inval To s.Length

                                myDRCG = DSIsat1.Tables("Dtdistribusi").NewRow

                                myDRCG(0) = strcompany
                                myDRCG(1) = strreg
                                myDRCG(2) = nowilayah
                                myDRCG(3) = scls
                                myDRCG(4) = tgl
                                myDRCG(5) = nmcust
                                myDRCG(6) = mvrcls
                                myDRCG(7) = ""
                                myDRCG(8) = strcat
                                If inval <= s.Length Then
                                    arrayField = s(asa - 1).Split("-")
                                    myDRCG(9) = arrayField(0)
                                    If arrayField.Length = 2 Then
                                        myDRCG(10) = arrayField(1)
                                    Else
                                        myDRCG(10) = "-"
                                    End If
                                End If
                                myDRCG(11) = 0
                                myDRCG(12) = nmoperator
                                myDRCG(13) = tgl.ToString("yyyyMMdd")
                                myDRCG(14) = cls
                                DSIsat1.Tables("Dtdistribusi").Rows.Add(myDRCG)

                            Next
                        End If
                    End If

                Next
            End If

            myds.Dispose()
            oda.Dispose()

        Catch ex As Exception
            ' Any failure is only shown in a message; the grid and report below still bind to
            ' whatever Dtdistribusi holds at that point.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ocon.Close()
        ' The sort indicators only mark columns in the grid; the rows keep the order in which they
        ' were added.
        GrdCLuster.DataSource = DSIsat1.Tables("Dtdistribusi")
        GrdCLuster.DisplayLayout.Bands(0).Columns(0).SortIndicator = SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(1).SortIndicator = SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(2).SortIndicator = SortIndicator.Ascending

        GrdCLuster.DisplayLayout.Bands(0).Columns(3).SortIndicator = SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(4).SortIndicator = SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(5).SortIndicator = SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(8).SortIndicator = SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(11).SortIndicator = SortIndicator.Descending
        modRpt = New RptFrmDistribusiVF3
        modRpt.SetDataSource(DSIsat1)
        CRptV.Visible = True
        ' The previous report object is disposed before being replaced, unless it is the same
        ' instance.
        If CRptV.ReportSource IsNot modRpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = modRpt

        ' Print and export in the viewer are offered only when intPrint is 1.
        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If
        BtnExport.Visible = True
        Me.Cursor = Cursors.Default
    End Sub

End Class
