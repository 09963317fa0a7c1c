' Tracks unsaved edits and handles row entry and deletion on a personnel form: the second-contact
' text boxes and the formal and informal education grids. Every edit handler compares against
' state set elsewhere: the new-record flag `boobaru`, the permission flags `intCreate`, `intEdit`
' and `intDelete`, and `OldStrdst`. When an edit is allowed, the handler colours the active tabs
' red and enables toolbar tool 1. Each grid row carries hidden flag columns: a "new row" flag (1
' means not yet stored), a "changed" flag, and a line key. The delete handlers use these to remove
' only stored rows from `apk_pformal` or `apk_pinformal`, matched by branch, NIK text box and
' line.
Imports System
Imports System.Data
Imports MySql.Data
Imports MySql.Data.Types
Imports MySql.Data.MySqlClient
Partial Public Class FrmAkj
    Inherits System.Windows.Forms.Form

#Region "keyup"
    ''' <summary>
    ''' Enter only moves focus to the address box. Any other key compares the text with the snapshot
    ''' `oldshub_hub2`. A new record (`boobaru`) needs `intCreate`, and an existing one needs
    ''' `intEdit` and a status other than "006". Typing back to the original value does not clear
    ''' the red marking.
    ''' </summary>
    Private Sub TBoxHubungan2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxHubungan2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxAlamat2.Focus()
            Case Else
                If TBoxHubungan2.Text = oldshub_hub2 Then
                Else
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Works like the relationship box's handler against the snapshot `oldsalmt_hub2`, except that
    ''' Enter does nothing here.
    ''' </summary>
    Private Sub TBoxAlamat2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxAlamat2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
            Case Else
                If TBoxAlamat2.Text = oldsalmt_hub2 Then
                Else
                    If boobaru = True Then
                        If intCreate = 1 Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                            Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
#End Region

