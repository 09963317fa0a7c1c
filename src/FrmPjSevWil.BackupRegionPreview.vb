' Builds a monthly per-territory summary for one branch and shows it in the form's report viewer.
' The click handler first resolves a branch code. It then fills the DtSevCluster table of a fresh
' DSLapPenjualan with one row per territory of cluster type 1. Further queries are matched back to
' those rows by area, sales_area, cluster, subcluster and wilayah_kd to add counts and sums. All
' queries share one connection, opened inside the Try and closed after it; the territory rows must
' be loaded first because every later step only updates existing rows. The filled dataset and the
' period text are then bound to a new RptFrmPjSevWil.
Imports MySql.Data.MySqlClient

Partial Public Class FrmPjSevWil
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the branch from CboBra and the period from DtpTgl. The wait cursor set below is put
    ''' back on the early validation return and at the end of the method.
    ''' </summary>
    Private Sub BACKUPBtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim CRpt As RptFrmPjSevWil
        Dim Cmd As MySqlCommand
        Dim Con As New MySqlConnection

        Me.Cursor = Cursors.WaitCursor

        Dim MyReader As MySqlDataReader
        Dim Query, cbg As String
        ' Default branch code, used when CboBra is hidden or when its text matches no row of
        ' DtBra.
        cbg = NorneMexMod.strgbra

        ' When the branch combo is shown it must have text. Otherwise an error marker is put on
        ' it, focus moves there, the cursor is restored and the method leaves before any database
        ' work.
        If CboBra.Visible = True And CboBra.Text = "" Then ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong") : CboBra.Focus() : Me.Cursor = Cursors.Default : Return
        If CboBra.Visible = True Then
            ' Maps the displayed branch text in column 0 of DtBra to its code in column 1,
            ' comparing trimmed text. The first match wins, and the GoTo leaves the loop.
            For Each DRx As DataRow In DtBra.Rows
                If CboBra.Text.Trim = DRx(0).ToString.Trim Then
                    cbg = DRx(1)
                    GoTo lanjuti
                End If
            Next
        End If

