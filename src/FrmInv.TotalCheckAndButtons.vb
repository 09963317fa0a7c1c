' ChkGt checks every invoice header of the current branch (strgbra), except type '014', against
' the sum of three detail tables, and lists each invoice whose header amount differs from that sum
' by more than 5. It runs three grouped queries on one connection, one after another, and merges
' their results into an in-memory table keyed by trno before comparing. The other handlers open
' child MDI forms, stripe alternate grid rows, and ask for approval when a grid price is lowered
' below a reference cell. They read values kept outside this class, such as strusr, intappv,
' strusrapprove and strkdcbg.
Imports MySql.Data.MySqlClient

Partial Public Class FrmInv
    Inherits System.Windows.Forms.Form

    Public Sub ChkGt()
        ' The wait cursor stays until one of the two resets near the end of the method, which run
        ' on both the success path and the error path.
        Me.Cursor = Cursors.WaitCursor
        Dim con As New MySqlConnection
        Dim cmd As New MySqlCommand
        Dim EMClass As New NorneMex
        con = EMClass.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim dt As DataTable
        Dim ds As MySqlDataReader
        Dim str As String
        dt = New DataTable
        Dim dc1 As New DataColumn()
        Dim dc2 As New DataColumn()
        Dim dc3 As New DataColumn()
        Dim dc4 As New DataColumn()
        Dim dc5 As New DataColumn()
        Dim dPrimaryKeys(1) As DataColumn
        dc1.Caption = "trno"
        dc1.ColumnName = "trno"
        ' Missing header numbers are stored as 0 rather than DBNull, so the trno filter used later
        ' always has a number to compare.
        dc1.DataType = Type.GetType("System.Int64")
        dc1.DefaultValue = 0
        dc2.Caption = "total"
        dc2.ColumnName = "total"
        dc2.DataType = Type.GetType("System.Decimal")
        dc3.Caption = "fisik"
        dc3.ColumnName = "fisik"
        dc3.DataType = Type.GetType("System.Decimal")
        dc4.Caption = "sev"
        dc4.ColumnName = "sev"
        dc4.DataType = Type.GetType("System.Decimal")
        dc5.Caption = "sevu"
        dc5.ColumnName = "sevu"
        dc5.DataType = Type.GetType("System.Decimal")
        dt.Columns.Add(dc1)
        dt.Columns.Add(dc2)
        dt.Columns.Add(dc3)
        dt.Columns.Add(dc4)
        dt.Columns.Add(dc5)
        ' With trno as the primary key, a second row with the same trno would throw. Each merge
        ' loop below therefore looks up the trno before it adds a row.
        dPrimaryKeys(0) = dt.Columns("trno")
        dt.PrimaryKey = dPrimaryKeys
        Dim row1 As DataRow
        Dim row2 As DataRow
        Dim row3 As DataRow
        Dim Dfb As Int64
        Dim Fnd As Boolean
        Try
            con.Open()
            dt.Rows.Clear()

            ' The first query fills column 4 (sevu) from trdinvfc. Because of the LEFT JOIN, a
            ' header with no detail lines returns a NULL sum, which is stored as 0. For example,
            ' lines of 2×500−0 and 1×300−50 give 1250.
            str = "select a.`trno`,a.`tagihan`,sum((d.`qty`*d.`price`)-d.`disca`) as `total3`"
            str = str + " from `trhinvfa` a left join `trdinvfc` d on (a.`branch`=d.`branch` and a.`trno`=d.`trno`)"
            str = str + " where a.`branch`=@branch and a.`type`<>'014' group by a.`branch`,a.`trno` order by a.`branch`,a.`trno`"
            cmd = New MySql.Data.MySqlClient.MySqlCommand(str, con)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            ' MySqlConnection allows only one open reader at a time, so each reader is closed
            ' before the next ExecuteReader on the same connection.
            ds = cmd.ExecuteReader
            While ds.Read()
                row1 = dt.NewRow
                row1(0) = IIf(IsDBNull(ds("trno")), 0, ds("trno"))
                row1(1) = IIf(IsDBNull(ds("tagihan")), 0, ds("tagihan"))
                row1(2) = 0
                row1(3) = 0
                row1(4) = IIf(IsDBNull(ds("total3")), 0, ds("total3"))
                dt.Rows.Add(row1)
            End While
            ds.Close()

            ' The second query adds the trdinvfa line totals into column 2 (fisik), not into the
            ' column named total.
            str = "select a.`trno`,a.`tagihan`,sum((b.`qty`*b.`price`)-b.`disca`) as `total1`"
            str = str + " from `trhinvfa` a left join `trdinvfa` b on (a.`branch`=b.`branch` and a.`trno`=b.`trno`)"
            str = str + " where a.`branch`=@branch and a.`type`<>'014' group by a.`branch`,a.`trno` order by a.`branch`,a.`trno`"
            cmd = New MySql.Data.MySqlClient.MySqlCommand(str, con)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            ds = cmd.ExecuteReader
            While ds.Read()
                Dfb = IIf(IsDBNull(ds("trno")), 0, ds("trno"))
                Fnd = False
                ' Select returns at most one row because trno is the key. Exit For stops after
                ' that row, and Fnd stays False only when the first query did not return this
                ' trno.
                For Each row1 In dt.Select("trno=" & CStr(Dfb), "trno")
                    row1(2) = row1(2) + IIf(IsDBNull(ds("total1")), 0, ds("total1"))
                    Fnd = True
                    Exit For
                Next
                ' A header seen only by this query gets a fresh row with its own tagihan and zeros
                ' in the other sums, so it is still compared at the end.
                If Fnd = False Then
                    row2 = dt.NewRow
                    row2(0) = Dfb
                    row2(1) = IIf(IsDBNull(ds("tagihan")), 0, ds("tagihan"))
                    row2(2) = IIf(IsDBNull(ds("total1")), 0, ds("total1"))
                    row2(3) = 0
                    row2(4) = 0
                    dt.Rows.Add(row2)
                End If
            End While
            ds.Close()

            ' The third query sums bayar from trdinvfb into column 3 (sev), using the same
            ' lookup-or-add merge as the second query.
            str = "select a.`trno`,a.`tagihan`,sum(c.`bayar`) as `total2` "
            str = str + " from `trhinvfa` a left join `trdinvfb` c on (a.`branch`=c.`branch` and a.`trno`=c.`trno`)"
            str = str + " where a.`branch`=@branch and a.`type`<>'014' group by a.`branch`,a.`trno` order by a.`branch`,a.`trno`"
            cmd = New MySql.Data.MySqlClient.MySqlCommand(str, con)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            ds = cmd.ExecuteReader
            While ds.Read()
                Dfb = IIf(IsDBNull(ds("trno")), 0, ds("trno"))
                Fnd = False
                For Each row2 In dt.Select("trno=" & CStr(Dfb), "trno")
                    row2(3) = row2(3) + IIf(IsDBNull(ds("total2")), 0, ds("total2"))
                    Fnd = True
                    Exit For
                Next
                If Fnd = False Then
                    row3 = dt.NewRow
                    row3(0) = Dfb
                    row3(1) = IIf(IsDBNull(ds("tagihan")), 0, ds("tagihan"))
                    row3(2) = 0
                    row3(3) = IIf(IsDBNull(ds("total2")), 0, ds("total2"))
                    row3(4) = 0
                    dt.Rows.Add(row3)
                End If
            End While
            ds.Close()
        Catch ex As Exception
            ' Any failure in the open, queries or merge lands here. The message shows only the
            ' exception text after an "Error Code " prefix.
            MessageBox.Show("Error Code " & ex.Message)
            dt.Rows.Clear()
        End Try

        ' Runs after the Catch as well. If a query fails, the table is emptied, so nothing is
        ' checked.
        con.Close()
        con.Dispose()

        Dim strs As String
        strs = ""
        If dt.Rows.Count > 0 Then
            For Each row3 In dt.Rows
                ' The row is flagged when column 1 differs from columns 2+3+4 by more than 5 in
                ' either direction. For example, tagihan 1000 against 990+0+3 = 993 gives 7, which
                ' is flagged as "1000 = 7.00"-style text for that trno. Against 997 the gap is 3
                ' and is ignored, and against 1008 the gap is −8 and is flagged.
                If row3(1) <> (row3(2) + row3(3) + row3(4)) And ((row3(1) - (row3(2) + row3(3) + row3(4))) > 5 Or ((row3(2) + row3(3) + row3(4)) - row3(1)) > 5) Then
                    If strs = "" Then
                        ' FormatNumber keeps two decimals and groups digits (the last
                        ' TriState.True). The first entry has no leading separator, and later
                        ' entries are joined with "; ".
                        strs = row3(0) & " = " & FormatNumber(row3(1) - (row3(2) + row3(3) + row3(4)), 2, TriState.UseDefault, TriState.UseDefault, TriState.True)
                    Else
                        strs = strs & "; " & row3(0) & " = " & FormatNumber(row3(1) - (row3(2) + row3(3) + row3(4)), 2, TriState.UseDefault, TriState.UseDefault, TriState.True)
                    End If
                End If
            Next
            ' The cursor is reset before the message box so the dialog does not appear under a
            ' wait cursor.
            Me.Cursor = Cursors.Default
            If strs.Trim <> "" Then
                MessageBox.Show("Daftar No. Invoice yang salah Grand Total : " & vbCrLf & strs)
            End If
        End If
        dt.Clear()
        ' This second reset covers the path where the table is empty, for example after an error,
        ' and the block above was skipped.
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BtnFaktur_Click(sender As Object, e As EventArgs) Handles BtnFaktur.Click
        Dim FrmB As New FrmInvAllPrint
        ' The cast assumes this form was opened as an MDI child of FrmMain. The new form is
        ' attached to the same parent.
        Dim MDIParent1 As FrmMain = CType(Me.MdiParent, FrmMain)
        ' The print setting intPrint is handed to the print form before it is shown.
        FrmB.intfprint = intPrint
        FrmB.MdiParent = MDIParent1
        FrmB.Show()
    End Sub

    Private Sub GridInv_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GridInv.InitializeRow
        ' Only odd indexes (the 2nd, 4th, 6th rows…) get the khaki-to-white gradient. Even rows
        ' keep the grid's default appearance.
        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor = Color.Khaki
            e.Row.CellAppearance.BackColor2 = Color.White
            e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
        End If
    End Sub

    Private Sub GridInvS_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GridInvS.InitializeRow
        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor = Color.Khaki
            e.Row.CellAppearance.BackColor2 = Color.White
            e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
        End If
    End Sub

    Private Sub GridInvSU_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GridInvSU.InitializeRow
        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor = Color.Khaki
            e.Row.CellAppearance.BackColor2 = Color.White
            e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
        End If
    End Sub

    Private Sub BtnExcel_Click(sender As Object, e As EventArgs) Handles BtnExcel.Click
        Dim FrmB As New FrmInvExcel
        Dim mdi As FrmMain = CType(Me.MdiParent, FrmMain)
        FrmB.MdiParent = mdi
        ' The excel form receives strkdcbg before Show, so it is set before the form's load runs.
        FrmB.strkdcbg = strkdcbg
        FrmB.Show()
    End Sub

    Private Sub BtnExcel1_Click(sender As Object, e As EventArgs) Handles BtnExcel1.Click
        Dim FrmB As New FrmInvExcel1
        Dim mdi As FrmMain = CType(Me.MdiParent, FrmMain)
        FrmB.MdiParent = mdi
        FrmB.strkdcbg = strkdcbg
        FrmB.Show()
    End Sub

    ''' <summary>
    ''' The check runs only when focus leaves the grid while column 4 is the active cell and the
    ''' reference value in column 11 is positive.
    ''' </summary>
    Private Sub GridInv_LostFocus(sender As Object, e As EventArgs) Handles GridInv.LostFocus
        Try
            If GridInv.Rows.Count > 0 Then
                ' If no cell is active, reading ActiveCell.Column throws. The empty Catch then
                ' ends the handler quietly.
                If GridInv.ActiveCell.Column.Index = 4 Then
                    If GridInv.ActiveRow.Cells(11).Value > 0 Then
                        ' An entry in column 26 marks the row as already approved, so later
                        ' reductions on that row are not rechecked. For example, with column 11 at
                        ' 50000 and 45000 entered while column 26 is empty, approval is required.
                        If GridInv.ActiveRow.Cells(4).Value < GridInv.ActiveRow.Cells(11).Value And GridInv.ActiveRow.Cells(26).Text = "" Then
                            ' When intappv is 1, the current user is recorded as approver without
                            ' a prompt.
                            If intappv = 1 Then
                                GridInv.ActiveRow.Cells(26).Value = strusr
                            Else
                                Dim FrmAuthorization As New FrmLoginS
                                FrmAuthorization.strkdmdl = "inv"
                                ' ShowDialog blocks until the login form closes, and strusrapprove
                                ' is read right after that.
                                FrmAuthorization.ShowDialog()
                                ' A blank approver counts as a refusal: the price is put back to
                                ' the column 11 value and the user is told that it cannot be
                                ' changed.
                                If strusrapprove.Trim = "" Then
                                    GridInv.ActiveRow.Cells(4).Value = GridInv.ActiveRow.Cells(11).Value
                                    MessageBox.Show("Harga tidak dapat diganti")
                                Else
                                    GridInv.ActiveRow.Cells(26).Value = strusrapprove
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This handler applies the same approval rule to GridInvSU, using column 5 as the price,
    ''' column 12 as the reference and column 25 as the approver.
    ''' </summary>
    Private Sub GridInvSU_LostFocus(sender As Object, e As EventArgs) Handles GridInvSU.LostFocus
        Try
            If GridInvSU.Rows.Count > 0 Then
                If GridInvSU.ActiveCell.Column.Index = 5 Then
                    If GridInvSU.ActiveRow.Cells(12).Value > 0 Then
                        If GridInvSU.ActiveRow.Cells(5).Value < GridInvSU.ActiveRow.Cells(12).Value And GridInvSU.ActiveRow.Cells(25).Text = "" Then
                            If intappv = 1 Then
                                GridInvSU.ActiveRow.Cells(25).Value = strusr
                            Else
                                Dim FrmAuthorization As New FrmLoginS
                                FrmAuthorization.strkdmdl = "inv"
                                FrmAuthorization.ShowDialog()
                                If strusrapprove.Trim = "" Then
                                    GridInvSU.ActiveRow.Cells(5).Value = GridInvSU.ActiveRow.Cells(12).Value
                                    MessageBox.Show("Harga tidak dapat diganti")
                                Else
                                    GridInvSU.ActiveRow.Cells(25).Value = strusrapprove
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The bulk form is opened as a sibling MDI child, and no values are passed to it.
    ''' </summary>
    Private Sub BtnBulk_Click(sender As Object, e As EventArgs) Handles BtnBulk.Click
        Dim FrmB As New FrmInvBulk
        Dim MDIParent1 As FrmMain = CType(Me.MdiParent, FrmMain)
        FrmB.MdiParent = MDIParent1
        FrmB.Show()
    End Sub
End Class
