' Loads the product master and this branch's product groups from MySQL, shows the groups as a
' two-level tree, saves the edited tree back and seeds four item tables (DTSA, DTTarik, DTMinta1,
' DTMinta2) with one row per grouped product. PTampilSetting fills DTSetItem first and then uses
' it to look up product names while it builds the tree. BtnSISave_Click replaces every `trdppjfb`
' row of the branch in one transaction and then calls PTampilItemRec to rebuild the item tables.
' The Gridsa handlers mark edited rows through flag columns, enable toolbar tool 1 and open
' FrmNoSeri for products whose seri flag is 1.
Imports LumenWorks.Framework.IO.Csv
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Documents.Excel
Imports System.Drawing
Imports System.Drawing.Color
Imports System.Object
Imports System.EventArgs
Partial Public Class FrmJualHarian
    Inherits System.Windows.Forms.Form

#Region "Set Up Produk"
    ''' <summary>
    ''' Reads `master_product` into DTSetItem (column 1 desc, 2 code, 3 seri; a null becomes "" or
    ''' 0) and stripes GrdProduk. It then rebuilds TreeSIKelompok from this branch's `trdppjfb` rows
    ''' in `name`,`line` order. A row with an empty product becomes a top-level group node. A row
    ''' with a product becomes a child of the first group node with the same name, and if no such
    ''' node exists yet the child is not added.
    ''' </summary>
    Public Sub PTampilSetting()
        Dim i As Integer
        Dim row As UltraGridRow

        Me.Cursor = Cursors.WaitCursor
        Dim sqlConn As New MySqlConnection
        sqlConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)


        ' Tools 1 and 2 start disabled; Gridsa_CellChange turns tool 1 back on once an edit flag
        ' is set.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        'buat produk
        sqlConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            Dim data As MySqlDataReader
            Dim drproduk As DataRow
            Dim sqlcoms As System.String
            Dim mysqlcom As MySqlCommand

            sqlConn.Open()
            sqlcoms = "SELECT `desc`,`product`,`seri` FROM `master_product` order by `desc`"
            mysqlcom = New MySqlCommand(sqlcoms, sqlConn)
            data = mysqlcom.ExecuteReader
            ' Cleared before the refill so that repeated calls do not add the products twice.
            DTSetItem.Rows.Clear()
            While data.Read
                drproduk = DTSetItem.NewRow
                drproduk(1) = IIf(IsDBNull(data("desc")), "", data("desc"))
                drproduk(2) = IIf(IsDBNull(data("product")), "", data("product"))
                drproduk(3) = IIf(IsDBNull(data("seri")), 0, data("seri"))
                DTSetItem.Rows.Add(drproduk)
            End While
            data.Close()

            ' i starts at 0, so the 1st, 3rd, 5th… rows get the khaki-to-white appearance and the
            ' even rows keep the default.
            For Each row In GrdProduk.Rows
                i += 1
                If i Mod 2 = 1 Then
                    row.CellAppearance.BackColor = System.Drawing.Color.Khaki
                    row.CellAppearance.BackColor2 = Color.White
                    row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                End If
            Next


            TreeSIKelompok.Nodes.Clear()

            sqlcoms = "SELECT `name`,`product` FROM  `trdppjfb` where `branch`=@branch order by `name`,`line`"
            mysqlcom = New MySqlCommand(sqlcoms, sqlConn)
            mysqlcom.Parameters.AddWithValue("@branch", strgbra)
            data = mysqlcom.ExecuteReader
            While data.Read
                Dim namegrup, codegrup, nameprod As String
                Dim oSI As Integer
                namegrup = IIf(IsDBNull(data("name")), "", data("name"))
                codegrup = IIf(IsDBNull(data("product")), "", data("product"))

                ' An empty product code marks a group header row, which is the form
                ' BtnSISave_Click writes for groups.
                If codegrup = "" Then
                    Dim CeckAddNode As New UltraTreeNode
                    ' Group keys are positions, so the third group added gets key 3; only child
                    ' nodes carry product codes as keys.
                    CeckAddNode.Key = TreeSIKelompok.Nodes.Count + 1
                    CeckAddNode.Text = namegrup
                    TreeSIKelompok.Nodes.Add(CeckAddNode)
                Else
                    'Cari Nameprod
                    nameprod = ""
                    ' Linear search on the product code in column 2; if no product matches, the
                    ' child node's text stays "".
                    For Each drproduk In DTSetItem.Rows
                        If codegrup = drproduk(2) Then
                            nameprod = drproduk(1)
                            Exit For
                        End If
                    Next

                    'Generate tree
                    Dim AddNode As New UltraTreeNode
                    ' BtnSISave_Click writes this key back as the `product` value, so the key must
                    ' stay the product code.
                    AddNode.Key = codegrup
                    AddNode.Text = nameprod
                    For oSI = 0 To TreeSIKelompok.Nodes.Count - 1
                        ' The match ignores case and surrounding spaces, so a stored name "Minuman
                        ' " attaches to the group "minuman".
                        If TreeSIKelompok.Nodes(oSI).Text.ToLower.Trim = namegrup.ToLower.Trim Then
                            TreeSIKelompok.Nodes(oSI).Nodes.Add(AddNode)
                            Exit For
                        End If
                    Next
                End If


            End While
            data.Close()

        Catch ex As Exception
            ' Any failure stops the load here, and the tree or DTSetItem can be left partly
            ' filled.
            MessageBox.Show("Error Code " + ex.Message)
        End Try
        sqlConn.Close()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Joins `trdppjfb` with `master_product` and `master_product_category` for the branch, so only
    ''' product rows that have a master product with a known category come through. Each result row
    ''' adds one row to each of the four tables, all sharing the running number `no` (1, 2, 3…). The
    ''' same values go to different column indexes per table: quantity 0 at 4 (5 in DTTarik), code
    ''' at 5 (6), group at 13/12/10 and seri at 14/13/11. Here a null seri becomes "", not 0.
    ''' </summary>
    Public Sub PTampilItemRec()
        Dim i As Integer
        Dim row As UltraGridRow

        Me.Cursor = Cursors.WaitCursor
        Dim sqlConn As New MySqlConnection
        sqlConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        sqlConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' DTPermintaan is emptied as well but is not refilled by this method.
        DTSA.Rows.Clear()
        DTTarik.Rows.Clear()
        DTMinta1.Rows.Clear()
        DTMinta2.Rows.Clear()
        DTPermintaan.Rows.Clear()
        Try
            Dim data As MySqlDataReader
            Dim sqlcoms As System.String
            Dim mysqlcom As MySqlCommand
            Dim no As Integer
            Dim codeprod, nameprod, namegrup, seri As String
            Dim drsa, drtarik, drminta1, drminta2 As DataRow

            sqlConn.Open()
            no = 0
            sqlcoms = "SELECT a.`product`,b.`desc`,c.`name`,b.`seri` FROM `trdppjfb` a, `master_product` b,`master_product_category` c where a.`product`=b.`product` and b.`category`=c.`code` and a.`branch`=@branch order by a.`name`,a.`line`"
            mysqlcom = New MySqlCommand(sqlcoms, sqlConn)
            mysqlcom.Parameters.AddWithValue("@branch", strgbra)
            data = mysqlcom.ExecuteReader
            While data.Read
                nameprod = IIf(IsDBNull(data("desc")), "", data("desc"))
                codeprod = IIf(IsDBNull(data("product")), "", data("product"))
                namegrup = IIf(IsDBNull(data("name")), "", data("name"))
                seri = IIf(IsDBNull(data("seri")), "", data("seri"))
                no += 1

                drsa = DTSA.NewRow
                drsa(0) = no
                drsa(1) = nameprod
                drsa(4) = 0
                drsa(5) = codeprod
                drsa(13) = namegrup
                drsa(14) = seri
                DTSA.Rows.Add(drsa)

                drtarik = DTTarik.NewRow
                drtarik(0) = no
                drtarik(1) = nameprod
                drtarik(5) = 0
                drtarik(6) = codeprod
                drtarik(12) = namegrup
                drtarik(13) = seri
                DTTarik.Rows.Add(drtarik)

                drminta1 = DTMinta1.NewRow
                drminta1(0) = no
                drminta1(1) = nameprod
                drminta1(4) = 0
                drminta1(5) = codeprod
                drminta1(10) = namegrup
                drminta1(11) = seri
                DTMinta1.Rows.Add(drminta1)

                drminta2 = DTMinta2.NewRow
                drminta2(0) = no
                drminta2(1) = nameprod
                drminta2(4) = 0
                drminta2(5) = codeprod
                drminta2(10) = namegrup
                drminta2(11) = seri
                DTMinta2.Rows.Add(drminta2)
            End While
            data.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " + ex.Message)
        End Try
        sqlConn.Close()

        ' The grids are restyled after the connection closes; Gridsa and both Minta grids use the
        ' same odd-row stripe as GrdProduk.
        i = 0
        For Each row In Gridsa.Rows
            i += 1
            If i Mod 2 = 1 Then
                row.CellAppearance.BackColor = System.Drawing.Color.Khaki
                row.CellAppearance.BackColor2 = Color.White
                row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If
        Next

        i = 0
        For Each row In GridTarik.Rows
            i += 1
            ' In GridTarik every row gets a Gainsboro gradient end on cells 1–4, while only odd
            ' rows get the khaki stripe, and only on cells 0 and 5.
            row.Cells(1).Appearance.BackColor2 = Color.Gainsboro
            row.Cells(2).Appearance.BackColor2 = Color.Gainsboro
            row.Cells(3).Appearance.BackColor2 = Color.Gainsboro
            row.Cells(4).Appearance.BackColor2 = Color.Gainsboro
            If i Mod 2 = 1 Then
                row.Cells(0).Appearance.BackColor = Color.Khaki
                row.Cells(5).Appearance.BackColor = Color.Khaki
                row.Cells(0).Appearance.BackColor2 = Color.White
                row.Cells(5).Appearance.BackColor2 = Color.White
            End If
        Next

        i = 0
        For Each row In GridMinta1.Rows
            i += 1
            If i Mod 2 = 1 Then
                row.CellAppearance.BackColor = System.Drawing.Color.Khaki
                row.CellAppearance.BackColor2 = Color.White
                row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If
        Next

        i = 0
        For Each row In GridMinta2.Rows
            i += 1
            If i Mod 2 = 1 Then
                row.CellAppearance.BackColor = System.Drawing.Color.Khaki
                row.CellAppearance.BackColor2 = Color.White
                row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If
        Next
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' On Delete, the active node is removed by matching its key first against the top-level groups
    ''' and then against each group's children. Removing a group also removes its products. Only the
    ''' first match is removed. Errors are swallowed, including the one raised when no node is
    ''' active.
    ''' </summary>
    Private Sub TreeSIKelompok_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TreeSIKelompok.KeyUp
        If e.KeyCode = Keys.Delete Then
            Dim Deleted As Boolean
            Dim i, ii As Integer
            Try
                Deleted = False
                For i = 0 To TreeSIKelompok.Nodes.Count - 1
                    If TreeSIKelompok.Nodes(i).Key = TreeSIKelompok.ActiveNode.Key Then
                        TreeSIKelompok.Nodes(i).Remove()
                        Deleted = True
                    Else
                        For ii = 0 To TreeSIKelompok.Nodes(i).Nodes.Count - 1
                            If TreeSIKelompok.Nodes(i).Nodes(ii).Key = TreeSIKelompok.ActiveNode.Key Then
                                TreeSIKelompok.Nodes(i).Nodes(ii).Remove()
                                Deleted = True
                                Exit For
                            End If
                        Next
                    End If
                    If Deleted Then Exit For
                Next
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Saves the tree in one transaction. It first deletes all `trdppjfb` rows of the branch, then
    ''' inserts one row per group and one row per product under it. Commit happens only after every
    ''' insert succeeds, so if any step fails, PRollback restores the branch's previous groups. The
    ''' item tables are rebuilt afterwards, but the tree itself is not reloaded.
    ''' </summary>
    Private Sub BtnSISave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSISave.Click
        Dim i, ii As Integer
        Dim keys, texts, keyp, textp As String
        Dim sqlConn As New MySqlConnection
        myCommand = New MySqlCommand(mySQL, sqlConn)
        sqlConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = ""
        Dim trans As MySqlTransaction = Nothing
        Try
            sqlConn.Open()
            trans = sqlConn.BeginTransaction()

            mySQL = "DELETE FROM `trdppjfb` WHERE `branch`=@branch"
            myCommand = New MySqlCommand(mySQL, sqlConn, trans)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.ExecuteNonQuery()

            If TreeSIKelompok.Nodes.Count > 0 Then
                For i = 0 To TreeSIKelompok.Nodes.Count - 1
                    keys = TreeSIKelompok.Nodes(i).Key
                    texts = TreeSIKelompok.Nodes(i).Text

                    ' The `product` column is left out of this insert; PTampilSetting relies on it
                    ' coming back null or empty to recognise a group header.
                    mySQL = "INSERT INTO `trdppjfb`(`user_edit`,`grpe`,`branch`,`name`)"
                    mySQL = mySQL & " VALUES(@user_edit,@grpe,@branch,@name)"
                    myCommand = New MySqlCommand(mySQL, sqlConn, trans)
                    myCommand.Parameters.AddWithValue("@user_edit", strusr)
                    myCommand.Parameters.AddWithValue("@grpe", strgrp)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@name", texts)
                    myCommand.ExecuteNonQuery()

                    If TreeSIKelompok.Nodes(i).Nodes.Count > 0 Then
                        For ii = 0 To TreeSIKelompok.Nodes(i).Nodes.Count - 1
                            keyp = TreeSIKelompok.Nodes(i).Nodes(ii).Key
                            textp = TreeSIKelompok.Nodes(i).Nodes(ii).Text

                            mySQL = "INSERT INTO `trdppjfb`(`user_edit`,`grpe`,`branch`,`name`,`product`)"
                            mySQL = mySQL & " VALUES(@user_edit,@grpe,@branch,@name,@product)"
                            myCommand = New MySqlCommand(mySQL, sqlConn, trans)
                            myCommand.Parameters.AddWithValue("@user_edit", strusr)
                            myCommand.Parameters.AddWithValue("@grpe", strgrp)
                            myCommand.Parameters.AddWithValue("@branch", strgbra)
                            ' The child row stores the group's text, not its numeric key, so the
                            ' reload reattaches it by name.
                            myCommand.Parameters.AddWithValue("@name", texts)
                            myCommand.Parameters.AddWithValue("@product", keyp)
                            myCommand.ExecuteNonQuery()
                        Next
                    End If
                Next
            End If
            trans.Commit()
            MessageBox.Show("Data Kelompok Produk telah di simpan")
            ' Rebuilds the four item tables from the groups just saved.
            PTampilItemRec()
        Catch ex As Exception
            PRollback(trans)
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        sqlConn.Close()
    End Sub

#End Region

#Region "GridDetails"
    ''' <summary>
    ''' Shows the lookup hint in the status bar while the location or stock columns (2 and 3) are
    ''' active. The cast requires the form to be an MDI child of FrmMain.
    ''' </summary>
    Private Sub Gridsa_AfterCellActivate(ByVal Sender As Object, ByVal e As System.EventArgs) Handles Gridsa.AfterCellActivate
        Select Case (Gridsa.ActiveCell.Column.Index)
            Case 2, 3
                CType(Me.MdiParent, FrmMain).StBar.Panels(0).Text = "<RIGHTMOUSE> Or <F1> Daftar Stok Barang"
            Case Else
                CType(Me.MdiParent, FrmMain).StBar.Panels(0).Text = ""
        End Select
    End Sub

    ''' <summary>
    ''' Acts only when the row's seri flag (column 14) is 1, and it requires a location in column 3.
    ''' If TBoxNo is empty, a new transaction number is generated first. The row's column 2, product
    ''' code and location go to FrmNoSeri as both current and original values. After the dialog
    ''' closes, a positive integer in mybrw1 becomes the row's quantity in column 4, and column 16
    ''' gets the transaction number.
    ''' </summary>
    Private Sub Gridsa_ClickCellButton(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Gridsa.ClickCellButton
        If Not IsNothing(Gridsa.ActiveRow) And Gridsa.Rows.Count > 0 Then
            ' AndAlso keeps CDbl from running on an empty seri cell.
            If Gridsa.ActiveRow.Cells(14).Text.Trim <> "" AndAlso CDbl(Gridsa.ActiveRow.Cells(14).Text.Trim) = 1 Then
                If Gridsa.ActiveRow.Cells(3).Text.Trim = "" Then
                    MessageBox.Show("Lokasi tidak boleh kosong")
                    Exit Sub
                End If

                Dim gen As New ObteNiaTra
                Dim newnum As Integer
                If TBoxNo.Text.Trim = "" Then
                    newnum = gen.F_Generate(strgbra, strformcode)
                    TBoxNo.Text = newnum
                End If

                Dim FrmNoSeri As New FrmNoSeri
                Dim PO As String = ""
                FrmNoSeri.inttrno = Integer.Parse(TBoxNo.Text.Trim)
                FrmNoSeri.strformcode = Me.strformcode
                FrmNoSeri.strcol = Gridsa.ActiveRow.Cells(2).Text
                FrmNoSeri.strprod = Gridsa.ActiveRow.Cells(5).Text
                FrmNoSeri.strloc = Gridsa.ActiveRow.Cells(3).Text
                FrmNoSeri.strtipe = "001"
                FrmNoSeri.strpo = PO
                FrmNoSeri.stroformcode = Me.strformcode
                FrmNoSeri.strocol = Gridsa.ActiveRow.Cells(2).Text
                FrmNoSeri.stroprod = Gridsa.ActiveRow.Cells(5).Text
                FrmNoSeri.stroloc = Gridsa.ActiveRow.Cells(3).Text

                ' When the new-row flag in column 10 is 0, the dialog total is column 4 minus
                ' column 8 (e.g. 10 − 3 = 7); otherwise it is column 4 alone.
                If Gridsa.ActiveRow.Cells(10).Value = 0 Then
                    FrmNoSeri.LblTot3.Text = Gridsa.ActiveRow.Cells(4).Value - Gridsa.ActiveRow.Cells(8).Value
                Else
                    FrmNoSeri.LblTot3.Text = CType(Gridsa.ActiveRow.Cells(4).Value, String)
                End If

                ' Reset to "0" so that a dialog closed without a value leaves the row unchanged; a
                ' value that cannot be parsed is swallowed by the Catch.
                mybrw1 = "0"
                FrmNoSeri.ShowDialog()
                Try
                    If Integer.Parse(mybrw1) > 0 Then
                        Gridsa.ActiveRow.Cells(4).Value = Integer.Parse(mybrw1)
                        If Gridsa.ActiveRow.Cells(4).Value > 0 Then
                            Gridsa.ActiveRow.Cells(16).Value = Integer.Parse(TBoxNo.Text.Trim)
                        Else
                            Gridsa.ActiveRow.Cells(16).Value = 0
                        End If
                    End If
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ignored when OldStrdst is "006". For a new document with create rights, the first change
    ''' sets column 10 to 1; for an existing one with edit rights, it sets column 11 to 1. The
    ''' &lt;&gt; 1 test makes this happen once per row. Either case enables tool 1. Edits to columns
    ''' 2, 3 or 4 re-run PValStok.
    ''' </summary>
    Private Sub Gridsa_CellChange(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Gridsa.CellChange
        If e.Cell.DataChanged And OldStrdst <> "006" Then
            If boobaru = True Then
                If intCreate = 1 And (Gridsa.ActiveRow.Cells(10).Value <> 1) Then
                    Gridsa.ActiveRow.Cells(10).Value = 1
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And (Gridsa.ActiveRow.Cells(11).Value <> 1) Then
                    Gridsa.ActiveRow.Cells(11).Value = 1
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
            If e.Cell.Column.Index = 2 Or e.Cell.Column.Index = 3 Or e.Cell.Column.Index = 4 Then
                PValStok()
            End If
        End If
    End Sub
#End Region

End Class
