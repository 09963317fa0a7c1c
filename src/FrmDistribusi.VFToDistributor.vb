' Builds the distribution report for one branch. It resolves the branch code, reads that branch's
' region, and fills the Dtdistribusi table of DSIsat1 from two MySQL queries. It then binds that
' table to the grid and to a report viewer. The first query gives one row per PO date and PO
' number with the summed quantity. The second lists the serial numbers of the same documents,
' which are folded into runs of consecutive numbers and written into those rows or into extra
' zero-quantity rows.
Imports MySql.Data.MySqlClient

Partial Public Class FrmDistribusi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads Dtp1 and Dtp2 as an inclusive date range and the chosen branch. The rows it builds
    ''' replace whatever Dtdistribusi held before.
    ''' </summary>
    Public Sub PSVF1()
        Dim strtmp1 As String
        Dim strtmp2 As String

        ' Hidden while the report is built; both the early exit and the normal end show it again.
        BtnExport.Visible = False

        Me.Cursor = Cursors.WaitCursor

        Dim CRpt As RptFrmDistribusiVF1
        Dim Cmd As MySqlCommand
        Dim DR1 As MySqlDataReader
        Dim strtmp As String
        Dim cnn As New MySqlConnection
        cnn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        Me.Cursor = Cursors.WaitCursor

        ' Falls back to strgbra when the branch combo is hidden, so the report then covers that
        ' branch without asking.
        Dim StrNameBra As String = strgbra
        ' When the combo is shown, an empty choice stops the build. Cursor and button are restored
        ' here because the normal end of the method is skipped.
        If CboBra.Visible = True And CboBra.Text = "" Then
            ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong")
            CboBra.Focus()
            Me.Cursor = Cursors.Default
            BtnExport.Visible = True
            Exit Sub
        End If

        If CboBra.Visible = True Then
            ' Translates the displayed branch text (column 0 of DtBra) into the value in column 1
            ' used by the queries. With no match, StrNameBra keeps strgbra.
            For Each ROW As DataRow In DtBra.Rows
                If CboBra.Text.Trim = ROW(0).ToString.Trim Then
                    StrNameBra = (ROW(1))
                    Exit For
                End If
            Next
        End If

        cnn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        ' Cleared first so the tgls/po lookups below only ever merge into rows from this run.
        Me.DSIsat1.Tables("Dtdistribusi").Rows.Clear()
        Dim issameday As Boolean
        Dim tgl As Date
        Dim QTY As Integer
        Dim da As MySqlDataAdapter
        Dim ds As DataSet
        Dim PO As String
        Dim SN As String
        Dim dtrow As DataRow
        Dim startf As Decimal
        Dim chk1 As Integer
        Dim chk3 As Boolean
        Dim idx As Integer

        Dim pj As Integer
        Dim N1 As Integer
        Dim bag As Decimal
        Dim loop1 As Integer
        Dim loop2 As Decimal
        Dim sama As Integer
        Dim strawal As String()
        Dim sntail As Decimal

        Dim strakhir As String()
        Dim brw2 As DataRow

        'GET BRW ONLY STAND ALONE & SIM CARD
        Try
            cnn.Open()
            strreg = ""
            mySQL = "select `kd_region` from `master_region_detail`  where `kd_branch`=@branch "
            Cmd = New MySqlCommand(mySQL, cnn)
            Cmd.Parameters.AddWithValue("@branch", StrNameBra)
            DR1 = Cmd.ExecuteReader
            ' If the branch has several region rows the last one read wins; no row or a null
            ' leaves strreg empty.
            Do While DR1.Read
                strreg = IIf(IsDBNull(DR1("kd_region")) = True, "", DR1("kd_region"))
            Loop
            DR1.Close()
            ' Groups by PO date and PO number and sums quantity over all matching receipt lines.
            ' The serial query below repeats the same join filters, so both describe the same
            ' documents.
            strtmp = "select a.trno,c.`trdate`,TRIM(c.po_no) AS po_no,sum(b.qty) as qty from trhsrnfa a,trdsrnfa b,trhpofa c,master_product d "
            strtmp = strtmp & " where a.branch=b.branch and a.trno=b.trno and a.type='001' and a.jenis_srn='1' and a.branch=c.branch and a.ref_no=c.trno and c.cd_sup='00001' "
            strtmp = strtmp & " and b.product=d.product and d.category='1' and a.branch=@branch and (c.`trdate` BETWEEN @date1 and @date2) group by c.`trdate`,c.`po_no` order by c.`trdate`,c.`po_no`"
            Cmd = New MySqlCommand(strtmp, cnn)
            Cmd.CommandTimeout = 10000
            Cmd.Parameters.AddWithValue("@branch", StrNameBra.Trim)
            ' Dates are sent here as yyyyMMdd text, while the serial query sends yyyy-MM-dd.
            Cmd.Parameters.AddWithValue("@date1", Dtp1.Value.ToString("yyyyMMdd"))
            Cmd.Parameters.AddWithValue("@date2", Dtp2.Value.ToString("yyyyMMdd"))
            DR1 = Cmd.ExecuteReader
            Do While DR1.Read
                PO = IIf(IsDBNull(DR1.Item("po_no")) = True, "", DR1.Item("po_no"))
                QTY = IIf(IsDBNull(DR1.Item("qty")) = True, "", DR1.Item("qty"))
                tgl = DR1.Item("trdate")
                issameday = False
                ' PO is trimmed in SQL but grouped untrimmed, so two groups can share one date and
                ' trimmed PO. This lookup merges them by adding the later quantity to column 11 of
                ' the existing row. Quotes in PO are doubled so the filter expression stays valid.
                For Each row As DataRow In Me.DSIsat1.Tables("Dtdistribusi").Select("tgls=" & tgl.ToString("yyyyMMdd") & " and po='" & PO.Replace("'", "''") & "'", "tgls,po")
                    row.Item(11) += QTY
                    issameday = True
                    Exit For
                Next

                If issameday = False Then
                    ' Columns 13 and 8 receive the date text and the PO that the lookups filter on
                    ' as tgls and po.
                    dtrow = Me.DSIsat1.Tables("Dtdistribusi").NewRow()
                    dtrow(0) = strcompany
                    dtrow(1) = strreg
                    dtrow(2) = strreg
                    dtrow(3) = CboBra.Text
                    dtrow(4) = tgl
                    dtrow(5) = strcompany
                    dtrow(6) = CboBra.Text
                    dtrow(7) = ""
                    dtrow(8) = PO
                    dtrow(11) = QTY
                    dtrow(13) = tgl.ToString("yyyyMMdd")
                    Me.DSIsat1.Tables("Dtdistribusi").Rows.Add(dtrow)
                End If
            Loop
            DR1.Close()

            ' Sorts by length and then text within each date and PO, so serials of one length that
            ' differ by one in their tail sit next to each other for the run detection below.
            strtmp = "select a.trno,c.`trdate`,trim(c.po_no) AS po_no,trim(e.sn) AS sn from trhsrnfa a,trdsrnfa b,trhpofa c,master_product d, trdserfa e "
            strtmp = strtmp & " where a.branch=b.branch and a.trno=b.trno and a.type='001' and a.jenis_srn='1' and a.branch=c.branch and a.ref_no=c.trno and c.cd_sup='00001' "
            strtmp = strtmp & " and b.product=d.product and d.category='1' and b.branch=e.branch and b.trno=e.trno and b.product=e.product and e.form_code='WPB' and a.branch=@branch and (c.`trdate` BETWEEN @date1 and @date2) order by c.`trdate`,c.po_no,LENGTH(e.sn),e.sn"
            ds = New DataSet
            da = New MySqlDataAdapter(strtmp, cnn)
            da.SelectCommand.Parameters.AddWithValue("@branch", StrNameBra.Trim)
            da.SelectCommand.Parameters.AddWithValue("@date1", Dtp1.Value.ToString("yyyy-MM-dd"))
            da.SelectCommand.Parameters.AddWithValue("@date2", Dtp2.Value.ToString("yyyy-MM-dd"))
            da.Fill(ds, "MyTable")
            strtmp2 = ""
            strtmp1 = ""
            If ds.Tables("MyTable").Rows.Count > 0 Then
                For loop1 = 0 To ds.Tables("MyTable").Rows.Count - 1
                    sama = 0
                    tgl = ds.Tables("MyTable").Rows(loop1).Item(1)
                    PO = ds.Tables("MyTable").Rows(loop1).Item(2)
                    SN = (ds.Tables("MyTable").Rows(loop1).Item(3))
                    pj = 0
                    ' pj counts the trailing digits of SN; for 'ABC09' it is 2. Only serials
                    ' ending in digits are grouped into runs.
                    N1 = Len(SN)
                    If N1 > 0 Then
                        For startf = N1 To 1 Step -1
                            If IsNumeric(Mid(SN, startf, 1)) = False Then Exit For
                            pj = pj + 1
                        Next
                    End If

                    strtmp2 = ""
                    If pj > 0 Then
                        chk3 = False
                        bag = 0
                        chk1 = 0
                        ' Scans forward from the current row while date and PO stay the same,
                        ' extending the run while each serial's tail is one more than the previous
                        ' one. The tail starts at position N1 - pj + 1 of the run's first serial.
                        ' With 'ABC09' that is position 4, so 'ABC10' yields 10, and 10 - 9 = 1
                        ' extends the run.
                        For loop2 = loop1 To ds.Tables("MyTable").Rows.Count - 1
                            If tgl = ds.Tables("MyTable").Rows(loop2).Item(1) And PO = ds.Tables("MyTable").Rows(loop2).Item(2) Then
                                If sama = 0 Then
                                    ' The first row scanned is the current row itself, so the run
                                    ' opens at SN with bag = 1.
                                    If PO = ds.Tables("MyTable").Rows(loop2).Item(2) And bag = 0 Then
                                        chk1 = 1
                                        bag = bag + 1
                                        strtmp1 = ds.Tables("MyTable").Rows(loop2).Item(3)
                                        sama = 0
                                    ElseIf Decimal.TryParse(Mid(ds.Tables("MyTable").Rows(loop2).Item(3), N1 - pj + 1), sntail) AndAlso sntail - Decimal.Parse(Mid(strtmp1, N1 - pj + 1)) = 1 And PO = ds.Tables("MyTable").Rows(loop2).Item(2) Then
                                        'BAGIAN CEK !!!
                                        chk3 = False
                                        If SN.Length = Len(ds.Tables("MyTable").Rows((loop2))(3)) Then
                                            For L1 As Integer = 1 To Len(ds.Tables("MyTable").Rows((loop2))(3))
                                                If Mid(ds.Tables("MyTable").Rows((loop2))(3), L1, 1) <> Mid(SN, L1, 1) Then
                                                    If chk3 = False Then
                                                        chk1 = Len(ds.Tables("MyTable").Rows((loop2))(3)) - L1 + 1
                                                        Exit For
                                                    End If

                                                End If
                                            Next
                                        Else
                                            chk1 = Len(ds.Tables("MyTable").Rows((loop2))(3))
                                            chk3 = True
                                        End If

                                        sama = 0
                                        bag = bag + 1
                                        strtmp1 = ds.Tables("MyTable").Rows(loop2).Item(3)
                                    Else
                                        ' A serial that does not continue the run closes it: a run
                                        ' of two or more is written as 'first-last', a single
                                        ' serial alone. Setting loop1 to loop2 - 1 makes the outer
                                        ' Next resume at the breaking serial, which then opens the
                                        ' next run.
                                        If bag > 1 Then
                                            If strtmp2 = "" Then
                                                strtmp2 = SN & "-" & strtmp1
                                            Else
                                                strtmp2 = strtmp2 & ", " & SN & "-" & strtmp1
                                            End If
                                        Else
                                            If strtmp2 = "" Then
                                                strtmp2 = SN
                                            Else
                                                strtmp2 = strtmp2 & ", " & SN
                                            End If
                                        End If
                                        loop1 = loop2 - 1
                                        sama = 0
                                        chk1 = 1
                                        bag = 0
                                        strtmp1 = ds.Tables("MyTable").Rows(loop2).Item(3)
                                        SN = ds.Tables("MyTable").Rows(loop2).Item(3)
                                        Exit For
                                    End If
                                Else
                                    loop1 = loop2
                                    Exit For
                                End If
                            Else
                                ' A row with another date or PO ends the scan. The outer Next
                                ' resumes at that row, and the block after the loop writes the
                                ' open run.
                                loop1 = loop2 - 1
                                Exit For
                            End If
                            ' On the last row, loop1 is pushed to the end so the outer loop does
                            ' not revisit serials this scan already consumed.
                            If loop2 = ds.Tables("MyTable").Rows.Count - 1 Then loop1 = loop2
                        Next loop2
                        'PENULISAN SN BAGIAN TERAKHIR
                        If bag > 0 Then
                            ' Writes a run left open because the scan ran out of rows or reached
                            ' another date or PO; bag = 1 means a single serial.
                            If bag = 1 Then
                                If strtmp2 = "" Then
                                    strtmp2 = strtmp1
                                Else
                                    strtmp2 = strtmp2 & ", " & strtmp1
                                End If
                            Else
                                If strtmp2 = "" Then
                                    strtmp2 = SN & "-" & strtmp1
                                Else
                                    strtmp2 = strtmp2 & ", " & SN & "-" & strtmp1
                                End If
                            End If
                            bag = 0
                            sama = 0
                        End If
                    End If
                    sama = 0
                    If SN <> "" Then
                        ' strtmp2 holds at most one range per pass. The break path exits with bag
                        ' reset, so the closing block is skipped. The closing block only runs when
                        ' strtmp2 is still empty.
                        strawal = strtmp2.Split(CChar(","))
                        idx = 0
                        ' The range goes into the first row for this date and PO whose iccid1 is
                        ' still empty. Column 9 gets the start, and column 10 gets the end, or '-'
                        ' for a single serial.
                        For Each row As DataRow In Me.DSIsat1.Tables("Dtdistribusi").Select("tgls=" & tgl.ToString("yyyyMMdd") & " and po='" & PO.Replace("'", "''") & "' and iccid1=''", "tgls,po")
                            idx += 1
                            If idx <= strawal.Length Then
                                strakhir = strawal(idx - 1).Split(CChar("-"))
                                row.Item(9) = strakhir(0)
                                If strakhir.Length = 2 Then
                                    row.Item(10) = strakhir(1)
                                Else
                                    row.Item(10) = "-"
                                End If
                            End If
                        Next
                        'penulisan simcard !!
                        If strawal.Length > idx Then
                            idx += 1
                            For loop3 As Integer = idx To strawal.Length
                                brw2 = Me.DSIsat1.Tables("Dtdistribusi").NewRow()
                                brw2(0) = strcompany
                                brw2(1) = strreg
                                brw2(2) = strreg
                                brw2(3) = CboBra.Text
                                brw2(4) = tgl
                                brw2(5) = strcompany
                                brw2(6) = CboBra.Text
                                brw2(7) = ""
                                brw2(8) = PO
                                If idx <= strawal.Length Then

                                    strakhir = strawal(loop3 - 1).Split(CChar("-"))
                                    brw2(9) = strakhir(0)
                                    If strakhir.Length = 2 Then
                                        brw2(10) = strakhir(1)
                                    Else
                                        brw2(10) = "-"
                                    End If

                                End If


                                brw2(11) = 0
                                brw2(13) = tgl.ToString("yyyyMMdd")
                                Me.DSIsat1.Tables("Dtdistribusi").Rows.Add(brw2)
                            Next
                        End If

                    End If
                Next loop1
            End If
            ds.Dispose()
            da.Dispose()

        Catch myerror As Exception
            ' Any database or conversion error is shown and execution carries on, so the grid and
            ' report are still bound to whatever rows were built before the failure.
            MessageBox.Show("Error Code " + myerror.Message)
        End Try
        cnn.Close()
        GrdCLuster.DataSource = DSIsat1.Tables("Dtdistribusi")
        ' Marks the branch, date, PO and related columns ascending and quantity (column 11)
        ' descending in the grid header.
        GrdCLuster.DisplayLayout.Bands(0).Columns(0).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(1).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(2).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(3).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(4).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(8).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(11).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        CRpt = New RptFrmDistribusiVF1
        CRpt.SetDataSource(Me.DSIsat1)
        CRptV.Visible = True
        ' The previous report source is disposed before being replaced. The identity check keeps
        ' the new report from being disposed if it is already the source.
        If CRptV.ReportSource IsNot CRpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = CRpt
        ' Print and export are offered on the viewer only when intPrint is 1.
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
