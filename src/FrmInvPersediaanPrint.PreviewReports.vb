' Builds one of several inventory reports and shows it in the form's report viewer when the
' preview button is pressed. The handler first checks the chosen date range against the current
' period from CboPeriod. Region reports go to PRegion; every other report first resolves the
' branch code and opens a MySQL connection. The global, all-product mutation and SEV-grouped
' reports seed DtPersediaanGlobal with one skeleton row per DtSetItem entry and run the P_*
' procedures on the open connection. They then walk the rows in order, summing item rows into
' group subtotals that are written onto matching 'TTL ' rows and added to a grand total row. Each
' branch ends by binding DSLapInventory1 to a new report object, passing a 'Printed by' stamp,
' disposing the viewer's previous report and setting the print and export buttons from intPrint.
Imports MySql.Data.MySqlClient
Partial Public Class FrmInvPersediaanPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every early Exit Sub happens before the wait cursor is set, so only a full run needs the
    ''' cursor restored at the end. The RBtn2, RBtn3 and RBtn4 blocks are separate If statements
    ''' rather than ElseIf, so they are tested in the order written below.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Dim cn As New MySqlConnection
        Dim tgl1, tgl2, strprd As String
        ' strbra starts as the global strgbra and is replaced only when the branch combo is
        ' visible and its text matches a DtBra row, so a hidden combo keeps the global branch
        ' code.
        Dim strbra As String = strgbra
        '------tanggal
        If DTPTgl1.Value.ToString("yyyyMM") <> DTPTgl2.Value.ToString("yyyyMM") Then
            ' Tgl2 is pulled back to Tgl1 first, so if no period row exists or reading it fails,
            ' the pickers still hold a range that starts and ends on the same date.
            DTPTgl2.Value = DTPTgl1.Value
            If DtPeriod.Rows.Count > 0 Then
                ' Any failure while reading the active period row is swallowed and the pickers
                ' stay as they are, so the message below is still shown and the handler stops.
                Try
                    ' Cells(1) and Cells(2) of the active period row serve as the period's first
                    ' and last dates throughout this check.
                    DTPTgl1.Value = CboPeriod.ActiveRow.Cells(1).Value
                    DTPTgl2.Value = CboPeriod.ActiveRow.Cells(2).Value
                Catch ex As Exception
                End Try
            End If
            MessageBox.Show("Bulan harus sama")
            Exit Sub
        Else
            ' When both dates are in the same month, the range must also lie inside the period in
            ' CboPeriod; a start before its first date or an end after its last date resets both
            ' pickers to the full period and stops.
            If DtPeriod.Rows.Count > 0 Then
                Try
                    If DTPTgl1.Value < CboPeriod.ActiveRow.Cells(1).Value Then
                        DTPTgl1.Value = CboPeriod.ActiveRow.Cells(1).Value
                        DTPTgl2.Value = CboPeriod.ActiveRow.Cells(2).Value
                        MessageBox.Show("Harus ditanggal periode berjalan")
                        Exit Sub
                    ElseIf DTPTgl2.Value > CboPeriod.ActiveRow.Cells(2).Value Then
                        DTPTgl1.Value = CboPeriod.ActiveRow.Cells(1).Value
                        DTPTgl2.Value = CboPeriod.ActiveRow.Cells(2).Value
                        MessageBox.Show("Harus ditanggal periode berjalan")
                        Exit Sub
                    End If
                Catch ex As Exception
                End Try
            End If
        End If
        ' Region reports skip the branch check and all the work below, because PRegion builds
        ' them; the wait cursor is never set on this path.
        If RBtn5.Checked = True Then
            If CBoRegion.Text = "" Then
                MessageBox.Show("Pilih Region terlebih dahulu")
                Exit Sub
            End If
            PRegion()
            Exit Sub
        End If

        ' The branch combo is required only while it is shown; the error provider marks it and
        ' focus moves to it so the user can fill it in.
        If CboBra.Visible = True And CboBra.Text = "" Then
            ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong")
            CboBra.Focus()
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        If CboBra.Visible = True Then
            ' Column 0 of DtBra is compared with the combo text and column 1 becomes the code
            ' passed to the P_* procedures; both sides are trimmed and the first match wins.
            For Each r2 As DataRow In DtBra.Rows
                If CboBra.Text.Trim = r2(0).ToString.Trim Then
                    strbra = r2(1)
                    Exit For
                End If
            Next
        End If
        strprd = ""


        ' One connection is created here and opened inside whichever report branch runs. Each
        ' branch closes it after its Try block, so cn.Close is still reached after a failure
        ' inside the Try.
        cn = F_con(Strsvr, strusr, strpass, StrdbMain)
        tgl1 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        tgl2 = DTPTgl2.Value.ToString("yyyy-MM-dd")
        ' strPeriod is not declared here, and it is written into column 1 of every row these
        ' branches add. The text is the two dates as dd-MM-yyyy joined by '   s/d   '.
        strPeriod = DTPTgl1.Value.ToString("dd-MM-yyyy") & "   s/d   " & DTPTgl2.Value.ToString("dd-MM-yyyy")

        ' Global report: DtPersediaanGlobal is rebuilt from DtSetItem so that its rows follow
        ' DtSetItem order, which the subtotal pass below depends on.
        If RBtn1.Checked = True Then
            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Clear()
            ' i numbers the items inside a group. It returns to 0 on every DtSetItem row whose
            ' column 1 is empty, so the items after each such row read '  1. ', '  2. ' and so on.
            Dim i As Int16 = 0
            For Each dtr2 As DataRow In DtSetItem.Rows
                Dim nr As DataRow
                nr = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                nr(0) = strcompany
                nr(1) = strPeriod
                nr(2) = CboBra.Text
                ' Column 17 keeps DtSetItem column 0 on every row. A 'TTL ' row receives its
                ' subtotals only when its label, with the prefix removed and trimmed, equals this
                ' value.
                nr(17) = dtr2(0)

                ' An empty column 1 marks a non-item row. If column 2 is also empty, the row is a
                ' heading with flag column 18 = 1 and its label from column 0; otherwise its label
                ' comes from column 2 with flag 0. Item rows carry their code in column 3 and a
                ' numbered name in column 4. For example, a heading followed by items Bolt and Nut
                ' yields the labels heading, '  1. Bolt', '  2. Nut'.
                If dtr2(1) = "" Then
                    i = 0
                    If dtr2(2) = "" Then
                        nr(18) = 1
                        nr(3) = ""
                        nr(4) = dtr2(0)
                    Else
                        nr(18) = 0
                        nr(3) = ""
                        nr(4) = dtr2(2)
                    End If
                Else
                    i = i + 1
                    nr(18) = 0
                    nr(3) = dtr2(1)
                    nr(4) = "  " & i & ". " & dtr2(2)
                End If
                DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(nr)
            Next
            Try
                ' The P_* procedures run in this order on the open connection, each with the
                ' resolved branch code. The pass below then reads columns 5-16 and 21-24 of the
                ' rows in the table.
                cn.Open()
                P_masukNew(strbra)
                P_keluarNew(strbra)
                P_masuksevNew(strbra)
                P_keluarsevNew(strbra)
                P_mutasirp(strbra)
                ' Locals ending in 0, 1 or no digit hold the running subtotals of the current
                ' group. Despite its suffix, saldoQtyAwal_ttl (with saldoRpAwal_ttl) is also a
                ' group subtotal. saldoqtyawal, saldorpawal and the _ttl, 1_ttl and 2_ttl locals
                ' are the grand totals. All of them start at 0 as Decimal locals.
                Dim saldoqtyawal, saldorpawal,
                    masukqty0, keluarqty0, saldoakhirqty0,
                    masukrp0, keluarrp0, saldoakhirrp0,
                    masukqty1, keluarqty1,
                    masukrp1, keluarrp1,
                    masukqty, keluarqty,
                    masukrp, keluarrp,
                    saldoQtyAwal_ttl, saldoRpAwal_ttl,
                    masukqty_ttl, keluarqty_ttl, saldoakhirqty_ttl,
                    masukrp_ttl, keluarrp_ttl, saldoakhirrp_ttl,
                    masukqty1_ttl, keluarqty1_ttl,
                    masukrp1_ttl, keluarrp1_ttl,
                    masukqty2_ttl, keluarqty2_ttl,
                    masukrp2_ttl, keluarrp2_ttl As Decimal

                ' A single ordered pass: every non-'TTL ' row, headings included, adds its columns
                ' into the group subtotals, and each 'TTL ' row takes what was gathered since the
                ' previous 'TTL ' row. For example, items with opening quantities 10 and 5,
                ' followed by a matching 'TTL ' row, give that row 15 in column 5, and 15 is added
                ' to the grand opening total.
                For Each dtr As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If Microsoft.VisualBasic.Left(dtr(4), 4) = "TTL " Then
                        ' A 'TTL ' row whose stripped label does not equal its column 17 gets no
                        ' values and adds nothing to the grand totals. The subtotals are still
                        ' reset below, so the amounts gathered for that group do not reach any
                        ' total.
                        If dtr(17).ToString.Trim = Microsoft.VisualBasic.Right(dtr(4), dtr(4).ToString.Length - 4).Trim Then
                            dtr(5) = saldoQtyAwal_ttl
                            dtr(6) = saldoRpAwal_ttl
                            dtr(7) = masukqty0
                            dtr(8) = keluarqty0
                            dtr(9) = masukrp0
                            dtr(10) = keluarrp0
                            dtr(11) = saldoakhirqty0
                            dtr(12) = saldoakhirrp0
                            dtr(13) = masukqty1
                            dtr(14) = keluarqty1
                            dtr(15) = masukrp1
                            dtr(16) = keluarrp1
                            dtr(21) = masukqty
                            dtr(22) = keluarqty
                            dtr(23) = masukrp
                            dtr(24) = keluarrp
                            ' The grand totals take each group subtotal once, at its matched 'TTL
                            ' ' row, rather than summing the item rows a second time.
                            saldoqtyawal += saldoQtyAwal_ttl
                            saldorpawal += saldoRpAwal_ttl
                            masukqty_ttl += masukqty0
                            keluarqty_ttl += keluarqty0
                            saldoakhirqty_ttl += saldoakhirqty0
                            masukrp_ttl += masukrp0
                            keluarrp_ttl += keluarrp0
                            saldoakhirrp_ttl += saldoakhirrp0
                            masukqty1_ttl += masukqty1
                            keluarqty1_ttl += keluarqty1
                            masukrp1_ttl += masukrp1
                            keluarrp1_ttl += keluarrp1
                            masukqty2_ttl += masukqty
                            keluarqty2_ttl += keluarqty
                            masukrp2_ttl += masukrp
                            keluarrp2_ttl += keluarrp
                        End If
                        ' Resetting after every 'TTL ' row, matched or not, makes the next group
                        ' start from zero.
                        saldoQtyAwal_ttl = 0
                        saldoRpAwal_ttl = 0
                        masukqty0 = 0
                        keluarqty0 = 0
                        saldoakhirqty0 = 0
                        masukrp0 = 0
                        keluarrp0 = 0
                        saldoakhirrp0 = 0
                        masukqty1 = 0
                        keluarqty1 = 0
                        masukrp1 = 0
                        keluarrp1 = 0
                        masukqty = 0
                        keluarqty = 0
                        masukrp = 0
                        keluarrp = 0
                    Else
                        saldoQtyAwal_ttl += dtr(5)
                        saldoRpAwal_ttl += dtr(6)
                        masukqty0 += dtr(7)
                        keluarqty0 += dtr(8)
                        masukrp0 += dtr(9)
                        keluarrp0 += dtr(10)
                        saldoakhirqty0 += dtr(11)
                        saldoakhirrp0 += dtr(12)
                        masukqty1 += dtr(13)
                        keluarqty1 += dtr(14)
                        masukrp1 += dtr(15)
                        keluarrp1 += dtr(16)
                        masukqty += dtr(21)
                        keluarqty += dtr(22)
                        masukrp += dtr(23)
                        keluarrp += dtr(24)
                    End If
                Next

                ' The separator and grand total rows are added after the loop finishes, so the For
                ' Each never sees the table change. They are added only when DtSetItem produced at
                ' least one row.
                If DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Count > 0 Then
                    Dim nrbaru As DataRow
                    nrbaru = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    nrbaru(0) = strcompany
                    nrbaru(1) = strPeriod
                    nrbaru(2) = CboBra.Text
                    ' Flag 1 with a blank code and label gives an empty line flagged like a
                    ' heading between the last group and the grand total.
                    nrbaru(18) = 1
                    nrbaru(3) = " "
                    nrbaru(4) = " "
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(nrbaru)

                    ' The grand total row holds the sums of all matched 'TTL ' rows, not sums
                    ' taken directly from the item rows.
                    Dim nrbaru1 As DataRow
                    nrbaru1 = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    nrbaru1(0) = strcompany
                    nrbaru1(1) = strPeriod
                    nrbaru1(2) = CboBra.Text
                    nrbaru1(4) = "* * *    T O T A L   P E R S E D I A A N   * * * "
                    nrbaru1(5) = saldoqtyawal
                    nrbaru1(6) = saldorpawal
                    nrbaru1(7) = masukqty_ttl
                    nrbaru1(8) = keluarqty_ttl
                    nrbaru1(9) = masukrp_ttl
                    nrbaru1(10) = keluarrp_ttl
                    nrbaru1(11) = saldoakhirqty_ttl
                    nrbaru1(12) = saldoakhirrp_ttl
                    nrbaru1(13) = masukqty1_ttl
                    nrbaru1(14) = keluarqty1_ttl
                    nrbaru1(15) = masukrp1_ttl
                    nrbaru1(16) = keluarrp1_ttl
                    nrbaru1(18) = 0
                    nrbaru1(21) = masukqty2_ttl
                    nrbaru1(22) = keluarqty2_ttl
                    nrbaru1(23) = masukrp2_ttl
                    nrbaru1(24) = keluarrp2_ttl
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(nrbaru1)
                End If

            Catch ex As Exception
                ' Any failure in the procedures or the pass is shown here, and the report is still
                ' built from whatever rows the table holds at that point.
                MessageBox.Show("Error code " & ex.Message)
            End Try
            cn.Close()

            ' A new report object is bound to the whole dataset. The strprinted parameter reads
            ' 'Printed by: USER\yyyyMMdd\HHmmss', with each part padded to two digits; for
            ' example, month 3 gives '003', and Right keeps '03'.
            Dim myReport As New RptInvPersediaanNew
            Dim strprinted As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Year(Now()) & Microsoft.VisualBasic.Right("00" & Month(Now), 2) & Microsoft.VisualBasic.Right("00" & DateAndTime.Day(Now), 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            myReport.SetDataSource(DSLapInventory1)
            myReport.SetParameterValue("strprinted", strprinted)
            CRptV.Visible = True
            ' The viewer's previous report is disposed before the new one replaces it; the IsNot
            ' test keeps the object about to be shown from being disposed.
            If CRptV.ReportSource IsNot myReport AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = myReport
            ' Print and export are offered only when intPrint is exactly 1; any other value hides
            ' both buttons.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
        End If
        ' Detail report: the detail table is only cleared here. It gets no skeleton rows,
        ' subtotals or grand total from this handler; only P_masuk_detail and P_keluar_detail run
        ' before the report is bound.
        If RBtn2.Checked = True Then
            DSLapInventory1.Tables("DtPersediaanDetail").Rows.Clear()
            Try
                cn.Open()
                P_masuk_detail(strbra)
                P_keluar_detail(strbra)
            Catch ex As Exception
                MessageBox.Show("Error code " & ex.Message)
            End Try
            cn.Close()


            Dim myReport As New RptInvPersediaanDetail
            Dim strprinted As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Year(Now()) & Microsoft.VisualBasic.Right("00" & Month(Now), 2) & Microsoft.VisualBasic.Right("00" & DateAndTime.Day(Now), 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            myReport.SetDataSource(DSLapInventory1)
            myReport.SetParameterValue("strprinted", strprinted)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot myReport AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = myReport
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
        End If
        ' All-product mutation report, chosen when no product is entered. It uses the same
        ' skeleton as the global report, but only P_masuk_mutasi and P_keluar_mutasi run and the
        ' column meanings differ.
        If RBtn3.Checked = True And CboProduk.Text = "" Then
            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Clear()
            Dim i As Int16 = 0
            For Each dtr2 As DataRow In DtSetItem.Rows
                Dim nr As DataRow
                nr = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                nr(0) = strcompany
                nr(1) = strPeriod
                nr(2) = CboBra.Text
                nr(17) = dtr2(0)

                If dtr2(1) = "" Then
                    i = 0
                    If dtr2(2) = "" Then
                        nr(18) = 1
                        nr(3) = ""
                        nr(4) = dtr2(0)
                    Else
                        nr(18) = 0
                        nr(3) = ""
                        nr(4) = dtr2(2)
                    End If
                Else
                    i = i + 1
                    nr(18) = 0
                    nr(3) = dtr2(1)
                    nr(4) = "  " & i & ". " & dtr2(2)
                End If
                DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(nr)
            Next
            Try
                cn.Open()
                P_masuk_mutasi(strbra)
                P_keluar_mutasi(strbra)
                ' Here columns 5-16 hold twelve movement and closing values, and columns 21-24 are
                ' not used. Each local maps to one column, from masukqty0 in column 5 through
                ' saldoakhirrp1 in column 16.
                Dim masukqty0, keluarqty0, saldoakhirqty0,
                     masukrp0, keluarrp0, saldoakhirrp0,
                     masukqty1, keluarqty1, saldoakhirqty1,
                     masukrp1, keluarrp1, saldoakhirrp1,
                    masukqty_ttl, keluarqty_ttl, saldoakhirqty_ttl,
                    masukrp_ttl, keluarrp_ttl, saldoakhirrp_ttl,
                    masukqty1_ttl, keluarqty1_ttl, saldoakhirqty1_ttl,
                    masukrp1_ttl, keluarrp1_ttl, saldoakhirrp1_ttl As Decimal

                ' Same grouping rule as the global pass: item and heading rows feed the subtotals;
                ' a 'TTL ' row whose stripped label equals its column 17 receives them and adds
                ' them to the grand totals; every 'TTL ' row resets them.
                For Each dtr As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If Microsoft.VisualBasic.Left(dtr(4), 4) = "TTL " Then
                        If dtr(17).ToString.Trim = Microsoft.VisualBasic.Right(dtr(4), dtr(4).ToString.Length - 4).Trim Then
                            dtr(5) = masukqty0
                            dtr(6) = keluarqty0
                            dtr(7) = masukrp0
                            dtr(8) = keluarrp0
                            dtr(9) = saldoakhirqty0
                            dtr(10) = saldoakhirrp0
                            dtr(11) = masukqty1
                            dtr(12) = keluarqty1
                            dtr(13) = masukrp1
                            dtr(14) = keluarrp1
                            dtr(15) = saldoakhirqty1
                            dtr(16) = saldoakhirrp1

                            masukqty_ttl += masukqty0
                            keluarqty_ttl += keluarqty0
                            saldoakhirqty_ttl += saldoakhirqty0
                            masukrp_ttl += masukrp0
                            keluarrp_ttl += keluarrp0
                            saldoakhirrp_ttl += saldoakhirrp0
                            masukqty1_ttl += masukqty1
                            keluarqty1_ttl += keluarqty1
                            masukrp1_ttl += masukrp1
                            keluarrp1_ttl += keluarrp1
                            saldoakhirqty1_ttl += saldoakhirqty1
                            saldoakhirrp1_ttl += saldoakhirrp1
                        End If
                        masukqty0 = 0
                        keluarqty0 = 0
                        saldoakhirqty0 = 0
                        masukrp0 = 0
                        keluarrp0 = 0
                        saldoakhirrp0 = 0
                        masukqty1 = 0
                        keluarqty1 = 0
                        saldoakhirqty1 = 0
                        masukrp1 = 0
                        keluarrp1 = 0
                        saldoakhirrp1 = 0
                    Else
                        masukqty0 += dtr(5)
                        keluarqty0 += dtr(6)
                        masukrp0 += dtr(7)
                        keluarrp0 += dtr(8)
                        saldoakhirqty0 += dtr(9)
                        saldoakhirrp0 += dtr(10)
                        masukqty1 += dtr(11)
                        keluarqty1 += dtr(12)
                        masukrp1 += dtr(13)
                        keluarrp1 += dtr(14)
                        saldoakhirqty1 += dtr(15)
                        saldoakhirrp1 += dtr(16)
                    End If
                Next
                ' The separator and grand total rows mirror the global report, with the twelve
                ' grand totals in columns 5-16 and nothing in 21-24.
                If DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Count > 0 Then
                    Dim nrbaru As DataRow
                    nrbaru = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    nrbaru(0) = strcompany
                    nrbaru(1) = strPeriod
                    nrbaru(2) = CboBra.Text
                    nrbaru(18) = 1
                    nrbaru(3) = " "
                    nrbaru(4) = " "
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(nrbaru)

                    Dim nrbaru1 As DataRow
                    nrbaru1 = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    nrbaru1(0) = strcompany
                    nrbaru1(1) = strPeriod
                    nrbaru1(2) = CboBra.Text
                    nrbaru1(4) = "* * *    T O T A L   P E R S E D I A A N   * * * "
                    nrbaru1(5) = masukqty_ttl
                    nrbaru1(6) = keluarqty_ttl
                    nrbaru1(7) = masukrp_ttl
                    nrbaru1(8) = keluarrp_ttl
                    nrbaru1(9) = saldoakhirqty_ttl
                    nrbaru1(10) = saldoakhirrp_ttl
                    nrbaru1(11) = masukqty1_ttl
                    nrbaru1(12) = keluarqty1_ttl
                    nrbaru1(13) = masukrp1_ttl
                    nrbaru1(14) = keluarrp1_ttl
                    nrbaru1(15) = saldoakhirqty1_ttl
                    nrbaru1(16) = saldoakhirrp1_ttl
                    nrbaru1(18) = 0
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(nrbaru1)
                End If

            Catch ex As Exception
                MessageBox.Show("Error code " & ex.Message)
            End Try
            cn.Close()
            Dim myReport As New RptInvPersediaanMutasi
            Dim strprinted As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Year(Now()) & Microsoft.VisualBasic.Right("00" & Month(Now), 2) & Microsoft.VisualBasic.Right("00" & DateAndTime.Day(Now), 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            myReport.SetDataSource(DSLapInventory1)
            myReport.SetParameterValue("strprinted", strprinted)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot myReport AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = myReport
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
        End If

        ' Single-product mutation report: no skeleton is built. DecSaldoAwal and DecSaldoAwalRp
        ' are zeroed before the two calls so that a previous run's value cannot carry over, and
        ' whatever they hold afterwards seeds the running balance.
        If RBtn3.Checked = True And CboProduk.Text <> "" Then
            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Clear()
            Try
                cn.Open()
                DecSaldoAwal = 0
                DecSaldoAwalRp = 0
                P_masuk_mutasi1(strbra)
                P_keluar_mutasi1(strbra)
                If DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Count > 0 Then
                    Dim DcSaldoAkhirAwl As Decimal = DecSaldoAwal
                    Dim DcSaldoAkhirAwlRp As Decimal = DecSaldoAwalRp
                    ' Rows are taken sorted by the tgl column through Select, so the balance runs
                    ' in date order whatever order the rows were added in. Because Select returns
                    ' an array, writing to the rows does not disturb the loop.
                    For Each dtr1 As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Select("", "tgl", DataViewRowState.CurrentRows)
                        dtr1(5) = DcSaldoAkhirAwl
                        dtr1(6) = DcSaldoAkhirAwlRp
                        ' Closing quantity is the opening plus columns 7 and 9, minus columns 11
                        ' and 13; the value side uses the even columns 6, 8, 10, 12 and 14 the
                        ' same way. For example, opening 100, column 7 = 20, column 9 = 0, column
                        ' 11 = 30 and column 13 = 5 give 85.
                        dtr1(15) = dtr1(5) + dtr1(7) + dtr1(9) - (dtr1(11) + dtr1(13))
                        dtr1(16) = dtr1(6) + dtr1(8) + dtr1(10) - (dtr1(12) + dtr1(14))
                        ' Carrying each closing figure forward chains the rows: 85 from the
                        ' example becomes the next row's opening in column 5. Without this, every
                        ' row would start from the same opening balance.
                        DcSaldoAkhirAwl = dtr1(15)
                        DcSaldoAkhirAwlRp = dtr1(16)
                    Next
                End If
            Catch ex As Exception
                MessageBox.Show("Error code " & ex.Message)
            End Try
            cn.Close()

            ' RptInvPersediaanMutasi1 is bound to the same dataset, in which only
            ' DtPersediaanGlobal was refilled by this branch.
            Dim myReport As New RptInvPersediaanMutasi1
            Dim strprinted As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Year(Now()) & Microsoft.VisualBasic.Right("00" & Month(Now), 2) & Microsoft.VisualBasic.Right("00" & DateAndTime.Day(Now), 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            myReport.SetDataSource(DSLapInventory1)
            myReport.SetParameterValue("strprinted", strprinted)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot myReport AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = myReport
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
        End If

        ' SEV-grouped report: it uses the same skeleton and grouping as the global report, but
        ' P_masuk, P_keluar, P_masuksevf and P_keluarsevf run before P_mutasirp, and columns 21-24
        ' are not summed.
        If RBtn4.Checked = True Then
            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Clear()
            Dim i As Int16 = 0
            For Each dtr2 As DataRow In DtSetItem.Rows
                Dim nr As DataRow
                nr = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                nr(0) = strcompany
                nr(1) = strPeriod
                nr(2) = CboBra.Text
                nr(17) = dtr2(0)

                If dtr2(1) = "" Then
                    i = 0
                    If dtr2(2) = "" Then
                        nr(18) = 1
                        nr(3) = ""
                        nr(4) = dtr2(0)
                    Else
                        nr(18) = 0
                        nr(3) = ""
                        nr(4) = dtr2(2)
                    End If
                Else
                    i = i + 1
                    nr(18) = 0
                    nr(3) = dtr2(1)
                    nr(4) = "  " & i & ". " & dtr2(2)
                End If
                DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(nr)
            Next
            Try
                cn.Open()
                P_masuk(strbra)
                P_keluar(strbra)
                P_masuksevf(strbra)
                P_keluarsevf(strbra)
                P_mutasirp(strbra)

                ' Besides the group subtotals and grand totals used in the global pass, this pass
                ' keeps the 4- and 5-suffixed locals for groups after the SEV UNIT label row and
                ' the tlent locals for groups from the SEV TLD total onward.
                Dim saldoqtyawal, saldorpawal,
                    masukqty0, keluarqty0, saldoakhirqty0,
                    masukrp0, keluarrp0, saldoakhirrp0,
                    masukqty1, keluarqty1,
                    masukrp1, keluarrp1,
                    saldoqtyawal5, saldorpawal5,
                    masukqty4, keluarqty4, saldoakhirqty4,
                    masukrp4, keluarrp4, saldoakhirrp4,
                    masukqty5, keluarqty5,
                    masukrp5, keluarrp5,
                    saldoqtyawaltlent, saldorpawaltlent,
                    masukqtytlent, keluarqtytlent, saldoakhirqtytlent,
                    masukrptlent, keluarrptlent, saldoakhirrptlent,
                    masukqty0tlent, keluarqty0tlent,
                    masukrp0tlent, keluarrp0tlent,
                    saldoQtyAwal_ttl, saldoRpAwal_ttl,
                    masukqty_ttl, keluarqty_ttl, saldoakhirqty_ttl,
                    masukrp_ttl, keluarrp_ttl, saldoakhirrp_ttl,
                    masukqty1_ttl, keluarqty1_ttl,
                    masukrp1_ttl, keluarrp1_ttl As Decimal

                ' flgdtlsev is raised by a non-'TTL ' row whose label starts with '## S E V   -
                ' UNIT' and lowered at the 'TTL ## S E V   -   UNIT' row. flgttlsev is raised when
                ' the TLD comparison succeeds and stays set for the rest of the pass.
                Dim flgdtlsev As Boolean = False
                Dim flgttlsev As Boolean = False

                For Each dtr As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If Microsoft.VisualBasic.Left(dtr(4), 4) = "TTL " Then
                        ' The TLD flag is set before the match test, so the group closed by the
                        ' TLD total row is already counted in the tlent sums.
                        If Microsoft.VisualBasic.Left(dtr(4), 24) = "TTL ## S E V   -   T L D" Then
                            flgttlsev = True
                        End If
                        If dtr(17).ToString.Trim = Microsoft.VisualBasic.Right(dtr(4), dtr(4).ToString.Length - 4).Trim Then
                            ' The SEV UNIT total row does not show its own group subtotal. It
                            ' shows the 4/5 sums collected from matched groups closed after the
                            ' UNIT label row and before this row. Its own group subtotal still
                            ' goes into the grand totals below.
                            If Microsoft.VisualBasic.Left(dtr(4), 23) = "TTL ## S E V   -   UNIT" Then
                                flgdtlsev = False
                                dtr(5) = saldoqtyawal5
                                dtr(6) = saldorpawal5
                                dtr(7) = masukqty4
                                dtr(8) = keluarqty4
                                dtr(9) = masukrp4
                                dtr(10) = keluarrp4
                                dtr(11) = saldoakhirqty4
                                dtr(12) = saldoakhirrp4
                                dtr(13) = masukqty5
                                dtr(14) = keluarqty5
                                dtr(15) = masukrp5
                                dtr(16) = keluarrp5
                            Else
                                dtr(5) = saldoQtyAwal_ttl
                                dtr(6) = saldoRpAwal_ttl
                                dtr(7) = masukqty0
                                dtr(8) = keluarqty0
                                dtr(9) = masukrp0
                                dtr(10) = keluarrp0
                                dtr(11) = saldoakhirqty0
                                dtr(12) = saldoakhirrp0
                                dtr(13) = masukqty1
                                dtr(14) = keluarqty1
                                dtr(15) = masukrp1
                                dtr(16) = keluarrp1
                            End If
                            ' Every matched group, SEV or not, is added to the grand totals once,
                            ' using its own subtotal, so the 4/5 figures shown on the UNIT row are
                            ' not counted again.
                            saldoqtyawal += saldoQtyAwal_ttl
                            saldorpawal += saldoRpAwal_ttl
                            masukqty_ttl += masukqty0
                            keluarqty_ttl += keluarqty0
                            saldoakhirqty_ttl += saldoakhirqty0
                            masukrp_ttl += masukrp0
                            keluarrp_ttl += keluarrp0
                            saldoakhirrp_ttl += saldoakhirrp0
                            masukqty1_ttl += masukqty1
                            keluarqty1_ttl += keluarqty1
                            masukrp1_ttl += masukrp1
                            keluarrp1_ttl += keluarrp1
                            ' The flag checks come after the row is written. The group closed by
                            ' the UNIT total row, whose flag was just cleared, is therefore left
                            ' out of the 4/5 sums.
                            If flgdtlsev = True Then
                                saldoqtyawal5 += saldoQtyAwal_ttl
                                saldorpawal5 += saldoRpAwal_ttl
                                masukqty4 += masukqty0
                                keluarqty4 += keluarqty0
                                saldoakhirqty4 += saldoakhirqty0
                                masukrp4 += masukrp0
                                keluarrp4 += keluarrp0
                                saldoakhirrp4 += saldoakhirrp0
                                masukqty5 += masukqty1
                                keluarqty5 += keluarqty1
                                masukrp5 += masukrp1
                                keluarrp5 += keluarrp1
                            End If
                            If flgttlsev = True Then
                                saldoqtyawaltlent += saldoQtyAwal_ttl
                                saldorpawaltlent += saldoRpAwal_ttl
                                masukqtytlent += masukqty0
                                keluarqtytlent += keluarqty0
                                saldoakhirqtytlent += saldoakhirqty0
                                masukrptlent += masukrp0
                                keluarrptlent += keluarrp0
                                saldoakhirrptlent += saldoakhirrp0
                                masukqty0tlent += masukqty1
                                keluarqty0tlent += keluarqty1
                                masukrp0tlent += masukrp1
                                keluarrp0tlent += keluarrp1
                            End If

                        End If
                        ' The group subtotals reset at every 'TTL ' row. The 4/5 and tlent sums
                        ' are never reset, so they keep growing until the pass ends.
                        saldoQtyAwal_ttl = 0
                        saldoRpAwal_ttl = 0
                        masukqty0 = 0
                        keluarqty0 = 0
                        saldoakhirqty0 = 0
                        masukrp0 = 0
                        keluarrp0 = 0
                        saldoakhirrp0 = 0
                        masukqty1 = 0
                        keluarqty1 = 0
                        masukrp1 = 0
                        keluarrp1 = 0
                    Else
                        saldoQtyAwal_ttl += dtr(5)
                        saldoRpAwal_ttl += dtr(6)
                        masukqty0 += dtr(7)
                        keluarqty0 += dtr(8)
                        masukrp0 += dtr(9)
                        keluarrp0 += dtr(10)
                        saldoakhirqty0 += dtr(11)
                        saldoakhirrp0 += dtr(12)
                        masukqty1 += dtr(13)
                        keluarqty1 += dtr(14)
                        masukrp1 += dtr(15)
                        keluarrp1 += dtr(16)
                        ' Raising the flag here makes the group that contains this label row the
                        ' first one added to the 4/5 sums, unless that group is closed by the SEV
                        ' UNIT total row itself.
                        If Microsoft.VisualBasic.Left(dtr(4), 19) = "## S E V   -   UNIT" Then
                            flgdtlsev = True
                        End If

                    End If

                Next

                ' Three rows are appended after the pass: the SEV Saldo row with the tlent sums, a
                ' blank separator, then the grand total. The Saldo row's figures are not part of
                ' the grand total.
                If DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Count > 0 Then

                    Dim nrbaru As DataRow
                    nrbaru = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    nrbaru(0) = strcompany
                    nrbaru(1) = strPeriod
                    nrbaru(2) = CboBra.Text
                    ' This label starts with 'TTL ', but the row is appended after the pass, so it
                    ' is never compared with column 17 or used to reset subtotals.
                    nrbaru(4) = "TTL ## S E V   -   Saldo "
                    nrbaru(5) = saldoqtyawaltlent
                    nrbaru(6) = saldorpawaltlent
                    nrbaru(7) = masukqtytlent
                    nrbaru(8) = keluarqtytlent
                    nrbaru(9) = masukrptlent
                    nrbaru(10) = keluarrptlent
                    nrbaru(11) = saldoakhirqtytlent
                    nrbaru(12) = saldoakhirrptlent
                    nrbaru(13) = masukqty0tlent
                    nrbaru(14) = keluarqty0tlent
                    nrbaru(15) = masukrp0tlent
                    nrbaru(16) = keluarrp0tlent
                    nrbaru(18) = 0
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(nrbaru)

                    Dim nrbaru2 As DataRow
                    nrbaru2 = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    nrbaru2(0) = strcompany
                    nrbaru2(1) = strPeriod
                    nrbaru2(2) = CboBra.Text
                    nrbaru2(18) = 1
                    nrbaru2(3) = " "
                    nrbaru2(4) = " "
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(nrbaru2)

                    Dim nrbaru1 As DataRow
                    nrbaru1 = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    nrbaru1(0) = strcompany
                    nrbaru1(1) = strPeriod
                    nrbaru1(2) = CboBra.Text
                    nrbaru1(4) = "* * *    T O T A L   P E R S E D I A A N   * * * "
                    nrbaru1(5) = saldoqtyawal
                    nrbaru1(6) = saldorpawal
                    nrbaru1(7) = masukqty_ttl
                    nrbaru1(8) = keluarqty_ttl
                    nrbaru1(9) = masukrp_ttl
                    nrbaru1(10) = keluarrp_ttl
                    nrbaru1(11) = saldoakhirqty_ttl
                    nrbaru1(12) = saldoakhirrp_ttl
                    nrbaru1(13) = masukqty1_ttl
                    nrbaru1(14) = keluarqty1_ttl
                    nrbaru1(15) = masukrp1_ttl
                    nrbaru1(16) = keluarrp1_ttl
                    nrbaru1(18) = 0
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(nrbaru1)
                End If

            Catch ex As Exception
                MessageBox.Show("Error code " & ex.Message)
            End Try
            cn.Close()
            Dim myReport As New RptInvPersediaan
            Dim strprinted As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Year(Now()) & Microsoft.VisualBasic.Right("00" & Month(Now), 2) & Microsoft.VisualBasic.Right("00" & DateAndTime.Day(Now), 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            myReport.SetDataSource(DSLapInventory1)
            myReport.SetParameterValue("strprinted", strprinted)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot myReport AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = myReport
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
        End If
        ' The normal cursor is restored after any report branch. If no radio button condition
        ' held, the handler still reaches this line having only set strPeriod and created the
        ' connection object.
        Me.Cursor = Cursors.Default
    End Sub
End Class
