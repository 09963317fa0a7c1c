' Saves the active product's price tiers, dated cost prices and stock detail values to MySQL, and
' loads product data into the edit controls. The save routines follow one path: check rights, take
' the product code from the active row of GrdProduk (except PSaved3), open a connection from
' F_con, then write each flagged grid or table row. When a product row is activated, a loader is
' chosen by the active tab's key. ptampil2 fills the controls and stores the loaded values in the
' Old* fields and boobaru. The change handlers compare against those fields to decide whether to
' enable the save tool or to revert the code box.
Imports Infragistics.Win.UltraWinTabControl
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports NORNEMEX.NorneMexMod
Imports NORNEMEX.NorneMex1
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Documents.Excel
Imports MySql.Data.MySqlClient
Partial Public Class FrmProduk
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the GridHJual price tiers for the active product. Cells 1 and 2 hold a quantity
    ''' range, cell 3 the price, cell 4 a new-row flag, cell 5 an edited flag and cell 6 the stored
    ''' line. A row is written only when its lower bound does not exceed its upper bound and the
    ''' price is positive, so a range of 10 to 5, or a price of 0, is skipped without any message.
    ''' </summary>
    Private Sub PSaved2(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim BoolAda As Boolean = False
        ' Any one of the create, edit or delete rights is enough to continue; the save is refused
        ' only when all three are zero.
        If intCreate = 0 And intEdit = 0 And intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Dim sqlcon As New MySqlConnection
        Dim cmd As New MySqlCommand
        Dim StrSql As String

        ' The product code comes from cell 1 of the active product row. With no active row it is
        ' empty, so the code box gets an error mark and the routine returns.
        Dim strkode As String = If(GrdProduk.ActiveRow Is Nothing, "", GrdProduk.ActiveRow.Cells(1).Text)
        If strkode = "" Then
            ErrProv.SetError(TBoxkode, "Tidak Ada Produk yang dipilih ")
            BoolAda = True
        End If
        ' When strstat is "D" and boobaru marks the product as not yet loaded from the database,
        ' the routine returns without writing.
        If BoolAda = True Or (boobaru = True And strstat = "D") Then ' ini untuk delete
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        sqlcon = F_con(Strsvr, strusr, strpass, StrdbMain)

        'open conection
        Try
            sqlcon.Open()
            ''simpan data item
            For Each row1 As Infragistics.Win.UltraWinGrid.UltraGridRow In GridHJual.Rows
                Dim strberjml As String = ""
                Dim decdijual As Decimal
                Dim intjml As Integer
                Dim intjml1 As Integer

                Dim intpd As Integer
                Dim intpb As Integer
                Dim strline As Integer
                ' CInt and CDec throw on empty or non-numeric cells. The Catch below then ends the
                ' loop, and rows already executed stay written.
                intjml = CInt(row1.Cells(1).Value) 'nilai
                intjml1 = CInt(row1.Cells(2).Value) 'nilai
                decdijual = CDec(row1.Cells(3).Value) 'nilai
                intpd = row1.Cells(4).Value '0 atau 1 tambah atau diedit
                intpb = row1.Cells(5).Value 'jika 1 diedit
                strline = row1.Cells(6).Value ' 2 line
                If intjml <= intjml1 And decdijual > 0 Then
                    ' The new-row flag is checked first, so a row flagged as both new and edited
                    ' is inserted. A row with neither flag leaves strberjml empty and is skipped.
                    If intpd = 1 Then
                        strberjml = "INSERT INTO `master_product_price`(`user_edit`,`grpe`,`branch`,`product`,`jumlah1`,`jumlah2` ,`hrg_jual`)" &
                        " VALUES(@usr,@grp,@bra,@prod,@jml1,@jml2,@hrg)"
                    ElseIf intpb = 1 Then
                        ' The update matches on branch, product and line, so cell 6 must identify
                        ' the stored row. The insert does not list line, so its @line parameter is
                        ' unused.
                        strberjml = "`user_update`=@usr,`grpu`=@grp,`jumlah1`=@jml1,`jumlah2`=@jml2,`hrg_jual`=@hrg"
                        strberjml = "UPDATE `master_product_price` SET " & strberjml & " WHERE `branch`=@bra AND `product`=@prod AND `line`=@line"
                    End If
                    If strberjml <> "" Then
                        ' Each statement gets its own command on the shared open connection.
                        ' myCommand is a form-level field, so afterwards it holds the last
                        ' statement that ran.
                        myCommand = New MySqlCommand(strberjml, sqlcon)
                        myCommand.Parameters.AddWithValue("@usr", strusr)
                        myCommand.Parameters.AddWithValue("@grp", strgrp)
                        myCommand.Parameters.AddWithValue("@bra", strgbra)
                        myCommand.Parameters.AddWithValue("@prod", strkode)
                        myCommand.Parameters.AddWithValue("@jml1", intjml)
                        myCommand.Parameters.AddWithValue("@jml2", intjml1)
                        myCommand.Parameters.AddWithValue("@hrg", decdijual)
                        myCommand.Parameters.AddWithValue("@line", strline)
                        myCommand.ExecuteNonQuery()
                    End If
                End If
            Next
            ' strpes is cleared only when every row succeeded; after an exception it keeps its
            ' value.
            strpes = ""
            If strstat = "D" Then
                MessageBox.Show(" Data telah dihapus ")
            Else
                MessageBox.Show(" Data telah disimpan")
            End If
        Catch myerror As Exception
            ' Conversion, connection and SQL errors all end up here, and the connection is still
            ' closed afterwards.
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        sqlcon.Close()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Writes dated cost prices from DTHarga for the active product. Column 1 holds the date,
    ''' column 2 the cost, and column 3 a state flag: 1 updates the stored row for that branch,
    ''' product and date, 2 inserts one, and any other value is ignored.
    ''' </summary>
    Private Sub PSaved4(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim BoolAda As Boolean = False
        ' Pushes pending GrdHarga edits into the bound data before DTHarga is read, so a cell
        ' still being edited is included.
        GrdHarga.UpdateData()
        If intCreate = 0 And intEdit = 0 And intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Dim sqlcon As New MySqlConnection
        Dim cmd As New MySqlCommand
        Dim StrSql As String

        Dim strkode As String = If(GrdProduk.ActiveRow Is Nothing, "", GrdProduk.ActiveRow.Cells(1).Text)
        If strkode = "" Then
            ErrProv.SetError(TBoxkode, "Tidak Ada Produk yang dipilih ")
            BoolAda = True
        End If
        If BoolAda = True Or (boobaru = True And strstat = "D") Then ' ini untuk delete
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        sqlcon = F_con(Strsvr, strusr, strpass, StrdbMain)

        'open conection
        Try
            sqlcon.Open()
            For Each row1 As DataRow In DTHarga.Rows
                Dim dttgl As Date
                ' Column 1 must hold a date; a DBNull there throws and stops the loop.
                dttgl = row1(1)
                ' The date is sent as eight-digit year-month-day text. Both the update's WHERE
                ' clause and the insert use this text.
                Dim strtgl As String = dttgl.ToString("yyyyMMdd")
                Dim decdijual As Decimal
                Dim intjml As Integer
                decdijual = row1(2)
                intjml = CInt(row1(3))
                Dim strberjml As String = ""
                ' An update runs even when the cost is zero, but an insert needs a positive cost,
                ' so a flag-2 row costing 0 writes nothing.
                If intjml = 1 Then
                    strberjml = "`user_update`=@usr,`grpu`=@grp,`hrg_modal`=@hrg"
                    strberjml = "UPDATE `master_product_modal_detail` SET " & strberjml & " WHERE `branch`=@bra AND `product`=@prod AND `date`=@tgl"
                End If
                If intjml = 2 And decdijual > 0 Then
                    strberjml = "INSERT INTO `master_product_modal_detail`(`user_edit`,`grpe`,`branch`,`product`,`date`,`hrg_modal`)" &
                    " VALUES(@usr,@grp,@bra,@prod,@tgl,@hrg)"
                End If
                If strberjml <> "" Then
                    myCommand = New MySqlCommand(strberjml, sqlcon)
                    myCommand.Parameters.AddWithValue("@usr", strusr)
                    myCommand.Parameters.AddWithValue("@grp", strgrp)
                    myCommand.Parameters.AddWithValue("@bra", strgbra)
                    myCommand.Parameters.AddWithValue("@prod", strkode)
                    myCommand.Parameters.AddWithValue("@tgl", strtgl)
                    myCommand.Parameters.AddWithValue("@hrg", decdijual)
                    myCommand.ExecuteNonQuery()
                End If
            Next
            strpes = ""
            If strstat = "D" Then
                MessageBox.Show(" Data telah dihapus ")
            Else
                MessageBox.Show(" Data telah disimpan")
            End If
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        sqlcon.Close()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Writes GrdSa stock values as one batched command. Every row with flag 1 in cell 7 adds an
    ''' UPDATE of bbq (cell 5) and bbq_rp (cell 6). When cell 8 is blank the update targets
    ''' master_stock_detail by location (cell 4), product (cell 1) and colli (cell 3); otherwise it
    ''' targets master_stock_detail1 by the cell 8 text and product.
    ''' </summary>
    Private Sub PSaved3(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim sqlcon As New MySqlConnection
        Dim cmd As New MySqlCommand
        Dim StrSql As String
        sqlcon = F_con(Strsvr, strusr, strpass, StrdbMain)
        ' Commits pending grid edits before the rows are read; unlike the other saves, no active
        ' product is required, because each row names its own.
        GrdSa.UpdateData()

        If intCreate = 0 And intEdit = 0 And intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        'open conection
        Try
            sqlcon.Open()
            Dim intx As Integer = 0
            Dim rchtext As New RichTextBox
            rchtext.Text = ""
            ' One command collects every statement and parameter. The shared values @usr, @grp and
            ' @bra are added once and used by all statements.
            cmd.Parameters.AddWithValue("@usr", strusr)
            cmd.Parameters.AddWithValue("@grp", strgrp)
            cmd.Parameters.AddWithValue("@bra", strgbra)
            For Each row1 As Infragistics.Win.UltraWinGrid.UltraGridRow In GrdSa.Rows
                Dim strprod As String = CStr(row1.Cells(1).Value)
                Dim strcolli As String = CStr(row1.Cells(3).Value)
                Dim strloc As String = CStr(row1.Cells(4).Value)
                Dim decbbq As Decimal = CDec(row1.Cells(5).Value)
                Dim decrp As Decimal = CDec(row1.Cells(6).Value)
                Dim intjml As Integer = CInt(row1.Cells(7).Value)
                Dim strbarcode As String = ""
                Dim strberjml As String = ""
                If intjml = 1 Then
                    ' intx suffixes the per-row parameters so statements in one batch don't clash.
                    ' The first flagged row uses @bbq0, @rp0 and @prod0, the second @bbq1, and so
                    ' on. It advances only for flagged rows.
                    strberjml = "`user_update`=@usr,`grpu`=@grp,`bbq`=@bbq" & intx & ",`bbq_rp`=@rp" & intx
                    If row1.Cells(8).Text = "" Then
                        strberjml = "UPDATE `master_stock_detail` SET " & strberjml & " WHERE `branch`=@bra AND `location`=@loc" & intx & " AND `product`=@prod" & intx & " AND `colli`=@colli" & intx & "; "
                        cmd.Parameters.AddWithValue("@loc" & intx, strloc)
                        cmd.Parameters.AddWithValue("@colli" & intx, strcolli)
                    Else
                        strberjml = "UPDATE `master_stock_detail1` SET " & strberjml & " WHERE `branch`=@bra AND `msisdn`=@msisdn" & intx & " AND `product`=@prod" & intx & "; "
                        cmd.Parameters.AddWithValue("@msisdn" & intx, row1.Cells(8).Text)
                    End If
                    cmd.Parameters.AddWithValue("@bbq" & intx, decbbq)
                    cmd.Parameters.AddWithValue("@rp" & intx, decrp)
                    cmd.Parameters.AddWithValue("@prod" & intx, strprod)
                    intx = intx + 1
                End If
                If strberjml <> "" Then
                    ' The RichTextBox serves only as a text buffer; each statement is appended
                    ' with its own trailing semicolon.
                    rchtext.Text = rchtext.Text + strberjml
                End If
            Next
            If rchtext.Text <> "" Then
                ' The whole batch plus a trailing commit runs in one ExecuteNonQuery. If no row
                ' was flagged, nothing runs, yet the saved message below still appears.
                cmd.CommandText = rchtext.Text & " commit;"
                cmd.Connection = sqlcon
                myCommand = cmd
                myCommand.ExecuteNonQuery()
            End If
            strpes = ""
            MessageBox.Show(" Data telah disimpan")
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        sqlcon.Close()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Loads the view of the active tab for the newly activated product: key 0 loads master data,
    ''' and keys 5, 6 and 9 go to their own loaders. Other tabs, and rows with an empty code, load
    ''' nothing.
    ''' </summary>
    Private Sub GrdProduk_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdProduk.AfterRowActivate
        If GrdProduk.ActiveRow.Cells(1).Text <> "" Then
            With TabCtrl.ActiveTab
                Select Case .Key
                    Case 0 : ptampil2(GrdProduk.ActiveRow.Cells(1).Text)
                    Case 5 : PtampilHis(GrdProduk.ActiveRow.Cells(1).Text)
                    Case 6 : PtampilJual(GrdProduk.ActiveRow.Cells(1).Text)
                    Case 9 : PtampilHis1(GrdProduk.ActiveRow.Cells(1).Text)
                End Select
            End With
        End If
    End Sub

    ''' <summary>
    ''' Loads product strkey into the edit controls and records the loaded values in the Old*
    ''' fields. The save and delete tools are disabled first. Delete is re-enabled only when the
    ''' product row exists and the user has delete rights.
    ''' </summary>
    Sub ptampil2(ByVal strkey As String)

        Me.Cursor = Cursors.WaitCursor
        Dim sqlcon As New MySqlConnection
        sqlcon = F_con(Strsvr, strusr, strpass, StrdbMain)

        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        Dim StrSql As String
        Dim cmd As MySqlCommand
        Dim dr As MySqlDataReader
        Dim intX As Int16
        Dim intY As Int16
        Dim intZ As Int16
        Dim intA As Int16
        Try
            sqlcon.Open()

            ''cek data prev
            RBtn1.Checked = True
            ' RBtn1 is checked before the query, and only a seri value of "1" switches the choice
            ' to RBtn2.
            StrSql = "SELECT `desc`,`category`,`merk`,`jenis`,`tipe`,`seri` FROM `master_product` WHERE `product`=@prod"
            cmd = New MySqlCommand(StrSql, sqlcon)
            cmd.Parameters.AddWithValue("@prod", strkey)
            dr = cmd.ExecuteReader
            ' boobaru becomes False only inside this loop, so it changes only when the product
            ' exists; otherwise it keeps its earlier value.
            While dr.Read()
                OldStrkode = strkey
                TBoxNama.Text = IIf(IsDBNull(dr("desc")) = True, "", dr("desc"))
                OldStrNama = TBoxNama.Text
                ' A NULL category, brand, type or kind becomes "0", so the combo comparisons below
                ' always have a value.
                OldStrKat = IIf(IsDBNull(dr("category")) = True, "0", dr("category"))

                OldStrMerk = IIf(IsDBNull(dr("merk")) = True, "0", dr("merk"))
                OldStrJenis = IIf(IsDBNull(dr("jenis")) = True, "0", dr("jenis"))
                OldStrTipe = IIf(IsDBNull(dr("tipe")) = True, "0", dr("tipe"))
                OldStrSeri = IIf(IsDBNull(dr("seri")) = True, "0", dr("seri"))

                TBoxkode.Text = OldStrkode
                If OldStrSeri = "1" Then
                    RBtn2.Checked = True
                End If
                If CBoxKat.Items.Count > 0 Then
                    For intX = 0 To CBoxKat.Items.Count - 1
                        ' A combo item matches when its last ten characters, trimmed, equal the
                        ' stored key; for example, an item ending in seven spaces and "K01"
                        ' matches "K01". With no match the combo text is left as it was.
                        If Strings.Right(CBoxKat.Items(intX), 10).Trim = OldStrKat Then
                            CBoxKat.Text = CBoxKat.Items(intX)
                            Exit For
                        End If
                    Next
                End If
                If CBoxMerk.Items.Count > 0 Then
                    For intY = 0 To CBoxMerk.Items.Count - 1
                        If Strings.Right(CBoxMerk.Items(intY), 10).Trim = OldStrMerk Then
                            CBoxMerk.Text = CBoxMerk.Items(intY)
                            Exit For
                        End If
                    Next
                End If
                If CBoxJenis.Items.Count > 0 Then
                    For intZ = 0 To CBoxJenis.Items.Count - 1
                        If Strings.Right(CBoxJenis.Items(intZ), 10).Trim = OldStrJenis Then
                            CBoxJenis.Text = CBoxJenis.Items(intZ)
                            Exit For
                        End If
                    Next
                End If
                If CBoxTipe.Items.Count > 0 Then
                    For intA = 0 To CBoxTipe.Items.Count - 1
                        If Strings.Right(CBoxTipe.Items(intA), 10).Trim = OldStrTipe Then
                            CBoxTipe.Text = CBoxTipe.Items(intA)
                            Exit For
                        End If
                    Next
                End If
                boobaru = False
                If intDelete = 1 Then TBarM.Tools(2).SharedProps.Enabled = True
            End While
            dr.Close()
            ''=qty
            If boobaru = False Then
                StrSql = "SELECT `qty`,`qop` FROM `master_stock_branch` WHERE `product`=@prod and `branch`=@bra"
                cmd = New MySqlCommand(StrSql, sqlcon)
                cmd.Parameters.AddWithValue("@prod", strkey)
                cmd.Parameters.AddWithValue("@bra", strgbra)
                dr = cmd.ExecuteReader
                TBoxSaldo.Text = 0
                While dr.Read()
                    ' The balance is qty plus qop, with NULL counted as 0, so qty 40 and qop 5
                    ' show 45. If several rows match, the last one read wins.
                    TBoxSaldo.Text = (IIf(IsDBNull(dr("qty")) = True, 0, dr("qty")) + IIf(IsDBNull(dr("qop")) = True, 0, dr("qop")))
                End While
                dr.Close()
                ' The loop keeps the values of the last row read. With no row, the cost fields and
                ' Old* values stay at the zeros set just below.
                StrSql = "SELECT DISTINCT `hrg_modal`,`total_pembayaran_po`,`qty_po` FROM `master_product_modal` WHERE `branch`=@bra and `product`=@prod"
                cmd = New MySqlCommand(StrSql, sqlcon)
                cmd.Parameters.AddWithValue("@bra", strgbra)
                cmd.Parameters.AddWithValue("@prod", strkey)
                dr = cmd.ExecuteReader
                OldDecharga = 0
                OldDecttlpo = 0
                OldDecqtypo = 0
                TBoxModal.Text = 0
                While dr.Read()
                    OldDecharga = CDec(IIf(IsDBNull(dr("hrg_modal")) = True, 0, dr("hrg_modal")))
                    OldDecttlpo = CDec(IIf(IsDBNull(dr("total_pembayaran_po")) = True, 0, dr("total_pembayaran_po")))
                    OldDecqtypo = CDec(IIf(IsDBNull(dr("qty_po")) = True, 0, dr("qty_po")))
                    TBoxModal.Text = OldDecharga
                    TBoxQtyPO.Value = OldDecqtypo
                    TBoxByrPO.Value = OldDecttlpo
                End While
                dr.Close()
            End If
            ' Edit rights unlock the cost, PO quantity and PO payment boxes and the price save
            ' button. Nothing here locks them again.
            If intEdit = 1 Then
                TBoxModal.Enabled = True
                BtnPSimpan.Visible = True
                TBoxByrPO.Enabled = True
                TBoxQtyPO.Enabled = True
            End If
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        sqlcon.Close()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub TBoxKode_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxkode.KeyUp
        If e.KeyCode = Keys.Enter Then
            TBoxNama.Focus()
        End If
    End Sub

    ''' <summary>
    ''' For an existing product the code box is locked: any edit is reverted to OldStrkode and
    ''' marked with an error. The revert raises TextChanged again, but the text then matches
    ''' OldStrkode, so nothing more happens.
    ''' </summary>
    Private Sub TBoxKode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBoxkode.TextChanged
        If boobaru = False And TBoxkode.Text <> OldStrkode Then
            ErrProv.SetError(TBoxkode, "Kode Produk tidak boleh diganti")
            TBoxkode.Text = OldStrkode
            TBoxkode.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus to the category box. Any other key that leaves the name different from the
    ''' loaded one enables the save tool when the user has create rights (new product) or edit
    ''' rights (existing product). Changing the name back does not disable the tool.
    ''' </summary>
    Private Sub TBoxNama_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNama.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CBoxKat.Focus()
            Case Else
                If TBoxNama.Text <> OldStrNama Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Applies the same enable rule to the category. It compares the key in the last ten characters
    ''' of the selected text with OldStrKat.
    ''' </summary>
    Private Sub CBoxKat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBoxKat.SelectedIndexChanged
        If Strings.Right(CBoxKat.Text, 10).Trim <> OldStrKat Then
            If boobaru = True Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

End Class
