''' <summary>
''' Edits one record per NIK in the MySQL table trhseifa, limited to the branch in strgbra. Each
''' record holds a type chosen by two radio buttons, a date, atasan, remarks and twelve answer
''' boxes. A NIK is typed or picked from the FBrw browse grid, checked against apk_pribadi by
''' FTampilnik, then loaded by FTampil1, which fills both the controls and the Old* snapshot fields
''' and sets boobaru. Each click, key-up or value-change handler compares its control with its
''' snapshot and enables the save tool when they differ and the rights flags allow it. PSaved then
''' inserts, deletes, or runs an UPDATE built only from the changed columns, and unless the NIK is
''' empty it finishes with PClear, which resets controls, snapshot and boobaru for the next record.
''' </summary>
Public Class FrmEi
    ''' <summary>
    ''' Supplies F_con, which each database method here calls to build its connection before opening
    ''' it.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    ''' <summary>
    ''' Supplies F_frmrights, which is called with strgrp and "pkei" before the rights flags are
    ''' read on load and on focus.
    ''' </summary>
    Dim EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' Set by Load, PClear or a NIK lookup. True makes Save insert, and False makes it
    ''' update.
    ''' </summary>
    Dim boobaru As Boolean
    ''' <summary>
    ''' Shared by FTampil1, FTampilnik and PSaved, each of which replaces it with a fresh F_con
    ''' result, opens it and closes it itself; FBrw uses its own local connection instead.
    ''' </summary>
    Dim mycn As New MySql.Data.MySqlClient.MySqlConnection
    ''' <summary>
    ''' Shared SQL text. In PSaved's update path it also collects the SET list, and an empty value
    ''' there means no column changed.
    ''' </summary>
    Dim mySQL As String
    Dim strpes As String
    Dim strformcode As String
    ''' <summary>
    ''' dst value of the loaded row, reset to empty only at the start of FTampil1. When it equals
    ''' "006", the edit rule in every change handler and the delete rule in FTampil1 keep those
    ''' tools off.
    ''' </summary>
    Dim OldStrdst As String
    ''' <summary>
    ''' A new command is built for each statement and stored here, replacing the previous one.
    ''' </summary>
    Dim myCommand As MySql.Data.MySqlClient.MySqlCommand
    Dim OldStrNik As String
    ''' <summary>
    ''' Snapshot of the remarks shown in TBoxKet, as last loaded or cleared.
    ''' </summary>
    Dim OldStrAlasan As String
    ''' <summary>
    ''' Snapshot of the type: "1" or "2" selects RBtn1 or RBtn2. It starts as "1", so a fresh form
    ''' with RBtn1 checked counts as unchanged.
    ''' </summary>
    Dim OldStrJenis As String
    ''' <summary>
    ''' Snapshot of TBoxAtasan, compared by TBoxAtasan_KeyUp and by PSaved.
    ''' </summary>
    Dim OldStrAtasan As String

    ''' <summary>
    ''' OldStr1 to OldStr12 mirror TBox1 to TBox12 and columns Q1 to Q12. They are empty on a new
    ''' record and empty for a database NULL.
    ''' </summary>
    Dim OldStr1 As String
    Dim OldStr2 As String
    Dim OldStr3 As String
    Dim OldStr4 As String
    Dim OldStr5 As String
    Dim OldStr6 As String
    Dim OldStr7 As String
    Dim OldStr8 As String
    Dim OldStr9 As String
    Dim OldStr10 As String
    Dim OldStr11 As String
    Dim OldStr12 As String

    ''' <summary>
    ''' Snapshot date, always compared as yyyyMMdd text, so a different time of day on the same day
    ''' never counts as a change.
    ''' </summary>
    Dim OldDtTgl As Date

    ''' <summary>
    ''' Runs each time the form gets focus: rights are refreshed through F_frmrights, and the print
    ''' tool (index 3) is enabled when either intPreview or intPrint equals 1.
    ''' </summary>
    Private Sub FrmEI_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(strgrp, "pkei")
        ' Delete is switched off on every refocus, even after FTampil1 enabled it, so the NIK has
        ' to be loaded again before delete is available.
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Puts the caret in the NIK box whenever the form is activated, because every other field
    ''' depends on a NIK being loaded first.
    ''' </summary>
    Private Sub FrmEi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxNik.Select()
    End Sub

    ''' <summary>
    ''' Same rights handling as GotFocus, with save also disabled, the tooltips set and the snapshot
    ''' given the same starting values PClear uses, so the form opens in insert mode.
    ''' </summary>
    Private Sub FrmEI_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        EMCorpuser1.F_frmrights(strgrp, "pkei")
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
        ' The tooltip names right-click and F1, which TBoxNik_MouseDown and TBoxNik_Keyup handle
        ' through FBrw.
        TTips.SetToolTip(TBoxNik, "<RightMouse> OR <F1> Daftar Karyawan, Isi dengan NIK karyawan ")
        TTips.SetToolTip(TBoxNama, "Nama Karyawan ( Nama Karyawan akan muncul otomatis jika NIK di isi)")

        ' These values must stay in step with PClear and with the controls' starting state; the
        ' change handlers compare against them, so a mismatch would enable save on an untouched
        ' form.
        OldStrNik = ""
        OldStrAlasan = ""
        OldDtTgl = Now.Date
        OldStrJenis = "1"

        OldStr1 = ""
        OldStr2 = ""
        OldStr3 = ""
        OldStr4 = ""
        OldStr5 = ""
        OldStr6 = ""
        OldStr7 = ""
        OldStr8 = ""
        OldStr9 = ""
        OldStr10 = ""
        OldStr11 = ""
        OldStr12 = ""
        OldStrAtasan = ""
        boobaru = True
    End Sub

    ''' <summary>
    ''' Dispatches on tool index: 0 clears, 1 saves, 2 deletes, 3 prints, 4 closes. The Enabled
    ''' flags set elsewhere in the form use the same indexes.
    ''' </summary>
    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        Select Case e.Tool.Index
            Case Is = 0
                PClear()

            Case Is = 1
                ' An empty status lets PSaved choose between insert and update from boobaru.
                PSaved("")

            Case Is = 2
                ' "D" makes PSaved delete by branch and the NIK currently in the text box.
                PSaved("D")

            Case Is = 3
                ' The print form receives the print right through intfprint and opens under the
                ' same MDI parent as this form.
                Dim obj As New FrmEiPrint
                Dim mymdi As FrmMain = Me.MdiParent
                obj.intfprint = intPrint
                obj.MdiParent = mymdi
                obj.Show()

            Case Is = 4
                Me.Close()

        End Select
    End Sub

    ''' <summary>
    ''' Returns the form to insert mode. OldStrdst is not reset here; that only matters once a row
    ''' is loaded again, and FTampil1 resets it first.
    ''' </summary>
    Sub PClear()
        RBtn1.Checked = True
        ' Setting DTPTgl raises ValueChanged while OldDtTgl still holds the previous snapshot,
        ' which can enable save; the tools are disabled again at the end for that reason.
        DTPTgl.Value = Now
        TBoxNik.Text = ""
        TBoxNama.Text = ""
        TBoxKet.Text = ""

        TBox1.Text = ""
        TBox2.Text = ""
        TBox3.Text = ""
        TBox4.Text = ""
        TBox5.Text = ""
        TBox6.Text = ""
        TBox7.Text = ""
        TBox8.Text = ""
        TBox9.Text = ""
        TBox10.Text = ""
        TBox11.Text = ""
        TBox12.Text = ""
        TBoxAtasan.Text = ""

        ' The snapshot values match the cleared controls: an empty NIK, type "1", today's date and
        ' empty texts.
        OldStrNik = ""
        OldStrAlasan = ""
        OldDtTgl = Now.Date
        OldStrJenis = "1"

        OldStr1 = ""
        OldStr2 = ""
        OldStr3 = ""
        OldStr4 = ""
        OldStr5 = ""
        OldStr6 = ""
        OldStr7 = ""
        OldStr8 = ""
        OldStr9 = ""
        OldStr10 = ""
        OldStr11 = ""
        OldStr12 = ""
        OldStrAtasan = ""

        boobaru = True
        ' Disabled only after every control reset, so no change handler fired during clearing can
        ' leave save or delete enabled.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ' Removes any NIK error left by PSaved or the Enter lookup.
        ErrProv.Clear()
        TBoxNik.Focus()
    End Sub

    ''' <summary>
    ''' Loads the trhseifa row for strnik in branch strgbra, joined to apk_pribadi for the name. It
    ''' returns adaKh, which is True when at least one row was read; the undeclared return type
    ''' boxes that Boolean, and callers compare it with False.
    ''' </summary>
    Public Function FTampil1(ByVal strnik As String)
        ' Both tools start disabled, so loading a row never enables save; only a later edit in a
        ' handler does.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        mySQL = "select distinct a.`type`,a.`dt_keluar`,b.`namek`,a.`Remarks`,a.`atasan`,a.`Q1`,a.`Q2`,a.`Q3`,a.`Q4`,a.`Q5`,a.`Q6`,a.`Q7`,a.`Q8`,a.`Q9`,a.`Q10`,a.`Q11`,a.`Q12`,a.`dst` from `trhseifa` a, `apk_pribadi` b where a.`branch`=b.`branch` and a.`nik`=b.`nik` and a.`nik`=@nik and a.`branch`=@branch"
        ' Cleared before the query so that a NIK without a row leaves the delete rule below unmet.
        OldStrdst = ""
        Dim adaKh As Boolean = False
        Try
            mycn.Open()
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@nik", strnik)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim dr As MySql.Data.MySqlClient.MySqlDataReader = myCommand.ExecuteReader()

            ' When several rows come back, each one overwrites the snapshot and the controls, so
            ' the last row read wins.
            While dr.Read
                adaKh = True
                boobaru = False
                ' This value is replaced by the row's dst at the end of the same iteration.
                OldStrdst = "006"
                ' A NULL date falls back to Now; only its date part matters for later comparisons.
                OldDtTgl = IIf(IsDBNull(dr.Item("dt_keluar")), Now, dr.Item("dt_keluar"))
                OldStrNik = strnik
                OldStrAlasan = IIf(IsDBNull(dr.Item("remarks")), "", dr.Item("remarks"))
                OldStrJenis = IIf(IsDBNull(dr.Item("type")), "", dr.Item("type"))
                OldStrAtasan = IIf(IsDBNull(dr.Item("atasan")), "", dr.Item("atasan"))

                OldStr1 = IIf(IsDBNull(dr.Item("Q1")), "", dr.Item("Q1"))
                OldStr2 = IIf(IsDBNull(dr.Item("Q2")), "", dr.Item("Q2"))
                OldStr3 = IIf(IsDBNull(dr.Item("Q3")), "", dr.Item("Q3"))
                OldStr4 = IIf(IsDBNull(dr.Item("Q4")), "", dr.Item("Q4"))
                OldStr5 = IIf(IsDBNull(dr.Item("Q5")), "", dr.Item("Q5"))
                OldStr6 = IIf(IsDBNull(dr.Item("Q6")), "", dr.Item("Q6"))
                OldStr7 = IIf(IsDBNull(dr.Item("Q7")), "", dr.Item("Q7"))
                OldStr8 = IIf(IsDBNull(dr.Item("Q8")), "", dr.Item("Q8"))
                OldStr9 = IIf(IsDBNull(dr.Item("Q9")), "", dr.Item("Q9"))
                OldStr10 = IIf(IsDBNull(dr.Item("Q10")), "", dr.Item("Q10"))
                OldStr11 = IIf(IsDBNull(dr.Item("Q11")), "", dr.Item("Q11"))
                OldStr12 = IIf(IsDBNull(dr.Item("Q12")), "", dr.Item("Q12"))


                ' A type other than "1" or "2" leaves the radio buttons as they were while
                ' OldStrJenis keeps that value, so clicking either button then counts as a change.
                Select Case OldStrJenis
                    Case "1"
                        RBtn1.Checked = True
                    Case "2"
                        RBtn2.Checked = True

                End Select
                ' The snapshot is assigned before the controls, so the ValueChanged and comparison
                ' handlers see equal values and leave save disabled.
                DTPTgl.Value = OldDtTgl
                TBoxNik.Text = strnik
                TBoxKet.Text = OldStrAlasan
                TBoxNama.Text = IIf(IsDBNull(dr.Item("namek")), "", dr.Item("namek"))
                TBoxAtasan.Text = OldStrAtasan


                TBox1.Text = OldStr1
                TBox2.Text = OldStr2
                TBox3.Text = OldStr3
                TBox4.Text = OldStr4
                TBox5.Text = OldStr5
                TBox6.Text = OldStr6
                TBox7.Text = OldStr7
                TBox8.Text = OldStr8
                TBox9.Text = OldStr9
                TBox10.Text = OldStr10
                TBox11.Text = OldStr11
                TBox12.Text = OldStr12
                ' Final OldStrdst for this row: the dst column, or empty for NULL.
                OldStrdst = IIf(IsDBNull(dr.Item("dst")), "", dr.Item("dst"))


            End While
            dr.Close()
        Catch ex As Exception
            ' The error is shown, not rethrown. adaKh keeps whatever rows were read before the
            ' failure, and the connection is still closed below.
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        mycn.Close()
        ' Delete needs a loaded row, a dst other than "006", and intDelete equal to 1.
        If adaKh And Not OldStrdst = "006" Then
            If intDelete = 1 Then
                TBarM.Tools(2).SharedProps.Enabled = True
            End If
        End If

        Me.Cursor = Cursors.Default
        Return adaKh
    End Function

    ''' <summary>
    ''' Opens FrmBrowse as a modal picker. Only myvar1 "nik", in any letter case via LCase, does
    ''' anything; any other value returns myvar2 unchanged. The shared mybrw variables are emptied
    ''' first so an earlier pick is not reused.
    ''' </summary>
    Public Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        Dim strsql As String = ""

        mybrw1 = ""
        mybrw2 = ""
        mybrw3 = ""
        mybrw4 = ""

        mybrwcol1 = ""
        mybrwcol2 = ""
        mybrwcol3 = ""

        Select Case LCase(myvar1)

            Case Is = "nik"
                mybrwcol1 = "2"
                Dim frmLoadinggrid As New FrmBrowse
                ' This local connection hides the field of the same name. The adapter's Fill opens
                ' a closed connection and closes it again itself.
                Dim mycn As New MySql.Data.MySqlClient.MySqlConnection
                mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
                ' nik is selected twice. The copy nika stays unpadded and hidden and is used for
                ' the prefix search below.
                strsql = "select distinct `nik`,`namek`,`nik` as `nika` from `apk_pribadi` WHERE `branch`=@branch order by `namek`"

                Dim da As New MySql.Data.MySqlClient.MySqlDataAdapter(strsql, mycn)
                da.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
                Dim ds As New DataSet()
                Dim col As New DataColumn()
                Dim colh As String
                Dim loopcol As Int16

                da.Fill(ds, "MyTable")

                ' loopcol starts at 0 and counts along with the For Each, so Columns(loopcol) is
                ' the column being visited. Only nik and namek get display captions; nika keeps
                ' its name.
                For Each col In ds.Tables("MyTable").Columns
                    colh = col.ColumnName
                    Select Case col.ColumnName
                        Case Is = "nik"
                            colh = "NIK"

                        Case Is = "namek"
                            colh = "Nama Karyawan"


                    End Select
                    ds.Tables("MyTable").Columns(loopcol).ColumnName = colh
                    loopcol = loopcol + 1
                Next
                frmLoadinggrid.DtGrid.Text = "Daftar Karyawan"
                frmLoadinggrid.DtGrid.DataSource = ds
                frmLoadinggrid.DtGrid.DataMember = "MyTable"
                frmLoadinggrid.Name = "frmBrowse"
                Dim rowcount As Integer
                For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In frmLoadinggrid.DtGrid.Rows
                    ' Right-aligns the NIK in ten characters: "12345" becomes five spaces followed
                    ' by "12345", and a longer value keeps only its last ten characters.
                    row.Cells(0).Value = Microsoft.VisualBasic.Right(Space(10) & row.Cells(0).Value.ToString.Trim, 10)
                    rowcount = rowcount + 1
                    ' rowcount is incremented before the test, so rows 1, 3, 5 and so on get the
                    ' Thistle-to-GhostWhite colouring while even rows keep the default.
                    If rowcount Mod 2 = 1 Then
                        row.CellAppearance.BackColor = Color.Thistle
                        row.CellAppearance.BackColor2 = Color.GhostWhite
                        row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                    End If
                Next
                frmLoadinggrid.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 100
                frmLoadinggrid.DtGrid.DisplayLayout.Bands(0).Columns(0).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
                ' Shows the value in the 999999-9999 shape with the hyphen literal included.
                frmLoadinggrid.DtGrid.DisplayLayout.Bands(0).Columns(0).MaskInput = "999999-9999"
                frmLoadinggrid.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 300

                frmLoadinggrid.DtGrid.DisplayLayout.Bands(0).Columns(2).Hidden = True

                ' Pre-selects a row by a case-insensitive prefix match of the typed text against
                ' the hidden nika column. For example, "12" activates the first row whose nika
                ' starts with "12", and Exit For keeps that first match. Cells(0) cannot be used
                ' here because it now carries leading spaces.
                If Not myvar2.Trim = "" Then
                    For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In frmLoadinggrid.DtGrid.Rows

                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(row.Cells(2).Text.ToLower, myvar2.Trim.Length) Then
                            row.Activated = True
                            Exit For
                        End If
                    Next
                End If

                ' ShowDialog blocks until the browse form closes. The pick comes back through
                ' mybrw1; if it is still empty, the typed text is returned as given.
                frmLoadinggrid.ShowDialog()
                If Not mybrw1 = "" Then
                    myvar2 = mybrw1
                End If

        End Select
        Return myvar2
    End Function

    ''' <summary>
    ''' Checks that the NIK exists in apk_pribadi and shows its name, returning True when a row was
    ''' read. It does not touch boobaru, the snapshot or the toolbar.
    ''' </summary>
    Public Function FTampilnik(ByVal strnik As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        mySQL = "select distinct `nik`,`namek`,`cd_branch`,`cd_dep`,`cd_jab`,`cd_bagian` from `apk_pribadi` where `nik`=@nik"
        Dim adaKh As Boolean = False
        Dim labelpos As String = ""
        Try
            mycn.Open()
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@nik", strnik)
            Dim dr As MySql.Data.MySqlClient.MySqlDataReader = myCommand.ExecuteReader()

            While dr.Read
                ' Only namek is read; the other selected columns are not used here.
                TBoxNama.Text = IIf(IsDBNull(dr.Item("namek")), "", dr.Item("namek"))

                TBoxNik.Text = strnik
                adaKh = True
            End While
            dr.Close()
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
        Return adaKh
    End Function

    ''' <summary>
    ''' strstat "D" deletes. Any other value inserts when boobaru is True, or otherwise updates only
    ''' the columns whose controls differ from the snapshot.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim adaerr As Boolean = False

        Dim tmpdt As New ObteNiaTra
        Dim strnik As String = TBoxNik.Text.Trim
        Dim strdtkeluar As String


        ' The only check before writing: an empty trimmed NIK sets an error and returns before
        ' PClear, so the user's input stays on the form.
        If strnik = "" Then
            errprov.SetError(TBoxNik, "NIK tidak boleh kosong")
            adaerr = True

        End If
        If adaerr Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        mySQL = ""

        ' The date is sent as an eight-digit yyyyMMdd string for both insert and update.
        strdtkeluar = DTPTgl.Value.ToString("yyyyMMdd")
        Dim strtipe As String = ""
        ' If neither radio button is checked, strtipe stays empty and is saved and compared as
        ' empty.
        If RBtn1.Checked Then
            strtipe = "1"
        End If
        If RBtn2.Checked Then
            strtipe = "2"
        End If
        Try
            ' mycn is built by F_con here, the same way FTampil1 and FTampilnik build it, and
            ' then opened.
            mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
            mycn.Open()
            mySQL = ""
            If strstat = "D" Then
                ' Deletes every row for the branch and the NIK now in the text box, which is not
                ' necessarily OldStrNik.
                mySQL = "DELETE FROM trhseifa" & " WHERE `branch`=@branch" & " AND `nik`=@nik"

                myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@nik", strnik)
                myCommand.ExecuteNonQuery()
            Else
                mySQL = ""
                If boobaru Then
                    ' Insert writes every column, with user_edit and grpe taken from strusr and
                    ' strgrp.
                    mySQL = "INSERT INTO trhseifa(`user_edit`,`grpe`,`branch`,`type`,`dt_keluar`,`nik`,`Remarks`,`atasan`,`q1`,`q2`,`q3`,`q4`,`q5`,`q6`,`q7`,`q8`,`q9`,`q10`,`q11`,`q12`)"

                    mySQL = mySQL & " VALUES(@usr,@grp,@branch,@type,@dtkeluar,@nik,@remarks,@atasan,@q1,@q2,@q3,@q4,@q5,@q6,@q7,@q8,@q9,@q10,@q11,@q12)"
                Else

                    ' Update path: each changed control appends "column=@param" to mySQL, with a
                    ' leading comma unless it is the first. The order is dt_keluar, nik, type,
                    ' remarks, atasan, then q1 to q12.
                    If DTPTgl.Value.ToString("yyyyMMdd") <> OldDtTgl.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then
                            mySQL = "`dt_keluar`=@dtkeluar"
                        Else
                            mySQL = mySQL & ",`dt_keluar`=@dtkeluar"
                        End If
                    End If


                    ' A changed NIK renames the row, because the WHERE clause matches @oldnik
                    ' while the SET list writes @nik.
                    If Not strnik = OldStrNik Then
                        If mySQL.Trim = "" Then
                            mySQL = "`nik`=@nik"
                        Else
                            mySQL = mySQL & ",`nik`=@nik"
                        End If
                    End If

                    If Not strtipe = OldStrJenis Then
                        If mySQL.Trim = "" Then
                            mySQL = "`type`=@type"
                        Else
                            mySQL = mySQL & ",`type`=@type"
                        End If
                    End If


                    ' Texts are compared exactly and untrimmed, so adding only spaces still counts
                    ' as a change.
                    If Not TBoxKet.Text = OldStrAlasan Then
                        If mySQL.Trim = "" Then
                            mySQL = "`remarks`=@remarks"

                        Else
                            mySQL = mySQL & ",`remarks`=@remarks"
                        End If
                    End If

                    If Not TBoxAtasan.Text = OldStrAtasan Then
                        If mySQL.Trim = "" Then
                            mySQL = "`atasan`=@atasan"

                        Else
                            mySQL = mySQL & ",`atasan`=@atasan"
                        End If
                    End If

                    ' The twelve answer checks below follow the same pattern, each comparing TBoxN
                    ' with OldStrN and naming column qN.
                    If Not TBox1.Text = OldStr1 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`q1`=@q1"

                        Else
                            mySQL = mySQL & ",`q1`=@q1"
                        End If
                    End If

                    If Not TBox2.Text = OldStr2 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`q2`=@q2"

                        Else
                            mySQL = mySQL & ",`q2`=@q2"
                        End If
                    End If

                    If Not TBox3.Text = OldStr3 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`q3`=@q3"

                        Else
                            mySQL = mySQL & ",`q3`=@q3"
                        End If
                    End If

                    If Not TBox4.Text = OldStr4 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`q4`=@q4"

                        Else
                            mySQL = mySQL & ",`q4`=@q4"
                        End If
                    End If

                    If Not TBox5.Text = OldStr5 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`q5`=@q5"

                        Else
                            mySQL = mySQL & ",`q5`=@q5"
                        End If
                    End If

                    If Not TBox6.Text = OldStr6 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`q6`=@q6"

                        Else
                            mySQL = mySQL & ",`q6`=@q6"
                        End If
                    End If

                    If Not TBox7.Text = OldStr7 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`q7`=@q7"

                        Else
                            mySQL = mySQL & ",`q7`=@q7"
                        End If
                    End If

                    If Not TBox8.Text = OldStr8 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`q8`=@q8"

                        Else
                            mySQL = mySQL & ",`q8`=@q8"
                        End If
                    End If

                    If Not TBox9.Text = OldStr9 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`q9`=@q9"

                        Else
                            mySQL = mySQL & ",`q9`=@q9"
                        End If
                    End If

                    If Not TBox10.Text = OldStr10 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`q10`=@q10"

                        Else
                            mySQL = mySQL & ",`q10`=@q10"
                        End If
                    End If

                    If Not TBox11.Text = OldStr11 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`q11`=@q11"

                        Else
                            mySQL = mySQL & ",`q11`=@q11"
                        End If
                    End If

                    If Not TBox12.Text = OldStr12 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`q12`=@q12"

                        Else
                            mySQL = mySQL & ",`q12`=@q12"
                        End If
                    End If

                    ' Example: if only the remarks and TBox3 changed, mySQL is
                    ' "`remarks`=@remarks,`q3`=@q3" and becomes UPDATE `trhseifa` SET
                    ' `user_update`=@usr,`grpu`=@grp,`remarks`=@remarks,`q3`=@q3 WHERE
                    ' `branch`=@branch AND `nik`=@oldnik. If nothing changed, it stays empty and
                    ' no statement runs.
                    If Not mySQL.Trim = "" Then
                        mySQL = "`user_update`=@usr,`grpu`=@grp," & mySQL
                        mySQL = "UPDATE `trhseifa` SET " & mySQL & " WHERE `branch`=@branch AND `nik`=@oldnik"
                    End If

                End If

                ' Every parameter is added for either statement. The insert does not refer to
                ' @oldnik, and an update refers only to the ones named in its SET list plus
                ' @branch and @oldnik.
                If Not mySQL = "" Then
                    myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@usr", strusr)
                    myCommand.Parameters.AddWithValue("@grp", strgrp)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@type", strtipe)
                    myCommand.Parameters.AddWithValue("@dtkeluar", strdtkeluar)
                    myCommand.Parameters.AddWithValue("@nik", strnik)
                    myCommand.Parameters.AddWithValue("@oldnik", OldStrNik)
                    myCommand.Parameters.AddWithValue("@remarks", TBoxKet.Text)
                    myCommand.Parameters.AddWithValue("@atasan", TBoxAtasan.Text)
                    myCommand.Parameters.AddWithValue("@q1", TBox1.Text)
                    myCommand.Parameters.AddWithValue("@q2", TBox2.Text)
                    myCommand.Parameters.AddWithValue("@q3", TBox3.Text)
                    myCommand.Parameters.AddWithValue("@q4", TBox4.Text)
                    myCommand.Parameters.AddWithValue("@q5", TBox5.Text)
                    myCommand.Parameters.AddWithValue("@q6", TBox6.Text)
                    myCommand.Parameters.AddWithValue("@q7", TBox7.Text)
                    myCommand.Parameters.AddWithValue("@q8", TBox8.Text)
                    myCommand.Parameters.AddWithValue("@q9", TBox9.Text)
                    myCommand.Parameters.AddWithValue("@q10", TBox10.Text)
                    myCommand.Parameters.AddWithValue("@q11", TBox11.Text)
                    myCommand.Parameters.AddWithValue("@q12", TBox12.Text)
                    myCommand.ExecuteNonQuery()
                End If


            End If
            ' The success message appears after the delete, insert or update path, including an
            ' update where nothing changed and no statement ran.
            Dim mystr1 As String = ""
            If strstat = "D" Then
                MessageBox.Show("Surat Exit Interview " & TBoxNama.Text & " telah dihapus ")

            Else
                MessageBox.Show("Surat Exit Interview " & TBoxNama.Text & " telah disimpan ")
            End If
        Catch ex As Exception
            ' After an error the connection is still closed and PClear still runs, so the form is
            ' cleared either way.
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
        ' PClear resets boobaru and the snapshot, so the next NIK entry starts in insert mode.
        PClear()
    End Sub

    ''' <summary>
    ''' Compares the chosen type with the snapshot. For a new record, save is enabled only when
    ''' intCreate is 1; for a loaded one, intEdit must be 1 and OldStrdst must not be "006". Like
    ''' every change handler here, it only ever enables save and never disables it.
    ''' </summary>
    Private Sub RBtn1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn1.Click
        If Not OldStrJenis = "1" Then
            If boobaru Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And Not OldStrdst = "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If

        End If
        ' Focus returns to the NIK box after a type is chosen.
        TBoxNik.Focus()

    End Sub

    ''' <summary>
    ''' Same rule as RBtn1_Click, for type "2".
    ''' </summary>
    Private Sub RBtn2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn2.Click
        If Not OldStrJenis = "2" Then
            If boobaru Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And Not OldStrdst = "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If

        End If
        TBoxNik.Focus()

    End Sub

    Private Sub TBoxNik_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNik.KeyUp
        ' F1 opens the browse grid with the current text as the search prefix and writes back the
        ' pick, or the same text if nothing was picked.
        If e.KeyCode = Keys.F1 Then
            TBoxNik.Text = FBrw("nik", TBoxNik.Text.Trim)
        End If
        ' Enter with a NIK: it must exist in apk_pribadi, then FTampil1 fills the form and its
        ' result chooses update (row found) or insert (no row).
        If e.KeyCode = Keys.Enter Then
            If Not TBoxNik.Text.Trim = "" Then
                If Not FTampilnik(TBoxNik.Text.Trim) Then
                    ' Not found: the error is shown, the NIK is cleared and focus stays here, so
                    ' the date field is not reached.
                    errprov.SetError(TBoxNik, "NIK tidak ketemu")
                    TBoxNik.Text = ""
                    TBoxNik.Focus()
                    Exit Sub
                Else
                    If FTampil1(TBoxNik.Text.Trim) = False Then
                        boobaru = True
                    Else
                        boobaru = False
                    End If
                End If
            Else
                ' Enter on an empty NIK enables save in insert mode when intCreate is 1; PSaved
                ' still rejects the empty NIK.
                If intCreate = 1 And boobaru Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
            ' After a found NIK, or an empty one, focus moves to the date, the start of the Enter
            ' chain.
            DTPTgl.Focus()
        End If

 
    End Sub

    ''' <summary>
    ''' A right-click does the same as F1.
    ''' </summary>
    Private Sub TBoxNik_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNik.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxNik.Text = FBrw("nik", TBoxNik.Text.Trim)
        End If
    End Sub
    ''' <summary>
    ''' Enter moves to TBoxAtasan. Any other key re-checks the date against the snapshot under the
    ''' same rights rule, covering date edits typed with the keyboard.
    ''' </summary>
    Private Sub DTPTgl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxAtasan.Focus()
            Case Else
                If Not DTPTgl.Value.ToString("yyyyMMdd") = OldDtTgl.ToString("yyyyMMdd") Then
                    If boobaru Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If

                End If
        End Select
    End Sub
    ''' <summary>
    ''' Fires for any value change, including those made by PClear and FTampil1, which is why those
    ''' methods order their steps as they do.
    ''' </summary>
    Private Sub DTPTgl_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPTgl.ValueChanged
        If Not DTPTgl.Value.ToString("yyyyMMdd") = OldDtTgl.ToString("yyyyMMdd") Then
            If boobaru Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And Not OldStrdst = "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If

        End If


    End Sub
    ''' <summary>
    ''' Enter moves to TBoxKet; any other key compares atasan with OldStrAtasan.
    ''' </summary>
    Private Sub TBoxAtasan_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxAtasan.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKet.Focus()
            Case Else
                If Not TBoxAtasan.Text = OldStrAtasan Then
                    If boobaru Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If

                End If
        End Select

    End Sub
    ''' <summary>
    ''' Enter moves to TBox1; any other key compares the remarks with OldStrAlasan.
    ''' </summary>
    Private Sub TBoxKet_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKet.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox1.Focus()
            Case Else
                If Not TBoxKet.Text = OldStrAlasan Then
                    If boobaru Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If

                End If
        End Select

    End Sub

    ''' <summary>
    ''' Enter walks TBox1 to TBox12 and then back to TBoxNik. Every other key compares the box with
    ''' its OldStr value under the insert or edit rights rule.
    ''' </summary>
    Private Sub TBox1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox2.Focus()
            Case Else
                If Not TBox1.Text = OldStr1 Then
                    If boobaru Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If

                End If
        End Select
    End Sub

    ''' <summary>
    ''' Same rule for TBox2 against OldStr2, which PSaved writes to q2; Enter moves to TBox3.
    ''' </summary>
    Private Sub TBox2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox3.Focus()
            Case Else
                If Not TBox2.Text = OldStr2 Then
                    If boobaru Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If

                End If
        End Select
    End Sub

    ''' <summary>
    ''' Same rule for TBox3 against OldStr3 and column q3; Enter moves to TBox4.
    ''' </summary>
    Private Sub TBox3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox3.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox4.Focus()
            Case Else
                If Not TBox3.Text = OldStr3 Then
                    If boobaru Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If

                End If
        End Select

    End Sub

    ''' <summary>
    ''' Same rule for TBox4 against OldStr4 and column q4; Enter moves to TBox5.
    ''' </summary>
    Private Sub TBox4_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox4.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox5.Focus()
            Case Else
                If Not TBox4.Text = OldStr4 Then
                    If boobaru Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If

                End If
        End Select

    End Sub

    ''' <summary>
    ''' Same rule for TBox5 against OldStr5 and column q5; Enter moves to TBox6.
    ''' </summary>
    Private Sub TBox5_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox5.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox6.Focus()
            Case Else
                If Not TBox5.Text = OldStr5 Then
                    If boobaru Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If

                End If
        End Select

    End Sub

    ''' <summary>
    ''' Same rule for TBox6 against OldStr6 and column q6; Enter moves to TBox7.
    ''' </summary>
    Private Sub TBox6_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox6.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox7.Focus()
            Case Else
                If Not TBox6.Text = OldStr6 Then
                    If boobaru Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If

                End If
        End Select

    End Sub

    ''' <summary>
    ''' Same rule for TBox7 against OldStr7 and column q7; Enter moves to TBox8.
    ''' </summary>
    Private Sub TBox7_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox7.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox8.Focus()
            Case Else
                If Not TBox7.Text = OldStr7 Then
                    If boobaru Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If

                End If
        End Select

    End Sub

    ''' <summary>
    ''' Same rule for TBox8 against OldStr8 and column q8; Enter moves to TBox9.
    ''' </summary>
    Private Sub TBox8_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox8.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox9.Focus()
            Case Else
                If Not TBox8.Text = OldStr8 Then
                    If boobaru Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If

                End If
        End Select

    End Sub

    ''' <summary>
    ''' Same rule for TBox9 against OldStr9 and column q9; Enter moves to TBox10.
    ''' </summary>
    Private Sub TBox9_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox9.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox10.Focus()
            Case Else
                If Not TBox9.Text = OldStr9 Then
                    If boobaru Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If

                End If
        End Select

    End Sub

    ''' <summary>
    ''' Same rule for TBox10 against OldStr10 and column q10; Enter moves to TBox11.
    ''' </summary>
    Private Sub TBox10_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox10.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox11.Focus()
            Case Else
                If Not TBox10.Text = OldStr10 Then
                    If boobaru Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If

                End If
        End Select

    End Sub

    ''' <summary>
    ''' Same rule for TBox11 against OldStr11 and column q11; Enter moves to TBox12.
    ''' </summary>
    Private Sub TBox11_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox11.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox12.Focus()
            Case Else
                If Not TBox11.Text = OldStr11 Then
                    If boobaru Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If

                End If
        End Select

    End Sub

    ''' <summary>
    ''' Same rule for TBox12 against OldStr12 and column q12. Enter on this last answer sends focus
    ''' back to TBoxNik, where the next record starts.
    ''' </summary>
    Private Sub TBox12_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox12.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxNik.Focus()
            Case Else
                If Not TBox12.Text = OldStr12 Then
                    If boobaru Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And Not OldStrdst = "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If

                End If
        End Select

    End Sub


End Class