#Region "Grid Formal"
    ''' <summary>
    ''' The grid's own delete prompt is turned off, and this handler shows its own. Without delete
    ''' permission, or when the status is "006", the delete is cancelled silently.
    ''' </summary>
    Private Sub GrdFormal_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GrdFormal.BeforeRowsDeleted
        e.DisplayPromptMsg = False
        If intDelete = 0 Or OldStrdst = "006" Then
            e.Cancel = True
            Exit Sub
        End If
        Dim msstr As DialogResult
        ' The prompt comes from the active row. The database keys come from the row list in e.
        msstr = MessageBox.Show("Hapus baris " & GrdFormal.ActiveRow.Cells(0).Value & ", Lanjut ?", "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' Answering No cancels the delete, so the grid keeps the rows and the database is
        ' untouched.
        If msstr = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        Else
            Dim myConn As New MySqlConnection
            Dim ckNik As String = TBoxNik.Text.Trim
            myConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
            Try
                For Each delRow As Infragistics.Win.UltraWinGrid.UltraGridRow In e.Rows
                    ' Column 8 is the "new row" flag. Rows still at 1 were never stored, so they
                    ' leave only the grid, while rows at 0 are deleted by their line key in column
                    ' 10.
                    If delRow.Cells(8).Value = 0 Then
                        Dim ckNo As Integer = delRow.Cells(10).Value
                        ' The connection opens lazily on the first stored row. If every selected
                        ' row is new, it is never opened.
                        If myConn.State <> ConnectionState.Open Then myConn.Open()
                        mySQL = "DELETE FROM apk_pformal WHERE `branch`=@branch AND `nik`=@nik AND `line`=@line"
                        myCommand = New MySqlCommand(mySQL, myConn)
                        ' A `Nothing` branch is passed as an empty string rather than as a NULL
                        ' parameter.
                        myCommand.Parameters.AddWithValue("@branch", If(strgbra, ""))
                        myCommand.Parameters.AddWithValue("@nik", ckNik)
                        myCommand.Parameters.AddWithValue("@line", CStr(ckNo))
                        myCommand.ExecuteNonQuery()
                    End If
                Next
            Catch MyerrSQL As Exception
                MessageBox.Show("Error Code " & MyerrSQL.Message)
                e.Cancel = True
            End Try
            myConn.Close()
        End If
    End Sub
    ''' <summary>
    ''' Only fires for real data changes. A new row (flag column 8 = 1) is gated by `intCreate`. A
    ''' stored row is gated by `intEdit` and also gets changed-flag column 9 set to 1, so a stored
    ''' edited row can be told apart from an untouched one.
    ''' </summary>
    Private Sub GrdFormal_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdFormal.CellChange
        If e.Cell.DataChanged Then
            If GrdFormal.ActiveRow.Cells(8).Value = 1 Then
                If intCreate = 1 And OldStrdst <> "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    ' Both tab controls' active tabs are marked, unlike the text-box handlers,
                    ' which mark only `TabCtrl`.
                    Me.TabCtr1.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtr1.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    TbarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TabCtr1.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtr1.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.GrdFormal.ActiveRow.Cells(9).Value = 1
                    TbarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Turns the grid into a keyboard-driven entry form. Enter and Right step through the eight
    ''' named columns, Up, Down and Left move between cells, and leaving the last row adds a new
    ''' row.
    ''' </summary>
    Private Sub GrdFormal_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdFormal.KeyUp
        ' Delete, Backspace, or having no active cell ends the handler here, which also keeps the
        ' later code from touching a missing `ActiveCell`. The only extra work on this path is
        ' seeding row 1 when the grid is completely empty.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GrdFormal.ActiveCell) = True Then
            If IsNothing(GrdFormal.ActiveCell) = True And GrdFormal.Rows.Count = 0 Then
                Dim NewRow As DataRow
                NewRow = DtFormal.NewRow
                ' The seed row gets display number 1 in column 0 and new-row flag 1 in column 8,
                ' so the delete handler will not try to delete it from the database.
                NewRow(0) = 1
                NewRow(8) = 1
                DtFormal.Rows.Add(NewRow)
                GrdFormal.Refresh()
                ' The last table row is located by the grid index `DtFormal.Rows.Count - 1`, which
                ' relies on grid rows staying in the same order as `DtFormal`.
                GrdFormal.Rows(DtFormal.Rows.Count - 1).Activate()
                GrdFormal.ActiveRow.Cells(1).Activate()
                ' SendKeys queues F2 to the focused control, so it reaches the newly activated
                ' cell after this handler returns.
                SendKeys.Send("{F2}")
            End If
            Exit Sub
        End If
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Right
                ' The match is on the column's text in lower case. Renaming a column's key breaks
                ' its step, because no `Case Else` exists.
                Select Case GrdFormal.ActiveCell.Column.ToString.ToLower
                    Case "no"
                        GrdFormal.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                    Case "pendidikan"
                        GrdFormal.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                    Case "dari"
                        GrdFormal.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    Case "sampai"
                        GrdFormal.ActiveRow.Cells(4).Activate()
                        SendKeys.Send("{F2}")
                    Case "nama"
                        GrdFormal.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                    Case "lt"
                        GrdFormal.ActiveRow.Cells(6).Activate()
                        SendKeys.Send("{F2}")
                    Case "jurusan"
                        GrdFormal.ActiveRow.Cells(7).Activate()
                        SendKeys.Send("{F2}")
                    ' From "ipk", the last column, Enter moves to column 1 of the next row. On the
                    ' last row it appends a new row instead.
                    Case "ipk"
                        GrdFormal.ActiveRow.Cells(7).Activate()
                        SendKeys.Send("{F2}")
                        Dim i As Integer = GrdFormal.ActiveCell.Column.Index
                        If GrdFormal.ActiveRow.Index < GrdFormal.Rows.Count - 1 Then
                            GrdFormal.Rows(GrdFormal.ActiveRow.Index + 1).Activate()
                            GrdFormal.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")
                        ElseIf GrdFormal.ActiveRow.Index = GrdFormal.Rows.Count - 1 Then
                            Dim NewRow As DataRow
                            NewRow = DtFormal.NewRow
                            ' The new row is numbered one past the current row's column 0. For
                            ' example, after a row numbered 3 the new row gets 4, along with
                            ' new-row flag 1.
                            NewRow(0) = GrdFormal.ActiveRow.Cells(0).Value + 1
                            NewRow(8) = 1
                            DtFormal.Rows.Add(NewRow)
                            GrdFormal.Refresh()
                            GrdFormal.Rows(DtFormal.Rows.Count - 1).Activate()
                            ' Rows are tinted by odd row count after the add. For example, going
                            ' from 4 to 5 rows makes the count odd, so the new fifth row gets a
                            ' flat khaki background, while even counts keep the default look.
                            If GrdFormal.Rows.Count Mod 2 = 1 Then
                                GrdFormal.ActiveRow.CellAppearance.BackColor = Color.Khaki
                                GrdFormal.ActiveRow.CellAppearance.BackColor2 = Color.White
                                GrdFormal.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
                            End If
                            GrdFormal.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")
                        End If
                End Select
            Case Keys.Down
                ' The current column index is kept so the cursor stays in the same column on the
                ' next or new row.
                Dim i As Integer = GrdFormal.ActiveCell.Column.Index
                ' Down on the last row appends a numbered, flagged row like the Enter path does,
                ' but lands in the same column instead of column 1.
                If GrdFormal.ActiveRow.Index = GrdFormal.Rows.Count - 1 Then
                    Dim NewRow As DataRow
                    NewRow = DtFormal.NewRow
                    NewRow(0) = GrdFormal.ActiveRow.Cells(0).Value + 1
                    NewRow(8) = 1
                    DtFormal.Rows.Add(NewRow)
                    GrdFormal.Refresh()
                    GrdFormal.Rows(DtFormal.Rows.Count - 1).Activate()
                    GrdFormal.ActiveRow.Cells(i).Activate()
                    If GrdFormal.Rows.Count Mod 2 = 1 Then
                        GrdFormal.ActiveRow.CellAppearance.BackColor = Color.Khaki
                        GrdFormal.ActiveRow.CellAppearance.BackColor2 = Color.White
                        GrdFormal.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
                    End If
                    SendKeys.Send("{F2}")
                ElseIf GrdFormal.ActiveRow.Index < GrdFormal.Rows.Count - 1 Then
                    GrdFormal.Rows(GrdFormal.ActiveRow.Index + 1).Activate()
                    GrdFormal.ActiveRow.Cells(i).Activate()
                    SendKeys.Send("{F2}")
                End If
            ' On the first row, Up does nothing.
            Case Keys.Up
                Dim i As Integer = GrdFormal.ActiveCell.Column.Index
                If GrdFormal.ActiveRow.Index > 0 Then
                    GrdFormal.Rows(GrdFormal.ActiveRow.Index - 1).Activate()
                    GrdFormal.ActiveRow.Cells(i).Activate()
                    SendKeys.Send("{F2}")
                End If
            Case Keys.Left
                Select Case GrdFormal.ActiveCell.Column.ToString.ToLower
                    ' Left from the first column goes to column 1 of the previous row. On the
                    ' first row it does nothing.
                    Case "no"
                        If GrdFormal.ActiveRow.Index > 0 Then
                            GrdFormal.Rows(GrdFormal.ActiveRow.Index - 1).Activate()
                            GrdFormal.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")
                        End If
                    Case "pendidikan"
                        GrdFormal.ActiveRow.Cells(0).Activate()
                        SendKeys.Send("{F2}")
                    Case "dari"
                        GrdFormal.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                    Case "sampai"
                        GrdFormal.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                    Case "nama"
                        GrdFormal.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    Case "lt"
                        GrdFormal.ActiveRow.Cells(4).Activate()
                        SendKeys.Send("{F2}")
                    Case "jurusan"
                        GrdFormal.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                    Case "ipk"
                        GrdFormal.ActiveRow.Cells(6).Activate()
                        SendKeys.Send("{F2}")
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Clicking only acts on an empty grid, where it seeds row 1. The count is then 1, which is
    ''' odd, so that row always gets the khaki tint.
    ''' </summary>
    Private Sub GrdFormal_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrdFormal.MouseClick
        If GrdFormal.Rows.Count = 0 Then
            Dim NewRow As DataRow
            NewRow = DtFormal.NewRow
            NewRow(0) = 1
            NewRow(8) = 1
            DtFormal.Rows.Add(NewRow)
            GrdFormal.Refresh()
            GrdFormal.Rows(0).Activate()
            GrdFormal.ActiveRow.Cells(1).Activate()
            If GrdFormal.Rows.Count Mod 2 = 1 Then
                GrdFormal.ActiveRow.CellAppearance.BackColor = Color.Khaki
                GrdFormal.ActiveRow.CellAppearance.BackColor2 = Color.White
                GrdFormal.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            End If
            SendKeys.Send("{F2}")
        End If
    End Sub
#End Region

#Region "Grid Informal"
    ''' <summary>
    ''' Same flow as the formal grid's delete handler. Here the columns are one position lower: the
    ''' new-row flag is in column 7 and the line key in column 9, and rows are deleted from
    ''' `apk_pinformal`.
    ''' </summary>
    Private Sub GrdIFormal_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GrdIFormal.BeforeRowsDeleted
        e.DisplayPromptMsg = False
        If intDelete = 0 Or OldStrdst = "006" Then
            e.Cancel = True
            Exit Sub
        End If
        Dim msstr As DialogResult
        msstr = MessageBox.Show("Hapus baris " & GrdIFormal.ActiveRow.Cells(0).Value & ", Lanjut ?", "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If msstr = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        Else
            Dim myConn As New MySqlConnection
            Dim ckNik As String = TBoxNik.Text.Trim
            myConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
            Try
                For Each delRow As Infragistics.Win.UltraWinGrid.UltraGridRow In e.Rows
                    ' Only stored rows, with flag 0, reach the database. Rows flagged 1 were never
                    ' saved and just leave the grid.
                    If delRow.Cells(7).Value = 0 Then
                        Dim ckNo As Integer = delRow.Cells(9).Value
                        If myConn.State <> ConnectionState.Open Then myConn.Open()
                        mySQL = "DELETE FROM apk_pinformal WHERE `branch`=@branch AND `nik`=@nik AND `line`=@line"
                        myCommand = New MySqlCommand(mySQL, myConn)
                        myCommand.Parameters.AddWithValue("@branch", If(strgbra, ""))
                        myCommand.Parameters.AddWithValue("@nik", ckNik)
                        myCommand.Parameters.AddWithValue("@line", CStr(ckNo))
                        myCommand.ExecuteNonQuery()
                    End If
                Next
            Catch MyerrSQL As Exception
                MessageBox.Show("Error Code " & MyerrSQL.Message)
                ' Any error cancels the grid delete, but rows already deleted earlier in the loop
                ' stay deleted.
                e.Cancel = True
            End Try
            myConn.Close()
        End If
    End Sub
    ''' <summary>
    ''' Mirrors the formal grid's change tracking using the informal layout. A new row (column 7 =
    ''' 1) needs `intCreate`, and a stored row needs `intEdit` and gets changed-flag column 8 set to
    ''' 1.
    ''' </summary>
    Private Sub GrdIFormal_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdIFormal.CellChange
        If e.Cell.DataChanged Then
            If GrdIFormal.ActiveRow.Cells(7).Value = 1 Then
                If intCreate = 1 And OldStrdst <> "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TabCtr1.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtr1.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    TbarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TabCtr1.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtr1.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.GrdIFormal.ActiveRow.Cells(8).Value = 1
                    TbarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub
#End Region

End Class
