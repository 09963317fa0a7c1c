' Saves or deletes one week's incentive records for a branch across a header table and three
' detail tables. When saving, it builds one multi-statement SQL batch with a header insert and up
' to three multi-row inserts taken from DtSales, DtJual and DtHit, then runs the batch in one
' transaction. Text columns are bound as numbered @pN parameters on a single command, and numeric
' values are written into the SQL through SqlNum. On failure it shows the error and keeps the
' form's data; PClear runs only after success.
Imports MySql.Data.MySqlClient

Partial Public Class FrmHitInsentif
    Inherits System.Windows.Forms.Form

#Region "NON DML SQL"
    ''' <summary>
    ''' Saves the week's header and details when strstat is anything other than "D", which
    ''' deletes them instead. Each outcome is reported in a message box, and the form is cleared
    ''' afterwards only when it succeeded.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Dim strcrtdate As Date = DtpFr1.Value
        ' The week key is "yyyyMM" followed by the week-of-month padded to two digits: week 3
        ' gives "03" and week 12 gives "12". The combined text is converted implicitly to Integer.
        Dim strno As Integer = (strcrtdate.ToString("yyyyMM") & Strings.Right("00" & GetWeekOfMonth(DtpFr1.Value.Year, DtpFr1.Value.Month, DtpFr1.Value.Day), 2))
        Dim Hits As Boolean
        Dim Cons As New MySqlConnection
        Dim Cmd As New MySqlCommand
        Dim strSQL As String
        Dim LInsert As String
        Dim NPar As Integer
        Dim Trans As MySqlTransaction = Nothing
        Cursor = Cursors.WaitCursor
        Hits = False

        ' The connection is opened inside the Try block, so a failure to connect also reaches the
        ' error handler.
        Cons = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        strSQL = ""
        Try
            Cons.Open()
            If strstat = "D" Then
                strSQL = "DELETE FROM trhinsfa WHERE `branch`=@branch and `week`=@week;"
                strSQL = strSQL & " DELETE FROM trdinsfa WHERE `branch`=@branch and `week`=@week;"
                strSQL = strSQL & " DELETE FROM trdinsfb WHERE `branch`=@branch and `week`=@week;"
                strSQL = strSQL & " DELETE FROM trdinsfc WHERE `branch`=@branch and `week`=@week;"

                Cmd = New MySqlCommand(strSQL, Cons)
                Cmd.Parameters.AddWithValue("@branch", strgbra)
                ' Deletion matches the week number shown in TBoxNo, not the strno value computed
                ' from DtpFr1.
                Cmd.Parameters.AddWithValue("@week", TBoxNo.Text)
                Cmd.ExecuteNonQuery()
            Else
                ' The command starts with empty text so that the loops below can add parameters
                ' while the SQL is built; the final text is assigned just before execution.
                Cmd = New MySqlCommand("", Cons)
                Cmd.Parameters.AddWithValue("@usr", strusr)
                Cmd.Parameters.AddWithValue("@grp", strgrp)
                Cmd.Parameters.AddWithValue("@branch", strgbra)
                ' NPar is one counter shared by all three loops, so every parameter name is unique
                ' in the batch. With two sales rows, those rows use @p0 and @p1, and the first
                ' DtJual row then takes @p2, @p3 and @p4.
                NPar = 0

                LInsert = ""
                LInsert = "INSERT INTO trhinsfa(`user_edit`,`grpe`,`branch`,`week`,`trdate1`,`trdate2`,`total`) " & _
                          "VALUES(@usr,@grp,@branch," & strno & ",'" & DtpFr1.Value.ToString("yyyyMMdd") & "','" & DtpFr2.Value.ToString("yyyyMMdd") & "'," & SqlNum(TboxTotal.Value) & "); "

                '1# DETAIL INSENTIF
                strSQL = ""
                For Each row As DataRow In DtSales.Rows
                    ' Column 0 is bound as a parameter. The numeric columns are written into the
                    ' SQL in the order 11, 10, 1–8, 12, 13, 9 to match the column list of the
                    ' trdinsfa insert.
                    Cmd.Parameters.AddWithValue("@p" & NPar, row.Item(0).ToString)
                    ' The first row opens with " values" and each later row adds ",(...)", which
                    ' produces one multi-row INSERT per table.
                    If strSQL.Trim = "" Then
                        strSQL = " values(@usr,@grp,@branch," & strno & ",@p" & NPar & "," & SqlNum(row.Item(11)) & "," & SqlNum(row.Item(10)) & "," & SqlNum(row.Item(1)) & "," & SqlNum(row.Item(2)) & "," & SqlNum(row.Item(3)) & "," & SqlNum(row.Item(4)) & "," & SqlNum(row.Item(5)) & "," & SqlNum(row.Item(6)) & "," & SqlNum(row.Item(7)) & "," & SqlNum(row.Item(8)) & "," & SqlNum(row.Item(12)) & "," & SqlNum(row.Item(13)) & "," & SqlNum(row.Item(9)) & ")"
                    Else
                        strSQL = strSQL & vbCrLf & " ,(@usr,@grp,@branch," & strno & ",@p" & NPar & "," & SqlNum(row.Item(11)) & "," & SqlNum(row.Item(10)) & "," & SqlNum(row.Item(1)) & "," & SqlNum(row.Item(2)) & "," & SqlNum(row.Item(3)) & "," & SqlNum(row.Item(4)) & "," & SqlNum(row.Item(5)) & "," & SqlNum(row.Item(6)) & "," & SqlNum(row.Item(7)) & "," & SqlNum(row.Item(8)) & "," & SqlNum(row.Item(12)) & "," & SqlNum(row.Item(13)) & "," & SqlNum(row.Item(9)) & ")"
                    End If
                    NPar += 1
                Next

                ' An insert is appended only when the table had rows, so an empty DataTable adds
                ' no statement for it.
                If strSQL <> "" Then LInsert = LInsert & " INSERT INTO trdinsfa (`user_edit`,`grpe`,`branch`,`week`,`sales`,`insentif_bayar`,`insentif_jual`,`point_final`,`point_total`,`point_1`,`point_2`,`point_3`,`point_4`,`point_5`,`point_6`,`point_7`,`point_8`,`point_9`) " & strSQL & ";"

                '2# DETAIL PENJUALAN
                strSQL = ""
                For Each row As DataRow In DtJual.Rows
                    Cmd.Parameters.AddWithValue("@p" & NPar, row.Item(0).ToString)
                    ' Each DtJual row binds three text columns (0, 1 and 5), which is why NPar
                    ' advances by 3.
                    Cmd.Parameters.AddWithValue("@p" & (NPar + 1), row.Item(1).ToString)
                    Cmd.Parameters.AddWithValue("@p" & (NPar + 2), row.Item(5).ToString)
                    If strSQL.Trim = "" Then
                        strSQL = " values(@usr,@grp,@branch," & strno & ",@p" & NPar & ",@p" & (NPar + 1) & "," & SqlNum(row.Item(2)) & "," & SqlNum(row.Item(3)) & "," & SqlNum(row.Item(4)) & ",@p" & (NPar + 2) & ")"
                    Else
                        strSQL = strSQL & vbCrLf & " ,(@usr,@grp,@branch," & strno & ",@p" & NPar & ",@p" & (NPar + 1) & "," & SqlNum(row.Item(2)) & "," & SqlNum(row.Item(3)) & "," & SqlNum(row.Item(4)) & ",@p" & (NPar + 2) & ")"
                    End If
                    NPar += 3
                Next
                If strSQL <> "" Then LInsert = LInsert & " INSERT INTO trdinsfb (`user_edit`,`grpe`,`branch`,`week`,`sales`,`product`,`insentif`,`jual`,`total`,`tl` ) " & strSQL & ";"

                '3# DETAIL PERHITUNGAN
                strSQL = ""
                For Each row As DataRow In DtHit.Rows
                    ' Column 13 is bound as the sales value. Columns 0–12 are concatenated in
                    ' their default string form, with 11 placed before 10 so they line up with
                    ' jpro and jhdr.
                    Cmd.Parameters.AddWithValue("@p" & NPar, row.Item(13).ToString)
                    If strSQL.Trim = "" Then
                        strSQL = " values(@usr,@grp,@branch," & strno & ",@p" & NPar & "," & row.Item(0) & "," & row.Item(1) & "," & row.Item(2) & "," & row.Item(3) & "," & row.Item(4) & "," & row.Item(5) & "," & row.Item(6) & "," & row.Item(7) & "," & row.Item(8) & "," & row.Item(9) & "," & row.Item(11) & "," & row.Item(10) & "," & row.Item(12) & ")"
                    Else
                        strSQL = strSQL & vbCrLf & " ,(@usr,@grp,@branch," & strno & ",@p" & NPar & "," & row.Item(0) & "," & row.Item(1) & "," & row.Item(2) & "," & row.Item(3) & "," & row.Item(4) & "," & row.Item(5) & "," & row.Item(6) & "," & row.Item(7) & "," & row.Item(8) & "," & row.Item(9) & "," & row.Item(11) & "," & row.Item(10) & "," & row.Item(12) & ")"
                    End If
                    NPar += 1
                Next
                If strSQL <> "" Then LInsert = LInsert & " INSERT INTO trdinsfc (`user_edit`,`grpe`,`branch`,`week`,`sales`,`jrs_ot`,`jkm_ot`,`to_ot`,`jrs_ao`,`jkm_ao`,`to_ao`,`tokm_ao`,`jo_sp`,`jo_vf`,`jpos`,`jpro`,`jhdr`,`jhari` ) " & strSQL & ";"

                ' The header insert is always present, so the batch always runs. All statements
                ' commit together or not at all.
                If LInsert <> "" Then
                    Cmd.CommandText = LInsert
                    Trans = Cons.BeginTransaction()
                    Cmd.Transaction = Trans
                    Cmd.ExecuteNonQuery()
                    Trans.Commit()
                    ' Trans is cleared after the commit, so the error handler receives Nothing
                    ' instead of a transaction that has already been committed.
                    Trans = Nothing
                End If
            End If

            If strstat = "D" Then
                MessageBox.Show(" Data telah dihapus ")
            Else
                MessageBox.Show(" Data telah disimpan")
            End If
        Catch ex As Exception
            ' On error the method rolls back, closes the connection, restores the cursor and exits
            ' before PClear, so the user's entries remain on the form.
            PRollback(Trans)
            MessageBox.Show("Error code: " & ex.Message)
            Cons.Close()
            Cursor = Cursors.Default
            Exit Sub
        End Try
        Cons.Close()
        Cursor = Cursors.Default

        ' The form is cleared only after a successful save or delete.
        PClear()
    End Sub

    ''' <summary>
    ''' Nothing and DBNull become the SQL literal NULL. Other values use the invariant culture, so
    ''' 1234.5 is written as "1234.5" even on a machine whose locale uses a comma as the decimal
    ''' separator.
    ''' </summary>
    Private Function SqlNum(ByVal v As Object) As String
        If v Is Nothing OrElse IsDBNull(v) Then Return "NULL"
        Return Convert.ToString(v, System.Globalization.CultureInfo.InvariantCulture)
    End Function
#End Region

End Class
