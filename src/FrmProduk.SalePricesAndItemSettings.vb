' Loads and saves per-product settings for the product form: the sale price tiers of one product
' from master_product_price, its cost price in master_product_modal, its status flag in
' master_product, and the branch's product grouping tree in master_product_tree. PTampilSetting
' fills DtSetItem with every product's description and code and rebuilds TreeSIKelompok from saved
' rows. The user then adds group nodes by typing a name, attaches checked products to the active
' group, and removes nodes with Delete, and BtnSISave_Click replaces the branch's stored tree with
' what is shown. Each database method opens its own connection from NorneMex1.F_con with the
' shared credentials and reports errors in a message box instead of rethrowing. All branch-scoped
' queries use strgbra.
Imports LumenWorks.Framework.IO.Csv
Imports MySql.Data.MySqlClient
Imports Infragistics.Win

Partial Public Class FrmProduk
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills DTHargaJual with the price tiers of product strkey for the current branch, ordered by
    ''' jumlah1, with toolbar tools 1 and 2 disabled for the load.
    ''' </summary>
    Sub PtampilJual(ByVal strkey As String)
        Dim Baris As UltraWinGrid.UltraGridRow
        Dim myConnection As New MySqlConnection  'decaration konfigurasi database
        myConnection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        ' Needs an active row in GrdProduk; this runs outside the Try, so without one the method
        ' stops here before loading.
        LblProduk.Text = GrdProduk.ActiveRow.Cells(2).Text
        ' Cleared first so that calling again for another product does not stack the old tiers.
        DTHargaJual.Rows.Clear()
        Dim mySQL As String
        Dim KodeGroup As Integer
        Dim Modal As Decimal
        Dim i As Integer
        Dim Total, RowA As Integer
        Dim YN As Integer
        Try
            myConnection.Open()
            mySQL = "SELECT `jumlah1`,`jumlah2`,`hrg_jual`,`line` FROM `master_product_price` WHERE `branch`=@branch AND `product`=@product ORDER By `jumlah1`"
            Dim myCommand As New MySqlCommand(mySQL, myConnection)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@product", strkey)
            Dim MyReader As MySqlDataReader = myCommand.ExecuteReader()
            While MyReader.Read
                ' Each NULL column becomes 0. Column 0 gets the running count Total, so three rows
                ' read are numbered 1, 2, 3. Columns 4 and 5 are left unset for loaded rows.
                KodeGroup = IIf(IsDBNull(MyReader("jumlah1")), 0, MyReader("jumlah1"))
                i = IIf(IsDBNull(MyReader("jumlah2")), 0, MyReader("jumlah2"))
                Modal = IIf(IsDBNull(MyReader("hrg_jual")), 0, MyReader("hrg_jual"))
                RowA = IIf(IsDBNull(MyReader("line")), 0, MyReader("line"))
                Dim Kelompok As DataRow
                Kelompok = DTHargaJual.NewRow
                Total = Total + 1
                Kelompok(0) = Total
                Kelompok(1) = KodeGroup
                Kelompok(2) = i
                Kelompok(3) = Modal
                ' The stored `line` value is kept in column 6 alongside the displayed values.
                Kelompok(6) = RowA
                DTHargaJual.Rows.Add(Kelompok)
            End While
            MyReader.Close()

        Catch ex As Exception
            ' Rows read before a failure stay in the table, and the connection is still closed
            ' below because the Catch does not exit.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        myConnection.Close()

        ' With no tiers read, or a failed query, one default row is added: number 1, zero amounts,
        ' column 4 set to 1. This ensures DTHargaJual is never empty after the load.
        If DTHargaJual.Rows.Count = 0 Then
            Dim Kelompok As DataRow
            Kelompok = DTHargaJual.NewRow
            Kelompok(0) = 1
            Kelompok(1) = 0
            Kelompok(2) = 0
            Kelompok(3) = 0
            Kelompok(4) = 1
            Kelompok(5) = 0
            Kelompok(6) = 0
            DTHargaJual.Rows.Add(Kelompok)
        End If

        ' YN counts rows from 1, so the 1st, 3rd, 5th and later odd rows get the khaki shading and
        ' even rows keep their default look.
        For Each Baris In GridHJual.Rows
            YN = YN + 1
            If YN Mod 2 = 1 Then
                Baris.CellAppearance.BackColor = Color.Khaki
                Baris.CellAppearance.BackColor2 = Color.White
                Baris.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If
        Next
        ' Activates the second cell of the first row so input starts there. SendKeys then queues
        ' two F2 presses to whichever control has focus.
        GridHJual.Rows(0).Activate()
        GridHJual.ActiveRow.Cells(1).Activate()
        SendKeys.Send("{F2}")
        SendKeys.Send("{F2}")
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Re-enables toolbar tool 1 only when boobaru is False and intEdit is 1. Any exception is
    ''' swallowed.
    ''' </summary>
    Private Sub RBtn1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn1.CheckedChanged
        Try
            If boobaru = False AndAlso intEdit = 1 Then
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Pressing Enter adds the typed text as a new top-level group. Blank text only returns focus
    ''' to the box.
    ''' </summary>
    Private Sub TBoxSIKelompok_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxSIKelompok.KeyUp
        If e.KeyCode = Keys.Enter Then
            If TBoxSIKelompok.Text.Trim = "" Then
                TBoxSIKelompok.Focus()
                Exit Sub
            ElseIf TBoxSIKelompok.Text.Trim <> "" Then

                Dim NodeSI As New UltraWinTree.UltraTreeNode
                Dim alReadyEx1 As Boolean = False
                '----------------------------------------------------------------------------------------
                Dim keyBaru As Integer = TreeSIKelompok.Nodes.Count + 1
                ' The key starts at the node count plus one and rises until unused. For example,
                ' with three nodes keyed 1, 2 and 4 it tries 4, finds it taken, and uses 5.
                Do While Not IsNothing(TreeSIKelompok.GetNodeByKey(keyBaru.ToString))
                    keyBaru = keyBaru + 1
                Loop
                NodeSI.Key = keyBaru
                NodeSI.Text = TBoxSIKelompok.Text
                ' The duplicate check ignores case but not surrounding spaces, and looks only at
                ' top-level nodes. A duplicate is dropped without notice, but the box is still
                ' cleared.
                For z As Integer = 0 To TreeSIKelompok.Nodes.Count - 1
                    If TreeSIKelompok.Nodes(z).Text.ToLower = NodeSI.Text.ToLower Then
                        alReadyEx1 = True
                        Exit For
                    End If
                Next
                If alReadyEx1 = False Then
                    TreeSIKelompok.Nodes.Add(NodeSI)
                End If
                TBoxSIKelompok.Text = ""

            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves every checked product row (column 0 equal to 1) under the active tree node. A product
    ''' row is unchecked before its node is added. It needs at least one product, at least one node,
    ''' and an active node with text.
    ''' </summary>
    Private Sub BtnSIProduk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSIProduk.Click
        If DtSetItem.Rows.Count > 0 And TreeSIKelompok.Nodes.Count > 0 Then

            If Not IsNothing(TreeSIKelompok.ActiveNode) AndAlso TreeSIKelompok.ActiveNode.Text <> "" Then
                For i As Integer = 0 To DtSetItem.Rows.Count - 1
                    If DtSetItem.Rows(i).Item(0) = 1 Then
                        DtSetItem.Rows(i).Item(0) = 0
                        Dim Node As New UltraWinTree.UltraTreeNode
                        ' The node key is the product code from column 2. BtnSISave_Click later
                        ' writes this key as the product, and TreeSIKelompok_KeyUp matches on it.
                        Node.Key = DtSetItem.Rows(i).Item(2)
                        Node.Text = (DtSetItem.Rows(i).Item(1))

                        Try
                            ' If Add throws, the message reports a product taken more than once.
                            ' The row stays unchecked and the loop goes on with the next product.
                            TreeSIKelompok.ActiveNode.Nodes.Add(Node)
                        Catch ex As Exception
                            MessageBox.Show("Produk tidak boleh diambil lebih dari 1 kali")
                        End Try

                    End If
                Next
            End If

        End If
    End Sub

    ''' <summary>
    ''' Replaces the branch's stored tree. It deletes every `group`=0 row for the branch, then
    ''' inserts one row per top-level node and one per child. Statements run without a transaction,
    ''' so an error after the DELETE leaves only the rows inserted up to that point.
    ''' </summary>
    Private Sub BtnSISave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSISave.Click
        Dim myConnection As New MySqlConnection  'decaration konfigurasi database
        Dim mystrKode, mystrKelompok, strsatuan As String
        Dim i As Integer
        myCommand = New MySqlCommand(mySQL, myConnection)
        myConnection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = ""
        Try
            myConnection.Open()
            mySQL = "DELETE FROM `master_product_tree` WHERE `branch`=@branch and `group`=0"
            myCommand = New MySqlCommand(mySQL, myConnection)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.ExecuteNonQuery()
            If TreeSIKelompok.Nodes.Count > 0 Then
                For i = 0 To TreeSIKelompok.Nodes.Count - 1
                    mystrKelompok = TreeSIKelompok.Nodes(i).Key
                    strsatuan = TreeSIKelompok.Nodes(i).Text
                    ' A group row has no product value. PTampilSetting reads such rows back as ""
                    ' and turns them into top-level nodes.
                    mySQL = "INSERT INTO `master_product_tree`(`user_edit`,`grpe`,`branch`,`name`,`group`)"
                    mySQL = mySQL & " VALUES(@user_edit,@grpe,@branch,@name,0)"
                    myCommand = New MySqlCommand(mySQL, myConnection)
                    myCommand.Parameters.AddWithValue("@user_edit", strusr)
                    myCommand.Parameters.AddWithValue("@grpe", strgrp)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@name", strsatuan)
                    myCommand.ExecuteNonQuery()
                    If TreeSIKelompok.Nodes(i).Nodes.Count > 0 Then
                        For u As Integer = 0 To TreeSIKelompok.Nodes(i).Nodes.Count - 1
                            mystrKelompok = TreeSIKelompok.Nodes(i).Nodes(u).Key
                            mystrKode = TreeSIKelompok.Nodes(i).Nodes(u).Text
                            ' A child row stores its parent's text, still held in strsatuan, as
                            ' `name`, and the child's key as `product`. That is how PTampilSetting
                            ' finds the parent again.
                            mySQL = "INSERT INTO `master_product_tree`(`user_edit`,`grpe`,`branch`,`name`,`product`,`group`)"
                            mySQL = mySQL & " VALUES(@user_edit,@grpe,@branch,@name,@product,0)"
                            myCommand = New MySqlCommand(mySQL, myConnection)
                            myCommand.Parameters.AddWithValue("@user_edit", strusr)
                            myCommand.Parameters.AddWithValue("@grpe", strgrp)
                            myCommand.Parameters.AddWithValue("@branch", strgbra)
                            myCommand.Parameters.AddWithValue("@name", strsatuan)
                            myCommand.Parameters.AddWithValue("@product", mystrKelompok)

                            myCommand.ExecuteNonQuery()
                        Next
                    End If
                Next
            End If
            MessageBox.Show("Data Kelompok Produk telah di simpan")
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        myConnection.Close()
    End Sub
    ''' <summary>
    ''' Loads every product into DtSetItem (description in column 1, code in column 2), shades odd
    ''' rows of GrdProduk, then rebuilds TreeSIKelompok. DtSetItem must be filled first, because
    ''' child nodes take their text from it.
    ''' </summary>
    Sub PTampilSetting()
        Dim YN As Integer
        Me.Cursor = Cursors.WaitCursor
        Dim myConnection As New MySqlConnection  'decaration konfigurasi database
        myConnection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        myConnection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim mySQL, stage, grup, Deskripsi, Produk As String
        Dim Baris As UltraWinGrid.UltraGridRow
        Try
            myConnection.Open()
            mySQL = "SELECT `desc`,`product` FROM `master_product` order by `desc`"
            Dim myCommand As New MySqlCommand(mySQL, myConnection)
            Dim MyReader As MySqlDataReader = myCommand.ExecuteReader()
            ' Clearing DtSetItem before reading avoids duplicate product rows when the method is
            ' called again.
            DtSetItem.Rows.Clear()
            While MyReader.Read
                Deskripsi = IIf(IsDBNull(MyReader("desc")), "", MyReader("desc"))
                grup = IIf(IsDBNull(MyReader("product")), "", MyReader("product"))
                Dim UnitBaru As DataRow
                UnitBaru = DtSetItem.NewRow
                UnitBaru(1) = Deskripsi
                UnitBaru(2) = grup
                DtSetItem.Rows.Add(UnitBaru)
            End While
            MyReader.Close()
            For Each Baris In GrdProduk.Rows
                YN = YN + 1
                If YN Mod 2 = 1 Then
                    Baris.CellAppearance.BackColor = Color.Khaki
                    Baris.CellAppearance.BackColor2 = Color.White
                    Baris.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                End If
            Next

            TreeSIKelompok.Nodes.Clear()
            ' A child row attaches only if a top-level node with the same name (trimmed,
            ' case-insensitive) already exists when the row is read. Otherwise it is dropped.
            mySQL = "SELECT `name`,`product` FROM  `master_product_tree` where `branch`=@branch and `group`=0 order by `name`,`line`"
            myCommand = New MySqlCommand(mySQL, myConnection)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            MyReader = myCommand.ExecuteReader()
            While MyReader.Read
                stage = IIf(IsDBNull(MyReader("name")), "", MyReader("name"))
                grup = IIf(IsDBNull(MyReader("product")), "", MyReader("product"))
                If grup = "" Then
                    Dim Node As New UltraWinTree.UltraTreeNode
                    ' Group keys follow the load order, so the third group read gets key 3, in
                    ' line with the scheme TBoxSIKelompok_KeyUp continues.
                    Node.Key = TreeSIKelompok.Nodes.Count + 1
                    Node.Text = stage
                    TreeSIKelompok.Nodes.Add(Node)
                Else
                    Produk = ""
                    ' Looks up the product description by code. A code missing from DtSetItem
                    ' gives a node with blank text.
                    For Each row As DataRow In DtSetItem.Rows
                        If grup = row(2) Then
                            Produk = row(1)
                            Exit For
                        End If
                    Next
                    Dim Node2 As New UltraWinTree.UltraTreeNode
                    Node2.Key = grup
                    Node2.Text = Produk
                    For u1 As Integer = 0 To TreeSIKelompok.Nodes.Count - 1
                        If TreeSIKelompok.Nodes(u1).Text.ToLower.Trim = stage.ToLower.Trim Then
                            TreeSIKelompok.Nodes(u1).Nodes.Add(Node2)
                            Exit For
                        End If
                    Next
                End If
            End While
            MyReader.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        myConnection.Close()
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Delete removes the active node. The search checks each top-level key first, then that node's
    ''' children, and stops at the first match. Any exception, such as no active node, is swallowed.
    ''' </summary>
    Private Sub TreeSIKelompok_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TreeSIKelompok.KeyUp
        If e.KeyCode = Keys.Delete Then
            Try
                Dim ja As Boolean = False
                For i As Integer = 0 To TreeSIKelompok.Nodes.Count - 1
                    If TreeSIKelompok.Nodes(i).Key = TreeSIKelompok.ActiveNode.Key Then
                        TreeSIKelompok.Nodes(i).Remove()
                        ja = True
                    Else
                        For u As Integer = 0 To TreeSIKelompok.Nodes(i).Nodes.Count - 1
                            If TreeSIKelompok.Nodes(i).Nodes(u).Key = TreeSIKelompok.ActiveNode.Key Then
                                TreeSIKelompok.Nodes(i).Nodes(u).Remove()
                                ja = True
                                Exit For
                            End If
                        Next
                    End If
                    If ja = True Then Exit For
                Next
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same rule as RBtn1: tool 1 is enabled only when boobaru is False and intEdit is 1.
    ''' </summary>
    Private Sub RBtn2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn2.CheckedChanged
        Try
            If boobaru = False AndAlso intEdit = 1 Then
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Saves the cost price, PO payment total and PO quantity of the product in TBoxkode for the
    ''' branch. It updates the row if one exists and inserts otherwise.
    ''' </summary>
    Private Sub BtnPSimpan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPSimpan.Click
        Dim myConnection As New MySqlConnection  'decaration konfigurasi database
        Dim Drecord As Boolean
        myCommand = New MySqlCommand(mySQL, myConnection)
        myConnection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = ""
        Try
            myConnection.Open()

            mySQL = "SELECT `product` FROM  `master_product_modal` WHERE `branch`=@branch and `product`=@product"
            myCommand = New MySqlCommand(mySQL, myConnection)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@product", TBoxkode.Text)
            Dim MyReader As MySqlDataReader = myCommand.ExecuteReader()
            Drecord = False
            ' One row read is enough to mark the record as existing.
            While MyReader.Read
                Drecord = True
                Exit While
            End While
            MyReader.Close()
            If Drecord = False Then

                mySQL = "INSERT INTO `master_product_modal`(`user_edit`,`grpe`,`branch`,`product`,`hrg_modal`,`total_pembayaran_po`,`qty_po`)"
                mySQL = mySQL & " VALUES(@user_edit,@grpe,@branch,@product,@hrg_modal,@total_pembayaran_po,@qty_po)"
            Else
                mySQL = "UPDATE `master_product_modal` SET `hrg_modal`=@hrg_modal,`total_pembayaran_po`=@total_pembayaran_po,`qty_po`=@qty_po  WHERE `branch`=@branch and `product`=@product"
            End If
            ' Both statements get the same parameter set. The UPDATE leaves `user_edit` and `grpe`
            ' unchanged.
            myCommand = New MySqlCommand(mySQL, myConnection)
            myCommand.Parameters.AddWithValue("@user_edit", strusr)
            myCommand.Parameters.AddWithValue("@grpe", strgrp)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@product", TBoxkode.Text)
            myCommand.Parameters.AddWithValue("@hrg_modal", TBoxModal.Value)
            myCommand.Parameters.AddWithValue("@total_pembayaran_po", TBoxByrPO.Value)
            myCommand.Parameters.AddWithValue("@qty_po", TBoxQtyPO.Value)

            myCommand.ExecuteNonQuery()
            MessageBox.Show("Harga Modal Telah di ganti")
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
            ' On failure the connection is closed and the method exits, so Pclear runs only after
            ' a successful save.
            myConnection.Close()
            Exit Sub
        End Try
        myConnection.Close()
        Pclear()
    End Sub

    Private Sub TBoxModal_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBoxModal.ValueChanged
        ' Enables the save button once the value differs from OldDecharga while intEdit is 1.
        ' Nothing here disables it again.
        If OldDecharga <> TBoxModal.Value And intEdit = 1 Then
            BtnPSimpan.Enabled = True
        End If
    End Sub

    Private Sub GrdSa_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdSa.CellChange

        ' When intspecial is 1, a changed cell sets column 7 of the active row to 1 and enables
        ' toolbar tool 1.
        If e.Cell.DataChanged Then
            If intspecial = 1 Then
                GrdSa.ActiveRow.Cells(7).Value = 1
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If
    End Sub

    Private Sub GrdSa_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdSa.KeyUp
        ' Delete, Backspace, or having no active cell ends the handler, so those keys never move
        ' the cursor.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GrdSa.ActiveCell) Then
            Exit Sub
        Else
            Select Case e.KeyCode
                Case Keys.Return, Keys.Right
                    Dim kolom As String = GrdSa.ActiveCell.Column.ToString.ToLower

                    ' Enter or Right in the "saq" column jumps to cell 6, and in "sar" to cell 5,
                    ' each followed by F2. The match uses the lowercased text of the column
                    ' object.
                    If kolom = "saq" Then
                        GrdSa.ActiveRow.Cells(6).Activate()
                        SendKeys.Send("{F2}")
                    ElseIf kolom = "sar" Then
                        GrdSa.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                    End If
            End Select
        End If
    End Sub

    Private Sub GrdProduk_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdProduk.CellChange
        If e.Cell.DataChanged = True Then
            Dim kolom As String = e.Cell.Column.Key.ToLower
            ' Only an edit in the "act" column reaches the database, on its own connection. If the
            ' update fails, the error is shown and the cell edit is cancelled.
            If kolom = "act" Then

                Dim myConnection As New MySqlConnection  'decaration konfigurasi database
                Dim myCommand As New MySqlCommand
                myConnection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
                Try
                    myConnection.Open()
                    ' The stored status is the opposite of the cell: a cell value of 1 writes 0,
                    ' and any other value writes 1. The product code comes from cell 1 of
                    ' GrdProduk's active row.
                    mySQL = "UPDATE `master_product` SET `status`=" & If(e.Cell.Value = 1, 0, 1) & " WHERE `product`=@product"
                    myCommand = New MySqlCommand(mySQL, myConnection)
                    myCommand.Parameters.AddWithValue("@product", GrdProduk.ActiveRow.Cells(1).Text)
                    myCommand.ExecuteNonQuery()

                Catch ex As Exception
                    MessageBox.Show("Error Code " & ex.Message)
                    e.Cell.CancelUpdate()
                End Try
                myConnection.Close()
                myConnection.Dispose()
            End If
        End If
    End Sub
End Class
