Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
''' <summary>
''' The form lets the user pick a period and, optionally, a project/branch. It then totals debits
''' and credits per account code from four queries into the DtNeracaLajur table of a DSGL dataset
''' and shows the result in a Crystal Reports viewer. Load fills the period and branch pickers, and
''' BtnPreview_Click does all of the totalling. Each pass of the preview merges into rows made by
''' earlier passes, so the order of the passes only decides which pass creates a row and sets its
''' name.
''' </summary>
Public Class FrmGLNeracaLajurPrint
    ''' <summary>
    ''' NorneMex1 supplies the MySQL connections for both Load and the preview, through F_con.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' mySQL and myCommand are declared at form level, but only Load uses them; the preview builds
    ''' its own local command and query strings.
    ''' </summary>
    Dim mySQL As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' DtProyek holds name/code pairs from master_proyek. It is filled once in Load and bound to
    ''' CboBra, and the preview searches it again to turn the typed branch name into its code.
    ''' </summary>
    Dim DtProyek As New DataTable

    ''' <summary>
    ''' Each time the form becomes active, focus goes back to the period picker, which starts the
    ''' Enter-key chain: period, then branch, then preview.
    ''' </summary>
    Private Sub FrmGLNeracaLajurPrint_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        CboPeriod.Focus()
    End Sub
    ''' <summary>
    ''' Repeats the rights call and sizing from Load whenever the form gets focus. Both handlers
    ''' assume the form is an MDI child of FrmMain, because MdiParent is cast to FrmMain and its
    ''' Width is read straight away.
    ''' </summary>
    Private Sub FrmGLNeracaLajurPrint_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
        Dim MainMenu1 As FrmMain = Me.MdiParent
        Dim NorneMexUsr As New NorneMexUser
        NorneMexUsr.F_frmrights(NorneMexMod.strgrp, "lapgl22")

        ' Width is capped at 900 pixels and otherwise follows the parent, while the height is
        ' always 539. For example, a 1280-wide parent gives 900×539 and a 760-wide parent gives
        ' 760×539.
        If MainMenu1.Width >= 900 Then
            Me.Size = New System.Drawing.Size(900, 539)
        Else
            Me.Size = New System.Drawing.Size(MainMenu1.Width, 539)
        End If

    End Sub
    Private Sub FrmGLNeracaLajurPrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim MainMenu1 As FrmMain = Me.MdiParent
        Dim NorneMexUsr As New NorneMexUser
        NorneMexUsr.F_frmrights(NorneMexMod.strgrp, "lapgl22")

        If MainMenu1.Width >= 900 Then
            Me.Size = New System.Drawing.Size(900, 539)
        Else
            Me.Size = New System.Drawing.Size(MainMenu1.Width, 539)
        End If

        ' Both columns are created without a type, so they hold strings. Column 0 is the display
        ' name, which the preview compares with CboBra.Text, and column 1 is the code that the
        ' preview extracts.
        Dim dtColumn1 As New DataColumn()
        Dim dtColumn2 As New DataColumn()

        dtColumn1.ColumnName = "Proyek/Cab"
        dtColumn2.ColumnName = "Kode"
        DtProyek.Columns.Add(dtColumn1)
        DtProyek.Columns.Add(dtColumn2)

        Dim CnTra1 As New MySqlConnection
        ' The connection is built from the server, user, password and GL database values held in
        ' NorneMexMod; the preview opens its own connection the same way.
        CnTra1 = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbGL)
        Dim ReaderTra As MySqlDataReader
        'Ambil line
        Dim ryear, rmonth As Integer
        Dim ckyear As Integer
        ' Errors in either query are shown in a message box and then swallowed, so the form still
        ' opens with whatever rows were read before the failure.
        Try
            CnTra1.Open()

            ' Ordering by name lists the branches alphabetically in the picker. Null names and
            ' codes become empty strings, and an empty code later means the report is not filtered
            ' by branch.
            mySQL = "select `name`, `code` from `master_proyek` order by `name`"
            myCommand = New MySqlCommand(mySQL, CnTra1)
            ReaderTra = myCommand.ExecuteReader
            Dim RowData As DataRow
            Do While ReaderTra.Read
                RowData = DtProyek.NewRow()
                RowData(0) = IIf(IsDBNull(ReaderTra.Item("name")), "", ReaderTra.Item("name"))
                RowData(1) = IIf(IsDBNull(ReaderTra.Item("code")), "", ReaderTra.Item("code"))
                DtProyek.Rows.Add(RowData)
            Loop
            ReaderTra.Close()

            ' Only periods with status C or O are offered. Ordering by year and then month lets
            ' the loop add a year entry just before the first month of each year: for rows
            ' 2023/11, 2023/12 and 2024/1 the items become 2023, 202311, 202312, 2024, 202401.
            mySQL = "select `year`, `month` from `master_periode` where `status` IN ('C','O') order by `year`, `month`"
            myCommand = New MySqlCommand(mySQL, CnTra1)
            ReaderTra = myCommand.ExecuteReader
            ckyear = 0
            Do While ReaderTra.Read
                ryear = IIf(IsDBNull(ReaderTra.Item("year")), 0, ReaderTra.Item("year"))
                rmonth = IIf(IsDBNull(ReaderTra.Item("month")), 0, ReaderTra.Item("month"))
                ' ckyear starts at 0, so the first real year read always gets its own year entry.
                If ryear <> ckyear Then
                    ckyear = ryear
                    CboPeriod.Items.Add(ryear)
                End If
                ' The month is padded to two digits: month 1 gives Right("01",2) = "01" and month
                ' 11 gives Right("011",2) = "11". Monthly items are therefore six characters long,
                ' and the preview uses that length to tell monthly from yearly.
                CboPeriod.Items.Add(CStr(ryear) & Microsoft.VisualBasic.Right("0" & CStr(rmonth), 2))
            Loop
            ReaderTra.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try

        ' This runs after the Try, so the connection is closed whether or not a query failed.
        CnTra1.Close()

        ' Binding after the connection is closed works because the rows were already copied into
        ' DtProyek. The two band widths assume the name column comes first and the code column
        ' second.
        CboBra.DataSource = DtProyek
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40


    End Sub
    ''' <summary>
    ''' Toggles the criteria panel between collapsed (height 30) and expanded (height 122). It moves
    ''' the viewer's top padding to 44 or 130 to match, so the viewer stays below the panel. Any
    ''' height other than exactly 30 counts as expanded and collapses on click.
    ''' </summary>
    Private Sub Lblmin_Click(sender As Object, e As EventArgs) Handles Lblmin.Click
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = (161 - 39)
            Lblmin.Text = "-"
            CRptV.DockPadding.Top = 130
        Else
            Lblmin.Text = "+"
            UltraGroupBox1.Height = (74 - 44)
            CRptV.DockPadding.Top = 44
        End If
    End Sub
    ''' <summary>
    ''' Choosing either account detail level (RBtn1 or RBtn2) sends focus back to the period picker.
    ''' </summary>
    Private Sub RBtn1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RBtn1.Click
        CboPeriod.Focus()
    End Sub
    Private Sub RBtn2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RBtn2.Click
        CboPeriod.Focus()
    End Sub
    Private Sub CboPeriod_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboPeriod.KeyUp
        ' Only Enter moves on to the branch picker; other keys leave focus where it is.
        If e.KeyCode = Keys.Enter Then CboBra.Focus()
    End Sub
    ''' <summary>
    ''' This fires on any key release in the branch picker, not only Enter, and moves focus to the
    ''' preview button.
    ''' </summary>
    Private Sub CboBra_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        BtnPreview.Focus()
    End Sub
    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Builds the report in four passes over one open connection: general journal detail lines,
    ''' cash/bank detail lines, cash/bank header totals, and the rows of trhsafa. Each pass reads a
    ''' code, name, jenis_rek and amounts, and merges them into DtNeracaLajur by code. A code new to
    ''' the table gets a fresh row. RBtn1 reports on the four-character account prefix and RBtn2 on
    ''' a dashed sub-account code. A resolved branch code adds a filter on characters 5–7 of norek.
    ''' </summary>
    Private Sub BtnPreview_Click(sender As Object, e As EventArgs) Handles BtnPreview.Click
        Dim CnTra1 As New MySqlConnection
        Dim TestNeraca As Boolean
        Dim Xrtyp, Proyek, kdproy, strSQL1, Squery, SQLprint As String
        Dim cmdTra1 As MySqlCommand
        Dim rdrTra1 As MySqlDataReader

        '----------------- load Neraca Lajur-----------------

        Dim FKode, FNama, Fksetup, FjnsSld As String
        Dim FSaldoO, fsaldoc, FSaldoNrc, FRugiTnl, Debet, Kredit As Decimal

        Dim periode As String
        Dim Jumlah As Decimal

        Dim RowTra As DataRow

        ' An empty period stops here, before any connection is made.
        If CboPeriod.Text.Trim = "" Then
            MessageBox.Show("Periode tidak boleh kosong")
            Exit Sub
        End If

        ' The titles and branch line start empty, so a run without a branch code passes an empty
        ' strjdl2 to the report.
        kdproy = ""
        Proyek = ""
        SQLprint = ""
        periode = ""

        ' The typed branch text is trimmed and matched against the name column of DtProyek, and
        ' the first match supplies kdproy. If nothing matches, kdproy and Proyek stay empty and
        ' the report covers all branches without any warning.
        If CboBra.Text.Trim <> "" Then
            For Each RowTra In DtProyek.Rows
                If CboBra.Text.Trim = RowTra.Item(0).ToString.Trim Then
                    kdproy = RowTra.Item(1)
                    Exit For
                End If
            Next
            If kdproy <> "" Then Proyek = "Proyek/Cabang : " & kdproy & " - " & CboBra.Text
        End If

        Squery = ""
        ' The connection object is created here but only opened inside the Try below, after all
        ' validation and query text are settled.
        CnTra1 = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbGL)
        Dim tamp As String
        Dim periodebln As Integer
        ' Accepts a 4-character year, or a 6-character year and month whose last two characters
        ' parse as an integer. For "2024", Right gives "24", which parses, and the yearly queries
        ' never use periodebln. For "202403", periodebln is 3 and drives both the month range and
        ' the month name. "20240" fails on length, and "202400" fails the month-below-1 check.
        If (CboPeriod.Text.Length <> 4 AndAlso CboPeriod.Text.Length <> 6) OrElse Not Integer.TryParse(Microsoft.VisualBasic.Right(CboPeriod.Text, 2), periodebln) OrElse (CboPeriod.Text.Length = 6 AndAlso periodebln < 1) Then
            MessageBox.Show("Periode tidak valid")
            Exit Sub
        End If
        ' Without a branch code the queries have no branch filter. The Else branch repeats the
        ' same queries with mid(norek,5,3)=@proyek added.
        If kdproy = "" Then
            Select Case CboPeriod.Text.Length
                Case 4  ' tahunan
                    SQLprint = "NERACA LAJUR TAHUNAN"
                    periode = "Tahun : " & CboPeriod.Text
                    If RBtn1.Checked = True Then
                        ' Account-level variant: the code is the first four characters of norek.
                        ' The name comes from master_rek, matched on characters 3–4 and the table
                        ' code in characters 1–2. jenis_sal and jenis_rek come from
                        ' master_tabel_rek, matched on characters 1–2.
                        Squery = "select Left(b.`norek`,4) as `norek`,sum(b.`debet`) as `debet`,sum(b.`kredit`) as `kredit`,c.`jenis_sal`,d.`name` as namrek,c.`jenis_rek` "
                        Squery = Squery & "from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        Squery = Squery & " and year(a.`trdate`)=@tahun and left(b.`norek`,2)=c.`code`  group by `norek` order by `norek`"
                    End If
                    If RBtn2.Checked = True Then
                        ' Sub-account variant: the code is characters 1–4, a dash, then characters
                        ' 8–13 of norek, so ABCDEFGHIJKLM gives ABCD-HIJKLM. The name comes from
                        ' master_rek_sub2, matched on the full norek.
                        Squery = "select CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`debet`) as `debet`,sum(b.`kredit`) as `kredit`,c.`jenis_sal`,d.`name` as namrek,c.`jenis_rek` "
                        Squery = Squery & "from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek_sub2` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        Squery = Squery & " and year(a.`trdate`)=@tahun and left(b.`norek`,2)=c.`code`  group by `norek` order by `norek`"
                    End If
                Case 6  ' bulanan
                    ' tamp packs twelve month names into fixed 9-character slots, so month n
                    ' starts at position (n − 1) × 9 + 1. Month 3 gives Mid(tamp, 19, 9) = "Maret
                    ' ", and the padding spaces stay in the title.
                    tamp = "Januari  Febuari  Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember "
                    SQLprint = "NERACA LAJUR BULANAN"
                    periode = "Bulan : " & Microsoft.VisualBasic.Mid(tamp, (periodebln - 1) * 9 + 1, 9) & " " & Microsoft.VisualBasic.Left(CboPeriod.Text, 4)

                    If RBtn1.Checked = True Then
                        Squery = "select Left(b.`norek`,4) as `norek`,sum(b.`debet`) as `debet`,sum(b.`kredit`) as `kredit`,c.`jenis_sal`,d.`name` as namrek ,c.`jenis_rek` "
                        Squery = Squery & "from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        ' The month range starts at 1, so a monthly report is cumulative for the
                        ' year: 202403 covers January through March of 2024. Only the year is
                        ' passed as a parameter; the upper month bound is joined into the text
                        ' from periodebln, which is an already-parsed integer.
                        Squery = Squery & " and year(a.`trdate`)=@tahun AND month(a.`trdate`) BETWEEN '1' AND '" & CStr(periodebln) & "' and left(b.`norek`,2)=c.`code` group by `norek` order by `norek` "
                    End If
                    If RBtn2.Checked = True Then
                        Squery = "select CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`debet`) as `debet`,sum(b.`kredit`) as `kredit`,c.`jenis_sal`,d.`name` as namrek,c.`jenis_rek` "
                        Squery = Squery & "from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek_sub2` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        Squery = Squery & " and year(a.`trdate`)=@tahun AND month(a.`trdate`) BETWEEN '1' AND '" & CStr(periodebln) & "' and left(b.`norek`,2)=c.`code` group by `norek` order by `norek` "
                    End If
            End Select

        Else   ' per cabang

            Select Case CboPeriod.Text.Length
                Case 4  ' tahunan
                    SQLprint = "NERACA LAJUR TAHUNAN"
                    periode = "Tahun : " & CboPeriod.Text
                    If RBtn1.Checked = True Then
                        Squery = "select Left(b.`norek`,4) as `norek`,sum(b.`debet`) as `debet`,sum(b.`kredit`) as `kredit`,c.`jenis_sal`,d.`name` as namrek,c.`jenis_rek` "
                        Squery = Squery & "from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        Squery = Squery & " and year(a.`trdate`)=@tahun and mid(b.`norek`,5,3)=@proyek and left(b.`norek`,2)=c.`code` group by `norek` order by `norek` "
                    End If
                    If RBtn2.Checked = True Then
                        Squery = "select CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`debet`) as `debet`,sum(b.`kredit`) as `kredit`,c.`jenis_sal`,d.`name` as namrek,c.`jenis_rek` "
                        Squery = Squery & "from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek_sub2` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        Squery = Squery & " and year(a.`trdate`)=@tahun and mid(b.`norek`,5,3)=@proyek and left(b.`norek`,2)=c.`code` group by `norek` order by `norek` "
                    End If
                Case 6  ' bulanan
                    tamp = "Januari  Febuari  Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember "
                    SQLprint = "NERACA LAJUR BULANAN"
                    periode = "Bulan : " & Microsoft.VisualBasic.Mid(tamp, (periodebln - 1) * 9 + 1, 9) & " " & Microsoft.VisualBasic.Left(CboPeriod.Text, 4)

                    If RBtn1.Checked = True Then
                        Squery = "select Left(b.`norek`,4) as `norek`,sum(b.`debet`) as `debet`,sum(b.`kredit`) as `kredit`,c.`jenis_sal`,d.`name` as namrek,c.`jenis_rek` "
                        Squery = Squery & "from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        Squery = Squery & " and year(a.`trdate`)=@tahun AND month(a.`trdate`) BETWEEN '1' AND '" & CStr(periodebln) & "' and mid(b.`norek`,5,3)=@proyek and left(b.`norek`,2)=c.`code` group by `norek` order by `norek` "
                    End If
                    If RBtn2.Checked = True Then
                        Squery = "select CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`debet`) as `debet`,sum(b.`kredit`) as `kredit`,c.`jenis_sal`,d.`name` as namrek,c.`jenis_rek` "
                        Squery = Squery & "from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek_sub2` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        Squery = Squery & " and year(a.`trdate`)=@tahun AND month(a.`trdate`) BETWEEN '1' AND '" & CStr(periodebln) & "' and mid(b.`norek`,5,3)=@proyek and left(b.`norek`,2)=c.`code` group by `norek` order by `norek` "
                    End If
            End Select

        End If
        'Saldo Transaksi jurnal Kas BK BM + JVTB

        Dim DsNrcL As New DSGL
        ' The Try has no Catch. If a query fails, the exception leaves the click handler, the
        ' Finally block still closes the reader and the connection, and no report is shown.
        Try
        CnTra1.Open()
        cmdTra1 = New MySqlCommand(Squery, CnTra1)
        ' @tahun is the first four characters of the period, for both yearly and monthly periods.
        ' @proyek is always bound, even when the query text has no @proyek placeholder and kdproy
        ' is empty.
        cmdTra1.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(CboPeriod.Text, 4))
        cmdTra1.Parameters.AddWithValue("@proyek", kdproy)
        ' CommandTimeout is in seconds, so each query may run for up to 10000 seconds before the
        ' provider stops waiting.
        cmdTra1.CommandTimeout = 10000
        rdrTra1 = cmdTra1.ExecuteReader
        FSaldoO = 0
        fsaldoc = 0

        Do While rdrTra1.Read
            TestNeraca = False
            ' Null columns become empty strings or 0 before use, so a row with a null code is
            ' merged under the empty code.
            FKode = IIf(IsDBNull(rdrTra1("norek")), "", rdrTra1("norek"))
            FNama = IIf(IsDBNull(rdrTra1("namrek")), "", rdrTra1("namrek"))
            FjnsSld = IIf(IsDBNull(rdrTra1("jenis_sal")), "", rdrTra1("jenis_sal"))
            Debet = IIf(IsDBNull(rdrTra1("debet")), 0, rdrTra1("debet"))
            Kredit = IIf(IsDBNull(rdrTra1("kredit")), 0, rdrTra1("kredit"))
            Fksetup = IIf(IsDBNull(rdrTra1("jenis_rek")), "", rdrTra1("jenis_rek"))

            Dim ListDtr() As DataRow
            ' Looks up an existing row with the same code. The dataset starts empty for each
            ' click, so in this first pass a match can only come from an earlier row of the same
            ' result, and repeated codes add up in one row. Exit For below means only the first
            ' match is updated.
            ListDtr = DsNrcL.Tables("DtNeracaLajur").Select("norek='" & FKode.Trim & "'", "norek")
            Dim rowtmbh, row As DataRow

            For Each row In ListDtr
                ' jenis_rek decides the columns. "N" adds to columns 4 and 5 only, while "R" adds
                ' to 4 and 5 and also to 6 and 7. For example, an "R" code with debet 500 and
                ' kredit 200 adds 500 to columns 4 and 6 and 200 to columns 5 and 7. Any other
                ' value adds nothing, but the row still counts as found.
                If Fksetup = "N" Then
                    row.Item(4) += Debet
                    row.Item(5) += Kredit
                End If
                If Fksetup = "R" Then
                    row.Item(4) += Debet
                    row.Item(5) += Kredit
                    row.Item(6) += Debet
                    row.Item(7) += Kredit
                End If
                TestNeraca = True
                Exit For
            Next

            ' A code not yet in the table gets a new row with its code and name, and amounts
            ' follow the same N/R rule. A code with any other jenis_rek still gets a row with no
            ' amounts, so it still appears in the report.
            If TestNeraca = False Then
                rowtmbh = DsNrcL.Tables("DtNeracaLajur").NewRow
                rowtmbh(0) = FKode
                rowtmbh(1) = FNama
                If Fksetup = "N" Then
                    rowtmbh(4) += Debet
                    rowtmbh(5) += Kredit
                End If
                If Fksetup = "R" Then
                    rowtmbh(4) += Debet
                    rowtmbh(5) += Kredit
                    rowtmbh(6) += Debet
                    rowtmbh(7) += Kredit
                End If
                DsNrcL.Tables("DtNeracaLajur").Rows.Add(rowtmbh)
            End If

        Loop
        rdrTra1.Close()

        ' saldo kas bank Penerimaan
        If kdproy = "" Then
            ' The second pass reads cash/bank detail lines from trdjbfa joined to trhjbfa, summed
            ' per code and journal type. One code can therefore come back twice, once for each
            ' jenis_jurnal.
            Select Case CboPeriod.Text.Length
                Case 4  'Tahunan
                    If RBtn1.Checked = True Then
                        strSQL1 = "select Left(b.`norek`,4) as `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`jenis_sal`,d.`name` as namrek,c.`jenis_rek` "
                        strSQL1 = strSQL1 & "from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        strSQL1 = strSQL1 & " and year(a.`trdate`)=@tahun and left(b.`norek`,2)=c.`code`  group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal`"
                    End If
                    If RBtn2.Checked = True Then
                        strSQL1 = "select CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`jenis_sal`,d.`name` as namrek,c.`jenis_rek` "
                        strSQL1 = strSQL1 & "from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek_sub2` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and  b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        strSQL1 = strSQL1 & " and year(a.`trdate`)=@tahun and left(b.`norek`,2)=c.`code`  group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal`"
                    End If
                Case 6  ' Bulanan
                    If RBtn1.Checked = True Then
                        strSQL1 = "select Left(b.`norek`,4) as `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`jenis_sal`,d.`name` as namrek,c.`jenis_rek` "
                        strSQL1 = strSQL1 & "from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        strSQL1 = strSQL1 & " and year(a.`trdate`)=@tahun AND month(a.`trdate`) BETWEEN '1' AND '" & CStr(periodebln) & "' and left(b.`norek`,2)=c.`code` group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal` "
                    End If
                    If RBtn2.Checked = True Then
                        strSQL1 = "select CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`jenis_sal`,d.`name` as namrek,c.`jenis_rek` "
                        strSQL1 = strSQL1 & "from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek_sub2` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        strSQL1 = strSQL1 & " and year(a.`trdate`)=@tahun AND month(a.`trdate`) BETWEEN '1' AND '" & CStr(periodebln) & "' and left(b.`norek`,2)=c.`code` group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal` "
                    End If
            End Select

        Else
            Select Case CboPeriod.Text.Length
                Case 4
                    If RBtn1.Checked = True Then
                        strSQL1 = "select Left(b.`norek`,4) as `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`jenis_sal`,d.`name` as namrek,c.`jenis_rek` "
                        strSQL1 = strSQL1 & "from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        strSQL1 = strSQL1 & " and year(a.`trdate`)=@tahun and mid(b.`norek`,5,3)=@proyek and left(b.`norek`,2)=c.`code` group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal` "
                    End If
                    If RBtn2.Checked = True Then
                        strSQL1 = "select CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`jenis_sal`,d.`name` as namrek,c.`jenis_rek` "
                        strSQL1 = strSQL1 & "from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek_sub2` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        strSQL1 = strSQL1 & " and year(a.`trdate`)=@tahun and mid(b.`norek`,5,3)=@proyek and left(b.`norek`,2)=c.`code` group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal` "
                    End If
                Case 6
                    If RBtn1.Checked = True Then
                        strSQL1 = "select Left(b.`norek`,4) as `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`jenis_sal`,d.`name` as namrek,c.`jenis_rek` "
                        strSQL1 = strSQL1 & "from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        strSQL1 = strSQL1 & " and year(a.`trdate`)=@tahun AND month(a.`trdate`) BETWEEN '1' AND '" & CStr(periodebln) & "' and mid(b.`norek`,5,3)=@proyek and left(b.`norek`,2)=c.`code` group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal` "
                    End If
                    If RBtn2.Checked = True Then
                        strSQL1 = "select CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`jenis_sal`,d.`name` as namrek,c.`jenis_rek` "
                        strSQL1 = strSQL1 & "from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek_sub2` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        strSQL1 = strSQL1 & " and year(a.`trdate`)=@tahun AND month(a.`trdate`) BETWEEN '1' AND '" & CStr(periodebln) & "' and mid(b.`norek`,5,3)=@proyek and left(b.`norek`,2)=c.`code` group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal` "
                    End If
            End Select
        End If


        ' A new command replaces the previous one on the same connection. The previous reader had
        ' to be closed first, because a MySqlConnection allows only one open reader at a time.
        cmdTra1 = New MySqlCommand(strSQL1, CnTra1)
        cmdTra1.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(CboPeriod.Text, 4))
        cmdTra1.Parameters.AddWithValue("@proyek", kdproy)
        cmdTra1.CommandTimeout = 10000
        rdrTra1 = cmdTra1.ExecuteReader

        Do While rdrTra1.Read
            TestNeraca = False
            FKode = IIf(IsDBNull(rdrTra1("norek")), "", rdrTra1("norek"))
            FNama = IIf(IsDBNull(rdrTra1("namrek")), "", rdrTra1("namrek"))
            FjnsSld = IIf(IsDBNull(rdrTra1("jenis_sal")), "", rdrTra1("jenis_sal"))
            Xrtyp = IIf(IsDBNull(rdrTra1("jenis_jurnal")), "", rdrTra1("jenis_jurnal"))
            Jumlah = IIf(IsDBNull(rdrTra1("nilai")), 0, rdrTra1("nilai"))
            Fksetup = IIf(IsDBNull(rdrTra1("jenis_rek")), "", rdrTra1("jenis_rek"))

            Dim ListDtr() As DataRow
            ' Codes created by the first pass are found here, so a general-journal account that
            ' also has cash/bank lines ends up as one row carrying both sets of amounts.
            ListDtr = DsNrcL.Tables("DtNeracaLajur").Select("norek='" & FKode.Trim & "'", "norek")
            Dim rowtmbh, row As DataRow


            For Each row In ListDtr
                If Fksetup = "N" Then
                    ' For detail lines, jenis_jurnal "1" goes to credit (column 5, plus 7 for R)
                    ' and "2" goes to debit (column 4, plus 6 for R); other journal types add
                    ' nothing. The header pass below posts the same types to the opposite side, so
                    ' each cash/bank journal puts its detail accounts on one side and its header
                    ' account on the other.
                    Select Case Xrtyp
                        Case "1"
                            row.Item(5) += Jumlah
                        Case "2"
                            row.Item(4) += Jumlah
                    End Select
                End If
                If Fksetup = "R" Then
                    Select Case Xrtyp
                        Case "1"
                            row.Item(5) += Jumlah
                            row.Item(7) += Jumlah
                        Case "2"
                            row.Item(4) += Jumlah
                            row.Item(6) += Jumlah
                    End Select
                End If
                TestNeraca = True
                Exit For
            Next

            ' Unlike the first pass, a new row here takes the amount by assignment rather than by
            ' adding; the row is new, so it ends up holding that single amount.
            If TestNeraca = False Then
                rowtmbh = DsNrcL.Tables("DtNeracaLajur").NewRow
                rowtmbh(0) = FKode
                rowtmbh(1) = FNama
                If Fksetup = "N" Then
                    Select Case Xrtyp
                        Case "1"
                            rowtmbh(5) = Jumlah
                        Case "2"
                            rowtmbh(4) = Jumlah
                    End Select
                End If
                If Fksetup = "R" Then
                    Select Case Xrtyp
                        Case "1"
                            rowtmbh(5) = Jumlah
                            rowtmbh(7) = Jumlah
                        Case "2"
                            rowtmbh(4) = Jumlah
                            rowtmbh(6) = Jumlah
                    End Select
                End If


                DsNrcL.Tables("DtNeracaLajur").Rows.Add(rowtmbh)
            End If

        Loop
        rdrTra1.Close()


        'JVTA SAFA
        If kdproy = "" Then
            ' The third pass reads trhjbfa on its own, summing the header total per header norek
            ' and journal type. When a branch is chosen, the filter applies to characters 5–7 of
            ' the header's norek.
            Select Case CboPeriod.Text.Length
                Case 4
                    If RBtn1.Checked = True Then
                        strSQL1 = "select Left(a.`norek`,4) as `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`jenis_sal`,c.`name` as namrek,b.`jenis_rek` "
                        strSQL1 = strSQL1 & "from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                        strSQL1 = strSQL1 & " and year(a.`trdate`)=@tahun and left(a.`norek`,2)=b.`code`  group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal`"
                    End If
                    If RBtn2.Checked = True Then
                        strSQL1 = "select CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`jenis_sal`,c.`name` as namrek,b.`jenis_rek` "
                        strSQL1 = strSQL1 & "from `trhjbfa` a,`master_tabel_rek` b,`master_rek_sub2` c where a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                        strSQL1 = strSQL1 & " and year(a.`trdate`)=@tahun and left(a.`norek`,2)=b.`code`  group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal`"
                    End If
                Case 6
                    If RBtn1.Checked = True Then
                        strSQL1 = "select Left(a.`norek`,4) as `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`jenis_sal`,c.`name` as namrek,b.`jenis_rek` "
                        strSQL1 = strSQL1 & "from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                        strSQL1 = strSQL1 & " and year(a.`trdate`)=@tahun AND month(a.`trdate`) BETWEEN '1' AND '" & CStr(periodebln) & "' and left(a.`norek`,2)=b.`code`  group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal`"
                    End If
                    If RBtn2.Checked = True Then
                        strSQL1 = "select CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`jenis_sal`,c.`name` as namrek,b.`jenis_rek` "
                        strSQL1 = strSQL1 & "from `trhjbfa` a,`master_tabel_rek` b,`master_rek_sub2` c where a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                        strSQL1 = strSQL1 & " and year(a.`trdate`)=@tahun AND month(a.`trdate`) BETWEEN '1' AND '" & CStr(periodebln) & "' and left(a.`norek`,2)=b.`code`  group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal`"
                    End If
            End Select
        Else
            Select Case CboPeriod.Text.Length
                Case 4
                    If RBtn1.Checked = True Then
                        strSQL1 = "select Left(a.`norek`,4) as `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`jenis_sal`,c.`name` as namrek,b.`jenis_rek` "
                        strSQL1 = strSQL1 & "from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                        strSQL1 = strSQL1 & " and year(a.`trdate`)=@tahun and mid(a.`norek`,5,3)=@proyek and left(a.`norek`,2)=b.`code`  group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal`"
                    End If
                    If RBtn2.Checked = True Then
                        strSQL1 = "select CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`jenis_sal`,c.`name` as namrek,b.`jenis_rek` "
                        strSQL1 = strSQL1 & "from `trhjbfa` a,`master_tabel_rek` b,`master_rek_sub2` c where a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                        strSQL1 = strSQL1 & " and year(a.`trdate`)=@tahun and mid(a.`norek`,5,3)=@proyek and left(a.`norek`,2)=b.`code`  group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal`"
                    End If
                Case 6
                    If RBtn1.Checked = True Then
                        strSQL1 = "select Left(a.`norek`,4) as `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`jenis_sal`,c.`name` as namrek,b.`jenis_rek` "
                        strSQL1 = strSQL1 & "from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                        strSQL1 = strSQL1 & " and year(a.`trdate`)=@tahun AND month(a.`trdate`) BETWEEN '1' AND '" & CStr(periodebln) & "' and mid(a.`norek`,5,3)=@proyek and left(a.`norek`,2)=b.`code`  group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal`"
                    End If
                    If RBtn2.Checked = True Then
                        strSQL1 = "select CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`jenis_sal`,c.`name` as namrek,b.`jenis_rek` "
                        strSQL1 = strSQL1 & "from `trhjbfa` a,`master_tabel_rek` b,`master_rek_sub2` c where a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                        strSQL1 = strSQL1 & " and year(a.`trdate`)=@tahun AND month(a.`trdate`) BETWEEN '1' AND '" & CStr(periodebln) & "' and mid(a.`norek`,5,3)=@proyek and left(a.`norek`,2)=b.`code`  group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal`"
                    End If
            End Select
        End If

        cmdTra1 = New MySqlCommand(strSQL1, CnTra1)
        cmdTra1.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(CboPeriod.Text, 4))
        cmdTra1.Parameters.AddWithValue("@proyek", kdproy)
        cmdTra1.CommandTimeout = 10000
        rdrTra1 = cmdTra1.ExecuteReader

        Do While rdrTra1.Read
            TestNeraca = False
            FKode = IIf(IsDBNull(rdrTra1("norek")), "", rdrTra1("norek"))
            FNama = IIf(IsDBNull(rdrTra1("namrek")), "", rdrTra1("namrek"))
            FjnsSld = IIf(IsDBNull(rdrTra1("jenis_sal")), "", rdrTra1("jenis_sal"))
            Xrtyp = IIf(IsDBNull(rdrTra1("jenis_jurnal")), "", rdrTra1("jenis_jurnal"))
            Jumlah = IIf(IsDBNull(rdrTra1("nilai")), 0, rdrTra1("nilai"))
            Fksetup = IIf(IsDBNull(rdrTra1("jenis_rek")), "", rdrTra1("jenis_rek"))

            Dim ListDtr() As DataRow
            ListDtr = DsNrcL.Tables("DtNeracaLajur").Select("norek='" & FKode.Trim & "'", "norek")
            Dim rowtmbh, row As DataRow


            For Each row In ListDtr
                If Fksetup = "N" Then
                    ' This mirrors the detail pass: type "1" goes to debit (column 4, plus 6 for
                    ' R) and type "2" to credit (column 5, plus 7 for R). For example, a type "1"
                    ' journal of 1,000 whose detail lines total 1,000 adds 1,000 to the detail
                    ' accounts' credit and 1,000 to the header account's debit.
                    Select Case Xrtyp
                        Case "1"
                            row.Item(4) += Jumlah
                        Case "2"
                            row.Item(5) += Jumlah
                    End Select
                End If
                If Fksetup = "R" Then
                    Select Case Xrtyp
                        Case "1"
                            row.Item(4) += Jumlah
                            row.Item(6) += Jumlah
                        Case "2"
                            row.Item(5) += Jumlah
                            row.Item(7) += Jumlah
                    End Select
                End If
                TestNeraca = True
                Exit For
            Next

            If TestNeraca = False Then
                rowtmbh = DsNrcL.Tables("DtNeracaLajur").NewRow
                rowtmbh(0) = FKode
                rowtmbh(1) = FNama
                If Fksetup = "N" Then
                    Select Case Xrtyp
                        Case "1"
                            rowtmbh(4) = Jumlah
                        Case "2"
                            rowtmbh(5) = Jumlah
                    End Select
                End If
                If Fksetup = "R" Then
                    Select Case Xrtyp
                        Case "1"
                            rowtmbh(4) = Jumlah
                            rowtmbh(6) = Jumlah
                        Case "2"
                            rowtmbh(5) = Jumlah
                            rowtmbh(7) = Jumlah
                    End Select
                End If
                DsNrcL.Tables("DtNeracaLajur").Rows.Add(rowtmbh)
            End If

        Loop
        rdrTra1.Close()

        ' SAFA
        ' Keterangan Query dengan Proyek /Cabang
        ' Sub Rekening adalah Left(b.`norek`,4)+mid(b.`norek`,5,3)+RIGHT(b.`norek`,6)

        If kdproy = "" Then
            ' The fourth pass reads trhsafa and filters on the year and month of its period column
            ' rather than a transaction date. It uses the same cumulative month range and the same
            ' branch filter.
            Select Case CboPeriod.Text.Length
                Case 4
                    If RBtn1.Checked = True Then
                        strSQL1 = "select Left(a.`norek`,4) as `norek`,sum(a.`debet`) as debet ,sum(a.`kredit`) as `kredit`,b.`jenis_sal`,c.`name` as namrek,b.`jenis_rek` "
                        strSQL1 = strSQL1 & "from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                        strSQL1 = strSQL1 & " and year(a.`period`)=@tahun and left(a.`norek`,2)=b.`code`  group by `norek` order by `norek`"
                    End If
                    If RBtn2.Checked = True Then
                        strSQL1 = "select CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`debet`) as debet ,sum(a.`kredit`) as `kredit`,b.`jenis_sal`,c.`name` as namrek ,b.`jenis_rek` "
                        strSQL1 = strSQL1 & "from `trhsafa` a,`master_tabel_rek` b,`master_rek_sub2` c where  a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                        strSQL1 = strSQL1 & " and year(a.`period`)=@tahun and left(a.`norek`,2)=b.`code`  group by `norek` order by `norek`"
                    End If
                Case 6
                    If RBtn1.Checked = True Then
                        strSQL1 = "select Left(a.`norek`,4) as `norek`,sum(a.`debet`) as debet ,sum(a.`kredit`) as `kredit`,b.`jenis_sal`,c.`name` as namrek,b.`jenis_rek` "
                        strSQL1 = strSQL1 & "from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                        strSQL1 = strSQL1 & " and year(a.`period`)=@tahun AND month(a.`period`) BETWEEN '1' AND '" & CStr(periodebln) & "' and left(a.`norek`,2)=b.`code`  group by `norek` order by `norek`"
                    End If
                    If RBtn2.Checked = True Then
                        strSQL1 = "select CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`debet`) as debet ,sum(a.`kredit`) as `kredit`,b.`jenis_sal`,c.`name` as namrek,b.`jenis_rek` "
                        strSQL1 = strSQL1 & "from `trhsafa` a,`master_tabel_rek` b,`master_rek_sub2` c where a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                        strSQL1 = strSQL1 & " and year(a.`period`)=@tahun AND month(a.`period`) BETWEEN '1' AND '" & CStr(periodebln) & "' and left(a.`norek`,2)=b.`code`  group by `norek` order by `norek`"
                    End If
            End Select
        Else
            Select Case CboPeriod.Text.Length
                Case 4
                    If RBtn1.Checked = True Then
                        strSQL1 = "select Left(a.`norek`,4) as `norek`,sum(a.`debet`) as debet ,sum(a.`kredit`) as `kredit`,b.`jenis_sal`,c.`name` as namrek,b.`jenis_rek` "
                        strSQL1 = strSQL1 & "from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                        strSQL1 = strSQL1 & " and year(a.`period`)=@tahun and mid(a.`norek`,5,3)=@proyek and left(a.`norek`,2)=b.`code`  group by `norek` order by `norek`"
                    End If
                    If RBtn2.Checked = True Then
                        strSQL1 = "select CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`debet`) as debet ,sum(a.`kredit`) as `kredit`,b.`jenis_sal`,c.`name` as namrek,b.`jenis_rek` "
                        strSQL1 = strSQL1 & "from `trhsafa` a,`master_tabel_rek` b,`master_rek_sub2` c where  a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                        strSQL1 = strSQL1 & " and year(a.`period`)=@tahun and mid(a.`norek`,5,3)=@proyek and left(a.`norek`,2)=b.`code`  group by `norek` order by `norek`"
                    End If
                Case 6

                    If RBtn1.Checked = True Then
                        strSQL1 = "select Left(a.`norek`,4) as `norek`,sum(a.`debet`) as debet ,sum(a.`kredit`) as `kredit`,b.`jenis_sal`,c.`name` as namrek,b.`jenis_rek` "
                        strSQL1 = strSQL1 & "from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                        strSQL1 = strSQL1 & " and year(a.`period`)=@tahun AND month(a.`period`) BETWEEN '1' AND '" & CStr(periodebln) & "' and mid(a.`norek`,5,3)=@proyek and left(a.`norek`,2)=b.`code`  group by `norek` order by `norek`"
                    End If
                    If RBtn2.Checked = True Then
                        strSQL1 = "select CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`debet`) as debet ,sum(a.`kredit`) as `kredit`,b.`jenis_sal`,c.`name` as namrek,b.`jenis_rek` "
                        strSQL1 = strSQL1 & "from `trhsafa` a,`master_tabel_rek` b,`master_rek_sub2` c where  a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                        strSQL1 = strSQL1 & " and year(a.`period`)=@tahun AND month(a.`period`) BETWEEN '1' AND '" & CStr(periodebln) & "' and mid(a.`norek`,5,3)=@proyek and left(a.`norek`,2)=b.`code`  group by `norek` order by `norek`"
                    End If
            End Select
        End If


        cmdTra1 = New MySqlCommand(strSQL1, CnTra1)
        cmdTra1.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(CboPeriod.Text, 4))
        cmdTra1.Parameters.AddWithValue("@proyek", kdproy)
        cmdTra1.CommandTimeout = 10000
        rdrTra1 = cmdTra1.ExecuteReader

        Do While rdrTra1.Read
            TestNeraca = False
            FKode = IIf(IsDBNull(rdrTra1("norek")), "", rdrTra1("norek"))
            FNama = IIf(IsDBNull(rdrTra1("namrek")), "", rdrTra1("namrek"))
            FjnsSld = IIf(IsDBNull(rdrTra1("jenis_sal")), "", rdrTra1("jenis_sal"))
            FSaldoNrc = IIf(IsDBNull(rdrTra1("debet")), 0, rdrTra1("debet"))
            FRugiTnl = IIf(IsDBNull(rdrTra1("kredit")), 0, rdrTra1("kredit"))
            Fksetup = IIf(IsDBNull(rdrTra1("jenis_rek")), "", rdrTra1("jenis_rek"))

            Dim ListDtr() As DataRow
            ListDtr = DsNrcL.Tables("DtNeracaLajur").Select("norek='" & FKode.Trim & "'", "norek")
            Dim rowtmbh, row As DataRow

            ' These amounts go to columns 2 and 3 whatever jenis_rek is. They sit beside whatever
            ' columns 4–7 the earlier passes built for the same code.
            For Each row In ListDtr
                row(2) += FSaldoNrc
                row(3) += FRugiTnl
                TestNeraca = True
                Exit For
            Next

            '                                         tampil
            '0 norek,1 namrek,2 Ldebet,3 Lkredit,4 Jdebet,5 Jkredit,6 Kdebet,7 Kkredit,

            If TestNeraca = False Then
                ' A code that appears only in trhsafa gets a row with only columns 2 and 3 filled.
                rowtmbh = DsNrcL.Tables("DtNeracaLajur").NewRow

                rowtmbh(0) = FKode
                rowtmbh(1) = FNama
                rowtmbh(2) += FSaldoNrc
                rowtmbh(3) += FRugiTnl
                DsNrcL.Tables("DtNeracaLajur").Rows.Add(rowtmbh)
            End If


        Loop
        rdrTra1.Close()


        Finally
            ' Closes a reader that is still open because a query or read threw partway through;
            ' the connection is closed in every case.
            If rdrTra1 IsNot Nothing AndAlso Not rdrTra1.IsClosed Then rdrTra1.Close()
            CnTra1.Close()
        End Try

        ' A new report object is created on each click and bound to the freshly built dataset, so
        ' nothing carries over from a previous preview.
        Dim RptV1 As New RptGLNeracaLajurPrint
        ' The stamp reads Printed by: USER\yyyyMMdd\HHmmss. Each part is prefixed with "00" and
        ' cut to its last two characters: month 3 gives Right("003", 2) = "03" and hour 14 gives
        ' Right("0014", 2) = "14".
        Dim strPrt As String = "Printed by: " & NorneMexMod.strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

        RptV1.SetDataSource(DsNrcL)
        RptV1.SetParameterValue("strprinted", strPrt)
        ' strjdl carries the yearly or monthly title, strjdl1 the year or month-and-year line, and
        ' strjdl2 the branch line. strjdl2 is empty when no branch code was found.
        RptV1.SetParameterValue("strjdl", SQLprint)
        RptV1.SetParameterValue("strjdl1", periode)
        RptV1.SetParameterValue("strjdl2", Proyek)
        ' strjns tells the report which code layout was built: "1" for the four-character account
        ' codes and "2" for the dashed sub-account codes.
        If RBtn1.Checked = True Then
            RptV1.SetParameterValue("strjns", "1")
        End If
        If RBtn2.Checked = True Then
            RptV1.SetParameterValue("strjns", "2")
        End If
        CRptV.Visible = True
        ' Disposes the report from an earlier preview before replacing it, so repeated previews do
        ' not keep old report documents alive. RptV1 is always a new object here, so the first
        ' condition holds whenever an earlier source exists.
        If CRptV.ReportSource IsNot RptV1 AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = RptV1
        ' The viewer offers printing and exporting only when NorneMexMod.intPrint is 1; any other
        ' value hides both buttons.
        If NorneMexMod.intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If

    End Sub

End Class
