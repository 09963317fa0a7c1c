' Keyboard and editing handlers for the sales form. Enter, arrow and F2 keystrokes move the user
' through the GrdNilai and GrdUnit grids and through two chains of text boxes, and the chain
' ending at TBox7d hands focus to BtnSave. Typing in the TboxM fields while intEdit is 1, or
' changing a GrdUnit cell while intspecial is 1, enables the toolbar tool at TBarM.Tools(1), so
' those handlers act only if the flags already hold that value. GrdSales rows are striped as they
' are initialized, and a check box hides or shows the rows whose cell 7 is zero. BtnSave writes
' the fourteen TBox values into the master_setup row of the branch held in strgbra.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinToolbars
Imports System.Drawing
Imports Infragistics.Win


Partial Public Class FrmSales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' On Enter or Right, moves across a GrdNilai row by jumping to a fixed cell index for each
    ''' column key, then sends F2 through SendKeys so the new cell opens for editing. The handler
    ''' reads ActiveCell and ActiveRow directly, so it expects a cell to be active when the key is
    ''' released.
    ''' </summary>
    Private Sub GrdNilai_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdNilai.KeyUp
        Dim intColumn As Integer

        Select Case (e.KeyCode)
            Case Keys.Enter, Keys.Right
                ' Each case activates the cell one index past the named column, so the jumps
                ' assume the grid's columns sit in the same order as these cases, starting with
                ' level at index 0. For example, Enter in vch_bobot activates Cells(11), the
                ' vch_target_nota column. A column name not listed here leaves focus where it is.
                Select Case (GrdNilai.ActiveCell.Column.ToString.ToLower)
                    Case "level"
                        GrdNilai.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                    Case "dep_target"
                        GrdNilai.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                    Case "dep_bobot"
                        GrdNilai.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    Case "dep_target_nota"
                        GrdNilai.ActiveRow.Cells(4).Activate()
                        SendKeys.Send("{F2}")
                    Case "dep_bobot_nota"
                        GrdNilai.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")

                    Case "dep_target1"
                        GrdNilai.ActiveRow.Cells(6).Activate()
                        SendKeys.Send("{F2}")
                    Case "dep_bobot1"
                        GrdNilai.ActiveRow.Cells(7).Activate()
                        SendKeys.Send("{F2}")
                    Case "dep_target_nota1"
                        GrdNilai.ActiveRow.Cells(8).Activate()
                        SendKeys.Send("{F2}")
                    Case "dep_bobot_nota1"
                        GrdNilai.ActiveRow.Cells(9).Activate()
                        SendKeys.Send("{F2}")

                    Case "vch_target"
                        GrdNilai.ActiveRow.Cells(10).Activate()
                        SendKeys.Send("{F2}")
                    Case "vch_bobot"
                        GrdNilai.ActiveRow.Cells(11).Activate()
                        SendKeys.Send("{F2}")
                    Case "vch_target_nota"
                        GrdNilai.ActiveRow.Cells(12).Activate()
                        SendKeys.Send("{F2}")
                    Case "vch_bobot_nota"
                        GrdNilai.ActiveRow.Cells(13).Activate()
                        SendKeys.Send("{F2}")

                    Case "sp_target"
                        GrdNilai.ActiveRow.Cells(14).Activate()
                        SendKeys.Send("{F2}")
                    Case "sp_bobot"
                        GrdNilai.ActiveRow.Cells(15).Activate()
                        SendKeys.Send("{F2}")
                    Case "sp_target_nota"
                        GrdNilai.ActiveRow.Cells(16).Activate()
                        SendKeys.Send("{F2}")
                    Case "sp_bobot_nota"
                        GrdNilai.ActiveRow.Cells(17).Activate()
                        SendKeys.Send("{F2}")

                    Case "hadir_target"
                        GrdNilai.ActiveRow.Cells(18).Activate()
                        SendKeys.Send("{F2}")
                    Case "hadir_bobot"
                        ' hadir_bobot is handled as the row's last column: Enter there wraps to
                        ' cell 1 of the next row. On the last row the guard stops Rows(Index + 1)
                        ' from going past the collection, so nothing happens.
                        If GrdNilai.ActiveRow.Index < GrdNilai.Rows.Count - 1 Then
                            GrdNilai.Rows(GrdNilai.ActiveRow.Index + 1).Activate()
                            GrdNilai.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")
                        End If
                End Select
            ' Down always lands on cell 1 of the next row, not on the current column, and does
            ' nothing on the last row. For example, from row 2 of a five-row grid it activates row
            ' 3, cell 1.
            Case Keys.Down
                If GrdNilai.ActiveRow.Index < GrdNilai.Rows.Count - 1 Then
                    GrdNilai.Rows(GrdNilai.ActiveRow.Index + 1).Activate()
                    GrdNilai.ActiveRow.Cells(1).Activate()
                    SendKeys.Send("{F2}")
                    SendKeys.Send("{F2}")
                End If

            Case Keys.Up
                ' Up, unlike Down, keeps the current column. The column index is read before the
                ' previous row is activated and then reused on that row. On the first row nothing
                ' happens.
                intColumn = GrdNilai.ActiveCell.Column.Index
                If GrdNilai.ActiveRow.Index > 0 Then
                    GrdNilai.Rows(GrdNilai.ActiveRow.Index - 1).Activate()
                    GrdNilai.ActiveRow.Cells(intColumn).Activate()
                    SendKeys.Send("{F2}")
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Enter moves focus along the TboxM chain MDE, MNE, MDM, MNM, MVF, MNV, MSP, MNS, MK. Every
    ''' other key, when intEdit is 1, enables TBarM.Tools(1), so Enter alone never enables it. The
    ''' sibling handlers below follow the same pattern.
    ''' </summary>
    Private Sub TboxMDE_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TboxMDE.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TboxMNE.Focus()
            Case Else
                ' This handler only switches the tool on, never off. Any key other than Enter
                ' counts, including arrow and shift keys, once intEdit equals 1.
                If intEdit = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True

                End If
        End Select

    End Sub

    Private Sub TboxMNE_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TboxMNE.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TboxMDM.Focus()
            Case Else
                If intEdit = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True

                End If
        End Select

    End Sub
    Private Sub TboxMDM_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TboxMDM.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TboxMNM.Focus()
            Case Else
                If intEdit = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True

                End If
        End Select

    End Sub
    Private Sub TboxMNM_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TboxMNM.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TboxMVF.Focus()
            Case Else
                If intEdit = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True

                End If
        End Select

    End Sub

    Private Sub TboxMVF_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TboxMVF.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TboxMNV.Focus()
            Case Else
                If intEdit = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True

                End If
        End Select

    End Sub
    Private Sub TboxMNV_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TboxMNV.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TboxMSP.Focus()
            Case Else
                If intEdit = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True

                End If
        End Select

    End Sub
    Private Sub TboxMSP_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TboxMSP.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TboxMNS.Focus()
            Case Else
                If intEdit = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True

                End If
        End Select

    End Sub
    Private Sub TboxMNS_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TboxMNS.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TboxMK.Focus()
            Case Else
                If intEdit = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True

                End If
        End Select

    End Sub

    ''' <summary>
    ''' Last box of the TboxM chain. Enter is matched but does nothing, which keeps it out of Case
    ''' Else, so Enter here does not enable the tool.
    ''' </summary>
    Private Sub TboxMK_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TboxMK.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter

            Case Else
                If intEdit = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True

                End If
        End Select

    End Sub

    ''' <summary>
    ''' Hides or shows GrdSales rows whose cell 7 holds zero: checked hides them and unchecked shows
    ''' them again. Rows with any other value in that cell are left as they are, and an empty grid
    ''' is skipped entirely.
    ''' </summary>
    Private Sub CBoxAktif_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBoxAktif.CheckedChanged

        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow

        If GrdSales.Rows.Count > 0 Then
            For Each row In GrdSales.Rows
                If row.Cells(7).Value = 0 Then
                    If CBoxAktif.Checked = True Then
                        row.Hidden = True
                    Else
                        row.Hidden = False
                    End If
                End If
            Next
            GrdSales.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Stripes GrdSales as each row is initialized: odd indexes get a khaki-to-white cell
    ''' appearance. For example, index 3 gives 3 Mod 2 = 1 and is tinted, while index 4 gives 0 and
    ''' keeps its default look.
    ''' </summary>
    Private Sub GrdSales_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GrdSales.InitializeRow

        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor = Color.Khaki 'Change The Color to Any of Your Choice'
            e.Row.CellAppearance.BackColor2 = Color.White
            e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default

        End If
    End Sub

    ''' <summary>
    ''' When a GrdUnit cell's value has actually changed and intspecial is 1, enables TBarM.Tools(1)
    ''' and writes 1 into cell 4 of the active row. With intspecial at any other value, an edit
    ''' changes nothing here.
    ''' </summary>
    Private Sub GrdUnit_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdUnit.CellChange

        If e.Cell.DataChanged = True Then
            If intspecial = 1 Then
                TBarM.Tools(1).SharedProps.Enabled = True
                GrdUnit.ActiveRow.Cells(4).Value = 1
            End If
        End If

    End Sub

    ''' <summary>
    ''' Enter-only navigation for GrdUnit. From the no or produk column it jumps to cell 2 of the
    ''' same row, and from jumlah it moves to cell 2 of the next row, each time sending F2 to start
    ''' editing. Enter in jumlah on the last row does nothing, and other columns are ignored.
    ''' </summary>
    Private Sub GrdUnit_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdUnit.KeyUp
        Select Case (e.KeyCode)
            Case Keys.Enter
                Select Case (GrdUnit.ActiveCell.Column.ToString.ToLower)
                    Case "no", "produk"
                        GrdUnit.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                    Case "jumlah"
                        If GrdUnit.ActiveRow.Index < GrdUnit.Rows.Count - 1 Then
                            GrdUnit.Rows(GrdUnit.ActiveRow.Index + 1).Activate()
                            GrdUnit.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}")

                        End If
                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Enter advances focus through TBox1s, TBox1d, TBox2s and onward in s-then-d pairs up to
    ''' TBox7d, which passes focus to BtnSave. Other keys are ignored by this chain.
    ''' </summary>
    Private Sub TBox1s_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox1s.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox1d.Focus()

        End Select
    End Sub
    Private Sub TBox1d_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox1d.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox2s.Focus()

        End Select
    End Sub
    Private Sub TBox2s_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox2s.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox2d.Focus()

        End Select
    End Sub
    Private Sub TBox2d_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox2d.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox3s.Focus()

        End Select
    End Sub
    Private Sub TBox3s_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox3s.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox3d.Focus()

        End Select
    End Sub
    Private Sub TBox3d_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox3d.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox4s.Focus()

        End Select
    End Sub
    Private Sub TBox4s_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox4s.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox4d.Focus()

        End Select
    End Sub
    Private Sub TBox4d_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox4d.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox5s.Focus()

        End Select
    End Sub
    Private Sub TBox5s_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox5s.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox5d.Focus()

        End Select
    End Sub
    Private Sub TBox5d_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox5d.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox6s.Focus()

        End Select
    End Sub
    Private Sub TBox6s_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox6s.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox6d.Focus()

        End Select
    End Sub
    Private Sub TBox6d_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox6d.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox7s.Focus()

        End Select
    End Sub
    Private Sub TBox7s_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox7s.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBox7d.Focus()

        End Select
    End Sub
    Private Sub TBox7d_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBox7d.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                BtnSave.Focus()

        End Select
    End Sub

    ''' <summary>
    ''' Saves the fourteen TBox values to master_setup for the current branch. Each box feeds the
    ''' column with the matching number and suffix; for example, TBox3d goes to opr_3d.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Dim Sqconn As New MySqlConnection
        Dim Sqlcmd As New MySqlCommand
        ' The connection is built by NorneMex1.F_con from the server, user, password and main
        ' database fields. This call sits outside the Try, so an exception raised by it is not
        ' caught by this handler.
        Sqconn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim strsql As String = ""
        Try
            Sqconn.Open()

            ' Only the row whose branch equals strgbra is updated. The parameters keep the text
            ' box contents out of the SQL string, and each value is sent as raw text, with no
            ' parsing or empty-box check here.
            strsql = "UPDATE `master_setup` SET  `opr_1s`=@opr_1s, `opr_1d`=@opr_1d,`opr_2s`=@opr_2s, `opr_2d`=@opr_2d,`opr_3s`=@opr_3s, `opr_3d`=@opr_3d,`opr_4s`=@opr_4s, `opr_4d`=@opr_4d,`opr_5s`=@opr_5s, `opr_5d`=@opr_5d,`opr_6s`=@opr_6s, `opr_6d`=@opr_6d,`opr_7s`=@opr_7s, `opr_7d`=@opr_7d  WHERE branch=@branch"
            Sqlcmd = New MySqlCommand(strsql, Sqconn)
            Sqlcmd.Parameters.AddWithValue("@opr_1s", TBox1s.Text)
            Sqlcmd.Parameters.AddWithValue("@opr_1d", TBox1d.Text)
            Sqlcmd.Parameters.AddWithValue("@opr_2s", TBox2s.Text)
            Sqlcmd.Parameters.AddWithValue("@opr_2d", TBox2d.Text)
            Sqlcmd.Parameters.AddWithValue("@opr_3s", TBox3s.Text)
            Sqlcmd.Parameters.AddWithValue("@opr_3d", TBox3d.Text)
            Sqlcmd.Parameters.AddWithValue("@opr_4s", TBox4s.Text)
            Sqlcmd.Parameters.AddWithValue("@opr_4d", TBox4d.Text)
            Sqlcmd.Parameters.AddWithValue("@opr_5s", TBox5s.Text)
            Sqlcmd.Parameters.AddWithValue("@opr_5d", TBox5d.Text)
            Sqlcmd.Parameters.AddWithValue("@opr_6s", TBox6s.Text)
            Sqlcmd.Parameters.AddWithValue("@opr_6d", TBox6d.Text)
            Sqlcmd.Parameters.AddWithValue("@opr_7s", TBox7s.Text)
            Sqlcmd.Parameters.AddWithValue("@opr_7d", TBox7d.Text)
            Sqlcmd.Parameters.AddWithValue("@branch", strgbra)
            ' The affected-row count is not read, so the saved message appears whenever the
            ' statement runs without an exception, even if no row has that branch.
            Sqlcmd.ExecuteNonQuery()
            MessageBox.Show(TBoxLNama.Text & " telah disimpan")


        Catch ex As Exception
            ' Any failure, whether from Open or from the update, is reported with its exception
            ' message, and the saved message is skipped.
            MessageBox.Show("Error code: " & ex.Message)

        End Try
        ' Close runs after the Try on both the success path and the error path. Calling Close on
        ' an ADO.NET connection that never opened does not raise an error.
        Sqconn.Close()
    End Sub

End Class
