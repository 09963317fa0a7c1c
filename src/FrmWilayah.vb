' Maintains two branch-scoped tables from one form: region records in master_wilayah and cluster
' rows in master_wilayah_cluster, each with a grid and an edit panel. Load refreshes the
' rights-driven toolbar, fills the subcluster and sales lookup lists, then fills the region grid;
' the cluster grid is filled when its tab is chosen. Activating a grid row copies its cells into
' the edit controls and into the Old fields, which then decide when Save is enabled and which
' columns go into an UPDATE. boobaru tells a new region from an existing one, and OldintLine does
' the same for cluster rows. Every query is filtered by strgbra and runs on a connection from
' NorneMex1.F_con that is opened and closed within the routine.
Imports MySql.Data.MySqlClient
Imports System.Char
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Public Class FrmWilayah
    ''' <summary>
    ''' NorneMex1 is used only through F_con, which returns the connection each routine opens and
    ''' closes.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' True while the region panel is in new mode and False after a region row is activated. It
    ''' selects INSERT or UPDATE in PSaved, decides which right enables Save, and decides whether
    ''' the code box may change.
    ''' </summary>
    Dim boobaru As Boolean
    ''' <summary>
    ''' mycn and myCommand are shared by Ptampil and Ptampil1. Ptampil2, PSaved, PSaved1 and the
    ''' grid delete use their own local connections.
    ''' </summary>
    Dim mycn As New MySql.Data.MySqlClient.MySqlConnection
    Dim mySQL, strpes As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Each Old field holds the value loaded from the active grid row, or an empty string in new
    ''' mode. Key handlers compare the controls against these to enable Save, and the save routines
    ''' write only the columns that differ. OldstrRJCluster holds the cluster type as its stored
    ''' code "1" or "2".
    ''' </summary>
    Dim OldStrkode, OldStrnama, OldStrrem, OldStrkode1, OldStrSCluster, OldstrRarea, OldstrRsarea, OldstrRCluster, OldstrRJCluster, OldstrRSCluster, OldstrRCmo, OldStrSales As String
    ''' <summary>
    ''' The `line` key of the active cluster row. A value of 0 marks a new row, so PSaved1 inserts
    ''' instead of updating.
    ''' </summary>
    Dim OldintLine As Integer
    ''' <summary>
    ''' Each time the form is activated, focus returns to the code box.
    ''' </summary>
    Private Sub FrmWilayah_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxKode.Focus()
    End Sub

    ''' <summary>
    ''' Repeats the Load rights refresh on focus, reading intPreview, intPrint and intCreate after
    ''' calling F_frmrights. Delete (tool 2) is switched off until a row is picked. Print (tool 3)
    ''' is on when either the preview or the print flag is 1.
    ''' </summary>
    Private Sub FrmWilayah_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(strgrp, "wilayah")
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
        If intCreate = 1 Then
            BtnUNew.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Ptampil2 must run before any Ptampil1 call, because Ptampil1 turns stored sales codes into
    ''' the "code - name" entries that Ptampil2 loads into CBoSales.
    ''' </summary>
    Private Sub FrmWilayah_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        EMCorpuser1.F_frmrights(strgrp, "wilayah")
        boobaru = True
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
        If intCreate = 1 Then
            BtnUNew.Enabled = True
        End If
        Ptampil2()
        Ptampil()
    End Sub

    ''' <summary>
    ''' Tools are chosen by position: 0 clears, 1 saves, 2 deletes, 3 opens the print form and 4
    ''' closes the form. Ptampil reloads the grid after a save or delete whether or not the write
    ''' succeeded, so the grid shows what the database holds.
    ''' </summary>
    Private Sub TbarM_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        Select Case e.Tool.Index
            Case 0
                Pclear()
                Ptampil()
            Case 1
                PSaved("")
                Ptampil()
            Case 2
                PSaved("D")
                Ptampil()
            ' The print form receives this form's print flag and the same MDI parent, so it opens
            ' as a sibling child window.
            Case 3
                Dim FrmRep As New FrmWilayahPrint
                Dim MdiFrmMain As FrmMain = Me.MdiParent
                FrmRep.intfprint = intPrint
                FrmRep.MdiParent = MdiFrmMain
                FrmRep.Show()
            Case 4
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Puts both panels into new mode: it empties the region and cluster inputs and their Old
    ''' values and switches off Save and Delete. OldstrRJCluster is set to "1", so the Exclusive
    ''' default counts as unchanged.
    ''' </summary>
    Sub Pclear()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        boobaru = True
        TBoxKode.Text = ""
        TBoxNama.Text = ""
        TBoxRem.Text = ""
        TBoxKodeI.Text = ""
        CboSCluster.Text = ""
        TBoxSArea.Text = ""
        TBoxArea.Text = ""
        TBoxCluster.Text = ""
        TBoxCmo.Text = ""
        TBoxSCluster.Text = ""
        CBoSales.Text = ""
        OldStrkode = ""
        OldStrnama = ""
        OldStrrem = ""
        OldStrkode1 = ""
        OldStrSCluster = ""
        OldstrRarea = ""
        OldstrRsarea = ""
        OldstrRCluster = ""
        OldstrRSCluster = ""
        OldstrRCmo = ""
        OldStrSales = ""
        OldintLine = 0
        OldstrRJCluster = "1"
        TBoxKode.Focus()
    End Sub

    ''' <summary>
    ''' Resets only the region inputs, leaving the cluster panel as it is. Unlike Pclear it switches
    ''' Save on at once, so a new record can be saved without first typing in a box that enables it.
    ''' </summary>
    Private Sub BtnUNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUNew.Click
        boobaru = True
        TBoxKode.Text = ""
        TBoxNama.Text = ""
        TBoxRem.Text = ""
        TBoxKodeI.Text = ""
        CboSCluster.Text = ""
        OldStrkode = ""
        OldStrnama = ""
        OldStrrem = ""
        OldStrkode1 = ""
        OldStrSCluster = ""
        TBarM.Tools(1).SharedProps.Enabled = True
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        TBoxKode.Focus()
    End Sub
    ''' <summary>
    ''' Resets only the cluster panel to a new row. OldintLine 0 makes the next cluster save an
    ''' INSERT, and RBtn1 together with OldstrRJCluster "1" keeps Exclusive as the unchanged
    ''' default.
    ''' </summary>
    Private Sub BtnCNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCNew.Click
        TBoxSArea.Text = ""
        TBoxArea.Text = ""
        TBoxCluster.Text = ""
        TBoxCmo.Text = ""
        TBoxSCluster.Text = ""
        CBoSales.Text = ""
        RBtn1.Checked = True
        OldstrRarea = ""
        OldstrRsarea = ""
        OldstrRCluster = ""
        OldstrRSCluster = ""
        OldstrRCmo = ""
        OldStrSales = ""
        OldintLine = 0
        OldstrRJCluster = "1"
        ErrProv.Clear()
        TBoxArea.Focus()
    End Sub
    ''' <summary>
    ''' Reloads DTWilayah with the branch's region rows. Rows whose code is blank are skipped, so
    ''' the record numbers in column 0 count only the kept rows: codes "A", " ", "B" are numbered 1
    ''' and 2. Save and Delete go off because no row is active after the reload.
    ''' </summary>
    Sub Ptampil()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = "select distinct `code`, `name`,`remarks`,`code1`,`subcluster` from `master_wilayah` where `branch`=@branch order by `code`"
        Dim myData As MySqlDataReader
        Dim strcode, strname, strrem, strkode1, strSCluster As String
        Dim myGRow As UltraGridRow
        Dim intrecno, intcnt As Integer
        Dim strchose As String = ""
        intrecno = 0
        Dim myRow As DataRow
        ' The table is cleared before the query, so a failed query leaves it empty rather than
        ' stale.
        DTWilayah.Rows.Clear()
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myData = myCommand.ExecuteReader
            While myData.Read
                ' Null columns become empty strings here, before the blank-code test below.
                strcode = IIf(IsDBNull(myData("code")), "", myData("code"))
                strname = IIf(IsDBNull(myData("name")), "", myData("name"))
                strrem = IIf(IsDBNull(myData("remarks")), "", myData("remarks"))
                strkode1 = IIf(IsDBNull(myData("code1")), "", myData("code1"))
                strSCluster = IIf(IsDBNull(myData("subcluster")), "", myData("subcluster"))
                If strcode.Trim <> "" Then
                    intrecno = intrecno + 1
                    myRow = DTWilayah.NewRow
                    myRow(0) = intrecno
                    myRow(1) = strcode
                    myRow(2) = strname
                    myRow(3) = strrem
                    myRow(4) = strkode1
                    myRow(5) = strSCluster
                    DTWilayah.Rows.Add(myRow)
                End If
            End While
            ' On error the Catch shows the message, and the rows read up to that point stay in the
            ' table.
            myData.Close()

        Catch ex As Exception
            MessageBox.Show("Error code: " + ex.Message)
        End Try
        ' Closing sits outside the Try so it runs after a failure as well.
        mycn.Close()

        ' intcnt starts at 0, so the first, third and fifth rows (the odd counts) get the khaki
        ' background and the others keep the default.
        For Each myGRow In GrdWilayah.Rows
            intcnt = intcnt + 1
            If intcnt Mod 2 = 1 Then
                myGRow.CellAppearance.BackColor = Color.Khaki
                myGRow.CellAppearance.BackColor2 = Color.White
                myGRow.CellAppearance.BackGradientStyle = GradientStyle.Default
            End If
        Next
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub
    ''' <summary>
    ''' Reloads DTCluster from master_wilayah_cluster for the branch, keeping every row, unlike
    ''' Ptampil. Columns are filled as 0 record number, 1 area, 2 cluster, 3 cmo, 4 subcluster, 5
    ''' line, 6 sales, 7 type and 8 sales area. GrdReps_AfterRowActivate and the delete handler read
    ''' cells by these positions.
    ''' </summary>
    Sub Ptampil1()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = "select distinct `area`,`sales_area`,`jenis_cluster`,`cluster`,`cmo`,`subcluster`,`line`,`sales` from `master_wilayah_cluster` where `branch`=@branch order by `area`,`sales_area`,`cluster`,`subcluster`"
        Dim myData As MySqlDataReader
        Dim strcluster, strJCluster, strarea, strSarea, strCmo, strSCluster, strsales As String
        Dim myGRow As UltraGridRow
        Dim intstr, intline, intcnt, intS, intZ As Integer
        Dim strchose As String = ""
        intstr = 0
        Dim myRow As DataRow
        DTCluster.Rows.Clear()
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myData = myCommand.ExecuteReader
            While myData.Read
                ' strcluster receives the area column and strarea the cluster column, and they go
                ' to cells 1 and 2 to match.
                strcluster = IIf(IsDBNull(myData("area")), "", myData("area"))
                strSarea = IIf(IsDBNull(myData("sales_area")), "", myData("sales_area"))
                strarea = IIf(IsDBNull(myData("cluster")), "", myData("cluster"))
                strJCluster = IIf(IsDBNull(myData("jenis_cluster")), "", myData("jenis_cluster"))
                strCmo = IIf(IsDBNull(myData("cmo")), "", myData("cmo"))
                strSCluster = IIf(IsDBNull(myData("subcluster")), "", myData("subcluster"))
                ' A null line becomes 0, which the cluster panel treats as a new row.
                intline = IIf(IsDBNull(myData("line")), 0, myData("line"))
                strsales = IIf(IsDBNull(myData("sales")), "", myData("sales"))
                ' Replaces the stored sales code with its combo entry by matching the trimmed
                ' first five characters of each item. For the item "S01   - Name", Left gives "S01
                ' ", which trims to "S01", so a stored "S01" is shown as the full entry. A code
                ' with no match stays as the raw code.
                For intS = 0 To CBoSales.Items.Count - 1
                    If strsales.Trim = Microsoft.VisualBasic.Left(CBoSales.Items(intS), 5).Trim Then
                        strsales = CBoSales.Items(intS)
                        Exit For
                    End If
                Next
                ' Codes "1" and "2" are shown as words; any other value passes through unchanged.
                Select Case strJCluster
                    Case "1"
                        strJCluster = "Exclusive"
                    Case "2"
                        strJCluster = "Non Exclusive"
                End Select
                intstr = intstr + 1
                myRow = DTCluster.NewRow
                myRow(0) = intstr
                myRow(1) = strcluster
                myRow(2) = strarea
                myRow(3) = strCmo
                myRow(4) = strSCluster
                myRow(5) = intline
                myRow(6) = strsales
                myRow(7) = strJCluster
                myRow(8) = strSarea
                DTCluster.Rows.Add(myRow)
            End While
            myData.Close()

        Catch ex As Exception
            MessageBox.Show("Error code: " + ex.Message)
        End Try
        mycn.Close()

        For Each myGRow In GrdReps.Rows
            intcnt = intcnt + 1
            If intcnt Mod 2 = 1 Then
                myGRow.CellAppearance.BackColor = Color.Khaki
                myGRow.CellAppearance.BackColor2 = Color.White
                myGRow.CellAppearance.BackGradientStyle = GradientStyle.Default
            End If
        Next
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub
    ''' <summary>
    ''' Fills both lookup lists over one open connection. CboSCluster gets the distinct non-blank
    ''' subclusters already used in master_wilayah_cluster, and CBoSales gets the branch's sales
    ''' entries. If the first query fails, CBoSales keeps its earlier items.
    ''' </summary>
    Sub Ptampil2()
        Dim mycn As New MySql.Data.MySqlClient.MySqlConnection
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim strcode, strname As String
        Try
            mycn.Open()
            CboSCluster.Items.Clear()
            mySQL = "select `subcluster` from `master_wilayah_cluster` where `branch`=@branch group by `subcluster` order by `subcluster`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim myData As MySqlDataReader = myCommand.ExecuteReader
            While myData.Read
                Dim strcust As String = IIf(IsDBNull(myData("subcluster")), "", myData("subcluster"))
                If strcust.Trim <> "" Then
                    CboSCluster.Items.Add(strcust)
                End If
            End While
            myData.Close()
            CBoSales.Items.Clear()
            mySQL = "select `code`,`name` from `master_sales` where `branch`=@branch order by `code`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myData = myCommand.ExecuteReader
            While myData.Read
                strcode = IIf(IsDBNull(myData("code")), "", myData("code"))
                strname = IIf(IsDBNull(myData("name")), "", myData("name"))
                ' Pads the code to five characters before " - name", so Left(text, 5) recovers the
                ' code elsewhere: "S01" becomes "S01   - Name". A code longer than five characters
                ' gives Space a negative count, which raises and ends the loop through the Catch.
                CBoSales.Items.Add(strcode + Space(5 - strcode.Length) + " - " + strname)
            End While
            myData.Close()
        Catch ex As Exception
            MessageBox.Show("Erro code " + ex.Message)
        End Try
        mycn.Close()
    End Sub
    ''' <summary>
    ''' Writes the region panel. When strstat is "D" it deletes by code and branch. Otherwise
    ''' boobaru chooses between an INSERT of all columns and an UPDATE of only the changed columns.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Cursor = Cursors.WaitCursor
        Dim booerror As Boolean = False

        ' Any one of the three rights lets the method continue past this point.
        If intCreate = 0 And intEdit = 0 And intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Exit Sub
        End If

        'validasi kosong
        If TBoxKode.Text.Trim = "" Then
            ErrProv.SetError(TBoxKode, "Kode tidak boleh kosong")
            booerror = True
        End If
        If TBoxNama.Text.Trim = "" Then
            ErrProv.SetError(TBoxNama, "Nama tidak boleh kosong")
            booerror = True
        End If
        ' And binds tighter than Or, so this reads booerror Or (new mode And delete). A delete
        ' with no row loaded stops here, and so does a missing code or name.
        If booerror Or boobaru = True And strstat = "D" Then
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' Local objects are used here, so the shared mycn and myCommand are left untouched.
        Dim mycn As New MySql.Data.MySqlClient.MySqlConnection
        Dim mycom As New MySql.Data.MySqlClient.MySqlCommand
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim strfield As String = ""
        Try
            mycn.Open()
            If strstat = "D" Then
                mySQL = "DELETE FROM master_wilayah WHERE `code`=@code and branch=@branch"
                mycom = New MySqlCommand(mySQL, mycn)
                mycom.Parameters.AddWithValue("@code", TBoxKode.Text)
                mycom.Parameters.AddWithValue("@branch", strgbra)
                mycom.ExecuteNonQuery()
            Else
                ' In new mode strfield holds the full INSERT column list, which also satisfies the
                ' non-empty test further down.
                If boobaru Then
                    strfield = "INSERT INTO master_wilayah(`user_edit`,`grpe`,`code`,`name`,`branch`,`remarks`,`code1`,`subcluster`)"
                    mySQL = strfield + " VALUES(@user,@grp,@code,@name,@branch,@remarks,@code1,@subcluster)"
                Else
                    'koreksi master
                    If TBoxNama.Text <> OldStrnama Then
                        ' Each changed field appends "column=@param" to strfield, with a comma
                        ' once something is already there. Changing the name and the remarks gives
                        ' "`name`=@name,`remarks`=@remarks". Code and branch never appear in the
                        ' SET list; they only locate the row.
                        If strfield.Trim = "" Then
                            strfield = "`name`=@name"
                        Else
                            strfield = strfield + ",`name`=@name"
                        End If
                    End If
                    If TBoxRem.Text <> OldStrrem Then
                        If strfield.Trim = "" Then
                            strfield = "`remarks`=@remarks"
                        Else
                            strfield = strfield + ",`remarks`=@remarks"
                        End If
                    End If
                    If TBoxKodeI.Text <> OldStrkode1 Then
                        If strfield.Trim = "" Then
                            strfield = "`code1`=@code1"
                        Else
                            strfield = strfield + ",`code1`=@code1"
                        End If
                    End If
                    If CboSCluster.Text <> OldStrSCluster Then
                        If strfield.Trim = "" Then
                            strfield = "`subcluster`=@subcluster"
                        Else
                            strfield = strfield + ",`subcluster`=@subcluster"
                        End If
                    End If

                    ' The update-stamp columns are added only when some field changed. If none
                    ' did, strfield stays empty, nothing is executed, and the success message
                    ' below still appears.
                    If strfield.Trim <> "" Then
                        strfield = strfield + ",`user_update`=@user,`grpu`=@grp"
                        mySQL = "UPDATE master_wilayah SET " + strfield + " WHERE `code`=@code and `branch`=@branch"
                    End If
                End If
                If strfield.Trim <> "" Then
                    ' Every parameter is supplied each time, so one block serves both the INSERT
                    ' and whichever UPDATE columns were chosen.
                    mycom = New MySqlCommand(mySQL, mycn)
                    mycom.Parameters.AddWithValue("@user", strusr)
                    mycom.Parameters.AddWithValue("@grp", strgrp)
                    mycom.Parameters.AddWithValue("@code", TBoxKode.Text)
                    mycom.Parameters.AddWithValue("@name", TBoxNama.Text)
                    mycom.Parameters.AddWithValue("@branch", strgbra)
                    mycom.Parameters.AddWithValue("@remarks", TBoxRem.Text)
                    mycom.Parameters.AddWithValue("@code1", TBoxKodeI.Text)
                    mycom.Parameters.AddWithValue("@subcluster", CboSCluster.Text)
                    mycom.ExecuteNonQuery()
                End If
            End If
            strpes = ""
            If strstat = "D" Then
                MessageBox.Show(TBoxNama.Text + " telah dihapus ")
            Else
                MessageBox.Show(TBoxNama.Text + " telah disimpan")
            End If
        Catch ex As Exception
            MessageBox.Show("Error code: " + ex.Message)
            mycn.Close()
            Cursor = Cursors.Default
            Exit Sub
        End Try
        mycn.Close()
        Cursor = Cursors.Default
        ' Reached only after a successful write; a failed one keeps the input. Pclear resets the old
        ' values, disables save and delete and puts the form back into new mode.
        Pclear()
    End Sub
    ''' <summary>
    ''' Loads the active region row into the panel and switches to edit mode. OldStrkode is set
    ''' before TBoxKode.Text, so the TextChanged guard sees an unchanged code and does not revert
    ''' it. Save stays off until a key handler sees a change, and Delete needs intDelete = 1.
    ''' </summary>
    Private Sub Grdwilayah_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdWilayah.AfterRowActivate
        Dim strcode As String = GrdWilayah.ActiveRow.Cells(1).Text
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        OldStrkode = GrdWilayah.ActiveRow.Cells(1).Text
        TBoxNama.Text = GrdWilayah.ActiveRow.Cells(2).Text
        TBoxRem.Text = GrdWilayah.ActiveRow.Cells(3).Text
        OldStrkode1 = GrdWilayah.ActiveRow.Cells(4).Text
        OldStrSCluster = GrdWilayah.ActiveRow.Cells(5).Text

        TBoxKode.Text = OldStrkode
        TBoxKodeI.Text = OldStrkode1
        CboSCluster.Text = OldStrSCluster
        OldStrnama = TBoxNama.Text
        OldStrrem = TBoxRem.Text
        boobaru = False
        ErrProv.Clear()
        If intDelete = 1 Then
            TBarM.Tools(2).SharedProps.Enabled = True
        End If
    End Sub
    Private Sub TBoxKode_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKode.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxNama.Focus()
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' In edit mode the code cannot change: any edit restores OldStrkode and flags the box. The
    ''' restore raises TextChanged again, but the text now equals OldStrkode, so it stops there.
    ''' </summary>
    Private Sub TBoxKode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBoxKode.TextChanged
        If boobaru = False And Not TBoxKode.Text = OldStrkode Then
            ErrProv.SetError(TBoxKode, "Kode Wilayah tidak boleh diganti")
            TBoxKode.Text = OldStrkode
            TBoxKode.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus along Kode, Nama, Rem, KodeI and then the subcluster combo. Any other key
    ''' enables Save when the name differs from its loaded value and the user has the create right
    ''' in new mode or the edit right in edit mode. TBoxRem, TBoxKodeI and the subcluster combo
    ''' follow the same rule, and once on, Save stays on until Pclear, a row activation or a reload.
    ''' </summary>
    Private Sub TBoxNama_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNama.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxRem.Focus()
            Case Else
                If TBoxNama.Text <> OldStrnama Then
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

    Private Sub TBoxRem_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxRem.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKodeI.Focus()
            Case Else
                If TBoxRem.Text <> OldStrrem Then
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

    Private Sub TBoxKodeI_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKodeI.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CboSCluster.Focus()
            Case Else
                If TBoxKodeI.Text <> OldStrkode1 Then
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
    Private Sub CboSCluster_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboSCluster.SelectedValueChanged
        If CboSCluster.Text <> OldStrSCluster Then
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

    ''' <summary>
    ''' The first tab refreshes the lookup lists and the second reloads the cluster grid. The tab's
    ''' Key text is matched against the numbers 0 and 1.
    ''' </summary>
    Private Sub TabCtrl_ActiveTabChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventArgs) Handles TabCtrl.ActiveTabChanged
        Dim strtab As String
        strtab = e.Tab.Key
        Select Case strtab
            Case 0
                Ptampil2()
            Case 1
                Ptampil1()
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves focus along Area, Sales Area, Cluster, Cmo, Sub Cluster and then the sales
    ''' combo. Other keys enable the cluster Save when the box differs from its loaded value. This
    ''' handler requires its own box to be non-blank, while the following handlers require the sales
    ''' area box to be non-blank.
    ''' </summary>
    Private Sub TBoxArea_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxArea.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxSArea.Focus()
            Case Else
                If TBoxArea.Text.Trim <> "" Then
                    If TBoxArea.Text <> OldstrRarea Then
                        BtnCSave.Enabled = True
                    End If
                End If
        End Select
    End Sub
    Private Sub TBoxSArea_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxSArea.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxCluster.Focus()
            Case Else
                If TBoxSArea.Text.Trim <> "" Then
                    If TBoxSArea.Text <> OldstrRsarea Then
                        BtnCSave.Enabled = True
                    End If
                End If
        End Select
    End Sub

    Private Sub TBoxCluster_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxCluster.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxCmo.Focus()
            Case Else
                If TBoxSArea.Text.Trim <> "" Then
                    If TBoxCluster.Text <> OldstrRCluster Then
                        BtnCSave.Enabled = True
                    End If
                End If
        End Select
    End Sub

    Private Sub TBoxCmo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxCmo.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxSCluster.Focus()
            Case Else
                If TBoxSArea.Text.Trim <> "" Then
                    If TBoxCmo.Text <> OldstrRCmo Then
                        BtnCSave.Enabled = True
                    End If
                End If
        End Select
    End Sub
    Private Sub TBoxsCluster_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxSCluster.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CBoSales.Focus()
            Case Else
                If TBoxSArea.Text.Trim <> "" Then
                    If TBoxSCluster.Text <> OldstrRSCluster Then
                        BtnCSave.Enabled = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Save turns on only when the sales area is filled and the combo text differs from
    ''' OldStrSales. The comparison is between the full "code - name" entry and the five-character
    ''' code kept in OldStrSales.
    ''' </summary>
    Private Sub CBoSales_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBoSales.SelectedValueChanged
        If CBoSales.Text <> OldStrSales Then
            If TBoxSArea.Text.Trim <> "" Then
                If CBoSales.Text <> OldStrSales Then
                    BtnCSave.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Continues only when PSaved1 succeeds. It then reloads the grid and resets the panel to a new
    ''' row, as BtnCNew does, with Save off until the next change. On failure the input stays for
    ''' correction.
    ''' </summary>
    Private Sub BtnCSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCSave.Click
        If Not PSaved1() Then Exit Sub
        Ptampil1()
        TBoxArea.Text = ""
        TBoxSArea.Text = ""
        TBoxCluster.Text = ""
        TBoxCmo.Text = ""
        TBoxSCluster.Text = ""
        CBoSales.Text = ""
        RBtn1.Checked = True
        OldstrRarea = ""
        OldstrRsarea = ""
        OldstrRCluster = ""
        OldstrRSCluster = ""
        OldstrRCmo = ""
        OldStrSales = ""
        OldintLine = 0
        OldstrRJCluster = "1"
        BtnCSave.Enabled = False
        ErrProv.Clear()
        TBoxSArea.Focus()
    End Sub

    ''' <summary>Saves the cluster row; True when it was written.</summary>
    Private Function PSaved1() As Boolean
        ' Checks rights and required fields, then inserts when OldintLine is 0, or else updates
        ' the changed columns of the row keyed by branch and line. Returns True once the database
        ' step finishes, including when no column changed and nothing ran.
        Dim booSaved As Boolean = False
        Cursor = Cursors.WaitCursor
        Dim booerror As Boolean = False

        If intCreate = 0 And intEdit = 0 And intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Return False
        End If

        'validasi kosong
        If TBoxSArea.Text.Trim = "" Then
            ErrProv.SetError(Me.TBoxSArea, "Sales Area tidak boleh kosong")
            booerror = True
        End If
        If TBoxArea.Text.Trim = "" Then
            ErrProv.SetError(Me.TBoxArea, "Area tidak boleh kosong")
            booerror = True
        End If
        If TBoxCluster.Text.Trim = "" Then
            ErrProv.SetError(Me.TBoxCluster, "Cluster tidak boleh kosong")
            booerror = True
        End If
        If TBoxSCluster.Text.Trim = "" Then
            ErrProv.SetError(Me.TBoxSCluster, "Sub Cluster tidak boleh kosong")
            booerror = True
        End If
        If booerror Then
            Cursor = Cursors.Default
            Return False
        End If
        ' This second check ties the right to the action: a new row (OldintLine 0) needs
        ' intCreate, and an existing row needs intEdit.
        If (OldintLine = 0 And intCreate = 0) Or (OldintLine <> 0 And intEdit = 0) Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Cursor = Cursors.Default
            Return False
        End If
        Dim mycn As New MySql.Data.MySqlClient.MySqlConnection
        Dim mycom As New MySql.Data.MySqlClient.MySqlCommand
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim strfield As String = ""

        ' The sales code is the first five characters of the combo text, padding included, so the
        ' entry "S01   - Name" stores "S01  ". OldStrSales is cut the same way, so the comparison
        ' below matches like with like. An empty combo gives an empty code.
        Dim strsales As String = Microsoft.VisualBasic.Left(CBoSales.Text, 5)
        ' If neither radio button is checked, the type is an empty string.
        Dim strJCluster As String = ""
        If RBtn1.Checked = True Then
            strJCluster = "1"
        End If
        If RBtn2.Checked = True Then
            strJCluster = "2"
        End If
        Try
            mycn.Open()
            ' The INSERT lists no `line` column.
            If OldintLine = 0 Then
                strfield = "INSERT INTO master_wilayah_cluster(`user_edit`,`grpe`,`branch`,`area`,`sales_area`,`jenis_cluster`,`cluster`,`cmo`,`subcluster`,`sales`)"
                mySQL = strfield + " VALUES(@user,@grp,@branch,@area,@sales_area,@jenis_cluster,@cluster,@cmo,@subcluster,@sales)"
            Else
                If TBoxArea.Text <> OldstrRarea Then
                    If strfield.Trim = "" Then
                        strfield = "`area`=@area"
                    Else
                        strfield = strfield + ",`area`=@area"
                    End If
                End If
                If TBoxSArea.Text <> OldstrRsarea Then
                    If strfield.Trim = "" Then
                        strfield = "`sales_area`=@sales_area"
                    Else
                        strfield = strfield + ",`sales_area`=@sales_area"
                    End If
                End If
                If TBoxCluster.Text <> OldstrRCluster Then
                    If strfield.Trim = "" Then
                        strfield = "`cluster`=@cluster"
                    Else
                        strfield = strfield + ",`cluster`=@cluster"
                    End If
                End If
                If strJCluster <> OldstrRJCluster Then
                    If strfield.Trim = "" Then
                        strfield = "`jenis_cluster`=@jenis_cluster"
                    Else
                        strfield = strfield + ",`jenis_cluster`=@jenis_cluster"
                    End If
                End If
                If TBoxCmo.Text <> OldstrRCmo Then
                    If strfield.Trim = "" Then
                        strfield = "`cmo`=@cmo"
                    Else
                        strfield = strfield + ",`cmo`=@cmo"
                    End If
                End If
                If TBoxSCluster.Text <> OldstrRSCluster Then
                    If strfield.Trim = "" Then
                        strfield = "`subcluster`=@subcluster"
                    Else
                        strfield = strfield + ",`subcluster`=@subcluster"
                    End If
                End If
                If strsales <> OldStrSales Then
                    If strfield.Trim = "" Then
                        strfield = "`sales`=@sales"
                    Else
                        strfield = strfield + ",`sales`=@sales"
                    End If
                End If

                If strfield.Trim <> "" Then
                    strfield = strfield + ",`user_update`=@user,`grpu`=@grp"
                    ' Branch and line locate the row, so area, cluster and every other visible
                    ' column may be changed.
                    mySQL = "UPDATE master_wilayah_cluster SET " + strfield + " WHERE `branch`=@branch AND `line`=@line"
                End If
            End If
            If strfield.Trim <> "" Then
                mycom = New MySqlCommand(mySQL, mycn)
                mycom.Parameters.AddWithValue("@user", strusr)
                mycom.Parameters.AddWithValue("@grp", strgrp)
                mycom.Parameters.AddWithValue("@branch", strgbra)
                mycom.Parameters.AddWithValue("@area", TBoxArea.Text)
                mycom.Parameters.AddWithValue("@sales_area", TBoxSArea.Text)
                mycom.Parameters.AddWithValue("@jenis_cluster", strJCluster)
                mycom.Parameters.AddWithValue("@cluster", TBoxCluster.Text)
                mycom.Parameters.AddWithValue("@cmo", TBoxCmo.Text)
                mycom.Parameters.AddWithValue("@subcluster", TBoxSCluster.Text)
                mycom.Parameters.AddWithValue("@sales", strsales)
                mycom.Parameters.AddWithValue("@line", OldintLine)
                mycom.ExecuteNonQuery()
            End If
            ' This message is shown even when no column changed and no statement ran.
            MessageBox.Show(TBoxSArea.Text + " telah disimpan")
            booSaved = True
        Catch ex As Exception
            MessageBox.Show("Error code: " + ex.Message)
        End Try
        mycn.Close()
        Cursor = Cursors.Default
        Return booSaved
    End Function

    ''' <summary>
    ''' Runs before the grid removes the rows. Without the delete right the removal is cancelled
    ''' silently. Otherwise DisplayPromptMsg False replaces the grid's own prompt with a yes/no box
    ''' naming the active row's record number, even when several rows are selected.
    ''' </summary>
    Private Sub GrdReps_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GrdReps.BeforeRowsDeleted
        Dim intstatus As Integer
        Dim mycn As New MySqlConnection
        e.DisplayPromptMsg = False
        If intDelete = 0 Then
            e.Cancel = True
        Else
            Dim result As DialogResult = MessageBox.Show("Hapus baris " & GrdReps.ActiveRow.Cells(0).Value & ", Lanjut ?", "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If DialogResult.No = result Then
                e.Cancel = True
                Exit Sub
            Else
                ' Cell 5 is the hidden `line` column. Each selected row's line is sent to the
                ' database. A failed delete is reported and the rows stay in the grid.
                mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
                Try
                    mycn.Open()
                    mySQL = "DELETE FROM master_wilayah_cluster WHERE `branch`=@branch AND `line`=@line"
                    For Each dr As UltraGridRow In e.Rows
                        intstatus = dr.Cells(5).Value
                        myCommand = New MySqlCommand(mySQL, mycn)
                        myCommand.Parameters.AddWithValue("@branch", strgbra)
                        myCommand.Parameters.AddWithValue("@line", intstatus)
                        myCommand.ExecuteNonQuery()
                    Next
                Catch ex As Exception
                    MessageBox.Show("Error Code " + ex.Message)
                    e.Cancel = True
                End Try
                mycn.Close()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads the active cluster row into the panel using the DTCluster positions set by Ptampil1.
    ''' The type text is mapped back to "1" or "2" before the radio buttons are set, so the RBtn
    ''' handlers compare against the code. Any other text leaves the radio buttons as they were.
    ''' </summary>
    Private Sub GrdReps_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdReps.AfterRowActivate
        Dim strstatus As String = GrdReps.ActiveRow.Cells(1).Text
        OldstrRarea = GrdReps.ActiveRow.Cells(1).Text
        OldstrRsarea = GrdReps.ActiveRow.Cells(8).Text
        OldstrRCluster = GrdReps.ActiveRow.Cells(2).Text
        OldstrRCmo = GrdReps.ActiveRow.Cells(3).Text
        OldstrRSCluster = GrdReps.ActiveRow.Cells(4).Text
        OldintLine = GrdReps.ActiveRow.Cells(5).Value
        OldstrRJCluster = GrdReps.ActiveRow.Cells(7).Text
        Select Case OldstrRJCluster.ToLower
            Case "exclusive"
                OldstrRJCluster = "1"
                RBtn1.Checked = True
            Case "non exclusive"
                OldstrRJCluster = "2"
                RBtn2.Checked = True
        End Select
        TBoxSArea.Text = OldstrRsarea
        TBoxArea.Text = OldstrRarea
        TBoxCluster.Text = OldstrRCluster
        TBoxCmo.Text = OldstrRCmo
        TBoxSCluster.Text = OldstrRSCluster
        ' The combo gets the full entry from cell 6, while OldStrSales keeps only its first five
        ' characters, the same cut PSaved1 uses.
        CBoSales.Text = GrdReps.ActiveRow.Cells(6).Value
        OldStrSales = Microsoft.VisualBasic.Left(CBoSales.Text, 5)
        ' Setting the radio buttons and the combo above can fire their change handlers and turn
        ' Save on, so it is switched off last and then waits for a real edit.
        BtnCSave.Enabled = False
    End Sub

    ''' <summary>
    ''' Each handler fires for both the newly checked and the unchecked button, and it enables Save
    ''' whenever the stored type is not that button's code. With the stored type "1", RBtn2's
    ''' handler fires on every flip in either direction and turns Save on.
    ''' </summary>
    Private Sub RBtn1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn1.CheckedChanged
        If OldstrRJCluster <> "1" Then
            BtnCSave.Enabled = True
        End If
    End Sub

    Private Sub RBtn2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn2.CheckedChanged
        If OldstrRJCluster <> "2" Then
            BtnCSave.Enabled = True
        End If
    End Sub
End Class
