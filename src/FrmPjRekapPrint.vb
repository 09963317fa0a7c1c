' Builds a sales-invoice recap for a date range and shows it in a Crystal Reports viewer. Load
' fills in-memory lookup tables from MySQL: periods, branches, suppliers, customers, sales staff
' and product groups. Choosing a branch in CboBra reloads the branch-specific tables.
' BtnPreview_Click resolves the branch codes, sets strperiod and strcabang, and calls P_invoice.
' P_invoice reads invoice lines, flattens them into DtRekapJual of DSLapPenjualan1, and one of two
' report classes is then bound to that dataset. P_invoice reads strcompany from Load and strperiod
' and strcabang from the preview click, so both of those must run before it.
Imports LumenWorks.Framework.IO.Csv
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports MySql.Data.MySqlClient


Public Class FrmPjRekapPrint
    ''' <summary>
    ''' F_con on this object builds every MySqlConnection this form opens, from the server, user,
    ''' password and database values.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    ''' <summary>
    ''' Its F_formcode("INV") result becomes the prefix of every noinv key that P_invoice writes.
    ''' </summary>
    Dim NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' F_frmrights is called with the user's group and the key "lappjlrekap" both on load and on
    ''' every focus gain.
    ''' </summary>
    Dim EMCorpuser1 As New NorneMexUser

    ''' <summary>
    ''' Shared by Load and CboBra_RowSelected for their queries; P_invoice declares its own local
    ''' mySQL and does not touch this one.
    ''' </summary>
    Dim mySQL As String
    ''' <summary>
    ''' strcompany is set once in Load. strperiod and strcabang are rewritten on every preview and
    ''' read by P_invoice, which copies strperiod into each report row and filters on strcabang.
    ''' </summary>
    Dim strcompany, strperiod, strcabang As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' The dataset both report classes bind to. Its DtRekapJual table is cleared and refilled on
    ''' each preview.
    ''' </summary>
    Public DSLapPenjualan1 As New DSLapPenjualan
    ''' <summary>
    ''' Lookup tables whose columns are built by hand in Load. Most reads go by column index, so the
    ''' order in which columns are added matters.
    ''' </summary>
    Dim DtGroup, DtBra, DtBra1, DtCust, DtSup, DtSales, DtSetItem, DtPeriod, DtSev As New DataTable


    ''' <summary>
    ''' Each time the form is activated, focus goes to the start-date picker, so the key-up focus
    ''' chain always starts there.
    ''' </summary>
    Private Sub FrmPjRekapPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        DTPTgl1.Focus()
    End Sub

    Private Sub FrmPjRekapPrint_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' MdiParent is read as FrmMain, so this form is expected to open as an MDI child. The
        ' width is capped at 900 and shrinks to the parent's width when the parent is narrower.
        Dim FRM As FrmMain = MdiParent

        EMCorpuser1.F_frmrights(strgrp, "lappjlrekap")
        If FRM.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(FRM.Width, 504)
        End If
    End Sub


    Private Sub FrmPjRekapPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Load builds every lookup table, queries all lookups on one connection, binds the grids,
        ' and preselects the user's branch and the current month's period.
        Dim FRM As FrmMain = MdiParent

        EMCorpuser1.F_frmrights(strgrp, "lappjlrekap")

        Dim PrimaryKeyColumn() As DataColumn
        Dim DColKode, DColNama, DColNama4, DColProduct, DColdesc, dcolmonth, dcoldtfrom, DcolDtTo, dcolcode, dcolmsisdn, dcolname, dcolharga As DataColumn
        Dim Dcolcode2, Dcolname2, Dcolcode3, Dcolname3, Dcolcode4, Dcolname4, Dcolcode5, Dcolname5, Dcolcode6 As DataColumn
        If FRM.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(FRM.Width, 504)
        End If

        ' DtRekapJual is keyed on noinv, nofaktur and group. Two rows for the same invoice and
        ' faktur therefore need different group labels. That is why each product group of an
        ' invoice gets its own row, and why an overflow pair is labelled "(1)" and "(2)".
        ReDim PrimaryKeyColumn(3)
        PrimaryKeyColumn(0) = DSLapPenjualan1.Tables("DtRekapJual").Columns("noinv")
        PrimaryKeyColumn(1) = DSLapPenjualan1.Tables("DtRekapJual").Columns("nofaktur")
        PrimaryKeyColumn(2) = DSLapPenjualan1.Tables("DtRekapJual").Columns("group")
        DSLapPenjualan1.Tables("DtRekapJual").PrimaryKey = PrimaryKeyColumn

        ' Columns given no ColumnName below get default names when they are added to a table.
        ' DtSetItem, DtPeriod, DtSev and DtGroup are therefore read only by index.
        DColKode = New DataColumn
        DColNama = New DataColumn
        DColNama4 = New DataColumn
        DColProduct = New DataColumn
        DColdesc = New DataColumn
        dcolmonth = New DataColumn
        dcoldtfrom = New DataColumn
        DcolDtTo = New DataColumn
        dcolcode = New DataColumn
        dcolmsisdn = New DataColumn
        dcolname = New DataColumn
        dcolharga = New DataColumn
        Dcolcode2 = New DataColumn
        Dcolname2 = New DataColumn
        Dcolcode3 = New DataColumn
        Dcolname3 = New DataColumn
        Dcolcode4 = New DataColumn
        Dcolname4 = New DataColumn
        Dcolcode5 = New DataColumn
        Dcolname5 = New DataColumn
        Dcolcode6 = New DataColumn

        DColKode.Caption = "Kode"
        DColKode.ColumnName = "Kode"

        DColNama.Caption = "Nama"
        DColNama.ColumnName = "Nama"

        ' DtSetItem holds one row per product: group label at index 0, description at 1 and
        ' product code at 2. P_invoice searches index 2 for a code and reads index 0 for its
        ' group.
        DColNama4.Caption = "Nama"
        DColProduct.Caption = "product"
        DColdesc.Caption = "desc"
        dcolmonth.Caption = "Bulan"
        dcoldtfrom.Caption = "Dari Tgl"
        ' The from and to columns are typed DateTime so their values can go straight into the date
        ' pickers.
        dcoldtfrom.DataType = Type.GetType("System.DateTime")
        DcolDtTo.Caption = "S/d Tgl"
        DcolDtTo.DataType = Type.GetType("System.DateTime")
        dcolcode.Caption = "Kode"
        dcolmsisdn.Caption = "Msisdn"
        dcolname.Caption = "name"
        dcolharga.Caption = "harga"

        Dcolcode2.Caption = "Kode"
        Dcolcode2.ColumnName = "Kode"

        Dcolname2.Caption = "Nama"
        Dcolname2.ColumnName = "Nama"

        Dcolcode3.Caption = "Kode"
        Dcolcode3.ColumnName = "Kode"

        Dcolname3.Caption = "Nama"
        Dcolname3.ColumnName = "Nama"

        Dcolcode4.Caption = "Kode"
        Dcolcode4.ColumnName = "Kode"

        Dcolname4.Caption = "Nama"
        Dcolname4.ColumnName = "Nama"

        Dcolcode5.Caption = "Kode"
        Dcolcode5.ColumnName = "Kode"

        Dcolname5.Caption = "Nama"
        Dcolname5.ColumnName = "Nama"
        Dcolcode6.Caption = "Kode"


        ' DtBra keeps the name at index 0 and the code at index 1. BtnPreview and
        ' CboBra_RowSelected match the combo text against index 0 and take index 1 as the branch
        ' code.
        DtBra.Columns.Add(DColNama)
        DtBra.Columns.Add(DColKode)

        DtSetItem.Columns.Add(DColNama4)
        DtSetItem.Columns.Add(DColProduct)
        DtSetItem.Columns.Add(DColdesc)

        DtPeriod.Columns.Add(dcolmonth)
        DtPeriod.Columns.Add(dcoldtfrom)
        DtPeriod.Columns.Add(DcolDtTo)
        DtPeriod.Columns.Add(dcolcode)

        DtSev.Columns.Add(dcolmsisdn)
        DtSev.Columns.Add(dcolname)
        DtSev.Columns.Add(dcolharga)

        ' DtCust, DtSales and DtSup all keep the code at index 0 and the name at index 1.
        ' P_invoice selects by kode and reads index 1 as the display name.
        DtCust.Columns.Add(Dcolcode4)
        DtCust.Columns.Add(Dcolname4)

        DtSales.Columns.Add(Dcolcode2)
        DtSales.Columns.Add(Dcolname2)

        DtSup.Columns.Add(Dcolcode3)
        DtSup.Columns.Add(Dcolname3)

        ' DtBra1's columns are named Kode then Nama, but Load and CboBra_RowSelected store the
        ' branch name at index 0 and the code at index 1. So the "Kode" column holds names and
        ' "Nama" holds codes. P_invoice's Select on nama and BtnPreview's lookup by index both
        ' depend on this layout.
        DtBra1.Columns.Add(Dcolcode5)
        DtBra1.Columns.Add(Dcolname5)

        ' DtGroup holds one distinct label per product group and feeds the CBoProd filter.
        DtGroup.Columns.Add(Dcolcode6)

        Dim PrimaryKeySup(1), PrimaryKeyCust(1), PrimaryKeySales(1), PrimaryKeyBra1(1) As DataColumn
        ' Columns lookup by name falls back to a case-insensitive match, so "kode" finds the
        ' "Kode" column. With the key in place, adding a duplicate code throws
        ' ConstraintException, which lands in the Catch below and skips the loads that follow it.
        PrimaryKeySup(0) = DtSup.Columns("kode")
        PrimaryKeyCust(0) = DtCust.Columns("kode")
        PrimaryKeyBra1(0) = DtBra1.Columns("kode")
        PrimaryKeySales(0) = DtSales.Columns("kode")
        DtSup.PrimaryKey = PrimaryKeySup
        DtCust.PrimaryKey = PrimaryKeyCust
        DtSales.PrimaryKey = PrimaryKeySales
        DtBra1.PrimaryKey = PrimaryKeyBra1

        Dim MyConn1 As New MySqlConnection
        Dim myReader As MySqlDataReader
        MyConn1 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' Counts the branches of the user's group. More than one makes the branch combo visible at
        ' the end of Load.
        Dim counterr As Int16 = 0
        ' The period list covers the current and previous calendar year. The two integers are
        ' concatenated into the SQL text, and only the branch goes in as a parameter.
        Dim yearnow As Integer = Now.Year
        Dim yearPast As Integer = yearnow - 1

        Try
            MyConn1.Open()

            mySQL = "select `year`,`month`,`date_from`,`date_to` from `master_periode` where branch=@branch and (year=" & yearnow & " or year=" & yearPast & ") order by `year`,`month`"
            myCommand = New MySqlCommand(mySQL, MyConn1)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myReader = myCommand.ExecuteReader()
            Dim nmonth, nyear As Integer
            While myReader.Read
                ' A month of 0 falls back to position 1 of the month-name string in the label
                ' built below.
                nmonth = IIf(IsDBNull(myReader.GetInt16("month")) = True, 0, myReader.GetInt16("month"))
                nyear = IIf(IsDBNull(myReader.GetInt16("year")) = True, 0, myReader.GetInt16("year"))

                Dim newcstrowPR As DataRow = DtPeriod.NewRow()
                ' The label is the four-digit year, two spaces, then a month name cut from a
                ' fixed-width string where every name is padded to 9 characters. Mid starts at
                ' 9*(month-1)+1, so month 3 starts at 19 and yields "Maret    ". The later
                ' Left(label, 4) year check relies on this format.
                newcstrowPR(0) = CStr(nyear) & "  " & Mid("Januari  Februari Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember ", (9 * (nmonth - 1)) + 1, 9)
                newcstrowPR(1) = myReader.GetDateTime("date_from")
                newcstrowPR(2) = myReader.GetDateTime("date_to")
                ' The month number goes in the hidden fourth column so the current month can be
                ' matched without parsing the label.
                newcstrowPR(3) = nmonth
                DtPeriod.Rows.Add(newcstrowPR)
            End While
            myReader.Close()

            Dim kodeBr, nameBr, KodeGrup, NameGroup As String

            ' Lists the branches allowed for the user's group, one row per branch because of the
            ' GROUP BY, ordered by code.
            mySQL = "select b.`name`, a.`branch` from `master_group_branch` a,`master_branch` b where a.`branch`=b.`code` and a.`group`=@group group by a.`branch` order by a.`branch`"
            myCommand = New MySqlCommand(mySQL, MyConn1)
            myCommand.Parameters.AddWithValue("@group", strgrp)
            myReader = myCommand.ExecuteReader()
            Do While myReader.Read = True
                kodeBr = IIf(IsDBNull(myReader.Item("branch")) = True, "", myReader.Item("branch"))
                nameBr = IIf(IsDBNull(myReader.Item("name")) = True, "", myReader.Item("name"))
                Dim newcstrowPR As DataRow = DtBra.NewRow()
                newcstrowPR(0) = nameBr
                newcstrowPR(1) = kodeBr
                DtBra.Rows.Add(newcstrowPR)
                counterr = counterr + 1
            Loop
            myReader.Close()

            ' Suppliers of the current branch, used when P_invoice resolves names for customer
            ' type "2".
            mySQL = "select name, code from master_supplier where `branch`=@branch order by name"
            myCommand = New MySqlCommand(mySQL, MyConn1)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myReader = myCommand.ExecuteReader()
            Do While myReader.Read = True
                kodeBr = IIf(IsDBNull(myReader.Item("code")) = True, "", myReader.Item("code"))
                nameBr = IIf(IsDBNull(myReader.Item("name")) = True, "", myReader.Item("name"))
                Dim newcstrowPRr As DataRow = DtSup.NewRow()
                newcstrowPRr(0) = kodeBr
                newcstrowPRr(1) = nameBr
                DtSup.Rows.Add(newcstrowPRr)
            Loop
            myReader.Close()

            ' Feeds CboBra1 and the sales-type "1" name lookup, stored name first and code second.
            mySQL = "select name, code from master_branch where `branch`=@branch order by name"
            myCommand = New MySqlCommand(mySQL, MyConn1)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myReader = myCommand.ExecuteReader()
            Do While myReader.Read = True
                kodeBr = IIf(IsDBNull(myReader.Item("code")) = True, "", myReader.Item("code"))
                nameBr = IIf(IsDBNull(myReader.Item("name")) = True, "", myReader.Item("name"))
                Dim newcstrowPR As DataRow = DtBra1.NewRow()
                newcstrowPR(0) = nameBr
                newcstrowPR(1) = kodeBr
                DtBra1.Rows.Add(newcstrowPR)
            Loop
            myReader.Close()
            ' sales and wilayah are selected, but only code and name are stored.
            mySQL = "select name, code,sales,wilayah from master_customer where branch=@branch order by name"
            myCommand = New MySqlCommand(mySQL, MyConn1)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myReader = myCommand.ExecuteReader()
            Do While myReader.Read = True
                kodeBr = IIf(IsDBNull(myReader.Item("code")) = True, "", myReader.Item("code"))
                nameBr = IIf(IsDBNull(myReader.Item("name")) = True, "", myReader.Item("name"))
                Dim newcstrowPR As DataRow = DtCust.NewRow()
                newcstrowPR(0) = kodeBr
                newcstrowPR(1) = nameBr
                DtCust.Rows.Add(newcstrowPR)
            Loop
            myReader.Close()

            ' Loads the company name for the report header. With several matching rows the last
            ' one wins. With none, strcompany keeps its earlier value.
            mySQL = "select `name` from `master_company`  where `code`=@code "
            myCommand = New MySqlCommand(mySQL, MyConn1)
            myCommand.Parameters.AddWithValue("@code", strocom)
            myReader = myCommand.ExecuteReader()

            Do While myReader.Read = True

                strcompany = IIf(IsDBNull(myReader.Item("name")) = True, "", myReader.Item("name"))

            Loop
            myReader.Close()

            Dim namegrouping, nameProduct, ctg, tip, ketsort As String


            ' Products joined to their category and type, ordered by category, type and product.
            ' This order fixes the left-to-right order of product slots in each report row.
            mySQL = "select a.`product`,a.`desc`,b.`name` as `ctg`,c.`name` as `tip` from master_product a, master_product_category b, master_product_tipe c where a.category=b.code and a.tipe=c.code order by `ctg`,`tip`,a.`product`"
            myCommand = New MySqlCommand(mySQL, MyConn1)
            myReader = myCommand.ExecuteReader()

            Do While myReader.Read = True
                NameGroup = IIf(IsDBNull(myReader.Item("desc")) = True, "", myReader.Item("desc"))
                nameProduct = IIf(IsDBNull(myReader.Item("product")) = True, "", myReader.Item("product"))
                ctg = IIf(IsDBNull(myReader.Item("ctg")) = True, "", myReader.Item("ctg"))
                tip = IIf(IsDBNull(myReader.Item("tip")) = True, "", myReader.Item("tip"))

                ' The "voucher" category is matched case-insensitively and grouped by type. Its
                ' DtSetItem label is the bare type name, while the CBoProd label is "Voucher "
                ' plus the type. P_invoice strips "Voucher" from the CBoProd text to get back the
                ' bare name. Every other category uses its category name for both labels.
                If ctg.ToLower = "voucher" Then
                    namegrouping = tip
                    ketsort = "Voucher " & tip
                Else
                    namegrouping = ctg
                    ketsort = ctg
                End If
                ' Every product is stored, even one whose group is already listed, because
                ' P_invoice needs the full product list of a group to lay out its slots.
                Dim newcstrowPR As DataRow = DtSetItem.NewRow()
                newcstrowPR(0) = namegrouping
                newcstrowPR(1) = NameGroup
                newcstrowPR(2) = nameProduct
                DtSetItem.Rows.Add(newcstrowPR)
                ' Adds a label to DtGroup only if it is not already there, via a linear scan, so
                ' CBoProd lists each group once.
                Dim statadd As Boolean = False
                For Each sr As DataRow In DtGroup.Rows
                    If sr(0).ToString.Trim = ketsort Then
                        statadd = True
                        Exit For
                    End If
                Next
                If statadd = False Then
                    Dim newcstrowPRx As DataRow = DtGroup.NewRow()
                    newcstrowPRx(0) = ketsort
                    DtGroup.Rows.Add(newcstrowPRx)
                End If

            Loop
            myReader.Close()

            mySQL = "select name, code from master_sales where branch=@branch order by name"
            myCommand = New MySqlCommand(mySQL, MyConn1)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myReader = myCommand.ExecuteReader()   'Menjalankan MySQL
            Do While myReader.Read = True
                kodeBr = IIf(IsDBNull(myReader.Item("code")) = True, "", myReader.Item("code"))
                nameBr = IIf(IsDBNull(myReader.Item("name")) = True, "", myReader.Item("name"))
                Dim newcstrowPR As DataRow = DtSales.NewRow()
                newcstrowPR(0) = kodeBr
                newcstrowPR(1) = nameBr
                DtSales.Rows.Add(newcstrowPR)
            Loop
            myReader.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)

        End Try
        ' Runs after the Try as well, so the connection is closed even when a query fails.
        MyConn1.Close()

        ' The widths index bands and columns by position, so they follow the column order set
        ' above.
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
        ' Hides the month number used only for matching.
        CboPeriod.DisplayLayout.Bands(0).Columns(3).Hidden = True

        CBoProd.DataSource = DtGroup
        CBoProd.DisplayLayout.Bands(0).Columns(0).Width = 250

        ' Preselects the user's own branch by finding its code and showing the matching name.
        For zz As Int32 = 0 To DtBra.Rows.Count - 1
            If strgbra.Trim = DtBra.Rows(zz).Item(1).ToString.Trim Then
                CboBra.Text = DtBra.Rows(zz).Item(0)
                Exit For
            End If

        Next zz
        For zz As Int32 = 0 To DtPeriod.Rows.Count - 1

            ' Chooses the period whose month and year match today's, and copies its from and to
            ' dates into the pickers. If none matches, the pickers keep their current values.
            If Now.Month = DtPeriod.Rows(zz).Item(3) And Now.Year = Microsoft.VisualBasic.Left(DtPeriod.Rows(zz).Item(0), 4) Then

                CboPeriod.Text = DtPeriod.Rows(zz).Item(0)
                DTPTgl1.Value = DtPeriod.Rows(zz).Item(1)
                DTPTgl2.Value = DtPeriod.Rows(zz).Item(2)
                Exit For
            End If
        Next zz

        ' With one branch or none, the combo stays hidden, and BtnPreview then uses strgbra
        ' without reading it.
        If counterr > 1 Then
            CboBra.Visible = True
            Label1.Visible = True
        Else
            CboBra.Visible = False
            Label1.Visible = False
        End If

    End Sub

    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Toggles the filter box between collapsed (height 30, "+") and expanded (122, "-"). The
        ' viewer's top padding moves between 44 and 130 so the report stays below the box.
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

        ' Any key release here moves focus to the start date, including arrow keys and typing. The
        ' next two handlers continue the chain to the end date and then to Preview.
        DTPTgl1.Focus()

    End Sub

    Private Sub DTPTgl1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl1.KeyUp

        DTPTgl2.Focus()

    End Sub

    Private Sub CboPeriod_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboPeriod.RowSelected

        ' Copies the selected period's from and to dates (cells 1 and 2) into the pickers.
        DTPTgl1.Value = CboPeriod.ActiveRow.Cells(1).Value
        DTPTgl2.Value = CboPeriod.ActiveRow.Cells(2).Value

    End Sub


    Private Sub DTPTgl2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl2.KeyUp

        BtnPreview.Focus()

    End Sub


    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click

        Me.Close()

    End Sub


    ''' <summary>
    ''' Validates the branch, derives the branch code, strcabang and strperiod, fills DtRekapJual
    ''' through P_invoice, then binds the report that matches the chosen radio button.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Me.Cursor = Cursors.WaitCursor

        Dim kdBra, StrNoTra, strtglAwal, strtglAkhir, kdBra1 As String
        ' Defaults to the user's branch, which is the code used whenever CboBra is hidden.
        kdBra = strgbra
        ' A visible but empty branch combo stops the preview, marks the control through ErrProv
        ' and restores the cursor.
        If CboBra.Visible = True And CboBra.Text = "" Then
            Dim pesan As String = ""
            pesan = pesan & "Cabang Tidak Boleh Kosong"
            ErrProv.SetError(CboBra, pesan)
            CboBra.Focus()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        If CboBra.Visible = True Then
            ' Maps the displayed branch name back to its code. If no name matches, kdBra keeps
            ' strgbra.
            For Each SR As DataRow In DtBra.Rows
                If CboBra.Text.Trim = SR(0).ToString.Trim Then
                    kdBra = SR(1)
                    Exit For
                End If
            Next
        End If




        ' strcabang is reset on every preview so an earlier choice cannot carry over. It is set
        ' only for the second report type and only when CboBra1's text matches a DtBra1 name.
        ' Empty means P_invoice adds no cd_cust filter.
        strcabang = ""
        If CboBra1.Text <> "" And RbtnJenis2.Checked = True Then
            For Each SR As DataRow In DtBra1.Rows
                If CboBra1.Text.Trim = SR(0).ToString.Trim Then
                    strcabang = SR(1)
                    Exit For
                End If
            Next
        End If

        kdBra1 = ""

        strtglAwal = DTPTgl1.Value.ToString("yyyy-MM-dd")
        strtglAkhir = DTPTgl2.Value.ToString("yyyy-MM-dd")
        ' Builds the header text "dd-MM-yyyy s/d dd-MM-yyyy", and adds the chosen branch name in
        ' parentheses when a branch filter is active.
        If strcabang = "" Then
            strperiod = DTPTgl1.Value.ToString("dd-MM-yyyy") & " s/d " & DTPTgl2.Value.ToString("dd-MM-yyyy")
        Else
            strperiod = DTPTgl1.Value.ToString("dd-MM-yyyy") & " s/d " & DTPTgl2.Value.ToString("dd-MM-yyyy") & " ( " & CboBra1.Text & " ) "
        End If

        Try
            ' P_invoice also catches its own errors. Either way the report below is still shown
            ' with whatever rows DtRekapJual holds.
            P_invoice(kdBra)

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)

        End Try

        ' The first radio button uses RPTPjRekap and the second uses RPTPjRekap1. Both bind the
        ' same DSLapPenjualan1.
        If RbtnJenis1.Checked = True Then
            Dim CrRekap As New RPTPjRekap
            ' The stamp is "Printed by: " plus the upper-cased user, then yyyyMMdd and HHmmss
            ' separated by backslashes. Right("00" & n, 2) pads each part to two digits, so month
            ' 7 becomes "007" and then "07".
            Dim strprinter As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            CrRekap.SetDataSource(DSLapPenjualan1)
            CrRekap.SetParameterValue("strprinted", strprinter)
            CRptV.Visible = True
            ' Disposes the report currently shown before the new one replaces it, so each preview
            ' does not leave the previous report object open.
            If CRptV.ReportSource IsNot CrRekap AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = CrRekap
            ' Only when intPrint is 1 can the user print or export from the viewer.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
        End If
        If RbtnJenis2.Checked = True Then
            Dim CrRekap As New RPTPjRekap1
            Dim strprinter As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            CrRekap.SetDataSource(DSLapPenjualan1)
            CrRekap.SetParameterValue("strprinted", strprinter)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot CrRekap AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = CrRekap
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
    ''' Rebuilds DtRekapJual in up to three passes over invoice headers (trhinvfa) joined to
    ''' trdinvfa, trdinvfb and trdinvfc lines, all on one connection. Each line either adds to an
    ''' existing row for the same noinv and nofaktur or creates a new row. strbranch filters the
    ''' headers, and the dates come straight from the pickers.
    ''' </summary>
    Sub P_invoice(ByVal strbranch As String)
        Dim mySQL, namegroup, namegroupsev As String
        Dim myConn As New MySqlConnection
        Dim myReader As MySqlDataReader
        Dim valdate As DateTime
        myConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim strtglAwal As String = DTPTgl1.Value.ToString("yyyy-MM-dd")
        Dim strtglAkhir As String = DTPTgl2.Value.ToString("yyyy-MM-dd")
        Dim namePrd As String = ""
        ' CBoProd shows "Voucher X" for voucher groups. Removing "Voucher" and trimming gives "X",
        ' the label DtSetItem stores. The replace is case-sensitive and removes every occurrence.
        If CBoProd.Text.Trim <> "" Then
            namePrd = CBoProd.Text.Replace("Voucher", "").Trim
        End If
        ' Computed once per run, so every row of this preview shares the same noinv prefix.
        Dim strnotrans As String = NorneMexTra1.F_formcode("INV")
        Dim discprice, qty, tagihan, disctagihan As Decimal
        Try
            myConn.Open()
            mySQL = ""
            ' Clears the rows of the previous preview before refilling.
            DSLapPenjualan1.Tables("DtRekapJual").Rows.Clear()
            'penjualan pulsa / telepon
            If Not namePrd = "SEV" Or namePrd.Trim = "" Then
                If RbtnJenis1.Checked = True Then
                    ' The first report type takes customer types 2 and 3. cd_cust stands in as the
                    ' name until the supplier or customer lookup below replaces it.
                    mySQL = " select a.`trno`,a.`trdate`,a.`disc` as `disc`,a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`cd_cust` AS `name`,b.`product`,b.`qty`,a.`no_faktur`,b.`tagihan` " & _
                    "from trhinvfa a,trdinvfa b where  a.`branch`=b.`branch` AND  a.`trno`=b.`trno` AND (a.`type_cust`='2' OR a.`type_cust`='3') AND a.`branch`=@branch  AND " & _
                    "(a.`trdate` BETWEEN @tgl1 AND @tgl2) "
                    mySQL = mySQL + "order by a.`trno`,b.`product`"
                End If
                'penjualan pulsa / telepon tanpa semua cabang
                If RbtnJenis2.Checked = True Then
                    ' The second report type takes customer type 1, joined to master_branch to get
                    ' the branch name. The cd_cust filter is appended only when strcabang is set.
                    mySQL = "select a.`trno`,a.`trdate`,a.`disc` as `disc`,a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,c.name,b.`product`,b.`qty`,a.`no_faktur`,b.`tagihan` " & _
                    "from trhinvfa a,trdinvfa b,master_branch c where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND  a.`trno`=b.`trno` AND a.`type_cust`='1' AND a.`branch`=@branch  AND " & _
                   "(a.`trdate` BETWEEN @tgl1 AND @tgl2) and a.`cd_cust`=c.`code`"
                    If strcabang <> "" Then
                        mySQL = mySQL + " AND a.`cd_cust`=@cabang"
                    End If
                    mySQL = mySQL + " order by a.`trno`,b.`product`"
                End If
                Dim mycommand1 As New MySqlCommand(mySQL, myConn)
                mycommand1.Parameters.AddWithValue("@branch", strbranch)
                mycommand1.Parameters.AddWithValue("@tgl1", strtglAwal)
                mycommand1.Parameters.AddWithValue("@tgl2", strtglAkhir)
                ' @cabang is always added. The query uses it only when the cd_cust clause was
                ' appended.
                mycommand1.Parameters.AddWithValue("@cabang", strcabang)
                Dim myListReader As MySqlDataReader = mycommand1.ExecuteReader()

                Do While myListReader.Read = True

                    ' The row key noinv is the run prefix, a dot, then the transaction number.
                    Dim strnotransi As String = strnotrans & "." & IIf(IsDBNull(myListReader.Item("trno")) = True, "", myListReader.Item("trno"))
                    valdate = myListReader.GetDateTime("trdate")
                    Dim strprd As String = IIf(IsDBNull(myListReader.Item("product")) = True, "", myListReader.Item("product"))
                    qty = If(IsDBNull(myListReader.Item("qty")) = True, 0D, myListReader.GetDecimal("qty"))
                    discprice = If(IsDBNull(myListReader.Item("disc")) = True, 0D, myListReader.GetDecimal("disc"))
                    disctagihan = If(IsDBNull(myListReader.Item("tagihan")) = True, 0D, myListReader.GetDecimal("tagihan"))
                    Dim noInvoice As String = IIf(IsDBNull(myListReader.Item("no_faktur")) = True, "", myListReader.Item("no_faktur"))
                    Dim typeSales As String = IIf(IsDBNull(myListReader.Item("type_sales")) = True, "", myListReader.Item("type_sales"))
                    Dim sales As String = IIf(IsDBNull(myListReader.Item("cd_sales")) = True, "", myListReader.Item("cd_sales"))
                    Dim typeCust As String = IIf(IsDBNull(myListReader.Item("type_cust")) = True, "", myListReader.Item("type_cust"))
                    Dim idCust As String = IIf(IsDBNull(myListReader.Item("cd_cust")) = True, "", myListReader.Item("cd_cust"))
                    Dim NamaCust As String = IIf(IsDBNull(myListReader.Item("name")) = True, "", myListReader.Item("name"))
                    Dim Ketsort As String = ""
                    tagihan = disctagihan
                    Dim invoice1, invoice2 As String
                    invoice1 = ""
                    invoice2 = ""
                    '0004SAA-1410009
                    Try
                        If noInvoice.Trim <> "" Then
                            Dim strsplit() As String = noInvoice.Split("-")

                            If strsplit.Length >= 2 Then
                                invoice1 = strsplit(0).ToString
                                ' Right keeps everything after the first hyphen. "AB-12-3" gives
                                ' invoice1 "AB" and invoice2 "12-3". With no hyphen, invoice1
                                ' stays empty and invoice2 is the whole number.
                                invoice2 = Microsoft.VisualBasic.Right(noInvoice, noInvoice.Length - (strsplit(0).ToString.Length + 1))
                            Else
                                invoice2 = noInvoice
                            End If
                        End If
                    Catch ex As Exception
                        invoice2 = ""
                    End Try
                    ' disc is a percentage applied only when positive. Zero or negative leaves the
                    ' amount unchanged.
                    If discprice > 0 Then
                        tagihan = disctagihan - (discprice / 100 * disctagihan)
                    End If
                    ' Worked example: amount 110000 with disc 10 gives 110000 - 11000 = 99000, and
                    ' dividing by 1.1 gives 90000. The Double result is stored back into the
                    ' Decimal.
                    tagihan = tagihan / 1.1
                    Dim haveFill As Boolean = False
                    ' Finds the product's group label in DtSetItem. If the product is not listed,
                    ' Ketsort stays empty and the line can only show when no product filter is
                    ' set.
                    For Each srx As DataRow In DtSetItem.Rows
                        If srx(2).ToString.Trim = strprd Then
                            Ketsort = srx(0)
                            Exit For
                        End If

                    Next
                    ' haveFill doubles as a skip flag here. It is True when a filter is set and
                    ' this line's group differs, so both the merge and the new-row blocks are
                    ' skipped.
                    haveFill = False
                    If namePrd.Trim <> "" Then
                        If namePrd.Trim <> Ketsort.Trim Then
                            haveFill = True
                        End If
                    End If
                    If haveFill = False Then
                        ' Looks for a row already made for this noinv and nofaktur, doubling
                        ' apostrophes in the faktur for the filter expression. The scan finds the
                        ' slot holding this product code. The two columns after it are quantity
                        ' and amount, so repeat lines of a product within one invoice add into the
                        ' same slot.
                        For Each srx As DataRow In DSLapPenjualan1.Tables("DtRekapJual").Select("noinv='" & strnotransi.Trim & "' and nofaktur='" & invoice2.Trim.Replace("'", "''") & "'", "noinv,nofaktur")
                            For zy As Int32 = 9 To DSLapPenjualan1.Tables("DtRekapJual").Columns.Count - 1
                                If srx(zy).ToString.Trim = strprd Then
                                    srx(zy + 1) = srx(zy + 1) + qty
                                    srx(zy + 2) = srx(zy + 2) + tagihan
                                    haveFill = True
                                    Exit For
                                End If
                            Next
                            If haveFill = True Then
                                Exit For
                            End If

                        Next
                    End If
                    If haveFill = False Then
                        ' Type "2" takes the name from DtSup and type "3" from DtCust. Other types
                        ' keep the name the query returned.
                        Select Case typeCust
                            Case "2"
                                For Each sr As DataRow In DtSup.Select("kode='" & idCust & "'", "kode")
                                    NamaCust = sr(1)
                                    Exit For
                                Next
                            Case "3"
                                For Each sr As DataRow In DtCust.Select("kode='" & idCust & "'", "kode")
                                    NamaCust = sr(1)
                                    Exit For
                                Next
                        End Select

                        ' Type "1" matches DtBra1's Nama column, which holds codes, and returns
                        ' index 0, which holds names. Type "4" maps a sales code to its name
                        ' through DtSales. Other types keep the raw code.
                        Select Case typeSales
                            Case "1"
                                For Each sr As DataRow In DtBra1.Select("nama='" & sales & "'", "kode")
                                    sales = sr(0)
                                    Exit For
                                Next
                            Case "4"
                                For Each sr As DataRow In DtSales.Select("kode='" & sales & "'", "kode")
                                    sales = sr(1)
                                    Exit For
                                Next
                        End Select

                        ' c1 counts the group's products placed so far. Slot k uses column 10+3k
                        ' for the product code, 11+3k for quantity and 12+3k for amount.
                        Dim c1 As Int32 = 0
                        Dim newcstrowPR As DataRow = DSLapPenjualan1.Tables("DtRekapJual").NewRow()
                        ' Columns 0 to 9 are header fields repeated on every row, so the report
                        ' can group by company, period, branch, group and invoice.
                        newcstrowPR(0) = strcompany
                        newcstrowPR(1) = strperiod
                        newcstrowPR(2) = CboBra.Text
                        newcstrowPR(3) = Ketsort
                        newcstrowPR(4) = strnotransi
                        newcstrowPR(5) = valdate
                        newcstrowPR(6) = invoice1
                        newcstrowPR(7) = invoice2
                        newcstrowPR(8) = sales
                        newcstrowPR(9) = NamaCust
                        For Each sr As DataRow In DtSetItem.Rows
                            ' Each row holds at most ten product slots (c1 0 to 9, columns 10 to
                            ' 39). When the group has an eleventh product, the group
                            ' label gets "(1)". The remaining products go into a second row
                            ' labelled "(2)".
                            If c1 > 9 And Ketsort.Trim = sr(0).ToString.Trim Then
                                newcstrowPR(3) = Ketsort + "(1)"
                                Exit For
                            Else
                                ' Every product of the group gets its code in a slot even if this
                                ' line did not sell it, so later lines of the same invoice find
                                ' their slot during the merge above. Only the slot matching this
                                ' line gets its quantity and amount.
                                If Ketsort.Trim = sr(0).ToString.Trim Then
                                    'group
                                    newcstrowPR(10 + (c1 * 3)) = sr(2).ToString

                                    If strprd = sr(2).ToString.Trim Then
                                        'qty
                                        newcstrowPR(11 + (c1 * 3)) = qty
                                        'harga
                                        newcstrowPR(12 + (c1 * 3)) = tagihan
                                    End If
                                    c1 = c1 + 1
                                End If
                            End If

                        Next
                        ' The first row is added before any overflow row. Their distinct "(1)" and
                        ' "(2)" labels keep them from clashing on the table key.
                        DSLapPenjualan1.Tables("DtRekapJual").Rows.Add(newcstrowPR)
                        ' A second row is made only when the label was changed to "(1)". A group
                        ' with exactly ten products never reaches an eleventh, so it keeps one
                        ' unsuffixed row.
                        If c1 > 9 And newcstrowPR(3).ToString <> Ketsort Then
                            c1 = 0
                            ' c1 restarts and the group is walked again, skipping its first ten
                            ' products and placing the eleventh onward from slot 0. A 13-product
                            ' group puts products 1 to 10 on row "(1)" and 11 to 13 in slots 0 to
                            ' 2 of row "(2)". Only the row holding this line's product gets the
                            ' quantity and amount.
                            newcstrowPR = DSLapPenjualan1.Tables("DtRekapJual").NewRow()
                            newcstrowPR(0) = strcompany
                            newcstrowPR(1) = strperiod
                            newcstrowPR(2) = CboBra.Text
                            newcstrowPR(3) = Ketsort + "(2)"
                            newcstrowPR(4) = strnotransi
                            newcstrowPR(5) = valdate
                            newcstrowPR(6) = invoice1
                            newcstrowPR(7) = invoice2
                            newcstrowPR(8) = sales
                            newcstrowPR(9) = NamaCust
                            For Each sr As DataRow In DtSetItem.Rows
                                If Ketsort.Trim = sr(0).ToString.Trim Then
                                    If c1 > 9 Then
                                        'group
                                        newcstrowPR(10 + ((c1 - 10) * 3)) = sr(2).ToString

                                        If strprd = sr(2).ToString.Trim Then
                                            'qty
                                            newcstrowPR(11 + ((c1 - 10) * 3)) = qty
                                            'harga
                                            newcstrowPR(12 + ((c1 - 10) * 3)) = tagihan
                                        End If
                                    End If
                                    c1 = c1 + 1
                                End If
                            Next
                            DSLapPenjualan1.Tables("DtRekapJual").Rows.Add(newcstrowPR)
                        End If

                    End If

                Loop
                ' The reader is closed before the next pass opens another, since MySqlConnection
                ' allows only one open reader at a time.
                myListReader.Close()
            End If
            'penjualan Sev
            If namePrd = "SEV" Or namePrd.Trim = "" Then
                If RbtnJenis1.Checked = True Then
                    ' trdinvfb lines have no product code. Their amount comes from bayar, and rows
                    ' are ordered by line within each invoice and faktur.
                    mySQL = " select a.`trno`,a.`trdate`,a.`disc` as `disc`,a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`cd_cust` as `name`,b.`from_MSISDN`,b.`qty`,a.`no_faktur`,b.`bayar`,b.`line` " & _
                         "from trhinvfa a,trdinvfb b where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND (a.`type_cust`='2' or a.`type_cust`='3') AND a.`branch`=@branch  AND " & _
                         "(a.`trdate` BETWEEN @tgl1 AND @tgl2) "
                    mySQL = mySQL + " order by a.`trno`,a.`no_faktur`,b.`line`"

                End If
                'penjualan pulsa / telepon tanpa semua cabang
                If RbtnJenis2.Checked = True Then
                    mySQL = "select a.`trno`,a.`trdate`,a.`disc` as `disc`,a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,c.`name`,b.`from_MSISDN`,b.`qty`,a.`no_faktur`,b.`bayar`,b.`line` " & _
                    "from trhinvfa a,trdinvfb b, master_branch c where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND  a.`trno`=b.`trno` AND a.`type_cust`='1' AND a.`branch`=@branch  AND " & _
            "(a.`trdate` BETWEEN @tgl1 AND @tgl2) and a.cd_cust=c.code  "
                    If strcabang <> "" Then
                        mySQL = mySQL + " AND a.`cd_cust`=@cabang"
                    End If
                    mySQL = mySQL + " order by a.`trno`,a.`no_faktur`,b.`line`"

                End If

                Dim mycommand1 As New MySqlCommand(mySQL, myConn)
                mycommand1.Parameters.AddWithValue("@branch", strbranch)
                mycommand1.Parameters.AddWithValue("@tgl1", strtglAwal)
                mycommand1.Parameters.AddWithValue("@tgl2", strtglAkhir)
                mycommand1.Parameters.AddWithValue("@cabang", strcabang)
                Dim myListReader As MySqlDataReader = mycommand1.ExecuteReader()
                Do While myListReader.Read = True

                    Dim strnotransi As String = strnotrans & "." & IIf(IsDBNull(myListReader.Item("trno")) = True, "", myListReader.Item("trno"))
                    valdate = myListReader.GetDateTime("trdate")
                    qty = If(IsDBNull(myListReader.Item("qty")) = True, 0D, myListReader.GetDecimal("qty"))
                    discprice = If(IsDBNull(myListReader.Item("disc")) = True, 0D, myListReader.GetDecimal("disc"))
                    disctagihan = If(IsDBNull(myListReader.Item("bayar")) = True, 0D, myListReader.GetDecimal("bayar"))
                    Dim noInvoice As String = IIf(IsDBNull(myListReader.Item("no_faktur")) = True, "", myListReader.Item("no_faktur"))
                    Dim typeSales As String = IIf(IsDBNull(myListReader.Item("type_sales")) = True, "", myListReader.Item("type_sales"))
                    Dim sales As String = IIf(IsDBNull(myListReader.Item("cd_sales")) = True, "", myListReader.Item("cd_sales"))
                    Dim typeCust As String = IIf(IsDBNull(myListReader.Item("type_cust")) = True, "", myListReader.Item("type_cust"))
                    Dim idCust As String = IIf(IsDBNull(myListReader.Item("cd_cust")) = True, "", myListReader.Item("cd_cust"))
                    Dim NamaCust As String = IIf(IsDBNull(myListReader.Item("name")) = True, "", myListReader.Item("name"))
                    ' Every line in this pass goes under the fixed group "SEV", so no DtSetItem
                    ' lookup is needed.
                    Dim Ketsort As String = "SEV"
                    tagihan = disctagihan
                    Dim invoice1, invoice2 As String
                    invoice1 = ""
                    invoice2 = ""
                    '0004SAA-1410009
                    If noInvoice.Trim <> "" Then
                        Dim strsplit() As String = noInvoice.Split("-")
                        If strsplit.Length >= 2 Then
                            invoice1 = strsplit(0).ToString
                            invoice2 = Microsoft.VisualBasic.Right(noInvoice, noInvoice.Length - (strsplit(0).ToString.Length + 1))
                        Else
                            invoice2 = noInvoice
                        End If
                    End If
                    ' The discount and the divide by 1.1 work as in the first pass, so the two
                    ' passes add comparable amounts.
                    If discprice > 0 Then
                        tagihan = disctagihan - (discprice / 100 * disctagihan)
                    End If
                    tagihan = tagihan / 1.1

                    Dim newcstrowPR As DataRow
                    Dim fillcek As Boolean = False
                    ' Matching on group as well means all SEV lines of one invoice and faktur sum
                    ' into one row: amount into column 12, quantity into column 15.
                    For Each sr As DataRow In DSLapPenjualan1.Tables("DtRekapJual").Select("noinv='" & strnotransi.Trim & "' and nofaktur='" & invoice2.Trim.Replace("'", "''") & "' and group='" & Ketsort & "'", "noinv,nofaktur,group")
                        fillcek = True
                        sr(12) = sr(12) + tagihan
                        sr(15) = sr(15) + qty
                        Exit For
                    Next
                    If fillcek = False Then
                        Select Case typeCust
                            Case "2"
                                For Each sr As DataRow In DtSup.Select("kode='" & idCust & "'", "kode")
                                    NamaCust = sr(1)
                                    Exit For
                                Next
                            Case "3"
                                For Each sr As DataRow In DtCust.Select("kode='" & idCust & "'", "kode")
                                    NamaCust = sr(1)
                                    Exit For
                                Next
                        End Select

                        Select Case typeSales
                            Case "1"
                                For Each sr As DataRow In DtBra1.Select("nama='" & sales & "'", "kode")
                                    sales = sr(0)
                                    Exit For
                                Next
                            Case "4"
                                For Each sr As DataRow In DtSales.Select("kode='" & sales & "'", "kode")
                                    sales = sr(1)
                                    Exit For
                                Next
                        End Select

                        ' The new SEV row puts "Rp" and the amount in slot 0's code and amount
                        ' columns, and "Pulsa" in slot 1's code column. Quantity goes in column
                        ' 15, the same column the merge above adds to.
                        Dim c1 As Int32 = 0
                        newcstrowPR = DSLapPenjualan1.Tables("DtRekapJual").NewRow()
                        newcstrowPR(0) = strcompany
                        newcstrowPR(1) = strperiod
                        newcstrowPR(2) = CboBra.Text
                        newcstrowPR(3) = Ketsort
                        newcstrowPR(4) = strnotransi
                        newcstrowPR(5) = valdate
                        newcstrowPR(6) = invoice1
                        newcstrowPR(7) = invoice2
                        newcstrowPR(8) = sales
                        newcstrowPR(9) = NamaCust
                        newcstrowPR(10) = "Rp"
                        newcstrowPR(12) = tagihan
                        newcstrowPR(13) = "Pulsa"
                        newcstrowPR(15) = qty
                        DSLapPenjualan1.Tables("DtRekapJual").Rows.Add(newcstrowPR)


                    End If

                Loop

                myListReader.Close()
            End If

            'penjualan voucher
            If Not namePrd = "SEV" Or namePrd.Trim = "" Then
                If RbtnJenis1.Checked = True Then
                    mySQL = " select a.`trno`,a.`trdate`,a.`disc` as `disc`,a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`cd_cust` AS `name`,b.`from_MSISDN`,b.`product`,b.`qty`,a.`no_faktur`,b.`tagihan` " & _
                    "from trhinvfa a,trdinvfc b where  a.`branch`=b.`branch` AND  a.`trno`=b.`trno` AND (a.`type_cust`='2' OR a.`type_cust`='3') AND a.`branch`=@branch  AND " & _
                    "(a.`trdate` BETWEEN @tgl1 AND @tgl2) "
                    mySQL = mySQL + "order by a.`trno`,b.`product`"
                End If
                'penjualan pulsa / telepon tanpa semua cabang
                If RbtnJenis2.Checked = True Then
                    mySQL = "select a.`trno`,a.`trdate`,a.`disc` as `disc`,a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,c.name,b.`from_MSISDN`,b.`product`,b.`qty`,a.`no_faktur`,b.`tagihan` " & _
                    "from trhinvfa a,trdinvfc b,master_branch c where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND  a.`trno`=b.`trno` AND a.`type_cust`='1' AND a.`branch`=@branch  AND " & _
                   "(a.`trdate` BETWEEN @tgl1 AND @tgl2) and a.`cd_cust`=c.`code`"
                    If strcabang <> "" Then
                        mySQL = mySQL + " AND a.`cd_cust`=@cabang"
                    End If
                    mySQL = mySQL + " order by a.`trno`,b.`product`"
                End If
                Dim mycommand1 As New MySqlCommand(mySQL, myConn)
                mycommand1.Parameters.AddWithValue("@branch", strbranch)
                mycommand1.Parameters.AddWithValue("@tgl1", strtglAwal)
                mycommand1.Parameters.AddWithValue("@tgl2", strtglAkhir)
                mycommand1.Parameters.AddWithValue("@cabang", strcabang)
                Dim myListReader As MySqlDataReader = mycommand1.ExecuteReader()
                Do While myListReader.Read = True

                    Dim strnotransi As String = strnotrans & "." & IIf(IsDBNull(myListReader.Item("trno")) = True, "", myListReader.Item("trno"))
                    valdate = myListReader.GetDateTime("trdate")
                    Dim strprd As String = IIf(IsDBNull(myListReader.Item("product")) = True, "", myListReader.Item("product"))
                    qty = If(IsDBNull(myListReader.Item("qty")) = True, 0D, myListReader.GetDecimal("qty"))
                    discprice = If(IsDBNull(myListReader.Item("disc")) = True, 0D, myListReader.GetDecimal("disc"))
                    disctagihan = If(IsDBNull(myListReader.Item("tagihan")) = True, 0D, myListReader.GetDecimal("tagihan"))
                    Dim noInvoice As String = IIf(IsDBNull(myListReader.Item("no_faktur")) = True, "", myListReader.Item("no_faktur"))
                    Dim typeSales As String = IIf(IsDBNull(myListReader.Item("type_sales")) = True, "", myListReader.Item("type_sales"))
                    Dim sales As String = IIf(IsDBNull(myListReader.Item("cd_sales")) = True, "", myListReader.Item("cd_sales"))
                    Dim typeCust As String = IIf(IsDBNull(myListReader.Item("type_cust")) = True, "", myListReader.Item("type_cust"))
                    Dim idCust As String = IIf(IsDBNull(myListReader.Item("cd_cust")) = True, "", myListReader.Item("cd_cust"))
                    Dim NamaCust As String = IIf(IsDBNull(myListReader.Item("name")) = True, "", myListReader.Item("name"))
                    Dim Ketsort As String = ""
                    tagihan = disctagihan
                    Dim invoice1, invoice2 As String
                    invoice1 = ""
                    invoice2 = ""
                    Try '0004SAA-1410009
                        If noInvoice.Trim <> "" Then
                            Dim strsplit() As String = noInvoice.Split("-")
                            If strsplit.Length >= 2 Then
                                invoice1 = strsplit(0).ToString
                                invoice2 = Microsoft.VisualBasic.Right(noInvoice, noInvoice.Length - (strsplit(0).ToString.Length + 1))
                            Else
                                invoice2 = noInvoice
                            End If
                        End If
                    Catch ex As Exception
                        invoice2 = ""
                    End Try
                    If discprice > 0 Then
                        tagihan = disctagihan - (discprice / 100 * disctagihan)
                    End If
                    ' The same discount and divide-by-1.1 steps as the other passes.
                    tagihan = tagihan / 1.1
                    ' The group comes from DtSetItem by product code. An unlisted product leaves
                    ' Ketsort empty.
                    For Each srx As DataRow In DtSetItem.Rows
                        If srx(2).ToString.Trim = strprd Then
                            Ketsort = srx(0)
                            Exit For
                        End If

                    Next
                    Dim haveFill As Boolean = False
                    ' With a product filter set, lines from other groups are skipped entirely
                    ' through the haveFill flag.
                    If namePrd.Trim <> "" Then
                        If namePrd.Trim <> Ketsort.Trim Then
                            haveFill = True
                        End If
                    End If
                    If haveFill = False Then
                        ' Same merge as in the first pass. A product already in a slot of a row
                        ' for this invoice and faktur gets its quantity and amount added there.
                        For Each srx As DataRow In DSLapPenjualan1.Tables("DtRekapJual").Select("noinv='" & strnotransi.Trim & "' and nofaktur='" & invoice2.Trim.Replace("'", "''") & "'", "noinv,nofaktur")

                            For zy As Int32 = 9 To DSLapPenjualan1.Tables("DtRekapJual").Columns.Count - 1
                                If srx(zy).ToString.Trim = strprd Then
                                    srx(zy + 1) = srx(zy + 1) + qty
                                    srx(zy + 2) = srx(zy + 2) + tagihan
                                    haveFill = True
                                    Exit For
                                End If
                            Next
                            If haveFill = True Then
                                Exit For
                            End If

                        Next
                    End If
                    If haveFill = False Then
                        ' Supplier or customer name by customer type, then sales name by sales
                        ' type, exactly as in the first pass.
                        Select Case typeCust
                            Case "2"
                                For Each sr As DataRow In DtSup.Select("kode='" & idCust & "'", "kode")
                                    NamaCust = sr(1)
                                    Exit For
                                Next
                            Case "3"
                                For Each sr As DataRow In DtCust.Select("kode='" & idCust & "'", "kode")
                                    NamaCust = sr(1)
                                    Exit For
                                Next
                        End Select

                        Select Case typeSales
                            Case "1"
                                For Each sr As DataRow In DtBra1.Select("nama='" & sales & "'", "kode")
                                    sales = sr(0)
                                    Exit For
                                Next
                            Case "4"
                                For Each sr As DataRow In DtSales.Select("kode='" & sales & "'", "kode")
                                    sales = sr(1)
                                    Exit For
                                Next
                        End Select

                        ' Same ten-slot layout and overflow split into "(1)" and "(2)" rows as the
                        ' first pass, driven by the group's product order in DtSetItem.
                        Dim c1 As Int32 = 0
                        Dim newcstrowPR As DataRow = DSLapPenjualan1.Tables("DtRekapJual").NewRow()
                        newcstrowPR(0) = strcompany
                        newcstrowPR(1) = strperiod
                        newcstrowPR(2) = CboBra.Text
                        newcstrowPR(3) = Ketsort
                        newcstrowPR(4) = strnotransi
                        newcstrowPR(5) = valdate
                        newcstrowPR(6) = invoice1
                        newcstrowPR(7) = invoice2
                        newcstrowPR(8) = sales
                        newcstrowPR(9) = NamaCust
                        For Each sr As DataRow In DtSetItem.Rows
                            If c1 > 9 And Ketsort.Trim = sr(0).ToString.Trim Then
                                newcstrowPR(3) = Ketsort + "(1)"
                                Exit For
                            Else
                                If Ketsort.Trim = sr(0).ToString.Trim Then
                                    'group

                                    newcstrowPR(10 + (c1 * 3)) = sr(2).ToString

                                    If strprd = sr(2).ToString.Trim Then
                                        'qty
                                        newcstrowPR(11 + (c1 * 3)) = qty
                                        'harga
                                        newcstrowPR(12 + (c1 * 3)) = tagihan
                                    End If
                                    c1 = c1 + 1
                                End If
                            End If

                        Next
                        DSLapPenjualan1.Tables("DtRekapJual").Rows.Add(newcstrowPR)

                        ' The overflow row again exists only when the group has more than ten
                        ' products. The row added just before it already holds the first ten.
                        If c1 > 9 And newcstrowPR(3).ToString <> Ketsort Then
                            c1 = 0
                            newcstrowPR = DSLapPenjualan1.Tables("DtRekapJual").NewRow()
                            newcstrowPR(0) = strcompany
                            newcstrowPR(1) = strperiod
                            newcstrowPR(2) = CboBra.Text
                            newcstrowPR(3) = Ketsort + "(2)"
                            newcstrowPR(4) = strnotransi
                            newcstrowPR(5) = valdate
                            newcstrowPR(6) = invoice1
                            newcstrowPR(7) = invoice2
                            newcstrowPR(8) = sales
                            newcstrowPR(9) = NamaCust
                            For Each sr As DataRow In DtSetItem.Rows
                                If Ketsort.Trim = sr(0).ToString.Trim Then
                                    If c1 > 9 Then
                                        'group

                                        newcstrowPR(10 + ((c1 - 10) * 3)) = sr(2).ToString

                                        If strprd = sr(2).ToString.Trim Then
                                            'qty
                                            newcstrowPR(11 + ((c1 - 10) * 3)) = qty
                                            'harga
                                            newcstrowPR(12 + ((c1 - 10) * 3)) = tagihan
                                        End If
                                    End If

                                    c1 = c1 + 1
                                End If
                            Next
                            DSLapPenjualan1.Tables("DtRekapJual").Rows.Add(newcstrowPR)
                        End If
                    End If
                Loop
                ' Closed before leaving the pass so the connection can be closed cleanly below.
                myListReader.Close()

            End If


        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)

        End Try
        myConn.Close()

    End Sub

    ''' <summary>
    ''' After a branch is picked, reloads that branch's periods, suppliers, DtBra1, customers and
    ''' sales staff, then reselects the current month's period. Product groups do not depend on the
    ''' branch and are left as they are.
    ''' </summary>
    Private Sub CboBra_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboBra.RowSelected

        Dim branch As String = ""
        For Each sr As DataRow In DtBra.Rows
            If CboBra.Text.Trim = sr(0).ToString.Trim Then
                branch = sr(1)
                Exit For
            End If
        Next
        ' If the text matches no branch name, nothing is reloaded and the old lookups stay.
        If branch.Trim <> "" Then
            Dim buln, Tahun, nmBulan, nmbranch As String
            Dim myConn As New MySqlConnection
            Dim myReader As MySqlDataReader
            Dim yearnow As Integer = Now.Year
            Dim yearPast As Integer = yearnow - 1
            myConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Try
                myConn.Open()

                mySQL = "select `year`,`month`,`date_from`,`date_to` from `master_periode` where branch=@branch and (year=" & yearnow & " or year=" & yearPast & ") order by `year`,`month`"
                myCommand = New MySqlCommand(mySQL, myConn)
                myCommand.Parameters.AddWithValue("@branch", branch)
                myReader = myCommand.ExecuteReader()
                Dim nmonth, nyear As Integer
                ' Cleared before refilling so periods of the previous branch do not remain in
                ' CboPeriod.
                DtPeriod.Rows.Clear()
                Do While myReader.Read = True
                    nmonth = IIf(IsDBNull(myReader.GetInt16("month")) = True, 0, myReader.GetInt16("month"))
                    nyear = IIf(IsDBNull(myReader.GetInt16("year")) = True, 0, myReader.GetInt16("year"))


                    Dim newcstrowPR As DataRow = DtPeriod.NewRow()
                    ' Builds the same label as Load: the year, two spaces, then the 9-character
                    ' month slice.
                    newcstrowPR(0) = CStr(nyear) & "  " & Mid("Januari  Februari Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember ", (9 * (nmonth - 1)) + 1, 9)
                    newcstrowPR(1) = myReader.GetDateTime("date_from")
                    newcstrowPR(2) = myReader.GetDateTime("date_to")
                    newcstrowPR(3) = nmonth
                    DtPeriod.Rows.Add(newcstrowPR)
                Loop
                myReader.Close()
                ' Each keyed table is cleared before its refill. Otherwise codes shared across
                ' branches would throw on the primary key.
                DtSup.Rows.Clear()
                mySQL = "select name, code from master_supplier where `branch`=@branch order by name"
                myCommand = New MySqlCommand(mySQL, myConn)
                myCommand.Parameters.AddWithValue("@branch", branch)
                myReader = myCommand.ExecuteReader()
                Dim kodeBr, nameBr As String
                Do While myReader.Read = True
                    kodeBr = IIf(IsDBNull(myReader.Item("code")) = True, "", myReader.Item("code"))
                    nameBr = IIf(IsDBNull(myReader.Item("name")) = True, "", myReader.Item("name"))
                    Dim newcstrowPR As DataRow = DtSup.NewRow()
                    newcstrowPR(0) = kodeBr
                    newcstrowPR(1) = nameBr
                    DtSup.Rows.Add(newcstrowPR)
                Loop
                myReader.Close()
                DtBra1.Rows.Clear()
                mySQL = "select name, code from master_branch where `branch`=@branch order by name"
                myCommand = New MySqlCommand(mySQL, myConn)
                myCommand.Parameters.AddWithValue("@branch", branch)
                myReader = myCommand.ExecuteReader()
                Do While myReader.Read = True
                    kodeBr = IIf(IsDBNull(myReader.Item("code")) = True, "", myReader.Item("code"))
                    nameBr = IIf(IsDBNull(myReader.Item("name")) = True, "", myReader.Item("name"))
                    Dim newcstrowPR As DataRow = DtBra1.NewRow()
                    newcstrowPR(0) = nameBr
                    newcstrowPR(1) = kodeBr
                    DtBra1.Rows.Add(newcstrowPR)
                Loop
                myReader.Close()
                DtCust.Rows.Clear()
                mySQL = "select name, code,sales,wilayah from master_customer where branch=@branch order by name"
                myCommand = New MySqlCommand(mySQL, myConn)
                myCommand.Parameters.AddWithValue("@branch", branch)
                myReader = myCommand.ExecuteReader()
                Do While myReader.Read = True
                    kodeBr = IIf(IsDBNull(myReader.Item("code")) = True, "", myReader.Item("code"))
                    nameBr = IIf(IsDBNull(myReader.Item("name")) = True, "", myReader.Item("name"))
                    Dim newcstrowPR As DataRow = DtCust.NewRow()
                    newcstrowPR(0) = kodeBr
                    newcstrowPR(1) = nameBr
                    DtCust.Rows.Add(newcstrowPR)
                Loop
                myReader.Close()

                mySQL = "select name, code from master_sales where branch=@branch order by name"
                myCommand = New MySqlCommand(mySQL, myConn)
                myCommand.Parameters.AddWithValue("@branch", branch)
                myReader = myCommand.ExecuteReader()
                ' Clearing after ExecuteReader is harmless, because the DataTable is in memory and
                ' separate from the open reader.
                DtSales.Rows.Clear()
                Do While myReader.Read = True
                    kodeBr = IIf(IsDBNull(myReader.Item("code")) = True, "", myReader.Item("code"))
                    nameBr = IIf(IsDBNull(myReader.Item("name")) = True, "", myReader.Item("name"))
                    Dim newcstrowPR As DataRow = DtSales.NewRow()
                    newcstrowPR(0) = kodeBr
                    newcstrowPR(1) = nameBr
                    DtSales.Rows.Add(newcstrowPR)
                Loop
                myReader.Close()

                ' Picks the current month's period for the new branch and copies its dates into
                ' the pickers, as Load does.
                For zz As Int32 = 0 To DtPeriod.Rows.Count - 1


                    If Now.Month = DtPeriod.Rows(zz).Item(3) And Now.Year = Microsoft.VisualBasic.Left(DtPeriod.Rows(zz).Item(0), 4) Then

                        CboPeriod.Text = DtPeriod.Rows(zz).Item(0)
                        DTPTgl1.Value = DtPeriod.Rows(zz).Item(1)
                        DTPTgl2.Value = DtPeriod.Rows(zz).Item(2)
                        Exit For
                    End If
                Next zz

            Catch myerror As Exception
                ' A failure leaves the tables cleared so far empty or partly refilled.
                MessageBox.Show("Error Code " & myerror.Message)

            End Try
            myConn.Close()

        End If
    End Sub

    ''' <summary>
    ''' Each handler sets visibility from which button raised it, without reading Checked. The
    ''' branch filter combo and its label belong to the second report type.
    ''' </summary>
    Private Sub RbtnJenis1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtnJenis1.CheckedChanged
        Label5.Visible = False
        CboBra1.Visible = False
    End Sub

    Private Sub RbtnJenis2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtnJenis2.CheckedChanged
        ' Showing CboBra1 lets the second report type narrow the results to one branch through
        ' strcabang.
        Label5.Visible = True
        CboBra1.Visible = True
    End Sub
End Class
