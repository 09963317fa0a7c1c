' Opens a modal lookup grid for one field of this form and returns the value the user picks, or
' the text passed in when nothing is picked. FBrw switches on the lowercased lookup kind. Most
' kinds run a branch-filtered MySQL query, rename the columns to display headers, format and shade
' the grid, and pre-activate the first row whose first column starts with the text already typed.
' The pick comes back through the shared NorneMexMod.mybrw1 field, which is cleared on entry
' together with the mybrwcol fields that each case sets before the dialog opens. Several lookups
' read the form's current state (StrTipe, TboxRef, the active row of GridKeluar), so those must be
' filled before the call.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolBars
Imports Infragistics.Win.UltraWinTabs
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Documents.Excel
Imports System.ComponentModel
Imports System.Drawing.Color

Partial Public Class FrmKeluar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' myvar1 names the lookup kind and is matched lowercased. myvar2 is the field's current text:
    ''' it picks the row to pre-activate and is returned as is when the dialog leaves mybrw1 empty.
    ''' An unrecognised kind skips every case and returns myvar2 untouched.
    ''' </summary>
    Public Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        Dim mysqlBrw, vhead As String
        ' One DataSet per call; whichever case runs fills a single table named "MyTable" in it and
        ' binds the grid to that table.
        Dim myds As New DataSet

        ' The shared result and column fields are cleared before any dialog opens. If the user
        ' closes a browse without picking, mybrw1 stays empty and the caller's text is returned
        ' instead of the pick left over from an earlier lookup.
        NorneMexMod.mybrw1 = "" : NorneMexMod.mybrw2 = "" : NorneMexMod.mybrw3 = "" : NorneMexMod.mybrw4 = ""
        NorneMexMod.mybrwcol1 = "" : NorneMexMod.mybrwcol2 = "" : NorneMexMod.mybrwcol3 = ""

        mysqlBrw = ""
        ' Kinds are compared lowercased, so "PODetail" and "podetail" select the same branch.
        Select Case LCase(myvar1)
            Case "trno"
                ' This kind uses FrmBrowse1, which is only given the form code through
                ' strtransaksi; this method builds no query for it and just reads mybrw1
                ' afterwards.
                Dim brw As New FrmBrowse1
                brw.strtransaksi = strformcode
                brw.ShowDialog()
                brw.Dispose()
                ' A non-empty mybrw1 means a row was chosen, and it replaces the text that will be
                ' returned.
                If Not NorneMexMod.mybrw1 = "" Then
                    myvar2 = NorneMexMod.mybrw1
                End If
            Case "trnoXX"
                Dim brw As New FrmBrowse
                Dim MyDa As MySqlDataAdapter
                Dim conn As New MySqlConnection
                Dim i, j, k, urow As Integer
                conn = F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
                mysqlBrw = "select distinct `trno`,`trdate`,`type`,`ref_cons`,`ref_no`,`type_to`,`cd_to`,`Remarks` from `trhsinfa` where `branch`=@branch order by `trno`"
                MyDa = New MySqlDataAdapter(mysqlBrw, conn)
                MyDa.SelectCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                Dim MyCol As New System.Data.DataColumn
                MyDa.Fill(myds, "MyTable")
                i = 0
                For Each MyCol In myds.Tables("MyTable").Columns
                    vhead = MyCol.ColumnName
                    Select Case MyCol.ColumnName
                        Case "trno"
                            vhead = "No. Keluar"
                        Case "trdate"
                            vhead = "Tgl Keluar"
                        Case "type"
                            vhead = "Tipe"
                        Case "ref_cons"
                            vhead = "No. Ref."
                        Case "type_to"
                            vhead = "Jenis Tujuan"
                        Case "cd_to"
                            vhead = "Tujuan"
                        Case "remarks"
                            vhead = "Keterangan"
                    End Select
                    myds.Tables("MyTable").Columns(i).ColumnName = vhead
                    i = i + 1
                Next

                brw.DtGrid.Text = "Daftar No. Keluar"
                brw.DtGrid.DataSource = myds
                brw.DtGrid.DataMember = "MyTable"
                brw.Name = "frmBrowse"
                Dim MRow As UltraGridRow
                For Each MRow In brw.DtGrid.Rows
                    MRow.Cells(3).Value = MRow.Cells(3).Value & "." & MRow.Cells(4).Value.ToString
                    For k = 0 To DtTipe.Rows.Count - 1
                        If MRow.Cells(2).Value = DtTipe.Rows(k).Item(1) Then
                            MRow.Cells(2).Value = DtTipe.Rows(k).Item(0)
                            Exit For
                        End If
                    Next
                    Select Case MRow.Cells(5).Value
                        Case "1"
                            MRow.Cells(5).Value = DtKe.Rows(0).Item(0)
                            For j = 0 To DtBra.Rows.Count - 1
                                If MRow.Cells(6).Value = DtBra.Rows(j).Item(1) Then
                                    MRow.Cells(6).Value = DtBra.Rows(j).Item(0)
                                    Exit For
                                End If
                            Next
                        Case "2"
                            MRow.Cells(5).Value = DtKe.Rows(1).Item(0)
                            For j = 0 To DtSup.Rows.Count - 1
                                If MRow.Cells(6).Value = DtSup.Rows(j).Item(1) Then
                                    MRow.Cells(6).Value = DtSup.Rows(j).Item(0)
                                    Exit For
                                End If
                            Next
                        Case "4"
                            MRow.Cells(5).Value = DtKe.Rows(2).Item(0)
                            For j = 0 To DtCust.Rows.Count - 1
                                If MRow.Cells(6).Value = DtCust.Rows(j).Item(1) Then
                                    MRow.Cells(6).Value = DtCust.Rows(j).Item(0)
                                    Exit For
                                End If
                            Next
                    End Select
                    urow = urow + 1
                    If (urow Mod 2) = 1 Then
                        MRow.CellAppearance.BackColor = System.Drawing.Color.Khaki
                        MRow.CellAppearance.BackColor2 = System.Drawing.Color.White
                        MRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                Next
                brw.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = DefaultableBoolean.True
                brw.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = System.Drawing.Color.DarkGreen
                brw.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 150
                brw.DtGrid.DisplayLayout.Bands(0).Columns(4).Hidden = True
                brw.DtGrid.DisplayLayout.Bands(0).Columns(5).Hidden = True
                brw.DtGrid.DisplayLayout.Bands(0).Columns(6).Width = 250

                If myvar2.Trim <> "" Then
                    For Each MRow In brw.DtGrid.Rows
                        If CType(myvar2.Trim.ToLower, String) = Microsoft.VisualBasic.Left(CType(MRow.Cells(0).Text.ToLower, String), myvar2.Trim.Length) Then
                            MRow.Activated = True
                            Exit For
                        End If
                    Next MRow
                End If
                brw.ShowDialog()
                brw.Dispose()
                If Not NorneMexMod.mybrw1 = "" Then
                    myvar2 = NorneMexMod.mybrw1
                End If
            Case "produk"
                ' Only mybrwcol1 is set for products; the other two stay empty from the reset at
                ' the top.
                NorneMexMod.mybrwcol1 = "1"
                Dim brw As New FrmBrowse
                Dim val As String
                Dim MyDa As MySqlDataAdapter
                Dim conn As New MySqlConnection
                Dim MRow As UltraGridRow
                conn = F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
                ' The trailing space lets the optional WHERE clause below be appended directly.
                mysqlBrw = "select distinct `desc`,`product` from `master_product` "
                ' The two radio buttons pick the product category filter: the first keeps category
                ' other than 3, the second keeps only category 3. With neither checked no WHERE is
                ' added and every product is listed.
                If RBtnJnsSin1.Checked = True Then
                    mysqlBrw = mysqlBrw & " WHERE `category`<>3"
                End If
                If RBtnJnsSin2.Checked = True Then
                    mysqlBrw = mysqlBrw & " WHERE `category`=3"
                End If
                ' ORDER BY is appended after the optional WHERE so the clauses stay in valid SQL
                ' order.
                mysqlBrw = mysqlBrw & " order by `desc`"
                MyDa = New MySqlDataAdapter(mysqlBrw, conn)
                Dim MyCol As New System.Data.DataColumn
                Dim i As Integer
                ' The query has no parameters because both filters are literal constants in the
                ' SQL text.
                MyDa.Fill(myds, "MyTable")
                i = 0
                ' Columns are renamed by position: i advances in step with the For Each, so column
                ' i is the one just read. SQL names not listed in the Select Case keep their
                ' original name.
                For Each MyCol In myds.Tables("MyTable").Columns
                    val = MyCol.ColumnName
                    Select Case MyCol.ColumnName
                        Case "product"
                            val = "Kode Produk"
                        Case "desc"
                            val = "Nama Produk"
                    End Select
                    myds.Tables("MyTable").Columns(i).ColumnName = val
                    i = i + 1
                Next

                brw.DtGrid.Text = "Daftar Produk"
                brw.DtGrid.DataSource = myds
                brw.DtGrid.DataMember = "MyTable"
                brw.Name = "frmBrowse"
                ' Widths are set by position. Column 0 is the product name and column 1 the code,
                ' because the query selects `desc` before `product`.
                brw.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 300
                brw.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 100
                Dim urow As Integer = 0
                ' urow counts rows from 1, so odd rows (1st, 3rd, 5th, …) get a khaki background
                ' and even rows keep the default look.
                For Each MRow In brw.DtGrid.Rows
                    urow = urow + 1
                    If (urow Mod 2) = 1 Then
                        MRow.CellAppearance.BackColor = System.Drawing.Color.Khaki
                        MRow.CellAppearance.BackColor2 = System.Drawing.Color.White
                        MRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                Next

                ' The typed text is trimmed and lowercased and compared with the same number of
                ' leading characters of column 0. For example, " Sab " becomes "sab" and matches a
                ' row reading "SABUN CAIR". Here column 0 is the product name, so the prefix is
                ' matched against names, not codes.
                If myvar2.Trim <> "" Then
                    For Each MRow In brw.DtGrid.Rows
                        ' Only the first matching row is activated; Exit For stops the search so
                        ' later matches are ignored.
                        If CType(myvar2.Trim.ToLower, String) = Microsoft.VisualBasic.Left(CType(MRow.Cells(0).Text.ToLower, String), myvar2.Trim.Length) Then
                            MRow.Activated = True
                            Exit For
                        End If
                    Next MRow
                End If
                ' ShowDialog blocks until the browse closes, so mybrw1 is read only after the user
                ' has finished.
                brw.ShowDialog()
                brw.Dispose()
                If Not NorneMexMod.mybrw1 = "" Then
                    myvar2 = NorneMexMod.mybrw1
                End If
            Case "po"
                Dim brw As New FrmBrowse
                Dim val As String
                Dim MyDa As MySqlDataAdapter
                Dim conn As New MySqlConnection
                Dim MRow As UltraGridRow
                conn = F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
                ' The header is joined to its detail lines and its supplier on matching branch.
                ' DISTINCT collapses a PO with several qualifying lines into one row.
                mysqlBrw = "select distinct a.`trno`,a.`trdate`,a.`po_no`,c.`name`,a.`dt_del` from `trhpofa` a,`trdpofa` b, `master_supplier` c "
                mysqlBrw = mysqlBrw & "where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`trno`=b.`trno` and a.`cd_sup`=c.`code` "
                ' StrTipe decides which PO lines qualify. Under "001" a line must have some
                ' delivered quantity. Otherwise it must have an outstanding balance qty − (qty_del
                ' + qty_issue) above zero: for qty 100, qty_del 30 and qty_issue 50 the balance is
                ' 20, so the PO is listed, while qty_issue 70 would leave 0 and drop it.
                Select Case StrTipe
                    Case "001"
                        mysqlBrw = mysqlBrw & " and b.`qty_del`>0 "
                    Case Else
                        mysqlBrw = mysqlBrw & " and b.`qty`-(b.`qty_del`+b.`qty_issue`)>0 "
                End Select
                ' The branch is bound as the @branch parameter from NorneMexMod.strgbra rather
                ' than pasted into the SQL text.
                mysqlBrw = mysqlBrw & " and a.`branch`=@branch order by a.trno"
                MyDa = New MySqlDataAdapter(mysqlBrw, conn)
                MyDa.SelectCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                Dim MyCol As New System.Data.DataColumn
                Dim i As Integer
                MyDa.Fill(myds, "MyTable")
                i = 0
                For Each MyCol In myds.Tables("MyTable").Columns
                    val = MyCol.ColumnName
                    Select Case MyCol.ColumnName
                        Case "trno"
                            val = "No. PO"
                        Case "trdate"
                            val = "Tgl PO"
                        Case "name"
                            val = "Nama Supplier "
                        Case "po_no"
                            val = "No. PO Supplier "
                        Case "dt_del"
                            val = "Tgl Sampai"
                    End Select
                    myds.Tables("MyTable").Columns(i).ColumnName = val
                    i = i + 1
                Next

                ' Grid caption shown above the PO list.
                brw.DtGrid.Text = "Daftar Purchase Order"
                brw.DtGrid.DataSource = myds
                brw.DtGrid.DataMember = "MyTable"
                brw.Name = "frmBrowse"
                Dim urow As Integer = 0
                For Each MRow In brw.DtGrid.Rows
                    urow = urow + 1
                    If (urow Mod 2) = 1 Then
                        MRow.CellAppearance.BackColor = System.Drawing.Color.Khaki
                        MRow.CellAppearance.BackColor2 = System.Drawing.Color.White
                        MRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                Next
                ' Column 0 holds the PO number, which is made bold dark green so it stands out as
                ' the key. Column 3 is the supplier name and gets the wider width.
                brw.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = DefaultableBoolean.True
                brw.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = System.Drawing.Color.DarkGreen
                brw.DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 250
                If myvar2.Trim <> "" Then
                    For Each MRow In brw.DtGrid.Rows
                        ' Same prefix match as the other lookups, applied to the PO number in
                        ' column 0.
                        If CType(myvar2.Trim.ToLower, String) = Microsoft.VisualBasic.Left(CType(MRow.Cells(0).Text.ToLower, String), CType(myvar2.Trim.Length, Integer)) Then
                            MRow.Activated = True
                            Exit For
                        End If
                    Next MRow
                End If
                brw.ShowDialog()
                brw.Dispose()
                If Not NorneMexMod.mybrw1 = "" Then
                    myvar2 = NorneMexMod.mybrw1
                End If
            Case "podetail"
                ' Two result columns are flagged for PO lines, against one for plain products.
                NorneMexMod.mybrwcol1 = "1"
                NorneMexMod.mybrwcol2 = "2"
                Dim brw As New FrmBrowse
                Dim val As String
                Dim MyDa As MySqlDataAdapter
                Dim conn As New MySqlConnection
                Dim MRow As UltraGridRow
                conn = F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
                ' The `jumlah` column mirrors the StrTipe rule used in the WHERE below: delivered
                ' quantity under "001", otherwise the outstanding balance. Keeping the two in step
                ' means every listed line shows a positive quantity.
                mysqlBrw = "select distinct b.`desc`,a.`product`"
                Select Case StrTipe
                    Case "001"
                        mysqlBrw = mysqlBrw & ",a.`qty_del` as `jumlah` "
                    Case Else
                        mysqlBrw = mysqlBrw & ",a.`qty`-(a.`qty_del`+a.`qty_issue`) as `jumlah` "
                End Select
                mysqlBrw = mysqlBrw & " from `trdpofa` a,`master_product` b where a.`product`=b.`product` "
                Select Case StrTipe
                    Case "001"
                        mysqlBrw = mysqlBrw & "and a.`qty_del`>0 "
                    Case Else
                        mysqlBrw = mysqlBrw & "and a.`qty`-(a.`qty_del`+a.`qty_issue`)>0 "
                End Select
                ' Lines are limited to the PO whose number is currently in TboxRef, so that box
                ' must already hold a PO before this lookup is opened. An empty or unknown number
                ' yields an empty grid.
                mysqlBrw = mysqlBrw & " and a.`branch`=@branch and a.`trno`=@trno order by b.`desc`"
                MyDa = New MySqlDataAdapter(mysqlBrw, conn)
                MyDa.SelectCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                MyDa.SelectCommand.Parameters.AddWithValue("@trno", TboxRef.Text)
                Dim MyCol As New System.Data.DataColumn
                Dim i As Integer
                MyDa.Fill(myds, "MyTable")
                i = 0
                For Each MyCol In myds.Tables("MyTable").Columns
                    val = MyCol.ColumnName
                    Select Case MyCol.ColumnName
                        Case "product"
                            val = "Kode Produk"
                        Case "desc"
                            val = "Nama Produk"
                        Case "jumlah"
                            ' The header of the `jumlah` column follows the same StrTipe split,
                            ' naming either delivered quantity or remaining PO quantity.
                            Select Case StrTipe
                                Case "001"
                                    val = "Qty PO Masuk"
                                Case Else
                                    val = "Qty Sisa PO"
                            End Select
                    End Select
                    myds.Tables("MyTable").Columns(i).ColumnName = val
                    i = i + 1
                Next

                brw.DtGrid.Text = "Daftar Produk"
                brw.DtGrid.DataSource = myds
                brw.DtGrid.DataMember = "MyTable"
                brw.Name = "frmBrowse"
                brw.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 300
                brw.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 100
                ' Column 2 is the quantity. The mask shows digit grouping with two decimal places
                ' using the locale's separators.
                brw.DtGrid.DisplayLayout.Bands(0).Columns(2).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
                brw.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 150
                brw.DtGrid.DisplayLayout.Bands(0).Columns(2).MaskInput = "{LOC} n,nnn,nnn,nnn,nnn.nn"
                Dim urow As Integer = 0
                For Each MRow In brw.DtGrid.Rows
                    urow = urow + 1
                    If (urow Mod 2) = 1 Then
                        MRow.CellAppearance.BackColor = System.Drawing.Color.Khaki
                        MRow.CellAppearance.BackColor2 = System.Drawing.Color.White
                        MRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                Next
                If myvar2.Trim <> "" Then
                    For Each MRow In brw.DtGrid.Rows
                        If CType(myvar2.Trim.ToLower, String) = Microsoft.VisualBasic.Left(CType(MRow.Cells(0).Text.ToLower, String), myvar2.Trim.Length) Then
                            MRow.Activated = True
                            Exit For
                        End If
                    Next MRow
                End If
                ' The dialog result is handled exactly as in the other table-backed lookups.
                brw.ShowDialog()
                brw.Dispose()
                If Not NorneMexMod.mybrw1 = "" Then
                    myvar2 = NorneMexMod.mybrw1
                End If
            Case "srn"
                Dim brw As New FrmBrowse
                Dim val As String
                Dim MyDa As MySqlDataAdapter
                Dim conn As New MySqlConnection
                Dim MRow As UltraGridRow
                Dim i, j As Integer
                conn = F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
                ' The query lists receipt headers with the transaction-type name from the type
                ' master, limited to types whose form_code is 'WPB'. A receipt appears only if at
                ' least one of its lines still has qty − qty2 above zero.
                mysqlBrw = "select distinct a.`trno`,a.`trdate`,c.`name`,a.`ref_cons`,a.`ref_no`,a.`type_from`,a.`cd_from` from `trhsrnfa` a,`trdsrnfa` b,`master_transaction_tipe` c "
                mysqlBrw = mysqlBrw & "where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`type`=c.`code` and c.`form_code`='WPB' and b.`qty`-b.`qty2`>0 and a.`branch`=@branch "
                ' StrTipe maps to the receipt type that may be picked: "003" allows type '002',
                ' "005" allows '004', and "007" allows '007'. Any other StrTipe adds no type
                ' filter, so every WPB receipt with an open line is listed.
                Select Case StrTipe
                    Case "003"
                        mysqlBrw = mysqlBrw & " and a.type='002'"
                    Case "005"
                        mysqlBrw = mysqlBrw & " and a.type='004'"
                    Case "007"
                        mysqlBrw = mysqlBrw & " and a.type='007'"
                End Select
                ' GROUP BY trno keeps one row per receipt even when several of its lines qualify.
                mysqlBrw = mysqlBrw & " group by a.`trno` order by a.`trno`"
                MyDa = New MySqlDataAdapter(mysqlBrw, conn)
                MyDa.SelectCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                Dim MyCol As New System.Data.DataColumn
                MyDa.Fill(myds, "MyTable")
                i = 0
                ' type_from and ref_no have no entry here and keep their SQL names; both columns
                ' are hidden later.
                For Each MyCol In myds.Tables("MyTable").Columns
                    val = MyCol.ColumnName
                    Select Case MyCol.ColumnName
                        Case "trno"
                            val = "No. Masuk"
                        Case "trdate"
                            val = "Tgl Masuk"
                        Case "name"
                            val = "Tipe"
                        Case "ref_cons"
                            val = "No. Ref."
                        Case "cd_from"
                            val = "Dari"
                    End Select
                    myds.Tables("MyTable").Columns(i).ColumnName = val
                    i = i + 1
                Next

                brw.DtGrid.Text = "Daftar Pemasukkan Barang"
                brw.DtGrid.DataSource = myds
                brw.DtGrid.DataMember = "MyTable"
                brw.Name = "frmBrowse"
                Dim urow As Integer = 0
                ' Each row is rewritten in place for display. The reference is merged with its
                ' number, and the source code in column 6 is replaced with a name, chosen
                ' according to the source type in column 5.
                For Each MRow In brw.DtGrid.Rows
                    ' The reference and its number are joined with a dot into column 3. For
                    ' example, "INV" and "17" display as "INV.17", which is why column 4 can then
                    ' be hidden.
                    MRow.Cells(3).Value = MRow.Cells(3).Value & "." & MRow.Cells(4).Value.ToString
                    ' Source type "1" looks the code up in DtBra, "2" in DtSup and "4" in DtCust.
                    ' Each table is scanned for a row whose Item(1) equals the code, and column 6
                    ' takes that row's Item(0). Any other type, or a code with no match, leaves
                    ' the raw code in place.
                    Select Case CType(MRow.Cells(5).Text, String)
                        Case "1"
                            For j = 0 To DtBra.Rows.Count - 1
                                If MRow.Cells(6).Text = DtBra.Rows(j).Item(1) Then
                                    MRow.Cells(6).Value = DtBra.Rows(j).Item(0)
                                    Exit For
                                End If
                            Next
                        Case "2"
                            For j = 0 To DtSup.Rows.Count - 1
                                If MRow.Cells(6).Text = DtSup.Rows(j).Item(1) Then
                                    MRow.Cells(6).Value = DtSup.Rows(j).Item(0)
                                    Exit For
                                End If
                            Next
                        Case "4"
                            For j = 0 To DtCust.Rows.Count - 1
                                If MRow.Cells(6).Text = DtCust.Rows(j).Item(1) Then
                                    MRow.Cells(6).Value = DtCust.Rows(j).Item(0)
                                    Exit For
                                End If
                            Next
                    End Select
                    ' The row counter is advanced after the decoding, so shading still alternates
                    ' from the first row.
                    urow = urow + 1
                    If (urow Mod 2) = 1 Then
                        MRow.CellAppearance.BackColor = System.Drawing.Color.Khaki
                        MRow.CellAppearance.BackColor2 = System.Drawing.Color.White
                        MRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                Next
                brw.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = DefaultableBoolean.True
                brw.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = System.Drawing.Color.DarkGreen
                brw.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 150
                ' Column 4 is hidden because its value now sits in column 3. Column 5 is hidden
                ' because it only served to choose the lookup table.
                brw.DtGrid.DisplayLayout.Bands(0).Columns(4).Hidden = True
                brw.DtGrid.DisplayLayout.Bands(0).Columns(5).Hidden = True
                brw.DtGrid.DisplayLayout.Bands(0).Columns(6).Width = 250
                ' The prefix search runs against column 0, the receipt number.
                If myvar2.Trim <> "" Then
                    For Each MRow In brw.DtGrid.Rows
                        If CType(myvar2.Trim.ToLower, String) = Microsoft.VisualBasic.Left(CType(MRow.Cells(0).Text.ToLower, String), myvar2.Trim.Length) Then
                            MRow.Activated = True
                            Exit For
                        End If
                    Next MRow
                End If
                brw.ShowDialog()
                brw.Dispose()
                If Not NorneMexMod.mybrw1 = "" Then
                    myvar2 = NorneMexMod.mybrw1
                End If
            Case "srndetail"
                ' Three result columns are flagged for receipt lines, one more than for PO lines.
                NorneMexMod.mybrwcol1 = "1"
                NorneMexMod.mybrwcol2 = "2"
                NorneMexMod.mybrwcol3 = "3"
                Dim brw As New FrmBrowse
                Dim val As String
                Dim MyDa As MySqlDataAdapter
                Dim conn As New MySqlConnection
                Dim MyCol As New System.Data.DataColumn
                Dim MRow As UltraGridRow
                Dim i As Integer
                conn = F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
                ' The query lists products of one receipt that still have qty − qty2 above zero,
                ' and shows that remainder as `jumlah`. The header table is joined only so the
                ' receipt type can be filtered below; the `line` column is included so lines of
                ' the same product stay distinct.
                mysqlBrw = "select distinct b.`desc`,a.`product`,a.`qty`-a.`qty2` as `jumlah`,a.`line` from `trdsrnfa` a,`master_product` b,`trhsrnfa` c where a.`product`=b.`product` and a.`branch`=c.`branch` and a.`trno`=c.`trno` and a.`qty`-a.`qty2`>0 and a.`branch`=@branch and a.`trno`=@trno "
                ' The same StrTipe-to-receipt-type mapping as the receipt list, applied to the
                ' joined header. A receipt number from the wrong type then yields no rows.
                Select Case StrTipe
                    Case "003"
                        mysqlBrw = mysqlBrw & " and c.type='002'"
                    Case "005"
                        mysqlBrw = mysqlBrw & " and c.type='004'"
                    Case "007"
                        mysqlBrw = mysqlBrw & " and c.type='007'"
                End Select
                mysqlBrw = mysqlBrw & " order by b.`desc`"
                MyDa = New MySqlDataAdapter(mysqlBrw, conn)
                MyDa.SelectCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                ' The receipt number comes from TboxRef, so the receipt must be chosen before its
                ' lines are browsed.
                MyDa.SelectCommand.Parameters.AddWithValue("@trno", TboxRef.Text)
                MyDa.Fill(myds, "MyTable")
                i = 0
                For Each MyCol In myds.Tables("MyTable").Columns
                    val = MyCol.ColumnName
                    Select Case MyCol.ColumnName
                        Case "product"
                            val = "Kode Produk"
                        Case "desc"
                            val = "Nama Produk"
                        Case "jumlah"
                            val = "Qty Masuk"
                    End Select
                    myds.Tables("MyTable").Columns(i).ColumnName = val
                    i = i + 1
                Next

                ' Column 0 is the product name, column 1 the code and column 2 the remaining
                ' quantity, which gets the numeric mask. The `line` column keeps its default
                ' width.
                brw.DtGrid.Text = "Daftar Produk"
                brw.DtGrid.DataSource = myds
                brw.DtGrid.DataMember = "MyTable"
                brw.Name = "frmBrowse"
                brw.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 300
                brw.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 100
                brw.DtGrid.DisplayLayout.Bands(0).Columns(2).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
                brw.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 150
                brw.DtGrid.DisplayLayout.Bands(0).Columns(2).MaskInput = "{LOC} n,nnn,nnn,nnn,nnn.nn"
                Dim urow As Integer = 0
                For Each MRow In brw.DtGrid.Rows
                    urow = urow + 1
                    If (urow Mod 2) = 1 Then
                        MRow.CellAppearance.BackColor = System.Drawing.Color.Khaki
                        MRow.CellAppearance.BackColor2 = System.Drawing.Color.White
                        MRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                Next
                ' Prefix matching runs against the product name in column 0.
                If myvar2.Trim <> "" Then
                    For Each MRow In brw.DtGrid.Rows
                        If CType(myvar2.Trim.ToLower, String) = Microsoft.VisualBasic.Left(CType(MRow.Cells(0).Text.ToLower, String), myvar2.Trim.Length) Then
                            MRow.Activated = True
                            Exit For
                        End If
                    Next MRow
                End If
                brw.ShowDialog()
                brw.Dispose()
                If Not NorneMexMod.mybrw1 = "" Then
                    myvar2 = NorneMexMod.mybrw1
                End If
            Case "colli", "lokasi"
                ' Both stock lookups flag the same two result columns; only the order of colli and
                ' location differs between them.
                NorneMexMod.mybrwcol1 = "1"
                NorneMexMod.mybrwcol2 = "2"
                Dim brw As New FrmBrowse
                Dim val As String
                Dim MyDa As MySqlDataAdapter
                Dim conn As New MySqlConnection
                Dim MyCol As New System.Data.DataColumn
                Dim MRow As UltraGridRow
                Dim i As Integer
                conn = F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
                ' The two kinds run the same query with the first two columns swapped. The first
                ' column is the one the prefix search and the first result column use: batch/colli
                ' for "colli", location for "lokasi".
                Select Case LCase(myvar1)
                    Case "colli"
                        ' Only stock rows with a positive quantity for this branch and product are
                        ' offered.
                        mysqlBrw = "select distinct `colli`,`location`,`qty` from `master_stock_detail` where `branch`=@branch and `product`=@product and `qty`>0"
                        mysqlBrw = mysqlBrw & " order by `colli`,`location`"
                    Case "lokasi"
                        mysqlBrw = "select distinct `location`,`colli`,`qty` from `master_stock_detail` where `branch`=@branch and `product`=@product and `qty`>0"
                        mysqlBrw = mysqlBrw & " order by `location`,`colli`"
                End Select
                MyDa = New MySqlDataAdapter(mysqlBrw, conn)
                MyDa.SelectCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                ' The product code is taken from cell 5 of GridKeluar's active row, so a row must
                ' be active when this lookup opens. Appending "" turns an empty cell value into an
                ' empty string parameter.
                MyDa.SelectCommand.Parameters.AddWithValue("@product", Me.GridKeluar.ActiveRow.Cells(5).Value & "")
                MyDa.Fill(myds, "MyTable")
                i = 0
                For Each MyCol In myds.Tables("MyTable").Columns
                    val = MyCol.ColumnName
                    Select Case MyCol.ColumnName
                        Case "colli"
                            val = "Batch/Colli"
                        Case "location"
                            val = "Lokasi"
                        Case "qty"
                            val = "Jumlah Stok"
                    End Select
                    myds.Tables("MyTable").Columns(i).ColumnName = val
                    i = i + 1
                Next
                brw.DtGrid.Text = "Daftar Stok Barang"
                brw.DtGrid.DataSource = myds
                brw.DtGrid.DataMember = "MyTable"
                brw.Name = "frmBrowse"
                ' Widths follow the column order, so the colli column is 300 wide and the location
                ' column 100 wide in both kinds.
                Select Case LCase(myvar1)
                    Case "colli"
                        brw.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 300
                        brw.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 100
                    Case "lokasi"
                        brw.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 100
                        brw.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 300
                End Select
                ' Column 2 is the stock quantity in both orders and gets the numeric mask.
                brw.DtGrid.DisplayLayout.Bands(0).Columns(2).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
                brw.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 150
                brw.DtGrid.DisplayLayout.Bands(0).Columns(2).MaskInput = "{LOC} n,nnn,nnn,nnn,nnn.nn"
                Dim urow As Integer = 0
                For Each MRow In brw.DtGrid.Rows
                    urow = urow + 1
                    If (urow Mod 2) = 1 Then
                        MRow.CellAppearance.BackColor = System.Drawing.Color.Khaki
                        MRow.CellAppearance.BackColor2 = System.Drawing.Color.White
                        MRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                Next
                ' The typed text is matched against colli or location, whichever comes first for
                ' this kind.
                If myvar2.Trim <> "" Then
                    For Each MRow In brw.DtGrid.Rows
                        If CType(myvar2.Trim.ToLower, String) = Microsoft.VisualBasic.Left(CType(MRow.Cells(0).Text.ToLower, String), myvar2.Trim.Length) Then
                            MRow.Activated = True
                            Exit For
                        End If
                    Next MRow
                End If
                brw.ShowDialog()
                brw.Dispose()
                If Not NorneMexMod.mybrw1 = "" Then
                    myvar2 = NorneMexMod.mybrw1
                End If
            Case "stok"
                ' This lookup lists stock only: no mybrwcol field is set, and mybrw1 is never
                ' copied back, so the method returns myvar2 as passed whatever the user does in
                ' the dialog.
                Dim brw As New FrmBrowse
                Dim val As String
                Dim MyDa As MySqlDataAdapter
                Dim conn As New MySqlConnection
                Dim MRow As UltraGridRow
                conn = F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
                ' All products with positive stock in the branch are listed by name with batch,
                ' location, quantity and qop. Ordering by name, then colli, then location groups a
                ' product's stock rows together.
                mysqlBrw = "select distinct b.`desc`,a.`colli`,a.`location`,a.`qty`,a.`qop` from `master_stock_detail` a, `master_product` b where a.`product`=b.`product` and a.`branch`=@branch and a.`qty`>0"
                mysqlBrw = mysqlBrw & " order by b.`desc`,a.`colli`,a.`location`"
                MyDa = New MySqlDataAdapter(mysqlBrw, conn)
                MyDa.SelectCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                Dim MyCol As New System.Data.DataColumn
                Dim i As Integer
                MyDa.Fill(myds, "MyTable")
                i = 0
                For Each MyCol In myds.Tables("MyTable").Columns
                    val = MyCol.ColumnName
                    Select Case MyCol.ColumnName
                        Case "desc"
                            val = "Produk"
                        Case "colli"
                            val = "Batch/Colli"
                        Case "location"
                            val = "Lokasi"
                        Case "qty"
                            val = "Jumlah Stok"
                        Case "qop"
                            val = "Jlh Stok Di Tempat Lain"
                    End Select
                    myds.Tables("MyTable").Columns(i).ColumnName = val
                    i = i + 1
                Next
                brw.DtGrid.Text = "Daftar Stok Semua Barang"
                brw.DtGrid.DataSource = myds
                brw.DtGrid.DataMember = "MyTable"
                brw.Name = "frmBrowse"
                brw.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 300
                brw.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 100
                ' Columns 3 and 4 are the two quantities and get the same grouped two-decimal
                ' mask.
                brw.DtGrid.DisplayLayout.Bands(0).Columns(3).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
                brw.DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 150
                brw.DtGrid.DisplayLayout.Bands(0).Columns(3).MaskInput = "{LOC} n,nnn,nnn,nnn,nnn.nn"
                brw.DtGrid.DisplayLayout.Bands(0).Columns(4).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
                brw.DtGrid.DisplayLayout.Bands(0).Columns(4).Width = 150
                brw.DtGrid.DisplayLayout.Bands(0).Columns(4).MaskInput = "{LOC} n,nnn,nnn,nnn,nnn.nn"
                Dim urow As Integer = 0
                For Each MRow In brw.DtGrid.Rows
                    urow = urow + 1
                    If (urow Mod 2) = 1 Then
                        MRow.CellAppearance.BackColor = System.Drawing.Color.Khaki
                        MRow.CellAppearance.BackColor2 = System.Drawing.Color.White
                        MRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                Next
                ' Prefix matching runs against the product name in column 0.
                If myvar2.Trim <> "" Then
                    For Each MRow In brw.DtGrid.Rows
                        If CType(myvar2.Trim.ToLower, String) = Microsoft.VisualBasic.Left(CType(MRow.Cells(0).Text.ToLower, String), myvar2.Trim.Length) Then
                            MRow.Activated = True
                            Exit For
                        End If
                    Next MRow
                End If
                brw.ShowDialog()
                brw.Dispose()
        End Select
        ' Holds mybrw1 when a table-backed lookup or the trno lookup returned a pick, and the
        ' caller's original text otherwise.
        Return myvar2
    End Function

End Class
