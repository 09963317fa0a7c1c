' Checks one day's sales invoice lines against a selling-price list and reports the lines whose
' price does not fit. On load the form fills in-memory lookup lists for the branch in strgbra:
' customers, price plans, sales staff and suppliers, plus all branches. Choosing a plan in
' CboHarga loads its quantity tiers into DtHarga, which the user can also edit row by row in
' GrdHarga, and the radio buttons narrow the customer list. BtnCheck reads the invoice lines for
' the chosen date and compares each against DtHarga. It swaps party codes for names through the
' lookup lists and passes the unmatched lines to a report shown in the second tab. Each database
' step builds its own connection through F_con, while mySQL and myCommand are shared fields that
' each query overwrites.
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Public Class FrmCheckHargaJual
    ''' <summary>
    ''' Its F_con builds the MySqlConnection used by every query here from the shared server, user,
    ''' password and database settings.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Dim ObteNiaTra1 As New ObteNiaTra
    Dim boobaru As Boolean
    ''' <summary>
    ''' Holds only the latest query text, as myCommand holds the latest command; every handler
    ''' overwrites both, so nothing is carried between calls.
    ''' </summary>
    Dim mySQL As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Price-plan list bound to CboHarga: column 0 is the plan name, column 1 its line number, and
    ''' the "Produk"/"0" row added on load stands for the base product price list.
    ''' </summary>
    Dim DtMHarga As New DataTable
    ''' <summary>
    ''' Customer list bound to CboPelanggan with the name in column 0 and the code in column 1; the
    ''' radio buttons clear and refill it, and BtnCheck takes the chosen code from column 1.
    ''' </summary>
    Dim DtCus As New DataTable
    ''' <summary>
    ''' DtSales, DtSup and Dtbra are code/name lookups that BtnCheck searches with kode='...'
    ''' filters to turn party codes into names.
    ''' </summary>
    Dim DtSales As New DataTable
    Dim DtSup As New DataTable
    Dim Dtbra As New DataTable
    ''' <summary>
    ''' Same customers as DtCus but code first; it is loaded once on load, never refilled by the
    ''' radio buttons, and BtnCheck looks customer names up in it.
    ''' </summary>
    Dim DtPelanggan As New DataTable

    Private Sub FrmCheckHargaJual_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim DSCus1 As New DataColumn
        Dim DSCus2 As New DataColumn
        Dim DSMHarga1 As New DataColumn
        Dim DSMHarga2 As New DataColumn
        Dim DSSales1 As New DataColumn
        Dim DSSales2 As New DataColumn
        Dim DSSup1 As New DataColumn
        Dim DSSup2 As New DataColumn
        Dim Dsbra1 As New DataColumn
        Dim Dsbra2 As New DataColumn
        Dim DSPelanggan1 As New DataColumn
        Dim DSPelanggan2 As New DataColumn

        ' Only captions are set here, so these columns get default names when added; DtCus and
        ' DtMHarga are always reached by position, never by column name.
        DSCus1.Caption = "nama"
        DSCus2.Caption = "kode"

        DSMHarga1.Caption = "nama"
        DSMHarga2.Caption = "kode"

        ' These tables are named kode/nama because BtnCheck filters them with kode='...'
        ' expressions and reads the name from position 1.
        DSSales1.ColumnName = "kode"
        DSSales2.ColumnName = "nama"

        DSSup1.ColumnName = "kode"
        DSSup2.ColumnName = "nama"

        Dsbra1.ColumnName = "kode"
        Dsbra2.ColumnName = "nama"

        DSPelanggan1.ColumnName = "kode"
        DSPelanggan2.ColumnName = "nama"

        DtCus.Columns.Add(DSCus1)
        DtCus.Columns.Add(DSCus2)

        DtMHarga.Columns.Add(DSMHarga1)
        DtMHarga.Columns.Add(DSMHarga2)

        DtSales.Columns.Add(DSSales1)
        DtSales.Columns.Add(DSSales2)

        DtSup.Columns.Add(DSSup1)
        DtSup.Columns.Add(DSSup2)

        Dtbra.Columns.Add(Dsbra1)
        Dtbra.Columns.Add(Dsbra2)

        DtPelanggan.Columns.Add(DSPelanggan1)
        DtPelanggan.Columns.Add(DSPelanggan2)

        ' Code and name together form the key, so a second customer with the same pair makes
        ' Rows.Add throw, and the Catch below then ends all remaining loading.
        Dim ObjIndexKey(2) As DataColumn
        ObjIndexKey(0) = DtPelanggan.Columns(0)
        ObjIndexKey(1) = DtPelanggan.Columns(1)
        DtPelanggan.PrimaryKey = ObjIndexKey

        Dim ObjIndexKey1(2) As DataColumn
        ObjIndexKey1(0) = DtSales.Columns(0)
        ObjIndexKey1(1) = DtSales.Columns(1)
        DtSales.PrimaryKey = ObjIndexKey1

        Dim MyConn As New MySqlConnection
        MyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            MyConn.Open()
            ' Each customer row goes into both DtCus (name, code) and DtPelanggan (code, name);
            ' null fields become empty strings.
            mySQL = "select `code`, `name` from `master_customer` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, MyConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim DtReader As MySqlDataReader
            DtReader = myCommand.ExecuteReader()
            Dim MyRow2 As DataRow
            While DtReader.Read
                Dim MyRow As DataRow = Me.DtCus.NewRow()
                MyRow(0) = IIf(IsDBNull(DtReader.Item("name")), "", DtReader.Item("name"))
                MyRow(1) = IIf(IsDBNull(DtReader.Item("code")), "", DtReader.Item("code"))
                Me.DtCus.Rows.Add(MyRow)

                Dim MyRow1 As DataRow = Me.DtPelanggan.NewRow()
                MyRow1(0) = IIf(IsDBNull(DtReader.Item("code")), "", DtReader.Item("code"))
                MyRow1(1) = IIf(IsDBNull(DtReader.Item("name")), "", DtReader.Item("name"))
                Me.DtPelanggan.Rows.Add(MyRow1)
            End While
            DtReader.Close()

            ' Added before the plans so it is the first entry; CboHarga_RowSelected recognises
            ' this exact name/line pair and loads master_product_price instead of a plan's detail.
            MyRow2 = Me.DtMHarga.NewRow()
            MyRow2(0) = "Produk"
            MyRow2(1) = "0"
            Me.DtMHarga.Rows.Add(MyRow2)

            mySQL = "select `name`, `line` from `master_product_price_plan` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, MyConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            DtReader = myCommand.ExecuteReader()
            While DtReader.Read
                Dim MyRow As DataRow = Me.DtMHarga.NewRow()
                MyRow(0) = IIf(IsDBNull(DtReader.Item("name")), "", DtReader.Item("name"))
                MyRow(1) = IIf(IsDBNull(DtReader.Item("line")), 0, DtReader.Item("line"))
                Me.DtMHarga.Rows.Add(MyRow)
            End While
            DtReader.Close()

            mySQL = "select name, code,nik,level from master_sales where branch=@branch order by name"
            myCommand = New MySqlCommand(mySQL, MyConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            DtReader = myCommand.ExecuteReader()
            While DtReader.Read
                Dim MyRow As DataRow = Me.DtSales.NewRow()
                MyRow(0) = IIf(IsDBNull(DtReader.Item("code")), "", DtReader.Item("code"))
                MyRow(1) = IIf(IsDBNull(DtReader.Item("name")), "", DtReader.Item("name"))
                Me.DtSales.Rows.Add(MyRow)
            End While
            DtReader.Close()

            mySQL = "select name, code from master_supplier where `branch`=@branch order by name"
            myCommand = New MySqlCommand(mySQL, MyConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            DtReader = myCommand.ExecuteReader()
            While DtReader.Read
                Dim MyRow As DataRow = Me.DtSup.NewRow()
                MyRow(0) = IIf(IsDBNull(DtReader.Item("code")), "", DtReader.Item("code"))
                MyRow(1) = IIf(IsDBNull(DtReader.Item("name")), "", DtReader.Item("name"))
                Me.DtSup.Rows.Add(MyRow)
            End While
            DtReader.Close()

            ' Unlike the other lists, branches are not filtered by strgbra.
            mySQL = "select name, code from master_branch_all order by name"
            myCommand = New MySqlCommand(mySQL, MyConn)
            DtReader = myCommand.ExecuteReader()
            While DtReader.Read
                Dim MyRow As DataRow = Me.Dtbra.NewRow()
                MyRow(0) = IIf(IsDBNull(DtReader.Item("code")), "", DtReader.Item("code"))
                MyRow(1) = IIf(IsDBNull(DtReader.Item("name")), "", DtReader.Item("name"))
                Me.Dtbra.Rows.Add(MyRow)
            End While
            DtReader.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        MyConn.Close()

        ' The date picker starts at today; BtnCheck reads invoices of the date it shows.
        DTPTgl.Value = Now

        ' Column widths are set after binding, when the band's columns exist.
        Me.CboHarga.DataSource = DtMHarga
        CboHarga.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboHarga.DisplayLayout.Bands(0).Columns(1).Width = 40

        Me.CboPelanggan.DataSource = DtCus
        CboPelanggan.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboPelanggan.DisplayLayout.Bands(0).Columns(1).Width = 40
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Loads the price tiers of the chosen plan into DtHarga, which GrdHarga shows, then restripes
    ''' the grid.
    ''' </summary>
    Private Sub CboHarga_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboHarga.RowSelected
        Dim myGridRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        ' Clearing or retyping the plan's text selects no row. The list then stays as it is.
        If CboHarga.ActiveRow Is Nothing Then Exit Sub

        Dim MyConn As New MySqlConnection
        MyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            MyConn.Open()
            ' The sentinel row selects the base price table; any other row selects that plan's
            ' detail lines by the line number in column 1. @line is added either way, but only the
            ' second query uses it.
            If CboHarga.ActiveRow.Cells(0).Text.Trim() = "Produk" And CboHarga.ActiveRow.Cells(1).Text.Trim() = "0" Then
                mySQL = "select `product`,`jumlah1`,`jumlah2`,`hrg_jual`,`line` from `master_product_price` where `branch`=@branch order by `product`,`line`"
            Else
                mySQL = "select `product`,`jumlah1`,`jumlah2`,`hrg_jual`,`line` from `master_product_price_plan_detail` where `branch`=@branch and `line_price_plan`=@line order by `product`,`line`"
            End If
            ' Cleared only after the connection opens, so a failed open leaves the previous tiers
            ' in place, while a failure during reading leaves just the rows read so far.
            DtHarga.Rows.Clear()

            myCommand = New MySqlCommand(mySQL, MyConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@line", CboHarga.ActiveRow.Cells(1).Text)
            Dim DtReader1 As MySqlDataReader
            DtReader1 = myCommand.ExecuteReader()
            While DtReader1.Read
                ' Columns 0 to 3 hold product, lower quantity, upper quantity and price; BtnCheck
                ' reads them in that order as produk, batas1, batas2 and harga.
                Dim MyRow As DataRow = Me.DtHarga.NewRow()
                MyRow(0) = IIf(IsDBNull(DtReader1.Item("product")), "", DtReader1.Item("product"))
                MyRow(1) = IIf(IsDBNull(DtReader1.Item("jumlah1")), "", DtReader1.Item("jumlah1"))
                MyRow(2) = IIf(IsDBNull(DtReader1.Item("jumlah2")), "", DtReader1.Item("jumlah2"))
                MyRow(3) = IIf(IsDBNull(DtReader1.Item("hrg_jual")), "", DtReader1.Item("hrg_jual"))
                Me.DtHarga.Rows.Add(MyRow)
            End While
            DtReader1.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        MyConn.Close()

        ' iCount starts at 1, so the 1st, 3rd, 5th rows and so on are khaki and the others keep
        ' the default; the editing handlers apply the same rule to rows they append.
        Dim iCount As Integer
        For Each myGridRow In GrdHarga.Rows
            iCount += 1
            If iCount Mod 2 = 1 Then ' Test if row count is Odd, If Odd then color.
                myGridRow.CellAppearance.BackColor = Color.Khaki
                myGridRow.CellAppearance.BackColor2 = Color.White
                myGridRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            End If
        Next

    End Sub

    ''' <summary>
    ''' Each of the four radio buttons rebuilds only DtCus with its own filter: all branch customers
    ''' here, customers linked in master_customer_sev with jenis '1' or '2' for RBtn2 and RBtn3, and
    ''' category '6' for Rbtn4.
    ''' </summary>
    Private Sub RBtn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn1.Click
        If RBtn1.Checked = True Then
            Dim MyConn As New MySqlConnection
            MyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            ' Cleared before the query runs, so a failed query leaves the customer combo empty.
            Me.DtCus.Rows.Clear()
            Try
                MyConn.Open()
                mySQL = "select `code`, `name` from `master_customer` where `branch`=@branch order by `name`"
                myCommand = New MySqlCommand(mySQL, MyConn)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                Dim DtReader As MySqlDataReader
                DtReader = myCommand.ExecuteReader()
                While DtReader.Read
                    Dim MyRow As DataRow = Me.DtCus.NewRow()
                    MyRow(0) = IIf(IsDBNull(DtReader.Item("name")), "", DtReader.Item("name"))
                    MyRow(1) = IIf(IsDBNull(DtReader.Item("code")), "", DtReader.Item("code"))
                    Me.DtCus.Rows.Add(MyRow)
                End While
                DtReader.Close()
            Catch ex As Exception
                MessageBox.Show("Error Code " & ex.Message)
            End Try
            MyConn.Close()
        End If
    End Sub

    Private Sub RBtn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn2.Click
        If RBtn2.Checked = True Then
            Dim MyConn As New MySqlConnection
            MyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Me.DtCus.Rows.Clear()
            Try
                MyConn.Open()
                ' An inner join: a customer is listed once per matching master_customer_sev row,
                ' so two such rows list it twice.
                mySQL = "select a.`code`, a.`name` from `master_customer` a,`master_customer_sev` b where a.`branch`=b.`branch` and a.`code`=b.`cd_cust` and b.`jenis`='1' and a.`branch`=@branch order by a.`name`"
                myCommand = New MySqlCommand(mySQL, MyConn)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                Dim DtReader As MySqlDataReader
                DtReader = myCommand.ExecuteReader()
                While DtReader.Read
                    Dim MyRow As DataRow = Me.DtCus.NewRow()
                    MyRow(0) = IIf(IsDBNull(DtReader.Item("name")), "", DtReader.Item("name"))
                    MyRow(1) = IIf(IsDBNull(DtReader.Item("code")), "", DtReader.Item("code"))
                    Me.DtCus.Rows.Add(MyRow)
                End While
                DtReader.Close()
            Catch ex As Exception
                MessageBox.Show("Error Code " & ex.Message)
            End Try
            MyConn.Close()
        End If
    End Sub

    Private Sub RBtn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn3.Click
        If RBtn3.Checked = True Then
            Dim MyConn As New MySqlConnection
            MyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Me.DtCus.Rows.Clear()
            Try
                MyConn.Open()
                mySQL = "select a.`code`, a.`name` from `master_customer` a,`master_customer_sev` b where a.`branch`=b.`branch` and a.`code`=b.`cd_cust` and b.`jenis`='2' and a.`branch`=@branch order by a.`name`"
                myCommand = New MySqlCommand(mySQL, MyConn)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                Dim DtReader As MySqlDataReader
                DtReader = myCommand.ExecuteReader()
                While DtReader.Read
                    Dim MyRow As DataRow = Me.DtCus.NewRow()
                    MyRow(0) = IIf(IsDBNull(DtReader.Item("name")), "", DtReader.Item("name"))
                    MyRow(1) = IIf(IsDBNull(DtReader.Item("code")), "", DtReader.Item("code"))
                    Me.DtCus.Rows.Add(MyRow)
                End While
                DtReader.Close()
            Catch ex As Exception
                MessageBox.Show("Error Code " & ex.Message)
            End Try
            MyConn.Close()
        End If
    End Sub

    Private Sub RBtn4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rbtn4.Click
        If Rbtn4.Checked = True Then
            Dim MyConn As New MySqlConnection
            MyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Me.DtCus.Rows.Clear()
            Try
                MyConn.Open()
                mySQL = "select `code`, `name` from `master_customer` where `branch`=@branch and category='6' order by `name`"
                myCommand = New MySqlCommand(mySQL, MyConn)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                Dim DtReader As MySqlDataReader
                DtReader = myCommand.ExecuteReader()
                While DtReader.Read
                    Dim MyRow As DataRow = Me.DtCus.NewRow()
                    MyRow(0) = IIf(IsDBNull(DtReader.Item("name")), "", DtReader.Item("name"))
                    MyRow(1) = IIf(IsDBNull(DtReader.Item("code")), "", DtReader.Item("code"))
                    Me.DtCus.Rows.Add(MyRow)
                End While
                DtReader.Close()
            Catch ex As Exception
                MessageBox.Show("Error Code " & ex.Message)
            End Try
            MyConn.Close()
        End If
    End Sub
    ''' <summary>
    ''' Opens a modal product browser and returns the chosen code. It returns myvar2 unchanged when
    ''' nothing is chosen or when myvar1 is not "produk" (compared case-insensitively). The mybrw
    ''' fields are cleared first so a value left from an earlier browse cannot pass as this one's
    ''' choice; only mybrw1 is read back.
    ''' </summary>
    Public Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        mybrw1 = ""
        mybrw2 = ""
        mybrw3 = ""
        mybrw4 = ""
        mybrwcol1 = ""
        mybrwcol2 = ""
        mybrwcol3 = ""
        Dim xSet As New DataSet
        Dim xFilter As String = ""
        Dim i As Short
        Select Case LCase(myvar1)
            Case "produk"
                mybrwcol1 = "1"
                Dim myNewForm As New FrmBrowse
                Dim SQLc As New MySqlConnection
                SQLc = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
                xFilter = "select distinct `product`,`desc` from `master_product` "
                ' With RBtn1 checked, products outside category 3 are listed; in any other radio
                ' state, including none checked, only category 3 is listed.
                If RBtn1.Checked Then
                    xFilter = xFilter & " WHERE `category`<>3"
                End If
                If Not RBtn1.Checked Then
                    xFilter = xFilter & " WHERE `category`=3"
                End If
                xFilter = xFilter & " order by `desc`"
                ' Fill opens and closes SQLc itself, so the connection is never opened here.
                Dim MyDataAdapter As New MySqlDataAdapter(xFilter, SQLc)
                Dim myColumn As New DataColumn
                MyDataAdapter.Fill(xSet, "MyTable")
                ' Columns are renamed in place by position i, which advances in step with the
                ' enumeration; product becomes Kode Produk and desc becomes Nama Produk.
                For Each myColumn In xSet.Tables("MyTable").Columns
                    Dim strName As String = myColumn.ColumnName
                    Select Case myColumn.ColumnName
                        Case "product"
                            strName = "Kode Produk"
                        Case "desc"
                            strName = "Nama Produk"
                    End Select
                    xSet.Tables("MyTable").Columns(i).ColumnName = strName
                    i = i + 1
                Next myColumn
                myNewForm.DtGrid.Text = "Daftar Produk"
                myNewForm.DtGrid.DataSource = xSet
                myNewForm.DtGrid.DataMember = "MyTable"
                myNewForm.Name = "frmBrowse"
                myNewForm.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 300
                myNewForm.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 100
                Dim myRow1 As Infragistics.Win.UltraWinGrid.UltraGridRow
                Dim iCount1 As Integer
                For Each myRow1 In myNewForm.DtGrid.Rows
                    iCount1 += 1
                    If iCount1 Mod 2 = 1 Then ' Test if row count is Odd, If Odd then color.
                        myRow1.CellAppearance.BackColor = Color.Khaki
                        myRow1.CellAppearance.BackColor2 = Color.White
                        myRow1.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
                    End If
                Next

                ' Pre-selects the first row whose code begins with the typed text, ignoring case:
                ' "ab" activates a row coded "AB100" if that row comes first in description order.
                ' If no row matches, none is activated, and blank text skips the search.
                If myvar2.Trim <> "" Then
                    Dim myRow3 As Infragistics.Win.UltraWinGrid.UltraGridRow
                    For Each myRow3 In myNewForm.DtGrid.Rows
                        If myvar2.Trim.ToLower = Strings.Left(myRow3.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            myRow3.Activated = True
                            Exit For
                        End If
                    Next
                End If

                myNewForm.ShowDialog()

                ' An empty mybrw1 means the dialog closed without a pick, so the caller's text is
                ' returned as it was.
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If
        End Select
        Return myvar2
    End Function

    ''' <summary>
    ''' Column 1 shows a key hint on the status bar of the MDI parent, and any other column clears
    ''' it. The form must be an MDI child of FrmMain, or the status-bar access fails.
    ''' </summary>
    Private Sub GrdHarga_AfterCellActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdHarga.AfterCellActivate
        Dim myIndex As Integer = GrdHarga.ActiveCell.Column.Index
        Select Case myIndex
            Case Is = 1
                Dim myFrmMain1 As FrmMain
                myFrmMain1 = Me.MdiParent
                myFrmMain1.StBar.Panels(0).Text = "<RIGHTMOUSE> Or <F1> Daftar Produk; <F3> Daftar Stok Semua Barang"
            Case Else
                Dim myFrmMain As FrmMain
                myFrmMain = Me.MdiParent
                myFrmMain.StBar.Panels(0).Text = ""
        End Select
    End Sub

    ''' <summary>
    ''' Keyboard editing for the price grid. Delete, Backspace, or any key with no active cell,
    ''' takes the first branch, which acts only when the grid is empty by seeding a blank row. Every
    ''' other key reaches the Select below, where an active cell is guaranteed.
    ''' </summary>
    Private Sub GrdHarga_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdHarga.KeyUp
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GrdHarga.ActiveCell) Then
            If IsNothing(GrdHarga.ActiveCell) And GrdHarga.Rows.Count = 0 Then
                Dim MyRow As DataRow = DtHarga.NewRow()
                MyRow(0) = ""
                MyRow(1) = 0
                MyRow(2) = 0
                MyRow(3) = 0
                DtHarga.Rows.Add(MyRow)
                GrdHarga.Refresh()
                GrdHarga.Rows(DtHarga.Rows.Count - 1).Activate()
                GrdHarga.ActiveRow.Cells(1).Activate()
                ' F2 is sent so the grid opens the newly activated cell for editing; every move
                ' below ends the same way.
                SendKeys.Send("{F2}")
                Exit Sub
            End If
        Else
            Select Case e.KeyCode
                Case Keys.Enter, Keys.Right
                    Dim XCounter As Integer
                    Dim MyRow As DataRow
                    Dim blsalah As Boolean = False
                    ' Cells are matched by the lower-cased text of their column, so this relies on
                    ' the grid columns being produk, batas1, batas2 and harga.
                    Select Case GrdHarga.ActiveCell.Column.ToString.ToLower
                        Case "produk"
                            GrdHarga.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")

                        Case "batas1"
                            GrdHarga.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}")

                        Case "batas2"
                            GrdHarga.ActiveRow.Cells(3).Activate()
                            SendKeys.Send("{F2}")

                        ' Enter or Right on the price cell moves to batas1 of the next row; on the
                        ' last row it first appends a blank row with zero quantities and price.
                        Case "harga"
                            XCounter = GrdHarga.ActiveCell.Column.Index
                            If GrdHarga.ActiveRow.Index < GrdHarga.Rows.Count - 1 Then
                                GrdHarga.Rows(GrdHarga.ActiveRow.Index + 1).Activate()
                                GrdHarga.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                            Else
                                If GrdHarga.ActiveRow.Index = GrdHarga.Rows.Count - 1 Then
                                    MyRow = DtHarga.NewRow()
                                    MyRow(0) = ""
                                    MyRow(1) = 0
                                    MyRow(2) = 0
                                    MyRow(3) = 0
                                    DtHarga.Rows.Add(MyRow)
                                    GrdHarga.Refresh()
                                    GrdHarga.Rows(DtHarga.Rows.Count - 1).Activate()
                                    ' The new row's 1-based position equals Rows.Count, so an odd
                                    ' count gives khaki, matching the stripe rule: a 5th row is
                                    ' khaki, a 6th is not.
                                    If GrdHarga.Rows.Count Mod 2 = 1 Then ' Test if row count is Odd, If Odd then color.
                                        GrdHarga.ActiveRow.CellAppearance.BackColor = Color.Khaki
                                        GrdHarga.ActiveRow.CellAppearance.BackColor2 = Color.White
                                        GrdHarga.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
                                    End If
                                    GrdHarga.ActiveRow.Cells(1).Activate()
                                    SendKeys.Send("{F2}")
                                End If
                            End If
                    End Select

                ' Down keeps the current column, and on the last row it appends a blank row first,
                ' so each Down at the bottom grows the grid by one row.
                Case Keys.Down
                    Dim MyRow As DataRow
                    Dim xCol As Integer = GrdHarga.ActiveCell.Column.Index
                    If GrdHarga.ActiveRow.Index = GrdHarga.Rows.Count - 1 Then
                        MyRow = DtHarga.NewRow()
                        MyRow(0) = ""
                        MyRow(1) = 0
                        MyRow(2) = 0
                        MyRow(3) = 0
                        DtHarga.Rows.Add(MyRow)
                        GrdHarga.Refresh()
                        GrdHarga.Rows(DtHarga.Rows.Count - 1).Activate()
                        GrdHarga.ActiveRow.Cells(xCol).Activate()
                        If GrdHarga.Rows.Count Mod 2 = 1 Then ' Test if row count is Odd, If Odd then color.
                            GrdHarga.ActiveRow.CellAppearance.BackColor = Color.Khaki
                            GrdHarga.ActiveRow.CellAppearance.BackColor2 = Color.White
                            GrdHarga.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
                        End If
                        SendKeys.Send("{F2}")
                    Else
                        If GrdHarga.ActiveRow.Index < GrdHarga.Rows.Count - 1 Then
                            GrdHarga.Rows(GrdHarga.ActiveRow.Index + 1).Activate()
                            GrdHarga.ActiveRow.Cells(xCol).Activate()
                            SendKeys.Send("{F2}")
                        End If
                    End If

                ' Up on the first row does nothing.
                Case Keys.Up
                    Dim xCol As Integer = GrdHarga.ActiveCell.Column.Index
                    If GrdHarga.ActiveRow.Index > 0 Then
                        GrdHarga.Rows(GrdHarga.ActiveRow.Index - 1).Activate()
                        GrdHarga.ActiveRow.Cells(xCol).Activate()
                        SendKeys.Send("{F2}")
                    End If
                Case Keys.Left
                    Select Case GrdHarga.ActiveCell.Column.ToString.ToLower
                        ' Left from produk goes to batas1 of the row above rather than to its last
                        ' cell, and does nothing on the first row.
                        Case "produk"
                            If GrdHarga.ActiveRow.Index > 0 Then
                                GrdHarga.Rows(GrdHarga.ActiveRow.Index - 1).Activate()
                                GrdHarga.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                            End If

                        Case "batas1"
                            GrdHarga.ActiveRow.Cells(0).Activate()
                            SendKeys.Send("{F2}")

                        Case "batas2"
                            GrdHarga.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")

                        Case "harga"
                            GrdHarga.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}")
                    End Select

                ' F1 on the product cell replaces it with the code picked in FBrw, or leaves its
                ' text when nothing is picked.
                Case Keys.F1
                    Select Case GrdHarga.ActiveCell.Column.Index
                        Case 0
                            GrdHarga.ActiveCell.Value = FBrw("produk", GrdHarga.ActiveCell.Text)
                    End Select
            End Select
        End If
    End Sub

    ''' <summary>
    ''' A click on an empty grid seeds a first blank row and opens its batas1 cell for editing; when
    ''' rows exist, the click is left to the grid.
    ''' </summary>
    Private Sub GrdHarga_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrdHarga.MouseClick
        If GrdHarga.Rows.Count = 0 Then
            Dim MyRow As DataRow = DtHarga.NewRow()
            MyRow(0) = ""
            MyRow(1) = 0
            MyRow(2) = 0
            MyRow(3) = 0
            DtHarga.Rows.Add(MyRow)
            GrdHarga.Refresh()
            GrdHarga.Rows(0).Activate()
            GrdHarga.ActiveRow.Cells(1).Activate()
            If GrdHarga.Rows.Count Mod 2 = 1 Then ' Test if row count is Odd, If Odd then color.
                GrdHarga.ActiveRow.CellAppearance.BackColor = Color.Khaki
                GrdHarga.ActiveRow.CellAppearance.BackColor2 = Color.White
                GrdHarga.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            End If
            SendKeys.Send("{F2}")
        End If
    End Sub

    ''' <summary>
    ''' Opening the product context menu also starts the browse for column 0; the menu still opens
    ''' because e.Cancel is never set.
    ''' </summary>
    Private Sub CMnProduk_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CMnProduk.Opening
        If GrdHarga.ActiveCell Is Nothing Then Exit Sub
        Select Case GrdHarga.ActiveCell.Column.Index
            Case 0
                GrdHarga.ActiveCell.Value = FBrw("produk", GrdHarga.ActiveCell.Text)
        End Select
    End Sub

    ''' <summary>
    ''' Lists the invoice lines of the chosen date whose price does not match DtHarga, then shows
    ''' them in the report. The query depends on the radio buttons and on whether a customer is
    ''' entered. Each line is checked against the tiers, mismatches get names for their parties, and
    ''' the result fills DtHargaJual in a new DSMaintenance.
    ''' </summary>
    Private Sub BtnCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCheck.Click
        Dim gRepX As RptFrmCheckHargaJual
        Dim gDsX As DataSet
        Dim myVar As String
        Dim MyConn As New MySqlConnection
        Dim DsX As New DSMaintenance
        Me.Cursor = Cursors.WaitCursor

        MyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        gDsX = New DataSet
        Dim MyAdapter As MySqlDataAdapter
        ' This query is used as is when no radio button is checked, and each checked button below
        ' replaces it. With a customer entered, every variant also requires type_cust '3' and
        ' cd_cust=@cust.
        MyAdapter = New MySqlDataAdapter("select a.`trno`,a.`type_cust`,a.`cd_cust`,a.`type_sales`,a.`cd_sales`,b.`product`,b.`qty`,b.`price` from `trhinvfa` a,`trdinvfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch and a.`trdate`=@trdate ", MyConn)
        If RBtn1.Checked Then
            If CboPelanggan.Text = "" Then
                MyAdapter = New MySqlDataAdapter("select a.`trno`,a.`type_cust`,a.`cd_cust`,a.`type_sales`,a.`cd_sales`,b.`product`,b.`qty`,b.`price` from `trhinvfa` a,`trdinvfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch and a.`trdate`=@trdate ", MyConn)
            Else
                MyAdapter = New MySqlDataAdapter("select a.`trno`,a.`type_cust`,a.`cd_cust`,a.`type_sales`,a.`cd_sales`,b.`product`,b.`qty`,b.`price` from `trhinvfa` a,`trdinvfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch and a.`trdate`=@trdate and a.`type_cust`='3' and a.`cd_cust`=@cust", MyConn)
            End If
        End If

        If RBtn2.Checked Then
            If CboPelanggan.Text = "" Then
                ' RBtn2 to Rbtn4 read detail lines from trdinvfc and filter them by topup_type:
                ' '1' or '6' here, '3' for RBtn3 and Rbtn4.
                MyAdapter = New MySqlDataAdapter("select a.`trno`,a.`type_cust`,a.`cd_cust`,a.`type_sales`,a.`cd_sales`,b.`product`,b.`qty`,b.`price` from `trhinvfa` a,`trdinvfc` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch and a.`trdate`=@trdate and (b.`topup_type`='1' or b.`topup_type`='6' )", MyConn)
            Else
                MyAdapter = New MySqlDataAdapter("select a.`trno`,a.`type_cust`,a.`cd_cust`,a.`type_sales`,a.`cd_sales`,b.`product`,b.`qty`,b.`price` from `trhinvfa` a,`trdinvfc` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch and a.`trdate`=@trdate and a.`type_cust`='3' and a.`cd_cust`=@cust and (b.`topup_type`='1' or b.`topup_type`='6')", MyConn)
            End If
        End If

        If RBtn3.Checked Then
            If CboPelanggan.Text = "" Then
                MyAdapter = New MySqlDataAdapter("select a.`trno`,a.`type_cust`,a.`cd_cust`,a.`type_sales`,a.`cd_sales`,b.`product`,b.`qty`,b.`price` from `trhinvfa` a,`trdinvfc` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch and a.`trdate`=@trdate and b.`topup_type`='3' ", MyConn)
            Else
                MyAdapter = New MySqlDataAdapter("select a.`trno`,a.`type_cust`,a.`cd_cust`,a.`type_sales`,a.`cd_sales`,b.`product`,b.`qty`,b.`price` from `trhinvfa` a,`trdinvfc` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch and a.`trdate`=@trdate and a.`type_cust`='3' and a.`cd_cust`=@cust and b.`topup_type`='3' ", MyConn)
            End If
        End If

        If Rbtn4.Checked Then
            If CboPelanggan.Text = "" Then
                ' Rbtn4 joins master_customer to keep only category '6' customers, and requires
                ' type_cust '3' even when no customer is entered.
                MyAdapter = New MySqlDataAdapter("select a.`trno`,a.`type_cust`,a.`cd_cust`,a.`type_sales`,a.`cd_sales`,b.`product`,b.`qty`,b.`price` from `trhinvfa` a,`trdinvfc` b, `master_customer` c where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=c.`branch` and a.`cd_cust`=c.`code` and c.`category`='6' and a.`branch`=@branch and a.`trdate`=@trdate and b.`topup_type`='3' and a.`type_cust`='3'", MyConn)
            Else
                MyAdapter = New MySqlDataAdapter("select a.`trno`,a.`type_cust`,a.`cd_cust`,a.`type_sales`,a.`cd_sales`,b.`product`,b.`qty`,b.`price` from `trhinvfa` a,`trdinvfc` b, `master_customer` c where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=c.`branch` and a.`cd_cust`=c.`code` and c.`category`='6' and a.`branch`=@branch and a.`trdate`=@trdate and a.`type_cust`='3' and a.`type_cust`='3' and a.`cd_cust`=@cust and b.`topup_type`='3' ", MyConn)
            End If
        End If

        MyAdapter.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
        ' The date is passed as eight digits (year, then month, then day) with no separators, and
        ' only that one day is selected.
        MyAdapter.SelectCommand.Parameters.AddWithValue("@trdate", DTPTgl.Value.ToString("yyyyMMdd"))
        If CboPelanggan.Text <> "" Then
            ' Text typed into the combo without picking a row is rejected before any query runs;
            ' the connection is not open yet, so nothing needs closing.
            If CboPelanggan.ActiveRow Is Nothing Then
                Me.Cursor = Cursors.Default
                MessageBox.Show("Pilih pelanggan dari daftar")
                Exit Sub
            End If
            MyAdapter.SelectCommand.Parameters.AddWithValue("@cust", CboPelanggan.ActiveRow.Cells(1).Text)
        End If

        Try
            MyConn.Open()
            MyAdapter.Fill(gDsX)
            Dim BlSalah As Boolean = False
            DsX.Tables("DtHargaJual").Rows.Clear()
            ' Result columns by position: 0 trno, 1 type_cust, 2 cd_cust, 3 type_sales, 4
            ' cd_sales, 5 product, 6 qty, 7 price.
            For Each drX As DataRow In gDsX.Tables(0).Rows
                BlSalah = False
                ' vKet keeps this note when no tier of the product covers the quantity.
                Dim vKet As String = " Tidak ada di Harga pembanding"
                Dim myQuery() As DataRow
                Dim xQ As Integer
                ' Finds all tiers of the same product, sorted by product, batas1 and batas2; both
                ' bounds of a tier are inclusive.
                myQuery = DtHarga.Select("produk='" & drX.Item(5).Trim & "'", "produk,batas1,batas2")
                For xQ = 0 To myQuery.Length - 1
                    Dim drX1 As DataRow = myQuery(xQ)
                    Dim XvlQty As Object = drX.Item(6)
                    ' A tier that contains qty and has an equal price sets BlSalah, meaning the
                    ' line is correct, and ends the search. A containing tier with another price
                    ' writes its range and price to vKet, and a later containing tier overwrites
                    ' that. Example: with tiers 1–10 at 5000 and 11–50 at 4500, a line of qty 20
                    ' at 5000 gets " Jlh = 11 s/d 50 ; Hrg =4500" and is reported, while qty 20 at
                    ' 4500 is skipped.
                    If XvlQty >= drX1.Item(1) AndAlso XvlQty <= drX1.Item(2) Then
                        If drX.Item(7) = drX1.Item(3) Then
                            BlSalah = True
                            Exit For
                        Else
                            vKet = " Jlh = " & drX1.Item(1) & " s/d " & drX1.Item(2) & " ; Hrg =" & drX1.Item(3)
                        End If
                    End If
                Next

                ' Only unmatched lines reach the report, with party codes swapped for names:
                ' type_cust 1 looks in branches, 2 in suppliers, 3 in DtPelanggan and 4 in sales.
                ' A code not found, or any other type, keeps the raw code.
                If BlSalah = False Then
                    Select Case drX.Item(1)
                        Case "1"
                            Dim myQuery1() As DataRow
                            Dim xQ1 As Integer
                            myQuery1 = Dtbra.Select("kode='" & drX.Item(2).Trim & "'", "kode")
                            For xQ1 = 0 To myQuery1.Length - 1
                                Dim drX1 As DataRow = myQuery1(xQ1)
                                drX.Item(2) = drX1.Item(1)
                                Exit For
                            Next
                        Case "2"
                            Dim myQuery1() As DataRow
                            Dim xQ1 As Integer
                            myQuery1 = DtSup.Select("kode='" & drX.Item(2).Trim & "'", "kode")
                            For xQ1 = 0 To myQuery1.Length - 1
                                Dim drX1 As DataRow = myQuery1(xQ1)
                                drX.Item(2) = drX1.Item(1)
                                Exit For
                            Next
                        Case "3"
                            Dim myQuery1() As DataRow
                            Dim xQ1 As Integer
                            myQuery1 = DtPelanggan.Select("kode='" & drX.Item(2).Trim & "'", "kode")
                            For xQ1 = 0 To myQuery1.Length - 1
                                Dim drX1 As DataRow = myQuery1(xQ1)
                                drX.Item(2) = drX1.Item(1)
                                Exit For
                            Next
                        Case "4"
                            Dim myQuery1() As DataRow
                            Dim xQ1 As Integer
                            myQuery1 = DtSales.Select("kode='" & drX.Item(2).Trim & "'", "kode")
                            For xQ1 = 0 To myQuery1.Length - 1
                                Dim drX1 As DataRow = myQuery1(xQ1)
                                drX.Item(2) = drX1.Item(1)
                                Exit For
                            Next
                    End Select
                    ' The sales party uses the same lookups but has no case '3', so a type_sales
                    ' of 3 prints its code.
                    Select Case drX.Item(3)
                        Case "1"
                            Dim myQuery1() As DataRow
                            Dim xQ1 As Integer
                            myQuery1 = Dtbra.Select("kode='" & drX.Item(4).Trim & "'", "kode")
                            For xQ1 = 0 To myQuery1.Length - 1
                                Dim drX1 As DataRow = myQuery1(xQ1)
                                drX.Item(4) = drX1.Item(1)
                                Exit For
                            Next
                        Case "2"
                            Dim myQuery1() As DataRow
                            Dim xQ1 As Integer
                            myQuery1 = DtSup.Select("kode='" & drX.Item(4).Trim & "'", "kode")
                            For xQ1 = 0 To myQuery1.Length - 1
                                Dim drX1 As DataRow = myQuery1(xQ1)
                                drX.Item(4) = drX1.Item(1)
                                Exit For
                            Next
                        Case "4"
                            Dim myQuery1() As DataRow
                            Dim xQ1 As Integer
                            myQuery1 = DtSales.Select("kode='" & drX.Item(4).Trim & "'", "kode")
                            For xQ1 = 0 To myQuery1.Length - 1
                                Dim drX1 As DataRow = myQuery1(xQ1)
                                drX.Item(4) = drX1.Item(1)
                                Exit For
                            Next
                    End Select
                    ' Column 6 gets the sales party's name, or its code when no name was found.
                    Dim MyRow As DataRow = DsX.Tables("DtHargaJual").NewRow
                    MyRow(0) = drX.Item(0) 'no transaksi
                    MyRow(1) = drX.Item(2) 'nama customer
                    MyRow(2) = drX.Item(5) 'kode produk
                    MyRow(3) = drX.Item(6) 'qty
                    MyRow(4) = drX.Item(7) 'Harga Jual
                    MyRow(5) = vKet ' Keterangan   
                    MyRow(6) = drX.Item(4)
                    DsX.Tables("DtHargaJual").Rows.Add(MyRow)
                End If
            Next
        Catch ex As Exception
            ' A failure stops the loop, but the report below is still built and shown with the
            ' rows added so far.
            MessageBox.Show("Error code " & ex.Message)
        End Try
        MyConn.Close()
        gRepX = New RptFrmCheckHargaJual
        ' The date and time parts are zero-padded. For example, 9:05:07 prints as 090507.
        Dim myfooter As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
        gRepX.SetDataSource(DsX)
        ' strprinted carries the footer built above: the trimmed upper-case user name, then the
        ' date and the time, separated by backslashes.
        gRepX.SetParameterValue("strprinted", myfooter)
        gRepX.SetParameterValue("tgl", DTPTgl.Value.ToString("dd-MM-yyyy"))

        Me.CRptV.Visible = True

        ' The previous report object is disposed before it is replaced, unless it is this same
        ' object, so repeated checks do not keep old reports alive.
        If Me.CRptV.ReportSource IsNot gRepX AndAlso TypeOf Me.CRptV.ReportSource Is IDisposable Then DirectCast(Me.CRptV.ReportSource, IDisposable).Dispose()
        Me.CRptV.ReportSource = gRepX
        ' Tab 1 holds the report viewer; selecting it shows the result.
        Me.TabCtrl.Tabs(1).Selected = True
        Me.Cursor = Cursors.Default
    End Sub

End Class
