' Two button handlers load files into MySQL tables, and six grid handlers set up grid layouts. The
' first handler runs the bundled 7za.exe on a chosen zip and reads the pipe-delimited text file it
' extracts into DtTxt. It merges rows that share the same values in positions 2 and 3, then
' replaces that date's rows in `saldo_awal_rs` for the branch, in 500-row inserts inside one
' transaction. The second reads an .xls sheet into DtServer, normalizes each RS number to a
' leading zero and replaces the branch's `master_server` rows. Both handlers use the form-level
' connection settings (Strsvr, strusr, strpass, StrdbMain), the branch and group values and the
' shared myCommand.
Imports MySql.Data.MySqlClient
Imports LumenWorks.Framework.IO.Csv
Imports System.IO
Imports System.Data.OleDb
Partial Public Class FrmSalesJP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns "" for Nothing or DBNull, and otherwise the value's string escaped by MySqlHelper,
    ''' so both handlers can place it between single quotes in the SQL they build by concatenation.
    ''' </summary>
    Private Function SqlEscape(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return MySqlHelper.EscapeString(value.ToString)
    End Function

    ''' <summary>
    ''' Runs in three stages: extract and locate the text file, parse and merge its records into
    ''' DtTxt, then write DtTxt to the database. Each early failure resets the cursor and leaves the
    ''' handler.
    ''' </summary>
    Private Sub BtnExell_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnExell.Click
        OpenFileDialog1.Filter = "File Zip (*.zip) | *.zip"

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK = True Then
            ' Clearing first keeps rows from an earlier import out of both the merge lookup and
            ' the insert.
            DtTxt.Rows.Clear()
            Me.Cursor = Cursors.WaitCursor
            Dim pathfile As String = OpenFileDialog1.FileName
            Dim strpath As String() = pathfile.Split("\")
            Dim BaseFilename As String = ""
            Dim UnzipPath As String = Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) + "\NorneMex"
            Try
                ' A file name shorter than three characters gives Strings.Left a negative length,
                ' which throws and lands in the catch below.
                BaseFilename = strpath(strpath.Count - 1)
                ' The text file is expected to have the archive's name with "zip" swapped for
                ' "txt". For example, "sales.zip" is read from "%AppData%\NorneMex\sales.txt".
                BaseFilename = UnzipPath + "\" + Strings.Left(BaseFilename, BaseFilename.Length - 3) + "txt"
            Catch ex As Exception
                MessageBox.Show("Update Gagal File tidak ketemu")
                Me.Cursor = Cursors.Default
                Exit Sub
            End Try

            Try
                Dim UnzipProses As New Process
                Dim StrUnzipProses As New ProcessStartInfo
                StrUnzipProses.FileName = Application.StartupPath + "\7za.exe"
                ' With the 7-Zip switches, "e" extracts without folder structure into the -o
                ' folder, and -aoa overwrites existing files without prompting. A nested text file
                ' therefore lands directly in the folder where the next step looks.
                StrUnzipProses.Arguments = "e " + """" + OpenFileDialog1.FileName + """" + "  -o" + """" + UnzipPath + """" + " -aoa"
                UnzipProses.StartInfo = StrUnzipProses
                UnzipProses.Start()
                ' This blocks the UI thread until extraction ends. The exit code is not read, so
                ' success is judged only by the file check that follows.
                UnzipProses.WaitForExit()
            Catch ex As Exception
                MessageBox.Show("Error code " + ex.Message)
                Me.Cursor = Cursors.Default
                Exit Sub
            End Try
            If Not File.Exists(BaseFilename) Then
                MessageBox.Show("Update Gagal File tidak ketemu")
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' Lets the form repaint after the blocking wait before the parse starts.
            Application.DoEvents()
            Me.Cursor = Cursors.WaitCursor


            ' The False argument means no header row, so the first line is parsed as data. The
            ' delimiter is '|' and the buffer size is 14000.
            Dim csv As New CsvReader(New StreamReader(BaseFilename), False, "|", 14000)
            Try
            Dim total As Integer
            ' The field count comes from the first record and is used for every record. In a
            ' shorter record, csv(i) throws and the catch below turns that field into "".
            total = csv.FieldCount

            Dim adaDtl As Boolean = False
            While csv.ReadNextRecord()
                Dim dr As DataRow
                Dim strtempDt As String = ""
                dr = DtTxt.NewRow
                For i = 0 To total - 1
                    Try
                        strtempDt = csv(i).Trim
                    Catch ex As Exception
                        strtempDt = ""

                    End Try
                    ' Only fields 0, 5, 6, 9 and 11 are kept. They go to row positions 0 and 1, 5,
                    ' 2, 3 and 4; all other fields are ignored.
                    Select Case i
                        Case 0 'date
                            Try
                                ' The date part is shifted one day forward and stored as
                                ' yyyy-MM-dd. The time part loses its colons, so 13:45:10 becomes
                                ' 134510.
                                Dim strtemp As String() = strtempDt.Split(" ")
                                Dim dt As Date = Date.Parse(strtemp(0))
                                dt = dt.AddDays(1)
                                dr(0) = dt.ToString("yyyy-MM-dd")
                                dr(1) = strtemp(1).Replace(":", "")

                            Catch ex As Exception
                                ' If the first field does not parse, the rest of the record is
                                ' skipped. If position 2 is then empty, the check below drops the
                                ' row.
                                Exit For
                            End Try
                        Case 5
                            dr(5) = strtempDt
                        Case 6
                            dr(2) = strtempDt
                        Case 9
                            dr(3) = 0
                            Try
                                If IsNumeric(strtempDt) Then
                                    ' "/" divides as floating point, so 2500 gives 2.5 before it
                                    ' is stored. IsNumeric accepts "12.5", but Integer.Parse
                                    ' throws on it, and the empty catch keeps the 0.
                                    dr(3) = Integer.Parse(strtempDt) / 1000
                                End If
                            Catch ex As Exception

                            End Try

                        Case 11
                            dr(4) = 0
                            Try
                                If IsNumeric(strtempDt) Then
                                    dr(4) = Integer.Parse(strtempDt)
                                End If
                            Catch ex As Exception

                            End Try
                    End Select
                Next
                adaDtl = False
                ' A row is only kept when position 2 is non-blank.
                If dr(2).ToString.Trim <> "" Then

                    ' Looks up an earlier row with the same position 2 and 3 values; quotes in the
                    ' text are doubled for the filter. Only the first match is examined, because
                    ' the loop exits after one pass.
                    Dim drDt As DataRow() = DtTxt.Select("rs='" & dr(2).ToString.Replace("'", "''") & "' and nom=" & dr(3), "rs,nom")
                    Dim kk As Integer = 0
                    While kk < drDt.Length
                        Dim dr2 As DataRow = drDt(kk)
                        ' When the new record's time is later, the kept row takes that time and
                        ' the new position 4 value, and its other columns stay from the first
                        ' record. For example, kept 090000 and new 134510 leave 134510 in the kept
                        ' row. The new row is never added.
                        If dr(1) > dr2(1) Then
                            dr2(1) = dr(1)
                            dr2(4) = dr(4)
                        End If
                        adaDtl = True
                        Exit While
                    End While
                    If Not adaDtl Then
                        DtTxt.Rows.Add(dr)
                    End If
                End If
            End While
            Finally
                csv.Dispose()
            End Try

            Try
                ' The extracted file is removed after parsing; any failure to delete it is
                ' ignored.
                If File.Exists(BaseFilename) = True Then
                    File.Delete(BaseFilename)
                End If
            Catch ex As Exception

            End Try

            Dim gagal As Boolean = False
            If DtTxt.Rows.Count > 0 Then
                Dim rch As New RichTextBox
                Dim strdate As String = ""
                Dim jumdata As Integer = 0
                mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
                Dim trans As MySqlTransaction = Nothing
                Try
                    mycn.Open()
                    trans = mycn.BeginTransaction()
                    rch.Text = ""
                    For Each dr As DataRow In DtTxt.Rows
                        ' Only the first row's date is used for the delete. All rows for this
                        ' branch on that date are removed, in the same transaction as the inserts
                        ' that follow.
                        If strdate = "" Then
                            strdate = dr(0)
                            rch.Text = "DELETE FROM `saldo_awal_rs` WHERE branch='" + SqlEscape(strgbra) + "' and tgl='" + SqlEscape(strdate) + "'"

                            myCommand = New MySqlCommand(rch.Text, mycn, trans)
                            myCommand.ExecuteNonQuery()
                            rch.Text = ""
                        End If
                        If rch.Text = "" Then
                            ' Columns 3 and 4 go in unquoted as numbers, and the rest are escaped
                            ' strings. The first tuple starts with VALUES, and later ones start
                            ' with a comma.
                            rch.AppendText(" VALUES('" & SqlEscape(strusr) & "','" & SqlEscape(strgrp) & "','" & SqlEscape(strgbra) & "','" & SqlEscape(dr(0)) & "','" & SqlEscape(dr(1)) & "','" & SqlEscape(dr(2)) & "'," & dr(3) & "," & dr(4) & ",'" & SqlEscape(dr(5)) & "')")
                        Else
                            rch.AppendText(" ,('" & SqlEscape(strusr) & "','" & SqlEscape(strgrp) & "','" & SqlEscape(strgbra) & "','" & SqlEscape(dr(0)) & "','" & SqlEscape(dr(1)) & "','" & SqlEscape(dr(2)) & "'," & dr(3) & "," & dr(4) & ",'" & SqlEscape(dr(5)) & "')")
                        End If
                        jumdata = jumdata + 1
                        ' Every 500 tuples, the INSERT prefix is added and the statement is run.
                        ' For example, 1234 rows give two 500-row statements here and a 234-row
                        ' one after the loop.
                        If jumdata = 500 Then
                            rch.Text = "INSERT INTO `saldo_awal_rs`(`user_edit`,`grpe`,`branch`,`tgl`,`jam`,`rs`,`product`,`bbq`,`sd_name`) " + rch.Text + "; "
                            Try
                                myCommand = New MySqlCommand(rch.Text, mycn, trans)
                                myCommand.ExecuteNonQuery()
                            Catch ex As Exception
                                ' Rethrowing sends the error to the outer catch, which rolls back
                                ' the delete and every earlier batch.
                                Throw
                            End Try
                            jumdata = 0
                            rch.Text = ""
                        End If
                    Next
                    If rch.Text.Trim <> "" Then
                        rch.Text = "INSERT INTO `saldo_awal_rs`(`user_edit`,`grpe`,`branch`,`tgl`,`jam`,`rs`,`product`,`bbq`,`sd_name`) " + rch.Text + "; "
                        Try
                            myCommand = New MySqlCommand(rch.Text, mycn, trans)
                            myCommand.ExecuteNonQuery()
                        Catch ex As Exception
                            Throw
                        End Try
                    End If
                    trans.Commit()
                Catch ex As Exception
                    ' Setting gagal suppresses the success message, so only the error message
                    ' shows.
                    gagal = True
                    MessageBox.Show("Error Code " + ex.Message)
                    Try
                        If trans IsNot Nothing Then trans.Rollback()
                    Catch
                    End Try
                End Try
                ' Runs on both the commit and rollback paths.
                mycn.Close()

            End If

            If Not gagal Then MessageBox.Show("Data telah disimpan")
            Me.Cursor = Cursors.Default

        End If
    End Sub

    ''' <summary>
    ''' Reads the RS and SD Bayangan columns of Sheet1 from an .xls file into DtServer, keeps the
    ''' first row for each RS, then swaps the branch's server rows for them.
    ''' </summary>
    Private Sub BtnExcell1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnExcell1.Click
        OpenFileDialog1.Filter = "File Zip (*.xls) | *.xls"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK = True Then
            DtServer.Rows.Clear()
            Dim myconn As New OleDb.OleDbConnection
            ' The Jet 4.0 provider with Excel 8.0 reads the legacy .xls format, and it treats the
            ' first sheet row as column headers by default.
            myconn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + OpenFileDialog1.FileName + ";Extended Properties=""Excel 8.0;"""
            Dim jumdata As Integer = 0
            Try
                myconn.Open()
                Dim strscript As String = "SELECT `RS`,`SD Bayangan` FROM [Sheet1$]"
                Dim mycmd As New OleDbCommand(strscript, myconn)
                mycmd.CommandTimeout = 10000
                Dim mydtr As OleDbDataReader = mycmd.ExecuteReader
                While mydtr.Read
                    Dim strrs As String = IIf(IsDBNull(mydtr("rs")) = True, "", mydtr("rs"))
                    ' A non-blank RS not starting with 0 gets a leading 0. When it starts with 62,
                    ' those two digits are replaced, so 628123 and 8123 both become 08123.
                    If Not (strrs.Trim = "" Or Strings.Left(strrs, 1) = "0") Then
                        If Strings.Left(strrs, 2) = "62" Then
                            strrs = "0" + Mid(strrs, 3, strrs.Length - 2)
                        Else
                            strrs = "0" + strrs
                        End If
                    End If
                    Dim adaDtl As Boolean = False
                    If strrs <> "" Then

                        ' Quotes are doubled for the filter. Any existing match marks the sheet
                        ' row as a duplicate, so the first occurrence of each RS wins.
                        Dim drDt As DataRow() = DtServer.Select("rs='" + strrs.Trim.Replace("'", "''") + "'", "rs")
                        Dim kk As Integer = 0
                        While kk < drDt.Length
                            Dim dr As DataRow = drDt(kk)
                            adaDtl = True
                            Exit While
                        End While
                    End If
                    ' A blank RS skips the lookup, so every blank-RS row is added.
                    If Not adaDtl Then
                        Try
                            jumdata = jumdata + 1
                            Dim dr As DataRow = DtServer.NewRow
                            dr(0) = strrs.Trim
                            ' Row errors are swallowed, so a sheet row that cannot be stored is
                            ' skipped without notice.
                            dr(1) = IIf(IsDBNull(mydtr("SD Bayangan")) = True, "", mydtr("SD Bayangan")).trim
                            DtServer.Rows.Add(dr)
                        Catch ex As Exception

                        End Try
                    End If
                End While
                mydtr.Close()

            Catch ex As Exception
                ' After a read error, the rows already in DtServer are still written below.
                MessageBox.Show("Error Code " + ex.Message)
            End Try
            myconn.Close()
            ' All rows become one multi-row INSERT, with no 500-row batching as in the first
            ' handler.
            If DtServer.Rows.Count > 0 Then
                Dim rch As New RichTextBox
                Dim strdate As String = ""
                Dim jumdet As Integer = 0


                Dim mycn1 As New MySqlConnection
                mycn1 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
                Try
                    mycn1.Open()
                    rch.Text = ""
                    For Each dr As DataRow In DtServer.Rows
                        If rch.Text = "" Then
                            rch.AppendText(" VALUES('" & SqlEscape(strusr) & "','" & SqlEscape(strgrp) & "','" & SqlEscape(strgbra) & "','" & SqlEscape(dr(0)) & "','" & SqlEscape(dr(1)) & "')")
                        Else
                            rch.AppendText(" ,('" & SqlEscape(strusr) & "','" & SqlEscape(strgrp) & "','" & SqlEscape(strgbra) & "','" & SqlEscape(dr(0)) & "','" & SqlEscape(dr(1)) & "')")
                        End If

                    Next
                    If rch.Text.Trim <> "" Then
                        ' The delete and the insert go as one command. All server rows of this
                        ' branch are replaced by the sheet's rows in one transaction, with no
                        ' batching.
                        rch.Text = "DELETE FROM `master_server` WHERE branch='" + SqlEscape(strgbra) + "'; INSERT INTO `master_server`(`user_edit`,`grpe`,`branch`,`rs`,`sd_bayangan`) " + rch.Text + "; "
                        Dim trans As MySqlTransaction = mycn1.BeginTransaction()
                        Try
                            myCommand = New MySqlCommand(rch.Text, mycn1, trans)
                            myCommand.ExecuteNonQuery()
                            trans.Commit()
                            MessageBox.Show("Data telah disimpan")
                        Catch ex As Exception
                            MessageBox.Show("Error Code " + ex.Message)
                            ' The rollback restores the branch's previous rows, because the delete
                            ' ran in the same failed command.
                            trans.Rollback()
                        End Try
                    End If
                Catch ex As Exception
                    MessageBox.Show("Error Code " + ex.Message)
                End Try
                mycn1.Close()

            End If
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' This handler and the five after it let users run multi-cell operations on any cells of their
    ''' grid.
    ''' </summary>
    Private Sub Grd1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd1.InitializeLayout
        e.Layout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.All
    End Sub

    Private Sub Grd2_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd2.InitializeLayout
        e.Layout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.All
    End Sub

    Private Sub Grd3_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd3.InitializeLayout
        e.Layout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.All
    End Sub

    Private Sub Grd4_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd4.InitializeLayout
        e.Layout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.All
    End Sub

    Private Sub Grd5_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd5.InitializeLayout
        e.Layout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.All
    End Sub

    Private Sub Grd6_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd6.InitializeLayout
        e.Layout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.All
    End Sub

End Class
