' Builds a sales recap report for one branch and date range. P_sderekap reads invoice headers and
' detail lines for top-up types 3, 4, 6 and 8 from MySQL, turns each line into a row of the
' DtRekapJual table of a DSLapPenjualan dataset, and hands that dataset to the RPTPjSevRekapSDe
' report shown in the CRptV viewer. The form's controls shape the query: two date pickers give the
' range, two radio buttons choose between filtering by salesperson in SQL or by team after
' reading, and three check boxes limit customer categories. Lines that share document number, hour
' text and customer label are merged by summing quantity, payment and discount. Codes become
' display names through the in-memory tables DtBra, DtSup, DtCus, DtSales and DtSalesT, which are
' read here but never loaded.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmPjSEVPrint
    Inherits System.Windows.Forms.Form

    Public Sub P_sderekap()
        ' The wait cursor stays up until the report is in the viewer.
        Me.Cursor = Cursors.WaitCursor
        Dim ConnS As New MySqlConnection
        Dim Tr As New ObteNiaTra

        ' The connection is built from the shared server, user, password and main database
        ' settings, and it is opened only inside the Try below.
        ConnS = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim strsql, strTgl1, strTgl2, StrForm, StrPeriode, strsales As String
        Dim DtTrans As Date
        Dim nilbayar As Decimal
        Dim rd As MySqlDataReader
        Dim strdocno As String, strtype_sales As String, strcd_cust As String
        Dim GetCd1() As String, StrFaktur As String
        Dim StrMSISDN As String, StrName As String, StrCdSls As String, StrTpSls As String, STrTpCust As String, strjam As String
        Dim strxfaktur As String, strhour_topup As String
        Dim xqty As Decimal, Discper As Decimal, Discamt As Decimal
        Dim netbrs As Decimal
        Dim Cr1 As Boolean, Cr2 As Boolean
        Dim Drc As DataRow
        Dim iRow1, iRow2, iRow3, iRow4 As Integer
        Dim Dr1 As DataRow
        Dim IRow7 As Integer

            ' The dates go to the query as yyyy-MM-dd text, and the BETWEEN below includes both
            ' ends. StrPeriode is the dd-MM-yyyy form that is printed on every report row.
            strTgl1 = DTpTglA.Value.ToString("yyyy-MM-dd")
            strTgl2 = DTpTglB.Value.ToString("yyyy-MM-dd")
            StrPeriode = DTpTglA.Value.ToString("dd-MM-yyyy") & "   s/d   " & DTpTglB.Value.ToString("dd-MM-yyyy")

            ' The returned form code becomes the prefix of every document number. For example, a
            ' prefix X and trno 123 give "X.123".
            StrForm = Tr.F_formcode("INV")

            Dim DSPjual As New DSLapPenjualan

            strsales = ""
            ' Turns the combo text into the code used for filtering. Each lookup table is matched
            ' on column 0 and column 1 is taken. With RbtnSls1 the code filters cd_sales in SQL;
            ' with RbtnSls2 it is a team value that is compared after reading. Text with no match
            ' leaves strsales empty, which means no sales filter.
            If Not CboSales.Text = "" Then
                If RbtnSls1.Checked = True Then
                    For iRow1 = 0 To DtSales.Rows.Count - 1
                        If CboSales.Text.Trim = DtSales.Rows(iRow1).Item(0).ToString.Trim Then
                            strsales = DtSales.Rows(iRow1).Item(1)
                            Exit For
                        End If
                    Next
                End If
                If RbtnSls2.Checked = True Then
                    For iRow1 = 0 To DtSalesT.Rows.Count - 1
                        If CboSales.Text.Trim = DtSalesT.Rows(iRow1).Item(0).ToString.Trim Then
                            strsales = DtSalesT.Rows(iRow1).Item(1)
                            Exit For
                        End If
                    Next
                End If

            End If

            Try
                ConnS.Open()
                strsql = ""
                DSPjual.Tables("DtRekapJual").Rows.Clear()

                Dim strCustomer As String = ""
                ' Builds an OR list of category tests on master_customer. For example, Server and
                ' Operator checked give "d.`category`=6 or d.`category`=4". That list is wrapped
                ' in AND (...) so the OR stays apart from the other conditions.
                If CBoxServer.Checked = True Then strCustomer = " d.`category`=6 "
                If CBoxOperator.Checked = True Then
                    If strCustomer.Trim = "" Then
                        strCustomer = " d.`category`=4 "
                    Else
                        strCustomer &= " or d.`category`=4 "
                    End If
                End If
                If CBoxNonServer.Checked = True Then
                    If strCustomer.Trim = "" Then
                        strCustomer = " (d.`category`<>6 and d.`category`<>4) "
                    Else
                        strCustomer &= " or (d.`category`<>6 and d.`category`<>4) "
                    End If
                End If

                If RbtnSls1.Checked = True Then
                    ' Each detail line is matched to its header by trno and to master_sev_sd by
                    ' sender MSISDN, so lines with no master_sev_sd entry are dropped. Customer
                    ' type '1' is excluded in SQL.
                    strsql = "select a.`trno`,a.`trdate`,a.`disc` ,a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,b.`from_MSISDN`,c.`name`,b.`qty`,a.`no_faktur`,b.`disca`,b.`bayar`,b.`hour_topup` " _
                        & "from trhinvfa a,trdinvfb b,`master_sev_sd` c, `master_customer` d where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND " _
                        & "a.`trno`=b.`trno` AND b.`from_MSISDN`=c.`msisdn` AND a.`cd_cust`=d.`code` AND a.`type_cust`<>'1' AND a.`branch`=@branch " _
                        & " AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) and (b.`topup_type`='3' or b.`topup_type`='4' or b.`topup_type`='6' or b.`topup_type`='8') "
                    If strsales <> "" Then
                        strsql &= " and a.`cd_sales`=@sales"
                    End If
                    If strcustomer.Trim <> "" Then strsql &= " AND (" & strcustomer & ") "
                    strsql &= " order by a.`trno`,a.`no_faktur`"
                End If
                If RbtnSls2.Checked = True Then
                    ' This is the same query with no cd_sales condition. In team mode the filter
                    ' is applied per row further down, after the sales code has been looked up.
                    strsql = "select a.`trno`,a.`trdate`,a.`disc` ,a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,b.`from_MSISDN`,c.`name`,b.`qty`,a.`no_faktur`,b.`disca`,b.`bayar`,b.`hour_topup` " _
                        & "from trhinvfa a,trdinvfb b,`master_sev_sd` c, `master_customer` d where " _
                        & " a.`branch`=b.`branch` AND a.`branch`=C.`branch` AND a.`branch`=d.`branch` AND " _
                        & "a.`trno`=b.`trno` AND b.`from_MSISDN`=c.`msisdn` " _
                        & " AND a.`cd_cust`=d.`code` AND a.`type_cust`<>'1' AND a.`branch`=@branch " _
                        & " AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) and (b.`topup_type`='3' or b.`topup_type`='4' or b.`topup_type`='6' or b.`topup_type`='8') "
                    If strcustomer.Trim <> "" Then strsql &= " AND (" & strcustomer & ") "
                    strsql &= " order by a.`trno`,a.`no_faktur`"
                End If
                ' With all three category boxes checked, or none, no category limit applies, so
                ' the query is rebuilt without master_customer and replaces the strsql built
                ' above. Invoices whose cd_cust has no master_customer row are therefore included
                ' here but not in the filtered form.
                If (CBoxServer.Checked = True And CBoxNonServer.Checked = True And CBoxOperator.Checked = True) Or (CBoxServer.Checked = False And CBoxNonServer.Checked = False And CBoxOperator.Checked = False) Then
                    If RbtnSls1.Checked = True Then
                        strsql = "select a.`trno`,a.`trdate`,a.`disc` ,a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,b.`from_MSISDN`,c.`name`,b.`qty`,a.`no_faktur`,b.`disca`,b.`bayar`,b.`hour_topup` " _
                            & "from trhinvfa a,trdinvfb b,`master_sev_sd` c where " _
                            & " a.`branch`=b.`branch` AND a.`branch`=C.`branch` AND a.`trno`=b.`trno` AND b.`from_MSISDN`=c.`msisdn` " _
                            & "AND a.`type_cust`<>'1' AND a.`branch`=@branch " _
                            & " AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) and (b.`topup_type`='3' or b.`topup_type`='4' or b.`topup_type`='6' or b.`topup_type`='8') "
                        If strsales <> "" Then
                            strsql &= " and a.`cd_sales`=@sales"
                        End If
                        strsql &= " order by a.`trno`,a.`no_faktur`"
                    End If
                    If RbtnSls2.Checked = True Then
                        strsql = "select a.`trno`,a.`trdate`,a.`disc` ,a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,b.`from_MSISDN`,c.`name`,b.`qty`,a.`no_faktur`,b.`disca`,b.`bayar`,b.`hour_topup` " _
                            & "from trhinvfa a,trdinvfb b,`master_sev_sd` c where " _
                            & " a.`branch`=b.`branch` AND a.`branch`=C.`branch` AND a.`trno`=b.`trno` AND b.`from_MSISDN`=c.`msisdn` " _
                            & "AND a.`type_cust`<>'1' AND a.`branch`=@branch " _
                            & " AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) and (b.`topup_type`='3' or b.`topup_type`='4' or b.`topup_type`='6' or b.`topup_type`='8') "
                        strsql &= " order by a.`trno`,a.`no_faktur`"
                    End If
                End If

                Dim CmdS As New MySqlCommand(strsql, ConnS)
                CmdS.Parameters.AddWithValue("@branch", strgbra)
                CmdS.Parameters.AddWithValue("@tgl1", strTgl1)
                CmdS.Parameters.AddWithValue("@tgl2", strTgl2)
                ' @sales is bound for every query shape, but only the RbtnSls1 queries with a
                ' sales code contain the @sales placeholder.
                CmdS.Parameters.AddWithValue("@sales", strsales)
                rd = CmdS.ExecuteReader
                While rd.Read()
                    ' Null columns become empty text or 0, so the later string and decimal steps
                    ' never see DBNull.
                    strdocno = StrForm & "." & IIf(IsDBNull(rd.Item("trno")) = True, "", rd.Item("trno"))
                    DtTrans = rd.GetDateTime("trdate")
                    strjam = IIf(IsDBNull(rd.Item("hour_topup")) = True, "", rd.Item("hour_topup"))
                    xqty = IIf(IsDBNull(rd.Item("qty")) = True, 0, rd.Item("qty"))
                    Discper = IIf(IsDBNull(rd.Item("disc")) = True, 0, rd.Item("disc"))
                    netbrs = IIf(IsDBNull(rd.Item("bayar")) = True, 0, rd.Item("bayar"))
                    Discamt = IIf(IsDBNull(rd.Item("disca")) = True, 0, rd.Item("disca"))
                    strxfaktur = IIf(IsDBNull(rd.Item("no_faktur")) = True, "", rd.Item("no_faktur"))
                    StrMSISDN = IIf(IsDBNull(rd.Item("from_MSISDN")) = True, "", rd.Item("from_MSISDN"))
                    StrName = IIf(IsDBNull(rd.Item("name")) = True, "", rd.Item("name"))
                    STrTpSls = IIf(IsDBNull(rd.Item("type_sales")) = True, "", rd.Item("type_sales"))
                    StrCdSls = IIf(IsDBNull(rd.Item("cd_sales")) = True, "", rd.Item("cd_sales"))
                    STrTpCust = IIf(IsDBNull(rd.Item("type_cust")) = True, "", rd.Item("type_cust"))
                    strcd_cust = IIf(IsDBNull(rd.Item("cd_cust")) = True, "", rd.Item("cd_cust"))
                    ' strcustomer held the SQL category filter. The query is already built, so
                    ' from here the variable is reused as the row's customer label, "MSISDN -
                    ' name", which is also part of the merge key.
                    strcustomer = StrMSISDN & " - " & StrName
                    nilbayar = netbrs
                    StrFaktur = ""
                    strhour_topup = ""

                    'Catatan Faktur
                    '---------------------------------------------------------------
                    If strxfaktur.Trim = "" Then
                    Else
                        ' Splits no_faktur at the dashes. For "F12-0930", StrFaktur is "F12" and
                        ' strhour_topup is "-0930", with the dash kept, because Right takes
                        ' everything after the first part. With no dash, the whole text goes to
                        ' strhour_topup and StrFaktur stays empty.
                        GetCd1 = strxfaktur.Split("-")
                        If GetCd1.Length >= 2 Then
                            StrFaktur = GetCd1(0).ToString
                            strhour_topup = Microsoft.VisualBasic.Right(strxfaktur, strxfaktur.Length - GetCd1(0).ToString.Length)
                        Else
                            strhour_topup = strxfaktur
                        End If
                    End If

                    'Discount
                    '---------------------------------------------------------------
                    If Discper > 0 Then
                        ' The header percent is added on top of the line's own discount amount.
                        ' For bayar 100000, disc 2 and disca 500: Discamt = 500 + 2000 = 2500 and
                        ' nilbayar = 98000, and disca is not taken off nilbayar. With disc 0 or
                        ' below, nilbayar stays bayar and Discamt stays disca.
                        Discamt = Discamt + ((Discper / 100) * netbrs)
                        nilbayar = netbrs - ((Discper / 100) * netbrs)
                    End If

                    Cr1 = True
                    Cr2 = False

                    If Cr1 = True Then
                        ' Looks for an existing report row with the same document number (column
                        ' 4), hour text (column 7) and customer label (column 3). If one is found,
                        ' quantity, payment and discount are added to it and no new row is made.
                        ' Only the first match is updated.
                        For Each Drc In DSPjual.Tables("DtRekapJual").Rows
                            If Drc.Item(4).ToString.Trim = strdocno.Trim And Drc.Item(7).ToString.Trim = strhour_topup.Trim And Drc.Item(3).ToString.Trim = strcustomer Then
                                Cr2 = True
                                With Drc
                                    .Item(18) += xqty
                                    .Item(12) += nilbayar
                                    .Item(15) += Discamt
                                End With
                                Exit For
                            End If
                        Next
                    Else
                        Cr2 = True
                    End If

                    If Cr2 = False Then

                        'Customer Code
                        '---------------------------------------------------------------
                        Select Case STrTpCust
                            Case "1"
                                For iRow2 = 0 To DtBra.Rows.Count - 1
                                    If strcd_cust.Trim = DtBra.Rows(iRow2).Item(0).ToString.Trim Then
                                        strcd_cust = DtBra.Rows(iRow2).Item(1)
                                        Exit For
                                    End If
                                Next
                            Case "2"
                                For iRow3 = 0 To DtSup.Rows.Count - 1
                                    If strcd_cust.Trim = DtSup.Rows(iRow3).Item(0).ToString.Trim Then
                                        strcd_cust = DtSup.Rows(iRow3).Item(1)
                                        Exit For
                                    End If
                                Next
                            Case "3"
                                For iRow4 = 0 To DtCus.Rows.Count - 1
                                    If strcd_cust.Trim = DtCus.Rows(iRow4).Item(0).ToString.Trim Then
                                        strcd_cust = DtCus.Rows(iRow4).Item(1)
                                        Exit For
                                    End If
                                Next
                        End Select

                        'Sales Code
                        '---------------------------------------------------------------
                        strtype_sales = ""
                        ' For sales type 1 the code is swapped for the branch name. For type 4 the
                        ' lookup runs the other way: it matches DtSales column 1, takes column 0,
                        ' and also picks up column 2 as the team. Other types keep the raw code
                        ' and an empty team.
                        Select Case STrTpSls
                            Case "1"
                                For iRow1 = 0 To DtBra.Rows.Count - 1
                                    If StrCdSls.Trim = DtBra.Rows(iRow1).Item(0).ToString.Trim Then
                                        StrCdSls = DtBra.Rows(iRow1).Item(1)
                                        Exit For
                                    End If
                                Next
                            Case "4"
                                For iRow1 = 0 To DtSales.Rows.Count - 1
                                    If StrCdSls.Trim = DtSales.Rows(iRow1).Item(1).ToString.Trim Then
                                        StrCdSls = DtSales.Rows(iRow1).Item(0)
                                        strtype_sales = DtSales.Rows(iRow1).Item(2)
                                        Exit For
                                    End If
                                Next
                        End Select

                        Cr1 = False

                        ' Team filter for RbtnSls2: a row is kept only when its team equals the
                        ' chosen one, so rows not of sales type 4 are dropped whenever a team is
                        ' chosen. RbtnSls1 rows were already filtered in SQL.
                        If RbtnSls2.Checked = True Then
                            If strSales <> "" Then
                                If strtype_sales = StrSales Then
                                    Cr1 = True
                                End If
                            Else
                                Cr1 = True
                            End If
                        Else
                            Cr1 = True
                        End If

                        If Cr1 = True Then
                            iRow7 = 0
                            Dr1 = DSPjual.Tables("DtRekapJual").NewRow
                            Dr1(0) = strcompany
                            Dr1(1) = StrPeriode
                            If RbtnSls2.Checked = True Then
                                ' In team mode the team name is added to the period text printed
                                ' on the report.
                                Dr1(1) &= "      Team : " & CboSales.Text
                            End If
                            ' The branch code is shown unless DtBra has a name for it.
                            Dr1(2) = strgbra
                            For iRow1 = 0 To DtBra.Rows.Count - 1
                                If strgbra.Trim = DtBra.Rows(iRow1).Item(0).ToString.Trim Then
                                    Dr1(2) = DtBra.Rows(iRow1).Item(1)
                                    Exit For
                                End If
                            Next
                            Dr1(3) = strcustomer
                            Dr1(4) = strdocno
                            Dr1(5) = DtTrans
                            Dr1(6) = StrFaktur
                            Dr1(7) = strhour_topup
                            Dr1(8) = StrCdSls
                            Dr1(9) = strcd_cust
                            Dr1(12) = nilbayar
                            Dr1(15) = Discamt
                            Dr1(18) = xqty
                            ' Formats the hour text as HH:MM from its first and last two
                            ' characters. For example, "0930" gives "09:30", and an empty value
                            ' gives ":" alone.
                            Dr1(40) = Microsoft.VisualBasic.Left(strjam, 2) & ":" & Microsoft.VisualBasic.Right(strjam, 2)
                            DSPjual.Tables("DtRekapJual").Rows.Add(Dr1)
                        End If

                    End If

                End While
                rd.Close()

            Catch ex As Exception
                ' A database error is only shown. The code then goes on, closes the connection and
                ' builds the report from whatever rows were added before the error.
                MessageBox.Show("Error Code " & ex.Message)
            End Try
            ConnS.Close()

            Dim RptPSR As New RPTPjSevRekapSDe
            Dim StrPrinted As String
            ' Month, day, hours, minutes and seconds are padded to two digits. For example, 9:05:03
            ' prints as "090503".
            StrPrinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            ' The report is bound to the whole dataset, and DtRekapJual is the table filled above.
            ' The name "strprinted" has to match a parameter defined in the report.
            RptPSR.SetDataSource(DSPjual)
            RptPSR.SetParameterValue("strprinted", StrPrinted)
            ' The viewer's previous report is disposed before it is replaced, so repeated runs do
            ' not leave old documents open. The identity check keeps the new report from being
            ' disposed.
            If CRptV.ReportSource IsNot RptPSR AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = RptPSR
            ' Print and export are offered only when intPrint is 1. Any other value leaves the
            ' report view-only.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
            ' The cursor is reset after the report is in place, including after a caught database
            ' error.
            Me.Cursor = Cursors.Default

    End Sub
End Class
