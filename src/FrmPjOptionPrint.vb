' Builds the sales report screen. The user picks a date range, an optional invoice range and
' report options, and the preview button fills a typed DSLapPenjualan dataset from MySQL and hands
' it to one of several Crystal report classes shown in the CRptV viewer. Load fills the product,
' sales and transaction lookups and stores the invoice-number prefixes in fields that the report
' methods later read, so Load must run before any preview. The product, sponsorship and
' consignment checkboxes switch which filter controls are visible and choose which report method
' runs; with none checked, the general sales report runs in GLOBAL or DETAIL form. Each report
' method opens its own connection, builds rows, sets report parameters and swaps the viewer's
' source.
Imports Infragistics.Win.UltraWinGrid
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Public Class FrmPjOptionPrint
    ''' <summary>
    ''' Holds DtProduct, Dttransaction and Dttransactionsps once the Load lookups add them. A
    ''' DataTable can belong to only one DataSet, so those Add calls must not run twice on the same
    ''' tables.
    ''' </summary>
    Dim DsLapPj As New DataSet
    Dim Dttransaction As New DataTable
    Dim Dttransactionsps As New DataTable
    ''' <summary>
    ''' Product lookup. Column 0 holds the product description shown in CboProduct, and column 1
    ''' holds the product code that cetakAllproduct finds by matching text.
    ''' </summary>
    Dim DtProduct As New DataTable
    Dim Dtsales As New DataTable
    ''' <summary>
    ''' NorneMex1.F_con supplies the connection for every query on this form. EMCorpuser1 is used
    ''' only for the F_frmrights calls.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' The lookup fills and the report methods share mySQL and myCommand, and each overwrites them.
    ''' strnmcode and strnmcodesps keep the prefixes found at Load, strProduk keeps the product code
    ''' picked in cetakAllproduct, and JCode is copied from strnmcode before it is passed to a
    ''' report.
    ''' </summary>
    Dim mySQL, strProduk, strnmcode, strnmcodesps, JCode As String
    Dim myCommand As MySqlCommand
    Public strpes, strcd, strnm As String
    Public intfprint As Integer
    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Repeats the F_frmrights call from Load, with the same group and key, each time the form gets
    ''' focus.
    ''' </summary>
    Private Sub FrmPjOptionPrint_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(strgrp, "LapPjlPenjualan")
    End Sub

    ''' <summary>
    ''' The three lookup fills run here and only here. The report methods prefix invoice numbers
    ''' with strnmcode or strnmcodesps, and those fields stay unset until these calls finish.
    ''' </summary>
    Private Sub FrmPjOptionPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(strgrp, "LapPjlPenjualan")

        With TTips
            .SetToolTip(DTpTglA, "Tampilkan Laporan Dari Tanggal")
            .SetToolTip(DTpTglB, "Tampilkan Laporan Sampai Tanggal")
            .SetToolTip(TBoxInvA, "<INPUT Nomor Invoice> Tampilkan Laporan Dari Nomor Invoice" & vbCrLf & "<RightMouse> OR <F1> Daftar Nomor Invoice")
            .SetToolTip(TBoxInvB, "<INPUT Nomor Invoice> Tampilkan Laporan Sampai Nomor Invoice" & vbCrLf & "<RightMouse> OR <F1> Daftar Nomor Invoice")
            .SetToolTip(BtnPreview, "Tampilkan Laporan")
            .SetToolTip(Btnexit, "Keluar Atau Selesai")
        End With
        IsiProduct()
        Isinmcode()
        isinmpengeluaranbrg()
        ' Selecting an item at load means CboTampilan.Text is never empty. cetakPenjualan builds a
        ' report only when that text reads GLOBAL or DETAIL.
        CboTampilan.SelectedIndex = 0
        ' The form's width follows the MDI parent but is capped at 900. A parent 1200 wide gives
        ' 900x504, and a parent 800 wide gives 800x504. The cast needs the form to be shown as an
        ' MDI child of FrmMain.
        Dim imn As FrmMain = CType(Me.MdiParent, FrmMain)
        If imn.Width >= 900 Then
            Me.Size = New System.Drawing.Size(900, 504)
        Else
            Me.Size = New System.Drawing.Size(imn.Width, 504)
        End If
    End Sub
    ''' <summary>
    ''' Collapses or expands the filter panel. The viewer's top padding moves with it, to 44 when
    ''' collapsed to 30 high and to 140 when expanded to 139, so the report is not drawn under the
    ''' panel.
    ''' </summary>
    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 139
            Lblmin.Text = "-"
            CRptV.DockPadding.Top = 140
        Else
            Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub
    ''' <summary>
    ''' F1 opens FrmInv.FBrw on trno, seeded with the current text, and puts the result in the box.
    ''' Enter on a non-blank number checks it with FTampil1. An unknown number sets the ErrProv
    ''' message, clears the box and keeps focus here. A known number is copied to TBoxInvB. A blank
    ''' box simply moves focus on, and then the reports run without an invoice range.
    ''' </summary>
    Private Sub TBoxInvA_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxInvA.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxInvA.Text = FrmInv.FBrw("trno", TBoxInvA.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxInvA.Text.Trim <> "" Then
                If Not FTampil1(TBoxInvA.Text) Then
                    ErrProv.SetError(TBoxInvA, "No. Invoice tidak ketemu")
                    TBoxInvA.Text = ""
                    TBoxInvA.Focus()
                    Exit Sub
                Else
                    ' TBoxInvA_TextChanged already mirrors the text, so the end of the range
                    ' starts equal to its start. That gives a one-invoice range until TBoxInvB is
                    ' edited.
                    TBoxInvB.Text = TBoxInvA.Text
                End If
            End If
            TBoxInvB.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Right-click opens the same invoice browser as F1.
    ''' </summary>
    Private Sub TBoxInvA_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxInvA.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxInvA.Text = FrmInv.FBrw("trno", TBoxInvA.Text)
        End If
    End Sub
    ''' <summary>
    ''' Returns True when trhinvfa has at least one row for the current branch strgbra and this
    ''' trno; the query counts rows rather than fetching them. An error is shown in a message box
    ''' and leaves jlh at 0, so a failed query reads the same as not found. The wait cursor covers
    ''' the round trip.
    ''' </summary>
    Private Function FTampil1(ByVal strpono As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim mycn As New MySqlConnection
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim sqlStr As String = "select count(`trno`) as jlh from trhinvfa where `branch`=@branch and `trno` =@trno"
        Dim aok As String = ""
        Dim jlh As Integer = 0
        Dim aokbool As Boolean = False
        Dim myCom As MySqlCommand
        Dim myRead As MySqlDataReader
        Try
            mycn.Open()
            myCom = New MySqlCommand(sqlStr, mycn)
            myCom.Parameters.AddWithValue("@branch", strgbra)
            myCom.Parameters.AddWithValue("@trno", strpono)
            myRead = myCom.ExecuteReader
            Do While myRead.Read
                ' COUNT returns a single row, so this loop reads one value. A NULL count is taken
                ' as 0.
                jlh = IIf(IsDBNull(myRead.Item("jlh")) = True, 0, myRead.Item("jlh"))
            Loop
            myRead.Close()
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        mycn.Close()
        If jlh > 0 Then
            aokbool = True
        End If
        Me.Cursor = Cursors.Default
        Return aokbool
    End Function
    ''' <summary>
    ''' Runs the same checks as TBoxInvA but copies nothing back. A valid or blank entry moves focus
    ''' to BtnPreview, so pressing Enter twice walks from the start box to the preview button.
    ''' </summary>
    Private Sub TBoxInvB_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxInvB.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxInvB.Text = FrmInv.FBrw("trno", TBoxInvB.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxInvB.Text.Trim <> "" Then
                If Not FTampil1(TBoxInvB.Text) Then
                    ErrProv.SetError(TBoxInvB, "No. Invoice tidak ketemu")
                    TBoxInvB.Text = ""
                    TBoxInvB.Focus()
                    Exit Sub
                End If
            End If
            Me.BtnPreview.Focus()
        End If
    End Sub
    Private Sub TBoxInvB_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxInvB.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxInvB.Text = FrmInv.FBrw("trno", TBoxInvB.Text)
        End If
    End Sub
    ''' <summary>
    ''' Each checked option runs its own report in this order, and each run replaces the viewer's
    ''' source. With several checked, only the last run stays on screen: consignment wins over
    ''' sponsorship, which wins over product. The general sales report runs only when none of the
    ''' three is checked.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        If CBProduct.Checked Then
            cetakAllproduct()
        End If
        If CBSponsorship.Checked Then
            cetakSponsorship()
        End If
        If CBKonsinyasi.Checked Then
            cetakKonsinyasi()
        End If
        If Not CBSponsorship.Checked And Not CBProduct.Checked And Not CBKonsinyasi.Checked Then
            cetakPenjualan()
        End If
    End Sub

    ''' <summary>
    ''' Checking product mode hides the other options and shows the product and sales pickers.
    ''' Unchecking it restores the general layout. Hidden checkboxes keep their checked state.
    ''' </summary>
    Private Sub CBProduct_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBProduct.CheckedChanged
        If CBProduct.Checked Then
            NonaktifkanProduct()
        Else
            AktifkanProduct()
        End If
    End Sub
    ''' <summary>
    ''' Sponsorship mode also hides the invoice boxes, because cetakSponsorship filters by date
    ''' only.
    ''' </summary>
    Private Sub CBSponsorship_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBSponsorship.CheckedChanged
        If CBSponsorship.Checked Then
            NonaktifkanSps()
        Else
            AktifkanSps()
        End If
    End Sub
    ''' <summary>
    ''' Consignment mode leaves the invoice boxes visible, because cetakKonsinyasi uses them for its
    ''' invoice range.
    ''' </summary>
    Private Sub CBKonsinyasi_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBKonsinyasi.CheckedChanged
        If CBKonsinyasi.Checked Then
            NonaktifkanKns()
        Else
            AktifkanKns()
        End If
    End Sub
    ''' <summary>
    ''' Restores the general layout. The category checkboxes and the display-mode combo come back,
    ''' and the product and sales pickers with their labels are hidden.
    ''' </summary>
    Private Sub AktifkanProduct()
        CBPameran.Visible = True
        CBOperator.Visible = True
        CBGathering.Visible = True
        CBSponsorship.Visible = True
        CBKonsinyasi.Visible = True
        Label1.Visible = True
        Label2.Visible = False
        Label10.Visible = True
        CboProduct.Visible = False
        CboTampilan.Visible = True
        Label3.Visible = False
        CboSales.Visible = False
    End Sub
    ''' <summary>
    ''' Hides the category checkboxes, the other modes and the display-mode combo, none of which the
    ''' product reports read, and shows the product and sales pickers.
    ''' </summary>
    Private Sub NonaktifkanProduct()
        CBPameran.Visible = False
        CBOperator.Visible = False
        CBGathering.Visible = False
        CBSponsorship.Visible = False
        CBKonsinyasi.Visible = False
        Label1.Visible = False
        Label2.Visible = True
        Label10.Visible = False
        CboProduct.Visible = True
        CboTampilan.Visible = False
        Label3.Visible = True
        CboSales.Visible = True
    End Sub
    ''' <summary>
    ''' Undoes NonaktifkanSps, including the invoice boxes, and moves CBSponsorship back to its
    ''' place in the option row at (265,112).
    ''' </summary>
    Private Sub AktifkanSps()
        CBPameran.Visible = True
        CBOperator.Visible = True
        CBGathering.Visible = True
        CBProduct.Visible = True
        CBKonsinyasi.Visible = True
        CboTampilan.Visible = True
        Label1.Visible = True
        Label5.Visible = True
        Label6.Visible = True
        Label10.Visible = True
        TBoxInvA.Visible = True
        TBoxInvB.Visible = True
        Label10.Visible = True
        CBSponsorship.Location = New System.Drawing.Point(265, 112)
    End Sub
    ''' <summary>
    ''' Moves CBSponsorship to (151,62) so it stays in reach after the controls around it are
    ''' hidden. This position and the one in AktifkanSps must be changed together if the layout is
    ''' edited.
    ''' </summary>
    Private Sub NonaktifkanSps()
        CBPameran.Visible = False
        CBOperator.Visible = False
        CBGathering.Visible = False
        CBProduct.Visible = False
        CBKonsinyasi.Visible = False
        CboTampilan.Visible = False
        Label1.Visible = False
        Label5.Visible = False
        Label6.Visible = False
        Label10.Visible = False
        TBoxInvA.Visible = False
        TBoxInvB.Visible = False
        CBSponsorship.Location = New System.Drawing.Point(151, 62)
    End Sub
    ''' <summary>
    ''' Undoes NonaktifkanKns and moves CBKonsinyasi back to (402,112) in the option row.
    ''' </summary>
    Private Sub AktifkanKns()
        CBPameran.Visible = True
        CBOperator.Visible = True
        CBGathering.Visible = True
        CBProduct.Visible = True
        CBSponsorship.Visible = True
        CboTampilan.Visible = True
        Label1.Visible = True
        Label10.Visible = True
        Label10.Visible = True
        CBKonsinyasi.Location = New System.Drawing.Point(402, 112)
    End Sub
    ''' <summary>
    ''' Hides the category and other mode controls but not the invoice boxes, and moves CBKonsinyasi
    ''' up to (151,84) next to them.
    ''' </summary>
    Private Sub NonaktifkanKns()
        CBPameran.Visible = False
        CBOperator.Visible = False
        CBGathering.Visible = False
        CBProduct.Visible = False
        CBSponsorship.Visible = False
        CboTampilan.Visible = False
        Label1.Visible = False
        Label10.Visible = False
        CBKonsinyasi.Location = New System.Drawing.Point(151, 84)
    End Sub
    ''' <summary>
    ''' Builds both picker tables and fills them from master_product and master_sales over one
    ''' connection. Products with category 3 are left out. Sales staff come only from the current
    ''' branch strgbra, sorted by name. On a query error a message is shown, and the combos are
    ''' still bound to whatever rows were read.
    ''' </summary>
    Private Sub IsiProduct()
        Dim kdproduct As New DataColumn
        Dim nmproduct As New DataColumn
        Dim kdsales As New DataColumn
        Dim nmsales As New DataColumn
        kdproduct.Caption = "Kode"
        nmproduct.Caption = "Nama Produk"
        kdsales.Caption = "Kode"
        nmsales.Caption = "Nama Sales"

        ' The order of these Add calls fixes the column positions: description or name at 0 and
        ' code at 1. The combo widths below and the text lookups in the report methods depend on
        ' that order.
        DtProduct.Columns.Add(nmproduct)
        DtProduct.Columns.Add(kdproduct)

        Dtsales.Columns.Add(nmsales)
        Dtsales.Columns.Add(kdsales)

        DsLapPj.Tables.Add(DtProduct)

        Dim mycn As New MySqlConnection
        Dim myRead As MySqlDataReader
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim nmcde, dcode As String
        Try
            mycn.Open()
            mySQL = "select `product`, `desc` from `master_product` where `category`<>3 order by `product`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myRead = myCommand.ExecuteReader
            Do While myRead.Read
                nmcde = IIf(IsDBNull(myRead.Item("product")) = True, "", myRead.Item("product"))
                dcode = IIf(IsDBNull(myRead.Item("desc")) = True, "", myRead.Item("desc"))

                Dim nRow As DataRow = DtProduct.NewRow
                ' Here dcode holds the description and nmcde the product code, so the description
                ' lands in column 0.
                nRow(0) = dcode
                nRow(1) = nmcde
                DtProduct.Rows.Add(nRow)
            Loop
            myRead.Close()
            mySQL = "select `code`, `name` from `master_sales` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myRead = myCommand.ExecuteReader
            Do While myRead.Read
                ' For sales, nmcde holds the code and dcode the name, and again the name goes to
                ' column 0.
                nmcde = IIf(IsDBNull(myRead.Item("code")) = True, "", myRead.Item("code"))
                dcode = IIf(IsDBNull(myRead.Item("name")) = True, "", myRead.Item("name"))

                Dim nRow As DataRow = Dtsales.NewRow
                nRow(0) = dcode
                nRow(1) = nmcde
                Dtsales.Rows.Add(nRow)
            Loop
            myRead.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        mycn.Close()
        ' Binding happens after the connection closes. The first column, the visible name, gets a
        ' width of 145 and the code column gets 50.
        CboProduct.DataSource = DtProduct
        CboProduct.DisplayLayout.Bands(0).Columns(0).Width = 145
        CboProduct.DisplayLayout.Bands(0).Columns(1).Width = 50

        CboSales.DataSource = Dtsales
        CboSales.DisplayLayout.Bands(0).Columns(0).Width = 145
        CboSales.DisplayLayout.Bands(0).Columns(1).Width = 50
    End Sub
    ''' <summary>
    ''' Loads master_transaction names and constants into Dttransaction, then keeps the constant of
    ''' the first row named exactly Invoice in strnmcode. Every report except sponsorship prefixes
    ''' invoice numbers with it: a constant X and trno 0001 print as X.0001. If no row has that
    ''' name, strnmcode stays unset and the number prints as .0001.
    ''' </summary>
    Private Sub Isinmcode()
        Dim kdtrs As New DataColumn
        Dim nmtrs As New DataColumn
        Dttransaction.Columns.Add(nmtrs)
        Dttransaction.Columns.Add(kdtrs)
        DsLapPj.Tables.Add(Dttransaction)

        Dim mycn As New MySqlConnection
        Dim myRead As MySqlDataReader
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim nmcde, dcode As String
        Try
            mycn.Open()
            mySQL = "select `code`, `name`, `constanta` from `master_transaction` order by `code`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myRead = myCommand.ExecuteReader
            Do While myRead.Read
                nmcde = IIf(IsDBNull(myRead.Item("name")) = True, "", myRead.Item("name"))
                dcode = IIf(IsDBNull(myRead.Item("constanta")) = True, "", myRead.Item("constanta"))
                Dim nRow As DataRow = Dttransaction.NewRow
                nRow(0) = nmcde
                nRow(1) = dcode
                Dttransaction.Rows.Add(nRow)
            Loop
            myRead.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        mycn.Close()
        For i = 0 To Dttransaction.Rows.Count - 1
            ' Exit For keeps the first match if the name appears more than once.
            If Dttransaction.Rows(i).Item(0) = "Invoice" Then
                strnmcode = Dttransaction.Rows(i).Item(1)
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Product-mode report across all products, reached from cetakAllproduct when no product is
    ''' picked and an invoice box is blank. It picks the invoice query with or without a trno range,
    ''' adds an optional sales filter, and turns each invoice line into a row of DSLapPenjualan
    ''' table 1 with the net and header-discount amounts. It shows the result through
    ''' RPTPjProductAL.
    ''' </summary>
    Private Sub cetakproduct()
        Dim mycn As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim sqlstr As String = ""
        Dim tglAwal, tglAkhir As String
        tglAwal = DTpTglA.Value.ToString("yyyy-MM-dd")
        tglAkhir = DTpTglB.Value.ToString("yyyy-MM-dd")

        Dim Rpta As RPTPjProductAL
        Dim Dtset1 As New DSLapPenjualan
        Dim prnByx, qryPrnByX As String
        Dim invoice, nmcus As String
        Dim dateinv As DateTime
        Dim qty, disca, nominalqty, net, discprsn, price, totdiscprsn As Decimal

        Dim cndiscp2 As Decimal = 0
        Dim nmsales As String
        Dim cdsales As String = ""
        ' CboSales.Text is matched against the name column. cdsales stays empty when the box is
        ' blank or matches no name, and then the query gets no sales filter.
        If CboSales.Text <> "" Then
            For i = 0 To Dtsales.Rows.Count - 1
                If CboSales.Text = Dtsales.Rows(i).Item(0) Then
                    cdsales = Dtsales.Rows(i).Item(1)
                    Exit For
                End If
            Next
        End If
        Try
            mycn.Open()
            ' If either invoice box is blank, the invoice range is dropped and only the dates
            ' filter. If both are filled, trno must also lie between them, with both ends
            ' included.
            If TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                sqlstr = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,d.`name`,a.`disc` as `DiscHeader`, a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                sqlstr += "b.`product`,b.`colli`,b.`qty`,b.`price`,b.`disca`,"
                sqlstr += "c.`product` as `ProdMaster`,c.`desc` as `nmProduct`"
                sqlstr += "from trhinvfa a, trdinvfa b, master_product c,master_sales d "
                ' The comma joins link header a to its lines b by branch and trno, to the product
                ' master c, and to the sales master d by cd_sales. A line whose product or
                ' salesperson has no master row is therefore dropped.
                sqlstr += " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`trno` = b.`trno` AND a.`cd_sales`=d.`code` AND b.`product` = c.`product` AND (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) "
                If cdsales <> "" Then
                    sqlstr += " and a.`cd_sales`=@cdsales"
                End If
                sqlstr += " order by a.`trno`"
            Else
                sqlstr = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,d.`name`,a.`disc` as `DiscHeader`, a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                sqlstr += "b.`product`,b.`colli`,b.`qty`,b.`price`,b.`disca`,"
                sqlstr += "c.`product` as `ProdMaster`,c.`desc` as `nmProduct`"
                sqlstr += "from trhinvfa a, trdinvfa b, master_product c,master_sales d "
                sqlstr += " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`trno` = b.`trno` AND a.`cd_sales`=d.`code` AND b.`product` = c.`product` AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) "
                If cdsales <> "" Then
                    sqlstr += " and a.`cd_sales`=@cdsales"
                End If
                sqlstr += " order by a.`trno`"
            End If

            ' Every parameter is bound whichever query text was chosen. The dates go in as
            ' yyyy-MM-dd strings.
            myCommand = New MySqlCommand(sqlstr, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@tglAwal", tglAwal)
            myCommand.Parameters.AddWithValue("@tglAkhir", tglAkhir)
            myCommand.Parameters.AddWithValue("@invA", TBoxInvA.Text)
            myCommand.Parameters.AddWithValue("@invB", TBoxInvB.Text)
            myCommand.Parameters.AddWithValue("@cdsales", cdsales)
            Dim myReadert As MySqlDataReader
            myReadert = myCommand.ExecuteReader

            Dim prodmas As String
            ' Tables(1) is reached by position, so the order of tables in DSLapPenjualan must not
            ' change.
            Dtset1.Tables(1).Clear()
            Do While myReadert.Read
                ' The invoice number shown is the Invoice prefix, a dot, then trno.
                invoice = strnmcode & "." & IIf(IsDBNull(myReadert.Item("trno")) = True, "", myReadert.Item("trno"))
                dateinv = CDate(myReadert.Item("trdate"))
                prodmas = IIf(IsDBNull(myReadert.Item("product")) = True, "", myReadert.Item("product"))
                nmcus = IIf(IsDBNull(myReadert.Item("nmProduct")) = True, "", myReadert.Item("nmProduct"))
                prnByx = IIf(IsDBNull(myReadert.Item("Colli")) = True, "", myReadert.Item("Colli"))
                nmsales = IIf(IsDBNull(myReadert.Item("name")) = True, "", myReadert.Item("name"))

                qty = IIf(IsDBNull(myReadert.Item("qty")) = True, "", myReadert.Item("qty"))
                price = IIf(IsDBNull(myReadert.Item("price")) = True, "", myReadert.Item("price"))
                disca = IIf(IsDBNull(myReadert.Item("disca")) = True, "", myReadert.Item("disca"))
                qryPrnByX = IIf(IsDBNull(myReadert.Item("type")) = True, "", myReadert.Item("type"))
                ' For type 014, a line with both qty and price gets qty*price minus the line
                ' discount disca, while a line with qty 0 counts its price once: qty 0, price 5000
                ' and disca 500 give 4500. Every other type uses qty*price-disca, so qty 3, price
                ' 10000 and disca 2000 give 28000.
                If qryPrnByX = "014" Then
                    If qty <> 0 And price <> 0 Then
                        net = (qty * price) - disca
                    ElseIf price <> 0 Then
                        net = (price - disca)
                    End If
                Else
                    net = (qty * price) - disca
                End If
                ' DiscHeader is the invoice's percentage discount, applied to each line's net. A
                ' net of 28000 at 10 gives totdiscprsn 2800 and nominalqty 25200.
                discprsn = IIf(IsDBNull(myReadert.Item("DiscHeader")) = True, "", myReadert.Item("DiscHeader"))
                totdiscprsn = (net * discprsn) / 100
                nominalqty = net - totdiscprsn

                ' Values are placed by column position in table 1. Columns this report does not
                ' use get empty strings or 0, column 14 gets cndiscp2, which stays 0, and column
                ' 31 gets the product description.
                Dim nRow As DataRow = Dtset1.Tables(1).NewRow

                nRow(0) = ""
                nRow(1) = nmsales
                nRow(2) = ""
                nRow(3) = ""
                nRow(4) = ""
                nRow(5) = invoice
                nRow(6) = dateinv
                nRow(7) = prodmas
                nRow(8) = prnByx
                nRow(9) = qty
                nRow(10) = price
                nRow(11) = disca
                nRow(12) = net
                nRow(13) = totdiscprsn
                nRow(14) = cndiscp2
                nRow(15) = nominalqty
                nRow(16) = ""
                nRow(17) = ""
                nRow(18) = ""
                nRow(19) = ""
                nRow(20) = ""
                nRow(21) = ""
                nRow(22) = ""
                nRow(23) = ""
                nRow(24) = ""
                nRow(25) = 0
                nRow(26) = 0
                nRow(27) = 0
                nRow(28) = 0
                nRow(29) = ""
                nRow(30) = ""
                nRow(31) = nmcus

                Dtset1.Tables(1).Rows.Add(nRow)
            Loop
            myReadert.Close()
        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
        End Try
        mycn.Close()
        ' The report is built even after a query error, so a failure still leaves an empty report
        ' in the viewer.
        Rpta = New RPTPjProductAL
        ' The printed stamp holds the user in upper case, then yyyyMMdd, then zero-padded hours,
        ' minutes and seconds. So 9:07:03 reads "090703" and 10:07:03 reads "100703".
        Dim strprint As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

        Dim tgl_A, tgl_B As Date

        ' Passing the picker value through yyyy-MM-dd text and back drops the time of day, so the
        ' report's date parameters carry dates only.
        tgl_A = CDate(DTpTglA.Value.ToString("yyyy-MM-dd"))
        tgl_B = CDate(DTpTglB.Value.ToString("yyyy-MM-dd"))

        Dim _NoInvA As String = TBoxInvA.Text
        Dim _NoInvB As String = TBoxInvB.Text

        ' Jcode receives strnmcode, the same prefix used to build the rows. InvA and InvB pass the
        ' raw box text, which may be blank.
        Rpta.SetDataSource(Dtset1)
        Rpta.SetParameterValue("strprinted", strprint)
        Rpta.SetParameterValue("tglmulai", tgl_A)
        Rpta.SetParameterValue("tglAkhir", tgl_B)
        Rpta.SetParameterValue("InvA", _NoInvA)
        Rpta.SetParameterValue("InvB", _NoInvB)
        JCode = strnmcode
        Rpta.SetParameterValue("Jcode", JCode)
        CRptV.Visible = True
        ' Disposes the old report before the new one is assigned, so each preview releases the
        ' previous report object. The IsNot check keeps the source alive if it is already this
        ' report.
        If CRptV.ReportSource IsNot Rpta AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = Rpta
        ' intPrint is set outside this form. Only the value 1 shows the print and export buttons;
        ' any other value hides both.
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
    ''' Entry point for product mode. It resolves the picked product description to its code in
    ''' strProduk and the picked salesperson to cdsales, then picks a query by which filters are
    ''' present. No product and an incomplete invoice range hands off to cetakproduct. A product
    ''' without a full range filters by product and date. A full range without a product filters by
    ''' range and date. Both together filter by all three. Rows are built as in cetakproduct and
    ''' shown through RPTPjProduct.
    ''' </summary>
    Private Sub cetakAllproduct()
        Dim mycn As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim sqlstr As String = ""
        Dim tglAwal, tglAkhir As String
        tglAwal = DTpTglA.Value.ToString("yyyy-MM-dd")
        tglAkhir = DTpTglB.Value.ToString("yyyy-MM-dd")
        ' CboProduct.Text holds the description, so it is matched against column 0. Exit For keeps
        ' the first match.
        For i = 0 To DtProduct.Rows.Count - 1
            If CboProduct.Text = DtProduct.Rows(i).Item(0) Then
                strProduk = DtProduct.Rows(i).Item(1)
                Exit For
            End If
        Next
        Dim Rpta As RPTPjProduct
        Dim Dtset1 As New DSLapPenjualan
        Dim prnByx As String
        Dim invoice, nmcus As String
        Dim dateinv As DateTime
        Dim qty, disca, nominalqty, net, discprsn, price, totdiscprsn As Decimal

        Dim cndiscp2 As Decimal = 0

        Dim nmsales As String
        Dim cdsales As String = ""
        If CboSales.Text <> "" Then
            For i = 0 To Dtsales.Rows.Count - 1
                If CboSales.Text = Dtsales.Rows(i).Item(0) Then
                    cdsales = Dtsales.Rows(i).Item(1)
                    Exit For
                End If
            Next
        End If
        Try
            mycn.Open()
            ' The order of these tests matters. The first catches the case with neither a product
            ' nor a complete range, so the second can assume a product was picked and the third a
            ' complete range. Exit Sub returns before this method's own report setup, leaving the
            ' viewer to cetakproduct.
            If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboProduct.Text.Trim = "" Then
                cetakproduct()
                Exit Sub
            ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                sqlstr = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,d.`name`,a.`disc` as `DiscHeader`, a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                sqlstr += "b.`product`,b.`colli`,b.`qty`,b.`price`,b.`disca`,"
                sqlstr += "c.`product` as `ProdMaster`,c.`desc` as `nmProduct`"
                sqlstr += "from trhinvfa a, trdinvfa b, master_product c, master_sales d "
                sqlstr += " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`trno` = b.`trno` AND a.`cd_sales`=d.`code` AND b.`product` = c.`product` AND b.`product` = @produk AND (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) "
                If cdsales <> "" Then
                    sqlstr += " and a.`cd_sales`=@cdsales"
                End If
                sqlstr += " order by a.`trno`"
            ElseIf CboProduct.Text.Trim = "" Then
                sqlstr = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,d.`name`,a.`disc` as `DiscHeader`, a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                sqlstr += "b.`product`,b.`colli`,b.`qty`,b.`price`,b.`disca`,"
                sqlstr += "c.`product` as `ProdMaster`,c.`desc` as `nmProduct`"
                sqlstr += "from trhinvfa a, trdinvfa b, master_product c, master_sales d "
                sqlstr += " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`trno` = b.`trno` AND a.`cd_sales`=d.`code` AND b.`product` = c.`product` AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tglAwal AND @tglAkhir)  "
                If cdsales <> "" Then
                    sqlstr += " and a.`cd_sales`=@cdsales"
                End If
                sqlstr += " order by a.`trno`"
            Else
                sqlstr = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,d.`name`,a.`disc` as `DiscHeader`, a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                sqlstr += "b.`product`,b.`colli`,b.`qty`,b.`price`,b.`disca`,"
                sqlstr += "c.`product` as `ProdMaster`,c.`desc` as `nmProduct`"
                sqlstr += "from trhinvfa a, trdinvfa b, master_product c, master_sales d  "
                sqlstr += " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`trno` = b.`trno`  AND a.`cd_sales`=d.`code` AND b.`product` = c.`product` " & _
                    "AND b.`product` = @produk AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) "
                If cdsales <> "" Then
                    sqlstr += " and a.`cd_sales`=@cdsales"
                End If
                sqlstr += " order by a.`trno`"
            End If
            myCommand = New MySqlCommand(sqlstr, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            ' @produk is bound on every path, including the range-only query that does not use it.
            myCommand.Parameters.AddWithValue("@produk", strProduk)
            myCommand.Parameters.AddWithValue("@tglAwal", tglAwal)
            myCommand.Parameters.AddWithValue("@tglAkhir", tglAkhir)
            myCommand.Parameters.AddWithValue("@invA", TBoxInvA.Text)
            myCommand.Parameters.AddWithValue("@invB", TBoxInvB.Text)
            myCommand.Parameters.AddWithValue("@cdsales", cdsales)
            Dim myReadert As MySqlDataReader
            myReadert = myCommand.ExecuteReader

            Dim prodmas, qrytp As String
            ' The table is cleared on a dataset created just above, so each preview starts from no
            ' rows.
            Dtset1.Tables(1).Clear()
            Do While myReadert.Read
                invoice = strnmcode & "." & IIf(IsDBNull(myReadert.Item("trno")) = True, "", myReadert.Item("trno"))
                dateinv = CDate(myReadert.Item("trdate"))
                qrytp = IIf(IsDBNull(myReadert.Item("type")) = True, "", myReadert.Item("type"))
                prodmas = IIf(IsDBNull(myReadert.Item("product")) = True, "", myReadert.Item("product"))
                nmcus = IIf(IsDBNull(myReadert.Item("nmProduct")) = True, "", myReadert.Item("nmProduct"))
                prnByx = IIf(IsDBNull(myReadert.Item("Colli")) = True, "", myReadert.Item("Colli"))
                nmsales = IIf(IsDBNull(myReadert.Item("name")) = True, "", myReadert.Item("name"))

                qty = IIf(IsDBNull(myReadert.Item("qty")) = True, "", myReadert.Item("qty"))
                price = IIf(IsDBNull(myReadert.Item("price")) = True, "", myReadert.Item("price"))
                disca = IIf(IsDBNull(myReadert.Item("disca")) = True, "", myReadert.Item("disca"))
                ' This is the same net rule as cetakproduct, keyed on the header type qrytp. For
                ' type 014, a price with qty 0 counts once; every other case is qty*price-disca.
                If qrytp = "014" Then
                    If qty <> 0 And price <> 0 Then
                        net = (qty * price) - disca
                    ElseIf price <> 0 Then
                        net = (price - disca)
                    End If
                Else
                    net = (qty * price) - disca
                End If
                ' Applies the header percentage to the line net: a net of 28000 at 10 leaves 25200
                ' in nominalqty.
                discprsn = IIf(IsDBNull(myReadert.Item("DiscHeader")) = True, "", myReadert.Item("DiscHeader"))
                totdiscprsn = (net * discprsn) / 100
                nominalqty = net - totdiscprsn

                Dim nRow As DataRow = Dtset1.Tables(1).NewRow

                nRow(0) = ""
                nRow(1) = nmsales
                nRow(2) = ""
                nRow(3) = ""
                nRow(4) = ""
                nRow(5) = invoice
                nRow(6) = dateinv
                nRow(7) = prodmas
                nRow(8) = prnByx
                nRow(9) = qty
                nRow(10) = price
                nRow(11) = disca
                nRow(12) = net
                nRow(13) = totdiscprsn
                nRow(14) = cndiscp2
                nRow(15) = nominalqty
                nRow(16) = ""
                nRow(17) = ""
                nRow(18) = ""
                nRow(19) = ""
                nRow(20) = ""
                nRow(21) = ""
                nRow(22) = ""
                nRow(23) = ""
                nRow(24) = ""
                nRow(25) = 0
                nRow(26) = 0
                nRow(27) = 0
                nRow(28) = 0
                nRow(29) = ""
                nRow(30) = ""
                nRow(31) = nmcus

                Dtset1.Tables(1).Rows.Add(nRow)
            Loop
            myReadert.Close()
        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
        End Try
        mycn.Close()

        ' The report class here is RPTPjProduct, not the all-products RPTPjProductAL used by
        ' cetakproduct. The parameter set is the same.
        Rpta = New RPTPjProduct
        Dim strprint As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

        Dim tgl_A, tgl_B As Date

        tgl_A = CDate(DTpTglA.Value.ToString("yyyy-MM-dd"))
        tgl_B = CDate(DTpTglB.Value.ToString("yyyy-MM-dd"))

        Dim _NoInvA As String = TBoxInvA.Text
        Dim _NoInvB As String = TBoxInvB.Text
        JCode = strnmcode

        Rpta.SetDataSource(Dtset1)
        Rpta.SetParameterValue("strprinted", strprint)
        Rpta.SetParameterValue("tglmulai", tgl_A)
        Rpta.SetParameterValue("tglAkhir", tgl_B)
        Rpta.SetParameterValue("InvA", _NoInvA)
        Rpta.SetParameterValue("InvB", _NoInvB)
        Rpta.SetParameterValue("Jcode", JCode)
        CRptV.Visible = True
        If CRptV.ReportSource IsNot Rpta AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = Rpta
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
    ''' General sales report, used when no mode checkbox is checked. It turns the Operator,
    ''' Gathering and Pameran checkboxes into up to three header type codes, then, by CboTampilan,
    ''' builds one row per invoice (GLOBAL, RPTPjGthGl) or one row per invoice line (DETAIL,
    ''' RPTPjGthDt) in the DTPenjualan table. Both forms keep only the branch, the date range, types
    ''' whose master_transaction_tipe form_code is INV, and the optional invoice range.
    ''' </summary>
    Private Sub cetakPenjualan()
        Dim mycn As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim sqlstr As String = ""
        Dim tglAwal, tglAkhir As String
        tglAwal = DTpTglA.Value.ToString("yyyy-MM-dd")
        tglAkhir = DTpTglB.Value.ToString("yyyy-MM-dd")
        Dim Dtset As New DSLapPenjualan
        Dim OP, GA, PA, nmOP, nmGA, nmPA As String
        ' Each checked box adds its type code and the title that heads the report; an unchecked
        ' box adds empty strings. With only Gathering checked, @op is empty, @ga is 010, @pa is
        ' empty, and the title is GATHERING, .
        If CBOperator.Checked = True Then
            OP = "004"
            nmOP = "OPERATOR, "
        Else
            OP = ""
            nmOP = ""
        End If
        If CBGathering.Checked = True Then
            GA = "010"
            nmGA = "GATHERING, "
        Else
            GA = ""
            nmGA = ""
        End If
        If CBPameran.Checked = True Then
            PA = "011"
            nmPA = "PAMERAN."
        Else
            PA = ""
            nmPA = ""
        End If

        ' With no box checked, all three categories are used: the codes and titles are filled as
        ' if every box were checked.
        If CBOperator.Checked = False And CBGathering.Checked = False And CBPameran.Checked = False Then
            OP = "004"
            nmOP = "OPERATOR, "
            GA = "010"
            nmGA = "GATHERING, "
            PA = "011"
            nmPA = "PAMERAN."
        End If

        ' The text is compared exactly, so the combo items must read GLOBAL and DETAIL. Any other
        ' text ends in the message at the bottom of this method.
        If CboTampilan.Text = "GLOBAL" Then

            Dim Rpta As RPTPjGthGl
            Dim invoice, nmcus As String
            Dim dateinv As DateTime
            Dim jumlah, tagihan, disca2 As Decimal

            Try
                mycn.Open()
                ' The same range rule as the product reports applies: a blank box drops the trno
                ' range.
                If TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                    ' The header's top column is read under the alias disc. The test a.type = @op
                    ' or @ga or @pa keeps only the selected categories.
                    sqlstr = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlstr += "b.`code`,b.`name` as `nmsales`,"
                    sqlstr += "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    sqlstr += "from trhinvfa a, master_sales b, master_transaction_tipe c"
                    sqlstr += " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND c.`form_code` = 'INV' AND (a.`type` = @op or a.`type` = @ga or a.`type` = @pa) AND (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) " _
                        & " order by a.`trno`"
                Else
                    sqlstr = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlstr += "b.`code`,b.`name` as `nmsales`,"
                    sqlstr += "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    sqlstr += "from trhinvfa a, master_sales b, master_transaction_tipe c"
                    sqlstr += " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = @op or a.`type` = @ga or a.`type` = @pa) AND (a.`trdate` BETWEEN @tglAwal AND @tglAkhir) " _
                        & " order by a.`trno`"
                End If

                myCommand = New MySqlCommand(sqlstr, mycn)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@op", OP)
                myCommand.Parameters.AddWithValue("@ga", GA)
                myCommand.Parameters.AddWithValue("@pa", PA)
                myCommand.Parameters.AddWithValue("@tglAwal", tglAwal)
                myCommand.Parameters.AddWithValue("@tglAkhir", tglAkhir)
                myCommand.Parameters.AddWithValue("@invA", TBoxInvA.Text)
                myCommand.Parameters.AddWithValue("@invB", TBoxInvB.Text)
                Dim myReadert As MySqlDataReader
                myReadert = myCommand.ExecuteReader

                Dim tipepenj, tipetrnc As String
                ' Rows here are one per invoice header, so the line columns stay empty.
                Dtset.Tables("DTPenjualan").Clear()
                Do While myReadert.Read
                    invoice = strnmcode & "." & IIf(IsDBNull(myReadert.Item("trno")) = True, "", myReadert.Item("trno"))
                    dateinv = CDate(myReadert.Item("trdate"))
                    nmcus = IIf(IsDBNull(myReadert.Item("nmsales")) = True, "", myReadert.Item("nmsales"))
                    ' tipepenj takes the branch value and goes to column 22. tipetrnc is the type
                    ' name from master_transaction_tipe and goes to column 16.
                    tipepenj = IIf(IsDBNull(myReadert.Item("branch")) = True, "", myReadert.Item("branch"))
                    tipetrnc = IIf(IsDBNull(myReadert.Item("nmtp")) = True, "", myReadert.Item("nmtp"))
                    tagihan = IIf(IsDBNull(myReadert.Item("tagihan")) = True, "", myReadert.Item("tagihan"))
                    disca2 = IIf(IsDBNull(myReadert.Item("hdisca")) = True, "", myReadert.Item("hdisca"))
                    ' jumlah adds the header discount back onto the billed amount: tagihan 90000
                    ' with hdisca 10000 gives 100000, and the report shows it beside both parts.
                    jumlah = tagihan + disca2

                    Dim nRow As DataRow = Dtset.Tables("DTPenjualan").NewRow

                    ' In the global form, line-level columns 7 to 12 are blank or 0. Columns 13 to
                    ' 15 carry the header discount, the gross amount and the billed total.
                    nRow(0) = ""
                    nRow(1) = nmcus
                    nRow(2) = ""
                    nRow(3) = ""
                    nRow(4) = ""
                    nRow(5) = invoice
                    nRow(6) = dateinv
                    nRow(7) = ""
                    nRow(8) = ""
                    nRow(9) = 0
                    nRow(10) = 0
                    nRow(11) = 0
                    nRow(12) = 0
                    nRow(13) = disca2
                    nRow(14) = jumlah
                    nRow(15) = tagihan
                    nRow(16) = tipetrnc
                    nRow(17) = ""
                    nRow(18) = ""
                    nRow(19) = ""
                    nRow(20) = ""
                    nRow(21) = ""
                    nRow(22) = tipepenj
                    nRow(23) = ""
                    nRow(24) = ""
                    nRow(25) = 0
                    Dtset.Tables("DTPenjualan").Rows.Add(nRow)
                Loop
                myReadert.Close()
            Catch ex As Exception
                MessageBox.Show("Error code " & ex.Message)
            End Try
            mycn.Close()

            ' The strprinted stamp is built as in cetakproduct. The report class here is the
            ' global one, RPTPjGthGl.
            Rpta = New RPTPjGthGl
            Dim strprint As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

            Dim tgl_A, tgl_B As Date

            tgl_A = CDate(DTpTglA.Value.ToString("yyyy-MM-dd"))
            tgl_B = CDate(DTpTglB.Value.ToString("yyyy-MM-dd"))

            Dim _NoInvA As String = TBoxInvA.Text
            Dim _NoInvB As String = TBoxInvB.Text
            JCode = strnmcode

            Rpta.SetDataSource(Dtset)
            Rpta.SetParameterValue("strprinted", strprint)
            Rpta.SetParameterValue("tglmulai", tgl_A)
            Rpta.SetParameterValue("tglAkhir", tgl_B)
            Rpta.SetParameterValue("InvA", _NoInvA)
            Rpta.SetParameterValue("InvB", _NoInvB)
            Rpta.SetParameterValue("Jcode", JCode)
            ' The three title parameters carry only the words for the categories that were
            ' queried. Unchecked categories pass empty text, so the heading lists exactly what the
            ' rows contain.
            Rpta.SetParameterValue("judulOP", nmOP)
            Rpta.SetParameterValue("judulGA", nmGA)
            Rpta.SetParameterValue("judulPA", nmPA)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot Rpta AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = Rpta
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
            Me.Cursor = Cursors.Default
        ElseIf CboTampilan.Text = "DETAIL" Then

            Dim Rpta As RPTPjGthDt
            Dim invoice, nmcus, produk, colli As String
            Dim dateinv As DateTime
            Dim jumlah, tagihan, disca2, disca, price, qty, tagihanItem As Decimal

            ' Each row of this result is one line item with its header values repeated. tagihan,
            ' hdisca and jumlah therefore appear on every line of the same invoice.
            Try
                mycn.Open()
                ' A blank box drops the invoice range from both halves of the UNION. When both
                ' boxes are filled, the range is applied in each half.
                If TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then

                    ' The detail query joins two line tables, trdinvfa and trdinvfb, with UNION.
                    ' Both halves must select the same number of columns in the same order, which
                    ' is why the trdinvfb half aliases to_MSISDN, disc_type and Bayar as product,
                    ' colli and price. UNION ALL keeps rows that are identical in every selected
                    ' column, so two identical lines on one invoice both show. There is no ORDER
                    ' BY, so row order is whatever the server returns.
                    sqlstr = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlstr += "b.`code`,b.`name` as `nmsales`,"
                    sqlstr += "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    sqlstr += "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    sqlstr += "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d"
                    sqlstr += " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND c.`form_code` = 'INV' AND (a.`type` = @op or a.`type` = @ga or a.`type` = @pa) AND (a.`trdate` BETWEEN @tglAwal AND @tglAkhir)" _
                    & " UNION ALL "
                    sqlstr += "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlstr += "b.`code`,b.`name` as `nmsales`,"
                    sqlstr += "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    sqlstr += "d.to_MSISDN AS `product`,d.`disc_type` AS `colli`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    sqlstr += "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfb d"
                    sqlstr += " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND c.`form_code` = 'INV' AND (a.`type` = @op or a.`type` = @ga or a.`type` = @pa) AND (a.`trdate` BETWEEN @tglAwal AND @tglAkhir)"

                Else
                    sqlstr = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlstr += "b.`code`,b.`name` as `nmsales`,"
                    sqlstr += "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    sqlstr += "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    sqlstr += "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d"
                    sqlstr += " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = @op or a.`type` = @ga or a.`type` = @pa) AND (a.`trdate` BETWEEN @tglAwal AND @tglAkhir)" _
                        & " UNION ALL "
                    sqlstr += "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlstr += "b.`code`,b.`name` as `nmsales`,"
                    sqlstr += "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    sqlstr += "d.to_MSISDN AS `product`,d.`disc_type` AS `colli`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`,d.`tagihan` as tagihanItem "
                    sqlstr += "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfb d"
                    sqlstr += " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = @op or a.`type` = @ga or a.`type` = @pa) AND (a.`trdate` BETWEEN @tglAwal AND @tglAkhir)"
                End If

                myCommand = New MySqlCommand(sqlstr, mycn)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@op", OP)
                myCommand.Parameters.AddWithValue("@ga", GA)
                myCommand.Parameters.AddWithValue("@pa", PA)
                myCommand.Parameters.AddWithValue("@tglAwal", tglAwal)
                myCommand.Parameters.AddWithValue("@tglAkhir", tglAkhir)
                myCommand.Parameters.AddWithValue("@invA", TBoxInvA.Text)
                myCommand.Parameters.AddWithValue("@invB", TBoxInvB.Text)
                Dim myReadert As MySqlDataReader
                myReadert = myCommand.ExecuteReader

                Dim tipepenj, tipetrnc As String
                ' Rows from trdinvfa and trdinvfb both land in DTPenjualan with the same column
                ' layout.
                Dtset.Tables("DTPenjualan").Clear()
                Do While myReadert.Read
                    invoice = strnmcode & "." & IIf(IsDBNull(myReadert.Item("trno")) = True, "", myReadert.Item("trno"))
                    dateinv = CDate(myReadert.Item("trdate"))
                    nmcus = IIf(IsDBNull(myReadert.Item("nmsales")) = True, "", myReadert.Item("nmsales"))
                    tipepenj = IIf(IsDBNull(myReadert.Item("branch")) = True, "", myReadert.Item("branch"))
                    tipetrnc = IIf(IsDBNull(myReadert.Item("nmtp")) = True, "", myReadert.Item("nmtp"))
                    tagihan = IIf(IsDBNull(myReadert.Item("tagihan")) = True, "", myReadert.Item("tagihan"))
                    disca2 = IIf(IsDBNull(myReadert.Item("hdisca")) = True, "", myReadert.Item("hdisca"))
                    jumlah = tagihan + disca2

                    produk = IIf(IsDBNull(myReadert.Item("product")) = True, "", myReadert.Item("product"))
                    colli = IIf(IsDBNull(myReadert.Item("Colli")) = True, "", myReadert.Item("Colli"))

                    qty = IIf(IsDBNull(myReadert.Item("qty")) = True, "", myReadert.Item("qty"))
                    price = IIf(IsDBNull(myReadert.Item("price")) = True, "", myReadert.Item("price"))
                    disca = IIf(IsDBNull(myReadert.Item("disca")) = True, "", myReadert.Item("disca"))
                    ' tagihanItem is the line's own billed amount. It goes to column 12, where the
                    ' product reports put their computed net, and this report takes it as stored
                    ' rather than computing qty*price-disca.
                    tagihanItem = IIf(IsDBNull(myReadert.Item("tagihanItem")) = True, "", myReadert.Item("tagihanItem"))

                    Dim nRow As DataRow = Dtset.Tables("DTPenjualan").NewRow

                    nRow(0) = ""
                    nRow(1) = nmcus
                    nRow(2) = ""
                    nRow(3) = ""
                    nRow(4) = ""
                    nRow(5) = invoice
                    nRow(6) = dateinv
                    nRow(7) = produk
                    nRow(8) = colli
                    nRow(9) = qty
                    nRow(10) = price
                    nRow(11) = disca
                    nRow(12) = tagihanItem
                    nRow(13) = disca2
                    nRow(14) = jumlah
                    nRow(15) = tagihan
                    nRow(16) = tipetrnc
                    nRow(17) = ""
                    nRow(18) = ""
                    nRow(19) = ""
                    nRow(20) = ""
                    nRow(21) = ""
                    nRow(22) = tipepenj
                    nRow(23) = ""
                    nRow(24) = ""
                    nRow(25) = 0
                    Dtset.Tables("DTPenjualan").Rows.Add(nRow)
                Loop
                myReadert.Close()
            Catch ex As Exception
                MessageBox.Show("Error code " & ex.Message)
            End Try
            mycn.Close()

            ' RPTPjGthDt gets the same parameters as the global report, including the three
            ' category titles.
            Rpta = New RPTPjGthDt
            Dim strprint As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

            Dim tgl_A, tgl_B As Date

            tgl_A = CDate(DTpTglA.Value.ToString("yyyy-MM-dd"))
            tgl_B = CDate(DTpTglB.Value.ToString("yyyy-MM-dd"))

            Dim _NoInvA As String = TBoxInvA.Text
            Dim _NoInvB As String = TBoxInvB.Text
            JCode = strnmcode

            Rpta.SetDataSource(Dtset)
            Rpta.SetParameterValue("strprinted", strprint)
            Rpta.SetParameterValue("tglmulai", tgl_A)
            Rpta.SetParameterValue("tglAkhir", tgl_B)
            Rpta.SetParameterValue("InvA", _NoInvA)
            Rpta.SetParameterValue("InvB", _NoInvB)
            Rpta.SetParameterValue("Jcode", JCode)
            Rpta.SetParameterValue("judulOP", nmOP)
            Rpta.SetParameterValue("judulGA", nmGA)
            Rpta.SetParameterValue("judulPA", nmPA)

            CRptV.Visible = True
            If CRptV.ReportSource IsNot Rpta AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = Rpta
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
            Me.Cursor = Cursors.Default

        Else
            ' Reached when CboTampilan holds neither GLOBAL nor DETAIL. No report is built, and
            ' the viewer keeps what it showed before.
            MsgBox("Pilih Menu Laporan Global Atau Detail")
        End If


    End Sub
    ''' <summary>
    ''' Consignment report. It takes invoice lines whose stock location equals the branch's
    ''' lokasi_konsinyasi in master_setup, within the date range and the optional invoice range, for
    ''' any type whose form_code is INV, so the category checkboxes do not apply. Each line gets
    ''' qty*price-disca with no header percentage, and the rows go to DTPenjualan for RPTPjKnsDt.
    ''' </summary>
    Private Sub cetakKonsinyasi()
        Dim mycn As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim sqlstr As String = ""
        Dim tglAwal, tglAkhir As String
        tglAwal = DTpTglA.Value.ToString("yyyy-MM-dd")
        tglAkhir = DTpTglB.Value.ToString("yyyy-MM-dd")
        Dim Rpta As RPTPjKnsDt
        Dim Dtset As New DSLapPenjualan
        Dim invoice, nmcus, produk, colli As String
        Dim dateinv As DateTime
        Dim jumlah, tagihan, disca2, disca, price, qty, net As Decimal

        Try
            mycn.Open()
            ' A blank box drops the trno range, as in the other reports.
            If TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then

                sqlstr = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                sqlstr += "b.`code`,b.`name` as `nmsales`,"
                sqlstr += "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                sqlstr += "d.`location`, d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`,"
                sqlstr += "e.`lokasi_konsinyasi`"
                sqlstr += "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d, master_setup e"
                ' Joining master_setup e on branch and matching d.location to e.lokasi_konsinyasi
                ' is what limits lines to consignment stock. A branch with no master_setup row
                ' yields no rows.
                sqlstr += " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`branch` = @branch AND d.`location` = e.`lokasi_konsinyasi` AND "
                sqlstr += " a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND c.`form_code` = 'INV' AND " _
                    & " (a.`trdate` BETWEEN @tglAwal AND @tglAkhir)  order by a.`trno`"
            Else
                sqlstr = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                sqlstr += "b.`code`,b.`name` as `nmsales`,"
                sqlstr += "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                sqlstr += "d.`location`, d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`,"
                sqlstr += "e.`lokasi_konsinyasi`"
                sqlstr += "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d, master_setup e"
                sqlstr += " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch`=e.`branch` and a.`branch` = @branch AND d.`location` = e.`lokasi_konsinyasi` AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND c.`form_code` = 'INV' AND a.`trno` = d.`trno` AND (a.`trno` BETWEEN @invA AND @invB) AND (a.`trdate` BETWEEN @tglAwal AND @tglAkhir)  order by a.`trno`"
            End If


            myCommand = New MySqlCommand(sqlstr, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@tglAwal", tglAwal)
            myCommand.Parameters.AddWithValue("@tglAkhir", tglAkhir)
            myCommand.Parameters.AddWithValue("@invA", TBoxInvA.Text)
            myCommand.Parameters.AddWithValue("@invB", TBoxInvB.Text)
            Dim myReadert As MySqlDataReader
            myReadert = myCommand.ExecuteReader

            Dim tipepenj, tipetrnc As String
            Dtset.Tables("DTPenjualan").Clear()
            Do While myReadert.Read
                invoice = strnmcode & "." & IIf(IsDBNull(myReadert.Item("trno")) = True, "", myReadert.Item("trno"))
                dateinv = CDate(myReadert.Item("trdate"))
                nmcus = IIf(IsDBNull(myReadert.Item("nmsales")) = True, "", myReadert.Item("nmsales"))
                tipepenj = IIf(IsDBNull(myReadert.Item("branch")) = True, "", myReadert.Item("branch"))
                tipetrnc = IIf(IsDBNull(myReadert.Item("nmtp")) = True, "", myReadert.Item("nmtp"))
                tagihan = IIf(IsDBNull(myReadert.Item("tagihan")) = True, "", myReadert.Item("tagihan"))
                disca2 = IIf(IsDBNull(myReadert.Item("hdisca")) = True, "", myReadert.Item("hdisca"))
                ' jumlah is the billed amount plus the header discount, repeated on each line of
                ' the invoice: tagihan 90000 and hdisca 10000 give 100000.
                jumlah = tagihan + disca2

                produk = IIf(IsDBNull(myReadert.Item("product")) = True, "", myReadert.Item("product"))
                colli = IIf(IsDBNull(myReadert.Item("Colli")) = True, "", myReadert.Item("Colli"))

                qty = IIf(IsDBNull(myReadert.Item("qty")) = True, "", myReadert.Item("qty"))
                price = IIf(IsDBNull(myReadert.Item("price")) = True, "", myReadert.Item("price"))
                disca = IIf(IsDBNull(myReadert.Item("disca")) = True, "", myReadert.Item("disca"))
                ' qty 4, price 2500 and disca 1000 give a net of 9000. Unlike the product reports,
                ' type 014 gets no special case here.
                net = (qty * price) - disca
                Dim nRow As DataRow = Dtset.Tables("DTPenjualan").NewRow

                nRow(0) = ""
                nRow(1) = nmcus
                nRow(2) = ""
                nRow(3) = ""
                nRow(4) = ""
                nRow(5) = invoice
                nRow(6) = dateinv
                nRow(7) = produk
                nRow(8) = colli
                nRow(9) = qty
                nRow(10) = price
                nRow(11) = disca
                nRow(12) = net
                nRow(13) = disca2
                nRow(14) = jumlah
                nRow(15) = tagihan
                nRow(16) = tipetrnc
                nRow(17) = ""
                nRow(18) = ""
                nRow(19) = ""
                nRow(20) = ""
                nRow(21) = ""
                nRow(22) = tipepenj
                nRow(23) = ""
                nRow(24) = ""
                nRow(25) = 0
                Dtset.Tables("DTPenjualan").Rows.Add(nRow)
            Loop
            myReadert.Close()
        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
        End Try
        mycn.Close()

        Rpta = New RPTPjKnsDt
        Dim strprint As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

        Dim tgl_A, tgl_B As Date

        tgl_A = CDate(DTpTglA.Value.ToString("yyyy-MM-dd"))
        tgl_B = CDate(DTpTglB.Value.ToString("yyyy-MM-dd"))

        Dim _NoInvA As String = TBoxInvA.Text
        Dim _NoInvB As String = TBoxInvB.Text
        ' Jcode carries the Invoice prefix, the same one used in the row invoice numbers above.
        JCode = strnmcode

        Rpta.SetDataSource(Dtset)
        Rpta.SetParameterValue("strprinted", strprint)
        Rpta.SetParameterValue("tglmulai", tgl_A)
        Rpta.SetParameterValue("tglAkhir", tgl_B)
        Rpta.SetParameterValue("InvA", _NoInvA)
        Rpta.SetParameterValue("InvB", _NoInvB)
        Rpta.SetParameterValue("Jcode", JCode)
        CRptV.Visible = True
        If CRptV.ReportSource IsNot Rpta AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = Rpta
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
    ''' Runs the same master_transaction query as Isinmcode, into its own table. It keeps the
    ''' constant of the first row named exactly Pengeluaran Barang in strnmcodesps, the prefix
    ''' cetakSponsorship puts before trno. With no such row, the prefix is empty and numbers print
    ''' as a dot followed by trno.
    ''' </summary>
    Private Sub isinmpengeluaranbrg()
        Dim kdtrs As New DataColumn
        Dim nmtrs As New DataColumn
        Dttransactionsps.Columns.Add(nmtrs)
        Dttransactionsps.Columns.Add(kdtrs)
        DsLapPj.Tables.Add(Dttransactionsps)

        Dim mycn As New MySqlConnection
        Dim myRead As MySqlDataReader
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim nmcde, dcode As String
        Try
            mycn.Open()
            mySQL = "select `code`, `name`, `constanta` from `master_transaction` order by `code`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myRead = myCommand.ExecuteReader
            Do While myRead.Read
                nmcde = IIf(IsDBNull(myRead.Item("name")) = True, "", myRead.Item("name"))
                dcode = IIf(IsDBNull(myRead.Item("constanta")) = True, "", myRead.Item("constanta"))
                Dim nRow As DataRow = Dttransactionsps.NewRow
                nRow(0) = nmcde
                nRow(1) = dcode
                Dttransactionsps.Rows.Add(nRow)
            Loop
            myRead.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        mycn.Close()
        For i = 0 To Dttransactionsps.Rows.Count - 1
            If Dttransactionsps.Rows(i).Item(0) = "Pengeluaran Barang" Then
                strnmcodesps = Dttransactionsps.Rows(i).Item(1)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sponsorship report, read from trhsinfa and trdsinfa rather than the invoice tables. It takes
    ''' headers of type 008 whose master_transaction_tipe form_code is WKB, within the branch and
    ''' date range, with no invoice range. Each line is valued at its cost price from
    ''' master_product_modal for the quantity left after qty2, and the rows go to the Sponsor table
    ''' for RPTPjSps.
    ''' </summary>
    Private Sub cetakSponsorship()
        Dim mycn As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim sqlstr As String = ""
        Dim tglAwal, tglAkhir As String
        tglAwal = DTpTglA.Value.ToString("yyyy-MM-dd")
        tglAkhir = DTpTglB.Value.ToString("yyyy-MM-dd")

        Dim Rpta As RPTPjSps
        Dim Dtset As New DSLapPenjualan
        Dim nmprod, invoice As String
        Dim dateinv As DateTime
        Dim hargamdl, modal, qty, reduced, jumlahmdl As Decimal

        Try
            mycn.Open()
            sqlstr = "select  a.`trno`,a.`trdate`,a.`type`,a.`branch`,"
            sqlstr += "b.`name` as `NmTrans`,"
            sqlstr += "c.`product` as `ProductTrans`,c.`colli`,c.`qty`,c.`qty2`,"
            sqlstr += "d.`hrg_modal`,"
            sqlstr += "e.`product`as `ProductMaster`,e.`desc` as `NmProduct`"
            sqlstr += "from trhsinfa a, master_transaction_tipe b, trdsinfa c,master_product_modal d, master_product e"
            ' A line appears only if its product has both a master_product_modal row for the
            ' branch and a master_product row; a product missing either is left out.
            sqlstr += " where a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND a.`trno` = c.`trno` AND c.`product` = d.`product` AND c.`product` = e.`product` AND" _
                & " b.form_code = 'WKB' AND a.`type` = b.code AND a.`type` = '008' AND " _
                & " (a.`trdate` BETWEEN @tglAwal AND @tglAkhir)  order by a.`trno`"

            myCommand = New MySqlCommand(sqlstr, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@tglAwal", tglAwal)
            myCommand.Parameters.AddWithValue("@tglAkhir", tglAkhir)
            Dim myReadert As MySqlDataReader
            myReadert = myCommand.ExecuteReader

            ' The Sponsor table has its own nine-column layout, not the DTPenjualan layout the
            ' other reports fill.
            Dtset.Tables("Sponsor").Clear()
            Do While myReadert.Read
                ' The number shown is the Pengeluaran Barang prefix, a dot, then trno.
                invoice = strnmcodesps & "." & IIf(IsDBNull(myReadert.Item("trno")) = True, "", myReadert.Item("trno"))
                dateinv = CDate(myReadert.Item("trdate"))
                nmprod = IIf(IsDBNull(myReadert.Item("nmProduct")) = True, "", myReadert.Item("nmProduct"))
                qty = IIf(IsDBNull(myReadert.Item("qty")) = True, "", myReadert.Item("qty"))
                reduced = IIf(IsDBNull(myReadert.Item("qty2")) = True, "", myReadert.Item("qty2"))
                ' jumlahmdl is qty minus qty2, and hargamdl is that count times hrg_modal: qty 10,
                ' qty2 2 and hrg_modal 5000 give 8 and 40000.
                jumlahmdl = qty - reduced
                modal = IIf(IsDBNull(myReadert.Item("hrg_modal")) = True, "", myReadert.Item("hrg_modal"))
                hargamdl = (jumlahmdl * modal)

                Dim nRow As DataRow = Dtset.Tables("Sponsor").NewRow

                nRow(0) = invoice
                nRow(1) = dateinv
                nRow(2) = nmprod
                nRow(3) = ""
                nRow(4) = qty
                nRow(5) = reduced
                nRow(6) = jumlahmdl
                nRow(7) = modal
                nRow(8) = hargamdl
                Dtset.Tables("Sponsor").Rows.Add(nRow)
            Loop
            myReadert.Close()
        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
        End Try
        mycn.Close()

        ' The strprinted stamp is built as in cetakproduct.
        Rpta = New RPTPjSps
        Dim strprint As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

        Dim tgl_A, tgl_B As Date

        tgl_A = CDate(DTpTglA.Value.ToString("yyyy-MM-dd"))
        tgl_B = CDate(DTpTglB.Value.ToString("yyyy-MM-dd"))

        ' Only the stamp and the two dates are set; this report takes no invoice range and no
        ' Jcode parameter.
        Rpta.SetDataSource(Dtset)
        Rpta.SetParameterValue("strprinted", strprint)
        Rpta.SetParameterValue("tglmulai", tgl_A)
        Rpta.SetParameterValue("tglAkhir", tgl_B)
        CRptV.Visible = True
        If CRptV.ReportSource IsNot Rpta AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = Rpta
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
    ''' Any change to the start date resets the end date to the same day, so the end date must be
    ''' set after the start. Picking a start date alone gives a one-day report.
    ''' </summary>
    Private Sub DTpTglA_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTpTglA.ValueChanged
        DTpTglB.Value = DTpTglA.Value
    End Sub
    ''' <summary>
    ''' Each keystroke in the start box overwrites the end box, so the end invoice must be typed
    ''' after the start.
    ''' </summary>
    Private Sub TBoxInvA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBoxInvA.TextChanged
        TBoxInvB.Text = TBoxInvA.Text
    End Sub

End Class
