' Both methods fill the shared dtgaji table of DSPayroll1 from a MySQL join of krwn_sal_byr and
' apk_pribadi. They filter on the branch, optional department and period picked in CboBra, CBoDep
' and CboPeriod. LapTHR clears the table, reads only rows whose tgl_thr is set, and folds them
' into one row per formatted NIK holding a signed total. LapDetail does not clear the table. It
' reads rows whose tgl_thr is null, adds one row per component, then makes a second pass that
' writes each NIK's signed net into column 5 of all that NIK's rows. Both map department codes to
' names through DtDep.
Imports System.Runtime.InteropServices
Imports System.IO.File
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmGajiPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the THR report rows: one dtgaji row per employee, with column 5 the sum of total for
    ''' "+" rows minus the sum for "-" rows.
    ''' </summary>
    Sub LapTHR()
        Dim Mysqlconn As New MySqlConnection
        Dim sSQL As String = ""
        Dim Y As Integer
        Dim StrBra As String = ""
        Dim StrDep As String = ""
        Dim stkom As String = ""
        Dim StrNIK, StrNama, TglMskrj, TglKeluar, Ket, st As String
        Dim iGapok As Integer
        Dim iYear As Integer = 0
        Dim iMonth As Integer = 0
        Dim dRowDW As System.Data.DataRow
        Dim dr As DataRow
        Cursor = Cursors.WaitCursor
        Ket = ""
        ' With no active branch row the empty catch leaves StrBra empty, and the query then
        ' filters on that empty value; an empty department instead drops the department filter
        ' below.
        Try
            StrBra = CboBra.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try
        Try
            StrDep = CBoDep.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try

        Try
            ' The year is the first four characters of the period text and the month comes from
            ' cell 3. If either fails, both may stay 0, and the Mid call building the period label
            ' then throws inside the Try and is reported by the message box.
            iYear = Integer.Parse(Microsoft.VisualBasic.Left(CboPeriod.ActiveRow.Cells(0).Text, 4))
            iMonth = CType(CboPeriod.ActiveRow.Cells(3).Value, Integer)
        Catch ex As Exception
        End Try

        Mysqlconn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            Mysqlconn.Open()

            ' Year and month are concatenated as integers, while branch and department go in as
            ' parameters.
            sSQL = "select a.`nik`,a.`total`,b.`namek`,b.`cd_dep`,a.`kom_faktor`,b.`tgl_klrkrj`,b.`tgl_mskkrj`,a.`tgl_thr` " &
                    "from `krwn_sal_byr` a, `apk_pribadi` b " &
                    "where a.`branch`=b.`branch` and a.`nik`=b.`nik` and a.`branch`=@branch " &
                    "and a.`year`=" & iYear & " and a.`month`=" & iMonth
            If StrDep <> "" Then
                sSQL = sSQL & " and b.`cd_dep`=@dep"
            End If

            ' Only rows with a THR date are kept, ordered by department then NIK.
            sSQL = sSQL &
                " and isnull(a.`tgl_thr`)=false order by b.`cd_dep`,a.`nik`"

            Dim mysqlcommand As New MySqlCommand(sSQL, Mysqlconn)
            mysqlcommand.Parameters.AddWithValue("@branch", StrBra)
            If StrDep <> "" Then
                mysqlcommand.Parameters.AddWithValue("@dep", StrDep)
            End If
            Dim myReader As MySqlDataReader = mysqlcommand.ExecuteReader
            ' The month label is a 3-character slice. iMonth 3 gives start (3-1)*3+1 = 7, which
            ' yields "Mar".
            st = "Periode : " + Mid("JanFebMarAprMeiJunJulAguSepOktNovDes", ((iMonth - 1) * 3) + 1, 3) + " " + CStr(iYear)
            ' Clearing here means the table holds only this run's THR rows.
            DSPayroll1.Tables("dtgaji").Rows.Clear()
            Dim TglTHR As String = ""
            While myReader.Read
                stkom = IIf(IsDBNull(myReader.Item("cd_dep")) = True, "", myReader.Item("cd_dep"))
                StrNIK = IIf(IsDBNull(myReader.Item("nik")) = True, "", myReader.Item("nik"))
                StrNama = IIf(IsDBNull(myReader.Item("namek")) = True, "", myReader.Item("namek"))
                iGapok = IIf(IsDBNull(myReader.Item("total")) = True, 0, myReader.Item("total"))
                Ket = IIf(IsDBNull(myReader.Item("kom_faktor")) = True, "", myReader.Item("kom_faktor"))
                TglMskrj = IIf(IsDBNull(myReader.Item("tgl_mskkrj")) = True, "", myReader.Item("tgl_mskkrj"))
                TglKeluar = IIf(IsDBNull(myReader.Item("tgl_klrkrj")) = True, "", myReader.Item("tgl_klrkrj"))
                TglTHR = IIf(IsDBNull(myReader.Item("tgl_thr")) = True, "", myReader.Item("tgl_thr"))

                ' Pads to 10 characters, then puts a dash before the last four and trims. For
                ' example, "123456" becomes "    123456", then "    12-3456", then "12-3456". A
                ' NIK longer than 10 keeps only its last 10 characters.
                StrNIK = Microsoft.VisualBasic.Right(Space(10) & StrNIK, 10)
                StrNIK = Microsoft.VisualBasic.Left(StrNIK, StrNIK.Length - 4) & "-" &
                         Microsoft.VisualBasic.Right(StrNIK, 4)

                StrNIK = StrNIK.Trim

                ' Replaces the department code with the name in column 0 of the DtDep row whose
                ' column 1 matches; with no match the code stays as read.
                For Y = 0 To DtDep.Rows.Count - 1
                    If stkom.Trim = DtDep.Rows(Y).Item(1).ToString.Trim Then
                        stkom = DtDep.Rows(Y).Item(0)
                        Exit For
                    End If
                Next

                Dim Found As Boolean = False
                ' An existing row for this NIK absorbs the amount. A kom_faktor other than "+" or
                ' "-" changes nothing but still counts as found, so no second row is added.
                For Each dRowDW In DSPayroll1.Tables("dtgaji").Select("nik='" & StrNIK & "'", "nik")
                    If Ket = "+" Then
                        dRowDW(5) += iGapok
                    End If
                    If Ket = "-" Then
                        dRowDW(5) -= iGapok
                    End If
                    Found = True
                Next
                If Not Found Then
                    ' Column 4 combines name, join date, resign date when present, and THR date
                    ' into one label.
                    dr = DSPayroll1.Tables("dtgaji").NewRow
                    dr(0) = CboBra.Text
                    dr(1) = st
                    dr(2) = stkom
                    dr(3) = StrNIK
                    dr(4) = StrNama + " (Join: " + TglMskrj
                    If TglKeluar <> "" Then
                        dr(4) = dr(4) & " Resign: " & TglKeluar & " THR: " & TglTHR & ")"
                    Else
                        dr(4) = dr(4) & " THR: " & TglTHR & ")"
                    End If

                    ' Starting from 0 means a first row with an unsigned kom_faktor leaves the
                    ' total at 0 until later rows adjust it.
                    dr(5) = 0
                    If Ket = "+" Then
                        dr(5) += iGapok
                    End If
                    If Ket = "-" Then
                        dr(5) -= iGapok
                    End If
                    DSPayroll1.Tables("dtgaji").Rows.Add(dr)
                End If
            End While
            myReader.Close()

        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
        End Try
        ' Runs after the Try block, so the connection is closed whether the query succeeded or the
        ' error was shown.
        Mysqlconn.Close()
    End Sub

    ''' <summary>
    ''' Builds the detail report, one row per salary component of each employee, with column 5 later
    ''' set to that employee's net.
    ''' </summary>
    Sub LapDetail()
        Dim Mysqlconn As New MySqlConnection
        Dim sSQL As String = ""
        Dim Y As Integer
        Dim StrBra As String = ""
        Dim StrDep As String = ""
        Dim stkom As String = ""
        Dim StrNIK, StrNama, TglMskrj, TglKeluar, Ket, stOrder, Tinggi As String
        Dim iGapok, iOrder As Integer
        Dim iYear As Integer = 0
        Dim iMonth As Integer = 0
        Dim dRowDW As System.Data.DataRow
        Dim dr As DataRow
        Cursor = Cursors.WaitCursor
        Try
            StrBra = CboBra.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try
        Try
            StrDep = CBoDep.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try

        Try
            iYear = Integer.Parse(Microsoft.VisualBasic.Left(CboPeriod.ActiveRow.Cells(0).Text, 4))
            iMonth = CType(CboPeriod.ActiveRow.Cells(3).Value, Integer)
        Catch ex As Exception
        End Try

        Mysqlconn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            Mysqlconn.Open()

            sSQL = "select a.`nik`,a.`cd_kom`,a.`kom_faktor`,a.`total`,a.`keterangan`," &
                    "b.`namek`,b.`cd_dep`,a.`hari_bayar`,b.`tgl_klrkrj`,b.`tgl_mskkrj` " &
                    "from `krwn_sal_byr` a, `apk_pribadi` b where a.`branch`=b.`branch` " &
                    "and a.`nik`=b.`nik` and a.`branch`=@branch " &
                    "and a.`year`=" & iYear & " and a.`month`=" & iMonth
            If StrDep <> "" Then
                sSQL = sSQL & " and b.`cd_dep`=@dep"
            End If

            ' isnull(tgl_thr) keeps only non-THR rows. Ordering by NIK within department keeps
            ' each employee's rows together for the second pass.
            sSQL = sSQL &
                " and isnull(a.`tgl_thr`) order " &
                "by a.`year`,a.`month`,b.`cd_dep`,a.`nik`,a.`cd_kom`"


            Dim mysqlcommand As New MySqlCommand(sSQL, Mysqlconn)
            mysqlcommand.Parameters.AddWithValue("@branch", StrBra)
            If StrDep <> "" Then
                mysqlcommand.Parameters.AddWithValue("@dep", StrDep)
            End If
            Dim myReader As MySqlDataReader = mysqlcommand.ExecuteReader
            ' No Rows.Clear here, so new rows are appended to whatever dtgaji already holds, and
            ' those older rows also enter the per-NIK net below.
            Dim StrPerl As String = "Periode : " + Mid("JanFebMarAprMeiJunJulAguSepOktNovDes", ((iMonth - 1) * 3) + 1, 3) + " " + CStr(iYear)
            iOrder = 0
            While myReader.Read
                stkom = IIf(IsDBNull(myReader.Item("cd_dep")) = True, "", myReader.Item("cd_dep"))
                StrNIK = IIf(IsDBNull(myReader.Item("nik")) = True, "", myReader.Item("nik"))
                StrNama = IIf(IsDBNull(myReader.Item("namek")) = True, "", myReader.Item("namek"))
                iGapok = IIf(IsDBNull(myReader.Item("total")) = True, 0, myReader.Item("total"))
                Tinggi = IIf(IsDBNull(myReader.Item("cd_kom")) = True, "", myReader.Item("cd_kom"))
                iOrder = IIf(IsDBNull(myReader.Item("hari_bayar")) = True, 0, myReader.Item("hari_bayar"))
                ' Packs sign and paid days into one label, for example "+" with hari_bayar 22
                ' gives "(+/22)". The second pass reads its first two characters to decide the
                ' sign.
                stOrder = "(" & IIf(IsDBNull(myReader.Item("kom_faktor")) = True, "", myReader.Item("kom_faktor")) & "/" & iOrder.ToString.Trim & ")"
                Ket = IIf(IsDBNull(myReader.Item("keterangan")) = True, "", myReader.Item("keterangan"))
                TglMskrj = IIf(IsDBNull(myReader.Item("tgl_mskkrj")) = True, "", myReader.Item("tgl_mskkrj"))
                TglKeluar = IIf(IsDBNull(myReader.Item("tgl_klrkrj")) = True, "", myReader.Item("tgl_klrkrj"))

                StrNIK = Microsoft.VisualBasic.Right(Space(10) & StrNIK, 10)
                StrNIK = Microsoft.VisualBasic.Left(StrNIK, StrNIK.Length - 4) & "-" &
                         Microsoft.VisualBasic.Right(StrNIK, 4)

                StrNIK = StrNIK.Trim

                For Y = 0 To DtDep.Rows.Count - 1
                    If stkom.Trim = DtDep.Rows(Y).Item(1).ToString.Trim Then
                        stkom = DtDep.Rows(Y).Item(0)
                        Exit For
                    End If
                Next

                ' Component codes are looked up in Dtkomp column 0 and replaced by column 1, the
                ' reverse column order of the DtDep lookup.
                For Y = 0 To Dtkomp.Rows.Count - 1
                    If Tinggi.Trim = Dtkomp.Rows(Y).Item(0).ToString.Trim Then
                        Tinggi = Dtkomp.Rows(Y).Item(1)
                        Exit For
                    End If
                Next

                dr = DSPayroll1.Tables("dtgaji").NewRow
                dr(0) = CboBra.Text
                dr(1) = StrPerl
                dr(2) = stkom
                dr(3) = StrNIK
                dr(4) = StrNama + " ( Join: " + TglMskrj
                If TglKeluar <> "" Then
                    dr(4) = dr(4) & " Resign: " & TglKeluar & " )"
                Else
                    dr(4) = dr(4) & ")"
                End If
                ' Placeholder for the per-NIK net, filled in after all rows are read.
                dr(5) = 0
                dr(6) = Tinggi + " " + Ket
                ' Column 7 keeps this component's unsigned amount, and column 8 carries its sign
                ' for the netting pass.
                dr(7) = iGapok
                dr(8) = stOrder
                DSPayroll1.Tables("dtgaji").Rows.Add(dr)
            End While
            myReader.Close()
            StrNIK = ""
            ' Each time the NIK changes from the previous row, all rows with that NIK are summed,
            ' adding "(+" amounts and subtracting "(-" amounts, and the result goes into column 5
            ' of each of them. For example, "(+/22)" 5000 and "(-/22)" 1200 give 3800. If one
            ' NIK's rows were not contiguous, it would simply be recomputed with the same result.
            For Y = 0 To DSPayroll1.Tables("dtgaji").Rows.Count - 1
                If StrNIK <> DSPayroll1.Tables("dtgaji").Rows(Y).Item(3) Then
                    StrNIK = DSPayroll1.Tables("dtgaji").Rows(Y).Item(3)
                    iGapok = 0
                    For Each dRowDW In DSPayroll1.Tables("dtgaji").Select("nik='" & StrNIK & "'", "nik")
                        If Microsoft.VisualBasic.Left(dRowDW(8), 2) = "(+" Then
                            iGapok += dRowDW(7)
                        End If
                        If Microsoft.VisualBasic.Left(dRowDW(8), 2) = "(-" Then
                            iGapok -= dRowDW(7)
                        End If
                    Next
                    For Each dRowDW2 As System.Data.DataRow In DSPayroll1.Tables("dtgaji").Select("nik='" & StrNIK & "'", "nik")
                        dRowDW2(5) = iGapok
                    Next
                End If
            Next

        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
        End Try
        ' Closed after the Try block, so it also runs when an error was reported.
        Mysqlconn.Close()
    End Sub
End Class
