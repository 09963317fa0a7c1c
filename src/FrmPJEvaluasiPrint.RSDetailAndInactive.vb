' Fills two report tables in DSLapPenj1 from MySQL for one branch and the date range set in
' DTPTgl1 and DTPTgl2, and switches which option group the form shows. Three radio buttons choose
' between GBoxRS and GrpRSN. P_invoice2 rebuilds DtRSAktif with summed top-up amounts per sales
' type, sales code, customer and day. It then appends each customer's destination numbers to those
' rows. P_invoice3 rebuilds DtRSNonAktif from customers with status 1 and removes those with
' matching transactions in the range, as selected by RBtnF1 or RBtnF2, and both methods report
' failures only through a message box.
Imports MySql.Data.MySqlClient

Partial Public Class FrmPJEvaluasiPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' RBtn1 hides both groups, while RBtn2 and RBtn3 each show exactly one of GBoxRS and GrpRSN,
    ''' so no click here leaves both visible.
    ''' </summary>
    Private Sub RBtn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn1.Click
        GBoxRS.Visible = False
        GrpRSN.Visible = False
    End Sub

    Private Sub RBtn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn2.Click
        GBoxRS.Visible = True
        GrpRSN.Visible = False
    End Sub

    Private Sub RBtn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn3.Click
        GBoxRS.Visible = False
        GrpRSN.Visible = True
    End Sub

    ''' <summary>
    ''' The four queries must run in this order: the two aggregate queries add rows to DtRSAktif,
    ''' and the two number queries only update rows already present, so running them first would
    ''' find nothing to update.
    ''' </summary>
    Sub P_invoice2(ByVal strbranch As String)
        Dim mySqlConn As New MySqlConnection
        mySqlConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim mySqlCmd As MySqlCommand
        Dim ObteNiaTra = New ObteNiaTra
        Dim MySqlReader As MySqlDataReader
        Dim s As String
        Dim DtrowBra, DtrowSales, DtrowRSAktif As DataRow
        Dim DtrowRSAktif2, DtrowRSAktif3, DtrowRSAktif4 As DataRow
        Dim cdsales, cdcust, msisdn As String
        Dim tgl11, tgl22, tanggal As String
        ' Dates reach SQL as yyyyMMdd strings with the time dropped, and BETWEEN includes both
        ' ends, so setting both pickers to the same day selects that single day.
        tgl11 = DTPTgl1.Value.ToString("yyyyMMdd")
        tgl22 = DTPTgl2.Value.ToString("yyyyMMdd")
        tanggal = DTPTgl1.Value.ToString("dd-MM-yyyy") & " s/d " & DTPTgl2.Value.ToString("dd-MM-yyyy")
        Try
            mySqlConn.Open()
            s = ""
            ' The table is cleared before any query runs, so a failure in a later query leaves
            ' only the rows added before the exception.
            DSLapPenj1.Tables("DtRSAktif").Rows.Clear()

            '================================================================
            s = "select a.`type_sales`,a.`cd_sales`,a.`cd_cust`,c.`name` as `cust`," & _
                "a.`trdate`,sum(b.`tagihan`) as `tagihan` from trhinvfa a,trdinvfb " & _
                " b,`master_Customer` c where a.`branch`=b.`branch` and a.`trno`=b.`trno` and " & _
                "a.`type_cust`='3' and b.`topup_type`='3' and a.`branch`=c.`branch` " & _
                " and a.`cd_cust`=c.`code`  and a.`branch`=@branch and (a.`trdate` BETWEEN @tgl1 AND @tgl2) " & _
                "group by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` order by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` "
            ' Sums tagihan from trdinvfb per sales type, sales code, customer and invoice date,
            ' for headers with type_cust '3' and details with topup_type '3'; the inner join to
            ' master_Customer of the same branch drops invoices whose customer is missing there.
            mySqlCmd = New MySqlCommand(s, mySqlConn)
            ' CommandTimeout is in seconds, so a slow query can run for roughly 16 minutes before
            ' it fails into the Catch.
            mySqlCmd.CommandTimeout = 1000
            mySqlCmd.Parameters.AddWithValue("@branch", strbranch)
            mySqlCmd.Parameters.AddWithValue("@tgl1", tgl11)
            mySqlCmd.Parameters.AddWithValue("@tgl2", tgl22)
            MySqlReader = mySqlCmd.ExecuteReader
            While MySqlReader.Read
                ' Despite the names, cdsales holds type_sales and cdcust holds cd_sales; NULLs
                ' become empty strings, which match neither case below.
                cdsales = IIf(IsDBNull(MySqlReader.Item("type_sales")) = True, "", MySqlReader.Item("type_sales"))
                cdcust = IIf(IsDBNull(MySqlReader.Item("cd_sales")) = True, "", MySqlReader.Item("cd_sales"))
                ' The sales code is replaced by column 0 of the first lookup row: type "1"
                ' searches DtBra by Nama and type "4" searches DtSales by Kode. For example, type
                ' "4" with code "S01" and a DtSales row whose Kode is "S01" stores that row's
                ' first column in column 2, while other types or no match keep the raw code.
                Select Case cdsales
                    Case "1"
                        For Each DtrowBra In DtBra.Select("Nama='" & (cdcust.Trim) & "'", "Nama")
                            cdcust = (DtrowBra(0))
                            Exit For
                        Next
                    Case "4"
                        For Each DtrowSales In DtSales.Select("Kode='" & (cdcust.Trim) & "'", "Kode")
                            cdcust = (DtrowSales(0))
                            Exit For
                        Next
                End Select

                DtrowRSAktif = DSLapPenj1.Tables("DtRSAktif").NewRow
                DtrowRSAktif(0) = IIf(IsDBNull(MySqlReader.Item("cd_cust")) = True, "", MySqlReader.Item("cd_cust"))
                DtrowRSAktif(1) = IIf(IsDBNull(MySqlReader.Item("cust")) = True, "", MySqlReader.Item("cust"))
                DtrowRSAktif(2) = cdcust
                ' Column 3 starts empty so the number loops below can tell the first number from
                ' later ones, and column 7 falls back to 0 when the sum is NULL.
                DtrowRSAktif(3) = ""
                DtrowRSAktif(6) = MySqlReader.Item("trdate")
                DtrowRSAktif(7) = IIf(IsDBNull(MySqlReader.Item("tagihan")) = True, 0, MySqlReader.Item("tagihan"))
                DtrowRSAktif(5) = 0
                DSLapPenj1.Tables("DtRSAktif").Rows.Add(DtrowRSAktif)
            End While
            MySqlReader.Close()

            '================================================================
            s = "select a.`type_sales`,a.`cd_sales`,a.`cd_cust`,c.`name` as `cust`," & _
                "a.`trdate`,sum(b.`tagihan`) as `tagihan` from trhinvfa a,trdinvfc " & _
                " b,`master_Customer` c where a.`branch`=b.`branch` and a.`trno`=b.`trno` and " & _
                "a.`type_cust`='3' and b.`topup_type`='3' and a.`branch`=c.`branch` " & _
                " and a.`cd_cust`=c.`code` and a.`branch`=@branch and (a.`trdate` BETWEEN @tgl1 AND @tgl2) " & _
                "group by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` order by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` "
            ' Same aggregation over trdinvfc, appended to the same table, so a customer with
            ' top-ups in both detail tables on one day gets two rows.
            mySqlCmd = New MySqlCommand(s, mySqlConn)
            mySqlCmd.CommandTimeout = 1000
            mySqlCmd.Parameters.AddWithValue("@branch", strbranch)
            mySqlCmd.Parameters.AddWithValue("@tgl1", tgl11)
            mySqlCmd.Parameters.AddWithValue("@tgl2", tgl22)
            MySqlReader = mySqlCmd.ExecuteReader
            While MySqlReader.Read
                cdsales = IIf(IsDBNull(MySqlReader.Item("type_sales")) = True, "", MySqlReader.Item("type_sales"))
                cdcust = IIf(IsDBNull(MySqlReader.Item("cd_sales")) = True, "", MySqlReader.Item("cd_sales"))
                Select Case cdsales
                    Case "1"
                        For Each DtrowBra In DtBra.Select("Nama='" & (cdcust.Trim) & "'", "Nama")
                            cdcust = (DtrowBra(0))
                            Exit For
                        Next
                    Case "4"
                        For Each DtrowSales In DtSales.Select("Kode='" & (cdcust.Trim) & "'", "Kode")
                            cdcust = (DtrowSales(0))
                            Exit For
                        Next
                End Select
                DtrowRSAktif2 = DSLapPenj1.Tables("DtRSAktif").NewRow
                DtrowRSAktif2(0) = IIf(IsDBNull(MySqlReader.Item("cd_cust")) = True, "", MySqlReader.Item("cd_cust"))
                DtrowRSAktif2(1) = IIf(IsDBNull(MySqlReader.Item("cust")) = True, "", MySqlReader.Item("cust"))
                DtrowRSAktif2(2) = cdcust
                DtrowRSAktif2(3) = ""
                DtrowRSAktif2(4) = 0
                DtrowRSAktif2(5) = 0
                DtrowRSAktif2(6) = MySqlReader.Item("trdate")
                DtrowRSAktif2(7) = IIf(IsDBNull(MySqlReader.Item("tagihan")) = True, 0, MySqlReader.Item("tagihan"))
                DSLapPenj1.Tables("DtRSAktif").Rows.Add(DtrowRSAktif2)
            End While
            MySqlReader.Close()
            ' Lists each distinct pair of customer and destination number in trdinvfb under the
            ' same filter, and the GROUP BY removes repeats of a pair.
            s = "select a.`cd_cust`,b.`to_MSISDN` from trhinvfa a,trdinvfb " & _
                " b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`type_cust`='3' and b.`topup_type`='3' and a.`branch`=@branch and (a.`trdate` BETWEEN @tgl1 AND @tgl2) " & _
                "group by a.`cd_cust`,b.`to_MSISDN` order by a.`cd_cust`,b.`to_MSISDN` "
            mySqlCmd = New MySqlCommand(s, mySqlConn)
            mySqlCmd.CommandTimeout = 1000
            mySqlCmd.Parameters.AddWithValue("@branch", strbranch)
            mySqlCmd.Parameters.AddWithValue("@tgl1", tgl11)
            mySqlCmd.Parameters.AddWithValue("@tgl2", tgl22)
            MySqlReader = mySqlCmd.ExecuteReader
            While MySqlReader.Read
                cdcust = IIf(IsDBNull(MySqlReader.Item("cd_cust")) = True, "", MySqlReader.Item("cd_cust"))
                msisdn = IIf(IsDBNull(MySqlReader.Item("to_MSISDN")) = True, "", MySqlReader.Item("to_MSISDN"))
                ' Exit For means only the first row that Select returns for the customer is
                ' updated, so when a customer has several dated rows all numbers collect on one of
                ' them. For numbers A then B the column goes from "" to "A" to "A, B"; a customer
                ' with no row in the table is skipped.
                For Each DtrowRSAktif3 In DSLapPenj1.Tables("DtRSAktif").Select("cdcust='" & (cdcust.Trim) & "'", "cdcust")
                    If DtrowRSAktif3(3).ToString.Trim = "" Then
                        DtrowRSAktif3(3) = msisdn
                    Else
                        DtrowRSAktif3(3) = DtrowRSAktif3(3) & ", " & msisdn
                    End If
                    Exit For
                Next

            End While
            MySqlReader.Close()
            ' trdinvfc numbers are appended after the trdinvfb ones on the same row, so a number
            ' found in both tables is listed twice.
            s = "select a.`cd_cust`,b.`to_MSISDN` from trhinvfa a,trdinvfc " & _
                " b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`type_cust`='3' and b.`topup_type`='3' and a.`branch`=@branch and (a.`trdate` BETWEEN @tgl1 AND @tgl2) " & _
                "group by a.`cd_cust`,b.`to_MSISDN` order by a.`cd_cust`,b.`to_MSISDN` "
            mySqlCmd = New MySqlCommand(s, mySqlConn)
            mySqlCmd.CommandTimeout = 1000
            mySqlCmd.Parameters.AddWithValue("@branch", strbranch)
            mySqlCmd.Parameters.AddWithValue("@tgl1", tgl11)
            mySqlCmd.Parameters.AddWithValue("@tgl2", tgl22)
            MySqlReader = mySqlCmd.ExecuteReader
            While MySqlReader.Read
                cdcust = IIf(IsDBNull(MySqlReader.Item("cd_cust")) = True, "", MySqlReader.Item("cd_cust"))
                msisdn = IIf(IsDBNull(MySqlReader.Item("to_MSISDN")) = True, "", MySqlReader.Item("to_MSISDN"))
                For Each DtrowRSAktif4 In DSLapPenj1.Tables("DtRSAktif").Select("cdcust='" & (cdcust.Trim) & "'", "cdcust")
                    If DtrowRSAktif4(3).ToString.Trim = "" Then
                        DtrowRSAktif4(3) = msisdn
                    Else
                        DtrowRSAktif4(3) = DtrowRSAktif4(3) & ", " & msisdn
                    End If

                    Exit For
                Next
            End While
            MySqlReader.Close()
        Catch ex As Exception
            ' Any failure, including opening the connection, is only shown to the user, and the
            ' method returns normally with whatever rows it built.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' The connection is closed after the Try block whether or not a query failed.
        mySqlConn.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds DtRSNonAktif by loading every customer with status 1 in the branch and then
    ''' subtracting customers with transactions in the range; if neither RBtnF1 nor RBtnF2 is
    ''' checked, the full list remains.
    ''' </summary>
    Sub P_invoice3(ByVal strbranch As String)
        Dim mySqlConn As New MySqlConnection
        mySqlConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim mySqlCmd As MySqlCommand
        Dim ObteNiaTra = New ObteNiaTra
        Dim MySqlReader As MySqlDataReader
        Dim s As String
        Dim DtrowRSAktif2, DtrowRSAktif4, DtrowRSAktif, DtrowRSAktif3 As DataRow
        Dim cdcust As String
        Dim tgl11, tgl22, tanggal As String
        tgl11 = DTPTgl1.Value.ToString("yyyyMMdd")
        tgl22 = DTPTgl2.Value.ToString("yyyyMMdd")
        tanggal = DTPTgl1.Value.ToString("dd-MM-yyyy") & " s/d " & DTPTgl2.Value.ToString("dd-MM-yyyy")
        Try
            mySqlConn.Open()
            s = ""
            DSLapPenj1.Tables("DtRSNonAktif").Rows.Clear()

            ' The left joins keep customers that lack a sales record or secondary numbers, and
            ' grouping by code gives one row per customer. GROUP_CONCAT joins the msisdn2 values
            ' in ascending order with ", " and yields NULL when there are none, which becomes an
            ' empty string below.
            s = "SELECT a.`code`,a.`name`,a.addr,a1.`name` as sales,GROUP_CONCAT(a2.msisdn2 ORDER BY a2.msisdn2 ASC SEPARATOR ', ') AS msisdn" & _
                " FROM master_customer a left join master_sales a1 on (a1.branch=a.branch and a1.`code`=a.sales)" & _
                " left join master_customer_sev a2 on (a2.branch=a.branch and a2.`cd_cust`=a.code) where a.`status`=1 and a.`branch`=@branch" & _
                " GROUP BY a.`code` ORDER BY a.`code`"
            mySqlCmd = New MySqlCommand(s, mySqlConn)
            mySqlCmd.CommandTimeout = 1000
            mySqlCmd.Parameters.AddWithValue("@branch", strbranch)
            MySqlReader = mySqlCmd.ExecuteReader
            While MySqlReader.Read
                ' Columns hold code, name, address, the joined numbers and the sales person's name
                ' from master_sales, in that order.
                DtrowRSAktif = DSLapPenj1.Tables("DtRSNonAktif").NewRow
                DtrowRSAktif(0) = IIf(IsDBNull(MySqlReader.Item("code")) = True, "", MySqlReader.Item("code"))
                DtrowRSAktif(1) = IIf(IsDBNull(MySqlReader.Item("name")) = True, "", MySqlReader.Item("name"))
                DtrowRSAktif(2) = IIf(IsDBNull(MySqlReader.Item("addr")) = True, "", MySqlReader.Item("addr"))
                DtrowRSAktif(3) = IIf(IsDBNull(MySqlReader.Item("msisdn")) = True, "", MySqlReader.Item("msisdn"))
                DtrowRSAktif(4) = IIf(IsDBNull(MySqlReader.Item("sales")) = True, "", MySqlReader.Item("sales"))
                DSLapPenj1.Tables("DtRSNonAktif").Rows.Add(DtrowRSAktif)
            End While
            MySqlReader.Close()
            ' RBtnF1 removes customers with any trdinvfa line under type_cust '3' in the range,
            ' with no topup_type filter; only cd_cust is read, so the summed tagihan does not
            ' affect the result.
            If RBtnF1.Checked = True Then
                s = "select a.`cd_cust`,sum(b.`tagihan`) as `tagihan` from trhinvfa a,trdinvfa " & _
                    " b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and " & _
                    "a.`type_cust`='3' and a.`branch`=@branch and (a.`trdate` BETWEEN @tgl1 AND @tgl2) " & _
                    "group by a.`cd_cust` order by a.`cd_cust` "
                mySqlCmd = New MySqlCommand(s, mySqlConn)
                mySqlCmd.CommandTimeout = 1000
                mySqlCmd.Parameters.AddWithValue("@branch", strbranch)
                mySqlCmd.Parameters.AddWithValue("@tgl1", tgl11)
                mySqlCmd.Parameters.AddWithValue("@tgl2", tgl22)
                MySqlReader = mySqlCmd.ExecuteReader
                While MySqlReader.Read
                    cdcust = IIf(IsDBNull(MySqlReader.Item("cd_cust")) = True, "", MySqlReader.Item("cd_cust"))
                    For Each DtrowRSAktif4 In DSLapPenj1.Tables("DtRSNonAktif").Select("kode='" & (cdcust.Trim) & "'", "kode")
                        ' These rows were added since the clear and never accepted, so Delete
                        ' removes them outright and later Select calls no longer return them.
                        DtrowRSAktif4.Delete()
                        Exit For
                    Next
                End While
                MySqlReader.Close()
            End If
            ' RBtnF2 removes customers with topup_type '3' lines in trdinvfb and then in trdinvfc;
            ' a customer already removed by the first query matches no row in the second, and
            ' nothing happens.
            If RBtnF2.Checked = True Then
                s = "select a.`cd_cust`,sum(b.`tagihan`) as `tagihan` from trhinvfa a,trdinvfb " & _
                    " b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and " & _
                    "a.`type_cust`='3' and b.`topup_type`='3' and a.`branch`=@branch and (a.`trdate` BETWEEN @tgl1 AND @tgl2) " & _
                    "group by a.`cd_cust` order by a.`cd_cust` "
                mySqlCmd = New MySqlCommand(s, mySqlConn)
                mySqlCmd.CommandTimeout = 1000
                mySqlCmd.Parameters.AddWithValue("@branch", strbranch)
                mySqlCmd.Parameters.AddWithValue("@tgl1", tgl11)
                mySqlCmd.Parameters.AddWithValue("@tgl2", tgl22)
                MySqlReader = mySqlCmd.ExecuteReader
                While MySqlReader.Read
                    cdcust = IIf(IsDBNull(MySqlReader.Item("cd_cust")) = True, "", MySqlReader.Item("cd_cust"))
                    For Each DtrowRSAktif2 In DSLapPenj1.Tables("DtRSNonAktif").Select("kode='" & (cdcust.Trim) & "'", "kode")
                        DtrowRSAktif2.Delete()
                        Exit For
                    Next
                End While
                MySqlReader.Close()
                s = "select a.`cd_cust`,sum(b.`tagihan`) as `tagihan` from trhinvfa a,trdinvfc " & _
                    " b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and " & _
                    "a.`type_cust`='3' and b.`topup_type`='3' and a.`branch`=@branch and (a.`trdate` BETWEEN @tgl1 AND @tgl2) " & _
                    "group by a.`cd_cust` order by a.`cd_cust` "
                mySqlCmd = New MySqlCommand(s, mySqlConn)
                mySqlCmd.CommandTimeout = 1000
                mySqlCmd.Parameters.AddWithValue("@branch", strbranch)
                mySqlCmd.Parameters.AddWithValue("@tgl1", tgl11)
                mySqlCmd.Parameters.AddWithValue("@tgl2", tgl22)
                MySqlReader = mySqlCmd.ExecuteReader
                While MySqlReader.Read
                    cdcust = IIf(IsDBNull(MySqlReader.Item("cd_cust")) = True, "", MySqlReader.Item("cd_cust"))
                    For Each DtrowRSAktif3 In DSLapPenj1.Tables("DtRSNonAktif").Select("kode='" & (cdcust.Trim) & "'", "kode")
                        DtrowRSAktif3.Delete()
                        Exit For
                    Next

                End While
                MySqlReader.Close()
            End If
        Catch ex As Exception
            ' As in P_invoice2, any error is only shown, and rows loaded or removed before it stay
            ' as they are.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        mySqlConn.Close()
    End Sub
End Class
