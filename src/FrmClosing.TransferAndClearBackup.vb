' Exports the tables named in a configuration file into a SQL script of DELETE and batched INSERT
' statements, packs that script into a password-protected zip with 7za.exe, and adds the zip path
' to the comma-separated list in strfilebackup. A second function reads another configuration file
' and empties, on the same database, every listed table whose name starts with "backup". Both
' functions read the same line format, where a line starting with '#' names a table. Both take
' their server, user, password and database from the form-level fields Strsvr, strusr, strpass and
' StrdbMain, and both show errors in message boxes instead of throwing.
Imports System.Data.SqlClient
Imports System.IO
Imports MySql.Data.MySqlClient
Partial Public Class FrmClosing
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strjenis is appended to the archive and script names just before the extension. Each Return
    ''' statement gives True, including after a failed compression, so callers can only learn of
    ''' failures from the messages shown.
    ''' </summary>
    Function PTransferData_all(ByVal strjenis As String) As Boolean
        Dim StrPath As String = "C:\"

        ' The trailing backslash lets file names be appended directly, so "D:\Kirim" becomes
        ' "D:\Kirim\". The corrected text is also written back into the box.
        If Microsoft.VisualBasic.Right(TBoxLokasi.Text.Trim, 1) <> "\" Then
            TBoxLokasi.Text = TBoxLokasi.Text & "\"
        End If
        StrPath = TBoxLokasi.Text
        Me.Cursor = Cursors.WaitCursor

        ' The two columns are only reached by index, 0 for the table name and 1 for its key, so
        ' only their order matters.
        Dim tabel, key As DataColumn
        tabel = New DataColumn
        key = New DataColumn
        tabel.Caption = "tabel"
        key.Caption = "key"

        Dim dtTabel As New DataTable
        dtTabel.Columns.Add(tabel)
        dtTabel.Columns.Add(key)
        Dim strSpath = Application.StartupPath & "\tabel.txt"

        If Not File.Exists(strSpath) Then
            MessageBox.Show("File Konfigurasi Tabel tidak ketemu, Hubungin Bagian IT", "Transfer Dibatalkan")
            Me.Close()
        End If

        Try
            Dim FileReader As StreamReader
            FileReader = New StreamReader(strSpath)
            Dim strloop As String = ""
            Dim strKey As String = ""
            ' The parsing works line by line. "#stok" adds the row (stok, "") unless stok is
            ' already listed, so duplicates keep their first position. A following ">kode" then
            ' sets that row's key to kode. Lines starting with any other character are skipped.
            While FileReader.Peek <> -1
                Dim varstring As String = ""
                varstring = FileReader.ReadLine()
                If varstring.Trim <> "" Then
                    Select Case Microsoft.VisualBasic.Left(varstring, 1)
                        Case "#"
                            strloop = ""
                            strloop = Microsoft.VisualBasic.Right(varstring, varstring.Length - 1)
                            Dim Ada As Boolean = False
                            For Each dr As DataRow In dtTabel.Rows
                                If dr(0) = strloop Then
                                    Ada = True
                                    Exit For
                                End If
                            Next
                            If Not Ada Then
                                Dim drr = dtTabel.NewRow
                                drr(0) = strloop
                                drr(1) = ""
                                dtTabel.Rows.Add(drr)
                            End If
                        Case ">"
                            strKey = ""
                            strKey = Microsoft.VisualBasic.Right(varstring, varstring.Length - 1)
                            For Each dr As DataRow In dtTabel.Rows
                                If dr(0) = strloop Then
                                    dr(1) = strKey
                                    Exit For
                                End If
                            Next

                    End Select
                End If
                Application.DoEvents()
            End While
            FileReader.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code : " & ex.Message)
        End Try


        ' The default name is the location, strgbra, then day and month as two digits and the
        ' four-digit year, then strjenis. For branch JKT, jenis A, day 7 of month 9, this gives
        ' D:\Kirim\JKT0709, then the year, then A.zip. The script gets the same stem with .txt in
        ' the program folder.
        Dim strfilename = StrPath & strgbra.Trim & Format(Now.Day, "00") & Format(Now.Month, "00") & Format(Now.Year) & strjenis & ".zip"
        Dim StrSave As String = Application.StartupPath & "\" & strgbra.Trim & Format(Now.Day, "00") & Format(Now.Month, "00") & Format(Now.Year) & strjenis & ".txt"

        ' The comparisons use lower case, so the database names match in any letter case. For
        ' selvino, StrAllBranch "1" uses the fixed prefix SelviNo and any other value inserts BC
        ' after the branch. For nornemex the default name stays. Any other database gets "_" plus
        ' its first three letters in upper case, so database sales gives JKT_SAL.
        If StrdbMain.ToLower = "selvino" Then
            If StrAllBranch = "1" Then
                strfilename = StrPath & "SelviNo" & Format(Now.Day, "00") & Format(Now.Month, "00") & Format(Now.Year) & strjenis & ".zip"
                StrSave = Application.StartupPath & "\SelviNo" & Format(Now.Day, "00") & Format(Now.Month, "00") & Format(Now.Year) & strjenis & ".txt"
            Else
                strfilename = StrPath & strgbra.Trim & "BC" & Format(Now.Day, "00") & Format(Now.Month, "00") & Format(Now.Year) & strjenis & ".zip"
                StrSave = Application.StartupPath & "\" & strgbra.Trim & "BC" & Format(Now.Day, "00") & Format(Now.Month, "00") & Format(Now.Year) & strjenis & ".txt"
            End If
        ElseIf Not StrdbMain.ToLower = "nornemex" Then
            strfilename = StrPath & strgbra.Trim & "_" & Microsoft.VisualBasic.Left(StrdbMain.ToUpper, 3) & Format(Now.Day, "00") & Format(Now.Month, "00") & Format(Now.Year) & strjenis & ".zip"
            StrSave = Application.StartupPath & "\" & strgbra.Trim & "_" & Microsoft.VisualBasic.Left(StrdbMain.ToUpper, 3) & Format(Now.Day, "00") & Format(Now.Month, "00") & Format(Now.Year) & strjenis & ".txt"
        End If

        ' If the delete fails, only a message is shown; the StreamWriter below still opens the
        ' same path and replaces its content.
        If File.Exists(StrSave) Then
            Try
                File.Delete(StrSave)
            Catch ex As Exception
                MessageBox.Show("Error Code : " & ex.Message)
            End Try
        End If

        Dim ConMysql As New MySqlConnection
        Dim o As NorneMex = New NorneMex
        ConMysql = o.F_con(Strsvr, strusr, strpass, StrdbMain)

        Dim StrWriter As New StreamWriter(StrSave)
        ' The picker only converts each reader value to a Date. A NULL value, or a date outside
        ' the picker's allowed range, throws, and the column is then written as null.
        Dim dtp As DateTimePicker = New DateTimePicker

        Try
            ConMysql.Open()
            Dim kolom As Integer = 0
            Dim hitungGoresan As Integer = 0
            Dim insertinto As String = ""
            Dim nmtbl As String = ""
            Dim isiValues As String
            Dim blnCRLF As Boolean = True
            For Each dr As DataRow In dtTabel.Rows
                nmtbl = dr(0)
                blnCRLF = True
                ' An error in one table is shown and the next table is still exported. Any
                ' DELETE already written for that table stays in the script.
                Dim rdsql As MySqlDataReader = Nothing
                Try
                    Dim StrSql As String = "SELECT * FROM `" & nmtbl.Trim & "`"
                    Dim sqlcmd = New MySqlCommand(StrSql, ConMysql)
                    sqlcmd.CommandTimeout = 100000
                    rdsql = sqlcmd.ExecuteReader()
                    kolom = 0
                    hitungGoresan = 0
                    isiValues = ""
                    insertinto = ""
                    ' With StrAllBranch "1" the target table is emptied completely. Otherwise only
                    ' rows whose `branch` equals strgbra are removed, so the script expects that
                    ' column in every exported table.
                    If StrAllBranch = "1" Then
                        StrWriter.Write("DELETE FROM `" & nmtbl.Trim & "`; " & vbCrLf)
                    Else
                        StrWriter.Write("DELETE FROM `" & nmtbl.Trim & "` WHERE `branch`='" & strgbra & "'; " & vbCrLf)
                    End If
                    StrWriter.Write("COMMIT; " & vbCrLf)
                    ' Rows are written one step behind. Each pass first writes the row built in
                    ' the previous pass, then builds the current one, so the last row is written
                    ' after the loop with a closing ";". A header opens each batch of at most 100
                    ' rows, and the 100th row closes it with ";" and COMMIT. For 250 rows this
                    ' gives batches of 1–100, 101–200 and 201–250.
                    While rdsql.Read
                        If insertinto.Trim <> "" Then
                            If (blnCRLF) Or (hitungGoresan >= 100) Then
                                hitungGoresan = 0
                                StrWriter.Write("INSERT INTO `" & nmtbl.Trim & "` (" & insertinto & ") VALUES " & vbCrLf)
                                blnCRLF = False
                            End If
                            If isiValues.Trim <> "" Then
                                hitungGoresan = hitungGoresan + 1
                                If (hitungGoresan >= 100) Then
                                    StrWriter.Write(" (" & isiValues & " );" & vbCrLf)
                                    StrWriter.Write("COMMIT; " & vbCrLf)
                                    StrWriter.Write("" & vbCrLf)
                                Else
                                    StrWriter.Write(" (" & isiValues & " )," & vbCrLf)
                                End If

                                Application.DoEvents()
                            End If
                        End If

                        ' kolom is reset for each table, so the backtick-quoted column list is
                        ' taken once from that table's first row.
                        If kolom = 0 Then
                            kolom = rdsql.FieldCount
                            insertinto = ""
                            For i As Integer = 0 To kolom - 1
                                If insertinto.Trim = "" Then
                                    insertinto = "`" & rdsql.GetName(i) & "`"
                                Else
                                    insertinto = insertinto & ",`" & rdsql.GetName(i) & "`"
                                End If
                            Next
                        End If

                        isiValues = ""
                        For xx As Integer = 0 To kolom - 1
                            Dim nextIsiS As String = ""
                            Try
                                ' The value is formatted by its .NET field type. A NULL becomes
                                ' unquoted null, and any exception while formatting also gives
                                ' null.
                                Select Case rdsql.GetFieldType(xx).Name
                                    Case "String"
                                        nextIsiS = IIf(IsDBNull(rdsql(xx)), "null", rdsql(xx))
                                        If IsDBNull(rdsql(xx)) Then
                                        Else
                                            ' Backslashes are doubled before the quotes so the
                                            ' stored text survives MySQL's backslash escapes. For
                                            ' example, a\b'c is written as 'a\\b''c'.
                                            nextIsiS = nextIsiS.Replace("\", "\\")
                                            If nextIsiS.Contains("'") Then
                                                ' Single quotes are doubled so each text value
                                                ' stays inside one quoted literal.
                                                nextIsiS = nextIsiS.Replace("'", "''")
                                            End If
                                            nextIsiS = "'" & nextIsiS & "'"
                                        End If
                                    Case "DateTime"

                                        dtp.Value = rdsql(xx)
                                        ' The parts have no zero padding, so 9 o'clock and 5
                                        ' minutes is written as 9:5:0 inside the quoted date.
                                        nextIsiS = "'" & dtp.Value.Year & "-" & dtp.Value.Month & "-" & dtp.Value.Day & " " & dtp.Value.Hour & ":" & dtp.Value.Minute & ":" & dtp.Value.Second & "'"
                                    Case "Decimal", "Double", "Single"
                                        ' The invariant culture keeps "." as the decimal separator
                                        ' whatever the Windows regional settings are.
                                        nextIsiS = IIf(IsDBNull(rdsql(xx)), "null", Convert.ToString(rdsql(xx), System.Globalization.CultureInfo.InvariantCulture))
                                    Case Else
                                        nextIsiS = IIf(IsDBNull(rdsql(xx)), "null", rdsql(xx))
                                End Select

                            Catch ex As Exception
                                nextIsiS = "null"
                            End Try

                            If isiValues = "" Then
                                isiValues = nextIsiS
                            Else
                                isiValues = isiValues & "," & nextIsiS
                            End If
                        Next

                    End While
                    ' The reader is closed before the next table's command runs on the same
                    ' connection, since that connection allows only one open reader.
                    rdsql.Close()

                    ' This writes the held-back last row. An empty table never sets insertinto, so
                    ' it leaves only its DELETE and COMMIT in the script.
                    If (insertinto.Trim <> "") And (isiValues.Trim <> "") Then

                        If (blnCRLF) Or (hitungGoresan >= 100) Then
                            hitungGoresan = 0
                            StrWriter.Write("INSERT INTO `" & nmtbl.Trim & "` (" & insertinto & ") VALUES " & vbCrLf)
                            blnCRLF = False
                        End If
                        hitungGoresan = hitungGoresan + 1
                        StrWriter.Write(" (" & isiValues & " );" & vbCrLf)
                        StrWriter.Write("COMMIT; " & vbCrLf)
                        StrWriter.Write("" & vbCrLf)


                    End If
                Catch x As Exception
                    ' Closing the reader here keeps the connection usable for the tables that
                    ' follow.
                    If rdsql IsNot Nothing AndAlso Not rdsql.IsClosed Then rdsql.Close()
                    MessageBox.Show("Error code " & nmtbl & " : " & x.Message)
                End Try

                Application.DoEvents()
            Next
        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
        End Try
        ' Both are closed even when the loop stopped early, so the script is flushed to disk
        ' before 7za reads it.
        ConMysql.Close()
        StrWriter.Close()

        Try
            Dim myProcess As New System.Diagnostics.Process()
            Dim myProcessStartInfo As New System.Diagnostics.ProcessStartInfo()
            ' 7za.exe is taken from the program folder. Redirecting its input requires
            ' UseShellExecute to be False.
            myProcessStartInfo.FileName = Application.StartupPath & "\7za.exe"
            ' 7-Zip's "a" command adds the script to the archive named first and -p has it read
            ' the password from its input, off its command line. Both paths are quoted so folders
            ' with spaces still parse.
            myProcessStartInfo.Arguments = "a -p " & Chr(34) & strfilename & Chr(34) & " " & Chr(34) & StrSave & Chr(34)
            myProcessStartInfo.UseShellExecute = False
            myProcessStartInfo.RedirectStandardInput = True
            myProcess.StartInfo = myProcessStartInfo
            myProcess.Start()
            ' Closing the input after the single password line keeps 7za from waiting for more.
            ' WaitForExit then makes sure the archive is complete before the exit code is checked.
            myProcess.StandardInput.WriteLine("ARCHIVE_PASSWORD")
            myProcess.StandardInput.Close()
            myProcess.WaitForExit()
            If myProcess.ExitCode <> 0 Then Throw New Exception("7za exit code " & myProcess.ExitCode & " : " & StrSave)

            ' The plain script is removed only after 7za returns zero, so only the archive
            ' remains.
            If File.Exists(StrSave) Then
                Try
                    File.Delete(StrSave)
                Catch ex As Exception
                    MessageBox.Show("Error Code : " & ex.Message)
                End Try
            End If
        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
            ' The archive is not named for transfer; the script stays in the program's folder.
            Me.Cursor = Cursors.Default
            Return True
        End Try

        ' Paths from successive calls accumulate, separated by a comma and a space, such as
        ' "D:\Kirim\a.zip, D:\Kirim\b.zip".
        If strfilebackup <> "" Then
            strfilebackup = strfilebackup & ", " & strfilename
        Else
            strfilebackup = strfilename
        End If

        Me.Cursor = Cursors.Default
        Return True
    End Function
    ''' <summary>
    ''' This works only when tabel1.txt exists; without it the function returns True and changes
    ''' nothing. Every return gives True.
    ''' </summary>
    Function Hapus_Backup() As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim strSpath = Application.StartupPath & "\tabel1.txt"

        If Not File.Exists(strSpath) Then
            Return True
        End If

        ' Clearing the box keeps statements from an earlier run from being executed again.
        RTBoxSql.Text = ""

        Try
            Dim FileReader As StreamReader
            FileReader = New StreamReader(strSpath)
            Dim strloop As String = ""
            Dim strKey As String = ""
            While FileReader.Peek <> -1
                Dim varstring As String = ""
                varstring = FileReader.ReadLine()
                If varstring.Trim <> "" Then
                    Select Case Microsoft.VisualBasic.Left(varstring, 1)
                        Case "#"
                            strloop = ""
                            strloop = Microsoft.VisualBasic.Right(varstring, varstring.Length - 1)
                            ' The prefix check ignores case and surrounding spaces, so
                            ' "#Backup_Stok" yields DELETE FROM `Backup_Stok` while "#stok" is
                            ' skipped. Lines starting with ">" are ignored here.
                            If Microsoft.VisualBasic.Left(strloop.ToLower.Trim, 6) = "backup" Then
                                RTBoxSql.Text = RTBoxSql.Text & "DELETE FROM `" & strloop.Trim & "`; " & vbCrLf & " COMMIT; " & vbCrLf
                            End If
                    End Select
                End If

            End While
            FileReader.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code : " & ex.Message)
        End Try

        ' No matching table means no connection is opened.
        If RTBoxSql.Text.Trim <> "" Then
            Dim ConMysql As New MySqlConnection
            Dim o As NorneMex = New NorneMex
            ConMysql = o.F_con(Strsvr, strusr, strpass, StrdbMain)
            Try
                ConMysql.Open()
                Dim sqlcmd = New MySqlCommand(RTBoxSql.Text, ConMysql)
                ' All collected DELETE and COMMIT statements run as one multi-statement command.
                ' An error stops the remaining statements, and only a message is shown.
                sqlcmd.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show("Error Code : " & ex.Message)
            End Try
            ConMysql.Close()
        End If


        Me.Cursor = Cursors.Default
        Return True
    End Function

End Class
