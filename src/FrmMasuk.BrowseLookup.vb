' Lets the incoming-goods form pick a record from a lookup dialog and get its key back. FBrw reads
' a lookup kind and a starting text. For most kinds it queries MySQL for the current branch,
' renames the result columns to display captions, and loads them into a FrmBrowse grid. It then
' rewrites coded cells, stripes the rows and pre-activates the first row whose first cell starts
' with the starting text. After the modal dialog closes, any non-empty mybrw1 replaces the
' starting text as the return value. The mybrw and mybrwcol fields are shared with the dialog:
' FBrw clears them before every lookup and reads mybrw1 afterwards.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Partial Public Class FrmMasuk
    Inherits Form

    ''' <summary>
    ''' Returns myvar2 unchanged when the lookup kind is unknown or nothing was chosen, otherwise
    ''' the chosen value from mybrw1. For "podetail" and "sindetail" the transaction number comes
    ''' from TboxRef.Text, not from myvar2. Apart from "trno", myvar2 is only the typed prefix used
    ''' to pre-activate a row before the dialog opens. Every branch follows the same sequence of
    ''' query, rename, bind, format, pre-activate, ShowDialog and Dispose, and then reads mybrw1.
    ''' </summary>
    Public Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        ' All counters start at 0 on every call, and exactly one Select Case branch runs. So
        ' whichever counter a branch uses for row striping or column renaming always begins at 0,
        ' even where two branches share the same variable.
        Dim intX, intY, I, J, x1, y1, y4, cIU, cIA2 As Integer
        Dim cIA, cIA1, cIA3 As Int16
        Dim mybx As String
        ' A new DataSet is created per call, so "MyTable" is always filled into an empty set. Its
        ' column names and order are exactly those of the branch's SELECT list.
        Dim myds As New DataSet
        Dim strColName As String = ""

        ' The shared selection fields are cleared first, so a value left by an earlier lookup can
        ' never be taken as this lookup's choice. After ShowDialog, mybrw1 can only be non-empty
        ' if code run during the dialog set it.
        mybrw1 = ""
        mybrw2 = ""
        mybrw3 = ""
        mybrw4 = ""
        ' Only the "podetail", "sindetail" and "produk" branches set the mybrwcol fields again.
        ' For every other kind they stay empty while the dialog is open.
        mybrwcol1 = ""
        mybrwcol2 = ""
        mybrwcol3 = ""

        ' LCase makes the kind match case-insensitively, so "PO" and "po" behave the same. A kind
        ' with no Case opens no dialog, and the function then returns myvar2 untouched.
        Select Case LCase(myvar1)
            Case "trno"
                ' This kind builds no query here: FrmBrowse1 receives only the form code through
                ' strtransaksi. The typed prefix in myvar2 is not used to pre-activate anything.
                Dim mybw As New FrmBrowse1
                mybw.strtransaksi = strformcode
                mybw.ShowDialog()
                mybw.Dispose()
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If
            Case "trnoxx"
                Dim mybw As New FrmBrowse
                Dim cn As New MySqlConnection
                Dim da As MySqlDataAdapter
                Dim dc As DataColumn
                cn = F_con(Strsvr, strusr, strpass, StrdbMain)
                ' Later code addresses cells by position, so this SELECT order is a contract: 0
                ' trno, 1 trdate, 2 type, 3 ref_cons, 4 ref_no, 5 type_from, 6 cd_from, 7 Remarks.
                ' Reordering the list breaks the cell rewriting, the hidden columns and the widths
                ' below.
                mybx = "select distinct `trno`,`trdate`,`type`,`ref_cons`,`ref_no`,`type_from`,`cd_from`,`Remarks` from `trhsrnfa` where `branch`=@branch order by `trno`"
                da = New MySqlDataAdapter(mybx, cn)
                ' The branch is passed as a parameter, so only rows of the current branch in
                ' strgbra are listed.
                da.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
                dc = New DataColumn
                ' Fill opens the connection returned by F_con if it is closed and closes it again
                ' afterwards, so no explicit Open is needed here.
                da.Fill(myds, "MyTable")
                ' Columns without a Case keep their database name, here ref_no and type_from.
                For Each dc In myds.Tables("MyTable").Columns
                    strColName = dc.ColumnName
                    Select Case dc.ColumnName
                        Case "trno"
                            strColName = "No. Masuk"
                        Case "trdate"
                            strColName = "Tgl Masuk"
                        Case "type"
                            strColName = "Tipe"
                        Case "ref_cons"
                            strColName = "No. Ref."
                        Case "cd_from"
                            strColName = "Dari"
                        Case "Remarks"
                            strColName = "Keterangan"
                    End Select
                    ' Columns(cIA) is the column dc being visited, because cIA starts at 0 and
                    ' grows by one per pass. Only ColumnName changes, so cell indexes below still
                    ' follow the SELECT order.
                    myds.Tables("MyTable").Columns(cIA).ColumnName = strColName
                    cIA = cIA + 1
                Next
                mybw.DtGrid.Text = "Daftar No. Masuk"
                mybw.DtGrid.DataSource = myds
                mybw.DtGrid.DataMember = "MyTable"
                mybw.Name = "frmBrowse"
                Dim MyRow As UltraGridRow
                For Each MyRow In mybw.DtGrid.Rows
                    ' Merges the reference prefix and number into one cell, for example ref_cons
                    ' "SJ" and ref_no "104" give "SJ.104". That is why column 4 is hidden further
                    ' down.
                    MyRow.Cells(3).Value = MyRow.Cells(3).Value & "." & MyRow.Cells(4).Value.ToString
                    ' DtTipe is searched for a row whose item 1 equals the type code, and that
                    ' row's item 0 replaces the code. The first match wins, and a code with no
                    ' match stays as it was.
                    For intY = 0 To DtTipe.Rows.Count - 1
                        If MyRow.Cells(2).Value = DtTipe.Rows(intY).Item(1) Then
                            MyRow.Cells(2).Value = DtTipe.Rows(intY).Item(0)
                            Exit For
                        End If
                    Next
                    ' type_from decides which table decodes cd_from: "1" uses DtBra, "2" DtSup,
                    ' "3" DtLoc and "4" DtCust. Cell 5 is overwritten with a label before its
                    ' lookup runs, which is harmless because Select Case already evaluated the
                    ' original value. Any other value leaves cells 5 and 6 unchanged.
                    Select Case MyRow.Cells(5).Value
                        Case "1"
                            MyRow.Cells(5).Value = "Cabang"
                            For intX = 0 To DtBra.Rows.Count - 1
                                If MyRow.Cells(6).Value = DtBra.Rows(intX).Item(1) Then
                                    MyRow.Cells(6).Value = DtBra.Rows(intX).Item(0)
                                    Exit For
                                End If
                            Next
                        Case "2"
                            MyRow.Cells(5).Value = "Supplier"
                            For intX = 0 To DtSup.Rows.Count - 1
                                If MyRow.Cells(6).Value = DtSup.Rows(intX).Item(1) Then
                                    MyRow.Cells(6).Value = DtSup.Rows(intX).Item(0)
                                    Exit For
                                End If
                            Next
                        Case "3"
                            MyRow.Cells(5).Value = "Lokasi"
                            For intX = 0 To DtLoc.Rows.Count - 1
                                If MyRow.Cells(6).Value = DtLoc.Rows(intX).Item(1) Then
                                    MyRow.Cells(6).Value = DtLoc.Rows(intX).Item(0)
                                    Exit For
                                End If
                            Next
                        Case "4"
                            MyRow.Cells(5).Value = "Pelanggan"
                            For intX = 0 To DtCust.Rows.Count - 1
                                If MyRow.Cells(6).Value = DtCust.Rows(intX).Item(1) Then
                                    MyRow.Cells(6).Value = DtCust.Rows(intX).Item(0)
                                    Exit For
                                End If
                            Next
                    End Select
                    I = I + 1
                    If I Mod 2 = 1 Then
                        MyRow.CellAppearance.BackColor = Color.Khaki
                        MyRow.CellAppearance.BackColor2 = Color.White
                        MyRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                Next
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = DefaultableBoolean.True
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 150
                ' Column 4 is hidden because its value was merged into column 3. Column 5 is
                ' hidden even though it now holds a label.
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(4).Hidden = True
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(5).Hidden = True
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(6).Width = 250
                ' Pre-activation compares the trimmed, lower-cased prefix with the same number of
                ' leading characters of the first cell. For example, myvar2 " tr01 " becomes
                ' "tr01" and activates the first row whose first cell starts with "TR01". A blank
                ' myvar2 activates nothing.
                If myvar2.Trim <> "" Then
                    For Each MyRow In mybw.DtGrid.Rows
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(MyRow.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            MyRow.Activated = True
                            Exit For
                        End If
                    Next
                End If
                ' ShowDialog blocks until the dialog closes, so mybrw1 is read only after the user
                ' finished. Dispose releases the dialog before the result is used.
                mybw.ShowDialog()
                mybw.Dispose()
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If
            Case "po"
                Dim mybw As New FrmBrowse
                Dim cn As New MySqlConnection
                Dim da As MySqlDataAdapter
                Dim dc As DataColumn
                cn = F_con(Strsvr, strusr, strpass, StrdbMain)
                ' DISTINCT over header columns collapses a PO's detail lines into one row. A PO is
                ' listed when at least one detail line passes the quantity filter below. Column
                ' order is 0 trno, 1 trdate, 2 po_no, 3 name, 4 dt_del.
                mybx = "select distinct a.`trno`,a.`trdate`,a.`po_no`,c.`name`,a.`dt_del` from `trhpofa` a,`trdpofa` b, `master_supplier` c "
                mybx = mybx & "where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`trno`=b.`trno` and a.`cd_sup`=c.`code` and a.`jenis_po`='1'"
                ' When StrTipe is "012", the list holds POs that have a fully delivered line,
                ' where qty minus qty_del is 0. For every other StrTipe it holds POs with a line
                ' still outstanding, for example qty 10 and qty_del 4.
                If StrTipe = "012" Then
                    mybx = mybx & " AND b.`qty`-b.`qty_del`=0 and a.`branch`=@branch order by a.trno"
                Else
                    mybx = mybx & " AND b.`qty`>b.`qty_del` and a.`branch`=@branch order by a.trno"
                End If
                da = New MySqlDataAdapter(mybx, cn)
                da.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
                dc = New DataColumn
                da.Fill(myds, "MyTable")
                For Each dc In myds.Tables("MyTable").Columns
                    strColName = dc.ColumnName
                    Select Case dc.ColumnName
                        Case "trno"
                            strColName = "No. PO"
                        Case "trdate"
                            strColName = "Tgl PO"
                        Case "name"
                            strColName = "Nama Supplier "
                        Case "po_no"
                            strColName = "No. PO Supplier "
                        Case "dt_del"
                            strColName = "Tgl Sampai"
                    End Select
                    myds.Tables("MyTable").Columns(cIA).ColumnName = strColName
                    cIA = cIA + 1
                Next
                mybw.DtGrid.Text = "Daftar Purchase Order (Fisik)"
                mybw.DtGrid.DataSource = myds
                mybw.DtGrid.DataMember = "MyTable"
                mybw.Name = "frmBrowse"
                Dim MyRow As UltraGridRow
                For Each MyRow In mybw.DtGrid.Rows
                    ' intX serves only as the stripe counter in this branch, so odd-numbered rows
                    ' are khaki as in the other branches.
                    intX = intX + 1
                    If intX Mod 2 = 1 Then
                        MyRow.CellAppearance.BackColor = Color.Khaki
                        MyRow.CellAppearance.BackColor2 = Color.White
                        MyRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                Next
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = DefaultableBoolean.True
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
                ' Column 3 is the supplier name, which gets the wide column.
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 250
                If myvar2.Trim <> "" Then
                    For Each MyRow In mybw.DtGrid.Rows
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(MyRow.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            MyRow.Activated = True
                            Exit For
                        End If
                    Next
                End If
                mybw.ShowDialog()
                mybw.Dispose()
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If
            ' Identical to "po" except for jenis_po = '2' and the grid caption. A change to one of
            ' these two branches usually needs the same change in the other.
            Case "pou"
                Dim mybw As New FrmBrowse
                Dim cn As New MySqlConnection
                Dim da As MySqlDataAdapter
                Dim dc As DataColumn
                cn = F_con(Strsvr, strusr, strpass, StrdbMain)
                mybx = "select distinct a.`trno`,a.`trdate`,a.`po_no`,c.`name`,a.`dt_del` from `trhpofa` a,`trdpofa` b, `master_supplier` c "
                mybx = mybx & "where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`trno`=b.`trno` and a.`cd_sup`=c.`code` and a.`jenis_po`='2'"
                If StrTipe = "012" Then
                    mybx = mybx & " AND b.`qty`-b.`qty_del`=0 and a.`branch`=@branch order by a.trno"
                Else
                    mybx = mybx & " AND b.`qty`>b.`qty_del` and a.`branch`=@branch order by a.trno"
                End If
                da = New MySqlDataAdapter(mybx, cn)
                da.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
                dc = New DataColumn
                da.Fill(myds, "MyTable")
                For Each dc In myds.Tables("MyTable").Columns
                    strColName = dc.ColumnName
                    Select Case dc.ColumnName
                        Case "trno"
                            strColName = "No. PO"
                        Case "trdate"
                            strColName = "Tgl PO"
                        Case "name"
                            strColName = "Nama Supplier "
                        Case "po_no"
                            strColName = "No. PO Supplier "
                        Case "dt_del"
                            strColName = "Tgl Sampai"
                    End Select
                    myds.Tables("MyTable").Columns(cIA).ColumnName = strColName
                    cIA = cIA + 1
                Next
                mybw.DtGrid.Text = "Daftar Purchase Order (Electric Unit)"
                mybw.DtGrid.DataSource = myds
                mybw.DtGrid.DataMember = "MyTable"
                mybw.Name = "frmBrowse"
                Dim MyRow As UltraGridRow
                For Each MyRow In mybw.DtGrid.Rows
                    ' cIU is this branch's stripe counter, and it starts at 0 like the others.
                    cIU = cIU + 1
                    If cIU Mod 2 = 1 Then
                        MyRow.CellAppearance.BackColor = Color.Khaki
                        MyRow.CellAppearance.BackColor2 = Color.White
                        MyRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                Next
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = DefaultableBoolean.True
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 250
                If myvar2.Trim <> "" Then
                    For Each MyRow In mybw.DtGrid.Rows
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(MyRow.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            MyRow.Activated = True
                            Exit For
                        End If
                    Next
                End If
                mybw.ShowDialog()
                mybw.Dispose()
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If
            Case "sop"
                Dim mybw As New FrmBrowse
                Dim cn As New MySqlConnection
                Dim da As MySqlDataAdapter
                Dim dc As DataColumn
                cn = F_con(Strsvr, strusr, strpass, StrdbMain)
                ' Lists stock-count headers that have at least one detail line with a positive
                ' qty_selisih still larger than qty2. For example, qty_selisih 5 with qty2 3
                ' qualifies, while qty_selisih 5 with qty2 5 does not.
                mybx = "select distinct a.`trno`,a.`trdate`,a.`remarks` from `trhsopfa` a,`trdsopfa` b "
                mybx = mybx & "where a.`branch`=b.`branch` and a.`trno`=b.`trno` AND b.`qty_selisih`>0 AND b.`qty_selisih`-b.`qty2`>0 and a.`branch`=@branch order by a.trno"
                da = New MySqlDataAdapter(mybx, cn)
                da.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
                dc = New DataColumn
                da.Fill(myds, "MyTable")
                For Each dc In myds.Tables("MyTable").Columns
                    strColName = dc.ColumnName
                    Select Case dc.ColumnName
                        Case "trno"
                            strColName = "No. SOP"
                        Case "trdate"
                            strColName = "Tgl SOP"
                        Case "remarks"
                            strColName = "Keterangan"
                    End Select
                    ' cIA1 plays the same positional role here that cIA plays in the other
                    ' branches.
                    myds.Tables("MyTable").Columns(cIA1).ColumnName = strColName
                    cIA1 = cIA1 + 1
                Next
                mybw.DtGrid.Text = "Daftar Stok Opname"
                mybw.DtGrid.DataSource = myds
                mybw.DtGrid.DataMember = "MyTable"
                mybw.Name = "frmBrowse"
                Dim MyRow As UltraGridRow
                For Each MyRow In mybw.DtGrid.Rows
                    cIA2 = cIA2 + 1
                    If cIA2 Mod 2 = 1 Then
                        MyRow.CellAppearance.BackColor = Color.Khaki
                        MyRow.CellAppearance.BackColor2 = Color.White
                        MyRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                Next
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = DefaultableBoolean.True
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
                ' Column 2 is remarks, which gets the wide column in this three-column list.
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 250
                If myvar2.Trim <> "" Then
                    For Each MyRow In mybw.DtGrid.Rows
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(MyRow.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            MyRow.Activated = True
                            Exit For
                        End If
                    Next
                End If
                mybw.ShowDialog()
                mybw.Dispose()
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If
            Case "podetail"
                ' These three fields are set after the clearing above and before the dialog opens,
                ' so they hold these values while the product list is shown.
                mybrwcol1 = "1"
                mybrwcol2 = "2"
                mybrwcol3 = "3"
                Dim mybw As New FrmBrowse
                Dim cn As New MySqlConnection
                Dim da As MySqlDataAdapter
                Dim dc As DataColumn
                cn = F_con(Strsvr, strusr, strpass, StrdbMain)
                ' Lists one PO's product lines that are still outstanding, with jumlah = qty -
                ' qty_del. For example, qty 12 with qty_del 5 shows 7, and a fully delivered line
                ' is left out. Column order is 0 desc, 1 product, 2 jumlah, 3 price.
                mybx = "select distinct b.`desc`,a.`product`,a.`qty`-a.`qty_del` as `jumlah`,a.price from `trdpofa` a,`master_product` b " & "" _
                       & "where a.`product`=b.`product` and a.`qty`-a.`qty_del`>0 and a.`branch`=@branch and a.`trno`=@trno order by b.`desc`"

                da = New MySqlDataAdapter(mybx, cn)
                da.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
                ' The PO number comes from TboxRef.Text, so that box must already hold the PO
                ' before this kind is requested. If it is empty or does not match, the grid opens
                ' with no rows.
                da.SelectCommand.Parameters.AddWithValue("@trno", TboxRef.Text)
                dc = New DataColumn
                da.Fill(myds, "MyTable")
                For Each dc In myds.Tables("MyTable").Columns
                    strColName = dc.ColumnName
                    Select Case dc.ColumnName
                        Case "product"
                            strColName = "Kode Produk"
                        Case "desc"
                            strColName = "Nama Produk"
                        Case "jumlah"
                            strColName = "Qty PO"
                    End Select
                    myds.Tables("MyTable").Columns(cIA3).ColumnName = strColName
                    cIA3 = cIA3 + 1
                Next
                mybw.DtGrid.Text = "Daftar Produk"
                mybw.DtGrid.DataSource = myds
                mybw.DtGrid.DataMember = "MyTable"
                mybw.Name = "frmBrowse"
                ' Column 0 is the product description here, so it gets the widest column ahead of
                ' the code in column 1.
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 300
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 100
                ' The mask shows the outstanding quantity with locale group separators and two
                ' decimals. IncludeBoth keeps both the literals and the prompt characters in the
                ' displayed text.
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(2).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 150
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(2).MaskInput = "{LOC} n,nnn,nnn,nnn,nnn.nn"
                Dim MyRow As UltraGridRow
                For Each MyRow In mybw.DtGrid.Rows
                    intX = intX + 1
                    If intX Mod 2 = 1 Then
                        MyRow.CellAppearance.BackColor = Color.Khaki
                        MyRow.CellAppearance.BackColor2 = Color.White
                        MyRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                Next
                ' Because column 0 is the description in this branch, the typed prefix is matched
                ' against product names, not product codes.
                If myvar2.Trim <> "" Then
                    For Each MyRow In mybw.DtGrid.Rows
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(MyRow.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            MyRow.Activated = True
                            Exit For
                        End If
                    Next
                End If
                mybw.ShowDialog()
                mybw.Dispose()
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If
            Case "sin"
                Dim mybw As New FrmBrowse
                Dim cn As New MySqlConnection
                Dim da As MySqlDataAdapter
                Dim dc As DataColumn
                cn = F_con(Strsvr, strusr, strpass, StrdbMain)
                ' Lists outgoing-goods headers with at least one line where qty exceeds qty2. The
                ' join with master_transaction_tipe, restricted to form_code 'WKB', puts the type
                ' name into column 2 directly, so no DtTipe lookup is needed. Column order is 0
                ' trno, 1 trdate, 2 name, 3 ref_cons, 4 ref_no, 5 type_to, 6 cd_to.
                mybx = "select distinct a.`trno`,a.`trdate`,c.`name`,a.`ref_cons`,a.`ref_no`,a.`type_to`,a.`cd_to` from `trhsinfa` a,`trdsinfa` b,`master_transaction_tipe` c "
                mybx = mybx & "where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`type`=c.`code` and c.`form_code`='WKB' and b.`qty`-b.`qty2`>0 and a.`branch`=@branch "
                ' StrTipe picks which outgoing type fits this form. "003" maps to type '002' and
                ' "005" maps to '004'. "008" to "011" each map to the same code, and any other
                ' StrTipe applies no type filter at all.
                Select Case StrTipe
                    Case "003"
                        mybx = mybx & " and a.type='002'"
                    Case "005"
                        mybx = mybx & " and a.type='004'"
                    Case "008", "009", "010", "011"
                        ' Only the four literal codes in this Case can reach the concatenation, so
                        ' the appended text is always one of them.
                        mybx = mybx & " and a.type='" & StrTipe & "'"
                End Select
                mybx = mybx & " order by a.trno"
                da = New MySqlDataAdapter(mybx, cn)
                da.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
                dc = New DataColumn
                da.Fill(myds, "MyTable")
                For Each dc In myds.Tables("MyTable").Columns
                    strColName = dc.ColumnName
                    Select Case dc.ColumnName
                        Case "trno"
                            strColName = "No. Keluar"
                        Case "trdate"
                            strColName = "Tgl Keluar"
                        Case "name"
                            strColName = "Tipe"
                        Case "ref_cons"
                            strColName = "No. Ref."
                        Case "cd_to"
                            strColName = "Ke"
                    End Select
                    myds.Tables("MyTable").Columns(cIA).ColumnName = strColName
                    cIA = cIA + 1
                Next
                mybw.DtGrid.Text = "Daftar Pengeluaran Barang"
                mybw.DtGrid.DataSource = myds
                mybw.DtGrid.DataMember = "MyTable"
                mybw.Name = "frmBrowse"
                Dim MyRow As UltraGridRow
                For Each MyRow In mybw.DtGrid.Rows
                    ' Merges the reference into column 3 the same way as in "trnoxx", which is why
                    ' column 4 is hidden below.
                    MyRow.Cells(3).Value = MyRow.Cells(3).Value & "." & MyRow.Cells(4).Value.ToString
                    ' Compares by cell Text, not Value. Only type_to values "1", "2" and "4" are
                    ' decoded, via DtBra, DtSup and DtCust. Unlike "trnoxx", cell 5 keeps its
                    ' code, and a value such as "3" leaves cd_to undecoded.
                    Select Case MyRow.Cells(5).Text
                        Case "1"
                            For x1 = 0 To DtBra.Rows.Count - 1
                                If MyRow.Cells(6).Text = DtBra.Rows(x1).Item(1) Then
                                    MyRow.Cells(6).Value = DtBra.Rows(x1).Item(0)
                                    Exit For
                                End If
                            Next
                        Case "2"
                            For y1 = 0 To DtSup.Rows.Count - 1
                                If MyRow.Cells(6).Text = DtSup.Rows(y1).Item(1) Then
                                    MyRow.Cells(6).Value = DtSup.Rows(y1).Item(0)
                                    Exit For
                                End If
                            Next
                        Case "4"
                            For y4 = 0 To DtCust.Rows.Count - 1
                                If MyRow.Cells(6).Text = DtCust.Rows(y4).Item(1) Then
                                    MyRow.Cells(6).Value = DtCust.Rows(y4).Item(0)
                                    Exit For
                                End If
                            Next
                    End Select
                    cIA2 = cIA2 + 1
                    If cIA2 Mod 2 = 1 Then
                        MyRow.CellAppearance.BackColor = Color.Khaki
                        MyRow.CellAppearance.BackColor2 = Color.White
                        MyRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                Next
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = DefaultableBoolean.True
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
                ' Column 2 is the type name, and column 6 is the decoded destination, which gets
                ' the wide column.
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 150
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(4).Hidden = True
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(5).Hidden = True
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(6).Width = 250
                If myvar2.Trim <> "" Then
                    For Each MyRow In mybw.DtGrid.Rows
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(MyRow.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            MyRow.Activated = True
                            Exit For
                        End If
                    Next
                End If
                mybw.ShowDialog()
                mybw.Dispose()
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If
            Case "sindetail"
                mybrwcol1 = "1"
                mybrwcol2 = "2"
                mybrwcol3 = "3"
                Dim mybw As New FrmBrowse
                Dim cn As New MySqlConnection
                Dim da As MySqlDataAdapter
                Dim dc As DataColumn
                cn = F_con(Strsvr, strusr, strpass, StrdbMain)
                ' Same shape as "podetail" but for one outgoing transaction: jumlah = qty - qty2
                ' for lines with some quantity left. The header table c is joined only so the type
                ' filter below can be applied.
                mybx = "select distinct b.`desc`,a.`product`,a.`qty`-a.`qty2` as `jumlah`,a.price from `trdsinfa` a,`master_product` b,`trhsinfa` c where a.`product`=b.`product` and a.`branch`=c.`branch` and a.`trno`=c.`trno` and a.`qty`-a.`qty2`>0 and a.`branch`=@branch and a.`trno`=@trno "
                ' Uses the same StrTipe-to-type mapping as "sin". A transaction chosen through
                ' "sin" therefore also passes the filter here, provided StrTipe has not changed in
                ' between.
                Select Case StrTipe
                    Case "003"
                        mybx = mybx & " and c.type='002'"
                    Case "005"
                        mybx = mybx & " and c.type='004'"
                    Case "008", "009", "010", "011"
                        mybx = mybx & " and c.type='" & StrTipe & "'"
                End Select
                mybx = mybx & " order by b.`desc`"
                da = New MySqlDataAdapter(mybx, cn)
                da.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
                ' As with "podetail", the transaction number must already be in TboxRef.Text
                ' before this kind is requested.
                da.SelectCommand.Parameters.AddWithValue("@trno", TboxRef.Text)
                dc = New DataColumn
                da.Fill(myds, "MyTable")
                For Each dc In myds.Tables("MyTable").Columns
                    strColName = dc.ColumnName
                    Select Case dc.ColumnName
                        Case "product"
                            strColName = "Kode Produk"
                        Case "desc"
                            strColName = "Nama Produk"
                        Case "jumlah"
                            strColName = "Qty Keluar"
                    End Select
                    myds.Tables("MyTable").Columns(cIA3).ColumnName = strColName
                    cIA3 = cIA3 + 1
                Next
                mybw.DtGrid.Text = "Daftar Produk"
                mybw.DtGrid.DataSource = myds
                mybw.DtGrid.DataMember = "MyTable"
                mybw.Name = "frmBrowse"
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 300
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 100
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(2).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 150
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(2).MaskInput = "{LOC} n,nnn,nnn,nnn,nnn.nn"
                Dim MyRow As UltraGridRow
                For Each MyRow In mybw.DtGrid.Rows
                    I = I + 1
                    If I Mod 2 = 1 Then
                        MyRow.CellAppearance.BackColor = Color.Khaki
                        MyRow.CellAppearance.BackColor2 = Color.White
                        MyRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                Next
                If myvar2.Trim <> "" Then
                    For Each MyRow In mybw.DtGrid.Rows
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(MyRow.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            MyRow.Activated = True
                            Exit For
                        End If
                    Next
                End If
                mybw.ShowDialog()
                mybw.Dispose()
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If
            Case "produk"
                ' Only mybrwcol1 is set for the product list. mybrwcol2 and mybrwcol3 stay empty
                ' from the clearing above.
                mybrwcol1 = "1"
                Dim mybw As New FrmBrowse
                Dim cn As New MySqlConnection
                Dim da As MySqlDataAdapter
                Dim dc As DataColumn
                cn = F_con(Strsvr, strusr, strpass, StrdbMain)
                ' The product master is queried without a branch filter, so the same list appears
                ' for every branch. Column order is 0 desc, 1 product.
                mybx = "select distinct `desc`,`product` from `master_product`"
                ' RBtnJnsSrn1 limits the list to categories other than 3, and RBtnJnsSrn2 to
                ' category 3. With neither radio button checked, every product is listed.
                If RBtnJnsSrn1.Checked = True Then
                    mybx = mybx + " WHERE `category`<>3"
                End If
                If RBtnJnsSrn2.Checked = True Then
                    mybx = mybx + " WHERE `category`=3"
                End If
                mybx = mybx + " order by `desc`"
                da = New MySqlDataAdapter(mybx, cn)
                dc = New DataColumn
                da.Fill(myds, "MyTable")
                For Each dc In myds.Tables("MyTable").Columns
                    strColName = dc.ColumnName
                    Select Case dc.ColumnName
                        Case "product"
                            strColName = "Kode Produk"
                        Case "desc"
                            strColName = "Nama Produk"
                    End Select
                    myds.Tables("MyTable").Columns(cIA).ColumnName = strColName
                    cIA = cIA + 1
                Next
                mybw.DtGrid.Text = "Daftar Produk"
                mybw.DtGrid.DataSource = myds
                mybw.DtGrid.DataMember = "MyTable"
                mybw.Name = "frmBrowse"
                ' Description first and wider, code second, matching the SELECT order above.
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 300
                mybw.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 100
                Dim MyRow As UltraGridRow
                For Each MyRow In mybw.DtGrid.Rows
                    J = J + 1
                    If J Mod 2 = 1 Then
                        MyRow.CellAppearance.BackColor = Color.Khaki
                        MyRow.CellAppearance.BackColor2 = Color.White
                        MyRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                Next
                If myvar2.Trim <> "" Then
                    For Each MyRow In mybw.DtGrid.Rows
                        ' As in the detail branches, the prefix is matched against the description
                        ' in column 0.
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(MyRow.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            MyRow.Activated = True
                            Exit For
                        End If
                    Next
                End If
                mybw.ShowDialog()
                mybw.Dispose()
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If

        End Select
        ' Returns either the caller's original myvar2, untrimmed, or the non-empty mybrw1 set
        ' during the dialog. Callers cannot tell from the result alone whether the user picked the
        ' row that was already typed.
        Return myvar2
    End Function
End Class
