' Builds the SP distribution listing for one branch and date range by reading purchase receipts
' from MySQL into the Dtdistribusi table of DSIsat1. The listing is then shown in the grid and in
' the report viewer. A first query totals received quantity per PO date, product type and PO
' number, creating one table row per key. A second query reads the serials of the same receipts
' and collapses runs of consecutive serials into start-end ranges, which are written into those
' rows. The table is cleared at the start and the serial pass looks up rows the quantity pass
' created, so the two passes must run in this order.
Imports MySql.Data.MySqlClient

Partial Public Class FrmDistribusi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The branch comes from CboBra when it is visible, otherwise from Strgbra. The export button
    ''' stays hidden and the wait cursor stays on until one of the two exit points restores them.
    ''' </summary>
    Public Sub PSP1()
        Dim DRO As DataRow
        Dim bolada As Boolean
        Dim dpo_local As Date
        Dim qty_po As Integer
        Dim sql1, kodepo_local, pid_local, pos As String
        Dim RptFrmDistribusiSP1 As RptFrmDistribusiSP1
        Dim cmd As MySqlCommand
        Dim Conn As New MySqlConnection
        Dim DRdA As MySqlDataAdapter
        Dim DS_JS As DataSet
        Dim sncuri_local As String
        Dim j_local As Integer
        Dim pjan_local, pstart_local As Integer
        Dim pend_local As Decimal
        Dim bol_local As Boolean
        Dim snstart_local As Decimal
        Dim bjan_local As Decimal, NOP As Integer
        Dim spend_local As String
        Dim snend_local As String
        Dim sntail_local As Decimal
        Dim lpanjangsnst_local As Integer
        Dim inisn() As String
        Dim dtpos() As String
        Dim dtpos_ As DataRow
        Dim i As Integer
        Dim NOP1 As Integer
        Dim dtpos_1 As DataRow


        BtnExport.Visible = False
        Me.Cursor = Cursors.WaitCursor

        Conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Me.Cursor = Cursors.WaitCursor
        Dim DR As MySqlDataReader
        Dim vbra As String
        vbra = Strgbra
        ' An empty but visible branch combo stops the run with an error marker. The button and
        ' cursor are reset here because the reset at the end of the method is skipped.
        If CboBra.Visible = True And CboBra.Text = "" Then
            ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong")
            CboBra.Focus()
            Me.Cursor = Cursors.Default
            BtnExport.Visible = True
            Exit Sub
        ElseIf CboBra.Visible = True Then
            Dim br As DataRow
            ' Maps the displayed branch name in DtBra column 0 to its code in column 1. If no row
            ' matches, vbra keeps the Strgbra default.
            For Each br In DtBra.Rows
                If CboBra.Text.Trim = br(0).ToString.Trim Then
                    vbra = br(1)
                    Exit For
                End If
            Next
        End If

        Conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' Clearing first means rows never accumulate across runs; each call rebuilds the table
        ' from scratch.
        DSIsat1.Tables("Dtdistribusi").Rows.Clear()
        Try
            Conn.Open()

            strreg = ""
            mySQL = "select `kd_region` from `master_region_detail`  where `kd_branch`=@branch "

            cmd = New MySqlCommand(mySQL, Conn)
            cmd.Parameters.AddWithValue("@branch", vbra)

            DR = cmd.ExecuteReader

            ' If the branch has several region rows, the last one read wins. With none, strreg
            ' stays empty and columns 1 and 2 are filled with the empty string.
            While DR.Read
                strreg = IIf(IsDBNull(DR("kd_region")), "", DR("kd_region"))
            End While

            DR.Close()

            ' Quantity pass: receipts of type '001', jenis_srn '1', supplier '00001', category '2'
            ' and products starting with SP. The date range is applied to the PO date.
            sql1 = "select a.trno,c.`trdate`,TRIM(c.po_no) as po_no,TRIM(b.product) as product,b.qty from trhsrnfa a,trdsrnfa b,trhpofa c,master_product d "
            sql1 = sql1 & " where a.branch=b.branch and a.trno=b.trno and a.type='001' and a.jenis_srn='1' and a.branch=c.branch and a.ref_no=c.trno and c.cd_sup='00001' "
            sql1 = sql1 & " and b.product=d.product and d.category='2' and left(b.product,2)='SP' and a.branch=@branch and (c.`trdate` BETWEEN '" & Dtp1.Value.ToString("yyyy-MM-dd") & "' and '" & Dtp2.Value.ToString("yyyy-MM-dd") & "') order by c.`trdate`"

            cmd = New MySqlCommand(sql1, Conn)
            cmd.CommandTimeout = 10000
            cmd.Parameters.AddWithValue("@branch", vbra.Trim)

            DR = cmd.ExecuteReader

            While DR.Read
                kodepo_local = IIf(IsDBNull(DR("po_no")), "", DR("po_no"))
                pid_local = IIf(IsDBNull(DR("product")), "", DR("product"))
                qty_po = IIf(IsDBNull(DR("qty")), "", DR("qty"))
                dpo_local = DR("trdate")


                ' Only the first three letters decide the product type. Any other SP prefix maps
                ' to empty, and the row is then skipped.
                Select Case Strings.Left(pid_local.Trim, 3).ToUpper
                    Case "SPI"
                        pid_local = "IM3"
                    Case "SPM"
                        pid_local = "Mentari"
                    Case "SPD"
                        pid_local = "Kartu ISAT"
                    Case Else
                        pid_local = ""
                End Select

                If pid_local <> "" Then
                    bolada = False

                    ' The key is the yyyyMMdd date compared against tgls, plus type and PO, with
                    ' quotes in the PO doubled for the filter expression. An existing row absorbs
                    ' the quantity, e.g. receipt lines of 50 and 30 for one key give a single row
                    ' with 80 in column 11.
                    For Each DRO In DSIsat1.Tables("Dtdistribusi").Select("tgls=" & dpo_local.ToString("yyyyMMdd") & " and type='" & pid_local & "' and po='" & kodepo_local.Replace("'", "''") & "'", "tgls,type,po")
                        DRO(11) += qty_po
                        bolada = True
                        Exit For
                    Next

                    ' No row for the key yet, so a new one is added. Column 13 gets the same
                    ' yyyyMMdd form the tgls filter compares against.
                    If Not bolada Then
                        DRO = DSIsat1.Tables("Dtdistribusi").NewRow()
                        DRO(0) = strcompany
                        DRO(1) = strreg
                        DRO(2) = strreg
                        DRO(3) = CboBra.Text
                        DRO(4) = dpo_local
                        DRO(5) = strcompany
                        DRO(6) = CboBra.Text
                        DRO(7) = pid_local
                        DRO(8) = kodepo_local
                        DRO(11) = qty_po
                        DRO(13) = dpo_local.ToString("yyyyMMdd")
                        DSIsat1.Tables("Dtdistribusi").Rows.Add(DRO)
                    End If
                End If
            End While
            DR.Close()

            ' Serial pass: the same receipts are joined to their WPB serial lines. Ordering by
            ' date, PO, product, serial length and serial keeps the serials of one key adjacent
            ' and places consecutive numbers next to each other.
            sql1 = "select a.trno,c.`trdate`,TRIM(c.po_no) as po_no,TRIM(b.product) as product,TRIM(e.sn) as sn from trhsrnfa a,trdsrnfa b,trhpofa c,master_product d, trdserfa e "
            sql1 = sql1 & " where a.branch=b.branch and a.trno=b.trno and a.type='001' and a.jenis_srn='1' and a.branch=c.branch and a.ref_no=c.trno and c.cd_sup='00001' "
            sql1 = sql1 & " and b.product=d.product and d.category='2' and left(b.product,2)='SP' and b.branch=e.branch and b.trno=e.trno and b.product=e.product and e.form_code='WPB' and a.branch=@branch and (c.`trdate` BETWEEN '" & Dtp1.Value.ToString("yyyy-MM-dd") & "' and '" & Dtp2.Value.ToString("yyyy-MM-dd") & "') order by c.`trdate`,c.po_no,b.product,LENGTH(e.sn),e.sn"

            DS_JS = New DataSet
            DRdA = New MySqlDataAdapter(sql1, Conn)
            DRdA.SelectCommand.Parameters.AddWithValue("@branch", vbra.Trim)
            DRdA.Fill(DS_JS, "MyTable")
            sncuri_local = ""
            snend_local = ""


            If DS_JS.Tables("MyTable").Rows.Count > 0 Then
                ' The inner scan below rewrites i, so one outer step can consume a whole run of
                ' serials. The For then continues from the row after the run.
                For i = 0 To DS_JS.Tables("MyTable").Rows.Count - 1
                    pjan_local = 0
                    dpo_local = DS_JS.Tables("MyTable").Rows(i).Item(1)
                    kodepo_local = DS_JS.Tables("MyTable").Rows(i).Item(2)
                    pid_local = DS_JS.Tables("MyTable").Rows(i).Item(3)
                    pos = DS_JS.Tables("MyTable").Rows(i).Item(4)

                    Select Case Strings.Left(pid_local.Trim, 3).ToUpper
                        Case "SPI"
                            pid_local = "IM3"
                        Case "SPM"
                            pid_local = "Mentari"
                        Case "SPD"
                            pid_local = "Kartu ISAT"
                        Case Else
                            pid_local = ""
                    End Select

                    ' j_local counts the trailing digits of the serial, e.g. 'AB00123' gives 5.
                    ' The numeric tail then starts at position pstart_local - j_local + 1, here 3.
                    j_local = 0

                    pstart_local = Len(pos)
                    If pstart_local > 0 Then
                        For pend_local = pstart_local To 1 Step -1
                            If IsNumeric(Mid(pos, pend_local, 1)) = False Then
                                Exit For
                            End If
                            j_local = j_local + 1
                        Next
                    End If
                    sncuri_local = ""
                    ' A serial with no trailing digit skips range building and leaves sncuri_local
                    ' empty. The assignment below then writes an empty start and '-' as the end.
                    If j_local > 0 Then
                        bol_local = False
                        snstart_local = 0
                        lpanjangsnst_local = 0
                        ' Walks forward from the current row while date, PO and type match the
                        ' starting row. The run is extended as long as each serial's tail is
                        ' exactly one more than the previous one's.
                        For bjan_local = i To (DS_JS.Tables("MyTable").Rows.Count - 1)
                            Select Case Strings.Left(DS_JS.Tables("MyTable").Rows(bjan_local).Item(3), 3).ToUpper
                                Case "SPI"
                                    spend_local = "IM3"
                                Case "SPM"
                                    spend_local = "Mentari"
                                Case "SPD"
                                    spend_local = "Kartu ISAT"
                                Case Else
                                    spend_local = ""
                            End Select

                            If dpo_local = DS_JS.Tables("MyTable").Rows(bjan_local).Item(1) And kodepo_local = DS_JS.Tables("MyTable").Rows(bjan_local).Item(2) And pid_local = spend_local Then
                                If pjan_local = 0 Then
                                    ' The first row of a run, at bjan_local = i, only records
                                    ' itself as the current end and counts one serial.
                                    If pid_local = spend_local And kodepo_local = DS_JS.Tables("MyTable").Rows(bjan_local).Item(2) And snstart_local = 0 Then
                                        lpanjangsnst_local = 1
                                        snstart_local = snstart_local + 1
                                        snend_local = DS_JS.Tables("MyTable").Rows(bjan_local).Item(4)
                                        pjan_local = 0
                                    ElseIf Decimal.TryParse(Mid(DS_JS.Tables("MyTable").Rows(bjan_local).Item(4), (pstart_local - j_local + 1)), sntail_local) AndAlso (sntail_local - Decimal.Parse(Mid(snend_local, (pstart_local - j_local + 1)))) = 1 And kodepo_local = DS_JS.Tables("MyTable").Rows(bjan_local).Item(2) Then
                                        bol_local = False
                                        ' lpanjangsnst_local records how many trailing characters
                                        ' differ from the run's start serial, or the full length
                                        ' when the lengths differ.
                                        If pos.Length = DS_JS.Tables("MyTable").Rows(bjan_local).Item(4).ToString.Length Then
                                            For q As Integer = 1 To DS_JS.Tables("MyTable").Rows(bjan_local).Item(4).ToString.Length
                                                If Mid(DS_JS.Tables("MyTable").Rows(bjan_local).Item(4), q, 1) <> Mid(pos, q, 1) Then
                                                    If bol_local = False Then
                                                        lpanjangsnst_local = DS_JS.Tables("MyTable").Rows(bjan_local).Item(4).ToString.Length - q + 1
                                                        Exit For
                                                    End If
                                                End If
                                            Next
                                        Else
                                            lpanjangsnst_local = DS_JS.Tables("MyTable").Rows(bjan_local).Item(4).ToString.Length
                                            bol_local = True
                                        End If
                                        pjan_local = 0
                                        snstart_local = snstart_local + 1
                                        snend_local = DS_JS.Tables("MyTable").Rows(bjan_local).Item(4)
                                    Else
                                        ' Gap in the sequence: the finished run is stored as
                                        ' 'start-end', or as the single serial when the run has
                                        ' one member. i is then set so the next outer step starts
                                        ' at the serial that broke the run. snstart_local is reset
                                        ' so the closing block after the loop does not add the run
                                        ' again.
                                        If snstart_local > 1 Then
                                            If sncuri_local = "" Then
                                                sncuri_local = pos + "-" + snend_local
                                            Else
                                                sncuri_local = sncuri_local + ", " + pos + "-" + snend_local
                                            End If
                                        Else
                                            If sncuri_local = "" Then
                                                sncuri_local = pos
                                            Else
                                                sncuri_local = sncuri_local + ", " + pos
                                            End If
                                        End If
                                        i = bjan_local - 1
                                        pjan_local = 0
                                        lpanjangsnst_local = 1
                                        snstart_local = 0
                                        snend_local = DS_JS.Tables("MyTable").Rows(bjan_local).Item(4)
                                        pos = DS_JS.Tables("MyTable").Rows(bjan_local).Item(4)
                                        Exit For
                                    End If
                                Else
                                    i = bjan_local
                                    Exit For
                                End If
                            Else
                                ' A different date, PO or type ends the run. i points just before
                                ' that row so the outer Next starts there, and the run is stored
                                ' by the closing block after the loop.
                                i = bjan_local - 1
                                Exit For
                            End If

                            ' Hitting the last row also makes the outer loop end once this scan
                            ' finishes.
                            If bjan_local = (DS_JS.Tables("MyTable").Rows.Count - 1) Then
                                i = bjan_local
                            End If
                        Next

                        ' Stores a run ended by a key change or by the end of the data. For
                        ' example, 100, 101, 102 gives '100-102' and a lone 200 gives '200'.
                        If snstart_local > 0 Then
                            If snstart_local = 1 Then
                                If sncuri_local = "" Then
                                    sncuri_local = snend_local
                                Else
                                    sncuri_local = sncuri_local + ", " + snend_local
                                End If
                            Else
                                If sncuri_local = "" Then
                                    sncuri_local = pos + "-" + snend_local
                                Else
                                    sncuri_local = sncuri_local + ", " + pos + "-" + snend_local
                                End If
                            End If
                            snstart_local = 0
                            pjan_local = 0
                        End If
                    End If
                    pjan_local = 0

                    ' Since sncuri_local is reset each outer step and set at most once, it holds
                    ' at most one range here. The range goes to the first row of this key whose
                    ' iccid1 is empty: the start in column 9, and the end in column 10, or '-' for
                    ' a single serial.
                    If pos <> "" Then
                        inisn = sncuri_local.Split(",")
                        NOP = 0
                        For Each dtpos_ In DSIsat1.Tables("Dtdistribusi").Select("tgls=" & dpo_local.ToString("yyyyMMdd") & " and type='" & pid_local & "' and po='" & kodepo_local.Replace("'", "''") & "' and iccid1=''", "tgls,type,po")
                            NOP = NOP + 1
                            If NOP <= inisn.Length Then
                                dtpos = inisn(NOP - 1).Split("-")
                                dtpos_(9) = dtpos(0)
                                If dtpos.Length = 2 Then
                                    dtpos_(10) = dtpos(1)
                                Else
                                    dtpos_(10) = "-"
                                End If
                            End If
                        Next

                        ' When every row of the key already carries a range, a new row with
                        ' quantity 0 is added so the range is still listed. NOP is first moved
                        ' past the rows already filled.
                        If inisn.Length > NOP Then
                            NOP = NOP + 1
                            For NOP1 = NOP To inisn.Length
                                dtpos_1 = DSIsat1.Tables("Dtdistribusi").NewRow()
                                dtpos_1(0) = strcompany
                                dtpos_1(1) = strreg
                                dtpos_1(2) = strreg
                                dtpos_1(3) = CboBra.Text
                                dtpos_1(4) = dpo_local
                                dtpos_1(5) = strcompany
                                dtpos_1(6) = CboBra.Text
                                dtpos_1(7) = pid_local
                                dtpos_1(8) = kodepo_local
                                If NOP <= inisn.Length Then
                                    dtpos = inisn(NOP1 - 1).Split("-")
                                    dtpos_1(9) = dtpos(0)
                                    If dtpos.Length = 2 Then
                                        dtpos_1(10) = dtpos(1)
                                    Else
                                        dtpos_1(10) = "-"
                                    End If
                                End If
                                dtpos_1(11) = 0
                                dtpos_1(13) = dpo_local.ToString("yyyyMMdd")
                                DSIsat1.Tables("Dtdistribusi").Rows.Add(dtpos_1)
                            Next
                        End If
                    End If
                Next
            End If

            DS_JS.Dispose()
            DRdA.Dispose()

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' This runs after the Try, so the connection closes whether or not a query failed. The
        ' grid and report then show whatever rows were built before any error.
        Conn.Close()
        GrdCLuster.DataSource = DSIsat1.Tables("Dtdistribusi")
        ' Sort indicators are shown ascending on columns 0 to 4 and 8, and descending on the
        ' quantity column 11.
        GrdCLuster.DisplayLayout.Bands(0).Columns(0).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(1).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(2).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(3).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(4).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(8).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GrdCLuster.DisplayLayout.Bands(0).Columns(11).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending

        ' The report is bound to the whole DSIsat1 dataset. The previous report source is disposed
        ' before replacement only when it is a different object that implements IDisposable.
        RptFrmDistribusiSP1 = New RptFrmDistribusiSP1
        RptFrmDistribusiSP1.SetDataSource(DSIsat1)
        CRptV.Visible = True
        If CRptV.ReportSource IsNot RptFrmDistribusiSP1 AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = RptFrmDistribusiSP1

        ' The viewer's print and export buttons are enabled only when intPrint is 1.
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
