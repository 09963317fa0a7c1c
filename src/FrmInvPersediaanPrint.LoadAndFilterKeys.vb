' Prepares a form for printing an inventory report, and lets the user collapse its filter panel
' and move through the inputs with the keyboard. On load it sizes the form to its MDI parent. It
' then opens one MySQL connection and fills in-memory DataTables for branches, the current period,
' regions, products, cost prices, product trees, MSISDNs and supplier categories. Some of these
' are bound to the Infragistics combos. Products must be loaded before the tree queries, because
' both tree passes look up descriptions in DtProduct. PModal can later reload the cost-price table
' without reloading anything else. Several shared variables are written along the way, such as
' strcompany, strbracat and strkdsuppliercab.
Partial Public Class FrmInvPersediaanPrint
    Inherits System.Windows.Forms.Form

    Private Sub FrmInvPersediaanPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Dim MyMDIForm As FrmMain
        ' The parent must be a FrmMain, because its width is read below to size this form.
        MyMDIForm = Me.MdiParent
        Dim valid As New NorneMexUser
        ' The current user group and a fixed form key are passed here. The return value is not
        ' used.
        valid.F_frmrights(strgrp, "lapinvpersediaan")

        ' The width is capped at 900 pixels. On a narrower parent the form takes the parent's full
        ' width, and the height stays at 504 either way.
        If MyMDIForm.Width >= 900 Then

            Me.Size = New System.Drawing.Size(900, 504)

        Else
            Me.Size = New System.Drawing.Size(MyMDIForm.Width, 504)
        End If
        Dim ColKdBra As New DataColumn
        Dim ColNmBra As New DataColumn
        Dim ColNmProd As New DataColumn
        Dim ColKdProd As New DataColumn
        Dim ColDskrProd As New DataColumn

        Dim ColProd As New DataColumn
        Dim ColDskrProd1 As New DataColumn
        Dim ColDDK As New DataColumn

        Dim ColNmMonth As New DataColumn
        Dim ColDatFrom As New DataColumn
        Dim ColToDate As New DataColumn
        Dim ColMonth As New DataColumn

        Dim ColKdMsisdn As New DataColumn
        Dim ColNameMsisdn As New DataColumn
        Dim ColPrice As New DataColumn

        Dim ColNmProd2 As New DataColumn
        Dim ColKdProd2 As New DataColumn
        Dim ColJnsProd As New DataColumn

        'Slit Products Tree
        Dim ColProduct As New DataColumn
        Dim ColTgl As New DataColumn
        Dim ColNewPrice As New DataColumn

        'Slit Products Tree
        Dim ColProduct2 As New DataColumn
        Dim Colname As New DataColumn

        'Slit Products Tree
        Dim ColMsisdn As New DataColumn
        Dim ColNameMsisdn2 As New DataColumn

        'Slit region
        Dim ColRegion As New DataColumn

        'Slit Supplier Cabang Category
        Dim ColCabang As New DataColumn
        Dim ColKode As New DataColumn

        ' Only the captions are set for most columns, so they keep default names and the String
        ' type. Only the two period dates and the new cost price get typed columns.
        ColKdBra.Caption = "Kode"

        ColNmBra.Caption = "Nama"

        ColNmProd.Caption = "Nama"
        ColKdProd.Caption = "product"
        ColDskrProd.Caption = "desc"

        ColProd.Caption = "product"
        ColDskrProd1.Caption = "desc"
        ColDDK.Caption = "harga"

        ColNmMonth.Caption = "Bulan"
        ColDatFrom.Caption = "Dari Tgl"
        ColDatFrom.DataType = System.Type.GetType("System.DateTime")
        ColToDate.Caption = "S/d Tgl"
        ColToDate.DataType = System.Type.GetType("System.DateTime")
        ColMonth.Caption = "Kode"

        ColKdMsisdn.Caption = "Msisdn"
        ColNameMsisdn.Caption = "name"
        ColPrice.Caption = "harga"

        'Products Tree
        ColNmProd2.Caption = "Product\MSISDN"
        ColKdProd2.Caption = "kode"
        ColJnsProd.Caption = "jenis"

        'Slit Products Tree
        ColProduct.Caption = "Product"
        ColProduct.ColumnName = "product"
        ColTgl.Caption = "tgl"
        ColTgl.ColumnName = "tgl"
        ColNewPrice.Caption = "harga"
        ColNewPrice.DataType = System.Type.GetType("System.Decimal")

        'Slit Products Tree
        ColProduct2.Caption = "product"
        Colname.Caption = "desc"

        'Slit Products Tree
        ColMsisdn.Caption = "msisdn"
        ColNameMsisdn2.Caption = "nama"

        'Slit Region
        ColRegion.Caption = "Region"

        'Slit Supplier Cabang Category
        ColCabang.ColumnName = "cabang"
        ColKode.ColumnName = "kode"

        'Bind DataTable To Combobox
        DtBra.Columns.Add(ColNmBra)
        DtBra.Columns.Add(ColKdBra)

        DtProduct.Columns.Add(ColProd)
        DtProduct.Columns.Add(ColDskrProd1)
        DtProduct.Columns.Add(ColDDK)

        DtSetItem.Columns.Add(ColNmProd)
        DtSetItem.Columns.Add(ColKdProd)
        DtSetItem.Columns.Add(ColDskrProd)

        DtPeriod.Columns.Add(ColNmMonth)
        DtPeriod.Columns.Add(ColDatFrom)
        DtPeriod.Columns.Add(ColToDate)
        DtPeriod.Columns.Add(ColMonth)

        DtSev.Columns.Add(ColKdMsisdn)
        DtSev.Columns.Add(ColNameMsisdn)
        DtSev.Columns.Add(ColPrice)


        DtGabung.Columns.Add(ColNmProd2)
        DtGabung.Columns.Add(ColKdProd2)
        DtGabung.Columns.Add(ColJnsProd)

        DtProductPrc.Columns.Add(ColProduct)
        DtProductPrc.Columns.Add(ColTgl)
        DtProductPrc.Columns.Add(ColNewPrice)

        DtSetItemsev.Columns.Add(ColProduct2)
        DtSetItemsev.Columns.Add(Colname)

        DtMsisdn.Columns.Add(ColMsisdn)
        DtMsisdn.Columns.Add(ColNameMsisdn2)

        'Slit Region
        DtRegion.Columns.Add(ColRegion)


        'Slit Supplier Cabang Category
        DtSupplierCab.Columns.Add(ColCabang)
        DtSupplierCab.Columns.Add(ColKode)

        ' The "ALL" row goes in before any region codes are read, so it always appears first in
        ' the region combo.
        Dim DtRowRegion As DataRow
        DtRowRegion = DtRegion.NewRow
        DtRowRegion.Item(0) = "ALL"
        DtRegion.Rows.Add(DtRowRegion)


        Dim ConToko As New MySql.Data.MySqlClient.MySqlConnection
        ConToko = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        ' Counts the branches the user's group can access. More than one branch makes the branch
        ' selector visible at the end of the load.
        Dim ada As Int16 = 0
        Dim year As Int32 = Now.Year
        Dim yearu As Int32 = year - 1

        'Slit TRans
        Dim DSLapInventory As New DSLapInventory


        Try
            'Slit Period Bulan
            ConToko.Open()

            ' Returns at most one row, the open or closed period with the latest start date for
            ' the current branch. That row becomes the default selection and date range.
            mySQL = "select `year`,`month`,`date_from`,`date_to` from `master_periode` where branch=@branch and (Status='O' or Status='C')  order by `date_from` desc limit 1"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, ConToko)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim Mydatareader As MySql.Data.MySqlClient.MySqlDataReader
            Mydatareader = myCommand.ExecuteReader
            Do While Mydatareader.Read = True
                Dim NoUrutPeriod As Integer = IIf(IsDBNull(Mydatareader.GetInt16("month")) = True, 0, Mydatareader.GetInt16("month"))
                Dim NoPeriod2 As Integer = IIf(IsDBNull(Mydatareader.GetInt16("year")) = True, 0, Mydatareader.GetInt16("year"))

                Dim DtRowPeriod As DataRow
                DtRowPeriod = DtPeriod.NewRow
                ' The month name is cut from a string of 9-character slots. For month 3 the start
                ' is 9*(3-1)+1 = 19, and the 9 characters taken are "Maret    ". The year comes
                ' first, for example "2024  Maret    ".
                DtRowPeriod.Item(0) = NoPeriod2 & "  " & Mid("Januari  Februari Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember ", 9 * (NoUrutPeriod - 1) + 1, 9)
                DtRowPeriod.Item(1) = Mydatareader.GetDateTime("date_from")
                DtRowPeriod.Item(2) = Mydatareader.GetDateTime("date_to")
                DtRowPeriod.Item(3) = NoUrutPeriod
                DtPeriod.Rows.Add(DtRowPeriod)

                ' Selects the loaded period and copies its date range into the two pickers, so the
                ' report opens on the latest period.
                CboPeriod.Text = CStr(DtRowPeriod.Item(0))

                DTPTgl1.Value = CDate(DtRowPeriod.Item(1))
                DTPTgl2.Value = CDate(DtRowPeriod.Item(2))
            Loop
            Mydatareader.Close()

            ' Grouping by branch gives one row per branch, even if the group-branch table lists a
            ' branch more than once.
            mySQL = "select b.`name`, a.`branch` from `master_group_branch` a,`master_branch` b where a.`branch`=b.`code` and a.`group`=@grp group by a.`branch` order by a.`branch`"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, ConToko)
            myCommand.Parameters.AddWithValue("@grp", strgrp)
            Mydatareader = myCommand.ExecuteReader
            Do While Mydatareader.Read = True


                Dim Str As String
                Dim Str1 As String

                Str = IIf(IsDBNull(Mydatareader.Item("branch")) = True, "", Mydatareader.Item("branch"))
                Str1 = IIf(IsDBNull(Mydatareader.Item("name")) = True, "", Mydatareader.Item("name"))

                Dim DtRow As DataRow
                DtRow = DtBra.NewRow
                DtRow.Item(0) = Str1
                DtRow.Item(1) = Str
                DtBra.Rows.Add(DtRow)

                ada = ada + 1


            Loop
            Mydatareader.Close()

            mySQL = "select code from `master_region` "
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, ConToko)
            Mydatareader = myCommand.ExecuteReader
            Do While Mydatareader.Read = True

                Dim DtRowRegion1 As DataRow
                DtRowRegion1 = DtRegion.NewRow
                DtRowRegion1.Item(0) = IIf(IsDBNull(Mydatareader.Item("code")) = True, "", Mydatareader.Item("code"))
                DtRegion.Rows.Add(DtRowRegion1)


            Loop
            Mydatareader.Close()


            mySQL = "select `name` from `master_company`  where `code`=@code "
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, ConToko)
            myCommand.Parameters.AddWithValue("@code", strocom)
            Mydatareader = myCommand.ExecuteReader
            Do While Mydatareader.Read = True



                ' Leaves the company name in a shared variable. If no company matches strocom, the
                ' previous value stays.
                strcompany = IIf(IsDBNull(Mydatareader.Item("name")) = True, "", Mydatareader.Item("name"))

            Loop
            Mydatareader.Close()

            mySQL = "select `kode_category_supplier_cabang` from `master_setup` where `branch`=@branch "
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, ConToko)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Mydatareader = myCommand.ExecuteReader
            Do While Mydatareader.Read = True
                ' Only the last row read is kept. If the branch has no setup row, strbracat keeps
                ' its earlier value.
                strbracat = IIf(IsDBNull(Mydatareader.Item("kode_category_supplier_cabang")) = True, "", Mydatareader.Item("kode_category_supplier_cabang"))
            Loop
            Mydatareader.Close()

            'Slit Produk Tunggal
            mySQL = "SELECT `desc`,`product` FROM `master_product` order by `desc`"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, ConToko)
            Mydatareader = myCommand.ExecuteReader
            Do While Mydatareader.Read = True
                Dim Seq1 As String = IIf(IsDBNull(Mydatareader.Item("desc")) = True, "", Mydatareader.Item("desc"))
                Dim Seq2 As String = IIf(IsDBNull(Mydatareader.Item("product")) = True, "", Mydatareader.Item("product"))


                Dim DtRow1 As DataRow
                DtRow1 = DtProduct.NewRow
                DtRow1.Item(0) = Seq2
                DtRow1.Item(1) = Seq1
                ' The price column starts at 0 for every product. Nothing in this method fills it.
                DtRow1.Item(2) = 0
                DtProduct.Rows.Add(DtRow1)

            Loop
            Mydatareader.Close()

            'Slit Produk Tunggal
            mySQL = "SELECT `product`,`date`,`hrg_modal` FROM `master_product_modal_detail` where `branch`=@branch order by `product`,`date`"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, ConToko)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Mydatareader = myCommand.ExecuteReader
            Do While Mydatareader.Read = True

                Dim Seq1 As String = IIf(IsDBNull(Mydatareader.Item("product")) = True, "", Mydatareader.Item("product"))
                ' A null cost becomes 0. The date is read with no null check.
                Dim Seq5 As Decimal = If(IsDBNull(Mydatareader.Item("hrg_modal")) = True, 0D, Mydatareader.GetDecimal("hrg_modal"))
                Dim Seq4 As Date = Mydatareader.GetDateTime("date")

                Dim TglSeq2 = ""
                Try
                    ' The date is stored as yyyyMMdd text in an untyped column. Ordering those
                    ' strings gives the same order as ordering the dates. If formatting fails, the
                    ' value is left empty.
                    TglSeq2 = Seq4.ToString("yyyyMMdd")
                Catch ex As Exception
                End Try

                Dim DtRow1 As DataRow
                DtRow1 = DtProductPrc.NewRow
                DtRow1.Item(0) = Seq1
                DtRow1.Item(1) = TglSeq2
                DtRow1.Item(2) = Seq5
                DtProductPrc.Rows.Add(DtRow1)

            Loop
            Mydatareader.Close()

            'Slit Produk Tree dan Region
            Dim nomor As Int16 = 0
            Dim urut As Int32 = 0
            Dim Nm As String = ""
            Dim Nmlm As String = ""
            ' Group-0 tree rows come sorted by name and then line. A row with an empty product
            ' marks the start of a named block.
            mySQL = "SELECT `name`,`product` FROM  `master_product_tree` where `branch`=@branch and `group`=0 order by `name`,`line`"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, ConToko)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Mydatareader = myCommand.ExecuteReader
            Do While Mydatareader.Read = True

                nomor = nomor + 1

                Nm = IIf(IsDBNull(Mydatareader.Item("name")) = True, "", Mydatareader.Item("name"))
                Dim Seq3 As String = IIf(IsDBNull(Mydatareader.Item("product")) = True, "", Mydatareader.Item("product"))
                Dim Seq2 As String = ""

                ' Trimmed linear match against DtProduct. A product with no match gets an empty
                ' description.
                If Seq3 <> "" Then
                    For Each DR1 As DataRow In DtProduct.Rows
                        If Seq3.Trim = DR1.Item(0).ToString.Trim Then
                            Seq2 = DR1.Item(1)
                            Exit For
                        End If
                    Next
                End If
                ' When a new block header arrives after at least one earlier row, the previous
                ' block is closed with a "TTL" row and a blank spacer. For example, the rows
                ' (A,""),(A,P1),(B,""),(B,P2) give: A, A/P1, TTL A, blank, B, B/P2, and then TTL B
                ' from the step after the loop.
                If Seq3 = "" And nomor > 1 Then
                    Dim DtRow2 As DataRow
                    DtRow2 = DtSetItem.NewRow
                    DtRow2.Item(0) = Nmlm
                    DtRow2.Item(1) = ""
                    DtRow2.Item(2) = "TTL " & Nmlm
                    DtSetItem.Rows.Add(DtRow2)

                    Dim DtRow3 As DataRow
                    DtRow3 = DtSetItem.NewRow
                    DtRow3.Item(0) = ""
                    DtRow3.Item(1) = ""
                    DtRow3.Item(2) = ""
                    DtSetItem.Rows.Add(DtRow3)
                End If


                Dim DtRow1 As DataRow
                DtRow1 = DtSetItem.NewRow
                DtRow1.Item(0) = Nm
                DtRow1.Item(1) = Seq3
                DtRow1.Item(2) = Seq2
                DtSetItem.Rows.Add(DtRow1)

                ' Remembers the current name, so the next header can label the total row of the
                ' block that just ended.
                Nmlm = Nm

            Loop
            Mydatareader.Close()

            ' Closes the last block, which has no following header to trigger its total. The check
            ' skips this when nothing was read or the last name is blank.
            If DtSetItem.Rows.Count > 0 And Nm.Trim <> "" Then
                Dim DtRow2 As DataRow
                DtRow2 = DtSetItem.NewRow
                DtRow2.Item(0) = Nm
                DtRow2.Item(1) = ""
                DtRow2.Item(2) = "TTL " & Nm
                DtSetItem.Rows.Add(DtRow2)
            End If
            'Slit Produk Tree Supervisor
            DtSetItemsev.Rows.Clear()
            mySQL = "SELECT `product` FROM  `master_product_tree` where `branch`=@branch and `group`=1 order by `line`"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, ConToko)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Mydatareader = myCommand.ExecuteReader
            Nm = ""
            Nmlm = ""
            Do While Mydatareader.Read = True

                nomor = nomor + 1

                Dim Seq3 As String = IIf(IsDBNull(Mydatareader.Item("product")) = True, "", Mydatareader.Item("product"))

                Dim Seq2 As String = ""

                If Seq3 <> "" Then
                    For Each DR1 As DataRow In DtProduct.Rows
                        If Seq3.Trim = DR1.Item(0).ToString.Trim Then
                            Seq2 = DR1.Item(1)
                            Exit For
                        End If
                    Next
                End If

                Dim DtRow2 As DataRow
                DtRow2 = DtSetItemsev.NewRow
                DtRow2.Item(0) = Seq3
                DtRow2.Item(1) = Seq2
                DtSetItemsev.Rows.Add(DtRow2)


            Loop
            Mydatareader.Close()
            'Slit MSISDN

            DtMsisdn.Rows.Clear()
            mySQL = "SELECT `msisdn`,`name` FROM  `master_sev_tld` where `branch`=@branch "
            ' UNION, unlike UNION ALL, removes duplicate msisdn/name pairs across the three
            ' tables. Only rows whose jenis is '1' come from the sd and rs tables.
            mySQL = mySQL & " UNION SELECT `msisdn`,`name` FROM  `master_sev_sd` where `branch`=@branch and `jenis`='1' "
            mySQL = mySQL & " UNION SELECT `msisdn`,`name` FROM  `master_sev_rs` where `branch`=@branch and `jenis`='1' "


            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, ConToko)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Mydatareader = myCommand.ExecuteReader
            Do While Mydatareader.Read = True
                nomor = nomor + 1

                Dim DtRow2 As DataRow
                DtRow2 = DtMsisdn.NewRow
                DtRow2.Item(0) = IIf(IsDBNull(Mydatareader.Item("msisdn")) = True, "", Mydatareader.Item("msisdn"))
                DtRow2.Item(1) = IIf(IsDBNull(Mydatareader.Item("name")) = True, "", Mydatareader.Item("name"))

                DtMsisdn.Rows.Add(DtRow2)


            Loop
            Mydatareader.Close()

            ' Slit Supplier Cabang Category
            mySQL = "SELECT `kode_category_supplier_cabang` FROM  `master_setup` where `branch`=@branch "
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, ConToko)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Mydatareader = myCommand.ExecuteReader
            Do While Mydatareader.Read = True
                strkdsuppliercab = IIf(IsDBNull(Mydatareader.Item("kode_category_supplier_cabang")) = True, "", Mydatareader.Item("kode_category_supplier_cabang"))
            Loop
            Mydatareader.Close()


            ' Reads the setup for every branch to fill DtSupplierCab. It also sets
            ' strkdsuppliercab again from the row whose trimmed branch equals the current one.
            ' When such a row exists, it overrides the value from the previous query.
            mySQL = "SELECT branch,`kode_category_supplier_cabang` FROM  `master_setup` "
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, ConToko)
            Mydatareader = myCommand.ExecuteReader
            Do While Mydatareader.Read = True
                If Mydatareader.Item("branch").ToString.Trim = strgbra.Trim Then strkdsuppliercab = IIf(IsDBNull(Mydatareader.Item("kode_category_supplier_cabang")) = True, "", Mydatareader.Item("kode_category_supplier_cabang"))

                Dim DtRow5 As DataRow
                DtRow5 = DtSupplierCab.NewRow
                DtRow5.Item(0) = IIf(IsDBNull(Mydatareader.Item("branch")) = True, "", Mydatareader.Item("branch"))
                DtRow5.Item(1) = IIf(IsDBNull(Mydatareader.Item("kode_category_supplier_cabang")) = True, "", Mydatareader.Item("kode_category_supplier_cabang"))
                DtSupplierCab.Rows.Add(DtRow5)
            Loop
            Mydatareader.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' The connection is closed outside the Try, so it is closed whether or not a query failed.
        ConToko.Close()


        CboBra.DataSource = DtBra
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40

        CboPeriod.DataSource = DtPeriod
        CboPeriod.DisplayLayout.Bands(0).Columns(0).Width = 100
        CboPeriod.DisplayLayout.Bands(0).Columns(1).Width = 80
        CboPeriod.DisplayLayout.Bands(0).Columns(2).Width = 80
        ' The fourth column holds the month number. It stays in the row but is hidden from the
        ' dropdown.
        CboPeriod.DisplayLayout.Bands(0).Columns(3).Hidden = True
        CboProduk.DataSource = DtGabung
        ' The product combo's first column is shown as sorted ascending. Its third column is
        ' hidden.
        CboProduk.DisplayLayout.Bands(0).Columns(0).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        CboProduk.DisplayLayout.Bands(0).Columns(0).Width = 150
        CboProduk.DisplayLayout.Bands(0).Columns(1).Width = 100
        CboProduk.DisplayLayout.Bands(0).Columns(2).Hidden = True

        CBoRegion.DataSource = DtRegion
        CBoRegion.DisplayLayout.Bands(0).Columns(0).Width = 100
        'Slit Focus dan Pencarian Cabang
        Dim a As Int32
        ' Finds the current branch by trimmed code and shows its name. If the code is not in the
        ' list, the combo text is left unchanged.
        For a = 0 To DtBra.Rows.Count - 1


            If strgbra.Trim = DtBra.Rows(a).Item(1).ToString.Trim Then
                CboBra.Text = CStr(DtBra.Rows(a).Item(0))
                Exit For
            End If
        Next
        ' The branch selector and its label appear only when the group reaches more than one
        ' branch. RBtn5 is shown in that case, but this branch never hides it.
        If ada > 1 Then
            CboBra.Visible = True
            Label1.Visible = True
            RBtn5.Visible = True
        Else
            CboBra.Visible = False
            Label1.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Reloads only the cost-price table, with the same query and row layout used during load. It
    ''' opens a connection of its own and closes it when done.
    ''' </summary>
    Sub PModal()
        Dim ConToko As New MySql.Data.MySqlClient.MySqlConnection
        ConToko = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        ' Clearing the table first means repeated calls replace the rows instead of adding
        ' duplicates. If the query then fails, the table stays empty.
        DtProductPrc.Rows.Clear()


        Try
            ConToko.Open()

            'Slit Produk Tunggal
            mySQL = "SELECT `product`,`date`,`hrg_modal` FROM `master_product_modal_detail` where `branch`=@branch order by `product`,`date`"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, ConToko)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim Mydatareader As MySql.Data.MySqlClient.MySqlDataReader
            Mydatareader = myCommand.ExecuteReader
            Do While Mydatareader.Read = True

                Dim Seq4 As Date = Mydatareader.GetDateTime("date")

                Dim TglSeq2 = ""
                Try
                    ' Uses the same yyyyMMdd text form as the load step, so rows from both fills
                    ' sort and compare the same way.
                    TglSeq2 = Seq4.ToString("yyyyMMdd")
                Catch ex As Exception
                End Try


                Dim DtRow14 As DataRow
                DtRow14 = DtProductPrc.NewRow
                DtRow14.Item(0) = IIf(IsDBNull(Mydatareader.Item("product")) = True, "", Mydatareader.Item("product"))
                DtRow14.Item(1) = TglSeq2
                DtRow14.Item(2) = If(IsDBNull(Mydatareader.Item("hrg_modal")) = True, 0D, Mydatareader.GetDecimal("hrg_modal"))


                DtProductPrc.Rows.Add(DtRow14)

            Loop
            Mydatareader.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ConToko.Close()
    End Sub
    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' A height of exactly 30 means the panel is collapsed, and a click expands it to 122. Any
        ' other height collapses it.
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 122
            Lblmin.Text = "-"
            ' The report viewer's top padding follows the panel height (130 for 122, 44 for 30),
            ' so the report stays visible below the panel in both states.
            CRptV.DockPadding.Top = 130
        Else
            Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub

    ''' <summary>
    ''' The branch and start date move focus on at Enter; the end date moves on at any key release.
    ''' The chain runs branch, start date, end date, then preview.
    ''' </summary>
    Private Sub CboBra_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then DTPTgl1.Focus()
    End Sub

    Private Sub DTPTgl1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl1.KeyUp
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then DTPTgl2.Focus()
    End Sub

    Private Sub DTPTgl2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl2.KeyUp
        BtnPreview.Focus()
    End Sub


    ''' <summary>
    ''' Closes only this child form. The parent form stays open.
    ''' </summary>
    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub
End Class
