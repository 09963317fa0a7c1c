' Exports every table listed in dttabel from the main MySQL database into a text script of SQL
' statements, then packs that script with 7za into a password-protected archive in the folder
' typed in TBoxLokasi. For each table the script holds a DELETE of the current branch's rows
' followed by INSERT statements in batches of 100 rows, each batch ending in COMMIT. The
' connection settings, branch code (strgbra), table list and database name come from the form's
' shared fields, and the archive and script names are built from the branch code, the database
' name and today's date. The backup button stays disabled and the wait cursor shows until the
' archive step has finished.
Imports System.IO
Imports MySql.Data.MySqlClient

Partial Public Class FrmBackupkeHO
    Inherits System.Windows.Forms.Form

    Sub PTransferData_all_tanpa_lock()
        '-----------------------SATU DATABASE DI PINDAHKAN ---------------------
        Me.Cursor = Cursors.WaitCursor
        ' The folder needs a trailing backslash because the archive path is made by plain
        ' concatenation with the file name.
        If Strings.Right(TBoxLokasi.Text.Trim, 1) <> "\" Then
            TBoxLokasi.Text = TBoxLokasi.Text & "\"
        End If
        BtnBackup.Enabled = False

        Dim strname As String
        ' The day and month are padded to two digits by taking the right two characters of "0"
        ' plus the number, so day 5 gives "05" and day 12 gives "012", then "12".
        strname = Application.StartupPath & "\" & Trim(strgbra) & Strings.Right("0" & Now.Day, 2) & Strings.Right("0" & Now.Month, 2) & Now.Year & ".txt"

        Dim strnamezip As String
        Dim strnamezip2 As String

        strnamezip = TBoxLokasi.Text & Trim(strgbra) & Strings.Right("0" & Now.Day, 2) & Strings.Right("0" & Now.Month, 2) & Now.Year & ".zip"
        strnamezip2 = Trim(strgbra) & Strings.Right("0" & Now.Day, 2) & Strings.Right("0" & Now.Month, 2) & Now.Year & ".zip"

        ' bccorp adds "BC". A database containing branch+"bc" adds "_" and "BC". nornemex, tmcorp
        ' and agcorp keep the plain name, and any other gets a "_" prefix.
        If StrdbMain.Trim().ToLower() = "bccorp" Then
            strname = Application.StartupPath & "\" & Trim(strgbra) & "BC" & Strings.Right("0" & Now.Day, 2) & Strings.Right("0" & Now.Month, 2) & Now.Year & ".txt"

            strnamezip = TBoxLokasi.Text & Trim(strgbra) & "BC" & Strings.Right("0" & Now.Day, 2) & Strings.Right("0" & Now.Month, 2) & Now.Year & ".zip"
            strnamezip2 = Trim(strgbra) & "BC" & Strings.Right("0" & Now.Day, 2) & Strings.Right("0" & Now.Month, 2) & Now.Year & ".zip"
        Else
            If StrdbMain.ToLower().Contains(strgbra.Trim().ToLower() & "bc") Then
                strname = Application.StartupPath & "\_" & Trim(strgbra) & "BC" & Strings.Right("0" & Now.Day, 2) & Strings.Right("0" & Now.Month, 2) & Now.Year & ".txt"

                strnamezip = TBoxLokasi.Text & "_" & Trim(strgbra) & "BC" & Strings.Right("0" & Now.Day, 2) & Strings.Right("0" & Now.Month, 2) & Now.Year & ".zip"
                strnamezip2 = "_" & Trim(strgbra) & "BC" & Strings.Right("0" & Now.Day, 2) & Strings.Right("0" & Now.Month, 2) & Now.Year & ".zip"
            Else
                If StrdbMain.Trim.ToLower = "nornemex" Or StrdbMain.Trim.ToLower = "tmcorp" Or StrdbMain.Trim.ToLower = "agcorp" Then
                Else
                    strname = Application.StartupPath & "\_" & Trim(strgbra) & Strings.Right("0" & Now.Day, 2) & Strings.Right("0" & Now.Month, 2) & Now.Year & ".txt"

                    strnamezip = TBoxLokasi.Text & "_" & Trim(strgbra) & Strings.Right("0" & Now.Day, 2) & Strings.Right("0" & Now.Month, 2) & Now.Year & ".zip"
                    strnamezip2 = "_" & Trim(strgbra) & Strings.Right("0" & Now.Day, 2) & Strings.Right("0" & Now.Month, 2) & Now.Year & ".zip"
                End If
            End If
        End If

        ' A script left from an earlier run on the same day is removed before a new one is written
        ' to the same path.
        If File.Exists(strname) Then
            Try
                File.Delete(strname)
            Catch ex As Exception
                MessageBox.Show("Error Code : " & ex.Message)
            End Try
        End If

        Dim dbc As New MySqlConnection
        Dim con As New NorneMex
        Dim str As String
        dbc = con.F_con(Strsvr, strusr, strpass, StrdbMain)

        Dim x As New StreamWriter(strname)

        Dim dr As DataRow

        Dim dcmd As MySqlCommand
        Dim dreader As MySqlDataReader
        Dim jumlahdata As Integer
        Dim jumlah As Integer
        Dim datax, str2, datax2 As String
        Dim i, xb As Integer
        Dim namatable As String

        Dim dtm As New DateTimePicker

        Try
            dbc.Open()
            jumlahdata = 0
            jumlah = 0
            datax2 = ""
            namatable = ""
            ' The script opens with a "#" line that names the lowercased source database.
            x.Write("#" & StrdbMain.ToLower & vbCrLf)

            Dim mbolbyk As Boolean
            mbolbyk = True
            ' The first column of each row in dttabel holds a table name.
            For Each dr In dttabel.Rows
                namatable = dr(0)

                ' The flag is reset for each table, so every table's first batch gets its own
                ' INSERT header.
                mbolbyk = True
                Try
                    str = "SELECT * FROM `" + namatable.Trim.Replace("`", "``") + "`"

                    dcmd = New MySqlCommand(str, dbc)
                    dreader = dcmd.ExecuteReader()
                    jumlahdata = 0
                    jumlah = 0
                    str2 = ""
                    datax2 = ""

                    ' The branch's existing rows are deleted first, so that running the script
                    ' replaces that branch's data instead of adding to it.
                    x.Write("DELETE FROM `" & namatable.Trim & "` WHERE `branch`='" & strgbra & "'; " & vbCrLf)
                    x.Write("COMMIT; " & vbCrLf)


                    ' Writing runs one row behind reading: each pass writes the row built on the
                    ' pass before and then builds the current row. With 101 rows, rows 1 to 100
                    ' are written on passes 2 to 101, and the hundredth ends with ";" and COMMIT.
                    ' The count then reaches 100, so row 101 starts a new INSERT after the loop.
                    Do While dreader.Read()

                        If datax2.Trim <> "" Then
                            If mbolbyk Or jumlah >= 100 Then
                                jumlah = 0
                                x.Write("INSERT INTO `" & namatable.Trim & "` (" & datax2 & ") VALUES " & vbCrLf)
                                mbolbyk = False
                            End If

                            If str2.Trim <> "" Then
                                jumlah = jumlah + 1
                                If jumlah >= 100 Then
                                    x.Write(" (" & str2 & " );" & vbCrLf)
                                    x.Write("COMMIT; " & vbCrLf)
                                    x.Write("" & vbCrLf)
                                Else
                                    x.Write(" (" & str2 & " )," & vbCrLf)
                                End If

                            End If
                        End If

                        ' The column list is built only once per table, from the reader's column
                        ' names on the first row.
                        If jumlahdata = 0 Then
                            jumlahdata = dreader.FieldCount
                            datax2 = ""
                            For i = 0 To jumlahdata - 1
                                If datax2.Trim = "" Then
                                    datax2 = "`" & dreader.GetName(i).ToString.Trim & "`"
                                Else
                                    datax2 = datax2 & ",`" & dreader.GetName(i).ToString.Trim & "`"
                                End If
                            Next
                        End If
                        str2 = ""
                        For xb = 0 To jumlahdata - 1
                            datax = ""
                            Try
                                Select Case dreader.GetFieldType(xb).Name.ToString.ToLower.Trim
                                    Case "string"
                                        ' NULL strings become the bare word null without quotes,
                                        ' while other strings get their backslashes and quotes
                                        ' escaped and are wrapped in single quotes.
                                        If IsDBNull(dreader(xb)) Then
                                            datax = "null"
                                            GoTo ignore1
                                        End If
                                        datax = (dreader(xb)).ToString
                                        datax = datax.Replace("\", "\\")
                                        ' Single quotes are doubled so the value cannot end its
                                        ' quotes early.
                                        datax = datax.Replace("'", "''")
                                        datax = "'" & datax & "'"
                                        GoTo ignore2
                                    Case "datetime"
                                        ' Any value the DateTimePicker rejects, such as DBNull or
                                        ' a date outside the picker's range, throws here and is
                                        ' written as null. The date and time parts are not padded,
                                        ' so month 3 appears as "3".
                                        dtm.Value = dreader(xb)
                                        datax = "'" & dtm.Value.Year & "-" & dtm.Value.Month & "-" & dtm.Value.Day & " " & dtm.Value.Hour & ":" & dtm.Value.Minute & ":" & dtm.Value.Second & "'"
                                        GoTo ignore2
                                    Case "decimal", "double", "single"
                                        ' The invariant culture keeps "." as the decimal separator
                                        ' whatever the machine's regional settings are.
                                        datax = IIf(IsDBNull(dreader(xb)), "null", Convert.ToString(dreader(xb), System.Globalization.CultureInfo.InvariantCulture))
                                    Case Else
                                        ' Every other type is written unquoted, in its default
                                        ' string form.
                                        datax = IIf(IsDBNull(dreader(xb)), "null", dreader(xb))
ignore1:
                                End Select
                            Catch ex As Exception
                                datax = "null"
                            End Try
ignore2:
                            If str2 = "" Then
                                str2 = datax
                            Else
                                str2 = str2 & "," & datax
                            End If
                        Next

                        ' This keeps the form responsive while large tables are read.
                        Application.DoEvents()

                    Loop
                    ' The reader must be closed before the next table's command runs on the same
                    ' connection.
                    dreader.Close()

                    ' This writes the last row, which the one-behind loop leaves unwritten. If the
                    ' table has fewer than 100 rows, or exactly 100, it joins the open batch. With
                    ' 1 row, the INSERT header and the row are both written here.
                    If datax2.Trim <> "" And str2.Trim <> "" Then

                        If mbolbyk Or jumlah >= 100 Then
                            jumlah = 0
                            x.Write("INSERT INTO `" & namatable.Trim & "` (" & datax2 & ") VALUES " & vbCrLf)
                            mbolbyk = False
                        End If

                        jumlah = jumlah + 1
                        x.Write(" (" & str2 & " );" & vbCrLf)
                        x.Write("COMMIT; " & vbCrLf)
                        x.Write("" & vbCrLf)

                    End If
                Catch ex As Exception
                    ' When one table fails, its reader is closed, an error is shown and the export
                    ' goes on to the next table. Whatever lines that table had already written
                    ' stay in the script.
                    If dreader IsNot Nothing AndAlso Not dreader.IsClosed Then dreader.Close()
                    MessageBox.Show("Error code " & namatable & " : " & ex.Message)
                End Try
                Application.DoEvents()
            Next

        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
        End Try
        ' The writer is closed, which flushes the script to disk before 7za reads it. This happens
        ' even when opening the connection failed, so the header-only script still gets archived.
        dbc.Close()

        x.Close()


        Dim zipOk As Boolean = False
        Try
            Dim p1 As New System.Diagnostics.Process
            Dim es As New System.Diagnostics.ProcessStartInfo

            es.FileName = Application.StartupPath + "\7za.exe"
            ' "a" adds the script to the archive. "-p" with no value makes 7za ask for the
            ' password, and that answer comes from the redirected standard input below.
            es.Arguments = "a -p " & Chr(34) & strnamezip & Chr(34) & " " & Chr(34) & strname & Chr(34)
            es.UseShellExecute = False
            es.RedirectStandardInput = True

            p1.StartInfo = es
            p1.Start()
            p1.StandardInput.WriteLine("ARCHIVE_PASSWORD")
            ' Closing standard input ends the answer to the prompt. WaitForExit then blocks until
            ' the archive is complete.
            p1.StandardInput.Close()
            p1.WaitForExit()
            zipOk = (p1.ExitCode = 0)

            ' The plain script is deleted only when 7za exits with 0. On failure it stays in the
            ' startup folder.
            If p1.ExitCode <> 0 Then
                MessageBox.Show("Error Code : 7za " & p1.ExitCode & " " & strname)
            ElseIf File.Exists(strname) Then
                Try
                    File.Delete(strname)
                Catch ex As Exception
                    MessageBox.Show("Error Code : " & ex.Message)
                End Try
            End If

        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
        End Try


        Application.DoEvents()

        ' The success message is shown only when the archive was made. Its wording depends on
        ' which radio button is checked, and if neither is checked no message appears.
        If zipOk And RBtn1.Checked Then
            MessageBox.Show("Backup Berhasil " & strnamezip)
        End If

        If zipOk And RBtn2.Checked Then
            MessageBox.Show("Backup Berhasil & sukses ditransfer ke HO (kecuali diatas ada muncul error)" & strnamezip)
        End If

        ' The button and cursor are restored on every path, because every step above catches its
        ' own exceptions.
        BtnBackup.Enabled = True
        Me.Cursor = Cursors.Default
        '-----------------------END OF SATU DATABASE DI PINDAHKAN -------------------------
    End Sub

End Class
