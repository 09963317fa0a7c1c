' Manages editing of two Infragistics grids on the form, GrdBahasa and GrdExp, whose stored rows
' live in the MySQL tables apk_pbahasa and apkp_pengalaman. New GrdBahasa rows come from DtBahasa
' and are created by the keyboard and mouse handlers with a flag of 1 in a marker column. Rows
' without that flag get a parameterised DELETE keyed by branch, the trimmed nik text and line when
' the user removes them. Cell edits turn the active tabs red, enable toolbar tool 1 and tag edited
' stored rows. Every handler checks form-level permission fields and does nothing when OldStrdst
' is "006".
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinGrid
Partial Public Class FrmAkj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaces the grid's built-in delete prompt with its own Yes/No question. It then deletes
    ''' from apk_pbahasa each selected row whose column 5 is 0. Rows this file creates carry 1 there
    ''' and get no database call, so the grid alone drops them.
    ''' </summary>
    Private Sub GrdBahasa_BeforeRowsDeleted(sender As Object, e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GrdBahasa.BeforeRowsDeleted
        Dim myConnection As New MySqlConnection
        Dim myLine As Integer
        Dim strno As String

        ' Turning off the grid's own confirmation leaves only the MessageBox below, while setting
        ' Cancel still keeps every selected row in place.
        e.DisplayPromptMsg = False
        ' Deletion is refused outright when intDelete is 0 or OldStrdst is "006"; both conditions
        ' are tested before any prompt appears.
        If intDelete = 0 Or OldStrdst = "006" Then
            e.Cancel = True
            Exit Sub
        Else
            ' The prompt names only the active row's column 0 value, even when e.Rows holds
            ' several selected rows.
            Dim mResponse As DialogResult = MessageBox.Show("Hapus baris " & GrdBahasa.ActiveRow.Cells(0).Value & ", Lanjut ?",
                                                        "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If DialogResult.No = mResponse Then
                e.Cancel = True
                Exit Sub
            Else
                For Each delRow As UltraGridRow In e.Rows
                ' Only rows whose column 5 flag is 0 are looked up in the database; flagged rows
                ' fall through and are removed from the grid only.
                If delRow.Cells(5).Value = 0 Then
                    'tabel yang lain
                    strno = TBoxNik.Text.Trim
                    ' Column 7 supplies the line value that, together with branch and the trimmed
                    ' nik, selects the record to delete.
                    myLine = delRow.Cells(7).Value

                    ' A connection is obtained, opened and closed for each stored row, so deleting
                    ' three stored rows opens three connections.
                    myConnection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
                    Try
                        myConnection.Open()

                        'tabel pbahasa
                        mySQL = "DELETE FROM apk_pbahasa WHERE `branch`=@branch AND `nik`=@nik AND `line`=@line"

                        myCommand = New MySqlCommand(mySQL, myConnection)
                        myCommand.Parameters.AddWithValue("@branch", strgbra)
                        myCommand.Parameters.AddWithValue("@nik", strno)
                        myCommand.Parameters.AddWithValue("@line", myLine)
                        myCommand.ExecuteNonQuery()
                    Catch myerror As Exception
                        MessageBox.Show("Error Code " & myerror.Message)
                        ' Cancel keeps all selected rows in the grid, but DELETE statements
                        ' already executed for earlier rows in this loop remain applied.
                        e.Cancel = True
                    End Try
                    myConnection.Close()
                    ' The first failure ends the loop, so later selected rows are not deleted.
                    If e.Cancel Then Exit For
                End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Flags unsaved work as soon as a cell's data really changes. Rows flagged 1 in column 5 need
    ''' intCreate = 1, and other rows need intEdit = 1 and are also tagged with 1 in column 6.
    ''' </summary>
    Private Sub GrdBahasa_CellChange(sender As Object, e As CellEventArgs) Handles GrdBahasa.CellChange
        ' Leaving early when the cell's data is unchanged keeps plain navigation from flagging the
        ' form.
        If Not e.Cell.DataChanged Then Exit Sub
        If GrdBahasa.ActiveRow.Cells(5).Value = 1 Then
            If intCreate = 1 And Not OldStrdst = "006" Then
                TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                TabCtr1.ActiveTab.Appearance.ForeColor = Color.Red
                TabCtr1.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                TbarM.Tools(1).SharedProps.Enabled = True
            End If
        Else
            If intEdit = 1 And Not OldStrdst = "006" Then
                TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                TabCtr1.ActiveTab.Appearance.ForeColor = Color.Red
                TabCtr1.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                ' Column 6 = 1 marks a stored row as edited; new rows are not tagged, since their
                ' column 5 flag already sets them apart.
                GrdBahasa.ActiveRow.Cells(6).Value = 1
                TbarM.Tools(1).SharedProps.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Provides spreadsheet-like keyboard movement. Enter/Right and Left step between columns by
    ''' column name, and Up/Down keep the same column index in the neighbouring row. Moving past the
    ''' last row appends a DtBahasa row, and each move is followed by an F2 keystroke sent with
    ''' SendKeys.
    ''' </summary>
    Private Sub GrdBahasa_KeyUp(sender As Object, e As KeyEventArgs) Handles GrdBahasa.KeyUp
        ' Delete and Backspace skip navigation entirely; with no active cell the only action is
        ' seeding a first row when the grid is empty.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GrdBahasa.ActiveCell) Then
            If IsNothing(GrdBahasa.ActiveCell) And GrdBahasa.Rows.Count = 0 Then
                Dim ini As DataRow = DtBahasa.NewRow
                ' The seed row gets No = 1 and the column 5 flag = 1, so the delete handler will
                ' not look for it in the database.
                ini(0) = 1
                ini(5) = 1
                DtBahasa.Rows.Add(ini)
                GrdBahasa.Refresh()
                ' After Refresh the added row is last, so index Count - 1 selects it; editing
                ' starts in column 1, past the number column.
                GrdBahasa.Rows(DtBahasa.Rows.Count - 1).Activate()
                GrdBahasa.ActiveRow.Cells(1).Activate()
                SendKeys.Send("{F2}")
                Exit Sub
            End If
        Else
            Dim j As Integer, myRow As DataRow, row As Integer, x As DataRow, z As Integer
            Select Case e.KeyCode
                Case Keys.Enter, Keys.Right
                    Select Case GrdBahasa.ActiveCell.Column.ToString.ToLower
                        Case "no"
                            GrdBahasa.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        Case "nama"
                            GrdBahasa.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}")
                        Case "membaca"
                            GrdBahasa.ActiveRow.Cells(3).Activate()
                            SendKeys.Send("{F2}")
                        Case "berbicara"
                            GrdBahasa.ActiveRow.Cells(4).Activate()
                            SendKeys.Send("{F2}")
                        Case "menulis"
                            GrdBahasa.ActiveRow.Cells(5).Activate()
                            SendKeys.Send("{F2}")
                            j = GrdBahasa.ActiveCell.Column.Index
                            ' From the last column, Enter or Right wraps to column 1 of the next
                            ' row, or appends a row when the active row is already the last one.
                            If GrdBahasa.ActiveRow.Index < GrdBahasa.Rows.Count - 1 Then
                                GrdBahasa.Rows(GrdBahasa.ActiveRow.Index + 1).Activate()
                                GrdBahasa.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                                SendKeys.Send("{F2}")
                            ElseIf GrdBahasa.ActiveRow.Index = GrdBahasa.Rows.Count - 1 Then
                                myRow = DtBahasa.NewRow
                                ' The new row's number is the current row's No plus one; for
                                ' example, a last row numbered 4 yields 5.
                                myRow(0) = GrdBahasa.ActiveRow.Cells(0).Value + 1
                                myRow(5) = 1
                                DtBahasa.Rows.Add(myRow)
                                GrdBahasa.Refresh()

                                GrdBahasa.Rows(DtBahasa.Rows.Count - 1).Activate()
                                ' Count is read after the add, so a row that makes the total odd
                                ' gets the khaki appearance; going from 2 to 3 rows colours row 3.
                                If GrdBahasa.Rows.Count Mod 2 = 1 Then
                                    GrdBahasa.ActiveRow.CellAppearance.BackColor = Color.Khaki
                                    GrdBahasa.ActiveRow.CellAppearance.BackColor2 = Color.White
                                    GrdBahasa.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                                End If
                                GrdBahasa.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                                SendKeys.Send("{F2}")
                            End If
                    End Select
                Case Keys.Down
                    ' Despite its name, row holds a column index, so moving down keeps the cursor
                    ' in the same column.
                    row = GrdBahasa.ActiveCell.Column.Index

                    ' Down on the last row appends a numbered, flagged row exactly as Enter does,
                    ' but lands in the current column instead of column 1.
                    If GrdBahasa.ActiveRow.Index = GrdBahasa.Rows.Count - 1 Then
                        x = DtBahasa.NewRow
                        x(0) = GrdBahasa.ActiveRow.Cells(0).Value + 1
                        x(5) = 1
                        DtBahasa.Rows.Add(x)
                        GrdBahasa.Refresh()

                        GrdBahasa.Rows(DtBahasa.Rows.Count - 1).Activate()
                        GrdBahasa.ActiveRow.Cells(row).Activate()
                        If GrdBahasa.Rows.Count Mod 2 = 1 Then
                            GrdBahasa.ActiveRow.CellAppearance.BackColor = Color.Khaki
                            GrdBahasa.ActiveRow.CellAppearance.BackColor2 = Color.White
                            GrdBahasa.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                        End If
                        SendKeys.Send("{F2}")
                    ElseIf GrdBahasa.ActiveRow.Index < GrdBahasa.Rows.Count - 1 Then
                        GrdBahasa.Rows(GrdBahasa.ActiveRow.Index + 1).Activate()
                        GrdBahasa.ActiveRow.Cells(row).Activate()
                        SendKeys.Send("{F2}")
                    End If
                Case Keys.Up
                    z = GrdBahasa.ActiveCell.Column.Index
                    ' Up on the first row does nothing.
                    If GrdBahasa.ActiveRow.Index > 0 Then
                        GrdBahasa.Rows(GrdBahasa.ActiveRow.Index - 1).Activate()
                        GrdBahasa.ActiveRow.Cells(z).Activate()
                        SendKeys.Send("{F2}")
                    End If
                Case Keys.Left
                    Select Case GrdBahasa.ActiveCell.Column.ToString.ToLower
                        Case "no"
                            ' Left from the number column goes to column 1 of the previous row,
                            ' and does nothing on the first row.
                            If GrdBahasa.ActiveRow.Index > 0 Then
                                GrdBahasa.Rows(GrdBahasa.ActiveRow.Index - 1).Activate()
                                GrdBahasa.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                                SendKeys.Send("{F2}")
                            End If
                        Case "nama"
                            GrdBahasa.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        Case "membaca"
                            GrdBahasa.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}")
                        Case "berbicara"
                            GrdBahasa.ActiveRow.Cells(3).Activate()
                            SendKeys.Send("{F2}")
                        Case "menulis"
                            GrdBahasa.ActiveRow.Cells(4).Activate()
                            SendKeys.Send("{F2}")
                    End Select

                Case Keys.F1

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Clicking an empty grid creates its first row (No = 1, flag 1), colours it khaki because the
    ''' count becomes 1, and activates column 1. Clicks on a grid that already has rows do nothing
    ''' here.
    ''' </summary>
    Private Sub GrdBahasa_MouseClick(sender As Object, e As MouseEventArgs) Handles GrdBahasa.MouseClick
        If GrdBahasa.Rows.Count = 0 Then
            Dim ini As DataRow = DtBahasa.NewRow
            ini(0) = 1
            ini(5) = 1
            DtBahasa.Rows.Add(ini)
            GrdBahasa.Refresh()
            GrdBahasa.Rows(0).Activate()
            GrdBahasa.ActiveRow.Cells(1).Activate()
            If GrdBahasa.Rows.Count Mod 2 = 1 Then
                GrdBahasa.ActiveRow.CellAppearance.BackColor = Color.Khaki
                GrdBahasa.ActiveRow.CellAppearance.BackColor2 = Color.White
                GrdBahasa.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If
            SendKeys.Send("{F2}")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Follows the same flow as the GrdBahasa delete handler. For GrdExp, the new-row flag is
    ''' column 11, the line value is column 13, and stored rows are removed from apkp_pengalaman.
    ''' </summary>
    Private Sub GrdExp_BeforeRowsDeleted(sender As Object, e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GrdExp.BeforeRowsDeleted
        Dim myConnection As New MySqlConnection
        Dim myLine As Integer
        Dim strno As String

        e.DisplayPromptMsg = False
        If intDelete = 0 Or OldStrdst = "006" Then
            e.Cancel = True
            Exit Sub
        Else
            Dim mResponse As DialogResult = MessageBox.Show("Hapus baris " & GrdExp.ActiveRow.Cells(0).Value & ", Lanjut ?",
                                                        "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If DialogResult.No = mResponse Then
                e.Cancel = True
                Exit Sub
            Else
                For Each delRow As UltraGridRow In e.Rows
                If delRow.Cells(11).Value = 0 Then
                    'tabel yang lain
                    strno = TBoxNik.Text.Trim
                    myLine = delRow.Cells(13).Value

                    ' As with GrdBahasa, each stored row gets its own connection, opened and
                    ' closed around a single DELETE.
                    myConnection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
                    Try
                        myConnection.Open()

                        'tabel pengalaman
                        mySQL = "DELETE FROM apkp_pengalaman WHERE `branch`=@branch AND `nik`=@nik AND `line`=@line"

                        myCommand = New MySqlCommand(mySQL, myConnection)
                        myCommand.Parameters.AddWithValue("@branch", strgbra)
                        myCommand.Parameters.AddWithValue("@nik", strno)
                        myCommand.Parameters.AddWithValue("@line", myLine)
                        myCommand.ExecuteNonQuery()
                    Catch myerror As Exception
                        MessageBox.Show("Error Code " & myerror.Message)
                        ' A failure cancels removal of all selected rows, but rows already deleted
                        ' earlier in this loop stay deleted in the table.
                        e.Cancel = True
                    End Try
                    myConnection.Close()
                    If e.Cancel Then Exit For
                End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the GrdBahasa change tracking for GrdExp. It colours the active tabs of TabCtrl and
    ''' TabCtr4 and reads column 11 as the new-row flag.
    ''' </summary>
    Private Sub GrdExp_CellChange(sender As Object, e As CellEventArgs) Handles GrdExp.CellChange
        If Not e.Cell.DataChanged Then Exit Sub
        ' Rows flagged 1 need intCreate = 1 and other rows need intEdit = 1; OldStrdst "006"
        ' blocks both branches.
        If GrdExp.ActiveRow.Cells(11).Value = 1 Then
            If intCreate = 1 And Not OldStrdst = "006" Then
                TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                TbarM.Tools(1).SharedProps.Enabled = True
            End If
        Else
            If intEdit = 1 And Not OldStrdst = "006" Then
                TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                ' Column 12 = 1 tags an edited stored row, the counterpart of column 6 in
                ' GrdBahasa.
                GrdExp.ActiveRow.Cells(12).Value = 1
                TbarM.Tools(1).SharedProps.Enabled = True

            End If
        End If
    End Sub
End Class
