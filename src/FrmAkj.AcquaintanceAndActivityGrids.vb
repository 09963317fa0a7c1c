' Handles editing, keyboard movement and row deletion for two UltraGrids on FrmAkj: grdkenalan,
' whose rows live in DtKenalan, and grdkegiatan. Each grid row has a flag column that is set to 1
' for rows added in the grid. That flag decides whether deleting a row also runs a DELETE against
' MySQL, and whether a cell change counts as a create or an edit. Cell edits turn the active tab
' captions red and enable toolbar tool 1, depending on the intCreate, intEdit and intDelete fields
' and on OldStrdst not being "006". Rows are appended from the keyboard, or by clicking an empty
' grid, and each new row is numbered one higher than the last row.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports System.Drawing
Imports Infragistics.Win.UltraWinEditors
Imports System.Data
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinTabControl


Partial Public Class FrmAkj
    Inherits System.Windows.Forms.Form

#Region "---------------------------------------------------Sub Kenalan"
    ''' <summary>
    ''' Replaces the grid's own confirmation with a single prompt, and refuses the whole deletion
    ''' when intDelete is 0 or OldStrdst is "006". For confirmed rows whose column 5 is 0, the row
    ''' is removed from apkk_sdrknln by branch, the trimmed TBoxNik text and the line number in
    ''' column 7. Rows flagged 1 in column 5 exist only in DtKenalan, so they leave the grid without
    ''' any database call.
    ''' </summary>
    Private Sub grdkenalan_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles grdkenalan.BeforeRowsDeleted
        e.DisplayPromptMsg = False
        Dim dr  As System.Windows.Forms.DialogResult

        If intDelete = 0 Or OldStrdst = "006" Then
            e.Cancel = True
            Exit Sub

        Else
            ' The prompt names only the active row's column 0 value, even when e.Rows holds
            ' several selected rows.
            dr = MessageBox.Show("Hapus baris " & grdkenalan.ActiveRow.Cells(0).Value & ", Lanjut ?", "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If dr = Windows.Forms.DialogResult.No Then
                e.Cancel = True

            Else
                For Each delRow As UltraGridRow In e.Rows
                ' Only rows with 0 in column 5 touch the database; rows appended by the handlers
                ' below carry 1 there.
                If delRow.Cells(5).Value = 0 Then
                Dim mysqlconn As New MySqlConnection
                Dim mynama As String
                Dim myline As Integer

                mynama = TBoxNik.Text.Trim
                myline = CInt(delRow.Cells(7).Value)

                ' A new connection is made for each row and opened inside the Try, so a failed
                ' open is reported the same way as a failed DELETE.
                mysqlconn = NorneMex1.F_con(strsvr, strusr, strpass, StrdbPersonalia)

                Try
                    mysqlconn.Open()
                    mySQL = "DELETE FROM apkk_sdrknln WHERE `branch`=@branch AND `nik`=@nik AND `line`=@line"
                    myCommand = New MySqlCommand(mySQL, mysqlconn)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@nik", mynama)
                    ' The line number goes out in string form, so a column 7 value of 3 is sent as
                    ' "3".
                    myCommand.Parameters.AddWithValue("@line", CStr(myline))
                    myCommand.ExecuteNonQuery()

                Catch ex As Exception
                    MessageBox.Show("Error Code " & ex.Message)
                    ' Cancelling keeps every selected row in the grid, and the check after Close
                    ' stops the loop; DELETEs already run for earlier rows in this loop stay in
                    ' effect.
                    e.Cancel = True
                End Try

                ' Closed after the Try, so the connection is released on success and on failure
                ' alike.
                mysqlconn.Close()
                If e.Cancel Then Exit For
                End If
                Next
            End If
        End If

    End Sub
    ''' <summary>
    ''' A changed cell on a grid-added row (column 5 = 1) needs intCreate = 1; a change on any other
    ''' row needs intEdit = 1 and also sets column 6 to 1, marking that row as edited. In either
    ''' case, when OldStrdst is not "006", the active tabs of TabCtrl and TabCtr3 get red captions
    ''' and toolbar tool 1 is enabled.
    ''' </summary>
    Private Sub grdkenalan_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grdkenalan.CellChange

        ' DataChanged is false when the keystroke left the stored value unchanged, so nothing is
        ' flagged.
        If e.Cell.DataChanged = False Then
            Exit Sub
        ElseIf grdkenalan.ActiveRow.Cells(5).Value = 1 Then

            If intCreate = 1 And OldStrdst <> "006" Then
                TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
                TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                TbarM.Tools(1).SharedProps.Enabled = True
            End If
        ElseIf intEdit = 1 And OldStrdst <> "006" Then
            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
            TabCtr3.ActiveTab.Appearance.ForeColor = Color.Red
            TabCtr3.ActiveTab.ActiveAppearance.ForeColor = Color.Red
            ' Column 6 is set only on rows not created in the grid; new rows are already marked by
            ' column 5.
            grdkenalan.ActiveRow.Cells(6).Value = 1
            TbarM.Tools(1).SharedProps.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Moves the active cell according to the key, appends a numbered row when the user moves past
    ''' the last row, and sends F2 after each move so editing continues in the new cell.
    ''' </summary>
    Private Sub grdkenalan_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdkenalan.KeyUp

        ' Delete and Backspace never move the cell. With no active cell, the handler can only seed
        ' an empty grid and otherwise returns.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(grdkenalan.ActiveCell) Then
            ' Seeds an empty grid with row number 1 and the new-row flag in column 5, then
            ' activates its column 1.
            If IsNothing(grdkenalan.ActiveCell) And grdkenalan.Rows.Count = 0 Then
                Dim mydatarow As DataRow
                mydatarow = DtKenalan.NewRow
                mydatarow.Item(0) = 1
                mydatarow.Item(5) = 1
                DtKenalan.Rows.Add(mydatarow)
                grdkenalan.Refresh()
                grdkenalan.Rows(DtKenalan.Rows.Count - 1).Activate()
                grdkenalan.ActiveRow.Cells(1).Activate()
                ' SendKeys posts F2 to the focused control, so the newly activated cell goes into
                ' edit mode.
                SendKeys.Send("{F2}")
                Exit Sub
            Else
                Exit Sub
            End If
        End If

        Select Case e.KeyCode

            Case Keys.Return, Keys.Right
                ' Column names are compared in lower case; Return and Right step through no, nama,
                ' pekerjaan, jabatan and hubungan in that order.
                Select Case grdkenalan.ActiveCell.Column.ToString.ToLower
                    Case "no"
                        grdkenalan.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                    Case "nama"
                        grdkenalan.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                    Case "pekerjaan"
                        grdkenalan.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    Case "jabatan"
                        grdkenalan.ActiveRow.Cells(4).Activate()
                        SendKeys.Send("{F2}")
                    ' From hubungan the cursor wraps to column 1 of the next row, or appends a new
                    ' row when it is already on the last row.
                    Case "hubungan"
                        grdkenalan.ActiveRow.Cells(4).Activate()
                        SendKeys.Send("{F2}")
                        Dim mycol As Integer
                        mycol = grdkenalan.ActiveCell.Column.Index
                        If grdkenalan.ActiveRow.Index < grdkenalan.Rows.Count - 1 Then
                            grdkenalan.Rows(grdkenalan.ActiveRow.Index + 1).Activate()
                            grdkenalan.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")

                        ElseIf grdkenalan.ActiveRow.Index = grdkenalan.Rows.Count - 1 Then
                            Dim mydatarow As DataRow
                            mydatarow = DtKenalan.NewRow
                            ' The new row number is the current last row's column 0 plus one, e.g.
                            ' 4 after a row numbered 3.
                            mydatarow.Item(0) = grdkenalan.ActiveRow.Cells(0).Value + 1
                            mydatarow.Item(5) = 1
                            DtKenalan.Rows.Add(mydatarow)
                            grdkenalan.Refresh()
                            grdkenalan.Rows(DtKenalan.Rows.Count - 1).Activate()
                            ' Alternate shading: if the row count after appending is odd (1, 3, 5
                            ' …), the new row is painted khaki fading to white; with an even count
                            ' it keeps the default look.
                            If grdkenalan.Rows.Count Mod 2 = 1 Then
                                grdkenalan.ActiveRow.CellAppearance.BackColor = Color.Khaki
                                grdkenalan.ActiveRow.CellAppearance.BackColor2 = Color.White
                                grdkenalan.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                            End If
                            grdkenalan.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")
                        End If
                End Select

            Case Keys.Down
                Dim mycol As Integer
                mycol = grdkenalan.ActiveCell.Column.Index

                ' Down on the last row appends a numbered row and keeps the same column index; on
                ' any other row it moves one row down.
                If grdkenalan.ActiveRow.Index = grdkenalan.Rows.Count - 1 Then
                    Dim mydatarow As DataRow
                    mydatarow = DtKenalan.NewRow
                    mydatarow.Item(0) = grdkenalan.ActiveRow.Cells(0).Value + 1
                    mydatarow.Item(5) = 1
                    DtKenalan.Rows.Add(mydatarow)
                    grdkenalan.Refresh()
                    grdkenalan.Rows(DtKenalan.Rows.Count - 1).Activate()
                    grdkenalan.ActiveRow.Cells(mycol).Activate()
                    If grdkenalan.Rows.Count Mod 2 = 1 Then
                        grdkenalan.ActiveRow.CellAppearance.BackColor = Color.Khaki
                        grdkenalan.ActiveRow.CellAppearance.BackColor2 = Color.White
                        grdkenalan.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                    End If
                    SendKeys.Send("{F2}")
                ElseIf grdkenalan.ActiveRow.Index < grdkenalan.Rows.Count - 1 Then
                    grdkenalan.Rows(grdkenalan.ActiveRow.Index + 1).Activate()
                    grdkenalan.ActiveRow.Cells(mycol).Activate()
                    SendKeys.Send("{F2}")
                End If

            Case Keys.Up
                Dim mycol As Integer
                mycol = grdkenalan.ActiveCell.Column.Index

                ' Up stops at the first row and does not wrap.
                If grdkenalan.ActiveRow.Index > 0 Then
                    grdkenalan.Rows(grdkenalan.ActiveRow.Index - 1).Activate()
                    grdkenalan.ActiveRow.Cells(mycol).Activate()
                    SendKeys.Send("{F2}")
                End If

            Case Keys.Left
                Select Case grdkenalan.ActiveCell.Column.ToString.ToLower
                    Case "no"
                        ' Left from column no jumps to column 1 of the previous row, and does
                        ' nothing on the first row.
                        If grdkenalan.ActiveRow.Index > 0 Then
                            grdkenalan.Rows(grdkenalan.ActiveRow.Index - 1).Activate()
                            grdkenalan.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")
                        End If
                    Case "nama"
                        grdkenalan.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                    Case "pekerjaan"
                        grdkenalan.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                    Case "jabatan"
                        grdkenalan.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    Case "hubungan"
                        grdkenalan.ActiveRow.Cells(4).Activate()
                        SendKeys.Send("{F2}")
                End Select

        End Select

    End Sub
    ''' <summary>
    ''' A click on an empty grid creates row 1 and starts editing its column 1. With one row the
    ''' count is odd, so this first row is always shaded khaki.
    ''' </summary>
    Private Sub grdkenalan_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdkenalan.MouseClick
        If grdkenalan.Rows.Count = 0 Then
            Dim mydatarow As DataRow
            mydatarow = DtKenalan.NewRow
            mydatarow.Item(0) = 1
            mydatarow.Item(5) = 1
            DtKenalan.Rows.Add(mydatarow)
            grdkenalan.Refresh()
            grdkenalan.Rows(0).Activate()
            grdkenalan.ActiveRow.Cells(1).Activate()
            If grdkenalan.Rows.Count Mod 2 = 1 Then
                grdkenalan.ActiveRow.CellAppearance.BackColor = Color.Khaki
                grdkenalan.ActiveRow.CellAppearance.BackColor2 = Color.White
                grdkenalan.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If
            SendKeys.Send("{F2}")
        End If
    End Sub

#End Region

#Region "---------------------------------------------------Sub Kegiatan"

    ''' <summary>
    ''' Follows the same flow as the grdkenalan deletion, except that grid-added rows are flagged in
    ''' column 8, the line number comes from column 10 and rows are deleted from apk_kegiatan.
    ''' </summary>
    Private Sub grdkegiatan_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles grdkegiatan.BeforeRowsDeleted
        e.DisplayPromptMsg = False
        Dim dr  As System.Windows.Forms.DialogResult

        If intDelete = 0 Or OldStrdst = "006" Then
            e.Cancel = True
            Exit Sub

        Else
            dr = MessageBox.Show("Hapus baris " & grdkegiatan.ActiveRow.Cells(0).Value & ", Lanjut ?", "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If dr = Windows.Forms.DialogResult.No Then
                e.Cancel = True

            Else
                For Each delRow As UltraGridRow In e.Rows
                ' Column 8 is the new-row flag for this grid; only rows with 0 there are deleted
                ' in the database.
                If delRow.Cells(8).Value = 0 Then
                Dim mysqlconn As New MySqlConnection
                Dim mynama As String
                Dim myline As Integer

                mynama = TBoxNik.Text.Trim
                myline = CInt(delRow.Cells(10).Value)

                mysqlconn = NorneMex1.F_con(strsvr, strusr, strpass, StrdbPersonalia)

                Try
                    mysqlconn.Open()
                    mySQL = "DELETE FROM apk_kegiatan WHERE `branch`=@branch AND `nik`=@nik AND `line`=@line"
                    myCommand = New MySqlCommand(mySQL, mysqlconn)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@nik", mynama)
                    myCommand.Parameters.AddWithValue("@line", CStr(myline))
                    myCommand.ExecuteNonQuery()

                Catch ex As Exception
                    MessageBox.Show("Error Code " & ex.Message)
                    e.Cancel = True
                End Try

                mysqlconn.Close()
                ' As in the other grid, a failure cancels the grid deletion and stops the
                ' remaining DELETEs.
                If e.Cancel Then Exit For
                End If
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same rule as grdkenalan_CellChange, with the new-row flag in column 8 and the edited flag in
    ''' column 9. Only TabCtrl's active tab is recoloured here; TabCtr3 is left unchanged.
    ''' </summary>
    Private Sub grdkegiatan_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grdkegiatan.CellChange

        If e.Cell.DataChanged = False Then
            Exit Sub
        ElseIf grdkegiatan.ActiveRow.Cells(8).Value = 1 Then

            If intCreate = 1 And OldStrdst <> "006" Then
                TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red

                TbarM.Tools(1).SharedProps.Enabled = True
            End If
        ElseIf intEdit = 1 And OldStrdst <> "006" Then
            TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
            TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red

            ' Marks a row not created in the grid as edited, so it can be told apart from rows
            ' flagged new in column 8.
            grdkegiatan.ActiveRow.Cells(9).Value = 1
            TbarM.Tools(1).SharedProps.Enabled = True
        End If
    End Sub

#End Region

End Class
