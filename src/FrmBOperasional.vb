' Lets a user keep the operational rows of table mu_operational for the current branch strgbra,
' each holding jam1, jam2, nilai and a line key. Ptampil reads the rows into DtJam, and the code
' treats GridHJual's rows as matching DtJam's rows by index. Columns 0 to 2 hold jam1, jam2 and
' nilai, column 3 flags a new row, column 4 flags an edited row, and column 5 holds line. The grid
' handlers add blank new rows and set the edit flag. PSaved writes flagged rows in one
' transaction, while a row deletion in the grid goes to the database at once.
Imports MySql.Data.MySqlClient
Public Class FrmBOperasional
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Dim boobaru As Boolean
    Dim mycn As New MySqlConnection
    Dim mySQL As String
    Dim strpes As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Set by PSaved only after its transaction commits. The toolbar handler reads it to decide
    ''' whether to reload.
    ''' </summary>
    Dim boosimpan As Boolean

    ''' <summary>
    ''' F_frmrights is called before intPreview and intPrint are read, here and in Load. Tool 2
    ''' stays disabled whenever the form gets focus.
    ''' </summary>
    Private Sub FrmBOperasional_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(strgrp, "penjualan531")
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
    End Sub

    Private Sub FrmBOperasional_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(strgrp, "penjualan531")
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
        ' Ptampil also disables tools 1 and 2, so save starts off until a cell edit turns it on.
        Ptampil()
    End Sub
    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        Select Case e.Tool.Index
            Case 0 'new
                ' Ptampil clears DtJam itself, so New throws away any unsaved grid edits and
                ' reloads the stored rows.
                PClear()
                Ptampil()
            ' A delete, and a save that succeeded, reload the grid afterwards. This resets the new
            ' and upd flags to their default of 0. A failed save keeps the edits to save again.
            Case 1 'save
                PSaved("")
                If boosimpan Then Ptampil()
            ' The toolbar delete only runs the same insert and update pass as save; strstat "D"
            ' changes the message alone. Actual row removal happens in
            ' GridHJual_BeforeRowsDeleted.
            Case 2 'delete
                PSaved("D")
                Ptampil()
            Case 4 'exit
                Me.Close()
        End Select
    End Sub
    Sub PClear()
        DtJam.Rows.Clear()
    End Sub
    ''' <summary>
    ''' Reloads the branch's rows from the table, sorted by line, and leaves save and delete
    ''' disabled until an edit enables save.
    ''' </summary>
    Sub Ptampil()
        Dim mycn As New MySqlConnection
        ' Each call opens its own connection from F_con and closes it after the Try, so a failure
        ' to read still resets the cursor.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        DtJam.Rows.Clear()
        Try
            mycn.Open()
            Dim mySQL As String
            mySQL = "SELECT `line`,`jam1`,`jam2`,`nilai` " _
            & "FROM `mu_operational` WHERE `branch`=@branch ORDER By `line`"
            Dim cmdCariData As New MySqlCommand(mySQL, mycn)
            cmdCariData.Parameters.AddWithValue("@branch", strgbra)
            Dim mydata As MySqlDataReader
            mydata = cmdCariData.ExecuteReader()
            Do While mydata.Read
                Dim R1 As DataRow = DtJam.NewRow
                R1(0) = IIf(IsDBNull(mydata.Item("jam1")), "", mydata.Item("jam1"))
                R1(1) = IIf(IsDBNull(mydata.Item("jam2")), "", mydata.Item("jam2"))
                ' A NULL nilai loads as 0. PSaved skips such a row unless its nilai is edited
                ' above 0.
                R1(2) = IIf(IsDBNull(mydata.Item("nilai")), 0, mydata.Item("nilai"))
                ' line goes to column 5, the key that PSaved's UPDATE and the grid delete use with
                ' branch to find the stored row.
                R1(5) = IIf(IsDBNull(mydata.Item("line")), 0, mydata.Item("line"))
                DtJam.Rows.Add(R1)
            Loop

            mydata.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)

        End Try
        mycn.Close()
        SendKeys.Send("{F2}")
        SendKeys.Send("{F2}")
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Walks every grid row and builds at most one statement per row, all on one transaction, so
    ''' either every write commits or none does.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim boo As Boolean = False
        Dim mycn As New MySqlConnection
        Dim cmd As New MySqlCommand
        Dim trans As MySqlTransaction = Nothing
        boosimpan = False
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            mycn.Open()
            ' Statements use the transaction. If anything throws, the catch passes trans to
            ' PRollback and boosimpan stays False.
            trans = mycn.BeginTransaction()
            Dim R As Infragistics.Win.UltraWinGrid.UltraGridRow
            Dim inew, iupd As Integer
            Dim mystr As String
            For Each R In GridHJual.Rows
                inew = R.Cells(3).Value
                iupd = R.Cells(4).Value
                ' Rows whose nilai is not above 0 are never written. A blank new row (nilai 0)
                ' added by the key or mouse handlers is skipped until a value is typed.
                If R.Cells(2).Value > 0 Then
                    mystr = ""
                    ' A new row is inserted only when intCreate is 1. Without that right it falls
                    ' to the iupd test, and CellChange never sets iupd on new rows, so nothing is
                    ' written for it.
                    If inew = 1 AndAlso intCreate = 1 Then
                        ' The INSERT leaves out line, so the new row's line comes from the table.
                        ' The grid only sees it after Ptampil reloads.
                        mystr = "INSERT INTO `mu_operational`(`user_edit`,`grpe`,`branch`,`jam1`,`jam2`,`nilai`)"
                        mystr = mystr & " VALUES(@user,@grp,@branch,@jam1,@jam2,@nilai)"
                    ElseIf iupd = 1 Then
                        mystr = "`user_update`=@user,`grpu`=@grp,`jam1`=@jam1,`jam2`=@jam2,`nilai`=@nilai"
                        mystr = "UPDATE `mu_operational` SET " & mystr & " WHERE `branch`=@branch AND `line`=@line"

                    End If
                    If mystr <> "" Then
                        myCommand = New MySqlCommand(mystr, mycn, trans)
                        myCommand.Parameters.AddWithValue("@user", strusr)
                        myCommand.Parameters.AddWithValue("@grp", strgrp)
                        myCommand.Parameters.AddWithValue("@branch", strgbra)
                        myCommand.Parameters.AddWithValue("@jam1", R.Cells(0).Value)
                        myCommand.Parameters.AddWithValue("@jam2", R.Cells(1).Value)
                        myCommand.Parameters.AddWithValue("@nilai", R.Cells(2).Value)
                        ' @line is added to every command, and the INSERT text simply does not use
                        ' it.
                        myCommand.Parameters.AddWithValue("@line", R.Cells(5).Value)
                        myCommand.ExecuteNonQuery()
                    End If
                End If
            Next
            trans.Commit()
            boosimpan = True
            strpes = ""
            If strstat = "D" Then
                MessageBox.Show(" Data telah dihapus ")
            Else
                MessageBox.Show(" Data telah disimpan")
            End If
        Catch ex As Exception
            PRollback(trans)
            MessageBox.Show("Error code: " & ex.Message)
        End Try

        mycn.Close()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub GridHJual_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GridHJual.BeforeRowsDeleted
        ' Turns off the grid's own confirmation so the single MessageBox below is the only prompt.
        ' Without delete rights the request is cancelled with no message.
        e.DisplayPromptMsg = False
        If intDelete = 0 Then
            e.Cancel = True
            Exit Sub
        End If
        ' The prompt names the active row. The delete acts on every row in the event arguments.
        Dim result As DialogResult = MessageBox.Show("Hapus baris " & GridHJual.ActiveRow.Cells(0).Value & ", Lanjut ?", "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = DialogResult.No Then
            e.Cancel = True
        Else
            ' Only rows loaded from the table (new = 0) can be deleted. They are removed from the
            ' database at once, by branch and line, not on the next save. Deleting when any
            ' selected row is an unsaved new row is cancelled.
            Dim allLoaded As Boolean = True
            For Each dr As Infragistics.Win.UltraWinGrid.UltraGridRow In e.Rows
                If dr.Cells(3).Value <> 0 Then allLoaded = False
            Next
            If allLoaded Then
                Dim mycn As New MySqlConnection
                mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
                Try
                    mycn.Open()
                    ' mySQL and myCommand are the form-level fields, shared with PSaved. No
                    ' transaction is used, so each row's DELETE stands on its own.
                    mySQL = "DELETE FROM mu_operational WHERE `branch`=@branch AND `line`=@line"
                    For Each dr As Infragistics.Win.UltraWinGrid.UltraGridRow In e.Rows
                        Dim line As Integer = dr.Cells(5).Value
                        myCommand = New MySqlCommand(mySQL, mycn)
                        myCommand.Parameters.AddWithValue("@branch", strgbra)
                        myCommand.Parameters.AddWithValue("@line", line)
                        myCommand.ExecuteNonQuery()
                    Next
                Catch ex As Exception
                    MessageBox.Show("Error Code " & ex.Message)
                    ' Cancelling keeps all the selected rows in the grid, even if DELETEs for
                    ' earlier rows in e.Rows already ran.
                    e.Cancel = True
                End Try
                mycn.Close()
            Else
                e.Cancel = True
            End If

        End If


    End Sub

    ''' <summary>
    ''' Runs only when the cell's value really changed. A new row only enables save and needs
    ''' intCreate. A loaded row gets flag 4 set to 1 so PSaved updates it, and this needs intEdit.
    ''' </summary>
    Private Sub GridHJual_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridHJual.CellChange
        If e.Cell.DataChanged = True Then
            If GridHJual.ActiveRow.Cells(3).Value = 1 Then
                If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
            Else
                If intEdit = 1 Then
                    GridHJual.ActiveRow.Cells(4).Value = 1
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If

    End Sub

    Private Sub GridHJual_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridHJual.KeyUp
        ' The first branch handles Delete, Backspace, or having no active cell. It acts only when
        ' there is no active cell and the grid is empty; Delete or Backspace with a cell active
        ' does nothing here.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GridHJual.ActiveCell) Then
            If IsNothing(GridHJual.ActiveCell) = True And GridHJual.Rows.Count = 0 Then
                Dim R1 As DataRow = DtJam.NewRow
                R1(0) = ""
                R1(1) = ""
                R1(2) = 0
                R1(3) = 1
                R1(4) = 0
                R1(5) = 0
                DtJam.Rows.Add(R1)
                GridHJual.Refresh()
                ' Activates the row at DtJam.Rows.Count - 1, which assumes the grid row for the
                ' just-added DataRow is last.
                GridHJual.Rows(DtJam.Rows.Count - 1).Activate()
                GridHJual.ActiveRow.Cells(0).Activate()
                SendKeys.Send("{F2}")
                Exit Sub
            End If
        Else
            Select Case e.KeyCode
                Case Keys.Enter, Keys.Right
                    Dim lastrow As Boolean = False
                    ' Enter or Right moves the active cell from jam1 to jam2 to the next column.
                    ' The column named bo is treated as the last one in a row.
                    Select Case GridHJual.ActiveCell.Column.ToString.ToLower
                        Case "jam1"
                            GridHJual.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        Case "jam2"
                            GridHJual.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}")
                        Case "bo"
                            Dim col As Integer = GridHJual.ActiveCell.Column.Index
                            ' From bo on any row but the last, moves to the next row's first cell.
                            ' On the last row it appends a blank new row and starts editing its
                            ' first cell.
                            If GridHJual.ActiveRow.Index < GridHJual.Rows.Count - 1 Then
                                GridHJual.Rows(GridHJual.ActiveRow.Index + 1).Activate()
                                GridHJual.ActiveRow.Cells(0).Activate()
                                SendKeys.Send("{F2}")

                            ElseIf GridHJual.ActiveRow.Index = GridHJual.Rows.Count - 1 Then
                                Dim R1 As DataRow = DtJam.NewRow
                                R1(0) = ""
                                R1(1) = ""
                                R1(2) = 0
                                R1(3) = 1
                                R1(4) = 0
                                R1(5) = 0
                                DtJam.Rows.Add(R1)
                                GridHJual.Refresh()
                                GridHJual.Rows(DtJam.Rows.Count - 1).Activate()
                                GridHJual.ActiveRow.Cells(0).Activate()
                                SendKeys.Send("{F2}")

                            End If
                    End Select
                Case Keys.Down
                    Dim col As Integer = GridHJual.ActiveCell.Column.Index
                    ' Down on the last row appends a blank new row and keeps the same column.
                    ' Example: from column 1 of row 4 of 5, the new row 5 opens in column 1.
                    If GridHJual.ActiveRow.Index = GridHJual.Rows.Count - 1 Then
                        Dim R1 As DataRow = DtJam.NewRow
                        R1(0) = ""
                        R1(1) = ""
                        R1(2) = 0
                        R1(3) = 1
                        R1(4) = 0
                        R1(5) = 0
                        DtJam.Rows.Add(R1)
                        GridHJual.Refresh()
                        GridHJual.Rows(DtJam.Rows.Count - 1).Activate()
                        GridHJual.ActiveRow.Cells(col).Activate()
                        SendKeys.Send("{F2}")

                    ElseIf GridHJual.ActiveRow.Index < GridHJual.Rows.Count - 1 Then
                        GridHJual.Rows(GridHJual.ActiveRow.Index + 1).Activate()
                        GridHJual.ActiveRow.Cells(col).Activate()
                        SendKeys.Send("{F2}")

                    End If

                Case Keys.Up
                    Dim col As Integer = GridHJual.ActiveCell.Column.Index
                    ' Up on row 0 does nothing.
                    If GridHJual.ActiveRow.Index > 0 Then
                        GridHJual.Rows(GridHJual.ActiveRow.Index - 1).Activate()
                        GridHJual.ActiveRow.Cells(col).Activate()
                        SendKeys.Send("{F2}")
                    End If
            End Select
        End If

    End Sub

    Private Sub GridHJual_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridHJual.MouseClick
        ' Clicking an empty grid seeds it with one blank new row so the user has somewhere to
        ' type. Clicks on a grid that has rows change nothing here.
        If GridHJual.Rows.Count = 0 Then
            Dim R1 As DataRow = DtJam.NewRow
            R1(0) = ""
            R1(1) = ""
            R1(2) = 0
            R1(3) = 1
            R1(4) = 0
            R1(5) = 0
            DtJam.Rows.Add(R1)
            GridHJual.Refresh()
            GridHJual.Rows(0).Activate()
            GridHJual.ActiveRow.Cells(0).Activate()
            SendKeys.Send("{F2}")

        End If

    End Sub

    Private Sub GridHJual_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GridHJual.InitializeRow
        ' Rows with odd index (1, 3, 5, …) get a khaki-to-white background, giving alternating row
        ' shading. Even rows keep their default look.
        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor() = System.Drawing.Color.Khaki
            e.Row.CellAppearance.BackColor2 = System.Drawing.Color.White
            e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
        End If
    End Sub
End Class
