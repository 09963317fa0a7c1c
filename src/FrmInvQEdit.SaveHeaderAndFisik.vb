' Saves edits from two grids of a form back to MySQL. PsaveHeader writes changed header fields of
' flagged rows in DtHdr to `trhinvfa` as one locked batch. PsaveFisik walks DTINV and, for each
' line marked as edited or deleted, updates or deletes the `trdinvfa` line. It also moves the
' amount difference through the linked header, receivable and `sbk` tables in one transaction per
' line. Both methods open a connection from NorneMex1.F_con, collect the invoice numbers that
' succeeded and failed, and show them in one message box at the end.
Imports MySql.Data.MySqlClient
Partial Public Class FrmInvQEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only rows whose column 5 equals 1 are written. Column 1 is the trno, 2 the date, 3 the
    ''' `no_faktur` and 4 the remarks.
    ''' </summary>
    Public Sub PsaveHeader()
        GridHdr.UpdateData()
        Dim StrTrno As String
        Dim Strtrnoerr As String
        Dim payCash As String
        If DtHdr.Rows.Count > 0 Then
            Dim con As New MySqlConnection
            ' The command is bound to this first connection object, which F_con replaces on the
            ' next line. That is why cmd.Connection is set again before executing.
            Dim cmd As New MySqlCommand(MySql, con)
            con = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            StrTrno = ""
            Strtrnoerr = ""
            payCash = ""
            Dim f As String
            Dim vardate As Date
            Dim n As Integer = 0
            Try
                con.Open()

                ' All UPDATE statements go into payCash and share this one command. Nothing
                ' reaches the server until the loop ends.
                For Each dRow As DataRow In DtHdr.Rows
                    If dRow(5) = 1 Then
                        f = ""
                        Try
                            ' A null or unconvertible date leaves f empty, so `trdate` is left out
                            ' of the SET list and the stored date is kept.
                            If Not IsDBNull(dRow(2)) Then
                                vardate = dRow(2)
                                f = vardate.ToString("yyyyMMdd")
                            End If
                        Catch ex As Exception
                        End Try
                        MySql = "`user_update`='" & strusr & "',`grpu`='" & strgrp & "',`no_faktur`='" & MySqlHelper.EscapeString(dRow(3).ToString) & "',`remarks`='" & MySqlHelper.EscapeString(dRow(4).ToString) & "'"
                        If f <> "" Then
                            MySql = MySql & ",`trdate`='" & f & "'"
                        End If

                        ' Each statement gets its own parameter name, @trno0, @trno1 and so on,
                        ' because all of them live in one command's parameter collection. With two
                        ' flagged rows the batch holds two UPDATEs, bound to @trno0 and @trno1.
                        MySql = "UPDATE `trhinvfa` SET " & MySql & " WHERE `branch`='" & strgbra & "' AND `trno`=@trno" & n & "; "
                        cmd.Parameters.AddWithValue("@trno" & n, dRow(1).ToString)
                        n += 1
                        payCash = payCash & MySql

                        Try
                            If StrTrno = "" Then
                                StrTrno = dRow(1).ToString
                            Else
                                StrTrno = StrTrno & " , " & dRow(1).ToString
                            End If
                        Catch ex As Exception
                            If Strtrnoerr = "" Then
                                Strtrnoerr = dRow(1).ToString
                            Else
                                Strtrnoerr = Strtrnoerr & " , " & dRow(1).ToString
                            End If
                        End Try
                    End If
                Next
                If payCash <> "" Then
                    ' The whole batch runs between LOCK TABLES and UNLOCK TABLES in a single
                    ' ExecuteNonQuery call.
                    payCash = "LOCK TABLES `trhinvfa` WRITE; " & payCash & " UNLOCK TABLES; "
                    cmd.Connection = con
                    cmd.CommandText = payCash
                    cmd.ExecuteNonQuery()
                End If

            Catch ex As Exception
                MessageBox.Show("error " & ex.Message)
                ' Any exception from opening or executing marks every collected trno as failed,
                ' since the batch ran as one unit.
                Strtrnoerr = StrTrno
                StrTrno = ""

            End Try
            con.Close()
            ' Success and failure lists each get a prefix and are shown together, separated by a
            ' newline. Nothing is shown when no row was flagged.
            If StrTrno <> "" Or Strtrnoerr <> "" Then
                If StrTrno <> "" Then
                    StrTrno = "Transaksi yang berhasil disimpan " + StrTrno
                End If
                If Strtrnoerr <> "" Then
                    Strtrnoerr = "Transaksi yang gagal disimpan " + Strtrnoerr
                End If
                MessageBox.Show(StrTrno & ControlChars.NewLine & Strtrnoerr)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Column 10 chooses the action for each row: 1 edits the line, 2 deletes it, and any other
    ''' value skips it. Column 18 is the invoice number and column 13 the line. Each edited or
    ''' deleted row is committed in its own transaction, so earlier rows stay saved if a later one
    ''' fails.
    ''' </summary>
    Public Sub PsaveFisik()
        GridInv.UpdateData()

        If DTINV.Rows.Count > 0 Then
            Dim con As New MySqlConnection
            Dim ObteNiaTra1 As ObteNiaTra
            ObteNiaTra1 = New ObteNiaTra
            con = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Dim trno, trnosbk As Integer
            Dim Strtrno, StrtrnoErr, StrtrnoDel, strtrnocrdel As String
            Dim decTotalAmt As Decimal
            Dim cmd As MySqlCommand
            Dim dr As MySqlDataReader
            Dim strinvcons, sDate As String
            Strtrno = ""
            StrtrnoErr = ""
            strtrnocrdel = ""
            sDate = ""
            StrtrnoDel = ""
            ' The form code for "INV" becomes the `inv_cons` filter in every `trdarfa` query and
            ' update below.
            strinvcons = ObteNiaTra1.F_formcode("INV")
            Try
                ' An exception outside the per-row Try blocks, such as in the lookups, ends the
                ' loop. Rows committed before that point stay committed.
                Con.Open()

                For Each dRow As DataRow In DTINV.Rows
                    MySql = ""
                    decTotalAmt = 0
                    trno = 0
                    trnosbk = 0
                    ' The lookups run only for rows that will be edited or deleted. They find the
                    ' receivable trno and the `sbk` trno that the amount change also has to reach.
                    If dRow(10) > 0 Then
                        MySql = "select distinct `trno`  from `trdarfa` where `branch`='" & strgbra & "' AND `inv_no`=@invno AND `inv_cons`='" & strinvcons & "'"
                        cmd = New MySqlCommand(MySql, Con)
                        cmd.Parameters.AddWithValue("@invno", dRow(18).ToString)
                        dr = cmd.ExecuteReader
                        ' Only the first returned row is used. If none is found, trno stays 0.
                        While dr.Read()
                            trno = IIf(IsDBNull(dr.GetInt64("trno")), 0, dr.GetInt64("trno"))
                            Exit While
                        End While
                        dr.Close()
                        Try
                            Dim vardate As Date
                            ' Column 19 must be a date. If it is not, the exception clears sDate
                            ' and the `trdsbkfa`/`trhsbkfa` updates are skipped for this row.
                            vardate = dRow(19)
                            sDate = vardate.ToString("yyyyMMdd")
                            MySql = "select distinct `trno`  from `trdsbkfa` where `branch`='" & strgbra & "' AND `trdate`='" & sDate & "'"
                            cmd = New MySqlCommand(MySql, Con)
                            dr = cmd.ExecuteReader
                            While dr.Read()
                                trnosbk = IIf(IsDBNull(dr.GetInt64("trno")), 0, dr.GetInt64("trno"))
                                Exit While
                            End While
                            dr.Close()
                        Catch ex As Exception
                            sDate = ""
                        End Try
                        ' The lookup query text is cleared so that case 1 can build its SET list
                        ' from empty.
                        MySql = ""
                    End If
                    Select Case dRow(10)
                        Case 1
                            ' Each pair compares a current value with a second column (15, 16, 23,
                            ' 24, 27). Only fields that differ are added to the SET list.
                            If dRow(3) <> dRow(15) Then
                                If MySql.Trim = "" Then
                                    MySql = "`price`=@price"
                                Else
                                    MySql = MySql & ",`price`=@price"
                                End If

                            End If
                            If dRow(4) <> dRow(16) Then
                                If MySql.Trim = "" Then
                                    MySql = "`qty`=@qty"
                                Else
                                    MySql = MySql & ",`qty`=@qty"
                                End If

                            End If
                            If dRow(6) <> dRow(23) Then
                                If MySql.Trim = "" Then
                                    MySql = "`disc`=@disc"
                                Else
                                    MySql = MySql & ",`disc`=@disc"
                                End If

                            End If
                            If dRow(7) <> dRow(24) Then
                                If MySql.Trim = "" Then
                                    MySql = "`disca`=@disca"
                                Else
                                    MySql = MySql & ",`disca`=@disca"
                                End If

                            End If

                            If dRow(26) <> dRow(27) Then
                                If MySql.Trim = "" Then
                                    MySql = "`harga_modal`=@harga_modal"
                                Else
                                    MySql = MySql & ",`harga_modal`=@harga_modal"
                                End If

                            End If

                            ' Column 8 against column 25 gives the signed amount change. For
                            ' example, 150 against 100 gives 50, which is added to `tagihan`,
                            ' `pay_cash`, `pembayaran`, `penerimaan`, `cash` and `setoran`.
                            If dRow(8) <> dRow(25) Then
                                decTotalAmt = dRow(8) - dRow(25)
                            End If
                            ' The write is gated on the SET list. A row whose only difference is
                            ' between columns 8 and 25 therefore writes nothing.
                            If MySql.Trim <> "" Then
                                Dim trx1 As MySqlTransaction = Nothing
                                Try

                                    ' In `trdinvfa` and `trhinvfa` the `trno` column is matched
                                    ' against @invno, the invoice number from column 18.
                                    MySql = "UPDATE `trdinvfa` SET `user_update`='" & strusr & "',`grpu`='" & strgrp & "'," & MySql & " WHERE `branch`='" & strgbra & "' AND `trno`=@invno AND `line`=@line; "
                                    StrtrnoDel = MySql
                                    ' The linked totals are touched only when the amount actually
                                    ' changed. The `sbk` tables are included only when a date was
                                    ' resolved, and `trhsbkfa` only when its trno was found.
                                    If decTotalAmt <> 0 Then
                                        MySql = "UPDATE `trhinvfa` SET `user_update`='" & strusr & "',`grpu`='" & strgrp & "',`tagihan`=`tagihan`+@amt,`pay_cash`=`pay_cash`+@amt WHERE `branch`='" & strgbra & "' AND `trno`=@invno; "
                                        StrtrnoDel = StrtrnoDel & MySql
                                        MySql = "UPDATE `trdarfa` SET `user_update`='" & strusr & "',`grpu`='" & strgrp & "',`pembayaran`=`pembayaran`+@amt,`cash`=`cash`+@amt WHERE `branch`='" & strgbra & "' AND `inv_no`=@invno AND `inv_cons`='" & strinvcons & "' LIMIT 1; "
                                        StrtrnoDel = StrtrnoDel & MySql
                                        MySql = "UPDATE `trharfa` SET `user_update`='" & strusr & "',`grpu`='" & strgrp & "',`penerimaan`=`penerimaan`+@amt,`cash`=`cash`+@amt WHERE `branch`='" & strgbra & "' AND `trno`='" & _
                                         trno & "'; "
                                        StrtrnoDel = StrtrnoDel & MySql
                                        If sDate <> "" Then
                                            MySql = "UPDATE `trdsbkfa` SET `user_update`='" & strusr & "',`grpu`='" & strgrp & "',`setoran`=`setoran`+@amt WHERE `branch`='" & strgbra & "' AND `trdate`='" & sDate & "'; "
                                            StrtrnoDel = StrtrnoDel & MySql
                                            If trnosbk > 0 Then
                                                MySql = "UPDATE `trhsbkfa` SET `user_update`='" & strusr & "',`grpu`='" & strgrp & "',`setoran`=`setoran`+@amt WHERE `branch`='" & strgbra & "' AND `trno`='" & _
                                                trnosbk & "'; "
                                                StrtrnoDel = StrtrnoDel & MySql
                                            End If
                                        End If
                                    End If
                                    ' Every statement for this line runs in one transaction. A
                                    ' failure rolls all of them back together, so the totals stay
                                    ' consistent with the line.
                                    trx1 = Con.BeginTransaction()
                                    cmd = New MySqlCommand(StrtrnoDel, Con)
                                    cmd.Transaction = trx1
                                    cmd.Parameters.AddWithValue("@invno", dRow(18).ToString)
                                    cmd.Parameters.AddWithValue("@line", dRow(13).ToString)
                                    ' Every parameter is supplied even when its column is not in
                                    ' the SET list, because the statement text changes from row to
                                    ' row.
                                    cmd.Parameters.AddWithValue("@price", dRow(3))
                                    cmd.Parameters.AddWithValue("@qty", dRow(4))
                                    cmd.Parameters.AddWithValue("@disc", dRow(6))
                                    cmd.Parameters.AddWithValue("@disca", dRow(7))
                                    cmd.Parameters.AddWithValue("@harga_modal", dRow(26))
                                    cmd.Parameters.AddWithValue("@amt", decTotalAmt)
                                    cmd.ExecuteNonQuery()
                                    trx1.Commit()
                                    trx1 = Nothing
                                    If Strtrno = "" Then
                                        Strtrno = dRow(18).ToString & " (" & dRow(1).ToString & ")"
                                    Else
                                        Strtrno = Strtrno & " , " & dRow(18).ToString & " (" & dRow(1).ToString & ")"
                                    End If
                                Catch ex As Exception
                                    ' trx1 is reset to Nothing after Commit, so Rollback only runs
                                    ' when the transaction is still open.
                                    If trx1 IsNot Nothing Then trx1.Rollback()
                                    MessageBox.Show("Error " & ex.Message)
                                    If StrtrnoErr = "" Then
                                        StrtrnoErr = dRow(18).ToString & " (" & dRow(1).ToString & " / " & "hapus )"
                                    Else
                                        StrtrnoErr = StrtrnoErr & " , " & dRow(18).ToString & " (" & dRow(1).ToString & " / " & "hapus)"
                                    End If
                                End Try
                            End If
                        Case 2
                            Dim trx2 As MySqlTransaction = Nothing
                            Try
                                MySql = "DELETE FROM trdinvfa WHERE `branch`='" & strgbra & "' AND `trno`=@invno AND `line`=@line; "
                                StrtrnoDel = MySql
                                ' On delete, the whole amount in column 25 is subtracted from the
                                ' linked totals. For example, 100 lowers `tagihan`, `pay_cash`,
                                ' `pembayaran`, `penerimaan`, `cash` and `setoran` by 100.
                                decTotalAmt = dRow(25)
                                MySql = "UPDATE `trhinvfa` SET `user_update`='" & strusr & "',`grpu`='" & strgrp & "',`tagihan`=`tagihan`-@amt,`pay_cash`=`pay_cash`-@amt WHERE `branch`='" & strgbra & "' AND `trno`=@invno; "
                                StrtrnoDel = StrtrnoDel & MySql
                                MySql = "UPDATE `trdarfa` SET `user_update`='" & strusr & "',`grpu`='" & strgrp & "',`pembayaran`=`pembayaran`-@amt,`cash`=`cash`-@amt WHERE `branch`='" & strgbra & "' AND `inv_no`=@invno AND `inv_cons`='" & strinvcons & "' LIMIT 1; "
                                StrtrnoDel = StrtrnoDel & MySql
                                ' trno comes from the `trdarfa` lookup above. It is 0 when no
                                ' receivable row matched.
                                MySql = "UPDATE `trharfa` SET `user_update`='" & strusr & "',`grpu`='" & strgrp & "',`penerimaan`=`penerimaan`-@amt,`cash`=`cash`-@amt WHERE `branch`='" & strgbra & "' AND `trno`='" & _
                                       trno & "'; "
                                StrtrnoDel = StrtrnoDel & MySql
                                If sDate <> "" Then
                                    MySql = "UPDATE `trdsbkfa` SET `user_update`='" & strusr & "',`grpu`='" & strgrp & "',`setoran`=`setoran`-@amt WHERE `branch`='" & strgbra & "' AND `trdate`='" & sDate & "'; "
                                    StrtrnoDel = StrtrnoDel & MySql
                                    If trnosbk > 0 Then
                                        MySql = "UPDATE `trhsbkfa` SET `user_update`='" & strusr & "',`grpu`='" & strgrp & "',`setoran`=`setoran`-@amt WHERE `branch`='" & strgbra & "' AND `trno`='" & _
                                        trnosbk & "'; "
                                        StrtrnoDel = StrtrnoDel & MySql
                                    End If
                                End If

                                ' The delete and all the subtractions commit or roll back as one
                                ' unit for this line.
                                trx2 = Con.BeginTransaction()
                                cmd = New MySqlCommand(StrtrnoDel, Con)
                                cmd.Transaction = trx2
                                cmd.Parameters.AddWithValue("@invno", dRow(18).ToString)
                                cmd.Parameters.AddWithValue("@line", dRow(13).ToString)
                                cmd.Parameters.AddWithValue("@amt", decTotalAmt)
                                cmd.ExecuteNonQuery()
                                trx2.Commit()
                                trx2 = Nothing
                                ' Deleted lines are listed apart from edited ones so the final
                                ' message can report them separately.
                                If strtrnocrdel = "" Then
                                    strtrnocrdel = dRow(18).ToString & " (" & dRow(1).ToString & ")"
                                Else
                                    strtrnocrdel = strtrnocrdel & " , " & dRow(18).ToString & " (" & dRow(1).ToString & ")"
                                End If

                            Catch ex As Exception
                                ' The exception message is not shown here. The line only appears
                                ' in the failure list.
                                If trx2 IsNot Nothing Then trx2.Rollback()
                                If StrtrnoErr = "" Then
                                    StrtrnoErr = dRow(18).ToString & " (" & dRow(1).ToString & " / " & "edit)"
                                Else
                                    StrtrnoErr = StrtrnoErr & " , " & dRow(18).ToString & " (" & dRow(1).ToString & " / " & "edit)"
                                End If
                            End Try
                    End Select
                Next

            Catch ex As Exception
                MessageBox.Show("error " & ex.Message)
            End Try
            Con.Close()

            ' Up to three prefixed lists are shown: saved, deleted and failed, each on its own
            ' line.
            If Strtrno <> "" Or StrtrnoErr <> "" Or strtrnocrdel <> "" Then
                If Strtrno <> "" Then
                    Strtrno = "Transaksi yang berhasil disimpan " + Strtrno
                End If
                If strtrnocrdel <> "" Then
                    strtrnocrdel = "Transaksi yang berhasil dihapus " + strtrnocrdel
                End If
                If StrtrnoErr <> "" Then
                    StrtrnoErr = "Transaksi yang gagal disimpan " + StrtrnoErr
                End If
                MessageBox.Show(Strtrno & ControlChars.NewLine & strtrnocrdel & ControlChars.NewLine & StrtrnoErr)

            End If
        End If
    End Sub

End Class
