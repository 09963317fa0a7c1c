' Maintains the sales teams of the branch held in strgbra, using three tabs. Tab 0 edits a team's
' name, leader, date and remarks in master_sales_team. Tab 1 assigns salespeople to the team
' selected in GrdTeam through master_sales.team. Tab 2 lists the team's leader log from
' master_sales_team_log. Load fills the leader combo and then the team grid; activating a grid row
' or changing tab loads the selected team into the active tab through ptampil2, P_Sales or
' PtampilHis. Shared state includes boobaru (new or loaded record), the Old* snapshot that decides
' when Save is enabled and which columns are updated, and DtUser, which tracks membership changes
' until a save calls Pclear to reload.
Imports MySql.Data.MySqlClient
Public Class FrmSalesTeam
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' True while the editor holds a new, unsaved team: Load, Pclear and BtnTNew set it, and
    ''' ptampil2 clears it once a team row is read. PSaved uses it to choose INSERT or UPDATE and to
    ''' refuse a delete, and the key handlers use it to pick the create or the edit flag.
    ''' </summary>
    Dim boobaru As Boolean

    ''' <summary>
    ''' Shared connection used by Load, P_Sales and PSaved1; the other loaders open their own local
    ''' connection instead.
    ''' </summary>
    Dim mycn As New MySqlConnection
    Dim mySQL As String
    Dim strpes As String
    Dim myCommand As MySqlCommand

    ''' <summary>
    ''' Snapshot of the team as ptampil2 loaded it, reset by Pclear and BtnTNew. OldStrLeader holds
    ''' the bare leader code, not the combo text, so every comparison first cuts the combo text down
    ''' to its first five characters.
    ''' </summary>
    Dim OldStrkode As String
    Dim OldStrNama As String
    Dim OldStrLeader As String
    Dim OldStrRem As String
    Dim OldDTPtgl As Date
    ''' <summary>
    ''' DtUser gets one row per salesperson from P_Sales, with columns read by index: 0 is the code,
    ''' 1 is 1 if the person was in the team when loaded (else 0), and 2 is the pending action (0
    ''' none, 1 add, 2 remove), set by PSaved1.
    ''' </summary>
    Dim DSUser As New DataSet
    Dim DtUser As New DataTable

    ''' <summary>
    ''' Puts focus on the first control of whichever tab is showing; tab keys are compared as 0, 1
    ''' and 2.
    ''' </summary>
    Private Sub FrmSalesTeam_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Select Case TabCtrl.ActiveTab.Key
            Case 0
                DTPtgl.Focus()
            Case 1
                TreeUser.Focus()
            Case 2
                GrdHistory.Focus()
        End Select
    End Sub

    Private Sub FrmSalesTeam_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(strgrp, "team")
        ' The delete tool starts disabled and is re-enabled only by ptampil2. Tool 3 follows the
        ' preview and print flags, so it is enabled when either one is 1.
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Order matters here: DtUser needs its three columns before P_Sales adds rows, and CBoxSales
    ''' must be filled before Ptampil, which maps each stored leader code to combo text.
    ''' </summary>
    Private Sub FrmSalesTeam_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(strgrp, "team")

        Dim DtCl1 As New DataColumn
        Dim DtCl2 As New DataColumn
        Dim DtCl3 As New DataColumn
        ' Only captions are set, so the columns keep default names, and the rest of the code
        ' reaches them by index.
        DtCl1.Caption = "user"
        DtCl2.Caption = "upd"
        DtCl3.Caption = "upd1"

        DtUser.Columns.Add(DtCl1)
        DtUser.Columns.Add(DtCl2)
        DtUser.Columns.Add(DtCl3)

        DSUser.Tables.Add(DtUser)


        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
        boobaru = True
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            mycn.Open()
            Dim mydatareader As MySqlDataReader
            ' Each combo item is the code padded to five characters, then " - ", the name and the
            ' level name in brackets. For example, code "S01" gives "S01" plus two spaces, then "
            ' - Sales A (Junior)". Because the first five characters are the padded code,
            ' Left(text, 5).Trim gets the code back everywhere else in this form.
            mySQL = "select a.`name`, a.`code`,b.`name` as `lname` from `master_sales` a, `master_sales_level` b where a.`branch`=b.`branch` and a.`level`=b.`code` and a.`branch`=@branch order by `code`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)

            mydatareader = myCommand.ExecuteReader
            Do While mydatareader.Read
                Dim strkode As String = IIf(IsDBNull(mydatareader.Item("code")), "", mydatareader.Item("code"))
                Dim strnama As String = IIf(IsDBNull(mydatareader.Item("name")), "", mydatareader.Item("name"))
                Dim strlevel As String = IIf(IsDBNull(mydatareader.Item("lname")), "", mydatareader.Item("lname"))
                CBoxSales.Items.Add(strkode & Space(5 - strkode.Length) & " - " & strnama & " (" & strlevel & ")")
            Loop
            mydatareader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' Runs whether or not the query failed, since the Catch only shows the message.
        mycn.Close()

        ' The New button is enabled only when the create flag is 1; otherwise it keeps its
        ' designer state.
        If intCreate = 1 Then
            BtnTNew.Enabled = True
        End If

        ErrProv.Clear()
        Ptampil()
    End Sub

    ''' <summary>
    ''' Tool indexes: 0 clears, 1 saves, 2 deletes and 4 closes; tool 3 is not handled here. Save
    ''' and delete act on the team record on tab 0 and on membership on tab 1; on tab 2 they do
    ''' nothing.
    ''' </summary>
    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        Select Case e.Tool.Index
            Case 0
                Pclear()
            Case 1
                Select Case TabCtrl.ActiveTab.Key
                    Case 0
                        PSaved("")
                        ' On success PSaved already ends in Pclear, which on tab 0 calls Ptampil
                        ' too, so the grid is filled twice.
                        Ptampil()
                    Case 1
                        PSaved1("")
                        ' Cell 1 of the active GrdTeam row holds the team code, so the tree is
                        ' rebuilt for the same team after the membership save.
                        P_Sales(GrdTeam.ActiveRow.Cells(1).Text.Trim)
                End Select
            Case 2
                Select Case TabCtrl.ActiveTab.Key
                    Case 0
                        PSaved("D")
                        Ptampil()
                    Case 1
                        PSaved1("D")
                        P_Sales(GrdTeam.ActiveRow.Cells(1).Text.Trim)
                End Select
            Case 4
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds DTTeam from every team of the branch with columns 0 running number, 1 code, 2 name,
    ''' 3 leader display text, 4 date and 5 remarks, then stripes the rows of GrdTeam.
    ''' </summary>
    Sub Ptampil()
        Me.Cursor = Cursors.WaitCursor
        Dim mycn2 As New MySqlConnection
        Dim rowX As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim intbaris As Integer

        mycn2 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        DTTeam.Rows.Clear()
        Try
            mycn2.Open()
            Dim mydatareader As MySqlDataReader
            Dim strSQL As String
            Dim strkode As String
            Dim strNama As String
            Dim strleader As String
            Dim strketerangan As String
            Dim dtcreate As Date
            Dim intno As Integer
            Dim intX As Int16

            strSQL = "SELECT DISTINCT `code`,`name`,`leader`,`dt_born`,`remarks` FROM `master_sales_team` where branch=@branch"
            Dim myCommand As New MySqlCommand(strSQL, mycn2)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            mydatareader = myCommand.ExecuteReader
            Do While mydatareader.Read
                strkode = IIf(IsDBNull(mydatareader.Item("code")), "", mydatareader.Item("code"))
                strNama = IIf(IsDBNull(mydatareader.Item("name")), "", mydatareader.Item("name"))
                strleader = IIf(IsDBNull(mydatareader.Item("leader")), "", mydatareader.Item("leader"))
                strketerangan = IIf(IsDBNull(mydatareader.Item("remarks")), "", mydatareader.Item("remarks"))
                ' A null date is shown as the current date and time rather than left empty.
                dtcreate = IIf(IsDBNull(mydatareader.Item("dt_born")), Now, mydatareader.Item("dt_born"))

                ' Looks for the combo item whose first five characters, trimmed, equal the stored
                ' leader code and shows that full text; if none matches, the bare code is shown.
                For intX = 0 To CBoxSales.Items.Count - 1
                    If strleader = Microsoft.VisualBasic.Left(CBoxSales.Items.Item(intX), 5).Trim Then
                        strleader = CBoxSales.Items.Item(intX)
                        Exit For
                    End If
                Next

                Dim dtrow = DTTeam.NewRow
                ' intno starts at 0 on each call, so rows are numbered from 1 in reader order.
                intno = intno + 1
                dtrow(0) = intno
                dtrow(1) = strkode
                dtrow(2) = strNama
                dtrow(3) = strleader
                dtrow(4) = dtcreate
                dtrow(5) = strketerangan
                DTTeam.Rows.Add(dtrow)
            Loop
            mydatareader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn2.Close()

        ' Rows 1, 3, 5 and so on (counted from 1) get a khaki-to-white background; even rows keep
        ' the default look.
        For Each rowX In GrdTeam.Rows
            intbaris = intbaris + 1
            If intbaris Mod 2 = 1 Then
                rowX.CellAppearance.BackColor = Color.Khaki
                rowX.CellAppearance.BackColor2 = Color.White
                rowX.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If
        Next

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Lists every salesperson of the branch in TreeUser, checked when their team equals strteam,
    ''' and rebuilds DtUser with the same codes. Save and delete stay disabled until
    ''' TreeUser_BeforeCheck sees a change. A blank team code exits before anything is cleared, so
    ''' the previous tree stays.
    ''' </summary>
    Sub P_Sales(ByVal strteam As String)
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        If strteam.Trim = "" Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        DtUser.Rows.Clear()
        TreeUser.Nodes.Clear()

        Try
            mycn.Open()
            Dim mydatareader As MySqlDataReader
            Dim i As Int16
            Dim strsfull As String
            Dim strcode, strname, strsalesteam, stras As String

            mySQL = "select distinct a.`code`, a.`name`,a.`team`,b.`name` as `namel` from `master_sales` a " & _
                    ", `master_sales_level` b WHERE  a.`branch`=b.`branch` and a.`level`=b.`code` AND a.`branch`=@branch order by a.`code`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)

            mydatareader = myCommand.ExecuteReader

            Do While mydatareader.Read
                ' A null code or team becomes "0"; team 0 is also what PSaved1 writes to remove
                ' someone, so it reads as not in any team. Team membership is a string comparison
                ' with strteam.
                strcode = IIf(IsDBNull(mydatareader.Item("code")), "0", mydatareader.Item("code"))
                strname = IIf(IsDBNull(mydatareader.Item("name")), "", mydatareader.Item("name"))
                strsalesteam = IIf(IsDBNull(mydatareader.Item("team")), "0", mydatareader.Item("team"))
                stras = IIf(IsDBNull(mydatareader.Item("namel")), "", mydatareader.Item("namel"))
                i = 0
                If strteam = strsalesteam Then
                    i = 1
                End If

                ' Records the membership at load time with no pending action; PSaved1 later
                ' compares the tree against column 1.
                Dim DRw As DataRow = DtUser.NewRow()
                DRw(0) = strcode
                DRw(1) = i
                DRw(2) = 0
                DtUser.Rows.Add(DRw)

                Dim tu1 As New Infragistics.Win.UltraWinTree.UltraTreeNode
                ' The node key is the salesperson code, which is how PSaved1 pairs each node with
                ' its DtUser row.
                tu1.Key = strcode
                tu1.Text = strcode & Space(5 - strcode.Length) & " - " & strname & " (" & stras & ")"
                If i = 1 Then
                    tu1.CheckedState = CheckState.Checked
                End If
                TreeUser.Nodes.Add(tu1)
            Loop
            mydatareader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Resets the editor to a new record, clears the snapshot and reloads the active tab. On tab 1
    ''' this reads the active GrdTeam row, so a row must be active; on tab 2 it only moves focus.
    ''' </summary>
    Sub Pclear()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        boobaru = True
        TBoxNama.Text = ""
        CBoxSales.Text = ""
        TBoxRem.Text = ""
        DTPtgl.Value = Now

        OldStrkode = ""
        OldStrNama = ""
        OldStrLeader = ""
        OldStrRem = ""
        OldDTPtgl = Now
        Select Case TabCtrl.ActiveTab.Key
            Case 0
                Ptampil()
                DTPtgl.Focus()
            Case 1
                P_Sales(GrdTeam.ActiveRow.Cells(1).Text.Trim)
                TreeUser.Focus()
            Case Else
                GrdHistory.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Same reset as Pclear but without reloading, and Save is enabled at once, so a blank new
    ''' record can be saved without typing first.
    ''' </summary>
    Private Sub BtntNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTNew.Click
        TBoxNama.Text = ""
        CBoxSales.Text = ""
        TBoxRem.Text = ""
        DTPtgl.Value = Now

        OldStrkode = ""
        OldStrNama = ""
        OldStrLeader = ""
        OldStrRem = ""
        OldDTPtgl = Now

        boobaru = True

        TBarM.Tools(1).SharedProps.Enabled = True
        TBarM.Tools(2).SharedProps.Enabled = False

        ErrProv.Clear()

        DTPtgl.Focus()
    End Sub

    ''' <summary>
    ''' An strstat of "D" deletes the loaded team; any other value inserts when boobaru is true and
    ''' updates otherwise. Both checks run before the early exit, so the name and leader errors can
    ''' appear together. A delete is refused while boobaru is true, because no team has been loaded.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim ada As Boolean = False
        If TBoxNama.Text.Trim = "" Then
            ErrProv.SetError(TBoxNama, "Nama tidak boleh kosong")
            ada = True
        End If
        If CBoxSales.Text = "" Then
            ErrProv.SetError(CBoxSales, "Leader tidak boleh kosong")
            ada = True
        End If
        If ada = True Or (boobaru = True And strstat = "D") Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Dim mycn2 As New MySqlConnection
        Dim myCommand2 As New MySqlCommand
        Dim strSQL As String
        ' Only the code part of the combo text is stored as the leader.
        Dim strleader As String = Microsoft.VisualBasic.Left(CBoxSales.Text, 5).Trim
        Dim strupdate As String
        mycn2 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        strSQL = ""
        Try
            mycn2.Open()

            ' Builds the date as year, two-digit month and two-digit day; month 3 and day 5 give
            ' "03" and "05" after the four-digit year.
            strupdate = DTPtgl.Value.Year & Microsoft.VisualBasic.Right("0" & DTPtgl.Value.Month, 2) & Microsoft.VisualBasic.Right("0" & DTPtgl.Value.Day, 2)

            If strstat = "D" Then
                strSQL = "DELETE FROM master_sales_team WHERE `code`=@code and `branch`=@branch"
                myCommand2 = New MySqlCommand(strSQL, mycn2)
                myCommand2.Parameters.AddWithValue("@code", GrdTeam.ActiveRow.Cells(1).Text.Trim)
                myCommand2.Parameters.AddWithValue("@branch", strgbra)
                myCommand2.ExecuteNonQuery()
            Else
                ' The INSERT supplies no `code` value, and the editing user and group go into
                ' `user_edit` and `grpe`.
                If boobaru = True Then
                    strSQL = "INSERT INTO master_sales_team(`user_edit`,`grpe`,`branch`,`name`,`leader`,`dt_born`,`remarks`)" & _
                             " VALUES(@user,@grp,@branch,@name,@leader,@dt,@rem)"
                Else
                    ' On an update only the columns that differ from the snapshot go into SET. If
                    ' only the remarks changed, the result is "UPDATE master_sales_team SET
                    ' `remarks`=@rem,`user_update`=@user,`grpu`=@grp WHERE ...". If nothing
                    ' differs, strSQL stays empty and no statement runs.
                    If TBoxNama.Text <> OldStrNama Then
                        If strSQL.Trim = "" Then
                            strSQL = "`name`=@name"
                        Else
                            strSQL = strSQL & ",`name`=@name"
                        End If
                    End If

                    If strleader <> OldStrLeader Then
                        If strSQL.Trim = "" Then
                            strSQL = "`leader`=@leader"
                        Else
                            strSQL = strSQL & ",`leader`=@leader"
                        End If
                    End If

                    If TBoxRem.Text <> OldStrRem Then
                        If strSQL.Trim = "" Then
                            strSQL = "`remarks`=@rem"
                        Else
                            strSQL = strSQL & ",`remarks`=@rem"
                        End If
                    End If

                    ' Compares the full date and time against the snapshot taken in ptampil2.
                    If DTPtgl.Value <> OldDTPtgl Then
                        If strSQL.Trim = "" Then
                            strSQL = "`dt_born`=@dt"
                        Else
                            strSQL = strSQL & ",`dt_born`=@dt"
                        End If
                    End If
                    If strSQL.Trim <> "" Then
                        strSQL = strSQL & ",`user_update`=@user,`grpu`=@grp"
                        strSQL = "UPDATE master_sales_team SET " & strSQL & " WHERE `code`=@code and `branch`=@branch"
                    End If
                End If
                ' All seven values are bound whatever columns the statement names. @code, taken
                ' from the active grid row, is added only for an existing record, since the INSERT
                ' has no WHERE.
                If strSQL.Trim <> "" Then
                    myCommand2 = New MySqlCommand(strSQL, mycn2)
                    myCommand2.Parameters.AddWithValue("@user", strusr)
                    myCommand2.Parameters.AddWithValue("@grp", strgrp)
                    myCommand2.Parameters.AddWithValue("@branch", strgbra)
                    myCommand2.Parameters.AddWithValue("@name", TBoxNama.Text)
                    myCommand2.Parameters.AddWithValue("@leader", strleader)
                    myCommand2.Parameters.AddWithValue("@dt", strupdate)
                    myCommand2.Parameters.AddWithValue("@rem", TBoxRem.Text)
                    If boobaru = False Then
                        myCommand2.Parameters.AddWithValue("@code", GrdTeam.ActiveRow.Cells(1).Text.Trim)
                    End If
                    myCommand2.ExecuteNonQuery()
                End If
            End If

            ' The success message is shown even when the update branch ran no statement.
            strpes = ""
            If strstat = "D" Then
                MessageBox.Show(TBoxNama.Text & " telah dihapus ")
            Else
                MessageBox.Show(TBoxNama.Text & " telah disimpan")
            End If

        Catch myerror As Exception
            ' On failure the form is not cleared, so the typed values stay for another attempt.
            MessageBox.Show("Error code: " & myerror.Message)
            mycn2.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        mycn2.Close()
        Me.Cursor = Cursors.Default

        Pclear()
    End Sub

    ''' <summary>
    ''' Writes tab 1 back to master_sales for the team in the active grid row. "D" moves every
    ''' member of that team in the branch to team 0 and leaves the master_sales_team row alone.
    ''' Otherwise only the salespeople whose checkbox differs from DtUser column 1 are updated. A
    ''' team code of "0" is skipped.
    ''' </summary>
    Private Sub PSaved1(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim Stras As String

        Dim strkode As String = GrdTeam.ActiveRow.Cells(1).Text.Trim
        If strkode = "0" Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        myCommand = New MySqlCommand(mySQL, mycn)
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = ""
        Try
            mycn.Open()
            Dim i As Boolean
            mySQL = ""
            If strstat = "D" Then


                mySQL = "`user_edit`=@user,`grpe`=@grp,`team`=0"

                mySQL = "UPDATE master_sales SET " & mySQL & " WHERE `team`=@team and `branch`=@branch"

                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@user", strusr)
                myCommand.Parameters.AddWithValue("@grp", strgrp)
                myCommand.Parameters.AddWithValue("@team", strkode)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.ExecuteNonQuery()
            Else
                mySQL = ""
                If TreeUser.Nodes.Count > 0 Then
                    i = False
                    ' First pass: a checked node whose row was not a member is marked 1 (add); an
                    ' unchecked node whose row was a member is marked 2 (remove); unchanged rows
                    ' stay 0. For example, S01 loaded with column 1 = 0 and now checked becomes 1.
                    For Each kolom1 As Infragistics.Win.UltraWinTree.UltraTreeNode In TreeUser.Nodes
                        For Each rws As DataRow In DtUser.Rows
                            If rws(0) = kolom1.Key Then
                                If kolom1.CheckedState = CheckState.Checked Then
                                    If rws(1) = 0 Then
                                        rws(2) = 1
                                    End If

                                Else
                                    If rws(1) = 1 Then
                                        rws(2) = 2
                                    End If
                                End If
                                Exit For
                            End If
                        Next
                    Next

                    ' Second pass runs one UPDATE per marked row: 1 sets the team to this team's
                    ' code, and 2 sets it to 0. Each marked row writes `user_update` and `grpu`.
                    For Each rws As DataRow In DtUser.Rows
                        mySQL = ""
                        Select Case rws(2)
                            Case 1
                                mySQL = "`user_update`=@user,`grpu`=@grp,`team`=@team"
                                mySQL = "UPDATE master_sales SET " & mySQL & " WHERE `code`=@code and `branch`=@branch"
                            Case 2
                                mySQL = "`user_update`=@user,`grpu`=@grp,`team`=0"
                                mySQL = "UPDATE master_sales SET " & mySQL & " WHERE `code`=@code and `branch`=@branch"
                        End Select
                        If mySQL <> "" Then
                            myCommand = New MySqlCommand(mySQL, mycn)
                            myCommand.Parameters.AddWithValue("@user", strusr)
                            myCommand.Parameters.AddWithValue("@grp", strgrp)
                            myCommand.Parameters.AddWithValue("@team", strkode)
                            myCommand.Parameters.AddWithValue("@code", rws(0))
                            myCommand.Parameters.AddWithValue("@branch", strgbra)
                            myCommand.ExecuteNonQuery()
                        End If

                    Next
                End If

            End If
            Stras = ""
            If strstat = "D" Then
                ' Cell 2 of the active row holds the team name used in the message.
                MessageBox.Show(GrdTeam.ActiveRow.Cells(2).Text.Trim & " telah dihapus")
            Else
                MessageBox.Show(GrdTeam.ActiveRow.Cells(2).Text.Trim & " telah disimpan")
            End If

        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
            mycn.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
        ' Pclear on tab 1 calls P_Sales, which rebuilds DtUser, so all pending marks are reset to
        ' 0 from fresh data.
        Pclear()
    End Sub

    ''' <summary>
    ''' Fires before the check state changes, so Save is enabled when the edit flag is 1 even if the
    ''' user later toggles the box back.
    ''' </summary>
    Private Sub TreeUser_BeforeCheck(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.BeforeCheckEventArgs) Handles TreeUser.BeforeCheck
        If TreeUser.Nodes.Count > 0 Then
            If intEdit = 1 Then
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' A blank team code is ignored; otherwise the active tab is loaded for the row. Tabs 0 and 2
    ''' pass the code untrimmed.
    ''' </summary>
    Private Sub GrdTeam_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdTeam.AfterRowActivate
        If GrdTeam.ActiveRow.Cells(1).Text <> "" Then

        Select Case TabCtrl.ActiveTab.Key
            Case 0
                ptampil2(GrdTeam.ActiveRow.Cells(1).Text)
            Case 1
                P_Sales(GrdTeam.ActiveRow.Cells(1).Text.Trim)
            Case 2
                PtampilHis(GrdTeam.ActiveRow.Cells(1).Text)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Save and delete are disabled on every tab change, and the new tab is loaded only when the
    ''' grid has rows.
    ''' </summary>
    Private Sub TabCtrl_ActiveTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventArgs) Handles TabCtrl.ActiveTabChanged
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        Select Case e.Tab.Key
            Case 0
                If GrdTeam.Rows.Count > 0 Then
                    ptampil2(GrdTeam.ActiveRow.Cells(1).Text)
                End If
            Case 1
                If GrdTeam.Rows.Count > 0 Then
                    P_Sales(GrdTeam.ActiveRow.Cells(1).Text.Trim)
                End If
            Case 2
                If GrdTeam.Rows.Count > 0 Then
                    PtampilHis(GrdTeam.ActiveRow.Cells(1).Text)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Loads one team into the editor and the Old* snapshot, marks it as an existing record and
    ''' enables delete when the delete flag is 1. If no row matches, the editor, snapshot and
    ''' boobaru keep their previous values.
    ''' </summary>
    Sub ptampil2(ByVal strkey As String)
        Me.Cursor = Cursors.WaitCursor
        Dim mycn2 As New MySqlConnection

        mycn2 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        Try
            mycn2.Open()
            Dim mydatareader As MySqlDataReader
            Dim strSQL As String
            Dim i As Int16
            strSQL = "SELECT `name`,`leader`,`dt_born`,`remarks` FROM `master_sales_team` WHERE `code`=@code and `branch`=@branch"
            Dim myCommand As New MySqlCommand(strSQL, mycn2)
            myCommand.Parameters.AddWithValue("@code", strkey)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            mydatareader = myCommand.ExecuteReader
            Do While mydatareader.Read
                OldStrkode = strkey
                TBoxNama.Text = IIf(IsDBNull(mydatareader.Item("name")), "", mydatareader.Item("name"))
                OldStrNama = TBoxNama.Text

                ' The leader is kept as the raw stored code so that it lines up with the
                ' five-character prefix of the combo text.
                OldStrLeader = IIf(IsDBNull(mydatareader.Item("leader")), "", mydatareader.Item("leader"))


                OldStrRem = IIf(IsDBNull(mydatareader.Item("remarks")), "", mydatareader.Item("remarks"))
                ' A null date falls back to the current date and time, which becomes the snapshot,
                ' so the date compares as unchanged until the user edits it.
                OldDTPtgl = IIf(IsDBNull(mydatareader.Item("dt_born")), Now, mydatareader.Item("dt_born"))

                TBoxRem.Text = OldStrRem
                DTPtgl.Value = OldDTPtgl

                ' Shows the full combo item for the leader code; if none matches, the combo keeps
                ' whatever text it had before.
                If CBoxSales.Items.Count > 0 Then
                For i = 0 To CBoxSales.Items.Count - 1
                    If Microsoft.VisualBasic.Left(CBoxSales.Items.Item(i), 5).Trim = OldStrLeader Then
                        CBoxSales.Text = CBoxSales.Items.Item(i)
                        Exit For
                    End If
                Next
                End If

                boobaru = False
                If intDelete = 1 Then
                    TBarM.Tools(2).SharedProps.Enabled = True
                End If

            Loop

            mydatareader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn2.Close()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Enter moves focus along date, name, leader, remarks and back to name. Other keys enable Save
    ''' when the value differs from the snapshot, using the create flag for a new record and the
    ''' edit flag for a loaded one. These handlers never disable Save when a value is changed back.
    ''' </summary>
    Private Sub DTPtgl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPtgl.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxNama.Focus()
            Case Else
                If DTPtgl.Value <> OldDTPtgl Then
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

    Private Sub TBoxNama_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNama.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CBoxSales.Focus()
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
    ''' Covers a mouse selection in the combo, which raises no KeyUp.
    ''' </summary>
    Private Sub CBoxSales_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBoxSales.SelectedIndexChanged
        If Microsoft.VisualBasic.Left(CBoxSales.Text, 5).Trim <> OldStrLeader Then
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

    Private Sub CBoxSales_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBoxSales.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxRem.Focus()
            Case Else
                If Microsoft.VisualBasic.Left(CBoxSales.Text, 5).Trim <> OldStrLeader Then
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
                TBoxNama.Focus()
            Case Else
                If TBoxRem.Text <> OldStrRem Then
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
    ''' Fills DTHistory with the log rows of the team, each joined to master_sales by leader code to
    ''' show the name, in date order. Columns are 0 running number, 1 date and 2 leader name. Log
    ''' rows whose leader code has no master_sales row drop out of the join.
    ''' </summary>
    Sub PtampilHis(ByVal strkey As String)
        Dim rowX As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim intbaris As Integer
        Dim mycn2 As New MySqlConnection
        mycn2 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor

        DTHistory.Rows.Clear()
        Try
            mycn2.Open()
            Dim mydatareader As MySqlDataReader
            Dim strSQL As String
            Dim strkodelead As String
            Dim intno As Integer
            strSQL = "SELECT a.`date`,b.`name` FROM `master_sales_team_log` a, `master_sales` b WHERE a.`leader`=b.`code` AND" & _
                    " a.`team`=@team AND a.`branch`=@branch ORDER By a.`date`"
            Dim myCommand As New MySqlCommand(strSQL, mycn2)
            myCommand.Parameters.AddWithValue("@team", strkey)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            mydatareader = myCommand.ExecuteReader
            Dim ddate As New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
            Do While mydatareader.Read
                strkodelead = IIf(IsDBNull(mydatareader.Item("name")), "", mydatareader.Item("name"))
                ' A temporary date editor converts the reader value, and the date cell is filled
                ' only when IsDate accepts the result; otherwise it is left empty.
                ddate.Value = IIf(IsDBNull(mydatareader.Item("date")), "", mydatareader.Item("date"))
                Dim dtrow = DTHistory.NewRow
                intno = intno + 1
                dtrow(0) = intno
                If IsDate(ddate.Value) Then
                    dtrow(1) = ddate.Value
                End If
                dtrow(2) = strkodelead
                DTHistory.Rows.Add(dtrow)
            Loop

            mydatareader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn2.Close()

        ' Same odd-row khaki striping as the team grid, applied to GrdHistory.
        For Each rowX In GrdHistory.Rows
            intbaris = intbaris + 1
            If intbaris Mod 2 = 1 Then
                rowX.CellAppearance.BackColor = Color.Khaki
                rowX.CellAppearance.BackColor2 = Color.White
                rowX.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If
        Next
        Me.Cursor = Cursors.Default

    End Sub
End Class