lanjuti:

        ' A new dataset is made on each click, so no counts carry over from a previous preview.
        Dim DSImp As New DSLapPenjualan
        '------------------
        Dim D2 As Decimal
        Dim D3 As Decimal
        Dim d4 As Decimal
        Dim DT1 As Date
        Dim str2, str3, str4, str5, str6 As String

        Dim frow As DataRow
        '------------------

        Query = ""
        ' Builds the main-database connection from the shared server, user and password settings.
        ' Because Close comes after the Try, it still runs when a query fails.
        Con = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        DSImp.Tables("DtSevCluster").Rows.Clear()
        Try

            Con.Open()

            ' Territory rows of cluster type 1 for the branch. Grouping on area, sales_area,
            ' cluster, subcluster and code gives one row per territory. Later steps only add to
            ' these rows, so a territory missing here gets no figures.
            Query = "select a.`area`,a.`sales_area`,a.`cluster`,a.`subcluster`,b.`code`,b.`name` from `master_wilayah_cluster` a,`master_wilayah` b"
            Query = Query & " where a.branch=b.branch and a.subcluster=b.subcluster and a.`jenis_cluster`=1 and "
            Query = Query & " a.branch=@branch group by a.`area`,a.`sales_area`,a.`cluster`,a.`subcluster`,b.`code` order by a.`area`,a.`sales_area`,a.`cluster`,a.`subcluster`,b.`code`"
            Cmd = New MySqlCommand(Query, Con)
            Cmd.Parameters.AddWithValue("@branch", cbg.Trim)
            MyReader = Cmd.ExecuteReader
            While (MyReader.Read())
                frow = DSImp.Tables("DtSevCluster").NewRow
                ' Column 0 holds the branch text as displayed, not the branch code. Null database
                ' values become empty strings so the later text filters can match them.
                frow(0) = CboBra.Text
                frow(1) = IIf(IsDBNull(MyReader("area")), "", MyReader("area"))
                frow(2) = IIf(IsDBNull(MyReader("sales_area")), "", MyReader("sales_area"))
                frow(3) = IIf(IsDBNull(MyReader("cluster")), "", MyReader("cluster"))
                frow(4) = IIf(IsDBNull(MyReader("subcluster")), "", MyReader("subcluster"))
                frow(5) = IIf(IsDBNull(MyReader("code")), "", MyReader("code"))
                frow(6) = IIf(IsDBNull(MyReader("name")), "", MyReader("name"))
                DSImp.Tables("DtSevCluster").Rows.Add(frow)
            End While
            MyReader.Close()

            ' Active customers of categories 1, 2 and 6 with a type '2' record in
            ' master_customer_sev whose msisdn2 starts with '0'. Grouping includes the customer
            ' code, so each customer yields one row and adds 1 to column 7 of its territory.
            Query = "select d.`area`,d.`sales_area`,d.`cluster`,a.`code`,b.msisdn2,a.`wilayah`,c.subcluster from master_customer a,master_customer_sev b,master_wilayah c,master_wilayah_cluster d where a.`branch`=b.`branch` and a.code=b.cd_cust and a.`status`=1 and b.jenis='2' and LEFT(b.msisdn2,1)='0' and a.`branch`=c.`branch` and a.wilayah=c.code and a.`branch`=d.`branch` and c.`subcluster`=d.`subcluster` and d.`jenis_cluster`=1 and a.`branch`=@branch and a.`category` in ('1','2','6') group by d.`area`,d.`sales_area`,d.`cluster`,a.`code` order by d.`area`,d.`sales_area`,d.`cluster`,a.`code`"
            Cmd = New MySqlCommand(Query, Con)
            Cmd.Parameters.AddWithValue("@branch", cbg)
            MyReader = Cmd.ExecuteReader
            While (MyReader.Read())
                str3 = IIf(IsDBNull(MyReader("area")), "", MyReader("area"))
                str5 = IIf(IsDBNull(MyReader("sales_area")), "", MyReader("sales_area"))
                str4 = IIf(IsDBNull(MyReader("cluster")), "", MyReader("cluster"))
                str6 = IIf(IsDBNull(MyReader("subcluster")), "", MyReader("subcluster"))
                str2 = IIf(IsDBNull(MyReader("wilayah")), "", MyReader("wilayah"))
                ' Finds the territory row by its five key values. Each value is trimmed and its
                ' single quotes are doubled so it can sit inside the quoted filter literal. Exit
                ' For means only the first matching row is incremented; a customer whose territory
                ' has no row is skipped.
                For Each DRX As DataRow In DSImp.Tables("DtSevCluster").Select("area='" & str3.Trim.Replace("'", "''") & "' and sales_area='" & str5.Trim.Replace("'", "''") & "' and cluster='" & str4.Trim.Replace("'", "''") & "' and subcluster='" & str6.Trim.Replace("'", "''") & "' and wilayah_kd='" & str2.Trim.Replace("'", "''") & "'", "area,sales_area,cluster,subcluster,wilayah_kd")
                    DRX(7) += 1 'jum pelanggan sms
                    Exit For
                Next
            End While
            MyReader.Close()

            '--------------
            Query = "select d.`area`,d.`sales_area`,d.`cluster`,a.`code`,a.`wilayah`,c.subcluster from master_customer a,master_wilayah c,master_wilayah_cluster d where a.`status`=1 and a.`branch`=c.`branch` and a.wilayah=c.code and a.`branch`=d.`branch` and c.`subcluster`=d.`subcluster` and d.`jenis_cluster`=1 and a.`branch`=@branch and a.`category` in ('1','2','6') group by d.`area`,d.`sales_area`,d.`cluster`,a.`code` order by d.`area`,d.`sales_area`,d.`cluster`,a.`code`"
            Cmd = New MySqlCommand(Query, Con)
            Cmd.Parameters.AddWithValue("@branch", cbg)
            MyReader = Cmd.ExecuteReader
            While (MyReader.Read())
                str3 = IIf(IsDBNull(MyReader("area")), "", MyReader("area"))
                str5 = IIf(IsDBNull(MyReader("sales_area")), "", MyReader("sales_area"))
                str4 = IIf(IsDBNull(MyReader("cluster")), "", MyReader("cluster"))
                str6 = IIf(IsDBNull(MyReader("subcluster")), "", MyReader("subcluster"))
                str2 = IIf(IsDBNull(MyReader("wilayah")), "", MyReader("wilayah"))
                For Each DRX As DataRow In DSImp.Tables("DtSevCluster").Select("area='" & str3.Trim.Replace("'", "''") & "' and sales_area='" & str5.Trim.Replace("'", "''") & "' and cluster='" & str4.Trim.Replace("'", "''") & "' and subcluster='" & str6.Trim.Replace("'", "''") & "' and wilayah_kd='" & str2.Trim.Replace("'", "''") & "'", "area,sales_area,cluster,subcluster,wilayah_kd")
                    DRX(18) += 1 'jum pel
                    Exit For
                Next
            End While
            MyReader.Close()

            '--------------
            Query = "select a.trno,a.`trdate`,a.`disc` as disch,a.cd_cust,c.`name`,f.`area`,f.`sales_area`,f.cluster,e.subcluster,a.cd_wil,b.product,(b.qty*b.price)-b.disca as total from trhinvfa a,trdinvfc b,master_customer c,master_product d,`master_wilayah` e,`master_wilayah_cluster` f "
            Query = Query & " where a.branch=b.branch and a.trno=b.trno and a.`type` IN ('001','002','006') and a.branch=c.branch and a.cd_cust=c.code and b.product=d.product and d.category='3' "
            ' Month and year are inserted into the query text as integers from DtpTgl, while the
            ' branch is passed as a parameter.
            Query = Query & " and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and e.subcluster=f.subcluster and f.`jenis_cluster`=1 and a.branch=@branch and month(a.`trdate`)=" & DtpTgl.Value.Month & " and year(a.`trdate`)=" & DtpTgl.Value.Year & " order by a.`trdate`"
            Cmd = New MySqlCommand(Query, Con)
            Cmd.Parameters.AddWithValue("@branch", cbg.Trim)
            MyReader = Cmd.ExecuteReader
            While (MyReader.Read())
                DT1 = MyReader("trdate")
                str3 = IIf(IsDBNull(MyReader("area")), "", MyReader("area"))
                str5 = IIf(IsDBNull(MyReader("sales_area")), "", MyReader("sales_area"))
                str4 = IIf(IsDBNull(MyReader("cluster")), "", MyReader("cluster"))
                str6 = IIf(IsDBNull(MyReader("subcluster")), "", MyReader("subcluster"))
                str2 = IIf(IsDBNull(MyReader("cd_wil")), "", MyReader("cd_wil"))
                ' A missing discount or total counts as 0, so a line with no total adds nothing.
                d4 = CDec(IIf(IsDBNull(MyReader("disch")), 0, MyReader("disch")))
                D2 = CDec(IIf(IsDBNull(MyReader("total")), 0, MyReader("total")))

                ' A positive header discount is taken as a percentage of the line total. For
                ' example, a total of 200000 with disch 5 gives D3 = 10000, so 190000 is added. A
                ' zero or negative discount leaves the total unchanged.
                If d4 > 0 Then
                    D3 = (d4 / 100) * D2
                    D2 = D2 - D3
                End If

                For Each DRX As DataRow In DSImp.Tables("DtSevCluster").Select("area='" & str3.Trim.Replace("'", "''") & "' and sales_area='" & str5.Trim.Replace("'", "''") & "' and cluster='" & str4.Trim.Replace("'", "''") & "' and subcluster='" & str6.Trim.Replace("'", "''") & "' and wilayah_kd='" & str2.Trim.Replace("'", "''") & "'", "area,sales_area,cluster,subcluster,wilayah_kd")
                    ' Splits the month into four seven-day buckets in columns 8, 10, 12 and 14.
                    ' Days 29 to 31 match no case, so those lines add nothing to any bucket.
                    Select Case DT1.Day
                        Case 1 To 7
                            DRX(8) += D2 'jum trans sms
                        Case 8 To 14
                            DRX(10) += D2 'jum trans sms
                        Case 15 To 21
                            DRX(12) += D2 'jum trans sms
                        Case 22 To 28
                            DRX(14) += D2 'jum trans sms
                    End Select
                    ' Column 16 is recomputed as the sum of the four buckets after each line, so
                    ' it never includes days 29 to 31 either.
                    DRX(16) = DRX(8) + DRX(10) + DRX(12) + DRX(14) 'jum trans sms
                    Exit For
                Next
            End While
            MyReader.Close()

            '-------------- RB

            Query = "select a.cd_cust,f.`area`,f.`sales_area`,f.cluster,e.subcluster,a.cd_wil from trhinvfa a,master_product d,`master_wilayah` e,`master_wilayah_cluster` f "
            Query = Query & " where a.`type` IN ('001','002','006') and d.category='3' and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and "
            Query = Query & " e.subcluster=f.subcluster and f.`jenis_cluster`=1 and a.branch=@branch and year(a.`trdate`)=" & DtpTgl.Value.Year & " and month(a.`trdate`)=" & DtpTgl.Value.Month & " and (DAY(a.`trdate`) between 1 and 7) "
            ' The IN subquery links the invoice to the category filter. Only invoices with at
            ' least one line for a category 3 product pass.
            Query = Query & " and a.trno in (select trno from trdinvfc where branch=@branch and product=d.product) group by a.cd_cust order  by a.cd_cust "
            Cmd = New MySqlCommand(Query, Con)
            Cmd.Parameters.AddWithValue("@branch", cbg.Trim)
            ' Raises the command timeout, in seconds, far above the default of 30 for this query
            ' with a correlated subquery.
            Cmd.CommandTimeout = 100000
            MyReader = Cmd.ExecuteReader
            While (MyReader.Read())
                str3 = IIf(IsDBNull(MyReader("area")), "", MyReader("area"))
                str5 = IIf(IsDBNull(MyReader("sales_area")), "", MyReader("sales_area"))
                str4 = IIf(IsDBNull(MyReader("cluster")), "", MyReader("cluster"))
                str6 = IIf(IsDBNull(MyReader("subcluster")), "", MyReader("subcluster"))
                str2 = IIf(IsDBNull(MyReader("cd_wil")), "", MyReader("cd_wil"))

                For Each DRX As DataRow In DSImp.Tables("DtSevCluster").Select("area='" & str3.Trim.Replace("'", "''") & "' and sales_area='" & str5.Trim.Replace("'", "''") & "' and cluster='" & str4.Trim.Replace("'", "''") & "' and subcluster='" & str6.Trim.Replace("'", "''") & "' and wilayah_kd='" & str2.Trim.Replace("'", "''") & "'", "area,sales_area,cluster,subcluster,wilayah_kd")
                    DRX(9) += 1
                    Exit For
                Next
            End While
            MyReader.Close()

            ' Same query as the previous block for days 8 to 14; its count goes to column 11.
            Query = "select a.cd_cust,f.`area`,f.`sales_area`,f.cluster,e.subcluster,a.cd_wil from trhinvfa a,master_product d,`master_wilayah` e,`master_wilayah_cluster` f "
            Query = Query & " where a.`type` IN ('001','002','006') and d.category='3' and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and "
            Query = Query & " e.subcluster=f.subcluster and f.`jenis_cluster`=1 and a.branch=@branch and year(a.`trdate`)=" & DtpTgl.Value.Year & " and month(a.`trdate`)=" & DtpTgl.Value.Month & " and (DAY(a.`trdate`) between 8 and 14) "
            Query = Query & " and a.trno in (select trno from trdinvfc where branch=@branch and product=d.product) group by a.cd_cust order  by a.cd_cust "
            Cmd = New MySqlCommand(Query, Con)
            Cmd.Parameters.AddWithValue("@branch", cbg.Trim)
            Cmd.CommandTimeout = 100000
            MyReader = Cmd.ExecuteReader
            While (MyReader.Read())
                str3 = IIf(IsDBNull(MyReader("area")), "", MyReader("area"))
                str5 = IIf(IsDBNull(MyReader("sales_area")), "", MyReader("sales_area"))
                str4 = IIf(IsDBNull(MyReader("cluster")), "", MyReader("cluster"))
                str6 = IIf(IsDBNull(MyReader("subcluster")), "", MyReader("subcluster"))
                str2 = IIf(IsDBNull(MyReader("cd_wil")), "", MyReader("cd_wil"))

                For Each DRX As DataRow In DSImp.Tables("DtSevCluster").Select("area='" & str3.Trim.Replace("'", "''") & "' and sales_area='" & str5.Trim.Replace("'", "''") & "' and cluster='" & str4.Trim.Replace("'", "''") & "' and subcluster='" & str6.Trim.Replace("'", "''") & "' and wilayah_kd='" & str2.Trim.Replace("'", "''") & "'", "area,sales_area,cluster,subcluster,wilayah_kd")
                    DRX(11) += 1
                    Exit For
                Next
            End While
            MyReader.Close()

            ' Same query for days 15 to 21; its count goes to column 13.
            Query = "select a.cd_cust,f.`area`,f.`sales_area`,f.cluster,e.subcluster,a.cd_wil from trhinvfa a,master_product d,`master_wilayah` e,`master_wilayah_cluster` f "
            Query = Query & " where a.`type` IN ('001','002','006') and d.category='3' and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and "
            Query = Query & " e.subcluster=f.subcluster and f.`jenis_cluster`=1 and a.branch=@branch and year(a.`trdate`)=" & DtpTgl.Value.Year & " and month(a.`trdate`)=" & DtpTgl.Value.Month & " and (DAY(a.`trdate`) between 15 and 21) "
            Query = Query & " and a.trno in (select trno from trdinvfc where branch=@branch and product=d.product) group by a.cd_cust order  by a.cd_cust "
            Cmd = New MySqlCommand(Query, Con)
            Cmd.Parameters.AddWithValue("@branch", cbg.Trim)
            Cmd.CommandTimeout = 100000
            MyReader = Cmd.ExecuteReader
            While (MyReader.Read())
                str3 = IIf(IsDBNull(MyReader("area")), "", MyReader("area"))
                str5 = IIf(IsDBNull(MyReader("sales_area")), "", MyReader("sales_area"))
                str4 = IIf(IsDBNull(MyReader("cluster")), "", MyReader("cluster"))
                str6 = IIf(IsDBNull(MyReader("subcluster")), "", MyReader("subcluster"))
                str2 = IIf(IsDBNull(MyReader("cd_wil")), "", MyReader("cd_wil"))

                For Each DRX As DataRow In DSImp.Tables("DtSevCluster").Select("area='" & str3.Trim.Replace("'", "''") & "' and sales_area='" & str5.Trim.Replace("'", "''") & "' and cluster='" & str4.Trim.Replace("'", "''") & "' and subcluster='" & str6.Trim.Replace("'", "''") & "' and wilayah_kd='" & str2.Trim.Replace("'", "''") & "'", "area,sales_area,cluster,subcluster,wilayah_kd")
                    DRX(13) += 1
                    Exit For
                Next
            End While
            MyReader.Close()

            ' Same query for days 22 to 28; its count goes to column 15.
            Query = "select a.cd_cust,f.`area`,f.`sales_area`,f.cluster,e.subcluster,a.cd_wil from trhinvfa a,master_product d,`master_wilayah` e,`master_wilayah_cluster` f "
            Query = Query & " where a.`type` IN ('001','002','006') and d.category='3' and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and "
            Query = Query & " e.subcluster=f.subcluster and f.`jenis_cluster`=1 and a.branch=@branch and year(a.`trdate`)=" & DtpTgl.Value.Year & " and month(a.`trdate`)=" & DtpTgl.Value.Month & " and (DAY(a.`trdate`) between 22 and 28) "
            Query = Query & " and a.trno in (select trno from trdinvfc where branch=@branch and product=d.product) group by a.cd_cust order  by a.cd_cust "
            Cmd = New MySqlCommand(Query, Con)
            Cmd.Parameters.AddWithValue("@branch", cbg.Trim)
            Cmd.CommandTimeout = 100000
            MyReader = Cmd.ExecuteReader
            While (MyReader.Read())
                str3 = IIf(IsDBNull(MyReader("area")), "", MyReader("area"))
                str5 = IIf(IsDBNull(MyReader("sales_area")), "", MyReader("sales_area"))
                str4 = IIf(IsDBNull(MyReader("cluster")), "", MyReader("cluster"))
                str6 = IIf(IsDBNull(MyReader("subcluster")), "", MyReader("subcluster"))
                str2 = IIf(IsDBNull(MyReader("cd_wil")), "", MyReader("cd_wil"))

                For Each DRX As DataRow In DSImp.Tables("DtSevCluster").Select("area='" & str3.Trim.Replace("'", "''") & "' and sales_area='" & str5.Trim.Replace("'", "''") & "' and cluster='" & str4.Trim.Replace("'", "''") & "' and subcluster='" & str6.Trim.Replace("'", "''") & "' and wilayah_kd='" & str2.Trim.Replace("'", "''") & "'", "area,sales_area,cluster,subcluster,wilayah_kd")
                    DRX(15) += 1
                    Exit For
                Next
            End While
            MyReader.Close()

            ' Days 1 to 28 taken together. A customer who bought in several weeks counts once here
            ' in column 17, so this can be less than the sum of columns 9, 11, 13 and 15.
            Query = "select a.cd_cust,f.`area`,f.`sales_area`,f.cluster,e.subcluster,a.cd_wil from trhinvfa a,master_product d,`master_wilayah` e,`master_wilayah_cluster` f "
            Query = Query & " where a.`type` IN ('001','002','006') and d.category='3' and a.branch=e.branch and a.cd_wil=e.code and e.branch=f.branch and "
            Query = Query & " e.subcluster=f.subcluster and f.`jenis_cluster`=1 and a.branch=@branch and year(a.`trdate`)=" & DtpTgl.Value.Year & " and month(a.`trdate`)=" & DtpTgl.Value.Month & " and (DAY(a.`trdate`) between 1 and 28) "
            Query = Query & " and a.trno in (select trno from trdinvfc where branch=@branch and product=d.product) group by a.cd_cust order  by a.cd_cust "
            Cmd = New MySqlCommand(Query, Con)
            Cmd.Parameters.AddWithValue("@branch", cbg.Trim)
            Cmd.CommandTimeout = 100000
            MyReader = Cmd.ExecuteReader
            While (MyReader.Read())
                str3 = IIf(IsDBNull(MyReader("area")), "", MyReader("area"))
                str5 = IIf(IsDBNull(MyReader("sales_area")), "", MyReader("sales_area"))
                str4 = IIf(IsDBNull(MyReader("cluster")), "", MyReader("cluster"))
                str6 = IIf(IsDBNull(MyReader("subcluster")), "", MyReader("subcluster"))
                str2 = IIf(IsDBNull(MyReader("cd_wil")), "", MyReader("cd_wil"))

                For Each DRX As DataRow In DSImp.Tables("DtSevCluster").Select("area='" & str3.Trim.Replace("'", "''") & "' and sales_area='" & str5.Trim.Replace("'", "''") & "' and cluster='" & str4.Trim.Replace("'", "''") & "' and subcluster='" & str6.Trim.Replace("'", "''") & "' and wilayah_kd='" & str2.Trim.Replace("'", "''") & "'", "area,sales_area,cluster,subcluster,wilayah_kd")
                    DRX(17) += 1
                    Exit For
                Next
            End While
            MyReader.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        Con.Close()

        ' Each preview creates a new report object bound to the filled dataset. The strperiod
        ' parameter gets the selected month as its full month name and four-digit year.
        CRpt = New RptFrmPjSevWil
        CRpt.SetDataSource(DSImp)
        CRpt.SetParameterValue("strperiod", DtpTgl.Value.ToString("MMMM yyyy"))
        CRptV.Visible = True
        ' Disposes the report the viewer showed before, if it is disposable and is not this one,
        ' before replacing it. This releases the old report object on each repeated preview.
        If CRptV.ReportSource IsNot CRpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = CRpt

        ' Print and export buttons are shown only when the shared intPrint setting is 1; any other
        ' value hides both.
        If NorneMexMod.intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If
        ' Restores the normal cursor on the normal path, as the validation return above also does.
        Me.Cursor = Cursors.Default

    End Sub

End Class
