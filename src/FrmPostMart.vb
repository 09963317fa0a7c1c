' Lets a user record one numeric value for each active salesperson of the current branch on a
' chosen date, stored in the trhposmfa table. Picking a date runs PTampil, which fills the
' DTPostMart table behind GrdPostMart with the active salespeople. It then overlays any values
' already saved for that date and clears their new flag. Editing a cell sets that row's edit flag,
' and the Save tool runs PSaved, which batches inserts for new rows and updates for edited saved
' rows into one command. The Delete tool removes the whole date. Toolbar tools follow the global
' right flags, and every save or delete ends by clearing the form.
Imports MySql.Data.MySqlClient
Public Class FrmPostMart
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Private boobaru As Boolean
    ''' <summary>
    ''' PTampil builds this connection through F_con, and PSaved reopens it, so a save uses the
    ''' server and database of the last load.
    ''' </summary>
    Private mycn As New MySqlConnection
    Private mySQL As String
    Private strpes As String
    Private myCommand As MySqlCommand
    Private Sub FrmPostMart_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' Rights are reloaded on every focus so that the intPreview, intPrint, intCreate, intEdit
        ' and intDelete flags read in this form match the current group. Delete stays off until a
        ' load finds saved entries.
        EMCorpuser1.F_frmrights(strgrp, "penjualan44")
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
    End Sub
    Private Sub FrmPostMart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(strgrp, "penjualan44")
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
    End Sub
    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        ' Tools by index: 0 clears, 1 saves the flagged rows, 2 deletes every entry of the branch
        ' and date without a prompt, 3 does nothing here, and 4 closes the form.
        Select Case e.Tool.Index
            Case 0
                PClear()
            Case 1
                PSaved("")
            Case 2
                PSaved("D")
            Case 3
            Case 4
                Me.Close()
        End Select
    End Sub
    Sub PClear()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ' Setting the date raises ValueChanged whenever the value differs, so PTampil can reload
        ' before the rows below are cleared.
        DTPTgl.Value = Now
        DTPostMart.Rows.Clear()
    End Sub

    Sub PTampil()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim rd As MySqlDataReader
        Dim ada As Boolean = False
        ' Only active salespeople (status 1) of the branch are listed, giving one grid row per
        ' salesperson.
        mySQL = "select code, name from `master_sales`  where `branch`=@branch and status=1 order by name"
        Dim a As Integer
        Try
            Dim nrow As DataRow
            DTPostMart.Rows.Clear()
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            rd = myCommand.ExecuteReader
            While rd.Read
                a = a + 1
                nrow = DTPostMart.NewRow
                nrow(0) = a
                nrow(1) = IIf(IsDBNull(rd!code), "", rd!code)
                nrow(2) = IIf(IsDBNull(rd!name), "", rd!name)
                ' Each row starts with value 0 in column 3, marked new (column 4 = 1) and unedited
                ' (column 5 = 0).
                nrow(3) = 0
                nrow(4) = 1
                nrow(5) = 0
                DTPostMart.Rows.Add(nrow)
            End While
            rd.Close()

            Dim kode As String
            ' trdate is matched as yyyyMMdd text, the same format that save and delete use.
            mySQL = "select cd_sales, nilai from `trhposmfa` where `branch`=@branch and `trdate`=@trdate order by cd_sales"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", StrGbra)
            myCommand.Parameters.AddWithValue("@trdate", DTPTgl.Value.ToString("yyyyMMdd"))
            rd = myCommand.ExecuteReader

            While rd.Read
                kode = IIf(IsDBNull(rd!cd_sales), "", rd!cd_sales)
                ' Quotes in the code are doubled so the filter stays valid, e.g. code O'B becomes
                ' kode='O''B'. Only the first match is set, and saved codes with no active
                ' salesperson are ignored.
                Dim dv() As DataRow = DTPostMart.Select("kode='" & kode.Replace("'", "''") & "'", "kode")
                For Each nrow In dv
                    ada = True
                    nrow(3) = IIf(IsDBNull(rd!nilai), 0, rd!nilai)
                    ' Clearing the new flag makes PSaved send an UPDATE rather than an INSERT for
                    ' this salesperson.
                    nrow(4) = 0
                    Exit For
                Next
            End While
            rd.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()
        ' With nothing saved for the date, only the create right enables Save. With saved entries,
        ' the create or edit right enables Save and the delete right enables Delete.
        If ada = False Then
            If intCreate = 1 Then
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
        Else
            If intCreate = 1 Or intEdit = 1 Then
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
            If intDelete = 1 Then
                TBarM.Tools(2).SharedProps.Enabled = True
            End If
        End If
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub GrdPostMart_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GrdPostMart.BeforeRowsDeleted
        ' The grid's own prompt is replaced by the one below, and without the delete right the
        ' deletion is cancelled before any prompt.
        e.DisplayPromptMsg = False
        Dim resp As DialogResult
        If intDelete = 0 Then
            e.Cancel = True
            Exit Sub
        End If
        ' The prompt shows only the active row's number, even when several rows are being deleted.
        resp = MessageBox.Show("Hapus baris " & GrdPostMart.ActiveRow.Cells(0).Value & ", Lanjut ?", "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If resp = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        Else
            Dim mycn As New MySqlConnection
            mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Try
                mycn.Open()
                ' Removes only these salespeople's entries for the branch and date, before the rows
                ' leave the grid.
                mySQL = "DELETE FROM `trhposmfa` WHERE `branch`=@branch and `trdate`=@trdate and `cd_sales`=@cd_sales"
                For Each dr As Infragistics.Win.UltraWinGrid.UltraGridRow In e.Rows
                    myCommand = New MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    myCommand.Parameters.AddWithValue("@trdate", DTPTgl.Value.ToString("yyyyMMdd"))
                    myCommand.Parameters.AddWithValue("@cd_sales", dr.Cells(1).Value.ToString.Trim)
                    myCommand.ExecuteNonQuery()
                Next
            Catch myerror As Exception
                MessageBox.Show("Error Code " & myerror.Message)
                ' Cancelling keeps the rows in the grid, but rows whose DELETE ran before the
                ' failing one are already gone from the database.
                e.Cancel = True
            End Try
            mycn.Close()
        End If
    End Sub
    Private Sub GrdPostMart_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdPostMart.CellChange
        If e.Cell.DataChanged = True Then
            If intCreate = 1 Or intEdit = 1 Then
                ' Column 5 is the edit flag PSaved looks for. Without the create or edit right the
                ' change is not flagged and so is not saved.
                GrdPostMart.ActiveRow.Cells(5).Value = 1
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If
    End Sub
    Private Sub GrdPostMart_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GrdPostMart.InitializeRow
        ' Every second row (index 1, 3, …) gets beige as its secondary gradient color.
        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor2 = Color.Beige
            e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
        End If
    End Sub
    Private Sub GrdPostMart_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdPostMart.KeyUp
        ' Delete and Backspace are left to the grid, and nothing runs without an active cell.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GrdPostMart.ActiveCell) Then
            Exit Sub
        End If
        Select Case e.KeyCode
            Case Keys.Return, Keys.Right
                ' The column is matched by its text in lower case. From no, kode or name the
                ' cursor jumps to the value cell (index 3), and F2 puts that cell in edit mode.
                Select Case GrdPostMart.ActiveCell.Column.ToString.ToLower
                    Case "no"
                        GrdPostMart.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    Case "kode"
                        GrdPostMart.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    Case "name"
                        GrdPostMart.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    Case "hasil"
                        Dim x As Integer = GrdPostMart.ActiveCell.Column.Index
                        ' On the value cell, Enter or Right moves to the value cell of the next
                        ' row. On the last row the cursor stays put.
                        If GrdPostMart.ActiveRow.Index < GrdPostMart.Rows.Count - 1 Then
                            GrdPostMart.Rows(GrdPostMart.ActiveRow.Index + 1).Activate()
                            GrdPostMart.ActiveRow.Cells(3).Activate()
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")

                        End If
                End Select

            Case Keys.Down
                ' Up and Down keep the current column index and stop at the first and last rows.
                Dim x As Integer = GrdPostMart.ActiveCell.Column.Index
                If GrdPostMart.ActiveRow.Index < GrdPostMart.Rows.Count - 1 Then
                    GrdPostMart.Rows(GrdPostMart.ActiveRow.Index + 1).Activate()
                    GrdPostMart.ActiveRow.Cells(x).Activate()
                    SendKeys.Send("{F2}")
                End If

            Case Keys.Up
                Dim x As Integer = GrdPostMart.ActiveCell.Column.Index
                If GrdPostMart.ActiveRow.Index > 0 Then
                    GrdPostMart.Rows(GrdPostMart.ActiveRow.Index - 1).Activate()
                    GrdPostMart.ActiveRow.Cells(x).Activate()
                    SendKeys.Send("{F2}")
                End If

            Case Keys.Left
                Select Case GrdPostMart.ActiveCell.Column.ToString.ToLower
                    Case "no"
                        ' Left from the number cell goes to the previous row's value cell. From
                        ' any other listed column it goes to the number cell.
                        If GrdPostMart.ActiveRow.Index > 0 Then
                            GrdPostMart.Rows(GrdPostMart.ActiveRow.Index - 1).Activate()
                            GrdPostMart.ActiveRow.Cells(3).Activate()
                            SendKeys.Send("{F2}")
                        End If
                    Case "kode"
                        GrdPostMart.ActiveRow.Cells(0).Activate()
                        SendKeys.Send("{F2}")
                    Case "name"
                        GrdPostMart.ActiveRow.Cells(0).Activate()
                        SendKeys.Send("{F2}")
                    Case "hasil"
                        GrdPostMart.ActiveRow.Cells(0).Activate()
                        SendKeys.Send("{F2}")
                End Select

        End Select
    End Sub
    Private Sub PSaved(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim mymsg As String
        Dim ada As Boolean = False
        ' Commits a pending cell edit to DTPostMart so that the flags and values read below
        ' include it.
        GrdPostMart.UpdateData()
        Dim emcorptra As New ObteNiaTra

        If strstat <> "D" Then
            If DTPostMart.Rows.Count <= 0 Then
                MessageBox.Show("Tidak ada data ")
                ada = True
            Else
                Dim i As Integer
                Dim tidakada As Boolean = True
                For i = 0 To GrdPostMart.Rows.Count - 1
                    ' A save needs at least one row carrying the edit flag; otherwise it stops
                    ' with a message.
                    If GrdPostMart.Rows(i).Cells(5).Value = 1 Then
                        tidakada = False
                        Exit For
                    End If
                Next
                If tidakada = True Then
                    MessageBox.Show("Tidak ada data yang di edit", "Proses Simpan Dibatalkan")
                    ada = True
                End If
            End If
        End If

        If ada = True Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim strsql As String
        Dim strupd As String
        mySQL = ""
        Try
            ' Reopens the field connection last set by PTampil.
            mycn.Open()
            mySQL = ""
            If strstat = "D" Then
                ' The delete path removes every entry of the branch and date, whatever the grid
                ' holds.
                mySQL = "DELETE FROM `trhposmfa` WHERE `branch`=@branch and `trdate`=@trdate"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                myCommand.Parameters.AddWithValue("@trdate", DTPTgl.Value.ToString("yyyyMMdd"))
                myCommand.ExecuteNonQuery()
            Else
                strupd = ""
                strsql = ""
                Dim nilai As String
                Dim newdata, upddata As Integer
                Dim prm As New List(Of MySqlParameter)
                Dim p As Integer = 0
                upddata = 0
                newdata = 0

                For Each nrow As Infragistics.Win.UltraWinGrid.UltraGridRow In GrdPostMart.Rows
                    nilai = nrow.Cells(1).Value.ToString.Trim         'kode sales
                    newdata = CType(nrow.Cells(4).Value, Integer)           'new
                    upddata = CType(nrow.Cells(5).Value, Integer)           'edit
                    mySQL = ""
                    If nilai.Trim <> "" Then
                        ' A row still flagged new joins the multi-row INSERT only when its value
                        ' is above 0. A new row with value 0 or less that was edited falls to the
                        ' UPDATE branch, which matches nothing while no saved entry exists for
                        ' that code.
                        If newdata = 1 And nrow.Cells(3).Value > 0 Then
                            ' p numbers each row's parameters so that all rows can share one
                            ' command. For example, new row A with value 5 followed by edited
                            ' saved row B with value 3 puts @kd1/@nl1 in VALUES and builds "UPDATE
                            ' … nilai=@nl2 … cd_sales=@kd2;".
                            p = p + 1
                            prm.Add(New MySqlParameter("@kd" & p, nilai))
                            prm.Add(New MySqlParameter("@nl" & p, nrow.Cells(3).Value))
                            If strsql = "" Then
                                strsql = " VALUES (@usr,@grp,@branch,@trdate,@kd" & p & ",@nl" & p & ") "
                            Else
                                strsql = strsql & " ,(@usr,@grp,@branch,@trdate,@kd" & p & ",@nl" & p & ") "
                            End If
                        ElseIf upddata = 1 Then
                            p = p + 1
                            prm.Add(New MySqlParameter("@kd" & p, nrow.Cells(1).Text))
                            prm.Add(New MySqlParameter("@nl" & p, nrow.Cells(3).Value))
                            mySQL = "`user_update`=@usr,`grpu`=@grp,`nilai`=@nl" & p
                            mySQL = "UPDATE `trhposmfa` SET " & mySQL & " WHERE `branch`=@branch and `trdate`=@trdate and `cd_sales`=@kd" & p & "; "
                            If strupd = "" Then
                                strupd = mySQL
                            Else
                                strupd = strupd & mySQL
                            End If
                        End If
                    End If
                Next
                If strsql <> "" Then
                    ' The final text is the INSERT followed by all UPDATE statements, sent as one
                    ' command with shared @usr, @grp, @branch and @trdate. Inserts fill
                    ' user_edit/grpe, while updates set user_update/grpu.
                    strsql = " INSERT INTO `trhposmfa`(`user_edit`,`grpe`,`branch`,`trdate`,`cd_sales`,`nilai`) " & strsql & "; "
                End If
                If strupd <> "" Then
                    strsql = strsql & vbCrLf & strupd
                End If
                If strsql <> "" Then
                    myCommand = New MySqlCommand(strsql, mycn)
                    myCommand.Parameters.AddWithValue("@usr", strusr)
                    myCommand.Parameters.AddWithValue("@grp", strgrp)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@trdate", DTPTgl.Value.ToString("yyyyMMdd"))
                    myCommand.Parameters.AddRange(prm.ToArray)
                    myCommand.ExecuteNonQuery()
                End If
            End If

            mymsg = ""
            If strstat = "D" Then
                MessageBox.Show("Data telah dihapus ")
            Else
                MessageBox.Show("Data telah disimpan ")
            End If
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
        ' The form is cleared after every save or delete, even after an error, so the date must be
        ' picked again to show data.
        PClear()
    End Sub

    ''' <summary>
    ''' Any change of date reloads the grid, and exceptions escaping PTampil are discarded here.
    ''' </summary>
    Private Sub DTPTgl_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPTgl.ValueChanged
        Try
            PTampil()
        Catch ex As Exception

        End Try
    End Sub

End Class
