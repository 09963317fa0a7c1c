' Builds two preview reports from exit records in trhseifa, joined with apk_pribadi, and shows
' them in the CRptV viewer. On load, the form fills lookup tables from the main and personnel
' databases: branches, departments, levels and positions, each as name and code, plus the company
' name. BtnPreview uses those tables to turn codes into names. With RbtnJenis1 checked it builds a
' per-NIK detail report into dataset table dtei. Otherwise it builds a date-range summary into
' DtRekapEIntv. The radio handlers switch which inputs are visible, and the KeyUp handlers move
' focus through the inputs on Enter.
Imports MySql.Data.MySqlClient
Public Class FrmEiPrint
    ''' <summary>
    ''' Every query in the form gets its connection from NorneMex1.F_con, using the global server,
    ''' user, password and database names.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra

    ''' <summary>
    ''' strcompany is set on Load from master_company and written into column 0 of every summary
    ''' row.
    ''' </summary>
    Public strpes, strcons, strcompany As String
    ''' <summary>
    ''' Set from outside the form; only the value 1 shows the viewer's print button after a preview.
    ''' </summary>
    Public intfprint As Integer

    ''' <summary>
    ''' Each lookup table holds the display name at index 0 and the code at index 1. The Load,
    ''' preview and branch-selection code reads them by those indexes.
    ''' </summary>
    Dim DtDep As New DataTable
    Dim DtJab As New DataTable
    Dim DtLevel As New DataTable
    Dim DtBra As New DataTable
    Dim DtPeriod As New DataTable

    ''' <summary>
    ''' Focus returns to the NIK box every time the form is activated.
    ''' </summary>
    Private Sub FrmEIPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxNik1.Focus()
    End Sub

    Private Sub FrmEIPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Width is capped at 900 and height is fixed at 504. For example, an 800-wide MDI parent
        ' gives an 800x504 form.
        Dim m As FrmMain = Me.MdiParent
        Dim x As Integer
        If m.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(m.Width, 504)
        End If

        TTips.SetToolTip(Me.TBoxNik1, "<INPUT NIK> untuk panggil EI yang sudah ada" & vbCrLf & "<RightMouse> OR <F1> Daftar NIK EI ")

        'Create DataTable

        Dim Dcol1 As New DataColumn, Dcol2 As New DataColumn, Dcol3 As New DataColumn, Dcol4 As New DataColumn
        Dim Dcol5 As New DataColumn, Dcol6 As New DataColumn, Dcol7 As New DataColumn, Dcol8 As New DataColumn


        ' The columns get captions but no ColumnName, so the DataTable names them itself; rows are
        ' therefore read and written by index only.
        Dcol7.Caption = "Kode" : Dcol8.Caption = "Nama"
        Dcol1.Caption = "Kode" : Dcol2.Caption = "Nama"
        ' Nama is added before Kode, so index 0 is the name and index 1 is the code; the other
        ' tables follow the same order.
        DtBra.Columns.Add(Dcol8) : DtBra.Columns.Add(Dcol7)
        DtDep.Columns.Add(Dcol1) : DtDep.Columns.Add(Dcol2)
        DtJab.Columns.Add(Dcol3) : DtJab.Columns.Add(Dcol4)
        DtLevel.Columns.Add(Dcol5) : DtLevel.Columns.Add(Dcol6)

        '--------------------------------ambil data Master  
        Dim EMCT As New ObteNiaTra
        Dim MysqlConn As New MySqlConnection
        MysqlConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim sSql As String
        Try
            MysqlConn.Open()
            ' If several rows match the company code, the last one read wins; if none match,
            ' strcompany keeps whatever value it had.
            sSql = "select `name` from `master_company`  where `code`=@code "
            Dim cmd As New MySqlCommand(sSql, MysqlConn)
            cmd.Parameters.AddWithValue("@code", strocom)
            Dim dr As MySqlDataReader = cmd.ExecuteReader
            While dr.Read
                strcompany = IIf(IsDBNull(dr.Item("name")), "", dr.Item("name"))
            End While
            dr.Close()

            ' DtLevel is only used to translate cd_level codes in the detail report; it is never
            ' bound to a control.
            sSql = "select name, code from master_sales_level order by code"
            cmd = New MySqlCommand(sSql, MysqlConn)
            dr = cmd.ExecuteReader
            While dr.Read

                Dim sxkode, sxnama As String
                sxkode = IIf(IsDBNull(dr.Item("code")), "", dr.Item("code"))
                sxnama = IIf(IsDBNull(dr.Item("name")), "", dr.Item("name"))
                Dim drow As DataRow
                drow = DtLevel.NewRow
                drow(0) = sxnama
                drow(1) = sxkode
                DtLevel.Rows.Add(drow)
            End While
            dr.Close()
            Dim cdrow As DataRow
            ' A synthetic first row, "All Branch" with code SMU, is added before the real
            ' branches; the summary report treats SMU as "no branch filter".
            cdrow = DtBra.NewRow
            cdrow(0) = "All Branch"
            cdrow(1) = "SMU"
            DtBra.Rows.Add(cdrow)
            sSql = "select name, code from master_branch_all order by name"
            cmd = New MySqlCommand(sSql, MysqlConn)
            dr = cmd.ExecuteReader
            While dr.Read
                Dim sxkode, sxnama As String
                sxkode = IIf(IsDBNull(dr.Item("code")), "", dr.Item("code"))
                sxnama = IIf(IsDBNull(dr.Item("name")), "", dr.Item("name"))
                Dim drow As DataRow
                drow = DtBra.NewRow
                drow(0) = sxnama
                drow(1) = sxkode
                DtBra.Rows.Add(drow)
            End While
            dr.Close()

            sSql = "select name, code from master_department order by name"
            cmd = New MySqlCommand(sSql, MysqlConn)
            dr = cmd.ExecuteReader
            While dr.Read
                Dim sxkode, sxnama As String
                sxkode = IIf(IsDBNull(dr.Item("code")), "", dr.Item("code"))
                sxnama = IIf(IsDBNull(dr.Item("name")), "", dr.Item("name"))
                Dim drow As DataRow
                drow = DtDep.NewRow
                drow(0) = sxnama
                drow(1) = sxkode
                DtDep.Rows.Add(drow)
            End While
            dr.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        MysqlConn.Close()

        ' Positions come from the personnel database rather than the main one.
        MysqlConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            MysqlConn.Open()

            sSql = "select name, code from master_jabatan order by name"
            Dim cmd As New MySqlCommand(sSql, MysqlConn)
            Dim dr = cmd.ExecuteReader
            While dr.Read
                Dim sxkode, sxnama As String
                sxkode = IIf(IsDBNull(dr.Item("code")), "", dr.Item("code"))
                sxnama = IIf(IsDBNull(dr.Item("name")), "", dr.Item("name"))
                Dim drow As DataRow
                drow = DtJab.NewRow
                drow(0) = sxnama
                drow(1) = sxkode
                DtJab.Rows.Add(drow)
            End While
            dr.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        MysqlConn.Close()
        ' Only branches and departments are bound to combos; each shows the name at 200 wide and
        ' the code at 60.
        CboBra.DataSource = DtBra
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 200
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 60

        CBoDep.DataSource = DtDep
        CBoDep.DisplayLayout.Bands(0).Columns(0).Width = 200
        CBoDep.DisplayLayout.Bands(0).Columns(1).Width = 60
        ' Preselects the branch whose code equals the global strgbra; if no row matches, the combo
        ' text is left as it was.
        For x = 0 To DtBra.Rows.Count - 1
            If strgbra.Trim = DtBra.Rows(x)(1).ToString.Trim Then
                CboBra.Text = DtBra.Rows(x)(0)
                Exit For
            End If
        Next
        ErrProv.Clear()

    End Sub

    ''' <summary>
    ''' Toggles the criteria box between collapsed (30) and expanded (122) and moves the viewer's
    ''' top padding so the report stays below the box.
    ''' </summary>
    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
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
    ''' Although the name says MouseDown, it handles MouseUp; a right click opens FrmEi.FBrw for NIK
    ''' and puts the returned value in the box.
    ''' </summary>
    Private Sub TBoxNik1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNik1.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxNik1.Text = FrmEi.FBrw("nik", TBoxNik1.Text.Trim)
        End If
    End Sub

    ''' <summary>
    ''' F1 opens the same browse. On Enter, a non-empty NIK must pass FTampil1, or the box is
    ''' cleared and focus stays there. An empty NIK goes straight to Preview, which then reports
    ''' every record of the branch.
    ''' </summary>
    Private Sub TBoxNik1_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNik1.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxNik1.Text = FrmEi.FBrw("nik", TBoxNik1.Text.Trim)
        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxNik1.Text.Trim <> "" Then
                If FTampil1(TBoxNik1.Text.Trim) = False Then
                    ErrProv.SetError(TBoxNik1, "NIK tidak ketemu")
                    TBoxNik1.Text = ""
                    TBoxNik1.Focus()
                    Exit Sub
                End If
            End If
            BtnPreview.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Counts trhsEIfa rows for the current branch strgbra and the given NIK and returns True only
    ''' when the count is above zero. On a database error the count stays 0, so the result is False
    ''' after the message.
    ''' </summary>
    Private Function FTampil1(ByVal strnik As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        FTampil1 = False
        Dim MysqlConn As New MySqlConnection
        MysqlConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Dim sSql As String, ssql1 As String = ""
        Dim intrec As Integer = 0
        sSql = "select count(`NIK`) as jlh from trhsEIfa where `branch`=@branch and `nik` =@nik"
        Try
            MysqlConn.Open()
            Dim cmd As New MySqlCommand(sSql, MysqlConn)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@nik", strnik)
            Dim dr = cmd.ExecuteReader
            While dr.Read
                intrec = IIf(IsDBNull(dr.Item("jlh")), 0, dr.Item("jlh"))
            End While
            dr.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        MysqlConn.Close()
        If intrec > 0 Then FTampil1 = True
        Me.Cursor = Cursors.Default

    End Function
    
    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds and shows either the detail report (RbtnJenis1) or the summary report. Each path
    ''' fills a fresh DSPersonalia, closes the connection, then binds the data to a new report.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click

        If RbtnJenis1.Checked = True Then

            Dim MysqlConn As New MySqlConnection, CrReport As RptFrmEi, CrDs As DSPersonalia
            Dim sSql As String = "", strprinted As String
            Me.Cursor = Cursors.WaitCursor
            MysqlConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
            CrDs = New DSPersonalia
            Try
                MysqlConn.Open()

                ' An empty NIK selects every record of the branch; otherwise only that NIK.
                If TBoxNik1.Text.Trim = "" Then
                    sSql = "select a.`dt_keluar`,a.`type`,a.`nik`,b.`namek`,b.`cd_dep`,b.`cd_jab`,b.`cd_level`,b.`tgl_mskkrj`,a.`Remarks`," & _
                    "a.`Q1`,a.`Q2`,a.`Q3`,a.`Q4`,a.`Q5`,a.`Q6`,a.`Q7`,a.`Q8`,a.`Q9`,a.`Q10`,a.`Q11`,a.`Q12`,a.`atasan` "
                    sSql = sSql & "from `trhseifa` a,`apk_pribadi` b  " & _
                         "where a.`branch`=b.`branch` AND a.`nik`=b.`nik` AND a.`branch`=@branch order by a.`nik`"
                Else
                    sSql = "select a.`dt_keluar`,a.`type`,a.`nik`,b.`namek`,b.`cd_dep`,b.`cd_jab`,b.`cd_level`,b.`tgl_mskkrj`,a.`Remarks`," & _
                    "a.`Q1`,a.`Q2`,a.`Q3`,a.`Q4`,a.`Q5`,a.`Q6`,a.`Q7`,a.`Q8`,a.`Q9`,a.`Q10`,a.`Q11`,a.`Q12`,a.`atasan` "
                    sSql = sSql & "from `trhseifa` a,`apk_pribadi` b " & _
                         "where a.`branch`=b.`branch` AND a.`nik`=b.`nik` AND a.`branch`=@branch AND a.`nik`=@nik order by a.`nik`"
                End If
                Dim cmd As New MySqlCommand(sSql, MysqlConn)
                cmd.Parameters.AddWithValue("@branch", strgbra)
                ' @nik is bound in both cases; the all-branch query simply has no placeholder for
                ' it.
                cmd.Parameters.AddWithValue("@nik", TBoxNik1.Text.Trim)
                Dim dr As MySqlDataReader = cmd.ExecuteReader
                Dim tgl1, tgl2 As Date, strnik, strnama, strdep, strjab, strlvl As String, xtype As String
                Dim strq1, strq2, strq3, strq4, strq5, strq6, strq7, strq8, strq9, strq10, strq11, strq12 As String
                Dim strremark As String, strdir As String

                CrDs.Tables("dtei").Clear()
                While (dr.Read())
                    ' Both dates are assigned without a DBNull check. A NULL in either one fails
                    ' the cast and drops to the Catch, so only the rows read before it reach the
                    ' report.
                    tgl1 = dr.Item("dt_keluar")
                    tgl2 = dr.Item("tgl_mskkrj")
                    strnik = IIf(IsDBNull(dr.Item("nik")), "", dr.Item("nik"))
                    strnama = IIf(IsDBNull(dr.Item("namek")), "", dr.Item("namek"))
                    strdep = IIf(IsDBNull(dr.Item("cd_dep")), "", dr.Item("cd_dep"))
                    strjab = IIf(IsDBNull(dr.Item("cd_jab")), "", dr.Item("cd_jab"))
                    strlvl = IIf(IsDBNull(dr.Item("cd_level")), "", dr.Item("cd_level"))
                    xtype = IIf(IsDBNull(dr.Item("type")), "", dr.Item("type"))
                    strremark = IIf(IsDBNull(dr.Item("remarks")), "", dr.Item("remarks"))

                    strq1 = IIf(IsDBNull(dr.Item("q1")), "", dr.Item("q1")) : strq2 = IIf(IsDBNull(dr.Item("q2")), "", dr.Item("q2"))
                    strq3 = IIf(IsDBNull(dr.Item("q3")), "", dr.Item("q3")) : strq4 = IIf(IsDBNull(dr.Item("q4")), "", dr.Item("q4"))
                    strq5 = IIf(IsDBNull(dr.Item("q5")), "", dr.Item("q5")) : strq6 = IIf(IsDBNull(dr.Item("q6")), "", dr.Item("q6"))
                    strq7 = IIf(IsDBNull(dr.Item("q7")), "", dr.Item("q7")) : strq8 = IIf(IsDBNull(dr.Item("q8")), "", dr.Item("q8"))
                    strq9 = IIf(IsDBNull(dr.Item("q9")), "", dr.Item("q9")) : strq10 = IIf(IsDBNull(dr.Item("q10")), "", dr.Item("q10"))
                    strq11 = IIf(IsDBNull(dr.Item("q11")), "", dr.Item("q11")) : strq12 = IIf(IsDBNull(dr.Item("q12")), "", dr.Item("q12"))


                    strq1 = IIf(IsDBNull(dr.Item("q1")), "", dr.Item("q1"))
                    strdir = IIf(IsDBNull(dr.Item("atasan")), "", dr.Item("atasan"))

                    ' Puts a hyphen before the last four characters; for example, "12345678"
                    ' becomes "1234-5678". A NIK shorter than four characters makes Left throw,
                    ' which ends the loop in the Catch.
                    strnik = Microsoft.VisualBasic.Left(strnik, strnik.Length - 4) & "-" & Microsoft.VisualBasic.Right(strnik, 4)

                    ' Department, level and position codes are replaced by names from the lookup
                    ' tables. A code with no match, or an empty code, is kept as it is.
                    If strdep <> "" Then
                        For Each Dr1 As DataRow In DtDep.Rows
                            If Dr1(1).ToString.Trim = strdep.Trim Then
                                strdep = Dr1(0) : Exit For
                            End If
                        Next
                    End If

                    If strlvl <> "" Then
                        For Each Dr1 As DataRow In DtLevel.Rows
                            If Dr1(1).ToString.Trim = strlvl.Trim Then
                                strlvl = Dr1(0) : Exit For
                            End If
                        Next
                    End If
                    If strjab <> "" Then
                        For Each Dr1 As DataRow In DtJab.Rows
                            If Dr1(1).ToString.Trim = strjab.Trim Then
                                strjab = Dr1(0) : Exit For
                            End If
                        Next
                    End If
                    Dim dsoRow As DataRow
                    dsoRow = CrDs.Tables("dtei").NewRow()

                    ' dtei layout: 0 name, 1 formatted NIK, 2 department, 3 join date, 4 type, 5
                    ' position and level joined by a space, 6 exit date, 7 remarks, 8 to 19
                    ' answers Q1 to Q12, 20 atasan.
                    dsoRow(0) = strnama : dsoRow(1) = strnik : dsoRow(2) = strdep : dsoRow(3) = tgl2 : dsoRow(4) = xtype
                    dsoRow(5) = strjab & " " & strlvl : dsoRow(6) = tgl1 : dsoRow(7) = strremark
                    dsoRow(8) = strq1 : dsoRow(9) = strq2 : dsoRow(10) = strq3 : dsoRow(11) = strq4 : dsoRow(12) = strq5
                    dsoRow(13) = strq6 : dsoRow(14) = strq7 : dsoRow(15) = strq8 : dsoRow(16) = strq9 : dsoRow(17) = strq10
                    dsoRow(18) = strq11 : dsoRow(19) = strq12 : dsoRow(20) = strdir
                    CrDs.Tables("dtei").Rows.Add(dsoRow)


                End While
                dr.Close()
            Catch myerror As Exception
                MessageBox.Show("Error code " & myerror.Message)
            End Try
            MysqlConn.Close()

            ' The report is built even when the query failed, showing whatever rows were collected
            ' before the error.
            CrReport = New RptFrmEi()
            ' Format is the upper-cased user, then "\", then yyyyMMdd, then "\", then HHmmss.
            ' Right("00" & n, 2) zero-pads, so month 3 gives "03" and hour 9 gives "09".
            strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) _
                        & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & _
                        Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            CrReport.SetDataSource(CrDs)
            CrReport.SetParameterValue("strprinted", strprinted)
            CRptV.Visible = True
            ' The previous report source is disposed before being replaced, unless it is the same
            ' object, so only the current report is kept by the viewer.
            If CRptV.ReportSource IsNot CrReport AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = CrReport
            If intfprint = 1 Then CRptV.ShowPrintButton = True Else CRptV.ShowPrintButton = False

            Me.Cursor = Cursors.Default

        Else
           
            Dim MysqlConn As New MySqlConnection, CrReport As RptFrmRkpEI2, CrDs As DSPersonalia
            Dim sSql As String = "", strprinted As String, strsortdep As String = ""
            Me.Cursor = Cursors.WaitCursor
            Dim strbranch As String = ""
            ' ActiveRow is Nothing when no branch row is active; the exception is swallowed and
            ' strbranch stays empty, so the query then filters on an empty branch code.
            Try
                strbranch = CboBra.ActiveRow.Cells(1).Text
            Catch ex As Exception
            End Try
            Try
                ' The same pattern for department; an empty code means no department condition is
                ' added below.
                strsortdep = CBoDep.ActiveRow.Cells(1).Text
            Catch ex As Exception
            End Try
            MysqlConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
            CrDs = New DSPersonalia

            Try
                MysqlConn.Open()
                Dim tgl1, tgl2 As Date, strnik, strnama, strdep, strjab, strprd As String
                ' The period text shown in each summary row, as two dd-MM-yyyy dates joined by
                ' "s/d".
                strprd = DTPTgl1.Value.ToString("dd-MM-yyyy") & "   s/d   " & DTPTgl2.Value.ToString("dd-MM-yyyy")
                Dim strrema As String, strdestro As String

                ' The "All Branch" row (code SMU) drops the branch condition, so exits from every
                ' branch in the date range are listed.
                If strbranch = "SMU" Then
                    sSql = "select a.`dt_keluar`,a.`nik`,b.`namek`,b.`cd_jab`,b.`tgl_mskkrj`,b.`cd_dep`,b.`cd_branch`, b. `alamat`, b.`tlp_hp`"
                    sSql = sSql + "from `trhseifa` a,`apk_pribadi` b " & _
                     "where a.`branch`=b.`branch` AND a.`nik`=b.`nik`  and (a.`dt_keluar` between @tgl1 and @tgl2) "
                Else
                    sSql = "select a.`dt_keluar`,a.`nik`,b.`namek`,b.`cd_jab`,b.`tgl_mskkrj`,b.`cd_dep`,b.`cd_branch`, b. `alamat`, b.`tlp_hp` "
                    sSql = sSql + "from `trhseifa` a,`apk_pribadi` b " & _
                     "where a.`branch`=b.`branch` AND a.`nik`=b.`nik` AND a.`branch`=@branch and (a.`dt_keluar` between @tgl1 and @tgl2) "
                End If
                '----------------------------------------------Pakai Dept.
                If strsortdep <> "" Then
                    ' The department filter is appended after the date condition; it applies to
                    ' b.cd_dep, the person's department.
                    sSql = sSql & " and b.`cd_dep`=@dep"
                End If

                '----------------------------------
                Dim cmd As New MySqlCommand(sSql, MysqlConn)
                ' Only the date part of each picker is sent, as yyyyMMdd; BETWEEN includes both
                ' end values.
                cmd.Parameters.AddWithValue("@tgl1", DTPTgl1.Value.ToString("yyyyMMdd"))
                cmd.Parameters.AddWithValue("@tgl2", DTPTgl2.Value.ToString("yyyyMMdd"))
                ' @branch and @dep are bound even when the SQL has no matching placeholder.
                cmd.Parameters.AddWithValue("@branch", strbranch)
                cmd.Parameters.AddWithValue("@dep", strsortdep)
                Dim dr As MySqlDataReader = cmd.ExecuteReader
                Dim strbrax As String
                While (dr.Read())
                    tgl1 = dr.Item("dt_keluar")
                    tgl2 = dr.Item("tgl_mskkrj")
                    strnik = IIf(IsDBNull(dr.Item("nik")), "", dr.Item("nik"))
                    strnama = IIf(IsDBNull(dr.Item("namek")), "", dr.Item("namek"))
                    strjab = IIf(IsDBNull(dr.Item("cd_jab")), "", dr.Item("cd_jab"))
                    strdep = IIf(IsDBNull(dr.Item("cd_dep")), "", dr.Item("cd_dep"))
                    strbrax = IIf(IsDBNull(dr.Item("cd_branch")), "", dr.Item("cd_branch"))
                    strrema = IIf(IsDBNull(dr.Item("alamat")), "", dr.Item("alamat"))
                    strdestro = IIf(IsDBNull(dr.Item("tlp_hp")), "", dr.Item("tlp_hp"))
                    ' Department and branch codes are turned into names the same way as in the
                    ' detail report. Since SMU is a row in DtBra, a person whose cd_branch is SMU
                    ' would show "All Branch".
                    For y = 0 To DtDep.Rows.Count - 1
                        If (strdep.Trim = DtDep.Rows(y)(1).ToString.Trim) Then
                            strdep = DtDep.Rows(y)(0) : Exit For
                        End If
                    Next

                    For y = 0 To DtBra.Rows.Count - 1
                        If (strbrax.Trim = DtBra.Rows(y)(1).ToString.Trim) Then
                            strbrax = DtBra.Rows(y)(0) : Exit For
                        End If
                    Next
                    If strjab <> "" Then
                        For Each Dr1 As DataRow In DtJab.Rows
                            If Dr1(1).ToString.Trim = strjab.Trim Then
                                strjab = Dr1(0) : Exit For
                            End If
                        Next
                    End If

                    Dim dsoRow As DataRow
                    dsoRow = CrDs.Tables("DtRekapEIntv").NewRow()
                    ' DtRekapEIntv layout: 0 company, 2 department, 3 NIK (not hyphenated here), 4
                    ' name, 5 position, 6 join date, 7 exit date, 8 period, 9 branch name, 10
                    ' alamat and tlp_hp joined by "/". Column 1 is left unset.
                    dsoRow(0) = strcompany : dsoRow(2) = strdep : dsoRow(8) = strprd : dsoRow(3) = strnik : dsoRow(4) = strnama : dsoRow(5) = strjab : dsoRow(6) = tgl2 : dsoRow(7) = tgl1 : dsoRow(10) = strrema & "/" & strdestro : dsoRow(9) = strbrax
                    CrDs.Tables("DtRekapEIntv").Rows.Add(dsoRow)
                End While
                dr.Close()
            Catch myerror As Exception
                MessageBox.Show("Error code " & myerror.Message)
            End Try
            MysqlConn.Close()

            ' The stamp, viewer swap and print-button rule below work the same as in the detail
            ' branch.
            CrReport = New RptFrmRkpEI2()

            strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) _
                        & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & _
                        Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            CrReport.SetDataSource(CrDs)
            CrReport.SetParameterValue("strprinted", strprinted)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot CrReport AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = CrReport
            If intfprint = 1 Then CRptV.ShowPrintButton = True Else CRptV.ShowPrintButton = False
        End If
        ' Restores the cursor for both paths; the detail path already set it, so this also covers
        ' the summary path.
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Runs on every change to the button's state, checked or unchecked, without testing Checked.
    ''' It shows the NIK input and hides the date range, department and branch inputs.
    ''' </summary>
    Private Sub RbtnJenis1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtnJenis1.CheckedChanged
        LblLKNo.Visible = True : TBoxNik1.Visible = True : Label1.Visible = False : DTPTgl1.Visible = False
        Label2.Visible = False : DTPTgl2.Visible = False : Label5.Visible = False : CBoDep.Visible = False : Label4.Visible = False : CboBra.Visible = False
    End Sub

    ''' <summary>
    ''' The reverse layout for the summary report, also applied without testing Checked.
    ''' </summary>
    Private Sub RbtnJenis2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtnJenis2.CheckedChanged
        LblLKNo.Visible = False : TBoxNik1.Visible = False : Label1.Visible = True : DTPTgl1.Visible = True
        Label2.Visible = True : DTPTgl2.Visible = True : Label5.Visible = True : CBoDep.Visible = True : Label4.Visible = True : CboBra.Visible = True
    End Sub


    ''' <summary>
    ''' Enter moves focus along branch, first date, second date, department, then Preview; the
    ''' handlers below continue this chain.
    ''' </summary>
    Private Sub CboBra_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        If e.KeyCode = Keys.Enter Then DTPTgl1.Focus()
    End Sub

    ''' <summary>
    ''' Looks up the code of the selected branch name, then clears DtDep and reloads it from
    ''' master_department in the main database. The query has no branch condition, so the list is
    ''' the same for every branch, and the detail report's department lookup also sees the reloaded
    ''' rows.
    ''' </summary>
    Private Sub CboBra_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboBra.RowSelected
        Dim strbra As String = ""
        For Each Dr1 As DataRow In DtBra.Rows
            If CboBra.Text.Trim = Dr1(0).ToString.Trim Then
                strbra = Dr1(1) : Exit For
            End If
        Next

        Dim MysqlConn As New MySqlConnection
        MysqlConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim sSql As String
        DtDep.Rows.Clear()
        Try
            MysqlConn.Open()
            sSql = "select name, code from master_department order by name"
            Dim cmd As New MySqlCommand(sSql, MysqlConn)
            Dim dr As MySqlDataReader = cmd.ExecuteReader
            While dr.Read
                Dim sxkode, sxnama As String
                sxkode = IIf(IsDBNull(dr.Item("code")), "", dr.Item("code"))
                sxnama = IIf(IsDBNull(dr.Item("name")), "", dr.Item("name"))
                Dim drow As DataRow
                drow = DtDep.NewRow
                drow(0) = sxnama
                drow(1) = sxkode
                DtDep.Rows.Add(drow)
            End While
            dr.Close()
            dr.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        MysqlConn.Close()

    End Sub

    ''' <summary>
    ''' The second date passes focus to the department combo.
    ''' </summary>
    Private Sub DTPTgl2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl2.KeyUp
        If e.KeyCode = Keys.Enter Then CBoDep.Focus()
    End Sub

    ''' <summary>
    ''' The department combo passes focus to the Preview button.
    ''' </summary>
    Private Sub CBoDep_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBoDep.KeyUp
        If e.KeyCode = Keys.Enter Then BtnPreview.Focus()
    End Sub

    
    ''' <summary>
    ''' The first date passes focus to the second date.
    ''' </summary>
    Private Sub DTPTgl1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl1.KeyUp
        If e.KeyCode = Keys.Enter Then DTPTgl2.Focus()
    End Sub
End Class
