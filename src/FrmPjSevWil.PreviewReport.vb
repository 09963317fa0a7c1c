' Builds a monthly cluster sales report for one branch. The preview handler first splits the
' picked month into up to five Sunday-to-Saturday week ranges. It then fills one DtSevCluster row
' per area, sales area, cluster, subcluster and wilayah code from MySQL, and runs a fixed sequence
' of queries that add customer counts, weekly sales and weekly distinct-buyer counts onto those
' rows. Each later query finds its target row by filtering the table on the same five key values,
' so results whose keys match no header row are dropped. The filled dataset feeds a Crystal report
' with week labels as parameters and is also bound to the grid before the export button is shown
' again.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports System.Runtime.InteropServices
Imports CrystalDecisions.CrystalReports.Engine
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win
Partial Public Class FrmPjSevWil
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Everything runs in one pass on one open connection: validate the branch, derive the week
    ''' ranges, run the readers one after another, then bind the report and grid. Each reader is
    ''' closed before the next ExecuteReader because a MySQL connection allows only one open reader
    ''' at a time, so moving a query ahead of the previous Close would make it fail.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        ''EXPORT

        BtnExport.Visible = False

        Dim CrL As ReportDocument

        Dim MyConn As MySqlConnection = New MySqlConnection
        ' Dataset whose DtSevCluster table collects every figure; a fresh instance is created per
        ' click further down.
        Dim DtSet As DSLapPenjualan
        Dim StrSql As String
        Dim MyReader As MySqlDataReader

        Cursor = Cursors.WaitCursor

        ' Falls back to strgbra when the branch combo is hidden; when it is visible, the combo
        ' text is mapped to a code through DtBra below.
        Dim strbranch As String = strgbra
        ' Only enforced while the combo is visible; the cursor is restored before leaving because
        ' it was switched to the wait cursor just above.
        If CboBra.Visible And CboBra.Text = "" Then
            ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong")
            CboBra.Focus()
            Cursor = Cursors.Default
            Exit Sub
        End If
        If CboBra.Visible = True Then
            ' DtBra column 0 holds the text shown in the combo and column 1 the code used in the
            ' queries; the comparison is trimmed and the first match wins, and if nothing matches
            ' strbranch keeps the strgbra default.
            For Each R As DataRow In DtBra.Rows
                If CboBra.Text.Trim = (R.Item(0).ToString.Trim) Then
                    strbranch = R.Item(1)
                    Exit For
                End If
            Next
        End If
        ' Week ranges are built by moving tgl1 to the 1st of the month and then repeatedly jumping
        ' to the coming Saturday, with the day after each Saturday starting the next week.
        Dim tgl1 As Date = DtpTgl.Value
        Dim tgl As Integer = DtpTgl.Value.Day
        Dim st_tgl() As Integer = New Integer(4) {}
        Dim end_tgl() As Integer = New Integer(4) {}
        ' Example: with the 17th picked, tgl becomes 16 and AddDays(-16) lands on the 1st.
        tgl = tgl - 1
        tgl1 = tgl1.AddDays(-(tgl))
        st_tgl(0) = 1
        ''PENGECEKAN H-1 DULU BERAPA DAY OF WEEK POSISI SAAT INI
        tgl1 = tgl1.AddDays(6 - tgl1.DayOfWeek)
        ' W1 ends between day 1 and day 7, so W4 ends between day 22 and day 28 and always lies
        ' inside the month.
        end_tgl(0) = tgl1.Day

        tgl1 = tgl1.AddDays(1)
        st_tgl(1) = tgl1.Day
        tgl1 = tgl1.AddDays(6 - tgl1.DayOfWeek)
        end_tgl(1) = tgl1.Day

        tgl1 = tgl1.AddDays(1)
        st_tgl(2) = tgl1.Day
        tgl1 = tgl1.AddDays(6 - tgl1.DayOfWeek)
        end_tgl(2) = tgl1.Day

        tgl1 = tgl1.AddDays(1)
        st_tgl(3) = tgl1.Day
        tgl1 = tgl1.AddDays(6 - tgl1.DayOfWeek)
        end_tgl(3) = tgl1.Day
        ' A fifth week exists only if the day after W4's Saturday is still in the picked month.
        ' Its end is the month's last day rather than a Saturday, so a sixth partial week is
        ' folded in; a 31-day month starting on Saturday gives W5 23–31. A 28-day February
        ' starting on Sunday ends W4 on the 28th, so it has no W5.
        If tgl1.AddDays(1).Month = DtpTgl.Value.Month Then
            tgl1 = tgl1.AddDays(1)
            st_tgl(4) = tgl1.Day
            tgl1 = tgl1.AddDays(6 - tgl1.DayOfWeek)
            end_tgl(4) = Date.DaysInMonth(DtpTgl.Value.Year, DtpTgl.Value.Month)
        Else
            ' Zero marks an absent fifth week: the sales Select Case range 0 To 0 never matches a
            ' real day, and the visit-count queries branch on st_tgl(4) > 0.
            st_tgl(4) = 0
            end_tgl(4) = 0
        End If
        DtSet = New DSLapPenjualan
        StrSql = ""
        ' F_con builds the connection from the global server, user, password and database values
        ' and replaces the MySqlConnection created at declaration.
        MyConn = F_con(Strsvr, strusr, strpass, StrdbMain)

        ' The dataset was just created, so this Clear only guarantees the table is empty before
        ' header rows are added.
        DtSet.Tables("DtSevCluster").Rows.Clear()

        Try
            MyConn.Open()

            ''Start Header
            Dim area, sales_area, cluster, subcluster As String
            Dim wilayah_kd As String

            ' Header rows are one per area, sales area, cluster, subcluster and wilayah code for
            ' jenis_cluster=1 clusters of the branch. These rows are the only targets that every
            ' later query can add to.
            StrSql = "select a.`area`,a.`sales_area`,a.`cluster`,a.`subcluster`,b.`code`,b.`name` from `master_wilayah_cluster` a,`master_wilayah` b"
            StrSql = StrSql & " where a.branch=b.branch and a.subcluster=b.subcluster and a.`jenis_cluster`=1 and "
            StrSql = StrSql & " a.branch=@branch group by a.`area`,a.`sales_area`,a.`cluster`,a.`subcluster`,b.`code` order by a.`area`,a.`sales_area`,a.`cluster`,a.`subcluster`,b.`code`"
            Dim cmd As MySqlCommand = New MySqlCommand(StrSql, MyConn)
            cmd.Parameters.AddWithValue("@branch", strbranch.Trim)
            MyReader = cmd.ExecuteReader
            Do While MyReader.Read
                Dim DRow As DataRow = DtSet.Tables("DtSevCluster").NewRow
                ' Column 0 stores the combo text, not the code held in strbranch.
                DRow(0) = CboBra.Text
                ' NULL keys become empty strings, and the later queries convert their NULLs the
                ' same way, so a row with a missing key can still be matched by the filters.
                DRow(1) = IIf(IsDBNull(MyReader("area")), "", MyReader("area"))
                DRow(2) = IIf(IsDBNull(MyReader("sales_area")), "", MyReader("sales_area"))
                DRow(3) = IIf(IsDBNull(MyReader("cluster")), "", MyReader("cluster"))
                DRow(4) = IIf(IsDBNull(MyReader("subcluster")), "", MyReader("subcluster"))
                DRow(5) = IIf(IsDBNull(MyReader("code")), "", MyReader("code"))
                DRow(6) = IIf(IsDBNull(MyReader("name")), "", MyReader("name"))
                DtSet.Tables("DtSevCluster").Rows.Add(DRow)
            Loop
            MyReader.Close()


            ' Column 7 counts active customers in categories 1, 2 and 6 that have a
            ' master_customer_sev row of jenis '2' whose msisdn2 starts with '0'. Grouping by
            ' customer code returns each customer once.
            StrSql = "select d.`area`,d.`sales_area`,d.`cluster`,a.`code`,b.msisdn2,a.`wilayah`,c.subcluster from master_customer a,master_customer_sev b,master_wilayah c,master_wilayah_cluster d where a.`branch`=b.`branch` and a.code=b.cd_cust and a.`status`=1 and b.jenis='2' and LEFT(b.msisdn2,1)='0' and a.`branch`=c.`branch` and a.wilayah=c.code and a.`branch`=d.`branch` and c.`subcluster`=d.`subcluster` and d.`jenis_cluster`=1 and a.`branch`=@branch and a.`category` in ('1','2','6') group by d.`area`,d.`sales_area`,d.`cluster`,a.`code` order by d.`area`,d.`sales_area`,d.`cluster`,a.`code`"
            cmd = New MySqlCommand(StrSql, MyConn)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            MyReader = cmd.ExecuteReader
            Do While MyReader.Read
                area = IIf(IsDBNull(MyReader("area")), "", MyReader("area"))
                sales_area = IIf(IsDBNull(MyReader("sales_area")), "", MyReader("sales_area"))
                cluster = IIf(IsDBNull(MyReader("cluster")), "", MyReader("cluster"))
                subcluster = IIf(IsDBNull(MyReader("subcluster")), "", MyReader("subcluster"))
                wilayah_kd = IIf(IsDBNull(MyReader("wilayah")), "", MyReader("wilayah"))
                ' Quotes are doubled so that a key containing ' does not break the DataTable
                ' filter expression. Exit For adds only to the first matching row, and a result
                ' that matches no header row is ignored.
                For Each R As DataRow In DtSet.Tables("DtSevCluster").Select("area='" & area.Trim.Replace("'", "''") & "' and sales_area='" & sales_area.Trim.Replace("'", "''") & "' and cluster='" & cluster.Trim.Replace("'", "''") & "' and subcluster='" & subcluster.Trim.Replace("'", "''") & "' and wilayah_kd='" & wilayah_kd.Trim.Replace("'", "''") & "'", "area,sales_area,cluster,subcluster,wilayah_kd")
                    R.Item(7) += 1
                    Exit For
                Next
            Loop
            MyReader.Close()

            ''end header


            StrSql = "select d.`area`,d.`sales_area`,d.`cluster`,a.`code`,a.`wilayah`,c.subcluster from master_customer a,master_wilayah c,master_wilayah_cluster d where a.`status`=1 and a.`branch`=c.`branch` and a.wilayah=c.code and a.`branch`=d.`branch` and c.`subcluster`=d.`subcluster` and d.`jenis_cluster`=1 and a.`branch`=@branch and a.`category` in ('1','2','6') group by d.`area`,d.`sales_area`,d.`cluster`,a.`code` order by d.`area`,d.`sales_area`,d.`cluster`,a.`code`"
            ' The query above drops the SEV join and counts every active customer in categories 1,
            ' 2 and 6 into column 20, so column 7 is a subset of column 20 for the same row.
            cmd = New MySqlCommand(StrSql, MyConn)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            MyReader = cmd.ExecuteReader
            Do While MyReader.Read
                area = IIf(IsDBNull(MyReader("area")), "", MyReader("area"))
                sales_area = IIf(IsDBNull(MyReader("sales_area")), "", MyReader("sales_area"))
                cluster = IIf(IsDBNull(MyReader("cluster")), "", MyReader("cluster"))
                subcluster = IIf(IsDBNull(MyReader("subcluster")), "", MyReader("subcluster"))
                wilayah_kd = IIf(IsDBNull(MyReader("wilayah")), "", MyReader("wilayah"))
                For Each R As DataRow In DtSet.Tables("DtSevCluster").Select("area='" & area.Trim.Replace("'", "''") & "' and sales_area='" & sales_area.Trim.Replace("'", "''") & "' and cluster='" & cluster.Trim.Replace("'", "''") & "' and subcluster='" & subcluster.Trim.Replace("'", "''") & "' and wilayah_kd='" & wilayah_kd.Trim.Replace("'", "''") & "'", "area,sales_area,cluster,subcluster,wilayah_kd")
                    R.Item(20) += 1
                    Exit For
                Next
            Loop
            MyReader.Close()

            ' Sales are taken from invoice lines of the picked month and year with header type
            ' 001, 002 or 006 and product category '3'. Each line total is qty*price minus the
            ' line discount disca. Month and year are integers from the picker inserted into the
            ' text, while the branch goes in as a parameter.
            StrSql = "select a.trno,a.`trdate`,a.`disc` as disch,a.cd_cust,c.`name`,f.`area`,f.`sales_area`,f.cluster,e.subcluster,a.cd_wil,b.product,(b.qty*b.price)-b.disca as total from trhinvfa a,trdinvfc b,master_customer c,master_product d,`master_wilayah` e,`master_wilayah_cluster` f "
            StrSql = StrSql & " where a.branch=b.branch and a.trno=b.trno and a.`type` IN ('001','002','006') and a.branch=c.branch and a.cd_cust=c.code and b.product=d.product and d.category='3' "
            StrSql = StrSql & " and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and e.subcluster=f.subcluster and f.`jenis_cluster`=1 and a.branch=@branch and month(a.`trdate`)=" & DtpTgl.Value.Month & " and year(a.`trdate`)=" & DtpTgl.Value.Year & " group by a.trdate,a.trno,b.product,b.line order by a.`trdate`,a.trno,b.product,b.line"
            cmd = New MySqlCommand(StrSql, MyConn)
            cmd.Parameters.AddWithValue("@branch", strbranch.Trim)
            MyReader = cmd.ExecuteReader
            Dim tgltrs As Date
            Dim disch_trs, totaltrs, jumdisch As Decimal
            Do While MyReader.Read
                tgltrs = MyReader("trdate")
                area = IIf(IsDBNull(MyReader("area")), "", MyReader("area"))
                sales_area = IIf(IsDBNull(MyReader("sales_area")), "", MyReader("sales_area"))
                cluster = IIf(IsDBNull(MyReader("cluster")), "", MyReader("cluster"))
                subcluster = IIf(IsDBNull(MyReader("subcluster")), "", MyReader("subcluster"))
                wilayah_kd = IIf(IsDBNull(MyReader("cd_wil")), "", MyReader("cd_wil"))
                ' A NULL disc or total reads as 0, so a line with a NULL total adds nothing.
                disch_trs = IIf(IsDBNull(MyReader("disch")), 0, MyReader("disch"))
                totaltrs = IIf(IsDBNull(MyReader("total")), 0, MyReader("total"))
                ' The header disc is applied as a percentage of each line total. Example: disc 10
                ' on a line of 200000 gives jumdisch 20000, so 180000 is added. A disc of zero or
                ' below leaves the line unchanged.
                If disch_trs > 0 Then
                    jumdisch = (disch_trs / 100) * totaltrs
                    totaltrs = totaltrs - jumdisch
                End If

                For Each R As DataRow In DtSet.Tables("DtSevCluster").Select("area='" & area.Trim.Replace("'", "''") & "' and sales_area='" & sales_area.Trim.Replace("'", "''") & "' and cluster='" & cluster.Trim.Replace("'", "''") & "' and subcluster='" & subcluster.Trim.Replace("'", "''") & "' and wilayah_kd='" & wilayah_kd.Trim.Replace("'", "''") & "'", "area,sales_area,cluster,subcluster,wilayah_kd")
                    ' Case lo To hi matches when lo <= day <= hi, and the first week that fits
                    ' wins. In the Wednesday example, a sale on day 12 falls in W3 and goes to
                    ' column 12. Columns 8, 10, 12, 14 and 16 hold the W1–W5 sales.
                    Select Case tgltrs.Day
                        Case st_tgl(0) To end_tgl(0)
                            R.Item(8) += totaltrs
                        Case st_tgl(1) To end_tgl(1)
                            R.Item(10) += totaltrs
                        Case st_tgl(2) To end_tgl(2)
                            R.Item(12) += totaltrs
                        Case st_tgl(3) To end_tgl(3)
                            R.Item(14) += totaltrs
                        Case st_tgl(4) To end_tgl(4)
                            R.Item(16) += totaltrs
                    End Select
                    ' Column 18 is recomputed from the five week columns after every line, so it
                    ' always equals their sum for that row rather than being accumulated
                    ' separately.
                    R.Item(18) = R.Item(8) + R.Item(10) + R.Item(12) + R.Item(14) + R.Item(16)
                    Exit For
                Next
            Loop
            MyReader.Close()

            ''------- JML KUNJ ---------
            StrSql = "select a.cd_cust,f.`area`,f.`sales_area`,f.cluster,e.subcluster,a.cd_wil from trhinvfa a inner join trdinvfc b on a.branch=b.branch and a.trno=b.trno inner join master_product d on b.product=d.product,`master_wilayah` e,`master_wilayah_cluster` f "
            ' Visit counts go to columns 9, 11, 13, 15 and 17. For each week range, the query
            ' returns customers with at least one category '3' invoice of type 001, 002 or 006.
            ' Grouping by cd_cust returns each customer once per range, so several purchases in
            ' one week still add 1.
            StrSql = StrSql & " where a.`type` IN ('001','002','006') and d.category='3' and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and "
            ' Week 1 starts at the literal 1, which always equals st_tgl(0).
            StrSql = StrSql & " e.subcluster=f.subcluster and f.`jenis_cluster`=1 and a.branch=@branch and year(a.`trdate`)=" & DtpTgl.Value.Year & " and month(a.`trdate`)=" & DtpTgl.Value.Month & " and (DAY(a.`trdate`) between 1 and " & end_tgl(0) & ") "
            StrSql = StrSql & " and a.trno in (select trno from trdinvfc where branch=@branch) group by a.cd_cust order  by a.cd_cust "
            cmd = New MySqlCommand(StrSql, MyConn)
            cmd.Parameters.AddWithValue("@branch", strbranch.Trim)
            ' CommandTimeout is in seconds; this value lets these joined queries with a subquery
            ' run far longer than the default before failing.
            cmd.CommandTimeout = 100000
            MyReader = cmd.ExecuteReader
            Do While MyReader.Read
                area = IIf(IsDBNull(MyReader("area")), "", MyReader("area"))
                sales_area = IIf(IsDBNull(MyReader("sales_area")), "", MyReader("sales_area"))
                cluster = IIf(IsDBNull(MyReader("cluster")), "", MyReader("cluster"))
                subcluster = IIf(IsDBNull(MyReader("subcluster")), "", MyReader("subcluster"))
                wilayah_kd = IIf(IsDBNull(MyReader("cd_wil")), "", MyReader("cd_wil"))
                For Each R As DataRow In DtSet.Tables("DtSevCluster").Select("area='" & area.Trim.Replace("'", "''") & "' and sales_area='" & sales_area.Trim.Replace("'", "''") & "' and cluster='" & cluster.Trim.Replace("'", "''") & "' and subcluster='" & subcluster.Trim.Replace("'", "''") & "' and wilayah_kd='" & wilayah_kd.Trim.Replace("'", "''") & "'", "area,sales_area,cluster,subcluster,wilayah_kd")
                    ' Each returned customer adds 1 to the W1 visit column of the first matching
                    ' row.
                    R.Item(9) += 1
                    Exit For
                Next
            Loop
            MyReader.Close()


            StrSql = "select a.cd_cust,f.`area`,f.`sales_area`,f.cluster,e.subcluster,a.cd_wil from trhinvfa a inner join trdinvfc b on a.branch=b.branch and a.trno=b.trno inner join master_product d on b.product=d.product,`master_wilayah` e,`master_wilayah_cluster` f "
            StrSql = StrSql & " where a.`type` IN ('001','002','006') and d.category='3' and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and "
            ' Same query as week 1 with the W2 day range; results go to column 11.
            StrSql = StrSql & " e.subcluster=f.subcluster and f.`jenis_cluster`=1 and a.branch=@branch and year(a.`trdate`)=" & DtpTgl.Value.Year & " and month(a.`trdate`)=" & DtpTgl.Value.Month & " and (DAY(a.`trdate`) between " & st_tgl(1) & " and " & end_tgl(1) & ") "
            StrSql = StrSql & " and a.trno in (select trno from trdinvfc where branch=@branch) group by a.cd_cust order  by a.cd_cust "
            cmd = New MySqlCommand(StrSql, MyConn)
            cmd.Parameters.AddWithValue("@branch", strbranch.Trim)
            cmd.CommandTimeout = 100000
            MyReader = cmd.ExecuteReader
            Do While MyReader.Read
                area = IIf(IsDBNull(MyReader("area")), "", MyReader("area"))
                sales_area = IIf(IsDBNull(MyReader("sales_area")), "", MyReader("sales_area"))
                cluster = IIf(IsDBNull(MyReader("cluster")), "", MyReader("cluster"))
                subcluster = IIf(IsDBNull(MyReader("subcluster")), "", MyReader("subcluster"))
                wilayah_kd = IIf(IsDBNull(MyReader("cd_wil")), "", MyReader("cd_wil"))
                For Each R As DataRow In DtSet.Tables("DtSevCluster").Select("area='" & area.Trim.Replace("'", "''") & "' and sales_area='" & sales_area.Trim.Replace("'", "''") & "' and cluster='" & cluster.Trim.Replace("'", "''") & "' and subcluster='" & subcluster.Trim.Replace("'", "''") & "' and wilayah_kd='" & wilayah_kd.Trim.Replace("'", "''") & "'", "area,sales_area,cluster,subcluster,wilayah_kd")
                    R.Item(11) += 1
                    Exit For
                Next
            Loop
            MyReader.Close()


            StrSql = "select a.cd_cust,f.`area`,f.`sales_area`,f.cluster,e.subcluster,a.cd_wil from trhinvfa a inner join trdinvfc b on a.branch=b.branch and a.trno=b.trno inner join master_product d on b.product=d.product,`master_wilayah` e,`master_wilayah_cluster` f "
            StrSql = StrSql & " where a.`type` IN ('001','002','006') and d.category='3' and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and "
            ' W3 range; results go to column 13.
            StrSql = StrSql & " e.subcluster=f.subcluster and f.`jenis_cluster`=1 and a.branch=@branch and year(a.`trdate`)=" & DtpTgl.Value.Year & " and month(a.`trdate`)=" & DtpTgl.Value.Month & " and (DAY(a.`trdate`) between " & st_tgl(2) & " and " & end_tgl(2) & ") "
            StrSql = StrSql & " and a.trno in (select trno from trdinvfc where branch=@branch) group by a.cd_cust order  by a.cd_cust "
            cmd = New MySqlCommand(StrSql, MyConn)
            cmd.Parameters.AddWithValue("@branch", strbranch.Trim)
            cmd.CommandTimeout = 100000
            MyReader = cmd.ExecuteReader
            Do While MyReader.Read
                area = IIf(IsDBNull(MyReader("area")), "", MyReader("area"))
                sales_area = IIf(IsDBNull(MyReader("sales_area")), "", MyReader("sales_area"))
                cluster = IIf(IsDBNull(MyReader("cluster")), "", MyReader("cluster"))
                subcluster = IIf(IsDBNull(MyReader("subcluster")), "", MyReader("subcluster"))
                wilayah_kd = IIf(IsDBNull(MyReader("cd_wil")), "", MyReader("cd_wil"))
                For Each R As DataRow In DtSet.Tables("DtSevCluster").Select("area='" & area.Trim.Replace("'", "''") & "' and sales_area='" & sales_area.Trim.Replace("'", "''") & "' and cluster='" & cluster.Trim.Replace("'", "''") & "' and subcluster='" & subcluster.Trim.Replace("'", "''") & "' and wilayah_kd='" & wilayah_kd.Trim.Replace("'", "''") & "'", "area,sales_area,cluster,subcluster,wilayah_kd")
                    R.Item(13) += 1
                    Exit For
                Next
            Loop
            MyReader.Close()


            StrSql = "select a.cd_cust,f.`area`,f.`sales_area`,f.cluster,e.subcluster,a.cd_wil from trhinvfa a inner join trdinvfc b on a.branch=b.branch and a.trno=b.trno inner join master_product d on b.product=d.product,`master_wilayah` e,`master_wilayah_cluster` f "
            StrSql = StrSql & " where a.`type` IN ('001','002','006') and d.category='3' and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and "
            ' W4 range; results go to column 15.
            StrSql = StrSql & " e.subcluster=f.subcluster and f.`jenis_cluster`=1 and a.branch=@branch and year(a.`trdate`)=" & DtpTgl.Value.Year & " and month(a.`trdate`)=" & DtpTgl.Value.Month & " and (DAY(a.`trdate`) between " & st_tgl(3) & " and " & end_tgl(3) & ") "
            StrSql = StrSql & " and a.trno in (select trno from trdinvfc where branch=@branch) group by a.cd_cust order  by a.cd_cust "
            cmd = New MySqlCommand(StrSql, MyConn)
            cmd.Parameters.AddWithValue("@branch", strbranch.Trim)
            cmd.CommandTimeout = 100000
            MyReader = cmd.ExecuteReader
            Do While MyReader.Read
                area = IIf(IsDBNull(MyReader("area")), "", MyReader("area"))
                sales_area = IIf(IsDBNull(MyReader("sales_area")), "", MyReader("sales_area"))
                cluster = IIf(IsDBNull(MyReader("cluster")), "", MyReader("cluster"))
                subcluster = IIf(IsDBNull(MyReader("subcluster")), "", MyReader("subcluster"))
                wilayah_kd = IIf(IsDBNull(MyReader("cd_wil")), "", MyReader("cd_wil"))
                For Each R As DataRow In DtSet.Tables("DtSevCluster").Select("area='" & area.Trim.Replace("'", "''") & "' and sales_area='" & sales_area.Trim.Replace("'", "''") & "' and cluster='" & cluster.Trim.Replace("'", "''") & "' and subcluster='" & subcluster.Trim.Replace("'", "''") & "' and wilayah_kd='" & wilayah_kd.Trim.Replace("'", "''") & "'", "area,sales_area,cluster,subcluster,wilayah_kd")
                    R.Item(15) += 1
                    Exit For
                Next
            Loop
            MyReader.Close()


            ' The W5 visit query runs only when a fifth week exists; otherwise column 17 is left
            ' untouched.
            If st_tgl(4) > 0 Then
                StrSql = "select a.cd_cust,f.`area`,f.`sales_area`,f.cluster,e.subcluster,a.cd_wil from trhinvfa a inner join trdinvfc b on a.branch=b.branch and a.trno=b.trno inner join master_product d on b.product=d.product,`master_wilayah` e,`master_wilayah_cluster` f "
                StrSql = StrSql & " where a.`type` IN ('001','002','006') and d.category='3' and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and "
                StrSql = StrSql & " e.subcluster=f.subcluster and f.`jenis_cluster`=1 and a.branch=@branch and year(a.`trdate`)=" & DtpTgl.Value.Year & " and month(a.`trdate`)=" & DtpTgl.Value.Month & " and (DAY(a.`trdate`) between " & st_tgl(4) & " and " & end_tgl(4) & ") "
                StrSql = StrSql & " and a.trno in (select trno from trdinvfc where branch=@branch) group by a.cd_cust order  by a.cd_cust "
                cmd = New MySqlCommand(StrSql, MyConn)
                cmd.Parameters.AddWithValue("@branch", strbranch.Trim)
                cmd.CommandTimeout = 100000
                MyReader = cmd.ExecuteReader
                Do While MyReader.Read
                    area = IIf(IsDBNull(MyReader("area")), "", MyReader("area"))
                    sales_area = IIf(IsDBNull(MyReader("sales_area")), "", MyReader("sales_area"))
                    cluster = IIf(IsDBNull(MyReader("cluster")), "", MyReader("cluster"))
                    subcluster = IIf(IsDBNull(MyReader("subcluster")), "", MyReader("subcluster"))
                    wilayah_kd = IIf(IsDBNull(MyReader("cd_wil")), "", MyReader("cd_wil"))
                    For Each R As DataRow In DtSet.Tables("DtSevCluster").Select("area='" & area.Trim.Replace("'", "''") & "' and sales_area='" & sales_area.Trim.Replace("'", "''") & "' and cluster='" & cluster.Trim.Replace("'", "''") & "' and subcluster='" & subcluster.Trim.Replace("'", "''") & "' and wilayah_kd='" & wilayah_kd.Trim.Replace("'", "''") & "'", "area,sales_area,cluster,subcluster,wilayah_kd")
                        R.Item(17) += 1
                        Exit For
                    Next
                Loop
                MyReader.Close()


                StrSql = "select a.cd_cust,f.`area`,f.`sales_area`,f.cluster,e.subcluster,a.cd_wil from trhinvfa a inner join trdinvfc b on a.branch=b.branch and a.trno=b.trno inner join master_product d on b.product=d.product,`master_wilayah` e,`master_wilayah_cluster` f "
                StrSql = StrSql & " where a.`type` IN ('001','002','006') and d.category='3' and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and "
                ' Column 19 counts distinct customers across the whole month, from day 1 to the
                ' month's last day. A customer who bought in several weeks therefore counts once
                ' here but once per week in columns 9–17.
                StrSql = StrSql & " e.subcluster=f.subcluster and f.`jenis_cluster`=1 and a.branch=@branch and year(a.`trdate`)=" & DtpTgl.Value.Year & " and month(a.`trdate`)=" & DtpTgl.Value.Month & " and (DAY(a.`trdate`) between " & st_tgl(0) & " and " & end_tgl(4) & ") "
                StrSql = StrSql & " and a.trno in (select trno from trdinvfc where branch=@branch) group by a.cd_cust order  by a.cd_cust "
                cmd = New MySqlCommand(StrSql, MyConn)
                cmd.Parameters.AddWithValue("@branch", strbranch.Trim)
                cmd.CommandTimeout = 100000
                MyReader = cmd.ExecuteReader
                Do While MyReader.Read
                    area = IIf(IsDBNull(MyReader("area")), "", MyReader("area"))
                    sales_area = IIf(IsDBNull(MyReader("sales_area")), "", MyReader("sales_area"))
                    cluster = IIf(IsDBNull(MyReader("cluster")), "", MyReader("cluster"))
                    subcluster = IIf(IsDBNull(MyReader("subcluster")), "", MyReader("subcluster"))
                    wilayah_kd = IIf(IsDBNull(MyReader("cd_wil")), "", MyReader("cd_wil"))
                    For Each R As DataRow In DtSet.Tables("DtSevCluster").Select("area='" & area.Trim.Replace("'", "''") & "' and sales_area='" & sales_area.Trim.Replace("'", "''") & "' and cluster='" & cluster.Trim.Replace("'", "''") & "' and subcluster='" & subcluster.Trim.Replace("'", "''") & "' and wilayah_kd='" & wilayah_kd.Trim.Replace("'", "''") & "'", "area,sales_area,cluster,subcluster,wilayah_kd")
                        R.Item(19) += 1
                        Exit For
                    Next
                Loop
                MyReader.Close()
            Else
                StrSql = "select a.cd_cust,f.`area`,f.`sales_area`,f.cluster,e.subcluster,a.cd_wil from trhinvfa a inner join trdinvfc b on a.branch=b.branch and a.trno=b.trno inner join master_product d on b.product=d.product,`master_wilayah` e,`master_wilayah_cluster` f "
                StrSql = StrSql & " where a.`type` IN ('001','002','006') and d.category='3' and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and "
                ' Without a fifth week, W4 ends on the month's last day, so 1 to end_tgl(3) again
                ' covers the full month and column 19 means the same in both branches.
                StrSql = StrSql & " e.subcluster=f.subcluster and f.`jenis_cluster`=1 and a.branch=@branch and year(a.`trdate`)=" & DtpTgl.Value.Year & " and month(a.`trdate`)=" & DtpTgl.Value.Month & " and (DAY(a.`trdate`) between " & st_tgl(0) & " and " & end_tgl(3) & ") "
                StrSql = StrSql & " and a.trno in (select trno from trdinvfc where branch=@branch) group by a.cd_cust order  by a.cd_cust "
                cmd = New MySqlCommand(StrSql, MyConn)
                cmd.Parameters.AddWithValue("@branch", strbranch.Trim)
                cmd.CommandTimeout = 100000
                MyReader = cmd.ExecuteReader
                Do While MyReader.Read
                    area = IIf(IsDBNull(MyReader("area")), "", MyReader("area"))
                    sales_area = IIf(IsDBNull(MyReader("sales_area")), "", MyReader("sales_area"))
                    cluster = IIf(IsDBNull(MyReader("cluster")), "", MyReader("cluster"))
                    subcluster = IIf(IsDBNull(MyReader("subcluster")), "", MyReader("subcluster"))
                    wilayah_kd = IIf(IsDBNull(MyReader("cd_wil")), "", MyReader("cd_wil"))
                    For Each R As DataRow In DtSet.Tables("DtSevCluster").Select("area='" & area.Trim.Replace("'", "''") & "' and sales_area='" & sales_area.Trim.Replace("'", "''") & "' and cluster='" & cluster.Trim.Replace("'", "''") & "' and subcluster='" & subcluster.Trim.Replace("'", "''") & "' and wilayah_kd='" & wilayah_kd.Trim.Replace("'", "''") & "'", "area,sales_area,cluster,subcluster,wilayah_kd")
                        R.Item(19) += 1
                        Exit For
                    Next
                Loop
                MyReader.Close()
            End If


        Catch ex As Exception
            ' On any failure the handler leaves before the report and grid are rebound, so the
            ' viewer keeps its previous report and BtnExport stays hidden.
            MessageBox.Show("Error Code " & ex.Message)
            MyConn.Close()
            Cursor = Cursors.Default
            Exit Sub
        End Try
        MyConn.Close()

        ' The report takes the whole dataset as its source; the parameters supply the period
        ' caption and the five week labels.
        CrL = New RptFrmPjSevWil
        CrL.SetDataSource(DtSet)
        ' MMMM gives the month name in the current culture.
        CrL.SetParameterValue("strperiod", DtpTgl.Value.ToString("MMMM yyyy"))
        ' Labels read like "W1 - 1 / 4", and a missing fifth week shows "W5 - 0 / 0".
        CrL.SetParameterValue("w1", "W1 - " & st_tgl(0) & " / " & end_tgl(0))
        CrL.SetParameterValue("w2", "W2 - " & st_tgl(1) & " / " & end_tgl(1))
        CrL.SetParameterValue("w3", "W3 - " & st_tgl(2) & " / " & end_tgl(2))
        CrL.SetParameterValue("w4", "W4 - " & st_tgl(3) & " / " & end_tgl(3))
        CrL.SetParameterValue("w5", "W5 - " & st_tgl(4) & " / " & end_tgl(4))

        CRptV.Visible = True


        ' The previous report document is disposed only when it is a different object, which frees
        ' the resources of the last preview before the new one takes its place. Disposing the
        ' report that is about to be assigned would break it.
        If CRptV.ReportSource IsNot CrL AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = CrL
        ' An intPrint of 1 enables printing and exporting in the viewer; any other value hides
        ' both buttons.
        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If
        Cursor = Cursors.Default
        ' The grid is bound to the same table instance that the report uses, so the grid shows
        ' exactly the rows just previewed.
        GrdCLuster.DataSource = DtSet.Tables("DtSevCluster")
        BtnExport.Visible = True

    End Sub


End Class
