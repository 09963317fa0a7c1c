' Builds per-employee attendance totals and prints pay slips for the payroll form.
' PCekRekapAbsensi reads the branch and period picked in the combo boxes, counts attendance rows
' by status, and writes the counts back as one batch of UPDATE statements. The print handler asks
' for a yyyyMM period, loads salary and tax component rows, and merges them per selected grid
' employee into a DSPayroll table for a Crystal report. The context-menu handler stops the print
' menu from opening on an empty grid. Each routine opens and closes the shared mycn connection
' itself.
Imports LumenWorks.Framework.IO.Csv
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Documents.Excel
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class FrmGaji
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Tallies attendance per nik for the selected branch and period, then stores the totals in
    ''' absensi1 for that year and month. It only updates rows already in absensi1 and inserts none.
    ''' </summary>
    Public Sub PCekRekapAbsensi()
        Dim strcab As String = ""
        ' Working table: column 0 holds the nik, and columns 1 to 8 hold the counts in the order
        ' hadir, sakit, ijin, alpha, lambat, dinas, cuti, cutim. The Select Case blocks below
        ' write to these columns by index, so the order must not change.
        Dim dc1, dc2, dc3, dc4, dc5, dc6, dc7, dc8, dc9 As New DataColumn
        Dim dt1 As New DataTable
        Dim dr_dr As DataRow
        Dim DrDetail As DataRow
        Dim date1, Date2 As Date
        Dim mh, yh As Integer

        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        dc1.ColumnName = "nik"
        dc1.DefaultValue = 0
        dc2.ColumnName = "hadir"
        dc2.DefaultValue = 0
        dc3.ColumnName = "sakit"
        dc3.DefaultValue = 0
        dc4.ColumnName = "ijin"
        dc4.DefaultValue = 0
        dc5.ColumnName = "alpha"
        dc5.DefaultValue = 0
        dc6.ColumnName = "lambat"
        dc6.DefaultValue = 0
        dc7.ColumnName = "dinas"
        dc7.DefaultValue = 0
        dc8.ColumnName = "cuti"
        dc8.DefaultValue = 0
        dc9.ColumnName = "cutim"
        dc9.DefaultValue = 0
        dt1.Columns.Add(dc1)
        dt1.Columns.Add(dc2)
        dt1.Columns.Add(dc3)
        dt1.Columns.Add(dc4)
        dt1.Columns.Add(dc5)
        dt1.Columns.Add(dc6)
        dt1.Columns.Add(dc7)
        dt1.Columns.Add(dc8)
        dt1.Columns.Add(dc9)
        Try
            ' If no branch is selected, the error is swallowed and the branch stays empty, so the
            ' query matches only rows with an empty branch.
            strcab = CboBra.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try
        Try
            ' The period row supplies the year (cell 1), month (cell 2), and the first and last
            ' dates (cells 3 and 4). A missing selection throws here and goes to the message box.
            yh = Integer.Parse(CBoHitGjPeriod.ActiveRow.Cells(1).Value)
            mh = Integer.Parse(CBoHitGjPeriod.ActiveRow.Cells(2).Value)
            Date1 = CBoHitGjPeriod.ActiveRow.Cells(3).Value
            Date2 = CBoHitGjPeriod.ActiveRow.Cells(4).Value

            mycn.Open()
            ' The dates go into the SQL as bare yyyyMMdd digits, for example between 20140701 and
            ' 20140731. Rows flagged hr_libur='1' are excluded. Grouping gives one count per nik
            ' and status.
            mySQL = "select `nik`,count(`status`) as jlh,`status` from absensi where `branch`=@branch and " &
             "(trdate between " & Date1.ToString("yyyyMMdd") & " and " & Date2.ToString("yyyyMMdd") & ") and `hr_libur`<>'1' " &
             "group by `nik`,`status`,`hr_libur` order by `nik`,`status`,`hr_libur`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strcab)
            Dim MyReader As MySqlDataReader
            MyReader = myCommand.ExecuteReader

            Do While MyReader.Read()
                Dim ny, sy As String
                Dim a1 As Integer
                Dim ada As Boolean

                ny = IIf(IsDBNull(MyReader.Item("nik")) = True, "", MyReader.Item("nik"))
                sy = IIf(IsDBNull(MyReader.Item("status")) = True, "", MyReader.Item("status"))
                a1 = IIf(IsDBNull(MyReader.Item("jlh")) = True, "", MyReader.Item("jlh"))
                ada = False
                ' Each status is added into the nik's existing row if there is one, otherwise into
                ' a new row below. Example: nik 1001 returns status L with jlh 2 and an empty
                ' status with jlh 18. The result is hadir 20 and lambat 2.
                For Each dr_dr In dt1.Select("nik='" & ny.Trim & "'", "nik")
                    ada = True
                    ' L (lambat) and D (dinas) also count as present, so they feed hadir as well
                    ' as their own column. An empty status counts only as present. Any other
                    ' status code adds nothing.
                    Select Case sy.Trim.ToUpper
                        Case "A"
                            DrDetail = dr_dr
                            DrDetail(4) += a1
                        Case "S"
                            DrDetail = dr_dr
                            DrDetail(2) += a1
                        Case "I"
                            DrDetail = dr_dr
                            DrDetail(3) += a1
                        Case "L"
                            DrDetail = dr_dr
                            DrDetail(1) += a1
                            DrDetail = dr_dr
                            DrDetail(5) += a1
                        Case "D"
                            DrDetail = dr_dr
                            DrDetail(1) += a1
                            DrDetail = dr_dr
                            DrDetail(6) += a1
                        Case "C"
                            DrDetail = dr_dr
                            DrDetail(7) += a1
                        Case "CM"
                            DrDetail = dr_dr
                            DrDetail(8) += a1
                        Case ""
                            DrDetail = dr_dr
                            DrDetail(1) += a1
                    End Select
                Next
                ' First time this nik appears: every count starts at zero, and this status is
                ' written directly. A status not listed in the Select Case still produces a row of
                ' zeros.
                If ada = False Then
                    dr_dr = dt1.NewRow
                    dr_dr(0) = ny
                    dr_dr(1) = 0
                    dr_dr(2) = 0
                    dr_dr(3) = 0
                    dr_dr(4) = 0
                    dr_dr(5) = 0
                    dr_dr(6) = 0
                    dr_dr(7) = 0
                    dr_dr(8) = 0
                    Select Case sy.Trim.ToUpper
                        Case "A"
                            dr_dr(4) = a1
                        Case "S"
                            dr_dr(2) = a1
                        Case "I"
                            dr_dr(3) = a1
                        Case "L"
                            dr_dr(1) = a1
                            dr_dr(5) = a1
                        Case "D"
                            dr_dr(1) = a1
                            dr_dr(6) = a1
                        Case "C"
                            dr_dr(7) = a1
                        Case "CM"
                            dr_dr(8) = a1
                        Case ""
                            dr_dr(1) = a1
                    End Select

                    dt1.Rows.Add(dr_dr)
                End If


            Loop
            MyReader.Close()
            ' The RichTextBox only collects the statement text. All updates run as one
            ' multi-statement command.
            Dim rept As New RichTextBox
            Dim nikParams As New List(Of String)
            For Each dr_dr In dt1.Rows
                ' Counts, year and month are inlined into the SQL. Branch and nik are parameters.
                ' The nik placeholder index is taken before the nik is added to the list, so
                ' statement k uses @nik k. For example, the third row uses @nik2 together with
                ' nikParams(2).
                rept.AppendText("Update absensi1 set `jhadir`=" & dr_dr(1) & ",`jsakit`=" & dr_dr(2) & ",`jijin`=" & dr_dr(3) & ",`jalpa`=" & dr_dr(4) & _
                                ",`jlambat`=" & dr_dr(5) & ",`jdinas`=" & dr_dr(6) & ",`jcuti`=" & dr_dr(7) & ",`jcutim`=" & dr_dr(8) & " where `branch`=@branch" & _
                                " and `tahun`=" & yh & " and `bulan`=" & mh & " and `nik`=@nik" & nikParams.Count & ";" & vbCrLf)
                nikParams.Add(dr_dr(0).ToString.Trim)
            Next
            ' If no attendance rows were found, no command is sent.
            If rept.Text.Trim <> "" Then
                myCommand = New MySqlCommand(rept.Text, mycn)
                myCommand.Parameters.AddWithValue("@branch", strcab)
                For idx As Integer = 0 To nikParams.Count - 1
                    myCommand.Parameters.AddWithValue("@nik" & idx, nikParams(idx))
                Next
                myCommand.ExecuteNonQuery()
            End If
        Catch ex As Exception
            ' Any failure, including a missing period selection, ends up here. The connection is
            ' still closed afterwards.
            MessageBox.Show("Error code " & ex.Message)
        End Try
        mycn.Close()
    End Sub
    Private Sub PrintSlipGajiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintSlipGajiToolStripMenuItem.Click
        Dim dgj, dgj1, dy1 As DataRow
        Dim xper As String, strbra As String = ""
        Dim mySQL As String
        ' The period must be entered as yyyyMM. Anything not exactly 6 characters long, including
        ' the empty result of Cancel, skips all of the work.
        xper = InputBox("Masukan Tahun dan Bulan " & vbCrLf & " Contoh: Print Slip Gaji Juli 2014 maka isi=201407", "Cetak Slip Gaji")
        Dim dsgj, dsgjpjk As New DataSet
        Dim dtgaji As New DSPayroll
        Dim ada As Boolean
        Me.Cursor = Cursors.WaitCursor
        If xper.Length = 6 Then
            Try
                strbra = CboBra.ActiveRow.Cells(1).Text
            Catch ex As Exception
            End Try
            ada = False
            mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
            Try
                ' Salary components for the period, with the component name from
                ' master_komponen_sal. Row columns used below: 1 nama, 2 kom_faktor, 3 total, 4
                ' keterangan, 7 cd_kom.
                mySQL = "select distinct a.nik,a1.`nama`,a.`kom_faktor`,a.`total`,a.`keterangan`,a.`hari_bayar`,a.`tgl_thr`,a.`cd_kom` from `krwn_sal_byr` a " & _
                        "left join master_komponen_sal a1 on (a1.`branch`=a.`branch` and a1.code=a.cd_kom) where a.`branch`=@branch" & _
                        " and a.`year`=@year and a.`month`=@month ORDER BY a.`year`,a.`month`,a.`tgl_thr`,a.`cd_kom`,a.`kom_faktor`"
                Dim da As New MySqlDataAdapter(mySQL, mycn)
                da.SelectCommand.Parameters.AddWithValue("@branch", strbra)
                da.SelectCommand.Parameters.AddWithValue("@year", Microsoft.VisualBasic.Left(xper, 4))
                da.SelectCommand.Parameters.AddWithValue("@month", Microsoft.VisualBasic.Right(xper, 2))
                da.Fill(dsgj, "Mytable")
                ' Tax-basis components for the same period. In these rows, column 1 is nama, 3 is
                ' total and 4 is cd_kom.
                mySQL = "select distinct a.nik,a1.`nama`,a.`kom_faktor`,a.`total`,a.`cd_kom` from `krwn_sal_byr_pjk` a " & _
                        "left join master_komponen_sal a1 on (a1.`branch`=a.`branch` and a1.code=a.cd_kom) where a.`branch`=@branch" & _
                        " and a.`year`=@year and a.`month`=@month ORDER BY a.`year`,a.`month`,a.`cd_kom`,a.`kom_faktor`"
                da = New MySqlDataAdapter(mySQL, mycn)
                da.SelectCommand.Parameters.AddWithValue("@branch", strbra)
                da.SelectCommand.Parameters.AddWithValue("@year", Microsoft.VisualBasic.Left(xper, 4))
                da.SelectCommand.Parameters.AddWithValue("@month", Microsoft.VisualBasic.Right(xper, 2))
                da.Fill(dsgjpjk, "Mytable")
                ' Only employees selected in GrdFormal are printed. Grid cell 4 is the key used to
                ' look up salary rows, while cell 1 is what the slip stores as its nik and uses
                ' for later lookups.
                For Each row1 As Infragistics.Win.UltraWinGrid.UltraGridRow In GrdFormal.Selected.Rows
                    For Each dgj In dsgj.Tables(0).Select("nik='" & row1.Cells(4).Value & "'", "nik")
                        dy1 = dtgaji.Tables("DtSlip").NewRow()
                        With dy1
                            dy1(0) = strcompany
                            ' The month name comes from a 3-letter slice of the joined month
                            ' string. Month 07 starts at ((7-1)*3)+1 = 19, which gives "Jul".
                            dy1(1) = "SLIP GAJI Bulan " & Mid("JanFebMarAprMeiJunJulAguSepOktNovDes", ((Microsoft.VisualBasic.Right(xper, 2) - 1) * 3) + 1, 3) & " " & Microsoft.VisualBasic.Left(xper, 4)
                            dy1(2) = row1.Cells(2).Text
                            dy1(3) = row1.Cells(1).Text.Trim
                            dy1(4) = strcabang
                            ' A "+" factor makes an earning line (type 1) with the total as its
                            ' amount. Any other factor makes a deduction line (type 2), where the
                            ' total is subtracted from the new row's column 7.
                            If dgj(2).ToString = "+" Then
                                dy1(5) = 1
                                dy1(7) = dgj(3)
                            Else
                                dy1(5) = 2
                                dy1(7) -= dgj(3)
                            End If
                            dy1(6) = dgj(4)
                            ' A blank keterangan falls back to the component name as the line's
                            ' label.
                            If dgj(4).ToString.Trim = "" Then
                                dy1(6) = dgj(1)
                            End If
                            dy1(8) = dgj(7)
                        End With
                        dtgaji.Tables("DtSlip").Rows.Add(dy1)
                    Next
                    ' Each tax component is merged into both an earning line and a deduction line
                    ' for the same component code. Its total is added to one and subtracted from
                    ' the other, so its net effect on the slip is zero.
                    For Each dgj In dsgjpjk.Tables(0).Select("nik='" & row1.Cells(4).Value & "'", "nik")
                        ada = False
                        ' Only the first matching earning line is adjusted. Exit For stops after
                        ' one match.
                        For Each dy1 In dtgaji.Tables("DtSlip").Select("nik='" & row1.Cells(1).Text.Trim & "' and cdkom='" & dgj(4) & "' and jenis='1'", "nik,cdkom,jenis")
                            dy1(7) += dgj(3) : ada = True : Exit For
                        Next
                        If ada = False Then
                            dgj1 = dtgaji.Tables("DtSlip").NewRow()
                            dgj1(0) = strcompany
                            dgj1(1) = "SLIP GAJI Bulan " & Mid("JanFebMarAprMeiJunJulAguSepOktNovDes", ((Microsoft.VisualBasic.Right(xper, 2) - 1) * 3) + 1, 3) & " " & Microsoft.VisualBasic.Left(xper, 4)
                            dgj1(2) = row1.Cells(2).Text
                            dgj1(3) = row1.Cells(1).Text.Trim
                            dgj1(4) = strcabang
                            dgj1(5) = 1
                            dgj1(7) = dgj(3)
                            dgj1(6) = dgj(1)
                            dgj1(8) = dgj(4)
                            dtgaji.Tables("DtSlip").Rows.Add(dgj1)
                        End If
                        ada = False
                        ' Same merge for the deduction side. The total is added as a negative
                        ' value to the first type-2 line with this nik and component code.
                        For Each dy1 In dtgaji.Tables("DtSlip").Select("nik='" & row1.Cells(1).Text.Trim & "' and cdkom='" & dgj(4) & "' and jenis='2'", "nik,cdkom,jenis")
                            dy1(7) += -dgj(3) : ada = True : Exit For
                        Next
                        If ada = False Then
                            dgj1 = dtgaji.Tables("DtSlip").NewRow()
                            dgj1(0) = strcompany
                            dgj1(1) = "SLIP GAJI Bulan " & Mid("JanFebMarAprMeiJunJulAguSepOktNovDes", ((Microsoft.VisualBasic.Right(xper, 2) - 1) * 3) + 1, 3) & " " & Microsoft.VisualBasic.Left(xper, 4)
                            dgj1(2) = row1.Cells(2).Text
                            dgj1(3) = row1.Cells(1).Text.Trim
                            dgj1(4) = strcabang
                            dgj1(5) = 2
                            ' A new deduction line gets its amount by subtracting the tax total
                            ' from the row's starting value, the same way salary deductions do.
                            dgj1(7) -= dgj(3)
                            dgj1(6) = dgj(1)
                            dgj1(8) = dgj(4)
                            dtgaji.Tables("DtSlip").Rows.Add(dgj1)
                        End If
                    Next
                Next
            Catch ex As Exception
                MessageBox.Show("Error code " & ex.Message)
                Me.Cursor = Cursors.Default
                Exit Sub
            End Try

            ' An error above shows its message and stops, so no partial slip prints.
            If dtgaji.Tables("DtSlip").Rows.Count > 0 Then
                Dim cr As New RptFrmGajiSlip
                ' The stamp has the form user\yyyyMMdd\HHmmss, for example USER1\20140731\093005.
                ' Each part is left-padded to two digits through Right("00" & n, 2).
                Dim strprt As String = strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & _
                    "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
                cr.SetDataSource(dtgaji)
                cr.SetParameterValue("strprinted", strprt)
                ' One copy, collated, all pages.
                cr.PrintToPrinter(1, True, 0, 0)
                ' The report object is released right after printing. Nothing is kept on the form.
                cr.Dispose()
            Else
                MessageBox.Show("Data tidak ada")
            End If
        End If
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub CMenuPrintSlip_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CMenuPrintSlip.Opening
        Try
            ' The print menu is cancelled when the grid has no rows, and also when reading the row
            ' count throws.
            If GrdFormal.Rows.Count <= 0 Then e.Cancel = True
        Catch ex As Exception
            e.Cancel = True
        End Try
    End Sub

End Class
