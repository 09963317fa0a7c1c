' Builds and shows the monthly tax calculation report for one branch and one salary period. On
' load the form fills two in-memory tables: the branches of the current group from the main
' database, and the salary periods of the current branch from the personnel database. Each table
' is bound to a drop-down, and the current branch and month are preselected. Choosing another
' branch refills the period table for that branch. Preview clears the report table, has LapDetail
' fill it for the chosen branch and period, and hands the filled dataset to the report viewer.
Imports MySql.Data.MySqlClient
Public Class FrmHitungPajakPrint
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    Dim mycn As New MySqlConnection
    Dim mySQL, strcompany As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Set from outside the form; intfprint decides whether the viewer's print button is shown when
    ''' a report is previewed.
    ''' </summary>
    Public strpes, strcons As String
    Public intfprint As Integer
    ''' <summary>
    ''' Columns in order: branch name, then branch code; CboBra shows the name, and the code is
    ''' looked up from it.
    ''' </summary>
    Dim DtBra As New DataTable
    ''' <summary>
    ''' Columns in order: label ("year  month name"), start date, end date, and month number, which
    ''' stays hidden in the drop-down but is read back by LapDetail.
    ''' </summary>
    Dim DtPeriod As New DataTable
    ''' <summary>
    ''' Its Dtpph21 table is the report's data; each preview clears it and LapDetail appends one row
    ''' per employee.
    ''' </summary>
    Private DSPayroll1 As New DSPayroll

    Private Sub FrmHitungPajakPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        CboPeriod.Focus()
    End Sub

    Private Sub FrmHitungPajakPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim dtc1, dtc2, dtc3, dtc4, dtc5 As New DataColumn
        Dim dtc6, dtc7, dtc8, dtc9, dtc10 As New DataColumn
        Dim MyRead As MySqlDataReader
        Dim frm As FrmMain = CType(Me.MdiParent, FrmMain)
        Dim dtroW As DataRow
        Dim i, intbulan, introw, intfrom, intto As Integer
        Dim dtroW1 As DataRow

        ' The width is capped at 900 and follows the parent window when that window is narrower;
        ' the height stays 504.
        If frm.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(frm.Width, 504)
        End If

        Me.TTips.SetToolTip(Me.CboPeriod, "Period Gaji, klik panah untuk pilih periode")
        Me.TTips.SetToolTip(Me.CboBra, "Data Cabang Fabrikam, klik panah untuk pilih kantor / Cabang")

        dtc1.Caption = "Kode" : dtc2.Caption = "Nama"
        dtc3.Caption = "Kode" : dtc4.Caption = "Nama"
        dtc5.Caption = "Bulan"
        dtc6.Caption = "Dari Tgl" : dtc6.DataType = System.Type.GetType("System.DateTime")
        dtc7.Caption = "S/d Tgl" : dtc7.DataType = System.Type.GetType("System.DateTime")
        dtc8.Caption = "Kode" : dtc9.Caption = "Kode"
        dtc10.Caption = "Nama"

        DtBra.Columns.Add(dtc2) : DtBra.Columns.Add(dtc1)
        DtPeriod.Columns.Add(dtc5) : DtPeriod.Columns.Add(dtc6)
        DtPeriod.Columns.Add(dtc7) : DtPeriod.Columns.Add(dtc8)

        Dim myConn As New ObteNiaTra

        ' Branch names come from the main database, while salary periods and tax rows come from
        ' the personnel database, so the connection is rebuilt between the two reads.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)


        Try
            mycn.Open()
            ' Only branches linked to the current group are listed, and they are ordered by branch
            ' code.
            mySQL = "select b.`name`, a.`branch` from `master_group_branch` a,`master_branch` b" & _
                    " where a.`branch`=b.`code` and a.`group`=@grp" & _
                    " group by a.`branch` order by a.`branch`"

            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@grp", If(strgrp, ""))
            MyRead = myCommand.ExecuteReader
            Do While MyRead.Read

                dtroW = Me.DtBra.NewRow
                dtroW.Item(0) = IIf(IsDBNull(MyRead.Item("name")) = True, "", MyRead.Item("name"))
                dtroW.Item(1) = IIf(IsDBNull(MyRead.Item("branch")) = True, "", MyRead.Item("branch"))
                Me.DtBra.Rows.Add(dtroW)

            Loop
            MyRead.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try

        mycn.Close()
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            mycn.Open()
            ' Only periods from the previous, current and next year are loaded, so the list stays
            ' short.
            intfrom = Now.Year - 1
            intto = Now.Year + 1

            mySQL = "select `year`,`month`,`date_from`,`date_to` from `master_periode_salary`" & _
                    " where `branch`=@branch" & _
                    " and (`year` between " & intfrom & " and " & intto & ")" & _
                    " order by `year`,`month`"

            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", If(strgbra, ""))
            MyRead = myCommand.ExecuteReader
            Do While MyRead.Read

                intbulan = IIf(IsDBNull(MyRead.GetInt16("month")) = True, 0, MyRead.GetInt16("month"))
                introw = IIf(IsDBNull(MyRead.GetInt16("year")) = True, 0, MyRead.GetInt16("year"))

                dtroW1 = Me.DtPeriod.NewRow
                ' Each month name fills a fixed 9-character slot, so month m starts at 9*(m-1)+1;
                ' for month 3 that is position 19, which gives "Maret    " (the padding is kept).
                dtroW1.Item(0) = CStr(introw) & "  " & Mid("Januari  Februari Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember ", 9 * (intbulan - 1) + 1, 9)
                dtroW1.Item(1) = MyRead.GetDateTime("date_from")
                dtroW1.Item(2) = MyRead.GetDateTime("date_to")
                dtroW1.Item(3) = intbulan
                Me.DtPeriod.Rows.Add(dtroW1)

            Loop
            MyRead.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn.Close()

        CboBra.DataSource = DtBra
        CboBra.DisplayLayout.Bands.Item(0).Columns.Item(0).Width = 200
        CboBra.DisplayLayout.Bands.Item(0).Columns.Item(1).Width = 60

        CboPeriod.DataSource = DtPeriod
        CboPeriod.DisplayLayout.Bands.Item(0).Columns.Item(0).Width = 100
        CboPeriod.DisplayLayout.Bands.Item(0).Columns.Item(1).Width = 80
        CboPeriod.DisplayLayout.Bands.Item(0).Columns.Item(2).Width = 80
        CboPeriod.DisplayLayout.Bands.Item(0).Columns.Item(3).Hidden = True

        ' The branch whose code equals the current branch value is preselected by setting the
        ' combo's text to its name.
        For i = 0 To DtBra.Rows.Count - 1
            If strgbra.Trim = DtBra.Rows.Item(i).Item(1).ToString.Trim Then
                CboBra.Text = DtBra.Rows.Item(i).Item(0)
                Exit For
            End If
        Next
        If DtBra.Rows.Count <= 1 Then
            CboBra.Visible = False
            Me.Label4.Visible = False
        End If

        ' The period for today's month is preselected; its year is compared with the first four
        ' characters of the label, and its month with the hidden month column.
        For i = 0 To DtPeriod.Rows.Count - 1
            If Now.Month = DtPeriod.Rows.Item(i).Item(3) And _
            Now.Year = Microsoft.VisualBasic.Left(DtPeriod.Rows.Item(i).Item(0), 4) Then
                CboPeriod.Text = DtPeriod.Rows.Item(i).Item(0)
                Exit For
            End If
        Next

        ' The branch picker and its label are shown only when there is more than one branch to
        ' choose from.
        If DtBra.Rows.Count > 1 Then
            Me.CboBra.Visible = True
            Me.Label4.Visible = True
        Else
            Me.CboBra.Visible = False
            Me.Label4.Visible = False
        End If

        ErrProv.Clear()

    End Sub

    ''' <summary>
    ''' Toggles the filter panel between collapsed (30) and expanded (122). The viewer's top padding
    ''' changes with it, so the report always starts just below the panel.
    ''' </summary>
    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        If Me.UltraGroupBox1.Height = 30 Then
            Me.UltraGroupBox1.Height = 122
            Me.Lblmin.Text = "-"
            Me.CRptV.DockPadding.Top = 130
        Else
            Me.Lblmin.Text = "+"
            Me.UltraGroupBox1.Height = 30
            Me.CRptV.DockPadding.Top = 44
        End If
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Finds the chosen branch's code by matching the displayed name, then reloads the period list
    ''' for that branch within the same three-year window. If no name matches, the code stays empty
    ''' and the query runs with an empty branch.
    ''' </summary>
    Private Sub CboBra_RowSelected(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboBra.RowSelected
        Dim drDataRow As DataRow
        Dim strcode As String = ""
        Dim introw, intbulan, intmonth, intto As Integer
        Dim dtroW As DataRow
        For Each drDataRow In Me.DtBra.Rows

            If Me.CboBra.Text.Trim = drDataRow.Item(0).ToString.Trim Then
                strcode = drDataRow.Item(1)
                Exit For
            End If
        Next
        Dim myConn As New MySqlConnection
        Dim MyRead As MySqlDataReader
        myConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        intmonth = Now.Year - 1
        intto = Now.Year + 1
        Try
            myConn.Open()
            ' The period table is cleared before it is refilled, so the drop-down shows only the
            ' new branch's periods.
            Me.DtPeriod.Rows.Clear()

            mySQL = "select `year`,`month`,`date_from`,`date_to` from `master_periode_salary`" & _
                    " where branch=@branch" & _
                    " and (`year` between " & intmonth & " and " & intto & ")" & _
                    " order by `year`,`month`"

            myCommand = New MySqlCommand(mySQL, myConn)
            myCommand.Parameters.AddWithValue("@branch", strcode)
            MyRead = myCommand.ExecuteReader
            Do While MyRead.Read
                intbulan = IIf(IsDBNull(MyRead.GetInt16("month")) = True, 0, MyRead.GetInt16("month"))
                introw = IIf(IsDBNull(MyRead.GetInt16("year")) = True, 0, MyRead.GetInt16("year"))

                dtroW = Me.DtPeriod.NewRow
                dtroW.Item(0) = CStr(introw) & "  " & Mid("Januari  Februari Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember ", 9 * (intbulan - 1) + 1, 9)
                dtroW.Item(1) = MyRead.GetDateTime("date_from")
                dtroW.Item(2) = MyRead.GetDateTime("date_to")
                dtroW.Item(3) = intbulan
                Me.DtPeriod.Rows.Add(dtroW)

            Loop
            MyRead.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try

        myConn.Close()
    End Sub

    Private Sub CboBra_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        If e.KeyCode = Keys.Enter Then
            Me.BtnPreview.Focus()
        End If
    End Sub

    Private Sub BtnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Me.Cursor = Cursors.WaitCursor
        ' LapDetail only appends rows, so the table must be cleared first or rows from an earlier
        ' preview would be repeated.
        Me.DSPayroll1.Tables("Dtpph21").Rows.Clear()
        Call LapDetail()

        Dim RptHitungPajak As New RptHitungPajak
        Dim strprinted As String
        ' The stamp is the user name in upper case, then the date as yyyyMMdd, then the time as
        ' HHmmss, each zero-padded to two digits by taking the right two characters of "00" plus
        ' the value. For example, 9:07:03 becomes "090703".
        strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & _
                                      CStr(Now.Year) & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & _
                                      Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & _
                                      Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & _
                                      Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
        RptHitungPajak.SetDataSource(DSPayroll1)
        RptHitungPajak.SetParameterValue("strprinted", strprinted)

        Me.CRptV.Visible = True
        ' The viewer's previous report is disposed before it is replaced, but only when it is a
        ' different object that can be disposed.
        If Me.CRptV.ReportSource IsNot RptHitungPajak AndAlso TypeOf Me.CRptV.ReportSource Is IDisposable Then DirectCast(Me.CRptV.ReportSource, IDisposable).Dispose()
        Me.CRptV.ReportSource = RptHitungPajak

        ' The print button is shown only when intfprint is exactly 1; any other value hides it.
        If intfprint = 1 Then
            Me.CRptV.ShowPrintButton = True
        Else
            Me.CRptV.ShowPrintButton = False
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Fills Dtpph21 for the branch and period chosen in the drop-downs. The caller is expected to
    ''' clear the table first.
    ''' </summary>
    Sub LapDetail()
        Dim mycn2 As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim MyRead2 As MySqlDataReader
        Dim MyCommand2 As MySqlCommand
        Dim StrKet, strcode As String
        Dim intbulan, intths As Integer
        Dim dtroW As DataRow
        strcode = "" : StrKet = "" : intths = 0 : intbulan = 0

        ' If no branch row is active, the error is swallowed and the code stays empty.
        Try
            strcode = CboBra.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try
        ' The year comes from the first four characters of the period label and the month from the
        ' hidden column. If no period row is active, or the label cannot be parsed, the year and
        ' month stay 0.
        Try
            intths = Integer.Parse(Microsoft.VisualBasic.Left(CboPeriod.ActiveRow.Cells(0).Text, 4))
            intbulan = CboPeriod.ActiveRow.Cells(3).Value
        Catch ex As Exception
        End Try

        mycn2 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            mycn2.Open()
            ' Tax rows are joined to personal data on branch and nik. Sorting uses the sum of
            ' columns 5 and 6, largest first, with nik and name as tie-breakers.
            StrKet = "select a.`nik`,b.`namek`,b.`alamat`,b.`npwp`,a.`st`,a.`1`,a.`2`,a.`3`,a.`4`" &
                     ",a.`5`,a.`6`,a.`7`,a.`8`,a.`9`,a.`10`,a.`11`,a.`jk`,a.`marital`,a.`jab`,a.`masa`,a.`5`+a.`6` as totalpph " & _
                     "from `krwn_pjk_byr` a, `apk_pribadi` b" & _
                     " where a.`branch`=b.`branch` and a.`nik`=b.`nik` and a.`branch`=@branch" & _
                     " and a.`year`=" & intths & " and a.`month`=" & intbulan & _
                     " order by totalpph desc,a.`nik`,b.`namek`"

            MyCommand2 = New MySqlCommand(StrKet, mycn2)
            MyCommand2.Parameters.AddWithValue("@branch", strcode)
            MyRead2 = MyCommand2.ExecuteReader
            Dim strnik, strketbulan As String

            ' Each month abbreviation takes 3 characters; month 4 starts at (4-1)*3+1 = 10, giving
            ' "Apr" followed by a space and the year.
            strketbulan = Mid("JanFebMarAprMeiJunJulAguSepOktNovDes", (intbulan - 1) * 3 + 1, 3) & " " & CStr(intths)
            Do While MyRead2.Read
                strnik = IIf(IsDBNull(MyRead2.Item("nik")) = True, " ", MyRead2.Item("nik"))
                ' The nik is right-aligned to 10 characters and a dash is put before its last
                ' four. "12345678" becomes "  12345678", then "  1234-5678", and after trimming
                ' "1234-5678". A missing nik ends up as just "-".
                strnik = Microsoft.VisualBasic.Right(Space(10) & strnik, 10)
                strnik = (Microsoft.VisualBasic.Left(strnik, strnik.Length - 4) & "-" & Microsoft.VisualBasic.Right(strnik, 4)).Trim
                dtroW = Me.DSPayroll1.Tables("Dtpph21").NewRow

                ' The first two columns repeat the branch name and the period label on every row,
                ' for the report header.
                dtroW.Item(0) = CboBra.Text
                dtroW.Item(1) = strketbulan
                dtroW.Item(2) = IIf(IsDBNull(MyRead2.Item("st")) = True, " ", MyRead2.Item("st"))
                dtroW.Item(3) = IIf(IsDBNull(MyRead2.Item("npwp")) = True, " ", MyRead2.Item("npwp"))
                dtroW.Item(3) = dtroW.Item(3).ToString.Replace(".", "").Replace("-", "")
                dtroW.Item(4) = strnik
                dtroW.Item(5) = IIf(IsDBNull(MyRead2.Item("namek")) = True, " ", MyRead2.Item("namek"))
                ' Numeric columns read as NULL become 0, so the sums below always add integers.
                dtroW.Item(6) = If(IsDBNull(MyRead2.Item("1")), 0, MyRead2.GetInt32("1"))
                dtroW.Item(7) = If(IsDBNull(MyRead2.Item("2")), 0, MyRead2.GetInt32("2"))
                dtroW.Item(8) = If(IsDBNull(MyRead2.Item("3")), 0, MyRead2.GetInt32("3"))
                dtroW.Item(9) = If(IsDBNull(MyRead2.Item("4")), 0, MyRead2.GetInt32("4"))
                dtroW.Item(10) = If(IsDBNull(MyRead2.Item("5")), 0, MyRead2.GetInt32("5"))
                ' Column 11 is the total of source columns 1 to 5, and column 14 (below) the total
                ' of source columns 6 and 7.
                dtroW.Item(11) = dtroW.Item(6) + dtroW.Item(7) + dtroW.Item(8) + dtroW.Item(9) + dtroW.Item(10)
                dtroW.Item(12) = If(IsDBNull(MyRead2.Item("6")), 0, MyRead2.GetInt32("6"))
                dtroW.Item(13) = If(IsDBNull(MyRead2.Item("7")), 0, MyRead2.GetInt32("7"))
                dtroW.Item(14) = dtroW.Item(12) + dtroW.Item(13)
                ' Always left empty here.
                dtroW.Item(15) = ""
                dtroW.Item(16) = IIf(IsDBNull(MyRead2.Item("jab")) = True, " ", MyRead2.Item("jab"))
                dtroW.Item(17) = IIf(IsDBNull(MyRead2.Item("jk")) = True, " ", MyRead2.Item("jk"))
                dtroW.Item(18) = IIf(IsDBNull(MyRead2.Item("marital")) = True, " ", MyRead2.Item("marital"))
                dtroW.Item(19) = IIf(IsDBNull(MyRead2.Item("masa")) = True, " ", MyRead2.Item("masa"))
                ' Source columns 8 to 11 go into the last four report columns, again with NULL
                ' read as 0.
                dtroW.Item(20) = If(IsDBNull(MyRead2.Item("8")), 0, MyRead2.GetInt32("8"))
                dtroW.Item(21) = If(IsDBNull(MyRead2.Item("9")), 0, MyRead2.GetInt32("9"))
                dtroW.Item(22) = If(IsDBNull(MyRead2.Item("10")), 0, MyRead2.GetInt32("10"))
                dtroW.Item(23) = If(IsDBNull(MyRead2.Item("11")), 0, MyRead2.GetInt32("11"))
                Me.DSPayroll1.Tables("Dtpph21").Rows.Add(dtroW)
            Loop

            MyRead2.Close()

        Catch myerror As Exception
            MessageBox.Show("Error code " & myerror.Message)
        End Try

        mycn2.Close()
    End Sub

End Class
