' Saves, edits or deletes one extra pay row in the krwn_sal_byr table for the branch, employee,
' pay code and period chosen on the form. PsavedGajiKarTambahan reads these choices from the
' active rows of the combos and grid and checks that the code is numeric. It then opens a MySQL
' connection with the form-level credentials and runs one parameterised statement, chosen by
' strstat and the boobaru flag. When editing, it compares the controls with OldIntGjTbhJlh and
' OldStrGjTbhKet so that only changed columns are written. Each normal exit resets the cursor and
' calls PClear.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Color
Partial Public Class FrmGaji
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A strstat of "D" deletes the row. Any other value inserts a row when boobaru is set, and
    ''' updates the existing row otherwise.
    ''' </summary>
    Public Sub PsavedGajiKarTambahan(ByVal strstat As String)
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Dim bolCls As Boolean = False
        Dim NornemexTrans As New ObteNiaTra
        Dim Kode As Integer
        Dim strSQL As String
        Dim Cabang As String = ""
        Dim KryID As String = ""
        Dim KBagian As String = ""
        Dim Tahun As String
        Dim Bln As String
        ' Each lookup that fails marks bolCls, and a new row is then not inserted with an empty
        ' branch, nik or kom_faktor.
        Try
            Cabang = CType(CboBra.ActiveRow.Cells(1).Text, String)
        Catch ex As Exception
            bolCls = True
        End Try
        Try

            KryID = CType(GrdFormal.ActiveRow.Cells(4).Value, String)
        Catch ex As Exception
            bolCls = True
        End Try
        Try
            KBagian = CType(CBoGjTbhKd.ActiveRow.Cells(2).Value, String)
        Catch ex As Exception
            bolCls = True
        End Try
        ' This check applies only to a new insert. Deletes and edits go on with whatever values
        ' were read, including empty strings.
        If bolCls AndAlso boobaru AndAlso strstat <> "D" Then
            MessageBox.Show("Error code: karyawan, cabang atau kode belum dipilih")
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Call PClear()
            Exit Sub
        End If
        ' The period text is read as year then month: a six-digit "YYYYMM" entry gives its first
        ' four characters to Tahun and characters five and six to Bln.
        Tahun = Strings.Left(CBoGjTbhPeriod.Text, 4)
        Bln = Mid(CBoGjTbhPeriod.Text, 5, 2)
        ' A non-numeric code stops the save here with a message, and the fields are cleared.
        If Not Integer.TryParse(CBoGjTbhKd.Text, Kode) Then
            MessageBox.Show("Error code: kode tidak valid")
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Call PClear()
            Exit Sub
        End If
        ' The connection is opened inside the Try, so a failure to open is reported by the catch
        ' message and the connection is still closed at the end.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            mycn.Open()
            mySQL = ""

            ' The delete matches on branch, nik, code, year and month, so it removes only rows for
            ' that employee, code and period.
            If strstat = "D" Then
                Me.mySQL = "DELETE FROM `krwn_sal_byr` WHERE `branch`=@branch" &
                    " AND `nik`=@nik AND `cd_kom`=@cdkom AND `year`=@year" &
                    " AND `month`=@month"
                myCommand = New MySqlCommand(Me.mySQL, mycn)
                Me.myCommand.Parameters.AddWithValue("@branch", Cabang)
                Me.myCommand.Parameters.AddWithValue("@nik", KryID)
                Me.myCommand.Parameters.AddWithValue("@cdkom", CBoGjTbhKd.Text.Trim)
                Me.myCommand.Parameters.AddWithValue("@year", Tahun)
                Me.myCommand.Parameters.AddWithValue("@month", Bln)
                Me.myCommand.ExecuteNonQuery()
            Else
                mySQL = ""

                If boobaru Then
                    ' Code 25 is the only code that also stores tgl_thr. Both inserts set tambahan
                    ' to the literal '1'.
                    If CBoGjTbhKd.Text.Trim = "25" Then 'THR

                        Me.mySQL = "INSERT INTO `krwn_sal_byr`(`user_edit`,`grpe`,`branch`,`year`,`month`,`nik`,`cd_kom`,`kom_faktor`,`total`,`keterangan`,`tambahan`,tgl_thr)"
                        Me.mySQL = mySQL & " VALUES(@user,@grp,@branch" &
                       ",@year,@month,@nik,@cdkom,@kbagian" &
                       ",@total,@ket,'1',@tglthr)"

                    Else
                        Me.mySQL = "INSERT INTO `krwn_sal_byr`(`user_edit`,`grpe`,`branch`,`year`,`month`,`nik`,`cd_kom`,`kom_faktor`,`total`,`keterangan`,`tambahan`)"
                        Me.mySQL = mySQL & " VALUES(@user,@grp,@branch" &
                       ",@year,@month,@nik,@cdkom,@kbagian" &
                       ",@total,@ket,'1')"
                    End If

                Else
                    ' For example, if only the amount changed, the SET list becomes
                    ' `total`=@total. For code 25, tgl_thr is added whether or not the date
                    ' changed, so that code always issues an update.
                    If TBoxGjTbhJlh.Value <> OldIntGjTbhJlh Then
                        If mySQL.Trim = "" Then
                            Me.mySQL = "`total`=@total"

                        Else
                            Me.mySQL = mySQL & ",`total`=@total"
                        End If
                    End If
                    If TBoxGjTbhKet.Text <> OldStrGjTbhKet Then
                        If mySQL.Trim = "" Then
                            Me.mySQL = "`keterangan`=@ket"
                        Else
                            Me.mySQL = mySQL & ",`keterangan`=@ket"
                        End If
                    End If
                    If CBoGjTbhKd.Text.Trim = "25" Then
                        If mySQL.Trim = "" Then
                            Me.mySQL = "`tgl_thr`=@tglthr"
                        Else
                            Me.mySQL = mySQL & ",`tgl_thr`=@tglthr"
                        End If

                    End If

                    ' The audit columns are prepended only when some column changed. When nothing
                    ' changed, mySQL stays empty and no statement runs.
                    If mySQL.Trim <> "" Then
                        Me.mySQL = "`user_update`=@user,`grpu`=@grp," & mySQL
                        Me.mySQL = "UPDATE `krwn_sal_byr` SET " & mySQL & " WHERE `branch`=@branch" &
                                    " AND `nik`=@nik AND `cd_kom`=@cdkom AND `year`=@year" &
                            " AND `month`=@month"
                    End If
                End If
                ' Every parameter is bound whichever statement was built. The total is passed as
                ' the string form of the numeric box, and the THR date as eight yyyyMMdd digits.
                If mySQL <> "" Then


                    myCommand = New MySqlCommand(Me.mySQL, mycn)
                    Me.myCommand.Parameters.AddWithValue("@user", strusr)
                    Me.myCommand.Parameters.AddWithValue("@grp", strgrp)
                    Me.myCommand.Parameters.AddWithValue("@branch", Cabang)
                    Me.myCommand.Parameters.AddWithValue("@year", Tahun)
                    Me.myCommand.Parameters.AddWithValue("@month", Bln)
                    Me.myCommand.Parameters.AddWithValue("@nik", KryID)
                    Me.myCommand.Parameters.AddWithValue("@cdkom", CBoGjTbhKd.Text.Trim)
                    Me.myCommand.Parameters.AddWithValue("@kbagian", KBagian)
                    Me.myCommand.Parameters.AddWithValue("@total", CStr(TBoxGjTbhJlh.Value))
                    Me.myCommand.Parameters.AddWithValue("@ket", TBoxGjTbhKet.Text)
                    Me.myCommand.Parameters.AddWithValue("@tglthr", DtpGjTbhTHR.Value.ToString("yyyyMMdd"))

                    Me.myCommand.ExecuteNonQuery()
                End If
            End If

            strSQL = ""

            ' The saved message is shown even when an edit found nothing to update.
            If strstat = "D" Then
                MessageBox.Show(CBoGjTbhKd.Text.Trim & " telah dihapus ")
            Else
                MessageBox.Show(CBoGjTbhKd.Text.Trim & " telah disimpan ")

            End If

        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        ' This runs after success or after a caught error. PClear then resets the inputs for the
        ' next entry.
        Me.mycn.Close()
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Call PClear()
    End Sub

End Class
