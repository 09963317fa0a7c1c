Imports MySql.Data.MySqlClient


''' <summary>
''' Trial balance screen for the current branch. It merges opening balances (trhsafa,
''' saldo_rekening) and journal rows (trhjvfa/trdjvfa, trdjbfa details and trhjbfa headers) into
''' DtJurTrx, then passes DSGL to the Crystal report.
''' </summary>
Public Class FrmGLTrialBalancePrint

    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra

    Dim mySQL As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' The column order is relied on elsewhere: index 0 is the name and index 1 is the code. The
    ''' preview also filters on the "Kode" column by name.
    ''' </summary>
    Dim DtProyek As New DataTable
    Dim DtReke As New DataTable

    ''' <summary>
    ''' Puts the cursor on the start date each time the form is activated.
    ''' </summary>
    Private Sub FrmGLTrialBalancePrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        DTPTgl1.Focus()

    End Sub

    ''' <summary>
    ''' This repeats the rights check and the sizing from Load each time the form gets focus.
    ''' </summary>
    Private Sub FrmGLBukuBesarPrint_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles MyBase.GotFocus
        Dim MDIParent1 As FrmMain = Me.MdiParent
        Dim NorneMexUser1 As New NorneMexUser
        ' Runs the same rights call as Load, with strgrp and the key "lapgl25", so the check is
        ' repeated each time the form regains focus and not only when it first loads.
        Call NorneMexUser1.F_frmrights(strgrp, "lapgl25")
        ' The width is capped at 900, or the parent's width when that is narrower, and the height
        ' stays 539. The cast requires the form to be an MDI child of FrmMain; otherwise
        ' MDIParent1 is Nothing and this line fails.
        If MDIParent1.Width >= 900 Then
            Me.Size = New Size(900, 539)
        Else
            Me.Size = New Size(MDIParent1.Width, 539)
        End If
    End Sub

    ''' <summary>
    ''' Load runs once per form instance. It does the rights check and sizing, gives both lookup
    ''' tables their columns, fills both tables over one connection, and only then binds the project
    ''' combo. The columns must exist before the readers fill rows by index. DtProyek must be filled
    ''' before binding, because the combo layout sets widths on its first two columns, and those
    ''' columns only exist once the table is bound.
    ''' </summary>
    Private Sub FrmGLTrialBalancePrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MDIParent1 As FrmMain = Me.MdiParent
        Dim NorneMexUser1 As New NorneMexUser
        Call NorneMexUser1.F_frmrights(strgrp, "lapgl25")
        If MDIParent1.Width >= 900 Then
            Me.Size = New Size(900, 539)
        Else
            Me.Size = New Size(MDIParent1.Width, 539)
        End If

        ' None of the four columns gets a DataType, so they hold strings. Project codes and
        ' account numbers are therefore compared as text later, both in the "Kode" filter of the
        ' preview and in the name match against the combo text.
        Dim DtcolPrddr As DataColumn = New DataColumn()
        Dim DtcolPrdincr As DataColumn = New DataColumn()
        Dim DtcolPrdddr As DataColumn = New DataColumn()
        Dim DtcolPrddrkanan As DataColumn = New DataColumn()

        DtcolPrddr.ColumnName = "Proyek/Cab"
        DtcolPrdincr.ColumnName = "Kode"

        DtProyek.Columns.Add(DtcolPrddr)
        DtProyek.Columns.Add(DtcolPrdincr)

        DtcolPrdddr.ColumnName = "No Rekening"
        DtcolPrddrkanan.ColumnName = "Nama Rekening"

        DtReke.Columns.Add(DtcolPrdddr)
        DtReke.Columns.Add(DtcolPrddrkanan)


        Dim MySqlConn As MySqlConnection = New MySqlConnection

        ' F_con returns the connection that is actually used, so the one created on the line above
        ' is replaced before it is ever opened. It is built from Strsvr, strusr, strpass and
        ' StrdbGL.
        MySqlConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)

        Try
            MySqlConn.Open()

            ' Only projects of the current branch strgbra are listed, sorted by name, so the combo
            ' shows them alphabetically. The branch is bound as a parameter instead of being
            ' joined into the text.
            mySQL = "select `name`, `code` from `master_proyek` where cab=@branch order by `name`"


            myCommand = New MySqlCommand(mySQL, MySqlConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)

            ' The MySQL connector allows one open reader per connection, so myReader must be
            ' closed before the account query runs on the same connection.
            Dim myReader As MySqlDataReader = myCommand.ExecuteReader
            Dim DRProyek As DataRow
            While myReader.Read
                DRProyek = DtProyek.NewRow
                ' NULL names and codes become "" so the name match and the Kode filter compare
                ' strings.
                DRProyek(0) = IIf(IsDBNull(myReader("name")) = True, "", myReader("name"))
                DRProyek(1) = IIf(IsDBNull(myReader("code")) = True, "", myReader("code"))
                DtProyek.Rows.Add(DRProyek)
            End While
            myReader.Close()

            ' DISTINCT applies to the account and name pair, so an account stored with two
            ' different names gives two rows here.
            mySQL = "select distinct `account`,`name` from `master_rek_sub2` order by `account`"


            myCommand = New MySqlCommand(mySQL, MySqlConn)

            Dim myReader3 As MySqlDataReader = myCommand.ExecuteReader
            Dim DRRek As DataRow
            While myReader3.Read
                DRRek = DtReke.NewRow
                DRRek(0) = IIf(IsDBNull(myReader3("account")) = True, "", myReader3("account"))
                ' Formats the raw account as 3-3-2-4. For example, "123456781234" becomes
                ' "123-456-78-1234". Left and Mid return "" past the end, so a short value such as
                ' "123456" becomes "123-456--" instead of failing.
                DRRek(0) = Microsoft.VisualBasic.Left(DRRek(0), 3) & "-" & Mid(DRRek(0), 4, 3) & "-" & Mid(DRRek(0), 7, 2) & "-" & Mid(DRRek(0), 9, 4)
                DRRek(1) = IIf(IsDBNull(myReader3("name")) = True, "", myReader3("name"))
                DtReke.Rows.Add(DRRek)
            End While
            myReader3.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)

        End Try
        ' This close runs after the Try block whether loading succeeded or not, so the connection
        ' is released before the combo is bound.
        MySqlConn.Close()

        ' Bound after the reader loop. If loading failed, the combo shows only the rows read
        ' before the error. The width settings need both columns.
        CboBra.DataSource = DtProyek
        ' The widths go to the name column (index 0) and the code column (index 1), in the order
        ' Load added them to DtProyek.
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40

    End Sub

    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Toggles the filter panel between 122 and 30 high. The viewer is docked Fill under the
        ' panel, so its top padding (130 or 44) must change with the height or the panel covers
        ' the report. 122 and 130 match the designer values.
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


    Private Sub CboPeriod_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        CboBra.Focus()
    End Sub

    ''' <summary>
    ''' Any key release, including the first character typed, moves focus to Preview.
    ''' </summary>
    Private Sub CboBra_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        BtnPreview.Focus()
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Preview builds the trial balance in four stages. It resolves the chosen project name to a
    ''' code, reads five sources into one fresh DSGL table keyed on the formatted account, completes
    ''' each row's closing balance, and hands the dataset to a new report. Each source loop merges
    ''' into an existing account row when there is one, so the table ends with one row per account.
    ''' The form codes, the date range and strkls are fixed before the first query and shared by all
    ''' five reads.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Dim MySqlConn As New MySqlConnection
        Dim MySqlCmdNew As MySqlCommand
        Dim MySqlDtr As MySqlDataReader
        Dim strslct As String = ""
        Dim strkls As String = ""
        Dim strrek As String
        Dim strnamcab As String = ""
        Dim strnamkls As String = ""
        Dim strnamrek As String = ""
        Dim RptTrialBalance As RptFrmGLTrialBalancePrint

        ' balsl and Kredit hold the debet and kredit of the current opening-balance row. The two
        ' opening loops sign them by jenis_sal before they are stored or merged.
        Dim balsl As Decimal
        Dim rptdsGL As DSGL
        ' These locals keep the form codes so each one is fetched once per preview. Bkbbsl and
        ' Bkkbsl are fetched again between the journal reads, while bkk keeps its first value to
        ' the end.
        Dim Bkbbsl As String = ""
        Dim Bkkbsl As String = ""
        Dim bkk As String = ""
        Dim Bkbrt As String = ""

        Dim Kredit As Decimal

        Dim tglDr As DateTime
        Dim tglEdit As DateTime

        Dim n As DataRow
        Dim DCBLS As String = ""

        ' irw records whether the current row was merged into an existing account row (1) or must
        ' be added as a new row (0). Each loop resets it to 0 before its lookup.
        Dim irw As Integer

        Dim strnamsub As String

        Dim strprinted As String

        ' The lookup needs an exact match on the trimmed name, and the first match wins. Text that
        ' matches no name leaves strkls as "", so all projects are read and the header names no
        ' project.
        If CboBra.Text.Trim <> "" Then
            For Each R As DataRow In DtProyek.Rows
                If CboBra.Text.Trim = R(0).ToString.Trim Then
                    strkls = R(1)
                    Exit For
                End If
            Next
            ' strnamkls becomes the strcab report parameter, shaped as the code, " - ", then the
            ' combo text. It stays "" when no project is chosen or the text matches no project.
            If strkls <> "" Then strnamkls = strkls & " - " & CboBra.Text
        End If

        MySqlConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)


        ' A new DSGL is created for every preview, so rows from an earlier run never carry into
        ' the new totals.
        rptdsGL = New DSGL
        Dim col(1) As DataColumn
        col(0) = rptdsGL.Tables("DtJurTrx").Columns("subrek")
        ' With subrek as the key, adding a second row with the same formatted account would fail.
        ' For that reason each loop below looks the account up first and merges into the row it
        ' finds instead of adding.
        rptdsGL.Tables("DtJurTrx").PrimaryKey = col
        Try

            MySqlConn.Open()

            ' The JPB, JM and JPJ codes are fetched before any reader opens. The trhjvfa loop uses
            ' them as prefixes for jenis_jurnal "1", "2" and "3".
            Bkbbsl = NorneMexTra1.F_formcode("JPB")
            Bkkbsl = NorneMexTra1.F_formcode("JM")
            bkk = NorneMexTra1.F_formcode("JPJ")

            ' strkls is "" both when no project was chosen and when the name was not found. The
            ' two query versions differ only in the trailing project filter.
            If strkls = "" Then
                ' The two left joins add the account name from master_rek_sub2 and jenis_sal from
                ' master_rek_sub. The second join matches the first six characters of norek
                ' against kd_tbl_rek, kd_rek and code joined together. A row with no match is
                ' still read, but gets "" for the missing values and therefore no sign.
                strslct = "select a.`date_edit`,a.`period`,a.`norek`,a.`debet`,a.`kredit`,b.`name` as namrek,b1.`jenis_sal` from `trhsafa` a left join `master_rek_sub2` b on (a.`norek`=b.`account`) left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`))  where  a.`branch`=@branch and "
                ' The start bound is snapped to day 1 of the start month, and the end bound is the
                ' exact end day. For example, a start on the 15th of a month still reads from the
                ' 1st of that month. Both bounds come from DateTimePicker values formatted as
                ' digits only.
                strslct = strslct & " (a.`period` between " & DTPTgl1.Value.ToString("yyyyMM") & "01 and " & DTPTgl2.Value.ToString("yyyyMMdd") & ") "

            Else
                strslct = "select a.`date_edit`,a.`period`,a.`norek`,a.`debet`,a.`kredit`,b.`name` as namrek,b1.`jenis_sal` from `trhsafa` a left join `master_rek_sub2` b on (a.`norek`=b.`account`) left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) where  a.`branch`=@branch and "
                ' mid(norek,7,2) is the raw project segment, so this compares against the "Kode"
                ' of the chosen project.
                strslct = strslct & " (a.`period` between " & DTPTgl1.Value.ToString("yyyyMM") & "01 and " & DTPTgl2.Value.ToString("yyyyMMdd") & ") and mid(a.`norek`,7,2)=@kls "
            End If
            ' Ordering by norek keeps each account's rows together. The merge does not depend on
            ' this order, because it looks rows up by key.
            strslct = strslct & " order by a.`norek` "
            MySqlCmdNew = New MySqlCommand(strslct, MySqlConn)
            ' Binding @branch to strgbra limits every one of the five sources to the current
            ' branch.
            MySqlCmdNew.Parameters.AddWithValue("@branch", strgbra)
            ' @kls is added in both branches. The query text without a project filter does not
            ' reference it.
            MySqlCmdNew.Parameters.AddWithValue("@kls", strkls)
            ' CommandTimeout is in seconds, so each query may run for up to 10000 seconds.
            MySqlCmdNew.CommandTimeout = 10000
            MySqlDtr = MySqlCmdNew.ExecuteReader
            Dim drjur As DataRow
            ' Each trhsafa row is an opening balance. It has trno 0, no voucher code and "Saldo
            ' Awal" as its text, and its signed amount goes into both column 13 and column 17.
            While MySqlDtr.Read

                ' period is cast straight to DateTime, so a NULL period raises an error. That
                ' error ends all loading through the outer Catch.
                tglDr = MySqlDtr("period")
                drjur = rptdsGL.Tables("DtJurTrx").NewRow
                drjur(0) = tglDr
                ' Opening rows get trno 0 and "" in their text columns, so those columns hold
                ' values rather than DBNull when the report sorts and prints them.
                drjur(1) = 0
                drjur(12) = ""
                drjur(2) = IIf(IsDBNull(MySqlDtr("norek")) = True, "", MySqlDtr("norek"))
                ' Column 2 is the subrek key. The formatted form, not the raw norek, is what every
                ' later lookup and the project-segment test in the final loop work on.
                drjur(2) = Microsoft.VisualBasic.Left(drjur(2), 3) & "-" & Mid(drjur(2), 4, 3) & "-" & Mid(drjur(2), 7, 2) & "-" & Mid(drjur(2), 9, 4)
                drjur(3) = ""

                drjur(5) = IIf(IsDBNull(MySqlDtr("namrek")) = True, "", MySqlDtr("namrek"))
                drjur(4) = ""
                drjur(6) = ""

                ' The fixed text "Saldo Awal" fills column 7, the same column the journal loops
                ' fill with Remarks.
                drjur(7) = "Saldo Awal"

                drjur(16) = IIf(IsDBNull(MySqlDtr("jenis_sal")) = True, "", MySqlDtr("jenis_sal"))

                balsl = IIf(IsDBNull(MySqlDtr("debet")) = True, 0, MySqlDtr("debet"))
                Kredit = IIf(IsDBNull(MySqlDtr("kredit")) = True, 0, MySqlDtr("kredit"))
                ' jenis_sal sets the sign of the balance. "D" gives debit minus credit and "K"
                ' gives credit minus debit. For example, debet 500 and kredit 200 give 300 under
                ' "D" and -300 under "K". Any other value, including "" from an unmatched join,
                ' leaves columns 13 and 17 untouched.
                If drjur(16).ToString.Trim = "D" Then
                    drjur(13) = balsl - Kredit
                    drjur(17) = balsl - Kredit
                ElseIf drjur(16).ToString.Trim = "K" Then
                    drjur(13) = Kredit - balsl
                    drjur(17) = Kredit - balsl
                End If
                drjur(11) = ""
                ' A NULL or unconvertible date_edit raises on the cast and falls back to the
                ' current time, so the row is still loaded.
                Try
                    tglEdit = MySqlDtr("date_edit")
                Catch ex As Exception
                    tglEdit = Now
                End Try
                ' A fixed 14-digit yyyyMMddHHmmss string sorts in time order as text.
                drjur(15) = tglEdit.ToString("yyyyMMddHHmmss")

                ' For example, two trhsafa rows for "123-456-78-1234" under "D", one with debet
                ' 300 and one with debet 50, leave a single row holding 350 in both column 13 and
                ' column 17.
                irw = 0
                ' Select returns the row already held for this formatted account. Exit For after
                ' the first match keeps the merge to that one row.
                For Each n In rptdsGL.Tables("DtJurTrx").Select("subrek='" & drjur(2).ToString.Trim & "'", "subrek")
                    n(13) = n(13) + drjur(13)
                    n(17) = n(17) + drjur(17)
                    irw = 1
                    Exit For
                Next
                If irw = 0 Then
                    rptdsGL.Tables("DtJurTrx").Rows.Add(drjur)
                End If
            End While

            MySqlDtr.Close()

            ' A second opening-balance source, read with the same branch, range and project rules
            ' as trhsafa.
            If strkls = "" Then
                strslct = "select a.`date_edit`,a.`period`,a.`norek`,a.`debet`,a.`kredit`,b.`name` as namrek,b1.`jenis_sal` from saldo_rekening a left join `master_rek_sub2` b on (a.`norek`=b.`account`) left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`))  where  a.`branch`=@branch and "
                strslct = strslct & " (a.`period` between " & DTPTgl1.Value.ToString("yyyyMM") & "01 and " & DTPTgl2.Value.ToString("yyyyMMdd") & ") "

            Else
                strslct = "select a.`date_edit`,a.`period`,a.`norek`,a.`debet`,a.`kredit`,b.`name` as namrek,b1.`jenis_sal` from `saldo_rekening` a left join `master_rek_sub2` b on (a.`norek`=b.`account`) left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) where  a.`branch`=@branch and "
                strslct = strslct & " (a.`period` between " & DTPTgl1.Value.ToString("yyyyMM") & "01 and " & DTPTgl2.Value.ToString("yyyyMMdd") & ") and mid(a.`norek`,7,2)=@kls "
            End If
            strslct = strslct & " order by a.`norek` "
            MySqlCmdNew = New MySqlCommand(strslct, MySqlConn)
            MySqlCmdNew.Parameters.AddWithValue("@branch", strgbra)
            MySqlCmdNew.Parameters.AddWithValue("@kls", strkls)
            MySqlCmdNew.CommandTimeout = 10000
            MySqlDtr = MySqlCmdNew.ExecuteReader
            Dim drjur1 As DataRow
            ' saldo_rekening rows get the same layout as trhsafa rows: trno 0, empty voucher code,
            ' "Saldo Awal" text, and the signed amount in columns 13 and 17.
            While MySqlDtr.Read

                tglDr = MySqlDtr("period")
                drjur1 = rptdsGL.Tables("DtJurTrx").NewRow
                drjur1(0) = tglDr
                drjur1(1) = 0
                drjur1(12) = ""
                drjur1(2) = IIf(IsDBNull(MySqlDtr("norek")) = True, "", MySqlDtr("norek"))
                drjur1(2) = Microsoft.VisualBasic.Left(drjur1(2), 3) & "-" & Mid(drjur1(2), 4, 3) & "-" & Mid(drjur1(2), 7, 2) & "-" & Mid(drjur1(2), 9, 4)
                drjur1(3) = ""

                drjur1(5) = IIf(IsDBNull(MySqlDtr("namrek")) = True, "", MySqlDtr("namrek"))
                drjur1(4) = ""
                drjur1(6) = ""

                drjur1(7) = "Saldo Awal"

                drjur1(11) = ""

                drjur1(16) = IIf(IsDBNull(MySqlDtr("jenis_sal")) = True, "", MySqlDtr("jenis_sal"))

                balsl = IIf(IsDBNull(MySqlDtr("debet")) = True, 0, MySqlDtr("debet"))
                Kredit = IIf(IsDBNull(MySqlDtr("kredit")) = True, 0, MySqlDtr("kredit"))

                ' Bkbrt holds the trimmed jenis_sal, so a value stored as "D " with trailing
                ' spaces still counts as "D".
                Bkbrt = drjur1(16).ToString.Trim
                If Bkbrt = "D" Then
                    drjur1(13) = balsl - Kredit
                    drjur1(17) = balsl - Kredit
                ElseIf Bkbrt = "K" Then
                    drjur1(13) = Kredit - balsl
                    drjur1(17) = Kredit - balsl
                End If

                Try
                    tglEdit = MySqlDtr("date_edit")
                Catch ex As Exception
                    tglEdit = Now
                End Try
                drjur1(15) = tglEdit.ToString("yyyyMMddHHmmss")

                irw = 0
                ' When the account already has a row, the signed amount is recomputed from balsl
                ' and Kredit instead of being read from drjur1, which gives the same value. For
                ' example, debet 500 and kredit 200 under "K" add -300 to columns 13 and 17 of the
                ' existing row.
                For Each n In rptdsGL.Tables("DtJurTrx").Select("subrek='" & drjur1(2).ToString.Trim & "'", "subrek")

                    ' DCBLS holds the same trimmed jenis_sal as Bkbrt, so the new row and the
                    ' merge follow one sign rule.
                    DCBLS = drjur1(16).ToString.Trim
                    If DCBLS = "D" Then
                        n(13) = n(13) + (balsl - Kredit)
                        n(17) = n(17) + (balsl - Kredit)
                    ElseIf DCBLS = "K" Then
                        n(13) = n(13) + (Kredit - balsl)
                        n(17) = n(17) + (Kredit - balsl)
                    End If
                    irw = 1
                    Exit For
                Next
                ' irw is 1 only when a row with the same formatted account already exists. In that
                ' case this row is not added, so saldo_rekening never creates a second row for an
                ' account already read from trhsafa.
                If irw = 0 Then
                    rptdsGL.Tables("DtJurTrx").Rows.Add(drjur1)
                End If
            End While
            MySqlDtr.Close()

            If strkls = "" Then
                ' Header and detail are joined on both branch and trno. The project filter in the
                ' other branch applies to the detail account, b.norek, not the header.
                strslct = "select b.`date_edit`,a.`trno`,a.`trdate`,a.`no_bukti`,a.`jenis_jurnal`,a.`kd_jurnal`,b.`norek`,b.`debet`,b.`kredit`,b.`Remarks`,b.`noref`,c.`name` as namrek,b1.`jenis_sal` from `trhjvfa` a,`trdjvfa` b left join `master_rek_sub2` c on (b.`norek`=c.`account`) left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`))  where a.`branch`=b.`branch` and a.`trno`=b.`trno` "
                ' The range test is on the header's trdate. Detail lines are selected by their
                ' header's date, because detail and header are joined on branch and trno.
                strslct = strslct & " and a.`branch`=@branch and  (a.`trdate` between " & DTPTgl1.Value.ToString("yyyyMM") & "01 and " & DTPTgl2.Value.ToString("yyyyMMdd") & ")  "

            Else
                strslct = "select b.`date_edit`,a.`trno`,a.`trdate`,a.`no_bukti`,a.`jenis_jurnal`,a.`kd_jurnal`,b.`norek`,b.`debet`,b.`kredit`,b.`Remarks`,b.`noref`,c.`name` as namrek,b1.`jenis_sal` from `trhjvfa` a,`trdjvfa` b left join `master_rek_sub2` c on (b.`norek`=c.`account`) left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`))  where a.`branch`=b.`branch` and a.`trno`=b.`trno` "
                strslct = strslct & " and a.`branch`=@branch and (a.`trdate` between " & DTPTgl1.Value.ToString("yyyyMM") & "01 and " & DTPTgl2.Value.ToString("yyyyMMdd") & ") and mid(b.`norek`,7,2)=@kls "

            End If

            ' Rows arrive by date and then account. Only sums are kept, so this order decides only
            ' which entry supplies the date, trno and text fields of an account that gets its
            ' first row here.
            strslct = strslct + " order by a.`trdate`,b.`norek` "

            MySqlCmdNew = New MySqlCommand(strslct, MySqlConn)
            MySqlCmdNew.Parameters.AddWithValue("@branch", strgbra)
            MySqlCmdNew.Parameters.AddWithValue("@kls", strkls)
            MySqlCmdNew.CommandTimeout = 10000
            MySqlDtr = MySqlCmdNew.ExecuteReader
            Dim drjur2 As DataRow
            ' Each trdjvfa line adds its debit and credit to columns 8 and 9 and its signed
            ' movement to column 13. Lines dated before the chosen start day are folded into the
            ' opening balance in column 17 instead.
            While MySqlDtr.Read

                ' A NULL trdate raises on this cast and ends all loading through the outer Catch,
                ' as the period cast does for the opening rows.
                tglDr = MySqlDtr("trdate")
                drjur2 = rptdsGL.Tables("DtJurTrx").NewRow
                drjur2(0) = tglDr
                ' trno falls back to 0 when NULL, so column 12 then ends in ".0".
                drjur2(1) = IIf(IsDBNull(MySqlDtr("trno")) = True, 0, MySqlDtr("trno"))
                ' strnamsub holds jenis_jurnal as text, so the Select Case below compares it with
                ' the strings "1", "2" and "3".
                strnamsub = IIf(IsDBNull(MySqlDtr("jenis_jurnal")) = True, "", MySqlDtr("jenis_jurnal"))
                ' Column 12 becomes the form code for the journal type followed by "." and trno.
                ' For example, trno 125 gives "<code>.125". Types other than "1", "2" and "3"
                ' leave column 12 unset.
                Select Case strnamsub
                    Case "1"
                        drjur2(12) = Bkbbsl & "." & (drjur2(1))

                    Case "2"
                        drjur2(12) = Bkkbsl & "." & (drjur2(1))
                    Case "3"
                        drjur2(12) = bkk & "." & (drjur2(1))
                End Select

                drjur2(2) = IIf(IsDBNull(MySqlDtr("norek")) = True, "", MySqlDtr("norek"))
                drjur2(2) = Microsoft.VisualBasic.Left(drjur2(2), 3) & "-" & Mid(drjur2(2), 4, 3) & "-" & Mid(drjur2(2), 7, 2) & "-" & Mid(drjur2(2), 9, 4)
                ' kd_jurnal fills column 4 only for this source. The trhjbfa loops and the opening
                ' loops put "" there.
                drjur2(4) = IIf(IsDBNull(MySqlDtr("kd_jurnal")) = True, "", MySqlDtr("kd_jurnal"))

                drjur2(5) = IIf(IsDBNull(MySqlDtr("namrek")) = True, "", MySqlDtr("namrek"))
                drjur2(6) = IIf(IsDBNull(MySqlDtr("no_bukti")) = True, "", MySqlDtr("no_bukti"))
                drjur2(7) = IIf(IsDBNull(MySqlDtr("Remarks")) = True, "", MySqlDtr("Remarks"))
                ' Columns 8 and 9 take the line's debet and kredit, with NULL read as 0, so the
                ' sign step below can subtract them.
                drjur2(8) = IIf(IsDBNull(MySqlDtr("debet")) = True, 0, MySqlDtr("debet"))
                drjur2(9) = IIf(IsDBNull(MySqlDtr("kredit")) = True, 0, MySqlDtr("kredit"))
                drjur2(11) = IIf(IsDBNull(MySqlDtr("noref")) = True, "", MySqlDtr("noref"))

                drjur2(16) = IIf(IsDBNull(MySqlDtr("jenis_sal")) = True, "", MySqlDtr("jenis_sal"))
                Try
                    tglEdit = MySqlDtr("date_edit")
                Catch ex As Exception
                    tglEdit = Now
                End Try
                drjur2(15) = tglEdit.ToString("yyyyMMddHHmmss")

                ' Column 13 starts at the new row's default, so after this step it holds just this
                ' line's movement. For example, debet 250 and kredit 0 give 250 under "D" and -250
                ' under "K".
                Bkbrt = drjur2(16).ToString.Trim

                If Bkbrt = "D" Then
                    ' This adds to the new row's default value in column 13, so that column must
                    ' start numeric. DBNull cannot take part in the addition.
                    drjur2(13) = drjur2(13) + (drjur2(8) - drjur2(9))

                ElseIf Bkbrt = "K" Then
                    drjur2(13) = drjur2(13) + (drjur2(9) - drjur2(8))
                End If


                ' Because the range starts on day 1 of the start month, entries earlier in that
                ' month than the chosen start day are read too. Only those entries feed column 17,
                ' and their debit and credit are cleared so they count once. The yyyyMMdd strings
                ' compare correctly as text because both sides are fixed-width digits.
                If Format(tglDr, "yyyyMMdd").ToString < Format(DTPTgl1.Value, "yyyyMMdd").ToString Then

                    drjur2(17) = drjur2(13)
                    drjur2(8) = 0
                    drjur2(9) = 0

                End If



                irw = 0
                ' If the account already has a row, this entry's debit and credit are added into
                ' that row and the new row is dropped. The report therefore holds one total row
                ' per account, not one row per entry, and the entry's trno, remarks and references
                ' are not kept.
                For Each n In rptdsGL.Tables("DtJurTrx").Select("subrek='" & drjur2(2).ToString.Trim & "'", "subrek")
                    n(8) = n(8) + drjur2(8)

                    n(9) = n(9) + drjur2(9)

                    ' The before-start test runs again for the existing row, because the new row
                    ' and its column 17 are dropped. For example, with a start on the 15th, a "D"
                    ' entry of 200 dated the 10th adds 200 to the existing row's column 17 and 0
                    ' to its columns 8 and 9, which were cleared above.
                    If Format(tglDr, "yyyyMMdd").ToString < Format(DTPTgl1.Value, "yyyyMMdd").ToString Then
                        n(17) = n(17) + drjur2(13)
                    End If
                    irw = 1
                    Exit For
                Next

                If irw = 0 Then
                    rptdsGL.Tables("DtJurTrx").Rows.Add(drjur2)
                End If
            End While
            ' The reader is closed before the next command runs on the same connection.
            MySqlDtr.Close()


            ' These two codes are replaced before the trhjbfa queries. The loops below must stay
            ' after this step. bkk still holds the JPJ code set earlier, and the header loop
            ' relies on it.
            Bkbbsl = NorneMexTra1.F_formcode("JBM")
            Bkkbsl = NorneMexTra1.F_formcode("JBK")

            If strkls = "" Then
                strslct = "select b.`date_edit`,a.`trno`,a.`trdate`,a.`no_bukti`,a.`jenis_jurnal`,b.`norek`,b.`jumlah`,b.`Remarks`,b.`noref`,c.`name` as namrek,b1.`jenis_sal` from `trhjbfa` a,`trdjbfa` b left join `master_rek_sub2` c on (b.`norek`=c.`account`) left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`))  where a.`branch`=b.`branch` and a.`trno`=b.`trno` "
                strslct = strslct & " and a.`branch`=@branch and (a.`trdate` between " & DTPTgl1.Value.ToString("yyyyMM") & "01 and " & DTPTgl2.Value.ToString("yyyyMMdd") & ") "
            Else
                strslct = "select b.`date_edit`,a.`trno`,a.`trdate`,a.`no_bukti`,a.`jenis_jurnal`,b.`norek`,b.`jumlah`,b.`Remarks`,b.`noref`,c.`name` as namrek,b1.`jenis_sal` from `trhjbfa` a,`trdjbfa` b left join `master_rek_sub2` c on (b.`norek`=c.`account`) left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`))   where a.`branch`=b.`branch` and a.`trno`=b.`trno` "
                strslct = strslct & " and a.`branch`=@branch and (a.`trdate` between " & DTPTgl1.Value.ToString("yyyyMM") & "01 and " & DTPTgl2.Value.ToString("yyyyMMdd") & ")  and mid(b.`norek`,7,2)=@kls "

            End If

            ' The detail read is ordered the same way as the trdjvfa read, so the earliest entry
            ' for a new account supplies that row's text fields.
            strslct = strslct + "  order by a.`trdate`,b.`norek` "

            MySqlCmdNew = New MySqlCommand(strslct, MySqlConn)
            MySqlCmdNew.Parameters.AddWithValue("@branch", strgbra)
            MySqlCmdNew.Parameters.AddWithValue("@kls", strkls)
            MySqlCmdNew.CommandTimeout = 10000
            MySqlDtr = MySqlCmdNew.ExecuteReader
            Dim drjur3 As DataRow

            Dim KartuTabungan As String
            ' Detail lines of trhjbfa carry a single jumlah instead of debet and kredit, and
            ' jenis_jurnal decides its side. The rest follows the trdjvfa loop: sign by jenis_sal,
            ' early entries moved into column 17, then merge by account.
            While MySqlDtr.Read

                tglDr = MySqlDtr("trdate")

                ' KartuTabungan and strnamsub read the same jenis_jurnal. KartuTabungan picks the
                ' amount side and strnamsub picks the code.
                KartuTabungan = IIf(IsDBNull(MySqlDtr("jenis_jurnal")) = True, "", MySqlDtr("jenis_jurnal"))
                drjur3 = rptdsGL.Tables("DtJurTrx").NewRow
                drjur3(0) = tglDr
                drjur3(1) = IIf(IsDBNull(MySqlDtr("trno")) = True, 0, MySqlDtr("trno"))

                strnamsub = IIf(IsDBNull(MySqlDtr("jenis_jurnal")) = True, "", MySqlDtr("jenis_jurnal"))
                ' Here only "1" gets the JBM code. Every other value, including "", gets the JBK
                ' code.
                If strnamsub = "1" Then
                    ' For example, trno 87 with jenis_jurnal "1" gives the JBM code followed by
                    ' ".87".
                    drjur3(12) = Bkbbsl & "." & (drjur3(1))
                Else
                    drjur3(12) = Bkkbsl & "." & (drjur3(1))

                End If
                drjur3(2) = IIf(IsDBNull(MySqlDtr("norek")) = True, "", MySqlDtr("norek"))
                drjur3(2) = Microsoft.VisualBasic.Left(drjur3(2), 3) & "-" & Mid(drjur3(2), 4, 3) & "-" & Mid(drjur3(2), 7, 2) & "-" & Mid(drjur3(2), 9, 4)
                ' kd_jurnal is not selected from trhjbfa, so column 4 is set to "".
                drjur3(4) = ""
                drjur3(5) = IIf(IsDBNull(MySqlDtr("namrek")) = True, "", MySqlDtr("namrek"))
                drjur3(6) = IIf(IsDBNull(MySqlDtr("no_bukti")) = True, "", MySqlDtr("no_bukti"))
                drjur3(7) = IIf(IsDBNull(MySqlDtr("Remarks")) = True, "", MySqlDtr("Remarks"))

                ' For detail lines, jenis_jurnal "1" books jumlah as credit (column 9) and "2"
                ' books it as debit (column 8). Any other value leaves both at the row's default.
                Select Case KartuTabungan
                    Case "1"
                        ' A NULL jumlah is booked as 0, so the row still takes part in the sign
                        ' step and the merge.
                        drjur3(9) = IIf(IsDBNull(MySqlDtr("jumlah")) = True, 0, MySqlDtr("jumlah"))
                    Case "2"
                        drjur3(8) = IIf(IsDBNull(MySqlDtr("jumlah")) = True, 0, MySqlDtr("jumlah"))
                End Select

                drjur3(11) = IIf(IsDBNull(MySqlDtr("noref")) = True, "", MySqlDtr("noref"))
                drjur3(16) = IIf(IsDBNull(MySqlDtr("jenis_sal")) = True, "", MySqlDtr("jenis_sal"))
                Try
                    tglEdit = MySqlDtr("date_edit")
                Catch ex As Exception
                    tglEdit = Now
                End Try
                drjur3(15) = tglEdit.ToString("yyyyMMddHHmmss")

                Bkbrt = drjur3(16).ToString.Trim
                If Bkbrt = "D" Then
                    ' The signed movement uses whichever side was filled. With jenis_jurnal "1"
                    ' and jumlah 400, a "D" account gets -400 and a "K" account gets 400 in column
                    ' 13.
                    drjur3(13) = drjur3(13) + (drjur3(8) - drjur3(9))
                ElseIf Bkbrt = "K" Then
                    drjur3(13) = drjur3(13) + (drjur3(9) - drjur3(8))
                End If


                ' As in the trdjvfa loop, an entry dated before the start day moves its signed
                ' amount into column 17 and has its debit and credit cleared.
                If Format(tglDr, "yyyyMMdd").ToString < Format(DTPTgl1.Value, "yyyyMMdd").ToString Then
                    drjur3(17) = drjur3(13)
                    drjur3(8) = 0
                    drjur3(9) = 0

                End If

                irw = 0
                ' A detail line for an account already held adds its debit, credit and any early
                ' amount to that row. Otherwise the line becomes the account's row.
                For Each n In rptdsGL.Tables("DtJurTrx").Select("subrek='" & drjur3(2).ToString.Trim & "'", "subrek")
                    n(8) = n(8) + drjur3(8)

                    n(9) = n(9) + drjur3(9)
                    If Format(tglDr, "yyyyMMdd").ToString < Format(DTPTgl1.Value, "yyyyMMdd").ToString Then
                        n(17) = n(17) + drjur3(13)
                    End If
                    irw = 1
                    Exit For
                Next

                If irw = 0 Then
                    rptdsGL.Tables("DtJurTrx").Rows.Add(drjur3)
                End If
            End While
            ' The detail reader is closed before the header query runs on the same connection.
            MySqlDtr.Close()

            If strkls = "" Then
                ' These are trhjbfa header rows, booked against the header's own norek and total
                ' rather than the detail accounts.
                strslct = "select a.`date_edit`,a.`trno`,a.`trdate`,a.`norek`,a.`total`,a.`jenis_jurnal`,a.`no_bukti`,c.`name` as namrek,a.`Remarks`,b.`noref`,b1.`jenis_sal` from `trhjbfa` a left join `master_rek_sub2` c on (a.`norek`=c.`account`) left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) left join `trdjbfa` b on (a.`branch`=b.`branch` and a.trno=b.trno) where "
                strslct = strslct & " a.`branch`=@branch and (a.`trdate` between " & DTPTgl1.Value.ToString("yyyyMM") & "01 and " & DTPTgl2.Value.ToString("yyyyMMdd") & ") "
            Else
                strslct = "select a.`date_edit`,a.`trno`,a.`trdate`,a.`norek`,a.`total`,a.`jenis_jurnal`,a.`no_bukti`,c.`name` as namrek,a.`Remarks`,b.`noref`,b1.`jenis_sal` from `trhjbfa` a left join `master_rek_sub2` c on (a.`norek`=c.`account`) left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`))  left join `trdjbfa` b on (a.`branch`=b.`branch` and a.trno=b.trno) where "
                ' When a project is chosen, this read filters on the segment of the header's own
                ' norek. The detail reads filter on b.norek instead.
                strslct = strslct & " a.`branch`=@branch and (a.`trdate` between " & DTPTgl1.Value.ToString("yyyyMM") & "01 and " & DTPTgl2.Value.ToString("yyyyMMdd") & ") and mid(a.`norek`,7,2)=@kls "
            End If

            ' With the left join to trdjbfa, a header with several detail lines would come back
            ' several times. Grouping by trno keeps one row per header, so the total is counted
            ' once, and b.noref comes from one of the joined lines.
            strslct = strslct + " group by a.`trno` order by a.`trno`,a.`trdate`,a.`norek` "

            MySqlCmdNew = New MySqlCommand(strslct, MySqlConn)
            MySqlCmdNew.Parameters.AddWithValue("@branch", strgbra)
            MySqlCmdNew.Parameters.AddWithValue("@kls", strkls)
            MySqlCmdNew.CommandTimeout = 10000
            MySqlDtr = MySqlCmdNew.ExecuteReader
            Dim drjur4 As DataRow

            ' Header rows follow the same path as the detail rows, with total in place of jumlah:
            ' sign by jenis_sal, early entries moved into column 17, then merge by account.
            While MySqlDtr.Read

                tglDr = MySqlDtr("trdate")

                KartuTabungan = IIf(IsDBNull(MySqlDtr("jenis_jurnal")) = True, "", MySqlDtr("jenis_jurnal"))
                drjur4 = rptdsGL.Tables("DtJurTrx").NewRow
                drjur4(0) = tglDr
                ' trno falls back to 0 when NULL, as in the other journal loops.
                drjur4(1) = IIf(IsDBNull(MySqlDtr("trno")) = True, 0, MySqlDtr("trno"))
                strnamsub = IIf(IsDBNull(MySqlDtr("jenis_jurnal")) = True, "", MySqlDtr("jenis_jurnal"))
                ' Here "1" uses the JPJ code kept in bkk, and every other value, including "",
                ' uses the JBK code.
                If strnamsub = "1" Then
                    drjur4(12) = bkk & "." & (drjur4(1))
                Else
                    drjur4(12) = Bkkbsl & "." & (drjur4(1))
                End If
                drjur4(2) = IIf(IsDBNull(MySqlDtr("norek")) = True, "", MySqlDtr("norek"))
                drjur4(2) = Microsoft.VisualBasic.Left(drjur4(2), 3) & "-" & Mid(drjur4(2), 4, 3) & "-" & Mid(drjur4(2), 7, 2) & "-" & Mid(drjur4(2), 9, 4)
                drjur4(5) = IIf(IsDBNull(MySqlDtr("namrek")) = True, "", MySqlDtr("namrek"))
                drjur4(4) = ""
                drjur4(6) = IIf(IsDBNull(MySqlDtr("no_bukti")) = True, "", MySqlDtr("no_bukti"))
                drjur4(7) = IIf(IsDBNull(MySqlDtr("Remarks")) = True, "", MySqlDtr("Remarks"))
                ' The header total goes on the side opposite to the detail lines for the same
                ' jenis_jurnal. "1" goes to debit here but to credit in the detail loop, so header
                ' and details offset each other.
                Select Case KartuTabungan
                    Case "1"
                        drjur4(8) = IIf(IsDBNull(MySqlDtr("total")) = True, 0, MySqlDtr("total"))
                    Case "2"
                        drjur4(9) = IIf(IsDBNull(MySqlDtr("total")) = True, 0, MySqlDtr("total"))
                End Select
                drjur4(11) = IIf(IsDBNull(MySqlDtr("noref")) = True, "", MySqlDtr("noref"))

                drjur4(16) = IIf(IsDBNull(MySqlDtr("jenis_sal")) = True, "", MySqlDtr("jenis_sal"))
                Try
                    tglEdit = MySqlDtr("date_edit")
                Catch ex As Exception
                    tglEdit = Now
                End Try
                drjur4(15) = tglEdit.ToString("yyyyMMddHHmmss")

                Bkbrt = drjur4(16).ToString.Trim
                If Bkbrt = "D" Then
                    ' For example, jenis_jurnal "1" with total 400 puts 400 in column 8, giving
                    ' 400 in column 13 for a "D" header account and -400 for a "K" one.
                    drjur4(13) = drjur4(13) + (drjur4(8) - drjur4(9))
                ElseIf Bkbrt = "K" Then
                    drjur4(13) = drjur4(13) + (drjur4(9) - drjur4(8))
                End If


                ' A header dated before the start day has its signed total moved into column 17
                ' and its debit and credit cleared, like the detail lines.
                If Format(tglDr, "yyyyMMdd").ToString < Format(DTPTgl1.Value, "yyyyMMdd").ToString Then
                    drjur4(17) = drjur4(13)
                    drjur4(8) = 0
                    drjur4(9) = 0

                End If
                irw = 0
                ' The merge uses the header's formatted norek, so the total lands on that
                ' account's row, which may be a row created by an earlier source.
                For Each n In rptdsGL.Tables("DtJurTrx").Select("subrek='" & drjur4(2).ToString.Trim & "'", "subrek")
                    n(8) = n(8) + drjur4(8)

                    n(9) = n(9) + drjur4(9)
                    If Format(tglDr, "yyyyMMdd").ToString < Format(DTPTgl1.Value, "yyyyMMdd").ToString Then
                        n(17) = n(17) + drjur4(13)

                    End If
                    irw = 1
                    Exit For
                Next
                If irw = 0 Then
                    rptdsGL.Tables("DtJurTrx").Rows.Add(drjur4)
                End If
            End While
            ' This is the last reader. The connection closes once the Try block ends.
            MySqlDtr.Close()

        Catch myerror As Exception
            ' Any failure stops loading at that point, and no report is built from the rows
            ' gathered so far. Closing also ends any reader that the error left open.
            MessageBox.Show("Error Code " & myerror.Message)
            MySqlConn.Close()
            Exit Sub
        End Try
        ' This line runs only when all five reads succeeded, because the Catch leaves the method.
        MySqlConn.Close()

        strrek = ""
        Dim DRView As DataRow
        balsl = 0

        ' The sort fixes the order in which rows are completed. Rows are changed in place, so the
        ' same rows in rptdsGL reach the report.
        For Each DRView In rptdsGL.Tables("DtJurTrx").Select("", "cab,subrek,tgl,tglwkt,trno1,trno")
            ' DRView(2) holds the formatted account, so characters 9-10 are raw positions 7-8, the
            ' same segment the queries filter with mid(norek,7,2). For example, "123-456-78-1234"
            ' gives "78". The matching project's "code - name" then goes into column 14. With no
            ' match, column 14 stays as it was.
            For Each n In DtProyek.Select("Kode='" & Mid(DRView(2), 9, 2) & "'", "Kode")
                ' n(1) is the "Kode" column and n(0) the project name, so column 14 reads as code,
                ' " - ", name, the same shape as strnamkls.
                DRView(14) = n(1) & " - " & n(0)
                Exit For
            Next
            ' Bkbrt now holds each row's own trimmed jenis_sal. A row whose jenis_sal is neither
            ' "D" nor "K" keeps column 18 unchanged.
            Bkbrt = DRView(16).ToString.Trim
            ' Rows first created by an in-range journal entry never set column 17, and column 18
            ' is set nowhere before this step. The sum therefore uses the default values of both
            ' columns.
            If Bkbrt = "D" Then
                ' Closing balance = column 18 + opening (17) + the movement signed by jenis_sal.
                ' For example, opening 1,000, debit 300 and credit 100 give 1,200 under "D" and
                ' 800 under "K", when column 18 starts at 0.
                DRView(18) = DRView(18) + (DRView(17) + DRView(8) - DRView(9))
            ElseIf Bkbrt = "K" Then
                DRView(18) = DRView(18) + (DRView(17) + DRView(9) - DRView(8))
            End If
        Next
        ' A new report object is built for each preview. It receives the dataset completed above
        ' and the three parameters below.
        RptTrialBalance = New RptFrmGLTrialBalancePrint

        ' Produces "Printed by: USER\yyyyMMdd\HHmmss". Right("00" & n, 2) pads single digits, so
        ' month 3 becomes "03".
        strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
        RptTrialBalance.SetDataSource(rptdsGL)
        ' These names must match the parameters defined in RptFrmGLTrialBalancePrint.
        RptTrialBalance.SetParameterValue("strperiod", "Periode : " & DTPTgl1.Value.ToString("dd-MM-yyyy") & " s/d " & DTPTgl2.Value.ToString("dd-MM-yyyy"))
        RptTrialBalance.SetParameterValue("strprinted", strprinted)
        ' strcab is "" when no project was applied, so the header then names no project.
        RptTrialBalance.SetParameterValue("strcab", strnamkls)
        ' The viewer is shown only once a report has been built.
        CRptV.Visible = True
        ' This disposes the report shown before, unless it is this same object, so repeated
        ' previews do not keep old report documents open. When the viewer has no report yet, the
        ' IDisposable test is False and nothing is disposed.
        If CRptV.ReportSource IsNot RptTrialBalance AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = RptTrialBalance
        ' Print and export appear only when intPrint is 1. Every other value hides both.
        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If

    End Sub

    ''' <summary>
    ''' This builds the same report from the same five sources, with five differences. Its range
    ''' starts on 1 January of the start year. It sets no key on DtJurTrx and adds each source row
    ''' as its own row, without merging. After a failed read it still builds the report from the
    ''' rows gathered. The closing-balance step reverses the movement for rows whose opening balance
    ''' is negative.
    ''' </summary>
    Private Sub oLDBtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim MySqlConn As New MySqlConnection
        Dim MySqlCmdNew As MySqlCommand
        Dim MySqlDtr As MySqlDataReader
        Dim strslct As String = ""
        Dim strkls As String = ""
        Dim strrek As String
        Dim strnamcab As String = ""
        Dim strnamkls As String = ""
        Dim strnamrek As String = ""
        Dim RptTrialBalance As RptFrmGLTrialBalancePrint

        Dim balsl As Decimal
        Dim rptdsGL As DSGL
        Dim Bkbbsl As String = ""
        Dim Bkkbsl As String = ""
        Dim bkk As String = ""
        Dim Bkbrt As String = ""

        Dim Kredit As Decimal

        Dim tglDr As DateTime
        Dim tglEdit As DateTime

        Dim n As DataRow

        Dim strnamsub As String

        Dim strprinted As String

        If CboBra.Text.Trim <> "" Then
            For Each R As DataRow In DtProyek.Rows
                If CboBra.Text.Trim = R(0).ToString.Trim Then
                    strkls = R(1)
                    Exit For
                End If
            Next
            ' Here strnamkls is set even when no project matched, giving " - " followed by the
            ' typed text.
            strnamkls = strkls & " - " & CboBra.Text
        End If

        MySqlConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)


        ' No primary key is set on DtJurTrx here, so several rows for one account can sit side by
        ' side.
        rptdsGL = New DSGL

        Try

            MySqlConn.Open()

            Bkbbsl = NorneMexTra1.F_formcode("JPB")
            Bkkbsl = NorneMexTra1.F_formcode("JM")
            bkk = NorneMexTra1.F_formcode("JPJ")

            If strkls = "" Then
                strslct = "select a.`date_edit`,a.`period`,a.`norek`,a.`debet`,a.`kredit`,b.`name` as namrek,b1.`jenis_sal` from `trhsafa` a left join `master_rek_sub2` b on (a.`norek`=b.`account`) left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`))  where  a.`branch`=@branch and "
                ' The start bound is 1 January of the start year, not day 1 of the start month.
                ' For example, a start in March still reads from January of that year.
                strslct = strslct & " (a.`period` between " & DTPTgl1.Value.ToString("yyyy") & "0101 and " & DTPTgl2.Value.ToString("yyyyMMdd") & ") "

            Else
                strslct = "select a.`date_edit`,a.`period`,a.`norek`,a.`debet`,a.`kredit`,b.`name` as namrek,b1.`jenis_sal` from `trhsafa` a left join `master_rek_sub2` b on (a.`norek`=b.`account`) left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) where  a.`branch`=@branch and "
                strslct = strslct & " (a.`period` between " & DTPTgl1.Value.ToString("yyyy") & "0101 and " & DTPTgl2.Value.ToString("yyyyMMdd") & ") and mid(a.`norek`,7,2)=@kls "
            End If
            strslct = strslct & " order by a.`norek` "
            MySqlCmdNew = New MySqlCommand(strslct, MySqlConn)
            MySqlCmdNew.Parameters.AddWithValue("@branch", strgbra)
            MySqlCmdNew.Parameters.AddWithValue("@kls", strkls)
            MySqlCmdNew.CommandTimeout = 10000
            MySqlDtr = MySqlCmdNew.ExecuteReader
            Dim drjur As DataRow
            While MySqlDtr.Read

                tglDr = MySqlDtr("period")
                drjur = rptdsGL.Tables("DtJurTrx").NewRow
                drjur(0) = tglDr
                drjur(1) = 0
                drjur(12) = ""
                drjur(2) = IIf(IsDBNull(MySqlDtr("norek")) = True, "", MySqlDtr("norek"))
                drjur(2) = Microsoft.VisualBasic.Left(drjur(2), 3) & "-" & Mid(drjur(2), 4, 3) & "-" & Mid(drjur(2), 7, 2) & "-" & Mid(drjur(2), 9, 4)
                drjur(3) = ""

                drjur(5) = IIf(IsDBNull(MySqlDtr("namrek")) = True, "", MySqlDtr("namrek"))
                drjur(4) = ""
                drjur(6) = ""

                drjur(7) = "Saldo Awal"


                balsl = IIf(IsDBNull(MySqlDtr("debet")) = True, 0, MySqlDtr("debet"))
                Kredit = IIf(IsDBNull(MySqlDtr("kredit")) = True, 0, MySqlDtr("kredit"))
                ' The opening side follows whichever amount is nonzero. Debet 500 and kredit 0
                ' give 500 in column 17 with "D". A nonzero kredit takes over, so debet 500 and
                ' kredit 200 give 200 with "K". When both are zero, columns 16 and 17 keep their
                ' defaults.
                If balsl <> 0 Then
                    drjur(17) = balsl
                    drjur(16) = "D"
                End If
                If Kredit <> 0 Then
                    drjur(17) = Kredit
                    drjur(16) = "K"
                End If
                ' Column 13 copies column 17, so the opening amount appears unsigned in both
                ' columns.
                drjur(13) = drjur(17)

                drjur(11) = ""
                Try
                    tglEdit = MySqlDtr("date_edit")
                Catch ex As Exception
                    tglEdit = Now
                End Try
                drjur(15) = tglEdit.ToString("yyyyMMddHHmmss")
                ' The row is added directly with no lookup, giving one report row per trhsafa row.
                rptdsGL.Tables("DtJurTrx").Rows.Add(drjur)
            End While
            MySqlDtr.Close()

            If strkls = "" Then
                strslct = "select a.`date_edit`,a.`period`,a.`norek`,a.`debet`,a.`kredit`,b.`name` as namrek,b1.`jenis_sal` from saldo_rekening a left join `master_rek_sub2` b on (a.`norek`=b.`account`) left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`))  where  a.`branch`=@branch and "
                strslct = strslct & " (a.`period` between " & DTPTgl1.Value.ToString("yyyy") & "0101 and " & DTPTgl2.Value.ToString("yyyyMMdd") & ") "

            Else
                strslct = "select a.`date_edit`,a.`period`,a.`norek`,a.`debet`,a.`kredit`,b.`name` as namrek,b1.`jenis_sal` from `saldo_rekening` a left join `master_rek_sub2` b on (a.`norek`=b.`account`) left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) where  a.`branch`=@branch and "
                strslct = strslct & " (a.`period` between " & DTPTgl1.Value.ToString("yyyy") & "0101 and " & DTPTgl2.Value.ToString("yyyyMMdd") & ") and mid(a.`norek`,7,2)=@kls "
            End If
            strslct = strslct & " order by a.`norek` "
            MySqlCmdNew = New MySqlCommand(strslct, MySqlConn)
            MySqlCmdNew.Parameters.AddWithValue("@branch", strgbra)
            MySqlCmdNew.Parameters.AddWithValue("@kls", strkls)
            MySqlCmdNew.CommandTimeout = 10000
            MySqlDtr = MySqlCmdNew.ExecuteReader
            Dim drjur1 As DataRow
            While MySqlDtr.Read

                tglDr = MySqlDtr("period")
                drjur1 = rptdsGL.Tables("DtJurTrx").NewRow
                drjur1(0) = tglDr
                drjur1(1) = 0
                drjur1(12) = ""
                drjur1(2) = IIf(IsDBNull(MySqlDtr("norek")) = True, "", MySqlDtr("norek"))
                drjur1(2) = Microsoft.VisualBasic.Left(drjur1(2), 3) & "-" & Mid(drjur1(2), 4, 3) & "-" & Mid(drjur1(2), 7, 2) & "-" & Mid(drjur1(2), 9, 4)
                drjur1(3) = ""

                drjur1(5) = IIf(IsDBNull(MySqlDtr("namrek")) = True, "", MySqlDtr("namrek"))
                drjur1(4) = ""
                drjur1(6) = ""

                drjur1(7) = "Saldo Awal"

                ' saldo_rekening rows keep their debet and kredit in columns 8 and 9 as well as
                ' the signed amount in column 13.
                drjur1(8) = IIf(IsDBNull(MySqlDtr("debet")) = True, 0, MySqlDtr("debet"))
                drjur1(9) = IIf(IsDBNull(MySqlDtr("kredit")) = True, 0, MySqlDtr("kredit"))

                drjur1(11) = ""

                drjur1(16) = IIf(IsDBNull(MySqlDtr("jenis_sal")) = True, "", MySqlDtr("jenis_sal"))

                Try
                    tglEdit = MySqlDtr("date_edit")
                Catch ex As Exception
                    tglEdit = Now
                End Try
                drjur1(15) = tglEdit.ToString("yyyyMMddHHmmss")

                Bkbrt = drjur1(16).ToString.Trim
                If Bkbrt = "D" Then
                    drjur1(13) = drjur1(13) + (drjur1(8) - drjur1(9))
                ElseIf Bkbrt = "K" Then
                    drjur1(13) = drjur1(13) + (drjur1(9) - drjur1(8))
                End If

                ' An entry before the start day copies its signed movement into column 17 but
                ' keeps its values in columns 8 and 9. The row is added on its own.
                If Format(tglDr, "yyyyMMdd").ToString < Format(DTPTgl1.Value, "yyyyMMdd").ToString Then
                    drjur1(17) = drjur1(13)
                End If

                rptdsGL.Tables("DtJurTrx").Rows.Add(drjur1)
            End While
            MySqlDtr.Close()

            If strkls = "" Then
                strslct = "select b.`date_edit`,a.`trno`,a.`trdate`,a.`no_bukti`,a.`jenis_jurnal`,a.`kd_jurnal`,b.`norek`,b.`debet`,b.`kredit`,b.`Remarks`,b.`noref`,c.`name` as namrek,b1.`jenis_sal` from `trhjvfa` a,`trdjvfa` b left join `master_rek_sub2` c on (b.`norek`=c.`account`) left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`))  where a.`branch`=b.`branch` and a.`trno`=b.`trno` "
                strslct = strslct & " and a.`branch`=@branch and  (a.`trdate` between " & DTPTgl1.Value.ToString("yyyy") & "0101 and " & DTPTgl2.Value.ToString("yyyyMMdd") & ")  "

            Else
                strslct = "select b.`date_edit`,a.`trno`,a.`trdate`,a.`no_bukti`,a.`jenis_jurnal`,a.`kd_jurnal`,b.`norek`,b.`debet`,b.`kredit`,b.`Remarks`,b.`noref`,c.`name` as namrek,b1.`jenis_sal` from `trhjvfa` a,`trdjvfa` b left join `master_rek_sub2` c on (b.`norek`=c.`account`) left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`))  where a.`branch`=b.`branch` and a.`trno`=b.`trno` "
                strslct = strslct & " and a.`branch`=@branch and (a.`trdate` between " & DTPTgl1.Value.ToString("yyyy") & "0101 and " & DTPTgl2.Value.ToString("yyyyMMdd") & ") and mid(b.`norek`,7,2)=@kls "

            End If

            strslct = strslct + " order by a.`trdate`,b.`norek` "

            MySqlCmdNew = New MySqlCommand(strslct, MySqlConn)
            MySqlCmdNew.Parameters.AddWithValue("@branch", strgbra)
            MySqlCmdNew.Parameters.AddWithValue("@kls", strkls)
            MySqlCmdNew.CommandTimeout = 10000
            MySqlDtr = MySqlCmdNew.ExecuteReader
            Dim drjur2 As DataRow
            While MySqlDtr.Read

                tglDr = MySqlDtr("trdate")
                drjur2 = rptdsGL.Tables("DtJurTrx").NewRow
                drjur2(0) = tglDr
                drjur2(1) = IIf(IsDBNull(MySqlDtr("trno")) = True, 0, MySqlDtr("trno"))
                strnamsub = IIf(IsDBNull(MySqlDtr("jenis_jurnal")) = True, "", MySqlDtr("jenis_jurnal"))
                Select Case strnamsub
                    Case "1"
                        drjur2(12) = Bkbbsl & "." & (drjur2(1))

                    Case "2"
                        drjur2(12) = Bkkbsl & "." & (drjur2(1))
                    Case "3"
                        drjur2(12) = bkk & "." & (drjur2(1))
                End Select

                drjur2(2) = IIf(IsDBNull(MySqlDtr("norek")) = True, "", MySqlDtr("norek"))
                drjur2(2) = Microsoft.VisualBasic.Left(drjur2(2), 3) & "-" & Mid(drjur2(2), 4, 3) & "-" & Mid(drjur2(2), 7, 2) & "-" & Mid(drjur2(2), 9, 4)
                drjur2(4) = IIf(IsDBNull(MySqlDtr("kd_jurnal")) = True, "", MySqlDtr("kd_jurnal"))

                drjur2(5) = IIf(IsDBNull(MySqlDtr("namrek")) = True, "", MySqlDtr("namrek"))
                drjur2(6) = IIf(IsDBNull(MySqlDtr("no_bukti")) = True, "", MySqlDtr("no_bukti"))
                drjur2(7) = IIf(IsDBNull(MySqlDtr("Remarks")) = True, "", MySqlDtr("Remarks"))
                drjur2(8) = IIf(IsDBNull(MySqlDtr("debet")) = True, 0, MySqlDtr("debet"))
                drjur2(9) = IIf(IsDBNull(MySqlDtr("kredit")) = True, 0, MySqlDtr("kredit"))
                drjur2(11) = IIf(IsDBNull(MySqlDtr("noref")) = True, "", MySqlDtr("noref"))

                drjur2(16) = IIf(IsDBNull(MySqlDtr("jenis_sal")) = True, "", MySqlDtr("jenis_sal"))
                Try
                    tglEdit = MySqlDtr("date_edit")
                Catch ex As Exception
                    tglEdit = Now
                End Try
                drjur2(15) = tglEdit.ToString("yyyyMMddHHmmss")

                Bkbrt = drjur2(16).ToString.Trim

                If Bkbrt = "D" Then
                    drjur2(13) = drjur2(13) + (drjur2(8) - drjur2(9))

                ElseIf Bkbrt = "K" Then
                    drjur2(13) = drjur2(13) + (drjur2(9) - drjur2(8))
                End If


                If Format(tglDr, "yyyyMMdd").ToString < Format(DTPTgl1.Value, "yyyyMMdd").ToString Then

                    drjur2(17) = drjur2(13)

                End If

                ' Each journal line becomes its own row and carries its voucher code, remarks and
                ' references into the report.
                rptdsGL.Tables("DtJurTrx").Rows.Add(drjur2)
            End While

            MySqlDtr.Close()

            ' As in the Preview handler, Bkbbsl and Bkkbsl switch to the JBM and JBK codes here,
            ' while bkk keeps the JPJ code.
            Bkbbsl = NorneMexTra1.F_formcode("JBM")
            Bkkbsl = NorneMexTra1.F_formcode("JBK")

            If strkls = "" Then
                strslct = "select b.`date_edit`,a.`trno`,a.`trdate`,a.`no_bukti`,a.`jenis_jurnal`,b.`norek`,b.`jumlah`,b.`Remarks`,b.`noref`,c.`name` as namrek,b1.`jenis_sal` from `trhjbfa` a,`trdjbfa` b left join `master_rek_sub2` c on (b.`norek`=c.`account`) left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`))  where a.`branch`=b.`branch` and a.`trno`=b.`trno` "
                strslct = strslct & " and a.`branch`=@branch and (a.`trdate` between " & DTPTgl1.Value.ToString("yyyy") & "0101 and " & DTPTgl2.Value.ToString("yyyyMMdd") & ") "
            Else
                strslct = "select b.`date_edit`,a.`trno`,a.`trdate`,a.`no_bukti`,a.`jenis_jurnal`,b.`norek`,b.`jumlah`,b.`Remarks`,b.`noref`,c.`name` as namrek,b1.`jenis_sal` from `trhjbfa` a,`trdjbfa` b left join `master_rek_sub2` c on (b.`norek`=c.`account`) left join `master_rek_sub` b1 on (left(b.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`))   where a.`branch`=b.`branch` and a.`trno`=b.`trno` "
                strslct = strslct & " and a.`branch`=@branch and (a.`trdate` between " & DTPTgl1.Value.ToString("yyyy") & "0101 and " & DTPTgl2.Value.ToString("yyyyMMdd") & ")  and mid(b.`norek`,7,2)=@kls "
            End If

            strslct = strslct + "  order by a.`trdate`,b.`norek` "

            MySqlCmdNew = New MySqlCommand(strslct, MySqlConn)
            MySqlCmdNew.Parameters.AddWithValue("@branch", strgbra)
            MySqlCmdNew.Parameters.AddWithValue("@kls", strkls)
            MySqlCmdNew.CommandTimeout = 10000
            MySqlDtr = MySqlCmdNew.ExecuteReader
            Dim drjur3 As DataRow

            Dim KartuTabungan As String
            While MySqlDtr.Read

                tglDr = MySqlDtr("trdate")

                KartuTabungan = IIf(IsDBNull(MySqlDtr("jenis_jurnal")) = True, "", MySqlDtr("jenis_jurnal"))
                drjur3 = rptdsGL.Tables("DtJurTrx").NewRow
                drjur3(0) = tglDr
                drjur3(1) = IIf(IsDBNull(MySqlDtr("trno")) = True, 0, MySqlDtr("trno"))

                strnamsub = IIf(IsDBNull(MySqlDtr("jenis_jurnal")) = True, "", MySqlDtr("jenis_jurnal"))
                If strnamsub = "1" Then
                    drjur3(12) = Bkbbsl & "." & (drjur3(1))
                Else
                    drjur3(12) = Bkkbsl & "." & (drjur3(1))

                End If
                drjur3(2) = IIf(IsDBNull(MySqlDtr("norek")) = True, "", MySqlDtr("norek"))
                drjur3(2) = Microsoft.VisualBasic.Left(drjur3(2), 3) & "-" & Mid(drjur3(2), 4, 3) & "-" & Mid(drjur3(2), 7, 2) & "-" & Mid(drjur3(2), 9, 4)
                drjur3(4) = ""
                drjur3(5) = IIf(IsDBNull(MySqlDtr("namrek")) = True, "", MySqlDtr("namrek"))
                drjur3(6) = IIf(IsDBNull(MySqlDtr("no_bukti")) = True, "", MySqlDtr("no_bukti"))
                drjur3(7) = IIf(IsDBNull(MySqlDtr("Remarks")) = True, "", MySqlDtr("Remarks"))

                Select Case KartuTabungan
                    Case "1"
                        drjur3(9) = IIf(IsDBNull(MySqlDtr("jumlah")) = True, 0, MySqlDtr("jumlah"))
                    Case "2"
                        drjur3(8) = IIf(IsDBNull(MySqlDtr("jumlah")) = True, 0, MySqlDtr("jumlah"))
                End Select

                drjur3(11) = IIf(IsDBNull(MySqlDtr("noref")) = True, "", MySqlDtr("noref"))
                drjur3(16) = IIf(IsDBNull(MySqlDtr("jenis_sal")) = True, "", MySqlDtr("jenis_sal"))
                Try
                    tglEdit = MySqlDtr("date_edit")
                Catch ex As Exception
                    tglEdit = Now
                End Try
                drjur3(15) = tglEdit.ToString("yyyyMMddHHmmss")

                Bkbrt = drjur3(16).ToString.Trim
                If Bkbrt = "D" Then
                    drjur3(13) = drjur3(13) + (drjur3(8) - drjur3(9))
                ElseIf Bkbrt = "K" Then
                    drjur3(13) = drjur3(13) + (drjur3(9) - drjur3(8))
                End If


                If Format(tglDr, "yyyyMMdd").ToString < Format(DTPTgl1.Value, "yyyyMMdd").ToString Then
                    drjur3(17) = drjur3(13)

                End If

                rptdsGL.Tables("DtJurTrx").Rows.Add(drjur3)
            End While
            MySqlDtr.Close()

            If strkls = "" Then
                strslct = "select a.`date_edit`,a.`trno`,a.`trdate`,a.`norek`,a.`total`,a.`jenis_jurnal`,a.`no_bukti`,c.`name` as namrek,a.`Remarks`,b.`noref`,b1.`jenis_sal` from `trhjbfa` a left join `master_rek_sub2` c on (a.`norek`=c.`account`) left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`)) left join `trdjbfa` b on (a.`branch`=b.`branch` and a.trno=b.trno) where "
                strslct = strslct & " a.`branch`=@branch and (a.`trdate` between " & DTPTgl1.Value.ToString("yyyy") & "0101 and " & DTPTgl2.Value.ToString("yyyyMMdd") & ") "
            Else
                strslct = "select a.`date_edit`,a.`trno`,a.`trdate`,a.`norek`,a.`total`,a.`jenis_jurnal`,a.`no_bukti`,c.`name` as namrek,a.`Remarks`,b.`noref`,b1.`jenis_sal` from `trhjbfa` a left join `master_rek_sub2` c on (a.`norek`=c.`account`) left join `master_rek_sub` b1 on (left(a.`norek`,6)=concat(b1.`kd_tbl_rek`,b1.`kd_rek`,b1.`code`))  left join `trdjbfa` b on (a.`branch`=b.`branch` and a.trno=b.trno) where "
                strslct = strslct & " a.`branch`=@branch and (a.`trdate` between " & DTPTgl1.Value.ToString("yyyy") & "0101 and " & DTPTgl2.Value.ToString("yyyyMMdd") & ") and mid(a.`norek`,7,2)=@kls "
            End If

            ' Grouping by trno keeps one row per header, as in the Preview handler, so a header's
            ' total is counted once.
            strslct = strslct + " group by a.`trno` order by a.`trno`,a.`trdate`,a.`norek` "

            MySqlCmdNew = New MySqlCommand(strslct, MySqlConn)
            MySqlCmdNew.Parameters.AddWithValue("@branch", strgbra)
            MySqlCmdNew.Parameters.AddWithValue("@kls", strkls)
            MySqlCmdNew.CommandTimeout = 10000
            MySqlDtr = MySqlCmdNew.ExecuteReader
            Dim drjur4 As DataRow

            While MySqlDtr.Read

                tglDr = MySqlDtr("trdate")

                KartuTabungan = IIf(IsDBNull(MySqlDtr("jenis_jurnal")) = True, "", MySqlDtr("jenis_jurnal"))
                drjur4 = rptdsGL.Tables("DtJurTrx").NewRow
                drjur4(0) = tglDr
                drjur4(1) = IIf(IsDBNull(MySqlDtr("trno")) = True, 0, MySqlDtr("trno"))
                strnamsub = IIf(IsDBNull(MySqlDtr("jenis_jurnal")) = True, "", MySqlDtr("jenis_jurnal"))
                If strnamsub = "1" Then
                    ' "1" uses bkk, the JPJ code fetched at the start of the method, because
                    ' Bkbbsl now holds the JBM code.
                    drjur4(12) = bkk & "." & (drjur4(1))
                Else
                    drjur4(12) = Bkkbsl & "." & (drjur4(1))
                End If
                drjur4(2) = IIf(IsDBNull(MySqlDtr("norek")) = True, "", MySqlDtr("norek"))
                drjur4(2) = Microsoft.VisualBasic.Left(drjur4(2), 3) & "-" & Mid(drjur4(2), 4, 3) & "-" & Mid(drjur4(2), 7, 2) & "-" & Mid(drjur4(2), 9, 4)
                drjur4(5) = IIf(IsDBNull(MySqlDtr("namrek")) = True, "", MySqlDtr("namrek"))
                drjur4(4) = ""
                drjur4(6) = IIf(IsDBNull(MySqlDtr("no_bukti")) = True, "", MySqlDtr("no_bukti"))
                drjur4(7) = IIf(IsDBNull(MySqlDtr("Remarks")) = True, "", MySqlDtr("Remarks"))
                Select Case KartuTabungan
                    Case "1"
                        drjur4(8) = IIf(IsDBNull(MySqlDtr("total")) = True, 0, MySqlDtr("total"))
                    Case "2"
                        drjur4(9) = IIf(IsDBNull(MySqlDtr("total")) = True, 0, MySqlDtr("total"))
                End Select
                drjur4(11) = IIf(IsDBNull(MySqlDtr("noref")) = True, "", MySqlDtr("noref"))

                drjur4(16) = IIf(IsDBNull(MySqlDtr("jenis_sal")) = True, "", MySqlDtr("jenis_sal"))
                Try
                    tglEdit = MySqlDtr("date_edit")
                Catch ex As Exception
                    tglEdit = Now
                End Try
                drjur4(15) = tglEdit.ToString("yyyyMMddHHmmss")

                Bkbrt = drjur4(16).ToString.Trim
                If Bkbrt = "D" Then
                    drjur4(13) = drjur4(13) + (drjur4(8) - drjur4(9))
                ElseIf Bkbrt = "K" Then
                    drjur4(13) = drjur4(13) + (drjur4(9) - drjur4(8))
                End If


                If Format(tglDr, "yyyyMMdd").ToString < Format(DTPTgl1.Value, "yyyyMMdd").ToString Then
                    drjur4(17) = drjur4(13)

                End If

                rptdsGL.Tables("DtJurTrx").Rows.Add(drjur4)
            End While
            MySqlDtr.Close()

        Catch myerror As Exception
            ' After an error the message is shown and execution falls through to the report steps.
            ' The report is then built from the rows read before the failure.
            MessageBox.Show("Error Code " & myerror.Message)

        End Try
        MySqlConn.Close()


        strrek = ""
        Dim DRView As DataRow
        balsl = 0

        For Each DRView In rptdsGL.Tables("DtJurTrx").Select("", "cab,subrek,tgl,tglwkt,trno1,trno")
            For Each n In DtProyek.Select("Kode='" & Mid(DRView(2), 9, 2) & "'", "Kode")
                DRView(14) = n(1) & " - " & n(0)
                Exit For
            Next
            Bkbrt = DRView(16).ToString.Trim
            If Bkbrt = "D" Then
                ' A negative opening balance reverses the movement for "D" accounts. Opening -100
                ' with debit 50 and credit 0 adds -100 + 0 - 50 = -150 to column 18. Opening 100
                ' adds 100 + 50 - 0 = 150.
                If DRView(17) < 0 Then
                    DRView(18) = DRView(18) + (DRView(17) + DRView(9) - DRView(8))
                Else

                    DRView(18) = DRView(18) + (DRView(17) + DRView(8) - DRView(9))

                End If

            ElseIf Bkbrt = "K" Then
                ' "K" accounts mirror this. Opening -100 with credit 50 and debit 0 adds -100 + 0
                ' - 50 = -150. Opening 100 adds 100 + 50 - 0 = 150.
                If DRView(17) < 0 Then
                    DRView(18) = DRView(18) + (DRView(17) + DRView(8) - DRView(9))
                Else
                    DRView(18) = DRView(18) + (DRView(17) + DRView(9) - DRView(8))
                End If
            End If
        Next
        ' A new report object is built for this run and receives the dataset and the same three
        ' parameters as in the Preview handler.
        RptTrialBalance = New RptFrmGLTrialBalancePrint

        strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
        RptTrialBalance.SetDataSource(rptdsGL)
        RptTrialBalance.SetParameterValue("strperiod", "Periode : " & DTPTgl1.Value.ToString("dd-MM-yyyy") & " s/d " & DTPTgl2.Value.ToString("dd-MM-yyyy"))
        RptTrialBalance.SetParameterValue("strprinted", strprinted)
        RptTrialBalance.SetParameterValue("strcab", strnamkls)
        CRptV.Visible = True
        If CRptV.ReportSource IsNot RptTrialBalance AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = RptTrialBalance
        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If

    End Sub


    ''' <summary>
    ''' Every key release in the start picker copies the start into the end date. A date picked with
    ''' the mouse is not copied.
    ''' </summary>
    Private Sub DTPTgl1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl1.KeyUp
        DTPTgl2.Value = DTPTgl1.Value
    End Sub
End Class
