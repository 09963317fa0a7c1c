' Maintains regions in the MySQL table master_region and the region-to-branch links in
' master_region_detail, through a form with two tabs. Ptampil loads every region into DTRegion,
' which feeds the region combo, and every branch from master_branch_all into a checked list. The
' first tab edits a region's code and name through PSaved. The second tab shows the branches of
' the region picked in the combo, which Ptampil1 checks and PSaved1 writes back. The boobaru flag,
' together with the OldStrkode/OldStrnama snapshot, chooses between insert and update, locks the
' code and gates the Save tool. After every toolbar save or delete the lists are reloaded by
' Ptampil, and Pclear runs before it only when the write succeeded.
Imports MySql.Data.MySqlClient

Public Class FrmCompanyRegion
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' True means the first tab holds a new region, so Save inserts and the code may be typed.
    ''' False means a grid row was picked, so Save updates and the code is locked. Pclear, BtnUNew
    ''' and the tab change set it to True, and only GrdRegion_AfterRowActivate sets it to False.
    ''' </summary>
    Private boobaru As Boolean
    Dim mycn As New MySqlConnection
    Dim mySQL, strpes As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Code and name of the row last activated in GrdRegion. TBoxKode_TextChanged restores the code
    ''' from this value, and PSaved and TBoxNama_KeyUp compare against the name to detect an edit.
    ''' </summary>
    Dim OldStrkode As String
    Dim OldStrnama As String

    Private Sub FrmCompanyregion_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        TBoxKode.Focus()
    End Sub

    Private Sub FrmCompanyRegion_GotFocus(sender As Object, e As System.EventArgs) Handles Me.GotFocus
        ' Rights are re-read on each focus, and the toolbar is then reset from the global
        ' intPreview, intPrint and intCreate flags the same way Load does.
        EMCorpuser1.F_frmrights(strgrp, "region")
        ' Tool 2 is Delete. It stays off until a grid row is activated or the region's branches
        ' are loaded.
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools.Item(3).SharedProps.Enabled = True
        Else
            TBarM.Tools.Item(3).SharedProps.Enabled = False
        End If
        If intCreate = 1 Then BtnUNew.Enabled = True
    End Sub

    Private Sub FrmCompanyRegion_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(strgrp, "region")

        boobaru = True
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools.Item(3).SharedProps.Enabled = True
        Else
            TBarM.Tools.Item(3).SharedProps.Enabled = False
        End If
        If intCreate = 1 Then BtnUNew.Enabled = True
        ' Regions must be in DTRegion before the combo is bound, and the three column widths below
        ' match its running number, code and name columns.
        Call Ptampil()
        'Element Combo dari datasource
        CboRegion.DataSource = DTRegion
        CboRegion.DisplayLayout.Bands(0).Columns(0).Width = 50
        CboRegion.DisplayLayout.Bands(0).Columns(1).Width = 100
        CboRegion.DisplayLayout.Bands(0).Columns(2).Width = 300
    End Sub
    ''' <summary>
    ''' Tool indexes: 0 clears and reloads, 1 saves, 2 deletes, 4 closes the form. Tool 3 is only
    ''' enabled or disabled by the rights checks. Tab key "0" routes to PSaved for the region
    ''' itself, any other tab to PSaved1 for its branch links. An empty argument means save and "D"
    ''' means delete.
    ''' </summary>
    Private Sub TbarM_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        Select Case e.Tool.Index
            Case 0
                Call Pclear()
                Call Ptampil()
            Case 1
                If CDbl(TabCtrl.ActiveTab.Key) = 0 Then
                    Call PSaved("")
                Else
                    Call PSaved1("")
                End If

                Call Ptampil()
            Case 2
                If CDbl(TabCtrl.ActiveTab.Key) = 0 Then
                    Call PSaved("D")
                Else
                    Call PSaved1("D")
                End If

                Call Ptampil()
            Case 4
                Me.Close()
        End Select
    End Sub
    ''' <summary>
    ''' Resets the form to new-record mode and empties both tabs. It also blanks the old-value
    ''' snapshot, so any name typed afterwards counts as a change in TBoxNama_KeyUp.
    ''' </summary>
    Public Sub Pclear()
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        ErrProv.Clear()
        boobaru = True
        TBoxKode.Text = ""
        TBoxNama.Text = ""
        CboRegion.Text = ""
        Dim i As Integer
        For i = 0 To ChkLBoxBra.Items.Count - 1
            ChkLBoxBra.SetItemChecked(i, False)
        Next
        OldStrkode = ""
        OldStrnama = ""
        If CDbl(TabCtrl.ActiveTab.Key) = 0 Then
            TBoxKode.Focus()
        Else
            CboRegion.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds DTRegion and the branch checklist from the database and shades alternate grid rows.
    ''' It disables Save and Delete because nothing is selected after a reload.
    ''' </summary>
    Public Sub Ptampil()
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim found As Boolean = False
        Dim i As Integer
        Dim myDr As MySqlDataReader
        Dim j As Integer
        Dim StrKode As String = ""
        Dim strnama As String
        Dim myRow As DataRow
        i = 0
        ' DTRegion is emptied before the query, so when the query fails the combo ends up empty
        ' rather than holding stale rows.
        DTRegion.Rows.Clear()
        Try
            mycn.Open()
            'Region
            mySQL = "select distinct `code`, `name` from `master_region` order by `code`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myDr = myCommand.ExecuteReader

            While myDr.Read
                StrKode = IIf(IsDBNull(myDr.Item("code")) = True, "", myDr.Item("code"))
                strnama = IIf(IsDBNull(myDr.Item("name")) = True, "", myDr.Item("name"))
                ' Regions with a blank code are skipped, and the running number counts only kept
                ' rows. For codes "A", "", "B" the numbers are 1 and 2.
                If StrKode.Trim <> "" Then
                    i = i + 1
                    myRow = DTRegion.NewRow
                    myRow(0) = i
                    myRow(1) = StrKode
                    myRow(2) = strnama
                    DTRegion.Rows.Add(myRow)
                End If
            End While
            myDr.Close()
            'Cabang
            mySQL = "select distinct `code`, `name` from `master_branch_all` order by `code`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myDr = myCommand.ExecuteReader
            ChkLBoxBra.Items.Clear()
            While myDr.Read
                StrKode = IIf(IsDBNull(myDr.Item("code")) = True, "", myDr.Item("code"))
                strnama = IIf(IsDBNull(myDr.Item("name")) = True, "", myDr.Item("name"))
                ' Each item is the code padded with spaces to 20 characters, followed by the name.
                ' Ptampil1 and PSaved1 recover the code by taking the first 20 characters and
                ' trimming. For "BR01", 16 spaces are added, so Left(...,20).Trim gives back
                ' "BR01". This layout relies on codes of at most 20 characters.
                ChkLBoxBra.Items.Add(StrKode + Space(20 - StrKode.Length) + strnama)
            End While
            myDr.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()
        For Each row In GrdRegion.Rows
            j = j + 1
            ' j starts at 0 and rises before the test, so the 1st, 3rd and 5th rows get the
            ' khaki-to-white gradient.
            If j Mod 2 = 1 Then
                row.CellAppearance.BackColor = Color.Khaki
                row.CellAppearance.BackColor2 = Color.White
                row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If
        Next
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Checks each branch linked to the given region code in master_region_detail. All checks are
    ''' cleared first, so branches from the previously chosen region do not stay checked.
    ''' </summary>
    Public Sub Ptampil1(ByVal strkdregion As String)
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim found As Boolean = False
        Dim i As Integer
        Dim myDr As MySqlDataReader
        Dim KdBr As String = ""
        Dim j As Integer = 0
        For j = 0 To ChkLBoxBra.Items.Count - 1
            ChkLBoxBra.SetItemChecked(j, False)
        Next
        Try
            mycn.Open()
            mySQL = "select distinct `kd_branch` from `master_region_detail` where `kd_region`=@kdregion order by `kd_branch`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@kdregion", strkdregion)
            myDr = myCommand.ExecuteReader
            While myDr.Read
                KdBr = IIf(IsDBNull(myDr.Item("kd_branch")) = True, "", myDr.Item("kd_branch"))
                'tampilkan checb yg kode cabangnya sama 
                For i = 0 To ChkLBoxBra.Items.Count - 1
                    ' Matches the padded code part of each list item. The loop stops at the first
                    ' match, so a code that appears twice in the list gets only its first item
                    ' checked.
                    If Strings.Left(ChkLBoxBra.Items.Item(i).ToString, 20).Trim = KdBr.Trim Then
                        ChkLBoxBra.SetItemChecked(i, True)
                        Exit For
                    End If
                Next
            End While
            myDr.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()
        ' Delete becomes available once a region's links are shown, since tool 2 on this tab
        ' deletes all of them.
        If intDelete = 1 Then TBarM.Tools.Item(2).SharedProps.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Saves or deletes the master_region row given by TBoxKode. A save builds an INSERT when
    ''' boobaru is True and otherwise an UPDATE of the changed columns only.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        'prosedure ini menangani simpan dan delete
        'utk simpan di jalankan utk delete tidak
        Me.Cursor = Cursors.WaitCursor
        Dim Boleh As Boolean = False
        If intCreate = 0 And intEdit = 0 And intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Exit Sub
        End If
        If TBoxKode.Text.Trim = "" Then
            ErrProv.SetError(TBoxKode, "Kode tidak boleh kosong")
            Boleh = True
        End If
        If TBoxNama.Text.Trim = "" Then
            ErrProv.SetError(TBoxNama, "Nama tidak boleh kosong")
            Boleh = True
        End If
        'utk save tanpa delete
        If Boleh = True Or boobaru = True And strstat = "D" Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim mycn As New MySqlConnection
        Dim MyCommand As New MySqlCommand
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim MyBukuUpd As String = ""
        Try
            mycn.Open()
            If strstat = "D" Then
                'delete
                MyBukuUpd = "DELETE FROM master_region WHERE `code`=@code"
                MyCommand = New MySqlCommand(MyBukuUpd, mycn)
                MyCommand.Parameters.AddWithValue("@code", TBoxKode.Text)
                MyCommand.ExecuteNonQuery()
            Else
                If boobaru = True Then
                    'new
                    MyBukuUpd = "INSERT INTO master_region(`user_edit`,`grpe`,`code`,`name`)"
                    MyBukuUpd = MyBukuUpd + " VALUES(@usr,@grp,@code,@name)"
                Else
                    'koreksi
                    If TBoxNama.Text <> OldStrnama Then
                        If MyBukuUpd.Trim = "" Then
                            MyBukuUpd = "`name`=@name"
                        Else
                            MyBukuUpd = MyBukuUpd + ",`name`=@name"
                        End If
                    End If

                    ' With the name changed, the statement becomes "UPDATE master_region SET
                    ' `name`=@name,`user_update`=@usr,`grpu`=@grp WHERE `code`=@code". With no
                    ' change the string stays empty, no command runs, and the saved message still
                    ' shows.
                    If MyBukuUpd.Trim <> "" Then
                        MyBukuUpd = MyBukuUpd + ",`user_update`=@usr,`grpu`=@grp"
                        MyBukuUpd = "UPDATE master_region SET " + MyBukuUpd + " WHERE `code`=@code"
                    End If
                End If
                If MyBukuUpd.Trim <> "" Then
                    MyCommand = New MySqlCommand(MyBukuUpd, mycn)
                    MyCommand.Parameters.AddWithValue("@usr", strusr)
                    MyCommand.Parameters.AddWithValue("@grp", strgrp)
                    MyCommand.Parameters.AddWithValue("@code", TBoxKode.Text)
                    MyCommand.Parameters.AddWithValue("@name", TBoxNama.Text)
                    MyCommand.ExecuteNonQuery()
                End If
            End If
            strpes = ""
            If strstat = "D" Then
                MessageBox.Show(TBoxNama.Text + " telah dihapus ")
            Else
                MessageBox.Show(TBoxNama.Text + " telah disimpan")
            End If
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
            mycn.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        mycn.Close()
        Me.Cursor = Cursors.Default
        ' Reached only on success. On an error the Catch leaves the fields filled so the user can
        ' retry.
        Call Pclear()
    End Sub

    ''' <summary>
    ''' Replaces the whole set of branch links for the region chosen in the combo. It deletes every
    ''' existing link and then inserts one row per checked branch. With no branch checked, a save
    ''' simply removes all links, and "D" deletes them outright.
    ''' </summary>
    Private Sub PSaved1(ByVal strstat As String)
        'prosedure ini menangani simpan dan delete
        'utk simpan di jalankan utk delete tidak
        Me.Cursor = Cursors.WaitCursor
        Dim Boleh As Boolean = False
        If intCreate = 0 And intEdit = 0 And intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Exit Sub
        End If
        If CboRegion.Text.Trim = "" Or CboRegion.ActiveRow Is Nothing Then
            ErrProv.SetError(CboRegion, "Region tidak boleh kosong")
            Boleh = True
        End If
        'utk save tanpa delete
        If Boleh = True Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim mycn As New MySqlConnection
        Dim MyCommand As New MySqlCommand
        Dim MyBukuUpd As String
        Dim StrKodeReg As String = CboRegion.ActiveRow.Cells(1).Text

        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        MyBukuUpd = ""
        Try
            mycn.Open()
            If strstat = "D" Then
                'delete
                MyBukuUpd = "DELETE FROM `master_region_detail` WHERE `kd_region`=@kdregion"
                MyCommand = New MySqlCommand(MyBukuUpd, mycn)
                MyCommand.Parameters.AddWithValue("@kdregion", StrKodeReg)
                MyCommand.ExecuteNonQuery()
            Else
                'hapus dulu isinya
                MyBukuUpd = "DELETE FROM `master_region_detail` WHERE `kd_region`=@kdregion"
                MyCommand = New MySqlCommand(MyBukuUpd, mycn)
                MyCommand.Parameters.AddWithValue("@kdregion", StrKodeReg)
                MyCommand.ExecuteNonQuery()
                'insert total dgn loop
                MyBukuUpd = ""
                Dim KdBranches As New List(Of String)
                ' Builds one multi-row INSERT. Each row's parameter suffix is the list count
                ' before the Add, so the suffixes match the loop below. With three checked items
                ' the values are (@usr,@grp,@kdregion,@br0),(...,@br1),(...,@br2).
                For Each i As Object In ChkLBoxBra.CheckedItems
                    If MyBukuUpd.Trim = "" Then
                        MyBukuUpd = " VALUES(@usr,@grp,@kdregion,@br" & KdBranches.Count & ")"
                    Else
                        MyBukuUpd = MyBukuUpd + ",(@usr,@grp,@kdregion,@br" & KdBranches.Count & ")"
                    End If
                    KdBranches.Add(Strings.Left(i.ToString, 20).Trim)
                Next

                If MyBukuUpd.Trim <> "" Then
                    MyBukuUpd = "INSERT INTO `master_region_detail`(`user_edit`,`grpe`,`kd_region`,`kd_branch`) " + MyBukuUpd + ";"
                    MyCommand = New MySqlCommand(MyBukuUpd, mycn)
                    MyCommand.Parameters.AddWithValue("@usr", strusr)
                    MyCommand.Parameters.AddWithValue("@grp", strgrp)
                    MyCommand.Parameters.AddWithValue("@kdregion", StrKodeReg)
                    For n As Integer = 0 To KdBranches.Count - 1
                        MyCommand.Parameters.AddWithValue("@br" & n, KdBranches(n))
                    Next
                    MyCommand.ExecuteNonQuery()
                End If
            End If
            strpes = ""
            If strstat = "D" Then
                MessageBox.Show(CboRegion.ActiveRow.Cells(1).Text + " telah dihapus ")
            Else
                MessageBox.Show(CboRegion.ActiveRow.Cells(1).Text + " telah disimpan")
            End If
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
            mycn.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        mycn.Close()
        Me.Cursor = Cursors.Default
        Call Pclear()
    End Sub
    ''' <summary>
    ''' Loads the activated row into the first tab and switches to edit mode. The snapshot is taken
    ''' before TBoxKode is set, so the TextChanged check sees an unchanged code.
    ''' </summary>
    Private Sub GrdRegion_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdRegion.AfterRowActivate
        Dim StrKodeReg As String = GrdRegion.ActiveRow.Cells(1).Text
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        OldStrkode = GrdRegion.ActiveRow.Cells(1).Text
        TBoxNama.Text = GrdRegion.ActiveRow.Cells(2).Text
        TBoxKode.Text = OldStrkode
        OldStrnama = TBoxNama.Text
        boobaru = False
        ErrProv.Clear()
        If intDelete = 1 Then TBarM.Tools.Item(2).SharedProps.Enabled = True

    End Sub
    Private Sub TBoxKode_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKode.KeyUp
        If e.KeyCode = Keys.Enter Then TBoxNama.Focus()
    End Sub
    ''' <summary>
    ''' While a loaded record is being edited, any change to the code is undone and flagged. In new
    ''' mode the code is free.
    ''' </summary>
    Private Sub TBoxKode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBoxKode.TextChanged
        If boobaru = False And TBoxKode.Text <> OldStrkode Then
            ErrProv.SetError(TBoxKode, "Kode Region tidak boleh diganti")
            TBoxKode.Text = OldStrkode
            TBoxKode.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Enter does nothing here, and any other key enables Save once the name differs from the
    ''' snapshot. A new record needs the create right and an existing one needs the edit right.
    ''' </summary>
    Private Sub TBoxNama_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNama.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
            Case Else
                If TBoxNama.Text <> OldStrnama Then
                    If boobaru = True Then
                        If intCreate = 1 Then TBarM.Tools.Item(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    Private Sub TabCtrl_ActiveTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventArgs) Handles TabCtrl.ActiveTabChanged
        ' Tab key "0" is the region tab, which returns to new-record mode. The other tab only
        ' clears the combo and the list selection, not the check marks.
        If CDbl(e.Tab.Key) = 0 Then
            boobaru = True
            TBoxKode.Text = ""
            TBoxNama.Text = ""
            TBoxKode.Focus()
        Else
            CboRegion.Text = ""
            ChkLBoxBra.ClearSelected()
            CboRegion.Focus()
        End If
    End Sub

    Private Sub BtnUNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUNew.Click
        boobaru = True
        TBoxKode.Text = ""
        TBoxNama.Text = ""
        TBoxKode.Focus()
    End Sub

    Private Sub ChkLBoxBra_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles ChkLBoxBra.ItemCheck
        ' Any check change enables Save on the branch tab once a region is chosen and the user may
        ' create or edit.
        If CboRegion.Text.Trim <> "" Then
            If (intCreate = 1 Or intEdit = 1) And CDbl(TabCtrl.ActiveTab.Key) = 1 Then TBarM.Tools.Item(1).SharedProps.Enabled = True
        End If
    End Sub

    Private Sub CboRegion_ValueChanged(sender As Object, e As System.EventArgs) Handles CboRegion.ValueChanged
        If CboRegion.Text.Trim <> "" AndAlso CboRegion.ActiveRow IsNot Nothing Then
            ' Picking a region loads its links only for users with the create or edit right and
            ' only on the branch tab.
            If (intCreate = 1 Or intEdit = 1) And CDbl(TabCtrl.ActiveTab.Key) = 1 Then Call Ptampil1(Strings.Left(CboRegion.ActiveRow.Cells(1).Text, 20).Trim)
        End If
    End Sub
End Class
