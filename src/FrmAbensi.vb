' Keeps one day's attendance rows in the absensi table for the user's branch, optionally narrowed
' to one department and one NIK. PTampil loads the rows into DtAbsen, which backs GrdAbsen, and
' BtnGen can first create them through a stored procedure. A grid edit sets the flag in cell 7 of
' the row and enables the Save tool. phitung1 checks the four-digit in and out times and sets the
' status letter. PSaved either writes the flagged rows back or deletes the whole day, and then
' PClear reloads. Several steps share form-level state: the connection mycn, OldStrdst, where
' "006" blocks edits and deletes, and the rights flags in NorneMexMod that are read after
' F_frmrights.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win
Imports System.Data.Common
Imports Infragistics.Win.UltraWinToolbars



Public Class FrmAbensi
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Dim boobaru As Boolean
    ''' <summary>
    ''' Shared connection. Load points it at the main database and each PTampil points it at the
    ''' personalia database, and PSaved then opens whichever database the last PTampil left it on.
    ''' </summary>
    Dim mycn As New MySqlConnection
    ''' <summary>
    ''' OldStrdst is reset before each load and afterwards holds the dst of the last row read. A
    ''' value of "006" disables grid edits, row deletion and the delete-day tool.
    ''' </summary>
    Dim mySQL, strpes, strformcode As String, OldStrdst As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Lookup tables filled in Load. Column 0 holds the name and column 1 the code, and the
    ''' department table feeds CboDep.
    ''' </summary>
    Dim DtBra As New DataTable
    Dim DtDep As New DataTable


    ''' <summary>
    ''' Rights are read again each time the form gets focus. The delete-day tool is switched off
    ''' until the next load turns it back on, print follows the preview and print flags, and the
    ''' Save tool keeps its current state.
    ''' </summary>
    Private Sub FrmAbensi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        Call EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "paea")
        TBarM.Tools(2).SharedProps.Enabled = False
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
    End Sub

    Private Sub FrmAbensi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "paea")
        ' Save and delete-day start disabled. CellChange, ClickCellButton and PTampil are what
        ' turn them on.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
        Dim dc As New DataColumn, dc1 As New DataColumn, dc2 As New DataColumn, dc3 As New DataColumn

        dc.Caption = "Kode" : dc1.Caption = "Nama"
        dc2.Caption = "Kode" : dc3.Caption = "Nama"
        ' The name column is added before the code column, so column 0 is the name and column 1
        ' the code. PTampil and PSaved read the department code from cell 1 of CboDep.
        DtBra.Columns.Add(dc1)
        DtBra.Columns.Add(dc)
        DtDep.Columns.Add(dc3)
        DtDep.Columns.Add(dc2)

        TTips.SetToolTip(DTPTgl, "Pilih Tanggal yang akan di input absensinya")
        TTips.SetToolTip(CboDep, "Pilih Departemen yang akan di input absensinya, jika dikosongkan maka data ditampilkan percabang")
        TTips.SetToolTip(TBoxNik, "Pilih NIK yang akan di input absensinya, data hanya memunculkan 1 baris NIK yang dimasukkan")

        With DtAbsen
            Dim PrimaryKeyColumns(1) As DataColumn
            PrimaryKeyColumns(0) = .Columns.Item("nik")
            .PrimaryKey = PrimaryKeyColumns
        End With
        Dim cls As New ObteNiaTra

        ' Lookup lists come from the main database, while every attendance query uses the
        ' personalia database.
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Try
            mycn.Open()
            mySQL = "select name, code from master_branch where `branch`=?branch order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            ' Only branches whose branch field matches the user's branch are listed.
            myCommand.Parameters.AddWithValue("?branch", NorneMexMod.strgbra)
            Dim myReader As MySqlDataReader = myCommand.ExecuteReader()

            Dim strcode, strname As String
            While myReader.Read
                ' A NULL name or code is stored as an empty string instead of DBNull.
                strcode = IIf(IsDBNull(myReader.Item("code")) = True, "", myReader.Item("code"))
                strname = IIf(IsDBNull(myReader.Item("name")) = True, "", myReader.Item("name"))
                Dim row As DataRow = DtBra.NewRow()
                row(0) = strname
                row(1) = strcode
                DtBra.Rows.Add(row)

            End While
            ' The first reader must be closed before the next command runs, because the same
            ' connection is reused for it.
            myReader.Close()

            mySQL = "select name, code from master_department order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            myReader = myCommand.ExecuteReader()

            While myReader.Read
                strcode = IIf(IsDBNull(myReader.Item("code")) = True, "", myReader.Item("code"))
                strname = IIf(IsDBNull(myReader.Item("name")) = True, "", myReader.Item("name"))
                Dim row As DataRow = DtDep.NewRow()
                row(0) = strname
                row(1) = strcode
                DtDep.Rows.Add(row)

            End While
            myReader.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)

        End Try

        ' Runs outside the Try, so the connection is closed and the combo is bound even when a
        ' query failed part way.
        mycn.Close()
        CboDep.DataSource = DtDep
        CboDep.DisplayLayout.Bands(0).Columns(0).Width = 200
        CboDep.DisplayLayout.Bands(0).Columns(1).Width = 60

        ErrProv.Clear()

    End Sub

    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        Select Case e.Tool.Index
            Case 0
                PClear()
            Case 1
                ' An empty status makes PSaved validate the grid and update only the flagged rows.
                PSaved("")
            Case 2
                ' "D" makes PSaved skip validation and delete the day's rows instead of updating
                ' them.
                PSaved("D")
            Case 3
                Dim FrmPrint As New FrmAbsensiPrint
                Dim ParentMDI As FrmMain = Me.MdiParent
                ' The print form receives the print right and opens under the same MDI parent as
                ' this form.
                FrmPrint.intfprint = NorneMexMod.intPrint
                FrmPrint.MdiParent = ParentMDI
                FrmPrint.Show()

            Case 4
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Runs sp_gen_absensi with the current user, group, branch, the picked date and strnik. An
    ''' empty strnik is passed as is. Any failure is shown in a message box before the caller
    ''' reloads.
    ''' </summary>
    Sub PGenAtt(ByVal strnik As String)
        Dim mycomm As New MySqlCommand
        Dim mycon As New MySqlConnection
        ' Uses a local connection to the personalia database, so the form-level mycn is left as it
        ' was.
        mycon = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)

        Try
            mycon.Open()
            mycomm.Connection = mycon
            mycomm.CommandText = "sp_gen_absensi"
            mycomm.CommandType = CommandType.StoredProcedure

            mycomm.Parameters.AddWithValue("?strusr", NorneMexMod.strusr)
            mycomm.Parameters("?strusr").Direction = ParameterDirection.Input
            mycomm.Parameters.AddWithValue("?strgrp", NorneMexMod.strgrp)
            mycomm.Parameters("?strgrp").Direction = ParameterDirection.Input
            mycomm.Parameters.AddWithValue("?strbranch", NorneMexMod.strgbra)
            mycomm.Parameters("?strbranch").Direction = ParameterDirection.Input
            ' Only the date part of the picker is sent; the time of day is dropped.
            mycomm.Parameters.AddWithValue("?dtdate", DTPTgl.Value.Date)
            mycomm.Parameters("?dtdate").Direction = ParameterDirection.Input
            mycomm.Parameters.AddWithValue("?strnik", strnik)
            mycomm.Parameters("?strnik").Direction = ParameterDirection.Input

            mycomm.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try

        mycon.Close()

    End Sub

    ''' <summary>
    ''' Reloads DtAbsen for the picked date and the user's branch and recomputes the delete-day
    ''' tool. For example, NIK "123" with no department adds only the nik filter, so the command
    ''' carries three parameters: branch, trdate and nik.
    ''' </summary>
    Sub PTampil()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        Me.Cursor = Cursors.WaitCursor
        Dim strtgl As String, strdep As String, strnik As String

        ' trdate is compared as yyyyMMdd text, the same form that PSaved and the row delete use.
        strtgl = DTPTgl.Value.ToString("yyyyMMdd")

        strdep = ""
        strnik = TBoxNik.Text.Trim

        ' The department code comes from cell 1 of the combo's active row. If no row is active the
        ' exception is swallowed and no department filter is applied.
        If CboDep.Text <> "" Then
            Try
                strdep = CboDep.ActiveRow.Cells(1).Text
            Catch ex As Exception

            End Try
        End If

        ' This repoints the shared mycn, which PSaved later opens without setting it again.
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)

        mySQL = "select distinct a.`cd_dep`,a.`nik`,b.`namek`,a.`jam_msk`,a.`jam_klr`,a.`ojam_msk`,a.`ojam_klr`,a.`status`,a.`dst`,a.`hr_libur`,a.remarks" & _
                " from `absensi` a, `apk_pribadi` b where a.`branch`=b.`branch` and a.`nik`=b.`nik` and a.`branch`=?branch" & _
                " and a.`trdate`=?trdate"
        ' Each filter clause and its parameter are added under the same condition, so the SQL text
        ' and the parameter list always match.
        If strnik <> "" Then
            mySQL = mySQL & " and a.`nik`=?nik"
        End If
        If strdep <> "" Then
            mySQL = mySQL & " and a.`cd_dep`=?dep"
        End If

        Dim strstat, strnama, strmsk, strklr, stromsk, stroklr As String
        ' lnr starts at 0 on each call, so rows are numbered 1, 2, 3 in the order they are read.
        Dim lnr As Integer, intlibur As Integer


        OldStrdst = ""

        Dim intada As Boolean = False

        Try
            ' The rows are cleared inside the Try, so a failed query leaves the grid empty.
            DtAbsen.Rows.Clear()
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("?branch", NorneMexMod.strgbra)
            myCommand.Parameters.AddWithValue("?trdate", strtgl)
            If strnik <> "" Then
                myCommand.Parameters.AddWithValue("?nik", strnik)
            End If
            If strdep <> "" Then
                myCommand.Parameters.AddWithValue("?dep", strdep)
            End If
            Dim myReader As MySqlDataReader = myCommand.ExecuteReader()
            Dim prnam As String
            While myReader.Read
                intada = True
                boobaru = False
                OldStrdst = "006"
                intlibur = 0
                prnam = IIf(IsDBNull(myReader.Item("nik")) = True, "", myReader.Item("nik"))
                strnama = IIf(IsDBNull(myReader.Item("namek")) = True, "", myReader.Item("namek"))
                strmsk = IIf(IsDBNull(myReader.Item("jam_msk")) = True, "", myReader.Item("jam_msk"))
                strklr = IIf(IsDBNull(myReader.Item("jam_klr")) = True, "", myReader.Item("jam_klr"))
                stromsk = IIf(IsDBNull(myReader.Item("ojam_msk")) = True, "", myReader.Item("ojam_msk"))
                stroklr = IIf(IsDBNull(myReader.Item("ojam_klr")) = True, "", myReader.Item("ojam_klr"))
                strstat = IIf(IsDBNull(myReader.Item("status")) = True, "", myReader.Item("status"))
                ' This overwrites the "006" set above. Only the last row's dst outlasts the loop,
                ' and a NULL dst gives "".
                OldStrdst = IIf(IsDBNull(myReader.Item("dst")) = True, "", myReader.Item("dst"))
                intlibur = IIf(IsDBNull(myReader.Item("hr_libur")) = True, 0, myReader.Item("hr_libur"))

                lnr = lnr + 1
                Dim row As DataRow = DtAbsen.NewRow()

                row(0) = lnr
                ' Left-pads the NIK to 10 characters, so "123" becomes seven spaces followed by
                ' "123". A longer NIK keeps only its last 10 characters, and Save and row delete
                ' trim the padding off again.
                row(1) = Microsoft.VisualBasic.Right(Space(10) & prnam, 10)

                row(2) = strnama
                row(3) = strmsk
                row(4) = strklr
                row(5) = strstat
                ' Cells 8 and 9 hold ojam_msk and ojam_klr. phitung1 compares the entered times
                ' against cell 8, and the two text boxes show both cells.
                row(8) = stromsk
                row(9) = stroklr
                row(10) = NorneMexMod.strgbra
                row(11) = IIf(IsDBNull(myReader.Item("cd_dep")) = True, "", myReader.Item("cd_dep"))
                row(12) = intlibur
                row(13) = IIf(IsDBNull(myReader.Item("remarks")) = True, "", myReader.Item("remarks"))
                DtAbsen.Rows.Add(row)

            End While
            myReader.Close()

        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try

        mycn.Close()
        ' Delete-day is enabled only when rows were loaded, the last row's dst is not "006", and
        ' the user has the delete right.
        If intada = True Then
            If OldStrdst <> "006" And NorneMexMod.intDelete = 1 Then
                TBarM.Tools(2).SharedProps.Enabled = True

            End If

        End If
        ' u counts from 1, so the 1st, 3rd and 5th rows get the thistle back colour.
        Dim row1 As Infragistics.Win.UltraWinGrid.UltraGridRow, u As Integer
        For Each row1 In GrdAbsen.Rows
            u = u + 1
            If (u Mod 2) = 1 Then
                row1.CellAppearance.BackColor = Color.Thistle
                row1.CellAppearance.BackColor2 = Color.White
                row1.CellAppearance.BackGradientStyle = 0
            End If
        Next
        Me.Cursor = Cursors.Default

    End Sub


    ''' <summary>
    ''' Resets the filters to now, no department and no NIK, then reloads the whole branch. Setting
    ''' DTPTgl can itself fire DTPTgl_ValueChanged, which may reload once before the explicit
    ''' PTampil.
    ''' </summary>
    Sub PClear()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()

        DTPTgl.Value = Now
        CboDep.Text = ""
        TBoxNik.Text = ""
        DtAbsen.Rows.Clear()

        DTPTgl.Focus()
        PTampil()

    End Sub


    Private Sub GrdAbsen_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GrdAbsen.BeforeRowsDeleted
        ' The grid's own prompt is suppressed and replaced by the Yes/No box below.
        e.DisplayPromptMsg = False
        ' Deletion is refused outright without the delete right or while OldStrdst is "006".
        If NorneMexMod.intDelete = 0 Or OldStrdst = "006" Then
            e.Cancel = True
            Exit Sub
        End If
        Dim response As DialogResult
        ' The prompt shows cell 0, the row number, of the active row, even when several rows are
        ' selected.
        response = MessageBox.Show("Hapus baris " & Me.GrdAbsen.ActiveRow.Cells.Item(0).Value & ", Lanjut ?", "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If response = DialogResult.No Then
            e.Cancel = True
            Exit Sub
        End If
        Dim mycn As New MySqlConnection
        Dim strtgl As String = DTPTgl.Value.ToString("yyyyMMdd")
        ' Each deleted row's record is deleted in the database at once, before any Save. The
        ' padding added in PTampil is trimmed off.
        Dim strnik As String

        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
        Try
            mycn.Open()
            ' A failure stops the loop and cancels the grid delete, but rows already deleted in
            ' the database stay deleted.
            For Each delRow As Infragistics.Win.UltraWinGrid.UltraGridRow In e.Rows
            strnik = (delRow.Cells.Item(1).Value).ToString.Trim
            mySQL = "DELETE FROM `absensi` WHERE `branch`=?branch and `trdate`=?trdate and `nik`=?nik"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("?branch", NorneMexMod.strgbra)
            myCommand.Parameters.AddWithValue("?trdate", strtgl)
            myCommand.Parameters.AddWithValue("?nik", strnik)
            myCommand.ExecuteNonQuery()
            Next
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
            e.Cancel = True
        End Try

        mycn.Close()
    End Sub

    ''' <summary>
    ''' Copies cells 8 and 9 of the newly active row into TBoxIn1 and TBoxOut1, which
    ''' ClickCellButton uses as fill values. Errors such as no active row are ignored.
    ''' </summary>
    Private Sub GrdAbsen_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdAbsen.AfterRowActivate

        Try
            If IsNothing(GrdAbsen.Rows) Then
                Exit Sub
            End If

            TBoxIn1.Text = GrdAbsen.ActiveRow.Cells(8).Text
            TBoxOut1.Text = GrdAbsen.ActiveRow.Cells(9).Text
        Catch ex As Exception

        End Try

    End Sub

    Private Sub GrdAbsen_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdAbsen.CellChange
        ' Only real edits count; a cell that was entered but not changed does nothing.
        If e.Cell.DataChanged = False Then
            Exit Sub
        End If
        ' With the create or edit right and no "006" block, cell 7 is set to 1, which is the flag
        ' PSaved uses to pick the rows it updates.
        If (NorneMexMod.intCreate = 1 Or NorneMexMod.intEdit = 1) And OldStrdst <> "006" Then
            GrdAbsen.ActiveRow.Cells(7).Value = 1
            TBarM.Tools(1).SharedProps.Enabled = True
        End If
        ' Editing in1 or libur reruns the in-time check, and editing out1 reruns the out-time
        ' check.
        Select Case e.Cell.Column.Key.ToLower
            Case "in1", "libur"
                Call phitung1("in")
            Case "out1"
                Call phitung1("out")
        End Select

    End Sub

    ''' <summary>
    ''' The cell button toggles both times of the active row. An empty in or out is filled from
    ''' TBoxIn1 or TBoxOut1 and a filled one is cleared, then the status is recomputed through the
    ''' in check.
    ''' </summary>
    Private Sub GrdAbsen_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdAbsen.ClickCellButton
        Try
            If DtAbsen.Rows.Count <= 0 Then
                Exit Sub
            End If
            If (NorneMexMod.intCreate = 1 Or NorneMexMod.intEdit = 1) And OldStrdst <> "006" Then
                GrdAbsen.ActiveRow.Cells(7).Value = 1
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
            If GrdAbsen.ActiveRow.Cells.Item(3).Value = "" Then
                GrdAbsen.ActiveRow.Cells(3).Value = Me.TBoxIn1.Text
            Else
                GrdAbsen.ActiveRow.Cells(3).Value = ""
            End If
            If GrdAbsen.ActiveRow.Cells.Item(4).Value = "" Then
                GrdAbsen.ActiveRow.Cells(4).Value = Me.TBoxOut1.Text
            Else
                GrdAbsen.ActiveRow.Cells(4).Value = ""
            End If
            Call phitung1("in")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GrdAbsen_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdAbsen.KeyUp
        ' Delete and Backspace are left to the grid, and nothing happens without an active cell.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(Me.GrdAbsen.ActiveCell) Then Exit Sub
        Select Case e.KeyCode

            ' Return or Right moves from no, nik or nama to the in cell (3), from in to out (4),
            ' and from out to remarks (13). From keterangan it moves to the next row's in cell. F2
            ' puts the new cell into edit mode.
            Case Keys.Return, Keys.Right
                Dim strcol1 As String = Me.GrdAbsen.ActiveCell.Column.ToString.ToLower
                If strcol1 = "no" Then
                    Me.GrdAbsen.ActiveRow.Cells(3).Activate()
                    SendKeys.Send("{F2}")
                ElseIf strcol1 = "nik" Then
                    Me.GrdAbsen.ActiveRow.Cells(3).Activate()
                    SendKeys.Send("{F2}")
                ElseIf strcol1 = "nama" Then
                    Me.GrdAbsen.ActiveRow.Cells(3).Activate()
                    SendKeys.Send("{F2}")
                ElseIf strcol1 = "in1" Then
                    Me.GrdAbsen.ActiveRow.Cells(4).Activate()
                    SendKeys.Send("{F2}")
                ElseIf strcol1 = "out1" Then
                    Me.GrdAbsen.ActiveRow.Cells(13).Activate()
                    SendKeys.Send("{F2}")
                ElseIf strcol1 = "keterangan" Then
                    Dim k As Integer
                    k = Me.GrdAbsen.ActiveCell.Column.Index
                    If Me.GrdAbsen.ActiveRow.Index < Me.GrdAbsen.Rows.Count - 1 Then
                        Me.GrdAbsen.Rows.Item(Me.GrdAbsen.ActiveRow.Index + 1).Activate()
                        Me.GrdAbsen.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                        SendKeys.Send("{F2}")
                        SendKeys.Send("{F2}")
                    End If


                End If



            ' Down keeps the column index and moves to the next row, but not past the last row.
            Case Keys.Down

                Dim i As Integer
                i = Me.GrdAbsen.ActiveCell.Column.Index
                If Me.GrdAbsen.ActiveRow.Index < Me.GrdAbsen.Rows.Count - 1 Then
                    Me.GrdAbsen.Rows.Item(Me.GrdAbsen.ActiveRow.Index + 1).Activate()
                    Me.GrdAbsen.ActiveRow.Cells(i).Activate()
                    SendKeys.Send("{F2}")
                End If

            ' Up keeps the column index and moves to the previous row, but not above the first
            ' row.
            Case Keys.Up

                Dim k As Integer
                k = Me.GrdAbsen.ActiveCell.Column.Index
                If Me.GrdAbsen.ActiveRow.Index > 0 Then
                    Me.GrdAbsen.Rows.Item(Me.GrdAbsen.ActiveRow.Index - 1).Activate()
                    Me.GrdAbsen.ActiveRow.Cells(k).Activate()
                    SendKeys.Send("{F2}")
                End If

            ' Left from no goes to the in cell of the previous row; from nik, nama or in it goes
            ' to no; from out it goes to in; and from status it goes to out.
            Case Keys.Left
                Dim strcol As String = Me.GrdAbsen.ActiveCell.Column.ToString.ToLower
                If strcol = "no" Then
                    If Me.GrdAbsen.ActiveRow.Index > 0 Then
                        Me.GrdAbsen.Rows.Item(Me.GrdAbsen.ActiveRow.Index - 1).Activate()
                        Me.GrdAbsen.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")

                    End If
                ElseIf strcol = "nik" Then
                    Me.GrdAbsen.ActiveRow.Cells(0).Activate()
                    SendKeys.Send("{F2}")
                ElseIf strcol = "nama" Then
                    Me.GrdAbsen.ActiveRow.Cells(0).Activate()
                    SendKeys.Send("{F2}")
                ElseIf strcol = "in1" Then
                    Me.GrdAbsen.ActiveRow.Cells(0).Activate()
                    SendKeys.Send("{F2}")
                ElseIf strcol = "out1" Then
                    Me.GrdAbsen.ActiveRow.Cells(3).Activate()
                    SendKeys.Send("{F2}")
                ElseIf strcol = "status" Then
                    Me.GrdAbsen.ActiveRow.Cells(4).Activate()
                    SendKeys.Send("{F2}")
                End If


        End Select
    End Sub

    ''' <summary>
    ''' Validates the active row's in (cell 3) or out (cell 4) time after committing the grid edit
    ''' with UpdateData. Times count only when they are exactly four characters, and a parse error,
    ''' such as an empty cell 8, is swallowed without changing the row.
    ''' </summary>
    Sub phitung1(ByVal strbaris As String)
        GrdAbsen.UpdateData()
        Try
            Select Case strbaris.ToLower
                Case "in"
                    ' With no in time but a value in cell 8, the status is set to "A".
                    If (GrdAbsen.ActiveRow.Cells.Item(3).Value).ToString.Trim = "" And GrdAbsen.ActiveRow.Cells.Item(8).Text.Trim <> "" Then
                        GrdAbsen.ActiveRow.Cells(5).Value = "A"
                    End If
                    ' Only a four-character in time is checked. A time such as "800" skips the
                    ' checks and is then rejected by PSaved.
                    If (GrdAbsen.ActiveRow.Cells.Item(3).Value).ToString.Length = 4 Then
                        ' Only values above 2400 are rejected; the minutes are not checked
                        ' separately.
                        If Integer.Parse(GrdAbsen.ActiveRow.Cells.Item(3).Value) > 2400 Then
                            MessageBox.Show("Salah Input Jam ") : Exit Sub
                        Else
                            ' The in time is compared with cell 8 as whole numbers. For example,
                            ' in "0815" against "0800" gives 815 > 800 and status "L", while in
                            ' "0755" clears the status.
                            If Integer.Parse(GrdAbsen.ActiveRow.Cells.Item(3).Value) > Integer.Parse(GrdAbsen.ActiveRow.Cells.Item(8).Text) Then
                                GrdAbsen.ActiveRow.Cells(5).Value = "L"
                            ElseIf Integer.Parse(GrdAbsen.ActiveRow.Cells.Item(3).Value) <= Integer.Parse(GrdAbsen.ActiveRow.Cells.Item(8).Text) Then
                                GrdAbsen.ActiveRow.Cells(5).Value = ""
                            End If
                            Exit Sub
                        End If

                    End If

                Case "out"
                    If (GrdAbsen.ActiveRow.Cells.Item(4).Value).ToString.Length = 4 Then
                        If Integer.Parse(GrdAbsen.ActiveRow.Cells.Item(4).Value) > 2400 Then
                            MessageBox.Show("Salah Input Jam ") : Exit Sub
                        Else
                            ' An out time earlier than the in time is replaced by the in time. For
                            ' example, in "0800" and out "0730" gives 800 > 730, so out becomes
                            ' "0800".
                            If Integer.Parse(GrdAbsen.ActiveRow.Cells.Item(3).Value) > Integer.Parse(GrdAbsen.ActiveRow.Cells.Item(4).Value) Then
                                GrdAbsen.ActiveRow.Cells(4).Value = GrdAbsen.ActiveRow.Cells.Item(3).Value
                                MessageBox.Show("Salah Input, Jam keluar tidak boleh lebih kecil dari jam masuk")
                            End If
                        End If
                    End If
            End Select
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Saves the grid or, when strstat is "D", deletes the day. In both cases it ends by calling
    ''' PClear, which reloads from the database.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim bolbatal As Boolean = False
        GrdAbsen.UpdateData()
        Dim cls As New ObteNiaTra

        If strstat <> "D" Then
            If DtAbsen.Rows.Count <= 0 Then
                MessageBox.Show("Tidak ada data ")
                bolbatal = True
            Else
                Dim bolba As Boolean = True, k, i As Integer
                k = 0
                ' bolba stays True only if no row has the edit flag in cell 7 set to 1.
                For i = 0 To GrdAbsen.Rows.Count - 1
                    If GrdAbsen.Rows.Item(i).Cells(7).Value = 1 Then
                        bolba = False : Exit For
                    End If
                Next
                ' A row's in and out must each be empty or exactly four characters. k holds the
                ' first failing row counting from 1, so in "800" on the third row gives k = 3.
                For i = 0 To GrdAbsen.Rows.Count - 1
                    ' x = "" = False is read as (x = "") = False, meaning the cell is not blank.
                    If ((GrdAbsen.Rows.Item(i).Cells(3).Value).ToString.Trim = "" = False And (GrdAbsen.Rows.Item(i).Cells(3).Value).ToString.Length <> 4) Or _
                        ((GrdAbsen.Rows.Item(i).Cells(4).Value).ToString.Trim = "" = False And (GrdAbsen.Rows.Item(i).Cells(4).Value).ToString.Length <> 4) Then
                        k = i + 1 : Exit For
                    End If
                Next
                ' Both messages can appear before the save is cancelled.
                If bolba = True Then
                    MessageBox.Show("Tidak ada data yang di edit", "Proses Simpan Dibatalkan")
                    bolbatal = True
                End If
                If k > 0 Then
                    MessageBox.Show("Baris ke " & CStr(k) & " Salah Input", "Proses Simpan Dibatalkan")
                    bolbatal = True
                End If
            End If
        End If

        If bolbatal = True Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If


        Dim strtgl As String, strdep As String, strnik As String
        Dim strbranch As String
        mySQL = ""
        strtgl = DTPTgl.Value.ToString("yyyyMMdd")

        strdep = ""
        If CboDep.Text <> "" Then
            Try
                strdep = CboDep.ActiveRow.Cells(1).Text
            Catch ex As Exception

            End Try
        End If

        Try
            ' Opens the form-level mycn as the last PTampil left it.
            mycn.Open()
            mySQL = ""

            If strstat = "D" Then
                ' Removes every absensi row for the branch and date, narrowed only by department.
                ' The NIK box is ignored here, and no further confirmation is asked.
                mySQL = "DELETE FROM absensi WHERE `branch`=?branch and `trdate`=?trdate"
                If strdep <> "" Then
                    mySQL = mySQL & " AND `cd_dep`=?dep"
                End If

                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("?branch", NorneMexMod.strgbra)
                myCommand.Parameters.AddWithValue("?trdate", strtgl)
                If strdep <> "" Then
                    myCommand.Parameters.AddWithValue("?dep", strdep)
                End If
                myCommand.ExecuteNonQuery()
            Else
                Dim musi As Integer, intcek As Integer = 0, row As Infragistics.Win.UltraWinGrid.UltraGridRow

                Dim strmsk, strklr, stromsk, stroklr, strstatus As String


                ' Only rows with the edit flag set and a non-blank NIK are written, and the NIK is
                ' trimmed of its display padding first.
                For Each row In GrdAbsen.Rows
                    strnik = (row.Cells(1).Value).ToString.Trim
                    strmsk = IIf(IsDBNull(row.Cells(3).Value) = True, "", row.Cells(3).Value)
                    strklr = IIf(IsDBNull(row.Cells(4).Value) = True, "", row.Cells(4).Value)
                    stromsk = IIf(IsDBNull(row.Cells(8).Value) = True, "", row.Cells(8).Value)
                    stroklr = IIf(IsDBNull(row.Cells(9).Value) = True, "", row.Cells(9).Value)
                    musi = IIf(IsDBNull(row.Cells(12).Value) = True, 0, row.Cells(12).Value)
                    strstatus = row.Cells(5).Value
                    strbranch = row.Cells(10).Text
                    strdep = row.Cells(11).Text
                    intcek = row.Cells(7).Value
                    If strnik.Trim <> "" Then
                        mySQL = ""
                        If intcek = 1 Then
                            mySQL = "`user_update`=?usr,`grpu`=?grp,`jam_msk`=?msk" & _
                                    ",`jam_klr`=?klr,`ojam_msk`=?omsk,`ojam_klr`=?oklr,`status`=" & _
                                    "?stat,`hr_libur`=?libur,remarks=?remarks"
                            ' Rows are matched on the user's branch, the picked date and the NIK.
                            ' Each update also stamps the current user and group.
                            mySQL = "UPDATE `absensi` SET " & mySQL & " WHERE `branch`=?branch and `trdate`=?trdate and `nik`=?nik"

                        End If
                        If mySQL <> "" Then
                            myCommand = New MySqlCommand(mySQL, mycn)
                            myCommand.Parameters.AddWithValue("?usr", NorneMexMod.strusr)
                            myCommand.Parameters.AddWithValue("?grp", NorneMexMod.strgrp)
                            myCommand.Parameters.AddWithValue("?msk", strmsk)
                            myCommand.Parameters.AddWithValue("?klr", strklr)
                            myCommand.Parameters.AddWithValue("?omsk", stromsk)
                            myCommand.Parameters.AddWithValue("?oklr", stroklr)
                            myCommand.Parameters.AddWithValue("?stat", strstatus)
                            myCommand.Parameters.AddWithValue("?libur", musi)
                            myCommand.Parameters.AddWithValue("?remarks", row.Cells(13).Text)
                            myCommand.Parameters.AddWithValue("?branch", NorneMexMod.strgbra)
                            myCommand.Parameters.AddWithValue("?trdate", strtgl)
                            myCommand.Parameters.AddWithValue("?nik", strnik)
                            myCommand.ExecuteNonQuery()

                        End If

                    End If
                Next
            End If
            ' The success message comes only after the whole batch. Any exception jumps to the
            ' error message, and rows updated before it stay written because no transaction wraps
            ' them.
            Dim stredi As String = ""
            If strstat = "D" Then
                MessageBox.Show("Data Absensi Tgl " & DTPTgl.Value.Date & " Departemen " & CboDep.Text & " telah dihapus ")

            Else
                MessageBox.Show("Data Absensi Tgl " & DTPTgl.Value.Date & " Departemen " & CboDep.Text & " telah disimpan ")

            End If
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default


        ' The reload happens even after an error, so any grid edits that were not saved are
        ' discarded.
        Call PClear()

    End Sub
    Private Sub DTPTgl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl.KeyUp
        Select Case e.KeyCode
            ' Enter moves focus on to the department combo.
            Case Keys.Enter
                CboDep.Focus()
        End Select
    End Sub

    Private Sub DTPTgl_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPTgl.ValueChanged
        ' Changing the date reloads the grid only for users with the edit or create right.
        If NorneMexMod.intEdit = 1 Or NorneMexMod.intCreate = 1 Then
            Call PTampil()
        End If
    End Sub

    Private Sub CboDep_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboDep.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter reloads with the current department, then focus stays on the combo.
                PTampil()
                CboDep.Focus()
        End Select
    End Sub

    Private Sub CboDep_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboDep.RowSelected
        ' Picking a department reloads the grid at once, whatever the user's rights.
        Call PTampil()
    End Sub

    Private Sub TBoxNik_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNik.KeyUp
        If e.KeyCode = Keys.Enter Then
            ' Enter reloads the grid filtered to the typed NIK, or the whole branch when the box
            ' is blank.
            Call PTampil()

        End If
    End Sub

    Private Sub BtnGen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGen.Click
        ' Generation needs the edit or create right. It runs for the trimmed NIK, or for "" when
        ' the box is blank, and then reloads so the new rows show.
        If NorneMexMod.intEdit = 1 Or NorneMexMod.intCreate = 1 Then
            Dim strkey As String = TBoxNik.Text.Trim
            If strkey = "" Then
                PGenAtt("")
            Else
                PGenAtt(strkey)
            End If
            PTampil()

        End If
    End Sub

    Private Sub TBoxIn1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxIn1.KeyUp
        If e.KeyCode = Keys.Enter Then
            Try
                If IsNothing(GrdAbsen.Rows) Then
                    Exit Sub
                End If
                ' Colons are stripped before the value is stored in cell 8, so "08:00" becomes
                ' "0800", the four-digit form phitung1 compares against.
                GrdAbsen.ActiveRow.Cells(8).Value = TBoxIn1.Text.Replace(":", "")
            Catch ex As Exception

            End Try

        End If
    End Sub


    Private Sub TBoxOut1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxOut1.KeyUp
        If e.KeyCode = Keys.Enter Then
            Try
                If IsNothing(GrdAbsen.Rows) Then
                    Exit Sub
                End If
                ' Colons are stripped before the value is stored in cell 9, so "17:00" becomes
                ' "1700".
                GrdAbsen.ActiveRow.Cells(9).Value = TBoxOut1.Text.Replace(":", "")
            Catch ex As Exception

            End Try

        End If
    End Sub


End Class
