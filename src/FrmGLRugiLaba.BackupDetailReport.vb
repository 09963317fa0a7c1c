' Builds a profit and loss report for the period chosen in CboPeriod, optionally narrowed to the
' project or branch chosen in CboBra, and shows it in CRptV. Five queries run in turn on one
' connection: trdjvfa lines, trdjbfa amounts, trhjbfa header totals, trhsafa entries and
' saldo_rekening balances for two accounts. Each result row is classified by the three formula
' strings and merged into one dtrugilaba row per class, group code and six-character account.
' After all reads, each row gets a signed balance, the formulas turn those balances into gross,
' operating and net subtotals, and the dataset and title parameters go to RptGLRugiLabaPrint.
Imports MySql.Data.MySqlClient
Partial Public Class FrmGLRugiLaba
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads CboPeriod.ActiveRow, so a row must be active whenever the period text is not blank.
    ''' Cell 1 holds the period code and cell 2 the ending text placed in the subtitle. The five
    ''' readers run one after another on a single connection, and any exception inside the Try ends
    ''' the method before a report is built.
    ''' </summary>
    Sub BackupPDetail()
        Dim cmd As MySqlCommand
        Dim rd As MySqlDataReader
        Dim oRpt As RptGLRugiLabaPrint
        Dim DsG As DSGL
        ' Month number taken from the last two characters of the period code. It feeds @month and
        ' is replaced with 1 for yearly periods before the balance query.
        Dim intbln As Integer = 0
        Dim StrFilter As String = ""
        Dim StrFilBra As String = ""
        Dim StrFil As String = ""
        Dim StrCaption As String = ""
        Dim StrSubCaption As String = ""
        Dim StrNmBra As String = ""

        ' A blank period stops here, before any connection is made, so no query runs without a
        ' period.
        If CboPeriod.Text.Trim = "" Then
            MessageBox.Show("Periode tidak boleh kosong")
            Exit Sub
        End If

        ' Column 0 of DtProyek is compared with the CboBra text, and column 1 supplies the code
        ' matched against the account. If nothing matches, StrFilBra stays empty and the report
        ' covers everything, with no label in StrNmBra.
        If CboBra.Text.Trim <> "" Then
            For Each ro As DataRow In DtProyek.Rows
                If CboBra.Text.Trim = ro(0).ToString.Trim Then
                    StrFilBra = ro(1)
                    Exit For
                End If
            Next
            If StrFilBra <> "" Then StrNmBra = "Proyek/Cabang : " + StrFilBra + " - " + CboBra.Text
        End If

        Dim con As New MySqlConnection
        con = F_con(Strsvr, strusr, strpass, StrdbGL)
        ' For a six-character monthly code ending in "03", Strings.Right gives "03" and
        ' Integer.Parse gives 3. A four-character yearly code is parsed the same way, but the
        ' yearly texts never reference @month. Non-numeric trailing characters make Integer.Parse
        ' throw here, outside the Try.
        intbln = Integer.Parse(Strings.Right(CboPeriod.ActiveRow.Cells(1).Text.Trim, 2))

        Dim StrBulan As String
        Dim str1 As String = ""
        Dim i As Integer
        Dim bcari As Boolean
        Dim intgrp As Integer
        Dim strjudul As String = ""
        Dim strnmgrp As String
        Dim strnmbln As String = ""
        Dim strnmjenis As String
        Dim strnmrek As String
        Dim strsldoperasi As String

        ' Two choices pick the query text. If a project code was found, the text adds the
        ' mid(norek,7,2)=@proyek filter. The period code length picks the range: 4 for a whole
        ' year, 6 for a single month. Any other length matches no Case, and str1 stays empty for
        ' the command below.
        If StrFilBra = "" Then
            Select Case CboPeriod.ActiveRow.Cells(1).Text.Trim.Length
                Case 4
                    strjudul = "LAPORAN RUGI / LABA TAHUNAN"
                    strnmbln = "Periode yang berakhir per " + CboPeriod.ActiveRow.Cells(2).Text.Trim
                    ' trdjvfa rows are joined to their trhjvfa header by branch and trno.
                    ' master_rek_sub is left-joined on the first six account characters and
                    ' master_rek_sub2 on the full account, so a missing name or jenis_sal comes
                    ' back NULL and the line is kept. master_tabel_rek and master_rek are inner
                    ' joins on the first character and on characters 2-3, so accounts absent from
                    ' them are left out.
                    str1 = "select c.`code`,LEFT(b.`norek`,6) AS `norek`,sum(b.`debet`) as debet,sum(b.`kredit`) as `kredit`," +
                                "c.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,c.`jenis_sal` as `jenis_sal_tbl` " +
                                "from `trhjvfa` a,`trdjvfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) " +
                                 "left join `master_rek_sub2` b2 on (b.`norek`=b2.`account`),`master_tabel_rek` c,`master_rek` d where " +
                                "a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "

                    ' Only tables with jenis_rek 'R' are read. Grouping also splits on the last
                    ' three account characters and on the sub-account jenis_sal, so several result
                    ' rows can share one six-character norek. The loop below merges them back into
                    ' one table row.
                    str1 = str1 + " and a.`branch`=@branch and year(a.`trdate`)=@year" +
                            " and c.`jenis_rek`='R' and left(b.`norek`,1)=c.`code` " +
                            " group by LEFT(b.`norek`,6),RIGHT(b.`norek`,3),b1.`jenis_sal` order by LEFT(b.`norek`,6),RIGHT(b.`norek`,3),b1.`jenis_sal`"

                Case 6
                    StrBulan = "Januari  Febuari  Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember "
                    strjudul = "LAPORAN RUGI / LABA BULANAN"
                    strnmbln = "Periode yang berakhir per " + CboPeriod.ActiveRow.Cells(2).Text.Trim
                    str1 = "select c.`code`,LEFT(b.`norek`,6) AS `norek`,sum(b.`debet`) as debet,sum(b.`kredit`) as `kredit`," +
                                "c.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,c.`jenis_sal` as `jenis_sal_tbl` " +
                                "from `trhjvfa` a,`trdjvfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) " +
                                "left join `master_rek_sub2` b2 on (b.`norek`=b2.`account`),`master_tabel_rek` c,`master_rek` d where " +
                                "a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "

                    ' The monthly variant adds a month filter on trdate, so only that month's
                    ' entries are summed rather than the year to date.
                    str1 = str1 + " and a.`branch`=@branch and year(a.`trdate`)=@year" +
                            " AND month(a.`trdate`)=@month" +
                            " and c.`jenis_rek`='R' and left(b.`norek`,1)=c.`code` " +
                            "group by LEFT(b.`norek`,6),RIGHT(b.`norek`,3),b1.`jenis_sal` order by LEFT(b.`norek`,6),RIGHT(b.`norek`,3),b1.`jenis_sal` "
            End Select

        Else
            Select Case CboPeriod.ActiveRow.Cells(1).Text.Trim.Length
                Case 4
                    strjudul = "LAPORAN RUGI / LABA TAHUNAN"
                    strnmbln = "Periode yang berakhir per " + CboPeriod.ActiveRow.Cells(2).Text.Trim
                    str1 = "select c.`code`,LEFT(b.`norek`,6) AS `norek`,sum(b.`debet`) as debet,sum(b.`kredit`) as `kredit`," +
                                "c.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,c.`jenis_sal` as `jenis_sal_tbl` " +
                                "from `trhjvfa` a,`trdjvfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) " +
                                "left join `master_rek_sub2` b2 on (b.`norek`=b2.`account`),`master_tabel_rek` c,`master_rek` d where " +
                                "a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "

                    ' Characters 7 and 8 of the full account are compared with @proyek; apart from
                    ' this filter the text matches the unfiltered yearly query.
                    str1 = str1 + " and a.`branch`=@branch and year(a.`trdate`)=@year" +
                            " and mid(b.`norek`,7,2)=@proyek and c.`jenis_rek`='R' and left(b.`norek`,1)=c.`code` " +
                            "group by LEFT(b.`norek`,6),RIGHT(b.`norek`,3),b1.`jenis_sal` order by LEFT(b.`norek`,6),RIGHT(b.`norek`,3),b1.`jenis_sal` "

                Case 6
                    StrBulan = "Januari  Febuari  Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember "
                    strjudul = "LAPORAN RUGI / LABA BULANAN"
                    strnmbln = "Periode yang berakhir per " + CboPeriod.ActiveRow.Cells(2).Text.Trim
                    str1 = "select c.`code`,LEFT(b.`norek`,6) AS `norek`,sum(b.`debet`) as debet,sum(b.`kredit`) as `kredit`," +
                     "c.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,c.`jenis_sal` as `jenis_sal_tbl` " +
                     "from `trhjvfa` a,`trdjvfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) " +
                     "left join `master_rek_sub2` b2 on (b.`norek`=b2.`account`),`master_tabel_rek` c,`master_rek` d where " +
                     "a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "

                    str1 = str1 + " and a.`branch`=@branch and year(a.`trdate`)=@year" +
                            " AND month(a.`trdate`)=@month" +
                            " and mid(b.`norek`,7,2)=@proyek and c.`jenis_rek`='R' and left(b.`norek`,1)=c.`code` " +
                            "group by LEFT(b.`norek`,6),RIGHT(b.`norek`,3),b1.`jenis_sal` order by LEFT(b.`norek`,6),RIGHT(b.`norek`,3),b1.`jenis_sal` "
            End Select
        End If

        ' A fresh DSGL on each run, so rows never carry over from an earlier report.
        DsG = New DSGL

        Try
            con.Open()
            cmd = New MySqlCommand(str1, con)
            ' The value is in seconds, and each of the five commands sets the same one.
            cmd.CommandTimeout = 10000
            ' All four parameters are added every time, including to texts that never reference
            ' @month or @proyek; those texts leave them unused. @year is the first four characters
            ' of the period code.
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@year", Strings.Left(CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            cmd.Parameters.AddWithValue("@month", intbln)
            cmd.Parameters.AddWithValue("@proyek", StrFilBra)
            rd = cmd.ExecuteReader

            ' strnmjenis is cleared only here, before the first reader. Later readers start with
            ' whatever label the last row left.
            strnmjenis = ""
            While rd.Read
                bcari = False
                ' A NULL field read through rd! returns DBNull, which maps to an empty string. The
                ' same pattern guards every text column in all five loops.
                strsldoperasi = IIf(IsDBNull(rd!norek), "", rd!norek)
                strnmrek = IIf(IsDBNull(rd!namrek), "", rd!namrek)
                strnmgrp = IIf(IsDBNull(rd!namagrp), "", rd!namagrp)
                StrFil = IIf(IsDBNull(rd!jenis_sal), "", rd!jenis_sal)
                ' StrBulan is reused per row. It starts as the account's first character, which is
                ' also the group code kept in column 3, and becomes 1, 2 or 3 when a formula
                ' contains that character.
                StrBulan = Strings.Left(strsldoperasi, 1)


                ' The three checks run in sequence on the current StrBulan, so once it becomes 1
                ' or 2, a later formula that contains that digit moves it on to the next class.
                ' When no formula contains the group code, StrBulan keeps the code itself, and
                ' that character becomes the row's jenis.
                If StrRumusKotor.Contains(StrBulan.Trim) Then
                    StrBulan = 1
                    strnmjenis = "LABA/RUGI KOTOR"
                End If

                If StrRumusUsaha.Contains(StrBulan.Trim) Then
                    StrBulan = 2
                    strnmjenis = "LABA/RUGI USAHA"
                End If

                If StrRumusBersih.Contains(StrBulan.Trim) Then
                    StrBulan = 3
                    strnmjenis = "LABA/RUGI BERSIH SEBELUM PAJAK"
                End If

                If strnmrek = "BIAYA KANTOR" Then
                End If

                ' Looks for an existing row with the same class, group code and account. The
                ' filter is built as text, with jenis unquoted because it is numeric. At most one
                ' row is updated, since the loop exits after the first match.
                For Each ro As DataRow In DsG.Tables("dtrugilaba").Select("jenis=" + StrBulan + " and kd_grp='" + Strings.Left(strsldoperasi, 1) + "' and norek='" + strsldoperasi + "'", "jenis,kd_grp,norek")
                    ' Debit sums go to column 13 and credit sums to column 14; NULL sums count as
                    ' zero.
                    ro(13) += IIf(IsDBNull(rd!debet), 0, rd!debet)
                    ro(14) += IIf(IsDBNull(rd!kredit), 0, rd!kredit)
                    bcari = True
                    Exit For
                Next

                ' First sighting of this key, so a new row is filled and added. Column 7 waits for
                ' the balance pass after all reads and column 2 for the subtotal pass, while
                ' column 8 is set to zero.
                If bcari = False Then
                    Dim rox As DataRow
                    rox = DsG.Tables("dtrugilaba").NewRow
                    ' Column 0 is the jenis, column 3 the kd_grp and column 5 the norek that the
                    ' lookup filter tests. These three must line up with the filter for later rows
                    ' with the same key to merge into this one.
                    rox(0) = StrBulan
                    rox(1) = strnmjenis
                    rox(3) = Strings.Left(strsldoperasi, 1)
                    rox(4) = strnmgrp
                    rox(5) = strsldoperasi
                    rox(6) = strnmrek
                    rox(13) = IIf(IsDBNull(rd!debet), 0, rd!debet)
                    rox(14) = IIf(IsDBNull(rd!kredit), 0, rd!kredit)
                    rox(8) = 0
                    ' Column 15 takes the sub-account's jenis_sal and column 16 the table's
                    ' jenis_sal, both from the row that created the entry. The balance pass reads
                    ' them to choose the sign.
                    rox(15) = StrFil
                    rox(16) = IIf(IsDBNull(rd!jenis_sal_tbl), "", rd!jenis_sal_tbl)

                    DsG.Tables("dtrugilaba").Rows.Add(rox)
                End If
            End While
            ' The reader is closed before the next command because a MySql connection allows only
            ' one open reader at a time.
            rd.Close()

            If StrFilBra = "" Then
                Select Case CboPeriod.ActiveRow.Cells(1).Text.Trim.Length
                    Case 4
                        ' The second source sums the jumlah of trdjbfa lines per account and per
                        ' header jenis_jurnal, so one account can return a row for each journal
                        ' type.
                        str1 = "select c.`code`,LEFT(b.`norek`,6) AS `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`," +
                                    "c.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,c.`jenis_sal` as `jenis_sal_tbl` " +
                                    "from `trhjbfa` a,`trdjbfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) " +
                                    "left join `master_rek_sub2` b2 on (b.`norek`=b2.`account`),`master_tabel_rek` c,`master_rek` d where " +
                                    "a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "

                        str1 = str1 + " and a.`branch`=@branch and year(a.`trdate`)=@year" +
                                " and c.`jenis_rek`='R' and left(b.`norek`,1)=c.`code` " +
                                " group by LEFT(b.`norek`,6),RIGHT(b.`norek`,3),a.`jenis_jurnal`,b1.`jenis_sal` order by LEFT(b.`norek`,6),RIGHT(b.`norek`,3),a.`jenis_jurnal`,b1.`jenis_sal`"

                    Case 6
                        str1 = "select c.`code`,LEFT(b.`norek`,6) AS `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`," +
                                    "c.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,c.`jenis_sal` as `jenis_sal_tbl` " +
                                    "from `trhjbfa` a,`trdjbfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) " +
                                    "left join `master_rek_sub2` b2 on (b.`norek`=b2.`account`),`master_tabel_rek` c,`master_rek` d where " +
                                    "a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "

                        str1 = str1 + " and a.`branch`=@branch and year(a.`trdate`)=@year" +
                                " AND month(a.`trdate`)=@month" +
                                " and c.`jenis_rek`='R' and left(b.`norek`,1)=c.`code` " +
                                "group by LEFT(b.`norek`,6),RIGHT(b.`norek`,3),a.`jenis_jurnal`,b1.`jenis_sal` order by LEFT(b.`norek`,6),RIGHT(b.`norek`,3),a.`jenis_jurnal`,b1.`jenis_sal` "

                End Select
            Else
                Select Case CboPeriod.ActiveRow.Cells(1).Text.Trim.Length
                    Case 4
                        str1 = "select c.`code`,LEFT(b.`norek`,6) AS `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`," +
                                   "c.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,c.`jenis_sal` as `jenis_sal_tbl` " +
                                   "from `trhjbfa` a,`trdjbfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) " +
                                   "left join `master_rek_sub2` b2 on (b.`norek`=b2.`account`),`master_tabel_rek` c,`master_rek` d where " +
                                   "a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "

                        str1 = str1 + " and a.`branch`=@branch and year(a.`trdate`)=@year" +
                                " and mid(b.`norek`,7,2)=@proyek and c.`jenis_rek`='R' and left(b.`norek`,1)=c.`code` " +
                                "group by LEFT(b.`norek`,6),RIGHT(b.`norek`,3),a.`jenis_jurnal`,b1.`jenis_sal` order by LEFT(b.`norek`,6),RIGHT(b.`norek`,3),a.`jenis_jurnal`,b1.`jenis_sal` "

                    Case 6
                        str1 = "select c.`code`,LEFT(b.`norek`,6) AS `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`," +
                                   "c.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,c.`jenis_sal` as `jenis_sal_tbl` " +
                                   "from `trhjbfa` a,`trdjbfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) " +
                                   "left join `master_rek_sub2` b2 on (b.`norek`=b2.`account`),`master_tabel_rek` c,`master_rek` d where " +
                                   "a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "

                        str1 = str1 + " and a.`branch`=@branch and year(a.`trdate`)=@year" +
                                " AND month(a.`trdate`)=@month" +
                                " and mid(b.`norek`,7,2)=@proyek and c.`jenis_rek`='R' and left(b.`norek`,1)=c.`code` " +
                                "group by LEFT(b.`norek`,6),RIGHT(b.`norek`,3),a.`jenis_jurnal`,b1.`jenis_sal` order by LEFT(b.`norek`,6),RIGHT(b.`norek`,3),a.`jenis_jurnal`,b1.`jenis_sal` "

                End Select
            End If

            cmd = New MySqlCommand(str1, con)
            cmd.CommandTimeout = 10000
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@year", Strings.Left(CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            cmd.Parameters.AddWithValue("@month", intbln)
            cmd.Parameters.AddWithValue("@proyek", StrFilBra)
            rd = cmd.ExecuteReader
            ' Classification and lookup work as in the first reader; only the choice of amount
            ' column differs.
            While rd.Read
                bcari = False
                strsldoperasi = IIf(IsDBNull(rd!norek), "", rd!norek)
                strnmrek = IIf(IsDBNull(rd!namrek), "", rd!namrek)
                strnmgrp = IIf(IsDBNull(rd!namagrp), "", rd!namagrp)
                StrFil = IIf(IsDBNull(rd!jenis_sal), "", rd!jenis_sal)
                ' str1 no longer holds query text here; it is reused for the journal type and is
                ' overwritten by the next query text after this loop.
                str1 = IIf(IsDBNull(rd!jenis_jurnal), "", rd!jenis_jurnal)
                StrBulan = Strings.Left(strsldoperasi, 1)

                If StrRumusKotor.Contains(StrBulan.Trim) Then
                    StrBulan = 1
                    strnmjenis = "LABA/RUGI KOTOR"
                End If

                If StrRumusUsaha.Contains(StrBulan.Trim) Then
                    StrBulan = 2
                    strnmjenis = "LABA/RUGI USAHA"
                End If

                If StrRumusBersih.Contains(StrBulan.Trim) Then
                    StrBulan = 3
                    strnmjenis = "LABA/RUGI BERSIH SEBELUM PAJAK"
                End If

                For Each ro As DataRow In DsG.Tables("dtrugilaba").Select("jenis=" + StrBulan + " and kd_grp='" + Strings.Left(strsldoperasi, 1) + "' and norek='" + strsldoperasi + "'", "jenis,kd_grp,norek")
                    ' Journal type "1" adds the line amount to credit and "2" adds it to debit.
                    ' Any other type adds nothing but still counts as a match.
                    Select Case str1
                        Case "1"
                            ro(14) += IIf(IsDBNull(rd!nilai), 0, rd!nilai)
                        Case "2"
                            ro(13) += IIf(IsDBNull(rd!nilai), 0, rd!nilai)
                    End Select
                    bcari = True
                    Exit For
                Next

                If bcari = False Then
                    Dim rox As DataRow
                    rox = DsG.Tables("dtrugilaba").NewRow
                    rox(0) = StrBulan
                    rox(1) = strnmjenis
                    rox(3) = Strings.Left(strsldoperasi, 1)
                    rox(4) = strnmgrp
                    rox(5) = strsldoperasi
                    rox(6) = strnmrek

                    Select Case str1
                        Case "1"
                            rox(14) = IIf(IsDBNull(rd!nilai), 0, rd!nilai)
                        Case "2"
                            rox(13) = IIf(IsDBNull(rd!nilai), 0, rd!nilai)
                    End Select
                    rox(8) = 0
                    rox(15) = StrFil
                    rox(16) = IIf(IsDBNull(rd!jenis_sal_tbl), "", rd!jenis_sal_tbl)

                    DsG.Tables("dtrugilaba").Rows.Add(rox)
                End If
            End While
            rd.Close()

            If StrFilBra = "" Then
                Select Case CboPeriod.ActiveRow.Cells(1).Text.Trim.Length
                    Case 4
                        ' The third source reads trhjbfa headers alone, summing their total on the
                        ' header's own norek. With no detail join, the branch and date filters
                        ' apply to the header directly.
                        str1 = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`," +
                                    "b.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` " +
                                    "from `trhjbfa` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) " +
                                    "left join `master_rek_sub2` b2 on (a.`norek`=b2.`account`),`master_tabel_rek` b,`master_rek` c where " +
                                    "left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code` "

                        str1 = str1 + " and a.`branch`=@branch and year(a.`trdate`)=@year" +
                                " and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` " +
                                " group by LEFT(a.`norek`,6),RIGHT(a.`norek`,3),a.`jenis_jurnal`,b1.`jenis_sal` order by LEFT(a.`norek`,6),RIGHT(a.`norek`,3),a.`jenis_jurnal`,b1.`jenis_sal`"

                    Case 6
                        str1 = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`," +
                                    "b.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` " +
                                    "from `trhjbfa` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) " +
                                    "left join `master_rek_sub2` b2 on (a.`norek`=b2.`account`),`master_tabel_rek` b,`master_rek` c where " +
                                    "left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code` "

                        str1 = str1 + " and a.`branch`=@branch and year(a.`trdate`)=@year" +
                                " AND month(a.`trdate`)=@month" +
                                " and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` " +
                                "group by LEFT(a.`norek`,6),RIGHT(a.`norek`,3),a.`jenis_jurnal`,b1.`jenis_sal` order by LEFT(a.`norek`,6),RIGHT(a.`norek`,3),a.`jenis_jurnal`,b1.`jenis_sal`"

                End Select
            Else
                Select Case CboPeriod.ActiveRow.Cells(1).Text.Trim.Length
                    Case 4
                        str1 = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`," +
                                     "b.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` " +
                                     "from `trhjbfa` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) " +
                                     "left join `master_rek_sub2` b2 on (a.`norek`=b2.`account`),`master_tabel_rek` b,`master_rek` c where " +
                                     "left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code` "

                        str1 = str1 + " and a.`branch`=@branch and year(a.`trdate`)=@year" +
                                " and mid(a.`norek`,7,2)=@proyek and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` " +
                                "group by LEFT(a.`norek`,6),RIGHT(a.`norek`,3),a.`jenis_jurnal`,b1.`jenis_sal` order by LEFT(a.`norek`,6),RIGHT(a.`norek`,3),a.`jenis_jurnal`,b1.`jenis_sal`"

                    Case 6
                        str1 = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`," +
                                      "b.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` " +
                                      "from `trhjbfa` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) " +
                                      "left join `master_rek_sub2` b2 on (a.`norek`=b2.`account`), `master_tabel_rek` b,`master_rek` c where " +
                                      "left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code` "

                        str1 = str1 + " and a.`branch`=@branch and year(a.`trdate`)=@year" +
                                " AND month(a.`trdate`)=@month" +
                                " and mid(a.`norek`,7,2)=@proyek and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` " +
                                "group by LEFT(a.`norek`,6),RIGHT(a.`norek`,3),a.`jenis_jurnal`,b1.`jenis_sal` order by LEFT(a.`norek`,6),RIGHT(a.`norek`,3),a.`jenis_jurnal`,b1.`jenis_sal`"
                End Select
            End If

            cmd = New MySqlCommand(str1, con)
            cmd.CommandTimeout = 10000
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@year", Strings.Left(CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            cmd.Parameters.AddWithValue("@month", intbln)
            cmd.Parameters.AddWithValue("@proyek", StrFilBra)
            rd = cmd.ExecuteReader
            ' Same classification and lookup as the earlier readers, with the header total as the
            ' amount.
            While rd.Read

                bcari = False
                strsldoperasi = IIf(IsDBNull(rd!norek), "", rd!norek)
                strnmrek = IIf(IsDBNull(rd!namrek), "", rd!namrek)
                strnmgrp = IIf(IsDBNull(rd!namagrp), "", rd!namagrp)
                StrFil = IIf(IsDBNull(rd!jenis_sal), "", rd!jenis_sal)
                str1 = IIf(IsDBNull(rd!jenis_jurnal), "", rd!jenis_jurnal)
                StrBulan = Strings.Left(strsldoperasi, 1)

                If StrRumusKotor.Contains(StrBulan.Trim) Then
                    StrBulan = 1
                    strnmjenis = "LABA/RUGI KOTOR"
                End If

                If StrRumusUsaha.Contains(StrBulan.Trim) Then
                    StrBulan = 2
                    strnmjenis = "LABA/RUGI USAHA"
                End If

                If StrRumusBersih.Contains(StrBulan.Trim) Then
                    StrBulan = 3
                    strnmjenis = "LABA/RUGI BERSIH SEBELUM PAJAK"
                End If

                For Each ro As DataRow In DsG.Tables("dtrugilaba").Select("jenis=" + StrBulan + " and kd_grp='" + Strings.Left(strsldoperasi, 1) + "' and norek='" + strsldoperasi + "'", "jenis,kd_grp,norek")
                    ' The mapping reverses the detail query: type "1" adds the header total to
                    ' debit and "2" to credit. For one journal type, header totals and detail
                    ' amounts therefore land in opposite columns.
                    Select Case str1
                        Case "1"
                            ro(13) += IIf(IsDBNull(rd!nilai), 0, rd!nilai)
                        Case "2"
                            ro(14) += IIf(IsDBNull(rd!nilai), 0, rd!nilai)
                    End Select
                    bcari = True
                    Exit For
                Next

                If bcari = False Then
                    Dim rox As DataRow
                    rox = DsG.Tables("dtrugilaba").NewRow
                    rox(0) = StrBulan
                    rox(1) = strnmjenis
                    rox(3) = Strings.Left(strsldoperasi, 1)
                    rox(4) = strnmgrp
                    rox(5) = strsldoperasi
                    rox(6) = strnmrek
                    Select Case str1
                        Case "1"
                            rox(13) += IIf(IsDBNull(rd!nilai), 0, rd!nilai)
                        Case "2"
                            rox(14) += IIf(IsDBNull(rd!nilai), 0, rd!nilai)
                    End Select
                    rox(8) = 0
                    rox(15) = StrFil
                    rox(16) = IIf(IsDBNull(rd!jenis_sal_tbl), "", rd!jenis_sal_tbl)

                    DsG.Tables("dtrugilaba").Rows.Add(rox)
                End If
            End While
            rd.Close()

            If StrFilBra = "" Then
                Select Case CboPeriod.ActiveRow.Cells(1).Text.Trim.Length
                    Case 4
                        ' The fourth source, trhsafa, carries its own debet and kredit and is
                        ' filtered on its period column instead of trdate. Its rows merge exactly
                        ' like the first query's.
                        str1 = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`," +
                           "b.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` " +
                           "from `trhsafa` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) " +
                           "left join `master_rek_sub2` b2 on (a.`norek`=b2.`account`),`master_tabel_rek` b,`master_rek` c where " +
                           " left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code`  "

                        str1 = str1 + " and a.`branch`=@branch and year(a.`period`)=@year" +
                                " and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` " +
                                " group by LEFT(a.`norek`,6),RIGHT(a.`norek`,3),b1.`jenis_sal` order by LEFT(a.`norek`,6),RIGHT(a.`norek`,3),b1.`jenis_sal`"

                    Case 6
                        str1 = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`," +
                                "b.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` " +
                                "from `trhsafa` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) " +
                                "left join `master_rek_sub2` b2 on (a.`norek`=b2.`account`),`master_tabel_rek` b ,`master_rek` c where " +
                                " left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code`  "

                        str1 = str1 + " and a.`branch`=@branch and year(a.`period`)=@year" +
                                " AND month(a.`period`)=@month" +
                                " and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` " +
                                "group by LEFT(a.`norek`,6),RIGHT(a.`norek`,3),b1.`jenis_sal` order by LEFT(a.`norek`,6),RIGHT(a.`norek`,3),b1.`jenis_sal`"

                End Select
            Else
                Select Case CboPeriod.ActiveRow.Cells(1).Text.Trim.Length
                    Case 4
                        str1 = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`," +
                                "b.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` " +
                                "from `trhsafa` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) " +
                                "left join `master_rek_sub2` b2 on (a.`norek`=b2.`account`),`master_tabel_rek` b,`master_rek` c where " +
                                " left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code`  "

                        str1 = str1 + " and a.`branch`=@branch and year(a.`period`)=@year" +
                            " and mid(a.`norek`,7,2)=@proyek and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` " +
                            "group by LEFT(a.`norek`,6),RIGHT(a.`norek`,3),b1.`jenis_sal` order by LEFT(a.`norek`,6),RIGHT(a.`norek`,3),b1.`jenis_sal`"

                    Case 6
                        str1 = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`," +
                                "b.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` " +
                                "from `trhsafa` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) " +
                                "left join `master_rek_sub2` b2 on (a.`norek`=b2.`account`),`master_tabel_rek` b,`master_rek` c where " +
                                " left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code`  "

                        str1 = str1 + " and a.`branch`=@branch and year(a.`period`)=@year" +
                            " AND month(a.`period`)=@month" +
                            " and mid(a.`norek`,7,2)=@proyek and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` " +
                            "group by LEFT(a.`norek`,6),RIGHT(a.`norek`,3),b1.`jenis_sal` order by LEFT(a.`norek`,6),RIGHT(a.`norek`,3),b1.`jenis_sal`"

                End Select
            End If

            cmd = New MySqlCommand(str1, con)
            cmd.CommandTimeout = 10000
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@year", Strings.Left(CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            cmd.Parameters.AddWithValue("@month", intbln)
            cmd.Parameters.AddWithValue("@proyek", StrFilBra)
            rd = cmd.ExecuteReader
            ' Debit and credit are added to columns 13 and 14, as in the first reader.
            While rd.Read
                bcari = False
                strsldoperasi = IIf(IsDBNull(rd!norek), "", rd!norek)
                strnmrek = IIf(IsDBNull(rd!namrek), "", rd!namrek)
                strnmgrp = IIf(IsDBNull(rd!namagrp), "", rd!namagrp)
                StrFil = IIf(IsDBNull(rd!jenis_sal), "", rd!jenis_sal)
                StrBulan = Strings.Left(strsldoperasi, 1)
                If StrRumusKotor.Contains(StrBulan.Trim) Then
                    StrBulan = 1
                    strnmjenis = "LABA/RUGI KOTOR"
                End If

                If StrRumusUsaha.Contains(StrBulan.Trim) Then
                    StrBulan = 2
                    strnmjenis = "LABA/RUGI USAHA"
                End If

                If StrRumusBersih.Contains(StrBulan.Trim) Then
                    StrBulan = 3
                    strnmjenis = "LABA/RUGI BERSIH SEBELUM PAJAK"
                End If

                For Each ro As DataRow In DsG.Tables("dtrugilaba").Select("jenis=" + StrBulan + " and kd_grp='" + Strings.Left(strsldoperasi, 1) + "' and norek='" + strsldoperasi + "'", "jenis,kd_grp,norek")
                    ro(13) += IIf(IsDBNull(rd!debet), 0, rd!debet)
                    ro(14) += IIf(IsDBNull(rd!kredit), 0, rd!kredit)
                    bcari = True
                    Exit For
                Next

                If bcari = False Then
                    Dim rox As DataRow
                    rox = DsG.Tables("dtrugilaba").NewRow
                    rox(0) = StrBulan
                    rox(1) = strnmjenis
                    rox(3) = Strings.Left(strsldoperasi, 1)
                    rox(4) = strnmgrp
                    rox(5) = strsldoperasi
                    rox(6) = strnmrek
                    rox(13) = IIf(IsDBNull(rd!debet), 0, rd!debet)
                    rox(14) = IIf(IsDBNull(rd!kredit), 0, rd!kredit)
                    rox(15) = StrFil
                    rox(8) = 0
                    rox(16) = IIf(IsDBNull(rd!jenis_sal_tbl), "", rd!jenis_sal_tbl)

                    DsG.Tables("dtrugilaba").Rows.Add(rox)
                End If
            End While
            rd.Close()

            intbln = intbln
            ' For a yearly report the balance query reads month 1 of the chosen year. For a
            ' monthly report it reads the chosen month.
            If CboPeriod.ActiveRow.Cells(1).Text.Trim.Length = 4 Then
                intbln = 1
            End If


            If StrFilBra = "" Then
                ' The fifth source reads saldo_rekening only for the two accounts passed as
                ' @lrberjalan and @lrditahan, and it always filters by both year and month. The
                ' yearly case therefore depends on intbln having been set to 1 above.
                str1 = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`," +
                            "b.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` " +
                            "from `saldo_rekening` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) " +
                            "left join `master_rek_sub2` b2 on (a.`norek`=b2.`account`),`master_tabel_rek` b ,`master_rek` c where " +
                            " left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code`  "

                str1 = str1 + " and a.`branch`=@branch and year(a.`period`)=@year" +
                        " AND month(a.`period`)=@month" +
                        " and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` and (a.`norek`=@lrberjalan or a.`norek`=@lrditahan) " +
                        "group by LEFT(a.`norek`,6),RIGHT(a.`norek`,3),b1.`jenis_sal` order by LEFT(a.`norek`,6),RIGHT(a.`norek`,3),b1.`jenis_sal`"
            Else
                str1 = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`," +
                           "b.`name` as namagrp,b1.`jenis_sal`,b2.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` " +
                           "from `saldo_rekening` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) " +
                           "left join `master_rek_sub2` b2 on (a.`norek`=b2.`account`),`master_tabel_rek` b,`master_rek` c where " +
                           " left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code`  "

                str1 = str1 + " and a.`branch`=@branch and year(a.`period`)=@year" +
                       " AND month(a.`period`)=@month" +
                       " and mid(a.`norek`,7,2)=@proyek and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` and (a.`norek`=@lrberjalan or a.`norek`=@lrditahan) " +
                       "group by LEFT(a.`norek`,6),RIGHT(a.`norek`,3),b1.`jenis_sal` order by LEFT(a.`norek`,6),RIGHT(a.`norek`,3),b1.`jenis_sal`"
            End If

            cmd = New MySqlCommand(str1, con)
            cmd.CommandTimeout = 10000
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@year", Strings.Left(CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            cmd.Parameters.AddWithValue("@month", intbln)
            cmd.Parameters.AddWithValue("@proyek", StrFilBra)
            ' Only this command adds the two account parameters. Their values come from
            ' Strlrthnberjalan and Strlrthnditahan, which are set outside this method.
            cmd.Parameters.AddWithValue("@lrberjalan", Strlrthnberjalan)
            cmd.Parameters.AddWithValue("@lrditahan", Strlrthnditahan)
            rd = cmd.ExecuteReader
            ' These balance rows merge into the same keys as the ledger rows, adding to their
            ' debit and credit.
            While rd.Read

                bcari = False
                strsldoperasi = IIf(IsDBNull(rd!norek), "", rd!norek)
                strnmrek = IIf(IsDBNull(rd!namrek), "", rd!namrek)
                strnmgrp = IIf(IsDBNull(rd!namagrp), "", rd!namagrp)
                StrFil = IIf(IsDBNull(rd!jenis_sal), "", rd!jenis_sal)
                StrBulan = Strings.Left(strsldoperasi, 1)

                If StrRumusKotor.Contains(StrBulan.Trim) Then
                    StrBulan = 1
                    strnmjenis = "LABA/RUGI KOTOR"
                End If

                If StrRumusUsaha.Contains(StrBulan.Trim) Then
                    StrBulan = 2
                    strnmjenis = "LABA/RUGI USAHA"
                End If

                If StrRumusBersih.Contains(StrBulan.Trim) Then
                    StrBulan = 3
                    strnmjenis = "LABA/RUGI BERSIH SEBELUM PAJAK"
                End If

                For Each ro As DataRow In DsG.Tables("dtrugilaba").Select("jenis=" + StrBulan + " and kd_grp='" + Strings.Left(strsldoperasi, 1) + "' and norek='" + strsldoperasi + "'", "jenis,kd_grp,norek")
                    ro(13) += IIf(IsDBNull(rd!debet), 0, rd!debet)
                    ro(14) += IIf(IsDBNull(rd!kredit), 0, rd!kredit)
                    bcari = True
                    Exit For
                Next

                If bcari = False Then
                    Dim rox As DataRow
                    rox = DsG.Tables("dtrugilaba").NewRow
                    rox(0) = StrBulan
                    rox(1) = strnmjenis
                    rox(3) = Strings.Left(strsldoperasi, 1)
                    rox(4) = strnmgrp
                    rox(5) = strsldoperasi
                    rox(6) = strnmrek
                    rox(13) = IIf(IsDBNull(rd!debet), 0, rd!debet)
                    rox(14) = IIf(IsDBNull(rd!kredit), 0, rd!kredit)
                    rox(15) = StrFil
                    rox(8) = 0
                    rox(16) = IIf(IsDBNull(rd!jenis_sal_tbl), "", rd!jenis_sal_tbl)

                    DsG.Tables("dtrugilaba").Rows.Add(rox)
                End If
            End While
            rd.Close()
        Catch ex As Exception
            ' After an error the message is shown, the connection is closed and no report is
            ' built from the partial rows.
            MessageBox.Show("Error Code " + ex.Message)
            con.Close()
            Exit Sub
        End Try

        ' The connection is closed outside the Try after success; a caught error closes it in
        ' the Catch.
        con.Close()
        Dim StrD As String
        Dim ln As Integer
        Dim lnx As Integer
        Dim dArr() As DataRow
        Dim tmpObj As Object
        Dim iLen As Integer
        Dim iLoc As Integer
        Dim strB As String
        Dim StrBI As String
        Dim StrBB As String
        Dim dRow As DataRow
        Dim jmlkotor As Decimal
        Dim jmlusaha As Decimal
        Dim jmlbersih As Decimal
        Dim jmltotll As Decimal
        Dim decH As Decimal
        Dim decHa As Decimal
        Dim decHb As Decimal
        Dim decHc As Decimal
        Dim iLocI As Integer
        Dim iLocU As Integer
        Dim iLocB As Integer

        ' If no source returned rows, both passes are skipped and the report is bound to an empty
        ' table.
        If DsG.Tables("dtrugilaba").Rows.Count > 0 Then

            ' Balance pass: a D entry gets debit minus credit and a K entry credit minus debit.
            ' Any other jenis_sal leaves column 7 untouched. For debit 500 and credit 200, D gives
            ' 300 and K gives -300.
            For Each ro As DataRow In DsG.Tables("dtrugilaba").Rows
                StrD = ro(15).ToString.Trim
                If StrD = "D" Then
                    ro(7) = ro(13) - ro(14)
                ElseIf StrD = "K" Then
                    ro(7) = ro(14) - ro(13)
                End If
                ' When the sub-account is D but its table is K, the sign flips, so the 300 above
                ' becomes -300.
                If ro(15).ToString.Trim = "D" And ro(16).ToString.Trim = "K" Then
                    ro(7) = -ro(7)
                End If
            Next


            ' An empty filter selects every row, sorted by jenis and group code. The sums below do
            ' not depend on that order.
            dArr = DsG.Tables("dtrugilaba").Select("", "jenis,kd_grp")

            For ln = 0 To dArr.Length - 1
                dRow = dArr(ln)
                tmpObj = dRow.Item(0)
                ' Only rows of class 1, 2 or 3 enter the sums. Rows whose jenis kept a raw group
                ' code add to no subtotal.
                If tmpObj = 1 Then
                    ' The sign for a group comes from the character just before its code in the
                    ' formula. In a formula such as "4-5", group "5" is found at position 3, iLocI
                    ' is 2 and Mid returns "-", so its balance is subtracted. Group "4" sits at
                    ' position 1, iLocI is 0, and its balance is added. CompareMethod.Text makes
                    ' the search case-insensitive.
                    iLocI = InStr(StrRumusKotor, dRow.Item(3).ToString.Trim, CompareMethod.Text) - 1
                    If iLocI > 0 Then
                        StrBI = Mid(StrRumusKotor, iLocI, 1)
                        ' Any character before the code other than "+" or "-" leaves the row out
                        ' of jmlkotor.
                        If StrBI = "" OrElse StrBI = "+" Then
                            jmlkotor = jmlkotor + dRow.Item(7)
                        ElseIf StrBI = "-" Then
                            jmlkotor = jmlkotor - dRow.Item(7)
                        End If
                    Else
                        ' A group code at the very start of the formula, or not found at all
                        ' (InStr returns 0, giving -1), is added.
                        jmlkotor = jmlkotor + dRow.Item(7)
                    End If
                ElseIf tmpObj = 2 Then
                    ' Same operator lookup against the operating formula; jmlusaha collects only
                    ' class-2 rows, without the gross total.
                    iLocU = InStr(StrRumusUsaha, dRow(3).ToString.Trim, CompareMethod.Text) - 1
                    If iLocU > 0 Then
                        strB = Mid(StrRumusUsaha, iLocU, 1)
                        If strB = "" OrElse strB = "+" Then
                            jmlusaha = jmlusaha + dRow.Item(7)
                        ElseIf strB = "-" Then
                            jmlusaha = jmlusaha - dRow.Item(7)
                        End If
                    Else
                        jmlusaha = jmlusaha + dRow.Item(7)
                    End If
                ElseIf tmpObj = 3 Then
                    ' Same lookup against the net formula, for class-3 rows only.
                    iLocB = InStr(StrRumusBersih, dRow(3).ToString.Trim, CompareMethod.Text) - 1
                    If iLocB > 0 Then
                        StrBB = Mid(StrRumusBersih, iLocB, 1)
                        If StrBB = "" OrElse StrBB = "+" Then
                            jmlbersih = jmlbersih + dRow.Item(7)
                        ElseIf StrBB = "-" Then
                            jmlbersih = jmlbersih - dRow.Item(7)
                        End If
                    Else
                        jmlbersih = jmlbersih + dRow.Item(7)
                    End If
                End If
            Next

            ' Subtotal pass: column 2 holds the running result up to the row's class. With gross
            ' 1000, operating -300 and net 50, class-1 rows get 1000, class-2 rows 700 and class-3
            ' rows 750. Rows of other classes leave column 2 unset.
            For Each ro As DataRow In DsG.Tables("dtrugilaba").Rows
                tmpObj = ro(0)
                If tmpObj = 1 Then
                    ro(2) = jmlkotor
                ElseIf tmpObj = 2 Then
                    ro(2) = jmlkotor + jmlusaha
                ElseIf tmpObj = 3 Then
                    ro(2) = jmlkotor + jmlusaha + jmlbersih
                End If
            Next
        End If

        'bawah
        oRpt = New RptGLRugiLabaPrint

        ' Footer text of the form "Printed by: USER\yyyyMMdd\HHmmss" built from the current time.
        ' Each part is padded by prefixing "00" and keeping the last two characters, so month 7
        ' becomes "007" and then "07".
        StrFilter = "Printed by: " + strusr.ToUpper.Trim + "\" + Now.Year.ToString +
        Strings.Right("00" + Now.Month.ToString, 2) + Strings.Right("00" + Now.Day.ToString, 2) + "\" + Strings.Right("00" + Now.TimeOfDay.Hours.ToString, 2) + Strings.Right("00" + Now.TimeOfDay.Minutes.ToString, 2) + Strings.Right("00" + Now.TimeOfDay.Seconds.ToString, 2)
        ' The whole dataset is bound, so the report reads dtrugilaba with the balances and
        ' subtotals computed above.
        oRpt.SetDataSource(DsG)
        oRpt.SetParameterValue("strprinted", StrFilter)
        oRpt.SetParameterValue("strjdl", strjudul)
        oRpt.SetParameterValue("strjdl1", strnmbln)
        ' StrNmBra is empty when no project was matched, leaving the branch line blank.
        oRpt.SetParameterValue("strcab", StrNmBra)
        oRpt.SetParameterValue("strjcom", strcnm)
        ' The second company line comes from the branch box on the main form, not from CboBra.
        oRpt.SetParameterValue("strjcom1", FrmMain.TSCBoxBra.Text)

        CRptV.Visible = True
        ' The report the viewer held before is disposed when it is a different object, so each run
        ' releases the previous report before showing the new one.
        If CRptV.ReportSource IsNot oRpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = oRpt
        ' intPrint is set outside this method. A value of 1 shows the print and export buttons,
        ' and any other value hides both.
        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If

    End Sub

End Class
