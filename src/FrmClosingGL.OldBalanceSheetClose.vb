' Closes one accounting month for the current branch and carries account balances into the
' following month. OLDNeraca first marks the selected month closed and the next one open in
' master_periode. It then reads five grouped queries for that month: two header/detail journal
' pairs, a header-only total, trhsafa and the stored saldo_rekening rows, each limited to account
' groups whose jenis_rek is 'N'. Every result row is merged by account into the DSGL tables
' dtneraca1 (jenis_sal 'D') or dtneraca2 ('K'), with debit summed in column 11 and credit in
' column 12. It then adds the profit or loss from OLDRugilaba, writes one INSERT per account into
' RTBoxSql, puts a DELETE of the next month's saldo_rekening rows in front, and runs that whole
' text as one batch.
Imports MySql.Data.MySqlClient
Partial Public Class FrmClosingGL
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Needs an active row in CboPeriode, with the year in cell 1 and the month in cell 2. Until
    ''' the final batch, all totals build up in a fresh DSGL instance. The same connection is opened
    ''' and closed twice: once for reading and once for the write batch.
    ''' </summary>
    Public Sub OLDNeraca()
        ' The wait cursor is reset on each normal or error exit below, so every new early exit
        ' must reset it too.
        Me.Cursor = Cursors.WaitCursor
        Dim TeNilai, TcNilai, TgNilai As Decimal
        Dim DsNeraca As DSGL
        Dim MyUpdate As New NorneMex
        Dim strperiode, stremon As Integer
        Dim cmd_ As MySqlCommand
        Dim cnd_ As New MySqlConnection
        Dim rd_ As MySqlDataReader
        Dim strSql As String = ""

        ' F_con only builds the connection here. It is opened inside the Try, so a failure to
        ' connect is handled by the catch below.
        cnd_ = MyUpdate.F_con(Strsvr, strusr, strpass, StrdbGL)
        Dim DrNew, dr As DataRow
        Dim DrNer1, DrNer2, Drhsamaster, Drhsa, trow1, trow2, trow3, trow4, trow5, trow6 As DataRow
        Dim Drhvfa, Drhvfamaster, dr1, dr2, dr3, dr4 As DataRow
        Dim Drbhf, Drbhfmaster As DataRow
        Dim nojurnal_, kddk, norekening, namarekening, jenissal, kdgol As String
        Dim thnBaru, blnBaru As Object

        ' This is the month being closed. It is reused as @month in each read query and is later
        ' overwritten with the next month.
        stremon = CboPeriode.ActiveRow.Cells(2).Value

        DsNeraca = New DSGL
        Dim intDebet, nilai As Decimal
        Dim ada As Boolean

        Try
            cnd_.Open()

            ' Two statements share one command. The closing month gets status 'C' and the month
            ' after it gets 'O', both stamped with the current user and group.
            strSql = " UPDATE `master_periode` SET `user_update`=@user,`grpu`=@grp,`status`='C' WHERE `branch`=@branch and `year`=@year and `month`=@month;"
            ' Month 12 rolls over to month 1 of the next year, so month 12 of year Y opens month 1
            ' of Y+1. Any other month just adds one, for example 5 opens 6 of the same year.
            If CboPeriode.ActiveRow.Cells(2).Value = 12 Then
                thnBaru = CboPeriode.ActiveRow.Cells(1).Value + 1
                blnBaru = 1
            Else
                thnBaru = CboPeriode.ActiveRow.Cells(1).Value
                blnBaru = CboPeriode.ActiveRow.Cells(2).Value + 1
            End If
            strSql = strSql & " UPDATE `master_periode` SET `user_update`=@user,`grpu`=@grp,`status`='O' WHERE `branch`=@branch and `year`=@nextyear and `month`=@nextmonth;"


            cmd_ = New MySqlCommand(strSql, cnd_)
            cmd_.Parameters.AddWithValue("@user", strusr)
            cmd_.Parameters.AddWithValue("@grp", strgrp)
            cmd_.Parameters.AddWithValue("@branch", strgbra)
            cmd_.Parameters.AddWithValue("@year", CboPeriode.ActiveRow.Cells(1).Value)
            cmd_.Parameters.AddWithValue("@month", CboPeriode.ActiveRow.Cells(2).Value)
            cmd_.Parameters.AddWithValue("@nextyear", thnBaru)
            cmd_.Parameters.AddWithValue("@nextmonth", blnBaru)
            ' A timeout of 0 lets the command wait with no limit.
            cmd_.CommandTimeout = 0
            ' The status change runs at once as its own command, before any balance is read. An
            ' exception in the reads that follow exits through the catch without touching these
            ' two rows again.
            cmd_.ExecuteNonQuery()

            ' Source one sums trdjvfa detail debit and credit per account, for trhjvfa headers of
            ' this branch whose trdate falls in the closing month. The account number is cut into
            ' parts: character 1 matches master_tabel_rek.code and kd_tbl_rek, characters 2-3
            ' match kd_rek, and characters 4-6 match code. For example, "1230045" splits into "1",
            ' "23" and "004".
            strSql = "select b.`norek`,sum(b.`debet`) as debet,sum(b.`kredit`) as `kredit`,c.`name` as namagrp,d.`jenis_sal`,b1.`name` as namrek from `trhjvfa` a,`trdjvfa` b  left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` c,`master_rek_sub` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`kd_rek` and MID(b.`norek`,4,3)=d.`code`"
            strSql = strSql & " and a.`branch`=@branch and year(a.`trdate`)=@year AND month(a.`trdate`)=@month and c.`jenis_rek`='N' and left(b.`norek`,1)=c.`code`  group by b.`norek` order by b.`norek`"
            cmd_ = New MySqlCommand(strSql, cnd_)
            cmd_.Parameters.AddWithValue("@branch", strgbra)
            cmd_.Parameters.AddWithValue("@year", CboPeriode.ActiveRow.Cells(1).Value)
            cmd_.Parameters.AddWithValue("@month", stremon)
            ' 10000 seconds, which leaves room for the grouped joins on large months.
            cmd_.CommandTimeout = 10000

            ' Rows come sorted by account. The merge below still works in any order because it
            ' looks each account up before adding.
            rd_ = cmd_.ExecuteReader
            TeNilai = 0
            TcNilai = 0
            Do While rd_.Read
                ada = False
                ' The account number is stored three ways: in full as rekening (column 2) and
                ' kdgol (column 6), and as its first character as kd_grp (column 0). A null
                ' account becomes an empty string.
                nojurnal_ = IIf(IsDBNull(rd_("norek")) = True, "", rd_("norek"))
                norekening = IIf(IsDBNull(rd_("norek")) = True, "", rd_("norek"))
                ' Column 1 of the merged row takes the group name from master_tabel_rek.
                namarekening = IIf(IsDBNull(rd_("namagrp")) = True, "", rd_("namagrp"))
                jenissal = IIf(IsDBNull(rd_("jenis_sal")) = True, "", rd_("jenis_sal"))

                kdgol = nojurnal_

                ' jenis_sal decides the target table: 'D' goes to dtneraca1 and 'K' to dtneraca2.
                ' Any other value, including the empty string that a null becomes, drops the row
                ' from the carried balances.
                If jenissal = "D" Then
                    ' The lookup uses group and account, and only the first match is updated
                    ' before Exit For. This keeps at most one row per account in each table as all
                    ' five sources are merged in.
                    For Each DrNer1 In DsNeraca.Tables("dtneraca1").Select("kd_grp='" & Microsoft.VisualBasic.Left(kdgol, 1) & "' and rekening='" & norekening & "'", "kd_grp,rekening")
                        ' A null sum counts as zero, so an account with only credit lines still
                        ' gets a numeric debit.
                        DrNer1(11) = DrNer1(11) + IIf(IsDBNull(rd_("debet")), 0, rd_("debet"))
                        DrNer1(12) = DrNer1(12) + IIf(IsDBNull(rd_("kredit")), 0, rd_("kredit"))
                        ada = True
                        Exit For
                    Next
                    If ada = False Then
                        ' Nothing matched, so a new row is started. Columns 11 and 12 take this
                        ' source's totals directly, and column 13 keeps jenis_sal.
                        DrNer1 = DsNeraca.Tables("dtneraca1").NewRow
                        DrNer1(0) = Microsoft.VisualBasic.Left(kdgol, 1)
                        DrNer1(1) = namarekening
                        DrNer1(2) = norekening
                        DrNer1(6) = kdgol
                        DrNer1(11) = IIf(IsDBNull(rd_("debet")), 0, rd_("debet"))
                        DrNer1(12) = IIf(IsDBNull(rd_("kredit")), 0, rd_("kredit"))
                        DrNer1(13) = jenissal
                        DsNeraca.Tables("dtneraca1").Rows.Add(DrNer1)
                    End If

                    TeNilai = TeNilai + nilai
                Else
                    If jenissal = "K" Then
                        ' This is the 'K' twin of the 'D' branch above, with the same lookup and
                        ' the same zero-for-null rule, but aimed at dtneraca2.
                        For Each DrNer2 In DsNeraca.Tables("dtneraca2").Select("kd_grp='" & Microsoft.VisualBasic.Left(kdgol, 1) & "' and rekening='" & norekening & "'", "kd_grp,rekening")
                            DrNer2(11) = DrNer2(11) + IIf(IsDBNull(rd_("debet")), 0, rd_("debet"))
                            DrNer2(12) = DrNer2(12) + IIf(IsDBNull(rd_("kredit")), 0, rd_("kredit"))
                            ada = True
                            Exit For
                        Next
                        If ada = False Then
                            ' New credit-type row. It is laid out like the dtneraca1 row so that
                            ' the write loops can read columns 2, 11 and 12 the same way from both
                            ' tables.
                            DrNer2 = DsNeraca.Tables("dtneraca2").NewRow
                            DrNer2(0) = Microsoft.VisualBasic.Left(kdgol, 1)
                            DrNer2(1) = namarekening
                            DrNer2(2) = norekening
                            DrNer2(6) = kdgol
                            DrNer2(11) = IIf(IsDBNull(rd_("debet")), 0, rd_("debet"))
                            DrNer2(12) = IIf(IsDBNull(rd_("kredit")), 0, rd_("kredit"))
                            DrNer2(13) = jenissal
                            DsNeraca.Tables("dtneraca2").Rows.Add(DrNer2)
                        End If
                        TcNilai = TcNilai + nilai
                    End If
                End If
            Loop
            ' The reader must be closed before the next command runs on the same connection.
            rd_.Close()


            ' Source two sums trdjbfa detail amounts per account and per header jenis_jurnal. One
            ' account can therefore arrive as up to one row per journal kind, and each of those
            ' rows lands on the same merged row.
            strSql = "select b.`norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as namagrp,d.`jenis_sal`,b1.`name` as namrek from `trhjbfa` a,`trdjbfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` c,`master_rek_sub` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`kd_rek` and MID(b.`norek`,4,3)=d.`code` "
            strSql = strSql & " and a.`branch`=@branch and year(a.`trdate`)=@year AND month(a.`trdate`)=@month and c.`jenis_rek`='N' and left(b.`norek`,1)=c.`code`  group by b.`norek`,a.`jenis_jurnal` order by b.`norek`,a.`jenis_jurnal`"
            cmd_ = New MySqlCommand(strSql, cnd_)
            cmd_.Parameters.AddWithValue("@branch", strgbra)
            cmd_.Parameters.AddWithValue("@year", CboPeriode.ActiveRow.Cells(1).Value)
            cmd_.Parameters.AddWithValue("@month", stremon)
            cmd_.CommandTimeout = 10000

            rd_ = cmd_.ExecuteReader
            Do While rd_.Read
                ada = False
                nojurnal_ = IIf(IsDBNull(rd_("norek")) = True, "", rd_("norek"))
                norekening = IIf(IsDBNull(rd_("norek")) = True, "", rd_("norek"))
                namarekening = IIf(IsDBNull(rd_("namagrp")) = True, "", rd_("namagrp"))
                jenissal = IIf(IsDBNull(rd_("jenis_sal")) = True, "", rd_("jenis_sal"))
                ' jenis_jurnal picks the column to add to. Values other than "1" and "2" add
                ' nothing, though they can still create the row.
                kddk = IIf(IsDBNull(rd_("jenis_jurnal")) = True, "", rd_("jenis_jurnal"))

                kdgol = nojurnal_
                If jenissal = "D" Then
                    For Each DrNer1 In DsNeraca.Tables("dtneraca1").Select("kd_grp='" & Microsoft.VisualBasic.Left(kdgol, 1) & "' and rekening='" & norekening & "'", "kd_grp,rekening")
                        ' For detail lines, "1" adds to credit (column 12) and "2" adds to debit
                        ' (column 11). For example, rows (account A, "1", 300) and (A, "2", 120)
                        ' leave 120 in column 11 and 300 in column 12.
                        Select Case kddk
                            Case "1"
                                DrNer1(12) = DrNer1(12) + IIf(IsDBNull(rd_("nilai")), 0, rd_("nilai"))
                            Case "2"
                                DrNer1(11) = DrNer1(11) + IIf(IsDBNull(rd_("nilai")), 0, rd_("nilai"))
                        End Select
                        ada = True
                        Exit For
                    Next
                    If ada = False Then
                        DrNer1 = DsNeraca.Tables("dtneraca1").NewRow
                        DrNer1(0) = Microsoft.VisualBasic.Left(kdgol, 1)
                        DrNer1(1) = namarekening
                        DrNer1(2) = norekening
                        ' On a new row the amount is added to whatever default the DSGL schema
                        ' gives columns 11 and 12, not set outright as in the other sources.
                        Select Case kddk
                            Case "1"
                                DrNer1(12) = DrNer1(12) + IIf(IsDBNull(rd_("nilai")), 0, rd_("nilai"))
                            Case "2"
                                DrNer1(11) = DrNer1(11) + IIf(IsDBNull(rd_("nilai")), 0, rd_("nilai"))
                        End Select
                        DrNer1(6) = kdgol
                        DrNer1(13) = jenissal
                        DsNeraca.Tables("dtneraca1").Rows.Add(DrNer1)
                    End If

                    TeNilai = TeNilai + nilai
                Else
                    If jenissal = "K" Then
                        ' This is the 'K' counterpart, using the same jenis_jurnal mapping as the
                        ' detail lines: "1" to column 12 and "2" to column 11.
                        For Each DrNer2 In DsNeraca.Tables("dtneraca2").Select("kd_grp='" & Microsoft.VisualBasic.Left(kdgol, 1) & "' and rekening='" & norekening & "'", "kd_grp,rekening")
                            Select Case kddk
                                Case "1"
                                    DrNer2(12) = DrNer2(12) + IIf(IsDBNull(rd_("nilai")), 0, rd_("nilai"))
                                Case "2"
                                    DrNer2(11) = DrNer2(11) + IIf(IsDBNull(rd_("nilai")), 0, rd_("nilai"))
                            End Select
                            ada = True
                            Exit For
                        Next
                        If ada = False Then
                            DrNer2 = DsNeraca.Tables("dtneraca2").NewRow
                            DrNer2(0) = Microsoft.VisualBasic.Left(kdgol, 1)
                            DrNer2(1) = namarekening
                            DrNer2(2) = norekening
                            Select Case kddk
                                Case "1"
                                    DrNer2(12) = DrNer2(12) + IIf(IsDBNull(rd_("nilai")), 0, rd_("nilai"))
                                Case "2"
                                    DrNer2(11) = DrNer2(11) + IIf(IsDBNull(rd_("nilai")), 0, rd_("nilai"))
                            End Select
                            DrNer2(6) = kdgol
                            DrNer2(13) = jenissal
                            DsNeraca.Tables("dtneraca2").Rows.Add(DrNer2)
                        End If
                        TcNilai = TcNilai + nilai
                    End If
                End If
            Loop
            rd_.Close()

            ' Source three reads the trhjbfa headers on their own, grouping each header's total by
            ' the header's own account and jenis_jurnal for the closing month.
            strSql = "select a.`norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as namagrp,c.`jenis_sal`,b1.`name` as namrek from `trhjbfa` a  left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` b,`master_rek_sub` c where left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`kd_rek` and MID(a.`norek`,4,3)=c.`code` "
            strSql = strSql & " and a.`branch`=@branch and year(a.`trdate`)=@year AND month(a.`trdate`)=@month and b.`jenis_rek`='N' and left(a.`norek`,1)=b.`code`  group by a.`norek`,a.`jenis_jurnal` order by a.`norek`,a.`jenis_jurnal`"
            cmd_ = New MySqlCommand(strSql, cnd_)
            cmd_.Parameters.AddWithValue("@branch", strgbra)
            cmd_.Parameters.AddWithValue("@year", CboPeriode.ActiveRow.Cells(1).Value)
            cmd_.Parameters.AddWithValue("@month", stremon)
            cmd_.CommandTimeout = 10000

            rd_ = cmd_.ExecuteReader
            Do While rd_.Read
                ada = False
                nojurnal_ = IIf(IsDBNull(rd_("norek")) = True, "", rd_("norek"))
                norekening = IIf(IsDBNull(rd_("norek")) = True, "", rd_("norek"))
                namarekening = IIf(IsDBNull(rd_("namagrp")) = True, "", rd_("namagrp"))
                jenissal = IIf(IsDBNull(rd_("jenis_sal")) = True, "", rd_("jenis_sal"))
                kddk = IIf(IsDBNull(rd_("jenis_jurnal")) = True, "", rd_("jenis_jurnal"))
                kdgol = nojurnal_

                If jenissal = "D" Then
                    For Each DrNer1 In DsNeraca.Tables("dtneraca1").Select("kd_grp='" & Microsoft.VisualBasic.Left(kdgol, 1) & "' and rekening='" & norekening & "'", "kd_grp,rekening")
                        ' Header totals use the mirror of the detail mapping: "1" adds to debit
                        ' (column 11) and "2" to credit (column 12). A header with kind "1" and
                        ' total 300 on account H therefore puts 300 in H's column 11, while its
                        ' detail lines from source two put 300 in column 12 of their own accounts.
                        Select Case kddk
                            Case "1"
                                DrNer1(11) = DrNer1(11) + IIf(IsDBNull(rd_("nilai")), 0, rd_("nilai"))
                            Case "2"
                                DrNer1(12) = DrNer1(12) + IIf(IsDBNull(rd_("nilai")), 0, rd_("nilai"))
                        End Select
                        ada = True
                        Exit For
                    Next
                    If ada = False Then
                        DrNer1 = DsNeraca.Tables("dtneraca1").NewRow
                        DrNer1(0) = Microsoft.VisualBasic.Left(kdgol, 1)
                        DrNer1(1) = namarekening
                        DrNer1(2) = norekening
                        Select Case kddk
                            Case "1"
                                ' Here a new row gets the amount assigned directly, and the other
                                ' column keeps its default.
                                DrNer1(11) = IIf(IsDBNull(rd_("nilai")), 0, rd_("nilai"))
                            Case "2"
                                DrNer1(12) = IIf(IsDBNull(rd_("nilai")), 0, rd_("nilai"))
                        End Select

                        DrNer1(6) = kdgol
                        DrNer1(13) = jenissal
                        DsNeraca.Tables("dtneraca1").Rows.Add(DrNer1)
                    End If

                    TeNilai = TeNilai + nilai

                Else
                    If jenissal = "K" Then
                        For Each DrNer2 In DsNeraca.Tables("dtneraca2").Select("kd_grp='" & Microsoft.VisualBasic.Left(kdgol, 1) & "' and rekening='" & norekening & "'", "kd_grp,rekening")
                            ' The 'K' side of the header totals, with "1" going to column 11 and
                            ' "2" to column 12.
                            Select Case kddk
                                Case "1"
                                    DrNer2(11) = DrNer2(11) + IIf(IsDBNull(rd_("nilai")), 0, rd_("nilai"))
                                Case "2"
                                    DrNer2(12) = DrNer2(12) + IIf(IsDBNull(rd_("nilai")), 0, rd_("nilai"))
                            End Select
                            ada = True
                            Exit For
                        Next
                        If ada = False Then
                            DrNer2 = DsNeraca.Tables("dtneraca2").NewRow
                            DrNer2(0) = Microsoft.VisualBasic.Left(kdgol, 1)
                            DrNer2(1) = namarekening
                            DrNer2(2) = norekening
                            Select Case kddk
                                Case "1"
                                    DrNer2(11) = IIf(IsDBNull(rd_("nilai")), 0, rd_("nilai"))
                                Case "2"
                                    DrNer2(12) = IIf(IsDBNull(rd_("nilai")), 0, rd_("nilai"))
                            End Select

                            DrNer2(6) = kdgol
                            DrNer2(13) = jenissal
                            DsNeraca.Tables("dtneraca2").Rows.Add(DrNer2)
                        End If

                        TcNilai = TcNilai + nilai
                    End If
                End If
            Loop
            rd_.Close()

            ' Source four sums trhsafa debit and credit per account, picked by the month of its
            ' period column rather than a transaction date.
            strSql = "select a.`norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`name` as namagrp,c.`jenis_sal`,b1.`name` as namrek from `trhsafa` a  left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` b,`master_rek_sub` c where  left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`kd_rek` and MID(a.`norek`,4,3)=c.`code` "
            strSql = strSql & " and a.`branch`=@branch and year(a.`period`)=@year AND month(a.`period`)=@month and b.`jenis_rek`='N' and left(a.`norek`,1)=b.`code`  group by a.`norek` order by a.`norek`"
            cmd_ = New MySqlCommand(strSql, cnd_)
            cmd_.Parameters.AddWithValue("@branch", strgbra)
            cmd_.Parameters.AddWithValue("@year", CboPeriode.ActiveRow.Cells(1).Value)
            cmd_.Parameters.AddWithValue("@month", stremon)
            cmd_.CommandTimeout = 10000

            rd_ = cmd_.ExecuteReader
            Do While rd_.Read
                ada = False
                nojurnal_ = IIf(IsDBNull(rd_("norek")) = True, "", rd_("norek"))
                norekening = IIf(IsDBNull(rd_("norek")) = True, "", rd_("norek"))
                namarekening = IIf(IsDBNull(rd_("namagrp")) = True, "", rd_("namagrp"))
                jenissal = IIf(IsDBNull(rd_("jenis_sal")) = True, "", rd_("jenis_sal"))
                kdgol = nojurnal_

                If jenissal = "D" Then
                    For Each DrNer1 In DsNeraca.Tables("dtneraca1").Select("kd_grp='" & Microsoft.VisualBasic.Left(kdgol, 1) & "' and rekening='" & norekening & "'", "kd_grp,rekening")
                        DrNer1(11) = DrNer1(11) + IIf(IsDBNull(rd_("debet")), 0, rd_("debet"))
                        DrNer1(12) = DrNer1(12) + IIf(IsDBNull(rd_("kredit")), 0, rd_("kredit"))
                        ada = True
                        Exit For
                    Next
                    If ada = False Then
                        DrNer1 = DsNeraca.Tables("dtneraca1").NewRow
                        DrNer1(0) = Microsoft.VisualBasic.Left(kdgol, 1)
                        DrNer1(1) = namarekening
                        DrNer1(2) = norekening
                        DrNer1(6) = kdgol
                        DrNer1(11) = IIf(IsDBNull(rd_("debet")), 0, rd_("debet"))
                        DrNer1(12) = IIf(IsDBNull(rd_("kredit")), 0, rd_("kredit"))
                        DrNer1(13) = jenissal
                        DsNeraca.Tables("dtneraca1").Rows.Add(DrNer1)
                    End If

                    TeNilai = TeNilai + nilai
                Else
                    If jenissal = "K" Then
                        For Each DrNer2 In DsNeraca.Tables("dtneraca2").Select("kd_grp='" & Microsoft.VisualBasic.Left(kdgol, 1) & "' and rekening='" & norekening & "'", "kd_grp,rekening")
                            DrNer2(11) = DrNer2(11) + IIf(IsDBNull(rd_("debet")), 0, rd_("debet"))
                            DrNer2(12) = DrNer2(12) + IIf(IsDBNull(rd_("kredit")), 0, rd_("kredit"))
                            ada = True
                            Exit For
                        Next
                        If ada = False Then
                            DrNer2 = DsNeraca.Tables("dtneraca2").NewRow
                            DrNer2(0) = Microsoft.VisualBasic.Left(kdgol, 1)
                            DrNer2(1) = namarekening
                            DrNer2(2) = norekening
                            DrNer2(6) = kdgol
                            DrNer2(11) = IIf(IsDBNull(rd_("debet")), 0, rd_("debet"))
                            DrNer2(12) = IIf(IsDBNull(rd_("kredit")), 0, rd_("kredit"))
                            DrNer2(13) = jenissal
                            DsNeraca.Tables("dtneraca2").Rows.Add(DrNer2)
                        End If
                        TcNilai = TcNilai + nilai
                    End If
                End If
            Loop
            rd_.Close()

            ' Source five adds the rows already stored in saldo_rekening for the closing month.
            ' Each account's new totals are therefore its stored figures plus the month's
            ' movements from the four sources above. For example, stored debit 500 plus journal
            ' debit 100 and credit 40 gives 600 and 40.
            strSql = "select a.`norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`name` as namagrp,c.`jenis_sal`,b1.`name` as namrek from `saldo_rekening` a  left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` b,`master_rek_sub` c where  left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`kd_rek` and MID(a.`norek`,4,3)=c.`code` "
            strSql = strSql & " and a.`branch`=@branch and year(a.`period`)=@year AND month(a.`period`)=@month and b.`jenis_rek`='N' and left(a.`norek`,1)=b.`code`  group by a.`norek` order by a.`norek`"
            cmd_ = New MySqlCommand(strSql, cnd_)
            cmd_.Parameters.AddWithValue("@branch", strgbra)
            cmd_.Parameters.AddWithValue("@year", CboPeriode.ActiveRow.Cells(1).Value)
            cmd_.Parameters.AddWithValue("@month", stremon)
            cmd_.CommandTimeout = 10000

            rd_ = cmd_.ExecuteReader
            Do While rd_.Read
                ada = False
                nojurnal_ = IIf(IsDBNull(rd_("norek")) = True, "", rd_("norek"))
                norekening = IIf(IsDBNull(rd_("norek")) = True, "", rd_("norek"))
                namarekening = IIf(IsDBNull(rd_("namagrp")) = True, "", rd_("namagrp"))
                jenissal = IIf(IsDBNull(rd_("jenis_sal")) = True, "", rd_("jenis_sal"))
                kdgol = nojurnal_

                If jenissal = "D" Then
                    For Each DrNer1 In DsNeraca.Tables("dtneraca1").Select("kd_grp='" & Microsoft.VisualBasic.Left(kdgol, 1) & "' and rekening='" & norekening & "'", "kd_grp,rekening")
                        DrNer1(11) = DrNer1(11) + IIf(IsDBNull(rd_("debet")), 0, rd_("debet"))
                        DrNer1(12) = DrNer1(12) + IIf(IsDBNull(rd_("kredit")), 0, rd_("kredit"))
                        ada = True
                        Exit For
                    Next
                    If ada = False Then
                        DrNer1 = DsNeraca.Tables("dtneraca1").NewRow
                        DrNer1(0) = Microsoft.VisualBasic.Left(kdgol, 1)
                        DrNer1(1) = namarekening
                        DrNer1(2) = norekening
                        DrNer1(6) = kdgol
                        DrNer1(11) = IIf(IsDBNull(rd_("debet")), 0, rd_("debet"))
                        DrNer1(12) = IIf(IsDBNull(rd_("kredit")), 0, rd_("kredit"))
                        DrNer1(13) = jenissal
                        DsNeraca.Tables("dtneraca1").Rows.Add(DrNer1)
                    End If

                    TeNilai = TeNilai + nilai
                Else
                    If jenissal = "K" Then
                        For Each DrNer2 In DsNeraca.Tables("dtneraca2").Select("kd_grp='" & Microsoft.VisualBasic.Left(kdgol, 1) & "' and rekening='" & norekening & "'", "kd_grp,rekening")
                            DrNer2(11) = DrNer2(11) + IIf(IsDBNull(rd_("debet")), 0, rd_("debet"))
                            DrNer2(12) = DrNer2(12) + IIf(IsDBNull(rd_("kredit")), 0, rd_("kredit"))
                            ada = True
                            Exit For
                        Next
                        If ada = False Then
                            DrNer2 = DsNeraca.Tables("dtneraca2").NewRow
                            DrNer2(0) = Microsoft.VisualBasic.Left(kdgol, 1)
                            DrNer2(1) = namarekening
                            DrNer2(2) = norekening
                            DrNer2(6) = kdgol
                            DrNer2(11) = IIf(IsDBNull(rd_("debet")), 0, rd_("debet"))
                            DrNer2(12) = IIf(IsDBNull(rd_("kredit")), 0, rd_("kredit"))
                            DrNer2(13) = jenissal
                            DsNeraca.Tables("dtneraca2").Rows.Add(DrNer2)
                        End If
                        TcNilai = TcNilai + nilai
                    End If
                End If
            Loop
            rd_.Close()
        Catch myerror As Exception
            ' On any read failure the error text is shown and the method stops. Nothing is deleted
            ' from or inserted into saldo_rekening, but the status update above may already have
            ' run.
            MessageBox.Show("Error Code " & myerror.Message)
            cnd_.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        ' Reading is done, and the connection stays closed while the batch is built. It is
        ' reopened just before the write.
        cnd_.Close()


        ' RTBoxSql is both a display and the command source. Its final text is exactly the SQL
        ' that gets executed, so it must start empty.
        RTBoxSql.Text = ""

        Dim L_Rugilaba As Decimal
        ' A profit is written below as credit and a loss as debit. Zero adds no row. After a read
        ' error OLDRugilaba has shown it, and nothing is written.
        Try
            L_Rugilaba = OLDRugilaba()
        Catch myerror As Exception
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        ' The period is read again from the grid and moved one month forward, with the same
        ' rollover as the status update. These values date all inserts and the delete.
        strperiode = CboPeriode.ActiveRow.Cells(1).Value
        stremon = CboPeriode.ActiveRow.Cells(2).Value

        If stremon = 12 Then
            stremon = 1
            strperiode = strperiode + 1
        Else
            stremon = stremon + 1
        End If

        cmd_ = New MySqlCommand()
        cmd_.Parameters.AddWithValue("@user", strusr)
        cmd_.Parameters.AddWithValue("@grp", strgrp)
        cmd_.Parameters.AddWithValue("@branch", strgbra)
        ' The period string is the year, the month padded to two digits, then "01". For example,
        ' month 3 becomes the year followed by "0301", the first day of the new month.
        cmd_.Parameters.AddWithValue("@period", strperiode & Microsoft.VisualBasic.Right("00" & stremon, 2) & "01")
        ' Every INSERT in the batch shares one command, so each gets its own parameters with this
        ' counter as a suffix (@norek0, @debet0 and so on). The shared @user, @grp, @branch and
        ' @period are added only once.
        Dim idxRow As Integer = 0

        '---------------------------LR thn berjalan----------------------------------------------------

        If L_Rugilaba <> 0 Then 'laba pasti masuk kredit
            ' When the new period is January the amount goes to the account in Strlrthnditahan,
            ' otherwise to the one in Strlrthnberjalan. A profit is posted as credit and a loss
            ' as debit.
            If stremon = 1 Then
                strSql = "INSERT INTO `saldo_rekening` (`user_edit`,grpe,branch,period,norek,debet,kredit) values(@user,@grp,@branch,@period,@norek" & idxRow & ",@debet" & idxRow & ",@kredit" & idxRow & ") ;"
                cmd_.Parameters.AddWithValue("@norek" & idxRow, Strlrthnditahan)
                ' A loss is stored as a positive debit and a profit as a positive credit. For
                ' example, -250 gives debit 250 and credit 0, and 250 gives debit 0 and credit
                ' 250.
                cmd_.Parameters.AddWithValue("@debet" & idxRow, IIf(L_Rugilaba < 0, -L_Rugilaba, 0D))
                cmd_.Parameters.AddWithValue("@kredit" & idxRow, IIf(L_Rugilaba > 0, L_Rugilaba, 0D))
                ' The counter must be bumped after each INSERT so that the next statement's
                ' parameter names do not collide.
                idxRow += 1
                RTBoxSql.AppendText(strSql & vbNewLine) 'isi dgn daftar query
            Else
                strSql = "INSERT INTO `saldo_rekening` (`user_edit`,grpe,branch,period,norek,debet,kredit) values(@user,@grp,@branch,@period,@norek" & idxRow & ",@debet" & idxRow & ",@kredit" & idxRow & ") ;"
                cmd_.Parameters.AddWithValue("@norek" & idxRow, Strlrthnberjalan)
                cmd_.Parameters.AddWithValue("@debet" & idxRow, IIf(L_Rugilaba < 0, -L_Rugilaba, 0D))
                cmd_.Parameters.AddWithValue("@kredit" & idxRow, IIf(L_Rugilaba > 0, L_Rugilaba, 0D))
                idxRow += 1
                RTBoxSql.AppendText(strSql & vbNewLine) 'isi dgn daftar query
            End If
        End If

        '----------------------------Pendapatan neraca----------------------------------------------------
        If DsNeraca.Tables("dtneraca1").Rows.Count > 0 Or DsNeraca.Tables("dtneraca2").Rows.Count > 0 Then

            ' Each account from the 'D' table becomes one INSERT for the new period. Debit and
            ' credit are written as the two summed columns, not netted into one balance.
            For Each dr In DsNeraca.Tables("dtneraca1").Rows
                ' A row is skipped only when neither column is positive. Accounts with no
                ' movement, or only non-positive totals, get no row in the new period.
                If dr(11) > 0 Or dr(12) > 0 Then
                    strSql = "INSERT INTO `saldo_rekening` (`user_edit`,grpe,branch,period,norek,debet,kredit) values(@user,@grp,@branch,@period,@norek" & idxRow & ",@debet" & idxRow & ",@kredit" & idxRow & ") ;"
                    cmd_.Parameters.AddWithValue("@norek" & idxRow, dr(2))
                    cmd_.Parameters.AddWithValue("@debet" & idxRow, dr(11))
                    cmd_.Parameters.AddWithValue("@kredit" & idxRow, dr(12))
                    idxRow += 1
                    RTBoxSql.AppendText(strSql & vbNewLine) 'isi dgn daftar query
                End If
            Next

            ' The 'K' table is written the same way, continuing the same counter after the 'D'
            ' rows and the profit or loss row.
            For Each dr In DsNeraca.Tables("dtneraca2").Rows
                If dr(11) > 0 Or dr(12) > 0 Then
                    strSql = "INSERT INTO `saldo_rekening` (`user_edit`,grpe,branch,period,norek,debet,kredit) values(@user,@grp,@branch,@period,@norek" & idxRow & ",@debet" & idxRow & ",@kredit" & idxRow & ") ;"
                    cmd_.Parameters.AddWithValue("@norek" & idxRow, dr(2))
                    cmd_.Parameters.AddWithValue("@debet" & idxRow, dr(11))
                    cmd_.Parameters.AddWithValue("@kredit" & idxRow, dr(12))
                    idxRow += 1
                    RTBoxSql.AppendText(strSql & vbNewLine) 'isi dgn daftar query
                End If
            Next
            ' Execution happens only when both tables are not empty and at least one INSERT was
            ' produced.
            If RTBoxSql.Text <> "" Then
                'Lakukan query biasa
                cnd_.Open()
                ' The DELETE is put in front of the inserts, so any saldo_rekening rows already
                ' stored for the new period are removed before the new ones are added in the same
                ' batch. The trailing commit is part of the text sent to the server.
                strSql = "DELETE FROM `saldo_rekening` WHERE branch=@branch and year(period)=@delyear and month(period)=@delmonth; commit;"
                ' The delete uses the moved-forward year and month, not the month being closed.
                cmd_.Parameters.AddWithValue("@delyear", strperiode)
                cmd_.Parameters.AddWithValue("@delmonth", stremon)
                RTBoxSql.Text = strSql & vbNewLine & RTBoxSql.Text
                ' The command text is the full box content, with the delete first and then every
                ' INSERT in the order built, each bound to the numbered parameters added above.
                cmd_.CommandText = RTBoxSql.Text
                cmd_.Connection = cnd_
                ' A timeout of 1000 seconds for the one combined write.
                cmd_.CommandTimeout = 1000
                ' This write has no Try of its own, so an exception here leaves this method
                ' without the cursor reset below.
                cmd_.ExecuteNonQuery()
                cnd_.Close()
            End If
        End If

        ' Reached after a successful write, or when there was nothing to write.
        Me.Cursor = Cursors.Default
    End Sub

End Class
