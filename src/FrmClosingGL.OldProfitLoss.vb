' Computes one period's profit-or-loss figure for the closing form by reading the general-ledger
' MySQL database over one connection and folding the results into an in-memory typed DataSet
' table. The steps run in a fixed order. First the three sign formulas are read from master_setup,
' because every later row is classified by them. Then five queries (general journal lines,
' bank-out lines, bank-out header totals, trhsafa rows and two closing balances from
' saldo_rekening) each add into the same table. Finally a balance is derived for each row and the
' rows are summed. Every query uses the branch in strgbra and the year and month from CboPeriode's
' active row, so a period row must be selected before the call, and the shown code only reads from
' the database.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinGrid
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient

Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmClosingGL
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the net profit or loss for the branch in strgbra and the period picked in
    ''' CboPeriode. Income-statement accounts (jenis_rek 'R') from five sources are merged into the
    ''' table dtrugilaba, with one row per type, group and six-character account. Those rows are
    ''' then signed and summed by the three formulas read from master_setup. If no rows are loaded,
    ''' it returns 0. A database error is shown and passed on to the caller, so no total is built
    ''' from partly loaded rows.
    ''' </summary>
    Public Function OLDRugilaba() As Decimal
        ' Totrugikotor, Totrugiusaha and TotLBSPJK start at Decimal's default of 0 and each
        ' collects one formula group. Their plain sum becomes the result.
        Dim Totrugikotor As Decimal, Totrugiusaha As Decimal, TotLBSPJK As Decimal, Totrugilaba As Decimal
        Dim Rcon As New MySqlConnection
        Dim EMC As New NorneMex
        Dim Rcom As MySqlCommand
        Dim Rsts As MySqlDataReader
        Dim SQLq As String = ""
        Dim urutangrp As Integer
        Totrugilaba = 0
        ' The connection used throughout is the one EMC.F_con returns from the form's server,
        ' user, password and GL database fields. It is opened once and shared by all six queries.
        Rcon = EMC.F_con(Strsvr, strusr, strpass, StrdbGL)
        ' DSRL is new on each call, so dtrugilaba starts empty and nothing carries over between
        ' calls. Columns are used by index: 0 type, 1 label, 3 group code, 4 group name, 5
        ' account, 6 account name, 7 derived balance, 8 opening balance, 13 debit, 14 credit, 15
        ' jenis_sal.
        Dim DSRL As New DSGL

        Dim Strrugikotor As String = ""
        Dim Strrugiusaha As String = ""
        Dim StrLBSPJK As String = ""
        Try
            Rcon.Open()
            ' Each formula is later searched for a one-character group code, and the character
            ' just before that code gives its sign.
            SQLq = "select `rumus_rlkotor`,`rumus_rlusaha`,`rumus_rlpbersih`  from `master_setup` "
            Rcom = New MySqlCommand(SQLq, Rcon)
            Rsts = Rcom.ExecuteReader
            ' The loop keeps the values from the last row read. With no rows, or with a null
            ' column, that formula stays "", and a non-empty code is then never found in it.
            While Rsts.Read
                Strrugikotor = IIf(IsDBNull(Rsts.Item("rumus_rlkotor")) = True, "", Rsts.Item("rumus_rlkotor"))
                Strrugiusaha = IIf(IsDBNull(Rsts.Item("rumus_rlusaha")) = True, "", Rsts.Item("rumus_rlusaha"))
                StrLBSPJK = IIf(IsDBNull(Rsts.Item("rumus_rlpbersih")) = True, "", Rsts.Item("rumus_rlpbersih"))

            End While
            Rsts.Close()
            Dim arblth As String = "Januari  Febuari  Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember "
            Dim Jnsrugi As String, StrGN As String, StrSN As String, stradd As String, Strnamagrp As String
            Dim StrSQLsls As String
            Dim Jnssld As String
            Dim rws As DataRow
            '------- Gabungan transaksi jvfa dan bfa kas dan bank dan glfa
            '-------- jurnal harian umum
            SQLq = "select c.`code`,LEFT(b.`norek`,6) AS `norek`,sum(b.`debet`) as debet,sum(b.`kredit`) as `kredit`,c.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek" & _
                " from `trhjvfa` a,`trdjvfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno`" & _
                " and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "
            ' Headers join to lines on branch and trno. A line is kept only if its account's first
            ' character is a master_tabel_rek code marked 'R' and its first three characters match
            ' a master_rek entry. Debit and credit are summed per six-character prefix and
            ' jenis_sal. The left join to master_rek_sub only supplies the account name and
            ' jenis_sal, which are null when absent.
            SQLq = SQLq + " and a.`branch`=@branch and year(a.`trdate`)=@tahun" & _
                " AND month(a.`trdate`)=@bulan and c.`jenis_rek`='R'" & _
                " and left(b.`norek`,1)=c.`code`" & _
                " group by LEFT(b.`norek`,6),b1.`jenis_sal` order by LEFT(b.`norek`,6),b1.`jenis_sal` "
            Rcom = New MySqlCommand(SQLq, Rcon)
            Rcom.Parameters.AddWithValue("@branch", strgbra)
            ' @tahun and @bulan come from cells 1 and 2 of the active period row and are matched
            ' against YEAR and MONTH of trdate, so one whole calendar month is read. If no row is
            ' active, this access throws and goes to the Catch below.
            Rcom.Parameters.AddWithValue("@tahun", CboPeriode.ActiveRow.Cells(1).Value)
            Rcom.Parameters.AddWithValue("@bulan", CboPeriode.ActiveRow.Cells(2).Value)
            ' CommandTimeout is in seconds, so each query may run for up to 10000 seconds.
            Rcom.CommandTimeout = 10000
            Rsts = Rcom.ExecuteReader
            ' stradd is cleared only here, not per row or per source. A row that matches no
            ' formula therefore takes the label left by the last row that did match.
            stradd = ""
            While Rsts.Read
                Dim aDR As System.Data.DataRow
                Dim success As Boolean = False
                ' A null account becomes "". Strings.Left then gives "", and String.Contains("")
                ' is true, so such a row always matches the first formula.
                StrSN = IIf(IsDBNull(Rsts.Item("norek")) = True, "", Rsts.Item("norek"))
                StrGN = IIf(IsDBNull(Rsts.Item("namrek")) = True, "", Rsts.Item("namrek"))
                Strnamagrp = IIf(IsDBNull(Rsts.Item("namagrp")) = True, "", Rsts.Item("namagrp"))
                StrSQLsls = IIf(IsDBNull(Rsts.Item("jenis_sal")) = True, "", Rsts.Item("jenis_sal"))

                ' The account's first character serves both as the classification key and, below,
                ' as the stored group code kd_grp.
                Jnsrugi = Strings.Left(StrSN, 1)

                ' Example with a formula "4-5": account "410101" gives "4", which is found, so
                ' Jnsrugi becomes "1" (Jnsrugi is a String). Each later test checks Jnsrugi as the
                ' previous test left it, and a later match replaces an earlier one. If no test
                ' matches, the raw character stays, and the summing loop later ignores the row.
                If Strrugikotor.Contains(Jnsrugi.Trim) = True Then
                    Jnsrugi = 1
                    stradd = "LABA/RUGI KOTOR"
                End If
                If Strrugiusaha.Contains(Jnsrugi.Trim) = True Then
                    Jnsrugi = 2
                    stradd = "TOTAL BIAYA USAHA"
                End If
                If StrLBSPJK.Contains(Jnsrugi.Trim) = True Then
                    Jnsrugi = 3
                    stradd = "LABA/RUGI BERSIH SEBELUM PAJAK"
                End If
                ' The filter is built by string concatenation on the same values written to
                ' columns 0, 3 and 5. jenis_sal is not part of the key, so query rows that differ
                ' only in jenis_sal fold into one table row, which keeps the jenis_sal of
                ' whichever came first. Exit For means only the first match is updated.
                For Each aDR In DSRL.Tables("dtrugilaba").Select("jenis=" & Jnsrugi & " and kd_grp='" & Strings.Left(StrSN, 1) & "' and norek='" & StrSN & "'", "jenis,kd_grp,norek")
                    aDR.Item(13) += IIf(IsDBNull(Rsts.Item("debet")) = True, 0, Rsts.Item("debet"))
                    aDR.Item(14) += IIf(IsDBNull(Rsts.Item("kredit")) = True, 0, Rsts.Item("kredit"))


                    success = True

                    Exit For

                Next
                ' No existing row was found, so a new one is created with opening balance 0.
                ' Column 7 stays unset until every source has been loaded.
                If success = False Then
                    rws = DSRL.Tables("dtrugilaba").NewRow
                    rws.Item(0) = Jnsrugi
                    rws.Item(1) = stradd
                    rws.Item(3) = Strings.Left(StrSN, 1)
                    rws.Item(4) = Strnamagrp
                    rws.Item(5) = StrSN
                    rws.Item(6) = StrGN
                    rws.Item(13) = IIf(IsDBNull(Rsts.Item("debet")) = True, 0, Rsts.Item("debet"))
                    rws.Item(14) = IIf(IsDBNull(Rsts.Item("kredit")) = True, 0, Rsts.Item("kredit"))
                    rws.Item(8) = 0   'Saldo AwaL
                    rws.Item(15) = StrSQLsls
                    DSRL.Tables("dtrugilaba").Rows.Add(rws)
                End If

            End While
            ' Each reader is closed before the next ExecuteReader, since a MySqlConnection allows
            ' only one open reader at a time.
            Rsts.Close()

            '------ jurnal bank keluar
            SQLq = "select c.`code`,LEFT(b.`norek`,6) AS `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek" & _
                " from `trhjbfa` a,`trdjbfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno`" & _
                " and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "
            ' Grouped by the same six-character prefix and jenis_sal as the general journal, and
            ' also by jenis_jurnal, so its rows merge with rows already in the table.
            SQLq = SQLq + " and a.`branch`=@branch and year(a.`trdate`)=@tahun" & _
                " AND month(a.`trdate`)=@bulan and c.`jenis_rek`='R'" & _
                " and left(b.`norek`,1)=c.`code`" & _
                " group by LEFT(b.`norek`,6),b1.`jenis_sal`,a.`jenis_jurnal` order by LEFT(b.`norek`,6),b1.`jenis_sal` "
            Rcom = New MySqlCommand(SQLq, Rcon)
            Rcom.Parameters.AddWithValue("@branch", strgbra)
            Rcom.Parameters.AddWithValue("@tahun", CboPeriode.ActiveRow.Cells(1).Value)
            Rcom.Parameters.AddWithValue("@bulan", CboPeriode.ActiveRow.Cells(2).Value)
            Rcom.CommandTimeout = 10000
            Rsts = Rcom.ExecuteReader
            While Rsts.Read
                Dim aDR As System.Data.DataRow
                Dim success As Boolean = False
                StrSN = IIf(IsDBNull(Rsts.Item("norek")) = True, "", Rsts.Item("norek"))
                StrGN = IIf(IsDBNull(Rsts.Item("namrek")) = True, "", Rsts.Item("namrek"))
                Strnamagrp = IIf(IsDBNull(Rsts.Item("namagrp")) = True, "", Rsts.Item("namagrp"))
                StrSQLsls = IIf(IsDBNull(Rsts.Item("jenis_sal")) = True, "", Rsts.Item("jenis_sal"))
                ' jenis_jurnal decides which side nilai goes to. A null becomes "".
                Jnssld = IIf(IsDBNull(Rsts.Item("jenis_jurnal")) = True, "", Rsts.Item("jenis_jurnal"))
                Jnsrugi = Strings.Left(StrSN, 1)

                If Strrugikotor.Contains(Jnsrugi.Trim) = True Then
                    Jnsrugi = 1
                    stradd = "LABA/RUGI KOTOR"
                End If
                If Strrugiusaha.Contains(Jnsrugi.Trim) = True Then
                    Jnsrugi = 2
                    stradd = "TOTAL BIAYA USAHA"
                End If
                If StrLBSPJK.Contains(Jnsrugi.Trim) = True Then
                    Jnsrugi = 3
                    stradd = "LABA/RUGI BERSIH SEBELUM PAJAK"
                End If
                For Each aDR In DSRL.Tables("dtrugilaba").Select("jenis=" & Jnsrugi & " and kd_grp='" & Strings.Left(StrSN, 1) & "' and norek='" & StrSN & "'", "jenis,kd_grp,norek")
                    ' For bank-out lines, jenis_jurnal "1" adds nilai to credit (14) and "2" adds
                    ' it to debit (13). Any other value adds nothing but still counts as a match,
                    ' so no new row is created.
                    Select Case Jnssld
                        Case "1"

                            aDR.Item(14) += IIf(IsDBNull(Rsts.Item("nilai")) = True, 0, Rsts.Item("nilai"))
                        Case "2"
                            aDR.Item(13) += IIf(IsDBNull(Rsts.Item("nilai")) = True, 0, Rsts.Item("nilai"))
                    End Select
                    success = True

                    Exit For

                Next
                If success = False Then
                    rws = DSRL.Tables("dtrugilaba").NewRow
                    rws.Item(0) = Jnsrugi
                    rws.Item(1) = stradd
                    rws.Item(3) = Strings.Left(StrSN, 1)
                    rws.Item(4) = Strnamagrp
                    rws.Item(5) = StrSN
                    rws.Item(6) = StrGN
                    ' A new row fills only the side chosen by jenis_jurnal. Any other value
                    ' creates the row with neither side set.
                    Select Case Jnssld
                        Case "1"
                            rws.Item(14) = IIf(IsDBNull(Rsts.Item("nilai")) = True, 0, Rsts.Item("nilai"))
                        Case "2"
                            rws.Item(13) = IIf(IsDBNull(Rsts.Item("nilai")) = True, 0, Rsts.Item("nilai"))
                    End Select

                    rws.Item(8) = 0   'Saldo AwaL
                    rws.Item(15) = StrSQLsls
                    DSRL.Tables("dtrugilaba").Rows.Add(rws)
                End If

            End While
            Rsts.Close()

            ' '----- jurnal total bank keluar
            SQLq = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek" & _
                " from `trhjbfa` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` b,`master_rek` c where left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code` "
            ' This query reads trhjbfa alone and uses the header's own norek and total. A header
            ' amount therefore counts only when the header account is in an 'R' group.
            SQLq = SQLq + " and a.`branch`=@branch and year(a.`trdate`)=@tahun" & _
                " AND month(a.`trdate`)=@bulan and b.`jenis_rek`='R'" & _
                " and left(a.`norek`,1)=b.`code`" & _
                " group by LEFT(a.`norek`,6),b1.`jenis_sal`,a.`jenis_jurnal` order by LEFT(a.`norek`,6),b1.`jenis_sal`"
            Rcom = New MySqlCommand(SQLq, Rcon)
            Rcom.Parameters.AddWithValue("@branch", strgbra)
            Rcom.Parameters.AddWithValue("@tahun", CboPeriode.ActiveRow.Cells(1).Value)
            Rcom.Parameters.AddWithValue("@bulan", CboPeriode.ActiveRow.Cells(2).Value)
            Rcom.CommandTimeout = 10000
            Rsts = Rcom.ExecuteReader
            While Rsts.Read
                Dim aDR As System.Data.DataRow
                Dim success As Boolean = False
                StrSN = IIf(IsDBNull(Rsts.Item("norek")) = True, "", Rsts.Item("norek"))
                StrGN = IIf(IsDBNull(Rsts.Item("namrek")) = True, "", Rsts.Item("namrek"))
                Strnamagrp = IIf(IsDBNull(Rsts.Item("namagrp")) = True, "", Rsts.Item("namagrp"))
                StrSQLsls = IIf(IsDBNull(Rsts.Item("jenis_sal")) = True, "", Rsts.Item("jenis_sal"))
                Jnssld = IIf(IsDBNull(Rsts.Item("jenis_jurnal")) = True, "", Rsts.Item("jenis_jurnal"))
                Jnsrugi = Strings.Left(StrSN, 1)

                If Strrugikotor.Contains(Jnsrugi.Trim) = True Then
                    Jnsrugi = 1
                    stradd = "LABA/RUGI KOTOR"
                End If
                If Strrugiusaha.Contains(Jnsrugi.Trim) = True Then
                    Jnsrugi = 2
                    stradd = "TOTAL BIAYA USAHA"
                End If
                If StrLBSPJK.Contains(Jnsrugi.Trim) = True Then
                    Jnsrugi = 3
                    stradd = "LABA/RUGI BERSIH SEBELUM PAJAK"
                End If
                For Each aDR In DSRL.Tables("dtrugilaba").Select("jenis=" & Jnsrugi & " and kd_grp='" & Strings.Left(StrSN, 1) & "' and norek='" & StrSN & "'", "jenis,kd_grp,norek")
                    ' The mapping is the reverse of the line query above: here "1" goes to debit
                    ' and "2" to credit.
                    Select Case Jnssld
                        Case "1"
                            aDR.Item(13) += IIf(IsDBNull(Rsts.Item("nilai")) = True, 0, Rsts.Item("nilai"))
                        Case "2"
                            aDR.Item(14) += IIf(IsDBNull(Rsts.Item("nilai")) = True, 0, Rsts.Item("nilai"))
                    End Select
                    success = True

                    Exit For

                Next
                If success = False Then
                    rws = DSRL.Tables("dtrugilaba").NewRow
                    rws.Item(0) = Jnsrugi
                    rws.Item(1) = stradd
                    rws.Item(3) = Strings.Left(StrSN, 1)
                    rws.Item(4) = Strnamagrp
                    rws.Item(5) = StrSN
                    rws.Item(6) = StrGN
                    Select Case Jnssld
                        Case "1"
                            rws.Item(13) += IIf(IsDBNull(Rsts.Item("nilai")) = True, 0, Rsts.Item("nilai"))
                        Case "2"
                            rws.Item(14) += IIf(IsDBNull(Rsts.Item("nilai")) = True, 0, Rsts.Item("nilai"))
                    End Select
                    rws.Item(8) = 0   'Saldo AwaL
                    rws.Item(15) = StrSQLsls
                    DSRL.Tables("dtrugilaba").Rows.Add(rws)
                End If

            End While
            Rsts.Close()

            ' '----- jurnal bank masuk
            SQLq = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek" & _
                " from `trhsafa` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` b ,`master_rek` c where  left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code`  "
            ' trhsafa is filtered on its period column rather than trdate. Its debet and kredit
            ' are merged the same way as the general journal.
            SQLq = SQLq + " and a.`branch`=@branch and year(a.`period`)=@tahun" & _
                " AND month(a.`period`)=@bulan and b.`jenis_rek`='R'" & _
                " and left(a.`norek`,1)=b.`code`" & _
                " group by LEFT(a.`norek`,6),b1.`jenis_sal` order by LEFT(a.`norek`,6),b1.`jenis_sal`"

            Rcom = New MySqlCommand(SQLq, Rcon)
            Rcom.Parameters.AddWithValue("@branch", strgbra)
            Rcom.Parameters.AddWithValue("@tahun", CboPeriode.ActiveRow.Cells(1).Value)
            Rcom.Parameters.AddWithValue("@bulan", CboPeriode.ActiveRow.Cells(2).Value)
            Rcom.CommandTimeout = 10000
            Rsts = Rcom.ExecuteReader
            While Rsts.Read
                Dim aDR As System.Data.DataRow
                Dim success As Boolean = False
                StrSN = IIf(IsDBNull(Rsts.Item("norek")) = True, "", Rsts.Item("norek"))
                StrGN = IIf(IsDBNull(Rsts.Item("namrek")) = True, "", Rsts.Item("namrek"))
                Strnamagrp = IIf(IsDBNull(Rsts.Item("namagrp")) = True, "", Rsts.Item("namagrp"))
                StrSQLsls = IIf(IsDBNull(Rsts.Item("jenis_sal")) = True, "", Rsts.Item("jenis_sal"))

                Jnsrugi = Strings.Left(StrSN, 1)

                If Strrugikotor.Contains(Jnsrugi.Trim) = True Then
                    Jnsrugi = 1
                    stradd = "LABA/RUGI KOTOR"
                End If
                If Strrugiusaha.Contains(Jnsrugi.Trim) = True Then
                    Jnsrugi = 2
                    stradd = "TOTAL BIAYA USAHA"
                End If
                If StrLBSPJK.Contains(Jnsrugi.Trim) = True Then
                    Jnsrugi = 3
                    stradd = "LABA/RUGI BERSIH SEBELUM PAJAK"
                End If
                For Each aDR In DSRL.Tables("dtrugilaba").Select("jenis=" & Jnsrugi & " and kd_grp='" & Strings.Left(StrSN, 1) & "' and norek='" & StrSN & "'", "jenis,kd_grp,norek")
                    aDR.Item(13) += IIf(IsDBNull(Rsts.Item("debet")) = True, 0, Rsts.Item("debet"))
                    aDR.Item(14) += IIf(IsDBNull(Rsts.Item("kredit")) = True, 0, Rsts.Item("kredit"))


                    success = True

                    Exit For

                Next
                If success = False Then
                    rws = DSRL.Tables("dtrugilaba").NewRow
                    rws.Item(0) = Jnsrugi
                    rws.Item(1) = stradd
                    rws.Item(3) = Strings.Left(StrSN, 1)
                    rws.Item(4) = Strnamagrp
                    rws.Item(5) = StrSN
                    rws.Item(6) = StrGN
                    rws.Item(13) = IIf(IsDBNull(Rsts.Item("debet")) = True, 0, Rsts.Item("debet"))
                    rws.Item(14) = IIf(IsDBNull(Rsts.Item("kredit")) = True, 0, Rsts.Item("kredit"))
                    rws.Item(15) = StrSQLsls
                    rws.Item(8) = 0   'Saldo AwaL

                    DSRL.Tables("dtrugilaba").Rows.Add(rws)
                End If


            End While
            Rsts.Close()
            '------ jurnal kas/bank tutup tahun
            SQLq = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek" & _
                                " from `saldo_rekening` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` b ,`master_rek` c where  left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code`  "
            ' Only saldo_rekening rows whose full account equals Strlrthnberjalan or
            ' Strlrthnditahan are read, and they still need an 'R' group. Both are grouped by
            ' six-character prefix, so if they share one prefix they merge into one row.
            SQLq = SQLq + " and a.`branch`=@branch and year(a.`period`)=@tahun" & _
                " AND month(a.`period`)=@bulan and b.`jenis_rek`='R'" & _
                " and left(a.`norek`,1)=b.`code` and (a.`norek`=@lrberjalan or a.`norek`=@lrditahan) group by LEFT(a.`norek`,6),b1.`jenis_sal` order by LEFT(a.`norek`,6),b1.`jenis_sal`"

            Rcom = New MySqlCommand(SQLq, Rcon)
            Rcom.Parameters.AddWithValue("@branch", strgbra)
            Rcom.Parameters.AddWithValue("@tahun", CboPeriode.ActiveRow.Cells(1).Value)
            Rcom.Parameters.AddWithValue("@bulan", CboPeriode.ActiveRow.Cells(2).Value)
            Rcom.Parameters.AddWithValue("@lrberjalan", Strlrthnberjalan)
            Rcom.Parameters.AddWithValue("@lrditahan", Strlrthnditahan)
            Rcom.CommandTimeout = 10000
            Rsts = Rcom.ExecuteReader
            While Rsts.Read
                Dim aDR As System.Data.DataRow
                Dim success As Boolean = False
                StrSN = IIf(IsDBNull(Rsts.Item("norek")) = True, "", Rsts.Item("norek"))
                StrGN = IIf(IsDBNull(Rsts.Item("namrek")) = True, "", Rsts.Item("namrek"))
                Strnamagrp = IIf(IsDBNull(Rsts.Item("namagrp")) = True, "", Rsts.Item("namagrp"))
                StrSQLsls = IIf(IsDBNull(Rsts.Item("jenis_sal")) = True, "", Rsts.Item("jenis_sal"))

                Jnsrugi = Strings.Left(StrSN, 1)

                If Strrugikotor.Contains(Jnsrugi.Trim) = True Then
                    Jnsrugi = 1
                    stradd = "LABA/RUGI KOTOR"
                End If
                If Strrugiusaha.Contains(Jnsrugi.Trim) = True Then
                    Jnsrugi = 2
                    stradd = "TOTAL BIAYA USAHA"
                End If
                If StrLBSPJK.Contains(Jnsrugi.Trim) = True Then
                    Jnsrugi = 3
                    stradd = "LABA/RUGI BERSIH SEBELUM PAJAK"
                End If
                For Each aDR In DSRL.Tables("dtrugilaba").Select("jenis=" & Jnsrugi & " and kd_grp='" & Strings.Left(StrSN, 1) & "' and norek='" & StrSN & "'", "jenis,kd_grp,norek")
                    aDR.Item(13) += IIf(IsDBNull(Rsts.Item("debet")) = True, 0, Rsts.Item("debet"))
                    aDR.Item(14) += IIf(IsDBNull(Rsts.Item("kredit")) = True, 0, Rsts.Item("kredit"))


                    success = True

                    Exit For

                Next
                If success = False Then
                    rws = DSRL.Tables("dtrugilaba").NewRow
                    rws.Item(0) = Jnsrugi
                    rws.Item(1) = stradd
                    rws.Item(3) = Strings.Left(StrSN, 1)
                    rws.Item(4) = Strnamagrp
                    rws.Item(5) = StrSN
                    rws.Item(6) = StrGN
                    rws.Item(13) = IIf(IsDBNull(Rsts.Item("debet")) = True, 0, Rsts.Item("debet"))
                    rws.Item(14) = IIf(IsDBNull(Rsts.Item("kredit")) = True, 0, Rsts.Item("kredit"))
                    rws.Item(15) = StrSQLsls
                    rws.Item(8) = 0   'Saldo AwaL

                    DSRL.Tables("dtrugilaba").Rows.Add(rws)
                End If


            End While
            Rsts.Close()

        Catch myerror As Exception
            ' Any exception in the Try reaches this path, not only database errors; examples are a
            ' missing active period row or a DataTable.Select filter that fails to parse. Throw
            ' without an argument keeps the original stack trace.
            MessageBox.Show("Error Code " & myerror.Message)
            Rcon.Close()
            Throw
        End Try
        ' The connection is closed on the success path before the in-memory work starts, since
        ' nothing after this reads the database.
        Rcon.Close()


        If DSRL.Tables("dtrugilaba").Rows.Count > 0 Then
            For Each rw As DataRow In DSRL.Tables("dtrugilaba").Rows
                ' Example: a "D" row with debit 500 and credit 200 gets 300, and a "K" row with
                ' debit 200 and credit 500 also gets 300. Any other jenis_sal, including "" from a
                ' missing master_rek_sub entry, leaves column 7 unset.
                Select Case rw.Item(15).ToString.Trim
                    Case "D"
                        rw.Item(7) = rw.Item(13) - rw.Item(14)
                    Case "K"
                        rw.Item(7) = rw.Item(14) - rw.Item(13)
                End Select

            Next
            ' The rows are walked in jenis, kd_grp order. The totals are plain sums, so that order
            ' does not change them.
            For Each rw As DataRow In DSRL.Tables("dtrugilaba").Select("", "jenis,kd_grp")
                ' Rows whose jenis is not 1, 2 or 3, meaning their group code appeared in no
                ' formula, add nothing to any total.
                Select Case rw.Item(0)
                    Case 1
                        ' Example with the formula "4-5": group "5" gives InStr 3, so urutangrp is
                        ' 2 and Mid returns "-", and the row is subtracted. Group "4" gives InStr
                        ' 1, so urutangrp is 0 and the Else adds it. A code that is not found
                        ' gives -1 and is also added. InStr ignores case and finds only the first
                        ' occurrence. The sign must sit directly before the code: in "4 - 5" the
                        ' character before 5 is a space, so that row adds nothing.
                        urutangrp = InStr(Strrugikotor, rw.Item(3).ToString.Trim, CompareMethod.Text) - 1
                        If urutangrp > 0 Then
                            Select Case Mid(Strrugikotor, urutangrp, 1)
                                Case "", "+"
                                    Totrugikotor = Totrugikotor + rw.Item(7)

                                Case "-"
                                    Totrugikotor = Totrugikotor - rw.Item(7)
                            End Select
                        Else
                            Totrugikotor = Totrugikotor + rw.Item(7)
                        End If
                    Case 2
                        ' The operating formula signs its rows the same way, using the character
                        ' just before the group code.
                        urutangrp = InStr(Strrugiusaha, rw.Item(3).ToString.Trim, CompareMethod.Text) - 1
                        If urutangrp > 0 Then
                            Select Case Mid(Strrugiusaha, urutangrp, 1)
                                Case "", "+"
                                    Totrugiusaha = Totrugiusaha + rw.Item(7)

                                Case "-"
                                    Totrugiusaha = Totrugiusaha - rw.Item(7)
                            End Select
                        Else
                            Totrugiusaha = Totrugiusaha + rw.Item(7)
                        End If


                    Case 3
                        ' The pre-tax formula uses the same position rule, so a group code at the
                        ' start of StrLBSPJK, or missing from it, is added.
                        urutangrp = InStr(StrLBSPJK, rw.Item(3).ToString.Trim, CompareMethod.Text) - 1
                        If urutangrp > 0 Then
                            Select Case Mid(StrLBSPJK, urutangrp, 1)
                                Case "", "+"
                                    TotLBSPJK = TotLBSPJK + rw.Item(7)

                                Case "-"
                                    TotLBSPJK = TotLBSPJK - rw.Item(7)
                            End Select
                        Else
                            TotLBSPJK = TotLBSPJK + rw.Item(7)
                        End If

                End Select
            Next
        End If
        ' The result is the plain sum of the three signed totals. Example: 1000 gross, -400
        ' operating and 50 pre-tax give 650. Any subtraction between groups comes only from the
        ' signs inside each formula.
        Totrugilaba = Totrugikotor + Totrugiusaha + TotLBSPJK
        Return Totrugilaba
    End Function



End Class
