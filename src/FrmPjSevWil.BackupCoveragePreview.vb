' Builds a one-month report for a single branch that breaks sales and customer coverage down by
' area, sales area, cluster, subcluster and region code. The handler first fills an in-memory
' DtSevCluster table with one zeroed row per region of cluster type 1. It then runs a fixed
' sequence of queries over one open connection, and each one adds counts or sums into the matching
' row. The queries read from a MySqlDataReader that is closed before the next command runs. Rows
' are matched by a five-key Select, and only the first match is updated. The finished table feeds
' both a Crystal report viewer and a grid, but any exception aborts before either is shown.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports CrystalDecisions.Shared
Partial Public Class FrmPjSevWil
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole report synchronously on the UI thread with a wait cursor. Every exit path
    ''' resets the cursor to Default: the validation exit, the catch block and the normal end.
    ''' </summary>
    Private Sub BackuBtnPreview_Click(sender As System.Object, e As System.EventArgs)
        ' Export stays hidden while data is rebuilt and is shown again only at the very end. An
        ' error or validation exit therefore leaves it hidden.
        BtnExport.Visible = False
        Dim ReportDocument As RptFrmPjSevWil
        Dim lapPjal As DSLapPenjualan
        Dim CMD As MySqlCommand
        Dim MyConn As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim DREAD As MySqlDataReader
        Dim SQLquery As String
        Dim tothrg As Decimal, dischd As Decimal, disch As Decimal
        Dim trdate As Date
        Dim area As String, salesarea As String, cluster As String, subcluster As String, kdwil As String
        Dim strbranch As String
        ' Defaults to the global branch code. This is the value used when the branch combo is
        ' hidden, and it is kept if no DtBra row matches the typed text.
        strbranch = strgbra
        ' When the combo is visible an empty selection is rejected before any connection is made.
        If CboBra.Visible = True And CboBra.Text = "" Then
            ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong")
            CboBra.Focus()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        If CboBra.Visible = True Then
            ' Maps the displayed branch text (column 0 of DtBra) to its code (column 1), comparing
            ' trimmed values and stopping at the first match.
            For Each drbrach As DataRow In DtBra.Rows
                If CboBra.Text.Trim = drbrach(0).ToString.Trim Then
                    strbranch = drbrach(1)
                    Exit For
                End If
            Next
        End If

        ' A new dataset is created on every click, so counters always start from the table's fresh
        ' rows and never carry over from a previous run.
        lapPjal = New DSLapPenjualan
        SQLquery = ""
        MyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        lapPjal.Tables("DtSevCluster").Rows.Clear()
        Try
            MyConn.Open()
            ' Skeleton query: one row per area, sales area, cluster, subcluster and region code
            ' for cluster type 1 in this branch. The group by keeps each combination once, so
            ' later lookups find at most one row per key.
            SQLquery = "select a.`area`,a.`sales_area`,a.`cluster`,a.`subcluster`,b.`code`,b.`name` from `master_wilayah_cluster` a,`master_wilayah` b"
            SQLquery += " where a.branch=b.branch and a.subcluster=b.subcluster and a.`jenis_cluster`=1 and "
            SQLquery += " a.branch=@branch group by a.`area`,a.`sales_area`,a.`cluster`,a.`subcluster`,b.`code` order by a.`area`,a.`sales_area`,a.`cluster`,a.`subcluster`,b.`code`"
            CMD = New MySqlCommand(SQLquery, MyConn)
            CMD.Parameters.AddWithValue("@branch", strbranch.Trim)
            DREAD = CMD.ExecuteReader
            While DREAD.Read
                Dim drDH As DataRow
                drDH = lapPjal.Tables("DtSevCluster").NewRow
                ' Column 0 holds the combo's display text, not the branch code used in the
                ' queries.
                drDH(0) = CboBra.Text
                ' Null database values become empty strings, which is also what the later filters
                ' compare against. A region with a null area is therefore still matched by rows
                ' whose area is null.
                drDH(1) = IIf(IsDBNull(DREAD.Item("area")) = True, "", (DREAD.Item("area")))
                drDH(2) = IIf(IsDBNull(DREAD.Item("sales_area")) = True, "", (DREAD.Item("sales_area")))
                drDH(3) = IIf(IsDBNull(DREAD.Item("cluster")) = True, "", (DREAD.Item("cluster")))
                drDH(4) = IIf(IsDBNull(DREAD.Item("subcluster")) = True, "", (DREAD.Item("subcluster")))
                drDH(5) = IIf(IsDBNull(DREAD.Item("code")) = True, "", (DREAD.Item("code")))
                drDH(6) = IIf(IsDBNull(DREAD.Item("name")) = True, "", (DREAD.Item("name")))
                lapPjal.Tables("DtSevCluster").Rows.Add(drDH)
            End While
            DREAD.Close()
            'FINISH INSERT SELURUH WILAYAH
            SQLquery = "select d.`area`,d.`sales_area`,d.`cluster`,a.`code`,b.msisdn2,a.`wilayah`,c.subcluster from master_customer a,master_customer_sev b,master_wilayah c,master_wilayah_cluster d where a.`branch`=b.`branch` and a.code=b.cd_cust and a.`status`=1 and b.jenis='2' and LEFT(b.msisdn2,1)='0' and"
            SQLquery += " a.`branch`=c.`branch` and a.wilayah=c.code and a.`branch`=d.`branch` and c.`subcluster`=d.`subcluster` and d.`jenis_cluster`=1 and a.`branch`=@branch and a.`category` in ('1','2','6') group by d.`area`,d.`sales_area`,d.`cluster`,a.`code` order by d.`area`,d.`sales_area`,d.`cluster`,a.`code`"
            CMD = New MySqlCommand(SQLquery, MyConn)
            CMD.Parameters.AddWithValue("@branch", strbranch)
            DREAD = CMD.ExecuteReader
            While DREAD.Read
                area = IIf(IsDBNull(DREAD.Item("area")) = True, "", (DREAD.Item("area")))
                salesarea = IIf(IsDBNull(DREAD.Item("sales_area")) = True, "", (DREAD.Item("sales_area")))
                cluster = IIf(IsDBNull(DREAD.Item("cluster")) = True, "", (DREAD.Item("cluster")))
                subcluster = IIf(IsDBNull(DREAD.Item("subcluster")) = True, "", (DREAD.Item("subcluster")))
                kdwil = IIf(IsDBNull(DREAD.Item("wilayah")) = True, "", (DREAD.Item("wilayah")))
                ' The filter is built by string concatenation. A value containing an apostrophe
                ' produces an invalid expression, which throws and ends in the catch block.
                Dim ArrDT() As DataRow = lapPjal.Tables("DtSevCluster").Select("area='" & area.Trim & "' and sales_area='" & salesarea.Trim & "' and cluster='" & cluster.Trim & "' and subcluster='" & subcluster.Trim & "' and wilayah_kd='" & kdwil.Trim & "'", "area,sales_area,cluster,subcluster,wilayah_kd")
                For Each dr1 As DataRow In ArrDT
                    ' Only the first matching row is incremented. A customer whose region has no
                    ' skeleton row is simply not counted anywhere.
                    dr1(7) += 1
                    Exit For
                Next
            End While
            DREAD.Close()

            'PERHITUNGAN TARGET
            SQLquery = "select d.`area`,d.`sales_area`,d.`cluster`,a.`code`,a.`wilayah`,c.subcluster from master_customer a,master_wilayah c,master_wilayah_cluster d where a.`status`=1 and"
            SQLquery += " a.`branch`=c.`branch` and a.wilayah=c.code and a.`branch`=d.`branch` and c.`subcluster`=d.`subcluster` and d.`jenis_cluster`=1 and a.`branch`=@branch and a.`category` in ('1','2','6') group by d.`area`,d.`sales_area`,d.`cluster`,a.`code` order by d.`area`,d.`sales_area`,d.`cluster`,a.`code`"
            CMD = New MySqlCommand(SQLquery, MyConn)
            CMD.Parameters.AddWithValue("@branch", strbranch)
            DREAD = CMD.ExecuteReader
            While DREAD.Read
                area = IIf(IsDBNull(DREAD.Item("area")) = True, "", (DREAD.Item("area")))
                salesarea = IIf(IsDBNull(DREAD.Item("sales_area")) = True, "", (DREAD.Item("sales_area")))
                cluster = IIf(IsDBNull(DREAD.Item("cluster")) = True, "", (DREAD.Item("cluster")))
                subcluster = IIf(IsDBNull(DREAD.Item("subcluster")) = True, "", (DREAD.Item("subcluster")))
                kdwil = IIf(IsDBNull(DREAD.Item("wilayah")) = True, "", (DREAD.Item("wilayah")))
                Dim ArrDT() As DataRow = lapPjal.Tables("DtSevCluster").Select("area='" & area.Trim & "' and sales_area='" & salesarea.Trim & "' and cluster='" & cluster.Trim & "' and subcluster='" & subcluster.Trim & "' and wilayah_kd='" & kdwil.Trim & "'", "area,sales_area,cluster,subcluster,wilayah_kd")
                For Each dr1 As DataRow In ArrDT
                    dr1(18) += 1
                    Exit For
                Next
            End While
            DREAD.Close()

            ' Reads every invoice line for product category 3 on invoice types 001, 002 and 006 in
            ' the month and year of DtpTgl. Each line's amount is qty times price minus the line
            ' discount.
            SQLquery = "select a.trno,a.`trdate`,a.`disc` as disch,a.cd_cust,c.`name`,f.`area`,f.`sales_area`,f.cluster,e.subcluster,a.cd_wil,b.product,(b.qty*b.price)-b.disca as total from trhinvfa a,trdinvfc b,master_customer c,master_product d,`master_wilayah` e,`master_wilayah_cluster` f "
            SQLquery += " where a.branch=b.branch and a.trno=b.trno and a.`type` IN ('001','002','006') and a.branch=c.branch and a.cd_cust=c.code and b.product=d.product and d.category='3' "
            ' Month and year are concatenated as integers from the picker, while the branch goes
            ' through the parameter. Only the month and year of DtpTgl matter; its day is ignored.
            SQLquery += " and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and e.subcluster=f.subcluster and f.`jenis_cluster`=1 and a.branch=@branch and month(a.`trdate`)=" & DtpTgl.Value.Month & " and year(a.`trdate`)=" & DtpTgl.Value.Year & " group by a.trdate,a.trno,b.product,b.line order by a.`trdate`,a.trno,b.product,b.line"
            CMD = New MySqlCommand(SQLquery, MyConn)
            CMD.Parameters.AddWithValue("@branch", strbranch.Trim)
            DREAD = CMD.ExecuteReader
            While DREAD.Read
                ' trdate is read without a null check, so a null date would throw and abort the
                ' report.
                trdate = DREAD.Item("trdate")
                area = IIf(IsDBNull(DREAD.Item("area")) = True, "", (DREAD.Item("area")))
                salesarea = IIf(IsDBNull(DREAD.Item("sales_area")) = True, "", (DREAD.Item("sales_area")))
                cluster = IIf(IsDBNull(DREAD.Item("cluster")) = True, "", (DREAD.Item("cluster")))
                subcluster = IIf(IsDBNull(DREAD.Item("subcluster")) = True, "", (DREAD.Item("subcluster")))
                kdwil = IIf(IsDBNull(DREAD.Item("cd_wil")) = True, "", (DREAD.Item("cd_wil")))
                ' disch is the invoice header discount taken as a percentage and applied on top of
                ' the line amount already net of its own discount.
                disch = IIf(IsDBNull(DREAD.Item("disch")) = True, 0, (DREAD.Item("disch")))
                tothrg = IIf(IsDBNull(DREAD.Item("total")) = True, 0, (DREAD.Item("total")))
                ' For example, disch 10 on a line total of 500000 gives dischd 50000 and a net
                ' 450000. A discount of 0 or less leaves the total unchanged.
                If disch > 0 Then
                    dischd = (disch / 100) * tothrg
                    tothrg = tothrg - dischd
                End If

                Dim ArrDT() As DataRow = lapPjal.Tables("DtSevCluster").Select("area='" & area.Trim & "' and sales_area='" & salesarea.Trim & "' and cluster='" & cluster.Trim & "' and subcluster='" & subcluster.Trim & "' and wilayah_kd='" & kdwil.Trim & "'", "area,sales_area,cluster,subcluster,wilayah_kd")
                For Each dr1 As DataRow In ArrDT
                    ' Day of month picks the weekly bucket: days 1 to 7 go to column 8, 8 to 14 to
                    ' column 10, 15 to 21 to column 12, and 22 to 28 to column 14. Lines dated 29
                    ' to 31 fall through every case and add nothing.
                    Select Case trdate.Day
                        Case 1 To 7
                            dr1(8) += tothrg
                        Case 8 To 14
                            dr1(10) += tothrg
                        Case 15 To 21
                            dr1(12) += tothrg
                        Case 22 To 28
                            dr1(14) += tothrg
                    End Select
                    ' The month total is recomputed from the four weekly buckets after every line,
                    ' so it always equals their sum. Sales on days 29 to 31 never reach it.
                    dr1(16) = dr1(8) + dr1(10) + dr1(12) + dr1(14)
                    Exit For
                Next
            End While
            DREAD.Close()

            'PERHITUNGAN CALL CALL COVER TOKO
            SQLquery = "select a.cd_cust,f.`area`,f.`sales_area`,f.cluster,e.subcluster,a.cd_wil from trhinvfa a,master_product d,`master_wilayah` e,`master_wilayah_cluster` f "
            SQLquery += " where a.`type` IN ('001','002','006') and d.category='3' and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and "
            SQLquery += " e.subcluster=f.subcluster and f.`jenis_cluster`=1 and a.branch=@branch and year(a.`trdate`)=" & DtpTgl.Value.Year & " and month(a.`trdate`)=" & DtpTgl.Value.Month & " and (DAY(a.`trdate`) between 1 and 7) "
            ' The subquery keeps only invoices that contain at least one line for a category 3
            ' product in this branch.
            SQLquery += " and a.trno in (select x.trno from trdinvfc x,master_product y where x.branch=@branch and x.product=y.product and y.category='3') group by a.cd_cust order  by a.cd_cust "
            CMD = New MySqlCommand(SQLquery, MyConn)
            CMD.Parameters.AddWithValue("@branch", strbranch.Trim)
            ' A large timeout is set because this query joins invoice headers to the master tables
            ' and filters them through a subquery on the line table.
            CMD.CommandTimeout = 100000
            DREAD = CMD.ExecuteReader
            ' Because of the group by on cd_cust, each customer is credited to the region of one
            ' of its invoices. A customer buying in two regions in the same week adds 1 to only
            ' one of them.
            While DREAD.Read
                area = IIf(IsDBNull(DREAD.Item("area")) = True, "", (DREAD.Item("area")))
                salesarea = IIf(IsDBNull(DREAD.Item("sales_area")) = True, "", (DREAD.Item("sales_area")))
                cluster = IIf(IsDBNull(DREAD.Item("cluster")) = True, "", (DREAD.Item("cluster")))
                subcluster = IIf(IsDBNull(DREAD.Item("subcluster")) = True, "", (DREAD.Item("subcluster")))
                kdwil = IIf(IsDBNull(DREAD.Item("cd_wil")) = True, "", (DREAD.Item("cd_wil")))
                Dim ArrDT() As DataRow = lapPjal.Tables("DtSevCluster").Select("area='" & area.Trim & "' and sales_area='" & salesarea.Trim & "' and cluster='" & cluster.Trim & "' and subcluster='" & subcluster.Trim & "' and wilayah_kd='" & kdwil.Trim & "'", "area,sales_area,cluster,subcluster,wilayah_kd")
                For Each dr1 As DataRow In ArrDT
                    ' Column 9 is the count of distinct customers served in days 1 to 7.
                    dr1(9) += 1
                    Exit For
                Next
            End While
            DREAD.Close()

            ' Same coverage query for days 8 to 14, with results going to column 11.
            SQLquery = "select a.cd_cust,f.`area`,f.`sales_area`,f.cluster,e.subcluster,a.cd_wil from trhinvfa a,master_product d,`master_wilayah` e,`master_wilayah_cluster` f "
            SQLquery += " where a.`type` IN ('001','002','006') and d.category='3' and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and "
            SQLquery += " e.subcluster=f.subcluster and f.`jenis_cluster`=1 and a.branch=@branch and year(a.`trdate`)=" & DtpTgl.Value.Year & " and month(a.`trdate`)=" & DtpTgl.Value.Month & " and (DAY(a.`trdate`) between 8 and 14) "
            SQLquery += " and a.trno in (select x.trno from trdinvfc x,master_product y where x.branch=@branch and x.product=y.product and y.category='3') group by a.cd_cust order  by a.cd_cust "
            CMD = New MySqlCommand(SQLquery, MyConn)
            CMD.Parameters.AddWithValue("@branch", strbranch.Trim)
            CMD.CommandTimeout = 100000
            DREAD = CMD.ExecuteReader
            While DREAD.Read
                area = IIf(IsDBNull(DREAD.Item("area")) = True, "", (DREAD.Item("area")))
                salesarea = IIf(IsDBNull(DREAD.Item("sales_area")) = True, "", (DREAD.Item("sales_area")))
                cluster = IIf(IsDBNull(DREAD.Item("cluster")) = True, "", (DREAD.Item("cluster")))
                subcluster = IIf(IsDBNull(DREAD.Item("subcluster")) = True, "", (DREAD.Item("subcluster")))
                kdwil = IIf(IsDBNull(DREAD.Item("cd_wil")) = True, "", (DREAD.Item("cd_wil")))
                Dim ArrDT() As DataRow = lapPjal.Tables("DtSevCluster").Select("area='" & area.Trim & "' and sales_area='" & salesarea.Trim & "' and cluster='" & cluster.Trim & "' and subcluster='" & subcluster.Trim & "' and wilayah_kd='" & kdwil.Trim & "'", "area,sales_area,cluster,subcluster,wilayah_kd")
                For Each dr1 As DataRow In ArrDT
                    dr1(11) += 1
                    Exit For
                Next
            End While
            DREAD.Close()


            ' Same coverage query for days 15 to 21, with results going to column 13.
            SQLquery = "select a.cd_cust,f.`area`,f.`sales_area`,f.cluster,e.subcluster,a.cd_wil from trhinvfa a,master_product d,`master_wilayah` e,`master_wilayah_cluster` f "
            SQLquery += " where a.`type` IN ('001','002','006') and d.category='3' and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and "
            SQLquery += " e.subcluster=f.subcluster and f.`jenis_cluster`=1 and a.branch=@branch and year(a.`trdate`)=" & DtpTgl.Value.Year & " and month(a.`trdate`)=" & DtpTgl.Value.Month & " and (DAY(a.`trdate`) between 15 and 21) "
            SQLquery += " and a.trno in (select x.trno from trdinvfc x,master_product y where x.branch=@branch and x.product=y.product and y.category='3') group by a.cd_cust order  by a.cd_cust "
            CMD = New MySqlCommand(SQLquery, MyConn)
            CMD.Parameters.AddWithValue("@branch", strbranch.Trim)
            CMD.CommandTimeout = 100000
            DREAD = CMD.ExecuteReader
            While DREAD.Read
                area = IIf(IsDBNull(DREAD.Item("area")) = True, "", (DREAD.Item("area")))
                salesarea = IIf(IsDBNull(DREAD.Item("sales_area")) = True, "", (DREAD.Item("sales_area")))
                cluster = IIf(IsDBNull(DREAD.Item("cluster")) = True, "", (DREAD.Item("cluster")))
                subcluster = IIf(IsDBNull(DREAD.Item("subcluster")) = True, "", (DREAD.Item("subcluster")))
                kdwil = IIf(IsDBNull(DREAD.Item("cd_wil")) = True, "", (DREAD.Item("cd_wil")))
                Dim ArrDT() As DataRow = lapPjal.Tables("DtSevCluster").Select("area='" & area.Trim & "' and sales_area='" & salesarea.Trim & "' and cluster='" & cluster.Trim & "' and subcluster='" & subcluster.Trim & "' and wilayah_kd='" & kdwil.Trim & "'", "area,sales_area,cluster,subcluster,wilayah_kd")
                For Each dr1 As DataRow In ArrDT
                    dr1(13) += 1
                    Exit For
                Next
            End While
            DREAD.Close()

            ' Same coverage query for days 22 to 28, with results going to column 15.
            SQLquery = "select a.cd_cust,f.`area`,f.`sales_area`,f.cluster,e.subcluster,a.cd_wil from trhinvfa a,master_product d,`master_wilayah` e,`master_wilayah_cluster` f "
            SQLquery += " where a.`type` IN ('001','002','006') and d.category='3' and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and "
            SQLquery += " e.subcluster=f.subcluster and f.`jenis_cluster`=1 and a.branch=@branch and year(a.`trdate`)=" & DtpTgl.Value.Year & " and month(a.`trdate`)=" & DtpTgl.Value.Month & " and (DAY(a.`trdate`) between 22 and 28) "
            SQLquery += " and a.trno in (select x.trno from trdinvfc x,master_product y where x.branch=@branch and x.product=y.product and y.category='3') group by a.cd_cust order  by a.cd_cust "
            CMD = New MySqlCommand(SQLquery, MyConn)
            CMD.Parameters.AddWithValue("@branch", strbranch.Trim)
            CMD.CommandTimeout = 100000
            DREAD = CMD.ExecuteReader
            While DREAD.Read
                area = IIf(IsDBNull(DREAD.Item("area")) = True, "", (DREAD.Item("area")))
                salesarea = IIf(IsDBNull(DREAD.Item("sales_area")) = True, "", (DREAD.Item("sales_area")))
                cluster = IIf(IsDBNull(DREAD.Item("cluster")) = True, "", (DREAD.Item("cluster")))
                subcluster = IIf(IsDBNull(DREAD.Item("subcluster")) = True, "", (DREAD.Item("subcluster")))
                kdwil = IIf(IsDBNull(DREAD.Item("cd_wil")) = True, "", (DREAD.Item("cd_wil")))
                Dim ArrDT() As DataRow = lapPjal.Tables("DtSevCluster").Select("area='" & area.Trim & "' and sales_area='" & salesarea.Trim & "' and cluster='" & cluster.Trim & "' and subcluster='" & subcluster.Trim & "' and wilayah_kd='" & kdwil.Trim & "'", "area,sales_area,cluster,subcluster,wilayah_kd")
                For Each dr1 As DataRow In ArrDT
                    dr1(15) += 1
                    Exit For
                Next
            End While
            DREAD.Close()
            ' Coverage over days 1 to 28 as a whole, with results going to column 17. A customer
            ' who buys in weeks 1 and 3 adds 1 to column 9, 1 to column 13 and only 1 to column
            ' 17, so column 17 can be less than the sum of the weekly counts.
            SQLquery = "select a.cd_cust,f.`area`,f.`sales_area`,f.cluster,e.subcluster,a.cd_wil from trhinvfa a,master_product d,`master_wilayah` e,`master_wilayah_cluster` f "
            SQLquery += " where a.`type` IN ('001','002','006') and d.category='3' and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and "
            SQLquery += " e.subcluster=f.subcluster and f.`jenis_cluster`=1 and a.branch=@branch and year(a.`trdate`)=" & DtpTgl.Value.Year & " and month(a.`trdate`)=" & DtpTgl.Value.Month & " and (DAY(a.`trdate`) between 1 and 28) "
            SQLquery += " and a.trno in (select x.trno from trdinvfc x,master_product y where x.branch=@branch and x.product=y.product and y.category='3') group by a.cd_cust order  by a.cd_cust "
            CMD = New MySqlCommand(SQLquery, MyConn)
            CMD.Parameters.AddWithValue("@branch", strbranch.Trim)
            CMD.CommandTimeout = 100000
            DREAD = CMD.ExecuteReader
            While DREAD.Read
                area = IIf(IsDBNull(DREAD.Item("area")) = True, "", (DREAD.Item("area")))
                salesarea = IIf(IsDBNull(DREAD.Item("sales_area")) = True, "", (DREAD.Item("sales_area")))
                cluster = IIf(IsDBNull(DREAD.Item("cluster")) = True, "", (DREAD.Item("cluster")))
                subcluster = IIf(IsDBNull(DREAD.Item("subcluster")) = True, "", (DREAD.Item("subcluster")))
                kdwil = IIf(IsDBNull(DREAD.Item("cd_wil")) = True, "", (DREAD.Item("cd_wil")))
                Dim ArrDT() As DataRow = lapPjal.Tables("DtSevCluster").Select("area='" & area.Trim & "' and sales_area='" & salesarea.Trim & "' and cluster='" & cluster.Trim & "' and subcluster='" & subcluster.Trim & "' and wilayah_kd='" & kdwil.Trim & "'", "area,sales_area,cluster,subcluster,wilayah_kd")
                For Each dr1 As DataRow In ArrDT
                    dr1(17) += 1
                    Exit For
                Next
            End While
            DREAD.Close()


        Catch ex As Exception
            ' Any failure in the sequence shows the message, closes the connection and leaves.
            ' Rows filled so far are discarded, and the viewer keeps whatever report it showed
            ' before.
            MessageBox.Show("Error Code " & ex.Message)
            MyConn.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        ' The connection is closed only after all readers are done. The report works purely from
        ' the in-memory dataset from here on.
        MyConn.Close()

        ReportDocument = New RptFrmPjSevWil
        ' The report is bound to the whole dataset, so it reads DtSevCluster exactly as the
        ' queries above left it.
        ReportDocument.SetDataSource(lapPjal)
        ' The period parameter is the picker's month name and four-digit year, formatted with the
        ' current culture.
        ReportDocument.SetParameterValue("strperiod", DtpTgl.Value.ToString("MMMM yyyy"))
        CRptV.Visible = True
        ' The previously shown report document is disposed before it is replaced, so repeated
        ' previews do not keep old report engines alive.
        If CRptV.ReportSource IsNot ReportDocument AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = ReportDocument
        ' Printing and exporting from the viewer are enabled only when intPrint is 1. Any other
        ' value hides both buttons.
        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If
        Me.Cursor = Cursors.Default
        ' The grid is bound to the same DataTable instance the report uses, so both show identical
        ' figures.
        GrdCLuster.DataSource = lapPjal.Tables("DtSevCluster")
        BtnExport.Visible = True
    End Sub

End Class
