' Fills the Dtdistribusi table in DSIsat1 for one branch and a date range, then binds it to
' GrdCLuster and to an RptFrmDistribusiSP3 report in CRptV. PSP3xxx first resolves the branch code
' and its region, then runs two MySQL queries over invoice data restricted to products whose code
' starts with SP. Invoice lines are summed into one row per date, label, po, customer, cluster and
' subcluster. Serial rows are then merged into "from-to" ranges of consecutive numbers and written
' into those rows. IsNextSerial decides whether two serials are consecutive.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Documents.Excel
Imports LumenWorks.Framework.IO.Csv

Partial Public Class FrmDistribusi
    Inherits System.Windows.Forms.Form

    Public Sub PSP3xxx()
        BtnExport.Visible = False
        Me.Cursor = Cursors.WaitCursor
        Dim MyConn As New MySqlConnection
        ' The returned connection is not opened here. It is opened only inside the Try block
        ' below.
        MyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Me.Cursor = Cursors.WaitCursor
        Dim strbranch As String = strgbra

        ' Returns before any query, restoring the cursor and BtnExport first.
        If CboBra.Visible = True And CboBra.Text = "" Then
            ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong")
            CboBra.Focus()
            Me.Cursor = Cursors.Default
            BtnExport.Visible = True
            Exit Sub
        End If

        If CboBra.Visible Then
            ' Maps the text shown in CboBra to the code in column 1 of the matching DtBra row. If
            ' no row matches, strbranch keeps the strgbra value it was given above.
            For Each DRow As DataRow In DtBra.Rows
                If CboBra.Text.Trim = DRow(0).ToString.Trim Then
                    strbranch = DRow(1)
                    Exit For
                End If
            Next
        End If

        MyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        ' Rows are cleared so that repeated runs start from an empty table. Both passes below look
        ' up existing rows by key and would otherwise add to totals from an earlier run.
        DSIsat1.Tables("Dtdistribusi").Rows.Clear()
        Try
        MyConn.Open()
        strreg = ""
        mySQL = "select `kd_region` from `master_region_detail`  where `kd_branch`=@branch "
        Dim Mycommand1 As New MySqlCommand(mySQL, MyConn)
        Mycommand1.Parameters.AddWithValue("@branch", strbranch)
        Dim MyReader1 As MySqlDataReader
        MyReader1 = Mycommand1.ExecuteReader
        ' If several rows come back, strreg keeps the last kd_region read. If none come back, it
        ' stays empty.
        Do While MyReader1.Read
            strreg = IIf(IsDBNull(MyReader1("kd_region")), "", MyReader1("kd_region"))
        Loop
        MyReader1.Close()

        Dim SQL1 As String
        Dim MyData As DataSet
        Dim MyAdapter As MySqlDataAdapter
        ' The first query keeps one row per trno and sn. It is ordered by date, po_no, product and
        ' sn, so serials of one group sit next to each other in that order. The second pass
        ' depends on this to find consecutive runs. Columns are read by index later: 1 trdate, 3
        ' name, 4 area, 5 sales_area, 6 cluster, 7 subcluster, 9 product, 11 po_no, 12 sn and 13
        ' Operator_Id.
        SQL1 = "select a.trno,a.`trdate`,a.cd_cust,c.name,f.`area`,f.`sales_area`,f.cluster,e.subcluster,a.cd_wil,b.product,b.qty,g.`po_no`,g.sn,c.`Operator_Id`  from trhinvfa a,trdinvfa b,master_customer c,master_product d,`master_wilayah` e,`master_wilayah_cluster` f,trdserfa g "
        SQL1 = SQL1 & " where a.branch=b.branch and a.trno=b.trno and (a.`type`='002' OR a.`type`='006') and a.branch=c.branch and a.cd_cust=c.code and b.product=d.product and d.category='2' and left(b.product,2)='SP' "
        SQL1 = SQL1 & " and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and e.subcluster=f.subcluster and f.`jenis_cluster`=1 and b.branch=g.branch and b.trno=g.trno and g.form_code='INV' and b.product=g.product and a.branch=@branch and (a.`trdate` BETWEEN @date1 and @date2)  GROUP BY a.trno,g.sn order by a.`trdate`,g.po_no,b.product,g.sn"

        MyData = New DataSet
        With MyAdapter
            MyAdapter = New MySqlDataAdapter(SQL1, MyConn)
            MyAdapter.SelectCommand.Parameters.AddWithValue("@branch", strbranch.Trim)
            MyAdapter.SelectCommand.Parameters.AddWithValue("@date1", Dtp1.Value.ToString("yyyy-MM-dd"))
            MyAdapter.SelectCommand.Parameters.AddWithValue("@date2", Dtp2.Value.ToString("yyyy-MM-dd"))
            MyAdapter.SelectCommand.CommandTimeout = 10000
            MyAdapter.Fill(MyData, "MyTable")
        End With

        ' The second query returns one row per invoice line, without serials. Its qty values are
        ' the only quantities summed into the report.
        SQL1 = "select a.trno,a.`trdate`,a.cd_cust,c.name,f.`area`,f.`sales_area`,f.cluster,e.subcluster,a.cd_wil,b.product,b.qty,c.`Operator_Id` from trhinvfa a,trdinvfa b,master_customer c,master_product d,`master_wilayah` e,`master_wilayah_cluster` f "
        SQL1 = SQL1 & " where a.branch=b.branch and a.trno=b.trno and (a.`type`='002' OR a.`type`='006') and a.branch=c.branch and a.cd_cust=c.code and b.product=d.product and d.category='2' and left(b.product,2)='SP' "
        SQL1 = SQL1 & " and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and e.subcluster=f.subcluster and f.`jenis_cluster`=1 and a.branch=@branch and (a.`trdate` BETWEEN @date1 and @date2) group by a.trdate,a.trno,b.product,b.line order by a.`trdate`,a.trno,b.product,b.line"
        Dim trno, qtyx As Integer
        Dim trdate As Date
        Dim prdx, custx, SNx As String
        Dim strcluster, clusterx, region As String
        Dim strsubcluster, subclusterx As String
        Dim Mycommand As New MySqlCommand(SQL1, MyConn)
        Dim MyReader As MySqlDataReader
        Mycommand.CommandTimeout = 10000
        Mycommand.Parameters.AddWithValue("@branch", strbranch.Trim)
        Mycommand.Parameters.AddWithValue("@date1", Dtp1.Value.ToString("yyyy-MM-dd"))
        Mycommand.Parameters.AddWithValue("@date2", Dtp2.Value.ToString("yyyy-MM-dd"))
        MyReader = Mycommand.ExecuteReader
        Do While MyReader.Read
            trno = IIf(IsDBNull(MyReader("trno")), 0, MyReader("trno"))
            prdx = IIf(IsDBNull(MyReader("product")), "", MyReader("product"))
            custx = IIf(IsDBNull(MyReader("name")), "", MyReader("name"))
            qtyx = IIf(IsDBNull(MyReader("qty")), "", MyReader("qty"))
            trdate = MyReader("trdate")
            strcluster = IIf(IsDBNull(MyReader("Operator_Id")), "", MyReader("Operator_Id"))
            strsubcluster = IIf(IsDBNull(MyReader("sales_area")), "", MyReader("sales_area"))
            region = IIf(IsDBNull(MyReader("area")), "", MyReader("area"))
            clusterx = IIf(IsDBNull(MyReader("cluster")), "", MyReader("cluster"))
            subclusterx = IIf(IsDBNull(MyReader("subcluster")), "", MyReader("subcluster"))


            Select Case Microsoft.VisualBasic.Left(prdx.Trim, 3).ToUpper
                Case "SPI"
                    prdx = "IM3"
                Case "SPM"
                    prdx = "Mentari"
                Case "SPD"
                    prdx = "Kartu ISAT"
                Case Else
                    prdx = ""
            End Select
            If prdx <> "" Then
                Dim DcX As DataRow
                SNx = ""
                ' Takes po_no (column 11) from the serial rows of the same trno. When several rows
                ' match, the last one wins. When none match, SNx stays empty.
                For Each Dc As DataRow In MyData.Tables("MyTable").Select("trno=" & trno, "trno")
                    SNx = Dc(11)
                Next
                Dim BlnAda As Boolean = False
                ' Quotes in the values are doubled to fit DataTable filter syntax. A row matching
                ' all six keys absorbs the quantity. For example, two lines with qty 5 and 3 that
                ' share date, label, po, customer, cluster and subcluster become one row with qty
                ' 8.
                For Each dr As DataRow In DSIsat1.Tables("Dtdistribusi").Select("tgls=" & trdate.ToString("yyyyMMdd") & " and type='" & prdx & "' and po='" & SNx.Trim.Replace("'", "''") & "' and nama='" & custx.Trim.Replace("'", "''") & "' and cluster='" & clusterx.Trim.Replace("'", "''") & "' and subcluster='" & subclusterx.Trim.Replace("'", "''") & "'", "tgls,type,po,nama,cluster,subcluster")
                    dr(11) = dr(11) + qtyx
                    BlnAda = True
                    Exit For
                Next
                If BlnAda = False Then
                    DcX = DSIsat1.Tables("Dtdistribusi").NewRow
                    DcX(0) = strcompany
                    DcX(1) = strreg
                    DcX(2) = region
                    DcX(3) = strsubcluster
                    DcX(4) = trdate
                    DcX(5) = custx
                    DcX(6) = clusterx
                    DcX(7) = prdx
                    DcX(8) = SNx
                    DcX(11) = qtyx
                    DcX(12) = strcluster
                    DcX(13) = trdate.ToString("yyyyMMdd")
                    DcX(14) = subclusterx
                    DSIsat1.Tables("Dtdistribusi").Rows.Add(DcX)
                End If
            End If
        Loop
        MyReader.Close()

        ' The second pass walks the serial rows. For each group of adjacent rows sharing date, po,
        ' label, customer, cluster and subcluster, it builds ngarep, a ", "-separated list of
        ' single serials or "first-last" ranges.
        Dim prdy As String
        Dim cPo As String
        Dim ngarep As String = ""
        Dim receivedx As String = ""
        If MyData.Tables("MyTable").Rows.Count > 0 Then
            For jkl As Integer = 0 To MyData.Tables("MyTable").Rows.Count - 1
                Dim maju As Integer = 0
                trdate = MyData.Tables("MyTable").Rows(jkl).Item(1)
                SNx = MyData.Tables("MyTable").Rows(jkl).Item(11)
                custx = MyData.Tables("MyTable").Rows(jkl).Item(3)
                prdx = MyData.Tables("MyTable").Rows(jkl).Item(9)
                cPo = IIf(IsDBNull(MyData.Tables("MyTable").Rows(jkl).Item(12)), "", MyData.Tables("MyTable").Rows(jkl).Item(12))
                strsubcluster = IIf(IsDBNull(MyData.Tables("MyTable").Rows(jkl).Item(5)), "", MyData.Tables("MyTable").Rows(jkl).Item(5))
                region = IIf(IsDBNull(MyData.Tables("MyTable").Rows(jkl).Item(4)), "", MyData.Tables("MyTable").Rows(jkl).Item(4))
                clusterx = IIf(IsDBNull(MyData.Tables("MyTable").Rows(jkl).Item(6)), "", MyData.Tables("MyTable").Rows(jkl).Item(6))
                subclusterx = IIf(IsDBNull(MyData.Tables("MyTable").Rows(jkl).Item(7)), "", MyData.Tables("MyTable").Rows(jkl).Item(7))
                strcluster = IIf(IsDBNull(MyData.Tables("MyTable").Rows(jkl).Item(13)), "", MyData.Tables("MyTable").Rows(jkl).Item(13))
                Select Case Microsoft.VisualBasic.Left(prdx.Trim, 3).ToUpper
                    Case "SPI"
                        prdx = "IM3"
                    Case "SPM"
                        prdx = "Mentari"
                    Case "SPD"
                        prdx = "Kartu ISAT"
                    Case Else
                        prdx = ""
                End Select


                Dim no As Integer = 0
                Dim len1 As Integer = Len(cPo)
                For b As Decimal = len1 To 1 Step -1
                    If Not IsNumeric(Mid(cPo, b, 1)) Then
                        Exit For
                    End If
                    no = no + 1
                Next

                ngarep = ""
                If no > 0 Then
                    Dim BlnBeda As Boolean = False
                    Dim cacah As Decimal = 0
                    Dim ContinueBreak As Integer = 0
                    ' Scans forward from the current row. cacah counts serials in the open range,
                    ' cPo is its first serial and receivedx its last. A row outside the group sets
                    ' jkl to a - 1 and leaves the loop. The outer For then adds one, so the next
                    ' iteration starts at that row.
                    For a As Decimal = jkl To MyData.Tables("MyTable").Rows.Count - 1
                        Dim prdy2 As String = Microsoft.VisualBasic.Left(MyData.Tables("MyTable").Rows(a).Item(9).ToString.Trim, 3).ToUpper
                        Select Case prdy2
                            Case "SPI"
                                prdy = "IM3"
                            Case "SPM"
                                prdy = "Mentari"
                            Case "SPD"
                                prdy = "Kartu ISAT"
                            Case Else
                                prdy = ""
                        End Select
                        If (trdate = MyData.Tables("MyTable").Rows(a).Item(1)) And (SNx.Trim = MyData.Tables("MyTable").Rows(a).Item(11).ToString.Trim) And prdx = prdy And (custx.Trim = MyData.Tables("MyTable").Rows(a).Item(3).ToString.Trim) And (clusterx = MyData.Tables("MyTable").Rows(a).Item(6).ToString.Trim) And (subclusterx.Trim = MyData.Tables("MyTable").Rows(a).Item(7).ToString.Trim) Then
                            If maju = 0 Then
                                ' The first matching row is the current row itself, because a
                                ' starts at jkl. It opens the range with receivedx equal to its
                                ' own sn and cacah equal to 1.
                                If (prdx = prdy And SNx = MyData.Tables("MyTable").Rows(a).Item(11)) And (custx.Trim = MyData.Tables("MyTable").Rows(a).Item(3).ToString.Trim) And cacah = 0 Then
                                    ContinueBreak = 1
                                    cacah = cacah + 1
                                    receivedx = MyData.Tables("MyTable").Rows(a).Item(12).ToString.Trim
                                    maju = 0
                                ElseIf IsNextSerial(MyData.Tables("MyTable").Rows(a).Item(12).ToString.Trim, receivedx, len1 - no + 1, no) And (SNx = MyData.Tables("MyTable").Rows(a).Item(11)) And (custx.Trim = MyData.Tables("MyTable").Rows(a).Item(3).ToString.Trim) And (clusterx = MyData.Tables("MyTable").Rows(jkl).Item(6).ToString.Trim) Then
                                    BlnBeda = False
                                    ' ContinueBreak becomes the number of characters from the
                                    ' first differing position to the end. For "ABC00123" and
                                    ' "ABC00124" they differ at position 8, which gives 8 - 8 + 1
                                    ' = 1. If the lengths differ, it takes the whole length and
                                    ' BlnBeda is set.
                                    If cPo.Length = MyData.Tables("MyTable").Rows(a).Item(12).ToString.Trim.Length Then
                                        For ijk As Integer = 1 To MyData.Tables("MyTable").Rows(a).Item(12).ToString.Trim.Length
                                            If Mid(MyData.Tables("MyTable").Rows(a).Item(12).ToString.Trim, ijk, 1) <> Mid(cPo, ijk, 1) AndAlso BlnBeda = False Then
                                                ContinueBreak = MyData.Tables("MyTable").Rows(a).Item(12).ToString.Trim.Length - ijk + 1
                                                Exit For
                                            End If
                                        Next

                                    Else
                                        ContinueBreak = MyData.Tables("MyTable").Rows(a).Item(12).ToString.Trim.Length
                                        BlnBeda = True
                                    End If

                                    maju = 0
                                    cacah = cacah + 1
                                    receivedx = MyData.Tables("MyTable").Rows(a).Item(12).ToString.Trim
                                Else
                                    ' The run is broken, so the open range is closed into ngarep.
                                    ' It becomes "first-last" if it held more than one serial,
                                    ' otherwise just the serial. A new range then opens at row a,
                                    ' with jkl moved there.
                                    If cacah > 1 Then
                                        If ngarep = "" Then
                                            ngarep = cPo & "-" & receivedx
                                        Else
                                            ngarep = ngarep & ", " & cPo & "-" & receivedx
                                        End If
                                    Else
                                        If ngarep = "" Then
                                            ngarep = cPo
                                        Else
                                            ngarep = ngarep & ", " & cPo
                                        End If
                                    End If
                                    jkl = a
                                    maju = 0
                                    ContinueBreak = 1
                                    cacah = 1
                                    receivedx = MyData.Tables("MyTable").Rows(a).Item(12).ToString.Trim
                                    cPo = MyData.Tables("MyTable").Rows(a).Item(12).ToString.Trim
                                End If
                            Else
                                jkl = a
                                Exit For
                            End If

                        Else
                            jkl = a - 1
                            Exit For
                        End If

                        ' On the last table row, jkl is set to a so that the outer loop ends after
                        ' this iteration instead of revisiting rows.
                        If a = MyData.Tables("MyTable").Rows.Count - 1 Then
                            jkl = a
                        End If

                    Next
                    ' Flushes the range still open when the scan stops. For serials ABC00123,
                    ' ABC00124, ABC00125 and ABC00130, ngarep becomes "ABC00123-ABC00125,
                    ' ABC00130".
                    If cacah > 0 Then
                        If cacah = 1 Then
                            If ngarep = "" Then
                                ngarep = receivedx
                            Else
                                ngarep = ngarep & ", " & receivedx
                            End If
                        Else
                            If ngarep = "" Then
                                ngarep = cPo & "-" & receivedx
                            Else
                                ngarep = ngarep & ", " & cPo & "-" & receivedx
                            End If
                        End If
                        cacah = 0
                        maju = 0
                    End If
                End If

                maju = 0
                If cPo <> "" Then
                    ' When ngarep is empty, the split gives one empty entry, so DetSP3.Length is
                    ' never below 1.
                    Dim DetSP3 = ngarep.Split(New String() {", "}, StringSplitOptions.None)
                    Dim dm As Integer = 0

                    ' Hands out the ranges in order to the rows with this key whose iccid1 is
                    ' still empty. Rows already given a value in an earlier pass are left alone.
                    For Each Dcs As DataRow In DSIsat1.Tables("Dtdistribusi").Select("tgls=" & trdate.ToString("yyyyMMdd") & " and type='" & prdx & "' and po='" & SNx.Trim.Replace("'", "''") & "' and nama='" & custx.Trim.Replace("'", "''") & "' and cluster='" & clusterx.Trim.Replace("'", "''") & "' and subcluster='" & subclusterx.Trim.Replace("'", "''") & "' and iccid1=''", "tgls,type,po,nama,cluster")
                        dm = dm + 1
                        If dm <= DetSP3.Length Then

                            ' A part with no hyphen is a single serial, so "-" goes in column 10.
                            ' A serial that contains a hyphen of its own splits into more than two
                            ' parts. Column 9 then gets only the first part, and column 10 gets
                            ' "-".
                            Dim sp3s = DetSP3(dm - 1).Split("-"c)
                            Dcs(9) = sp3s(0)
                            If sp3s.Length = 2 Then
                                Dcs(10) = sp3s(1)
                            Else
                                Dcs(10) = "-"
                            End If
                        End If
                    Next
                    ' Ranges left over after the existing rows are used get new rows with the same
                    ' key fields and qty 0. This way they add no quantity to the totals.
                    If DetSP3.Length > dm Then
                        dm = dm + 1
                        ' dm now points to the first range not yet written, in 1-based order. j
                        ' walks from there to the last range.
                        For j As Integer = dm To DetSP3.Length
                            Dim DrSP3 As DataRow
                            DrSP3 = DSIsat1.Tables("Dtdistribusi").NewRow
                            DrSP3(0) = strcompany
                            DrSP3(1) = strreg
                            DrSP3(2) = region
                            DrSP3(3) = strsubcluster
                            DrSP3(4) = trdate
                            DrSP3(5) = custx
                            DrSP3(6) = clusterx
                            DrSP3(7) = prdx
                            DrSP3(8) = SNx

                            If dm <= DetSP3.Length Then
                                Dim sp3s = DetSP3(j - 1).Split("-"c)
                                DrSP3(9) = sp3s(0)
                                If sp3s.Length = 2 Then
                                    DrSP3(10) = sp3s(1)
                                Else
                                    DrSP3(10) = "-"
                                End If
                            End If
                            DrSP3(11) = 0
                            DrSP3(12) = strcluster
                            DrSP3(13) = trdate.ToString("yyyyMMdd")
                            DSIsat1.Tables("Dtdistribusi").Rows.Add(DrSP3)
                        Next j
                    End If
                End If
            Next
        End If

        ' These are disposed only when no exception occurs. The Finally block closes the
        ' connection in both cases.
        MyData.Dispose()
        MyAdapter.Dispose()
        Finally
        MyConn.Close()
        End Try

        ' The grid and the report both read the table filled above. The report gets the whole
        ' DSIsat1 dataset.
        GrdCLuster.DataSource = DSIsat1.Tables("Dtdistribusi")
        Dim Rptx As New RptFrmDistribusiSP3
        Rptx.SetDataSource(DSIsat1)
        CRptV.Visible = True
        ' The previous report source is disposed before it is replaced, but only when it is a
        ' different disposable object.
        If CRptV.ReportSource IsNot Rptx AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = Rptx
        ' Print and export controls in the viewer are shown only when intPrint equals 1.
        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If

        Me.Cursor = Cursors.Default
        ' Shown again when the method completes or exits early. After an exception it stays
        ' hidden.
        BtnExport.Visible = True
    End Sub

    ''' <summary>
    ''' Takes count characters from position start (1-based, via Mid) of each string and parses them
    ''' as decimals. It returns True only when current is exactly one more than previous, and False
    ''' if either part does not parse. Leading zeros do not matter: with start 4 and count 5,
    ''' "ABC00100" follows "ABC00099" because 100 - 99 = 1.
    ''' </summary>
    Private Shared Function IsNextSerial(ByVal current As String, ByVal previous As String, ByVal start As Integer, ByVal count As Integer) As Boolean
        Dim curVal, prevVal As Decimal
        If Not Decimal.TryParse(Mid(current, start, count), curVal) OrElse Not Decimal.TryParse(Mid(previous, start, count), prevVal) Then Return False
        Return curVal - prevVal = 1
    End Function

End Class
