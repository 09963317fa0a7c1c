' Fills the form's lookup tables from MySQL and builds DtSetItem, the ordered list of category,
' product and total rows. The load handler opens one connection and reads in sequence: the
' branches of the user's group, the rows for strgbra, the company name, dated cost prices, msisdn
' cost prices from three tables, product descriptions, and the group 0 and group 1 product tree.
' It then binds the two branch combos. PItemSet later rebuilds DtSetItem for one branch using
' DtProduct as filled on load, so it must run after the load handler. Both methods reuse the
' form-level mySQL and myCommand fields and report any database error in a message box instead of
' throwing.
Imports MySql.Data.MySqlClient
Imports Microsoft.VisualBasic
Imports System.Drawing.Printing

Partial Public Class FrmPJSumPrint
    Inherits System.Windows.Forms.Form

    Private Sub FrmPJSumPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Me.MdiParent must be a FrmMain, otherwise frmMainx is Nothing and the width check below
        ' fails.
        Dim frmMainx As FrmMain = CType(Me.MdiParent, FrmMain)
        Dim UserSql As NorneMexUser
        UserSql = New NorneMexUser
        UserSql.F_frmrights(strgrp, "lappjlsum")

        ' The form width is capped at 900 and shrinks to the parent's width when the parent is
        ' narrower; the height is fixed at 504 either way.
        If frmMainx.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(frmMainx.Width, 504)
        End If

        Dim PK(3) As DataColumn
        PK(0) = DSLapPenjualan1.Tables("DtSumJual").Columns("cabang")
        PK(1) = DSLapPenjualan1.Tables("DtSumJual").Columns("tgl")
        DSLapPenjualan1.Tables("DtSumJual").PrimaryKey = PK
        ' Most of these columns get only a Caption, so the collection gives them default names and
        ' a String type. Every fill below therefore writes cells by position, and the Add order
        ' fixes those positions, for example DtBra holds name at 0 and code at 1. Only product and
        ' tgl get names, because the DtProductPrc key looks them up by name.
        Dim Col1, Col2, Col3, Col4, Col5, Col6, Col7, Col8, Col9, Col10, Col11, Col12, Col13, Col14, Col_prd, Col_desc, tgl_col As New DataColumn
        Col1.Caption = "Kode"
        Col2.Caption = "Nama"
        Col3.Caption = "Kode"
        Col4.Caption = "harga"
        Col4.DataType = System.Type.GetType("System.Decimal")
        Col_prd.Caption = "product"
        Col_desc.Caption = "desc"
        Col5.Caption = "harga"
        Col6.Caption = "Kode"
        Col7.Caption = "Nama"
        Col8.Caption = "Nama"
        Col9.Caption = "product"
        Col10.Caption = "desc"
        Col14.Caption = "Product"
        Col14.ColumnName = "product"
        tgl_col.Caption = "tgl"
        tgl_col.ColumnName = "tgl"
        Col11.Caption = "harga"
        Col11.DataType = System.Type.GetType("System.Decimal")
        Col12.Caption = "product"
        Col13.Caption = "desc"
        DtBra.Columns.Add(Col2)
        DtBra.Columns.Add(Col1)
        DtBra1.Columns.Add(Col7)
        DtBra1.Columns.Add(Col6)
        DtProduk.Columns.Add(Col3)
        DtProduk.Columns.Add(Col4)
        DtProductPrc.Columns.Add(Col14)
        DtProductPrc.Columns.Add(tgl_col)
        DtProductPrc.Columns.Add(Col11)
        DtProduct.Columns.Add(Col_prd)
        DtProduct.Columns.Add(Col_desc)
        DtProduct.Columns.Add(Col5)
        DtSetItem.Columns.Add(Col8)
        DtSetItem.Columns.Add(Col9)
        DtSetItem.Columns.Add(Col10)
        DtSetItemsev.Columns.Add(Col12)
        DtSetItemsev.Columns.Add(Col13)

        Dim PK_purch2(2) As DataColumn
        PK_purch2(0) = DtProductPrc.Columns("product")
        PK_purch2(1) = DtProductPrc.Columns("tgl")
        DtProductPrc.PrimaryKey = PK_purch2

        Dim con As New MySqlConnection
        con = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' Counts the group's branches; the count later decides whether the branch picker is shown.
        Dim ibra As Int16 = 0
        Try
            con.Open()
            ' GROUP BY a.branch yields one row per branch even if the group lists a branch more
            ' than once, so ibra counts distinct branches.
            mySQL = "select b.`name`, a.`branch` from `master_group_branch` a," _
                    & "`master_branch` b where a.`branch`=b.`code` and a.`group`=@grp group by a.`branch` order by a.`branch`"
            myCommand = New MySqlCommand(mySQL, con)
            myCommand.Parameters.AddWithValue("@grp", strgrp)
            Dim myReader As MySqlDataReader = myCommand.ExecuteReader
            Dim cono, cnam As String
            Dim dRow As DataRow
            While myReader.Read
                ' IIf turns NULL cells into "", so each cell receives a string; name goes first
                ' and code second to match the DtBra column order.
                cono = IIf(IsDBNull(myReader.Item("branch")), "", myReader.Item("branch"))
                cnam = IIf(IsDBNull(myReader.Item("name")), "", myReader.Item("name"))
                dRow = DtBra.NewRow
                dRow(0) = cnam
                dRow(1) = cono
                DtBra.Rows.Add(dRow)
                ibra = ibra + 1
            End While
            myReader.Close()

            ' DtBra1 is filled from master_branch rows whose branch equals strgbra, in the same
            ' name-then-code layout as DtBra.
            mySQL = "select `code`, `name` from `master_branch` where branch=@bra order by `code`"
            myCommand = New MySqlCommand(mySQL, con)
            myCommand.Parameters.AddWithValue("@bra", strgbra)
            myReader = myCommand.ExecuteReader
            While myReader.Read
                cnam = IIf(IsDBNull(myReader.Item("name")), "", myReader.Item("name"))
                cono = IIf(IsDBNull(myReader.Item("code")), "", myReader.Item("code"))
                dRow = DtBra1.NewRow
                dRow(0) = cnam
                dRow(1) = cono
                DtBra1.Rows.Add(dRow)
            End While
            myReader.Close()

            mySQL = "select `name` from `master_company`  where `code`=@com "
            myCommand = New MySqlCommand(mySQL, con)
            myCommand.Parameters.AddWithValue("@com", strocom)
            myReader = myCommand.ExecuteReader
            ' If several rows match, the last one read wins; with no match, strcompany keeps
            ' whatever value it had before.
            While myReader.Read
                strcompany = IIf(IsDBNull(myReader.Item("name")), "", myReader.Item("name"))
            End While
            myReader.Close()

            Dim m_modal As Decimal = 0
            mySQL = "SELECT `product`,`date`,`hrg_modal` FROM `master_product_modal_detail` where `branch`=@bra order by `product`,`date`"
            myCommand = New MySqlCommand(mySQL, con)
            myCommand.Parameters.AddWithValue("@bra", strgbra)
            myReader = myCommand.ExecuteReader
            While myReader.Read
                cnam = IIf(IsDBNull(myReader.Item("product")), "", myReader.Item("product"))
                ' A NULL cost becomes 0, so every DtProductPrc row carries a numeric cost.
                m_modal = IIf(IsDBNull(myReader.Item("hrg_modal")), 0, myReader.Item("hrg_modal"))
                Dim m_tgl As Date
                Dim m_tgl2 As String = ""
                Try
                    ' The date is stored as a yyyyMMdd string, so text order matches date order.
                    ' If the date is NULL or unreadable, the tgl cell is left empty.
                    m_tgl = myReader.GetDateTime("date")
                    m_tgl2 = m_tgl.ToString("yyyyMMdd")
                Catch ex As Exception

                End Try

                ' Cells are written as product, yyyyMMdd text (or empty), cost, matching the Add
                ' order product, tgl, harga.
                dRow = DtProductPrc.NewRow
                dRow(0) = cnam
                dRow(1) = m_tgl2
                dRow(2) = m_modal
                DtProductPrc.Rows.Add(dRow)
            End While
            myReader.Close()

            ' DtProduk collects msisdn and cost from three tables in turn: tld, then sd and rs
            ' limited to jenis '1'. Rows are only appended, so an msisdn found in two tables
            ' appears twice.
            mySQL = "select `msisdn`,`hrg_modal` from `master_sev_tld` where `branch`=@bra order by `msisdn`"
            myCommand = New MySqlCommand(mySQL, con)
            myCommand.Parameters.AddWithValue("@bra", strgbra)
            myReader = myCommand.ExecuteReader
            While myReader.Read
                cnam = IIf(IsDBNull(myReader.Item("msisdn")), "", myReader.Item("msisdn"))
                m_modal = IIf(IsDBNull(myReader.Item("hrg_modal")), 0, myReader.Item("hrg_modal"))
                dRow = DtProduk.NewRow
                dRow(0) = cnam
                dRow(1) = m_modal
                DtProduk.Rows.Add(dRow)
            End While
            myReader.Close()
            mySQL = "select `msisdn`,`hrg_modal` from `master_sev_sd` where `jenis`='1' and `branch`=@bra order by `msisdn`"
            myCommand = New MySqlCommand(mySQL, con)
            myCommand.Parameters.AddWithValue("@bra", strgbra)
            myReader = myCommand.ExecuteReader
            While myReader.Read
                cnam = IIf(IsDBNull(myReader.Item("msisdn")), "", myReader.Item("msisdn"))
                m_modal = IIf(IsDBNull(myReader.Item("hrg_modal")), 0, myReader.Item("hrg_modal"))
                dRow = DtProduk.NewRow
                dRow(0) = cnam
                dRow(1) = m_modal
                DtProduk.Rows.Add(dRow)
            End While
            myReader.Close()
            mySQL = "select `msisdn`,`hrg_modal` from `master_sev_rs` where `jenis`='1' and `branch`=@bra order by `msisdn`"
            myCommand = New MySqlCommand(mySQL, con)
            myCommand.Parameters.AddWithValue("@bra", strgbra)
            myReader = myCommand.ExecuteReader
            While myReader.Read
                cnam = IIf(IsDBNull(myReader.Item("msisdn")), "", myReader.Item("msisdn"))
                m_modal = IIf(IsDBNull(myReader.Item("hrg_modal")), 0, myReader.Item("hrg_modal"))
                dRow = DtProduk.NewRow
                dRow(0) = cnam
                dRow(1) = m_modal
                DtProduk.Rows.Add(dRow)
            End While
            myReader.Close()

            ' DtProduct maps product code (0) to description (1). Column 2 has no DataType, so the
            ' 0 written here is stored as text. The tree loops below scan this table to label
            ' product rows.
            mySQL = "SELECT `desc`,`product` FROM `master_product` order by `desc`"
            myCommand = New MySqlCommand(mySQL, con)
            myReader = myCommand.ExecuteReader
            While myReader.Read
                cono = IIf(IsDBNull(myReader.Item("desc")), "", myReader.Item("desc"))
                cnam = IIf(IsDBNull(myReader.Item("product")), "", myReader.Item("product"))
                Dim drProduct As DataRow
                drProduct = DtProduct.NewRow
                drProduct(0) = cnam
                drProduct(1) = cono
                drProduct(2) = 0
                DtProduct.Rows.Add(drProduct)
            End While
            myReader.Close()

            ' Ordering by name and then line keeps each category's rows together. The loop writes
            ' DtSetItem as category (0), product code (1), display text (2).
            mySQL = "SELECT `name`,`product` FROM  `master_product_tree` where `branch`=@bra and `group`=0 order by `name`,`line`"
            myCommand = New MySqlCommand(mySQL, con)
            myCommand.Parameters.AddWithValue("@bra", strgbra)
            myReader = myCommand.ExecuteReader
            Dim ipos As Int16 = 0
            Dim Ittl As Integer = 0
            Dim Ncat As String = ""
            Dim Nprod As String
            Dim Nnext As String = ""
            Dim Ncatbef As String = ""
            Dim ad As String = ""
            While myReader.Read
                ipos = ipos + 1
                Ncat = IIf(IsDBNull(myReader.Item("name")), "", myReader.Item("name"))
                Nprod = IIf(IsDBNull(myReader.Item("product")), "", myReader.Item("product"))
                Nnext = ""
                ' A linear scan takes the first DtProduct row whose trimmed code matches; with no
                ' match, or an empty product, the display text stays "".
                If Nprod <> "" Then
                    For Each drProduct As DataRow In DtProduct.Rows
                        If Nprod.Trim = drProduct(0).ToString.Trim Then
                            Nnext = drProduct(1)
                            Exit For
                        End If
                    Next
                End If

                ' A row with no product starts a new category, so the previous one is closed
                ' first. For tree rows (A,""), (A,P1), (B,""), (B,P2) the output is A header,
                ' A/P1, "TTL A", blank, B header, B/P2, and then "TTL B" after the loop. ipos > 1
                ' stops a total from being written before the first category.
                If Nprod = "" And ipos > 1 Then
                    Dim drSetItem As DataRow
                    'ttl sev t sblmny
                    drSetItem = DtSetItem.NewRow
                    drSetItem(0) = Ncatbef
                    drSetItem(1) = ""
                    drSetItem(2) = "TTL " & Ncatbef
                    DtSetItem.Rows.Add(drSetItem)
                    'space
                    drSetItem = DtSetItem.NewRow
                    drSetItem(0) = ""
                    drSetItem(1) = ""
                    drSetItem(2) = ""
                    DtSetItem.Rows.Add(drSetItem)
                End If

                Dim drSetItemx As DataRow
                drSetItemx = DtSetItem.NewRow
                drSetItemx(0) = Ncat
                drSetItemx(1) = Nprod
                drSetItemx(2) = Nnext
                DtSetItem.Rows.Add(drSetItemx)
                ' Ncatbef lets the next header row name the category it closes.
                Ncatbef = Ncat
            End While
            myReader.Close()
            ' The last category has no following header row, so its total is added here, but only
            ' when the last name read is non-blank.
            If DtSetItem.Rows.Count > 0 And Ncat.Trim <> "" Then
                Dim dRowNa As DataRow
                dRowNa = DtSetItem.NewRow
                dRowNa(0) = Ncat
                dRowNa(1) = ""
                dRowNa(2) = "TTL " & Ncat
                DtSetItem.Rows.Add(dRowNa)
            End If
            ' A blank spacer and an ELEKTRIK header follow the group 0 rows only if DtSetItem has
            ' rows; with an empty group 0, group 1 items are listed with no header.
            If DtSetItem.Rows.Count > 0 Then
                Dim drSetItem As DataRow
                drSetItem = DtSetItem.NewRow
                drSetItem(0) = ""
                drSetItem(1) = ""
                drSetItem(2) = ""
                DtSetItem.Rows.Add(drSetItem)
                'jd elektrik    
                drSetItem = DtSetItem.NewRow
                drSetItem(0) = "ELEKTRIK"
                drSetItem(1) = ""
                drSetItem(2) = ""
                DtSetItem.Rows.Add(drSetItem)
            End If
            ' Group 1 products are listed by line under ELEKTRIK, with the code used as its own
            ' display text because no description lookup is done.
            mySQL = "SELECT `product` FROM  `master_product_tree` where `branch`=@bra and `group`=1 order by `line`"
            myCommand = New MySqlCommand(mySQL, con)
            myCommand.Parameters.AddWithValue("@bra", strgbra)
            myReader = myCommand.ExecuteReader
            Ncat = ""
            Ncatbef = ""
            Nnext = ""
            ad = ""
            While myReader.Read
                ipos = ipos + 1
                Nprod = IIf(IsDBNull(myReader.Item("product")), "", myReader.Item("product"))
                ' ad ends up holding the last group 1 product read, or "" when there are none.
                ad = Nprod

                Dim drSetItemx As DataRow
                drSetItemx = DtSetItem.NewRow
                drSetItemx(0) = "ELEKTRIK"
                drSetItemx(1) = Nprod
                drSetItemx(2) = Nprod
                DtSetItem.Rows.Add(drSetItemx)
            End While
            myReader.Close()

            ' SALDO and the ELEKTRIK total are added only when the last group 1 product is
            ' non-blank.
            If DtSetItem.Rows.Count > 0 And ad.Trim <> "" Then
                Dim drSetItemx As DataRow
                drSetItemx = DtSetItem.NewRow
                drSetItemx(0) = "ELEKTRIK"
                drSetItemx(1) = "SALDO"
                drSetItemx(2) = "SALDO"
                DtSetItem.Rows.Add(drSetItemx)
                Dim dRowNa As DataRow
                dRowNa = DtSetItem.NewRow
                dRowNa(0) = "ELEKTRIK"
                dRowNa(1) = ""
                dRowNa(2) = "TTL ELEKTRIK"
                DtSetItem.Rows.Add(dRowNa)
            End If

        Catch ex As Exception
            MessageBox.Show("Error Code " + ex.Message)
        End Try
        con.Close()

        CboBra.DataSource = DtBra
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40

        ' Selects the combo entry whose code (column 1) matches strgbra by setting its text to
        ' that branch's name; with no match the text is left as it was.
        For ic = 0 To DtBra.Rows.Count - 1
            If strgbra.Trim = DtBra.Rows(ic).Item(1).ToString.Trim Then
                CboBra.Text = DtBra.Rows(ic).Item(0)
                Exit For
            End If
        Next

        CboBra1.DataSource = DtBra1
        CboBra1.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra1.DisplayLayout.Bands(0).Columns(1).Width = 40
        ' The branch picker and its label are shown only when the group has more than one branch.
        If ibra > 1 Then
            CboBra.Visible = True
            Label1.Visible = True
        Else
            CboBra.Visible = False
            Label1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds DtSetItem for branch strbraxx, laying out the group 0 tree the same way as the load
    ''' handler. The ELEKTRIK section here also depends on the chosen dates and on CBoxPisahSev.
    ''' </summary>
    Sub PItemSet(ByVal strbraxx As String)
        Dim con As New MySqlConnection
        con = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim ipos As Int16 = 0

        ' Clearing first keeps repeated calls from stacking layouts. If the query fails, the table
        ' is left partly filled.
        DtSetItem.Rows.Clear()
        Try
            con.Open()

            mySQL = "SELECT `name`,`product` FROM  `master_product_tree` where `branch`=@bra and `group`=0 order by `name`,`line`"
            myCommand = New MySqlCommand(mySQL, con)
            myCommand.Parameters.AddWithValue("@bra", strbraxx)
            Dim myReader As MySqlDataReader = myCommand.ExecuteReader
            Dim Ittl As Integer = 0
            Dim Ncat As String = ""
            Dim Nprod As String
            Dim Nnext As String = ""
            Dim Ncatbef As String = ""
            While myReader.Read
                ipos = ipos + 1
                Ncat = IIf(IsDBNull(myReader.Item("name")), "", myReader.Item("name"))
                Nprod = IIf(IsDBNull(myReader.Item("product")), "", myReader.Item("product"))
                Nnext = ""
                If Nprod <> "" Then
                    ' DtProduct is filled only by the load handler; if it is empty, every product
                    ' row gets an empty display text.
                    For Each drProduct As DataRow In DtProduct.Rows
                        If Nprod.Trim = drProduct(0).ToString.Trim Then
                            Nnext = drProduct(1)
                            Exit For
                        End If
                    Next
                End If

                If Nprod = "" And ipos > 1 Then
                    Dim drSetItem As DataRow
                    'ttl sev t sblmny
                    drSetItem = DtSetItem.NewRow
                    drSetItem(0) = Ncatbef
                    drSetItem(1) = ""
                    drSetItem(2) = "TTL " & Ncatbef
                    DtSetItem.Rows.Add(drSetItem)
                    'space
                    drSetItem = DtSetItem.NewRow
                    drSetItem(0) = ""
                    drSetItem(1) = ""
                    drSetItem(2) = ""
                    DtSetItem.Rows.Add(drSetItem)
                End If

                Dim drSetItemx As DataRow
                drSetItemx = DtSetItem.NewRow
                drSetItemx(0) = Ncat
                drSetItemx(1) = Nprod
                drSetItemx(2) = Nnext
                DtSetItem.Rows.Add(drSetItemx)
                Ncatbef = Ncat
            End While
            myReader.Close()

            If DtSetItem.Rows.Count > 0 And Ncat.Trim <> "" Then
                Dim dRowNa As DataRow
                dRowNa = DtSetItem.NewRow
                dRowNa(0) = Ncat
                dRowNa(1) = ""
                dRowNa(2) = "TTL " & Ncat
                DtSetItem.Rows.Add(dRowNa)
            End If

            If DtSetItem.Rows.Count > 0 Then
                Dim drSetItem As DataRow
                drSetItem = DtSetItem.NewRow
                drSetItem(0) = ""
                drSetItem(1) = ""
                drSetItem(2) = ""
                DtSetItem.Rows.Add(drSetItem)
                'jd elektrik    
                drSetItem = DtSetItem.NewRow
                drSetItem(0) = "ELEKTRIK"
                drSetItem(1) = ""
                drSetItem(2) = ""
                DtSetItem.Rows.Add(drSetItem)
            End If

            Ncat = ""
            Ncatbef = ""
            Nprod = ""

            ' The RichTextBox serves only as a text buffer, collecting group 1 products as
            ' "P1;P2;"; the trailing separator leaves an empty last element after Split, which the
            ' loops skip.
            Dim rijnkSEV As New RichTextBox
            mySQL = "SELECT `product` FROM  `master_product_tree` where `branch`=@bra and `group`=1 order by `line`"
            myCommand = New MySqlCommand(mySQL, con)
            myCommand.Parameters.AddWithValue("@bra", strbraxx)
            myReader = myCommand.ExecuteReader
            While myReader.Read
                rijnkSEV.AppendText(IIf(IsDBNull(myReader.Item("product")), "", myReader.Item("product")) & ";")
            End While
            myReader.Close()
            Dim itung_sd As Integer = 0
            ' The two picker dates are inlined as yyyyMMdd numbers, and BETWEEN includes both
            ' ends. The count covers header rows joined to trdinvfb detail rows for the branch.
            mySQL = "select count(a.trno) as jlh from trhinvfa a,trdinvfb a1 where  a1.`branch`=a.branch and " _
                & "a1.trno=a.trno and a.branch=@brax and (a.trdate between " + DTPTgl1.Value.ToString("yyyyMMdd") + " and " + DTPTgl2.Value.ToString("yyyyMMdd") + " ) "
            myCommand = New MySqlCommand(mySQL, con)
            myCommand.Parameters.AddWithValue("@brax", strbraxx)
            myReader = myCommand.ExecuteReader
            While myReader.Read
                itung_sd = IIf(IsDBNull(myReader.Item("jlh")), 0, myReader.Item("jlh"))
            End While
            myReader.Close()
            ' SALDO joins the item list only when that count is above zero, unlike the load
            ' handler, which adds it whenever group 1 ends with a product.
            If itung_sd > 0 Then
                rijnkSEV.AppendText("SALDO" & ";")
            End If


            If rijnkSEV.Text <> "" Then

                ' When checked, each item is repeated for every distinct from_msisdn found in
                ' either detail table (UNION drops duplicates). The label is the last six
                ' characters of the trimmed number plus the item, so "081234567890" with P1 gives
                ' "567890 - P1"; a number shorter than six characters is used whole.
                If CBoxPisahSev.Checked = True Then

                    mySQL = "select a1.from_msisdn from trhinvfa a left join trdinvfb a1 on (a1.`branch`=a.branch and " _
                        & "a1.trno=a.trno)union select a2.from_msisdn from trhinvfa a left join trdinvfc a2 on (a2.`branch`=a.branch and " _
                        & "a2.trno=a.trno) group by from_msisdn order by from_msisdn"
                    myCommand = New MySqlCommand(mySQL, con)
                    myReader = myCommand.ExecuteReader
                    While myReader.Read
                        Ncat = IIf(IsDBNull(myReader.Item("from_msisdn")), "", myReader.Item("from_msisdn"))
                        If Ncat <> "" Then
                            Dim strsev() As String = rijnkSEV.Text.Split(";")
                            For ik As Integer = 0 To strsev.Length - 1
                                If strsev(ik) <> "" Then
                                    Dim drSetItemsev As DataRow
                                    drSetItemsev = DtSetItem.NewRow
                                    drSetItemsev(0) = "ELEKTRIK"
                                    drSetItemsev(1) = Microsoft.VisualBasic.Right(Ncat.Trim, 6) & " - " & strsev(ik)
                                    drSetItemsev(2) = Microsoft.VisualBasic.Right(Ncat.Trim, 6) & " - " & strsev(ik)
                                    DtSetItem.Rows.Add(drSetItemsev)
                                End If
                            Next
                        End If
                    End While
                    myReader.Close()
                Else


                    ' Without the split option, each item appears once, with its code as both
                    ' product and display text.
                    Dim strsev() As String = rijnkSEV.Text.Split(";")
                    For ik As Integer = 0 To strsev.Length - 1
                        If strsev(ik) <> "" Then
                            Dim drSetItemsev As DataRow
                            drSetItemsev = DtSetItem.NewRow
                            drSetItemsev(0) = "ELEKTRIK"
                            drSetItemsev(1) = strsev(ik)
                            drSetItemsev(2) = strsev(ik)
                            DtSetItem.Rows.Add(drSetItemsev)
                        End If
                    Next
                End If


                ' The table always has rows at this point, because this block runs only when the
                ' buffer holds at least one item; the ELEKTRIK total therefore closes the list.
                If DtSetItem.Rows.Count > 0 Then
                    Dim dRowNa As DataRow
                    dRowNa = DtSetItem.NewRow
                    dRowNa(0) = "ELEKTRIK"
                    dRowNa(1) = ""
                    dRowNa(2) = "TTL ELEKTRIK"
                    DtSetItem.Rows.Add(dRowNa)
                End If

            End If
            ' The buffer is disposed only on the normal path; the Catch below skips this line.
            rijnkSEV.Dispose()
        Catch ex As Exception
            MessageBox.Show("Error Code " + ex.Message)
        End Try
        con.Close()
    End Sub

End Class
