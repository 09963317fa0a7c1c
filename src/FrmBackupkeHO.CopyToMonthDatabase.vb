' Builds a monthly copy of the main MySQL database on the same server. Pindah first reads the
' table list into a six-column DataTable. It fills each row's spare columns with key clauses
' rebuilt from SHOW INDEX, then drops and recreates the target database. Each table is copied with
' CREATE TABLE ... SELECT, followed by an ALTER TABLE that re-adds those keys. The same DataTable
' is then cleared and reused to hold each stored procedure's name and CREATE text, which are
' replayed over a second connection opened on the new database.
Partial Public Class FrmBackupkeHO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies every table and stored procedure of StrdbMain into a new database named from
    ''' TBoxLokasi1, or from "NorneMex" when it is blank, plus the year and two-digit month. For
    ''' example, 2023 and 7 with a blank box give NorneMex202307.
    ''' </summary>
    Public Sub Pindah(intyear As Integer, intmonth As Integer)
        ' The wait cursor is restored at the end of the method on both the success and the failure
        ' path, because the outer Try catches every exception.
        Me.Cursor = Cursors.WaitCursor
        Dim EMC As New NorneMex
        Dim EMT As New ObteNiaTra
        Dim Cmd As New MySql.Data.MySqlClient.MySqlCommand
        Dim conn As New MySql.Data.MySqlClient.MySqlConnection
        Dim Rs As MySql.Data.MySqlClient.MySqlDataReader
        ' While tables are processed, column 0 holds a table name and columns 1 to 5 hold up to
        ' five key clauses; after the rows are cleared, column 0 holds a procedure name and column
        ' 1 its CREATE text.
        Dim dt As New DataTable
        Dim d1, d2, d3, d4, d5, d6 As DataColumn
        d1 = New DataColumn
        d2 = New DataColumn
        d3 = New DataColumn
        d4 = New DataColumn
        d5 = New DataColumn
        d6 = New DataColumn
        dt.Columns.Add(d1)
        dt.Columns.Add(d2)
        dt.Columns.Add(d3)
        dt.Columns.Add(d4)
        dt.Columns.Add(d5)
        dt.Columns.Add(d6)

        Dim sql, sqldb, FileNoDb, Filename, Ketdepart As String
        Dim y, z0, z As Integer

        ' Table and procedure lists are read through this connection to StrdbMain; with user
        ' variables allowed, @-prefixed names that are not bound as parameters are passed to the
        ' server instead of raising an error.
        conn.ConnectionString = "server=" & Strsvr & ";user id=" & strusr & ";pwd=" & strpass & ";database=" & StrdbMain & ";Allow User Variables=true"
        If Me.TBoxLokasi1.Text.Trim <> "" Then

            ' The month is padded to two digits by taking the last two characters: 7 gives "007"
            ' and then "07", while 12 gives "0012" and then "12"; the year is used unpadded.
            FileNoDb = Me.TBoxLokasi1.Text.Trim & intyear & Microsoft.VisualBasic.Right("00" & intmonth.ToString.Trim, 2)
        Else
            FileNoDb = "NorneMex" & intyear & Microsoft.VisualBasic.Right("00" & intmonth.ToString.Trim, 2)
        End If

        Try
            conn.Open()
            sql = "SHOW TABLES"
            Cmd = New MySql.Data.MySqlClient.MySqlCommand(sql, conn)
            Rs = Cmd.ExecuteReader()
            While Rs.Read
                ' Empty names are skipped, so every row in dt carries a table name.
                Filename = IIf(IsDBNull(Rs.GetString(0)) = True, "", Rs.GetString(0))
                If Filename <> "" Then
                    Dim nrow As DataRow = dt.NewRow()
                    nrow(0) = Filename
                    nrow(1) = ""
                    nrow(2) = ""
                    nrow(3) = ""
                    nrow(4) = ""
                    nrow(5) = ""
                    dt.Rows.Add(nrow)
                End If
            End While
            Rs.Close()
            Filename = ""
            For y = 0 To dt.Rows.Count - 1
                Filename = dt.Rows(y).Item(0).ToString.Trim
                ' If reading one table's indexes fails, the empty Catch moves on to the next
                ' table; that table keeps whatever slots were already filled and is still copied.
                Try
                    sql = "SHOW INDEX FROM `" & Filename.Replace("`", "``") & "`"
                    Cmd = New MySql.Data.MySqlClient.MySqlCommand(sql, conn)
                    Rs = Cmd.ExecuteReader()
                    Dim keyname, keytype, columname, seqinx, field As String
                    ' keytype holds the key name of the group being built, and field holds that
                    ' group's backtick-quoted column list.
                    keyname = "" : keytype = "" : columname = "" : seqinx = "" : field = ""
                    While Rs.Read
                        keyname = IIf(IsDBNull(Rs.GetString("key_name")) = True, "", Rs.GetString("key_name"))
                        columname = IIf(IsDBNull(Rs.GetString("column_name")) = True, "", Rs.GetString("column_name"))
                        seqinx = IIf(IsDBNull(Rs("seq_in_index")) = True, "", Rs("seq_in_index"))

                        ' Adjacent rows with the same key_name are merged into one column list,
                        ' and a change of name flushes the previous group. Example: rows
                        ' PRIMARY/id, idx_a/a, idx_a/b yield " PRIMARY KEY (`id`)" when idx_a
                        ' first appears, then `a`,`b` for the next group.
                        If keyname <> keytype Then
                            If field <> "" Then
                                If keytype.ToLower = "primary" Then
                                    field = " PRIMARY KEY (" & field & ")"
                                Else
                                    field = " KEY (" & field & ")"
                                End If
                                ' The clause goes into the first empty slot of this table's row.
                                ' With only five slots, a sixth key finds none and is not
                                ' recorded.
                                For z0 = 0 To dt.Rows.Count - 1
                                    If dt.Rows(z0).Item(0).ToString = Filename Then
                                        If dt.Rows(z0).Item(1).ToString = "" Then
                                            dt.Rows(z0).Item(1) = field
                                            Exit For
                                        Else
                                            If dt.Rows(z0).Item(2).ToString = "" Then
                                                dt.Rows(z0).Item(2) = field
                                            ElseIf dt.Rows(z0).Item(3).ToString = "" Then
                                                dt.Rows(z0).Item(3) = field
                                            ElseIf dt.Rows(z0).Item(4).ToString = "" Then
                                                dt.Rows(z0).Item(4) = field
                                            ElseIf dt.Rows(z0).Item(5).ToString = "" Then
                                                dt.Rows(z0).Item(5) = field
                                            End If
                                            Exit For
                                        End If

                                    End If
                                Next
                            End If
                            ' The first row also lands here, since keytype starts empty; field is
                            ' still empty at that point, so nothing is flushed.
                            keytype = keyname
                            field = "`" & columname & "`"
                        Else
                            field = field & ",`" & columname & "`"
                        End If

                    End While
                    Rs.Close()
                    ' The loop flushes a group only when the key name changes, so the last group
                    ' is flushed here. In the example, this stores " KEY (`a`,`b`)" in slot 2. A
                    ' table with no indexes leaves keytype empty and gets no clause.
                    If keytype <> "" Then
                        If field <> "" Then
                            If keytype.ToLower = "primary" Then
                                field = " PRIMARY KEY (" & field & ")"
                            Else
                                field = " KEY (" & field & ")"
                            End If
                        End If

                        For z = 0 To dt.Rows.Count - 1
                            If dt.Rows(z).Item(0).ToString = Filename Then
                                If dt.Rows(z).Item(1).ToString = "" Then
                                    dt.Rows(z).Item(1) = field
                                    Exit For
                                Else
                                    If dt.Rows(z).Item(2).ToString = "" Then
                                        dt.Rows(z).Item(2) = field
                                    ElseIf dt.Rows(z).Item(3).ToString = "" Then
                                        dt.Rows(z).Item(3) = field
                                    ElseIf dt.Rows(z).Item(4).ToString = "" Then
                                        dt.Rows(z).Item(4) = field
                                    ElseIf dt.Rows(z).Item(5).ToString = "" Then
                                        dt.Rows(z).Item(5) = field
                                    End If
                                    Exit For
                                End If
                            End If
                        Next
                    End If

                Catch ex As Exception
                End Try

            Next

            ' Dropping first means a rerun for the same year, month and prefix replaces the
            ' earlier copy. Names are escaped by doubling any backtick.
            Cmd = New MySql.Data.MySqlClient.MySqlCommand("DROP DATABASE IF EXISTS `" & FileNoDb.Trim.Replace("`", "``") & "`", conn)
            Cmd.ExecuteNonQuery()
            Cmd = New MySql.Data.MySqlClient.MySqlCommand("CREATE DATABASE `" & FileNoDb.Trim.Replace("`", "``") & "` CHARACTER SET 'latin1' COLLATE 'latin1_swedish_ci'", conn)
            Cmd.ExecuteNonQuery()

            sqldb = ""
            For y = 0 To dt.Rows.Count - 1
                ' The target table is fully qualified because the connection's default database is
                ' still StrdbMain, which the SELECT reads from unqualified.
                Ketdepart = "`" & FileNoDb.Trim.Replace("`", "``") & "`.`" & dt.Rows(y).Item(0).ToString.Trim.Replace("`", "``") & "`"
                sqldb = ""
                ' Non-empty slots are joined in order with ", ADD ", so the first clause gets a
                ' bare " ADD ".
                If dt.Rows(y).Item(1).ToString.Trim <> "" Then
                    sqldb = " ADD " & dt.Rows(y).Item(1).ToString.Trim
                End If
                If dt.Rows(y).Item(2).ToString.Trim <> "" Then
                    If sqldb = "" Then
                        sqldb = " ADD " & dt.Rows(y).Item(2).ToString.Trim
                    Else
                        sqldb = sqldb & ", ADD " & dt.Rows(y).Item(2).ToString.Trim
                    End If
                End If
                If dt.Rows(y).Item(3).ToString.Trim <> "" Then
                    If sqldb = "" Then
                        sqldb = " ADD " & dt.Rows(y).Item(3).ToString.Trim
                    Else
                        sqldb = sqldb & ", ADD " & dt.Rows(y).Item(3).ToString.Trim
                    End If
                End If
                If dt.Rows(y).Item(4).ToString.Trim <> "" Then
                    If sqldb = "" Then
                        sqldb = " ADD " & dt.Rows(y).Item(4).ToString.Trim
                    Else
                        sqldb = sqldb & ", ADD " & dt.Rows(y).Item(4).ToString.Trim
                    End If
                End If
                If dt.Rows(y).Item(5).ToString.Trim <> "" Then
                    If sqldb = "" Then
                        sqldb = " ADD " & dt.Rows(y).Item(5).ToString.Trim
                    Else
                        sqldb = sqldb & ", ADD " & dt.Rows(y).Item(5).ToString.Trim
                    End If
                End If
                ' CREATE TABLE ... SELECT copies columns and rows but not indexes, which is why
                ' the ALTER TABLE follows. In the example this gives ALTER TABLE
                ' `NorneMex202307`.`t` ADD PRIMARY KEY (`id`), ADD KEY (`a`,`b`).
                sql = "CREATE TABLE " & Ketdepart & " SELECT * FROM `" & dt.Rows(y).Item(0).ToString.Trim.Replace("`", "``") & "`; "
                If sqldb <> "" Then
                    sql = sql & vbCrLf & " ALTER TABLE " & Ketdepart & sqldb & ";"
                End If
                Cmd = New MySql.Data.MySqlClient.MySqlCommand(sql, conn)
                Cmd.ExecuteNonQuery()
            Next
            ' The same DataTable is reused for procedures; only columns 0 and 1 are filled from
            ' here on.
            dt.Rows.Clear()
            'Proses Funtion

            sql = "select `name` from mysql.`proc` where db=@db and `type`='PROCEDURE'"
            ' The source database is passed as the @db parameter, and only rows of type PROCEDURE
            ' are selected, so stored functions are not read.
            Cmd = New MySql.Data.MySqlClient.MySqlCommand(sql, conn)
            Cmd.Parameters.AddWithValue("@db", StrdbMain)
            Rs = Cmd.ExecuteReader()
            While Rs.Read
                Filename = IIf(IsDBNull(Rs.GetString(0)) = True, "", Rs.GetString(0))
                If Filename <> "" Then
                    Dim nrow As DataRow = dt.NewRow()
                    nrow(0) = Filename
                    nrow(1) = ""
                    dt.Rows.Add(nrow)
                End If
            End While
            Rs.Close()
            For y = 0 To dt.Rows.Count - 1
                ' The unqualified name resolves against the default database StrdbMain.
                sql = "SHOW CREATE PROCEDURE `" & dt.Rows(y).Item(0) & "`"
                Cmd = New MySql.Data.MySqlClient.MySqlCommand(sql, conn)
                Rs = Cmd.ExecuteReader()

                sqldb = ""
                While Rs.Read
                    ' Column 2 of SHOW CREATE PROCEDURE is the full CREATE statement; if several
                    ' rows came back, the last one would win.
                    sqldb = IIf(IsDBNull(Rs.GetString(2)) = True, "", Rs.GetString(2))
                End While
                Rs.Close()
                dt.Rows(y).Item(1) = sqldb
            Next
            conn.Close()

            ' The second connection has FileNoDb as its default database, so the unqualified
            ' CREATE PROCEDURE statements create the procedures there. It is built by EMC.F_con
            ' from the same server credentials.
            conn = EMC.F_con(Strsvr, strusr, strpass, FileNoDb)
            conn.Open()
            For y = 0 To dt.Rows.Count - 1
                If dt.Rows(y).Item(1) <> "" Then
                    ' A procedure that fails to create is skipped and the rest continue; the
                    ' success message below is still shown.
                    Try
                        Cmd = New MySql.Data.MySqlClient.MySqlCommand(dt.Rows(y).Item(1), conn)
                        Cmd.ExecuteNonQuery()
                    Catch ex As Exception

                    End Try

                End If
            Next
            MessageBox.Show("Backup Berhasil, database backup " & FileNoDb)
        Catch ex As Exception
            ' Any failure outside the inner Try blocks, such as dropping or creating the database
            ' or copying a table, stops the run here and may leave the target database partly
            ' built.
            MessageBox.Show("Backup Gagal ")
        End Try
        ' This closes whichever connection is current, either the StrdbMain one or the FileNoDb
        ' one, depending on where the run stopped.
        conn.Close()
        Me.Cursor = Cursors.Default
    End Sub

End Class
