' Lets a user enter, per salesperson, daily visit, crc, survey and sell figures for the current
' branch and the date picked in DTPTgl, stored in the MySQL table mu_sis. Changing the date loads
' that day's saved rows through PTampil, while the generate button lists every active salesperson
' through PGenAtt, marking those with no saved row as new in column 7. Editing a cell marks an
' existing row as changed in column 8, and PSaved turns both flags into one batch of INSERT and
' UPDATE statements. OldStrdst, set by PTampil, gates saving and deleting across the form's
' handlers.
Imports Infragistics.Win.UltraWinGrid
Imports MySql.Data.MySqlClient
Public Class Frmsis
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Dim boobaru As Boolean
    Dim mycn As New MySql.Data.MySqlClient.MySqlConnection
    ''' <summary>
    ''' OldStrdst keeps the dst value of the last row PTampil read; while it is "006" the save tool
    ''' stays off and row deletion is refused.
    ''' </summary>
    Dim mySQL As String, strpes As String, strformcode As String, OldStrdst As String
    Dim myCommand As MySqlCommand
    Dim DtBra As New DataTable
    Dim DtDep As New DataTable

    ''' <summary>
    ''' Redoes the rights check each time the form regains focus, so the print tool follows the
    ''' current intPreview/intPrint values; the save tool is left as it is here.
    ''' </summary>
    Private Sub Frmsis_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.GotFocus

        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "penjualan51")
        TBarM.Tools(2).SharedProps.Enabled = False

        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else : TBarM.Tools(3).SharedProps.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Starts with save and delete disabled; they are enabled later by cell edits and by PTampil.
    ''' </summary>
    Private Sub Frmsis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "penjualan51")
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else : TBarM.Tools(3).SharedProps.Enabled = False
        End If

        TTips.SetToolTip(DTPTgl, "Pilih Tanggal yang akan di input mu_sisnya")
        ' Making nik the primary key keeps one row per salesperson and is what lets PTampil use
        ' Rows.Find on column 1.
        Dim Pk(1) As DataColumn
        With DtAbsen
            Pk(0) = .Columns("nik")
            .PrimaryKey = Pk
        End With
        ErrProv.Clear()
    End Sub
    ''' <summary>
    ''' Tool indexes: 0 clears, 1 saves new and changed rows, 2 deletes the whole day, 3 opens the
    ''' print form inside the same MDI parent, 4 closes.
    ''' </summary>
    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick

        Select Case e.Tool.Index
            Case 0
                PClear()
            Case 1
                PSaved("")
            Case 2
                PSaved("D")
            Case 3
                Dim FrmPrint As FrmSisPrint = New FrmSisPrint
                Dim FrmMenu As FrmMain = Me.MdiParent
                FrmPrint.intfprint = NorneMexMod.intPrint
                FrmPrint.MdiParent = FrmMenu
                FrmPrint.Show()

            Case 4
                Me.Close()
        End Select

    End Sub
    ''' <summary>
    ''' Fills the grid with every active salesperson (status=1, non-blank nik) of the branch,
    ''' left-joined to any mu_sis entry for the chosen date so figures already saved show up and
    ''' missing ones default to 0.
    ''' </summary>
    Sub PGenAtt()

        Dim myCmd As New MySqlCommand
        Dim icount As Integer
        Dim mycn As New MySqlConnection
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        DtAbsen.Rows.Clear()
        Try

            Dim myReader As MySqlDataReader
            mycn.Open()
            ' Each salesperson's join matches on branch, sales code, nik and date, so niki is null
            ' only when no saved row exists for that exact combination.
            mySQL = "select a.nik,a.code,a.name,b.nik as niki,b.`visit`,b.`crc`,b.`survey`,b.`sell` " & _
                                        "from master_sales a " & _
                                        "left join mu_sis b on (a.branch=b.branch and a.code=b.cd_sls and a.nik=b.nik and b.trdate=@tgl" & _
                                        ") where a.branch=@bra and a.status=1 and a.nik<>''"

            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@tgl", DTPTgl.Value.ToString("yyyMMdd"))
            myCommand.Parameters.AddWithValue("@bra", strgbra)
            myReader = myCommand.ExecuteReader()
            While myReader.Read()
                Dim DRow As DataRow
                boobaru = False
                ' icount only numbers the rows for display in column 0; it plays no part in the
                ' key.
                icount = icount + 1

                DRow = DtAbsen.NewRow()

                DRow(0) = icount
                DRow(1) = IIf(IsDBNull(myReader.Item("nik")), "", myReader.Item("nik"))
                DRow(2) = IIf(IsDBNull(myReader.Item("name")), "", myReader.Item("name"))
                DRow(3) = IIf(IsDBNull(myReader.Item("visit")), 0, myReader.Item("visit"))
                DRow(4) = IIf(IsDBNull(myReader.Item("crc")), 0, myReader.Item("crc"))
                DRow(5) = IIf(IsDBNull(myReader.Item("survey")), 0, myReader.Item("survey"))
                DRow(6) = IIf(IsDBNull(myReader.Item("sell")), 0, myReader.Item("sell"))
                DRow(9) = IIf(IsDBNull(myReader.Item("code")), "", myReader.Item("code"))
                ' A row without a saved entry gets column 7 = 1, so PSaved inserts it instead of
                ' updating it.
                If IIf(IsDBNull(myReader.Item("niki")), "", myReader.Item("niki")) = "" Then
                    DRow(7) = 1
                End If
                DtAbsen.Rows.Add(DRow)


            End While
            myReader.Close()

        Catch err As Exception
            MessageBox.Show("Error code " & err.Message)
        End Try
        mycn.Close()

    End Sub
    ''' <summary>
    ''' Loads the rows already saved in mu_sis for the branch and date, replacing the grid's
    ''' contents, and decides whether whole-day delete may be offered.
    ''' </summary>
    Sub PTampil()

        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor

        Dim isian As Boolean
        Dim icount As Integer
        Dim myReader As MySqlDataReader
        Dim strtgl As String
        strtgl = DTPTgl.Value.ToString("yyyyMMdd")
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        ' distinct works across all selected columns. The same nik under two cd_sls values still
        ' gives two rows, and only the first is shown.
        mySQL = "select distinct a.`nik`,a.cd_sls,b.`name`,a.`visit`,a.`crc`,a.`survey`,a.`sell`,a.`dst` from `mu_sis` a left join `master_sales` b on (a.`branch`=b.`branch` and a.`cd_sls`=b.`code` ) where a.`branch`=@bra" _
                & " and a.`trdate`=@tgl"
        ' Reset before the read, so a date with no rows never leaves the previous date's "006"
        ' lock in place.
        OldStrdst = ""
        isian = False
        Try
            DtAbsen.Rows.Clear()
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@bra", NorneMexMod.strgbra)
            myCommand.Parameters.AddWithValue("@tgl", strtgl)
            myReader = myCommand.ExecuteReader()

            While myReader.Read()
                isian = True
                Dim DRow As DataRow
                boobaru = False
                icount = icount + 1
                DRow = DtAbsen.NewRow()
                DRow(0) = icount
                DRow(1) = IIf(IsDBNull(myReader.Item("nik")), "", myReader.Item("nik"))
                DRow(2) = IIf(IsDBNull(myReader.Item("name")), "", myReader.Item("name"))
                DRow(3) = IIf(IsDBNull(myReader.Item("visit")), 0, myReader.Item("visit"))
                DRow(4) = IIf(IsDBNull(myReader.Item("crc")), 0, myReader.Item("crc"))
                DRow(5) = IIf(IsDBNull(myReader.Item("survey")), 0, myReader.Item("survey"))
                DRow(6) = IIf(IsDBNull(myReader.Item("sell")), 0, myReader.Item("sell"))
                DRow(9) = IIf(IsDBNull(myReader.Item("cd_sls")), "", myReader.Item("cd_sls"))
                ' Rows whose nik is already in the table are skipped, so of several saved rows for
                ' one nik only the first read is kept.
                If DtAbsen.Rows.Find(DRow(1)) Is Nothing Then DtAbsen.Rows.Add(DRow)
                ' Overwritten on every row, so only the dst of the last row read decides the lock.
                OldStrdst = IIf(IsDBNull(myReader.Item("dst")), "", myReader.Item("dst"))
            End While
            myReader.Close()
        Catch err As Exception
            MessageBox.Show("Error code: " & err.Message)
        End Try
        mycn.Close()

        ' Delete-all is offered only when the date has saved rows, the lock value is not "006" and
        ' the user holds delete rights.
        If isian = True And OldStrdst <> "006" And intDelete = 1 Then
            TBarM.Tools(2).SharedProps.Enabled = True
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Resets the form to an empty grid with save and delete disabled.
    ''' </summary>
    Sub PClear()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        ' Changing the date can fire DTPTgl_ValueChanged and reload rows through PTampil; the
        ' Clear on the next line empties whatever that loaded.
        DTPTgl.Value = Now
        DtAbsen.Rows.Clear()
        DTPTgl.Focus()
    End Sub
    ''' <summary>
    ''' Removes the chosen rows from mu_sis before the grid drops them; any refusal or failure sets
    ''' e.Cancel so the grid keeps them.
    ''' </summary>
    Private Sub GrdAbsen_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GrdAbsen.BeforeRowsDeleted
        ' The grid's own prompt is turned off because the custom Yes/No box below replaces it.
        e.DisplayPromptMsg = False

        If intDelete = 0 Or OldStrdst = "006" Then
            e.Cancel = True
            Exit Sub
        End If

        ' The prompt shows column 0 of the active row only, even when several rows are selected.
        Dim resbaru As DialogResult = MessageBox.Show("Hapus baris " & GrdAbsen.ActiveRow.Cells(0).Value & ", Lanjut ?", "Hapus Baris?", _
        MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If DialogResult.No = resbaru Then
            e.Cancel = True
        Else
            Dim mycn As New MySqlConnection
            Dim strtgl As String
            Dim strnik, strkat, strbar As String
            strtgl = DTPTgl.Value.ToString("yyyyMMdd")

            mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
            Try
                mycn.Open()
                ' Each row is deleted by branch, date, nik and sales code, so other sales codes of
                ' the same nik on that date are untouched.
                For Each delRow As Infragistics.Win.UltraWinGrid.UltraGridRow In e.Rows
                strnik = delRow.Cells(1).Value.ToString.Trim()
                mySQL = "DELETE FROM `mu_sis` WHERE `branch`=@bra" & _
                " and `trdate`=@tgl and `nik`=@nik" & _
                " and cd_sls=@sls"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@bra", NorneMexMod.strgbra)
                myCommand.Parameters.AddWithValue("@tgl", strtgl)
                myCommand.Parameters.AddWithValue("@nik", strnik)
                myCommand.Parameters.AddWithValue("@sls", delRow.Cells(9).Value.ToString.Trim)
                myCommand.ExecuteNonQuery()
                Next
            Catch err As Exception
                MessageBox.Show("Error Code " & err.Message)
                ' No transaction is used: rows deleted before the failing one stay deleted in the
                ' database even though the grid keeps them all.
                e.Cancel = True
            End Try
            mycn.Close()

        End If


    End Sub

    ''' <summary>
    ''' Runs on every keystroke in a cell; it flags the row for update, enables save, and caps the
    ''' four figure columns.
    ''' </summary>
    Private Sub GrdAbsen_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdAbsen.CellChange
        If e.Cell.DataChanged = True Then
            If (intCreate = 1 Or intEdit = 1) And OldStrdst <> "006" Then
                ' Only rows already saved (column 7 = 0) get the update flag in column 8; new rows
                ' are inserted regardless.
                If GrdAbsen.ActiveRow.Cells(7).Value = 0 Then GrdAbsen.ActiveRow.Cells(8).Value = 1
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
            Select Case e.Cell.Column.Index
                ' UpdateData commits the typed text so e.Cell.Value is comparable; e.g. typing 150
                ' in visit stores 100. A value that cannot be compared raises an exception that is
                ' ignored.
                Case 3, 4, 5, 6
                    Try
                        GrdAbsen.UpdateData()
                        If e.Cell.Value > 100 Then
                            e.Cell.Value = 100
                        End If
                    Catch Ex As Exception
                    End Try
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Moves editing through the figure columns with Enter or Right, and keeps the same column with
    ''' Up or Down; F2 puts the newly active cell into edit mode.
    ''' </summary>
    Private Sub GrdAbsen_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdAbsen.KeyUp
        ' Delete and Backspace are left to the grid, and nothing happens without an active cell.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GrdAbsen.ActiveCell) Then Exit Sub
        Dim strfild As String, icolX As Integer, icol As Integer
        Select Case e.KeyCode
            Case Keys.Return, Keys.Right
                strfild = GrdAbsen.ActiveCell.Column.ToString.ToLower
                ' Caption checks are lower-case because the column text is lowered above; the
                ' three read-only columns all jump to visit (column 3).
                If strfild = "no" Then
                    GrdAbsen.ActiveRow.Cells(3).Activate()
                    SendKeys.Send("{F2}")
                ElseIf strfild = "nik" Then
                    GrdAbsen.ActiveRow.Cells(3).Activate()
                    SendKeys.Send("{F2}")
                ElseIf strfild = "nama" Then
                    GrdAbsen.ActiveRow.Cells(3).Activate()
                    SendKeys.Send("{F2}")
                ElseIf strfild = "ov" Then
                    GrdAbsen.ActiveRow.Cells(4).Activate()
                    SendKeys.Send("{F2}")
                ElseIf strfild = "crc" Then
                    GrdAbsen.ActiveRow.Cells(5).Activate()
                    SendKeys.Send("{F2}")
                ElseIf strfild = "fs" Then
                    GrdAbsen.ActiveRow.Cells(6).Activate()
                    SendKeys.Send("{F2}")
                ElseIf strfild = "si" Then
                    icolX = GrdAbsen.ActiveCell.Column.Index
                    If GrdAbsen.ActiveRow.Index < GrdAbsen.Rows.Count - 1 Then
                        GrdAbsen.Rows(GrdAbsen.ActiveRow.Index + 1).Activate()
                        GrdAbsen.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                        SendKeys.Send("{F2}")
                        SendKeys.Send("{F2}")
                    End If

                End If
            ' Down and Up keep the current column index and stop at the first and last rows.
            Case Keys.Down
                icol = GrdAbsen.ActiveCell.Column.Index
                If GrdAbsen.ActiveRow.Index < GrdAbsen.Rows.Count - 1 Then
                    GrdAbsen.Rows(GrdAbsen.ActiveRow.Index + 1).Activate()
                    GrdAbsen.ActiveRow.Cells(icol).Activate()
                    SendKeys.Send("{F2}")
                End If
            Case Keys.Up
                icol = GrdAbsen.ActiveCell.Column.Index
                If GrdAbsen.ActiveRow.Index > 0 Then
                    GrdAbsen.Rows(GrdAbsen.ActiveRow.Index - 1).Activate()
                    GrdAbsen.ActiveRow.Cells(icol).Activate()
                    SendKeys.Send("{F2}")
                End If

        End Select

    End Sub
    ''' <summary>
    ''' Given "D" it deletes every mu_sis row for the branch and date; otherwise it writes the
    ''' grid's new rows with one INSERT and its changed rows with one UPDATE each. Either way the
    ''' form is cleared afterwards.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor

        Dim SException As Boolean = False
        GrdAbsen.UpdateData()
        Dim EEMCorpTra As New ObteNiaTra
        ' Only saving requires rows; deleting the whole day works with an empty grid.
        If strstat <> "D" Then
            If DtAbsen.Rows.Count <= 0 Then
                MessageBox.Show("Tidak ada data ")
                SException = True
            End If
        End If


        If SException = True Then Exit Sub
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)

        mySQL = ""
        Dim strtgl As String = DTPTgl.Value.ToString("yyyyMMdd")
        Dim strtmp As String = ""
        Dim intcrt, intupd As Integer, iret As String
        Dim strsavd As String, strsavu As String
        Dim iRow As UltraGridRow
        Dim ipar As Integer
        Try

            mycn.Open()
            mySQL = ""
            If strstat = "D" Then
                mySQL = "DELETE FROM mu_sis WHERE `branch`=@bra and `trdate`=@tgl"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@bra", NorneMexMod.strgbra)
                myCommand.Parameters.AddWithValue("@tgl", strtgl)
                myCommand.ExecuteNonQuery()
            Else
                ' One command carries all statements; the four shared parameters are added once
                ' and reused by every row's statement.
                myCommand = New MySqlCommand()
                myCommand.Parameters.AddWithValue("@usr", NorneMexMod.strusr)
                myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                myCommand.Parameters.AddWithValue("@bra", NorneMexMod.strgbra)
                myCommand.Parameters.AddWithValue("@tgl", strtgl)

                intupd = 0
                intcrt = 0
                strsavd = ""
                strsavu = ""
                ' Parameter suffixes advance only for rows with a non-blank nik, and every such
                ' row gets its six parameters even if it is neither new nor changed. E.g. rows A
                ' new, B changed, C untouched get suffixes 1, 2, 3, and only @nik1 and @nik2 are
                ' referenced.
                For Each iRow In GrdAbsen.Rows
                    iret = iRow.Cells(1).Value.ToString.Trim
                    intcrt = iRow.Cells(7).Value
                    intupd = iRow.Cells(8).Value
                    If iret.Trim <> "" Then
                        mySQL = ""
                        ipar = ipar + 1
                        myCommand.Parameters.AddWithValue("@nik" & ipar, iret)
                        myCommand.Parameters.AddWithValue("@sls" & ipar, iRow.Cells(9).Text)
                        myCommand.Parameters.AddWithValue("@ov" & ipar, iRow.Cells(3).Value)
                        myCommand.Parameters.AddWithValue("@crc" & ipar, iRow.Cells(4).Value)
                        myCommand.Parameters.AddWithValue("@fs" & ipar, iRow.Cells(5).Value)
                        myCommand.Parameters.AddWithValue("@si" & ipar, iRow.Cells(6).Value)
                        ' New rows become extra tuples of one multi-row VALUES list, recording the
                        ' user in user_edit/grpe.
                        If intcrt = 1 Then
                            If strsavd = "" Then
                                strsavd = " VALUES(@usr,@grp,@bra,@tgl,@nik" & ipar & ",@sls" & ipar & ",@ov" & ipar & ",@crc" & ipar & ",@fs" & ipar & ",@si" & ipar & ") "
                            Else : strsavd = strsavd & " ,(@usr,@grp,@bra,@tgl,@nik" & ipar & ",@sls" & ipar & ",@ov" & ipar & ",@crc" & ipar & ",@fs" & ipar & ",@si" & ipar & ") "

                            End If
                        Else
                            ' A changed row that was already saved gets its own UPDATE keyed by
                            ' branch, date, nik and sales code, recording the user in
                            ' user_update/grpu.
                            If intupd = 1 Then
                                mySQL = "`user_update`=@usr,`grpu`=@grp,`visit`=@ov" & ipar & _
                                            ",`crc`=@crc" & ipar & _
                                            ",`survey`=@fs" & ipar & _
                                            ",`sell`=@si" & ipar

                                mySQL = "UPDATE `mu_sis` SET " & mySQL & " WHERE `branch`=@bra and `trdate`=@tgl and `nik`=@nik" & ipar & " and cd_sls=@sls" & ipar & ";"
                                If strsavu = "" Then
                                    strsavu = mySQL
                                Else
                                    strsavu = strsavu & mySQL
                                End If

                            End If
                        End If
                    End If
                Next
                ' The INSERT prefix is added only when at least one tuple exists.
                If strsavd <> "" Then strsavd = "INSERT INTO `mu_sis`(`user_edit`,`grpe`,`branch`,trdate,`nik`,cd_sls,`visit`,`crc`,`survey`,`sell`) " + strsavd + "; "
                If strsavu <> "" Or strsavd <> "" Then
                    ' UPDATEs come first and the INSERT last, all sent in one ExecuteNonQuery;
                    ' nothing runs when no row is new or changed, though the success message still
                    ' appears.
                    strsavd = strsavu & vbCrLf & strsavd
                    myCommand.CommandText = strsavd
                    myCommand.Connection = mycn
                    myCommand.ExecuteNonQuery()
                End If
            End If
            Dim istr As String = ""

            If strstat = "D" Then
                MessageBox.Show("Data SIS Tgl " & DTPTgl.Value.Date & " telah dihapus ")
            Else
                MessageBox.Show("Data SIS Tgl " & DTPTgl.Value.Date & " telah disimpan ")
            End If

        Catch Ex As Exception
            MessageBox.Show("Error code: " & Ex.Message)
        End Try


        mycn.Close()
        Me.Cursor = Cursors.Default
        ' Runs even after an error, so unsaved edits are discarded from the grid.
        PClear()

    End Sub
    ''' <summary>
    ''' Picking a date reloads that day's saved data, but only for users with create or edit rights.
    ''' </summary>
    Private Sub DTPTgl_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTPTgl.ValueChanged
        If intEdit = 1 Or intCreate = 1 Then
            PTampil()
        End If
    End Sub

    ''' <summary>
    ''' Generating the full salesperson list also needs create or edit rights.
    ''' </summary>
    Private Sub BtnGen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGen.Click

        If intEdit = 1 Or intCreate = 1 Then
            PGenAtt()
        End If

    End Sub

    ''' <summary>
    ''' Odd-indexed rows get a thistle-to-white background for banding; even rows keep the default
    ''' look.
    ''' </summary>
    Private Sub GrdAbsen_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GrdAbsen.InitializeRow
        If e.Row.Index Mod 2 = 1 Then
            With e.Row
                .CellAppearance.BackColor = Color.Thistle
                .CellAppearance.BackColor2 = Color.White
                .CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End With
        End If
    End Sub
End Class
