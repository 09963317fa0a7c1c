' Sets up and drives a MySQL-backed form for maintaining groups. On load it builds lookup tables
' for companies, departments, branches and modules, fills them from the master tables, sets which
' toolbar tools are enabled from NorneMexMod flags, and lists the groups through P_Group. Toolbar
' clicks go either to Pclear or to one of PSaved1–PSaved4, chosen by the key of the active tab.
' Pclear reloads the active tab from the selected grid row, and P_Mod builds the module tree from
' the flat DtMod rows by matching code prefixes. The Old* fields keep the values loaded for the
' selected group and are blanked for a new one.
Imports MySql.Data.MySqlClient
Partial Public Class FrmGroup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form opens. It defines the table schemas first, then loads the reference
    ''' data, then sets toolbar state, and finally fills the group grid. The tables must have their
    ''' columns before any row is created from them.
    ''' </summary>
    Private Sub FrmGroup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "group")
        ' The columns get only a Caption and never a ColumnName, so ADO.NET names them Column1,
        ' Column2 and so on as they are added. Every later read or write therefore uses the column
        ' index, and the order of the Add calls below fixes those indexes.
        Dim DtcomCpy As New DataColumn
        Dim DtcomCode As New DataColumn
        Dim DtDepCpy As New DataColumn
        Dim DtDepCode As New DataColumn
        Dim DtbraCpy As New DataColumn
        Dim DtbraCode As New DataColumn
        Dim DtModcode As New DataColumn
        Dim DtModname As New DataColumn
        Dim DtModSelect As New DataColumn
        Dim DtModRights As New DataColumn
        Dim DtModNew As New DataColumn
        Dim DtModOldRights As New DataColumn
        Dim DtUsrGrpgroup As New DataColumn
        Dim DtUsrGrpuser As New DataColumn
        Dim DtUsrGrpupd As New DataColumn
        Dim DtUsrGrpcpy As New DataColumn
        Dim DtUsrGrpCabang As New DataColumn
        Dim DtUsrGrpDept As New DataColumn
        Dim DtUsrGrpupd1 As New DataColumn
        Dim DtBra1Grp As New DataColumn
        Dim DtBra1bra As New DataColumn
        Dim DtBra1Upd As New DataColumn
        Dim DtBra1def As New DataColumn
        Dim DtBra1Val As New DataColumn
        Dim DtBra1Upd1 As New DataColumn
        Dim DtBra1Upd2 As New DataColumn

        DtcomCpy.Caption = "Company"
        DtcomCode.Caption = "Code"
        DtDepCpy.Caption = "Depatemen"
        DtDepCode.Caption = "Code"
        DtbraCpy.Caption = "Cabang"
        DtbraCode.Caption = "Kode"
        DtModcode.Caption = "code"
        DtModname.Caption = "name"
        DtModSelect.Caption = "select"
        DtModRights.Caption = "rights"
        DtModNew.Caption = "new"
        ' DtMod column 4 defaults to 1, so each module row loaded below starts with 1 there even
        ' though the loop never assigns it. Pclear sets it back to 1 explicitly.
        DtModNew.DefaultValue = 1
        DtModOldRights.Caption = "old_rights"
        DtUsrGrpgroup.Caption = "group"
        DtUsrGrpuser.Caption = "user"
        DtUsrGrpupd.Caption = "upd"
        DtUsrGrpcpy.Caption = "company"
        DtUsrGrpCabang.Caption = "branch"
        DtUsrGrpDept.Caption = "dep"
        DtUsrGrpupd1.Caption = "upd1"
        DtBra1Grp.Caption = "group"
        DtBra1bra.Caption = "branch"
        DtBra1Upd.Caption = "upd"
        DtBra1def.Caption = "default"
        DtBra1Val.Caption = "value"
        DtBra1Upd1.Caption = "upd1"
        DtBra1Upd2.Caption = "upd2"
        ' DtBra columns: 0 = name, 1 = code. DtCom and DtDep use the same layout.
        DtBra.Columns.Add(DtbraCpy)
        DtBra.Columns.Add(DtbraCode)
        DtCom.Columns.Add(DtcomCpy)
        DtCom.Columns.Add(DtcomCode)
        DtDep.Columns.Add(DtDepCpy)
        DtDep.Columns.Add(DtDepCode)
        ' DtMod column indexes: 0 code, 1 name, 2 select, 3 rights, 4 new, 5 old_rights.
        DtMod.Columns.Add(DtModcode)
        DtMod.Columns.Add(DtModname)
        DtMod.Columns.Add(DtModSelect)
        DtMod.Columns.Add(DtModRights)
        DtMod.Columns.Add(DtModNew)
        DtMod.Columns.Add(DtModOldRights)
        DtUsrGrp.Columns.Add(DtUsrGrpgroup)
        DtUsrGrp.Columns.Add(DtUsrGrpuser)
        DtUsrGrp.Columns.Add(DtUsrGrpupd)
        DtUsrGrp.Columns.Add(DtUsrGrpcpy)
        DtUsrGrp.Columns.Add(DtUsrGrpCabang)
        DtUsrGrp.Columns.Add(DtUsrGrpDept)
        DtUsrGrp.Columns.Add(DtUsrGrpupd1)
        DtBra1.Columns.Add(DtBra1Grp)
        DtBra1.Columns.Add(DtBra1bra)
        DtBra1.Columns.Add(DtBra1Upd)
        DtBra1.Columns.Add(DtBra1def)
        DtBra1.Columns.Add(DtBra1Val)
        DtBra1.Columns.Add(DtBra1Upd1)
        DtBra1.Columns.Add(DtBra1Upd2)
        DSBra.Tables.Add(DtBra)
        DSBra1.Tables.Add(DtBra1)
        DSCom.Tables.Add(DtCom)
        DSDep.Tables.Add(DtDep)
        DSUsrGrp.Tables.Add(DtUsrGrp)
        DDownBra.DataSource = DSBra
        ' Gives the branch dropdown's first column the same width as the first column of the group
        ' grid.
        DDownBra.DisplayLayout.Bands(0).Columns(0).Width = GrdGroup.DisplayLayout.Bands(0).Columns(0).Width

        ' A single connection is opened for all four lookup queries and closed after the Try, so
        ' it is closed whether the queries succeed or fail.
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Try
            mycn.Open()
            ' Each table is cleared before it is refilled, so running this again does not
            ' duplicate rows. In every loop a DBNull value is stored as an empty string.
            Me.DtCom.Rows.Clear()
            mySQL = "select name, code from master_company order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            Dim dr As MySqlDataReader
            dr = myCommand.ExecuteReader
            While dr.Read
                Dim row As DataRow = DtCom.NewRow
                row(0) = IIf(IsDBNull(dr.Item("name")) = True, "", dr.Item("name"))
                row(1) = IIf(IsDBNull(dr.Item("code")) = True, "", dr.Item("code"))
                DtCom.Rows.Add(row)
            End While
            ' The MySQL connector allows only one open reader per connection, so each reader must
            ' be closed before the next ExecuteReader on mycn.
            dr.Close()

            Me.DtDep.Rows.Clear()
            mySQL = "select name, code from master_department order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            dr = myCommand.ExecuteReader
            While dr.Read
                Dim row As DataRow = DtDep.NewRow
                row(0) = IIf(IsDBNull(dr.Item("name")) = True, "", dr.Item("name"))
                row(1) = IIf(IsDBNull(dr.Item("code")) = True, "", dr.Item("Code"))
                DtDep.Rows.Add(row)
            End While
            dr.Close()

            Me.DtBra.Rows.Clear()
            ' Only branches whose `branch` column equals NorneMexMod.strgbra are listed, so the
            ' branch dropdown is limited to that value.
            mySQL = "select name, code from master_branch where `branch`=@branch order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            dr = myCommand.ExecuteReader
            While dr.Read
                Dim row As DataRow = DtBra.NewRow
                row(0) = IIf(IsDBNull(dr.Item("name")) = True, "", dr.Item("name"))
                row(1) = IIf(IsDBNull(dr.Item("code")) = True, "", dr.Item("code"))
                DtBra.Rows.Add(row)
            End While
            dr.Close()

            Me.DtMod.Rows.Clear()
            ' Sorting by code puts every parent code ahead of the longer codes that extend it, for
            ' example "01" before "0101". P_Mod depends on this order to find a parent node
            ' already in the tree.
            mySQL = "select name,code from `master_module` order by code"
            myCommand = New MySqlCommand(mySQL, mycn)
            dr = myCommand.ExecuteReader
            While dr.Read
                Dim row As DataRow = DtMod.NewRow
                ' Column 1 receives the name and column 0 the code, which is the reverse of the
                ' column order in the SELECT.
                row(1) = IIf(IsDBNull(dr.Item("name")) = True, "", dr.Item("name"))
                row(0) = IIf(IsDBNull(dr.Item("code")) = True, "", dr.Item("code"))
                ' Columns 2, 3 and 5 are set to an empty string rather than left as DBNull,
                ' because P_Mod assigns column 2 straight into a String.
                row(2) = ""
                row(3) = ""
                row(5) = ""
                DtMod.Rows.Add(row)
            End While
            dr.Close()
        Catch ex As Exception
            ' A failure part way through leaves the tables loaded before it filled and the later
            ' ones empty. The form still goes on to set up the toolbar and the group grid.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        mycn.Close()

        ' BtnGNew is only ever enabled here; nothing in this method disables it.
        If NorneMexMod.intCreate = 1 Then
            BtnGNew.Enabled = True
        End If
        ErrProv.Clear()
        ' Tool 2, which calls the PSaved routines with "D", stays disabled until Pclear loads a
        ' group on tab "1" and intDelete is 1.
        TBarM.Tools(2).SharedProps.Enabled = False
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
        Call P_Group()
    End Sub

    ''' <summary>
    ''' Tool 3 is enabled by Load but has no case here, so clicking it does nothing in this handler.
    ''' </summary>
    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        Select Case e.Tool.Index
            Case 0
                Call Pclear()

            ' Tools 1 and 2 pass the same tab key to the same PSaved routine and differ only in
            ' the argument: "" for tool 1 and "D" for tool 2. If no tab key matches, nothing
            ' happens.
            Case 1
                Dim s As String
                s = Me.TabSCtl.ActiveTab.Key
                If s = "1" Then
                    Call PSaved1("")
                ElseIf s = "2" Then
                    Call PSaved2("")
                ElseIf s = "3" Then
                    Call PSaved3("")
                ElseIf s = "4" Then
                    Call PSaved4("")
                End If
            Case 2
                Dim s As String
                s = Me.TabSCtl.ActiveTab.Key
                If s = "1" Then
                    Call PSaved1("D")
                ElseIf s = "2" Then
                    Call PSaved2("D")
                ElseIf s = "3" Then
                    Call PSaved3("D")
                ElseIf s = "4" Then
                    Call PSaved4("D")
                End If
            Case 4
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Resets the edit controls and the Old* snapshot, then reloads whichever tab is active from
    ''' GrdGroup.ActiveRow, provided the grid has at least one row.
    ''' </summary>
    Sub Pclear()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()

        TBoxGGroup.Text = ""
        TBoxGnm.Text = ""
        ChkBoxGAccess.Checked = False
        OldStrGGrp = ""
        OldStrGNm = ""
        OldIntfullaccess = 0
        OldIntline = 0
        LblARSelected.Text = ""

        If GrdGroup.Rows.Count > 0 Then
            Dim s As String = Me.TabSCtl.ActiveTab.Key
            If s = "1" Then
                TBarM.Tools(1).SharedProps.Enabled = False
                TBarM.Tools(2).SharedProps.Enabled = False
                TBoxGGroup.Text = GrdGroup.ActiveRow.Cells(1).Text
                TBoxGnm.Text = GrdGroup.ActiveRow.Cells(2).Text
                ' This reverses the mapping in P_Group: the cell text "Ya" gives 1 and any other
                ' text, such as "Tidak", gives 0.
                OldIntfullaccess = IIf(GrdGroup.ActiveRow.Cells(3).Text.Trim = "Ya", 1, 0)
                OldStrGGrp = TBoxGGroup.Text
                OldStrGNm = TBoxGnm.Text
                ' The line value is read as cell text and converted implicitly to the integer
                ' field.
                OldIntline = GrdGroup.ActiveRow.Cells(4).Text
                If NorneMexMod.intDelete = 1 Then
                    TBarM.Tools(2).SharedProps.Enabled = True
                End If
            ElseIf s = "2" Then
                ' Clears each module's select, rights and old_rights and sets the new flag back to
                ' 1 before Tampil1 loads the selected group. P_Mod then rebuilds the tree from
                ' those values.
                For Each dr As DataRow In Me.DtMod.Rows
                    dr(2) = ""
                    dr(3) = ""
                    dr(4) = 1
                    dr(5) = ""
                Next
                Me.LblARSelected.Text = ""
                Call Tampil1(GrdGroup.ActiveRow.Cells(1).Text)
                P_Mod()
            ElseIf s = "3" Then
                Call p_cabang(GrdGroup.ActiveRow.Cells(1).Text)
            ElseIf s = "4" Then
                Call p_user(GrdGroup.ActiveRow.Cells(1).Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads DTGroup from master_group and then shades alternate grid rows. It disables tools 1
    ''' and 2, so the save and "D" tools stay off until Pclear or BtngNew enables them again.
    ''' </summary>
    Sub P_Group()

        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        Me.Cursor = Cursors.WaitCursor

        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        mySQL = "select distinct `code`, `name`,`fullaccess`,`line`  from `master_group` order by `code`"
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
        ' Col_code and count are never read in this method.
        Dim count As Boolean = False
        Dim myreader As MySqlDataReader
        Dim dt As DataRow
        Dim i As Integer
        Dim Grp As String
        Dim Grpcode As String
        Dim read_full_access As Integer
        Dim read_line As Integer
        Dim col_code As String = ""

        i = 0
        DTGroup.Rows.Clear()

        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myreader = myCommand.ExecuteReader

            While myreader.Read
                Grpcode = IIf(IsDBNull(myreader.Item("code")) = True, "", myreader.Item("code"))
                Grp = IIf(IsDBNull(myreader.Item("name")) = True, "", myreader.Item("name"))
                read_full_access = IIf(IsDBNull(myreader.Item("fullaccess")) = True, 0, myreader.Item("fullaccess"))
                read_line = IIf(IsDBNull(myreader.Item("line")) = True, 0, myreader.Item("line"))
                ' Rows with a blank code are skipped, and the running number i counts only the
                ' rows that are kept. For example, codes "", "A" and "B" give numbers 1 and 2, not
                ' 2 and 3.
                If Grpcode.Trim <> "" Then
                    i += 1
                    dt = DTGroup.NewRow
                    dt(0) = i
                    dt(1) = Grpcode
                    dt(2) = Grp
                    ' A fullaccess of 0 or NULL shows as "Tidak", and any other value shows as
                    ' "Ya".
                    dt(3) = IIf(read_full_access = 0, "Tidak", "Ya")
                    dt(4) = read_line
                    DTGroup.Rows.Add(dt)
                End If
            End While
            myreader.Close()
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try

        mycn.Close()

        Dim x As Integer
        ' X starts at 0, so the first, third, fifth and later odd rows of GrdGroup get the
        ' khaki-to-white cell appearance. The even rows keep their existing look.
        For Each row In GrdGroup.Rows
            x = x + 1
            If x Mod 2 = 1 Then
                row.CellAppearance.BackColor = Color.Khaki
                row.CellAppearance.BackColor2 = Color.White
                row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If
        Next
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Rebuilds TreeHGroup from DtMod. A module becomes a child of the node whose key equals its
    ''' code without the last two characters. The search goes down at most four levels below the
    ''' roots, following only nodes whose key is a prefix of the code.
    ''' </summary>
    Sub P_Mod()
        Me.TreeHGroup.Nodes.Clear()
        Dim Ada As Boolean
        Dim dr As DataRow
        Dim Modcode, Modname, Modselec As String
        Dim flag As Boolean

        For Each dr In Me.DtMod.Rows
            Ada = False
            Modcode = dr(0)
            Modname = dr(1)
            Modselec = dr(2)
            ' Codes of two characters or fewer skip the search and are added as roots. A longer
            ' code whose parent node cannot be found is also added as a root, because Ada stays
            ' False.
            If Modcode.Length > 2 Then

                For Each Utama As Infragistics.Win.UltraWinTree.UltraTreeNode In Me.TreeHGroup.Nodes

                    flag = False
                    ' Trace for code "010203": the root "01" is a prefix but is not the parent
                    ' "0102", so the search moves to its children. The child "0102" equals
                    ' Left(code, 4) and receives the new node.
                    If Utama.Key = Strings.Left(Modcode, Utama.Key.Length) Then
                        If Utama.Key = Strings.Left(Modcode, Modcode.Length - 2) Then
                            Dim MyNode As New Infragistics.Win.UltraWinTree.UltraTreeNode
                            MyNode.Key = Modcode
                            ' The code is padded to ten characters after the name. This requires
                            ' every module code to be at most ten characters long, because Space
                            ' raises an error for a negative length.
                            MyNode.Text = Modname & " - " & Modcode & Space(10 - Modcode.ToString.Length)
                            ' Only the select value "1" checks the node. An empty or any other
                            ' value leaves it unchecked.
                            If Modselec = "1" Then MyNode.CheckedState = CheckState.Checked
                            Utama.Nodes.Add(MyNode)
                            Ada = True
                            Exit For
                        Else
                            For Each tree1 As Infragistics.Win.UltraWinTree.UltraTreeNode In Utama.Nodes
                                If tree1.Key = Strings.Left(Modcode, tree1.Key.Length) Then
                                    If tree1.Key = Strings.Left(Modcode, Modcode.Length - 2) Then
                                        Dim MyNode As New Infragistics.Win.UltraWinTree.UltraTreeNode
                                        MyNode.Key = Modcode
                                        MyNode.Text = Modname & " - " & Modcode & Space(10 - Modcode.ToString.Length)
                                        If Modselec = "1" Then MyNode.CheckedState = CheckState.Checked
                                        tree1.Nodes.Add(MyNode)
                                        Ada = True
                                        flag = True
                                        Exit For
                                    Else
                                        For Each tree2 As Infragistics.Win.UltraWinTree.UltraTreeNode In tree1.Nodes
                                            If tree2.Key = Strings.Left(Modcode, tree2.Key.Length) Then
                                                If tree2.Key = Strings.Left(Modcode, Modcode.Length - 2) Then
                                                    Dim MyNode As New Infragistics.Win.UltraWinTree.UltraTreeNode
                                                    MyNode.Key = Modcode
                                                    MyNode.Text = Modname & " - " & Modcode & Space(10 - Modcode.ToString.Length)
                                                    If Modselec = "1" Then MyNode.CheckedState = CheckState.Checked
                                                    tree2.Nodes.Add(MyNode)
                                                    Ada = True
                                                    flag = True
                                                    Exit For
                                                Else
                                                    For Each tree3 As Infragistics.Win.UltraWinTree.UltraTreeNode In tree2.Nodes
                                                        If tree3.Key = Strings.Left(Modcode, tree3.Key.Length) Then
                                                            If tree3.Key = Strings.Left(Modcode, Modcode.Length - 2) Then
                                                                Dim MyNode As New Infragistics.Win.UltraWinTree.UltraTreeNode
                                                                MyNode.Key = Modcode
                                                                MyNode.Text = Modname & " - " & Modcode & Space(10 - Modcode.ToString.Length)
                                                                If Modselec = "1" Then MyNode.CheckedState = CheckState.Checked
                                                                tree3.Nodes.Add(MyNode)
                                                                Ada = True
                                                                flag = True
                                                                Exit For
                                                            End If
                                                        End If
                                                    Next
                                                    ' Flag carries a match found in an inner loop
                                                    ' outward, so each enclosing For Each exits as well.
                                                    ' If no match is found, flag stays False and the
                                                    ' search moves on to the next root.
                                                    If flag = True Then Exit For
                                                End If
                                            End If
                                        Next
                                        If flag = True Then Exit For
                                    End If
                                End If
                            Next
                            If flag = True Then Exit For
                        End If
                    End If
                Next

            End If
            If Ada = False Then
                Dim MyNode As New Infragistics.Win.UltraWinTree.UltraTreeNode
                MyNode.Key = dr(0)
                MyNode.Text = dr(1) & " - " & dr(0) & Space(10 - dr(0).ToString.Length)
                If Modselec = "1" Then MyNode.CheckedState = CheckState.Checked
                TreeHGroup.Nodes.Add(MyNode)
            End If

        Next

    End Sub

    ''' <summary>
    ''' Blanks the edit fields and the Old* snapshot so the form starts with no selected group. It
    ''' then enables tool 1 and keeps tool 2 disabled, so the "D" path cannot run on an empty entry.
    ''' </summary>
    Private Sub BtngNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGNew.Click
        TBoxGGroup.Text = ""
        TBoxGnm.Text = ""
        ChkBoxGAccess.Checked = False
        OldStrGGrp = ""
        OldStrGNm = ""
        OldIntfullaccess = 0
        OldIntfullaccess = 0
        OldIntline = 0
        TBarM.Tools(1).SharedProps.Enabled = True
        TBarM.Tools(2).SharedProps.Enabled = False
        TBoxGGroup.Focus()
    End Sub

End Class
