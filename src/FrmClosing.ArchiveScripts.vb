' Exports a MySQL database to three SQL script files, replays such scripts against the server, and
' runs one stored procedure for a period. FTransferTable writes a script that drops and re-creates
' the target database, then adds every table and procedure definition. FTransferData writes
' batched INSERT rows, and FTransferTriggers writes CREATE TRIGGER statements; both only USE the
' target database, so they rely on the table script being replayed first. PUpdate_koreksi reads
' any of these scripts line by line and sends gathered batches, using the commit and END; lines
' the exporters write as batch boundaries. All methods share the form-level server, user, password
' and StrdbMain settings.
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports System.Text
Imports System.IO
Imports System.Data
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmClosing
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds strlokasi &amp; strdtbsnm &amp; "_table.sql" holding the structure of StrdbMain
    ''' re-targeted at a database named strdtbsnm. Procedure names come from the mysql schema and
    ''' table names from SHOW TABLES; each list is de-duplicated in a DataTable before its
    ''' definitions are fetched. The result is True on every path, and errors appear only as message
    ''' boxes.
    ''' </summary>
    Public Function FTransferTable(ByVal strlokasi As String, ByVal strdtbsnm As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim bexist As Boolean
        Dim DT As System.data.DataTable = New DataTable
        Dim colA As DataColumn, colB As DataColumn, colC As DataColumn, colD As DataColumn
        Dim Row As DataRow
        Dim DT_sp As System.data.DataTable = New DataTable
        Dim objDB As NorneMex
        Dim strpath, strflname, strflname1 As String
        Dim MyCon As MySqlConnection, MyCmd As MySqlCommand, MyRd As MySqlDataReader
        Dim sw As StreamWriter
        Dim strapp As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\NorneMex\"

        strflname = ""
        colA = New DataColumn()
        colB = New DataColumn()
        colC = New DataColumn()
        colD = New DataColumn()
        colA.Caption = "tabel" : colB.Caption = "spname"
        DT.Columns.Add(colA) : DT_sp.Columns.Add(colB)

        ' Plain concatenation, so strlokasi must end with a path separator: "C:\bk\" and "shop"
        ' give "C:\bk\shop_table.sql".
        strflname = strlokasi & strdtbsnm & "_table.sql"

        If Not IO.File.Exists(strflname) Then
            Try
                System.IO.File.Delete(strflname)
            Catch ex As Exception
                MessageBox.Show("Error Code : " & ex.Message)
            End Try
        End If

        MyCon = New MySqlConnection
        objDB = New NorneMex
        ' The StreamWriter constructor that takes a path creates the file or overwrites an
        ' existing one.
        sw = New StreamWriter(strflname)

        ' The first connection opens the mysql system schema because the procedure list is read
        ' from its proc table.
        MyCon = objDB.F_con(Strsvr, strusr, strpass, "mysql")
        Try
            MyCon.Open()
            Dim SQL1 As String
            ' Only rows of type PROCEDURE are taken, so stored functions are not exported; the
            ' schema name is compared in lower case.
            SQL1 = "select `name` from `proc` where db=@db and `type`='PROCEDURE'"

            MyCmd = New MySqlCommand(SQL1, MyCon)
            MyCmd.Parameters.AddWithValue("@db", StrdbMain.ToLower)
            MyRd = MyCmd.ExecuteReader()
            Do While MyRd.Read()
                Dim strsp As String = MyRd.Item(0)
                bexist = False
                ' Linear scan keeps DT_sp free of duplicate names before the row is added.
                For Each row1 As DataRow In DT_sp.Rows
                    If row1.Item(0) = strsp Then
                        bexist = True
                        Exit For
                    End If
                Next
                If Not bexist Then
                    Dim Row1 As DataRow
                    Row1 = DT_sp.NewRow
                    Row1(0) = strsp
                    DT_sp.Rows.Add(Row1)
                End If

                Application.DoEvents()
            Loop

            MyRd.Close()

        Catch ex As Exception
            ' A failure here only empties the procedure list; the table export below still runs.
            MessageBox.Show("Error Code : " & ex.Message)
        End Try
        MyCon.Close()

        ' Reconnects to the source database itself, where SHOW TABLES and SHOW CREATE resolve
        ' unqualified names.
        MyCon = objDB.F_con(Strsvr, strusr, strpass, StrdbMain)

        Try
            MyCon.Open()

            Dim cb As String
            Dim dtp As New DateTimePicker
            Dim intx, intj As Integer, spCancel, strbk, strbrg, newstckbrg As String
            Dim strcab, strvcr, strkrc, strnktl, strsql, strnm, strtb, strval1 As String
            Dim Line_str As String
            Dim SQL1 As String

            SQL1 = "show tables"
            MyCmd = New MySqlCommand(SQL1, MyCon)
            MyRd = MyCmd.ExecuteReader()
            Do While MyRd.Read()

                strtb = MyRd.Item(0)
                bexist = False
                For Each row1 As DataRow In DT.Rows
                    If row1.Item(0) = strtb Then
                        bexist = True
                        Exit For
                    End If
                Next
                If Not bexist Then
                    Dim Row1 As DataRow
                    Row1 = DT.NewRow
                    Row1(0) = strtb
                    DT.Rows.Add(Row1)
                End If
            Loop
            MyRd.Close()
            intx = 0
            intj = 0
            strcab = "" : strtb = "" : strvcr = "" : strkrc = "" : strnktl = "" : newstckbrg = ""

            ' Replaying this script erases anything already stored under strdtbsnm before
            ' recreating it.
            sw.Write("DROP DATABASE IF EXISTS `" & strdtbsnm.Trim & "`;" & vbCrLf & " commit;" & vbCrLf)

            sw.Write("CREATE DATABASE `" & strdtbsnm.Trim & "`;" & vbCrLf & " commit;" & vbCrLf)
            sw.Write(vbCrLf)

            sw.Write("USE `" & strdtbsnm & "`;" & vbCrLf)
            sw.Write(vbCrLf)

            For Each row1 As DataRow In DT.Rows()
                strtb = row1(0)
                Dim bok As Boolean = False

                SQL1 = "SHOW CREATE TABLE `" & strtb.Trim & "`"

                MyCmd = New MySqlCommand(SQL1, MyCon)
                MyRd = MyCmd.ExecuteReader()
                Do While MyRd.Read()
                    ' Column 1 of SHOW CREATE TABLE is the definition text; column 0 is the object
                    ' name.
                    strsql = "" & IIf(IsDBNull(MyRd.GetString(1)) = True, "", MyRd.GetString(1))
                    sw.Write(strsql & ";" & vbCrLf)
                    sw.Write(vbCrLf)
                    bok = True
                Loop
                MyRd.Close()
                ' A commit line is written only when a definition came back, and PUpdate_koreksi
                ' sends each CREATE as its own batch when it reaches that line.
                If bok Then
                    sw.Write("commit;" & vbCrLf)
                    sw.Write(vbCrLf)
                End If
                Application.DoEvents()


            Next
            sw.Write(vbCrLf)

            For Each row1 As DataRow In DT_sp.Rows()
                strtb = row1(0)


                ' Procedures get no commit line: the definition ends with END, and the appended
                ' semicolon makes an END; line, which is where PUpdate_koreksi sends the whole
                ' body.
                SQL1 = "SHOW CREATE PROCEDURE `" & strtb & "`"

                MyCmd = New MySqlCommand(SQL1, MyCon)
                MyRd = MyCmd.ExecuteReader()
                Do While MyRd.Read()
                    ' Column 2 of SHOW CREATE PROCEDURE holds the CREATE PROCEDURE text.
                    strsql = "" & IIf(IsDBNull(MyRd.GetString(2)) = True, "", MyRd.GetString(2))
                    sw.Write(strsql & ";" & vbCrLf)
                    sw.Write(vbCrLf)
                Loop
                MyRd.Close()
                Application.DoEvents()
            Next
            sw.Write(vbCrLf)

        Catch ex As Exception
            ' Any failure stops the remaining export; the file is still closed below and keeps
            ' what was already written.
            MessageBox.Show("error code " & ex.Message)
        End Try
        MyCon.Close()
        sw.Close()
        sw.Dispose()

        Me.Cursor = Cursors.Default

        Return True

    End Function

    ''' <summary>
    ''' Writes strlokasi &amp; strdtbsnm &amp; "_data.sql" with every row of every StrdbMain table
    ''' as multi-row INSERT statements of at most 100 rows each. Each row is held back one iteration
    ''' so the writer knows whether it ends with a comma or closes its statement.
    ''' </summary>
    Public Function FTransferData(ByVal strlokasi As String, ByVal strdtbsnm As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim bexist As Boolean
        Dim DT As System.data.DataTable = New DataTable
        Dim colA As DataColumn
        Dim Row As DataRow
        Dim objDB As NorneMex
        Dim strpath, strflname, strflname1 As String
        Dim MyCon As MySqlConnection, MyCmd As MySqlCommand, MyRd As MySqlDataReader
        Dim sw, sw2, sw3 As StreamWriter
        Dim strapp As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\NorneMex\"

        colA = New DataColumn()
        colA.Caption = "tabel"
        DT.Columns.Add(colA)
        strflname = strlokasi & strdtbsnm & "_data.sql"

        If Not IO.File.Exists(strflname) Then
            Try
                System.IO.File.Delete(strflname)
            Catch ex As Exception
                MessageBox.Show("Error Code : " & ex.Message)
            End Try
        End If
        MyCon = New MySqlConnection
        objDB = New NorneMex
        MyCon = objDB.F_con(Strsvr, strusr, strpass, StrdbMain)

        sw = New StreamWriter(strflname)

        Try
            MyCon.Open()

            Dim cb As String
            Dim Dti As New DateTimePicker
            Dim intx, intj As Integer, spCancel, strbk, strbrg, newstckbrg As String
            Dim strcab, strvcr, strkrc, strnktl, strsql, strnm, strtb As String
            Dim strval1, lstsql As String
            Dim Line_str As String
            Dim SQL1 As String
            SQL1 = "show tables"
            MyCmd = New MySqlCommand(SQL1, MyCon)
            MyRd = MyCmd.ExecuteReader()
            Do While MyRd.Read()

                strtb = MyRd.Item(0)
                bexist = False
                For Each row1 As DataRow In DT.Rows
                    If row1.Item(0) = strtb Then
                        bexist = True
                        Exit For
                    End If
                Next
                If Not bexist Then
                    Dim Row1 As DataRow
                    Row1 = DT.NewRow
                    Row1(0) = strtb
                    DT.Rows.Add(Row1)
                End If
            Loop
            MyRd.Close()
            intx = 0
            intj = 0
            strcab = "" : strtb = "" : strvcr = "" : strkrc = "" : strnktl = "" : newstckbrg = ""
            lstsql = ""

            sw.Write("USE `" & strdtbsnm.Trim & "`;" & vbCrLf)
            sw.Write(vbCrLf)

            lstsql = ""
            ' True until the INSERT header for the current table has been written; reset for each
            ' table.
            Dim fnotcolllair As Boolean = True

            Dim formatp As String

            For Each row1 As DataRow In DT.Rows()
                strtb = row1(0)
                fnotcolllair = True
                SQL1 = "SELECT * FROM `" & strtb.Trim & "`"

                MyCmd = New MySqlCommand(SQL1, MyCon)
                MyRd = MyCmd.ExecuteReader()
                intx = 0
                intj = 0
                strval1 = ""
                lstsql = ""
                Dim snama As String
                Do While MyRd.Read()

                    ' Writes the row built in the previous iteration. Trace for three rows: the
                    ' first pass only builds row 1; the second writes the header and "(row1 ),";
                    ' the third writes "(row2 ),"; row 3 is flushed after the loop with ");".
                    If lstsql.Length > 0 Then
                        ' A new header starts each table and follows every 100th row, so when a
                        ' statement is closed the next held row opens a fresh INSERT with intj
                        ' back at 0.
                        If fnotcolllair Or intj >= 100 Then
                            intj = 0
                            sw.Write("INSERT INTO `" & strtb.Trim & "` (" & lstsql & ") VALUES " & vbCrLf)
                            fnotcolllair = False
                        End If

                        If strval1.Trim <> "" Then
                            intj = intj + 1
                            ' The 100th row of a statement ends it with ");" and a commit line,
                            ' giving PUpdate_koreksi a batch boundary.
                            If intj >= 100 Then
                                sw.Write(" (" & strval1 & " );" & vbCrLf & " commit;" & vbCrLf)
                                sw.Write(vbCrLf)
                            Else
                                sw.Write(" (" & strval1 & " )," & vbCrLf)
                            End If


                        End If

                    End If
                    ' The column list is built once per table from the reader metadata, e.g.
                    ' "`id`,`name`", and reused in every header.
                    If intx = 0 Then
                        intx = MyRd.FieldCount
                        lstsql = ""
                        For i = 0 To intx - 1

                            If lstsql.Length = 0 Then
                                lstsql = "`" & MyRd.GetName(i) & "`"
                            Else
                                lstsql = lstsql & ",`" & MyRd.GetName(i) & "`"
                            End If
                        Next
                    End If

                    Dim strdta As String = ""
                    strval1 = ""
                    Dim sfild As String
                    For i = 0 To intx - 1

                        strdta = ""
                        Try
                            ' Formatting is chosen by the CLR type name the reader reports for the
                            ' column.
                            Dim ftype As String = MyRd.GetFieldType(i).Name
                            Select Case ftype
                                Case "String"
                                    ' A NULL string becomes the bare word null and jumps past the
                                    ' quoting below.
                                    strdta = IIf(IsDBNull(MyRd.Item(i)) = True, "null", MyRd.Item(i))
                                    If IsDBNull(MyRd.Item(i)) = True Then
                                        GoTo StartDefault
                                    End If
                                    ' Single quotes are doubled, so the stored text stays as in the
                                    ' source.
                                    If strdta.Contains("'") Then
                                        strdta = strdta.Replace("'", "''")
                                    End If
                                    ' Backslashes are escaped after the quote doubling, and NUL,
                                    ' CR and LF become \0, \r and \n, so each value stays on its
                                    ' row's single line; O'Neil\ becomes 'O''Neil\\'.
                                    strdta = strdta.Replace("\", "\\").Replace(vbNullChar, "\0").Replace(vbCr, "\r").Replace(vbLf, "\n")

                                    strdta = "'" & strdta & "'"

                                Case "DateTime"
                                    ' DBNull, or any value DateTimePicker rejects (it accepts only
                                    ' years 1753 to 9998), throws and is written as null by the
                                    ' catch below.
                                    Dti.Value = MyRd.Item(i)
                                    ' Parts are not zero-padded and fractional seconds are
                                    ' dropped; month 3, day 5 gives "-3-5".
                                    strdta = "'" & Dti.Value.Year & "-" & Dti.Value.Month & "-" & Dti.Value.Day & " " & Dti.Value.Hour & ":" & Dti.Value.Minute & ":" & Dti.Value.Second & "'"

                                Case "Decimal", "Double", "Single"
                                    ' Invariant culture keeps the decimal point a dot whatever the
                                    ' Windows locale, so 1234.5 never becomes "1234,5", which
                                    ' would split into two values.
                                    strdta = "" & IIf(IsDBNull(MyRd.Item(i)) = True, "null", Convert.ToString(MyRd.Item(i), System.Globalization.CultureInfo.InvariantCulture))
                                    GoTo StartDefault
                                Case "TimeSpan"
                                    ' Times are quoted text from TimeSpan.ToString, e.g.
                                    ' '08:30:00'.
                                    strdta = "" & IIf(IsDBNull(MyRd.Item(i)) = True, "null", "'" & MyRd.Item(i).ToString & "'")
                                    GoTo StartDefault
                                Case Else
                                    ' Every other type is written unquoted through Visual Basic's
                                    ' implicit string conversion.
                                    strdta = "" & IIf(IsDBNull(MyRd.Item(i)) = True, "null", MyRd.Item(i))
                                    GoTo StartDefault
                            End Select
                        Catch ex As Exception
                            ' Any conversion failure writes null for that column rather than
                            ' stopping the export.
                            strdta = "null"
                        End Try
' Values are comma-joined in reader column order, matching lstsql.
StartDefault:
                        If strval1 = "" Then

                            strval1 = strdta
                        Else
                            strval1 = strval1 & "," & strdta
                        End If
                    Next
                    If lstsql.Trim <> "" Then
                        If intj < 100 Then
                        End If
                    End If

                    Application.DoEvents()
                Loop
                MyRd.Close()

                ' Flushes the held-back last row; an empty table leaves both strings empty and
                ' writes no INSERT at all.
                If lstsql.Length > 0 And strval1.Length > 0 Then
                    If fnotcolllair Or intj >= 100 Then
                        intj = 0
                        sw.Write("INSERT INTO `" & strtb.Trim & "` (" & lstsql & ") VALUES " & vbCrLf)
                        fnotcolllair = False
                    End If
                    intj = intj + 1
                    sw.Write(" (" & strval1 & " );" & vbCrLf & " commit;" & vbCrLf)

                    sw.Write(vbCrLf)
                End If

                Application.DoEvents()
            Next


        Catch ex As Exception
            ' A failure stops the export of all remaining tables.
            MessageBox.Show("Error Code : " & ex.Message)
        End Try
        MyCon.Close()
        sw.Close()
        sw.Dispose()

        Me.Cursor = Cursors.Default

        Return True

    End Function

    ''' <summary>
    ''' Writes strlokasi &amp; strdtbsnm &amp; "_triggers.sql" with one CREATE TRIGGER per trigger
    ''' of StrdbMain, preceded only by a USE line.
    ''' </summary>
    Public Function FTransferTriggers(ByVal strlokasi As String, ByVal strdtbsnm As String) As Boolean
        Dim objDB As NorneMex
        Dim strpath, strflname, strflname1 As String
        Dim MyCon As MySqlConnection, MyCmd As MySqlCommand, MyRd As MySqlDataReader
        Dim sw, sw2, sw3 As StreamWriter
        Dim strapp As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\NorneMex\"

        strflname = strlokasi & strdtbsnm & "_triggers.sql"

        If Not IO.File.Exists(strflname) Then
            Try
                System.IO.File.Delete(strflname)
            Catch ex As Exception
                MessageBox.Show("Error Code : " & ex.Message)
            End Try
        End If
        MyCon = New MySqlConnection
        objDB = New NorneMex
        MyCon = objDB.F_con(Strsvr, strusr, strpass, StrdbMain)

        sw = New StreamWriter(strflname)

        Try
            MyCon.Open()

            Dim cb As String
            Dim dtp As New DateTimePicker
            Dim intx, intj As Integer, spCancel, strbk, strbrg, newstckbrg As String

            Dim SQL1 As String

            intx = 0
            intj = 0
            Dim fnotcolllair As Boolean = True
            strbrg = ""
            newstckbrg = ""
            sw.Write("USE `" & strdtbsnm.Trim & "`;" & vbCrLf)
            sw.Write(vbCrLf)

            Dim sSqltrg As String, snmtrg, safterbefore, scrttrg, sstattrg, stbl As String

            ' SHOW TRIGGERS lists the triggers of the connection's current database.
            SQL1 = "SHOW TRIGGERS"
            MyCmd = New MySqlCommand(SQL1, MyCon)
            MyRd = MyCmd.ExecuteReader()
            Do While MyRd.Read()
                snmtrg = IIf(IsDBNull(MyRd.Item("trigger")) = True, "", MyRd.Item("trigger"))
                ' safterbefore receives the Event column (INSERT, UPDATE or DELETE) and sstattrg
                ' the Timing column (BEFORE or AFTER).
                safterbefore = IIf(IsDBNull(MyRd.Item("event")) = True, "", MyRd.Item("event"))
                stbl = IIf(IsDBNull(MyRd.Item("table")) = True, "", MyRd.Item("table"))
                scrttrg = IIf(IsDBNull(MyRd.Item("statement")) = True, "", MyRd.Item("statement"))
                sstattrg = IIf(IsDBNull(MyRd.Item("timing")) = True, "", MyRd.Item("timing"))

                ' Assembled in MySQL order as name, timing, event, table, then body, e.g. "CREATE
                ' TRIGGER t1 BEFORE INSERT ON items FOR EACH ROW BEGIN ... END"; no DEFINER clause
                ' is written.
                sSqltrg = "CREATE TRIGGER " & snmtrg & " " & sstattrg & " " & safterbefore & " ON " & stbl & _
                    " FOR EACH ROW " & scrttrg

                ' Rows with an empty table name are skipped.
                If stbl.Trim <> "" Then
                    sw.Write(sSqltrg & ";" & vbCrLf)
                    sw.Write(vbCrLf)
                End If

            Loop
            MyRd.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code : " & ex.Message)
        End Try
        MyCon.Close()
        sw.Close()
        sw.Dispose()

        Me.Cursor = Cursors.Default

        Return True

    End Function

    ''' <summary>
    ''' Replays a script file. Lines are gathered in RTBoxSql and sent as one command whenever a
    ''' line starts with commit, or with END;. A failing statement is ignored and replay continues; a
    ''' connection or file that fails is shown.
    ''' </summary>
    Public Function PUpdate_koreksi(ByVal strflname As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim objDB As NorneMex
        Dim MyCon As MySqlConnection = New MySqlConnection
        Dim MyCommand As MySqlCommand
        objDB = New NorneMex
        ' Allow User Variables=true lets the connector pass @-prefixed user variables in script
        ' text instead of treating them as missing command parameters.
        MyCon.ConnectionString = "server=" & Strsvr & ";user id=" & strusr & ";pwd=" & strpass & ";database=" & StrdbMain & ";Allow User Variables=true"
        Try
            MyCon.Open()

            Dim strm As StreamReader = New StreamReader(strflname)
            Dim line As String
            Dim iitem, strq, strval, strval2, sdbnow, slastdb As String
            slastdb = ""
            iitem = "" : strq = "" : strval = "" : strval2 = "" : sdbnow = ""
            RTBoxSql.Text = "" : sdbnow = "" : slastdb = ""
            Dim fcontinue As Boolean = False
            Do While strm.Peek <> -1
                line = strm.ReadLine
                ' The flag matches procedure headers with or without a DEFINER clause; while it is
                ' set, commit lines inside the body are buffered instead of sending a partial
                ' procedure.
                If RegularExpressions.Regex.IsMatch(line.Trim, "^CREATE\s+(DEFINER\s*=\s*\S+\s+)?PROCEDURE\b", RegularExpressions.RegexOptions.IgnoreCase) Then
                    fcontinue = True
                End If
                ' USE lines are never sent; "USE `shop`;" is stripped to shop, and the connection
                ' is reopened on that database only when the name changes.
                If Microsoft.VisualBasic.Strings.Left(line.Trim, 4).ToUpper = "USE " Then
                    sdbnow = Microsoft.VisualBasic.Mid(line.Trim, 5).Trim.Replace(";", "").Trim.Replace("`", "")
                    If sdbnow <> slastdb Then
                        slastdb = sdbnow
                        Try
                            MyCon.Close()
                            MyCon.ConnectionString = "server=" & Strsvr & ";user id=" & strusr & ";pwd=" & strpass & ";database=" & sdbnow & ";Allow User Variables=true"
                            MyCon.Open()
                        Catch ex As Exception
                            MessageBox.Show("Error Code : " & ex.Message)
                            ' A failed reconnect ends reading, though any buffered text is still
                            ' sent after the loop.
                            Exit Do
                        End Try
                    End If
                ElseIf Microsoft.VisualBasic.Strings.Left(line.Trim, 6).ToUpper = "COMMIT" And fcontinue = False Or Microsoft.VisualBasic.Strings.Left(line.Trim, 4).ToUpper = "END;" Then
                    fcontinue = False
                    RTBoxSql.AppendText(line & vbCrLf)
                    Try
                        ' The whole buffer, possibly several statements such as a CREATE TABLE
                        ' plus its commit, goes to the server as one command.
                        MyCommand = New MySqlCommand(RTBoxSql.Text, MyCon)
                        ' CommandTimeout is in seconds, so large INSERT batches get ample time.
                        MyCommand.CommandTimeout = 10000
                        MyCommand.ExecuteNonQuery()
                    Catch ex As Exception

                    End Try


                    ' Clearing after every attempt, successful or not, keeps a failed batch from
                    ' being resent with the next one.
                    RTBoxSql.Text = ""
                Else

                    RTBoxSql.AppendText(line & vbCrLf)
                End If

                Application.DoEvents()
            Loop
            ' Sends the tail that had no closing commit or END; line.
            If RTBoxSql.Text.Trim <> "" Then
                Try
                    MyCommand = New MySqlCommand(RTBoxSql.Text, MyCon)
                    MyCommand.CommandTimeout = 10000
                    MyCommand.ExecuteNonQuery()
                Catch ex As Exception

                    Exit Try
                End Try
            End If
            strm.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code : " & ex.Message)
            Exit Try
        End Try

        MyCon.Close()

        Me.Cursor = Cursors.Default

        Return True

    End Function

    ''' <summary>
    ''' Calls sp_mu_saldo_awal for branch strgbra, passing the following month as the period and day
    ''' 21 through the last day of the given month as the date range. Returns True even when the
    ''' call fails.
    ''' </summary>
    Public Function PHit_Canvasser(ByVal intyr As Integer, ByVal intm As Integer) As Boolean
        Dim objdb As New NorneMex
        Dim Mycmd As New MySqlCommand
        Dim MyCon As New MySqlConnection

        Dim years As Integer = intyr
        Dim mnths As Integer = intm
        ' Month 12 of year Y rolls over to period (Y+1)01; month 4 gives Y05.
        If intm = 12 Then
            years = years + 1
            mnths = 1
        Else
            mnths = intm + 1
        End If

        MyCon = objdb.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            MyCon.Open()
            Mycmd.Connection = MyCon
            Mycmd.CommandText = "sp_mu_saldo_awal"
            Mycmd.CommandType = CommandType.StoredProcedure
            Mycmd.Parameters.AddWithValue("?strbra", strgbra)
            Mycmd.Parameters("?strbra").Direction = ParameterDirection.Input
            ' Right("0" & m, 2) zero-pads the month: 5 gives "05", 11 gives "011" and then "11".
            Mycmd.Parameters.AddWithValue("?strperiod", years & Microsoft.VisualBasic.Strings.Right("0" & mnths, 2))
            Mycmd.Parameters("?strperiod").Direction = ParameterDirection.Input
            ' strtgl1 is day 21 of the given month as YYYYMMDD.
            Mycmd.Parameters.AddWithValue("?strtgl1", intyr & Microsoft.VisualBasic.Strings.Right("0" & intm, 2) & "21")
            Mycmd.Parameters("?strtgl1").Direction = ParameterDirection.Input
            ' DaysInMonth handles leap years, so February ends on 29 or 28 as the year requires.
            Mycmd.Parameters.AddWithValue("?strtgl2", intyr & Microsoft.VisualBasic.Strings.Right("0" & intm, 2) & DateTime.DaysInMonth(intyr, intm))
            Mycmd.Parameters("?strtgl2").Direction = ParameterDirection.Input
            Mycmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Error call procedure 'sp_mu_saldo_awal', Error code " & ex.Message)
        End Try
        MyCon.Close()


        Return True
    End Function

End Class
