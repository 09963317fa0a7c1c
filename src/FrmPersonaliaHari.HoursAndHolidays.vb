' Saves and deletes working-hour rows (master_jam_kerja) and holiday rows (master_hari_libur) for
' the current branch, and keeps the form's edit state in step with the grids and input controls.
' When a grid row is activated, its values are copied into the Old* fields and the inputs, and
' boobaru is set to False. The KeyUp handlers compare the inputs with those Old* values and enable
' toolbar tool 1 only when something differs and the user holds the create or edit right. PSaved1
' and PSaved2 use the same Old* values to build UPDATE statements that set only the changed
' columns and to find the row by its previous key. Switching tabs clears the form through Pclear
' and calls that tab's Ptampil routine.
Imports Infragistics.Win.UltraWinTabControl
Imports MySql.Data.MySqlClient

Partial Public Class FrmPersonaliaHari
    Inherits System.Windows.Forms.Form

    'periode
    'jam
    'libur

    Private Sub PSaved1(ByVal strstat As String)
        'jam
        Cursor = Cursors.WaitCursor
        ' Every empty field is checked before stopping, so each one gets its own error mark in a
        ' single pass.
        Dim booerror As Boolean = False

        If CBoxHari.Text.Trim = "" Then
            ErrProv.SetError(CBoxHari, "Hari tidak boleh kosong")
            booerror = True
        End If

        If TBoxIn1.Text.Replace(":", "").Trim = "" Then
            ErrProv.SetError(TBoxIn1, "Jam Masuk tidak boleh kosong")
            booerror = True
        End If

        If TBoxOut1.Text.Replace(":", "").Trim = "" Then
            ErrProv.SetError(TBoxOut1, "Jam Keluar tidak boleh kosong")
            booerror = True
        End If

        ' A delete while boobaru is True exits here, because no stored row has been activated to
        ' remove. Validation errors also stop the save before any connection is made.
        If booerror = True Or (boobaru = True And strstat = "D") Then
            Cursor = Cursors.Default
            Exit Sub
        End If

        Dim mycon As New MySqlConnection
        Dim mycmd As New MySqlCommand
        ' The connection is built from the server, user, password and database values held by the
        ' form.
        mycon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Dim strsaved As String = ""

        ' Only the first character of the chosen day text is stored as hari, so "Senin" is stored
        ' as "S". GrdJam_AfterRowActivate matches combo items back by that same single character.
        Dim Strhari As String = Strings.Left(CBoxHari.Text, 1)
        ' Colons are removed, so masked input "08:30" is stored and compared as "0830".
        Dim Strjam1 As String = TBoxIn1.Text.Replace(":", "").Trim
        Dim Strjam2 As String = TBoxOut1.Text.Replace(":", "").Trim

        Try
            mycon.Open()
            ' The delete matches the branch and the day currently shown in the combo, not
            ' OldStrhari.
            If strstat = "D" Then
                strsaved = "DELETE FROM master_jam_kerja WHERE `branch`=@branch and `hari`=@hari"
                mycmd = New MySqlCommand(strsaved, mycon)
                mycmd.Parameters.AddWithValue("@branch", strgbra)
                mycmd.Parameters.AddWithValue("@hari", Strhari)
                mycmd.ExecuteNonQuery()
            Else
                If boobaru = True Then
                    strsaved = "INSERT INTO master_jam_kerja(`user_edit`,`grpe`,`branch`,`hari`,`jam_msk`,`jam_klr`)"
                    strsaved &= " VALUES(@user,@grp,@branch,@hari,@jam1,@jam2)"
                Else
                    ' The SET list is built from changed columns only, each compared with the Old*
                    ' value captured at row activation. strsaved starts empty, so the first clause
                    ' gets no leading comma.
                    If Strhari <> OldStrhari Then
                        If strsaved.Trim = "" Then
                            strsaved = "`hari`=@hari"
                        Else
                            strsaved &= ",`hari`=@hari"
                        End If
                    End If
                    If Strjam1 <> OldStrjam1 Then
                        If strsaved.Trim = "" Then
                            strsaved = "`jam_msk`=@jam1"
                        Else
                            strsaved &= ",`jam_msk`=@jam1"
                        End If
                    End If
                    If Strjam2 <> OldStrjam2 Then
                        If strsaved.Trim = "" Then
                            strsaved = "`jam_klr`=@jam2"
                        Else
                            strsaved &= ",`jam_klr`=@jam2"
                        End If
                    End If
                    ' If nothing changed, strsaved stays empty and no statement runs, but the
                    ' saved message below is still shown.
                    If strsaved.Trim <> "" Then
                        strsaved &= ",`user_update`=@user,`grpu`=@grp"
                        ' The WHERE clause uses @oldhari, so a row whose day was just changed is
                        ' still found by its previous day letter.
                        strsaved = "UPDATE master_jam_kerja SET " & strsaved & " WHERE `branch`=@branch and `hari`=@oldhari"
                    End If
                End If
                If strsaved.Trim <> "" Then
                    ' The same seven parameters are bound for both INSERT and UPDATE, whichever
                    ' placeholders the statement text actually uses.
                    mycmd = New MySqlCommand(strsaved, mycon)
                    mycmd.Parameters.AddWithValue("@user", strusr)
                    mycmd.Parameters.AddWithValue("@grp", strgrp)
                    mycmd.Parameters.AddWithValue("@branch", strgbra)
                    mycmd.Parameters.AddWithValue("@hari", Strhari)
                    mycmd.Parameters.AddWithValue("@jam1", Strjam1)
                    mycmd.Parameters.AddWithValue("@jam2", Strjam2)
                    mycmd.Parameters.AddWithValue("@oldhari", OldStrhari)
                    mycmd.ExecuteNonQuery()
                End If
            End If
            ' strpes is reset only after the statement has run without an exception.
            strpes = ""

            If strstat = "D" Then
                MessageBox.Show(CBoxHari.Text & " telah dihapus ")
            Else
                MessageBox.Show(CBoxHari.Text & " telah disimpan")
            End If
        Catch myerror As Exception
            ' On failure the sub returns before Pclear, so the user's typed values stay in the
            ' controls.
            MessageBox.Show("Error code: " & myerror.Message)
            mycon.Close()
            Cursor = Cursors.Default
            Exit Sub
        End Try
        mycon.Close()
        Cursor = Cursors.Default
        ' The inputs are cleared only after a successful save or delete.
        Pclear()
    End Sub
    ''' <summary>
    ''' Unlike PSaved1, there is no empty-field validation here, and a delete is not blocked when
    ''' boobaru is True.
    ''' </summary>
    Private Sub PSaved2(ByVal strstat As String)
        'hari libur
        Cursor = Cursors.WaitCursor
        Dim booerror As Boolean = False
        Dim mycon As New MySqlConnection
        Dim mycmd As New MySqlCommand
        mycon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Dim strsaved As String = ""
        Try
            mycon.Open()

            If strstat = "D" Then
                ' Dates are sent as eight-digit yyyyMMdd text, with no time part.
                strsaved = "DELETE FROM master_hari_libur WHERE `branch`=@branch and `date`=@date"
                mycmd = New MySqlCommand(strsaved, mycon)
                mycmd.Parameters.AddWithValue("@branch", strgbra)
                mycmd.Parameters.AddWithValue("@date", DTPLibur.Value.Date.ToString("yyyyMMdd"))
                mycmd.ExecuteNonQuery()
            Else
                If boobaru = True Then
                    strsaved = "INSERT INTO master_hari_libur(`user_edit`,`grpe`,`branch`,`date`,`keterangan`)"
                    strsaved &= " VALUES(@user,@grp,@branch,@date,@ket)"
                Else
                    ' Comparing the formatted strings ignores any time-of-day difference between
                    ' the picker and the stored date.
                    If DTPLibur.Value.Date.ToString("yyyyMMdd") <> Olddtlibur.Date.ToString("yyyyMMdd") Then
                        If strsaved.Trim = "" Then
                            strsaved = "`date`=@date"
                        Else
                            strsaved &= ",`date`=@date"
                        End If
                    End If
                    ' The description is compared untrimmed, so adding only a trailing space still
                    ' counts as a change.
                    If TBoxKetLibur.Text <> OldStrKet Then
                        If strsaved.Trim = "" Then
                            strsaved = "`keterangan`=@ket"
                        Else
                            strsaved &= ",`keterangan`=@ket"
                        End If
                    End If
                    If strsaved.Trim <> "" Then
                        strsaved &= ",`user_update`=@user,`grpu`=@grp"
                        ' The row is located by @olddate, so changing a holiday's date moves that
                        ' row instead of inserting a new one.
                        strsaved = "UPDATE master_hari_libur SET " & strsaved & " WHERE `branch`=@branch and `date`=@olddate"
                    End If
                End If
                If strsaved.Trim <> "" Then
                    mycmd = New MySqlCommand(strsaved, mycon)
                    mycmd.Parameters.AddWithValue("@user", strusr)
                    mycmd.Parameters.AddWithValue("@grp", strgrp)
                    mycmd.Parameters.AddWithValue("@branch", strgbra)
                    mycmd.Parameters.AddWithValue("@date", DTPLibur.Value.Date.ToString("yyyyMMdd"))
                    mycmd.Parameters.AddWithValue("@ket", TBoxKetLibur.Text)
                    mycmd.Parameters.AddWithValue("@olddate", Olddtlibur.Date.ToString("yyyyMMdd"))
                    mycmd.ExecuteNonQuery()
                End If
            End If
            strpes = ""

            If strstat = "D" Then
                ' The message shows the picker's date, which for a delete is also the key that was
                ' removed.
                MessageBox.Show(DTPLibur.Value.Date & " telah dihapus ")
            Else
                MessageBox.Show(DTPLibur.Value.Date & " telah disimpan")
            End If
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
            mycon.Close()
            Cursor = Cursors.Default
            Exit Sub
        End Try
        mycon.Close()
        Cursor = Cursors.Default
        Pclear()
    End Sub
    Private Sub GrdPeriode_AfterRowActivate(sender As Object, e As EventArgs) Handles GrdPeriode.AfterRowActivate
        ' Save (tool 1) and delete (tool 2) are turned off first. Delete comes back on only when
        ' intDelete is 1, and save waits until a KeyUp handler detects a change.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ' Cells 1 to 5 give year, month and three dates. The Old* fields are filled before the
        ' controls, so a freshly loaded row compares equal and save stays disabled.
        Oldintyr = CInt(GrdPeriode.ActiveRow.Cells(1).Value)
        Oldintmon = CInt(GrdPeriode.ActiveRow.Cells(2).Value)
        Olddttgl1 = CDate(GrdPeriode.ActiveRow.Cells(3).Value)
        Olddttgl2 = CDate(GrdPeriode.ActiveRow.Cells(4).Value)
        Olddttgl3 = CDate(GrdPeriode.ActiveRow.Cells(5).Value)
        NUDThn.Value = Oldintyr
        NUDBln.Value = Oldintmon
        DTPTgl.Value = Olddttgl1
        DTPTgl2.Value = Olddttgl2
        DTPTgl3.Value = Olddttgl3
        boobaru = False
        ErrProv.Clear()
        If intDelete = 1 Then TBarM.Tools(2).SharedProps.Enabled = True
    End Sub
    Private Sub GrdJam_AfterRowActivate(sender As Object, e As EventArgs) Handles GrdJam.AfterRowActivate
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ' The day comes from cell 4's display text, while the hours come from the raw values of
        ' cells 2 and 3. Later comparisons use colon-stripped input, so the grid hours must
        ' already be in that form to compare equal.
        OldStrhari = GrdJam.ActiveRow.Cells(4).Text
        OldStrjam1 = GrdJam.ActiveRow.Cells(2).Value
        OldStrjam2 = GrdJam.ActiveRow.Cells(3).Value

        ' The first item whose first character matches is selected. If no item matches, the combo
        ' keeps its previous text.
        For i As Integer = 0 To CBoxHari.Items.Count - 1
            If OldStrhari = Strings.Left(CBoxHari.Items(i).ToString, 1) Then
                CBoxHari.Text = CBoxHari.Items(i).ToString
                Exit For
            End If
        Next
        TBoxIn1.Text = OldStrjam1
        TBoxOut1.Text = OldStrjam2
        ' boobaru False marks an existing row, which makes PSaved1 build an UPDATE and allows a
        ' delete.
        boobaru = False
        ErrProv.Clear()
        If intDelete = 1 Then TBarM.Tools(2).SharedProps.Enabled = True
    End Sub
    Private Sub GrdLibur_AfterRowActivate(sender As Object, e As EventArgs) Handles GrdLibur.AfterRowActivate
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        Olddtlibur = CDate(GrdLibur.ActiveRow.Cells(1).Value)
        OldStrKet = GrdLibur.ActiveRow.Cells(2).Text
        DTPLibur.Value = Olddtlibur
        TBoxKetLibur.Text = OldStrKet
        boobaru = False
        ErrProv.Clear()
        If intDelete = 1 Then TBarM.Tools(2).SharedProps.Enabled = True
    End Sub

    Private Sub NUDThn_KeyUp(sender As Object, e As KeyEventArgs) Handles NUDThn.KeyUp
        ' Enter moves focus forward through the period fields. Changing the year alone never
        ' enables save.
        If e.KeyCode = Keys.Enter Then NUDBln.Focus()
    End Sub
    Private Sub NUDBln_KeyUp(sender As Object, e As KeyEventArgs) Handles NUDBln.KeyUp
        If e.KeyCode = Keys.Enter Then
            DTPTgl.Focus()
        ElseIf NUDBln.Value <> Oldintmon Then
            If boobaru = True Then
                If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
            Else
                If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If
    End Sub
    Private Sub DTPTgl_KeyUp(sender As Object, e As KeyEventArgs) Handles DTPTgl.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                DTPTgl2.Focus()
            Case Else
                ' Dates are compared as yyyyMMdd strings, so only a change of calendar day, not of
                ' time, enables save.
                If DTPTgl.Value.Date.ToString("yyyyMMdd") <> Olddttgl1.Date.ToString("yyyyMMdd") Then
                    If boobaru = True Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    Private Sub DTPTgl2_KeyUp(sender As Object, e As KeyEventArgs) Handles DTPTgl2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                DTPTgl3.Focus()
            Case Else
                If DTPTgl2.Value.Date.ToString("yyyyMMdd") <> Olddttgl2.Date.ToString("yyyyMMdd") Then
                    If boobaru = True Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    Private Sub DTPTgl3_KeyUp(sender As Object, e As KeyEventArgs) Handles DTPTgl3.KeyUp
        Select Case e.KeyCode
            ' Enter on the last period field moves focus nowhere.
            Case Keys.Enter
            Case Else
                If DTPTgl3.Value.Date.ToString("yyyyMMdd") <> Olddttgl3.Date.ToString("yyyyMMdd") Then
                    If boobaru = True Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    Private Sub CBoxHari_KeyUp(sender As Object, e As KeyEventArgs) Handles CBoxHari.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxIn1.Focus()
            Case Else
                ' Only the first character is compared, matching how PSaved1 stores hari. Choosing
                ' another day with the same initial does not enable save.
                If Strings.Left(CBoxHari.Text, 1) <> OldStrhari Then
                    If boobaru = True Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    Private Sub TBoxIn1_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxIn1.KeyUp
        Select Case e.KeyCode
            ' Enter moves focus nowhere from the time boxes.
            Case Keys.Enter

            Case Else
                ' Colons are stripped before comparing, so "08:00" typed against a stored "0800"
                ' counts as unchanged.
                If TBoxIn1.Text.Replace(":", "").Trim <> OldStrjam1 Then
                    If boobaru = True Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    Private Sub TBoxOut1_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxOut1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter

            Case Else
                If TBoxOut1.Text.Replace(":", "").Trim <> OldStrjam2 Then
                    If boobaru = True Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    Private Sub DTPLibur_KeyUp(sender As Object, e As KeyEventArgs) Handles DTPLibur.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKetLibur.Focus()
            Case Else
                ' The same date-string comparison is used as in PSaved2, so save is enabled
                ' exactly when PSaved2 would include `date` in its UPDATE.
                If DTPLibur.Value.Date.ToString("yyyyMMdd") <> Olddtlibur.Date.ToString("yyyyMMdd") Then
                    If boobaru = True Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    Private Sub TBoxKetLibur_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxKetLibur.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter

            Case Else
                ' The description is compared exactly as PSaved2 compares it, untrimmed.
                If TBoxKetLibur.Text <> OldStrKet Then
                    If boobaru = True Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    Private Sub TabCtr_ActiveTabChanged(sender As Object, e As ActiveTabChangedEventArgs) Handles TabCtr.ActiveTabChanged
        ' Pclear runs before loading, so Old* values and inputs from the previous tab do not carry
        ' over.
        Pclear()
        Dim Tabkey As String = TabCtr.ActiveTab.Key
        ' Only the tab keys "0", "1" and "2" load data and set focus. Any other key just clears
        ' the form.
        Select Case Tabkey
            Case "0"
                Ptampil()
                NUDThn.Focus()
            Case "1"
                Ptampil1()
                CBoxHari.Focus()
            Case "2"
                Ptampil2()
                DTPLibur.Focus()
        End Select
    End Sub
End Class
