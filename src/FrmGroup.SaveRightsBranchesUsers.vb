' Saves a user group's module rights, branch assignments and member users to MySQL, and keeps the
' branch tree, the default-branch checkbox and the branch DataTable in step. PSaved2, PSaved3 and
' PSaved4 each take the group code from column 1 of GrdGroup's active row and open a fresh
' connection through NorneMex1.F_con. When strstat is "D" each runs a single statement covering
' the whole group; otherwise each walks its DataTable (DtMod, DtBra1, DtUsrGrp) and lets per-row
' status columns choose INSERT, UPDATE or DELETE. All three reuse the form fields mycn, myCommand
' and mySQL, overwriting them on every call. The tree and checkbox handlers set the change flag
' (column 2) and default flag (column 3) in DtBra1 rows, which PSaved3 reads when it saves.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinTree

Partial Public Class FrmGroup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes master_group_access for the active group; "D" deletes every access row of the group,
    ''' any other value writes one row per changed DtMod row. Only this save method stops early on a
    ''' blank group code.
    ''' </summary>
    Private Sub PSaved2(ByVal strstat As String)
        Dim strcrt, strdlt, stredt, strprnt, strprv, strspcl, strappr, strkey, strkey1, StrArowModule As String
        Dim ArowAccessStat As Short
        Dim Irow As Integer
        Dim bolCheck As Boolean
        Me.Cursor = Cursors.WaitCursor
        ' GrdGroup must have an active row; a code that is blank after trimming restores the
        ' cursor and leaves before any connection is made.
        Dim TmpStrGGrp As String = GrdGroup.ActiveRow.Cells(1).Text
        If Trim(TmpStrGGrp) = "" Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        myCommand = New MySqlCommand(mySQL, mycn)
        ' A new connection is opened for every save. It is closed whether the save succeeded or
        ' failed.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = ""
        Try
            mycn.Open()
            mySQL = ""
            If strstat = "D" Then
                mySQL = "DELETE FROM `master_group_access` WHERE `group`=@group"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@group", TmpStrGGrp)
                myCommand.ExecuteNonQuery()
            Else
                mySQL = ""
                For Each row As DataRow In DtMod.Rows
                    StrArowModule = row(0)
                    ' Blank rights in column 3 or column 5 become 0, and since strkey and strkey1
                    ' are Strings this is stored as "0". Column 4 equal to 1 selects the INSERT
                    ' path below; any other value selects the UPDATE path.
                    strkey = IIf(row(3).ToString().Trim() = "", 0, row(3))
                    strkey1 = IIf(row(5).ToString().Trim() = "", 0, row(5))
                    ArowAccessStat = row(4)
                    mySQL = ""
                    If ArowAccessStat = 1 Then
                        ' strkey is compared as a number here, so "1101000" inserts while
                        ' "0000000" or a blank value (0) inserts nothing.
                        If strkey > 0 Then
                            mySQL = "INSERT INTO `master_group_access`(`user_edit`,`grpe`,`group`,`module`,`create`,`delete`,`edit`,`print`,`preview`,`special`,`Approved`)"
                            mySQL = mySQL + " VALUES(@usr,@grp,@group,@module,@create,@delete,@edit,@print,@preview,@special,@approved)"
                        End If
                    Else
                        ' The UPDATE is built only when the rights string in column 3 differs from
                        ' column 5; identical strings send no statement for that module.
                        If strkey <> strkey1 Then
                            mySQL = "`user_update`=@usr,`grpu`=@grp"
                            mySQL = mySQL & ",`create`=@create,`delete`=@delete,`edit`=@edit,`print`=@print"
                            mySQL = mySQL & ",`preview`=@preview,`special`=@special,`Approved`=@approved"
                            mySQL = "UPDATE `master_group_access` SET " & mySQL & " WHERE `group`=@group and `module`=@module"
                        End If
                    End If
                    ' An empty mySQL means the row needs no write, so no command is built for it.
                    If mySQL <> "" Then
                        myCommand = New MySqlCommand(mySQL, mycn)
                        myCommand.Parameters.AddWithValue("@usr", strusr)
                        myCommand.Parameters.AddWithValue("@grp", strgrp)
                        myCommand.Parameters.AddWithValue("@group", TmpStrGGrp)
                        myCommand.Parameters.AddWithValue("@module", StrArowModule)
                        ' The rights string is split by position into seven one-character flags,
                        ' in the order create, delete, edit, print, preview, special, approved.
                        ' For "1101000" that gives create 1, delete 1, edit 0, print 1 and the
                        ' rest 0. A shorter string such as "0" gives "0" for create and empty
                        ' strings for the positions past its end.
                        myCommand.Parameters.AddWithValue("@create", Strings.Left(strkey, 1))
                        myCommand.Parameters.AddWithValue("@delete", Mid(strkey, 2, 1))
                        myCommand.Parameters.AddWithValue("@edit", Mid(strkey, 3, 1))
                        myCommand.Parameters.AddWithValue("@print", Mid(strkey, 4, 1))
                        myCommand.Parameters.AddWithValue("@preview", Mid(strkey, 5, 1))
                        myCommand.Parameters.AddWithValue("@special", Mid(strkey, 6, 1))
                        myCommand.Parameters.AddWithValue("@approved", Mid(strkey, 7, 1))
                        myCommand.ExecuteNonQuery()
                    End If
                Next
            End If
            ' The messages read "has been deleted" and "has been saved"; they are shown only when
            ' every statement has run.
            Dim strmsg As String = ""
            If strstat = "D" Then
                MessageBox.Show(TmpStrGGrp & " telah dihapus ")
            Else
                MessageBox.Show(TmpStrGGrp & " telah disimpan ")
            End If
        Catch MyEx As Exception
            ' Any failure shows the message, closes the connection and returns without Pclear, so
            ' the form keeps its entries. Statements already executed are not rolled back, because
            ' no transaction is opened here.
            MessageBox.Show("Error code: " & MyEx.Message)
            mycn.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
        ' Pclear runs only after a successful save.
        Pclear()
    End Sub
    ''' <summary>
    ''' Writes master_group_branch for the active group. First it records an action code in column 6
    ''' of each DtBra1 row that matches a node of TreeCGroup; then it requires a default branch;
    ''' then it sends one statement per row. With an empty tree nothing is written, yet the saved
    ''' message is still shown.
    ''' </summary>
    Private Sub PSaved3(ByVal strstat As String)
        Dim aRowUName As String
        Dim Irow As Integer
        Me.Cursor = Cursors.WaitCursor
        Dim TmpStrGGrp As String = GrdGroup.ActiveRow.Cells(1).Text

        myCommand = New MySqlCommand(mySQL, mycn)
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = ""
        Try
            mycn.Open()
            mySQL = ""
            If strstat = "D" Then
                mySQL = "DELETE FROM `master_group_branch` WHERE `group`=@group"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@group", TmpStrGGrp)
                myCommand.ExecuteNonQuery()
            Else
                mySQL = ""
                If TreeCGroup.Nodes.Count > 0 Then
                    Dim myNode As UltraTreeNode
                    Dim bolCheck As Boolean
                    bolCheck = False
                    For Each myNode In TreeCGroup.Nodes
                        For Each arow As DataRow In DtBra1.Rows
                            ' A row is matched to a node when its column 1 equals the node key;
                            ' only the first matching row is used, because of the Exit For below.
                            If arow.Item(1) = myNode.Key Then
                                ' For rows whose change flag is 1, column 5 equal to 1 gives
                                ' action 2 (update) and any other value gives 1 (insert); an
                                ' unchecked node then overrides either with 3 (delete). For
                                ' example, column 5 = 1 with the node unchecked ends as 3. Rows
                                ' not flagged as changed keep whatever column 6 already held.
                                If arow.Item(2) = 1 Then
                                    If arow.Item(5) = 1 Then
                                        arow.Item(6) = 2
                                    Else
                                        arow.Item(6) = 1
                                    End If
                                    If myNode.CheckedState = CheckState.Unchecked Then
                                        arow.Item(6) = 3
                                    End If
                                End If
                                ' bolCheck becomes true once any checked node's row has default
                                ' flag 1, so at least one default branch must be checked before
                                ' anything is written.
                                If myNode.CheckedState = CheckState.Checked Then
                                    If arow.Item(3) = 1 Then
                                        bolCheck = True
                                    End If
                                End If
                                Exit For
                            End If
                        Next
                    Next
                    ' The message reads "default branch not yet chosen" with the title "save
                    ' cancelled"; the method returns before any write, so the database is
                    ' untouched.
                    If bolCheck = False Then
                        MessageBox.Show("Cabang Default Belum dipilih", "Penyimpanan dibatalkan")
                        TreeCGroup.Focus()
                        Me.Cursor = Cursors.Default
                        mycn.Close()
                        Exit Sub
                    End If
                    ' This second pass covers every DtBra1 row, including rows whose key matched
                    ' no node, and acts only on codes 1, 2 and 3.
                    For Each arow As DataRow In DtBra1.Rows
                        mySQL = ""
                        Select Case arow.Item(6)
                            Case 1
                                mySQL = "INSERT INTO `master_group_branch`(`user_edit`,`grpe`,`group`,`branch`,`default`)"
                                mySQL = mySQL + " VALUES(@usr,@grp,@group,@branch,@default)"
                            Case 2
                                mySQL = "`user_update`=@usr,`grpu`=@grp,`default`=@default"
                                mySQL = "UPDATE `master_group_branch` SET " & mySQL & " WHERE `group`=@group and `branch`=@branch"
                            Case 3
                                mySQL = "DELETE FROM `master_group_branch` WHERE `group`=@group and `branch`=@branch"
                        End Select
                        If mySQL <> "" Then
                            myCommand = New MySqlCommand(mySQL, mycn)
                            myCommand.Parameters.AddWithValue("@usr", strusr)
                            myCommand.Parameters.AddWithValue("@grp", strgrp)
                            myCommand.Parameters.AddWithValue("@group", TmpStrGGrp)
                            myCommand.Parameters.AddWithValue("@branch", arow.Item(1).ToString())
                            ' The default flag is sent as the text of column 3 for inserts and
                            ' updates alike.
                            myCommand.Parameters.AddWithValue("@default", arow.Item(3).ToString())
                            myCommand.ExecuteNonQuery()
                        End If
                    Next
                End If
            End If
            Dim strmsg As String = ""
            If strstat = "D" Then
                MessageBox.Show(TmpStrGGrp & " telah dihapus")
            Else
                MessageBox.Show(TmpStrGGrp & " telah disimpan")
            End If
        Catch MyEx As Exception
            MessageBox.Show("Error code: " & MyEx.Message)
            mycn.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
        Pclear()
        ' The group code was captured before Pclear, so the branch list is reloaded for the group
        ' that was just saved.
        p_cabang(TmpStrGGrp)
    End Sub
    ''' <summary>
    ''' Updates the `group` column of master_user. "D" clears it for every user of the active group;
    ''' otherwise user rows of DtUsrGrp are compared with the fourth-level nodes of TreePGroup.
    ''' Nodes at the first three levels are only traversed and never compared.
    ''' </summary>
    Private Sub PSaved4(ByVal strstat As String)
        Dim Irow As Integer
        Me.Cursor = Cursors.WaitCursor
        Dim TmpStrGGrp As String = GrdGroup.ActiveRow.Cells(1).Text

        myCommand = New MySqlCommand(mySQL, mycn)
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = ""
        Try
            mycn.Open()
            mySQL = ""
            If strstat = "D" Then
                mySQL = "`user_update`=@usr,`grpu`=@grp,`group`=''"
                mySQL = "UPDATE master_user SET " & mySQL & " WHERE `group`=@group"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@usr", strusr)
                myCommand.Parameters.AddWithValue("@grp", strgrp)
                myCommand.Parameters.AddWithValue("@group", TmpStrGGrp)
                myCommand.ExecuteNonQuery()
            Else
                mySQL = ""
                If TreePGroup.Nodes.Count > 0 Then
                    Dim myNode0, myNode1, myNode2, myNode3 As UltraTreeNode
                    Dim bolCheck As Boolean
                    bolCheck = False
                    For Each myNode0 In TreePGroup.Nodes
                        For Each myNode1 In myNode0.Nodes
                            For Each myNode2 In myNode1.Nodes
                                For Each myNode3 In myNode2.Nodes
                                    bolCheck = False
                                    For Each arow As DataRow In DtUsrGrp.Rows
                                        ' Every row whose column 1 equals the leaf key is
                                        ' examined, since this loop has no Exit For.
                                        If arow.Item(1) = myNode3.Key Then
                                            ' Only rows whose column 2 is 1 are re-evaluated. A
                                            ' checked leaf leaves column 2 at 1 (assign). An
                                            ' unchecked leaf becomes 2 (remove) when column 6 is
                                            ' 1, otherwise 0 (no write).
                                            If arow.Item(2) = 1 Then
                                                If myNode3.CheckedState = CheckState.Checked Then
                                                    If arow.Item(6) = 0 Then
                                                        arow.Item(2) = 1
                                                    End If
                                                Else
                                                    If arow.Item(6) = 1 Then
                                                        arow.Item(2) = 2
                                                    Else
                                                        arow.Item(2) = 0
                                                    End If
                                                End If
                                            End If
                                        End If
                                    Next
                                Next
                            Next
                        Next
                    Next
                    ' Column 2 now drives the write: 1 sets the user's group to column 0, 2 clears
                    ' it, and any other value sends nothing.
                    For Each arow As DataRow In DtUsrGrp.Rows
                        mySQL = ""
                        Select Case arow.Item(2)
                            Case 1
                                mySQL = "`user_update`=@usr,`grpu`=@grp,`group`=@newgroup"
                                mySQL = "UPDATE master_user SET " & mySQL & " WHERE `userid`=@userid"
                            Case 2
                                mySQL = "`user_update`=@usr,`grpu`=@grp,`group`=''"
                                mySQL = "UPDATE master_user SET " & mySQL & " WHERE `userid`=@userid"
                        End Select
                        If mySQL <> "" Then
                            myCommand = New MySqlCommand(mySQL, mycn)
                            myCommand.Parameters.AddWithValue("@usr", strusr)
                            myCommand.Parameters.AddWithValue("@grp", strgrp)
                            ' The new group value comes from column 0 of the row rather than from
                            ' the grid's active row; both statements receive all four parameters.
                            myCommand.Parameters.AddWithValue("@newgroup", arow.Item(0).ToString())
                            myCommand.Parameters.AddWithValue("@userid", arow.Item(1).ToString())
                            myCommand.ExecuteNonQuery()
                        End If
                    Next
                End If
            End If
            Dim strmsg As String = ""
            If strstat = "D" Then
                MessageBox.Show(TmpStrGGrp & " telah dihapus")
            Else
                MessageBox.Show(TmpStrGGrp & " telah disimpan")
            End If
        Catch MyEx As Exception
            MessageBox.Show("Error code: " & MyEx.Message)
            mycn.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
        Pclear()
        ' After a successful save the form is cleared and the group list is reloaded through
        ' P_Group.
        P_Group()
    End Sub
    Private Sub TBoxGGroup_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxGGroup.KeyUp
        ' Enter in the group-code box moves focus to the group-name box.
        If e.KeyCode = Keys.Enter Then
            TBoxGnm.Focus()
        End If
    End Sub
    Private Sub TBoxGGroup_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBoxGGroup.TextChanged
        ' The save tool is enabled only in edit mode, with a loaded row (OldIntline > 0), when the
        ' code differs from the value kept in OldStrGGrp. Typing the original value back does not
        ' disable it again.
        If intEdit = 1 And OldIntline > 0 And Not Me.TBoxGGroup.Text = OldStrGGrp Then
            TBarM.Tools(1).SharedProps.Enabled = True
        End If
    End Sub
    Private Sub TBoxGnm_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBoxGnm.TextChanged
        ' Same rule as for the group code, compared against OldStrGNm.
        If intEdit = 1 And OldIntline > 0 And Not Me.TBoxGnm.Text = OldStrGNm Then
            TBarM.Tools(1).SharedProps.Enabled = True
        End If
    End Sub
    Private Sub TreeCGroup_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles TreeCGroup.AfterSelect
        ' The box is reset with ChkBoxCDefault_CheckedChanged detached, so column 3 of the active
        ' node's row keeps its value and the row is not marked changed before it is read below.
        RemoveHandler ChkBoxCDefault.CheckedChanged, AddressOf ChkBoxCDefault_CheckedChanged
        ChkBoxCDefault.Checked = False
        AddHandler ChkBoxCDefault.CheckedChanged, AddressOf ChkBoxCDefault_CheckedChanged
        ' Syncs the label and the default checkbox with the selected branch node's DtBra1 row.
        ' When the node's check state differs from column 4, the row is flagged changed in column
        ' 2.
        If TreeCGroup.Nodes.Count > 0 Then
            LblCCabang.Text = TreeCGroup.ActiveNode.Text
            Dim ChkSave As Short = 0
            ' ChkSave is 1 for a checked node and 0 otherwise, so it can be compared with column 4
            ' of the row.
            ChkSave = IIf(TreeCGroup.ActiveNode.CheckedState = CheckState.Checked, 1, 0)
            For Each arow As Object In DtBra1.Rows
                If arow(1) = TreeCGroup.ActiveNode.Key Then
                    If arow(4) <> ChkSave Then
                        arow(2) = 1
                        If intEdit = 1 Or intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                        ' Unchecking a branch also drops its default flag. The node text is
                        ' expected to end in a three-character suffix, which is replaced, e.g.
                        ' "Branch A(1)" becomes "Branch A(0)".
                        If ChkSave = 0 Then
                            arow(3) = 0
                            TreeCGroup.ActiveNode.Text = Strings.Left(TreeCGroup.ActiveNode.Text, TreeCGroup.ActiveNode.Text.Length - 3) & "(0)"
                        End If
                    End If
                    ' The handler is attached again by this point, so setting the box here runs
                    ' ChkBoxCDefault_CheckedChanged, which sets column 3 to 1 again and column 2
                    ' to 1 for this row.
                    If arow(3) = 1 Then
                        If TreeCGroup.ActiveNode.CheckedState = CheckState.Checked Then
                            ChkBoxCDefault.Checked = True
                            TreeCGroup.ActiveNode.Text = Strings.Left(TreeCGroup.ActiveNode.Text, TreeCGroup.ActiveNode.Text.Length - 3) & "(1)"
                        End If
                    End If
                    Exit For
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Stores the checkbox state as the default flag (column 3) of the active node's row and flags
    ''' that row changed. Other rows keep their own default flags, so several rows can hold 1.
    ''' </summary>
    Private Sub ChkBoxCDefault_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBoxCDefault.CheckedChanged
        If TreeCGroup.Nodes.Count > 0 Then
            LblCCabang.Text = TreeCGroup.ActiveNode.Text
            For Each arow As Object In DtBra1.Rows
                If arow(1) = TreeCGroup.ActiveNode.Key Then
                    arow(3) = IIf(ChkBoxCDefault.Checked, 1, 0)
                    arow(2) = 1
                    ' The save tool and the node's "(0)"/"(1)" suffix are updated only in edit or
                    ' create mode; otherwise only the DataTable changes.
                    If intEdit = 1 Or intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                        TreeCGroup.ActiveNode.Text = Strings.Left(TreeCGroup.ActiveNode.Text, TreeCGroup.ActiveNode.Text.Length - 3) & "(" & arow(3) & ")"
                    End If
                    Exit For
                End If
            Next
        End If
    End Sub


    Private Sub TreePGroup_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles TreePGroup.AfterSelect

    End Sub

End Class
