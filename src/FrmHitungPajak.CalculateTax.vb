' Builds a per-person tax table (DtHasil) for one branch, year and month, then computes tax
' figures into the same rows. PHitung runs seven queries in a fixed order on one connection:
' krwn_sal_byr and krwn_sal_byr_pjk, each joined to apk_pribadi. Each result row is merged into
' the DtHasil row with the same nik, or appended as a new row, so column 9 holds a running total.
' A second phase reads that table together with DtPtkp, DtIuran, LboxTahun and CboPeriod. It
' computes tax with hitung_biaya_jabatan and hitung_pajak, either directly ("net") or by iterating
' to a fixed point ("grossup"). Finally it reformats column 1 of the GridPph rows.
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports MySql.Data.MySqlClient

Partial Public Class FrmHitungPajak
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strjenis picks the tax branch ("net" or "grossup"); any other value skips both branches, yet
    ''' the common tail still writes columns 7, 8, 13, 20 and 22 with zero tax. intyr and intmon are
    ''' concatenated into every query text as numbers.
    ''' </summary>
    Sub PHitung(ByVal strjenis As String, ByVal intyr As Integer, ByVal intmon As Integer)
        Dim strnik As String, strnikplus As String
        ' dbkrja holds column 6 of a row and dbkrjait holds the base that is taxed without it;
        ' both are only used in the tax phase.
        Dim dbkrja, dbkrjait As Integer

        ' Clearing first means each run rebuilds the table from the database instead of adding
        ' onto a previous run's sums.
        DtHasil.Rows.Clear()
        TBarM.Tools.Item(1).SharedProps.Enabled = True
        ' dbWCount serves three roles: row numbering in the first loop, the row count in later
        ' loops, and the loop-exit difference in the gross-up iterations.
        Dim dbWCount As Integer = 0
        ' izin records whether the current reader row was merged into an existing DtHasil row;
        ' when it stays False, a new row is appended.
        Dim izin As Boolean = False
        ' The connection is built here but opened inside the Try; the Close after the Catch runs
        ' whether or not the loading phase failed.
        mycn = F_con(Strsvr, strusr, strpass, StrdbPersonalia)

        Dim myrow As DataRow
        Dim strbasic As String
        Dim rdruqkry As MySqlDataReader


        Try


            mycn.Open()

            ' First query: individual rows with cd_kom 1 or 27, not grouped, so one nik can arrive
            ' several times with different kom_faktor signs. The order by nik keeps a person's
            ' rows together. It runs first because it is the only stage that sets column 3.
            Me.mySQL = "select a.`nik`,b.`namek`,a.`total`,b.`pph`,b.`npwp`,b.`alamat`,b.`jns_kl`,b.`sts_kawin`,b.`cd_jab`,a.`kom_faktor` from `krwn_sal_byr` a,`apk_pribadi` b where a.`branch`=a.`branch` and a.`nik`=b.`nik` and a.`branch`=@branch and a.`year`=" & intyr & " and a.`month`=" & intmon & " and (a.`cd_kom`='1' OR a.`cd_kom`='27') order by a.`nik`,b.`npwp`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            rdruqkry = myCommand.ExecuteReader()

            Dim i As Integer
            While rdruqkry.Read


                ' A null nik becomes an empty string, which then matches any DtHasil row whose nik
                ' is also empty.
                strnik = IIf(IsDBNull(rdruqkry("nik")), "", rdruqkry("nik"))
                ' A null kom_faktor defaults to "+", so an unsigned component is added rather than
                ' ignored.
                strnikplus = IIf(IsDBNull(rdruqkry("kom_faktor")), "+", rdruqkry("kom_faktor"))

                izin = False
                ' On an empty table there is nothing to search, so the first reader row always
                ' goes to the append branch.
                If DtHasil.Rows.Count > 0 Then
                    ' Every DtHasil row with this nik is updated; the nik is placed inside quotes
                    ' in a DataTable filter expression.
                    For Each myrow In DtHasil.Select("nik='" & strnik & "'", "nik")

                        ' "+" adds to column 3 and "-" subtracts; any other trimmed value changes
                        ' nothing but still counts as merged. Example: rows of 5,000,000 with "+"
                        ' and 200,000 with "-" leave column 3 at 4,800,000.
                        Select Case strnikplus.Trim
                            Case "+"
                                myrow(3) += If(rdruqkry.IsDBNull(rdruqkry.GetOrdinal("total")), 0, rdruqkry.GetInt32("total"))
                            Case "-"
                                myrow(3) -= If(rdruqkry.IsDBNull(rdruqkry.GetOrdinal("total")), 0, rdruqkry.GetInt32("total"))
                        End Select

                        ' Only column 3 is loaded at this stage, so the running total in column 9
                        ' simply copies it.
                        myrow(9) = myrow(3)

                        izin = True
                    Next
                End If

                If Not izin Then

                    ' The counter rises only when a new nik is appended, so column 0 numbers
                    ' distinct people from 1 upward in nik order.
                    dbWCount += 1
                    myrow = DtHasil.NewRow

                    myrow(0) = dbWCount
                    myrow(1) = strnik
                    ' A null namek is stored as 0, not as an empty string like the other text
                    ' fields.
                    myrow(2) = IIf(IsDBNull(rdruqkry("namek")), 0, rdruqkry("namek"))

                    Select Case strnikplus.Trim
                        Case "+"
                            myrow(3) = If(rdruqkry.IsDBNull(rdruqkry.GetOrdinal("total")), 0, rdruqkry.GetInt32("total"))
                        Case "-"
                            myrow(3) -= If(rdruqkry.IsDBNull(rdruqkry.GetOrdinal("total")), 0, rdruqkry.GetInt32("total"))
                    End Select


                    ' Columns 4 to 8 start at 0 so the later += and -= stages work on numbers
                    ' rather than on an unset cell.
                    myrow(4) = 0
                    myrow(5) = 0
                    myrow(6) = 0
                    myrow(7) = 0
                    myrow(8) = 0

                    myrow(9) = myrow(3)

                    ' Column 10 later serves as the status key into DtPtkp when the PTKP amount is
                    ' looked up.
                    myrow(10) = IIf(IsDBNull(rdruqkry("pph")), "", rdruqkry("pph"))
                    ' Column 11 is passed to hitung_pajak and is length-tested in the honor part
                    ' to choose between two rules.
                    myrow(11) = IIf(IsDBNull(rdruqkry("npwp")), "", rdruqkry("npwp"))
                    myrow(17) = IIf(IsDBNull(rdruqkry("alamat")), "", rdruqkry("alamat"))
                    myrow(18) = IIf(IsDBNull(rdruqkry("jns_kl")), "", rdruqkry("jns_kl"))

                    ' Codes "1" and "2" become "L" and "P"; any other value is kept as read.
                    Select Case myrow(18).ToString.Trim
                        Case "1"
                            myrow(18) = "L"
                        Case "2"
                            myrow(18) = "P"
                    End Select

                    myrow(19) = IIf(IsDBNull(rdruqkry("sts_kawin")), "", rdruqkry("sts_kawin"))

                    ' Only "Belum_Kawin" and "Kawin" are mapped, to "TK" and "K"; every other
                    ' value, including empty, becomes "".
                    Select Case myrow(19).ToString.Trim
                        Case "Belum_Kawin"
                            myrow(19) = "TK"
                        Case "Kawin"
                            myrow(19) = "K"
                        Case Else
                            myrow(19) = ""
                    End Select

                    ' The code is swapped for the name in DtJab, where column 0 is the code and
                    ' column 1 the name, comparing trimmed text. If nothing matches, the raw code
                    ' stays in column 21.
                    myrow(21) = IIf(IsDBNull(rdruqkry("cd_jab")), "", rdruqkry("cd_jab"))
                    For Each jbtn As DataRow In DtJab.Rows
                        If myrow(21).ToString.Trim = jbtn(0).ToString.Trim Then
                            myrow(21) = jbtn(1).ToString 'nmjab
                            Exit For
                        End If
                    Next

                    DtHasil.Rows.Add(myrow)
                End If
            End While

            ' The reader must be closed before the next ExecuteReader, because a MySqlConnection
            ' allows only one open data reader at a time.
            rdruqkry.Close()

            ' Second query: totals per nik for cd_kom in the listed ranges, added into column 4.
            ' Because it is grouped by nik, each person gives at most one reader row here.
            Me.mySQL = "select a.`nik`,b.`namek`,sum(a.`total`) as `total`,b.`pph`,b.`npwp`,b.`alamat`,b.`jns_kl`,b.`sts_kawin`,b.`cd_jab` from `krwn_sal_byr` a,`apk_pribadi` b where a.`branch`=a.`branch` and a.`nik`=b.`nik` and a.`branch`=@branch and a.`year`=" & intyr & " and a.`month`=" & intmon & " and ((a.`cd_kom` between '2' and '8') or (a.`cd_kom` between '12' and '15') or (a.`cd_kom` between '19' and '20')) group by a.nik order by a.`nik`,b.`npwp`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            rdruqkry = myCommand.ExecuteReader()

            While rdruqkry.Read


                strnik = IIf(IsDBNull(rdruqkry("nik")), "", rdruqkry("nik"))

                izin = False

                ' Matching rows get the sum added to column 4; columns 3 and 5 are included in the
                ' recomputed total, which stays correct because column 5 is still 0 at this point.
                For Each myrow In DtHasil.Select("nik='" & strnik & "'", "nik")

                    myrow(4) += IIf(IsDBNull(rdruqkry.GetInt32("total")), 0, rdruqkry.GetInt32("total"))

                    ' Columns 6 and 26 are left out of this total because their stages run later
                    ' and recompute column 9 themselves.
                    myrow(9) = myrow(3) + myrow(4) + myrow(5)

                    izin = True
                Next

                If Not izin Then

                    ' Rows first seen here are numbered after the existing count. Example: 40 rows
                    ' already present gives the new row number 41.
                    dbWCount = DtHasil.Rows.Count
                    myrow = DtHasil.NewRow

                    myrow(0) = dbWCount + 1
                    myrow(1) = IIf(IsDBNull(rdruqkry("nik")), "", rdruqkry("nik"))

                    myrow(2) = IIf(IsDBNull(rdruqkry("namek")), 0, rdruqkry("namek"))
                    ' A row created here has no first-query amount, so its column 9 starts from
                    ' column 4 alone.
                    myrow(4) = IIf(IsDBNull(rdruqkry.GetInt32("total")), 0, rdruqkry.GetInt32("total"))
                    myrow(5) = 0
                    myrow(6) = 0
                    myrow(7) = 0
                    myrow(8) = 0

                    myrow(9) = myrow(4)
                    myrow(10) = IIf(IsDBNull(rdruqkry("pph")), "", rdruqkry("pph"))
                    myrow(11) = IIf(IsDBNull(rdruqkry("npwp")), "", rdruqkry("npwp"))
                    myrow(17) = IIf(IsDBNull(rdruqkry("alamat")), "", rdruqkry("alamat"))
                    myrow(18) = IIf(IsDBNull(rdruqkry("jns_kl")), "", rdruqkry("jns_kl"))

                    Select Case myrow(18).ToString.Trim
                        Case "1"
                            myrow(18) = "L"
                        Case "2"
                            myrow(18) = "P"
                    End Select

                    myrow(19) = IIf(IsDBNull(rdruqkry("sts_kawin")), "", rdruqkry("sts_kawin"))

                    Select Case myrow(19).ToString.Trim
                        Case "Belum_Kawin"
                            myrow(19) = "TK"
                        Case "Kawin"
                            myrow(19) = "K"
                        Case Else
                            myrow(19) = ""
                    End Select

                    myrow(21) = IIf(IsDBNull(rdruqkry("cd_jab")), "", rdruqkry("cd_jab"))
                    For i = 0 To DtJab.Rows.Count - 1
                        If myrow(21).ToString.Trim = DtJab.Rows(i).Item(0) Then
                            myrow(21) = DtJab.Rows(i).Item(1) 'nmjab
                            Exit For
                        End If
                    Next

                    DtHasil.Rows.Add(myrow)
                End If
            End While

            rdruqkry.Close()

            'potongan salary
            Me.mySQL = "select a.`nik`,b.`namek`,sum(a.`total`) as `total`,b.`pph`,b.`npwp`,b.`alamat`,b.`jns_kl`,b.`sts_kawin`,b.`cd_jab` from `krwn_sal_byr` a,`apk_pribadi` b where a.`branch`=a.`branch` and a.`nik`=b.`nik` and a.`branch`=@branch and a.`year`=" & intyr & " and a.`month`=" & intmon & " and a.`cd_kom` in('9','18','21') group by a.nik order by a.`nik`,b.`npwp`"
            ' Third query: totals for cd_kom 9, 18 and 21 per nik, which are subtracted from
            ' column 4, so column 4 ends up net of them.
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            rdruqkry = myCommand.ExecuteReader()

            While rdruqkry.Read


                strnik = IIf(IsDBNull(rdruqkry("nik")), "", rdruqkry("nik"))
                izin = False

                For Each myrow In DtHasil.Select("nik='" & strnik & "'", "nik")

                    ' Example: column 4 at 1,500,000 with a sum of 300,000 here becomes 1,200,000,
                    ' and column 9 is recomputed from columns 3, 4 and 5.
                    myrow(4) -= IIf(IsDBNull(rdruqkry.GetInt32("total")), 0, rdruqkry.GetInt32("total"))
                    myrow(9) = myrow(3) + myrow(4) + myrow(5)

                    izin = True
                Next

                If Not izin Then

                    dbWCount = DtHasil.Rows.Count
                    myrow = DtHasil.NewRow

                    myrow(0) = dbWCount + 1
                    myrow(1) = IIf(IsDBNull(rdruqkry("nik")), "", rdruqkry("nik"))

                    myrow(2) = IIf(IsDBNull(rdruqkry("namek")), 0, rdruqkry("namek"))
                    myrow(4) -= IIf(IsDBNull(rdruqkry.GetInt32("total")), 0, rdruqkry.GetInt32("total"))
                    myrow(5) = 0
                    myrow(6) = 0
                    myrow(7) = 0
                    myrow(8) = 0

                    myrow(9) = myrow(4)

                    myrow(10) = IIf(IsDBNull(rdruqkry("pph")), "", rdruqkry("pph"))
                    myrow(11) = IIf(IsDBNull(rdruqkry("npwp")), "", rdruqkry("npwp"))
                    myrow(17) = IIf(IsDBNull(rdruqkry("alamat")), "", rdruqkry("alamat"))
                    myrow(18) = IIf(IsDBNull(rdruqkry("jns_kl")), "", rdruqkry("jns_kl"))

                    Select Case myrow(18).ToString.Trim
                        Case "1"
                            myrow(18) = "L"
                        Case "2"
                            myrow(18) = "P"
                    End Select

                    myrow(19) = IIf(IsDBNull(rdruqkry("sts_kawin")), "", rdruqkry("sts_kawin"))

                    Select Case myrow(19).ToString.Trim
                        Case "Belum_Kawin"
                            myrow(19) = "TK"
                        Case "Kawin"
                            myrow(19) = "K"
                        Case Else
                            myrow(19) = ""
                    End Select

                    myrow(21) = IIf(IsDBNull(rdruqkry("cd_jab")), "", rdruqkry("cd_jab"))
                    For i = 0 To DtJab.Rows.Count - 1
                        If myrow(21).ToString.Trim = DtJab.Rows(i).Item(0) Then
                            myrow(21) = DtJab.Rows(i).Item(1) 'nmjab
                            Exit For
                        End If
                    Next

                    DtHasil.Rows.Add(myrow)
                End If
            End While

            rdruqkry.Close()
            '========================================

            Me.mySQL = "select a.`nik`,b.`namek`,sum(a.`total`) as `total`,b.`pph`,b.`npwp`,b.`alamat`,b.`jns_kl`,b.`sts_kawin`,b.`cd_jab` from `krwn_sal_byr_pjk` a,`apk_pribadi` b where a.`branch`=a.`branch` and a.`nik`=b.`nik` and a.`branch`=@branch and a.`year`=" & intyr & " and a.`month`=" & intmon & " and ((a.`cd_kom` between '2' and '8') or (a.`cd_kom` between '12' and '16')  or (a.`cd_kom` between '19' and '20') or (a.`cd_kom` between '28' and '29')) group by a.nik order by a.`nik`,b.`npwp`"
            ' Fourth query reads krwn_sal_byr_pjk instead of krwn_sal_byr, for the listed cd_kom
            ' ranges, and adds its per-nik totals into column 4 as well.
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            rdruqkry = myCommand.ExecuteReader()

            While rdruqkry.Read


                strnik = IIf(IsDBNull(rdruqkry("nik")), "", rdruqkry("nik"))

                izin = False

                ' Only this stage trims the nik before filtering, so a value with trailing spaces
                ' can match here but not in the other stages.
                For Each myrow In DtHasil.Select("nik='" & strnik.Trim & "'", "nik")

                    myrow(4) += IIf(IsDBNull(rdruqkry.GetInt32("total")), 0, rdruqkry.GetInt32("total"))

                    myrow(9) = myrow(3) + myrow(4) + myrow(5)

                    izin = True
                Next

                If Not izin Then

                    dbWCount = DtHasil.Rows.Count
                    myrow = DtHasil.NewRow

                    myrow(0) = dbWCount + 1
                    myrow(1) = IIf(IsDBNull(rdruqkry("nik")), "", rdruqkry("nik"))

                    myrow(2) = IIf(IsDBNull(rdruqkry("namek")), 0, rdruqkry("namek"))

                    myrow(4) = IIf(IsDBNull(rdruqkry.GetInt32("total")), 0, rdruqkry.GetInt32("total"))

                    myrow(5) = 0
                    myrow(6) = 0
                    myrow(7) = 0
                    myrow(8) = 0

                    myrow(9) = myrow(4)
                    myrow(10) = IIf(IsDBNull(rdruqkry("pph")), "", rdruqkry("pph"))
                    myrow(11) = IIf(IsDBNull(rdruqkry("npwp")), "", rdruqkry("npwp"))
                    myrow(17) = IIf(IsDBNull(rdruqkry("alamat")), "", rdruqkry("alamat"))
                    myrow(18) = IIf(IsDBNull(rdruqkry("jns_kl")), "", rdruqkry("jns_kl"))

                    Select Case myrow(18).ToString.Trim
                        Case "1"
                            myrow(18) = "L"
                        Case "2"
                            myrow(18) = "P"
                    End Select

                    myrow(19) = IIf(IsDBNull(rdruqkry("sts_kawin")), "", rdruqkry("sts_kawin"))

                    Select Case myrow(19).ToString.Trim
                        Case "Belum_Kawin"
                            myrow(19) = "TK"
                        Case "Kawin"
                            myrow(19) = "K"
                        Case Else
                            myrow(19) = ""
                    End Select

                    myrow(21) = IIf(IsDBNull(rdruqkry("cd_jab")), "", rdruqkry("cd_jab"))
                    For i = 0 To DtJab.Rows.Count - 1
                        If myrow(21).ToString.Trim = DtJab.Rows(i).Item(0) Then
                            myrow(21) = DtJab.Rows(i).Item(1) 'nmjab
                            Exit For
                        End If
                    Next

                    DtHasil.Rows.Add(myrow)
                End If
            End While

            rdruqkry.Close()

            ' Fifth query: cd_kom 17 totals from krwn_sal_byr_pjk feed column 5, which is already
            ' part of the column 9 total formula.
            Me.mySQL = "select a.`nik`,b.`namek`,sum(a.`total`) as `total`,b.`pph`,b.`npwp`,b.`alamat`,b.`jns_kl`,b.`sts_kawin`,b.`cd_jab` from `krwn_sal_byr_pjk` a,`apk_pribadi` b where a.`branch`=a.`branch` and a.`nik`=b.`nik` and a.`branch`=@branch and a.`year`=" & intyr & " and a.`month`=" & intmon & " and a.`cd_kom`='17'  group by a.nik order by a.`nik`,b.`npwp`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            rdruqkry = myCommand.ExecuteReader()

            While rdruqkry.Read


                strnik = IIf(IsDBNull(rdruqkry("nik")), "", rdruqkry("nik"))

                izin = False

                For Each myrow In DtHasil.Select("nik='" & strnik & "'", "nik")

                    myrow(5) += IIf(IsDBNull(rdruqkry.GetInt32("total")), 0, rdruqkry.GetInt32("total"))

                    myrow(9) = myrow(3) + myrow(4) + myrow(5)

                    izin = True
                Next

                If Not izin Then

                    dbWCount = DtHasil.Rows.Count
                    myrow = DtHasil.NewRow

                    ' New rows from this stage carry only column 5, so their column 9 equals
                    ' column 5.
                    myrow(0) = dbWCount + 1
                    myrow(1) = IIf(IsDBNull(rdruqkry("nik")), "", rdruqkry("nik"))

                    myrow(2) = IIf(IsDBNull(rdruqkry("namek")), 0, rdruqkry("namek"))

                    myrow(5) = IIf(IsDBNull(rdruqkry.GetInt32("total")), 0, rdruqkry.GetInt32("total"))

                    myrow(4) = 0
                    myrow(6) = 0
                    myrow(7) = 0
                    myrow(8) = 0

                    myrow(9) = myrow(5)
                    myrow(10) = IIf(IsDBNull(rdruqkry("pph")), "", rdruqkry("pph"))
                    myrow(11) = IIf(IsDBNull(rdruqkry("npwp")), "", rdruqkry("npwp"))
                    myrow(17) = IIf(IsDBNull(rdruqkry("alamat")), "", rdruqkry("alamat"))
                    myrow(18) = IIf(IsDBNull(rdruqkry("jns_kl")), "", rdruqkry("jns_kl"))

                    Select Case myrow(18).ToString.Trim
                        Case "1"
                            myrow(18) = "L"
                        Case "2"
                            myrow(18) = "P"
                    End Select

                    myrow(19) = IIf(IsDBNull(rdruqkry("sts_kawin")), "", rdruqkry("sts_kawin"))

                    Select Case myrow(19).ToString.Trim
                        Case "Belum_Kawin"
                            myrow(19) = "TK"
                        Case "Kawin"
                            myrow(19) = "K"
                        Case Else
                            myrow(19) = ""
                    End Select

                    myrow(21) = IIf(IsDBNull(rdruqkry("cd_jab")), "", rdruqkry("cd_jab"))
                    For i = 0 To DtJab.Rows.Count - 1
                        If myrow(21).ToString.Trim = DtJab.Rows(i).Item(0) Then
                            myrow(21) = DtJab.Rows(i).Item(1) 'nmjab
                            Exit For
                        End If
                    Next

                    DtHasil.Rows.Add(myrow)
                End If
            End While

            rdruqkry.Close()

            ' Sixth query: cd_kom 11 totals go into column 6. The tax phase later splits column 6
            ' out of column 9 and taxes it as an extra on top of the base.
            Me.mySQL = "select a.`nik`,b.`namek`,sum(a.`total`) as `total`,b.`pph`,b.`npwp`,b.`alamat`,b.`jns_kl`,b.`sts_kawin`,b.`cd_jab` from `krwn_sal_byr` a,`apk_pribadi` b where a.`branch`=a.`branch` and a.`nik`=b.`nik` and a.`branch`=@branch and a.`year`=" & intyr & " and a.`month`=" & intmon & " and a.`cd_kom`='11' group by a.nik order by a.`nik`,b.`npwp`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            rdruqkry = myCommand.ExecuteReader()

            While rdruqkry.Read


                strnik = IIf(IsDBNull(rdruqkry("nik")), "", rdruqkry("nik"))

                izin = False

                For Each myrow In DtHasil.Select("nik='" & strnik & "'", "nik")

                    myrow(6) += IIf(IsDBNull(rdruqkry.GetInt32("total")), 0, rdruqkry.GetInt32("total"))

                    ' From this stage onward, column 6 joins the sum that makes up column 9.
                    myrow(9) = myrow(3) + myrow(4) + myrow(5) + myrow(6)

                    izin = True
                Next

                If Not izin Then

                    dbWCount = DtHasil.Rows.Count
                    myrow = DtHasil.NewRow

                    myrow(0) = dbWCount + 1
                    myrow(1) = IIf(IsDBNull(rdruqkry("nik")), "", rdruqkry("nik"))

                    myrow(2) = IIf(IsDBNull(rdruqkry("namek")), 0, rdruqkry("namek"))
                    ' A row created here has column 6 as its only amount, so column 9 equals
                    ' column 6.
                    myrow(6) = IIf(IsDBNull(rdruqkry.GetInt32("total")), 0, rdruqkry.GetInt32("total"))

                    myrow(4) = 0
                    myrow(5) = 0
                    myrow(7) = 0
                    myrow(8) = 0

                    myrow(9) = myrow(6)
                    myrow(10) = IIf(IsDBNull(rdruqkry("pph")), "", rdruqkry("pph"))
                    myrow(11) = IIf(IsDBNull(rdruqkry("npwp")), "", rdruqkry("npwp"))
                    myrow(17) = IIf(IsDBNull(rdruqkry("alamat")), "", rdruqkry("alamat"))
                    myrow(18) = IIf(IsDBNull(rdruqkry("jns_kl")), "", rdruqkry("jns_kl"))

                    Select Case myrow(18).ToString.Trim
                        Case "1"
                            myrow(18) = "L"
                        Case "2"
                            myrow(18) = "P"
                    End Select

                    myrow(19) = IIf(IsDBNull(rdruqkry("sts_kawin")), "", rdruqkry("sts_kawin"))

                    Select Case myrow(19).ToString.Trim
                        Case "Belum_Kawin"
                            myrow(19) = "TK"
                        Case "Kawin"
                            myrow(19) = "K"
                        Case Else
                            myrow(19) = ""
                    End Select

                    myrow(21) = IIf(IsDBNull(rdruqkry("cd_jab")), "", rdruqkry("cd_jab"))
                    For i = 0 To DtJab.Rows.Count - 1
                        If myrow(21).ToString.Trim = DtJab.Rows(i).Item(0) Then
                            myrow(21) = DtJab.Rows(i).Item(1) 'nmjab
                            Exit For
                        End If
                    Next

                    DtHasil.Rows.Add(myrow)
                End If
            End While

            rdruqkry.Close()

            'pendapatan lain pph withholding

            Me.mySQL = "select a.`nik`,b.`namek`,a.`kom_faktor`,sum(a.`total`) as `total`,b.`pph`,b.`npwp`,b.`alamat`,b.`jns_kl`,b.`sts_kawin`,b.`cd_jab` from `krwn_sal_byr` a,`apk_pribadi` b where a.`branch`=a.`branch` and a.`nik`=b.`nik` and a.`branch`=@branch and a.`year`=" & intyr & " and a.`month`=" & intmon & " and ((a.`cd_kom` BETWEEN '22' AND '26') or (a.`cd_kom` BETWEEN '30' AND '39')) group by a.nik,a.`kom_faktor` order by a.`nik`,a.`kom_faktor`,b.`npwp`"
            ' Seventh query is grouped by nik and kom_faktor, so one person can yield two reader
            ' rows, one per sign. Both are merged into column 26, and the honor part later reads
            ' that column.
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            rdruqkry = myCommand.ExecuteReader()

            While rdruqkry.Read

                strnik = IIf(IsDBNull(rdruqkry("nik")), "", rdruqkry("nik"))
                ' Here a null kom_faktor defaults to "", but because Case Else adds, the effect
                ' matches the "+" default of the first query.
                strnikplus = IIf(IsDBNull(rdruqkry("kom_faktor")), "", rdruqkry("kom_faktor"))

                izin = False

                For Each myrow In DtHasil.Select("nik='" & strnik & "'", "nik")

                    ' Only "-" subtracts; every other sign adds. Example: a "+" row of 1,000,000
                    ' followed by a "-" row of 250,000 leaves column 26 at 750,000. The second
                    ' reader row finds the row appended for the first.
                    Select Case strnikplus.Trim
                        Case "-"
                            myrow(26) -= IIf(IsDBNull(rdruqkry.GetInt32("total")), 0, rdruqkry.GetInt32("total"))
                        Case Else
                            myrow(26) += IIf(IsDBNull(rdruqkry.GetInt32("total")), 0, rdruqkry.GetInt32("total"))
                    End Select

                    ' This is the final form of the column 9 total: columns 3, 4, 5, 6 and 26.
                    myrow(9) = myrow(3) + myrow(4) + myrow(5) + myrow(6) + myrow(26)

                    izin = True
                Next

                If Not izin Then

                    dbWCount = DtHasil.Rows.Count
                    myrow = DtHasil.NewRow

                    myrow(0) = dbWCount + 1
                    myrow(1) = IIf(IsDBNull(rdruqkry("nik")), "", rdruqkry("nik"))

                    myrow(2) = IIf(IsDBNull(rdruqkry("namek")), 0, rdruqkry("namek"))

                    Select Case strnikplus.Trim
                        Case "-"
                            myrow(26) -= IIf(IsDBNull(rdruqkry.GetInt32("total")), 0, rdruqkry.GetInt32("total"))
                        Case Else
                            ' For a first sighting with a sign other than "-", column 26 is set
                            ' directly, and column 9 below copies it.
                            myrow(26) = IIf(IsDBNull(rdruqkry.GetInt32("total")), 0, rdruqkry.GetInt32("total"))
                    End Select

                    myrow(4) = 0
                    myrow(5) = 0
                    myrow(7) = 0
                    myrow(8) = 0

                    myrow(9) = myrow(26)

                    myrow(10) = IIf(IsDBNull(rdruqkry("pph")), "", rdruqkry("pph"))
                    myrow(11) = IIf(IsDBNull(rdruqkry("npwp")), "", rdruqkry("npwp"))
                    myrow(17) = IIf(IsDBNull(rdruqkry("alamat")), "", rdruqkry("alamat"))
                    myrow(18) = IIf(IsDBNull(rdruqkry("jns_kl")), "", rdruqkry("jns_kl"))

                    Select Case myrow(18).ToString.Trim
                        Case "1"
                            myrow(18) = "L"
                        Case "2"
                            myrow(18) = "P"
                    End Select

                    myrow(19) = IIf(IsDBNull(rdruqkry("sts_kawin")), "", rdruqkry("sts_kawin"))

                    Select Case myrow(19).ToString.Trim
                        Case "Belum_Kawin"
                            myrow(19) = "TK"
                        Case "Kawin"
                            myrow(19) = "K"
                        Case Else
                            myrow(19) = ""
                    End Select

                    myrow(21) = IIf(IsDBNull(rdruqkry("cd_jab")), "", rdruqkry("cd_jab"))
                    For i = 0 To DtJab.Rows.Count - 1
                        If myrow(21).ToString.Trim = DtJab.Rows(i).Item(0) Then
                            myrow(21) = DtJab.Rows(i).Item(1) 'nmjab
                            Exit For
                        End If
                    Next

                    DtHasil.Rows.Add(myrow)
                End If
            End While

            rdruqkry.Close()

        Catch ex As Exception
            ' An exception here stops the remaining queries, but execution continues to the tax
            ' phase, which then works on whatever rows were loaded so far.
            MessageBox.Show("Error Code " & ex.Message)
        End Try

        mycn.Close()

        'hitung pajak

        Try


            ' These are Integer variables, so Decimal or Double results assigned to them are
            ' rounded to whole units.
            Dim dbpph21, dbpph21gu, dbpph21x As Integer
            Dim dbpph21s, dbpph21xs As Integer
            Dim dbptkp As Integer
            Dim dbgross, dbgrosstahun, dbbiayajab, dbbiayajabx, dbnetto, dbnetto_o As Integer
            Dim strtype As String = ""
            Dim dbpot1, dbpot2 As Integer, honrp As Decimal
            Dim dbpot3 As Integer
            Dim dbpkp_g_orgn, dbpot4 As Integer

            Dim dtrow, dtrowptkp As DataRow

            Dim dtrowhnr As DataRow
            Dim rate As Decimal, range1 As Decimal, range2 As Decimal


            ' "Bulanan" means row amounts are monthly: they are multiplied by 12 for the annual
            ' calculation and results are divided by 12. "Tahunan" treats row amounts as annual.
            Select Case LboxTahun.Text
                Case "Bulanan"
                    strtype = "bulan"
                Case "Tahunan"
                    strtype = "tahun"
            End Select

            Dim strnpwp As String

            ' Only rows whose Honorer column is 0 use the PTKP-based calculation below; the rows
            ' with Honorer above 0 are handled in the honor loop afterwards.
            For Each dtrow In DtHasil.Select("Honorer=0", "Honorer")

                dbkrja = dtrow(6) 'adex2
                dbkrjait = dtrow(9) 'kerja+iuran+pjk+tunjangan

                ' When both are positive, column 6 is removed from the base so regular tax is
                ' computed without it. Example: column 9 at 10,000,000 and column 6 at 2,000,000
                ' give a base of 8,000,000.
                If dtrow(9) > 0 And dtrow(6) > 0 Then

                    dbkrjait = dtrow(9) - dtrow(6)

                End If

                strnpwp = dtrow(11) 'npwp

                ' Rows whose base is zero or negative are skipped entirely, and their tax columns
                ' keep the values from loading.
                If dbkrjait > 0 Then


                    ' These are reset for each row so that a previous person's tax does not carry
                    ' over when a branch below is not taken.
                    dbptkp = 0
                    dbpph21 = 0
                    dbpph21x = 0
                    dbpph21xs = 0

                    ' The PTKP amount comes from column 7 of the DtPtkp row whose status equals
                    ' column 10. With several matches the last one wins; with none it stays 0.
                    For Each dtrowptkp In DtPtkp.Select("status='" & dtrow(10).ToString.Trim & "'", "status")
                        dbptkp = dtrowptkp(7)
                    Next

                    ' Example: a monthly base of 8,000,000 becomes 96,000,000 a year, while annual
                    ' mode uses the base as is.
                    Select Case strtype
                        Case "bulan"
                            dbgrosstahun = dbkrjait * 12
                        Case "tahun"
                            dbgrosstahun = dbkrjait
                    End Select


                    ' In "net" mode, tax is computed once on the annual amount less
                    ' hitung_biaya_jabatan and PTKP, with no feedback loop.
                    If strjenis = "net" Then

                        dbbiayajab = hitung_biaya_jabatan(dbgrosstahun, "tahun", 12)
                        dbnetto_o = dbgrosstahun - dbbiayajab - dbptkp
                        dbpph21 = hitung_pajak(dbnetto_o, strnpwp) 'bln ini

                        ' The extra tax for column 6 is the tax with it minus the tax without it.
                        ' Column 6 is added once to the annual figure, not multiplied by 12.
                        If dbkrja > 0 Then
                            dbbiayajabx = hitung_biaya_jabatan(dbgrosstahun + dbkrja, "tahun", 12)
                            dbnetto = dbgrosstahun + dbkrja - dbbiayajabx - dbptkp
                            dbpph21x = hitung_pajak(dbnetto, strnpwp) 'bln ini-x
                            dbpph21xs = dbpph21x - dbpph21
                        End If

                        ' Column 23 is written only for a positive net; otherwise it keeps its
                        ' earlier value.
                        If dbnetto_o > 0 Then

                            Select Case strtype
                                Case "bulan"
                                    dtrow(23) = Math.Round(dbnetto_o / 12)
                                Case "tahun"
                                    dtrow(23) = dbnetto_o
                            End Select

                        End If

                    End If

                    'Gross Up()
                    If strjenis = "grossup" Then

                        ' Gross-up starts from the net without any tax allowance; the loop then
                        ' adds the tax back into gross until the two agree.
                        dbbiayajab = hitung_biaya_jabatan(dbgrosstahun, "tahun", 12)
                        dbnetto_o = dbgrosstahun - dbbiayajab - dbptkp

                        dbWCount = 1

                        ' Each pass adds the tax of the current net to the original annual amount,
                        ' recomputes the net, and taxes that net again. The loop stops once the
                        ' new tax is no greater than the tax that was added.
                        While dbWCount > 0 'g_up
                            dbpph21s = hitung_pajak(dbnetto_o, strnpwp) 'bln ini
                            dbgross = dbgrosstahun + dbpph21s
                            dbbiayajab = hitung_biaya_jabatan(dbgross, "tahun", 12)
                            dbnetto_o = dbgross - dbbiayajab - dbptkp

                            dbpkp_g_orgn = dbnetto_o

                            ' Annual mode drops the last three digits and appends "000". Example:
                            ' 123,456,789 becomes 123,456,000, and values of three digits or fewer
                            ' become 0. Monthly mode does not round.
                            If strtype = "tahun" Then
                                If dbpkp_g_orgn.ToString.Trim.Length > 3 Then
                                    strbasic = Microsoft.VisualBasic.Left(dbpkp_g_orgn.ToString.Trim, dbpkp_g_orgn.ToString.Trim.Length - 3) & "000"
                                    dbpkp_g_orgn = strbasic
                                Else
                                    dbpkp_g_orgn = 0
                                End If
                            End If

                            dbpph21gu = hitung_pajak(dbpkp_g_orgn, strnpwp)
                            ' A positive difference means the added allowance was too small, so
                            ' another pass is run.
                            dbWCount = dbpph21gu - dbpph21s

                        End While

                        ' After convergence, the tax equals the allowance added to gross, so it
                        ' serves both as the tax and as the allowance stored in column 12.
                        dbpph21 = dbpph21gu 'pph21 gross up tax
                        dbpot1 = dbpph21

                        ' Column 12 holds the tax allowance, column 15 the hitung_biaya_jabatan
                        ' amount, and column 23 the net floored at 0. Monthly mode divides each by
                        ' 12.
                        Select Case strtype
                            Case "bulan"
                                dtrow(12) = Math.Round(dbpot1 / 12)
                                dtrow(15) = Math.Round(dbbiayajab / 12)
                                dtrow(23) = Math.Max(0, Math.Round(dbnetto_o / 12))
                            Case "tahun"
                                dtrow(12) = dbpot1
                                dtrow(15) = dbbiayajab
                                dtrow(23) = Math.Max(0, dbnetto_o)
                        End Select


                        'net+kerja2 after gup
                        If dbkrja > 0 Then
                            ' This repeats the gross-up with column 6 included, so the tax due to
                            ' the extra can be taken as the difference from the base result.
                            dbbiayajabx = hitung_biaya_jabatan(dbgrosstahun + dbkrja, "tahun", 12)
                            dbnetto = dbgrosstahun + dbkrja - dbbiayajabx - dbptkp

                            'gross up
                            dbWCount = 1

                            ' Same convergence rule as the loop above, now starting from the net
                            ' that includes column 6.
                            While dbWCount > 0

                                dbpph21s = hitung_pajak(dbnetto, strnpwp) 'bln ini
                                dbgross = dbgrosstahun + dbkrja + dbpph21s
                                dbbiayajabx = hitung_biaya_jabatan(dbgross, "tahun", 12)
                                dbnetto = dbgross - dbbiayajabx - dbptkp

                                dbpkp_g_orgn = dbnetto

                                If strtype = "tahun" Then
                                    If dbpkp_g_orgn.ToString.Trim.Length > 3 Then
                                        strbasic = Microsoft.VisualBasic.Left(dbpkp_g_orgn.ToString.Trim, dbpkp_g_orgn.ToString.Trim.Length - 3) & "000"
                                        dbpkp_g_orgn = strbasic
                                    Else
                                        dbpkp_g_orgn = 0
                                    End If
                                End If

                                dbpph21gu = hitung_pajak(dbpkp_g_orgn, strnpwp) 'bln ini+x
                                dbWCount = dbpph21gu - dbpph21s

                            End While

                            ' dbpph21xs is the extra tax caused by column 6; it is added to the
                            ' allowance and, further down, stored in column 8.
                            dbpph21x = dbpph21gu
                            dbpph21xs = dbpph21x - dbpph21
                            dbpot3 = dbpph21x

                            Select Case strtype
                                Case "bulan"

                                    ' The allowance grows by the extra tax, and column 9 grows by
                                    ' the whole allowance, so the total now includes the
                                    ' grossed-up tax.
                                    dtrow(12) += dbpph21xs
                                    dtrow(9) += dtrow(12)

                                    ' Column 16 is the hitung_biaya_jabatan difference between the
                                    ' amount with column 6 and the recomputed amount without it.
                                    dbbiayajab = hitung_biaya_jabatan(dtrow(9) - dbkrja, "tahun", 12)

                                    dtrow(15) = Math.Round(dbbiayajab / 12)
                                    dtrow(16) = Math.Round(dbbiayajabx / 12) - dtrow(15)
                                    dtrow(23) = Math.Max(0, Math.Round(dbnetto / 12))
                                Case "tahun"
                                    dtrow(12) += dbpph21xs
                                    dtrow(9) += dtrow(12)

                                    dbbiayajab = hitung_biaya_jabatan(dtrow(9) - dbkrja, "tahun", 12)
                                    dtrow(15) = dbbiayajab
                                    dtrow(16) = dbbiayajabx - dbbiayajab
                                    dtrow(23) = Math.Max(0, dbnetto)

                            End Select
                        End If

                    End If

                    ' Column 7 gets the base tax and column 22 the PTKP amount, divided by 12 in
                    ' monthly mode.
                    Select Case strtype
                        Case "bulan"
                            dtrow(7) = Math.Round(dbpph21 / 12)
                            dtrow(22) = Math.Round(dbptkp / 12)
                        Case "tahun"
                            dtrow(7) = dbpph21
                            dtrow(22) = dbptkp
                    End Select

                    ' Column 20 repeats the last two characters of CboPeriod twice. Example: text
                    ' ending in "07" gives "0707".
                    dtrow(20) = Microsoft.VisualBasic.Right(CboPeriod.Text, 2) & Microsoft.VisualBasic.Right(CboPeriod.Text, 2)

                    ' Column 8 takes the extra tax without any division by 12, and column 13 is
                    ' the sum of columns 7 and 8.
                    dtrow(8) = dbpph21xs

                    dtrow(13) = dtrow(7) + dtrow(8)

                    If dbnetto_o < 0 Then
                        dbnetto_o = 0
                    End If

                    If dbnetto < 0 Then
                        dbnetto = 0
                    End If

                End If

            Next

            'honor
            Dim dbHrg, dbpphx As Decimal

            dbpph21 = 0
            dbpot4 = 0
            honrp = 0

            ' Honor rows are processed only in monthly mode; in annual mode they keep the values
            ' from loading.
            If strtype = "bulan" Then 'for honor only

                For Each dtrow In DtHasil.Select("Honorer>0", "Honorer")

                    ' The honor calculation starts from column 26, the seventh-query total, and
                    ' not from column 9.
                    dbpph21 = dtrow(26)
                    strnpwp = dtrow(11)
                    dbgrosstahun = dtrow(9) 'kerja+iuran+pjk+tunjangan
                    dbptkp = 0
                    dbpot1 = 0
                    dbpot2 = 0
                    honrp = 0
                    dbpot3 = 0

                    ' Unlike the loop above, this lookup stops at the first matching DtPtkp row.
                    For Each dtrowptkp In DtPtkp.Select("status='" & dtrow(10).ToString.Trim & "'", "status")
                        dbptkp = dtrowptkp(7)
                        Exit For
                    Next

                    ' dbpot4 is an Integer, so half of an odd amount is rounded. Example:
                    ' 1,000,001 halves to 500,000.5, which rounds to even, giving 500,000.
                    dbpot4 = dbpph21 * 0.5

                    dtrow(20) = Microsoft.VisualBasic.Right(CboPeriod.Text, 2) & Microsoft.VisualBasic.Right(CboPeriod.Text, 2)


                    dtrow(22) = Math.Round(dbptkp / 12)


                    ' When column 11 is longer than five characters, column 23 is half of column
                    ' 26 minus the monthly PTKP, floored at 0. Example: half 3,000,000 against a
                    ' PTKP of 4,500,000 gives 0. Otherwise column 23 is the full half.
                    If strnpwp.Trim.Length > 5 Then
                        If dbpot4 > dtrow(22) Then
                            dtrow(23) = dbpot4 - dtrow(22)
                        Else
                            dtrow(23) = 0
                        End If

                    Else
                        dtrow(23) = dbpot4
                    End If

                    'for honor npwp only

                    honrp = 0
                    ' CekPKP receives the nik and the trimmed period text. Its result is the
                    ' starting amount that the brackets below are measured against.
                    honrp = CekPKP(dtrow(1), CboPeriod.Text.Trim)


                    If strjenis = "grossup" Then

                        ' Brackets are walked from the highest batas1 down. Column 1 is the lower
                        ' bound, column 2 the upper bound, column 3 the rate in percent, and
                        ' column 4 an extra percent of that rate.
                        For Each dtrowhnr In DtIuran.Select("", "batas1 desc")

                            range1 = dtrowhnr(1)
                            range2 = dtrowhnr(2)

                            ' An upper bound of -1 means no limit, so a very large value is used
                            ' to keep the range test simple.
                            If dtrowhnr(2) = -1 Then
                                range2 = 99000000000D
                            End If

                            ' dbHrg is the top of the amount (prior amount plus the remaining
                            ' half), which decides the bracket it falls into.
                            dbHrg = honrp + dbpot4

                            If dbHrg >= range1 AndAlso dbHrg <= range2 Then

                                ' Example: a column 3 of 5 gives a rate of 0.05. With column 4 at
                                ' 20 and a column 11 shorter than five characters, the rate
                                ' becomes 0.06.
                                rate = dtrowhnr(3) / 100

                                If strnpwp.Trim.Length < 5 Then
                                    rate += rate * (dtrowhnr(4) / 100)
                                End If

                                ' When the prior amount already reaches this bracket, the whole
                                ' remainder is grossed up at this rate. Example: 950,000 / (1 -
                                ' 0.05) = 1,000,000, which gives 50,000 tax.
                                If honrp >= range1 Then

                                    dbpphx = dbpot4 / (1 - rate)
                                    dbpot1 = dbpphx * rate

                                    dtrow(27) += dbpot1
                                    dbpot4 = 0
                                    Exit For
                                Else

                                    ' Otherwise only the slice above the lower bound is taxed
                                    ' here, and the rest carries to the next lower bracket.
                                    ' Example: prior 40,000,000, remainder 15,000,000, bound
                                    ' 50,000,000 gives a 5,000,000 slice here and 10,000,000
                                    ' carried down.
                                    dbWCount = honrp + dbpot4 - range1

                                    dbpphx = dbWCount / (1 - rate)
                                    dbpot1 = dbpphx * rate
                                    dtrow(27) += dbpot1

                                    dbpot4 = dbpot4 - dbWCount

                                End If

                            End If
                            ' A remainder of 0 means every part has been taxed, so lower brackets
                            ' are not visited.
                            If dbpot4 = 0 Then Exit For
                        Next

                    End If

                    ' The honor tax in column 27 becomes both the allowance and the total tax, and
                    ' column 9 grows by it as in the gross-up branch.
                    dtrow(12) = dtrow(27)
                    dtrow(9) += dtrow(12)
                    dtrow(13) = dtrow(27)

                Next
            End If

            '============

            For Each rw As Infragistics.Win.UltraWinGrid.UltraGridRow In GridPph.Rows
                ' A dash is inserted before the last four characters. Example: "123456789" becomes
                ' "12345-6789". Text shorter than four characters makes Left raise an exception,
                ' which the handler below reports.
                rw.Cells(1).Value = Microsoft.VisualBasic.Left(rw.Cells(1).Text.Trim, rw.Cells(1).Text.Trim.Length - 4) & "-" & Microsoft.VisualBasic.Right(rw.Cells(1).Text.Trim, 4)
            Next

        Catch ex As Exception
            ' Rows processed before an exception keep the values already written; later rows and
            ' the grid reformatting are skipped.
            MessageBox.Show("Error Code " & ex.Message)
        End Try

    End Sub
End Class
