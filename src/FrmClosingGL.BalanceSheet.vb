' Builds the balance-sheet rows for one branch and one month of the period close, reading debit
' and credit totals from five journal and balance tables into the dtneracat table of a new DSGL
' dataset. Each source query keeps only account groups whose master_tabel_rek type is 'N'. Each
' query is folded into one row per six-character account prefix, so a later source adds onto rows
' that an earlier one created. After all sources are read, each row's balance and side code are
' worked out from its debit, credit and side columns. The period result from Rugilaba is then
' posted onto the account held in Strlrthnberjalan.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports System.Runtime.InteropServices.Marshal
Imports System.Text.RegularExpressions
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Shared
Imports Infragistics.Win.Misc
Imports System.Math
Imports LumenWorks.Framework.IO.Csv
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class FrmClosingGL
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes the year from the first four characters of the period combo's cell 1 and the month
    ''' from its cell 2, then runs every step on one connection that is opened twice.
    ''' </summary>
    Sub Neraca()
        ' The wait cursor is reset at the end, or in the Rugilaba catch before its early exit.
        Me.Cursor = Cursors.WaitCursor

        Dim getdata As Boolean
        Dim totsal As Decimal
        Dim totD, totK As Decimal

        Dim ds As DSGL
        Dim clsemc As New NorneMex
        Dim iperiod As Integer
        Dim cmd As MySqlCommand
        Dim conn As New MySqlConnection
        Dim dr As MySqlDataReader
        Dim strsql As String = ""

        conn = clsemc.F_con(Strsvr, strusr, strpass, StrdbGL)

        iperiod = CboPeriode.ActiveRow.Cells(2).Value

        ds = New DSGL

        getdata = False
        ' Layout of the dtneracat columns as filled here: 0 full account, 1 first character, 2
        ' group name, 3 first three characters, 4 level-two name, 5 six-character prefix, 6
        ' account name, 7 balance, 8 debit, 9 credit, 10 group side, 11 side code, 12 equity flag,
        ' 13 account side.
        Dim drestup As DataRow
        Dim drpemb As DataRow
        Dim drpendst As DataRow
        Dim drH51 As DataRow
        Dim lvl3 As String
        Dim norek As String
        Dim jenis_periode As String
        Dim jenis_resume As String

        Dim drN1 As DataRow
        Dim drN2 As DataRow
        Dim drN3 As DataRow
        Dim drN4 As DataRow
        Dim drN5 As DataRow
        Dim drN6 As DataRow


        Try
            conn.Open()
            ' Journal headers trhjvfa are matched to detail lines trdjvfa on branch and trno. The
            ' account is split into character 1, characters 2–3 and characters 4–6 to join the
            ' group and sub-account tables. master_rek is left joined, so a missing level-two name
            ' gives an empty string. Accounts with no master_rek_sub or master_tabel_rek match are
            ' dropped.
            strsql = "select b.`norek`,sum(b.`debet`) as debet,sum(b.`kredit`) as `kredit`,c.`name` as lvl1nm,b1.`name` as lvl2nm,d.`jenis_sal`,d.`name` as namrek,c.`jenis_sal` as `jenis_sal1` from `trhjvfa` a,`trdjvfa` b left join `master_rek` b1 on (left(b.`norek`,1)=b1.`kd_tbl_rek` and MID(b.`norek`,2,2)=b1.`code`),`master_tabel_rek` c,`master_rek_sub` d "
            strsql = strsql & " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`kd_rek` and MID(b.`norek`,4,3)=d.`code`"
            ' The month is put into the SQL as an integer. The year goes in as a parameter and is
            ' compared with YEAR(trdate).
            strsql = strsql & " and a.`branch`=@branch and year(a.`trdate`)=@tahun AND month(a.`trdate`)=" & iperiod & " and c.`jenis_rek`='N' and left(b.`norek`,1)=c.`code` "
            strsql = strsql & " group by b.`norek` order by b.`norek`"
            cmd = New MySqlCommand(strsql, conn)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@tahun", Strings.Left(CboPeriode.ActiveRow.Cells(1).Text.Trim, 4))
            ' CommandTimeout is in seconds, so each query may run for a long time before it fails.
            cmd.CommandTimeout = 10000
            dr = cmd.ExecuteReader()
            totD = 0
            totK = 0
            While (dr.Read())
                getdata = False
                norek = IIf(IsDBNull(dr.Item("norek")) = True, "", dr.Item("norek"))
                jenis_resume = IIf(IsDBNull(dr.Item("jenis_sal1")) = True, "", dr.Item("jenis_sal1"))
                ' Looks for the row whose lvl3 equals this account's first six characters.
                ' Example: accounts "1010011" and "1010012" share "101001", so the second adds its
                ' debit and credit to the row the first created, and column 0 keeps "1010011".
                For Each drN1 In ds.Tables("dtneracat").Select("lvl3='" & Strings.Left(norek, 6) & "'", "lvl3")
                    drN1.Item(8) += IIf(IsDBNull(dr.Item("debet")) = True, 0, dr.Item("debet"))
                    drN1.Item(9) += IIf(IsDBNull(dr.Item("kredit")) = True, 0, dr.Item("kredit"))
                    getdata = True
                    Exit For
                Next
                ' No row exists for this prefix yet, so a new one starts with this account's
                ' totals and names. Column 7 stays empty until the balance step.
                If getdata = False Then
                    drN1 = ds.Tables("dtneracat").NewRow
                    drN1(0) = norek
                    drN1(1) = Strings.Left(norek, 1)
                    drN1(2) = IIf(IsDBNull(dr.Item("lvl1nm")) = True, "", dr.Item("lvl1nm"))
                    drN1(3) = Strings.Left(norek, 3)
                    drN1(4) = IIf(IsDBNull(dr.Item("lvl2nm")) = True, "", dr.Item("lvl2nm"))
                    drN1(5) = Strings.Left(norek, 6)
                    drN1(6) = IIf(IsDBNull(dr.Item("namrek")) = True, "", dr.Item("namrek"))
                    drN1(8) = IIf(IsDBNull(dr.Item("debet")) = True, 0, dr.Item("debet"))
                    drN1(9) = IIf(IsDBNull(dr.Item("kredit")) = True, 0, dr.Item("kredit"))
                    drN1(10) = jenis_resume
                    drN1(13) = IIf(IsDBNull(dr.Item("jenis_sal")) = True, "", dr.Item("jenis_sal"))
                    ' The equity flag is set only when the first character equals strkodeequitas.
                    ' Otherwise column 12 is left unset.
                    If strkodeequitas.Trim = drN1(1).ToString.Trim Then
                        drN1(12) = 1
                    End If
                    ds.Tables("dtneracat").Rows.Add(drN1)
                End If

            End While
            ' The reader must be closed before the next ExecuteReader on the same MySQL
            ' connection, because it allows only one open reader.
            dr.Close()

            ' Detail amounts from trdjbfa are summed per account and jenis_jurnal, so one account
            ' can give two rows here, one for each journal type.
            strsql = "select b.`norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as lvl1nm,b1.`name` as lvl2nm,d.`jenis_sal`,d.`name` as namrek,c.`jenis_sal` as `jenis_sal1` from `trhjbfa` a,`trdjbfa` b left join `master_rek` b1 on (left(b.`norek`,1)=b1.`kd_tbl_rek` and MID(b.`norek`,2,2)=b1.`code`),`master_tabel_rek` c,`master_rek_sub` d "
            strsql = strsql & "where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`kd_rek` and MID(b.`norek`,4,3)=d.`code` "
            strsql = strsql & " and a.`branch`=@branch and year(a.`trdate`)=@tahun AND month(a.`trdate`)=" & iperiod & " and c.`jenis_rek`='N' and left(b.`norek`,1)=c.`code` "
            strsql = strsql & " group by b.`norek`,a.`jenis_jurnal` order by b.`norek`,a.`jenis_jurnal`"

            cmd = New MySqlCommand(strsql, conn)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@tahun", Strings.Left(CboPeriode.ActiveRow.Cells(1).Text.Trim, 4))
            cmd.CommandTimeout = 10000
            dr = cmd.ExecuteReader()
            While (dr.Read())
                getdata = False
                norek = IIf(IsDBNull(dr.Item("norek")) = True, "", dr.Item("norek"))
                jenis_resume = IIf(IsDBNull(dr.Item("jenis_sal1")) = True, "", dr.Item("jenis_sal1"))
                jenis_periode = IIf(IsDBNull(dr.Item("jenis_jurnal")) = True, "", dr.Item("jenis_jurnal"))

                For Each drN2 In ds.Tables("dtneracat").Select("lvl3='" & Strings.Left(norek, 6) & "'", "lvl3")
                    ' Type "1" detail amounts count as credit and type "2" as debit. Any other
                    ' type adds nothing, but it still marks the row as found, or creates a row
                    ' with neither column set.
                    Select Case jenis_periode
                        Case "1"
                            drN2.Item(9) += IIf(IsDBNull(dr.Item("nilai")) = True, 0, dr.Item("nilai"))
                        Case "2"
                            drN2.Item(8) += IIf(IsDBNull(dr.Item("nilai")) = True, 0, dr.Item("nilai"))
                    End Select
                    getdata = True
                    Exit For
                Next
                If getdata = False Then
                    drN2 = ds.Tables("dtneracat").NewRow
                    drN2(0) = norek
                    drN2(1) = Strings.Left(norek, 1)
                    drN2(2) = IIf(IsDBNull(dr.Item("lvl1nm")) = True, "", dr.Item("lvl1nm"))
                    drN2(3) = Strings.Left(norek, 3)
                    drN2(4) = IIf(IsDBNull(dr.Item("lvl2nm")) = True, "", dr.Item("lvl2nm"))
                    drN2(5) = Strings.Left(norek, 6)
                    drN2(6) = IIf(IsDBNull(dr.Item("namrek")) = True, "", dr.Item("namrek"))
                    Select Case jenis_periode
                        Case "1"
                            drN2(9) = IIf(IsDBNull(dr.Item("nilai")) = True, 0, dr.Item("nilai"))
                        Case "2"
                            drN2(8) = IIf(IsDBNull(dr.Item("nilai")) = True, 0, dr.Item("nilai"))
                    End Select
                    drN2(10) = jenis_resume
                    drN2(13) = IIf(IsDBNull(dr.Item("jenis_sal")) = True, "", dr.Item("jenis_sal"))
                    If strkodeequitas.Trim = drN2(1).ToString.Trim Then
                        drN2(12) = 1
                    End If

                    ds.Tables("dtneracat").Rows.Add(drN2)
                End If

            End While
            dr.Close()

            ' Header totals in trhjbfa carry their own account and use the opposite mapping: "1"
            ' is debit and "2" is credit. Example: a type "1" journal with total 1,000 and detail
            ' lines summing to 1,000 puts 1,000 in debit on the header account and 1,000 in credit
            ' on the detail accounts.
            strsql = "select a.`norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as lvl1nm,b1.`name` as lvl2nm,c.`jenis_sal`,c.`name` as namrek,b.`jenis_sal` as `jenis_sal1` from `trhjbfa` a "
            strsql = strsql & " left join `master_rek` b1 on (left(a.`norek`,1)=b1.`kd_tbl_rek` and MID(a.`norek`,2,2)=b1.`code`),`master_tabel_rek` b,`master_rek_sub` c where left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`kd_rek` and MID(a.`norek`,4,3)=c.`code` "
            strsql = strsql & " and a.`branch`=@branch and year(a.`trdate`)=@tahun AND month(a.`trdate`)=" & iperiod & " and b.`jenis_rek`='N' and left(a.`norek`,1)=b.`code` "
            strsql = strsql & " group by a.`norek`,a.`jenis_jurnal` order by a.`norek`,a.`jenis_jurnal`"

            cmd = New MySqlCommand(strsql, conn)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@tahun", Strings.Left(CboPeriode.ActiveRow.Cells(1).Text.Trim, 4))
            cmd.CommandTimeout = 10000
            dr = cmd.ExecuteReader()
            While (dr.Read())
                getdata = False
                norek = IIf(IsDBNull(dr.Item("norek")) = True, "", dr.Item("norek"))
                jenis_resume = IIf(IsDBNull(dr.Item("jenis_sal1")) = True, "", dr.Item("jenis_sal1"))
                jenis_periode = IIf(IsDBNull(dr.Item("jenis_jurnal")) = True, "", dr.Item("jenis_jurnal"))
                For Each drN3 In ds.Tables("dtneracat").Select("lvl3='" & Strings.Left(norek, 6) & "'", "lvl3")
                    Select Case jenis_periode
                        Case "1"
                            drN3.Item(8) += IIf(IsDBNull(dr.Item("nilai")) = True, 0, dr.Item("nilai"))
                        Case "2"
                            drN3.Item(9) += IIf(IsDBNull(dr.Item("nilai")) = True, 0, dr.Item("nilai"))
                    End Select
                    getdata = True
                    Exit For
                Next
                If getdata = False Then
                    drN3 = ds.Tables("dtneracat").NewRow
                    drN3(0) = norek
                    drN3(1) = Strings.Left(norek, 1)
                    drN3(2) = IIf(IsDBNull(dr.Item("lvl1nm")) = True, "", dr.Item("lvl1nm"))
                    drN3(3) = Strings.Left(norek, 3)
                    drN3(4) = IIf(IsDBNull(dr.Item("lvl2nm")) = True, "", dr.Item("lvl2nm"))
                    drN3(5) = Strings.Left(norek, 6)
                    drN3(6) = IIf(IsDBNull(dr.Item("namrek")) = True, "", dr.Item("namrek"))
                    Select Case jenis_periode
                        Case "1"
                            drN3(8) = IIf(IsDBNull(dr.Item("nilai")) = True, 0, dr.Item("nilai"))
                        Case "2"
                            drN3(9) = IIf(IsDBNull(dr.Item("nilai")) = True, 0, dr.Item("nilai"))
                    End Select
                    drN3(10) = jenis_resume
                    drN3(13) = IIf(IsDBNull(dr.Item("jenis_sal")) = True, "", dr.Item("jenis_sal"))
                    If strkodeequitas.Trim = drN3(1).ToString.Trim Then
                        drN3(12) = 1
                    End If

                    ds.Tables("dtneracat").Rows.Add(drN3)
                End If

            End While
            dr.Close()

            ' Movements in trhsafa are filtered on its period column, not on a transaction date.
            strsql = "select a.`norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`name` as lvl1nm,b1.`name` as lvl2nm,c.`jenis_sal`,c.`name` as namrek,b.`jenis_sal` as `jenis_sal1` "
            strsql = strsql & "from `trhsafa` a left join `master_rek` b1 on (left(a.`norek`,1)=b1.`kd_tbl_rek` and MID(a.`norek`,2,2)=b1.`code`),`master_tabel_rek` b,`master_rek_sub` c where  left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`kd_rek` and MID(a.`norek`,4,3)=c.`code` "
            strsql = strsql & " and a.`branch`=@branch and year(a.`period`)=@tahun AND month(a.`period`)=" & iperiod & " and b.`jenis_rek`='N' and left(a.`norek`,1)=b.`code` "
            strsql = strsql & " group by a.`norek` order by a.`norek`"
            cmd = New MySqlCommand(strsql, conn)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@tahun", Strings.Left(CboPeriode.ActiveRow.Cells(1).Text.Trim, 4))
            cmd.CommandTimeout = 10000
            dr = cmd.ExecuteReader()
            While (dr.Read())
                getdata = False
                norek = IIf(IsDBNull(dr.Item("norek")) = True, "", dr.Item("norek"))
                ' Here jenis_resume holds the account side and jenis_periode holds the account
                ' name. They are stored in columns 13 and 6, and the group side is read straight
                ' into column 10, so rows end up with the same layout as the other sources.
                jenis_resume = IIf(IsDBNull(dr.Item("jenis_sal")) = True, "", dr.Item("jenis_sal"))
                jenis_periode = IIf(IsDBNull(dr.Item("namrek")) = True, "", dr.Item("namrek"))
                For Each drN4 In ds.Tables("dtneracat").Select("lvl3='" & Strings.Left(norek, 6) & "'", "lvl3")
                    drN4.Item(8) += IIf(IsDBNull(dr.Item("debet")) = True, 0, dr.Item("debet"))
                    drN4.Item(9) += IIf(IsDBNull(dr.Item("kredit")) = True, 0, dr.Item("kredit"))
                    getdata = True
                    Exit For
                Next
                If getdata = False Then
                    drN4 = ds.Tables("dtneracat").NewRow
                    drN4(0) = norek
                    drN4(1) = Strings.Left(norek, 1)
                    drN4(2) = IIf(IsDBNull(dr.Item("lvl1nm")) = True, "", dr.Item("lvl1nm"))
                    drN4(3) = Strings.Left(norek, 3)
                    drN4(4) = IIf(IsDBNull(dr.Item("lvl2nm")) = True, "", dr.Item("lvl2nm"))
                    drN4(5) = Strings.Left(norek, 6)
                    drN4(6) = jenis_periode
                    drN4(13) = jenis_resume
                    drN4(8) = IIf(IsDBNull(dr.Item("debet")) = True, 0, dr.Item("debet"))
                    drN4(9) = IIf(IsDBNull(dr.Item("kredit")) = True, 0, dr.Item("kredit"))
                    drN4(10) = IIf(IsDBNull(dr.Item("jenis_sal1")) = True, "", dr.Item("jenis_sal1"))
                    If strkodeequitas.Trim = drN4(1).ToString.Trim Then
                        drN4(12) = 1
                    End If
                    ds.Tables("dtneracat").Rows.Add(drN4)
                End If

            End While
            dr.Close()


            ' Balances from saldo_rekening for the same month are folded in exactly like the
            ' trhsafa movements.
            strsql = "select a.`norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`name` as lvl1nm,b1.`name` as lvl2nm,c.`jenis_sal`,c.`name` as namrek,b.`jenis_sal` as `jenis_sal1` "
            strsql = strsql & " from `saldo_rekening` a left join `master_rek` b1 on (left(a.`norek`,1)=b1.`kd_tbl_rek` and MID(a.`norek`,2,2)=b1.`code`),`master_tabel_rek` b,`master_rek_sub` c where  left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`kd_rek` and MID(a.`norek`,4,3)=c.`code` "
            strsql = strsql & " and a.`branch`=@branch and year(a.`period`)=@tahun AND month(a.`period`)=" & iperiod & " and b.`jenis_rek`='N' and left(a.`norek`,1)=b.`code` "
            strsql = strsql & " group by a.`norek` order by a.`norek`"
            cmd = New MySqlCommand(strsql, conn)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@tahun", Strings.Left(CboPeriode.ActiveRow.Cells(1).Text.Trim, 4))
            cmd.CommandTimeout = 10000
            dr = cmd.ExecuteReader()
            While (dr.Read())
                getdata = False
                norek = IIf(IsDBNull(dr.Item("norek")) = True, "", dr.Item("norek"))
                jenis_resume = IIf(IsDBNull(dr.Item("jenis_sal1")) = True, "", dr.Item("jenis_sal1"))

                For Each drN5 In ds.Tables("dtneracat").Select("lvl3='" & Strings.Left(norek, 6) & "'", "lvl3")
                    drN5.Item(8) += IIf(IsDBNull(dr.Item("debet")) = True, 0, dr.Item("debet"))
                    drN5.Item(9) += IIf(IsDBNull(dr.Item("kredit")) = True, 0, dr.Item("kredit"))
                    getdata = True
                    Exit For
                Next
                If getdata = False Then
                    ' A new row is built in drN6 while the lookup above uses drN5. Both are only
                    ' row variables, and the table gets the same layout either way.
                    drN6 = ds.Tables("dtneracat").NewRow
                    drN6(0) = norek
                    drN6(1) = Strings.Left(norek, 1)
                    drN6(2) = IIf(IsDBNull(dr.Item("lvl1nm")) = True, "", dr.Item("lvl1nm"))
                    drN6(3) = Strings.Left(norek, 3)
                    drN6(4) = IIf(IsDBNull(dr.Item("lvl2nm")) = True, "", dr.Item("lvl2nm"))
                    drN6(5) = Strings.Left(norek, 6)
                    drN6(6) = IIf(IsDBNull(dr.Item("namrek")) = True, "", dr.Item("namrek"))
                    drN6(8) = IIf(IsDBNull(dr.Item("debet")) = True, 0, dr.Item("debet"))
                    drN6(9) = IIf(IsDBNull(dr.Item("kredit")) = True, 0, dr.Item("kredit"))
                    drN6(10) = jenis_resume
                    drN6(13) = IIf(IsDBNull(dr.Item("jenis_sal")) = True, "", dr.Item("jenis_sal"))

                    If strkodeequitas.Trim = drN6(1).ToString.Trim Then
                        drN6(12) = 1
                    End If

                    ds.Tables("dtneracat").Rows.Add(drN6)
                End If

            End While
            dr.Close()
        Catch ex As Exception
            ' The failing source stops all further reading. Rows added before the error stay and
            ' still go through the balance step, and the method carries on.
            MessageBox.Show("Error Code " & ex.Message)
        End Try

        ' Closing outside the Try frees the connection on both paths before it is opened again for
        ' the profit lookup.
        conn.Close()
        ' Balances are computed only after every source has been added, so each row's debit and
        ' credit are complete.
        If ds.Tables("dtneracat").Rows.Count > 0 Then

            For Each drH51 In ds.Tables("dtneracat").Rows
                ' The balance sign follows the account side in column 13 and flips when the group
                ' side in column 10 is the opposite. Example: debit 500, credit 200, account "D",
                ' group "D" gives 300; with group "K" it gives -300. With any other account side,
                ' column 7 is left unset.
                Select Case drH51.Item(13).ToString.Trim
                    Case "D"
                        drH51.Item(7) = drH51.Item(8) - drH51.Item(9)
                        If drH51.Item(10).ToString.Trim = "K" Then
                            drH51.Item(7) = -drH51.Item(7)
                        End If
                    Case "K"
                        drH51.Item(7) = drH51.Item(9) - drH51.Item(8)
                        If drH51.Item(10).ToString.Trim = "D" Then
                            drH51.Item(7) = -drH51.Item(7)
                        End If
                End Select
                ' Side code 1 means group side "D" and 2 means "K". Any other value leaves column
                ' 11 empty.
                Select Case drH51.Item(10).ToString.Trim
                    Case "D"
                        drH51.Item(11) = 1
                    Case "K"
                        drH51.Item(11) = 2
                End Select
            Next
        End If
        ' The SQL text box is cleared.
        RTBoxSql.Text = ""

        ' The profit or loss is added only after the balance loop has run, so the loop cannot
        ' overwrite it. A row created here gets its side code set directly for the same reason.
        ' After a read error Rugilaba has shown it, and no balance sheet is built.
        Try
            totsal = Rugilaba(strgbra)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        ' A zero result adds and changes nothing, so the connection is not reopened.
        If totsal = 0 Then
        Else
            Try
                conn.Open()
                ' Looks up the current-year result account in master_rek_sub2 with the same joins,
                ' but with no 'N' group filter and no date. LIMIT 1 makes the loop run at most
                ' once, and an account that matches no join gets nothing posted.
                strsql = "select a.account,b.`name` as lvl1nm,b1.`name` as lvl2nm,c.`jenis_sal`,c.`name` as namrek,b.`jenis_sal` as `jenis_sal1` from `master_rek_sub2` a "
                strsql = strsql & " left join `master_rek` b1 on (left(a.`account`,1)=b1.`kd_tbl_rek` and MID(a.`account`,2,2)=b1.`code`),`master_tabel_rek` b,`master_rek_sub` c where  left(a.`account`,1)=c.`kd_tbl_rek` and mid(a.`account`,2,2)=c.`kd_rek` and MID(a.`account`,4,3)=c.`code` "
                strsql = strsql & " and left(a.`account`,1)=b.`code`  and a.account=@account limit 1"
                cmd = New MySqlCommand(strsql, conn)
                cmd.Parameters.AddWithValue("@account", Strlrthnberjalan)
                dr = cmd.ExecuteReader()
                While (dr.Read())
                    getdata = False
                    norek = IIf(IsDBNull(dr.Item("account")) = True, "", dr.Item("account"))
                    jenis_resume = IIf(IsDBNull(dr.Item("jenis_sal1")) = True, "", dr.Item("jenis_sal1"))
                    ' The result goes straight into the balance in column 7 of the row with the
                    ' same prefix, not into debit or credit. Example: a balance of 2,000 and a
                    ' result of 500 give 2,500.
                    For Each drpendst In ds.Tables("dtneracat").Select("lvl3='" & Strings.Left(norek, 6) & "'", "lvl3")
                        drpendst.Item(7) += totsal
                        getdata = True
                        Exit For
                    Next
                    ' When no row exists for the result account, one is created with the result as
                    ' its balance. Debit and credit stay empty.
                    If getdata = False Then
                        drpendst = ds.Tables("dtneracat").NewRow
                        drpendst(0) = norek
                        drpendst(1) = Strings.Left(norek, 1)
                        drpendst(2) = IIf(IsDBNull(dr.Item("lvl1nm")) = True, "", dr.Item("lvl1nm"))
                        drpendst(3) = Strings.Left(norek, 3)
                        drpendst(4) = IIf(IsDBNull(dr.Item("lvl2nm")) = True, "", dr.Item("lvl2nm"))
                        drpendst(5) = Strings.Left(norek, 6)
                        drpendst(6) = IIf(IsDBNull(dr.Item("namrek")) = True, "", dr.Item("namrek"))
                        drpendst(7) = totsal
                        drpendst(10) = jenis_resume
                        ' This row is always flagged as equity, whatever strkodeequitas holds.
                        drpendst(12) = 1
                        Select Case jenis_resume
                            Case "D"
                                drpendst(11) = 1
                            Case "K"
                                drpendst(11) = 2
                        End Select
                        ds.Tables("dtneracat").Rows.Add(drpendst)
                    End If
                End While
                dr.Close()
            Catch ex As Exception
                MessageBox.Show("Error Code " & ex.Message)
            End Try

            ' The second connection is closed on both the success and error paths.
            conn.Close()
        End If

        ' The cursor is reset here for every path that does not leave through the Rugilaba catch.
        Me.Cursor = Cursors.Default
    End Sub
End Class
