' Copies the current MySQL database into a separate archive database named after a year and month,
' using one of two approaches that share the same naming rule. BackupPindah works over live
' connections. It reads table names, index definitions, triggers and stored procedures from
' StrdbMain, rebuilds the archive database, and copies each table with CREATE TABLE ... SELECT
' before adding its keys back. It then reconnects to the archive to recreate the procedures and
' triggers. Pindah instead runs three stages (tables, data, triggers), each through a helper that
' writes a .sql script and then PUpdate_koreksi, which applies it. Both read their connection and
' branch settings from the shared variables Strsvr, strusr, strpass, StrdbMain, StrAllBranch and
' strgbra.
Imports MySql.Data.MySqlClient
Imports System.IO

Partial Public Class FrmClosing
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the archive for intyear/intmonth from scratch in a fixed order: list tables,
    ''' collect their indexes, drop and create the archive, copy tables, read triggers and
    ''' procedures, then replay them on a second connection. Most stages swallow their own errors
    ''' and let the next stage run. Only failures in a table copy, in a procedure replay, or outside
    ''' the inner blocks are shown to the user.
    ''' </summary>
    Public Sub BackupPindah(ByVal intyear As Integer, ByVal intmonth As Integer)
        Dim Ce As New NorneMex
        Dim CeTra As New ObteNiaTra
        ' DtTable first holds one row per table, with the name in column 0 and up to five key
        ' clauses in columns 1 to 5. It is later cleared and reused with a procedure name in
        ' column 0 and its CREATE text in column 1.
        Dim DtTable As New DataTable
        ' Holds one complete CREATE TRIGGER statement per row in its single column.
        Dim DtTriggers As New DataTable
        Dim Dcl As New DataColumn
        Dim Dcl_sql As New DataColumn
        Dim dcl_Alter1 As New DataColumn
        Dim dcl_Alter2 As New DataColumn
        Dim Dcl_Alter3 As New DataColumn
        Dim Dcl_Alter4 As New DataColumn
        Dim dcl_trigger As New DataColumn
        Dim mycon As New MySqlConnection
        Dim cmd As New MySqlCommand
        Dim Drrd As MySqlDataReader
        Dim StrSQL As String
        Dim Strdbnew As String

        Dim tables As String
        Dim strprocedure As String

        Dim I As Integer
        'triggers
        Dim strevent As String
        Dim strquery As String
        Dim tbl As String
        Dim stmt As String
        Dim trigger_Name As String
        Dim tmming As String

        'transfer tables
        Dim DrTableRow As DataRow
        Dim DrTriggersRow As DataRow
        Dim DrPrcdRow As DataRow
        Dim strKeystr As String
        Dim strKey As String
        Dim strPkey As String
        Dim strfld As String
        Dim strUnique As String

        Dim IntTbl As Integer
        Dim IntKey As Integer

        ' The add order fixes the indexes used below: Dcl is 0, the three Alter columns and
        ' Dcl_Alter4 are 1 to 4, and Dcl_sql is 5, so every column after the name serves as a key
        ' slot.
        DtTable.Columns.Add(Dcl)
        DtTable.Columns.Add(dcl_Alter1)
        DtTable.Columns.Add(dcl_Alter2)
        DtTable.Columns.Add(Dcl_Alter3)
        DtTable.Columns.Add(Dcl_Alter4)
        DtTable.Columns.Add(Dcl_sql)
        DtTriggers.Columns.Add(dcl_trigger)

        mycon = CType(Ce.F_con(Strsvr, strusr, strpass, StrdbMain), MySqlConnection)
        ' This name must match the one built in Pindah, or the scripts go to a different database.
        ' The month is zero-padded to two digits, so month 3 gives "SelviNo" & intyear & "03".
        If StrdbMain.ToLower = "selvino" Then
            If StrAllBranch = "1" Then
                Strdbnew = "SelviNo" & intyear & Strings.Right("00" & intmonth.ToString.Trim, 2)
            Else
                ' For other branches of the SelviNo database, the branch code and "BC" come first;
                ' for example, branch "X", year 2023 and month 11 give "XBC202311".
                Strdbnew = strgbra & "BC" & intyear & Strings.Right("00" & intmonth.ToString.Trim, 2)
            End If
        Else
            ' For any other main database, the branch code is followed directly by the year and
            ' the padded month, with no "BC".
            Strdbnew = strgbra & intyear & Strings.Right("00" & intmonth.ToString.Trim, 2)
        End If

        Try
            ' If the connection cannot open, the outer catch shows the message and the method goes
            ' straight to disposal.
            mycon.Open()
            'get TABLE DATABASE
            Try
                StrSQL = "SHOW TABLES"
                cmd = New MySqlCommand(StrSQL, mycon)
                Drrd = cmd.ExecuteReader
                While Drrd.Read
                    tables = CStr(IIf(IsDBNull(Drrd.GetString(0)) = True, "", Drrd.GetString(0)))
                    ' Empty names are skipped. Every other name gets a row whose five key slots
                    ' are preset to empty strings, which the key pass tests for.
                    If tables <> "" Then
                        DrTableRow = DtTable.NewRow
                        DrTableRow(0) = tables
                        DrTableRow(1) = ""
                        DrTableRow(2) = ""
                        DrTableRow(3) = ""
                        DrTableRow(4) = ""
                        DrTableRow(5) = ""
                        DtTable.Rows.Add(DrTableRow)
                    End If
                End While
                Drrd.Close()
            Catch ex As Exception
                ' A failed listing keeps whatever rows were read so far, and the later stages work
                ' with those.
                Exit Try
            End Try
            'End GEt TABLE DATABASE

            'get Key and constrant
            tables = ""

            Try
                For IntTbl = 0 To DtTable.Rows.Count - 1
                    tables = DtTable.Rows(IntTbl)(0).ToString.Trim
                    Try
                        ' Backticks inside the name are doubled so the name stays a single quoted
                        ' identifier.
                        StrSQL = "SHOW INDEX FROM `" & tables.Replace("`", "``") & "`"  'DATABASE_NAME.TABLE_NAME
                        cmd = New MySqlCommand(StrSQL, mycon)
                        Drrd = cmd.ExecuteReader
                        strKeystr = ""
                        strKey = ""
                        strfld = ""
                        strUnique = ""
                        strPkey = ""
                        ' The grouping relies on rows of one index arriving together in column
                        ' order, so a change of key_name closes the previous index. For example,
                        ' rows PRIMARY/id, idx_a/a, idx_a/b give PRIMARY KEY (`id`) when idx_a
                        ' starts, and KEY (`a`,`b`) after the loop.
                        While Drrd.Read
                            strKey = CStr(IIf(IsDBNull(Drrd.GetString("key_name")) = True, "", Drrd.GetString("key_name")))
                            strfld = CStr(IIf(IsDBNull(Drrd.GetString("column_name")) = True, "", Drrd.GetString("column_name")))
                            strUnique = CStr(IIf(IsDBNull(Drrd("seq_in_index")) = True, "", Drrd("seq_in_index")))

                            ' strPkey holds the name of the index being built. It is empty before
                            ' the first row, so the first row only starts a list.
                            If strKey <> strPkey Then
                                If strKeystr <> "" Then
                                    If strPkey.ToLower = "primary" Then
                                        ' Only the index named PRIMARY becomes a primary key;
                                        ' every other index, unique or not, is written as a plain
                                        ' unnamed KEY.
                                        strKeystr = " PRIMARY KEY (" & strKeystr & ")"
                                    Else
                                        strKeystr = " KEY (" & strKeystr & ")"
                                    End If
                                    ' Finds the table's row and stores the clause in the first
                                    ' empty slot among columns 1 to 5. When all five are filled
                                    ' the clause is dropped, so at most five indexes per table are
                                    ' carried over.
                                    For IntKey = 0 To DtTable.Rows.Count - 1
                                        If DtTable.Rows(IntKey)(0).ToString = tables Then
                                            If DtTable.Rows(IntKey)(1).ToString = "" Then
                                                DtTable.Rows(IntKey)(1) = strKeystr
                                                Exit For
                                            ElseIf DtTable.Rows(IntKey)(2).ToString = "" Then
                                                DtTable.Rows(IntKey)(2) = strKeystr
                                            ElseIf DtTable.Rows(IntKey)(3).ToString = "" Then
                                                DtTable.Rows(IntKey)(3) = strKeystr
                                            ElseIf DtTable.Rows(IntKey)(4).ToString = "" Then
                                                DtTable.Rows(IntKey)(4) = strKeystr
                                            ElseIf DtTable.Rows(IntKey)(5).ToString = "" Then
                                                DtTable.Rows(IntKey)(5) = strKeystr
                                            End If
                                            Exit For
                                        End If
                                    Next
                                End If
                                strPkey = strKey
                                strKeystr = "`" & strfld & "`"
                            Else
                                strKeystr = strKeystr & ",`" & strfld & "`"
                            End If
                        End While
                        Drrd.Close()
                        ' The last index is never closed inside the loop, so it is flushed here. A
                        ' table with no indexes leaves strPkey empty, and none of its slots are
                        ' filled.
                        If strPkey <> "" Then
                            If strKeystr <> "" Then
                                If strPkey.ToLower = "primary" Then
                                    strKeystr = " PRIMARY KEY (" & strKeystr & ")"
                                Else
                                    strKeystr = " KEY (" & strKeystr & ")"
                                End If
                            End If
                            For IntKey = 0 To DtTable.Rows.Count - 1
                                If DtTable.Rows(IntKey)(0).ToString = tables Then
                                    If DtTable.Rows(IntKey)(1).ToString = "" Then
                                        DtTable.Rows(IntKey)(1) = strKeystr
                                        Exit For
                                    ElseIf DtTable.Rows(IntKey)(2).ToString = "" Then
                                        DtTable.Rows(IntKey)(2) = strKeystr
                                    ElseIf DtTable.Rows(IntKey)(3).ToString = "" Then
                                        DtTable.Rows(IntKey)(3) = strKeystr
                                    ElseIf DtTable.Rows(IntKey)(4).ToString = "" Then
                                        DtTable.Rows(IntKey)(4) = strKeystr
                                    ElseIf DtTable.Rows(IntKey)(5).ToString = "" Then
                                        DtTable.Rows(IntKey)(5) = strKeystr
                                    End If
                                    Exit For
                                End If
                            Next
                        End If

                    Catch ex As Exception

                    End Try
                Next
            Catch ex As Exception
                Exit Try
            End Try
            'End GEt Key and constrant
            'create DATABASE
            Try
                ' The archive is dropped first, so rerunning for the same month replaces the whole
                ' database of that name, including anything Pindah wrote into it.
                cmd = New MySqlCommand("DROP DATABASE IF EXISTS " & Strdbnew.Trim, mycon)
                cmd.ExecuteNonQuery()
                cmd = New MySqlCommand("CREATE DATABASE " & Strdbnew.Trim & " CHARACTER SET 'latin1' COLLATE 'latin1_swedish_ci'", mycon)
                cmd.ExecuteNonQuery()
                Dim STQ As String = ""
                For IntTbl = 0 To DtTable.Rows.Count - 1
                    ' From here on, tables holds the fully qualified, quoted target name in the
                    ' archive.
                    tables = "`" & Strdbnew.Trim.Replace("`", "``") & "`.`" & DtTable.Rows(IntTbl)(0).ToString.Trim.Replace("`", "``") & "`"
                    STQ = ""
                    ' STQ joins the filled key slots into one clause list, for example " ADD
                    ' PRIMARY KEY (`id`), ADD  KEY (`a`,`b`)".
                    If DtTable.Rows(IntTbl)(1).ToString.Trim <> "" Then
                        STQ = " ADD " & DtTable.Rows(IntTbl)(1).ToString.Trim
                    End If
                    If DtTable.Rows(IntTbl)(2).ToString.Trim <> "" Then
                        If STQ = "" Then
                            STQ = " ADD " & DtTable.Rows(IntTbl)(2).ToString.Trim
                        Else
                            STQ = STQ & ", ADD " & DtTable.Rows(IntTbl)(2).ToString.Trim
                        End If
                    End If
                    If DtTable.Rows(IntTbl)(3).ToString.Trim <> "" Then
                        If STQ = "" Then
                            STQ = " ADD " & DtTable.Rows(IntTbl)(3).ToString.Trim
                        Else
                            STQ = STQ & ", ADD " & DtTable.Rows(IntTbl)(3).ToString.Trim
                        End If
                    End If
                    If DtTable.Rows(IntTbl)(4).ToString.Trim <> "" Then
                        If STQ = "" Then
                            STQ = " ADD " & DtTable.Rows(IntTbl)(4).ToString.Trim
                        Else
                            STQ = STQ & ", ADD " & DtTable.Rows(IntTbl)(4).ToString.Trim
                        End If
                    End If
                    If DtTable.Rows(IntTbl)(5).ToString.Trim <> "" Then
                        If STQ = "" Then
                            STQ = " ADD " & DtTable.Rows(IntTbl)(5).ToString.Trim
                        Else
                            STQ = STQ & ", ADD " & DtTable.Rows(IntTbl)(5).ToString.Trim
                        End If
                    End If
                    Try
                        ' CREATE TABLE ... SELECT copies rows and column types but creates no
                        ' indexes, which is why the ALTER is appended. Both statements run as one
                        ' command. The unqualified source name resolves in StrdbMain, the
                        ' connection's current database.
                        StrSQL = "CREATE TABLE " & tables & " SELECT * FROM `" & DtTable.Rows(IntTbl)(0).ToString.Trim.Replace("`", "``") & "`; "
                        If STQ <> "" Then
                            StrSQL = StrSQL & vbNewLine & " ALTER TABLE " & tables & STQ & ";"
                        End If
                        cmd = New MySqlCommand(StrSQL, mycon)
                        ' The value is in seconds and allows large tables to be copied in one
                        ' statement. A table that fails is reported and then skipped.
                        cmd.CommandTimeout = 10000
                        cmd.ExecuteNonQuery()
                    Catch ex As Exception
                        MessageBox.Show("ERROR CODE " & tables & " : " & ex.Message)
                    End Try
                Next
            Catch ex As Exception

            End Try

            'get trigger
            DtTriggers.Rows.Clear()
            Try
                ' SHOW TRIGGERS lists only the triggers of the connection's current database,
                ' StrdbMain.
                cmd = New MySqlCommand("SHOW TRIGGERS", mycon)
                Drrd = cmd.ExecuteReader
                While Drrd.Read
                    trigger_Name = CStr(IIf(IsDBNull(Drrd("trigger")) = True, "", Drrd("trigger")))
                    strevent = CStr(IIf(IsDBNull(Drrd("event")) = True, "", Drrd("event")))
                    tbl = CStr(IIf(IsDBNull(Drrd("table")) = True, "", Drrd("table")))
                    stmt = CStr(IIf(IsDBNull(Drrd("statement")) = True, "", Drrd("statement")))
                    tmming = CStr(IIf(IsDBNull(Drrd("timing")) = True, "", Drrd("timing")))
                    ' Rebuilds each definition from its listed parts, for example CREATE TRIGGER t
                    ' AFTER INSERT ON sales FOR EACH ROW followed by the body. The table name is
                    ' unqualified, so it binds to the database the statement later runs in.
                    strquery = "CREATE TRIGGER " & trigger_Name & " " & tmming & " " & strevent & " ON " & tbl & " FOR EACH ROW " & stmt
                    If strquery.Trim <> "" Then
                        DrTriggersRow = DtTriggers.NewRow
                        DrTriggersRow(0) = strquery
                        DtTriggers.Rows.Add(DrTriggersRow)
                    End If
                End While
                Drrd.Close()
            Catch ex As Exception
                Exit Try
            End Try
            ' end get trigger

            DtTable.Rows.Clear()

            'prosedur
            Try
                ' Passing the database name as a parameter limits the procedure list to StrdbMain.
                StrSQL = "select `name` from mysql.`proc` where db=@db and `type`='PROCEDURE'"
                cmd = New MySqlCommand(StrSQL, mycon)
                cmd.Parameters.AddWithValue("@db", StrdbMain)
                Drrd = cmd.ExecuteReader
                While Drrd.Read
                    tables = CStr(IIf(IsDBNull(Drrd.GetString(0)) = True, "", Drrd.GetString(0)))
                    If tables <> "" Then
                        DrPrcdRow = DtTable.NewRow
                        DrPrcdRow(0) = tables
                        DrPrcdRow(1) = ""
                        DtTable.Rows.Add(DrPrcdRow)
                    End If
                End While
                Drrd.Close()
                For IntTbl = 0 To DtTable.Rows.Count - 1
                    Try
                        StrSQL = "SHOW CREATE PROCEDURE `" & DtTable.Rows(IntTbl)(0) & "`"
                        cmd = New MySqlCommand(StrSQL, mycon)
                        Drrd = cmd.ExecuteReader
                    Catch ex As Exception

                    End Try

                    strprocedure = ""
                    While Drrd.Read
                        ' Column 2 of SHOW CREATE PROCEDURE is the full CREATE PROCEDURE
                        ' statement, kept unchanged so it can be replayed.
                        strprocedure = CStr(IIf(IsDBNull(Drrd.GetString(2)) = True, "", Drrd.GetString(2)))
                    End While
                    Drrd.Close()
                    DtTable.Rows(IntTbl)(1) = strprocedure
                Next
            Catch ex As Exception
                Exit Try
            End Try
            'end perosedyr
            mycon.Close()
            ' Reconnects with the archive as the default database, so unqualified names in
            ' procedure and trigger bodies resolve there. Allow User Variables=true stops the
            ' connector from treating @name variables in those bodies as command parameters.
            mycon.ConnectionString = "server=" & Strsvr & ";user id=" & strusr & ";pwd=" & strpass & ";database=" & Strdbnew & ";Allow User Variables=true"
            Try
                mycon.Open()
                For I = 0 To DtTable.Rows.Count - 1
                    ' Each procedure is tried on its own, so one failure is reported and does not
                    ' stop the remaining procedures or the triggers.
                    Try
                        ' Procedures whose text came back empty are skipped.
                        If DtTable.Rows(I)(1) <> "" Then
                            cmd = New MySqlCommand(DtTable.Rows(I)(1), mycon)
                            cmd.ExecuteNonQuery()
                        End If
                    Catch ex As Exception
                        MessageBox.Show("ERROR CODE " & DtTable.Rows(I)(0).ToString & " : " & ex.Message)
                    End Try
                Next
                ' Triggers are created only after every table copy has been attempted. Unlike
                ' procedures, a trigger that fails is skipped without a message.
                For I = 0 To DtTriggers.Rows.Count - 1
                    Try
                        cmd = New MySqlCommand(DtTriggers.Rows(I)(0), mycon)
                        cmd.ExecuteNonQuery()
                    Catch ex As Exception

                    End Try
                Next
            Catch ex As Exception
            End Try
        Catch ex As Exception
            MessageBox.Show("ERROR CODE " & ex.Message)
        End Try


        ' Disposal and the final Close run whether or not the outer Try failed, since every catch
        ' above ends before this point.
        DtTriggers.Dispose()
        DtTable.Dispose()
        mycon.Close()
    End Sub
    ''' <summary>
    ''' Builds the same archive name as BackupPindah and runs three stages in order: tables, data,
    ''' then triggers. In each stage a transfer helper writes a script named after the archive,
    ''' PUpdate_koreksi applies it, and the script is deleted. Every helper call is repeated in an
    ''' empty Do loop until it returns True, with no retry limit, on the calling thread.
    ''' </summary>
    Public Sub Pindah(ByVal intyear As Integer, ByVal intmonth As Integer)
        Dim Strdbnew As String
        If StrdbMain.ToLower = "selvino" Then
            If StrAllBranch = "1" Then
                Strdbnew = "SelviNo" & intyear & Strings.Right("00" & intmonth.ToString.Trim, 2)
            Else
                Strdbnew = strgbra & "BC" & intyear & Strings.Right("00" & intmonth.ToString.Trim, 2)
            End If
        Else
            Strdbnew = strgbra & intyear & Strings.Right("00" & intmonth.ToString.Trim, 2)
        End If
        ' Scripts live in a NorneMex subfolder of the user's roaming application data; for
        ' example, the archive SelviNo202403 gives ...\NorneMex\SelviNo202403_table.sql.
        Dim LocFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\NorneMex\"

        Label3.Text = "Proses Backup Table ke database.."
        ' Refresh repaints the label immediately, because the loops below keep the thread busy and
        ' no window messages are handled meanwhile.
        Label3.Refresh()
        Do
        Loop Until FTransferTable(LocFolder, Strdbnew)

        ' A missing table script skips the apply step silently, a missing data script is reported,
        ' and a missing trigger script is not.
        If System.IO.File.Exists(LocFolder & Strdbnew & "_table.sql") = True Then
            Label3.Text = "Proses Update Table ke database.."
            Label3.Refresh()
            Do
            Loop Until PUpdate_koreksi(LocFolder & Strdbnew & "_table.sql")
            Try
                ' A failed delete is ignored here, leaving the script in the folder.
                System.IO.File.Delete(LocFolder & Strdbnew & "_table.sql")
            Catch ex As Exception

            End Try
        End If


        'backup data
        Label3.Text = "Proses Backup Data ke database.."
        Label3.Refresh()
        Do
        Loop Until FTransferData(LocFolder, Strdbnew)
        If System.IO.File.Exists(LocFolder & Strdbnew & "_data.sql") = True Then
            'backup data
            Label3.Text = "Proses Update Data ke database.."

            Do
            Loop Until PUpdate_koreksi(LocFolder & Strdbnew & "_data.sql")
            Try
                System.IO.File.Delete(LocFolder & Strdbnew & "_data.sql")
            Catch ex As Exception

            End Try
        Else
            ' Shown when the data transfer reported success but no data script exists to apply.
            MessageBox.Show("file data tidak ketemu")
        End If

        'end backup data
        'backup triggergers
        Label3.Text = "Proses Backup Triggers ke database.."
        Label3.Refresh()
        Do
        Loop Until FTransferTriggers(LocFolder, Strdbnew)
        If System.IO.File.Exists(LocFolder & Strdbnew & "_triggers.sql") = True Then
            'backup triggergers
            Label3.Text = "Proses Update Triggers ke database.."
            Label3.Refresh()
            Do
            Loop Until PUpdate_koreksi(LocFolder & Strdbnew & "_triggers.sql")
            Try
                System.IO.File.Delete(LocFolder & Strdbnew & "_triggers.sql")
            Catch ex As Exception
                ' Only a failed delete of the trigger script is reported; failed deletes in the
                ' other two stages are ignored.
                MessageBox.Show("Error Code : " & ex.Message)
            End Try
        End If
        'end backup triggergers
    End Sub

End Class
