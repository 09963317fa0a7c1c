' Drives the bank-deposit grid GrdSetor: keyboard movement, change tracking, amount toggling,
' totals and deletion of stored rows. Edits in TBoxNoRek or the grid enable toolbar tool 1 only
' when the user holds create or edit rights and OldStrdst is not "006". Cell edits and cell-button
' clicks both end in phitung1, which checks the active row's amount and rebuilds CEdtSetor as the
' sum of column 3 over all rows. Column 4 acts as a flag: rows with 1 need create rights, other
' rows need edit rights, get column 5 set to 1, and are the only rows deletion removes from
' trdsbkfa.
Imports MySql.Data.MySqlClient
Partial Public Class FrmSetoranBank
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Enter or Tab moves into the grid; any other key only re-evaluates whether tool 1 should be
    ''' enabled.
    ''' </summary>
    Private Sub TBoxNoRek_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxNoRek.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Tab ' ke grid
                ' Guards Rows(0), which needs at least one row to exist.
                If DTSetor.Rows.Count > 0 Then
                    GrdSetor.Focus()
                    GrdSetor.Rows(0).Activate()
                    GrdSetor.ActiveRow.Cells(3).Activate()
                    ' F2 puts the newly activated amount cell straight into edit mode.
                    SendKeys.Send("{F2}")

                End If

            Case Else
                ' Nothing is enabled while the text still matches OldstrNoRek, so moving the
                ' cursor alone does not mark the form changed.
                If TBoxNoRek.Text <> OldstrNoRek Then
                    If boobaru = True Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Replaces the grid's own delete prompt with a permission check, a closing check and a
    ''' confirmation, then deletes each stored row and rewrites the header total in the database.
    ''' </summary>
    Private Sub GrdSetor_BeforeRowsDeleted(sender As Object, e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GrdSetor.BeforeRowsDeleted
        Dim NorneMexTra1 As ObteNiaTra
        Dim MsgResult As DialogResult
        Dim CurConn As MySqlConnection
        Dim tblAlih As Integer
        Dim tbrno As Integer
        Dim intClosed As Integer

        ' The default grid prompt is suppressed because the handler shows its own Yes/No question.
        e.DisplayPromptMsg = False
        ' Status "006" and missing delete rights both block every deletion.
        If intDelete = 0 Or OldStrdst = "006" Then
            e.Cancel = True
            Exit Sub
        End If
        NorneMexTra1 = New ObteNiaTra
        ' The closing check is skipped only when BooPOSEdit is True and intspecial is nonzero.
        If BooPOSEdit = False Or intspecial = 0 Then
            intClosed = NorneMexTra1.F_edit(DTPTgl.Value)
            If BooPOSEdit = False And intClosed = 1 Then

                MessageBox.Show("Transaksi tanggal " & DTPTgl.Value & " telah di closing, tidak boleh edit lagi atau hubungin dep Finance")
                e.Cancel = True
                Exit Sub

            End If
            ' BooPOSEdit is cleared here, so it lets at most one pass skip the closing check.
            BooPOSEdit = False
        End If

        MsgResult = MessageBox.Show("Hapus baris " & GrdSetor.ActiveRow.Cells(0).Value & ", Lanjut ?", "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If DialogResult.No = MsgResult Then
            e.Cancel = True
            Exit Sub
        End If
        ' Rows whose column 4 is not 0 are dropped from the grid without touching the database.
        For Each dr As Infragistics.Win.UltraWinGrid.UltraGridRow In e.Rows
        If dr.Cells(4).Value = 0 Then
            ' The period check runs for every stored row, and one failure cancels the whole
            ' deletion.
            If NorneMexTra1.F_Period(DTPTgl.Value) <> "O" Then
                MessageBox.Show("Periode tgl " & DTPTgl.Value & " telah di tutup atau belum tersedia,silahkan hub dep Finance atau IT")
                e.Cancel = True
                Exit Sub
            End If
            CurConn = New MySqlConnection
            tbrno = Integer.Parse(TBoxNo.Text)
            tblAlih = CInt(dr.Cells(6).Value)
            ' The total is reduced before the query so @setoran carries the new value; a total of
            ' 1000 with column 7 at 300 writes 700 to the header.
            CEdtSetor.Value -= dr.Cells(7).Value
            CurConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Try
                CurConn.Open()
                ' The detail delete and the header update go out as one command with shared
                ' parameters.
                mySQL = "DELETE FROM trdsbkfa WHERE `branch`=@branch AND `trno`=@trno AND `line`=@line; "

                mySQL = mySQL & " UPDATE `trhsbkfa` SET `user_update`=@user,`grpu`=@grp,`setoran`=@setoran WHERE `branch`=@branch AND `trno`=@trno; "
                myCommand = New MySqlCommand(mySQL, CurConn)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@trno", CStr(tbrno))
                myCommand.Parameters.AddWithValue("@line", tblAlih)
                myCommand.Parameters.AddWithValue("@user", strusr)
                myCommand.Parameters.AddWithValue("@grp", strgrp)
                myCommand.Parameters.AddWithValue("@setoran", CEdtSetor.Value)
                myCommand.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show("Error Code " & ex.Message)
                ' On failure the subtraction is undone so CEdtSetor again matches what is stored.
                CEdtSetor.Value += dr.Cells(7).Value
                e.Cancel = True
            Finally

            End Try
            CurConn.Close()
            ' The first failed row stops the loop, leaving the rows after it unprocessed.
            If e.Cancel Then Exit For

        End If
        Next


    End Sub

    ''' <summary>
    ''' Only edits that actually changed a value mark the form dirty and, for the amount columns,
    ''' trigger a recalculation.
    ''' </summary>
    Private Sub GrdSetor_CellChange(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdSetor.CellChange


        If e.Cell.DataChanged = True Then

            If GrdSetor.ActiveRow.Cells(4).Value = 1 Then
                If intCreate = 1 And OldStrdst <> "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    ' Column 5 is set to 1 on rows without the column 4 flag so they are treated
                    ' as edited.
                    GrdSetor.ActiveRow.Cells(5).Value = 1
                    TBarM.Tools(1).SharedProps.Enabled = True

                End If
            End If
            Select Case e.Cell.Column.Key.ToLower
                Case "setor", "lain"
                    phitung1()
            End Select

        End If

    End Sub

    ''' <summary>
    ''' The cell button toggles the row's amount in column 3 between empty and the available amount,
    ''' then recalculates.
    ''' </summary>
    Private Sub GrdSetor_ClickCellButton(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdSetor.ClickCellButton

        ' No toggling is done while DtBank is empty.
        If DtBank.Rows.Count <= 0 Then Exit Sub
        If GrdSetor.ActiveRow.Cells(4).Value = 1 Then
            If intCreate = 1 And OldStrdst <> "006" Then
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
        Else
            If intEdit = 1 And OldStrdst <> "006" Then
                GrdSetor.ActiveRow.Cells(5).Value = 1
                TBarM.Tools(1).SharedProps.Enabled = True

            End If
        End If
        ' For a flagged row with column 2 at 500, a first click turns 0 into 500 and a second
        ' click resets it to 0.
        If GrdSetor.ActiveRow.Cells(4).Value = 1 Then
            If GrdSetor.ActiveRow.Cells(3).Value < GrdSetor.ActiveRow.Cells(2).Value Then
                GrdSetor.ActiveRow.Cells(3).Value += GrdSetor.ActiveRow.Cells(2).Value
            Else
                GrdSetor.ActiveRow.Cells(3).Value = 0
            End If
        ElseIf GrdSetor.ActiveRow.Cells(5).Value = 1 Then
            ' Edited rows may reach column 2 plus column 7; with 300 and 200, a click turns 0 into
            ' 300.
            If GrdSetor.ActiveRow.Cells(3).Value < (GrdSetor.ActiveRow.Cells(2).Value + GrdSetor.ActiveRow.Cells(7).Value) Then
                GrdSetor.ActiveRow.Cells(3).Value += GrdSetor.ActiveRow.Cells(2).Value
            Else
                GrdSetor.ActiveRow.Cells(3).Value = 0
                GrdSetor.ActiveRow.Cells(2).Value += GrdSetor.ActiveRow.Cells(3).Value
            End If
        End If

        phitung1()
    End Sub
    ''' <summary>
    ''' Moves the active cell with arrow and Enter keys and reopens edit mode with F2 after each
    ''' move.
    ''' </summary>
    Private Sub GrdSetor_KeyUp(sender As Object, e As KeyEventArgs) Handles GrdSetor.KeyUp

        Dim intColRow As Integer
        Dim colname As String
        ' Delete, Backspace and a missing active cell are left to the grid.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GrdSetor.ActiveCell) Then
            Exit Sub
        End If

        Select Case e.KeyCode
            Case Keys.Enter, Keys.Right
                ' Column text is compared in lower case against "no" and "setor".
                colname = GrdSetor.ActiveCell.Column.ToString.ToLower
                If colname = "no" Then
                    GrdSetor.ActiveRow.Cells(4).Activate()
                    SendKeys.Send("{F2}")
                ElseIf colname = "setor" Then
                    intColRow = GrdSetor.ActiveCell.Column.Index
                    ' On the last row Enter does nothing, since there is no next row.
                    If GrdSetor.ActiveRow.Index < GrdSetor.Rows.Count - 1 Then
                        GrdSetor.Rows(GrdSetor.ActiveRow.Index + 1).Activate()
                        GrdSetor.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}") : SendKeys.Send("{F2}") : SendKeys.Send("{F2}")
                    End If
                End If
            Case Keys.Down
                ' Up and Down keep the same column index while changing rows.
                intColRow = GrdSetor.ActiveCell.Column.Index
                If GrdSetor.ActiveRow.Index < GrdSetor.Rows.Count - 1 Then
                    GrdSetor.Rows(GrdSetor.ActiveRow.Index + 1).Activate()
                    GrdSetor.ActiveRow.Cells(intColRow).Activate()
                    SendKeys.Send("{F2}")
                End If
            Case Keys.Up
                intColRow = GrdSetor.ActiveCell.Column.Index
                If GrdSetor.ActiveRow.Index > 0 Then
                    GrdSetor.Rows(GrdSetor.ActiveRow.Index - 1).Activate()
                    GrdSetor.ActiveRow.Cells(intColRow).Activate()
                    SendKeys.Send("{F2}")
                End If
            Case Keys.Left
                colname = GrdSetor.ActiveCell.Column.ToString.ToLower
                ' Left from "no" wraps to column 4 of the previous row.
                If colname = "no" Then
                    If GrdSetor.ActiveRow.Index > 0 Then
                        GrdSetor.Rows(GrdSetor.ActiveRow.Index - 1).Activate()
                        GrdSetor.ActiveRow.Cells(4).Activate()
                        SendKeys.Send("{F2}")
                    End If
                ElseIf colname = "setor" Then
                    GrdSetor.ActiveRow.Cells(0).Activate()
                    SendKeys.Send("{F2}")
                End If

        End Select

    End Sub
    ''' <summary>
    ''' Validates the active row's amount and then recomputes the form total.
    ''' </summary>
    Sub phitung1()

        ' Pending cell edits are committed first so the comparisons below read the typed value.
        GrdSetor.UpdateData()
        If GrdSetor.ActiveRow.Cells(4).Value = 1 Then
            ' Flagged rows may not exceed column 2; answering No replaces column 3 with column 7.
            If GrdSetor.ActiveRow.Cells(3).Value > GrdSetor.ActiveRow.Cells(2).Value Then
                If MessageBox.Show("Jumlah setoran lebih besar dari penerimaan ", "Kelebihan Setoran", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then
                    GrdSetor.ActiveRow.Cells(3).Value = GrdSetor.ActiveRow.Cells(7).Value
                End If

            End If
        ElseIf GrdSetor.ActiveRow.Cells(5).Value = 1 Then
            ' Rows marked in column 5 may reach column 2 plus column 7 before the warning appears.
            If GrdSetor.ActiveRow.Cells(3).Value > (GrdSetor.ActiveRow.Cells(2).Value + GrdSetor.ActiveRow.Cells(7).Value) Then
                If MessageBox.Show("Jumlah setoran lebih besar dari penerimaan ", "Kelebihan Setoran", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then
                    GrdSetor.ActiveRow.Cells(3).Value = GrdSetor.ActiveRow.Cells(7).Value
                End If
            End If
        End If
        Dim Curmoney As Decimal
        Dim Colr As Infragistics.Win.UltraWinGrid.UltraGridRow

        ' The total covers every row, not just the active one; amounts of 100 and 250 give 350.
        For Each Colr In GrdSetor.Rows
            Curmoney += Colr.Cells(3).Value


        Next
        CEdtSetor.Value = Curmoney

    End Sub

    ''' <summary>
    ''' Each change of DTPTgl1 passes the new date to FTampil1.
    ''' </summary>
    Private Sub DTPTgl1_ValueChanged(sender As Object, e As EventArgs) Handles DTPTgl1.ValueChanged
        If IsNothing(DTPTgl1.Value) = False Then
            FTampil1(DTPTgl1.Value)
        End If

    End Sub
End Class
