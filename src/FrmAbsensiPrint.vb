' Sets up the attendance print screen and runs its previews. On load it reads three things from
' the main database: the company name, the branches of the user's group and the departments. It
' then reads the salary periods of the current and previous year from the personnel database and
' binds these lists to the branch, department and period combos. Choosing a period copies its
' dates into the two date pickers, and choosing a branch reloads that branch's periods and
' departments. Preview fills the dtabsensi table of DsPersonalia1 through one of three loaders and
' shows a detail or summary report in CRptV. The lookup tables are shared by every handler, and
' the loaders translate department codes through DtDep, so Load must have run first.
Imports MySql.Data.MySqlClient
Public Class FrmAbsensiPrint
    ''' <summary>
    ''' Supplies every database connection through F_con; each handler opens its own connection and
    ''' closes it when done.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    Dim mycn As New MySqlConnection
    Dim mySQL As String
    ''' <summary>
    ''' Company name read once in Load and copied into column 0 of every report row; it stays
    ''' Nothing if that lookup fails.
    ''' </summary>
    Dim strcompany As String
    Dim myCommand As MySqlCommand
    Public strpes As String
    Public strcons As String
    ''' <summary>
    ''' A value of 1 shows the viewer's print button after a preview; any other value hides it.
    ''' </summary>
    Public intfprint As Integer
    ''' <summary>
    ''' Branch list with the name in column 0 and the code in column 1; the combo displays the name,
    ''' while queries filter on the code.
    ''' </summary>
    Dim DtBra As New DataTable
    ''' <summary>
    ''' Department list with the name in column 0 and the code in column 1; the loaders use it to
    ''' replace a department code with its name.
    ''' </summary>
    Dim DtDep As New DataTable
    ''' <summary>
    ''' Period list: column 0 holds the year followed by the month name, 1 the start date, 2 the end
    ''' date and 3 the hidden month number. Load and the branch handler both refill it.
    ''' </summary>
    Dim DtPeriod As New DataTable
    ''' <summary>
    ''' Report dataset; only its dtabsensi table is filled here, and it is cleared before each
    ''' preview.
    ''' </summary>
    Private DsPersonalia1 As New DSPersonalia

    ''' <summary>
    ''' Puts the focus on the period combo every time the form is activated, so the period is the
    ''' first filter the user meets.
    ''' </summary>
    Private Sub FrmAbsensiPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Call CboPeriod.Focus()
    End Sub

    Private Sub FrmAbsensiPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim FrmMain As FrmMain = Me.MdiParent()
        ' Width is capped at 900 and shrinks to the parent's width on a narrower MDI frame; the
        ' height is always 504.
        If FrmMain.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(FrmMain.Width, 504)
        End If
        TTips.SetToolTip(CboPeriod, "Period Perhitungan Gaji, klik panah untuk pilih periode")
        TTips.SetToolTip(CBoDep, "Semua data Departemen, klik panah untuk pilih Departemen")
        TTips.SetToolTip(DTPTgl1, "Tampilkan data mulai dari tanggal")
        TTips.SetToolTip(DTPTgl2, "Tampilkan data sampai tanggal")
        TTips.SetToolTip(CboBra, "Data Cabang Sentosa Jaya, klik panah untuk pilih kantor / Cabang")
        ' These columns get only captions, so the DataTable gives them default names and all later
        ' code reaches them by index. The name-then-code order matters because the combos display
        ' column 0.
        Dim dcol1 As New DataColumn
        Dim dcol2 As New DataColumn
        Dim dcol3 As New DataColumn
        Dim dcol4 As New DataColumn
        Dim dcolP1 As New DataColumn
        Dim dcolP2 As New DataColumn
        Dim dcolP3 As New DataColumn
        Dim dcolP4 As New DataColumn
        dcol1.Caption = "Kode"
        dcol2.Caption = "Nama"
        dcol3.Caption = "Kode"
        dcol4.Caption = "Nama"
        dcolP1.Caption = "Bulan"
        dcolP2.Caption = "Dari Tgl"
        ' Start and end are typed DateTime so they can be assigned straight to the pickers' Value.
        dcolP2.DataType = System.Type.GetType("System.DateTime")
        dcolP3.Caption = "S/d Tgl"
        dcolP3.DataType = System.Type.GetType("System.DateTime")
        dcolP4.Caption = "Kode"
        With DtBra
            .Columns.Add(dcol2)
            .Columns.Add(dcol1)
        End With
        With DtDep
            .Columns.Add(dcol4)
            .Columns.Add(dcol3)
        End With
        With DtPeriod
            .Columns.Add(dcolP1)
            .Columns.Add(dcolP2)
            .Columns.Add(dcolP3)
            .Columns.Add(dcolP4)
        End With
        Dim pk(2) As DataColumn
        pk(0) = DsPersonalia1.Tables("DtAbsensi").Columns("tgl")
        pk(1) = DsPersonalia1.Tables("DtAbsensi").Columns("nik")
        DsPersonalia1.Tables("DtAbsensi").PrimaryKey = pk
        Dim NorneMexTra1 As New ObteNiaTra
        ' The first pass reads the company, branches and departments from the main database. An
        ' error shows a message and leaves the tables partly filled, and the connection is closed
        ' either way.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            mycn.Open()
            mySQL = "select `name` from `master_company`  where `code`=@code "
            Dim rd As MySqlDataReader
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@code", NorneMexMod.strocom)
            rd = myCommand.ExecuteReader
            Do While rd.Read
                ' If several rows match, the last name read wins; a null name becomes an empty
                ' string.
                strcompany = IIf(IsDBNull(rd("name")), "", rd("name"))
            Loop
            rd.Close()
            ' Grouping by branch gives one row per branch even if the group lists a branch twice,
            ' and strgrp limits the list to the user's group.
            mySQL = "select b.`name`, a.`branch` from `master_group_branch` a,`master_branch` b where a.`branch`=b.`code` and a.`group`=@grp group by a.`branch` order by a.`branch`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@grp", strgrp)
            rd = myCommand.ExecuteReader
            Dim strnm As String, strcod As String
            Dim rw As DataRow

            Do While rd.Read
                strcod = IIf(IsDBNull(rd("branch")), "", rd("branch"))
                strnm = IIf(IsDBNull(rd("name")), "", rd("name"))
                rw = DtBra.NewRow
                rw.Item(0) = strnm
                rw.Item(1) = strcod
                DtBra.Rows.Add(rw)
            Loop
            rd.Close()
            ' Departments are not filtered by branch or group; every department is offered, sorted
            ' by name.
            mySQL = "select name, code from master_department order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            rd = myCommand.ExecuteReader
            Dim rw2 As DataRow

            Do While rd.Read
                strcod = IIf(IsDBNull(rd("code")), "", rd("code"))
                strnm = IIf(IsDBNull(rd("name")), "", rd("name"))
                rw2 = DtDep.NewRow
                rw2.Item(0) = strnm
                rw2.Item(1) = strcod
                DtDep.Rows.Add(rw2)
            Loop
            rd.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn.Close()

        ' Periods live in the personnel database, so a second connection is opened for them.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            mycn.Open()
            ' Only this calendar year and the previous one are offered. In year Y, for example,
            ' the query asks for year=Y or year=Y-1. The branch filter is the login branch
            ' strgbra.
            Dim tnow As DateTime = Now()
            Dim strth1, strth2 As Integer
            strth1 = tnow.Year
            strth2 = strth1 - 1
            mySQL = "select `year`,`month`,`date_from`,`date_to` from `master_periode_salary` " & _
                    "where branch=@branch and (year=" & strth1 & " or year=" & strth2 & ") " & _
                    "order by `year`,`month`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            Dim rd As MySqlDataReader

            Dim intbln As Integer, inthn As Integer
            Dim rw As DataRow
            rd = myCommand.ExecuteReader
            Do While rd.Read
                intbln = IIf(IsDBNull(rd.GetInt16("month")), 0, rd.GetInt16("month"))
                inthn = IIf(IsDBNull(rd.GetInt16("year")), 0, rd.GetInt16("year"))
                rw = DtPeriod.NewRow
                ' Each month name is padded to nine characters, so month m starts at position
                ' 9*(m-1)+1. For month 3 the start is 19 and the slice is "Maret    ", giving a
                ' label of the year, two spaces and that slice. The first four characters are
                ' later parsed back as the year.
                rw.Item(0) = inthn & "  " & Mid("Januari  Februari Maret    April    Mei      Juni     Juli     Agustus  " & _
                                         "SeptemberOktober  November Desember ", 9 * (intbln - 1) + 1, 9)
                rw.Item(1) = rd.GetDateTime("date_from")
                rw.Item(2) = rd.GetDateTime("date_to")
                ' The numeric month is kept in hidden column 3 so Load can match it against the
                ' current month and RekAbsensi can use it in its query.
                rw.Item(3) = intbln
                DtPeriod.Rows.Add(rw)
            Loop
            rd.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn.Close()
        ' Binding happens after both readers finish, so a failed query still binds whatever rows
        ' were loaded.
        CboBra.DataSource = DtBra
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 200
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 60
        CBoDep.DataSource = DtDep
        CBoDep.DisplayLayout.Bands(0).Columns(0).Width = 200
        CBoDep.DisplayLayout.Bands(0).Columns(1).Width = 60
        CboPeriod.DataSource = DtPeriod
        CboPeriod.DisplayLayout.Bands(0).Columns(0).Width = 100
        CboPeriod.DisplayLayout.Bands(0).Columns(1).Width = 80
        CboPeriod.DisplayLayout.Bands(0).Columns(2).Width = 80
        CboPeriod.DisplayLayout.Bands(0).Columns(3).Hidden = True
        Dim k As Integer
        ' Preselects the branch whose trimmed code equals the login branch; setting Text selects
        ' the row by its display name.
        For k = 0 To DtBra.Rows.Count - 1
            If NorneMexMod.strgbra.Trim = DtBra.Rows(k).Item(1).ToString.Trim Then
                CboBra.Text = DtBra.Rows(k).Item(0)
                Exit For
            End If
        Next
        ' With one branch or none there is nothing to choose, so the combo and its label are
        ' hidden.
        If DtBra.Rows.Count <= 1 Then
            CboBra.Visible = False
            Label4.Visible = False
        End If
        ' Preselects the current month's period: column 3 must equal Now.Month, and the first four
        ' characters of column 0 must equal Now.Year. That row's dates then fill the pickers; if
        ' no row matches, the pickers keep their earlier values.
        For k = 0 To DtPeriod.Rows.Count - 1
            If Now.Month = DtPeriod.Rows(k).Item(3) And Now.Year = CDbl(Microsoft.VisualBasic.Left(DtPeriod.Rows(k).Item(0), 4)) Then
                CboPeriod.Text = DtPeriod.Rows(k).Item(0)
                DTPTgl1.Value = DtPeriod.Rows(k).Item(1)
                DTPTgl2.Value = DtPeriod.Rows(k).Item(2)
                Exit For
            End If
        Next
        ' Visibility is applied again after the selections, using the same branch-count rule.
        If DtBra.Rows.Count > 1 Then
            CboBra.Visible = True
            Label4.Visible = True
        Else
            CboBra.Visible = False
            Label4.Visible = False
        End If
        ErrProv.Clear()
    End Sub

    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Toggles the filter box between collapsed (height 30) and expanded (122). The viewer's
        ' top padding moves with it so the report stays just below the box, and the label shows +
        ' while collapsed.
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 122
            Lblmin.Text = "-"
            CRptV.DockPadding.Top = 130

        Else
            Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub
    ''' <summary>
    ''' Copies the chosen period's start and end into the pickers. Any error, such as having no
    ''' active row, is ignored and the dates stay as they were.
    ''' </summary>
    Private Sub CboPeriod_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboPeriod.RowSelected
        Try
            DTPTgl1.Value = CboPeriod.ActiveRow.Cells(1).Value
            DTPTgl2.Value = CboPeriod.ActiveRow.Cells(2).Value
        Catch myerror As Exception
        End Try
    End Sub

    Private Sub Btnexit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Finds the code of the branch whose name equals the combo text. If none matches, strbra stays
    ''' empty and the period query finds only periods stored with an empty branch.
    ''' </summary>
    Private Sub CboBra_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboBra.RowSelected
        Dim strbra As String = ""
        Dim rw As DataRow
        For Each rw In DtBra.Rows
            If CboBra.Text.Trim = rw.Item(0).ToString.Trim Then
                strbra = rw.Item(1)
                Exit For
            End If
        Next
        Dim mycn As New MySqlConnection
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Dim thn As Integer = Now.Year
        Dim thnlalu As Integer = thn - 1
        ' DtPeriod is emptied before the query, so a failed query leaves the period combo empty
        ' rather than showing the previous branch's periods.
        DtPeriod.Rows.Clear()
        Try
            mycn.Open()
            ' Same two-year window and month labelling as in Load, but filtered by the chosen
            ' branch instead of the login branch.
            mySQL = "select `year`,`month`,`date_from`,`date_to` from `master_periode_salary` " & _
                    "where branch=@branch and (year=" & thn & " or year=" & thnlalu & ") " & _
                    "order by `year`,`month`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strbra)
            Dim rd As MySqlDataReader
            Dim intbln, inthn As Integer
            Dim rw1 As DataRow
            rd = myCommand.ExecuteReader
            Do While rd.Read
                intbln = IIf(IsDBNull(rd.GetInt16("month")), 0, rd.GetInt16("month"))
                inthn = IIf(IsDBNull(rd.GetInt16("year")), 0, rd.GetInt16("year"))
                rw1 = DtPeriod.NewRow
                rw1.Item(0) = inthn & "  " & Mid("Januari  Februari Maret    April    Mei      Juni     Juli     Agustus  " & _
                                         "SeptemberOktober  November Desember ", 9 * (intbln - 1) + 1, 9)
                rw1.Item(1) = rd.GetDateTime("date_from")
                rw1.Item(2) = rd.GetDateTime("date_to")
                rw1.Item(3) = intbln
                DtPeriod.Rows.Add(rw1)
            Loop
            rd.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn.Close()

        ' Departments are reread with the same unfiltered query as in Load, rebuilding the list
        ' after the clear.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        DtDep.Rows.Clear()
        Try
            mycn.Open()
            mySQL = "select name, code from master_department order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            Dim rd As MySqlDataReader
            rd = myCommand.ExecuteReader
            Dim strnm As String, strcod As String
            Dim rw2 As DataRow

            Do While rd.Read
                strcod = IIf(IsDBNull(rd("code")), "", rd("code"))
                strnm = IIf(IsDBNull(rd("name")), "", rd("name"))
                rw2 = DtDep.NewRow
                rw2.Item(0) = strnm
                rw2.Item(1) = strcod
                DtDep.Rows.Add(rw2)
            Loop
            rd.Close()
            rd.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn.Close()

    End Sub

    ''' <summary>
    ''' Enter moves the focus along the filters: branch, start date, end date, department, then the
    ''' preview button.
    ''' </summary>
    Private Sub CboBra_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        If e.KeyCode = Keys.Enter Then
            DTPTgl1.Focus()
        End If
    End Sub

    Private Sub DTPTgl1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl1.KeyUp
        If e.KeyCode = Keys.Enter Then
            DTPTgl2.Focus()
        End If
    End Sub

    Private Sub DTPTgl2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl2.KeyUp
        If e.KeyCode = Keys.Enter Then
            CBoDep.Focus()
        End If
    End Sub

    Private Sub CBoDep_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBoDep.KeyUp
        If e.KeyCode = Keys.Enter Then
            BtnPreview.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Clears dtabsensi, fills it with the loader that matches the chosen radio button and shows
    ''' the matching report. The wait cursor stays on until both blocks have run.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Me.Cursor = Cursors.WaitCursor
        DsPersonalia1.Tables("dtabsensi").Rows.Clear()
        If RBtn1.Checked Then
            LapAbsensi()
            ' The detail report gets one row per attendance record, as built by LapAbsensi.
            Dim crpt As New RptFrmAbsensi1
            Dim strprinted As String
            ' Footer text has the form "Printed by: USER\yyyyMMdd\HHmmss". Each part is
            ' left-padded with Right("00" & n, 2), so month 7 becomes 07 and minute 5 becomes 05.
            strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            crpt.SetDataSource(DsPersonalia1)
            crpt.SetParameterValue("strprinted", strprinted)
            CRptV.Visible = True
            ' The report currently shown is disposed before it is replaced, so its resources are
            ' released; the IsNot check keeps the new report from being disposed.
            If CRptV.ReportSource IsNot crpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = crpt
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
            Else
                CRptV.ShowPrintButton = False
            End If
        End If
        If RBtn2.Checked Then
            ' If the active period's dates still equal the pickers, RekAbsensi reads the monthly
            ' totals stored for that period. If the user edited either date or no period is
            ' active, RekAbsensi1 counts the daily records in the picked range instead.
            If CboPeriod.ActiveRow IsNot Nothing AndAlso (CboPeriod.ActiveRow.Cells(1).Value = DTPTgl1.Value And CboPeriod.ActiveRow.Cells(2).Value = DTPTgl2.Value) Then
                RekAbsensi()
            Else
                RekAbsensi1()
            End If


            ' The summary report gets one row per employee carrying the counters in columns 10 to
            ' 17.
            Dim crpt As New RptFrmAbsensi2
            Dim strprinted As String
            strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            crpt.SetDataSource(DsPersonalia1)
            crpt.SetParameterValue("strprinted", strprinted)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot crpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = crpt
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
            Else
                CRptV.ShowPrintButton = False
            End If
        End If
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Loads one dtabsensi row per attendance record of the selected branch in the picked date
    ''' range, optionally limited to one department. Times are formatted and department codes are
    ''' replaced with names.
    ''' </summary>
    Sub LapAbsensi()
        Dim mycn1 As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim strsql1 As String = ""
        Dim strgbra As String = ""
        Dim strdep As String = ""
        ' With no active branch or department row, the code stays empty. An empty department means
        ' all departments, while an empty branch matches only records whose branch is empty.
        Try
            strgbra = CboBra.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try
        Try
            strdep = CBoDep.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try
        mycn1 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)

        Try
            mycn1.Open()

            Dim jam_msk, jam_klr, nik, namek, cd_dep As String
            ' Range label of the form "dd-MM-yyyy   s/d   dd-MM-yyyy", copied into column 2 of
            ' every row.
            Dim strtgl As String = DTPTgl1.Value.ToString("dd-MM-yyyy") & "   s/d   " & DTPTgl2.Value.ToString("dd-MM-yyyy")
            ' trdate is compared against both dates written as yyyyMMdd numbers, and BETWEEN
            ' includes both ends.
            strsql1 = "select a.`cd_dep`,a.`trdate`,a.`nik`,b.`namek`,a.`jam_msk`,a.`jam_klr`,a.`status`,a.`hr_libur`,a.remarks " & _
                      "from `absensi` a, `apk_pribadi` b where a.`branch`=b.`branch` and " & _
                      "a.`nik`=b.`nik` and a.`branch`=@branch and " & _
                      "(a.`trdate` between " & DTPTgl1.Value.ToString("yyyyMMdd") & _
                      " and " & DTPTgl2.Value.ToString("yyyyMMdd") & ") "
            If strdep <> "" Then
                strsql1 = strsql1 & " and a.`cd_dep`=@dep"
            End If
            Dim rd1 As MySqlDataReader
            Dim cmd1 As MySqlCommand = New MySqlCommand(strsql1, mycn1)
            cmd1.Parameters.AddWithValue("@branch", strgbra)
            ' @dep is always supplied, but the query refers to it only when the department filter
            ' has been appended.
            cmd1.Parameters.AddWithValue("@dep", strdep)
            rd1 = cmd1.ExecuteReader
            Dim strstatus As String
            Dim rw As DataRow
            Dim j As Integer
            Do While rd1.Read
                cd_dep = IIf(IsDBNull(rd1("cd_dep")), "", rd1("cd_dep"))
                nik = IIf(IsDBNull(rd1("nik")), "", rd1("nik"))
                namek = IIf(IsDBNull(rd1("namek")), "", rd1("namek"))
                jam_msk = IIf(IsDBNull(rd1("jam_msk")), "", rd1("jam_msk"))
                jam_klr = IIf(IsDBNull(rd1("jam_klr")), "", rd1("jam_klr"))
                strstatus = IIf(IsDBNull(rd1("status")), "", rd1("status"))
                ' A linear search in DtDep replaces the code with its name; a code that is not
                ' found is kept as it is.
                For j = 0 To DtDep.Rows.Count - 1
                    If cd_dep.Trim = DtDep.Rows(j).Item(1).ToString.Trim Then

                        cd_dep = DtDep.Rows(j).Item(0)

                        Exit For
                    End If
                Next j
                rw = DsPersonalia1.Tables("dtabsensi").NewRow
                rw(0) = strcompany
                rw(1) = CboBra.Text
                rw(2) = strtgl
                rw(3) = cd_dep
                rw(4) = rd1("trdate")
                ' The NIK gets a dash before its last four characters, so 1234567890 becomes
                ' 123456-7890. RekAbsensi1 uses the same form as its lookup key.
                rw(5) = Microsoft.VisualBasic.Left(nik, nik.Length - 4) & "-" & Microsoft.VisualBasic.Right(nik, 4)
                rw(6) = namek
                ' Times stored as HHmm text become HH:mm, so 0815 gives 08:15; an empty value
                ' gives just ":".
                rw(7) = Microsoft.VisualBasic.Left(jam_msk, 2) & ":" & Microsoft.VisualBasic.Mid(jam_msk, 3, 2)
                rw(8) = Microsoft.VisualBasic.Left(jam_klr, 2) & ":" & Microsoft.VisualBasic.Mid(jam_klr, 3, 2)
                rw(9) = strstatus
                ' The detail rows fill columns 18 and 19 here and leave the counter columns 10 to
                ' 17 unset.
                rw(18) = IIf(IsDBNull(rd1("hr_libur")), 0, rd1("hr_libur"))
                rw(19) = IIf(IsDBNull(rd1("remarks")), "", rd1("remarks"))
                DsPersonalia1.Tables("dtabsensi").Rows.Add(rw)
            Loop
            rd1.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code " & myerror.Message)

        End Try
        mycn1.Close()
    End Sub

    ''' <summary>
    ''' Reads stored per-employee monthly totals for the selected period from absensi1, one row per
    ''' employee, instead of counting daily records.
    ''' </summary>
    Sub RekAbsensi()
        Dim mycn1 As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim strsql1 As String = ""
        Dim strgbra As String = ""
        Dim strdep As String = ""
        Dim intthn, intbln As Integer
        Try
            strgbra = CboBra.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try
        Try
            strdep = CBoDep.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try
        ' The year comes from the first four characters of the period label and the month from
        ' hidden column 3. With no active period both stay 0, and the query then asks for year 0,
        ' month 0.
        Try
            intthn = Integer.Parse(Microsoft.VisualBasic.Left(CboPeriod.ActiveRow.Cells(0).Value, 4))
            intbln = Integer.Parse(CboPeriod.ActiveRow.Cells(3).Value)
        Catch ex As Exception
        End Try
        mycn1 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)

        Try
            mycn1.Open()

            Dim jhadir, jcuti, jcutim, jdinas, jtelat, jsakit, jijin, jalpa As Integer
            Dim nik, namek, cd_dep As String
            Dim strtgl As String = DTPTgl1.Value.ToString("dd-MM-yyyy") & "   s/d   " & DTPTgl2.Value.ToString("dd-MM-yyyy")
            ' The department filter here uses the employee's department in apk_pribadi, not the
            ' department stored on the attendance record as in the other loaders.
            strsql1 = "select a.`nik`,b.`namek`,b.`cd_dep`," & _
                      "a.`jhadir`,a.`jsakit`,a.`jijin`,a.`jalpa`,a.`jlambat`,a.`jdinas`,a.`jcuti`,a.`jcutim` " & _
                      "from `absensi1` a, `apk_pribadi` b " & _
                      "where a.`branch`=b.`branch` and a.`nik`=b.`nik` and " & _
                      "a.`branch`=@branch and a.`tahun`=" & intthn & _
                      " and a.`bulan`=" & intbln
            If strdep <> "" Then
                strsql1 = strsql1 & " and b.`cd_dep`=@dep"
            End If
            Dim rd1 As MySqlDataReader
            Dim cmd1 As MySqlCommand = New MySqlCommand(strsql1, mycn1)
            cmd1.Parameters.AddWithValue("@branch", strgbra)
            cmd1.Parameters.AddWithValue("@dep", strdep)
            rd1 = cmd1.ExecuteReader
            Dim j As Integer
            Dim rw As DataRow
            Do While rd1.Read
                cd_dep = IIf(IsDBNull(rd1("cd_dep")), "", rd1("cd_dep"))
                nik = IIf(IsDBNull(rd1("nik")), "", rd1("nik"))
                namek = IIf(IsDBNull(rd1("namek")), "", rd1("namek"))
                ' A null counter becomes 0, so every employee row carries numbers in all eight
                ' counter columns.
                jhadir = If(IsDBNull(rd1("jhadir")), 0, rd1.GetInt16("jhadir"))
                jsakit = If(IsDBNull(rd1("jsakit")), 0, rd1.GetInt16("jsakit"))
                jijin = If(IsDBNull(rd1("jijin")), 0, rd1.GetInt16("jijin"))
                jalpa = If(IsDBNull(rd1("jalpa")), 0, rd1.GetInt16("jalpa"))
                jtelat = If(IsDBNull(rd1("jlambat")), 0, rd1.GetInt16("jlambat"))
                jdinas = If(IsDBNull(rd1("jdinas")), 0, rd1.GetInt16("jdinas"))
                jcuti = If(IsDBNull(rd1("jcuti")), 0, rd1.GetInt16("jcuti"))
                jcutim = If(IsDBNull(rd1("jcutim")), 0, rd1.GetInt16("jcutim"))
                For j = 0 To DtDep.Rows.Count - 1
                    If cd_dep.Trim = DtDep.Rows(j).Item(1).ToString.Trim Then

                        cd_dep = DtDep.Rows(j).Item(0)

                        Exit For
                    End If
                Next j
                ' Counts go to columns 10 to 17 as jhadir, jsakit, jijin, jalpa, jlambat, jcuti,
                ' jcutim and jdinas. RekAbsensi1 fills the same columns, so both loaders feed the
                ' same summary report.
                rw = DsPersonalia1.Tables("dtabsensi").NewRow
                rw(0) = strcompany
                rw(1) = CboBra.Text
                rw(2) = strtgl
                rw(3) = cd_dep
                ' Column 4 gets today's date, since a monthly total has no single attendance date.
                rw(4) = Now.Date
                rw(5) = Microsoft.VisualBasic.Left(nik, nik.Length - 4) & "-" & Microsoft.VisualBasic.Right(nik, 4)
                rw(6) = namek
                rw(10) = jhadir
                rw(11) = jsakit
                rw(12) = jijin
                rw(13) = jalpa
                rw(14) = jtelat
                rw(15) = jcuti
                rw(16) = jcutim
                rw(17) = jdinas
                DsPersonalia1.Tables("dtabsensi").Rows.Add(rw)
            Loop
            rd1.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code " & myerror.Message)
        End Try
        mycn1.Close()

    End Sub
    ''' <summary>
    ''' Builds the same per-employee counters as RekAbsensi, but by tallying the daily absensi
    ''' records in the picked range. It is used when the range does not match a stored period.
    ''' </summary>
    Sub RekAbsensi1()
        Dim mycn1 As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim strsql1 As String = ""
        Dim strgbra As String = ""
        Dim strdep As String = ""
        Try
            strgbra = CboBra.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try
        Try
            strdep = CBoDep.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try
        mycn1 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)

        Try
            mycn1.Open()

            Dim nik, namek, cd_dep, strstatus As String
            Dim strtgl As String = DTPTgl1.Value.ToString("dd-MM-yyyy") & "   s/d   " & DTPTgl2.Value.ToString("dd-MM-yyyy")
            strsql1 = "select a.`cd_dep`,a.`trdate`,a.`nik`,b.`namek`,a.`jam_msk`,a.`jam_klr`,a.`status` " & _
                      "from `absensi` a, `apk_pribadi` b where a.`branch`=b.`branch` and " & _
                      "a.`nik`=b.`nik` and a.`branch`=@branch and " & _
                      "(a.`trdate` between " & DTPTgl1.Value.ToString("yyyyMMdd") & _
                      " and " & DTPTgl2.Value.ToString("yyyyMMdd") & ") "
            If strdep <> "" Then
                strsql1 = strsql1 & " and a.`cd_dep`=@dep"
            End If
            ' Records arrive grouped by NIK, but each record still looks up its employee's row
            ' with Select, so the tally does not rely on this order.
            strsql1 = strsql1 & " order by a.`nik`"
            Dim rd1 As MySqlDataReader
            Dim cmd1 As MySqlCommand = New MySqlCommand(strsql1, mycn1)
            cmd1.Parameters.AddWithValue("@branch", strgbra)
            cmd1.Parameters.AddWithValue("@dep", strdep)
            rd1 = cmd1.ExecuteReader
            Dim j As Integer
            Dim rw, rwq As DataRow
            Dim notada As Boolean
            Do While rd1.Read
                cd_dep = IIf(IsDBNull(rd1("cd_dep")), "", rd1("cd_dep"))
                nik = IIf(IsDBNull(rd1("nik")), "", rd1("nik"))
                namek = IIf(IsDBNull(rd1("namek")), "", rd1("namek"))
                strstatus = IIf(IsDBNull(rd1("status")), "", rd1("status"))
                For j = 0 To DtDep.Rows.Count - 1
                    If cd_dep.Trim = DtDep.Rows(j).Item(1).ToString.Trim Then
                        cd_dep = DtDep.Rows(j).Item(0)
                        Exit For
                    End If
                Next j
                ' The NIK is formatted before the lookup, so the Select key matches the form
                ' stored in column 5 of rows created below.
                nik = Microsoft.VisualBasic.Left(nik, nik.Length - 4) & "-" & Microsoft.VisualBasic.Right(nik, 4)
                notada = False
                ' Select finds the row already created for this NIK. Only the first match is
                ' updated, and notada records that a row existed.
                For Each rw In DsPersonalia1.Tables("dtabsensi").Select("nik='" & nik & "'", "nik")
                    Select Case strstatus.Trim
                        Case "A"
                            rw(13) = rw(13) + 1
                        Case "S"
                            rw(11) = rw(11) + 1
                        Case "I"
                            rw(12) = rw(12) + 1
                        Case "L"
                            rw(14) = rw(14) + 1
                            rw(10) = rw(10) + 1
                        Case "D"
                            rw(17) = rw(17) + 1

                        Case "C"
                            rw(15) = rw(15) + 1
                        Case "CM"
                            rw(16) = rw(16) + 1
                        Case ""
                            rw(10) = rw(10) + 1
                    End Select
                    notada = True
                    Exit For
                Next
                ' An employee's first record creates the row with the same header columns as the
                ' other loaders, and that record is counted with the same status mapping.
                If Not notada Then
                    rwq = DsPersonalia1.Tables("dtabsensi").NewRow
                    rwq(0) = strcompany
                    rwq(1) = CboBra.Text
                    rwq(2) = strtgl
                    rwq(3) = cd_dep
                    ' As in RekAbsensi, column 4 is today's date because the row covers the whole
                    ' range.
                    rwq(4) = Now.Date
                    rwq(5) = nik
                    rwq(6) = namek
                    Select Case strstatus.Trim
                        Case "A"
                            rwq(13) = rwq(13) + 1
                        Case "S"
                            rwq(11) = rwq(11) + 1
                        Case "I"
                            rwq(12) = rwq(12) + 1
                        Case "L"
                            rwq(14) = rwq(14) + 1
                            rwq(10) = rwq(10) + 1
                        Case "D"
                            rwq(17) = rwq(17) + 1

                        Case "C"
                            rwq(15) = rwq(15) + 1
                        Case "CM"
                            rwq(16) = rwq(16) + 1
                        Case ""
                            rwq(10) = rwq(10) + 1
                    End Select
                    DsPersonalia1.Tables("dtabsensi").Rows.Add(rwq)
                End If
            Loop
            rd1.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code " & myerror.Message)
        End Try
        mycn1.Close()

    End Sub

End Class
