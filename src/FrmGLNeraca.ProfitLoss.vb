' Computes a single profit-or-loss figure for the period chosen in CboPeriod, for branch strgbra
' and optionally one sub-code strbrax. It first reads three formula strings and two account
' numbers from the setup tables. It then runs five aggregate queries over accounts whose table row
' has jenis_rek 'R', merging every result row into the dtrugilaba table of a fresh DSGL, keyed by
' classification, group character and six-character account prefix. Each merged row is then turned
' into a balance by its normal side and added to or subtracted from one of three subtotals, by the
' sign written before its group code in the matching formula. The function returns the sum of
' those subtotals, or 0 after showing a message if any database step fails.
Imports System.Data
Imports MySql.Data.MySqlClient
Imports VB = Microsoft.VisualBasic

Partial Public Class FrmGLNeraca
    Inherits Form

    ''' <summary>
    ''' An empty strbrax covers the whole branch; any other value limits every query to account
    ''' numbers whose 7th and 8th characters equal it. Besides the argument, the result depends on
    ''' form and shared state: the active row of CboPeriod, strgbra and the connection settings
    ''' passed to F_con.
    ''' </summary>
    Function Rugilaba(ByVal strbrax As String) As Decimal
        ' Running subtotals for classifications 1, 2 and 3. Decimal locals start at 0, so a
        ' classification with no rows contributes nothing to the total.
        Dim xBk As Decimal
        Dim xBya As Decimal
        Dim xpajak As Decimal
        Dim xtotrugi As Decimal
        Dim dsRugi As DSGL
        Dim xbln As Integer
        Dim mysql_cmd As MySqlCommand
        Dim mysql_conn As New MySqlConnection
        Dim mysql_rd As MySqlDataReader
        Dim stquery As String = ""
        xtotrugi = 0
        ' The period text supplies the month from its last two characters and the year from its
        ' first four (bound as @tahun later). For example, a text ending in "07" gives 7. This
        ' parse runs before the Try, so a non-numeric ending throws to the caller instead of
        ' reaching the message box.
        xbln = Integer.Parse(VB.Right(Me.CboPeriod.ActiveRow.Cells(1).Text.Trim, 2))
        ' The connection is only opened inside the Try, so a failure to open is reported by the
        ' Catch like any query error.
        mysql_conn = F_con(Strsvr, strusr, strpass, StrdbGL)
        dsRugi = New DSGL

        ' Formula strings. Each one is searched for the one-character group codes. A group whose
        ' code appears in a string is given that classification, and the character just before the
        ' code later decides whether it adds or subtracts.
        Dim ls1, ls2, ls3 As String
        ls1 = ""
        ls2 = ""
        ls3 = ""

        ' Account numbers taken from the branch setup. They are used only to restrict the
        ' saldo_rekening query, and they stay empty when the branch has no setup row.
        Dim rekau, rekdt As String
        rekau = ""
        rekdt = ""

        Try
            mysql_conn.Open()
            ' master_setup is read without a filter. If it holds several rows, the loop keeps the
            ' last row's formulas, and NULL columns become empty strings.
            mySQL = "select `rumus_rlkotor`,`rumus_rlusaha`,`rumus_rlpbersih`  from `master_setup` "
            mysql_cmd = New MySqlCommand(mySQL, mysql_conn)
            mysql_rd = mysql_cmd.ExecuteReader
            While mysql_rd.Read
                ls1 = IIf(IsDBNull(mysql_rd!rumus_rlkotor), "", mysql_rd!rumus_rlkotor)
                ls2 = IIf(IsDBNull(mysql_rd!rumus_rlusaha), "", mysql_rd!rumus_rlusaha)
                ls3 = IIf(IsDBNull(mysql_rd!rumus_rlpbersih), "", mysql_rd!rumus_rlpbersih)
            End While
            mysql_rd.Close()

            mySQL = "select `rek_lr_thn_berjalan`,`rek_lr_thn_ditahan` from `master_setup1` where branch=@branch "
            mysql_cmd = New MySqlCommand(mySQL, mysql_conn)
            mysql_cmd.Parameters.AddWithValue("@branch", strgbra)
            mysql_rd = mysql_cmd.ExecuteReader
            While mysql_rd.Read
                rekau = IIf(IsDBNull(mysql_rd!rek_lr_thn_berjalan), "", mysql_rd!rek_lr_thn_berjalan)
                rekdt = IIf(IsDBNull(mysql_rd!rek_lr_thn_ditahan), "", mysql_rd!rek_lr_thn_ditahan)
                ' Hyphens are stripped because both values are later compared with the whole
                ' a.norek column in the saldo_rekening query.
                If rekau <> "" Then
                    rekau = rekau.Replace("-", "")
                End If
                If rekdt <> "" Then
                    rekdt = rekdt.Replace("-", "")
                End If
            End While
            mysql_rd.Close()

            ' Each of the five sources has two query texts that differ only by the extra
            ' mid(norek,7,2)=@brax condition in the Else branch. Any change to joins, columns or
            ' grouping has to be made in both texts.
            If strbrax = "" Then
                Dim strperiod As String = "Januari  Febuari  Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember "
                'select neraca
                stquery = "select c.`code`,LEFT(b.`norek`,6) AS `norek`,sum(b.`debet`) as debet,sum(b.`kredit`) as `kredit`,c.`name` as namagrp,b1.`jenis_sal`," & _
                                               "b1.`name` as namrek,c.`jenis_sal` as `jenis_sal_tbl` from `trhjvfa` a,`trdjvfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` c,`master_rek` d " & _
                                               "where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "

                ' xbln is spliced into the text, but it is an Integer from Integer.Parse, so only
                ' digits enter the SQL. Grouping is by the six-character prefix and by the
                ' sub-account jenis_sal, so one prefix can produce more than one result row; these
                ' are merged below.
                stquery = stquery & " and a.`branch`=@branch and year(a.`trdate`)=@tahun AND month(a.`trdate`)=" & xbln & " and c.`jenis_rek`='R' and left(b.`norek`,1)=c.`code` group by LEFT(b.`norek`,6),b1.`jenis_sal` " & _
                    "order by LEFT(b.`norek`,6),b1.`jenis_sal` "
            Else
                Dim strperiod As String = "Januari  Febuari  Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember "
                'select neraca
                stquery = "select c.`code`,LEFT(b.`norek`,6) AS `norek`,sum(b.`debet`) as debet,sum(b.`kredit`) as `kredit`,c.`name` as namagrp,b1.`jenis_sal`," & _
                                               "b1.`name` as namrek,c.`jenis_sal` as `jenis_sal_tbl` from `trhjvfa` a,`trdjvfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` c,`master_rek` d " & _
                                               "where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "

                stquery = stquery & " and a.`branch`=@branch and year(a.`trdate`)=@tahun AND month(a.`trdate`)=" & xbln & " and mid(b.`norek`,7,2)=@brax and c.`jenis_rek`='R' and left(b.`norek`,1)=c.`code` group by LEFT(b.`norek`,6),b1.`jenis_sal` " & _
                    "order by LEFT(b.`norek`,6),b1.`jenis_sal` "
            End If
            ' Every query is bound the same way. @brax is supplied even when the chosen text has
            ' no such placeholder. CommandTimeout is in seconds.
            mysql_cmd = New MySqlCommand(stquery, mysql_conn)
            mysql_cmd.Parameters.AddWithValue("@branch", strgbra)
            mysql_cmd.Parameters.AddWithValue("@tahun", VB.Left(Me.CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            mysql_cmd.Parameters.AddWithValue("@brax", strbrax)
            mysql_cmd.CommandTimeout = 10000
            mysql_rd = mysql_cmd.ExecuteReader
            ' Declared once before the first loop and never reset per row. A row whose group
            ' matches no formula therefore takes the label of the most recently matched row, which
            ' can come from an earlier query.
            Dim nmrugilaba As String = ""
            While mysql_rd.Read
                Dim pencari As Boolean = False
                Dim xnorek, xnamrek, xnamgrp, jnsal, kdtrd As String
                xnorek = IIf(IsDBNull(mysql_rd!norek), "", mysql_rd!norek)
                xnamrek = IIf(IsDBNull(mysql_rd!namrek), "", mysql_rd!namrek)
                xnamgrp = IIf(IsDBNull(mysql_rd!namagrp), "", mysql_rd!namagrp)
                jnsal = IIf(IsDBNull(mysql_rd!jenis_sal), "", mysql_rd!jenis_sal)
                ' kdtrd starts as the group code, the first character of the prefix. The three
                ' checks below replace it with "1", "2" or "3" when the code occurs in ls1, ls2 or
                ' ls3. The checks do not stop after a match, and each one tests kdtrd as the
                ' previous check left it.
                kdtrd = VB.Left(xnorek, 1)
                If ls1.Contains(kdtrd.Trim) Then
                    kdtrd = 1
                    nmrugilaba = "LABA/RUGI KOTOR"
                End If
                If ls2.Contains(kdtrd.Trim) Then
                    kdtrd = 2
                    nmrugilaba = "TOTAL BIAYA USAHA"
                End If
                If ls3.Contains(kdtrd.Trim) Then
                    kdtrd = 3
                    nmrugilaba = "LABA/RUGI BERSIH SEBELUM PAJAK"
                End If
                ' Looks for an existing row with the same classification, group code and prefix.
                ' Exit For means only the first match receives the amounts. Example: debits of 100
                ' and then 40 for the same key leave column 13 at 140.
                For Each row As DataRow In dsRugi.Tables("dtrugilaba").Select("jenis=" & kdtrd & " and kd_grp='" & VB.Left(xnorek, 1) & "' and norek='" & xnorek & "'", "jenis,kd_grp,norek")
                    row(13) += IIf(IsDBNull(mysql_rd!debet), 0, mysql_rd!debet)
                    row(14) += IIf(IsDBNull(mysql_rd!kredit), 0, mysql_rd!kredit)
                    pencari = True
                    Exit For
                Next
                ' A new row stores the classification in column 0, the label in 1, the group code
                ' in 3, the group name in 4, the prefix in 5, the account name in 6, debit and
                ' credit in 13 and 14, zero in 8, and the sub-account and table jenis_sal in 15
                ' and 16. Because it is set only here, jenis_sal comes from the first result row
                ' for a key.
                If pencari = False Then
                    Dim row As DataRow
                    row = dsRugi.Tables("dtrugilaba").NewRow
                    row(0) = kdtrd
                    row(1) = nmrugilaba
                    row(3) = VB.Left(xnorek, 1)
                    row(4) = xnamgrp
                    row(5) = xnorek
                    row(6) = xnamrek
                    row(13) = IIf(IsDBNull(mysql_rd!debet), 0, mysql_rd!debet)
                    row(14) = IIf(IsDBNull(mysql_rd!kredit), 0, mysql_rd!kredit)
                    row(8) = 0
                    row(15) = jnsal
                    row(16) = IIf(IsDBNull(mysql_rd!jenis_sal_tbl), "", mysql_rd!jenis_sal_tbl)
                    dsRugi.Tables("dtrugilaba").Rows.Add(row)
                End If
            End While
            mysql_rd.Close()

            'ambil yg jurnal biasa
            If strbrax = "" Then
                ' Second source: detail lines of trhjbfa/trdjbfa. Only a single summed jumlah is
                ' available, split by the header's jenis_jurnal, so the posting side has to be
                ' derived from the journal type.
                stquery = "select c.`code`,LEFT(b.`norek`,6) AS `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,c.`jenis_sal` as `jenis_sal_tbl` from `trhjbfa` a,`trdjbfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` c,`master_rek` d " & _
                               "where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "
                stquery = stquery & " and a.`branch`=@branch and year(a.`trdate`)=@tahun AND month(a.`trdate`)=" & xbln & " and c.`jenis_rek`='R' and left(b.`norek`,1)=c.`code` group by LEFT(b.`norek`,6),a.`jenis_jurnal`,b1.`jenis_sal` " & _
                    "order by LEFT(b.`norek`,6),a.`jenis_jurnal`,b1.`jenis_sal` "
            Else
                stquery = "select c.`code`,LEFT(b.`norek`,6) AS `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,c.`jenis_sal` as `jenis_sal_tbl` from `trhjbfa` a,`trdjbfa` b left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` c,`master_rek` d " & _
                               "where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "
                stquery = stquery & " and a.`branch`=@branch and year(a.`trdate`)=@tahun AND month(a.`trdate`)=" & xbln & " and mid(b.`norek`,7,2)=@brax and c.`jenis_rek`='R' and left(b.`norek`,1)=c.`code` group by LEFT(b.`norek`,6),a.`jenis_jurnal`,b1.`jenis_sal` " & _
                    "order by LEFT(b.`norek`,6),a.`jenis_jurnal`,b1.`jenis_sal` "
            End If
            mysql_cmd = New MySqlCommand(stquery, mysql_conn)
            mysql_cmd.Parameters.AddWithValue("@branch", strgbra)
            mysql_cmd.Parameters.AddWithValue("@tahun", VB.Left(Me.CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            mysql_cmd.Parameters.AddWithValue("@brax", strbrax)
            mysql_cmd.CommandTimeout = 10000
            mysql_rd = mysql_cmd.ExecuteReader
            While mysql_rd.Read
                Dim pencari As Boolean = False
                Dim xnorek, xnamrek, xnamgrp, jnsal, kode_trd, kdtrd As String
                xnorek = IIf(IsDBNull(mysql_rd!norek), "", mysql_rd!norek)
                xnamrek = IIf(IsDBNull(mysql_rd!namrek), "", mysql_rd!namrek)
                xnamgrp = IIf(IsDBNull(mysql_rd!namagrp), "", mysql_rd!namagrp)
                jnsal = IIf(IsDBNull(mysql_rd!jenis_sal), "", mysql_rd!jenis_sal)
                ' The header's journal type. It chooses the amount column in the Select Case
                ' statements below.
                kode_trd = IIf(IsDBNull(mysql_rd!jenis_jurnal), "", mysql_rd!jenis_jurnal)
                kdtrd = VB.Left(xnorek, 1)
                If ls1.Contains(kdtrd.Trim) Then
                    kdtrd = 1
                    nmrugilaba = "LABA/RUGI KOTOR"
                End If
                If ls2.Contains(kdtrd.Trim) Then
                    kdtrd = 2
                    nmrugilaba = "TOTAL BIAYA USAHA"
                End If
                If ls3.Contains(kdtrd.Trim) Then
                    kdtrd = 3
                    nmrugilaba = "LABA/RUGI BERSIH SEBELUM PAJAK"
                End If
                For Each row As DataRow In dsRugi.Tables("dtrugilaba").Select("jenis=" & kdtrd & " and kd_grp='" & VB.Left(xnorek, 1) & "' and norek='" & xnorek & "'", "jenis,kd_grp,norek")
                    ' For detail lines, type "1" adds to credit (column 14) and type "2" adds to
                    ' debit (column 13). Any other type still marks the row as found but adds
                    ' nothing.
                    Select Case kode_trd
                        Case "1"
                            row(14) += IIf(IsDBNull(mysql_rd!nilai), 0, mysql_rd!nilai)
                        Case "2"
                            row(13) += IIf(IsDBNull(mysql_rd!nilai), 0, mysql_rd!nilai)
                    End Select
                    pencari = True
                    Exit For
                Next
                If pencari = False Then
                    Dim row As DataRow
                    row = dsRugi.Tables("dtrugilaba").NewRow
                    row(0) = kdtrd
                    row(1) = nmrugilaba
                    row(3) = VB.Left(xnorek, 1)
                    row(4) = xnamgrp
                    row(5) = xnorek
                    row(6) = xnamrek
                    ' A new row uses the same mapping. With any other type, neither amount column
                    ' is assigned here.
                    Select Case kode_trd
                        Case "1"
                            row(14) = IIf(IsDBNull(mysql_rd!nilai), 0, mysql_rd!nilai)
                        Case "2"
                            row(13) = IIf(IsDBNull(mysql_rd!nilai), 0, mysql_rd!nilai)
                    End Select
                    row(8) = 0
                    row(15) = jnsal
                    row(16) = IIf(IsDBNull(mysql_rd!jenis_sal_tbl), "", mysql_rd!jenis_sal_tbl)
                    dsRugi.Tables("dtrugilaba").Rows.Add(row)
                End If
            End While
            mysql_rd.Close()

            'ambil yg jurnal pembayaran
            If strbrax = "" Then
                ' Third source: the trhjbfa header itself, summing a.total per header account,
                ' with no join to the detail table. Header amounts go to the side opposite their
                ' detail lines.
                stquery = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` from `trhjbfa` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` b,`master_rek` c " & _
                               "where left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code` "
                stquery = stquery & " and a.`branch`=@branch and year(a.`trdate`)=@tahun AND month(a.`trdate`)=" & xbln & " and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` group by LEFT(a.`norek`,6),a.`jenis_jurnal`,b1.`jenis_sal` " & _
                    "order by LEFT(a.`norek`,6),a.`jenis_jurnal`,b1.`jenis_sal`"
            Else
                stquery = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` from `trhjbfa` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)), `master_tabel_rek` b,`master_rek` c " & _
                               "where left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code` "
                stquery = stquery & " and a.`branch`=@branch and year(a.`trdate`)=@tahun AND month(a.`trdate`)=" & xbln & " and mid(a.`norek`,7,2)=@brax and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` group by LEFT(a.`norek`,6),a.`jenis_jurnal`,b1.`jenis_sal` " & _
                    "order by LEFT(a.`norek`,6),a.`jenis_jurnal`,b1.`jenis_sal`"
            End If
            mysql_cmd = New MySqlCommand(stquery, mysql_conn)
            mysql_cmd.Parameters.AddWithValue("@branch", strgbra)
            mysql_cmd.Parameters.AddWithValue("@tahun", VB.Left(Me.CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            mysql_cmd.Parameters.AddWithValue("@brax", strbrax)
            mysql_cmd.CommandTimeout = 10000
            mysql_rd = mysql_cmd.ExecuteReader
            While mysql_rd.Read
                Dim pencari As Boolean = False
                Dim xnorek, xnamrek, xnamgrp, jnsal, kode_trd, kdtrd As String
                xnorek = IIf(IsDBNull(mysql_rd!norek), "", mysql_rd!norek)
                xnamrek = IIf(IsDBNull(mysql_rd!namrek), "", mysql_rd!namrek)
                xnamgrp = IIf(IsDBNull(mysql_rd!namagrp), "", mysql_rd!namagrp)
                jnsal = IIf(IsDBNull(mysql_rd!jenis_sal), "", mysql_rd!jenis_sal)
                kode_trd = IIf(IsDBNull(mysql_rd!jenis_jurnal), "", mysql_rd!jenis_jurnal)
                kdtrd = VB.Left(xnorek, 1)
                If ls1.Contains(kdtrd.Trim) Then
                    kdtrd = 1
                    nmrugilaba = "LABA/RUGI KOTOR"
                End If
                If ls2.Contains(kdtrd.Trim) Then
                    kdtrd = 2
                    nmrugilaba = "TOTAL BIAYA USAHA"
                End If
                If ls3.Contains(kdtrd.Trim) Then
                    kdtrd = 3
                    nmrugilaba = "LABA/RUGI BERSIH SEBELUM PAJAK"
                End If
                For Each row As DataRow In dsRugi.Tables("dtrugilaba").Select("jenis=" & kdtrd & " and kd_grp='" & VB.Left(xnorek, 1) & "' and norek='" & xnorek & "'", "jenis,kd_grp,norek")
                    ' Mirror of the detail mapping: type "1" goes to debit (13) and "2" to credit
                    ' (14). A journal of either type thus reaches both sides, once through its
                    ' header account and once through its detail accounts.
                    Select Case kode_trd
                        Case "1"
                            row(13) += IIf(IsDBNull(mysql_rd!nilai), 0, mysql_rd!nilai)
                        Case "2"
                            row(14) += IIf(IsDBNull(mysql_rd!nilai), 0, mysql_rd!nilai)
                    End Select
                    pencari = True
                    Exit For
                Next
                If pencari = False Then
                    Dim row As DataRow
                    row = dsRugi.Tables("dtrugilaba").NewRow
                    row(0) = kdtrd
                    row(1) = nmrugilaba
                    row(3) = VB.Left(xnorek, 1)
                    row(4) = xnamgrp
                    row(5) = xnorek
                    row(6) = xnamrek
                    Select Case kode_trd
                        Case "1"
                            row(13) += IIf(IsDBNull(mysql_rd!nilai), 0, mysql_rd!nilai)
                        Case "2"
                            row(14) += IIf(IsDBNull(mysql_rd!nilai), 0, mysql_rd!nilai)
                    End Select
                    row(8) = 0
                    row(15) = jnsal
                    row(16) = IIf(IsDBNull(mysql_rd!jenis_sal_tbl), "", mysql_rd!jenis_sal_tbl)
                    dsRugi.Tables("dtrugilaba").Rows.Add(row)
                End If
            End While
            mysql_rd.Close()

            'salfa
            If strbrax = "" Then
                ' Fourth source: trhsafa, which carries its own debit and credit columns and is
                ' filtered on its period column rather than on trdate.
                stquery = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` from `trhsafa` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` b ,`master_rek` c " & _
                    "where  left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code`  "
                stquery = stquery & " and a.`branch`=@branch and year(a.`period`)=@tahun AND month(a.`period`)=" & xbln & " and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` group by LEFT(a.`norek`,6),b1.`jenis_sal` " & _
                    "order by LEFT(a.`norek`,6),b1.`jenis_sal`"
            Else
                stquery = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` from `trhsafa` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` b,`master_rek` c " & _
                    "where  left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code`  "
                stquery = stquery & " and a.`branch`=@branch and year(a.`period`)=@tahun AND month(a.`period`)=" & xbln & " and mid(a.`norek`,7,2)=@brax and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` group by LEFT(a.`norek`,6),b1.`jenis_sal` " & _
                    "order by LEFT(a.`norek`,6),b1.`jenis_sal`"
            End If
            mysql_cmd = New MySqlCommand(stquery, mysql_conn)
            mysql_cmd.Parameters.AddWithValue("@branch", strgbra)
            mysql_cmd.Parameters.AddWithValue("@tahun", VB.Left(Me.CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            mysql_cmd.Parameters.AddWithValue("@brax", strbrax)
            mysql_cmd.CommandTimeout = 10000
            mysql_rd = mysql_cmd.ExecuteReader
            While mysql_rd.Read
                Dim pencari As Boolean = False
                Dim xnorek, xnamrek, xnamgrp, jnsal, kdtrd As String
                xnorek = IIf(IsDBNull(mysql_rd!norek), "", mysql_rd!norek)
                xnamrek = IIf(IsDBNull(mysql_rd!namrek), "", mysql_rd!namrek)
                xnamgrp = IIf(IsDBNull(mysql_rd!namagrp), "", mysql_rd!namagrp)
                jnsal = IIf(IsDBNull(mysql_rd!jenis_sal), "", mysql_rd!jenis_sal)
                kdtrd = VB.Left(xnorek, 1)
                If ls1.Contains(kdtrd.Trim) Then
                    kdtrd = 1
                    nmrugilaba = "LABA/RUGI KOTOR"
                End If
                If ls2.Contains(kdtrd.Trim) Then
                    kdtrd = 2
                    nmrugilaba = "TOTAL BIAYA USAHA"
                End If
                If ls3.Contains(kdtrd.Trim) Then
                    kdtrd = 3
                    nmrugilaba = "LABA/RUGI BERSIH SEBELUM PAJAK"
                End If
                For Each row As DataRow In dsRugi.Tables("dtrugilaba").Select("jenis=" & kdtrd & " and kd_grp='" & VB.Left(xnorek, 1) & "' and norek='" & xnorek & "'", "jenis,kd_grp,norek")
                    row(13) += IIf(IsDBNull(mysql_rd!debet), 0, mysql_rd!debet)
                    row(14) += IIf(IsDBNull(mysql_rd!kredit), 0, mysql_rd!kredit)
                    pencari = True
                    Exit For
                Next
                If pencari = False Then
                    Dim row As DataRow
                    row = dsRugi.Tables("dtrugilaba").NewRow
                    row(0) = kdtrd
                    row(1) = nmrugilaba
                    row(3) = VB.Left(xnorek, 1)
                    row(4) = xnamgrp
                    row(5) = xnorek
                    row(6) = xnamrek
                    row(13) = IIf(IsDBNull(mysql_rd!debet), 0, mysql_rd!debet)
                    row(14) = IIf(IsDBNull(mysql_rd!kredit), 0, mysql_rd!kredit)
                    row(15) = jnsal
                    row(8) = 0
                    row(16) = IIf(IsDBNull(mysql_rd!jenis_sal_tbl), "", mysql_rd!jenis_sal_tbl)
                    dsRugi.Tables("dtrugilaba").Rows.Add(row)
                End If
            End While
            mysql_rd.Close()

            'for periode
            Dim xprd As Integer = xbln
            ' Month used for saldo_rekening. A period text of exactly four characters selects
            ' month 1; any other length uses xbln.
            If Me.CboPeriod.ActiveRow.Cells(1).Text.Trim.Length = 4 Then
                xprd = 1
            End If
            'saldo_rekening
            If strbrax = "" Then
                stquery = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` from `saldo_rekening` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` b ,`master_rek` c " & _
                    "where  left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code`  "
                ' Fifth source: saldo_rekening, limited to the two setup accounts, each compared
                ' with the full a.norek and not with the six-character prefix used for grouping.
                stquery = stquery & " and a.`branch`=@branch and year(a.`period`)=@tahun AND month(a.`period`)=" & xprd & " and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` and (a.`norek`=@rekau or a.`norek`=@rekdt) group by LEFT(a.`norek`,6),b1.`jenis_sal` " & _
                    "order by LEFT(a.`norek`,6),b1.`jenis_sal`"
            Else
                stquery = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` from `saldo_rekening` a left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` b,`master_rek` c " & _
                    "where  left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code`  "
                stquery = stquery & " and a.`branch`=@branch and year(a.`period`)=@tahun AND month(a.`period`)=" & xprd & " and mid(a.`norek`,7,2)=@brax and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` and (a.`norek`=@rekau or a.`norek`=@rekdt) group by LEFT(a.`norek`,6),b1.`jenis_sal` " & _
                    "order by LEFT(a.`norek`,6),b1.`jenis_sal`"
            End If
            mysql_cmd = New MySqlCommand(stquery, mysql_conn)
            mysql_cmd.Parameters.AddWithValue("@branch", strgbra)
            mysql_cmd.Parameters.AddWithValue("@tahun", VB.Left(Me.CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            mysql_cmd.Parameters.AddWithValue("@brax", strbrax)
            mysql_cmd.Parameters.AddWithValue("@rekau", rekau)
            mysql_cmd.Parameters.AddWithValue("@rekdt", rekdt)
            mysql_cmd.CommandTimeout = 10000
            mysql_rd = mysql_cmd.ExecuteReader
            ' Merged with the same key and rules as the debit/credit sources above, so these
            ' balances add onto any row already built from journal data for the same prefix.
            While mysql_rd.Read
                Dim pencari As Boolean = False
                Dim xnorek, xnamrek, xnamgrp, jnsal, kdtrd As String
                xnorek = IIf(IsDBNull(mysql_rd!norek), "", mysql_rd!norek)
                xnamrek = IIf(IsDBNull(mysql_rd!namrek), "", mysql_rd!namrek)
                xnamgrp = IIf(IsDBNull(mysql_rd!namagrp), "", mysql_rd!namagrp)
                jnsal = IIf(IsDBNull(mysql_rd!jenis_sal), "", mysql_rd!jenis_sal)
                kdtrd = VB.Left(xnorek, 1)
                If ls1.Contains(kdtrd.Trim) Then
                    kdtrd = 1
                    nmrugilaba = "LABA/RUGI KOTOR"
                End If
                If ls2.Contains(kdtrd.Trim) Then
                    kdtrd = 2
                    nmrugilaba = "TOTAL BIAYA USAHA"
                End If
                If ls3.Contains(kdtrd.Trim) Then
                    kdtrd = 3
                    nmrugilaba = "LABA/RUGI BERSIH SEBELUM PAJAK"
                End If
                For Each row As DataRow In dsRugi.Tables("dtrugilaba").Select("jenis=" & kdtrd & " and kd_grp='" & VB.Left(xnorek, 1) & "' and norek='" & xnorek & "'", "jenis,kd_grp,norek")
                    row(13) += IIf(IsDBNull(mysql_rd!debet), 0, mysql_rd!debet)
                    row(14) += IIf(IsDBNull(mysql_rd!kredit), 0, mysql_rd!kredit)
                    pencari = True
                    Exit For
                Next
                If pencari = False Then
                    Dim row As DataRow
                    row = dsRugi.Tables("dtrugilaba").NewRow
                    row(0) = kdtrd
                    row(1) = nmrugilaba
                    row(3) = VB.Left(xnorek, 1)
                    row(4) = xnamgrp
                    row(5) = xnorek
                    row(6) = xnamrek
                    row(13) = IIf(IsDBNull(mysql_rd!debet), 0, mysql_rd!debet)
                    row(14) = IIf(IsDBNull(mysql_rd!kredit), 0, mysql_rd!kredit)
                    row(15) = jnsal
                    row(8) = 0
                    row(16) = IIf(IsDBNull(mysql_rd!jenis_sal_tbl), "", mysql_rd!jenis_sal_tbl)
                    dsRugi.Tables("dtrugilaba").Rows.Add(row)
                End If
            End While
            mysql_rd.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
            mysql_conn.Close()
            Exit Function
        End Try
        ' When a query fails, the connection is closed in the Catch and 0 is returned, so no
        ' profit from partial data is added; otherwise it is closed here, as long as the Close
        ' itself does not throw.
        mysql_conn.Close()


        '=================================
        If dsRugi.Tables("dtrugilaba").Rows.Count > 0 Then
            ' Runs only after all five sources are merged. Column 7 becomes the row's balance on
            ' its normal side: jenis_sal D gives debit minus credit, K gives credit minus debit.
            ' Example: debit 500 and credit 200 give 300 for D and −300 for K. Any other value,
            ' including the empty one from a missing sub-account, leaves column 7 as it was.
            For Each row As DataRow In dsRugi.Tables("dtrugilaba").Rows
                Select Case row(15).ToString.Trim
                    Case "D"
                        row(7) = row(13) - row(14)
                    Case "K"
                        row(7) = row(14) - row(13)
                End Select
                ' Only the D-with-K-table combination is flipped, turning 300 into −300. A K
                ' sub-account under a D table keeps its sign.
                If row(15).ToString.Trim = "D" And row(16).ToString.Trim = "K" Then
                    row(7) = -(row(7))
                End If
            Next

            Dim datatbl As DataRow
            ' Rows are visited sorted by classification and group. The subtotals use only addition
            ' and subtraction, so the order does not change the result.
            For Each datatbl In dsRugi.Tables("dtrugilaba").Select("", "jenis,kd_grp")
                ' Classifications 1, 2 and 3 feed xBk, xBya and xpajak; a row with any other value
                ' in column 0 reaches none of them.
                Select Case datatbl(0)
                    Case 1
                        ' InStr is 1-based and finds only the first occurrence,
                        ' case-insensitively, so findstr points one character before the group
                        ' code. Example with ls1 = "4-5": code 5 is at 3, Mid reads position 2,
                        ' "-", and the balance is subtracted. Code 4 is at 1, which gives findstr
                        ' 0, so it is added in the Else branch. A code absent from the string
                        ' gives −1 and is added too.
                        Dim findstr As Integer = InStr(ls1, datatbl(3).ToString.Trim, vbTextCompare) - 1
                        If findstr > 0 Then
                            Dim A1 As String = Mid(ls1, findstr, 1)
                            ' A preceding character other than "+" or "-" changes nothing. With
                            ' ls1 = "45", code 5 is preceded by "4", so its balance is not counted
                            ' at all.
                            If A1 = "" OrElse A1 = "+" Then
                                xBk += datatbl(7)
                            ElseIf A1 = "-" Then
                                xBk -= datatbl(7)
                            End If
                        Else
                            xBk += datatbl(7)
                        End If
                    ' Same sign rule as classification 1, read from ls2 into xBya.
                    Case 2
                        Dim findstr As Integer = InStr(ls2, datatbl(3).ToString.Trim, vbTextCompare) - 1
                        If findstr > 0 Then
                            Dim A1 As String = Mid(ls2, findstr, 1)
                            If A1 = "" OrElse A1 = "+" Then
                                xBya += datatbl(7)
                            ElseIf A1 = "-" Then
                                xBya -= datatbl(7)
                            End If
                        Else
                            xBya += datatbl(7)
                        End If
                    ' Same sign rule, read from ls3 into xpajak.
                    Case 3
                        Dim findstr As Integer = InStr(ls3, datatbl(3).ToString.Trim, vbTextCompare) - 1
                        If findstr > 0 Then
                            Dim A1 As String = Mid(ls3, findstr, 1)
                            If A1 = "" OrElse A1 = "+" Then
                                xpajak += datatbl(7)
                            ElseIf A1 = "-" Then
                                xpajak -= datatbl(7)
                            End If
                        Else
                            xpajak += datatbl(7)
                        End If
                End Select
            Next
        End If
        ' A plain sum, so any subtraction between the classifications has to come from the signs
        ' in the formulas or from the balances themselves. Example: xBk 1000, xBya −300 and xpajak
        ' 50 give 750.
        xtotrugi = xBk + xBya + xpajak
        ' The function name is assigned only on this path. The Catch exits before it, which leaves
        ' the Decimal default of 0.
        Rugilaba = xtotrugi
    End Function


End Class
