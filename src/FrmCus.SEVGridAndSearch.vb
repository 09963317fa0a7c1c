' Drives the customer form's number grid (GrdCusS, bound to DtSev), its unit grid (GrdUnit) and
' the TBoxCari search over GrdCus. In GrdCusS rows, cell 4 is 1 for a row not yet stored and 0 for
' a stored one, and cell 5 is set to 1 when a stored row is edited. Key and mouse handlers append
' numbered rows and move the edit cursor, the change handlers enable toolbar tool 1, and the
' delete handler removes stored rows from master_customer_sev. P_msisdn refills DtSMsisdn1 from
' the table chosen by the row's jenis; it runs when the jenis cell changes or the msisdn1 list
' opens. Each database step opens its own connection from NorneMex1.F_con and reuses the shared
' mySQL and myCommand fields.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports MySql.Data.MySqlClient
Partial Public Class FrmCus
    Inherits System.Windows.Forms.Form

    Private Sub GrdCusS_BeforeCellListDropDown(ByVal sender As System.Object, _
                                              ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) _
                                              Handles GrdCusS.BeforeCellListDropDown
        ' The msisdn1 choices depend on the jenis in cell 1. With no jenis chosen, the list is not
        ' opened. Otherwise it is reloaded every time it drops down, so it always reflects the
        ' current jenis.
        If e.Cell.Column.Index = 2 Then ' msisdn1
            If GrdCusS.ActiveRow.Cells(1).Text = "" Then
                e.Cancel = True
            Else
                P_msisdn()
            End If
        End If
    End Sub

    Private Sub TBoxCari_KeyDown(ByVal sender As Object, _
                             ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxCari.KeyDown
        ' Only Enter triggers the database lookup (RbtnC2). The in-grid prefix modes also run on
        ' every keystroke through TBoxCari_TextChanged.
        If e.KeyCode = Keys.Enter Then
            If RbtnC1.Checked = True Or RbtnC3.Checked = True Then
                Dim grw As UltraGridRow
                For Each grw In GrdCus.Rows
                    If RbtnC1.Checked = True Then
                        ' This is a case-insensitive prefix match: the cell text is cut to the
                        ' length of the trimmed query. For example, "ab" matches "Abdul" in cell
                        ' 2. An empty query compares "" with "", so it activates the first row.
                        If TBoxCari.Text.Trim.ToLower = _
                            Microsoft.VisualBasic.Left(grw.Cells(2).Text.ToLower, _
                                                       TBoxCari.Text.Trim.Length) Then
                            grw.Activate()
                            Exit For
                        End If
                    End If
                    If RbtnC3.Checked = True Then
                        If TBoxCari.Text.Trim.ToLower = _
                            Microsoft.VisualBasic.Left(grw.Cells(4).Text.ToLower, _
                                                       TBoxCari.Text.Trim.Length) Then
                            grw.Activate()
                            Exit For
                        End If
                    End If
                Next
            End If

            If RbtnC2.Checked = True Then
                ' The connection is opened only for this mode and closed after the Try, whether or
                ' not the query failed.
                mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
                Dim myreader2 As MySqlDataReader
                Dim strcd_cust1, cd_custg As String

                Try
                    mycn.Open()

                    mySQL = "SELECT DISTINCT `cd_cust` FROM `master_customer_sev` " & _
                            "WHERE `branch`=@branch and msisdn2=@msisdn2"
                    myCommand = New MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@msisdn2", TBoxCari.Text.Trim)
                    myreader2 = myCommand.ExecuteReader()
                    ' A NULL cd_cust becomes "", and its zero-length prefix matches the first grid
                    ' row. The grid's cell 1 only has to begin with the returned code, and this
                    ' comparison is case-sensitive.
                    Do While myreader2.Read()
                        strcd_cust1 = IIf(IsDBNull(myreader2.Item("cd_cust")), "", myreader2.Item("cd_cust"))
                        Dim grw1 As UltraGridRow
                        For Each grw1 In GrdCus.Rows
                            cd_custg = grw1.Cells(1).Text
                            If strcd_cust1.Trim = Microsoft.VisualBasic.Left(cd_custg, strcd_cust1.Trim.Length) Then
                                grw1.Activate()
                                ' GoTo leaves both the For and the Do at once so that the reader
                                ' is closed next. Without a match, Exit Do ends the loop after the
                                ' first returned cd_cust, so any later codes are not tried.
                                GoTo loop1
                            End If
                        Next
                        Exit Do
                    Loop
loop1:
                    myreader2.Close()

                Catch myerror As Exception
                    MessageBox.Show("Error code " & myerror.Message)
                End Try
                mycn.Close()
            End If

        End If
    End Sub

    Private Sub TBoxCari_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBoxCari.TextChanged
        ' This repeats the Enter-key prefix search on each edit, so the active row follows the
        ' text as it is typed. The RbtnC2 database mode is deliberately left to Enter only.
        If GrdCus.Rows.Count > 0 Then
            If RbtnC1.Checked = True Or RbtnC3.Checked = True Then
                Dim grw As UltraGridRow
                For Each grw In GrdCus.Rows
                    If RbtnC1.Checked = True Then
                        If TBoxCari.Text.Trim.ToLower = _
                            Microsoft.VisualBasic.Left(grw.Cells(2).Text.ToLower, _
                                                       TBoxCari.Text.Trim.Length) Then
                            grw.Activate()
                            Exit For
                        End If
                    End If
                    If RbtnC3.Checked = True Then
                        If TBoxCari.Text.Trim.ToLower = _
                            Microsoft.VisualBasic.Left(grw.Cells(4).Text.ToLower, _
                                                       TBoxCari.Text.Trim.Length) Then
                            grw.Activate()
                            Exit For
                        End If
                    End If
                Next
            End If
        End If
    End Sub

    Private Sub GrdCusS_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GrdCusS.BeforeRowsDeleted
        ' The grid's own confirmation is suppressed and replaced by the Yes/No prompt below, which
        ' names cell 0 (the row number) of the active row.
        e.DisplayPromptMsg = False
        ' When intDelete is 0, the delete is cancelled silently and the rows stay in the grid.
        If intDelete = 0 Then
            e.Cancel = True
            Exit Sub
        End If
        Dim a As System.Windows.Forms.DialogResult
        a = MessageBox.Show("Hapus baris " & Me.GrdCusS.ActiveRow.Cells(0).Value & ", Lanjut ?", "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If System.Windows.Forms.DialogResult.No = a Then
            e.Cancel = True
            Exit Sub
        End If
        ' Only rows already stored (cell 4 = 0) issue a DELETE, one for each such row in e.Rows. A
        ' row with 1 in cell 4 exists only in DtSev, so letting the grid remove it is enough.
        Dim delRow As UltraGridRow
        Dim booLama As Boolean = False
        For Each delRow In e.Rows
            If delRow.Cells(4).Value = 0 Then booLama = True
        Next
        ' The connection is opened only when at least one selected row is already stored. A
        ' selection made up only of new rows skips the database entirely.
        If booLama Then ' baris data lama di database
            Dim mycn As New MySqlConnection
            mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Dim strjns As String
            Try
                mycn.Open()
                For Each delRow In e.Rows
                    If delRow.Cells(4).Value = 0 Then
                        Dim idx As Integer
                        strjns = delRow.Cells(1).Text.Trim
                        ' This maps the jenis text in cell 1 through DtSJenis, comparing column 0
                        ' and taking column 1. The result is not part of the DELETE's WHERE
                        ' clause.
                        For idx = 0 To DtSJenis.Rows.Count - 1
                            If strjns.Trim = DtSJenis.Rows(idx).Item(0).ToString.Trim Then
                                strjns = DtSJenis.Rows(idx).Item(1)
                                Exit For
                            End If
                        Next
                        mySQL = "DELETE FROM master_customer_sev " & _
                                "WHERE `msisdn1`=@msisdn1 " & _
                                "and `msisdn2`=@msisdn2 and branch=@branch" & _
                                                                        " and cd_cust=@cd_cust"
                        myCommand = New MySqlCommand(mySQL, mycn)
                        ' The row is identified by msisdn1 and msisdn2 from cells 6 and 7, the
                        ' current branch, and the customer code in TBoxKode. The code comes from
                        ' the form, not from the row.
                        myCommand.Parameters.AddWithValue("@msisdn1", delRow.Cells(6).Text.Trim)
                        myCommand.Parameters.AddWithValue("@msisdn2", delRow.Cells(7).Text.Trim)
                        myCommand.Parameters.AddWithValue("@branch", strgbra)
                        myCommand.Parameters.AddWithValue("@cd_cust", Me.TBoxKode.Text)
                        myCommand.ExecuteNonQuery()
                    End If
                Next

                MessageBox.Show("Data Pelanggan " & Me.TBoxNama.Text & " telah disimpan")
                ' After the stored rows are deleted, the save tool is disabled, because nothing is
                ' left pending from this delete.
                Me.TBarM.Tools(1).SharedProps.Enabled = False
            Catch myerror As Exception
                MessageBox.Show("Error Code " & myerror.Message)
                ' If any DELETE fails, the grid removal is cancelled so the rows stay visible. Any
                ' DELETEs that already ran on this connection are not undone here.
                e.Cancel = True
            End Try
            mycn.Close()
        End If
    End Sub

    Private Sub GrdCusS_CellChange(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdCusS.CellChange
        Dim idx As Integer
        If e.Cell.DataChanged Then
            ' New rows (cell 4 = 1) only need the save tool enabled, and only when intCreate is 1.
            ' They are not flagged in cell 5 because the whole row is still unsaved.
            If Me.GrdCusS.ActiveRow.Cells(4).Value = 1 Then ' new row
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else ' row lama
                idx = e.Cell.Column.Index
                ' A stored row's jenis is locked. The edit is reverted and the handler exits, so
                ' the column-1 reset further down is reached only for new rows.
                Select Case idx
                    Case 1
                        MessageBox.Show("Jenis tidak boleh diganti jika sudah disimpan")
                        e.Cell.CancelUpdate()
                        Exit Sub
                End Select
                If intEdit = 1 Then
                    ' Cell 5 = 1 marks a stored row as edited. This happens only when intEdit is
                    ' 1; otherwise the change is accepted in the grid without marking the row or
                    ' enabling the save tool.
                    Me.GrdCusS.ActiveRow.Cells(5).Value = 1
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
            idx = e.Cell.Column.Index
            Select Case idx
                ' Changing jenis invalidates both numbers, so cells 2 and 3 are cleared and the
                ' msisdn1 choices are reloaded for the new jenis.
                Case 1 'jenis
                    Me.GrdCusS.ActiveRow.Cells(2).Value = ""
                    Me.GrdCusS.ActiveRow.Cells(3).Value = ""
                    Call P_msisdn()
            End Select
        End If
    End Sub

    Private Sub GrdCusS_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GrdCusS.KeyUp
        ' Delete and Backspace are left to normal cell editing. When no cell is active, the
        ' handler exits here, so every later branch can rely on ActiveCell being set.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GrdCusS.ActiveCell) Then

            ' With an empty grid, a first row is seeded: number 1, cell 4 = 1 (new) and cell 5 = 0
            ' (unedited). The cursor is then put on its jenis cell.
            If IsNothing(GrdCusS.ActiveCell) And Me.GrdCusS.Rows.Count = 0 Then
                Dim DR As DataRow = Me.DtSev.NewRow
                DR(0) = 1
                DR(4) = 1
                DR(5) = 0
                Me.DtSev.Rows.Add(DR)
                Me.GrdCusS.Refresh()
                ' The grid row is looked up by DtSev's last index, which relies on the grid
                ' showing rows in the table's order.
                Me.GrdCusS.Rows(DtSev.Rows.Count - 1).Activate()
                Me.GrdCusS.ActiveRow.Cells(1).Activate()
                ' F2 puts the newly active cell into edit mode, so typing can continue without a
                ' click.
                SendKeys.Send("{F2}")
            End If
            Exit Sub
        End If

        Dim idx1 As Integer
        Dim strjns, strch As String
        strch = ""
        strjns = Me.GrdCusS.ActiveRow.Cells(1).Text
        ' The jenis code for the active row is looked up here. strch is not read again in this
        ' handler.
        For Each DR1 As DataRow In DtSJenis.Rows
            If DR1(0) = strjns Then
                strch = DR1(1)
                Exit For
            End If
        Next
        Select Case e.KeyCode
            ' Enter and Right step across no, jenis, msisdn1 and msisdn2. From msisdn2, the cursor
            ' moves to the next row's jenis, or a new row is appended when it is on the last row.
            Case Keys.Enter, Keys.Right '39
                Dim IsAddRow As Boolean = False
                ' The case labels compare against the column's text form in lower case, so they
                ' must match the column keys exactly.
                Select Case GrdCusS.ActiveCell.Column.ToString.ToLower
                    Case "no"
                        Me.GrdCusS.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                    Case "jenis"
                        Me.GrdCusS.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                    Case "msisdn1"
                        Me.GrdCusS.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    Case "msisdn2"
                        idx1 = GrdCusS.ActiveCell.Column.Index
                        If Me.GrdCusS.ActiveRow.Index < GrdCusS.Rows.Count - 1 Then
                            Me.GrdCusS.Rows(GrdCusS.ActiveRow.Index + 1).Activate()
                            Me.GrdCusS.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        ElseIf GrdCusS.ActiveRow.Index = GrdCusS.Rows.Count - 1 Then
                            Dim DR As DataRow = Me.DtSev.NewRow
                            ' The new row's number is the last row's number plus one; for example,
                            ' a last row numbered 3 gives a new row numbered 4.
                            DR(0) = Me.GrdCusS.ActiveRow.Cells(0).Value + 1
                            DR(4) = 1
                            DR(5) = 0
                            Me.DtSev.Rows.Add(DR)
                            Me.GrdCusS.Refresh()
                            Me.GrdCusS.Rows(DtSev.Rows.Count - 1).Activate()
                            ' The row count is odd after adding the 1st, 3rd, 5th row and so on,
                            ' so those rows get khaki shading.
                            If Me.GrdCusS.Rows.Count Mod 2 = 1 Then
                                Me.GrdCusS.ActiveRow.CellAppearance.BackColor = Color.Khaki
                                Me.GrdCusS.ActiveRow.CellAppearance.BackColor2 = Color.White
                                Me.GrdCusS.ActiveRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                            End If
                            Me.GrdCusS.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        End If
                End Select
            Case Keys.Down '40
                ' Down keeps the same column. On the last row, it appends a new numbered row in
                ' the same way as Enter on msisdn2.
                idx1 = GrdCusS.ActiveCell.Column.Index
                If Me.GrdCusS.ActiveRow.Index = GrdCusS.Rows.Count - 1 Then
                    Dim DR As DataRow = Me.DtSev.NewRow
                    DR(0) = Me.GrdCusS.ActiveRow.Cells(0).Value + 1
                    DR(4) = 1
                    DR(5) = 0
                    Me.DtSev.Rows.Add(DR)
                    Me.GrdCusS.Refresh()
                    Me.GrdCusS.Rows(DtSev.Rows.Count - 1).Activate()
                    Me.GrdCusS.ActiveRow.Cells(idx1).Activate()
                    If Me.GrdCusS.Rows.Count Mod 2 = 1 Then
                        Me.GrdCusS.ActiveRow.CellAppearance.BackColor = Color.Khaki
                        Me.GrdCusS.ActiveRow.CellAppearance.BackColor2 = Color.White
                        Me.GrdCusS.ActiveRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                    End If
                    SendKeys.Send("{F2}")
                ElseIf Me.GrdCusS.ActiveRow.Index < GrdCusS.Rows.Count - 1 Then
                    Me.GrdCusS.Rows(GrdCusS.ActiveRow.Index + 1).Activate()
                    Me.GrdCusS.ActiveRow.Cells(idx1).Activate()
                    SendKeys.Send("{F2}")
                End If
            Case Keys.Up '38
                idx1 = GrdCusS.ActiveCell.Column.Index
                ' Up does nothing on the first row and never adds rows.
                If Me.GrdCusS.ActiveRow.Index > 0 Then
                    Me.GrdCusS.Rows(GrdCusS.ActiveRow.Index - 1).Activate()
                    Me.GrdCusS.ActiveRow.Cells(idx1).Activate()
                    SendKeys.Send("{F2}")
                End If
            Case Keys.Left '37
                ' Left walks back across the columns. From "no", it wraps to the previous row's
                ' jenis cell, or stays put on the first row.
                Select Case GrdCusS.ActiveCell.Column.ToString.ToLower
                    Case "no"
                        If Me.GrdCusS.ActiveRow.Index > 0 Then
                            Me.GrdCusS.Rows(GrdCusS.ActiveRow.Index - 1).Activate()
                            Me.GrdCusS.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        End If
                    Case "jenis"
                        Me.GrdCusS.ActiveRow.Cells(0).Activate()
                        SendKeys.Send("{F2}")
                    Case "msisdn1"
                        Me.GrdCusS.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                    Case "msisdn2"
                        Me.GrdCusS.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                End Select

        End Select
    End Sub

    Private Sub GrdCusS_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrdCusS.MouseClick
        ' A click on an empty grid seeds row 1, the same way the key handler does. The count is
        ' then 1, which is odd, so this row always gets the khaki shading.
        If Me.GrdCusS.Rows.Count = 0 Then
            Dim DR As DataRow = Me.DtSev.NewRow
            DR(0) = 1
            DR(4) = 1
            DR(5) = 0
            Me.DtSev.Rows.Add(DR)
            Me.GrdCusS.Refresh()
            Me.GrdCusS.Rows(0).Activate()
            Me.GrdCusS.ActiveRow.Cells(1).Activate()
            If Me.GrdCusS.Rows.Count Mod 2 = 1 Then
                Me.GrdCusS.ActiveRow.CellAppearance.BackColor = Color.Khaki
                Me.GrdCusS.ActiveRow.CellAppearance.BackColor2 = Color.White
                Me.GrdCusS.ActiveRow.CellAppearance.BackGradientStyle = GradientStyle.Default
            End If
            SendKeys.Send("{F2}")
        End If
    End Sub

    Private Sub GrdUnit_CellChange(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdUnit.CellChange
        If e.Cell.DataChanged Then
            ' Only when intspecial is 1 does a unit edit set cell 4 of that row to 1 and enable
            ' the save tool. Otherwise the grid change is left unmarked.
            If intspecial = 1 Then
                TBarM.Tools(1).SharedProps.Enabled = True
                GrdUnit.ActiveRow.Cells(4).Value = 1
            End If
        End If
    End Sub

    Private Sub GrdUnit_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GrdUnit.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter moves to cell 2 of the current row, and from "jumlah" to cell 2 of the
                ' next row. On the last row, nothing happens and no row is added.
                Select Case GrdUnit.ActiveCell.Column.ToString.ToLower
                    Case "no", "produk"
                        GrdUnit.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                    Case "jumlah"
                        If Me.GrdUnit.ActiveRow.Index < GrdUnit.Rows.Count - 1 Then
                            Me.GrdUnit.Rows(GrdUnit.ActiveRow.Index + 1).Activate()
                            Me.GrdUnit.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}")
                        End If
                End Select
        End Select
    End Sub

    Public Sub P_msisdn()
        Dim strjns, strch As String
        strch = ""
        strjns = Me.GrdCusS.ActiveRow.Cells(1).Text
        ' The active row's jenis in cell 1 is mapped through DtSJenis to a code in strch. When no
        ' entry matches, the method returns before connecting, and the current list is left
        ' unchanged.
        For Each DR As DataRow In DtSJenis.Rows
            If DR(0) = strjns Then
                strch = DR(1)
                Exit For
            End If
        Next
        If strch = "" Then Exit Sub

        Dim mycn As New MySqlConnection
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim myreader As MySqlDataReader
        Dim m1msisdn, m1nama, stmsg As String
        Try
            mycn.Open()
            stmsg = ""

            ' The list is cleared before the Select Case. A code other than "1" or "2" therefore
            ' leaves DtSMsisdn1 empty.
            DtSMsisdn1.Rows.Clear()
            Select Case strch
                ' Code "1" loads every number and name of the branch from master_sev_tld, sorted
                ' by msisdn. NULL values become empty strings.
                Case "1"
                    mySQL = "select `msisdn`, `name` " & _
                            "from `master_sev_tld` where `branch`=@branch order by `msisdn`"
                    myCommand = New MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myreader = myCommand.ExecuteReader()
                    Do While myreader.Read()
                        m1nama = IIf(IsDBNull(myreader.Item("name")), "", myreader.Item("name"))
                        m1msisdn = IIf(IsDBNull(myreader.Item("msisdn")), "", myreader.Item("msisdn"))
                        Dim DR As DataRow = Me.DtSMsisdn1.NewRow
                        DR(0) = m1msisdn
                        DR(1) = m1nama
                        DtSMsisdn1.Rows.Add(DR)
                    Loop
                    myreader.Close()
                    Me.DtSMsisdn1.Columns(0).Caption = "MSISDN TLD"
                    Me.DtSMsisdn1.Columns(1).Caption = "NAMA TLD"
                    ' Column 2 (msisdn1) is given CboSMsisdn1 as its value list, and column 3 is
                    ' made a drop-down list.
                    Me.GrdCusS.DisplayLayout.Bands(0).Columns(2).ValueList = CboSMsisdn1
                    Me.GrdCusS.DisplayLayout.Bands(0).Columns(3).Style = ColumnStyle.DropDownList
                Case "2" ' sde
                    mySQL = "select `msisdn`, `name` " & _
                            "from `master_sev_sd` where `branch`=@branch and `jenis`='1' order by `msisdn`"
                    myCommand = New MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myreader = myCommand.ExecuteReader()
                    Do While myreader.Read()
                        m1nama = IIf(IsDBNull(myreader.Item("name")), "", myreader.Item("name"))
                        m1msisdn = IIf(IsDBNull(myreader.Item("msisdn")), "", myreader.Item("msisdn"))
                        Dim DR As DataRow = Me.DtSMsisdn1.NewRow
                        DR(0) = m1msisdn
                        DR(1) = m1nama
                        Me.DtSMsisdn1.Rows.Add(DR)
                    Loop
                    myreader.Close()
                    Me.DtSMsisdn1.Columns(0).Caption = "MSISDN SDe"
                    Me.DtSMsisdn1.Columns(1).Caption = "NAMA SDe"
                    Me.GrdCusS.DisplayLayout.Bands(0).Columns(2).ValueList = CboSMsisdn1
                    Me.GrdCusS.DisplayLayout.Bands(0).Columns(3).Style = ColumnStyle.DropDownList
            End Select
        Catch myerror As Exception
            ' On failure, the message is shown and DtSMsisdn1 keeps any rows that were added
            ' before the error.
            MessageBox.Show("Error Code " & myerror.Message)
        End Try

        mycn.Close()
    End Sub

    Private Sub RbtnC3_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnC3.CheckedChanged
        ' Each radio button only changes the search box's tooltip. The search mode itself is read
        ' from the Checked states when a search runs.
        Me.TTips.SetToolTip(Me.TBoxCari, "Pencarian dengan No. HP")
    End Sub

    Private Sub RbtnC2_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnC2.CheckedChanged
        Me.TTips.SetToolTip(Me.TBoxCari, "Pencarian dengan No. SDc\RSc")
    End Sub

End Class
