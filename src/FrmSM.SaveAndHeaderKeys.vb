' Looks up an employee and saves, updates or deletes a trhsmfa record holding that employee's old
' (o-prefixed) and new (n-prefixed) branch, department, section, position, level and status codes,
' and handles the keys and clicks on the form's header fields. FTampilnik stores the employee's
' current codes in the shared fields StrDep, StrJab, StrBag, Strlvl and Strsk, and PSaved later
' writes those same fields as the old-value columns, so the employee lookup must run before saving
' for those columns to belong to that employee. PSaved takes the new codes from the combo boxes'
' active rows and from the radio buttons, then inserts, builds a partial update against the Old*
' snapshot fields, or deletes. The event handlers move focus on Enter, open FBrw on F1 or
' right-click, and enable toolbar tool 1 when a header value differs from its Old* snapshot and
' the create or edit flags allow it. All database work shares the form-level mycn, myCommand,
' myReader and mySQL fields.
Imports MySql.Data.MySqlClient

Partial Public Class FrmSM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when at least one row matches; an unknown NIK, a pelamar flag other than
    ''' '1' or a start date later than today all give False. Errors are shown in a message box
    ''' rather than thrown.
    ''' </summary>
    Public Function FTampilnik(strnik As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        ' The connection is rebuilt on every call, and it is closed after the Try block whether or
        ' not the query failed.
        mycn = NorneMex1.F_con(strsvr, strusr, strpass, StrdbPersonalia)

        ' Today's date goes into the SQL text as yyyyMMdd, while the NIK itself is passed as the
        ' @nik parameter.
        mySQL = "select distinct `nik`,`namek`,`cd_branch`,`cd_dep`,`cd_jab`,`cd_bagian`,`cd_level`,`sts_kywn` from `apk_pribadi` where `pelamar`='1' and `tgl_mskkrj`<='" + Now.Date.ToString("yyyyMMdd") + "' and `nik`=@nik"
        FTampilnik = False
        Dim strtgl As String = ""
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@nik", strnik)
            myReader = myCommand.ExecuteReader
            While (myReader.Read())
                ' Null columns become empty strings, except cd_level, which defaults to "0"; these
                ' Str* fields are shared with PSaved, where they become the @odep, @ojab, @obag,
                ' @olvl and @osts values.
                TBoxNama.Text = IIf(IsDBNull(myReader.Item("namek")), "", myReader.Item("namek"))
                StrDep = IIf(IsDBNull(myReader.Item("cd_dep")), "", myReader.Item("cd_dep"))
                StrJab = IIf(IsDBNull(myReader.Item("cd_jab")), "", myReader.Item("cd_jab"))
                StrBag = IIf(IsDBNull(myReader.Item("cd_bagian")), "", myReader.Item("cd_bagian"))
                Strlvl = IIf(IsDBNull(myReader.Item("cd_level")), "0", myReader.Item("cd_level"))
                Strsk = IIf(IsDBNull(myReader.Item("sts_kywn")), "", myReader.Item("sts_kywn"))

                ' Each lookup table keeps display text in column 0 and the code in column 1; the
                ' first matching code wins, and a code with no match leaves the text box holding
                ' whatever it showed before.
                If StrDep.Trim <> "" Then
                    For Each row As DataRow In DtDep.Rows
                        If row(1).ToString.Trim = StrDep.Trim Then
                            TBoxDep.Text = row(0)
                            Exit For
                        End If
                    Next
                End If

                strtgl = ""
                If StrBag.Trim <> "" Then
                    For Each row As DataRow In DtBagian.Rows
                        If row(1).ToString.Trim = StrBag.Trim Then
                            TBoxBag.Text = row(0)
                            Exit For
                        End If
                    Next
                End If

                If StrJab.Trim <> "" Then
                    For Each row As DataRow In DtJab.Rows
                        If row(1).ToString.Trim = StrJab.Trim Then
                            TBoxJab.Text = row(0)
                            Exit For
                        End If
                    Next
                End If

                If Strlvl.Trim <> "" Then
                    For Each row As DataRow In Dtlevel.Rows
                        If row(1).ToString.Trim = Strlvl.Trim Then
                            TBoxlevel.Text = row(0)
                            Exit For
                        End If
                    Next
                End If

                TBoxNik.Text = strnik.Trim
                ' Only codes "1" and "2" set the status text; any other code leaves TBoxStatus
                ' unchanged.
                Select Case Strsk.Trim
                    Case "1"
                        TBoxStatus.Text = "Tetap"
                    Case "2"
                        TBoxStatus.Text = "Harian Lepas"
                End Select

                ' If the query returns more than one distinct row for the NIK, the last row's
                ' values are the ones left in the fields and text boxes.
                FTampilnik = True
            End While
            myReader.Close()
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
    End Function

    ''' <summary>
    ''' strstat "D" deletes the record; any other value inserts when boobaru is True and updates
    ''' otherwise.
    ''' </summary>
    Private Sub PSaved(strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim intError As Boolean = False

        Dim NorneMexTra1 As New ObteNiaTra
        Dim intNum As Integer, strtgl As String

        Dim strnik As String, strbra As String = "", strNDep As String = ""
        Dim strNBag As String = "", strNJab As String = "", strNLvl As String = "0", strNSK As String = ""

        Dim strJenis As String

        ' An empty old status becomes "0", so @osts is never blank when it is written.
        If Strsk.Trim = "" Then
            Strsk = "0"
        End If

        ' Every required-field check runs before the early exit, so each empty control gets its
        ' ErrProv mark in the same pass.
        strnik = TBoxNik.Text.Trim
        If strnik = "" Then
            ErrProv.SetError(TBoxNik, "NIK tidak boleh kosong")
            intError = True
        End If

        If CboBra.Text.Trim = "" Then
            ErrProv.SetError(CboBra, "Kantor / Cabang tidak boleh kosong")
            intError = True
        End If

        If CBoDep.Text.Trim = "" Then
            ErrProv.SetError(CBoDep, "Departemen tidak boleh kosong")
            intError = True
        End If

        If CboBag.Text.Trim = "" Then
            ErrProv.SetError(CboBag, "Bagian tidak boleh kosong")
            intError = True
        End If

        If CboJab.Text.Trim = "" Then
            ErrProv.SetError(CboJab, "Jabatan tidak boleh kosong")
            intError = True
        End If

        If CboLevel.Text.Trim = "" Then
            ErrProv.SetError(CboLevel, "Level tidak boleh kosong")
            intError = True
        End If

        ' Cell 1 of the active row holds the code; if it cannot be read, the default stays in
        ' place, which is "" for most fields and "0" for level.
        If CboBra.Text <> "" Then
            Try
                strbra = CboBra.ActiveRow.Cells(1).Text
            Catch ex As Exception
            End Try
        End If
        If CBoDep.Text <> "" Then
            Try
                strNDep = CBoDep.ActiveRow.Cells(1).Text
            Catch ex As Exception
            End Try
        End If
        If CboBag.Text <> "" Then
            Try
                strNBag = CboBag.ActiveRow.Cells(1).Text
            Catch ex As Exception
            End Try
        End If
        If CboLevel.Text <> "" Then
            Try
                strNLvl = CboLevel.ActiveRow.Cells(1).Text
            Catch ex As Exception
            End Try
        End If
        If CboJab.Text <> "" Then
            Try
                strNJab = CboJab.ActiveRow.Cells(1).Text
            Catch ex As Exception
            End Try
        End If

        ' With neither radio checked the status stays empty; if both were checked, the later check
        ' ("2") wins. strJenis below follows the same rule across three buttons.
        strNSK = ""
        If RBtnS1.Checked = True Then
            strNSK = "1"
        End If
        If RBtnS2.Checked = True Then
            strNSK = "2"
        End If

        strJenis = ""
        If RBtnJ1.Checked = True Then
            strJenis = "1"
        End If
        If RBtnJ2.Checked = True Then
            strJenis = "2"
        End If
        If RBtnJ3.Checked = True Then
            strJenis = "3"
        End If

        ' A validation failure leaves before any database work and without calling PClear, so the
        ' entered values stay on screen for correction.
        If intError = True Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        mySQL = ""
        strtgl = DTPTgl.Value.ToString("yyyyMMdd")

        Try
            mycn.Open()
            If boobaru = True Then
                ' New records take their number from F_Generate for the branch and form code; a
                ' result of 0 stops the save and leaves the form as it is.
                intNum = NorneMexTra1.F_Generate(strgbra, strformcode)
                If intNum = 0 Then
                    MessageBox.Show("Master Running Number belum dikonfiguransi")
                    mycn.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            Else
                ' Existing records reuse the number shown in TBoxNo; non-numeric text throws here
                ' and is handled by the Catch below.
                intNum = Integer.Parse(TBoxNo.Text)
            End If
            mySQL = ""
            If strstat = "D" Then
                ' The delete is keyed only by branch and transaction number.
                mySQL = "DELETE FROM trhsmfa " & _
                        "WHERE `branch`=@branch AND `trno`=@trno"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@trno", CStr(intNum))
                myCommand.ExecuteNonQuery()
            Else
                mySQL = ""
                If boobaru = True Then
                    ' An insert writes every column, with the old-value columns taken from the
                    ' last FTampilnik call.
                    mySQL = "INSERT INTO trhsmfa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`jenis`,`nik`,`ncd_bra`,`ncd_dep`,`ncd_jab`,`ncd_bagian`,`ncd_level`,`nstatus`,`ocd_dep`,`ocd_jab`,`ocd_bagian`,`ocd_level`,`ostatus`)"
                    mySQL = mySQL + _
                        " VALUES(@usr,@grp,@branch,@trno,@trdate,@jenis,@nik,@nbra,@ndep,@njab,@nbag,@nlvl,@nsts,@odep,@ojab,@obag,@olvl,@osts)"
                Else 'Data lama

                    ' For existing records the SET list holds only the fields that differ from the
                    ' Old* snapshot, and each new part is prefixed with a comma once the list is
                    ' non-empty. Example: if only department and level changed, the statement
                    ' becomes UPDATE `trhsmfa` SET
                    ' `user_update`=@usr,`grpu`=@grp,`ncd_dep`=@ndep,`ncd_level`=@nlvl WHERE ...
                    If DTPTgl.Value.ToString("yyyyMMdd") <> OldDttgl.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then
                            mySQL = "`trdate`=@trdate"
                        Else
                            mySQL = mySQL & ",`trdate`=@trdate"
                        End If
                    End If

                    ' Changing the NIK also rewrites the old-value columns with the codes loaded
                    ' for the new employee.
                    If strnik <> Oldstrnik Then
                        If mySQL.Trim = "" Then
                            mySQL = "`nik`=@nik,`ocd_dep`=@odep,`ocd_jab`=@ojab,`ocd_bagian`=@obag" & _
                                ",`ocd_level`=@olvl,`ostatus`=@osts"
                        Else
                            mySQL = mySQL & ",`nik`=@nik,`ocd_dep`=@odep,`ocd_jab`=@ojab,`ocd_bagian`=@obag" & _
                                ",`ocd_level`=@olvl,`ostatus`=@osts"
                        End If
                    End If

                    If strJenis <> OldStrJenis Then
                        If mySQL.Trim = "" Then
                            mySQL = "`jenis`=@jenis"
                        Else
                            mySQL = mySQL & ",`jenis`=@jenis"
                        End If
                    End If

                    If strbra <> Oldstrbra Then
                        If mySQL.Trim = "" Then
                            mySQL = "`ncd_bra`=@nbra"
                        Else
                            mySQL = mySQL & ",`ncd_bra`=@nbra"
                        End If
                    End If

                    If strNDep <> OldstrDep Then
                        If mySQL.Trim = "" Then
                            mySQL = "`ncd_dep`=@ndep"
                        Else
                            mySQL = mySQL & ",`ncd_dep`=@ndep"
                        End If
                    End If

                    If strNJab <> OldstrJab Then
                        If mySQL.Trim = "" Then
                            mySQL = "`ncd_jab`=@njab"
                        Else
                            mySQL = mySQL & ",`ncd_jab`=@njab"
                        End If
                    End If

                    If strNBag <> OldstrBag Then
                        If mySQL.Trim = "" Then
                            mySQL = "`ncd_bagian`=@nbag"
                        Else
                            mySQL = mySQL & ",`ncd_bagian`=@nbag"
                        End If
                    End If

                    If strNLvl <> OldstrLvl Then
                        If mySQL.Trim = "" Then
                            mySQL = "`ncd_level`=@nlvl"
                        Else
                            mySQL = mySQL & ",`ncd_level`=@nlvl"
                        End If
                    End If

                    If strNSK <> OldstrSK Then
                        If mySQL.Trim = "" Then
                            mySQL = "`nstatus`=@nsts"
                        Else
                            mySQL = mySQL & ",`nstatus`=@nsts"
                        End If
                    End If

                    ' If nothing differs, mySQL stays empty and no statement runs, yet the "saved"
                    ' message below is still shown.
                    If mySQL.Trim <> "" Then
                        mySQL = "`user_update`=@usr,`grpu`=@grp," & mySQL
                        mySQL = "UPDATE `trhsmfa` SET " & mySQL & _
                            " WHERE `branch`=@branch AND `trno`=@trno"
                    End If
                End If

                If mySQL <> "" Then
                    myCommand = New MySqlCommand(mySQL, mycn)
                    ' Every parameter is added whatever the SQL text is; an update statement
                    ' references only some of them.
                    With myCommand.Parameters
                        .AddWithValue("@usr", strusr)
                        .AddWithValue("@grp", strgrp)
                        .AddWithValue("@branch", strgbra)
                        .AddWithValue("@trno", CStr(intNum))
                        .AddWithValue("@trdate", strtgl)
                        .AddWithValue("@jenis", strJenis)
                        .AddWithValue("@nik", strnik)
                        .AddWithValue("@nbra", strbra)
                        .AddWithValue("@ndep", strNDep)
                        .AddWithValue("@njab", strNJab)
                        .AddWithValue("@nbag", strNBag)
                        .AddWithValue("@nlvl", strNLvl)
                        .AddWithValue("@nsts", strNSK)
                        .AddWithValue("@odep", StrDep)
                        .AddWithValue("@ojab", StrJab)
                        .AddWithValue("@obag", StrBag)
                        .AddWithValue("@olvl", Strlvl)
                        .AddWithValue("@osts", Strsk)
                    End With
                    myCommand.ExecuteNonQuery()
                End If
            End If

            ' The message joins the TBoxCons text, a dot and the record number.
            If strstat = "D" Then
                MessageBox.Show(TBoxCons.Text.Trim & "." & intNum & " telah dihapus ")
            Else
                MessageBox.Show(TBoxCons.Text.Trim & "." & intNum & " telah disimpan ")
            End If
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        ' The connection is closed and PClear runs both after success and after a caught error.
        mycn.Close()
        Me.Cursor = Cursors.Default
        PClear()
    End Sub

    ''' <summary>
    ''' F1 fills the number from the browser. Enter with text loads the record through FTampil1 and
    ''' clears the form when nothing is found. Enter on an empty box in new mode enables tool 1 if
    ''' creating is allowed.
    ''' </summary>
    Private Sub TBoxNo_Keyup(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If

        If e.KeyCode = Keys.Enter Then
            If TBoxNo.Text.Trim <> "" Then
                If FTampil1(TBoxNo.Text) = False Then
                    ErrProv.SetError(TBoxNo, "No. SM tidak ketemu")
                    PClear()
                    TBoxNo.Focus()
                    Exit Sub
                End If
            Else
                If intCreate = 1 And boobaru = True Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
            ' Focus reaches the date field only after a successful load or after an empty entry.
            DTPTgl.Focus()
        End If
    End Sub

    Private Sub TBoxNo_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus to the NIK field; any other key repeats the date check from
    ''' DTPTgl_ValueChanged.
    ''' </summary>
    Private Sub DTPTgl_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxNik.Focus()
            Case Else
                If DTPTgl.Value.ToString("yyyyMMdd") <> OldDttgl.ToString("yyyyMMdd") Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else 'Data Lama
                        ' An existing record enables tool 1 only when intEdit is 1 and OldStrdst
                        ' is not "006"; a new record only needs intCreate to be 1.
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Comparing yyyyMMdd strings ignores the time of day, so only a change of calendar day counts.
    ''' </summary>
    Private Sub DTPTgl_ValueChanged(sender As System.Object, e As System.EventArgs) Handles DTPTgl.ValueChanged
        If DTPTgl.Value.ToString("yyyyMMdd") <> OldDttgl.ToString("yyyyMMdd") Then
            If boobaru = True Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else 'Data Lama
                If intEdit = 1 And OldStrdst <> "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Follows the same F1, right-click and Enter pattern as TBoxNo, but loads through FTampilnik
    ''' and then moves focus to the branch combo.
    ''' </summary>
    Private Sub TBoxNik_Keyup(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxNik.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxNik.Text = FBrw("nik", TBoxNik.Text.Trim)
        End If

        If e.KeyCode = Keys.Enter Then
            If TBoxNik.Text.Trim <> "" Then
                ' A NIK that is not found is erased from the box, but the Str* old-value fields
                ' keep whatever an earlier successful lookup stored.
                If FTampilnik(TBoxNik.Text.Trim) = False Then
                    ErrProv.SetError(TBoxNik, "NIK tidak ketemu")
                    TBoxNik.Text = ""
                    TBoxNik.Focus()
                    Exit Sub
                End If
            Else
                If intCreate = 1 And boobaru = True Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
            CboBra.Focus()
        End If
    End Sub

    Private Sub TBoxNik_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TBoxNik.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxNik.Text = FBrw("nik", TBoxNik.Text.Trim)
        End If
    End Sub

    ''' <summary>
    ''' Enter moves to the department combo; any other key compares the selected branch code with
    ''' Oldstrbra, using the same rule as CboBra_ValueChanged.
    ''' </summary>
    Private Sub CboBra_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter

                CBoDep.Focus()
            Case Else
                Dim strtmp As String = ""
                Try
                    ' If the active row cannot be read, strtmp stays "" and that empty value is
                    ' what gets compared.
                    strtmp = CboBra.ActiveRow.Cells(1).Text
                Catch ex As Exception
                End Try

                If strtmp <> Oldstrbra Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else 'Data Lama
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    Private Sub CboBra_ValueChanged(sender As System.Object, e As System.EventArgs) Handles CboBra.ValueChanged
        Dim strtmp As String = ""
        Try
            strtmp = CboBra.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try

        ' These handlers only ever enable tool 1; selecting the original value again does not turn
        ' it back off.
        If strtmp <> Oldstrbra Then
            If boobaru = True Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else 'Data Lama
                If intEdit = 1 And OldStrdst <> "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works like CboBra_KeyUp, but for the department combo: it compares against OldstrDep and
    ''' Enter moves focus to the section combo.
    ''' </summary>
    Private Sub CboDep_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles CBoDep.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CboBag.Focus()
            Case Else
                Dim strtmp As String = ""
                Try
                    strtmp = CBoDep.ActiveRow.Cells(1).Text
                Catch ex As Exception
                End Try

                If strtmp <> OldstrDep Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else 'Data Lama
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub
End Class
