' Builds two report tables in DSPayroll1 from the MySQL personnel database. LapDetailKomposisi
' adds one dtgaji row for each salary component value of each employee in the chosen branch, and
' optionally the chosen department. It then writes each employee's signed net total onto all of
' that employee's rows. LapPajak clears and refills DtGajiPajak with one row per employee for the
' year in TBoxTahun, holding the component 1 total less component 9, the other components except
' 10 summed apart, and a count of months worked in that year. Both read their selections from the
' combo boxes, open a connection from NorneMex1.F_con, show any query failure in a message box and
' close the connection afterwards.
Imports MySql.Data.MySqlClient

Partial Public Class FrmGajiPrint
    Inherits System.Windows.Forms.Form

    Public Sub LapDetailKomposisi()
        Dim Cnn As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim qrysel, branch, dept, nik, namek, kprsh, kom, staff, trxdate, trdate, periode As String
        Dim nilai As Integer
        Dim n, year, kwarter As Integer
        kwarter = 0
        year = 0
        qrysel = ""
        branch = ""
        dept = ""

        ' Each selection is read in its own Try, so a combo with no active row keeps its default
        ' ("" or 0) and the later selections are still read.
        Try
            branch = CboBra.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try
        Try
            dept = CBoDep.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try
        Try
            ' The year comes from the first four characters of the period text, and cell 3 is used
            ' as the month number for the periode label.
            year = Integer.Parse(Microsoft.VisualBasic.Left(CboPeriod.ActiveRow.Cells(0).Text, 4))
            kwarter = CboPeriod.ActiveRow.Cells(3).Value
        Catch ex As Exception
        End Try
        Cnn = NorneMex1.F_con(strsvr, strusr, strpass, StrdbPersonalia)

        Try
            Cnn.Open()

            qrysel = "select a.`nik`,a.`cd_kom`,a.`kom_faktor`,a.`nilai`,a.`dt_efective`,b.`namek`,b.`cd_dep`,b.`tgl_klrkrj`,b.`tgl_mskkrj` from `krwn_sal_nilai` a, `apk_pribadi` b where a.`branch`=b.`branch` and a.`nik`=b.`nik` and a.`branch`=@branch"
            ' The department filter is added only when a department was picked; an empty dept
            ' lists the whole branch.
            If dept <> "" Then
                qrysel = qrysel & " and b.`cd_dep`=@dept"
            End If
            qrysel = qrysel & " order by b.`cd_dep`,a.`nik`,a.`cd_kom`,a.`dt_efective`"
            Dim Cmd = New MySqlCommand(qrysel, Cnn)
            Cmd.Parameters.AddWithValue("@branch", branch)
            If dept <> "" Then
                Cmd.Parameters.AddWithValue("@dept", dept)
            End If
            Dim da = Cmd.ExecuteReader()
            ' The month names are three letters each, so month 3 starts at (3-1)*3+1 = 7 and gives
            ' "Mar". When kwarter stays 0, the start is below 1, so Mid throws and the report ends
            ' in the error message.
            periode = "Periode : " & Mid("JanFebMarAprMeiJunJulAguSepOktNovDes", (kwarter - 1) * 3 + 1, 3) & " " & year
            Do While da.Read
                dept = IIf(IsDBNull(da("cd_dep")) = True, "", da("cd_dep"))
                nik = IIf(IsDBNull(da("nik")) = True, "", da("nik"))
                namek = IIf(IsDBNull(da("namek")) = True, "", da("namek"))
                nilai = IIf(IsDBNull(da("nilai")) = True, 0, da("nilai"))
                kom = IIf(IsDBNull(da("cd_kom")) = True, "", da("cd_kom"))
                ' The factor is wrapped in parentheses because the second pass adds only "(+)"
                ' rows and subtracts only "(-)" rows; any other factor leaves the total unchanged.
                kprsh = "(" & IIf(IsDBNull(da("kom_faktor")) = True, "", da("kom_faktor")) & ")"
                trxdate = IIf(IsDBNull(da("dt_efective")) = True, "", da("dt_efective"))
                trdate = IIf(IsDBNull(da("tgl_mskkrj")) = True, "", da("tgl_mskkrj"))
                staff = IIf(IsDBNull(da("tgl_klrkrj")) = True, "", da("tgl_klrkrj"))

                ' The nik is right-aligned in 10 characters, a dash goes before the last four, and
                ' the result is trimmed: "12345678" becomes "  12345678" and then "1234-5678". The
                ' second pass matches rows on this formatted form.
                nik = Microsoft.VisualBasic.Right(Space(10) & nik, 10)
                nik = Microsoft.VisualBasic.Left(nik, nik.Length - 4) & "-" & Microsoft.VisualBasic.Right(nik, 4)
                nik = nik.Trim
                ' Codes are swapped for names: in DtDep the code is column 1 and the name column
                ' 0, and in Dtkomp it is the reverse. A code with no match stays as it is.
                For n = 0 To DtDep.Rows.Count - 1
                    If dept.Trim = DtDep.Rows(n).Item(1).ToString.Trim Then
                        dept = DtDep.Rows(n).Item(0)
                        Exit For
                    End If
                Next
                For n = 0 To Dtkomp.Rows.Count - 1
                    If kom.Trim = Dtkomp.Rows(n).Item(0).ToString.Trim Then
                        kom = Dtkomp.Rows(n).Item(1)
                        Exit For
                    End If
                Next

                Dim rowNew = DSPayroll1.Tables("dtgaji").NewRow()
                rowNew(0) = CboBra.Text
                rowNew(1) = periode
                rowNew(2) = dept
                rowNew(3) = nik
                ' The join date is always shown, and a resign date only when one exists.
                rowNew(4) = namek & " ( Join: " & trdate
                If staff <> "" Then
                    rowNew(4) = rowNew(4) & " Resign: " & staff & " )"
                Else
                    rowNew(4) &= ")"
                End If

                ' Column 5 is a placeholder that the second pass overwrites with the employee
                ' total.
                rowNew(5) = 0
                rowNew(6) = trxdate & "  " & kom
                rowNew(7) = nilai
                rowNew(8) = kprsh

                DSPayroll1.Tables("dtgaji").Rows.Add(rowNew)

            Loop
            da.Close()
            nik = ""
            ' Rows arrive ordered by dept and then nik, so a change in column 3 marks the next
            ' employee. Every row in the table with that nik is summed: for example +5000000,
            ' +500000 and -200000 give 5300000, which is then written into column 5 of each of
            ' those rows.
            For n = 0 To DSPayroll1.Tables("dtgaji").Rows.Count - 1
                If nik <> DSPayroll1.Tables("dtgaji").Rows(n).Item(3) Then
                    nik = DSPayroll1.Tables("dtgaji").Rows(n).Item(3)
                    nilai = 0
                    For Each row As DataRow In DSPayroll1.Tables("dtgaji").Select("nik='" & nik & "'", "nik")
                        If row(8) = "(+)" Then
                            nilai = nilai + row(7)
                        End If
                        If row(8) = "(-)" Then
                            nilai = nilai - row(7)
                        End If
                    Next
                    For Each row As DataRow In DSPayroll1.Tables("dtgaji").Select("nik='" & nik & "'", "nik")
                        row(5) = nilai
                    Next

                End If
            Next
        Catch myerror As Exception
            MessageBox.Show("Error code " + myerror.Message)
        End Try
        ' The connection is closed whether or not the query failed.
        Cnn.Close()
    End Sub
    Public Sub LapPajak()
        Dim Cnn As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim qrysel, branch, sql, nik, periode, resign As String
        Dim total As Decimal
        Dim tgljoin, tglresign, trdate As Date
        Dim bln, year As Integer
        Dim bstrjoin As Boolean
        qrysel = ""
        branch = ""
        Try
            branch = CboBra.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try
        Cnn = NorneMex1.F_con(strsvr, strusr, strpass, StrdbPersonalia)
        ' The table is cleared first, so it holds only rows from this run.
        DSPayroll1.Tables("DtGajiPajak").Rows.Clear()
        Try
            Cnn.Open()

            ' This first query gives each employee's component 1 total for the year; the three
            ' later queries adjust the rows it creates.
            qrysel = "select a.`nik`,sum(a.`total`) as `total`,b.`namek`,b.`tgl_klrkrj`,b.`tgl_mskkrj` from `krwn_sal_byr` a, `apk_pribadi` b where a.`branch`=b.`branch` and a.`nik`=b.`nik` and a.`branch`=@branch and a.`year`=@year"
            qrysel &= " and a.`cd_kom`='1' group by a.`year`,a.`nik` order by a.`year`,a.`nik`"
            Dim Cmd = New MySqlCommand(qrysel, Cnn)
            Cmd.Parameters.AddWithValue("@branch", branch)
            Cmd.Parameters.AddWithValue("@year", TBoxTahun.Text)
            Dim da = Cmd.ExecuteReader()

            Do While da.Read
                bstrjoin = True
                year = 0
                bln = 0
                periode = ""
                resign = ""
                ' A null join date fails the Date cast and leaves periode empty, and the start
                ' month is taken as 1.
                Try
                    tgljoin = da("tgl_mskkrj")
                    periode = tgljoin.ToString("dd-MM-yy")
                    Select Case tgljoin.Year.ToString.Trim
                        Case TBoxTahun.Text.Trim
                            year = tgljoin.Month
                        Case Is < TBoxTahun.Text.Trim
                            year = 1
                    End Select
                Catch myerror As Exception
                    year = 1
                End Try
                ' A null resign date fails the Date cast, so bln stays 0 and resign stays empty. A
                ' resign year before the report year drops the employee.
                Try
                    tglresign = da("tgl_klrkrj")
                    resign = tglresign.ToString("dd-MM-yy")
                    Select Case tglresign.Year.ToString.Trim
                        Case TBoxTahun.Text.Trim
                            bln = tglresign.Month
                    End Select
                    If tglresign.Year < TBoxTahun.Text Then
                        bstrjoin = False
                    End If
                Catch myerror As Exception
                End Try
                ' Months worked run from the start month to December, or to the resign month if
                ' the resignation falls in the report year. A March join with no resignation gives
                ' 12-3+1 = 10, and an earlier join with an August resignation gives 8-1+1 = 8.
                If bln = 0 Then
                    year = 12 - year + 1
                Else
                    year = bln - year + 1
                End If
                nik = IIf(IsDBNull(da("nik")) = True, "", da("nik"))
                nik = Microsoft.VisualBasic.Right(Space(10) & nik, 10)
                nik = Microsoft.VisualBasic.Left(nik, nik.Length - 4) & "-" & Microsoft.VisualBasic.Right(nik, 4)
                nik = nik.Trim
                If bstrjoin = True Then
                    Dim rowNew = DSPayroll1.Tables("DtGajiPajak").NewRow()
                    rowNew(0) = nik
                    rowNew(1) = IIf(IsDBNull(da("namek")) = True, "", da("namek"))
                    rowNew(2) = periode
                    rowNew(3) = resign
                    rowNew(4) = IIf(IsDBNull(da("total")) = True, 0, da("total"))
                    rowNew(5) = 0
                    rowNew(6) = year
                    DSPayroll1.Tables("DtGajiPajak").Rows.Add(rowNew)
                End If
            Loop
            da.Close()
            ' Reads the jenis 1 rows from trhsmfa: each gives a nik with a date, and sql holds
            ' that formatted nik rather than query text.
            qrysel = "select trno,trdate, nik from trhsmfa where `branch`=@branch and `jenis`=1"
            Cmd = New MySqlCommand(qrysel, Cnn)
            Cmd.Parameters.AddWithValue("@branch", branch)
            da = Cmd.ExecuteReader()
            sql = ""
            Do While da.Read
                sql = IIf(IsDBNull(da("nik")) = True, "", da("nik"))
                ' A null trdate fails the Date cast outside any inner Try, which ends the whole
                ' report in the error message.
                trdate = da("trdate")
                sql = Microsoft.VisualBasic.Right(Space(10) & sql, 10)
                sql = Microsoft.VisualBasic.Left(sql, sql.Length - 4) & "-" & Microsoft.VisualBasic.Right(sql, 4)
                sql = sql.Trim
                ' Only the first matching row is touched. A date in the report year becomes the
                ' resign column and removes the months after it, so 12 months with a September
                ' date gives 12-(12-9) = 9. A date in any other year deletes the row, so the later
                ' passes no longer find it.
                For Each row As DataRow In DSPayroll1.Tables("DtGajiPajak").Select("nik='" & sql.Trim & "'", "nik")
                    Select Case trdate.Year.ToString.Trim
                        Case TBoxTahun.Text.Trim
                            row(3) = trdate.ToString("dd-MM-yy")
                            row(6) -= 12 - trdate.Month
                            Exit For
                        Case Else
                            row.Delete()
                    End Select
                    Exit For
                Next
            Loop
            da.Close()
            ' Component 9 totals are subtracted from column 4 of the employee's row; a nik with no
            ' row is skipped.
            qrysel = "select a.`nik`,sum(a.`total`) as `total`,b.`namek`,b.`tgl_klrkrj`,b.`tgl_mskkrj` from `krwn_sal_byr` a, `apk_pribadi` b where a.`branch`=b.`branch` and a.`nik`=b.`nik` and a.`branch`=@branch and a.`year`=@year"
            qrysel &= " and a.`cd_kom`='9'  group by a.`year`,a.`nik` order by a.`year`,a.`nik`"
            Cmd = New MySqlCommand(qrysel, Cnn)
            Cmd.Parameters.AddWithValue("@branch", branch)
            Cmd.Parameters.AddWithValue("@year", TBoxTahun.Text)
            da = Cmd.ExecuteReader()
            Do While da.Read
                sql = IIf(IsDBNull(da("nik")) = True, "", da("nik"))
                total = IIf(IsDBNull(da("total")) = True, 0, da("total"))
                sql = Microsoft.VisualBasic.Right(Space(10) & sql, 10)
                sql = Microsoft.VisualBasic.Left(sql, sql.Length - 4) & "-" & Microsoft.VisualBasic.Right(sql, 4)
                sql = sql.Trim
                For Each row As DataRow In DSPayroll1.Tables("DtGajiPajak").Select("nik='" & sql.Trim & "'", "nik")
                    row(4) -= total
                    Exit For
                Next

            Loop
            da.Close()
            ' All components other than 1, 9 and 10 are summed into column 5, which starts at 0
            ' for each row.
            qrysel = "select a.`nik`,sum(a.`total`) as `total`,b.`namek`,b.`tgl_klrkrj`,b.`tgl_mskkrj` from `krwn_sal_byr` a, `apk_pribadi` b where a.`branch`=b.`branch` and a.`nik`=b.`nik` and a.`branch`=@branch and a.`year`=@year"
            qrysel &= " and a.`cd_kom`<>'1' and a.`cd_kom`<>'9' and a.`cd_kom`<>'10' group by a.`year`,a.`nik` order by a.`year`,a.`nik`"
            Cmd = New MySqlCommand(qrysel, Cnn)
            Cmd.Parameters.AddWithValue("@branch", branch)
            Cmd.Parameters.AddWithValue("@year", TBoxTahun.Text)
            da = Cmd.ExecuteReader()
            Do While da.Read
                sql = IIf(IsDBNull(da("nik")) = True, "", da("nik"))
                total = IIf(IsDBNull(da("total")) = True, 0, da("total"))
                sql = Microsoft.VisualBasic.Right(Space(10) & sql, 10)
                sql = Microsoft.VisualBasic.Left(sql, sql.Length - 4) & "-" & Microsoft.VisualBasic.Right(sql, 4)
                sql = sql.Trim
                For Each row As DataRow In DSPayroll1.Tables("DtGajiPajak").Select("nik='" & sql.Trim & "'", "nik")
                    row(5) += total
                    Exit For
                Next

            Loop
            da.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code " + myerror.Message)
        End Try
        Cnn.Close()
    End Sub
End Class
