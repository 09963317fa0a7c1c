' Loads the salary periods and salary components for the branch picked in CboBra, moves focus
' between the entry controls when Enter is pressed, and builds the chosen payroll report in the
' CRptV viewer. Picking a branch fills DtPeriod and Dtkomp from MySQL. The period combos use
' DtPeriod's column layout, which the preview handler later reads back by position to get a year
' and month. In the preview handler, each checked radio button calls its own fill procedure to
' load DSPayroll1, then binds a report to that dataset, sets its header parameters and hands the
' report to the viewer.
Imports MySql.Data.MySqlClient
Partial Public Class FrmGajiPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Finds the branch code whose display text in column 0 matches the combo text and uses column
    ''' 1 as the filter. If nothing matches, mybranch stays empty and both queries run with an empty
    ''' branch value.
    ''' </summary>
    Private Sub CboBra_RowSelected(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboBra.RowSelected
        Dim mybranch As String = ""
        For Each myRow1 As DataRow In DtBra.Rows
            If CboBra.Text.Trim = myRow1(0).ToString().Trim Then
                mybranch = myRow1(1)
                Exit For
            End If
        Next

        Dim MyCnP As New MySqlConnection
        MyCnP = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)

        ' Limits the period list to a three-year window: the previous, current and next year.
        Dim yearfirst As Integer = Now.Year - 1
        Dim yearLast As Integer = Now.Year + 1

        Try

            MyCnP.Open()

            ' Clearing first keeps periods from a previously selected branch from staying in the
            ' list.
            DtPeriod.Rows.Clear()
            mySQL = "select `year`,`month`,`date_from`,`date_to` from `master_periode_salary` where branch=@branch and (`year` between " & yearfirst & " and " & yearLast & ") order by `year`,`month`"
            myCommand = New MySqlCommand(mySQL, MyCnP)
            myCommand.Parameters.AddWithValue("@branch", mybranch)
            Dim dr As MySqlDataReader = myCommand.ExecuteReader
            Dim intmonth As Integer
            Dim intyear As Integer
            While dr.Read
                intmonth = IIf(IsDBNull(dr.GetInt16("month")), 0, dr.GetInt16("month"))
                intyear = IIf(IsDBNull(dr.GetInt16("year")), 0, dr.GetInt16("year"))

                With DtPeriod
                    Dim rowV As DataRow
                    rowV = .NewRow
                    ' Column 0 is the year, two spaces and a month name taken from fixed
                    ' 9-character slots. For month 3 the start is 9*(3-1)+1 = 19, which yields
                    ' "Maret    ". The preview handler later parses the first 4 characters of this
                    ' text as the year, so the year must stay at the front.
                    rowV(0) = CStr(intyear) & "  " & Mid("Januari  Februari Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember ", 9 * (intmonth - 1) + 1, 9)
                    rowV(1) = dr.GetDateTime("date_from")
                    rowV(2) = dr.GetDateTime("date_to")
                    ' Column 3 keeps the numeric month so the preview can read it directly instead
                    ' of parsing the label.
                    rowV(3) = intmonth
                    .Rows.Add(rowV)
                End With
            End While

            ' The first reader must be closed before the second command runs on the same
            ' connection.
            dr.Close()

            Dtkomp.Rows.Clear()
            mySQL = "select nama, code from master_komponen_sal  where branch=@branch order by nama "
            myCommand = New MySqlCommand(mySQL, MyCnP)
            myCommand.Parameters.AddWithValue("@branch", mybranch)
            dr = myCommand.ExecuteReader
            While dr.Read
                With Dtkomp
                    Dim rowV As DataRow
                    rowV = .NewRow
                    ' Null code or name values are stored as empty strings, so Dtkomp column 0
                    ' holds the code and column 1 the name.
                    rowV(0) = IIf(IsDBNull(dr("code")), "", dr("code"))
                    rowV(1) = IIf(IsDBNull(dr("nama")), "", dr("nama"))
                    .Rows.Add(rowV)
                End With
            End While

            dr.Close()

        Catch ex As Exception

            MessageBox.Show("Error Code " & ex.Message)

        End Try
        MyCnP.Close()
    End Sub

    ''' <summary>
    ''' Pressing Enter moves focus from the branch combo to the department combo, and from there to
    ''' the preview button.
    ''' </summary>
    Private Sub CboBra_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        If e.KeyCode = Keys.Return Then
            CBoDep.Focus()
        End If
    End Sub

    Private Sub CBoDep_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBoDep.KeyUp
        If e.KeyCode = Keys.Return Then
            BtnPreview.Focus()
        End If
    End Sub

    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Me.Cursor = Cursors.WaitCursor
        ' DtGaji is emptied before any fill procedure runs, so a report never shows rows from an
        ' earlier preview.
        DSPayroll1.Tables("DtGaji").Rows.Clear()

        Dim RptFrmp As RptFrmGajiG
        Dim RptFrmp1 As RptFrmGajiG1
        Dim strjdl As String
        Dim strprinted As String

        Dim RptFrmDetailp As RptFrmGajiD
        Dim strprintedDe As String

        ' Each report option is tested with its own If rather than ElseIf, so every checked option
        ' runs its fill and replaces the viewer's report in turn.
        If RBtn1.Checked = True Then
            ' Matching start and end period text selects the single-period global report. Any
            ' other pair selects the period-range report.
            If CboPeriod.Text.Trim = CboPeriod1.Text.Trim Then

                LapGLobal()

                RptFrmp = New RptFrmGajiG

                ' Builds "Printed by: USER\yyyyMMdd\HHmmss". Each part is padded by prefixing "00"
                ' and keeping the right two characters, so minute 5 becomes "005" and then "05".
                strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Year(Now) & Strings.Right("00" & Month(Now), 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
                strjdl = "LAPORAN GAJI KARYAWAN (GLOBAL)"
                RptFrmp.SetDataSource(DSPayroll1)
                RptFrmp.SetParameterValue("strprinted", strprinted)
                RptFrmp.SetParameterValue("strjdl", strjdl)
                RptFrmp.SetParameterValue("strjenis", "")
                CRptV.Visible = True
                ' The viewer's previous report is disposed before the new one is assigned. Because
                ' a new report object is created on every click, the previous source is always a
                ' different object.
                If CRptV.ReportSource IsNot RptFrmp AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
                CRptV.ReportSource = RptFrmp
                ' The print button is shown only when intfprint equals 1.
                If intfprint = 1 Then
                    CRptV.ShowPrintButton = True
                Else
                    CRptV.ShowPrintButton = False
                End If
            Else
                LapGLobal1()

                RptFrmp1 = New RptFrmGajiG1

                strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Year(Now) & Strings.Right("00" & Month(Now), 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
                RptFrmp1.SetDataSource(DSPayroll1)
                Dim monthfromthn As String = ""
                Dim FromYear As Integer = 0
                Dim ToYear As Integer = 0
                Dim frommonth As Integer = 0
                Dim tomonth As Integer = 0
                ' A missing active row or a label that cannot be parsed leaves the year and month
                ' at 0. The range label then shows an empty month name and year 0 instead of
                ' failing.
                Try
                    FromYear = Integer.Parse(Strings.Left(CboPeriod.ActiveRow.Cells(0).Text, 4))
                    frommonth = CInt(CboPeriod.ActiveRow.Cells(3).Value)
                Catch ex As Exception

                End Try
                Try
                    ToYear = Integer.Parse(Strings.Left(CboPeriod1.ActiveRow.Cells(0).Text, 4))
                    tomonth = CInt(CboPeriod1.ActiveRow.Cells(3).Value)
                Catch ex As Exception

                End Try
                ' Short month names come from 3-character slots. For month 8 the start is
                ' (8-1)*3+1 = 22, which yields "Agu". The frommonth > 0 guard keeps a 0 month from
                ' producing a start position before the string.
                monthfromthn = "Periode : " & If(frommonth > 0, Mid("JanFebMarAprMeiJunJulAguSepOktNovDes", (frommonth - 1) * 3 + 1, 3), "") & " " & FromYear & " s/d " & If(tomonth > 0, Mid("JanFebMarAprMeiJunJulAguSepOktNovDes", (tomonth - 1) * 3 + 1, 3), "") & " " & ToYear
                RptFrmp1.SetParameterValue("strprinted", strprinted)
                RptFrmp1.SetParameterValue("strperiode", monthfromthn)
                CRptV.Visible = True
                If CRptV.ReportSource IsNot RptFrmp1 AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
                CRptV.ReportSource = RptFrmp1
                If intfprint = 1 Then
                    CRptV.ShowPrintButton = True
                Else
                    CRptV.ShowPrintButton = False
                End If
            End If

        End If

        ' The detail view and the composition view (next block) share the RptFrmGajiD layout and
        ' are told apart only by the jenislap parameter, "1" here and "2" there.
        If RBtn2.Checked = True Then
            LapDetail()

            RptFrmDetailp = New RptFrmGajiD

            strprintedDe = "Printed by: " & strusr.ToUpper.Trim & "\" & Year(Now) & Strings.Right("00" & Month(Now), 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
            RptFrmDetailp.SetDataSource(DSPayroll1)
            RptFrmDetailp.SetParameterValue("strprinted", strprintedDe)
            RptFrmDetailp.SetParameterValue("strjdl", "LAPORAN GAJI KARYAWAN (DETAIL)")
            RptFrmDetailp.SetParameterValue("jenislap", "1")
            CRptV.Visible = True
            If CRptV.ReportSource IsNot RptFrmDetailp AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = RptFrmDetailp
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
            Else
                CRptV.ShowPrintButton = False
            End If

        End If

        If RBtn3.Checked = True Then
            LapDetailKomposisi()

            RptFrmDetailp = New RptFrmGajiD

            strprintedDe = "Printed by: " & strusr.ToUpper.Trim & "\" & Year(Now) & Strings.Right("00" & Month(Now), 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
            RptFrmDetailp.SetDataSource(DSPayroll1)
            RptFrmDetailp.SetParameterValue("strprinted", strprintedDe)
            RptFrmDetailp.SetParameterValue("strjdl", "DAFTAR KOMPOSISI GAJI KARYAWAN")
            RptFrmDetailp.SetParameterValue("jenislap", "2")
            CRptV.Visible = True
            If CRptV.ReportSource IsNot RptFrmDetailp AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = RptFrmDetailp
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
            Else
                CRptV.ShowPrintButton = False
            End If

        End If

        ' Reuses the global layout RptFrmGajiG with strjenis set to "THR" instead of the empty
        ' value used for the global salary report.
        If RBtn4.Checked = True Then

            LapTHR()

            RptFrmp = New RptFrmGajiG

            strjdl = "LAPORAN THR KARYAWAN"
            strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Year(Now) & Strings.Right("00" & Month(Now), 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
            RptFrmp.SetDataSource(DSPayroll1)
            RptFrmp.SetParameterValue("strprinted", strprinted)
            RptFrmp.SetParameterValue("strjdl", strjdl)
            RptFrmp.SetParameterValue("strjenis", "THR")
            CRptV.Visible = True
            If CRptV.ReportSource IsNot RptFrmp AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = RptFrmp
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
            Else
                CRptV.ShowPrintButton = False
            End If


        End If
        If RBtn5.Checked = True Then

            ' For this report the period parameter comes from the typed year text, and the branch
            ' parameter from the combo's display text rather than the looked-up code.
            LapPajak()

            Dim RptFrmpjk As New RptFrmGajiPajak
            Dim strprintedpjk = "Printed by: " & strusr.ToUpper.Trim & "\" & Year(Now) & Strings.Right("00" & Month(Now), 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
            RptFrmpjk.SetDataSource(DSPayroll1)
            RptFrmpjk.SetParameterValue("strprinted", strprintedpjk)
            RptFrmpjk.SetParameterValue("strcabang", CboBra.Text)
            RptFrmpjk.SetParameterValue("strperiode", TBoxTahun.Text)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot RptFrmpjk AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = RptFrmpjk
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
            Else
                CRptV.ShowPrintButton = False
            End If

        End If

        If RBtn6.Checked = True Then

            LapJamsostek()

            Dim strprintedpjk2 As Object

            Dim monthfromthn As String = ""
            Dim FromYear As Integer = 0
            Dim frommonth As Integer = 0
            ' Only the start period is used here. As in the range report, a failed read leaves
            ' month and year at 0.
            Try
                FromYear = Integer.Parse(Strings.Left(CboPeriod.ActiveRow.Cells(0).Text, 4))
                frommonth = CInt(CboPeriod.ActiveRow.Cells(3).Value)
            Catch ex As Exception

            End Try
            monthfromthn = If(frommonth > 0, Mid("JanFebMarAprMeiJunJulAguSepOktNovDes", (frommonth - 1) * 3 + 1, 3), "") & " " & FromYear
            Dim RptFrmpjk2 As New RptFrmGajiG2
            strprintedpjk2 = "Printed by: " & strusr.ToUpper.Trim & "\" & Year(Now) & Strings.Right("00" & Month(Now), 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
            RptFrmpjk2.SetDataSource(DSPayroll1)
            RptFrmpjk2.SetParameterValue("strprinted", strprintedpjk2)
            RptFrmpjk2.SetParameterValue("strcabang", CboBra.Text)
            RptFrmpjk2.SetParameterValue("strperiod", monthfromthn)
            ' This second SetParameterValue call overrides the month-year label set just above, so
            ' with the year box checked the report header shows only the numeric year.
            If CBoxJamsostekYear.Checked = True Then
                RptFrmpjk2.SetParameterValue("strperiod", FromYear)
            End If
            CRptV.Visible = True
            If CRptV.ReportSource IsNot RptFrmpjk2 AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = RptFrmpjk2
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
            Else
                CRptV.ShowPrintButton = False
            End If

        End If

        ' The cursor is restored after every checked option has been processed.
        Me.Cursor = Cursors.Default

    End Sub

End Class
