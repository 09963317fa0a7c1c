' Loads the lookup data behind the evaluation print form and handles its small UI controls. On
' load it sizes the form to the MDI parent and fills any empty connection settings for the second
' server with defaults. It then opens one MySQL connection and reads, in order, the user group's
' branches into DtBra, the branch's kode_kacab into strlevelkacab, and sales staff with their
' level targets into DtSales. It also replaces team codes with leader names and reads the branch's
' maximum weights into the Dec…1 variables. The remaining handlers edit the second-server
' settings, collapse or expand the filter panel, chain Enter presses through the inputs, and close
' the form.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared


Partial Public Class FrmPJEvaluasiPrint
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds every lookup this form needs in one pass, and the order matters. DtSales must be
    ''' filled before the team query, because that query resolves leader codes against rows already
    ''' in DtSales. strgbra selects the branch for every query except the first, which uses the user
    ''' group strgrp. Each read uses the main connection settings (Strsvr, strusr, strpass,
    ''' StrdbMain), not the StrBC values set below.
    ''' </summary>
    Private Sub FrmPJEvaluasiPrint_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim MdiForm As FrmMain = Me.MdiParent
        Dim z1 As New NorneMexUser
        z1.F_frmrights(strgrp, "lappjlslsep")
        ' Caps the width at 900 and keeps the height at 504. A parent 1200 wide gives a 900×504
        ' form, and a parent 800 wide gives an 800×504 form.
        If MdiForm.Width >= 900 Then
            Me.Size = New System.Drawing.Size(900, 504)
        Else
            Me.Size = New System.Drawing.Size(MdiForm.Width, 504)
        End If
        ' Each second-server setting gets its default only when it is still empty, so a value
        ' already chosen through the menu items below survives reopening the form.
        If StrBCDb = "" Then
            StrBCDb = "selvino"
        End If
        If StrBCUser = "" Then
            StrBCUser = "reportuser"
        End If
        If StrBCPass = "" Then
            StrBCPass = "CHANGE_ME"
        End If
        If StrBCSvr = "" Then
            StrBCSvr = "203.0.113.10"
        End If
        ' Only DC2Br_Kd, DC1Sl_Kd and DC2Sl_Nm get a ColumnName. The other columns are named
        ' automatically by the DataTable when added, so the rest of the code reaches them by
        ' position, not by name.
        Dim DC1Br_Nm As New DataColumn
        Dim DC2Br_Kd As New DataColumn
        Dim DC1Sl_Kd As New DataColumn
        Dim DC2Sl_Nm As New DataColumn
        Dim DC3Sl_Team As New DataColumn
        Dim DC4Sl_level As New DataColumn
        Dim DC5Sl_t_sev As New DataColumn
        Dim DC6Sl_t_sev_bobot As New DataColumn
        Dim DC7Sl_t_sev_nota As New DataColumn
        Dim DC8Sl_t_sev_nota_bobot As New DataColumn
        Dim DC9Sl_t_mul As New DataColumn
        Dim DC10Sl_t_mul_bobot As New DataColumn
        Dim DC11Sl_t_mul_nota As New DataColumn
        Dim DC12Sl_t_mul_nota_bobot As New DataColumn
        Dim DC13Sl_t_vch As New DataColumn
        Dim DC14Sl_t_vch_bobot As New DataColumn
        Dim DC15Sl_t_vch_nota As New DataColumn
        Dim DC16Sl_t_vch_nota_bobot As New DataColumn
        Dim DC17Sl_t_sp As New DataColumn
        Dim DC18Sl_t_sp_bobot As New DataColumn
        Dim DC19Sl_t_sp_nota As New DataColumn
        Dim DC20Sl_t_sp_nota_bobot As New DataColumn
        Dim DC21Sl_t_hdr As New DataColumn
        Dim DC22Sl_t_hdr_bobot As New DataColumn
        Dim DC23Sl_t_gbgg As New DataColumn
        Dim DC24Sl_Kd_Nik As New DataColumn
        DC1Br_Nm.Caption = "Kode"
        DC2Br_Kd.Caption = "Nama"
        DC2Br_Kd.ColumnName = "Nama"

        DC1Sl_Kd.Caption = "Kode"
        DC1Sl_Kd.ColumnName = "Kode"
        DC2Sl_Nm.Caption = "Nama"
        DC2Sl_Nm.ColumnName = "Nama"

        DC3Sl_Team.Caption = "Team Leader"
        DC4Sl_level.Caption = "level"
        DC5Sl_t_sev.Caption = "T_sev"
        DC6Sl_t_sev_bobot.Caption = "T_sev_bobot"
        DC7Sl_t_sev_nota.Caption = "T_sev_Nota"
        DC8Sl_t_sev_nota_bobot.Caption = "T_sev_Nota_bobot"
        DC9Sl_t_mul.Caption = "T_Mul"
        DC10Sl_t_mul_bobot.Caption = "T_Mul_bobot"
        DC11Sl_t_mul_nota.Caption = "T_Mul_nota"
        DC12Sl_t_mul_nota_bobot.Caption = "T_Mul_nota_bobot"
        DC13Sl_t_vch.Caption = "T_Vch"
        DC14Sl_t_vch_bobot.Caption = "T_Vch_bobot"
        DC15Sl_t_vch_nota.Caption = "T_Vch_nota"
        DC16Sl_t_vch_nota_bobot.Caption = "T_Vch_nota_bobot"
        DC17Sl_t_sp.Caption = "T_Sp"
        DC18Sl_t_sp_bobot.Caption = "T_Sp_bobot"
        DC19Sl_t_sp_nota.Caption = "T_Sp_nota"
        DC20Sl_t_sp_nota_bobot.Caption = "T_Sp_nota_bobot"
        DC21Sl_t_hdr.Caption = "T_Hdr"
        DC22Sl_t_hdr_bobot.Caption = "T_Hdr_bobot"
        DC23Sl_t_gbgg.Caption = "Tgl_gabung"
        DC24Sl_Kd_Nik.Caption = "nik"


        ' DtBra's column order fixes what each index holds: index 0 is the branch name and index 1
        ' is the branch code. The reader loop and the branch combo selection below both depend on
        ' that order.
        DtBra.Columns.Add(DC2Br_Kd)
        DtBra.Columns.Add(DC1Br_Nm)

        ' The order in which columns are added defines indexes 0 to 23, and the reader loop writes
        ' them by those same numbers. Index 0 is the name, 1 the code, 2 the team, 3 the level
        ' name, 4 to 21 the targets and weights, 22 the join date and 23 the nik. Inserting or
        ' reordering a column here shifts every index used below.
        DtSales.Columns.Add(DC2Sl_Nm)
        DtSales.Columns.Add(DC1Sl_Kd)
        DtSales.Columns.Add(DC3Sl_Team)
        DtSales.Columns.Add(DC4Sl_level)
        DtSales.Columns.Add(DC5Sl_t_sev)
        DtSales.Columns.Add(DC6Sl_t_sev_bobot)
        DtSales.Columns.Add(DC7Sl_t_sev_nota)
        DtSales.Columns.Add(DC8Sl_t_sev_nota_bobot)
        DtSales.Columns.Add(DC9Sl_t_mul)
        DtSales.Columns.Add(DC10Sl_t_mul_bobot)
        DtSales.Columns.Add(DC11Sl_t_mul_nota)
        DtSales.Columns.Add(DC12Sl_t_mul_nota_bobot)
        DtSales.Columns.Add(DC13Sl_t_vch)
        DtSales.Columns.Add(DC14Sl_t_vch_bobot)
        DtSales.Columns.Add(DC15Sl_t_vch_nota)
        DtSales.Columns.Add(DC16Sl_t_vch_nota_bobot)
        DtSales.Columns.Add(DC17Sl_t_sp)
        DtSales.Columns.Add(DC18Sl_t_sp_bobot)
        DtSales.Columns.Add(DC19Sl_t_sp_nota)
        DtSales.Columns.Add(DC20Sl_t_sp_nota_bobot)
        DtSales.Columns.Add(DC21Sl_t_hdr)
        DtSales.Columns.Add(DC22Sl_t_hdr_bobot)
        DtSales.Columns.Add(DC23Sl_t_gbgg)
        DtSales.Columns.Add(DC24Sl_Kd_Nik)

        Dim mycon As New MySqlConnection
        mycon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' Counts the branches returned for the user's group. The count decides at the end whether
        ' the branch picker is shown.
        Dim levelkacab As Int16 = 0
        Try
            mycon.Open()

            ' Groups by branch so each branch appears once even if the group is linked to it
            ' through several rows. The result is ordered by branch code.
            mySQL = "select b.`name`, a.`branch` from `master_group_branch` a,`master_branch` b where a.`branch`=b.`code` and a.`group`=@grp group by a.`branch` order by a.`branch`"
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@grp", strgrp)
            Dim mySQLreader As MySqlDataReader
            mySQLreader = myCommand.ExecuteReader
            Do While mySQLreader.Read
                Dim Kd_Branch As String
                ' Null fields become empty strings so each row is complete. IIf evaluates both
                ' arguments, which is harmless here because reading the item again has no side
                ' effect.
                Kd_Branch = IIf(IsDBNull(mySQLreader.Item("branch")) = True, "", mySQLreader.Item("branch"))
                Dim Nm_branch As String
                Nm_branch = IIf(IsDBNull(mySQLreader.Item("name")) = True, "", mySQLreader.Item("name"))

                Dim rowMaster_M As DataRow
                rowMaster_M = DtBra.NewRow
                rowMaster_M.Item(0) = Nm_branch
                rowMaster_M.Item(1) = Kd_Branch
                DtBra.Rows.Add(rowMaster_M)
                levelkacab += 1
            Loop
            mySQLreader.Close()
            ' The value is reset first, so a branch with no master_setup row leaves strlevelkacab
            ' empty. If there are several rows, the last one read wins.
            strlevelkacab = ""
            mySQL = "select `kode_kacab` from `master_setup` where branch=@bra "
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@bra", strgbra)
            mySQLreader = myCommand.ExecuteReader
            Do While mySQLreader.Read
                strlevelkacab = IIf(IsDBNull(mySQLreader.Item("kode_kacab")) = True, "", mySQLreader.Item("kode_kacab"))
            Loop
            mySQLreader.Close()

            ' Joins each salesperson to the level row with the same branch and level code. Staff
            ' whose level has no matching row in master_sales_level are therefore left out of
            ' DtSales.
            mySQL = "select a.`code`, a.`name`,a.`team`,a.`level`,a.`tgl_gabung`,a.`nik`,b.`name` AS nmjbt,b.`target_sev`,b.`target_sev_bobot`,b.`target_sev_nota`,b.`target_sev_nota_bobot`,b.`target_multi`,b.`target_multi_bobot`,b.`target_multi_nota`,b.`target_multi_nota_bobot`,b.`target_vch`,b.`target_vch_bobot`,b.`target_vch_nota`,b.`target_vch_nota_bobot`,b.`target_sp`,b.`target_sp_bobot`,b.`target_sp_nota`,b.`target_sp_nota_bobot`,b.`target_hadir`,b.`target_hadir_bobot` from `master_sales` a,`master_sales_level` b where a.`branch`=b.`branch` and a.`level`=b.`code` and a.`branch`=@bra order by a.`code`"
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@bra", strgbra)
            mySQLreader = myCommand.ExecuteReader
            Do While mySQLreader.Read
                Dim rowMaster_M As DataRow
                rowMaster_M = DtSales.NewRow
                ' Text fields default to an empty string and numeric targets default to 0 when
                ' null. The trailing notes name the DtSales column each index feeds.
                rowMaster_M.Item(0) = IIf(IsDBNull(mySQLreader.Item("name")) = True, "", mySQLreader.Item("name")) 'Nm_sales
                rowMaster_M.Item(1) = IIf(IsDBNull(mySQLreader.Item("code")) = True, "", mySQLreader.Item("code")) 'Kd_sales
                rowMaster_M.Item(2) = IIf(IsDBNull(mySQLreader.Item("team")) = True, "", mySQLreader.Item("team")) 'team
                rowMaster_M.Item(3) = IIf(IsDBNull(mySQLreader.Item("nmjbt")) = True, "", mySQLreader.Item("nmjbt")) 'jabatan
                rowMaster_M.Item(4) = IIf(IsDBNull(mySQLreader.Item("target_sev")) = True, 0, mySQLreader.Item("target_sev")) 'T_sev
                rowMaster_M.Item(5) = IIf(IsDBNull(mySQLreader.Item("target_sev_bobot")) = True, 0, mySQLreader.Item("target_sev_bobot")) 'T_sev_bobot
                rowMaster_M.Item(6) = IIf(IsDBNull(mySQLreader.Item("target_sev_nota")) = True, 0, mySQLreader.Item("target_sev_nota")) 'T_sev_Nota
                rowMaster_M.Item(7) = IIf(IsDBNull(mySQLreader.Item("target_sev_nota_bobot")) = True, 0, mySQLreader.Item("target_sev_nota_bobot")) 'T_sev_Nota_bobot
                rowMaster_M.Item(8) = IIf(IsDBNull(mySQLreader.Item("target_multi")) = True, 0, mySQLreader.Item("target_multi")) 'T_Mul
                rowMaster_M.Item(9) = IIf(IsDBNull(mySQLreader.Item("target_multi_bobot")) = True, 0, mySQLreader.Item("target_multi_bobot")) 'T_Mul_bobot
                rowMaster_M.Item(10) = IIf(IsDBNull(mySQLreader.Item("target_multi_nota")) = True, 0, mySQLreader.Item("target_multi_nota")) 'T_Mul_nota
                rowMaster_M.Item(11) = IIf(IsDBNull(mySQLreader.Item("target_multi_nota_bobot")) = True, 0, mySQLreader.Item("target_multi_nota_bobot")) 'T_Mul_nota_bobot
                rowMaster_M.Item(12) = IIf(IsDBNull(mySQLreader.Item("target_vch")) = True, 0, mySQLreader.Item("target_vch")) 'T_vch
                rowMaster_M.Item(13) = IIf(IsDBNull(mySQLreader.Item("target_vch_bobot")) = True, 0, mySQLreader.Item("target_vch_bobot")) 'T_vch_bobot
                rowMaster_M.Item(14) = IIf(IsDBNull(mySQLreader.Item("target_vch_nota")) = True, 0, mySQLreader.Item("target_vch_nota")) 'T_vch_nota
                rowMaster_M.Item(15) = IIf(IsDBNull(mySQLreader.Item("target_vch_nota_bobot")) = True, 0, mySQLreader.Item("target_vch_nota_bobot")) 'T_vch_nota_bobot
                rowMaster_M.Item(16) = IIf(IsDBNull(mySQLreader.Item("target_sp")) = True, 0, mySQLreader.Item("target_sp")) 'T_sp
                rowMaster_M.Item(17) = IIf(IsDBNull(mySQLreader.Item("target_sp_bobot")) = True, 0, mySQLreader.Item("target_sp_bobot")) 'T_sp_bobot
                rowMaster_M.Item(18) = IIf(IsDBNull(mySQLreader.Item("target_sp_nota")) = True, 0, mySQLreader.Item("target_sp_nota")) 'T_sp_nota
                rowMaster_M.Item(19) = IIf(IsDBNull(mySQLreader.Item("target_sp_nota_bobot")) = True, 0, mySQLreader.Item("target_sp_nota_bobot")) 'T_sp_nota_bobot
                rowMaster_M.Item(20) = IIf(IsDBNull(mySQLreader.Item("target_hadir")) = True, 0, mySQLreader.Item("target_hadir")) 'T_hdr
                rowMaster_M.Item(21) = IIf(IsDBNull(mySQLreader.Item("target_hadir_bobot")) = True, 0, mySQLreader.Item("target_hadir_bobot")) 'T_hdr_bobot
                ' A missing join date is filled with the current date and time, so this column
                ' never holds DBNull.
                rowMaster_M.Item(22) = IIf(IsDBNull(mySQLreader.Item("tgl_gabung")) = True, Now, mySQLreader.Item("tgl_gabung")) 'tgl_gabung
                rowMaster_M.Item(23) = IIf(IsDBNull(mySQLreader.Item("nik")) = True, "", mySQLreader.Item("nik")) 'nik

                DtSales.Rows.Add(rowMaster_M)
            Loop
            mySQLreader.Close()

            ' Rewrites column 2 of DtSales from a team code to the name of that team's leader, one
            ' team at a time.
            mySQL = "select `code`, `name`,`leader` from `master_sales_team` where branch=@bra order by `code`"
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@bra", strgbra)
            mySQLreader = myCommand.ExecuteReader
            Do While mySQLreader.Read
                Dim Kd_team As String
                Kd_team = IIf(IsDBNull(mySQLreader.Item("code")) = True, "", mySQLreader.Item("code"))

                Dim leader_Kd As String
                leader_Kd = IIf(IsDBNull(mySQLreader.Item("leader")) = True, "", mySQLreader.Item("leader"))
                Dim rowdetil As DataRow
                ' Teams with no leader keep their code in the team column. For a team T1 led by
                ' code S05, the first loop finds the DtSales row whose code is S05 and takes its
                ' name. The second loop then writes that name into every row whose team is T1.
                If leader_Kd <> "" Then
                    For Each rowdetil In DtSales.Rows
                        ' Codes are compared after trimming on both sides. If no row matches,
                        ' leader_Kd stays the raw leader code, and that code is what the members'
                        ' team column receives.
                        If rowdetil.Item(1).ToString.Trim = leader_Kd.Trim Then
                            leader_Kd = rowdetil.Item(0)
                            Exit For
                        End If
                    Next
                    For Each rowdetil In DtSales.Rows
                        If rowdetil.Item(2).ToString.Trim = Kd_team.Trim Then
                            rowdetil.Item(2) = leader_Kd
                        End If
                    Next
                End If
            Loop
            mySQLreader.Close()

            ' Reads the branch's maximum weight for each target kind into shared decimals. Nulls
            ' become 0 and the last row wins. With no matching row, these variables keep whatever
            ' values they held before this load.
            mySQL = "select `Max_bobot_DE`,`Max_bobot_NE`,`Max_Bobot_DM`,`Max_Bobot_NM`,`Max_bobot_VF`,`Max_bobot_NV`,`Max_bobot_SP`,`Max_bobot_NS`,`Max_bobot_Hadir` from `master_setup` where branch=@bra "
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@bra", strgbra)
            mySQLreader = myCommand.ExecuteReader
            Do While mySQLreader.Read
                DecDs1 = IIf(IsDBNull(mySQLreader.Item("Max_bobot_DE")) = True, 0, mySQLreader.Item("Max_bobot_DE"))
                DecNs1 = IIf(IsDBNull(mySQLreader.Item("Max_bobot_NE")) = True, 0, mySQLreader.Item("Max_bobot_NE"))
                DecDm1 = IIf(IsDBNull(mySQLreader.Item("Max_Bobot_DM")) = True, 0, mySQLreader.Item("Max_Bobot_DM"))
                DecNm1 = IIf(IsDBNull(mySQLreader.Item("Max_Bobot_NM")) = True, 0, mySQLreader.Item("Max_Bobot_NM"))
                DecVf1 = IIf(IsDBNull(mySQLreader.Item("Max_bobot_VF")) = True, 0, mySQLreader.Item("Max_bobot_VF"))
                DecNv1 = IIf(IsDBNull(mySQLreader.Item("Max_bobot_NV")) = True, 0, mySQLreader.Item("Max_bobot_NV"))
                DecSp1 = IIf(IsDBNull(mySQLreader.Item("Max_bobot_SP")) = True, 0, mySQLreader.Item("Max_bobot_SP"))
                DecNsp1 = IIf(IsDBNull(mySQLreader.Item("Max_bobot_NS")) = True, 0, mySQLreader.Item("Max_bobot_NS"))
                DecHdr1 = IIf(IsDBNull(mySQLreader.Item("Max_bobot_Hadir")) = True, 0, mySQLreader.Item("Max_bobot_Hadir"))
            Loop
            mySQLreader.Close()

        Catch myerror As Exception
            ' Any failure ends the remaining queries at that point and shows the message. Tables
            ' filled before the failure keep their rows, and the form still finishes loading.
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' Runs after both success and a caught error, because it sits outside the Try.
        mycon.Close()

        ' Binds the branches to the combo and sets the widths of the name column (250) and the
        ' code column (40).
        CboBra.DataSource = DtBra
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40
        Dim i As Int32
        ' Preselects the current branch by matching its code in column 1 and showing the name from
        ' column 0. If no row matches, the combo text is left as it was.
        For i = 0 To DtBra.Rows.Count - 1
            If strgbra.Trim = DtBra.Rows(i)(1).ToString.Trim Then
                CboBra.Text = DtBra.Rows(i)(0)
                Exit For
            End If
        Next
        ' The branch picker and its label appear only when the group can reach more than one
        ' branch. With one branch or none, both stay hidden.
        If levelkacab > 1 Then
            CboBra.Visible = True
            Label1.Visible = True
        Else
            CboBra.Visible = False
            Label1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Toggles the filter group box between collapsed (height 30) and expanded (height 122). The
    ''' report viewer's top padding is moved to match, 44 when collapsed and 130 when expanded, so
    ''' the report is not hidden under the box. Any height other than 30, including the first one
    ''' after design, counts as expanded, so that click collapses the box.
    ''' </summary>
    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Lblmin.Click
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 122
            Lblmin.Text = "-"
            CRptV.DockPadding.Top = 130
        Else
            Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub

    ''' <summary>
    ''' InputBox returns an empty string both on Cancel and on blank input, so in either case the
    ''' current server setting is kept. The next three handlers follow the same rule for the
    ''' database name, the user and the password.
    ''' </summary>
    Private Sub ServerNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ServerNameToolStripMenuItem.Click
        Dim inputText = InputBox("Masukkan Nama Server Multi ( Tidak Boleh Kosong)", "Nama Server", StrBCSvr, 100, 100)
        If inputText <> "" Then
            StrBCSvr = inputText
        End If
    End Sub
    ''' <summary>
    ''' Changes only the stored database name. The stored value is not used anywhere in this file.
    ''' </summary>
    Private Sub DatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatabaseToolStripMenuItem.Click
        Dim inputText = InputBox("Masukkan Nama Database Multi ( Tidak Boleh Kosong)", "Nama Database", StrBCDb, 100, 100)
        If inputText <> "" Then
            StrBCDb = inputText
        End If
    End Sub

    ''' <summary>
    ''' Keeps the previous user name when the dialog is cancelled or left empty.
    ''' </summary>
    Private Sub UserToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserToolStripMenuItem.Click
        Dim inputText = InputBox("Masukkan Nama User Multi( Tidak Boleh Kosong)", "Nama User", StrBCUser, 100, 100)
        If inputText <> "" Then
            StrBCUser = inputText
        End If
    End Sub

    ''' <summary>
    ''' The current password is shown as the dialog's default text, and an empty answer leaves it
    ''' unchanged.
    ''' </summary>
    Private Sub PasswordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasswordToolStripMenuItem.Click
        Dim inputText = InputBox("Masukkan Password Multi( Tidak Boleh Kosong)", "Nama Password", StrBCPass, 100, 100)
        If inputText <> "" Then
            StrBCPass = inputText
        End If
    End Sub

    Private Sub CboBra_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        ' KeyUp fires for every key, not just Enter, so only releasing Enter moves focus to the next
        ' field.
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then DTPTgl1.Focus()
    End Sub

    ''' <summary>
    ''' Continues the Enter chain from the first date picker to the second.
    ''' </summary>
    Private Sub DTPTgl1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl1.KeyUp
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then DTPTgl2.Focus()
    End Sub

    ''' <summary>
    ''' Ends the chain on the preview button, so one more Enter can trigger the button if it
    ''' responds to that key.
    ''' </summary>
    Private Sub DTPTgl2_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl2.KeyUp
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then BtnPreview.Focus()
    End Sub

    ''' <summary>
    ''' Closes the form without clearing the tables or shared variables filled during load.
    ''' </summary>
    Private Sub Btnexit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub
End Class
