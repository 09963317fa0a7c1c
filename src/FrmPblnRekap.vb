' Builds a recap of purchase receipts for one branch and date range and shows it in a report
' viewer. Loading the form fills in-memory lookup tables for branches, periods, suppliers and
' product groups from MySQL and binds them to the combo boxes. Choosing another branch refills the
' tables that depend on the branch. The preview button resolves the chosen branch and supplier
' codes, calls P_PO to rebuild the DtRekapBeli table in DSLapPembelian1, and then binds that
' dataset to one of two report layouts chosen by the radio buttons. P_PO reads the category code,
' product list and company name that the load and branch-change handlers leave in fields, so one
' of those handlers must run before it.
Imports MySql.Data.MySqlClient
Public Class FrmPblnRekap
    ''' <summary>
    ''' Its F_con result is used as the connection for every query on this form.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    ''' <summary>
    ''' Its F_formcode result becomes the prefix of every receipt number stored in the report rows.
    ''' </summary>
    Dim NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' mySQL and the myCommand field are reused by each lookup query in turn. strcompany,
    ''' strperiod, strkdcatcab and strCabang are set by the handlers and later copied into report
    ''' rows by P_PO or used there as filters.
    ''' </summary>
    Dim mySQL, strcompany, strperiod, strkdcatcab, strCabang As String
    Private myCommand As MySqlCommand
    ''' <summary>
    ''' Supplier category code read at load. Its value is concatenated into the load-time query for
    ''' DtBra1, while the branch-change handler passes strkdcatcab as a parameter instead.
    ''' </summary>
    Dim IntCatCab As Integer
    ''' <summary>
    ''' Report dataset shared with both layouts. P_PO clears and refills its DtRekapBeli table on
    ''' every preview.
    ''' </summary>
    Public DSLapPembelian1 As New DSLapPembelian

    ''' <summary>
    ''' Lookup tables whose columns are added in Load and read only by position, so the order in
    ''' which columns are added decides what each index means.
    ''' </summary>
    Dim DtGroup, DtBra, DtBra1, DtSup, DtSetItem, DtPeriod, DtSev As New DataTable
    ''' <summary>
    ''' Puts the cursor on the start date each time the form becomes active.
    ''' </summary>
    Private Sub FrmPblnRekap_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        DTPTgl1.Focus()
    End Sub
    ''' <summary>
    ''' Repeats the rights call and sizing from Load, so the form is sized again whenever it gets
    ''' focus. The width is capped at 900: a parent 1200 wide gives 900 by 504, and a parent 800
    ''' wide gives 800 by 504.
    ''' </summary>
    Private Sub FrmPblnRekap_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' The form must be an MDI child of FrmMain. Otherwise MyUserAkses is Nothing and reading
        ' Width throws.
        Dim MyUserAkses As FrmMain = Me.MdiParent
        Dim F As New NorneMexUser
        F.F_frmrights(strgrp, "lappblrekap")
        If MyUserAkses.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(MyUserAkses.Width, 504)
        End If
    End Sub
    ''' <summary>
    ''' Defines the lookup-table columns and fills the tables over one connection. It then binds the
    ''' tables to the combo boxes and preselects the user's branch and the current period.
    ''' </summary>
    Private Sub FrmPblnRekap_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MyUserAkses As FrmMain = Me.MdiParent
        Dim F As New NorneMexUser
        F.F_frmrights(strgrp, "lappblrekap")
        If MyUserAkses.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(MyUserAkses.Width, 504)
        End If
        ' The columns get captions but no ColumnName, so each DataTable generates default names
        ' when they are added. The code elsewhere reaches these columns only by index.
        Dim Col0 As New DataColumn
        Dim Col1 As New DataColumn
        Dim Col2 As New DataColumn
        Dim Col6 As New DataColumn
        Dim Col7 As New DataColumn
        Dim Col8 As New DataColumn
        Dim Col9 As New DataColumn
        Dim Col10 As New DataColumn
        Dim Col11 As New DataColumn
        Dim Col12 As New DataColumn
        Dim Col13 As New DataColumn
        Dim Col14 As New DataColumn
        Dim Col15 As New DataColumn
        Dim Col16 As New DataColumn
        Dim Col17 As New DataColumn
        Dim Col18 As New DataColumn
        Dim Col19 As New DataColumn

        Col0.Caption = "Kode"
        Col1.Caption = "Nama"
        Col2.Caption = "Nama"

        Col6.Caption = "product"
        Col7.Caption = "desc"

        Col8.Caption = "Bulan"
        Col9.Caption = "Dari Tgl"
        Col9.DataType = System.Type.GetType("System.DateTime")
        Col10.Caption = "S/d Tgl"
        Col10.DataType = System.Type.GetType("System.DateTime")
        Col11.Caption = "Kode"

        Col14.Caption = "Msisdn"
        Col15.Caption = "name"
        Col16.Caption = "harga"

        Col17.Caption = "Kode"
        Col18.Caption = "Nama"
        Col19.Caption = "Kode"
        Col12.Caption = "Nama"

        Col13.Caption = "Kode"

        ' Name is added before code, so DtBra holds the branch name at index 0 and the branch code
        ' at index 1. The combo display and the name-to-code lookups in the other handlers rely on
        ' this order.
        DtBra.Columns.Add(Col1)
        DtBra.Columns.Add(Col0)

        ' DtSetItem holds the group label at index 0, the description at 1 and the product code at
        ' 2. P_PO matches receipt products against index 2 and groups against index 0, whatever
        ' the captions say.
        DtSetItem.Columns.Add(Col2)
        DtSetItem.Columns.Add(Col6)
        DtSetItem.Columns.Add(Col7)

        ' DtPeriod holds the label at 0, the start date at 1, the end date at 2 and the month
        ' number at 3. The month number is hidden in the combo but is used to find the current
        ' period.
        DtPeriod.Columns.Add(Col8)
        DtPeriod.Columns.Add(Col9)
        DtPeriod.Columns.Add(Col10)
        DtPeriod.Columns.Add(Col11)

        DtSev.Columns.Add(Col14)
        DtSev.Columns.Add(Col15)
        DtSev.Columns.Add(Col16)

        ' DtSup keeps code before name, the reverse of DtBra1 below.
        DtSup.Columns.Add(Col17)
        DtSup.Columns.Add(Col18)

        ' DtBra1 holds the supplier name at index 0 and the code at index 1, the same order as
        ' DtBra, so BtnPreview can match CboBra1.Text against index 0 and take the code from index
        ' 1.
        DtBra1.Columns.Add(Col19)
        DtBra1.Columns.Add(Col12)

        ' A single column of distinct group labels shown in CBoProd.
        DtGroup.Columns.Add(Col13)

        Dim MyConn As New MySqlConnection
        MyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' Counts the branches in the user's group. The count decides later whether the branch
        ' combo is shown at all.
        Dim Cntb As Int16 = 0
        Dim Year As Integer = Now.Year
        ' Only periods of the current and the previous calendar year are offered.
        Dim Year1 As Integer = Year - 1
        Try
            MyConn.Open()
            IntCatCab = 0
            ' If several master_setup rows match, the loop keeps the last value. If none match,
            ' IntCatCab stays 0.
            MySQL = "select `kode_category_supplier_cabang` from master_setup where `branch`=@branch "
            myCommand = New MySqlCommand(MySQL, MyConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim DrTmp0 As MySqlDataReader
            DrTmp0 = myCommand.ExecuteReader
            Do While DrTmp0.Read
                IntCatCab = IIf(IsDBNull(DrTmp0.GetInt32("kode_category_supplier_cabang")) = True, 0, DrTmp0.GetInt32("kode_category_supplier_cabang"))
            Loop
            DrTmp0.Close()

            ' The two years are integers concatenated into the SQL, while the branch is passed as
            ' a parameter. Sorting by year and then month keeps the combo in time order.
            mySQL = "select `year`,`month`,`date_from`,`date_to` from `master_periode` where branch=@branch and (" & "year=" & Year & " or year=" & Year1 & ") order by `year`,`month`"
            myCommand = New MySqlCommand(mySQL, MyConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim DrTmp1 As MySqlDataReader
            DrTmp1 = myCommand.ExecuteReader
            Do While DrTmp1.Read
                Dim Intmonth As Integer
                Dim Intyear As Integer
                Intmonth = IIf(IsDBNull(DrTmp1.GetInt16("month")) = True, 0, DrTmp1.GetInt16("month"))
                Intyear = IIf(IsDBNull(DrTmp1.GetInt16("year")) = True, 0, DrTmp1.GetInt16("year"))
                Dim RowTmp As DataRow = DtPeriod.NewRow
                ' Month names sit in nine-character slots, so month n starts at 9*(n-1)+1. Month 3
                ' gives a start of 19, which picks the slot holding Maret with its trailing
                ' padding. The label is the year, two spaces, then that slot, which is why later
                ' code reads the year back with Left(label, 4).
                RowTmp(0) = Intyear & "  " & Mid("Januari  Februari Maret    April    Mei      Juni     Juli     Agustus  September" & _
                       "Oktober  November Desember ", 9 * (Intmonth - 1) + 1, 9)
                RowTmp(1) = DrTmp1.GetDateTime("date_from")
                RowTmp(2) = DrTmp1.GetDateTime("date_to")
                RowTmp(3) = Intmonth
                DtPeriod.Rows.Add(RowTmp)
            Loop
            DrTmp1.Close()

            ' Grouping by branch keeps one row per branch even if the join would repeat it.
            ' Branches are ordered by code, not by name.
            mySQL = "select b.`name`, a.`branch` from `master_group_branch` a,`master_branch` b where a.`branch`=b.`code` and a.`group`=@group group by " & "a.`branch` order by a.`branch`"
            myCommand = New MySqlCommand(mySQL, MyConn)
            myCommand.Parameters.AddWithValue("@group", strgrp)
            Dim DrTmp11 As MySqlDataReader
            DrTmp11 = myCommand.ExecuteReader
            Do While DrTmp11.Read
                Dim StrBranch As String
                Dim strValuecom As String
                Dim RowTmp As DataRow
                StrBranch = IIf(IsDBNull(DrTmp11.Item("branch")) = True, "", DrTmp11.Item("branch"))
                strValuecom = IIf(IsDBNull(DrTmp11.Item("name")) = True, "", DrTmp11.Item("name"))

                RowTmp = DtBra.NewRow
                RowTmp(0) = strValuecom
                RowTmp(1) = StrBranch
                DtBra.Rows.Add(RowTmp)
                ' Cntb counts only the rows actually read, so an error part-way through leaves a
                ' smaller count.
                Cntb = Cntb + 1
            Loop
            DrTmp11.Close()

            mySQL = "select name, code from master_supplier where `branch`=@branch order by name"
            myCommand = New MySqlCommand(mySQL, MyConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim DrTmp3 As MySqlDataReader
            DrTmp3 = myCommand.ExecuteReader
            Do While DrTmp3.Read
                Dim strcode As String
                Dim strname As String
                strcode = IIf(IsDBNull(DrTmp3.Item("code")) = True, "", DrTmp3.Item("code"))
                strname = IIf(IsDBNull(DrTmp3.Item("name")) = True, "", DrTmp3.Item("name"))

                Dim RowTmp As DataRow = DtSup.NewRow
                RowTmp(0) = strcode
                RowTmp(1) = strname
                DtSup.Rows.Add(RowTmp)
            Loop
            DrTmp3.Close()
            ' The same supplier list narrowed to the branch's supplier category. These rows back
            ' CboBra1, which is used only with the second report type.
            mySQL = "select name, code from master_supplier where `branch`=@branch and `category`=" & IntCatCab & " order by name"
            myCommand = New MySqlCommand(mySQL, MyConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim DrTmp30 As MySqlDataReader
            DrTmp30 = myCommand.ExecuteReader
            Do While DrTmp30.Read
                Dim strcode As String
                Dim strname As String
                strcode = IIf(IsDBNull(DrTmp30.Item("code")) = True, "", DrTmp30.Item("code"))
                strname = IIf(IsDBNull(DrTmp30.Item("name")) = True, "", DrTmp30.Item("name"))

                Dim RowTmp As DataRow = DtBra1.NewRow
                RowTmp(0) = strname
                RowTmp(1) = strcode
                DtBra1.Rows.Add(RowTmp)
            Loop
            DrTmp30.Close()

            ' Company name written into every report row. If no company row matches, strcompany
            ' keeps any earlier value.
            mySQL = "select `name` from `master_company`  where `code`=@code "
            myCommand = New MySqlCommand(mySQL, MyConn)
            myCommand.Parameters.AddWithValue("@code", strocom)
            Dim DrTmp5 As MySqlDataReader
            DrTmp5 = myCommand.ExecuteReader
            Do While DrTmp5.Read
                strcompany = IIf(IsDBNull(DrTmp5.Item("name")) = True, "", DrTmp5.Item("name"))
            Loop
            DrTmp5.Close()

            ' Reads the same setting as IntCatCab but keeps it as text, with "0" when the column
            ' is null. P_PO passes this string as its @category parameter.
            mySQL = "select `kode_category_supplier_cabang` from `master_setup`  where `branch`=@branch "
            myCommand = New MySqlCommand(mySQL, MyConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim DrTmp7 As MySqlDataReader
            DrTmp7 = myCommand.ExecuteReader
            Do While DrTmp7.Read
                strkdcatcab = IIf(IsDBNull(DrTmp7.Item("kode_category_supplier_cabang")) = True, "0", DrTmp7.Item("kode_category_supplier_cabang"))
            Loop
            DrTmp7.Close()

            ' Inner joins to the category and type tables drop any product whose category or type
            ' has no master row. Sorting by category, type and product fixes the order of products
            ' inside each group, and that order becomes the order of product slots in a report
            ' row.
            mySQL = "select a.`product`,a.`desc`,b.`name` as `ctg`,c.`name` as `tip` from master_product a, master_product_category" & _
                     " b, master_product_tipe c where a.category=b.code and a.tipe=c.code order by `ctg`,`tip`,a.`product`"
            myCommand = New MySqlCommand(mySQL, MyConn)
            Dim DrTmp13 As MySqlDataReader
            DrTmp13 = myCommand.ExecuteReader
            Do While DrTmp13.Read
                Dim strdecs, strprods, strGroups, strtipes, strGroup, strds As String
                Dim blnxGroup As Boolean
                strdecs = IIf(IsDBNull(DrTmp13.Item("desc")) = True, "", DrTmp13.Item("desc"))
                strprods = IIf(IsDBNull(DrTmp13.Item("product")) = True, "", DrTmp13.Item("product"))
                strGroups = IIf(IsDBNull(DrTmp13.Item("ctg")) = True, "", DrTmp13.Item("ctg"))
                strtipes = IIf(IsDBNull(DrTmp13.Item("tip")) = True, "", DrTmp13.Item("tip"))

                ' Voucher products are grouped by type instead of category. DtSetItem gets the
                ' bare type name, while DtGroup gets "Voucher " plus that type. P_PO strips
                ' "Voucher" from the chosen CBoProd text so the two agree again. The test ignores
                ' case, but the prefix written is always "Voucher".
                If strGroups.ToLower = "voucher" Then
                    strGroup = strtipes
                    strds = "Voucher " & strtipes
                Else
                    strGroup = strGroups
                    strds = strGroups
                End If

                Dim RowTmp As DataRow = DtSetItem.NewRow
                RowTmp(0) = strGroup
                RowTmp(1) = strdecs
                RowTmp(2) = strprods
                DtSetItem.Rows.Add(RowTmp)

                ' A linear search keeps DtGroup free of duplicates. Because rows arrive sorted by
                ' category and type, the labels appear in that order.
                blnxGroup = False
                For Each row As DataRow In DtGroup.Rows
                    If row(0).ToString.Trim = strds Then
                        blnxGroup = True
                        Exit For
                    End If
                Next

                If Not (blnxGroup) Then
                    Dim RowTmp1 As DataRow = DtGroup.NewRow
                    RowTmp1(0) = strds
                    DtGroup.Rows.Add(RowTmp1)
                End If
            Loop
            DrTmp13.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        MyConn.Close()
        ' Binding happens after the connection closes. A table that failed to fill is still bound,
        ' and it may be empty.
        CboBra.DataSource = DtBra
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40

        CboBra1.DataSource = DtBra1
        CboBra1.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra1.DisplayLayout.Bands(0).Columns(1).Width = 40

        CboPeriod.DataSource = DtPeriod
        CboPeriod.DisplayLayout.Bands(0).Columns(0).Width = 100
        CboPeriod.DisplayLayout.Bands(0).Columns(1).Width = 80
        CboPeriod.DisplayLayout.Bands(0).Columns(2).Width = 80
        ' The month number stays in the table for lookups but is hidden from the drop-down.
        CboPeriod.DisplayLayout.Bands(0).Columns(3).Hidden = True

        CBoProd.DataSource = DtGroup
        CBoProd.DisplayLayout.Bands(0).Columns(0).Width = 250

        Dim i, j As Integer
        ' Selects the user's branch strgbra by setting the combo text to that branch's name. Codes
        ' are compared after trimming both sides.
        For i = 0 To DtBra.Rows.Count - 1
            If strgbra.Trim = DtBra.Rows(i).Item(1).ToString.Trim Then
                CboBra.Text = DtBra.Rows(i).Item(0)
                Exit For
            End If
        Next
        For j = 0 To DtPeriod.Rows.Count - 1
            ' Preselects the row for the current month and year and copies its dates into the
            ' pickers. Left(label, 4) relies on the label starting with a four-digit year. If no
            ' row matches, the pickers keep their previous values.
            If Now.Month = DtPeriod.Rows(j).Item(3) And Now.Year = Strings.Left(DtPeriod.Rows(j).Item(0), 4) Then
                CboPeriod.Text = DtPeriod.Rows(j).Item(0)
                DTPTgl1.Value = DtPeriod.Rows(j).Item(1)
                DTPTgl2.Value = DtPeriod.Rows(j).Item(2)
                Exit For
            End If
        Next

        ' With only one branch, the combo and its label are hidden. BtnPreview then skips branch
        ' validation and uses strgbra directly.
        If Cntb > 1 Then
            CboBra.Visible = True
            Label1.Visible = True
        Else
            CboBra.Visible = False
            Label1.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Toggles the filter box between collapsed (height 30) and expanded (height 122). The viewer's
    ''' top padding moves to 44 or 130 so the viewer stays below the box, and the label shows + when
    ''' collapsed and - when expanded.
    ''' </summary>
    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 122
            Lblmin.Text = "-"
            Me.CRptV.DockPadding.Top = 130

        Else
            Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            Me.CRptV.DockPadding.Top = 44
        End If
    End Sub
    ''' <summary>
    ''' The release of any key, not only Enter, moves focus on. The chain runs branch, start date,
    ''' end date, preview button.
    ''' </summary>
    Private Sub CboBra_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        DTPTgl1.Focus()
    End Sub
    Private Sub DTPTgl1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl1.KeyUp
        DTPTgl2.Focus()
    End Sub
    Private Sub DTPTgl2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl2.KeyUp
        BtnPreview.Focus()
    End Sub

    ''' <summary>
    ''' Copies the period's date_from and date_to cells into the pickers. P_PO reads only the
    ''' pickers, so the user can still adjust the range after picking a period.
    ''' </summary>
    Private Sub CboPeriod_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboPeriod.RowSelected
        DTPTgl1.Value = CboPeriod.ActiveRow.Cells(1).Value
        DTPTgl2.Value = CboPeriod.ActiveRow.Cells(2).Value
    End Sub
    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Maps the chosen branch name back to its code. It then reloads periods, suppliers, the
    ''' category code and the category's suppliers for that branch, and preselects the current
    ''' period again. Nothing is reloaded when the text matches no branch name.
    ''' </summary>
    Private Sub CboBra_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboBra.RowSelected

        Dim StrBranch As String = ""
        Dim i As Integer
        ' Matched by trimmed display name, so if two branches share a name the first one wins.
        For Each row As DataRow In DtBra.Rows
            If CboBra.Text.Trim = row(0).ToString.Trim Then
                StrBranch = row(1)
                Exit For
            End If
        Next

        If Not (StrBranch.Trim = "") Then
            Dim MyConn As New MySqlConnection
            MyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Dim Year As Integer = Now.Year
            Dim Year1 As Integer = Year - 1
            Try
                MyConn.Open()

                mySQL = "select `year`,`month`,`date_from`,`date_to` from `master_periode` where branch=@branch and (" & "year=" & Year & " or year=" & Year1 & ") order by `year`,`month`"
                myCommand = New MySqlCommand(mySQL, MyConn)
                myCommand.Parameters.AddWithValue("@branch", StrBranch)
                Dim DrTmp1 As MySqlDataReader
                DrTmp1 = myCommand.ExecuteReader
                ' Rows are cleared only after the reader opens. A query that fails to execute
                ' therefore leaves the previous periods in place.
                DtPeriod.Rows.Clear()
                Do While DrTmp1.Read
                    Dim Intmonth As Integer
                    Dim Intyear As Integer
                    Intmonth = IIf(IsDBNull(DrTmp1.GetInt16("month")) = True, 0, DrTmp1.GetInt16("month"))
                    Intyear = IIf(IsDBNull(DrTmp1.GetInt16("year")) = True, 0, DrTmp1.GetInt16("year"))
                    Dim RowTmp As DataRow = DtPeriod.NewRow
                    RowTmp(0) = Intyear & "  " & Mid("Januari  Februari Maret    April    Mei      Juni     Juli     Agustus  September" & _
                           "Oktober  November Desember ", 9 * (Intmonth - 1) + 1, 9)
                    RowTmp(1) = DrTmp1.GetDateTime("date_from")
                    RowTmp(2) = DrTmp1.GetDateTime("date_to")
                    RowTmp(3) = Intmonth
                    DtPeriod.Rows.Add(RowTmp)
                Loop
                DrTmp1.Close()

                ' Cleared before the query runs, so a failure here leaves DtSup empty rather than
                ' stale.
                DtSup.Rows.Clear()
                mySQL = "select name, code from master_supplier where `branch`=@branch order by name"
                myCommand = New MySqlCommand(mySQL, MyConn)
                myCommand.Parameters.AddWithValue("@branch", StrBranch)
                Dim DrTmp3 As MySqlDataReader
                DrTmp3 = myCommand.ExecuteReader
                Do While DrTmp3.Read
                    Dim strcode As String
                    Dim strname As String
                    strcode = IIf(IsDBNull(DrTmp3.Item("code")) = True, "", DrTmp3.Item("code"))
                    strname = IIf(IsDBNull(DrTmp3.Item("name")) = True, "", DrTmp3.Item("name"))

                    Dim RowTmp As DataRow = DtSup.NewRow
                    RowTmp(0) = strcode
                    RowTmp(1) = strname
                    DtSup.Rows.Add(RowTmp)
                Loop
                DrTmp3.Close()

                ' Must run before the DtBra1 query below, which filters on strkdcatcab. It also
                ' changes the category P_PO will use. If the branch has no setup row, the previous
                ' branch's code is kept.
                mySQL = "select `kode_category_supplier_cabang` from `master_setup` where `branch`=@branch "
                myCommand = New MySqlCommand(mySQL, MyConn)
                myCommand.Parameters.AddWithValue("@branch", StrBranch)
                Dim DrTmp7 As MySqlDataReader
                DrTmp7 = myCommand.ExecuteReader
                Do While DrTmp7.Read
                    strkdcatcab = IIf(IsDBNull(DrTmp7.Item("kode_category_supplier_cabang")) = True, "0", DrTmp7.Item("kode_category_supplier_cabang"))
                Loop
                DrTmp7.Close()

                ' Cleared before the reload, so a failure from here on leaves CboBra1 with no
                ' suppliers.
                DtBra1.Rows.Clear()
                ' Unlike the load-time query, the category is passed as a parameter here.
                mySQL = "select name, code from master_supplier where `branch`=@branch and `category`=@category order by name"
                myCommand = New MySqlCommand(mySQL, MyConn)
                myCommand.Parameters.AddWithValue("@branch", StrBranch)
                myCommand.Parameters.AddWithValue("@category", strkdcatcab)
                Dim DrTmp30 As MySqlDataReader
                DrTmp30 = myCommand.ExecuteReader
                Do While DrTmp30.Read
                    Dim strcode As String
                    Dim strname As String
                    strcode = IIf(IsDBNull(DrTmp30.Item("code")) = True, "", DrTmp30.Item("code"))
                    strname = IIf(IsDBNull(DrTmp30.Item("name")) = True, "", DrTmp30.Item("name"))

                    Dim RowTmp As DataRow = DtBra1.NewRow
                    RowTmp(0) = strname
                    RowTmp(1) = strcode
                    DtBra1.Rows.Add(RowTmp)
                Loop
                DrTmp30.Close()

                ' Same current-period search as in Load, run against the reloaded periods.
                For i = 0 To DtPeriod.Rows.Count - 1
                    If Now.Month = DtPeriod.Rows(i).Item(3) And Now.Year = Strings.Left(DtPeriod.Rows(i).Item(0), 4) Then
                        CboPeriod.Text = DtPeriod.Rows(i).Item(0)
                        DTPTgl1.Value = DtPeriod.Rows(i).Item(1)
                        DTPTgl2.Value = DtPeriod.Rows(i).Item(2)
                        Exit For
                    End If
                Next
            Catch ex As Exception
                MessageBox.Show("Error Code " & ex.Message)
            End Try
            MyConn.Close()
        End If
        ' Rebinds CboBra1 and resets the widths. This runs even when no branch matched, and then
        ' rebinds the unchanged table.
        CboBra1.DataSource = DtBra1
        CboBra1.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra1.DisplayLayout.Bands(0).Columns(1).Width = 50
    End Sub

    ''' <summary>
    ''' Validates the branch, resolves the branch and supplier codes, and builds the period caption.
    ''' It then rebuilds the report data through P_PO and shows the layout for the chosen report
    ''' type.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Dim strdate1 As String
        Dim strdate2 As String
        Me.Cursor = Cursors.WaitCursor
        ' Defaults to the user's own branch, which is used as is when the branch combo is hidden.
        Dim StrBranch As String = strgbra

        ' The empty check applies only while the combo is visible. The cursor is restored before
        ' leaving, because the wait cursor was set above.
        If CboBra.Visible And CboBra.Text = "" Then
            ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong")
            CboBra.Focus()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Converts the shown branch name to its code using DtBra. If the name matches nothing,
        ' strgbra stays in use.
        If CboBra.Visible Then
            For Each row As DataRow In DtBra.Rows
                If CboBra.Text.Trim = row(0).ToString.Trim Then
                    StrBranch = row(1)
                    Exit For
                End If
            Next
        End If

        ' Reset on every preview, so a supplier from an earlier run is not reused with the first
        ' report type or with an empty supplier box.
        strCabang = ""
        If (Not (CboBra1.Text = "")) And RbtnJenis2.Checked Then
            strCabang = ""
            For Each row As DataRow In DtBra1.Rows
                ' Compares the exact, untrimmed name with DtBra1 index 0 and takes the code from
                ' index 1. If nothing matches, strCabang stays empty and P_PO adds no supplier
                ' filter.
                If CboBra1.Text = row(0) Then
                    strCabang = row(1)
                    Exit For
                End If
            Next
        End If

        Dim Prod12 As String = ""

        strdate1 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        strdate2 = DTPTgl2.Value.ToString("yyyy-MM-dd")

        ' The caption is both picker dates as day-month-year joined by " s/d ". When a supplier is
        ' chosen, its name follows in parentheses. P_PO copies this caption into every report row
        ' it creates.
        If strCabang = "" Then
            Me.strperiod = DTPTgl1.Value.ToString("dd-MM-yyyy") & " s/d " & DTPTgl2.Value.ToString("dd-MM-yyyy")
        Else
            Me.strperiod = DTPTgl1.Value.ToString("dd-MM-yyyy") & " s/d " & DTPTgl2.Value.ToString("dd-MM-yyyy") & " ( " & CboBra1.Text & " ) "
        End If
        ' Must run before the report is bound, because it refills DSLapPembelian1.
        P_PO(StrBranch)

        If RbtnJenis1.Checked Then
            Dim RepObj As New RPTPblnRekap
            Dim strprint As String
            ' The stamp is the upper-cased user, the date and the time. Right("00" & n, 2)
            ' zero-pads each part, so month 7 becomes "007" and then "07", and the whole reads
            ' USER\yyyyMMdd\HHmmss.
            strprint = "Printed by: " & strusr.ToUpper.Trim & "\" & _
            Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & _
             Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

            RepObj.SetDataSource(DSLapPembelian1)
            RepObj.SetParameterValue("strprinted", strprint)

            CRptV.Visible = True
            ' Disposes the report currently in the viewer before the new one replaces it, so
            ' repeated previews do not keep old report objects alive.
            If CRptV.ReportSource IsNot RepObj AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = RepObj

            ' Print and export buttons appear only when the global intPrint equals 1.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If

        End If
        ' The same steps with the RPTPblnRekap1 layout, which is used for the supplier-category
        ' report.
        If RbtnJenis2.Checked Then
            Dim RepObj As New RPTPblnRekap1
            Dim strprint As String
            strprint = "Printed by: " & strusr.ToUpper.Trim & "\" & _
            Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & _
             Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

            RepObj.SetDataSource(DSLapPembelian1)
            RepObj.SetParameterValue("strprinted", strprint)

            CRptV.Visible = True
            If CRptV.ReportSource IsNot RepObj AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = RepObj

            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The supplier picker is needed only for the second report type, which can filter on one
    ''' supplier.
    ''' </summary>
    Private Sub RbtnJenis2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtnJenis2.CheckedChanged
        Label5.Visible = True
        CboBra1.Visible = True
    End Sub

    Private Sub RbtnJenis1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtnJenis1.CheckedChanged
        Label5.Visible = False
        CboBra1.Visible = False
    End Sub
    ''' <summary>
    ''' Rebuilds DtRekapBeli for one branch and the date range in the pickers. Depending on the
    ''' group chosen in CBoProd, it reads goods receipts with jenis_srn '1', airtime receipts, and
    ''' goods receipts with jenis_srn '2'. Each receipt line is either added into an existing report
    ''' row for the same PO, delivery note and receipt number, or starts a new row that lays out
    ''' every product of its group in three-cell slots.
    ''' </summary>
    Public Sub P_PO(ByVal strbranch As String)
        Dim MyConn As New MySqlConnection
        MyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim myCommand As MySqlCommand
        ' Dates are passed as yyyy-MM-dd strings, and BETWEEN includes both end dates.
        Dim strdate1 As String = DTPTgl1.Value.ToString("yyyy-MM-dd")
        Dim strdate2 As String = DTPTgl2.Value.ToString("yyyy-MM-dd")
        Dim datFTr1, datFTr2 As Date
        Dim rownopo, rownosj, rowproduct, GroupP, strvquery As String
        Dim rowtipe, rowsales As String
        Dim Blnx As Boolean

        Dim Kelprods As String = ""
        Dim Forms1, Forms2 As String
        ' Removing "Voucher" turns a DtGroup label such as "Voucher X" into the type name X stored
        ' in DtSetItem index 0. Other labels pass through unchanged. Replace is case-sensitive and
        ' removes every occurrence.
        If Not (CBoProd.Text.Trim = "") Then
            Kelprods = CBoProd.Text.Replace("Voucher", "").Trim
        End If

        Try
        MyConn.Open()
        ' Receipt numbers from this query are stored as this code, a dot and the trno.
        Forms2 = NorneMexTra1.F_formcode("WPB")
        strvquery = ""
        ' Cleared first so that each call rebuilds the report rows from nothing.
        DSLapPembelian1.Tables("DtRekapBeli").Rows.Clear()
        ' Runs for any group other than SEV, including no group at all.
        If Not (Kelprods = "SEV") Or Kelprods.Trim = "" Then
            If RbtnJenis1.Checked = True Then
                ' First report type: goods receipts of type 001 or 012 with jenis_srn '1', joined
                ' to their PO lines through ref_no and product. Only suppliers outside the
                ' branch's category are included.
                strvquery = "select a.`trno`,a.`trdate`,d.`po_no`,a.`sjno`,a.`cd_from`,e.`name`,b.`product`,b.`qty`,c.`price`,c.`disc` as `discd`,d.`disc`,d.`trdate` as `trdatepo`,d.`ppn_type` " & _
                    "from trhsrnfa a,trdsrnfa b,trdpofa c,trhpofa d,master_supplier e where " & _
                     " a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND " & _
                    "a.`trno`=b.`trno` AND a.`ref_no`=c.`trno` AND a.`branch`=d.`branch` AND a.`branch`=e.`branch` AND " & _
                    "c.`trno`=d.`trno`  AND b.`product`=c.`product` AND a.`cd_from`=e.`code` AND (a.`type`='001' or a.`type`='012') AND " & _
                    "a.`jenis_srn`='1' AND a.`branch`=@branch " & _
                    " AND (a.`trdate` BETWEEN @date1 AND @date2) " & _
                    "AND e.`category`<>@category order by a.`trdate`,a.`trno`"

            End If
            If RbtnJenis2.Checked = True Then
                ' Second report type: the same join, limited to suppliers inside the branch's
                ' category and, when one was chosen, to that single supplier.
                strvquery = "select a.`trno`,a.`trdate`,d.`po_no`,a.`sjno`,a.`cd_from`,e.`name`,b.`product`,b.`qty`,c.`price`,c.`disc` as `discd`,d.`disc`,d.`trdate` as `trdatepo`,d.`ppn_type` " & _
                            "from trhsrnfa a,trdsrnfa b,trdpofa c,trhpofa d,master_supplier e where " & _
                             " a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND " & _
                            "a.`trno`=b.`trno` AND a.`ref_no`=c.`trno` AND a.`branch`=d.`branch` AND a.`branch`=e.`branch` AND " & _
                            "c.`trno`=d.`trno`  AND b.`product`=c.`product` AND a.`cd_from`=e.`code` AND (a.`type`='001' or a.`type`='012') AND " & _
                            "a.`jenis_srn`='1' AND a.`branch`=@branch " & _
                            " AND (a.`trdate` BETWEEN @date1 AND @date2) AND e.`category`=@category"
                If Not (strCabang = "") Then
                    strvquery = strvquery & " and a.`cd_from`=@cabang"
                End If
                strvquery = strvquery & " order by a.`trdate`,a.`trno`"
            End If

            myCommand = New MySqlCommand(strvquery, MyConn)
            myCommand.Parameters.AddWithValue("@branch", strbranch)
            myCommand.Parameters.AddWithValue("@date1", strdate1)
            myCommand.Parameters.AddWithValue("@date2", strdate2)
            myCommand.Parameters.AddWithValue("@category", strkdcatcab)
            ' @cabang is always supplied, and only the query variants that contain the placeholder
            ' use it.
            myCommand.Parameters.AddWithValue("@cabang", strCabang)
            Dim Drsv As MySqlDataReader
            Drsv = myCommand.ExecuteReader
            Do While Drsv.Read
                Dim DecQty, NetPO, DiscB, DiscD, PriceP As Decimal
                Forms1 = Forms2 & "." & IIf(IsDBNull(Drsv("trno")) = True, "", Drsv("trno"))
                rownosj = IIf(IsDBNull(Drsv("sjno")) = True, "", Drsv("sjno"))
                rownopo = IIf(IsDBNull(Drsv("po_no")) = True, "", Drsv("po_no"))
                datFTr1 = Drsv.GetDateTime("trdate")
                datFTr2 = Drsv.GetDateTime("trdatepo")
                rowproduct = IIf(IsDBNull(Drsv("product")) = True, "", Drsv("product"))
                DecQty = IIf(IsDBNull(Drsv.GetDecimal("qty")) = True, 0, Drsv.GetDecimal("qty"))
                DiscB = IIf(IsDBNull(Drsv.GetDecimal("disc")) = True, 0, Drsv.GetDecimal("disc"))
                DiscD = IIf(IsDBNull(Drsv.GetDecimal("discd")) = True, 0, Drsv.GetDecimal("discd"))
                PriceP = IIf(IsDBNull(Drsv.GetDecimal("price")) = True, 0, Drsv.GetDecimal("price"))
                rowsales = IIf(IsDBNull(Drsv.Item("name")) = True, "", Drsv.Item("name"))
                rowtipe = IIf(IsDBNull(Drsv.Item("ppn_type")) = True, "", Drsv.Item("ppn_type"))

                GroupP = ""

                ' Line discount first, then header discount on what remains. For a quantity of 10
                ' at price 5000 with a line discount of 10, 50000 minus 5000 gives 45000. A header
                ' discount of 5 then takes 2250 off, leaving 42750.
                NetPO = DecQty * PriceP - ((DecQty * PriceP) * (DiscD / 100))
                If DiscB > 0 Then
                    NetPO = NetPO - ((DiscB / 100) * NetPO)
                End If
                ' Dividing by 1.1 removes a 10 percent markup, so 42750 becomes about 38863.64.
                If rowtipe = "2" Then    'netPO exclude
                    NetPO = NetPO / 1.1
                End If

                ' Finds the product's group label. A product missing from DtSetItem keeps an empty
                ' group.
                For Each row As DataRow In DtSetItem.Rows
                    If row(2).ToString.Trim = rowproduct Then
                        GroupP = row(0)
                        Exit For
                    End If
                Next
                Blnx = False
                ' When a group is chosen, lines from other groups set Blnx, which skips both the
                ' merge step and the new-row step.
                If Not (Kelprods.Trim = "") Then
                    If Not (Kelprods.Trim = GroupP.Trim) Then
                        Blnx = True
                    End If
                End If
                If Not (Blnx) Then
                    ' Looks for a report row with the same PO, delivery note and receipt. From
                    ' index 8 onward, it scans for a cell equal to the product code. The next two
                    ' cells are that product's quantity and net, and they receive this line's
                    ' amounts. Single quotes in the PO number are doubled so the filter parses.
                    For Each myrow2 As DataRow In DSLapPembelian1.Tables("DtRekapBeli").Select("nopo='" & rownopo.Trim.Replace("'", "''") & "' and nosj='" & rownosj.Trim & "' and nosrn='" & Forms1.Trim & "'", "nopo,nosj,nosrn")
                        For i As Integer = 8 To DSLapPembelian1.Tables("DtRekapBeli").Columns.Count - 1
                            If myrow2(i).ToString.Trim = rowproduct Then
                                myrow2(i + 1) += DecQty
                                myrow2(i + 2) += NetPO
                                Blnx = True : Exit For
                            End If
                        Next
                        If Blnx Then Exit For
                    Next
                End If
                ' No row took the line, so a new row is built. Columns 0 to 8 hold the header, and
                ' from column 9 each product of the group takes three cells: code, quantity and
                ' net. Only the received product gets a quantity and net, while the others show
                ' just their code.
                If Not (Blnx) Then
                    Dim CntData As Integer = 0
                    Dim DRow As DataRow = DSLapPembelian1.Tables("DtRekapBeli").NewRow
                    DRow(0) = strcompany
                    DRow(1) = Me.strperiod
                    DRow(2) = CboBra.Text
                    DRow(3) = GroupP
                    DRow(4) = rownopo
                    DRow(5) = rownosj
                    DRow(6) = Forms1
                    DRow(7) = datFTr2
                    DRow(8) = datFTr1
                    For Each row10 As DataRow In DtSetItem.Rows
                        If GroupP.Trim = row10(0).ToString.Trim Then
                            ' One row holds eight products, in slots 0 to 7 (columns 9 to 32).
                            ' When a ninth appears, the group label gets "(1)" and CntData is
                            ' raised to 9 to signal overflow.
                            If CntData > 7 Then
                                DRow(3) = GroupP & "(1)"
                                CntData = CntData + 1
                                Exit For
                            End If
                            DRow(9 + (CntData * 3)) = row10(2).ToString
                            If rowproduct = row10(2).ToString.Trim Then
                                DRow(10 + (CntData * 3)) = DecQty
                                DRow(11 + (CntData * 3)) = NetPO
                            End If
                            CntData = CntData + 1
                        End If
                    Next
                    DSLapPembelian1.Tables("DtRekapBeli").Rows.Add(DRow)
                    ' A group with more than eight products continues in a second row labelled
                    ' "(2)". The loop walks the same products again and places those from the
                    ' ninth onward in slot CntData-8, so the ninth product lands in columns 9 to
                    ' 11.
                    If CntData > 8 Then
                        CntData = 0
                        DRow = DSLapPembelian1.Tables("DtRekapBeli").NewRow
                        DRow(0) = strcompany
                        DRow(1) = Me.strperiod
                        DRow(2) = CboBra.Text
                        DRow(3) = GroupP & "(2)"
                        DRow(4) = rownopo
                        DRow(5) = rownosj
                        DRow(6) = Forms1
                        DRow(7) = datFTr2
                        DRow(8) = datFTr1

                        For Each row10 As DataRow In DtSetItem.Rows
                            If GroupP.Trim = row10(0).ToString.Trim Then
                                If CntData > 7 Then
                                    DRow(9 + (CntData - 8) * 3) = row10(2).ToString
                                    If rowproduct = row10(2).ToString.Trim Then
                                        DRow(10 + (CntData - 8) * 3) = DecQty
                                        DRow(11 + (CntData - 8) * 3) = NetPO
                                    End If
                                End If
                                CntData = CntData + 1
                            End If
                        Next
                        DSLapPembelian1.Tables("DtRekapBeli").Rows.Add(DRow)
                    End If
                End If
            Loop
            Drsv.Close()
        End If
        ' Prefix for the airtime receipt numbers.
        Forms2 = NorneMexTra1.F_formcode("WPS")

        ' Runs when the group is SEV or none. The jenis_srn '2' goods query at the end of this
        ' block runs only here, so those receipts appear only when the selection is empty or SEV.
        If Kelprods = "SEV" Or Kelprods.Trim = "" Then
            If RbtnJenis1.Checked = True Then
                ' Airtime receipts join their airtime PO through refno. refno1 fills the
                ' delivery-note position, and the PO's qty_po and disca feed the net below.
                strvquery = "select a.`trno`,a.`trdate`,a.`to_MSISDN`,a.`refno1`,a.`qty`,c.`name`,b.`qty` as `qty_po`,b.`disca`" & _
                ",b.`tagihan`,b.`trno` as `po_no`,b.`trdate` as `trdatepo`,b.`ppn_type` from trhsrnefa a,trhposfa b,master_supplier c where " & _
                        " a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`refno`=b.`trno` AND a.`cd_from`=c.`code` " & _
                        " AND a.`type`='001' AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @date1 AND @date2)" & _
                        " AND c.`category`<>@category order by a.`trdate`,a.`trno`"
            End If
            If RbtnJenis2.Checked = True Then
                strvquery = "select a.`trno`,a.`trdate`,a.`to_MSISDN`,a.`refno1`,a.`qty`,c.`name`,b.`qty` as `qty_po`,b.`disca`" & _
                                         ",b.`tagihan`,b.`trno` as `po_no`,b.`trdate` as `trdatepo`,b.`ppn_type` from trhsrnefa a,trhposfa b,master_supplier c where " & _
                                                 " a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`refno`=b.`trno` AND a.`cd_from`=c.`code` " & _
                                                 " AND a.`type`='001' AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @date1 AND @date2)" & _
                                                 " AND c.`category`=@category"

                If Not (strCabang = "") Then
                    strvquery = strvquery & " and a.`cd_from`=@cabang"
                End If
                strvquery = strvquery & " order by a.`trdate`,a.`trno`"
            End If
            myCommand = New MySqlCommand(strvquery, MyConn)
            myCommand.Parameters.AddWithValue("@branch", strbranch)
            myCommand.Parameters.AddWithValue("@date1", strdate1)
            myCommand.Parameters.AddWithValue("@date2", strdate2)
            myCommand.Parameters.AddWithValue("@category", strkdcatcab)
            myCommand.Parameters.AddWithValue("@cabang", strCabang)
            Dim Drsv As MySqlDataReader
            Drsv = myCommand.ExecuteReader
            Do While Drsv.Read
                Dim DecQty, netPOSev, PPnBSEV, DecQtySev, netPOSKPB As Decimal
                Forms1 = Forms2 & "." & IIf(IsDBNull(Drsv("trno")) = True, "", Drsv("trno"))
                rownosj = IIf(IsDBNull(Drsv("refno1")) = True, "", Drsv("refno1"))
                rownopo = IIf(IsDBNull(Drsv("po_no")) = True, "", Drsv("po_no"))
                datFTr1 = Drsv.GetDateTime("trdate")
                datFTr2 = Drsv.GetDateTime("trdatepo")
                DecQty = IIf(IsDBNull(Drsv.GetDecimal("qty")) = True, 0, Drsv.GetDecimal("qty"))
                PPnBSEV = IIf(IsDBNull(Drsv.GetDecimal("disca")) = True, 0, Drsv.GetDecimal("disca"))
                netPOSev = IIf(IsDBNull(Drsv.GetDecimal("qty_po")) = True, 0, Drsv.GetDecimal("qty_po"))
                rowsales = IIf(IsDBNull(Drsv.Item("name")) = True, "", Drsv.Item("name"))
                rowtipe = IIf(IsDBNull(Drsv.Item("ppn_type")) = True, "", Drsv.Item("ppn_type"))

                ' Every airtime line goes under the fixed group SEV, the same value that selects
                ' this block.
                GroupP = "SEV"
                ' The airtime net is the receipt quantity scaled by the ratio (qty_po - disca) /
                ' qty_po. Example: qty_po 100000 and disca 2000 give 0.98, so a quantity of 50000
                ' gives 49000. A qty_po of zero raises DivideByZeroException. P_PO does not
                ' catch it, so that exception goes to the caller.
                DecQtySev = ((netPOSev - PPnBSEV) / netPOSev)
                netPOSKPB = DecQty * DecQtySev
                ' The same 1.1 division as for goods when ppn_type is "2".
                If rowtipe = "2" Then    'netPO exclude
                    netPOSKPB = netPOSKPB / 1.1
                End If
                Blnx = False
                ' Merges into an existing SEV row for the same PO, note and receipt by adding the
                ' net to column 11 and the quantity to column 14. The first match ends the loop.
                For Each myrow2 As DataRow In DSLapPembelian1.Tables("DtRekapBeli").Select("group='" & GroupP & "' and nopo='" & rownopo.Trim.Replace("'", "''") & "' and " & _
                                                          "nosj='" & rownosj.Trim & "' and nosrn='" & Forms1.Trim & "'", "group,nopo,nosj,nosrn")
                    Blnx = True
                    myrow2(11) += netPOSKPB
                    myrow2(14) += DecQty
                    Exit For
                Next
                ' New airtime row: column 9 holds "Rp", column 11 the net, column 12 "Pulsa",
                ' column 13 the PO's disca and column 14 the quantity. Column 10 is not set.
                If Not (Blnx) Then
                    Dim CntData As Integer = 0
                    Dim DRow As DataRow = DSLapPembelian1.Tables("DtRekapBeli").NewRow
                    DRow(0) = strcompany
                    DRow(1) = Me.strperiod
                    DRow(2) = CboBra.Text
                    DRow(3) = GroupP
                    DRow(4) = rownopo
                    DRow(5) = rownosj
                    DRow(6) = Forms1
                    DRow(7) = datFTr2
                    DRow(8) = datFTr1
                    DRow(9) = "Rp"
                    DRow(11) = netPOSKPB
                    DRow(12) = "Pulsa"
                    DRow(13) = PPnBSEV
                    DRow(14) = DecQty
                    DSLapPembelian1.Tables("DtRekapBeli").Rows.Add(DRow)
                End If
            Loop
            Drsv.Close()
            ' Switches the prefix back for the goods receipts read next.
            Forms2 = NorneMexTra1.F_formcode("WPB")

            ' The same goods query as at the start, but with jenis_srn '2' and type 001 only.
            If RbtnJenis1.Checked = True Then
                strvquery = "select a.`trno`,a.`trdate`,d.`po_no`,a.`sjno`,a.`cd_from`,e.`name`,b.`product`,b.`qty`,c.`price`,c.`disc` as `discd`,d.`disc`,d.`trdate` as `trdatepo`,d.`ppn_type` " & _
                    "from trhsrnfa a,trdsrnfa b,trdpofa c,trhpofa d,master_supplier e where " & _
                     " a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND " & _
                    "a.`trno`=b.`trno` AND a.`ref_no`=c.`trno` AND a.`branch`=d.`branch` AND a.`branch`=e.`branch` AND " & _
                    "c.`trno`=d.`trno`  AND b.`product`=c.`product` AND a.`cd_from`=e.`code` AND a.`type`='001' AND " & _
                    "a.`jenis_srn`='2' AND a.`branch`=@branch " & _
                     " AND (a.`trdate` BETWEEN @date1 AND @date2) " & _
                    "AND e.`category`<>@category order by a.`trdate`,a.`trno`"
            End If
            If RbtnJenis2.Checked = True Then
                strvquery = "select a.`trno`,a.`trdate`,d.`po_no`,a.`sjno`,a.`cd_from`,e.`name`,b.`product`,b.`qty`,c.`price`,c.`disc` as `discd`,d.`disc`,d.`trdate` as `trdatepo`,d.`ppn_type` " & _
                       "from trhsrnfa a,trdsrnfa b,trdpofa c,trhpofa d,master_supplier e where " & _
                        " a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND " & _
                       "a.`trno`=b.`trno` AND a.`ref_no`=c.`trno` AND a.`branch`=d.`branch` AND a.`branch`=e.`branch` AND " & _
                       "c.`trno`=d.`trno`  AND b.`product`=c.`product` AND a.`cd_from`=e.`code` AND a.`type`='001' AND " & _
                       "a.`jenis_srn`='2' AND a.`branch`=@branch " & _
                        " AND (a.`trdate` BETWEEN @date1 AND @date2) " & _
                       "AND e.`category`=@category"
                If Not (strCabang = "") Then
                    strvquery = strvquery & " and a.`cd_from`=@cabang"
                End If

                strvquery = strvquery & " order by a.`trdate`,a.`trno`"
            End If


            myCommand = New MySqlCommand(strvquery, MyConn)
            myCommand.Parameters.AddWithValue("@branch", strbranch)
            myCommand.Parameters.AddWithValue("@date1", strdate1)
            myCommand.Parameters.AddWithValue("@date2", strdate2)
            myCommand.Parameters.AddWithValue("@category", strkdcatcab)
            myCommand.Parameters.AddWithValue("@cabang", strCabang)
            ' Reuses Drsv. The previous reader was closed above, and a MySQL connection allows
            ' only one open reader at a time.
            Drsv = myCommand.ExecuteReader
            Do While Drsv.Read
                Dim DecQty, NetPO, DiscB, DiscD, PriceP As Decimal
                Forms1 = Forms2 & "." & IIf(IsDBNull(Drsv("trno")) = True, "", Drsv("trno"))
                rownosj = IIf(IsDBNull(Drsv("sjno")) = True, "", Drsv("sjno"))
                rownopo = IIf(IsDBNull(Drsv("po_no")) = True, "", Drsv("po_no"))
                datFTr1 = Drsv.GetDateTime("trdate")
                datFTr2 = Drsv.GetDateTime("trdatepo")
                rowproduct = IIf(IsDBNull(Drsv("product")) = True, "", Drsv("product"))
                DecQty = IIf(IsDBNull(Drsv.GetDecimal("qty")) = True, 0, Drsv.GetDecimal("qty"))
                DiscB = IIf(IsDBNull(Drsv.GetDecimal("disc")) = True, 0, Drsv.GetDecimal("disc"))
                DiscD = IIf(IsDBNull(Drsv.GetDecimal("discd")) = True, 0, Drsv.GetDecimal("discd"))
                PriceP = IIf(IsDBNull(Drsv.GetDecimal("price")) = True, 0, Drsv.GetDecimal("price"))
                rowsales = IIf(IsDBNull(Drsv.Item("name")) = True, "", Drsv.Item("name"))
                rowtipe = IIf(IsDBNull(Drsv.Item("ppn_type")) = True, "", Drsv.Item("ppn_type"))

                GroupP = ""
                ' Same net calculation as the first goods block. For example, a quantity of 10 at
                ' 5000 with discounts of 10 and 5 gives 42750.
                NetPO = DecQty * PriceP - ((DecQty * PriceP) * (DiscD / 100))
                If DiscB > 0 Then
                    NetPO = NetPO - ((DiscB / 100) * NetPO)
                End If
                If rowtipe = "2" Then    'netPO exclude
                    NetPO = NetPO / 1.1
                End If

                For Each row As DataRow In DtSetItem.Rows
                    If row(2).ToString.Trim = rowproduct Then
                        GroupP = row(0)
                        Exit For
                    End If
                Next
                Blnx = False

                If Not (Kelprods.Trim = "") Then

                    If Not (Kelprods.Trim = GroupP.Trim) Then
                        Blnx = True
                    End If
                End If

                If Not (Blnx) Then
                    ' Same merge by PO, note and receipt as in the first goods block. The filter
                    ' does not include the group, so a row of any group that lists this product
                    ' code can take the line.
                    For Each myrow2 As DataRow In DSLapPembelian1.Tables("DtRekapBeli").Select("nopo='" & rownopo.Trim.Replace("'", "''") & "' and " & _
                                                                                               "nosj='" & rownosj.Trim & "' and nosrn='" & Forms1.Trim & "'", "nopo,nosj,nosrn")
                        For i As Integer = 8 To DSLapPembelian1.Tables("DtRekapBeli").Columns.Count - 1
                            If myrow2(i).ToString.Trim = rowproduct Then
                                myrow2(i + 1) += DecQty
                                myrow2(i + 2) += NetPO
                                Blnx = True : Exit For
                            End If
                        Next
                        If Blnx Then Exit For
                    Next
                End If
                ' New rows are laid out exactly as in the first goods block, with eight product
                ' slots per row and a second row labelled "(2)" for larger groups.
                If Not (Blnx) Then
                    Dim CntData As Integer = 0
                    Dim DRow As DataRow = DSLapPembelian1.Tables("DtRekapBeli").NewRow
                    DRow(0) = strcompany
                    DRow(1) = Me.strperiod
                    DRow(2) = CboBra.Text
                    DRow(3) = GroupP
                    DRow(4) = rownopo
                    DRow(5) = rownosj
                    DRow(6) = Forms1
                    DRow(7) = datFTr2
                    DRow(8) = datFTr1
                    For Each row10 As DataRow In DtSetItem.Rows
                        If GroupP.Trim = row10(0).ToString.Trim Then
                            If CntData > 7 Then
                                DRow(3) = GroupP & "(1)"
                                CntData = CntData + 1
                                Exit For
                            End If
                            DRow(9 + (CntData * 3)) = row10(2).ToString
                            If rowproduct = row10(2).ToString.Trim Then
                                DRow(10 + (CntData * 3)) = DecQty
                                DRow(11 + (CntData * 3)) = NetPO

                            End If
                            CntData = CntData + 1
                        End If
                    Next
                    DSLapPembelian1.Tables("DtRekapBeli").Rows.Add(DRow)
                    If CntData > 8 Then
                        CntData = 0
                        DRow = DSLapPembelian1.Tables("DtRekapBeli").NewRow
                        DRow(0) = strcompany
                        DRow(1) = Me.strperiod
                        DRow(2) = CboBra.Text
                        DRow(3) = GroupP & "(2)"
                        DRow(4) = rownopo
                        DRow(5) = rownosj
                        DRow(6) = Forms1
                        DRow(7) = datFTr2
                        DRow(8) = datFTr1

                        For Each row10 As DataRow In DtSetItem.Rows
                            If GroupP.Trim = row10(0).ToString.Trim Then
                                If CntData > 7 Then
                                    DRow(9 + (CntData - 8) * 3) = row10(2).ToString
                                    If rowproduct = row10(2).ToString.Trim Then
                                        DRow(10 + (CntData - 8) * 3) = DecQty
                                        DRow(11 + (CntData - 8) * 3) = NetPO

                                    End If
                                End If
                                CntData = CntData + 1
                            End If
                        Next
                        DSLapPembelian1.Tables("DtRekapBeli").Rows.Add(DRow)
                    End If
                End If
            Loop
            Drsv.Close()
        End If
        Finally
            ' Closes the connection whether or not the body throws. There is no Catch here, so any
            ' exception still reaches BtnPreview_Click.
            MyConn.Close()
        End Try
    End Sub

End Class
