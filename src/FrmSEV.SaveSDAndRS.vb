' Saves and deletes rows of two MySQL tables, master_sev_sd and master_sev_rs, from the SD and RS
' entry panels of FrmSEV. PSaved1 and PSaved2 follow the same steps, each on its own controls.
' First they check three required inputs. Then they open a connection and run one of three
' commands: a DELETE keyed on the grid's active row when called with "D", an INSERT of all columns
' when boobaru is set, or otherwise an UPDATE that lists only the fields whose text differs from
' the form's Old... fields. Both read the shared fields strusr, strgrp and strgbra, and they call
' Pclear only when no exception was raised.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmSEV
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writes the SD panel to master_sev_sd. A strstat of "D" deletes, and any other value inserts
    ''' or updates depending on boobaru. The three checks below do not stop at the first failure, so
    ''' ErrProv marks every empty required field in one pass.
    ''' </summary>
    Private Sub PSaved1(ByVal strstat As String)
        ' The wait cursor is reset to Default on every way out: the validation exit, the Catch
        ' block and the normal end.
        Me.Cursor = Cursors.WaitCursor
        Dim Errada As Boolean
        Errada = False
        ' Each check uses Trim, so a field holding only spaces counts as empty. The messages say
        ' the field must not be empty.
        If CBoxSTLD.Text.Trim = "" Then
            Me.ErrProv.SetError(CBoxSTLD, "MSISDDN TLD tidak boleh kosong")
            Errada = True
        End If

        If TBoxSKode.Text.Trim = "" Then
            Me.ErrProv.SetError(TBoxSKode, "MSISDDN SD tidak boleh kosong")
            Errada = True
        End If
        If TBoxSNama.Text.Trim = "" Then
            Me.ErrProv.SetError(TBoxSNama, "Nama tidak boleh kosong")
            Errada = True
        End If

        ' Returns before any database work if validation failed. A delete request is also ignored
        ' while boobaru is set.
        If Errada Or (boobaru And strstat = "D") Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Dim MyConn2 As MySqlConnection
        Dim MyComm As MySqlCommand
        MyConn2 = New MySqlConnection
        MyComm = New MySqlCommand
        ' The connection comes from NorneMex1.F_con, using the shared server, user, password and
        ' database fields. It is opened inside the Try, so a failure to connect reaches the Catch
        ' block like any other error.
        MyConn2 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim StrThn As String = DTPSBerdiri.Value.Year
        Dim StrKode As String = "0"
        Dim strsql As String = ""
        ' Builds a yyyyMMdd string by putting "0" in front of month and day and keeping the right
        ' two characters. Month 3 gives "03" and stays "03", while month 11 gives "011" and
        ' becomes "11". So day 5 of month 3 ends in "0305" after the four-digit year.
        Dim StrPeriode As String = StrThn & Strings.Right(StrKode & DTPSBerdiri.Value.Month, 2) & Strings.Right(StrKode & DTPSBerdiri.Value.Day, 2)
        ' Every insert from this panel stores jenis as "1".
        Dim strjenis As String = "1"
        ' Keeps the last 15 characters of the combo text, trimmed. A 20-character entry loses its
        ' first 5 characters, and a shorter entry is kept whole. The result is both stored as
        ' msisdn_tld and compared with OldStrSkode1.
        Dim strsdcd2 As String = Strings.Right(CBoxSTLD.Text, 15).Trim
        Dim TglA, TglB As String
        Try
            MyConn2.Open()
            If strstat = "D" Then
                ' The delete must match msisdn, branch and msisdn_tld together. Both msisdn values
                ' are read from cells 3 and 2 of GrdSSD's active row, not from the text boxes, so
                ' the grid selection decides which row goes.
                strsql = "DELETE FROM master_sev_sd WHERE `msisdn`=@msisdn and branch=@branch and `msisdn_tld`=@msisdn_tld"
                ' Replaces the empty command with one already bound to the open connection. The
                ' insert and update paths instead set Connection and CommandText just before
                ' executing.
                MyComm = New MySqlCommand(strsql, MyConn2)
                MyComm.Parameters.AddWithValue("@msisdn", GrdSSD.ActiveRow.Cells(3).Text)
                MyComm.Parameters.AddWithValue("@branch", strgbra)
                MyComm.Parameters.AddWithValue("@msisdn_tld", GrdSSD.ActiveRow.Cells(2).Text)
                MyComm.ExecuteNonQuery()
            Else

                If boobaru Then
                    ' The insert names every column of the panel at once. user_edit and grpe are
                    ' filled from strusr and strgrp, and branch from strgbra.
                    strsql = "INSERT INTO master_sev_sd(`user_edit`,`grpe`,`branch`,`jenis`,`msisdn_tld`,`msisdn`,`name`,`addr`,`owner`,`city`,`zip`,`phone`,`fax`,`website`,`email`,`person`,`hp`,`dt_born`)"
                    strsql = strsql & " VALUES(@user_edit,@grpe,@branch,@jenis,@msisdn_tld," _
                        & "@msisdn,@name," _
                        & "@addr,@owner," _
                        & "@city,@zip,@phone," _
                        & "@fax,@website," _
                        & "@email,@person," _
                        & "@hp,@dt_born)"
                    ' These parameters go onto the command created before the Try. Its text and
                    ' connection are only set after the branch ends, in the shared execute step.
                    MyComm.Parameters.AddWithValue("@user_edit", strusr)
                    MyComm.Parameters.AddWithValue("@grpe", strgrp)
                    MyComm.Parameters.AddWithValue("@branch", strgbra)
                    MyComm.Parameters.AddWithValue("@jenis", strjenis)
                    MyComm.Parameters.AddWithValue("@msisdn_tld", strsdcd2)
                    MyComm.Parameters.AddWithValue("@msisdn", TBoxSKode.Text)
                    MyComm.Parameters.AddWithValue("@name", TBoxSNama.Text)
                    MyComm.Parameters.AddWithValue("@addr", TBoxSAlamat.Text)
                    MyComm.Parameters.AddWithValue("@owner", TBoxSPemilik.Text)
                    MyComm.Parameters.AddWithValue("@city", TBoxSKota.Text)
                    MyComm.Parameters.AddWithValue("@zip", TBoxSPos.Text)
                    MyComm.Parameters.AddWithValue("@phone", TBoxSTlp.Text)
                    MyComm.Parameters.AddWithValue("@fax", TBoxSFax.Text)
                    MyComm.Parameters.AddWithValue("@website", TBoxSWeb.Text)
                    MyComm.Parameters.AddWithValue("@email", TBoxSEmail.Text)
                    MyComm.Parameters.AddWithValue("@person", TBoxSPerson.Text)
                    MyComm.Parameters.AddWithValue("@hp", TBoxSHP.Text)
                    ' dt_born gets the hand-built StrPeriode. It has the same eight-digit form
                    ' that the update path produces with ToString("yyyyMMdd").
                    MyComm.Parameters.AddWithValue("@dt_born", StrPeriode)
                Else
                    ' Update path: each field that differs from its Old... value appends
                    ' "`column`=@column", with a leading comma only when strsql already has text.
                    ' The same block adds the matching parameter, so the SET list and the
                    ' parameters always stay in step.
                    If strsdcd2 <> OldStrSkode1 Then
                        If strsql.Trim = "" Then
                            strsql = "`msisdn_tld`=@msisdn_tld"
                        Else
                            strsql = strsql & ",`msisdn_tld`=@msisdn_tld"
                        End If
                        MyComm.Parameters.AddWithValue("@msisdn_tld", strsdcd2)
                    End If
                    If TBoxSNama.Text <> OldStrSNama Then
                        If strsql.Trim = "" Then
                            strsql = "`name`=@name"
                        Else
                            strsql = strsql & ",`name`=@name"
                        End If
                        MyComm.Parameters.AddWithValue("@name", TBoxSNama.Text)
                    End If
                    If TBoxSAlamat.Text <> OldStrSalamat Then
                        If strsql.Trim = "" Then
                            strsql = "`addr`=@addr"
                        Else
                            strsql = strsql & ",`addr`=@addr"
                        End If
                        MyComm.Parameters.AddWithValue("@addr", TBoxSAlamat.Text)
                    End If
                    If TBoxSKota.Text <> OldStrSKota Then
                        If strsql.Trim = "" Then
                            strsql = "`city`=@city"
                        Else
                            strsql = strsql & ",`city`=@city"
                        End If
                        MyComm.Parameters.AddWithValue("@city", TBoxSKota.Text)
                    End If
                    If TBoxSPos.Text <> OldStrSPos Then
                        If strsql.Trim = "" Then
                            strsql = "`zip`=@zip"
                        Else
                            strsql = strsql & ",`zip`=@zip"
                        End If
                        MyComm.Parameters.AddWithValue("@zip", TBoxSPos.Text)
                    End If
                    If TBoxSTlp.Text <> OldStrSTlp Then
                        If strsql.Trim = "" Then
                            strsql = "`phone`=@phone"
                        Else
                            strsql = strsql & ",`phone`=@phone"
                        End If
                        MyComm.Parameters.AddWithValue("@phone", TBoxSTlp.Text)
                    End If
                    If TBoxSFax.Text <> OldStrSFax Then
                        If strsql.Trim = "" Then
                            strsql = "`fax`=@fax"
                        Else
                            strsql = strsql & ",`fax`=@fax"
                        End If
                        MyComm.Parameters.AddWithValue("@fax", TBoxSFax.Text)
                    End If
                    If TBoxSWeb.Text <> OldStrSWeb Then
                        If strsql.Trim = "" Then
                            strsql = "`website`=@website"
                        Else
                            strsql = strsql & ",`website`=@website"
                        End If
                        MyComm.Parameters.AddWithValue("@website", TBoxSWeb.Text)
                    End If
                    If TBoxSEmail.Text <> OldStrSEmail Then
                        If strsql.Trim = "" Then
                            strsql = "`email`=@email"
                        Else
                            strsql = strsql & ",`email`=@email"
                        End If
                        MyComm.Parameters.AddWithValue("@email", TBoxSEmail.Text)
                    End If
                    If TBoxSPerson.Text <> OldStrSPerson Then
                        If strsql.Trim = "" Then
                            strsql = "`person`=@person"
                        Else
                            strsql = strsql & ",`person`=@person"
                        End If
                        MyComm.Parameters.AddWithValue("@person", TBoxSPerson.Text)
                    End If
                    If TBoxSHP.Text <> OldStrSHP Then
                        If strsql.Trim = "" Then
                            strsql = "`hp`=@hp"
                        Else
                            strsql = strsql & ",`hp`=@hp"
                        End If
                        MyComm.Parameters.AddWithValue("@hp", TBoxSHP.Text)
                    End If

                    ' Dates are compared as yyyyMMdd strings, so a change only in the time of day
                    ' does not count as a change.
                    TglA = DTPSBerdiri.Value.Date.ToString("yyyyMMdd")
                    TglB = OldDTPSBerdiri.Date.ToString("yyyyMMdd")

                    If TglA <> TglB Then
                        If strsql.Trim = "" Then
                            strsql = "`dt_born`=@dt_born"
                        Else
                            strsql = strsql & ",`dt_born`=@dt_born"
                        End If
                        MyComm.Parameters.AddWithValue("@dt_born", TglA)
                    End If

                    ' Owner is checked last, so when it changed it comes last in the SET list.
                    ' Column order in SET does not change the result.
                    If TBoxSPemilik.Text <> OldStrSPemilik Then
                        If strsql.Trim = "" Then
                            strsql = "`owner`=@owner"
                        Else
                            strsql = strsql & ",`owner`=@owner"
                        End If
                        MyComm.Parameters.AddWithValue("@owner", TBoxSPemilik.Text)
                    End If

                    ' The audit columns user_update and grpu are added only when at least one
                    ' field changed. The WHERE uses msisdn from TBoxSKode plus branch, and msisdn
                    ' itself is never in SET. So a changed msisdn_tld is written without affecting
                    ' which row matches, while a changed TBoxSKode changes which row is targeted.
                    If strsql.Trim <> "" Then
                        strsql = strsql & ",`user_update`=@user_update,`grpu`=@grpu"
                        MyComm.Parameters.AddWithValue("@user_update", strusr)
                        MyComm.Parameters.AddWithValue("@grpu", strgrp)
                        strsql = "UPDATE master_sev_sd SET " & strsql & " WHERE `msisdn`=@msisdn and branch=@branch"
                        MyComm.Parameters.AddWithValue("@msisdn", TBoxSKode.Text)
                        MyComm.Parameters.AddWithValue("@branch", strgbra)
                    End If
                End If
                ' On the insert path strsql is never empty here. An update with no changed fields
                ' skips execution, yet the success message and Pclear below still run.
                If strsql.Trim <> "" Then
                    MyComm.Connection = MyConn2
                    MyComm.CommandText = strsql
                    MyComm.ExecuteNonQuery()
                End If
            End If
            ' strpes is cleared only on the success path, before the message; the Catch block
            ' leaves it as it was.
            strpes = ""
            If strstat = "D" Then
                ' The delete message shows the name text box, even though the deleted row was
                ' chosen from the grid.
                MessageBox.Show(TBoxSNama.Text & " telah dihapus ")
            Else
                MessageBox.Show(TBoxSNama.Text & " telah disimpan")
            End If

        Catch ex As Exception
            ' On any failure this shows the exception text, closes the connection, resets the
            ' cursor and returns without Pclear, so the entered values stay on screen for another
            ' attempt.
            MessageBox.Show("Error code: " & ex.Message)
            MyConn2.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        MyConn2.Close()
        Me.Cursor = Cursors.Default
        ' Pclear runs only after a run that raised no exception, including an update that found
        ' nothing to change.
        Pclear()
    End Sub

    ''' <summary>
    ''' Writes the RS panel to master_sev_rs in the same way PSaved1 writes the SD panel. The
    ''' linking column here is msisdn_sd, taken from CBoxRSD on insert and update and from GrdRRs on
    ''' delete. The changes are compared against the OldStrR... fields.
    ''' </summary>
    Private Sub PSaved2(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim Errada As Boolean
        Errada = False
        If CBoxRSD.Text.Trim = "" Then
            Me.ErrProv.SetError(CBoxRSD, "MSISDN SD tidak boleh kosong")
            Errada = True
        End If

        If TBoxRKode.Text.Trim = "" Then
            Me.ErrProv.SetError(TBoxRKode, "MSISDN RS tidak boleh kosong")
            Errada = True
        End If
        If TBoxRNama.Text.Trim = "" Then
            Me.ErrProv.SetError(TBoxRNama, "Nama tidak boleh kosong")
            Errada = True
        End If

        ' As in the SD panel, all three empty fields are flagged together. A "D" request while
        ' boobaru is set returns without touching the database.
        If Errada Or (boobaru And strstat = "D") Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Dim MyConn2 As MySqlConnection
        Dim MyComm As MySqlCommand
        MyConn2 = New MySqlConnection
        MyComm = New MySqlCommand
        MyConn2 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim StrThn As String = DTPRBerdiri.Value.Year
        Dim StrKode As String = "0"
        Dim strsql As String = ""
        ' Same zero-padding scheme as the SD panel, read from DTPRBerdiri. Day 9 becomes "09" and
        ' day 23 stays "23".
        Dim StrPeriode As String = StrThn & Strings.Right(StrKode & DTPRBerdiri.Value.Month, 2) & Strings.Right(StrKode & DTPRBerdiri.Value.Day, 2)
        Dim strjenis As String = "1"
        ' Last 15 characters of the CBoxRSD text, trimmed. This value is both stored as msisdn_sd
        ' and compared with OldStrRkode1 to detect a change.
        Dim strsdcd1 As String = Strings.Right(CBoxRSD.Text, 15).Trim
        Dim TglA, TglB As String
        Try
            MyConn2.Open()
            If strstat = "D" Then
                ' The RS delete matches msisdn, branch and msisdn_sd together. The two msisdn
                ' values come from cells 3 and 2 of GrdRRs's active row.
                strsql = "DELETE FROM master_sev_rs WHERE `msisdn`=@msisdn and branch=@branch and `msisdn_sd`=@msisdn_sd"
                MyComm = New MySqlCommand(strsql, MyConn2)
                MyComm.Parameters.AddWithValue("@msisdn", GrdRRs.ActiveRow.Cells(3).Text)
                MyComm.Parameters.AddWithValue("@branch", strgbra)
                MyComm.Parameters.AddWithValue("@msisdn_sd", GrdRRs.ActiveRow.Cells(2).Text)
                MyComm.ExecuteNonQuery()
            Else

                If boobaru Then
                    ' Inserts all columns in one statement. jenis is fixed at "1", and dt_born
                    ' uses StrPeriode built from DTPRBerdiri.
                    strsql = "INSERT INTO master_sev_rs(`user_edit`,`grpe`,`branch`,`jenis`,`msisdn_sd`,`msisdn`,`name`,`addr`,`owner`,`city`,`zip`,`phone`,`fax`,`website`,`email`,`person`,`hp`,`dt_born`)"
                    strsql = strsql & " VALUES(@user_edit,@grpe,@branch,@jenis,@msisdn_sd," _
                        & "@msisdn,@name," _
                        & "@addr,@owner," _
                        & "@city,@zip,@phone," _
                        & "@fax,@website," _
                        & "@email,@person," _
                        & "@hp,@dt_born)"
                    MyComm.Parameters.AddWithValue("@user_edit", strusr)
                    MyComm.Parameters.AddWithValue("@grpe", strgrp)
                    MyComm.Parameters.AddWithValue("@branch", strgbra)
                    MyComm.Parameters.AddWithValue("@jenis", strjenis)
                    MyComm.Parameters.AddWithValue("@msisdn_sd", strsdcd1)
                    MyComm.Parameters.AddWithValue("@msisdn", TBoxRKode.Text)
                    MyComm.Parameters.AddWithValue("@name", TBoxRNama.Text)
                    MyComm.Parameters.AddWithValue("@addr", TBoxRAlamat.Text)
                    MyComm.Parameters.AddWithValue("@owner", TBoxRPemilik.Text)
                    MyComm.Parameters.AddWithValue("@city", TBoxRKota.Text)
                    MyComm.Parameters.AddWithValue("@zip", TBoxRPos.Text)
                    MyComm.Parameters.AddWithValue("@phone", TBoxRTlp.Text)
                    MyComm.Parameters.AddWithValue("@fax", TBoxRFax.Text)
                    MyComm.Parameters.AddWithValue("@website", TBoxRWeb.Text)
                    MyComm.Parameters.AddWithValue("@email", TBoxREmail.Text)
                    MyComm.Parameters.AddWithValue("@person", TBoxRPerson.Text)
                    MyComm.Parameters.AddWithValue("@hp", TBoxRHP.Text)
                    MyComm.Parameters.AddWithValue("@dt_born", StrPeriode)
                Else
                    ' Each changed field adds its SET fragment and its parameter in the same
                    ' block. That keeps the placeholders and parameters matched whichever subset
                    ' of fields changed.
                    If strsdcd1 <> OldStrRkode1 Then
                        If strsql.Trim = "" Then
                            strsql = "`msisdn_sd`=@msisdn_sd"
                        Else
                            strsql = strsql & ",`msisdn_sd`=@msisdn_sd"
                        End If
                        MyComm.Parameters.AddWithValue("@msisdn_sd", strsdcd1)
                    End If
                    If TBoxRNama.Text <> OldStrRNama Then
                        If strsql.Trim = "" Then
                            strsql = "`name`=@name"
                        Else
                            strsql = strsql & ",`name`=@name"
                        End If
                        MyComm.Parameters.AddWithValue("@name", TBoxRNama.Text)
                    End If
                    If TBoxRAlamat.Text <> OldStrRalamat Then
                        If strsql.Trim = "" Then
                            strsql = "`addr`=@addr"
                        Else
                            strsql = strsql & ",`addr`=@addr"
                        End If
                        MyComm.Parameters.AddWithValue("@addr", TBoxRAlamat.Text)
                    End If
                    If TBoxRKota.Text <> OldStrRKota Then
                        If strsql.Trim = "" Then
                            strsql = "`city`=@city"
                        Else
                            strsql = strsql & ",`city`=@city"
                        End If
                        MyComm.Parameters.AddWithValue("@city", TBoxRKota.Text)
                    End If
                    If TBoxRPos.Text <> OldStrRPos Then
                        If strsql.Trim = "" Then
                            strsql = "`zip`=@zip"
                        Else
                            strsql = strsql & ",`zip`=@zip"
                        End If
                        MyComm.Parameters.AddWithValue("@zip", TBoxRPos.Text)
                    End If
                    If TBoxRTlp.Text <> OldStrRTlp Then
                        If strsql.Trim = "" Then
                            strsql = "`phone`=@phone"
                        Else
                            strsql = strsql & ",`phone`=@phone"
                        End If
                        MyComm.Parameters.AddWithValue("@phone", TBoxRTlp.Text)
                    End If
                    If TBoxRFax.Text <> OldStrRFax Then
                        If strsql.Trim = "" Then
                            strsql = "`fax`=@fax"
                        Else
                            strsql = strsql & ",`fax`=@fax"
                        End If
                        MyComm.Parameters.AddWithValue("@fax", TBoxRFax.Text)
                    End If
                    If TBoxRWeb.Text <> OldStrRWeb Then
                        If strsql.Trim = "" Then
                            strsql = "`website`=@website"
                        Else
                            strsql = strsql & ",`website`=@website"
                        End If
                        MyComm.Parameters.AddWithValue("@website", TBoxRWeb.Text)
                    End If
                    If TBoxREmail.Text <> OldStrREmail Then
                        If strsql.Trim = "" Then
                            strsql = "`email`=@email"
                        Else
                            strsql = strsql & ",`email`=@email"
                        End If
                        MyComm.Parameters.AddWithValue("@email", TBoxREmail.Text)
                    End If
                    If TBoxRPerson.Text <> OldStrRPerson Then
                        If strsql.Trim = "" Then
                            strsql = "`person`=@person"
                        Else
                            strsql = strsql & ",`person`=@person"
                        End If
                        MyComm.Parameters.AddWithValue("@person", TBoxRPerson.Text)
                    End If
                    If TBoxRHP.Text <> OldStrRHP Then
                        If strsql.Trim = "" Then
                            strsql = "`hp`=@hp"
                        Else
                            strsql = strsql & ",`hp`=@hp"
                        End If
                        MyComm.Parameters.AddWithValue("@hp", TBoxRHP.Text)
                    End If

                    ' Compares only the calendar date of DTPRBerdiri and OldDTPRBerdiri, formatted
                    ' as yyyyMMdd, so differences in time of day are ignored.
                    TglA = DTPRBerdiri.Value.Date.ToString("yyyyMMdd")
                    TglB = OldDTPRBerdiri.Date.ToString("yyyyMMdd")

                    If TglA <> TglB Then
                        If strsql.Trim = "" Then
                            strsql = "`dt_born`=@dt_born"
                        Else
                            strsql = strsql & ",`dt_born`=@dt_born"
                        End If
                        MyComm.Parameters.AddWithValue("@dt_born", TglA)
                    End If

                    If TBoxRPemilik.Text <> OldStrRPemilik Then
                        If strsql.Trim = "" Then
                            strsql = "`owner`=@owner"
                        Else
                            strsql = strsql & ",`owner`=@owner"
                        End If
                        MyComm.Parameters.AddWithValue("@owner", TBoxRPemilik.Text)
                    End If

                    ' The update is keyed on TBoxRKode and branch only. A changed msisdn_sd is
                    ' written as a value, not used to find the row, and user_update and grpu are
                    ' set only when something changed.
                    If strsql.Trim <> "" Then
                        strsql = strsql & ",`user_update`=@user_update,`grpu`=@grpu"
                        MyComm.Parameters.AddWithValue("@user_update", strusr)
                        MyComm.Parameters.AddWithValue("@grpu", strgrp)
                        strsql = "UPDATE master_sev_rs SET " & strsql & " WHERE `msisdn`=@msisdn and branch=@branch"
                        MyComm.Parameters.AddWithValue("@msisdn", TBoxRKode.Text)
                        MyComm.Parameters.AddWithValue("@branch", strgbra)
                    End If
                End If
                ' Runs nothing when the update found no changed fields. The success message and
                ' Pclear still follow in that case.
                If strsql.Trim <> "" Then
                    MyComm.Connection = MyConn2
                    MyComm.CommandText = strsql
                    MyComm.ExecuteNonQuery()
                End If
            End If
            strpes = ""
            If strstat = "D" Then
                MessageBox.Show(TBoxRNama.Text & " telah dihapus ")
            Else
                MessageBox.Show(TBoxRNama.Text & " telah disimpan")
            End If

        Catch ex As Exception
            ' Shows the exception message, then closes the connection and restores the cursor
            ' before leaving. Pclear is skipped so the RS inputs stay for correction.
            MessageBox.Show("Error code: " & ex.Message)
            MyConn2.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        MyConn2.Close()
        Me.Cursor = Cursors.Default
        ' Clears the form only after a run that raised no exception.
        Pclear()
    End Sub
End Class
