' Writes the edits and deletions made in GridInvS back to MySQL, one DTSEV row at a time, and
' keeps related running totals in step. Column 9 of each row selects the action: 1 updates the
' invoice detail line in trdinvfb, 2 deletes it, and rows with any other value are skipped. When a
' payment amount changes or a line is removed, the difference is applied in the same batch and
' transaction to the invoice header, the receivable detail and header, and the daily deposit
' detail and header. Each row's outcome is added to one of three text lists, and these are shown
' together after the connection closes.
Imports MySql.Data.MySqlClient
Partial Public Class FrmInvQEdit
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Columns read per row: 2 to 8 are the current values and 12, 13, 14, 21 and 22 the originals
    ''' they are compared with. Column 15 is the invoice trno, 10 the line, 16 the deposit date, 18
    ''' the receivable inv_no, and 23 the cost price.
    ''' </summary>
    Public Sub PsaveSev()
        ' Runs first so that pending grid edits are in DTSEV before the rows are read.
        GridInvS.UpdateData()
        ' An empty table opens no connection and shows no message.
        If DTSEV.Rows.Count > 0 Then
            Dim acon As New MySqlConnection
            Dim selisih As Decimal
            Dim dtp1, dtx As Date
            Dim strinvcons As String
            Dim trin As Integer
            Dim strtop As Integer
            Dim obteniaTra As New ObteNiaTra
            acon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Dim QBB As String = ""
            Dim QDD As String = ""
            Dim QCC As String = ""
            Dim stdt As String = ""
            Dim QSQL As String = ""
            ' The invoice code is fetched once and shared by every row, as @invcons in both the
            ' lookup and the updates.
            strinvcons = obteniaTra.F_formcode("INV")
            Try
                acon.Open()
                ' One connection serves all rows. Each row gets its own transaction, so a failed
                ' row does not undo rows that were already committed.
                For Each dr As DataRow In DTSEV.Rows
                    ' MySql is not declared here; it is reused as the SQL text and then as the SET
                    ' clause, so it is cleared for each row. Resetting selisih, trin and strtop
                    ' keeps values from the previous row out of this row's totals.
                    MySql = ""
                    selisih = 0
                    trin = 0
                    strtop = 0
                    ' The two lookups run only for rows that will be edited or deleted. Other rows
                    ' skip them and also match no Case below.
                    If dr(9) > 0 Then
                        MySql = "select distinct `trno`  from `trdarfa` where `branch`=@branch AND `inv_no`=@invno AND `inv_cons`=@invcons"
                        Dim Cmdtop2 As New MySqlCommand(MySql, acon)
                        Cmdtop2.Parameters.AddWithValue("@branch", strgbra)
                        Cmdtop2.Parameters.AddWithValue("@invno", dr(18).ToString)
                        Cmdtop2.Parameters.AddWithValue("@invcons", strinvcons)
                        Dim MyLOc2 As MySqlDataReader = Cmdtop2.ExecuteReader()
                        ' Only the first trno returned is used. If nothing matches, trin stays 0
                        ' and the trharfa update then targets trno 0.
                        While MyLOc2.Read
                            trin = IIf(IsDBNull(MyLOc2.GetInt64("trno")) = True, 0, MyLOc2.GetInt64("trno"))
                            Exit While
                        End While
                        MyLOc2.Close()
                        ' A value in column 16 that is not a date, or a failed deposit query,
                        ' lands in the Catch and clears stdt. That later drops both deposit table
                        ' updates for the row.
                        Try
                            dtx = dr(16)
                            ' trdate is compared as a yyyyMMdd string. For example, 5 March 2024
                            ' gives "20240305".
                            stdt = dtx.ToString("yyyyMMdd")
                            MySql = "select distinct `trno`  from `trdsbkfa` where `branch`=@branch AND `trdate`=@stdt"
                            Cmdtop2 = New MySqlCommand(MySql, acon)
                            Cmdtop2.Parameters.AddWithValue("@branch", strgbra)
                            Cmdtop2.Parameters.AddWithValue("@stdt", stdt)
                            MyLOc2 = Cmdtop2.ExecuteReader()
                            While MyLOc2.Read
                                strtop = IIf(IsDBNull(MyLOc2.GetInt64("trno")) = True, 0, MyLOc2.GetInt64("trno"))
                                Exit While
                            End While
                            MyLOc2.Close()
                        Catch ex As Exception
                            stdt = ""
                        End Try
                        ' Cleared so the SET clause built by Case 1 starts empty and holds no
                        ' lookup SQL.
                        MySql = ""
                    End If
                    Select Case dr(9)
                        Case 1
                            ' Each changed column adds its own assignment to the SET clause. The
                            ' first one is written bare and later ones get a leading comma, so the
                            ' clause never starts with a comma.
                            If dr(2) <> dr(14) Then
                                If MySql.Trim = "" Then
                                    MySql = "`noref`=@noref"
                                Else
                                    MySql = MySql + ",`noref`=@noref"
                                End If
                            End If
                            ' A null or unconvertible date in column 3 leaves tgl3 empty, so
                            ' dt_topup is left unchanged and no error is raised.
                            Dim tgl3 As String = ""
                            Try
                                If IsDBNull(dr(3)) = False Then
                                    dtp1 = dr(3)
                                    tgl3 = dtp1.ToString("yyyyMMdd")
                                End If
                            Catch ex As Exception

                            End Try
                            If tgl3 <> "" Then
                                If MySql.Trim = "" Then
                                    MySql = "`dt_topup`=@dttopup"
                                Else
                                    MySql = MySql + ",`dt_topup`=@dttopup"
                                End If
                            End If
                            If dr(4) <> dr(21) Then
                                If MySql.Trim = "" Then
                                    MySql = "`hour_topup`=@hourtopup"
                                Else
                                    MySql = MySql + ",`hour_topup`=@hourtopup"
                                End If
                            End If
                            If dr(5) <> dr(13) Then
                                If MySql.Trim = "" Then
                                    MySql = "`qty`=@qty"
                                Else
                                    MySql = MySql + ",`qty`=@qty"
                                End If
                            End If
                            ' A change in column 6 writes both disc and disca. disca takes column
                            ' 7 even when column 7 itself is unchanged.
                            If dr(6) <> dr(12) Then
                                If MySql.Trim = "" Then
                                    MySql = "`disc`=@disc,`disca`=@disca"
                                Else
                                    MySql = MySql + ",`disc`=@disc,`disca`=@disca"
                                End If
                            End If
                            If dr(8) <> dr(22) Then
                                If MySql.Trim = "" Then
                                    MySql = "`bayar`=@bayar"
                                Else
                                    MySql = MySql + ",`bayar`=@bayar"
                                End If
                            End If
                            ' harga_modal is added without a comparison. The clause is therefore
                            ' never empty, and the check below always lets the update run.
                            If MySql.Trim = "" Then
                                MySql = "`harga_modal`=@hargamodal"
                            Else
                                MySql = MySql + ",`harga_modal`=@hargamodal"
                            End If

                            ' The difference is new payment minus old. For example, bayar changed
                            ' from 100000 to 150000 gives selisih 50000, which raises every total
                            ' below by 50000. A reduction gives a negative selisih and lowers
                            ' them.
                            If dr(8) <> dr(22) Then
                                selisih = dr(8) - dr(22)
                            End If

                            If MySql.Trim <> "" Then
                                Dim trx1 As MySqlTransaction = Nothing
                                Try
                                    ' The line update is the first statement of a batch. The total
                                    ' updates are appended after it, and the whole text runs as
                                    ' one command.
                                    MySql = "UPDATE `trdinvfb` SET `user_update`=@usr,`grpu`=@grp," + MySql + " WHERE `branch`=@branch AND `trno`=@trno AND `line`=@line; "
                                    QSQL = MySql

                                    ' With an unchanged payment, only the trdinvfb line is
                                    ' updated.
                                    If selisih <> 0 Then
                                        MySql = "UPDATE `trhinvfa` SET `user_update`=@usr,`grpu`=@grp,`tagihan`=`tagihan`+@selisih,`tagihan_sev`=`tagihan_sev`+@selisih, `pay_cash`=`pay_cash`+@selisih WHERE `branch`=@branch AND `trno`=@trno; "
                                        QSQL = QSQL + MySql

                                        ' LIMIT 1 keeps the adjustment to one matching receivable
                                        ' row, so the same amount is not added to several rows.
                                        MySql = "UPDATE `trdarfa` SET `user_update`=@usr,`grpu`=@grp,`pembayaran`=`pembayaran`+@selisih,`cash`=`cash`+@selisih WHERE `branch`=@branch AND `inv_no`=@trno AND `inv_cons`=@invcons LIMIT 1; "
                                        QSQL = QSQL + MySql

                                        MySql = "UPDATE `trharfa` SET `user_update`=@usr,`grpu`=@grp,`penerimaan`=`penerimaan`+@selisih,`cash`=`cash`+@selisih WHERE `branch`=@branch AND `trno`=@trin; "
                                        QSQL = QSQL + MySql

                                        ' The deposit totals are adjusted only when a deposit date
                                        ' was read. The header is adjusted only when a trdsbkfa
                                        ' trno greater than 0 was found.
                                        If stdt <> "" Then
                                            MySql = "UPDATE `trdsbkfa` SET `user_update`=@usr,`grpu`=@grp,`setoran`=`setoran`+@selisih WHERE `branch`=@branch AND `trdate`=@stdt; "
                                            QSQL = QSQL + MySql

                                            If strtop > 0 Then
                                                MySql = "UPDATE `trhsbkfa` SET `user_update`=@usr,`grpu`=@grp,`setoran`=`setoran`+@selisih WHERE `branch`=@branch AND `trno`=@strtop; "
                                                QSQL = QSQL + MySql
                                            End If
                                        End If
                                    End If
                                    ' The transaction starts only after the SQL text is complete,
                                    ' so errors while building it happen before any transaction is
                                    ' opened.
                                    trx1 = acon.BeginTransaction()
                                    Dim cmdtmp As New MySqlCommand(QSQL, acon)
                                    cmdtmp.Transaction = trx1
                                    cmdtmp.Parameters.AddWithValue("@usr", strusr)
                                    cmdtmp.Parameters.AddWithValue("@grp", strgrp)
                                    cmdtmp.Parameters.AddWithValue("@branch", strgbra)
                                    ' Every parameter is bound whether or not its placeholder
                                    ' appears in the batch, so the same binding block serves every
                                    ' mix of changed columns.
                                    cmdtmp.Parameters.AddWithValue("@trno", dr(15).ToString)
                                    cmdtmp.Parameters.AddWithValue("@line", dr(10).ToString)
                                    cmdtmp.Parameters.AddWithValue("@selisih", selisih)
                                    cmdtmp.Parameters.AddWithValue("@invcons", strinvcons)
                                    cmdtmp.Parameters.AddWithValue("@trin", trin.ToString)
                                    cmdtmp.Parameters.AddWithValue("@stdt", stdt)
                                    cmdtmp.Parameters.AddWithValue("@strtop", strtop.ToString)
                                    cmdtmp.Parameters.AddWithValue("@noref", dr(2))
                                    cmdtmp.Parameters.AddWithValue("@dttopup", tgl3)
                                    cmdtmp.Parameters.AddWithValue("@hourtopup", dr(4))
                                    cmdtmp.Parameters.AddWithValue("@qty", dr(5))
                                    cmdtmp.Parameters.AddWithValue("@disc", dr(6))
                                    cmdtmp.Parameters.AddWithValue("@disca", dr(7))
                                    cmdtmp.Parameters.AddWithValue("@bayar", dr(8))
                                    cmdtmp.Parameters.AddWithValue("@hargamodal", dr(23))
                                    cmdtmp.ExecuteNonQuery()
                                    trx1.Commit()
                                    trx1 = Nothing
                                    ' Successful edits are listed as "trno (column 1)" and joined
                                    ' with " , ".
                                    If QBB = "" Then
                                        QBB = dr(15).ToString + " (" + dr(1).ToString + ")"
                                    Else
                                        QBB = QBB + " , " + dr(15).ToString + " (" + dr(1).ToString + ")"
                                    End If
                                Catch ex As Exception
                                    ' A failed batch is rolled back as a whole, so the line change
                                    ' and the total changes stay consistent. The error is shown,
                                    ' and the row is listed with the "/ edit" tag.
                                    PRollback(trx1)
                                    MessageBox.Show(ex.Message)
                                    If QDD = "" Then
                                        QDD = dr(15).ToString + " (" + dr(1).ToString + " / edit)"
                                    Else
                                        QDD = QDD + " , " + dr(15).ToString + " (" + dr(1).ToString + " / edit)"
                                    End If
                                End Try
                            End If
                        Case 2
                            Dim trx2 As MySqlTransaction = Nothing
                            Try
                                ' A deletion removes the line and subtracts the line's original
                                ' payment (column 22) from the same totals that an edit adds to.
                                ' For example, a line paid 75000 lowers tagihan, pembayaran,
                                ' penerimaan and setoran by 75000 each.
                                MySql = "DELETE FROM trdinvfb WHERE `branch`=@branch AND `trno`=@trno AND `line`=@line; "
                                QSQL = MySql
                                selisih = dr(22)
                                MySql = "UPDATE `trhinvfa` SET `user_update`=@usr,`grpu`=@grp,`tagihan`=`tagihan`-@selisih,`tagihan_sev`=`tagihan_sev`-@selisih,`pay_cash`=`pay_cash`-@selisih WHERE `branch`=@branch AND `trno`=@trno; "
                                QSQL = QSQL + MySql

                                MySql = "UPDATE `trdarfa` SET `user_update`=@usr,`grpu`=@grp,`pembayaran`=`pembayaran`-@selisih,`cash`=`cash`-@selisih WHERE `branch`=@branch AND `inv_no`=@trno AND `inv_cons`=@invcons LIMIT 1; "
                                QSQL = QSQL + MySql

                                MySql = "UPDATE `trharfa` SET `user_update`=@usr,`grpu`=@grp,`penerimaan`=`penerimaan`-@selisih,`cash`=`cash`-@selisih WHERE `branch`=@branch AND `trno`=@trin; "
                                QSQL = QSQL + MySql

                                ' As with edits, the deposit tables are touched only when the date
                                ' lookup gave a date and, for the header, a trno above 0.
                                If stdt <> "" Then
                                    MySql = "UPDATE `trdsbkfa` SET `user_update`=@usr,`grpu`=@grp,`setoran`=`setoran`-@selisih WHERE `branch`=@branch AND `trdate`=@stdt; "
                                    QSQL = QSQL + MySql
                                    If strtop > 0 Then
                                        MySql = "UPDATE `trhsbkfa` SET `user_update`=@usr,`grpu`=@grp,`setoran`=`setoran`-@selisih WHERE `branch`=@branch AND `trno`=@strtop; "
                                        QSQL = QSQL + MySql
                                    End If
                                End If
                                ' The delete and all subtractions run as one batch in one
                                ' transaction, so a failure leaves none of them applied.
                                trx2 = acon.BeginTransaction()
                                Dim cmdtmp2 As New MySqlCommand(QSQL, acon)
                                cmdtmp2.Transaction = trx2
                                cmdtmp2.Parameters.AddWithValue("@usr", strusr)
                                cmdtmp2.Parameters.AddWithValue("@grp", strgrp)
                                cmdtmp2.Parameters.AddWithValue("@branch", strgbra)
                                cmdtmp2.Parameters.AddWithValue("@trno", dr(15).ToString)
                                cmdtmp2.Parameters.AddWithValue("@line", dr(10).ToString)
                                cmdtmp2.Parameters.AddWithValue("@selisih", selisih)
                                cmdtmp2.Parameters.AddWithValue("@invcons", strinvcons)
                                cmdtmp2.Parameters.AddWithValue("@trin", trin.ToString)
                                cmdtmp2.Parameters.AddWithValue("@stdt", stdt)
                                cmdtmp2.Parameters.AddWithValue("@strtop", strtop.ToString)
                                cmdtmp2.ExecuteNonQuery()
                                trx2.Commit()
                                trx2 = Nothing
                                ' Successful deletions are collected separately from edits so the
                                ' summary can report them apart.
                                If QCC = "" Then
                                    QCC = dr(15).ToString + " (" + dr(1).ToString + ")"
                                Else
                                    QCC = QCC + " , " + dr(15).ToString + " (" + dr(1).ToString + ")"
                                End If
                            Catch ex As Exception
                                ' The rollback runs only if the transaction was started. Unlike
                                ' edit failures, no error message is shown here; the row only
                                ' appears in the failure list with the "/ hapus" tag.
                                If trx2 IsNot Nothing Then trx2.Rollback()

                                If QDD = "" Then
                                    QDD = dr(15).ToString + " (" + dr(1).ToString + " / hapus )"
                                Else
                                    QDD = QDD + " , " + dr(15).ToString + " (" + dr(1).ToString + " / hapus)"
                                End If
                            End Try

                    End Select
                Next
            Catch ex As Exception
                ' Errors outside the per-row handlers, such as a failed connection or a failed
                ' receivable lookup, end the whole loop. Rows after that point are not processed.
                MessageBox.Show("error " + ex.Message)
            End Try
            ' Reached after the outer Catch as well, so the connection is closed even when
            ' processing stopped early.
            acon.Close()
            ' The summary appears only if at least one row was saved, deleted or failed. Each
            ' non-empty list gets its own heading for saved, deleted or failed rows.
            If QBB <> "" Or QDD <> "" Or QCC <> "" Then
                If QBB <> "" Then
                    QBB = "Transaksi yang berhasil disimpan " + QBB
                End If
                If QCC <> "" Then
                    QCC = "Transaksi yang berhasil dihapus " + QCC
                End If
                If QDD <> "" Then
                    QDD = "Transaksi yang gagal disimpan " + QDD
                End If
                ' The three parts are always joined with line breaks, so an empty list leaves a
                ' blank line in the message.
                MessageBox.Show(QBB + vbCrLf + QCC + vbCrLf + QDD)
            End If
        End If
    End Sub

End Class
