' Lets a user pick a branch and a salary period, then previews either a daily or a per-nik summary
' report of the visit, crc, survey and sell figures in a report viewer. On load it reads the
' company name and the branches of the user's group from the main database, and the salary periods
' of this year and last year from the personnel database. It binds both lists to combo boxes and
' preselects the current branch and month. Picking a branch reloads its periods, and picking a
' period copies its date range into the two date pickers. The preview button clears the shared
' DtSis table, fills it through LapAbsensi or RekAbsensi from the on-screen dates and branch, and
' hands the dataset to the matching report; strcompany is read on load and copied into every row.
Imports MySql.Data.MySqlClient

Public Class FrmSisPrint
    ''' <summary>
    ''' Supplies every database connection through F_con; each routine opens its own connection and
    ''' closes it when done.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    Dim mycn As New MySqlConnection
    Dim mySQL As String
    Dim strcompany As String
    Dim myCommand As MySqlCommand
    Public strpes As String
    Public strcons As String
    ''' <summary>
    ''' Read only when a preview is shown: a value of 1 shows the viewer's print button and any
    ''' other value hides it.
    ''' </summary>
    Public intfprint As Integer
    ''' <summary>
    ''' Code reads these tables by position: DtBra holds name then code, and DtPeriod holds label,
    ''' start date, end date and month number.
    ''' </summary>
    Dim DtBra As New DataTable
    Dim DtPeriod As New DataTable
    ''' <summary>
    ''' DSPenjualan1 is the data source for both reports; its DtSis table is emptied before every
    ''' preview and refilled by one of the two fill routines.
    ''' </summary>
    Dim DSPenjualan1 As New DSPenjualan

    Private Sub FrmSisPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        CboPeriod.Focus()
    End Sub

    ''' <summary>
    ''' Loads the lookup lists before the user can ask for a report, then preselects the branch, the
    ''' period and the date range.
    ''' </summary>
    Private Sub FrmSisPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim frm As FrmMain = Me.MdiParent
        ' Caps the form at 900 pixels wide, or the MDI parent's width if that is narrower, with a
        ' fixed height of 504.
        If frm.Width >= 900 Then Me.Size = New Size(900, 504) Else Me.Size = New Size(frm.Width, 504)
        TTips.SetToolTip(CboPeriod, "Period Perhitungan Gaji, klik panah untuk pilih periode")
        TTips.SetToolTip(DTPTgl1, "Tampilkan data mulai dari tanggal")
        TTips.SetToolTip(DTPTgl2, "Tampilkan data sampai tanggal")
        TTips.SetToolTip(CboBra, "Data Cabang Dalmerel, klik panah untuk pilih kantor / Cabang")
        Dim colBranama As New DataColumn
        Dim colbrakode As New DataColumn
        Dim colPernama As New DataColumn
        Dim colperkode As New DataColumn
        Dim colbulan As New DataColumn
        Dim coldddtgl As New DataColumn
        Dim coldsdtgl As New DataColumn
        Dim colper As New DataColumn

        colbrakode.Caption = "Kode"
        colBranama.Caption = "Nama"
        colperkode.Caption = "Kode"
        colPernama.Caption = "Nama"
        colbulan.Caption = "Bulan"
        coldddtgl.Caption = "Dari Tgl"
        coldddtgl.DataType = System.Type.GetType("System.DateTime")
        coldsdtgl.Caption = "S/d Tgl"
        coldsdtgl.DataType = System.Type.GetType("System.DateTime")
        colper.Caption = "Kode"

        ' The order of the Add calls sets the column indexes used everywhere else, so reordering
        ' them breaks every Item(0), Item(1) and cell lookup.
        DtBra.Columns.Add(colBranama)
        DtBra.Columns.Add(colbrakode)

        DtPeriod.Columns.Add(colbulan)
        DtPeriod.Columns.Add(coldddtgl)
        DtPeriod.Columns.Add(coldsdtgl)
        DtPeriod.Columns.Add(colper)

        ' Rows in DtSis are keyed on tgl plus nik. The daily report keeps the first row of a pair.
        Dim key(2) As DataColumn
        ' The key is what lets Rows.Find in LapAbsensi spot a second row for the same date and
        ' nik.
        key(0) = DSPenjualan1.Tables("DtSis").Columns("tgl")
        key(1) = DSPenjualan1.Tables("DtSis").Columns("nik")
        DSPenjualan1.Tables("DtSis").PrimaryKey = key
        Dim NorneMexTra1 As New ObteNiaTra

        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            mycn.Open()
            'ambil nama perusahaan
            mySQL = "select `name` from `master_company`  where `code`=@code "
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@code", strocom)
            Dim dtrbra As MySqlDataReader = myCommand.ExecuteReader
            While dtrbra.Read
                ' If several rows come back the last name wins, and if none come back strcompany
                ' stays empty.
                strcompany = IIf(IsDBNull(dtrbra.Item("name")), "", dtrbra.Item("name"))
            End While
            dtrbra.Close()
            Dim strkode As String
            Dim strnama As String
            ' Grouping by branch lists each branch once, even when the group names it more than
            ' once.
            mySQL = "select b.`name`, a.`branch` from `master_group_branch` a,`master_branch` b where a.`branch`=b.`code` and a.`group`=@group group by a.`branch` order by a.`branch`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@group", strgrp)
            dtrbra = myCommand.ExecuteReader
            While dtrbra.Read
                strkode = IIf(IsDBNull(dtrbra.Item("branch")), "", dtrbra.Item("branch"))
                strnama = IIf(IsDBNull(dtrbra.Item("name")), "", dtrbra.Item("name"))
                Dim RowBra = DtBra.NewRow
                RowBra(0) = strnama
                RowBra(1) = strkode
                DtBra.Rows.Add(RowBra)
            End While
            dtrbra.Close()
            dtrbra.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Runs after the Try, so the connection is closed even when opening it or querying failed.
        mycn.Close()

        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            mycn.Open()
            Dim r1 As Integer
            Dim r2 As Integer
            Dim dr As DataRow
            ' Takes two years, so in 2025 the query returns the 2024 and 2025 periods, sorted by
            ' year and then month.
            Dim thnini As Integer = Now.Year
            Dim thnskr As Integer = thnini - 1

            mySQL = "select `year`,`month`,`date_from`,`date_to` from `master_periode_salary` where branch=@branch and (year=" & thnini & " or year=" & thnskr & ") order by `year`,`month`"
            myCommand = New MySqlCommand(mySQL, mycn)
            ' The first load uses strgbra, the user's current branch, and a different branch can
            ' be chosen later in CboBra.
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim dtr As MySqlDataReader = myCommand.ExecuteReader
            While dtr.Read
                r1 = IIf(IsDBNull(dtr.GetInt16("month")), 0, dtr.GetInt16("month"))
                r2 = IIf(IsDBNull(dtr.GetInt16("year")), 0, dtr.GetInt16("year"))

                dr = DtPeriod.NewRow
                ' Each month name fills a fixed 9-character slot. Month 3 starts at 9*(3-1)+1 = 19
                ' and takes "Maret    ", so the label becomes "2025  Maret    ", with the year
                ' always in its first four characters.
                dr(0) = r2 & "  " & Mid("Januari  Februari Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember ", 9 * (r1 - 1) + 1, 9)
                dr(1) = dtr.GetDateTime("date_from")
                dr(2) = dtr.GetDateTime("date_to")
                ' The month number goes into the hidden column and is matched against Now.Month
                ' when the default period is chosen.
                dr(3) = r1
                DtPeriod.Rows.Add(dr)

            End While
            dtr.Close()

        Catch ex2 As Exception
            MessageBox.Show("Error Code " & ex2.Message)
        End Try
        mycn.Close()

        CboBra.DataSource = DtBra
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 200
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 60
        CboPeriod.DataSource = DtPeriod
        CboPeriod.DisplayLayout.Bands(0).Columns(0).Width = 100
        CboPeriod.DisplayLayout.Bands(0).Columns(1).Width = 80
        CboPeriod.DisplayLayout.Bands(0).Columns(2).Width = 80
        CboPeriod.DisplayLayout.Bands(0).Columns(3).Hidden = True

        'cari nama berdasarkan kode
        For i = 0 To DtBra.Rows.Count - 1
            If strgbra.Trim = DtBra.Rows(i).Item(1).ToString.Trim Then
                CboBra.Text = DtBra.Rows(i).Item(0)
                Exit For
            End If
        Next
        ' A user whose group has only one branch gets no branch picker, and the reports then fall
        ' back to strgbra.
        If DtBra.Rows.Count <= 1 Then
            CboBra.Visible = False
            Label4.Visible = False
        End If

        ' Picks the period for the current month and year. The year comes from the label's first
        ' four characters, so "2025  Maret" gives 2025. The dates are copied straight into the
        ' pickers here.
        For i = 0 To DtPeriod.Rows.Count - 1
            If Now.Month = DtPeriod.Rows(i).Item(3) And Now.Year = CDbl(Strings.Left(DtPeriod.Rows(i).Item(0), 4)) Then
                CboPeriod.Text = DtPeriod.Rows(i).Item(0)
                DTPTgl1.Value = DtPeriod.Rows(i).Item(1)
                DTPTgl2.Value = DtPeriod.Rows(i).Item(2)
                Exit For
            End If
        Next
        If DtBra.Rows.Count > 1 Then
            CboBra.Visible = True
            Label4.Visible = True
        Else
            CboBra.Visible = False
            Label4.Visible = False
        End If
        ErrProv.Clear()
    End Sub

    ''' <summary>
    ''' Collapses the filter group box to 30 pixels or expands it to 122. The viewer's top padding
    ''' follows at 44 or 130 so the report stays below the box.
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
    ''' Copies the chosen period's start and end dates. When there is no active row, for example
    ''' just after the list was cleared, the exception is swallowed and the pickers keep their
    ''' dates.
    ''' </summary>
    Private Sub CboPeriod_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboPeriod.RowSelected
        Try
            DTPTgl1.Value = CboPeriod.ActiveRow.Cells(1).Value
            DTPTgl2.Value = CboPeriod.ActiveRow.Cells(2).Value
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Maps the shown branch name back to its code and reloads the periods for that branch. If no
    ''' name matches, the code stays empty and that empty value is used as the branch.
    ''' </summary>
    Private Sub CboBra_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboBra.RowSelected
        Dim strbragiat As String = ""
        For Each branama As DataRow In DtBra.Rows
            If CboBra.Text.Trim = branama(0).ToString.Trim Then
                strbragiat = branama(1)
                Exit For
            End If
        Next
        Dim conn5 As New MySqlConnection
        conn5 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)

        Dim imntthnini As Integer = Now.Year
        Dim imntthnskr As Integer = imntthnini - 1
        ' Cleared before querying, so the old branch's periods are gone even if the query fails.
        ' The date pickers keep whatever they last held.
        DtPeriod.Rows.Clear()
        Try
            conn5.Open()

            mySQL = "select `year`,`month`,`date_from`,`date_to` from `master_periode_salary` where branch=@branch and (year=" & imntthnini & " or year=" & imntthnskr & ") order by `year`,`month`"
            myCommand = New MySqlCommand(mySQL, conn5)
            myCommand.Parameters.AddWithValue("@branch", strbragiat)
            Dim dtrpos As MySqlDataReader = myCommand.ExecuteReader
            Dim r1 As Integer
            Dim r2 As Integer
            Dim dr As DataRow
            While dtrpos.Read
                r1 = IIf(IsDBNull(dtrpos.GetInt16("month")), 0, dtrpos.GetInt16("month"))
                r2 = IIf(IsDBNull(dtrpos.GetInt16("year")), 0, dtrpos.GetInt16("year"))

                dr = DtPeriod.NewRow
                dr(0) = r2 & "  " & Mid("Januari  Februari Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember ", 9 * (r1 - 1) + 1, 9)
                dr(1) = dtrpos.GetDateTime("date_from")
                dr(2) = dtrpos.GetDateTime("date_to")
                dr(3) = r1
                DtPeriod.Rows.Add(dr)

            End While
            dtrpos.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        conn5.Close()
        conn5.Dispose()
    End Sub

    Private Sub CboBra_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        ' Enter moves on to the start date, making a keyboard path from branch to start date to
        ' end date.
        If e.KeyCode = Keys.Enter Then
            DTPTgl1.Focus()
        End If
    End Sub

    Private Sub DTPTgl1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl1.KeyUp
        If e.KeyCode = Keys.Enter Then
            DTPTgl2.Focus()
        End If
    End Sub

    ''' <summary>
    ''' RBtn1 gives the daily report from LapAbsensi, and RBtn2 gives the per-nik summary from
    ''' RekAbsensi over the same date range.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Cursor = Cursors.WaitCursor
        DSPenjualan1.Tables("DtSis").Rows.Clear()

        If RBtn1.Checked = True Then        'Lap harian
            Call LapAbsensi()
            Dim frmAbsensiPrint As New RptFrmSisPrint
            ' Builds a stamp from the user name in upper case and zero-padded date and time parts.
            ' User adm at 09:05:04 on 7 March 2025 gives "Printed by: ADM\20250307\090504".
            Dim str As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
            frmAbsensiPrint.SetDataSource(DSPenjualan1)
            frmAbsensiPrint.SetParameterValue("strperiod", DTPTgl1.Value.ToString("dd-MMM-yyyy") & " s/d " & DTPTgl2.Value.ToString("dd-MMM-yyyy"))
            frmAbsensiPrint.SetParameterValue("strprinted", str)
            CRptV.Visible = True
            ' Releases the report document shown before, unless it is the same object, and only
            ' then attaches the new one.
            If CRptV.ReportSource IsNot frmAbsensiPrint AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = frmAbsensiPrint
            ' The same intfprint check follows both report types, so print rights do not depend on
            ' which report is chosen.
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
            Else
                CRptV.ShowPrintButton = False
            End If
        End If
        If RBtn2.Checked = True Then
            Call RekAbsensi()
            Dim frmAbsensiPrint1 As New RptFrmSisPrint1
            Dim str As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
            frmAbsensiPrint1.SetDataSource(DSPenjualan1)
            frmAbsensiPrint1.SetParameterValue("strperiod", DTPTgl1.Value.ToString("dd-MMM-yyyy") & " s/d " & DTPTgl2.Value.ToString("dd-MMM-yyyy"))
            frmAbsensiPrint1.SetParameterValue("strprinted", str)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot frmAbsensiPrint1 AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = frmAbsensiPrint1
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
            Else
                CRptV.ShowPrintButton = False
            End If
        End If
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Fills DtSis with one row per nik per transaction date within the picked range, for the
    ''' picked branch.
    ''' </summary>
    Sub LapAbsensi()
        Dim connabsen As New MySqlConnection
        Dim command As MySqlCommand
        Dim myreader As MySqlDataReader
        Dim strSQL As String
        Cursor = Cursors.WaitCursor

        Dim Sts As String = ""
        Dim Strbra As String = ""
        Try
            ' With no active branch row the exception is swallowed and Strbra stays empty, which
            ' sends the query to strgbra.
            Strbra = CboBra.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try

        connabsen = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            connabsen.Open()
            Dim perio As String = DTPTgl1.Value.ToString("dd-MM-yyyy") & "   s/d   " & DTPTgl2.Value.ToString("dd-MM-yyyy")

            ' Distinct works over all selected columns, so two records for one nik on one trdate
            ' that differ elsewhere both come back; only the first is added to DtSis.
            strSQL = "select distinct a.`nik`,a.trdate,a.cd_sls,b.`name`,a.`visit`,a.`crc`,a.`survey`,a.`sell` from `mu_sis` a left join `master_sales` b on (a.`branch`=b.`branch` and a.`cd_sls`=b.`code` ) where a.`branch`=@branch and (a.`trdate` between " & DTPTgl1.Value.ToString("yyyyMMdd") & " and " & DTPTgl2.Value.ToString("yyyyMMdd") & ")"
            Dim dr As DataRow
            command = New MySqlCommand(strSQL, connabsen)
            command.Parameters.AddWithValue("@branch", If(Strbra = "", strgbra, Strbra))
            myreader = command.ExecuteReader
            While myreader.Read
                dr = DSPenjualan1.Tables("DtSis").NewRow
                dr(0) = strcompany
                ' The trdate value is stored as read, and together with nik it forms the key that
                ' is checked below.
                dr(1) = myreader.Item("trdate")                                     'dari tgl
                dr(2) = IIf(IsDBNull(myreader.Item("nik")), "", myreader.Item("nik"))       'Nik  
                dr(3) = IIf(IsDBNull(myreader.Item("name")), "", myreader.Item("name"))       'nama
                dr(4) = IIf(IsDBNull(myreader.Item("visit")), 0, myreader.Item("visit"))
                dr(5) = IIf(IsDBNull(myreader.Item("crc")), 0, myreader.Item("crc"))
                dr(6) = IIf(IsDBNull(myreader.Item("survey")), 0, myreader.Item("survey"))
                dr(7) = IIf(IsDBNull(myreader.Item("sell")), 0, myreader.Item("sell"))
                ' Looks up the new row's date and nik before adding it, so a later duplicate from
                ' the query is dropped rather than raising a key conflict.
                If DSPenjualan1.Tables("DtSis").Rows.Find(New Object() {dr("tgl"), dr("nik")}) Is Nothing Then
                    DSPenjualan1.Tables("DtSis").Rows.Add(dr)
                End If

            End While
            myreader.Close()
        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
        End Try
        connabsen.Close()
    End Sub
    ''' <summary>
    ''' Fills DtSis with one summary row per nik over the whole date range, holding record counts,
    ''' totals and averages.
    ''' </summary>
    Sub RekAbsensi()
        Dim connabsen1 As New MySqlConnection
        Dim command As MySqlCommand
        Dim myreader1 As MySqlDataReader
        Dim strSQL As String
        Dim inuml As Integer
        Cursor = Cursors.WaitCursor

        Dim Sts As String = ""
        Dim Strbra As String = ""
        Try
            Strbra = CboBra.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try

        connabsen1 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            connabsen1.Open()
            ' Dates are inserted as numeric yyyyMMdd literals, and between includes both end
            ' dates. The branch filter uses the selected branch, or strgbra when none is selected.
            strSQL = "select distinct a.`nik`,a.cd_sls,b.`name`,count(a.nik) as jlh,sum(a.`visit`) as visit,sum(a.`crc`) as crc,sum(a.`survey`) as survey,sum(a.`sell`) as sell from `mu_sis` a left join `master_sales` b on (a.`branch`=b.`branch` and a.`cd_sls`=b.`code` ) where a.`branch`=@branch" & " and (a.`trdate` between " & DTPTgl1.Value.ToString("yyyyMMdd") & " and " & DTPTgl2.Value.ToString("yyyyMMdd") & ") " & "group by a.`nik` order by a.`nik`"
            Dim dr As DataRow
            command = New MySqlCommand(strSQL, connabsen1)
            command.Parameters.AddWithValue("@branch", If(Strbra = "", strgbra, Strbra))
            myreader1 = command.ExecuteReader
            While myreader1.Read
                ' jlh is the number of mu_sis records for the nik in the range, and it becomes the
                ' divisor for the averages below.
                inuml = IIf(IsDBNull(myreader1.Item("jlh")), 0, myreader1.Item("jlh"))
                dr = DSPenjualan1.Tables("DtSis").NewRow
                dr(0) = strcompany
                ' Every summary row carries the range's start date, since the rows are per nik and
                ' not per day.
                dr(1) = DTPTgl1.Value
                dr(2) = IIf(IsDBNull(myreader1.Item("nik")), "", myreader1.Item("nik"))       'Nik
                dr(3) = IIf(IsDBNull(myreader1.Item("name")), "", myreader1.Item("name"))       'nama
                dr(4) = IIf(IsDBNull(myreader1.Item("visit")), 0, myreader1.Item("visit"))
                dr(5) = IIf(IsDBNull(myreader1.Item("crc")), 0, myreader1.Item("crc"))
                dr(6) = IIf(IsDBNull(myreader1.Item("survey")), 0, myreader1.Item("survey"))
                dr(7) = IIf(IsDBNull(myreader1.Item("sell")), 0, myreader1.Item("sell"))
                dr(8) = inuml
                ' Turns totals into per-record averages for visit, crc and sell, so a visit total
                ' of 10 over 4 records becomes 10 / 4. Survey stays a total, and zero totals and
                ' zero counts are left alone.
                If inuml > 0 Then
                    If dr(4) > 0 Then dr(4) = dr(4) / inuml
                    If dr(5) > 0 Then dr(5) = dr(5) / inuml
                    If dr(7) > 0 Then dr(7) = dr(7) / inuml
                End If

                ' Added without a key check. Grouping by nik keeps each nik once and tgl is the
                ' same in every row, so the tgl plus nik key does not repeat.
                DSPenjualan1.Tables("DtSis").Rows.Add(dr)
            End While
            myreader1.Close()
        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
        End Try
        connabsen1.Close()
    End Sub
End Class
