' Builds printable customer lists from the MySQL master tables and shows them in the CRptV report
' viewer. The radio buttons choose the grouping. RbtnT3, RbtnT4 and RbtnT5 fill CBoxTampil with SD
' entries, sales people or branches. BtnPreview_Click then parses the chosen item back into query
' parameters, filters master_customer by join date, resolves codes to names through in-memory
' lookup tables and fills DtPelanggan in DSMaster1. RbtnT6 instead routes BtnPreview_Click to
' PTampil, which lists the customers of branch code strgbra into DtPelanggan1 with area and
' cluster details; Load must run first because it stores that branch's name in strbranm, and the
' fixed-width layout of the combo items must stay in step with the Left and Right calls that parse
' them.
Imports MySql.Data.MySqlClient

Public Class FrmCustPrint
    ''' <summary>
    ''' Supplies the connections through F_con; each handler gets a fresh connection, opens it and
    ''' closes it before returning.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' Used here only for the F_frmrights call with the group strgrp and the key "npelanggan".
    ''' </summary>
    Dim EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' Shared by Load and the three radio click handlers, each of which replaces it with a new
    ''' connection from F_con before opening it. BtnPreview_Click and PTampil declare their own
    ''' local connection with the same name instead.
    ''' </summary>
    Dim mycn As New MySqlConnection
    ''' <summary>
    ''' Query text reused by Load and the radio click handlers, like myCommand below; nothing in
    ''' them matters from one call to the next.
    ''' </summary>
    Dim mySQL As String
    ''' <summary>
    ''' Name of the branch whose code is strgbra, read in Load and passed to the PTampil report as
    ''' strcabang. It stays Nothing if no branch row matches or the read fails.
    ''' </summary>
    Dim strbranm As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Holds the DtPelanggan and DtPelanggan1 tables the reports bind to. Each run clears its table
    ''' before refilling it, so the table keeps only the latest run's rows.
    ''' </summary>
    Dim DSMaster1 As New DSMaster

    ''' <summary>
    ''' Repeats the rights call from Load, with the same group and key, each time the form receives
    ''' focus.
    ''' </summary>
    Private Sub FrmCustPrint_GotFocus(sender As Object, e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(strgrp, "npelanggan")
    End Sub

    Private Sub FrmCustPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(strgrp, "npelanggan")
        Dim MyRead As MySqlDataReader
        ' The cast expects the form to be shown as an MDI child of FrmMain. Without such a parent,
        ' ParentMain is Nothing and reading its Width throws before anything loads.
        Dim ParentMain As FrmMain = CType(MdiParent, FrmMain)

        ' The width is capped at 900 pixels and otherwise follows the parent, so a 760-pixel
        ' parent gives a 760 by 504 form. The height is always 504.
        If ParentMain.Width >= 900 Then
            Me.Size = New System.Drawing.Size(900, 504)
        Else
            Me.Size = New System.Drawing.Size(ParentMain.Width, 504)
        End If
        ' Any database error in the Try below is reported, but can still leave the SD list empty or
        ' partly filled. The SD list is loaded here because SDe is the option checked by default.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        CBoxTampil.Items.Clear()
        Try
            mycn.Open()

            'Cbo Pelangan        
            mySQL = "select `msisdn`,`name` from master_sev_sd where `jenis`='1' order by name"
            ' Only master_sev_sd rows whose jenis is '1' are listed, ordered by name. RbtnT3_Click
            ' runs the same query, so the list looks the same after switching back to that option.
            myCommand = New MySqlCommand(mySQL, mycn)
            MyRead = myCommand.ExecuteReader
            Dim msisdn As String
            Dim nama As String
            While MyRead.Read
                ' A null msisdn or name becomes an empty string before it is padded, so the item
                ' layout holds even for incomplete rows.
                msisdn = IIf(IsDBNull(MyRead.Item("msisdn")), "", MyRead.Item("msisdn"))
                nama = IIf(IsDBNull(MyRead.Item("name")), "", MyRead.Item("name"))
                ' Left of the value padded with 20 spaces gives exactly 20 characters, cutting
                ' longer values and padding shorter ones, and the name then always starts at
                ' column 23. An msisdn of "12345" shows as "12345", 17 spaces, then the name.
                ' BtnPreview_Click takes Left(text, 20) trimmed as the msisdn and depends on this
                ' layout.
                CBoxTampil.Items.Add(Microsoft.VisualBasic.Left(msisdn & Space(20), 20) & Space(2) & nama)
            End While
            MyRead.Close()

            ' Looks up the name of the user's branch code strgbra for the PTampil report. With
            ' several matching rows, the last one read wins.
            mySQL = "select name from master_branch_all where code=@code"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@code", strgbra)
            MyRead = myCommand.ExecuteReader
            While MyRead.Read
                strbranm = IIf(IsDBNull(MyRead.Item("name")), "", MyRead.Item("name"))


            End While
            MyRead.Close()
        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
        End Try
        ' Placed after the Try so the connection is also closed when a query fails partway.
        mycn.Close()

    End Sub

    Private Sub Lblmin_Click(sender As Object, e As System.EventArgs) Handles Lblmin.Click
        ' The box counts as collapsed only at exactly 30 pixels. Any other height is treated as
        ' expanded, so the next click collapses it.
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 122
            Lblmin.Text = "-"
            ' The viewer's top padding follows the box height, 130 for 122 and 44 for 30, so the
            ' report area starts just below the filter panel in either state.
            CRptV.DockPadding.Top = 130
        Else
            Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub

    Private Sub DtpMG1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DtpMG1.ValueChanged
        ' Changing the start date resets the end date to the same day, so the end date has to be
        ' picked after the start date. The range then always includes at least the start day.
        DtpMG2.Value = DtpMG1.Value
    End Sub

    Private Sub RbtnT3_Click(sender As System.Object, e As System.EventArgs) Handles RbtnT3.Click
        ' Click fires even when the button was already checked, so every click re-queries the list
        ' and clears any typed or selected text.
        If RbtnT3.Checked = True Then
            Label33.Visible = True
            Label33.Text = "Nama SD"
            CBoxTampil.Visible = True
            CBoxTampil.Text = ""
            mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            CBoxTampil.Items.Clear()
            Try
                mycn.Open()

                'Cbo Pelangan        
                mySQL = "select `msisdn`,`name` from master_sev_sd where `jenis`='1' order by name"
                myCommand = New MySqlCommand(mySQL, mycn)
                Dim MyRead As MySqlDataReader
                MyRead = myCommand.ExecuteReader
                Dim msisdn As String
                Dim nama As String
                While MyRead.Read
                    msisdn = IIf(IsDBNull(MyRead.Item("msisdn")), "", MyRead.Item("msisdn"))
                    nama = IIf(IsDBNull(MyRead.Item("name")), "", MyRead.Item("name"))
                    ' Same 20-character layout as in Load, which the msisdn parsing in
                    ' BtnPreview_Click relies on.
                    CBoxTampil.Items.Add(Microsoft.VisualBasic.Left(msisdn & Space(20), 20) & Space(2) & nama)
                End While
                MyRead.Close()

            Catch ex As Exception
                MessageBox.Show("Error code " & ex.Message)
            End Try
            mycn.Close()
        End If

    End Sub

    Private Sub RbtnT4_Click(sender As System.Object, e As System.EventArgs) Handles RbtnT4.Click
        If RbtnT4.Checked = True Then
            Label33.Visible = True
            Label33.Text = "Nama Sales"
            CBoxTampil.Visible = True
            CBoxTampil.Text = ""

            CBoxTampil.Items.Clear()
            mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Try
                mycn.Open()

                mySQL = "select name, code,branch from master_sales order by name"
                myCommand = New MySqlCommand(mySQL, mycn)
                Dim MyRead As MySqlDataReader
                MyRead = myCommand.ExecuteReader
                Dim cabang As String
                Dim code As String
                Dim nama As String
                While MyRead.Read
                    code = IIf(IsDBNull(MyRead.Item("code")), "", MyRead.Item("code"))
                    nama = IIf(IsDBNull(MyRead.Item("name")), "", MyRead.Item("name"))
                    cabang = IIf(IsDBNull(MyRead.Item("branch")), "", MyRead.Item("branch"))
                    ' The code is fixed at 5 characters and the branch comes last.
                    ' BtnPreview_Click reads the sales code as Left(text, 5) trimmed and the
                    ' branch as the last three characters of the trimmed text. For code "S01",
                    ' name "NAME" and branch "B01", the item is "S01", 4 spaces, "NAME", 2 spaces,
                    ' "B01", which gives @sales "S01" and @salesbranch "B01". The parsing
                    ' therefore assumes codes of at most 5 characters and branch codes of exactly
                    ' 3.
                    CBoxTampil.Items.Add(Microsoft.VisualBasic.Left(code & Space(5), 5) & Space(2) & nama & Space(2) & cabang)
                End While
                MyRead.Close()
            Catch ex As Exception
                MessageBox.Show("Error code " & ex.Message)
            End Try
            mycn.Close()
        End If
    End Sub

    Private Sub RbtnT5_Click(sender As System.Object, e As System.EventArgs) Handles RbtnT5.Click
        If RbtnT5.Checked = True Then
            Label33.Visible = True
            Label33.Text = "Nama Cabang"
            CBoxTampil.Visible = True
            CBoxTampil.Text = ""

            CBoxTampil.Items.Clear()
            mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Try
                mycn.Open()

                mySQL = "select name, code from master_branch_all order by name"
                myCommand = New MySqlCommand(mySQL, mycn)
                Dim MyRead As MySqlDataReader
                MyRead = myCommand.ExecuteReader
                Dim code As String
                Dim nama As String
                While MyRead.Read
                    code = IIf(IsDBNull(MyRead.Item("code")), "", MyRead.Item("code"))
                    nama = IIf(IsDBNull(MyRead.Item("name")), "", MyRead.Item("name"))
                    ' Branch codes are cut or padded to 3 characters, to match the untrimmed
                    ' Left(text, 3) that BtnPreview_Click passes as @branch. A code "01" shows as
                    ' "01" followed by 3 spaces and the name, and its parameter keeps the one
                    ' padding space.
                    CBoxTampil.Items.Add(Microsoft.VisualBasic.Left(code & Space(3), 3) & Space(2) & nama)
                End While
                MyRead.Close()
            Catch ex As Exception
                MessageBox.Show("Error code " & ex.Message)
            End Try
            mycn.Close()
        End If
    End Sub

    Private Sub Btnexit_Click(sender As System.Object, e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Dim mycn As New MySqlConnection
        Dim mySqlc As String = ""

        ' The wait cursor is reset at the end of this method, or at the end of PTampil when RbtnT6
        ' is checked.
        Me.Cursor = Cursors.WaitCursor
        ' intPrint comes from outside this form and decides whether the viewer offers printing: 1
        ' shows the print button and any other value hides it.
        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
        Else
            CRptV.ShowPrintButton = False
        End If
        ' The branch-wide report uses none of the lookup tables below, so it returns before they
        ' are built.
        If RbtnT6.Checked = True Then
            PTampil()
            Exit Sub
        End If
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        Dim DSPOS As New DSPOS

        ' In-memory lookup tables. dtc maps branch code to branch name, dtd maps category code to
        ' name, dtsev maps branch and msisdn to the name in master_sev_tld or master_sev_sd,
        ' dtsales maps branch and sales code to name and hp, and dtwil maps branch and area code
        ' to area name and cluster. With them each customer row is resolved through
        ' DataTable.Select rather than by a query per customer.
        Dim dtc As New DataTable
        Dim dtd As New DataTable
        Dim dtsev As New DataTable
        Dim dtsales As New DataTable
        Dim dtwil As New DataTable

        ' A DataColumn can belong to only one table, hence one variable per column. Columns left
        ' without a ColumnName get automatic names from the DataTable, and the code only reaches
        ' them by position.
        Dim cml0, cml1, cml4, cml5, cml6, cml7, cml8, cml9, cml10, cml13, cml14, cml17, cml18, cml19, cml21 As New DataColumn
        Dim dr, ds, da, dn As DataRow
        Dim drw() As DataRow


        cml0.ColumnName = "kode"
        dtc.Columns.Add(cml0)
        dtc.Columns.Add(cml1)

        cml17.ColumnName = "cabang"
        cml18.ColumnName = "msisdn"

        dtsev.Columns.Add(cml17)
        dtsev.Columns.Add(cml18)
        dtsev.Columns.Add(cml19)

        cml13.ColumnName = "kode"
        cml14.ColumnName = "nama"
        dtd.Columns.Add(cml13)
        dtd.Columns.Add(cml14)

        cml7.ColumnName = "branch"
        cml8.ColumnName = "code"
        cml9.ColumnName = "name"
        cml10.ColumnName = "hp"
        dtsales.Columns.Add(cml7)
        dtsales.Columns.Add(cml8)
        dtsales.Columns.Add(cml9)
        dtsales.Columns.Add(cml10)

        ' dtsales is keyed on branch and code, the same pair the sales lookup below filters on;
        ' dtsev and dtwil are keyed the same way on their lookup pairs.
        Dim PrimaryKeyColumns2(2) As DataColumn
        PrimaryKeyColumns2(0) = dtsales.Columns("branch")
        PrimaryKeyColumns2(1) = dtsales.Columns("code")
        dtsales.PrimaryKey = PrimaryKeyColumns2
        Dim PrimaryKeyColumns(2) As DataColumn
        PrimaryKeyColumns(0) = dtsev.Columns("cabang")
        PrimaryKeyColumns(1) = dtsev.Columns("msisdn")
        dtsev.PrimaryKey = PrimaryKeyColumns

        cml4.ColumnName = "cabang"
        cml5.ColumnName = "kode"
        dtwil.Columns.Add(cml4)
        dtwil.Columns.Add(cml5)
        dtwil.Columns.Add(cml6)
        dtwil.Columns.Add(cml21)

        Dim PrimaryKeyColumns1(2) As DataColumn
        PrimaryKeyColumns1(0) = dtwil.Columns("cabang")
        PrimaryKeyColumns1(1) = dtwil.Columns("kode")
        dtwil.PrimaryKey = PrimaryKeyColumns1

        Try
            mycn.Open()
            'Variable
            Dim strcomp As String
            'Data Company
            strcomp = ""
            ' strocom selects the company whose name fills column 0 of every report row. With no
            ' match the name stays empty.
            mySqlc = "select `name` from `master_company`  where `code`=@code "

            Dim mycmd As New MySqlCommand(mySqlc, mycn)
            mycmd.Parameters.AddWithValue("@code", strocom)
            Dim mrd As MySqlDataReader = mycmd.ExecuteReader
            While mrd.Read
                strcomp = IIf(IsDBNull(mrd!name), "", mrd!name)
            End While
            mrd.Close()
            ' Every branch is read, not only the selected one, because each customer row's branch
            ' code is later replaced by its name.
            mySqlc = "select `code`,`name` from `master_branch_all` "

            mycmd = New MySqlCommand(mySqlc, mycn)
            mrd = mycmd.ExecuteReader
            While mrd.Read

                dr = dtc.NewRow
                dr(0) = IIf(IsDBNull(mrd!code), "", mrd!code)
                dr(1) = IIf(IsDBNull(mrd!name), "", mrd!name)
                dtc.Rows.Add(dr)

            End While

            mrd.Close()
            mySqlc = "select `code`,`name` from `master_category_supplier` "

            mycmd = New MySqlCommand(mySqlc, mycn)
            mrd = mycmd.ExecuteReader
            While mrd.Read
                ds = dtd.NewRow
                ds(0) = IIf(IsDBNull(mrd!code), "", mrd!code)
                ds(1) = IIf(IsDBNull(mrd!name), "", mrd!name)
                dtd.Rows.Add(ds)

            End While

            mrd.Close()
            'Data Sales
            mySqlc = "select `branch`,`code`,`name`,`hp` from `master_sales` "

            ' The name and hp read here end up in report columns 5 and 6 for each customer whose
            ' branch and sales code match.
            mycmd = New MySqlCommand(mySqlc, mycn)
            mrd = mycmd.ExecuteReader
            While mrd.Read
                da = dtsales.NewRow
                da(0) = IIf(IsDBNull(mrd!branch), "", mrd!branch)
                da(1) = IIf(IsDBNull(mrd!code), "", mrd!code)
                da(2) = IIf(IsDBNull(mrd!name), "", mrd!name)
                da(3) = IIf(IsDBNull(mrd!hp), "", mrd!hp)
                dtsales.Rows.Add(da)

            End While

            mrd.Close()
            'Data Wilayah Cluster
            mySqlc = "select a.`branch`,a.`code`,a.`name`,b.`cluster` from master_wilayah a, `master_wilayah_cluster` b where a.`branch`=b.`branch` and a.subcluster=b.subcluster "

            ' Each area is joined to its cluster row by branch and subcluster. An area without a
            ' cluster row is absent, and its customers print with a blank cluster and the raw area
            ' code.
            mycmd = New MySqlCommand(mySqlc, mycn)
            mrd = mycmd.ExecuteReader
            While mrd.Read
                ' A row that cannot be added is skipped and reading continues, so a single bad row
                ' does not stop the report.
                Try
                    dr = dtwil.NewRow
                    dr(0) = IIf(IsDBNull(mrd!branch), "", mrd!branch)
                    dr(1) = IIf(IsDBNull(mrd!code), "", mrd!code)
                    dr(2) = IIf(IsDBNull(mrd!name), "", mrd!name)
                    dr(3) = IIf(IsDBNull(mrd!cluster), "", mrd!cluster)
                    dtwil.Rows.Add(dr)
                Catch ex2 As Exception
                End Try

            End While
            mrd.Close()
            'SEV TLD
            mySqlc = "select `branch`,`msisdn`,`name` from `master_sev_tld` "
            ' The two SEV tables are merged into one lookup. The per-row Try below keeps the read
            ' going if a merged row cannot be added.
            mySqlc = mySqlc & " union select `branch`,`msisdn`,`name` from `master_sev_sd` group by `branch`,`msisdn` order by `branch`,`msisdn`"
            mycmd = New MySqlCommand(mySqlc, mycn)
            mrd = mycmd.ExecuteReader
            While mrd.Read
                Try
                    dr = dtsev.NewRow
                    dr(0) = IIf(IsDBNull(mrd!branch), "", mrd!branch)
                    dr(1) = IIf(IsDBNull(mrd!msisdn), "", mrd!msisdn)
                    dr(2) = IIf(IsDBNull(mrd!name), "", mrd!name)
                    dtsev.Rows.Add(dr)
                Catch ex1 As Exception
                End Try

            End While
            mrd.Close()
            Dim strcodec As String
            Dim strdept As String
            ' The customer query depends on which of RbtnT3, RbtnT4 and RbtnT5 is checked and on
            ' whether CBoxTampil is empty. Each query joining master_customer to
            ' master_customer_sev carries jenis and both msisdn values. In the UNION forms, the
            ' second half adds customers with no master_customer_sev row in their branch and fills
            ' those three columns with ''.
            If RbtnT3.Checked = True Then
                If CBoxTampil.Text.Trim = "" Then
                    ' dt_gabung is compared with the picker dates formatted as yyyyMMdd text, and
                    ' BETWEEN includes both ends, so picking the same day twice lists only that
                    ' day's joins.
                    mySqlc = "select a.`branch`,a.`code`,a.`name`,a.`addr`,a.`rtrw`,a.`kecamatan`,a.`kelurahan`,a.`sales`,a.`Operator_Id`,a.`category`,a.`dt_gabung`,a.`owner_name`,a.`owner_addr`,a.`owner_dateB`,a.`owner_mother`,a.`wilayah`,b.`jenis`,b.`msisdn1`,b.`msisdn2`,a.`rek_piutang_dagang` from `master_customer` a,`master_customer_sev` b where a.`branch`=b.`branch` and a.`code`=b.`cd_cust` and (a.`dt_gabung` between '" & DtpMG1.Value.ToString("yyyyMMdd") & "' and '" & DtpMG2.Value.ToString("yyyyMMdd") & "') "
                    ' The active-only filter has to be appended to each half of the union
                    ' separately, because a condition placed after the first SELECT only limits
                    ' that half.
                    If CBoxAktif.Checked = True Then
                        mySqlc &= " and a.status='1' "
                    End If
                    mySqlc &= " UNION select a.`branch`,a.`code`,a.`name`,a.`addr`,a.`rtrw`,a.`kecamatan`,a.`kelurahan`,a.`sales`,a.`Operator_Id`,a.`category`,a.`dt_gabung`,a.`owner_name`,a.`owner_addr`,a.`owner_dateB`,a.`owner_mother`,a.`wilayah`,'' as `jenis`,'' as `msisdn1`,'' as `msisdn2`,a.`rek_piutang_dagang` from `master_customer` a where (a.`dt_gabung` between '" & DtpMG1.Value.ToString("yyyyMMdd") & "' and '" & DtpMG2.Value.ToString("yyyyMMdd") & "') "
                    If CBoxAktif.Checked = True Then
                        mySqlc &= " and a.status='1' "
                    End If
                    ' The subquery matches on branch as well, so a customer whose code has a SEV
                    ' row only in another branch is still listed in this half.
                    mySqlc &= " and a.`code` not in (select b.`cd_cust` from `master_customer_sev` b where b.branch=a.branch) "
                Else
                    ' With an SD chosen, only the joined query is used, filtered on msisdn1, so
                    ' customers without a SEV row cannot appear in this listing.
                    mySqlc = "select a.`branch`,a.`code`,a.`name`,a.`addr`,a.`rtrw`,a.`kecamatan`,a.`kelurahan`,a.`sales`,a.`Operator_Id`,a.`category`,a.`dt_gabung`,a.`owner_name`,a.`owner_addr`,a.`owner_dateB`,a.`owner_mother`,a.`wilayah`,b.`jenis`,b.`msisdn1`,b.`msisdn2`,a.`rek_piutang_dagang` from `master_customer` a,`master_customer_sev` b where a.`branch`=b.`branch` and a.`code`=b.`cd_cust` and b.`msisdn1`=@msisdn " & " and (a.`dt_gabung` between '" & DtpMG1.Value.ToString("yyyyMMdd") & "' and '" & DtpMG2.Value.ToString("yyyyMMdd") & "') "
                    If CBoxAktif.Checked = True Then
                        mySqlc &= " and a.status='1' "
                    End If
                End If
            End If
            If RbtnT4.Checked = True Then
                If CBoxTampil.Text.Trim = "" Then
                    mySqlc = "select a.`branch`,a.`code`,a.`name`,a.`addr`,a.`rtrw`,a.`kecamatan`,a.`kelurahan`,a.`sales`,a.`Operator_Id`,a.`category`,a.`dt_gabung`,a.`owner_name`,a.`owner_addr`,a.`owner_dateB`,a.`owner_mother`,a.`wilayah`,b.`jenis`,b.`msisdn1`,b.`msisdn2`,a.`rek_piutang_dagang` from `master_customer` a,`master_customer_sev` b where a.`branch`=b.`branch` and a.`code`=b.`cd_cust` and (a.`dt_gabung` between '" & DtpMG1.Value.ToString("yyyyMMdd") & "' and '" & DtpMG2.Value.ToString("yyyyMMdd") & "') "

                    If CBoxAktif.Checked = True Then
                        mySqlc &= " and a.status='1' "
                    End If
                    ' CBoxIOC is shown only for the sales grouping. When checked, it drops
                    ' customers with an empty Operator_Id, and like the active filter it is added
                    ' to both halves.
                    If CBoxIOC.Checked = True Then
                        mySqlc &= " and a.`Operator_Id`<>'' "
                    End If
                    mySqlc &= " UNION select a.`branch`,a.`code`,a.`name`,a.`addr`,a.`rtrw`,a.`kecamatan`,a.`kelurahan`,a.`sales`,a.`Operator_Id`,a.`category`,a.`dt_gabung`,a.`owner_name`,a.`owner_addr`,a.`owner_dateB`,a.`owner_mother`,a.`wilayah`,'' as `jenis`,'' as `msisdn1`,'' as `msisdn2`,a.`rek_piutang_dagang` from `master_customer` a where (a.`dt_gabung` between '" & DtpMG1.Value.ToString("yyyyMMdd") & "' and '" & DtpMG2.Value.ToString("yyyyMMdd") & "') "
                    If CBoxAktif.Checked = True Then
                        mySqlc &= " and a.status='1' "
                    End If
                    If CBoxIOC.Checked = True Then
                        mySqlc &= " and a.`Operator_Id`<>'' "
                    End If
                    mySqlc &= " and a.`code` not in (select b.`cd_cust` from `master_customer_sev` b where b.branch=a.branch) "
                Else
                    ' With a sales person chosen, both halves are filtered by the parsed branch
                    ' and sales code, so a code used by sales people in different branches does
                    ' not mix their customers.
                    mySqlc = "select a.`branch`,a.`code`,a.`name`,a.`addr`,a.`rtrw`,a.`kecamatan`,a.`kelurahan`,a.`sales`,a.`Operator_Id`,a.`category`,a.`dt_gabung`,a.`owner_name`,a.`owner_addr`,a.`owner_dateB`,a.`owner_mother`,a.`wilayah`,b.`jenis`,b.`msisdn1`,b.`msisdn2`,a.`rek_piutang_dagang` from `master_customer` a,`master_customer_sev` b where a.`branch`=b.`branch` and a.`code`=b.`cd_cust` and a.`branch`=@salesbranch and a.`sales`=@sales and (a.`dt_gabung` between '" & DtpMG1.Value.ToString("yyyyMMdd") & "' and '" & DtpMG2.Value.ToString("yyyyMMdd") & "') "
                    If CBoxAktif.Checked = True Then
                        mySqlc &= " and a.status='1' "
                    End If
                    If CBoxIOC.Checked = True Then
                        mySqlc &= " and a.`Operator_Id`<>'' "
                    End If
                    mySqlc &= " UNION select a.`branch`,a.`code`,a.`name`,a.`addr`,a.`rtrw`,a.`kecamatan`,a.`kelurahan`,a.`sales`,a.`Operator_Id`,a.`category`,a.`dt_gabung`,a.`owner_name`,a.`owner_addr`,a.`owner_dateB`,a.`owner_mother`,a.`wilayah`,'' as `jenis`,'' as `msisdn1`,'' as `msisdn2`,a.`rek_piutang_dagang` from `master_customer` a where a.`branch`=@salesbranch and a.`sales`=@sales and (a.`dt_gabung` between '" & DtpMG1.Value.ToString("yyyyMMdd") & "' and '" & DtpMG2.Value.ToString("yyyyMMdd") & "') "
                    If CBoxAktif.Checked = True Then
                        mySqlc &= " and a.status='1' "
                    End If
                    If CBoxIOC.Checked = True Then
                        mySqlc &= " and a.`Operator_Id`<>'' "
                    End If
                    mySqlc &= " and a.`code` not in (select b.`cd_cust` from `master_customer_sev` b where b.branch=a.branch) "
                End If
            End If
            If RbtnT5.Checked = True Then
                If CBoxTampil.Text.Trim = "" Then
                    mySqlc = "select a.`branch`,a.`code`,a.`name`,a.`addr`,a.`rtrw`,a.`kecamatan`,a.`kelurahan`,a.`sales`,a.`Operator_Id`,a.`category`,a.`dt_gabung`,a.`owner_name`,a.`owner_addr`,a.`owner_dateB`,a.`owner_mother`,a.`wilayah`,b.`jenis`,b.`msisdn1`,b.`msisdn2`,a.`rek_piutang_dagang` from `master_customer` a,`master_customer_sev` b where a.`branch`=b.`branch` and a.`code`=b.`cd_cust` and (a.`dt_gabung` between '" & DtpMG1.Value.ToString("yyyyMMdd") & "' and '" & DtpMG2.Value.ToString("yyyyMMdd") & "') "
                    If CBoxAktif.Checked = True Then
                        mySqlc &= " and a.status='1' "
                    End If
                    mySqlc &= " UNION select a.`branch`,a.`code`,a.`name`,a.`addr`,a.`rtrw`,a.`kecamatan`,a.`kelurahan`,a.`sales`,a.`Operator_Id`,a.`category`,a.`dt_gabung`,a.`owner_name`,a.`owner_addr`,a.`owner_dateB`,a.`owner_mother`,a.`wilayah`,'' as `jenis`,'' as `msisdn1`,'' as `msisdn2`,a.`rek_piutang_dagang` from `master_customer` a where (a.`dt_gabung` between '" & DtpMG1.Value.ToString("yyyyMMdd") & "' and '" & DtpMG2.Value.ToString("yyyyMMdd") & "') "
                    If CBoxAktif.Checked = True Then
                        mySqlc &= " and a.status='1' "
                    End If
                    mySqlc &= " and a.`code` not in (select b.`cd_cust` from `master_customer_sev` b where b.branch=a.branch) "
                Else
                    ' With a branch chosen, both halves are limited to @branch, the first three
                    ' characters of the combo text.
                    mySqlc = "select a.`branch`,a.`code`,a.`name`,a.`addr`,a.`rtrw`,a.`kecamatan`,a.`kelurahan`,a.`sales`,a.`Operator_Id`,a.`category`,a.`dt_gabung`,a.`owner_name`,a.`owner_addr`,a.`owner_dateB`,a.`owner_mother`,a.`wilayah`,b.`jenis`,b.`msisdn1`,b.`msisdn2`,a.`rek_piutang_dagang` from `master_customer` a,`master_customer_sev` b where a.`branch`=b.`branch` and a.`code`=b.`cd_cust` and a.`branch`=@branch and (a.`dt_gabung` between '" & DtpMG1.Value.ToString("yyyyMMdd") & "' and '" & DtpMG2.Value.ToString("yyyyMMdd") & "') "
                    If CBoxAktif.Checked = True Then
                        mySqlc &= " and a.status='1' "
                    End If
                    mySqlc &= " UNION select a.`branch`,a.`code`,a.`name`,a.`addr`,a.`rtrw`,a.`kecamatan`,a.`kelurahan`,a.`sales`,a.`Operator_Id`,a.`category`,a.`dt_gabung`,a.`owner_name`,a.`owner_addr`,a.`owner_dateB`,a.`owner_mother`,a.`wilayah`,'' as `jenis`,'' as `msisdn1`,'' as `msisdn2`,a.`rek_piutang_dagang` from `master_customer` a where a.`branch`=@branch and (a.`dt_gabung` between '" & DtpMG1.Value.ToString("yyyyMMdd") & "' and '" & DtpMG2.Value.ToString("yyyyMMdd") & "') "
                    If CBoxAktif.Checked = True Then
                        mySqlc &= " and a.status='1' "
                    End If
                    mySqlc &= " and a.`code` not in (select b.`cd_cust` from `master_customer_sev` b where b.branch=a.branch) "
                End If

            End If
            mycmd = New MySqlCommand(mySqlc, mycn)
            ' All four parameters are added whichever query was built, and each query uses only
            ' the ones it names. They undo the combo layouts: msisdn from the first 20 characters,
            ' sales branch from the last 3 of the trimmed text, sales code from the first 5, and
            ' branch from the first 3 untrimmed.
            mycmd.Parameters.AddWithValue("@msisdn", Microsoft.VisualBasic.Left(CBoxTampil.Text, 20).Trim)
            mycmd.Parameters.AddWithValue("@salesbranch", Microsoft.VisualBasic.Right(CBoxTampil.Text.Trim, 3).Trim)
            mycmd.Parameters.AddWithValue("@sales", Microsoft.VisualBasic.Left(CBoxTampil.Text, 5).Trim)
            mycmd.Parameters.AddWithValue("@branch", Microsoft.VisualBasic.Left(CBoxTampil.Text, 3))
            mrd = mycmd.ExecuteReader
            ' The table is cleared only after the query has started. A failure before this point
            ' leaves the previous run's rows, and a failure while reading leaves a partial table
            ' that the report below still shows.
            DSMaster1.Tables("DtPelanggan").Clear()


            Dim scode, ssales, snosev, swil, snamawil, stlv As String
            While mrd.Read
                ' The defaults are reset for each row so that a lookup miss yields empty text
                ' rather than the previous customer's values.
                scode = ""
                stlv = ""
                snosev = ""
                swil = ""
                snamawil = ""
                strcodec = ""
                strdept = ""
                ssales = IIf(IsDBNull(mrd!sales), "", mrd!sales)
                scode = IIf(IsDBNull(mrd!branch), "", mrd!branch)
                snosev = IIf(IsDBNull(mrd!msisdn1), "", mrd!msisdn1)
                swil = IIf(IsDBNull(mrd!wilayah), "", mrd!wilayah)

                ' Takes the first sales row for the customer's branch and sales code. Its name
                ' goes to column 5 and its hp to column 6, and both stay empty when no sales row
                ' matches.
                drw = dtsales.Select("branch='" & scode & "' and code='" & ssales & "'", "branch,code")
                For i3 As Integer = 0 To drw.Length - 1
                    ds = drw(i3)
                    strcodec = ds(2)
                    strdept = ds(3)
                    Exit For
                Next
                ' The SEV name is matched on branch and msisdn1. Customers from the second union
                ' half have an empty msisdn1, so their column 4 normally stays empty.
                drw = dtsev.Select("cabang='" & scode & "' and msisdn='" & snosev & "'", "cabang,msisdn")
                For i3 As Integer = 0 To drw.Length - 1
                    dn = drw(i3)
                    stlv = dn(2)
                    Exit For
                Next

                ' After this lookup, column 9 receives the cluster, while column 10 keeps the raw
                ' wilayah code read from the customer row.
                drw = dtwil.Select("cabang='" & scode & "' and kode='" & swil & "'", "cabang,kode")
                For i3 As Integer = 0 To drw.Length - 1
                    da = drw(i3)
                    swil = da(2)

                    snamawil = da(3)
                    Exit For
                Next

                ' Replaces the branch code with its name. This lookup must come last, because the
                ' three lookups above still filter on the code. An unknown code is kept as it is.
                drw = dtc.Select("kode='" & scode & "'", "kode")
                For i3 As Integer = 0 To drw.Length - 1
                    ds = drw(i3)
                    scode = ds(1)
                    Exit For
                Next

                dr = DSMaster1.Tables("DtPelanggan").NewRow

                ' Columns are filled by position, so this order has to match the DtPelanggan
                ' layout the reports read.
                dr(0) = strcomp
                dr(1) = scode
                ' dt_gabung and owner_dateB are copied as returned, so a null stays DBNull instead
                ' of becoming empty text.
                dr(2) = mrd!dt_gabung
                dr(3) = snosev
                dr(4) = stlv
                dr(5) = strcodec
                dr(6) = strdept
                dr(7) = IIf(IsDBNull(mrd!msisdn2), "", mrd!msisdn2)
                dr(8) = IIf(IsDBNull(mrd!name), "", mrd!name)
                dr(9) = snamawil
                dr(10) = IIf(IsDBNull(mrd!wilayah), "", mrd!wilayah)
                dr(11) = IIf(IsDBNull(mrd!owner_name), "", mrd!owner_name)
                dr(12) = IIf(IsDBNull(mrd!owner_mother), "", mrd!owner_mother)
                dr(13) = mrd!owner_dateB
                dr(14) = IIf(IsDBNull(mrd!addr), "", mrd!addr)
                dr(15) = IIf(IsDBNull(mrd!category), "", mrd!category)
                dr(16) = IIf(IsDBNull(mrd!code), "", mrd!code)
                dr(17) = IIf(IsDBNull(mrd!Operator_Id), "", mrd!Operator_Id)
                dr(18) = IIf(IsDBNull(mrd!rtrw), "", mrd!rtrw)
                dr(19) = IIf(IsDBNull(mrd!kelurahan), "", mrd!kelurahan)
                dr(20) = IIf(IsDBNull(mrd!kecamatan), "", mrd!kecamatan)
                dr(21) = IIf(IsDBNull(mrd!rek_piutang_dagang), "", mrd!rek_piutang_dagang)
                ' Column 15 first holds the category code and is then replaced by its name from
                ' dtd. An unknown code stays as the code.
                drw = dtd.Select("kode='" & dr.Item(15) & "'", "kode")
                For i3 As Integer = 0 To drw.Length - 1
                    ds = drw(i3)
                    dr.Item(15) = ds(1)

                    Exit For
                Next
                DSMaster1.Tables("DtPelanggan").Rows.Add(dr)
            End While
            mrd.Close()

        Catch ex3 As Exception
            MessageBox.Show("Error code " & ex3.Message)
        End Try
        mycn.Close()

        ' The sales grouping uses RptFrmCust1 with only the printed-by line, and the other
        ' groupings use RptFrmCust, which also takes a title.
        If RbtnT4.Checked = True Then
            Dim rptCode As New RptFrmCust1
            Dim strprinted As String = ""

            ' The date and time parts are zero-padded, so month 3 becomes "03" and 9:05:03 prints
            ' as "090503".
            strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) + Microsoft.VisualBasic.Right("00" & Now.Day, 2) + "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

            rptCode.SetDataSource(DSMaster1)
            rptCode.SetParameterValue("strprinted", strprinted)
            CRptV.Visible = True
            ' The previous report document is disposed before it is replaced. The IsNot test keeps
            ' the new document from being disposed if it were already the source.
            If CRptV.ReportSource IsNot rptCode AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = rptCode
        Else
            Dim rptCode As New RptFrmCust
            Dim strtitle As String = ""
            Dim strprinted As String = ""
            ' The printed-by text has the form user name in upper case, backslash, eight-digit
            ' date, backslash, six-digit time.
            strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) + Microsoft.VisualBasic.Right("00" & Now.Day, 2) + "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

            If RbtnT3.Checked = True Then
                ' The title repeats the date range as dd-MM-yy and the combo text exactly as
                ' shown, padding included. With nothing chosen, the label is followed by nothing.
                strtitle = "DAFTAR PELANGGAN SEV (Tgl Gabung: " & DtpMG1.Value.ToString("dd-MM-yy") & " s/d " & DtpMG2.Value.ToString("dd-MM-yy") & " SDe : " & CBoxTampil.Text & " )"
            End If
            If RbtnT4.Checked = True Then
                strtitle = "DAFTAR PELANGGAN SEV (Tgl Gabung: " & DtpMG1.Value.ToString("dd-MM-yy") & " s/d " & DtpMG2.Value.ToString("dd-MM-yy") & " SALES : " & CBoxTampil.Text & " )"
            End If
            If RbtnT5.Checked = True Then
                strtitle = "DAFTAR PELANGGAN SEV (Tgl Gabung: " & DtpMG1.Value.ToString("dd-MM-yy") & " s/d " & DtpMG2.Value.ToString("dd-MM-yy") & " CABANG : " & CBoxTampil.Text & " )"
            End If

            rptCode.SetDataSource(DSMaster1)
            rptCode.SetParameterValue("strprinted", strprinted)
            rptCode.SetParameterValue("strjdl", strtitle)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot rptCode AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = rptCode
        End If
        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Lists the customers of branch strgbra for the RbtnT6 report, ignoring the date pickers and
    ''' CBoxTampil. Rows with a SEV entry are added first and customers without one follow, each
    ''' group ordered by code, all in DtPelanggan1. The report is then bound with the branch name
    ''' loaded earlier.
    ''' </summary>
    Sub PTampil()
        Dim mycn As New MySqlConnection
        Dim mySqlc As String

        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)


        Try
            mycn.Open()

            mySqlc = "SELECT a.`code`,a.`name`,a.`addr`,a.`rtrw`,a.`kecamatan`,a.`kelurahan`,a.`city`,a.`zip`, a.`phone`,a.`person`,a.`hp`,a.`sales`,a.`owner_name`,"
            mySqlc &= "a.`owner_addr`,a.`owner_phone`,a.`owner_hp`,b.`jenis`,b.`msisdn1`,b.`msisdn2`,a.`wilayah` as kd_wil, c.`name` as `nm_wil`,c.`code1` as `kd_wil_isat`,c.`subcluster`, d.`cluster`, d.`sales_area`, d.`area`,d.`cmo`,d.`jenis_cluster`"
            ' The inner joins to master_wilayah and master_wilayah_cluster drop any customer whose
            ' wilayah or subcluster has no match, so such customers do not reach this report.
            mySqlc &= "from `master_customer` a,`master_customer_sev` b, `master_wilayah` c,`master_wilayah_cluster` d where a.branch=b.branch and a.code=b.cd_cust and a.branch=c.branch and a.`wilayah`=c.`code` and c.branch=d.branch and c.`subcluster`=d.`subcluster` and a.`branch`=@branch "
            If CBoxAktif.Checked = True Then
                mySqlc &= " and a.status='1' "
            End If
            mySqlc &= " ORDER BY a.`code`"
            Dim mycmd As New MySqlCommand(mySqlc, mycn)
            mycmd.Parameters.AddWithValue("@branch", strgbra)
            Dim mrd As MySqlDataReader = mycmd.ExecuteReader
            Dim dr As DataRow
            ' Cleared before refilling so the report shows only this run; both queries below
            ' append to the same table.
            DSMaster1.Tables("DtPelanggan1").Clear()
            While mrd.Read
                dr = DSMaster1.Tables("DtPelanggan1").NewRow
                ' Nulls become a single space here, except rtrw, kelurahan and kecamatan, which
                ' become empty strings.
                dr(0) = IIf(IsDBNull(mrd!code), " ", mrd!code)
                dr(1) = IIf(IsDBNull(mrd!name), " ", mrd!name)
                dr(2) = IIf(IsDBNull(mrd!addr), " ", mrd!addr)
                dr(3) = IIf(IsDBNull(mrd!city), " ", mrd!city)
                dr(4) = IIf(IsDBNull(mrd!zip), " ", mrd!zip)
                dr(5) = IIf(IsDBNull(mrd!phone), " ", mrd!phone)
                dr(6) = IIf(IsDBNull(mrd!person), " ", mrd!person)
                dr(7) = IIf(IsDBNull(mrd!hp), " ", mrd!hp)
                dr(8) = IIf(IsDBNull(mrd!owner_name), " ", mrd!owner_name)
                dr(9) = IIf(IsDBNull(mrd!owner_addr), " ", mrd!owner_addr)
                dr(10) = IIf(IsDBNull(mrd!owner_phone), " ", mrd!owner_phone)
                dr(11) = IIf(IsDBNull(mrd!owner_hp), " ", mrd!owner_hp)
                dr(12) = IIf(IsDBNull(mrd!sales), " ", mrd!sales)
                dr(13) = IIf(IsDBNull(mrd!jenis), " ", mrd!jenis)
                dr(14) = IIf(IsDBNull(mrd!msisdn1), " ", mrd!msisdn1)
                dr(15) = IIf(IsDBNull(mrd!msisdn2), " ", mrd!msisdn2)
                dr(16) = IIf(IsDBNull(mrd!kd_wil), " ", mrd!kd_wil)
                dr(17) = IIf(IsDBNull(mrd!nm_wil), " ", mrd!nm_wil)
                dr(18) = IIf(IsDBNull(mrd!kd_wil_isat), " ", mrd!kd_wil_isat)
                dr(19) = IIf(IsDBNull(mrd!subcluster), " ", mrd!subcluster)
                dr(20) = IIf(IsDBNull(mrd!cluster), " ", mrd!cluster)
                dr(21) = IIf(IsDBNull(mrd!sales_area), " ", mrd!sales_area)
                dr(22) = IIf(IsDBNull(mrd!cmo), " ", mrd!cmo)
                dr(23) = IIf(IsDBNull(mrd!jenis_cluster), " ", mrd!jenis_cluster)
                dr(24) = IIf(IsDBNull(mrd!area), " ", mrd!area)
                dr(25) = IIf(IsDBNull(mrd!rtrw), "", mrd!rtrw)
                dr(26) = IIf(IsDBNull(mrd!kelurahan), "", mrd!kelurahan)
                dr(27) = IIf(IsDBNull(mrd!kecamatan), "", mrd!kecamatan)
                ' jenis codes '1' and '2' become SDc and RSc. Any other value, including the
                ' single space left by a null, is kept unchanged.
                Select Case dr.Item(13).trim
                    Case "1"
                        dr.Item(13) = "SDc"
                    Case "2"
                        dr.Item(13) = "RSc"

                End Select
                ' jenis_cluster '1', '2' and '3' become the labels below, and other values pass
                ' through unchanged.
                Select Case dr.Item(23).trim
                    Case "1"
                        dr.Item(23) = "Exclusive"
                    Case "2"
                        dr.Item(23) = "Non Exclusive"
                    Case "3"
                        dr.Item(23) = "Binaan"
                End Select
                DSMaster1.Tables("DtPelanggan1").Rows.Add(dr)
            End While

            mrd.Close()
            mySqlc = "SELECT a.`code`,a.`name`,a.`addr`,a.`rtrw`,a.`kecamatan`,a.`kelurahan`,a.`city`,a.`zip`, a.`phone`,a.`person`,a.`hp`,a.`sales`,a.`owner_name`,"
            mySqlc &= "a.`owner_addr`,a.`owner_phone`,a.`owner_hp`,a.`wilayah` as kd_wil, c.`name` as `nm_wil`,c.`code1` as `kd_wil_isat`,c.`subcluster`, d.`cluster`, d.`sales_area`, d.`area`,d.`cmo`,d.`jenis_cluster`"
            mySqlc &= "from `master_customer` a, `master_wilayah` c,`master_wilayah_cluster` d where a.branch=c.branch and a.`wilayah`=c.`code` and c.branch=d.branch and c.`subcluster`=d.`subcluster` and a.`branch`=@branch "
            If CBoxAktif.Checked = True Then
                mySqlc &= " and a.status='1' "
            End If
            ' The branch parameter is used both in the main filter and in the subquery, so only
            ' customers with no SEV row in this branch are taken. GROUP BY code keeps one row per
            ' customer code when the joins return several.
            mySqlc &= " and a.code not in (select cd_cust from `master_customer_sev` where branch=@branch) GROUP BY a.`code` ORDER BY a.`code`"

            mycmd = New MySqlCommand(mySqlc, mycn)
            mycmd.Parameters.AddWithValue("@branch", strgbra)
            mrd = mycmd.ExecuteReader
            While mrd.Read
                dr = DSMaster1.Tables("DtPelanggan1").NewRow
                dr(0) = IIf(IsDBNull(mrd!code), " ", mrd!code)
                dr(1) = IIf(IsDBNull(mrd!name), " ", mrd!name)
                dr(2) = IIf(IsDBNull(mrd!addr), " ", mrd!addr)
                dr(3) = IIf(IsDBNull(mrd!city), " ", mrd!city)
                dr(4) = IIf(IsDBNull(mrd!zip), " ", mrd!zip)
                dr(5) = IIf(IsDBNull(mrd!phone), " ", mrd!phone)
                dr(6) = IIf(IsDBNull(mrd!person), " ", mrd!person)
                dr(7) = IIf(IsDBNull(mrd!hp), " ", mrd!hp)
                dr(8) = IIf(IsDBNull(mrd!owner_name), " ", mrd!owner_name)
                dr(9) = IIf(IsDBNull(mrd!owner_addr), " ", mrd!owner_addr)
                dr(10) = IIf(IsDBNull(mrd!owner_phone), " ", mrd!owner_phone)
                dr(11) = IIf(IsDBNull(mrd!owner_hp), " ", mrd!owner_hp)
                dr(12) = IIf(IsDBNull(mrd!sales), " ", mrd!sales)
                ' The SEV columns stay empty for these customers, which is why only the cluster
                ' type is mapped below.
                dr(13) = ""
                dr(14) = ""
                dr(15) = ""
                dr(16) = IIf(IsDBNull(mrd!kd_wil), " ", mrd!kd_wil)
                dr(17) = IIf(IsDBNull(mrd!nm_wil), " ", mrd!nm_wil)
                dr(18) = IIf(IsDBNull(mrd!kd_wil_isat), " ", mrd!kd_wil_isat)
                dr(19) = IIf(IsDBNull(mrd!subcluster), " ", mrd!subcluster)
                dr(20) = IIf(IsDBNull(mrd!cluster), " ", mrd!cluster)
                dr(21) = IIf(IsDBNull(mrd!sales_area), " ", mrd!sales_area)
                dr(22) = IIf(IsDBNull(mrd!cmo), " ", mrd!cmo)
                dr(23) = IIf(IsDBNull(mrd!jenis_cluster), " ", mrd!jenis_cluster)
                dr(24) = IIf(IsDBNull(mrd!area), " ", mrd!area)
                dr(25) = IIf(IsDBNull(mrd!rtrw), "", mrd!rtrw)
                dr(26) = IIf(IsDBNull(mrd!kelurahan), "", mrd!kelurahan)
                dr(27) = IIf(IsDBNull(mrd!kecamatan), "", mrd!kecamatan)
                Select Case dr.Item(23).trim
                    Case "1"
                        dr.Item(23) = "Exclusive"
                    Case "2"
                        dr.Item(23) = "Non Exclusive"
                    Case "3"
                        dr.Item(23) = "Binaan"
                End Select
                DSMaster1.Tables("DtPelanggan1").Rows.Add(dr)
            End While

            mrd.Close()


        Catch ex1 As Exception
            MessageBox.Show("Error code " & ex1.Message)
        End Try
        mycn.Close()

        ' The report is built even after an error, from whatever rows reached the table.
        Dim rptCode As New RptFrmCustWil
        Dim strtitle As String = ""
        Dim strprinted As String = ""
        strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) + Microsoft.VisualBasic.Right("00" & Now.Day, 2) + "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

        rptCode.SetDataSource(DSMaster1)
        rptCode.SetParameterValue("strprinted", strprinted)
        ' strbranm is set in Load, so the report shows the branch name found there rather than the
        ' code.
        rptCode.SetParameterValue("strcabang", strbranm)
        CRptV.Visible = True
        If CRptV.ReportSource IsNot rptCode AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = rptCode
        ' Resets the wait cursor set by BtnPreview_Click, which returns straight after calling
        ' this method.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The branch-wide report reads neither the dates nor the combo box, so their controls are
    ''' hidden while RbtnT6 is checked and shown again otherwise. CBoxIOC is hidden in both cases.
    ''' </summary>
    Private Sub RbtnT6_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RbtnT6.CheckedChanged
        If RbtnT6.Checked = True Then
            Label1.Visible = False
            Label34.Visible = False
            DtpMG1.Visible = False
            DtpMG2.Visible = False
            Label33.Visible = False
            CBoxTampil.Visible = False
        Else
            Label1.Visible = True
            Label34.Visible = True
            DtpMG1.Visible = True
            DtpMG2.Visible = True
            Label33.Visible = True
            CBoxTampil.Visible = True
        End If
        CBoxIOC.Visible = False
    End Sub

    Private Sub RbtnT4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RbtnT4.CheckedChanged
        ' CheckedChanged fires both when the button is checked and when it is unchecked, so this
        ' shows CBoxIOC on either change.
        CBoxIOC.Visible = True
    End Sub

    Private Sub RbtnT3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RbtnT3.CheckedChanged
        ' Hides the operator filter box, which only the sales grouping's query reads.
        CBoxIOC.Visible = False
    End Sub

    Private Sub RbtnT5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RbtnT5.CheckedChanged
        CBoxIOC.Visible = False
    End Sub
End Class
