' Handles keyboard and mouse input for two editable Infragistics grids on the form: GrdIFormal,
' bound through DtIFormal, and Grdkeahilan, bound through DtKeahlian. The skill grid also gets
' change tracking and a database delete. The key handlers move the active cell to another column
' by its lowercased name, or to another row by index. When the user moves past the last row they
' append a new DataTable row, then queue F2 through SendKeys to open the newly active cell for
' editing. Every row seeded or appended here carries a flag of 1, in column 7 of DtIFormal or
' column 3 of DtKeahlian. In the skill grid, CellChange and BeforeRowsDeleted both read that flag
' to tell grid-only rows from stored ones. The permission values in NorneMexMod and the OldStrdst
' value gate edits and deletes.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Partial Public Class FrmAkj
    Inherits System.Windows.Forms.Form

    'Main Function Class and Variable

    Private Sub GrdIFormal_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GrdIFormal.KeyUp
        ' The Else branch below runs only when a cell is active and the key is neither Delete nor
        ' Backspace, so its ActiveCell reads never meet Nothing. This first branch acts only when
        ' the grid is also empty.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GrdIFormal.ActiveCell) Then
            If IsNothing(GrdIFormal.ActiveCell) And GrdIFormal.Rows.Count = 0 Then
                Dim dr As DataRow
                dr = DtIFormal.NewRow()
                ' Seed the first row with line number 1 in column 0 and the flag 1 in column 7.
                ' The row is then activated by its DtIFormal index, which relies on grid rows
                ' following DataTable row order.
                dr(0) = 1 'intlinekk
                dr(7) = 1
                DtIFormal.Rows.Add(dr)
                GrdIFormal.Refresh()
                GrdIFormal.Rows(DtIFormal.Rows.Count - 1).Activate()
                GrdIFormal.ActiveRow.Cells(1).Activate()
                ' SendKeys queues F2, and it is processed after this handler returns, so the
                ' keystroke reaches the newly activated cell and puts it into edit mode.
                SendKeys.Send("{F2}")
            End If
        Else
            ' Enter and Right step one column right by matching the lowercased column text. A
            ' column whose name is not listed leaves the active cell where it is.
            Select Case e.KeyCode
                Case Keys.Enter, Keys.Right
                    Dim namakolom As String = GrdIFormal.ActiveCell.Column.ToString.ToLower
                    If namakolom = "no" Then
                        GrdIFormal.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                    ElseIf namakolom = "pendidikan" Then
                        GrdIFormal.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                    ElseIf namakolom = "dari" Then
                        GrdIFormal.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    ElseIf namakolom = "sampai" Then
                        GrdIFormal.ActiveRow.Cells(4).Activate()
                        SendKeys.Send("{F2}")
                    ElseIf namakolom = "nama" Then
                        GrdIFormal.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                    ElseIf namakolom = "jurusan" Then
                        GrdIFormal.ActiveRow.Cells(6).Activate()
                        SendKeys.Send("{F2}")
                    ElseIf namakolom = "keterangan" Then
                        ' Keterangan is the last column. The cell stays at index 6, then the
                        ' cursor wraps to column 1 of the next row, or a new row is appended when
                        ' this is the last row.
                        GrdIFormal.ActiveRow.Cells(6).Activate()
                        SendKeys.Send("{F2}")
                        Dim activecolumn As Integer = GrdIFormal.ActiveCell.Column.Index
                        If GrdIFormal.ActiveRow.Index < GrdIFormal.Rows.Count - 1 Then
                            GrdIFormal.Rows(GrdIFormal.ActiveRow.Index + 1).Activate()
                            GrdIFormal.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")
                        ElseIf GrdIFormal.ActiveRow.Index = GrdIFormal.Rows.Count - 1 Then
                            Dim dr As DataRow
                            dr = DtIFormal.NewRow()
                            ' The new line number is the active row's column 0 value plus 1. For
                            ' example, a last row numbered 4 yields 5.
                            dr(0) = GrdIFormal.ActiveRow.Cells(0).Value + 1 'intline
                            dr(7) = 1
                            DtIFormal.Rows.Add(dr)
                            GrdIFormal.Refresh()
                            GrdIFormal.Rows(DtIFormal.Rows.Count - 1).Activate()
                            ' The count includes the row just added. Going from 2 rows to 3 gives
                            ' 3 Mod 2 = 1, so the third row gets the khaki-to-white tint, while a
                            ' fourth row keeps the default look.
                            If GrdIFormal.Rows.Count Mod 2 = 1 Then
                                GrdIFormal.ActiveRow.CellAppearance.BackColor = Color.Khaki
                                GrdIFormal.ActiveRow.CellAppearance.BackColor2 = Color.White
                                GrdIFormal.ActiveRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                            End If
                            GrdIFormal.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")
                        End If
                    End If
                ' Down keeps the same column index. On the last row it first appends a row
                ' numbered one above the current one; otherwise it just moves to the row below.
                Case Keys.Down
                    Dim namakolom As Integer = GrdIFormal.ActiveCell.Column.Index
                    If GrdIFormal.ActiveRow.Index = GrdIFormal.Rows.Count - 1 Then
                        Dim dr As DataRow
                        dr = DtIFormal.NewRow()
                        dr(0) = GrdIFormal.ActiveRow.Cells(0).Value + 1 'intline
                        dr(7) = 1
                        DtIFormal.Rows.Add(dr)
                        GrdIFormal.Refresh()
                        GrdIFormal.Rows(DtIFormal.Rows.Count - 1).Activate()
                        GrdIFormal.ActiveRow.Cells(namakolom).Activate()
                        If GrdIFormal.Rows.Count Mod 2 = 1 Then
                            GrdIFormal.ActiveRow.CellAppearance.BackColor = Color.Khaki
                            GrdIFormal.ActiveRow.CellAppearance.BackColor2 = Color.White
                            GrdIFormal.ActiveRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                        End If
                        SendKeys.Send("{F2}")
                    ElseIf GrdIFormal.ActiveRow.Index < GrdIFormal.Rows.Count - 1 Then
                        GrdIFormal.Rows(GrdIFormal.ActiveRow.Index + 1).Activate()
                        GrdIFormal.ActiveRow.Cells(namakolom).Activate()
                        SendKeys.Send("{F2}")
                    End If

                ' Up moves to the same column in the row above and does nothing on the first row.
                Case Keys.Up
                    Dim namakolom As Integer = GrdIFormal.ActiveCell.Column.Index
                    If GrdIFormal.ActiveRow.Index > 0 Then
                        GrdIFormal.Rows(GrdIFormal.ActiveRow.Index - 1).Activate()
                        GrdIFormal.ActiveRow.Cells(namakolom).Activate()
                        SendKeys.Send("{F2}")
                    End If
                ' Left steps one column back by name. From the no column it goes to column 1 of
                ' the previous row rather than that row's last column, and on the first row it
                ' does nothing.
                Case Keys.Left
                    Dim namakolom As String = GrdIFormal.ActiveCell.Column.ToString.ToLower
                    If namakolom = "no" Then
                        If GrdIFormal.ActiveRow.Index > 0 Then
                            GrdIFormal.Rows(GrdIFormal.ActiveRow.Index - 1).Activate()
                            GrdIFormal.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")
                        End If
                    ElseIf namakolom = "pendidikan" Then
                        GrdIFormal.ActiveRow.Cells(0).Activate()
                        SendKeys.Send("{F2}")
                    ElseIf namakolom = "dari" Then
                        GrdIFormal.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                    ElseIf namakolom = "sampai" Then
                        GrdIFormal.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                    ElseIf namakolom = "nama" Then
                        GrdIFormal.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    ElseIf namakolom = "jurusan" Then
                        GrdIFormal.ActiveRow.Cells(4).Activate()
                        SendKeys.Send("{F2}")
                    ElseIf namakolom = "keterangan" Then
                        GrdIFormal.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                    End If
                Case Keys.F1

            End Select
        End If
    End Sub

    Private Sub GrdIFormal_MouseClick(sender As Object, e As MouseEventArgs) Handles GrdIFormal.MouseClick
        ' A click on an empty grid seeds the first row the same way KeyUp does. The count is then
        ' 1, so the odd-row tint always applies here. Clicks on a grid that already has rows add
        ' nothing.
        If GrdIFormal.Rows.Count = 0 Then
            Dim dr As DataRow
            dr = DtIFormal.NewRow()
            dr(0) = 1 'intline
            dr(7) = 1
            DtIFormal.Rows.Add(dr)
            GrdIFormal.Refresh()
            GrdIFormal.Rows(0).Activate()
            GrdIFormal.ActiveRow.Cells(1).Activate()
            If GrdIFormal.Rows.Count Mod 2 = 1 Then
                GrdIFormal.ActiveRow.CellAppearance.BackColor = Color.Khaki
                GrdIFormal.ActiveRow.CellAppearance.BackColor2 = Color.White
                GrdIFormal.ActiveRow.CellAppearance.BackGradientStyle = GradientStyle.Default
            End If
            SendKeys.Send("{F2}")
        End If
    End Sub

    Private Sub Grdkeahilan_BeforeRowsDeleted(sender As Object, e As BeforeRowsDeletedEventArgs) Handles Grdkeahilan.BeforeRowsDeleted
        ' The grid's built-in delete prompt is turned off, so the Yes/No box below is the only
        ' confirmation shown.
        e.DisplayPromptMsg = False
        ' Deletion is refused outright when NorneMexMod.intDelete is 0 or OldStrdst is "006".
        ' Setting Cancel keeps the selected rows in the grid.
        If NorneMexMod.intDelete = 0 Or OldStrdst = "006" Then
            e.Cancel = True
        Else
            ' The prompt reads the active row, shown to the user by its column 0 value; the flag
            ' check and the database delete read each deleted row.
            Dim confirmResult As DialogResult = MessageBox.Show("Hapus baris " & Grdkeahilan.ActiveRow.Cells(0).Value & ", Lanjut ?", "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If confirmResult = DialogResult.No Then
                e.Cancel = True
            Else
                ' Only rows whose column 3 flag is 0 get a DELETE against apk_pkeahlian. Rows
                ' flagged 1 were added in the grid and are only removed from it.
                For Each delRow As UltraGridRow In e.Rows
                If delRow.Cells(3).Value = 0 Then 'db
                    Dim dbConn As New MySqlConnection
                    ' Each stored row is matched by NorneMexMod.strgbra, the trimmed TBoxNik text
                    ' and the line number from column 5, which is passed as a string parameter.
                    Dim strnik As String = TBoxNik.Text.Trim
                    Dim strline As Integer = delRow.Cells(5).Value
                    ' A new connection is built for each row from NorneMex1.F_con with the
                    ' StrdbPersonalia settings. It is closed after the Try whether or not the
                    ' command threw.
                    dbConn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
                    Try
                        dbConn.Open()
                        mySQL = "DELETE FROM apk_pkeahlian WHERE `branch`=@branch AND `nik`=@nik AND `line`=@line"
                        'Delete data dari database 
                        myCommand = New MySqlCommand(mySQL, dbConn)
                        myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                        myCommand.Parameters.AddWithValue("@nik", strnik)
                        myCommand.Parameters.AddWithValue("@line", CStr(strline))
                        myCommand.ExecuteNonQuery()
                    Catch Excep As Exception
                        MessageBox.Show("Error Code " & Excep.Message)
                        e.Cancel = True
                    End Try
                    dbConn.Close()
                    If e.Cancel Then Exit For
                End If
                Next
            End If
        End If
    End Sub

    Private Sub Grdkeahilan_CellChange(sender As Object, e As CellEventArgs) Handles Grdkeahilan.CellChange
        ' Only edits that actually changed the cell value go on to mark the tab and toolbar.
        If e.Cell.DataChanged Then
            ' Column 3 = 1 marks a row added in the grid, so the change needs create permission.
            ' Any other value marks a stored row, which needs edit permission and gets column 4
            ' set to 1 to record the change.
            If Grdkeahilan.ActiveRow.Cells(3).Value = 1 Then
                If NorneMexMod.intCreate = 1 And OldStrdst <> "006" Then
                    ' The active tabs of both TabCtrl and TabCtr1 turn red and toolbar tool 1 is
                    ' enabled. When OldStrdst is "006", none of this happens in either branch.
                    TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    TabCtr1.ActiveTab.Appearance.ForeColor = Color.Red
                    TabCtr1.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    TbarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                    TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    TabCtr1.ActiveTab.Appearance.ForeColor = Color.Red
                    TabCtr1.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Grdkeahilan.ActiveRow.Cells(4).Value = 1
                    TbarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    Private Sub Grdkeahilan_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Grdkeahilan.KeyUp
        ' Follows the same pattern as GrdIFormal_KeyUp, but over DtKeahlian. Here the new-row flag
        ' is column 3, the one that CellChange and BeforeRowsDeleted read.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(Grdkeahilan.ActiveCell) Then
            If IsNothing(Grdkeahilan.ActiveCell) And Grdkeahilan.Rows.Count = 0 Then
                Dim dr As DataRow
                dr = DtKeahlian.NewRow()
                dr(0) = 1 'intlinekk
                dr(3) = 1
                DtKeahlian.Rows.Add(dr)
                Grdkeahilan.Refresh()
                Grdkeahilan.Rows(DtKeahlian.Rows.Count - 1).Activate()
                Grdkeahilan.ActiveRow.Cells(1).Activate()
                SendKeys.Send("{F2}")
            End If
        Else
            Select Case e.KeyCode
                ' This grid's columns are no, nama and keterangan at indexes 0 to 2, so keterangan
                ' is the last column and triggers the wrap or append.
                Case Keys.Enter, Keys.Right
                    Dim namakolom As String = Grdkeahilan.ActiveCell.Column.ToString.ToLower
                    If namakolom = "no" Then
                        Grdkeahilan.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                    ElseIf namakolom = "nama" Then
                        Grdkeahilan.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                    ElseIf namakolom = "keterangan" Then
                        Grdkeahilan.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                        Dim activecolumn As Integer = Grdkeahilan.ActiveCell.Column.Index
                        If Grdkeahilan.ActiveRow.Index < Grdkeahilan.Rows.Count - 1 Then
                            Grdkeahilan.Rows(Grdkeahilan.ActiveRow.Index + 1).Activate()
                            Grdkeahilan.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")
                        ElseIf Grdkeahilan.ActiveRow.Index = Grdkeahilan.Rows.Count - 1 Then
                            Dim dr As DataRow
                            dr = DtKeahlian.NewRow()
                            ' The next line number comes from the active row. For example, a last
                            ' row with column 0 equal to 2 gives the new row 3, and its column 3
                            ' flag of 1 marks it as not yet stored.
                            dr(0) = Grdkeahilan.ActiveRow.Cells(0).Value + 1 'intline
                            dr(3) = 1
                            DtKeahlian.Rows.Add(dr)
                            Grdkeahilan.Refresh()
                            Grdkeahilan.Rows(DtKeahlian.Rows.Count - 1).Activate()
                            ' After appending, an odd row count tints the new row. For example,
                            ' going from 4 rows to 5 gives 5 Mod 2 = 1.
                            If Grdkeahilan.Rows.Count Mod 2 = 1 Then
                                Grdkeahilan.ActiveRow.CellAppearance.BackColor = Color.Khaki
                                Grdkeahilan.ActiveRow.CellAppearance.BackColor2 = Color.White
                                Grdkeahilan.ActiveRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                            End If
                            Grdkeahilan.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")
                        End If
                    End If
                ' Down holds the column index. On the last row it appends a row numbered one above
                ' the current row; otherwise it moves to the same column one row down.
                Case Keys.Down
                    Dim namakolom As Integer = Grdkeahilan.ActiveCell.Column.Index
                    If Grdkeahilan.ActiveRow.Index = Grdkeahilan.Rows.Count - 1 Then
                        Dim dr As DataRow
                        dr = DtKeahlian.NewRow()
                        dr(0) = Grdkeahilan.ActiveRow.Cells(0).Value + 1 'intline
                        dr(3) = 1
                        DtKeahlian.Rows.Add(dr)
                        Grdkeahilan.Refresh()
                        Grdkeahilan.Rows(DtKeahlian.Rows.Count - 1).Activate()
                        Grdkeahilan.ActiveRow.Cells(namakolom).Activate()
                        If Grdkeahilan.Rows.Count Mod 2 = 1 Then
                            Grdkeahilan.ActiveRow.CellAppearance.BackColor = Color.Khaki
                            Grdkeahilan.ActiveRow.CellAppearance.BackColor2 = Color.White
                            Grdkeahilan.ActiveRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                        End If
                        SendKeys.Send("{F2}")
                    ElseIf Grdkeahilan.ActiveRow.Index < Grdkeahilan.Rows.Count - 1 Then
                        Grdkeahilan.Rows(Grdkeahilan.ActiveRow.Index + 1).Activate()
                        Grdkeahilan.ActiveRow.Cells(namakolom).Activate()
                        SendKeys.Send("{F2}")
                    End If

                ' Up moves to the same column one row up and is ignored on the first row.
                Case Keys.Up
                    Dim namakolom As Integer = Grdkeahilan.ActiveCell.Column.Index
                    If Grdkeahilan.ActiveRow.Index > 0 Then
                        Grdkeahilan.Rows(Grdkeahilan.ActiveRow.Index - 1).Activate()
                        Grdkeahilan.ActiveRow.Cells(namakolom).Activate()
                        SendKeys.Send("{F2}")
                    End If
                ' Left walks back one column by name. From the no column it goes to column 1 of
                ' the previous row, provided a previous row exists.
                Case Keys.Left
                    Dim namakolom As String = Grdkeahilan.ActiveCell.Column.ToString.ToLower
                    If namakolom = "no" Then
                        If Grdkeahilan.ActiveRow.Index > 0 Then
                            Grdkeahilan.Rows(Grdkeahilan.ActiveRow.Index - 1).Activate()
                            Grdkeahilan.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")
                        End If
                    ElseIf namakolom = "nama" Then
                        Grdkeahilan.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                    ElseIf namakolom = "keterangan" Then
                        Grdkeahilan.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                    End If
                Case Keys.F1

            End Select
        End If
    End Sub

    Private Sub Grdkeahilan_MouseClick(sender As Object, e As MouseEventArgs) Handles Grdkeahilan.MouseClick
        If Grdkeahilan.Rows.Count = 0 Then
            Dim dr As DataRow
            dr = DtKeahlian.NewRow()
            dr(0) = 1 'intline
            dr(3) = 1
            DtKeahlian.Rows.Add(dr)
            Grdkeahilan.Refresh()

            Grdkeahilan.Rows(0).Activate()
            Grdkeahilan.ActiveRow.Cells(1).Activate()

            ' With exactly one row, 1 Mod 2 = 1, so this seeded row is always tinted.
            If Grdkeahilan.Rows.Count Mod 2 = 1 Then
                Grdkeahilan.ActiveRow.CellAppearance.BackColor = Color.Khaki
                Grdkeahilan.ActiveRow.CellAppearance.BackColor2 = Color.White
                Grdkeahilan.ActiveRow.CellAppearance.BackGradientStyle = GradientStyle.Default
            End If
            SendKeys.Send("{F2}")
        End If
    End Sub

End Class
