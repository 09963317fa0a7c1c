' Handles mouse, keyboard, edit and delete events for two editable grids on FrmAkj: grdsk, whose
' rows come from DtKeluarga, and GrdRef, whose rows come from DtReferensi. Clicking an empty grid
' seeds a first row, and the KeyUp handlers move the active cell in a fixed column order. They
' also append a numbered row when the user moves past the last row or the last column. Each
' appended row gets a flag set to 1 (column 7 in DtKeluarga, column 4 in DtReferensi).
' grdsk_CellChange and grdsk_BeforeRowsDeleted read this flag to tell these rows from rows with
' flag 0, which the delete handler removes from the apkk_sdrkdg table. Form-level values
' intCreate, intEdit, intDelete and OldStrdst decide whether edits are marked and whether deletes
' are allowed.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinGrid
Imports MySql.Data.MySqlClient

Partial Public Class FrmAkj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Seeds the first row when the user clicks an empty grid, so there is a row to type into; a
    ''' grid that already has rows is left to its default click behaviour.
    ''' </summary>
    Private Sub grdsk_MouseClick(sender As Object, e As MouseEventArgs) Handles grdsk.MouseClick
        If grdsk.Rows.Count = 0 Then
            Dim insRow As DataRow
            insRow = DtKeluarga.NewRow
            insRow(0) = 1   'nomor baris
            insRow(7) = 1   'tanda perubahan baris
            DtKeluarga.Rows.Add(insRow)
            ' Refresh makes the new DataTable row visible as grid row 0 before it is activated.
            grdsk.Refresh()
            'posisikan cursor pada baris & kolom pertama
            grdsk.Rows(0).Activate()
            ' Column 1 follows the row-number column 0.
            grdsk.ActiveRow.Cells(1).Activate()

            'Alternatif grid: ganti putih dengan warna lain jika count row ganjil
            If grdsk.Rows.Count Mod 2 = 1 Then
                ' After seeding an empty grid the count is 1, which is odd, so the seeded row is
                ' always tinted Khaki.
                grdsk.ActiveRow.CellAppearance.BackColor = Color.Khaki
                grdsk.ActiveRow.CellAppearance.BackColor2 = Color.White
                grdsk.ActiveRow.CellAppearance.BackGradientStyle = 0
            End If

            ' F2 is sent to the focused grid so the activated cell enters edit mode and typing can
            ' start at once.
            SendKeys.Send("{F2}")
        End If
    End Sub
    ''' <summary>
    ''' Same seeding as grdsk_MouseClick, but for GrdRef and DtReferensi, whose row flag sits in
    ''' column 4 instead of 7.
    ''' </summary>
    Private Sub GrdRef_MouseClick(sender As Object, e As MouseEventArgs) Handles GrdRef.MouseClick
        If GrdRef.Rows.Count = 0 Then
            Dim insRow As DataRow
            insRow = DtReferensi.NewRow
            insRow(0) = 1   'nomor baris
            insRow(4) = 1   'tanda perubahan baris
            DtReferensi.Rows.Add(insRow)
            GrdRef.Refresh()
            'posisikan cursor pada baris & kolom pertama
            GrdRef.Rows(0).Activate()
            GrdRef.ActiveRow.Cells(1).Activate()

            'Alternatif grid: ganti putih dengan warna lain jika count row ganjil
            If GrdRef.Rows.Count Mod 2 = 1 Then
                GrdRef.ActiveRow.CellAppearance.BackColor = Color.Khaki
                GrdRef.ActiveRow.CellAppearance.BackColor2 = Color.White
                GrdRef.ActiveRow.CellAppearance.BackGradientStyle = 0
            End If

            SendKeys.Send("{F2}")
        End If
    End Sub
    ''' <summary>
    ''' Drives keyboard navigation in grdsk after a key is released. Enter/Right and Left step along
    ''' a fixed column order, Up/Down move between rows in the same column, and moving past the last
    ''' row or last column appends a new row.
    ''' </summary>
    Private Sub grdsk_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdsk.KeyUp
        ' Delete, Backspace or a missing active cell skip navigation; the inner check seeds a
        ' first row only when nothing is active and the grid is empty.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(grdsk.ActiveCell) Then
            If IsNothing(grdsk.ActiveCell) And grdsk.Rows.Count = 0 Then
                Dim rowins As DataRow
                rowins = DtKeluarga.NewRow
                rowins.Item(0) = 1  'nomor baris
                rowins.Item(7) = 1  ' tanda perubahan baris
                DtKeluarga.Rows.Add(rowins)
                grdsk.Refresh()
                ' With an empty table the new row is at index 0, so Count - 1 selects it.
                grdsk.Rows(DtKeluarga.Rows.Count - 1).Activate()
                grdsk.ActiveRow.Cells(1).Activate()
                SendKeys.Send("{F2}")
            End If
        Else
            Select Case e.KeyCode
                Case Keys.Enter, Keys.Right
                    ' Cases match the lowercased string form of the active column, so they depend
                    ' on the column keys staying as written here.
                    Select Case grdsk.ActiveCell.Column.ToString.ToLower
                        Case "no"
                            grdsk.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        Case "nama"
                            grdsk.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}")
                        Case "jk"
                            grdsk.ActiveRow.Cells(3).Activate()
                            SendKeys.Send("{F2}")
                        Case "thnlhr"
                            grdsk.ActiveRow.Cells(4).Activate()
                            SendKeys.Send("{F2}")
                        Case "pendidikan"
                            grdsk.ActiveRow.Cells(5).Activate()
                            SendKeys.Send("{F2}")
                        Case "pekerjaan"
                            grdsk.ActiveRow.Cells(6).Activate()
                            SendKeys.Send("{F2}")
                        Case "jabatan"
                            grdsk.ActiveRow.Cells(6).Activate()
                            SendKeys.Send("{F2}")
                            Dim linecol As Integer = grdsk.ActiveCell.Column.Index
                            ' If a row exists below, move to its column 1; on the last row, append
                            ' a new one instead.
                            If grdsk.ActiveRow.Index < grdsk.Rows.Count - 1 Then
                                grdsk.Rows(grdsk.ActiveRow.Index + 1).Activate()
                                grdsk.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")

                                SendKeys.Send("{F2}")
                            ElseIf grdsk.ActiveRow.Index = grdsk.Rows.Count - 1 Then
                                Dim rowins As DataRow
                                rowins = DtKeluarga.NewRow
                                ' The new row number is the active row's number plus one, e.g. an
                                ' active row with No 3 gives a new row No 4; it is not recomputed
                                ' from the table.
                                rowins.Item(0) = grdsk.ActiveRow.Cells(0).Value + 1
                                ' Flag 1 marks the row as created here, which grdsk_CellChange and
                                ' grdsk_BeforeRowsDeleted read.
                                rowins.Item(7) = 1
                                DtKeluarga.Rows.Add(rowins)
                                grdsk.Refresh()
                                grdsk.Rows(DtKeluarga.Rows.Count - 1).Activate()
                                'Alternatif grid: ganti putih dengan warna lain jika count row ganjil
                                If grdsk.Rows.Count Mod 2 = 1 Then
                                    ' Tinted only when the new count is odd, e.g. the third row
                                    ' (count 3) turns Khaki while the fourth keeps the default
                                    ' colour.
                                    grdsk.ActiveRow.CellAppearance.BackColor = Color.Khaki
                                    grdsk.ActiveRow.CellAppearance.BackColor2 = Color.White
                                    grdsk.ActiveRow.CellAppearance.BackGradientStyle = 0
                                End If
                                grdsk.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                                SendKeys.Send("{F2}")
                            End If
                    End Select
                Case Keys.Down
                    ' The current column index is kept so the cursor stays in the same column on
                    ' the row below.
                    Dim linecol As Integer = grdsk.ActiveCell.Column.Index
                    ' Down on the last row appends a row instead of stopping, numbered from the
                    ' active row's value.
                    If grdsk.ActiveRow.Index = grdsk.Rows.Count - 1 Then
                        Dim rowins As DataRow
                        rowins = DtKeluarga.NewRow
                        rowins.Item(0) = grdsk.ActiveRow.Cells(0).Value + 1
                        rowins.Item(7) = 1
                        DtKeluarga.Rows.Add(rowins)
                        grdsk.Refresh()
                        grdsk.Rows(DtKeluarga.Rows.Count - 1).Activate()
                        grdsk.ActiveRow.Cells(linecol).Activate()
                        'Alternatif grid: ganti putih dengan warna lain jika count row ganjil
                        If grdsk.Rows.Count Mod 2 = 1 Then
                            grdsk.ActiveRow.CellAppearance.BackColor = Color.Khaki
                            grdsk.ActiveRow.CellAppearance.BackColor2 = Color.White
                            grdsk.ActiveRow.CellAppearance.BackGradientStyle = 0
                        End If
                        SendKeys.Send("{F2}")
                    ElseIf grdsk.ActiveRow.Index < grdsk.Rows.Count - 1 Then
                        grdsk.Rows(grdsk.ActiveRow.Index + 1).Activate()
                        grdsk.ActiveRow.Cells(linecol).Activate()
                        SendKeys.Send("{F2}")
                    End If
                Case Keys.Up
                    Dim LinCol As Integer = grdsk.ActiveCell.Column.Index
                    ' Up on row 0 does nothing.
                    If grdsk.ActiveRow.Index > 0 Then
                        grdsk.Rows(grdsk.ActiveRow.Index - 1).Activate()
                        grdsk.ActiveRow.Cells(LinCol).Activate()
                        SendKeys.Send("{F2}")
                    End If
                Case Keys.Left   ' col shifting
                    Select Case grdsk.ActiveCell.Column.ToString.ToLower
                        Case "no"
                            ' Left from the row-number column jumps to column 1 of the previous
                            ' row; on the first row it does nothing.
                            If grdsk.ActiveRow.Index > 0 Then
                                grdsk.Rows(grdsk.ActiveRow.Index - 1).Activate()
                                grdsk.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                                SendKeys.Send("{F2}")
                            End If
                        Case "nama"
                            grdsk.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        Case "jk"
                            grdsk.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}")
                        Case "thnlhr"
                            grdsk.ActiveRow.Cells(3).Activate()
                            SendKeys.Send("{F2}")
                        Case "pendidikan"
                            grdsk.ActiveRow.Cells(4).Activate()
                            SendKeys.Send("{F2}")
                        Case "pekerjaan"
                            grdsk.ActiveRow.Cells(5).Activate()
                            SendKeys.Send("{F2}")
                        Case "jabatan"
                            grdsk.ActiveRow.Cells(6).Activate()
                            SendKeys.Send("{F2}")
                    End Select

                Case Keys.F1

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Marks unsaved changes when a grdsk cell value changes: the active tabs of TabCtrl and
    ''' TabCtr3 turn red and toolbar tool 1 is enabled.
    ''' </summary>
    Private Sub grdsk_CellChange(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grdsk.CellChange
        If e.Cell.DataChanged = True Then
            ' Rows with flag 1 were created in this session, so the change is marked under create
            ' permission; other rows need edit permission.
            If grdsk.ActiveRow.Cells(7).Value = 1 Then
                ' Nothing is marked when OldStrdst is "006", matching the delete handler, which
                ' refuses deletes in that case.
                If intCreate = 1 And OldStrdst <> "006" Then
                    TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                    TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    TbarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then

                    TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                    TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                    ' Column 8 records that a stored row was edited; rows with flag 1 never get it
                    ' set here because they take the branch above.
                    grdsk.ActiveRow.Cells(8).Value = 1   ' keterangan = edit

                    TbarM.Tools(1).SharedProps.Enabled = True

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Replaces the grid's built-in delete prompt with its own, then deletes stored rows from
    ''' apkk_sdrkdg before the grid removes them.
    ''' </summary>
    Private Sub grdsk_BeforeRowsDeleted(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles grdsk.BeforeRowsDeleted
        Dim dlgdel As DialogResult
        Dim lin As Integer
        Dim nik As String

        ' Turning off the default prompt keeps the user from being asked twice.
        e.DisplayPromptMsg = False
        ' Deletes are blocked without delete permission or when OldStrdst is "006".
        If intDelete = 0 Or OldStrdst = "006" Then
            e.Cancel = True
            Exit Sub
        End If
        Dim nos As String = ""
        ' Builds the prompt from each row's number, e.g. rows 2 and 5 give "Hapus baris 2, 5,
        ' Lanjut ?".
        For Each selRow As UltraGridRow In e.Rows
            If nos <> "" Then nos &= ", "
            nos &= selRow.Cells(0).Value
        Next
        dlgdel = MessageBox.Show("Hapus baris " & nos & ", Lanjut ?", _
                                  "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If DialogResult.No = dlgdel Then
            e.Cancel = True
        Else
            For Each delRow As UltraGridRow In e.Rows
                ' Only rows whose flag is 0 are deleted from the database; flag-1 rows added in
                ' this session are only removed from the grid.
                If delRow.Cells(7).Value = 0 Then
                    Dim conn As MySqlConnection = New MySqlConnection
                    nik = TBoxNik.Text.Trim
                    ' Column 9 holds the stored line number. Together with the branch and the NIK
                    ' typed in TBoxNik, it identifies the database row.
                    lin = delRow.Cells(9).Value
                    conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
                    Try
                        conn.Open()
                        ' Parameters keep the branch, NIK and line values out of the SQL text; the
                        ' line is sent as a string.
                        mySQL = "DELETE FROM apkk_sdrkdg WHERE `branch`=@branch AND `nik`=@nik AND `line`=@line"
                        myCommand = New MySqlCommand(mySQL, conn)
                        myCommand.Parameters.AddWithValue("@branch", strgbra)
                        myCommand.Parameters.AddWithValue("@nik", nik)
                        myCommand.Parameters.AddWithValue("@line", CStr(lin))
                        myCommand.ExecuteNonQuery()

                    Catch ex As Exception
                        MessageBox.Show("Error Code " & ex.Message)
                        ' Cancelling stops the grid from removing any selected row, but deletes
                        ' already run for earlier rows in this loop stay in the database.
                        e.Cancel = True
                    End Try
                    conn.Close()
                    ' Stops after the first failure, so no further rows are deleted.
                    If e.Cancel Then Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same keyboard navigation as grdsk_KeyUp but for GrdRef, with the column order no, nama,
    ''' alamat, jabatan and the new-row flag in column 4 of DtReferensi.
    ''' </summary>
    Private Sub GrdRef_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdRef.KeyUp
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GrdRef.ActiveCell) Then
            If IsNothing(GrdRef.ActiveCell) And GrdRef.Rows.Count = 0 Then
                Dim rowins As DataRow
                rowins = DtReferensi.NewRow
                rowins.Item(0) = 1
                rowins.Item(4) = 1
                DtReferensi.Rows.Add(rowins)
                GrdRef.Refresh()
                GrdRef.Rows(DtReferensi.Rows.Count - 1).Activate()
                GrdRef.ActiveRow.Cells(1).Activate()
                SendKeys.Send("{F2}")
            End If
        Else
            Select Case e.KeyCode
                Case Keys.Enter, Keys.Right
                    Select Case GrdRef.ActiveCell.Column.ToString.ToLower
                        Case "no"
                            GrdRef.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        Case "nama"
                            GrdRef.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}")
                        Case "alamat"
                            GrdRef.ActiveRow.Cells(3).Activate()
                            SendKeys.Send("{F2}")
                        Case "jabatan"
                            GrdRef.ActiveRow.Cells(4).Activate()
                            SendKeys.Send("{F2}")
                            Dim linecol As Integer = GrdRef.ActiveCell.Column.Index
                            ' Enter or Right past jabatan moves to column 1 of the next row, or
                            ' appends a new row when on the last one.
                            If GrdRef.ActiveRow.Index < GrdRef.Rows.Count - 1 Then
                                GrdRef.Rows(GrdRef.ActiveRow.Index + 1).Activate()
                                GrdRef.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                                SendKeys.Send("{F2}")
                            ElseIf GrdRef.ActiveRow.Index = GrdRef.Rows.Count - 1 Then
                                Dim rowins As DataRow
                                rowins = DtReferensi.NewRow
                                ' The new row number is the active row's number plus one, as in
                                ' grdsk.
                                rowins.Item(0) = GrdRef.ActiveRow.Cells(0).Value + 1
                                rowins.Item(4) = 1
                                DtReferensi.Rows.Add(rowins)
                                GrdRef.Refresh()
                                GrdRef.Rows(DtReferensi.Rows.Count - 1).Activate()
                                'Alternatif grid: ganti putih dengan warna lain jika count row ganjil
                                If GrdRef.Rows.Count Mod 2 = 1 Then
                                    GrdRef.ActiveRow.CellAppearance.BackColor = Color.Khaki
                                    GrdRef.ActiveRow.CellAppearance.BackColor2 = Color.White
                                    GrdRef.ActiveRow.CellAppearance.BackGradientStyle = 0
                                End If
                                GrdRef.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                                SendKeys.Send("{F2}")
                            End If
                    End Select
                Case Keys.Down
                    Dim linecol As Integer = GrdRef.ActiveCell.Column.Index
                    ' Down on the last row appends a row to DtReferensi and keeps the same column.
                    If GrdRef.ActiveRow.Index = GrdRef.Rows.Count - 1 Then
                        Dim rowins As DataRow
                        rowins = DtReferensi.NewRow
                        rowins.Item(0) = GrdRef.ActiveRow.Cells(0).Value + 1
                        rowins.Item(4) = 1
                        DtReferensi.Rows.Add(rowins)
                        GrdRef.Refresh()
                        GrdRef.Rows(DtReferensi.Rows.Count - 1).Activate()
                        GrdRef.ActiveRow.Cells(linecol).Activate()
                        'Alternatif grid: ganti putih dengan warna lain jika count row ganjil
                        If GrdRef.Rows.Count Mod 2 = 1 Then
                            GrdRef.ActiveRow.CellAppearance.BackColor = Color.Khaki
                            GrdRef.ActiveRow.CellAppearance.BackColor2 = Color.White
                            GrdRef.ActiveRow.CellAppearance.BackGradientStyle = 0
                        End If
                        SendKeys.Send("{F2}")
                    ElseIf GrdRef.ActiveRow.Index < GrdRef.Rows.Count - 1 Then
                        GrdRef.Rows(GrdRef.ActiveRow.Index + 1).Activate()
                        GrdRef.ActiveRow.Cells(linecol).Activate()
                        SendKeys.Send("{F2}")
                    End If
                Case Keys.Up
                    Dim LinCol As Integer = GrdRef.ActiveCell.Column.Index
                    ' Up on the first row does nothing.
                    If GrdRef.ActiveRow.Index > 0 Then
                        GrdRef.Rows(GrdRef.ActiveRow.Index - 1).Activate()
                        GrdRef.ActiveRow.Cells(LinCol).Activate()
                        SendKeys.Send("{F2}")
                    End If
                Case Keys.Left   ' col shifting
                    Select Case GrdRef.ActiveCell.Column.ToString.ToLower
                        Case "no"
                            ' Left from no moves to column 1 of the row above, if there is one.
                            If GrdRef.ActiveRow.Index > 0 Then
                                GrdRef.Rows(GrdRef.ActiveRow.Index - 1).Activate()
                                GrdRef.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                                SendKeys.Send("{F2}")
                            End If
                        Case "nama"
                            GrdRef.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        Case "alamat"
                            GrdRef.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}")
                        Case "jabatan"
                            GrdRef.ActiveRow.Cells(3).Activate()
                            SendKeys.Send("{F2}")
                        Case "usaha"
                            GrdRef.ActiveRow.Cells(4).Activate()
                            SendKeys.Send("{F2}")
                    End Select

                Case Keys.F1

            End Select
        End If
    End Sub

End Class
