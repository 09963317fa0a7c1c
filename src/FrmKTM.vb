' Lets a user record one value per active sales person of the current branch for a chosen date,
' and keeps those values in the trhktmfa table. Changing the date runs PTampil, which fills the
' DTPostMart table behind the grid from master_sales and then overlays any values already stored
' for that branch and date. Column 4 of a row marks it as not yet stored (1) or loaded (0), and
' column 5 marks it as edited. PSaved reads both flags to choose between INSERT and UPDATE, or it
' deletes the whole date. Toolbar buttons follow the rights flags in NorneMexMod, and PSaved
' reuses the connection that PTampil assigns, so a load must come before a save.
Imports MySql.Data.MySqlClient

Public Class FrmKTM

    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Dim boobaru As Boolean
    ''' <summary>
    ''' Assigned from F_con in PTampil and reused by PSaved. It is opened and closed within each
    ''' call rather than held open.
    ''' </summary>
    Dim mycn As New MySqlConnection
    ''' <summary>
    ''' Shared by PTampil, PSaved and the row-delete handler; each call overwrites it before use.
    ''' </summary>
    Dim mySQL As String
    Dim strpes As String
    Dim myCommand As MySqlCommand

    Private Sub Frmktm_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus

        ' Repeats the Load setup, so rights for the penjualan43 entry are reapplied whenever the
        ' form regains focus. Delete (tool 2) stays off until a load finds stored data.
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "penjualan43")
        TBarM.Tools(2).SharedProps.Enabled = False
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True

        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If

    End Sub

    Private Sub FrmKTM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' F_frmrights runs before the NorneMexMod flags are read. Tool 3 is enabled if either the
        ' preview flag or the print flag is 1.
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "penjualan43")
        TBarM.Tools(2).SharedProps.Enabled = False
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True

        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If

    End Sub


    Private Sub TbarM_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick

        ' Tools by index: 0 clears the form, 1 saves edited rows, 2 deletes every record for the
        ' branch and date, and 4 closes the form.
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


    Private Sub GrdPostMart_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GrdPostMart.BeforeRowsDeleted

        ' The grid's built-in prompt is replaced by a confirmation that names the row number in
        ' column 0. Without delete rights the deletion is cancelled with no message.
        e.DisplayPromptMsg = False

        If NorneMexMod.intDelete = 0 Then
            e.Cancel = True

            Exit Sub
        End If

        Dim hapus As DialogResult
        hapus = MessageBox.Show("Hapus baris " & GrdPostMart.ActiveRow.Cells(0).Value & ", Lanjut ?", "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If hapus = Windows.Forms.DialogResult.No Then
            e.Cancel = True

            Exit Sub
        End If

        ' The stored rows are deleted at once, apart from Save. The key is each deleted row's code
        ' (column 1) for the current branch and date.
        Dim mycon As New MySqlConnection

        mycon = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)

        Try
            mycon.Open()

            mySQL = "DELETE FROM `trhktmfa` WHERE `branch`=@branch and `trdate`=@trdate and `cd_sales`=@cd_sales"
            ' Rows that were never stored match no record, so their DELETE changes nothing. If any
            ' statement fails, the whole grid deletion is cancelled.
            For Each dr As Infragistics.Win.UltraWinGrid.UltraGridRow In e.Rows
                myCommand = New MySqlCommand(mySQL, mycon)
                myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                myCommand.Parameters.AddWithValue("@trdate", Me.DTPTgl.Value.ToString("yyyyMMdd"))
                myCommand.Parameters.AddWithValue("@cd_sales", dr.Cells(1).Value.ToString.Trim)
                myCommand.ExecuteNonQuery()
            Next

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
            e.Cancel = True
        End Try

        ' Reached after either outcome, because the Catch does not rethrow.
        mycon.Close()

    End Sub

    Private Sub GrdPostMart_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdPostMart.CellChange

        ' Only a real value change marks the row. Column 5 set to 1 is what PSaved looks for, and
        ' Save is enabled only for users with create or edit rights.
        If e.Cell.DataChanged Then
            If NorneMexMod.intCreate = 1 Or NorneMexMod.intEdit = 1 Then
                GrdPostMart.ActiveRow.Cells(5).Value = 1
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If


    End Sub

    Private Sub GrdPostMart_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GrdPostMart.InitializeRow

        ' Odd indexes (1, 3, 5 and so on) get a beige gradient, so rows alternate in colour.
        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor2 = Color.Beige
            e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
        End If

    End Sub

    Private Sub GrdPostMart_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdPostMart.KeyUp

        ' Delete and Backspace are left to the grid, and every branch below needs an active cell.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GrdPostMart.ActiveCell) Then Exit Sub

        Dim ncol As Integer

        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.Return, System.Windows.Forms.Keys.Right

                ' Enter or Right from the number, code or name column jumps to the value column
                ' (index 3) of the same row. F2 puts that cell into edit mode.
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

                        ' From the value column, focus moves to the value cell of the next row; on
                        ' the last row nothing happens.
                        ncol = GrdPostMart.ActiveCell.Column.Index
                        If GrdPostMart.ActiveRow.Index < GrdPostMart.Rows.Count - 1 Then
                            GrdPostMart.Rows(GrdPostMart.ActiveRow.Index + 1).Activate()
                            GrdPostMart.ActiveRow.Cells(3).Activate()
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")

                        End If

                End Select


            Case System.Windows.Forms.Keys.Down
                ' Up and Down keep the same column index and stop at the first and last rows.
                ncol = GrdPostMart.ActiveCell.Column.Index
                If GrdPostMart.ActiveRow.Index < GrdPostMart.Rows.Count - 1 Then
                    GrdPostMart.Rows(GrdPostMart.ActiveRow.Index + 1).Activate()
                    GrdPostMart.ActiveRow.Cells(ncol).Activate()
                    SendKeys.Send("{F2}")
                End If

            Case System.Windows.Forms.Keys.Up
                ncol = GrdPostMart.ActiveCell.Column.Index
                If GrdPostMart.ActiveRow.Index > 0 Then
                    GrdPostMart.Rows(GrdPostMart.ActiveRow.Index - 1).Activate()
                    GrdPostMart.ActiveRow.Cells(ncol).Activate()
                    SendKeys.Send("{F2}")
                End If

            Case System.Windows.Forms.Keys.Left
                ' Left from the number column wraps to the previous row's value cell. From any
                ' other listed column it returns to column 0 of the same row.
                Select Case GrdPostMart.ActiveCell.Column.ToString.ToLower
                    Case "no"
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

    ''' <summary>
    ''' Disables Save and Delete and empties the table. Resetting the date can raise ValueChanged,
    ''' which reloads the grid through PTampil.
    ''' </summary>
    Public Sub PClear()

        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        DTPTgl.Value = Now

        DTPostMart.Rows.Clear()

    End Sub

    Public Sub PTampil()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        Cursor = Cursors.WaitCursor

        ' Kept in mycn so that PSaved can reuse the same connection.
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)

        mySQL = "select code, name from `master_sales` " & _
            " where `branch`=@branch and status=1 order by name"

        Dim myReader As MySqlDataReader
        Dim myrow As DataRow
        Dim drwRow() As DataRow
        Dim ss As Boolean = False
        Dim intcnt As Integer

        Try
            DTPostMart.Rows.Clear()

            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myReader = myCommand.ExecuteReader()
            ' Each active sales person becomes a row numbered from 1, with value 0, column 4 = 1
            ' (not stored) and column 5 = 0 (unchanged). A null code or name becomes an empty
            ' string.
            While myReader.Read()
                intcnt = intcnt + 1
                myrow = Me.DTPostMart.NewRow()
                myrow.Item(0) = intcnt
                myrow.Item(1) = IIf(IsDBNull(myReader("code")), "", myReader("code"))
                myrow.Item(2) = IIf(IsDBNull(myReader("name")), "", myReader("name"))
                myrow.Item(3) = 0
                myrow.Item(4) = 1
                myrow.Item(5) = 0
                Me.DTPostMart.Rows.Add(myrow)
            End While
            myReader.Close()

            mySQL = "select cd_sales, nilai from `trhktmfa` where `branch`=@branch and `trdate`=@trdate order by cd_sales"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myCommand.Parameters.AddWithValue("@trdate", Me.DTPTgl.Value.ToString("yyyyMMdd"))
            myReader = myCommand.ExecuteReader()
            Dim strk As String
            Dim i As Integer
            While myReader.Read()
                strk = IIf(IsDBNull(myReader("cd_sales")), "", myReader("cd_sales"))
                ' Quotes in the code are doubled for the Select filter. Only the first matching
                ' row takes the stored value (null becomes 0) and is marked as stored. Stored
                ' codes with no active master_sales row are skipped.
                drwRow = DTPostMart.Select("kode='" & strk.Replace("'", "''") & "'", "kode")
                For i = 0 To drwRow.Length - 1
                    myrow = drwRow(i)
                    ss = True
                    myrow.Item(3) = IIf(IsDBNull(myReader("nilai")), 0, myReader("nilai"))
                    myrow.Item(4) = 0

                    Exit For
                Next

            End While
            myReader.Close()


        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        ' Closed even after an error, because the Catch only shows a message.
        mycn.Close()

        ' ss is true only if some stored record matched a row. With no match, only create rights
        ' enable Save. With a match, create or edit rights enable Save, and delete rights enable
        ' Delete.
        If ss = False Then

            If NorneMexMod.intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
        Else

            If NorneMexMod.intCreate = 1 Or NorneMexMod.intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
            If NorneMexMod.intDelete = 1 Then TBarM.Tools(2).SharedProps.Enabled = True

        End If

        Cursor = Cursors.Default

    End Sub

    Private Sub PSaved(ByVal strstat As String)
        Cursor = Cursors.WaitCursor

        Dim ss As Boolean = False

        ' Commits any pending cell edit to DTPostMart, so the checks below see it.
        GrdPostMart.UpdateData()

        Dim ObteNiaTra1 As New ObteNiaTra

        Dim strpes As String

        ' Unless deleting, a save needs at least one row and at least one row with column 5 = 1.
        ' Otherwise it stops with a message and nothing is written.
        If strstat <> "D" Then
            If DTPostMart.Rows.Count <= 0 Then
                MessageBox.Show("Tidak ada data ")
                ss = True

            Else
                Dim ssedit As Boolean = True
                Dim i As Integer
                For i = 0 To GrdPostMart.Rows.Count - 1
                    If GrdPostMart.Rows(i).Cells(5).Value = 1 Then
                        ssedit = False
                        Exit For
                    End If
                Next
                If ssedit Then
                    MessageBox.Show("Tidak ada data yang di edit", "Proses Simpan Dibatalkan")
                    ss = True

                End If

            End If
        End If

        If ss Then
            Cursor = Cursors.Default
            Exit Sub
        End If

        'simpan master
        mySQL = ""
        Try

            mycn.Open()
            'simpan yg hapus
            mySQL = ""
            If strstat = "D" Then
                ' Removes every record for the branch and the picked date, formatted as yyyyMMdd
                ' like every other date key in this form.
                mySQL = "DELETE FROM `trhktmfa` WHERE `branch`=@branch and `trdate`=@trdate"

                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                myCommand.Parameters.AddWithValue("@trdate", Me.DTPTgl.Value.ToString("yyyyMMdd"))
                myCommand.ExecuteNonQuery()
            Else
                Dim strjoin, strupd As String
                Dim sts As String
                Dim stskd As String
                Dim ink As Integer
                Dim inst As Integer
                Dim prms As New List(Of MySqlParameter)
                Dim np As Integer = 0
                strjoin = ""
                strupd = ""

                inst = 0
                ink = 0
                ' Rows with an empty code are skipped. A not-yet-stored row with a value above 0
                ' joins one multi-row INSERT. Any other row flagged in column 5 gets its own
                ' UPDATE, and the remaining unflagged rows are left out.
                For Each rowK As Infragistics.Win.UltraWinGrid.UltraGridRow In GrdPostMart.Rows

                    stskd = rowK.Cells(1).Value.ToString.Trim
                    ink = rowK.Cells(4).Value
                    inst = rowK.Cells(5).Value
                    mySQL = ""
                    If stskd.Trim <> "" Then
                        If ink = 1 And rowK.Cells(3).Value > 0 Then
                            ' np numbers the parameters across both the INSERT and UPDATE parts,
                            ' so names never clash. For example, two new rows and then one changed
                            ' row give @kd1/@nilai1 and @kd2/@nilai2 in the VALUES list and
                            ' @kd3/@nilai3 in the UPDATE.
                            np = np + 1
                            prms.Add(New MySqlParameter("@kd" & np, stskd))
                            prms.Add(New MySqlParameter("@nilai" & np, rowK.Cells(3).Value))
                            If strjoin = "" Then
                                strjoin = " VALUES (@usr,@grp,@branch,@trdate,@kd" & np & ",@nilai" & np & ") "
                            Else
                                strjoin = strjoin & " ,(@usr,@grp,@branch,@trdate,@kd" & np & ",@nilai" & np & ") "
                            End If
                        Else
                            If inst = 1 Then
                                np = np + 1
                                prms.Add(New MySqlParameter("@kd" & np, rowK.Cells(1).Text))
                                prms.Add(New MySqlParameter("@nilai" & np, rowK.Cells(3).Value))
                                mySQL = "`user_update`=@usr,`grpu`=@grp,`nilai`=@nilai" & np

                                mySQL = "UPDATE `trhktmfa` SET " & mySQL & " WHERE `branch`=@branch and `trdate`=@trdate and `cd_sales`=@kd" & np & "; "
                                If strupd = "" Then
                                    strupd = mySQL
                                Else
                                    strupd = strupd & mySQL
                                End If

                            End If

                        End If
                    End If
                Next


                If strjoin <> "" Then
                    ' The INSERT stamps user_edit and grpe, while each UPDATE stamps user_update
                    ' and grpu; both take their values from the same @usr and @grp.
                    strjoin = " INSERT INTO `trhktmfa`(`user_edit`,`grpe`,`branch`,`trdate`,`cd_sales`,`nilai`) " & strjoin & "; "
                End If
                If strupd <> "" Then
                    strjoin = strjoin & vbCrLf & strupd
                End If


                ' All statements go in one command, separated by semicolons. The shared user,
                ' group, branch and date parameters are added once, followed by the numbered ones.
                If strjoin <> "" Then
                    myCommand = New MySqlCommand(strjoin, mycn)
                    myCommand.Parameters.AddWithValue("@usr", NorneMexMod.strusr)
                    myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    myCommand.Parameters.AddWithValue("@trdate", Me.DTPTgl.Value.ToString("yyyyMMdd"))
                    myCommand.Parameters.AddRange(prms.ToArray())
                    myCommand.ExecuteNonQuery()
                End If

            End If

            strpes = ""
            If strstat = "D" Then
                MessageBox.Show("Data telah dihapus ")

            Else

                MessageBox.Show("Data telah disimpan ")
            End If

        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try

        mycn.Close()
        Cursor = Cursors.Default

        ' Runs whether the write succeeded or failed, so the grid is emptied either way.
        PClear()

    End Sub

    ''' <summary>
    ''' Every change of the date reloads the grid, and errors from the reload are swallowed
    ''' here.
    ''' </summary>
    Private Sub DTPTgl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTPTgl.ValueChanged
        Try
            PTampil()
        Catch ex As Exception
        End Try


    End Sub


End Class
