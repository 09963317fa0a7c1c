' Maintains sales staff and sales levels for the current branch (strgbra) from MySQL. Load fills
' the level combo box and the setup text boxes, then calls Ptampil to fill DTSales. The toolbar
' handler picks save or delete routines by the active tab key. Ptampilx rebuilds the level tree
' and combo box. Ptampil matches each salesperson's level code against the combo box items, so the
' combo must be filled before Ptampil runs.
Imports MySql.Data.MySqlClient
Partial Public Class FrmSales
    Inherits System.Windows.Forms.Form

    Private Sub FrmSales_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The tab key is a string but is compared with numeric cases. Tab 0 focuses the sales code
        ' box and tab 1 focuses the level name box.
        Dim activetab As String = TabCtrl.ActiveTab.Key
        Select Case activetab
            Case 0
                TBoxkode.Focus()
            Case 1
                TBoxLNama.Focus()
        End Select
    End Sub

    Private Sub FrmSales_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' The rights check runs before the intPreview and intPrint flags are read below, the same
        ' order Load uses.
        EMCorpuser1.F_frmrights(strgrp, "nsales")

        ' Tool 2 starts disabled on every focus. Only selecting a level node in TreeLevel
        ' re-enables it, and only when intDelete is 1.
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
    End Sub

    Private Sub FrmSales_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(strgrp, "nsales")

        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
        ' Load sets boobaru True and TreeLevel_AfterSelect sets it False.
        boobaru = True
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            mycn.Open()
            ' Each combo item is the level name, 70 spaces, then the code. Ptampil depends on that
            ' padding to read the code back from the right end of the item.
            mySQL = "select `name`, `code` from `master_sales_level` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim myReader As MySqlDataReader
            myReader = myCommand.ExecuteReader
            While myReader.Read
                Dim BCode As String = IIf(IsDBNull(myReader.Item("code")), "", myReader.Item("code"))
                Dim BNama As String = IIf(IsDBNull(myReader.Item("name")), "", myReader.Item("name"))
                CBoxLevel.Items.Add(BNama & Space(70) & BCode)
            End While
            myReader.Close()

            ' If master_setup holds several rows for the branch, the loop overwrites the boxes
            ' each time, so the last row read wins. With no row, the boxes keep their current
            ' text.
            mySQL = "select `opr_1s`, `opr_1d`,`opr_2s`, `opr_2d`,`opr_3s`, `opr_3d`,`opr_4s`, `opr_4d`,`opr_5s`, `opr_5d`,`opr_6s`, `opr_6d`,`opr_7s`, `opr_7d` from `master_setup` where `branch`=@branch "
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myReader = myCommand.ExecuteReader
            While myReader.Read
                TBox1s.Text = IIf(IsDBNull(myReader.Item("opr_1s")), "", myReader.Item("opr_1s"))
                TBox1d.Text = IIf(IsDBNull(myReader.Item("opr_1d")), "", myReader.Item("opr_1d"))
                TBox2s.Text = IIf(IsDBNull(myReader.Item("opr_2s")), "", myReader.Item("opr_2s"))
                TBox2d.Text = IIf(IsDBNull(myReader.Item("opr_2d")), "", myReader.Item("opr_2d"))
                TBox3s.Text = IIf(IsDBNull(myReader.Item("opr_3s")), "", myReader.Item("opr_3s"))
                TBox3d.Text = IIf(IsDBNull(myReader.Item("opr_3d")), "", myReader.Item("opr_3d"))
                TBox4s.Text = IIf(IsDBNull(myReader.Item("opr_4s")), "", myReader.Item("opr_4s"))
                TBox4d.Text = IIf(IsDBNull(myReader.Item("opr_4d")), "", myReader.Item("opr_4d"))
                TBox5s.Text = IIf(IsDBNull(myReader.Item("opr_5s")), "", myReader.Item("opr_5s"))
                TBox5d.Text = IIf(IsDBNull(myReader.Item("opr_5d")), "", myReader.Item("opr_5d"))
                TBox6s.Text = IIf(IsDBNull(myReader.Item("opr_6s")), "", myReader.Item("opr_6s"))
                TBox6d.Text = IIf(IsDBNull(myReader.Item("opr_6d")), "", myReader.Item("opr_6d"))
                TBox7s.Text = IIf(IsDBNull(myReader.Item("opr_7s")), "", myReader.Item("opr_7s"))
                TBox7d.Text = IIf(IsDBNull(myReader.Item("opr_7d")), "", myReader.Item("opr_7d"))
            End While
            myReader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn.Close()
        ' The New buttons and the Save button are only ever turned on here, never turned off, so
        ' their designer defaults apply when the flag is not 1.
        If intCreate = 1 Then
            BtnSNew.Enabled = True
            BtnLNew.Enabled = True
        End If
        If intEdit = 1 Then
            BtnSave.Visible = True
        End If
        ErrProv.Clear()

        ' Ptampil runs after the combo box is filled, so level codes can be shown as full combo
        ' entries.
        Ptampil()
    End Sub

    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        ' Tool 0 clears, tool 1 saves, tool 2 calls the same save routines with "D", and tool 4
        ' closes the form. Any other index does nothing.
        Select Case e.Tool.Index
            Case 0
                Pclear()
            Case 1
                Dim activetab As String = TabCtrl.ActiveTab.Key
                Select Case activetab
                    ' After each save the matching list is reloaded, so the grid or the tree shows
                    ' what the database now holds.
                    Case 0
                        PSaved("")
                        Ptampil()
                    Case 1
                        PSaved1("")
                        Ptampilx()
                    Case 4
                        PSavedNilai()
                        PtampilNilai()
                    Case 5
                        ' The unit tab needs a selected sales row. Cell 1 holds the sales code
                        ' (Dr(1) in Ptampil), which is passed to both the save and the reload.
                        ' With no active row, nothing happens.
                        If GrdSales.ActiveRow IsNot Nothing Then
                            PSavedUnit(GrdSales.ActiveRow.Cells(1).Text)
                            ptampilUnit(GrdSales.ActiveRow.Cells(1).Text)
                        End If
                End Select
            Case 2
                Dim activetab As String = TabCtrl.ActiveTab.Key
                Select Case activetab
                    ' Only tabs 0 and 1 handle tool 2. On any other tab the click is ignored.
                    Case 0
                        PSaved("D")
                        Ptampil()
                    Case 1
                        PSaved1("D")
                        Ptampilx()

                End Select
            Case 4
                Me.Close()
        End Select
    End Sub

    Private Sub TreeLevel_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles TreeLevel.AfterSelect
        Dim str As String
        str = TreeLevel.ActiveNode.Key
        ' Nodes with an empty key are ignored, so boobaru, the labels and tool 2 stay unchanged.
        If str = vbNullString Then Exit Sub
        boobaru = False
        ' The node key is the level code set in Ptampilx, and the node text is the level name.
        LblLKode.Text = TreeLevel.ActiveNode.Key
        TBoxLNama.Text = TreeLevel.ActiveNode.Text
        If intDelete = 1 Then
            TBarM.Tools(2).SharedProps.Enabled = True
        End If
        TBoxLNama.Focus()

    End Sub

    Sub Ptampil()
        Me.Cursor = Cursors.WaitCursor
        ' The connection here is local. It does not use the shared connection that Load opens.
        Dim mycn As New MySqlConnection

        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        ' The table is emptied before the query, so a failed query leaves the grid empty rather
        ' than stale.
        DTSales.Rows.Clear()

        Dim No As Integer
        Try
            mycn.Open()
            Dim mySQL As String
            mySQL = "SELECT DISTINCT `code`,`name`,`addr`,`hp`,`level`,`tgl_gabung`,`status`," & _
