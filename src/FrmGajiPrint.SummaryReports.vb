' Two routines fill the "dtgaji" table of DSPayroll1 with signed payroll totals read from MySQL by
' joining krwn_sal_byr to apk_pribadi for the selected branch and, optionally, department.
' LapGLobal covers the single year and month from CboPeriod and keeps one row per employee, while
' LapGLobal1 covers the range from CboPeriod to CboPeriod1 and keeps one row per employee per
' month. Both take their filters from the combos' active rows, swap department codes for the
' matching DtDep value, and add each record to a row already in dtgaji when one matches, so
' repeated calls accumulate unless the table is emptied first.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports CrystalDecisions.Shared
Imports Infragistics.Win.UltraWinEditors
Partial Public Class FrmGajiPrint
    Inherits System.Windows.Forms.Form

    Sub LapGLobal()
        Dim cmd As MySqlCommand
        Dim rs As MySqlDataReader
        Dim Sql As String
        Dim CP As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim CD_BR As String = ""

        Dim CD_DEP As String = ""
        Dim YEAR, MONTH As Integer
        Dim nRow As DataRow

        Dim MyDep, MyNik, MyNama, MyJoin, MyResign, MySimbol As String
        Dim MyNilai As Integer
        Dim DtRw As DataRow
        Dim dup As Boolean
        Dim myLoop As Integer
        Dim PRD1 As String


        YEAR = 0
        MONTH = 0

        Try
            ' Branch code comes from column 1 of the active row; with no row selected the
            ' exception is swallowed and CD_BR stays "", so the query matches branch ''.
            CD_BR = CboBra.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try
        Try
            CD_DEP = CBoDep.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try
        Try

            ' Year is the first four characters of column 0 and month is column 3; if either read
            ' fails both stay 0.
            YEAR = Integer.Parse(Microsoft.VisualBasic.Left(CboPeriod.ActiveRow.Cells(0).Text, 4))
            MONTH = CboPeriod.ActiveRow.Cells(3).Value

        Catch ex As Exception
        End Try
        CP = NorneMex1.F_con(strsvr, strusr, strpass, StrdbPersonalia)
        Try
            CP.Open()

            Sql = "select a.`nik`,a.`total`,b.`namek`,b.`cd_dep`,a.`kom_faktor`,b.`tgl_klrkrj`,b.`tgl_mskkrj` from `krwn_sal_byr` a, `apk_pribadi` b where a.`branch`=b.`branch` and a.`nik`=b.`nik` and a.`branch`=@branch" _
        & " and a.`year`=@year and a.`month`=@month"
            If CD_DEP <> "" Then
                Sql = Sql & " and b.`cd_dep`=@dep"
            End If
            ' Only rows whose tgl_thr is null are taken; ordering by department then nik groups
            ' each employee's records together.
            Sql = Sql & " and isnull(a.`tgl_thr`) order by b.`cd_dep`,a.`nik`"

            cmd = New MySqlCommand(Sql, CP)
            cmd.Parameters.AddWithValue("@branch", CD_BR)
            cmd.Parameters.AddWithValue("@year", YEAR)
            cmd.Parameters.AddWithValue("@month", MONTH)
            ' @dep is bound every time but only referenced when the department clause was appended
            ' above.
            cmd.Parameters.AddWithValue("@dep", CD_DEP)
            rs = cmd.ExecuteReader()
            ' Each month has a three-letter slot, so month 5 starts at (5-1)*3+1 = 13 and yields
            ' "Mei"; MONTH must be 1 to 12, because 0 gives a start below 1, which Mid rejects
            ' with an exception caught below.
            PRD1 = "Periode : " & Mid("JanFebMarAprMeiJunJulAguSepOktNovDes", (MONTH - 1) * 3 + 1, 3) & " " & YEAR
            While rs.Read

                ' Null columns become "" or 0 so the string and integer assignments below do not
                ' fail.
                MyDep = IIf(IsDBNull(rs("cd_dep")), "", rs("cd_dep"))
                MyNik = IIf(IsDBNull(rs("nik")), "", rs("nik"))
                MyNama = IIf(IsDBNull(rs("namek")), "", rs("namek"))
                MyNilai = IIf(IsDBNull(rs("total")), 0, rs("total"))
                MySimbol = IIf(IsDBNull(rs("kom_faktor")), "", rs("kom_faktor"))
                MyJoin = IIf(IsDBNull(rs("tgl_mskkrj")), "", rs("tgl_mskkrj"))
                MyResign = IIf(IsDBNull(rs("tgl_klrkrj")), "", rs("tgl_klrkrj"))

                ' The nik is right-aligned to 10 characters and split before its last four:
                ' "12345678" becomes "  12345678", then "  1234-5678", then "1234-5678"; a nik
                ' longer than 10 keeps only its last 10 characters.
                MyNik = Microsoft.VisualBasic.Right(Space(10) & MyNik, 10)
                MyNik = Microsoft.VisualBasic.Left(MyNik, MyNik.Length - 4) & "-" & Microsoft.VisualBasic.Right(MyNik, 4)
                MyNik = MyNik.Trim

                ' Column 1 of DtDep holds the code and column 0 the replacement; with no match the
                ' raw code is kept.
                For myLoop = 0 To DtDep.Rows.Count - 1
                    If MyDep.Trim = DtDep.Rows(myLoop)(1).ToString.Trim Then
                        MyDep = DtDep.Rows(myLoop)(0)
                        Exit For
                    End If
                Next
                dup = False
                ' Quotes are doubled so the nik is a valid DataTable filter literal; every
                ' existing row with that formatted nik gets this record's value.
                For Each nRow In DSPayroll1.Tables("dtgaji").Select("nik='" & MyNik.Replace("'", "''") & "'", "nik")

                    ' kom_faktor "+" adds the total and "-" subtracts it; any other value leaves
                    ' the sum unchanged.
                    If MySimbol = "+" Then nRow(5) += MyNilai
                    If MySimbol = "-" Then nRow(5) -= MyNilai
                    dup = True
                Next
                If Not dup Then
                    DtRw = DSPayroll1.Tables("dtgaji").NewRow
                    DtRw(0) = CboBra.Text
                    DtRw(1) = PRD1
                    DtRw(2) = MyDep
                    DtRw(3) = MyNik
                    ' Name column gets the form "name ( Join: d)" or, when a resign date exists,
                    ' "name ( Join: d Resign: d2 )".
                    DtRw(4) = MyNama & " ( Join: " & MyJoin
                    If MyResign <> "" Then
                        DtRw(4) = DtRw(4) & " Resign: " & MyResign & " )"
                    Else
                        DtRw(4) = DtRw(4) & ")"
                    End If

                    ' New rows start at 0, so a first record whose sign is neither "+" nor "-"
                    ' creates a row with total 0.
                    DtRw(5) = 0
                    If MySimbol = "+" Then DtRw(5) += MyNilai
                    If MySimbol = "-" Then DtRw(5) -= MyNilai
                    DSPayroll1.Tables("dtgaji").Rows.Add(DtRw)
                End If

            End While

            rs.Close()

        Catch myerror As Exception
            ' Any failure in opening, querying or reading stops the loop and is shown here; rows
            ' already added stay in dtgaji.
            MessageBox.Show("Error code " & myerror.Message)
        End Try
        ' Runs whether or not the query succeeded.
        CP.Close()

    End Sub

    Sub LapGLobal1()
        Dim cmd As MySqlCommand
        Dim rs As MySqlDataReader
        Dim Sql As String
        Dim CP As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim CD_BR As String = ""

        Dim CD_DEP As String = ""
        Dim YEAR, MONTH As Integer
        Dim nRow As DataRow

        Dim MyDep, MyNik, MyNama, MyPeriod, MyJoin, MyResign, MySimbol As String
        Dim MyNilai As Integer
        Dim DtRw As DataRow
        Dim dup As Boolean
        Dim myLoop As Integer
        Dim rYear, rMonth, bYear, bMonth As Integer


        YEAR = 0
        MONTH = 0
        bYear = 0 : bMonth = 0

        Try
            CD_BR = CboBra.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try
        Try
            CD_DEP = CBoDep.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try
        Try

            YEAR = Integer.Parse(Microsoft.VisualBasic.Left(CboPeriod.ActiveRow.Cells(0).Text, 4))
            MONTH = CboPeriod.ActiveRow.Cells(3).Value

        Catch ex As Exception
        End Try
        Try
            ' End of range comes from CboPeriod1; with nothing selected bYear and bMonth stay 0,
            ' making @to 0, so a positive @from matches no rows.
            bYear = Integer.Parse(Microsoft.VisualBasic.Left(CboPeriod1.ActiveRow.Cells(0).Text, 4))
            bMonth = CboPeriod1.ActiveRow.Cells(3).Value

        Catch ex As Exception
        End Try
        CP = NorneMex1.F_con(strsvr, strusr, strpass, StrdbPersonalia)
        Try
            CP.Open()

            Sql = "select a.`year`,a.`month`,a.`nik`,a.`total`,b.`namek`,b.`cd_dep`,a.`kom_faktor`,b.`tgl_klrkrj`,b.`tgl_mskkrj` from `krwn_sal_byr` a, `apk_pribadi` b where a.`branch`=b.`branch` and a.`nik`=b.`nik` and a.`branch`=@branch" _
            & " and (a.`year`*100+a.`month` BETWEEN @from AND @to) "
            If CD_DEP <> "" Then
                Sql = Sql & " and b.`cd_dep`=@dep"
            End If
            ' Adding year and month to the ordering keeps each employee's months in sequence
            ' within the department.
            Sql = Sql & " and isnull(a.`tgl_thr`) order by b.`cd_dep`,a.`nik`,a.`year`,a.`month`"

            cmd = New MySqlCommand(Sql, CP)
            cmd.Parameters.AddWithValue("@branch", CD_BR)
            cmd.Parameters.AddWithValue("@from", YEAR * 100 + MONTH)
            cmd.Parameters.AddWithValue("@to", bYear * 100 + bMonth)
            cmd.Parameters.AddWithValue("@dep", CD_DEP)
            rs = cmd.ExecuteReader()

            While rs.Read
                rYear = IIf(IsDBNull(rs("year")), 0, rs("year"))
                rMonth = IIf(IsDBNull(rs("month")), 0, rs("month"))
                MyDep = IIf(IsDBNull(rs("cd_dep")), "", rs("cd_dep"))
                MyNik = IIf(IsDBNull(rs("nik")), "", rs("nik"))
                MyNama = IIf(IsDBNull(rs("namek")), "", rs("namek"))
                MyNilai = IIf(IsDBNull(rs("total")), 0, rs("total"))
                MySimbol = IIf(IsDBNull(rs("kom_faktor")), "", rs("kom_faktor"))
                MyJoin = IIf(IsDBNull(rs("tgl_mskkrj")), "", rs("tgl_mskkrj"))
                MyResign = IIf(IsDBNull(rs("tgl_klrkrj")), "", rs("tgl_klrkrj"))

                MyNik = Microsoft.VisualBasic.Right(Space(10) & MyNik, 10)
                MyNik = Microsoft.VisualBasic.Left(MyNik, MyNik.Length - 4) & "-" & Microsoft.VisualBasic.Right(MyNik, 4)
                MyNik = MyNik.Trim
                ' The label is built from each record's own month, without the "Periode : " prefix
                ' used by LapGLobal, and it also serves as part of the lookup key below.
                MyPeriod = Mid("JanFebMarAprMeiJunJulAguSepOktNovDes", (rMonth - 1) * 3 + 1, 3) & " " & rYear


                For myLoop = 0 To DtDep.Rows.Count - 1
                    If MyDep.Trim = DtDep.Rows(myLoop)(1).ToString.Trim Then
                        MyDep = DtDep.Rows(myLoop)(0)
                        Exit For
                    End If
                Next
                dup = False
                ' Matching on both nik and periode keeps a separate row per employee per month,
                ' while several records for the same month are summed into one row.
                For Each nRow In DSPayroll1.Tables("dtgaji").Select("nik='" & MyNik.Replace("'", "''") & "' and periode='" & MyPeriod & "'", "nik,periode")

                    If MySimbol = "+" Then nRow(5) += MyNilai
                    If MySimbol = "-" Then nRow(5) -= MyNilai
                    dup = True
                Next
                If Not dup Then
                    DtRw = DSPayroll1.Tables("dtgaji").NewRow
                    DtRw(0) = CboBra.Text
                    ' Column 1 carries the per-month label instead of a single period heading.
                    DtRw(1) = MyPeriod
                    DtRw(2) = MyDep

                    DtRw(3) = MyNik
                    DtRw(4) = MyNama & " ( Join: " & MyJoin
                    If MyResign <> "" Then
                        DtRw(4) = DtRw(4) & " Resign: " & MyResign & " )"
                    Else
                        DtRw(4) = DtRw(4) & ")"
                    End If

                    DtRw(5) = 0
                    If MySimbol = "+" Then DtRw(5) += MyNilai
                    If MySimbol = "-" Then DtRw(5) -= MyNilai
                    DSPayroll1.Tables("dtgaji").Rows.Add(DtRw)
                End If

            End While

            rs.Close()

        Catch myerror As Exception
            MessageBox.Show("Error code " & myerror.Message)
        End Try
        CP.Close()

    End Sub

End Class
