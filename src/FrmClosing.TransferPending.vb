' Exports every row whose transfer value is 0 from a configured list of MySQL tables into a dated
' text file, encrypts it, copies the encrypted file to the root of drive C, then sets those rows'
' transfer to 1. PTransfer first reads each table name and its key text from tabel.txt beside the
' executable into an in-memory two-column table. It then walks that list twice inside one
' transaction: once to select and write rows, once to update them. The commit comes only after the
' file work, and the copied path is appended to the shared strfilebackup list.
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Data.OleDb
Imports Infragistics.Win
Partial Public Class FrmClosing
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strjenis is appended after the date in every file name. Calls with different values on the
    ''' same day write separate files, and a repeated call with the same value replaces that day's
    ''' files.
    ''' </summary>
    Public Sub PTransfer(ByVal strjenis As String)
        Dim strpath As String = "C:\"
        Dim strsql, strpath1 As String
        Dim dt As New DataTable
        Dim dc, dck As DataColumn
        Dim dr As DataRow

        Cursor = Cursors.WaitCursor

        ' Column 0 holds a table name and column 1 its key text. Later code reads them by
        ' position, so the captions are only labels.
        dc = New DataColumn
        dck = New DataColumn
        dc.Caption = "tabel"
        dck.Caption = "key"

        dt.Columns.Add(dc)
        dt.Columns.Add(dck)

        strpath1 = Application.StartupPath & "\tabel.txt"
        ' Without the config file nothing is exported: the form is closed and the method returns
        ' before any connection is made.
        If Not File.Exists(strpath1) Then
            MessageBox.Show("File Konfigurasi Tabel tidak ketemu, Hubungin Bagian IT", "Transfer Dibatalkan")
            Close()
            Exit Sub
        End If

        Try

            Dim objrd As StreamReader
            Dim strbu, strExp, strtable As String
            Dim pesan As Boolean
            Dim dr1 As DataRow
            objrd = New StreamReader(strpath1)
            strtable = ""
            strExp = ""
            ' Lines starting with # name a table, and lines starting with > give the key text for
            ' the table named by the latest # line; other non-blank lines are ignored. A repeated
            ' # line adds no second row, and a later > line replaces the earlier key.
            Do While objrd.Peek <> -1
                strbu = ""
                strbu = objrd.ReadLine()
                If strbu.Trim <> "" Then
                    Select Case Microsoft.VisualBasic.Left(strbu, 1)
                        Case "#" '--> Table
                            strtable = ""
                            strtable = Microsoft.VisualBasic.Right(strbu, strbu.Length - 1)
                            pesan = False
                            For Each dr1 In dt.Rows
                                If dr1(0) = strtable Then
                                    pesan = True
                                    Exit For
                                End If
                            Next
                            If pesan = False Then
                                dr = dt.NewRow
                                dr(0) = strtable
                                ' An empty key is the default, so a table with no > line is still
                                ' exported with an empty #2 line.
                                dr(1) = ""
                                dt.Rows.Add(dr)
                            End If
                        Case ">" '--> keys
                            strExp = ""
                            strExp = Microsoft.VisualBasic.Right(strbu, strbu.Length - 1)
                            For Each dr1 In dt.Rows
                                If dr1(0) = strtable Then
                                    dr1(1) = strExp
                                    Exit For
                                End If
                            Next
                    End Select
                End If
            Loop
            objrd.Close()
        Catch ex As Exception
            ' A read error only shows a message, and the export still runs with whatever tables
            ' were loaded before it.
            MessageBox.Show("Error Code : " + ex.Message)
        End Try
        Dim strpath6 As String
        ' Day and month are padded by keeping the last two characters of "0" plus the number, so
        ' day 5 gives "05" and day 15 gives "15". The name is strgbra trimmed, then ddMMyyyy, then
        ' strjenis.
        strpath6 = Application.StartupPath & "\" & strgbra.Trim & Microsoft.VisualBasic.Right("0" & Now.Day, 2) & Microsoft.VisualBasic.Right("0" & Now.Month, 2) & Now.Year & strjenis & ".txt"

        If Not File.Exists(strpath6) Then
            Try
                File.Delete(strpath6)
            Catch ex As Exception
                MessageBox.Show("Error Code : " + ex.Message)
            End Try
        End If
        Dim mycon As New MySqlConnection
        Dim NorneMex1 As New NorneMex

        mycon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        Dim objwrt As StreamWriter = Nothing
        Try
            mycon.Open()
            ' The rows read are locked until the commit after marking, so no row can be added
            ' or set back to 0 between the export and the marking.
            Dim tran As MySqlTransaction = mycon.BeginTransaction()

            ' Creating the writer on this path replaces any file already there.
            objwrt = New StreamWriter(strpath6)

            For Each dr In dt.Rows
                Dim tabel, strkey As String
                tabel = dr(0)
                strkey = dr(1)

                Dim strqp As String = "SELECT * FROM " + tabel + " WHERE `transfer`=0 FOR UPDATE"
                Dim objcom As New MySqlCommand(strqp, mycon, tran)
                Dim objrd As MySqlDataReader = objcom.ExecuteReader
                Dim i, j As Integer
                Dim strp2, strtb As String
                Dim n As Integer = 0
                ' Lines #1 (table), #2 (key) and #3 (column names) are written only when the first
                ' pending row is read. A table without pending rows adds just the blank separator
                ' line.
                While objrd.Read
                    If n = 0 Then
                        n = objrd.FieldCount
                        objwrt.Write("#1 " + tabel + vbCrLf)
                        objwrt.Write("#2 " + strkey + vbCrLf)
                        strtb = ""
                        For i = 0 To n - 1
                            ' transfer_date is skipped by name, ignoring case and surrounding
                            ' spaces, in both the header and each row, so column and value
                            ' positions stay aligned. The transfer column itself is kept.
                            If Not (objrd.GetName(i).ToString.Trim.ToLower = "transfer_date") Then
                                If strtb.Trim = "" Then
                                    strtb = objrd.GetName(i).ToString
                                Else
                                    strtb = strtb & "|" & objrd.GetName(i).ToString
                                End If
                            End If
                        Next
                        objwrt.Write("#3 " + strtb + vbCrLf)
                    End If

                    strp2 = ""
                    For j = 0 To n - 1
                        Dim strp3 As String = ""
                        If Not (objrd.GetName(j).ToString.Trim.ToLower = "transfer_date") Then
                            Try
                                Dim typecek As String = objrd.GetFieldType(j).Name.ToString.ToLower.Trim
                                If typecek = "string" Then
                                    ' A null string becomes the bare word null. Other text has
                                    ' apostrophes and pipes turned into spaces, because pipes
                                    ' separate fields and apostrophes quote them, and is then
                                    ' wrapped in apostrophes.
                                    strp3 = IIf(IsDBNull(objrd.Item(j)) = True, "null", objrd.Item(j).ToString.Trim)
                                    If strp3.Trim = "null" Then
                                    Else
                                        ' untuk string quote
                                        strp3 = strp3.Replace("'", " ").Replace("|", " ")
                                        strp3 = "'" & strp3 & "'"
                                    End If
                                ElseIf typecek = "datetime" Then
                                    Dim o As DateTimePicker = New DateTimePicker
                                    o.Value = objrd.Item(j)
                                    ' Parts are written without zero padding, so a time of 9:05:03
                                    ' appears as 9:5:3.
                                    strp3 = "'" & o.Value.Year & "-" & o.Value.Month & "-" & o.Value.Day & " " & o.Value.Hour & ":" & o.Value.Minute & ":" & o.Value.Second & "'"
                                Else
                                    ' Other types are written as their plain value, or as null for
                                    ' a database null.
                                    strp3 = IIf(IsDBNull(objrd.Item(j)) = True, "null", objrd.Item(j))
                                End If
                            Catch ex As Exception
                                ' Any failure on one field, such as a database null in a datetime
                                ' column, writes null for that field and keeps the rest of the
                                ' row.
                                strp3 = "null"
                            End Try
                            If strp2 = "" Then
                                strp2 = strp3.Trim
                            Else
                                strp2 = strp2 & "|" & strp3.Trim
                            End If
                        End If
                    Next
                    objwrt.Write("#4 " + strp2 + vbCrLf)
                End While
                ' The reader must be closed before the next command runs, because MySql.Data
                ' allows one open reader per connection.
                objrd.Close()
                objwrt.Write(vbCrLf)

            Next

            ' The writer is closed before encryption so the text file is complete on disk.
            objwrt.Close()

            Dim strpath4, strpath5, strpath6a As String
            strpath4 = ""
            strpath5 = ""

            strpath4 = Application.StartupPath & "\" & strgbra.Trim & Microsoft.VisualBasic.Right("0" & Now.Day, 2) & Microsoft.VisualBasic.Right("0" & Now.Month, 2) & Now.Year & strjenis & ".encrypt"
            ' The encrypted copy is written next to the text file with the same name and an
            ' .encrypt extension.
            Encrypfile(strpath6, strpath4)

            strpath5 = strpath & strgbra.Trim & Microsoft.VisualBasic.Right("0" & Now.Day, 2) & Microsoft.VisualBasic.Right("0" & Now.Month, 2) & Now.Year & strjenis & ".encrypt"

            strpath6a = Application.StartupPath & "\" & strgbra.Trim & Microsoft.VisualBasic.Right("0" & Now.Day, 2) & Microsoft.VisualBasic.Right("0" & Now.Month, 2) & Now.Year & strjenis & ".encrypt"

            If File.Exists(strpath5) Then
                File.Delete(strpath5)
            End If

            ' strpath6a is the same path as strpath4, so this puts the encrypted file on drive C
            ' under the same name.
            File.Copy(strpath6a, strpath5, True)

            ' Marking runs only after writing, encrypting and copying succeed; an earlier
            ' exception jumps to the outer Catch and leaves the records pending (closing the
            ' connection rolls back). Only the rows the locked select exported are still at 0.
            For Each dr In dt.Rows
                Dim tabel As String

                tabel = dr(0)
                strsql = "UPDATE `" & tabel.Trim & "` SET `transfer`=1 WHERE `transfer`=0"
                Try
                    Dim objcom As New MySqlCommand(strsql, mycon, tran)
                    ' A failing update for one table is ignored and the loop goes on, so the
                    ' commit still covers the other tables.
                    objcom.ExecuteNonQuery()
                Catch ex As Exception

                End Try
            Next
            tran.Commit()

            ' strfilebackup collects the copied paths across calls, joined by a comma and a space.
            If strfilebackup = "" Then
                strfilebackup = strpath5
            Else
                strfilebackup = strfilebackup & ", " & strpath5
            End If

        Catch ex As Exception
            ' The writer is closed here so the text file is released when the failure happened
            ' mid-export.
            If objwrt IsNot Nothing Then objwrt.Close()
            MessageBox.Show("Error Code : " + ex.Message)
        End Try

        ' Reached after both success and a caught error. After an error the transaction was never
        ' committed.
        mycon.Close()

        BtnOk.Enabled = True
        Cursor = Cursors.Default
    End Sub
End Class
