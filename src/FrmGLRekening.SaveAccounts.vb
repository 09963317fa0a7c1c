' Three routines write a three-level chart of accounts to MySQL: accounts in master_rek, sub
' accounts in master_rek_sub, and sub-sub accounts per branch in master_rek_sub2. Each takes a
' status string where "D" means delete and any other value means save. Except when deleting, each
' flags empty inputs through ErrProv, then opens a connection from NorneMex1.F_con and runs one
' parameterized DELETE, INSERT or UPDATE. The shared boobaru flag chooses INSERT over UPDATE, and
' an UPDATE sets only columns whose text differs from the matching Old... field. On success each
' clears strpes, shows a message and calls Pclear.
Imports MySql.Data.MySqlClient
Partial Public Class FrmGLRekening
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one master_rek row, keyed by the table code from the combo's active row and the
    ''' account number in TBoxRNo.
    ''' </summary>
    Private Sub PSaved2(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim booerror As Boolean
        booerror = False

        ' Every check runs before returning, so all empty fields are flagged together rather than
        ' only the first one found.
        If strstat <> "D" Then
            If CBoRKode.Text.Trim = "" Then
                ErrProv.SetError(CBoRKode, "Kode Rekening tidak boleh kosong")
                booerror = True
            End If

            If TBoxRNo.Text.Trim = "" Then
                ErrProv.SetError(TBoxRNo, "No. Rekening tidak boleh kosong")
                booerror = True
            End If

            If TBoxRNama.Text.Trim = "" Then
                ErrProv.SetError(TBoxRNama, "Nama Rekening tidak boleh kosong")
                booerror = True
            End If
        End If

        ' Returns without opening a connection if validation failed, or if a delete is asked while
        ' boobaru is set, since in that mode no stored row is being shown.
        If booerror Or (boobaru And strstat = "D") Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim My_Connection As New MySqlConnection
        Dim My_Command As New MySqlCommand

        ' The connection is built from the shared server, user, password and StrdbGL values, so
        ' every routine here writes to the same database.
        My_Connection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)

        Dim strinsupdel As String
        strinsupdel = ""
        Try

            My_Connection.Open()

            If strstat = "D" Then
                strinsupdel = "DELETE FROM master_rek WHERE `kd_tbl_rek`=@kd_tbl_rek and `code`=@code"

                My_Command = New MySqlCommand(strinsupdel, My_Connection)
                ' The table code comes from the first cell (Rekening) of the selected combo row,
                ' not the combo text, so a row must be active.
                My_Command.Parameters.AddWithValue("@kd_tbl_rek", CBoRKode.ActiveRow.Cells(0).Text)
                My_Command.Parameters.AddWithValue("@code", TBoxRNo.Text)
                My_Command.ExecuteNonQuery()

            Else
                If boobaru Then
                    ' New rows record the creator in user_edit and grpe; updates write the same
                    ' values to user_update and grpu instead.
                    strinsupdel = "INSERT INTO master_rek(`user_edit`,`grpe`,`kd_tbl_rek`,`code`,`name`)"
                    strinsupdel = strinsupdel & " VALUES(@user,@grp,@kd_tbl_rek,@code,@name)"
                Else
                    ' Only the name can change on an update. If it equals OldRStrnama, strinsupdel
                    ' stays empty, no statement runs, but the success message still shows and the
                    ' form is cleared.
                    If TBoxRNama.Text <> OldRStrnama Then
                        If strinsupdel.Trim = "" Then
                            strinsupdel = "`name`=@name"
                        Else
                            strinsupdel = strinsupdel & ",`name`=@name"
                        End If

                    End If

                    ' The audit columns are appended only when at least one data column changed,
                    ' so an unchanged record never gets its updater overwritten.
                    If strinsupdel.Trim <> "" Then
                        strinsupdel = strinsupdel & ",`user_update`=@user,`grpu`=@grp"
                        strinsupdel = "UPDATE master_rek SET " & strinsupdel & " WHERE `kd_tbl_rek`=@kd_tbl_rek and `code`=@code"
                    End If
                End If

                ' One parameter set serves both INSERT and UPDATE; each statement refers only to
                ' the names in its own text.
                If strinsupdel.Trim <> "" Then
                    My_Command = New MySqlCommand(strinsupdel, My_Connection)
                    My_Command.Parameters.AddWithValue("@user", strusr)
                    My_Command.Parameters.AddWithValue("@grp", strgrp)
                    My_Command.Parameters.AddWithValue("@kd_tbl_rek", CBoRKode.ActiveRow.Cells(0).Text)
                    My_Command.Parameters.AddWithValue("@code", TBoxRNo.Text)
                    My_Command.Parameters.AddWithValue("@name", TBoxRNama.Text)
                    My_Command.ExecuteNonQuery()
                End If
            End If

            ' strpes is reset only after a successful write; the error path leaves it as it was.
            strpes = ""

            If strstat = "D" Then
                MessageBox.Show(TBoxRNama.Text & " telah dihapus ")
            Else
                MessageBox.Show(TBoxRNama.Text & " telah disimpan")
            End If

        Catch myerror As Exception
            ' Any failure, including a missing active row or a failed connection, is reported
            ' and the entered values are kept, so the user can correct them and retry.
            MessageBox.Show("Error code: " & myerror.Message)
            My_Connection.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        My_Connection.Close()

        Me.Cursor = Cursors.Default

        ' Pclear runs only on success, so a failed save keeps the inputs on screen.
        Pclear()

    End Sub

    ''' <summary>
    ''' Writes one master_rek_sub row under the parent account number typed or chosen in CBoSNoRek.
    ''' </summary>
    Private Sub PSaved3(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim booerror As Boolean
        booerror = False

        Dim strcari As String

        strcari = ""

        ' strcari holds the full parent number, which is matched against the concatenation of
        ' kd_tbl_rek and kd_rek rather than split for the WHERE clause.
        strcari = CBoSNoRek.Text

        If strstat <> "D" Then
            If CBoSNoRek.Text.Trim = "" Then
                ErrProv.SetError(CBoSNoRek, "No Rekening tidak boleh kosong")
                booerror = True
            End If

            If TBoxSNo.Text.Trim = "" Then
                ErrProv.SetError(TBoxSNo, "No Sub Rekening tidak boleh kosong")
                booerror = True
            End If

            If TBoxSNama.Text.Trim = "" Then
                ErrProv.SetError(TBoxSNama, "Nama Sub Rekening tidak boleh kosong")
                booerror = True
            End If
        End If

        If booerror Or (boobaru And strstat = "D") Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim My_Connection As New MySqlConnection
        Dim My_Command As New MySqlCommand

        My_Connection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)

        Dim strinsupdel As String
        strinsupdel = ""
        Try

            My_Connection.Open()
            If strstat = "D" Then
                ' Deleting needs only the parent number and the sub number; the combo text is
                ' compared whole against the joined key columns.
                strinsupdel = "DELETE FROM `master_rek_sub` WHERE concat(`kd_tbl_rek`,`kd_rek`)=@cari and `code`=@code"
                My_Command = New MySqlCommand(strinsupdel, My_Connection)
                My_Command.Parameters.AddWithValue("@cari", strcari)
                My_Command.Parameters.AddWithValue("@code", TBoxSNo.Text)
                My_Command.ExecuteNonQuery()

            Else
                If boobaru Then
                    strinsupdel = "INSERT INTO `master_rek_sub`(`user_edit`,`grpe`,`kd_tbl_rek`,`kd_rek`,`code`,`name`,`jenis_sal`)"
                    strinsupdel = strinsupdel & " VALUES(@user,@grp,@kd_tbl_rek,@kd_rek,@code,@name,@jenis_sal)"
                Else
                    ' Both the balance type and the name may change, and either or both go into
                    ' the SET list. Changing only the type gives
                    ' "`jenis_sal`=@jenis_sal,`user_update`=@user,`grpu`=@grp".
                    If CBoxRJenis.Text <> OldRJS Then
                        If strinsupdel.Trim = "" Then
                            strinsupdel = "`jenis_sal`=@jenis_sal"
                        Else
                            strinsupdel = strinsupdel & ",`jenis_sal`=@jenis_sal"
                        End If

                    End If

                    If TBoxSNama.Text <> OldSStrnama Then
                        If strinsupdel.Trim = "" Then
                            strinsupdel = "`name`=@name"
                        Else
                            strinsupdel = strinsupdel & ",`name`=@name"
                        End If

                    End If

                    If strinsupdel.Trim <> "" Then
                        strinsupdel = strinsupdel & ",`user_update`=@user,`grpu`=@grp"
                        strinsupdel = "UPDATE `master_rek_sub` SET " & strinsupdel & " WHERE concat(`kd_tbl_rek`,`kd_rek`)" & _
                                       "=@cari and `code`=@code"
                    End If
                End If

                If strinsupdel.Trim <> "" Then
                    My_Command = New MySqlCommand(strinsupdel, My_Connection)
                    My_Command.Parameters.AddWithValue("@user", strusr)
                    My_Command.Parameters.AddWithValue("@grp", strgrp)
                    ' For an insert the parent number is split: "101" gives kd_tbl_rek "1" by
                    ' Left(…,1) and kd_rek "01" by Right(…,2). A four-character value such as
                    ' "1012" would give "1" and "12", dropping the middle.
                    My_Command.Parameters.AddWithValue("@kd_tbl_rek", Microsoft.VisualBasic.Left(strcari, 1))
                    My_Command.Parameters.AddWithValue("@kd_rek", Microsoft.VisualBasic.Right(strcari, 2))
                    My_Command.Parameters.AddWithValue("@code", TBoxSNo.Text)
                    My_Command.Parameters.AddWithValue("@name", TBoxSNama.Text)
                    ' Only the first character of the trimmed combo text is stored, so the item
                    ' text must begin with its code letter.
                    My_Command.Parameters.AddWithValue("@jenis_sal", Microsoft.VisualBasic.Left(CBoxRJenis.Text.Trim, 1))
                    My_Command.Parameters.AddWithValue("@cari", strcari)
                    My_Command.ExecuteNonQuery()
                End If
            End If

            strpes = ""

            If strstat = "D" Then
                MessageBox.Show(TBoxSNama.Text & " telah dihapus ")
            Else
                MessageBox.Show(TBoxSNama.Text & " telah disimpan")
            End If

        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
            My_Connection.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        My_Connection.Close()

        Me.Cursor = Cursors.Default

        Pclear()

    End Sub

    ''' <summary>
    ''' Writes one master_rek_sub2 row, keyed by the parent sub-account number, the branch code and
    ''' the sub-sub number.
    ''' </summary>
    Private Sub PSaved4(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim booerror As Boolean
        booerror = False

        Dim strcari As String
        Dim kdproyekny As String
        Dim proyekrow As DataRow
        Dim FoundRows As DataRow()

        strcari = CBoSSNoRek.Text
        kdproyekny = ""

        ' Finds the branch by name in DtCab, doubling any apostrophe so the filter string stays
        ' valid. Column 1 of the first match becomes kdproyekny; with no match it stays empty.
        FoundRows = DtCab.Select("nama='" & CboCab.Text.Replace("'", "''") & "'", "Nama")
        Dim i As Integer
        For i = 0 To FoundRows.Length - 1
            proyekrow = FoundRows(i)
            kdproyekny = proyekrow.Item(1)
            Exit For
        Next

        If strstat <> "D" Then
            ' An unknown branch name leaves kdproyekny empty and is reported here. Deletes skip
            ' these checks, so a delete with an unknown branch runs with an empty branch code.
            If CBoSSNoRek.Text.Trim = "" Or strcari = "" Then
                ErrProv.SetError(CBoSSNoRek, "No Rekening tidak boleh kosong")
                booerror = True
            End If

            If CboCab.Text.Trim = "" Or kdproyekny = "" Then
                ErrProv.SetError(CboCab, "Cabang tidak boleh kosong")
                booerror = True
            End If

            If TBoxSSNo.Text.Trim = "" Then
                ErrProv.SetError(TBoxSSNo, "No Sub Sub Rekening tidak boleh kosong")
                booerror = True
            End If

            If TBoxSSNama.Text.Trim = "" Then
                ErrProv.SetError(TBoxSSNama, "Nama Sub Sub Rekening tidak boleh kosong")
                booerror = True
            End If
        End If

        If booerror Or (boobaru And strstat = "D") Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim My_Connection As New MySqlConnection
        Dim My_Command As New MySqlCommand

        My_Connection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)

        Dim strinsupdel As String
        strinsupdel = ""
        Try
            My_Connection.Open()
            If strstat = "D" Then
                ' The branch code is part of the key, so the same sub-sub number under different
                ' branches is a separate row that is not touched.
                strinsupdel = "DELETE FROM `master_rek_sub2` WHERE concat(`kd_tbl_rek`,`kd_rek`,`sub_kd_rek`)" & _
                "=@cari AND `kd_proyek`=@kd_proyek" & _
                " and `code`=@code"
                My_Command = New MySqlCommand(strinsupdel, My_Connection)
                My_Command.Parameters.AddWithValue("@cari", strcari)
                My_Command.Parameters.AddWithValue("@kd_proyek", kdproyekny)
                My_Command.Parameters.AddWithValue("@code", TBoxSSNo.Text)
                My_Command.ExecuteNonQuery()

            Else
                If boobaru Then
                    strinsupdel = "INSERT INTO `master_rek_sub2`(`user_edit`,`grpe`,`kd_tbl_rek`,`kd_rek`,`sub_kd_rek`,`code`,`name`,`account`,`kd_proyek`)"
                    strinsupdel = strinsupdel & " VALUES(@user,@grp,@kd_tbl_rek,@kd_rek,@sub_kd_rek,@code,@name,@account,@kd_proyek)"
                Else
                    ' As in the other levels, only a changed name triggers an UPDATE; the branch
                    ' and parent stay fixed for an existing row.
                    If TBoxSSNama.Text <> OldSSStrnama Then
                        If strinsupdel.Trim = "" Then
                            strinsupdel = "`name`=@name"
                        Else
                            strinsupdel = strinsupdel & ",`name`=@name"
                        End If

                    End If

                    If strinsupdel.Trim <> "" Then
                        strinsupdel = strinsupdel & ",`user_update`=@user,`grpu`=@grp"
                        strinsupdel = "UPDATE `master_rek_sub2` SET " & strinsupdel & " WHERE concat(`kd_tbl_rek`,`kd_rek`,`sub_kd_rek`)" & _
                                       "=@cari AND `kd_proyek`=@kd_proyek" & _
                                       " and `code`=@code"
                    End If
                End If

                If strinsupdel.Trim <> "" Then
                    My_Command = New MySqlCommand(strinsupdel, My_Connection)
                    My_Command.Parameters.AddWithValue("@user", strusr)
                    My_Command.Parameters.AddWithValue("@grp", strgrp)
                    ' The parent number is cut by position: "101001" gives kd_tbl_rek "1", kd_rek
                    ' "01" from Mid(…,2,2) and sub_kd_rek "001" from Mid(…,4,3). Mid returns an
                    ' empty string past the end, so a shorter value leaves the later parts empty.
                    My_Command.Parameters.AddWithValue("@kd_tbl_rek", Microsoft.VisualBasic.Left(strcari, 1))
                    My_Command.Parameters.AddWithValue("@kd_rek", Mid(strcari, 2, 2))
                    My_Command.Parameters.AddWithValue("@sub_kd_rek", Mid(strcari, 4, 3))
                    My_Command.Parameters.AddWithValue("@code", TBoxSSNo.Text)
                    My_Command.Parameters.AddWithValue("@name", TBoxSSNama.Text)
                    ' account joins the parent number, branch code and sub-sub number, e.g.
                    ' "101001" & kdproyekny & "05".
                    My_Command.Parameters.AddWithValue("@account", strcari & kdproyekny & TBoxSSNo.Text)
                    My_Command.Parameters.AddWithValue("@kd_proyek", kdproyekny)
                    My_Command.Parameters.AddWithValue("@cari", strcari)
                    My_Command.ExecuteNonQuery()
                End If
            End If

            strpes = ""

            If strstat = "D" Then
                MessageBox.Show(TBoxSSNama.Text & " telah dihapus ")
            Else
                MessageBox.Show(TBoxSSNama.Text & " telah disimpan")
            End If

        Catch myerror As Exception
            ' Any failure, such as a lost connection or a rejected statement, is reported and the
            ' entered values are kept for another try.
            MessageBox.Show("Error code: " & myerror.Message)
            My_Connection.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        My_Connection.Close()

        Me.Cursor = Cursors.Default

        ' Clearing runs only after a successful write, matching the other two routines.
        Pclear()

    End Sub

End Class
