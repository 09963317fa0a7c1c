' Drives a payroll form from its toolbar and reloads its lists from MySQL. Toolbar clicks dispatch
' on the tool index. The tab keys of TabCtr1, TabCtr2 and TabCtr3 decide which inputs PClear
' resets and whether save or delete calls PsavedKomGj. PGenAtt copies missing employees of the
' branch chosen in CboBra from apk_pribadi into krwn_sal. PTampil reads those rows back into
' DtKaryawan and both employee combo boxes. PTampilSetKomGaji fills DtKomGaji, which
' PTampilGjKarGaji searches for the label of each salary value, so it must run first for labels to
' appear. The methods share the form fields mycn, mySQL, myCommand and boobaru.
Imports MySql.Data.MySqlClient
Partial Public Class FrmGaji
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Tool index 0 clears the active tab, 1 saves, 2 deletes, 3 opens the print form and 4 closes
    ''' this form.
    ''' </summary>
    Private Sub TbarM_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        Select Case e.Tool.Index
            Case 0 'add
                Call PClear()
            Case 1 'save
                ' Only tab key "3" has a body, so save on tabs "0" and "1" does nothing;
                ' PsavedKomGj gets "" here and "D" in the delete branch.
                Select Case TabCtr1.ActiveTab.Key
                    Case "0" 'gaji karyawan dan THR
                    Case "1"
                    Case "3"
                        Call PsavedKomGj("")
                End Select
            Case 2 'delete
                Select Case TabCtr1.ActiveTab.Key
                    Case "0" 'gaji karyawan dan THR
                    Case "1"
                    Case "3"
                        Call PsavedKomGj("D")
                End Select
            Case 3
                ' The print form becomes a child of this form's MDI parent and gets
                ' NorneMexMod.intPrint before it is shown.
                Dim nForm As New FrmGajiPrint
                Dim frmMDI As FrmMain
                frmMDI = Me.MdiParent
                nForm.intfprint = NorneMexMod.intPrint
                nForm.MdiParent = frmMDI
                nForm.Show()
            Case 4 'exit
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Resets the inputs of the active sub-tab together with their Old* fields, reloads the
    ''' matching list, and then applies the state shared by every branch below.
    ''' </summary>
    Public Sub PClear()
        Select Case TabCtr1.ActiveTab.Key
            Case "0" 'gaji karyawan
                Select Case TabCtr2.ActiveTab.Key
                    Case "0" 'tab gaji gak ders
                        CBoGjGjKd.Text = ""
                        DTPGjGjTgl.Value = Now.Date
                        TBoxGjGjJlh.Value = 0
                        OldStrGjGjKd = ""
                        OldDtGjGjtgl = Now.Date
                        OldIntGjGjJlh = 0
                        OldStrGjGjFak = ""
                        OldStrGjGjHrKrj = ""
                        ' The list is reloaded for the cleared selection before the save button is
                        ' disabled, so the form shows no stale values while nothing is entered.
                        Call PTampilGjKarGaji()
                        BtnGjGjSimpan.Enabled = False
                    Case "4" ' tab gaji tambahan
                        CBoGjTbhKd.Text = ""
                        CBoGjTbhPeriod.Text = ""
                        TBoxGjTbhJlh.Value = 0
                        OldStrGjTbhKd = ""
                        OldStrGjTbhKet = ""
                        OldIntGjTbhYr = 0
                        OldIntGjTbhMon = 0
                        OldIntGjTbhJlh = 0
                        Call PTampilGjKarGajiTambahan()
                        BtnGjTbhSimpan.Enabled = False
                End Select
            Case "3" ' setup komponen gaji
                Select Case TabCtr3.ActiveTab.Key
                    Case "0" 'Masterkomponen gaji
                        ' The component list is reloaded before the inputs are reset. The Old*
                        ' values start at "+" and "A" rather than empty, while both radio groups
                        ' return to their first button.
                        Call PTampilSetKomGaji()
                        TBoxSetKompNama.Text = ""
                        RBtnSetKompFak1.Checked = True
                        RBtnSetKompSta1.Checked = True
                        CBoxSetKomp.Checked = False
                        CBoxSetKomp1.Checked = False
                        CBoxSetKomp2.Checked = False
                        CBoxSetKomp3.Checked = False
                        StrSetKompCode = ""
                        OldStrSetKomNama = ""
                        OldStrSetKomFak = "+"
                        OldStrSeKomHrKrj = ""
                        OldStrSETKomStat = "A"
                        TBoxSetKompNama.Focus()
                End Select
        End Select
        ' Every path ends here: boobaru marks a new entry, and the save and delete tools (indices
        ' 1 and 2) stay off until something re-enables them. PTampil sets boobaru back to False
        ' once it reads any row.
        boobaru = True
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
    End Sub
    ''' <summary>
    ''' Adds a krwn_sal row for each qualifying employee of the selected branch that has none yet.
    ''' It needs a selected CboBra row and does nothing otherwise.
    ''' </summary>
    Sub PGenAtt()
        Dim myCmd As New MySqlCommand
        Dim mycn As New MySqlConnection
        Dim Strbranch As String = ""

        ' Without an active CboBra row the exception is swallowed and Strbranch stays "", so the
        ' If below skips the insert.
        Try
            Strbranch = CboBra.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try

        If Strbranch = "" Then
        Else
            mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
            ' hitung takes sts_kywn, except that 3 and 4 both become 1. For example, sts_kywn 4
            ' stores hitung 1 and sts_kywn 2 stores 2.
            mySQL = " INSERT INTO `krwn_sal` (`user_edit`,`grpe`,`branch`,`nik`,`hitung`) SELECT @usr,@grp,`cd_branch`,`nik`," & _
                "if(`sts_kywn`=3 or `sts_kywn`=4,1,`sts_kywn`) as `sts_kywn`" & _
                "FROM apk_pribadi"
            ' Rows must match strgbra and the selected branch, have pelamar '1', and have a start
            ' date on or before today. Today's date is written into the SQL as a yyyyMMdd literal
            ' rather than as a parameter.
            mySQL += " WHERE `branch`=@gbra and `cd_branch`=@branch AND `pelamar`='1' and `tgl_mskkrj`<='" & Now.Date.ToString("yyyyMMdd") & "' AND "
            ' The NOT IN subquery skips niks already in krwn_sal for this branch, so a repeated
            ' run adds only newcomers and never duplicates.
            mySQL += " `nik` NOT IN (select `nik` from `krwn_sal` where `branch`=@branch )"
            Try
                mycn.Open()
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.CommandTimeout = 100000
                myCommand.Parameters.AddWithValue("@usr", NorneMexMod.strusr)
                myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                myCommand.Parameters.AddWithValue("@gbra", NorneMexMod.strgbra)
                myCommand.Parameters.AddWithValue("@branch", Strbranch)

                myCommand.ExecuteNonQuery()

            Catch myerror As Exception
                ' Any failure is shown as a message, and the connection is still closed after the
                ' Try.
                MessageBox.Show("Error code " & myerror.Message())
            End Try
            mycn.Close()
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds DtKaryawan and the two employee combo boxes for the selected branch and optional
    ''' department, then tags rows that have trhsmfa entries.
    ''' </summary>
    Public Sub PTampil()
        Dim intno As Integer
        Dim myrdr As MySqlDataReader
        Dim drc2 As DataRow
        Dim drc3 As DataRow

        Dim StrNikAsli As String
        Dim StrNama As String
        Dim StrNik As String
        Cursor = Cursors.WaitCursor
        Dim strbranch As String = ""
        Dim strDept As String = ""
        Dim bolhit As Boolean
        Try
            strbranch = CboBra.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try

        Try
            strDept = CBoDep.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)

        mySQL = "select distinct a.`nik`,b.`namek`,a.`hitung`,b.`tgl_klrkrj`,b.`tgl_mskkrj` from `krwn_sal` a, `apk_pribadi` b " & _
        "where a.`branch`=b.`branch` and a.`nik`=b.`nik` and a.`branch`=@branch"
        ' An empty department means no department filter. @dept is still added below, unused.
        If strDept <> "" Then mySQL += " and b.`cd_dep`=@dept"
        ' With ChkBoxHResign checked, only employees whose tgl_klrkrj is null are read.
        If ChkBoxHResign.Checked = True Then mySQL += " and isnull(b.`tgl_klrkrj`)=true "
        mySQL += " order by b.`namek`"
        CBoHitGjKar.Items.Clear()
        CBoHitTHRKar.Items.Clear()
        Try
            DtKaryawan.Rows.Clear()
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strbranch)
            myCommand.Parameters.AddWithValue("@dept", strDept)
            myrdr = myCommand.ExecuteReader
            Do While myrdr.Read
                bolhit = True
                boobaru = False
                StrNikAsli = IIf(IsDBNull(myrdr("nik")) = True, "", myrdr("nik"))
                StrNama = IIf(IsDBNull(myrdr("namek")) = True, "", myrdr("namek"))
                StrNik = IIf(IsDBNull(myrdr("hitung")) = True, "", myrdr("hitung"))

                ' The hitung code is replaced by column 0 of the first DtHitungSal row whose
                ' column 1 matches it. If nothing matches, the raw hitung value stays.
                For Each drc2 In DtHitungSal.Rows
                    If drc2(1).ToString.Trim = StrNik.Trim Then
                        StrNik = drc2(0)
                        Exit For
                    End If
                Next

                intno = intno + 1
                drc3 = DtKaryawan.NewRow
                drc3(0) = intno
                ' Column 1 holds the nik right-aligned to 10 characters, for example "12345678"
                ' becomes "  12345678". Column 4 keeps it unpadded.
                drc3(1) = Microsoft.VisualBasic.Right(Space(10) & StrNikAsli, 10)
                drc3(2) = StrNama
                drc3(3) = StrNik
                drc3(4) = StrNikAsli
                drc3(5) = myrdr("tgl_klrkrj")
                drc3(6) = myrdr("tgl_mskkrj")
                DtKaryawan.Rows.Add(drc3)

                ' The combo text splits the nik before its last four characters, pads the front
                ' part to 6 and adds the name. For example, "12345678" with "Budi" gives "
                ' 1234-5678  Budi".
                CBoHitGjKar.Items.Add(Microsoft.VisualBasic.Right(Space(6) & Microsoft.VisualBasic.Left(StrNikAsli, StrNikAsli.Length - 4), 6) & "-" & Microsoft.VisualBasic.Right(StrNikAsli, 4) & Space(2) & StrNama)
                CBoHitTHRKar.Items.Add(Microsoft.VisualBasic.Right(Space(6) & Microsoft.VisualBasic.Left(StrNikAsli, StrNikAsli.Length - 4), 6) & "-" & Microsoft.VisualBasic.Right(StrNikAsli, 4) & Space(2) & StrNama)
            Loop
            myrdr.Close()

            ' The second query reuses the open connection but binds @branch to strgbra instead of
            ' the selected branch. Grouping gives one trdate per nik.
            mySQL = "select nik,trdate from trhsmfa where branch=@branch and jenis='1' group by nik order by nik "
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myrdr = myCommand.ExecuteReader
            Do While myrdr.Read
                StrNik = IIf(IsDBNull(myrdr("nik")) = True, "", myrdr("nik"))
                If StrNik <> "" Then
                    For Each drc3 In DtKaryawan.Rows
                        ' Both sides are trimmed, so the padded column 1 still matches the bare
                        ' nik. Only the first matching row is touched because of Exit For.
                        If drc3(1).ToString.Trim = StrNik.Trim Then
                            Try
                                ' With the resign filter on, employees that have a trhsmfa entry
                                ' are removed from the table. Otherwise their trdate goes into
                                ' column 7.
                                If ChkBoxHResign.Checked Then
                                    drc3.Delete()
                                Else
                                    drc3(7) = myrdr("trdate")
                                End If
                            Catch ex As Exception

                            End Try

                            Exit For
                        End If
                    Next
                End If
            Loop
            myrdr.Close()

        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try

        mycn.Close()

        ' Grid rows with a value in cell 5 or cell 7 get a MediumSlateBlue gradient. This runs
        ' after the connection is closed, even when loading failed.
        For Each gridrow In GrdFormal.Rows
            If IsDBNull(gridrow.Cells(5).Value) = False Or IsDBNull(gridrow.Cells(7).Value) = False Then
                gridrow.CellAppearance.BackColor2 = Color.MediumSlateBlue
                gridrow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If
        Next

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Lists the salary components of the selected branch both as tree nodes keyed by code and as
    ''' rows of DtKomGaji, which PTampilGjKarGaji searches later.
    ''' </summary>
    Sub PTampilSetKomGaji()
        Dim myrdr As MySqlDataReader
        Dim dr As DataRow
        Dim TreeSetKompGj0 As Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim StrStatus, StrCode, StrFaktor, StrHitungGj, StrHrKrj, strpst As String
        Cursor = Cursors.WaitCursor
        Dim strbranch As String = ""

        Try
            strbranch = CboBra.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try

        TreeSetKompGj.Nodes.Clear()
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
        mySQL = "select distinct `code`,`Nama`,`status`,`faktor`,`hitung_hr_kerja` from `master_komponen_sal` where `branch`=@branch"
        DtKomGaji.Rows.Clear()
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strbranch)
            myrdr = myCommand.ExecuteReader
            Do While myrdr.Read
                StrCode = IIf(IsDBNull(myrdr("code")) = True, "", myrdr("code"))
                StrHitungGj = IIf(IsDBNull(myrdr("nama")) = True, "", myrdr("nama"))
                StrStatus = IIf(IsDBNull(myrdr("status")) = True, "", myrdr("status"))
                StrFaktor = IIf(IsDBNull(myrdr("faktor")) = True, "", myrdr("faktor"))
                StrHrKrj = IIf(IsDBNull(myrdr("hitung_hr_kerja")) = True, "", myrdr("hitung_hr_kerja"))
                strpst = ""
                ' hitung_hr_kerja values 1 to 5 get a fixed label, and any other value leaves it
                ' empty. "Harian " carries a trailing space so every label is seven characters
                ' wide.
                If StrHrKrj = "1" Then strpst = "Harian "
                If StrHrKrj = "2" Then strpst = "Harian1"
                If StrHrKrj = "3" Then strpst = "Harian2"
                If StrHrKrj = "4" Then strpst = "Harian3"
                If StrHrKrj = "5" Then strpst = "Harian4"

                TreeSetKompGj0 = New Infragistics.Win.UltraWinTree.UltraTreeNode
                TreeSetKompGj0.Key = StrCode
                ' The node text is the last character of the status and of the faktor, then the
                ' label padded to 7, then the name. For example, status "A", faktor "+" and
                ' hitung_hr_kerja 2 give "A  +  Harian1 " followed by the name.
                TreeSetKompGj0.Text = Microsoft.VisualBasic.Right(Space(1) & StrStatus, 1) & Space(2) & Microsoft.VisualBasic.Right(Space(1) & StrFaktor, 1) & Space(2) & Microsoft.VisualBasic.Right(Space(7) & strpst, 7) & Space(1) & StrHitungGj
                TreeSetKompGj.Nodes.Add(TreeSetKompGj0)

                ' DtKomGaji columns are code, name, faktor, label, status and raw hitung_hr_kerja,
                ' in that order.
                dr = DtKomGaji.NewRow
                dr(0) = StrCode
                dr(1) = StrHitungGj
                dr(2) = StrFaktor
                dr(3) = strpst
                dr(4) = StrStatus
                dr(5) = StrHrKrj
                DtKomGaji.Rows.Add(dr)


            Loop
            myrdr.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Shows the salary values of the employee selected in GrdFormal, using cell 4 as the nik, in
    ''' TreeGjGj.
    ''' </summary>
    Public Sub PTampilGjKarGaji()
        Dim myrdr As MySqlDataReader
        Dim TreeSetKompGj1 As Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim StrCode, StrFaktor, StrTgl, StrStatus As String
        Dim intGjGjJlh As Integer
        Dim dtgjgjtgl As Date
        Cursor = Cursors.WaitCursor
        Dim strbranch As String = ""
        Dim strnik As String = ""

        Try
            strbranch = CboBra.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try

        Try
            strnik = GrdFormal.ActiveRow.Cells(4).Value
        Catch ex As Exception
        End Try

        TreeGjGj.Nodes.Clear()
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
        mySQL = "select distinct `cd_kom`,`kom_faktor`,`nilai`,`dt_efective` from `krwn_sal_nilai`" & _
        " where `branch`=@branch and `nik`=@nik"
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strbranch)
            myCommand.Parameters.AddWithValue("@nik", strnik)
            myrdr = myCommand.ExecuteReader
            Do While myrdr.Read
                StrCode = IIf(IsDBNull(myrdr("cd_kom")) = True, "", myrdr("cd_kom"))
                StrFaktor = IIf(IsDBNull(myrdr("kom_faktor")) = True, "", myrdr("kom_faktor"))
                ' A null nilai becomes 0, but dt_efective is read directly. A null there raises an
                ' exception, which the Catch turns into a message and which ends the loop.
                intGjGjJlh = If(IsDBNull(myrdr("nilai")) = True, 0, myrdr.GetInt32("nilai"))
                dtgjgjtgl = myrdr.GetDateTime("dt_efective")
                StrStatus = ""
                ' The date is shown as month-day-year, with month and day zero-padded to two
                ' digits, so month 3 becomes "03".
                StrTgl = Microsoft.VisualBasic.Right("00" & dtgjgjtgl.Month, 2) & "-" & Microsoft.VisualBasic.Right("00" & dtgjgjtgl.Day, 2) & "-" & dtgjgjtgl.Year
                ' The label comes from column 1 of the last DtKomGaji row whose kode matches. It
                ' stays empty when there is no match.
                For Each drc In DtKomGaji.Select("kode='" & StrCode & "'", "kode")
                    StrStatus = drc(1)
                Next
                TreeSetKompGj1 = New Infragistics.Win.UltraWinTree.UltraTreeNode
                ' The key is the code padded to 10 characters followed by the effective date as
                ' yyyyMMdd. The same component on two dates therefore gets two distinct node keys.
                TreeSetKompGj1.Key = Microsoft.VisualBasic.Right(Space(10) & StrCode, 10) & dtgjgjtgl.Date.ToString("yyyyMMdd")
                TreeSetKompGj1.Text = Microsoft.VisualBasic.Right(Space(1) & StrFaktor, 1) & Space(2) & StrTgl & Space(2) & Microsoft.VisualBasic.Right(Space(5) & StrCode, 5) & Space(2) & Microsoft.VisualBasic.Right(Space(10) & intGjGjJlh, 10) & Space(2) & StrStatus
                TreeGjGj.Nodes.Add(TreeSetKompGj1)

            Loop
            myrdr.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()
        Cursor = Cursors.Default

    End Sub

End Class
