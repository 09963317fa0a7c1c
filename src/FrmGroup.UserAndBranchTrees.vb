' Loads a user group's members and branches from MySQL into DataTables and Infragistics trees,
' keeps the trees' parent check boxes in step, and saves the group's own record. p_user reads the
' users of one branch into DtUsrGrp and builds a company, branch, department and user tree in
' TreePGroup. It checks each user already in the group and that user's ancestors, using the lookup
' tables DtBra, DtCom and DtDep, which must be filled beforehand. p_cabang lists branches in
' DtBra1 and TreeCGroup, then marks those linked to the group. The BeforeCheck handlers check
' ancestors when a leaf is about to be checked, and PSaved1 inserts, updates or deletes the
' master_group row through the shared mycn, myCommand and mySQL.
Imports MySql.Data.MySqlClient
Partial Public Class FrmGroup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Tools 1 and 2 are disabled before the blank-name test, so they stay off even when the method
    ''' returns early. The query filters on strgbra, not strgrpx; strgrpx is only written into each
    ''' row and compared with each user's current group.
    ''' </summary>
    Public Sub p_user(ByVal strgrpx As String)
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        If strgrpx.Trim = "" Then
            Exit Sub
        End If
        Dim myreader As MySqlDataReader
        Dim strcomx As String
        Dim strbrax As String
        Dim strcomnamex As String
        Dim strbrancodex As String
        Dim struseridx As String
        Dim strdepcodex As String
        Dim strdepnamex As String
        Dim intstat As Short
        Dim strusrgrpx As String
        Dim strusrgrpnamex As String
        Dim DRow As DataRow

        Me.Cursor = Cursors.WaitCursor
        ' A new connection comes from F_con on every call, and it is closed after the Try block,
        ' so it is closed whether or not the read fails.
        mycn = NorneMex1.F_con(strsvr, strusr, strpass, strdbMain)
        DtUsrGrp.Rows.Clear()
        TreePGroup.Nodes.Clear()
        Try
            mycn.Open()
            mySQL = "select distinct `userid`, `name`,`company`, `branch`,`dep`,`group` from `master_user`" & _
                    " where `branch`=@branch order by `company`,`branch`, `dep`,`userid`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myreader = myCommand.ExecuteReader
            While myreader.Read
                ' Each NULL column becomes an empty string, so the lookups and key comparisons
                ' below never see DBNull.
                strusrgrpx = IIf(IsDBNull(myreader("group")), "", myreader("group"))
                struseridx = IIf(IsDBNull(myreader("userid")), "", myreader("userid"))
                strusrgrpnamex = IIf(IsDBNull(myreader("name")), "", myreader("name"))
                strcomx = IIf(IsDBNull(myreader("company")), "", myreader("company"))
                strbrax = IIf(IsDBNull(myreader("branch")), "", myreader("branch"))
                strdepcodex = IIf(IsDBNull(myreader("dep")), "", myreader("dep"))

                ' The three lookups scan DtBra, DtCom and DtDep in turn, matching column 1 against
                ' the raw value and taking column 0 of the first match. With no match the result
                ' stays empty, and the row below falls back to the raw code.
                strbrancodex = ""
                For Each DRow In DtBra.Rows
                    If DRow.Item(1) = strbrax Then
                        strbrancodex = CStr(DRow.Item(0))
                        Exit For
                    End If
                Next
                strcomnamex = ""
                For Each DRow In DtCom.Rows
                    If DRow.Item(1) = strcomx Then
                        strcomnamex = CStr(DRow.Item(0))
                        Exit For
                    End If
                Next
                strdepnamex = ""
                For Each DRow In DtDep.Rows
                    If DRow.Item(1) = strdepcodex Then
                        strdepnamex = CStr(DRow.Item(0))
                        Exit For
                    End If
                Next
                ' intstat is 1 only when the user's current group equals strgrpx. For example, a
                ' user in group "ADM" gets 1 while loading "ADM" and 0 while loading any other
                ' group.
                intstat = IIf(strusrgrpx = strgrpx, 1, 0)
                ' Row layout: 0 is the loaded group, 1 the userid, and 2 starts at 0 until
                ' TreepGroup_BeforeCheck sets it to 1. Columns 3 to 5 hold display names, or the
                ' raw codes when no name was found, and 6 holds the membership flag.
                DRow = DtUsrGrp.NewRow
                DRow(0) = strgrpx
                DRow(1) = struseridx
                DRow(2) = 0
                DRow(3) = IIf(strcomnamex.Trim = "", strcomx, strcomnamex)
                DRow(4) = IIf(strbrancodex.Trim = "", strbrax, strbrancodex)
                DRow(5) = IIf(strdepnamex.Trim = "", strdepcodex, strdepnamex)
                DRow(6) = intstat
                DtUsrGrp.Rows.Add(DRow)

                Dim i As Short
                Dim c As Boolean
                ' Four passes each make sure one level exists: company, branch, department, then
                ' user. A pass walks down from the roots using keys built by concatenation
                ' ("com"+company, "bra"+company+branch, "dep"+company+branch+dep, bare userid). It
                ' sets c when that level's node already exists, or otherwise adds it under the
                ' parent it reached. Example for the first user of C1/B1/D1: pass 0 adds "comC1",
                ' pass 1 adds "braC1B1", pass 2 adds "depC1B1D1", and pass 3 adds the user leaf.
                For i = 0 To 3
                    c = False
                    For Each nodePC As Infragistics.Win.UltraWinTree.UltraTreeNode In TreePGroup.Nodes
                        If nodePC.Key = "com" & strcomx Then
                            If i = 0 Then
                                c = True
                                Exit For
                            Else
                                For Each nodePB As Infragistics.Win.UltraWinTree.UltraTreeNode In nodePC.Nodes
                                    If nodePB.Key = "bra" & strcomx & strbrax Then
                                        If i = 1 Then
                                            c = True
                                            Exit For
                                        Else
                                            For Each nodePd As Infragistics.Win.UltraWinTree.UltraTreeNode In nodePB.Nodes
                                                If nodePd.Key = "dep" & strcomx & strbrax & strdepcodex Then
                                                    If i = 2 Then
                                                        c = True
                                                        Exit For
                                                    Else
                                                        For Each nodePU As Infragistics.Win.UltraWinTree.UltraTreeNode In nodePd.Nodes
                                                            ' The duplicate check for a user only looks inside
                                                            ' this one department node.
                                                            If nodePU.Key = struseridx Then
                                                                c = True
                                                                Exit For
                                                            End If
                                                        Next
                                                    End If
                                                    ' Once c is set, the remaining siblings are skipped.
                                                    ' The add below runs only when this department
                                                    ' matched and no leaf with the userid was found.
                                                    If c Then Exit For
                                                    If i = 3 And Not c Then
                                                        Dim cnode As New Infragistics.Win.UltraWinTree.UltraTreeNode
                                                        cnode.Key = struseridx
                                                        cnode.Text = strusrgrpnamex
                                                        ' A member checks its own leaf and all three
                                                        ' ancestors. Adding a non-member leaves the
                                                        ' ancestors as they were, so a parent stays checked
                                                        ' once any member has been added under it.
                                                        If intstat = 1 Then
                                                            cnode.CheckedState = CheckState.Checked
                                                            nodePd.CheckedState = CheckState.Checked
                                                            nodePB.CheckedState = CheckState.Checked
                                                            nodePC.CheckedState = CheckState.Checked
                                                        End If
                                                        nodePd.Nodes.Add(cnode)
                                                        c = True
                                                    End If
                                                End If
                                            Next
                                            If c Then Exit For
                                            If i = 2 And Not c Then
                                                ' The department, branch and company nodes take
                                                ' their text from the lookups, so their text is
                                                ' empty when the lookup found no match, even though
                                                ' the DataTable row falls back to the code.
                                                Dim cnode As New Infragistics.Win.UltraWinTree.UltraTreeNode
                                                cnode.Key = "dep" & strcomx & strbrax & strdepcodex
                                                cnode.Text = strdepnamex
                                                nodePB.Nodes.Add(cnode)
                                                c = True
                                            End If
                                        End If
                                    End If
                                Next
                                If c Then Exit For
                                If i = 1 And Not c Then
                                    Dim cnode As New Infragistics.Win.UltraWinTree.UltraTreeNode
                                    cnode.Key = "bra" & strcomx & strbrax
                                    cnode.Text = strbrancodex
                                    nodePC.Nodes.Add(cnode)
                                    c = True
                                End If
                            End If

                        End If
                    Next
                    ' The company level has no parent to search, so its node is added at the root
                    ' only after every root node has been scanned without a match.
                    If i = 0 And Not c Then
                        Dim cnode As New Infragistics.Win.UltraWinTree.UltraTreeNode
                        cnode.Key = "com" & strcomx
                        cnode.Text = strcomnamex
                        TreePGroup.Nodes.Add(cnode)
                    End If
                Next

            End While
            ' On an exception the reader is not closed here; the message box is shown and the
            ' connection is closed below.
            myreader.Close()
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Raised before a TreeHGroup node's check state changes. When the tree has nodes and intEdit
    ''' is 1, tool 1 is enabled. If the node is currently Unchecked, meaning it is about to be
    ''' checked, the handler searches the fourth level for a node with the same key and checks its
    ''' parent, grandparent and root. Only keys found at that depth trigger this, and unchecking
    ''' changes no ancestor.
    ''' </summary>
    Private Sub TreeHGroup_BeforeCheck(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.BeforeCheckEventArgs) Handles TreeHGroup.BeforeCheck
        If TreeHGroup.Nodes.Count > 0 Then
            If NorneMexMod.intEdit = 1 Then
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
            If e.TreeNode.CheckedState = CheckState.Unchecked Then
                Dim c As Boolean = False
                For Each bNode As Infragistics.Win.UltraWinTree.UltraTreeNode In TreeHGroup.Nodes
                    For Each canode As Infragistics.Win.UltraWinTree.UltraTreeNode In bNode.Nodes
                        For Each cdNode As Infragistics.Win.UltraWinTree.UltraTreeNode In canode.Nodes
                            For Each cCNode As Infragistics.Win.UltraWinTree.UltraTreeNode In cdNode.Nodes
                                If cCNode.Key = e.TreeNode.Key Then
                                    c = True
                                    Exit For
                                End If
                            Next
                            ' After a match, each enclosing loop exits in turn. An ancestor is set
                            ' to Checked only when it is Unchecked, so ancestors that are already
                            ' Checked or Indeterminate are left alone.
                            If c Then
                                If cdNode.CheckedState <> CheckState.Unchecked Then
                                    Exit For
                                Else
                                    cdNode.CheckedState = CheckState.Checked
                                    Exit For
                                End If
                            End If
                        Next
                        If c Then
                            If canode.CheckedState <> CheckState.Unchecked Then
                                Exit For
                            Else
                                canode.CheckedState = CheckState.Checked
                                Exit For
                            End If
                        End If
                    Next
                    If c Then
                        If bNode.CheckedState <> CheckState.Unchecked Then
                            Exit For
                        Else
                            bNode.CheckedState = CheckState.Checked
                            Exit For
                        End If
                    End If
                Next

            End If
        End If
    End Sub
    ''' <summary>
    ''' Same ancestor checking as TreeHGroup_BeforeCheck, applied to TreePGroup. After it, whether
    ''' the node is being checked or unchecked, the first DtUsrGrp row whose userid matches the node
    ''' key gets column 2 set to 1.
    ''' </summary>
    Private Sub TreepGroup_BeforeCheck(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.BeforeCheckEventArgs) Handles TreePGroup.BeforeCheck
        Dim DRow As DataRow
        If TreePGroup.Nodes.Count > 0 Then
            If NorneMexMod.intEdit = 1 Then
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
            If e.TreeNode.CheckedState = CheckState.Unchecked Then
                Dim c As Boolean = False
                For Each bNode As Infragistics.Win.UltraWinTree.UltraTreeNode In TreePGroup.Nodes
                    For Each canode As Infragistics.Win.UltraWinTree.UltraTreeNode In bNode.Nodes
                        For Each cdNode As Infragistics.Win.UltraWinTree.UltraTreeNode In canode.Nodes
                            For Each cCNode As Infragistics.Win.UltraWinTree.UltraTreeNode In cdNode.Nodes
                                If cCNode.Key = e.TreeNode.Key Then
                                    c = True
                                    Exit For
                                End If
                            Next
                            If c Then
                                If cdNode.CheckedState <> CheckState.Unchecked Then
                                    Exit For
                                Else
                                    cdNode.CheckedState = CheckState.Checked
                                    Exit For
                                End If
                            End If
                        Next
                        If c Then
                            If canode.CheckedState <> CheckState.Unchecked Then
                                Exit For
                            Else
                                canode.CheckedState = CheckState.Checked
                                Exit For
                            End If
                        End If
                    Next
                    If c Then
                        If bNode.CheckedState <> CheckState.Unchecked Then
                            Exit For
                        Else
                            bNode.CheckedState = CheckState.Checked
                            Exit For
                        End If
                    End If
                Next

            End If

            ' Company, branch and department keys carry a prefix, so they match a row only if some
            ' userid equals the prefixed key. Column 2 is never reset to 0 here, so a user toggled
            ' twice stays marked.
            For Each DRow In DtUsrGrp.Rows
                If DRow.Item(1) = e.TreeNode.Key Then
                    DRow.Item(2) = 1
                    Exit For
                End If
            Next


        End If
    End Sub
    ''' <summary>
    ''' Rebuilds DtBra1 and TreeCGroup for group strgrpx with two queries on one connection. The
    ''' first gives every branch code with jenis '1' a zeroed DtBra1 row and a root node keyed by
    ''' that code. The second reads the group's master_group_branch rows and marks the matching rows
    ''' and nodes.
    ''' </summary>
    Public Sub p_cabang(ByVal strgrpx As String)
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        If strgrpx.Trim = "" Then
            Exit Sub
        End If
        Dim myreader As MySqlDataReader
        Dim strbrax As String
        Dim intdefbra As Short
        Dim intstat As Short
        Dim strcomcodex As String
        Dim cnode As Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim DRow As DataRow
        Dim DRow1 As Object


        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(strsvr, strusr, strpass, strdbMain)
        DtBra1.Rows.Clear()
        TreeCGroup.Nodes.Clear()
        Try
            mySQL = "select distinct `code`  from  `master_branch` where `jenis`='1' order by `code`"
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myreader = myCommand.ExecuteReader
            While myreader.Read
                strbrax = IIf(IsDBNull(myreader("code")), "", myreader("code"))
                DRow = DtBra1.NewRow
                DRow(0) = strgrpx
                DRow(1) = strbrax
                DRow(2) = 0
                DRow(3) = 0
                DRow(4) = 0
                DRow(5) = 0
                DRow(6) = 0
                DtBra1.Rows.Add(DRow)
                ' DRow is reused as the loop variable after the new row has already been added.
                ' The lookup matches DtBra column 1 against the branch code and shows column 0
                ' after the dash.
                strcomcodex = ""
                For Each DRow In DtBra.Rows
                    If DRow.Item(1) = strbrax Then
                        strcomcodex = CStr(DRow.Item(0))
                        Exit For
                    End If
                Next
                cnode = New Infragistics.Win.UltraWinTree.UltraTreeNode
                cnode.Key = strbrax
                ' The text ends in "(0)", exactly three characters, which the second query strips
                ' and replaces. For example, "B01 - X (0)" becomes "B01 - X (1)" when the default
                ' is 1.
                cnode.Text = strbrax & " - " & strcomcodex & " (0)"
                TreeCGroup.Nodes.Add(cnode)
            End While
            myreader.Close()

            'get data:select branch
            mySQL = "select distinct `branch`, `default` from `master_group_branch`" & _
                    " where `group`=@group order by `branch`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@group", strgrpx)
            myreader = myCommand.ExecuteReader
            While myreader.Read
                strbrax = IIf(IsDBNull(myreader("branch")), "", myreader("branch"))
                ' A NULL default is read as 0.
                intdefbra = IIf(IsDBNull(myreader("default")), 0, myreader("default"))

                intstat = 0
                ' DRow1 is declared Object, so DRow1(1) reaches the row's Item by late binding.
                ' Only the first matching row gets column 3 set to the default and columns 4 and 5
                ' set to 1. Tool 2 is enabled when intDelete is 1 and at least one linked branch
                ' is found.
                For Each DRow1 In DtBra1.Rows
                    If DRow1(1) = strbrax Then
                        DRow1(3) = intdefbra
                        DRow1(4) = 1
                        DRow1(5) = 1
                        intstat = 1
                        If intDelete = 1 Then
                            TBarM.Tools(2).SharedProps.Enabled = True
                        End If
                        Exit For
                    End If
                Next
                ' Unlike the row loop above, this loop does not exit early, so every root node
                ' carrying the key is checked and relabelled.
                For Each cnode In TreeCGroup.Nodes
                    If cnode.Key = strbrax Then
                        cnode.CheckedState = CheckState.Checked
                        cnode.Text = Strings.Left(cnode.Text, cnode.Text.Length - 3) & "(" & intdefbra & ")"
                    End If
                Next
            End While
            myreader.Close()
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Saves the group header from TBoxGGroup, TBoxGnm and ChkBoxGAccess. Both text boxes must be
    ''' non-empty, even for a delete. With strstat "D" the row OldIntline is deleted; otherwise
    ''' OldIntline 0 means an insert, and any other value means an update.
    ''' </summary>
    Private Sub PSaved1(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        If TBoxGGroup.Text = "" Or TBoxGnm.Text = "" Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        myCommand = New MySqlCommand(mySQL, mycn)
        mycn = NorneMex1.F_con(strsvr, strusr, strpass, strdbMain)
        mySQL = ""
        Try
            mycn.Open()
            mySQL = ""
            Dim intFullAccess As Short
            intFullAccess = 0
            ' FullAccess is stored as 1 when the box is checked and 0 otherwise, and is compared
            ' with OldIntfullaccess below.
            intFullAccess = IIf(ChkBoxGAccess.Checked, 1, 0)
            If strstat = "D" Then
                mySQL = "DELETE FROM master_group WHERE `line`='" & OldIntline & "'"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.ExecuteNonQuery()
            Else
                mySQL = ""
                If OldIntline = 0 Then
                    mySQL = "INSERT INTO master_group(`user_edit`,`grpe`,`code`,`name`,`FullAccess`)"
                    mySQL = mySQL & " VALUES(@user,@grp,@code,@name,@fullaccess)"
                Else
                    ' The SET list holds only the fields that differ from OldStrGGrp, OldStrGNm
                    ' and OldIntfullaccess. If only the name changed, the list becomes
                    ' "`user_update`=@user,`grpu`=@grp,`name`=@name". If nothing changed, mySQL
                    ' stays empty and no statement runs.
                    If TBoxGGroup.Text <> OldStrGGrp Then
                        If mySQL.Trim = "" Then
                            mySQL = "`code`=@code"
                        Else
                            mySQL = mySQL & ",`code`=@code"
                        End If
                    End If
                    If TBoxGnm.Text <> OldStrGNm Then
                        If mySQL.Trim = "" Then
                            mySQL = "`name`=@name"
                        Else
                            mySQL = mySQL & ",`name`=@name"
                        End If
                    End If
                    If OldIntfullaccess <> intFullAccess Then
                        If mySQL.Trim = "" Then
                            mySQL = "`FullAccess`=@fullaccess"
                        Else
                            mySQL = mySQL & ",`FullAccess`=@fullaccess"
                        End If
                    End If
                    If mySQL.Trim <> "" Then
                        mySQL = "`user_update`=@user,`grpu`=@grp," & mySQL
                        mySQL = "UPDATE `master_group` SET " & mySQL & " WHERE `line`='" & OldIntline & "'"

                    End If
                End If
                ' All five parameters are added whichever statement was built, and FullAccess is
                ' passed as the string "1" or "0".
                If mySQL <> "" Then
                    myCommand = New MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@user", strusr)
                    myCommand.Parameters.AddWithValue("@grp", strgrp)
                    myCommand.Parameters.AddWithValue("@code", TBoxGGroup.Text)
                    myCommand.Parameters.AddWithValue("@name", TBoxGnm.Text)
                    myCommand.Parameters.AddWithValue("@fullaccess", CStr(intFullAccess))
                    myCommand.ExecuteNonQuery()
                End If
            End If

            Dim strpesan As String
            strpesan = ""
            ' A confirmation naming the group is shown for a delete, an insert, an update, or when
            ' nothing was written.
            If strstat = "D" Then
                MessageBox.Show(TBoxGnm.Text & " telah dihapus ")
            Else
                MessageBox.Show(TBoxGnm.Text & " telah disimpan ")
            End If

        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
            mycn.Close()
            Me.Cursor = Cursors.Default
            ' Returning here means Pclear and P_Group run only after the save succeeds.
            Exit Sub
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
        Pclear()
        P_Group()

    End Sub
End Class
