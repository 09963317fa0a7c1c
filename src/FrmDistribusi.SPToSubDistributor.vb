' Builds a distribution listing of SP products sold by one branch between the dates in Dtp1 and
' Dtp2, and shows it in a grid and a Crystal report. PSP2 reads invoice lines and their serial
' numbers from MySQL. It sums quantities into the shared DSIsat1 table Dtdistribusi, one row per
' day, product type, PO number, customer and cluster. It then folds each group's serial numbers
' into ranges of consecutive values and writes them into those rows. It relies on form state set
' elsewhere: CboBra and DtBra for the branch, the connection settings, strcompany, intPrint and
' the report viewer CRptV.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Windows.Forms

Partial Public Class FrmDistribusi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works in two passes over the same branch and date range. The first pass sums invoice
    ''' quantities into group rows. The second walks the serial rows and writes serial ranges into
    ''' those rows, adding zero-quantity rows when a group has more ranges than empty rows.
    ''' </summary>
    Sub PSP2()
        ' Export stays hidden while the data is rebuilt and is shown again only at the end, so the
        ' early return for an empty branch leaves it hidden.
        BtnExport.Visible = False
        Me.Cursor = Cursors.WaitCursor

        Dim RptDist As RptFrmDistribusiSP2
        Dim CmdM As MySqlCommand

        '                1.CREATING CONNECTION

        Dim ConnM As New MySqlConnection
        ConnM = F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim DtReadM As MySqlDataReader
        Me.Cursor = Cursors.WaitCursor

        Dim strsql As String
        ' Starts from the module's default branch code, which stays in use when the combo is
        ' hidden or no DtBra row matches.
        Dim strgbra As String = NorneMexMod.strgbra
        ' With the combo visible but blank, nothing is queried and Dtdistribusi keeps its previous
        ' rows.
        If CboBra.Visible = True And CboBra.Text = "" Then
            ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong")
            CboBra.Focus()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' DtBra column 0 holds the display text and column 1 the branch code; the first trimmed
        ' match wins.
        If CboBra.Visible Then
            For Each DRw As DataRow In DtBra.Rows
                If CboBra.Text.Trim = DRw(0).ToString.Trim Then
                    strgbra = DRw.Item(1)
                    Exit For
                End If
            Next
        End If

        ConnM = F_con(Strsvr, strusr, strpass, StrdbMain)

        Dim findrec As Boolean
        ' Clearing here means the grid and report show only rows built by this call.
        DSIsat1.Tables("Dtdistribusi").Rows.Clear()

        '1. Get report per-subcluster
        '2. Get po no
        Dim dstgl As DateTime
        Dim trnoss As Integer
        Dim prdcd As String
        Dim pjmlh As Integer
        Dim custr As String
        Dim MySc, MyAr, MyCl As String
        Dim mysqledr As String
        Dim mySpo, mySpon As String
        Dim line As String
        Dim jenis As String
        Dim prd_sch As String
        Dim sn_prev As String
        Dim pLen, K As Integer
        Dim sn_tail As Decimal
        Dim sn_1 As Integer

        Try

            ConnM.Open()
            ' Region is reset so a branch without a region row gives ""; if several rows match,
            ' the last one read wins, and NULL also gives "".
            strreg = ""
            mySQL = "select `kd_region` from `master_region_detail`  where `kd_branch`=@branch "
            CmdM = New MySqlCommand(mySQL, ConnM)
            CmdM.Parameters.AddWithValue("@branch", strgbra)
            DtReadM = CmdM.ExecuteReader
            While DtReadM.Read
                strreg = IIf(IsDBNull(DtReadM.Item("kd_region")) = True, "", DtReadM.Item("kd_region"))
            End While
            DtReadM.Close()

            ' dsss holds one row per invoice and serial (grouped by trno, sn): column 9 is the raw
            ' product, 11 the PO number and 12 the serial. The ordering by date, invoice, PO,
            ' product, serial length and serial puts consecutive serials of one group next to each
            ' other, which the range folding below relies on.
            strsql = "select a.trno,a.`trdate`,a.cd_cust,TRIM(c.name) as name,f.`area`,f.`sales_area`,TRIM(f.cluster) as cluster,TRIM(e.subcluster) as subcluster,a.cd_wil,TRIM(b.product) as product,b.qty,TRIM(g.`po_no`) as po_no,TRIM(g.sn) as sn from trhinvfa a,trdinvfa b,master_customer c,master_product d,`master_wilayah` e,`master_wilayah_cluster` f,trdserfa g "
            strsql = strsql & " where a.branch=b.branch and a.trno=b.trno and a.`type`='001' and a.branch=c.branch and a.cd_cust=c.code and b.product=d.product and d.category='2' and left(b.product,2)='SP' "
            strsql = strsql & " and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and e.subcluster=f.subcluster and f.`jenis_cluster`=1 and b.branch=g.branch and b.trno=g.trno and g.form_code='INV' and b.product=g.product and a.branch=@branch and (a.`trdate` BETWEEN '" & Dtp1.Value.ToString("yyyy-MM-dd") & "' and '" & Dtp2.Value.ToString("yyyy-MM-dd") & "')  GROUP BY a.trno,g.sn order by a.`trdate`,a.trno,g.po_no,b.product,LENGTH(g.sn),g.sn"
            Dim dsss As New DataSet
            Dim dafa As New MySqlDataAdapter(strsql, ConnM)
            dafa.SelectCommand.CommandTimeout = 10000
            dafa.SelectCommand.Parameters.AddWithValue("@branch", strgbra.Trim)
            dafa.Fill(dsss, "MyTable")

            ' dst supplies the customer's msisdn2 (column 9) from master_customer_sev rows with
            ' jenis=2; only the first row per invoice is used.
            strsql = "select a.trno,a.`trdate`,a.cd_cust,TRIM(c.name) as name,f.`area`,f.`sales_area`,TRIM(f.cluster) as cluster,TRIM(e.subcluster) as subcluster,a.cd_wil,g.msisdn2 from trhinvfa a,trdinvfa b,master_customer c,master_product d,`master_wilayah` e,`master_wilayah_cluster` f,master_customer_sev g "
            strsql = strsql & " where a.branch=b.branch and a.trno=b.trno and a.`type`='001' and a.branch=c.branch and a.cd_cust=c.code and b.product=d.product and d.category='2' and left(b.product,2)='SP' "
            strsql = strsql & " and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and e.subcluster=f.subcluster and f.`jenis_cluster`=1 and a.branch=g.branch and a.cd_cust=g.cd_cust and g.jenis=2 " & " and a.branch=@branch and (a.`trdate` BETWEEN '" & Dtp1.Value.ToString("yyyy-MM-dd") & "' and '" & Dtp2.Value.ToString("yyyy-MM-dd") & "') group by a.trdate,a.trno,b.product,b.line order by a.`trdate`,a.trno,b.product,b.line"
            Dim dst As New DataSet
            Dim dad As New MySqlDataAdapter(strsql, ConnM)
            dad.SelectCommand.Parameters.AddWithValue("@branch", strgbra.Trim)
            dad.Fill(dst, "MyTable")
            ' This reader drives the first pass; it uses the same filters as dsss but has no
            ' serial table, so invoice lines with no serial rows are still counted.
            strsql = "select a.trno,a.`trdate`,a.cd_cust,TRIM(c.name) as name,f.`area`,f.`sales_area`,TRIM(f.cluster) as cluster,TRIM(e.subcluster) as subcluster,a.cd_wil,TRIM(b.product) as product,b.qty from trhinvfa a,trdinvfa b,master_customer c,master_product d,`master_wilayah` e,`master_wilayah_cluster` f "
            strsql = strsql & " where a.branch=b.branch and a.trno=b.trno and a.`type`='001' and a.branch=c.branch and a.cd_cust=c.code and b.product=d.product and d.category='2' and left(b.product,2)='SP' "
            strsql = strsql & " and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and e.subcluster=f.subcluster and f.`jenis_cluster`=1 and a.branch=@branch and (a.`trdate` BETWEEN '" & Dtp1.Value.ToString("yyyy-MM-dd") & "' and '" & Dtp2.Value.ToString("yyyy-MM-dd") & "') group by a.trdate,a.trno,b.product,b.line order by a.`trdate`,a.trno,b.product,b.line"
            CmdM = New MySqlCommand(strsql, ConnM)
            CmdM.CommandTimeout = 10000
            CmdM.Parameters.AddWithValue("@branch", strgbra.Trim)
            DtReadM = CmdM.ExecuteReader

            ' NULL text fields become "" and NULL trno or qty become 0; trdate is read without a
            ' NULL check.
            While DtReadM.Read
                trnoss = IIf(IsDBNull(DtReadM.Item("trno")) = True, 0, DtReadM.Item("trno"))
                prdcd = IIf(IsDBNull(DtReadM.Item("product")) = True, "", DtReadM.Item("product"))
                custr = IIf(IsDBNull(DtReadM.Item("name")) = True, "", DtReadM.Item("name"))
                pjmlh = IIf(IsDBNull(DtReadM.Item("qty")) = True, 0, DtReadM.Item("qty"))
                dstgl = DtReadM.Item("trdate")
                MyAr = IIf(IsDBNull(DtReadM.Item("sales_area")) = True, "", DtReadM.Item("sales_area"))
                MySc = IIf(IsDBNull(DtReadM.Item("area")) = True, "", DtReadM.Item("area"))
                MyCl = IIf(IsDBNull(DtReadM.Item("cluster")) = True, "", DtReadM.Item("cluster"))
                jenis = IIf(IsDBNull(DtReadM.Item("subcluster")) = True, "", DtReadM.Item("subcluster"))
                ' line keeps the raw product code because dsss is matched on it, while prdcd is
                ' replaced by the display type.
                line = prdcd
                ' Only codes starting with SPI, SPM or SPD (case-insensitive) get a type. For
                ' example, SPI10K becomes IM3, while SPX1 maps to "" and is skipped below.
                Select Case Strings.Left(prdcd, 3).ToUpper
                    Case Is = "SPI"
                        prdcd = "IM3"
                    Case Is = "SPM"
                        prdcd = "Mentari"
                    Case Is = "SPD"
                        prdcd = "Kartu ISAT"
                    Case Else
                        prdcd = ""
                End Select

                If prdcd <> "" Then
                    '                  get PO No

                    mySpon = ""

                    ' Takes the PO number from the first serial row with the same invoice and raw
                    ' product; with no serial rows the PO stays "".
                    For Each DRow As DataRow In dsss.Tables("MyTable").Select("trno=" & trnoss & " and product='" & Replace(line, "'", "''") & "'", "trno,product")
                        mySpon = DRow(11)
                        Exit For
                    Next

                    findrec = False
                    ' tgls holds the date as yyyyMMdd, so every line with the same day, type, PO,
                    ' customer name and cluster adds its qty to one existing row. Quotes are
                    ' doubled for the Select filter syntax.
                    For Each DRow As DataRow In DSIsat1.Tables("Dtdistribusi").Select("tgls=" & dstgl.ToString("yyyyMMdd") & " and type='" & prdcd & "' and po='" & Replace(mySpon, "'", "''") & "' and nama='" & Replace(custr, "'", "''") & "' and cluster='" & Replace(MyCl, "'", "''") & "'", "tgls,type,po,nama,cluster")
                        DRow.Item(11) += pjmlh
                        findrec = True
                        Exit For
                    Next

                    ' A new group row gets company, region, area, sales area, date, customer,
                    ' cluster, type, PO and qty. Columns 9 and 10 are left for the serial ranges
                    ' written in the second pass.
                    If findrec = False Then
                        Dim DRow As DataRow = DSIsat1.Tables("Dtdistribusi").NewRow
                        DRow(0) = strcompany
                        DRow(1) = strreg
                        DRow(2) = MySc
                        DRow(3) = MyAr
                        DRow(4) = dstgl
                        DRow(5) = custr
                        DRow(6) = MyCl
                        DRow(7) = prdcd
                        DRow(8) = mySpon
                        DRow(11) = pjmlh
                        DRow(12) = ""
                        ' Column 12 takes msisdn2 from the first dst row of this invoice, or stays
                        ' "" if there is none. Later invoices added to the same group do not
                        ' change it.
                        For Each DRow2 As DataRow In dst.Tables("MyTable").Select("trno=" & trnoss, "trno")
                            DRow(12) = DRow2(9)
                            Exit For
                        Next
                        ' This yyyyMMdd text is the tgls key used by the Select filters in both
                        ' passes.
                        DRow(13) = dstgl.ToString("yyyyMMdd")
                        DSIsat1.Tables("Dtdistribusi").Rows.Add(DRow)
                    End If
                End If
            End While
            DtReadM.Close()

            mysqledr = ""
            sn_prev = ""
            ' Second pass: j walks dsss, but each inner scan moves j to the last row it consumed,
            ' so the outer Next resumes at the first row not yet folded into a range.
            If dsss.Tables("MyTable").Rows.Count > 0 Then
                Dim callnext As String = ""
                For j = 0 To dsss.Tables("MyTable").Rows.Count - 1
                    sn_1 = 0
                    dstgl = dsss.Tables("MyTable").Rows(j).Item(1)
                    mySpon = dsss.Tables("MyTable").Rows(j).Item(11)
                    custr = dsss.Tables("MyTable").Rows(j).Item(3)
                    prdcd = dsss.Tables("MyTable").Rows(j).Item(9)
                    MySpo = dsss.Tables("MyTable").Rows(j).Item(12)
                    MyAr = dsss.Tables("MyTable").Rows(j).Item(5)
                    MySc = dsss.Tables("MyTable").Rows(j).Item(4)
                    MyCl = dsss.Tables("MyTable").Rows(j).Item(6)
                    jenis = dsss.Tables("MyTable").Rows(j).Item(7)
                    Select Case Strings.Left(prdcd, 3).ToUpper
                        Case Is = "SPI"
                            prdcd = "IM3"
                        Case Is = "SPM"
                            prdcd = "Mentari"
                        Case Is = "SPD"
                            prdcd = "Kartu ISAT"
                        Case Else
                            prdcd = ""
                    End Select
                    K = 0

                    ' K counts the trailing digits of the starting serial, scanning backward until
                    ' a non-digit. For ABC0017, pLen is 7 and K is 4, so the numeric tail starts
                    ' at position pLen - K + 1 = 4. A serial with no trailing digits gets K = 0
                    ' and no range.
                    pLen = Len(MySpo)


                    If pLen > 0 Then
                        Dim xloop As Decimal
                        For xloop = pLen To 1 Step -1
                            If IsNumeric(Mid(MySpo, xloop, 1)) Then
                                K = K + 1
                            Else
                                Exit For
                            End If
                        Next
                    End If
                    mysqledr = ""
                    If K > 0 Then
                        Dim bedas As Boolean = False
                        Dim sedot_sch As Decimal = 0
                        Dim k2 As Integer = 0
                        ' Scans forward from row j while rows share row j's date, PO, type,
                        ' customer and cluster. sedot_sch counts the serials in the current run
                        ' and sn_prev holds its last serial.
                        For sloop As Decimal = j To dsss.Tables("MyTable").Rows.Count - 1
                            Select Case Strings.Left(dsss.Tables("MyTable").Rows(sloop).Item(9), 3).ToUpper
                                Case Is = "SPI"
                                    prd_sch = "IM3"
                                Case Is = "SPM"
                                    prd_sch = "Mentari"
                                Case Is = "SPD"
                                    prd_sch = "Kartu ISAT"
                                Case Else
                                    prd_sch = ""
                            End Select
                            ' prd_sch applies the same prefix mapping to the scanned row, so the
                            ' type can be compared with row j's.
                            If dstgl = dsss.Tables("MyTable").Rows(sloop).Item(1) And mySpon = dsss.Tables("MyTable").Rows(sloop).Item(11) And prdcd = prd_sch And custr = dsss.Tables("MyTable").Rows(sloop).Item(3) And MyCl = dsss.Tables("MyTable").Rows(sloop).Item(6) Then
                                If sn_1 = 0 Then
                                    ' The first matching row, which is row j itself, opens the run
                                    ' with one serial.
                                    If prdcd = prd_sch And mySpon = dsss.Tables("MyTable").Rows(sloop).Item(11) And custr = dsss.Tables("MyTable").Rows(sloop).Item(3) And sedot_sch = 0 Then
                                        k2 = 1
                                        sedot_sch += 1
                                        sn_prev = dsss.Tables("MyTable").Rows(sloop).Item(12)
                                        sn_1 = 0
                                    ElseIf Decimal.TryParse(Mid(dsss.Tables("MyTable").Rows(sloop).Item(12), pLen - K + 1), sn_tail) AndAlso (sn_tail - (Decimal.Parse(Mid(sn_prev, pLen - K + 1)))) = 1 And mySpon = dsss.Tables("MyTable").Rows(sloop).Item(11) And custr = dsss.Tables("MyTable").Rows(sloop).Item(3) And MyCl = dsss.Tables("MyTable").Rows(j).Item(6) Then
                                        bedas = False
                                        ' k2 becomes the number of characters from the first one
                                        ' that differs from the starting serial to the end, or the
                                        ' full length when the lengths differ.
                                        If MySpo.Length = dsss.Tables("MyTable").Rows(sloop).Item(12).ToString.Length Then
                                            For p = 1 To dsss.Tables("MyTable").Rows(sloop).Item(12).ToString.Length
                                                If Mid(dsss.Tables("MyTable").Rows(sloop).Item(12), p, 1) <> Mid(MySpo, p, 1) Then
                                                    If Not bedas Then
                                                        k2 = dsss.Tables("MyTable").Rows(sloop).Item(12).ToString.Length - p + 1
                                                        Exit For
                                                    End If
                                                End If
                                            Next
                                        Else
                                            k2 = dsss.Tables("MyTable").Rows(sloop).Item(12).ToString.Length
                                            bedas = True
                                        End If
                                        sn_1 = 0
                                        sedot_sch += 1
                                        sn_prev = dsss.Tables("MyTable").Rows(sloop).Item(12)

                                    Else
                                        ' A gap closes the run. A run of two or more serials is
                                        ' written as start-end, a single serial as itself, and
                                        ' entries are joined with ", ".
                                        If sedot_sch > 1 Then
                                            If mysqledr = "" Then
                                                mysqledr = MySpo & "-" & sn_prev
                                            Else
                                                mysqledr = mysqledr & ", " & MySpo & "-" & sn_prev
                                            End If
                                        Else
                                            If mysqledr = "" Then
                                                mysqledr = MySpo
                                            Else
                                                mysqledr = mysqledr & ", " & MySpo
                                            End If
                                        End If
                                        ' j = sloop - 1 makes the outer loop restart at the gap
                                        ' row, which then opens a new run. sedot_sch is zeroed so
                                        ' the block after the scan adds nothing more. For ABC0017,
                                        ' ABC0018, ABC0019, ABC0021, this call yields
                                        ' "ABC0017-ABC0019" and the next starts at ABC0021.
                                        j = sloop - 1
                                        sn_1 = 0
                                        k2 = 1
                                        sedot_sch = 0
                                        sn_prev = dsss.Tables("MyTable").Rows(sloop).Item(12)
                                        MySpo = dsss.Tables("MyTable").Rows(sloop).Item(12)
                                        Exit For
                                    End If
                                Else
                                    j = sloop
                                    Exit For
                                End If
                            Else
                                ' A row from another group ends the scan. The outer loop resumes
                                ' at that row, and the open run is written after the scan.
                                j = sloop - 1
                                Exit For
                            End If
                            ' On the last row, j is set to it so the outer loop ends after this
                            ' iteration.
                            If sloop = dsss.Tables("MyTable").Rows.Count - 1 Then
                                j = sloop
                            End If
                        Next
                        ' Writes the run still open when the scan stopped: a single serial alone,
                        ' or start-end for more than one. In the example, the scan starting at
                        ' ABC0021 gives "ABC0021".
                        If sedot_sch > 0 Then
                            If sedot_sch = 1 Then
                                If mysqledr = "" Then
                                    mysqledr = sn_prev
                                Else
                                    mysqledr = mysqledr & ", " & sn_prev
                                End If
                            Else
                                If mysqledr = "" Then
                                    mysqledr = MySpo & "-" & sn_prev
                                Else
                                    mysqledr = mysqledr & ", " & MySpo & "-" & sn_prev
                                End If
                            End If
                            sedot_sch = 0
                            sn_1 = 0
                        End If
                    End If

                    sn_1 = 0
                    ' Ranges are spread over this group's rows whose iccid1 is still empty, one
                    ' range per row in order. The start goes to column 9, and the end to column
                    ' 10, or "-" for a single serial. Without trailing digits, mysqledr is "", so
                    ' the row gets "" and "-".
                    If MySpo <> "" Then
                        Dim aSn As String() = mysqledr.Split(",")
                        Dim aSn1 As String()
                        Dim ctr As Integer = 0
                        Dim po_ As String = ""
                        For Each DRow As DataRow In DSIsat1.Tables("Dtdistribusi").Select("tgls=" & dstgl.ToString("yyyyMMdd") & " and type='" & prdcd & "' and po='" & Replace(mySpon, "'", "''") & "' and nama='" & Replace(custr, "'", "''") & "' and cluster='" & Replace(MyCl, "'", "''") & "' and iccid1=''", "tgls,type,po,nama,cluster")
                            ctr += 1
                            If ctr <= aSn.Length Then
                                aSn1 = aSn(ctr - 1).Split("-")
                                DRow.Item(9) = aSn1(0)
                                ' po_ copies column 12 from a filled row so that any extra rows
                                ' carry the same value; if no empty row matched, it stays "".
                                po_ = DRow.Item(12)
                                If aSn1.Length = 2 Then
                                    DRow.Item(10) = aSn1(1)
                                Else
                                    DRow.Item(10) = "-"
                                End If
                            End If
                        Next
                        ' Leftover ranges get new rows. Once a group's aggregated row has its
                        ' range, a later range of the same group (after a gap) lands in such a new
                        ' row with an empty column 12.
                        If aSn.Length > ctr Then
                            ctr = ctr + 1
                            For j3 = ctr To aSn.Length
                                Dim DRow As DataRow = DSIsat1.Tables("Dtdistribusi").NewRow
                                DRow(0) = strcompany
                                DRow(1) = strreg
                                DRow(2) = MySc
                                DRow(3) = MyAr
                                DRow(4) = dstgl
                                DRow(5) = custr
                                DRow(6) = MyCl
                                DRow(7) = prdcd
                                DRow(8) = mySpon
                                If ctr <= aSn.Length Then
                                    aSn1 = aSn(j3 - 1).Split("-")
                                    DRow.Item(9) = aSn1(0)
                                    If aSn1.Length = 2 Then
                                        DRow.Item(10) = aSn1(1)
                                    Else
                                        DRow.Item(10) = "-"
                                    End If
                                End If
                                ' Extra range rows carry qty 0 so the group's total quantity is
                                ' not counted twice.
                                DRow(11) = 0
                                DRow(12) = po_
                                DRow(13) = dstgl.ToString("yyyyMMdd")
                                DSIsat1.Tables("Dtdistribusi").Rows.Add(DRow)
                            Next
                        End If
                    End If
                Next
            End If

            dsss.Dispose()
            dafa.Dispose()

        Catch myerror As Exception
            ' After an error the message is shown, and the rows built so far are still bound and
            ' reported below.
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ConnM.Close()

        ' Columns 0 to 4 and 8 are marked ascending and the quantity column 11 descending.
        GrdCLuster.DataSource = DSIsat1.Tables("Dtdistribusi")
        GrdCLuster.DisplayLayout.Bands(0).Columns(0).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(1).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(2).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(3).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(4).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(8).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(11).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending

        ' A new report instance is bound to the whole DSIsat1 dataset on each call. The previous
        ' source is disposed only when it is a different, disposable object.
        RptDist = New RptFrmDistribusiSP2
        RptDist.SetDataSource(DSIsat1)
        CRptV.Visible = True
        If CRptV.ReportSource IsNot RptDist AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = RptDist
        ' intPrint = 1 enables printing and export in the viewer; any other value hides both
        ' buttons.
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
