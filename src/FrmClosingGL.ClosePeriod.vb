' Closes a general-ledger month for the current branch and carries account balances forward into
' the next month. BukuBesar marks the chosen period closed and the next one open. It then loads
' the period's opening balances and its cash and bank journal lines into the DtJurTrx table of a
' DSGL dataset, each row with a formatted account number and a D/K balance side. Next it computes
' a running balance per account, keeps one row per account and adds a current-year profit or loss
' row from Rugilaba. Inside one transaction it replaces the next month's saldo_rekening rows with
' these balances, while RTBoxSql receives a readable text copy of the statements as they are
' built.
Imports MySql.Data.MySqlClient

Partial Public Class FrmClosingGL
    Inherits Form

    ''' <summary>
    ''' Runs the whole close on the selected CboPeriode row, where cell 1 holds the year and cell 2
    ''' the month. The connection is opened and closed twice, once for reading and once for the
    ''' write transaction, and the wait cursor is reset on each handled exit.
    ''' </summary>
    Public Sub BukuBesar()
        Dim CrCon As MySqlConnection = New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim strsql As String
        Dim rdr As MySqlDataReader
        Dim reffcadangan, reffbm, reffbk As String
        Dim jenis_jur As String
        Dim noreff2, noreff4 As String
        strsql = ""
        Dim kdtransaksi As String = ""
        Dim perno As String
        Dim KD_Trans As String = ""
        Dim cektransaksi As String = ""
        perno = ""
        Dim jennorek As String = ""
        Dim rugi As Decimal
        Dim con As New NorneMex
        Dim jumnoreff As Integer
        Dim mytra As New ObteNiaTra
        Dim row1 As DataRow
        ' F_con builds the connection from the shared server settings and the GL database name; it
        ' is opened only inside the Try below.
        CrCon = con.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbGL)

        'tampungan sementara dataset  
        Dim DS As New DSGL
        Dim DSd As New DSGL

        Dim BlnAwal As Integer

        ' BlnAwal takes the last two characters of the month cell text, so "07" and "7" both give
        ' 7. It filters the reads, while the status update uses the cell values directly.
        BlnAwal = Integer.Parse(Strings.Right(CboPeriode.ActiveRow.Cells(2).Text.Trim(), 2))

        Dim cmd As MySqlCommand
        Dim tglf As DateTime
        Dim totalDetail As Decimal
        Dim nextYear, nextMonth As Object

        Try

            ' The status update runs on its own before any read and outside the later transaction:
            ' the selected month gets status 'C' and the following month 'O', and nothing later
            ' reverses it if a read fails.
            CrCon.Open()
            strsql = " UPDATE `master_periode` SET `user_update`=@user,`grpu`=@grp,`status`='C' WHERE `branch`=@branch and `year`=@year and `month`=@month;"
            ' December rolls over, so month 12 of year Y opens month 1 of Y+1, and any other month
            ' M opens M+1 of the same year. Both branches send the same SQL text; only the
            ' parameter values differ.
            If CboPeriode.ActiveRow.Cells(2).Value = 12 Then
                strsql = strsql & " UPDATE `master_periode` SET `user_update`=@user,`grpu`=@grp,`status`='O' WHERE `branch`=@branch and `year`=@nextyear and `month`=@nextmonth;"
                nextYear = CboPeriode.ActiveRow.Cells(1).Value + 1
                nextMonth = 1
            Else
                strsql = strsql & " UPDATE `master_periode` SET `user_update`=@user,`grpu`=@grp,`status`='O' WHERE `branch`=@branch and `year`=@nextyear and `month`=@nextmonth;"
                nextYear = CboPeriode.ActiveRow.Cells(1).Value
                nextMonth = CboPeriode.ActiveRow.Cells(2).Value + 1
            End If

            cmd = New MySqlCommand(strsql, CrCon)
            cmd.Parameters.AddWithValue("@user", strusr)
            cmd.Parameters.AddWithValue("@grp", strgrp)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@year", CboPeriode.ActiveRow.Cells(1).Value)
            cmd.Parameters.AddWithValue("@month", CboPeriode.ActiveRow.Cells(2).Value)
            cmd.Parameters.AddWithValue("@nextyear", nextYear)
            cmd.Parameters.AddWithValue("@nextmonth", nextMonth)
            ' A timeout of 0 lets the update run with no time limit.
            cmd.CommandTimeout = 0
            cmd.ExecuteNonQuery()

            ' These three prefixes label cash journal lines by jenis_jurnal below; reffbm and
            ' reffbk are reassigned later for the bank journals.
            reffbk = mytra.F_formcode("JPB")
            reffbm = mytra.F_formcode("JM")
            reffcadangan = mytra.F_formcode("JPJ")

            'Saldo Awal-----------------------------------------------------------------------
            strsql = "select a.`date_edit`,a.`period`,a.`norek`,a.`debet`,a.`kredit`,b.`name` as namrek,b1.`jenis_sal` from `trhsafa` a left join `master_rek_sub2` b on (a.`norek`=b.`account`) left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`))  where  a.`branch`=@branch and "
            strsql = strsql & " year(a.`period`)=@tahun AND month(a.`period`)=@bulan"
            strsql = strsql & " order by a.`norek` "

            cmd = New MySqlCommand(strsql, CrCon)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@tahun", Strings.Left(CboPeriode.ActiveRow.Cells(1).Text.Trim(), 4))
            cmd.Parameters.AddWithValue("@bulan", BlnAwal)
            cmd.CommandTimeout = 10000
            rdr = cmd.ExecuteReader()

            ' Row layout shared by all reads: 0 date, 1 transaction number, 2 formatted account, 4
            ' journal code, 5 account name, 6 voucher number, 7 remark, 8 debit, 9 credit, 11
            ' reference, 12 composed journal reference, 15 edit timestamp text, 16 balance side.
            Do While rdr.Read()
                row1 = DS.Tables("DtJurTrx").NewRow

                row1(0) = rdr.Item("period")
                row1(1) = 0
                row1(12) = ""
                row1(2) = IIf(IsDBNull(rdr.Item("norek")) = True, "", rdr.Item("norek"))
                ' The raw account is split into 3-3-2-4 digit groups, so 123456789012 becomes
                ' 123-456-78-9012; the later write strips the dashes again.
                row1(2) = Strings.Left(row1.Item(2), 3) & "-" & Mid(row1.Item(2), 4, 3) & "-" & Mid(row1.Item(2), 7, 2) & "-" & Mid(row1.Item(2), 9, 4)
                row1(3) = ""
                row1(5) = IIf(IsDBNull(rdr.Item("namrek")) = True, "", rdr.Item("namrek"))
                row1(4) = ""
                row1(6) = ""
                row1(7) = "Saldo Awal"
                row1(8) = IIf(IsDBNull(rdr.Item("debet")) = True, 0, rdr.Item("debet"))
                row1(9) = IIf(IsDBNull(rdr.Item("kredit")) = True, 0, rdr.Item("kredit"))
                row1(11) = ""
                row1(16) = IIf(IsDBNull(rdr.Item("jenis_sal")) = True, "", rdr.Item("jenis_sal"))
                ' When date_edit is null or not a date, the cast fails and the current time is
                ' used instead.
                Try
                    tglf = rdr.Item("date_edit")
                Catch ex As Exception
                    tglf = Now
                End Try
                ' The yyyyMMddHHmmss form sorts in time order even when compared as text.
                row1(15) = tglf.ToString("yyyyMMddHHmmss")

                DS.Tables("DtJurTrx").Rows.Add(row1)
            Loop
            rdr.Close()

            'Saldo Akhir----------------------------------------------------------------------
            strsql = "select a.`date_edit`,a.`period`,a.`norek`,a.`debet`,a.`kredit`,b.`name` as namrek,b1.`jenis_sal` from saldo_rekening a left join `master_rek_sub2` b on (a.`norek`=b.`account`) left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`))  where  a.`branch`=@branch and "
            strsql = strsql & " year(a.`period`)=@tahun AND month(a.`period`)=@bulan"
            strsql = strsql & " order by a.`norek` "

            cmd = New MySqlCommand(strsql, CrCon)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@tahun", Strings.Left(CboPeriode.ActiveRow.Cells(1).Text.Trim(), 4))
            cmd.Parameters.AddWithValue("@bulan", BlnAwal)
            cmd.CommandTimeout = 10000
            rdr = cmd.ExecuteReader()

            Do While rdr.Read()
                row1 = DS.Tables("DtJurTrx").NewRow

                row1(0) = rdr.Item("period")
                row1(1) = 0
                row1(12) = ""
                row1(2) = IIf(IsDBNull(rdr.Item("norek")) = True, "", rdr.Item("norek"))
                row1(2) = Strings.Left(row1.Item(2), 3) & "-" & Mid(row1.Item(2), 4, 3) & "-" & Mid(row1.Item(2), 7, 2) & "-" & Mid(row1.Item(2), 9, 4)
                row1(3) = ""
                row1(5) = IIf(IsDBNull(rdr.Item("namrek")) = True, "", rdr.Item("namrek"))
                row1(4) = ""
                row1(6) = ""
                row1(7) = "Saldo Awal"
                row1(8) = IIf(IsDBNull(rdr.Item("debet")) = True, 0, rdr.Item("debet"))
                row1(9) = IIf(IsDBNull(rdr.Item("kredit")) = True, 0, rdr.Item("kredit"))
                row1(11) = ""
                row1(16) = IIf(IsDBNull(rdr.Item("jenis_sal")) = True, "", rdr.Item("jenis_sal"))
                Try
                    tglf = rdr.Item("date_edit")
                Catch ex As Exception
                    tglf = Now
                End Try
                row1(15) = tglf.ToString("yyyyMMddHHmmss")

                DS.Tables("DtJurTrx").Rows.Add(row1)
            Loop
            rdr.Close()

            '===================================================================================================================================================

            'Jurnal Kasir----------------------------------------------------------------------
            strsql = "select b.`date_edit`,a.`trno`,a.`trdate`,a.`no_bukti`,a.`jenis_jurnal`,a.`kd_jurnal`,b.`norek`,b.`debet`,b.`kredit`,b.`Remarks`,b.`noref`,c.`name` as namrek,b1.`jenis_sal` from `trhjvfa` a,`trdjvfa` b left join `master_rek_sub2` c on (b.`norek`=c.`account`) left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`))  where a.`branch`=b.`branch` and a.`trno`=b.`trno` "
            strsql = strsql & " and a.`branch`=@branch and year(a.`trdate`)=@tahun AND month(a.`trdate`)=@bulan"
            strsql = strsql & " order by a.`trdate`,b.`norek` "
            cmd = New MySqlCommand(strsql, CrCon)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@tahun", Strings.Left(CboPeriode.ActiveRow.Cells(1).Text.Trim(), 4))
            cmd.Parameters.AddWithValue("@bulan", BlnAwal)
            cmd.CommandTimeout = 10000
            rdr = cmd.ExecuteReader()

            Do While rdr.Read()
                row1 = DS.Tables("DtJurTrx").NewRow

                row1(0) = rdr.Item("trdate")
                row1(1) = IIf(IsDBNull(rdr.Item("trno")) = True, 0, rdr.Item("trno"))
                jenis_jur = IIf(IsDBNull(rdr.Item("jenis_jurnal")) = True, "", rdr.Item("jenis_jurnal"))

                ' Column 12 gets the prefix for the journal type plus "." plus the transaction
                ' number, so type "2" with trno 15 gives the JM code followed by ".15". Other
                ' types leave column 12 as set by NewRow.
                Select Case jenis_jur
                    Case "1"
                        row1.Item(12) = reffbk & "." & row1.Item(1)
                    Case "2"
                        row1.Item(12) = reffbm & "." & row1.Item(1)
                    Case "3"
                        row1.Item(12) = reffcadangan & "." & row1.Item(1)
                End Select
                row1(2) = IIf(IsDBNull(rdr.Item("norek")) = True, "", rdr.Item("norek"))
                row1(2) = Strings.Left(row1.Item(2), 3) & "-" & Mid(row1.Item(2), 4, 3) & "-" & Mid(row1.Item(2), 7, 2) & "-" & Mid(row1.Item(2), 9, 4)
                row1(4) = IIf(IsDBNull(rdr.Item("kd_jurnal")) = True, "", rdr.Item("kd_jurnal"))
                row1(5) = IIf(IsDBNull(rdr.Item("namrek")) = True, "", rdr.Item("namrek"))
                row1(6) = IIf(IsDBNull(rdr.Item("no_bukti")) = True, "", rdr.Item("no_bukti"))
                row1(7) = IIf(IsDBNull(rdr.Item("Remarks")) = True, "", rdr.Item("Remarks"))
                row1(8) = IIf(IsDBNull(rdr.Item("debet")) = True, 0, rdr.Item("debet"))
                row1(9) = IIf(IsDBNull(rdr.Item("kredit")) = True, 0, rdr.Item("kredit"))
                row1(11) = IIf(IsDBNull(rdr.Item("noref")) = True, "", rdr.Item("noref"))
                row1(16) = IIf(IsDBNull(rdr.Item("jenis_sal")) = True, "", rdr.Item("jenis_sal"))
                Try
                    tglf = rdr.Item("date_edit")
                Catch ex As Exception
                    tglf = Now
                End Try
                row1(15) = tglf.ToString("yyyyMMddHHmmss")

                DS.Tables("DtJurTrx").Rows.Add(row1)
            Loop
            rdr.Close()


            'Jurnal BM & BK----------------------------------------------------------------------
            reffbm = mytra.F_formcode("JBM")
            reffbk = mytra.F_formcode("JBK")

            ' Bank journal detail lines carry a single amount, jumlah, whose side depends on the
            ' journal type.
            strsql = "select b.`date_edit`,a.`trno`,a.`trdate`,a.`no_bukti`,a.`jenis_jurnal`,b.`norek`,b.`jumlah`,b.`Remarks`,b.`noref`,c.`name` as namrek,b1.`jenis_sal` from `trhjbfa` a,`trdjbfa` b left join `master_rek_sub2` c on (b.`norek`=c.`account`) left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`))  where a.`branch`=b.`branch` and a.`trno`=b.`trno` "
            strsql = strsql & " and a.`branch`=@branch and year(a.`trdate`)=@tahun AND month(a.`trdate`)=@bulan"
            strsql = strsql & "  order by a.`trdate`,b.`norek` "

            cmd = New MySqlCommand(strsql, CrCon)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@tahun", Strings.Left(CboPeriode.ActiveRow.Cells(1).Text.Trim(), 4))
            cmd.Parameters.AddWithValue("@bulan", BlnAwal)
            cmd.CommandTimeout = 10000
            rdr = cmd.ExecuteReader()

            Do While rdr.Read()
                jenis_jur = IIf(IsDBNull(rdr.Item("jenis_jurnal")) = True, "", rdr.Item("jenis_jurnal"))

                row1 = DS.Tables("DtJurTrx").NewRow

                row1(0) = rdr.Item("trdate")
                row1(1) = IIf(IsDBNull(rdr.Item("trno")) = True, 0, rdr.Item("trno"))
                jenis_jur = IIf(IsDBNull(rdr.Item("jenis_jurnal")) = True, "", rdr.Item("jenis_jurnal"))

                ' Type "1" gets the JBM prefix, and every other type, including empty, gets the
                ' JBK prefix.
                Select Case jenis_jur
                    Case "1"
                        row1.Item(12) = reffbm & "." & row1.Item(1)
                    Case Else
                        row1.Item(12) = reffbk & "." & row1.Item(1)
                End Select
                row1(2) = IIf(IsDBNull(rdr.Item("norek")) = True, "", rdr.Item("norek"))
                row1(2) = Strings.Left(row1.Item(2), 3) & "-" & Mid(row1.Item(2), 4, 3) & "-" & Mid(row1.Item(2), 7, 2) & "-" & Mid(row1.Item(2), 9, 4)
                row1(4) = ""
                row1(5) = IIf(IsDBNull(rdr.Item("namrek")) = True, "", rdr.Item("namrek"))
                row1(6) = IIf(IsDBNull(rdr.Item("no_bukti")) = True, "", rdr.Item("no_bukti"))
                row1(7) = IIf(IsDBNull(rdr.Item("Remarks")) = True, "", rdr.Item("Remarks"))

                ' A type "1" detail amount goes to credit and type "2" to debit. The header rows
                ' read next post the opposite side, so a voucher's header total offsets its lines.
                ' Other types leave both amount columns unset.
                Select Case jenis_jur
                    Case "1"
                        row1(9) = IIf(IsDBNull(rdr.Item("jumlah")) = True, 0, rdr.Item("jumlah"))
                    Case "2"
                        row1(8) = IIf(IsDBNull(rdr.Item("jumlah")) = True, 0, rdr.Item("jumlah"))
                End Select
                row1(11) = IIf(IsDBNull(rdr.Item("noref")) = True, "", rdr.Item("noref"))
                row1(16) = IIf(IsDBNull(rdr.Item("jenis_sal")) = True, "", rdr.Item("jenis_sal"))

                Try
                    tglf = rdr.Item("date_edit")
                Catch ex As Exception
                    tglf = Now
                End Try
                row1(15) = tglf.ToString("yyyyMMddHHmmss")

                DS.Tables("DtJurTrx").Rows.Add(row1)
            Loop
            rdr.Close()

            ' Returns one row per bank header, grouped by trno, for the header's own account and
            ' total. The left join to trdjbfa only supplies noref, taken from one of its detail
            ' rows.
            strsql = "select a.`date_edit`,a.`trno`,a.`trdate`,a.`norek`,a.`total`,a.`jenis_jurnal`,a.`no_bukti`,c.`name` as namrek,a.`Remarks`,b.`noref`,b1.`jenis_sal` from `trhjbfa` a left join `master_rek_sub2` c on (a.`norek`=c.`account`) left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) left join `trdjbfa` b on (a.`branch`=b.`branch` and a.trno=b.trno) "
            strsql = strsql & "where  a.`branch`=@branch and year(a.`trdate`)=@tahun AND month(a.`trdate`)=@bulan"

            strsql = strsql & " group by a.`trno` order by a.`trno`,a.`trdate`,a.`norek` "
            cmd = New MySqlCommand(strsql, CrCon)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@tahun", Strings.Left(CboPeriode.ActiveRow.Cells(1).Text.Trim(), 4))
            cmd.Parameters.AddWithValue("@bulan", BlnAwal)
            cmd.CommandTimeout = 10000
            rdr = cmd.ExecuteReader()

            Do While rdr.Read()
                jenis_jur = IIf(IsDBNull(rdr.Item("jenis_jurnal")) = True, "", rdr.Item("jenis_jurnal"))

                row1 = DS.Tables("DtJurTrx").NewRow

                row1(0) = rdr.Item("trdate")
                row1(1) = IIf(IsDBNull(rdr.Item("trno")) = True, 0, rdr.Item("trno"))
                jenis_jur = IIf(IsDBNull(rdr.Item("jenis_jurnal")) = True, "", rdr.Item("jenis_jurnal"))

                Select Case jenis_jur
                    Case "1"
                        row1.Item(12) = reffbm & "." & row1.Item(1)
                    Case Else
                        row1.Item(12) = reffbk & "." & row1.Item(1)
                End Select
                row1(2) = IIf(IsDBNull(rdr.Item("norek")) = True, "", rdr.Item("norek"))
                row1(2) = Strings.Left(row1.Item(2), 3) & "-" & Mid(row1.Item(2), 4, 3) & "-" & Mid(row1.Item(2), 7, 2) & "-" & Mid(row1.Item(2), 9, 4)
                row1(5) = IIf(IsDBNull(rdr.Item("namrek")) = True, "", rdr.Item("namrek"))
                row1(4) = ""
                row1(6) = IIf(IsDBNull(rdr.Item("no_bukti")) = True, "", rdr.Item("no_bukti"))
                row1(7) = IIf(IsDBNull(rdr.Item("Remarks")) = True, "", rdr.Item("Remarks"))

                ' Header totals go to debit for type "1" and to credit for type "2", mirroring the
                ' detail lines above.
                Select Case jenis_jur
                    Case "1"
                        row1(8) = IIf(IsDBNull(rdr.Item("total")) = True, 0, rdr.Item("total"))
                    Case "2"
                        row1(9) = IIf(IsDBNull(rdr.Item("total")) = True, 0, rdr.Item("total"))
                End Select

                row1(11) = IIf(IsDBNull(rdr.Item("noref")) = True, "", rdr.Item("noref"))
                row1(16) = IIf(IsDBNull(rdr.Item("jenis_sal")) = True, "", rdr.Item("jenis_sal"))

                Try
                    tglf = rdr.Item("date_edit")
                Catch ex As Exception
                    tglf = Now
                End Try
                row1(15) = tglf.ToString("yyyyMMddHHmmss")

                DS.Tables("DtJurTrx").Rows.Add(row1)
            Loop
            rdr.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
            CrCon.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        CrCon.Close()

        ' Computes a running balance per account: rows are walked in the sort order below, and
        ' whenever the formatted account in column 2 changes, the balance and row counter restart.
        noreff2 = "" : noreff4 = "" : totalDetail = 0
        rugi = 0
        jumnoreff = 0
        Dim drr As DataRow
        ' Restarting on a change of account only works if this sort keeps an account's rows
        ' together. The order within an account decides which row ends up holding the full
        ' balance.
        For Each drr In DS.Tables("DtJurTrx").Select("", "cab,subrek,tgl,tglwkt,trno1,trno")
            If noreff2.Trim = drr(2).ToString.Trim Then
                jumnoreff += 1
                ' The balance grows on the account's normal side: debit minus credit for side D,
                ' credit minus debit for K. For a D account, 100 debit then 30 credit give 100,
                ' then 70. Rows with any other side add nothing.
                Select Case drr(16).ToString.Trim
                    Case "D"
                        rugi = rugi + (drr(8) - drr(9))
                    Case "K"
                        rugi = rugi + (drr(9) - drr(8))
                End Select
                ' Column 13 holds the balance so far, and column 19 holds the row's position
                ' within its account.
                drr(13) = rugi
                drr(19) = jumnoreff
            Else
                jumnoreff = 1
                rugi = 0
                noreff4 = drr(20).ToString.Trim
                Select Case drr(16).ToString.Trim
                    Case "D"
                        rugi = (drr(8) - drr(9))
                    Case "K"
                        rugi = (drr(9) - drr(8))
                End Select
                totalDetail = 0
                noreff2 = drr(2)
                drr(13) = rugi
                drr(19) = jumnoreff
            End If

            If drr(7) = "Saldo Awal." Then
                If drr(8) <> 0 Then
                    totalDetail = drr(8)
                End If
                If drr(9) <> 0 Then
                    totalDetail = drr(9)
                End If
                drr(8) = 0
                drr(9) = 0
            End If
        Next

        Dim drr1 As DataRow
        noreff2 = ""

        ' Keeps only the first row of each account in this order and deletes the rest; with line
        ' descending, that is the row with the largest line value. Select returns an array, so
        ' deleting inside the loop does not disturb it, and deleted rows that were never saved
        ' drop out of the table.
        For Each drr1 In DS.Tables("DtJurTrx").Select("", "subrek,line DESC")
            If noreff2.Trim = drr1(2).ToString.Trim Then
                drr1.Delete()
            Else
                noreff2 = drr1(2)
            End If
        Next

        ' The current-year profit or loss is posted to the Strlrthnberjalan account. A positive
        ' result goes on the K side and a negative one on the D side as its absolute value, so
        ' -500 becomes 500 debit. After a read error Rugilaba has shown it, and nothing is
        ' written.
        Try
            rugi = Rugilaba(strgbra)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        If rugi <> 0 Then
            Dim row4 As DataRow
            row4 = DS.Tables("DtJurTrx").NewRow

            ' This row is added after the per-account reduction, so it is kept and written
            ' alongside any row already present for Strlrthnberjalan.
            row4(0) = Now.Date
            row4(1) = 0
            row4(12) = ""
            row4(2) = Strlrthnberjalan
            row4(13) = rugi
            row4(16) = "K"

            If rugi < 0 Then
                row4(13) = Math.Abs(rugi)
                row4(16) = "D"
            End If

            DS.Tables("DtJurTrx").Rows.Add(row4)
        End If

        ' years and months become the period after the closed one, using the same rollover as the
        ' status update: month 12 gives month 1 of the next year.
        Dim years, months As Integer

        years = CboPeriode.ActiveRow.Cells(1).Value
        months = CboPeriode.ActiveRow.Cells(2).Value

        If months = 12 Then
            months = 1
            years = years + 1
        Else
            months = months + 1
        End If

        If DS.Tables("DtJurTrx").Rows.Count > 0 Then
            Dim row As DataRow
            Dim saldoRows As New System.Collections.Generic.List(Of Object())
            ' periodNext joins the year, the month padded to two digits and "01", giving the first
            ' day of that month in yyyyMMdd form; month 4 yields the year followed by "0401".
            Dim periodNext As String = years & Strings.Right(("00" & months), 2) & "01"
            ' Only rows with a nonzero balance are carried forward. Column 13 goes to debit for
            ' side D and to credit otherwise, with the dashes removed from the account again.
            For Each row In DS.Tables("DtJurTrx").Select("", "cab,subrek,tgl,tglwkt,trno1,trno")
                If row(13) <> 0 Then
                    row(2) = row(2).ToString.Replace("-", "")

                    If row(16).ToString.Trim = "D" Then
                        ' This string is only appended to RTBoxSql for display. The values
                        ' actually written are kept in saldoRows and sent as parameters below.
                        strsql = "INSERT INTO `saldo_rekening` (`user_edit`,grpe,branch,period,norek,debet,kredit) values('" & strusr & "','" & strgrp & "','" & strgbra & "','" & years & Strings.Right(("00" & months), 2) & "01','" & row.Item(2) & "'," & row.Item(13) & "," & 0 & ") ;"
                        saldoRows.Add(New Object() {row.Item(2), row.Item(13), 0D})
                    Else
                        strsql = "INSERT INTO `saldo_rekening` (`user_edit`,grpe,branch,period,norek,debet,kredit) values('" & strusr & "','" & strgrp & "','" & strgbra & "','" & years & Strings.Right(("00" & months), 2) & "01','" & row.Item(2) & "'," & 0 & "," & row.Item(13) & ") ;"
                        saldoRows.Add(New Object() {row.Item(2), 0D, row.Item(13)})
                    End If

                    RTBoxSql.AppendText(strsql & vbNewLine)
                End If
            Next

            ' When no account has a nonzero balance, nothing is deleted or written, so existing
            ' next-period rows stay.
            If saldoRows.Count > 0 Then
                Dim trans As MySqlTransaction = Nothing
                Try
                    CrCon.Open()
                    ' The delete and the inserts share one transaction, so the next month's
                    ' saldo_rekening rows for the branch are replaced as a whole. Any failure
                    ' rolls everything back through PRollback, which receives Nothing if Open or
                    ' BeginTransaction threw.
                    trans = CrCon.BeginTransaction()
                    ' The text with "commit;" is only prepended to RTBoxSql as a log; the
                    ' parameterised delete below is what actually runs.
                    strsql = "DELETE FROM `saldo_rekening` WHERE branch='" & strgbra & "' and year(period)=" & years & " and month(period)=" & months & "; commit;"
                    RTBoxSql.Text = strsql & vbNewLine & RTBoxSql.Text
                    cmd = New MySqlCommand("DELETE FROM `saldo_rekening` WHERE branch=@branch and year(period)=@year and month(period)=@month", CrCon, trans)
                    cmd.Parameters.AddWithValue("@branch", strgbra)
                    cmd.Parameters.AddWithValue("@year", years)
                    cmd.Parameters.AddWithValue("@month", months)
                    cmd.CommandTimeout = 1000
                    cmd.ExecuteNonQuery()
                    ' Each saldoRows entry holds account, debit and credit, and every insert is
                    ' dated periodNext.
                    For Each saldo As Object() In saldoRows
                        cmd = New MySqlCommand("INSERT INTO `saldo_rekening` (`user_edit`,grpe,branch,period,norek,debet,kredit) values(@user,@grp,@branch,@period,@norek,@debet,@kredit)", CrCon, trans)
                        cmd.Parameters.AddWithValue("@user", strusr)
                        cmd.Parameters.AddWithValue("@grp", strgrp)
                        cmd.Parameters.AddWithValue("@branch", strgbra)
                        cmd.Parameters.AddWithValue("@period", periodNext)
                        cmd.Parameters.AddWithValue("@norek", saldo(0))
                        cmd.Parameters.AddWithValue("@debet", saldo(1))
                        cmd.Parameters.AddWithValue("@kredit", saldo(2))
                        cmd.CommandTimeout = 1000
                        cmd.ExecuteNonQuery()
                    Next
                    trans.Commit()
                Catch ex As Exception
                    PRollback(trans)
                    MessageBox.Show("Error Code " & ex.Message)
                End Try

                CrCon.Close()
            End If
        End If
        Me.Cursor = Cursors.Default
    End Sub
End Class
