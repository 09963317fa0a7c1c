Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

''' <summary>
''' Builds the profit-and-loss attachment from four sources: journal debit and credit lines, journal
''' detail amounts by journal type, journal header totals, and trhsafa balances. They are merged
''' into one dataset table and shown at account, sub-account or detail level.
''' </summary>
Public Class FrmGLRugiLabaLampPrint

    ''' <summary>
    ''' Supplies F_con, which Load and BtnPreview each call to get a MySQL connection to the GL
    ''' database named by the NorneMexMod settings.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra

    ''' <summary>
    ''' These fields are shared by Load and Preview. DtProyek is filled once on Load and searched on
    ''' every preview.
    ''' </summary>
    Dim mySQL As String
    ''' <summary>
    ''' Held at form level and replaced by each new query in Load and in each preview pass, so it
    ''' always refers to the most recently built command rather than to one per query.
    ''' </summary>
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Load gives it two columns with no DataType set, so both hold strings. BtnPreview scans it
    ''' row by row to turn the project name typed or picked in CboBra into its code.
    ''' </summary>
    Dim DtProyek As New DataTable

    ''' <summary>
    ''' Each activation puts focus back on the period box.
    ''' </summary>
    Sub FrmGLRugiLabaLampPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Together with the radio-button handlers and the two KeyUp handlers, this gives a
        ' keyboard path: period box, Enter to the project combo, any key to Preview.
        CboPeriod.Focus()
    End Sub

    ''' <summary>
    ''' Runs the same rights call and sizing as Load every time the form gets focus. The form must
    ''' be an MDI child of FrmMain; otherwise FrmMain is Nothing and reading Width throws.
    ''' </summary>
    Private Sub FrmGLRugiLabaLampPrint_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' CType returns Nothing when MdiParent is Nothing and throws InvalidCastException when the
        ' parent is some other form type. In both cases the handler stops before the size is set.
        Dim FrmMain As Global.NorneMex.FrmMain = CType(Me.MdiParent, Global.NorneMex.FrmMain)
        Dim NorneMexUs As New NorneMexUser
        ' Called with the user's group and the fixed key "lapgl38". Load makes the identical call,
        ' so every focus repeats it.
        NorneMexUs.F_frmrights(NorneMexMod.strgrp, "lapgl38")

        ' Width is capped at 900 and narrowed to the parent's width when that is smaller. Height
        ' is always 539.
        If FrmMain.Width >= 900 Then
            ' For example, a parent 1024 wide gives 900 by 539, and a parent 760 wide takes the
            ' Else branch and gives 760 by 539.
            Me.Size = New Size(900, 539)
        Else
            Me.Size = New Size(FrmMain.Width, 539)
        End If
    End Sub

    ''' <summary>
    ''' Load makes the same rights call and sizing as GotFocus. Then one connection reads projects
    ''' into DtProyek and periods into CboPeriod, and CboBra is bound after the connection closes. A
    ''' failure in either query shows a message but does not end the method. The connection is still
    ''' closed, and CboBra is bound to whatever project rows were read before the error.
    ''' </summary>
    Private Sub FrmGLRugiLabaLampPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim FrmMain As Global.NorneMex.FrmMain = CType(Me.MdiParent, Global.NorneMex.FrmMain)
        Dim NorneMexUs As New NorneMexUser
        NorneMexUs.F_frmrights(NorneMexMod.strgrp, "lapgl38")

        If FrmMain.Width >= 900 Then
            Me.Size = New Size(900, 539)
        Else
            Me.Size = New Size(FrmMain.Width, 539)
        End If
        ' Column order matters: BtnPreview reads index 0 as the display name and index 1 as the
        ' code. Load adds these columns, so it must run only once per instance.
        Dim Coll As New DataColumn
        Dim Coll1 As New DataColumn

        ' Only the column positions are used elsewhere: BtnPreview reads row(0) and row(1) by
        ' index, never by these names.
        Coll.ColumnName = "Proyek/Cab"
        Coll1.ColumnName = "Kode"

        DtProyek.Columns.Add(Coll)
        DtProyek.Columns.Add(Coll1)

        Dim Conn As New MySqlConnection
        ' F_con receives server, user, password and GL database name from the module-level
        ' NorneMexMod values. The connection is opened only inside the Try, so a failure to open
        ' ends in the message box rather than an unhandled error.
        Conn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbGL)
        Dim sqlDR As MySqlDataReader
        Try
            Conn.Open()

            ' Projects are listed by name, and null name or code becomes an empty string.
            mySQL = "select `name`, `code` from `master_proyek` order by `name`"
            myCommand = New MySqlCommand(mySQL, Conn)
            ' The project reader must be read to the end and closed before the period query runs,
            ' because one MySqlConnection serves only one open data reader at a time.
            sqlDR = myCommand.ExecuteReader

            Do While sqlDR.Read

                ' NewRow gives a row shaped like DtProyek's two columns; it joins the table only
                ' when Rows.Add runs.
                Dim DR As DataRow = DtProyek.NewRow
                ' IIf evaluates both value arguments before choosing, so sqlDR("name") is read
                ' even for a null. That is harmless here because a null field comes back as
                ' DBNull.Value rather than raising an error.
                DR(0) = IIf(IsDBNull(sqlDR("name")) = True, "", sqlDR("name"))
                DR(1) = IIf(IsDBNull(sqlDR("code")) = True, "", sqlDR("code"))
                ' Rows arrive ordered by name, so the combo lists projects alphabetically. When
                ' two projects share a name, BtnPreview's first-match lookup takes the one the
                ' query returned first.
                DtProyek.Rows.Add(DR)

            Loop
            ' Closing here frees the connection for the period query that follows on the same
            ' Conn.
            sqlDR.Close()

            ' vYear and vMonth hold the current row's values. vRYear holds the last year written
            ' to the combo, so that year entries are not repeated.
            Dim vYear As Integer
            Dim vMonth As Integer
            Dim vRYear As Integer

            ' Only periods with status C or O are listed, in year then month order. A year entry
            ' is added once, just before the first month of that year. For example, rows
            ' (2023,11), (2023,12), (2024,1) give "2023", "202311", "202312", "2024", "202401".
            ' BtnPreview relies on this: 4 characters means a yearly report and 6 means a monthly
            ' one. vRYear starts at 0, so the first row always adds its year.
            mySQL = "select `year`, `month` from `master_periode` where `status` IN ('C','O') order by `year`, `month`"
            myCommand = New MySqlCommand(mySQL, Conn)
            sqlDR = myCommand.ExecuteReader
            vRYear = 0
            Do While sqlDR.Read
                ' A null year becomes 0. If that is the first row, 0 equals the starting vRYear,
                ' so no year entry is written. The month entry that follows is then a
                ' three-character text such as "003", which neither period branch in BtnPreview
                ' handles.
                vYear = IIf(IsDBNull(sqlDR("year")) = True, 0, sqlDR("year"))
                vMonth = IIf(IsDBNull(sqlDR("month")) = True, 0, sqlDR("month"))
                ' Rows are sorted by year, so each change of year happens only once and every year
                ' appears once. The test compares only with the last year written, not with every
                ' earlier one.
                If vYear <> vRYear Then
                    vRYear = vYear
                    ' The year is added as an Integer. Its text is four digits for any year from
                    ' 1000 to 9999, which is what the length-4 branch in BtnPreview expects.
                    CboPeriod.Items.Add(vYear)
                End If
                ' The month is padded to two digits, so 3 becomes "03" and 12 stays "12". A null
                ' month is read as 0 and gives an entry ending in "00".
                CboPeriod.Items.Add(CStr(vYear) & Microsoft.VisualBasic.Right("0" & CStr(vMonth), 2))
            Loop
            ' Closing the second reader before Conn.Close below leaves no reader open on the
            ' connection.
            sqlDR.Close()

        Catch myerror As Exception

            ' The exception is shown but not rethrown, so execution continues to Conn.Close and to
            ' the combo binding.
            MessageBox.Show("Error Code " & myerror.Message)

        End Try
        ' Runs both after a normal finish and after a caught error, because the Catch does not
        ' leave the method.
        Conn.Close()
        ' Binding happens after the reader loop, so the column widths below apply to name (0) and
        ' code (1).
        CboBra.DataSource = DtProyek
        ' The widths apply to the first band of the bound table: 250 for the name column and 40
        ' for the code column. Both columns must already exist, which the binding just above
        ' ensures.
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40
    End Sub

    ''' <summary>
    ''' Collapses the filter panel to 30 and expands it to 122. The viewer's top padding follows (44
    ''' or 130) so the report does not sit under the group box.
    ''' </summary>
    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' The test is on exactly 30, so any other height, including the expanded 122, takes the
        ' Else branch and collapses the box. The label then reads "+" when collapsed and "-" when
        ' expanded.
        If Me.UltraGroupBox1.Height = 30 Then
            Me.UltraGroupBox1.Height = 122
            Me.Lblmin.Text = "-"
            ' The padding grows by 86 (44 to 130) when the box grows by 92 (30 to 122), so the
            ' report starts just below the expanded box.
            Me.CRptV.DockPadding.Top = 130
        Else
            ' Collapsing sets the label first, then the height and padding. The order has no
            ' effect, because nothing reads these values between the three assignments.
            Me.Lblmin.Text = "+"
            Me.UltraGroupBox1.Height = 30
            Me.CRptV.DockPadding.Top = 44
        End If
    End Sub

    ''' <summary>
    ''' Picking a layout level sends focus back to the period box, so the keyboard path starts again
    ''' from the period.
    ''' </summary>
    Private Sub RBtn1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn1.Click
        CboPeriod.Focus()
    End Sub

    ''' <summary>
    ''' Same behaviour as RBtn1: the period box takes focus after the detail or sub-account choice.
    ''' </summary>
    Private Sub RBtn2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn2.Click
        CboPeriod.Focus()
    End Sub

    ''' <summary>
    ''' Enter moves focus to the project combo.
    ''' </summary>
    Private Sub CboPeriod_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboPeriod.KeyUp
        ' Only Enter moves on. Other keys leave focus in the period box, so the user can keep
        ' typing digits.
        If e.KeyCode = Keys.Enter Then CboBra.Focus()
    End Sub

    ''' <summary>
    ''' Every key release in the project combo moves focus to Preview.
    ''' </summary>
    Private Sub CboBra_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        ' Any key, including an arrow key used to move through the list, ends with focus on
        ' Preview after the key is released.
        BtnPreview.Focus()
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        ' Closing is all that is needed here, because BtnPreview opens and closes its own
        ' connection within each click.
        Me.Close()
    End Sub

    ''' <summary>
    ''' The report is built in memory. After checking the period and resolving the project code,
    ''' four queries run in turn on one connection, each chosen by period length, project filter and
    ''' layout level. Every result row is merged into dtneraca1 by key, with a sign set by jenis_sal
    ''' and, in the two trhjbfa passes, by jenis_jurnal. All amounts are then negated, and the
    ''' dataset goes to one of two reports with heading and printed-by parameters. Each click builds
    ''' a fresh dataset, so nothing carries over between previews.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Dim Conn As New MySqlConnection
        Dim sqlDR As MySqlDataReader

        Dim sqlstring As String = ""
        Dim vproject As String = ""
        Dim vproyek As String = ""
        ' vLapHead, vLapHead1 and vLapHead2 become the report parameters strjdl, strjdl1 and
        ' strjdl2. vLapHead2 stays empty when no project code is resolved, so the third heading
        ' line is blank.
        Dim vLapHead As String = ""
        Dim vLapHead1 As String = ""
        Dim vLapHead2 As String = ""

        vLapHead = ""
        vLapHead1 = ""
        vLapHead2 = ""

        ' The period must be non-empty and all digits. Only lengths 4 (year) and 6 (yyyymm) are
        ' handled by the Select Case blocks below.
        If CboPeriod.Text.Trim = "" Then MessageBox.Show("Periode tidak boleh kosong") : Exit Sub
        ' For example, "2024" and "202403" pass, while "2024-03" stops here because of the dash.
        If Not CboPeriod.Text.All(AddressOf Char.IsDigit) Then MessageBox.Show("Periode tidak valid") : Exit Sub

        ' The project code is found by exact match of the trimmed text against the names loaded at
        ' form load; the first match wins. If nothing matches, vproyek stays empty and the
        ' unfiltered queries run.
        If CboBra.Text.Trim <> "" Then
            For Each row As DataRow In DtProyek.Rows
                If CboBra.Text.Trim = row(0).ToString.Trim Then
                    ' row(1) is the code column added second in Load. The queries compare this
                    ' code, not the name, with characters 5-7 of the account.
                    vproyek = row(1)
                    Exit For
                End If
            Next
            ' For example, code "P01" picked under the name "Pusat" gives "Proyek/Cabang : P01 -
            ' Pusat". The heading uses the combo text as typed, without trimming.
            If vproyek <> "" Then vLapHead2 = "Proyek/Cabang : " & vproyek & " - " & CboBra.Text
        End If

        ' The connection is only created here. It is opened inside the Try that runs all four
        ' passes.
        Conn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbGL)

        ' The last two characters of the period are taken as the month. For 202403 this gives 3.
        ' For a yearly period such as 2024 it gives 24, but only the length-6 branches use vbln.
        Dim vbln As Integer = Integer.Parse(Microsoft.VisualBasic.Right(CboPeriod.Text, 2))
        ' For example, "202400" gives vbln 0 and is refused here. "2024" gives 24, but it is not
        ' checked because its length is 4.
        If CboPeriod.Text.Length = 6 AndAlso vbln < 1 Then MessageBox.Show("Periode tidak valid") : Exit Sub
        Dim vYear As Integer
        Dim vMonth As Integer
        Dim Ssql As String
        Dim vJnsSaldo As String
        Dim vJnsJornal As String
        Dim vNoRek As String
        Dim vNamRek As String
        ' vNilai takes the summed amount of each result row. vJnsSaldo takes its D or K balance
        ' type, and vJnsJornal takes the journal type in the two trhjbfa passes only.
        Dim vNilai As Decimal
        Dim vKodeGrp As String
        Dim vGrp As Decimal
        Dim vRP As Decimal
        Dim blnAda As Boolean = False
        ' Account numbers are cut by position in every query. Characters 1-2 match the table code,
        ' 3-4 the master_rek code, 5-7 the project code, and 8-13 the sub-account part. So an
        ' account AABBPPPSSSSSS becomes "AABB" at account level and "AABB-SSSSSS" at sub-account
        ' and detail level. When a project is chosen, only accounts whose characters 5-7 equal its
        ' code are summed.
        If vproyek = "" Then
            ' Each period length has three queries, one per layout radio button. The chosen query
            ' is stored in sqlstring and run inside the Try below.
            Select Case CboPeriod.Text.Length
                Case 4 'tahun
                    vLapHead = "LAMPIRAN RUGI LABA TAHUNAN"
                    vLapHead1 = "Tahun : " & CboPeriod.Text
                    If RBtn1.Checked = True Then
                        ' Account level: trhjvfa headers join their trdjvfa lines on branch and
                        ' trno, and master_rek supplies the name through characters 1-2 and 3-4.
                        ' The key is the first four characters, so account 4101001000123 sums
                        ' under "4101".
                        sqlstring = "select Left(b.`norek`,4) as `norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`jenis_sal`,d.`name` as namrek " & _
                                    "from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "

                        ' A yearly report covers every transaction dated in that calendar year.
                        ' jenis_rek 'R' limits the sum to accounts whose table code is marked R in
                        ' master_tabel_rek.
                        sqlstring = sqlstring & " and year(a.`trdate`)='" & CboPeriod.Text & "' and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code`  group by `norek` order by `norek`"
                    End If
                    If RBtn2.Checked = True Then
                        ' Sub-account level: the name comes from master_rek_sub2 matched on the
                        ' full account, so an account with no master_rek_sub2 entry drops out of
                        ' the join. Account 4101001000123 becomes "4101-000123".
                        sqlstring = "select CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`jenis_sal`,d.`name` as namrek " & _
                                    "from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek_sub2` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "

                        sqlstring = sqlstring & " and year(a.`trdate`)='" & CboPeriod.Text & "' and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code`  group by `norek` order by `norek`"
                    End If
                    If RBtn3.Checked = True Then
                        ' Detail level returns two extra columns: rek, the four-character account,
                        ' and nmr, its master_rek name. The read loop joins them into the group
                        ' label.
                        sqlstring = "select Left(b.`norek`,4) as rek,e.name as nmr,CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`jenis_sal`,d.`name` as namrek " & _
                                    "from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek_sub2` d,`master_rek` e where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "

                        ' master_rek is joined here only for its name (nmr). The key and the
                        ' amount are built exactly as at sub-account level.
                        sqlstring = sqlstring & " and year(a.`trdate`)='" & CboPeriod.Text & "' and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code`  and Left(b.`norek`,2)=e.`kd_tbl_rek` and mid(b.`norek`,3,2)=e.`code` group by `norek` order by `norek`"
                    End If

                ' Monthly periods reuse the same three query shapes with a month range added. vbln
                ' already holds the month parsed from the last two characters.
                Case 6

                    Dim arMonth As String
                    ' Twelve names of 9 characters make 108 characters. A month above 12 is not
                    ' refused: "202413" gives a start of 109, past the end, so Mid returns an
                    ' empty name, while the month filter BETWEEN 1 AND 13 takes in the whole year.
                    arMonth = "Januari  Febuari  Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember "
                    vLapHead = "LAMPIRAN RUGI LABA BULANAN"
                    ' arMonth holds twelve names, each padded to 9 characters, so month n starts
                    ' at n*9-8. For example, month 3 starts at 19 and gives "Maret" plus trailing
                    ' spaces. A month of 0 is refused above.
                    vLapHead1 = "Bulan : " & Mid(arMonth, ((vbln * 9) - 8), 9) & " " & Microsoft.VisualBasic.Left(CboPeriod.Text, 4)
                    If RBtn1.Checked = True Then
                        ' Same account-level query as the yearly case. Only the date filter that
                        ' follows differs.
                        sqlstring = "select Left(b.`norek`,4) as `norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`jenis_sal`,d.`name` as namrek " & _
                                    "from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "

                        ' A monthly report covers the year to date: months 1 through vbln of the
                        ' chosen year. For example, 202403 sums January to March 2024, not March
                        ' alone.
                        sqlstring = sqlstring & " and year(a.`trdate`)='" & Microsoft.VisualBasic.Left(CboPeriod.Text, 4) & "' AND month(a.`trdate`) BETWEEN '1' AND '" & vbln & "' and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` group by `norek` order by `norek` "
                    End If
                    ' Same sub-account query as the yearly case, with the year-to-date month range
                    ' in place of the whole year.
                    If RBtn2.Checked = True Then
                        sqlstring = "select CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`jenis_sal`,d.`name` as namrek " & _
                                    "from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek_sub2` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "

                        sqlstring = sqlstring & " and year(a.`trdate`)='" & Microsoft.VisualBasic.Left(CboPeriod.Text, 4) & "' AND month(a.`trdate`) BETWEEN '1' AND '" & vbln & "' and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` group by `norek` order by `norek` "
                    End If
                    ' Same detail query as the yearly case, again differing only in the month
                    ' range.
                    If RBtn3.Checked = True Then
                        sqlstring = "select Left(b.`norek`,4) as rek,e.name as nmr,CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`jenis_sal`,d.`name` as namrek " & _
                                    "from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek_sub2` d,`master_rek` e where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "

                        sqlstring = sqlstring & " and year(a.`trdate`)='" & Microsoft.VisualBasic.Left(CboPeriod.Text, 4) & "' AND month(a.`trdate`) BETWEEN '1' AND '" & vbln & "' and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` and Left(b.`norek`,2)=e.`kd_tbl_rek` and mid(b.`norek`,3,2)=e.`code` group by `norek` order by `norek` "
                    End If
            End Select

        Else
            ' With a project code, these twelve queries match the ones above one for one, each
            ' with mid(norek,5,3) compared with vProyek. For example, code "001" keeps
            ' 4101001000123 and leaves out 4101002000123.
            Select Case CboPeriod.Text.Length
                Case 4 'tahun
                    vLapHead = "LAMPIRAN RUGI LABA TAHUNAN"
                    vLapHead1 = "Tahun : " & CboPeriod.Text
                    If RBtn1.Checked = True Then
                        sqlstring = "select Left(b.`norek`,4) as `norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`jenis_sal`,d.`name` as namrek " & _
                                    "from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "

                        ' The project test sits beside the year test, so both must hold for a
                        ' journal line to be summed.
                        sqlstring = sqlstring & " and year(a.`trdate`)='" & CboPeriod.Text & "' and mid(b.`norek`,5,3)='" & vProyek & "' and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` group by `norek` order by `norek` "
                    End If
                    If RBtn2.Checked = True Then
                        sqlstring = "select CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`jenis_sal`,d.`name` as namrek " & _
                                    "from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek_sub2` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "

                        sqlstring = sqlstring & " and year(a.`trdate`)='" & CboPeriod.Text & "' and mid(b.`norek`,5,3)='" & vProyek & "' and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` group by `norek` order by `norek` "
                    End If
                    If RBtn3.Checked = True Then
                        sqlstring = "select Left(b.`norek`,4) as rek,e.name as nmr,CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`jenis_sal`,d.`name` as namrek " & _
                                    "from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek_sub2` d,`master_rek` e where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "

                        sqlstring = sqlstring & " and year(a.`trdate`)='" & CboPeriod.Text & "' and mid(b.`norek`,5,3)='" & vProyek & "' and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` and Left(b.`norek`,2)=e.`kd_tbl_rek` and mid(b.`norek`,3,2)=e.`code` group by `norek` order by `norek` "
                    End If

                Case 6

                    Dim arMonth As String
                    arMonth = "Januari  Febuari  Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember "
                    vLapHead = "LAMPIRAN RUGI LABA BULANAN"
                    ' The monthly heading is built exactly as in the unfiltered branch. The
                    ' project appears only in vLapHead2.
                    vLapHead1 = "Bulan : " & Mid(arMonth, ((vbln * 9) - 8), 9) & " " & Microsoft.VisualBasic.Left(CboPeriod.Text, 4)
                    If RBtn1.Checked = True Then
                        sqlstring = "select Left(b.`norek`,4) as `norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`jenis_sal`,d.`name` as namrek " & _
                                    "from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "

                        ' Year, month range and project all filter the same trhjvfa date and
                        ' trdjvfa account.
                        sqlstring = sqlstring & " and year(a.`trdate`)='" & Microsoft.VisualBasic.Left(CboPeriod.Text, 4) & "' AND month(a.`trdate`) BETWEEN '1' AND '" & vbln & "' and mid(b.`norek`,5,3)='" & vProyek & "' and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` group by `norek` order by `norek` "
                    End If
                    If RBtn2.Checked = True Then
                        sqlstring = "select CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`jenis_sal`,d.`name` as namrek " & _
                                    "from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek_sub2` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "

                        sqlstring = sqlstring & " and year(a.`trdate`)='" & Microsoft.VisualBasic.Left(CboPeriod.Text, 4) & "' AND month(a.`trdate`) BETWEEN '1' AND '" & vbln & "' and mid(b.`norek`,5,3)='" & vProyek & "' and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` group by `norek` order by `norek` "
                    End If
                    If RBtn3.Checked = True Then
                        sqlstring = "select Left(b.`norek`,4) as rek,e.name as nmr,CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`jenis_sal`,d.`name` as namrek " & _
                                    "from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek_sub2` d,`master_rek` e where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "

                        sqlstring = sqlstring & " and year(a.`trdate`)='" & Microsoft.VisualBasic.Left(CboPeriod.Text, 4) & "' AND month(a.`trdate`) BETWEEN '1' AND '" & vbln & "' and mid(b.`norek`,5,3)='" & vProyek & "' and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` and Left(b.`norek`,2)=e.`kd_tbl_rek` and mid(b.`norek`,3,2)=e.`code` group by `norek` order by `norek` "
                    End If
            End Select
        End If

        ' All four passes merge into dtneraca1. Index 0 holds the group label, 6 the account key,
        ' 2 its name, and 3 the running amount. The Select filters below use kd_grp and norek for
        ' those same values, so the indexes and column names must stay in step.
        Dim SDtneraca As New DSGL
        ' One Try covers all four passes and the final negation. Any error shows its message,
        ' closes the connection and leaves the method before a report is bound, so the viewer
        ' keeps showing what it showed before.
        Try
            Conn.Open()
            ' Runs the query chosen above as the first pass: debit minus credit from trhjvfa and
            ' trdjvfa lines.
            myCommand = New MySqlCommand(sqlstring, Conn)
            ' The timeout is in seconds, so a long query can hold the screen for hours.
            myCommand.CommandTimeout = 10000
            sqlDR = myCommand.ExecuteReader
            vGrp = 0
            vRP = 0
            Do While sqlDR.Read
                ' blnAda records whether the lookup below found an existing row for this key. It
                ' is reset for each row, so that a miss adds a new row.
                blnAda = False
                ' Null columns become an empty string or 0, so a row with a null account still
                ' adds under an empty key.
                vNoRek = IIf(IsDBNull(sqlDR("norek")) = True, "", sqlDR("norek"))
                vNamRek = IIf(IsDBNull(sqlDR("namrek")) = True, "", sqlDR("namrek"))
                vJnsSaldo = IIf(IsDBNull(sqlDR("jenis_sal")) = True, "", sqlDR("jenis_sal"))
                ' IIf returns Object, and the assignment converts it to Decimal. A null sum counts
                ' as 0, so the row is still created or found but its amount does not change.
                vNilai = IIf(IsDBNull(sqlDR("nilai")) = True, 0, sqlDR("nilai"))
                ' The detail layout keys rows by group label plus account, so the same sub-account
                ' under two groups stays separate. The other layouts key by account only. The
                ' group label is the 4-character account, " - ", then the master_rek name.
                If RBtn3.Checked Then
                    ' For example, rek "4101" and nmr "Pendapatan" give "4101 - Pendapatan". A
                    ' null part becomes empty, so a missing name gives "4101 - ".
                    vKodeGrp = IIf(IsDBNull(sqlDR("rek")) = True, "", sqlDR("rek")) & " - " & IIf(IsDBNull(sqlDR("nmr")) = True, "", sqlDR("nmr"))
                    ' At most one matching row is updated (Exit For). When none matches, a new row
                    ' is added below. This keeps one row per key across all passes.
                    For Each row As DataRow In SDtneraca.Tables("dtneraca1").Select("kd_grp='" & vKodeGrp.Trim & "' and norek='" & vNoRek.Trim & "'", "kd_grp,norek")
                        ' D accounts add debit minus credit, and K accounts subtract it. Any other
                        ' jenis_sal leaves the amount untouched, but a new row is still created.
                        If vJnsSaldo = "D" Then row(3) += vNilai
                        If vJnsSaldo = "K" Then row(3) -= vNilai
                        blnAda = True
                        Exit For
                    Next
                    If Not blnAda Then
                        ' A new row sets only columns 0, 2, 3 and 6. The other columns keep
                        ' whatever defaults the DSGL table defines.
                        Dim Dr As DataRow = SDtneraca.Tables("dtneraca1").NewRow
                        Dr(0) = vKodeGrp
                        Dr(6) = vNoRek
                        Dr(2) = vNamRek
                        ' The amount starts from column 3's default in DSGL. For a jenis_sal other
                        ' than D or K it stays at that default.
                        If vJnsSaldo = "D" Then Dr(3) += vNilai
                        If vJnsSaldo = "K" Then Dr(3) -= vNilai
                        SDtneraca.Tables("dtneraca1").Rows.Add(Dr)
                    End If

                Else
                    ' Outside the detail layout kd_grp is never set, so matching is by account key
                    ' alone. At account level, two result rows that both carry "4101" update one
                    ' dtneraca1 row.
                    For Each row As DataRow In SDtneraca.Tables("dtneraca1").Select("norek='" & vNoRek.Trim & "'", "norek")
                        If vJnsSaldo = "D" Then row(3) += vNilai
                        If vJnsSaldo = "K" Then row(3) -= vNilai
                        blnAda = True
                        Exit For
                    Next
                    If Not blnAda Then
                        Dim Dr As DataRow = SDtneraca.Tables("dtneraca1").NewRow
                        Dr(6) = vNoRek
                        Dr(2) = vNamRek
                        If vJnsSaldo = "D" Then Dr(3) += vNilai
                        If vJnsSaldo = "K" Then Dr(3) -= vNilai
                        SDtneraca.Tables("dtneraca1").Rows.Add(Dr)
                    End If
                End If
            Loop
            ' Each pass closes its reader before the next ExecuteReader on the same open
            ' connection. Otherwise the next query would be refused while a reader is still open.
            sqlDR.Close()

            ' Second pass: detail lines of trhjbfa/trdjbfa. They are summed as jumlah per account
            ' and per jenis_jurnal, because the journal type decides the sign applied below.
            If vproyek = "" Then
                ' The query shapes and the period and project filters mirror the first pass. What
                ' changes is the source tables, the summed column jumlah and the extra grouping by
                ' jenis_jurnal.
                Select Case CboPeriod.Text.Length
                    Case 4 'tahun

                        If RBtn1.Checked = True Then
                            ' Grouping by jenis_jurnal as well as key means one account can return
                            ' two rows, one per type, and both fold into the same dtneraca1 row.
                            ' For a D account: 1000 from the first pass, then type 1 jumlah 200
                            ' gives 800, then type 2 jumlah 50 gives 850.
                            sqlstring = "select Left(b.`norek`,4) as `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`jenis_sal`,d.`name` as namrek " & _
                                        "from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "

                            ' The yearly filter uses the trhjbfa header date, so every line of a
                            ' header dated in that year is counted.
                            sqlstring = sqlstring & " and year(a.`trdate`)='" & CboPeriod.Text & "' and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code`  group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal`"
                        End If
                        If RBtn2.Checked = True Then
                            sqlstring = "select CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`jenis_sal`,d.`name` as namrek " & _
                                        "from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek_sub2` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and  b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "

                            sqlstring = sqlstring & " and year(a.`trdate`)='" & CboPeriod.Text & "' and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code`  group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal`"
                        End If
                        If RBtn3.Checked = True Then
                            sqlstring = "select Left(b.`norek`,4) as rek,e.name as nmr,CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`jenis_sal`,d.`name` as namrek " & _
                                        "from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek_sub2` d,`master_rek` e where a.`branch`=b.`branch` and a.`trno`=b.`trno` and  b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "

                            sqlstring = sqlstring & " and year(a.`trdate`)='" & CboPeriod.Text & "' and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` and Left(b.`norek`,2)=e.`kd_tbl_rek` and mid(b.`norek`,3,2)=e.`code`  group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal`"
                        End If

                    Case 6

                        If RBtn1.Checked = True Then
                            sqlstring = "select Left(b.`norek`,4) as `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`jenis_sal`,d.`name` as namrek " & _
                                        "from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "

                            ' The month range reads the header date as well, so lines follow their
                            ' header into or out of the range.
                            sqlstring = sqlstring & " and year(a.`trdate`)='" & Microsoft.VisualBasic.Left(CboPeriod.Text, 4) & "' AND month(a.`trdate`) BETWEEN '1' AND '" & vbln & "' and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal` "
                        End If
                        If RBtn2.Checked = True Then
                            sqlstring = "select CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`jenis_sal`,d.`name` as namrek " & _
                                        "from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek_sub2` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "

                            sqlstring = sqlstring & " and year(a.`trdate`)='" & Microsoft.VisualBasic.Left(CboPeriod.Text, 4) & "' AND month(a.`trdate`) BETWEEN '1' AND '" & vbln & "' and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal` "
                        End If
                        If RBtn3.Checked = True Then
                            sqlstring = "select Left(b.`norek`,4) as rek,e.name as nmr,CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`jenis_sal`,d.`name` as namrek " & _
                                        "from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek_sub2` d,`master_rek` e where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "

                            sqlstring = sqlstring & " and year(a.`trdate`)='" & Microsoft.VisualBasic.Left(CboPeriod.Text, 4) & "' AND month(a.`trdate`) BETWEEN '1' AND '" & vbln & "' and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` and Left(b.`norek`,2)=e.`kd_tbl_rek` and mid(b.`norek`,3,2)=e.`code` group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal` "
                        End If
                End Select

            Else
                ' Same six shapes with the project test on characters 5-7 of the trdjbfa account.
                Select Case CboPeriod.Text.Length
                    Case 4 'tahun
                        If RBtn1.Checked = True Then
                            sqlstring = "select Left(b.`norek`,4) as `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`jenis_sal`,d.`name` as namrek " & _
                                        "from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "

                            sqlstring = sqlstring & " and year(a.`trdate`)='" & CboPeriod.Text & "' and mid(b.`norek`,5,3)='" & vProyek & "' and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal` "
                        End If
                        If RBtn2.Checked = True Then
                            sqlstring = "select CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`jenis_sal`,d.`name` as namrek " & _
                                        "from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek_sub2` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "

                            sqlstring = sqlstring & " and year(a.`trdate`)='" & CboPeriod.Text & "' and mid(b.`norek`,5,3)='" & vProyek & "' and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal` "
                        End If
                        If RBtn3.Checked = True Then
                            sqlstring = "select Left(b.`norek`,4) as rek,e.name as nmr,CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`jenis_sal`,d.`name` as namrek " & _
                                        "from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek_sub2` d,`master_rek` e where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "

                            sqlstring = sqlstring & " and year(a.`trdate`)='" & CboPeriod.Text & "' and mid(b.`norek`,5,3)='" & vProyek & "' and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` and Left(b.`norek`,2)=e.`kd_tbl_rek` and mid(b.`norek`,3,2)=e.`code` group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal` "
                        End If
                    Case 6

                        If RBtn1.Checked = True Then
                            sqlstring = "select Left(b.`norek`,4) as `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`jenis_sal`,d.`name` as namrek " & _
                                        "from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "

                            sqlstring = sqlstring & " and year(a.`trdate`)='" & Microsoft.VisualBasic.Left(CboPeriod.Text, 4) & "' AND month(a.`trdate`) BETWEEN '1' AND '" & vbln & "' and mid(b.`norek`,5,3)='" & vProyek & "' and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal` "
                        End If
                        If RBtn2.Checked = True Then
                            sqlstring = "select CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`jenis_sal`,d.`name` as namrek " & _
                                        "from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek_sub2` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "

                            sqlstring = sqlstring & " and year(a.`trdate`)='" & Microsoft.VisualBasic.Left(CboPeriod.Text, 4) & "' AND month(a.`trdate`) BETWEEN '1' AND '" & vbln & "' and mid(b.`norek`,5,3)='" & vProyek & "' and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal` "
                        End If
                        If RBtn3.Checked = True Then
                            sqlstring = "select Left(b.`norek`,4) as rek,e.name as nmr,CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`jenis_sal`,d.`name` as namrek " & _
                                        "from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek_sub2` d,`master_rek` e where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "

                            sqlstring = sqlstring & " and year(a.`trdate`)='" & Microsoft.VisualBasic.Left(CboPeriod.Text, 4) & "' AND month(a.`trdate`) BETWEEN '1' AND '" & vbln & "' and mid(b.`norek`,5,3)='" & vProyek & "' and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` and Left(b.`norek`,2)=e.`kd_tbl_rek` and mid(b.`norek`,3,2)=e.`code` group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal` "
                        End If
                End Select
            End If
            ' The command gets the same long timeout as the first pass.
            myCommand = New MySqlCommand(sqlstring, Conn)
            myCommand.CommandTimeout = 10000
            sqlDR = myCommand.ExecuteReader
            Do While sqlDR.Read
                blnAda = False
                vNoRek = IIf(IsDBNull(sqlDR("norek")) = True, "", sqlDR("norek"))
                vNamRek = IIf(IsDBNull(sqlDR("namrek")) = True, "", sqlDR("namrek"))
                vJnsSaldo = IIf(IsDBNull(sqlDR("jenis_sal")) = True, "", sqlDR("jenis_sal"))
                ' Whatever type the column has, the value is turned into text here, so a numeric 1
                ' becomes "1" and matches the Case labels below.
                vJnsJornal = IIf(IsDBNull(sqlDR("jenis_jurnal")) = True, "", sqlDR("jenis_jurnal"))
                vNilai = IIf(IsDBNull(sqlDR("nilai")) = True, 0, sqlDR("nilai"))
                If RBtn3.Checked Then
                    ' Built exactly as in the first pass, so rows from both passes for the same
                    ' account land under the same group label.
                    vKodeGrp = IIf(IsDBNull(sqlDR("rek")) = True, "", sqlDR("rek")) & " - " & IIf(IsDBNull(sqlDR("nmr")) = True, "", sqlDR("nmr"))
                    For Each row As DataRow In SDtneraca.Tables("dtneraca1").Select("kd_grp='" & vKodeGrp.Trim & "' and norek='" & vNoRek.Trim & "'", "kd_grp,norek")
                        ' Journal type 1 lowers a D account by the amount and raises a K account
                        ' by it; type 2 raises a D account and lowers a K account. Any other
                        ' journal type leaves the amount unchanged.
                        Select Case vJnsJornal
                            Case "1"
                                If vJnsSaldo = "D" Then row(3) -= vNilai
                                If vJnsSaldo = "K" Then row(3) += vNilai
                            Case "2"
                                If vJnsSaldo = "D" Then row(3) += vNilai
                                If vJnsSaldo = "K" Then row(3) -= vNilai
                        End Select
                        blnAda = True
                        Exit For
                    Next
                    ' A new row takes the amount by direct assignment for type 1 on K and for type
                    ' 2 on D, and by subtraction from the column default for type 1 on D and type
                    ' 2 on K. For example, a new K row with type 1 and jumlah 300 holds 300.
                    If Not blnAda Then
                        Dim Dr As DataRow = SDtneraca.Tables("dtneraca1").NewRow
                        Dr(0) = vKodeGrp
                        Dr(6) = vNoRek
                        Dr(2) = vNamRek
                        Select Case vJnsJornal
                            Case "1"
                                If vJnsSaldo = "D" Then Dr(3) -= vNilai
                                If vJnsSaldo = "K" Then Dr(3) = vNilai
                            Case "2"
                                If vJnsSaldo = "D" Then Dr(3) = vNilai
                                If vJnsSaldo = "K" Then Dr(3) -= vNilai
                        End Select
                        SDtneraca.Tables("dtneraca1").Rows.Add(Dr)
                    End If
                Else
                    ' Account and sub-account layouts apply the same journal-type signs, matching
                    ' by account key only.
                    For Each row As DataRow In SDtneraca.Tables("dtneraca1").Select("norek='" & vNoRek.Trim & "'", "norek")
                        Select Case vJnsJornal
                            Case "1"
                                If vJnsSaldo = "D" Then row(3) -= vNilai
                                If vJnsSaldo = "K" Then row(3) += vNilai
                            Case "2"
                                If vJnsSaldo = "D" Then row(3) += vNilai
                                If vJnsSaldo = "K" Then row(3) -= vNilai
                        End Select
                        blnAda = True
                        Exit For
                    Next
                    If Not blnAda Then
                        Dim Dr As DataRow = SDtneraca.Tables("dtneraca1").NewRow
                        Dr(6) = vNoRek
                        Dr(2) = vNamRek
                        Select Case vJnsJornal
                            Case "1"
                                If vJnsSaldo = "D" Then Dr(3) -= vNilai
                                If vJnsSaldo = "K" Then Dr(3) = vNilai
                            Case "2"
                                If vJnsSaldo = "D" Then Dr(3) = vNilai
                                If vJnsSaldo = "K" Then Dr(3) -= vNilai
                        End Select
                        SDtneraca.Tables("dtneraca1").Rows.Add(Dr)
                    End If
                End If
            Loop
            ' Frees the connection for the header-total query that follows.
            sqlDR.Close()

            ' Third pass: header totals of trhjbfa, read from the header's own account and total.
            ' The period and project filters work as in the detail-line pass.
            If vproyek = "" Then
                ' The header pass mirrors the detail pass's filters, but the aliases move. Here b
                ' is master_tabel_rek and c is master_rek or master_rek_sub2, while e is still
                ' master_rek in the detail layout.
                Select Case CboPeriod.Text.Length
                    Case 4 'tahun

                        If RBtn1.Checked = True Then

                            ' Only trhjbfa is read, summing its total column by key and
                            ' jenis_jurnal. No trdjbfa join is made, so each header row adds its
                            ' total once.
                            sqlstring = "select Left(a.`norek`,4) as `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`jenis_sal`,c.`name` as namrek " & _
                                        "from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "

                            ' The yearly filter and the R test apply to the header's own date and
                            ' account, not to any detail line.
                            sqlstring = sqlstring & " and year(a.`trdate`)='" & CboPeriod.Text & "' and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code`  group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal`"
                        End If
                        If RBtn2.Checked = True Then
                            sqlstring = "select CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`jenis_sal`,c.`name` as namrek " & _
                                        "from `trhjbfa` a,`master_tabel_rek` b,`master_rek_sub2` c where a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek` "

                            sqlstring = sqlstring & " and year(a.`trdate`)='" & CboPeriod.Text & "' and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code`  group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal`"
                        End If
                        If RBtn3.Checked = True Then
                            ' In the detail layout, the header account supplies both the group
                            ' label through e and the sub-account name through c.
                            sqlstring = "select Left(a.`norek`,4) as rek,e.name as nmr,CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`jenis_sal`,c.`name` as namrek " & _
                                        "from `trhjbfa` a,`master_tabel_rek` b,`master_rek_sub2` c,`master_rek` e where a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek` "

                            sqlstring = sqlstring & " and year(a.`trdate`)='" & CboPeriod.Text & "' and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code` and Left(a.`norek`,2)=e.`kd_tbl_rek` and mid(a.`norek`,3,2)=e.`code`  group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal`"
                        End If

                    Case 6

                        If RBtn1.Checked = True Then
                            sqlstring = "select Left(a.`norek`,4) as `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`jenis_sal`,c.`name` as namrek " & _
                                        "from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "

                            ' The monthly range uses the header date, matching the period rule of
                            ' the detail-line pass.
                            sqlstring = sqlstring & " and year(a.`trdate`)='" & Microsoft.VisualBasic.Left(CboPeriod.Text, 4) & "' AND month(a.`trdate`) BETWEEN '1' AND '" & vbln & "' and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code`  group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal`"
                        End If
                        If RBtn2.Checked = True Then
                            sqlstring = "select CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`jenis_sal`,c.`name` as namrek " & _
                                        "from `trhjbfa` a,`master_tabel_rek` b,`master_rek_sub2` c where a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek` "

                            sqlstring = sqlstring & " and year(a.`trdate`)='" & Microsoft.VisualBasic.Left(CboPeriod.Text, 4) & "' AND month(a.`trdate`) BETWEEN '1' AND '" & vbln & "' and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code`  group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal`"
                        End If
                        If RBtn3.Checked = True Then
                            sqlstring = "select Left(a.`norek`,4) as rek,e.name as nmr,CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`jenis_sal`,c.`name` as namrek " & _
                                        "from `trhjbfa` a,`master_tabel_rek` b,`master_rek_sub2` c,`master_rek` e where a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek` "

                            sqlstring = sqlstring & " and year(a.`trdate`)='" & Microsoft.VisualBasic.Left(CboPeriod.Text, 4) & "' AND month(a.`trdate`) BETWEEN '1' AND '" & vbln & "' and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code` and Left(a.`norek`,2)=e.`kd_tbl_rek` and mid(a.`norek`,3,2)=e.`code`  group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal`"
                        End If

                End Select
            Else
                ' Same header queries with the project test on characters 5-7 of the header
                ' account.
                Select Case CboPeriod.Text.Length
                    Case 4 'tahun

                        If RBtn1.Checked = True Then
                            sqlstring = "select Left(a.`norek`,4) as `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`jenis_sal`,c.`name` as namrek " & _
                                        "from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "

                            ' The project is read from the header account, so a header is counted
                            ' only when its own account carries the code.
                            sqlstring = sqlstring & " and year(a.`trdate`)='" & CboPeriod.Text & "' and mid(a.`norek`,5,3)='" & vProyek & "' and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code`  group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal`"
                        End If
                        If RBtn2.Checked = True Then
                            sqlstring = "select CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`jenis_sal`,c.`name` as namrek " & _
                                        "from `trhjbfa` a,`master_tabel_rek` b,`master_rek_sub2` c where a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek` "

                            sqlstring = sqlstring & " and year(a.`trdate`)='" & CboPeriod.Text & "' and mid(a.`norek`,5,3)='" & vProyek & "' and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code`  group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal`"
                        End If
                        If RBtn3.Checked = True Then
                            sqlstring = "select Left(a.`norek`,4) as rek,e.name as nmr,CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`jenis_sal`,c.`name` as namrek " & _
                                        "from `trhjbfa` a,`master_tabel_rek` b,`master_rek_sub2` c,`master_rek` e where a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek` "

                            sqlstring = sqlstring & " and year(a.`trdate`)='" & CboPeriod.Text & "' and mid(a.`norek`,5,3)='" & vProyek & "' and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code` and Left(a.`norek`,2)=e.`kd_tbl_rek` and mid(a.`norek`,3,2)=e.`code`  group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal`"
                        End If

                    Case 6

                        If RBtn1.Checked = True Then
                            sqlstring = "select Left(a.`norek`,4) as `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`jenis_sal`,c.`name` as namrek " & _
                                        "from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "

                            sqlstring = sqlstring & " and year(a.`trdate`)='" & Microsoft.VisualBasic.Left(CboPeriod.Text, 4) & "' AND month(a.`trdate`) BETWEEN '1' AND '" & vbln & "' and mid(a.`norek`,5,3)='" & vProyek & "' and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code`  group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal`"
                        End If
                        If RBtn2.Checked = True Then
                            sqlstring = "select CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`jenis_sal`,c.`name` as namrek " & _
                                        "from `trhjbfa` a,`master_tabel_rek` b,`master_rek_sub2` c where a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek` "

                            sqlstring = sqlstring & " and year(a.`trdate`)='" & Microsoft.VisualBasic.Left(CboPeriod.Text, 4) & "' AND month(a.`trdate`) BETWEEN '1' AND '" & vbln & "' and mid(a.`norek`,5,3)='" & vProyek & "' and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code`  group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal`"
                        End If
                        If RBtn3.Checked = True Then
                            sqlstring = "select Left(a.`norek`,4) as rek,e.name as nmr,CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`jenis_sal`,c.`name` as namrek " & _
                                        "from `trhjbfa` a,`master_tabel_rek` b,`master_rek_sub2` c,`master_rek` e where a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek` "

                            sqlstring = sqlstring & " and year(a.`trdate`)='" & Microsoft.VisualBasic.Left(CboPeriod.Text, 4) & "' AND month(a.`trdate`) BETWEEN '1' AND '" & vbln & "' and mid(a.`norek`,5,3)='" & vProyek & "' and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code` and Left(a.`norek`,2)=e.`kd_tbl_rek` and mid(a.`norek`,3,2)=e.`code`  group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal`"
                        End If
                End Select
            End If
            ' The command gets the same long timeout as the earlier passes.
            myCommand = New MySqlCommand(sqlstring, Conn)
            myCommand.CommandTimeout = 10000
            sqlDR = myCommand.ExecuteReader
            Do While sqlDR.Read
                blnAda = False
                vNoRek = IIf(IsDBNull(sqlDR("norek")) = True, "", sqlDR("norek"))
                vNamRek = IIf(IsDBNull(sqlDR("namrek")) = True, "", sqlDR("namrek"))
                vJnsSaldo = IIf(IsDBNull(sqlDR("jenis_sal")) = True, "", sqlDR("jenis_sal"))
                vJnsJornal = IIf(IsDBNull(sqlDR("jenis_jurnal")) = True, "", sqlDR("jenis_jurnal"))
                vNilai = IIf(IsDBNull(sqlDR("nilai")) = True, 0, sqlDR("nilai"))
                If RBtn3.Checked Then
                    ' Same group label rule as before, so header amounts merge with journal
                    ' amounts for the same account.
                    vKodeGrp = IIf(IsDBNull(sqlDR("rek")) = True, "", sqlDR("rek")) & " - " & IIf(IsDBNull(sqlDR("nmr")) = True, "", sqlDR("nmr"))
                    ' Signs here run opposite to the detail-line pass: for type 1 a D account
                    ' is raised by the total and a K account is lowered; for type 2 a D account
                    ' is lowered.
                    For Each row As DataRow In SDtneraca.Tables("dtneraca1").Select("kd_grp='" & vKodeGrp.Trim & "' and norek='" & vNoRek.Trim & "'", "kd_grp,norek")
                        ' For example, a D account with a type 1 detail line of 400 in the second
                        ' pass and a type 1 header total of 400 here goes down by 400 and back up
                        ' by 400, a net change of 0.
                        Select Case vJnsJornal
                            Case "1"
                                If vJnsSaldo = "D" Then row(3) += vNilai
                                If vJnsSaldo = "K" Then row(3) -= vNilai
                            Case "2"
                                If vJnsSaldo = "D" Then row(3) -= vNilai
                                If vJnsSaldo = "K" Then row(3) += vNilai
                        End Select
                        blnAda = True
                        Exit For
                    Next
                    ' New rows follow the same split: direct assignment for type 1 on D and type 2
                    ' on K, and subtraction from the column default otherwise.
                    If Not blnAda Then
                        Dim Dr As DataRow = SDtneraca.Tables("dtneraca1").NewRow
                        Dr(0) = vKodeGrp
                        Dr(6) = vNoRek
                        Dr(2) = vNamRek
                        Select Case vJnsJornal
                            Case "1"
                                If vJnsSaldo = "D" Then Dr(3) = vNilai
                                If vJnsSaldo = "K" Then Dr(3) -= vNilai
                            Case "2"
                                If vJnsSaldo = "D" Then Dr(3) -= vNilai
                                If vJnsSaldo = "K" Then Dr(3) = vNilai
                        End Select
                        SDtneraca.Tables("dtneraca1").Rows.Add(Dr)
                    End If
                Else
                    ' Non-detail layouts use the same header signs, matching by account key only.
                    For Each row As DataRow In SDtneraca.Tables("dtneraca1").Select("norek='" & vNoRek.Trim & "'", "norek")
                        Select Case vJnsJornal
                            Case "1"
                                If vJnsSaldo = "D" Then row(3) += vNilai
                                If vJnsSaldo = "K" Then row(3) -= vNilai
                            Case "2"
                                If vJnsSaldo = "D" Then row(3) -= vNilai
                                If vJnsSaldo = "K" Then row(3) += vNilai
                        End Select
                        blnAda = True
                        Exit For
                    Next
                    If Not blnAda Then
                        Dim Dr As DataRow = SDtneraca.Tables("dtneraca1").NewRow
                        Dr(6) = vNoRek
                        Dr(2) = vNamRek
                        Select Case vJnsJornal
                            Case "1"
                                If vJnsSaldo = "D" Then Dr(3) = vNilai
                                If vJnsSaldo = "K" Then Dr(3) -= vNilai
                            Case "2"
                                If vJnsSaldo = "D" Then Dr(3) -= vNilai
                                If vJnsSaldo = "K" Then Dr(3) = vNilai
                        End Select
                        SDtneraca.Tables("dtneraca1").Rows.Add(Dr)
                    End If
                End If
            Loop
            sqlDR.Close()

            ' Fourth pass: trhsafa rows, filtered by the year and month of their period column
            ' rather than a transaction date.
            If vproyek = "" Then
                ' Balance rows come from trhsafa, summed as debit minus credit per key, with no
                ' journal-type grouping.
                Select Case CboPeriod.Text.Length
                    Case 4 'tahun

                        If RBtn1.Checked = True Then
                            ' Account level reads trhsafa alone, and master_rek gives the name
                            ' through characters 1-2 and 3-4 of the trhsafa account.
                            sqlstring = "select Left(a.`norek`,4) as `norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`jenis_sal`,c.`name` as namrek " & _
                                        "from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "

                            ' The yearly filter uses the year of period; month is not checked.
                            sqlstring = sqlstring & " and year(a.`period`)='" & CboPeriod.Text & "' and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code`  group by `norek` order by `norek`"
                        End If
                        If RBtn2.Checked = True Then
                            sqlstring = "select CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`jenis_sal`,c.`name` as namrek " & _
                                        "from `trhsafa` a,`master_tabel_rek` b,`master_rek_sub2` c where  a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek`  "

                            sqlstring = sqlstring & " and year(a.`period`)='" & CboPeriod.Text & "' and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code`  group by `norek` order by `norek`"
                        End If
                        If RBtn3.Checked = True Then
                            sqlstring = "select Left(a.`norek`,4) as rek,e.name as nmr,CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`jenis_sal`,c.`name` as namrek " & _
                                        "from `trhsafa` a,`master_tabel_rek` b,`master_rek_sub2` c,`master_rek` e where  a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek`  "

                            ' The detail layout joins master_rek as e for the group label, as in
                            ' the other passes.
                            sqlstring = sqlstring & " and year(a.`period`)='" & CboPeriod.Text & "' and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code` and Left(a.`norek`,2)=e.`kd_tbl_rek` and mid(a.`norek`,3,2)=e.`code`  group by `norek` order by `norek`"
                        End If

                    Case 6

                        If RBtn1.Checked = True Then
                            sqlstring = "select Left(a.`norek`,4) as `norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`jenis_sal`,c.`name` as namrek " & _
                                        "from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "

                            ' The month filter uses the month of period, so "202406" takes period
                            ' values in months 1 to 6 of 2024, the same year-to-date range as the
                            ' other passes.
                            sqlstring = sqlstring & " and year(a.`period`)='" & Microsoft.VisualBasic.Left(CboPeriod.Text, 4) & "' AND month(a.`period`) BETWEEN '1' AND '" & vbln & "' and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code`  group by `norek` order by `norek`"
                        End If
                        If RBtn2.Checked = True Then
                            sqlstring = "select CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`jenis_sal`,c.`name` as namrek " & _
                                        "from `trhsafa` a,`master_tabel_rek` b,`master_rek_sub2` c where a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek`  "

                            sqlstring = sqlstring & " and year(a.`period`)='" & Microsoft.VisualBasic.Left(CboPeriod.Text, 4) & "' AND month(a.`period`) BETWEEN '1' AND '" & vbln & "' and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code`  group by `norek` order by `norek`"
                        End If
                        If RBtn3.Checked = True Then
                            sqlstring = "select Left(a.`norek`,4) as rek,e.name as nmr,CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`jenis_sal`,c.`name` as namrek " & _
                                        "from `trhsafa` a,`master_tabel_rek` b,`master_rek_sub2` c,`master_rek` e where a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek`  "

                            sqlstring = sqlstring & " and year(a.`period`)='" & Microsoft.VisualBasic.Left(CboPeriod.Text, 4) & "' AND month(a.`period`) BETWEEN '1' AND '" & vbln & "' and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code` and Left(a.`norek`,2)=e.`kd_tbl_rek` and mid(a.`norek`,3,2)=e.`code`  group by `norek` order by `norek`"
                        End If
                End Select
            Else
                ' Same trhsafa queries with the project test on characters 5-7 of the trhsafa
                ' account.
                Select Case CboPeriod.Text.Length
                    Case 4 'tahun

                        If RBtn1.Checked = True Then
                            sqlstring = "select Left(a.`norek`,4) as `norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`jenis_sal`,c.`name` as namrek " & _
                                        "from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "

                            ' The project test applies together with the year of period.
                            sqlstring = sqlstring & " and year(a.`period`)='" & CboPeriod.Text & "' and mid(a.`norek`,5,3)='" & vProyek & "' and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code`  group by `norek` order by `norek`"
                        End If
                        If RBtn2.Checked = True Then
                            sqlstring = "select CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`jenis_sal`,c.`name` as namrek " & _
                                        "from `trhsafa` a,`master_tabel_rek` b,`master_rek_sub2` c where  a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek`  "

                            sqlstring = sqlstring & " and year(a.`period`)='" & CboPeriod.Text & "' and mid(a.`norek`,5,3)='" & vProyek & "' and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code`  group by `norek` order by `norek`"
                        End If
                        If RBtn3.Checked = True Then
                            sqlstring = "select Left(a.`norek`,4) as rek,e.name as nmr,CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`jenis_sal`,c.`name` as namrek " & _
                                        "from `trhsafa` a,`master_tabel_rek` b,`master_rek_sub2` c,`master_rek` e where  a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek`  "

                            sqlstring = sqlstring & " and year(a.`period`)='" & CboPeriod.Text & "' and mid(a.`norek`,5,3)='" & vProyek & "' and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code` and Left(a.`norek`,2)=e.`kd_tbl_rek` and mid(a.`norek`,3,2)=e.`code`  group by `norek` order by `norek`"
                        End If

                    Case 6

                        If RBtn1.Checked = True Then
                            sqlstring = "select Left(a.`norek`,4) as `norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`jenis_sal`,c.`name` as namrek " & _
                                        "from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "

                            sqlstring = sqlstring & " and year(a.`period`)='" & Microsoft.VisualBasic.Left(CboPeriod.Text, 4) & "' AND month(a.`period`) BETWEEN '1' AND '" & vbln & "' and mid(a.`norek`,5,3)='" & vProyek & "' and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code`  group by `norek` order by `norek`"
                        End If
                        If RBtn2.Checked = True Then
                            sqlstring = "select CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`jenis_sal`,c.`name` as namrek " & _
                                        "from `trhsafa` a,`master_tabel_rek` b,`master_rek_sub2` c where  a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek`  "

                            sqlstring = sqlstring & " and year(a.`period`)='" & Microsoft.VisualBasic.Left(CboPeriod.Text, 4) & "' AND month(a.`period`) BETWEEN '1' AND '" & vbln & "' and mid(a.`norek`,5,3)='" & vProyek & "' and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code`  group by `norek` order by `norek`"
                        End If
                        If RBtn3.Checked = True Then
                            sqlstring = "select Left(a.`norek`,4) as rek,e.name as nmr,CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`jenis_sal`,c.`name` as namrek " & _
                                        "from `trhsafa` a,`master_tabel_rek` b,`master_rek_sub2` c,`master_rek` e where  a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek`  "

                            sqlstring = sqlstring & " and year(a.`period`)='" & Microsoft.VisualBasic.Left(CboPeriod.Text, 4) & "' AND month(a.`period`) BETWEEN '1' AND '" & vbln & "' and mid(a.`norek`,5,3)='" & vProyek & "' and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code` and Left(a.`norek`,2)=e.`kd_tbl_rek` and mid(a.`norek`,3,2)=e.`code`  group by `norek` order by `norek`"
                        End If
                End Select
            End If
            ' The command gets the same long timeout as the earlier passes.
            myCommand = New MySqlCommand(sqlstring, Conn)
            myCommand.CommandTimeout = 10000
            sqlDR = myCommand.ExecuteReader
            Do While sqlDR.Read
                blnAda = False
                vNoRek = IIf(IsDBNull(sqlDR("norek")) = True, "", sqlDR("norek"))
                vNamRek = IIf(IsDBNull(sqlDR("namrek")) = True, "", sqlDR("namrek"))
                vJnsSaldo = IIf(IsDBNull(sqlDR("jenis_sal")) = True, "", sqlDR("jenis_sal"))
                ' A null sum counts as 0, as in the first pass.
                vNilai = IIf(IsDBNull(sqlDR("nilai")) = True, 0, sqlDR("nilai"))
                If RBtn3.Checked Then
                    ' Same group label rule, so these amounts join the rows built by the first
                    ' three passes.
                    vKodeGrp = IIf(IsDBNull(sqlDR("rek")) = True, "", sqlDR("rek")) & " - " & IIf(IsDBNull(sqlDR("nmr")) = True, "", sqlDR("nmr"))
                    ' Same D/K rule as the first pass: D adds debit minus credit and K subtracts
                    ' it.
                    For Each row As DataRow In SDtneraca.Tables("dtneraca1").Select("kd_grp='" & vKodeGrp.Trim & "' and norek='" & vNoRek.Trim & "'", "kd_grp,norek")
                        If vJnsSaldo = "D" Then row(3) += vNilai
                        If vJnsSaldo = "K" Then row(3) -= vNilai
                        blnAda = True
                        Exit For
                    Next
                    If Not blnAda Then
                        Dim Dr As DataRow = SDtneraca.Tables("dtneraca1").NewRow
                        Dr(0) = vKodeGrp
                        Dr(6) = vNoRek
                        Dr(2) = vNamRek
                        If vJnsSaldo = "D" Then Dr(3) += vNilai
                        If vJnsSaldo = "K" Then Dr(3) -= vNilai
                        SDtneraca.Tables("dtneraca1").Rows.Add(Dr)
                    End If
                Else
                    ' Non-detail layouts match by account key alone, as in the first pass.
                    For Each row As DataRow In SDtneraca.Tables("dtneraca1").Select("norek='" & vNoRek.Trim & "'", "norek")
                        If vJnsSaldo = "D" Then row(3) += vNilai
                        If vJnsSaldo = "K" Then row(3) -= vNilai
                        blnAda = True
                        Exit For
                    Next
                    If Not blnAda Then
                        Dim Dr As DataRow = SDtneraca.Tables("dtneraca1").NewRow
                        Dr(6) = vNoRek
                        Dr(2) = vNamRek
                        If vJnsSaldo = "D" Then Dr(3) += vNilai
                        If vJnsSaldo = "K" Then Dr(3) -= vNilai
                        SDtneraca.Tables("dtneraca1").Rows.Add(Dr)
                    End If
                End If

            Loop
            ' After this close no reader is open, and only the in-memory table changes before
            ' Conn.Close.
            sqlDR.Close()
            ' Final pass negates every amount, so the report shows the opposite sign of the
            ' accumulated figure. A negative value is made positive by stripping the minus sign
            ' from its text and parsing it back; any other value is negated. For example, -1500.00
            ' becomes 1500.00, 2000.00 becomes -2000.00, and zero stays zero. This must run after
            ' all four passes, because each pass adds to or subtracts from the same amounts.
            For Each row As DataRow In SDtneraca.Tables("dtneraca1").Rows
                If row(3) < 0 Then
                    ' ToString and Decimal.Parse both follow the current culture, so the decimal
                    ' separator written out is the one read back.
                    row(3) = Decimal.Parse(row(3).ToString.Replace("-", ""))
                Else
                    ' row(3) holds a boxed Decimal, and late binding negates it as a Decimal, so
                    ' 2000.00 is stored as -2000.00.
                    row(3) = -row(3)
                End If
            Next
        Catch myerror As Exception

            MessageBox.Show("Error Code " & myerror.Message)
            ' The connection is closed here because Exit Sub skips the Close that follows the Try.
            Conn.Close()
            ' Leaving here means no report is bound for this click.
            Exit Sub
        End Try
        ' Reached only when all four passes and the negation succeeded.
        Conn.Close()

        ' The detail layout has its own report. Account and sub-account share one report and are
        ' told apart only by strjns.
        If RBtn3.Checked = True Then
            ' A new report object is created on every preview. The viewer's previous one is
            ' disposed below.
            Dim rpt As New RptGLRugiLabaLampPrint2
            ' Stamp format is "Printed by: USER\yyyyMMdd\HHmmss" with each part zero-padded, so
            ' month 3 becomes 03 and hour 9 becomes 09. Now is read separately for each part.
            Dim vPrinted As String = "Printed by: " & NorneMexMod.strusr.ToUpper().Trim & "\" & CStr(Now.Year) & Microsoft.VisualBasic.Right("00" & CStr(Now.Month), 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

            ' The whole DSGL dataset is passed, including dtneraca1 with the merged and negated
            ' rows.
            rpt.SetDataSource(SDtneraca)
            ' strprinted carries the stamp, and strjdl, strjdl1 and strjdl2 carry the three
            ' headings set at the start of the click.
            rpt.SetParameterValue("strprinted", vPrinted)
            rpt.SetParameterValue("strjdl", vLapHead)
            rpt.SetParameterValue("strjdl1", vLapHead1)
            rpt.SetParameterValue("strjdl2", vLapHead2)

            Me.CRptV.Visible = True
            ' On the first preview ReportSource is Nothing, and TypeOf Nothing Is IDisposable is
            ' False, so nothing is disposed. Later previews dispose the earlier report before the
            ' new one takes its place.
            If Me.CRptV.ReportSource IsNot rpt AndAlso TypeOf Me.CRptV.ReportSource Is IDisposable Then DirectCast(Me.CRptV.ReportSource, IDisposable).Dispose()
            Me.CRptV.ReportSource = rpt
            ' Print and export are shown only when intPrint is 1; any other value hides both
            ' buttons.
            If NorneMexMod.intPrint = 1 Then
                Me.CRptV.ShowPrintButton = True
                Me.CRptV.ShowExportButton = True
            Else
                Me.CRptV.ShowExportButton = False
                Me.CRptV.ShowPrintButton = False
            End If
        Else
            ' Account and sub-account levels both use this report, and only strjns tells them
            ' apart.
            Dim rpt As New RptGLRugiLabaLampPrint1
            ' Same stamp format as in the detail branch; for example, user "adm" at 09:05:07 on 3
            ' March 2024 gives "Printed by: ADM\20240303\090507".
            Dim vPrinted As String = "Printed by: " & NorneMexMod.strusr.ToUpper().Trim & "\" & CStr(Now.Year) & Microsoft.VisualBasic.Right("00" & CStr(Now.Month), 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

            rpt.SetDataSource(SDtneraca)
            rpt.SetParameterValue("strprinted", vPrinted)
            rpt.SetParameterValue("strjdl", vLapHead)
            rpt.SetParameterValue("strjdl1", vLapHead1)
            rpt.SetParameterValue("strjdl2", vLapHead2)
            ' strjns is "2" for account level and "1" for sub-account level. When neither is
            ' checked, no strjns value is set.
            If RBtn1.Checked = True Then
                rpt.SetParameterValue("strjns", "2")
            End If
            If RBtn2.Checked = True Then
                rpt.SetParameterValue("strjns", "1")
            End If

            Me.CRptV.Visible = True
            ' Same disposal rule as in the detail branch: the previous report is disposed unless
            ' it is this same object.
            If Me.CRptV.ReportSource IsNot rpt AndAlso TypeOf Me.CRptV.ReportSource Is IDisposable Then DirectCast(Me.CRptV.ReportSource, IDisposable).Dispose()
            Me.CRptV.ReportSource = rpt
            ' The same intPrint rule as for the detail report controls the print and export
            ' buttons.
            If NorneMexMod.intPrint = 1 Then
                Me.CRptV.ShowPrintButton = True
                Me.CRptV.ShowExportButton = True
            Else
                Me.CRptV.ShowExportButton = False
                Me.CRptV.ShowPrintButton = False
            End If
        End If
    End Sub
End Class
