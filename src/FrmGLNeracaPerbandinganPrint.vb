Imports MySql.Data.MySqlClient

''' <summary>
''' Comparative balance-sheet report. For the chosen year or month it fills dtneraca1 (D accounts)
''' and dtneraca2 (K accounts) of a DSGL. Current values go in column 3 and comparison-period values
''' in column 7. It then adds a profit row from Rugilaba and hands the data set to the Crystal
''' report.
''' </summary>
Public Class FrmGLNeracaPerbandinganPrint
    ''' <summary>
    ''' Supplies connections through F_con, called with the NorneMexMod server, user, password and
    ''' StrdbGL values. Load, BtnPreview_Click and Rugilaba each ask it for a new connection and
    ''' close that connection themselves, so no connection is shared between them.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' Holds the query text for the two reads in Load. BtnPreview_Click and Rugilaba build their
    ''' queries in local strSQL variables instead, so changing this field affects Load alone.
    ''' </summary>
    Dim mySQL As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Project names and codes, loaded once in Load. BtnPreview looks up the code by name in this
    ''' table.
    ''' </summary>
    Dim DtProyek As New DataTable
    ''' <summary>
    ''' Runs on every activation, not only the first. Each return to this MDI child therefore puts
    ''' the cursor back in the period combo, which is the first field BtnPreview_Click checks.
    ''' </summary>
    Private Sub FrmGLNeracaPerbandinganPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        CboPeriod.Focus()
    End Sub

    Private Sub FrmGLNeracaPerbandinganPrint_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
        ' Repeats the rights call and the sizing from Load each time the form gets focus.
        Dim MDIMenu As FrmMain = Me.MdiParent
        Dim HakAkses As New NorneMexUser
        ' Uses the same group and form key as Load, with the group read from NorneMexMod.strgrp as
        ' it stands when focus arrives.
        HakAkses.F_frmrights(NorneMexMod.strgrp, "lapgl25")

        ' MDIMenu.Width is read again on every focus event. A parent that was narrowed after Load
        ' therefore shrinks this form the next time it gets focus, while the height stays at 539.
        If MDIMenu.Width >= 900 Then
            Me.Size = New Size(900, 539)
        Else
            Me.Size = New Size(MDIMenu.Width, 539)
        End If
    End Sub

    Private Sub FrmGLNeracaPerbandinganPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' MdiParent is read as FrmMain, so the form must be shown as an MDI child of FrmMain. The
        ' width is capped at 900 and follows the parent when the parent is narrower; the height is
        ' fixed at 539.
        Dim MDIMenu As FrmMain = Me.MdiParent
        Dim HakAkses As New NorneMexUser
        ' Called with the user's group from NorneMexMod.strgrp and the key lapgl25, before the
        ' form is sized or any data is read.
        HakAkses.F_frmrights(NorneMexMod.strgrp, "lapgl25")

        If MDIMenu.Width >= 900 Then
            Me.Size = New Size(900, 539)
        Else
            Me.Size = New Size(MDIMenu.Width, 539)
        End If

        ' Columns are added here, so Load must run only once per instance. Adding a column name
        ' that already exists would throw.
        Dim colProyek As New DataColumn
        Dim colKode As New DataColumn

        colProyek.ColumnName = "Proyek/Cab"
        colKode.ColumnName = "Kode"

        ' The order of these two Adds fixes the positions. The reader loop writes Item(0) and
        ' Item(1), and BtnPreview_Click reads rprow(0) as the name and rprow(1) as the code, so
        ' swapping the Adds would swap name and code everywhere.
        DtProyek.Columns.Add(colProyek)
        DtProyek.Columns.Add(colKode)

        ' This empty connection is replaced at once by the one F_con returns. Only that returned
        ' object is opened and closed.
        Dim conn As New MySqlConnection

        ' StrdbGL is passed as the database here, as in the F_con calls of BtnPreview_Click and
        ' Rugilaba, so all three read the same tables.
        conn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbGL)
        ' Both queries share one Try. A failure in the project query also skips the period query
        ' and leaves CboPeriod empty. The conn.Close after End Try runs whether or not an error
        ' occurred.
        Try
            conn.Open()

            ' Rows are sorted by name, so the project combo lists them alphabetically. Duplicate
            ' names are kept. BtnPreview_Click takes the first row whose name matches, so when two
            ' projects share a name only the first one's code is ever used.
            mySQL = "select `name`, `code` from `master_proyek` order by `name`"
            myCommand = New MySqlCommand(mySQL, conn)
            Dim myReader As MySqlDataReader
            myReader = myCommand.ExecuteReader

            While myReader.Read
                Dim Row As DataRow = DtProyek.NewRow()
                ' NULL names and codes are stored as "", so every row has both columns set.
                Row.Item(0) = IIf(IsDBNull(myReader("name")), "", myReader("name"))
                Row.Item(1) = IIf(IsDBNull(myReader("code")), "", myReader("code"))
                DtProyek.Rows.Add(Row)
            End While
            ' The project reader must be closed before the period query below, because one
            ' MySqlConnection carries only one open reader at a time.
            myReader.Close()

            ' Only periods with status C or O are listed. Ordering by year and then month lets
            ' each year entry be added once, just before its months. Months 11 and 12 of year YYYY
            ' give YYYY, YYYY11, YYYY12. lastyear starts at 0, so the first real year is always
            ' added.
            mySQL = "select `year`, `month` from `master_periode` where `status` IN ('C','O') order by `year`, `month`"
            ' The form-level command field is reused with new text on the same, still open
            ' connection.
            myCommand = New MySqlCommand(mySQL, conn)
            myReader = myCommand.ExecuteReader
            Dim tahun As Integer
            Dim bulan As Integer
            Dim lastyear As Integer = 0
            While myReader.Read
                ' A NULL year is read as 0. Because lastyear also starts at 0, no year entry is
                ' added for it, and its month entry becomes 0 followed by the padded month. That
                ' entry has three characters, so BtnPreview_Click rejects it on length.
                tahun = IIf(IsDBNull(myReader("year")), 0, myReader("year"))
                ' A NULL month is read as 0 and padded to 00, giving a six-character entry. When
                ' chosen, it passes the length check but is stopped by the later test for a month
                ' below 1.
                bulan = IIf(IsDBNull(myReader("month")), 0, myReader("month"))
                If tahun <> lastyear Then
                    lastyear = tahun
                    ' The year is added as an Integer item. For a four-digit year its text has
                    ' four characters, which is the length BtnPreview_Click treats as a whole-year
                    ' period.
                    Me.CboPeriod.Items.Add(tahun)
                End If
                ' The month is padded to two digits so every month entry has 6 characters, which
                ' BtnPreview uses to tell months from years. Month 3 gives YYYY03.
                Me.CboPeriod.Items.Add(tahun & Strings.Right("0" & bulan, 2))
            End While
            myReader.Close()
        Catch myerror As Exception
            ' Only the message is shown. Load still closes the connection and binds DtProyek, so
            ' the form opens with whatever projects and periods were read before the error.
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        conn.Close()

        ' Bound after the reader loop. The widths refer to the two columns by position: name
        ' first, code second. If the query failed, the table still has both columns, so these
        ' lines still work.
        Me.CboBra.DataSource = DtProyek
        Me.CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        Me.CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40
    End Sub

    ''' <summary>
    ''' Collapses the filter panel to its 30-pixel header or restores it to 122 pixels. The viewer's
    ''' top dock padding follows so the report starts below the panel: top 4 plus 122 is 126,
    ''' padding 130; 4 plus 30 is 34, padding 44. Only a height of exactly 30 counts as collapsed.
    ''' </summary>
    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        If Me.UltraGroupBox1.Height = 30 Then
            Me.UltraGroupBox1.Height = 122
            Lblmin.Text = "-"
            Me.CRptV.DockPadding.Top = 130
        Else
            Lblmin.Text = "+"
            Me.UltraGroupBox1.Height = 30
            Me.CRptV.DockPadding.Top = 44
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus to the project combo.
    ''' </summary>
    Private Sub CboPeriod_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboPeriod.KeyUp
        ' Only Enter moves focus on. Any other key leaves focus in the period combo.
        If e.KeyCode = Keys.Enter Then CboBra.Focus()
    End Sub

    ''' <summary>
    ''' Any key release moves focus on to the Preview button.
    ''' </summary>
    Private Sub CboBra_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        Me.BtnPreview.Focus()
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds the comparative report in three stages. First it checks the period, resolves the
    ''' project code and works out the comparison period. It then runs four passes for the selected
    ''' period into column 3 and the same four for the comparison period into column 7, all merging
    ''' into rv by group code and account name. Finally it writes totals and labels onto every row,
    ''' adds the profit row from Rugilaba, flips the K side's signs and hands rv to a new report
    ''' instance.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Dim blnvalue As Boolean
        Dim rptrender As RptGLNeracaPerbandinganPrint
        Dim conn As New MySqlConnection
        Dim rv As DSGL
        Dim dRow As DataRow
        Dim strSQL As String = ""
        ' This local hides the form-level myCommand; the field is used only by Load.
        Dim myCommand As MySqlCommand
        ' This variable is reused for four numbers in turn: the TryParse result for the whole
        ' period, the selected month, the comparison month, and the selected month again while
        ' labels are written. Each use reads it only after the assignment that comes just before.
        Dim bacameter As Integer
        Dim strKdProyek As String = ""
        Dim strPrinted As String
        Dim strJudul As String = ""
        Dim strJudul1 As String = ""
        Dim strCab As String = ""
        Dim vrek As String = ""
        Dim vnamrek As String = ""
        Dim vnamgrup As String = ""
        Dim vjnsal As String = ""
        Dim vjnjur As String = ""
        ' Holds one reader row's value, with a NULL sum read as 0.
        Dim vnilai As Decimal
        ' Totals for the selected period: D rows add into totdebet and K rows into totkredit. They
        ' end up in column 5 of their tables.
        Dim totdebet As Decimal
        Dim totkredit As Decimal
        ' The same pair of totals for the comparison period. They end up in column 8.
        Dim totdebetpre As Decimal
        Dim totkreditpre As Decimal

        ' A blank or all-space period stops here, before the other checks, so the length test
        ' below never sees an empty string.
        If CboPeriod.Text.Trim = "" Then
            MessageBox.Show("Periode tidak boleh kosong")
            Exit Sub
        End If
        ' The length is taken from the untrimmed text, so a period with a leading or trailing
        ' space has length 5 or 7 and is rejected. TryParse also rejects any text containing a
        ' letter, so the Integer.Parse calls below on the period and on its last two characters
        ' succeed.
        If (CboPeriod.Text.Length <> 4 AndAlso CboPeriod.Text.Length <> 6) OrElse Not Integer.TryParse(CboPeriod.Text, bacameter) Then
            MessageBox.Show("Periode tidak valid")
            Exit Sub
        End If

        ' The project is identified by its name text. The first DtProyek row whose trimmed name
        ' equals the combo text supplies the code in strKdProyek. If nothing matches, strKdProyek stays empty and
        ' the unfiltered queries below run.
        If Me.CboBra.Text.Trim <> "" Then
            For Each rprow As DataRow In DtProyek.Rows
                ' Both sides are trimmed, so padding in the stored name or in the typed text does
                ' not stop a match.
                If CboBra.Text.Trim = rprow(0).ToString.Trim Then
                    ' rprow(1) is the code, stored as "" when master_proyek had NULL. Such a
                    ' project matches by name but leaves strKdProyek empty, so it is reported as
                    ' if no project had been chosen.
                    strKdProyek = rprow(1)
                    Exit For
                End If
            Next

            ' strCab stays empty unless a code was found. It is passed to the report as the strcab
            ' parameter in either case.
            If strKdProyek <> "" Then strCab = "Proyek/Cabang : " & strKdProyek & " - " & CboBra.Text
        End If

        ' Starts as the trimmed selected period. Each branch of the Select below replaces it, so
        ' the comparison queries and labels never use the selected period itself.
        Dim strperiode As String = CboPeriod.Text.Trim
        ' The text length picks the mode for everything below: 4 characters is a whole year, 6 is
        ' a year plus a two-digit month. strperiode becomes the comparison period, which is the
        ' year before for a year and the month before for a month.
        Select Case Me.CboPeriod.Text.Length
            Case 4
                ' Integer.Parse gives a number, and the assignment turns YYYY minus one back into
                ' text. A year period therefore gets a four-character comparison period, which
                ' later binds to @thnlalu.
                strperiode = Integer.Parse(CboPeriod.Text.Trim) - 1
            Case 6
                ' This test is true for every period that passed the TryParse check above, so one
                ' of the two inner branches sets strperiode.
                If IsNumeric(Strings.Right(Me.CboPeriod.Text.Trim, 2)) Then
                    If Integer.Parse(Strings.Right(Me.CboPeriod.Text.Trim, 2)) > 1 Then
                        ' & binds more loosely than -, so the month is parsed and decremented
                        ' before the concatenation. YYYY05 becomes YYYY & "0" & 4, that is YYYY04.
                        strperiode = Strings.Left(Me.CboPeriod.Text.Trim, 4) & "0" & Integer.Parse(Strings.Right(Me.CboPeriod.Text.Trim, 2)) - 1
                    Else
                        ' Month 01 rolls back to December of the previous year: YYYY01 becomes
                        ' (YYYY-1)12, and the comparison queries then sum months 1 to 12 of that
                        ' year.
                        strperiode = (Integer.Parse(Strings.Left(Me.CboPeriod.Text.Trim, 4)) - 1) & "12"
                    End If
                End If
        End Select

        ' The connection is only created here and is opened inside the Try, so the early exit just
        ' below leaves nothing open.
        conn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbGL)
        ' Reads the last two characters of the period, which is the month number in month mode.
        ' The period was checked above to be a whole number, so this parse succeeds.
        bacameter = Integer.Parse(Strings.Right(Me.CboPeriod.Text, 2))
        ' Only month periods are checked. A month of 00 is stopped here, before the title lookup
        ' would compute a start of -8 for Mid. In year mode bacameter now holds the last two
        ' digits of the year, which no year query reads.
        If Me.CboPeriod.Text.Length = 6 AndAlso bacameter < 1 Then MessageBox.Show("Periode tidak valid") : Exit Sub

        ' An empty strKdProyek selects the queries without the mid(norek,5,3)=@cab filter. @cab is still
        ' bound below but those queries never reference it.
        If strKdProyek = "" Then

            ' The length was limited to 4 or 6 above, so one of these two cases sets strSQL,
            ' strJudul and strJudul1.
            Select Case Me.CboPeriod.Text.Length
                Case 4
                    ' strJudul and strJudul1 become the report parameters strjdl and strjdl1 at
                    ' the end.
                    strJudul = "NERACA PERBANDINGAN TAHUNAN"
                    ' The year title shows the combo text as typed; the checks above limited it to
                    ' four digits.
                    strJudul1 = "Tahun : " & Me.CboPeriod.Text
                    ' Every join relies on this norek layout. Characters 1-2 are the group code,
                    ' matched to master_tabel_rek.code and master_rek.kd_tbl_rek. Characters 3-4
                    ' are the master_rek code. Characters 5-7 are the project or branch code
                    ' compared with @cab. For example, 1203XYZ is group 12, account 03, project
                    ' XYZ. Only jenis_rek N groups are read here; Rugilaba reads the R groups.
                    strSQL = "select b.`norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                    ' Each full norek is a separate result row. One account therefore appears once
                    ' in this pass, with its debet minus kredit total for the year.
                    strSQL = strSQL & " and year(a.`trdate`)=@thn and c.`jenis_rek`='N' and left(b.`norek`,2)=c.`code`  group by b.`norek` order by b.`norek`"
                Case 6
                    Dim Bulan As String = "Januari  Febuari  Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember "
                    strJudul = "NERACA PERBANDINGAN BULANAN"
                    ' This uses the same 9-character name lookup as Bulan01 below; bacameter is
                    ' the selected month at this point.
                    strJudul1 = "Bulan : " & Mid(Bulan, (bacameter - 1) * 9 + 1, 9) & " " & Strings.Left(Me.CboPeriod.Text, 4)
                    strSQL = "select b.`norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                    ' month() returns a number, so MySQL compares the quoted bounds numerically.
                    ' bacameter 5 selects months 1 to 5 of @thn, which is a year-to-date sum
                    ' rather than a single month.
                    strSQL = strSQL & " and year(a.`trdate`)=@thn AND month(a.`trdate`) BETWEEN '1' AND '" & bacameter & "' and c.`jenis_rek`='N' and left(b.`norek`,2)=c.`code` group by b.`norek` order by b.`norek` "
            End Select
        Else
            ' Same title and query choices as above, with mid(norek,5,3)=@cab added, so only
            ' accounts whose characters 5-7 equal the selected project code are summed.
            Select Case Me.CboPeriod.Text.Length
                Case 4
                    strJudul = "NERACA PERBANDINGAN TAHUNAN"
                    strJudul1 = "Tahun : " & Me.CboPeriod.Text
                    strSQL = "select b.`norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                    strSQL = strSQL & " and year(a.`trdate`)=@thn and mid(b.`norek`,5,3)=@cab and c.`jenis_rek`='N' and left(b.`norek`,2)=c.`code` group by b.`norek` order by b.`norek` "
                Case 6
                    Dim Bulan As String = "Januari  Febuari  Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember "
                    strJudul = "NERACA PERBANDINGAN BULANAN"
                    strJudul1 = "Bulan : " & Mid(Bulan, (bacameter - 1) * 9 + 1, 9) & " " & Strings.Left(Me.CboPeriod.Text, 4)
                    strSQL = "select b.`norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                    strSQL = strSQL & " and year(a.`trdate`)=@thn AND month(a.`trdate`) BETWEEN '1' AND '" & bacameter & "' and mid(b.`norek`,5,3)=@cab and c.`jenis_rek`='N' and left(b.`norek`,2)=c.`code` group by b.`norek` order by b.`norek` "
            End Select
        End If

        ' A fresh DSGL on every click, so rows and totals from an earlier preview never mix into
        ' this one. Its dtneraca1 and dtneraca2 tables receive every merge below.
        rv = New DSGL

        ' One connection serves all eight queries. Each reader is closed before the next
        ' ExecuteReader, because a MySqlConnection allows only one open reader at a time. If a
        ' query fails, the message is shown and no report is built.
        Try
            conn.Open()
            ' The first command runs the first current-period query chosen above; later passes
            ' replace both the command and its text.
            myCommand = New MySqlCommand(strSQL, conn)
            ' CommandTimeout is in seconds, so each report query may run about 2.8 hours before
            ' Connector/NET cancels it.
            myCommand.CommandTimeout = 10000
            ' @thn is passed as the four-character year text, and MySQL converts it to a number to
            ' compare with year(). In month mode this value limits the year, while the BETWEEN
            ' written into strSQL limits the months.
            myCommand.Parameters.AddWithValue("@thn", Strings.Left(Me.CboPeriod.Text, 4))
            myCommand.Parameters.AddWithValue("@cab", strKdProyek)
            Dim myReader As MySqlDataReader = myCommand.ExecuteReader
            ' The current-period totals start at zero here and all four current-period passes add
            ' into them.
            totdebet = 0
            totkredit = 0

            ' First current-period pass. Each reader row is one account number with its summed
            ' value.
            While myReader.Read()
                blnvalue = False
                ' IIf evaluates both arguments before choosing. That works here because reading a
                ' NULL column returns DBNull rather than throwing. Each NULL text column becomes
                ' "" and a NULL sum becomes 0.
                vrek = IIf(IsDBNull(myReader("norek")), "", myReader("norek"))
                vnamrek = IIf(IsDBNull(myReader("namrek")), "", myReader("namrek"))
                vnamgrup = IIf(IsDBNull(myReader("namagrp")), "", myReader("namagrp"))
                vjnsal = IIf(IsDBNull(myReader("jenis_sal")), "", myReader("jenis_sal"))
                vnilai = IIf(IsDBNull(myReader("nilai")), 0, myReader("nilai"))

                ' Rows with jenis_sal D go to dtneraca1 and count in totdebet, and rows with K go
                ' to dtneraca2 and count in totkredit. Any other value, including NULL read as "",
                ' is left out of both the tables and the totals.
                If vjnsal = "D" Then
                    ' Rows are keyed by group code (the first two characters of norek) plus
                    ' account name, not by the full account number. Accounts with the same name in
                    ' one group, such as the same account in different projects, therefore add
                    ' into one line. Only the first match is updated.
                    For Each rrow As DataRow In rv.Tables("dtneraca1").Select("kd_grp='" & Strings.Left(vrek, 2) & "' and rekening='" & vnamrek.Replace("'", "''") & "'", "kd_grp,rekening")
                        dRow = rrow
                        ' Adds onto column 3, the current-period value. The row keeps the group
                        ' name and account name from the norek that first created it.
                        dRow(3) += vnilai
                        blnvalue = True
                        Exit For
                    Next

                    ' No row exists yet for this group and name, so a new one starts with the
                    ' group code, group name, account name and the value in column 3. Columns 5
                    ' and 8 to 10 are written after all passes; column 7 is set only if a
                    ' comparison pass reaches this row.
                    If blnvalue = False Then
                        dRow = rv.Tables("dtneraca1").NewRow()
                        ' The group code is the first two characters of norek, the same part the
                        ' Select above compares with kd_grp.
                        dRow(0) = Strings.Left(vrek, 2)
                        dRow(1) = vnamgrup
                        dRow(2) = vnamrek
                        dRow(3) = vnilai
                        rv.Tables("dtneraca1").Rows.Add(dRow)
                    End If
                    ' Counts every D value, whether it merged into a row or started a new one.
                    ' totdebet therefore sums all D values read in this pass and the three
                    ' current-period passes after it.
                    totdebet += vnilai
                Else
                    If vjnsal = "K" Then
                        For Each rrow As DataRow In rv.Tables("dtneraca2").Select("kd_grp='" & Strings.Left(vrek, 2) & "' and rekening='" & vnamrek.Replace("'", "''") & "'", "kd_grp,rekening")
                            dRow = rrow
                            dRow(3) += vnilai
                            blnvalue = True
                            Exit For
                        Next

                        If blnvalue = False Then
                            dRow = rv.Tables("dtneraca2").NewRow()
                            dRow(0) = Strings.Left(vrek, 2)
                            dRow(1) = vnamgrup
                            dRow(2) = vnamrek
                            dRow(3) = vnilai
                            rv.Tables("dtneraca2").Rows.Add(dRow)
                        End If
                        ' The same counting as totdebet, for the K side.
                        totkredit += vnilai
                    End If
                End If
            End While
            myReader.Close()

            ' The second pass chooses among four query shapes, using the same project and period
            ' tests as the first. Only the tables and the extra jenis_jurnal column differ.
            If strKdProyek = "" Then
                Select Case Me.CboPeriod.Text.Length
                    Case 4
                        ' The second pass reads trhjbfa detail lines grouped by account and
                        ' jenis_jurnal. For an account already in the table, type 1 subtracts from
                        ' the value collected so far and type 2 adds to it.
                        strSQL = "select b.`norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        ' Grouping by jenis_jurnal as well gives one row per account and journal
                        ' type, so an account can merge twice in this pass. For example, an
                        ' account at 1000 from the first pass, with type 1 lines of 300 and type 2
                        ' lines of 100, ends at 1000 - 300 + 100 = 800.
                        strSQL = strSQL & " and year(a.`trdate`)=@thn and c.`jenis_rek`='N' and left(b.`norek`,2)=c.`code`  group by b.`norek`,a.`jenis_jurnal` order by b.`norek`,a.`jenis_jurnal`"
                    Case 6
                        strSQL = "select b.`norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        strSQL = strSQL & " and year(a.`trdate`)=@thn AND month(a.`trdate`) BETWEEN '1' AND '" & bacameter & "' and c.`jenis_rek`='N' and left(b.`norek`,2)=c.`code` group by b.`norek`,a.`jenis_jurnal` order by b.`norek`,a.`jenis_jurnal` "
                End Select
            Else
                Select Case Me.CboPeriod.Text.Length
                    Case 4
                        strSQL = "select b.`norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        strSQL = strSQL & " and year(a.`trdate`)=@thn and mid(b.`norek`,5,3)=@cab and c.`jenis_rek`='N' and left(b.`norek`,2)=c.`code` group by b.`norek`,a.`jenis_jurnal` order by b.`norek`,a.`jenis_jurnal` "
                    Case 6
                        strSQL = "select b.`norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        strSQL = strSQL & " and year(a.`trdate`)=@thn AND month(a.`trdate`) BETWEEN '1' AND '" & bacameter & "' and mid(b.`norek`,5,3)=@cab and c.`jenis_rek`='N' and left(b.`norek`,2)=c.`code` group by b.`norek`,a.`jenis_jurnal` order by b.`norek`,a.`jenis_jurnal` "
                End Select
            End If

            ' A new command carries the new text. The parameters are bound again because they
            ' belong to the command, not to the connection.
            myCommand = New MySqlCommand(strSQL, conn)
            myCommand.CommandTimeout = 10000
            myCommand.Parameters.AddWithValue("@thn", Strings.Left(Me.CboPeriod.Text, 4))
            myCommand.Parameters.AddWithValue("@cab", strKdProyek)
            myReader = myCommand.ExecuteReader
            While myReader.Read()
                blnvalue = False
                vrek = IIf(IsDBNull(myReader("norek")), "", myReader("norek"))
                vnamrek = IIf(IsDBNull(myReader("namrek")), "", myReader("namrek"))
                vnamgrup = IIf(IsDBNull(myReader("namagrp")), "", myReader("namagrp"))
                vjnsal = IIf(IsDBNull(myReader("jenis_sal")), "", myReader("jenis_sal"))
                ' The journal type is read as text, so the cases below compare it with "1" and
                ' "2". Any other type, including NULL read as "", leaves an existing row
                ' unchanged.
                vjnjur = IIf(IsDBNull(myReader("jenis_jurnal")), "", myReader("jenis_jurnal"))
                vnilai = IIf(IsDBNull(myReader("nilai")), 0, myReader("nilai"))

                If vjnsal = "D" Then
                    For Each rrow As DataRow In rv.Tables("dtneraca1").Select("kd_grp='" & Strings.Left(vrek, 2) & "' and rekening='" & vnamrek.Replace("'", "''") & "'", "kd_grp,rekening")
                        dRow = rrow
                        Select Case vjnjur
                            Case "1"
                                ' A type 1 line lowers the account's value: with 1000 already
                                ' collected, a type 1 sum of 300 leaves 700.
                                dRow(3) -= vnilai
                            Case "2"
                                dRow(3) += vnilai
                        End Select
                        blnvalue = True
                        Exit For
                    Next

                    ' When the account has no row yet, the value is stored as read, whatever the
                    ' journal type. The type decides the sign only for rows that an earlier pass
                    ' or an earlier reader row already created.
                    If blnvalue = False Then
                        dRow = rv.Tables("dtneraca1").NewRow()
                        dRow(0) = Strings.Left(vrek, 2)
                        dRow(1) = vnamgrup
                        dRow(2) = vnamrek
                        dRow(3) = vnilai
                        rv.Tables("dtneraca1").Rows.Add(dRow)
                    End If
                    ' The running total takes vnilai as read, with no sign from jenis_jurnal.
                    totdebet += vnilai
                Else
                    If vjnsal = "K" Then
                        For Each rrow As DataRow In rv.Tables("dtneraca2").Select("kd_grp='" & Strings.Left(vrek, 2) & "' and rekening='" & vnamrek.Replace("'", "''") & "'", "kd_grp,rekening")
                            dRow = rrow
                            Select Case vjnjur
                                Case "1"
                                    dRow(3) -= vnilai
                                Case "2"
                                    dRow(3) += vnilai
                            End Select
                            blnvalue = True
                            Exit For
                        Next

                        If blnvalue = False Then
                            dRow = rv.Tables("dtneraca2").NewRow()
                            dRow(0) = Strings.Left(vrek, 2)
                            dRow(1) = vnamgrup
                            dRow(2) = vnamrek
                            dRow(3) = vnilai
                            rv.Tables("dtneraca2").Rows.Add(dRow)
                        End If
                        totkredit += vnilai
                    End If
                End If

            End While
            myReader.Close()

            ' The third pass sums the total column of trhjbfa headers, grouped by the header's own
            ' norek, without joining the detail table.
            If strKdProyek = "" Then
                Select Case Me.CboPeriod.Text.Length
                    Case 4
                        ' The third pass reads totals from the trhjbfa headers with the roles
                        ' reversed: type 1 adds to the collected value and type 2 subtracts.
                        strSQL = "select a.`norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                        ' Grouping by jenis_jurnal again gives one row per account and journal
                        ' type, so an account can be adjusted once for each type.
                        strSQL = strSQL & " and year(a.`trdate`)=@thn and b.`jenis_rek`='N' and left(a.`norek`,2)=b.`code`  group by a.`norek`,a.`jenis_jurnal` order by a.`norek`,a.`jenis_jurnal`"
                    Case 6
                        strSQL = "select a.`norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                        strSQL = strSQL & " and year(a.`trdate`)=@thn AND month(a.`trdate`) BETWEEN '1' AND '" & bacameter & "' and b.`jenis_rek`='N' and left(a.`norek`,2)=b.`code`  group by a.`norek`,a.`jenis_jurnal` order by a.`norek`,a.`jenis_jurnal`"
                End Select
            Else
                Select Case Me.CboPeriod.Text.Length
                    Case 4
                        strSQL = "select a.`norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                        strSQL = strSQL & " and year(a.`trdate`)=@thn and mid(a.`norek`,5,3)=@cab and b.`jenis_rek`='N' and left(a.`norek`,2)=b.`code`  group by a.`norek`,a.`jenis_jurnal` order by a.`norek`,a.`jenis_jurnal`"
                    Case 6
                        strSQL = "select a.`norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                        strSQL = strSQL & " and year(a.`trdate`)=@thn AND month(a.`trdate`) BETWEEN '1' AND '" & bacameter & "' and mid(a.`norek`,5,3)=@cab and b.`jenis_rek`='N' and left(a.`norek`,2)=b.`code`  group by a.`norek`,a.`jenis_jurnal` order by a.`norek`,a.`jenis_jurnal`"
                End Select
            End If

            myCommand = New MySqlCommand(strSQL, conn)
            myCommand.CommandTimeout = 10000
            myCommand.Parameters.AddWithValue("@thn", Strings.Left(Me.CboPeriod.Text, 4))
            myCommand.Parameters.AddWithValue("@cab", strKdProyek)
            myReader = myCommand.ExecuteReader
            ' Each reader row here is one header norek and journal type with its summed total.
            While myReader.Read()
                blnvalue = False
                vrek = IIf(IsDBNull(myReader("norek")), "", myReader("norek"))
                vnamrek = IIf(IsDBNull(myReader("namrek")), "", myReader("namrek"))
                vnamgrup = IIf(IsDBNull(myReader("namagrp")), "", myReader("namagrp"))
                vjnsal = IIf(IsDBNull(myReader("jenis_sal")), "", myReader("jenis_sal"))
                vjnjur = IIf(IsDBNull(myReader("jenis_jurnal")), "", myReader("jenis_jurnal"))
                vnilai = IIf(IsDBNull(myReader("nilai")), 0, myReader("nilai"))

                If vjnsal = "D" Then
                    For Each rrow As DataRow In rv.Tables("dtneraca1").Select("kd_grp='" & Strings.Left(vrek, 2) & "' and rekening='" & vnamrek.Replace("'", "''") & "'", "kd_grp,rekening")
                        dRow = rrow
                        Select Case vjnjur
                            Case "1"
                                ' Type 1 header totals raise the value: an account at 700 after
                                ' the detail pass, with a type 1 total of 200, reaches 900.
                                dRow(3) += vnilai
                            Case "2"
                                dRow(3) -= vnilai
                        End Select
                        blnvalue = True
                        Exit For
                    Next

                    If blnvalue = False Then
                        dRow = rv.Tables("dtneraca1").NewRow()
                        dRow(0) = Strings.Left(vrek, 2)
                        dRow(1) = vnamgrup
                        dRow(2) = vnamrek
                        dRow(3) = vnilai
                        rv.Tables("dtneraca1").Rows.Add(dRow)
                    End If
                    totdebet += vnilai
                Else
                    If vjnsal = "K" Then
                        For Each rrow As DataRow In rv.Tables("dtneraca2").Select("kd_grp='" & Strings.Left(vrek, 2) & "' and rekening='" & vnamrek.Replace("'", "''") & "'", "kd_grp,rekening")
                            dRow = rrow
                            Select Case vjnjur
                                Case "1"
                                    dRow(3) += vnilai
                                Case "2"
                                    dRow(3) -= vnilai
                            End Select
                            blnvalue = True
                            Exit For
                        Next

                        If blnvalue = False Then
                            dRow = rv.Tables("dtneraca2").NewRow()
                            dRow(0) = Strings.Left(vrek, 2)
                            dRow(1) = vnamgrup
                            dRow(2) = vnamrek
                            dRow(3) = vnilai
                            rv.Tables("dtneraca2").Rows.Add(dRow)
                        End If
                        totkredit += vnilai
                    End If
                End If

            End While
            myReader.Close()

            If strKdProyek = "" Then
                Select Case Me.CboPeriod.Text.Length
                    Case 4
                        ' The fourth pass reads trhsafa through its period column rather than
                        ' trdate, and adds debet minus kredit into the same rows.
                        strSQL = "select a.`norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                        strSQL = strSQL & " and year(a.`period`)=@thn and b.`jenis_rek`='N' and left(a.`norek`,2)=b.`code`  group by a.`norek` order by a.`norek`"
                    Case 6
                        strSQL = "select a.`norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                        ' Month mode sums months 1 through the selected month of the period
                        ' column, the same year-to-date range as the other current passes.
                        strSQL = strSQL & " and year(a.`period`)=@thn AND month(a.`period`) BETWEEN '1' AND '" & bacameter & "' and b.`jenis_rek`='N' and left(a.`norek`,2)=b.`code`  group by a.`norek` order by a.`norek`"
                End Select
            Else
                Select Case Me.CboPeriod.Text.Length
                    Case 4
                        strSQL = "select a.`norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                        strSQL = strSQL & " and year(a.`period`)=@thn and mid(a.`norek`,5,3)=@cab and b.`jenis_rek`='N' and left(a.`norek`,2)=b.`code`  group by a.`norek` order by a.`norek`"
                    Case 6
                        strSQL = "select a.`norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                        strSQL = strSQL & " and year(a.`period`)=@thn AND month(a.`period`) BETWEEN '1' AND '" & bacameter & "' and mid(a.`norek`,5,3)=@cab and b.`jenis_rek`='N' and left(a.`norek`,2)=b.`code`  group by a.`norek` order by a.`norek`"
                End Select
            End If

            myCommand = New MySqlCommand(strSQL, conn)
            myCommand.CommandTimeout = 10000
            myCommand.Parameters.AddWithValue("@thn", Strings.Left(Me.CboPeriod.Text, 4))
            myCommand.Parameters.AddWithValue("@cab", strKdProyek)
            myReader = myCommand.ExecuteReader
            While myReader.Read()
                blnvalue = False
                vrek = IIf(IsDBNull(myReader("norek")), "", myReader("norek"))
                vnamrek = IIf(IsDBNull(myReader("namrek")), "", myReader("namrek"))
                vnamgrup = IIf(IsDBNull(myReader("namagrp")), "", myReader("namagrp"))
                vjnsal = IIf(IsDBNull(myReader("jenis_sal")), "", myReader("jenis_sal"))
                vnilai = IIf(IsDBNull(myReader("nilai")), 0, myReader("nilai"))

                If vjnsal = "D" Then
                    For Each rrow As DataRow In rv.Tables("dtneraca1").Select("kd_grp='" & Strings.Left(vrek, 2) & "' and rekening='" & vnamrek.Replace("'", "''") & "'", "kd_grp,rekening")
                        dRow = rrow
                        ' Rows from this pass add with their own sign, as in the first pass.
                        dRow(3) += vnilai
                        blnvalue = True
                        Exit For
                    Next

                    If blnvalue = False Then
                        dRow = rv.Tables("dtneraca1").NewRow()
                        dRow(0) = Strings.Left(vrek, 2)
                        dRow(1) = vnamgrup
                        dRow(2) = vnamrek
                        dRow(3) = vnilai
                        rv.Tables("dtneraca1").Rows.Add(dRow)
                    End If
                    totdebet = totdebet + vnilai
                Else
                    If vjnsal = "K" Then
                        For Each rrow As DataRow In rv.Tables("dtneraca2").Select("kd_grp='" & Strings.Left(vrek, 2) & "' and rekening='" & vnamrek.Replace("'", "''") & "'", "kd_grp,rekening")
                            dRow = rrow
                            dRow(3) += vnilai
                            blnvalue = True
                            Exit For
                        Next

                        If blnvalue = False Then
                            dRow = rv.Tables("dtneraca2").NewRow()
                            dRow(0) = Strings.Left(vrek, 2)
                            dRow(1) = vnamgrup
                            dRow(2) = vnamrek
                            dRow(3) = vnilai
                            rv.Tables("dtneraca2").Rows.Add(dRow)
                        End If
                        totkredit = totkredit + vnilai
                    End If
                End If

            End While
            ' After this close, all four current-period passes are done. totdebet is final, and
            ' totkredit is final except for the profit row that may be added later.
            myReader.Close()

            ' From here on the comparison column is filled. bacameter now holds the last two
            ' characters of strperiode. In month mode the comparison queries bind @thn to the year
            ' of strperiode and sum months 1 through this number, so for YYYY05 they cover months
            ' 1 to 4 of the same year. In year mode they use @thnlalu instead and bacameter is not
            ' read.
            bacameter = Integer.Parse(Strings.Right(strperiode, 2))

            ' The comparison passes repeat the four current-period queries. Year mode switches
            ' them to @thnlalu, and month mode to the comparison year and months.
            If strKdProyek = "" Then
                Select Case Me.CboPeriod.Text.Length
                    Case 4
                        strSQL = "select b.`norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        ' In year mode the whole comparison period text, YYYY-1, binds to
                        ' @thnlalu, so this query matches the full previous year.
                        strSQL = strSQL & " and year(a.`trdate`)=@thnlalu and c.`jenis_rek`='N' and left(b.`norek`,2)=c.`code`  group by b.`norek` order by b.`norek`"
                    Case 6
                        strSQL = "select b.`norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        ' For YYYY01 this is year YYYY-1 with months 1 to 12, a full year, while
                        ' the selected period covers only month 1 of YYYY.
                        strSQL = strSQL & " and year(a.`trdate`)=@thn AND month(a.`trdate`) BETWEEN '1' AND '" & bacameter & "' and c.`jenis_rek`='N' and left(b.`norek`,2)=c.`code` group by b.`norek` order by b.`norek` "
                End Select
            Else
                Select Case Me.CboPeriod.Text.Length
                    Case 4
                        strSQL = "select b.`norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        strSQL = strSQL & " and year(a.`trdate`)=@thnlalu and mid(b.`norek`,5,3)=@cab and c.`jenis_rek`='N' and left(b.`norek`,2)=c.`code` group by b.`norek` order by b.`norek` "
                    Case 6
                        strSQL = "select b.`norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        strSQL = strSQL & " and year(a.`trdate`)=@thn AND month(a.`trdate`) BETWEEN '1' AND '" & bacameter & "' and mid(b.`norek`,5,3)=@cab and c.`jenis_rek`='N' and left(b.`norek`,2)=c.`code` group by b.`norek` order by b.`norek` "
                End Select
            End If

            myCommand = New MySqlCommand(strSQL, conn)
            myCommand.CommandTimeout = 10000
            ' All three names are bound on each comparison command. A query text uses @cab only
            ' when filtered, and uses either @thn or @thnlalu depending on the mode.
            myCommand.Parameters.AddWithValue("@thn", Strings.Left(strperiode, 4))
            myCommand.Parameters.AddWithValue("@thnlalu", strperiode)
            myCommand.Parameters.AddWithValue("@cab", strKdProyek)
            myReader = myCommand.ExecuteReader
            ' The comparison totals are reset just before their first pass, and only the
            ' comparison passes add to them.
            totdebetpre = 0
            totkreditpre = 0
            ' This uses the same merge as the current-period passes, but writes into column 7 and
            ' into totdebetpre and totkreditpre. An account that appears only in the comparison
            ' period still gets its own row.
            While myReader.Read()
                blnvalue = False
                vrek = IIf(IsDBNull(myReader("norek")), "", myReader("norek"))
                vnamrek = IIf(IsDBNull(myReader("namrek")), "", myReader("namrek"))
                vnamgrup = IIf(IsDBNull(myReader("namagrp")), "", myReader("namagrp"))
                vjnsal = IIf(IsDBNull(myReader("jenis_sal")), "", myReader("jenis_sal"))
                vnilai = IIf(IsDBNull(myReader("nilai")), 0, myReader("nilai"))

                If vjnsal = "D" Then
                    For Each rrow As DataRow In rv.Tables("dtneraca1").Select("kd_grp='" & Strings.Left(vrek, 2) & "' and rekening='" & vnamrek.Replace("'", "''") & "'", "kd_grp,rekening")
                        dRow = rrow
                        ' The comparison value goes into column 7 of the row the current period
                        ' created for this group and name, so both periods share one report line.
                        dRow(7) += vnilai
                        blnvalue = True
                        Exit For
                    Next

                    If blnvalue = False Then
                        dRow = rv.Tables("dtneraca1").NewRow()
                        dRow(0) = Strings.Left(vrek, 2)
                        dRow(1) = vnamgrup
                        dRow(2) = vnamrek
                        ' A row first seen in the comparison period gets only column 7. Its
                        ' current-period column 3 stays as NewRow left it.
                        dRow(7) = vnilai
                        rv.Tables("dtneraca1").Rows.Add(dRow)
                    End If
                    ' Counted like the current totals, but into the comparison total.
                    totdebetpre += vnilai
                Else
                    If vjnsal = "K" Then
                        For Each rrow As DataRow In rv.Tables("dtneraca2").Select("kd_grp='" & Strings.Left(vrek, 2) & "' and rekening='" & vnamrek.Replace("'", "''") & "'", "kd_grp,rekening")
                            dRow = rrow
                            dRow(7) += vnilai
                            blnvalue = True
                            Exit For
                        Next

                        If blnvalue = False Then
                            dRow = rv.Tables("dtneraca2").NewRow()
                            dRow(0) = Strings.Left(vrek, 2)
                            dRow(1) = vnamgrup
                            dRow(2) = vnamrek
                            dRow(7) = vnilai
                            rv.Tables("dtneraca2").Rows.Add(dRow)
                        End If

                        totkreditpre += vnilai
                    End If
                End If
            End While
            myReader.Close()

            ' The second comparison pass is the detail-line query of the second current pass, run
            ' for the comparison period: type 1 subtracts from column 7 and type 2 adds.
            If strKdProyek = "" Then
                Select Case Me.CboPeriod.Text.Length
                    Case 4
                        strSQL = "select b.`norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        strSQL = strSQL & " and year(a.`trdate`)=@thnlalu and c.`jenis_rek`='N' and left(b.`norek`,2)=c.`code`  group by b.`norek`,a.`jenis_jurnal` order by b.`norek`,a.`jenis_jurnal`"
                    Case 6
                        strSQL = "select b.`norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        strSQL = strSQL & " and year(a.`trdate`)=@thn AND month(a.`trdate`) BETWEEN '1' AND '" & bacameter & "' and c.`jenis_rek`='N' and left(b.`norek`,2)=c.`code` group by b.`norek`,a.`jenis_jurnal` order by b.`norek`,a.`jenis_jurnal` "
                End Select
            Else
                Select Case Me.CboPeriod.Text.Length
                    Case 4
                        strSQL = "select b.`norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        strSQL = strSQL & " and year(a.`trdate`)=@thnlalu and mid(b.`norek`,5,3)=@cab and c.`jenis_rek`='N' and left(b.`norek`,2)=c.`code` group by b.`norek`,a.`jenis_jurnal` order by b.`norek`,a.`jenis_jurnal` "
                    Case 6
                        strSQL = "select b.`norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        strSQL = strSQL & " and year(a.`trdate`)=@thn AND month(a.`trdate`) BETWEEN '1' AND '" & bacameter & "' and mid(b.`norek`,5,3)=@cab and c.`jenis_rek`='N' and left(b.`norek`,2)=c.`code` group by b.`norek`,a.`jenis_jurnal` order by b.`norek`,a.`jenis_jurnal` "
                End Select
            End If

            myCommand = New MySqlCommand(strSQL, conn)
            myCommand.CommandTimeout = 10000
            myCommand.Parameters.AddWithValue("@thn", Strings.Left(strperiode, 4))
            myCommand.Parameters.AddWithValue("@thnlalu", strperiode)
            myCommand.Parameters.AddWithValue("@cab", strKdProyek)
            myReader = myCommand.ExecuteReader
            While myReader.Read()
                blnvalue = False
                vrek = IIf(IsDBNull(myReader("norek")), "", myReader("norek"))
                vnamrek = IIf(IsDBNull(myReader("namrek")), "", myReader("namrek"))
                vnamgrup = IIf(IsDBNull(myReader("namagrp")), "", myReader("namagrp"))
                vjnsal = IIf(IsDBNull(myReader("jenis_sal")), "", myReader("jenis_sal"))
                vjnjur = IIf(IsDBNull(myReader("jenis_jurnal")), "", myReader("jenis_jurnal"))
                vnilai = IIf(IsDBNull(myReader("nilai")), 0, myReader("nilai"))

                If vjnsal = "D" Then
                    For Each rrow As DataRow In rv.Tables("dtneraca1").Select("kd_grp='" & Strings.Left(vrek, 2) & "' and rekening='" & vnamrek.Replace("'", "''") & "'", "kd_grp,rekening")
                        dRow = rrow
                        Select Case vjnjur
                            Case "1"
                                ' The same sign rule as the current detail pass, applied to column
                                ' 7.
                                dRow(7) -= vnilai
                            Case "2"
                                dRow(7) += vnilai
                        End Select
                        blnvalue = True
                        Exit For
                    Next

                    If blnvalue = False Then
                        dRow = rv.Tables("dtneraca1").NewRow()
                        dRow(0) = Strings.Left(vrek, 2)
                        dRow(1) = vnamgrup
                        dRow(2) = vnamrek
                        dRow(7) = vnilai
                        rv.Tables("dtneraca1").Rows.Add(dRow)
                    End If
                    totdebetpre += vnilai
                Else
                    If vjnsal = "K" Then
                        For Each rrow As DataRow In rv.Tables("dtneraca2").Select("kd_grp='" & Strings.Left(vrek, 2) & "' and rekening='" & vnamrek.Replace("'", "''") & "'", "kd_grp,rekening")
                            dRow = rrow
                            Select Case vjnjur
                                Case "1"
                                    dRow(7) -= vnilai
                                Case "2"
                                    dRow(7) += vnilai
                            End Select
                            blnvalue = True
                            Exit For
                        Next

                        If blnvalue = False Then
                            dRow = rv.Tables("dtneraca2").NewRow()
                            dRow(0) = Strings.Left(vrek, 2)
                            dRow(1) = vnamgrup
                            dRow(2) = vnamrek
                            dRow(7) = vnilai
                            rv.Tables("dtneraca2").Rows.Add(dRow)
                        End If
                        totkreditpre += vnilai
                    End If
                End If

            End While
            myReader.Close()

            ' The third comparison pass reads trhjbfa header totals. As in the current period,
            ' type 1 adds to column 7 and type 2 subtracts.
            If strKdProyek = "" Then
                Select Case Me.CboPeriod.Text.Length
                    Case 4
                        strSQL = "select a.`norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                        strSQL = strSQL & " and year(a.`trdate`)=@thnlalu and b.`jenis_rek`='N' and left(a.`norek`,2)=b.`code`  group by a.`norek`,a.`jenis_jurnal` order by a.`norek`,a.`jenis_jurnal`"
                    Case 6
                        strSQL = "select a.`norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                        strSQL = strSQL & " and year(a.`trdate`)=@thn AND month(a.`trdate`) BETWEEN '1' AND '" & bacameter & "' and b.`jenis_rek`='N' and left(a.`norek`,2)=b.`code`  group by a.`norek`,a.`jenis_jurnal` order by a.`norek`,a.`jenis_jurnal`"
                End Select
            Else
                Select Case Me.CboPeriod.Text.Length
                    Case 4
                        strSQL = "select a.`norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                        strSQL = strSQL & " and year(a.`trdate`)=@thnlalu and mid(a.`norek`,5,3)=@cab and b.`jenis_rek`='N' and left(a.`norek`,2)=b.`code`  group by a.`norek`,a.`jenis_jurnal` order by a.`norek`,a.`jenis_jurnal`"
                    Case 6
                        strSQL = "select a.`norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                        strSQL = strSQL & " and year(a.`trdate`)=@thn AND month(a.`trdate`) BETWEEN '1' AND '" & bacameter & "' and mid(a.`norek`,5,3)=@cab and b.`jenis_rek`='N' and left(a.`norek`,2)=b.`code`  group by a.`norek`,a.`jenis_jurnal` order by a.`norek`,a.`jenis_jurnal`"
                End Select
            End If

            myCommand = New MySqlCommand(strSQL, conn)
            myCommand.CommandTimeout = 10000
            myCommand.Parameters.AddWithValue("@thn", Strings.Left(strperiode, 4))
            myCommand.Parameters.AddWithValue("@thnlalu", strperiode)
            myCommand.Parameters.AddWithValue("@cab", strKdProyek)
            myReader = myCommand.ExecuteReader
            While myReader.Read()
                blnvalue = False
                vrek = IIf(IsDBNull(myReader("norek")), "", myReader("norek"))
                vnamrek = IIf(IsDBNull(myReader("namrek")), "", myReader("namrek"))
                vnamgrup = IIf(IsDBNull(myReader("namagrp")), "", myReader("namagrp"))
                vjnsal = IIf(IsDBNull(myReader("jenis_sal")), "", myReader("jenis_sal"))
                vjnjur = IIf(IsDBNull(myReader("jenis_jurnal")), "", myReader("jenis_jurnal"))
                vnilai = IIf(IsDBNull(myReader("nilai")), 0, myReader("nilai"))

                If vjnsal = "D" Then
                    For Each rrow As DataRow In rv.Tables("dtneraca1").Select("kd_grp='" & Strings.Left(vrek, 2) & "' and rekening='" & vnamrek.Replace("'", "''") & "'", "kd_grp,rekening")
                        dRow = rrow
                        Select Case vjnjur
                            Case "1"
                                ' Header totals reverse the sign here too, as in the third current
                                ' pass, now on column 7.
                                dRow(7) += vnilai
                            Case "2"
                                dRow(7) -= vnilai
                        End Select
                        blnvalue = True
                        Exit For
                    Next

                    If blnvalue = False Then
                        dRow = rv.Tables("dtneraca1").NewRow()
                        dRow(0) = Strings.Left(vrek, 2)
                        dRow(1) = vnamgrup
                        dRow(2) = vnamrek
                        dRow(7) = vnilai
                        rv.Tables("dtneraca1").Rows.Add(dRow)
                    End If
                    totdebetpre += vnilai
                Else
                    If vjnsal = "K" Then
                        For Each rrow As DataRow In rv.Tables("dtneraca2").Select("kd_grp='" & Strings.Left(vrek, 2) & "' and rekening='" & vnamrek.Replace("'", "''") & "'", "kd_grp,rekening")
                            dRow = rrow
                            Select Case vjnjur
                                Case "1"
                                    dRow(7) += vnilai
                                Case "2"
                                    dRow(7) -= vnilai
                            End Select
                            blnvalue = True
                            Exit For
                        Next

                        If blnvalue = False Then
                            dRow = rv.Tables("dtneraca2").NewRow()
                            dRow(0) = Strings.Left(vrek, 2)
                            dRow(1) = vnamgrup
                            dRow(2) = vnamrek
                            dRow(7) = vnilai
                            rv.Tables("dtneraca2").Rows.Add(dRow)
                        End If
                        totkreditpre += vnilai
                    End If
                End If
            End While
            myReader.Close()

            ' The fourth comparison pass reads trhsafa and adds debet minus kredit into column 7,
            ' filtered by the period column.
            If strKdProyek = "" Then
                Select Case Me.CboPeriod.Text.Length
                    Case 4
                        strSQL = "select a.`norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                        strSQL = strSQL & " and year(a.`period`)=@thnlalu and b.`jenis_rek`='N' and left(a.`norek`,2)=b.`code`  group by a.`norek` order by a.`norek`"
                    Case 6
                        strSQL = "select a.`norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                        strSQL = strSQL & " and year(a.`period`)=@thn AND month(a.`period`) BETWEEN '1' AND '" & bacameter & "' and b.`jenis_rek`='N' and left(a.`norek`,2)=b.`code`  group by a.`norek` order by a.`norek`"
                End Select
            Else
                Select Case Me.CboPeriod.Text.Length
                    Case 4
                        strSQL = "select a.`norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                        strSQL = strSQL & " and year(a.`period`)=@thnlalu and mid(a.`norek`,5,3)=@cab and b.`jenis_rek`='N' and left(a.`norek`,2)=b.`code`  group by a.`norek` order by a.`norek`"
                    Case 6
                        strSQL = "select a.`norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                        strSQL = strSQL & " and year(a.`period`)=@thn AND month(a.`period`) BETWEEN '1' AND '" & bacameter & "' and mid(a.`norek`,5,3)=@cab and b.`jenis_rek`='N' and left(a.`norek`,2)=b.`code`  group by a.`norek` order by a.`norek`"
                End Select
            End If

            myCommand = New MySqlCommand(strSQL, conn)
            myCommand.CommandTimeout = 10000
            myCommand.Parameters.AddWithValue("@thn", Strings.Left(strperiode, 4))
            myCommand.Parameters.AddWithValue("@thnlalu", strperiode)
            myCommand.Parameters.AddWithValue("@cab", strKdProyek)
            myReader = myCommand.ExecuteReader
            While myReader.Read()
                blnvalue = False
                vrek = IIf(IsDBNull(myReader("norek")), "", myReader("norek"))
                vnamrek = IIf(IsDBNull(myReader("namrek")), "", myReader("namrek"))
                vnamgrup = IIf(IsDBNull(myReader("namagrp")), "", myReader("namagrp"))
                vjnsal = IIf(IsDBNull(myReader("jenis_sal")), "", myReader("jenis_sal"))
                vnilai = IIf(IsDBNull(myReader("nilai")), 0, myReader("nilai"))

                If vjnsal = "D" Then
                    For Each rrow As DataRow In rv.Tables("dtneraca1").Select("kd_grp='" & Strings.Left(vrek, 2) & "' and rekening='" & vnamrek.Replace("'", "''") & "'", "kd_grp,rekening")
                        dRow = rrow
                        dRow(7) += vnilai
                        blnvalue = True
                        Exit For
                    Next

                    If blnvalue = False Then
                        dRow = rv.Tables("dtneraca1").NewRow()
                        dRow(0) = Strings.Left(vrek, 2)
                        dRow(1) = vnamgrup
                        dRow(2) = vnamrek
                        dRow(7) = vnilai
                        rv.Tables("dtneraca1").Rows.Add(dRow)
                    End If
                    totdebetpre = totdebetpre + vnilai
                Else
                    If vjnsal = "K" Then
                        For Each rrow As DataRow In rv.Tables("dtneraca2").Select("kd_grp='" & Strings.Left(vrek, 2) & "' and rekening='" & vnamrek.Replace("'", "''") & "'", "kd_grp,rekening")
                            dRow = rrow
                            dRow(7) += vnilai
                            blnvalue = True
                            Exit For
                        Next

                        If blnvalue = False Then
                            dRow = rv.Tables("dtneraca2").NewRow()
                            dRow(0) = Strings.Left(vrek, 2)
                            dRow(1) = vnamgrup
                            dRow(2) = vnamrek
                            dRow(7) = vnilai
                            rv.Tables("dtneraca2").Rows.Add(dRow)
                        End If
                        totkreditpre = totkreditpre + vnilai
                    End If
                End If

            End While
            ' The last reader of this method. After this close, every pass for both periods has
            ' been merged into rv.
            myReader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
            ' The connection is closed here as well, because Exit Sub leaves before the Close that
            ' follows End Try.
            conn.Close()
            Exit Sub
        End Try
        ' Reached only when all eight passes succeed.
        conn.Close()

        ' The same 108-character month table as Bulan in the title code: twelve names of 9
        ' characters each, trailing spaces included, so Mid returns padded names.
        Dim Bulan01 As String = "Januari  Febuari  Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember "
        ' The totals and labels are repeated on every D row: column 5 holds the current total, 8
        ' the comparison total, 9 the comparison-period label and 10 the current-period label.
        ' They are only set when the table has rows.
        If rv.Tables("dtneraca1").Rows.Count > 0 Then
            ' Every D row carries the same two totals and the same two period labels, rather than
            ' a separate summary row.
            For Each rrow As DataRow In rv.Tables("dtneraca1").Rows
                rrow(5) = totdebet
                rrow(8) = totdebetpre
                Select Case Me.CboPeriod.Text.Length
                    Case 4
                        ' For a year, the labels are the numbers themselves: the previous year and
                        ' the selected year.
                        rrow(9) = Integer.Parse(Me.CboPeriod.Text.Trim) - 1
                        ' In year mode both labels go in as numbers: the previous year in column 9
                        ' and the selected year in column 10. In month mode the same columns hold
                        ' text.
                        rrow(10) = Integer.Parse(Me.CboPeriod.Text.Trim)
                    Case 6
                        ' bacameter was overwritten with the comparison month above, so it is read
                        ' again from the combo.
                        bacameter = Integer.Parse(Strings.Right(Me.CboPeriod.Text.Trim, 2))
                        ' Bulan01 holds twelve names, each padded to 9 characters, so month m
                        ' starts at (m-1)*9+1. Month 3 gives start 19 and "Maret    ". Column 9
                        ' uses the month and year of strperiode, so month 5 gives start 28 and
                        ' "April    ".
                        rrow(9) = Mid(Bulan01, (Integer.Parse(Strings.Right(strperiode, 2)) - 1) * 9 + 1, 9) & " " & Strings.Left(strperiode, 4)
                        ' Column 10 is the selected month's padded name followed by a space and
                        ' the selected year. For YYYY05 the start is 37 and the name is "Mei
                        ' ".
                        rrow(10) = Mid(Bulan01, (bacameter - 1) * 9 + 1, 9) & " " & Strings.Left(Me.CboPeriod.Text, 4)
                End Select
            Next
        End If

        ' This block runs only when dtneraca2 has at least one row. With no K accounts in either
        ' period, no profit row is added and the K totals are not negated.
        If rv.Tables("dtneraca2").Rows.Count > 0 Then
            'Perlu dipisahkan antara Current Year dengan Prev Year karena untuk prev year bisa jadi lebih besar
            'dibandingkan current sehingga berpotensi terbubuh lebih dari 1 baris.
            Dim ruglabaval As Decimal
            Dim ruglabapre As Decimal

            ruglabaval = 0
            ruglabapre = 0

            Select Case Me.CboPeriod.Text.Length
                Case 4
                    ' Rugilaba opens its own connection; the one used above is already closed by
                    ' this point. Integer arguments, such as the year minus one, are converted to
                    ' String by the call.
                    ruglabaval = Rugilaba(strKdProyek, Me.CboPeriod.Text, "")
                    ruglabapre = Rugilaba(strKdProyek, Integer.Parse(Me.CboPeriod.Text) - 1, "")
                Case 6
                    ' In month mode the month is passed as its two characters, so for YYYY05 the
                    ' text is 05. Rugilaba binds it to @bln, and MySQL compares it numerically
                    ' with month(), so months 1 to 5 are read.
                    ruglabaval = Rugilaba(strKdProyek, Me.CboPeriod.Text, Strings.Right(Me.CboPeriod.Text, 2))
                    ' The comparison call takes strperiode and its last two characters. For YYYY01
                    ' it therefore reads months 1 to 12 of the previous year.
                    ruglabapre = Rugilaba(strKdProyek, strperiode, Strings.Right(strperiode, 2))
            End Select

            ' The profit row is added before the sign loop below, so its current value is negated
            ' along with the other K rows: ruglabaval 200 ends up as -200. The row is added only
            ' when at least one of the two periods has a nonzero result.
            If ruglabaval <> 0 Or ruglabapre <> 0 Then
                ' The new row is built after all passes, so it never merges with an account row,
                ' even one with the same name.
                dRow = rv.Tables("dtneraca2").NewRow()
                ' The group code "99" and the group name "MODAL" are fixed values. The leading
                ' spaces are part of the stored account text.
                dRow(0) = "99"
                dRow(1) = "MODAL"
                Select Case Me.CboPeriod.Text.Length
                    Case 4
                        ' The account text says year or month to match the mode. In month mode the
                        ' value covers months 1 through the selected month.
                        dRow(2) = "     LABA (RUGI) TAHUN INI"
                    Case 6
                        dRow(2) = "     LABA (RUGI) BULAN INI"
                End Select
                ' Rugilaba's result goes in with its own sign; the loop below then negates column
                ' 3 along with every other K row.
                dRow(3) = ruglabaval
                dRow(7) = ruglabapre
                rv.Tables("dtneraca2").Rows.Add(dRow)

                ' The profit is added to the K totals before they are negated, so it is flipped
                ' together with the rest of the K side.
                totkredit += ruglabaval
                totkreditpre += ruglabapre

            End If

            ' Same negation for the K totals: a total of -2000 is shown as 2000, and 2000 as
            ' -2000.
            If totkredit > 0 Then
                totkredit = totkredit * -1
            Else
                totkredit = Decimal.Parse(totkredit.ToString.Replace("-", ""))
            End If

            ' The comparison total follows the same rule, so both totals written on every K row
            ' are negated.
            If totkreditpre > 0 Then
                totkreditpre = totkreditpre * -1
            Else
                totkreditpre = Decimal.Parse(totkreditpre.ToString.Replace("-", ""))
            End If

            ' Negates the current value of every K row: -500 becomes 500, 300 becomes -300, and
            ' zero stays zero. The Replace strips the sign from a negative number, and
            ' Decimal.Parse reads it back in the same culture that ToString used.
            For Each rrow As DataRow In rv.Tables("dtneraca2").Rows
                ' This loop negates only column 3. Column 7 keeps the sign it was collected with,
                ' while column 8 receives the negated comparison total.
                If rrow(3) > 0 Then
                    rrow(3) = -rrow(3)
                Else
                    rrow(3) = Decimal.Parse(rrow(3).ToString.Replace("-", ""))
                End If

                ' Each K row gets both negated totals and the same period labels as the D rows.
                rrow(5) = totkredit
                rrow(8) = totkreditpre
                Select Case Me.CboPeriod.Text.Length
                    Case 4
                        rrow(9) = Integer.Parse(Me.CboPeriod.Text.Trim) - 1
                        rrow(10) = Integer.Parse(Me.CboPeriod.Text.Trim)
                    Case 6
                        bacameter = Integer.Parse(Strings.Right(Me.CboPeriod.Text.Trim, 2))
                        rrow(9) = Mid(Bulan01, (Integer.Parse(Strings.Right(strperiode, 2)) - 1) * 9 + 1, 9) & " " & Strings.Left(strperiode, 4)
                        rrow(10) = Mid(Bulan01, (bacameter - 1) * 9 + 1, 9) & " " & Strings.Left(Me.CboPeriod.Text, 4)
                End Select
            Next
        End If

        ' A new report object is created on every click; the previous one is disposed below once
        ' the viewer no longer shows it.
        rptrender = New RptGLNeracaPerbandinganPrint
        ' The stamp format is USER\YYYYMMDD\HHMMSS. Right("00" & n, 2) pads single digits, so 7
        ' becomes 07.
        strPrinted = "Printed by: " & NorneMexMod.strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)

        ' The table names in the data set and the four parameter names must match those defined in
        ' RptGLNeracaPerbandinganPrint.
        rptrender.SetDataSource(rv)
        ' strprinted receives the user and time stamp built above. The other three parameters
        ' carry the two title lines and the project line, which is empty when no project code was
        ' found.
        rptrender.SetParameterValue("strprinted", strPrinted)
        rptrender.SetParameterValue("strjdl", strJudul)
        rptrender.SetParameterValue("strjdl1", strJudul1)
        rptrender.SetParameterValue("strcab", strCab)
        ' The viewer is made visible only here, after the data and parameters are ready.
        Me.CRptV.Visible = True
        ' The old source is disposed only when it is a different object that implements
        ' IDisposable. When the source is Nothing, the TypeOf test is False and nothing is
        ' disposed.
        If Me.CRptV.ReportSource IsNot rptrender AndAlso TypeOf Me.CRptV.ReportSource Is IDisposable Then DirectCast(Me.CRptV.ReportSource, IDisposable).Dispose()
        Me.CRptV.ReportSource = rptrender

        ' Print and export are offered only when intPrint is 1; any other value hides both.
        If NorneMexMod.intPrint = 1 Then
            Me.CRptV.ShowPrintButton = True
            Me.CRptV.ShowExportButton = True
        Else
            Me.CRptV.ShowExportButton = False
            Me.CRptV.ShowPrintButton = False
        End If
    End Sub

    ''' <summary>
    ''' Reads the R-type accounts for strthn, optionally for one project (strbrax, matched against
    ''' characters 5-7 of norek). When strthn has 6 characters it also limits to months 1 through
    ''' strbln. Rows are collected in dtrugilaba per classification, group and 4-character account
    ''' prefix, then negated and summed by classification. Returns the sum for classification 3.
    ''' Returns 0 when no row is found or a query fails, because the result is assigned only after
    ''' the last pass.
    ''' </summary>
    Public Function Rugilaba(ByVal strbrax As String, ByVal strthn As String, ByVal strbln As String) As Decimal
        Dim blnvalue As Boolean
        Dim conn As New MySqlConnection
        Dim rv As DSGL
        Dim dRow As DataRow
        Dim strSQL As String
        Dim myCommand As MySqlCommand
        Dim vrek As String = ""
        Dim vnamrek As String = ""
        Dim vnamgrup As String = ""
        Dim vjnsal As String = ""
        Dim vjnjur As String = ""
        Dim vnilai As Decimal
        ' vjenis is the classification, 0 to 3, stored in column 0 and used as part of the merge
        ' key.
        Dim vjenis As Short

        ' Sums by classification, filled in the final loop: 1 into totlaba, 2 into totditahan and
        ' 3 into totdiambil, the value that is returned.
        Dim totlaba As Decimal
        Dim totditahan As Decimal
        Dim totdiambil As Decimal

        Rugilaba = 0
        strSQL = ""

        ' Each call gets its own connection from F_con, separate from any connection the caller
        ' used.
        conn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbGL)

        If strbrax = "" Then
            ' The query shape follows the length of strthn: 4 means the whole year, and 6 adds the
            ' month filter with @bln. Results are grouped by the 4-character account prefix, so
            ' the project part of norek is summed away.
            Select Case strthn.Length
                Case 4
                    strSQL = "select LEFT(b.`norek`,4) AS `norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                    ' Only R accounts are read here, the counterpart of the N filter in the report
                    ' queries.
                    strSQL = strSQL & " and year(a.`trdate`)=@thn and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code`  group by LEFT(b.`norek`,4) order by LEFT(b.`norek`,4)"
                Case 6
                    strSQL = "select LEFT(b.`norek`,4) AS `norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                    ' Unlike the report queries, the month limit is the @bln parameter rather than
                    ' a number written into the text.
                    strSQL = strSQL & " and year(a.`trdate`)=@thn AND month(a.`trdate`) BETWEEN '1' AND @bln and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` group by LEFT(b.`norek`,4) order by LEFT(b.`norek`,4) "
            End Select
        Else
            Select Case strthn.Length
                Case 4
                    strSQL = "select LEFT(b.`norek`,4) AS `norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                    strSQL = strSQL & " and year(a.`trdate`)=@thn and mid(b.`norek`,5,3)=@cab and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` group by LEFT(b.`norek`,4) order by LEFT(b.`norek`,4) "
                Case 6
                    strSQL = "select LEFT(b.`norek`,4) AS `norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                    strSQL = strSQL & " and year(a.`trdate`)=@thn AND month(a.`trdate`) BETWEEN '1' AND @bln and mid(b.`norek`,5,3)=@cab and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` group by LEFT(b.`norek`,4) order by LEFT(b.`norek`,4) "
            End Select
        End If

        ' A DSGL separate from the caller's. Only its dtrugilaba table is used, and the data set
        ' is dropped when the function returns.
        rv = New DSGL

        Try
            conn.Open()
            myCommand = New MySqlCommand(strSQL, conn)
            myCommand.CommandTimeout = 10000
            ' @bln and @cab are bound on every query, including those whose text does not use
            ' them.
            myCommand.Parameters.AddWithValue("@thn", Strings.Left(strthn, 4))
            myCommand.Parameters.AddWithValue("@bln", strbln)
            myCommand.Parameters.AddWithValue("@cab", strbrax)
            Dim myReader As MySqlDataReader = myCommand.ExecuteReader

            While myReader.Read()
                blnvalue = False
                vrek = IIf(IsDBNull(myReader("norek")), "", myReader("norek"))
                vnamrek = IIf(IsDBNull(myReader("namrek")), "", myReader("namrek"))
                vnamgrup = IIf(IsDBNull(myReader("namagrp")), "", myReader("namagrp"))
                vjnsal = IIf(IsDBNull(myReader("jenis_sal")), "", myReader("jenis_sal"))
                vnilai = IIf(IsDBNull(myReader("nilai")), 0, myReader("nilai"))

                ' Reset for every row, so a group code outside all the cases is filed under 0
                ' rather than under the previous row's classification.
                vjenis = 0
                ' The classification comes from the group code, compared as text. "60" to "70"
                ' gives 1, "80" gives 2, "90" and "95" give 3, and anything else gives 0 in this
                ' pass.
                Select Case Strings.Left(vrek, 2)
                    Case "60" To "70"
                        vjenis = 1
                    Case "80"
                        vjenis = 2
                    Case "90"
                        vjenis = 3
                    Case "95"
                        vjenis = 3
                End Select

                ' Rows are keyed by classification, group code and the 4-character prefix, and
                ' only the first match receives the value.
                For Each rrow As DataRow In rv.Tables("dtrugilaba").Select("jenis=" & vjenis & " and kd_grp='" & Strings.Left(vrek, 2) & "' and norek='" & vrek & "'", "jenis,kd_grp,norek")
                    dRow = rrow
                    ' Every value is divided by 1.1 before it is stored, so 1100 is stored as
                    ' 1000.
                    dRow(7) += vnilai / 1.1
                    blnvalue = True
                    Exit For
                Next

                If blnvalue = False Then
                    ' A new row stores the classification in column 0, the group code in column 3,
                    ' the group name in column 4, the four-character prefix in column 5, the
                    ' account name in column 6 and the divided value in column 7. Column 8 starts
                    ' at 0 and this function never changes it.
                    dRow = rv.Tables("dtrugilaba").NewRow()
                    dRow(0) = vjenis
                    dRow(3) = Strings.Left(vrek, 2)
                    dRow(4) = vnamgrup
                    dRow(5) = vrek
                    dRow(6) = vnamrek
                    dRow(7) = vnilai / 1.1
                    dRow(8) = 0
                    rv.Tables("dtrugilaba").Rows.Add(dRow)
                End If
            End While
            myReader.Close()

            ' The second pass reads trhjbfa detail lines grouped by prefix and journal type, and
            ' merges them with the same key.
            If strbrax = "" Then
                Select Case strthn.Length
                    Case 4
                        strSQL = "select LEFT(b.`norek`,4) AS `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        strSQL = strSQL & " and year(a.`trdate`)=@thn and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code`  group by LEFT(b.`norek`,4),a.`jenis_jurnal` order by LEFT(b.`norek`,4),a.`jenis_jurnal`"
                    Case 6
                        strSQL = "select LEFT(b.`norek`,4) AS `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        strSQL = strSQL & " and year(a.`trdate`)=@thn AND month(a.`trdate`) BETWEEN '1' AND @bln and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` group by LEFT(b.`norek`,4),a.`jenis_jurnal` order by LEFT(b.`norek`,4),a.`jenis_jurnal` "
                End Select
            Else
                Select Case strthn.Length
                    Case 4
                        strSQL = "select LEFT(b.`norek`,4) AS `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        strSQL = strSQL & " and year(a.`trdate`)=@thn and mid(b.`norek`,5,3)=@cab and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` group by LEFT(b.`norek`,4),a.`jenis_jurnal` order by LEFT(b.`norek`,4),a.`jenis_jurnal` "
                    Case 6
                        strSQL = "select LEFT(b.`norek`,4) AS `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        strSQL = strSQL & " and year(a.`trdate`)=@thn AND month(a.`trdate`) BETWEEN '1' AND @bln and mid(b.`norek`,5,3)=@cab and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` group by LEFT(b.`norek`,4),a.`jenis_jurnal` order by LEFT(b.`norek`,4),a.`jenis_jurnal` "
                End Select
            End If

            myCommand = New MySqlCommand(strSQL, conn)
            myCommand.CommandTimeout = 10000
            myCommand.Parameters.AddWithValue("@thn", Strings.Left(strthn, 4))
            myCommand.Parameters.AddWithValue("@bln", strbln)
            myCommand.Parameters.AddWithValue("@cab", strbrax)
            myReader = myCommand.ExecuteReader
            While myReader.Read()
                blnvalue = False
                vrek = IIf(IsDBNull(myReader("norek")), "", myReader("norek"))
                vnamrek = IIf(IsDBNull(myReader("namrek")), "", myReader("namrek"))
                vnamgrup = IIf(IsDBNull(myReader("namagrp")), "", myReader("namagrp"))
                vjnsal = IIf(IsDBNull(myReader("jenis_sal")), "", myReader("jenis_sal"))
                vjnjur = IIf(IsDBNull(myReader("jenis_jurnal")), "", myReader("jenis_jurnal"))
                vnilai = IIf(IsDBNull(myReader("nilai")), 0, myReader("nilai"))

                vjenis = 0
                Select Case Strings.Left(vrek, 2)
                    Case "60" To "70"
                        vjenis = 1
                    Case "80"
                        vjenis = 2
                    ' Here the range "90" To "95" also puts 91 to 94 into classification 3, which
                    ' the first pass does not.
                    Case "90" To "95"
                        vjenis = 3
                End Select

                ' This follows the same pattern as the report passes: detail lines subtract for
                ' type 1 and add for type 2. The header pass below does the reverse.
                For Each rrow As DataRow In rv.Tables("dtrugilaba").Select("jenis=" & vjenis & " and kd_grp='" & Strings.Left(vrek, 2) & "' and norek='" & vrek & "'", "jenis,kd_grp,norek")
                    dRow = rrow
                    Select Case vjnjur
                        Case "1"
                            ' With 1100 collected and stored as 1000, a type 1 detail sum of 550
                            ' takes off 500 and leaves 500.
                            dRow(7) -= vnilai / 1.1
                        Case "2"
                            dRow(7) += vnilai / 1.1
                    End Select

                    blnvalue = True
                    Exit For
                Next

                If blnvalue = False Then
                    dRow = rv.Tables("dtrugilaba").NewRow()
                    dRow(0) = vjenis
                    dRow(3) = Strings.Left(vrek, 2)
                    dRow(4) = vnamgrup
                    dRow(5) = vrek
                    dRow(6) = vnamrek
                    Select Case vjnjur
                        Case "1"
                            dRow(7) -= vnilai / 1.1
                        Case "2"
                            dRow(7) = vnilai / 1.1
                    End Select
                    dRow(8) = 0
                    rv.Tables("dtrugilaba").Rows.Add(dRow)
                End If
            End While
            myReader.Close()

            ' The third pass reads trhjbfa header totals, grouped by the header's own
            ' four-character prefix and journal type.
            If strbrax = "" Then
                Select Case strthn.Length
                    Case 4
                        strSQL = "select LEFT(a.`norek`,4) AS `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                        strSQL = strSQL & " and year(a.`trdate`)=@thn and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code`  group by LEFT(a.`norek`,4),a.`jenis_jurnal` order by LEFT(a.`norek`,4),a.`jenis_jurnal`"
                    Case 6
                        strSQL = "select LEFT(a.`norek`,4) AS `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                        strSQL = strSQL & " and year(a.`trdate`)=@thn AND month(a.`trdate`) BETWEEN '1' AND @bln and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code`  group by LEFT(a.`norek`,4),a.`jenis_jurnal` order by LEFT(a.`norek`,4),a.`jenis_jurnal`"
                End Select
            Else
                Select Case strthn.Length
                    Case 4
                        strSQL = "select LEFT(a.`norek`,4) AS `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                        strSQL = strSQL & " and year(a.`trdate`)=@thn and mid(a.`norek`,5,3)=@cab and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code`  group by LEFT(a.`norek`,4),a.`jenis_jurnal` order by LEFT(a.`norek`,4),a.`jenis_jurnal`"
                    Case 6
                        strSQL = "select LEFT(a.`norek`,4) AS `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                        strSQL = strSQL & " and year(a.`trdate`)=@thn AND month(a.`trdate`) BETWEEN '1' AND @bln and mid(a.`norek`,5,3)=@cab and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code`  group by LEFT(a.`norek`,4),a.`jenis_jurnal` order by LEFT(a.`norek`,4),a.`jenis_jurnal`"
                End Select
            End If

            myCommand = New MySqlCommand(strSQL, conn)
            myCommand.CommandTimeout = 10000
            myCommand.Parameters.AddWithValue("@thn", Strings.Left(strthn, 4))
            myCommand.Parameters.AddWithValue("@bln", strbln)
            myCommand.Parameters.AddWithValue("@cab", strbrax)
            myReader = myCommand.ExecuteReader

            While myReader.Read()
                blnvalue = False
                vrek = IIf(IsDBNull(myReader("norek")), "", myReader("norek"))
                vnamrek = IIf(IsDBNull(myReader("namrek")), "", myReader("namrek"))
                vnamgrup = IIf(IsDBNull(myReader("namagrp")), "", myReader("namagrp"))
                vjnsal = IIf(IsDBNull(myReader("jenis_sal")), "", myReader("jenis_sal"))
                vjnjur = IIf(IsDBNull(myReader("jenis_jurnal")), "", myReader("jenis_jurnal"))
                vnilai = IIf(IsDBNull(myReader("nilai")), 0, myReader("nilai"))

                vjenis = 0
                Select Case Strings.Left(vrek, 2)
                    Case "60" To "70"
                        vjenis = 1
                    Case "80"
                        vjenis = 2
                    Case "90" To "95"
                        vjenis = 3
                End Select

                For Each rrow As DataRow In rv.Tables("dtrugilaba").Select("jenis=" & vjenis & " and kd_grp='" & Strings.Left(vrek, 2) & "' and norek='" & vrek & "'", "jenis,kd_grp,norek")
                    dRow = rrow
                    Select Case vjnjur
                        Case "1"
                            ' Headers reverse the detail signs: a type 1 total of 220 adds 200 to
                            ' column 7.
                            dRow(7) += vnilai / 1.1
                        Case "2"
                            dRow(7) -= vnilai / 1.1
                    End Select
                    blnvalue = True
                    Exit For
                Next

                If blnvalue = False Then
                    dRow = rv.Tables("dtrugilaba").NewRow()
                    dRow(0) = vjenis
                    dRow(3) = Strings.Left(vrek, 2)
                    dRow(4) = vnamgrup
                    dRow(5) = vrek
                    dRow(6) = vnamrek
                    Select Case vjnjur
                        Case "1"
                            dRow(7) = vnilai / 1.1
                        Case "2"
                            dRow(7) -= vnilai / 1.1
                    End Select
                    dRow(8) = 0
                    rv.Tables("dtrugilaba").Rows.Add(dRow)
                End If
            End While
            myReader.Close()

            ' The fourth pass reads trhsafa, filtered by the year and, in month mode, the month of
            ' the period column.
            If strbrax = "" Then
                Select Case strthn.Length
                    Case 4
                        strSQL = "select LEFT(a.`norek`,4) AS `norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                        strSQL = strSQL & " and year(a.`period`)=@thn and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code`  group by LEFT(a.`norek`,4) order by LEFT(a.`norek`,4)"
                    Case 6
                        strSQL = "select LEFT(a.`norek`,4) AS `norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                        strSQL = strSQL & " and year(a.`period`)=@thn AND month(a.`period`) BETWEEN '1' AND @bln and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code`  group by LEFT(a.`norek`,4) order by LEFT(a.`norek`,4)"
                End Select
            Else
                Select Case strthn.Length
                    Case 4
                        strSQL = "select LEFT(a.`norek`,4) AS `norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                        strSQL = strSQL & " and year(a.`period`)=@thn and mid(a.`norek`,5,3)=@cab and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code`  group by LEFT(a.`norek`,4) order by LEFT(a.`norek`,4)"
                    Case 6
                        strSQL = "select LEFT(a.`norek`,4) AS `norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                        strSQL = strSQL & " and year(a.`period`)=@thn AND month(a.`period`) BETWEEN '1' AND @bln and mid(a.`norek`,5,3)=@cab and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code`  group by LEFT(a.`norek`,4) order by LEFT(a.`norek`,4)"
                End Select
            End If

            myCommand = New MySqlCommand(strSQL, conn)
            myCommand.CommandTimeout = 10000
            myCommand.Parameters.AddWithValue("@thn", Strings.Left(strthn, 4))
            myCommand.Parameters.AddWithValue("@bln", strbln)
            myCommand.Parameters.AddWithValue("@cab", strbrax)
            myReader = myCommand.ExecuteReader

            While myReader.Read()
                blnvalue = False
                vrek = IIf(IsDBNull(myReader("norek")), "", myReader("norek"))
                vnamrek = IIf(IsDBNull(myReader("namrek")), "", myReader("namrek"))
                vnamgrup = IIf(IsDBNull(myReader("namagrp")), "", myReader("namagrp"))
                vjnsal = IIf(IsDBNull(myReader("jenis_sal")), "", myReader("jenis_sal"))
                vnilai = IIf(IsDBNull(myReader("nilai")), 0, myReader("nilai"))

                vjenis = 0
                Select Case Strings.Left(vrek, 2)
                    Case "60" To "70"
                        vjenis = 1
                    Case "80"
                        vjenis = 2
                    Case "90" To "95"
                        vjenis = 3
                End Select

                For Each rrow As DataRow In rv.Tables("dtrugilaba").Select("jenis=" & vjenis & " and kd_grp='" & Strings.Left(vrek, 2) & "' and norek='" & vrek & "'", "jenis,kd_grp,norek")
                    dRow = rrow
                    ' For an existing key, the trhsafa value adds to what the earlier passes
                    ' collected.
                    dRow(7) += vnilai / 1.1

                    blnvalue = True
                    Exit For
                Next

                If blnvalue = False Then
                    dRow = rv.Tables("dtrugilaba").NewRow()
                    dRow(0) = vjenis
                    dRow(3) = Strings.Left(vrek, 2)
                    dRow(4) = vnamgrup
                    dRow(5) = vrek
                    dRow(6) = vnamrek
                    dRow(7) = vnilai / 1.1
                    dRow(8) = 0
                    rv.Tables("dtrugilaba").Rows.Add(dRow)
                End If
            End While
            myReader.Close()

            ' Negation and summing run only when at least one row was found; otherwise the
            ' function keeps its initial 0.
            If rv.Tables("dtrugilaba").Rows.Count > 0 Then
                For Each rrow As DataRow In rv.Tables("dtrugilaba").Rows
                    ' Negates each stored value the same way the K rows are negated in the report:
                    ' -300 becomes 300, and 300 becomes -300.
                    If rrow(7) < 0 Then
                        rrow(7) = Decimal.Parse(rrow(7).ToString.Replace("-", ""))
                    Else
                        rrow(7) = -rrow(7)
                    End If

                    ' Column 0 holds the classification. Rows with classification 0 fall into none
                    ' of the three sums.
                    Select Case rrow(0)
                        ' Sums use the values after negation. For example, classification 1 rows
                        ' holding -300 and 500 at this point give totlaba 200.
                        Case 1
                            totlaba += rrow(7)
                        Case 2
                            totditahan += rrow(7)
                        Case 3
                            totdiambil += rrow(7)
                    End Select

                Next

                Rugilaba = totdiambil
            End If

        Catch myerror As Exception
            ' Nothing is rethrown, so BtnPreview_Click carries on. A 0 from both of its calls
            ' means no profit row is added.
            MessageBox.Show("Error Code " & myerror.Message)
        End Try

        ' Runs after either outcome of the Try, so the connection is closed before the caller uses
        ' the result.
        conn.Close()
    End Function

End Class
