' Computes the profit or loss of the period chosen in CboPeriode by gathering account totals from
' five ledger queries into one in-memory table and then netting them by formulas kept in setup.
' The three section formulas come from master_setup and the two profit/loss account codes from
' master_setup1, and both are read before any ledger query. The ledger queries depend on them,
' because the formulas decide each row's section and the two codes filter the last query. Each
' query folds its rows into dtrugilaba, keyed by section, group code and six-character account,
' adding debit and credit amounts. Only after the connection closes is each row's net worked out
' from its balance types and added to or subtracted from its section total with the sign taken
' from the formula.
Imports MySql.Data.MySqlClient

Partial Public Class FrmClosingGL
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the profit or loss for the period picked in CboPeriode. Income and expense accounts
    ''' (groups flagged R) from five sources are gathered into dtrugilaba, with one row per section,
    ''' group and six-character account. Each row is then signed by the formula of its section. A
    ''' database error is shown in a message box and passed on to the caller, so no total is built
    ''' from partly loaded rows.
    ''' </summary>
    Public Function Rugilaba(ByVal strbrax As String) As Decimal

        Dim cn As New MySqlConnection
        Dim dr As MySqlDataReader
        Dim strSql, strSqld, strSqlc, strSqlk As String
        Dim sqlcmd As MySqlCommand
        Dim strJenis, strKodeAkun As String
        Dim strketjenis, strketakun As String
        Dim strketaru As String
        Dim strjentype As String
        Dim strket_grp, strjensal As String
        ' Set per reader row to True once an existing table row has taken the amounts, so no
        ' duplicate row is added.
        Dim swblh As Boolean
        Dim dblLabaKotor, dblpendapatanusaha As Decimal
        Dim dblLabaSblmPajak As Decimal
        ' Account codes of the two profit/loss accounts for the branch, with hyphens removed; they
        ' are used only to filter the saldo_rekening query.
        Dim strrekla_thn_berjalan As String
        Dim strrekla_thn_ditahan As String
        Dim intblnx As Integer
        Dim intbln As Integer
        Dim cnfa As NorneMex
        ' Typed dataset whose dtrugilaba table collects one row per section, group and account
        ' across all five queries.
        Dim dsglc As DSGL

        Dim rRek As DataRow
        ' Formulas for sections 1, 2 and 3. Each is a string of one-character group codes, where a
        ' code may be preceded by "+" or "-" as read by the sign loop at the end.
        Dim strRumus1, strRumus2, strRumus3 As String

        ' Stays 0 when no ledger rows are found, because all three section totals start at zero.
        Rugilaba = 0

        ' 0.---------------------------------Laba/Rugi ditahan dan Laba/rugi berjalan
        intblnx = Integer.Parse(Microsoft.VisualBasic.Right(CboPeriode.ActiveRow.Cells(2).Text.Trim, 2))

        ' The connection comes from F_con with the global server, user, password and GL database
        ' values. It is opened inside the Try so that a failure reaches the message box.
        cnfa = New NorneMex
        cn = cnfa.F_con(Strsvr, strusr, strpass, StrdbGL)
        ' A new DSGL on each call makes dtrugilaba start empty, so amounts from an earlier call
        ' cannot leak into this total.
        dsglc = New DSGL

        ' Defaults for when a setup table has no row: empty formulas put no group into a section,
        ' and empty account codes make the last query match nothing real.
        strRumus1 = ""
        strRumus2 = ""
        strRumus3 = ""
        strrekla_thn_berjalan = ""
        strrekla_thn_ditahan = ""

        dblLabaKotor = 0
        dblpendapatanusaha = 0
        dblLabaSblmPajak = 0

        Try
            cn.Open()

            ' master_setup is read without a filter, so if it holds several rows the values of the
            ' last row read win. NULL columns become empty strings.
            strSql = "select `rumus_rlkotor`,`rumus_rlusaha`,`rumus_rlpbersih`  from `master_setup` "

            sqlcmd = New MySqlCommand(strSql, cn)
            dr = sqlcmd.ExecuteReader

            While dr.Read
                strRumus1 = IIf(IsDBNull(dr.Item("rumus_rlkotor")) = True, "", dr.Item("rumus_rlkotor"))
                strRumus2 = IIf(IsDBNull(dr.Item("rumus_rlusaha")) = True, "", dr.Item("rumus_rlusaha"))
                strRumus3 = IIf(IsDBNull(dr.Item("rumus_rlpbersih")) = True, "", dr.Item("rumus_rlpbersih"))
            End While
            dr.Close()

            ' Only the setup row of the current branch strgbra is read; if several match, the last
            ' one read wins.
            strSql = "select `rek_lr_thn_berjalan`,`rek_lr_thn_ditahan` from `master_setup1` where branch=@branch "

            sqlcmd = New MySqlCommand(strSql, cn)
            sqlcmd.Parameters.AddWithValue("@branch", strgbra)
            dr = sqlcmd.ExecuteReader

            While dr.Read
                strrekla_thn_berjalan = IIf(IsDBNull(dr.Item("rek_lr_thn_berjalan")) = True, "", dr.Item("rek_lr_thn_berjalan"))

                strrekla_thn_ditahan = IIf(IsDBNull(dr.Item("rek_lr_thn_ditahan")) = True, "", dr.Item("rek_lr_thn_ditahan"))
                If strrekla_thn_berjalan <> "" Then
                    ' Hyphens are stripped because the saldo_rekening query compares these codes
                    ' with norek directly. For example, a configured "3-10-001" becomes "310001".
                    strrekla_thn_berjalan = strrekla_thn_berjalan.Replace("-", "")
                End If
                If strrekla_thn_ditahan <> "" Then
                    strrekla_thn_ditahan = strrekla_thn_ditahan.Replace("-", "")
                End If

            End While
            dr.Close()
            ' 1.---------------------------------Fa
            strketaru = "Januari  Febuari  Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember "
            ' First source, the trdjvfa detail lines joined to their trhjvfa headers by branch and
            ' trno. The left join on master_rek_sub matches the first six norek characters against
            ' kd_tbl_rek, kd_rek and code put together. An account with no sub-account row still
            ' comes back, with a NULL name and balance type.
            strSqlc = "select c.`code`,LEFT(b.`norek`,6) AS `norek`,sum(b.`debet`) as debet,sum(b.`kredit`) as `kredit`," & _
                        "c.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,c.`jenis_sal` as `jenis_sal_tbl` from `trhjvfa` a,`trdjvfa` b " & _
                        "left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` c,`master_rek` d " & _
                        "where a.`branch`=b.`branch` and a.`trno`=b.`trno` " & _
                        "and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "

            ' The filter keeps only the branch and the year and month of trdate, and only groups
            ' whose master_tabel_rek type is R. Grouping by the six-character prefix and the
            ' sub-account balance type gives one summed debit/credit row per account.
            strSqlc += " and a.`branch`=@branch and year(a.`trdate`)=@tahun AND month(a.`trdate`)=@bulan " & _
            "and c.`jenis_rek`='R' and left(b.`norek`,1)=c.`code` " & _
            "group by LEFT(b.`norek`,6),b1.`jenis_sal` " & _
            "order by LEFT(b.`norek`,6),b1.`jenis_sal` "

            strSql = strSqlc

            sqlcmd = New MySqlCommand(strSql, cn)
            sqlcmd.Parameters.AddWithValue("@branch", strgbra)
            sqlcmd.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(CboPeriode.ActiveRow.Cells(1).Text.Trim, 4))
            ' The month is the last two characters of the third cell of the active period row,
            ' parsed before the Try. A cell ending in "07" gives 7, and a non-numeric ending
            ' throws before any message box. The year is the first four characters of the second
            ' cell.
            sqlcmd.Parameters.AddWithValue("@bulan", intblnx)
            ' The timeout is in seconds, so these grouped scans may run for a long time before
            ' failing.
            sqlcmd.CommandTimeout = 10000
            dr = sqlcmd.ExecuteReader
            strketjenis = ""
            While dr.Read
                swblh = False
                strKodeAkun = IIf(IsDBNull(dr.Item("norek")) = True, "", dr.Item("norek"))
                strketakun = IIf(IsDBNull(dr.Item("namrek")) = True, "", dr.Item("namrek"))
                strket_grp = IIf(IsDBNull(dr.Item("namagrp")) = True, "", dr.Item("namagrp"))
                strjensal = IIf(IsDBNull(dr.Item("jenis_sal")) = True, "", dr.Item("jenis_sal"))

                ' The group code is the first character of the account and is also stored as
                ' kd_grp in the new row.
                strJenis = Microsoft.VisualBasic.Left(strKodeAkun, 1)

                ' When the group code occurs anywhere in a section formula, strJenis becomes that
                ' section number (1, 2 or 3) and strketjenis that section's label. Only rows whose
                ' jenis ends up 1, 2 or 3 are counted at the end.
                If strRumus1.Contains(strJenis.Trim) = True Then
                    strJenis = 1
                    strketjenis = "LABA/RUGI KOTOR"
                End If
                If strRumus2.Contains(strJenis.Trim) = True Then
                    strJenis = 2
                    strketjenis = "TOTAL BIAYA USAHA"
                End If
                If strRumus3.Contains(strJenis.Trim) = True Then
                    strJenis = 3
                    strketjenis = "LABA/RUGI BERSIH SEBELUM PAJAK"
                End If


                Dim drrg() As DataRow
                ' Looks for an existing row with the same section, group and account. Rows are
                ' added only when this finds none, so at most one row should match, and Exit For
                ' takes the first.
                drrg = dsglc.Tables("dtrugilaba").Select("jenis=" & strJenis & " and kd_grp='" & Microsoft.VisualBasic.Left(strKodeAkun, 1) & "' and norek='" & strKodeAkun & "'", "jenis,kd_grp,norek")

                For Each rsrg As DataRow In drrg
                    ' Column 13 accumulates debits and column 14 credits. A NULL sum counts as
                    ' zero.
                    rsrg(13) += IIf(IsDBNull(dr.Item("debet")) = True, 0, dr.Item("debet"))
                    rsrg(14) += IIf(IsDBNull(dr.Item("kredit")) = True, 0, dr.Item("kredit"))
                    swblh = True
                    Exit For
                Next

                If swblh = False Then
                    ' New row layout: 0 section number, 1 section label, 3 group code, 4 group
                    ' name, 5 account, 6 account name, 13/14 debit/credit, 15 account balance
                    ' type, 16 group balance type. Column 7 is filled later by the netting loop.
                    rRek = dsglc.Tables("dtrugilaba").NewRow
                    rRek(0) = strJenis
                    rRek(1) = strketjenis
                    rRek(3) = Microsoft.VisualBasic.Left(strKodeAkun, 1)
                    rRek(4) = strket_grp
                    rRek(5) = strKodeAkun
                    rRek(6) = strketakun
                    rRek(13) = IIf(IsDBNull(dr.Item("debet")) = True, 0, dr.Item("debet"))
                    rRek(14) = IIf(IsDBNull(dr.Item("kredit")) = True, 0, dr.Item("kredit"))
                    rRek(8) = 0
                    rRek(15) = strjensal
                    ' The group-level balance type is kept next to the account-level one in column
                    ' 15, so the netting loop can flip accounts whose side differs from their
                    ' group.
                    rRek(16) = IIf(IsDBNull(dr.Item("jenis_sal_tbl")) = True, "", dr.Item("jenis_sal_tbl"))

                    dsglc.Tables("dtrugilaba").Rows.Add(rRek)

                End If

            End While
            dr.Close()

            ' 2.---------------------------------JBKFA Pendapatan-Kredit
            strSqlc = "select c.`code`,LEFT(b.`norek`,6) AS `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,c.`jenis_sal` as `jenis_sal_tbl` from `trhjbfa` a,`trdjbfa` b " & _
                     "left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` c,`master_rek` d " & _
                     "where a.`branch`=b.`branch` and a.`trno`=b.`trno` " & _
                     "and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`code` "
            ' jenis_jurnal is part of the grouping, so each journal type for an account arrives as
            ' its own row and can go to its own side.
            strSqlc += " and a.`branch`=@branch and year(a.`trdate`)=@tahun AND month(a.`trdate`)=@bulan " & _
            "and c.`jenis_rek`='R' and left(b.`norek`,1)=c.`code` " & _
               "group by LEFT(b.`norek`,6),a.`jenis_jurnal`,b1.`jenis_sal` " & _
               "order by LEFT(b.`norek`,6),a.`jenis_jurnal`,b1.`jenis_sal` "

            strSql = strSqlc

            sqlcmd = New MySqlCommand(strSql, cn)
            sqlcmd.Parameters.AddWithValue("@branch", strgbra)
            sqlcmd.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(CboPeriode.ActiveRow.Cells(1).Text.Trim, 4))
            sqlcmd.Parameters.AddWithValue("@bulan", intblnx)
            sqlcmd.CommandTimeout = 10000
            dr = sqlcmd.ExecuteReader
            While dr.Read
                swblh = False
                strKodeAkun = IIf(IsDBNull(dr.Item("norek")) = True, "", dr.Item("norek"))
                strketakun = IIf(IsDBNull(dr.Item("namrek")) = True, "", dr.Item("namrek"))
                strket_grp = IIf(IsDBNull(dr.Item("namagrp")) = True, "", dr.Item("namagrp"))
                strjensal = IIf(IsDBNull(dr.Item("jenis_sal")) = True, "", dr.Item("jenis_sal"))

                strjentype = IIf(IsDBNull(dr.Item("jenis_jurnal")) = True, "", dr.Item("jenis_jurnal"))

                strJenis = Microsoft.VisualBasic.Left(strKodeAkun, 1)

                If strRumus1.Contains(strJenis.Trim) = True Then
                    strJenis = 1
                    strketjenis = "LABA/RUGI KOTOR"
                End If
                If strRumus2.Contains(strJenis.Trim) = True Then
                    strJenis = 2
                    strketjenis = "TOTAL BIAYA USAHA"
                End If
                If strRumus3.Contains(strJenis.Trim) = True Then
                    strJenis = 3
                    strketjenis = "LABA/RUGI BERSIH SEBELUM PAJAK"
                End If
                Dim drrg() As DataRow
                drrg = dsglc.Tables("dtrugilaba").Select("jenis=" & strJenis & " and kd_grp='" & Microsoft.VisualBasic.Left(strKodeAkun, 1) & "' and norek='" & strKodeAkun & "'", "jenis,kd_grp,norek")

                For Each rsrg As DataRow In drrg
                    ' Journal type "1" posts the detail amount as a credit and type "2" as a
                    ' debit. Any other type adds nothing, but the row still counts as found.
                    Select Case strjentype
                        Case "1"
                            rsrg(14) += IIf(IsDBNull(dr.Item("nilai")) = True, 0, dr.Item("nilai"))
                        Case "2"
                            rsrg(13) += IIf(IsDBNull(dr.Item("nilai")) = True, 0, dr.Item("nilai"))
                    End Select
                    swblh = True
                    Exit For
                Next

                If swblh = False Then
                    rRek = dsglc.Tables("dtrugilaba").NewRow
                    rRek(0) = strJenis
                    rRek(1) = strketjenis
                    rRek(3) = Microsoft.VisualBasic.Left(strKodeAkun, 1)
                    rRek(4) = strket_grp
                    rRek(5) = strKodeAkun
                    rRek(6) = strketakun
                    ' The same side rule applies when the account's row is created here.
                    Select Case strjentype
                        Case "1"
                            rRek(14) = IIf(IsDBNull(dr.Item("nilai")) = True, 0, dr.Item("nilai"))
                        Case "2"
                            rRek(13) = IIf(IsDBNull(dr.Item("nilai")) = True, 0, dr.Item("nilai"))
                    End Select
                    rRek(8) = 0
                    rRek(15) = strjensal
                    rRek(16) = IIf(IsDBNull(dr.Item("jenis_sal_tbl")) = True, "", dr.Item("jenis_sal_tbl"))

                    dsglc.Tables("dtrugilaba").Rows.Add(rRek)

                End If

            End While
            dr.Close()


            ' Third source, the header totals of the same journals, posted to the account on the
            ' header with the sides reversed from the detail lines. For a type "1" journal of 100,
            ' the details credit their accounts 100 and the header account is debited 100.
            strSqlk = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` from `trhjbfa` a " & _
                       "left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` b,`master_rek` c where left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code` "

            ' The filters match the detail query, so headers and details of the same branch and
            ' month are taken together.
            strSqlk += " and a.`branch`=@branch and year(a.`trdate`)=@tahun AND month(a.`trdate`)=@bulan " & _
            "and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` " & _
            "group by LEFT(a.`norek`,6),a.`jenis_jurnal`,b1.`jenis_sal` " & _
            "order by LEFT(a.`norek`,6),a.`jenis_jurnal`,b1.`jenis_sal`"
            strSql = strSqlk

            sqlcmd = New MySqlCommand(strSql, cn)
            sqlcmd.Parameters.AddWithValue("@branch", strgbra)
            sqlcmd.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(CboPeriode.ActiveRow.Cells(1).Text.Trim, 4))
            sqlcmd.Parameters.AddWithValue("@bulan", intblnx)
            sqlcmd.CommandTimeout = 10000

            dr = sqlcmd.ExecuteReader
            While dr.Read
                swblh = False
                strKodeAkun = IIf(IsDBNull(dr.Item("norek")) = True, "", dr.Item("norek"))
                strketakun = IIf(IsDBNull(dr.Item("namrek")) = True, "", dr.Item("namrek"))
                strket_grp = IIf(IsDBNull(dr.Item("namagrp")) = True, "", dr.Item("namagrp"))
                strjensal = IIf(IsDBNull(dr.Item("jenis_sal")) = True, "", dr.Item("jenis_sal"))

                strjentype = IIf(IsDBNull(dr.Item("jenis_jurnal")) = True, "", dr.Item("jenis_jurnal"))

                strJenis = Microsoft.VisualBasic.Left(strKodeAkun, 1)

                If strRumus1.Contains(strJenis.Trim) = True Then
                    strJenis = 1
                    strketjenis = "LABA/RUGI KOTOR"
                End If
                If strRumus2.Contains(strJenis.Trim) = True Then
                    strJenis = 2
                    strketjenis = "TOTAL BIAYA USAHA"
                End If
                If strRumus3.Contains(strJenis.Trim) = True Then
                    strJenis = 3
                    strketjenis = "LABA/RUGI BERSIH SEBELUM PAJAK"
                End If
                Dim drrg() As DataRow
                drrg = dsglc.Tables("dtrugilaba").Select("jenis=" & strJenis & " and kd_grp='" & Microsoft.VisualBasic.Left(strKodeAkun, 1) & "' and norek='" & strKodeAkun & "'", "jenis,kd_grp,norek")

                For Each rsrg As DataRow In drrg
                    ' Type "1" adds the total to debit and type "2" to credit, mirroring the
                    ' detail lines.
                    Select Case strjentype
                        Case "1"
                            rsrg(13) += IIf(IsDBNull(dr.Item("nilai")) = True, 0, dr.Item("nilai"))
                        Case "2"
                            rsrg(14) += IIf(IsDBNull(dr.Item("nilai")) = True, 0, dr.Item("nilai"))
                    End Select
                    swblh = True
                    Exit For
                Next

                If swblh = False Then
                    rRek = dsglc.Tables("dtrugilaba").NewRow
                    rRek(0) = strJenis
                    rRek(1) = strketjenis
                    rRek(3) = Microsoft.VisualBasic.Left(strKodeAkun, 1)
                    rRek(4) = strket_grp
                    rRek(5) = strKodeAkun
                    rRek(6) = strketakun
                    Select Case strjentype
                        Case "1"
                            rRek(13) += IIf(IsDBNull(dr.Item("nilai")) = True, 0, dr.Item("nilai"))
                        Case "2"
                            rRek(14) += IIf(IsDBNull(dr.Item("nilai")) = True, 0, dr.Item("nilai"))
                    End Select
                    rRek(8) = 0
                    rRek(15) = strjensal
                    rRek(16) = IIf(IsDBNull(dr.Item("jenis_sal_tbl")) = True, "", dr.Item("jenis_sal_tbl"))

                    dsglc.Tables("dtrugilaba").Rows.Add(rRek)

                End If

            End While
            dr.Close()

            'Saldo_rekening
            strSqld = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` from `trhsafa` a " & _
                       "left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` b ,`master_rek` c " & _
                        "where  left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code`  "

            ' Fourth source, the trhsafa balances whose period column falls in the chosen year and
            ' month, with debit and credit summed per account.
            strSqld += " and a.`branch`=@branch and year(a.`period`)=@tahun AND month(a.`period`)=@bulan " & _
            "and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` " & _
            "group by LEFT(a.`norek`,6),b1.`jenis_sal` " & _
            "order by LEFT(a.`norek`,6),b1.`jenis_sal`"

            strSql = strSqld

            sqlcmd = New MySqlCommand(strSql, cn)
            sqlcmd.Parameters.AddWithValue("@branch", strgbra)
            sqlcmd.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(CboPeriode.ActiveRow.Cells(1).Text.Trim, 4))
            sqlcmd.Parameters.AddWithValue("@bulan", intblnx)
            sqlcmd.CommandTimeout = 10000

            dr = sqlcmd.ExecuteReader
            While dr.Read
                swblh = False

                strKodeAkun = IIf(IsDBNull(dr.Item("norek")) = True, "", dr.Item("norek"))
                strketakun = IIf(IsDBNull(dr.Item("namrek")) = True, "", dr.Item("namrek"))
                strket_grp = IIf(IsDBNull(dr.Item("namagrp")) = True, "", dr.Item("namagrp"))
                strjensal = IIf(IsDBNull(dr.Item("jenis_sal")) = True, "", dr.Item("jenis_sal"))

                strJenis = Microsoft.VisualBasic.Left(strKodeAkun, 1)

                If strRumus1.Contains(strJenis.Trim) = True Then
                    strJenis = 1
                    strketjenis = "LABA/RUGI KOTOR"
                End If
                If strRumus2.Contains(strJenis.Trim) = True Then
                    strJenis = 2
                    strketjenis = "TOTAL BIAYA USAHA"
                End If
                If strRumus3.Contains(strJenis.Trim) = True Then
                    strJenis = 3
                    strketjenis = "LABA/RUGI BERSIH SEBELUM PAJAK"
                End If

                Dim drrg() As DataRow
                drrg = dsglc.Tables("dtrugilaba").Select("jenis=" & strJenis & " and kd_grp='" & Microsoft.VisualBasic.Left(strKodeAkun, 1) & "' and norek='" & strKodeAkun & "'", "jenis,kd_grp,norek")

                For Each rsrg As DataRow In drrg
                    ' These amounts fold into the same rows as the journal movements, so an
                    ' account's balance and movements end up in one debit/credit pair.
                    rsrg(13) += IIf(IsDBNull(dr.Item("debet")) = True, 0, dr.Item("debet"))
                    rsrg(14) += IIf(IsDBNull(dr.Item("kredit")) = True, 0, dr.Item("kredit"))
                    swblh = True
                    Exit For
                Next

                If swblh = False Then
                    rRek = dsglc.Tables("dtrugilaba").NewRow
                    rRek(0) = strJenis
                    rRek(1) = strketjenis
                    rRek(3) = Microsoft.VisualBasic.Left(strKodeAkun, 1)
                    rRek(4) = strket_grp
                    rRek(5) = strKodeAkun
                    rRek(6) = strketakun
                    rRek(13) = IIf(IsDBNull(dr.Item("debet")) = True, 0, dr.Item("debet"))
                    rRek(14) = IIf(IsDBNull(dr.Item("kredit")) = True, 0, dr.Item("kredit"))
                    rRek(15) = strjensal
                    rRek(8) = 0
                    rRek(16) = IIf(IsDBNull(dr.Item("jenis_sal_tbl")) = True, "", dr.Item("jenis_sal_tbl"))

                    dsglc.Tables("dtrugilaba").Rows.Add(rRek)

                End If

            End While
            dr.Close()

            intbln = intblnx
            If CboPeriode.ActiveRow.Cells(1).Text.Trim.Length = 4 Then intbln = 1


            'Jika LR ada di saldo_rekening
            strSqld = "select b.`code`,LEFT(a.`norek`,6) AS `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`name` as namagrp,b1.`jenis_sal`,b1.`name` as namrek,b.`jenis_sal` as `jenis_sal_tbl` from `saldo_rekening` a " & _
                       "left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)),`master_tabel_rek` b ,`master_rek` c " & _
                        "where  left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`code`  "

            ' Fifth source, saldo_rekening rows for this period whose full norek equals one of the
            ' two configured profit/loss accounts. The whole account number is compared here, not
            ' the six-character prefix.
            strSqld += " and a.`branch`=@branch and year(a.`period`)=@tahun AND month(a.`period`)=@bulan " & _
            "and b.`jenis_rek`='R' and left(a.`norek`,1)=b.`code` and (a.`norek`=@rek1 or a.`norek`=@rek2) " & _
            "group by LEFT(a.`norek`,6),b1.`jenis_sal` " & _
            "order by LEFT(a.`norek`,6),b1.`jenis_sal`"

            strSql = strSqld

            sqlcmd = New MySqlCommand(strSql, cn)
            sqlcmd.Parameters.AddWithValue("@branch", strgbra)
            sqlcmd.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(CboPeriode.ActiveRow.Cells(1).Text.Trim, 4))
            sqlcmd.Parameters.AddWithValue("@bulan", intblnx)
            ' These are the hyphen-stripped codes read from master_setup1 for this branch.
            sqlcmd.Parameters.AddWithValue("@rek1", strrekla_thn_berjalan)
            sqlcmd.Parameters.AddWithValue("@rek2", strrekla_thn_ditahan)
            sqlcmd.CommandTimeout = 10000

            dr = sqlcmd.ExecuteReader
            While dr.Read
                swblh = False

                strKodeAkun = IIf(IsDBNull(dr.Item("norek")) = True, "", dr.Item("norek"))
                strketakun = IIf(IsDBNull(dr.Item("namrek")) = True, "", dr.Item("namrek"))
                strket_grp = IIf(IsDBNull(dr.Item("namagrp")) = True, "", dr.Item("namagrp"))
                strjensal = IIf(IsDBNull(dr.Item("jenis_sal")) = True, "", dr.Item("jenis_sal"))

                strJenis = Microsoft.VisualBasic.Left(strKodeAkun, 1)

                If strRumus1.Contains(strJenis.Trim) = True Then
                    strJenis = 1
                    strketjenis = "LABA/RUGI KOTOR"
                End If
                If strRumus2.Contains(strJenis.Trim) = True Then
                    strJenis = 2
                    strketjenis = "TOTAL BIAYA USAHA"
                End If
                If strRumus3.Contains(strJenis.Trim) = True Then
                    strJenis = 3
                    strketjenis = "LABA/RUGI BERSIH SEBELUM PAJAK"
                End If

                Dim drrg() As DataRow
                drrg = dsglc.Tables("dtrugilaba").Select("jenis=" & strJenis & " and kd_grp='" & Microsoft.VisualBasic.Left(strKodeAkun, 1) & "' and norek='" & strKodeAkun & "'", "jenis,kd_grp,norek")

                For Each rsrg As DataRow In drrg
                    ' Amounts for the two profit/loss accounts add to any row the earlier sources
                    ' created for the same section, group and account.
                    rsrg(13) += IIf(IsDBNull(dr.Item("debet")) = True, 0, dr.Item("debet"))
                    rsrg(14) += IIf(IsDBNull(dr.Item("kredit")) = True, 0, dr.Item("kredit"))
                    swblh = True
                    Exit For
                Next

                If swblh = False Then
                    rRek = dsglc.Tables("dtrugilaba").NewRow
                    rRek(0) = strJenis
                    rRek(1) = strketjenis
                    rRek(3) = Microsoft.VisualBasic.Left(strKodeAkun, 1)
                    rRek(4) = strket_grp
                    rRek(5) = strKodeAkun
                    rRek(6) = strketakun
                    rRek(13) = IIf(IsDBNull(dr.Item("debet")) = True, 0, dr.Item("debet"))
                    rRek(14) = IIf(IsDBNull(dr.Item("kredit")) = True, 0, dr.Item("kredit"))
                    rRek(15) = strjensal
                    rRek(8) = 0
                    rRek(16) = IIf(IsDBNull(dr.Item("jenis_sal_tbl")) = True, "", dr.Item("jenis_sal_tbl"))

                    dsglc.Tables("dtrugilaba").Rows.Add(rRek)

                End If

            End While
            dr.Close()
        Catch ex As Exception
            ' The error text is shown and the connection closed before Throw re-raises the same
            ' exception, so the caller gets no partial total.
            MessageBox.Show("Error Code " & ex.Message)
            cn.Close()
            Throw
        End Try
        ' The connection closes on success; everything below works only on the rows already in
        ' memory.
        cn.Close()

        ' With no rows collected, all three section totals stay zero and the function returns 0.
        If dsglc.Tables("dtrugilaba").Rows.Count > 0 Then
            Dim digitrk As Integer
            Dim strjenstipe As String
            Dim strjtanda As String
            For Each rRek In dsglc.Tables("dtrugilaba").Rows
                ' Column 7 gets the net by account type: "D" is debit minus credit, "K" credit
                ' minus debit. Any other value, including the empty type of an account without a
                ' sub-account row, leaves column 7 unset.
                strjenstipe = rRek(15).ToString.Trim
                Select Case strjenstipe
                    Case "D"
                        rRek(7) = rRek(13) - rRek(14)
                    Case "K"
                        rRek(7) = rRek(14) - rRek(13)
                End Select


                ' An account typed "D" inside a group typed "K" has its net negated. Debit 500 and
                ' credit 200 give 300, which becomes -300 and so offsets the group's credit
                ' balances.
                If rRek(15).ToString.Trim = "D" And rRek(16).ToString.Trim = "K" Then
                    rRek(7) = -rRek(7)
                End If

            Next

            Dim drrgx() As DataRow
            ' The rows are sorted by section and group code; the sums do not depend on this order.
            drrgx = dsglc.Tables("dtrugilaba").Select("", "jenis,kd_grp")

            For Each rsrgx As DataRow In drrgx
                ' Rows whose section number is not 1, 2 or 3 are not added to any total.
                Select Case rsrgx(0)
                    Case 1
                        ' InStr is 1-based, so digitrk is the position of the character before the
                        ' group code. With strRumus1 "4-5", group "5" is found at 3, digitrk is 2
                        ' and Mid gives "-", so the group is subtracted. Group "4" is found at 1,
                        ' so digitrk is 0 and it is added.
                        digitrk = InStr(strRumus1, rsrgx(3).ToString.Trim, CompareMethod.Text) - 1
                        If digitrk > 0 Then
                            strjtanda = Mid(strRumus1, digitrk, 1)
                            Select Case strjtanda
                                ' A preceding "+" adds the row and "-" subtracts it. Any other
                                ' preceding character, such as another code or a space, leaves the
                                ' row out of the total.
                                Case "", "+"
                                    dblLabaKotor += rsrgx(7)
                                Case "-"
                                    dblLabaKotor -= rsrgx(7)
                            End Select
                        Else
                            ' A group code at the start of the formula, or not found in it (InStr
                            ' 0, digitrk -1), is added.
                            dblLabaKotor += rsrgx(7)
                        End If
                    Case 2
                        ' Section 2 follows the same sign rule against strRumus2.
                        digitrk = InStr(strRumus2, rsrgx(3).ToString.Trim, CompareMethod.Text) - 1
                        If digitrk > 0 Then
                            strjtanda = Mid(strRumus2, digitrk, 1)
                            Select Case strjtanda
                                Case "", "+"
                                    dblpendapatanusaha += rsrgx(7)
                                Case "-"
                                    dblpendapatanusaha -= rsrgx(7)
                            End Select
                        Else
                            dblpendapatanusaha += rsrgx(7)
                        End If
                    Case 3
                        ' Section 3 follows the same sign rule against strRumus3.
                        digitrk = InStr(strRumus3, rsrgx(3).ToString.Trim, CompareMethod.Text) - 1
                        If digitrk > 0 Then
                            strjtanda = Mid(strRumus3, digitrk, 1)
                            Select Case strjtanda
                                Case "", "+"
                                    dblLabaSblmPajak += rsrgx(7)
                                Case "-"
                                    dblLabaSblmPajak -= rsrgx(7)
                            End Select
                        Else
                            dblLabaSblmPajak += rsrgx(7)
                        End If
                End Select

            Next

        End If

        ' The three section totals are simply added. The formula signs alone decide how income and
        ' expense groups offset each other.
        Rugilaba = (dblLabaKotor + dblpendapatanusaha + dblLabaSblmPajak)

    End Function
End Class
