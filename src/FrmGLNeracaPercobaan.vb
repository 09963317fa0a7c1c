Imports MySql.Data.MySqlClient

Public Class FrmGLNeracaPercobaan
    ''' <summary>
    ''' Supplies the MySQL connections through F_con, once in Load and once per Preview click.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' Used only by Load. BtnPreview builds its SQL in the local myStr instead.
    ''' </summary>
    Dim mySQL As String
    ''' <summary>
    ''' Used only by Load. BtnPreview declares a local myCommand that hides this field.
    ''' </summary>
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Filled once in Load. Column 0 is the display name and column 1 the code, and
    ''' BtnPreview_Click relies on that order.
    ''' </summary>
    Dim DtProyek As New DataTable
    ''' <summary>
    ''' Activated fires each time the form becomes the active MDI child, so every return to the form
    ''' puts the caret back in the period combo.
    ''' </summary>
    Private Sub FrmGLNeracaPercobaan_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        CboPeriod.Focus()
    End Sub

    Private Sub FrmGLNeracaPercobaan_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus

        ' The cast requires the form to be opened as an MDI child of FrmMain. With no MdiParent,
        ' mymdi is Nothing and reading mymdi.Width throws.
        Dim mymdi As FrmMain = Me.MdiParent
        'Validasi Group User Modul
        Dim NorneMexUser1 As New NorneMexUser
        ' The rights check and sizing run on every focus as well as on Load.
        NorneMexUser1.F_frmrights(NorneMexMod.strgrp, "lapgl21")

        ' Width is capped at 900 and otherwise follows the MDI parent. Height is always 539.
        If mymdi.Width >= 900 Then
            Me.Size = New Size(900, 539)
        Else
            Me.Size = New Size(mymdi.Width, 539)
        End If
    End Sub

    ''' <summary>
    ''' Runs once per form instance. It adds the two DtProyek columns, fills the project list and
    ''' the period list over one connection, then binds CboBra.
    ''' </summary>
    Private Sub FrmGLNeracaPercobaan_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim mymdi As FrmMain = Me.MdiParent
        'Validasi Group User Modul
        Dim NorneMexUser1 As New NorneMexUser
        ' Same group check and sizing as GotFocus, so the form already has its size before it is
        ' first shown.
        NorneMexUser1.F_frmrights(NorneMexMod.strgrp, "lapgl21")

        If mymdi.Width >= 900 Then
            Me.Size = New Size(900, 539)
        Else
            Me.Size = New Size(mymdi.Width, 539)
        End If

        'proyek/cab
        Dim sColDesc As New DataColumn
        Dim sColCode As New DataColumn

        sColDesc.ColumnName = "Proyek/Cab"
        sColCode.ColumnName = "Kode"

        DtProyek.Columns.Add(sColDesc)
        DtProyek.Columns.Add(sColCode)

        ' This empty connection is replaced at once by the one F_con returns, using the server,
        ' user, password and GL database held in NorneMexMod.
        Dim Cn As New MySqlConnection

        Cn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbGL)
        Try
            ' Opening inside the Try means a connection failure reaches the Catch below as a
            ' message, and both combos stay empty.
            Cn.Open()

            ' Ordering by name makes CboBra list projects alphabetically. When two projects share
            ' a name, the first one in this order is the one BtnPreview matches.
            mySQL = "select `name`, `code` from `master_proyek` order by `name`"

            myCommand = New MySqlCommand(mySQL, Cn)
            Dim myReader As MySqlDataReader
            myReader = myCommand.ExecuteReader()

            ' Each master_proyek row becomes one DtProyek row, in the order the query returns
            ' them.
            While myReader.Read

                Dim myRow As DataRow

                myRow = DtProyek.NewRow

                ' Nulls become empty strings so the combo and the name lookup in BtnPreview_Click
                ' never see DBNull.
                myRow(0) = IIf(IsDBNull(myReader("name")) = True, "", myReader("name"))
                myRow(1) = IIf(IsDBNull(myReader("code")) = True, "", myReader("code"))

                DtProyek.Rows.Add(myRow)
            End While
            ' The reader is closed before the next ExecuteReader because a MySqlConnection allows
            ' only one open data reader at a time.
            myReader.Close()

            ' Only periods whose status is C or O are offered. Ordering by year then month is what
            ' the year-header logic below depends on.
            mySQL = "select `year`, `month` from `master_periode` where `status` IN ('C','O') order by `year`, `month`"

            myCommand = New MySqlCommand(mySQL, Cn)
            Dim myReadera As MySqlDataReader
            myReadera = myCommand.ExecuteReader()

            ' intYearDB and intMonthDB hold the current row, and intYearDBBefore holds the last
            ' year that got its bare entry.
            Dim intYearDB As Integer
            Dim intMonthDB As Integer
            Dim intYearDBBefore As Integer


            intYearDBBefore = 0

            While myReadera.Read

                ' A null year becomes 0 and a null month becomes 0. A row with both null yields
                ' "0" and then "000", and a valid year with a null month yields yyyy00. BtnPreview
                ' refuses both, the first by length and the second as month 00.
                intYearDB = IIf(IsDBNull(myReadera("year")) = True, 0, myReadera("year"))
                intMonthDB = IIf(IsDBNull(myReadera("month")) = True, 0, myReadera("month"))

                ' Rows arrive ordered by year then month, so each year gets one bare year entry
                ' just before its first month. A month entry is the year plus the month padded to
                ' two digits, e.g. month 3 gives yyyy03. Starting intYearDBBefore at 0 makes the
                ' first year always add its entry.
                If intYearDB <> intYearDBBefore Then
                    intYearDBBefore = intYearDB

                    ' The year goes in as an Integer, so its text is four digits for a four-digit
                    ' year. BtnPreview reads that length as a yearly report.
                    CboPeriod.Items.Add(intYearDB)
                End If

                ' Right keeps the last two characters. Month 11 gives "011", which is cut to "11",
                ' so every normal month entry is six characters long.
                CboPeriod.Items.Add(intYearDB & Microsoft.VisualBasic.Right("0" & intMonthDB, 2))

            End While
            ' Closing the second reader here lets Cn.Close run on a connection with no open
            ' reader.
            myReadera.Close()

        Catch ex As Exception
            ' On an error the period combo keeps whatever entries were added before the failure.
            ' The project table may also be partly filled.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' This sits after the Try block, so it runs both after success and after a caught error.
        Cn.Close()

        'End proyek/cabang 

        CboBra.DataSource = DtProyek

        ' Widths are set after DataSource is assigned, because the band columns exist only once it
        ' is bound.
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        ' Column 0 is the project name and column 1 the code, following the order in which Load
        ' added them to DtProyek.
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40

    End Sub

    ''' <summary>
    ''' Toggles the filter group box between a collapsed height of 30 and an expanded height of 122.
    ''' Any height other than 30 counts as expanded, so a click on such a box collapses it.
    ''' </summary>
    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' The group box starts at y = 4, so the viewer's top padding must clear its bottom: 4 +
        ' 122 = 126 needs 130 when expanded, and 4 + 30 = 34 needs 44 when collapsed.
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 122
            ' "-" is shown while expanded and "+" while collapsed, which hints at what the next
            ' click will do.
            Lblmin.Text = "-"
            CRptV.DockPadding.Top = 130
        Else
            Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44

        End If
    End Sub

    Private Sub RBtn1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn1.Click
        ' Choosing a layout sends the caret back to the period combo. RBtn2 does the same below.
        CboPeriod.Focus()
    End Sub

    Private Sub RBtn2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn2.Click
        CboPeriod.Focus()
    End Sub

    ''' <summary>
    ''' Enter moves focus on.
    ''' </summary>
    Private Sub CboPeriod_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboPeriod.KeyUp
        If e.KeyCode = Keys.Enter Then CboBra.Focus()
    End Sub

    ''' <summary>
    ''' Any key release moves focus to Preview.
    ''' </summary>
    Private Sub CboBra_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        BtnPreview.Focus()
    End Sub

    Private Sub Btnexit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        ' Closing the form ends this MDI child. The report it last showed stays in the viewer
        ' until the form is disposed.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds the trial balance from vouchers, ledger entries, switching-asset headers and opening
    ''' balances, then binds it to the Crystal report. An empty period stops here with a message.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPreview.Click

        Dim Cn As New MySqlConnection
        Dim myReader As MySqlDataReader
        Dim myStr As String = ""
        Dim stproyekcode As String = ""
        ' All three titles start empty. Any title that is never set goes to the report as an empty
        ' string rather than Nothing.
        Dim stTitle As String = ""
        Dim stTitle1 As String = ""
        Dim stTitle2 As String = ""

        If CboPeriod.Text.Trim = "" Then
            ' A blank period stops the click before any connection is made.
            MessageBox.Show("Periode tidak boleh kosong")
            Exit Sub
        End If

        'proyek/cab
        If CboBra.Text.Trim <> "" Then
            ' The project is found by comparing the combo's text with the display names, both
            ' trimmed. Text that matches no name leaves stproyekcode empty, so the report covers
            ' all projects and has no project line in its title.
            For Each row As DataRow In DtProyek.Rows
                If CboBra.Text.Trim = row(0).ToString.Trim Then
                    ' Load stored an empty string for a null code, so this value is never DBNull.
                    stproyekcode = row(1)
                    Exit For
                End If
            Next
            ' When the name matches but its code is empty, no project title is set. The empty code
            ' also picks the unfiltered queries below, which makes it the same as choosing no
            ' project.
            If stproyekcode <> "" Then stTitle2 = "Proyek/Cabang : " & stproyekcode & " - " & CboBra.Text
        End If
        'end proyek/cab

        Cn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbGL)
        ' The last two chars of the period are parsed before the year/month branch, so a 4-char
        ' year such as "2019" also parses (to 19) and the value goes unused. A period that is
        ' neither 4 nor 6 chars long, does not end in two digits or has month 00, is refused.
        Dim myMontCount As Integer
        ' Example: "201913" passes this check with month 13, since only month 00 is refused for
        ' six-character periods.
        If (CboPeriod.Text.Length <> 4 AndAlso CboPeriod.Text.Length <> 6) OrElse Not Integer.TryParse(Microsoft.VisualBasic.Right(CboPeriod.Text, 2), myMontCount) OrElse (CboPeriod.Text.Length = 6 AndAlso myMontCount < 1) Then
            MessageBox.Show("Periode tidak valid")
            Exit Sub
        End If
        ' Both arms build the same four passes. The project arm only adds a filter on characters
        ' 5–7 of the account against @proyek.
        If stproyekcode = "" Then
            ' Length 4 means a year entry and length 6 means a yyyymm entry, matching the two
            ' forms Load puts in CboPeriod.
            Select Case CboPeriod.Text.Length

                Case 4

                    stTitle = "NERACA PERCOBAAN TAHUNAN"
                    stTitle1 = "Tahun : " & CboPeriod.Text

                    ' RBtn1 picks the account layout and RBtn2 the sub-account layout. Each sets
                    ' myStr in its own If, so one of them must be checked, or myStr stays empty
                    ' and the command fails in the Catch below.
                    If RBtn1.Checked Then

                        ' norek holds fixed-position parts: chars 1–2 match the table code, chars
                        ' 3–4 the account code, chars 5–7 the project code and chars 8–13 the
                        ' sub-account. The account layout keys rows on the first four chars.
                        myStr = "select Left(b.`norek`,4) as `norek`,sum(b.`debet`) as `debet`,sum(b.`kredit`) as `kredit`,c.`jenis_sal`,d.`name` as namrek from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        ' @tahun is compared with YEAR(trdate), so a yearly report takes every
                        ' voucher dated in that calendar year.
                        myStr = myStr & " and year(a.`trdate`)=@tahun  and left(b.`norek`,2)=c.`code`  group by `norek` order by `norek`"
                    End If

                    If RBtn2.Checked Then

                        ' The sub-account layout keys rows as first four chars, a dash, then chars
                        ' 8–13, so the project part (5–7) is dropped from the key. Joining on the
                        ' full account still picks the sub-account name.
                        myStr = "select CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`debet`) as `debet`,sum(b.`kredit`) as `kredit`,c.`jenis_sal`,d.`name` as namrek from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek_sub2` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        myStr = myStr & " and year(a.`trdate`)=@tahun and left(b.`norek`,2)=c.`code`  group by `norek` order by `norek`"
                    End If

                ' The six-character yyyymm period builds a monthly title and a cumulative range
                ' from January.
                Case 6

                    Dim myPeriode As String = "Januari  Febuari  Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember "

                    stTitle = "NERACA PERCOBAAN BULANAN"
                    ' Month names sit in 9-char slots, so slot start = (month - 1) * 9 + 1. For
                    ' month 03, start = 19, giving "Maret    ". Only months 01 to 12 land on a
                    ' name.
                    stTitle1 = "Bulan : " & Mid(myPeriode, (myMontCount - 1) * 9 + 1, 9) & " " & "" & Microsoft.VisualBasic.Left(CboPeriod.Text, 4) & ""

                    If RBtn1.Checked Then

                        myStr = "select Left(b.`norek`,4) as `norek`,sum(b.`debet`) as `debet`,sum(b.`kredit`) as `kredit`,c.`jenis_sal`,d.`name` as namrek from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        ' The month filter runs from January through the chosen month, so a
                        ' monthly report is cumulative for the year, not that month alone.
                        ' myMontCount came from Integer.Parse, so only digits are concatenated
                        ' into the SQL.
                        myStr = myStr & " and year(a.`trdate`)=@tahun " & "AND month(a.`trdate`) BETWEEN '1' AND '" & myMontCount & "' and left(b.`norek`,2)=c.`code` group by `norek` order by `norek` "
                    End If

                    If RBtn2.Checked Then

                        myStr = "select CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`debet`) as `debet`,sum(b.`kredit`) as `kredit`,c.`jenis_sal`,d.`name` as namrek from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek_sub2` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        ' Same January-to-month range as the account layout above, applied to the
                        ' sub-account key.
                        myStr = myStr & " and year(a.`trdate`)=@tahun " & "AND month(a.`trdate`) BETWEEN '1' AND '" & myMontCount & "' and left(b.`norek`,2)=c.`code` group by `norek` order by `norek` "
                    End If


                ' The length check above already refuses any length other than 4 or 6, so this
                ' Else never runs. The same holds for every Case Else below.
                Case Else


            End Select

        Else

            ' This arm mirrors the no-project arm above. Each query gains mid(norek,5,3)=@proyek,
            ' so only accounts whose characters 5–7 equal the chosen code are counted.
            Select Case CboPeriod.Text.Length

                Case 4


                    stTitle = "NERACA PERCOBAAN TAHUNAN"
                    stTitle1 = "Tahun : " & CboPeriod.Text

                    If RBtn1.Checked Then

                        myStr = "select Left(b.`norek`,4) as `norek`,sum(b.`debet`) as `debet`,sum(b.`kredit`) as `kredit`,c.`jenis_sal`,d.`name` as namrek from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        ' The project filter matches chars 5–7 of the account to the selected
                        ' project code.
                        myStr = myStr & " and year(a.`trdate`)=@tahun and mid(b.`norek`,5,3)=@proyek and left(b.`norek`,2)=c.`code` group by `norek` order by `norek` "
                    End If

                    If RBtn2.Checked Then

                        myStr = "select CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`debet`) as `debet`,sum(b.`kredit`) as `kredit`,c.`jenis_sal`,d.`name` as namrek from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek_sub2` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        myStr = myStr & " and year(a.`trdate`)=@tahun and mid(b.`norek`,5,3)=@proyek and left(b.`norek`,2)=c.`code` group by `norek` order by `norek` "
                    End If


                Case 6

                    Dim myPeriode As String = "Januari  Febuari  Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember "

                    stTitle = "NERACA PERCOBAAN BULANAN"
                    ' Example of an out-of-range month: month 13 gives start (13 - 1) * 9 + 1 =
                    ' 109. That lies past the 108 characters of the name list, so Mid returns an
                    ' empty name and the title reads "Bulan : " followed by a space and the year.
                    stTitle1 = "Bulan : " & Mid(myPeriode, (myMontCount - 1) * 9 + 1, 9) & " " & "" & Microsoft.VisualBasic.Left(CboPeriod.Text, 4) & ""


                    If RBtn1.Checked Then

                        myStr = "select Left(b.`norek`,4) as `norek`,sum(b.`debet`) as `debet`,sum(b.`kredit`) as `kredit`,c.`jenis_sal`,d.`name` as namrek from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        ' Same cumulative month range, narrowed to the chosen project.
                        myStr = myStr & " and year(a.`trdate`)=@tahun " & "AND month(a.`trdate`) BETWEEN '1' AND '" & myMontCount & "' and mid(b.`norek`,5,3)=@proyek and left(b.`norek`,2)=c.`code` group by `norek` order by `norek` "
                    End If

                    If RBtn2.Checked Then

                        myStr = "select CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`debet`) as `debet`,sum(b.`kredit`) as `kredit`,c.`jenis_sal`,d.`name` as namrek from `trhjvfa` a,`trdjvfa` b,`master_tabel_rek` c,`master_rek_sub2` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                        myStr = myStr & " and year(a.`trdate`)=@tahun " & "AND month(a.`trdate`) BETWEEN '1' AND '" & myMontCount & "' and mid(b.`norek`,5,3)=@proyek and  left(b.`norek`,2)=c.`code` group by `norek` order by `norek` "
                    End If
                Case Else


            End Select

        End If

        ' Every source is merged into one row per report key in dtneracapercobaan: 0 = key, 1 =
        ' name, 2/3 = opening debit/credit, 4/5 = period debit/credit. The four passes below run
        ' in this order over one open connection.
        Dim Dt As New DSGL
        ' A new DSGL is made on every click, so a second preview starts from empty rows and does
        ' not add onto the last one's totals.
        Dim FaNilai As Decimal
        Dim FaNilaiz As Decimal
        Dim strnorek, strnmrek, strjnssal, strjnsjurnal As String
        Dim dblDebet, dblKredit As Decimal
        Dim flgadd As Boolean
        ' This local hides the class field of the same name, so nothing here touches the command
        ' that Load used.
        Dim myCommand As MySqlCommand
        'debet & kredit
        myCommand = New MySqlCommand(myStr, Cn)
        ' The year is always the first four chars of the period. @proyek is added even to queries
        ' that have no project filter.
        myCommand.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(CboPeriod.Text, 4))
        ' An unused parameter does no harm. It lets the same three binding lines serve every query
        ' variant.
        myCommand.Parameters.AddWithValue("@proyek", stproyekcode)
        ' The timeout is in seconds.
        myCommand.CommandTimeout = 10000
        Try
            ' One connection stays open for all four passes, voucher, ledger, switching asset and
            ' opening balance, and it is closed once after them or in the Catch.
            Cn.Open()
            myReader = myCommand.ExecuteReader()
            Dim myDTR As DataRow

            FaNilai = 0
            FaNilaiz = 0

            While myReader.Read

                ' flgadd records whether the key matched an existing report row. It is reset for
                ' each source row.
                flgadd = False
                ' A null account becomes an empty key, so all such rows merge into one report row.
                strnorek = IIf(IsDBNull(myReader("norek")) = True, "", myReader("norek"))
                strnmrek = IIf(IsDBNull(myReader("namrek")) = True, "", myReader("namrek"))
                strjnssal = IIf(IsDBNull(myReader("jenis_sal")) = True, "", myReader("jenis_sal"))
                ' A null sum is read as 0, so an account with no amounts still gets its row with
                ' zeros.
                dblDebet = IIf(IsDBNull(myReader("debet")) = True, 0, myReader("debet"))
                dblKredit = IIf(IsDBNull(myReader("kredit")) = True, 0, myReader("kredit"))

                ' The key is looked up with a DataTable filter; only the first match is used, then
                ' the loop exits.
                For Each myDTR1 As DataRow In Dt.Tables("dtneracapercobaan").Select("norek='" & strnorek.Trim & "'", "norek")

                    myDTR = myDTR1
                    ' Within this first pass a key can already exist when the query returns it
                    ' more than once. The amounts are then added together rather than overwritten.
                    myDTR(4) += dblDebet
                    myDTR(5) += dblKredit

                    flgadd = True
                    Exit For
                Next

                If flgadd = False Then
                    myDTR = Dt.Tables("dtneracapercobaan").NewRow
                    ' The name is taken from the first source row that creates the key. Later
                    ' passes only add amounts and never change the name.
                    myDTR(0) = strnorek
                    myDTR(1) = strnmrek
                    myDTR(4) = dblDebet
                    myDTR(5) = dblKredit
                    Dt.Tables("dtneracapercobaan").Rows.Add(myDTR)
                End If

            End While

            ' The reader must be closed before the ledger query runs on the same connection.
            myReader.Close()


            'begin buku besar

            If stproyekcode = "" Then

                Select Case CboPeriod.Text.Length

                    Case 4

                        If RBtn1.Checked Then

                            myStr = "select Left(b.`norek`,4) as `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`jenis_sal`,d.`name` as namrek from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                            ' Grouping also on jenis_jurnal means one account key can come back
                            ' twice, once for each journal type. Both rows merge into the same
                            ' report row below.
                            myStr = myStr & " and year(a.`trdate`)=@tahun and left(b.`norek`,2)=c.`code` " & " group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal`"
                        End If

                        If RBtn2.Checked Then

                            myStr = "select CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`jenis_sal`,d.`name` as namrek from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek_sub2` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and  b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                            myStr = myStr & " and year(a.`trdate`)=@tahun and left(b.`norek`,2)=c.`code` " & " group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal`"
                        End If


                    Case 6

                        If RBtn1.Checked Then

                            myStr = "select Left(b.`norek`,4) as `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`jenis_sal`,d.`name` as namrek from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                            myStr = myStr & " and year(a.`trdate`)=@tahun " & "AND month(a.`trdate`) BETWEEN '1' AND '" & myMontCount & "' and left(b.`norek`,2)=c.`code` group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal` "
                        End If

                        If RBtn2.Checked Then

                            myStr = "select CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`jenis_sal`,d.`name` as namrek from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek_sub2` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                            myStr = myStr & " and year(a.`trdate`)=@tahun " & "AND month(a.`trdate`) BETWEEN '1' AND '" & myMontCount & "' and left(b.`norek`,2)=c.`code` group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal` "
                        End If


                    Case Else


                End Select


            Else

                Select Case CboPeriod.Text.Length

                    Case 4


                        If RBtn1.Checked Then

                            myStr = "select Left(b.`norek`,4) as `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`jenis_sal`,d.`name` as namrek from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                            myStr = myStr & " and year(a.`trdate`)=@tahun and mid(b.`norek`,5,3)=@proyek and left(b.`norek`,2)=c.`code` group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal` "
                        End If

                        If RBtn2.Checked Then

                            myStr = "select CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`jenis_sal`,d.`name` as namrek from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek_sub2` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                            myStr = myStr & " and year(a.`trdate`)=@tahun and mid(b.`norek`,5,3)=@proyek and left(b.`norek`,2)=c.`code` group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal` "
                        End If

                    Case 6

                        If RBtn1.Checked Then

                            myStr = "select Left(b.`norek`,4) as `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`jenis_sal`,d.`name` as namrek from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and MID(b.`norek`,3,2)=d.`code` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                            myStr = myStr & " and year(a.`trdate`)=@tahun " & "AND month(a.`trdate`) BETWEEN '1' AND '" & myMontCount & "' and mid(b.`norek`,5,3)=@proyek and left(b.`norek`,2)=c.`code` group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal` "
                        End If

                        If RBtn2.Checked Then

                            myStr = "select CONCAT(Left(b.`norek`,4),'-',Mid(b.`norek`, 8, 6)) as `norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`jenis_sal`,d.`name` as namrek from `trhjbfa` a,`trdjbfa` b,`master_tabel_rek` c,`master_rek_sub2` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`norek`=d.`account` and left(b.`norek`,2)=d.`kd_tbl_rek` "
                            myStr = myStr & " and year(a.`trdate`)=@tahun " & "AND month(a.`trdate`) BETWEEN '1' AND '" & myMontCount & "' and mid(b.`norek`,5,3)=@proyek and left(b.`norek`,2)=c.`code` group by `norek`,`jenis_jurnal` order by `norek`,`jenis_jurnal` "
                        End If
                    Case Else


                End Select

            End If

            ' A new command is built for the ledger query, with the same parameters bound again on
            ' the still-open connection.
            myCommand = New MySqlCommand(myStr, Cn)
            myCommand.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(CboPeriod.Text, 4))
            myCommand.Parameters.AddWithValue("@proyek", stproyekcode)
            myCommand.CommandTimeout = 10000
            myReader = myCommand.ExecuteReader()


            While myReader.Read

                flgadd = False
                strnorek = IIf(IsDBNull(myReader("norek")) = True, "", myReader("norek"))
                strnmrek = IIf(IsDBNull(myReader("namrek")) = True, "", myReader("namrek"))
                strjnssal = IIf(IsDBNull(myReader("jenis_sal")) = True, "", myReader("jenis_sal"))
                ' A null journal type becomes an empty string, which matches neither case below,
                ' so its amount is never posted.
                strjnsjurnal = IIf(IsDBNull(myReader("jenis_jurnal")) = True, "", myReader("jenis_jurnal"))
                FaNilaiz = IIf(IsDBNull(myReader("nilai")) = True, 0, myReader("nilai"))

                ' An existing row gets the ledger amount added on top of the voucher amounts
                ' already there.
                For Each myDTR1 As DataRow In Dt.Tables("dtneracapercobaan").Select("norek='" & strnorek.Trim & "'", "norek")

                    myDTR = myDTR1

                    ' For ledger detail lines, jenis_jurnal "1" adds to credit (column 5) and "2"
                    ' to debit (column 4). Other values add nothing.
                    Select Case strjnsjurnal

                        Case "1"
                            myDTR.Item(5) += FaNilaiz
                        Case "2"
                            myDTR.Item(4) += FaNilaiz
                    End Select

                    flgadd = True
                    Exit For
                Next

                ' A key first seen here gets only its key, its name and the side its journal type
                ' picks. With a type other than "1" or "2", the row carries only key and name.
                If flgadd = False Then
                    myDTR = Dt.Tables("dtneracapercobaan").NewRow
                    myDTR(0) = strnorek
                    myDTR(1) = strnmrek

                    Select Case strjnsjurnal
                        Case "1"
                            myDTR(5) = FaNilaiz
                        Case "2"
                            myDTR(4) = FaNilaiz
                    End Select
                    Dt.Tables("dtneracapercobaan").Rows.Add(myDTR)
                End If

            End While

            ' Closed before the switching-asset query reuses the connection.
            myReader.Close()


            'end buku besar
            'transaksi switching asset
            If stproyekcode = "" Then
                Select Case CboPeriod.Text.Length

                    Case 4

                        If RBtn1.Checked Then

                            ' The switching-asset totals come from the header table alone
                            ' (a.norek, a.total), with no detail join, and are grouped on the
                            ' header account.
                            myStr = "select Left(a.`norek`,4) as `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`jenis_sal`,c.`name` as namrek from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                            ' Grouping on the qualified a.norek keeps full header accounts apart.
                            ' Accounts that differ only after character 4 therefore arrive as
                            ' separate rows and are summed into one account-layout key by the
                            ' merge below.
                            myStr = myStr & " and year(a.`trdate`)=@tahun and left(a.`norek`,2)=b.`code` " & " group by a.`norek`,a.`jenis_jurnal` order by a.`norek`,a.`jenis_jurnal`"
                        End If

                        If RBtn2.Checked Then

                            myStr = "select CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`jenis_sal`,c.`name` as namrek from `trhjbfa` a,`master_tabel_rek` b,`master_rek_sub2` c where a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                            myStr = myStr & " and year(a.`trdate`)=@tahun and left(a.`norek`,2)=b.`code` " & " group by a.`norek`,a.`jenis_jurnal` order by a.`norek`,a.`jenis_jurnal`"
                        End If


                    Case 6

                        If RBtn1.Checked Then

                            myStr = "select Left(a.`norek`,4) as `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`jenis_sal`,c.`name` as namrek from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                            myStr = myStr & " and year(a.`trdate`)=@tahun " & "AND month(a.`trdate`) BETWEEN '1' AND '" & myMontCount & "' and left(a.`norek`,2)=b.`code` " & " group by a.`norek`,a.`jenis_jurnal` order by a.`norek`,a.`jenis_jurnal`"
                        End If

                        If RBtn2.Checked Then

                            myStr = "select CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`jenis_sal`,c.`name` as namrek from `trhjbfa` a,`master_tabel_rek` b,`master_rek_sub2` c where a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                            myStr = myStr & " and year(a.`trdate`)=@tahun " & "AND month(a.`trdate`) BETWEEN '1' AND '" & myMontCount & "' and left(a.`norek`,2)=b.`code` " & " group by a.`norek`,a.`jenis_jurnal` order by a.`norek`,a.`jenis_jurnal`"
                        End If

                    Case Else

                End Select
            Else
                Select Case CboPeriod.Text.Length

                    Case 4


                        If RBtn1.Checked Then

                            myStr = "select Left(a.`norek`,4) as `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`jenis_sal`,c.`name` as namrek from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                            myStr = myStr & " and year(a.`trdate`)=@tahun and mid(a.`norek`,5,3)=@proyek and left(a.`norek`,2)=b.`code` " & " group by a.`norek`,a.`jenis_jurnal` order by a.`norek`,a.`jenis_jurnal`"
                        End If

                        If RBtn2.Checked Then

                            myStr = "select CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`jenis_sal`,c.`name` as namrek from `trhjbfa` a,`master_tabel_rek` b,`master_rek_sub2` c where a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                            myStr = myStr & " and year(a.`trdate`)=@tahun and mid(a.`norek`,5,3)=@proyek and left(a.`norek`,2)=b.`code` " & " group by a.`norek`,a.`jenis_jurnal` order by a.`norek`,a.`jenis_jurnal`"
                        End If

                    Case 6

                        If RBtn1.Checked Then

                            myStr = "select Left(a.`norek`,4) as `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`jenis_sal`,c.`name` as namrek from `trhjbfa` a,`master_tabel_rek` b,`master_rek` c where MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                            myStr = myStr & " and year(a.`trdate`)=@tahun " & "AND month(a.`trdate`) BETWEEN '1' AND '" & myMontCount & "' and mid(a.`norek`,5,3)=@proyek and left(a.`norek`,2)=b.`code` group by a.`norek`,a.`jenis_jurnal` order by a.`norek`,a.`jenis_jurnal`"
                        End If

                        If RBtn2.Checked Then

                            myStr = "select CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`jenis_sal`,c.`name` as namrek from `trhjbfa` a,`master_tabel_rek` b,`master_rek_sub2` c where a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek` "
                            myStr = myStr & " and year(a.`trdate`)=@tahun " & "AND month(a.`trdate`) BETWEEN '1' AND '" & myMontCount & "' and mid(a.`norek`,5,3)=@proyek and left(a.`norek`,2)=b.`code` group by a.`norek`,a.`jenis_jurnal` order by a.`norek`,a.`jenis_jurnal`"
                        End If

                    Case Else

                End Select
            End If
            ' Same parameters as the earlier passes, bound to the switching-asset query.
            myCommand = New MySqlCommand(myStr, Cn)
            myCommand.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(CboPeriod.Text, 4))
            myCommand.Parameters.AddWithValue("@proyek", stproyekcode)
            myCommand.CommandTimeout = 10000
            myReader = myCommand.ExecuteReader()


            While myReader.Read

                flgadd = False
                strnorek = IIf(IsDBNull(myReader("norek")) = True, "", myReader("norek"))
                strnmrek = IIf(IsDBNull(myReader("namrek")) = True, "", myReader("namrek"))
                strjnssal = IIf(IsDBNull(myReader("jenis_sal")) = True, "", myReader("jenis_sal"))
                strjnsjurnal = IIf(IsDBNull(myReader("jenis_jurnal")) = True, "", myReader("jenis_jurnal"))
                ' nilai holds the summed header total for one account and journal type.
                FaNilaiz = IIf(IsDBNull(myReader("nilai")) = True, 0, myReader("nilai"))

                For Each myDTR1 As DataRow In Dt.Tables("dtneracapercobaan").Select("norek='" & strnorek.Trim & "'", "norek")

                    myDTR = myDTR1

                    ' Switching-asset header totals post opposite to the ledger detail loop above:
                    ' jenis_jurnal "1" adds to debit (4) and "2" to credit (5). Any other value
                    ' leaves the amounts out, but the row is still added or matched.
                    Select Case strjnsjurnal

                        Case "1"
                            myDTR.Item(4) += FaNilaiz
                        Case "2"
                            myDTR.Item(5) += FaNilaiz
                    End Select

                    flgadd = True
                    Exit For
                Next

                ' A key that only a switching-asset header produces still gets its own report row,
                ' with the amount on the side its journal type selects.
                If flgadd = False Then
                    myDTR = Dt.Tables("dtneracapercobaan").NewRow
                    myDTR(0) = strnorek
                    myDTR(1) = strnmrek

                    Select Case strjnsjurnal
                        Case "1"
                            myDTR(4) = FaNilaiz
                        Case "2"
                            myDTR(5) = FaNilaiz
                    End Select
                    Dt.Tables("dtneracapercobaan").Rows.Add(myDTR)
                End If

            End While

            ' Closed so that the opening-balance query can run on the same connection.
            myReader.Close()

            'end transaksi switching asset


            'saldo awal

            If stproyekcode = "" Then

                Select Case CboPeriod.Text.Length

                    Case 4

                        If RBtn1.Checked Then

                            myStr = "select Left(a.`norek`,4) as `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`jenis_sal`,c.`name` as namrek from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                            ' Opening balances are chosen by the year of `period`; the monthly
                            ' branch below also sums every month from January to the chosen one.
                            myStr = myStr & " and year(a.`period`)=@tahun  and left(a.`norek`,2)=b.`code`  group by `norek` order by `norek`"
                        End If

                        If RBtn2.Checked Then

                            myStr = "select CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`jenis_sal`,c.`name` as namrek from `trhsafa` a,`master_tabel_rek` b,`master_rek_sub2` c where  a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                            myStr = myStr & " and year(a.`period`)=@tahun  and left(a.`norek`,2)=b.`code`  group by `norek` order by `norek`"
                        End If


                    Case 6

                        If RBtn1.Checked Then

                            myStr = "select Left(a.`norek`,4) as `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`jenis_sal`,c.`name` as namrek from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                            ' The monthly opening balance adds up every trhsafa period from
                            ' January to the chosen month of the year.
                            myStr = myStr & " and year(a.`period`)=@tahun " & "AND month(a.`period`) BETWEEN '1' AND '" & myMontCount & "' and left(a.`norek`,2)=b.`code`  group by `norek` order by `norek`"
                        End If

                        If RBtn2.Checked Then

                            myStr = "select CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`jenis_sal`,c.`name` as namrek from `trhsafa` a,`master_tabel_rek` b,`master_rek_sub2` c where a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                            myStr = myStr & " and year(a.`period`)=@tahun " & "AND month(a.`period`) BETWEEN '1' AND '" & myMontCount & "' and left(a.`norek`,2)=b.`code`  group by `norek` order by `norek`"
                        End If

                    Case Else


                End Select

            Else

                Select Case CboPeriod.Text.Length

                    Case 4


                        If RBtn1.Checked Then

                            myStr = "select Left(a.`norek`,4) as `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`jenis_sal`,c.`name` as namrek from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                            myStr = myStr & " and year(a.`period`)=@tahun and mid(a.`norek`,5,3)=@proyek and left(a.`norek`,2)=b.`code`  group by `norek` order by `norek`"
                        End If

                        If RBtn2.Checked Then

                            myStr = "select CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`jenis_sal`,c.`name` as namrek from `trhsafa` a,`master_tabel_rek` b,`master_rek_sub2` c where  a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                            myStr = myStr & " and year(a.`period`)=@tahun and mid(a.`norek`,5,3)=@proyek and left(a.`norek`,2)=b.`code`  group by `norek` order by `norek`"
                        End If

                    Case 6

                        If RBtn1.Checked Then

                            myStr = "select Left(a.`norek`,4) as `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`jenis_sal`,c.`name` as namrek from `trhsafa` a,`master_tabel_rek` b,`master_rek` c where  MID(a.`norek`,3,2)=c.`code` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                            myStr = myStr & " and year(a.`period`)=@tahun " & "AND month(a.`period`) BETWEEN '1' AND '" & myMontCount & "' and mid(a.`norek`,5,3)=@proyek and left(a.`norek`,2)=b.`code`  group by `norek` order by `norek`"
                        End If

                        If RBtn2.Checked Then

                            myStr = "select CONCAT(Left(a.`norek`,4),'-',Mid(a.`norek`, 8, 6)) as `norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`jenis_sal`,c.`name` as namrek from `trhsafa` a,`master_tabel_rek` b,`master_rek_sub2` c where  a.`norek`=c.`account` and left(a.`norek`,2)=c.`kd_tbl_rek`  "
                            myStr = myStr & " and year(a.`period`)=@tahun " & "AND month(a.`period`) BETWEEN '1' AND '" & myMontCount & "' and mid(a.`norek`,5,3)=@proyek and left(a.`norek`,2)=b.`code`  group by `norek` order by `norek`"
                        End If

                    Case Else


                End Select

            End If

            'end saldo awal
            myCommand = New MySqlCommand(myStr, Cn)
            myCommand.Parameters.AddWithValue("@tahun", Microsoft.VisualBasic.Left(CboPeriod.Text, 4))
            myCommand.Parameters.AddWithValue("@proyek", stproyekcode)
            myCommand.CommandTimeout = 10000
            ' Last reader on this connection. It is closed before Cn.Close.
            myReader = myCommand.ExecuteReader()

            While myReader.Read

                flgadd = False
                strnorek = IIf(IsDBNull(myReader("norek")) = True, "", myReader("norek"))
                strnmrek = IIf(IsDBNull(myReader("namrek")) = True, "", myReader("namrek"))
                strjnssal = IIf(IsDBNull(myReader("jenis_sal")) = True, "", myReader("jenis_sal"))
                ' Null opening sums count as 0, like the voucher pass.
                dblDebet = IIf(IsDBNull(myReader("debet")) = True, 0, myReader("debet"))
                dblKredit = IIf(IsDBNull(myReader("kredit")) = True, 0, myReader("kredit"))

                For Each myDTR1 As DataRow In Dt.Tables("dtneracapercobaan").Select("norek='" & strnorek.Trim & "'", "norek")

                    myDTR = myDTR1
                    ' Opening balances are accumulated, so several source rows with the same key
                    ' add up.
                    myDTR(2) += dblDebet
                    myDTR(3) += dblKredit

                    flgadd = True
                    Exit For
                Next

                ' An account with only an opening balance gets a row with columns 2 and 3 set and
                ' its period columns untouched.
                If flgadd = False Then
                    myDTR = Dt.Tables("dtneracapercobaan").NewRow
                    myDTR(0) = strnorek
                    myDTR(1) = strnmrek
                    myDTR(2) = dblDebet
                    myDTR(3) = dblKredit
                    Dt.Tables("dtneracapercobaan").Rows.Add(myDTR)
                End If

            End While

            myReader.Close()

        Catch ex As Exception
            ' On any failure in the four passes the connection is closed and the click ends, so no
            ' report is shown and the partly filled dataset is dropped.
            MessageBox.Show("Error Code " & ex.Message)
            Cn.Close()
            Exit Sub
        End Try

        ' Reached only when all four passes succeed.
        Cn.Close()

        Dim cryRpt As RptGLNeracaPercobaanPrint

        ' Right("00" & n, 2) keeps the last two characters, so hour 9 becomes "09". The year is
        ' not padded.
        Dim strPrinted As String

        ' The stamp has the form user\yyyyMMdd\HHmmss, each part zero-padded to two digits (the
        ' year to four).
        strPrinted = "Printed by: " & NorneMexMod.strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

        ' A new report object is made each click. The one it replaces is disposed once the viewer
        ' has switched.
        cryRpt = New RptGLNeracaPercobaanPrint

        ' The whole DSGL dataset is handed over, including the dtneracapercobaan table built
        ' above.
        cryRpt.SetDataSource(Dt)
        ' These names must match the parameter fields defined in RptGLNeracaPercobaanPrint.
        cryRpt.SetParameterValue("strprinted", strPrinted)
        cryRpt.SetParameterValue("strjdl", stTitle)
        cryRpt.SetParameterValue("strjdl1", stTitle1)
        cryRpt.SetParameterValue("strjdl2", stTitle2)


        ' The report expects strjns "2" for the account layout and "1" for the sub-account layout,
        ' the reverse of the radio button numbering.
        If RBtn1.Checked Then
            cryRpt.SetParameterValue("strjns", "2")
        End If

        ' Like the query branches, this If sets strjns only when its own radio button is checked.
        If RBtn2.Checked Then
            cryRpt.SetParameterValue("strjns", "1")
        End If


        ' The previous report is fetched before the swap and disposed only after the viewer points
        ' at the new one, so the viewer never holds a disposed report.
        Dim oldRpt As RptGLNeracaPercobaanPrint = TryCast(CRptV.ReportSource, RptGLNeracaPercobaanPrint)
        ' Makes sure the viewer is visible once a report is ready.
        CRptV.Visible = True
        CRptV.ReportSource = cryRpt
        If oldRpt IsNot Nothing Then
            oldRpt.Dispose()
        End If

        ' Print and export are offered only when intPrint is 1.
        If NorneMexMod.intPrint = 1 Then
            ' Otherwise both buttons are hidden, and the report can only be viewed on screen.
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If

    End Sub
End Class
