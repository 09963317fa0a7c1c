' Saves two kinds of record from the form to MySQL: salespeople in master_sales (PSaved) and sales
' levels in master_sales_level (PSaved1). Each routine checks the permission counters and required
' inputs, then gets a connection from NorneMex1.F_Con using the NorneMexMod server, user, password
' and database values. With strstat "D" it deletes; otherwise boobaru picks between an insert and
' an update. The update sends only the columns whose inputs differ from the matching Old* fields
' on the form, so those fields must hold the loaded values before the call. On success both
' routines clear strpes, show a message, close the connection, restore the cursor and call Pclear.
Imports MySql.Data.MySqlClient
Partial Public Class FrmSales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the salesperson on the form. A strstat of "D" deletes the record. Any other value
    ''' inserts when boobaru is True and updates otherwise. Afterwards it shows a message, restores
    ''' the cursor and calls Pclear on success; after a caught error the form is left as it is.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        ' Every exit path below, including validation failures and the Catch, sets the cursor back
        ' to Default.
        Me.Cursor = Cursors.WaitCursor
        Dim strtgl, strtgl1, strqlvl, strqs, strho As String
        Dim booerror As Boolean = False

        ' The save is refused only when all three permission counters are zero. Any one nonzero
        ' counter lets every mode through, including delete.
        If intCreate = 0 And intEdit = 0 And intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' Non-numeric values in the three numeric boxes are reset to 0 before they are bound as
        ' parameters or compared with the Old* values.
        If Not IsNumeric(TBoxTSevB.Value) Then
            TBoxTSevB.Value = 0
        End If
        If Not IsNumeric(TBoxTSevI.Value) Then
            TBoxTSevI.Value = 0
        End If
        If Not IsNumeric(TBoxAutoDep.Value) Then
            TBoxAutoDep.Value = 0
        End If
        ' Each failed check marks its control through ErrProv and sets booerror instead of
        ' returning. This flags every missing field in one pass.
        If TBoxkode.Text.Trim = "" Then
            ErrProv.SetError(TBoxkode, "Kode tidak boleh kosong")
            booerror = True
        End If

        If TBoxNama.Text.Trim = "" Then
            ErrProv.SetError(TBoxNama, "Nama tidak boleh kosong")
            booerror = True
        End If

        ' Only empty text is rejected here. Text made only of spaces passes and becomes level "0"
        ' further down.
        If CBoxLevel.Text = "" Then
            ErrProv.SetError(CBoxLevel, "Level tidak boleh kosong")
            booerror = True
        End If

        ' Asking to delete a record that was never saved (boobaru True) also exits quietly, with
        ' no message and no query.
        If booerror = True Or (boobaru = True And strstat = "D") Then
            Me.Cursor = Cursors.Default()
            Exit Sub
        End If


        Dim MyConn As New MySqlConnection
        Dim sqlCount As New MySqlCommand
        Dim strsql As String
        Dim strNik As String = TBoxNik.Text.Trim
        Dim strlvl As String
        ' The level id is the last ten characters of the combo text, trimmed. For example, text
        ' ending in eight spaces followed by "15" yields "15". Shorter text is taken whole.
        strlvl = Microsoft.VisualBasic.Right(CBoxLevel.Text, 10).Trim
        If strlvl.Trim = "" Then
            strlvl = "0"
        End If
        ' The connection is opened inside the Try, so a failed Open is handled by the Catch.
        MyConn = NorneMex1.F_Con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        strsql = ""

        Dim intData, intQty As Integer
        Dim dtrIdx As MySqlDataReader
        Try
            MyConn.Open()
            ' Both dates become yyyymmdd strings. Month 3 becomes "03" and month 11 becomes "011",
            ' which Right(…, 2) trims to "11". The same padding applies to the day.
            strtgl = Year(Me.DTPtgl.Value) & Microsoft.VisualBasic.Right("0" & Month(Me.DTPtgl.Value), 2) & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Day(Me.DTPtgl.Value), 2)
            strtgl1 = Year(Me.DTPtgl1.Value) & Microsoft.VisualBasic.Right("0" & Month(Me.DTPtgl1.Value), 2) & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Day(Me.DTPtgl1.Value), 2)
            ' Before a delete, invoices in trhinvfa with type_sales '4' for this code and branch
            ' are counted. A count above zero blocks the delete with an ErrProv message and leaves
            ' the row in place.
            If strstat = "D" Then
                strsql = "select distinct count(`trno`) as jlh from `trhinvfa` where `type_sales`='4' and `cd_sales`=@code and `branch`=@branch order by `trno`"
                myCommand = New MySqlCommand(strsql, MyConn)
                myCommand.Parameters.AddWithValue("@code", TBoxkode.Text.Trim)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                dtrIdx = myCommand.ExecuteReader
                intData = 0
                ' The count query returns a single row. A NULL count is treated as zero.
                While dtrIdx.Read
                    intData = IIf(IsDBNull(dtrIdx!jlh) = True, "0", dtrIdx!jlh)
                End While
                dtrIdx.Close()
                If intData > 0 Then
                    Me.ErrProv.SetError(Me.TBoxkode, " Kode Sales ini sudah ada Invoice, tidak bisa dihapus")
                    MyConn.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                strsql = "DELETE FROM master_sales WHERE `code`=@code and `branch`=@branch"
                Dim sqlcomm As New MySqlCommand(strsql, MyConn)
                sqlcomm.Parameters.AddWithValue("@code", TBoxkode.Text)
                sqlcomm.Parameters.AddWithValue("@branch", strgbra)
                sqlcomm.ExecuteNonQuery()
            Else
                If boobaru = True Then
                    ' When intspecial is 1, the insert also writes jenis and both targets from the
                    ' form. Otherwise jenis is the literal 'Sales' and the target columns are left
                    ' out.
                    If intspecial = 1 Then
                        strsql = "INSERT INTO master_sales(`user_edit`,`grpe`,`branch`,`code`,`name`,`addr`,`phone`,`hp`,`email`,`level`,`tgl_gabung`,`remarks`,`tgl_naik_level`,`password`,`nik`,`sales_sementara`,`yahoo_messenger`,jenis,`rek_deposit`,`target_bantuan`,`target_insentif`,auto_deposit_limit)" & _
                        " VALUES(@user_edit,@grpe,@branch,@code,@name,@addr,@phone,@hp,@email,@level,@tgl_gabung,@remarks,@tgl_naik_level,@password,@nik,@sales_sementara,@yahoo_messenger,@jenis,@rek_deposit,@target_bantuan,@target_insentif,@auto_deposit_limit)"
                        sqlCount.Parameters.AddWithValue("@jenis", CBoJenis.Text)
                        sqlCount.Parameters.AddWithValue("@target_bantuan", TBoxTSevB.Value)
                        sqlCount.Parameters.AddWithValue("@target_insentif", TBoxTSevI.Value)
                    Else
                        strsql = "INSERT INTO master_sales(`user_edit`,`grpe`,`branch`,`code`,`name`,`addr`,`phone`,`hp`,`email`,`level`,`tgl_gabung`,`remarks`,`tgl_naik_level`,`password`,`nik`,`sales_sementara`,`yahoo_messenger`,jenis,`rek_deposit`,auto_deposit_limit)" & _
                        " VALUES(@user_edit,@grpe,@branch,@code,@name,@addr,@phone,@hp,@email,@level,@tgl_gabung,@remarks,@tgl_naik_level,@password,@nik,@sales_sementara,@yahoo_messenger,'Sales',@rek_deposit,@auto_deposit_limit)"
                    End If
                    ' Parameters are bound to sqlCount before its CommandText is set. MySqlCommand
                    ' matches them by name when it runs, so that order is fine.
                    sqlCount.Parameters.AddWithValue("@user_edit", NorneMexMod.strusr)
                    sqlCount.Parameters.AddWithValue("@grpe", NorneMexMod.strgrp)
                    sqlCount.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    sqlCount.Parameters.AddWithValue("@code", TBoxkode.Text)
                    sqlCount.Parameters.AddWithValue("@name", TBoxNama.Text)
                    sqlCount.Parameters.AddWithValue("@addr", TBoxalamat.Text)
                    sqlCount.Parameters.AddWithValue("@phone", TBoxTlp.Text)
                    sqlCount.Parameters.AddWithValue("@hp", TBoxHP.Text)
                    sqlCount.Parameters.AddWithValue("@email", TBoxEmail.Text)
                    sqlCount.Parameters.AddWithValue("@level", strlvl)
                    sqlCount.Parameters.AddWithValue("@tgl_gabung", strtgl)
                    sqlCount.Parameters.AddWithValue("@remarks", TBoxRem.Text)
                    sqlCount.Parameters.AddWithValue("@tgl_naik_level", strtgl1)
                    ' The password is stored through NorneMex1.EncryptText, both here and when it
                    ' changes on update.
                    sqlCount.Parameters.AddWithValue("@password", NorneMex1.EncryptText(TBoxPass.Text))
                    sqlCount.Parameters.AddWithValue("@nik", strNik)
                    sqlCount.Parameters.AddWithValue("@sales_sementara", TBoxASls.Text)
                    sqlCount.Parameters.AddWithValue("@yahoo_messenger", TBoxYM.Text)
                    sqlCount.Parameters.AddWithValue("@rek_deposit", TBoxNorekGL.Text)
                    sqlCount.Parameters.AddWithValue("@auto_deposit_limit", TBoxAutoDep.Value)
                Else
                    ' On update each input is compared with its Old* field, and each one that
                    ' differs is appended as "`col`=@col", comma-separated after the first. For
                    ' example, if only name and email changed, the clause is
                    ' "`name`=@name,`email`=@email".
                    If TBoxNama.Text <> OldStrNama Then
                        If strsql.Trim = "" Then
                            strsql = "`name`=@name"
                        Else
                            strsql = strsql & ",`name`=@name"
                        End If
                        sqlCount.Parameters.AddWithValue("@name", TBoxNama.Text)
                    End If
                    If TBoxalamat.Text <> OldStralamat Then
                        If strsql.Trim = "" Then
                            strsql = "`addr`=@addr"
                        Else
                            strsql = strsql & ",`addr`=@addr"
                        End If
                        sqlCount.Parameters.AddWithValue("@addr", TBoxalamat.Text)
                    End If
                    If TBoxTlp.Text <> OldStrTlp Then
                        If strsql.Trim = "" Then
                            strsql = "`phone`=@phone"
                        Else
                            strsql = strsql & ",`phone`=@phone"
                        End If
                        sqlCount.Parameters.AddWithValue("@phone", TBoxTlp.Text)
                    End If
                    If TBoxHP.Text <> OldStrHP Then
                        If strsql.Trim = "" Then
                            strsql = "`hp`=@hp"
                        Else
                            strsql = strsql & ",`hp`=@hp"
                        End If
                        sqlCount.Parameters.AddWithValue("@hp", TBoxHP.Text)
                    End If
                    If TBoxEmail.Text <> OldStrEmail Then
                        If strsql.Trim = "" Then
                            strsql = "`email`=@email"
                        Else
                            strsql = strsql & ",`email`=@email"
                        End If
                        sqlCount.Parameters.AddWithValue("@email", TBoxEmail.Text)
                    End If
                    If TBoxRem.Text <> OldStrRem Then
                        If strsql.Trim = "" Then
                            strsql = "`remarks`=@remarks"
                        Else
                            strsql = strsql & ",`remarks`=@remarks"
                        End If
                        sqlCount.Parameters.AddWithValue("@remarks", TBoxRem.Text)
                    End If
                    ' The comparison uses the derived level id, not the combo text, so a different
                    ' display text with the same id is not an update.
                    If strlvl <> OldStrLevel Then
                        If strsql.Trim = "" Then
                            strsql = "`level`=@level"
                        Else
                            strsql = strsql & ",`level`=@level"
                        End If
                        sqlCount.Parameters.AddWithValue("@level", strlvl)
                    End If
                    ' jenis and the two targets are considered only when intspecial is 1, matching
                    ' the columns the insert writes.
                    If CBoJenis.Text <> OldStrjenis And intspecial = 1 Then
                        If strsql.Trim = "" Then
                            strsql = "`jenis`=@jenis"
                        Else
                            strsql = strsql & ",`jenis`=@jenis"
                        End If
                        sqlCount.Parameters.AddWithValue("@jenis", CBoJenis.Text)
                    End If
                    ' The picker value is compared with OldDTPtgl, but the value written is the
                    ' yyyymmdd string built earlier.
                    If Me.DTPtgl.Value <> OldDTPtgl Then
                        If strsql.Trim = "" Then
                            strsql = "`tgl_gabung`=@tgl_gabung"
                        Else
                            strsql = strsql & ",`tgl_gabung`=@tgl_gabung"
                        End If
                        sqlCount.Parameters.AddWithValue("@tgl_gabung", strtgl)
                    End If
                    If Me.DTPtgl1.Value <> OldDTPtgl1 Then
                        If strsql.Trim = "" Then
                            strsql = "`tgl_naik_level`=@tgl_naik_level"
                        Else
                            strsql = strsql & ",`tgl_naik_level`=@tgl_naik_level"
                        End If
                        sqlCount.Parameters.AddWithValue("@tgl_naik_level", strtgl1)
                    End If
                    ' The typed password is compared in plain form with OldStrPass and encrypted
                    ' only when it is written.
                    If TBoxPass.Text <> OldStrPass Then
                        If strsql.Trim = "" Then
                            strsql = "`password`=@password"
                        Else
                            strsql = strsql & ",`password`=@password"
                        End If
                        sqlCount.Parameters.AddWithValue("@password", NorneMex1.EncryptText(TBoxPass.Text))
                    End If
                    If strNik <> OldStrNik Then
                        If strsql.Trim = "" Then
                            strsql = "`nik`=@nik"
                        Else
                            strsql = strsql & ",`nik`=@nik"
                        End If
                        sqlCount.Parameters.AddWithValue("@nik", strNik)
                    End If
                    If TBoxYM.Text <> OldStrYm Then
                        If strsql.Trim = "" Then
                            strsql = "`yahoo_messenger`=@yahoo_messenger"
                        Else
                            strsql = strsql & ",`yahoo_messenger`=@yahoo_messenger"
                        End If
                        sqlCount.Parameters.AddWithValue("@yahoo_messenger", TBoxYM.Text)
                    End If
                    If TBoxASls.Text <> OldStrASls Then
                        If strsql.Trim = "" Then
                            strsql = "`sales_sementara`=@sales_sementara"
                        Else
                            strsql = strsql & ",`sales_sementara`=@sales_sementara"
                        End If
                        sqlCount.Parameters.AddWithValue("@sales_sementara", TBoxASls.Text)
                    End If
                    If OldStrnorekGL <> TBoxNorekGL.Text Then
                        If strsql.Trim = "" Then
                            strsql = "`rek_deposit`=@rek_deposit"
                        Else
                            strsql = strsql & ",`rek_deposit`=@rek_deposit"
                        End If
                        sqlCount.Parameters.AddWithValue("@rek_deposit", TBoxNorekGL.Text)
                    End If

                    If OldDecTargetB <> TBoxTSevB.Value And intspecial = 1 Then
                        If strsql.Trim = "" Then
                            strsql = "`target_bantuan`=@target_bantuan"
                        Else
                            strsql = strsql & ",`target_bantuan`=@target_bantuan"
                        End If
                        sqlCount.Parameters.AddWithValue("@target_bantuan", TBoxTSevB.Value)
                    End If

                    If OldDecTargetI <> TBoxTSevI.Value And intspecial = 1 Then
                        If strsql.Trim = "" Then
                            strsql = "`target_insentif`=@target_insentif"
                        Else
                            strsql = strsql & ",`target_insentif`=@target_insentif"
                        End If
                        sqlCount.Parameters.AddWithValue("@target_insentif", TBoxTSevI.Value)
                    End If

                    If OldDecAutoDep <> TBoxAutoDep.Value Then
                        If strsql.Trim = "" Then
                            strsql = "`auto_deposit_limit`=@auto_deposit_limit"
                        Else
                            strsql = strsql & ",`auto_deposit_limit`=@auto_deposit_limit"
                        End If
                        sqlCount.Parameters.AddWithValue("@auto_deposit_limit", TBoxAutoDep.Value)
                    End If

                    ' The audit columns and the WHERE on code and branch are added only when at
                    ' least one field changed. The code itself is never in the SET list.
                    If strsql.Trim <> "" Then
                        strsql = strsql & ",`user_update`=@user_update,`grpu`=@grpu"
                        sqlCount.Parameters.AddWithValue("@user_update", NorneMexMod.strusr)
                        sqlCount.Parameters.AddWithValue("@grpu", NorneMexMod.strgrp)

                        strsql = "UPDATE master_sales SET " & strsql & " WHERE `code`=@code and `branch`=@branch"
                        sqlCount.Parameters.AddWithValue("@code", TBoxkode.Text)
                        sqlCount.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    End If
                End If

                ' An update with no changes leaves strsql empty, so no statement runs. The success
                ' message and Pclear still follow.
                If strsql.Trim <> "" Then
                    sqlCount.CommandText = strsql
                    sqlCount.Connection = MyConn
                    sqlCount.ExecuteNonQuery()
                End If
            End If

            ' strpes is cleared only on the success path; the Catch exits before this point.
            strpes = ""
            If strstat = "D" Then
                MessageBox.Show(TBoxNama.Text & " telah dihapus ")
            Else
                MessageBox.Show(TBoxNama.Text & " telah disimpan")

            End If
        Catch ex As Exception
            ' Any failure, including a failed Open, shows the message and keeps the input.
            MessageBox.Show("Error code: " & ex.Message)
            MyConn.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        MyConn.Close()
        Me.Cursor = Cursors.Default
        ' Pclear runs only after a save or delete that raised no exception. A refused delete
        ' returns earlier and keeps the form.
        Pclear()
    End Sub
    ''' <summary>
    ''' Same flow as PSaved for a level record: the name comes from TBoxLNama and the key from
    ''' LblLKode. The only validation is a non-empty name, and the delete runs without any prior
    ''' usage check. The insert sends name, branch and audit columns but no code value.
    ''' </summary>
    Private Sub PSaved1(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim booerror As Boolean = False
        If intCreate = 0 And intEdit = 0 And intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        If TBoxLNama.Text.Trim = "" Then
            ErrProv.SetError(TBoxLNama, "Nama tidak boleh kosong")
            booerror = True
        End If

        If booerror = True Or (boobaru = True And strstat = "D") Then
            Me.Cursor = Cursors.Default()
            Exit Sub
        End If


        Dim MyConn As New MySqlConnection
        Dim sqlCount As New MySqlCommand

        MyConn = NorneMex1.F_Con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Dim strsql As String
        strsql = ""

        Try
            MyConn.Open()
            If strstat = "D" Then
                strsql = "DELETE FROM `master_sales_level` WHERE `code`=@code and branch=@branch"
                Dim sqlcomm As New MySqlCommand(strsql, MyConn)
                sqlcomm.Parameters.AddWithValue("@code", LblLKode.Text)
                sqlcomm.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                sqlcomm.ExecuteNonQuery()
            Else
                If boobaru = True Then
                    ' Only four columns are supplied on insert. LblLKode is not used on this path.
                    strsql = "INSERT INTO `master_sales_level`(`user_edit`,`grpe`,`branch`,`name`) VALUES(@user_edit,@grpe,@branch,@name)"
                    sqlCount.Parameters.AddWithValue("@user_edit", NorneMexMod.strusr)
                    sqlCount.Parameters.AddWithValue("@grpe", NorneMexMod.strgrp)
                    sqlCount.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    sqlCount.Parameters.AddWithValue("@name", TBoxLNama.Text)
                Else
                    ' The name is the only editable field. If it matches OldStrLNama, strsql stays
                    ' empty and nothing is executed, but the success message and Pclear still run.
                    If TBoxLNama.Text <> OldStrLNama Then
                        strsql = "`name`=@name"
                        sqlCount.Parameters.AddWithValue("@name", TBoxLNama.Text)
                    End If

                    If strsql.Trim <> "" Then
                        strsql = strsql & ",`user_update`=@user_update,`grpu`=@grpu"
                        sqlCount.Parameters.AddWithValue("@user_update", NorneMexMod.strusr)
                        sqlCount.Parameters.AddWithValue("@grpu", NorneMexMod.strgrp)
                        ' Built the same way as the salesperson update: the audit columns are
                        ' appended first, then the statement is wrapped with a WHERE on the label
                        ' code and the current branch.
                        strsql = "UPDATE `master_sales_level` SET " & strsql & " WHERE `code`=@code and branch=@branch"
                        sqlCount.Parameters.AddWithValue("@code", LblLKode.Text)
                        sqlCount.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    End If
                End If
                If strsql.Trim <> "" Then
                    sqlCount.CommandText = strsql
                    sqlCount.Connection = MyConn
                    sqlCount.ExecuteNonQuery()
                End If
            End If

            ' This success tail is identical to PSaved: strpes is cleared, the message uses the
            ' level name, and cleanup happens after End Try.
            strpes = ""
            If strstat = "D" Then
                MessageBox.Show(TBoxLNama.Text & " telah dihapus ")
            Else
                MessageBox.Show(TBoxLNama.Text & " telah disimpan")

            End If
        Catch ex As Exception
            ' As in PSaved, a failure keeps the input.
            MessageBox.Show("Error code: " & ex.Message)
            MyConn.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        MyConn.Close()
        Me.Cursor = Cursors.Default
        ' As in PSaved, the form is cleared only after a successful run.
        Pclear()
    End Sub

End Class
