' Shows modal lookup lists for the daily sales form and returns the value the user picks. FBrw
' first clears the shared NorneMexMod browse fields. The lowercased kind in its first argument
' then decides the path: either open FrmBrowse1, or fill a FrmBrowse grid from a MySQL query,
' relabel its columns, stripe its rows and preselect the first row that starts with the second
' argument. The pick comes back through NorneMexMod.mybrw1, which the dialog sets while it is
' open; an empty value keeps the second argument. The stock lookups read their product from the
' active row of the grid on the current tab.
Imports MySql.Data.MySqlClient
Partial Public Class FrmJualHarian
    Inherits System.Windows.Forms.Form

#Region "FUNCTION"

    ''' <summary>
    ''' myvar1 picks the list, compared case-insensitively, and myvar2 is both the search prefix and
    ''' the default result. Example: FBrw("Produk", "sab") opens the product list with the first
    ''' name starting "sab" active, and returns mybrw1 as the dialog left it, or "sab" when mybrw1
    ''' is empty.
    ''' </summary>
    Public Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String

        Dim str As String = ""
        Dim dts As New DataSet

        ' The shared result and column fields are reset on every call, so a value left by an
        ' earlier lookup is not taken as this one's pick. The kinds that need mybrwcol1 or
        ' mybrwcol2 set them again below.
        NorneMexMod.mybrw1 = ""
        NorneMexMod.mybrw2 = ""
        NorneMexMod.mybrw3 = ""
        NorneMexMod.mybrw4 = ""
        NorneMexMod.mybrwcol1 = ""
        NorneMexMod.mybrwcol2 = ""
        NorneMexMod.mybrwcol3 = ""

        Select Case LCase(myvar1)
            Case "trno"
                Dim frmbrw As New FrmBrowse1

                ' This kind hands over to FrmBrowse1, which gets only the transaction kind and
                ' builds its own list; myvar2 is not used as a search prefix here.
                frmbrw.strtransaksi = "sinjual"
                frmbrw.ShowDialog()
                If NorneMexMod.mybrw1 <> "" Then
                    myvar2 = NorneMexMod.mybrw1
                End If
                frmbrw.Dispose()
            Case "trnoxx"
                Dim frmbrw As New FrmBrowse
                Dim i As Int32
                Dim dcol As New DataColumn
                Dim StrName As String
                Dim dSAdp As MySqlDataAdapter
                Dim sCon As MySqlConnection
                Dim s, icol As Integer
                Dim rowHeader As Infragistics.Win.UltraWinGrid.UltraGridRow

                sCon = New MySqlConnection
                sCon = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
                ' When intspecial is 1, every request of the branch is listed. Otherwise the join
                ' to master_user keeps only requests whose grpe matches the group of a user in
                ' department strodep, and DISTINCT drops the repeats the join makes when several
                ' such users share a group.
                If NorneMexMod.intspecial = 1 Then
                    str = "select distinct `trno`,`trdate`,`sales`,`Remarks`,`type_sales` from `trhppjfa` where `branch`=@branch order by `trno`"
                Else
                    str = "select distinct a.`trno`,a.`trdate`,a.`sales`,a.`Remarks`,a.`type_sales` from `trhppjfa` a,`master_user` b where a.`grpe`=b.`group` and a.`branch`=@branch and b.`dep`=@dep order by a.`trno`"
                End If
                dSAdp = New MySqlDataAdapter(str, sCon)
                dSAdp.SelectCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                ' @dep is added in both cases, so one adapter setup serves both queries.
                dSAdp.SelectCommand.Parameters.AddWithValue("@dep", NorneMexMod.strodep)
                dcol = New DataColumn
                ' Fill opens the connection if it is closed and restores its state afterward, so
                ' F_con can hand it back open or closed.
                dSAdp.Fill(dts, "MyTable")
                ' Columns are renamed by position s, which advances in step with the enumeration,
                ' so each display header replaces the database name in place. Names not listed,
                ' such as type_sales, stay as they are. The code below reaches columns by index,
                ' so the renaming does not affect it.
                For Each dcol In dts.Tables("MyTable").Columns
                    StrName = dcol.ColumnName
                    Select Case dcol.ColumnName
                        Case "trno"
                            StrName = "No. Permintaan"
                        Case "trdate"
                            StrName = "Tgl Permintaan"
                        Case "sales"
                            StrName = "Salesman/Outlet"
                        ' Both spellings are matched so the label applies whatever case the server
                        ' returns for that column.
                        Case "remarks", "Remarks"
                            StrName = "Keterangan"
                    End Select
                    dts.Tables("MyTable").Columns(s).ColumnName = StrName
                    s = s + 1
                Next dcol

                frmbrw.DtGrid.Text = "Daftar No. Permintaan"
                frmbrw.DtGrid.DataSource = dts
                frmbrw.DtGrid.DataMember = "MyTable"
                frmbrw.Name = "frmBrowse"
                ' i starts at 0 and is raised before the test, so the first, third, fifth row and
                ' so on get a khaki background. BackColor2 has no visible effect while the
                ' gradient style is None.
                For Each rowHeader In frmbrw.DtGrid.Rows
                    i = i + 1

                    If i Mod 2 = 1 Then
                        rowHeader.CellAppearance.BackColor = Color.Khaki
                        rowHeader.CellAppearance.BackColor2 = Color.White
                        rowHeader.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
                    End If

                    ' Column 4 holds type_sales. For type "4" the code in column 2 is looked up in
                    ' column 1 of DtSales, for type "1" in column 1 of DtBra, and replaced by that
                    ' row's name in column 0. Only the first match is used, and no match leaves the
                    ' text as read. Each table must be filled before a row of its type appears.
                    Select Case rowHeader.Cells(4).Text
                        Case "4"
                            For icol = 0 To DtSales.Rows.Count - 1
                                If rowHeader.Cells(2).Text.Trim = DtSales.Rows(icol).Item(1).ToString.Trim Then
                                    rowHeader.Cells(2).Value = DtSales.Rows(icol).Item(0)
                                    Exit For
                                End If
                            Next icol
                        Case "1"
                            For icol = 0 To DtBra.Rows.Count - 1
                                If rowHeader.Cells(2).Text.Trim = DtBra.Rows(icol).Item(1).ToString.Trim Then
                                    rowHeader.Cells(2).Value = DtBra.Rows(icol).Item(0)
                                    Exit For
                                End If
                            Next icol
                    End Select
                Next rowHeader

                ' Column 0 holds the request number and is shown bold in dark green. Column 2,
                ' which now carries the resolved names, is widened to 150 and the remarks column
                ' to 250. Column 4 is hidden after the loop has used it, and its cells stay
                ' readable.
                frmbrw.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                frmbrw.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen

                frmbrw.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 150
                frmbrw.DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 250
                frmbrw.DtGrid.DisplayLayout.Bands(0).Columns(4).Hidden = True

                ' The first row in query order whose column 0 text begins with the trimmed myvar2,
                ' ignoring case, becomes active. Example: " pj01 " is compared with the first four
                ' characters of each number, so "PJ0105" matches. A number shorter than the prefix
                ' yields its whole text and matches only if equal. A blank myvar2 activates
                ' nothing.
                If myvar2.Trim <> "" Then
                    For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In frmbrw.DtGrid.Rows
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(row.Cells(0).Text.ToLower(), myvar2.Trim.Length) Then
                            row.Activated = True
                            Exit For
                        End If
                    Next
                End If

                ' ShowDialog blocks until the browse form closes. A non-empty mybrw1 then becomes
                ' the result; an empty one leaves myvar2 as passed in.
                frmbrw.ShowDialog()
                If NorneMexMod.mybrw1 <> "" Then
                    myvar2 = NorneMexMod.mybrw1
                End If
                frmbrw.Dispose()
            Case "produk"
                ' mybrwcol1 is set to "1" before the dialog opens, whereas the request list leaves
                ' it empty.
                NorneMexMod.mybrwcol1 = "1"
                Dim frmbrw As New FrmBrowse
                Dim i As Int32
                Dim dcol As New DataColumn
                Dim StrName As String
                Dim dSAdp As MySqlDataAdapter
                Dim sCon As MySqlConnection
                Dim s, icol As Integer
                Dim rowHeader As Infragistics.Win.UltraWinGrid.UltraGridRow

                sCon = New MySqlConnection
                sCon = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)

                ' Column 0 is the product name and column 1 the code, so the prefix search below
                ' matches names, not codes.
                str = "select distinct `desc`,`product` from `master_product` order by `desc`"
                dSAdp = New MySqlDataAdapter(str, sCon)
                dcol = New DataColumn
                dSAdp.Fill(dts, "MyTable")
                For Each dcol In dts.Tables("MyTable").Columns
                    StrName = dcol.ColumnName
                    Select Case dcol.ColumnName
                        Case "product"
                            StrName = "Kode Produk"
                        Case "desc"
                            StrName = "Nama Produk"
                    End Select
                    dts.Tables("MyTable").Columns(s).ColumnName = StrName
                    s = s + 1
                Next dcol

                frmbrw.DtGrid.Text = "Daftar Produk"
                frmbrw.DtGrid.DataSource = dts
                frmbrw.DtGrid.DataMember = "MyTable"
                frmbrw.Name = "frmBrowse"
                frmbrw.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 300
                frmbrw.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 100
                For Each rowHeader In frmbrw.DtGrid.Rows
                    i = i + 1

                    If i Mod 2 = 1 Then
                        rowHeader.CellAppearance.BackColor = Color.Khaki
                        rowHeader.CellAppearance.BackColor2 = Color.White
                        rowHeader.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
                    End If
                Next rowHeader
                If myvar2.Trim <> "" Then
                    For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In frmbrw.DtGrid.Rows
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(row.Cells(0).Text.ToLower(), myvar2.Trim.Length) Then
                            row.Activated = True
                            Exit For
                        End If
                    Next
                End If

                frmbrw.ShowDialog()
                If NorneMexMod.mybrw1 <> "" Then
                    myvar2 = NorneMexMod.mybrw1
                End If
                frmbrw.Dispose()
            Case "colli", "lokasi"
                ' Both column fields are set for the two stock lists, which share this branch and
                ' differ only in column order and widths.
                NorneMexMod.mybrwcol1 = "1"
                NorneMexMod.mybrwcol2 = "2"

                Dim frmbrw As New FrmBrowse
                Dim i As Int32
                Dim dcol As New DataColumn
                Dim StrName As String
                Dim dSAdp As MySqlDataAdapter
                Dim sCon As MySqlConnection
                Dim s, icol As Integer
                Dim rowHeader As Infragistics.Win.UltraWinGrid.UltraGridRow
                Dim prodval As Object = Nothing

                sCon = New MySqlConnection
                sCon = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)

                ' The kind is tested again to choose which column comes first; that first column
                ' sets the sort order and is the one the prefix search reads.
                Select Case LCase(myvar1)
                    Case "colli"
                        str = "select distinct `colli`,`location`,`qty` from `master_stock_detail` where `branch`=@branch "
                        ' For tab keys 0, 2 and 3, the product filter is taken from cell 5 of the
                        ' active row on that tab's grid, so that grid needs an active row. On any
                        ' other tab no filter is appended, prodval stays Nothing, and the stock
                        ' rows of every product in the branch are listed.
                        Select Case TabCtrl.ActiveTab.Key
                            Case 0
                                str = str & " and `product`=@product "
                                prodval = Gridsa.ActiveRow.Cells(5).Value
                            Case 2
                                str = str & " and `product`=@product "
                                prodval = GridMinta1.ActiveRow.Cells(5).Value
                            Case 3
                                str = str & " and `product`=@product "
                                prodval = GridMinta2.ActiveRow.Cells(5).Value
                        End Select
                        ' Only batch and location rows with stock above zero are offered.
                        str = str & " and `qty`>0 order by `colli`,`location`"
                    Case "lokasi"
                        str = "select distinct `location`,`colli`,`qty` from `master_stock_detail` where `branch`=@branch "
                        Select Case TabCtrl.ActiveTab.Key
                            Case 0
                                str = str & " and `product`=@product "
                                prodval = Gridsa.ActiveRow.Cells(5).Value
                            Case 2
                                str = str & " and `product`=@product "
                                prodval = GridMinta1.ActiveRow.Cells(5).Value
                            Case 3
                                str = str & " and `product`=@product "
                                prodval = GridMinta2.ActiveRow.Cells(5).Value
                        End Select
                        str = str & " and `qty`>0 order by `location`,`colli`"
                End Select

                dSAdp = New MySqlDataAdapter(str, sCon)
                dSAdp.SelectCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                ' @product is added whether or not a product clause was appended above.
                dSAdp.SelectCommand.Parameters.AddWithValue("@product", prodval)
                dcol = New DataColumn
                dSAdp.Fill(dts, "MyTable")
                For Each dcol In dts.Tables("MyTable").Columns
                    StrName = dcol.ColumnName
                    Select Case dcol.ColumnName
                        Case "colli"
                            StrName = "Batch/Colli"
                        Case "location"
                            StrName = "Lokasi"
                        Case "qty"
                            StrName = "Jumlah Stok"
                    End Select
                    dts.Tables("MyTable").Columns(s).ColumnName = StrName
                    s = s + 1
                Next dcol

                frmbrw.DtGrid.Text = "Daftar Stok Barang"
                frmbrw.DtGrid.DataSource = dts
                frmbrw.DtGrid.DataMember = "MyTable"
                frmbrw.Name = "frmBrowse"

                ' Widths follow the column order chosen above, so in both lists the batch column
                ' is 300 wide and the location column 100.
                Select Case LCase(myvar1)
                    Case "colli"
                        frmbrw.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 300
                        frmbrw.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 100
                    Case "lokasi"
                        frmbrw.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 100
                        frmbrw.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 300
                End Select

                ' Column 2 is qty in both lists. The mask shows it with thousands groups and two
                ' decimals, and {LOC} takes the separators from the current locale.
                frmbrw.DtGrid.DisplayLayout.Bands(0).Columns(2).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
                frmbrw.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 150
                frmbrw.DtGrid.DisplayLayout.Bands(0).Columns(2).MaskInput = "{LOC} n,nnn,nnn,nnn,nnn.nn"

                For Each rowHeader In frmbrw.DtGrid.Rows
                    i = i + 1

                    If i Mod 2 = 1 Then
                        rowHeader.CellAppearance.BackColor = Color.Khaki
                        rowHeader.CellAppearance.BackColor2 = Color.White
                        rowHeader.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
                    End If
                Next rowHeader
                If myvar2.Trim <> "" Then
                    For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In frmbrw.DtGrid.Rows
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(row.Cells(0).Text.ToLower(), myvar2.Trim.Length) Then
                            row.Activated = True
                            Exit For
                        End If
                    Next
                End If

                frmbrw.ShowDialog()
                If NorneMexMod.mybrw1 <> "" Then
                    myvar2 = NorneMexMod.mybrw1
                End If
                frmbrw.Dispose()
            Case "stok"
                Dim frmbrw As New FrmBrowse
                Dim i As Int32
                Dim dcol As New DataColumn
                Dim StrName As String
                Dim dSAdp As MySqlDataAdapter
                Dim sCon As MySqlConnection
                Dim s, icol As Integer
                Dim rowHeader As Infragistics.Win.UltraWinGrid.UltraGridRow

                sCon = New MySqlConnection
                sCon = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)

                ' Lists the in-stock batches and locations of every product in the branch, joined
                ' to master_product for the name; unlike the colli and lokasi lists it needs no
                ' active row. The prefix search below matches product names in column 0.
                str = "select distinct b.`desc`,a.`colli`,a.`location`,a.`qty`,a.`qop` from `master_stock_detail` a, `master_product` b where a.`product`=b.`product` and a.`branch`=@branch and a.`qty`>0"
                str = str & " order by b.`desc`,a.`colli`,a.`location`"
                dSAdp = New MySqlDataAdapter(str, sCon)
                dSAdp.SelectCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                dcol = New DataColumn
                dSAdp.Fill(dts, "MyTable")
                For Each dcol In dts.Tables("MyTable").Columns
                    StrName = dcol.ColumnName
                    Select Case dcol.ColumnName
                        Case "desc"
                            StrName = "Produk"
                        Case "colli"
                            StrName = "Batch/Colli"
                        Case "location"
                            StrName = "Lokasi"
                        Case "qty"
                            StrName = "Jumlah Stok"
                        Case "qop"
                            StrName = "Jlh Stok Di Tempat Lain"
                    End Select
                    dts.Tables("MyTable").Columns(s).ColumnName = StrName
                    s = s + 1
                Next dcol

                frmbrw.DtGrid.Text = "Daftar Stok Semua Barang"
                frmbrw.DtGrid.DataSource = dts
                frmbrw.DtGrid.DataMember = "MyTable"
                frmbrw.Name = "frmBrowse"
                frmbrw.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 300
                frmbrw.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 100

                ' Column 3 is qty and column 4 is qop, and both use the same quantity mask and
                ' width.
                frmbrw.DtGrid.DisplayLayout.Bands(0).Columns(3).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
                frmbrw.DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 150
                frmbrw.DtGrid.DisplayLayout.Bands(0).Columns(3).MaskInput = "{LOC} n,nnn,nnn,nnn,nnn.nn"
                frmbrw.DtGrid.DisplayLayout.Bands(0).Columns(4).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
                frmbrw.DtGrid.DisplayLayout.Bands(0).Columns(4).Width = 150
                frmbrw.DtGrid.DisplayLayout.Bands(0).Columns(4).MaskInput = "{LOC} n,nnn,nnn,nnn,nnn.nn"

                For Each rowHeader In frmbrw.DtGrid.Rows
                    i = i + 1

                    If i Mod 2 = 1 Then
                        rowHeader.CellAppearance.BackColor = Color.Khaki
                        rowHeader.CellAppearance.BackColor2 = Color.White
                        rowHeader.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
                    End If
                Next rowHeader
                If myvar2.Trim <> "" Then
                    For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In frmbrw.DtGrid.Rows
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(row.Cells(0).Text.ToLower(), myvar2.Trim.Length) Then
                            row.Activated = True
                            Exit For
                        End If
                    Next
                End If

                ' The result is not read for this kind, so the call returns myvar2 unchanged and
                ' the list serves for viewing only.
                frmbrw.ShowDialog()
                frmbrw.Dispose()

        End Select

        ' Kinds not matched above only clear the shared fields and return myvar2 as passed, just
        ' like a lookup closed without a pick.
        Return myvar2

    End Function

#End Region
End Class
