' Builds a sales recap report for a date range from the MySQL invoice tables, loads it into the
' DtSevUnit table of a typed dataset, and binds that dataset to the report viewer. P_sderekapUnit
' reads the date pickers, sales combo, radio buttons and category checkboxes, composes one SQL
' query, then walks the reader rows, either merging each line into an existing row with the same
' key or adding a new row. Lookup tables held on the form (DtSales, DtSalesT, DtBra, DtSup, DtCus)
' turn stored codes into display names. The two radio click handlers swap the combo's source
' between DtSales and DtSalesT and clear its text, and that choice decides which table
' P_sderekapUnit uses to resolve the selected name.
Imports MySql.Data.MySqlClient
Partial Public Class FrmPjSEVPrint
    Inherits System.Windows.Forms.Form


    Sub P_sderekapUnit()
        Me.Cursor = Cursors.WaitCursor
        Dim RPT As RPTPjSevRekapSDeUnit
        Dim DS As DSLapPenjualan
        Dim strdtA, strdtB, strperiod As String

        Dim conn As New MySqlConnection
        Dim Ctrtra As New ObteNiaTra

        conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim query, whereExept As String

        ' The yyyy-MM-dd strings feed the @dtA/@dtB parameters for the inclusive BETWEEN on
        ' trdate, while strperiod is only the dd-MM-yyyy label printed on the report.
        strdtA = DTpTglA.Value.ToString("yyyy-MM-dd")
        strdtB = DTpTglB.Value.ToString("yyyy-MM-dd")
        strperiod = DTpTglA.Value.ToString("dd-MM-yyyy") + "   s/d   " + DTpTglB.Value.ToString("dd-MM-yyyy")
        ' Every invoice number shown gets this code and a dot in front of it, so two sources can
        ' share a trno without clashing in the dataset key.
        Dim formnoInv As String = Ctrtra.F_formcode("INV")

        DS = New DSLapPenjualan
        ' The composite key makes a second row with the same group, nofaktur, noinv and produk
        ' throw on Rows.Add, which is why the read loop looks for an existing row before adding
        ' one.
        Dim pk(4) As DataColumn
        pk(0) = DS.Tables("DtSevUnit").Columns("group")
        pk(1) = DS.Tables("DtSevUnit").Columns("nofaktur")
        pk(2) = DS.Tables("DtSevUnit").Columns("noinv")
        pk(3) = DS.Tables("DtSevUnit").Columns("produk")

        DS.Tables("DtSevUnit").PrimaryKey = pk

        Dim idsales, idsalesRow As String
        Dim I, I2, ctr As Integer
        Dim bolA As Boolean
        Dim disc As Decimal
        idsales = ""
        ' The combo shows names in column 0 and the code comes from column 1. An empty combo or an
        ' unmatched name leaves idsales empty, which turns off sales filtering below.
        If CboSales.Text <> "" Then
            If RbtnSls1.Checked = True Then
                For I = 0 To DtSales.Rows.Count - 1
                    If CboSales.Text.Trim = DtSales.Rows(I).Item(0).ToString.Trim Then
                        idsales = DtSales.Rows(I).Item(1)
                        Exit For
                    End If
                Next
            End If

            If RbtnSls2.Checked = True Then
                For I = 0 To DtSalesT.Rows.Count - 1
                    If CboSales.Text.Trim = DtSalesT.Rows(I).Item(0).ToString.Trim Then
                        idsales = DtSalesT.Rows(I).Item(1)
                        Exit For
                    End If
                Next
            End If
        End If

        Dim custname As String
        Dim faktur, nofaktur, nosc2 As String
        Dim price As Decimal
        Dim tgl As Date
        Dim disca As Decimal
        Dim process As Boolean
        Dim total As Decimal
        Dim arrData() As String
        Dim trno, type, cd As String
        Dim Posting As Boolean
        Dim DRow As DataRow

        Dim fromMsisdn, toMsisdn, product, nosc As String
        Dim qty, total2 As Decimal
        Try
            conn.Open()
            Dim strIpp As String
            strIpp = ""
            DS.Tables("DtSevUnit").Rows.Clear()

            ' The checked categories are OR-ed together and later wrapped in one AND (...). For
            ' example, Server plus Operator gives "d.category=6 or d.category=4".
            whereExept = ""
            If CBoxServer.Checked = True Then
                whereExept = " d.`category`=6 "
            End If
            If CBoxOperator.Checked = True Then
                If whereExept.Trim = "" Then
                    whereExept = " d.`category`=4 "
                Else
                    whereExept += " or d.`category`=4 "
                End If

            End If
            If CBoxNonServer.Checked = True Then
                If whereExept.Trim = "" Then
                    whereExept = " (d.`category`<>6 and d.`category`<>4) "
                Else
                    whereExept += " or (d.`category`<>6 and d.`category`<>4) "
                End If
            End If

            ' In individual-sales mode the sales filter goes into the SQL as a.cd_sales=@sales.
            ' Team mode puts no sales condition in the SQL and filters rows in the loop instead.
            If RbtnSls1.Checked = True Then

                query = "select a.`trno`,a.`trdate`,a.`disc` ,a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`," _
                    & "b.`from_MSISDN`,b.`to_MSISDN`,c.`name`,b.`product`,b.`qty`,a.`no_faktur`,b.`disca`,b.`price` " _
                    & "from trhinvfa a,trdinvfc b,`master_sev_sd` c, `master_customer` d " _
                    & "where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` " _
                    & "AND a.`trno`=b.`trno` AND b.`from_MSISDN`=c.`msisdn` AND a.`cd_cust`=d.`code`  AND a.`type_cust`<>'1' AND a.`branch`=@branch " _
                    & " AND (a.`trdate` BETWEEN @dtA AND @dtB) and (b.`topup_type`='3' or b.`topup_type`='4' or b.`topup_type`='6' or b.`topup_type`='8') "
                strIpp = query
                If whereExept.Trim <> "" Then
                    strIpp += " AND (" + whereExept + ") "
                End If
                If idsales <> "" Then
                    strIpp += " and a.`cd_sales`=@sales"
                End If
                strIpp += " order by a.`trno`,a.`no_faktur`"
            End If
            If RbtnSls2.Checked = True Then
                query = "select a.`trno`,a.`trdate`,a.`disc` ,a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,b.`from_MSISDN`,b.`to_MSISDN`,c.`name`,b.`product`,b.`qty`,a.`no_faktur`,b.`disca`,b.`price` " _
                    & "from trhinvfa a,trdinvfc b,`master_sev_sd` c, `master_customer` d " _
                    & "where  a.`branch`=b.`branch` AND a.`branch`=c.`branch`  AND a.`branch`=d.`branch` AND a.`trno`=b.`trno` AND b.`from_MSISDN`=c.`msisdn` " _
                    & "AND a.`cd_cust`=d.`code` AND a.`type_cust`<>'1' AND a.`branch`=@branch " _
                    & " AND (a.`trdate` BETWEEN @dtA AND @dtB) and (b.`topup_type`='3' or b.`topup_type`='4' or b.`topup_type`='6' or b.`topup_type`='8') "
                strIpp = query
                If whereExept.Trim <> "" Then
                    strIpp += " AND (" + whereExept + ") "
                End If
                strIpp += " order by a.`trno`,a.`no_faktur`"
            End If
            ' With all three or none of the category boxes checked, the query built above is
            ' replaced by one with no master_customer join and no category condition. That
            ' includes invoices whose customer has no master_customer row, which the inner join on
            ' d would otherwise drop.
            If (CBoxServer.Checked = True And CBoxNonServer.Checked = True And CBoxOperator.Checked = True) Or (CBoxServer.Checked = False And CBoxNonServer.Checked = False And CBoxOperator.Checked = False) Then
                If RbtnSls1.Checked = True Then
                    query = "select a.`trno`,a.`trdate`,a.`disc` ,a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`," _
                        & "b.`from_MSISDN`,b.`to_MSISDN`,c.`name`,b.`product`,b.`qty`,a.`no_faktur`,b.`disca`,b.`price` " _
                        & "from trhinvfa a,trdinvfc b,`master_sev_sd` c " _
                        & "where  a.`branch`=b.`branch` AND a.`branch`=C.`branch` AND a.`trno`=b.`trno` AND b.`from_MSISDN`=c.`msisdn` " _
                        & "AND a.`type_cust`<>'1' AND a.`branch`=@branch " _
                        & " AND (a.`trdate` BETWEEN @dtA AND @dtB) and (b.`topup_type`='3' or b.`topup_type`='4' or b.`topup_type`='6' or b.`topup_type`='8') "
                    strIpp = query
                    If idsales <> "" Then
                        strIpp += " and a.`cd_sales`=@sales"
                    End If
                    strIpp += " order by a.`trno`,a.`no_faktur`"
                End If
                If RbtnSls2.Checked = True Then
                    query = "select a.`trno`,a.`trdate`,a.`disc` ,a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,b.`from_MSISDN`,b.`to_MSISDN`,c.`name`,b.`product`,b.`qty`,a.`no_faktur`,b.`disca`,b.`price` " _
                        & "from trhinvfa a,trdinvfc b,`master_sev_sd` c " _
                        & "where  a.`branch`=b.`branch` AND a.`branch`=C.`branch` AND a.`trno`=b.`trno` AND b.`from_MSISDN`=c.`msisdn` " _
                        & "AND a.`type_cust`<>'1' AND a.`branch`=@branch " _
                        & " AND (a.`trdate` BETWEEN @dtA AND @dtB) and (b.`topup_type`='3' or b.`topup_type`='4' or b.`topup_type`='6' or b.`topup_type`='8') "
                    strIpp = query
                    strIpp += " order by a.`trno`,a.`no_faktur`"
                End If
            End If

            ' Ordering by trno then no_faktur keeps the lines of one invoice together as they are
            ' merged.
            Dim Cmd As New MySqlCommand(strIpp, conn)
            ' CommandTimeout is in seconds, so a slow range can hold the waiting cursor for a long
            ' time.
            Cmd.CommandTimeout = 5000
            Cmd.Parameters.AddWithValue("@branch", strgbra)
            Cmd.Parameters.AddWithValue("@dtA", strdtA)
            Cmd.Parameters.AddWithValue("@dtB", strdtB)
            ' @sales is always bound, but the SQL only refers to it when the cd_sales clause was
            ' appended.
            Cmd.Parameters.AddWithValue("@sales", idsales)
            Dim RdPrn As MySqlDataReader = Cmd.ExecuteReader

            Dim fromto As String
            Dim typebranch As String
            While RdPrn.Read
                ' Each nullable column is read through IIf with a blank or zero default. trdate is
                ' read with GetDateTime and has no such default, so a NULL date throws and ends
                ' the loop through the Catch.
                trno = formnoInv + "." & IIf(IsDBNull(RdPrn("trno")) = True, "", RdPrn("trno"))
                tgl = RdPrn.GetDateTime("trdate")
                type = IIf(IsDBNull(RdPrn("type_sales")) = True, "", RdPrn("type_sales"))
                cd = IIf(IsDBNull(RdPrn("cd_sales")) = True, "", RdPrn("cd_sales"))
                typebranch = IIf(IsDBNull(RdPrn("type_cust")) = True, "", RdPrn("type_cust"))
                nosc = IIf(IsDBNull(RdPrn("cd_cust")) = True, "", RdPrn("cd_cust"))
                fromMsisdn = IIf(IsDBNull(RdPrn("from_MSISDN")) = True, "", RdPrn("from_MSISDN"))
                toMsisdn = IIf(IsDBNull(RdPrn("to_MSISDN")) = True, "", RdPrn("to_MSISDN"))
                custname = IIf(IsDBNull(RdPrn("name")) = True, "", RdPrn("name"))
                product = IIf(IsDBNull(RdPrn("product")) = True, "", RdPrn("product"))
                qty = IIf(IsDBNull(RdPrn("qty")) = True, 0, RdPrn("qty"))
                disc = IIf(IsDBNull(RdPrn("disc")) = True, 0, RdPrn("disc"))
                faktur = IIf(IsDBNull(RdPrn("no_faktur")) = True, "", RdPrn("no_faktur"))
                disca = IIf(IsDBNull(RdPrn("disca")) = True, 0, RdPrn("disca"))
                price = IIf(IsDBNull(RdPrn("price")) = True, 0, RdPrn("price"))

                ' The line amount is quantity times price less the line discount. For example, qty
                ' 3, price 10000 and disca 1000 give total 29000.
                total = (qty * price) - disca
                fromto = fromMsisdn + " - " + custname
                total2 = total
                nofaktur = ""
                nosc2 = ""
                ' A faktur with a dash is split at its first dash: "12-AB-3" gives nofaktur "12"
                ' and nosc2 = Right(faktur, 7-(2+1)) = "AB-3". A faktur with no dash, such as
                ' "ABC", goes wholly into nosc2 and leaves nofaktur empty.
                If faktur.Trim <> "" Then
                    arrData = faktur.Split("-")
                    If arrData.Length >= 2 Then
                        nofaktur = arrData(0).ToString
                        nosc2 = Microsoft.VisualBasic.Right(faktur, faktur.Length - (arrData(0).ToString.Length + 1))
                    Else
                        nosc2 = faktur
                    End If

                End If

                ' The header discount is a percentage of the line total, folded into disca.
                ' Continuing the example with disc 10, disca becomes 1000+2900 = 3900 and total2
                ' becomes 26100.
                If disc > 0 Then
                    disca += (disc / 100) * total
                    total2 = total - ((disc / 100) * total)
                End If

                process = True

                Posting = False
                If process = True Then
                    Dim arrClaim2() As DataRow
                    ' The filter rebuilds the key from the same values the new row would store,
                    ' with quotes doubled for DataTable.Select and an empty nosc2 replaced by "."
                    ' as it is when the row is written. A match only adds qty and the discount to
                    ' the first found row, and the rest of that row keeps its original values.
                    arrClaim2 = DS.Tables("DtSevUnit").Select("noinv='" + trno.Trim.Replace("'", "''") + "' AND nofaktur='" + IIf(nosc2 = "", ".", nosc2).ToString.Trim.Replace("'", "''") + "' AND group='" + fromto.Trim.Replace("'", "''") + "' AND produk='" + product.Replace("'", "''") + "'", "group,nofaktur,noinv,produk")
                    For Each DRow In arrClaim2
                        Posting = True
                        DRow.Item(10) += qty
                        DRow.Item(11) += disca
                        Exit For
                    Next
                Else
                    Posting = True
                End If
                If Posting = False Then
                    ' Here the customer code becomes a display name using the lookup table chosen
                    ' by customer type. An unmatched code stays as the raw code.
                    Select Case typebranch
                        Case "1"


                            For I = 0 To DtBra.Rows.Count - 1
                                If nosc.Trim = DtBra.Rows(I).Item(0).ToString.Trim Then
                                    nosc = DtBra.Rows(I).Item(1)
                                    Exit For
                                End If
                            Next
                        Case "2"

                            For I = 0 To DtSup.Rows.Count - 1
                                If nosc.Trim = DtSup.Rows(I).Item(0).ToString.Trim Then
                                    nosc = DtSup.Rows(I).Item(1)
                                    Exit For
                                End If
                            Next


                        Case "3"


                            For I = 0 To DtCus.Rows.Count - 1
                                If nosc.Trim = DtCus.Rows(I).Item(0).ToString.Trim Then
                                    nosc = DtCus.Rows(I).Item(1)
                                    Exit For
                                End If
                            Next

                    End Select

                    idsalesRow = ""
                    ' Only sales type "4" yields idsalesRow, taken from DtSales column 2. Rows
                    ' with any other sales type keep an empty idsalesRow.
                    Select Case type
                        Case "1"


                            For I = 0 To DtBra.Rows.Count - 1
                                If cd.Trim = DtBra.Rows(I).Item(0).ToString.Trim Then
                                    cd = DtBra.Rows(I).Item(1)
                                    Exit For
                                End If
                            Next
                        Case "4"


                            For I = 0 To DtSales.Rows.Count - 1
                                If cd.Trim = DtSales.Rows(I).Item(1).ToString.Trim Then
                                    cd = DtSales.Rows(I).Item(0)
                                    idsalesRow = DtSales.Rows(I).Item(2)
                                    Exit For
                                End If
                            Next


                    End Select

                    bolA = False

                    ' In team mode with a team chosen, a row is kept only when its salesperson's
                    ' column-2 value equals the code picked from DtSalesT. Rows that leave
                    ' idsalesRow empty are therefore dropped, and every other case keeps the row.
                    If RbtnSls2.Checked = True Then
                        If idsales <> "" Then
                            If idsalesRow = idsales Then
                                bolA = True
                            End If
                        Else
                            bolA = True
                        End If
                    Else
                        bolA = True
                    End If

                    If bolA = True Then
                        ' The destination number is appended after the customer name, so the same
                        ' customer with two destination numbers shows as two labels.
                        nosc = nosc + " (" + toMsisdn + ")"
                        ctr = 0

                        Dim Bacadr As DataRow
                        Bacadr = DS.Tables("DtSevUnit").NewRow
                        Bacadr(0) = strcompany
                        Bacadr(1) = strperiod
                        ' The team name is added to the period label only in team mode, so it
                        ' prints in the report header.
                        If RbtnSls2.Checked = True Then
                            Bacadr(1) = Bacadr(1) & "      Team : " & CboSales.Text
                        End If
                        ' The branch column starts as the raw strgbra code and is replaced by its
                        ' DtBra name when one matches.
                        Bacadr(14) = strgbra
                        For I2 = 0 To DtBra.Rows.Count - 1
                            If strgbra.Trim = DtBra.Rows(I2).Item(0).ToString.Trim Then
                                Bacadr(14) = DtBra.Rows(I2).Item(1)
                                Exit For
                            End If
                        Next
                        Bacadr(13) = fromto
                        Bacadr(2) = trno
                        Bacadr(3) = tgl
                        ' Empty text fields are stored as "." so the key columns never hold an
                        ' empty string, and the "." matches the value the merge lookup uses for
                        ' nosc2.
                        Bacadr(4) = IIf(nofaktur = "", ".", nofaktur)
                        Bacadr(5) = IIf(nosc2 = "", ".", nosc2)
                        Bacadr(6) = IIf(cd = "", ".", cd)
                        Bacadr(7) = IIf(nosc = "", ".", nosc)
                        Bacadr(8) = IIf(product = "", ".", product)

                        Bacadr(9) = price
                        Bacadr(10) = qty
                        Bacadr(11) = disca

                        DS.Tables("DtSevUnit").Rows.Add(Bacadr)
                    End If
                End If

            End While
            RdPrn.Close()


        Catch ex As Exception
            MessageBox.Show("Error Code " + ex.Message)
        End Try

        conn.Close()

        RPT = New RPTPjSevRekapSDeUnit

        ' Month, day, hours, minutes and seconds are padded to two digits. For example, 9:03:05
        ' becomes "090305".
        Dim strprint As String = "Printed by: " + strusr.ToUpper.Trim + "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)

        RPT.SetDataSource(DS)
        RPT.SetParameterValue("strprinted", strprint)

        ' The viewer's previous report is disposed only when it differs from the new one, so the
        ' report being bound is never disposed.
        If CRptV.ReportSource IsNot RPT AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = RPT


        ' Printing and exporting are offered only when intPrint is 1, and any other value hides
        ' both buttons.
        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True

        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If
        Me.Cursor = Cursors.Default


    End Sub


    ''' <summary>
    ''' Switching to team mode points the combo at DtSalesT and clears its text, so a name chosen
    ''' from the other list is not resolved against the wrong table.
    ''' </summary>
    Private Sub RbtnSls2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtnSls2.Click
        CboSales.DataSource = DtSalesT
        CboSales.DisplayLayout.Bands(0).Columns(0).Width = 210
        CboSales.DisplayLayout.Bands(0).Columns(1).Width = 80
        CboSales.Text = ""
    End Sub

    Private Sub RbtnSls1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtnSls1.Click
        CboSales.DataSource = DtSales
        CboSales.DisplayLayout.Bands(0).Columns(0).Width = 210
        CboSales.DisplayLayout.Bands(0).Columns(1).Width = 80

        ' Column 2 of DtSales holds the value compared against the team code in team mode; it is
        ' hidden here so the list shows only name and code.
        CboSales.DisplayLayout.Bands(0).Columns(2).Hidden = True
        CboSales.Text = ""
    End Sub


End Class
