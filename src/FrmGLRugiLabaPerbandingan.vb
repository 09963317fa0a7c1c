Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports System.IO.File

''' <summary>
''' This is the comparative profit-and-loss screen. Load fills the period and project lists. Preview
''' totals the picked period and the one before into dtrugilaba and shows it in CRptV.
''' </summary>
Public Class FrmGLRugiLabaPerbandingan

    ''' <summary>
    ''' NorneMex1 provides every MySQL connection in this form. Load and Preview each ask its F_con
    ''' for a connection to the GL database, built from the shared server, user and password values.
    ''' Each handler then opens that connection itself and closes it again before it returns.
    ''' </summary>
    Dim NorneMex1 As NorneMex = New NorneMex
    Dim NorneMexTra1 As ObteNiaTra = New ObteNiaTra

    ''' <summary>
    ''' Only Load reads these two fields. They hold the command text and the command for its project
    ''' query and then its period query.
    ''' </summary>
    Private mySQL As String
    Private myCommand As MySqlCommand
    Dim DtProyek As New DataTable

    ''' <summary>
    ''' Each activation puts focus on the period box, which is the first field the Preview check
    ''' requires.
    ''' </summary>
    Private Sub FrmGLRugiLabaPerbandingan_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        CboPeriod.Focus()
    End Sub

    Private Sub FrmGLRugiLabaPerbandingan_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' The form has to be opened as an MDI child of FrmMain, because AMenu.Width is read
        ' without a null check. The width is capped at 900 and the height is fixed at 539.
        Dim AMenu As FrmMain = CType(Me.MdiParent, FrmMain)
        Dim RUser As New NorneMexUser
        ' Load makes the same rights call with Strgrp and the key "lapgl32". Nothing in this form
        ' reads a result from it.
        RUser.F_frmrights(Strgrp, "lapgl32")

        ' This size rule is the same as the one in Load, so the form gets the same 900-wide cap on
        ' either path. For example, a parent 760 wide gives a form 760 by 539.
        If AMenu.Width >= 900 Then
            Me.Size = New Size(900, 539)
        Else
            Me.Size = New Size(AMenu.Width, 539)
        End If
    End Sub

    ''' <summary>
    ''' Load loads the project list and the open or closed periods over one connection. The
    ''' connection is closed after the catch, so it is closed even when a query fails.
    ''' </summary>
    Private Sub FrmGLRugiLabaPerbandingan_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Load repeats the rights call and the size rule from GotFocus, so the form already has
        ' its capped size the first time it is shown.
        Dim AMenu As FrmMain = CType(Me.MdiParent, FrmMain)
        Dim RUser As New NorneMexUser
        RUser.F_frmrights(Strgrp, "lapgl32")

        If AMenu.Width >= 900 Then
            Me.Size = New Size(900, 539)
        Else
            Me.Size = New Size(AMenu.Width, 539)
        End If

        ' The columns are created before any query runs, so the table has its shape even if the
        ' project query fails. Their order matters: Preview reads the name at index 0 and the code
        ' at index 1, and the layout below widens band columns 0 and 1.
        Dim DcProyek, DcKode As DataColumn
        Dim DrProyek As DataRow

        DcProyek = New DataColumn
        DcKode = New DataColumn

        DcProyek.ColumnName = "Proyek/Cab"
        DcKode.ColumnName = "Kode"

        DtProyek.Columns.Add(DcProyek)
        DtProyek.Columns.Add(DcKode)

        Dim mySQLConnection As New MySqlConnection
        ' The connection that F_con returns is opened inside the Try, so a failure to open it
        ' reaches the same message box as a query error.
        mySQLConnection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)
        Dim myReader As MySqlDataReader
        Try
            mySQLConnection.Open()
            ' Projects come back sorted by name, and that is the order of the drop-down. If two
            ' projects share a name, the lookup in Preview stops at the first of them in this
            ' order.
            mySQL = "select `name`, `code` from `master_proyek` order by `name`"
            myCommand = New MySqlCommand(mySQL, mySQLConnection)
            myReader = myCommand.ExecuteReader
            While (myReader.Read())

                DrProyek = DtProyek.NewRow()
                ' Null names and codes become empty strings, so the lookup by name in Preview
                ' compares text only.
                DrProyek(0) = IIf(IsDBNull(myReader("name")) = True, "", myReader("name"))
                DrProyek(1) = IIf(IsDBNull(myReader("code")) = True, "", myReader("code"))

                DtProyek.Rows.Add(DrProyek)
            End While
            ' The reader must be closed before the period command runs, because a MySQL connection
            ' serves only one open reader at a time. The next ExecuteReader would fail while this
            ' reader is still open.
            myReader.Close()
            ' query periode

            Dim tahun, bulan, tmttahun As Integer

            ' Rows come ordered by year and then month, and the year entry is added when the year
            ' changes. This makes each year appear once, just before its months. Example list:
            ' 2024, 202401, 202402.
            mySQL = "select `year`, `month` from `master_periode` where `status` IN ('C','O') order by `year`, `month`"
            ' Only periods whose status is C or O become list entries. Periods with any other
            ' status never appear in CboPeriod's list.
            myCommand = New MySqlCommand(mySQL, mySQLConnection)
            myReader = myCommand.ExecuteReader
            tmttahun = 0
            While (myReader.Read())

                ' A null year or month becomes 0 instead of raising an error, so one incomplete
                ' period row does not end the list.
                tahun = IIf(IsDBNull(myReader("year")) = True, 0, myReader("year"))
                bulan = IIf(IsDBNull(myReader("month")) = True, 0, myReader("month"))

                ' tmttahun starts at 0, so the first year read always gets its own entry. A null
                ' year also reads as 0 and then gets none.
                If tahun <> tmttahun Then
                    tmttahun = tahun
                    ' The year goes into the list as an Integer item and the months as strings.
                    ' Once picked, both reach Preview as the box text, for example "2024" or
                    ' "202403".
                    Me.CboPeriod.Items.Add(tahun)
                End If

                ' The month is padded to two digits, so year 2024 month 3 gives the entry "202403"
                ' and month 12 gives "202412". A null month gives "202400", which Preview turns
                ' away as an invalid period.
                Me.CboPeriod.Items.Add(tahun.ToString + Microsoft.VisualBasic.Right("0" + bulan.ToString, 2))

            End While
            myReader.Close()
            ' eoq
        Catch myerror As Exception
            ' If either query fails, the lists keep whatever was added before the failure. The
            ' handler still goes on to close the connection and bind DtProyek below.
            Windows.Forms.MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mySQLConnection.Close()

        ' The column widths are set after binding because the band and its columns exist only once
        ' DataSource is set.
        CboBra.DataSource = DtProyek
        ' Column 0 shows the project name at a readable width, and column 1 shows the short code.
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40

    End Sub

    ''' <summary>
    ''' Each click switches the panel between its two heights. The label text shows what the next
    ''' click will do: "-" collapses the panel and "+" expands it.
    ''' </summary>
    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Lblmin.Click

        ' The group box height doubles as the state flag: 30 means collapsed. The viewer top
        ' padding follows it, 130 or 44, so the report stays clear of the box. The designer starts
        ' it expanded at 122 with padding 130.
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
    ''' Enter in the period box moves focus to the project box. The project box passes focus to
    ''' Preview when any key is released.
    ''' </summary>
    Private Sub CboPeriod_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboPeriod.KeyUp
        If e.KeyCode = Keys.Enter Then CboBra.Focus()
    End Sub

    ''' <summary>
    ''' This handler checks no key code, so an arrow key pressed to move through the list also sends
    ''' focus to Preview once it is released.
    ''' </summary>
    Private Sub CboBra_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        BtnPreview.Focus()
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds the comparative profit-and-loss table from journal, header and balance sources. It
    ''' runs four passes for the picked period into column 7 and four for the earlier period into
    ''' column 10, then totals each section and binds the Crystal report. An empty period text stops
    ''' the handler before any query runs.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click

        ' Each Preview that gets past the checks makes a new report document. The document it
        ' replaces in the viewer is disposed near the end of this handler.
        Dim rptDoc As RptGLRugiLabaPerbandinganPrint

        ' dsRep holds the dtrugilaba table that the report binds to. The passes write the class at
        ' index 0, the group code at 3, the group name at 4, the four-character account at 5, its
        ' name at 6, the current value at 7 and the earlier value at 10. The lookups filter on
        ' jenis, kd_grp and norek, so those names must keep naming the columns at 0, 3 and 5.
        Dim dsRep As DSGL

        ' These locals hide the class fields of the same names, so this handler does not share
        ' command text with Load.
        Dim mySQL As String = ""
        Dim myCommand As MySqlCommand
        Dim mySQLConnection As New MySqlConnection
        Dim myReader As MySqlDataReader

        ' NamaproyekN ends up holding the project code from column 1 of DtProyek, and that is the
        ' value bound to @proyek. An empty value means no project filter. nProyek is only the
        ' header line for the report.
        Dim NamaproyekN As String
        Dim nProyek, nJudulLap, nJudulLap1, strprinted, hrnperiode As String

        ' These strings start empty, so the report parameters below always get a string even when
        ' no project matched.
        nProyek = ""
        NamaproyekN = ""
        nJudulLap = ""
        nJudulLap1 = ""

        If CboPeriod.Text.Trim = "" Then
            Windows.Forms.MessageBox.Show("Periode tidak boleh kosong")
            Exit Sub
        End If
        ' The trimmed text is written back into the box because every later step reads
        ' CboPeriod.Text directly for its length, its year and its month.
        CboPeriod.Text = CboPeriod.Text.Trim
        ' Only four or six digits pass this check. "2024" and "202403" go on, while "24", "20243"
        ' or "2024-3" stop here with a message. Four digits select year mode and six select month
        ' mode for the rest of the handler.
        If (CboPeriod.Text.Length <> 4 AndAlso CboPeriod.Text.Length <> 6) OrElse Not CboPeriod.Text.All(AddressOf Char.IsDigit) Then Windows.Forms.MessageBox.Show("Periode tidak valid") : Exit Sub

        ' The project name typed or picked is mapped to its code through DtProyek. If no name
        ' matches, the code stays empty, so the unfiltered queries run and the header names no
        ' project.
        If CboBra.Text.Trim <> "" Then
            ' Both sides of the comparison are trimmed, and the loop stops at the first matching
            ' row. A name typed with extra spaces still finds its project.
            For baris = 0 To DtProyek.Rows.Count - 1
                If CboBra.Text.Trim = DtProyek.Rows(baris)(0).ToString.Trim Then
                    ' A project whose code was null at load holds an empty string here. Choosing
                    ' it gives the same unfiltered report as choosing no project.
                    NamaproyekN = DtProyek.Rows(baris)(1)
                    Exit For
                End If
            Next
            ' With project code A01 and name Pusat, the header line reads "Proyek/Cabang : A01 -
            ' Pusat".
            If NamaproyekN <> "" Then nProyek = "Proyek/Cabang : " & NamaproyekN & " - " & CboBra.Text
        End If

        hrnperiode = CboPeriod.Text.Trim

        ' The earlier period is derived from the length of the picked text. "2024" gives "2023".
        ' "202403" gives "202402". For month 01 it is December of the year before, so "202401"
        ' gives "202312".
        Select Case CboPeriod.Text.Length
            Case 4
                ' Year mode subtracts one from the whole year, so in this mode the earlier period
                ' is the full previous year.
                hrnperiode = (Integer.Parse(CboPeriod.Text.Trim) - 1).ToString
            Case 6
                ' Months 10 to 12 still get a "0" inserted, so "202411" becomes "2024010". Only
                ' the last two characters are read later, and those still give month 10.
                If IsNumeric(Microsoft.VisualBasic.Right(CboPeriod.Text.Trim, 2)) = True Then
                    If Integer.Parse(Microsoft.VisualBasic.Right(CboPeriod.Text.Trim, 2)) > 1 Then
                        hrnperiode = Microsoft.VisualBasic.Left(CboPeriod.Text.Trim, 4) & "0" & (Integer.Parse(Microsoft.VisualBasic.Right(CboPeriod.Text.Trim, 2)) - 1).ToString
                    Else
                        ' January wraps to December of the year before. "202401" gives 2023
                        ' followed by "12", which is "202312".
                        hrnperiode = (Integer.Parse(Microsoft.VisualBasic.Left(CboPeriod.Text.Trim, 4)) - 1).ToString & "12"
                    End If
                End If
            Case Else
        End Select

        ' The connection is only created here. It is opened at the start of the Try below, after
        ' all the early exits, so leaving because of an invalid month leaves nothing open.
        mySQLConnection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)

        Dim intperiode, hrnintperiode As Integer

        ' In month mode this is the picked month, 1 to 12. In year mode it is the last two digits
        ' of the year, and only the monthly branches use it.
        intperiode = Integer.Parse(Microsoft.VisualBasic.Right(Me.CboPeriod.Text, 2))
        ' Month 00, as in "202400", is turned away here. Month 0 has no slot in the month-name
        ' text, and the range from 1 to 0 would select no months.
        If CboPeriod.Text.Length = 6 AndAlso intperiode < 1 Then Windows.Forms.MessageBox.Show("Periode tidak valid") : Exit Sub

        ' Each of the eight passes below, four for the picked period and four for the earlier one,
        ' chooses among the same four query variants: with or without the project filter, each in
        ' year or month mode. A change to a filter has to be repeated in every pass.
        If NamaproyekN = "" Then
            Select Case CboPeriod.Text.Length
                Case 4
                    nJudulLap = "LAPORAN RUGI / LABA TAHUNAN"
                    nJudulLap1 = "Tahun : " & Me.CboPeriod.Text

                    ' This pass reads posted journal lines. Header a and lines b are joined on
                    ' branch and trno. c supplies the group name for the first two account
                    ' characters and keeps only jenis_rek 'R'. d supplies the account name from
                    ' characters 3 and 4. Each result row is the debit minus credit total of one
                    ' four-character account.
                    mySQL = "select LEFT(b.`norek`,4) AS `norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek" & _
                        " from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d" & _
                        " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "

                    ' In year mode the whole picked year is summed. @periode carries the
                    ' four-digit text, which MySQL compares with year(trdate) as a number.
                    mySQL = mySQL & " and year(a.`trdate`)=@periode and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` " & _
                    " group by LEFT(b.`norek`,4) order by LEFT(b.`norek`,4)"
                Case 6
                    Dim str4periode As String
                    str4periode = "Januari  Febuari  Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember "

                    nJudulLap = "LAPORAN RUGI / LABA BULANAN"
                    ' Each month name sits in a 9-character slot, and month m starts at (m-1)*9+1.
                    ' Example: month 3 starts at 19. "September" fills its slot exactly, so slot
                    ' widths must stay at 9.
                    nJudulLap1 = "Bulan : " & Mid(str4periode, ((intperiode - 1) * 9) + 1, 9) & " " & Microsoft.VisualBasic.Left(CboPeriod.Text, 4)
                    ' In month mode the year goes through @tahun, but the month bound is written
                    ' into the text as the digits of intperiode. MySQL compares the quoted bounds
                    ' with month(trdate) as numbers.
                    mySQL = "select LEFT(b.`norek`,4) AS `norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek" & _
                        " from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d" & _
                        " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "

                    ' The monthly report sums January through the picked month of the same year,
                    ' so it is year-to-date. Example: "202403" covers months 1 to 3 of 2024.
                    mySQL = mySQL & " and year(a.`trdate`)=@tahun" & _
                        " AND month(a.`trdate`) BETWEEN '1' AND '" & intperiode & "' and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` " & _
                        "group by LEFT(b.`norek`,4) order by LEFT(b.`norek`,4) "
                Case Else
            End Select
        Else
            Select Case CboPeriod.Text.Length
                Case 4
                    nJudulLap = "LAPORAN RUGI / LABA TAHUNAN"
                    nJudulLap1 = "Tahun : " & Me.CboPeriod.Text

                    mySQL = "select LEFT(b.`norek`,4) AS `norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek" & _
                        " from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d" & _
                        " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "

                    ' Characters 5 to 7 of the account number are matched against the project
                    ' code. The project filter never touches the first four characters that the
                    ' report groups by.
                    mySQL = mySQL & " and year(a.`trdate`)=@periode and mid(b.`norek`,5,3)=@proyek and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` " & _
                    "group by LEFT(b.`norek`,4) order by LEFT(b.`norek`,4) "
                Case 6
                    Dim str4periode As String
                    str4periode = "Januari  Febuari  Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember "

                    nJudulLap = "LAPORAN RUGI / LABA BULANAN"
                    ' This is the same month-name lookup as in the unfiltered branch, so both
                    ' kinds of report header read alike.
                    nJudulLap1 = "Bulan : " & Mid(str4periode, ((intperiode - 1) * 9) + 1, 9) & " " & Microsoft.VisualBasic.Left(CboPeriod.Text, 4)

                    mySQL = "select LEFT(b.`norek`,4) AS `norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek" & _
                        " from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d" & _
                        " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "

                    mySQL = mySQL & " and year(a.`trdate`)=@tahun" & _
                        " AND month(a.`trdate`) BETWEEN '1' AND '" & intperiode & "' and mid(b.`norek`,5,3)=@proyek and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` " & _
                        "group by LEFT(b.`norek`,4) order by LEFT(b.`norek`,4) "
                Case Else
            End Select
        End If

        ' A fresh dataset for each Preview means no row or total from an earlier run carries into
        ' this one.
        dsRep = New DSGL

        Dim varjenis As Short
        Dim norekbuy2 As String
        ' kolomrowD is reset to Nothing before each lookup. After the match loop, Nothing means
        ' the account has no row yet and a new one has to be made.
        Dim filterrowD(), kolomrowD As DataRow

        Dim strdr, namagroup, norek_rugilaba, namarek, jenis_sal As String
        Dim nilai As Decimal

        Try
            ' The connection is opened inside the Try, so the catch reports the error and closes
            ' the connection on any failure from here through the last pass.
            mySQLConnection.Open()
            myCommand = New MySqlCommand(mySQL, mySQLConnection)
            ' CommandTimeout is in seconds, so each query may run for 10,000 seconds before it
            ' fails.
            myCommand.CommandTimeout = 10000
            ' Every command in this handler gets the same four parameters, whichever of them its
            ' text names. Any query variant can therefore be swapped in without changing these
            ' binding lines.
            myCommand.Parameters.AddWithValue("@periode", Me.CboPeriod.Text)
            ' @tahun is the year of the picked period, 2024 for "202403". The month-mode texts
            ' pair it with the month range.
            myCommand.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(CboPeriod.Text, 4))
            ' No current-period text names @tahunlalu. It is bound here only so that all four
            ' bindings stay the same.
            myCommand.Parameters.AddWithValue("@tahunlalu", hrnperiode)
            ' @proyek carries the project code, which is empty when no project matched. Only the
            ' filtered variants compare it with characters 5 to 7 of the account.
            myCommand.Parameters.AddWithValue("@proyek", NamaproyekN)
            myReader = myCommand.ExecuteReader

            While (myReader.Read())
                kolomrowD = Nothing

                ' The query has already cut norek to four characters. That four-character value is
                ' the key every pass uses to look up a row.
                norek_rugilaba = IIf(IsDBNull(myReader("norek")) = True, "", myReader("norek"))
                namarek = IIf(IsDBNull(myReader("namrek")) = True, "", myReader("namrek"))
                namagroup = IIf(IsDBNull(myReader("namagrp")) = True, "", myReader("namagrp"))
                jenis_sal = IIf(IsDBNull(myReader("jenis_sal")) = True, "", myReader("jenis_sal"))

                ' A null sum becomes 0. The account's row is still found or created, and it gains
                ' nothing from this row.
                nilai = IIf(IsDBNull(myReader("nilai")) = True, 0, myReader("nilai"))

                ' varjenis is reset so that an account outside the three ranges gets class 0.
                ' Class 0 rows are left out of every section total below.
                varjenis = 0

                ' The class comes from the first two account characters, compared as text. "6511"
                ' gives "65" and class 1, "7001" also gives class 1, "8001" gives class 2 and
                ' "9301" gives class 3. "7501" and "8101" stay at class 0.
                norekbuy2 = Microsoft.VisualBasic.Left(norek_rugilaba, 2)
                If norekbuy2 >= "60" AndAlso norekbuy2 <= "70" Then
                    varjenis = 1
                ElseIf norekbuy2 = "80" Then
                    varjenis = 2
                ElseIf norekbuy2 >= "90" AndAlso norekbuy2 <= "95" Then
                    varjenis = 3
                End If

                ' This finds a row already holding this class, two-digit group and four-character
                ' account. Each account then keeps one row that every later pass adds to or
                ' subtracts from.
                filterrowD = dsRep.Tables("dtrugilaba").Select("jenis=" & varjenis & " and kd_grp='" & Microsoft.VisualBasic.Left(norek_rugilaba, 2) & "' and norek='" & norek_rugilaba & "'", "jenis,kd_grp,norek")

                For baris = 0 To filterrowD.Length - 1
                    kolomrowD = filterrowD(baris)
                    ' Every stored amount is divided by 1.1 before it is kept, so 1,100 becomes
                    ' 1,000. All passes for both periods apply the same divisor.
                    kolomrowD(7) += ((nilai) / 1.1)

                    ' At most the first match is updated. A new row is added below only when no
                    ' match was found.
                    Exit For
                Next

                ' A new row takes the group and account details from this result row. This pass
                ' does not set column 10.
                If kolomrowD Is Nothing Then

                    kolomrowD = dsRep.Tables("dtrugilaba").NewRow

                    kolomrowD(0) = varjenis
                    kolomrowD(3) = Microsoft.VisualBasic.Left(norek_rugilaba, 2)
                    kolomrowD(4) = namagroup
                    kolomrowD(5) = norek_rugilaba
                    kolomrowD(6) = namarek
                    kolomrowD(7) = ((nilai) / 1.1)
                    ' Every pass sets column 8 to 0 on each new row it makes. Nothing else in this
                    ' handler changes column 8.
                    kolomrowD(8) = 0

                    dsRep.Tables("dtrugilaba").Rows.Add(kolomrowD)
                End If

            End While
            ' This reader is closed for the same reason as in Load: the next command needs the
            ' connection free of an open reader.
            myReader.Close()

            If NamaproyekN = "" Then
                Select Case CboPeriod.Text.Length
                    Case 4
                        ' In year mode this groups by the full account number, so one
                        ' four-character account can come back in several rows. Each of those rows
                        ' is applied in turn to the same table row.
                        mySQL = "select LEFT(b.`norek`,4) AS `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek" & _
                            " from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch`" & _
                            " and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        mySQL = mySQL & " and year(a.`trdate`)=@periode and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` " & _
                        " group by b.`norek`,a.`jenis_jurnal` order by b.`norek`,a.`jenis_jurnal`"
                    Case 6
                        mySQL = "select LEFT(b.`norek`,4) AS `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek" & _
                            " from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch`" & _
                            " and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        ' In month mode this pass groups by the four-character account and the
                        ' journal type, so each account comes back at most once per type.
                        mySQL = mySQL & " and year(a.`trdate`)=@tahun" & _
                        " AND month(a.`trdate`) BETWEEN '1' AND '" & intperiode & "' and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` " & _
                        "group by LEFT(b.`norek`,4),a.`jenis_jurnal` order by LEFT(b.`norek`,4),a.`jenis_jurnal` "
                    Case Else
                End Select
            Else
                Select Case CboPeriod.Text.Length
                    Case 4
                        mySQL = "select LEFT(b.`norek`,4) AS `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek" & _
                            " from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch`" & _
                            " and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        mySQL = mySQL & " and year(a.`trdate`)=@periode and mid(b.`norek`,5,3)=@proyek and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` " & _
                        "group by b.`norek`,a.`jenis_jurnal` order by b.`norek`,a.`jenis_jurnal` "
                    Case 6
                        mySQL = "select LEFT(b.`norek`,4) AS `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek" & _
                            " from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch`" & _
                            " and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        mySQL = mySQL & " and year(a.`trdate`)=@tahun" & _
                            " AND month(a.`trdate`) BETWEEN '1' AND '" & intperiode & "' and mid(b.`norek`,5,3)=@proyek and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` " & _
                            "group by LEFT(b.`norek`,4),a.`jenis_jurnal` order by LEFT(b.`norek`,4),a.`jenis_jurnal` "
                    Case Else
                End Select
            End If

            'Reuse
            myCommand = New MySqlCommand(mySQL, mySQLConnection)
            myCommand.CommandTimeout = 10000
            myCommand.Parameters.AddWithValue("@periode", Me.CboPeriod.Text)
            myCommand.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(CboPeriod.Text, 4))
            myCommand.Parameters.AddWithValue("@tahunlalu", hrnperiode)
            myCommand.Parameters.AddWithValue("@proyek", NamaproyekN)
            myReader = myCommand.ExecuteReader

            ' This loop matches the first pass except that jenis_jurnal decides whether the amount
            ' is added or subtracted.
            While (myReader.Read())
                kolomrowD = Nothing

                norek_rugilaba = IIf(IsDBNull(myReader("norek")) = True, "", myReader("norek"))
                namarek = IIf(IsDBNull(myReader("namrek")) = True, "", myReader("namrek"))
                namagroup = IIf(IsDBNull(myReader("namagrp")) = True, "", myReader("namagrp"))
                jenis_sal = IIf(IsDBNull(myReader("jenis_sal")) = True, "", myReader("jenis_sal"))

                strdr = IIf(IsDBNull(myReader("jenis_jurnal")) = True, "", myReader("jenis_jurnal"))

                nilai = IIf(IsDBNull(myReader("nilai")) = True, 0, myReader("nilai"))

                varjenis = 0
                norekbuy2 = Microsoft.VisualBasic.Left(norek_rugilaba, 2)
                If norekbuy2 >= "60" AndAlso norekbuy2 <= "70" Then
                    varjenis = 1
                ElseIf norekbuy2 = "80" Then
                    varjenis = 2
                ElseIf norekbuy2 >= "90" AndAlso norekbuy2 <= "95" Then
                    varjenis = 3
                End If

                filterrowD = dsRep.Tables("dtrugilaba").Select("jenis=" & varjenis & " and kd_grp='" & Microsoft.VisualBasic.Left(norek_rugilaba, 2) & "' and norek='" & norek_rugilaba & "'", "jenis,kd_grp,norek")

                For baris = 0 To filterrowD.Length - 1
                    kolomrowD = filterrowD(baris)

                    ' Journal types other than 1 and 2 leave the value untouched for an existing
                    ' row, and leave it unset for a new one.
                    Select Case strdr
                        Case "1"
                            kolomrowD(7) -= ((nilai) / 1.1)
                        Case "2"
                            ' Type 2 entries add to the value built so far for the account, and
                            ' type 1 entries subtract from it.
                            kolomrowD(7) += ((nilai) / 1.1)
                    End Select

                    Exit For
                Next

                ' When the account has no row yet, a type 2 entry starts the value at the positive
                ' amount. For example, 550 is stored as 500.
                If kolomrowD Is Nothing Then

                    kolomrowD = dsRep.Tables("dtrugilaba").NewRow

                    kolomrowD(0) = varjenis
                    kolomrowD(3) = Microsoft.VisualBasic.Left(norek_rugilaba, 2)
                    kolomrowD(4) = namagroup
                    kolomrowD(5) = norek_rugilaba
                    kolomrowD(6) = namarek
                    Select Case strdr
                        Case "1"
                            kolomrowD(7) -= ((nilai) / 1.1)
                        Case "2"
                            kolomrowD(7) = ((nilai) / 1.1)
                    End Select
                    kolomrowD(8) = 0

                    dsRep.Tables("dtrugilaba").Rows.Add(kolomrowD)
                End If

            End While
            myReader.Close()

            If NamaproyekN = "" Then
                Select Case CboPeriod.Text.Length
                    Case 4
                        ' This pass reads the trhjbfa headers on their own, without their lines.
                        ' It sums the total column per four-character account and journal type,
                        ' using the account number held on the header itself.
                        mySQL = "select LEFT(a.`norek`,4) AS `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek" & _
                            " from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                        mySQL = mySQL & " and year(a.`trdate`)=@periode and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code` " & _
                        " group by LEFT(a.`norek`,4),a.`jenis_jurnal` order by LEFT(a.`norek`,4),a.`jenis_jurnal`"
                    Case 6
                        mySQL = "select LEFT(a.`norek`,4) AS `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek" & _
                            " from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                        mySQL = mySQL & " and year(a.`trdate`)=@tahun" & _
                        " AND month(a.`trdate`) BETWEEN '1' AND '" & intperiode & "' and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code` " & _
                        " group by LEFT(a.`norek`,4),a.`jenis_jurnal` order by LEFT(a.`norek`,4),a.`jenis_jurnal`"
                    Case Else
                End Select
            Else
                Select Case CboPeriod.Text.Length
                    Case 4
                        mySQL = "select LEFT(a.`norek`,4) AS `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek" & _
                            " from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                        mySQL = mySQL & " and year(a.`trdate`)=@periode and mid(a.`norek`,5,3)=@proyek and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code` " & _
                        " group by LEFT(a.`norek`,4),a.`jenis_jurnal` order by LEFT(a.`norek`,4),a.`jenis_jurnal`"
                    Case 6
                        mySQL = "select LEFT(a.`norek`,4) AS `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek" & _
                            " from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                        mySQL = mySQL & " and year(a.`trdate`)=@tahun" & _
                        " AND month(a.`trdate`) BETWEEN '1' AND '" & intperiode & "' and mid(a.`norek`,5,3)=@proyek and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code` " & _
                        " group by LEFT(a.`norek`,4),a.`jenis_jurnal` order by LEFT(a.`norek`,4),a.`jenis_jurnal`"
                    Case Else
                End Select
            End If

            'Reuse
            myCommand = New MySqlCommand(mySQL, mySQLConnection)
            myCommand.CommandTimeout = 10000
            myCommand.Parameters.AddWithValue("@periode", Me.CboPeriod.Text)
            myCommand.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(CboPeriod.Text, 4))
            myCommand.Parameters.AddWithValue("@tahunlalu", hrnperiode)
            myCommand.Parameters.AddWithValue("@proyek", NamaproyekN)
            myReader = myCommand.ExecuteReader

            ' As in the detail pass, jenis_jurnal picks the direction, but the signs are reversed,
            ' as the comment below explains.
            While (myReader.Read())

                kolomrowD = Nothing

                norek_rugilaba = IIf(IsDBNull(myReader("norek")) = True, "", myReader("norek"))
                namarek = IIf(IsDBNull(myReader("namrek")) = True, "", myReader("namrek"))
                namagroup = IIf(IsDBNull(myReader("namagrp")) = True, "", myReader("namagrp"))
                jenis_sal = IIf(IsDBNull(myReader("jenis_sal")) = True, "", myReader("jenis_sal"))

                strdr = IIf(IsDBNull(myReader("jenis_jurnal")) = True, "", myReader("jenis_jurnal"))

                nilai = IIf(IsDBNull(myReader("nilai")) = True, 0, myReader("nilai"))

                varjenis = 0
                norekbuy2 = Microsoft.VisualBasic.Left(norek_rugilaba, 2)
                If norekbuy2 >= "60" AndAlso norekbuy2 <= "70" Then
                    varjenis = 1
                ElseIf norekbuy2 = "80" Then
                    varjenis = 2
                ElseIf norekbuy2 >= "90" AndAlso norekbuy2 <= "95" Then
                    varjenis = 3
                End If

                filterrowD = dsRep.Tables("dtrugilaba").Select("jenis=" & varjenis & " and kd_grp='" & Microsoft.VisualBasic.Left(norek_rugilaba, 2) & "' and norek='" & norek_rugilaba & "'", "jenis,kd_grp,norek")

                For baris = 0 To filterrowD.Length - 1
                    kolomrowD = filterrowD(baris)

                    Select Case strdr
                        Case "1"
                            ' The header pass treats the two journal types the other way round
                            ' from the detail pass: type 1 adds to the value and type 2
                            ' subtracts. Keep both passes in step if the type codes change.
                            kolomrowD(7) += ((nilai) / 1.1)
                        Case "2"
                            kolomrowD(7) -= ((nilai) / 1.1)
                    End Select

                    Exit For
                Next

                If kolomrowD Is Nothing Then

                    kolomrowD = dsRep.Tables("dtrugilaba").NewRow

                    kolomrowD(0) = varjenis
                    kolomrowD(3) = Microsoft.VisualBasic.Left(norek_rugilaba, 2)
                    kolomrowD(4) = namagroup
                    kolomrowD(5) = norek_rugilaba
                    kolomrowD(6) = namarek

                    Select Case strdr
                        Case "1"
                            ' A new row made from a type 1 header starts positive. For example, a
                            ' total of 220 gives 200.
                            kolomrowD(7) = ((nilai) / 1.1)
                        Case "2"
                            kolomrowD(7) -= ((nilai) / 1.1)
                    End Select

                    kolomrowD(8) = 0

                    dsRep.Tables("dtrugilaba").Rows.Add(kolomrowD)
                End If

            End While

            myReader.Close()

            If NamaproyekN = "" Then
                Select Case CboPeriod.Text.Length
                    Case 4
                        ' The fourth source is trhsafa. It is summed as debit minus credit per
                        ' four-character account and filtered on year(period) instead of a
                        ' transaction date.
                        mySQL = "select LEFT(a.`norek`,4) AS `norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek" & _
                            " from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                        mySQL = mySQL & " and year(a.`period`)=@periode and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code` " & _
                        " group by LEFT(a.`norek`,4) order by LEFT(a.`norek`,4)"
                    Case 6
                        mySQL = "select LEFT(a.`norek`,4) AS `norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek" & _
                            " from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                        ' Month mode takes months 1 through the picked month of period, the same
                        ' year-to-date range as the other current passes.
                        mySQL = mySQL & " and year(a.`period`)=@tahun" & _
                        " AND month(a.`period`) BETWEEN '1' AND '" & intperiode & "' and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code` " & _
                        " group by LEFT(a.`norek`,4) order by LEFT(a.`norek`,4)"
                    Case Else
                End Select
            Else
                Select Case CboPeriod.Text.Length
                    Case 4
                        mySQL = "select LEFT(a.`norek`,4) AS `norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek" & _
                            " from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                        mySQL = mySQL & " and year(a.`period`)=@periode and mid(a.`norek`,5,3)=@proyek and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code` " & _
                        " group by LEFT(a.`norek`,4) order by LEFT(a.`norek`,4)"
                    Case 6
                        mySQL = "select LEFT(a.`norek`,4) AS `norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek" & _
                            " from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                        mySQL = mySQL & " and year(a.`period`)=@tahun" & _
                        " AND month(a.`period`) BETWEEN '1' AND '" & intperiode & "' and mid(a.`norek`,5,3)=@proyek and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code` " & _
                        " group by LEFT(a.`norek`,4) order by LEFT(a.`norek`,4)"
                    Case Else
                End Select
            End If


            'Reuse
            myCommand = New MySqlCommand(mySQL, mySQLConnection)
            myCommand.CommandTimeout = 10000
            myCommand.Parameters.AddWithValue("@periode", Me.CboPeriod.Text)
            myCommand.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(CboPeriod.Text, 4))
            myCommand.Parameters.AddWithValue("@tahunlalu", hrnperiode)
            myCommand.Parameters.AddWithValue("@proyek", NamaproyekN)
            myReader = myCommand.ExecuteReader

            While (myReader.Read())
                kolomrowD = Nothing

                norek_rugilaba = IIf(IsDBNull(myReader("norek")) = True, "", myReader("norek"))
                namarek = IIf(IsDBNull(myReader("namrek")) = True, "", myReader("namrek"))
                namagroup = IIf(IsDBNull(myReader("namagrp")) = True, "", myReader("namagrp"))
                jenis_sal = IIf(IsDBNull(myReader("jenis_sal")) = True, "", myReader("jenis_sal"))

                nilai = IIf(IsDBNull(myReader("nilai")) = True, 0, myReader("nilai"))

                varjenis = 0
                norekbuy2 = Microsoft.VisualBasic.Left(norek_rugilaba, 2)
                If norekbuy2 >= "60" AndAlso norekbuy2 <= "70" Then
                    varjenis = 1
                ElseIf norekbuy2 = "80" Then
                    varjenis = 2
                ElseIf norekbuy2 >= "90" AndAlso norekbuy2 <= "95" Then
                    varjenis = 3
                End If

                filterrowD = dsRep.Tables("dtrugilaba").Select("jenis=" & varjenis & " and kd_grp='" & Microsoft.VisualBasic.Left(norek_rugilaba, 2) & "' and norek='" & norek_rugilaba & "'", "jenis,kd_grp,norek")

                For baris = 0 To filterrowD.Length - 1
                    kolomrowD = filterrowD(baris)
                    ' This adds to whatever the three earlier passes put in column 7 for this
                    ' account.
                    kolomrowD(7) += ((nilai) / 1.1)

                    Exit For
                Next

                If kolomrowD Is Nothing Then

                    kolomrowD = dsRep.Tables("dtrugilaba").NewRow

                    kolomrowD(0) = varjenis
                    kolomrowD(3) = Microsoft.VisualBasic.Left(norek_rugilaba, 2)
                    kolomrowD(4) = namagroup
                    kolomrowD(5) = norek_rugilaba
                    kolomrowD(6) = namarek
                    kolomrowD(7) = ((nilai) / 1.1)
                    kolomrowD(8) = 0

                    dsRep.Tables("dtrugilaba").Rows.Add(kolomrowD)
                End If

            End While

            myReader.Close()

            ' The last two characters of hrnperiode give the earlier monthly range and its first
            ' four the year bound to @tahun. In year mode this reads the tail of the year and the
            ' result is not used.
            hrnintperiode = Integer.Parse(Microsoft.VisualBasic.Right(hrnperiode, 2))

            If NamaproyekN = "" Then
                Select Case CboPeriod.Text.Length
                    Case 4
                        mySQL = "select LEFT(b.`norek`,4) AS `norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek" & _
                            " from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d" & _
                            " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        ' In year mode the earlier column is the whole previous year, taken from
                        ' @tahunlalu. Example: "2024" compares against 2023.
                        mySQL = mySQL & " and year(a.`trdate`)=@tahunlalu and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` " & _
                        " group by LEFT(b.`norek`,4) order by LEFT(b.`norek`,4)"
                    Case 6
                        mySQL = "select LEFT(b.`norek`,4) AS `norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek" & _
                            " from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d" & _
                            " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        ' The earlier monthly column uses the year of hrnperiode and months 1 up to
                        ' the month before the pick. Example: "202403" compares months 1 to 3
                        ' against months 1 to 2 of 2024, and "202401" against all of 2023.
                        mySQL = mySQL & " and year(a.`trdate`)=@tahun" & _
                        " AND month(a.`trdate`) BETWEEN '1' AND '" & hrnintperiode & "' and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` " & _
                        "group by LEFT(b.`norek`,4) order by LEFT(b.`norek`,4) "
                    Case Else
                End Select
            Else
                Select Case CboPeriod.Text.Length
                    Case 4
                        mySQL = "select LEFT(b.`norek`,4) AS `norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek" & _
                            " from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d" & _
                            " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        mySQL = mySQL & " and year(a.`trdate`)=@tahunlalu and mid(b.`norek`,5,3)=@proyek and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` " & _
                        "group by LEFT(b.`norek`,4) order by LEFT(b.`norek`,4) "
                    Case 6
                        mySQL = "select LEFT(b.`norek`,4) AS `norek`,sum(b.`debet`-b.`kredit`) as `nilai`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek" & _
                            " from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d" & _
                            " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        mySQL = mySQL & " and year(a.`trdate`)=@tahun" & _
                        " AND month(a.`trdate`) BETWEEN '1' AND '" & hrnintperiode & "' and mid(b.`norek`,5,3)=@proyek and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` " & _
                        "group by LEFT(b.`norek`,4) order by LEFT(b.`norek`,4) "
                    Case Else
                End Select
            End If

            'Reuse
            myCommand = New MySqlCommand(mySQL, mySQLConnection)
            myCommand.CommandTimeout = 10000
            myCommand.Parameters.AddWithValue("@periode", Me.CboPeriod.Text)
            ' For the four earlier passes, @tahun is bound to the year of hrnperiode. For "202401"
            ' that is 2023 with months 1 to 12. Binding the picked year instead would ask for
            ' months 1 to 12 of 2024.
            myCommand.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(hrnperiode, 4))
            ' In year mode @tahunlalu is the previous year as text, "2023" for "2024". It is what
            ' the year-mode earlier texts compare with year(trdate).
            myCommand.Parameters.AddWithValue("@tahunlalu", hrnperiode)
            myCommand.Parameters.AddWithValue("@proyek", NamaproyekN)
            myReader = myCommand.ExecuteReader

            ' A row for an account already created by a current-period pass adds to that row's
            ' column 10. An account seen only in the earlier period gets a new row, and this pass
            ' does not set column 7 on it.
            While (myReader.Read())
                kolomrowD = Nothing

                norek_rugilaba = IIf(IsDBNull(myReader("norek")) = True, "", myReader("norek"))
                namarek = IIf(IsDBNull(myReader("namrek")) = True, "", myReader("namrek"))
                namagroup = IIf(IsDBNull(myReader("namagrp")) = True, "", myReader("namagrp"))
                jenis_sal = IIf(IsDBNull(myReader("jenis_sal")) = True, "", myReader("jenis_sal"))

                nilai = IIf(IsDBNull(myReader("nilai")) = True, 0, myReader("nilai"))

                varjenis = 0

                norekbuy2 = Microsoft.VisualBasic.Left(norek_rugilaba, 2)
                If norekbuy2 >= "60" AndAlso norekbuy2 <= "70" Then
                    varjenis = 1
                ElseIf norekbuy2 = "80" Then
                    varjenis = 2
                ElseIf norekbuy2 >= "90" AndAlso norekbuy2 <= "95" Then
                    varjenis = 3
                End If

                filterrowD = dsRep.Tables("dtrugilaba").Select("jenis=" & varjenis & " and kd_grp='" & Microsoft.VisualBasic.Left(norek_rugilaba, 2) & "' and norek='" & norek_rugilaba & "'", "jenis,kd_grp,norek")

                For baris = 0 To filterrowD.Length - 1
                    kolomrowD = filterrowD(baris)
                    ' The earlier period repeats the same four sources and rules as the current
                    ' one, but writes into column 10 instead of 7.
                    kolomrowD(10) += ((nilai) / 1.1)

                    Exit For
                Next

                If kolomrowD Is Nothing Then

                    kolomrowD = dsRep.Tables("dtrugilaba").NewRow

                    kolomrowD(0) = varjenis
                    kolomrowD(3) = Microsoft.VisualBasic.Left(norek_rugilaba, 2)
                    kolomrowD(4) = namagroup
                    kolomrowD(5) = norek_rugilaba
                    kolomrowD(6) = namarek
                    kolomrowD(10) = ((nilai) / 1.1)
                    kolomrowD(8) = 0

                    dsRep.Tables("dtrugilaba").Rows.Add(kolomrowD)
                End If

            End While

            myReader.Close()


            If NamaproyekN = "" Then
                Select Case CboPeriod.Text.Length
                    Case 4
                        mySQL = "select LEFT(b.`norek`,4) AS `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek" & _
                            " from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch`" & _
                            " and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        ' This uses the same grouping by full account number as the current
                        ' year-mode detail pass, but for the earlier year.
                        mySQL = mySQL & " and year(a.`trdate`)=@tahunlalu and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` " & _
                        " group by b.`norek`,a.`jenis_jurnal` order by b.`norek`,a.`jenis_jurnal`"
                    Case 6
                        mySQL = "select LEFT(b.`norek`,4) AS `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek" & _
                            " from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch`" & _
                            " and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        mySQL = mySQL & " and year(a.`trdate`)=@tahun" & _
                        " AND month(a.`trdate`) BETWEEN '1' AND '" & hrnintperiode & "' and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` " & _
                        "group by LEFT(b.`norek`,4),a.`jenis_jurnal` order by LEFT(b.`norek`,4),a.`jenis_jurnal` "
                    Case Else
                End Select
            Else
                Select Case CboPeriod.Text.Length
                    Case 4
                        mySQL = "select LEFT(b.`norek`,4) AS `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek" & _
                            " from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch`" & _
                            " and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        mySQL = mySQL & " and year(a.`trdate`)=@tahunlalu and mid(b.`norek`,5,3)=@proyek and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` " & _
                        "group by b.`norek`,a.`jenis_jurnal` order by b.`norek`,a.`jenis_jurnal` "
                    Case 6
                        mySQL = "select LEFT(b.`norek`,4) AS `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as namagrp,c.`jenis_sal`,d.`name` as namrek" & _
                            " from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch`" & _
                            " and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        mySQL = mySQL & " and year(a.`trdate`)=@tahun" & _
                        " AND month(a.`trdate`) BETWEEN '1' AND '" & hrnintperiode & "' and mid(b.`norek`,5,3)=@proyek and c.`jenis_rek`='R' and left(b.`norek`,2)=c.`code` " & _
                        "group by LEFT(b.`norek`,4),a.`jenis_jurnal` order by LEFT(b.`norek`,4),a.`jenis_jurnal` "
                    Case Else
                End Select
            End If

            'Reuse
            myCommand = New MySqlCommand(mySQL, mySQLConnection)
            myCommand.CommandTimeout = 10000
            myCommand.Parameters.AddWithValue("@periode", Me.CboPeriod.Text)
            myCommand.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(hrnperiode, 4))
            myCommand.Parameters.AddWithValue("@tahunlalu", hrnperiode)
            myCommand.Parameters.AddWithValue("@proyek", NamaproyekN)
            myReader = myCommand.ExecuteReader

            While (myReader.Read())
                kolomrowD = Nothing

                norek_rugilaba = IIf(IsDBNull(myReader("norek")) = True, "", myReader("norek"))
                namarek = IIf(IsDBNull(myReader("namrek")) = True, "", myReader("namrek"))
                namagroup = IIf(IsDBNull(myReader("namagrp")) = True, "", myReader("namagrp"))
                jenis_sal = IIf(IsDBNull(myReader("jenis_sal")) = True, "", myReader("jenis_sal"))

                strdr = IIf(IsDBNull(myReader("jenis_jurnal")) = True, "", myReader("jenis_jurnal"))

                nilai = IIf(IsDBNull(myReader("nilai")) = True, 0, myReader("nilai"))

                varjenis = 0
                norekbuy2 = Microsoft.VisualBasic.Left(norek_rugilaba, 2)
                If norekbuy2 >= "60" AndAlso norekbuy2 <= "70" Then
                    varjenis = 1
                ElseIf norekbuy2 = "80" Then
                    varjenis = 2
                ElseIf norekbuy2 >= "90" AndAlso norekbuy2 <= "95" Then
                    varjenis = 3
                End If

                filterrowD = dsRep.Tables("dtrugilaba").Select("jenis=" & varjenis & " and kd_grp='" & Microsoft.VisualBasic.Left(norek_rugilaba, 2) & "' and norek='" & norek_rugilaba & "'", "jenis,kd_grp,norek")

                For baris = 0 To filterrowD.Length - 1
                    kolomrowD = filterrowD(baris)

                    Select Case strdr
                        Case "1"
                            ' This follows the same direction rule as the current detail pass,
                            ' type 1 subtracting and type 2 adding, but writes to column 10.
                            kolomrowD(10) -= ((nilai) / 1.1)
                        Case "2"
                            kolomrowD(10) += ((nilai) / 1.1)
                    End Select

                    Exit For
                Next

                If kolomrowD Is Nothing Then

                    kolomrowD = dsRep.Tables("dtrugilaba").NewRow

                    kolomrowD(0) = varjenis
                    kolomrowD(3) = Microsoft.VisualBasic.Left(norek_rugilaba, 2)
                    kolomrowD(4) = namagroup
                    kolomrowD(5) = norek_rugilaba
                    kolomrowD(6) = namarek

                    Select Case strdr
                        Case "1"
                            kolomrowD(10) -= ((nilai) / 1.1)
                        Case "2"
                            kolomrowD(10) = ((nilai) / 1.1)
                    End Select

                    kolomrowD(8) = 0

                    dsRep.Tables("dtrugilaba").Rows.Add(kolomrowD)
                End If

            End While
            myReader.Close()

            If NamaproyekN = "" Then
                Select Case CboPeriod.Text.Length
                    Case 4
                        mySQL = "select LEFT(a.`norek`,4) AS `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek" & _
                            " from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                        mySQL = mySQL & " and year(a.`trdate`)=@tahunlalu and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code` " & _
                        " group by LEFT(a.`norek`,4),a.`jenis_jurnal` order by LEFT(a.`norek`,4),a.`jenis_jurnal`"
                    Case 6
                        mySQL = "select LEFT(a.`norek`,4) AS `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek" & _
                            " from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                        mySQL = mySQL & " and year(a.`trdate`)=@tahun" & _
                        " AND month(a.`trdate`) BETWEEN '1' AND '" & hrnintperiode & "' and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code` " & _
                        " group by LEFT(a.`norek`,4),a.`jenis_jurnal` order by LEFT(a.`norek`,4),a.`jenis_jurnal`"
                    Case Else
                End Select
            Else
                Select Case CboPeriod.Text.Length
                    Case 4
                        mySQL = "select LEFT(a.`norek`,4) AS `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek" & _
                            " from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                        mySQL = mySQL & " and year(a.`trdate`)=@tahunlalu and mid(a.`norek`,5,3)=@proyek and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code` " & _
                        " group by LEFT(a.`norek`,4),a.`jenis_jurnal` order by LEFT(a.`norek`,4),a.`jenis_jurnal`"
                    Case 6
                        mySQL = "select LEFT(a.`norek`,4) AS `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek" & _
                            " from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                        mySQL = mySQL & " and year(a.`trdate`)=@tahun" & _
                        " AND month(a.`trdate`) BETWEEN '1' AND '" & hrnintperiode & "' and mid(a.`norek`,5,3)=@proyek and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code` " & _
                        " group by LEFT(a.`norek`,4),a.`jenis_jurnal` order by LEFT(a.`norek`,4),a.`jenis_jurnal`"
                    Case Else
                End Select
            End If

            'reuse
            myCommand = New MySqlCommand(mySQL, mySQLConnection)
            myCommand.CommandTimeout = 10000
            myCommand.Parameters.AddWithValue("@periode", Me.CboPeriod.Text)
            myCommand.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(hrnperiode, 4))
            myCommand.Parameters.AddWithValue("@tahunlalu", hrnperiode)
            myCommand.Parameters.AddWithValue("@proyek", NamaproyekN)
            myReader = myCommand.ExecuteReader
            While (myReader.Read())

                kolomrowD = Nothing

                norek_rugilaba = IIf(IsDBNull(myReader("norek")) = True, "", myReader("norek"))
                namarek = IIf(IsDBNull(myReader("namrek")) = True, "", myReader("namrek"))
                namagroup = IIf(IsDBNull(myReader("namagrp")) = True, "", myReader("namagrp"))
                jenis_sal = IIf(IsDBNull(myReader("jenis_sal")) = True, "", myReader("jenis_sal"))

                strdr = IIf(IsDBNull(myReader("jenis_jurnal")) = True, "", myReader("jenis_jurnal"))

                nilai = IIf(IsDBNull(myReader("nilai")) = True, 0, myReader("nilai"))

                varjenis = 0
                norekbuy2 = Microsoft.VisualBasic.Left(norek_rugilaba, 2)
                If norekbuy2 >= "60" AndAlso norekbuy2 <= "70" Then
                    varjenis = 1
                ElseIf norekbuy2 = "80" Then
                    varjenis = 2
                ElseIf norekbuy2 >= "90" AndAlso norekbuy2 <= "95" Then
                    varjenis = 3
                End If

                filterrowD = dsRep.Tables("dtrugilaba").Select("jenis=" & varjenis & " and kd_grp='" & Microsoft.VisualBasic.Left(norek_rugilaba, 2) & "' and norek='" & norek_rugilaba & "'", "jenis,kd_grp,norek")

                For baris = 0 To filterrowD.Length - 1
                    kolomrowD = filterrowD(baris)

                    Select Case strdr
                        Case "1"
                            ' This follows the same reversed rule as the current header pass, type
                            ' 1 adding and type 2 subtracting, but writes to column 10.
                            kolomrowD(10) += ((nilai) / 1.1)
                        Case "2"
                            kolomrowD(10) -= ((nilai) / 1.1)
                    End Select

                    Exit For
                Next

                If kolomrowD Is Nothing Then

                    kolomrowD = dsRep.Tables("dtrugilaba").NewRow

                    kolomrowD(0) = varjenis
                    kolomrowD(3) = Microsoft.VisualBasic.Left(norek_rugilaba, 2)
                    kolomrowD(4) = namagroup
                    kolomrowD(5) = norek_rugilaba
                    kolomrowD(6) = namarek

                    Select Case strdr
                        Case "1"
                            kolomrowD(10) = ((nilai) / 1.1)
                        Case "2"
                            kolomrowD(10) -= ((nilai) / 1.1)
                    End Select

                    kolomrowD(8) = 0

                    dsRep.Tables("dtrugilaba").Rows.Add(kolomrowD)
                End If

            End While
            myReader.Close()

            If NamaproyekN = "" Then
                Select Case CboPeriod.Text.Length
                    Case 4
                        mySQL = "select LEFT(a.`norek`,4) AS `norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek" & _
                            " from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                        ' In year mode the earlier balance pass compares year(period) with
                        ' @tahunlalu, so "2024" reads the 2023 balances.
                        mySQL = mySQL & " and year(a.`period`)=@tahunlalu and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code` " & _
                        " group by LEFT(a.`norek`,4) order by LEFT(a.`norek`,4)"
                    Case 6
                        mySQL = "select LEFT(a.`norek`,4) AS `norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek" & _
                            " from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                        mySQL = mySQL & " and year(a.`period`)=@tahun" & _
                        " AND month(a.`period`) BETWEEN '1' AND '" & hrnintperiode & "' and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code` " & _
                        " group by LEFT(a.`norek`,4) order by LEFT(a.`norek`,4)"
                    Case Else
                End Select
            Else
                Select Case CboPeriod.Text.Length
                    Case 4
                        mySQL = "select LEFT(a.`norek`,4) AS `norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek" & _
                            " from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                        mySQL = mySQL & " and year(a.`period`)=@tahunlalu and mid(a.`norek`,5,3)=@proyek and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code` " & _
                        " group by LEFT(a.`norek`,4) order by LEFT(a.`norek`,4)"
                    Case 6
                        mySQL = "select LEFT(a.`norek`,4) AS `norek`,sum(a.`debet`-a.`kredit`) as `nilai`,b.`name` as namagrp,b.`jenis_sal`,c.`name` as namrek" & _
                            " from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                        mySQL = mySQL & " and year(a.`period`)=@tahun" & _
                        " AND month(a.`period`) BETWEEN '1' AND '" & hrnintperiode & "' and mid(a.`norek`,5,3)=@proyek and b.`jenis_rek`='R' and left(a.`norek`,2)=b.`code` " & _
                        " group by LEFT(a.`norek`,4) order by LEFT(a.`norek`,4)"
                    Case Else
                End Select
            End If

            'reuse
            myCommand = New MySqlCommand(mySQL, mySQLConnection)
            myCommand.CommandTimeout = 10000
            myCommand.Parameters.AddWithValue("@periode", Me.CboPeriod.Text)
            myCommand.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(hrnperiode, 4))
            myCommand.Parameters.AddWithValue("@tahunlalu", hrnperiode)
            myCommand.Parameters.AddWithValue("@proyek", NamaproyekN)
            myReader = myCommand.ExecuteReader

            While (myReader.Read())
                kolomrowD = Nothing

                norek_rugilaba = IIf(IsDBNull(myReader("norek")) = True, "", myReader("norek"))
                namarek = IIf(IsDBNull(myReader("namrek")) = True, "", myReader("namrek"))
                namagroup = IIf(IsDBNull(myReader("namagrp")) = True, "", myReader("namagrp"))
                jenis_sal = IIf(IsDBNull(myReader("jenis_sal")) = True, "", myReader("jenis_sal"))

                nilai = IIf(IsDBNull(myReader("nilai")) = True, 0, myReader("nilai"))

                varjenis = 0
                norekbuy2 = Microsoft.VisualBasic.Left(norek_rugilaba, 2)
                If norekbuy2 >= "60" AndAlso norekbuy2 <= "70" Then
                    varjenis = 1
                ElseIf norekbuy2 = "80" Then
                    varjenis = 2
                ElseIf norekbuy2 >= "90" AndAlso norekbuy2 <= "95" Then
                    varjenis = 3
                End If

                filterrowD = dsRep.Tables("dtrugilaba").Select("jenis=" & varjenis & " and kd_grp='" & Microsoft.VisualBasic.Left(norek_rugilaba, 2) & "' and norek='" & norek_rugilaba & "'", "jenis,kd_grp,norek")

                For baris = 0 To filterrowD.Length - 1
                    kolomrowD = filterrowD(baris)
                    ' Earlier-period balances build up in column 10 on top of what the three
                    ' earlier-period passes before this one left there.
                    kolomrowD(10) += ((nilai) / 1.1)

                    Exit For
                Next

                If kolomrowD Is Nothing Then

                    kolomrowD = dsRep.Tables("dtrugilaba").NewRow

                    kolomrowD(0) = varjenis
                    kolomrowD(3) = Microsoft.VisualBasic.Left(norek_rugilaba, 2)
                    kolomrowD(4) = namagroup
                    kolomrowD(5) = norek_rugilaba
                    kolomrowD(6) = namarek
                    kolomrowD(10) = ((nilai) / 1.1)
                    kolomrowD(8) = 0

                    dsRep.Tables("dtrugilaba").Rows.Add(kolomrowD)
                End If

            End While

            myReader.Close()

            ' Totals and labels are set only when at least one row came back. The report is still
            ' bound and shown when the table is empty.
            If dsRep.Tables("dtrugilaba").Rows.Count > 0 Then
                Dim str4periode As String
                ' The month names here use the same nine-character slots as the headers above.
                str4periode = "Januari  Febuari  Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember "

                ' Each of these totals starts at 0. totbulan1 to 3 collect the current period by
                ' class, and the _1 totals collect the earlier period.
                Dim totbulan1, totbulan2, totbulan3, totbulan1_1, totbulan2_1, totbulan3_1 As Decimal

                ' bulanlalu receives the picked month from the last two digits of the box, and
                ' only in month mode.
                Dim bulanlalu As Integer
                For Each kolomrowD In dsRep.Tables("dtrugilaba").Rows

                    ' Every value in column 7 and column 10 changes sign here: -500 becomes 500
                    ' and 300 becomes -300, so both periods share one sign convention. Any total
                    ' or label that reads column 7 or 10 must come after this step.
                    If kolomrowD(7) < 0 Then
                        ' The minus sign is removed from the value's text and the text is parsed
                        ' back, which gives the same number as negating it: -500.25 becomes
                        ' 500.25.
                        kolomrowD(7) = Decimal.Parse(kolomrowD(7).ToString.Replace("-", ""))
                    Else
                        kolomrowD(7) = -kolomrowD(7)
                    End If
                    ' Column 10 is negated directly, so 300 becomes -300 and -300 becomes 300.
                    ' This is the same result column 7 gets through the two branches above.
                    kolomrowD(10) = -kolomrowD(10)

                    ' The three section sums take the sign-flipped column 7 for the current period
                    ' and the sign-flipped column 10 for the earlier one. Rows of class 0 add to none
                    ' of them.
                    Select Case kolomrowD(0)
                        Case 1
                            totbulan1 += kolomrowD(7)
                            totbulan1_1 += kolomrowD(10)
                        Case 2
                            totbulan2 += kolomrowD(7)
                            totbulan2_1 += kolomrowD(10)
                        Case 3
                            totbulan3 += kolomrowD(7)
                            totbulan3_1 += kolomrowD(10)
                    End Select
                Next

                ' This has to run as a separate loop after the totals loop, because the operating
                ' row needs the finished gross total. Example: gross 1,000 and class-2 total 400
                ' give 600 on every class-2 row.
                For Each kolomrowD In dsRep.Tables("dtrugilaba").Rows
                    Select Case kolomrowD(0)
                        Case 1
                            kolomrowD(2) = totbulan1
                            kolomrowD(9) = totbulan1_1
                            ' Class 1 rows get the gross total in column 2, its label in column 1
                            ' and the earlier total in column 9. Every row of a class gets the
                            ' same figures.
                            kolomrowD(1) = "LABA/(RUGI) KOTOR"
                        Case 2
                            kolomrowD(2) = totbulan1 - totbulan2
                            kolomrowD(9) = totbulan1_1 - totbulan2_1
                            kolomrowD(1) = "LABA/(RUGI) USAHA"
                        Case 3
                            ' The net figure adds class 3 back after taking class 2 away. Gross
                            ' 1,000, a class 2 total of 400 and a class 3 total of 50 give 650,
                            ' and the earlier column follows the same formula.
                            kolomrowD(2) = totbulan1 - totbulan2 + totbulan3
                            kolomrowD(9) = totbulan1_1 - totbulan2_1 + totbulan3_1
                            kolomrowD(1) = "LABA/(RUGI) BERSIH SEBELUM PAJAK "
                        ' Class 0 rows get no label and no totals in columns 1, 2 and 9.
                        Case Else
                    End Select

                    ' The period labels go into every row, whatever its class.
                    Select Case CboPeriod.Text.Length
                        Case 4
                            ' In year mode the two label columns hold plain years. Example: "2024"
                            ' stores 2023 and 2024.
                            kolomrowD(12) = Integer.Parse(CboPeriod.Text.Trim) - 1
                            kolomrowD(11) = Integer.Parse(CboPeriod.Text.Trim)
                        Case 6
                            bulanlalu = Integer.Parse(Microsoft.VisualBasic.Right(CboPeriod.Text.Trim, 2))

                            ' In month mode column 12 holds the label of the earlier period and
                            ' column 11 the label of the picked month. Example: "202403" gives
                            ' "Febuari" and "Maret", each followed by 2024; "202401" gives "Desember 2023".
                            kolomrowD(12) = Mid(str4periode, ((Integer.Parse(Microsoft.VisualBasic.Right(hrnperiode, 2)) - 1) * 9) + 1, 9) & " " & Microsoft.VisualBasic.Left(hrnperiode, 4)
                            kolomrowD(11) = Mid(str4periode, ((bulanlalu - 1) * 9) + 1, 9) & " " & Microsoft.VisualBasic.Left(CboPeriod.Text, 4)
                        Case Else
                    End Select


                Next
            End If

        Catch myerror As Exception
            ' Any failure in the passes shows a message, closes the connection and shows no
            ' report.
            Windows.Forms.MessageBox.Show("Error Code " & myerror.Message)
            mySQLConnection.Close()
            Exit Sub
        End Try
        ' The connection is closed once all eight passes are done. dsRep lives only in memory, so
        ' the report reads its rows after the close.
        mySQLConnection.Close()


        rptDoc = New RptGLRugiLabaPerbandinganPrint

        ' The stamp reads the user name, then year, month and day, then hour, minute and second.
        ' Each part is zero-padded to two digits, so 9:05:07 gives 090507.
        strprinted = "Printed by: " + strusr.ToUpper.Trim + "\" + Now.Year.ToString + Microsoft.VisualBasic.Right("00" + Now.Month.ToString, 2) + Microsoft.VisualBasic.Right("00" + Now.Day.ToString, 2) + "\" _
                + Microsoft.VisualBasic.Right("00" + Now.TimeOfDay.Hours.ToString, 2) + Microsoft.VisualBasic.Right("00" + Now.TimeOfDay.Minutes.ToString, 2) + Microsoft.VisualBasic.Right("00" + Now.TimeOfDay.Seconds.ToString, 2)


        ' The data source is set before the four parameters, and each parameter name must match
        ' one defined in RptGLRugiLabaPerbandinganPrint. strcab is empty when no project matched,
        ' which leaves the project line blank.
        rptDoc.SetDataSource(dsRep)
        rptDoc.SetParameterValue("strprinted", strprinted)
        rptDoc.SetParameterValue("strjdl", nJudulLap)
        rptDoc.SetParameterValue("strjdl1", nJudulLap1)
        rptDoc.SetParameterValue("strcab", nProyek)

        CRptV.Visible = True

        ' The report document shown before is disposed only when it is a different object and
        ' implements IDisposable. On the first Preview the viewer has no source, so nothing is
        ' disposed.
        If CRptV.ReportSource IsNot rptDoc AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = rptDoc
        ' Print and export buttons are shown only when intPrint is 1.
        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If
    End Sub

End Class
