' Exports every table listed in dttabel from the main MySQL database into a text file of SQL
' statements, packs that file into a password-protected archive with 7za, and then either reports
' the archive path or sends it on with PKirimFtp. File names are built first from the branch code,
' the database name and today's day, month and year, and are then extended with the branch's open
' period if one is found. The export uses one connection with one reader open at a time. For each
' table it writes a DELETE for the branch, followed by INSERT batches of up to 100 rows. The text
' file is deleted only after the archiver exits with code zero.
Imports MySql.Data.MySqlClient

Partial Public Class FrmBackupkeHO
    Inherits System.Windows.Forms.Form

    Public Sub PTransferData_all()
        Me.Cursor = Cursors.WaitCursor
        ' A trailing backslash is ensured so that appending the file name below produces a path
        ' inside the chosen folder.
        If Microsoft.VisualBasic.Right(TBoxLokasi.Text.Trim, 1) <> "\" Then
            TBoxLokasi.Text = TBoxLokasi.Text & "\"
        End If
        ' The button stays disabled while the DoEvents calls during the export pump UI messages,
        ' so a second run cannot be started from it.
        BtnBackup.Enabled = False
        Dim fln, flnz, flnzbackup As String
        ' Day and month are padded to two digits and the year is not. For branch "ABC" on day 5 of
        ' month 3, the name is "ABC05" + "03" + the year + ".txt". The .txt file goes in the
        ' program folder, while the archive goes in the chosen folder.
        fln = Application.StartupPath & "\" + strgbra.Trim & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Now.Day, 2) & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Now.Month, 2) & Microsoft.VisualBasic.Now.Year & ".txt"
        flnzbackup = TBoxLokasi.Text + strgbra.Trim & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Now.Day, 2) & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Now.Month, 2) & Microsoft.VisualBasic.Now.Year & ".zip"
        flnz = strgbra.Trim & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Now.Day, 2) & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Now.Month, 2) & Microsoft.VisualBasic.Now.Year & ".zip"
        ' The order of the checks matters. "selvino" gets branch+"BC" with no underscore. Any
        ' other database whose name contains the branch plus "bc" gets "_" + branch + "BC". Of the
        ' four named databases, only "dompetku" changes the names, to a "DOM_" prefix, and the
        ' other three keep the plain names from above. Every other database gets a "_" prefix.
        If StrdbMain.Trim.ToLower = "selvino" Then
            fln = Application.StartupPath & "\" + strgbra.Trim + "BC" & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Now.Day, 2) & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Now.Month, 2) & Microsoft.VisualBasic.Now.Year & ".txt"
            flnzbackup = TBoxLokasi.Text + strgbra.Trim + "BC" & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Now.Day, 2) & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Now.Month, 2) & Microsoft.VisualBasic.Now.Year & ".zip"
            flnz = strgbra.Trim + "BC" & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Now.Day, 2) & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Now.Month, 2) & Microsoft.VisualBasic.Now.Year & ".zip"
        ElseIf StrdbMain.ToLower.Contains(strgbra.Trim.ToLower + "bc") Then
            fln = Application.StartupPath & "\_" + strgbra.Trim + "BC" & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Now.Day, 2) & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Now.Month, 2) & Microsoft.VisualBasic.Now.Year & ".txt"
            flnzbackup = TBoxLokasi.Text + "_" + strgbra.Trim + "BC" & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Now.Day, 2) & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Now.Month, 2) & Microsoft.VisualBasic.Now.Year & ".zip"
            flnz = "_" + strgbra.Trim + "BC" & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Now.Day, 2) & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Now.Month, 2) & Microsoft.VisualBasic.Now.Year & ".zip"
        ElseIf StrdbMain.Trim.ToLower = "nornemex" Or StrdbMain.Trim.ToLower = "ixsatix" Or StrdbMain.Trim.ToLower = "talvano" Or StrdbMain.Trim.ToLower = "dompetku" Then
            If StrdbMain.Trim.ToLower = "dompetku" Then
                fln = Application.StartupPath & "\DOM_" + strgbra.Trim & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Now.Day, 2) & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Now.Month, 2) & Microsoft.VisualBasic.Now.Year & ".txt"
                flnzbackup = TBoxLokasi.Text + "DOM_" + strgbra.Trim & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Now.Day, 2) & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Now.Month, 2) & Microsoft.VisualBasic.Now.Year & ".zip"
                flnz = "DOM_" + strgbra.Trim & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Now.Day, 2) & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Now.Month, 2) & Microsoft.VisualBasic.Now.Year & ".zip"
            End If
        Else
            fln = Application.StartupPath & "\_" + strgbra.Trim & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Now.Day, 2) & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Now.Month, 2) & Microsoft.VisualBasic.Now.Year & ".txt"
            flnzbackup = TBoxLokasi.Text + "_" + strgbra.Trim & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Now.Day, 2) & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Now.Month, 2) & Microsoft.VisualBasic.Now.Year & ".zip"
            flnz = "_" + strgbra.Trim & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Now.Day, 2) & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Now.Month, 2) & Microsoft.VisualBasic.Now.Year & ".zip"
        End If
        ' This check uses the name before the period suffix is added below.
        If IO.File.Exists(fln) Then
            Try
                IO.File.Delete(fln)
            Catch ex As Exception
                MessageBox.Show("Error Code : " & ex.Message)
            End Try
        End If

        Dim kon As New MySqlConnection
        Dim con As New NorneMex
        kon = con.F_con(Strsvr, strusr, strpass, StrdbMain)

        Dim dtpik As New DateTimePicker
        Dim qry, ris As String
        Dim Rd As MySqlDataReader
        Dim sclr As MySqlCommand
        ris = ""
        Try
            kon.Open()
            ' Only the earliest open period (status 'O') of this branch is read, ordered by year
            ' and then month.
            qry = "select `year`,`month`,`date_from`,`date_to`,`status` from `master_periode` where `status`='O' AND `branch`=@branch order by `year`,`month` limit 1"
            sclr = New MySqlCommand(qry, kon)
            sclr.Parameters.AddWithValue("@branch", strgbra)
            Rd = sclr.ExecuteReader
            While Rd.Read
                ' The suffix has the form "-year-month" with the month unpadded, so month 7 yields
                ' "-7".
                ris = "-" & IIf(IsDBNull(Rd.GetInt32("year")), 0, Rd.GetInt32("year")) & "-" & IIf(IsDBNull(Rd.GetInt32("month")), 0, Rd.GetInt32("month"))
                Exit While
            End While
            Rd.Close()
            ' If there is no open period, or the query throws (the empty Catch swallows it), ris
            ' stays "" and all three names keep their date-only form.
            If ris <> "" Then
                fln = fln.Replace(".txt", ris & ".txt")
                flnz = flnz.Replace(".zip", ris & ".zip")
                flnzbackup = flnzbackup.Replace(".zip", ris & ".zip")
            End If
        Catch ex As Exception

        End Try
        kon.Close()

        ' The writer is created outside the Try, so it is still closed after any export error, and
        ' the partial file then goes on to the archiving step.
        Dim wri As New IO.StreamWriter(fln)
        Try
            kon.Open()
            Dim jmlfld, jmlrecd, cnt As Integer
            Dim vfld, vfldIsi, vfldJudul As String
            jmlfld = 0 : jmlrecd = 0
            vfldJudul = ""

            Dim approw = True
            Dim tblmaster As String = ""
            ' The first column of each dttabel row holds a table name. Each table has its own Try,
            ' so one failing table is reported and the loop moves on to the next.
            For Each tblr As DataRow In dttabel.Rows
                tblmaster = tblr.Item(0)
                approw = True
                Try
                    ' Backticks inside the name are doubled so the name stays a single quoted
                    ' identifier.
                    qry = "SELECT * FROM `" & tblmaster.Trim.Replace("`", "``") & "`"
                    sclr = New MySqlCommand(qry, kon)
                    ' CommandTimeout is in seconds.
                    sclr.CommandTimeout = 10000
                    Rd = sclr.ExecuteReader
                    jmlfld = 0 : jmlrecd = 0 : vfldIsi = "" : vfldJudul = ""
                    ' The generated script first removes this branch's rows from the table, so
                    ' replaying it replaces them rather than adding duplicates.
                    wri.Write("DELETE FROM `" & tblmaster.Trim & "` WHERE `branch`='" + strgbra + "'; " & vbNewLine)
                    wri.Write("COMMIT; " & vbNewLine)
                    ' Each row's values are written on the next Read, which lets the final row of
                    ' the table be closed with ";" after the loop. With 250 rows, rows 1–100 and
                    ' 101–200 form full batches ending in ";". Rows 201–249 are written with
                    ' commas inside the loop, and row 250 is written after it.
                    Do While Rd.Read
                        If vfldJudul.Trim <> "" Then
                            ' A new INSERT header is started for the first written row of the
                            ' table, and again after a batch has reached 100 rows, at which point
                            ' jmlrecd is reset.
                            If approw Or jmlrecd >= 100 Then
                                jmlrecd = 0
                                wri.Write("/*!40000 ALTER TABLE `" & tblmaster.Trim & "` DISABLE KEYS */; " & vbNewLine)
                                wri.Write("INSERT INTO `" & tblmaster.Trim & "` (" & vfldJudul & ") VALUES " & vbNewLine)
                                approw = False
                            End If
                            If vfldIsi.Trim <> "" Then
                                jmlrecd = jmlrecd + 1
                                ' The 100th row of a batch ends its statement with ";" and
                                ' re-enables keys, and the next written row opens a new batch.
                                If jmlrecd >= 100 Then
                                    wri.Write(" (" & vfldIsi & " );" & vbNewLine)
                                    wri.Write("COMMIT; " & vbNewLine)
                                    wri.Write("/*!40000 ALTER TABLE `" & tblmaster.Trim & "` ENABLE KEYS */; " & vbNewLine)
                                    wri.Write(vbNewLine)
                                Else
                                    wri.Write(" (" & vfldIsi & " )," & vbNewLine)
                                End If
                            End If
                        End If
                        ' The column list is built from the first row's reader metadata, so a
                        ' table with no rows gets only its DELETE and COMMIT, with no INSERT.
                        If jmlfld = 0 Then            '' menyiapkan field judul
                            jmlfld = Rd.FieldCount
                            vfldJudul = ""
                            For cnt = 0 To jmlfld - 1
                                If vfldJudul.Trim = "" Then
                                    vfldJudul = "`" & Rd.GetName(cnt) & "`"
                                Else
                                    vfldJudul = vfldJudul & ",`" & Rd.GetName(cnt) & "`"
                                End If
                            Next cnt
                        End If
                        '' proses ambil isi record
                        vfldIsi = ""
                        For cnt = 0 To jmlfld - 1
                            vfld = ""
                            Try
                                Select Case Rd.GetFieldType(cnt).Name
                                    Case "String"
                                        ' For a null String, vfld becomes the bare word null and
                                        ' the GoTo skips the escaping and the quoting.
                                        vfld = IIf(IsDBNull(Rd.Item(cnt)), "null", Rd.Item(cnt))
                                        If IsDBNull(Rd.Item(cnt)) Then
                                            GoTo lnjt
                                        End If
                                        ' Single quotes are doubled so the value cannot end its
                                        ' SQL literal early.
                                        If vfld.Contains("\") Then vfld = vfld.Replace("\", "\\")
                                        If vfld.Contains("'") Then vfld = vfld.Replace("'", "''")
                                        vfld = "'" & vfld & "'"
                                    Case "DateTime"
                                        ' A DBNull value makes this assignment throw, and the
                                        ' Catch then writes null.
                                        dtpik.Value = Rd.Item(cnt)
                                        ' The parts are not zero-padded, so month 3 and day 5 are
                                        ' written as "3" and "5".
                                        vfld = "'" & dtpik.Value.Year & "-" & dtpik.Value.Month & "-" & dtpik.Value.Day & " " & dtpik.Value.Hour & ":" & dtpik.Value.Minute & ":" & dtpik.Value.Second & "'"
                                    Case "TimeSpan", "Guid"
                                        vfld = IIf(IsDBNull(Rd.Item(cnt)), "null", "'" & Convert.ToString(Rd.Item(cnt)) & "'")
                                    Case "Byte[]"
                                        ' DBNull cannot be cast to a byte array. The catch then writes null.
                                        Dim byt As Byte() = DirectCast(Rd.Item(cnt), Byte())
                                        ' Bytes are written as a hex literal, so the bytes 0x0A
                                        ' and 0xFF give "0x0AFF". An empty array gives ''.
                                        vfld = IIf(byt.Length = 0, "''", "0x" & BitConverter.ToString(byt).Replace("-", ""))
                                    Case Else
                                        ' The invariant culture keeps a decimal point, so 1.5 is
                                        ' written as 1.5 and not 1,5 under a comma-decimal
                                        ' culture.
                                        vfld = IIf(IsDBNull(Rd.Item(cnt)), "null", Convert.ToString(Rd.Item(cnt), Globalization.CultureInfo.InvariantCulture))
lnjt:
                                End Select
                            Catch ex As Exception
                                ' Any conversion failure turns the column into SQL null, which
                                ' keeps the value count equal to the column count.
                                vfld = "null"
                            End Try
                            If vfldIsi = "" Then
                                vfldIsi = vfld
                            Else
                                vfldIsi = vfldIsi & "," & vfld
                            End If
                        Next
                        Application.DoEvents()
                    Loop
                    Rd.Close()
                    ' This writes the last row held back by the loop. The condition is false for a
                    ' table with no rows.
                    If vfldJudul.Trim <> "" And vfldIsi.Trim <> "" Then
                        If approw Or jmlrecd >= 100 Then
                            jmlrecd = 0
                            wri.Write("/*!40000 ALTER TABLE `" & tblmaster.Trim & "` DISABLE KEYS */; " & vbNewLine)
                            wri.Write("INSERT INTO `" & tblmaster.Trim & "` (" & vfldJudul & ") VALUES " & vbNewLine)
                            approw = False
                        End If
                        jmlrecd = jmlrecd + 1
                        wri.Write(" (" & vfldIsi & " );" & vbNewLine)
                        wri.Write("COMMIT; " & vbNewLine)
                        wri.Write("/*!40000 ALTER TABLE `" & tblmaster.Trim & "` ENABLE KEYS */; " & vbNewLine)
                        wri.Write(vbNewLine)
                    End If
                Catch ex As Exception
                    ' The reader is closed so that the next table's ExecuteReader on the same
                    ' connection can run.
                    If Rd IsNot Nothing AndAlso Not Rd.IsClosed Then Rd.Close()
                    MessageBox.Show("Error code " & tblmaster & " : " & ex.Message)
                End Try
                Application.DoEvents()
            Next
        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
        End Try
        kon.Close()
        wri.Close()
        ''~~~~~~~~~~~~~~~~~~~zip
        Dim zipOk As Boolean = False
        Try
            Dim myps As New Process
            Dim myp As New ProcessStartInfo

            ' 7za.exe is expected in the program folder.
            myp.FileName = Application.StartupPath & "\7za.exe"
            ' 7za "a" adds the text file to the archive; -p without a value has it read the password
            ' from its input, off its command line.
            myp.Arguments = "a -p """ & flnzbackup & """ """ & fln & """"
            ' Shell execute must be off for standard input to be redirected.
            myp.UseShellExecute = False
            myp.RedirectStandardInput = True
            myps.StartInfo = myp
            myps.Start()
            myps.StandardInput.WriteLine("YOUR_ARCHIVE_PASSWORD")
            ' Closing the input stream signals that no more input follows, so 7za does not wait
            ' for more.
            myps.StandardInput.Close()
            ' The wait must finish before ExitCode can be read.
            myps.WaitForExit()
            ' A non-zero exit code means the archive was not written, so the text file is kept.
            If myps.ExitCode <> 0 Then Throw New Exception("7za exit code " & myps.ExitCode & " : " & fln)
            zipOk = True

            ' The plain text copy is removed only once the archive has been written.
            If IO.File.Exists(fln) Then
                Try
                    IO.File.Delete(fln)
                Catch ex As Exception
                    MessageBox.Show("Error Code : " & ex.Message)
                End Try
            End If
        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
        End Try
        Application.DoEvents()
        ' When archiving fails, neither option shows a success message, and the button is still
        ' re-enabled below.
        If zipOk And RBtn1.Checked Then
            MessageBox.Show("Backup Berhasil " & flnzbackup)
        End If
        If zipOk And RBtn2.Checked Then
            ' PKirimFtp receives both the full local archive path and the archive name without its
            ' folder.
            PKirimFtp(flnzbackup, flnz)
            MessageBox.Show("Backup Berhasil & sukses ditransfer ke HO (kecuali diatas ada muncul error)" & flnzbackup)
        End If
        BtnBackup.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub


End Class
