' Shows and edits one user group's details and per-module access rights, driven by the active row
' of GrdGroup and the active tab of TabSCtl. Changing either runs the same refresh for the current
' tab. On the rights tab, Tampil1 reads the group's rows from master_group_access into the shared
' DtMod table as seven-character "0"/"1" strings. The tree selection and the seven checkboxes then
' move each string in and out of DtMod. P_InserRights1 loads a string into the checkboxes, and
' P_InserRights writes the checkboxes back into the string.
Imports MySql.Data.MySqlClient
Partial Public Class FrmGroup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Tab keys are strings matched against the numbers 1 to 4, so VB converts each key to a number
    ''' and every key must be numeric text.
    ''' </summary>
    Private Sub TabSCtl_ActiveTabChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventArgs) Handles TabSCtl.ActiveTabChanged
        Dim MyDataRow As DataRow

        ' With no grid rows, switching tabs leaves the tab contents as they were.
        If GrdGroup.Rows.Count > 0 Then
            Dim tabName As String
            tabName = e.Tab.Key

            Select Case tabName
                Case 1
                    ' On the group tab, tools 1 and 2 are turned off, and tool 2 comes back below
                    ' only when intDelete is 1.
                    TBarM.Tools(1).SharedProps.Enabled = False
                    TBarM.Tools(2).SharedProps.Enabled = False
                    TBoxGGroup.Text = GrdGroup.ActiveRow.Cells(1).Text
                    TBoxGnm.Text = GrdGroup.ActiveRow.Cells(2).Text
                    ' Cell 3 counts as full access only when its trimmed text is "Ya". The Old*
                    ' fields keep the values exactly as loaded from the grid row.
                    OldIntfullaccess = IIf(GrdGroup.ActiveRow.Cells(3).Text.Trim = "Ya", 1, 0)
                    ChkBoxGAccess.Checked = IIf(OldIntfullaccess = 1, True, False)
                    OldStrGGrp = TBoxGGroup.Text
                    OldStrGNm = TBoxGnm.Text
                    OldIntline = GrdGroup.ActiveRow.Cells(4).Text
                    'jika user punya hak akses delete maka tampilkan delete
                    If intDelete = 1 Then
                        TBarM.Tools(2).SharedProps.Enabled = True
                    End If
                Case 2

                    ' Every module row is cleared before loading, so a module with no stored
                    ' access row for this group ends with an empty rights string and column 4
                    ' still at 1.
                    For Each MyDataRow In DtMod.Rows
                        MyDataRow(2) = ""
                        MyDataRow(3) = ""
                        MyDataRow(4) = 1
                        MyDataRow(5) = ""
                    Next
                    LblARSelected.Text = ""

                    ' DtMod is filled with this group's rights before P_Mod is called.
                    Tampil1(GrdGroup.ActiveRow.Cells(1).Text)

                    P_Mod()

                Case 3 'Cabang
                    p_cabang(GrdGroup.ActiveRow.Cells(1).Text)

                Case 4 'User
                    p_user(GrdGroup.ActiveRow.Cells(1).Text)

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Loads one group's stored rights into DtMod, matching each result row to a module row by
    ''' column 0. It also resets the checkboxes and the tree.
    ''' </summary>
    Sub Tampil1(ByVal strgroup As String)
        Dim FoundRow As Boolean
        Dim strModule As String
        Dim strBCreate As String, strBDelete As String, strBEdit As String
        Dim strBPrint As String, strBPreview As String, strBSpecial As String
        Dim strBApproved As String, StrUnion As String
        Dim myRd As MySqlDataReader
        Dim Dtrow As DataRow

        'disable butoon create,delete dan update
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ' Unchecking a box that was checked raises its CheckedChanged handler, which calls
        ' P_InserRights while the tree still has nodes.
        ChkBoxCreate.Checked = False
        ChkBoxDelete.Checked = False
        ChkBoxEdit.Checked = False
        ChkBoxPrint.Checked = False
        ChkBoxPreview.Checked = False
        ChkBoxApproved.Checked = False
        ChkBoxSpecial.Checked = False
        Cursor = Cursors.WaitCursor

        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        mySQL = "select distinct `module`,`create`,`edit`,`delete`,`print`,`preview`,`special`,`Approved`" _
              & " from `master_group_access` where `group`=@group" _
              & " order by `module`"

        ' Once the tree is empty, the checkbox and tree handlers skip their work until nodes exist
        ' again.
        TreeHGroup.Nodes.Clear()
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@group", strgroup)

            myRd = myCommand.ExecuteReader
            While myRd.Read
                FoundRow = True

                ' A null module becomes "" and a null right becomes "0", so every right adds
                ' exactly one character when the stored values are single digits.
                strModule = IIf(IsDBNull(myRd.Item("module")) = True, "", myRd.Item("module"))
                strBCreate = IIf(IsDBNull(myRd.Item("create")) = True, "0", myRd.Item("create"))
                strBDelete = IIf(IsDBNull(myRd.Item("delete")) = True, "0", myRd.Item("delete"))
                strBEdit = IIf(IsDBNull(myRd.Item("edit")) = True, "0", myRd.Item("edit"))
                strBPrint = IIf(IsDBNull(myRd.Item("print")) = True, "0", myRd.Item("print"))
                strBPreview = IIf(IsDBNull(myRd.Item("preview")) = True, "0", myRd.Item("preview"))
                strBSpecial = IIf(IsDBNull(myRd.Item("special")) = True, "0", myRd.Item("special"))
                strBApproved = IIf(IsDBNull(myRd.Item("Approved")) = True, "0", myRd.Item("Approved"))

                ' The string order is fixed here, not by the SELECT list: create, delete, edit,
                ' print, preview, special, approved. For example, create and edit give "1010000".
                StrUnion = strBCreate & strBDelete & strBEdit & strBPrint & strBPreview & strBSpecial & strBApproved

                ' Only the first DtMod row whose column 0 equals the module is updated, and rows
                ' for unknown modules are ignored.
                For Each Dtrow In DtMod.Rows
                    If Dtrow(0) = strModule Then
                        Dtrow(3) = StrUnion
                        ' Column 5 keeps the string as loaded, while P_InserRights changes only
                        ' column 3, so the two differ after a module's rights are edited.
                        Dtrow(4) = 0 'Modify data
                        Dtrow(5) = StrUnion
                        ' The string is read as a number, so any "1" makes it positive. "0010000"
                        ' becomes 10000, which sets column 2 to 1, while "0000000" sets it to 0.
                        If IsNumeric(StrUnion) = True Then
                            If StrUnion > 0 Then
                                Dtrow(2) = 1
                            Else
                                Dtrow(2) = 0
                            End If
                        End If
                        Exit For
                    End If
                Next

            End While
            myRd.Close()
        Catch ex As Exception
            ' A failed query or read is reported in a message box. Rows read before the failure
            ' stay in DtMod.
            MessageBox.Show("Error code: " & ex.Message)
        End Try

        mycn.Close()

        Cursor = Cursors.Default

        ' FoundRow stays False when the group has no stored rows, so tool 2 is enabled only for a
        ' group with at least one row.
        If FoundRow And intDelete = 1 Then
            'jika user punya hak akses delete maka tampilkan delete
            TBarM.Tools(2).SharedProps.Enabled = True
        End If

    End Sub


    ''' <summary>
    ''' Builds the rights string from the seven checkboxes and stores it as the current rights of
    ''' the module whose DtMod column 0 equals strcode.
    ''' </summary>
    Sub P_InserRights(ByVal strcode As String)
        Dim StrUnion As String
        Dim DtRow As DataRow

        ' Each IIf yields 1 or 0, and the results are joined as text in the same order Tampil1
        ' uses. Only Preview checked gives "0000100".
        StrUnion = IIf(ChkBoxCreate.Checked = True, 1, 0)
        StrUnion = StrUnion & IIf(ChkBoxDelete.Checked = True, 1, 0)
        StrUnion = StrUnion & IIf(ChkBoxEdit.Checked = True, 1, 0)
        StrUnion = StrUnion & IIf(ChkBoxPrint.Checked = True, 1, 0)
        StrUnion = StrUnion & IIf(ChkBoxPreview.Checked = True, 1, 0)
        StrUnion = StrUnion & IIf(ChkBoxSpecial.Checked = True, 1, 0)
        StrUnion = StrUnion & IIf(ChkBoxApproved.Checked = True, 1, 0)

        For Each DtRow In DtMod.Rows
            If DtRow(0) = strcode Then
                DtRow(3) = StrUnion
                If IsNumeric(StrUnion) = True Then
                    If StrUnion > 0 Then
                        DtRow(2) = 1
                        ' The tree's active node is set, so strcode is expected to be that node's
                        ' key, which is what every caller passes.
                        TreeHGroup.ActiveNode.CheckedState = CheckState.Checked
                    Else
                        DtRow(2) = 0
                        TreeHGroup.ActiveNode.CheckedState = CheckState.Unchecked
                    End If
                End If
                Exit For
            End If
        Next

        ' Tool 1 is enabled for users with edit rights after any checkbox change, even when no
        ' module row matched.
        If intEdit = 1 Then
            TBarM.Tools(1).SharedProps.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Loads a module's stored rights string from DtMod column 3 into the seven checkboxes, one
    ''' character per box.
    ''' </summary>
    Sub P_InserRights1(ByVal strcode As String)
        Dim StrUnion As String
        Dim DtRow As DataRow

        StrUnion = ""
        For Each DtRow In DtMod.Rows
            If DtRow(0) = strcode Then
                ' The string is copied to a local first. The checkbox changes below call
                ' P_InserRights, which rewrites column 3 as each box changes, and the boxes still
                ' follow this copy.
                StrUnion = DtRow(3)
                Exit For
            End If
        Next

        ' An empty string, from an unknown module or a reset row, leaves every box unchecked
        ' because Left and Mid return "".
        ChkBoxCreate.Checked = IIf(Microsoft.VisualBasic.Left(StrUnion, 1) = "1", True, False)
        ChkBoxDelete.Checked = IIf(Mid(StrUnion, 2, 1) = "1", True, False)
        ChkBoxEdit.Checked = IIf(Mid(StrUnion, 3, 1) = "1", True, False)
        ChkBoxPrint.Checked = IIf(Mid(StrUnion, 4, 1) = "1", True, False)
        ChkBoxPreview.Checked = IIf(Mid(StrUnion, 5, 1) = "1", True, False)
        ChkBoxSpecial.Checked = IIf(Mid(StrUnion, 6, 1) = "1", True, False)
        ChkBoxApproved.Checked = IIf(Mid(StrUnion, 7, 1) = "1", True, False)

    End Sub
    ''' <summary>
    ''' Each checkbox handler writes the whole set of seven boxes back into the active module's
    ''' DtMod row, not just its own box.
    ''' </summary>
    Private Sub ChkBoxPreview_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBoxPreview.CheckedChanged
        If TreeHGroup.Nodes.Count > 0 Then
            P_InserRights(TreeHGroup.ActiveNode.Key)
        End If
    End Sub

    Private Sub ChkBoxPrint_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBoxPrint.CheckedChanged
        If TreeHGroup.Nodes.Count > 0 Then
            P_InserRights(TreeHGroup.ActiveNode.Key)
        End If
    End Sub

    Private Sub ChkBoxApproved_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBoxApproved.CheckedChanged
        If TreeHGroup.Nodes.Count > 0 Then
            P_InserRights(TreeHGroup.ActiveNode.Key)
        End If
    End Sub

    Private Sub ChkBoxSpecial_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBoxSpecial.CheckedChanged
        If TreeHGroup.Nodes.Count > 0 Then
            P_InserRights(TreeHGroup.ActiveNode.Key)
        End If
    End Sub

    Private Sub ChkBoxDelete_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBoxDelete.CheckedChanged
        If TreeHGroup.Nodes.Count > 0 Then
            P_InserRights(TreeHGroup.ActiveNode.Key)
        End If
    End Sub

    Private Sub ChkBoxEdit_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBoxEdit.CheckedChanged
        If TreeHGroup.Nodes.Count > 0 Then
            P_InserRights(TreeHGroup.ActiveNode.Key)
        End If
    End Sub

    Private Sub ChkBoxCreate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBoxCreate.CheckedChanged
        If TreeHGroup.Nodes.Count > 0 Then
            P_InserRights(TreeHGroup.ActiveNode.Key)
        End If
    End Sub

    ''' <summary>
    ''' Selecting a module shows its name and loads its stored rights into the checkboxes.
    ''' </summary>
    Private Sub TreeARModule_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles TreeHGroup.AfterSelect
        If TreeHGroup.Nodes.Count > 0 Then
            LblARSelected.Text = TreeHGroup.ActiveNode.Text
            P_InserRights1(TreeHGroup.ActiveNode.Key)
        End If
    End Sub

    Private Sub GrdGroup_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdGroup.AfterRowActivate
        Dim strGroup As String, MyDataRow As DataRow, tabName As String

        strGroup = GrdGroup.ActiveRow.Cells(1).Text
        ' Row activation repeats the tab-change logic for the tab now visible, so only that tab's
        ' contents follow the newly selected group.
        tabName = TabSCtl.ActiveTab.Key
        Select Case tabName
            Case 1
                TBarM.Tools(1).SharedProps.Enabled = False
                TBarM.Tools(2).SharedProps.Enabled = False
                TBoxGGroup.Text = GrdGroup.ActiveRow.Cells(1).Text
                TBoxGnm.Text = GrdGroup.ActiveRow.Cells(2).Text
                OldIntfullaccess = IIf(GrdGroup.ActiveRow.Cells(3).Text.Trim = "Ya", 1, 0)
                ChkBoxGAccess.Checked = IIf(OldIntfullaccess = 1, True, False)
                OldStrGGrp = TBoxGGroup.Text
                OldStrGNm = TBoxGnm.Text
                OldIntline = GrdGroup.ActiveRow.Cells(4).Text
                'jika user punya hak akses delete maka tampilkan delete
                If intDelete = 1 Then
                    TBarM.Tools(2).SharedProps.Enabled = True
                End If
            Case 2

                For Each MyDataRow In DtMod.Rows
                    MyDataRow(2) = ""
                    MyDataRow(3) = ""
                    MyDataRow(4) = 1
                    MyDataRow(5) = ""
                Next
                LblARSelected.Text = ""

                Tampil1(GrdGroup.ActiveRow.Cells(1).Text)

                P_Mod()

            Case 3 'Cabang
                p_cabang(GrdGroup.ActiveRow.Cells(1).Text)

            Case 4 'User
                p_user(GrdGroup.ActiveRow.Cells(1).Text)

        End Select
    End Sub
End Class
