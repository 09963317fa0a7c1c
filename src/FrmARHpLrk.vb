' Builds a profit report for one branch, drawing on the MySQL database and showing the result in a
' Crystal Reports viewer. On load, the form caches the branch list, the company name, product
' names, dated hrg_modal prices and a grouped product list (`master_product_tree`) in DataTables,
' and it rebuilds the price and group caches when another branch is picked. Preview copies the
' grouped list into the DtHpLrk table of DSKas1. P_keluar and then P_keluarsev add sales for the
' chosen dates to that table, and Preview then works out ratios, group totals and a grand total
' before binding the table to RPTARHpLrk. The shared DataTables and the form fields strcompany,
' strperiod and strbulan link these steps, so Load must run before Preview.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine

Public Class FrmARHpLrk
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Each method gets its MySqlConnection from F_con on this object, using the global server,
    ''' user, password and database values, and then opens and closes it itself.
    ''' </summary>
    Dim NorneMex1 As New NorneMex

    Dim NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' mySQL and myCommand are shared by Load and CboBra_RowSelected, which set them again before
    ''' each query. P_keluar and P_keluarsev use their own local command variables.
    ''' </summary>
    Dim mySQL As String
    ''' <summary>
    ''' strcompany is set in Load, and strperiod and strbulan are set in BtnPreview_Click. All three
    ''' are copied into columns 0 to 2 of every row added to DtHpLrk, including the rows added by
    ''' P_keluar and P_keluarsev.
    ''' </summary>
    Dim strcompany, strperiod, strbulan As String
    Private myCommand As MySqlCommand
    ''' <summary>
    ''' DtHpLrk in this dataset is the report's only data. It is cleared and filled again on each
    ''' preview, and column indices (0 to 22) are used for it throughout, not names.
    ''' </summary>
    Public DSKas1 As New DSKas

    ''' <summary>
    ''' Branch cache: column 0 holds the branch name and column 1 holds the code. The combo shows
    ''' the name, and code lookups match on that text.
    ''' </summary>
    Private DtBra As New DataTable
    ''' <summary>
    ''' Grouped layout taken from master_product_tree: column 0 is the group name, column 1 the
    ''' product code and column 2 the product description. An empty code marks a header, "TTL " rows
    ''' or a blank spacer row.
    ''' </summary>
    Private DtSetItem As New DataTable
    ''' <summary>
    ''' Product cache: column 0 is the code, column 1 the description and column 2 is set to 0. It
    ''' is searched linearly by trimmed code to put descriptions on the grouped rows.
    ''' </summary>
    Private DtProduct As New DataTable
    ''' <summary>
    ''' Price history for the current branch: product, date as a yyyyMMdd string, and the Decimal
    ''' hrg_modal. P_keluar searches it for the price that applies on a transaction date.
    ''' </summary>
    Private DtProductPrc As New DataTable
    Private DtSev As New DataTable

    Private Sub FrmARHpLrk_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        DTPTgl1.Focus()
    End Sub

    ''' <summary>
    ''' Repeats the rights check and sizing from Load each time the form gets focus. The width is
    ''' capped at 900 and the height fixed at 504, so an 800-wide MDI parent gives 800x504.
    ''' </summary>
    Private Sub FrmARHpLrk_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        Dim MainMDI As FrmMain = Me.MdiParent
        Dim EMCorpuser1 As New NorneMexUser()
        EMCorpuser1.F_frmrights(strgrp, "lappiutanghplrk")
        If MainMDI.Width >= 900 Then
            Me.Size = New System.Drawing.Size(900, 504)
        Else
            Me.Size = New System.Drawing.Size(MainMDI.Width, 504)
        End If
    End Sub

    ''' <summary>
    ''' Builds the cache tables and fills them from five queries in one try block, so a failure
    ''' stops the loading at that query and shows a message. It then binds the branch combo and sets
    ''' the dates.
    ''' </summary>
    Private Sub FrmARHpLrk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MainMDI As FrmMain = Me.MdiParent
        Dim EMCorpuser1 As New NorneMexUser()
        EMCorpuser1.F_frmrights(strgrp, "lappiutanghplrk")
        If MainMDI.Width >= 900 Then
            Me.Size = New System.Drawing.Size(900, 504)
        Else
            Me.Size = New System.Drawing.Size(MainMDI.Width, 504)
        End If

        Dim dcode As New System.Data.DataColumn
        Dim dname As New System.Data.DataColumn
        Dim dnama As New System.Data.DataColumn
        Dim dprod As New System.Data.DataColumn
        Dim ddesc As New System.Data.DataColumn
        Dim desc As New System.Data.DataColumn
        Dim descprod As New System.Data.DataColumn
        Dim columprice As New System.Data.DataColumn
        Dim setmsisdn As New System.Data.DataColumn
        Dim setname As New System.Data.DataColumn
        Dim columprice2 As New System.Data.DataColumn
        Dim prdtprc As New System.Data.DataColumn
        Dim prcdate As New System.Data.DataColumn
        Dim priceprdt As New System.Data.DataColumn
        dcode.Caption = "Kode"
        dname.Caption = "Nama"
        dnama.Caption = "Nama"
        dprod.Caption = "product"
        desc.Caption = "desc"
        descprod.Caption = "product"
        ddesc.Caption = "desc"
        columprice.Caption = "harga"
        setmsisdn.Caption = "Msisdn"
        setname.Caption = "name"
        columprice2.Caption = "harga"
        prdtprc.Caption = "Product"
        prdtprc.ColumnName = "product"
        prcdate.Caption = "tgl"
        prcdate.ColumnName = "tgl"
        priceprdt.Caption = "harga"
        priceprdt.DataType = System.Type.GetType("System.Decimal")
        DtBra.Columns.Add(dname)
        DtBra.Columns.Add(dcode)
        DtProduct.Columns.Add(descprod)
        DtProduct.Columns.Add(ddesc)
        DtProduct.Columns.Add(columprice)
        DtSetItem.Columns.Add(dnama)
        DtSetItem.Columns.Add(dprod)
        DtSetItem.Columns.Add(desc)
        DtSev.Columns.Add(setmsisdn)
        DtSev.Columns.Add(setname)
        DtSev.Columns.Add(columprice2)
        DtProductPrc.Columns.Add(prdtprc)
        DtProductPrc.Columns.Add(prcdate)
        DtProductPrc.Columns.Add(priceprdt)
        Dim PrimaryKeyColumnsOrder(2) As DataColumn
        PrimaryKeyColumnsOrder(0) = DtProductPrc.Columns("product")
        PrimaryKeyColumnsOrder(1) = DtProductPrc.Columns("tgl")
        DtProductPrc.PrimaryKey = PrimaryKeyColumnsOrder
        Dim MySqlConn As New MySqlConnection
        MySqlConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' Counts the branches the user's group may see. The total decides whether the branch combo
        ' is shown.
        Dim okbra As Int16 = 0
        Try
            MySqlConn.Open()

            ' Branches come from the group mapping for the global strgrp, grouped so that each
            ' branch appears once.
            mySQL = "select b.`name`, a.`branch` from `master_group_branch` a,`master_branch` b where a.`branch`=b.`code` and a.`group`=@grp group by a.`branch` order by a.`branch`"
            myCommand = New MySqlCommand(mySQL, MySqlConn)
            myCommand.Parameters.AddWithValue("@grp", strgrp)
            Dim myReader As MySqlDataReader
            Dim strcode, strnama As String
            myReader = myCommand.ExecuteReader
            While myReader.Read
                strcode = IIf(IsDBNull(myReader!branch) = True, "", myReader!branch)
                strnama = IIf(IsDBNull(myReader!name) = True, "", myReader!name)
                Dim workRow As DataRow = DtBra.NewRow()
                workRow(0) = strnama
                workRow(1) = strcode
                DtBra.Rows.Add(workRow)
                okbra += 1
            End While
            myReader.Close()

            ' Company name for the global strocom. If several rows come back, the last one read is
            ' kept.
            mySQL = "select `name` from `master_company`  where `code`=@com "
            myCommand = New MySqlCommand(mySQL, MySqlConn)
            myCommand.Parameters.AddWithValue("@com", strocom)
            myReader = myCommand.ExecuteReader
            While myReader.Read
                strcompany = IIf(IsDBNull(myReader!name) = True, "", myReader!name)
            End While
            myReader.Close()

            mySQL = "SELECT `desc`,`product` FROM `master_product` order by `desc`"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, MySqlConn)
            myReader = myCommand.ExecuteReader
            While myReader.Read

                Dim vpname As String = IIf(IsDBNull(myReader!desc) = True, "", myReader!desc)
                Dim vprod As String = IIf(IsDBNull(myReader!product) = True, "", myReader!product)
                Dim workRow As DataRow = DtProduct.NewRow()
                workRow(0) = vprod
                workRow(1) = vpname
                workRow(2) = 0
                DtProduct.Rows.Add(workRow)

            End While
            myReader.Close()

            ' Loads price history for the logged-in branch strgbra. CboBra_RowSelected loads it
            ' again for any other branch picked.
            mySQL = "SELECT `product`,`date`,`hrg_modal` FROM `master_product_modal_detail` where `branch`=@bra order by `product`,`date`"
            myCommand = New MySqlCommand(mySQL, MySqlConn)
            myCommand.Parameters.AddWithValue("@bra", strgbra)
            myReader = myCommand.ExecuteReader
            While myReader.Read
                Dim vprod As String = IIf(IsDBNull(myReader!product) = True, "", myReader!product)
                Dim vhrg As Decimal = IIf(IsDBNull(myReader!hrg_modal) = True, 0, myReader!hrg_modal)
                Dim vtgl As DateTime = myReader.GetDateTime("date")
                Dim tgl As String = ""
                Try
                    tgl = vtgl.ToString("yyyyMMdd")
                Catch ex As Exception
                End Try

                Dim workRow As DataRow = DtProductPrc.NewRow()
                workRow(0) = vprod
                workRow(1) = tgl
                workRow(2) = vhrg
                DtProductPrc.Rows.Add(workRow)
            End While
            myReader.Close()

            ' Rows come sorted by name and line, so a group's rows arrive together. A row with no
            ' product starts a group, and the following rows are its products.
            mySQL = "SELECT `name`,`product` FROM  `master_product_tree` where `branch`=@bra order by `name`,`line`"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, MySqlConn)
            myCommand.Parameters.AddWithValue("@bra", strgbra)
            myReader = myCommand.ExecuteReader
            Dim Nos As Int16 = 0
            Dim setnm As String = ""
            Dim setnmo As String = ""
            While myReader.Read
                Nos += 1
                setnm = IIf(IsDBNull(myReader!name) = True, "", myReader!name)
                Dim prod As String = IIf(IsDBNull(myReader!product) = True, "", myReader!product)
                Dim prdctnm As String = ""
                ' Finds the description for the product code in DtProduct. An unknown code leaves
                ' the description empty.
                If prod <> "" Then
                    For Each Itm As DataRow In DtProduct.Rows
                        If prod.Trim() = Itm(0).ToString.Trim Then
                            prdctnm = Itm(1)
                            Exit For
                        End If
                    Next
                End If
                ' A headerless row after the first one closes the previous group: a "TTL <previous
                ' name>" row and a blank row are inserted before the new header. For example, tree
                ' rows (A,""), (A,p1), (B,""), (B,p2) give A, A p1, TTL A, blank, B, B p2, and
                ' then the final TTL B.
                If prod = "" And Nos > 1 Then
                    Dim workrowTtl As DataRow = DtSetItem.NewRow()
                    workrowTtl(0) = setnmo
                    workrowTtl(1) = ""
                    workrowTtl(2) = "TTL " & setnmo
                    DtSetItem.Rows.Add(workrowTtl)
                    workrowTtl = DtSetItem.NewRow()
                    workrowTtl(0) = ""
                    workrowTtl(1) = ""
                    workrowTtl(2) = ""
                    DtSetItem.Rows.Add(workrowTtl)
                End If
                Dim workRow As DataRow = DtSetItem.NewRow()
                workRow(0) = setnm
                workRow(1) = prod
                workRow(2) = prdctnm
                DtSetItem.Rows.Add(workRow)
                setnmo = setnm
            End While
            myReader.Close()
            ' The last group has no following header to close it, so its TTL row is added here.
            ' setnm is empty when the query returned nothing.
            If DtSetItem.Rows.Count > 0 And setnm <> "" Then
                Dim workrow As DataRow = DtSetItem.NewRow()
                workrow(0) = setnm
                workrow(1) = ""
                workrow(2) = "TTL " & setnm
                DtSetItem.Rows.Add(workrow)
            End If


        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        MySqlConn.Close()
        CboBra.DataSource = DtBra
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40
        ' Shows the name of the logged-in branch strgbra by matching its code in column 1.
        For i As Integer = 0 To DtBra.Rows.Count - 1
            If strgbra = DtBra.Rows(i).Item(1) Then
                CboBra.Text = DtBra.Rows(i).Item(0)
                Exit For
            End If
        Next
        ' With one branch or none, the combo and its label are hidden. Preview then uses strgbra
        ' directly.
        If okbra > 1 Then
            CboBra.Visible = True
            Label1.Visible = True
        Else
            CboBra.Visible = False
            Label1.Visible = False
        End If
        ' Setting DTPTgl1 fires its ValueChanged handler, which copies the value into DTPTgl2 as
        ' well.
        DTPTgl1.Value = Now
        DTPTgl2.Value = Now

    End Sub

    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Toggles the filter panel between collapsed (height 30) and expanded (height 100). The
        ' viewer's top padding is moved to match, 44 or 110.
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 100
            Lblmin.Text = "-"
            CRptV.DockPadding.Top = 110
        Else
            Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub

    ''' <summary>
    ''' Enter-key flow: branch, start date, end date, then the Preview button. Any key released
    ''' moves the focus on.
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

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Finds the branch code from the chosen name and reloads the price history and the grouped
    ''' list for that branch, with the same logic as Load. If no name matches, the empty code is
    ''' queried and both tables end up empty.
    ''' </summary>
    Private Sub CboBra_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboBra.RowSelected
        Dim strBranch As String = ""
        For Each Itm As DataRow In DtBra.Rows
            If CboBra.Text.Trim() = Itm(0).ToString.Trim Then
                strBranch = Itm(1)
                Exit For
            End If
        Next
        Dim MySqlConn As New MySqlConnection
        MySqlConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim hargaprcd As Decimal

        Try
            MySqlConn.Open()
            ' Clears the old branch's prices first, so that lookups in P_keluar only see the new
            ' branch's rows.
            DtProductPrc.Rows.Clear()
            mySQL = "SELECT `product`,`date`,`hrg_modal` FROM `master_product_modal_detail` where `branch`=@bra order by `product`,`date`"
            myCommand = New MySqlCommand(mySQL, MySqlConn)
            myCommand.Parameters.AddWithValue("@bra", strBranch)
            Dim myReader As MySqlDataReader
            myReader = myCommand.ExecuteReader
            Dim prodctcode, tgl As String
            While myReader.Read
                prodctcode = IIf(IsDBNull(myReader!product) = True, "", myReader!product)
                hargaprcd = IIf(IsDBNull(myReader.GetDecimal("hrg_modal")) = True, 0, myReader.GetDecimal("hrg_modal"))
                Dim vtgl As DateTime = myReader.GetDateTime("date")
                tgl = ""
                Try
                    tgl = vtgl.ToString("yyyyMMdd")
                Catch ex As Exception
                End Try

                Dim workRow As DataRow = DtProductPrc.NewRow()
                workRow(0) = prodctcode
                workRow(1) = tgl
                workRow(2) = hargaprcd
                DtProductPrc.Rows.Add(workRow)
            End While
            myReader.Close()


            mySQL = "SELECT `name`,`product` FROM  `master_product_tree` where `branch`=@bra order by `name`,`line`"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, MySqlConn)
            myCommand.Parameters.AddWithValue("@bra", strBranch)
            myReader = myCommand.ExecuteReader
            Dim Nos As Int16 = 0

            Dim setnmd As String = ""
            Dim setnmdo As String = ""
            ' Clears the old layout. The TTL and blank-row logic below matches Load's, so the two
            ' must be changed together.
            DtSetItem.Rows.Clear()
            While myReader.Read
                Nos += 1
                setnmd = IIf(IsDBNull(myReader!name) = True, "", myReader!name)
                Dim prodset As String = IIf(IsDBNull(myReader!product) = True, "", myReader!product)
                Dim namaprdct As String = ""
                If prodset <> "" Then
                    For Each Itm As DataRow In DtProduct.Rows
                        If prodset.Trim() = Itm(0).ToString.Trim Then
                            namaprdct = Itm(1)
                            Exit For
                        End If
                    Next
                End If
                If prodset = "" And Nos > 1 Then
                    Dim workrowTtl As DataRow = DtSetItem.NewRow()
                    workrowTtl(0) = setnmdo
                    workrowTtl(1) = ""
                    workrowTtl(2) = "TTL " & setnmdo
                    DtSetItem.Rows.Add(workrowTtl)
                    workrowTtl = DtSetItem.NewRow()
                    workrowTtl(0) = ""
                    workrowTtl(1) = ""
                    workrowTtl(2) = ""
                    DtSetItem.Rows.Add(workrowTtl)
                End If
                Dim workRow As DataRow = DtSetItem.NewRow()
                workRow(0) = setnmd
                workRow(1) = prodset
                workRow(2) = namaprdct
                DtSetItem.Rows.Add(workRow)
                setnmdo = setnmd
            End While
            myReader.Close()
            If DtSetItem.Rows.Count > 0 And setnmd <> "" Then
                Dim workrow As DataRow = DtSetItem.NewRow()
                workrow(0) = setnmd
                workrow(1) = ""
                workrow(2) = "TTL " & setnmd
                DtSetItem.Rows.Add(workrow)
            End If
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        MySqlConn.Close()
    End Sub

    ''' <summary>
    ''' Copies the grouped layout into DtHpLrk, lets P_keluar and P_keluarsev add sales, works out
    ''' per-row ratios, group and grand totals, and then shows the report.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Dim MySqlConn As New MySql.Data.MySqlClient.MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim Rptbon As RPTARHpLrk
        Dim tgl1, tgl2 As String
        Dim strBranch As String = strgbra
        ' A visible combo must have a branch chosen. A hidden combo means the default strgbra
        ' stands.
        If CboBra.Visible = True And CboBra.Text = "" Then
            ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong")
            CboBra.Focus()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' Turns the displayed name into a branch code with an exact, untrimmed match on column 0.
        If CboBra.Visible = True Then
            For Each Itm As DataRow In DtBra.Rows
                If CboBra.Text = Itm(0) Then
                    strBranch = Itm(1)
                    Exit For
                End If
            Next
        End If
        Dim strbranch1 As String = ""

        MySqlConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        DSKas1.Tables("DtHpLrk").Rows.Clear()
        tgl1 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        tgl2 = DTPTgl2.Value.ToString("yyyy-MM-dd")
        ' Period text for the report header, as two dd-MM-yyyy dates joined by "   s/d   ".
        strperiod = DTPTgl1.Value.ToString("dd-MM-yyyy") + "   s/d   " + DTPTgl2.Value.ToString("dd-MM-yyyy")
        ' Each month name takes 9 characters of the fixed string, so March (3) starts at (3-1)*9+1
        ' = 19 and gives "Maret    " with its trailing spaces.
        strbulan = Mid("Januari  Februari Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember ", (DTPTgl1.Value.Month - 1) * 9 + 1, 9)
        Dim Nos As Short = 0
        ' Nos numbers the products within a group. It starts again at 0 on every row with no
        ' product code, that is on headers, TTL rows and blanks.
        For Each Itm As DataRow In DtSetItem.Rows
            Dim drDKas As DataRow = DSKas1.Tables("DtHpLrk").NewRow
            drDKas(0) = strcompany
            drDKas(1) = strperiod
            drDKas(2) = strbulan
            drDKas(3) = DTPTgl1.Value
            drDKas(4) = DTPTgl2.Value
            drDKas(5) = CboBra.Text
            drDKas(16) = Itm(0)
            ' A row with no code and no description (a header or a blank) gets flag 1 in column 17
            ' and shows its group name. A TTL row gets flag 0 and shows its "TTL ..." text.
            If Itm(1) = "" Then
                Nos = 0
                If Itm(2) = "" Then
                    drDKas(17) = 1
                    drDKas(6) = ""
                    drDKas(7) = Itm(0)
                Else
                    drDKas(17) = 0
                    drDKas(6) = ""
                    drDKas(7) = Itm(2)
                End If
            Else
                ' A product row keeps its code in column 6, which is where P_keluar and
                ' P_keluarsev look for a match, and shows an indented, numbered description such
                ' as "  2. <desc>".
                Nos += 1
                drDKas(17) = 0
                drDKas(6) = Itm(1)
                drDKas(7) = "  " & CStr(Nos) & ". " & Itm(2)
            End If
            DSKas1.Tables("DtHpLrk").Rows.Add(drDKas)
        Next

        Try
            MySqlConn.Open()
            ' The order matters. P_keluar adds rows for products that are not in the layout.
            ' P_keluarsev then skips any msisdn already present in column 6, and its last query
            ' needs the price in column 20 set by its own earlier sections.
            P_keluar(strBranch)
            P_keluarsev(strBranch)
            For Each itm As DataRow In DSKas1.Tables("DtHpLrk").Rows
                ' Ratios are only worked out when both the quantity and the value are positive,
                ' which avoids dividing by zero. For example, 8=300 and 18=3 give 9=100, while
                ' 21=450 gives 12=150 and 13=50. Columns 10, 19 and 22 are treated the same way
                ' into 11, 14 and 15.
                If itm(18) > 0 AndAlso itm(8) > 0 Then
                    itm(9) = itm(8) / itm(18)
                    itm(12) = itm(21) - itm(8)
                    itm(13) = itm(12) / itm(18)
                End If
                If itm(19) > 0 AndAlso itm(10) > 0 Then
                    itm(11) = itm(10) / itm(19)
                    itm(14) = itm(22) - itm(10)
                    itm(15) = itm(14) / itm(19)
                End If
            Next
            Dim ocs1, ocs2, ocs3, ocs4, ttl1, ttl2, ttl3, ttl4 As Decimal
            ' Running sums collect every row that has a group in column 16 until a "TTL " row;
            ' a row with no group goes straight into the grand totals. If the text after "TTL " matches
            ' that row's group in column 16, the sums are written into it and added to the grand
            ' totals. The sums are reset at every "TTL " row, whether or not it matched. For
            ' example, detail rows with 100 and 200 in column 8 put 300 into the group's TTL row.
            ' Detail text starts with "  n. ", so it never takes this branch.
            For Each itm As DataRow In DSKas1.Tables("DtHpLrk").Rows
                If Microsoft.VisualBasic.Left(itm(7), 4) = "TTL " Then
                    If itm(16).ToString.Trim = Microsoft.VisualBasic.Right(itm(7), itm(7).ToString.Length - 4).Trim Then
                        itm(8) = ocs1
                        itm(10) = ocs2
                        itm(12) = ocs3
                        itm(14) = ocs4
                        ttl1 += ocs1
                        ttl2 += ocs2
                        ttl3 += ocs3
                        ttl4 += ocs4
                    End If
                    ocs1 = 0
                    ocs2 = 0
                    ocs3 = 0
                    ocs4 = 0
                ElseIf itm(16).ToString.Trim = "" Then
                    ttl1 += itm(8)
                    ttl2 += itm(10)
                    ttl3 += itm(12)
                    ttl4 += itm(14)
                Else
                    ocs1 += itm(8)
                    ocs2 += itm(10)
                    ocs3 += itm(12)
                    ocs4 += itm(14)
                End If

            Next
            ' The grand total sums the group TTL rows that matched and the rows with no group, after a blank row with
            ' flag 1. Nothing is added when the table is empty.
            If DSKas1.Tables("DtHpLrk").Rows.Count > 0 Then
                Dim drkas As DataRow = DSKas1.Tables("DtHpLrk").NewRow
                drkas(0) = strcompany
                drkas(1) = strperiod
                drkas(2) = strbulan
                drkas(3) = DTPTgl1.Value
                drkas(4) = DTPTgl2.Value
                drkas(5) = CboBra.Text
                drkas(17) = 1
                drkas(6) = ""
                drkas(7) = ""
                DSKas1.Tables("DtHpLrk").Rows.Add(drkas)

                Dim drDKas1 As DataRow = DSKas1.Tables("DtHpLrk").NewRow
                drDKas1(0) = strcompany
                drDKas1(1) = strperiod
                drDKas1(2) = strbulan
                drDKas1(3) = DTPTgl1.Value
                drDKas1(4) = DTPTgl2.Value
                drDKas1(5) = CboBra.Text
                drDKas1(7) = "* * *    T O T A L   * * * "
                drDKas1(8) = ttl1
                drDKas1(10) = ttl2
                drDKas1(12) = ttl3
                drDKas1(14) = ttl4
                drDKas1(17) = 0
                DSKas1.Tables("DtHpLrk").Rows.Add(drDKas1)
            End If

        Catch myerror As Exception
            MessageBox.Show("Error code " & myerror.Message)
        End Try
        MySqlConn.Close()

        Rptbon = New RPTARHpLrk
        ' Adds a stamp such as "Printed by: USER\yyyyMMdd\HHmmss". Right("00" & n, 2) pads each
        ' part, so month 3 gives "003" and then "03".
        Dim strprint As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now().Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
        Rptbon.SetDataSource(DSKas1)
        Rptbon.SetParameterValue("strprinted", strprint)
        CRptV.Visible = True
        ' Disposes the previous report before it is replaced, so repeated previews do not keep old
        ' report objects open.
        If CRptV.ReportSource IsNot Rptbon AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = Rptbon
        ' The global intPrint decides whether printing and export are allowed from the viewer.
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
    ''' Adds invoice lines for the branch and date range to DtHpLrk. Each line is valued at the
    ''' hrg_modal that applies on the invoice date and at its net sale amount, both for the whole
    ''' range and for the start date alone.
    ''' </summary>
    Sub P_keluar(ByVal strbranch As String)
        Dim MySqlConn1 As New MySql.Data.MySqlClient.MySqlConnection
        MySqlConn1 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim vjual As Decimal
        Dim tgl1, tgl2 As String
        tgl1 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        tgl2 = DTPTgl2.Value.ToString("yyyy-MM-dd")
        Dim SQLcmd, strproduct, strname, longdesk As String
        Dim diskon, hrgdisc, price, qty, netmin, netbon As Decimal
        Dim CMDOJK As MySqlCommand
        Dim rb As MySqlDataReader
        Dim tgltrans As Date
        Try
            MySqlConn1.Open()

            vjual = 0

            SQLcmd = "select a.`trdate`,a.`disc` as `disc`,b.`product`,b.`qty`,b.`price`,b.`disca`,c.`desc` from trhinvfa a,trdinvfa b,master_product c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND a.`branch`=@bra  AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`,c.`desc`"
            CMDOJK = New MySqlCommand(SQLcmd, MySqlConn1)
            CMDOJK.Parameters.AddWithValue("@bra", strbranch)
            CMDOJK.Parameters.AddWithValue("@tgl1", tgl1)
            CMDOJK.Parameters.AddWithValue("@tgl2", tgl2)
            rb = CMDOJK.ExecuteReader
            While rb.Read
                tgltrans = rb.GetDateTime("trdate")
                strproduct = IIf(IsDBNull(rb!product) = True, "", rb!product)
                strname = IIf(IsDBNull(rb!desc) = True, "", rb!desc)
                qty = IIf(IsDBNull(rb!qty) = True, 0, rb!qty)
                diskon = IIf(IsDBNull(rb!disc) = True, 0, rb!disc)
                hrgdisc = IIf(IsDBNull(rb!disca) = True, 0, rb!disca)
                price = IIf(IsDBNull(rb!price) = True, 0, rb!price)
                ' Net amount: price*qty minus the line discount, then minus the header discount
                ' percent. For example, price 50, qty 2, disca 10 gives 90, and a 10% disc then
                ' gives 81.
                netmin = price * qty - hrgdisc
                netmin -= netmin * (diskon / 100)
                vjual = 0
                Dim dprice() As DataRow
                Dim vdate As String
                Try
                    ' Rows are sorted by date string, so the walk keeps the last price dated on or
                    ' before the invoice date. An exact match ends it at once and a later date
                    ' ends it. With prices dated D1 < D2 and an invoice between them, D1's price
                    ' is used. If nothing is found, or the lookup throws, vjual stays 0.
                    dprice = DtProductPrc.Select("product='" & strproduct & "'", "product,tgl")
                    For Each objroww As DataRow In dprice
                        vdate = tgltrans.ToString("yyyyMMdd")
                        If vdate = objroww(1) Then
                            vjual = objroww(2)
                            Exit For
                        ElseIf vdate > objroww(1) Then
                            vjual = objroww(2)
                        ElseIf vdate < objroww(1) Then
                            Exit For
                        End If
                    Next
                Catch ex As Exception
                End Try

                ' A positive price is divided by 1.1, so 110 becomes 100.
                If vjual > 0 Then
                    vjual = vjual / 1.1
                End If
                Dim penanda As Boolean = False

                For Each Itm As DataRow In DSKas1.Tables("DtHpLrk").Rows

                    ' Only the first row with a matching trimmed code in column 6 is updated.
                    ' Column 20 holds the last price used, and columns 10, 19 and 22 add up over
                    ' the whole range.
                    If Itm(6).ToString.Trim = strproduct.Trim Then
                        penanda = True
                        Itm(10) += qty * vjual
                        Itm(19) += qty
                        Itm(20) = vjual
                        Itm(22) += netmin
                        ' Lines dated on the start date itself are also added into columns 8, 18
                        ' and 21. Comparing the short date strings ignores the time of day.
                        If tgltrans.ToShortDateString = DTPTgl1.Value.ToShortDateString Then
                            Itm(8) += qty * vjual
                            Itm(18) += qty
                            Itm(21) += netmin
                        End If
                        Exit For
                    End If
                Next
                ' A product that is not in the layout gets its own row, with no group in column
                ' 16. Later invoice lines for it then find this row and add to it.
                If penanda = False Then
                    Dim drDKas As DataRow = DSKas1.Tables("DtHpLrk").NewRow
                    drDKas(0) = strcompany
                    drDKas(1) = strperiod
                    drDKas(2) = strbulan
                    drDKas(3) = DTPTgl1.Value
                    drDKas(4) = DTPTgl2.Value
                    drDKas(5) = CboBra.Text
                    drDKas(17) = 0
                    drDKas(6) = strproduct
                    drDKas(7) = strname
                    drDKas(10) += qty * vjual
                    drDKas(19) += qty
                    drDKas(20) = vjual
                    drDKas(22) += netmin
                    If tgltrans.ToShortDateString = DTPTgl1.Value.ToShortDateString Then
                        drDKas(8) += qty * vjual
                        drDKas(18) += qty
                        drDKas(21) += netmin
                    End If
                    DSKas1.Tables("DtHpLrk").Rows.Add(drDKas)
                End If

            End While
            rb.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        MySqlConn1.Close()
    End Sub

    ''' <summary>
    ''' Adds three blocks of msisdn rows (from master_sev_tld, master_sev_sd and master_sev_rs),
    ''' each with a blank row, a header, numbered detail rows and a TTL row. It then adds this date
    ''' range's trdinvfb payments onto those rows by msisdn.
    ''' </summary>
    Sub P_keluarsev(ByVal strbranch As String)
        Dim MySqlConn1 As New MySql.Data.MySqlClient.MySqlConnection
        MySqlConn1 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim tgl1, tgl2 As String
        tgl1 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        tgl2 = DTPTgl2.Value.ToString("yyyy-MM-dd")
        Dim SQLcmd, strproduct As String
        Dim diskon, vjual, price, qty, netmin, netbon As Decimal
        Dim CMDOJK As MySqlCommand
        Dim rb As MySqlDataReader
        Dim tgltrans As Date
        Try
            MySqlConn1.Open()
            'Sev
            SQLcmd = "SELECT `msisdn`,`name`,`hrg_modal` FROM `master_sev_tld` where `branch`=@bra order by `name`"
            CMDOJK = New MySqlCommand(SQLcmd, MySqlConn1)
            CMDOJK.Parameters.AddWithValue("@bra", strbranch)
            rb = CMDOJK.ExecuteReader
            ' kuant counts every record read, including skipped ones. So the header is added only
            ' when the first record is new, the numbering can have gaps, and the TTL row is added
            ' whenever at least one record was read.
            Dim kuant As Int16 = 0
            Dim msisdn, msname As String
            While rb.Read
                kuant += 1
                msisdn = IIf(IsDBNull(rb!msisdn) = True, "", rb!msisdn)
                msname = IIf(IsDBNull(rb!name) = True, "", rb!name)
                price = IIf(IsDBNull(rb.GetDecimal("hrg_modal")) = True, 0, rb.GetDecimal("hrg_modal"))
                Dim penanda As Boolean = False
                ' An msisdn already in column 6 (from the layout or an earlier block) is skipped,
                ' so its sales go to the row that already exists.
                For Each itm As DataRow In DSKas1.Tables("DtHpLrk").Rows
                    If itm(6).ToString.Trim = msisdn.Trim Then
                        penanda = True
                        Exit For
                    End If
                Next

                ' The stored hrg_modal is divided by 1.1 when positive, so 110 becomes 100. It
                ' goes into column 20, where the last query reads it as the unit value.
                If price > 0 Then
                    price = price / 1.1
                End If

                If penanda = False Then
                    If kuant = 1 Then
                        ' Adds a blank row with flag 1 and a header. The header's column 16 holds
                        ' the group text, so the totals loop in Preview adds it into that group's
                        ' running sum.
                        Dim drDKas1 As DataRow = DSKas1.Tables("DtHpLrk").NewRow
                        drDKas1(0) = strcompany
                        drDKas1(1) = strperiod
                        drDKas1(2) = strbulan
                        drDKas1(3) = DTPTgl1.Value
                        drDKas1(4) = DTPTgl2.Value
                        drDKas1(5) = CboBra.Text
                        drDKas1(17) = 1
                        drDKas1(6) = ""
                        drDKas1(7) = ""
                        DSKas1.Tables("DtHpLrk").Rows.Add(drDKas1)

                        Dim drDKas As DataRow = DSKas1.Tables("DtHpLrk").NewRow
                        drDKas(0) = strcompany
                        drDKas(1) = strperiod
                        drDKas(2) = strbulan
                        drDKas(3) = DTPTgl1.Value
                        drDKas(4) = DTPTgl2.Value
                        drDKas(5) = CboBra.Text
                        drDKas(17) = 0
                        drDKas(6) = "TLD"
                        drDKas(7) = "## S E V   -   T L D "
                        drDKas(16) = "## S E V   -   T L D "
                        DSKas1.Tables("DtHpLrk").Rows.Add(drDKas)
                    End If
                    ' Detail row. Its column 16 equals the TTL row's text after "TTL ", so the
                    ' totals loop in Preview writes this group's sums into that TTL row.
                    Dim drDKas2 As DataRow = DSKas1.Tables("DtHpLrk").NewRow
                    drDKas2(0) = strcompany
                    drDKas2(1) = strperiod
                    drDKas2(2) = strbulan
                    drDKas2(3) = DTPTgl1.Value
                    drDKas2(4) = DTPTgl2.Value
                    drDKas2(5) = CboBra.Text
                    drDKas2(17) = 0
                    drDKas2(20) = price
                    drDKas2(6) = msisdn
                    drDKas2(7) = "  " + CStr(kuant) + ". " + msisdn + "( " + msname + " )"
                    drDKas2(16) = "## S E V   -   T L D "
                    DSKas1.Tables("DtHpLrk").Rows.Add(drDKas2)
                End If
            End While
            ' Closing row for the block. Its column 7 is "TTL " plus the exact group text in
            ' column 16.
            If kuant > 0 Then
                Dim drDKas As DataRow = DSKas1.Tables("DtHpLrk").NewRow
                drDKas(0) = strcompany
                drDKas(1) = strperiod
                drDKas(2) = strbulan
                drDKas(3) = DTPTgl1.Value
                drDKas(4) = DTPTgl2.Value
                drDKas(5) = CboBra.Text
                drDKas(17) = 0
                drDKas(6) = "TLD"
                drDKas(7) = "TTL ## S E V   -   T L D "
                drDKas(16) = "## S E V   -   T L D "
                DSKas1.Tables("DtHpLrk").Rows.Add(drDKas)
            End If
            rb.Close()

            ' Same layout as the TLD block, for master_sev_sd rows with jenis '1', under the SD
            ' group text.
            SQLcmd = "SELECT `msisdn`,`name`,`hrg_modal` FROM `master_sev_sd` where `branch`=@bra AND `jenis`='1' order by `name`"
            CMDOJK = New MySqlCommand(SQLcmd, MySqlConn1)
            CMDOJK.Parameters.AddWithValue("@bra", strbranch)
            rb = CMDOJK.ExecuteReader
            kuant = 0
            While rb.Read
                kuant += 1
                msisdn = IIf(IsDBNull(rb!msisdn) = True, "", rb!msisdn)
                msname = IIf(IsDBNull(rb!name) = True, "", rb!name)
                price = IIf(IsDBNull(rb.GetDecimal("hrg_modal")) = True, 0, rb.GetDecimal("hrg_modal"))
                Dim penanda As Boolean = False
                penanda = False
                For Each itm As DataRow In DSKas1.Tables("DtHpLrk").Rows
                    If itm(6).ToString.Trim = msisdn.Trim Then
                        penanda = True
                        Exit For
                    End If
                Next
                If price > 0 Then
                    price = price / 1.1
                End If
                If penanda = False Then
                    If kuant = 1 Then
                        Dim drDKas1 As DataRow = DSKas1.Tables("DtHpLrk").NewRow
                        drDKas1(0) = strcompany
                        drDKas1(1) = strperiod
                        drDKas1(2) = strbulan
                        drDKas1(3) = DTPTgl1.Value
                        drDKas1(4) = DTPTgl2.Value
                        drDKas1(5) = CboBra.Text
                        drDKas1(17) = 1
                        drDKas1(6) = ""
                        drDKas1(7) = ""
                        DSKas1.Tables("DtHpLrk").Rows.Add(drDKas1)

                        Dim drDKas As DataRow = DSKas1.Tables("DtHpLrk").NewRow
                        drDKas(0) = strcompany
                        drDKas(1) = strperiod
                        drDKas(2) = strbulan
                        drDKas(3) = DTPTgl1.Value
                        drDKas(4) = DTPTgl2.Value
                        drDKas(5) = CboBra.Text
                        drDKas(17) = 0
                        drDKas(6) = "SD"
                        drDKas(7) = "## S E V   -   S D "
                        drDKas(16) = "## S E V   -   S D "
                        DSKas1.Tables("DtHpLrk").Rows.Add(drDKas)
                    End If
                    Dim drDKas2 As DataRow = DSKas1.Tables("DtHpLrk").NewRow
                    drDKas2(0) = strcompany
                    drDKas2(1) = strperiod
                    drDKas2(2) = strbulan
                    drDKas2(3) = DTPTgl1.Value
                    drDKas2(4) = DTPTgl2.Value
                    drDKas2(5) = CboBra.Text
                    drDKas2(17) = 0
                    drDKas2(20) = price
                    drDKas2(6) = msisdn
                    drDKas2(7) = "  " + CStr(kuant) + ". " + msisdn + "( " + msname + " )"
                    drDKas2(16) = "## S E V   -   S D "
                    DSKas1.Tables("DtHpLrk").Rows.Add(drDKas2)
                End If
            End While
            rb.Close()
            If kuant > 0 Then
                Dim drDKas As DataRow = DSKas1.Tables("DtHpLrk").NewRow
                drDKas(0) = strcompany
                drDKas(1) = strperiod
                drDKas(2) = strbulan
                drDKas(3) = DTPTgl1.Value
                drDKas(4) = DTPTgl2.Value
                drDKas(5) = CboBra.Text
                drDKas(17) = 0
                drDKas(6) = "SD"
                drDKas(7) = "TTL ## S E V   -   S D "
                drDKas(16) = "## S E V   -   S D "
                DSKas1.Tables("DtHpLrk").Rows.Add(drDKas)
            End If

            ' Same again for master_sev_rs rows with jenis '1', under the RS group text.
            SQLcmd = "SELECT `msisdn`,`name`,`hrg_modal` FROM `master_sev_rs` where `branch`=@bra AND `jenis`='1' order by `name`"
            CMDOJK = New MySqlCommand(SQLcmd, MySqlConn1)
            CMDOJK.Parameters.AddWithValue("@bra", strbranch)
            rb = CMDOJK.ExecuteReader
            kuant = 0
            While rb.Read
                kuant += 1
                msisdn = IIf(IsDBNull(rb!msisdn) = True, "", rb!msisdn)
                msname = IIf(IsDBNull(rb!name) = True, "", rb!name)
                price = IIf(IsDBNull(rb.GetDecimal("hrg_modal")) = True, 0, rb.GetDecimal("hrg_modal"))
                Dim penanda As Boolean = False
                penanda = False
                For Each itm As DataRow In DSKas1.Tables("DtHpLrk").Rows
                    If itm(6).ToString.Trim = msisdn.Trim Then
                        penanda = True
                        Exit For
                    End If
                Next
                If price > 0 Then
                    price = price / 1.1
                End If
                If penanda = False Then
                    If kuant = 1 Then
                        Dim drDKas1 As DataRow = DSKas1.Tables("DtHpLrk").NewRow
                        drDKas1(0) = strcompany
                        drDKas1(1) = strperiod
                        drDKas1(2) = strbulan
                        drDKas1(3) = DTPTgl1.Value
                        drDKas1(4) = DTPTgl2.Value
                        drDKas1(5) = CboBra.Text
                        drDKas1(17) = 1
                        drDKas1(6) = ""
                        drDKas1(7) = ""
                        DSKas1.Tables("DtHpLrk").Rows.Add(drDKas1)

                        Dim drDKas As DataRow = DSKas1.Tables("DtHpLrk").NewRow
                        drDKas(0) = strcompany
                        drDKas(1) = strperiod
                        drDKas(2) = strbulan
                        drDKas(3) = DTPTgl1.Value
                        drDKas(4) = DTPTgl2.Value
                        drDKas(5) = CboBra.Text
                        drDKas(17) = 0
                        drDKas(6) = "RS"
                        drDKas(7) = "## S E V   -   R S "
                        drDKas(16) = "## S E V   -   R S "
                        DSKas1.Tables("DtHpLrk").Rows.Add(drDKas)
                    End If
                    Dim drDKas2 As DataRow = DSKas1.Tables("DtHpLrk").NewRow
                    drDKas2(0) = strcompany
                    drDKas2(1) = strperiod
                    drDKas2(2) = strbulan
                    drDKas2(3) = DTPTgl1.Value
                    drDKas2(4) = DTPTgl2.Value
                    drDKas2(5) = CboBra.Text
                    drDKas2(17) = 0
                    drDKas2(20) = price
                    drDKas2(6) = msisdn
                    drDKas2(7) = "  " + CStr(kuant) + ". " + msisdn + "( " + msname + " )"
                    drDKas2(16) = "## S E V   -   R S "
                    DSKas1.Tables("DtHpLrk").Rows.Add(drDKas2)
                End If
            End While

            rb.Close()
            If kuant > 0 Then
                Dim drDKas As DataRow = DSKas1.Tables("DtHpLrk").NewRow
                drDKas(0) = strcompany
                drDKas(1) = strperiod
                drDKas(2) = strbulan
                drDKas(3) = DTPTgl1.Value
                drDKas(4) = DTPTgl2.Value
                drDKas(5) = CboBra.Text
                drDKas(17) = 0
                drDKas(6) = "RS"
                drDKas(7) = "TTL ## S E V   -   R S "
                drDKas(16) = "## S E V   -   R S "
                DSKas1.Tables("DtHpLrk").Rows.Add(drDKas)
            End If
            'end sev
            SQLcmd = "select a.`trdate`,a.`disc`,b.`from_MSISDN`,b.`Qty`,b.`Bayar` from trhinvfa a,trdinvfb b where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@bra  AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
            CMDOJK = New MySqlCommand(SQLcmd, MySqlConn1)
            CMDOJK.Parameters.AddWithValue("@bra", strbranch)
            CMDOJK.Parameters.AddWithValue("@tgl1", tgl1)
            CMDOJK.Parameters.AddWithValue("@tgl2", tgl2)
            rb = CMDOJK.ExecuteReader

            While rb.Read
                tgltrans = rb.GetDateTime("trdate")
                diskon = IIf(IsDBNull(rb.GetDecimal("disc")) = True, 0, rb.GetDecimal("disc"))
                strproduct = IIf(IsDBNull(rb!from_MSISDN) = True, "", rb!from_MSISDN)
                qty = IIf(IsDBNull(rb.GetDecimal("qty")) = True, 0, rb.GetDecimal("qty"))
                netbon = IIf(IsDBNull(rb.GetDecimal("bayar")) = True, 0, rb.GetDecimal("bayar"))
                vjual = 0
                ' Bayar less the header discount percent, then divided by 1.1 when positive. For
                ' example, 220 with disc 0 becomes 200.
                netmin = netbon - (netbon * (diskon / 100))

                If netmin > 0 Then
                    netmin = netmin / 1.1
                End If
                Dim penanda As Boolean = False

                ' Values quantities at the row's column 20 price. Payments for an msisdn with no
                ' row in DtHpLrk are not added anywhere.
                For Each Itm As DataRow In DSKas1.Tables("DtHpLrk").Rows
                    If Itm(6).ToString.Trim = strproduct.Trim Then
                        penanda = True
                        Itm(10) += qty * Itm(20)
                        Itm(19) += qty
                        Itm(22) += netmin
                        If tgltrans.ToShortDateString = DTPTgl1.Value.ToShortDateString Then
                            Itm(8) += qty * Itm(20)
                            Itm(18) += qty
                            Itm(21) += netmin
                        End If
                        Exit For
                    End If
                Next
            End While
            rb.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        MySqlConn1.Close()
    End Sub

    ''' <summary>
    ''' Each change of the start date resets the end date to it, so the start date has to be set
    ''' before the end date.
    ''' </summary>
    Private Sub DTPTgl1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPTgl1.ValueChanged
        DTPTgl2.Value = DTPTgl1.Value
    End Sub


End Class
