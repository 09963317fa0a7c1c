' Handles keyboard navigation for two Infragistics grids on an invoice edit form, shades alternate
' rows, and runs the save button. Each KeyUp handler reads the active column's lowercased text,
' activates a fixed target cell index and queues an F2 keystroke, so Return and arrow keys walk a
' set path through the row. On GridInvS, the harga, discp and disct steps also look up a price
' through F_Harga and call phitung2 before moving on. The save handler first asks
' ObteNiaTra.F_edit whether the date is closed, unless BooPOSEdit is set. It then calls the save
' routine for the active tab and reloads that tab with its matching view routine.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports System.Data.Odbc
Partial Public Class FrmInvQEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs after each key release on GridInvS and picks the next cell from the column the user is
    ''' leaving.
    ''' </summary>
    Private Sub GridInvs_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridInvS.KeyUp
        Dim amount As Decimal
        ' Delete and Backspace are left alone so they only edit text and never move focus; KeyData
        ' includes modifiers, so Shift+Delete is not caught here.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Then Exit Sub
        If IsNothing(GridInvS.ActiveCell) Then Exit Sub
        ' KeyCode ignores modifiers, so Shift+Return still takes the Return branch.
        Select Case e.KeyCode
            Case Keys.Return, Keys.Right
                ' The column's string form is lowercased to match the case labels; a column
                ' matching no label falls through and focus stays put.
                Select Case GridInvS.ActiveCell.Column.ToString.ToLower
                    Case "no"
                        ' Targets are absolute cell positions, not the visible order, so inserting
                        ' or reordering columns in the row changes the whole path.
                        GridInvS.ActiveRow.Cells(15).Activate()
                        ' SendKeys.Send does not wait, so the F2 reaches whichever cell is active
                        ' once this handler returns; the F2's own KeyUp matches no case here and
                        ' does nothing.
                        SendKeys.Send("{F2}")
                    Case "trno"
                        GridInvS.ActiveRow.Cells(16).Activate()
                        SendKeys.Send("{F2}")
                    Case "trdate"
                        GridInvS.ActiveRow.Cells(18).Activate()
                        SendKeys.Send("{F2}")
                    Case "cust"
                        GridInvS.ActiveRow.Cells(19).Activate()
                        SendKeys.Send("{F2}")
                    Case "sales"
                        GridInvS.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                    Case "msisdn2"
                        GridInvS.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                    Case "noref"
                        GridInvS.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    Case "tgl"
                        GridInvS.ActiveRow.Cells(4).Activate()
                        SendKeys.Send("{F2}")
                    Case "jam"
                        GridInvS.ActiveRow.Cells(17).Activate()
                        SendKeys.Send("{F2}")
                    Case "discjenis"
                        GridInvS.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                    Case "topup"
                        GridInvS.ActiveRow.Cells(23).Activate()
                        SendKeys.Send("{F2}")
                    Case "harga"
                        GridInvS.ActiveRow.Cells(6).Activate()
                        SendKeys.Send("{F2}")
                        ' Only rows whose cell 20 reads "5" get the price lookup and the jump to
                        ' the next row.
                        If GridInvS.ActiveRow.Cells(20).Text = "5" Then
                            ' The lookup runs only when cell 5 differs from cell 13; for example,
                            ' 10000 against 5000 triggers it, while 10000 against 10000 skips it.
                            If GridInvS.ActiveRow.Cells(5).Value <> GridInvS.ActiveRow.Cells(13).Value Then
                                amount = GridInvS.ActiveRow.Cells(5).Value
                                ' The amount is saved before the write so the message shows the
                                ' value that found no price.
                                GridInvS.ActiveRow.Cells(8).Value = F_Harga(GridInvS.ActiveRow.Cells(5).Value)
                                ' A zero price is treated as a missing denomination: focus returns
                                ' to cell 5 and the handler leaves before phitung2 and the row
                                ' advance, so the F2 queued above lands on cell 5.
                                If GridInvS.ActiveRow.Cells(8).Value = 0 Then
                                    MessageBox.Show("Tidak Ada Denom " & amount)
                                    GridInvS.ActiveRow.Cells(5).Activate()
                                    Exit Sub
                                End If
                            End If
                        End If
                        ' Cell 9 equal to 1 gates recalculation; phitung2 is told which step
                        ' triggered it.
                        If GridInvS.ActiveRow.Cells(9).Value = 1 Then
                            phitung2("topup")
                        End If
                        ' On the last row there is no next row, so focus stays on cell 6.
                        If GridInvS.ActiveRow.Cells(20).Text = "5" Then
                            Dim kolom As Integer = GridInvS.ActiveCell.Column.Index
                            If GridInvS.ActiveRow.Index < GridInvS.Rows.Count - 1 Then
                                GridInvS.Rows(GridInvS.ActiveRow.Index + 1).Activate()
                                GridInvS.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                            End If
                        End If
                    Case "discp"
                        GridInvS.ActiveRow.Cells(7).Activate()
                        SendKeys.Send("{F2}")
                        ' Discount recalculation here and under disct applies only to rows whose
                        ' cell 20 is not "5".
                        If Not GridInvS.ActiveRow.Cells(20).Text = "5" Then
                            If GridInvS.ActiveRow.Cells(9).Value = 1 Then
                                phitung2("discp")
                            End If
                        End If
                    ' disct is the last step of a row: after any recalculation, focus wraps to
                    ' cell 0 of the next row, or of the same row when this is the last one.
                    Case "disct"
                        If Not GridInvS.ActiveRow.Cells(20).Text = "5" Then
                            If GridInvS.ActiveRow.Cells(9).Value = 1 Then
                                phitung2("disct")
                            End If
                        End If
                        Dim kolom As Integer = GridInvS.ActiveCell.Column.Index
                        If GridInvS.ActiveRow.Index < GridInvS.Rows.Count - 1 Then
                            GridInvS.Rows(GridInvS.ActiveRow.Index + 1).Activate()
                            GridInvS.ActiveRow.Cells(0).Activate()
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")
                        Else
                            If GridInvS.ActiveRow.Index = GridInvS.Rows.Count - 1 Then
                                GridInvS.ActiveRow.Cells(0).Activate()
                                SendKeys.Send("{F2}")
                                SendKeys.Send("{F2}")
                            End If
                        End If
                End Select
            ' Down keeps the column index; on the last row it reactivates the same cell so the F2
            ' still applies.
            Case Keys.Down
                Dim kol As Integer = GridInvS.ActiveCell.Column.Index
                If GridInvS.ActiveRow.Index = GridInvS.Rows.Count - 1 Then
                    GridInvS.ActiveRow.Cells(kol).Activate()
                    SendKeys.Send("{F2}")
                ElseIf GridInvS.ActiveRow.Index < GridInvS.Rows.Count - 1 Then
                    GridInvS.Rows(GridInvS.ActiveRow.Index + 1).Activate()
                    GridInvS.ActiveRow.Cells(kol).Activate()
                    SendKeys.Send("{F2}")
                End If
            Case Keys.Up
                Dim kolom As Integer = GridInvS.ActiveCell.Column.Index
                ' Up on the first row does nothing.
                If GridInvS.ActiveRow.Index > 0 Then
                    GridInvS.Rows(GridInvS.ActiveRow.Index - 1).Activate()
                    GridInvS.ActiveRow.Cells(kolom).Activate()
                    SendKeys.Send("{F2}")
                End If
            ' Left mostly reverses the Return/Right path. total is only reached by Left, and Left
            ' from no goes to cell 1 of the previous row.
            Case Keys.Left
                Select Case GridInvS.ActiveCell.Column.ToString.ToLower
                    Case "no"
                        If GridInvS.ActiveRow.Index > 0 Then
                            GridInvS.Rows(GridInvS.ActiveRow.Index - 1).Activate()
                            GridInvS.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        End If
                    Case "trno"
                        GridInvS.ActiveRow.Cells(0).Activate()
                        SendKeys.Send("{F2}")
                    Case "trdate"
                        GridInvS.ActiveRow.Cells(15).Activate()
                        SendKeys.Send("{F2}")
                    Case "cust"
                        GridInvS.ActiveRow.Cells(16).Activate()
                        SendKeys.Send("{F2}")
                    Case "sales"
                        GridInvS.ActiveRow.Cells(18).Activate()
                        SendKeys.Send("{F2}")
                    Case "msisdn2"
                        GridInvS.ActiveRow.Cells(19).Activate()
                        SendKeys.Send("{F2}")
                    Case "noref"
                        GridInvS.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                    Case "tgl"
                        GridInvS.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                    Case "jam"
                        GridInvS.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    Case "discjenis"
                        GridInvS.ActiveRow.Cells(4).Activate()
                        SendKeys.Send("{F2}")
                    Case "topup"
                        GridInvS.ActiveRow.Cells(17).Activate()
                        SendKeys.Send("{F2}")
                    Case "discp"
                        GridInvS.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                    Case "disct"
                        GridInvS.ActiveRow.Cells(6).Activate()
                        SendKeys.Send("{F2}")
                    Case "total"
                        GridInvS.ActiveRow.Cells(7).Activate()
                        SendKeys.Send("{F2}")
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Shades alternate rows of GridInvSU as each row is initialized.
    ''' </summary>
    Private Sub GridInvSU_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
        'Alternating background color
        If e.Row.Index Mod 2 = 1 Then
            ' Index Mod 2 = 1 selects the second, fourth and later even-numbered rows (indexes 1,
            ' 3, 5); the other rows keep their default appearance.
            e.Row.CellAppearance.BackColor = Color.Khaki
            e.Row.CellAppearance.BackColor2 = Color.White
            e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
        End If
    End Sub
    ''' <summary>
    ''' Gives GridInvSU the same key scheme as GridInvS with a shorter path: most columns lead to
    ''' cell 5, noref leads to cell 6, and harga ends the row.
    ''' </summary>
    Private Sub GridInvsu_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' As in the GridInvS handler, Delete and Backspace only edit text and never move focus.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Then Exit Sub
        If IsNothing(GridInvSU.ActiveCell) Then Exit Sub

        Select Case e.KeyCode
            Case Keys.Return, Keys.Right
                Select Case GridInvSU.ActiveCell.Column.ToString.ToLower
                    Case "no"
                        GridInvSU.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                    Case "trno"
                        GridInvSU.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                    Case "trdate"
                        GridInvSU.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                    Case "cust"
                        GridInvSU.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                    Case "sales"
                        GridInvSU.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                    Case "produk"
                        GridInvSU.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                    Case "msisdn2"
                        GridInvSU.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                    Case "noref"
                        GridInvSU.ActiveRow.Cells(6).Activate()
                        SendKeys.Send("{F2}")
                    ' From harga, focus moves to cell 5 of the next row with three F2s, or to cell
                    ' 5 of the same row with two F2s on the last row.
                    Case "harga"
                        Dim kolom As Integer = GridInvSU.ActiveCell.Column.Index
                        If GridInvSU.ActiveRow.Index < GridInvSU.Rows.Count - 1 Then
                            GridInvSU.Rows(GridInvSU.ActiveRow.Index + 1).Activate()
                            GridInvSU.ActiveRow.Cells(5).Activate()
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")
                        Else
                            If GridInvSU.ActiveRow.Index = GridInvSU.Rows.Count - 1 Then
                                GridInvSU.ActiveRow.Cells(5).Activate()
                                SendKeys.Send("{F2}")
                                SendKeys.Send("{F2}")
                            End If
                        End If
                End Select
            Case Keys.Down
                ' Down and Up keep the column index. On the last row Down reactivates the same
                ' cell, and on the first row Up does nothing.
                Dim kol As Integer = GridInvSU.ActiveCell.Column.Index
                If GridInvSU.ActiveRow.Index = GridInvSU.Rows.Count - 1 Then
                    GridInvSU.ActiveRow.Cells(kol).Activate()
                    SendKeys.Send("{F2}")
                ElseIf GridInvSU.ActiveRow.Index < GridInvSU.Rows.Count - 1 Then
                    GridInvSU.Rows(GridInvSU.ActiveRow.Index + 1).Activate()
                    GridInvSU.ActiveRow.Cells(kol).Activate()
                    SendKeys.Send("{F2}")
                End If
            Case Keys.Up
                Dim kolom As Integer = GridInvSU.ActiveCell.Column.Index
                If GridInvSU.ActiveRow.Index > 0 Then
                    GridInvSU.Rows(GridInvSU.ActiveRow.Index - 1).Activate()
                    GridInvSU.ActiveRow.Cells(kolom).Activate()
                    SendKeys.Send("{F2}")
                End If
            Case Keys.Left
                ' Left sends every leading column back to cell 0, and harga back to cell 5. From
                ' no it goes to cell 1 of the previous row, but only when a previous row exists.
                Select Case GridInvSU.ActiveCell.Column.ToString.ToLower
                    Case "no"
                        If GridInvSU.ActiveRow.Index > 0 Then
                            GridInvSU.Rows(GridInvSU.ActiveRow.Index - 1).Activate()
                            GridInvSU.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        End If
                    Case "trno"
                        GridInvSU.ActiveRow.Cells(0).Activate()
                        SendKeys.Send("{F2}")
                    Case "trdate"
                        GridInvSU.ActiveRow.Cells(0).Activate()
                        SendKeys.Send("{F2}")
                    Case "cust"
                        GridInvSU.ActiveRow.Cells(0).Activate()
                        SendKeys.Send("{F2}")
                    Case "sales"
                        GridInvSU.ActiveRow.Cells(0).Activate()
                        SendKeys.Send("{F2}")
                    Case "produk"
                        GridInvSU.ActiveRow.Cells(0).Activate()
                        SendKeys.Send("{F2}")
                    Case "msisdn2"
                        GridInvSU.ActiveRow.Cells(0).Activate()
                        SendKeys.Send("{F2}")
                    Case "noref"
                        GridInvSU.ActiveRow.Cells(0).Activate()
                        SendKeys.Send("{F2}")
                    Case "harga"
                        GridInvSU.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Saves the active tab's data and reloads it, after a closing check that can block every tab.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' When BooPOSEdit is True the closing check is skipped entirely.
        If Not BooPOSEdit Then
            Dim cc As New ObteNiaTra
            Dim pesan As Integer
            Dim dt As Date = New Date(1900, 1, 1)
            ' A single-day range passes that day to F_edit; any wider range, such as the 3rd to
            ' the 5th, passes 1 January 1900 instead.
            If DtpFrom.Value.Date = DtpTo.Value.Date Then
                pesan = cc.F_edit(DtpTo.Value.Date)
            Else
                pesan = cc.F_edit(dt)
            End If

            ' A result of 1 stops the save with a message; any other value lets it continue.
            If Not BooPOSEdit And pesan = 1 Then
                MessageBox.Show("Transaksi telah di closing, tidak boleh edit lagi atau hubungin dep Finance")
                Exit Sub
            End If
        End If

        ' Each tab key pairs a save routine with its view routine, so the grid reloads straight
        ' after saving; a tab key other than "1" to "4" does nothing.
        Select Case TabCtrl.ActiveTab.Key
            Case "1"
                ' The wait cursor covers both the save and the reload.
                Me.Cursor = Cursors.WaitCursor
                PsaveHeader()
                PViewHdr()
                Me.Cursor = Cursors.Default
            Case "2"
                Me.Cursor = Cursors.WaitCursor
                PsaveFisik()
                PViewFisik()
                Me.Cursor = Cursors.Default
            Case "3"
                Me.Cursor = Cursors.WaitCursor
                PsaveSev()
                PViewSev()
                Me.Cursor = Cursors.Default
            Case "4"
                Me.Cursor = Cursors.WaitCursor
                PsaveSevUnit()
                PViewSevUnit()
                Me.Cursor = Cursors.Default
        End Select
    End Sub

End Class
