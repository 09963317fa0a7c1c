' Builds a report of daily quantities and profit for one branch and accounting period, and shows
' it in the form's report viewer. On load, it fills in-memory lookup tables from MySQL: branches,
' periods, products, dated cost prices and two product trees. Choosing another branch reloads the
' tables that depend on the branch. The preview button lays out report rows from the product tree,
' then calls P_masuksev to add a block per MSISDN and P_jual to post every transaction into a
' day's quantity and profit columns. A last pass fills the "TTL " subtotal rows and appends a
' grand total; Dttgl1, Dttgl2, the lookup tables and DSLapPenjualan1 are shared, so load must run
' before preview.
Imports MySql.Data.MySqlClient

''' <summary>
''' Every handler works on the form-level DataTables declared below. Most of their columns have no
''' names, so each reader and writer must agree on column positions. Only CboBra_RowSelected
''' refreshes the period, product, price and tree tables after load; the branch table, the company
''' name and DtSev are filled once.
''' </summary>
Public Class FrmPjGPPrint
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    Dim EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' mySQL and myCommand are shared by Load and CboBra_RowSelected, which reassign them before
    ''' each query. P_masuksev and P_jual declare locals with the same names, so they never touch
    ''' these fields.
    ''' </summary>
    Dim mySQL As String
    ''' <summary>
    ''' strcompany is set only in Load from the company lookup. It is copied into column 0 of every
    ''' report row, so it stays empty if that lookup found nothing or failed.
    ''' </summary>
    Dim strcompany As String
    ''' <summary>
    ''' strperiod is rebuilt by BtnPreview_Click before any report row is created. It fills column 1
    ''' of every row, including the rows that P_masuksev and P_jual add.
    ''' </summary>
    Dim strperiod As String
    Dim myCommand As MySqlCommand
    Public intfprint As Integer
    ''' <summary>
    ''' The "DtGP" table of this dataset receives the report rows. By position, 0 is company, 1 is
    ''' period text, 2 is branch text and 3 is the printed description. Column 4 is the key that
    ''' P_jual matches transactions against. 5 to 66 are 31 pairs of quantity and profit per day of
    ''' month, 67 is a flag the code sets to 0 on section headers and 1 on item and total rows, and
    ''' 68 names the group a "TTL " row closes.
    ''' </summary>
    Public DSLapPenjualan1 As New DSLapPenjualan

    ''' <summary>
    ''' Column layouts as built in Load, by position: DtBra is (name, code); DtSetItem is (group
    ''' name, product, description); DtProduct is (product, description, price always 0); DtPeriod
    ''' is (label, date from, date to, month). DtSev is (msisdn, name, price); DtProductPrc is
    ''' (product, yyyyMMdd date string, decimal price); DtSetItemsev is (product, description).
    ''' </summary>
    Dim DtBra, DtSetItem, DtProduct, DtProductPrc, DtPeriod, DtSev, DtSetItemsev As New DataTable
    ''' <summary>
    ''' Dttgl1 and Dttgl2 hold the first and last day of the period. Load and CboBra_RowSelected set
    ''' them for the current month, but BtnPreview_Click overwrites them from the chosen period row
    ''' before P_masuksev and P_jual read them.
    ''' </summary>
    Dim Dttgl1, Dttgl2 As Date

    Private Sub FrmPjGPPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Each time the form is activated, focus returns to the period combo. Together with the
        ' KeyUp handlers, this gives a branch, period, preview keyboard order.
        CboPeriod.Focus()
    End Sub

    Private Sub FrmPjGPPrint_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' Repeats the rights check made in Load, with the user group and this report's key, every
        ' time the form itself receives focus.
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "LapPjlPenjualanGP")
    End Sub

    Private Sub FrmPjGPPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The rights check runs before any data is loaded. It uses the same group and key as
        ' GotFocus.
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "LapPjlPenjualanGP")

        ' The form must be opened as an MDI child of FrmMain. Otherwise the cast yields Nothing
        ' and reading its Width throws before any table is built.
        Dim frm As FrmMain = CType(MdiParent, FrmMain)
        ' The width is capped at 900 pixels and follows the parent when the parent is narrower;
        ' the height is always 504.
        If frm.Width >= 900 Then
            Me.Size = New System.Drawing.Size(900, 504)
        Else
            Me.Size = New System.Drawing.Size(frm.Width, 504)
        End If

        ' The DataColumn objects get captions only. Apart from col14 and col15, their ColumnName
        ' stays empty, so each table names them Column1, Column2 and so on. That is why the rest
        ' of the file reads them by index.
        Dim col1, col2, col3, col4, col5, col6, col7, col17, col18, col8, col9, col10, col11, col12, col13 As New DataColumn
        Dim col14, col15, col16, col19, col20 As New DataColumn

        col1.Caption = "Kode"
        col2.Caption = "Nama"
        col3.Caption = "Nama"
        col4.Caption = "product"
        col5.Caption = "desc"
        col6.Caption = "product"
        col7.Caption = "desc"
        col17.Caption = "harga"
        col8.Caption = "Bulan"
        col9.Caption = "Dari Tgl"
        ' Only the two period date columns, col9 and col10, and the price column col16 get a
        ' non-string type. Every other column, including the DtSev price, holds strings, and
        ' numbers are converted when they are stored or read.
        col9.DataType = Type.GetType("System.DateTime")
        col10.Caption = "S/d Tgl"
        col10.DataType = Type.GetType("System.DateTime")
        col11.Caption = "Kode"
        col12.Caption = "Msisdn"
        col13.Caption = "name"
        col18.Caption = "harga"
        col14.Caption = "Product"
        col14.ColumnName = "product"
        col15.Caption = "tgl"
        col15.ColumnName = "tgl"
        col16.Caption = "harga"
        col16.DataType = Type.GetType("System.Decimal")
        col19.Caption = "product"
        col20.Caption = "desc"

        ' The order of Columns.Add fixes the positions used everywhere else. DtBra gets name at 0
        ' and code at 1, even though col1 was declared first.
        DtBra.Columns.Add(col2)
        DtBra.Columns.Add(col1)

        ' In DtProduct, the third column is filled with 0 for every row. Only positions 0 (code)
        ' and 1 (description) are read later, by the tree loops.
        DtProduct.Columns.Add(col6)
        DtProduct.Columns.Add(col7)
        DtProduct.Columns.Add(col17)

        DtSetItem.Columns.Add(col3)
        DtSetItem.Columns.Add(col4)
        DtSetItem.Columns.Add(col5)

        ' DtPeriod position 3 holds the month number. The combo hides it, and the current-period
        ' search compares it with Now.Month.
        DtPeriod.Columns.Add(col8)
        DtPeriod.Columns.Add(col9)
        DtPeriod.Columns.Add(col10)
        DtPeriod.Columns.Add(col11)

        DtSev.Columns.Add(col12)
        DtSev.Columns.Add(col13)
        DtSev.Columns.Add(col18)

        ' DtProductPrc is the only table with named columns, because P_jual filters it with Select
        ' on "product" and sorts it on "tgl".
        DtProductPrc.Columns.Add(col14)
        DtProductPrc.Columns.Add(col15)
        DtProductPrc.Columns.Add(col16)


        DtSetItemsev.Columns.Add(col19)
        DtSetItemsev.Columns.Add(col20)

        ' The key is the pair product and tgl, so each product can hold one cost price per
        ' calendar day.
        Dim PrimaryKeyColumns(2) As DataColumn
        'Buat Primary key Ke kolom pertama
        PrimaryKeyColumns(0) = DtProductPrc.Columns("product")
        PrimaryKeyColumns(1) = DtProductPrc.Columns("tgl")
        ' With this key in place, loading two cost rows for the same product and day makes
        ' Rows.Add throw. The outer Catch then reports the error, and the queries after it in the
        ' Try block do not run.
        DtProductPrc.PrimaryKey = PrimaryKeyColumns

        Dim Cnn As New MySqlConnection
        ' The connection is built by F_con from the module-level server, user, password and
        ' database values. The same call is repeated in every method that queries the database.
        Cnn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        ' j counts the branches in the user's group. After the Try block it decides whether the
        ' branch combo is shown.
        Dim j As Int16
        j = 0
        'cek periode
        Dim teye = Now.Year
        ' Periods are loaded for both the current and the previous calendar year, so the combo
        ' also offers the months just before a year change.
        Dim teysbt = teye - 1

        Try
            'cari periode
            Cnn.Open()
            mySQL = "select `year`,`month`,`date_from`,`date_to` from `master_periode` where branch=@branch and (year=@year1 or year=@year2) order by `year`,`month`"
            myCommand = New MySqlCommand(mySQL, Cnn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myCommand.Parameters.AddWithValue("@year1", teye)
            myCommand.Parameters.AddWithValue("@year2", teysbt)
            ' Only one reader can be open on a MySQL connection at a time. Each reader in this
            ' method is therefore closed before the next command is executed on the same Cnn.
            Dim myReader As MySqlDataReader = myCommand.ExecuteReader()

            Dim rmonth, ryear As Integer
            While myReader.Read()

                rmonth = IIf(IsDBNull(myReader.GetInt16("month")) = True, 0, myReader.GetInt16("month"))
                ryear = IIf(IsDBNull(myReader.GetInt16("year")) = True, 0, myReader.GetInt16("year"))

                Dim rproduct As DataRow
                rproduct = DtPeriod.NewRow()
                ' Mid cuts the nine-character slot for the month out of the padded name string.
                ' Month 3 starts at 9 × 2 + 1 = 19 and yields "Maret" plus four spaces. The label
                ' is the year, two spaces, then that slot, and the period searches below read the
                ' year back with Left(label, 4).
                rproduct(0) = ryear & "  " & Mid("Januari  Februari Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember ", (9 * (rmonth - 1)) + 1, 9)
                rproduct(1) = myReader.GetDateTime("date_from")
                rproduct(2) = myReader.GetDateTime("date_to")
                rproduct(3) = rmonth
                DtPeriod.Rows.Add(rproduct)

            End While
            myReader.Close()

            'cari nama cabang
            mySQL = "select b.`name`, a.`branch` from `master_group_branch` a,`master_branch` b where a.`branch`=b.`code` and a.`group`=@group group by a.`branch` order by a.`branch`"
            myCommand = New MySqlCommand(mySQL, Cnn)
            myCommand.Parameters.AddWithValue("@group", NorneMexMod.strgrp)
            myReader = myCommand.ExecuteReader()

            'cari nama cabang
            Dim rbranch, rname As String
            While myReader.Read()

                rbranch = IIf(IsDBNull(myReader.Item("branch")) = True, "", myReader.Item("branch"))
                rname = IIf(IsDBNull(myReader.Item("name")) = True, "", myReader.Item("name"))

                Dim rproduct As DataRow
                rproduct = DtBra.NewRow()
                rproduct(0) = rname
                rproduct(1) = rbranch
                DtBra.Rows.Add(rproduct)

                ' j increases once per branch row. Only the count matters; the rows themselves are
                ' already in DtBra.
                j += 1
            End While
            myReader.Close()

            'cari nama perusahaan
            mySQL = "select `name` from `master_company`  where `code`=@code "
            myCommand = New MySqlCommand(mySQL, Cnn)
            myCommand.Parameters.AddWithValue("@code", NorneMexMod.strocom)
            myReader = myCommand.ExecuteReader()

            While myReader.Read()
                strcompany = IIf(IsDBNull(myReader.Item("name")) = True, "", myReader.Item("name"))
            End While
            myReader.Close()

            'CARI PRODUCT
            mySQL = "SELECT `desc`,`product` FROM `master_product` order by `desc`"
            myCommand = New MySqlCommand(mySQL, Cnn)
            myReader = myCommand.ExecuteReader()

            Dim rdesc, rproduct1 As String

            While myReader.Read()
                rdesc = IIf(IsDBNull(myReader.Item("desc")) = True, "", myReader.Item("desc"))
                rproduct1 = IIf(IsDBNull(myReader.Item("product")) = True, "", myReader.Item("product"))

                Dim rproduct As DataRow
                rproduct = DtProduct.NewRow()
                rproduct(0) = rproduct1
                rproduct(1) = rdesc
                rproduct(2) = 0
                DtProduct.Rows.Add(rproduct)

            End While
            myReader.Close()

            Dim rproduct2, rproduct3 As String
            Dim rprice2 As Decimal
            Dim rdate As Date

            'CARI PRODUCT PRICE
            mySQL = "SELECT `product`,`date`,`hrg_modal` FROM `master_product_modal_detail` where `branch`=@branch order by `product`,`date`"
            myCommand = New MySqlCommand(mySQL, Cnn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myReader = myCommand.ExecuteReader()

            While myReader.Read()
                rproduct2 = IIf(IsDBNull(myReader.Item("product")) = True, "", myReader.Item("product"))
                rprice2 = IIf(IsDBNull(myReader.Item("hrg_modal")) = True, 0, myReader.Item("hrg_modal"))
                rdate = myReader.GetDateTime("date")
                rproduct3 = ""
                Try
                    ' The date is stored as a yyyyMMdd string. Strings in this form sort and
                    ' compare in calendar order, which P_jual's price search relies on.
                    rproduct3 = rdate.ToString("yyyyMMdd")
                Catch ex As Exception

                End Try

                Dim rproduct As DataRow
                rproduct = DtProductPrc.NewRow()
                rproduct(0) = rproduct2
                rproduct(1) = rproduct3
                rproduct(2) = rprice2
                DtProductPrc.Rows.Add(rproduct)

            End While
            myReader.Close()


            'cari data setitem
            mySQL = "SELECT `name`,`product` FROM  `master_product_tree` where `branch`=@branch and `group`=0 order by `name`,`line`"
            myCommand = New MySqlCommand(mySQL, Cnn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myReader = myCommand.ExecuteReader()

            Dim i As Int16
            Dim rdsc1 As String
            i = 0
            rdesc = ""
            rdsc1 = ""
            'cari parent
            While myReader.Read()

                ' i counts tree rows read. It lets the first header skip the subtotal that would
                ' otherwise close a group that does not exist yet.
                i += 1

                rdesc = IIf(IsDBNull(myReader.Item("name")) = True, "", myReader.Item("name"))
                rproduct1 = IIf(IsDBNull(myReader.Item("product")) = True, "", myReader.Item("product"))

                Dim desc As String

                desc = ""

                ' The description comes from a linear scan of DtProduct on trimmed codes, and the
                ' first match wins. An unknown code or an empty product leaves the description
                ' blank, which is how header rows end up with an empty third column.
                If rproduct1 <> "" Then
                    For Each dr As DataRow In DtProduct.Rows
                        If rproduct1.Trim = dr(0).ToString.Trim Then
                            desc = dr(1)
                            Exit For
                        End If
                    Next
                End If

                ' When a new header appears after at least one row, a subtotal row for the
                ' previous group is inserted first. For example, tree rows (A,""), (A,p1), (B,""),
                ' (B,p2) give A header, p1, "TTL A", B header, p2. The final "TTL B" is added
                ' after the loop.
                If rproduct1 = "" And i > 1 Then
                    Dim rproduct As DataRow
                    rproduct = DtSetItem.NewRow()
                    rproduct(0) = rdsc1
                    rproduct(1) = ""
                    rproduct(2) = "TTL " & rdsc1
                    DtSetItem.Rows.Add(rproduct)
                End If

                Dim rproduct1x As DataRow
                rproduct1x = DtSetItem.NewRow()
                rproduct1x(0) = rdesc
                rproduct1x(1) = rproduct1
                rproduct1x(2) = desc
                DtSetItem.Rows.Add(rproduct1x)

                ' rdsc1 remembers the previous row's group name, so the subtotal inserted at the
                ' next header carries the name of the group it closes.
                rdsc1 = rdesc

            End While
            myReader.Close()

            ' Closes the last group after the reader is exhausted. The check on the name skips it
            ' when the tree was empty or its last row had no name.
            If DtSetItem.Rows.Count > 0 And rdesc.Trim <> "" Then
                Dim rproduct As DataRow
                rproduct = DtSetItem.NewRow()
                rproduct(0) = rdesc
                rproduct(1) = ""
                rproduct(2) = "TTL " & rdesc
                DtSetItem.Rows.Add(rproduct)
            End If

            'cari data setitem
            DtSetItemsev.Rows.Clear()
            mySQL = "SELECT `product` FROM  `master_product_tree` where `branch`=@branch and `group`=1 order by `line`"
            myCommand = New MySqlCommand(mySQL, Cnn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myReader = myCommand.ExecuteReader()

            'cari parent
            rdesc = ""
            rdsc1 = ""
            Dim desc1 As String
            While myReader.Read()

                ' i keeps counting from the previous loop here, but nothing in this loop reads it.
                i += 1

                rproduct1 = IIf(IsDBNull(myReader.Item("product")) = True, "", myReader.Item("product"))

                desc1 = ""

                If rproduct1 <> "" Then
                    For Each dr As DataRow In DtProduct.Rows
                        If rproduct1.Trim = dr(0).ToString.Trim Then
                            desc1 = dr(1)
                            Exit For
                        End If
                    Next
                End If

                Dim rproduct1x As DataRow
                rproduct1x = DtSetItemsev.NewRow()
                rproduct1x(0) = rproduct1
                rproduct1x(1) = desc1
                DtSetItemsev.Rows.Add(rproduct1x)

            End While
            myReader.Close()

        Catch ex As Exception
            ' Any failure shows the message and leaves the tables holding whatever was loaded
            ' before the failing step. The combos below are still bound to them.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        Cnn.Close()

        ' The combos are bound after the connection is closed, so a load error still leaves the
        ' form usable, with partial or empty lists.
        CboBra.DataSource = DtBra
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40

        CboPeriod.DataSource = DtPeriod
        CboPeriod.DisplayLayout.Bands(0).Columns(0).Width = 100
        CboPeriod.DisplayLayout.Bands(0).Columns(1).Width = 80
        CboPeriod.DisplayLayout.Bands(0).Columns(2).Width = 80
        ' The month number in column 3 stays in the bound table for the period searches but is
        ' hidden from the user.
        CboPeriod.DisplayLayout.Bands(0).Columns(3).Hidden = True


        ' Preselects the user's own branch by code and shows its name. If that code is not in the
        ' group's list, the combo text stays empty.
        For i As Integer = 0 To DtBra.Rows.Count - 1
            If NorneMexMod.strgbra.Trim = DtBra.Rows(i).Item(1).ToString.Trim Then
                CboBra.Text = DtBra.Rows(i).Item(0)
                Exit For
            End If
        Next


        For i As Integer = 0 To DtPeriod.Rows.Count - 1
            'cari PERIODE berdasarkan bulan dan tahun berjalan
            If Now.Month = DtPeriod.Rows(i).Item(3) And Now.Year = Microsoft.VisualBasic.Left(DtPeriod.Rows(i).Item(0), 4) Then
                CboPeriod.Text = DtPeriod.Rows(i).Item(0)
                Dttgl1 = DtPeriod.Rows(i).Item(1)
                Dttgl2 = DtPeriod.Rows(i).Item(2)
                Exit For
            End If
        Next

        ' The branch selector and its label appear only when the group has two or more branches.
        ' Otherwise BtnPreview_Click keeps the user's own branch.
        If j > 1 Then
            CboBra.Visible = True
            Label1.Visible = True
        Else
            CboBra.Visible = False
            Label1.Visible = False
        End If

    End Sub
    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Toggles the filter group box between collapsed (30 pixels) and expanded (122 pixels).
        ' The viewer's top padding (44 or 130) moves with it so the report stays visible below the
        ' box.
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 122
            Lblmin.Text = "-"
            CRptV.DockPadding.Top = 130
        Else
            Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub

    Private Sub CboBra_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        ' Every key release in the branch combo moves focus on to the period combo, including the
        ' first keystroke of any typing.
        CboPeriod.Focus()
    End Sub

    Private Sub CboPeriod_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboPeriod.KeyUp
        ' Likewise, any key released in the period combo sends focus to the preview button.
        BtnPreview.Focus()
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Reloads the tables that depend on the branch when another branch row is picked. The branch
    ''' code is found by matching the combo's display text against DtBra names, and the first
    ''' trimmed match wins.
    ''' </summary>
    Private Sub CboBra_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboBra.RowSelected
        Dim kode As String
        kode = ""
        Dim teye, teysbt As Integer

        For Each dr As DataRow In DtBra.Rows
            If CboBra.Text.Trim = dr(0).ToString.Trim Then
                kode = dr(1)
                Exit For
            End If
        Next
        'cek periode
        If kode.Trim <> "" Then
            teye = Now.Year
            teysbt = teye - 1

            Dim Cnn As New MySqlConnection
            Cnn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

            Try
                'cari periode
                Cnn.Open()

                ' Periods are cleared and refilled for the chosen branch with the same two-year
                ' query and label format as Load.
                DtPeriod.Rows.Clear()

                mySQL = "select `year`,`month`,`date_from`,`date_to` from `master_periode` where branch=@branch and (year=@year1 or year=@year2) order by `year`,`month`"
                myCommand = New MySqlCommand(mySQL, Cnn)
                myCommand.Parameters.AddWithValue("@branch", kode)
                myCommand.Parameters.AddWithValue("@year1", teye)
                myCommand.Parameters.AddWithValue("@year2", teysbt)
                Dim myReader As MySqlDataReader = myCommand.ExecuteReader()

                Dim rmonth, ryear As Integer

                While myReader.Read()

                    rmonth = IIf(IsDBNull(myReader.GetInt16("month")) = True, 0, myReader.GetInt16("month"))
                    ryear = IIf(IsDBNull(myReader.GetInt16("year")) = True, 0, myReader.GetInt16("year"))

                    Dim rproduct As DataRow
                    rproduct = DtPeriod.NewRow()
                    rproduct(0) = ryear & "  " & Mid("Januari  Februari Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember ", (9 * (rmonth - 1)) + 1, 9)
                    rproduct(1) = myReader.GetDateTime("date_from")
                    rproduct(2) = myReader.GetDateTime("date_to")
                    rproduct(3) = rmonth
                    DtPeriod.Rows.Add(rproduct)

                End While
                myReader.Close()

                Dim rproduct2, rproduct3 As String
                Dim rprice2 As Decimal
                Dim rdate As Date

                'CARI PRODUCT
                DtProduct.Rows.Clear()
                mySQL = "SELECT `desc`,`product` FROM `master_product` order by `desc`"
                myCommand = New MySqlCommand(mySQL, Cnn)
                myReader = myCommand.ExecuteReader()

                Dim rdesc, rproduct1 As String

                While myReader.Read()
                    rdesc = IIf(IsDBNull(myReader.Item("desc")) = True, "", myReader.Item("desc"))
                    rproduct1 = IIf(IsDBNull(myReader.Item("product")) = True, "", myReader.Item("product"))

                    Dim rproduct As DataRow
                    rproduct = DtProduct.NewRow()
                    rproduct(0) = rproduct1
                    rproduct(1) = rdesc
                    rproduct(2) = 0
                    DtProduct.Rows.Add(rproduct)

                End While
                myReader.Close()

                'CARI PRODUCT PRICE
                DtProductPrc.Rows.Clear()
                mySQL = "SELECT `product`,`date`,`hrg_modal` FROM `master_product_modal_detail` where `branch`=@branch order by `product`,`date`"
                myCommand = New MySqlCommand(mySQL, Cnn)
                myCommand.Parameters.AddWithValue("@branch", kode)
                myReader = myCommand.ExecuteReader()

                While myReader.Read()
                    rproduct2 = IIf(IsDBNull(myReader.Item("product")) = True, "", myReader.Item("product"))
                    rprice2 = IIf(IsDBNull(myReader.Item("hrg_modal")) = True, 0, myReader.Item("hrg_modal"))
                    rdate = myReader.GetDateTime("date")
                    rproduct3 = ""
                    Try
                        rproduct3 = rdate.ToString("yyyyMMdd")
                    Catch ex As Exception

                    End Try

                    Dim rproduct As DataRow
                    rproduct = DtProductPrc.NewRow()
                    rproduct(0) = rproduct2
                    rproduct(1) = rproduct3
                    rproduct(2) = rprice2
                    DtProductPrc.Rows.Add(rproduct)

                End While
                myReader.Close()

                'cari data setitem
                mySQL = "SELECT `name`,`product` FROM  `master_product_tree` where `branch`=@branch and `group`=0 order by `name`,`line`"
                myCommand = New MySqlCommand(mySQL, Cnn)
                myCommand.Parameters.AddWithValue("@branch", kode)
                myReader = myCommand.ExecuteReader()

                Dim i As Int16
                Dim rdsc1 As String
                i = 0
                rdesc = ""
                rdsc1 = ""
                'cari parent
                DtSetItem.Rows.Clear()
                While myReader.Read()

                    i += 1

                    rdesc = IIf(IsDBNull(myReader.Item("name")) = True, "", myReader.Item("name"))
                    rproduct1 = IIf(IsDBNull(myReader.Item("product")) = True, "", myReader.Item("product"))

                    Dim desc As String

                    desc = ""

                    If rproduct1 <> "" Then
                        For Each dr As DataRow In DtProduct.Rows
                            If rproduct1.Trim = dr(0).ToString.Trim Then
                                desc = dr(1)
                                Exit For
                            End If
                        Next
                    End If

                    If rproduct1 = "" And i > 1 Then
                        Dim rproduct As DataRow
                        rproduct = DtSetItem.NewRow()
                        rproduct(0) = rdsc1
                        rproduct(1) = ""
                        rproduct(2) = "TTL " & rdsc1
                        DtSetItem.Rows.Add(rproduct)
                    End If

                    Dim rproduct1x As DataRow
                    rproduct1x = DtSetItem.NewRow()
                    rproduct1x(0) = rdesc
                    rproduct1x(1) = rproduct1
                    rproduct1x(2) = desc
                    DtSetItem.Rows.Add(rproduct1x)

                    rdsc1 = rdesc

                End While
                myReader.Close()

                If DtSetItem.Rows.Count > 0 And rdesc.Trim <> "" Then
                    Dim rproduct As DataRow
                    rproduct = DtSetItem.NewRow()
                    rproduct(0) = rdesc
                    rproduct(1) = ""
                    rproduct(2) = "TTL " & rdesc
                    DtSetItem.Rows.Add(rproduct)
                End If

                'cari data setitem
                DtSetItemsev.Rows.Clear()
                mySQL = "SELECT `product` FROM  `master_product_tree` where `branch`=@branch and `group`=1 order by `line`"
                myCommand = New MySqlCommand(mySQL, Cnn)
                myCommand.Parameters.AddWithValue("@branch", kode)
                myReader = myCommand.ExecuteReader()

                'cari parent
                rdesc = ""
                rdsc1 = ""
                Dim desc1 As String
                While myReader.Read()

                    i += 1

                    rproduct1 = IIf(IsDBNull(myReader.Item("product")) = True, "", myReader.Item("product"))

                    desc1 = ""

                    If rproduct1 <> "" Then
                        For Each dr As DataRow In DtProduct.Rows
                            If rproduct1.Trim = dr(0).ToString.Trim Then
                                desc1 = dr(1)
                                Exit For
                            End If
                        Next
                    End If

                    Dim rproduct1x As DataRow
                    rproduct1x = DtSetItemsev.NewRow()
                    rproduct1x(0) = rproduct1
                    rproduct1x(1) = desc1
                    DtSetItemsev.Rows.Add(rproduct1x)

                End While
                myReader.Close()

            Catch ex As Exception
                ' As in Load, an error leaves the tables partly refilled. The current-period
                ' search below still runs on whatever DtPeriod now holds.
                MessageBox.Show("Error Code " & ex.Message)
            End Try
            Cnn.Close()

            ' Reselects the current month for the new branch and resets Dttgl1/Dttgl2. If the new
            ' branch has no such period, the old combo text and dates remain.
            For Rs As Int32 = 0 To DtPeriod.Rows.Count - 1
                'cari PERIODE berdasarkan bulan dan tahun berjalan
                If Now.Month = DtPeriod.Rows(Rs).Item(3) And Now.Year = Microsoft.VisualBasic.Left(DtPeriod.Rows(Rs).Item(0), 4) Then
                    CboPeriod.Text = DtPeriod.Rows(Rs).Item(0)
                    Dttgl1 = DtPeriod.Rows(Rs).Item(1)
                    Dttgl2 = DtPeriod.Rows(Rs).Item(2)
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Builds the whole report. It checks the inputs, lays out the rows from the tree, lets
    ''' P_masuksev and P_jual add and fill rows, computes group subtotals and a grand total, and
    ''' then binds the dataset to the viewer.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Dim Cnn As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor

        Dim GP As RPTPjGP

        Dim fromdate, todate As String
        Dim num As Int16

        Dim strprinted As String

        Dim strbranch As String
        ' The default branch is the user's own. It is replaced only when the branch combo is
        ' visible and its text matches a DtBra name.
        strbranch = NorneMexMod.strgbra

        ' An empty visible branch combo stops the preview, shows the message through the error
        ' provider, and puts back the default cursor that was set above.
        If CboBra.Visible = True And CboBra.Text = "" Then
            ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong")
            CboBra.Focus()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        If CboBra.Visible = True Then
            For Each dr As DataRow In DtBra.Rows
                If CboBra.Text.Trim = dr(0).ToString.Trim Then
                    strbranch = dr(1)
                    Exit For
                End If
            Next
        End If

        ' A period row must be active in the combo; typed text alone is not enough. Its hidden
        ' date columns give the range used by every query.
        If CboPeriod.ActiveRow Is Nothing Then
            ErrProv.SetError(CboPeriod, "Periode Tidak Boleh Kosong")
            CboPeriod.Focus()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' These assignments overwrite any dates set during load or branch selection. P_masuksev
        ' and P_jual read Dttgl1 and Dttgl2, so they must run after this.
        Dttgl1 = CDate(CboPeriod.ActiveRow.Cells(1).Value)
        Dttgl2 = CDate(CboPeriod.ActiveRow.Cells(2).Value)

        strprinted = ""

        Cnn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        fromdate = Dttgl1.ToString("yyyy-MM-dd")
        todate = Dttgl2.ToString("yyyy-MM-dd")
        ' Builds the period text for the report header as two dd-MM-yyyy dates joined by "   s/d
        ' ".
        strperiod = Dttgl1.ToString("dd-MM-yyyy") & "   s/d   " & Dttgl2.ToString("dd-MM-yyyy")

        ' Clears the rows from any earlier preview, so each run starts from an empty report table.
        DSLapPenjualan1.Tables("DtGP").Rows.Clear()

        num = 0

        ' Copies DtSetItem into report rows in tree order. Headers and "TTL " rows reset the item
        ' counter, and products are numbered within their group, as in "  1. " plus the
        ' description, with the product code in column 4 so P_jual can find the row.
        For Each dr As DataRow In DtSetItem.Rows
            Dim rproduct As DataRow
            rproduct = DSLapPenjualan1.Tables("DtGP").NewRow()
            rproduct(0) = strcompany
            rproduct(1) = strperiod
            rproduct(2) = CboBra.Text
            ' A row with no product is either a header (no description, so the group name is
            ' printed) or a subtotal (description "TTL name"). Both get an empty key, so P_jual
            ' never posts values to them.
            If dr(1) = "" Then
                num = 0
                If dr(2) = "" Then
                    rproduct(3) = dr(0)
                    rproduct(4) = ""
                    rproduct(67) = 0
                Else
                    rproduct(3) = dr(2)
                    rproduct(4) = ""
                    rproduct(67) = 0
                End If
            Else
                num += 1
                rproduct(3) = "  " & num & ". " & dr(2)
                rproduct(4) = dr(1)
                rproduct(67) = 1
            End If
            ' Subtotal rows get flag 1 even though they were set to 0 as product-less rows above.
            If Microsoft.VisualBasic.Left(dr(2), 4) = "TTL " Then
                rproduct(67) = 1
            End If
            ' Column 68 carries the group name on every row. The subtotal pass compares it with
            ' the text after "TTL " to decide whether a total row belongs to this report.
            rproduct(68) = dr(0)
            DSLapPenjualan1.Tables("DtGP").Rows.Add(rproduct)
        Next

        Try
            Cnn.Open()

            ' P_masuksev must run before P_jual, because P_jual only adds to MSISDN rows that
            ' already exist and drops transactions whose key has no row. Each helper opens its own
            ' connection and reports its own errors.
            P_masuksev(strbranch)


            P_jual(strbranch)

        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
        End Try

        Cnn.Close()

        ' Each group of nine, nine, nine and four accumulators adds up to 31 running totals, one
        ' for each even profit column from 6 to 66. Every total has a matching grand total in the
        ' X-suffixed set, and quantity columns are not totalled.
        Dim TBeli, TBeli1, TBeli2, TBeli3, TBeli4, TBeli5, TBeli6, TBeli7, TBeli8 As Decimal
        Dim TJual, TJual1, TJual2, TJual3, TJual4, TJual5, TJual6, TJual7, TJual8 As Decimal
        Dim DTot38, DTot32, DTot33, DTot4, DTot5, DTot6, DTot7, DTot9, DTot10 As Decimal
        Dim DTot, DTot1, DTot2, DTot3 As Decimal
        Dim TBeliX, TBeli1X, TBeli2X, TBeli3X, TBeli4X, TBeli5X, TBeli6X, TBeli7X, TBeli8X As Decimal
        Dim TJualX, TJual1X, TJual2X, TJual3X, TJual4X, TJual5X, TJual6X, TJual7X, TJual8X As Decimal
        Dim DTot38X, DTot32X, DTot33X, DTot4X, DTot5X, DTot6X, DTot7X, DTot9X, DTot10X As Decimal
        Dim DTotX, DTot1X, DTot2X, DTot3X As Decimal

        ' Runs once through the report rows in order, adding each non-total row into the running
        ' totals. For example, products with day-1 profits of 100 and 50 followed by "TTL A" write
        ' 150 into that row's column 6. The running totals then return to zero for the next group.
        For Each dr As DataRow In DSLapPenjualan1.Tables("DtGP").Rows
            If Microsoft.VisualBasic.Left(dr(3), 4) = "TTL " Then
                ' The totals are written only when the row's column 68 equals the trimmed name
                ' after "TTL ". Either way, the running totals are reset below, so a total row
                ' that does not match discards what was gathered since the previous one.
                If dr(68).ToString.Trim = Microsoft.VisualBasic.Right(dr(3), dr(3).ToString.Length - 4).Trim Then
                    dr(6) = TBeli
                    dr(8) = TBeli1
                    dr(10) = TBeli2
                    dr(12) = TBeli3
                    dr(14) = TBeli4
                    dr(16) = TBeli5
                    dr(18) = TBeli6
                    dr(20) = TBeli7
                    dr(22) = TBeli8
                    '-------------------
                    dr(24) = TJual
                    dr(26) = TJual1
                    dr(28) = TJual2
                    dr(30) = TJual3
                    dr(32) = TJual4
                    dr(34) = TJual5
                    dr(36) = TJual6
                    dr(38) = TJual7
                    dr(40) = TJual8
                    '----------------
                    dr(42) = DTot38
                    dr(44) = DTot32
                    dr(46) = DTot33
                    dr(48) = DTot4
                    dr(50) = DTot5
                    dr(52) = DTot6
                    dr(54) = DTot7
                    dr(56) = DTot9
                    dr(58) = DTot10
                    '----------------
                    dr(60) = DTot
                    dr(62) = DTot1
                    dr(64) = DTot2
                    dr(66) = DTot3
                    ' Only subtotals that were written are added into the grand totals, so every
                    ' item row counts once through its group.
                    TBeliX = TBeliX + TBeli
                    TBeli1X = TBeli1X + TBeli1
                    TBeli2X = TBeli2X + TBeli2
                    TBeli3X = TBeli3X + TBeli3
                    TBeli4X = TBeli4X + TBeli4
                    TBeli5X = TBeli5X + TBeli5
                    TBeli6X = TBeli6X + TBeli6
                    TBeli7X = TBeli7X + TBeli7
                    TBeli8X = TBeli8X + TBeli8
                    '----------------
                    TJualX = TJualX + TJual
                    TJual1X = TJual1X + TJual1
                    TJual2X = TJual2X + TJual2
                    TJual3X = TJual3X + TJual3
                    TJual4X = TJual4X + TJual4
                    TJual5X = TJual5X + TJual5
                    TJual6X = TJual6X + TJual6
                    TJual7X = TJual7X + TJual7
                    TJual8X = TJual8X + TJual8
                    '----------------
                    DTot38X = DTot38X + DTot38
                    DTot32X = DTot32X + DTot32
                    DTot33X = DTot33X + DTot33
                    DTot4X = DTot4X + DTot4
                    DTot5X = DTot5X + DTot5
                    DTot6X = DTot6X + DTot6
                    DTot7X = DTot7X + DTot7
                    DTot9X = DTot9X + DTot9
                    DTot10X = DTot10X + DTot10
                    '----------------
                    DTotX = DTotX + DTot
                    DTot1X = DTot1X + DTot1
                    DTot2X = DTot2X + DTot2
                    DTot3X = DTot3X + DTot3
                End If
                ' The reset happens on every "TTL " row, so item rows after the last total row,
                ' such as those P_jual appends for products not in the tree, reach no subtotal and
                ' no grand total.
                TBeli = 0
                TBeli1 = 0
                TBeli2 = 0
                TBeli3 = 0
                TBeli4 = 0
                TBeli5 = 0
                TBeli6 = 0
                TBeli7 = 0
                TBeli8 = 0
                '------------------
                TJual = 0
                TJual1 = 0
                TJual2 = 0
                TJual3 = 0
                TJual4 = 0
                TJual5 = 0
                TJual6 = 0
                TJual7 = 0
                TJual8 = 0
                '----------------
                DTot38 = 0
                DTot32 = 0
                DTot33 = 0
                DTot4 = 0
                DTot5 = 0
                DTot6 = 0
                DTot7 = 0
                DTot9 = 0
                DTot10 = 0
                '----------------
                DTot = 0
                DTot1 = 0
                DTot2 = 0
                DTot3 = 0
            Else
                ' Header and item rows alike are added here. Headers carry no posted values, so
                ' normally only item rows change the totals.
                TBeli = TBeli + dr(6)
                TBeli1 = TBeli1 + dr(8)
                TBeli2 = TBeli2 + dr(10)
                TBeli3 = TBeli3 + dr(12)
                TBeli4 = TBeli4 + dr(14)
                TBeli5 = TBeli5 + dr(16)
                TBeli6 = TBeli6 + dr(18)
                TBeli7 = TBeli7 + dr(20)
                TBeli8 = TBeli8 + dr(22)
                '------------------
                TJual = TJual + dr(24)
                TJual1 = TJual1 + dr(26)
                TJual2 = TJual2 + dr(28)
                TJual3 = TJual3 + dr(30)
                TJual4 = TJual4 + dr(32)
                TJual5 = TJual5 + dr(34)
                TJual6 = TJual6 + dr(36)
                TJual7 = TJual7 + dr(38)
                TJual8 = TJual8 + dr(40)
                '---------------
                DTot38 = DTot38 + dr(42)
                DTot32 = DTot32 + dr(44)
                DTot33 = DTot33 + dr(46)
                DTot4 = DTot4 + dr(48)
                DTot5 = DTot5 + dr(50)
                DTot6 = DTot6 + dr(52)
                DTot7 = DTot7 + dr(54)
                DTot9 = DTot9 + dr(56)
                DTot10 = DTot10 + dr(58)
                '---------------
                DTot = DTot + dr(60)
                DTot1 = DTot1 + dr(62)
                DTot2 = DTot2 + dr(64)
                DTot3 = DTot3 + dr(66)
            End If
        Next

        ' The grand total row is added only when the report has rows. It gets flag 1 and no key,
        ' so nothing else posts into it.
        If DSLapPenjualan1.Tables("DtGP").Rows.Count > 0 Then
            Dim rproduct As DataRow
            rproduct = DSLapPenjualan1.Tables("DtGP").NewRow()
            rproduct(0) = strcompany
            rproduct(1) = strperiod
            rproduct(2) = CboBra.Text
            rproduct(3) = "* * * G R A N D  T O T A L * * * "
            rproduct(6) = TBeliX
            rproduct(8) = TBeli1X
            rproduct(10) = TBeli2X
            rproduct(12) = TBeli3X
            rproduct(14) = TBeli4X
            rproduct(16) = TBeli5X
            rproduct(18) = TBeli6X
            rproduct(20) = TBeli7X
            rproduct(22) = TBeli8X
            '------------------
            rproduct(24) = TJualX
            rproduct(26) = TJual1X
            rproduct(28) = TJual2X
            rproduct(30) = TJual3X
            rproduct(32) = TJual4X
            rproduct(34) = TJual5X
            rproduct(36) = TJual6X
            rproduct(38) = TJual7X
            rproduct(40) = TJual8X
            '----------------
            rproduct(42) = DTot38X
            rproduct(44) = DTot32X
            rproduct(46) = DTot33X
            rproduct(48) = DTot4X
            rproduct(50) = DTot5X
            rproduct(52) = DTot6X
            rproduct(54) = DTot7X
            rproduct(56) = DTot9X
            rproduct(58) = DTot10X
            '----------------
            rproduct(60) = DTotX
            rproduct(62) = DTot1X
            rproduct(64) = DTot2X
            rproduct(66) = DTot3X
            rproduct(67) = 1
            DSLapPenjualan1.Tables("DtGP").Rows.Add(rproduct)
        End If


        GP = New RPTPjGP

        'STR PRINTED

        strprinted = "Printed by: " & NorneMexMod.strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

        GP.SetDataSource(DSLapPenjualan1)
        GP.SetParameterValue("strprinted", strprinted)

        CRptV.Visible = True

        ' Disposes the report previously shown, when it differs from the new one and is
        ' disposable, before the viewer switches to the new report.
        If CRptV.ReportSource IsNot GP AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = GP
        ' The print and export buttons appear only when intPrint is 1; otherwise the report can
        ' only be viewed.
        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Adds three sections (TLD, SD and RS) to the report, each built from its own master table for
    ''' the branch. Every MSISDN gets a numbered row keyed by the MSISDN, followed by one sub-row
    ''' per group 1 product keyed by the MSISDN plus the product code. A closing "TTL " row follows
    ''' each non-empty section.
    ''' </summary>
    Sub P_masuksev(ByVal strbranch As String)
        Dim Cnn As New MySqlConnection
        Cnn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        Dim fromdate, todate As String

        fromdate = Dttgl1.ToString("yyyy-MM-dd")
        todate = Dttgl2.ToString("yyyy-MM-dd")

        Try
            Cnn.Open()

            Dim mySQL As String
            Dim myCommand As MySqlCommand
            Dim rmsisdn, rname As String
            Dim bbq, price As Decimal
            Dim ketemu As Boolean
            Dim rbbq As Decimal

            'CARI SEV TLD
            Dim rkode As Int16
            rkode = 0
            ' Reads the TLD master rows for the branch ordered by name. rkode numbers them and
            ' also tells the loop when to add the section header.
            mySQL = "SELECT `msisdn`,`name`,`bbq`,`hrg_modal`,`saldo` FROM `master_sev_tld` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, Cnn)
            myCommand.Parameters.AddWithValue("@branch", strbranch)
            Dim myReader As MySqlDataReader = myCommand.ExecuteReader()

            While myReader.Read()
                rkode += 1

                rmsisdn = IIf(IsDBNull(myReader.Item("msisdn")) = True, "", myReader.Item("msisdn"))
                rname = IIf(IsDBNull(myReader.Item("name")) = True, "", myReader.Item("name"))
                bbq = IIf(IsDBNull(myReader.GetDecimal("bbq")) = True, 0, myReader.GetDecimal("bbq"))
                price = IIf(IsDBNull(myReader.GetDecimal("hrg_modal")) = True, 0, myReader.GetDecimal("hrg_modal"))
                rbbq = bbq

                ' DtSev gets each MSISDN once, holding the name and cost price seen first. P_jual
                ' uses it as a fallback cost source, and because nothing clears it, entries
                ' persist across previews and branches while the form is open.
                ketemu = False
                For Each dr As DataRow In DtSev.Rows
                    If dr(0).ToString.Trim = rmsisdn.Trim Then
                        ketemu = True
                        Exit For
                    End If
                Next
                If ketemu = False Then
                    Dim rproduct As DataRow
                    rproduct = DtSev.NewRow()
                    rproduct(0) = rmsisdn
                    rproduct(1) = rname
                    rproduct(2) = price
                    DtSev.Rows.Add(rproduct)
                End If

                ' An MSISDN whose key is already in the report, from an earlier row or section, is
                ' skipped entirely, so it never gets a second block.
                ketemu = False
                For Each dr As DataRow In DSLapPenjualan1.Tables("DtGP").Rows
                    If dr(4).ToString.Trim = rmsisdn.Trim Then
                        ketemu = True
                        Exit For
                    End If
                Next
                If ketemu = False Then

                    ' The header is added only while the first record is processed. If that first
                    ' MSISDN is skipped as a duplicate, the section has no header row.
                    If rkode = 1 Then
                        Dim rproduct0 As DataRow
                        rproduct0 = DSLapPenjualan1.Tables("DtGP").NewRow()
                        rproduct0(0) = strcompany
                        rproduct0(1) = strperiod
                        rproduct0(2) = CboBra.Text
                        rproduct0(3) = "## S E V   -   T L D "
                        rproduct0(4) = "TLD"
                        rproduct0(67) = 0
                        DSLapPenjualan1.Tables("DtGP").Rows.Add(rproduct0)
                    End If

                    Dim rproduct2 As DataRow
                    rproduct2 = DSLapPenjualan1.Tables("DtGP").NewRow()
                    rproduct2(0) = strcompany
                    rproduct2(1) = strperiod
                    rproduct2(2) = CboBra.Text
                    ' The MSISDN row prints its number, the MSISDN and the name in brackets. Its
                    ' key, set below, is the bare MSISDN that P_jual matches the zoning, return,
                    ' transfer and commission records against.
                    rproduct2(3) = "  " & rkode & ". " & rmsisdn & "( " & rname & " )"
                    rproduct2(4) = rmsisdn
                    rproduct2(67) = 1
                    DSLapPenjualan1.Tables("DtGP").Rows.Add(rproduct2)

                    Dim i As Integer
                    i = 0
                    ' Each sub-row's key is the MSISDN followed by the product code, exactly the
                    ' concatenation P_jual builds from the MSISDN and product of a transaction
                    ' line. For MSISDN m and product p, the key is mp.
                    For Each dr As DataRow In DtSetItemsev.Rows
                        i += 1
                        Dim rproduct3 As DataRow
                        rproduct3 = DSLapPenjualan1.Tables("DtGP").NewRow()
                        rproduct3(0) = strcompany
                        rproduct3(1) = strperiod
                        rproduct3(2) = CboBra.Text
                        rproduct3(4) = rmsisdn & dr(0)
                        rproduct3(3) = "    " & i & ". " & dr(1)
                        rproduct3(67) = 1
                        DSLapPenjualan1.Tables("DtGP").Rows.Add(rproduct3)
                    Next

                End If

            End While
            myReader.Close()

            ' The closing row's column 68 equals its text minus the "TTL " prefix, so the subtotal
            ' pass accepts it and totals every row of the section.
            If rkode > 0 Then
                Dim rproduct4 As DataRow
                rproduct4 = DSLapPenjualan1.Tables("DtGP").NewRow()
                rproduct4(0) = strcompany
                rproduct4(1) = strperiod
                rproduct4(2) = CboBra.Text
                rproduct4(3) = "TTL ## S E V   -   T L D "
                rproduct4(4) = "TLD"
                rproduct4(67) = 1
                rproduct4(68) = "## S E V   -   T L D "
                DSLapPenjualan1.Tables("DtGP").Rows.Add(rproduct4)
            End If


            'CARI SEV SD
            mySQL = "SELECT `msisdn`,`name`,`bbq`,`hrg_modal`,`saldo` FROM `master_sev_sd` where `branch`=@branch AND `jenis`='1' order by `name`"
            myCommand = New MySqlCommand(mySQL, Cnn)
            myCommand.Parameters.AddWithValue("@branch", strbranch)
            myReader = myCommand.ExecuteReader()

            rkode = 0
            While myReader.Read()
                rkode += 1

                rmsisdn = IIf(IsDBNull(myReader.Item("msisdn")) = True, "", myReader.Item("msisdn"))
                rname = IIf(IsDBNull(myReader.Item("name")) = True, "", myReader.Item("name"))
                bbq = IIf(IsDBNull(myReader.GetDecimal("bbq")) = True, 0, myReader.GetDecimal("bbq"))
                price = IIf(IsDBNull(myReader.GetDecimal("hrg_modal")) = True, 0, myReader.GetDecimal("hrg_modal"))
                rbbq = bbq

                ketemu = False
                For Each dr As DataRow In DtSev.Rows
                    If dr(0).ToString.Trim = rmsisdn.Trim Then
                        ketemu = True
                        Exit For
                    End If
                Next
                If ketemu = False Then
                    Dim rproduct As DataRow
                    rproduct = DtSev.NewRow()
                    rproduct(0) = rmsisdn
                    rproduct(1) = rname
                    rproduct(2) = price
                    DtSev.Rows.Add(rproduct)
                End If

                ketemu = False
                For Each dr As DataRow In DSLapPenjualan1.Tables("DtGP").Rows
                    If dr(4).ToString.Trim = rmsisdn.Trim Then
                        ketemu = True
                        Exit For
                    End If
                Next
                If ketemu = False Then

                    If rkode = 1 Then
                        Dim rproduct0 As DataRow
                        rproduct0 = DSLapPenjualan1.Tables("DtGP").NewRow()
                        rproduct0(0) = strcompany
                        rproduct0(1) = strperiod
                        rproduct0(2) = CboBra.Text
                        rproduct0(3) = "## S E V   -   S D "
                        rproduct0(4) = "SD"
                        rproduct0(67) = 0
                        DSLapPenjualan1.Tables("DtGP").Rows.Add(rproduct0)
                    End If

                    Dim rproduct2 As DataRow
                    rproduct2 = DSLapPenjualan1.Tables("DtGP").NewRow()
                    rproduct2(0) = strcompany
                    rproduct2(1) = strperiod
                    rproduct2(2) = CboBra.Text
                    rproduct2(3) = "  " & rkode & ". " & rmsisdn & "( " & rname & " )"
                    rproduct2(4) = rmsisdn
                    rproduct2(67) = 1
                    DSLapPenjualan1.Tables("DtGP").Rows.Add(rproduct2)

                    Dim i As Integer
                    i = 0
                    For Each dr As DataRow In DtSetItemsev.Rows
                        i += 1
                        Dim rproduct3 As DataRow
                        rproduct3 = DSLapPenjualan1.Tables("DtGP").NewRow()
                        rproduct3(0) = strcompany
                        rproduct3(1) = strperiod
                        rproduct3(2) = CboBra.Text
                        rproduct3(4) = rmsisdn & dr(0)
                        rproduct3(3) = "    " & i & ". " & dr(1)
                        rproduct3(67) = 1
                        DSLapPenjualan1.Tables("DtGP").Rows.Add(rproduct3)
                    Next

                End If
            End While
            myReader.Close()

            If rkode > 0 Then
                Dim rproduct4 As DataRow
                rproduct4 = DSLapPenjualan1.Tables("DtGP").NewRow()
                rproduct4(0) = strcompany
                rproduct4(1) = strperiod
                rproduct4(2) = CboBra.Text
                rproduct4(3) = "TTL ## S E V   -   S D "
                rproduct4(4) = "SD"
                rproduct4(67) = 1
                rproduct4(68) = "## S E V   -   S D "
                DSLapPenjualan1.Tables("DtGP").Rows.Add(rproduct4)
            End If

            'CARI SEV RS
            mySQL = "SELECT `msisdn`,`name`,`bbq`,`hrg_modal`,`saldo` FROM `master_sev_rs` where `branch`=@branch AND `jenis`='1' order by `name`"
            myCommand = New MySqlCommand(mySQL, Cnn)
            myCommand.Parameters.AddWithValue("@branch", strbranch)
            myReader = myCommand.ExecuteReader()

            rkode = 0
            While myReader.Read()
                rkode += 1

                rmsisdn = IIf(IsDBNull(myReader.Item("msisdn")) = True, "", myReader.Item("msisdn"))
                rname = IIf(IsDBNull(myReader.Item("name")) = True, "", myReader.Item("name"))
                bbq = IIf(IsDBNull(myReader.GetDecimal("bbq")) = True, 0, myReader.GetDecimal("bbq"))
                price = IIf(IsDBNull(myReader.GetDecimal("hrg_modal")) = True, 0, myReader.GetDecimal("hrg_modal"))
                rbbq = bbq

                ketemu = False
                For Each dr As DataRow In DtSev.Rows
                    If dr(0).ToString.Trim = rmsisdn.Trim Then
                        ketemu = True
                        Exit For
                    End If
                Next
                If ketemu = False Then
                    Dim rproduct As DataRow
                    rproduct = DtSev.NewRow()
                    rproduct(0) = rmsisdn
                    rproduct(1) = rname
                    rproduct(2) = price
                    DtSev.Rows.Add(rproduct)
                End If

                ketemu = False
                For Each dr As DataRow In DSLapPenjualan1.Tables("DtGP").Rows
                    If dr(4).ToString.Trim = rmsisdn.Trim Then
                        ketemu = True
                        Exit For
                    End If
                Next
                If ketemu = False Then

                    If rkode = 1 Then
                        Dim rproduct0 As DataRow
                        rproduct0 = DSLapPenjualan1.Tables("DtGP").NewRow()
                        rproduct0(0) = strcompany
                        rproduct0(1) = strperiod
                        rproduct0(2) = CboBra.Text
                        rproduct0(3) = "## S E V   -   R S "
                        rproduct0(4) = "RS"
                        rproduct0(67) = 0
                        DSLapPenjualan1.Tables("DtGP").Rows.Add(rproduct0)
                    End If

                    Dim rproduct2 As DataRow
                    rproduct2 = DSLapPenjualan1.Tables("DtGP").NewRow()
                    rproduct2(0) = strcompany
                    rproduct2(1) = strperiod
                    rproduct2(2) = CboBra.Text
                    rproduct2(3) = "  " & rkode & " ." & rmsisdn & "( " & rname & " )"
                    rproduct2(4) = rmsisdn
                    rproduct2(67) = 1
                    DSLapPenjualan1.Tables("DtGP").Rows.Add(rproduct2)

                    Dim i As Integer
                    i = 0
                    For Each dr As DataRow In DtSetItemsev.Rows
                        i += 1
                        Dim rproduct3 As DataRow
                        rproduct3 = DSLapPenjualan1.Tables("DtGP").NewRow()
                        rproduct3(0) = strcompany
                        rproduct3(1) = strperiod
                        rproduct3(2) = CboBra.Text
                        rproduct3(4) = rmsisdn & dr(0)
                        rproduct3(3) = "    " & i & ". " & dr(1)
                        rproduct3(67) = 1
                        DSLapPenjualan1.Tables("DtGP").Rows.Add(rproduct3)
                    Next

                End If
            End While
            myReader.Close()

            If rkode > 0 Then
                Dim rproduct4 As DataRow
                rproduct4 = DSLapPenjualan1.Tables("DtGP").NewRow()
                rproduct4(0) = strcompany
                rproduct4(1) = strperiod
                rproduct4(2) = CboBra.Text
                rproduct4(3) = "TTL ## S E V   -   R S "
                rproduct4(4) = "RS"
                rproduct4(67) = 1
                rproduct4(68) = "## S E V   -   R S "
                DSLapPenjualan1.Tables("DtGP").Rows.Add(rproduct4)
            End If

        Catch ex As Exception
            ' On failure, the sections already added remain in the report, and BtnPreview_Click
            ' still goes on to call P_jual.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        Cnn.Close()
    End Sub
    ''' <summary>
    ''' Posts every transaction in the period into the report. Each record yields a quantity and a
    ''' profit amount that are added to the day pair of the matching row in column 4. It reads nine
    ''' queries in turn: sales, zoning sales, MSISDN product sales, outgoing and incoming stock,
    ''' returns, allocation charges and commission.
    ''' </summary>
    Sub P_jual(ByVal strbranch As String)
        Dim Cnn As New MySqlConnection
        Dim TotalView, TotalView1, Total38X, Total38X1 As Decimal
        Dim kotak2, kotak3 As String
        Dim rdate As Date
        Cnn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        Dim fromdate, todate As String

        fromdate = Dttgl1.ToString("yyyy-MM-dd")
        todate = Dttgl2.ToString("yyyy-MM-dd")
        Try
            Cnn.Open()

            Dim mySQL As String
            Dim myCommand As MySqlCommand

            ' Reads product sale lines with their header discount percent, line allocation (disca)
            ' and stored cost. The BETWEEN on yyyy-MM-dd strings includes both end dates of the
            ' period.
            mySQL = "select a.`trdate`,a.`type`,a.`trno`,a.`disc`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal`,c.`desc` from trhinvfa a,trdinvfa b,master_product c where " & _
                    " a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND a.`branch`=@branch " & _
                    " AND (a.`trdate` BETWEEN @fromdate AND @todate) order by a.`trno`,c.`desc`"
            myCommand = New MySqlCommand(mySQL, Cnn)
            myCommand.Parameters.AddWithValue("@branch", strbranch)
            myCommand.Parameters.AddWithValue("@fromdate", fromdate)
            myCommand.Parameters.AddWithValue("@todate", todate)
            Dim myReader As MySqlDataReader = myCommand.ExecuteReader()

            '-----------------------------------------
            Dim ritem, rtype, rdesc As String
            Dim rno As Int32
            Dim rqty, rdisc, ralok, rprice, price, rmodal, rmodal2 As Decimal
            While myReader.Read()
                rdate = myReader.GetDateTime("trdate")
                ritem = IIf(IsDBNull(myReader.Item("product")) = True, "", myReader.Item("product"))
                rtype = IIf(IsDBNull(myReader.Item("type")) = True, "", myReader.Item("type"))
                rdesc = IIf(IsDBNull(myReader.Item("desc")) = True, "", myReader.Item("desc"))
                rqty = IIf(IsDBNull(myReader.GetDecimal("qty")) = True, 0, myReader.GetDecimal("qty"))
                rdisc = IIf(IsDBNull(myReader.GetDecimal("disc")) = True, 0, myReader.GetDecimal("disc"))
                ralok = IIf(IsDBNull(myReader.GetDecimal("disca")) = True, 0, myReader.GetDecimal("disca"))
                rprice = IIf(IsDBNull(myReader.GetDecimal("price")) = True, 0, myReader.GetDecimal("price"))
                rno = IIf(IsDBNull(myReader.Item("trno")) = True, 0, myReader.Item("trno"))
                rmodal = IIf(IsDBNull(myReader.GetDecimal("harga_modal")) = True, 0, myReader.GetDecimal("harga_modal"))

                'CARI MODAL 
                price = 0
                ' A positive stored cost on the line is used as is. Otherwise the price search
                ' walks the product's dated costs in date order, keeping each one dated on or
                ' before the sale. It stops at an exact date or the first later one, so a sale on
                ' day 10 with costs dated day 1 and day 20 takes the day-1 cost.
                If rmodal <= 0 Then
                    Try
                        ' If the Select filter fails to parse, for example because the product
                        ' code contains a quote, the empty Catch leaves the cost at 0.
                        For Each dr1 As DataRow In DtProductPrc.Select("product='" & ritem & "'", "product,tgl")
                            kotak3 = rdate.ToString("yyyyMMdd")
                            If kotak3 = dr1(1) Then
                                price = dr1(2)
                                Exit For
                            ElseIf kotak3 > dr1(1) Then
                                price = dr1(2)
                            ElseIf kotak3 < dr1(1) Then
                                Exit For
                            End If
                        Next
                    Catch ex As Exception

                    End Try
                Else
                    price = rmodal
                End If
                '------------------

                rmodal2 = (rqty * price) / 1.1

                'CARI PRICE ALOKASI

                If rtype = "014" Then
                    ' For type "014" lines, revenue is qty × price − allocation. When qty is 0, it
                    ' becomes price − allocation, and 0 when the price is 0. All other types
                    ' always use qty × price − allocation.
                    If rqty <> 0 And rprice <> 0 Then
                        TotalView = (rqty * rprice) - ralok
                    ElseIf rprice <> 0 Then
                        TotalView = rprice - ralok
                    Else
                        TotalView = 0
                    End If
                Else
                    TotalView = (rqty * rprice) - ralok
                End If

                Total38X = TotalView

                ' The header discount is a percentage taken off the line revenue, and it applies
                ' only when positive.
                If rdisc > 0 Then
                    Total38X = TotalView - (TotalView * (rdisc / 100))
                End If

                ' Revenue and cost are both divided by 1.1 before profit is taken. For example,
                ' qty 10, price 1200, allocation 200, discount 5% and cost 1000 give 11800, then
                ' 11210 after the discount, then 10190.91; cost gives 9090.91; the profit is 1100.
                Total38X = Total38X / 1.1


                Dim dr, drx As DataRow
                Dim visible As Boolean
                Dim day1x As Int32
                visible = False
                day1x = 0

                day1x = rdate.Day
                ' The day pair for day d is at columns 2d+3 (quantity) and 2d+4 (profit), so day 1
                ' uses 5 and 6 and day 31 uses 65 and 66. Only the first row whose key equals the
                ' product code is updated, so a product listed in two groups is posted to the
                ' earlier one.
                For Each dr In DSLapPenjualan1.Tables("DtGP").Rows
                    If dr(4).ToString.Trim = ritem.ToString.Trim Then
                        visible = True
                        drx = dr
                        drx(day1x + 4 + (day1x - 1)) = drx(day1x + 4 + (day1x - 1)) + rqty
                        drx(day1x + 5 + (day1x - 1)) = drx(day1x + 5 + (day1x - 1)) + (Total38X - rmodal2)

                        Exit For
                    End If
                Next
                ' A product with no row gets a new one at the end of the report, printed with its
                ' master description and no group, and it receives this and later sales of the
                ' product.
                If visible = False Then
                    Dim rproduct As DataRow
                    rproduct = DSLapPenjualan1.Tables("DtGP").NewRow()
                    rproduct(0) = strcompany
                    rproduct(1) = strperiod
                    rproduct(2) = CboBra.Text
                    rproduct(4) = ritem
                    rproduct(3) = rdesc
                    drx = rproduct

                    drx(day1x + 4 + (day1x - 1)) = drx(day1x + 4 + (day1x - 1)) + rqty
                    drx(day1x + 5 + (day1x - 1)) = drx(day1x + 5 + (day1x - 1)) + (Total38X - rmodal2)

                    DSLapPenjualan1.Tables("DtGP").Rows.Add(rproduct)
                End If

            End While
            myReader.Close()

            'ZONING -------------------------------------------------------------

            mySQL = "select a.`trdate`,a.`disc` as `disc`,b.`from_MSISDN`,b.`Qty`,b.`Bayar`,b.`harga_modal` from trhinvfa a,trdinvfb b where " & _
                    " a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch " & _
                    " AND (a.`trdate` BETWEEN @fromdate AND @todate) order by a.`trno`"
            ' Zoning lines are matched to the MSISDN rows from P_masuksev by from_MSISDN. Revenue
            ' is the amount paid (Bayar), less the header discount, divided by 1.1.
            myCommand = New MySqlCommand(mySQL, Cnn)
            myCommand.Parameters.AddWithValue("@branch", strbranch)
            myCommand.Parameters.AddWithValue("@fromdate", fromdate)
            myCommand.Parameters.AddWithValue("@todate", todate)
            myReader = myCommand.ExecuteReader()

            Dim rbayar As Decimal
            Dim rfrommsisdn As String

            While myReader.Read()
                rdate = myReader.GetDateTime("trdate")
                rdisc = IIf(IsDBNull(myReader.GetDecimal("disc")) = True, 0, myReader.GetDecimal("disc"))
                rfrommsisdn = IIf(IsDBNull(myReader.Item("from_MSISDN")) = True, "", myReader.Item("from_MSISDN"))
                rqty = IIf(IsDBNull(myReader.GetDecimal("qty")) = True, 0, myReader.GetDecimal("qty"))
                rbayar = IIf(IsDBNull(myReader.GetDecimal("bayar")) = True, 0, myReader.GetDecimal("bayar"))
                rprice = 0
                price = IIf(IsDBNull(myReader.GetDecimal("harga_modal")) = True, 0, myReader.GetDecimal("harga_modal"))


                ' Before a fixed cutoff date, the line's stored cost is replaced by the DtSev
                ' price of that MSISDN when one exists. From the cutoff on, the stored harga_modal
                ' is used.
                If rdate.ToString("yyyyMMdd") < "20140128" Then
                    For Each dr1 As DataRow In DtSev.Rows
                        If rfrommsisdn.Trim = dr1(0).ToString.Trim Then
                            price = dr1(2)
                            Exit For
                        End If
                    Next
                End If

                ' Cost is qty × cost price / 1.1. For example, qty 110 at 1 gives 100.
                rmodal2 = (rqty * price) / 1.1

                'CARI PRICE ALOKASI
                TotalView = rbayar

                Total38X = TotalView

                If rdisc > 0 Then
                    Total38X = TotalView - (TotalView * (rdisc / 100))
                End If

                Total38X = Total38X / 1.1


                Dim dr, drx As DataRow
                Dim visible As Boolean
                Dim day1x As Int32
                visible = False
                day1x = 0

                day1x = rdate.Day
                ' Unlike the first section, an MSISDN with no row in the report is skipped, so its
                ' zoning sales appear nowhere.
                For Each dr In DSLapPenjualan1.Tables("DtGP").Rows
                    If dr(4).ToString.Trim = rfrommsisdn.Trim Then
                        visible = True
                        drx = dr
                        drx(day1x + 4 + (day1x - 1)) = drx(day1x + 4 + (day1x - 1)) + rqty
                        drx(day1x + 5 + (day1x - 1)) = drx(day1x + 5 + (day1x - 1)) + (Total38X - rmodal2)
                        Exit For
                    End If
                Next
            End While
            myReader.Close()

            ' Product lines sold from an MSISDN use the same cost, revenue and discount rules as
            ' the first query. They post to the MSISDN-plus-product sub-rows built by P_masuksev.
            mySQL = "select a.`trdate`,a.`type`,a.`trno`,a.`disc`,b.`from_MSISDN`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal`,c.`desc` from trhinvfa a,trdinvfc b,master_product c where " & _
                    " a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND a.`branch`=@branch " & _
                    " AND (a.`trdate` BETWEEN @fromdate AND @todate) order by a.`trno`,c.`desc`"
            myCommand = New MySqlCommand(mySQL, Cnn)
            myCommand.Parameters.AddWithValue("@branch", strbranch)
            myCommand.Parameters.AddWithValue("@fromdate", fromdate)
            myCommand.Parameters.AddWithValue("@todate", todate)
            myReader = myCommand.ExecuteReader()

            rfrommsisdn = ""
            Dim TotalView2 As String
            While myReader.Read()
                rdate = myReader.GetDateTime("trdate")
                rfrommsisdn = IIf(IsDBNull(myReader.Item("from_MSISDN")) = True, "", myReader.Item("from_MSISDN"))
                rtype = IIf(IsDBNull(myReader.Item("type")) = True, "", myReader.Item("type"))
                ritem = IIf(IsDBNull(myReader.Item("product")) = True, "", myReader.Item("product"))
                rdesc = IIf(IsDBNull(myReader.Item("desc")) = True, "", myReader.Item("desc"))
                rqty = IIf(IsDBNull(myReader.GetDecimal("qty")) = True, 0, myReader.GetDecimal("qty"))
                rdisc = IIf(IsDBNull(myReader.GetDecimal("disc")) = True, 0, myReader.GetDecimal("disc"))
                ralok = IIf(IsDBNull(myReader.GetDecimal("disca")) = True, 0, myReader.GetDecimal("disca"))
                rprice = IIf(IsDBNull(myReader.GetDecimal("price")) = True, 0, myReader.GetDecimal("price"))
                rno = IIf(IsDBNull(myReader.Item("trno")) = True, 0, myReader.Item("trno"))
                rmodal = IIf(IsDBNull(myReader.GetDecimal("harga_modal")) = True, 0, myReader.GetDecimal("harga_modal"))

                ' The lookup key is the MSISDN followed directly by the product code, which
                ' matches the sub-row keys. A line with no such sub-row is dropped.
                TotalView2 = rfrommsisdn & ritem

                'CARI MODAL 
                price = 0
                If rmodal <= 0 Then
                    Try
                        For Each dr1 As DataRow In DtProductPrc.Select("product='" & ritem & "'", "product,tgl")
                            kotak3 = rdate.ToString("yyyyMMdd")
                            If kotak3 = dr1(1) Then
                                price = dr1(2)
                                Exit For
                            ElseIf kotak3 > dr1(1) Then
                                price = dr1(2)
                            ElseIf kotak3 < dr1(1) Then
                                Exit For
                            End If
                        Next
                    Catch ex As Exception

                    End Try
                Else
                    price = rmodal
                End If
                '------------------

                rmodal2 = (rqty * price) / 1.1

                'CARI PRICE ALOKASI

                If rtype = "014" Then
                    If rqty <> 0 And rprice <> 0 Then
                        TotalView = (rqty * rprice) - ralok
                    ElseIf rprice <> 0 Then
                        TotalView = rprice - ralok
                    Else
                        TotalView = 0
                    End If
                Else
                    TotalView = (rqty * rprice) - ralok
                End If

                Total38X = TotalView

                If rdisc > 0 Then
                    Total38X = TotalView - (TotalView * (rdisc / 100))
                End If

                Total38X = Total38X / 1.1


                Dim dr, drx As DataRow
                Dim visible As Boolean
                Dim day1x As Int32
                visible = False
                day1x = 0

                day1x = rdate.Day
                For Each dr In DSLapPenjualan1.Tables("DtGP").Rows
                    If dr(4).ToString.Trim = TotalView2.ToString.Trim Then
                        visible = True
                        drx = dr
                        drx(day1x + 4 + (day1x - 1)) = drx(day1x + 4 + (day1x - 1)) + rqty
                        drx(day1x + 5 + (day1x - 1)) = drx(day1x + 5 + (day1x - 1)) + (Total38X - rmodal2)
                        Exit For
                    End If
                Next

            End While
            myReader.Close()

            ' Stock records of the listed jenis_sin and type combinations carry no sale value.
            ' Only their cost, taken from the dated price table, is charged to the
            ' MSISDN-plus-product sub-row.
            mySQL = "select a.`trdate`,a.`trno`,a.`fr_msisdn`,b.`product`,b.`qty`,c.`desc` from trhsinfa a,trdsinfa b,master_product c where " & _
                    " a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` " & _
                    " AND ((a.`jenis_sin`='1' AND (a.`type`='006' OR a.`type`='013')) OR (a.`jenis_sin`='2' AND (a.`type` BETWEEN '004' AND '007'))) " & _
                    " AND a.`branch`=@branch " & _
                    " AND (a.`trdate` BETWEEN @fromdate AND @todate) order by a.`trno`,c.`desc`"
            myCommand = New MySqlCommand(mySQL, Cnn)
            myCommand.Parameters.AddWithValue("@branch", strbranch)
            myCommand.Parameters.AddWithValue("@fromdate", fromdate)
            myCommand.Parameters.AddWithValue("@todate", todate)
            myReader = myCommand.ExecuteReader()

            rfrommsisdn = ""
            While myReader.Read()
                rdate = myReader.GetDateTime("trdate")
                ritem = IIf(IsDBNull(myReader.Item("product")) = True, "", myReader.Item("product"))
                rfrommsisdn = IIf(IsDBNull(myReader.Item("fr_msisdn")) = True, "", myReader.Item("fr_msisdn"))
                rdesc = IIf(IsDBNull(myReader.Item("desc")) = True, "", myReader.Item("desc"))
                rqty = IIf(IsDBNull(myReader.GetDecimal("qty")) = True, 0, myReader.GetDecimal("qty"))
                rno = IIf(IsDBNull(myReader.Item("trno")) = True, 0, myReader.Item("trno"))
                price = 0

                'CARI MODAL 
                rfrommsisdn = rfrommsisdn & ritem
                ' The cost search is the same walk over the dated prices as in the sales sections;
                ' a lookup failure again leaves the cost at 0.
                Try
                    For Each dr1 As DataRow In DtProductPrc.Select("product='" & ritem & "'", "product,tgl")
                        kotak3 = rdate.ToString("yyyyMMdd")
                        If kotak3 = dr1(1) Then
                            price = dr1(2)
                            Exit For
                        ElseIf kotak3 > dr1(1) Then
                            price = dr1(2)
                        ElseIf kotak3 < dr1(1) Then
                            Exit For
                        End If
                    Next
                Catch ex As Exception

                End Try

                '------------------

                rmodal2 = (rqty * price) / 1.1

                ' price is set back to 0 before posting, so the profit column gets 0 − cost.
                ' Quantity is not changed (+0). Qty 5 at cost 220 lowers that day's profit by
                ' 1000.
                price = 0

                Dim dr, drx As DataRow
                Dim visible As Boolean
                Dim day1x As Int32
                visible = False
                day1x = 0

                day1x = rdate.Day
                For Each dr In DSLapPenjualan1.Tables("DtGP").Rows
                    If dr(4).ToString.Trim = rfrommsisdn.ToString.Trim Then
                        visible = True
                        drx = dr
                        drx(day1x + 4 + (day1x - 1)) = drx(day1x + 4 + (day1x - 1)) + 0
                        drx(day1x + 5 + (day1x - 1)) = drx(day1x + 5 + (day1x - 1)) + (price - rmodal2)
                        Exit For
                    End If
                Next
            End While
            myReader.Close()

            'RETURN

            mySQL = "select `trno`,`trdate`,`jenis`,`from_MSISDN`,`Qty`,modal from trhsinefa where " & _
                    " `branch`=@branch AND (`jenis` BETWEEN '4' AND '7') " & _
                    " AND (`trdate` BETWEEN @fromdate AND @todate) order by `trno`"

            ' Records of jenis 4 to 7 are charged to the MSISDN row at their stored modal, or at
            ' the DtSev price for dates before the cutoff. Profit drops by qty × cost / 1.1, and
            ' quantity is unchanged.
            myCommand = New MySqlCommand(mySQL, Cnn)
            myCommand.Parameters.AddWithValue("@branch", strbranch)
            myCommand.Parameters.AddWithValue("@fromdate", fromdate)
            myCommand.Parameters.AddWithValue("@todate", todate)
            myReader = myCommand.ExecuteReader()

            rfrommsisdn = ""
            While myReader.Read()
                rdate = myReader.GetDateTime("trdate")
                rfrommsisdn = IIf(IsDBNull(myReader.Item("from_MSISDN")) = True, "", myReader.Item("from_MSISDN"))
                rqty = IIf(IsDBNull(myReader.GetDecimal("qty")) = True, 0, myReader.GetDecimal("qty"))
                rprice = 0
                price = IIf(IsDBNull(myReader.GetDecimal("modal")) = True, 0, myReader.GetDecimal("modal"))
                If rdate.ToString("yyyyMMdd") < "20140128" Then
                    For Each dr1 As DataRow In DtSev.Rows
                        If rfrommsisdn.Trim = dr1(0).ToString.Trim Then
                            price = dr1(2)
                            Exit For
                        End If
                    Next
                End If

                rmodal2 = (rqty * price) / 1.1
                Total38X = 0

                Dim dr, drx As DataRow
                Dim visible As Boolean
                Dim day1x As Int32
                visible = False
                day1x = 0

                day1x = rdate.Day
                For Each dr In DSLapPenjualan1.Tables("DtGP").Rows
                    If dr(4).ToString.Trim = rfrommsisdn.Trim Then
                        visible = True
                        drx = dr
                        drx(day1x + 4 + (day1x - 1)) = drx(day1x + 4 + (day1x - 1)) + 0
                        drx(day1x + 5 + (day1x - 1)) = drx(day1x + 5 + (day1x - 1)) + (Total38X - rmodal2)
                        Exit For
                    End If
                Next

            End While
            myReader.Close()

            ' These stock records mirror the outgoing ones above, using the same key built from
            ' the MSISDN and product. The cost is computed the same way from the dated price
            ' table.
            mySQL = "select a.`trdate`,a.`trno`,a.`msisdn`,b.`product`,b.`qty`,c.`desc` from trhsrnfa a,trdsrnfa b,master_product c where " & _
                    " a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` " & _
                    " AND ((a.`jenis_srn`='1' AND (a.`type`='006' or a.`type`='013')) or (a.`jenis_srn`='2' AND a.`type`='002')) " & _
                    " AND a.`branch`=@branch " & _
                    " AND (a.`trdate` BETWEEN @fromdate AND @todate) order by a.`trno`,c.`desc`"
            myCommand = New MySqlCommand(mySQL, Cnn)
            myCommand.Parameters.AddWithValue("@branch", strbranch)
            myCommand.Parameters.AddWithValue("@fromdate", fromdate)
            myCommand.Parameters.AddWithValue("@todate", todate)
            myReader = myCommand.ExecuteReader()

            While myReader.Read()
                rdate = myReader.GetDateTime("trdate")
                ritem = IIf(IsDBNull(myReader.Item("product")) = True, "", myReader.Item("product"))
                rfrommsisdn = IIf(IsDBNull(myReader.Item("msisdn")) = True, "", myReader.Item("msisdn"))
                rdesc = IIf(IsDBNull(myReader.Item("desc")) = True, "", myReader.Item("desc"))
                rqty = IIf(IsDBNull(myReader.GetDecimal("qty")) = True, 0, myReader.GetDecimal("qty"))
                rno = IIf(IsDBNull(myReader.Item("trno")) = True, 0, myReader.Item("trno"))
                price = 0

                'CARI MODAL 
                rfrommsisdn = rfrommsisdn & ritem
                Try
                    For Each dr1 As DataRow In DtProductPrc.Select("product='" & ritem & "'", "product,tgl")
                        kotak3 = rdate.ToString("yyyyMMdd")
                        If kotak3 = dr1(1) Then
                            price = dr1(2)
                            Exit For
                        ElseIf kotak3 > dr1(1) Then
                            price = dr1(2)
                        ElseIf kotak3 < dr1(1) Then
                            Exit For
                        End If
                    Next
                Catch ex As Exception

                End Try

                '------------------

                rmodal2 = (rqty * price) / 1.1

                price = 0

                Dim dr, drx As DataRow
                Dim visible As Boolean
                Dim day1x As Int32
                visible = False
                day1x = 0

                day1x = rdate.Day
                For Each dr In DSLapPenjualan1.Tables("DtGP").Rows
                    If dr(4).ToString.Trim = rfrommsisdn.ToString.Trim Then
                        visible = True
                        drx = dr
                        drx(day1x + 4 + (day1x - 1)) = drx(day1x + 4 + (day1x - 1)) + 0
                        ' Subtracting (0 − cost) adds the cost back to the sub-row's profit. Qty 5
                        ' at cost 220 raises that day's profit by 1000.
                        drx(day1x + 5 + (day1x - 1)) = drx(day1x + 5 + (day1x - 1)) - (price - rmodal2)
                        Exit For
                    End If
                Next
            End While
            myReader.Close()

            ' Type '002' records keyed by to_MSISDN add their cost back to that MSISDN row's
            ' profit. The cost comes from the stored modal, or from the DtSev price before the
            ' cutoff.
            mySQL = "select `trno`,`trdate`,`to_MSISDN`,`Qty`,modal from trhsrnefa where " & _
                    " `branch`=@branch AND `type`='002'" & _
                    " AND (`trdate` BETWEEN @fromdate AND @todate) order by `trno`"
            myCommand = New MySqlCommand(mySQL, Cnn)
            myCommand.Parameters.AddWithValue("@branch", strbranch)
            myCommand.Parameters.AddWithValue("@fromdate", fromdate)
            myCommand.Parameters.AddWithValue("@todate", todate)
            myReader = myCommand.ExecuteReader()

            rfrommsisdn = ""
            While myReader.Read()
                rdate = myReader.GetDateTime("trdate")
                rfrommsisdn = IIf(IsDBNull(myReader.Item("to_MSISDN")) = True, "", myReader.Item("to_MSISDN"))
                rqty = IIf(IsDBNull(myReader.GetDecimal("qty")) = True, 0, myReader.GetDecimal("qty"))
                rprice = 0
                price = IIf(IsDBNull(myReader.GetDecimal("modal")) = True, 0, myReader.GetDecimal("modal"))
                If rdate.ToString("yyyyMMdd") < "20140128" Then
                    For Each dr1 As DataRow In DtSev.Rows
                        If rfrommsisdn.Trim = dr1(0).ToString.Trim Then
                            price = dr1(2)
                            Exit For
                        End If
                    Next
                End If
                rmodal2 = (rqty * price) / 1.1
                Total38X = 0

                Dim dr, drx As DataRow
                Dim visible As Boolean
                Dim day1x As Int32
                visible = False
                day1x = 0

                day1x = rdate.Day
                For Each dr In DSLapPenjualan1.Tables("DtGP").Rows
                    If dr(4).ToString.Trim = rfrommsisdn.Trim Then
                        visible = True
                        drx = dr
                        drx(day1x + 4 + (day1x - 1)) = drx(day1x + 4 + (day1x - 1)) + 0
                        drx(day1x + 5 + (day1x - 1)) = drx(day1x + 5 + (day1x - 1)) - (Total38X - rmodal2)
                        Exit For
                    End If
                Next

            End While
            myReader.Close()

            'PENJUALAN COSTUM ALOKASI

            mySQL = "select `trdate`,`jenis`,`produk`,`produk1`,`rp` from trhsinefb where `branch`=@branch " & _
                    " AND (`trdate` BETWEEN @fromdate AND @todate) order by `trno`"
            ' Each allocation record charges its rp amount in full against profit. Unlike the
            ' other sections, there is no quantity and no division by 1.1.
            myCommand = New MySqlCommand(mySQL, Cnn)
            myCommand.Parameters.AddWithValue("@branch", strbranch)
            myCommand.Parameters.AddWithValue("@fromdate", fromdate)
            myCommand.Parameters.AddWithValue("@todate", todate)
            myReader = myCommand.ExecuteReader()

            While myReader.Read()
                rdate = myReader.GetDateTime("trdate")
                rtype = IIf(IsDBNull(myReader.Item("jenis")) = True, "", myReader.Item("jenis"))
                ritem = IIf(IsDBNull(myReader.Item("produk")) = True, "", myReader.Item("produk"))
                kotak2 = IIf(IsDBNull(myReader.Item("produk1")) = True, "", myReader.Item("produk1"))
                rqty = IIf(IsDBNull(myReader.GetDecimal("rp")) = True, 0, myReader.GetDecimal("rp"))
                price = 0

                rmodal2 = rqty
                Total38X = 0

                ' For jenis "1", the key is the product alone; for any other jenis, it is the
                ' product plus produk1 when produk1 is not blank. The charge therefore lands on a
                ' tree product row or on an MSISDN-plus-product sub-row.
                If rtype = "1" Then
                    kotak3 = ritem
                Else
                    kotak3 = ritem
                    If kotak2.Trim <> "" Then
                        kotak3 = ritem & kotak2
                    End If
                End If

                Dim dr, drx As DataRow
                Dim visible As Boolean
                Dim day1x As Int32
                visible = False
                day1x = 0

                day1x = rdate.Day
                For Each dr In DSLapPenjualan1.Tables("DtGP").Rows
                    If dr(4).ToString.Trim = kotak3.Trim Then
                        visible = True
                        drx = dr
                        drx(day1x + 4 + (day1x - 1)) = drx(day1x + 4 + (day1x - 1)) + 0
                        ' Adding (0 − rp) lowers that day's profit by rp; an rp of 500 takes 500
                        ' off the row.
                        drx(day1x + 5 + (day1x - 1)) = drx(day1x + 5 + (day1x - 1)) + (Total38X - rmodal2)
                        Exit For
                    End If
                Next

            End While
            myReader.Close()

            'PENJUALAN COMISSION

            mySQL = "select `trdate`,`to_MSISDN`,`Qty`,`modal` from trhsrnefb where `branch`=@branch " & _
                    " AND (`trdate` BETWEEN @fromdate AND @todate) order by `trno`"
            ' Commission records for to_MSISDN use Qty as an amount and modal as a rate. The cost
            ' price falls back to DtSev before the cutoff, as in the other MSISDN sections.
            myCommand = New MySqlCommand(mySQL, Cnn)
            myCommand.Parameters.AddWithValue("@branch", strbranch)
            myCommand.Parameters.AddWithValue("@fromdate", fromdate)
            myCommand.Parameters.AddWithValue("@todate", todate)
            myReader = myCommand.ExecuteReader()

            While myReader.Read()
                rdate = myReader.GetDateTime("trdate")
                rfrommsisdn = IIf(IsDBNull(myReader.Item("to_MSISDN")) = True, "", myReader.Item("to_MSISDN"))
                rqty = IIf(IsDBNull(myReader.GetDecimal("Qty")) = True, 0, myReader.GetDecimal("Qty"))
                price = IIf(IsDBNull(myReader.GetDecimal("modal")) = True, 0, myReader.GetDecimal("modal"))
                If rdate.ToString("yyyyMMdd") < "20140128" Then
                    For Each dr1 As DataRow In DtSev.Rows
                        If rfrommsisdn.Trim = dr1(0).ToString.Trim Then
                            price = dr1(2)
                            Exit For
                        End If
                    Next
                End If

                Total38X1 = 0
                TotalView1 = 0

                ' Qty × price / 1.1 is the share kept out of the charge. For example, Qty 1100 and
                ' price 1 give 1000, so TotalView1 is 1100 − 1000 = 100.
                Total38X1 = (rqty * price) / 1.1

                'CARI PRICE ALOKASI
                TotalView1 = rqty - Total38X1

                rmodal2 = TotalView1
                Total38X = 0

                Dim dr, drx As DataRow
                Dim visible As Boolean
                Dim day1x As Int32
                visible = False
                day1x = 0

                day1x = rdate.Day
                For Each dr In DSLapPenjualan1.Tables("DtGP").Rows
                    If dr(4).ToString.Trim = rfrommsisdn.Trim Then
                        visible = True
                        drx = dr
                        drx(day1x + 4 + (day1x - 1)) = drx(day1x + 4 + (day1x - 1)) + 0
                        ' The profit column gets 0 − TotalView1, so the example above lowers that
                        ' day's profit on the MSISDN row by 100.
                        drx(day1x + 5 + (day1x - 1)) = drx(day1x + 5 + (day1x - 1)) + (Total38X - rmodal2)
                        Exit For
                    End If
                Next
            End While
            myReader.Close()

        Catch ex As Exception
            ' A failure stops the remaining queries in this method. Whatever was already posted
            ' stays in the report, and BtnPreview_Click still computes totals and shows it.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        Cnn.Close()

    End Sub

End Class
