' Loads one branch's sales-incentive settings from MySQL into four in-memory tables (DTProduk,
' DtTarget, DtFinal, DtLevel) that back four grids, plus two numeric boxes, and writes them back.
' Ptampil clears and refills every table for the branch in strgbra. PSaved first pushes pending
' grid edits into those tables, then either clears the branch's stored settings or rewrites them,
' with every value bound as a numbered parameter through PParam. The toolbar handler calls Ptampil
' after each save, so the grids always show what the database holds afterwards. The KeyUp handlers
' move the active cell between the editable columns and open it for editing, and GridFinal can add
' rows from the keyboard or a mouse click.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid


Public Class FrmInsentif

    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Dim boobaru As Boolean
    Dim mycn As New MySqlConnection
    ''' <summary>
    ''' mySQL and myCommand are used only for the master_setup read at the end of Ptampil; the other
    ''' queries use local variables.
    ''' </summary>
    Dim mySQL As String
    Dim strpes As String
    Dim myCommand As MySqlCommand

    ''' <summary>
    ''' Repeats the toolbar setup from Load each time the form regains focus. F_frmrights is called
    ''' with the user's group and "penjualan42", and the intPreview and intPrint flags are read
    ''' afterwards. Tool 2, which the click handler maps to the clear-all save, is disabled every
    ''' time.
    ''' </summary>
    Private Sub FrmInsentif_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "penjualan42")
        Me.TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            Me.TBarM.Tools(3).SharedProps.Enabled = True
        Else
            Me.TBarM.Tools(3).SharedProps.Enabled = False
        End If
    End Sub

    Private Sub FrmInsentif_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "penjualan42")
        Me.TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            Me.TBarM.Tools(3).SharedProps.Enabled = True
        Else
            Me.TBarM.Tools(3).SharedProps.Enabled = False
        End If
        ' The data is loaded only after the toolbar state is set.
        Ptampil()
    End Sub

    ''' <summary>
    ''' Refills the four tables and the two boxes from five queries, run one after another on a
    ''' single connection, all filtered by strgbra except the product list. Products come first
    ''' because the incentive query only updates rows that already exist in DTProduk. The tables are
    ''' cleared before the Try, so a connection failure leaves empty grids. A failure partway
    ''' through leaves the tables loaded so far and the rest empty.
    ''' </summary>
    Sub Ptampil()
        Me.Cursor = Cursors.WaitCursor

        Dim Cn As New MySqlConnection
        Cn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        DTProduk.Rows.Clear()
        DtTarget.Rows.Clear()
        DtFinal.Rows.Clear()
        DtLevel.Rows.Clear()
        Try

            Cn.Open()

            Dim strsql As String = Nothing
            Dim cmd As MySqlCommand
            Dim mydatareader As MySqlDataReader

            Dim sproduk As String = Nothing
            Dim sname As String = Nothing
            Dim drow As DataRow
            ' Cr gives each row a 1-based running number for the grid's first column, so the
            ' products are numbered 1, 2, 3 in reader order.
            Dim Cr As Integer

            strsql = "SELECT DISTINCT `product`,`desc` FROM `master_product`"
            cmd = New MySqlCommand(strsql, Cn)
            mydatareader = cmd.ExecuteReader()
            While mydatareader.Read()
                ' IIf evaluates both arms, so the reader value is always fetched; the DBNull test
                ' only decides which result is kept.
                sproduk = IIf(IsDBNull(mydatareader("product")), "", mydatareader("product"))
                sname = IIf(IsDBNull(mydatareader("desc")), "", mydatareader("desc"))
                drow = DTProduk.NewRow
                Cr = Cr + 1
                drow(0) = Cr
                drow(1) = sproduk
                drow(2) = sname
                ' Both incentives start at 0, so a product with no stored incentive shows zeros
                ' and PSaved's "sales>0 or tl>0" filter leaves it out.
                drow(3) = 0
                drow(4) = 0
                DTProduk.Rows.Add(drow)
            End While
            ' Each reader is closed before the next command runs, because a MySqlConnection can
            ' have only one open reader at a time.
            mydatareader.Close()

            strsql = "SELECT DISTINCT `product`, `sales_insentif`,`tl_insentif` FROM `master_product_insentif` WHERE `branch`=@branch"
            cmd = New MySqlCommand(strsql, Cn)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            mydatareader = cmd.ExecuteReader()
            While mydatareader.Read()
                sproduk = IIf(IsDBNull(mydatareader("product")), "", mydatareader("product"))
                ' Finds the product row by its kode column. Apostrophes are doubled so that a code
                ' containing a quote does not break the filter expression. Exit For updates only
                ' the first match. If one product has two descriptions, DISTINCT returns two rows,
                ' and only the first row, in kode order, receives the incentive.
                For Each drow In DTProduk.Select("kode='" & sproduk.Replace("'", "''") & "'", "kode")
                    drow(3) = IIf(IsDBNull(mydatareader("sales_insentif")), 0, mydatareader("sales_insentif"))
                    drow(4) = IIf(IsDBNull(mydatareader("tl_insentif")), 0, mydatareader("tl_insentif"))
                    Exit For
                Next
            End While
            mydatareader.Close()

            ' Resets the counter so the target rows are also numbered from 1.
            Cr = 0
            strsql = "SELECT DISTINCT `line`,`name`,`sales_point`,`tl_point` FROM `master_target` WHERE `branch`=@branch"
            cmd = New MySqlCommand(strsql, Cn)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            mydatareader = cmd.ExecuteReader()
            While mydatareader.Read()
                drow = DtTarget.NewRow
                Cr = Cr + 1
                drow(0) = Cr
                drow(1) = IIf(IsDBNull(mydatareader("name")), "", mydatareader("name"))
                drow(2) = IIf(IsDBNull(mydatareader("sales_point")), 0, mydatareader("sales_point"))
                drow(3) = IIf(IsDBNull(mydatareader("tl_point")), 0, mydatareader("tl_point"))
                ' Column 4 keeps the line number that PSaved uses as the key when it updates each
                ' master_target row. A null line becomes 0.
                drow(4) = IIf(IsDBNull(mydatareader("line")), 0, mydatareader("line"))
                DtTarget.Rows.Add(drow)
            End While
            mydatareader.Close()

            strsql = "SELECT DISTINCT `line`,`point1`,`point2`,`fin_point` FROM `master_target_final` WHERE `branch`=@branch"
            cmd = New MySqlCommand(strsql, Cn)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            mydatareader = cmd.ExecuteReader()
            While mydatareader.Read()
                drow = DtFinal.NewRow
                ' Columns 0 to 2 are read back by PSaved as point1, point2 and fin_point. The grid
                ' names them dari, sd and final.
                drow(0) = IIf(IsDBNull(mydatareader("point1")), 0, mydatareader("point1"))
                drow(1) = IIf(IsDBNull(mydatareader("point2")), 0, mydatareader("point2"))
                drow(2) = IIf(IsDBNull(mydatareader("fin_point")), 0, mydatareader("fin_point"))
                DtFinal.Rows.Add(drow)
            End While
            mydatareader.Close()

            strsql = "SELECT DISTINCT `code`,`name`,`target_kuasa_tm_ao` FROM `master_sales_level` WHERE `branch`=@branch"
            cmd = New MySqlCommand(strsql, Cn)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            mydatareader = cmd.ExecuteReader()
            While mydatareader.Read()
                drow = DtLevel.NewRow
                drow(0) = IIf(IsDBNull(mydatareader("name")), "", mydatareader("name"))
                drow(1) = IIf(IsDBNull(mydatareader("target_kuasa_tm_ao")), 0, mydatareader("target_kuasa_tm_ao"))
                ' The level code is kept in column 2 because PSaved updates master_sales_level by
                ' this code.
                drow(2) = IIf(IsDBNull(mydatareader("code")), 0, mydatareader("code"))
                DtLevel.Rows.Add(drow)
            End While
            mydatareader.Close()

            mySQL = "select `rs_aktif_ot_min`,`rs_aktif_ao_min`  from `master_setup`  where `branch`=@branch"
            myCommand = New MySqlCommand(mySQL, Cn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            mydatareader = myCommand.ExecuteReader()
            ' If the branch has several setup rows, the last one read sets the boxes. If it has
            ' none, the boxes keep the values they already held.
            While mydatareader.Read()
                TBoxRSOTMIN.Value = IIf(IsDBNull(mydatareader("rs_aktif_ot_min")), 0, mydatareader("rs_aktif_ot_min"))
                TBoxRSAOMIN.Value = IIf(IsDBNull(mydatareader("rs_aktif_ao_min")), 0, mydatareader("rs_aktif_ao_min"))
            End While
            mydatareader.Close()
        Catch ex As Exception
            ' Errors are only shown. The connection is closed after the Try in both cases, and the
            ' cursor is restored.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        Cn.Close()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Tools are matched by position. Tool 1 saves and tool 2 clears the branch's data; both reload
    ''' afterwards, even if PSaved reported an error. Tools 0 and 3 do nothing here.
    ''' </summary>
    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        Select Case e.Tool.Index
            Case 0
            Case 1
                PSaved("")
                Ptampil()
            Case 2
                PSaved("D")
                Ptampil()
            Case 3
            Case 4
                Me.Close()
        End Select
    End Sub

    Private Sub GrdProduk_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GrdProduk.InitializeRow
        ' Odd-indexed rows get a plain khaki background, so the rows alternate in colour. The
        ' other two grids use the same rule.
        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor = Color.Khaki
            e.Row.CellAppearance.BackColor2 = Color.White
            e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
        End If
    End Sub
    Private Sub GrdTarget_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GrdTarget.InitializeRow
        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor = Color.Khaki
            e.Row.CellAppearance.BackColor2 = Color.White
            e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
        End If
    End Sub
    Private Sub GridFinal_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GridFinal.InitializeRow
        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor = Color.Khaki
            e.Row.CellAppearance.BackColor2 = Color.White
            e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
        End If
    End Sub

    ''' <summary>
    ''' strstat "D" runs one batch that deletes the branch's product incentives and final ranges and
    ''' sets every target's points to 0; the level and setup values are left as they are. Any other
    ''' value rewrites four groups of data, each on its own command: product incentives, final
    ''' ranges, then one batch with the target points, the setup minimums and the level targets. The
    ''' success message appears only if no step throws.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Dim drow As DataRow
        Me.Cursor = Cursors.WaitCursor
        ' UpdateData commits the cell being edited into its bound table. Without it, the last
        ' value typed would not be in the rows read below.
        Me.GrdLevel.UpdateData()
        Me.GrdProduk.UpdateData()
        Me.GrdTarget.UpdateData()
        Me.GridFinal.UpdateData()
        Dim sstat As Boolean = False
        ' A local connection is opened here; the form-level mycn is not used.
        Dim mycn As New MySqlConnection
        Dim cmd As New MySqlCommand
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Dim strsql As String = ""
        Try
            mycn.Open()
            If strstat = "D" Then
                strsql = "DELETE FROM master_product_insentif WHERE `branch`=@branch;"
                strsql = strsql & " UPDATE master_target SET `sales_point`=0,`tl_point`=0 WHERE `branch`=@branch;"
                strsql = strsql & " DELETE FROM master_target_final WHERE `branch`=@branch;"
                cmd = New MySqlCommand(strsql, mycn)
                cmd.Parameters.AddWithValue("@branch", strgbra)
                cmd.ExecuteNonQuery()
            Else
                strsql = ""
                ' Each group gets a fresh command, so PParam numbering starts again. @branch is
                ' added first, so the first product row binds @p1, @p2 and @p3, and the second
                ' binds @p4 to @p6.
                cmd = New MySqlCommand("", mycn)
                cmd.Parameters.AddWithValue("@branch", strgbra)
                For Each drow In DTProduk.Select("sales>0 or tl>0")
                    If strsql.Trim = "" Then
                        ' The first row starts the VALUES list, and later rows are joined with
                        ' commas into one multi-row INSERT.
                        strsql = " values(@branch," & PParam(cmd, drow(1)) & "," & PParam(cmd, drow(3)) & "," & PParam(cmd, drow(4)) & ")"
                    Else
                        strsql = strsql + vbCrLf + " ,(@branch," & PParam(cmd, drow(1)) & "," & PParam(cmd, drow(3)) & "," & PParam(cmd, drow(4)) & ")"
                    End If
                Next
                ' The DELETE always runs, so when every incentive is zero the stored rows for the
                ' branch are removed. The INSERT only runs when at least one product has a value.
                If strsql <> "" Then
                    ' The DELETE and INSERT run in one transaction, so if the INSERT fails the
                    ' rows already stored in master_product_insentif are kept.
                    strsql = "START TRANSACTION; DELETE FROM master_product_insentif WHERE `branch`=@branch; INSERT INTO master_product_insentif (`branch`,`product`,`sales_insentif`,`tl_insentif`) " & strsql & "; COMMIT;"
                Else
                    strsql = "DELETE FROM master_product_insentif WHERE `branch`=@branch;"
                End If
                ' The command already holds @branch and every row parameter named in the text.
                cmd.CommandText = strsql
                cmd.ExecuteNonQuery()

                strsql = ""
                ' A new command again, so the final ranges start from @p1 after @branch.
                cmd = New MySqlCommand("", mycn)
                cmd.Parameters.AddWithValue("@branch", strgbra)
                ' A final-point range is saved only when "dari" is 0 or more and "sd" is above 0,
                ' so a range starting at 0 is kept. The Line column is not written.
                For Each drow In DtFinal.Select("dari>=0 and sd>0")
                    If strsql.Trim = "" Then
                        strsql = " values(@branch," & PParam(cmd, drow(0)) & "," & PParam(cmd, drow(1)) & "," & PParam(cmd, drow(2)) & ")"
                    Else
                        strsql = strsql + vbCrLf + " ,(@branch," & PParam(cmd, drow(0)) & "," & PParam(cmd, drow(1)) & "," & PParam(cmd, drow(2)) & ")"
                    End If
                Next
                If strsql <> "" Then
                    strsql = "START TRANSACTION; DELETE FROM master_target_final WHERE `branch`=@branch; INSERT INTO master_target_final (`branch`,`point1`,`point2`,`fin_point`) " & strsql & "; COMMIT;"
                Else
                    strsql = "DELETE FROM master_target_final WHERE `branch`=@branch;"
                End If
                cmd.CommandText = strsql
                cmd.ExecuteNonQuery()

                strsql = ""
                cmd = New MySqlCommand("", mycn)
                cmd.Parameters.AddWithValue("@branch", strgbra)
                ' Every target row is written back, zeros included, and each row is matched by
                ' branch and its line. A line with no stored row matches nothing and is not
                ' inserted.
                For Each drow In DtTarget.Rows
                    If strsql.Trim = "" Then
                        strsql = " UPDATE master_target SET `sales_point`=" & PParam(cmd, drow(2)) & ",`tl_point`=" & PParam(cmd, drow(3)) & " WHERE `branch`=@branch and line=" & PParam(cmd, drow(4)) & ";"
                    Else
                        strsql = strsql + vbCrLf + " UPDATE master_target SET `sales_point`=" & PParam(cmd, drow(2)) & ",`tl_point`=" & PParam(cmd, drow(3)) & " WHERE `branch`=@branch and line=" & PParam(cmd, drow(4)) & ";"
                    End If
                Next

                ' The setup UPDATE is appended every time, so this batch runs even when DtTarget
                ' is empty. The two box values are bound as parameters like the grid values.
                strsql = strsql + vbCrLf + " update `master_setup` set `rs_aktif_ot_min`=" & PParam(cmd, TBoxRSOTMIN.Value) & ",`rs_aktif_ao_min`=" & PParam(cmd, TBoxRSAOMIN.Value) & " WHERE `branch`=@branch; "
                For Each drow In DtLevel.Rows
                    ' Each level's target is matched by branch and the code loaded into column 2.
                    strsql = strsql + vbCrLf + " UPDATE master_sales_level SET `target_kuasa_tm_ao`=" & PParam(cmd, drow(1)) & " WHERE `branch`=@branch and code=" & PParam(cmd, drow(2)) & ";"
                Next
                If strsql <> "" Then
                    cmd.CommandText = strsql
                    cmd.ExecuteNonQuery()
                End If
            End If
            ' Reached only when every statement succeeded; any exception skips to the error
            ' message instead.
            strpes = ""
            If strstat = "D" Then
                MessageBox.Show(" Data telah dihapus ")
            Else
                MessageBox.Show(" Data telah disimpan")
            End If
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
    End Sub

    Private Function PParam(ByVal cmd As MySqlCommand, ByVal value As Object) As String
        Dim sname As String = "@p" & cmd.Parameters.Count
        cmd.Parameters.AddWithValue(sname, value)
        Return sname
    End Function

    ''' <summary>
    ''' Delete, Backspace, or no active cell ends the handler. Enter or Right moves from the
    ''' read-only columns to sales (cell 3), from sales to tl (cell 4), and from tl to the next
    ''' row's sales; on the last row tl stays put. Up and Down keep the column and stop at the ends.
    ''' Sending F2 puts the newly activated cell into edit mode.
    ''' </summary>
    Private Sub GrdProduk_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdProduk.KeyUp
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(Me.GrdProduk.ActiveCell) Then
            Exit Sub
        End If

        Dim boolstat As Boolean
        Dim icrow As Integer
        Dim icrow1 As Integer
        Dim icrow2 As Integer
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Right
                boolstat = False
                Dim strcol As String = Me.GrdProduk.ActiveCell.Column.ToString.ToLower
                If strcol = "no" OrElse strcol = "kode" OrElse strcol = "name" Then
                    Me.GrdProduk.ActiveRow.Cells(3).Activate()
                    System.Windows.Forms.SendKeys.Send("{F2}")
                ElseIf strcol = "sales" Then
                    Me.GrdProduk.ActiveRow.Cells(4).Activate()
                    System.Windows.Forms.SendKeys.Send("{F2}")
                ElseIf strcol = "tl" Then
                    icrow2 = Me.GrdProduk.ActiveCell.Column.Index
                    If Me.GrdProduk.ActiveRow.Index < Me.GrdProduk.Rows.Count - 1 Then
                        Me.GrdProduk.Rows(Me.GrdProduk.ActiveRow.Index + 1).Activate()
                        Me.GrdProduk.ActiveRow.Cells(3).Activate()
                        System.Windows.Forms.SendKeys.Send("{F2}")
                    End If
                End If

            Case Keys.Down
                icrow = Me.GrdProduk.ActiveCell.Column.Index
                If Me.GrdProduk.ActiveRow.Index = Me.GrdProduk.Rows.Count - 1 Then
                ElseIf Me.GrdProduk.ActiveRow.Index < Me.GrdProduk.Rows.Count - 1 Then
                    Me.GrdProduk.Rows(Me.GrdProduk.ActiveRow.Index + 1).Activate()
                    Me.GrdProduk.ActiveRow.Cells(icrow).Activate()
                    System.Windows.Forms.SendKeys.Send("{F2}")
                End If
            Case Keys.Up
                icrow1 = Me.GrdProduk.ActiveCell.Column.Index
                If Me.GrdProduk.ActiveRow.Index > 0 Then
                    Me.GrdProduk.Rows(Me.GrdProduk.ActiveRow.Index - 1).Activate()
                    Me.GrdProduk.ActiveRow.Cells(icrow1).Activate()
                    System.Windows.Forms.SendKeys.Send("{F2}")
                End If

        End Select
    End Sub
    ''' <summary>
    ''' Works like the product grid: no or syarat jump to point1 (cell 2), point1 moves to point2
    ''' (cell 3), and point2 moves to the next row's point1. Up and Down keep the column and stop at
    ''' the first and last row.
    ''' </summary>
    Private Sub GrdTarget_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdTarget.KeyUp
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(Me.GrdTarget.ActiveCell) Then
            Exit Sub
        End If

        Dim boolstat As Boolean
        Dim icrow As Integer
        Dim icrow1 As Integer
        Dim icrow2 As Integer
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Right
                boolstat = False
                Dim strcol As String = Me.GrdTarget.ActiveCell.Column.ToString.ToLower
                If strcol = "no" OrElse strcol = "syarat" Then
                    Me.GrdTarget.ActiveRow.Cells(2).Activate()
                    System.Windows.Forms.SendKeys.Send("{F2}")
                ElseIf strcol = "point1" Then
                    Me.GrdTarget.ActiveRow.Cells(3).Activate()
                    System.Windows.Forms.SendKeys.Send("{F2}")
                ElseIf strcol = "point2" Then
                    icrow2 = Me.GrdTarget.ActiveCell.Column.Index
                    If Me.GrdTarget.ActiveRow.Index < Me.GrdTarget.Rows.Count - 1 Then
                        Me.GrdTarget.Rows(Me.GrdTarget.ActiveRow.Index + 1).Activate()
                        Me.GrdTarget.ActiveRow.Cells(2).Activate()
                        System.Windows.Forms.SendKeys.Send("{F2}")
                    End If
                End If

            Case Keys.Down
                icrow = Me.GrdTarget.ActiveCell.Column.Index
                If Me.GrdTarget.ActiveRow.Index = Me.GrdTarget.Rows.Count - 1 Then
                ElseIf Me.GrdTarget.ActiveRow.Index < Me.GrdTarget.Rows.Count - 1 Then
                    Me.GrdTarget.Rows(Me.GrdTarget.ActiveRow.Index + 1).Activate()
                    Me.GrdTarget.ActiveRow.Cells(icrow).Activate()
                    System.Windows.Forms.SendKeys.Send("{F2}")
                End If
            Case Keys.Up
                icrow1 = Me.GrdTarget.ActiveCell.Column.Index
                If Me.GrdTarget.ActiveRow.Index > 0 Then
                    Me.GrdTarget.Rows(Me.GrdTarget.ActiveRow.Index - 1).Activate()
                    Me.GrdTarget.ActiveRow.Cells(icrow1).Activate()
                    System.Windows.Forms.SendKeys.Send("{F2}")
                End If

        End Select
    End Sub

    Private Sub GridFinal_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridFinal.KeyUp
        ' When the grid is empty and has no active cell, a Delete, Backspace or any other key
        ' seeds a row of zeros and opens its first cell for editing.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(Me.GridFinal.ActiveCell) Then
            If IsNothing(Me.GridFinal.ActiveCell) And Me.GridFinal.Rows.Count = 0 Then
                Dim drow As DataRow
                drow = DtFinal.NewRow
                drow(0) = 0
                drow(1) = 0
                drow(2) = 0
                DtFinal.Rows.Add(drow)
                Me.GridFinal.Refresh()
                ' Refresh makes the grid show the added row before it is activated by index.
                Me.GridFinal.Rows(DtFinal.Rows.Count - 1).Activate()
                Me.GridFinal.ActiveRow.Cells(0).Activate()
                System.Windows.Forms.SendKeys.Send("{F2}")
            End If
            Exit Sub

        End If

        Dim boolstat As Boolean
        Dim icrow As Integer
        Dim icrow1 As Integer
        Dim icrow2 As Integer
        ' Enter or Right on the last row's final cell, or Down on the last row, appends a new row.
        ' Its dari is the current row's dari plus 1, so a row starting at 10 is followed by one
        ' starting at 11. The new row's sd is 0, so PSaved skips it until a positive sd is
        ' entered.
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Right
                boolstat = False
                Dim strcol As String = Me.GridFinal.ActiveCell.Column.ToString.ToLower
                If strcol = "dari" Then
                    Me.GridFinal.ActiveRow.Cells(1).Activate()
                    System.Windows.Forms.SendKeys.Send("{F2}")
                ElseIf strcol = "sd" Then
                    Me.GridFinal.ActiveRow.Cells(2).Activate()
                    System.Windows.Forms.SendKeys.Send("{F2}")
                ElseIf strcol = "final" Then
                    icrow2 = Me.GridFinal.ActiveCell.Column.Index
                    If Me.GridFinal.ActiveRow.Index < Me.GridFinal.Rows.Count - 1 Then
                        Me.GridFinal.Rows(Me.GridFinal.ActiveRow.Index + 1).Activate()
                        Me.GridFinal.ActiveRow.Cells(0).Activate()
                        System.Windows.Forms.SendKeys.Send("{F2}")

                    ElseIf Me.GridFinal.ActiveRow.Index = Me.GridFinal.Rows.Count - 1 Then
                        Dim drow As DataRow
                        drow = DtFinal.NewRow
                        ' Cells(0).Value is an Object, so the addition is late-bound; an empty
                        ' cell fails here.
                        drow(0) = Me.GridFinal.ActiveRow.Cells(0).Value + 1
                        drow(1) = 0
                        drow(2) = 0
                        DtFinal.Rows.Add(drow)
                        Me.GridFinal.Refresh()
                        Me.GridFinal.Rows(DtFinal.Rows.Count - 1).Activate()
                        Me.GridFinal.ActiveRow.Cells(0).Activate()
                        System.Windows.Forms.SendKeys.Send("{F2}")
                    End If
                End If

            Case Keys.Down
                icrow = Me.GridFinal.ActiveCell.Column.Index
                If Me.GridFinal.ActiveRow.Index = Me.GridFinal.Rows.Count - 1 Then
                    Dim drow As DataRow
                    drow = DtFinal.NewRow
                    drow(0) = Me.GridFinal.ActiveRow.Cells(0).Value + 1
                    drow(1) = 0
                    drow(2) = 0
                    DtFinal.Rows.Add(drow)
                    Me.GridFinal.Refresh()
                    Me.GridFinal.Rows(DtFinal.Rows.Count - 1).Activate()
                    Me.GridFinal.ActiveRow.Cells(icrow).Activate()
                    System.Windows.Forms.SendKeys.Send("{F2}")
                ElseIf Me.GridFinal.ActiveRow.Index < Me.GridFinal.Rows.Count - 1 Then
                    Me.GridFinal.Rows(Me.GridFinal.ActiveRow.Index + 1).Activate()
                    Me.GridFinal.ActiveRow.Cells(icrow).Activate()
                    System.Windows.Forms.SendKeys.Send("{F2}")
                End If
            Case Keys.Up
                icrow1 = Me.GridFinal.ActiveCell.Column.Index
                If Me.GridFinal.ActiveRow.Index > 0 Then
                    Me.GridFinal.Rows(Me.GridFinal.ActiveRow.Index - 1).Activate()
                    Me.GridFinal.ActiveRow.Cells(icrow1).Activate()
                    System.Windows.Forms.SendKeys.Send("{F2}")
                End If
            Case Keys.Left
                ' Left goes backwards: from dari to the previous row's sd, from sd to dari, and
                ' from final to sd. On the first row, dari stays put.
                Dim strcol As String = Me.GridFinal.ActiveCell.Column.ToString.ToLower
                If strcol = "dari" Then
                    If Me.GridFinal.ActiveRow.Index > 0 Then
                        Me.GridFinal.Rows(Me.GridFinal.ActiveRow.Index - 1).Activate()
                        Me.GridFinal.ActiveRow.Cells(1).Activate()
                        System.Windows.Forms.SendKeys.Send("{F2}")
                    End If
                ElseIf strcol = "sd" Then
                    Me.GridFinal.ActiveRow.Cells(0).Activate()
                    System.Windows.Forms.SendKeys.Send("{F2}")
                ElseIf strcol = "final" Then
                    Me.GridFinal.ActiveRow.Cells(1).Activate()
                    System.Windows.Forms.SendKeys.Send("{F2}")
                End If

        End Select
    End Sub

    ''' <summary>
    ''' A click on an empty grid seeds the first row with zeros and opens its dari cell, so ranges
    ''' can be entered before any exist.
    ''' </summary>
    Private Sub GridFinal_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridFinal.MouseClick
        If Me.GridFinal.Rows.Count = 0 Then
            Dim drow As DataRow
            drow = DtFinal.NewRow
            drow(0) = 0
            drow(1) = 0
            drow(2) = 0
            DtFinal.Rows.Add(drow)
            Me.GridFinal.Refresh()
            Me.GridFinal.Rows(0).Activate()
            Me.GridFinal.ActiveRow.Cells(0).Activate()
            System.Windows.Forms.SendKeys.Send("{F2}")
        End If
    End Sub

    ''' <summary>
    ''' An edited value enables tool 1, the save tool, but only when intCreate or intEdit is 1.
    ''' </summary>
    Private Sub GridFinal_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridFinal.CellChange
        If e.Cell.DataChanged = True Then
            If intCreate = 1 Or intEdit = 1 Then
                Me.TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter in the OT minimum box moves focus to the AO minimum box.
    ''' </summary>
    Private Sub TBoxRSOTMIN_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxRSOTMIN.KeyUp
        If e.KeyCode = Keys.Enter Then
            Me.TBoxRSAOMIN.Focus()
        End If
    End Sub

    Private Sub GrdLevel_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdLevel.KeyUp
        ' Delete, Backspace, or no active cell ends the handler in every case, including an empty
        ' grid.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(Me.GrdLevel.ActiveCell) Then
            If IsNothing(Me.GrdLevel.ActiveCell) And Me.GrdLevel.Rows.Count = 0 Then
                Exit Sub
            End If
            Exit Sub

        End If

        Dim boolstat As Boolean
        Dim icrow As Integer
        Dim icrow1 As Integer
        Dim icrow2 As Integer
        ' Enter or Right moves from level (cell 0) to target (cell 1), and from target down to the
        ' next row's target. Left moves from target back to level, and from level to the previous
        ' row's target. Up and Down keep the column and stop at the first and last row.
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Right
                boolstat = False
                Dim strcol As String = Me.GrdLevel.ActiveCell.Column.ToString.ToLower
                If strcol = "level" Then
                    Me.GrdLevel.ActiveRow.Cells(1).Activate()
                    System.Windows.Forms.SendKeys.Send("{F2}")
                ElseIf strcol = "target" Then
                    icrow2 = Me.GrdLevel.ActiveCell.Column.Index
                    If Me.GrdLevel.ActiveRow.Index < Me.GrdLevel.Rows.Count - 1 Then
                        Me.GrdLevel.Rows(Me.GrdLevel.ActiveRow.Index + 1).Activate()
                        Me.GrdLevel.ActiveRow.Cells(1).Activate()
                        System.Windows.Forms.SendKeys.Send("{F2}")

                    ElseIf Me.GrdLevel.ActiveRow.Index = Me.GridFinal.Rows.Count - 1 Then

                    End If
                End If

            Case Keys.Down
                icrow = Me.GrdLevel.ActiveCell.Column.Index
                If Me.GrdLevel.ActiveRow.Index = Me.GrdLevel.Rows.Count - 1 Then

                ElseIf Me.GrdLevel.ActiveRow.Index < Me.GrdLevel.Rows.Count - 1 Then
                    Me.GrdLevel.Rows(Me.GrdLevel.ActiveRow.Index + 1).Activate()
                    Me.GrdLevel.ActiveRow.Cells(icrow).Activate()
                    System.Windows.Forms.SendKeys.Send("{F2}")
                End If
            Case Keys.Up
                icrow1 = Me.GrdLevel.ActiveCell.Column.Index
                If Me.GrdLevel.ActiveRow.Index > 0 Then
                    Me.GrdLevel.Rows(Me.GrdLevel.ActiveRow.Index - 1).Activate()
                    Me.GrdLevel.ActiveRow.Cells(icrow1).Activate()
                    System.Windows.Forms.SendKeys.Send("{F2}")
                End If
            Case Keys.Left
                Dim strcol As String = Me.GrdLevel.ActiveCell.Column.ToString.ToLower
                If strcol = "level" Then
                    If Me.GrdLevel.ActiveRow.Index > 0 Then
                        Me.GrdLevel.Rows(Me.GrdLevel.ActiveRow.Index - 1).Activate()
                        Me.GrdLevel.ActiveRow.Cells(1).Activate()
                        System.Windows.Forms.SendKeys.Send("{F2}")
                    End If
                ElseIf strcol = "target" Then
                    Me.GrdLevel.ActiveRow.Cells(0).Activate()
                    System.Windows.Forms.SendKeys.Send("{F2}")
                End If

        End Select
    End Sub
End Class
