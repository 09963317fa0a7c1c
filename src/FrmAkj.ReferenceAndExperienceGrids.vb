' Handles editing in two grids on the form, the reference grid GrdRef and the experience grid
' GrdExp. For GrdRef, the user confirms each deletion, and rows already stored are removed from
' the apkp_refrensi table. Cell edits in GrdRef mark the tabs red and enable toolbar tool 1. All
' of this depends on the intDelete, intCreate and intEdit flags and on OldStrdst not being "006".
' For GrdExp, clicks and key releases move focus from cell to cell in a fixed column order. Moving
' past the last row appends a new row to DtPengalaman, and SendKeys F2 puts the target cell into
' edit mode. Cell 4 of a GrdRef row tells new rows (1) from stored rows (0).
Imports MySql.Data.MySqlClient
Imports Infragistics.Win
Partial Public Class FrmAkj
    Inherits System.Windows.Forms.Form

#Region "GrdRef"
    ''' <summary>
    ''' Runs before the grid removes the selected rows; setting e.Cancel stops the removal entirely.
    ''' New rows exist only in the grid and are simply dropped. Stored rows are first deleted from
    ''' the database, with cell 6 as their line key.
    ''' </summary>
    Private Sub GrdRef_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GrdRef.BeforeRowsDeleted
        ' The grid's built-in confirmation is turned off because a custom prompt follows.
        e.DisplayPromptMsg = False
        ' Deletion is refused without delete permission or when OldStrdst is "006".
        ' GrdRef_CellChange uses the same status to block creates and edits.
        If intDelete = 0 Or OldStrdst = "006" Then
            e.Cancel = True
            Exit Sub
        End If

        ' The prompt names only the active row's first cell, even when several rows are selected.
        Dim Ans As DialogResult = MessageBox.Show("Hapus baris " & GrdRef.ActiveRow.Cells(0).Value & ", Lanjut ?", "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If DialogResult.No = Ans Then
            e.Cancel = True
        Else
            For Each delRow As Infragistics.Win.UltraWinGrid.UltraGridRow In e.Rows
            ' Only stored rows touch the database; a row with cell 4 = 1 was added in the grid and
            ' has nothing to delete.
            If delRow.Cells(4).Value = 0 Then
                Dim DtCon As New MySqlConnection
                Dim strnik As String = TBoxNik.Text.Trim
                Dim intSeq As Integer = delRow.Cells(6).Value
                ' A fresh connection is built for each row from the server, user, password and
                ' personalia database settings.
                DtCon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
                Try
                    DtCon.Open()
                    ' A row is identified by branch, by the NIK from TBoxNik and by the line
                    ' number, all passed as parameters.
                    mySQL = "DELETE FROM apkp_refrensi WHERE `branch`=@branch AND `nik`=@nik AND `line`=@line"
                    myCommand = New MySqlCommand(mySQL, DtCon)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@nik", strnik)
                    ' The line is sent as text, so sequence 3 becomes "3".
                    myCommand.Parameters.AddWithValue("@line", CStr(intSeq))
                    myCommand.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show("Error Code " & ex.Message)
                    ' Any failure cancels the whole grid deletion, but rows removed from the table
                    ' earlier in this loop are not restored.
                    e.Cancel = True
                End Try
                DtCon.Close()
                ' The remaining rows are not processed after the first failure.
                If e.Cancel Then Exit For
            End If
            Next

        End If
    End Sub
    ''' <summary>
    ''' Flags unsaved changes as soon as a cell value changes, so the user can see which tab holds
    ''' edits and save them.
    ''' </summary>
    Private Sub GrdRef_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdRef.CellChange
        If e.Cell.DataChanged Then
            'Cth Row Baru tdk pake UPdate
            If GrdRef.ActiveRow.Cells(4).Value = 1 Then
                ' A new row needs create permission; no update flag is set because a new row is
                ' inserted rather than updated.
                If intCreate = 1 And OldStrdst <> "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                ' A stored row needs edit permission. In both branches the active tabs of both tab
                ' controls turn red and toolbar tool 1 is enabled.
                If intEdit = 1 And OldStrdst <> "006" Then
                    Me.TabCtrl.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtrl.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.Appearance.ForeColor = Color.Red
                    Me.TabCtr4.ActiveTab.ActiveAppearance.ForeColor = Color.Red
                    GrdRef.ActiveRow.Cells(5).Value = 1 'do upd
                    Me.TbarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub
#End Region

#Region "GrdExp"

    ''' <summary>
    ''' Clicking an empty experience grid seeds it with a first row so the user can start typing.
    ''' Column 0, the row number, is set to 1, and column 11 is also set to 1, as it is for every
    ''' new row in this file.
    ''' </summary>
    Private Sub GrdExp_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrdExp.MouseClick
        If GrdExp.Rows.Count = 0 Then
            Dim Raddrow As DataRow
            Raddrow = DtPengalaman.NewRow
            Raddrow(0) = 1
            Raddrow.Item(11) = 1
            DtPengalaman.Rows.Add(Raddrow)
            GrdExp.Refresh()
            ' Activates by position, which assumes grid rows follow DtPengalaman's row order.
            GrdExp.Rows(0).Activate()
            GrdExp.ActiveRow.Cells(1).Activate()
            ' Rows are banded by count. When the new count is odd (1, 3, 5 and so on), the new row
            ' gets a flat khaki background; even counts keep the default look.
            If GrdExp.Rows.Count Mod 2 = 1 Then
                GrdExp.ActiveRow.CellAppearance.BackColor = Color.Khaki
                GrdExp.ActiveRow.CellAppearance.BackColor2 = Color.White
                GrdExp.ActiveRow.CellAppearance.BackGradientStyle = GradientStyle.None
            End If
            ' F2 is sent so the activated cell enters edit mode without another click.
            SendKeys.Send("{F2}")
        End If
    End Sub

    ''' <summary>
    ''' Handles keyboard navigation after a key is released. Right and Enter move forward through
    ''' the columns, Left moves back, and Up and Down move between rows. Leaving the last row
    ''' appends a new one.
    ''' </summary>
    Private Sub GrdExp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdExp.KeyUp

        ' Delete and Backspace only edit text, so they never navigate. With no active cell there
        ' is nothing to navigate from.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GrdExp.ActiveCell) Then
            ' The only case acted on here is an empty grid with no active cell. It gets the same
            ' first row as GrdExp_MouseClick, but without the khaki band.
            If IsNothing(GrdExp.ActiveCell) And GrdExp.Rows.Count = 0 Then
                Dim Raddrow As DataRow
                Raddrow = DtPengalaman.NewRow
                Raddrow(0) = 1
                Raddrow.Item(11) = 1
                DtPengalaman.Rows.Add(Raddrow)
                GrdExp.Refresh()
                ' The new row is the last table row, so its index is the table count minus one;
                ' this relies on grid rows matching DtPengalaman's rows one to one.
                GrdExp.Rows(DtPengalaman.Rows.Count - 1).Activate()
                GrdExp.ActiveRow.Cells(1).Activate()
                SendKeys.Send("{F2}")
                Exit Sub
            Else
                Exit Sub
            End If
        End If

        Select Case e.KeyCode
            Case Keys.Right, Keys.Enter
                ' Columns are matched by their lowercased name, so the case order gives the tab
                ' order: no, dari, sampai, nama, usaha, jabatan1, jabatan2, gaji1, gaji2, tugas,
                ' alasan, at indices 0 to 10.
                Select Case GrdExp.ActiveCell.Column.ToString.ToLower
                    Case "no"
                        GrdExp.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                    Case "dari"
                        GrdExp.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                    Case "sampai"
                        GrdExp.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    Case "nama"
                        GrdExp.ActiveRow.Cells(4).Activate()
                        SendKeys.Send("{F2}")
                    Case "usaha"
                        GrdExp.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                    Case "jabatan1"
                        GrdExp.ActiveRow.Cells(6).Activate()
                        SendKeys.Send("{F2}")
                    Case "jabatan2"
                        GrdExp.ActiveRow.Cells(7).Activate()
                        SendKeys.Send("{F2}")
                    Case "gaji1"
                        GrdExp.ActiveRow.Cells(8).Activate()
                        SendKeys.Send("{F2}")
                    Case "gaji2"
                        GrdExp.ActiveRow.Cells(9).Activate()
                        SendKeys.Send("{F2}")
                    Case "tugas"
                        GrdExp.ActiveRow.Cells(10).Activate()
                        SendKeys.Send("{F2}")
                    ' alasan is the last data column. After cell 11 is briefly activated, focus
                    ' wraps to cell 1 of the next row, or of a newly appended row when this is the
                    ' last one.
                    Case "alasan"
                        GrdExp.ActiveRow.Cells(11).Activate()
                        SendKeys.Send("{F2}")
                        Dim intcol As Integer = GrdExp.ActiveCell.Column.Index
                        If GrdExp.ActiveRow.Index < GrdExp.Rows.Count - 1 Then
                            GrdExp.Rows(GrdExp.ActiveRow.Index + 1).Activate()
                            GrdExp.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")
                        ElseIf GrdExp.ActiveRow.Index = GrdExp.Rows.Count - 1 Then
                            Dim Raddrow As DataRow
                            Raddrow = DtPengalaman.NewRow
                            ' The new row number continues from the current one, so after a last
                            ' row numbered 4 the new row gets 5. A grid of 4 rows then has 5, an
                            ' odd count, so the new row is banded khaki.
                            Raddrow(0) = GrdExp.ActiveRow.Cells(0).Value + 1
                            Raddrow.Item(11) = 1
                            DtPengalaman.Rows.Add(Raddrow)
                            GrdExp.Refresh()
                            GrdExp.Rows(DtPengalaman.Rows.Count - 1).Activate()
                            If GrdExp.Rows.Count Mod 2 = 1 Then
                                GrdExp.ActiveRow.CellAppearance.BackColor = Color.Khaki
                                GrdExp.ActiveRow.CellAppearance.BackColor2 = Color.White
                                GrdExp.ActiveRow.CellAppearance.BackGradientStyle = GradientStyle.None
                            End If
                            GrdExp.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")
                        End If
                End Select
            ' Down keeps the current column, so from row 2 in gaji1 it goes to row 3 in gaji1. At
            ' the last row it first appends a row numbered one past the current.
            Case Keys.Down
                Dim intcol As Integer = GrdExp.ActiveCell.Column.Index
                If GrdExp.ActiveRow.Index = GrdExp.Rows.Count - 1 Then
                    Dim Raddrow As DataRow
                    Raddrow = DtPengalaman.NewRow
                    Raddrow(0) = GrdExp.ActiveRow.Cells(0).Value + 1
                    Raddrow.Item(11) = 1
                    DtPengalaman.Rows.Add(Raddrow)
                    GrdExp.Refresh()
                    GrdExp.Rows(DtPengalaman.Rows.Count - 1).Activate()
                    GrdExp.ActiveRow.Cells(intcol).Activate()
                    If GrdExp.Rows.Count Mod 2 = 1 Then
                        GrdExp.ActiveRow.CellAppearance.BackColor = Color.Khaki
                        GrdExp.ActiveRow.CellAppearance.BackColor2 = Color.White
                        GrdExp.ActiveRow.CellAppearance.BackGradientStyle = GradientStyle.None
                    End If
                    SendKeys.Send("{F2}")

                ElseIf GrdExp.ActiveRow.Index < GrdExp.Rows.Count - 1 Then
                    GrdExp.Rows(GrdExp.ActiveRow.Index + 1).Activate()
                    GrdExp.ActiveRow.Cells(intcol).Activate()
                    SendKeys.Send("{F2}")
                End If
            ' Up does nothing on the first row.
            Case Keys.Up
                Dim intcol As Integer = GrdExp.ActiveCell.Column.Index
                If GrdExp.ActiveRow.Index > 0 Then
                    GrdExp.Rows(GrdExp.ActiveRow.Index - 1).Activate()
                    GrdExp.ActiveRow.Cells(intcol).Activate()
                    SendKeys.Send("{F2}")
                End If
            ' Left moves to the previous column. From the no column it jumps to cell 1 of the
            ' previous row, not its last column, and does nothing on the first row.
            Case Keys.Left
                Select Case GrdExp.ActiveCell.Column.ToString.ToLower
                    Case "no"
                        If GrdExp.ActiveRow.Index > 0 Then
                            GrdExp.Rows(GrdExp.ActiveRow.Index - 1).Activate()
                            GrdExp.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")
                        End If
                    Case "dari"
                        GrdExp.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                    Case "sampai"
                        GrdExp.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                    Case "nama"
                        GrdExp.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    Case "usaha"
                        GrdExp.ActiveRow.Cells(4).Activate()
                        SendKeys.Send("{F2}")
                    Case "jabatan1"
                        GrdExp.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                    Case "jabatan2"
                        GrdExp.ActiveRow.Cells(6).Activate()
                        SendKeys.Send("{F2}")
                    Case "gaji1"
                        GrdExp.ActiveRow.Cells(7).Activate()
                        SendKeys.Send("{F2}")
                    Case "gaji2"
                        GrdExp.ActiveRow.Cells(8).Activate()
                        SendKeys.Send("{F2}")
                    Case "tugas"
                        GrdExp.ActiveRow.Cells(9).Activate()
                        SendKeys.Send("{F2}")
                    Case "alasan"
                        GrdExp.ActiveRow.Cells(10).Activate()
                        SendKeys.Send("{F2}")
                End Select
            ' F1 is caught but triggers no action.
            Case Keys.F1
        End Select
    End Sub
#End Region

End Class
