' Builds a report for one period and, optionally, one project code by summing debit and credit
' amounts per account from five MySQL sources into the dtneracat table of a DSGL dataset, then
' binding that dataset to a Crystal Reports viewer. Rows from every source are merged on the first
' six characters of the account number. When a dataset row with that prefix already exists, the
' amounts are added to it. Otherwise a new row is filled with the level names and side codes.
' After all five reads, one pass derives each row's net amount in column 7. The amount from
' Rugilaba is then posted to one configured account. This order matters because that posting
' writes column 7 directly and must come after the net pass.
Imports CrystalDecisions.CrystalReports.Engine
Imports MySql.Data.MySqlClient
Partial Public Class FrmGLNeraca
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole preview on the click. Every failure inside either Try shows a message and
    ''' returns before the viewer is touched, so a report shown earlier stays on screen.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click

        Dim ds As DSGL, rptdoc As RptFrmGLNeraca
        Dim sqlCmd As MySqlCommand, Rd As MySqlDataReader
        Dim Conn As New MySqlConnection, StrSQL As String = "", Stryearspace As String = "", Strfilter As String
        Dim str3rd As String, Strperiode As String = "", I2 As Integer
        Dim dblBAL1 As Decimal, dblru As Decimal
        Dim LvlNewCol As Boolean, STRJENISSALDO As String, Strprintby As String
        Dim KEYSEARCH As String, COL1 As String
        Strfilter = ""
        ' An empty period aborts before any connection is made. The selected period row supplies
        ' the year, the month and the heading text used below.
        If CboPeriod.Text.Trim = "" Then
            MessageBox.Show("Periode tidak boleh kosong")
            Exit Sub
        End If
        ' A value picked in CboBra is matched against the first column of DtProyek. The second
        ' column of the first match becomes Stryearspace, which switches every query below to its
        ' filtered form. With no selection or no match, Stryearspace stays empty and all accounts
        ' for strgbra are read.
        If CboBra.Text.Trim <> "" Then
            For Each DR As DataRow In DtProyek.Rows
                If CboBra.Text.Trim = DR(0).ToString.Trim Then
                    Stryearspace = DR(1)
                    Exit For
                End If
            Next
            If Stryearspace <> "" Then Strfilter = "Proyek/Cabang : " + Stryearspace + " - " + CboBra.Text
        End If
        ' The connection is only created here. It is opened inside the Try so that an open failure
        ' is reported through the same message box.
        Conn = F_con(Strsvr, strusr, strpass, StrdbGL)
        ' Cells(1) of the period row is read as year and month. For a value shaped YYYYMM, the
        ' first four characters go to @year and the last two are parsed here, so a trailing "07"
        ' gives 7. This parse runs outside the Try, so a non-numeric ending throws out of the
        ' handler instead of showing the message box.
        I2 = Integer.Parse(Microsoft.VisualBasic.Right(CboPeriod.ActiveRow.Cells(1).Text.Trim, 2))
        ' Both branches build the same query over trdjvfa lines joined to their trhjvfa headers.
        ' The filtered form adds only the test that characters 7 and 8 of norek equal @yearspace.
        If Stryearspace = "" Then
            Dim Strspacetahun As String = "Januari  Febuari  Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember "
            Strperiode = "Periode yang berakhir per " + CboPeriod.ActiveRow.Cells(2).Text.Trim
            ' Account numbers are cut at fixed positions. Character 1 is matched against
            ' master_tabel_rek, master_rek and master_rek_sub, characters 2-3 against the
            ' master_rek code and the master_rek_sub kd_rek, and characters 4-6 against the
            ' master_rek_sub code. For example, norek 12345678 joins on 1, 23 and 456, and 78 is
            ' the part compared with @yearspace. master_rek is left-joined, so a missing level-2
            ' name gives a null lvl2nm rather than dropping the row.
            StrSQL = "select b.`norek`,sum(b.`debet`) as debet,sum(b.`kredit`) as `kredit`,c.`name` as lvl1nm," + _
                     "b1.`name` as lvl2nm,d.`jenis_sal`,d.`name` as namrek,c.`jenis_sal` as `jenis_sal1` " + _
                     "from `trhjvfa` a,`trdjvfa` b left join `master_rek` b1 on (left(b.`norek`,1)=b1.`kd_tbl_rek` and MID(b.`norek`,2,2)=b1.`code`)," + _
                     "`master_tabel_rek` c,`master_rek_sub` d "
            StrSQL = StrSQL + " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`kd_rek` and MID(b.`norek`,4,3)=d.`code`"
            ' Only tables marked jenis_rek 'N' are kept. Grouping by norek yields one summed debit
            ' and credit pair per full account number.
            StrSQL = StrSQL + " and a.`branch`=@branch and year(a.`trdate`)=@year AND month(a.`trdate`)=@month and c.`jenis_rek`='N' and left(b.`norek`,1)=c.`code`  group by b.`norek` order by b.`norek`"
        Else
            Dim Strspacetahun As String = "Januari  Febuari  Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember "
            Strperiode = "Periode yang berakhir per " + CboPeriod.ActiveRow.Cells(2).Text.Trim
            StrSQL = "select b.`norek`,sum(b.`debet`) as debet,sum(b.`kredit`) as `kredit`,c.`name` as lvl1nm," + _
                     "b1.`name` as lvl2nm,d.`jenis_sal`,d.`name` as namrek,c.`jenis_sal` as `jenis_sal1` " + _
                     "from `trhjvfa` a,`trdjvfa` b left join `master_rek` b1 on (left(b.`norek`,1)=b1.`kd_tbl_rek` and MID(b.`norek`,2,2)=b1.`code`)," + _
                     "`master_tabel_rek` c,`master_rek_sub` d "
            StrSQL = StrSQL + " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`kd_rek` and MID(b.`norek`,4,3)=d.`code`"
            StrSQL = StrSQL + " and a.`branch`=@branch and year(a.`trdate`)=@year AND month(a.`trdate`)=@month and mid(b.`norek`,7,2)=@yearspace and c.`jenis_rek`='N' and left(b.`norek`,1)=c.`code`  group by b.`norek` order by b.`norek`"
        End If
        ' A fresh DSGL is filled on every click, so totals never carry over from an earlier
        ' preview.
        ds = New DSGL
        Try
            Conn.Open()
            sqlCmd = New MySqlCommand(StrSQL, Conn)
            ' CommandTimeout is in seconds, so each of these queries may run for hours before
            ' failing.
            sqlCmd.CommandTimeout = 10000
            sqlCmd.Parameters.AddWithValue("@branch", strgbra)
            sqlCmd.Parameters.AddWithValue("@year", Microsoft.VisualBasic.Left(CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            sqlCmd.Parameters.AddWithValue("@month", I2)
            ' @yearspace is added for both query forms, but only the filtered SQL contains that
            ' placeholder.
            sqlCmd.Parameters.AddWithValue("@yearspace", Stryearspace)
            Rd = sqlCmd.ExecuteReader
            dblBAL1 = 0
            dblru = 0
            ' This merge step is repeated for all five readers. Each result row is keyed on the
            ' first six characters of norek, so full account numbers sharing a prefix collapse
            ' into one dataset row. For 12345678 then 12345699, the second finds the row made for
            ' the first through the lvl3 filter and only adds its debit and credit.
            Do While Rd.Read
                LvlNewCol = False
                ' A null account number becomes an empty key, and Left of an empty string is
                ' empty, so all such rows merge under the empty prefix.
                KEYSEARCH = IIf(IsDBNull(Rd.Item("norek")), "", Rd.Item("norek"))
                STRJENISSALDO = IIf(IsDBNull(Rd.Item("jenis_sal1")), "", Rd.Item("jenis_sal1"))
                ' Select returns matching rows sorted by lvl3, and Exit For stops after the first,
                ' so at most one dataset row is updated per result row.
                For Each Rowaa As DataRow In ds.Tables("dtneracat").Select("lvl3='" + Microsoft.VisualBasic.Left(KEYSEARCH, 6) + "'", "lvl3")
                    Rowaa.Item(8) += IIf(IsDBNull(Rd.Item("debet")), 0, Rd.Item("debet"))
                    Rowaa.Item(9) += IIf(IsDBNull(Rd.Item("kredit")), 0, Rd.Item("kredit"))
                    LvlNewCol = True
                    Exit For
                Next
                ' A new row takes its names from the first result row seen with that prefix. Later
                ' rows with the same prefix only add amounts, so their own names are ignored.
                If Not LvlNewCol Then
                    Dim DR As DataRow = ds.Tables("dtneracat").NewRow
                    DR(0) = strcompany
                    ' Columns 1, 3 and 5 hold the 1-, 3- and 6-character prefixes of norek, one
                    ' per level of the account code. For 12345678 these are 1, 123 and 123456.
                    DR(1) = Microsoft.VisualBasic.Left(KEYSEARCH, 1)
                    DR(2) = IIf(IsDBNull(Rd.Item("lvl1nm")), "", Rd.Item("lvl1nm"))
                    DR(3) = Microsoft.VisualBasic.Left(KEYSEARCH, 3)
                    DR(4) = IIf(IsDBNull(Rd.Item("lvl2nm")), "", Rd.Item("lvl2nm"))
                    DR(5) = Microsoft.VisualBasic.Left(KEYSEARCH, 6)
                    DR(6) = IIf(IsDBNull(Rd.Item("namrek")), "", Rd.Item("namrek"))
                    DR(8) = IIf(IsDBNull(Rd.Item("debet")), 0, Rd.Item("debet"))
                    DR(9) = IIf(IsDBNull(Rd.Item("kredit")), 0, Rd.Item("kredit"))
                    ' Column 10 gets the side code of the top-level table (jenis_sal1) and column
                    ' 13 the side code of the detail account (jenis_sal). The net pass at the end
                    ' reads both.
                    DR(10) = STRJENISSALDO
                    DR(13) = IIf(IsDBNull(Rd.Item("jenis_sal")), "", Rd.Item("jenis_sal"))
                    ' Column 12 is set to 1 only when the account's first character equals
                    ' strkodeequitas. Otherwise it keeps its default.
                    If strkodeequitas.Trim = DR(1).ToString.Trim Then
                        DR(12) = 1
                    End If
                    ds.Tables("dtneracat").Rows.Add(DR)
                End If
            Loop
            ' Each reader is closed before the next command runs on the same connection, since a
            ' MySqlConnection allows only one open reader at a time.
            Rd.Close()

            ' Second source: trdjbfa lines summed per account and per header jenis_jurnal, so one
            ' account can return a row for each journal type.
            If Stryearspace = "" Then
                StrSQL = "select b.`norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as lvl1nm," _
                       + "b1.`name` as lvl2nm,d.`jenis_sal`,d.`name` as namrek,c.`jenis_sal` as `jenis_sal1` " _
                       + "from `trhjbfa` a,`trdjbfa` b left join `master_rek` b1 on (left(b.`norek`,1)=b1.`kd_tbl_rek` and MID(b.`norek`,2,2)=b1.`code`)," _
                       + "`master_tabel_rek` c,`master_rek_sub` d " _
                       + "where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`kd_rek` and MID(b.`norek`,4,3)=d.`code` "
                StrSQL = StrSQL + " and a.`branch`=@branch and year(a.`trdate`)=@year AND month(a.`trdate`)=@month and c.`jenis_rek`='N' and left(b.`norek`,1)=c.`code`  group by b.`norek`,a.`jenis_jurnal` order by b.`norek`,a.`jenis_jurnal`"
            Else
                StrSQL = "select b.`norek`,sum(b.`jumlah`) as `nilai`,a.`jenis_jurnal`,c.`name` as lvl1nm," _
                       + "b1.`name` as lvl2nm,d.`jenis_sal`,d.`name` as namrek,c.`jenis_sal` as `jenis_sal1` " _
                       + "from `trhjbfa` a,`trdjbfa` b left join `master_rek` b1 on (left(b.`norek`,1)=b1.`kd_tbl_rek` and MID(b.`norek`,2,2)=b1.`code`)," _
                       + "`master_tabel_rek` c,`master_rek_sub` d " _
                       + "where a.`branch`=b.`branch` and a.`trno`=b.`trno` and left(b.`norek`,1)=d.`kd_tbl_rek` and mid(b.`norek`,2,2)=d.`kd_rek` and MID(b.`norek`,4,3)=d.`code` "
                StrSQL = StrSQL + " and a.`branch`=@branch and year(a.`trdate`)=@year AND month(a.`trdate`)=@month and mid(b.`norek`,7,2)=@yearspace and c.`jenis_rek`='N' and left(b.`norek`,1)=c.`code`  group by b.`norek`,a.`jenis_jurnal` order by b.`norek`,a.`jenis_jurnal`"
            End If
            sqlCmd = New MySqlCommand(StrSQL, Conn)
            sqlCmd.CommandTimeout = 10000
            sqlCmd.Parameters.AddWithValue("@branch", strgbra)
            sqlCmd.Parameters.AddWithValue("@year", Microsoft.VisualBasic.Left(CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            sqlCmd.Parameters.AddWithValue("@month", I2)
            sqlCmd.Parameters.AddWithValue("@yearspace", Stryearspace)
            Rd = sqlCmd.ExecuteReader
            Do While Rd.Read
                LvlNewCol = False
                KEYSEARCH = IIf(IsDBNull(Rd.Item("norek")), "", Rd.Item("norek"))
                STRJENISSALDO = IIf(IsDBNull(Rd.Item("jenis_sal1")), "", Rd.Item("jenis_sal1"))
                str3rd = IIf(IsDBNull(Rd.Item("jenis_jurnal")), "", Rd.Item("jenis_jurnal"))
                For Each Rowaa As DataRow In ds.Tables("dtneracat").Select("lvl3='" + Microsoft.VisualBasic.Left(KEYSEARCH, 6) + "'", "lvl3")
                    ' jenis_jurnal 1 adds to column 9 (credit) and 2 to column 8 (debit). Any
                    ' other value still finds or creates the row but adds nothing.
                    Select Case str3rd
                        Case "1"
                            Rowaa.Item(9) += IIf(IsDBNull(Rd.Item("nilai")), 0, Rd.Item("nilai"))
                        Case "2"
                            Rowaa.Item(8) += IIf(IsDBNull(Rd.Item("nilai")), 0, Rd.Item("nilai"))
                    End Select
                    LvlNewCol = True
                    Exit For
                Next
                If Not LvlNewCol Then
                    Dim DR As DataRow = ds.Tables("dtneracat").NewRow
                    DR(0) = strcompany
                    DR(1) = Microsoft.VisualBasic.Left(KEYSEARCH, 1)
                    DR(2) = IIf(IsDBNull(Rd.Item("lvl1nm")), "", Rd.Item("lvl1nm"))
                    DR(3) = Microsoft.VisualBasic.Left(KEYSEARCH, 3)
                    DR(4) = IIf(IsDBNull(Rd.Item("lvl2nm")), "", Rd.Item("lvl2nm"))
                    DR(5) = Microsoft.VisualBasic.Left(KEYSEARCH, 6)
                    DR(6) = IIf(IsDBNull(Rd.Item("namrek")), "", Rd.Item("namrek"))
                    ' A new row gets only the one amount column chosen by jenis_jurnal. The other
                    ' amount column is not assigned here.
                    Select Case str3rd
                        Case "1"
                            DR(9) = IIf(IsDBNull(Rd.Item("nilai")), 0, Rd.Item("nilai"))
                        Case "2"
                            DR(8) = IIf(IsDBNull(Rd.Item("nilai")), 0, Rd.Item("nilai"))
                    End Select
                    DR(10) = STRJENISSALDO
                    DR(13) = IIf(IsDBNull(Rd.Item("jenis_sal")), "", Rd.Item("jenis_sal"))
                    If strkodeequitas.Trim = DR(1).ToString.Trim Then
                        DR(12) = 1
                    End If
                    ds.Tables("dtneracat").Rows.Add(DR)
                End If
            Loop
            Rd.Close()

            'aktifa dari jurnal
            If Stryearspace = "" Then
                ' Third source: the trhjbfa headers themselves, summed on their own norek and
                ' total without the line table. The mapping mirrors the second source:
                ' jenis_jurnal 1 goes to column 8 and 2 to column 9. As a result, a header's total
                ' and the lines under that same header land on opposite sides.
                StrSQL = "select a.`norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as lvl1nm," _
                       + "b1.`name` as lvl2nm,c.`jenis_sal`,c.`name` as namrek,b.`jenis_sal` as `jenis_sal1` " _
                       + "from `trhjbfa` a  left join `master_rek` b1 on (left(a.`norek`,1)=b1.`kd_tbl_rek` and MID(a.`norek`,2,2)=b1.`code`),`master_tabel_rek` b,`master_rek_sub` c " _
                       + "where left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`kd_rek` and MID(a.`norek`,4,3)=c.`code` "
                StrSQL = StrSQL + " and a.`branch`=@branch and year(a.`trdate`)=@year AND month(a.`trdate`)=@month and b.`jenis_rek`='N' and left(a.`norek`,1)=b.`code`  group by a.`norek`,a.`jenis_jurnal` order by a.`norek`,a.`jenis_jurnal`"
            Else
                StrSQL = "select a.`norek`,sum(a.`total`) as `nilai`,a.`jenis_jurnal`,b.`name` as lvl1nm," _
                       + "b1.`name` as lvl2nm,c.`jenis_sal`,c.`name` as namrek,b.`jenis_sal` as `jenis_sal1` " _
                       + "from `trhjbfa` a  left join `master_rek` b1 on (left(a.`norek`,1)=b1.`kd_tbl_rek` and MID(a.`norek`,2,2)=b1.`code`),`master_tabel_rek` b,`master_rek_sub` c " _
                       + "where left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`kd_rek` and MID(a.`norek`,4,3)=c.`code` "
                StrSQL = StrSQL + " and a.`branch`=@branch and year(a.`trdate`)=@year AND month(a.`trdate`)=@month and mid(a.`norek`,7,2)=@yearspace and b.`jenis_rek`='N' and left(a.`norek`,1)=b.`code`  group by a.`norek`,a.`jenis_jurnal` order by a.`norek`,a.`jenis_jurnal`"
            End If
            sqlCmd = New MySqlCommand(StrSQL, Conn)
            sqlCmd.CommandTimeout = 10000
            sqlCmd.Parameters.AddWithValue("@branch", strgbra)
            sqlCmd.Parameters.AddWithValue("@year", Microsoft.VisualBasic.Left(CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            sqlCmd.Parameters.AddWithValue("@month", I2)
            sqlCmd.Parameters.AddWithValue("@yearspace", Stryearspace)
            Rd = sqlCmd.ExecuteReader

            Do While Rd.Read
                LvlNewCol = False
                KEYSEARCH = IIf(IsDBNull(Rd.Item("norek")), "", Rd.Item("norek"))
                STRJENISSALDO = IIf(IsDBNull(Rd.Item("jenis_sal1")), "", Rd.Item("jenis_sal1"))
                str3rd = IIf(IsDBNull(Rd.Item("jenis_jurnal")), "", Rd.Item("jenis_jurnal"))
                For Each Rowaa As DataRow In ds.Tables("dtneracat").Select("lvl3='" + Microsoft.VisualBasic.Left(KEYSEARCH, 6) + "'", "lvl3")
                    Select Case str3rd
                        Case "1"
                            Rowaa.Item(8) += IIf(IsDBNull(Rd.Item("nilai")), 0, Rd.Item("nilai"))
                        Case "2"
                            Rowaa.Item(9) += IIf(IsDBNull(Rd.Item("nilai")), 0, Rd.Item("nilai"))
                    End Select
                    LvlNewCol = True
                    Exit For
                Next
                If Not LvlNewCol Then
                    Dim DR As DataRow = ds.Tables("dtneracat").NewRow
                    DR(0) = strcompany
                    DR(1) = Microsoft.VisualBasic.Left(KEYSEARCH, 1)
                    DR(2) = IIf(IsDBNull(Rd.Item("lvl1nm")), "", Rd.Item("lvl1nm"))
                    DR(3) = Microsoft.VisualBasic.Left(KEYSEARCH, 3)
                    DR(4) = IIf(IsDBNull(Rd.Item("lvl2nm")), "", Rd.Item("lvl2nm"))
                    DR(5) = Microsoft.VisualBasic.Left(KEYSEARCH, 6)
                    DR(6) = IIf(IsDBNull(Rd.Item("namrek")), "", Rd.Item("namrek"))
                    Select Case str3rd
                        Case "1"
                            DR(8) = IIf(IsDBNull(Rd.Item("nilai")), 0, Rd.Item("nilai"))
                        Case "2"
                            DR(9) = IIf(IsDBNull(Rd.Item("nilai")), 0, Rd.Item("nilai"))
                    End Select
                    DR(10) = STRJENISSALDO
                    DR(13) = IIf(IsDBNull(Rd.Item("jenis_sal")), "", Rd.Item("jenis_sal"))
                    If strkodeequitas.Trim = DR(1).ToString.Trim Then
                        DR(12) = 1
                    End If
                    ds.Tables("dtneracat").Rows.Add(DR)
                End If
            Loop
            Rd.Close()

            If Stryearspace = "" Then
                ' Fourth source: trhsafa rows selected by their period column instead of trdate.
                ' These rows already carry debit and credit and are summed per account.
                StrSQL = "select a.`norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`name` as lvl1nm," _
                       + "b1.`name` as lvl2nm,c.`jenis_sal`,c.`name` as namrek,b.`jenis_sal` as `jenis_sal1` " _
                       + "from `trhsafa` a left join `master_rek` b1 on (left(a.`norek`,1)=b1.`kd_tbl_rek` and MID(a.`norek`,2,2)=b1.`code`)," _
                       + "`master_tabel_rek` b,`master_rek_sub` c " _
                       + "where  left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`kd_rek` and MID(a.`norek`,4,3)=c.`code` "
                StrSQL = StrSQL + " and a.`branch`=@branch and year(a.`period`)=@year AND month(a.`period`)=@month and b.`jenis_rek`='N' and left(a.`norek`,1)=b.`code`  group by a.`norek` order by a.`norek`"
            Else
                StrSQL = "select a.`norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`name` as lvl1nm," _
                       + "b1.`name` as lvl2nm,c.`jenis_sal`,c.`name` as namrek,b.`jenis_sal` as `jenis_sal1` " _
                       + "from `trhsafa` a left join `master_rek` b1 on (left(a.`norek`,1)=b1.`kd_tbl_rek` and MID(a.`norek`,2,2)=b1.`code`)," _
                       + "`master_tabel_rek` b,`master_rek_sub` c " _
                       + "where left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`kd_rek` and MID(a.`norek`,4,3)=c.`code`  "
                StrSQL = StrSQL + " and a.`branch`=@branch and year(a.`period`)=@year AND month(a.`period`)=@month and mid(a.`norek`,7,2)=@yearspace and b.`jenis_rek`='N' and left(a.`norek`,1)=b.`code`  group by a.`norek` order by a.`norek`"
            End If
            sqlCmd = New MySqlCommand(StrSQL, Conn)
            sqlCmd.CommandTimeout = 10000
            sqlCmd.Parameters.AddWithValue("@branch", strgbra)
            sqlCmd.Parameters.AddWithValue("@year", Microsoft.VisualBasic.Left(CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            sqlCmd.Parameters.AddWithValue("@month", I2)
            sqlCmd.Parameters.AddWithValue("@yearspace", Stryearspace)
            Rd = sqlCmd.ExecuteReader

            Do While Rd.Read
                LvlNewCol = False
                KEYSEARCH = IIf(IsDBNull(Rd.Item("norek")), "", Rd.Item("norek"))
                ' This loop reads the detail side code into STRJENISSALDO and writes it to column
                ' 13, while jenis_sal1 goes to column 10 straight from the reader. The columns end
                ' up with the same meaning as in the other loops.
                STRJENISSALDO = IIf(IsDBNull(Rd.Item("jenis_sal")), "", Rd.Item("jenis_sal"))
                COL1 = IIf(IsDBNull(Rd.Item("namrek")), "", Rd.Item("namrek"))
                For Each Rowaa As DataRow In ds.Tables("dtneracat").Select("lvl3='" + Microsoft.VisualBasic.Left(KEYSEARCH, 6) + "'", "lvl3")
                    Rowaa.Item(8) += IIf(IsDBNull(Rd.Item("debet")), 0, Rd.Item("debet"))
                    Rowaa.Item(9) += IIf(IsDBNull(Rd.Item("kredit")), 0, Rd.Item("kredit"))
                    LvlNewCol = True
                    Exit For
                Next
                If Not LvlNewCol Then
                    Dim DR As DataRow = ds.Tables("dtneracat").NewRow
                    DR(0) = strcompany
                    DR(1) = Microsoft.VisualBasic.Left(KEYSEARCH, 1)
                    DR(2) = IIf(IsDBNull(Rd.Item("lvl1nm")), "", Rd.Item("lvl1nm"))
                    DR(3) = Microsoft.VisualBasic.Left(KEYSEARCH, 3)
                    DR(4) = IIf(IsDBNull(Rd.Item("lvl2nm")), "", Rd.Item("lvl2nm"))
                    DR(5) = Microsoft.VisualBasic.Left(KEYSEARCH, 6)
                    DR(6) = COL1
                    DR(13) = STRJENISSALDO
                    DR(8) = IIf(IsDBNull(Rd.Item("debet")), 0, Rd.Item("debet"))
                    DR(9) = IIf(IsDBNull(Rd.Item("kredit")), 0, Rd.Item("kredit"))
                    DR(10) = IIf(IsDBNull(Rd.Item("jenis_sal1")), "", Rd.Item("jenis_sal1"))
                    If strkodeequitas.Trim = DR(1).ToString.Trim Then
                        DR(12) = 1
                    End If
                    ds.Tables("dtneracat").Rows.Add(DR)
                End If
            Loop
            Rd.Close()

            If Stryearspace = "" Then
                ' Fifth source: saldo_rekening for the same period, filtered the same way as the
                ' trhsafa query and merged like the others.
                StrSQL = "select a.`norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`name` as lvl1nm," _
                       & "b1.`name` as lvl2nm,c.`jenis_sal`,c.`name` as namrek,b.`jenis_sal` as `jenis_sal1` "
                StrSQL = StrSQL + " from `saldo_rekening` a left join `master_rek` b1 on (left(a.`norek`,1)=b1.`kd_tbl_rek` and MID(a.`norek`,2,2)=b1.`code`),`master_tabel_rek` b,`master_rek_sub` c where "
                StrSQL = StrSQL + " left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`kd_rek` and MID(a.`norek`,4,3)=c.`code` "
                StrSQL = StrSQL + " and a.`branch`=@branch and year(a.`period`)=@year AND month(a.`period`)=@month and b.`jenis_rek`='N' and left(a.`norek`,1)=b.`code`  group by a.`norek` order by a.`norek`"
            Else
                StrSQL = "select a.`norek`,sum(a.`debet`) as debet,sum(a.`kredit`) as `kredit`,b.`name` as lvl1nm," _
                       & "b1.`name` as lvl2nm,c.`jenis_sal`,c.`name` as namrek,b.`jenis_sal` as `jenis_sal1` "
                StrSQL = StrSQL + " from `saldo_rekening` a left join `master_rek` b1 on (left(a.`norek`,1)=b1.`kd_tbl_rek` and MID(a.`norek`,2,2)=b1.`code`),`master_tabel_rek` b,`master_rek_sub` c where"
                StrSQL = StrSQL + " left(a.`norek`,1)=c.`kd_tbl_rek` and mid(a.`norek`,2,2)=c.`kd_rek` and MID(a.`norek`,4,3)=c.`code`  "
                StrSQL = StrSQL + " and a.`branch`=@branch and year(a.`period`)=@year AND month(a.`period`)=@month and mid(a.`norek`,7,2)=@yearspace and b.`jenis_rek`='N' and left(a.`norek`,1)=b.`code`  group by a.`norek` order by a.`norek`"
            End If
            sqlCmd = New MySqlCommand(StrSQL, Conn)
            sqlCmd.CommandTimeout = 10000
            sqlCmd.Parameters.AddWithValue("@branch", strgbra)
            sqlCmd.Parameters.AddWithValue("@year", Microsoft.VisualBasic.Left(CboPeriod.ActiveRow.Cells(1).Text.Trim, 4))
            sqlCmd.Parameters.AddWithValue("@month", I2)
            sqlCmd.Parameters.AddWithValue("@yearspace", Stryearspace)
            Rd = sqlCmd.ExecuteReader
            Do While Rd.Read
                LvlNewCol = False
                KEYSEARCH = IIf(IsDBNull(Rd.Item("norek")), "", Rd.Item("norek"))
                STRJENISSALDO = IIf(IsDBNull(Rd.Item("jenis_sal1")), "", Rd.Item("jenis_sal1"))
                For Each Rowaa As DataRow In ds.Tables("dtneracat").Select("lvl3='" + Microsoft.VisualBasic.Left(KEYSEARCH, 6) + "'", "lvl3")
                    Rowaa.Item(8) += IIf(IsDBNull(Rd.Item("debet")), 0, Rd.Item("debet"))
                    Rowaa.Item(9) += IIf(IsDBNull(Rd.Item("kredit")), 0, Rd.Item("kredit"))
                    LvlNewCol = True
                    Exit For
                Next
                If Not LvlNewCol Then
                    Dim DR As DataRow = ds.Tables("dtneracat").NewRow
                    DR(0) = strcompany
                    DR(1) = Microsoft.VisualBasic.Left(KEYSEARCH, 1)
                    DR(2) = IIf(IsDBNull(Rd.Item("lvl1nm")), "", Rd.Item("lvl1nm"))
                    DR(3) = Microsoft.VisualBasic.Left(KEYSEARCH, 3)
                    DR(4) = IIf(IsDBNull(Rd.Item("lvl2nm")), "", Rd.Item("lvl2nm"))
                    DR(5) = Microsoft.VisualBasic.Left(KEYSEARCH, 6)
                    DR(6) = IIf(IsDBNull(Rd.Item("namrek")), "", Rd.Item("namrek"))
                    DR(8) = IIf(IsDBNull(Rd.Item("debet")), 0, Rd.Item("debet"))
                    DR(9) = IIf(IsDBNull(Rd.Item("kredit")), 0, Rd.Item("kredit"))
                    DR(10) = STRJENISSALDO
                    DR(13) = IIf(IsDBNull(Rd.Item("jenis_sal")), "", Rd.Item("jenis_sal"))
                    If strkodeequitas.Trim = DR(1).ToString.Trim Then
                        DR(12) = 1
                    End If
                    ds.Tables("dtneracat").Rows.Add(DR)
                End If
            Loop
            Rd.Close()
            ' Net pass, run once after all five sources are merged. Column 13 chooses which side
            ' counts as positive. For D, debit 500 and credit 200 give 300; for K they give -300.
            ' If column 10 names the other side, the sign is flipped, so a D account under a K
            ' table shows -300. Rows whose column 13 is neither D nor K keep column 7 unset.
            If ds.Tables("dtneracat").Rows.Count > 0 Then
                For Each DRsal As DataRow In ds.Tables("dtneracat").Rows
                    Select Case DRsal(13).ToString.Trim
                        Case "D"
                            DRsal(7) = DRsal(8) - DRsal(9)
                            If DRsal(10).ToString.Trim = "K" Then
                                DRsal(7) = -DRsal(7)
                            End If
                        Case "K"
                            DRsal(7) = DRsal(9) - DRsal(8)
                            If DRsal(10).ToString.Trim = "D" Then
                                DRsal(7) = -DRsal(7)
                            End If
                    End Select
                    ' Column 11 encodes the table side as 1 for D and 2 for K. Any other code
                    ' leaves it unset.
                    Select Case DRsal(10).ToString.Trim
                        Case "D"
                            DRsal(11) = 1
                        Case "K"
                            DRsal(11) = 2
                    End Select
                Next
            End If
        Catch ex As Exception
            ' An error in any of the five queries or in the net pass discards the partial dataset
            ' and returns without changing the viewer.
            MessageBox.Show("Error Code " + ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        ' The connection is closed here and reopened below only when there is a profit or loss to
        ' add. After an error it is closed in the Catch and no report is built.
        Conn.Close()

        ' Rugilaba gets the same project filter. Only a non-zero result triggers the extra account
        ' lookup and posting.
        Dim dblrugiprev As Decimal = Rugilaba(Stryearspace)
        If Not dblrugiprev = 0 Then
            Dim drnew As DataRow
            Try
                Conn.Open()
                ' The target is account Strlrthnberjalan in master_rek_sub2, joined with the same
                ' position rules as above. Because of limit 1, at most one row is read. With a
                ' project filter, characters 7-8 of that account must also equal @yearspace, or
                ' nothing is posted.
                If Stryearspace = "" Then
                    StrSQL = "select a.account,b.`name` as lvl1nm," _
                           + "b1.`name` as lvl2nm,c.`jenis_sal`,c.`name` as namrek,b.`jenis_sal` as `jenis_sal1` " _
                           + "from `master_rek_sub2` a left join `master_rek` b1 on (left(a.`account`,1)=b1.`kd_tbl_rek` and MID(a.`account`,2,2)=b1.`code`),`master_tabel_rek` b,`master_rek_sub` c " _
                           + "where  left(a.`account`,1)=c.`kd_tbl_rek` and mid(a.`account`,2,2)=c.`kd_rek` and MID(a.`account`,4,3)=c.`code` "
                    StrSQL = StrSQL + " and left(a.`account`,1)=b.`code`  and a.account=@account limit 1"
                Else
                    StrSQL = "select a.account,b.`name` as lvl1nm," _
                           + "b1.`name` as lvl2nm,c.`jenis_sal`,c.`name` as namrek,b.`jenis_sal` as `jenis_sal1` " _
                           + "from `master_rek_sub2` a left join `master_rek` b1 on (left(a.`account`,1)=b1.`kd_tbl_rek` and MID(a.`account`,2,2)=b1.`code`),`master_tabel_rek` b,`master_rek_sub` c " _
                           + "where  left(a.`account`,1)=c.`kd_tbl_rek` and mid(a.`account`,2,2)=c.`kd_rek` and MID(a.`account`,4,3)=c.`code` "
                    StrSQL = StrSQL + " and left(a.`account`,1)=b.`code` and mid(a.`account`,7,2)=@yearspace and a.account=@account limit 1"
                End If
                sqlCmd = New MySqlCommand(StrSQL, Conn)
                sqlCmd.Parameters.AddWithValue("@yearspace", Stryearspace)
                sqlCmd.Parameters.AddWithValue("@account", Strlrthnberjalan)
                Rd = sqlCmd.ExecuteReader
                Do While Rd.Read
                    LvlNewCol = False
                    KEYSEARCH = IIf(IsDBNull(Rd.Item("account")), "", Rd.Item("account"))
                    STRJENISSALDO = IIf(IsDBNull(Rd.Item("jenis_sal1")), "", Rd.Item("jenis_sal1"))
                    ' An existing row with the account's six-character prefix gets the amount
                    ' added straight to column 7. Since this runs after the net pass, the amount
                    ' is never sign-flipped by columns 10 or 13.
                    For Each Rowaa As DataRow In ds.Tables("dtneracat").Select("lvl3='" + Microsoft.VisualBasic.Left(KEYSEARCH, 6) + "'", "lvl3")
                        Rowaa.Item(7) += dblrugiprev
                        LvlNewCol = True
                        Exit For
                    Next
                    ' Without such a row, a new one is added carrying only the amount in column 7,
                    ' with columns 8, 9 and 13 not assigned. Column 11 is set here because the net
                    ' pass has already run.
                    If Not LvlNewCol Then
                        drnew = ds.Tables("dtneracat").NewRow
                        drnew(0) = strcompany
                        drnew(1) = Microsoft.VisualBasic.Left(KEYSEARCH, 1)
                        drnew(2) = IIf(IsDBNull(Rd.Item("lvl1nm")), "", Rd.Item("lvl1nm"))
                        drnew(3) = Microsoft.VisualBasic.Left(KEYSEARCH, 3)
                        drnew(4) = IIf(IsDBNull(Rd.Item("lvl2nm")), "", Rd.Item("lvl2nm"))
                        drnew(5) = Microsoft.VisualBasic.Left(KEYSEARCH, 6)
                        drnew(6) = IIf(IsDBNull(Rd.Item("namrek")), "", Rd.Item("namrek"))
                        drnew(7) = dblrugiprev
                        drnew(10) = STRJENISSALDO
                        ' This row is always marked in column 12, whether or not its first
                        ' character matches strkodeequitas.
                        drnew(12) = 1
                        Select Case STRJENISSALDO
                            Case "D"
                                drnew(11) = 1
                            Case "K"
                                drnew(11) = 2
                        End Select
                        ds.Tables("dtneracat").Rows.Add(drnew)
                    End If
                Loop
                Rd.Close()
            Catch ex As Exception
                MessageBox.Show("Error Code " + ex.Message)
                ' A failure here also stops before the report is built, even though the main
                ' dataset was already complete.
                Conn.Close()
                Exit Sub
            End Try
            ' The connection is closed after the lookup, so none stays open while the report is
            ' shown.
            Conn.Close()
        End If
        ' A new report object is created on each click. It receives the filled dataset and the
        ' period heading through the strperiod parameter.
        rptdoc = New RptFrmGLNeraca
        Strprintby = "Printed by: " + strusr.ToUpper.Trim + "\" + CStr(Now.Year) + _
                    Microsoft.VisualBasic.Right("00" + CStr(Now.Month), 2) + Microsoft.VisualBasic.Right("00" + CStr(Now.Day), 2) + _
                    "\" + Microsoft.VisualBasic.Right("00" + CStr(Now.TimeOfDay.Hours()), 2) + Microsoft.VisualBasic.Right("00" + CStr(Now.TimeOfDay.Minutes()), 2) + Microsoft.VisualBasic.Right("00" + CStr(Now.TimeOfDay.Seconds()), 2)
        rptdoc.SetDataSource(ds)
        rptdoc.SetParameterValue("strperiod", Strperiode)
        CRptV.Visible = True
        ' The previous report source is disposed before it is replaced, unless it is this same
        ' object, so repeated previews do not keep old report documents alive.
        If CRptV.ReportSource IsNot rptdoc AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = rptdoc
        ' Print and export buttons are shown only when intPrint equals 1. Any other value hides
        ' both.
        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If
    End Sub

End Class
