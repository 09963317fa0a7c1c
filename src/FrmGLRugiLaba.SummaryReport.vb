' Builds the profit-and-loss summary report for the period chosen in CboPeriod and, optionally,
' for one project or branch from CboBra, then shows it in the CRptV viewer. PSumm runs five MySQL
' queries in a row over one connection. Each query sums amounts per six-character account prefix
' for accounts whose ledger table is marked 'R', and every result row is folded into the
' dtrugilaba table of a fresh DSGL dataset, keyed by bucket, group character and account prefix.
' Once the connection is closed, each row gets a signed balance, and the balances are summed into
' gross, operating and net totals following the shared formula strings. Running totals are then
' written back to each row before the dataset and header texts go to RptGLRugiLabaPrint.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Partial Public Class FrmGLRugiLaba
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Entry point for the summary report. It reads the two combo boxes and shared settings
    ''' (strgbra, strusr, the three formula strings, the retained-earnings account codes and
    ''' intPrint), and it reports problems only through message boxes.
    ''' </summary>
    Sub PSumm()
        ' Gross, operating and net profit accumulators. Decimal locals start at zero, and each one
        ' is filled only from rows whose bucket is 1, 2 or 3 respectively in the saldo pass below.
        Dim LRKotor, LRUsaha, LRBersih As Decimal
        Dim vform As RptGLRugiLabaPrint
        Dim DSet As DSGL
        Dim conn As New MySqlConnection
        Dim cmd As MySqlCommand
        Dim RC1 As MySqlDataReader
        Dim Strsqlx, nmbra As String
        ' Rumus holds the section label written into column 1 of new rows; jdlform and jdlform1
        ' are the two report title lines, and vcab is the branch caption.
        Dim Rumus, jdlform, jdlform1, vcab, strprinted As String
        ' Month number taken from the last two characters of the period code. For a four-character
        ' yearly code this is the year's last two digits, which is why the last query replaces it
        ' with 1.
        Dim vbln As Integer
        Dim vperiod, bln1 As String

        ' An empty string means no branch was chosen. Every later branch test checks nmbra against
        ' empty, and vcab stays empty so the report prints no branch caption.
        nmbra = ""
        Rumus = ""
        vcab = ""

        ' Without a period no query can be built, so the method stops before any connection is
        ' opened.
        If CboPeriod.Text.Trim = "" Then
            MessageBox.Show("Periode tidak boleh kosong")
            Exit Sub
        End If

        ' Resolves the typed branch code to its name by scanning DtProyek, whose column 0 holds
        ' the code and column 1 the name. The first exact match after trimming wins.
        If CboBra.Text.Trim <> "" Then
            For Each drw As DataRow In DtProyek.Rows
                If CboBra.Text.Trim = drw(0).ToString.Trim Then
                    nmbra = drw(1)
                    Exit For
                End If

            Next
            ' If the code matched nothing, nmbra stays empty and the report uses the whole-branch
            ' queries, exactly as if CboBra were blank.
            If nmbra <> "" Then vcab = "Proyek/Cabang : " & nmbra & " - " & CboBra.Text
        End If

        ' The connection returned here is reused for all five queries, so each reader has to be
        ' closed before the next ExecuteReader.
        conn = F_con(Strsvr, strusr, strpass, StrdbGL)
        ' Example: a six-character period code ending in 07 gives vbln = 7. Integer.Parse needs
        ' the last two characters to be digits.
        vbln = Integer.Parse(Microsoft.VisualBasic.Right(CboPeriod.ActiveRow.Cells(1).Text.Trim, 2))
        ' First query, on the voucher journal tables trhjvfa/trdjvfa. With no branch name it
        ' covers all accounts of the login branch; otherwise characters 7-8 of the account must
        ' equal @cabang.
        If nmbra = "" Then
            ' The length of the period code sets the granularity: 4 characters is a whole year and
            ' 6 is one month. The same switch is repeated for every later query, so all of them
            ' cover the same period.
            Select Case CboPeriod.ActiveRow.Cells(1).Text.Trim.Length
                Case 4
                    jdlform = "LAPORAN RUGI / LABA TAHUNAN"
                    jdlform1 = "Periode yang berakhir per " & CboPeriod.ActiveRow.Cells(2).Text.Trim

                    ' Sums detail debit and credit per first six account characters and per
                    ' sub-account balance side. The left join keeps accounts that have no
                    ' master_rek_sub entry; for those, namrek and jenis_sal come back null and the
                    ' read loop turns them into empty strings.
                    Strsqlx = "select c.`code`,LEFT(b.`norek`,6) AS `norek`,sum(b.`debet`) as debet,sum(b.`kredit`) as " & _
                   "`kredit`,c.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,c.`jenis_sal` as `jenis_sal_tbl` " & _
                   "from `trhjvfa` a,`trdjvfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` c,`master_rek` d" & _
                   " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "
                    ' Restricts to header rows of the selected branch and year, and to ledger
                    ' tables marked 'R' whose code equals the account's first character.
                    Strsqlx = Strsqlx & " and a.`branch`=@branch and year(a.`trdate`)=@tahun and c.`jenis_rek`='R' and left(b.`norek`,1)=c.`code` " & _
                                            " group by LEFT(b.`norek`,6),b1.`jenis_sal` order by LEFT(b.`norek`,6),b1.`jenis_sal`"

                Case 5

                Case 6
                    vperiod = "Januari  Febuari  Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember "
                    jdlform = "LAPORAN RUGI / LABA BULANAN"
                    jdlform1 = "Periode yang berakhir per " & CboPeriod.ActiveRow.Cells(2).Text.Trim

                    Strsqlx = "select c.`code`,LEFT(b.`norek`,6) AS `norek`,sum(b.`debet`) as debet,sum(b.`kredit`) as " & _
                   "`kredit`,c.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,c.`jenis_sal` as `jenis_sal_tbl` " & _
                   "from `trhjvfa` a,`trdjvfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` c,`master_rek` d" & _
                   " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "
                    ' The monthly variant adds a month filter on the header transaction date and
                    ' is otherwise the same as the yearly query.
                    Strsqlx = Strsqlx & " and a.`branch`=@branch and year(a.`trdate`)=@tahun" & _
                                        " AND month(a.`trdate`)=@bulan and c.`jenis_rek`='R' and left(b.`norek`,1)=c.`code`" & _
                                        " group by LEFT(b.`norek`,6),b1.`jenis_sal` order by LEFT(b.`norek`,6),b1.`jenis_sal` "
            End Select
        Else
            Select Case CboPeriod.ActiveRow.Cells(1).Text.Trim.Length
                Case 4
                    jdlform = "LAPORAN RUGI / LABA TAHUNAN"
                    jdlform1 = "Periode yang berakhir per " & CboPeriod.ActiveRow.Cells(2).Text.Trim
                    Strsqlx = "select c.`code`,LEFT(b.`norek`,6) AS `norek`,sum(b.`debet`) as debet,sum(b.`kredit`) as " & _
                   "`kredit`,c.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,c.`jenis_sal` as `jenis_sal_tbl` " & _
                   "from `trhjvfa` a,`trdjvfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` c,`master_rek` d" & _
                   " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "
                    ' Branch-specific yearly variant: the same query plus the filter on characters
                    ' 7-8 of the account number.
                    Strsqlx = Strsqlx & " and a.`branch`=@branch and year(a.`trdate`)=@tahun and mid(b.`norek`,7,2)=@cabang and c.`jenis_rek`='R' and left(b.`norek`,1)=c.`code`" & _
                                            " group by LEFT(b.`norek`,6),b1.`jenis_sal` order by LEFT(b.`norek`,6),b1.`jenis_sal` "

                Case 5

                Case 6
                    bln1 = "Januari  Febuari  Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember "
                    jdlform = "LAPORAN RUGI / LABA BULANAN"
                    jdlform1 = "Periode yang berakhir per " & CboPeriod.ActiveRow.Cells(2).Text.Trim

                    Strsqlx = "select c.`code`,LEFT(b.`norek`,6) AS `norek`,sum(b.`debet`) as debet,sum(b.`kredit`) as " & _
                   "`kredit`,c.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,c.`jenis_sal` as `jenis_sal_tbl` " & _
                   "from `trhjvfa` a,`trdjvfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` c,`master_rek` d" & _
                   " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "
                    Strsqlx = Strsqlx & " and a.`branch`=@branch and year(a.`trdate`)=@tahun" & _
                                        " AND month(a.`trdate`)=@bulan and mid(b.`norek`,7,2)=@cabang and c.`jenis_rek`='R' and left(b.`norek`,1)=c.`code`" & _
                                        " group by LEFT(b.`norek`,6),b1.`jenis_sal` order by LEFT(b.`norek`,6),b1.`jenis_sal` "
            End Select
        End If

        ' A fresh typed dataset is created on every run. Every query below merges into its
        ' dtrugilaba table, so the dataset must exist before the first reader is read.
        DSet = New DSGL
        Try
            conn.Open()
            cmd = New MySqlCommand(Strsqlx, conn)
            ' CommandTimeout is in seconds, so each query may run for a long time before the
            ' connector gives up and the Catch below takes over.
            cmd.CommandTimeout = 10000
            ' All four parameters are added to every command, whichever variant was chosen; a
            ' query that does not reference @bulan or @cabang simply ignores them. @tahun is the
            ' first four characters of the period code.
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            cmd.Parameters.AddWithValue("@bulan", vbln)
            cmd.Parameters.AddWithValue("@cabang", nmbra)
            RC1 = cmd.ExecuteReader

            Rumus = ""
            ' Merge loop, with one result row per account prefix and sub-account side.
            While RC1.Read
                Dim flag As Boolean = False
                Dim nRek, nNarek, nRekGrp, Jenis, JnsSal As String

                ' Nulls become empty strings, so the string variables and the filter text built
                ' below never contain DBNull.
                nRek = IIf(IsDBNull(RC1.Item("norek")), "", RC1.Item("norek"))
                nNarek = IIf(IsDBNull(RC1.Item("namrek")), "", RC1.Item("namrek"))
                nRekGrp = IIf(IsDBNull(RC1.Item("namagrp")), "", RC1.Item("namagrp"))
                JnsSal = IIf(IsDBNull(RC1.Item("jenis_sal")), "", RC1.Item("jenis_sal"))
                ' The first account character is the ledger group. It is compared against the
                ' three formula strings to decide which profit level the account feeds.
                Jenis = Microsoft.VisualBasic.Left(nRek, 1)

                ' Each formula string that contains the group character replaces Jenis with its
                ' bucket number (1 gross, 2 operating, 3 net before tax) and sets the matching
                ' section label. If none contains it, Jenis stays the raw group character.
                If StrRumusKotor.Contains(Jenis.Trim) Then
                    Jenis = 1
                    Rumus = "LABA/RUGI KOTOR"
                End If
                If StrRumusUsaha.Contains(Jenis.Trim) Then
                    Jenis = 2
                    Rumus = "LABA/RUGI USAHA"
                End If
                If StrRumusBersih.Contains(Jenis.Trim) Then
                    Jenis = 3
                    Rumus = "LABA/RUGI BERSIH SEBELUM PAJAK"
                End If

                ' Looks for an existing row with the same bucket, group character and account
                ' prefix. This way the same account returned by several queries, or twice within
                ' one query because of differing jenis_sal, ends up in a single row.
                Dim rowsr() As System.Data.DataRow = DSet.Tables("dtrugilaba").Select("jenis=" & Jenis & " and kd_grp='" & Microsoft.VisualBasic.Left(nRek, 1) & "' and norek='" & nRek & "'", "jenis,kd_grp,norek")
                ' Only the first matching row is updated, and flag records that a row already
                ' existed.
                For Each rr As DataRow In rowsr
                    ' Columns 13 and 14 hold the running debit and credit totals; a null sum
                    ' counts as zero.
                    rr(13) += IIf(IsDBNull(RC1.Item("debet")), 0, RC1.Item("debet"))
                    rr(14) += IIf(IsDBNull(RC1.Item("kredit")), 0, RC1.Item("kredit"))
                    flag = True

                    Exit For
                Next
                ' No existing row, so one is created. Column 0 is the bucket, 1 the section label,
                ' 3 the group character, 4 the group name, 5 the account prefix and 6 the account
                ' name. Positions 0, 3 and 5 carry the values the Select above matches as jenis,
                ' kd_grp and norek.
                If flag = False Then
                    Dim dRow1 As DataRow
                    dRow1 = DSet.Tables("dtrugilaba").NewRow
                    dRow1(0) = Jenis
                    dRow1(1) = Rumus
                    dRow1(3) = Microsoft.VisualBasic.Left(nRek, 1)
                    dRow1(4) = nRekGrp
                    dRow1(5) = nRek
                    dRow1(6) = nNarek
                    dRow1(13) = IIf(IsDBNull(RC1.Item("debet")), 0, RC1.Item("debet"))
                    dRow1(14) = IIf(IsDBNull(RC1.Item("kredit")), 0, RC1.Item("kredit"))
                    ' Column 8 is set to zero for the report, and nothing later in this method
                    ' changes it.
                    dRow1(8) = 0

                    ' Column 15 is the sub-account balance side and column 16 the ledger table's
                    ' side; together they set the sign of the balance computed after the
                    ' connection closes. A merged row keeps the sides of the first result row that
                    ' created it.
                    dRow1(15) = JnsSal
                    dRow1(16) = IIf(IsDBNull(RC1.Item("jenis_sal_tbl")), "", RC1.Item("jenis_sal_tbl"))

                    DSet.Tables("dtrugilaba").Rows.Add(dRow1)
                End If

            End While
            ' A MySqlConnection allows one open data reader at a time, so closing it here is what
            ' lets the next command run on the same connection.
            RC1.Close()

            ' Second query: detail amounts of the trhjbfa/trdjbfa journal, summed per account
            ' prefix, journal type and sub-account side. The amount is a single jumlah column, so
            ' jenis_jurnal tells the loop which side it belongs to.
            If nmbra = "" Then
                Select Case CboPeriod.ActiveRow.Cells(1).Text.Trim.Length
                    Case 4
                        Strsqlx = "select c.`code`,LEFT(b.`norek`,6) AS `norek`,sum(b.`jumlah`) as `nilai`," & _
                       "a.`jenis_jurnal`,c.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,c.`jenis_sal` as `jenis_sal_tbl`" & _
                       " from `trhjbfa` a,`trdjbfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` c,`master_rek` d" & _
                       " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "
                        Strsqlx = Strsqlx & " and a.`branch`=@branch and year(a.`trdate`)=@tahun and c.`jenis_rek`='R' and left(b.`norek`,1)=c.`code` " & _
                                                " group by LEFT(b.`norek`,6),a.`jenis_jurnal`,b1.`jenis_sal` order by LEFT(b.`norek`,6),a.`jenis_jurnal`,b1.`jenis_sal`"

                    Case 5


                    Case 6
                        Strsqlx = "select c.`code`,LEFT(b.`norek`,6) AS `norek`,sum(b.`jumlah`) as `nilai`," & _
                      "a.`jenis_jurnal`,c.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,c.`jenis_sal` as `jenis_sal_tbl`" & _
                      " from `trhjbfa` a,`trdjbfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` c,`master_rek` d" & _
                      " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "
                        Strsqlx = Strsqlx & " and a.`branch`=@branch and year(a.`trdate`)=@tahun" & _
                                            " AND month(a.`trdate`)=@bulan and c.`jenis_rek`='R' and left(b.`norek`,1)=c.`code`" & _
                                            " group by LEFT(b.`norek`,6),a.`jenis_jurnal`,b1.`jenis_sal` order by LEFT(b.`norek`,6),a.`jenis_jurnal`,b1.`jenis_sal` "
                End Select
            Else
                Select Case CboPeriod.ActiveRow.Cells(1).Text.Trim.Length
                    Case 4
                        Strsqlx = "select c.`code`,LEFT(b.`norek`,6) AS `norek`,sum(b.`jumlah`) as `nilai`," & _
                       "a.`jenis_jurnal`,c.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,c.`jenis_sal` as `jenis_sal_tbl`" & _
                       " from `trhjbfa` a,`trdjbfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` c,`master_rek` d" & _
                       " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "
                        Strsqlx = Strsqlx & " and a.`branch`=@branch and year(a.`trdate`)=@tahun" & _
                                                " and mid(b.`norek`,7,2)=@cabang and c.`jenis_rek`='R' and left(b.`norek`,1)=c.`code`" & _
                                                " group by LEFT(b.`norek`,6),a.`jenis_jurnal`,b1.`jenis_sal` order by LEFT(b.`norek`,6),a.`jenis_jurnal`,b1.`jenis_sal` "

                    Case 5

                    Case 6
                        Strsqlx = "select c.`code`,LEFT(b.`norek`,6) AS `norek`,sum(b.`jumlah`) as `nilai`," & _
                             "a.`jenis_jurnal`,c.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,c.`jenis_sal` as `jenis_sal_tbl`" & _
                             " from `trhjbfa` a,`trdjbfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` c,`master_rek` d" & _
                             " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "
                        Strsqlx = Strsqlx & " and a.`branch`=@branch and year(a.`trdate`)=@tahun" & _
                                            " AND month(a.`trdate`)=@bulan and mid(b.`norek`,7,2)=@cabang and c.`jenis_rek`='R' and left(b.`norek`,1)=c.`code`" & _
                                            " group by LEFT(b.`norek`,6),a.`jenis_jurnal`,b1.`jenis_sal` order by LEFT(b.`norek`,6),a.`jenis_jurnal`,b1.`jenis_sal` "
                End Select
            End If
            ' A new command is built for the second query with the same parameter set as the
            ' first.
            cmd = New MySqlCommand(Strsqlx, conn)
            cmd.CommandTimeout = 10000
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            cmd.Parameters.AddWithValue("@bulan", vbln)
            cmd.Parameters.AddWithValue("@cabang", nmbra)
            RC1 = cmd.ExecuteReader
            ' Same merge rules as the first loop, except that the single nilai amount is routed by
            ' jenis_jurnal.
            While RC1.Read
                Dim flag As Boolean = False
                Dim nRek, nNarek, nRekGrp, JnsJur, JnsSal, Jenis As String
                nRek = IIf(IsDBNull(RC1.Item("norek")), "", RC1.Item("norek"))
                nNarek = IIf(IsDBNull(RC1.Item("namrek")), "", RC1.Item("namrek"))
                nRekGrp = IIf(IsDBNull(RC1.Item("namagrp")), "", RC1.Item("namagrp"))
                JnsSal = IIf(IsDBNull(RC1.Item("jenis_sal")), "", RC1.Item("jenis_sal"))
                JnsJur = IIf(IsDBNull(RC1.Item("jenis_jurnal")), "", RC1.Item("jenis_jurnal"))
                Jenis = Microsoft.VisualBasic.Left(nRek, 1)

                If StrRumusKotor.Contains(Jenis.Trim) Then
                    Jenis = 1
                    Rumus = "LABA/RUGI KOTOR"
                End If
                If StrRumusUsaha.Contains(Jenis.Trim) Then
                    Jenis = 2
                    Rumus = "LABA/RUGI USAHA"
                End If
                If StrRumusBersih.Contains(Jenis.Trim) Then
                    Jenis = 3
                    Rumus = "LABA/RUGI BERSIH SEBELUM PAJAK"
                End If

                Dim rowsr() As System.Data.DataRow = DSet.Tables("dtrugilaba").Select("jenis=" & Jenis & " and kd_grp='" & Microsoft.VisualBasic.Left(nRek, 1) & "' and norek='" & nRek & "'", "jenis,kd_grp,norek")
                For Each rr As DataRow In rowsr
                    ' Only journal types "1" and "2" add anything. Any other value, including an
                    ' empty one from a null, leaves the debit and credit columns untouched but
                    ' still marks the row as found.
                    Select Case JnsJur
                        Case "1"  '' debet
                            rr(14) += IIf(IsDBNull(RC1.Item("nilai")), 0, RC1.Item("nilai"))
                        Case "2"  '' kredit
                            rr(13) += IIf(IsDBNull(RC1.Item("nilai")), 0, RC1.Item("nilai"))

                    End Select
                    flag = True
                    Exit For
                Next
                If flag = False Then
                    Dim dRow1 As DataRow
                    dRow1 = DSet.Tables("dtrugilaba").NewRow
                    dRow1(0) = Jenis
                    dRow1(1) = Rumus
                    dRow1(3) = Microsoft.VisualBasic.Left(nRek, 1)
                    dRow1(4) = nRekGrp
                    dRow1(5) = nRek
                    dRow1(6) = nNarek

                    ' For a new row, only one of columns 13 and 14 is assigned, chosen by journal
                    ' type; the other keeps the column's default.
                    Select Case JnsJur
                        Case "1"  '' debet
                            dRow1(14) = IIf(IsDBNull(RC1.Item("nilai")), 0, RC1.Item("nilai"))
                        Case "2"  '' kredit
                            dRow1(13) = IIf(IsDBNull(RC1.Item("nilai")), 0, RC1.Item("nilai"))

                    End Select
                    dRow1(8) = 0
                    dRow1(15) = JnsSal
                    dRow1(16) = IIf(IsDBNull(RC1.Item("jenis_sal_tbl")), "", RC1.Item("jenis_sal_tbl"))

                    DSet.Tables("dtrugilaba").Rows.Add(dRow1)
                End If

            End While
            RC1.Close()

            ' Third query: the trhjbfa header itself, summing its own norek and total per account
            ' prefix and journal type. There is no detail table here, so the branch, year and
            ' month filters apply to the same row that carries the account.
            If nmbra = "" Then
                Select Case CboPeriod.ActiveRow.Cells(1).Text.Trim.Length
                    Case 4
                        Strsqlx = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`total`) as `nilai`," & _
                       "a.`jenis_jurnal`,b.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl`" & _
                       " from `trhjbfa` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` b,`master_rek` c" & _
                       " where left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code` "
                        Strsqlx = Strsqlx & " and a.`branch`=@branch and year(a.`trdate`)=@tahun and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` " & _
                                                " group by LEFT(a.`norek`,6),a.`jenis_jurnal`,b1.`jenis_sal` order by LEFT(a.`norek`,6),a.`jenis_jurnal`,b1.`jenis_sal`"

                    Case 5

                    Case 6
                        Strsqlx = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`total`) as `nilai`," & _
                                "a.`jenis_jurnal`,b.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl`" & _
                                " from `trhjbfa` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` b,`master_rek` c" & _
                                " where left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code` "
                        Strsqlx = Strsqlx & " and a.`branch`=@branch and year(a.`trdate`)=@tahun" & _
                                            " AND month(a.`trdate`)=@bulan and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code`" & _
                                            " group by LEFT(a.`norek`,6),a.`jenis_jurnal`,b1.`jenis_sal` order by LEFT(a.`norek`,6),a.`jenis_jurnal`,b1.`jenis_sal`"
                End Select
            Else
                Select Case CboPeriod.ActiveRow.Cells(1).Text.Trim.Length
                    Case 4
                        Strsqlx = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`total`) as `nilai`," & _
                       "a.`jenis_jurnal`,b.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl`" & _
                       " from `trhjbfa` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` b,`master_rek` c" & _
                       " where left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code` "
                        Strsqlx = Strsqlx & " and a.`branch`=@branch and year(a.`trdate`)=@tahun" _
                                                & " and mid(a.`norek`,7,2)=@cabang and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code`" & _
                                                " group by LEFT(a.`norek`,6),a.`jenis_jurnal`,b1.`jenis_sal` order by LEFT(a.`norek`,6),a.`jenis_jurnal`,b1.`jenis_sal`"

                    Case 5

                    Case 6
                        Strsqlx = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`total`) as `nilai`," & _
                       "a.`jenis_jurnal`,b.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl`" & _
                       " from `trhjbfa` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)), `master_tabel_rek` b,`master_rek` c" & _
                       " where left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code` "
                        Strsqlx = Strsqlx & " and a.`branch`=@branch and year(a.`trdate`)=@tahun" & _
                                            " AND month(a.`trdate`)=@bulan and mid(a.`norek`,7,2)=@cabang and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code`" & _
                                            " group by LEFT(a.`norek`,6),a.`jenis_jurnal`,b1.`jenis_sal` order by LEFT(a.`norek`,6),a.`jenis_jurnal`,b1.`jenis_sal`"
                End Select
            End If


            ' Command for the third query, with the same parameters as the earlier ones.
            cmd = New MySqlCommand(Strsqlx, conn)
            cmd.CommandTimeout = 10000
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            cmd.Parameters.AddWithValue("@bulan", vbln)
            cmd.Parameters.AddWithValue("@cabang", nmbra)
            RC1 = cmd.ExecuteReader
            ' Merge loop for the header totals; the journal type again picks the side.
            While RC1.Read
                Dim flag As Boolean = False
                Dim nRek, nNarek, nRekGrp, JnsJur, JnsSal, Jenis As String
                nRek = IIf(IsDBNull(RC1.Item("norek")), "", RC1.Item("norek"))
                nNarek = IIf(IsDBNull(RC1.Item("namrek")), "", RC1.Item("namrek"))
                nRekGrp = IIf(IsDBNull(RC1.Item("namagrp")), "", RC1.Item("namagrp"))
                JnsSal = IIf(IsDBNull(RC1.Item("jenis_sal")), "", RC1.Item("jenis_sal"))
                JnsJur = IIf(IsDBNull(RC1.Item("jenis_jurnal")), "", RC1.Item("jenis_jurnal"))
                Jenis = Microsoft.VisualBasic.Left(nRek, 1)

                If StrRumusKotor.Contains(Jenis.Trim) Then
                    Jenis = 1
                    Rumus = "LABA/RUGI KOTOR"
                End If
                If StrRumusUsaha.Contains(Jenis.Trim) Then
                    Jenis = 2
                    Rumus = "LABA/RUGI USAHA"
                End If
                If StrRumusBersih.Contains(Jenis.Trim) Then
                    Jenis = 3
                    Rumus = "LABA/RUGI BERSIH SEBELUM PAJAK"
                End If

                Dim rowsr() As System.Data.DataRow = DSet.Tables("dtrugilaba").Select("jenis=" & Jenis & " and kd_grp='" & Microsoft.VisualBasic.Left(nRek, 1) & "' and norek='" & nRek & "'", "jenis,kd_grp,norek")
                For Each rr As DataRow In rowsr
                    Select Case JnsJur
                        Case "1"  '' debet
                            rr(13) += IIf(IsDBNull(RC1.Item("nilai")), 0, RC1.Item("nilai"))
                        Case "2"  '' kredit
                            rr(14) += IIf(IsDBNull(RC1.Item("nilai")), 0, RC1.Item("nilai"))
                    End Select

                    flag = True
                    Exit For
                Next
                If flag = False Then
                    Dim dRow1 As DataRow
                    dRow1 = DSet.Tables("dtrugilaba").NewRow
                    dRow1(0) = Jenis
                    dRow1(1) = Rumus
                    dRow1(3) = Microsoft.VisualBasic.Left(nRek, 1)
                    dRow1(4) = nRekGrp
                    dRow1(5) = nRek
                    dRow1(6) = nNarek
                    Select Case JnsJur
                        Case "1"  '' debet
                            dRow1(13) += IIf(IsDBNull(RC1.Item("nilai")), 0, RC1.Item("nilai"))
                        Case "2"  '' kredit
                            dRow1(14) += IIf(IsDBNull(RC1.Item("nilai")), 0, RC1.Item("nilai"))

                    End Select

                    dRow1(8) = 0

                    dRow1(15) = JnsSal
                    dRow1(16) = IIf(IsDBNull(RC1.Item("jenis_sal_tbl")), "", RC1.Item("jenis_sal_tbl"))
                    DSet.Tables("dtrugilaba").Rows.Add(dRow1)
                End If

            End While
            RC1.Close()

            ' Fourth query: trhsafa rows, filtered on their period date rather than a transaction
            ' date, giving debit and credit sums per account prefix and sub-account side.
            If nmbra = "" Then
                Select Case CboPeriod.ActiveRow.Cells(1).Text.Trim.Length
                    Case 4
                        Strsqlx = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as " & _
                       "`kredit`,b.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` from `trhsafa` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` b,`master_rek` c where " & _
                        " left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code`  "
                        ' Year and month both come from the period column of trhsafa.
                        Strsqlx = Strsqlx & " and a.`branch`=@branch and year(a.`period`)=@tahun and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` " & _
                                                " group by LEFT(a.`norek`,6),b1.`jenis_sal` order by LEFT(a.`norek`,6),b1.`jenis_sal`"
                    Case 5

                    Case 6
                        Strsqlx = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as " & _
                      "`kredit`,b.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` from `trhsafa` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` b ,`master_rek` c where  " & _
                      "left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code`  "
                        Strsqlx = Strsqlx & " and a.`branch`=@branch and year(a.`period`)=@tahun" & _
                                            " AND month(a.`period`)=@bulan and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code`" & _
                                            " group by LEFT(a.`norek`,6),b1.`jenis_sal` order by LEFT(a.`norek`,6),b1.`jenis_sal`"
                End Select
            Else
                Select Case CboPeriod.ActiveRow.Cells(1).Text.Trim.Length
                    Case 4
                        Strsqlx = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as " & _
                       "`kredit`,b.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` from `trhsafa` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` b,`master_rek` c where " & _
                        " left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code`  "
                        Strsqlx = Strsqlx & " and a.`branch`=@branch and year(a.`period`)=@tahun" & _
                                                " and mid(a.`norek`,7,2)=@cabang and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code`" & _
                                                " group by LEFT(a.`norek`,6),b1.`jenis_sal` order by LEFT(a.`norek`,6),b1.`jenis_sal`"

                    Case 5

                    Case 6
                        Strsqlx = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as " & _
                               "`kredit`,b.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` from `trhsafa` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` b,`master_rek` c where " & _
                      " left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code`  "
                        Strsqlx = Strsqlx & " and a.`branch`=@branch and year(a.`period`)=@tahun" & _
                                            " AND month(a.`period`)=@bulan and mid(a.`norek`,7,2)=@cabang and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code`" & _
                                            " group by LEFT(a.`norek`,6),b1.`jenis_sal` order by LEFT(a.`norek`,6),b1.`jenis_sal`"
                End Select
            End If

            ' The month parameter here is still vbln, unlike the last query, which substitutes
            ' iLaluLR.
            cmd = New MySqlCommand(Strsqlx, conn)
            cmd.CommandTimeout = 10000
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            cmd.Parameters.AddWithValue("@bulan", vbln)
            cmd.Parameters.AddWithValue("@cabang", nmbra)
            RC1 = cmd.ExecuteReader
            ' Same merge rules as the first loop: debit goes into column 13, credit into column
            ' 14, and a new row is created when no match is found.
            While RC1.Read
                Dim flag As Boolean = False
                Dim nRek, nNarek, nRekGrp, Jenis, JnsSal As String
                nRek = IIf(IsDBNull(RC1.Item("norek")), "", RC1.Item("norek"))
                nNarek = IIf(IsDBNull(RC1.Item("namrek")), "", RC1.Item("namrek"))
                nRekGrp = IIf(IsDBNull(RC1.Item("namagrp")), "", RC1.Item("namagrp"))
                JnsSal = IIf(IsDBNull(RC1.Item("jenis_sal")), "", RC1.Item("jenis_sal"))
                Jenis = Microsoft.VisualBasic.Left(nRek, 1)

                If StrRumusKotor.Contains(Jenis.Trim) Then
                    Jenis = 1
                    Rumus = "LABA/RUGI KOTOR"
                End If
                If StrRumusUsaha.Contains(Jenis.Trim) Then
                    Jenis = 2
                    Rumus = "LABA/RUGI USAHA"
                End If
                If StrRumusBersih.Contains(Jenis.Trim) Then
                    Jenis = 3
                    Rumus = "LABA/RUGI BERSIH SEBELUM PAJAK"
                End If

                Dim rowsr() As System.Data.DataRow = DSet.Tables("dtrugilaba").Select("jenis=" & Jenis & " and kd_grp='" & Microsoft.VisualBasic.Left(nRek, 1) & "' and norek='" & nRek & "'", "jenis,kd_grp,norek")

                For Each rr As DataRow In rowsr
                    rr(13) += IIf(IsDBNull(RC1.Item("debet")), 0, RC1.Item("debet"))
                    rr(14) += IIf(IsDBNull(RC1.Item("kredit")), 0, RC1.Item("kredit"))
                    flag = True
                    Exit For
                Next
                If flag = False Then
                    Dim dRow1 As DataRow
                    dRow1 = DSet.Tables("dtrugilaba").NewRow
                    dRow1(0) = Jenis
                    dRow1(1) = Rumus
                    dRow1(3) = Microsoft.VisualBasic.Left(nRek, 1)
                    dRow1(4) = nRekGrp
                    dRow1(5) = nRek
                    dRow1(6) = nNarek
                    dRow1(13) = IIf(IsDBNull(RC1.Item("debet")), 0, RC1.Item("debet"))
                    dRow1(14) = IIf(IsDBNull(RC1.Item("kredit")), 0, RC1.Item("kredit"))
                    dRow1(15) = JnsSal
                    dRow1(8) = 0

                    dRow1(16) = IIf(IsDBNull(RC1.Item("jenis_sal_tbl")), "", RC1.Item("jenis_sal_tbl"))

                    DSet.Tables("dtrugilaba").Rows.Add(dRow1)
                End If

            End While
            RC1.Close()

            ' Month used to look up the current-year and retained profit accounts in
            ' saldo_rekening.
            Dim iLaluLR As Integer


            'LABA RUGI BERJALAN & DITAHAN
            iLaluLR = vbln
            ' For a yearly report the balances are read from month 1 of that year instead of vbln,
            ' which for a four-character code is the year's last two digits.
            If CboPeriod.ActiveRow.Cells(1).Text.Trim.Length = 4 Then
                iLaluLR = 1
            End If

            ' Fifth query: period balances from saldo_rekening, limited to the two accounts named
            ' by Strlrthnberjalan and Strlrthnditahan. A row comes back only if that account also
            ' passes the 'R' ledger filter.
            If nmbra = "" Then

                Strsqlx = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as " & _
                       "`kredit`,b.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` from `saldo_rekening` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` b ,`master_rek` c where " & _
                       " left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code`  "
                Strsqlx = Strsqlx & " and a.`branch`=@branch and year(a.`period`)=@tahun" & _
                                    " AND month(a.`period`)=@bulan and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` and (a.`norek`=@lrberjalan or a.`norek`=@lrditahan)" & _
                                    " group by LEFT(a.`norek`,6),b1.`jenis_sal` order by LEFT(a.`norek`,6),b1.`jenis_sal`"
            Else
                Strsqlx = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as " & _
          "`kredit`,b.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` from `saldo_rekening` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` b,`master_rek` c where " & _
          " left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code`  "
                Strsqlx = Strsqlx & " and a.`branch`=@branch and year(a.`period`)=@tahun" & _
                                    " AND month(a.`period`)=@bulan and mid(a.`norek`,7,2)=@cabang and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` and (a.`norek`=@lrberjalan or a.`norek`=@lrditahan)" & _
                                    " group by LEFT(a.`norek`,6),b1.`jenis_sal` order by LEFT(a.`norek`,6),b1.`jenis_sal`"
            End If

            cmd = New MySqlCommand(Strsqlx, conn)
            cmd.CommandTimeout = 10000
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            ' @bulan is bound to iLaluLR here, so a monthly report reads that month's balance and
            ' a yearly one reads month 1.
            cmd.Parameters.AddWithValue("@bulan", iLaluLR)
            cmd.Parameters.AddWithValue("@cabang", nmbra)
            ' Both account codes come from shared settings, and the full account number must match
            ' exactly, not just the six-character prefix.
            cmd.Parameters.AddWithValue("@lrberjalan", Strlrthnberjalan)
            cmd.Parameters.AddWithValue("@lrditahan", Strlrthnditahan)
            RC1 = cmd.ExecuteReader
            ' Balances merge the same way as journal sums: they add to an existing row's debit and
            ' credit, or create a new row.
            While RC1.Read
                Dim flag As Boolean = False
                Dim nRek, nNarek, nRekGrp, Jenis, JnsSal As String
                nRek = IIf(IsDBNull(RC1.Item("norek")), "", RC1.Item("norek"))
                nNarek = IIf(IsDBNull(RC1.Item("namrek")), "", RC1.Item("namrek"))
                nRekGrp = IIf(IsDBNull(RC1.Item("namagrp")), "", RC1.Item("namagrp"))
                JnsSal = IIf(IsDBNull(RC1.Item("jenis_sal")), "", RC1.Item("jenis_sal"))
                Jenis = Microsoft.VisualBasic.Left(nRek, 1)

                If StrRumusKotor.Contains(Jenis.Trim) Then
                    Jenis = 1
                    Rumus = "LABA/RUGI KOTOR"
                End If
                If StrRumusUsaha.Contains(Jenis.Trim) Then
                    Jenis = 2
                    Rumus = "LABA/RUGI USAHA"
                End If
                If StrRumusBersih.Contains(Jenis.Trim) Then
                    Jenis = 3
                    Rumus = "LABA/RUGI BERSIH SEBELUM PAJAK"
                End If

                Dim rowsr() As System.Data.DataRow = DSet.Tables("dtrugilaba").Select("jenis=" & Jenis & " and kd_grp='" & Microsoft.VisualBasic.Left(nRek, 1) & "' and norek='" & nRek & "'", "jenis,kd_grp,norek")

                For Each rr As DataRow In rowsr
                    rr(13) += IIf(IsDBNull(RC1.Item("debet")), 0, RC1.Item("debet"))
                    rr(14) += IIf(IsDBNull(RC1.Item("kredit")), 0, RC1.Item("kredit"))
                    flag = True
                    Exit For
                Next
                If flag = False Then
                    Dim dRow1 As DataRow
                    dRow1 = DSet.Tables("dtrugilaba").NewRow
                    dRow1(0) = Jenis
                    dRow1(1) = Rumus
                    dRow1(3) = Microsoft.VisualBasic.Left(nRek, 1)
                    dRow1(4) = nRekGrp
                    dRow1(5) = nRek
                    dRow1(6) = nNarek
                    dRow1(13) = IIf(IsDBNull(RC1.Item("debet")), 0, RC1.Item("debet"))
                    dRow1(14) = IIf(IsDBNull(RC1.Item("kredit")), 0, RC1.Item("kredit"))
                    dRow1(15) = JnsSal
                    dRow1(8) = 0
                    dRow1(16) = IIf(IsDBNull(RC1.Item("jenis_sal_tbl")), "", RC1.Item("jenis_sal_tbl"))
                    DSet.Tables("dtrugilaba").Rows.Add(dRow1)
                End If

            End While
            ' The last reader is closed; all five result sets are now folded into dtrugilaba.
            RC1.Close()

        Catch ex As Exception
            ' Any failure while opening, querying or merging lands here. The message is shown, the
            ' connection closed, and the method returns without building or showing a report,
            ' discarding the rows already merged.
            MessageBox.Show("Error Code " + ex.Message)
            conn.Close()
            Exit Sub
        End Try

        ' Closing here runs after the normal path; the error path closes and leaves in the Catch.
        conn.Close()

        ' Post-processing works only on the in-memory table. If the table is empty this step is
        ' skipped and the report is still shown, with no rows.
        If DSet.Tables("dtrugilaba").Rows.Count > 0 Then
            For Each dsrw As DataRow In DSet.Tables("dtrugilaba").Rows
                ' Column 7 becomes the balance on the sub-account's natural side. Example: debit
                ' 500 and credit 200 give 300 for side D and -300 for side K. A row whose side is
                ' neither D nor K, such as an empty side from an unmatched sub-account, gets no
                ' balance here.
                Select Case dsrw(15).ToString.Trim
                    Case "D"
                        dsrw(7) = dsrw(13) - dsrw(14)
                    Case "K"
                        dsrw(7) = dsrw(14) - dsrw(13)
                End Select
                ' A debit sub-account under a credit-side ledger table has its sign flipped, so
                ' the 300 from the example above becomes -300 before it enters the totals.
                If dsrw(15).ToString.Trim = "D" And dsrw(16).ToString.Trim = "K" Then
                    dsrw(7) = -(dsrw(7))
                End If
            Next

            '' Saldo
            Dim drws() As System.Data.DataRow = DSet.Tables("dtrugilaba").Select("", "jenis,kd_grp")
            ' Walks the rows sorted by bucket and group character and adds each balance to the
            ' total of its bucket. Rows whose bucket is not 1, 2 or 3 feed no total.
            For I As Integer = 0 To drws.Length - 1
                Dim dRow As DataRow = drws(I)
                Select Case dRow(0)
                    Case 1 '' laba/rugi kotor
                        ' InStr finds the group character in the formula, and subtracting 1 gives
                        ' the position of the character before it, the operator. Example: with a
                        ' formula of 4-5, group 5 gives InStr 3, iRumus 2 and operator '-', so its
                        ' balance is subtracted. Group 4 gives iRumus 0, which takes the Else
                        ' branch and adds. CompareMethod.Text makes the search ignore case.
                        Dim iRumus As Integer = InStr(StrRumusKotor, dRow(3).ToString.Trim, CompareMethod.Text) - 1
                        If iRumus > 0 Then
                            Select Case Mid(StrRumusKotor, iRumus, 1)
                                Case "", "+"
                                    LRKotor += dRow(7)
                                Case "-"
                                    LRKotor -= dRow(7)
                            End Select
                        Else
                            LRKotor += dRow(7)
                        End If

                    Case 2

                        ' Same operator lookup against the operating formula, feeding LRUsaha.
                        Dim iRumus As Integer = InStr(StrRumusUsaha, dRow(3).ToString.Trim, CompareMethod.Text) - 1
                        If iRumus > 0 Then
                            Select Case Mid(StrRumusUsaha, iRumus, 1)
                                Case "", "+"
                                    LRUsaha += dRow(7)
                                Case "-"
                                    LRUsaha -= dRow(7)
                            End Select
                        Else
                            LRUsaha += dRow(7)
                        End If

                    Case 3

                        ' Same operator lookup against the net formula, feeding LRBersih.
                        Dim iRumus As Integer = InStr(StrRumusBersih, dRow(3).ToString.Trim, CompareMethod.Text) - 1
                        If iRumus > 0 Then
                            Select Case Mid(StrRumusBersih, iRumus, 1)
                                Case "", "+"
                                    LRBersih += dRow(7)
                                Case "-"
                                    LRBersih -= dRow(7)
                            End Select
                        Else
                            LRBersih += dRow(7)
                        End If
                End Select

            Next

            ' Column 2 gets the cumulative result for each row's section. Example: LRKotor 1000,
            ' LRUsaha -300 and LRBersih 50 give 1000 on gross rows, 700 on operating rows and 750
            ' on net rows. This must run after the loop above, because every row needs the
            ' finished totals.
            For Each rws3 As DataRow In DSet.Tables("dtrugilaba").Rows
                Select Case rws3(0)
                    Case 1
                        rws3(2) = LRKotor
                    Case 2
                        rws3(2) = LRKotor + LRUsaha
                    Case 3
                        rws3(2) = LRKotor + LRUsaha + LRBersih
                End Select
            Next

        End If

        ' A new report instance is made on every run. It receives the whole dataset plus the
        ' title, period, branch caption and company texts as parameters.
        vform = New RptGLRugiLabaPrint
        ' The stamp is the user name in upper case, then the date as year, two-digit month and
        ' day, then the time as two-digit hours, minutes and seconds, separated by backslashes.
        ' Right("00" & n, 2) pads each part, so month 3 becomes 03.
        strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & CStr(Now.Year) & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

        vform.SetDataSource(DSet)
        vform.SetParameterValue("strprinted", strprinted)
        vform.SetParameterValue("strjdl", jdlform)
        vform.SetParameterValue("strjdl1", jdlform1)
        vform.SetParameterValue("strcab", vcab)
        vform.SetParameterValue("strjcom", strcnm)
        ' strjcom1 takes the branch text from the main form's toolbar combo, while strcab is the
        ' project caption built at the start.
        vform.SetParameterValue("strjcom1", FrmMain.TSCBoxBra.Text)
        CRptV.Visible = True
        ' Any previous, different report source is disposed before it is replaced, so its
        ' resources are released. The IsNot check keeps the new report from being disposed if it
        ' is already assigned.
        If CRptV.ReportSource IsNot vform AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = vform
        ' intPrint is a shared flag: 1 shows the viewer's print and export buttons, and any other
        ' value hides both.
        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If
    End Sub

End Class
