' Builds the detailed profit-and-loss report for the period picked in CboPeriod and, optionally,
' one project or branch, then shows it in the CRptV viewer. PDetail runs five MySQL queries in
' turn on one connection, each summing amounts for accounts whose master_tabel_rek row has
' jenis_rek 'R', from a different source table. It folds every result row into the dtrugilaba
' table of a DSGL dataset, either adding to an existing row for the same group and account or
' creating a new one. Afterwards it turns debit and credit totals into a signed balance per row
' and sums those balances into three result groups, using the sign each group code carries in its
' formula string. It then writes cumulative group totals back onto the rows. The SQL variants and
' report headings depend on whether the period code has four characters (a year) or six (a month),
' and on whether a branch code was found.
Imports MySql.Data.MySqlClient
Partial Public Class FrmGLRugiLaba
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gathers debit and credit totals per account from journal detail, journal header, another
    ''' transaction table and stored balances. It merges them into dtrugilaba, derives balances and
    ''' group totals, and binds the dataset and heading parameters to the report shown in CRptV.
    ''' Empty period input returns before anything else happens, and a query error ends the method
    ''' with a message before any report is bound.
    ''' </summary>
    Public Sub PDetail()
        Dim cm As MySqlCommand
        Dim cn As New MySqlConnection
        Dim rd As MySqlDataReader
        ' Holds the SQL of the current query. It is rebuilt before each of the five commands, and
        ' a new MySqlCommand is created from it each time.
        Dim strsql As String = ""
        Dim strperiod As String = ""
        Dim strbra As String = ""
        ' Text for the report's strcab parameter. It stays empty unless a branch code was found in
        ' DtProyek.
        Dim strProyek As String
        ' Report title. Like strHead1, it is only set inside the Case 4 and Case 6 branches, so
        ' any other period-code length leaves both headings empty.
        Dim strHead As String = ""
        Dim strHead1 As String = ""

        strProyek = ""
        ' A period is required, because every query takes its year and month from the selected
        ' period row.
        If CboPeriod.Text.Trim = "" Then
            MessageBox.Show("Periode tidak boleh kosong")
            Exit Sub
        End If
        ' The entered project or branch is looked up in DtProyek column 0, and its code is taken
        ' from column 1. Without a match strbra stays empty, so the unfiltered queries run and
        ' strProyek names no selection.
        If CboBra.Text.Trim <> "" Then
            For Each DRow1 As DataRow In DtProyek.Rows
                If CboBra.Text.Trim = DRow1(0).ToString.Trim Then
                    strbra = DRow1(1)
                    Exit For
                End If
            Next
            If strbra <> "" Then strProyek = "Proyek/Cabang : " & strbra & " - " & CboBra.Text
        End If

        ' The connection is only created here. It is opened inside the Try, so failures to connect
        ' are reported through the same message box as query errors.
        cn = F_con(Strsvr, strusr, strpass, StrdbGL)
        ' The month is the last two characters of the period code; a six-character code ending in
        ' "07" gives 7. A four-character year code also yields a number here, but only the monthly
        ' queries use it, and the final balance query swaps it for 1. The parse runs before the
        ' Try, so a non-numeric suffix is not handled by that Catch.
        Dim intpbulan As Integer = Integer.Parse(Microsoft.VisualBasic.Right(CboPeriod.ActiveRow.Cells(1).Text.Trim, 2))
        ' Without a branch code the queries do not filter on it; with one, each query adds a
        ' condition on characters 7 and 8 of the account number.
        If strbra = "" Then
            ' The length of the period code selects the yearly SQL (4 characters: year only) or
            ' the monthly SQL (6 characters: year plus month).
            Select Case CboPeriod.ActiveRow.Cells(1).Text.Trim.Length
                Case 4
                    strHead = "LAPORAN RUGI / LABA TAHUNAN"
                    strHead1 = "Periode yang berakhir per " & CboPeriod.ActiveRow.Cells(2).Text.Trim
                    ' First source: journal headers trhjvfa joined to detail lines trdjvfa on
                    ' branch and transaction number. Debit and credit are summed per account, with
                    ' the account's sub-group (by its first six characters) and its detail name
                    ' pulled in by left joins, so a missing master row gives nulls instead of
                    ' dropping the line.
                    strsql = "select c.`code`,b.`norek` AS `norek`,sum(b.`debet`) as debet,sum(b.`kredit`) as `kredit`,c.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,c.`jenis_sal` as `jenis_sal_tbl` from `trhjvfa` a,`trdjvfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) left join `master_rek_sub2` b2 on (b.`norek`=b2.`account`),`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "
                    ' Grouping is by the master_rek_sub2 account and the sub-group balance side.
                    ' Because of that, a line with no master_rek_sub2 match falls into a group
                    ' whose account key is null.
                    strsql = strsql & " and a.`branch`=@branch and year(a.`trdate`)=@tahun and c.`jenis_rek`='R' and left(b.`norek`,1)=c.`code`  group by b2.`account`,b1.`jenis_sal` order by b2.`account`,b1.`jenis_sal` "
                Case 6
                    Dim strnama As String = "Januari  Febuari  Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember "
                    strHead = "LAPORAN RUGI / LABA BULANAN"
                    strHead1 = "Periode yang berakhir per " & CboPeriod.ActiveRow.Cells(2).Text.Trim
                    strsql = "select c.`code`,b.`norek` AS `norek`,sum(b.`debet`) as debet,sum(b.`kredit`) as `kredit`,c.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,c.`jenis_sal` as `jenis_sal_tbl` from `trhjvfa` a,`trdjvfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) left join `master_rek_sub2` b2 on (b.`norek`=b2.`account`),`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "
                    ' The monthly variant also filters on month(trdate). The month number is put
                    ' directly into the SQL text, while the year is passed as a parameter.
                    strsql = strsql & " and a.`branch`=@branch and year(a.`trdate`)=@tahun AND month(a.`trdate`)=" & intpbulan & " and c.`jenis_rek`='R' and left(b.`norek`,1)=c.`code` group by b2.`account`,b1.`jenis_sal` order by b2.`account`,b1.`jenis_sal` "
                Case 5
            End Select
        Else
            Select Case CboPeriod.ActiveRow.Cells(1).Text.Trim.Length
                Case 4
                    strHead = "LAPORAN RUGI / LABA TAHUNAN"
                    strHead1 = "Periode yang berakhir per " & CboPeriod.ActiveRow.Cells(2).Text.Trim
                    strsql = "select c.`code`,b.`norek` AS `norek`,sum(b.`debet`) as debet,sum(b.`kredit`) as `kredit`,c.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,c.`jenis_sal` as `jenis_sal_tbl` from `trhjvfa` a,`trdjvfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) left join `master_rek_sub2` b2 on (b.`norek`=b2.`account`),`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "
                    ' The branch filter compares characters 7 and 8 of the account number with the
                    ' code found in DtProyek. For example, with code "03", only accounts whose
                    ' seventh and eighth characters are "03" are summed.
                    strsql = strsql & " and a.`branch`=@branch and year(a.`trdate`)=@tahun and mid(b.`norek`,7,2)=@bra and c.`jenis_rek`='R' and left(b.`norek`,1)=c.`code` group by b2.`account`,b1.`jenis_sal` order by b2.`account`,b1.`jenis_sal` "
                Case 6
                    Dim strnama As String = "Januari  Febuari  Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember "
                    strHead = "LAPORAN RUGI / LABA BULANAN"
                    strHead1 = "Periode yang berakhir per " & CboPeriod.ActiveRow.Cells(2).Text.Trim
                    strsql = "select c.`code`,b.`norek` `norek`,sum(b.`debet`) as debet,sum(b.`kredit`) as `kredit`,c.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,c.`jenis_sal` as `jenis_sal_tbl` from `trhjvfa` a,`trdjvfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) left join `master_rek_sub2` b2 on (b.`norek`=b2.`account`),`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "
                    strsql = strsql & " and a.`branch`=@branch and year(a.`trdate`)=@tahun AND month(a.`trdate`)=" & intpbulan & " and mid(b.`norek`,7,2)=@bra and c.`jenis_rek`='R' and left(b.`norek`,1)=c.`code` group by b2.`account`,b1.`jenis_sal` order by b2.`account`,b1.`jenis_sal` "
            End Select
        End If
        ' One typed dataset collects the rows from all five queries. Its dtrugilaba table is the
        ' single data source handed to the report.
        Dim DsRugiLaba As New DSGL
        Try

            cn.Open()
            cm = New MySqlCommand(strsql, cn)
            ' CommandTimeout is in seconds for MySqlCommand, so this allows long-running aggregate
            ' queries before timing out.
            cm.CommandTimeout = 10000
            ' @branch comes from strgbra, not from the project/branch code strbra. The two are
            ' separate filters: the journal's branch column and the account-number segment.
            cm.Parameters.AddWithValue("@branch", strgbra)
            ' @tahun is the first four characters of the period code, so the same parameter serves
            ' both yearly and monthly codes.
            cm.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            ' @bra is added to every command. The unfiltered SQL variants simply do not reference
            ' it.
            cm.Parameters.AddWithValue("@bra", strbra)
            rd = cm.ExecuteReader

            Dim strjenis As String
            Dim strkdgrp As String = ""
            Dim strnamagrp As String
            Dim strjenissal As String
            Dim strjenis_jurnal As String
            Dim strnorek As String
            Dim strnamarek As String
            Dim Found As Boolean
            ' Each result row is classified by formula group, then merged into dtrugilaba.
            While rd.Read
                Found = False
                ' Null text columns become empty strings. An account number that is null (possible
                ' through the group-by on a left-joined key) therefore yields an empty group
                ' character.
                strnorek = IIf(IsDBNull(rd.Item("norek")) = True, "", rd.Item("norek"))
                strnamarek = IIf(IsDBNull(rd.Item("namrek")) = True, "", rd.Item("namrek"))
                strnamagrp = IIf(IsDBNull(rd.Item("namagrp")) = True, "", rd.Item("namagrp"))
                strjenissal = IIf(IsDBNull(rd.Item("jenis_sal")) = True, "", rd.Item("jenis_sal"))
                ' The first character of the account number is the group code that the three
                ' formula strings are searched for.
                strjenis = Microsoft.VisualBasic.Left(strnorek, 1)
                ' The group code is checked against the gross-profit formula first, and a match
                ' turns strjenis into 1. The checks that follow test the updated strjenis, so a
                ' later match overrides an earlier one. The label in strkdgrp is not reset between
                ' rows, so a row that matches no formula keeps the previous row's label.
                If StrRumusKotor.Contains(strjenis.Trim) = True Then
                    strjenis = 1
                    strkdgrp = "LABA/RUGI KOTOR"
                End If
                ' Operating-profit formula. It is searched with the current strjenis, which is "1"
                ' if the previous check matched.
                If StrRumusUsaha.Contains(strjenis.Trim) = True Then
                    strjenis = 2
                    strkdgrp = "LABA/RUGI USAHA"
                End If
                ' Pre-tax net-profit formula. This is the last check, so its group wins when it
                ' matches.
                If StrRumusBersih.Contains(strjenis.Trim) = True Then
                    strjenis = 3
                    strkdgrp = "LABA/RUGI BERSIH SEBELUM PAJAK"
                End If
                ' Looks for a row that already holds the same group number, group code and
                ' account. The group number is inserted unquoted, so it must be numeric text for
                ' the filter expression to parse.
                Dim arrfound As DataRow() = DsRugiLaba.Tables("dtrugilaba").Select("jenis=" & strjenis & " and kd_grp='" & Microsoft.VisualBasic.Left(strnorek, 1) & "' and norek='" & strnorek & "'", "jenis,kd_grp,norek")
                Dim DRow As DataRow
                ' Only the first matching row is updated; Exit For stops after it, so rows from
                ' different queries for the same account add up in one place.
                For Each DRow In arrfound
                    ' Columns 13 and 14 hold running debit and credit totals. A null sum from the
                    ' database adds 0.
                    DRow.Item(13) += IIf(IsDBNull(rd.Item("debet")) = True, 0, rd.Item("debet"))
                    DRow.Item(14) += IIf(IsDBNull(rd.Item("kredit")) = True, 0, rd.Item("kredit"))
                    Found = True
                    Exit For
                Next
                ' No existing row for this group and account, so a new one is created from this
                ' query's values.
                If Found = False Then
                    Dim NRow As DataRow
                    NRow = DsRugiLaba.Tables("dtrugilaba").NewRow
                    ' Column 0 is the group number (1, 2 or 3). The later Select filter, the sort
                    ' and the total steps all read it.
                    NRow(0) = strjenis
                    NRow(1) = strkdgrp
                    ' Column 3 receives the account's first character. The later formula lookup
                    ' searches for this value to find the sign.
                    NRow(3) = Microsoft.VisualBasic.Left(strnorek, 1)
                    NRow(4) = strnamagrp
                    NRow(5) = strnorek
                    NRow(6) = strnamarek
                    NRow(13) = IIf(IsDBNull(rd.Item("debet")) = True, 0, rd.Item("debet"))
                    NRow(14) = IIf(IsDBNull(rd.Item("kredit")) = True, 0, rd.Item("kredit"))
                    ' Column 8 starts at zero for every new row.
                    NRow(8) = 0
                    ' Column 15 is the balance side from the account's sub-group, and column 16 is
                    ' the side from master_tabel_rek. Together they decide how column 7 is signed
                    ' at the end.
                    NRow(15) = strjenissal
                    NRow(16) = IIf(IsDBNull(rd.Item("jenis_sal_tbl")) = True, "", rd.Item("jenis_sal_tbl"))
                    DsRugiLaba.Tables("dtrugilaba").Rows.Add(NRow)
                End If
            End While
            ' The reader must be closed before the next command runs on the same MySqlConnection,
            ' which allows only one open reader at a time.
            rd.Close()

            If strbra = "" Then
                Select Case CboPeriod.ActiveRow.Cells(1).Text.Trim.Length
                    Case 4
                        ' Second source: detail lines of trhjbfa/trdjbfa, with jumlah summed per
                        ' account and also per jenis_jurnal. The journal type, not separate debit
                        ' and credit columns, decides which side the amount goes to.
                        strsql = "select c.`code`,b.`norek` AS `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,c.`jenis_sal` as `jenis_sal_tbl` from `trhjbfa` a,`trdjbfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) left join `master_rek_sub2` b2 on (b.`norek`=b2.`account`),`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "
                        strsql = strsql & " and a.`branch`=@branch and year(a.`trdate`)=@tahun and c.`jenis_rek`='R' and left(b.`norek`,1)=c.`code`  group by b2.`account`,a.`jenis_jurnal`,b1.`jenis_sal` order by b2.`account`,a.`jenis_jurnal`,b1.`jenis_sal` "
                    Case 6
                        strsql = "select c.`code`,b.`norek` AS `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,c.`jenis_sal` as `jenis_sal_tbl` from `trhjbfa` a,`trdjbfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) left join `master_rek_sub2` b2 on (b.`norek`=b2.`account`),`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "
                        strsql = strsql & " and a.`branch`=@branch and year(a.`trdate`)=@tahun AND month(a.`trdate`)=" & intpbulan & " and c.`jenis_rek`='R' and left(b.`norek`,1)=c.`code` group by b2.`account`,a.`jenis_jurnal`,b1.`jenis_sal` order by b2.`account`,a.`jenis_jurnal`,b1.`jenis_sal` "
                    Case 5
                End Select
            Else
                Select Case CboPeriod.ActiveRow.Cells(1).Text.Trim.Length
                    Case 4
                        strsql = "select c.`code`,b.`norek` AS `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,c.`jenis_sal` as `jenis_sal_tbl` from `trhjbfa` a,`trdjbfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) left join `master_rek_sub2` b2 on (b.`norek`=b2.`account`),`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "
                        strsql = strsql & " and a.`branch`=@branch and year(a.`trdate`)=@tahun and mid(b.`norek`,7,2)=@bra and c.`jenis_rek`='R' and left(b.`norek`,1)=c.`code` group by b2.`account`,a.`jenis_jurnal`,b1.`jenis_sal` order by b2.`account`,a.`jenis_jurnal`,b1.`jenis_sal` "
                    Case 6
                        strsql = "select c.`code`,b.`norek` AS `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,c.`jenis_sal` as `jenis_sal_tbl` from `trhjbfa` a,`trdjbfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) left join `master_rek_sub2` b2 on (b.`norek`=b2.`account`),`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "
                        strsql = strsql & " and a.`branch`=@branch and year(a.`trdate`)=@tahun AND month(a.`trdate`)=" & intpbulan & " and mid(b.`norek`,7,2)=@bra and c.`jenis_rek`='R' and left(b.`norek`,1)=c.`code` group by b2.`account`,a.`jenis_jurnal`,b1.`jenis_sal` order by b2.`account`,a.`jenis_jurnal`,b1.`jenis_sal` "
                End Select
            End If

            ' A new command for the second query on the still-open connection, with the same three
            ' parameters.
            cm = New MySqlCommand(strsql, cn)
            cm.CommandTimeout = 10000
            cm.Parameters.AddWithValue("@branch", strgbra)
            cm.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            cm.Parameters.AddWithValue("@bra", strbra)
            rd = cm.ExecuteReader
            While rd.Read
                Found = False
                strnorek = IIf(IsDBNull(rd.Item("norek")) = True, "", rd.Item("norek"))
                strnamarek = IIf(IsDBNull(rd.Item("namrek")) = True, "", rd.Item("namrek"))
                strnamagrp = IIf(IsDBNull(rd.Item("namagrp")) = True, "", rd.Item("namagrp"))
                strjenissal = IIf(IsDBNull(rd.Item("jenis_sal")) = True, "", rd.Item("jenis_sal"))
                ' The journal type is read as text and compared with "1" and "2" below.
                strjenis_jurnal = IIf(IsDBNull(rd.Item("jenis_jurnal")) = True, "", rd.Item("jenis_jurnal"))
                strjenis = Microsoft.VisualBasic.Left(strnorek, 1)
                If StrRumusKotor.Contains(strjenis.Trim) = True Then
                    strjenis = 1
                    strkdgrp = "LABA/RUGI KOTOR"
                End If
                If StrRumusUsaha.Contains(strjenis.Trim) = True Then
                    strjenis = 2
                    strkdgrp = "LABA/RUGI USAHA"
                End If
                If StrRumusBersih.Contains(strjenis.Trim) = True Then
                    strjenis = 3
                    strkdgrp = "LABA/RUGI BERSIH SEBELUM PAJAK"
                End If
                Dim arrfound As DataRow() = DsRugiLaba.Tables("dtrugilaba").Select("jenis=" & strjenis & " and kd_grp='" & Microsoft.VisualBasic.Left(strnorek, 1) & "' and norek='" & strnorek & "'", "jenis,kd_grp,norek")
                Dim DRow As DataRow
                For Each DRow In arrfound
                    ' For these detail lines, type "1" adds to the credit column and type "2" to
                    ' the debit column. Any other type leaves the row's totals unchanged but still
                    ' counts as a match, so no new row is created.
                    Select Case strjenis_jurnal
                        Case "1"
                            DRow.Item(14) += IIf(IsDBNull(rd.Item("nilai")) = True, 0, rd.Item("nilai"))
                        Case "2"
                            DRow.Item(13) += IIf(IsDBNull(rd.Item("nilai")) = True, 0, rd.Item("nilai"))
                    End Select
                    Found = True
                    Exit For
                Next
                If Found = False Then
                    Dim NRow As DataRow
                    NRow = DsRugiLaba.Tables("dtrugilaba").NewRow
                    NRow(0) = strjenis
                    NRow(1) = strkdgrp
                    NRow(3) = Microsoft.VisualBasic.Left(strnorek, 1)
                    NRow(4) = strnamagrp
                    NRow(5) = strnorek
                    NRow(6) = strnamarek
                    ' A new row gets only the side that the journal type selects. The other amount
                    ' column keeps whatever default the dataset column has.
                    Select Case strjenis_jurnal
                        Case "1"
                            NRow(14) = IIf(IsDBNull(rd.Item("nilai")) = True, 0, rd.Item("nilai"))
                        Case "2"
                            NRow(13) = IIf(IsDBNull(rd.Item("nilai")) = True, 0, rd.Item("nilai"))
                    End Select
                    NRow(8) = 0
                    NRow(15) = strjenissal
                    NRow(16) = IIf(IsDBNull(rd.Item("jenis_sal_tbl")) = True, "", rd.Item("jenis_sal_tbl"))
                    DsRugiLaba.Tables("dtrugilaba").Rows.Add(NRow)
                End If
            End While
            rd.Close()

            If strbra = "" Then
                Select Case CboPeriod.ActiveRow.Cells(1).Text.Trim.Length
                    Case 4
                        ' Third source: the trhjbfa headers on their own, with their total summed
                        ' against the header's own account number per journal type. No detail
                        ' table is joined, so the branch and date filters apply to the header
                        ' directly.
                        strsql = "select b.`code`,a.`norek` AS `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` from `trhjbfa` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) left join `master_rek_sub2` b2 on (a.`norek`=b2.`account`),`master_tabel_rek` b,`master_rek` c where left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code` "
                        strsql = strsql & " and a.`branch`=@branch and year(a.`trdate`)=@tahun and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code`  group by b2.`account`,a.`jenis_jurnal`,b1.`jenis_sal` order by b2.`account`,a.`jenis_jurnal`,b1.`jenis_sal` "
                    Case 6
                        strsql = "select b.`code`,a.`norek` AS `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` from `trhjbfa` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) left join `master_rek_sub2` b2 on (a.`norek`=b2.`account`),`master_tabel_rek` b,`master_rek` c where left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code` "
                        strsql = strsql & " and a.`branch`=@branch and year(a.`trdate`)=@tahun AND month(a.`trdate`)=" & intpbulan & " and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` group by b2.`account`,a.`jenis_jurnal`,b1.`jenis_sal` order by b2.`account`,a.`jenis_jurnal`,b1.`jenis_sal` "
                    Case 5
                End Select
            Else
                Select Case CboPeriod.ActiveRow.Cells(1).Text.Trim.Length
                    Case 4
                        strsql = "select b.`code`,a.`norek` AS `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` from `trhjbfa` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) left join `master_rek_sub2` b2 on (a.`norek`=b2.`account`),`master_tabel_rek` b,`master_rek` c where left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code` "
                        strsql = strsql & " and a.`branch`=@branch and year(a.`trdate`)=@tahun and mid(a.`norek`,7,2)=@bra and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` group by b2.`account`,a.`jenis_jurnal`,b1.`jenis_sal` order by b2.`account`,a.`jenis_jurnal`,b1.`jenis_sal` "
                    Case 6
                        ' Same monthly branch query as the one above, built from the header table
                        ' alone.
                        strsql = "select b.`code`,a.`norek` AS `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` from `trhjbfa` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) left join `master_rek_sub2` b2 on (a.`norek`=b2.`account`), `master_tabel_rek` b,`master_rek` c where left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code` "
                        strsql = strsql & " and a.`branch`=@branch and year(a.`trdate`)=@tahun AND month(a.`trdate`)=" & intpbulan & " and mid(a.`norek`,7,2)=@bra and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` group by b2.`account`,a.`jenis_jurnal`,b1.`jenis_sal` order by b2.`account`,a.`jenis_jurnal`,b1.`jenis_sal` "
                End Select
            End If
            cm = New MySqlCommand(strsql, cn)
            cm.CommandTimeout = 10000
            cm.Parameters.AddWithValue("@branch", strgbra)
            cm.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            cm.Parameters.AddWithValue("@bra", strbra)
            rd = cm.ExecuteReader
            While rd.Read
                Found = False
                strnorek = IIf(IsDBNull(rd.Item("norek")) = True, "", rd.Item("norek"))
                strnamarek = IIf(IsDBNull(rd.Item("namrek")) = True, "", rd.Item("namrek"))
                strnamagrp = IIf(IsDBNull(rd.Item("namagrp")) = True, "", rd.Item("namagrp"))
                strjenissal = IIf(IsDBNull(rd.Item("jenis_sal")) = True, "", rd.Item("jenis_sal"))
                strjenis_jurnal = IIf(IsDBNull(rd.Item("jenis_jurnal")) = True, "", rd.Item("jenis_jurnal"))
                strjenis = Microsoft.VisualBasic.Left(strnorek, 1)
                If StrRumusKotor.Contains(strjenis.Trim) = True Then
                    strjenis = 1
                    strkdgrp = "LABA/RUGI KOTOR"
                End If
                If StrRumusUsaha.Contains(strjenis.Trim) = True Then
                    strjenis = 2
                    strkdgrp = "LABA/RUGI USAHA"
                End If
                If StrRumusBersih.Contains(strjenis.Trim) = True Then
                    strjenis = 3
                    strkdgrp = "LABA/RUGI BERSIH SEBELUM PAJAK"
                End If
                Dim arrfound As DataRow() = DsRugiLaba.Tables("dtrugilaba").Select("jenis=" & strjenis & " and kd_grp='" & Microsoft.VisualBasic.Left(strnorek, 1) & "' and norek='" & strnorek & "'", "jenis,kd_grp,norek")
                Dim DRow As DataRow
                For Each DRow In arrfound
                    ' For header totals the sides are the reverse of the detail query: type "1"
                    ' goes to debit and type "2" to credit. The header account therefore receives
                    ' the opposite side of its detail lines.
                    Select Case strjenis_jurnal
                        Case "1"
                            DRow.Item(13) += IIf(IsDBNull(rd.Item("nilai")) = True, 0, rd.Item("nilai"))
                        Case "2"
                            DRow.Item(14) += IIf(IsDBNull(rd.Item("nilai")) = True, 0, rd.Item("nilai"))
                    End Select
                    Found = True
                    Exit For
                Next
                If Found = False Then
                    Dim NRow As DataRow
                    NRow = DsRugiLaba.Tables("dtrugilaba").NewRow
                    NRow(0) = strjenis
                    NRow(1) = strkdgrp
                    NRow(3) = Microsoft.VisualBasic.Left(strnorek, 1)
                    NRow(4) = strnamagrp
                    NRow(5) = strnorek
                    NRow(6) = strnamarek
                    Select Case strjenis_jurnal
                        Case "1"
                            ' The new row is updated with += rather than a plain assignment, so
                            ' the result depends on the column's default value in DSGL.
                            NRow(13) += IIf(IsDBNull(rd.Item("nilai")) = True, 0, rd.Item("nilai"))
                        Case "2"
                            NRow(14) += IIf(IsDBNull(rd.Item("nilai")) = True, 0, rd.Item("nilai"))
                    End Select

                    NRow(8) = 0
                    NRow(15) = strjenissal
                    NRow(16) = IIf(IsDBNull(rd.Item("jenis_sal_tbl")) = True, "", rd.Item("jenis_sal_tbl"))
                    DsRugiLaba.Tables("dtrugilaba").Rows.Add(NRow)
                End If
            End While
            rd.Close()

            If strbra = "" Then
                Select Case CboPeriod.ActiveRow.Cells(1).Text.Trim.Length
                    Case 4
                        ' Fourth source: trhsafa, with its debit and credit summed per account and
                        ' filtered by year, and for monthly reports also by month, of its period
                        ' column.
                        strsql = "select b.`code`,a.`norek` AS `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` from `trhsafa` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) left join `master_rek_sub2` b2 on (a.`norek`=b2.`account`),`master_tabel_rek` b,`master_rek` c where  left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code`  "
                        strsql = strsql & " and a.`branch`=@branch and year(a.`period`)=@tahun and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code`  group by b2.`account`,b1.`jenis_sal` order by b2.`account`,b1.`jenis_sal` "
                    Case 6
                        strsql = "select b.`code`,a.`norek` AS `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` from `trhsafa` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) left join `master_rek_sub2` b2 on (a.`norek`=b2.`account`),`master_tabel_rek` b ,`master_rek` c where  left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code`  "
                        strsql = strsql & " and a.`branch`=@branch and year(a.`period`)=@tahun AND month(a.`period`)=" & intpbulan & " and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` group by b2.`account`,b1.`jenis_sal` order by b2.`account`,b1.`jenis_sal` "
                    Case 5
                End Select
            Else
                Select Case CboPeriod.ActiveRow.Cells(1).Text.Trim.Length
                    Case 4
                        strsql = "select b.`code`,a.`norek` AS `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` from `trhsafa` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) left join `master_rek_sub2` b2 on (a.`norek`=b2.`account`),`master_tabel_rek` b,`master_rek` c where  left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code`  "
                        strsql = strsql & " and a.`branch`=@branch and year(a.`period`)=@tahun and mid(a.`norek`,7,2)=@bra and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` group by b2.`account`,b1.`jenis_sal` order by b2.`account`,b1.`jenis_sal` "
                    Case 6
                        strsql = "select b.`code`,a.`norek` AS `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` from `trhsafa` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) left join `master_rek_sub2` b2 on (a.`norek`=b2.`account`),`master_tabel_rek` b,`master_rek` c where  left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code`  "
                        strsql = strsql & " and a.`branch`=@branch and year(a.`period`)=@tahun AND month(a.`period`)=" & intpbulan & " and mid(a.`norek`,7,2)=@bra and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` group by b2.`account`,b1.`jenis_sal` order by b2.`account`,b1.`jenis_sal` "
                End Select
            End If
            ' The command and reader for the fourth query follow the same pattern as the first
            ' query.
            cm = New MySqlCommand(strsql, cn)
            cm.CommandTimeout = 10000
            cm.Parameters.AddWithValue("@branch", strgbra)
            cm.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            cm.Parameters.AddWithValue("@bra", strbra)
            rd = cm.ExecuteReader
            While rd.Read
                Found = False
                strnorek = IIf(IsDBNull(rd.Item("norek")) = True, "", rd.Item("norek"))
                strnamarek = IIf(IsDBNull(rd.Item("namrek")) = True, "", rd.Item("namrek"))
                strnamagrp = IIf(IsDBNull(rd.Item("namagrp")) = True, "", rd.Item("namagrp"))
                strjenissal = IIf(IsDBNull(rd.Item("jenis_sal")) = True, "", rd.Item("jenis_sal"))
                strjenis = Microsoft.VisualBasic.Left(strnorek, 1)
                If StrRumusKotor.Contains(strjenis.Trim) = True Then
                    strjenis = 1
                    strkdgrp = "LABA/RUGI KOTOR"
                End If
                If StrRumusUsaha.Contains(strjenis.Trim) = True Then
                    strjenis = 2
                    strkdgrp = "LABA/RUGI USAHA"
                End If
                If StrRumusBersih.Contains(strjenis.Trim) = True Then
                    strjenis = 3
                    strkdgrp = "LABA/RUGI BERSIH SEBELUM PAJAK"
                End If
                Dim arrfound As DataRow() = DsRugiLaba.Tables("dtrugilaba").Select("jenis=" & strjenis & " and kd_grp='" & Microsoft.VisualBasic.Left(strnorek, 1) & "' and norek='" & strnorek & "'", "jenis,kd_grp,norek")
                Dim DRow As DataRow
                For Each DRow In arrfound
                    ' Debit and credit are merged in the same way as the first query.
                    DRow.Item(13) += IIf(IsDBNull(rd.Item("debet")) = True, 0, rd.Item("debet"))
                    DRow.Item(14) += IIf(IsDBNull(rd.Item("kredit")) = True, 0, rd.Item("kredit"))
                    Found = True
                    Exit For
                Next
                If Found = False Then
                    Dim NRow As DataRow
                    NRow = DsRugiLaba.Tables("dtrugilaba").NewRow
                    NRow(0) = strjenis
                    NRow(1) = strkdgrp
                    NRow(3) = Microsoft.VisualBasic.Left(strnorek, 1)
                    NRow(4) = strnamagrp
                    NRow(5) = strnorek
                    NRow(6) = strnamarek
                    NRow(13) = IIf(IsDBNull(rd.Item("debet")) = True, 0, rd.Item("debet"))
                    NRow(14) = IIf(IsDBNull(rd.Item("kredit")) = True, 0, rd.Item("kredit"))
                    NRow(15) = strjenissal
                    NRow(8) = 0
                    NRow(16) = IIf(IsDBNull(rd.Item("jenis_sal_tbl")) = True, "", rd.Item("jenis_sal_tbl"))
                    DsRugiLaba.Tables("dtrugilaba").Rows.Add(NRow)
                End If
            End While
            rd.Close()

            ' The balance query reads a single month: month 1 for a yearly report, or the selected
            ' month for a monthly report. For example, a yearly code gives 1, and a code ending in
            ' "09" gives 9.
            Dim qolddata As Integer = intpbulan
            If CboPeriod.ActiveRow.Cells(1).Text.Trim.Length = 4 Then
                qolddata = 1
            End If
            If strbra = "" Then
                ' Fifth source: stored balances in saldo_rekening, limited to the two accounts
                ' passed as @lrberjalan and @lrditahan for the chosen month.
                strsql = "select b.`code`,a.`norek` AS `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` from `saldo_rekening` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) left join `master_rek_sub2` b2 on (a.`norek`=b2.`account`),`master_tabel_rek` b ,`master_rek` c where  left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code`  "
                strsql = strsql & " and a.`branch`=@branch and year(a.`period`)=@tahun AND month(a.`period`)=" & qolddata & " and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` and (a.`norek`=@lrberjalan or a.`norek`=@lrditahan) group by b2.`account`,b1.`jenis_sal` order by b2.`account`,b1.`jenis_sal` "

            Else
                strsql = "select b.`code`,a.`norek` AS `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` from `saldo_rekening` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) left join `master_rek_sub2` b2 on (a.`norek`=b2.`account`),`master_tabel_rek` b,`master_rek` c where  left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code`  "
                strsql = strsql & " and a.`branch`=@branch and year(a.`period`)=@tahun AND month(a.`period`)=" & qolddata & " and mid(a.`norek`,7,2)=@bra and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` and (a.`norek`=@lrberjalan or a.`norek`=@lrditahan) group by b2.`account`,b1.`jenis_sal` order by b2.`account`,b1.`jenis_sal` "
            End If

            cm = New MySqlCommand(strsql, cn)
            cm.CommandTimeout = 10000
            cm.Parameters.AddWithValue("@branch", strgbra)
            cm.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            cm.Parameters.AddWithValue("@bra", strbra)
            ' The two account numbers come from Strlrthnberjalan and Strlrthnditahan.
            cm.Parameters.AddWithValue("@lrberjalan", Strlrthnberjalan)
            cm.Parameters.AddWithValue("@lrditahan", Strlrthnditahan)
            rd = cm.ExecuteReader
            While rd.Read
                Found = False
                strnorek = IIf(IsDBNull(rd.Item("norek")) = True, "", rd.Item("norek"))
                strnamarek = IIf(IsDBNull(rd.Item("namrek")) = True, "", rd.Item("namrek"))
                strnamagrp = IIf(IsDBNull(rd.Item("namagrp")) = True, "", rd.Item("namagrp"))
                strjenissal = IIf(IsDBNull(rd.Item("jenis_sal")) = True, "", rd.Item("jenis_sal"))
                strjenis = Microsoft.VisualBasic.Left(strnorek, 1)
                If StrRumusKotor.Contains(strjenis.Trim) = True Then
                    strjenis = 1
                    strkdgrp = "LABA/RUGI KOTOR"
                End If
                If StrRumusUsaha.Contains(strjenis.Trim) = True Then
                    strjenis = 2
                    strkdgrp = "LABA/RUGI USAHA"
                End If
                If StrRumusBersih.Contains(strjenis.Trim) = True Then
                    strjenis = 3
                    strkdgrp = "LABA/RUGI BERSIH SEBELUM PAJAK"
                End If
                Dim arrfound As DataRow() = DsRugiLaba.Tables("dtrugilaba").Select("jenis=" & strjenis & " and kd_grp='" & Microsoft.VisualBasic.Left(strnorek, 1) & "' and norek='" & strnorek & "'", "jenis,kd_grp,norek")
                Dim DRow As DataRow
                For Each DRow In arrfound
                    ' Stored balances are added onto any row the earlier queries already built for
                    ' the same account.
                    DRow.Item(13) += IIf(IsDBNull(rd.Item("debet")) = True, 0, rd.Item("debet"))
                    DRow.Item(14) += IIf(IsDBNull(rd.Item("kredit")) = True, 0, rd.Item("kredit"))
                    Found = True
                    Exit For
                Next
                If Found = False Then
                    Dim NRow As DataRow
                    NRow = DsRugiLaba.Tables("dtrugilaba").NewRow
                    NRow(0) = strjenis
                    NRow(1) = strkdgrp
                    NRow(3) = Microsoft.VisualBasic.Left(strnorek, 1)
                    NRow(4) = strnamagrp
                    NRow(5) = strnorek
                    NRow(6) = strnamarek
                    NRow(13) = IIf(IsDBNull(rd.Item("debet")) = True, 0, rd.Item("debet"))
                    NRow(14) = IIf(IsDBNull(rd.Item("kredit")) = True, 0, rd.Item("kredit"))
                    NRow(15) = strjenissal
                    NRow(8) = 0
                    NRow(16) = IIf(IsDBNull(rd.Item("jenis_sal_tbl")) = True, "", rd.Item("jenis_sal_tbl"))
                    DsRugiLaba.Tables("dtrugilaba").Rows.Add(NRow)
                End If
            End While
            rd.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
            cn.Close()
            Exit Sub
        End Try
        ' The connection is closed after the Try. After a caught error it is closed in the Catch,
        ' and no report is shown.
        cn.Close()
        ' Balances and group totals are only computed when at least one query returned rows. An
        ' empty table still goes to the report with its headings.
        If DsRugiLaba.Tables("dtrugilaba").Rows.Count > 0 Then
            'get debet kredit
            For Each row As DataRow In DsRugiLaba.Tables("dtrugilaba").Rows
                ' Column 7 becomes the balance on the account's own side. For example, with debit
                ' 500 and credit 200, side "D" gives 300 and side "K" gives -300. Rows whose side
                ' is neither "D" nor "K" get no balance here.
                Dim strjenis_sal As String = row(15).ToString.Trim
                Select Case strjenis_sal
                    Case "D"
                        row(7) = row(13) - row(14)
                    Case "K"
                        row(7) = row(14) - row(13)
                End Select
                ' If the sub-group is on the debit side but the account table is on the credit
                ' side, the sign is flipped. The debit-side example above then shows -300.
                If row(15).ToString.Trim = "D" And row(16).ToString.Trim = "K" Then
                    row(7) = -row(7)
                End If
            Next
            ' The three group accumulators start at zero, one for each of the group numbers 1, 2
            ' and 3.
            Dim dblaba As Decimal
            Dim dblabausaha As Decimal
            Dim dlbbs As Decimal
            ' The sorted copy orders rows by group number and group code. Because the accumulation
            ' only adds and subtracts, the order does not change the sums.
            Dim arlaba As DataRow() = DsRugiLaba.Tables("dtrugilaba").Select("", "jenis,kd_grp")
            For intf As Integer = 0 To arlaba.Length - 1
                Dim LRow As DataRow
                LRow = arlaba(intf)
                ' Column 0 selects which formula string and which accumulator apply. Rows with any
                ' other group number are ignored.
                Select Case LRow(0)
                    Case 1
                        'laba kotor 
                        Dim intp As Integer = InStr(StrRumusKotor, LRow(3).ToString.Trim, CompareMethod.Text) - 1
                        ' intp is 0 when the code is the first character of the formula and -1
                        ' when it is absent. In both cases the Else branch adds the balance.
                        If intp > 0 Then
                            Dim strtand As String = Mid(StrRumusKotor, intp, 1)
                            Select Case strtand
                                Case "", "+"
                                    dblaba += LRow(7)
                                Case "-"
                                    dblaba -= LRow(7)
                            End Select
                        Else
                            dblaba += LRow(7)
                        End If
                    Case 2
                        'laba usaha
                        Dim intp As Integer = InStr(StrRumusUsaha, LRow(3).ToString.Trim, CompareMethod.Text) - 1
                        If intp > 0 Then
                            Dim strtand As String = Mid(StrRumusUsaha, intp, 1)
                            Select Case strtand
                                Case "", "+"
                                    dblabausaha += LRow(7)
                                Case "-"
                                    dblabausaha -= LRow(7)
                            End Select
                        Else
                            dblabausaha += LRow(7)
                        End If
                    Case 3
                        'laba bersih sebelum pajak
                        Dim intp As Integer = InStr(StrRumusBersih, LRow(3).ToString.Trim, CompareMethod.Text) - 1
                        If intp > 0 Then
                            Dim strtand As String = Mid(StrRumusBersih, intp, 1)
                            Select Case strtand
                                Case "", "+"
                                    dlbbs += LRow(7)
                                Case "-"
                                    dlbbs -= LRow(7)
                            End Select
                        Else
                            dlbbs += LRow(7)
                        End If
                End Select

            Next

            ' Column 2 receives a cumulative total for each group. With gross 1000, operating -300
            ' and pre-tax 50, the rows show 1000, 700 and 750.
            For Each SRow As DataRow In DsRugiLaba.Tables("dtrugilaba").Rows
                Select Case SRow(0)
                    Case 1
                        SRow(2) = dblaba
                    Case 2
                        SRow(2) = dblaba + dblabausaha
                    Case 3
                        SRow(2) = dblaba + dblabausaha + dlbbs
                End Select
            Next

        End If

        ' A new report document is created each time, so settings from an earlier run are not
        ' carried over.
        Dim reportDocument As RptGLRugiLabaPrint
        reportDocument = New RptGLRugiLabaPrint

        ' The print stamp has the form "Printed by: USER\yyyyMMdd\HHmmss". Each part is padded to
        ' two digits by taking the right two characters of "00" plus the number, so 7 becomes
        ' "07".
        Dim strPrinted As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) _
            & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) _
            & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
        ' The dataset is bound before the parameters are set, and the viewer only receives the
        ' report once both are in place.
        reportDocument.SetDataSource(DsRugiLaba)
        reportDocument.SetParameterValue("strprinted", strPrinted)
        reportDocument.SetParameterValue("strjdl", strHead)
        reportDocument.SetParameterValue("strjdl1", strHead1)
        ' The project/branch line is empty when no branch code was found.
        reportDocument.SetParameterValue("strcab", strProyek)
        reportDocument.SetParameterValue("strjcom", strcnm)
        ' The second company line is taken from the branch box on FrmMain.
        reportDocument.SetParameterValue("strjcom1", FrmMain.TSCBoxBra.Text)
        CRptV.Visible = True
        ' The report currently in the viewer is disposed before it is replaced, as long as it is a
        ' different object and IDisposable. This releases each earlier run's report document.
        If CRptV.ReportSource IsNot reportDocument AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = reportDocument
        ' Printing and exporting are only offered when intPrint is 1; any other value hides both
        ' buttons.
        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If

    End Sub
End Class
