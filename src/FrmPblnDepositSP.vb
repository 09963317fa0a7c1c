' Builds a deposit and purchase summary report for a chosen period and shows it in a report viewer
' on a child form. Load fills two in-memory tables: the branches open to the user's group, and the
' periods of the current and previous year. It binds them to the branch and period combos and
' preselects the current branch and month. Choosing another branch reloads the period table in
' place. Preview reads region, deposit and purchase data and adds them into the DtDepositSP table
' of a DSLapPembelian dataset, then rolls branch rows into per-region TOTAL rows before handing
' the dataset to RptDepositSP.
Imports MySql.Data.MySqlClient

Public Class FrmPblnDepositSP

    ''' <summary>
    ''' NorneMex1 supplies connections through F_con, and each handler opens and closes its own
    ''' connection from it.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' mySQL and myCommand are shared by Load and CboBra_RowSelected, and each new query overwrites
    ''' the previous text and command.
    ''' </summary>
    Dim mySQL As String
    Dim strcompany As String
    Dim strperiod As String
    Dim strbracat As String
    Dim myCommand As MySqlCommand
    
    ''' <summary>
    ''' DtBra holds the branch name at index 0 and the code at index 1. DtPeriod holds the label,
    ''' start date, end date and month number. Both stay bound to their combos, so
    ''' CboBra_RowSelected refills DtPeriod rather than replacing it.
    ''' </summary>
    Dim DtBra As New DataTable
    Dim DtPeriod As New DataTable


    Private Sub FrmPblnDepositSP_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Each time the form becomes active, keyboard focus goes to the period combo so a period
        ' can be picked at once.
        CboPeriod.Focus()   
    End Sub

    Private Sub FrmPblnDepositSP_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' Re-checks rights for the form and clamps its width to 900 or the parent's width,
        ' whichever is smaller, with the height fixed at 504. For example, a parent 800 wide gives
        ' 800 by 504. DirectCast throws if the MDI parent is not an FrmMain.
        Dim NorneMexMain As FrmMain = DirectCast(Me.MdiParent, FrmMain)

        Dim NorneMexUser As New NorneMexUser
        NorneMexUser.F_frmrights(NorneMexMod.strgrp, "lappblpembeliandepositsp")


        If NorneMexMain.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(NorneMexMain.Width, 504)
        End If
    End Sub

    Private Sub FrmPblnDepositSP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim NorneMexUser As New NorneMexUser
        NorneMexUser.F_frmrights(NorneMexMod.strgrp, "lappblpembeliandepositsp")

        Dim mySQLconnect As New MySqlConnection
        mySQLconnect = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Dim ada As Short
        ada = 0

        Dim TgAkhir As Date = Now
        Dim Tahun As Integer = TgAkhir.Year
        Dim tahunLalu As Integer = Tahun - 1

        Dim dc1 As New DataColumn
        Dim dc2 As New DataColumn
        Dim dc3 As New DataColumn
        Dim dc4 As New DataColumn
        Dim dc5 As New DataColumn
        Dim dc6 As New DataColumn

        dc1.Caption = "Kode"
        dc2.Caption = "Nama"
        dc3.Caption = "Bulan"
        dc4.Caption = "Dari Tgl"
        dc4.DataType = System.Type.GetType("System.DateTime")
        dc5.Caption = "S/d Tgl"
        dc5.DataType = System.Type.GetType("System.DateTime")
        dc6.Caption = "Kode"

        ' dc2 is added before dc1, so the name sits at index 0 and the code at index 1. The
        ' preselect loop and CboBra_RowSelected both depend on that order.
        DtBra.Columns.Add(dc2)
        DtBra.Columns.Add(dc1)

        DtPeriod.Columns.Add(dc3)
        DtPeriod.Columns.Add(dc4)
        DtPeriod.Columns.Add(dc5)
        DtPeriod.Columns.Add(dc6)

        Try
            mySQLconnect.Open()
            ' Only the branch is a parameter; the two years are concatenated into the text.
            ' Ordering by year and month lists the previous year's periods first.
            mySQL = "select `year`,`month`,`date_from`,`date_to` from `master_periode` where branch=@branch and (year=" & Tahun & " or year=" & tahunLalu & ") order by `year`,`month`"
            myCommand = New MySqlCommand(mySQL, mySQLconnect)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)

            Dim mydr As MySqlDataReader = myCommand.ExecuteReader
            While mydr.Read
                Dim bln As Integer = IIf(IsDBNull(mydr.GetInt16("month")), 0, mydr.GetInt16("month"))
                Dim thn As Integer = IIf(IsDBNull(mydr.GetInt16("year")), 0, mydr.GetInt16("year"))

                Dim drPeriod As DataRow = DtPeriod.NewRow
                ' The month names are packed into 9-character slots, and Mid takes slot (bln-1).
                ' For example, bln = 3 starts at 9*2+1 = 19 and yields "Maret    " with its
                ' padding. The label is the year, two spaces, then that slot.
                drPeriod(0) = thn & "  " & Mid("Januari  Februari Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember ", (9 * (bln - 1)) + 1, 9)
                drPeriod(1) = mydr.GetDateTime("date_from")
                drPeriod(2) = mydr.GetDateTime("date_to")
                ' The month number goes into column 3, which is hidden in the combo but read by
                ' the preselect loop below.
                drPeriod(3) = bln
                DtPeriod.Rows.Add(drPeriod)

            End While
            mydr.Close()

            ' Grouping by branch keeps each branch to one row even if the group links it more than
            ' once.
            mySQL = "select b.`name`, a.`branch` from `master_group_branch` a,`master_branch` b where a.`branch`=b.`code` and a.`group`=@grp group by a.`branch` order by a.`branch`"
            myCommand = New MySqlCommand(mySQL, mySQLconnect)
            myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)

            Dim mydr2 As MySqlDataReader = myCommand.ExecuteReader
            While mydr2.Read
                Dim kodecabang As String = IIf(IsDBNull(mydr2("branch")), "", mydr2("branch"))
                Dim NamaCabang As String = IIf(IsDBNull(mydr2("name")), "", mydr2("name"))
                Dim drBranch As DataRow = DtBra.NewRow
                drBranch(0) = NamaCabang
                drBranch(1) = kodecabang
                DtBra.Rows.Add(drBranch)
                ' ada counts the branches loaded, and it decides later whether the branch picker
                ' is shown at all.
                ada = ada + 1

            End While
            mydr2.Close()

            mySQL = "select `name` from `master_company`  where `code`=@code "
            myCommand = New MySqlCommand(mySQL, mySQLconnect)
            myCommand.Parameters.AddWithValue("@code", strocom)

            Dim mydr1 As MySqlDataReader = myCommand.ExecuteReader
            While mydr1.Read
                ' If several rows came back, the last one read wins. strcompany stays unchanged if
                ' no company matches.
                strcompany = IIf(IsDBNull(mydr1("name")), "", mydr1("name"))
            End While
            mydr1.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try

        ' The close runs after the Try, so it also happens when a query fails; in that case the
        ' tables may be only partly filled.
        mySQLconnect.Close()

        CboBra.DataSource = DtBra
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40

        CboPeriod.DataSource = DtPeriod
        CboPeriod.DisplayLayout.Bands(0).Columns(0).Width = 100
        CboPeriod.DisplayLayout.Bands(0).Columns(1).Width = 80
        CboPeriod.DisplayLayout.Bands(0).Columns(2).Width = 80
        ' The month number stays in the data for matching but is hidden from view.
        CboPeriod.DisplayLayout.Bands(0).Columns(3).Hidden = True

        Dim a As Integer
        For a = 0 To DtBra.Rows.Count - 1
            ' The branch is preselected by setting the combo text to the display name of the row
            ' whose code equals strgbra.
            If strgbra.Trim = DtBra.Rows(a).Item(1).ToString.Trim Then
                CboBra.Text = DtBra.Rows(a).Item(0)
                Exit For
            End If
        Next

        For b As Integer = 0 To DtPeriod.Rows.Count - 1
            TgAkhir = Now
            ' A row matches when its month number equals the current month and the first four
            ' characters of its label equal the current year. A label built from year Y always
            ' starts with Y, because the year is written first. If nothing matches, the period
            ' text is left unset.
            If TgAkhir.Month = DtPeriod.Rows(b).Item(3) And Now.Year = Microsoft.VisualBasic.Left(DtPeriod.Rows(b).Item(0), 4) Then
                CboPeriod.Text = DtPeriod.Rows(b).Item(0)
                Exit For
            End If
        Next

        ' With one branch or none there is nothing to choose, so the combo and its label are
        ' hidden.
        If ada > 1 Then
            CboBra.Visible = True
            Label1.Visible = True
        Else
            CboBra.Visible = False
            Label1.Visible = False
        End If

    End Sub


    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Toggles the filter box between collapsed (height 30) and expanded (height 122). The
        ' viewer's top padding moves to 44 or 130 so the report stays below the box, and the label
        ' shows "+" or "-" for the next action.
        If Me.UltraGroupBox1.Height = 30 Then
            Me.UltraGroupBox1.Height = 122
            Me.Lblmin.Text = "-"
            Me.CRptV.DockPadding.Top = 130
        Else
            Me.Lblmin.Text = "+"
            Me.UltraGroupBox1.Height = 30
            Me.CRptV.DockPadding.Top = 44
        End If
    End Sub

    Private Sub CboBra_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboBra.RowSelected
        ' Finds the code for the chosen display name. If no name matches, kd stays empty and the
        ' period query returns nothing.
        Dim kd As String = ""
        For Each dtr As DataRow In DtBra.Rows
            If CboBra.Text.Trim = dtr(0).ToString.Trim Then
                kd = dtr(1)
                Exit For
            End If
        Next

        Dim mySQLconnect As New MySqlConnection
        mySQLconnect = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)


        Dim Tahun As Integer = Now.Year
        Dim tahunLalu As Integer = Tahun - 1

        Try
            mySQLconnect.Open()

            ' The rows are cleared before the query runs, so a failing query leaves the period
            ' combo empty rather than showing the old branch's periods.
            DtPeriod.Rows.Clear()

            mySQL = "select `year`,`month`,`date_from`,`date_to` from `master_periode` where branch=@branch and (year=" & Tahun & " or year=" & tahunLalu & ") order by `year`,`month`"
            myCommand = New MySqlCommand(mySQL, mySQLconnect)
            ' Unlike Load, which uses strgbra, this query filters on the branch picked in the
            ' combo.
            myCommand.Parameters.AddWithValue("@branch", kd)

            Dim mydr As MySqlDataReader = myCommand.ExecuteReader
            While mydr.Read
                Dim bln As Integer = IIf(IsDBNull(mydr.GetInt16("month")), 0, mydr.GetInt16("month"))
                Dim thn As Integer = IIf(IsDBNull(mydr.GetInt16("year")), 0, mydr.GetInt16("year"))

                Dim drPeriod As DataRow = DtPeriod.NewRow
                drPeriod(0) = thn & "  " & Mid("Januari  Februari Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember ", (9 * (bln - 1)) + 1, 9)
                drPeriod(1) = mydr.GetDateTime("date_from")
                drPeriod(2) = mydr.GetDateTime("date_to")
                drPeriod(3) = bln
                DtPeriod.Rows.Add(drPeriod)

            End While
            
            mydr.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try

        mySQLconnect.Close()

    End Sub
 
 

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub


    Private Sub CboBra_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        ' Any key released in the branch combo moves focus to the period combo.
        CboPeriod.Focus()
    End Sub

    ''' <summary>
    ''' Builds the report in stages: region and branch rows with opening deposits, then period
    ''' deposit transactions, then previous-month purchases, then current-period purchases, and
    ''' finally the regional roll-up. Every stage locates its target row by comparing the trimmed,
    ''' lower-cased column 2. The roll-up groups rows by the key in column 22.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Dim mySQLconnect As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor

        Dim rpt As RptDepositSP
        Dim str As String = ""

        mySQLconnect = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)

        Dim ds As New DSLapPembelian

        Try
            mySQLconnect.Open()

            ' The start and end dates come from cells 1 and 2 of the period combo's active row.
            ' With no active row this throws, the Catch shows the message, and the report is still
            ' built from whatever the dataset holds.
            Dim dtAwal As Date = CboPeriod.ActiveRow.Cells(1).Value
            Dim dtAkhir As Date = CboPeriod.ActiveRow.Cells(2).Value


            Dim Qty, Bgks, pura, khit, djamin, sumbiaya, ppn, Dp, tot, Qty_pins, Qty_pma, Qty_dps As Decimal
            Dim myCom As MySqlCommand
            Dim myData As MySqlDataReader
            Dim Kode, KdBra, Nama, kdAcc As String
            Dim a As Integer = 0


            Dim decDiscP, decDiscH, linetotal, netsalesh, netsaleshd, mpkg, mpkgp, mpom As Decimal

            Dim product As String
            Dim drDep, drDepNew, drDepNew2, drDepNew3, drRows, drRows2, drRow, drTotal, drTotal2, drTotal3 As DataRow
            Dim strkd As String

            KdBra = ""
            ' The company name is repeated in column 0 of every row the report receives.
            str = "select `name` from master_company where `code`=@code"

            myCom = New MySqlCommand(str, mySQLconnect)
            myCom.Parameters.AddWithValue("@code", strocom)
            myData = myCom.ExecuteReader
            Dim strNarNamaCompany As String = ""

            While myData.Read
                strNarNamaCompany = IIf(IsDBNull(myData.Item("name")), "", myData.Item("name"))
            End While
            myData.Close()


            ' Each result row is one branch within a region. There is no filter, so every region
            ' and branch is listed no matter which period is chosen.
            str = "select a.`name`,b.`kd_branch`, b.`bbq_deposit`  from `master_region` a,`master_region_detail` b where a.`code`=b.`kd_region`"
            myCom = New MySqlCommand(str, mySQLconnect)
            myData = myCom.ExecuteReader
            ds.Tables("DtDepositSP").Clear()

            While myData.Read
                ' In this loop KdBra holds the region name and Nama holds the branch code, the
                ' reverse of what the names suggest elsewhere.
                KdBra = IIf(IsDBNull(myData.Item("name")), "", myData.Item("name"))
                Nama = IIf(IsDBNull(myData.Item("kd_branch")), "", myData.Item("kd_branch"))
                Dp = IIf(IsDBNull(myData.Item("bbq_deposit")), 0, myData.Item("bbq_deposit"))


                ' The first time a region name appears, it becomes a header row whose column 2 and
                ' column 22 both hold the region name. If rows already exist, a TOTAL row and a
                ' blank row are added first to close the previous region. Both copy column 22 from
                ' the last row, which is the previous region's key.
                Dim Crow As Boolean = True
                For Each dr As DataRow In ds.Tables("DtDepositSP").Rows
                    If dr(2).ToString.Trim.ToLower = KdBra.Trim.ToLower Then
                        Crow = False
                        Exit For
                    End If
                Next
                If Crow Then
                    If ds.Tables("DtDepositSP").Rows.Count > 0 Then
                        drRows = ds.Tables("DtDepositSP").NewRow
                        drRows(0) = strNarNamaCompany
                        drRows(1) = CboPeriod.Text
                        drRows(2) = "TOTAL"
                        drRows(22) = ds.Tables("DtDepositSP").Rows(ds.Tables("DtDepositSP").Rows.Count - 1).Item(22)
                        ds.Tables("DtDepositSP").Rows.Add(drRows)

                        drRows2 = ds.Tables("DtDepositSP").NewRow
                        drRows2(0) = strNarNamaCompany
                        drRows2(1) = CboPeriod.Text
                        drRows2(2) = ""
                        ' This copies from the TOTAL row just added, so the blank separator row
                        ' carries the same group key as that total.
                        drRows2(22) = ds.Tables("DtDepositSP").Rows(ds.Tables("DtDepositSP").Rows.Count - 1).Item(22)
                        ds.Tables("DtDepositSP").Rows.Add(drRows2)
                    End If

                    drDepNew3 = ds.Tables("DtDepositSP").NewRow
                    drDepNew3(0) = strNarNamaCompany
                    drDepNew3(1) = CboPeriod.Text
                    drDepNew3(2) = KdBra
                    drDepNew3(22) = KdBra
                    ds.Tables("DtDepositSP").Rows.Add(drDepNew3)
                End If

                ' A branch row is added only once. Its name is indented by five spaces for
                ' display, which the trimmed comparisons ignore. Column 3 starts from the branch's
                ' bbq_deposit, and column 22 holds the region as its group key.
                Dim Ccekada As Boolean = True
                For Each dbrDep As DataRow In ds.Tables("DtDepositSP").Rows
                    If dbrDep(2).ToString.Trim.ToLower = Nama.Trim.ToLower Then
                        Ccekada = False
                        Exit For
                    End If
                Next
                If Ccekada Then
                    drDepNew = ds.Tables("DtDepositSP").NewRow
                    drDepNew(0) = strNarNamaCompany
                    drDepNew(1) = CboPeriod.Text
                    drDepNew(2) = Space(5) & Nama
                    drDepNew(3) = drDepNew(3) + Dp
                    drDepNew(22) = KdBra
                    ds.Tables("DtDepositSP").Rows.Add(drDepNew)
                End If
            End While
            myData.Close()

            ' Closes the last region with its own TOTAL row. When the region query returned
            ' nothing, no TOTAL row is added.
            If ds.Tables("DtDepositSP").Rows.Count > 0 Then
                drDepNew3 = ds.Tables("DtDepositSP").NewRow
                drDepNew3(0) = strNarNamaCompany
                drDepNew3(1) = CboPeriod.Text
                drDepNew3(2) = "TOTAL"
                drDepNew3(22) = ds.Tables("DtDepositSP").Rows(ds.Tables("DtDepositSP").Rows.Count - 1).Item(22)
                ds.Tables("DtDepositSP").Rows.Add(drDepNew3)
            End If

            ' Deposit transactions dated within the chosen period are joined header to detail on
            ' branch and trno. The dates are formatted as yyyyMMdd inside the SQL text.
            str = "select a.`trno`,a.`trdate`,a.`jenis`,b.`kd_branch`,b.`qty`,b.`kebutuhan`,b.`pembayaran` from `trhdpstfa` a,`trddpstfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and (a.`trdate` between '" & dtAwal.ToString("yyyyMMdd") & "' and '" & dtAkhir.ToString("yyyyMMdd") & "') "
            myCom = New MySqlCommand(str, mySQLconnect)
            myData = myCom.ExecuteReader
            Dim jenis As String
            While myData.Read

                Nama = IIf(IsDBNull(myData.Item("kd_branch")), "", myData.Item("kd_branch"))
                jenis = IIf(IsDBNull(myData.Item("jenis")), "", myData.Item("jenis"))
                Dp = IIf(IsDBNull(myData.Item("qty")), 0, myData.Item("qty"))
                sumbiaya = IIf(IsDBNull(myData.Item("kebutuhan")), 0, myData.Item("kebutuhan"))
                tot = IIf(IsDBNull(myData.Item("pembayaran")), 0, myData.Item("pembayaran"))


                For Each dbr As DataRow In ds.Tables("DtDepositSP").Rows
                    If dbr(2).ToString.Trim.ToLower = Nama.Trim.ToLower Then
                        ' Type "1" adds its qty to column 3 on top of the opening deposit. Any
                        ' other type adds kebutuhan to column 12 and pembayaran to column 13. Only
                        ' the first row whose column 2 matches the branch code is updated.
                        If jenis = "1" Then
                            drTotal = dbr
                            drTotal(3) += Dp
                        Else
                            drTotal = dbr
                            drTotal(12) += sumbiaya
                            drTotal(13) += tot
                        End If
                        Exit For
                    End If
                Next
            End While
            myData.Close()

            ' This steps back one month from the period start. For a period starting in month 5 of
            ' year Y, that gives month 4 of Y. For month 1, it wraps to month 12 of Y-1.
            Dim tglbl As Integer = dtAwal.Month - 1
            Dim thnbl As Integer = dtAwal.Year
            If tglbl = 0 Then
                tglbl = 12
                thnbl = thnbl - 1
            End If


            ' The purchase queries filter on strgbra, not on the branch chosen in the combo.
            str = "select `trno`,`trdate`,`ppn_type`,`product`,`qty`,`price`,`disch`,`disc`,`line`,`po_no` from `mspofa` " & _
            " where `branch`=@branch and year(`trdate`)=" & thnbl & " and month(`trdate`)=" & tglbl

            myCom = New MySqlCommand(str, mySQLconnect)
            myCom.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myData = myCom.ExecuteReader
            Dim strpo As String
            While myData.Read
                strpo = IIf(IsDBNull(myData.Item("po_no")), "", myData.Item("po_no")).ToString.Trim
                ' Lines without a PO number are skipped entirely.
                If strpo <> "" Then
                    product = IIf(IsDBNull(myData.Item("product")), "", myData.Item("product"))
                    netsalesh = IIf(IsDBNull(myData.Item("price")), 0, myData.Item("price"))
                    decDiscH = IIf(IsDBNull(myData.Item("disch")), 0, myData.Item("disch"))
                    decDiscP = IIf(IsDBNull(myData.Item("disc")), 0, myData.Item("disc"))
                    Qty_pins = IIf(IsDBNull(myData.Item("qty")), 0, myData.Item("qty"))
                    KdBra = ""

                    ' The first four characters of the PO number pick which branch row receives
                    ' the line. A prefix not listed leaves KdBra empty, and the line is ignored.
                    Select Case Microsoft.VisualBasic.Left(strpo, 4).ToLower

                        Case "bd41"
                            KdBra = "smi"
                        Case "em09"
                            KdBra = "smi"
                        Case "em02"
                            KdBra = "ctr"
                        Case "em00"
                            KdBra = "bgr"
                        Case "em10"
                            KdBra = "cmn"
                        Case "pl31"
                            KdBra = "plb"
                        Case "pl92"
                            KdBra = "plb"
                        Case "pl91"
                            KdBra = "plb"
                        Case "pl90"
                            KdBra = "lht"
                        Case "pl32"
                            KdBra = "bkl"
                        Case "pl36"
                            KdBra = "lbl"
                        Case "em01"
                            KdBra = "bkl"
                    End Select

                    If Trim(KdBra) <> "" Then
                        ' The two discounts compound rather than add. For example, qty 10 at price
                        ' 1000 gives 10000. A 10% disc brings it to 9000, and a 5% disch then
                        ' brings it to 8550, not 8500.
                        linetotal = Qty_pins * netsalesh
                        If decDiscP > 0 Then
                            linetotal = linetotal - (linetotal * (decDiscP / 100))
                        End If
                        If decDiscH > 0 Then
                            linetotal = linetotal - (linetotal * (decDiscH / 100))
                        End If

                        For Each dbr As DataRow In ds.Tables("DtDepositSP").Rows
                            If dbr(2).ToString.Trim.ToLower = KdBra.Trim.ToLower Then
                                ' The product prefix picks the column pair for the previous month:
                                ' spso goes to 8/9, spm to 6/7, spi to 4/5 and sev to 10/11, each
                                ' as quantity then amount. Any other product prefix adds nothing.
                                If Microsoft.VisualBasic.Left(product, 4).ToLower = "spso" Then
                                    drTotal = dbr
                                    drTotal(8) += Qty_pins
                                    drTotal(9) += linetotal
                                Else
                                    Select Case Microsoft.VisualBasic.Left(product, 3).ToLower

                                        Case "spm"
                                            drTotal = dbr
                                            drTotal(6) += Qty_pins
                                            drTotal(7) += linetotal
                                        Case "spi"
                                            drTotal = dbr
                                            drTotal(4) += Qty_pins
                                            drTotal(5) += linetotal
                                        Case "sev"
                                            drTotal = dbr
                                            drTotal(10) += Qty_pins
                                            drTotal(11) += linetotal
                                    End Select
                                End If

                                Exit For
                            End If
                        Next
                    End If

                End If

            End While
            myData.Close()

            ' This repeats the previous-month pass over the chosen period itself. It writes to
            ' columns 14 to 21 in the same layout: spi 14/15, spm 16/17, spso 18/19 and sev 20/21.
            str = "select `trno`,`trdate`,`ppn_type`,`product`,`qty`,`price`,`disch`,`disc`,`line`,`po_no` from `mspofa`" & _
            " where `branch`=@branch and (`trdate` between '" & dtAwal.ToString("yyyyMMdd") & "' and '" & dtAkhir.ToString("yyyyMMdd") & "') "

            myCom = New MySqlCommand(str, mySQLconnect)
            myCom.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myData = myCom.ExecuteReader

            While myData.Read

                strpo = IIf(IsDBNull(myData.Item("po_no")), "", myData.Item("po_no")).ToString.Trim
                If strpo <> "" Then
                    product = IIf(IsDBNull(myData.Item("product")), "", myData.Item("product"))
                    netsalesh = IIf(IsDBNull(myData.Item("price")), 0, myData.Item("price"))
                    decDiscH = IIf(IsDBNull(myData.Item("disch")), 0, myData.Item("disch"))
                    decDiscP = IIf(IsDBNull(myData.Item("disc")), 0, myData.Item("disc"))
                    Qty_pins = IIf(IsDBNull(myData.Item("qty")), 0, myData.Item("qty"))
                    KdBra = ""

                    Select Case Microsoft.VisualBasic.Left(strpo, 4).ToLower

                        Case "bd41"
                            KdBra = "smi"
                        Case "em09"
                            KdBra = "smi"
                        Case "em02"
                            KdBra = "ctr"
                        Case "em00"
                            KdBra = "bgr"
                        Case "em10"
                            KdBra = "cmn"
                        Case "pl31"
                            KdBra = "plb"
                        Case "pl92"
                            KdBra = "plb"
                        Case "pl91"
                            KdBra = "plb"
                        Case "pl90"
                            KdBra = "lht"
                        Case "pl32"
                            KdBra = "bkl"
                        Case "pl36"
                            KdBra = "lbl"
                        Case "em01"
                            KdBra = "bkl"
                    End Select

                    If Trim(KdBra) <> "" Then
                        linetotal = Qty_pins * netsalesh
                        If decDiscP > 0 Then
                            linetotal = linetotal - (linetotal * (decDiscP / 100))
                        End If
                        If decDiscH > 0 Then
                            linetotal = linetotal - (linetotal * (decDiscH / 100))
                        End If

                        For Each dbr As DataRow In ds.Tables("DtDepositSP").Rows
                            If dbr(2).ToString.Trim.ToLower = KdBra.Trim.ToLower Then
                                ' Here the prefix is trimmed before comparing, so a product code
                                ' with leading spaces inside its first characters can still match.
                                If Microsoft.VisualBasic.Left(product, 4).Trim.ToLower = "spso" Then
                                    drTotal = dbr
                                    drTotal(18) += Qty_pins
                                    drTotal(19) += linetotal
                                Else
                                    Select Case Microsoft.VisualBasic.Left(product, 3).Trim.ToLower

                                        Case "spm"
                                            drTotal = dbr
                                            drTotal(16) += Qty_pins
                                            drTotal(17) += linetotal
                                        Case "spi"
                                            drTotal = dbr
                                            drTotal(14) += Qty_pins
                                            drTotal(15) += linetotal
                                        Case "sev"
                                            drTotal = dbr
                                            drTotal(20) += Qty_pins
                                            drTotal(21) += linetotal
                                    End Select
                                End If
                                Exit For
                            End If
                        Next
                    End If

                End If

            End While

            myData.Close()

            ' Each TOTAL row sums columns 3 to 21 over every row sharing its group key. TOTAL rows
            ' are skipped so that no total adds itself or another total. Rows updated during this
            ' loop are only TOTAL rows, so the source rows stay unchanged while they are summed.
            For Each dbr As DataRow In ds.Tables("DtDepositSP").Rows
                If dbr(2) = "TOTAL" Then
                    ' The filter matches on the column named group against this TOTAL row's column
                    ' 22. The result includes the region header and the blank separator row that
                    ' carry the same key.
                    Dim drTotNew() As DataRow = ds.Tables("DtDepositSP").Select("group='" & dbr(22) & "'", "group")
                    Dim a1 As Integer
                    For a1 = 0 To drTotNew.Length - 1
                        drTotal = drTotNew(a1)
                        If drTotal(2) <> "TOTAL" Then
                            dbr(3) += drTotal(3)
                            dbr(4) += drTotal(4)
                            dbr(5) += drTotal(5)
                            dbr(6) += drTotal(6)
                            dbr(7) += drTotal(7)
                            dbr(8) += drTotal(8)
                            dbr(9) += drTotal(9)
                            dbr(10) += drTotal(10)
                            dbr(11) += drTotal(11)
                            dbr(12) += drTotal(12)
                            dbr(13) += drTotal(13)
                            dbr(14) += drTotal(14)
                            dbr(15) += drTotal(15)
                            dbr(16) += drTotal(16)
                            dbr(17) += drTotal(17)
                            dbr(18) += drTotal(18)
                            dbr(19) += drTotal(19)
                            dbr(20) += drTotal(20)
                            dbr(21) += drTotal(21)
                        End If
                    Next
                End If
            Next


        Catch ex As Exception
            ' Any failure in the stages above stops the remaining stages, and the report then
            ' shows what was accumulated up to that point.
            MessageBox.Show("Error code " + ex.Message)
        End Try
        ' The connection is closed outside the Try, so it is released whether or not a stage
        ' failed.
        mySQLconnect.Close()

        rpt = New RptDepositSP

        ' The date part and the hours, minutes and seconds are zero-padded. For example,
        ' 9:05:07 prints as 090507.
        Dim strPrint As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & _
                                Microsoft.VisualBasic.Right("00" & Now.Month, 2) & _
                                Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & _
                                Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

        rpt.SetDataSource(ds)
        rpt.SetParameterValue("strprinted", strPrint)
        Me.CRptV.Visible = True
        ' A previous report object is disposed before it is replaced, unless it is the same object
        ' being assigned again.
        If Me.CRptV.ReportSource IsNot rpt AndAlso TypeOf Me.CRptV.ReportSource Is IDisposable Then DirectCast(Me.CRptV.ReportSource, IDisposable).Dispose()
        Me.CRptV.ReportSource = rpt
        ' Printing and exporting are offered only when intPrint is 1; any other value hides both
        ' buttons.
        If intPrint = 1 Then
            Me.CRptV.ShowPrintButton = True
            Me.CRptV.ShowExportButton = True
        Else
            Me.CRptV.ShowPrintButton = False
            Me.CRptV.ShowExportButton = False
        End If
        Me.Cursor = Cursors.Default

    End Sub
 
End Class
