' Builds the pick-lists behind the invoice form. FBrw takes a lookup kind and a starting text,
' loads matching rows from MySQL for the current branch (strgbra), and shows them in a modal
' browse grid with the first prefix match preselected. After the dialog closes, a non-empty mybrw1
' becomes the return value. The two detail kinds also re-read the chosen line and write it into
' the active row of GridInv. The shared fields mybrw1 to mybrw4 and mybrwcol1 to mybrwcol3 are
' cleared at the start of every call and read back after the dialog, so their values only have
' meaning within one call.
Imports MySql.Data.MySqlClient
Imports System.Data
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinEditors
Imports System.Windows.Forms
Imports Infragistics.Shared
Imports System.ComponentModel
Imports System.Security.Cryptography
Imports System.Net.Mail
Imports System.Drawing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Documents.Excel

Partial Public Class FrmInv
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns myvar2, replaced by mybrw1 when the lookup named by myvar1 ends with a non-empty
    ''' pick. An unknown kind, a dialog closed without a pick, and the view-only kinds "stok" and
    ''' "stoksev" all give back myvar2 as passed in. Each branch builds its own connection, query
    ''' and browse form, and ShowDialog blocks until the user closes the list.
    ''' </summary>
    Public Function FBrw(ByVal myvar1 As [String], ByVal myvar2 As [String]) As [String]
        ' Clearing the result fields first means a value left over from an earlier lookup can
        ' never be mistaken for this call's pick; every test of mybrw1 after a dialog relies on
        ' this reset.
        mybrw1 = ""
        mybrw2 = ""
        mybrw3 = ""
        mybrw4 = ""
        ' The column markers stay blank unless a branch sets them below; only the product,
        ' batch/location and detail branches set them before opening their dialog.
        mybrwcol1 = ""
        mybrwcol2 = ""
        mybrwcol3 = ""

        Dim DS1 As DataSet
        Dim StrSql As String = ""
        DS1 = New DataSet()

        ' LCase makes the branch choice case-insensitive, so "Produk" and "produk" take the same
        ' path; a kind not listed here skips every branch and falls through to the return.
        Select Case LCase(myvar1)
            Case "trno"
                ' The invoice-number lookup uses a separate browse form, told which transaction
                ' list to show through strtransaksi; no query is built in this method for it.
                Dim frmbrowse1 As FrmBrowse1
                frmbrowse1 = New FrmBrowse1
                frmbrowse1.strtransaksi = "inv"
                frmbrowse1.ShowDialog()
                frmbrowse1.Dispose()
                ' Only a non-empty mybrw1 replaces the caller's text; when nothing was picked it
                ' is still blank from the reset at the top.
                If Not mybrw1 = "" Then
                    myvar2 = mybrw1
                End If
            ' An alternative invoice list built here with the generic browse form; it is reached
            ' only when the caller passes this exact kind.
            Case "trnoxxx"
                Dim column As Short
                Dim frmbrowse As FrmBrowse
                frmbrowse = New FrmBrowse
                '*** Set Connection untuk Data Grid  **********************************
                Dim MyConn1 As MySqlConnection
                Dim myAdapter As MySqlDataAdapter
                MyConn1 = New MySqlConnection()
                ' F_con supplies the connection. The adapter's Fill opens and closes a closed
                ' connection by itself, so no explicit Open is needed for the grid data.
                MyConn1 = F_con(Strsvr, strusr, strpass, StrdbMain)

                '*** Set SQL Command untuk menampilkan Designation di  Data Grid
                StrSql = "select distinct a.`trno`,a.`trdate`,a.`type_cust`,a.`cd_cust`,b.`name`,a.`Remarks`" & _
                         " from `trhinvfa` a, `master_sales` b" & _
                         " where a.`cd_sales`=b.`code` and a.`branch`=b.`branch` and a.`branch`=@branch" & _
                         " order by a.`trno`"

                ' The join on both sales code and branch keeps salesmen of other branches out of
                ' the names. DISTINCT drops duplicate header rows, and rows come back ordered by
                ' invoice number.
                myAdapter = New MySqlDataAdapter(StrSql, MyConn1)
                ' The branch goes in as a parameter value, not as text spliced into the SQL, so
                ' the filter always compares against strgbra exactly.
                myAdapter.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
                Dim col As DataColumn = New DataColumn()

                ' Fill creates MyTable in DS1 with one column per selected field in SELECT order;
                ' the renaming loop and every cell index used later depend on that order.
                myAdapter.Fill(DS1, "MyTable")
                ' column starts at 0, the default for a Short, and advances in step with the loop,
                ' so each DataColumn is renamed by its own position. A name not listed in the Case
                ' keeps its database name.
                For Each col In DS1.Tables("MyTable").Columns
                    Dim myStr As String
                    myStr = col.ColumnName
                    Select Case col.ColumnName
                        Case "trno"
                            myStr = "No. Invoice"
                        Case "trdate"
                            myStr = "Tgl Invoice"
                        Case "name"
                            myStr = "Salesman"
                        Case "cd_cust"
                            myStr = "Pelanggan"
                        Case "remarks"
                            myStr = "Keterangan"
                    End Select
                    DS1.Tables("MyTable").Columns(column).ColumnName = myStr
                    column = column + 1
                Next

                ' Set Caption Data Grid 
                frmbrowse.DtGrid.Text = "Daftar No. Invoice"
                frmbrowse.DtGrid.DataSource = DS1
                frmbrowse.DtGrid.DataMember = "MyTable"
                frmbrowse.Name = "frmBrowse"
                Dim row As UltraGridRow
                Dim column1 As Integer = 0
                ' Cell 2 holds the customer-type code and decides which table turns the code in
                ' cell 3 into a display name: 1 uses branches, 2 suppliers, 3 customers. Any other
                ' type, or a code with no match, leaves the raw code showing.
                For Each row In frmbrowse.DtGrid.Rows
                    Dim mystr As String
                    mystr = row.Cells(2).Text.Trim
                    Select Case mystr
                        Case "1" 'Cabang
                            For z As Integer = 0 To DtBbra.Rows.Count - 1
                                ' These tables are matched on their first column and show their
                                ' second; the first match ends the search.
                                If row.Cells(3).Text.Trim = DtBbra.Rows(z).Item(0).ToString.Trim Then
                                    row.Cells(3).Value = DtBbra.Rows(z).Item(1)
                                    Exit For
                                End If
                            Next
                        Case "2" 'Supplier
                            For z As Integer = 0 To DtBSup.Rows.Count - 1
                                If row.Cells(3).Text.Trim = DtBSup.Rows(z).Item(0).ToString.Trim Then
                                    row.Cells(3).Value = DtBSup.Rows(z).Item(1)
                                    Exit For
                                End If
                            Next
                        Case "3"    'Customer
                            For z As Integer = 0 To DtBCus.Rows.Count - 1
                                If row.Cells(3).Text.Trim = DtBCus.Rows(z).Item(0).ToString.Trim Then
                                    row.Cells(3).Value = DtBCus.Rows(z).Item(1)
                                    Exit For
                                End If
                            Next
                    End Select
                    ' column1 counts rows from 1, so rows 1, 3, 5 and so on get the khaki shading
                    ' and even rows keep the default background.
                    column1 += 1
                    If column1 Mod 2 = 1 Then
                        row.CellAppearance.BackColor = Color.Khaki
                        row.CellAppearance.BackColor2 = Color.White
                        row.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                Next
                ' Column 0 is the invoice number, shown bold and green. Column 2, the type code,
                ' is hidden once it has served the name lookup above.
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(2).Hidden = True
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 150
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(4).Width = 150
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(5).Width = 200
                ' A blank starting text preselects nothing. Otherwise the first row whose column 0
                ' begins with the trimmed text, ignoring case, becomes active. With myvar2 " ab"
                ' and rows "XAB1" and "AB002", "ab" is compared with Left("ab002", 2) and the
                ' second row is chosen. The cell text itself is not trimmed.
                If Not myvar2.Trim = "" Then
                    For Each SelectedRow In frmbrowse.DtGrid.Rows
                        If myvar2.Trim.ToLower = Strings.Left(SelectedRow.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            SelectedRow.Activated = True
                            Exit For
                        End If
                    Next
                End If
                frmbrowse.ShowDialog()
                If Not mybrw1 = "" Then
                    myvar2 = mybrw1
                End If
                frmbrowse.Dispose()

            ' Product lookup. The list shows the name first and the code second, so the starting
            ' text is matched against product names, not codes.
            Case "produk"
                ' The marker is set before the dialog for this list and is not read again in this
                ' method.
                mybrwcol1 = "1"
                Dim column As Short
                Dim frmbrowse As FrmBrowse
                frmbrowse = New FrmBrowse
                '*** Set Connection untuk Data Grid  **********************************
                Dim MyConn1 As MySqlConnection
                Dim myAdapter As MySqlDataAdapter
                MyConn1 = New MySqlConnection()
                MyConn1 = F_con(Strsvr, strusr, strpass, StrdbMain)
                '*** Set SQL Command untuk menampilkan Designation di  Data Grid
                StrSql = "select distinct `desc`,`product` from `master_product` "

                ' The active tab narrows the list. Tab 0 leaves out category 3, tab 2 shows only
                ' category 3, and any other tab lists every product. Only one index is active, so
                ' at most one WHERE clause is added.
                If TabCtl.ActiveTab.Index = 0 Then
                    StrSql = StrSql & " WHERE `category`<>3"
                End If

                If TabCtl.ActiveTab.Index = 2 Then
                    StrSql = StrSql & " WHERE `category`=3"
                End If

                ' ORDER BY is appended last so that it follows whichever WHERE clause was added.
                StrSql = StrSql & " order by `desc`"

                myAdapter = New MySqlDataAdapter(StrSql, MyConn1)
                Dim col As DataColumn = New DataColumn()

                myAdapter.Fill(DS1, "MyTable")
                For Each col In DS1.Tables("MyTable").Columns
                    Dim myStr As String
                    myStr = col.ColumnName
                    Select Case col.ColumnName
                        Case "product"
                            myStr = "Kode Produk"
                        Case "desc"
                            myStr = "Nama Produk"
                    End Select
                    DS1.Tables("MyTable").Columns(column).ColumnName = myStr
                    column = column + 1
                Next

                ' Set Caption Data Grid 
                frmbrowse.DtGrid.Text = "Daftar Produk"
                frmbrowse.DtGrid.DataSource = DS1
                frmbrowse.DtGrid.DataMember = "MyTable"
                frmbrowse.Name = "frmBrowse"
                ' Column 0 (name) is widened to 300 and column 1 (code) to 100, matching the
                ' SELECT order desc, product.
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 300
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 100

                Dim rowz As UltraGridRow
                Dim column1 As Integer = 0
                For Each rowz In frmbrowse.DtGrid.Rows
                    column1 += 1
                    If column1 Mod 2 = 1 Then
                        rowz.CellAppearance.BackColor = Color.Khaki
                        rowz.CellAppearance.BackColor2 = Color.White
                        rowz.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                Next
                ' The same prefix preselection as in the invoice list, here against product names
                ' in column 0.
                If Not myvar2.Trim = "" Then
                    For Each SelectedRow In frmbrowse.DtGrid.Rows
                        If myvar2.Trim.ToLower = Strings.Left(SelectedRow.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            SelectedRow.Activated = True
                            Exit For
                        End If
                    Next
                End If
                frmbrowse.ShowDialog()
                frmbrowse.Dispose()
                ' Disposing the dialog first does not lose the pick, because the value is read
                ' from mybrw1 and not from the form.
                If Not mybrw1 = "" Then
                    myvar2 = mybrw1
                End If
            ' The batch and location lookups share one branch. Only the column order, sort and
            ' widths differ, so the first column, which the prefix search uses, is colli for
            ' "colli" and location for "lokasi".
            Case "colli", "lokasi"
                ' Two markers are set because this list has both batch and location columns; like
                ' the others, they are cleared again on the next call.
                mybrwcol1 = "1"
                mybrwcol2 = "2"
                Dim column As Short
                Dim frmbrowse As FrmBrowse
                frmbrowse = New FrmBrowse
                '*** Set Connection untuk Data Grid  **********************************
                Dim MyConn1 As MySqlConnection
                Dim myAdapter As MySqlDataAdapter
                MyConn1 = New MySqlConnection()
                MyConn1 = F_con(Strsvr, strusr, strpass, StrdbMain)
                '*** Set SQL Command untuk menampilkan Designation di  Data Grid
                Select Case LCase(myvar1)
                    Case "colli"
                        ' Only stock rows of this branch for the product on the active invoice
                        ' line with a positive quantity are listed; zero or negative stock never
                        ' appears.
                        StrSql = "select distinct `colli`,`location`,`qty`" & _
                                " from `master_stock_detail`" & _
                                " where `branch`=@branch and `product`=@product and `qty`>0"
                        StrSql = StrSql & " order by `colli`,`location`"

                    Case "lokasi"
                        StrSql = "select distinct `location`,`colli`,`qty`" & _
                                " from `master_stock_detail`" & _
                                " where `branch`=@branch and `product`=@product and `qty`>0"
                        StrSql = StrSql & " order by `location`,`colli`"

                End Select

                myAdapter = New MySqlDataAdapter(StrSql, MyConn1)
                myAdapter.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
                ' The product code comes from cell 10 of the active GridInv row, the same cell the
                ' detail lookups fill. This requires a row to be active before the lookup is
                ' opened.
                myAdapter.SelectCommand.Parameters.AddWithValue("@product", GridInv.ActiveRow.Cells(10).Value)
                Dim col As DataColumn = New DataColumn()

                myAdapter.Fill(DS1, "MyTable")
                For Each col In DS1.Tables("MyTable").Columns
                    Dim myStr As String
                    myStr = col.ColumnName
                    Select Case col.ColumnName
                        Case "colli"
                            myStr = "Batch/Colli"
                        Case "location"
                            myStr = "Lokasi"
                        Case "qty"
                            myStr = "Jumlah Stok"
                    End Select
                    DS1.Tables("MyTable").Columns(column).ColumnName = myStr
                    column = column + 1
                Next

                ' Set Caption Data Grid 
                frmbrowse.DtGrid.Text = "Daftar Stok Barang"
                frmbrowse.DtGrid.DataSource = DS1
                frmbrowse.DtGrid.DataMember = "MyTable"
                frmbrowse.Name = "frmBrowse"
                ' Widths follow the column order chosen above, so the wide 300 column is always
                ' the one shown first for colli and second for lokasi.
                Select Case LCase(myvar1)
                    Case "colli"
                        frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 300
                        frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 100
                    Case "lokasi"
                        frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 100
                        frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 300
                End Select

                ' Column 2 is the stock quantity. IncludeBoth shows literals and prompt
                ' characters, and {LOC} uses the current culture's separators with two decimals,
                ' so 1234.5 shows as 1,234.50 under comma grouping.
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(2).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 150
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(2).MaskInput = "{LOC} n,nnn,nnn,nnn,nnn.nn"

                Dim rowz As UltraGridRow
                Dim column1 As Integer = 0
                For Each rowz In frmbrowse.DtGrid.Rows
                    column1 += 1
                    If column1 Mod 2 = 1 Then
                        rowz.CellAppearance.BackColor = Color.Khaki
                        rowz.CellAppearance.BackColor2 = Color.White
                        rowz.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                Next

                If Not myvar2.Trim = "" Then
                    For Each SelectedRow In frmbrowse.DtGrid.Rows
                        If myvar2.Trim.ToLower = Strings.Left(SelectedRow.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            SelectedRow.Activated = True
                            Exit For
                        End If
                    Next
                End If
                frmbrowse.ShowDialog()
                frmbrowse.Dispose()
                ' A non-empty pick replaces the caller's text; otherwise myvar2 returns unchanged.
                If Not mybrw1 = "" Then
                    myvar2 = mybrw1
                End If
            ' The all-stock view joins stock detail to product names and lists every batch and
            ' location with positive stock in the branch. It is view-only: mybrw1 is never copied
            ' back here.
            Case "stok"
                Dim frmbrowse As FrmBrowse
                frmbrowse = New FrmBrowse
                '*** Set Connection untuk Data Grid  **********************************
                Dim MyConn1 As MySqlConnection
                Dim myAdapter As MySqlDataAdapter
                MyConn1 = New MySqlConnection()
                MyConn1 = F_con(Strsvr, strusr, strpass, StrdbMain)
                '*** Set SQL Command untuk menampilkan Designation di  Data Grid
                StrSql = "select distinct b.`desc`,a.`colli`,a.`location`,a.`qty`" & _
                        " from `master_stock_detail` a, `master_product` b" & _
                        " where a.`product`=b.`product` and a.`branch`=@branch and a.`qty`>0"
                StrSql = StrSql & " order by b.`desc`,a.`colli`,a.`location`"

                myAdapter = New MySqlDataAdapter(StrSql, MyConn1)
                myAdapter.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
                Dim col As DataColumn = New DataColumn()

                ' The counter is declared after the adapter here but still starts at 0 before the
                ' renaming loop runs.
                Dim column As Short
                myAdapter.Fill(DS1, "MyTable")
                For Each col In DS1.Tables("MyTable").Columns
                    Dim myStr As String
                    myStr = col.ColumnName
                    Select Case col.ColumnName
                        Case "desc"
                            myStr = "Produk"
                        Case "colli"
                            myStr = "Batch/Colli"
                        Case "location"
                            myStr = "Lokasi"
                        Case "qty"
                            myStr = "Jumlah Stok"
                    End Select
                    DS1.Tables("MyTable").Columns(column).ColumnName = myStr
                    column = column + 1
                Next

                ' Set Caption Data Grid 
                frmbrowse.DtGrid.Text = "Daftar Stok Semua Barang"
                frmbrowse.DtGrid.DataSource = DS1
                frmbrowse.DtGrid.DataMember = "MyTable"
                frmbrowse.Name = "frmBrowse"
                ' The quantity is column 3 here, after product, batch and location, so the mask
                ' and width target index 3 rather than 2.
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 300
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 100
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(3).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 150
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(3).MaskInput = "{LOC} n,nnn,nnn,nnn,nnn.nn"

                Dim rowz As UltraGridRow
                Dim column1 As Integer = 0
                For Each rowz In frmbrowse.DtGrid.Rows
                    column1 += 1
                    If column1 Mod 2 = 1 Then
                        rowz.CellAppearance.BackColor = Color.Khaki
                        rowz.CellAppearance.BackColor2 = Color.White
                        rowz.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                Next

                ' Preselection matches against the product name in column 0.
                If Not myvar2.Trim = "" Then
                    For Each SelectedRow In frmbrowse.DtGrid.Rows
                        If myvar2.Trim.ToLower = Strings.Left(SelectedRow.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            SelectedRow.Activated = True
                            Exit For
                        End If
                    Next
                End If
                frmbrowse.ShowDialog()
                frmbrowse.Dispose()
            ' Like the all-stock view, but read from the second stock detail table keyed by
            ' msisdn. It is also view-only, so the method returns myvar2 unchanged.
            Case "stoksev"
                Dim frmbrowse As FrmBrowse
                frmbrowse = New FrmBrowse
                '*** Set Connection untuk Data Grid  **********************************
                Dim MyConn1 As MySqlConnection
                Dim myAdapter As MySqlDataAdapter
                MyConn1 = New MySqlConnection()
                MyConn1 = F_con(Strsvr, strusr, strpass, StrdbMain)

                '*** Set SQL Command untuk menampilkan Designation di  Data Grid
                StrSql = "select distinct b.`desc`,a.`msisdn`,a.`qty`" & _
                        " from `master_stock_detail1` a, `master_product` b" & _
                        " where a.`product`=b.`product` and a.`branch`=@branch and a.`qty`>0"
                ' Sorting by name and then msisdn keeps each product's numbers together.
                StrSql = StrSql & " order by b.`desc`,a.`msisdn`"

                myAdapter = New MySqlDataAdapter(StrSql, MyConn1)
                myAdapter.SelectCommand.Parameters.AddWithValue("@branch", strgbra)


                Dim col As DataColumn = New DataColumn()

                Dim column As Short
                myAdapter.Fill(DS1, "MyTable")
                For Each col In DS1.Tables("MyTable").Columns
                    Dim myStr As String
                    myStr = col.ColumnName
                    Select Case col.ColumnName
                        Case "desc"
                            myStr = "Produk"
                        Case "msisdn"
                            myStr = "Msisdn"
                        Case "qty"
                            myStr = "Jumlah Stok"
                    End Select
                    DS1.Tables("MyTable").Columns(column).ColumnName = myStr
                    column = column + 1
                Next

                ' Set Caption Data Grid 
                frmbrowse.DtGrid.Text = "Daftar Stok Semua Barang Electric Unit"
                frmbrowse.DtGrid.DataSource = DS1
                frmbrowse.DtGrid.DataMember = "MyTable"
                frmbrowse.Name = "frmBrowse"
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 300
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 100
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(2).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 150
                ' This mask has no decimal part, so quantities show as whole numbers with grouping
                ' only.
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(2).MaskInput = "{LOC} n,nnn,nnn,nnn"

                Dim rowz As UltraGridRow
                Dim column1 As Integer = 0
                For Each rowz In frmbrowse.DtGrid.Rows
                    column1 += 1
                    If column1 Mod 2 = 1 Then
                        rowz.CellAppearance.BackColor = Color.Khaki
                        rowz.CellAppearance.BackColor2 = Color.White
                        rowz.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                Next

                If Not myvar2.Trim = "" Then
                    For Each SelectedRow In frmbrowse.DtGrid.Rows
                        If myvar2.Trim.ToLower = Strings.Left(SelectedRow.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            SelectedRow.Activated = True
                            Exit For
                        End If
                    Next
                End If
                frmbrowse.ShowDialog()
                frmbrowse.Dispose()

            ' Stock-opname list. A count is shown only while it has a detail line with a negative
            ' difference that qty2 has not yet matched.
            Case "sop"
                Dim column As Short
                Dim frmbrowse As FrmBrowse
                frmbrowse = New FrmBrowse
                '*** Set Connection untuk Data Grid  **********************************
                Dim MyConn1 As MySqlConnection
                Dim myAdapter As MySqlDataAdapter
                MyConn1 = New MySqlConnection()
                MyConn1 = F_con(Strsvr, strusr, strpass, StrdbMain)

                '*** Set SQL Command untuk menampilkan BAST di  Data Grid
                StrSql = "select distinct a.`trno`,a.`trdate`,a.`remarks` from `trhsopfa` a,`trdsopfa` b "
                ' For a line with qty_selisih -5, a qty2 of -5 gives -5 - (-5) = 0 and drops the
                ' line, while a qty2 of -2 gives -3 and keeps it. One qualifying line is enough to
                ' list its header, and DISTINCT lists each header once.
                StrSql = StrSql & "where a.`branch`=b.`branch` and a.`trno`=b.`trno` AND b.`qty_selisih`<0 AND b.`qty_selisih`-b.`qty2`<>0 and a.`branch`=@branch order by a.trno"

                myAdapter = New MySqlDataAdapter(StrSql, MyConn1)
                myAdapter.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
                Dim col As DataColumn = New DataColumn()

                myAdapter.Fill(DS1, "MyTable")
                For Each col In DS1.Tables("MyTable").Columns
                    Dim myStr As String
                    myStr = col.ColumnName
                    Select Case col.ColumnName
                        Case "trno"
                            myStr = "No. SOP"
                        Case "trdate"
                            myStr = "Tgl SOP"
                        Case "remarks"
                            myStr = "Keterangan"
                    End Select
                    DS1.Tables("MyTable").Columns(column).ColumnName = myStr
                    column = column + 1
                Next

                ' Set Caption Data Grid 
                frmbrowse.DtGrid.Text = "Daftar Stok Opname"
                frmbrowse.DtGrid.DataSource = DS1
                frmbrowse.DtGrid.DataMember = "MyTable"
                frmbrowse.Name = "frmBrowse"
                Dim row As UltraGridRow
                Dim column1 As Integer = 0
                For Each row In frmbrowse.DtGrid.Rows
                    column1 += 1
                    If column1 Mod 2 = 1 Then
                        row.CellAppearance.BackColor = Color.Khaki
                        row.CellAppearance.BackColor2 = Color.White
                        row.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                Next
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
                ' Column 2 holds the remarks and gets the widest column.
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 250

                If Not myvar2.Trim = "" Then
                    For Each SelectedRow In frmbrowse.DtGrid.Rows
                        If myvar2.Trim.ToLower = Strings.Left(SelectedRow.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            SelectedRow.Activated = True
                            Exit For
                        End If
                    Next
                End If
                frmbrowse.ShowDialog()
                frmbrowse.Dispose()
                ' Only a non-empty pick replaces the caller's text.
                If Not mybrw1 = "" Then
                    myvar2 = mybrw1
                End If

            ' Goods-out list. It is limited to headers whose type is a WKB transaction type and
            ' that still have a line where qty exceeds qty2.
            Case "sin"
                Dim column As Short
                Dim frmbrowse As FrmBrowse
                frmbrowse = New FrmBrowse
                '*** Set Connection untuk Data Grid  **********************************
                Dim MyConn1 As MySqlConnection
                Dim myAdapter As MySqlDataAdapter
                MyConn1 = New MySqlConnection()
                MyConn1 = F_con(Strsvr, strusr, strpass, StrdbMain)

                '*** Set SQL Command untuk menampilkan BAST di  Data Grid
                StrSql = "select distinct a.`trno`,a.`trdate`,c.`name`,a.`ref_cons`,a.`ref_no`,a.`type_to`,a.`cd_to` from `trhsinfa` a,`trdsinfa` b,`master_transaction_tipe` c "
                StrSql = StrSql & "where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`type`=c.`code` and c.`form_code`='WKB' and b.`qty`-b.`qty2`>0 and a.`branch`=@branch "
                ' StrTipe narrows the list to one outgoing type: "007" gives '002', "008" '004',
                ' "009" '011', "010" '009', "011" '010' and "013" '008'. Any other StrTipe adds no
                ' type filter, so all WKB types are listed. These literals are written into the
                ' SQL text, not passed as parameters.
                Select Case StrTipe
                    Case "007"  'AIR
                        StrSql = StrSql & " and a.type='002'"
                    Case "008"  'Pendapatan
                        StrSql = StrSql & " and a.type='004'"
                    Case "009"  'Parkir
                        StrSql = StrSql & " and a.type='011'"
                    Case "010"  'Rental
                        StrSql = StrSql & " and a.type='009'"
                    Case "011"  'UANG keluar masuk
                        StrSql = StrSql & " and a.type='010'"
                    Case "013"  'UANG keluar masuk
                        StrSql = StrSql & " and a.type='008'"
                End Select
                ' Ordering is appended after the optional type filter so that the clause order
                ' stays valid.
                StrSql = StrSql & " order by a.trno"

                myAdapter = New MySqlDataAdapter(StrSql, MyConn1)
                myAdapter.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
                Dim col As DataColumn = New DataColumn()

                myAdapter.Fill(DS1, "MyTable")
                For Each col In DS1.Tables("MyTable").Columns
                    Dim myStr As String
                    myStr = col.ColumnName
                    Select Case col.ColumnName
                        Case "trno"
                            myStr = "No. Keluar"
                        Case "trdate"
                            myStr = "Tgl Keluar"
                        Case "name"
                            myStr = "Tipe"
                        Case "ref_cons"
                            myStr = "No. Ref."
                        Case "cd_to"
                            myStr = "Ke"
                    End Select
                    DS1.Tables("MyTable").Columns(column).ColumnName = myStr
                    column = column + 1
                Next

                ' Set Caption Data Grid 
                frmbrowse.DtGrid.Text = "Daftar Pengeluaran Barang"
                frmbrowse.DtGrid.DataSource = DS1
                frmbrowse.DtGrid.DataMember = "MyTable"
                frmbrowse.Name = "frmBrowse"
                Dim row As UltraGridRow
                Dim column1 As Integer = 0
                For Each row In frmbrowse.DtGrid.Rows
                    ' The reference shown is ref_cons and ref_no joined with a dot, so "RC01" and
                    ' "5" display as "RC01.5". ref_no's own column 4 is hidden further down.
                    row.Cells(3).Value = row.Cells(3).Value & "." & row.Cells(4).Value.ToString
                    Dim mystr As String
                    ' Cell 5 is the destination type: 1 looks up branches and 2 suppliers. Any
                    ' other value leaves the code in cell 6 as stored.
                    mystr = row.Cells(5).Text
                    Select Case mystr
                        Case "1" 'Cabang
                            For z As Integer = 0 To DtBra.Rows.Count - 1
                                ' These tables are matched on their second column and show their
                                ' first, the reverse of the invoice-list lookup, so the column
                                ' order of DtBra and DtSup matters here.
                                If row.Cells(6).Text.Trim = DtBra.Rows(z).Item(1).ToString.Trim Then
                                    row.Cells(6).Value = DtBra.Rows(z).Item(0)
                                    Exit For
                                End If
                            Next
                        Case "2" 'Supplier
                            For z As Integer = 0 To DtSup.Rows.Count - 1
                                If row.Cells(6).Text.Trim = DtSup.Rows(z).Item(1).ToString.Trim Then
                                    row.Cells(6).Value = DtSup.Rows(z).Item(0)
                                    Exit For
                                End If
                            Next
                    End Select
                    column1 += 1
                    If column1 Mod 2 = 1 Then
                        row.CellAppearance.BackColor = Color.Khaki
                        row.CellAppearance.BackColor2 = Color.White
                        row.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                Next
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
                ' Columns 4 and 5 (ref_no and type_to) are hidden because their values are already
                ' folded into the reference and the destination name.
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 150
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(4).Hidden = True
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(5).Hidden = True
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(6).Width = 250

                If Not myvar2.Trim = "" Then
                    For Each SelectedRow In frmbrowse.DtGrid.Rows
                        If myvar2.Trim.ToLower = Strings.Left(SelectedRow.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            SelectedRow.Activated = True
                            Exit For
                        End If
                    Next
                End If
                frmbrowse.ShowDialog()
                frmbrowse.Dispose()
                ' Only a non-empty pick replaces the caller's text.
                If Not mybrw1 = "" Then
                    myvar2 = mybrw1
                End If

            ' Daily request list of headers whose detail still carries a balance.
            Case "inp"
                Dim column As Short
                Dim frmbrowse As FrmBrowse
                frmbrowse = New FrmBrowse
                '*** Set Connection untuk Data Grid  **********************************
                Dim MyConn1 As MySqlConnection
                Dim myAdapter As MySqlDataAdapter
                MyConn1 = New MySqlConnection()
                MyConn1 = F_con(Strsvr, strusr, strpass, StrdbMain)

                '*** Set SQL Command untuk menampilkan BAST di  Data Grid
                StrSql = "select distinct a.`trno`,a.`trdate`,a.`type_sales`,a.`sales`" & _
                         " from trhppjfa a,trdppjfa b" & _
                         " where a.branch=b.branch and a.trno=b.trno and (b.saldo_awal+b.minta1+b.minta2)-(b.tarik+b.jual+b.sisa) and a.`branch`=@branch" & _
                         " group by a.trno"
                ' The balance expression stands alone as a condition; MySQL treats a nonzero
                ' number as true. A header therefore qualifies when some line's
                ' (saldo_awal+minta1+minta2)-(tarik+jual+sisa) is not zero, e.g.
                ' 10+5+0-(3+2+0)=10. GROUP BY trno keeps one row per request.
                myAdapter = New MySqlDataAdapter(StrSql, MyConn1)
                myAdapter.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
                Dim col As DataColumn = New DataColumn()

                myAdapter.Fill(DS1, "MyTable")
                For Each col In DS1.Tables("MyTable").Columns
                    Dim myStr As String
                    myStr = col.ColumnName
                    Select Case col.ColumnName
                        Case "trno"
                            myStr = "No. Permintaan"
                        Case "trdate"
                            myStr = "Tgl Permintaan"
                        Case "sales"
                            myStr = "Sales / Outlet"
                    End Select
                    DS1.Tables("MyTable").Columns(column).ColumnName = myStr
                    column = column + 1
                Next

                ' Set Caption Data Grid 
                frmbrowse.DtGrid.Text = "Daftar Permintaan \ Penjualan Voucher Dan STP Harian"
                frmbrowse.DtGrid.DataSource = DS1
                frmbrowse.DtGrid.DataMember = "MyTable"
                frmbrowse.Name = "frmBrowse"

                Dim row As UltraGridRow
                Dim column1 As Integer = 0
                For Each row In frmbrowse.DtGrid.Rows
                    Dim mystr As String
                    ' Cell 2 holds type_sales. Type 4 maps the code in cell 3 through the sales
                    ' table and type 1 through the branch table, both matched on their second
                    ' column; other types show the raw code.
                    mystr = row.Cells(2).Text
                    Select Case mystr
                        Case "4" 'Sales
                            For z As Integer = 0 To DtSales.Rows.Count - 1
                                If row.Cells(3).Text.Trim = DtSales.Rows(z).Item(1).ToString.Trim Then
                                    row.Cells(3).Value = DtSales.Rows(z).Item(0)
                                    Exit For
                                End If
                            Next
                        Case "1" 'Cabang
                            For z As Integer = 0 To DtBra.Rows.Count - 1
                                If row.Cells(3).Text.Trim = DtBra.Rows(z).Item(1).ToString.Trim Then
                                    row.Cells(3).Value = DtBra.Rows(z).Item(0)
                                    Exit For
                                End If
                            Next
                    End Select
                    column1 += 1
                    If column1 Mod 2 = 1 Then
                        row.CellAppearance.BackColor = Color.Khaki
                        row.CellAppearance.BackColor2 = Color.White
                        row.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                Next
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen

                ' Column 3 (sales or outlet name) is widened, and the type column 2 is hidden
                ' after the lookup has used it.
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 250
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(2).Hidden = True
                If Not myvar2.Trim = "" Then
                    For Each SelectedRow In frmbrowse.DtGrid.Rows
                        If myvar2.Trim.ToLower = Strings.Left(SelectedRow.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            SelectedRow.Activated = True
                            Exit For
                        End If
                    Next
                End If

                frmbrowse.ShowDialog()
                frmbrowse.Dispose()
                ' Only a non-empty pick replaces the caller's text.
                If Not mybrw1 = "" Then
                    myvar2 = mybrw1
                End If

            ' Product lines of the request whose number is in TboxRef. After a pick, the chosen
            ' line is read again and written into the active GridInv row.
            Case "inpdetail"
                ' mybrwcol3 is set to "3" here and tested after the dialog; the follow-up read
                ' runs only if it is then numeric and above zero.
                mybrwcol1 = "1"
                mybrwcol2 = "2"
                mybrwcol3 = "3"
                Dim column As Short
                Dim frmbrowse As FrmBrowse
                frmbrowse = New FrmBrowse
                '*** Set Connection untuk Data Grid  **********************************
                Dim MyConn1 As MySqlConnection
                Dim myAdapter As MySqlDataAdapter
                Dim myReader As MySqlDataReader
                MyConn1 = New MySqlConnection()
                MyConn1 = F_con(Strsvr, strusr, strpass, StrdbMain)
                '*** Set SQL Command untuk menampilkan BAST di  Data Grid
                StrSql = "select distinct b.`desc`,a.`colli`,(a.`saldo_awal`+a.`minta1`+a.`minta2`)-(a.`tarik`+a.`jual`) as `jumlah`,`line` from `trdppjfa` a,`master_product` b where a.`product`=b.`product` and (a.`saldo_awal`+a.`minta1`+a.`minta2`)-(a.`tarik`+a.`jual`)>0 and a.`branch`=@branch and a.`trno`=@trno "
                StrSql = StrSql & " order by b.`desc`"
                myAdapter = New MySqlDataAdapter(StrSql, MyConn1)
                myAdapter.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
                ' The request number comes from TboxRef.Text, so the list holds only lines of the
                ' number it contains when the lookup opens.
                myAdapter.SelectCommand.Parameters.AddWithValue("@trno", TboxRef.Text)
                Dim col As DataColumn = New DataColumn()
                myAdapter.Fill(DS1, "MyTable")
                For Each col In DS1.Tables("MyTable").Columns
                    Dim myStr As String
                    myStr = col.ColumnName
                    Select Case col.ColumnName
                        Case "desc"
                            myStr = "Nama Produk"
                        Case "colli"
                            myStr = "Batch / Colli"
                        Case "jumlah"
                            myStr = "Qty Permintaan"
                    End Select
                    DS1.Tables("MyTable").Columns(column).ColumnName = myStr
                    column = column + 1
                Next

                ' Set Caption Data Grid 
                frmbrowse.DtGrid.Text = "Daftar Permintaan Produk"
                frmbrowse.DtGrid.DataSource = DS1
                frmbrowse.DtGrid.DataMember = "MyTable"
                frmbrowse.Name = "frmBrowse"

                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 300
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 100

                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(2).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 150
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(2).MaskInput = "{LOC} n,nnn,nnn,nnn,nnn.nn"
                ' Column 3 is the line number, hidden from view but kept in the grid data.
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(3).Hidden = True

                Dim row As UltraGridRow
                Dim column1 As Integer = 0
                For Each row In frmbrowse.DtGrid.Rows
                    column1 += 1
                    If column1 Mod 2 = 1 Then
                        row.CellAppearance.BackColor = Color.Khaki
                        row.CellAppearance.BackColor2 = Color.White
                        row.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                Next

                If Not myvar2.Trim = "" Then
                    For Each SelectedRow In frmbrowse.DtGrid.Rows
                        If myvar2.Trim.ToLower = Strings.Left(SelectedRow.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            SelectedRow.Activated = True
                            Exit For
                        End If
                    Next
                End If

                frmbrowse.ShowDialog()
                frmbrowse.Dispose()
                If Not mybrw1 = "" Then
                    myvar2 = mybrw1

                    ' The detail read happens only when mybrwcol3 is numeric and greater than zero
                    ' after the dialog.
                    If IsNumeric(mybrwcol3) Then
                        If Integer.Parse(mybrwcol3) > 0 Then
                            ' A data reader, unlike the adapter, needs an open connection, so it
                            ' is opened here. The Open sits before the Try, so if it fails there
                            ' is nothing for Finally to close.
                            MyConn1.Open()
                            myReader = Nothing
                            Try
                            StrSql = "select distinct a.`product`,a.`colli`,a.`location`,(a.`saldo_awal`+a.`minta1`+a.`minta2`)-(a.`tarik`+a.`jual`) as `jumlah`,`line` from `trdppjfa` a where a.`branch`=@branch and a.`trno`=@trno and a.`line`=@line"
                            myCommand = New MySqlCommand(StrSql, MyConn1)
                            myCommand.Parameters.AddWithValue("@branch", strgbra)
                            myCommand.Parameters.AddWithValue("@trno", TboxRef.Text)
                            ' mybrw4 supplies the line number, so together with branch and request
                            ' number the query targets a single detail line.
                            myCommand.Parameters.AddWithValue("@line", mybrw4)
                            myReader = myCommand.ExecuteReader
                            ' Each row read overwrites the same active invoice row, so if several
                            ' rows matched, only the last would remain. Cell 1 gets the picked
                            ' value. Cells 2, 3, 10, 18 and 25 get batch, location, product,
                            ' remaining amount and line, with DBNull turned into an empty string.
                            Do While myReader.Read
                                GridInv.ActiveRow.Cells(1).Value = mybrw1
                                GridInv.ActiveRow.Cells(2).Value = IIf(IsDBNull(myReader.Item("colli")), "", myReader.Item("colli"))
                                GridInv.ActiveRow.Cells(3).Value = IIf(IsDBNull(myReader.Item("location")), "", myReader.Item("location"))
                                GridInv.ActiveRow.Cells(10).Value = IIf(IsDBNull(myReader.Item("product")), "", myReader.Item("product"))
                                GridInv.ActiveRow.Cells(18).Value = IIf(IsDBNull(myReader.GetDecimal("jumlah")), "", myReader.GetDecimal("jumlah"))
                                GridInv.ActiveRow.Cells(25).Value = IIf(IsDBNull(myReader.Item("line")), "", myReader.Item("line"))
                            Loop
                            Finally
                                ' The reader is closed before the connection, and both close even
                                ' if a read or a cell write throws.
                                If myReader IsNot Nothing Then myReader.Close()
                                MyConn1.Close()
                            End Try
                        End If
                    End If
                End If

            ' Same flow as the request detail, but over goods-out lines of the number in TboxRef,
            ' narrowed by StrTipe.
            Case "sindetail" 'Tipe Pengeluaran
                mybrwcol1 = "1"
                mybrwcol2 = "2"
                mybrwcol3 = "3"
                Dim column As Short
                Dim frmbrowse As FrmBrowse
                frmbrowse = New FrmBrowse
                '*** Set Connection untuk Data Grid  **********************************
                Dim MyConn1 As MySqlConnection
                Dim myAdapter As MySqlDataAdapter
                Dim myReader As MySqlDataReader
                MyConn1 = New MySqlConnection()
                MyConn1 = F_con(Strsvr, strusr, strpass, StrdbMain)
                '*** Set SQL Command untuk menampilkan BAST di  Data Grid
                StrSql = "select distinct b.`desc`,a.`colli`,a.`qty`-a.`qty2` as `jumlah`,`line` from `trdsinfa` a,`master_product` b,`trhsinfa` c where a.`product`=b.`product` and a.`branch`=c.`branch` and a.`trno`=c.`trno` and a.`qty`-a.`qty2`>0 and a.`branch`=@branch and a.`trno`=@trno "
                ' The StrTipe mapping is the same as in the goods-out header list, applied here to
                ' c.type so that the header and detail lists agree.
                Select Case StrTipe
                    Case "007"  'AIR
                        StrSql = StrSql & " and c.type='002'"
                    Case "008"  'Pendapatan
                        StrSql = StrSql & " and c.type='004'"
                    Case "009"  'Parkir
                        StrSql = StrSql & " and c.type='011'"
                    Case "010"  'Rental
                        StrSql = StrSql & " and c.type='009'"
                    Case "011"  'UANG keluar masuk
                        StrSql = StrSql & " and c.type='010'"
                    Case "013"  'UANG keluar masuk
                        StrSql = StrSql & " and c.type='008'"
                End Select
                StrSql = StrSql & " order by b.`desc`"
                myAdapter = New MySqlDataAdapter(StrSql, MyConn1)
                myAdapter.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
                myAdapter.SelectCommand.Parameters.AddWithValue("@trno", TboxRef.Text)
                Dim col As DataColumn = New DataColumn()
                myAdapter.Fill(DS1, "MyTable")
                For Each col In DS1.Tables("MyTable").Columns
                    Dim myStr As String
                    myStr = col.ColumnName
                    Select Case col.ColumnName
                        Case "desc"
                            myStr = "Nama Produk"
                        Case "jumlah"
                            myStr = "Qty Pengeluaran"
                    End Select
                    DS1.Tables("MyTable").Columns(column).ColumnName = myStr
                    column = column + 1
                Next

                ' Set Caption Data Grid 
                frmbrowse.DtGrid.Text = "Daftar Produk"
                frmbrowse.DtGrid.DataSource = DS1
                frmbrowse.DtGrid.DataMember = "MyTable"
                frmbrowse.Name = "frmBrowse"

                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 300
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 100

                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(2).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 150
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(2).MaskInput = "{LOC} n,nnn,nnn,nnn,nnn.nn"
                ' The line number in column 3 is hidden but kept for the pick.
                frmbrowse.DtGrid.DisplayLayout.Bands(0).Columns(3).Hidden = True

                Dim row As UltraGridRow
                Dim column1 As Integer = 0
                For Each row In frmbrowse.DtGrid.Rows
                    column1 += 1
                    If column1 Mod 2 = 1 Then
                        row.CellAppearance.BackColor = Color.Khaki
                        row.CellAppearance.BackColor2 = Color.White
                        row.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                Next

                If Not myvar2.Trim = "" Then
                    For Each SelectedRow In frmbrowse.DtGrid.Rows
                        If myvar2.Trim.ToLower = Strings.Left(SelectedRow.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            SelectedRow.Activated = True
                            Exit For
                        End If
                    Next
                End If

                frmbrowse.ShowDialog()
                frmbrowse.Dispose()
                If Not mybrw1 = "" Then
                    myvar2 = mybrw1

                    ' As in the request detail, the read runs only for a numeric, positive
                    ' mybrwcol3.
                    If IsNumeric(mybrwcol3) Then
                        If Integer.Parse(mybrwcol3) > 0 Then
                            MyConn1.Open()
                            myReader = Nothing
                            Try
                            ' This re-read has no type filter; branch, number and line alone
                            ' identify the detail row.
                            StrSql = "select distinct `product`,`colli`,`location`,`qty`-`qty2` as `jumlah`,`line` from `trdsinfa` where `branch`=@branch and `trno`=@trno and `line`=@line"
                            myCommand = New MySqlCommand(StrSql, MyConn1)
                            myCommand.Parameters.AddWithValue("@branch", strgbra)
                            myCommand.Parameters.AddWithValue("@trno", TboxRef.Text)
                            myCommand.Parameters.AddWithValue("@line", mybrw4)
                            myReader = myCommand.ExecuteReader
                            ' The same GridInv cells receive the data as in the request detail, so
                            ' later code reading the row sees one layout whichever source filled
                            ' it.
                            Do While myReader.Read
                                GridInv.ActiveRow.Cells(1).Value = mybrw1
                                GridInv.ActiveRow.Cells(2).Value = IIf(IsDBNull(myReader.Item("colli")), "", myReader.Item("colli"))
                                GridInv.ActiveRow.Cells(3).Value = IIf(IsDBNull(myReader.Item("location")), "", myReader.Item("location"))
                                GridInv.ActiveRow.Cells(10).Value = IIf(IsDBNull(myReader.Item("product")), "", myReader.Item("product"))
                                GridInv.ActiveRow.Cells(18).Value = IIf(IsDBNull(myReader.GetDecimal("jumlah")), "", myReader.GetDecimal("jumlah"))
                                GridInv.ActiveRow.Cells(25).Value = IIf(IsDBNull(myReader.Item("line")), "", myReader.Item("line"))
                            Loop
                            Finally
                                ' Reader and connection are closed in that order even when the
                                ' read or a cell write fails.
                                If myReader IsNot Nothing Then myReader.Close()
                                MyConn1.Close()
                            End Try
                        End If
                    End If
                End If


        End Select
        ' Every branch ends here; myvar2 holds either the caller's text or the picked value.
        Return myvar2
    End Function

End Class
