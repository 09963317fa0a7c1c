' Builds a payroll tax report preview for one branch and salary month. On load it fills in-memory
' tables of branches, departments, salary periods and salary components from two databases, binds
' branches and periods to the dropdowns, and preselects the current branch and month. Choosing
' another branch reloads its periods and components. Preview clears the report table, then
' LapDetail reads each employee's component rows, turns department and component codes into names
' through DtDep and Dtkomp, writes each employee's net total, and binds the result to the report
' viewer.
Imports MySql.Data.MySqlClient

Public Class FrmGajiPajakPrint
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    Dim mycn As New MySqlConnection
    Dim mySQL As String
    Dim strcompany As String
    Dim myCommand As MySqlCommand
    Public strpes As String
    Public strcons As String
    ''' <summary>
    ''' The viewer's print button is shown only when this is 1 at preview time.
    ''' </summary>
    Public intfprint As Integer
    ''' <summary>
    ''' Columns are reached by position: DtBra and DtDep hold name in column 0 and code in column 1,
    ''' Dtkomp holds code then name, and DtPeriod holds label, start date, end date and month
    ''' number.
    ''' </summary>
    Dim DtBra As New DataTable
    Dim DtDep As New DataTable
    Dim DtPeriod As New DataTable
    Dim Dtkomp As New DataTable
    Dim DSPayroll1 As New DSPayroll


    Private Sub FrmGajiPajakPrint_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        CboPeriod.Focus()
    End Sub

    Private Sub FrmGajiPajakPrint_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim i, j As Integer
        Dim drow As DataRow
        Dim MyRead As MySqlDataReader
        Dim kol0 As DataColumn
        Dim kol1 As DataColumn
        Dim kol2 As DataColumn
        Dim kol3 As DataColumn
        Dim kol4 As DataColumn
        Dim kol5 As DataColumn
        Dim kol6 As DataColumn
        Dim kol7 As DataColumn
        Dim kol8 As DataColumn
        Dim kol9 As DataColumn

        ' Assumes the form is an MDI child of FrmMain; the width is capped at 900, so an 800-wide
        ' parent gives 800 and a 1200-wide one gives 900, while height stays 504.
        With CType(MdiParent, FrmMain)
            If .Width >= 900 Then
                Me.Size = New System.Drawing.Size(900, 504)
            Else
                Me.Size = New System.Drawing.Size(.Width, 504)
            End If
        End With
        TTips.SetToolTip(Me.CboPeriod, "Period Perhitungan Gaji, klik panah untuk pilih periode")
        TTips.SetToolTip(Me.CboBra, "Data Cabang Sentosa Prima, klik panah untuk pilih kantor / Cabang")
        kol0 = New DataColumn
        kol1 = New DataColumn
        kol2 = New DataColumn
        kol3 = New DataColumn
        kol4 = New DataColumn
        kol5 = New DataColumn
        kol6 = New DataColumn
        kol7 = New DataColumn
        kol8 = New DataColumn
        kol9 = New DataColumn
        kol0.Caption = "Kode"
        kol1.Caption = "Nama"
        kol2.Caption = "Kode"
        kol3.Caption = "Nama"
        kol4.Caption = "Bulan"
        kol5.Caption = "Dari Tgl"
        ' Only the two period date columns are typed as DateTime; the rest keep the default String
        ' type.
        kol5.DataType = Type.GetType("System.DateTime")
        kol6.Caption = "S/d Tgl"
        kol6.DataType = Type.GetType("System.DateTime")
        kol7.Caption = "Kode"
        kol8.Caption = "Kode"
        kol9.Caption = "Nama"
        ' The order of these Add calls, not the kol numbering, sets the positional indices used
        ' everywhere else.
        DtBra.Columns.Add(kol1)
        DtBra.Columns.Add(kol0)
        DtDep.Columns.Add(kol3)
        DtDep.Columns.Add(kol2)
        DtPeriod.Columns.Add(kol4)
        DtPeriod.Columns.Add(kol5)
        DtPeriod.Columns.Add(kol6)
        DtPeriod.Columns.Add(kol7)
        Dtkomp.Columns.Add(kol8)
        Dtkomp.Columns.Add(kol9)

        Dim NorneMexTra1 As New ObteNiaTra
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            mycn.Open()
            ' Lists the branches linked to the user's group strgrp; grouping by branch gives one
            ' row per branch even if the link table repeats it.
            mySQL = "select b.`name`, a.`branch` from `master_group_branch` a,`master_branch` b where a.`branch`=b.`code` and a.`group`=@grp group by a.`branch` order by a.`branch`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@grp", strgrp)
            MyRead = myCommand.ExecuteReader()
            While MyRead.Read
                drow = DtBra.NewRow
                ' Null database values become empty strings so the rows always hold text.
                drow(0) = IIf(IsDBNull(MyRead.Item("name")) = True, "", MyRead.Item("name"))
                drow(1) = IIf(IsDBNull(MyRead.Item("branch")) = True, "", MyRead.Item("branch"))
                DtBra.Rows.Add(drow)
            End While
            MyRead.Close()
            mySQL = "select name, code from master_department order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            MyRead = myCommand.ExecuteReader()
            While MyRead.Read
                drow = DtDep.NewRow
                drow(0) = IIf(IsDBNull(MyRead.Item("name")) = True, "", MyRead.Item("name"))
                drow(1) = IIf(IsDBNull(MyRead.Item("code")) = True, "", MyRead.Item("code"))
                DtDep.Rows.Add(drow)
            End While
            MyRead.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn.Close()

        ' Periods and components live in the personnel database, so a second connection is made
        ' with the same credentials.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            mycn.Open()
            Dim yearbefore As Integer = Now.Year - 1
            Dim yearafter As Integer = Now.Year + 1
            ' Periods are limited to the year before, the current year and the year after, for the
            ' branch in strgbra.
            mySQL = "select `year`,`month`,`date_from`,`date_to` from `master_periode_salary` where `branch`=@branch and (`year` between " & yearbefore & " and " & yearafter & ") order by `year`,`month`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            MyRead = myCommand.ExecuteReader()
            While MyRead.Read
                j = IIf(IsDBNull(MyRead.GetInt16("month")) = True, 0, MyRead.GetInt16("month"))
                i = IIf(IsDBNull(MyRead.GetInt16("year")) = True, 0, MyRead.GetInt16("year"))
                drow = DtPeriod.NewRow
                ' The label is the year, two spaces, then a 9-character slice of the fixed-width
                ' month list; month 3 starts at 9*2+1 = 19 and gives "Maret    ".
                drow(0) = i & "  " & Mid("Januari  Februari Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember ", 9 * (j - 1) + 1, 9)
                drow(1) = MyRead.GetDateTime("date_from")
                drow(2) = MyRead.GetDateTime("date_to")
                ' The numeric month is kept in column 3 so code can match months without parsing
                ' the label.
                drow(3) = j
                DtPeriod.Rows.Add(drow)
            End While
            MyRead.Close()
            mySQL = "select nama, code from master_komponen_sal  where branch=@branch order by nama "
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            MyRead = myCommand.ExecuteReader()
            While MyRead.Read
                drow = Dtkomp.NewRow
                ' Components are stored code first so LapDetail can look a code up in column 0 and
                ' read its name from column 1.
                drow(0) = IIf(IsDBNull(MyRead.Item("code")) = True, "", MyRead.Item("code"))
                drow(1) = IIf(IsDBNull(MyRead.Item("nama")) = True, "", MyRead.Item("nama"))
                Dtkomp.Rows.Add(drow)
            End While
            MyRead.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn.Close()
        With CboBra
            .DataSource = DtBra
            .DisplayLayout.Bands(0).Columns(0).Width = 200
            .DisplayLayout.Bands(0).Columns(1).Width = 60
        End With
        With CboPeriod
            .DataSource = DtPeriod
            .DisplayLayout.Bands(0).Columns(0).Width = 100
            .DisplayLayout.Bands(0).Columns(1).Width = 80
            .DisplayLayout.Bands(0).Columns(2).Width = 80
            ' The numeric month column stays in the table but is hidden from the user.
            .DisplayLayout.Bands(0).Columns(3).Hidden = True
        End With

        ' Shows the name of the branch whose code matches strgbra; if none matches, the branch box
        ' stays blank.
        For i = 0 To DtBra.Rows.Count - 1
            If strgbra.Trim = DtBra.Rows(i).Item(1).ToString.Trim Then
                CboBra.Text = DtBra.Rows(i).Item(0)
                Exit For
            End If
        Next
        If DtBra.Rows.Count <= 1 Then
            CboBra.Visible = False
            Label4.Visible = False
        End If
        For i = 0 To DtPeriod.Rows.Count - 1
            ' Picks the current month by comparing Now.Month with column 3 and Now.Year with the
            ' label's first four characters, which relies on the label starting with a 4-digit
            ' year.
            If Now.Month = DtPeriod.Rows(i).Item(3) And Now.Year = Strings.Left(DtPeriod.Rows(i).Item(0), 4) Then
                CboPeriod.Text = DtPeriod.Rows(i).Item(0)
                Exit For
            End If
        Next
        ' This decides the final visibility: the branch picker and its label appear only when the
        ' user has more than one branch.
        If DtBra.Rows.Count > 1 Then
            CboBra.Visible = True
            Label4.Visible = True
        Else
            CboBra.Visible = False
            Label4.Visible = False
        End If
        ErrProv.Clear()
    End Sub

    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Toggles the filter panel between collapsed (30) and expanded (122) height and moves the
        ' report viewer's top padding to match, so the report is not hidden under the panel.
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

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    Private Sub CboBra_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboBra.RowSelected
        Dim strg As String = "", drow As DataRow, tgli, tglf As Integer, mycn As MySqlConnection
        Dim MyRead As MySqlDataReader, kolom1 As Integer, kolom2 As Integer
        ' Finds the code for the displayed branch name; with no match strg stays empty and the
        ' queries below use an empty branch.
        For Each drow In DtBra.Rows
            If CboBra.Text.Trim = drow.Item(0).ToString.Trim Then
                strg = drow.Item(1)
                Exit For
            End If
        Next
        mycn = New MySqlConnection
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        tgli = Now.Year - 1
        tglf = Now.Year + 1
        Try
            mycn.Open()
            ' The period list is cleared before reloading, so the dropdown bound to DtPeriod shows
            ' only the chosen branch's periods.
            DtPeriod.Rows.Clear()
            mySQL = "select `year`,`month`,`date_from`,`date_to` from `master_periode_salary` where branch=@branch and (`year` between " & tgli & " and " & tglf & ") order by `year`,`month`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strg)
            MyRead = myCommand.ExecuteReader()
            While MyRead.Read
                kolom1 = IIf(IsDBNull(MyRead.GetInt16("month")) = True, 0, MyRead.GetInt16("month"))
                kolom2 = IIf(IsDBNull(MyRead.GetInt16("year")) = True, 0, MyRead.GetInt16("year"))
                drow = DtPeriod.NewRow
                drow(0) = kolom2 & "  " & Mid("Januari  Februari Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember ", 9 * (kolom1 - 1) + 1, 9)
                drow(1) = MyRead.GetDateTime("date_from")
                drow(2) = MyRead.GetDateTime("date_to")
                drow(3) = kolom1
                DtPeriod.Rows.Add(drow)
            End While
            MyRead.Close()
            ' Components are reloaded too, because LapDetail turns component codes into names
            ' through Dtkomp for the chosen branch.
            Dtkomp.Rows.Clear()
            mySQL = "select nama, code from master_komponen_sal  where branch=@branch order by nama "
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strg)
            MyRead = myCommand.ExecuteReader()
            While MyRead.Read
                drow = Dtkomp.NewRow
                drow(0) = IIf(IsDBNull(MyRead.Item("code")) = True, "", MyRead.Item("code"))
                drow(1) = IIf(IsDBNull(MyRead.Item("nama")) = True, "", MyRead.Item("nama"))
                Dtkomp.Rows.Add(drow)
            End While
            MyRead.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn.Close()
    End Sub
    Private Sub CboBra_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        If e.KeyCode = Keys.Enter Then
            BtnPreview.Focus()
        End If
    End Sub
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Me.Cursor = Cursors.WaitCursor
        ' Earlier rows are cleared so repeated previews do not pile up in the report table.
        DSPayroll1.Tables("DtGaji").Rows.Clear()
        LapDetail()
        Dim rptdoc As New RptFrmPajakGajiEntry
        Dim strprint As String
        ' Stamp is user\yyyymmdd\hhmmss; each part is padded with Right("00" & n, 2), so month 3
        ' gives "003" and then "03".
        strprint = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
        rptdoc.SetDataSource(DSPayroll1)
        rptdoc.SetParameterValue("strprinted", strprint)
        CRptV.Visible = True
        ' The previous report document is disposed before being replaced, when it is disposable
        ' and different from the new one.
        If CRptV.ReportSource IsNot rptdoc AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = rptdoc
        If intfprint = 1 Then
            CRptV.ShowPrintButton = True
        Else
            CRptV.ShowPrintButton = False
        End If
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Fills the dtgaji table in two passes: first one row per employee component for the selected
    ''' branch, year and month, then each employee's net total written into every one of their rows.
    ''' </summary>
    Sub LapDetail()
        Dim mycn As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim myCommand As MySqlCommand
        Dim MyRead As MySqlDataReader
        Dim sqlstring As String = ""
        Dim branch As String = ""
        Dim strkom, sd, st, strfkt, nama, strp, strprd, cd_dep As String
        Dim tgli As Integer = 0
        Dim period As Integer = 0
        Dim drnew1, Dr As DataRow
        Dim i, j, k As Integer
        Try
            ' With no active branch row the error is swallowed and branch stays empty.
            branch = CboBra.ActiveRow.Cells(1).Text
        Catch ex As Exception

        End Try
        Try
            ' Year comes from the label's first four characters and month from the hidden column;
            ' if either fails it stays 0.
            tgli = Integer.Parse(Strings.Left(CboPeriod.ActiveRow.Cells(0).Text, 4))
            period = CboPeriod.ActiveRow.Cells(3).Value
        Catch ex As Exception

        End Try
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            mycn.Open()
            sqlstring = "select a.`nik`,a.`cd_kom`,a.`kom_faktor`,a.`total`,b.`namek`,b.`cd_dep`,b.`tgl_klrkrj`,b.`tgl_mskkrj` from `krwn_sal_byr_pjk` a, `apk_pribadi` b where a.`branch`=b.`branch` and a.`nik`=b.`nik` and a.`branch`=@branch and a.`year`=" & tgli & " and a.`month`=" & period
            ' Sorting by department, employee number and component keeps each employee's rows
            ' together for the report.
            sqlstring = sqlstring & "  order by a.`year`,a.`month`,b.`cd_dep`,a.`nik`,a.`cd_kom`"
            myCommand = New MySqlCommand(sqlstring, mycn)
            myCommand.Parameters.AddWithValue("@branch", branch)
            MyRead = myCommand.ExecuteReader()
            ' Short month label: month 3 starts at (3-1)*3+1 = 7 and gives "Mar", so the text
            ' reads "Periode : Mar " and then the year.
            strprd = "Periode : " & Mid("JanFebMarAprMeiJunJulAguSepOktNovDes", (period - 1) * 3 + 1, 3) & " " & tgli
            While MyRead.Read
                cd_dep = IIf(IsDBNull(MyRead.Item("cd_dep")) = True, "", MyRead.Item("cd_dep"))
                strp = IIf(IsDBNull(MyRead.Item("nik")) = True, "", MyRead.Item("nik"))
                nama = IIf(IsDBNull(MyRead.Item("namek")) = True, "", MyRead.Item("namek"))
                ' k is an Integer, so a fractional total is converted to a whole number here.
                k = IIf(IsDBNull(MyRead.Item("total")) = True, 0, (MyRead.Item("total")))
                strkom = IIf(IsDBNull(MyRead.Item("cd_kom")) = True, "", MyRead.Item("cd_kom"))
                ' The factor is wrapped in brackets, such as "(+)", and the totals pass reads its
                ' first two characters.
                strfkt = "(" & IIf(IsDBNull(MyRead.Item("kom_faktor")) = True, "", MyRead.Item("kom_faktor")) & ")"
                sd = IIf(IsDBNull(MyRead.Item("tgl_mskkrj")) = True, "", MyRead.Item("tgl_mskkrj"))
                st = IIf(IsDBNull(MyRead.Item("tgl_klrkrj")) = True, "", MyRead.Item("tgl_klrkrj"))
                ' The employee number is right-aligned to ten characters, then a hyphen is put
                ' before the last four and padding is trimmed, so "1234567" becomes "123-4567";
                ' longer values keep only their last ten characters.
                strp = Microsoft.VisualBasic.Right(Space(10) & strp, 10)
                strp = (Strings.Left(strp, strp.Length - 4) & "-" & Microsoft.VisualBasic.Right(strp, 4)).Trim
                ' Department code is replaced by its name; an unknown code is left as it is.
                For i = 0 To DtDep.Rows.Count - 1
                    If cd_dep.Trim = DtDep.Rows(i).Item(1).ToString.Trim Then
                        cd_dep = DtDep.Rows(i).Item(0)
                        Exit For
                    End If
                Next
                ' Component code is replaced by its name from Dtkomp; an unknown code is left as
                ' it is.
                For j = 0 To Dtkomp.Rows.Count - 1
                    If strkom.Trim = Dtkomp.Rows(j).Item(0).ToString.Trim Then
                        strkom = Dtkomp.Rows(j).Item(1)
                        Exit For
                    End If
                Next
                ' Columns are filled by position: branch name, period text, department, employee
                ' number, name with dates, net total (set later), component, amount and factor.
                drnew1 = DSPayroll1.Tables("dtgaji").NewRow
                drnew1(0) = CboBra.Text
                drnew1(1) = strprd
                drnew1(2) = cd_dep
                drnew1(3) = strp
                ' Gives "name ( Join: date Resign: date )" when a leaving date exists, otherwise
                ' "name ( Join: date)".
                drnew1(4) = nama & " ( Join: " & sd
                If st <> "" Then
                    drnew1(4) = drnew1(4) & " Resign: " & st & " )"
                Else
                    drnew1(4) = drnew1(4) & ")"
                End If
                ' Net total starts at 0 and is filled in by the second pass below.
                drnew1(5) = 0
                drnew1(6) = strkom
                drnew1(7) = k
                drnew1(8) = strfkt
                DSPayroll1.Tables("dtgaji").Rows.Add(drnew1)
            End While
            MyRead.Close()

            strp = ""
            ' Runs once each time the employee number changes: sums amounts whose factor starts
            ' "(+", subtracts those starting "(-", ignores others, and writes the result into
            ' column 5 of all that employee's rows; +5000, +1000 and -500 give 5500.
            For i = 0 To DSPayroll1.Tables("dtgaji").Rows.Count - 1
                If strp <> DSPayroll1.Tables("dtgaji").Rows(i).Item(3) Then
                    strp = DSPayroll1.Tables("dtgaji").Rows(i).Item(3)
                    k = 0
                    ' Select gathers every row for this employee, so the total does not depend on
                    ' the rows being next to each other.
                    For Each Dr In DSPayroll1.Tables("dtgaji").Select("nik='" & strp & "'", "nik")
                        If Strings.Left(Dr.Item(8), 2) = "(+" Then
                            k = k + Dr.Item(7)
                        End If
                        If Strings.Left(Dr.Item(8), 2) = "(-" Then
                            k = k - Dr.Item(7)
                        End If
                    Next
                    For Each Dr In DSPayroll1.Tables("dtgaji").Select("nik='" & strp & "'", "nik")
                        Dr.Item(5) = k
                    Next
                End If
            Next
        Catch myerror As Exception
            MessageBox.Show("Error code " & myerror.Message)
        End Try
        ' Runs after the catch, so the connection is closed even when a query fails.
        mycn.Close()
    End Sub
End Class