"`sales_sementara`,`yahoo_messenger`,prestasi,jenis,ar,`rek_deposit`,target_bantuan,target_insentif,dep_unit,auto_deposit_limit FROM `master_sales` where `branch`=@branch"
            Dim myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim myReader As MySqlDataReader
            Dim Lvl As String
            Dim SLvl1 As String
            myReader = myCommand.ExecuteReader
            While myReader.Read
                ' A null level or a level of "0" becomes an empty string, so it matches no combo
                ' item and the cell stays blank.
                Lvl = If(IsDBNull(myReader.Item("level")), "", If(myReader.Item("level") = "0", "", myReader.Item("level")))
                SLvl1 = IIf(IsDBNull(myReader.Item("status")), "0", myReader.Item("status"))
                For i As Int16 = 0 To CBoxLevel.Items.Count - 1
                    ' With 70 padding spaces, the last 10 characters of an item hold only spaces
                    ' and the code. For example, "Gold" + 70 spaces + "3" gives Right(…,10) = nine
                    ' spaces + "3", which trims to "3". On a match, the cell shows the whole
                    ' padded item instead of the bare code.
                    If Lvl = Microsoft.VisualBasic.Right(CBoxLevel.Items(i), 10).Trim Then
                        Lvl = CBoxLevel.Items(i)
                        Exit For
                    End If
                Next
                Dim Dr As DataRow = DTSales.NewRow()
                No = No + 1
                ' No is a running row number that restarts at 1 on each call.
                Dr(0) = No
                Dr(1) = IIf(IsDBNull(myReader.Item("code")), "", myReader.Item("code"))
                Dr(2) = IIf(IsDBNull(myReader.Item("name")), "", myReader.Item("name"))
                Dr(3) = IIf(IsDBNull(myReader.Item("addr")), "", myReader.Item("addr"))
                Dr(4) = IIf(IsDBNull(myReader.Item("hp")), "", myReader.Item("hp"))
                Dr(5) = Lvl
                ' A missing join date is shown as the current date and time rather than left
                ' empty.
                Dr(6) = IIf(IsDBNull(myReader.Item("tgl_gabung")), Now(), myReader.Item("tgl_gabung"))
                Dr(7) = 0
                Dr(8) = IIf(IsDBNull(myReader.Item("sales_sementara")), "", myReader.Item("sales_sementara"))
                Dr(9) = IIf(IsDBNull(myReader.Item("yahoo_messenger")), "", myReader.Item("yahoo_messenger"))
                Dr(10) = IIf(IsDBNull(myReader.Item("prestasi")), "", myReader.Item("prestasi"))
                Dr(11) = IIf(IsDBNull(myReader.Item("jenis")), "", myReader.Item("jenis"))
                Dr(12) = IIf(IsDBNull(myReader.Item("ar")), 0, myReader.Item("ar"))
                Dr(13) = IIf(IsDBNull(myReader.Item("rek_deposit")), "", myReader.Item("rek_deposit"))
                Dr(14) = IIf(IsDBNull(myReader.Item("dep_unit")), 0, myReader.Item("dep_unit"))
                Dr(15) = IIf(IsDBNull(myReader.Item("auto_deposit_limit")), 0, myReader.Item("auto_deposit_limit"))
                ' Column 7 is 1 only when status is exactly "1". A null status or any other value
                ' leaves it 0.
                If SLvl1 = "1" Then
                    Dr(7) = 1
                End If
                DTSales.Rows.Add(Dr)
            End While
            myReader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn.Close()

        ' When only active staff are wanted, grid rows whose column 7 is 0 are hidden rather than
        ' removed, so the data in DTSales stays complete.
        If CBoxAktif.Checked = True Then
            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In GrdSales.Rows
                If row.Cells(7).Value = 0 Then
                    row.Hidden = True
                End If
            Next
        End If
        GrdSales.Refresh()
        Me.Cursor = Cursors.Default
    End Sub
    Sub Ptampilx()
        Me.Cursor = Cursors.WaitCursor
        Dim mycn As New MySqlConnection

        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' Both level lists are emptied first, so repeated calls never duplicate nodes or combo
        ' items.
        CBoxLevel.Items.Clear()
        TreeLevel.Nodes.Clear()
        Try
            mycn.Open()

            Dim msquery As String = ""
            Dim code As Integer
            Dim levelName As String
            ' This query has no ORDER BY, unlike the one in Load, so after a reload the order
            ' depends on what the database returns.
            msquery = "SELECT DISTINCT `code`,`name` FROM `master_sales_level` where branch=@branch"
            Dim pcom As New MySqlCommand(msquery, mycn)
            pcom.Parameters.AddWithValue("@branch", strgbra)
            Dim prea As MySqlDataReader
            prea = pcom.ExecuteReader
            While prea.Read
                Dim node As New Infragistics.Win.UltraWinTree.UltraTreeNode
                ' A null code becomes 0. That node would then show a blank level in Ptampil,
                ' because level "0" is treated as empty there.
                code = If(IsDBNull(prea.Item("code")), 0, prea.GetInt32("code"))
                levelName = IIf(IsDBNull(prea.Item("name")), "", prea.Item("name"))
                node.Key = code
                node.Text = levelName
                TreeLevel.Nodes.Add(node)
                CBoxLevel.Items.Add(levelName & Space(70) & code)
            End While
            prea.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
        TBoxLNama.Focus()
    End Sub
End Class
